Imports System.Data.SqlClient

''' <summary>
''' Pictures and documents linked to an object, list and status texts, and the list loaders that
''' the dogs window, the dog view and the dog, throw and property dialogs share.
''' </summary>
Partial Module modDBEvents

#Region "Pictures and documents"

    ''' <summary>
    ''' Asks for an image file (unless sFileName names one), stores it with a thumbnail in
    ''' system_pictures and links it to the object. False when nothing was chosen or on error.
    ''' </summary>
    Public Function PublicAddPictureToDatabase(ByVal sObjectID As String, ByVal sObjectType As String, ByVal sClientID As String, Optional ByVal sFileName As String = "") As Boolean
        ' When no file name is passed, the user picks one in a dialog; a cancelled dialog yields
        ' "" and the next line ends the call with False before any database work.
        If sFileName = "" Then sFileName = AskForFile("Bilder|*.jpg;*.jpeg;*.png;*.bmp;*.gif")
        If sFileName = "" Then Return False
        Try
            Dim sID As String = Guid.NewGuid.ToString
            ' The thumbnail is 160 pixels wide and keeps the aspect ratio: 800x600 gives
            ' 160*600/800 = 120 pixels high. Math.Max keeps the height at least 1, so a 2000x5
            ' image (0.4, rounded to 0) still gets a 1 pixel high thumbnail.
            Using oImage As Image = Image.FromFile(sFileName), oSmall As Image = oImage.GetThumbnailImage(160, Math.Max(1, CInt(160 * oImage.Height / oImage.Width)), Nothing, IntPtr.Zero)
                Using con As New SqlConnection(strCurrentConn)
                    ' The full file bytes and the thumbnail go into one row; created and changed
                    ' both get the server time and the current account name.
                    Dim cmd As New SqlCommand("INSERT INTO system_pictures (picture_id, client_id, filename, filedata, filedataSmall, created, created_user, changed, changed_user) VALUES (@id, @client_id, @filename, @filedata, @filedataSmall, GETDATE(), @accountname, GETDATE(), @accountname)", con)
                    cmd.Parameters.AddWithValue("@id", sID)
                    cmd.Parameters.AddWithValue("@client_id", sClientID)
                    cmd.Parameters.AddWithValue("@filename", System.IO.Path.GetFileName(sFileName))
                    cmd.Parameters.AddWithValue("@filedata", System.IO.File.ReadAllBytes(sFileName))
                    ' The thumbnail is always stored as JPEG, whatever the format of the source
                    ' file.
                    cmd.Parameters.AddWithValue("@filedataSmall", Image2ByteArray(oSmall, Imaging.ImageFormat.Jpeg))
                    cmd.Parameters.AddWithValue("@accountname", sGlobalAccountName)
                    con.Open()
                    cmd.ExecuteNonQuery()
                End Using
            End Using
            ' The link to the object is made only after the insert has finished. An exception from
            ' this call is also caught below and returns False, although the picture row is
            ' already stored by then.
            SetReferenceToObject(sObjectID, sObjectType, sID, "picture")
            Return True
        Catch ex As Exception
            GeneralErrorHandling(ex, sObjectType, sObjectID)
            Return False
        End Try
    End Function

    ''' <summary>Stores a file (asked for unless sFileName names one) as a document of the object.</summary>
    Public Function PublicAddDocumentToDatabase(ByVal sObjectID As String, ByVal sObjectType As String, ByVal sClientID As String, Optional ByVal sFileName As String = "") As Boolean
        ' Any file type is accepted here; the title stored below is the file name without its
        ' extension.
        If sFileName = "" Then sFileName = AskForFile("Alle Dateien|*.*")
        If sFileName = "" Then Return False
        Try
            Dim sID As String = Guid.NewGuid.ToString
            Using con As New SqlConnection(strCurrentConn)
                Dim cmd As New SqlCommand("INSERT INTO system_documents (document_id, client_id, title, filename, filedata, created, created_user, changed, changed_user) VALUES (@id, @client_id, @title, @filename, @filedata, GETDATE(), @accountname, GETDATE(), @accountname)", con)
                cmd.Parameters.AddWithValue("@id", sID)
                cmd.Parameters.AddWithValue("@client_id", sClientID)
                cmd.Parameters.AddWithValue("@title", System.IO.Path.GetFileNameWithoutExtension(sFileName))
                cmd.Parameters.AddWithValue("@filename", System.IO.Path.GetFileName(sFileName))
                cmd.Parameters.AddWithValue("@filedata", System.IO.File.ReadAllBytes(sFileName))
                cmd.Parameters.AddWithValue("@accountname", sGlobalAccountName)
                con.Open()
                cmd.ExecuteNonQuery()
            End Using
            SetReferenceToObject(sObjectID, sObjectType, sID, "document")
            ' Unlike the picture path, adding a document also writes a "new" log entry under the
            ' document id.
            CreateNewLogEntry("document", sID, "new", sGlobalAccountID, sClientID)
            Return True
        Catch ex As Exception
            GeneralErrorHandling(ex, sObjectType, sObjectID)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Shared by both add functions; returns "" when the dialog is closed without OK, which the
    ''' callers treat as nothing chosen.
    ''' </summary>
    Private Function AskForFile(ByVal sFilter As String) As String
        Using oDialog As New OpenFileDialog With {.Filter = sFilter}
            If oDialog.ShowDialog() = DialogResult.OK Then Return oDialog.FileName
        End Using
        Return ""
    End Function

    Public Function PublicCountPictureFromObject(ByVal sObjectID As String, ByVal sClientID As String) As Integer
        Using con As New SqlConnection(strCurrentConn)
            ' Counts link rows of type 'picture' for the object id only; the picture rows
            ' themselves are not read.
            Dim cmd As New SqlCommand("SELECT COUNT(*) FROM system_objectsreferences WHERE object_id = @object_id AND reference_type = 'picture'", con)
            cmd.Parameters.AddWithValue("@object_id", If(sObjectID, ""))
            con.Open()
            Return CInt(cmd.ExecuteScalar())
        End Using
    End Function

    ''' <summary>The newest picture linked to the object, or "".</summary>
    Public Function PublicGetPictureIDFromObject(ByVal sObjectID As String, ByVal sClientID As String) As String
        Using con As New SqlConnection(strCurrentConn)
            ' Joins the links to the pictures and orders by the picture's changed time, so the
            ' most recently changed linked picture comes first.
            Dim cmd As New SqlCommand("SELECT TOP 1 system_pictures.picture_id FROM system_pictures INNER JOIN system_objectsreferences ON system_objectsreferences.reference_id = system_pictures.picture_id WHERE object_id = @object_id AND reference_type = 'picture' ORDER BY system_pictures.changed DESC", con)
            cmd.Parameters.AddWithValue("@object_id", If(sObjectID, ""))
            con.Open()
            ' ExecuteScalar gives Nothing when no picture is linked, and the If turns that into
            ' "".
            Return If(cmd.ExecuteScalar(), "").ToString
        End Using
    End Function

    Public Function PublicDeletePictureToDatabase(ByVal sPictureID As String, ByVal sClientID As String) As Boolean
        ' Removes the picture row and then all its links through the shared delete below.
        Return DeleteReferencedRow("system_pictures", "picture_id", sPictureID)
    End Function

    ''' <summary>Deletes one picture or document row and every link to it.</summary>
    Public Function DeleteReferencedRow(ByVal sTable As String, ByVal sIDColumn As String, ByVal sID As String) As Boolean
        Try
            Using con As New SqlConnection(strCurrentConn)
                ' Table and column names are put into the SQL text as given; only the id value is
                ' a parameter.
                Dim cmd As New SqlCommand("DELETE FROM " & sTable & " WHERE " & sIDColumn & " = @id", con)
                cmd.Parameters.AddWithValue("@id", If(sID, ""))
                con.Open()
                cmd.ExecuteNonQuery()
                ' The same command and its @id parameter are reused, so the second delete removes
                ' every link whose reference_id is the deleted row's id.
                cmd.CommandText = "DELETE FROM system_objectsreferences WHERE reference_id = @id"
                cmd.ExecuteNonQuery()
            End Using
            ' The table name doubles as the object type of the log entry, and the log is written
            ' only when both deletes have run without error.
            CreateNewLogEntry(sTable, sID, "delete", sGlobalAccountID, sGlobalCustomerID)
            Return True
        Catch ex As Exception
            GeneralErrorHandling(ex, sTable, sID)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Restricted to the current customer, so an id belonging to another client deletes nothing;
    ''' there is no Try, so a database error reaches the caller and no log entry is written.
    ''' </summary>
    Public Sub DeletePropertyValue(ByVal sID As String)
        Using con As New SqlConnection(strCurrentConn)
            Dim cmd As New SqlCommand("DELETE FROM propertiesvalues WHERE propertyvalues_id = @id AND client_id = @client_id", con)
            cmd.Parameters.AddWithValue("@id", If(sID, ""))
            cmd.Parameters.AddWithValue("@client_id", sGlobalCustomerID)
            con.Open()
            cmd.ExecuteNonQuery()
        End Using
        CreateNewLogEntry("propertyvalue", sID, "delete", sGlobalAccountID, sGlobalCustomerID)
    End Sub

#End Region

#Region "Texts"

    ''' <summary>Status text 1 to 4 of a throw; the two texts are not used.</summary>
    Public Function GetThrowStatusbyStatusID(ByVal iStatus As Integer, ByVal sText2 As String, ByVal sText3 As String) As String
        ' Any status outside 1 to 4 gives "".
        Select Case iStatus
            Case 1 : Return sGlobalResourceTextBreedThrowStatus1
            Case 2 : Return sGlobalResourceTextBreedThrowStatus2
            Case 3 : Return sGlobalResourceTextBreedThrowStatus3
            Case 4 : Return sGlobalResourceTextBreedThrowStatus4
        End Select
        Return ""
    End Function

    Public Function GetPropertyListEntrybyID(ByVal sListItemID As String) As String
        Return GetPropertyListItemColumn(sListItemID, "itemvalue")
    End Function

    Public Function GetPropertyListEntryColorbyID(ByVal sListItemID As String) As String
        Return GetPropertyListItemColumn(sListItemID, "itemcolor")
    End Function

    ''' <summary>
    ''' Shared by the two list-entry lookups: it reads the whole row and returns one column as text.
    ''' Any failure, such as an unknown column name, is swallowed and gives "", just like a missing
    ''' row.
    ''' </summary>
    Private Function GetPropertyListItemColumn(ByVal sListItemID As String, ByVal sColumn As String) As String
        Try
            Using con As New SqlConnection(strCurrentConn)
                Dim cmd As New SqlCommand("SELECT * FROM properties_valuelist WHERE properties_valuelist_Id = @id", con)
                cmd.Parameters.AddWithValue("@id", If(sListItemID, ""))
                con.Open()
                Dim rdr As SqlDataReader = cmd.ExecuteReader(CommandBehavior.CloseConnection)
                If rdr.Read() Then Return rdr(sColumn).ToString
            End Using
        Catch ex As Exception
        End Try
        Return ""
    End Function

    Public Function GetDogGenderTextIcon(ByVal sGender As String) As String
        ' "1" gives the female icon text, "2" the male one, and anything else "".
        If sGender = "1" Then Return sGlobalResourceTextDogFemaleWebIcon
        If sGender = "2" Then Return sGlobalResourceTextDogMaleWebIcon
        Return ""
    End Function

    ''' <summary>"name: value" of a propertiesvalues row joined with its property, after the value_show rule of GetDogPropertyTexts.</summary>
    Public Function GetPropertyValueText(ByVal rdr As SqlDataReader) As String
        ' Slot i uses value_show{i} and value_name{i} with the column at index i-1: slot 3 with
        ' value_show3 = "1", value_name3 = "Height" and value_number1 = "28" gives "Height: 28".
        Dim aColumns() As String = {"value_freetext", "value_listtext", "value_number1", "value_number2", "value_number3", "value_date"}
        Dim sText As String = ""
        For i As Integer = 1 To 6
            If rdr("value_show" & i).ToString = "1" AndAlso rdr(aColumns(i - 1)).ToString <> "" Then
                Dim sValue As String = rdr(aColumns(i - 1)).ToString
                ' Slot 2 holds a list item id, which is replaced by that item's itemvalue text.
                If i = 2 Then sValue = GetPropertyListEntrybyID(sValue)
                ' Slot 6 is read again as a date and formatted as day.month.year, whatever the
                ' culture.
                If i = 6 Then sValue = Format(rdr("value_date"), "dd.MM.yyyy")
                ' The text is replaced, not appended, so when several slots are shown and filled,
                ' the highest-numbered one decides the result.
                sText = rdr("value_name" & i).ToString & ": " & sValue
            End If
        Next
        Return sText
    End Function

