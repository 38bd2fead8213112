' Holds the SQL Server writes for honor categories, honors, person formations, scheduled tasks,
' textblocks, kennel breeder text, throw completion and the indexer queue, plus one existence
' check against a dog cache table. Each method builds its own SqlConnection from strCurrentConn,
' runs one parameterized statement (or a read followed by a write), and closes the connection
' again, so no connection or command is shared between calls. Insert methods make their key with
' Guid.NewGuid and fill created/changed with CURRENT_TIMESTAMP and the global account name. After
' its statement succeeds, each writing method calls CreateNewLogEntry with an entity label, the
' affected id and an action word such as "new", "update", "delete" or "copy". The copy methods
' read a source row into locals first and then insert it again under a fresh id for a target
' client.
Imports System.Data.SqlClient

Partial Module modDBEvents

#Region "honors / formations / tasks"
    ''' <summary>
    ''' Inserts one honor category for the client and returns its new GUID string. The caller keeps
    ''' that id to refer to the row afterwards. Only name1 gets a default; the other names stay
    ''' empty strings.
    ''' </summary>
    Public Function AddHonorCategory(sClientID As String, Optional sName1 As String = "", Optional sName2 As String = "",
                            Optional sName3 As String = "", Optional iSortOrder As Integer = 0, Optional iVisible As Integer = 1) As String
        Dim myCmdInsert As New SqlCommand()
        Dim sResult As String
        Dim sMyNewID As String
        ' An empty first name would leave the category with no visible label, so the shared "new
        ' entry" resource text is used in its place.
        If sName1 = "" Then sName1 = sResourceTextNewEntry
        Dim myDBConn1 As New SqlConnection()
        myDBConn1.ConnectionString = strCurrentConn
        myCmdInsert.Connection = myDBConn1
        myDBConn1.Open()
        ' The key is made on the client side rather than by the database, so the same value can go
        ' into the insert, the return value and the log entry without reading it back.
        sMyNewID = Guid.NewGuid.ToString
        myCmdInsert.CommandText = "INSERT INTO [system_honorcategories] " &
                                    "([honorcategory_id] " &
                                    ",[client_id] " &
                                    ", [name1]" &
                                    ", [name2]" &
                                    ", [name3]" &
                                    ", [sortorder]" &
                                    ", [visible]" &
                                    ", [created]" &
                                    ", [created_user] " &
                                    ", [changed] " &
                                    ", [changed_user] " &
                                    ") " &
                                    "VALUES " &
                                    "(@honorcategory_id, " &
                                    "@client_id, " &
                                    "@name1, " &
                                    "@name2, " &
                                    "@name3, " &
                                    "@sortorder, " &
                                    "@visible, " &
                                    " CURRENT_TIMESTAMP , " &
                                    "@account , " &
                                    " CURRENT_TIMESTAMP , " &
                                    "@account)"
        ' Every id column is sent as NVarChar, which means the GUID travels in its string form,
        ' e.g. "3f2a…-…", as produced by Guid.ToString.
        myCmdInsert.Parameters.Add("@honorcategory_id", SqlDbType.NVarChar).Value = sMyNewID
        ' Coalescing Nothing to "" keeps each parameter supplied: ADO.NET treats a parameter whose
        ' Value is Nothing as missing, and the statement would then fail.
        myCmdInsert.Parameters.Add("@client_id", SqlDbType.NVarChar).Value = If(sClientID, "")
        myCmdInsert.Parameters.Add("@name1", SqlDbType.NVarChar).Value = If(sName1, "")
        myCmdInsert.Parameters.Add("@name2", SqlDbType.NVarChar).Value = If(sName2, "")
        myCmdInsert.Parameters.Add("@name3", SqlDbType.NVarChar).Value = If(sName3, "")
        myCmdInsert.Parameters.Add("@sortorder", SqlDbType.Int).Value = iSortOrder
        myCmdInsert.Parameters.Add("@visible", SqlDbType.Int).Value = iVisible
        ' created_user and changed_user both take this one parameter, so a new row shows the same
        ' account for creation and last change.
        myCmdInsert.Parameters.Add("@account", SqlDbType.NVarChar).Value = If(sGlobalAccountName, "")
        ' The Try/Finally closes the connection even when the insert throws. The exception still
        ' reaches the caller, so no id is returned and no log entry is written for a failed
        ' insert.
        Try
            sResult = myCmdInsert.ExecuteNonQuery()
            ' The function result is set only after ExecuteNonQuery returns, so a caller that gets
            ' a value back knows the row was written.
            AddHonorCategory = sMyNewID
            CreateNewLogEntry("Honorcategory", sMyNewID, "new", sGlobalAccountID, sGlobalCustomerID, "", "", False)
        Finally
            myDBConn1.Close()
        End Try
    End Function
    ''' <summary>
    ''' Records one honor for a dog and returns the new honor id. The category and type ids are
    ''' stored as given and are not looked up, so empty strings are written when they are left out.
    ''' </summary>
    Public Function AddHonor(sClientID As String, sDogID As String, Optional sHonorCategoryID As String = "",
                             Optional sHonorTypeID As String = "",
                            Optional sDate As String = "", Optional sEvent As String = "", Optional sEventlocation As String = "",
                            Optional sJudge As String = "", Optional sDescription As String = "",
                            Optional sNotes As String = "", Optional iVisible As Integer = 1) As String
        Dim myCmdInsert As New SqlCommand()
        Dim sResult As String
        Dim sMyNewID As String
        ' An empty sDate means "today". Otherwise the text is read with DateTime.Parse under the
        ' current culture. Because this happens before the connection opens, an unreadable date
        ' throws before any database work starts.
        Dim dHonorDate As DateTime = If(sDate <> "", DateTime.Parse(sDate), Now)
        Dim myDBConn1 As New SqlConnection()
        myDBConn1.ConnectionString = strCurrentConn
        myCmdInsert.Connection = myDBConn1
        ' There is no Try block in this method, so the connection is closed only on the success
        ' path at the end.
        myDBConn1.Open()
        sMyNewID = Guid.NewGuid.ToString
        myCmdInsert.CommandText = "INSERT INTO [dogs_honors] " &
                                    "([honor_id] " &
                                    ",[client_id] " &
                                    ", [dog_id] " &
                                    ", [honorcategory_id]" &
                                    ", [honortype_id]" &
                                    ", [honor_date]" &
                                    ", [event]" &
                                    ", [event_location]" &
                                    ", [judge_name]" &
                                    ", [description]" &
                                    ", [notes]" &
                                    ", [visible]" &
                                    ", [created]" &
                                    ", [created_user] " &
                                    ", [changed] " &
                                    ", [changed_user] " &
                                    ") " &
                                    "VALUES " &
                                    "(@honor_id, " &
                                    "@client_id, " &
                                    "@dog_id, " &
                                    "@honorcategory_id, " &
                                    "@honortype_id, " &
                                    " @honor_date, " &
                                    "@event, " &
                                    "@event_location, " &
                                    "@judge_name, " &
                                    "@description, " &
                                    "@notes, " &
                                    "@visible, " &
                                    " CURRENT_TIMESTAMP , " &
                                    "@account , " &
                                    " CURRENT_TIMESTAMP , " &
                                    "@account)"
        myCmdInsert.Parameters.Add("@honor_id", SqlDbType.NVarChar).Value = sMyNewID
        myCmdInsert.Parameters.Add("@client_id", SqlDbType.NVarChar).Value = If(sClientID, "")
        myCmdInsert.Parameters.Add("@dog_id", SqlDbType.NVarChar).Value = If(sDogID, "")
        myCmdInsert.Parameters.Add("@honorcategory_id", SqlDbType.NVarChar).Value = If(sHonorCategoryID, "")
        myCmdInsert.Parameters.Add("@honortype_id", SqlDbType.NVarChar).Value = If(sHonorTypeID, "")
        myCmdInsert.Parameters.Add("@event", SqlDbType.NVarChar).Value = If(sEvent, "")
        myCmdInsert.Parameters.Add("@event_location", SqlDbType.NVarChar).Value = If(sEventlocation, "")
        myCmdInsert.Parameters.Add("@judge_name", SqlDbType.NVarChar).Value = If(sJudge, "")
        myCmdInsert.Parameters.Add("@description", SqlDbType.NVarChar).Value = If(sDescription, "")
        myCmdInsert.Parameters.Add("@notes", SqlDbType.NVarChar).Value = If(sNotes, "")
        myCmdInsert.Parameters.Add("@account", SqlDbType.NVarChar).Value = If(sGlobalAccountName, "")
        ' The column is sent as SqlDbType.Date, so only the day is stored: a default of Now at
        ' 14:35 is saved as that calendar date alone.
        myCmdInsert.Parameters.Add("@honor_date", SqlDbType.Date).Value = dHonorDate
        myCmdInsert.Parameters.Add("@visible", SqlDbType.Int).Value = iVisible
        ' ExecuteNonQuery returns the affected row count; it is assigned to a string local and not
        ' checked further.
        sResult = myCmdInsert.ExecuteNonQuery()
        AddHonor = sMyNewID
        ' The log entry is written only after the insert, so an honor that failed to insert leaves
        ' no "new" log row.
        CreateNewLogEntry("Honor", sMyNewID, "new", sGlobalAccountID, sGlobalCustomerID, "", "", False)
        myDBConn1.Close()
    End Function
    ''' <summary>
    ''' Creates a formation (training event) row for a person and/or kennel and returns the new id.
    ''' The display names of the person and kennel are looked up once and copied into the row, so
    ''' later renames of the address or kennel do not change them here.
    ''' </summary>
    Public Function AddFormation(sClientID As String, Optional sPersonID As String = "", Optional sKennelID As String = "",
                                 Optional sEventName As String = "", Optional sEventStartDate As String = "",
                                 Optional sEventEnddate As String = "",
                                 Optional sInstrutorName As String = "", Optional sEventLocation As String = "",
                                 Optional sNotes As String = "", Optional sVisible As String = "1") As String
        Dim myCmdInsert As New SqlCommand()
        Dim sResult As String
        Dim sMyNewID As String
        Dim sPersonname As String
        Dim sKennelname As String

        ' An empty person id skips the lookup and stores an empty person_name. The same applies to
        ' the kennel just below, so a formation can belong to a person, a kennel, both or neither.
        If sPersonID <> "" Then
            ' The lookup runs before this method opens its own connection, so any connection it
            ' uses is separate from the insert's.
            sPersonname = GetAdressNamePrenameCity(sPersonID)
        Else
            sPersonname = ""
        End If
        If sKennelID <> "" Then
            sKennelname = GetBreederKennelNameCity(sKennelID)
        Else
            sKennelname = ""
        End If

        ' The same "new entry" resource text that AddHonorCategory uses is put in when no event
        ' name is given.
        If sEventName = "" Then sEventName = sResourceTextNewEntry
        Dim myDBConn1 As New SqlConnection()
        myDBConn1.ConnectionString = strCurrentConn
        myCmdInsert.Connection = myDBConn1
        myDBConn1.Open()
        sMyNewID = Guid.NewGuid.ToString
        ' The column order here must match the VALUES list. The two date parameters are added
        ' later inside the Try, because their values depend on parsing.
        myCmdInsert.CommandText = "INSERT INTO persons_formations " &
                                    "([formation_id] " &
                                    ",[client_id] " &
                                    ", [kennel_id]" &
                                    ", [person_id]" &
                                    ", [person_name]" &
                                    ", [kennel_name]" &
                                    ", [event_name]" &
                                    ", [event_startdate]" &
                                    ", [event_enddate]" &
                                    ", [instructor_name]" &
                                    ", [event_location]" &
                                    ", [notes]" &
                                    ", [visible]" &
                                    ", [created]" &
                                    ", [created_user] " &
                                    ", [changed] " &
                                    ", [changed_user] " &
                                    ") " &
                                    "VALUES " &
                                    "(@formation_id, " &
                                    "@client_id, " &
                                    "@kennel_id, " &
                                    "@person_id, " &
                                    "@person_name, " &
                                    "@kennel_name, " &
                                    "@event_name , " &
                                    "@event_startdate, " &
                                    "@event_enddate, " &
                                    "@instructor_name, " &
                                    "@event_location, " &
                                    "@notes, " &
                                    " @visible , " &
                                    " CURRENT_TIMESTAMP , " &
                                    "@account , " &
                                    " CURRENT_TIMESTAMP , " &
                                    "@account)"
        myCmdInsert.Parameters.Add("@formation_id", SqlDbType.NVarChar).Value = sMyNewID
        myCmdInsert.Parameters.Add("@client_id", SqlDbType.NVarChar).Value = If(sClientID, "")
        myCmdInsert.Parameters.Add("@kennel_id", SqlDbType.NVarChar).Value = If(sKennelID, "")
        myCmdInsert.Parameters.Add("@person_id", SqlDbType.NVarChar).Value = If(sPersonID, "")
        myCmdInsert.Parameters.Add("@person_name", SqlDbType.NVarChar).Value = If(sPersonname, "")
        myCmdInsert.Parameters.Add("@kennel_name", SqlDbType.NVarChar).Value = If(sKennelname, "")
        myCmdInsert.Parameters.Add("@event_name", SqlDbType.NVarChar).Value = If(sEventName, "")
        myCmdInsert.Parameters.Add("@instructor_name", SqlDbType.NVarChar).Value = If(sInstrutorName, "")
        myCmdInsert.Parameters.Add("@event_location", SqlDbType.NVarChar).Value = If(sEventLocation, "")
        myCmdInsert.Parameters.Add("@notes", SqlDbType.NVarChar).Value = If(sNotes, "")
        ' Visibility arrives as a string (default "1") and is sent as NVarChar, unlike AddHonor
        ' and AddHonorCategory, which pass an Integer.
        myCmdInsert.Parameters.Add("@visible", SqlDbType.NVarChar).Value = If(sVisible, "")
        myCmdInsert.Parameters.Add("@account", SqlDbType.NVarChar).Value = If(sGlobalAccountName, "")
        ' Parsing happens inside the Try, after the connection has been opened, so a bad date
        ' string still reaches the Finally and closes the connection before the exception goes up.
        Try
            ' A missing start date defaults to today's date, with the time part already removed
            ' through Now.Date.
            If sEventStartDate <> "" Then
                myCmdInsert.Parameters.Add("@event_startdate", SqlDbType.Date).Value = DateTime.Parse(sEventStartDate)
            Else
                myCmdInsert.Parameters.Add("@event_startdate", SqlDbType.Date).Value = Now.Date
            End If
            ' A missing end date is stored as SQL NULL rather than a default day, which leaves
            ' open-ended or single-day events without an invented end.
            If sEventEnddate <> "" Then
                myCmdInsert.Parameters.Add("@event_enddate", SqlDbType.Date).Value = DateTime.Parse(sEventEnddate)
            Else
                ' DBNull.Value is required here; a Nothing value would count as a missing
                ' parameter instead of a NULL.
                myCmdInsert.Parameters.Add("@event_enddate", SqlDbType.Date).Value = System.DBNull.Value
            End If
            sResult = myCmdInsert.ExecuteNonQuery()
            AddFormation = sMyNewID
            ' The log entry and the return value are produced only when the insert did not throw.
            CreateNewLogEntry("Formation", sMyNewID, "new", sGlobalAccountID, sGlobalCustomerID, "", "", False)
        Finally
            myDBConn1.Close()
        End Try
    End Function
    ''' <summary>
    ''' Deletes a formation only when both its id and the client id match. An id belonging to
    ''' another client deletes nothing, but the "delete" log entry is still written because the row
    ''' count is not checked.
    ''' </summary>
    Public Sub DeleteFormation(sID As String, sClientId As String)
        Dim myCmdDeleteObject As New SqlCommand()
        Dim myDBConn1 As New SqlConnection()
        myDBConn1.ConnectionString = strCurrentConn
        myCmdDeleteObject.Connection = myDBConn1
        myDBConn1.Open()
        Dim sResult As String
        ' The client_id condition limits the delete to rows of the given client, so a formation id
        ' alone cannot remove another client's row.
        myCmdDeleteObject.CommandText = "DELETE FROM persons_formations WHERE [formation_id] = @formation_id AND [client_id] = @client_id ;"
        myCmdDeleteObject.Parameters.Add("@formation_id", SqlDbType.NVarChar).Value = If(sID, "")
        myCmdDeleteObject.Parameters.Add("@client_id", SqlDbType.NVarChar).Value = If(sClientId, "")
        sResult = myCmdDeleteObject.ExecuteNonQuery()
        ' The log entry is written whatever the row count is, including zero.
        CreateNewLogEntry("Formation", sID, "delete", sGlobalAccountID, sGlobalCustomerID, "", "", False)

        myDBConn1.Close()
    End Sub
    ''' <summary>
    ''' Inserts a placeholder task for the client with the "new entry" name, plan type 'daily' and
    ''' task_active '0'. No id is returned, so a caller has to find the row again by other means,
    ''' for example through the client's task list.
    ''' </summary>
    Public Sub CreateTask(sClientID As String)
        Dim myCmdInsertTask As New SqlCommand()
        Dim myDBConn1 As New SqlConnection()
        myDBConn1.ConnectionString = strCurrentConn
        myCmdInsertTask.Connection = myDBConn1
        myDBConn1.Open()
        Dim sResult As String
        Dim sMyNewID As String
        sMyNewID = Guid.NewGuid.ToString
        ' plan_type and task_active are literals in the SQL text rather than parameters, so every
        ' new task starts with these two values, and only the other fields are filled from
        ' parameters.
        myCmdInsertTask.CommandText = "INSERT INTO system_tasks " &
                                    "([task_id] " &
                                    ",[client_id] " &
                                    ", [task_name]" &
                                    ", [plan_type]" &
                                    ", [task_active]" &
                                    ", [created]" &
                                    ", [created_user] " &
                                    ", [changed] " &
                                    ", [changed_user] " &
                                    ") " &
                                    "VALUES " &
                                    "(@task_id, " &
                                    "@client_id, " &
                                    "@task_name , " &
                                    "'daily' , " &
                                    "'0' , " &
                                    " CURRENT_TIMESTAMP , " &
                                    "@account , " &
                                    " CURRENT_TIMESTAMP , " &
                                    "@account)"
        myCmdInsertTask.Parameters.Add("@task_id", SqlDbType.NVarChar).Value = sMyNewID
        myCmdInsertTask.Parameters.Add("@client_id", SqlDbType.NVarChar).Value = If(sClientID, "")
        ' The task name comes from the global resource text and not from the caller.
        myCmdInsertTask.Parameters.Add("@task_name", SqlDbType.NVarChar).Value = If(sResourceTextNewEntry, "")
        myCmdInsertTask.Parameters.Add("@account", SqlDbType.NVarChar).Value = If(sGlobalAccountName, "")
        sResult = myCmdInsertTask.ExecuteNonQuery()
        ' The log entry carries the generated id, which is the only place this method exposes it.
        CreateNewLogEntry("Task", sMyNewID, "new", sGlobalAccountID, sGlobalCustomerID, "", "", False)
        myDBConn1.Close()
    End Sub
    ''' <summary>
    ''' Deletes a task by id, limited to the given client. As with DeleteFormation, the "delete" log
    ''' entry is written even when no row matched.
    ''' </summary>
    Public Sub DeleteTask(sID As String, sClientId As String)
        Dim myCmdDeleteObject As New SqlCommand()
        Dim myDBConn1 As New SqlConnection()
        myDBConn1.ConnectionString = strCurrentConn
        myCmdDeleteObject.Connection = myDBConn1
        myDBConn1.Open()
        Dim sResult As String
        ' Matching on both columns stops a task id from another client from being removed through
        ' this client.
        myCmdDeleteObject.CommandText = "DELETE FROM system_tasks WHERE [task_id] = @task_id AND [client_id] = @client_id ;"
        myCmdDeleteObject.Parameters.Add("@task_id", SqlDbType.NVarChar).Value = If(sID, "")
        myCmdDeleteObject.Parameters.Add("@client_id", SqlDbType.NVarChar).Value = If(sClientId, "")
        sResult = myCmdDeleteObject.ExecuteNonQuery()
        CreateNewLogEntry("Task", sID, "delete", sGlobalAccountID, sGlobalCustomerID, "", "", False)
        myDBConn1.Close()
    End Sub
    ''' <summary>
    ''' Copies one task, found by id under any client, to the target client under a new id. The row
    ''' is read completely first, that connection is closed, and then a second connection performs
    ''' the insert.
    ''' </summary>
    Public Sub CopyTask(sIDSource As String, sClientTargetID As String)
        Dim myDBConn1 As SqlConnection
        Dim sSelect As String
        Dim myCmd As New SqlCommand()
        Dim sName As String = ""
        Dim sExport As String
        Dim sActive As String = ""
        Dim sPlan_time As String = ""
        Dim sPlan_type As String = ""
        Dim sNotes As String = ""
        Dim lFunction As Integer = 0
        ' Declaring the array with bound 10 gives slots 0 to 10. Only 1 to 10 are used, so that
        ' slot k holds column para{k}.
        Dim sparamters(10) As String

        myDBConn1 = New SqlConnection()
        myDBConn1.ConnectionString = strCurrentConn
        myCmd.Connection = myDBConn1
        ' The lookup has no client filter, so a source task from any client can be copied.
        sSelect = "SELECT * FROM system_tasks WHERE task_id = @task_id"
        myCmd.CommandText = sSelect
        myCmd.Parameters.Add("@task_id", SqlDbType.NVarChar).Value = If(sIDSource, "")
        myDBConn1.Open()
        ' With CommandBehavior.CloseConnection, closing the reader would also close the
        ' connection. The explicit Close further down closes it here.
        Dim myReadCategories7 As SqlDataReader = myCmd.ExecuteReader(CommandBehavior.CloseConnection)
        Dim i As Integer = 0
        ' If no row matches, the loop does not run and the insert below writes an empty name,
        ' empty fields, empty parameters and function_id "0".
        While myReadCategories7.Read()
            sName = myReadCategories7("task_name").ToString
            sActive = myReadCategories7("task_active").ToString()
            sPlan_time = myReadCategories7("plan_time").ToString()
            sPlan_type = myReadCategories7("plan_type").ToString
            sNotes = myReadCategories7("notes").ToString
            ' A NULL function_id turns into "" through ToString and leaves lFunction at 0.
            ' Otherwise the value is converted implicitly to Integer, so a stored 12 gives 12.
            If myReadCategories7("function_id").ToString <> "" Then lFunction = myReadCategories7("function_id")
            ' This reads the ten parameter columns para1 to para10 into slots 1 to 10, in the same
            ' order the insert writes them back.
            For k As Integer = 1 To 10
                sparamters(k) = myReadCategories7("para" & k.ToString).ToString
            Next
        End While
        ' The source connection is closed before the second connection is opened, so only one of
        ' the two is open at a time.
        myDBConn1.Close()

        Dim myCmdInsert2 As New SqlCommand()
        Dim myDBConn2 As New SqlConnection()
        myDBConn2.ConnectionString = strCurrentConn
        myCmdInsert2.Connection = myDBConn2

        myDBConn2.Open()

        Dim sMyNewID2 As String
        ' The copy gets its own GUID. The source task stays unchanged and the two rows are
        ' independent afterwards.
        sMyNewID2 = Guid.NewGuid.ToString
        myCmdInsert2.CommandText = "INSERT INTO system_tasks " &
                                    "([task_id] " &
                                    ",[client_id] " &
                                    ", [task_name]" &
                                    ", [plan_type]" &
                                    ", [task_active]" &
                                    ", [plan_time]" &
                                    ", [notes]" &
                                    ", [function_id]" &
                                    ", [para1]" &
                                    ", [para2]" &
                                    ", [para3]" &
                                    ", [para4]" &
                                    ", [para5]" &
                                    ", [para6]" &
                                    ", [para7]" &
                                    ", [para8]" &
                                    ", [para9]" &
                                    ", [para10]" &
                                    ", [created]" &
                                    ", [created_user] " &
                                    ", [changed] " &
                                    ", [changed_user] " &
                                    ") " &
                                    "VALUES " &
                                    "(@task_id, " &
                                    "@client_id, " &
                                    "@task_name , " &
                                    "@plan_type , " &
                                    "@task_active , " &
                                    "@plan_time , " &
                                    "@notes , " &
                                    "@function_id , " &
                                    "@para1 , " &
                                    "@para2 , " &
                                    "@para3 , " &
                                    "@para4 , " &
                                    "@para5 , " &
                                    "@para6 , " &
                                    "@para7 , " &
                                    "@para8 , " &
                                    "@para9 , " &
                                    "@para10 , " &
                                    " CURRENT_TIMESTAMP , " &
                                    "@account , " &
                                    " CURRENT_TIMESTAMP , " &
                                    "@account)"
        myCmdInsert2.Parameters.Add("@task_id", SqlDbType.NVarChar).Value = sMyNewID2
        ' Only the client id and the key differ from the source. The created/changed columns are
        ' new timestamps under the current account, not the source's values.
        myCmdInsert2.Parameters.Add("@client_id", SqlDbType.NVarChar).Value = If(sClientTargetID, "")
        myCmdInsert2.Parameters.Add("@task_name", SqlDbType.NVarChar).Value = sName
        myCmdInsert2.Parameters.Add("@plan_type", SqlDbType.NVarChar).Value = sPlan_type
        myCmdInsert2.Parameters.Add("@task_active", SqlDbType.NVarChar).Value = sActive
        myCmdInsert2.Parameters.Add("@plan_time", SqlDbType.NVarChar).Value = sPlan_time
        myCmdInsert2.Parameters.Add("@notes", SqlDbType.NVarChar).Value = sNotes
        ' function_id goes back as text: CStr(0) gives "0" for a source without a function, and
        ' CStr(12) gives "12".
        myCmdInsert2.Parameters.Add("@function_id", SqlDbType.NVarChar).Value = CStr(lFunction)
        ' Parameter names are built as "@para1" to "@para10" so they match the placeholders in the
        ' VALUES list. Unset slots become "" through the coalesce.
        For k As Integer = 1 To 10
            myCmdInsert2.Parameters.Add("@para" & k.ToString, SqlDbType.NVarChar).Value = If(sparamters(k), "")
        Next
        myCmdInsert2.Parameters.Add("@account", SqlDbType.NVarChar).Value = If(sGlobalAccountName, "")
        sExport = myCmdInsert2.ExecuteNonQuery()
        ' The "copy" log entry refers to the new task's id, not the source's.
        CreateNewLogEntry("Task", sMyNewID2, "copy", sGlobalAccountID, sGlobalCustomerID, "", "", False)
        myDBConn2.Close()

    End Sub

#End Region

    ''' <summary>
    ''' Writes the given text into person_text of every kennel_persons row linked to the address id.
    ''' One address used by several kennels therefore gets the same text in each of them.
    ''' </summary>
    Public Sub UpdateKennelPersonsAdressTextbyPersonID(sAdressID As String, sAdressText As String)
        Dim myCmdUpdate As New SqlCommand()
        Dim myDBConn1 As New SqlConnection()
        myDBConn1.ConnectionString = strCurrentConn
        myCmdUpdate.Connection = myDBConn1
        myDBConn1.Open()
        Dim sResult As String
        ' The WHERE clause filters only on adress_id. There is no client or kennel condition, so
        ' all links of that address change together.
        myCmdUpdate.CommandText = "UPDATE kennel_persons SET " &
                                              "[person_text] = @person_text " &
                                             " WHERE [adress_id] = @adress_id ; "
        myCmdUpdate.Parameters.Add("@person_text", SqlDbType.NVarChar).Value = If(sAdressText, "")
        myCmdUpdate.Parameters.Add("@adress_id", SqlDbType.NVarChar).Value = If(sAdressID, "")
        sResult = myCmdUpdate.ExecuteNonQuery()
        ' The log label is passed exactly as the log reader expects it; changing its spelling
        ' would separate new entries from earlier ones.
        CreateNewLogEntry("KennelPeronAdressText", sAdressID, "update", sGlobalAccountID, sGlobalCustomerID, "", "", False)
        myDBConn1.Close()
    End Sub
    ''' <summary>
    ''' For every kennel that the address is linked to, rebuilds that kennel's breeder_name from
    ''' GetKennelActivePersons. Each linked kennel's summary is recalculated rather than edited
    ''' piece by piece.
    ''' </summary>
    Public Sub UpdateKennelPersonsTextbyPersonID(sAdressID As String)

        Dim myCmdSelectObject As New SqlCommand()
        Dim myCmdupdateObjectText As New SqlCommand()
        Dim sSelect As String
        ' This read finds the kennels to refresh; an address with no links updates nothing but
        ' still writes the log entry.
        sSelect = "SELECT * FROM kennel_persons WHERE adress_id = @adress_id"
        myCmdSelectObject.CommandText = sSelect
        myCmdSelectObject.Parameters.Add("@adress_id", SqlDbType.NVarChar).Value = If(sAdressID, "")
        Dim myDBConn0 As New SqlConnection()
        myDBConn0.ConnectionString = strCurrentConn
        myCmdSelectObject.Connection = myDBConn0
        myDBConn0.Open()
        ' The reader keeps myDBConn0 busy while rows are read. For that reason each update in the
        ' loop opens its own connection rather than reusing this one.
        Dim myReadData As SqlDataReader = myCmdSelectObject.ExecuteReader(CommandBehavior.CloseConnection)
        Dim i As Integer = 0
        Dim sKennelID As String
        Dim sResult As String
        While myReadData.Read()
            sKennelID = (myReadData("kennel_id").ToString())

            ' A fresh connection is made for each row and closed at the end of the iteration, so
            ' at most one update connection is open beside the reader.
            Dim myDBConn As New SqlConnection()
            myDBConn.ConnectionString = strCurrentConn
            myCmdupdateObjectText.Connection = myDBConn
            myDBConn.Open()
            ' The same command object is reused on every pass. Its text is set again each time,
            ' which has no effect after the first pass, but its parameters must be reset.
            myCmdupdateObjectText.CommandText = "UPDATE kennels SET " &
                                                  "[breeder_name] = @breeder_name " &
                                                 " WHERE [kennel_id] = @kennel_id ; "
            ' Clearing is needed because the command is reused: without it, the second pass would
            ' add a second @breeder_name and fail on the duplicate name.
            myCmdupdateObjectText.Parameters.Clear()
            ' The breeder text is recalculated from the kennel's current active persons at the
            ' moment of the loop, so it reflects any link changes made before this call.
            myCmdupdateObjectText.Parameters.Add("@breeder_name", SqlDbType.NVarChar).Value = If(GetKennelActivePersons(sKennelID), "")
            myCmdupdateObjectText.Parameters.Add("@kennel_id", SqlDbType.NVarChar).Value = sKennelID

            sResult = myCmdupdateObjectText.ExecuteNonQuery()
            myDBConn.Close()
        End While
        ' One log entry covers the whole refresh, keyed by the address id, whatever number of
        ' kennels were updated.
        CreateNewLogEntry("KennelPeronText", sAdressID, "update", sGlobalAccountID, sGlobalCustomerID, "", "", False)
        myDBConn0.Close()
    End Sub

    ''' <summary>
    ''' Inserts a named textblock for a client with up to five title/content pairs and notes. The
    ''' generated id is logged but not returned.
    ''' </summary>
    Public Sub CreateTextblock(sTextblockName As String, sClientID As String, Optional sTitle1 As String = "", Optional sTitle2 As String = "",
                               Optional sTitle3 As String = "", Optional sTitle4 As String = "", Optional sTitle5 As String = "",
                               Optional sContent1 As String = "", Optional sContent2 As String = "",
                               Optional sContent3 As String = "", Optional sContent4 As String = "",
                               Optional sContent5 As String = "", Optional sNotes As String = "")
        Dim myCmdInsert As New SqlCommand()
        Dim myDBConn1 As New SqlConnection()
        myDBConn1.ConnectionString = strCurrentConn
        myCmdInsert.Connection = myDBConn1
        myDBConn1.Open()
        Dim sResult As String
        Dim sMyNewID As String
        sMyNewID = Guid.NewGuid.ToString
        ' Titles and contents are numbered 1 to 5 in matching pairs, and the same layout is used
        ' again by UpdateTextblock and CopyTextblock.
        myCmdInsert.CommandText = "INSERT INTO settings_textblocks " &
                                    "([textblock_id] " &
                                    " ,[textblock_name] " &
                                    ",[client_id] " &
                                    ", [title1]" &
                                    ", [title2]" &
                                    ", [title3]" &
                                    ", [title4]" &
                                    ", [title5]" &
                                   ", [content1]" &
                                   ", [content2]" &
                                   ", [content3]" &
                                   ", [content4]" &
                                   ", [content5]" &
                                   ", [notes]" &
                                    ", [created]" &
                                    ", [created_user] " &
                                    ", [changed] " &
                                    ", [changed_user]) " &
                                    "VALUES ( " &
                                    "@textblock_id, " &
                                    "@textblock_name, " &
                                    "@client_id, " &
                                    "@title1 , " &
                                    "@title2 , " &
                                    "@title3 , " &
                                    "@title4 , " &
                                    "@title5 , " &
                                    "@content1 , " &
                                    "@content2 , " &
                                    "@content3 , " &
                                    "@content4 , " &
                                    "@content5 , " &
                                    "@notes , " &
                                    " CURRENT_TIMESTAMP , " &
                                    "@account , " &
                                    " CURRENT_TIMESTAMP , " &
                                    "@account)"
        myCmdInsert.Parameters.Add("@textblock_id", SqlDbType.NVarChar).Value = sMyNewID
        ' The name is stored as given; no check against existing names is made here, so two blocks
        ' of one client can share a name.
        myCmdInsert.Parameters.Add("@textblock_name", SqlDbType.NVarChar).Value = If(sTextblockName, "")
        myCmdInsert.Parameters.Add("@client_id", SqlDbType.NVarChar).Value = If(sClientID, "")
        myCmdInsert.Parameters.Add("@title1", SqlDbType.NVarChar).Value = If(sTitle1, "")
        myCmdInsert.Parameters.Add("@title2", SqlDbType.NVarChar).Value = If(sTitle2, "")
        myCmdInsert.Parameters.Add("@title3", SqlDbType.NVarChar).Value = If(sTitle3, "")
        myCmdInsert.Parameters.Add("@title4", SqlDbType.NVarChar).Value = If(sTitle4, "")
        myCmdInsert.Parameters.Add("@title5", SqlDbType.NVarChar).Value = If(sTitle5, "")
        myCmdInsert.Parameters.Add("@content1", SqlDbType.NVarChar).Value = If(sContent1, "")
        myCmdInsert.Parameters.Add("@content2", SqlDbType.NVarChar).Value = If(sContent2, "")
        myCmdInsert.Parameters.Add("@content3", SqlDbType.NVarChar).Value = If(sContent3, "")
        myCmdInsert.Parameters.Add("@content4", SqlDbType.NVarChar).Value = If(sContent4, "")
        myCmdInsert.Parameters.Add("@content5", SqlDbType.NVarChar).Value = If(sContent5, "")
        myCmdInsert.Parameters.Add("@notes", SqlDbType.NVarChar).Value = If(sNotes, "")
        myCmdInsert.Parameters.Add("@account", SqlDbType.NVarChar).Value = If(sGlobalAccountName, "")
        ' The row count from the insert is not checked before the log entry is written.
        sResult = myCmdInsert.ExecuteNonQuery()
        CreateNewLogEntry("Textblock", sMyNewID, "new", sGlobalAccountID, sGlobalCustomerID, "", "", False)
        myDBConn1.Close()
    End Sub
    ''' <summary>
    ''' Overwrites the name, all five titles, all five contents and the notes of one textblock.
    ''' Every field is required, so a caller must pass the current values of any field that should
    ''' stay unchanged.
    ''' </summary>
    Public Sub UpdateTextblock(sID As String, sTextblockName As String, sClientID As String, sTitle1 As String,
                               sTitle2 As String,
                               sTitle3 As String, sTitle4 As String, sTitle5 As String,
                               sContent1 As String, sContent2 As String,
                               sContent3 As String, sContent4 As String, sContent5 As String, sNotes As String)
        Dim myCmdInsert As New SqlCommand()
        Dim myDBConn1 As New SqlConnection()
        myDBConn1.ConnectionString = strCurrentConn
        myCmdInsert.Connection = myDBConn1
        myDBConn1.Open()
        Dim sResult As String
        Dim sMyNewID As String
        sMyNewID = Guid.NewGuid.ToString
        ' Only the listed columns are set. created, created_user, changed and changed_user are not
        ' part of this statement and keep their stored values.
        myCmdInsert.CommandText = "UPDATE settings_textblocks SET " &
                                    "[textblock_name] = @textblock_name, " &
                                    "[title1] = @title1, " &
                                    "[title2] = @title2, " &
                                    "[title3] = @title3, " &
                                    "[title4] = @title4, " &
                                    "[title5] = @title5, " &
                                    "[content1] = @content1, " &
                                    "[content2] = @content2, " &
                                    "[content3] = @content3, " &
                                    "[content4] = @content4, " &
                                   "[content5] = @content5, " &
                                   "[notes] = @notes " &
                                  "WHERE [textblock_id] = @textblock_id AND client_id = @client_id ; "
        myCmdInsert.Parameters.Add("@textblock_name", SqlDbType.NVarChar).Value = If(sTextblockName, "")
        myCmdInsert.Parameters.Add("@title1", SqlDbType.NVarChar).Value = If(sTitle1, "")
        myCmdInsert.Parameters.Add("@title2", SqlDbType.NVarChar).Value = If(sTitle2, "")
        myCmdInsert.Parameters.Add("@title3", SqlDbType.NVarChar).Value = If(sTitle3, "")
        myCmdInsert.Parameters.Add("@title4", SqlDbType.NVarChar).Value = If(sTitle4, "")
        myCmdInsert.Parameters.Add("@title5", SqlDbType.NVarChar).Value = If(sTitle5, "")
        myCmdInsert.Parameters.Add("@content1", SqlDbType.NVarChar).Value = If(sContent1, "")
        myCmdInsert.Parameters.Add("@content2", SqlDbType.NVarChar).Value = If(sContent2, "")
        myCmdInsert.Parameters.Add("@content3", SqlDbType.NVarChar).Value = If(sContent3, "")
        myCmdInsert.Parameters.Add("@content4", SqlDbType.NVarChar).Value = If(sContent4, "")
        myCmdInsert.Parameters.Add("@content5", SqlDbType.NVarChar).Value = If(sContent5, "")
        myCmdInsert.Parameters.Add("@notes", SqlDbType.NVarChar).Value = If(sNotes, "")
        ' Both the id and the client id must match, so an update aimed at another client's
        ' textblock changes no row but is still logged as "update".
        myCmdInsert.Parameters.Add("@textblock_id", SqlDbType.NVarChar).Value = If(sID, "")
        myCmdInsert.Parameters.Add("@client_id", SqlDbType.NVarChar).Value = If(sClientID, "")
        sResult = myCmdInsert.ExecuteNonQuery()
        CreateNewLogEntry("Textblock", sID, "update", sGlobalAccountID, sGlobalCustomerID, "", "", False)
        myDBConn1.Close()
    End Sub
    ''' <summary>
    ''' Deletes one textblock, limited to the given client. The log entry is written even when no
    ''' row matched.
    ''' </summary>
    Public Sub DeleteTextblocks(sID As String, sClientID As String)
        Dim myCmdDeleteObject As New SqlCommand()
        Dim myDBConn1 As New SqlConnection()
        myDBConn1.ConnectionString = strCurrentConn
        myCmdDeleteObject.Connection = myDBConn1
        myDBConn1.Open()
        Dim sResult As String
        ' The condition combines client and id, so a textblock id passed with the wrong client
        ' removes nothing.
        myCmdDeleteObject.CommandText = "DELETE FROM settings_textblocks WHERE " &
            "[client_id] = @client_id AND [textblock_id] = @textblock_id ; "
        myCmdDeleteObject.Parameters.Add("@client_id", SqlDbType.NVarChar).Value = If(sClientID, "")
        myCmdDeleteObject.Parameters.Add("@textblock_id", SqlDbType.NVarChar).Value = If(sID, "")
        sResult = myCmdDeleteObject.ExecuteNonQuery()
        CreateNewLogEntry("Textblock", sID, "delete", sGlobalAccountID, sGlobalCustomerID, "", "", False)
        myDBConn1.Close()

    End Sub
    ''' <summary>
    ''' Copies a textblock, found by id alone, to the target client under a new id. Unlike CopyTask,
    ''' it uses one connection for both the read and the insert, closing and reopening it in
    ''' between.
    ''' </summary>
    Public Sub CopyTextblock(sTextblockID As String, sClientIDFrom As String, sClientIDTarget As String)
        Dim myCmdInsert2 As New SqlCommand()
        Dim myCmd As New SqlCommand()
        Dim myDBConn1 As New SqlConnection()
        myDBConn1.ConnectionString = strCurrentConn
        myCmd.Connection = myDBConn1
        ' Both commands share myDBConn1. That is why the connection must be closed after reading
        ' and opened again before the insert.
        myCmdInsert2.Connection = myDBConn1
        ' The source is selected only by textblock_id; the source client argument is not part of
        ' the query.
        Dim sSelect As String = "SELECT * FROM settings_textblocks WHERE textblock_id = @textblock_id"
        myCmd.CommandText = sSelect
        myCmd.Parameters.Add("@textblock_id", SqlDbType.NVarChar).Value = If(sTextblockID, "")
        myDBConn1.Open()
        ' Locals stay Nothing when no row matches, and the If(…, "") coalesces below then insert
        ' an empty textblock.
        Dim myReadCategories2 As SqlDataReader = myCmd.ExecuteReader(CommandBehavior.CloseConnection)
        Dim i As Integer = 0
        Dim sName As String
        Dim sT1 As String
        Dim sT2 As String
        Dim sT3 As String
        Dim sT4 As String
        Dim sT5 As String
        Dim sC1 As String
        Dim sC2 As String
        Dim sC3 As String
        Dim sC4 As String
        Dim sC5 As String
        Dim sN As String
        ' Any column that is NULL reads as "" through ToString. When more than one row matches,
        ' the last row read provides the values.
        While myReadCategories2.Read()
            sName = myReadCategories2("textblock_name").ToString()
            sT1 = myReadCategories2("title1").ToString()
            sT2 = myReadCategories2("title2").ToString()
            sT3 = myReadCategories2("title3").ToString()
            sT4 = myReadCategories2("title4").ToString()
            sT5 = myReadCategories2("title5").ToString()
            sC1 = myReadCategories2("content1").ToString()
            sC2 = myReadCategories2("content2").ToString()
            sC3 = myReadCategories2("content3").ToString()
            sC4 = myReadCategories2("content4").ToString()
            sC5 = myReadCategories2("content5").ToString()
            sN = myReadCategories2("notes").ToString()
        End While
        ' This Close releases the reader's hold on the connection, because the reader itself is
        ' not closed explicitly. Without it, the Open below would throw on a connection that is
        ' already open.
        myDBConn1.Close()
        ' Reopening is required before the insert, because myCmdInsert2 is bound to the same
        ' connection object.
        myDBConn1.Open()
        Dim sExport2 As String
        Dim sMyNewID2 As String = Guid.NewGuid.ToString
        myCmdInsert2.CommandText = "INSERT INTO settings_textblocks " &
                                    "([textblock_id] " &
                                    " ,[textblock_name] " &
                                    ",[client_id] " &
                                    ", [title1]" &
                                    ", [title2]" &
                                    ", [title3]" &
                                    ", [title4]" &
                                    ", [title5]" &
                                  ", [content1]" &
                                   ", [content2]" &
                                   ", [content3]" &
                                   ", [content4]" &
                                    ", [content5]" &
                                    ", [notes]" &
                                   ", [created]" &
                                   ", [created_user] " &
                                   ", [changed] " &
                                   ", [changed_user]) " &
                                   "VALUES ( " &
                                   "@textblock_id, " &
                                   "@textblock_name, " &
                                   "@client_id, " &
                                   "@title1 , " &
                                    "@title2 , " &
                                   "@title3 , " &
                                   "@title4 , " &
                                   "@title5 , " &
                                    "@content1 , " &
                                   "@content2 , " &
                                  "@content3 , " &
                                  "@content4 , " &
                                  "@content5 , " &
                                  "@notes , " &
                                   " CURRENT_TIMESTAMP , " &
                                   "@account , " &
                                   " CURRENT_TIMESTAMP , " &
                                   "@account)"
        myCmdInsert2.Parameters.Add("@textblock_id", SqlDbType.NVarChar).Value = sMyNewID2
        ' The copy keeps the source's name, titles, contents and notes, and changes only the key
        ' and the client.
        myCmdInsert2.Parameters.Add("@textblock_name", SqlDbType.NVarChar).Value = If(sName, "")
        myCmdInsert2.Parameters.Add("@client_id", SqlDbType.NVarChar).Value = If(sClientIDTarget, "")
        myCmdInsert2.Parameters.Add("@title1", SqlDbType.NVarChar).Value = If(sT1, "")
        myCmdInsert2.Parameters.Add("@title2", SqlDbType.NVarChar).Value = If(sT2, "")
        myCmdInsert2.Parameters.Add("@title3", SqlDbType.NVarChar).Value = If(sT3, "")
        myCmdInsert2.Parameters.Add("@title4", SqlDbType.NVarChar).Value = If(sT4, "")
        myCmdInsert2.Parameters.Add("@title5", SqlDbType.NVarChar).Value = If(sT5, "")
        myCmdInsert2.Parameters.Add("@content1", SqlDbType.NVarChar).Value = If(sC1, "")
        myCmdInsert2.Parameters.Add("@content2", SqlDbType.NVarChar).Value = If(sC2, "")
        myCmdInsert2.Parameters.Add("@content3", SqlDbType.NVarChar).Value = If(sC3, "")
        myCmdInsert2.Parameters.Add("@content4", SqlDbType.NVarChar).Value = If(sC4, "")
        myCmdInsert2.Parameters.Add("@content5", SqlDbType.NVarChar).Value = If(sC5, "")
        myCmdInsert2.Parameters.Add("@notes", SqlDbType.NVarChar).Value = If(sN, "")
        myCmdInsert2.Parameters.Add("@account", SqlDbType.NVarChar).Value = If(sGlobalAccountName, "")
        sExport2 = myCmdInsert2.ExecuteNonQuery()
        ' The copy is logged under the source textblock id, with the action "copy".
        CreateNewLogEntry("Textblock", sTextblockID, "copy", sGlobalAccountID, sGlobalCustomerID, "", "", False)
        myDBConn1.Close()
    End Sub

    ''' <summary>
    ''' Marks one throw of the client as completed: status 4, completion date now and the normal
    ''' completion reason. Any error is caught and logged, and not rethrown, so a caller cannot tell
    ''' success from failure.
    ''' </summary>
    Public Sub UpdateThrowStatusToClose(sClientID As String, sThrowID As String)
        Dim myCmdSQL As New SqlCommand()
        Dim myDBConn1 As SqlConnection
        myDBConn1 = New SqlConnection()
        Try
            myDBConn1.ConnectionString = strCurrentConn
            myDBConn1.Open()
            myCmdSQL.Connection = myDBConn1
            ' GETDATE() stamps both completion_date and changed on the server, so the two values
            ' match the server clock and not the client's.
            myCmdSQL.CommandText = "UPDATE [throws] SET " _
                                    & "[status] = 4, " _
                                    & "[completion_date] = GETDATE(), " _
                                    & "[completion_reason_id] = 'system_breed_throwcompletion_normal' , " _
                                    & "[changed_user] = @account_id , " _
                                    & "[changed] = GETDATE()  " _
                                  & "WHERE [throw_id] = @throw_id AND [client_id] =  @client_id; "
            ' changed_user gets the account id here, while the insert methods in this module write
            ' the account name into the user columns.
            myCmdSQL.Parameters.Add("@account_id", SqlDbType.NVarChar).Value = If(sGlobalAccountID, "")
            myCmdSQL.Parameters.Add("@throw_id", SqlDbType.NVarChar).Value = If(sThrowID, "")
            myCmdSQL.Parameters.Add("@client_id", SqlDbType.NVarChar).Value = If(sClientID, "")
            Dim sResult As String
            sResult = myCmdSQL.ExecuteNonQuery()
            ' The "edit" entry is written after the update whatever the number of rows affected,
            ' including zero for a wrong client or throw id.
            CreateNewLogEntry("throw", sThrowID, "edit", sGlobalAccountID, sGlobalCustomerID, "", "", False)
        Catch ex As Exception
            ' The exception message goes into the log entry's detail field, and execution then
            ' goes on to the Finally.
            CreateNewLogEntry("throw", sThrowID, "error by edit", sGlobalAccountID, sGlobalCustomerID, ex.Message, "", False)
        Finally
            myDBConn1.Close()
        End Try
        myDBConn1 = Nothing
    End Sub


    ''' <summary>
    ''' Puts one object into the indexer queue for later processing, unless the object id is empty
    ''' or "0". Failures are logged as "error" and not rethrown, so a failed queue insert does not
    ''' stop the caller.
    ''' </summary>
    Public Sub AddObject2Indexer(sClientID As String, sAccountName As String, sObjectType As String,
                                 sObjectID As String, sObjectName As String)
        Dim myCmd As New SqlCommand()
        Dim myDBConn1 As SqlConnection
        myDBConn1 = New SqlConnection()

        ' In VB, comparing with = or <> treats Nothing like "", so a Nothing id is skipped as
        ' well. The id "0" is also treated as having no object to index.
        If sObjectID <> "" And sObjectID <> "0" Then
            Dim sResult As String
            Dim sMyNewID As String


            sMyNewID = Guid.NewGuid.ToString
            Try
                myDBConn1.ConnectionString = strCurrentConn
                myDBConn1.Open()
                myCmd.Connection = myDBConn1
                ' Unlike the other inserts, this uses GETDATE() and writes the caller's
                ' sAccountName rather than the global account name, so a background caller can
                ' name itself.
                myCmd.CommandText = "INSERT INTO system_indexer_queue (item_id, object_type, object_id, object_name , created_user, created, client_id) " &
                                "VALUES " &
                                " (@item_id, " &
                                "@object_type , " &
                                "@object_id, " &
                                "@object_name , " &
                                "@Accountname , " &
                                "GETDATE(), " &
                                "@client_id )"
                myCmd.Parameters.Add("@item_id", SqlDbType.NVarChar).Value = sMyNewID
                myCmd.Parameters.Add("@object_type", SqlDbType.NVarChar).Value = sObjectType
                myCmd.Parameters.Add("@object_id", SqlDbType.NVarChar).Value = sObjectID
                myCmd.Parameters.Add("@object_name", SqlDbType.NVarChar).Value = sObjectName
                myCmd.Parameters.Add("@Accountname", SqlDbType.NVarChar).Value = sAccountName
                myCmd.Parameters.Add("@client_id", SqlDbType.NVarChar).Value = sClientID
                ' The parameters here are not coalesced, so a Nothing value fails the insert, and
                ' the Catch below then logs it as an error.
                sResult = myCmd.ExecuteNonQuery()
                CreateNewLogEntry("index_queue_item", sMyNewID, "new", sGlobalAccountID, sGlobalCustomerID, "", "", False)
            Catch ex As Exception
                ' The error entry uses the generated item id, which never reached the table, so it
                ' cannot be joined to a queue row.
                CreateNewLogEntry("index_queue_item", sMyNewID, "error", sGlobalAccountID, sGlobalCustomerID, "", "", False)
            Finally
                myDBConn1.Close()
            End Try
        End If
        myDBConn1 = Nothing
    End Sub
    ''' <summary>
    ''' Removes a single queue entry by its item id, usually once it has been processed. Unlike the
    ''' by-object variant, a failure is shown to the user in a message box.
    ''' </summary>
    Public Sub DeleteObjectFromIndexerbyItemID(sItemID As String)
        Dim myCmdSQL As New SqlCommand()
        Dim myDBConn1 As SqlConnection
        myDBConn1 = New SqlConnection()
        Try
            myDBConn1.ConnectionString = strCurrentConn
            myDBConn1.Open()
            myCmdSQL.Connection = myDBConn1
            ' item_id is the key made in AddObject2Indexer, so this removes at most the one entry
            ' with that key.
            myCmdSQL.CommandText = "DELETE FROM system_indexer_queue WHERE item_id = @item_id "
            myCmdSQL.Parameters.Add("@item_id", SqlDbType.NVarChar).Value = If(sItemID, "")
            Dim sResult As String
            sResult = myCmdSQL.ExecuteNonQuery()
            CreateNewLogEntry("index_queue_item", sItemID, "delete", sGlobalAccountID, sGlobalCustomerID, "", "", False)
        Catch ex As Exception
            ' The error is shown to the user, and no error log entry is written on this path.
            MessageBox.Show(GlobalTextCommonErrorMessage & ex.Message, AppName)
        Finally
            myDBConn1.Close()
        End Try
        myDBConn1 = Nothing
    End Sub
    ''' <summary>
    ''' Removes every queue entry for the object id, however many times it was queued. This differs
    ''' from the by-item delete, which removes only one entry.
    ''' </summary>
    Public Sub DeleteObjectFromIndexerbyObjectID(sObjectID As String)
        Dim myCmdSQL As New SqlCommand()
        Dim myDBConn1 As SqlConnection
        myDBConn1 = New SqlConnection()
        Try
            myDBConn1.ConnectionString = strCurrentConn
            myDBConn1.Open()
            myCmdSQL.Connection = myDBConn1
            ' Because the match is on object_id alone, entries of any object type and any client
            ' with this id are removed together.
            myCmdSQL.CommandText = "DELETE FROM system_indexer_queue WHERE object_id = @object_id "
            myCmdSQL.Parameters.Add("@object_id", SqlDbType.NVarChar).Value = If(sObjectID, "")
            Dim sResult As String
            sResult = myCmdSQL.ExecuteNonQuery()
            CreateNewLogEntry("index_queue_item", sObjectID, "delete", sGlobalAccountID, sGlobalCustomerID, "", "", False)
        Catch ex As Exception
            ' A failure is logged and not rethrown, so the caller continues as if the delete had
            ' run.
            CreateNewLogEntry("index_queue_item", sObjectID, "error", sGlobalAccountID, sGlobalCustomerID, "", "", False)
        Finally
            myDBConn1.Close()
        End Try
        myDBConn1 = Nothing
    End Sub
    ''' <summary>
    ''' Returns True when the named table has at least one row for the dog id. Any failure, such as
    ''' a missing table, gives False, so "no row" and "error" look the same to the caller.
    ''' </summary>
    Public Function ExistsDogInCachebyDogID(DogID As String, sTableName As String) As Boolean
        Dim myDBConn1 As SqlConnection = Nothing
        Dim myCmd As New SqlCommand()
        Dim sSelect As String
        Dim myReadCategories2 As SqlDataReader
        Dim iCount As Integer = 0
        ExistsDogInCachebyDogID = False
        Try
            myDBConn1 = New SqlConnection()
            myDBConn1.ConnectionString = strCurrentConn
            myCmd.Connection = myDBConn1
            ' The table name cannot be a parameter, so it is placed in brackets with each "]"
            ' doubled: for example, a name a]b becomes [a]]b], which keeps the name inside one
            ' identifier.
            sSelect = "SELECT COUNT(dog_id) AS anzahl FROM [" & Replace(sTableName, "]", "]]") & "]" &
                        " WHERE [dog_id] = @dog_id "
            myCmd.CommandText = sSelect
            myCmd.Parameters.Add("@dog_id", SqlDbType.NVarChar).Value = If(DogID, "")
            myDBConn1.Open()
            ' COUNT always returns exactly one row, so the loop below runs once and iCount holds
            ' the number of matching rows.
            myReadCategories2 = myCmd.ExecuteReader(CommandBehavior.CloseConnection)
            While myReadCategories2.Read()
                iCount = myReadCategories2("anzahl")
            End While
            myDBConn1.Close()
            ' Any count above zero means present: a count of 3 duplicate cache rows gives True,
            ' the same as a count of 1.
            If iCount > 0 Then
                ExistsDogInCachebyDogID = True
            Else
                ExistsDogInCachebyDogID = False
            End If
        Catch ex As Exception
            ExistsDogInCachebyDogID = False
        Finally
            myDBConn1.Close()
        End Try
    End Function

End Module
