' Builds per-dog web-cache rows and runs small single-statement writes for object references,
' client settings, inbox items and honor types. Every method opens its own SqlConnection from the
' shared strCurrentConn string and runs one parameterized command; the cache refresh may run two.
' Each method closes its connection before returning, so calls share no connection state.
' GetDogHonorsAsHTMLbyDogID supplies the HonorsHTML column written by
' UpdateDogInfosInWwwListByDogID, which gathers every derived text and HTML fragment through other
' module helpers before it opens its connection. Every write except the cache refresh is followed
' by a CreateNewLogEntry call with the global account and customer ids, so a log entry is written
' only after its statement has run without an exception.
Imports System.Data.SqlClient

Partial Module modDBEvents


#Region "www"

    ''' <summary>
    ''' Returns the dog's visible honors as an HTML table with a striped table class, one row per
    ''' honor with name, event, location, judge and date cells, or an empty string when no row
    ''' qualifies. UpdateDogInfosInWwwListByDogID stores this result in the HonorsHTML cache column.
    ''' </summary>
    Public Function GetDogHonorsAsHTMLbyDogID(ByVal sDogID As String, Optional ByVal sOption As String = "L")

        Dim getSQLcmd As New SqlCommand
        Dim rdr1 As SqlDataReader
        Dim sSQL As String
        Dim sResult As String = ""
        Dim iCount As Integer = 0

        ' ##SQL CHANGES##
        Dim myConnection1 As New SqlConnection

        sResult = ""



        Try

            myConnection1.ConnectionString = strCurrentConn
            getSQLcmd.Connection = myConnection1

            ' Only rows flagged visible in the honors table are fetched. Ordering by category
            ' order, then type order, then newest date keeps honors of one category and type
            ' together, with the latest first.
            sSQL = "SELECT * FROm [dogs_honors] WHERE  dog_id = @dog_id AND visible= 1 ORDER BY categoryorder, typeorder, honor_date DESC"


            getSQLcmd.CommandText = sSQL
            ' The dog id is bound as a parameter rather than spliced into the SQL text.
            getSQLcmd.Parameters.Add("@dog_id", SqlDbType.NVarChar).Value = sDogID


            myConnection1.Open()


            ' Execute the command and read the results
            rdr1 = getSQLcmd.ExecuteReader(CommandBehavior.CloseConnection)

            ' Rows are appended in query order, so the HTML rows keep the category, type and
            ' newest-first ordering of the SELECT.
            Do While rdr1.Read

                Dim sDate As String = ""
                Dim sHonorName1 As String = rdr1("honorname1").ToString
                Dim sHonorShortName1 As String = rdr1("honorshortname1").ToString
                ' CDate throws on a null honor_date. The exception leaves the loop, and the Catch
                ' reports it while keeping the rows already built.
                Dim dHonorDate As Date = CDate(rdr1("honor_date"))
                Dim sEvent As String = rdr1("event").ToString
                Dim sEventLocation As String = rdr1("event_location").ToString
                Dim sJudge As String = rdr1("judge_name").ToString
                Dim bVisible As Boolean = False

                ' Besides the row's own visible flag, both its honor category and its honor type
                ' must be visible. VB's And evaluates both lookups even when the first one is
                ' False.
                If IsHonorCategoryVisiblebyID(CStr(rdr1("honorcategory_id"))) And IsHonorTypeVisiblebyID(CStr(rdr1("honortype_id"))) Then
                    bVisible = True
                End If

                If bVisible Then

                    ' Honors without an event show only the four-digit year. Honors with an event
                    ' show day.month.year with a two-digit day and month.
                    If sEvent = "" Then
                        sDate = Format(dHonorDate, "yyyy").ToString
                    Else
                        sDate = Format(dHonorDate, "dd.MM.yyyy").ToString
                    End If


                    sResult = sResult & "<tr>"
                    ' Text from the database is HTML-encoded, so characters such as < or & in
                    ' names cannot break the table markup. sDate comes from Format and needs no
                    ' encoding.
                    sResult = sResult & "<td>" & System.Net.WebUtility.HtmlEncode(sHonorName1) & "</td>"
                    sResult = sResult & "<td>" & System.Net.WebUtility.HtmlEncode(sEvent) & "</td>"
                    sResult = sResult & "<td>" & System.Net.WebUtility.HtmlEncode(sEventLocation) & "</td>"
                    sResult = sResult & "<td>" & System.Net.WebUtility.HtmlEncode(sJudge) & "</td>"
                    sResult = sResult & "<td>" & sDate & "</td>"
                    sResult = sResult & "</tr>"

                End If

                iCount = iCount + 1
            Loop


        Catch ex As Exception

            ' Errors go to the shared handler instead of propagating. The caller still gets
            ' whatever rows were built before the failure, wrapped in a table below.
            Call modCommon.GeneralErrorHandling(ex, "n/a", "n/a", True)


        Finally
            ' Close runs on success and on failure. On a connection that never opened, Close does
            ' nothing.
            myConnection1.Close()
            myConnection1 = Nothing
        End Try

        ' The table tags are added only when at least one row was produced. A dog with no visible
        ' honors therefore yields an empty string rather than an empty table.
        If sResult <> "" Then
            sResult = "<table class= ""table table-striped"">" & sResult & "</table>"
        End If

        Return sResult

    End Function

    ''' <summary>
    ''' Refreshes one dog's row in the web cache table, [www_dogs_list] by default. It returns True
    ''' on success and False after any exception. All derived values are computed before the
    ''' connection opens, so the connection is held only for the insert and update.
    ''' </summary>
    Public Function UpdateDogInfosInWwwListByDogID(ByVal sDogID As String, Optional ByVal sTableName As String = "[www_dogs_list]") As Boolean

        Dim myConnection1 As SqlConnection
        Dim updateSQLcmd1 As New SqlCommand
        Dim updateSQLcmd2 As New SqlCommand
        Dim result As Object
        Dim iError As Integer = 0

        Try


            ' Helpers that return Object are passed through CStr, so every value bound below is a
            ' String and can be tested against "".
            Dim sDogName As String = CStr(GetDogName(sDogID, ""))
            Dim sNickname As String = GetDogNickname(sDogID)
            Dim sDescription As String = CStr(GetDogDescription(sDogID, ""))
            Dim sSource As String = CStr(GetDogSource(sDogID, ""))
            Dim sUpdate As String = CStr(GetDogUpdate(sDogID, ""))


            Dim sChipNummber As String = CStr(GetDogChip(sDogID, ""))
            Dim sDeadReason As String = CStr(GetDogDeadReason(sDogID, ""))

            Dim sDogProperties As String = ""
            sDogProperties = CStr(GetDogPropertiesAsTextbyDogID(sDogID, "dog"))
            Dim sStudbooks As String = ""
            sStudbooks = GetDogAllStudid(sDogID)
            Dim sStudbook As String = ""
            sStudbook = GetDogNewestStudid(sDogID)
            Dim sWeblink1 As String = ""
            sWeblink1 = CStr(GetDogWeblink(sDogID, ""))

            ' The same lookup runs with the flag False and then True to produce the short and full
            ' owner texts for OwnerTexts1 and OwnerTexts3. The contacts text goes to OwnerTexts2.
            Dim sOwnerShort As String = GetDogNewestOwnerHolderbyDogID(sDogID, "1", False) 'Haltershaft ==1
            Dim sOwnerFull As String = GetDogNewestOwnerHolderbyDogID(sDogID, "1", True) 'Haltershaft ==1
            Dim sOwners As String = GetDogNewestOwnerHolderContactsbyDogID(sDogID, "1")

            ' Honor texts are built in the "L" and "S" forms for HonorTexts1 and HonorTexts2. The
            ' HTML table for HonorsHTML is built below.
            Dim sHonor1 As String = CStr(GetDogHonorsAsTextbyDogID(sDogID, "L"))
            Dim sHonor2 As String = CStr(GetDogHonorsAsTextbyDogID(sDogID, "S"))

            Dim sHonor3 As String = CStr(GetDogHonorsAsHTMLbyDogID(sDogID, "L"))

            Dim sPropertiesTxt As String = ""
            ' The same two helpers serve both properties and health, selected by the "dogproperty"
            ' or "doghealth" argument. Each call yields either a text form or an HTML form.
            sPropertiesTxt = CStr(GetDogPropertyTexts(sDogID, "dogproperty"))

            Dim sPropertiesHTML As String = ""
            sPropertiesHTML = CStr(GetDogPropertyHTML(sDogID, "dogproperty"))

            Dim sHealthTxt As String = ""
            sHealthTxt = CStr(GetDogPropertyTexts(sDogID, "doghealth"))

            Dim sHealthHTML As String = ""
            sHealthHTML = CStr(GetDogPropertyHTML(sDogID, "doghealth"))


            Dim sDocsHTML As String = ""
            sDocsHTML = GetDogDocsHTML(sDogID)

            Dim sPicsHTML As String = ""
            sPicsHTML = GetDogPicsHTML(sDogID)


            Dim sLittersHTML As String = ""
            sLittersHTML = GetDogLittersHTML(sDogID)

            Dim sChildsHTML As String = ""
            ' ChildsHTML is written as an empty string on every refresh.
            sChildsHTML = ""

            Dim sStatsHTML As String = ""
            sStatsHTML = GetDogStatsHTML(sDogID)

            Dim sDogparents As String = ""

            ' The name of the parent found with "f" comes first, then " x ", then the name of the
            ' parent found with "m".
            sDogparents = CStr(GetDogName(GetDogParentID(sDogID, "f"), "") & " x " & GetDogName(GetDogParentID(sDogID, "m"), ""))
            ' When both parent names are empty, the join leaves just " x ", which is cleared so
            ' the column holds an empty string. If only one parent is missing, the separator
            ' stays, e.g. "Name x ".
            If sDogparents = " x " Then
                sDogparents = ""
            End If


            Dim sPedigreeHTML As String = ""
            sPedigreeHTML = CStr(GetDogPedigreeHTML(sDogID, ""))

            Dim sPedigreePDF As String = CStr(modPDF.CreateDogPedigreeAsPDF(sDogID, "", True))

            Dim sDOB As String = GetDogDOB(sDogID)
            Dim sDOD As String = GetDogDOD(sDogID)
            Dim sVisibility As String = GetDogVisibleStatusbyDogID(sDogID)

            Dim iAge As Integer = 0

            Dim sDogToAge As String = ""
            sDogToAge = GetDogDOB(sDogID)

            ' Age runs from the birth date to now. A dog with no birth date keeps an age of 0.
            If sDogToAge <> "" Then
                iAge = GetExactAge(CDate(sDogToAge), Now())
            End If

            ' When a death date also exists, the age is recomputed up to that date, so a deceased
            ' dog's age stops growing. sDOB and sDogToAge hold the same value from GetDogDOB.
            If sDogToAge <> "" And sDOD <> "" Then
                iAge = GetExactAge(CDate(sDOB), CDate(sDOD))
            End If

            Dim iThrowCount As Integer = 0
            iThrowCount = GetThrowCountbyDogID(sDogID)

            Dim bExists As Boolean = True

            ' Decides below whether a base row must be copied into the cache table before it is
            ' updated.
            bExists = ExistsDogInCachebyDogID(sDogID, sTableName)

            ' ##SQL CHANGES##
            myConnection1 = New SqlConnection
            myConnection1.ConnectionString = strCurrentConn

            updateSQLcmd1.Connection = myConnection1
            updateSQLcmd2.Connection = myConnection1


            myConnection1.Open()

            ' ## SQLCHANGE
            If Not bExists Then
                ' A missing cache row is first seeded by copying the dog's base columns from
                ' [dogs], and the UPDATE that follows fills the derived columns. The table name is
                ' spliced into the SQL because identifiers cannot be parameters, so it must be a
                ' valid table name such as the bracketed default.
                updateSQLcmd2.CommandText = "INSERT INTO " & sTableName & "  ([dog_id],[client_id],[dog_name],[nickname],[dob],[dod],[dead_reason],[gender],[castration],[breed_id],[identification1],[identification2],[identification3],[kennel_id],[dogfather_id],[dogmother_id],[throw_id],[web1],[web2],[award1],[award2],[award3],[notes],[description],[source],[picture1],[picture2],[picture3],[picture4],[picture5],[created],[created_user],[changed],[changed_user],[deleted],[visible],[id2],[isactive],[dod_true],[external] ) SELECT [dog_id],[client_id],[dog_name],[nickname],[dob],[dod],[dead_reason],[gender],[castration],[breed_id],[identification1],[identification2],[identification3],[kennel_id],[dogfather_id],[dogmother_id],[throw_id],[web1],[web2],[award1],[award2],[award3],[notes],[description],[source],[picture1],[picture2],[picture3],[picture4],[picture5],[created],[created_user],[changed],[changed_user],[deleted],[visible],[id2],[isactive],[dod_true],[external] FROM [dogs] WHERE dog_id = @id ;"
                updateSQLcmd2.Parameters.Add("@id", SqlDbType.NVarChar).Value = sDogID

                ' execute the update, check the results
                result = updateSQLcmd2.ExecuteNonQuery()
            End If

            ' The UPDATE overwrites every derived column on each call, so old cache text is
            ' replaced even when a source value became empty. If the dog id has no row in [dogs],
            ' the INSERT copies nothing and this UPDATE affects zero rows without raising an
            ' error, so the function still returns True.
            updateSQLcmd1.CommandText = "UPDATE " & sTableName & " SET [dog_name] = @dog_name, [nickname] = @nickname, [dob] = @dob, [dod] = @dod, [dead_reason] = @dead_reason , [identification2] = @identification2 , [identification3] = @identification3 , [description] = @Description, [source] = @source, [DogParentsTexts] = @DogParents, [StudbookTexts] = @Studbooks , [OwnerTexts1] = @ownershort , [OwnerTexts2] = @ownercontacts , [OwnerTexts3] = @ownerfull , HealthsTexts = @healts , PropertiesTexts = @properties , PropertiesIndex = @propertiesids  , DogAge = @dogage  , throwcount = @throwcount, HonorTexts1 = @HonorTexts1, HonorTexts2 = @HonorTexts2, web1 = @web1 , [PropertiesHTML] = @PropertiesHTML, [HealthsHTML] = @HealthsHTML , [HonorsHTML] = @HonorsHTML , [PedigreeHTML] = @PedigreeHTML,  [DocsHTML] = @DocsHTML,  [PicsHTML] = @PicsHTML,  [LittersHTML] = @LittersHTML,  [ChildsHTML] = @ChildsHTML, [StatsHTML] = @StatsHTML,   [changed] = @updated ,  [visible] = @visible WHERE dog_id = @id ; "

            updateSQLcmd1.Parameters.Add("@id", SqlDbType.NVarChar).Value = sDogID
            updateSQLcmd1.Parameters.Add("@dog_name", SqlDbType.NVarChar).Value = sDogName
            updateSQLcmd1.Parameters.Add("@nickname", SqlDbType.NVarChar).Value = sNickname
            updateSQLcmd1.Parameters.Add("@dogparents", SqlDbType.NVarChar).Value = sDogparents
            ' identification3 receives the newest studbook id and identification2 the chip value.
            ' StudbookTexts gets the list of all studbook ids.
            updateSQLcmd1.Parameters.Add("@identification3", SqlDbType.NVarChar).Value = sStudbook
            updateSQLcmd1.Parameters.Add("@identification2", SqlDbType.NVarChar).Value = sChipNummber

            updateSQLcmd1.Parameters.Add("@studbooks", SqlDbType.NVarChar).Value = sStudbooks
            updateSQLcmd1.Parameters.Add("@ownershort", SqlDbType.NVarChar).Value = sOwnerShort

            updateSQLcmd1.Parameters.Add("@ownerfull", SqlDbType.NVarChar).Value = sOwnerFull

            updateSQLcmd1.Parameters.Add("@ownercontacts", SqlDbType.NVarChar).Value = sOwners

            updateSQLcmd1.Parameters.Add("@properties", SqlDbType.NVarChar).Value = sPropertiesTxt
            updateSQLcmd1.Parameters.Add("@healts", SqlDbType.NVarChar).Value = sHealthTxt

            updateSQLcmd1.Parameters.Add("@propertiesids", SqlDbType.NVarChar).Value = sDogProperties

            ' Age and throw count are bound as Int. The three date parameters below are DateTime,
            ' and the rest are NVarChar.
            updateSQLcmd1.Parameters.Add("@dogage", SqlDbType.Int).Value = iAge

            updateSQLcmd1.Parameters.Add("@throwcount", SqlDbType.Int).Value = iThrowCount

            updateSQLcmd1.Parameters.Add("@HonorTexts1", SqlDbType.NVarChar).Value = sHonor1
            updateSQLcmd1.Parameters.Add("@HonorTexts2", SqlDbType.NVarChar).Value = sHonor2
            updateSQLcmd1.Parameters.Add("@web1", SqlDbType.NVarChar).Value = sWeblink1

            updateSQLcmd1.Parameters.Add("@visible", SqlDbType.NVarChar).Value = sVisibility

            updateSQLcmd1.Parameters.Add("@Description", SqlDbType.NVarChar).Value = sDescription
            updateSQLcmd1.Parameters.Add("@Source", SqlDbType.NVarChar).Value = sSource
            updateSQLcmd1.Parameters.Add("@dead_reason", SqlDbType.NVarChar).Value = sDeadReason

            updateSQLcmd1.Parameters.Add("@PropertiesHTML", SqlDbType.NVarChar).Value = sPropertiesHTML
            updateSQLcmd1.Parameters.Add("@HealthsHTML", SqlDbType.NVarChar).Value = sHealthHTML
            updateSQLcmd1.Parameters.Add("@HonorsHTML", SqlDbType.NVarChar).Value = sHonor3
            updateSQLcmd1.Parameters.Add("@PedigreeHTML", SqlDbType.NVarChar).Value = sPedigreeHTML

            updateSQLcmd1.Parameters.Add("@DocsHTML", SqlDbType.NVarChar).Value = sDocsHTML
            updateSQLcmd1.Parameters.Add("@PicsHTML", SqlDbType.NVarChar).Value = sPicsHTML
            updateSQLcmd1.Parameters.Add("@LittersHTML", SqlDbType.NVarChar).Value = sLittersHTML
            updateSQLcmd1.Parameters.Add("@ChildsHTML", SqlDbType.NVarChar).Value = sChildsHTML
            updateSQLcmd1.Parameters.Add("@StatsHTML", SqlDbType.NVarChar).Value = sStatsHTML


            ' Empty date strings become DBNull, so the columns store NULL. Non-empty strings are
            ' converted to DateTime by SqlClient when the command runs, and an unparsable string
            ' throws into the Catch.
            If sDOB <> "" Then
                updateSQLcmd1.Parameters.Add("@dob", SqlDbType.DateTime).Value = sDOB
            Else
                updateSQLcmd1.Parameters.Add("@dob", SqlDbType.DateTime).Value = System.DBNull.Value
            End If

            If sDOD <> "" Then
                updateSQLcmd1.Parameters.Add("@dod", SqlDbType.DateTime).Value = sDOD
            Else
                updateSQLcmd1.Parameters.Add("@dod", SqlDbType.DateTime).Value = System.DBNull.Value
            End If

            ' @updated copies the dog's own update value into [changed] rather than using the
            ' current time.
            If sUpdate <> "" Then
                updateSQLcmd1.Parameters.Add("@updated", SqlDbType.DateTime).Value = sUpdate
            Else
                updateSQLcmd1.Parameters.Add("@updated", SqlDbType.DateTime).Value = System.DBNull.Value
            End If


            ' execute the update, check the results
            result = updateSQLcmd1.ExecuteNonQuery()

            ' Reached only when both statements ran without an exception.
            UpdateDogInfosInWwwListByDogID = True

        Catch ex As Exception
            ' Failures are reported with the entity kind and the dog id, and the function returns
            ' False instead of rethrowing.
            Call modCommon.GeneralErrorHandling(ex, "Dog", sDogID, False)

            iError = iError + 1
            UpdateDogInfosInWwwListByDogID = False

        Finally
            ' The connection is Nothing if an exception occurred before it was created, hence the
            ' check.
            If myConnection1 IsNot Nothing Then myConnection1.Close()
        End Try
    End Function

