' Performs the program's single-row writes to SQL Server. It updates fields of dogs, throws,
' kennels and documents; inserts dogs, throws, dog owners and kennel persons; and deletes owner
' and kennel-person rows. Each routine builds its own SqlConnection from the shared
' strCurrentConn, runs parameterized statements on it, and closes it before returning. The picture
' routines first read from system_pictures and then write, reusing one SqlCommand across two
' connections. Identity comes from the globals sGlobalAccountName, sGlobalAccountID and
' sGlobalCustomerID, and the created and changed stamps use the server's GETDATE(). Exceptions
' inside the Try blocks are shown in a MessageBox and not rethrown, so the Addnew functions report
' failure by returning an empty string instead of the new GUID.
Imports System.Data.SqlClient

Partial Module modDBEvents

#Region "Datenbank-Kommandos allgemein"



    ''' <summary>
    ''' Stores sStudbook in the dog's identification3 column, matched by dog_id, and stamps changed
    ''' and changed_user. A successful update writes no log entry; only the Catch path logs, under
    ''' "StudbookIdentifiers". The function is declared without As, so it returns Object, and it
    ''' always returns Nothing, so a caller cannot tell success from failure.
    ''' </summary>
    Public Function SetDogMainStudbookbyDogID(ByVal sDogID As String, ByVal sStudbook As String)
        Dim oCmd As New SqlCommand
        Dim rst As String
        Dim oDBConn As New SqlConnection
        Try
            ' strCurrentConn is shared module state and must hold a valid connection string before
            ' any routine here is called; otherwise Open throws and the Catch shows the message.
            oDBConn.ConnectionString = strCurrentConn
            oDBConn.Open()
            oCmd.Connection = oDBConn
            'updaten des Datenbankfeldes
            oCmd.CommandText = "UPDATE dogs SET  identification3 = @identification3 , changed = GETDATE() ,  changed_user = @accountname  WHERE dog_id = @dog_id"
            oCmd.Parameters.Add("@identification3", SqlDbType.NVarChar).Value = sStudbook
            ' If(x, "") turns a Nothing global into an empty string. A SqlParameter whose Value is
            ' Nothing is not sent at all, and the command would then fail for a missing parameter.
            oCmd.Parameters.Add("@accountname", SqlDbType.NVarChar).Value = If(sGlobalAccountName, "")
            oCmd.Parameters.Add("@dog_id", SqlDbType.NVarChar).Value = If(sDogID, "")
            ' ExecuteNonQuery returns the affected-row count, kept only as text in rst. A dog_id
            ' that matches no row updates nothing and raises no error.
            rst = oCmd.ExecuteNonQuery
        Catch ex As Exception
            ' The error entry is keyed by the studbook value rather than the dog id, and it
            ' carries ex.Message as detail.
            CreateNewLogEntry("StudbookIdentifiers", sStudbook, "error by edit", sGlobalAccountID, sGlobalCustomerID, ex.Message, "", False)
            MessageBox.Show(GlobalTextCommonErrorMessage & ex.Message, AppName)
        Finally
            ' Finally runs on both the success and the error path, and Close on a connection that
            ' never opened does nothing, so this line cannot mask the original error.
            oDBConn.Close()
            oDBConn = Nothing
        End Try

        Return Nothing
    End Function


    ''' <summary>
    ''' Links a dog to a throw by writing throw_id on its dogs row and stamping changed and
    ''' changed_user. A "dog"/"edit" log entry is written only after the update succeeds, and a
    ''' failure only shows a message. The function always returns Nothing.
    ''' </summary>
    Public Function SetDogThrow(ByVal sDogID As String, ByVal sThrowID As String)
        Dim oCmd As New SqlCommand
        Dim rst As String
        Dim oDBConn As New SqlConnection
        Try
            oDBConn.ConnectionString = strCurrentConn
            oDBConn.Open()
            oCmd.Connection = oDBConn
            'updaten des Datenbankfeldes
            oCmd.CommandText = "UPDATE dogs SET  throw_id = @throw_id , changed = GETDATE() ,  changed_user = @accountname  WHERE dog_id = @dog_id"
            oCmd.Parameters.Add("@throw_id", SqlDbType.NVarChar).Value = sThrowID
            oCmd.Parameters.Add("@accountname", SqlDbType.NVarChar).Value = If(sGlobalAccountName, "")
            oCmd.Parameters.Add("@dog_id", SqlDbType.NVarChar).Value = If(sDogID, "")
            rst = oCmd.ExecuteNonQuery
            ' Runs after ExecuteNonQuery returns, so the edit is logged even when dog_id matched
            ' no row.
            CreateNewLogEntry("dog", sDogID, "edit", sGlobalAccountID, sGlobalCustomerID, "", "", False)
        Catch ex As Exception
            MessageBox.Show(GlobalTextCommonErrorMessage & ex.Message, AppName)
        Finally
            oDBConn.Close()
            oDBConn = Nothing
        End Try

        Return Nothing
    End Function

    ''' <summary>
    ''' Copies a stored image into a dog record in two phases on two connections. It reads filedata
    ''' and filedataSmall from system_pictures by picture_id, then writes them to dogs.picture1 and
    ''' dogs.picture2. The SELECT phase sits outside the Try.
    ''' </summary>
    Public Sub SetDogMainPicture(ByVal sDogID As String, ByVal sPictureID As String)
        Dim oCmd As New SqlCommand
        Dim oRst As SqlDataReader
        Dim oDBConn As New SqlConnection
        ' These are untyped, so they are Object and can hold either a byte array or DBNull.Value
        ' as read from the reader.
        Dim oPictureBig
        Dim oPictureSmall

        oDBConn.ConnectionString = strCurrentConn
        oCmd.Connection = oDBConn

        oCmd.CommandText = "SELECT * FROM [system_pictures] WHERE [picture_id] = @id ;"
        oCmd.Parameters.AddWithValue("@id", sPictureID)
        oDBConn.Open()
        ' CloseConnection ties the connection's lifetime to the reader. The reader is not used
        ' after the loop, and the explicit Close below shuts the connection under it.
        oRst = oCmd.ExecuteReader(CommandBehavior.CloseConnection)
        If oRst.HasRows Then
            ' If several rows share the picture_id, each Read overwrites both variables, so the
            ' last row wins. With no row, both stay Nothing.
            While oRst.Read
                oPictureBig = oRst("filedata")
                oPictureSmall = oRst("filedataSmall")
            End While
        End If
        oDBConn.Close()
        oDBConn = Nothing


        'nun das Bild als Haupt-Bild des Datensatzes speichern
        oDBConn = New SqlConnection
        Try
            oDBConn.ConnectionString = strCurrentConn
            oDBConn.Open()
            ' The same oCmd is reused, so its Parameters collection still holds @id from the
            ' SELECT and sends it with the UPDATE. Any parameter added here needs a different
            ' name.
            oCmd.Connection = oDBConn
            'updaten des Datenbankfeldes big
            oCmd.CommandText = "UPDATE dogs SET  picture1 = @bild , picture2 = @bildSmall , changed = GETDATE() ,  changed_user = @accountname  WHERE dog_id = @dog_id"
            oCmd.Parameters.Add("@accountname", SqlDbType.NVarChar).Value = If(sGlobalAccountName, "")
            oCmd.Parameters.Add("@dog_id", SqlDbType.NVarChar).Value = If(sDogID, "")
            ' A NULL column reads as DBNull.Value, whose ToString is "", so a missing image is
            ' written as NULL. A byte array's ToString is its type name, "System.Byte[]", so real
            ' image data takes the Else branch and is stored unchanged.
            If oPictureBig.ToString = "" Then
                oCmd.Parameters.Add("@bild", SqlDbType.Binary).Value = DBNull.Value
            Else
                oCmd.Parameters.Add("@bild", SqlDbType.Binary).Value = oPictureBig
            End If
            If oPictureSmall.ToString = "" Then
                oCmd.Parameters.Add("@bildSmall", SqlDbType.Binary).Value = DBNull.Value
            Else
                oCmd.Parameters.Add("@bildSmall", SqlDbType.Binary).Value = oPictureSmall
            End If

            ' The row count is not used; a dog_id with no match leaves the table unchanged without
            ' any message.
            Dim sErg As String = oCmd.ExecuteNonQuery
        Catch ex As Exception
            MessageBox.Show(GlobalTextCommonErrorMessage & ex.Message, AppName)
        Finally
            oDBConn.Close()
            oDBConn = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Follows the same read-then-write sequence as SetDogMainPicture, but the UPDATE targets the
    ''' throws row identified by throw_id. The same rules apply: reuse of oCmd, last row wins, and
    ''' NULL images written as DBNull.
    ''' </summary>
    Public Sub SetThrowMainPicture(ByVal sID As String, ByVal sPictureID As String)
        Dim oCmd As New SqlCommand
        Dim oRst As SqlDataReader
        Dim oDBConn As New SqlConnection
        Dim oPictureBig
        Dim oPictureSmall

        oDBConn.ConnectionString = strCurrentConn
        oCmd.Connection = oDBConn

        oCmd.CommandText = "SELECT * FROM [system_pictures] WHERE [picture_id] = @id ;"
        oCmd.Parameters.AddWithValue("@id", sPictureID)
        oDBConn.Open()
        oRst = oCmd.ExecuteReader(CommandBehavior.CloseConnection)
        If oRst.HasRows Then
            While oRst.Read
                oPictureBig = oRst("filedata")
                oPictureSmall = oRst("filedataSmall")
            End While
        End If
        oDBConn.Close()
        oDBConn = Nothing


        'nun das Bild als Haupt-Bild des Datensatzes speichern
        oDBConn = New SqlConnection
        Try
            oDBConn.ConnectionString = strCurrentConn
            oDBConn.Open()
            oCmd.Connection = oDBConn
            'updaten des Datenbankfeldes big
            oCmd.CommandText = "UPDATE throws SET  picture1 = @bild , picture2 = @bildSmall , changed = GETDATE() ,  changed_user = @accountname  WHERE throw_id = @throw_id"
            oCmd.Parameters.Add("@accountname", SqlDbType.NVarChar).Value = If(sGlobalAccountName, "")
            oCmd.Parameters.Add("@throw_id", SqlDbType.NVarChar).Value = If(sID, "")
            ' DBNull.Value.ToString is "", so a NULL source column becomes a NULL picture1 or
            ' picture2 here as well.
            If oPictureBig.ToString = "" Then
                oCmd.Parameters.Add("@bild", SqlDbType.Binary).Value = DBNull.Value
            Else
                oCmd.Parameters.Add("@bild", SqlDbType.Binary).Value = oPictureBig
            End If
            If oPictureSmall.ToString = "" Then
                oCmd.Parameters.Add("@bildSmall", SqlDbType.Binary).Value = DBNull.Value
            Else
                oCmd.Parameters.Add("@bildSmall", SqlDbType.Binary).Value = oPictureSmall
            End If

            Dim sErg As String = oCmd.ExecuteNonQuery
        Catch ex As Exception
            MessageBox.Show(GlobalTextCommonErrorMessage & ex.Message, AppName)
        Finally
            oDBConn.Close()
            oDBConn = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Follows the same read-then-write sequence as SetDogMainPicture, but writes picture1 and
    ''' picture2 of the kennels row matched by kennel_id.
    ''' </summary>
    Public Sub SetKennelMainPicture(ByVal sID As String, ByVal sPictureID As String)
        Dim oCmd As New SqlCommand
        Dim oRst As SqlDataReader
        Dim oDBConn As New SqlConnection
        Dim oPictureBig
        Dim oPictureSmall

        oDBConn.ConnectionString = strCurrentConn
        oCmd.Connection = oDBConn

        oCmd.CommandText = "SELECT * FROM [system_pictures] WHERE [picture_id] = @id ;"
        oCmd.Parameters.AddWithValue("@id", sPictureID)
        oDBConn.Open()
        oRst = oCmd.ExecuteReader(CommandBehavior.CloseConnection)
        If oRst.HasRows Then
            While oRst.Read
                oPictureBig = oRst("filedata")
                oPictureSmall = oRst("filedataSmall")
            End While
        End If
        oDBConn.Close()
        oDBConn = Nothing


        'nun das Bild als Haupt-Bild des Datensatzes speichern
        oDBConn = New SqlConnection
        Try
            oDBConn.ConnectionString = strCurrentConn
            oDBConn.Open()
            oCmd.Connection = oDBConn
            'updaten des Datenbankfeldes big
            oCmd.CommandText = "UPDATE kennels SET  picture1 = @bild , picture2 = @bildSmall , changed = GETDATE() ,  changed_user = @accountname  WHERE kennel_id = @kennel_id"
            oCmd.Parameters.Add("@accountname", SqlDbType.NVarChar).Value = If(sGlobalAccountName, "")
            oCmd.Parameters.Add("@kennel_id", SqlDbType.NVarChar).Value = If(sID, "")
            If oPictureBig.ToString = "" Then
                oCmd.Parameters.Add("@bild", SqlDbType.Binary).Value = DBNull.Value
            Else
                oCmd.Parameters.Add("@bild", SqlDbType.Binary).Value = oPictureBig
            End If
            If oPictureSmall.ToString = "" Then
                oCmd.Parameters.Add("@bildSmall", SqlDbType.Binary).Value = DBNull.Value
            Else
                oCmd.Parameters.Add("@bildSmall", SqlDbType.Binary).Value = oPictureSmall
            End If

            Dim sErg As String = oCmd.ExecuteNonQuery
        Catch ex As Exception
            MessageBox.Show(GlobalTextCommonErrorMessage & ex.Message, AppName)
        Finally
            oDBConn.Close()
            oDBConn = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Inserts a dogs_owners row under a freshly generated GUID and returns that GUID, or "" if
    ''' anything fails. adress_id defaults to "0", adress_text to the GlobalTextCommonNewentry
    ''' placeholder, and an empty sDateFrom becomes NULL.
    ''' </summary>
    Public Function DogOwnerAddnew(ByVal sDogID As String, ByVal sType As String, ByVal sClientID As String, ByVal sAccountName As String, Optional ByVal sAdressID As String = "0", Optional ByVal sAdressText As String = "", Optional ByVal sNotes As String = "", Optional ByVal sDateFrom As String = "") As String
        Dim oCmd As New SqlCommand
        Dim oDBConn As New SqlConnection

        ' Only an empty text is replaced. VB's string "=" also treats Nothing as equal to "", so a
        ' Nothing argument gets the placeholder too.
        If sAdressText = "" Then sAdressText = GlobalTextCommonNewentry

        Try
            oDBConn.ConnectionString = strCurrentConn
            oDBConn.Open()
            oCmd.Connection = oDBConn
            ' The key is generated on the client in the hyphenated 36-character GUID form, so it
            ' can be returned without reading back from the database.
            Dim sID As String = System.Guid.NewGuid.ToString
            oCmd.CommandText = "INSERT INTO dogs_owners (dogowner_id, dog_id, type, adress_id, adress_text, date_from, notes, created_user, created, changed, changed_user , client_id) VALUES  (@dogowner_id , @dog_id, @type , @adress_id, @adress_text , @date_from , @notes, @Accountname , GETDATE() , GETDATE() , @Accountname , @client_id )"
            oCmd.Parameters.Add("@dogowner_id", SqlDbType.NVarChar).Value = sID
            oCmd.Parameters.Add("@dog_id", SqlDbType.NVarChar).Value = sDogID
            oCmd.Parameters.Add("@type", SqlDbType.NVarChar).Value = sType
            oCmd.Parameters.Add("@adress_id", SqlDbType.NVarChar).Value = sAdressID
            oCmd.Parameters.Add("@adress_text", SqlDbType.NVarChar).Value = sAdressText
            If sDateFrom = "" Then
                oCmd.Parameters.Add("@date_from", SqlDbType.DateTime).Value = System.DBNull.Value
            Else
                ' The string is assigned to a DateTime parameter and converted only when the
                ' command executes. A string that cannot be converted raises an exception there,
                ' and the Catch returns "".
                oCmd.Parameters.Add("@date_from", SqlDbType.DateTime).Value = sDateFrom
            End If
            oCmd.Parameters.Add("@notes", SqlDbType.NVarChar).Value = sNotes
            ' Both created_user and changed_user come from the caller's sAccountName, while the
            ' log entry below uses the global account and customer ids.
            oCmd.Parameters.Add("@Accountname", SqlDbType.NVarChar).Value = sAccountName
            oCmd.Parameters.Add("@client_id", SqlDbType.NVarChar).Value = sClientID

            Dim sresult As String
            sresult = oCmd.ExecuteNonQuery
            ' Assigned only after ExecuteNonQuery succeeds, so a failed insert never hands back an
            ' id.
            DogOwnerAddnew = sID
            CreateNewLogEntry("Dogowner", sID, "new", sGlobalAccountID, sGlobalCustomerID, "", "", False)
        Catch ex As Exception
            MessageBox.Show(GlobalTextCommonErrorMessage & ex.Message, AppName)
            DogOwnerAddnew = ""
        Finally
            oDBConn.Close()
        End Try
        ' Runs after Finally; the connection is already closed on both paths, so this only drops
        ' the reference.
        oDBConn = Nothing
    End Function


    ''' <summary>
    ''' Inserts a placeholder kennel_persons row for a kennel: adress_id is the literal '0',
    ''' person_text is GlobalTextCommonNewentry, and date_from, created and changed are the server's
    ''' current time. Returns the new GUID on success, or "" after showing the error.
    ''' </summary>
    Public Function KennelPersonAddnew(ByVal sKennelID As String, ByVal sClientID As String, ByVal sAccountName As String) As String
        Dim oCmd As New SqlCommand
        Dim oDBConn As New SqlConnection

        Try
            oDBConn.ConnectionString = strCurrentConn
            oDBConn.Open()
            oCmd.Connection = oDBConn
            Dim sID As String = System.Guid.NewGuid.ToString
            oCmd.CommandText = "INSERT INTO kennel_persons (Kennelperson_id, kennel_id, adress_id, person_text, date_from, created_user, created, changed, changed_user , client_id) VALUES  (@id , @kennel_id, '0', @person_text, GETDATE() , @Accountname , GETDATE() , GETDATE() , @Accountname , @client_id )"
            oCmd.Parameters.Add("@id", SqlDbType.NVarChar).Value = sID
            oCmd.Parameters.Add("@kennel_id", SqlDbType.NVarChar).Value = If(sKennelID, "")
            oCmd.Parameters.Add("@person_text", SqlDbType.NVarChar).Value = If(GlobalTextCommonNewentry, "")
            oCmd.Parameters.Add("@Accountname", SqlDbType.NVarChar).Value = If(sAccountName, "")
            oCmd.Parameters.Add("@client_id", SqlDbType.NVarChar).Value = If(sClientID, "")
            Dim sresult As String
            sresult = oCmd.ExecuteNonQuery
            KennelPersonAddnew = sID
            CreateNewLogEntry("Kennelperson", sID, "new", sGlobalAccountID, sGlobalCustomerID, "", "", False)
        Catch ex As Exception
            MessageBox.Show(GlobalTextCommonErrorMessage & ex.Message, AppName)
            KennelPersonAddnew = ""
        Finally
            oDBConn.Close()
        End Try
        oDBConn = Nothing
    End Function

    ''' <summary>
    ''' Deletes a kennel_persons row only when both its id and client_id match, so a row belonging
    ''' to another client is left alone. The "delete" log entry is written whenever the statement
    ''' runs without error, even if no row matched.
    ''' </summary>
    Public Sub KennelPersonDelete(ByVal sID As String, ByVal sClientID As String)
        Dim oCmd As New SqlCommand
        Dim oDBConn As New SqlConnection
        Try
            oDBConn.ConnectionString = strCurrentConn
            oDBConn.Open()
            oCmd.Connection = oDBConn
            ' Both conditions must hold, for example id X under client A does not remove id X
            ' stored under client B.
            oCmd.CommandText = "DELETE FROM [kennel_persons] WHERE [kennelperson_id] = @id AND [client_id] = @client_id ;"
            oCmd.Parameters.Add("@id", SqlDbType.NVarChar).Value = If(sID, "")
            oCmd.Parameters.Add("@client_id", SqlDbType.NVarChar).Value = If(sClientID, "")
            Dim sResult As String = oCmd.ExecuteNonQuery()
            CreateNewLogEntry("Kennelperson", sID, "delete", sGlobalAccountID, sGlobalCustomerID, "", "", False)

        Catch ex As Exception
            MessageBox.Show(GlobalTextCommonErrorMessage & ex.Message, AppName)
        Finally
            oDBConn.Close()
        End Try
        oDBConn = Nothing
    End Sub

    ''' <summary>
    ''' Removes one dogs_owners row, matched by dogowner_id and limited to the given client_id, and
    ''' logs the deletion under "Dogowner". Nothing is assigned to the function name and there is no
    ''' Return, so it yields Nothing on both the success and the error path.
    ''' </summary>
    Public Function DogOwnerHolderDelete(ByVal sDogOwnerHolderID As String, ByVal sClientID As String, ByVal sAccountName As String) As String
        Dim oCmd As New SqlCommand
        Dim oDBConn As New SqlConnection

        Try
            oDBConn.ConnectionString = strCurrentConn
            oDBConn.Open()
            oCmd.Connection = oDBConn
            Dim sID As String = System.Guid.NewGuid.ToString
            oCmd.CommandText = "DELETE FROM dogs_owners WHERE dogowner_id = @dogowner_id AND client_id = @client_id;"
            oCmd.Parameters.Add("@dogowner_id", SqlDbType.NVarChar).Value = If(sDogOwnerHolderID, "")
            oCmd.Parameters.Add("@client_id", SqlDbType.NVarChar).Value = If(sClientID, "")
            Dim sResult As String
            sResult = oCmd.ExecuteNonQuery
            CreateNewLogEntry("Dogowner", sDogOwnerHolderID, "delete", sGlobalAccountID, sGlobalCustomerID, "", "", False)
        Catch ex As Exception
            MessageBox.Show(GlobalTextCommonErrorMessage & ex.Message, AppName)

        Finally
            oDBConn.Close()
        End Try
        oDBConn = Nothing
    End Function

    ''' <summary>
    ''' Renames a row in system_documents and stamps changed and changed_user. Success is logged as
    ''' "document"/"edit", and failure is logged as "error by edit" with ex.Message before the
    ''' message box. The function always returns Nothing.
    ''' </summary>
    Public Function PublicUpdateDocumentTitle(ByVal sDocumentID As String, ByVal sNewTitle As String)
        Dim oCmd As New SqlCommand
        Dim rst As String

        Dim oDBConn As New SqlConnection
        Try
            oDBConn.ConnectionString = strCurrentConn
            oDBConn.Open()
            oCmd.Connection = oDBConn
            'updaten des Datenbankfeldes
            oCmd.CommandText = "UPDATE system_documents SET  title = @title ,  changed = GETDATE() ,  changed_user = @accountname  WHERE document_id = @id "
            oCmd.Parameters.Add("@id", SqlDbType.NVarChar).Value = sDocumentID
            oCmd.Parameters.Add("@title", SqlDbType.NVarChar).Value = sNewTitle
            ' Here the global name is passed without the If(x, "") guard that the other routines
            ' use.
            oCmd.Parameters.Add("@accountname", SqlDbType.NVarChar).Value = sGlobalAccountName
            rst = oCmd.ExecuteNonQuery
            CreateNewLogEntry("document", sDocumentID, "edit", sGlobalAccountID, sGlobalCustomerID, "", "", False)
        Catch ex As Exception
            CreateNewLogEntry("document", sDocumentID, "error by edit", sGlobalAccountID, sGlobalCustomerID, ex.Message, "", False)
            MessageBox.Show(GlobalTextCommonErrorMessage & ex.Message, AppName)
        Finally
            oDBConn.Close()
            oDBConn = Nothing
        End Try

        Return Nothing
    End Function

