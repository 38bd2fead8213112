' Database helpers that add categories and elements when their code is not yet known, delete an
' object's linked documents, manage the preset flag of property list items, and build text or HTML
' fragments describing a dog's properties, documents, litters and litter puppies. Every method
' opens its own SqlConnection from modApplication.strCurrentConn, runs parameterized SQL and
' closes the connection in a Finally block or by disposing it. No module state is shared beyond
' the globals read from modApplication: connection string, account name, customer ID and file URL.
' GetDogLittersHTML calls GetDogChildsHTML once per litter and embeds the returned puppy table in
' that litter's modal dialog. Most failures are caught and reported through
' modCommon.GeneralErrorHandling, and the method then returns whatever partial or default result
' it holds.
Imports System.Data.SqlClient
Imports C1.Win.C1Preview
Imports System.Drawing
Imports System.Data.OleDb
Imports System.Net

Partial Module modDBEvents

#Region "Public Functions"

    ''' <summary>
    ''' Returns the id of the category with code sCode, inserting one first if none exists. The new
    ''' row gets a fresh GUID as id, sCode as id2, and identical created/changed stamps. The result
    ''' is the existing id, the new GUID, or "" if the insert fails. Sort and type default to "1"
    ''' and are bound as strings.
    ''' </summary>
    Public Function ProofAndAddCategory(sCode As String, sTitle As String, sDescr As String, Optional sSort As String = "1", Optional sType As String = "1") As String
        Dim eReturn As String
        Dim sCatID As String
        Dim oDBConnection As New SqlConnection      'New DB-Connection
        Dim oDBCommand As New SqlCommand            'New DB-Command
        Dim iAffectedColumns As Integer

        ' An empty string from the lookup means no category has this code. The early return
        ' happens before any connection is created, so there is nothing to dispose.
        sCatID = modApplication.GetCategoryIdByCode(sCode)
        If sCatID <> "" Then 'Gruppe mit selber Code exisitert bereits. Nicht nochmal hinzufügen!
            eReturn = sCatID
            Return eReturn
        End If

        Try
            ' The GUID is generated on the client so it can be returned without reading the row
            ' back.
            Dim sCatIDNew As String = Guid.NewGuid.ToString

            oDBConnection.ConnectionString = modApplication.strCurrentConn
            oDBConnection.Open()

            oDBCommand.Connection = oDBConnection
            ' @currentdate and @username each appear twice, so created equals changed and
            ' created_user equals changed_user on a new row.
            oDBCommand.CommandText = "INSERT INTO categories (id, id2, title , description , sort , type, created, created_user, changed, changed_user) VALUES (@guid , @code , @title , @descr, @sort, @type , @currentdate , @username , @currentdate , @username );"
            oDBCommand.Parameters.AddWithValue("@guid", sCatIDNew)
            oDBCommand.Parameters.AddWithValue("@code", sCode)
            oDBCommand.Parameters.AddWithValue("@title", sTitle)
            oDBCommand.Parameters.AddWithValue("@descr", sDescr)
            oDBCommand.Parameters.AddWithValue("@sort", sSort)
            oDBCommand.Parameters.AddWithValue("@type", sType)
            oDBCommand.Parameters.AddWithValue("@username", modApplication.sGlobalAccountName)
            ' The timestamp comes from Now on the machine running this code, not from the SQL
            ' server clock.
            oDBCommand.Parameters.AddWithValue("@currentdate", ConvertDate2SQL(Now))
            iAffectedColumns = oDBCommand.ExecuteNonQuery()

            ' The new id is returned whenever ExecuteNonQuery completes without throwing. The
            ' affected-row count is not inspected.
            eReturn = sCatIDNew

        Catch ex As Exception
            ' A failed open or insert yields "", the same value callers get for a failed lookup,
            ' so a non-empty result is the only success signal.
            eReturn = ""
        Finally
            ' Dispose runs on both paths and closes the connection opened in the Try block.
            oDBConnection.Dispose()
        End Try


        Return eReturn

    End Function

    ''' <summary>
    ''' Element counterpart of ProofAndAddCategory. sCode is optional, and the duplicate check only
    ''' runs when a code is given, so every call with an empty code inserts a new element. The
    ''' optional picture is stored as JPEG bytes, or as NULL when sPicture is empty.
    ''' </summary>
    Public Function ProofAndAddElement(sTitle As String, Optional sCode As String = "", Optional sDescr As String = "", Optional sCommando As String = "", Optional sPicture As String = "") As String

        Dim eReturn As String
        Dim oDBConnection As New SqlConnection      'New DB-Connection
        Dim oDBCommand As New SqlCommand            'New DB-Command
        Dim iAffectedColumns As Integer

        Dim sElemID As String = ""
        ' With sCode empty, sElemID stays "" and the code falls through to the insert.
        If sCode <> "" Then
            sElemID = modApplication.GetElementIdByCode(sCode)
        End If
        If sElemID <> "" Then 'Element mit selber Code exisitert bereits. Nicht nochmal hinzufügen!
            eReturn = sElemID
            Return eReturn
        End If

        Try

            Dim sElemIDNew As String = Guid.NewGuid.ToString

            oDBConnection.ConnectionString = modApplication.strCurrentConn
            oDBConnection.Open()

            oDBCommand.Connection = oDBConnection
            oDBCommand.CommandText = "INSERT INTO elements (id, id2, title , description, command, picture, created, created_user, changed, changed_user) VALUES (@guid , @code , @title , @descr, @command, @picture , @currentdate , @username , @currentdate , @username );"
            oDBCommand.Parameters.AddWithValue("@guid", sElemIDNew)
            oDBCommand.Parameters.AddWithValue("@code", sCode)
            oDBCommand.Parameters.AddWithValue("@title", sTitle)
            oDBCommand.Parameters.AddWithValue("@descr", sDescr)
            oDBCommand.Parameters.AddWithValue("@command", sCommando)
            ' Both branches bind @picture explicitly as VarBinary, so the NULL case has the same
            ' SQL type as the image bytes.
            If sPicture <> "" Then
                Dim img = modCommon.StringToImage(sPicture)
                ' The string is first turned into an Image and then re-encoded. Whatever format
                ' the source had, the stored bytes are JPEG.
                oDBCommand.Parameters.Add("@picture", SqlDbType.VarBinary).Value = modCommon.Image2ByteArray(img, Imaging.ImageFormat.Jpeg)
            Else
                oDBCommand.Parameters.Add("@picture", SqlDbType.VarBinary).Value = Convert.DBNull
            End If
            oDBCommand.Parameters.AddWithValue("@username", modApplication.sGlobalAccountName)
            oDBCommand.Parameters.AddWithValue("@currentdate", ConvertDate2SQL(Now))
            iAffectedColumns = oDBCommand.ExecuteNonQuery()

            eReturn = sElemIDNew


        Catch ex As Exception
            eReturn = ""
        Finally
            oDBConnection.Dispose()
        End Try
        Return eReturn
    End Function

    ''' <summary>
    ''' Deletes every system_documents row linked to the given object through
    ''' system_objectsreferences, then deletes the link rows themselves. The statements must run in
    ''' this order, because the first delete finds the documents through the links; reversing them
    ''' would leave the documents orphaned. They run without a transaction, so if the second one
    ''' fails the documents are already gone and False is returned.
    ''' </summary>
    Public Function PublicDeleteAllDocumentsbyObjectID(sObjectType As String, sObjectID As String) As Boolean


        Dim eReturn As Boolean
        Dim oDBConnection As SqlConnection
        Dim oDBCommand As New SqlCommand
        Dim iAffectedColumns As Integer
        Dim sSqlQuery As String
        Dim iAffectedDeletes As Integer = 0

        Try
            sSqlQuery = "DELETE system_documents FROM system_documents INNER JOIN system_objectsreferences ON system_objectsreferences.reference_id = system_documents.document_id WHERE system_objectsreferences.object_id = @objectid AND system_objectsreferences.object_type = @objecttype; "
            oDBConnection = New SqlConnection
            oDBConnection.ConnectionString = modApplication.strCurrentConn
            oDBConnection.Open()
            oDBCommand.Connection = oDBConnection
            oDBCommand.CommandText = sSqlQuery
            ' A Nothing argument is bound as "" rather than DBNull, so it matches only rows whose
            ' object_id is an empty string.
            oDBCommand.Parameters.AddWithValue("@objectid", If(sObjectID, ""))
            oDBCommand.Parameters.AddWithValue("@objecttype", If(sObjectType, ""))
            iAffectedColumns = oDBCommand.ExecuteNonQuery()

            ' The same command is reused, so @objectid and @objecttype keep the values bound
            ' above.
            sSqlQuery = "DELETE FROM system_objectsreferences WHERE object_id = @objectid AND object_type = @objecttype ;"
            oDBCommand.CommandText = sSqlQuery
            iAffectedColumns = oDBCommand.ExecuteNonQuery()


            eReturn = True
        Catch ex As Exception
            eReturn = False
            ' Errors are reported through the shared handler and end as a False result instead of
            ' propagating.
            modCommon.GeneralErrorHandling(ex, "n/a", "n/a", True)
        Finally
            oDBConnection.Close()
            oDBConnection = Nothing
        End Try

        Return eReturn
    End Function

    ''' <summary>
    ''' Sets itempreset to 0 on every value-list item of the given property for the current client,
    ''' so afterwards none of its items is marked as preset. The function has no return type and no
    ''' Return statement, so it always returns Nothing.
    ''' </summary>
    Public Function PublicClearPropertyListItemAsPresetbyPropertyID(sPropertyID As String)
        Dim oDBConnection As SqlConnection
        Dim oDBCommand As New SqlCommand
        Dim iAffectedColumns As Integer

        oDBConnection = New SqlConnection
        Try
            oDBConnection.ConnectionString = modApplication.strCurrentConn
            oDBConnection.Open()

            oDBCommand.Connection = oDBConnection
            ' The changed stamp uses GETDATE(), the database server's clock, unlike the insert
            ' methods above, which pass the client's Now.
            oDBCommand.CommandText = "UPDATE properties_valuelist SET  " &
                                        "itempreset = 0 , " &
                                        " changed_user = @username, " &
                                        " changed = GETDATE() " &
                                        " WHERE client_id = @clientid AND " &
                                        " property_id = @propertyid"
            ' Nothing in any global or argument is bound as "" so AddWithValue always gets a
            ' string.
            oDBCommand.Parameters.AddWithValue("@username", If(modApplication.sGlobalAccountName, ""))
            oDBCommand.Parameters.AddWithValue("@clientid", If(modApplication.sGlobalCustomerID, ""))
            oDBCommand.Parameters.AddWithValue("@propertyid", If(sPropertyID, ""))
            iAffectedColumns = oDBCommand.ExecuteNonQuery()

        Catch ex As Exception
            modCommon.GeneralErrorHandling(ex, "n/a", "n/a", True)
        Finally
            oDBConnection.Close()
            oDBConnection = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Returns the properties_valuelist_Id of the preset item for the property and current client,
    ''' or "" if none exists or the query fails.
    ''' </summary>
    Public Function PublicGetPresetPropertyListItembyPropertyID(sPropertyID As String) As String

        Dim sSqlQuery As String
        Dim oDBCommand As New SqlCommand
        Dim oDBConnection As SqlConnection
        Dim odbReader As SqlDataReader
        Dim eReturn As String = ""

        oDBConnection = New SqlConnection
        oDBConnection.ConnectionString = modApplication.strCurrentConn
        oDBCommand.Connection = oDBConnection
        sSqlQuery = "SELECT * FROM properties_valuelist WHERE itempreset = 1 AND property_Id = @propertyid AND client_id = @clientid"
        oDBCommand.CommandText = sSqlQuery
        oDBCommand.Parameters.AddWithValue("@propertyid", If(sPropertyID, ""))
        oDBCommand.Parameters.AddWithValue("@clientid", If(modApplication.sGlobalCustomerID, ""))

        ' Open is outside the Try block, so a connection failure propagates to the caller instead
        ' of reaching the message box.
        oDBConnection.Open()
        Try
            ' With CloseConnection, closing the reader would also close the connection. The
            ' Finally block closes the connection directly.
            odbReader = oDBCommand.ExecuteReader(CommandBehavior.CloseConnection)
            Dim iCount As Integer = 0

            ' The query has no ORDER BY, so if several items are flagged, the id of whichever row
            ' is read last is returned.
            Do While odbReader.Read = True
                eReturn = odbReader.Item("properties_valuelist_Id").ToString
            Loop

        Catch ex As Exception
            ' Unlike the other methods here, errors are shown to the user in a message box rather
            ' than sent to the shared handler.
            MessageBox.Show(ex.Message, modApplication.AppName)
        Finally
            oDBConnection.Close()
        End Try
        Return eReturn
    End Function

    ''' <summary>
    ''' Builds a comma-separated text of one value per visible property attached to sDogID under the
    ''' given object type. The result is returned as Object holding a String, "" when nothing
    ''' matches. Rows are sorted by property order and then newest measurement first, so the first
    ''' usable row of each property is its newest one.
    ''' </summary>
    Public Function GetDogPropertyTexts(sDogID As String, Optional sPropertyType As String = "dogproperty")

        Dim sSqlQuery As String
        Dim oDBCommand As New SqlCommand
        Dim oDBConnection As SqlConnection
        Dim odbReader As SqlDataReader
        Dim eReturn As String = ""
        Dim iCount As Integer = 0
        Dim sSortOrder As String = ""
        Dim sWhereClause As String = ""

        sSortOrder = "properties.itemorder, " &
                     "measure_date DESC"

        ' Both the property definition and the individual value must be visible for a row to
        ' appear.
        sWhereClause = " AND properties.visible = 1 AND propertiesvalues.visible = 1 "


        oDBConnection = New SqlConnection
        eReturn = ""


        Try

            If sSortOrder <> "" Then sSortOrder = " ORDER BY " & sSortOrder & " "
            Dim sPropertyID As String = ""
            oDBConnection.ConnectionString = modApplication.strCurrentConn
            oDBCommand.Connection = oDBConnection
            ' The join adds property_name under the alias propertyname. The SELECT * parts supply
            ' the value_show/value_name columns read below.
            sSqlQuery = "SELECT [propertiesvalues].*, [properties].* , properties.property_name AS propertyname FROM propertiesvalues  " &
                        "INNER JOIN properties ON properties.property_id = propertiesvalues.property_id " &
                        "WHERE  propertiesvalues.object_id = @dogid AND propertiesvalues.object_type = @propertytype " & sWhereClause & " " & sSortOrder

            oDBCommand.CommandText = sSqlQuery
            oDBCommand.Parameters.AddWithValue("@dogid", If(sDogID, ""))
            oDBCommand.Parameters.AddWithValue("@propertytype", If(sPropertyType, ""))
            oDBConnection.Open()

            odbReader = oDBCommand.ExecuteReader(CommandBehavior.CloseConnection)
            Do While odbReader.Read = True
                Dim sPropertyValue As String = ""
                Dim sPropertyDate As String = ""
                Dim sPropertyTextTemp As String = ""
                sPropertyTextTemp = odbReader.Item("property_id").ToString
                If (odbReader.Item("measure_date").ToString <> "") Then
                    sPropertyDate = Format(odbReader.Item("measure_date"), "d").ToString
                End If
                ' The six value slots are checked in order and each enabled one overwrites the
                ' previous, so the highest enabled slot wins. For example, with value_show2 and
                ' value_show3 both 1, the text becomes value_name3 & ": " & value_number1.
                If odbReader.Item("value_show1") = 1 Then
                    sPropertyValue = odbReader.Item("value_name1").ToString & ": " & odbReader.Item("value_freetext").ToString
                End If
                If odbReader.Item("value_show2") = 1 Then
                    ' value_listtext holds an id, which is passed to GetPropertyListEntrybyID. The
                    ' text returned is what appears after the label.
                    sPropertyValue = odbReader.Item("value_name2").ToString & ": " & GetPropertyListEntrybyID(odbReader.Item("value_listtext").ToString)
                    If GetPropertyListEntryColorbyID(odbReader.Item("value_listtext").ToString) <> "" Then
                    End If
                End If
                If odbReader.Item("value_show3") = 1 Then
                    sPropertyValue = odbReader.Item("value_name3").ToString & ": " & odbReader.Item("value_number1").ToString
                End If
                If odbReader.Item("value_show4") = 1 Then
                    sPropertyValue = odbReader.Item("value_name4").ToString & ": " & odbReader.Item("value_number2").ToString
                End If

                If odbReader.Item("value_show5") = 1 Then
                    sPropertyValue = odbReader.Item("value_name5").ToString & ": " & odbReader.Item("value_number3").ToString
                End If

                If odbReader.Item("value_show6") = 1 Then
                    ' If slot 6 is enabled but its date is empty, the value from a lower slot, or
                    ' "", is kept.
                    If odbReader.Item("value_date").ToString <> "" Then
                        ' Value dates use the fixed pattern dd.MM.yyyy, while measure dates above
                        ' use the culture's short date pattern "d".
                        sPropertyValue = odbReader.Item("value_name6").ToString & ": " & Format(odbReader.Item("value_date"), "dd.MM.yyyy")
                    End If
                End If

                ' Only the property added last is remembered, so later rows of that property are
                ' skipped. For example, rows (A 2021 "Weight: 30"), (A 2020 "Weight: 28"), (B …)
                ' give "Weight: 30, …". A row with an empty value does not update sPropertyID, so
                ' an older row of the same property can still be used. The check relies on the
                ' sort keeping each property's rows adjacent.
                If sPropertyValue <> "" And sPropertyID <> sPropertyTextTemp Then
                    ' The separator goes in only between entries, so the text never starts with ",
                    ' ".
                    If eReturn <> "" Then eReturn = eReturn & ", "
                    eReturn = eReturn & sPropertyValue
                    sPropertyID = sPropertyTextTemp
                End If

                iCount = iCount + 1
            Loop

        Catch ex As Exception
            modCommon.GeneralErrorHandling(ex, "n/a", "n/a", True)
        Finally
            oDBConnection.Close()
            oDBConnection = Nothing
        End Try

        Return eReturn
    End Function

    ''' <summary>
    ''' Runs the same query and value-slot selection as GetDogPropertyTexts, but emits one HTML
    ''' table row per record with no de-duplication. Each row holds property name, value, measure
    ''' date and measure name. The rows are wrapped in a striped table only if at least one was
    ''' produced, and the result is returned as Object holding a String.
    ''' </summary>
    Public Function GetDogPropertyHTML(sDogID As String, Optional sPropertyType As String = "dogproperty")

        Dim sSqlQuery As String
        Dim oDBCommand As New SqlCommand
        Dim oDBConnection As SqlConnection
        Dim odbReader As SqlDataReader
        Dim eReturn As String = ""
        Dim iCount As Integer = 0
        Dim sSortOrder As String = ""
        Dim sWhereClause As String = ""

        sSortOrder = "properties.itemorder, " &
                     "measure_date DESC"

        sWhereClause = " AND properties.visible = 1 AND propertiesvalues.visible = 1 "


        oDBConnection = New SqlConnection
        eReturn = ""


        Try

            If sSortOrder <> "" Then sSortOrder = " ORDER BY " & sSortOrder & " "
            oDBConnection.ConnectionString = modApplication.strCurrentConn
            oDBCommand.Connection = oDBConnection
            sSqlQuery = "SELECT [propertiesvalues].*, [properties].* , properties.property_name AS propertyname FROM propertiesvalues  " &
                        "INNER JOIN properties ON properties.property_id = propertiesvalues.property_id " &
                        "WHERE  propertiesvalues.object_id = @dogid AND propertiesvalues.object_type = @propertytype " & sWhereClause & " " & sSortOrder

            oDBCommand.CommandText = sSqlQuery
            oDBCommand.Parameters.AddWithValue("@dogid", If(sDogID, ""))
            oDBCommand.Parameters.AddWithValue("@propertytype", If(sPropertyType, ""))
            oDBConnection.Open()

            odbReader = oDBCommand.ExecuteReader(CommandBehavior.CloseConnection)
            Do While odbReader.Read = True

                Dim sPropertyValue As String = ""
                Dim sPropertyDate As String = ""
                Dim sPropertyMeasure As String = ""


                ' measure_name goes into the fourth column. measure_date, formatted with the short
                ' date pattern, goes into the third.
                If odbReader.Item("measure_name").ToString <> "" Then
                    sPropertyMeasure = odbReader.Item("measure_name").ToString
                End If

                If odbReader.Item("measure_date").ToString <> "" Then
                    sPropertyDate = Format(odbReader.Item("measure_date"), "d").ToString
                End If
                If odbReader.Item("value_show1") = 1 Then
                    sPropertyValue = odbReader.Item("value_name1").ToString & ": " & odbReader.Item("value_freetext").ToString
                End If
                If odbReader.Item("value_show2") = 1 Then
                    sPropertyValue = odbReader.Item("value_name2").ToString & ": " & GetPropertyListEntrybyID(odbReader.Item("value_listtext").ToString)
                    If GetPropertyListEntryColorbyID(odbReader.Item("value_listtext").ToString) <> "" Then
                    End If
                End If
                If odbReader.Item("value_show3") = 1 Then
                    sPropertyValue = odbReader.Item("value_name3").ToString & ": " & odbReader.Item("value_number1").ToString
                End If
                If odbReader.Item("value_show4") = 1 Then
                    sPropertyValue = odbReader.Item("value_name4").ToString & ": " & odbReader.Item("value_number2").ToString
                End If

                If odbReader.Item("value_show5") = 1 Then
                    sPropertyValue = odbReader.Item("value_name5").ToString & ": " & odbReader.Item("value_number3").ToString
                End If

                If odbReader.Item("value_show6") = 1 Then
                    If odbReader.Item("value_date").ToString <> "" Then
                        sPropertyValue = odbReader.Item("value_name6").ToString & ": " & Format(odbReader.Item("value_date"), "dd.MM.yyyy")
                    End If
                End If


                ' The raw database texts are HTML-encoded here, cell by cell, and not earlier, so
                ' nothing is encoded twice.
                eReturn = eReturn & "<tr>"
                eReturn = eReturn & "<td>" & WebUtility.HtmlEncode(odbReader.Item("propertyname").ToString) & "</td>"
                eReturn = eReturn & "<td>" & WebUtility.HtmlEncode(sPropertyValue) & "</td>"
                eReturn = eReturn & "<td>" & WebUtility.HtmlEncode(sPropertyDate) & "</td>"
                eReturn = eReturn & "<td>" & WebUtility.HtmlEncode(sPropertyMeasure) & "</td>"
                eReturn = eReturn & "</tr>"


                iCount = iCount + 1
            Loop

        Catch ex As Exception
            ' Rows built before an exception remain in eReturn and are still wrapped and returned.
            modCommon.GeneralErrorHandling(ex, "n/a", "n/a", True)
        Finally
            oDBConnection.Close()
            oDBConnection = Nothing
        End Try
        ' With no rows the result is "" rather than an empty table.
        If eReturn <> "" Then
            eReturn = "<table class=""table table-striped""> " & eReturn & "</table>"
        End If

        Return eReturn
    End Function

    ''' <summary>
    ''' Returns an HTML list of links, one per document referenced by the dog, ordered by filename,
    ''' or "" when there are none.
    ''' </summary>
    Public Function GetDogDocsHTML(sDogID As String) As String

        Dim sSqlQuery As String
        Dim oDBCommand As New SqlCommand
        Dim oDBConnection As SqlConnection
        Dim odbReader As SqlDataReader
        Dim eReturn As String
        Dim iCount As Integer = 0
        Dim sSortOrder As String
        Dim sWhereClause As String

        sSortOrder = " ORDER BY filename "

        ' This clause also carries the JOIN. The object type is fixed to 'dog', unlike the
        ' parameterized type in PublicDeleteAllDocumentsbyObjectID.
        sWhereClause = " INNER JOIN system_objectsreferences ON system_objectsreferences.reference_id = system_documents.document_id" &
                       " WHERE object_id = @dogid AND object_type = 'dog' "

        oDBConnection = New SqlConnection
        eReturn = ""


        Try

            oDBConnection.ConnectionString = modApplication.strCurrentConn
            oDBCommand.Connection = oDBConnection
            sSqlQuery = "SELECT system_documents.* FROM system_documents " & sWhereClause & sSortOrder

            oDBCommand.CommandText = sSqlQuery
            oDBCommand.Parameters.AddWithValue("@dogid", If(sDogID, ""))
            oDBConnection.Open()

            odbReader = oDBCommand.ExecuteReader(CommandBehavior.CloseConnection)
            Do While odbReader.Read = True
                Dim sDocID As String = odbReader.Item("document_id").ToString
                Dim sDocName As String = odbReader.Item("filename").ToString

                ' The document id is URL-escaped for the query string, and the whole URL is then
                ' HTML-encoded for the href attribute. For example, id "a b" becomes "?id=a%20b"
                ' before attribute encoding. The link text is the encoded filename.
                eReturn = eReturn & "<span class=""glyphicon glyphicon-minus""></span> <a href=""" & WebUtility.HtmlEncode(modApplication.sGlobalUrlGetFile & "?id=" & Uri.EscapeDataString(sDocID)) & """>" & WebUtility.HtmlEncode(sDocName) & "</a><br/>"
                iCount = iCount + 1
            Loop

        Catch ex As Exception
            modCommon.GeneralErrorHandling(ex, "n/a", "n/a", True)
        Finally
            oDBConnection.Close()
            oDBConnection = Nothing
        End Try

        Return eReturn
    End Function

    ''' <summary>
    ''' Builds one summary line per litter in which the dog is sire or dam, newest first. The litter
    ''' must be visible and either in status 3 or in status 4 with the normal completion reason.
    ''' Each line opens a Bootstrap modal, and all modals are appended after the lines. A modal
    ''' lists kennel, litter, parents, the alive counts, and the puppy table from GetDogChildsHTML.
    ''' </summary>
    Public Function GetDogLittersHTML(sDogID As String) As String

        Dim sSqlQuery As String
        Dim oDBCommand As New SqlCommand
        Dim oDBConnection As SqlConnection
        Dim odbReader As SqlDataReader
        Dim eReturn As String
        Dim iCount As Integer = 0
        Dim sSortOrder As String

        Dim sDogWebViewUrl As String = GetDBSettingbyClient("system_breed_webthrowviewurl", modApplication.sGlobalCustomerID, "")
        Dim sDogModals As String = ""

        oDBConnection = New SqlConnection
        eReturn = ""


        Try
            sSortOrder = " thrown_date DESC"

            oDBConnection.ConnectionString = modApplication.strCurrentConn
            oDBCommand.Connection = oDBConnection

            sSqlQuery = "SELECT throw_id, throw_name, thrown_date, kennel_name, maledog_name, femaledog_name, thrown_male_alive, thrown_female_alive, maledog_id, femaledog_id, kennel_id" &
                        " FROM [throws]" &
                        " WHERE (maledog_id = @dogid OR femaledog_id = @dogid )" &
                        " AND (status = 3 OR (status = 4 AND completion_reason_id = 'system_breed_throwcompletion_normal' ))" &
                        " AND [visible] = 1" &
                        " ORDER BY " & sSortOrder

            oDBCommand.CommandText = sSqlQuery
            oDBCommand.Parameters.AddWithValue("@dogid", If(sDogID, ""))
            oDBConnection.Open()

            odbReader = oDBCommand.ExecuteReader(CommandBehavior.CloseConnection)
            Do While odbReader.Read = True
                Dim sThrowID As String = odbReader.Item("throw_id").ToString
                ' Display texts are HTML-encoded once here, so wrapping them in anchors below does
                ' not encode them again.
                Dim sThrowTitle As String = WebUtility.HtmlEncode(odbReader.Item("throw_name").ToString)
                Dim sThrowDate As String = odbReader.Item("thrown_date").ToString
                Dim sThrowKennel As String = WebUtility.HtmlEncode(odbReader.Item("kennel_name").ToString)
                Dim sThrowKennelID As String = odbReader.Item("kennel_id").ToString
                Dim sMaleDogName As String = WebUtility.HtmlEncode(odbReader.Item("maledog_name").ToString)
                Dim sFemaleDogName As String = WebUtility.HtmlEncode(odbReader.Item("femaledog_name").ToString)
                Dim sMaleDogID As String = odbReader.Item("maledog_id").ToString
                Dim sFemaleDogID As String = odbReader.Item("femaledog_id").ToString
                Dim sThrowMaleAliveTemp As String = odbReader.Item("thrown_male_alive").ToString
                Dim sThrowFemaleAliveTemp As String = odbReader.Item("thrown_female_alive").ToString
                Dim sThrowTotalAliveText As String = ""
                Dim sThrowTotalAlive As Integer = 0
                Dim sThrowOverview As String = ""

                Try
                    ' Both counts must parse as integers; otherwise the total falls back to 0. For
                    ' example, "3" and "4" give "3 + 4 = 7", but "3" and "" give "3 +  = 0".
                    sThrowTotalAlive = Integer.Parse(sThrowMaleAliveTemp) + Integer.Parse(sThrowFemaleAliveTemp)
                Catch
                    sThrowTotalAlive = 0
                Finally
                    sThrowTotalAliveText = sThrowTotalAlive.ToString
                End Try

                sThrowOverview = WebUtility.HtmlEncode(sThrowMaleAliveTemp & " + " & sThrowFemaleAliveTemp & " = " & sThrowTotalAliveText)


                ' The date's ToString text is parsed back with the current culture and reformatted
                ' as dd.MM.yyyy.
                If sThrowDate <> "" Then sThrowDate = DateTime.Parse(sThrowDate).ToString("dd.MM.yyyy")

                ' The data-target must equal the id of the modal div built below, so both use
                ' "ModalLitter" & sThrowID. This line is built before the parent names are wrapped
                ' in links, so the summary shows plain names while the modal shows linked ones.
                eReturn = eReturn & "<a data-toggle=""modal"" data-target=""#ModalLitter" & sThrowID & """ href="""" ><span Class=""glyphicon glyphicon-list-alt""></span> " &
                                     sThrowDate & " - " & sThrowTitle & "</a> : " & sMaleDogName & " x " & sFemaleDogName & ", " & sThrowOverview & "<br/>"

                ' The URL template is read for every litter. Each occurrence of @ID@ is replaced
                ' with the dog id; for example, "view?id=@ID@" with id 42 becomes "view?id=42". An
                ' empty setting leaves the plain name.
                Dim sCustomerDogWebviewSnippet As String = GetDBSettingbyClient("system_breed_webdogviewurl", modApplication.sGlobalCustomerID, "")
                If sCustomerDogWebviewSnippet <> "" Then
                    sMaleDogName = "<a target=""_blank"" href=""" & WebUtility.HtmlEncode(sCustomerDogWebviewSnippet.Replace("@ID@", sMaleDogID)) & """>" & sMaleDogName & "</a>"
                    sFemaleDogName = "<a target=""_blank"" href=""" & WebUtility.HtmlEncode(sCustomerDogWebviewSnippet.Replace("@ID@", sFemaleDogID)) & """>" & sFemaleDogName & "</a>"
                End If

                Dim sCustomerKennelWebviewSnippet As String = GetDBSettingbyClient("system_breed_webkennelviewurl", modApplication.sGlobalCustomerID, "")
                If sCustomerKennelWebviewSnippet <> "" Then sThrowKennel = "<a target=""_blank"" href=""" & WebUtility.HtmlEncode(sCustomerKennelWebviewSnippet.Replace("@ID@", sThrowKennelID)) & """>" & sThrowKennel & "</a>"

                Dim sThrowTitleDate As String = sThrowDate & " - " & sThrowTitle

                ' The same template substitution links the litter title, and the kennel above,
                ' when their settings are non-empty.
                Dim sCustomerThrowWebviewSnippet As String = GetDBSettingbyClient("system_breed_webthrowviewurl", modApplication.sGlobalCustomerID, "")
                If sCustomerThrowWebviewSnippet <> "" Then sThrowTitleDate = "<a target=""_blank"" href=""" & WebUtility.HtmlEncode(sCustomerThrowWebviewSnippet.Replace("@ID@", sThrowID)) & """>" & sThrowTitleDate & "</a>"


                ' This runs one more query per litter on a separate connection while this reader
                ' is still open.
                Dim sLitterDogs As String = GetDogChildsHTML(sThrowID)

                Dim sThrowModal = ""
                sThrowModal = sThrowModal & "<div id=""ModalLitter" & sThrowID & """ class=""modal fade"" role=""dialog"">"
                sThrowModal = sThrowModal & "<div class=""modal-dialog modal-lg"">"
                sThrowModal = sThrowModal & "<div class=""modal-content"">"
                sThrowModal = sThrowModal & "<div class=""modal-header"">"
                sThrowModal = sThrowModal & "<button type=""button"" class=""close"" data-dismiss=""modal"">&times;</button> "
                ' The modal heading always uses the unlinked date and title.
                sThrowModal = sThrowModal & "<h4 class=""modal-title"">" & sThrowDate & " - " & sThrowTitle & "</h4> "
                sThrowModal = sThrowModal & "</div>"
                sThrowModal = sThrowModal & "<div class=""modal-body"">"

                sThrowModal = sThrowModal & "<table class=""table""> "
                ' The icon texts from the sGlobalResourceText globals are inserted without
                ' encoding, so any markup in them is rendered.
                sThrowModal = sThrowModal & "<tr><td>" & sGlobalResourceTextKennelWebIcon & "</td><td>" & sThrowKennel & "</td></tr>"
                sThrowModal = sThrowModal & "<tr><td>" & sGlobalResourceTextThrowWebIcon & "</td><td>" & sThrowTitleDate & "</td></tr>"
                sThrowModal = sThrowModal & "<tr><td>" & sGlobalResourceTextDogMaleWebIcon & "</td><td>" & sMaleDogName & "</td></tr>"
                sThrowModal = sThrowModal & "<tr><td>" & sGlobalResourceTextDogFemaleWebIcon & "</td><td>" & sFemaleDogName & "</td></tr>"
                sThrowModal = sThrowModal & "<tr><td>" & sGlobalResourceTextStatsWebIcon & "</td><td>" & sThrowOverview & "</td></tr>"
                sThrowModal = sThrowModal & "</table>"


                sThrowModal = sThrowModal & "<div>" & sLitterDogs & "</div>"

                sThrowModal = sThrowModal & "</div>"
                sThrowModal = sThrowModal & "<div class=""modal-footer"">"
                sThrowModal = sThrowModal & "<button type=""button"" class=""btn btn-Default"" data-dismiss=""modal"">OK</button>"
                sThrowModal = sThrowModal & "</div>"
                sThrowModal = sThrowModal & "</div>"
                sThrowModal = sThrowModal & "</div>"
                sThrowModal = sThrowModal & "</div>"

                ' Modals are collected apart from the summary lines so they can be appended after
                ' the whole list.
                sDogModals = sDogModals & sThrowModal
                iCount = iCount + 1
            Loop

        Catch ex As Exception
            modCommon.GeneralErrorHandling(ex, "n/a", "n/a", True)
            ' On error the summary lines are replaced by the error text, but modals of litters
            ' processed earlier are still appended below.
            eReturn = sGlobalResourceTextErrorMessage
        Finally
            oDBConnection.Close()
            oDBConnection = Nothing
        End Try
        ' With no litters the result is a single space, not "".
        eReturn = eReturn & " " & sDogModals
        Return eReturn
    End Function

    ''' <summary>
    ''' Returns a striped HTML table of the visible dogs of one litter, sorted by name. Each row
    ''' holds the name, linked when a dog view URL is configured, the gender text from
    ''' GetDogGenderTextIcon, identification3 and identification2. The result is "" when the litter
    ''' has no visible dogs.
    ''' </summary>
    Public Function GetDogChildsHTML(sThrowID As String) As String

        Dim sSqlQuery As String
        Dim oDBCommand As New SqlCommand
        Dim oDBConnection As SqlConnection
        Dim odbReader As SqlDataReader
        Dim eReturn As String
        Dim iCount As Integer = 0
        Dim sSortOrder As String

        ' Unlike in GetDogLittersHTML, the template is read once before the loop and reused for
        ' every row.
        Dim sDogWebViewUrl As String = GetDBSettingbyClient("system_breed_webdogviewurl", modApplication.sGlobalCustomerID, "")

        oDBConnection = New SqlConnection
        eReturn = ""


        Try
            sSortOrder = " [dog_name] "

            oDBConnection.ConnectionString = modApplication.strCurrentConn
            oDBCommand.Connection = oDBConnection

            sSqlQuery = "SELECT [dog_id], [dog_name], [identification2] ,[identification3], [gender] " &
                        " FROM [dogs]" &
                        " WHERE [throw_id] = @throwid" &
                        " AND [visible] = 1" &
                        " ORDER BY " & sSortOrder

            oDBCommand.CommandText = sSqlQuery
            oDBCommand.Parameters.AddWithValue("@throwid", If(sThrowID, ""))
            oDBConnection.Open()

            odbReader = oDBCommand.ExecuteReader(CommandBehavior.CloseConnection)
            Do While odbReader.Read = True
                Dim sDogID As String = odbReader.Item("dog_id").ToString
                Dim sDogName As String = WebUtility.HtmlEncode(odbReader.Item("dog_name").ToString)
                ' The variable named "1" holds identification3, so identification3 fills the third
                ' column and identification2 the fourth.
                Dim sDogIdentification1 As String = WebUtility.HtmlEncode(odbReader.Item("identification3").ToString)
                Dim sDogIdentification2 As String = WebUtility.HtmlEncode(odbReader.Item("identification2").ToString)
                ' The gender text is inserted without encoding, so markup returned by
                ' GetDogGenderTextIcon is rendered.
                Dim sDogGender As String = GetDogGenderTextIcon(odbReader.Item("gender").ToString)

                If sDogWebViewUrl <> "" Then sDogName = "<a target=""_blank"" href=""" & WebUtility.HtmlEncode(sDogWebViewUrl.Replace("@ID@", sDogID)) & """>" & sDogName & "</a>"

                eReturn = eReturn & "<tr>"
                eReturn = eReturn & "<td>" & sDogName & "</td>"
                eReturn = eReturn & "<td>" & sDogGender & "</td>"
                eReturn = eReturn & "<td>" & sDogIdentification1 & "</td>"
                eReturn = eReturn & "<td>" & sDogIdentification2 & "</td>"
                eReturn = eReturn & "</tr>"

                iCount = iCount + 1
            Loop

        Catch ex As Exception
            modCommon.GeneralErrorHandling(ex, "n/a", "n/a", True)
            ' The error text makes eReturn non-empty, so it is also wrapped in the table tags
            ' below.
            eReturn = sGlobalResourceTextErrorMessage
        Finally
            oDBConnection.Close()
            oDBConnection = Nothing
        End Try

        ' With no rows the result is "" rather than an empty table.
        If eReturn <> "" Then
            eReturn = "<table class=""table table-striped""> " & eReturn & "</table>"
        End If

        Return eReturn

    End Function

#End Region
End Module