#End Region '"www"

#Region "references"

    ''' <summary>
    ''' Inserts a link row between an object and a reference, each given as an id and a type string,
    ''' keyed by a new GUID. Created and changed timestamps come from the server clock, and both
    ''' user columns come from sGlobalAccountName.
    ''' </summary>
    Public Sub SetReferenceToObject(ByVal sObjectID As String, ByVal sObjectType As String, ByVal sReferenceId As String, ByVal sReferenceType As String)

        ' ##SQL CHANGES##
        Dim myConnection1 As SqlConnection
        Dim insertSQLcmd As New SqlCommand

        ' ##SQL CHANGES##
        myConnection1 = New SqlConnection
        myConnection1.ConnectionString = strCurrentConn

        insertSQLcmd.Connection = myConnection1
        ' The connection is opened before the Try, so a failed Open propagates without reaching
        ' the Finally. Once the connection is open, the Finally closes it whether or not the
        ' insert fails.
        myConnection1.Open()

        Dim result As String
        Dim sKeyIDNew As String

        sKeyIDNew = System.Guid.NewGuid.ToString

        insertSQLcmd.CommandText = "INSERT INTO system_objectsreferences (objectreference_id, object_id, object_type, reference_id, reference_type, created, created_user , changed , changed_user ) VALUES (@objectreference_id, @object_id, @object_type, @reference_id , @reference_type ,  CURRENT_TIMESTAMP , @account_name , CURRENT_TIMESTAMP , @account_name)"
        Try
            insertSQLcmd.Parameters.Add("@objectreference_id", SqlDbType.NVarChar).Value = sKeyIDNew
            insertSQLcmd.Parameters.Add("@object_id", SqlDbType.NVarChar).Value = sObjectID
            insertSQLcmd.Parameters.Add("@object_type", SqlDbType.NVarChar).Value = sObjectType
            insertSQLcmd.Parameters.Add("@reference_id", SqlDbType.NVarChar).Value = sReferenceId
            insertSQLcmd.Parameters.Add("@reference_type", SqlDbType.NVarChar).Value = sReferenceType
            insertSQLcmd.Parameters.Add("@account_name", SqlDbType.NVarChar).Value = sGlobalAccountName
            result = CStr(insertSQLcmd.ExecuteNonQuery())

            ' The log entry reuses the new GUID, which ties it to the inserted row. There is no
            ' Catch, so if the insert throws, the exception propagates and no log entry is
            ' written.
            Call CreateNewLogEntry("reference", sKeyIDNew, "add", sGlobalAccountID, sGlobalCustomerID, "", "", False)
        Finally
            myConnection1.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Deletes one reference row by its id and logs the deletion. An id with no match deletes
    ''' nothing but is still logged.
    ''' </summary>
    Public Sub DeleteReferenceToObject(ByVal sObjectReferenceID As String)

        ' ##SQL CHANGES##
        Dim myConnection1 As SqlConnection
        Dim insertSQLcmd As New SqlCommand

        ' ##SQL CHANGES##
        myConnection1 = New SqlConnection
        myConnection1.ConnectionString = strCurrentConn

        insertSQLcmd.Connection = myConnection1
        myConnection1.Open()

        Dim result As String

        insertSQLcmd.CommandText = "DELETE FROM [system_objectsreferences] WHERE [objectreference_id] = @objectreference_id; "
        insertSQLcmd.Parameters.Add("@objectreference_id", SqlDbType.NVarChar).Value = sObjectReferenceID
        ' Exceptions from the delete propagate to the caller, and in that case the log entry is
        ' not written.
        result = CStr(insertSQLcmd.ExecuteNonQuery())

        Call CreateNewLogEntry("reference", sObjectReferenceID, "delete", sGlobalAccountID, sGlobalCustomerID, "", "", False)
        myConnection1.Close()

    End Sub

#End Region


    ' ##SQL CHANGES##


    Public Sub DeleteClientSetting(ByVal sKeyID As String, ByVal sClientID As String)

        ' ##SQL CHANGES##
        Dim myConnection1 As SqlConnection
        Dim insertSQLcmd As New SqlCommand

        ' ##SQL CHANGES##
        myConnection1 = New SqlConnection
        myConnection1.ConnectionString = strCurrentConn

        insertSQLcmd.Connection = myConnection1
        myConnection1.Open()

        ' A setting row is identified by client id plus key. The delete removes every row matching
        ' both, and the deletion is logged under the key.
        insertSQLcmd.CommandText = "DELETE FROM settings_clients WHERE [client_id] = @client_id AND [key] = @key ; "
        insertSQLcmd.Parameters.Add("@client_id", SqlDbType.NVarChar).Value = sClientID
        insertSQLcmd.Parameters.Add("@key", SqlDbType.NVarChar).Value = sKeyID

        Dim result As String = CStr(insertSQLcmd.ExecuteNonQuery)

        Call CreateNewLogEntry("Clientsetting", sKeyID, "delete", sGlobalAccountID, sGlobalCustomerID, "", "", False)
        myConnection1.Close()

    End Sub


    ''' <summary>
    ''' Rewrites the key, type and value of the setting matched by client id and old key. The row
    ''' can be renamed because the WHERE clause uses sKeyID while the SET clause uses sNewKeyID. The
    ''' log entry records the old key.
    ''' </summary>
    Public Sub UpdateClientSetting(ByVal sKeyID As String, ByVal sClientID As String, ByVal sNewKeyID As String, ByVal sNewType As String, ByVal sNewValue As String)

        ' ##SQL CHANGES##
        Dim myConnection1 As SqlConnection
        Dim insertSQLcmd As New SqlCommand

        ' ##SQL CHANGES##
        myConnection1 = New SqlConnection
        myConnection1.ConnectionString = strCurrentConn

        insertSQLcmd.Connection = myConnection1
        myConnection1.Open()

        Dim result As String
        Dim sKeyIDNew As String

        sKeyIDNew = System.Guid.NewGuid.ToString

        insertSQLcmd.CommandText = "UPDATE settings_clients SET [key] = @new_key, [value] = @new_value, [type] = @new_type WHERE [client_id] = @client_id AND [key] = @key ; "
        Try
            insertSQLcmd.Parameters.Add("@new_key", SqlDbType.NVarChar).Value = sNewKeyID
            insertSQLcmd.Parameters.Add("@new_value", SqlDbType.NVarChar).Value = sNewValue
            insertSQLcmd.Parameters.Add("@new_type", SqlDbType.NVarChar).Value = sNewType
            insertSQLcmd.Parameters.Add("@client_id", SqlDbType.NVarChar).Value = sClientID
            insertSQLcmd.Parameters.Add("@key", SqlDbType.NVarChar).Value = sKeyID

            result = CStr(insertSQLcmd.ExecuteNonQuery)

            Call CreateNewLogEntry("Clientsetting", sKeyID, "update", sGlobalAccountID, sGlobalCustomerID, "", "", False)
        Finally
            myConnection1.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Inserts a setting row for a client. Type and value default to empty strings when omitted.
    ''' </summary>
    Public Sub CreateClientSetting(ByVal sKey As String, ByVal sClientID As String, Optional ByVal sType As String = "", Optional ByVal sValue As String = "")

        ' ##SQL CHANGES##
        Dim myConnection1 As SqlConnection
        Dim insertSQLcmd As New SqlCommand

        ' ##SQL CHANGES##
        myConnection1 = New SqlConnection
        myConnection1.ConnectionString = strCurrentConn

        insertSQLcmd.Connection = myConnection1
        myConnection1.Open()


        Dim result As String
        Dim sKeyNew As String

        sKeyNew = System.Guid.NewGuid.ToString

        insertSQLcmd.CommandText = "INSERT INTO settings_clients ([key] ,[client_id] , [type], [value] ) VALUES (@key, @client_id, @type , @value )"
        Try
            insertSQLcmd.Parameters.Add("@key", SqlDbType.NVarChar).Value = sKey
            insertSQLcmd.Parameters.Add("@client_id", SqlDbType.NVarChar).Value = sClientID
            insertSQLcmd.Parameters.Add("@type", SqlDbType.NVarChar).Value = sType
            insertSQLcmd.Parameters.Add("@value", SqlDbType.NVarChar).Value = sValue

            result = CStr(insertSQLcmd.ExecuteNonQuery)

            ' The log entry carries the GUID generated above as its id.
            Call CreateNewLogEntry("ClientSetting", sKeyNew, "new", sGlobalAccountID, sGlobalCustomerID, "", "", False)
        Finally
            myConnection1.Close()
        End Try

    End Sub


    ''' <summary>
    ''' Marks an inbox item as read, stamping read_date with the server's GETDATE() and read_user
    ''' with the current account name. Errors are shown in a message box rather than propagated, so
    ''' the caller cannot tell from the call whether it worked.
    ''' </summary>
    Public Sub SetInboxItemAsRead(ByVal sInboxID As String)

        Dim myConnection As New SqlConnection
        Dim updateSQLcmd As New SqlCommand

        Try
            myConnection.ConnectionString = strCurrentConn
            myConnection.Open()

            updateSQLcmd.Connection = myConnection

            updateSQLcmd.CommandText = "UPDATE [system_inbox] SET  [read_status] = 1 , [read_date] = GETDATE() ,  [read_user] = @account_name  WHERE inbox_id = @inbox_id"
            updateSQLcmd.Parameters.Add("@account_name", SqlDbType.NVarChar).Value = sGlobalAccountName
            updateSQLcmd.Parameters.Add("@inbox_id", SqlDbType.NVarChar).Value = sInboxID

            Dim result As String = CStr(updateSQLcmd.ExecuteNonQuery())

            Call CreateNewLogEntry("InboxItem", sInboxID, "SetAsRead", sGlobalAccountID, sGlobalCustomerID, "", "", False)


        Catch ex As Exception
            MessageBox.Show(GlobalTextCommonErrorMessage & ex.Message, AppName)

        Finally
            myConnection.Close()
            myConnection = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Clears read_status and records the change in changed and changed_user. read_date and
    ''' read_user keep their earlier values.
    ''' </summary>
    Public Sub SetInboxItemAsUnread(ByVal sInboxID As String)

        Dim myConnection As New SqlConnection
        Dim updateSQLcmd As New SqlCommand

        Try
            myConnection.ConnectionString = strCurrentConn
            myConnection.Open()

            updateSQLcmd.Connection = myConnection

            updateSQLcmd.CommandText = "UPDATE [system_inbox] SET  [read_status] = 0 , [changed] = GETDATE() ,  [changed_user] = @account_name  WHERE inbox_id = @inbox_id"
            updateSQLcmd.Parameters.Add("@account_name", SqlDbType.NVarChar).Value = sGlobalAccountName
            updateSQLcmd.Parameters.Add("@inbox_id", SqlDbType.NVarChar).Value = sInboxID

            Dim result As String = CStr(updateSQLcmd.ExecuteNonQuery())

            Call CreateNewLogEntry("InboxItem", sInboxID, "SetAsUnread", sGlobalAccountID, sGlobalCustomerID, "", "", False)


        Catch ex As Exception
            MessageBox.Show(GlobalTextCommonErrorMessage & ex.Message, AppName)

        Finally
            myConnection.Close()
            myConnection = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Follows the same pattern as the read marker, setting done_status, done_date and done_user.
    ''' Errors are likewise shown in a message box.
    ''' </summary>
    Public Sub SetInboxItemAsDone(ByVal sInboxID As String)

        Dim myConnection As New SqlConnection
        Dim updateSQLcmd As New SqlCommand

        Try
            myConnection.ConnectionString = strCurrentConn
            myConnection.Open()

            updateSQLcmd.Connection = myConnection

            updateSQLcmd.CommandText = "UPDATE [system_inbox] SET  [done_status] = 1 , [done_date] = GETDATE() ,  [done_user] = @account_name  WHERE inbox_id = @inbox_id"
            updateSQLcmd.Parameters.Add("@account_name", SqlDbType.NVarChar).Value = sGlobalAccountName
            updateSQLcmd.Parameters.Add("@inbox_id", SqlDbType.NVarChar).Value = sInboxID

            Dim result As String = CStr(updateSQLcmd.ExecuteNonQuery())

            Call CreateNewLogEntry("InboxItem", sInboxID, "SetAsDone", sGlobalAccountID, sGlobalCustomerID, "", "", False)


        Catch ex As Exception
            MessageBox.Show(GlobalTextCommonErrorMessage & ex.Message, AppName)

        Finally
            myConnection.Close()
            myConnection = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Clears done_status and stamps changed and changed_user. done_date and done_user are left as
    ''' they were.
    ''' </summary>
    Public Sub SetInboxItemAsUndone(ByVal sInboxID As String)

        Dim myConnection As New SqlConnection
        Dim updateSQLcmd As New SqlCommand

        Try
            myConnection.ConnectionString = strCurrentConn
            myConnection.Open()

            updateSQLcmd.Connection = myConnection

            updateSQLcmd.CommandText = "UPDATE [system_inbox] SET  [done_status] = 0 , [changed] = GETDATE() ,  [changed_user] = @account_name  WHERE inbox_id = @inbox_id"
            updateSQLcmd.Parameters.Add("@account_name", SqlDbType.NVarChar).Value = sGlobalAccountName
            updateSQLcmd.Parameters.Add("@inbox_id", SqlDbType.NVarChar).Value = sInboxID

            Dim result As String = CStr(updateSQLcmd.ExecuteNonQuery())

            Call CreateNewLogEntry("InboxItem", sInboxID, "SetAsUndone", sGlobalAccountID, sGlobalCustomerID, "", "", False)


        Catch ex As Exception
            MessageBox.Show(GlobalTextCommonErrorMessage & ex.Message, AppName)

        Finally
            myConnection.Close()
            myConnection = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Inserts a new inbox item with both status flags at 0. It returns an empty string once the
    ''' insert succeeds, and exceptions propagate after the connection is closed.
    ''' </summary>
    Public Function AddInboxEntry(ByVal sClientID As String, ByVal sTypeCode As String, Optional ByVal sMessage As String = "", Optional ByVal sData1 As String = "", Optional ByVal sData2 As String = "", Optional ByVal sData3 As String = "", Optional ByVal sSourceCode As String = "", Optional ByVal sSourceText As String = "", Optional ByVal sNotes As String = "") As String
        ' Insert a new row into the database.

        Dim myConnection As SqlConnection
        Dim insertSQLcmd As New SqlCommand

        ' VB string comparison treats Nothing as equal to "", so a Nothing message is also
        ' replaced by the default text here.
        If sMessage = "" Then
            sMessage = sResourceTextNewEntry
        End If

        myConnection = New SqlConnection
        myConnection.ConnectionString = strCurrentConn

        insertSQLcmd.Connection = myConnection
        myConnection.Open()


        insertSQLcmd.CommandText = "INSERT INTO [system_inbox] ([client_id] , [type_code], [message_show], [data1], [data2], [data3], [source_code], [source_text], [notes], [read_status] , [done_status], [created], [created_user] , [changed] , [changed_user] ) VALUES (@client_id, @type_code, @message_show, @data1, @data2, @data3, @source_code, @source_text, @notes,  @read_status,  @done_status,  CURRENT_TIMESTAMP , @account_name , CURRENT_TIMESTAMP , @account_name)"
        Try
            insertSQLcmd.Parameters.Add("@client_id", SqlDbType.NVarChar).Value = sClientID
            insertSQLcmd.Parameters.Add("@type_code", SqlDbType.NVarChar).Value = sTypeCode
            ' After the default above, If(...,"") only takes effect when sResourceTextNewEntry
            ' itself is Nothing, which it maps to an empty string.
            insertSQLcmd.Parameters.Add("@message_show", SqlDbType.NVarChar).Value = If(sMessage, "")
            insertSQLcmd.Parameters.Add("@data1", SqlDbType.NVarChar).Value = sData1
            insertSQLcmd.Parameters.Add("@data2", SqlDbType.NVarChar).Value = sData2
            insertSQLcmd.Parameters.Add("@data3", SqlDbType.NVarChar).Value = sData3
            insertSQLcmd.Parameters.Add("@source_code", SqlDbType.NVarChar).Value = sSourceCode
            insertSQLcmd.Parameters.Add("@source_text", SqlDbType.NVarChar).Value = sSourceText
            insertSQLcmd.Parameters.Add("@notes", SqlDbType.NVarChar).Value = sNotes
            insertSQLcmd.Parameters.Add("@account_name", SqlDbType.NVarChar).Value = sGlobalAccountName
            insertSQLcmd.Parameters.Add("@read_status", SqlDbType.Int).Value = 0
            insertSQLcmd.Parameters.Add("@done_status", SqlDbType.Int).Value = 0
            Dim result As String = CStr(insertSQLcmd.ExecuteNonQuery())

            AddInboxEntry = ""

            ' No id is generated for the inbox row, so the log entry uses "0" as its id.
            Call CreateNewLogEntry("InboxItem", "0", "new", sGlobalAccountID, sGlobalCustomerID, "", "", False)

        Finally
            myConnection.Close()
        End Try

        Return AddInboxEntry

    End Function

    ''' <summary>
    ''' Inserts an honor type under a category with a new GUID key and returns that key. A missing
    ''' first name gets the default new-entry text, the sort order defaults to 0 and visible
    ''' defaults to 1.
    ''' </summary>
    Public Function AddHonorType(ByVal sClientID As String, ByVal sHonorCategoryID As String, Optional ByVal sName1 As String = "", Optional ByVal sName2 As String = "", Optional ByVal sName3 As String = "", Optional ByVal sShortname1 As String = "", Optional ByVal sShortname2 As String = "", Optional ByVal sShortname3 As String = "", Optional ByVal sCountryID As String = "", Optional ByVal sAssocation As String = "", Optional ByVal iSortOrder As Integer = 0, Optional ByVal iVisible As Integer = 1) As String
        ' Insert a new row into the database.

        Dim myConnection As SqlConnection
        Dim insertSQLcmd As New SqlCommand

        If sName1 = "" Then
            sName1 = sResourceTextNewEntry
        End If


        myConnection = New SqlConnection
        myConnection.ConnectionString = strCurrentConn


        insertSQLcmd.Connection = myConnection
        myConnection.Open()

        Dim result As String
        Dim sKeyIDNew As String

        sKeyIDNew = System.Guid.NewGuid.ToString

        insertSQLcmd.CommandText = "INSERT INTO [system_honortypes] ([honortype_id] ,[client_id] , [honorcategory_id], [name1], [name2], [name3], [shortname1], [shortname2], [shortname3], [country_id], [assocation], [sortorder], [visible], [created], [created_user] , [changed] , [changed_user] ) VALUES (@honortype_id, @client_id, @honorcategory_id, @name1, @name2, @name3, @shortname1, @shortname2, @shortname3, @country_id, @assocation, @sortorder, @visible,  CURRENT_TIMESTAMP , @account_name , CURRENT_TIMESTAMP , @account_name)"
        Try
            insertSQLcmd.Parameters.Add("@honortype_id", SqlDbType.NVarChar).Value = sKeyIDNew
            insertSQLcmd.Parameters.Add("@client_id", SqlDbType.NVarChar).Value = sClientID
            insertSQLcmd.Parameters.Add("@honorcategory_id", SqlDbType.NVarChar).Value = sHonorCategoryID
            insertSQLcmd.Parameters.Add("@name1", SqlDbType.NVarChar).Value = If(sName1, "")
            insertSQLcmd.Parameters.Add("@name2", SqlDbType.NVarChar).Value = sName2
            insertSQLcmd.Parameters.Add("@name3", SqlDbType.NVarChar).Value = sName3
            insertSQLcmd.Parameters.Add("@shortname1", SqlDbType.NVarChar).Value = sShortname1
            insertSQLcmd.Parameters.Add("@shortname2", SqlDbType.NVarChar).Value = sShortname2
            insertSQLcmd.Parameters.Add("@shortname3", SqlDbType.NVarChar).Value = sShortname3
            insertSQLcmd.Parameters.Add("@country_id", SqlDbType.NVarChar).Value = sCountryID
            insertSQLcmd.Parameters.Add("@assocation", SqlDbType.NVarChar).Value = sAssocation
            insertSQLcmd.Parameters.Add("@account_name", SqlDbType.NVarChar).Value = sGlobalAccountName
            insertSQLcmd.Parameters.Add("@sortorder", SqlDbType.Int).Value = iSortOrder
            insertSQLcmd.Parameters.Add("@visible", SqlDbType.Int).Value = iVisible
            result = CStr(insertSQLcmd.ExecuteNonQuery())

            ' The return value is set only after the insert succeeds. On an exception, the Finally
            ' closes the connection and the exception propagates.
            AddHonorType = sKeyIDNew

            Call CreateNewLogEntry("Honortype", sKeyIDNew, "new", sGlobalAccountID, sGlobalCustomerID, "", "", False)

        Finally
            myConnection.Close()
        End Try

        Return AddHonorType


    End Function
End Module