#End Region

#Region "Lists"

    ''' <summary>Fills a combo with "&lt;kein Eintrag&gt;" and the rows of a query (itemtext, itemid), and selects sSelectID.</summary>
    Public Sub LoadListToCombo(ByVal oCombo As ComboBox, ByVal sSQL As String, ByVal sSelectID As String, ParamArray aValues() As String)
        ' The "no entry" item carries the id "0" and stays selected when no row matches sSelectID.
        oCombo.Items.Clear()
        oCombo.Items.Add(New MyListItemStringData(sResourceTextNoEntry, "0"))
        oCombo.SelectedIndex = 0
        Using con As New SqlConnection(strCurrentConn)
            Dim cmd As New SqlCommand(sSQL, con)
            ' @client_id is always added, so the query may filter by the current customer; the
            ' extra values become @p0, @p1 and so on in order.
            cmd.Parameters.AddWithValue("@client_id", sGlobalCustomerID)
            For i As Integer = 0 To aValues.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, aValues(i))
            Next
            con.Open()
            Dim rdr As SqlDataReader = cmd.ExecuteReader(CommandBehavior.CloseConnection)
            Do While rdr.Read()
                ' The query must return columns named itemtext and itemid; when several rows match
                ' sSelectID, the last one stays selected.
                Dim oItem As New MyListItemStringData(rdr("itemtext").ToString, rdr("itemid").ToString)
                oCombo.Items.Add(oItem)
                If oItem.ItemData = sSelectID Then oCombo.SelectedItem = oItem
            Loop
        End Using
    End Sub

    ''' <summary>The client's dogs of one gender ("1" Hündin, "2" Rüde) in a combo.</summary>
    Public Sub LoadDogsToCombo(ByVal oCombo As ComboBox, ByVal sGender As String, ByVal sSelectID As String)
        ' Deleted dogs are left out, and the names come sorted alphabetically.
        LoadListToCombo(oCombo, "SELECT dog_name AS itemtext, dog_id AS itemid FROM dogs WHERE client_id = @client_id AND gender = @p0 AND deleted = 0 ORDER BY dog_name", sSelectID, sGender)
    End Sub

    Public Function ComboID(ByVal oCombo As ComboBox) As String
        ' Returns the id of the selected item, "0" for the "no entry" item. It needs a selected
        ' item of type MyListItemStringData, as LoadListToCombo always leaves one.
        Return CType(oCombo.SelectedItem, MyListItemStringData).ItemData
    End Function

    ''' <summary>A date picker with a check box: unchecked means no date.</summary>
    Public Sub SetPickerDate(ByVal oPicker As DateTimePicker, ByVal oValue As Object)
        ' The check box is set before the value; a non-date value unchecks the picker and leaves
        ' its old Value in place.
        oPicker.Checked = IsDate(oValue)
        If IsDate(oValue) Then oPicker.Value = CDate(oValue)
    End Sub

    Public Function PickerDate(ByVal oPicker As DateTimePicker) As Object
        ' Only the date part is returned; an unchecked picker gives DBNull, ready for use as a
        ' parameter value.
        If oPicker.Checked Then Return oPicker.Value.Date
        Return DBNull.Value
    End Function

#End Region

#Region "Dog details (frmDogs and frmDogInfo have the same control names)"

    ''' <summary>
    ''' Shows one dog in the labels, pedigree labels and lists of a dog form: frmDogs or frmDogInfo.
    ''' Controls are found by name, so both forms are filled by the same lines.
    ''' </summary>
    Public Sub ShowDogDetailsInForm(ByVal oForm As Form, ByVal sDogID As String)
        ' Controls.Find searches nested containers too; taking element (0) throws when no control
        ' of that name exists on the form.
        Dim C = Function(sName As String) oForm.Controls.Find(sName, True)(0)
        Using con As New SqlConnection(strCurrentConn)
            Dim cmd As New SqlCommand("SELECT * FROM dogs WHERE dog_id = @id", con)
            cmd.Parameters.AddWithValue("@id", sDogID)
            con.Open()
            Dim rdr As SqlDataReader = cmd.ExecuteReader(CommandBehavior.CloseConnection)
            ' When no dog row exists, the sub returns before any control is touched, so the form
            ' keeps what it showed before.
            If Not rdr.Read() Then Exit Sub
            C("DogID").Text = sDogID
            C("DognameLabel").Text = rdr("dog_name").ToString
            C("NicknameLabel").Text = rdr("nickname").ToString
            C("GenderLabel").Text = If(rdr("gender").ToString = "2", "Rüde", "Hündin")
            C("KennungLabel").Text = rdr("identification3").ToString
            C("ChipLabel").Text = rdr("identification2").ToString
            C("DogID2Label").Text = rdr("id2").ToString
            C("SourceLabel").Text = rdr("source").ToString
            C("WebLinkLabel").Text = rdr("web1").ToString
            C("SourceLinkLabel").Text = rdr("web2").ToString
            C("DescriptionTextBox").Text = rdr("description").ToString
            C("txtNotes").Text = rdr("notes").ToString
            C("BreederLabel").Text = GetKennelNamebyID(rdr("kennel_id").ToString)
            C("StatusInfoLabel").Text = ShowDataRecordStatusInfo(rdr("created"), rdr("changed"), rdr("created_user").ToString, rdr("changed_user").ToString)
        End Using
        ' Runs after the reader's connection is closed, like every lookup below.
        C("DOBLabel").Text = GetDogDobAgeDod(sDogID)

        ' Father and mother, then their parents: the id goes into the label's Tag.
        Dim aLabels() As String = {"Father", "Mother", "FFather", "FMother", "MFather", "MMother", "FFFather", "FFMother", "FMFather", "FMMother", "MFFather", "MFMother", "MMFather", "MMMother"}
        ' The order matters: each label reads its child's id from the Tag of a label filled
        ' earlier in the list, so parents come before grandparents and great-grandparents.
        For Each sLabel As String In aLabels
            ' "FMFather" is the father of the dog in "FMotherLabel"; "Father" is the father of this dog.
            Dim sPrefix As String = sLabel.Substring(0, sLabel.Length - 6)
            ' The last letter of the path picks the child's label: "FM" ends in M, so the child id
            ' is read from "FMotherLabel"; "F" gives "FatherLabel", and an empty path uses this
            ' dog's own id.
            Dim sChildID As String = If(sPrefix = "", sDogID, CStr(C(sPrefix.Substring(0, sPrefix.Length - 1) & If(sPrefix.EndsWith("F"), "Father", "Mother") & "Label").Tag))
            Dim sParentID As String = ""
            ' A missing child ("" or "0") leaves the parent empty, so gaps carry on up the
            ' pedigree without lookups.
            If sChildID <> "" And sChildID <> "0" Then sParentID = GetDogParentID(sChildID, If(sLabel.EndsWith("Father"), "F", "M"))
            ' "0" is stored as "", so the Tag holds either a real id or "" for the next generation
            ' to test.
            If sParentID = "0" Then sParentID = ""
            C(sLabel & "Label").Tag = sParentID
            C(sLabel & "Label").Text = If(sParentID = "", "", GetDogName(sParentID, ""))
        Next

        ' Type "1" fills the owners grid and type "2" the holders grid.
        FillDogOwnerGrid(C("OwnerDataGridView"), "1", sDogID)
        FillDogOwnerGrid(C("HolderDataGridView"), "2", sDogID)
        FillDogPropertyGrid(C("DataGridViewDogProperties"), sDogID, "dogproperty", "0")
        FillDogPropertyGrid(C("DataGridViewDogHealth"), sDogID, "doghealth", "0")
        FillDogLittersGrid(C("DataGridViewLitters"), sDogID)
        FillDogDocumentsGrid(C("DataGridViewDocuments"), sDogID)
    End Sub

    ''' <summary>dogs_owners rows of one type ("1" owner, "2" holder): ID, name, from, until, notes, adress_id.</summary>
    Public Sub FillDogOwnerGrid(ByVal oGrid As DataGridView, ByVal sType As String, ByVal sDogID As String)
        ' Newest periods first; adress_id goes in the last cell.
        FillGrid(oGrid, "SELECT dogowner_id, adress_text, date_from, date_until, notes, adress_id FROM dogs_owners WHERE dog_id = @p0 AND type = @p1 ORDER BY date_from DESC",
                 Function(r) New Object() {r("dogowner_id").ToString, r("adress_text").ToString, DateText(r("date_from")), DateText(r("date_until")), r("notes").ToString, r("adress_id").ToString}, sDogID, sType)
    End Sub

    ''' <summary>Stud-book ids of a dog: ID, Land, Kennung, gültig ab.</summary>
    Public Sub FillDogStudbooksGrid(ByVal oGrid As DataGridView, ByVal sDogID As String)
        FillGrid(oGrid, "SELECT * FROM StudbookIdentifiers WHERE dog_id = @p0 ORDER BY valid_date DESC",
                 Function(r) New Object() {r("StudbookIdentifier_Id").ToString, r("country_code").ToString, r("studbook_code").ToString, DateText(r("valid_date"))}, sDogID)
    End Sub

    ''' <summary>Property or health values of a dog: ID, icon, Name, Wert, Datum, Erfasst von, Dokumente, Bemerkungen.</summary>
    Public Sub FillDogPropertyGrid(ByVal oGrid As DataGridView, ByVal sDogID As String, ByVal sType As String, ByVal sSelectID As String)
        ' Values are grouped by the property's itemorder and, within a property, sorted newest
        ' measurement first; blank_16 fills the icon column.
        FillGrid(oGrid, "SELECT propertiesvalues.*, properties.* FROM propertiesvalues INNER JOIN properties ON properties.property_id = propertiesvalues.property_id WHERE propertiesvalues.object_id = @p0 AND propertiesvalues.object_type = @p1 ORDER BY properties.itemorder, measure_date DESC",
                 Function(r) New Object() {r("propertyvalues_id").ToString, My.Resources.blank_16, r("property_name").ToString, GetPropertyValueText(r),
                                           DateText(r("measure_date")), r("measure_name").ToString, r("measure_weblink").ToString, r("measure_notes").ToString}, sDogID, sType)
        ' Reselects the row given by sSelectID after the grid has been refilled.
        SelectListItem(oGrid, sSelectID)
    End Sub

    ''' <summary>The offspring of a dog: ID, gender icon, Name, Rufname, Geschlecht, Wurfdatum, Kennung, Wurf.</summary>
    Public Sub FillDogLittersGrid(ByVal oGrid As DataGridView, ByVal sDogID As String)
        ' The single @p0 parameter matches the dog as father or mother. A throw_id of one
        ' character or less, such as "0", shows no litter name.
        FillGrid(oGrid, "SELECT * FROM dogs WHERE (dogfather_id = @p0 OR dogmother_id = @p0) AND deleted = 0 ORDER BY dob DESC",
                 Function(r) New Object() {r("dog_id").ToString, My.Resources.blank_16, r("dog_name").ToString, r("nickname").ToString,
                                           If(r("gender").ToString = "2", "Rüde", "Hündin"), DateText(r("dob")), r("identification3").ToString, If(r("throw_id").ToString.Length > 1, GetThrowName(r("throw_id").ToString), "")}, sDogID)
    End Sub

    ''' <summary>Documents of a dog: ID, Titel, Dateiname, Datum, Grösse.</summary>
    Public Sub FillDogDocumentsGrid(ByVal oGrid As DataGridView, ByVal sDogID As String)
        ' The size comes from the stored bytes: 2048 bytes gives "2.0 KB", and a row without byte
        ' data shows "0.0 KB".
        FillGrid(oGrid, "SELECT system_documents.* FROM system_documents INNER JOIN system_objectsreferences ON system_objectsreferences.reference_id = system_documents.document_id WHERE object_id = @p0 AND object_type = 'dog' ORDER BY filename",
                 Function(r) New Object() {r("document_id").ToString, r("title").ToString, r("filename").ToString, DateText(r("changed")),
                                           Format(If(TypeOf r("filedata") Is Byte(), CType(r("filedata"), Byte()).Length, 0) / 1024, "0.0") & " KB"}, sDogID)
    End Sub

    Public Function DateText(ByVal oValue As Object) As String
        ' Short date format of the current culture; a DBNull or other non-date gives "".
        Return If(IsDate(oValue), Format(oValue, "d"), "")
    End Function

    Private Sub FillGrid(ByVal oGrid As DataGridView, ByVal sSQL As String, ByVal oRow As Func(Of SqlDataReader, Object()), ParamArray aValues() As String)
        ' The grid is cleared first, so a failed query leaves it empty or partly filled rather
        ' than showing stale rows.
        oGrid.Rows.Clear()
        Try
            Using con As New SqlConnection(strCurrentConn)
                Dim cmd As New SqlCommand(sSQL, con)
                For i As Integer = 0 To aValues.Length - 1
                    cmd.Parameters.AddWithValue("@p" & i, If(aValues(i), ""))
                Next
                con.Open()
                Dim rdr As SqlDataReader = cmd.ExecuteReader(CommandBehavior.CloseConnection)
                Do While rdr.Read()
                    Dim aRow() As Object = oRow(rdr)
                    ' The row array is fitted to the grid's column count: 6 values in 8 columns
                    ' get two empty cells, and 8 values in 6 columns lose the last two.
                    ReDim Preserve aRow(oGrid.Columns.Count - 1)
                    oGrid.Rows.Add(aRow)
                Loop
            End Using
        Catch ex As Exception
            ' Errors are reported through GeneralErrorHandling and not rethrown, so the form keeps
            ' going with whatever rows were added.
            GeneralErrorHandling(ex)
        End Try
    End Sub

