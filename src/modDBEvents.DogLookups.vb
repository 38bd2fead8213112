' Reads single values about dogs, kennels, throws and pictures from SQL Server and returns them as
' text, objects, dates or streams. Each query method builds its own SqlConnection from the
' module-level connection string strCurrentConn and runs one parameterized SELECT. It reads rows
' through a reader opened with CommandBehavior.CloseConnection and keeps the value from the last
' matching row, so calls share no connection state. Composite helpers such as GetDogDobAgeDod and
' GetDogNameNicknameStudid call the single-column lookups in turn, and each of those makes its own
' round trip. The methods taking sTextIfNotFound catch exceptions and return that fallback; the
' others set a default and let database errors reach the caller.
Imports System.Data.SqlClient
Imports WinCM.modApplication
Imports System.IO
Imports System.Security.Cryptography.X509Certificates
Imports System.Net.Security
Imports System.Data.OleDb
Imports System.ComponentModel
Imports WinCM.modCommon
Imports MailKit.Net.Smtp
Imports MailKit
Imports MailKit.Security
Imports MimeKit


Partial Module modDBEvents

#Region "Dogs"
    ''' <summary>
    ''' Copies the filedata blob of the system_pictures row with the given picture_id to the file at
    ''' sPath. The blob is wrapped in a MemoryStream while the reader is open and is written out
    ''' only after the connection has been closed. When no row matches or filedata is NULL, no file
    ''' is created and any existing file at sPath is left untouched.
    ''' </summary>
    Public Function SavePictureToFileByID(sID As String, sPath As String)
        Dim cmdToExecute As SqlCommand
        Dim objConnection As SqlConnection
        Dim iCount As Integer

        cmdToExecute = New SqlCommand
        ' Nothing else assigns the function name, so a call that returns normally always yields
        ' the empty string; failures show up only as exceptions.
        SavePictureToFileByID = ""

        objConnection = New SqlConnection()
        objConnection.ConnectionString = strCurrentConn
        cmdToExecute.Connection = objConnection

        cmdToExecute.CommandText = "SELECT * FROM [system_pictures] WHERE [picture_id] = @id ;"
        cmdToExecute.Parameters.AddWithValue("@id", sID)

        objConnection.Open()

        Dim testdatei As MemoryStream
        Try
            Dim drDogs As SqlDataReader = cmdToExecute.ExecuteReader(CommandBehavior.CloseConnection)
            If drDogs.HasRows Then
                While drDogs.Read
                    ' DBNull converts to "" and is skipped here. A non-NULL byte array converts to
                    ' its type name and passes, even when it holds zero bytes. With several
                    ' matching rows, the stream for the last non-NULL blob is kept.
                    If drDogs.Item("filedata").ToString <> "" Then
                        testdatei = New MemoryStream(CType(drDogs.Item("filedata"), Byte()))
                    End If
                End While
            End If
        Finally
            ' Runs even when ExecuteReader or the cast to Byte() throws, so a failed read still
            ' releases the connection before the exception propagates.
            objConnection.Close()
        End Try
        objConnection = Nothing

        ' The file is touched only when a stream was built above, i.e. a non-NULL blob was found.
        If testdatei IsNot Nothing AndAlso testdatei.ToString <> "" Then
            ' FileMode.Create truncates an existing file. WriteTo copies the whole buffer of the
            ' MemoryStream whatever its current position.
            Dim CommandoStream As New FileStream(sPath, FileMode.Create, FileAccess.Write)
            testdatei.WriteTo(CommandoStream)
            CommandoStream.Close()
        End If

        ' The MemoryStream is closed on every normal path, including when no file was written.
        If testdatei IsNot Nothing Then
            testdatei.Close()
        End If

    End Function
    ''' <summary>
    ''' Returns the raw picture1 value of the dogs row as an Object. This is the same value that
    ''' GetDogImageAsStream casts to Byte(). When no row matches or picture1 is NULL, the function
    ''' returns the empty string instead, so callers must check the type before using it as bytes.
    ''' </summary>
    Public Function GetDogPicture(DogID As String)
        Dim cmdToExecute As SqlCommand
        Dim objConnection As SqlConnection
        Dim iCount As Integer

        cmdToExecute = New SqlCommand
        GetDogPicture = ""

        objConnection = New SqlConnection()
        objConnection.ConnectionString = strCurrentConn
        cmdToExecute.Connection = objConnection

        cmdToExecute.CommandText = "SELECT * FROM [dogs] WHERE [dog_id] = @id ;"
        cmdToExecute.Parameters.AddWithValue("@id", DogID)

        objConnection.Open()

        Dim drDogs As SqlDataReader = cmdToExecute.ExecuteReader(CommandBehavior.CloseConnection)
        If drDogs.HasRows Then
            While drDogs.Read
                If drDogs.Item("picture1").ToString <> "" Then
                    ' Only non-NULL values replace the "" default, so a NULL picture never
                    ' overwrites the fallback.
                    GetDogPicture = drDogs.Item("picture1")
                End If
            End While
        End If
        objConnection.Close()
        objConnection = Nothing
    End Function
    ''' <summary>
    ''' Same lookup as GetDogPicture, but reads kennels.picture1 keyed by kennel_id; the result is
    ''' "" when no kennel matches or no picture is stored.
    ''' </summary>
    Public Function GetKennelPicture(sID As String)
        Dim cmdToExecute As SqlCommand
        Dim objConnection As SqlConnection
        Dim iCount As Integer

        cmdToExecute = New SqlCommand
        GetKennelPicture = ""

        objConnection = New SqlConnection()
        objConnection.ConnectionString = strCurrentConn
        cmdToExecute.Connection = objConnection

        cmdToExecute.CommandText = "SELECT * FROM [kennels] WHERE [kennel_id] = @id ;"
        cmdToExecute.Parameters.AddWithValue("@id", sID)

        objConnection.Open()

        Dim drDogs As SqlDataReader = cmdToExecute.ExecuteReader(CommandBehavior.CloseConnection)
        If drDogs.HasRows Then
            While drDogs.Read
                If drDogs.Item("picture1").ToString <> "" Then
                    GetKennelPicture = drDogs.Item("picture1")
                End If
            End While
        End If
        objConnection.Close()
        objConnection = Nothing
    End Function
    ''' <summary>
    ''' Same lookup as GetDogPicture, but reads throws.picture1 keyed by throw_id; the result is ""
    ''' when nothing is stored.
    ''' </summary>
    Public Function GetThrowPicture(sID As String)
        Dim cmdToExecute As SqlCommand
        Dim objConnection As SqlConnection
        Dim iCount As Integer

        cmdToExecute = New SqlCommand
        GetThrowPicture = ""

        objConnection = New SqlConnection()
        objConnection.ConnectionString = strCurrentConn
        cmdToExecute.Connection = objConnection

        cmdToExecute.CommandText = "SELECT * FROM [throws] WHERE [throw_id] = @id ;"
        cmdToExecute.Parameters.AddWithValue("@id", sID)

        objConnection.Open()

        Dim drDogs As SqlDataReader = cmdToExecute.ExecuteReader(CommandBehavior.CloseConnection)
        If drDogs.HasRows Then
            While drDogs.Read
                If drDogs.Item("picture1").ToString <> "" Then
                    GetThrowPicture = drDogs.Item("picture1")
                End If
            End While
        End If
        objConnection.Close()
        objConnection = Nothing
    End Function
    ''' <summary>
    ''' Builds an address line from the joined kennels and persons row, selecting the kennel by its
    ''' adress_id. The inner join drops kennels whose adress_id matches no person_id, so such a
    ''' kennel yields "".
    ''' </summary>
    Public Function GetKennelAdressbyAdressID(sID As String)
        Dim cmdToExecute As SqlCommand
        Dim objConnection As SqlConnection

        cmdToExecute = New SqlCommand
        GetKennelAdressbyAdressID = ""

        objConnection = New SqlConnection()
        objConnection.ConnectionString = strCurrentConn
        cmdToExecute.Connection = objConnection

        cmdToExecute.CommandText = "SELECT * FROM [kennels] INNER JOIN [persons] ON kennels.adress_id=persons.person_id WHERE kennels.adress_id = @id ;"
        cmdToExecute.Parameters.AddWithValue("@id", sID)

        objConnection.Open()

        Dim drKennel As SqlDataReader = cmdToExecute.ExecuteReader(CommandBehavior.CloseConnection)
        If drKennel.HasRows Then
            While drKennel.Read
                ' NULL parts become empty text but the separators stay. For example, street "Main
                ' Street 4", zip NULL, town "Springfield" and country "US" give "Main Street 4,
                ' Springfield, US" with two spaces. If several kennels share the address, the last
                ' row read wins.
                GetKennelAdressbyAdressID = drKennel.Item("street").ToString & ", " & drKennel.Item("zip").ToString & " " & drKennel.Item("town").ToString & ", " & drKennel.Item("country").ToString
            End While
        End If
        objConnection.Close()
        objConnection = Nothing
    End Function
    ''' <summary>
    ''' Same address format as GetKennelAdressbyAdressID but keyed by kennel_id. It returns "" for
    ''' an unknown kennel or one whose adress_id has no matching persons row.
    ''' </summary>
    Public Function GetKennelAdressbyKennelID(sID As String)
        Dim cmdToExecute As SqlCommand
        Dim objConnection As SqlConnection

        cmdToExecute = New SqlCommand
        GetKennelAdressbyKennelID = ""

        objConnection = New SqlConnection()
        objConnection.ConnectionString = strCurrentConn
        cmdToExecute.Connection = objConnection

        cmdToExecute.CommandText = "SELECT * FROM [kennels] INNER JOIN [persons] ON kennels.adress_id=persons.person_id WHERE kennels.kennel_id = @id ;"
        cmdToExecute.Parameters.AddWithValue("@id", sID)

        objConnection.Open()

        Dim drKennel As SqlDataReader = cmdToExecute.ExecuteReader(CommandBehavior.CloseConnection)
        If drKennel.HasRows Then
            While drKennel.Read
                GetKennelAdressbyKennelID = drKennel.Item("street").ToString & ", " & drKennel.Item("zip").ToString & " " & drKennel.Item("town").ToString & ", " & drKennel.Item("country").ToString
            End While
        End If
        objConnection.Close()
        objConnection = Nothing
    End Function
    ''' <summary>
    ''' Returns the kennel's adress_id as text, the key that GetKennelAdressbyAdressID filters on.
    ''' It returns "" for an unknown kennel or a NULL adress_id.
    ''' </summary>
    Public Function GetKennelAdressIDbyKennelID(sID As String)
        Dim cmdToExecute As SqlCommand
        Dim objConnection As SqlConnection

        cmdToExecute = New SqlCommand
        GetKennelAdressIDbyKennelID = ""

        objConnection = New SqlConnection()
        objConnection.ConnectionString = strCurrentConn
        cmdToExecute.Connection = objConnection

        cmdToExecute.CommandText = "SELECT [adress_id] FROM [kennels] WHERE kennel_id = @id ;"
        cmdToExecute.Parameters.AddWithValue("@id", sID)

        objConnection.Open()

        Dim drKennel As SqlDataReader = cmdToExecute.ExecuteReader(CommandBehavior.CloseConnection)
        If drKennel.HasRows Then
            While drKennel.Read
                GetKennelAdressIDbyKennelID = drKennel.Item("adress_id").ToString
            End While
        End If
        objConnection.Close()
        objConnection = Nothing
    End Function
    ''' <summary>
    ''' Returns the gender column as text, or "" when it is NULL. The function declares As String
    ''' with no earlier default, so the Else branch sets "" explicitly for an unknown dog.
    ''' </summary>
    Public Function GetDogGender(DogID As String) As String
        Dim cmdToExecute As SqlCommand
        Dim objConnection As SqlConnection

        cmdToExecute = New SqlCommand

        objConnection = New SqlConnection()
        objConnection.ConnectionString = strCurrentConn
        cmdToExecute.Connection = objConnection

        cmdToExecute.CommandText = "SELECT gender FROM [dogs] WHERE [dog_id] = @id ;"
        cmdToExecute.Parameters.AddWithValue("@id", DogID)

        objConnection.Open()

        Dim drDog As SqlDataReader = cmdToExecute.ExecuteReader(CommandBehavior.CloseConnection)
        If drDog.HasRows Then
            While drDog.Read
                GetDogGender = drDog.Item("gender").ToString
            End While
        Else
            GetDogGender = ""
        End If
        objConnection.Close()
        objConnection = Nothing
    End Function
    ''' <summary>
    ''' Returns the dog's kennel_id as text, suitable for the kennel lookups above. It returns ""
    ''' when the dog is unknown or has no kennel.
    ''' </summary>
    Public Function GetDogKennelIDbyDogID(DogID As String) As String
        Dim cmdToExecute As SqlCommand
        Dim objConnection As SqlConnection

        cmdToExecute = New SqlCommand

        objConnection = New SqlConnection()
        objConnection.ConnectionString = strCurrentConn
        cmdToExecute.Connection = objConnection

        cmdToExecute.CommandText = "SELECT kennel_id FROM [dogs] WHERE [dog_id] = @id ;"
        cmdToExecute.Parameters.AddWithValue("@id", DogID)

        objConnection.Open()

        Dim drDog As SqlDataReader = cmdToExecute.ExecuteReader(CommandBehavior.CloseConnection)
        If drDog.HasRows Then
            While drDog.Read
                GetDogKennelIDbyDogID = drDog.Item("kennel_id").ToString
            End While
        Else
            GetDogKennelIDbyDogID = ""
        End If
        objConnection.Close()
        objConnection = Nothing
    End Function
    ''' <summary>
    ''' Returns picture1 wrapped in a new MemoryStream, or Nothing when no row matches or picture1
    ''' is NULL, so callers must test for Nothing. The bytes are already in memory when the
    ''' connection closes, so the stream stays usable afterwards; closing it is left to the caller.
    ''' </summary>
    Public Function GetDogImageAsStream(DogID As String) As System.IO.Stream
        Dim cmdToExecute As SqlCommand
        Dim objConnection As SqlConnection

        cmdToExecute = New SqlCommand

        objConnection = New SqlConnection()
        objConnection.ConnectionString = strCurrentConn
        cmdToExecute.Connection = objConnection

        cmdToExecute.CommandText = "SELECT [picture1] FROM [dogs] WHERE [dog_id] = @id ;"
        cmdToExecute.Parameters.AddWithValue("@id", DogID)

        objConnection.Open()

        Dim drDogs As SqlDataReader = cmdToExecute.ExecuteReader(CommandBehavior.CloseConnection)
        If drDogs.HasRows Then
            While drDogs.Read
                If drDogs.Item("picture1").ToString <> "" Then
                    ' Each non-NULL row replaces the stream built for an earlier row, so only the
                    ' last one is returned.
                    GetDogImageAsStream = New MemoryStream(CType(drDogs.Item("picture1"), Byte()))
                End If
            End While
        End If
        objConnection.Close()
        objConnection = Nothing
    End Function

    ''' <summary>
    ''' Maps the id2 of a throws row to its throw_id, returning "" when none match. Unlike
    ''' GetDogIDbyID2, this query is not limited to a client_id, so with several matches the last
    ''' row read wins.
    ''' </summary>
    Public Function GetThrowIDbyID2(sID2 As String) As String
        Dim cmdToExecute As SqlCommand
        Dim objConnection As SqlConnection
        Dim sSQLCMD As String

        cmdToExecute = New SqlCommand

        sSQLCMD = "SELECT [throw_id] FROM [throws] WHERE [id2] = @id2 ;"

        objConnection = New SqlConnection()
        objConnection.ConnectionString = strCurrentConn
        cmdToExecute.Connection = objConnection

        cmdToExecute.CommandText = sSQLCMD
        cmdToExecute.Parameters.AddWithValue("@id2", sID2)

        objConnection.Open()

        Dim drDog As SqlDataReader = cmdToExecute.ExecuteReader(CommandBehavior.CloseConnection)
        If drDog.HasRows Then
            While drDog.Read
                GetThrowIDbyID2 = drDog.Item("throw_id").ToString
            End While
        Else
            GetThrowIDbyID2 = ""
        End If
        objConnection.Close()
        objConnection = Nothing
    End Function
    ''' <summary>
    ''' Maps a dog's id2 to its dog_id within the current client sGlobalCustomerID. For example, id2
    ''' "A17" with an empty sSource finds the dog whatever its source, while sSource "X" only
    ''' matches a row whose source is exactly "X".
    ''' </summary>
    Public Function GetDogIDbyID2(sDogID2 As String, Optional sSource As String = "") As String
        Dim cmdToExecute As SqlCommand
        Dim objConnection As SqlConnection
        Dim sSQLCMD As String

        cmdToExecute = New SqlCommand

        GetDogIDbyID2 = ""

        ' The statement with @source is chosen only when a source was given; an empty sSource
        ' drops the condition entirely.
        If sSource <> "" Then
            sSQLCMD = "SELECT [dog_id] FROM [dogs] WHERE [id2] = @id2 AND [source] = @source AND [client_id] = @ClientID;"
        Else
            sSQLCMD = "SELECT [dog_id] FROM [dogs] WHERE [id2] = @id2  AND [client_id] = @ClientID;"
        End If

        objConnection = New SqlConnection()
        objConnection.ConnectionString = strCurrentConn
        cmdToExecute.Connection = objConnection

        cmdToExecute.CommandText = sSQLCMD
        cmdToExecute.Parameters.AddWithValue("@id2", sDogID2)
        cmdToExecute.Parameters.AddWithValue("@ClientID", sGlobalCustomerID)
        ' @source is added only when the chosen SQL text references it, so the parameter list and
        ' the statement must be changed together.
        If sSource <> "" Then
            cmdToExecute.Parameters.AddWithValue("@source", sSource)
        End If

        objConnection.Open()

        Dim drDog As SqlDataReader = cmdToExecute.ExecuteReader(CommandBehavior.CloseConnection)
        If drDog.HasRows Then
            While drDog.Read
                GetDogIDbyID2 = drDog.Item("dog_id").ToString
            End While
        Else
            GetDogIDbyID2 = ""
        End If
        objConnection.Close()
        objConnection = Nothing

    End Function
    ''' <summary>
    ''' Returns the parent's dog id, or "" when the dog is unknown or that parent is NULL.
    ''' </summary>
    Public Function GetDogParentID(DogID As String, FatherMother As String) As String
        Dim cmdToExecute As SqlCommand
        Dim objConnection As SqlConnection
        Dim sSQLCMD As String

        cmdToExecute = New SqlCommand

        GetDogParentID = ""

        ' Both statements alias their column to parent_id, so the single reader line below serves
        ' either parent. "F"/"f" selects dogfather_id and "M"/"m" selects dogmother_id.
        If FatherMother = "F" Or FatherMother = "f" Then
            sSQLCMD = "SELECT dogfather_id AS parent_id FROM [dogs] WHERE [dog_id] = @id ;"
        End If
        If FatherMother = "M" Or FatherMother = "m" Then
            sSQLCMD = "SELECT dogmother_id AS parent_id FROM [dogs] WHERE [dog_id] = @id ;"
        End If

        objConnection = New SqlConnection()
        objConnection.ConnectionString = strCurrentConn
        cmdToExecute.Connection = objConnection

        cmdToExecute.CommandText = sSQLCMD
        cmdToExecute.Parameters.AddWithValue("@id", DogID)

        objConnection.Open()

        Dim drDog As SqlDataReader = cmdToExecute.ExecuteReader(CommandBehavior.CloseConnection)
        If drDog.HasRows Then
            While drDog.Read
                GetDogParentID = drDog.Item("parent_id").ToString
            End While
        Else
            GetDogParentID = ""
        End If
        objConnection.Close()
        objConnection = Nothing

    End Function
    ''' <summary>
    ''' Formats dog_name, nickname and the result of GetDogNewestStudid, e.g. "Rex, Rexi (" plus
    ''' that result plus ")". A NULL nickname leaves ", " followed directly by the parenthesis.
    ''' </summary>
    Public Function GetDogNameNicknameStudid(DogID As String) As String
        Dim cmdToExecute As SqlCommand
        Dim objConnection As SqlConnection

        cmdToExecute = New SqlCommand

        objConnection = New SqlConnection()
        objConnection.ConnectionString = strCurrentConn
        cmdToExecute.Connection = objConnection

        cmdToExecute.CommandText = "SELECT dog_name, nickname FROM [dogs] WHERE [dog_id] = @id ;"
        cmdToExecute.Parameters.AddWithValue("@id", DogID)

        objConnection.Open()

        Dim drDogs As SqlDataReader = cmdToExecute.ExecuteReader(CommandBehavior.CloseConnection)
        If drDogs.HasRows Then
            While drDogs.Read
                ' GetDogNewestStudid is called for every row while this reader is still open on
                ' its own connection.
                GetDogNameNicknameStudid = drDogs.Item("dog_name").ToString & ", " & drDogs.Item("nickname").ToString & " (" & GetDogNewestStudid(DogID) & ")"
            End While
        Else
            ' An unknown dog yields GlobalTextCommonNotFound here, unlike the neighbouring
            ' lookups, which return "".
            GetDogNameNicknameStudid = GlobalTextCommonNotFound
        End If
        objConnection.Close()
        objConnection = Nothing
    End Function
    ''' <summary>
    ''' Returns dog_name as text, or "" when no dog matches. sTextIfNotFound is returned only when
    ''' an exception is raised, for example when the connection cannot be opened; a missing dog does
    ''' not trigger it.
    ''' </summary>
    Public Function GetDogName(DogID As String, Optional sTextIfNotFound As String = "")
        Dim objConnection As SqlConnection
        Dim cmdToExecute As SqlCommand = New SqlCommand
        Dim RetVal As String = ""
        Dim strSQL As String

        Try

            objConnection = New SqlConnection()
            objConnection.ConnectionString = strCurrentConn
            cmdToExecute.Connection = objConnection

            strSQL = "SELECT [dog_name] FROM dogs WHERE dog_id = @id "
            cmdToExecute.CommandText = strSQL
            cmdToExecute.Parameters.AddWithValue("@id", DogID)
            objConnection.Open() 'open connection

            Dim ResultReader As SqlDataReader = cmdToExecute.ExecuteReader(CommandBehavior.CloseConnection)


            ' Without a HasRows check, an empty result simply skips the loop and RetVal keeps its
            ' "" start value.
            While ResultReader.Read()
                RetVal = ResultReader("dog_name").ToString
            End While
            objConnection.Close() 'close the connection
            Return RetVal

        Catch ex As Exception

            ' Finally still runs after this Return. Closing a SqlConnection that is already closed
            ' does nothing, so the double close on the success path is harmless.
            Return sTextIfNotFound
        Finally
            objConnection.Close()
        End Try

    End Function
    ''' <summary>
    ''' Returns the web1 column in the same way as GetDogName: "" for an unknown dog, and
    ''' sTextIfNotFound only on an exception.
    ''' </summary>
    Public Function GetDogWeblink(DogID As String, Optional sTextIfNotFound As String = "")
        Dim objConnection As SqlConnection
        Dim cmdToExecute As SqlCommand = New SqlCommand
        Dim RetVal As String = ""
        Dim strSQL As String

        Try

            objConnection = New SqlConnection()
            objConnection.ConnectionString = strCurrentConn
            cmdToExecute.Connection = objConnection

            strSQL = "SELECT [web1] FROM dogs WHERE dog_id = @id "
            cmdToExecute.CommandText = strSQL
            cmdToExecute.Parameters.AddWithValue("@id", DogID)
            objConnection.Open() 'open connection

            Dim ResultReader As SqlDataReader = cmdToExecute.ExecuteReader(CommandBehavior.CloseConnection)


            While ResultReader.Read()
                RetVal = ResultReader("web1").ToString
            End While
            objConnection.Close() 'close the connection
            Return RetVal

        Catch ex As Exception

            Return sTextIfNotFound
        Finally
            objConnection.Close()
        End Try

    End Function
    ''' <summary>
    ''' Returns the description column with the same empty-result and exception behaviour as
    ''' GetDogName.
    ''' </summary>
    Public Function GetDogDescription(DogID As String, Optional sTextIfNotFound As String = "")
        Dim objConnection As SqlConnection
        Dim cmdToExecute As SqlCommand = New SqlCommand
        Dim RetVal As String = ""
        Dim strSQL As String

        Try

            objConnection = New SqlConnection()
            objConnection.ConnectionString = strCurrentConn
            cmdToExecute.Connection = objConnection

            strSQL = "SELECT [description] FROM dogs WHERE dog_id = @id "
            cmdToExecute.CommandText = strSQL
            cmdToExecute.Parameters.AddWithValue("@id", DogID)
            objConnection.Open() 'open connection

            Dim ResultReader As SqlDataReader = cmdToExecute.ExecuteReader(CommandBehavior.CloseConnection)


            While ResultReader.Read()
                RetVal = ResultReader("description").ToString
            End While
            objConnection.Close() 'close the connection
            Return RetVal

        Catch ex As Exception

            Return sTextIfNotFound
        Finally
            objConnection.Close()
        End Try

    End Function
    ''' <summary>
    ''' Builds "dob - age year" for a living dog and "dob - dod - age year" for a dead one. Dates
    ''' use the short date pattern of the current culture, and sResourceTextYear follows the age.
    ''' For example, with DOB 1 March 2015, no DOD, and GetExactAge returning 9, a day-first culture
    ''' gives "01/03/2015 - 9 " followed by sResourceTextYear.
    ''' </summary>
    Public Function GetDogDobAgeDod(DogID)
        Dim sDOBfromdogs As String = ""
        Dim sDOBandAge As String
        Dim sDODandAge As String
        Dim sDOBandDOD As String

        ' GetDogDOB serves as the presence test because GetDogDOBasDate yields the default Date,
        ' not an empty value, when no DOB is stored.
        If GetDogDOB(DogID).ToString <> "" Then
            sDOBfromdogs = Format(GetDogDOBasDate(DogID), "d")
        End If


        sDODandAge = ""
        ' Each GetDogDOB and GetDogDOD call is a separate query, so one call can reach the
        ' database several times.
        If GetDogDOD(DogID).ToString = "" Then
            If GetDogDOB(DogID).ToString <> "" Then
                sDODandAge = GetExactAge(GetDogDOBasDate(DogID), Date.Now).ToString & " " & sResourceTextYear
            End If
        Else
            If GetDogDOB(DogID).ToString <> "" And GetDogDOD(DogID).ToString <> "" Then
                ' The dead branch needs both dates; the age is measured from DOB to DOD instead of
                ' to today.
                sDODandAge = Format(GetDogDODasDate(DogID), "d") & " - " & GetExactAge(GetDogDOBasDate(DogID), CDate(GetDogDODasDate(DogID))).ToString & " " & sResourceTextYear
            End If

        End If

        ' With no DOB, both parts stay empty and the result is " - ", whether or not a DOD exists.
        GetDogDobAgeDod = sDOBfromdogs & " - " & sDODandAge

    End Function
    ''' <summary>
    ''' Returns the source column, the same value GetDogIDbyID2 can filter on. It follows
    ''' GetDogName's empty-result and exception behaviour.
    ''' </summary>
    Public Function GetDogSource(DogID As String, Optional sTextIfNotFound As String = "")
        Dim objConnection As SqlConnection
        Dim cmdToExecute As SqlCommand = New SqlCommand
        Dim RetVal As String = ""
        Dim strSQL As String

        Try

            objConnection = New SqlConnection()
            objConnection.ConnectionString = strCurrentConn
            cmdToExecute.Connection = objConnection

            strSQL = "SELECT [source] FROM dogs WHERE dog_id = @id "
            cmdToExecute.CommandText = strSQL
            cmdToExecute.Parameters.AddWithValue("@id", DogID)
            objConnection.Open() 'open connection

            Dim ResultReader As SqlDataReader = cmdToExecute.ExecuteReader(CommandBehavior.CloseConnection)


            While ResultReader.Read()
                RetVal = ResultReader("source").ToString
            End While
            objConnection.Close() 'close the connection
            Return RetVal

        Catch ex As Exception

            Return sTextIfNotFound
        Finally
            objConnection.Close()
        End Try

    End Function
    ''' <summary>
    ''' Returns the changed column converted with ToString, with the same fallback rules as
    ''' GetDogName.
    ''' </summary>
    Public Function GetDogUpdate(DogID As String, Optional sTextIfNotFound As String = "")
        Dim objConnection As SqlConnection
        Dim cmdToExecute As SqlCommand = New SqlCommand
        Dim RetVal As String = ""
        Dim strSQL As String

        Try

            objConnection = New SqlConnection()
            objConnection.ConnectionString = strCurrentConn
            cmdToExecute.Connection = objConnection

            strSQL = "SELECT [changed] FROM dogs WHERE dog_id = @id "
            cmdToExecute.CommandText = strSQL
            cmdToExecute.Parameters.AddWithValue("@id", DogID)
            objConnection.Open() 'open connection

            Dim ResultReader As SqlDataReader = cmdToExecute.ExecuteReader(CommandBehavior.CloseConnection)


            While ResultReader.Read()
                RetVal = ResultReader("changed").ToString
            End While
            objConnection.Close() 'close the connection
            Return RetVal

        Catch ex As Exception

            Return sTextIfNotFound
        Finally
            objConnection.Close()
        End Try

    End Function
    ''' <summary>
    ''' Returns the identification2 column as text, with the same fallback rules as GetDogName.
    ''' </summary>
    Public Function GetDogChip(DogID As String, Optional sTextIfNotFound As String = "")
        Dim objConnection As SqlConnection
        Dim cmdToExecute As SqlCommand = New SqlCommand
        Dim RetVal As String = ""
        Dim strSQL As String

        Try

            objConnection = New SqlConnection()
            objConnection.ConnectionString = strCurrentConn
            cmdToExecute.Connection = objConnection

            strSQL = "SELECT [identification2] FROM dogs WHERE dog_id = @id "
            cmdToExecute.CommandText = strSQL
            cmdToExecute.Parameters.AddWithValue("@id", DogID)
            objConnection.Open() 'open connection

            Dim ResultReader As SqlDataReader = cmdToExecute.ExecuteReader(CommandBehavior.CloseConnection)


            While ResultReader.Read()
                RetVal = ResultReader("identification2").ToString
            End While
            objConnection.Close() 'close the connection
            Return RetVal

        Catch ex As Exception

            Return sTextIfNotFound
        Finally
            objConnection.Close()
        End Try

    End Function
    ''' <summary>
    ''' Returns the dog's client_id, the column that GetDogIDbyID2 compares with sGlobalCustomerID.
    ''' It uses the same fallback rules as GetDogName.
    ''' </summary>
    Public Function GetDogClientID(DogID As String, Optional sTextIfNotFound As String = "")
        Dim objConnection As SqlConnection
        Dim cmdToExecute As SqlCommand = New SqlCommand
        Dim RetVal As String = ""
        Dim strSQL As String

        Try

            objConnection = New SqlConnection()
            objConnection.ConnectionString = strCurrentConn
            cmdToExecute.Connection = objConnection

            strSQL = "SELECT [client_id] FROM dogs WHERE dog_id = @id "
            cmdToExecute.CommandText = strSQL
            cmdToExecute.Parameters.AddWithValue("@id", DogID)
            objConnection.Open() 'open connection

            Dim ResultReader As SqlDataReader = cmdToExecute.ExecuteReader(CommandBehavior.CloseConnection)


            While ResultReader.Read()
                RetVal = ResultReader("client_id").ToString
            End While
            objConnection.Close() 'close the connection
            Return RetVal

        Catch ex As Exception

            Return sTextIfNotFound
        Finally
            objConnection.Close()
        End Try

    End Function
    ''' <summary>
    ''' Returns dead_reason as text, with the same fallback rules as GetDogName.
    ''' </summary>
    Public Function GetDogDeadReason(DogID As String, Optional sTextIfNotFound As String = "")
        Dim objConnection As SqlConnection
        Dim cmdToExecute As SqlCommand = New SqlCommand
        Dim RetVal As String = ""
        Dim strSQL As String

        Try

            objConnection = New SqlConnection()
            objConnection.ConnectionString = strCurrentConn
            cmdToExecute.Connection = objConnection

            strSQL = "SELECT [dead_reason] FROM dogs WHERE dog_id = @id "
            cmdToExecute.CommandText = strSQL
            cmdToExecute.Parameters.AddWithValue("@id", DogID)
            objConnection.Open() 'open connection

            Dim ResultReader As SqlDataReader = cmdToExecute.ExecuteReader(CommandBehavior.CloseConnection)


            While ResultReader.Read()
                RetVal = ResultReader("dead_reason").ToString
            End While
            objConnection.Close() 'close the connection
            Return RetVal

        Catch ex As Exception

            Return sTextIfNotFound
        Finally
            objConnection.Close()
        End Try

    End Function

    ''' <summary>
    ''' Reads maledog_id of the throws row with the given throw_id. An unknown throw gives "", and
    ''' sTextIfNotFound is used only on an exception.
    ''' </summary>
    Public Function GetDogMaleIDbyThrowID(ThrowID As String, Optional sTextIfNotFound As String = "")
        Dim objConnection As SqlConnection
        Dim cmdToExecute As SqlCommand = New SqlCommand
        Dim RetVal As String = ""
        Dim strSQL As String

        Try

            objConnection = New SqlConnection()
            objConnection.ConnectionString = strCurrentConn
            cmdToExecute.Connection = objConnection

            strSQL = "SELECT maledog_id FROM throws WHERE throw_id = @id "
            cmdToExecute.CommandText = strSQL
            cmdToExecute.Parameters.AddWithValue("@id", ThrowID)
            objConnection.Open() 'open connection

            Dim ResultReader As SqlDataReader = cmdToExecute.ExecuteReader(CommandBehavior.CloseConnection)


            While ResultReader.Read()
                RetVal = ResultReader("maledog_id").ToString
            End While
            objConnection.Close() 'close the connection
            Return RetVal

        Catch ex As Exception

            Return sTextIfNotFound
        Finally
            objConnection.Close()
        End Try

    End Function
    ''' <summary>
    ''' Reads femaledog_id of the throws row in the same way as GetDogMaleIDbyThrowID.
    ''' </summary>
    Public Function GetDogFemaleIDbyThrowID(ThrowID As String, Optional sTextIfNotFound As String = "")
        Dim objConnection As SqlConnection
        Dim cmdToExecute As SqlCommand = New SqlCommand
        Dim RetVal As String = ""
        Dim strSQL As String

        Try

            objConnection = New SqlConnection()
            objConnection.ConnectionString = strCurrentConn
            cmdToExecute.Connection = objConnection

            strSQL = "SELECT femaledog_id FROM throws WHERE throw_id = @id "
            cmdToExecute.CommandText = strSQL
            cmdToExecute.Parameters.AddWithValue("@id", ThrowID)
            objConnection.Open() 'open connection

            Dim ResultReader As SqlDataReader = cmdToExecute.ExecuteReader(CommandBehavior.CloseConnection)


            While ResultReader.Read()
                RetVal = ResultReader("femaledog_id").ToString
            End While
            objConnection.Close() 'close the connection
            Return RetVal

        Catch ex As Exception

            Return sTextIfNotFound
        Finally
            objConnection.Close()
        End Try

    End Function
    ''' <summary>
    ''' Returns the nickname, or the "" default when no dog matches or it is NULL. Database errors
    ''' propagate to the caller.
    ''' </summary>
    Public Function GetDogNickname(DogID As String) As String
        Dim cmdToExecute As SqlCommand
        Dim objConnection As SqlConnection

        cmdToExecute = New SqlCommand
        GetDogNickname = ""

        objConnection = New SqlConnection()
        objConnection.ConnectionString = strCurrentConn
        cmdToExecute.Connection = objConnection

        cmdToExecute.CommandText = "SELECT nickname FROM [dogs] WHERE [dog_id] = @id ;"
        cmdToExecute.Parameters.AddWithValue("@id", DogID)

        objConnection.Open()

        Dim drDogs As SqlDataReader = cmdToExecute.ExecuteReader(CommandBehavior.CloseConnection)
        If drDogs.HasRows Then
            While drDogs.Read
                GetDogNickname = drDogs.Item("nickname").ToString
            End While
        End If
        objConnection.Close()
        objConnection = Nothing

    End Function
    ''' <summary>
    ''' Returns dob as text in the current culture's short date pattern ("d"), so the text changes
    ''' with the culture. It returns "" when no dog matches or dob is NULL.
    ''' </summary>
    Public Function GetDogDOB(DogID As String) As String
        Dim cmdToExecute As SqlCommand
        Dim objConnection As SqlConnection

        cmdToExecute = New SqlCommand
        GetDogDOB = ""

        objConnection = New SqlConnection()
        objConnection.ConnectionString = strCurrentConn
        cmdToExecute.Connection = objConnection

        cmdToExecute.CommandText = "SELECT dob FROM [dogs] WHERE [dog_id] = @id ;"
        cmdToExecute.Parameters.AddWithValue("@id", DogID)

        objConnection.Open()

        Dim drDogs As SqlDataReader = cmdToExecute.ExecuteReader(CommandBehavior.CloseConnection)
        If drDogs.HasRows Then
            While drDogs.Read
                If drDogs.Item("dob").ToString <> "" Then
                    ' Format is applied to the raw column value, so any time-of-day stored in dob
                    ' is dropped from the text.
                    GetDogDOB = Format(drDogs.Item("dob"), "d")
                End If
            End While
        End If
        objConnection.Close()
        objConnection = Nothing

    End Function
    ''' <summary>
    ''' Returns dob as a Date. When no dog matches or dob is NULL, nothing is assigned and the
    ''' function returns the default Date (1 January of year 1). Callers therefore test GetDogDOB
    ''' first.
    ''' </summary>
    Public Function GetDogDOBasDate(DogID As String) As Date
        Dim cmdToExecute As SqlCommand
        Dim objConnection As SqlConnection

        cmdToExecute = New SqlCommand

        objConnection = New SqlConnection()
        objConnection.ConnectionString = strCurrentConn
        cmdToExecute.Connection = objConnection

        cmdToExecute.CommandText = "SELECT dob FROM [dogs] WHERE [dog_id] = @id ;"
        cmdToExecute.Parameters.AddWithValue("@id", DogID)

        objConnection.Open()

        Dim drDogs As SqlDataReader = cmdToExecute.ExecuteReader(CommandBehavior.CloseConnection)
        If drDogs.HasRows Then
            While drDogs.Read
                If drDogs.Item("dob").ToString <> "" Then
                    ' Formatting with "d" and parsing with CDate both use the current culture, so
                    ' the round trip keeps the calendar date and drops any time-of-day.
                    GetDogDOBasDate = CDate(Format(drDogs.Item("dob"), "d"))
                End If
            End While
        End If
        objConnection.Close()
        objConnection = Nothing

    End Function
#End Region

End Module
