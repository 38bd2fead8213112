Partial Public Class frmBreedControls

    ''' <summary>
    ''' The year button shows the current year. The list is filled with "0" so the first row ends up
    ''' selected.
    ''' </summary>
    Private Sub frmBreedControls_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ShowYearToolStripButton.Text = Now.Year.ToString
        FillBreedControls("0")
    End Sub

    ''' <summary>
    ''' Lists the client's breed controls, last changed first, updates the count label and selects
    ''' the control sSelectID ("0" = the first row).
    ''' </summary>
    Public Sub FillBreedControls(ByVal sSelectID As String)
        Me.Cursor = Cursors.WaitCursor
        ' Rows are cleared before reading so that a refill does not append to the previous list.
        DataGridView1.Rows.Clear()
        Try
            Dim rd As SqlClient.SqlDataReader = OpenReader("SELECT * FROM breedcontrols WHERE client_id = @p0 ORDER BY changed DESC", sGlobalCustomerID)
            Do While rd.Read()
                ' Cell 0 holds control_id, which SelectionChanged reads back, followed by icon,
                ' name, date, kennel and litter. A NULL control_date shows as an empty cell; other
                ' dates use the short "d" format.
                DataGridView1.Rows.Add(rd("control_id").ToString, My.Resources.Police_Badge_16, rd("control_name").ToString,
                                       If(IsDBNull(rd("control_date")), "", Format(rd("control_date"), "d")),
                                       rd("kennel_name").ToString, rd("throw_name").ToString)
            Loop
        Catch ex As Exception
            GeneralErrorHandling(ex, "breedcontrol")
        End Try
        ' Shows rows listed over the count from GetBreedcontrolsCountbyClientID, for example
        ' "12/12" followed by the entries text. The label is set even when the read failed, so a
        ' failure shows fewer rows than the total.
        CountToolStripLabel.Text = DataGridView1.RowCount & "/" & GetBreedcontrolsCountbyClientID(sGlobalCustomerID) & " " & GlobalTextCommonEntries
        If sSelectID <> "0" Then SelectListItem(DataGridView1, sSelectID)
        ' The handler is called directly so the details always match the row selected at the end,
        ' even when SelectListItem raises no SelectionChanged of its own.
        DataGridView1_SelectionChanged(DataGridView1, EventArgs.Empty)
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub DataGridView1_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridView1.SelectionChanged
        ' While a row is being added, it can be selected before its cells hold values.
        If DataGridView1.SelectedRows.Count > 0 AndAlso DataGridView1.SelectedRows(0).Cells(0).Value IsNot Nothing Then ShowBreedControlDetails(DataGridView1.SelectedRows(0).Cells(0).Value.ToString)
    End Sub

    ''' <summary>Fills the details tab, report, notes and inspectors from the control sID.</summary>
    Public Sub ShowBreedControlDetails(ByVal sID As String)
        Dim sThrowID As String = ""
        Try
            ' Every label is set inside the loop. If the control is not found, they keep the
            ' previous control's values and sThrowID stays "", so the litter query below finds
            ' nothing.
            Dim rd As SqlClient.SqlDataReader = OpenReader("SELECT * FROM breedcontrols WHERE control_id = @p0", sID)
            Do While rd.Read()
                ItemIDLabel.Text = sID
                ' controltype_id is passed both as the setting key and as the third argument to
                ' GetDBSettingbyClient. The text in brackets is whatever that lookup returns.
                BreedControlTypeLabel.Text = rd("control_name").ToString & " (" & GetDBSettingbyClient(rd("controltype_id").ToString, sGlobalCustomerID, rd("controltype_id").ToString) & ")"
                ControlDateLabel.Text = GetBreedControlDatebyID(sID)
                ControlStatusLabel.Text = GetBreedControlStatusbyID(rd("status_id").ToString)
                KennelLabel.Text = rd("kennel_name").ToString
                KennelAdressLabel.Text = GetKennelAdressbyKennelID(rd("kennel_id").ToString)
                sThrowID = rd("throw_id").ToString
                ThrowLabel.Text = rd("throw_name").ToString
                MaledogLabel.Text = sResourceTextDogMale & ": " & rd("maledog_name").ToString
                FemaledogLabel.Text = sResourceTextDogFemale & ": " & rd("femaledog_name").ToString
                DescriptionTextBox.Text = rd("description").ToString
                NotesTextbox.Text = rd("notes").ToString
                StatusInfoLabel.Text = ShowDataRecordStatusInfo(rd("created"), rd("changed"), rd("created_user").ToString, rd("changed_user").ToString)
            Loop

            ' Puppy counts of the controlled litter.
            ThrowCoveredLabel.Text = "" : ThrowThrownLabel.Text = "" : ThrowGiveLabel.Text = ""
            ' The three labels were blanked just before this query, so a control without a litter
            ' shows no counts carried over from the previously shown control.
            rd = OpenReader("SELECT * FROM throws WHERE throw_id = @p0", sThrowID)
            Do While rd.Read()
                ThrowCoveredLabel.Text = PuppiesCountText("Geworfen", rd("thrown_male"), rd("thrown_female"))
                ThrowThrownLabel.Text = PuppiesCountText("Aufgezogen", rd("thrown_male_alive"), rd("thrown_female_alive"))
                ThrowGiveLabel.Text = PuppiesCountText("Frei zur Abgabe", rd("thrown_male_free"), rd("thrown_female_free"))
            Loop

            InspectorsDataGridView.Rows.Clear()
            ' Inspectors are persons linked to this control through system_objectsreferences rows
            ' with object_type 'breedcontrol'. The grid's first cell keeps the reference row id,
            ' not the person_id.
            rd = OpenReader("SELECT system_objectsreferences.objectreference_id AS ref_id, persons.* FROM persons " &
                            "INNER JOIN system_objectsreferences ON system_objectsreferences.reference_id = persons.person_id " &
                            "WHERE object_id = @p0 AND object_type = 'breedcontrol' ORDER BY lname, fname", sID)
            Do While rd.Read()
                InspectorsDataGridView.Rows.Add(rd("ref_id").ToString, rd("lname").ToString & " " & rd("fname").ToString)
            Loop
        Catch ex As Exception
            ' A failure in any of the three queries skips the rest. Parts filled before the
            ' failure stay on screen.
            GeneralErrorHandling(ex, "breedcontrol", sID)
        End Try
    End Sub



End Class
