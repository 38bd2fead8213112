Imports System.Data.SqlClient

Partial Public Class frmDogs

    ' The arguments of the last FillDogs, so a refresh keeps the user's filter (Nothing before the first fill).
    Private sLastFilter As String
    Private sLastOrder As String
    Private iLastMaxItems As Integer
    ''' <summary>
    ''' The four saved values let DogEdit repeat the last FillDogs exactly, so a property search
    ''' stays a property search after a refresh.
    ''' </summary>
    Private bLastByProperty As Boolean
    ' True while FillDogs adds rows, so the details are shown once, for the row selected at the end.
    Private bFillingDogs As Boolean

#Region "Form"

    ''' <summary>
    ''' The first view lists the 100 most recently changed dogs, newest first.
    ''' </summary>
    Private Sub frmDogs_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Mono lays a ToolStripTextBox out with width 0 whatever its designer size (200 here).
        SearchTextToolStripTextBox.TextBox.MinimumSize = New Size(200, 0)
        ' "L-A-S-T" with iMaxItems 0 becomes TOP 100 inside FillDogs.
        FillDogs("L-A-S-T", "2", 0, "0", False)
    End Sub

    ''' <summary>
    ''' Each activation re-attaches the form to frmMain as MDI child and maximizes it.
    ''' </summary>
    Private Sub frmDogs_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        Me.MdiParent = frmMain
        Me.WindowState = FormWindowState.Maximized
    End Sub

#End Region

