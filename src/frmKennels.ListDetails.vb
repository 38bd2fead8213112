Partial Public Class frmKennels
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the kennel list of the client. Filter words as in the dogs list: "L-A-S-T" = the
    ''' last changed first (iMaxRows newest, 50 when 0), "" = all by name, one letter = names
    ''' starting with it, other text = search in name, breeder, address text and id2. s2 has no
    ''' meaning the code recovers and is not used. sSelectID "0" selects nothing.
    ''' </summary>
    Public Sub FillBreeders(ByVal sFilter As String, ByVal s2 As String, ByVal iMaxRows As Integer, ByVal sSelectID As String)

        ' With these defaults, an empty filter lists every kennel of the customer by name, with no
        ' TOP unless iMaxRows is positive.
        Dim sWhere As String = ""
        Dim sOrder As String = " ORDER BY kennel_name"
        Dim sTopRows As String = ""

        ' "L-A-S-T" is checked first, so it never counts as search text.
        If sFilter = "L-A-S-T" Then
            sOrder = " ORDER BY changed DESC"
            If iMaxRows = 0 Then iMaxRows = 50
        ElseIf Len(sFilter) = 1 Then
            sWhere = " AND kennel_name LIKE @filter"
        ElseIf sFilter <> "" Then
            sWhere = " AND (kennel_name LIKE @filter OR breeder_name LIKE @filter OR adress_text LIKE @filter OR id2 LIKE @filter)"
        End If
        ' iMaxRows is an Integer, so only digits go into the SQL text, and zero or a negative
        ' value adds no TOP. Example: "L-A-S-T" with 0 gives "SELECT TOP 50 * FROM kennels WHERE
        ' client_id = @client_id ORDER BY changed DESC".
        If iMaxRows > 0 Then sTopRows = "TOP " & iMaxRows.ToString & " "

        Me.Cursor = Cursors.WaitCursor
        ' The grid is emptied before the query, so after a failed query it stays empty.
        DataGridView1.Rows.Clear()

        Try
            Using oSQLCon As New SqlClient.SqlConnection With {.ConnectionString = strCurrentConn}
                Dim oSQLCom As New SqlClient.SqlCommand With {.Connection = oSQLCon, .CommandText = "SELECT " & sTopRows & "* FROM kennels WHERE client_id = @client_id" & sWhere & sOrder}
                oSQLCom.Parameters.AddWithValue("@client_id", If(sGlobalCustomerID, ""))
                ' @filter is always added, even when sWhere does not use it, and SQL Server
                ' ignores a parameter the text does not name. Example: "a" becomes "a%" (names
                ' starting with a), and "mill" becomes "%mill%".
                oSQLCom.Parameters.AddWithValue("@filter", If(Len(sFilter) = 1, sFilter & "%", "%" & sFilter & "%"))
                oSQLCon.Open()
                Dim oSQLRD As SqlClient.SqlDataReader = oSQLCom.ExecuteReader()
                Do While oSQLRD.Read()
                    ' Column 0 must hold kennel_id, since SelectionChanged, SelectListItem and the
                    ' handlers read the id from there.
                    DataGridView1.Rows.Add(oSQLRD("kennel_id").ToString,
                                           If(oSQLRD("isactive").ToString = "1", My.Resources.Ok_16, My.Resources.Toggle_Off_16),
                                           If(oSQLRD("external").ToString = "1", My.Resources.Worldwide_Location_16, My.Resources.blank_16),
                                           If(oSQLRD("visible").ToString = "1", My.Resources.Domain_16, My.Resources.DomainNo_16),
                                           oSQLRD("kennel_name").ToString, oSQLRD("breeder_name").ToString, oSQLRD("adress_text").ToString,
                                           oSQLRD("phone1").ToString, oSQLRD("email1").ToString, oSQLRD("email2").ToString, oSQLRD("web").ToString)
                Loop
            End Using
        Catch ex As Exception
            ' After an error the code goes on, so the cursor is reset and the count label shows
            ' whatever rows were added.
            GeneralErrorHandling(ex, "kennel", "list")
        End Try

        Me.Cursor = Cursors.Default

        ' The count reads "shown/total" plus a word. For example, 12 of 80 kennels give "12/80 "
        ' followed by the plural text, and exactly one row uses the singular text.
        CountToolStripLabel.Text = DataGridView1.RowCount & "/" & GetKennelsCountbyClientID(sGlobalCustomerID) & " " &
                                   If(DataGridView1.RowCount = 1, sResourceTextCount1, sResourceTextCountMore)

        ' "0" means that no row is selected programmatically.
        If sSelectID <> "0" Then SelectListItem(DataGridView1, sSelectID)
        ' This is called directly so the details always match the final selection, even if the
        ' event fired only while rows were still empty.
        DataGridView1_SelectionChanged(DataGridView1, EventArgs.Empty)

    End Sub

    ''' <summary>
    ''' Empties every detail label, picture and grid; KennelID becomes "" so the handlers act on no
    ''' kennel.
    ''' </summary>
    Public Sub ClearDetails()

        ' KennelID is cleared with the labels, and the add and edit handlers exit when it is "".
        For Each oLabel As Label In {KennelLabel, BreederLabel, AdressLabel, Phone1Label, Phone2Label, Email1Label, Email2Label,
                                     WebLinkLabel, Award1Label, Award2Label, Award3Label, KennelID, ID2Label, StatusInfoLabel}
            oLabel.Text = ""
        Next
        DescriptionTextBox.Text = ""
        NotesTextbox.Text = ""
        For Each oGrid As DataGridView In {DataGridViewProperties, ThrowsDataGridView, ControlsDataGridView, FormationsDataGridView,
                                           DataGridViewDocuments, CommentsDataGridView}
            oGrid.Rows.Clear()
        Next
        ' The comments grid stays hidden until CommentsUpdate fills it and shows it again.
        CommentsDataGridView.Visible = False
        ' PictureBoxMain and the two indicator boxes 7 and 8 are hidden here as well.
        ' ShowKennelDetails shows them again when it has something for them.
        For Each oBox As PictureBox In {PictureBoxMain, PictureBox1, PictureBox2, PictureBox3, PictureBox4, PictureBox5, PictureBox6, PictureBox7, PictureBox8}
            oBox.Visible = False
            oBox.Tag = ""
        Next
        HScrollBarPictures.Visible = False

    End Sub

    ''' <summary>
    ''' Also runs while a row is being added and has no values yet (Mono); FillBreeders calls it once more.
    ''' </summary>
    Private Sub DataGridView1_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridView1.SelectionChanged

        ' The Cells(0).Value check skips a row that is still being added and has no values yet.
        ' With no selection, or with such an empty row, the details are cleared.
        If DataGridView1.SelectedRows.Count > 0 AndAlso DataGridView1.SelectedRows(0).Cells(0).Value IsNot Nothing Then
            ShowKennelDetails(DataGridView1.SelectedRows(0).Cells(0).Value.ToString)
        Else
            ClearDetails()
        End If

    End Sub

    ''' <summary>
    ''' Shows the kennel in every detail tab.
    ''' </summary>
    Public Sub ShowKennelDetails(ByVal sID As String)

        ' Clearing first means fields and grids that the queries below leave unfilled cannot keep
        ' showing the previous kennel.
        ClearDetails()
        ' The id is set before the queries and stays set even when no kennels row is found. The
        ' handlers use it as the current kennel.
        KennelID.Text = sID

        Try
            Using oSQLCon As New SqlClient.SqlConnection With {.ConnectionString = strCurrentConn}
                Dim oSQLCom As New SqlClient.SqlCommand With {.Connection = oSQLCon, .CommandText = "SELECT * FROM kennels WHERE kennel_id = @id"}
                oSQLCom.Parameters.AddWithValue("@id", sID)
                oSQLCon.Open()
                Dim oSQLRD As SqlClient.SqlDataReader = oSQLCom.ExecuteReader()
                Do While oSQLRD.Read()
                    KennelLabel.Text = oSQLRD("kennel_name").ToString
                    BreederLabel.Text = oSQLRD("breeder_name").ToString
                    AdressLabel.Text = oSQLRD("adress_text").ToString
                    Phone1Label.Text = oSQLRD("phone1").ToString
                    Phone2Label.Text = oSQLRD("phone2").ToString
                    Email1Label.Text = oSQLRD("email1").ToString
                    Email2Label.Text = oSQLRD("email2").ToString
                    WebLinkLabel.Text = oSQLRD("web").ToString
                    Award1Label.Text = oSQLRD("award1").ToString
                    ID2Label.Text = oSQLRD("id2").ToString
                    DescriptionTextBox.Text = oSQLRD("description").ToString
                    NotesTextbox.Text = oSQLRD("notes").ToString
                    StatusInfoLabel.Text = ShowDataRecordStatusInfo(oSQLRD("created"), oSQLRD("changed"), oSQLRD("created_user").ToString, oSQLRD("changed_user").ToString)
                    ' Boxes 8 and 7 act as a visible / not visible pair, and after a row is read
                    ' exactly one of them shows.
                    PictureBox8.Visible = (oSQLRD("visible").ToString = "1")
                    PictureBox7.Visible = Not PictureBox8.Visible
                Loop
            End Using

            ' The detail lists load one after another inside the same Try. An exception in one
            ' skips all the later ones. For example, a failure in FillKennelThrows leaves
            ' controls, formations, images and comments empty.
            ShowKennelPicture(sID)
            FillKennelProperties(sID)
            FillKennelThrows(sID)
            FillKennelControls(sID)
            FillKennelFormations(sID)
            ShowKennelImages(sID, 1)
            ' "kennel" arrives in ReadRows as @type. At most the 50 newest comments are shown.
            CommentsUpdate("kennel", sID, "", 50)
        Catch ex As Exception
            GeneralErrorHandling(ex, "kennel", sID)
        End Try

    End Sub

    Private Sub ShowKennelPicture(ByVal sID As String)

        Dim oData As Object = GetKennelPicture(sID)
        ' DBNull.Value.ToString() is "", so a missing picture hides the box. Any other value is
        ' read as a byte array of image data.
        PictureBoxMain.Visible = (oData.ToString <> "")
        PictureBoxMain.Image = If(oData.ToString <> "", Image.FromStream(New System.IO.MemoryStream(CType(oData, Byte()))), Nothing)

    End Sub

    ''' <summary>
    ''' Runs sSQL with @id = sID and @client_id, and hands each row to oAddRow.
    ''' </summary>
    Private Sub ReadRows(ByVal sSQL As String, ByVal sID As String, ByVal oAddRow As Action(Of SqlClient.SqlDataReader), Optional ByVal sType As String = "")

        ' Each call opens its own connection. All three parameters are always added, and the SQL
        ' of the caller uses only the ones it needs. Each row is handed to oAddRow while the
        ' reader is still open.
        Using oSQLCon As New SqlClient.SqlConnection With {.ConnectionString = strCurrentConn}
            Dim oSQLCom As New SqlClient.SqlCommand With {.Connection = oSQLCon, .CommandText = sSQL}
            ' If() turns Nothing into "", so every parameter has a value to send.
            oSQLCom.Parameters.AddWithValue("@id", If(sID, ""))
            oSQLCom.Parameters.AddWithValue("@client_id", If(sGlobalCustomerID, ""))
            oSQLCom.Parameters.AddWithValue("@type", If(sType, ""))
            oSQLCon.Open()
            Dim oSQLRD As SqlClient.SqlDataReader = oSQLCom.ExecuteReader()
            Do While oSQLRD.Read()
                oAddRow(oSQLRD)
            Loop
        End Using

    End Sub

    ''' <summary>
    ''' Properties of object type "kennelproperty", with the value text of the dogs' lists.
    ''' </summary>
    Private Sub FillKennelProperties(ByVal sID As String)

        ' Rows are sorted by the property's itemorder and then newest measurement first, so
        ' repeated measurements of one property appear together. Column 0 holds the value id used
        ' by edit and delete, and column 2 holds the name shown in the delete prompt.
        DataGridViewProperties.Rows.Clear()
        ReadRows("SELECT propertiesvalues.*, properties.* FROM propertiesvalues INNER JOIN properties ON properties.property_id = propertiesvalues.property_id " &
                 "WHERE propertiesvalues.object_id = @id AND propertiesvalues.object_type = 'kennelproperty' AND propertiesvalues.client_id = @client_id " &
                 "ORDER BY properties.itemorder, measure_date DESC", sID,
                 Sub(r) DataGridViewProperties.Rows.Add(r("propertyvalues_id").ToString, My.Resources.blank_16, r("property_name").ToString,
                                                        GetPropertyValueText(r), DateText(r("measure_date")), r("measure_name").ToString, "",
                                                        r("measure_notes").ToString))

    End Sub

    Private Sub FillKennelThrows(ByVal sID As String)

        ThrowsDataGridView.Rows.Clear()
        ReadRows("SELECT * FROM throws WHERE kennel_id = @id AND client_id = @client_id ORDER BY thrown_date DESC", sID,
                 Sub(r)
                     ' The fifth text column combines the living counts. For example, 3 males and
                     ' 2 females give "<male short>: 3, <female short>: 2". Column 0 holds
                     ' throw_id, which the litters switch passes on.
                     ThrowsDataGridView.Rows.Add(r("throw_id").ToString,
                                                 If(r("external").ToString = "1", My.Resources.Worldwide_Location_16, My.Resources.blank_16),
                                                 r("throw_name").ToString, GetThrowStatusbyStatusID(r("status"), "", ""), DateText(r("thrown_date")),
                                                 sResourceTextDogMaleShort & ": " & r("thrown_male_alive").ToString & ", " &
                                                 sResourceTextDogFemaleShort & ": " & r("thrown_female_alive").ToString,
                                                 r("maledog_name").ToString, r("femaledog_name").ToString)
                 End Sub)

    End Sub

    Private Sub FillKennelControls(ByVal sID As String)

        ControlsDataGridView.Rows.Clear()
        ' Controls are listed newest first. Column 0 holds control_id, which the breed-controls
        ' switch passes on.
        ReadRows("SELECT * FROM breedcontrols WHERE kennel_id = @id AND client_id = @client_id ORDER BY control_date DESC", sID,
                 Sub(r) ControlsDataGridView.Rows.Add(r("control_id").ToString, r("control_name").ToString, DateText(r("control_date")),
                                                      r("throw_name").ToString, r("description").ToString))

    End Sub

    Private Sub FillKennelFormations(ByVal sID As String)

        FormationsDataGridView.Rows.Clear()
        ' Formations are found by kennel_id, which is why AddFormation is given the kennel's id.
        ' Column 0 holds formation_id, and column 4 holds event_name, which the delete prompt
        ' shows.
        ReadRows("SELECT * FROM persons_formations WHERE kennel_id = @id AND client_id = @client_id ORDER BY event_startdate DESC", sID,
                 Sub(r) FormationsDataGridView.Rows.Add(r("formation_id").ToString,
                                                        If(r("visible").ToString = "1", My.Resources.Domain_16, My.Resources.DomainNo_16),
                                                        DateText(r("event_startdate")), r("person_name").ToString, r("event_name").ToString,
                                                        r("event_location").ToString, r("instructor_name").ToString, r("notes").ToString))

    End Sub

    ''' <summary>
    ''' The kennel's pictures, six from iStartPosition on (as ShowDogImages in frmDogs); the Tag of
    ''' each box and of its two menu items holds the picture id.
    ''' </summary>
    Private Sub ShowKennelImages(ByVal sID As String, Optional ByVal iStartPosition As Integer = 1)

        Dim aBoxes() As PictureBox = {PictureBox1, PictureBox2, PictureBox3, PictureBox4, PictureBox5, PictureBox6}
        Dim aDelete() As ToolStripMenuItem = {DogPictureDeleteToolStripMenuItem1, DogPictureDeleteToolStripMenuItem2, DogPictureDeleteToolStripMenuItem3,
                                              DogPictureDeleteToolStripMenuItem4, DogPictureDeleteToolStripMenuItem5, DogPictureDeleteToolStripMenuItem6}
        Dim aSetMain() As ToolStripMenuItem = {DogPictureSetMainBenutzenToolStripMenuItem1, DogPictureSetMainBenutzenToolStripMenuItem2,
                                               DogPictureSetMainBenutzenToolStripMenuItem3, DogPictureSetMainBenutzenToolStripMenuItem4,
                                               DogPictureSetMainBenutzenToolStripMenuItem5, DogPictureSetMainBenutzenToolStripMenuItem6}
        Dim iCount As Integer = 0
        Dim iSlot As Integer = 0

        ' All six boxes are hidden first, so slots left unfilled near the end of the list, or by a
        ' kennel with few pictures, stay hidden.
        For i As Integer = 0 To 5
            aBoxes(i).Visible = False
            aBoxes(i).Tag = ""
        Next

        ' Pictures are numbered from 1 in the order of newest changed first.
        ReadRows("SELECT system_pictures.* FROM system_pictures INNER JOIN system_objectsreferences ON system_objectsreferences.reference_id = " &
                 "system_pictures.picture_id WHERE object_id = @id AND reference_type = 'picture' ORDER BY changed DESC", sID,
                 Sub(r)
                     ' Every row is counted, including rows without filedata. A row with no
                     ' filedata takes a position but fills no slot.
                     iCount += 1
                     ' Example: iStartPosition 3 with 10 pictures skips rows 1 and 2, fills slots
                     ' 0 to 5 from rows 3 to 8, and only counts rows 9 and 10, so iCount ends at
                     ' 10.
                     If iCount >= iStartPosition And iSlot < 6 And r("filedata").ToString <> "" Then
                         aBoxes(iSlot).Image = Image.FromStream(New System.IO.MemoryStream(CType(r("filedata"), Byte())))
                         aBoxes(iSlot).Tag = r("picture_id").ToString
                         ' The two menu items of a slot copy the box's picture id, so delete and
                         ' set-main act on the picture shown in that box.
                         aDelete(iSlot).Tag = aBoxes(iSlot).Tag
                         aSetMain(iSlot).Tag = aBoxes(iSlot).Tag
                         aBoxes(iSlot).Visible = True
                         iSlot += 1
                     End If
                 End Sub)

        ' More than six pictures show the scrollbar. Maximum iCount - 5 is the start position
        ' whose six pictures end at the last one. For example, 10 pictures give the range 1 to 5,
        ' and start 5 shows pictures 5 to 10.
        HScrollBarPictures.Visible = (iCount > 6)
        If iCount > 6 Then
            HScrollBarPictures.Minimum = 1
            HScrollBarPictures.Maximum = iCount - 5
        End If

    End Sub

    ''' <summary>
    ''' The newest iMaxItems comments of the object, two grid rows each (as in frmDogs).
    ''' </summary>
    Public Sub CommentsUpdate(sObjectTypeFilter As String, sObjectIDFilter As String, Optional sObjectNameFilter As String = "", Optional iMaxItems As Integer = 50)

        CommentsDataGridView.Rows.Clear()
        ' iMaxItems is an Integer, so only digits go into TOP. The type filter is passed to
        ' ReadRows as @type.
        ReadRows("SELECT TOP " & iMaxItems.ToString & " * FROM [messages] WHERE object_type = @type AND object_id = @id AND client_id = @client_id " &
                 "ORDER BY [created_date] DESC", sObjectIDFilter,
                 Sub(r)
                     ' Each comment gives two rows. The header row shows the account name, looked
                     ' up from created_account when account_name is empty, followed by the created
                     ' date in format "u", for example "2020-01-31 14:05:00Z".
                     Dim sAccount As String = r("account_name").ToString
                     If sAccount = "" Then sAccount = GetAccountName(r("created_account").ToString)
                     CommentsDataGridView.Rows.Add(r("message_id").ToString, r("created_account").ToString, My.Resources.User_16,
                                                   sAccount & ": " & Format(r("created_date"), "u"))
                     ' The text row leaves the account column empty. Both rows carry message_id.
                     CommentsDataGridView.Rows.Add(r("message_id").ToString, "", My.Resources.blank_16, r("message_text").ToString)
                 End Sub, sObjectTypeFilter)
        ' The rows are resized so that multi-line comment texts fit, and then the grid that
        ' ClearDetails hid is shown again.
        CommentsDataGridView.AutoResizeRows()
        CommentsDataGridView.Visible = True

    End Sub

    Private Sub AddCommentButton_Click(sender As Object, e As EventArgs) Handles AddCommentButton.Click

        Dim oForm As New frmCommentEdit
        Dim iNewID As String

        ' The message row is created before the editor opens, and "" means it was not created. The
        ' list is then reloaded whatever the dialog returned, with sDocumentObjectType1 as the
        ' type.
        iNewID = AddMessage(sGlobalCustomerID, sGlobalAccountID, sDocumentObjectType1, KennelID.Text, "")

        If iNewID <> "" Then
            oForm.lblID.Text = iNewID
            oForm.ShowDialog()
            CommentsUpdate(sDocumentObjectType1, KennelID.Text, "", 50)
        End If

    End Sub

    Private Sub KommentarHinzufügenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KommentarHinzufügenToolStripMenuItem.Click
        ' The menu item reuses the button's handler, so both run the same steps.
        AddCommentButton.PerformClick()
    End Sub

    ''' <summary>
    ''' A new picture becomes the kennel's main picture (as DogPictureAdd in frmDogs).
    ''' </summary>
    Private Sub AddNewPictureBox_Click(sender As Object, e As EventArgs) Handles AddNewPictureBox.Click

        Dim sID As String = KennelID.Text
        ' An empty KennelID means that no kennel is shown.
        If sID = "" Then Exit Sub

        Me.Cursor = Cursors.WaitCursor
        Try
            ' Only after a successful add does the picture that PublicGetPictureIDFromObject
            ' returns become the main picture. After that, the main picture and the thumbnails
            ' from position 1 are reloaded, and the edit is logged.
            If PublicAddPictureToDatabase(sID, sDocumentObjectType1, sGlobalCustomerID) = True Then
                If PublicCountPictureFromObject(sID, sGlobalCustomerID) > 0 Then
                    Dim sPictureID As String = PublicGetPictureIDFromObject(sID, sGlobalCustomerID)
                    If sPictureID <> "" Then SetKennelMainPicture(sID, sPictureID)
                End If
                ShowKennelPicture(sID)
                ShowKennelImages(sID, 1)
                CreateNewLogEntry(sDocumentObjectType1, sID, "edit", sGlobalAccountID, sGlobalCustomerID, "", "", False)
            End If
        Catch ex As Exception
            GeneralErrorHandling(ex, "n/a", "n/a", True)
        End Try
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub KennelPictureDelete(sender As Object, e As EventArgs) _
        Handles DogPictureDeleteToolStripMenuItem1.Click, DogPictureDeleteToolStripMenuItem2.Click, DogPictureDeleteToolStripMenuItem3.Click,
                DogPictureDeleteToolStripMenuItem4.Click, DogPictureDeleteToolStripMenuItem5.Click, DogPictureDeleteToolStripMenuItem6.Click

        ' sender is late bound. A menu item whose Tag is Nothing or "" belongs to a slot that
        ' never held a picture, so nothing happens.
        If sender.Tag Is Nothing OrElse sender.Tag.ToString = "" Then Exit Sub

        Me.Cursor = Cursors.WaitCursor
        Try
            If PublicDeletePictureToDatabase(sender.Tag.ToString, sGlobalCustomerID) = True Then
                ' After a delete the thumbnails are reloaded from position 1, which also
                ' recomputes the scrollbar range.
                ShowKennelImages(KennelID.Text, 1)
                CreateNewLogEntry(sDocumentObjectType1, KennelID.Text, "edit", sGlobalAccountID, sGlobalCustomerID, "", "", False)
            End If
        Catch ex As Exception
            GeneralErrorHandling(ex, "n/a", "n/a", True)
        End Try
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub KennelPictureSetMain(sender As Object, e As EventArgs) _
        Handles DogPictureSetMainBenutzenToolStripMenuItem1.Click, DogPictureSetMainBenutzenToolStripMenuItem2.Click,
                DogPictureSetMainBenutzenToolStripMenuItem3.Click, DogPictureSetMainBenutzenToolStripMenuItem4.Click,
                DogPictureSetMainBenutzenToolStripMenuItem5.Click, DogPictureSetMainBenutzenToolStripMenuItem6.Click

        ' The Tag of the clicked item holds the picture id. Only the main picture is reloaded, and
        ' the thumbnails stay as they are.
        SetKennelMainPicture(KennelID.Text, sender.Tag)
        ShowKennelPicture(KennelID.Text)

    End Sub

    Private Sub HScrollBarPictures_ValueChanged(sender As Object, e As EventArgs) Handles HScrollBarPictures.ValueChanged
        ' The scrollbar value is used directly as the 1-based start position.
        ShowKennelImages(KennelID.Text, HScrollBarPictures.Value)
    End Sub

    Private Sub DataGridViewProperties_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridViewProperties.CellDoubleClick
        ' Double-clicking goes through the menu item, so the same selection check applies.
        PropertyEditToolStripMenuItem.PerformClick()
    End Sub

    Private Sub PropertyEditToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PropertyEditToolStripMenuItem.Click

        ' With no selected row there is nothing to edit.
        If DataGridViewProperties.SelectedRows.Count = 0 Then Exit Sub
        Dim oForm As New frmPropertyValueEdit
        oForm.lblID.Text = DataGridViewProperties.SelectedRows(0).Cells(0).Value.ToString
        oForm.ShowDialog()
        ' The grid is refilled and the edited value reselected by its id, whatever the dialog
        ' returned.
        FillKennelProperties(KennelID.Text)
        SelectListItem(DataGridViewProperties, oForm.lblID.Text)

    End Sub

    Private Sub PropertyDeleteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PropertyDeleteToolStripMenuItem.Click

        If DataGridViewProperties.SelectedRows.Count = 0 Then Exit Sub
        Dim oRow As DataGridViewRow = DataGridViewProperties.SelectedRows(0)

        ' The prompt names the property from column 2. The value is deleted only on Yes.
        If MessageBox.Show(sResourceTextDeleteEntry & ": " & oRow.Cells(2).Value & "?", AppName, MessageBoxButtons.YesNo) = DialogResult.Yes Then
            DeletePropertyValue(oRow.Cells(0).Value.ToString)
            FillKennelProperties(KennelID.Text)
        End If

    End Sub

    Private Sub AddFormationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AddFormationToolStripMenuItem.Click

        If KennelID.Text = "" Then Exit Sub
        ' AddFormation gets the customer, "" and the kennel's id. The new id is then selected, and
        ' the edit item opens the editor on it. If the editor is cancelled, the new row stays.
        Dim sNewID As String = AddFormation(sGlobalCustomerID, "", KennelID.Text)
        FillKennelFormations(KennelID.Text)
        SelectListItem(FormationsDataGridView, sNewID)
        EditFormationToolStripMenuItem.PerformClick()

    End Sub

    Private Sub EditFormationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EditFormationToolStripMenuItem.Click

        If FormationsDataGridView.SelectedRows.Count = 0 Then Exit Sub
        Dim oForm As New frmFormationEdit
        oForm.lblID.Text = FormationsDataGridView.SelectedRows(0).Cells(0).Value.ToString
        ' Only OK refills the grid and reselects the formation.
        If oForm.ShowDialog() = DialogResult.OK Then
            FillKennelFormations(KennelID.Text)
            SelectListItem(FormationsDataGridView, oForm.lblID.Text)
        End If

    End Sub

    Private Sub DeleteFormationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteFormationToolStripMenuItem.Click

        If FormationsDataGridView.SelectedRows.Count = 0 Then Exit Sub
        Dim oRow As DataGridViewRow = FormationsDataGridView.SelectedRows(0)

        ' The prompt shows event_name from column 4. The formation is deleted only on Yes.
        If MessageBox.Show(sResourceTextDeleteEntry & ": " & oRow.Cells(4).Value & "?", AppName, MessageBoxButtons.YesNo) = DialogResult.Yes Then
            DeleteFormation(oRow.Cells(0).Value.ToString, sGlobalCustomerID)
            FillKennelFormations(KennelID.Text)
        End If

    End Sub

    ''' <summary>
    ''' ExportKennelsToCSV takes the file name as Para1 and the folder as Para2.
    ''' </summary>
    Private Sub Export2CSVToolstripButton_Click(sender As Object, e As EventArgs) Handles Export2CSVToolstripButton.Click

        Dim oDialog As New SaveFileDialog With {.Filter = "CSV (*.csv)|*.csv", .FileName = "Zuchtstaetten.csv"}

        If oDialog.ShowDialog() = DialogResult.OK Then
            Me.Cursor = Cursors.WaitCursor
            ' For example, a chosen path of C:\x\Zuchtstaetten.csv gives "Zuchtstaetten.csv" and
            ' "C:\x". The two "" arguments come before the file name.
            ExportKennelsToCSV(sGlobalCustomerID, "", "", System.IO.Path.GetFileName(oDialog.FileName), System.IO.Path.GetDirectoryName(oDialog.FileName))
            Me.Cursor = Cursors.Default
        End If

    End Sub

    ''' <summary>
    ''' Shows the litters window and refills it with the chosen litter selected.
    ''' </summary>
    Private Sub WechselnZuWürfeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles WechselnZuWürfeToolStripMenuItem.Click

        If ThrowsDataGridView.SelectedRows.Count = 0 Then Exit Sub
        ' The litters window is shown first, and then refilled with the throw id from column 0.
        My.Forms.frmMain.ShowWorkspace(My.Forms.frmThrows)
        My.Forms.frmThrows.FillThrows(ThrowsDataGridView.SelectedRows(0).Cells(0).Value.ToString)

    End Sub

    Private Sub WechselnZuKontrollenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles WechselnZuKontrollenToolStripMenuItem.Click

        If ControlsDataGridView.SelectedRows.Count = 0 Then Exit Sub
        ' As with litters, the window is shown first and then refilled with the control id from
        ' column 0.
        My.Forms.frmMain.ShowWorkspace(My.Forms.frmBreedControls)
        My.Forms.frmBreedControls.FillBreedControls(ControlsDataGridView.SelectedRows(0).Cells(0).Value.ToString)

    End Sub

    Private Sub EditSelectedToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EditSelectedToolStripMenuItem.Click

        If KennelID.Text = "" Then Exit Sub
        Dim oForm As New frmKennelsEdit
        Dim sID As String = KennelID.Text
        oForm.lblID.Text = sID
        If oForm.ShowDialog() = DialogResult.OK Then
            ' After OK, the kennel is indexed again under its current name. The list then shows
            ' the last changed kennels, which are the newest 50, and selects this kennel if it is
            ' among them.
            AddObject2Indexer(sGlobalCustomerID, sGlobalAccountName, sDocumentObjectType1, sID, GetKennelNamebyID(sID))
            FillBreeders("L-A-S-T", "0", 0, sID)
        End If

    End Sub

    Private Sub LastChangesToolStripButton_Click(sender As Object, e As EventArgs) Handles LastChangesToolStripButton.Click
        ' "0" selects no row.
        FillBreeders("L-A-S-T", "0", 0, "0")
    End Sub

    Private Sub ShowAllToolStripButton_Click(sender As Object, e As EventArgs) Handles ShowAllToolStripButton.Click, SearchClearToolStripButton.Click
        ' Clearing the text box keeps the search field in step with the full list.
        SearchTextToolStripTextBox.Text = ""
        FillBreeders("", "0", 0, "0")
    End Sub

    Private Sub SearchToolStripButton_Click(sender As Object, e As EventArgs) Handles SearchToolStripButton.Click
        ' The typed text is the filter. One character gives a prefix search, and "L-A-S-T" acts
        ' like the last-changes button.
        FillBreeders(SearchTextToolStripTextBox.Text, "0", 0, "0")
    End Sub

    Private Sub SearchTextToolStripTextBox_KeyDown(sender As Object, e As KeyEventArgs) Handles SearchTextToolStripTextBox.KeyDown
        ' Pressing Enter runs the same search as the button.
        If e.KeyCode = Keys.Enter Then SearchToolStripButton.PerformClick()
    End Sub

End Class
