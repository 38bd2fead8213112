Imports System.Data.SqlClient

''' <summary>
''' Edits one persons_formations row (the fields of AddFormation), keyed by the hidden lblID, which
''' the caller sets before showing the form.
''' </summary>
Public Class frmFormationEdit

    ''' <summary>
    ''' The combo is filled first so that SelectInList in the read loop has entries to match
    ''' person_id against. A person_id with no matching entry leaves the "0" placeholder selected,
    ''' because LoadAdressesToList selects it.
    ''' </summary>
    Private Sub frmFormationEdit_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        frmKennelPersonEdit.LoadAdressesToList(PersonComboBox)

        Using oCon As New SqlConnection With {.ConnectionString = strCurrentConn}
            ' If no row has this formation_id, the loop never runs and every control keeps its
            ' designer default. The OK handler then still writes those defaults back under the
            ' same id.
            Dim cmd As New SqlCommand With {.Connection = oCon, .CommandText = "SELECT * FROM persons_formations WHERE formation_id = @id"}
            cmd.Parameters.Add("@id", SqlDbType.NVarChar).Value = lblID.Text
            oCon.Open()
            Dim oReader As SqlDataReader = cmd.ExecuteReader()
            ' Each row read overwrites all controls, so if several rows match, the last one read
            ' is what the form shows.
            While oReader.Read
                frmKennelPersonEdit.SelectInList(PersonComboBox, oReader.Item("person_id").ToString)
                EventNameTextBox.Text = oReader.Item("event_name").ToString
                ' A null or non-date start value leaves the picker unchanged. The end picker's
                ' check box records whether an end date exists. For example, a DBNull end date
                ' unchecks it, and OK writes DBNull back for an unchecked picker.
                If IsDate(oReader.Item("event_startdate")) Then StartDatePicker.Value = oReader.Item("event_startdate")
                EndDatePicker.Checked = IsDate(oReader.Item("event_enddate"))
                If EndDatePicker.Checked Then EndDatePicker.Value = oReader.Item("event_enddate")
                InstructorTextBox.Text = oReader.Item("instructor_name").ToString
                LocationTextBox.Text = oReader.Item("event_location").ToString
                ' The value is compared as text, so only a value whose string form is "1" checks
                ' the box. 0, null or any other value clears it.
                VisibleCheckBox.Checked = (oReader.Item("visible").ToString = "1")
                NotesTextBox.Text = oReader.Item("notes").ToString
            End While
        End Using

    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click

        ' Every combo item is a MyListItemStringData, so the cast yields the person_id. "0" is the
        ' placeholder entry.
        Dim sPersonID As String = CType(PersonComboBox.SelectedItem, MyListItemStringData).ItemData

        Cursor = Cursors.WaitCursor
        Try
            Using oCon As New SqlConnection With {.ConnectionString = strCurrentConn}
                ' The WHERE also needs client_id to be the current customer's. A row of another
                ' client matches nothing and changes zero rows without an exception, and the log
                ' entry and the OK result still follow.
                Dim cmd As New SqlCommand With {.Connection = oCon, .CommandText = "UPDATE persons_formations SET person_id = @person_id, person_name = @person_name, event_name = @event_name, " &
                                          "event_startdate = @event_startdate, event_enddate = @event_enddate, instructor_name = @instructor_name, " &
                                          "event_location = @event_location, notes = @notes, visible = @visible, changed = GETDATE(), " &
                                          "changed_user = @account WHERE formation_id = @id AND client_id = @client_id"}
                cmd.Parameters.Add("@id", SqlDbType.NVarChar).Value = lblID.Text
                cmd.Parameters.Add("@client_id", SqlDbType.NVarChar).Value = sGlobalCustomerID
                ' The placeholder "0" is stored as an empty person_id and an empty person_name, so
                ' the row then names no person at all.
                cmd.Parameters.Add("@person_id", SqlDbType.NVarChar).Value = If(sPersonID = "0", "", sPersonID)
                cmd.Parameters.Add("@person_name", SqlDbType.NVarChar).Value = If(sPersonID = "0", "", GetAdressNamePrenameCity(sPersonID))
                cmd.Parameters.Add("@event_name", SqlDbType.NVarChar).Value = EventNameTextBox.Text
                ' Only the date part is sent, as SqlDbType.Date. The picker's time of day is
                ' dropped.
                cmd.Parameters.Add("@event_startdate", SqlDbType.Date).Value = StartDatePicker.Value.Date
                ' CObj gives both branches the type Object, which If() needs to return either a
                ' Date or DBNull.Value.
                cmd.Parameters.Add("@event_enddate", SqlDbType.Date).Value = If(EndDatePicker.Checked, CObj(EndDatePicker.Value.Date), DBNull.Value)
                cmd.Parameters.Add("@instructor_name", SqlDbType.NVarChar).Value = InstructorTextBox.Text
                cmd.Parameters.Add("@event_location", SqlDbType.NVarChar).Value = LocationTextBox.Text
                cmd.Parameters.Add("@notes", SqlDbType.NVarChar).Value = NotesTextBox.Text
                cmd.Parameters.Add("@visible", SqlDbType.Int).Value = If(VisibleCheckBox.Checked, 1, 0)
                cmd.Parameters.Add("@account", SqlDbType.NVarChar).Value = sGlobalAccountName
                oCon.Open()
                cmd.ExecuteNonQuery()
            End Using
            ' The log entry is written only when ExecuteNonQuery returned without throwing. The
            ' number of affected rows is not looked at.
            CreateNewLogEntry("Formation", lblID.Text, "edit", sGlobalAccountID, sGlobalCustomerID, "", "", False)
        Catch ex As Exception
            ' On any exception the form stays open with no DialogResult set, so the user can
            ' correct the input and press OK again, or cancel.
            GeneralErrorHandling(ex, "Formation", lblID.Text)
            Cursor = Cursors.Default
            Exit Sub
        End Try
        Cursor = Cursors.Default

        ' Callers such as EditFormationToolStripMenuItem_Click refill and reselect their grid only
        ' when they get OK.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

End Class