#Region "generelle SQL-Statements zum Anlegen eines neuen Datensatzes"

    ''' <summary>
    ''' Inserts a new dogs row and returns its GUID, or "" on failure. The function has no As
    ''' clause, so the value comes back as Object. dod_true, [external], visible and deleted are set
    ''' to fixed literals in the SQL. Parents default to "0", gender to "1", and an empty name
    ''' becomes sResourceTextNewEntry.
    ''' </summary>
    Public Function DogAddnew(ByVal sClientID As String, ByVal sAccountName As String, Optional ByVal sDogName As String = "", Optional ByVal sGender As String = "1", Optional ByVal sDogFather As String = "0", Optional ByVal sDogMother As String = "0", Optional ByVal sExternalID As String = "", Optional ByVal sSource As String = "", Optional ByVal sBreedID As String = "", Optional ByVal sThrowID As String = "", Optional ByVal sDOB As String = "", Optional ByVal sKennelID As String = "")
        Dim oCmd As New SqlCommand
        Dim oDBConn As New SqlConnection

        Dim sDoNow As String = Format(Now.ToOADate(), "").ToString

        ' Because Nothing = "" is True for VB strings, a Nothing name or gender is also replaced
        ' here. For example, DogAddnew(c, a, Nothing, "") inserts sResourceTextNewEntry with
        ' gender "1".
        If sDogName = "" Then sDogName = sResourceTextNewEntry
        If sGender = "" Then sGender = "1"

        Try
            oDBConn.ConnectionString = strCurrentConn
            oDBConn.Open()
            oCmd.Connection = oDBConn
            Dim sID As String = System.Guid.NewGuid.ToString
            ' The values 0, '0', 1 and '0' for dod_true, [external], visible and deleted are
            ' written for every new dog; only the parameterized columns vary with the caller's
            ' arguments.
            oCmd.CommandText = "INSERT INTO dogs (dog_id, dog_name, gender, dod_true, kennel_id, dogfather_id, dogmother_id, [external], visible, id2, source, breed_id, throw_id, [dob], created_user, created, changed, changed_user , deleted, client_id) VALUES (@id , @dog_name, @gender , 0 , @kennel_id,  @dogfather_id , @dogmother_id , '0' , 1 , @id2 , @source , @breed_id, @throw_id, @dob , @Accountname , GETDATE() , GETDATE() , @Accountname , '0', @client_id )"
            oCmd.Parameters.Add("@id", SqlDbType.NVarChar).Value = sID
            oCmd.Parameters.Add("@dog_name", SqlDbType.NVarChar).Value = If(sDogName, "")
            oCmd.Parameters.Add("@gender", SqlDbType.NVarChar).Value = sGender
            oCmd.Parameters.Add("@kennel_id", SqlDbType.NVarChar).Value = If(sKennelID, "")
            oCmd.Parameters.Add("@dogfather_id", SqlDbType.NVarChar).Value = If(sDogFather, "")
            oCmd.Parameters.Add("@dogmother_id", SqlDbType.NVarChar).Value = If(sDogMother, "")
            oCmd.Parameters.Add("@id2", SqlDbType.NVarChar).Value = If(sExternalID, "")
            oCmd.Parameters.Add("@source", SqlDbType.NVarChar).Value = If(sSource, "")
            oCmd.Parameters.Add("@breed_id", SqlDbType.NVarChar).Value = If(sBreedID, "")
            oCmd.Parameters.Add("@throw_id", SqlDbType.NVarChar).Value = If(sThrowID, "")
            oCmd.Parameters.Add("@Accountname", SqlDbType.NVarChar).Value = If(sAccountName, "")
            oCmd.Parameters.Add("@client_id", SqlDbType.NVarChar).Value = If(sClientID, "")
            ' An empty sDOB stores NULL. Any other string is converted to DateTime when the
            ' command executes, and a failed conversion lands in the Catch, which returns "".
            If sDOB <> "" Then
                oCmd.Parameters.Add("@dob", SqlDbType.DateTime).Value = sDOB
            Else
                oCmd.Parameters.Add("@dob", SqlDbType.DateTime).Value = System.DBNull.Value
            End If
            Dim sresult As String
            sresult = oCmd.ExecuteNonQuery
            ' Set only after the insert succeeds; the "dog"/"new" log entry follows, so a failed
            ' insert leaves no log entry.
            DogAddnew = sID
            CreateNewLogEntry("dog", sID, "new", sGlobalAccountID, sGlobalCustomerID, "", "", False)
        Catch ex As Exception
            MessageBox.Show(GlobalTextCommonErrorMessage & ex.Message, AppName)
            DogAddnew = ""
        Finally
            oDBConn.Close()
        End Try
        oDBConn = Nothing
    End Function


    ''' <summary>
    ''' Creates a throw entirely from module state, without arguments. The name is the
    ''' sResourceTextNewEntry placeholder, the client is sGlobalCustomerID, and the creator is
    ''' sGlobalAccountName. Returns the new GUID, or "" after showing the error.
    ''' </summary>
    Public Function ThrowsAddnew() As String
        Dim oCmd As New SqlCommand
        Dim oDBConn As New SqlConnection

        Dim sDoNow As String = Format(Now.ToOADate(), "").ToString

        Try
            oDBConn.ConnectionString = strCurrentConn
            oDBConn.Open()
            oCmd.Connection = oDBConn
            Dim sID As String = System.Guid.NewGuid.ToString
            ' Now.Year is concatenated into the SQL as an integer literal taken from the local
            ' clock, while created and changed come from the server's GETDATE().
            ' completion_reason_id is always the fixed key 'system_breed_throwcompletion_normal'.
            oCmd.CommandText = "INSERT INTO throws (throw_id, throw_name, planed_year, completion_reason_id, created_user, created, changed, changed_user , client_id) VALUES (@id , @throw_name, " & Now.Year & ", 'system_breed_throwcompletion_normal' ,@Accountname , GETDATE() , GETDATE() , @Accountname , @client_id )"
            oCmd.Parameters.Add("@id", SqlDbType.NVarChar).Value = sID
            oCmd.Parameters.Add("@throw_name", SqlDbType.NVarChar).Value = If(sResourceTextNewEntry, "")
            oCmd.Parameters.Add("@Accountname", SqlDbType.NVarChar).Value = If(sGlobalAccountName, "")
            ' client_id comes from the same global sGlobalCustomerID that the log entry below
            ' uses, so the row and its log always share one customer.
            oCmd.Parameters.Add("@client_id", SqlDbType.NVarChar).Value = If(sGlobalCustomerID, "")
            Dim sresult As String
            sresult = oCmd.ExecuteNonQuery
            ThrowsAddnew = sID
            CreateNewLogEntry("throw", sID, "new", sGlobalAccountID, sGlobalCustomerID, "", "", False)
        Catch ex As Exception
            MessageBox.Show(GlobalTextCommonErrorMessage & ex.Message, AppName)
            ThrowsAddnew = ""
        Finally
            ' Closing in Finally releases the connection on both paths before the reference is
            ' dropped below.
            oDBConn.Close()
        End Try
        oDBConn = Nothing
    End Function


#End Region


#End Region

#Region "Variable declaration"

#End Region

End Module