#Region "Dog list"

    ''' <summary>
    ''' Fills DataGridView1 with the client's dogs. sFilter: "L-A-S-T" or "" = no filter, one letter =
    ''' names starting with it, other text = search in name, call name, ids and chip (with bByProperty:
    ''' in the dog's property and health values). sOrder "2" = newest change first, otherwise by
    ''' name. iMaxItems: most rows, 0 = all (the last changes show 100). sSelectID: the row to
    ''' select, "0" = the first. External dogs show only with "Auch Externe", dead ones not with
    ''' "Nur Lebende".
    ''' </summary>
    Public Sub FillDogs(ByVal sFilter As String, ByVal sOrder As String, ByVal iMaxItems As Integer, ByVal sSelectID As String, ByVal bByProperty As Boolean)
        ' The raw arguments are saved before iMaxItems is adjusted. A refresh of the default list
        ' therefore passes 0 again and gets the 100 limit again.
        sLastFilter = sFilter : sLastOrder = sOrder : iLastMaxItems = iMaxItems : bLastByProperty = bByProperty
        ' Example: ("L-A-S-T", 0) lists 100 rows and ("L-A-S-T", 20) lists 20. Any other filter
        ' with 0 keeps 0, which means no TOP and all matching rows.
        If sFilter = "L-A-S-T" And iMaxItems = 0 Then iMaxItems = 100
        Dim sWhere As String = ""
        ' The default pattern matches anywhere in the text: "Bel" becomes "%Bel%". The
        ' single-letter branch below replaces it with a prefix pattern.
        Dim sValue As String = "%" & sFilter & "%"
        ' External dogs are excluded unless the "Auch Externe" button is checked.
        If Not ExternalToolStripButton.Checked Then sWhere &= " AND [external] = 0"
        If AliveToolStripButton.Checked Then sWhere &= " AND dod_true = 0"
        ' No filter condition is added here. @filter is still sent with the command but appears in
        ' no condition.
        If sFilter = "L-A-S-T" Or sFilter = "" Then
        ElseIf bByProperty Then
            ' Matches dogs whose property values contain the text in the free text, any of the
            ' three number columns, or the text of the chosen list item. The LEFT JOIN keeps
            ' values without a list item, so they can still match by their other columns.
            sWhere &= " AND dog_id IN (SELECT object_id FROM propertiesvalues LEFT JOIN properties_valuelist ON properties_valuelist.properties_valuelist_Id = propertiesvalues.value_listtext" &
                      " WHERE value_freetext LIKE @filter OR value_number1 LIKE @filter OR value_number2 LIKE @filter OR value_number3 LIKE @filter OR itemvalue LIKE @filter)"
        ElseIf sFilter.Length = 1 Then
            sWhere &= " AND dog_name LIKE @filter"
            ' Example: "B" becomes "B%", which lists names starting with B. A single character
            ' typed into the search box is also treated as a letter.
            sValue = sFilter & "%"
        Else
            ' Multi-character search covers name, call name, id2 and identification1 to 3.
            ' identification3 is also shown in the list's last column.
            sWhere &= " AND (dog_name LIKE @filter OR nickname LIKE @filter OR id2 LIKE @filter OR identification1 LIKE @filter OR identification2 LIKE @filter OR identification3 LIKE @filter)"
        End If

        Me.Cursor = Cursors.WaitCursor
        ' The flag is set before Clear, so the SelectionChanged events raised while rows are
        ' removed and added do not load details for each row.
        bFillingDogs = True
        DataGridView1.Rows.Clear()
        Try
            Using con As New SqlConnection(strCurrentConn)
                ' Only the TOP count, a number, and the fixed ORDER BY choice are concatenated
                ' into the SQL; client and filter text go in as parameters. sOrder "2" sorts by
                ' changed DESC, any other value by dog_name.
                Dim cmd As New SqlCommand("SELECT " & If(iMaxItems > 0, "TOP " & iMaxItems & " ", "") & "* FROM dogs WHERE client_id = @client_id AND deleted = 0" & sWhere &
                                          " ORDER BY " & If(sOrder = "2", "changed DESC", "dog_name"), con)
                cmd.Parameters.AddWithValue("@client_id", sGlobalCustomerID)
                cmd.Parameters.AddWithValue("@filter", sValue)
                con.Open()
                Dim rdr As SqlDataReader = cmd.ExecuteReader(CommandBehavior.CloseConnection)
                Do While rdr.Read()
                    ' Cell 0 is dog_id, read by SelectedDogID, ShowSelectedDog and printing. Cell
                    ' 3 is the name that printing uses. The two image cells show external and
                    ' web-visible state.
                    DataGridView1.Rows.Add(rdr("dog_id").ToString,
                                           If(rdr("external").ToString = "1", My.Resources.Worldwide_Location_16, My.Resources.blank_16),
                                           If(rdr("visible").ToString = "1", My.Resources.Domain_16, My.Resources.DomainNo_16),
                                           rdr("dog_name").ToString, rdr("nickname").ToString,
                                           If(rdr("gender").ToString = "2", sResourceTextDogMale, sResourceTextDogFemale),
                                           DateText(rdr("dob")), rdr("identification3").ToString)
                Loop
            End Using
        Catch ex As Exception
            ' Rows read before an error stay. The flag and cursor are reset after the Try, so they
            ' are reset on failure too.
            GeneralErrorHandling(ex, "dog", "n/a")
        End Try
        bFillingDogs = False
        Me.Cursor = Cursors.Default

        ' The singular text is used only for exactly one row. Zero rows uses the plural.
        ListCountToolStripLabel.Text = DataGridView1.Rows.Count & " " & If(DataGridView1.Rows.Count = 1, sResourceTextCount1, sResourceTextCountMore)
        If sSelectID <> "0" Then SelectListItem(DataGridView1, sSelectID)
        ' Called explicitly because events were suppressed while filling. With an empty list no
        ' details are loaded and the previous dog's details stay.
        ShowSelectedDog()
    End Sub

    Private Sub ShowSelectedDog() Handles DataGridView1.SelectionChanged
        If Not bFillingDogs AndAlso DataGridView1.SelectedRows.Count > 0 Then
            ' The grid value is passed as the dog id string. The call is skipped while FillDogs is
            ' running.
            ShowDogDetails(DataGridView1.SelectedRows(0).Cells(0).Value)
        End If
    End Sub

    ''' <summary>Fills every tab with the dog; the handlers read it back from DogID.</summary>
    Private Sub ShowDogDetails(ByVal sDogID As String)
        Me.Cursor = Cursors.WaitCursor
        ' Fills the labels first. The following picture calls read the parent and grandparent ids
        ' from the labels' Tag values, so their order must stay.
        ShowDogDetailsInForm(Me, sDogID)
        ShowDogPicture(sDogID, PictureBoxMain)
        ShowDogPicture(FatherLabel.Tag, FatherPictureBox)
        ShowDogPicture(MotherLabel.Tag, MotherPictureBox)
        ShowDogPicture(FFatherLabel.Tag, FFatherPictureBox)
        ShowDogPicture(FMotherLabel.Tag, FMotherPictureBox)
        ShowDogPicture(MFatherLabel.Tag, MFatherPictureBox)
        ShowDogPicture(MMotherLabel.Tag, MMotherPictureBox)
        ShowDogImages(sDogID, 1)
        ShowKennelThrows(sDogID)
        CommentsUpdate("dog", sDogID)
        Me.Cursor = Cursors.Default
    End Sub

    Private Function SelectedDogID() As String
        ' "0" is what FillDogs reads as "select the first row", so a refresh without a selection
        ' falls back to the first dog.
        If DataGridView1.SelectedRows.Count = 0 Then Return "0"
        Return DataGridView1.SelectedRows(0).Cells(0).Value
    End Function

    Private Sub LetterToolStripButton_Click(sender As Object, e As EventArgs) Handles LetterAToolStripButton.Click, LetterBToolStripButton.Click,
            LetterCToolStripButton.Click, LetterDToolStripButton.Click, LetterEToolStripButton.Click, LetterFToolStripButton.Click, LetterGToolStripButton.Click,
            LetterHToolStripButton.Click, LetterIToolStripButton.Click, LetterJToolStripButton.Click, LetterKToolStripButton.Click, LetterLToolStripButton.Click,
            LetterMToolStripButton.Click, LetterNToolStripButton.Click, LetterOToolStripButton.Click, LetterPToolStripButton.Click, LetterQToolStripButton.Click,
            LetterRToolStripButton.Click, LetterSToolStripButton.Click, LetterTToolStripButton.Click, LetterUToolStripButton.Click, LetterVToolStripButton.Click,
            LetterWToolStripButton.Click, LetterXToolStripButton.Click, LetterYToolStripButton.Click, LetterZToolStripButton.Click
        ' Each letter button's Text is its letter. It lists all dogs starting with it, sorted by
        ' name, with no row limit.
        FillDogs(sender.Text, "1", 0, "0", False)
    End Sub

    Private Sub AllToolStripButton_Click(sender As Object, e As EventArgs) Handles AllToolStripButton.Click
        ' An empty filter lists every dog of the client by name, with no TOP.
        FillDogs("", "1", 0, "0", False)
    End Sub

    Private Sub SearchTextToolStripTextBox_KeyDown(sender As Object, e As KeyEventArgs) Handles SearchTextToolStripTextBox.KeyDown
        ' Enter starts the same search as the search button.
        If e.KeyCode = Keys.Enter Then ToolStripButton7.PerformClick()
    End Sub

    ''' <summary>Suche starten: an empty search text lists all dogs.</summary>
    Private Sub ToolStripButton7_Click(sender As Object, e As EventArgs) Handles ToolStripButton7.Click
        ' The trimmed text follows FillDogs's rules: "" lists all dogs, one character acts as a
        ' letter prefix, and longer text searches the id fields too.
        FillDogs(SearchTextToolStripTextBox.Text.Trim, "1", 0, "0", False)
    End Sub

    ''' <summary>Suche löschen.</summary>
    Private Sub ToolStripButton4_Click(sender As Object, e As EventArgs) Handles ToolStripButton4.Click
        SearchTextToolStripTextBox.Text = ""
        ' Clearing the search returns to the initial list of the 100 last changes.
        FillDogs("L-A-S-T", "2", 0, "0", False)
    End Sub

    Private Sub DogSearchToolStripButton_Click(sender As Object, e As EventArgs) Handles DogSearchToolStripButton.Click
        ' InputBox returns "" on Cancel, so nothing is listed. Any other text becomes a
        ' property-value search.
        Dim sValue As String = InputBox("Suchen nach Eigenschaften: Wert", AppName).Trim
        If sValue <> "" Then FillDogs(sValue, "1", 0, "0", True)
    End Sub

    Private Sub ExportCSVToolStripButton_Click(sender As Object, e As EventArgs) Handles ExportCSVToolStripButton.Click
        Using oDialog As New SaveFileDialog With {.Filter = "CSV|*.csv", .FileName = "Hunde.csv"}
            If oDialog.ShowDialog() = DialogResult.OK Then ExportDogListToCSV(oDialog.FileName)
        End Using
    End Sub

    ''' <summary>Writes the text columns of the dog list, with their headers, separated by ";".</summary>
    Public Sub ExportDogListToCSV(ByVal sFileName As String)
        ' Image columns hold bitmaps, not text, so they are left out. Headers and cells use the
        ' same remaining columns in the same order.
        Dim aColumns = DataGridView1.Columns.Cast(Of DataGridViewColumn).Where(Function(c) Not TypeOf c Is DataGridViewImageColumn).ToList
        Using oWriter As New System.IO.StreamWriter(sFileName, False, System.Text.Encoding.UTF8)
            oWriter.WriteLine(String.Join(";", aColumns.Select(Function(c) c.HeaderText)))
            For Each oRow As DataGridViewRow In DataGridView1.Rows
                ' Every value is quoted and inner quotes are doubled: Rex "Jr" becomes "Rex
                ' ""Jr""". An empty cell is written as "".
                oWriter.WriteLine(String.Join(";", aColumns.Select(Function(c) """" & Replace(CStr(oRow.Cells(c.Index).Value), """", """""") & """")))
            Next
        End Using
    End Sub

    Private Sub MainPrintMenuItem_Click(sender As Object, e As EventArgs) Handles MainPrintMenuItem.Click
        ' Every selected row goes to the print dialog as id (cell 0) and name (cell 3), so a
        ' multi-selection prints several pedigrees.
        Dim oForm As New frmPrintSelection
        oForm.IDLabel.Text = "DOG_PEDIGREE"
        For Each oRow As DataGridViewRow In DataGridView1.SelectedRows
            oForm.DogDataGridView.Rows.Add(oRow.Cells(0).Value, oRow.Cells(3).Value)
        Next
        oForm.ShowDialog()
    End Sub

#End Region

#Region "Dog: new, edit, details"

    Private Sub AddNew_Click(sender As Object, e As EventArgs) Handles AddNew.Click, AddToolStripButton.Click
        Dim oForm As New frmDogNew
        If oForm.ShowDialog() = DialogResult.OK Then
            ' DogAddnew returning "" means nothing was created and nothing more happens. Otherwise
            ' the editor opens, then the last-changes list is shown with the new dog selected.
            Dim sDogID As String = DogAddnew(sGlobalCustomerID, sGlobalAccountName, oForm.DognameText.Text, "1", "0", "0", "", "", "", "", "", "")
            If sDogID <> "" Then
                DogEdit(sDogID)
                FillDogs("L-A-S-T", "2", 0, sDogID, False)
            End If
        End If
    End Sub

    ''' <summary>Opens the dog editor; after OK the dog is queued for the indexer and the list is refreshed, keeping its filter and selection.</summary>
    Public Sub DogEdit(ByVal sDogID As String)
        Dim oForm As New frmDogEdit
        oForm.lblID.Text = sDogID
        If oForm.ShowDialog() = DialogResult.OK Then
            ' The name is read back after the save, so the indexer gets the edited name.
            AddObject2Indexer(sGlobalCustomerID, sGlobalAccountName, "dog", sDogID, GetDogName(sDogID, ""))
            ' sLastFilter is Nothing only before the first FillDogs. The refresh reuses the saved
            ' arguments and reselects the dog that was selected before the refill.
            If sLastFilter IsNot Nothing Then FillDogs(sLastFilter, sLastOrder, iLastMaxItems, SelectedDogID, bLastByProperty)
        End If
    End Sub

    Private Sub EditSelected_Click(sender As Object, e As EventArgs) Handles EditSelected.Click
        If DataGridView1.SelectedRows.Count > 0 Then DogEdit(SelectedDogID)
    End Sub

    Private Sub BearbeitenToolStripButton_Click(sender As Object, e As EventArgs) Handles BearbeitenToolStripButton.Click, DataGridView1.CellDoubleClick
        EditSelected.PerformClick()
    End Sub

    Private Sub DetailsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DetailsToolStripMenuItem.Click
        If DataGridView1.SelectedRows.Count > 0 Then ShowDogPopup(SelectedDogID)
    End Sub

    Private Sub ShowDogPopup(ByVal sDogID As String)
        ' Not modal, so several info windows can be open at once.
        Dim oForm As New frmDogInfo
        oForm.lblID.Text = sDogID
        oForm.Text = AppName
        oForm.Show()
    End Sub

    ''' <summary>sID is a picture id (gallery) or a dog id (main picture).</summary>
    Private Sub ShowPicturePopUp(ByVal sID As String)
        ' The id is tried first as a gallery picture, then as a dog's main picture. If both are
        ' empty, no window opens.
        Dim oData As Object = GetPictureByID(sID)
        If oData.ToString = "" Then oData = GetDogPicture(sID)
        If oData.ToString = "" Then Exit Sub
        Dim oForm As New Form With {.Text = AppName, .Size = New Size(800, 600)}
        oForm.Controls.Add(New PictureBox With {.Dock = DockStyle.Fill, .SizeMode = PictureBoxSizeMode.Zoom,
                                                .Image = Image.FromStream(New System.IO.MemoryStream(CType(oData, Byte())))})
        oForm.Show()
    End Sub

#End Region

#Region "Owners and holders"

    Public Sub FillOwnerHolderList(ByVal sType As String, ByVal sDogID As String)
        ' Type "1" fills the owner grid; any other type fills the holder grid.
        FillDogOwnerGrid(If(sType = "1", OwnerDataGridView, HolderDataGridView), sType, sDogID)
    End Sub

    Private Sub DogholderAddToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DogholderAddToolStripMenuItem.Click
        ' Creates a holder (type "2") carrying the dog's birth date, refreshes the list, selects
        ' the new row and opens it in the editor.
        Dim sNewID As String = DogOwnerAddnew(DogID.Text, "2", sGlobalCustomerID, sGlobalAccountName, "0", "", "", GetDogDOB(DogID.Text))
        FillOwnerHolderList("2", DogID.Text)
        SelectListItem(HolderDataGridView, sNewID)
        DogholderEditToolStripMenuItem.PerformClick()
    End Sub

    Private Sub DogownerEditToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DogownerEditToolStripMenuItem.Click, DogholderEditToolStripMenuItem.Click
        ' The clicked menu item decides between owner "1" and holder "2", and with it the grid
        ' used.
        Dim sType As String = If(sender Is DogownerEditToolStripMenuItem, "1", "2")
        Dim oGrid As DataGridView = If(sType = "1", OwnerDataGridView, HolderDataGridView)
        If oGrid.SelectedRows.Count > 0 Then
            Dim oForm As New frmDogOwnerEdit
            oForm.IDLabel.Text = oGrid.SelectedRows(0).Cells(0).Value
            oForm.lblID.Text = oForm.IDLabel.Text
            oForm.DOGIDLabel.Text = DogID.Text
            oForm.TYPELabel.Text = sType
            oForm.ShowDialog()
            FillOwnerHolderList(sType, DogID.Text)
            ' The list is refilled after the dialog whatever its result, and the edited row is
            ' selected again by its id.
            SelectListItem(oGrid, oForm.IDLabel.Text)
        End If
    End Sub

    Private Sub DogownerDeleteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DogownerDeleteToolStripMenuItem.Click, DogHolderDeleteToolStripMenuItem.Click
        Dim sType As String = If(sender Is DogownerDeleteToolStripMenuItem, "1", "2")
        Dim oGrid As DataGridView = If(sType = "1", OwnerDataGridView, HolderDataGridView)
        ' The confirmation shows the text in cell 1. Nothing is deleted without Yes.
        If oGrid.SelectedRows.Count > 0 AndAlso ConfirmDelete(oGrid.SelectedRows(0).Cells(1).Value) Then
            DogOwnerHolderDelete(oGrid.SelectedRows(0).Cells(0).Value, sGlobalCustomerID, sGlobalAccountName)
            FillOwnerHolderList(sType, DogID.Text)
        End If
    End Sub

    Private Function ConfirmDelete(ByVal sEntry As String) As Boolean
        ' Only Yes returns True; No or closing the box keeps the entry.
        Return MessageBox.Show(sResourceTextDeleteEntry & vbCrLf & sEntry, AppName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes
    End Function

#End Region

#Region "Properties and health"

    Public Sub DogPropertiesFillList(ByVal sDogID As String, ByVal sFilter As String, ByVal sOption As String, ByVal iMaxItems As Integer, ByVal sSelectID As String)
        ' Shows the dog's "dogproperty" values and selects sSelectID.
        FillDogPropertyGrid(DataGridViewDogProperties, sDogID, "dogproperty", sSelectID)
    End Sub

    Public Sub DogHealthFillList(ByVal sDogID As String, ByVal sFilter As String, ByVal sOption As String, ByVal iMaxItems As Integer, ByVal sSelectID As String)
        FillDogPropertyGrid(DataGridViewDogHealth, sDogID, "doghealth", sSelectID)
    End Sub

    ''' <summary>Adds a value of the client's first property of the kind, then opens it for editing.</summary>
    Private Sub PropertyAddToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PropertyAddToolStripMenuItem.Click, DogHealthAdd.Click
        Dim sType As String = If(sender Is DogHealthAdd, "doghealth", "dogproperty")
        ' A new value is attached to the client's first property of this kind. Without any such
        ' property only a message appears.
        Dim sPropertyID As String = GetFirstPropertybyClientAndType(sGlobalCustomerID, sType)
        If sPropertyID = "" Then
            MessageBox.Show(GlobalTextCreatePropertyEntryFirst, AppName)
            Exit Sub
        End If
        ' Created as an empty freetext value dated today, then selected and opened in the matching
        ' editor.
        Dim sNewID As String = AddProperty(sGlobalCustomerID, sGlobalAccountName, DogID.Text, sType, sPropertyID, "freetext", "", Today.ToShortDateString)
        If sType = "doghealth" Then
            DogHealthFillList(DogID.Text, "", "1", 0, sNewID)
            DogHealthEdit.PerformClick()
        Else
            DogPropertiesFillList(DogID.Text, "", "1", 0, sNewID)
            PropertyEditToolStripMenuItem.PerformClick()
        End If
    End Sub

    Private Sub PropertyEditToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PropertyEditToolStripMenuItem.Click, DogHealthEdit.Click
        Dim oGrid As DataGridView = If(sender Is DogHealthEdit, DataGridViewDogHealth, DataGridViewDogProperties)
        If oGrid.SelectedRows.Count > 0 Then
            Dim sID As String = oGrid.SelectedRows(0).Cells(0).Value
            Dim oForm As New frmPropertyValueEdit
            oForm.lblID.Text = sID
            oForm.ShowDialog()
            ' Refilled after the dialog whatever its result, and the edited value is reselected.
            FillDogPropertyGrid(oGrid, DogID.Text, If(sender Is DogHealthEdit, "doghealth", "dogproperty"), sID)
        End If
    End Sub

    Private Sub PropertyDeleteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PropertyDeleteToolStripMenuItem.Click, DogHealthDelete.Click
        Dim oGrid As DataGridView = If(sender Is DogHealthDelete, DataGridViewDogHealth, DataGridViewDogProperties)
        If oGrid.SelectedRows.Count > 0 AndAlso ConfirmDelete(oGrid.SelectedRows(0).Cells(2).Value) Then
            DeletePropertyValue(oGrid.SelectedRows(0).Cells(0).Value)
            ' "0" selects the first remaining row.
            FillDogPropertyGrid(oGrid, DogID.Text, If(sender Is DogHealthDelete, "doghealth", "dogproperty"), "0")
        End If
    End Sub

#End Region

#Region "Litters, throws, documents"

    Public Sub FillListDogLitters(ByVal sDogID As String)
        FillDogLittersGrid(DataGridViewLitters, sDogID)
    End Sub

    Private Sub ThrowsDataGridView_DoubleClick(sender As Object, e As EventArgs) Handles ThrowsDataGridView.DoubleClick
        ThrowEditSelected.PerformClick()
    End Sub

    Private Sub DataGridViewDocuments_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridViewDocuments.CellDoubleClick
        ToolStripMenuDogDocOpen.PerformClick()
    End Sub

    ''' <summary>Writes the document to the temp folder and opens it with its program.</summary>
    Private Sub ToolStripMenuDogDocOpen_Click(sender As Object, e As EventArgs) Handles ToolStripMenuDogDocOpen.Click
        If DataGridViewDocuments.SelectedRows.Count = 0 Then Exit Sub
        Using con As New SqlConnection(strCurrentConn)
            Dim cmd As New SqlCommand("SELECT filename, filedata FROM system_documents WHERE document_id = @id", con)
            cmd.Parameters.AddWithValue("@id", DataGridViewDocuments.SelectedRows(0).Cells(0).Value)
            con.Open()
            Dim rdr As SqlDataReader = cmd.ExecuteReader(CommandBehavior.CloseConnection)
            If rdr.Read() Then
                ' The stored file name is placed in the temp folder. WriteAllBytes overwrites a
                ' file of the same name left from an earlier open.
                Dim sFile As String = System.IO.Path.Combine(System.IO.Path.GetTempPath, rdr("filename").ToString)
                System.IO.File.WriteAllBytes(sFile, CType(rdr("filedata"), Byte()))
                ' The written file's path goes to OpenURL so it opens with its associated program.
                OpenURL(sFile)
            End If
        End Using
    End Sub

    Private Sub ToolStripMenuDogDocAdd_Click(sender As Object, e As EventArgs) Handles ToolStripMenuDogDocAdd.Click
        ' The documents list is refilled only when the add reports success.
        If PublicAddDocumentToDatabase(DogID.Text, sDocumentObjectType1, sGlobalCustomerID) Then FillDogDocumentsGrid(DataGridViewDocuments, DogID.Text)
    End Sub

    Private Sub ToolStripMenuDogDocEdit_Click(sender As Object, e As EventArgs) Handles ToolStripMenuDogDocEdit.Click
        If DataGridViewDocuments.SelectedRows.Count = 0 Then Exit Sub
        ' The current title is offered as the default. Cancel or an emptied box returns "", which
        ' leaves the title unchanged.
        Dim sTitle As String = InputBox(sResourceTextChangeDocumentname, AppName, DataGridViewDocuments.SelectedRows(0).Cells(1).Value)
        If sTitle <> "" Then
            PublicUpdateDocumentTitle(DataGridViewDocuments.SelectedRows(0).Cells(0).Value, sTitle)
            FillDogDocumentsGrid(DataGridViewDocuments, DogID.Text)
        End If
    End Sub

    Private Sub ToolStripMenuItemDogDocDelete_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemDogDocDelete.Click
        If DataGridViewDocuments.SelectedRows.Count > 0 AndAlso ConfirmDelete(DataGridViewDocuments.SelectedRows(0).Cells(1).Value) Then
            ' Deletes the system_documents row with this document_id, then refills the list.
            DeleteReferencedRow("system_documents", "document_id", DataGridViewDocuments.SelectedRows(0).Cells(0).Value)
            FillDogDocumentsGrid(DataGridViewDocuments, DogID.Text)
        End If
    End Sub

#End Region

End Class
