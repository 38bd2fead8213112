Partial Public Class frmThrows

    Private Sub frmThrows_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The toolbar button caption shows the current year, for example "2024" when the form
        ' opens in that year.
        ShowYearToolStripButton.Text = Now.Year.ToString
        ' Passing "0" skips preselection, so the explicit SelectionChanged call at the end of
        ' FillThrows shows the details of whichever row the grid selected.
        FillThrows("0")
    End Sub

    ''' <summary>
    ''' Lists the client's litters, last changed first, updates the count label and selects the
    ''' litter sSelectID ("0" = the first row).
    ''' </summary>
    Public Sub FillThrows(ByVal sSelectID As String)
        Me.Cursor = Cursors.WaitCursor
        ' Rows are cleared before the reader loop, so a reload replaces the list instead of
        ' appending to it.
        DataGridView1.Rows.Clear()
        ' Status icons for the status values 1 (planned) to 4 (completed).
        Dim aStatus() As Image = {My.Resources.blank_16, My.Resources.Calendar_16, My.Resources.Dog_Covered_16, My.Resources.Stork_With_Bundle_16, My.Resources.Ok_16}
        Try
            Dim rd As SqlClient.SqlDataReader = OpenReader("SELECT * FROM throws WHERE client_id = @p0 ORDER BY changed DESC", sGlobalCustomerID)
            Do While rd.Read()
                Dim sID As String = rd("throw_id").ToString
                ' Val yields 0 for an empty or non-numeric status. That 0 falls through to the
                ' blank icon below.
                Dim iStatus As Integer = Val(rd("status").ToString)
                ' Cell 0 must hold throw_id, because every selection and edit handler reads it
                ' from there. The status index is clamped: status 3 picks aStatus(3), while status
                ' 0 or 7 picks aStatus(0), the blank icon. The planned cell joins year and quarter
                ' text and then trims it, so a missing year leaves only the quarter text.
                ' HasThrowControls runs once for every row read.
                DataGridView1.Rows.Add(sID,
                                       If(rd("external").ToString = "1", My.Resources.Worldwide_Location_16, My.Resources.blank_16),
                                       If(rd("visible").ToString = "1", My.Resources.Domain_16, My.Resources.DomainNo_16),
                                       rd("kennel_name").ToString, rd("throw_name").ToString,
                                       aStatus(If(iStatus >= 1 And iStatus <= 4, iStatus, 0)),
                                       (rd("planed_year").ToString & " " & GetDBSettingbyClient(rd("planed_quarter_id").ToString, sGlobalCustomerID, "")).Trim,
                                       FormatDate(rd("covered_date1")), FormatDate(rd("thrown_date")), FormatDate(rd("completion_date")),
                                       If(HasThrowControls(sID), My.Resources.Police_Badge_16, My.Resources.blank_16),
                                       rd("maledog_name").ToString, rd("femaledog_name").ToString)
            Loop
        Catch ex As Exception
            ' Rows added before the failure stay in the grid. Execution continues to the count
            ' label and cursor reset below.
            GeneralErrorHandling(ex, "throws")
        End Try
        ' The label reads "shown/total", for example "12/15" when 12 rows were listed and
        ' GetThrowCountbyClientID returns 15.
        CountToolStripLabel.Text = DataGridView1.RowCount & "/" & GetThrowCountbyClientID(sGlobalCustomerID) & " " & GlobalTextCommonEntries
        If sSelectID <> "0" Then SelectListItem(DataGridView1, sSelectID)
        ' The handler is called directly so the details refresh even when the selection did not
        ' change. With an empty grid it does nothing, and the previous litter's details remain.
        DataGridView1_SelectionChanged(DataGridView1, EventArgs.Empty)
        Me.Cursor = Cursors.Default
    End Sub

    Private Function FormatDate(ByVal oDate As Object) As String
        ' DBNull becomes an empty cell. Any other value is formatted with "d", the short date
        ' pattern of the current culture.
        If IsDBNull(oDate) Then Return ""
        Return Format(oDate, "d")
    End Function

    Private Sub DataGridView1_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridView1.SelectionChanged
        ' While a row is being added, it can be selected before its cells hold values.
        If DataGridView1.SelectedRows.Count > 0 AndAlso DataGridView1.SelectedRows(0).Cells(0).Value IsNot Nothing Then ShowThrowDetails(DataGridView1.SelectedRows(0).Cells(0).Value.ToString)
    End Sub

    ''' <summary>Fills the details tab, the offspring and the controls lists from the litter sID.</summary>
    Public Sub ShowThrowDetails(ByVal sID As String)
        Try
            ' If throw_id matches no row, the loop body never runs and the detail labels keep the
            ' previous litter's values.
            Dim rd As SqlClient.SqlDataReader = OpenReader("SELECT * FROM throws WHERE throw_id = @p0", sID)
            Do While rd.Read()
                ItemIDLabel.Text = sID
                ID2Label.Text = rd("id2").ToString
                ThrowLabel.Text = rd("throw_name").ToString
                KennelIDLabel.Text = rd("kennel_id").ToString
                KennelLabel.Text = rd("kennel_name").ToString
                ' The address lookup uses the kennel_id that was just written to KennelIDLabel.
                KennelAdressLabel.Text = GetKennelAdressbyKennelID(KennelIDLabel.Text)
                MaleIDLabel.Text = rd("maledog_id").ToString
                MaledogLabel.Text = sResourceTextDogMale & ": " & rd("maledog_name").ToString
                FemaleIDLabel.Text = rd("femaledog_id").ToString
                FemaledogLabel.Text = sResourceTextDogFemale & ": " & rd("femaledog_name").ToString
                PuppiesCountThrowsLabel.Text = PuppiesCountText("Geworfen", rd("thrown_male"), rd("thrown_female"))
                PuppiesCountAliveLabel.Text = PuppiesCountText("Aufgezogen", rd("thrown_male_alive"), rd("thrown_female_alive"))
                PuppiesCountFreeLabel.Text = PuppiesCountText("Frei zur Abgabe", rd("thrown_male_free"), rd("thrown_female_free"))
                ThrowInfoLabel.Text = "Decken: " & FormatDate(rd("covered_date1")) & "   Werfen: " & FormatDate(rd("thrown_date")) & "   Abschluss: " & FormatDate(rd("completion_date"))
                NotesTextbox.Text = rd("notes").ToString
                StatusInfoLabel.Text = ShowDataRecordStatusInfo(rd("created"), rd("changed"), rd("created_user").ToString, rd("changed_user").ToString)
            Loop
            ' These run after the loop, so they refresh even when no litter row was found. They
            ' must follow the loop because FillThrowLitters copies ThrowLabel.Text into each row.
            FillThrowLitters(sID)
            FillThrowControls(sID)
        Catch ex As Exception
            ' Errors from FillThrowLitters and FillThrowControls are not caught there, so they
            ' also end up here, tagged with sID.
            GeneralErrorHandling(ex, "throws", sID)
        End Try
    End Sub


    ''' <summary>Lists the dogs of the litter sID in the offspring tab.</summary>
    Private Sub FillThrowLitters(ByVal sID As String)
        ' Old offspring rows are removed first, so switching litters never mixes dogs from two
        ' litters.
        DataGridViewLitters.Rows.Clear()
        Dim rd As SqlClient.SqlDataReader = OpenReader("SELECT * FROM dogs WHERE throw_id = @p0 AND client_id = @p1 AND deleted = 0 ORDER BY dog_name", sID, sGlobalCustomerID)
        Do While rd.Read()
            ' A gender of "2" shows as male, and any other value, empty included, shows as female.
            ' The last cell takes the litter name from ThrowLabel as it was set by
            ' ShowThrowDetails.
            DataGridViewLitters.Rows.Add(rd("dog_id").ToString, My.Resources.blank_16, rd("dog_name").ToString, rd("nickname").ToString,
                                         If(rd("gender").ToString = "2", sResourceTextDogMale, sResourceTextDogFemale),
                                         FormatDate(rd("dob")), GetDogAllStudid(rd("dog_id").ToString), ThrowLabel.Text)
        Loop
    End Sub

    ''' <summary>Lists the breed controls of the litter sID in the controls tab, as the kennels window does.</summary>
    Private Sub FillThrowControls(ByVal sID As String)
        ControlsDataGridView.Rows.Clear()
        ' Controls are listed with the newest control_date first.
        Dim rd As SqlClient.SqlDataReader = OpenReader("SELECT * FROM breedcontrols WHERE throw_id = @p0 AND client_id = @p1 ORDER BY control_date DESC", sID, sGlobalCustomerID)
        Do While rd.Read()
            ControlsDataGridView.Rows.Add(rd("control_id").ToString, rd("control_name").ToString, FormatDate(rd("control_date")),
                                          GetBreedControlStatusbyID(rd("status_id").ToString), rd("description").ToString)
        Loop
    End Sub

    Private Sub EditSelectedToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EditSelectedToolStripMenuItem.Click
        ' Without a selected row there is no throw_id to edit, so nothing opens.
        If DataGridView1.SelectedRows.Count = 0 Then Exit Sub
        Dim sID As String = DataGridView1.SelectedRows(0).Cells(0).Value.ToString
        Dim oForm As New frmThrowsEdit
        oForm.lblID.Text = sID
        ' The list reloads and reselects the edited litter only when the dialog returns OK. Cancel
        ' leaves the grid unchanged.
        If oForm.ShowDialog() = DialogResult.OK Then FillThrows(sID)
    End Sub

    Private Sub MainAddAllLitters_Click(sender As Object, e As EventArgs) Handles MainAddAllLitters.Click, AlleNachkommenEinesWurfesErfassenToolStripMenuItem.Click
        If DataGridView1.SelectedRows.Count = 0 Then Exit Sub
        Dim sID As String = DataGridView1.SelectedRows(0).Cells(0).Value.ToString
        Dim oForm As New frmThrowPuppiesAdd
        oForm.ThrowIDLabel.Text = sID
        oForm.ShowDialog()
        ' The details reload whatever the dialog returned, so new offspring appear in the
        ' offspring tab. The main list and its counts are not reloaded.
        ShowThrowDetails(sID)
    End Sub


End Class
