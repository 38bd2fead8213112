' Inserts new throw, dog, person and message rows into the SQL Server database, and runs the
' checks and lookups used around login and record display. Every method opens its own
' SqlConnection from the shared strCurrentConn string. IsDBSeverRunnung builds that string and
' validates it against the settings table, so it has to run before any other call here. The four
' insert methods follow one pattern: generate a GUID key, bind every column as a named parameter,
' execute, write a "new" log entry through CreateNewLogEntry and return the GUID; on any exception
' they show a message box and return an empty string instead. The remaining functions each run one
' query and reduce it to a Boolean, a count or a single value.
Imports WinCM.modApplication
Imports WinCM.modCommon
Imports System.Data.SqlClient
Imports System.Net.Mail
Imports C1.C1Excel
Imports System.Threading
Imports System.Security.Cryptography
Imports PDFClown
Imports PDFClown.Documents
Imports PDFClown.Documents.Contents
Imports PDFClown.Documents.Interaction.Annotations
Imports PDFClown.Documents.Interaction.Forms
Imports PDFClown.Objects
Imports PDFClown.Tools
Imports PDFClown.Files
Imports System.Data.OleDb
Partial Module modDBEvents

#Region "Additions"

    ''' <summary>
    ''' Adds a new throw into the database
    ''' 
    ''' </summary>
    ''' <param name="sClientID"></param>
    ''' <param name="sAccountName"></param>
    ''' <param name="sThrowName"></param>
    ''' <param name="sExternalID"></param>
    ''' <param name="iVisible"></param>
    ''' <param name="sKennelID"></param>
    ''' <param name="sKennelname"></param>
    ''' <param name="iStatus"></param>
    ''' <param name="sMaleDogID"></param>
    ''' <param name="sMaleDogName"></param>
    ''' <param name="sFemaleDogID"></param>
    ''' <param name="sFemaleDogName"></param>
    ''' <param name="iPuppiesCountMaleThrow"></param>
    ''' <param name="iPuppiesCountFemaleThrow"></param>
    ''' <param name="iPuppiesCountMaleFree"></param>
    ''' <param name="iPuppiesCountFemaleFree"></param>
    ''' <param name="iPlanYear"></param>
    ''' <param name="sPlanQuarter"></param>
    ''' <param name="sCoveredDate1"></param>
    ''' <param name="sCoveredDate2"></param>
    ''' <param name="sCoveredDate3"></param>
    ''' <param name="sThrowDate"></param>
    ''' <param name="sCompletionDate"></param>
    ''' <param name="sCompletionType"></param>
    ''' <param name="sRemarks"></param>
    ''' <param name="sNotes"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ThrowsAddnewWithDetails(ByVal sClientID As String, ByVal sAccountName As String, Optional ByVal sThrowName As String = "", Optional ByVal sExternalID As String = "", Optional ByVal iVisible As Integer = 1, Optional ByVal sKennelID As String = "", Optional ByVal sKennelname As String = "", Optional ByVal iStatus As Integer = 1, Optional ByVal sMaleDogID As String = "", Optional ByVal sMaleDogName As String = "", Optional ByVal sFemaleDogID As String = "", Optional ByVal sFemaleDogName As String = "", Optional ByVal iPuppiesCountMaleThrow As Integer = 0, Optional ByVal iPuppiesCountFemaleThrow As Integer = 0, Optional ByVal iPuppiesCountMaleFree As Integer = 0, Optional ByVal iPuppiesCountFemaleFree As Integer = 0, Optional ByVal iPlanYear As Integer = 0, Optional ByVal sPlanQuarter As String = "system_breed_throws_quarter1", Optional ByVal sCoveredDate1 As String = "", Optional ByVal sCoveredDate2 As String = "", Optional ByVal sCoveredDate3 As String = "", Optional ByVal sThrowDate As String = "", Optional ByVal sCompletionDate As String = "", Optional ByVal sCompletionType As String = "", Optional ByVal sRemarks As String = "", Optional ByVal sNotes As String = "") As String

        Dim cmd As New SqlCommand
        Dim con As New SqlConnection
        Dim strSQLResult As String
        Dim sCreationTime As String = Format(Now.ToOADate).ToString


        ' An empty throw name is replaced by sResourceTextNewEntry, so the inserted row always
        ' gets a non-empty throw_name, whatever the caller passed.
        If sThrowName = "" Then
            sThrowName = sResourceTextNewEntry
        End If


        Try

            ' strCurrentConn is the module-wide string set by IsDBSeverRunnung; Open throws here
            ' if it is empty or points to an unreachable server, and the Catch below turns that
            ' into a message and an empty result.
            con.ConnectionString = strCurrentConn
            con.Open()

            cmd.Connection = con

            ' The key is generated on the client and used both as throw_id and as the return
            ' value, so the caller gets the new record's id without reading the row back.
            Dim strThrowsID As String = System.Guid.NewGuid.ToString()
            'this creates a new unique ID


            cmd.CommandText = "INSERT INTO throws (throw_id, throw_name, id2, client_id, visible, kennel_id, kennel_name, status, [external], " & _
                "maledog_id, maledog_name, femaledog_id, femaledog_name, thrown_male, thrown_female, thrown_male_free, thrown_female_free, planed_year, " & _
                "planed_quarter_id, covered_date1, covered_date2, covered_date3, thrown_date, completion_date, completion_reason_id, completion_notes, notes, " & _
                "created_user, created, changed, changed_user )" & _
                " VALUES (@throw_id , @throw_name , @id2 , @client_id, @visible , @kennel_id , " & _
                " @kennel_name , @status, @external, @maledog_id , @maledog_name , @femaledog_id , @femaledog_name , @thrown_male , @thrown_female , @thrown_male_free , @thrown_female_free , @planed_year , @planed_quarter_id, @covered_date1, @covered_date2, @covered_date3, @thrown_date, @completion_date, @completion_reason_id, @completion_notes, @notes, " & _
                "@accountname , GETDATE() , GETDATE() , @accountname )"

            ' Parameters are bound by name, so the order of these Add calls need not match the
            ' column list. created and changed are filled by GETDATE() on the server, and
            ' created_user and changed_user both come from the single @accountname parameter.
            cmd.Parameters.Add("@client_id", SqlDbType.NVarChar).Value = sClientID
            cmd.Parameters.Add("@throw_id", SqlDbType.NVarChar).Value = strThrowsID
            cmd.Parameters.Add("@throw_name", SqlDbType.NVarChar).Value = sThrowName
            cmd.Parameters.Add("@id2", SqlDbType.NVarChar).Value = sExternalID
            cmd.Parameters.Add("@visible", SqlDbType.Int).Value = iVisible
            cmd.Parameters.Add("@kennel_id", SqlDbType.NVarChar).Value = sKennelID
            cmd.Parameters.Add("@kennel_name", SqlDbType.NVarChar).Value = sKennelname
            cmd.Parameters.Add("@status", SqlDbType.Int).Value = iStatus
            cmd.Parameters.Add("@maledog_id", SqlDbType.NVarChar).Value = sMaleDogID
            cmd.Parameters.Add("@maledog_name", SqlDbType.NVarChar).Value = sMaleDogName
            cmd.Parameters.Add("@femaledog_id", SqlDbType.NVarChar).Value = sFemaleDogID
            cmd.Parameters.Add("@femaledog_name", SqlDbType.NVarChar).Value = sFemaleDogName
            cmd.Parameters.Add("@thrown_male", SqlDbType.Int).Value = iPuppiesCountMaleThrow
            cmd.Parameters.Add("@thrown_female", SqlDbType.Int).Value = iPuppiesCountFemaleThrow
            cmd.Parameters.Add("@thrown_male_free", SqlDbType.Int).Value = iPuppiesCountMaleFree
            cmd.Parameters.Add("@thrown_female_free", SqlDbType.Int).Value = iPuppiesCountFemaleFree
            ' A plan year of zero or less, including the default 0, is stored as NULL rather than
            ' as the number 0.
            If iPlanYear > 0 Then
                cmd.Parameters.Add("@planed_year", SqlDbType.Int).Value = iPlanYear
            Else
                cmd.Parameters.Add("@planed_year", SqlDbType.Int).Value = DBNull.Value
            End If

            cmd.Parameters.Add("@planed_quarter_id", SqlDbType.NVarChar).Value = sPlanQuarter
            ' Each date arrives as text and is bound to a DateTime parameter, with conversion at
            ' execution time. An empty string stores NULL. Text that cannot be read as a date
            ' raises an exception at ExecuteNonQuery, which ends in the Catch and an empty return
            ' value.
            If sCoveredDate1 <> "" Then
                cmd.Parameters.Add("@covered_date1", SqlDbType.DateTime).Value = sCoveredDate1
            Else
                cmd.Parameters.Add("@covered_date1", SqlDbType.DateTime).Value = DBNull.Value
            End If
            If sCoveredDate2 <> "" Then
                cmd.Parameters.Add("@covered_date2", SqlDbType.DateTime).Value = sCoveredDate2
            Else
                cmd.Parameters.Add("@covered_date2", SqlDbType.DateTime).Value = DBNull.Value
            End If
            If sCoveredDate3 <> "" Then
                cmd.Parameters.Add("@covered_date3", SqlDbType.DateTime).Value = sCoveredDate3
            Else
                cmd.Parameters.Add("@covered_date3", SqlDbType.DateTime).Value = DBNull.Value
            End If

            If sThrowDate <> "" Then
                cmd.Parameters.Add("@thrown_date", SqlDbType.DateTime).Value = sThrowDate
            Else
                cmd.Parameters.Add("@thrown_date", SqlDbType.DateTime).Value = DBNull.Value
            End If


            If sCompletionDate <> "" Then
                cmd.Parameters.Add("@completion_date", SqlDbType.DateTime).Value = sCompletionDate
            Else
                cmd.Parameters.Add("@completion_date", SqlDbType.DateTime).Value = DBNull.Value
            End If


            ' The completion reason, remarks and notes are stored as given, including empty
            ' strings, without a NULL substitution.
            cmd.Parameters.Add("@completion_reason_id", SqlDbType.NVarChar).Value = sCompletionType
            cmd.Parameters.Add("@completion_notes", SqlDbType.NVarChar).Value = sRemarks
            cmd.Parameters.Add("@notes", SqlDbType.NVarChar).Value = sNotes
            ' The external flag is always written as "0" for throws created here; no argument
            ' controls it.
            cmd.Parameters.Add("@external", SqlDbType.NVarChar).Value = "0"
            ' The audit user comes from sGlobalAccountName; the sAccountName argument does not
            ' reach the statement.
            cmd.Parameters.Add("@accountname", SqlDbType.NVarChar).Value = sGlobalAccountName

            strSQLResult = cmd.ExecuteNonQuery

            ' The result is assigned before logging. If CreateNewLogEntry throws, however, the
            ' Catch still runs and its Return "" replaces the id, even though the row is already
            ' inserted.
            ThrowsAddnewWithDetails = strThrowsID

            'for updating purpose logging
            CreateNewLogEntry("throw", strThrowsID, "new", sGlobalAccountID, sGlobalCustomerID, "", "", False)

        Catch ex As Exception
            ' Errors are shown to the user instead of being rethrown, so callers can detect
            ' failure only by the empty string.
            MessageBox.Show(GlobalTextCommonErrorMessage & ex.Message, AppName)
            Return ""
        Finally
            ' Finally closes the connection on both the success path and the error path.
            con.Close()
        End Try

        con = Nothing

    End Function

    ''' <summary>
    ''' Adds a new Dog with Detailed parameters into the database
    ''' 
    ''' </summary>
    ''' <param name="sClientID"></param>
    ''' <param name="sAccountName"></param>
    ''' <param name="sDogname"></param>
    ''' <param name="sNickname"></param>
    ''' <param name="sExternalID"></param>
    ''' <param name="iVisible"></param>
    ''' <param name="iGender"></param>
    ''' <param name="sKennelID"></param>
    ''' <param name="sWeblink"></param>
    ''' <param name="sDOB"></param>
    ''' <param name="sDOD"></param>
    ''' <param name="sDescription"></param>
    ''' <param name="sNotes"></param>
    ''' <param name="sTattooText"></param>
    ''' <param name="sChip"></param>
    ''' <param name="sBreed"></param>
    ''' <param name="sDogFather"></param>
    ''' <param name="sDogMother"></param>
    ''' <param name="sKennelThrowID"></param>
    ''' <param name="sSource"></param>
    ''' <param name="sSourceWeb"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function DogAddnewWithDetails(ByVal sClientID As String, ByVal sAccountName As String, Optional ByVal sDogname As String = "", Optional ByVal sNickname As String = "", Optional ByVal sExternalID As String = "", Optional ByVal iVisible As Integer = 1, Optional ByVal iGender As Integer = 1, Optional ByVal sKennelID As String = "", Optional ByVal sWeblink As String = "", Optional ByVal sDOB As String = "", Optional ByVal sDOD As String = "", Optional ByVal sDescription As String = "", Optional ByVal sNotes As String = "", Optional ByVal sTattooText As String = "", Optional ByVal sChip As String = "", Optional ByVal sBreed As String = "", Optional ByVal sDogFather As String = "0", Optional ByVal sDogMother As String = "0", Optional ByVal sKennelThrowID As String = "0", Optional ByVal sSource As String = "", Optional ByVal sSourceWeb As String = "", Optional ByVal iExternal As Integer = 0, Optional ByVal sDODReason As String = "")

        Dim cmd As New SqlCommand
        Dim con As New SqlConnection
        Dim strSQLResult As String
        Dim sCreationTime As String = Format(Now.ToOADate).ToString


        ' As with throws, an empty dog name is replaced by sResourceTextNewEntry before the
        ' insert.
        If sDogname = "" Then
            sDogname = sResourceTextNewEntry
        End If


        Try

            con.ConnectionString = strCurrentConn
            con.Open()

            cmd.Connection = con

            ' The GUID becomes dog_id and the function result; callers use it to open or link the
            ' new dog.
            Dim strDogID As String = System.Guid.NewGuid.ToString()
            'this creates a new unique ID


            cmd.CommandText = "INSERT INTO dogs (dog_id, dog_name, nickname, id2, gender, castration, breed_id, identification1, identification2, identification3, " & _
                              "kennel_id, dogfather_id, dogmother_id, throw_id, description, notes, source, web2, web1, [external], dob, dod, dod_true, dead_reason, visible, " & _
                              "created_user, created, changed, changed_user , deleted, client_id)" & _
                              " VALUES  (@dog_id, @dog_name, @nickname, @id2, @gender, @castration, @breed_id, @identification1, @identification2, @identification3, " & _
                              "@kennel_id, @dogfather_id, @dogmother_id, @throw_id, @description, @notes, @source, @sourceweb, @weblink, @external, @dob, @dod, @dod_true, @dead_reason, @visible , @accountname, " & _
                              " GETDATE() , GETDATE() , @accountname,  @deleted, @client_id )"


            cmd.Parameters.Add("@client_id", SqlDbType.NVarChar).Value = sClientID
            cmd.Parameters.Add("@dog_id", SqlDbType.NVarChar).Value = strDogID
            ' Audit columns use sGlobalAccountName, not the sAccountName argument.
            cmd.Parameters.Add("@accountname", SqlDbType.NVarChar).Value = sGlobalAccountName
            cmd.Parameters.Add("@dog_name", SqlDbType.NVarChar).Value = sDogname
            cmd.Parameters.Add("@nickname", SqlDbType.NVarChar).Value = sNickname
            cmd.Parameters.Add("@id2", SqlDbType.NVarChar).Value = sExternalID
            ' gender, visible, external and deleted are integers bound to NVarChar parameters, so
            ' they are sent as text; for example, iGender 1 is stored as "1".
            cmd.Parameters.Add("@gender", SqlDbType.NVarChar).Value = iGender
            ' castration is always "0" and identification3 is always empty for a new dog; the
            ' tattoo and chip go to identification1 and identification2.
            cmd.Parameters.Add("@castration", SqlDbType.NVarChar).Value = "0"
            cmd.Parameters.Add("@breed_id", SqlDbType.NVarChar).Value = sBreed
            cmd.Parameters.Add("@identification1", SqlDbType.NVarChar).Value = sTattooText
            cmd.Parameters.Add("@identification2", SqlDbType.NVarChar).Value = sChip
            cmd.Parameters.Add("@identification3", SqlDbType.NVarChar).Value = ""
            cmd.Parameters.Add("@kennel_id", SqlDbType.NVarChar).Value = sKennelID
            ' Parent and throw references default to "0" rather than an empty string, so a dog
            ' created without them gets "0" in dogfather_id, dogmother_id and throw_id.
            cmd.Parameters.Add("@dogfather_id", SqlDbType.NVarChar).Value = sDogFather
            cmd.Parameters.Add("@dogmother_id", SqlDbType.NVarChar).Value = sDogMother
            cmd.Parameters.Add("@throw_id", SqlDbType.NVarChar).Value = sKennelThrowID
            cmd.Parameters.Add("@description", SqlDbType.NVarChar).Value = sDescription
            cmd.Parameters.Add("@notes", SqlDbType.NVarChar).Value = sNotes
            cmd.Parameters.Add("@source", SqlDbType.NVarChar).Value = sSource
            cmd.Parameters.Add("@sourceweb", SqlDbType.NVarChar).Value = sSourceWeb
            cmd.Parameters.Add("@weblink", SqlDbType.NVarChar).Value = sWeblink
            cmd.Parameters.Add("@external", SqlDbType.NVarChar).Value = iExternal
            cmd.Parameters.Add("@dead_reason", SqlDbType.NVarChar).Value = sDODReason
            cmd.Parameters.Add("@deleted", SqlDbType.NVarChar).Value = 0
            cmd.Parameters.Add("@visible", SqlDbType.NVarChar).Value = iVisible
            ' An empty birth date stores NULL; any other text is converted to DateTime when the
            ' command runs.
            If sDOB <> "" Then
                cmd.Parameters.Add("@dob", SqlDbType.DateTime).Value = sDOB
            Else
                cmd.Parameters.Add("@dob", SqlDbType.DateTime).Value = DBNull.Value
            End If
            ' dod_true mirrors whether a death date was supplied. A non-empty sDOD fills dod and
            ' sets dod_true to 1; an empty sDOD stores NULL in dod and 0 in dod_true.
            Dim iTrue As Integer = 0
            If Not sDOD = "" Then
                cmd.Parameters.Add("@dod", SqlDbType.DateTime).Value = sDOD
                iTrue = 1
            Else
                cmd.Parameters.Add("@dod", SqlDbType.DateTime).Value = DBNull.Value
            End If
            cmd.Parameters.Add("@dod_true", SqlDbType.Int).Value = iTrue

            strSQLResult = cmd.ExecuteNonQuery

            DogAddnewWithDetails = strDogID

            'for updating purpose logging
            CreateNewLogEntry("dog", strDogID, "new", sGlobalAccountID, sGlobalCustomerID, "", "", False)

        Catch ex As Exception
            MessageBox.Show(GlobalTextCommonErrorMessage & ex.Message, AppName)
            Return ""
        Finally
            con.Close()
        End Try

        con = Nothing

    End Function

    ''' <summary>
    ''' Create adress detail and ads new entry to database
    ''' 
    ''' </summary>
    ''' <param name="sClientID"></param>
    ''' <param name="sAccountName"></param>
    ''' <param name="sLName"></param>
    ''' <param name="sFName"></param>
    ''' <param name="sStreet"></param>
    ''' <param name="sTown"></param>
    ''' <param name="sZIP"></param>
    ''' <param name="sCountry"></param>
    ''' <param name="iVisible"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function AdressAddnew(ByVal sClientID As String, ByVal sAccountName As String, Optional ByVal sLName As String = "", Optional ByVal sFName As String = "", Optional ByVal sStreet As String = "", Optional ByVal sTown As String = "", Optional ByVal sZIP As String = "", Optional ByVal sCountry As String = "", Optional ByVal iVisible As String = "1")

        Dim cmd As New SqlCommand
        Dim con As New SqlConnection
        Dim strSQLResult As String
        Dim sCreationTime As String = Format(Now.ToOADate).ToString

        ' An empty last name is replaced by sResourceTextNewEntry; the first name may stay empty.
        If sLName = "" Then
            sLName = sResourceTextNewEntry
        End If

        Try

            con.ConnectionString = strCurrentConn
            con.Open()

            cmd.Connection = con

            ' The GUID is stored as person_id and returned, although the method and its log entry
            ' speak of an address.
            Dim strAdressID As String = System.Guid.NewGuid.ToString()
            'this creates a new unique ID

            cmd.CommandText = "INSERT INTO persons (person_id, lname, fname, street, town, zip, country , visible, gender, created_user, created, changed, changed_user , deleted, client_id) VALUES (@person_id , @lname , @fname , @street , @town , @zip , @country , @visible , '3' , @accountname , GETDATE() , GETDATE() , @accountname , '0', @client_id )"

            ' gender '3' and deleted '0' are literals inside the statement, so only the id, names,
            ' address fields, visibility, audit user and client come from arguments.
            cmd.Parameters.Add("@person_id", SqlDbType.NVarChar).Value = strAdressID
            cmd.Parameters.Add("@lname", SqlDbType.NVarChar).Value = sLName
            cmd.Parameters.Add("@fname", SqlDbType.NVarChar).Value = sFName
            cmd.Parameters.Add("@street", SqlDbType.NVarChar).Value = sStreet
            cmd.Parameters.Add("@town", SqlDbType.NVarChar).Value = sTown
            cmd.Parameters.Add("@zip", SqlDbType.NVarChar).Value = sZIP
            cmd.Parameters.Add("@country", SqlDbType.NVarChar).Value = sCountry
            ' iVisible is a String bound to an Int parameter, so "1" is converted at execution
            ' time; a non-numeric value raises an exception there and the method returns "".
            cmd.Parameters.Add("@visible", SqlDbType.Int).Value = iVisible
            ' Unlike the throw and dog inserts, the audit user here is the sAccountName argument.
            cmd.Parameters.Add("@accountname", SqlDbType.NVarChar).Value = sAccountName
            cmd.Parameters.Add("@client_id", SqlDbType.NVarChar).Value = sClientID

            strSQLResult = cmd.ExecuteNonQuery

            AdressAddnew = strAdressID

            'for updating purpose logging
            CreateNewLogEntry("adress", strAdressID, "new", sGlobalAccountID, sGlobalCustomerID, "", "", False)

        Catch ex As Exception
            MessageBox.Show(GlobalTextCommonErrorMessage & ex.Message, AppName)
            Return ""
        Finally
            con.Close()
        End Try

        con = Nothing

    End Function

    ''' <summary>
    ''' Adds a new Messages entry into the database
    ''' 
    ''' </summary>
    ''' <param name="sClientID"></param>
    ''' <param name="sAccountID"></param>
    ''' <param name="sObjectType"></param>
    ''' <param name="sObjectID"></param>
    ''' <param name="sReplyID"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function AddMessage(ByVal sClientID As String, ByVal sAccountID As String, Optional ByVal sObjectType As String = "", Optional ByVal sObjectID As String = "", Optional ByVal sReplyID As String = "")

        Dim cmd As New SqlCommand
        Dim con As New SqlConnection

        Try

            con.ConnectionString = strCurrentConn
            con.Open()

            cmd.Connection = con

            Dim strSQLResult As String

            ' The message id is a new GUID, returned to the caller and written to the log entry.
            Dim strguid As String = System.Guid.NewGuid.ToString


            ' created_account and changed_user both receive sGlobalAccountID; the sAccountID
            ' argument is not bound.
            cmd.CommandText = "INSERT INTO messages ( message_id, client_id, object_id, object_type, replyof_id, created_date, created_account, changed_date, changed_user ) VALUES (@message_id, @client_id, @object_id, @object_type, @replyof_id, GETDATE(), @accountid, GETDATE(), @accountid )"

            cmd.Parameters.Add("@message_id", SqlDbType.NVarChar).Value = strguid
            cmd.Parameters.Add("@client_id", SqlDbType.NVarChar).Value = sClientID
            cmd.Parameters.Add("@object_id", SqlDbType.NVarChar).Value = sObjectID
            cmd.Parameters.Add("@object_type", SqlDbType.NVarChar).Value = sObjectType
            cmd.Parameters.Add("@replyof_id", SqlDbType.NVarChar).Value = sReplyID
            cmd.Parameters.Add("@accountid", SqlDbType.NVarChar).Value = sGlobalAccountID

            strSQLResult = cmd.ExecuteNonQuery

            AddMessage = strguid

            'for updating purpose logging
            CreateNewLogEntry("message", strguid, "new", sGlobalAccountID, sGlobalCustomerID, "", "", False)

        Catch ex As Exception
            MessageBox.Show(GlobalTextCommonErrorMessage & ex.Message, AppName)
            ' Assigning the result instead of returning lets execution continue past the Try. The
            ' worker check below still runs, but it does not start the worker, because the id is
            ' empty.
            AddMessage = ""
        Finally
            con.Close()
        End Try

        con = Nothing

        'code for background worker send to the server who is online for async commmunication
        If AddMessage <> "" AndAlso Not frmUpdatesGlobal.BackgroundWorker1.IsBusy Then
            ' The worker starts only after a successful insert, and only when it is idle.
            ' RunWorkerAsync throws InvalidOperationException on a busy BackgroundWorker, and
            ' while a run is in progress no second run is queued.
            frmUpdatesGlobal.BackgroundWorker1.RunWorkerAsync()
        End If


    End Function

#End Region

#Region "Various tests"

    Public Function IsDBServerValid(ByVal serveradress As String) As Boolean

        'check the connection to the selected databaseserver
        'set result to 'true' by default
        Dim bResult As Boolean = True


        bResult = My.Computer.Network.IsAvailable

        Try
            ' Ping waits up to 3000 ms for a reply, and its result decides the outcome. An
            ' unresolvable name or another network error throws, is passed to GeneralErrorHandling
            ' and counts as False.
            bResult = My.Computer.Network.Ping(serveradress, 3000)

        Catch ex As Exception
            bResult = False
            GeneralErrorHandling(ex, "n/a", "n/a", True)
        End Try

        If bResult = True Then
            Return True

        Else

            Return False

        End If

    End Function

    ''' <summary>
    ''' Test DB Server settings by making a simple call
    ''' answering the true versiona and name of an existing 
    ''' Canis Master setting
    ''' </summary>
    ''' <returns>whether the settings for database location are valid for Canis Master</returns>
    '''<remarks>The string to test by default is the database version</remarks>
    Public Function IsDBSeverRunnung(ByVal serveradress As String, ByVal servertype As String, ByVal serverdb As String, ByVal serverkey As String) As Boolean

        'check the connection to the selected databaseserver

        If serveradress = "clouddb.example" Then

            ' For the cloud host, a fixed TCP template on port 1433 is used, with encryption
            ' required, server certificate validation on and a 360 second connection timeout. The
            ' three Replace calls then fill in server, database and key.
            strCurrentConn = "Server=tcp:[myServerAdress],1433;Initial Catalog=[myDatabase];Persist Security Info=False;User ID=CANISMASTER;Password=[dbkey];MultipleActiveResultSets=False;Encrypt=True;TrustServerCertificate=False;Connection Timeout=360;"

            strCurrentConn = Replace(strCurrentConn, "[myServerAdress]", serveradress)

            strCurrentConn = Replace(strCurrentConn, "[myDatabase]", serverdb)

            strCurrentConn = Replace(strCurrentConn, "[dbkey]", serverkey)


        Else

            'normal server
            strCurrentConn = strDBConn
            ' Other servers start from the strDBConn template and get the same three
            ' substitutions, plus the server type handled below.
            strCurrentConn = Replace(strCurrentConn, "[myServerAdress]", serveradress)

            strCurrentConn = Replace(strCurrentConn, "[myDatabase]", serverdb)

            strCurrentConn = Replace(strCurrentConn, "[dbkey]", serverkey)

            ' servertype decides how [myServerType] is filled. "SQLEXPRESS" gives "\SQLEXPRESS", a
            ' named instance. "1433" and "1435" give ",1433" or ",1435", a port. An empty value
            ' removes the placeholder, and any other non-empty value leaves it unchanged.
            If servertype <> "" Then
                If servertype = "SQLEXPRESS" Then
                    strCurrentConn = Replace(strCurrentConn, "[myServerType]", "\" & servertype)
                End If
                If servertype = "1435" Then
                    strCurrentConn = Replace(strCurrentConn, "[myServerType]", "," & servertype)

                End If
                If servertype = "1433" Then
                    strCurrentConn = Replace(strCurrentConn, "[myServerType]", "," & servertype)

                End If
            Else
                strCurrentConn = Replace(strCurrentConn, "[myServerType]", "")

            End If

        End If

        ' These three settings rows, read with id "0" from the settings table, decide whether the
        ' new connection string is accepted.
        Dim sName As String = GetDBSetting("app_name", "0", "settings", "", "")
        Dim sVersion As String = GetDBSetting("app_version", "0", "settings", "", "")
        Dim sKey As String = GetDBSetting("app_key", "0", "settings", "", "")

        ' All three conditions must hold, and And evaluates each of them. A stored name "abc"
        ' matches an AppNameInternal of "ABC" after LCase. An empty version, or an app_key that
        ' differs from serverkey in any character, returns False.
        If LCase(sName) = LCase(AppNameInternal) And sVersion <> "" And sKey = serverkey Then
            Return True

        Else

            Return False

        End If

    End Function

    ''' <summary>
    ''' Counts the client links of an account; its own comment ties this count to the customer
    ''' selection loaded at login.
    ''' </summary>
    Public Function LoadClientsToMainCustomerlistFromAccounts(AccountID As String) As Integer

        'code to check how many clients are suitable for this account
        'the clients selection will load to main customer selection on login

        Dim cmd As New SqlCommand
        Dim reader As SqlDataReader
        Dim count As Integer = 0
        Dim con As New SqlConnection


        con.ConnectionString = strCurrentConn

        cmd.Connection = con

        cmd.CommandText = "SELECT * FROM [accounts2clients] WHERE [account_id] = @id ;"

        cmd.Parameters.AddWithValue("@id", AccountID)

        ' The connection is opened before the Try, so a connection failure propagates to the
        ' caller instead of returning 0.
        con.Open()
        Try

            ' CloseConnection closes the connection when the reader closes; Finally also closes it
            ' and clears the reference.
            reader = cmd.ExecuteReader(CommandBehavior.CloseConnection)
            If reader.HasRows Then

                ' Rows are counted one by one on the client. With no rows the Try falls through
                ' without a Return, so the Integer function returns its default of 0. A read error
                ' returns the rows counted so far.
                Do While reader.Read()
                    count = count + 1
                Loop

                Return count

            End If

        Catch ex As Exception

            Return count
        Finally

            con.Close()
            con = Nothing

        End Try

    End Function

    Public Function HasThrowControls(ByVal sThrowId As String) As Boolean

        Dim cmd As New SqlCommand
        Dim reader As SqlDataReader
        Dim count As Integer
        Dim con As New SqlConnection

        con.ConnectionString = strCurrentConn

        cmd.Connection = con

        ' The query is scoped to the current customer through sGlobalCustomerID, so a throw's
        ' breed controls under another client are not counted.
        cmd.CommandText = "SELECT Count(*) AS anzahl FROM [breedcontrols] WHERE client_id = @customerid AND throw_id = @throwid ;"

        cmd.Parameters.AddWithValue("@customerid", sGlobalCustomerID)
        cmd.Parameters.AddWithValue("@throwid", sThrowId)

        ' There is no Try here, so a connection or query exception reaches the caller directly.
        con.Open()

        reader = cmd.ExecuteReader(CommandBehavior.CloseConnection)
        ' Count(*) always yields exactly one row, so the loop runs once and count holds the number
        ' of matching breedcontrols rows; zero gives False, any other count gives True.
        If reader.HasRows Then

            Do While reader.Read()
                'there was at least one controltype found
                count = CInt(reader("anzahl"))
            Loop

        Else
            'there was no controltype found
            count = 0

        End If

        con.Close()
        con = Nothing

        If count = 0 Then

            Return False

        Else

            Return True

        End If


    End Function

    ''' <summary>
    ''' Checks a role for an explicit customer and account, rather than the module-wide ids used by
    ''' the neighbouring checks.
    ''' </summary>
    Public Function HasUserRoleForThisClient(ByVal CustomerID As String, ByVal AccountID As String, ByVal RoleCode As String) As Boolean

        Dim cmd As New SqlCommand
        Dim reader As SqlDataReader
        Dim count As Integer
        Dim con As New SqlConnection

        con.ConnectionString = strCurrentConn

        cmd.Connection = con

        ' The join turns the account's role assignments into role codes. The client filter applies
        ' to accounts2roles, so a role the account holds for a different client does not count.
        ' Any count above zero returns True.
        cmd.CommandText = "SELECT Count(*) AS anzahl FROM [roles] INNER JOIN [accounts2roles] ON accounts2roles.role_id = roles.role_id WHERE [account_id] = @accountid AND accounts2roles.client_id = @customerid AND [role_code] = @rolecode ;"

        cmd.Parameters.AddWithValue("@customerid", CustomerID)
        cmd.Parameters.AddWithValue("@accountid", AccountID)
        cmd.Parameters.AddWithValue("@rolecode", RoleCode)

        con.Open()

        reader = cmd.ExecuteReader(CommandBehavior.CloseConnection)
        If reader.HasRows Then

            Do While reader.Read()
                count = CInt(reader("anzahl"))
            Loop

        Else
            count = 0

        End If

        con.Close()
        con = Nothing

        If count = 0 Then

            Return False

        Else

            Return True

        End If


    End Function

    ''' <summary>
    ''' Any number of matching rows above zero counts as having the property; duplicates do not
    ''' change the result.
    ''' </summary>
    Public Function HasObjectProperty(ByVal sObjectId As String, ByVal sPropertyID As String) As Boolean


        Dim cmd As New SqlCommand
        Dim reader As SqlDataReader
        Dim count As Integer = 0
        Dim con As New SqlConnection

        con.ConnectionString = strCurrentConn

        cmd.Connection = con

        ' A match on either value_listtext or property_id counts, so sPropertyID may name the
        ' property itself or a list entry stored as a value; one parameter serves both
        ' comparisons.
        cmd.CommandText = "SELECT Count(*) AS anzahl FROM [propertiesvalues] WHERE client_id = @customerid AND object_id = @objectid AND (value_listtext = @propertyid OR property_id = @propertyid) ;"

        cmd.Parameters.AddWithValue("@customerid", sGlobalCustomerID)
        cmd.Parameters.AddWithValue("@propertyid", sPropertyID)
        cmd.Parameters.AddWithValue("@objectid", sObjectId)

        con.Open()

        reader = cmd.ExecuteReader(CommandBehavior.CloseConnection)
        If reader.HasRows Then

            Do While reader.Read()
                count = CInt(reader("anzahl"))
            Loop

        Else
            count = 0

        End If

        con.Close()
        con = Nothing

        If count > 0 Then

            Return True

        Else

            Return False

        End If

    End Function

    ''' <summary>
    ''' Returns an Object: the reference_id of a picture reference for the object type and id, or an
    ''' empty string when none exists.
    ''' </summary>
    Public Function GetMainPictureIDbyObjectID(sObject As String, sID As String)

        'thius routien reads the reference id for the main picture of an object
        Dim cmd As New SqlCommand
        Dim reader As SqlDataReader
        Dim idResult As Object = ""
        Dim con As New SqlConnection

        con.ConnectionString = strCurrentConn

        cmd.Connection = con

        cmd.CommandText = "SELECT * FROM [system_objectsreferences] WHERE [reference_type] = 'picture' AND [object_type] = @object_type AND [object_id] = @id ;"

        cmd.Parameters.AddWithValue("@object_type", sObject)
        cmd.Parameters.AddWithValue("@id", sID)

        con.Open()

        reader = cmd.ExecuteReader(CommandBehavior.CloseConnection)

        If reader.HasRows Then

            Do While reader.Read()

                ' Every row is read and each non-empty reference_id overwrites the previous one,
                ' so with several picture references the last row returned wins. NULL gives ""
                ' from ToString and is skipped.
                If reader("reference_id").ToString <> "" Then

                    idResult = reader("reference_id")

                End If

            Loop

        End If

        con.Close()
        con = Nothing

        Return idResult

    End Function

    ''' <summary>
    ''' Returns the filedata column as read (for a binary column, a Byte array), or an empty string
    ''' when there is no row or the value is NULL; callers must check the type before treating it as
    ''' image bytes.
    ''' </summary>
    Public Function GetPictureByID(ByVal sID As String)

        'reads the picturebinary from the pictures table
        Dim cmd As New SqlCommand
        Dim reader As SqlDataReader
        Dim picResult As Object = ""
        Dim con As New SqlConnection

        con.ConnectionString = strCurrentConn

        cmd.Connection = con

        cmd.CommandText = "SELECT * FROM [system_pictures] WHERE [picture_id] = @id ;"

        cmd.Parameters.AddWithValue("@id", sID)

        con.Open()

        reader = cmd.ExecuteReader(CommandBehavior.CloseConnection)

        If reader.HasRows Then

            Do While reader.Read()

                ' ToString on DBNull gives "", which skips NULL data. A Byte array's ToString is
                ' its type name, never empty, so any stored binary value passes this check.
                If reader("filedata").ToString <> "" Then

                    picResult = reader("filedata")

                End If

            Loop

        End If

        con.Close()
        con = Nothing

        ' With several rows for the same picture_id, the last non-NULL filedata read is the one
        ' returned.
        Return picResult

    End Function


#End Region

End Module