#End Region

    ''' <summary>Runs sSQL with the values as @p0, @p1, ...; the connection closes when the rows are read.</summary>
    Public Function OpenReader(ByVal sSQL As String, ParamArray aValues() As Object) As SqlClient.SqlDataReader
        ' The connection is not closed here; CloseConnection ties it to the returned reader, so
        ' the caller must close or dispose the reader.
        Dim con As New SqlClient.SqlConnection
        Dim cmd As New SqlClient.SqlCommand
        con.ConnectionString = strCurrentConn
        cmd.Connection = con
        cmd.CommandText = sSQL
        For i As Integer = 0 To aValues.Length - 1
            ' The values are passed as given, without turning Nothing into "".
            cmd.Parameters.AddWithValue("@p" & i, aValues(i))
        Next
        con.Open()
        Return cmd.ExecuteReader(CommandBehavior.CloseConnection)
    End Function

    ''' <summary>"Geworfen: 2/1": males/females of a litter; the windows leave room for a short text only.</summary>
    Public Function PuppiesCountText(ByVal sTitle As String, ByVal oMale As Object, ByVal oFemale As Object) As String
        ' Val reads the leading number and gives 0 for empty or non-numeric text, so a DBNull
        ' count shows 0: "Geworfen", 2 and 1 give "Geworfen: 2/1".
        Return sTitle & ": " & Val(oMale.ToString) & "/" & Val(oFemale.ToString)
    End Function

End Module
