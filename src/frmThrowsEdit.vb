Imports System.Data.SqlClient

''' <summary>
''' Edits one throws row (id in the hidden lblID): the fields of ThrowsAddnewWithDetails and the
''' live puppy counts. OK saves and closes with DialogResult.OK.
''' </summary>
Public Class frmThrowsEdit

    ''' <summary>
    ''' Fills the status list before reading the row, because the stored status picks its entry by
    ''' position. Then it loads the throws row whose id is in lblID and copies each column into its
    ''' control. If no row matches, the sub leaves after the status list is filled, and every other
    ''' control keeps its designer value. The Using block disposes the connection on that early exit
    ''' too.
    ''' </summary>
    Private Sub frmThrowsEdit_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        For i As Integer = 1 To 4
            ' Entry i carries i as its ItemData, so status 1 to 4 lands at index 0 to 3.
            StatusComboBox.Items.Add(New MyListItemStringData(GetThrowStatusbyStatusID(i, "", ""), i.ToString))
        Next
        Using con As New SqlConnection(strCurrentConn)
            Dim cmd As New SqlCommand("SELECT * FROM throws WHERE throw_id = @id", con)
            cmd.Parameters.AddWithValue("@id", lblID.Text)
            con.Open()
            Dim rdr As SqlDataReader = cmd.ExecuteReader(CommandBehavior.CloseConnection)
            If Not rdr.Read() Then Exit Sub
            ThrowNameTextBox.Text = rdr("throw_name").ToString
            ID2TextBox.Text = rdr("id2").ToString
            ' Maps the stored status to a list index. For example, status "3" gives Val 3 and
            ' index 2. An empty or zero status gives Val 0, then -1, and Math.Max lifts that to
            ' index 0.
            StatusComboBox.SelectedIndex = Math.Max(0, Val(rdr("status").ToString) - 1)
            LoadListToCombo(KennelComboBox, "SELECT kennel_name AS itemtext, kennel_id AS itemid FROM kennels WHERE client_id = @client_id ORDER BY kennel_name", rdr("kennel_id").ToString)
            LoadDogsToCombo(MaleComboBox, "2", rdr("maledog_id").ToString)
            LoadDogsToCombo(FemaleComboBox, "1", rdr("femaledog_id").ToString)
            ' An empty or NULL planed_year gives Val("") = 0, and OK stores 0 back as NULL.
            PlanYearNumeric.Value = Val(rdr("planed_year").ToString)
            SetPickerDate(CoveredPicker, rdr("covered_date1"))
            SetPickerDate(ThrownPicker, rdr("thrown_date"))
            SetPickerDate(CompletionPicker, rdr("completion_date"))
            MaleNumeric.Value = Val(rdr("thrown_male").ToString)
            FemaleNumeric.Value = Val(rdr("thrown_female").ToString)
            MaleAliveNumeric.Value = Val(rdr("thrown_male_alive").ToString)
            FemaleAliveNumeric.Value = Val(rdr("thrown_female_alive").ToString)
            ' The flags are compared as text, so only a value that prints as "1" checks the box.
            ExternalCheckBox.Checked = rdr("external").ToString = "1"
            VisibleCheckBox.Checked = rdr("visible").ToString = "1"
            NotesTextBox.Text = rdr("notes").ToString
        End Using
    End Sub

    ''' <summary>
    ''' Writes every edited field back to the same throws row with one UPDATE. The server sets the
    ''' changed stamp, and changed_user comes from the logged-in account. After the update a log
    ''' entry is written and the dialog closes with OK.
    ''' </summary>
    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        Try
            ' Under Mono a number typed over a box's text stays out of its Value: take the text in.
            For Each oBox As NumericUpDown In {PlanYearNumeric, MaleNumeric, FemaleNumeric, MaleAliveNumeric, FemaleAliveNumeric}
                ' Text that is not a number gives Val 0.
                oBox.Value = Val(oBox.Text)
            Next
            Using con As New SqlConnection(strCurrentConn)
                Dim cmd As New SqlCommand("UPDATE throws SET throw_name = @throw_name, id2 = @id2, status = @status, kennel_id = @kennel_id, kennel_name = @kennel_name," &
                                          " maledog_id = @maledog_id, maledog_name = @maledog_name, femaledog_id = @femaledog_id, femaledog_name = @femaledog_name," &
                                          " planed_year = @planed_year, covered_date1 = @covered_date1, thrown_date = @thrown_date, completion_date = @completion_date," &
                                          " thrown_male = @thrown_male, thrown_female = @thrown_female, thrown_male_alive = @thrown_male_alive, thrown_female_alive = @thrown_female_alive," &
                                          " [external] = @external, visible = @visible, notes = @notes, changed = GETDATE(), changed_user = @accountname WHERE throw_id = @id", con)
                cmd.Parameters.AddWithValue("@id", lblID.Text)
                cmd.Parameters.AddWithValue("@throw_name", CleanTextstring(ThrowNameTextBox.Text))
                cmd.Parameters.AddWithValue("@id2", ID2TextBox.Text)
                ' The status id is the ItemData filled in on load, converted back to an integer.
                cmd.Parameters.AddWithValue("@status", CInt(ComboID(StatusComboBox)))
                cmd.Parameters.AddWithValue("@kennel_id", ComboID(KennelComboBox))
                ' Index 0 counts as no choice, so its text is not stored as a name. The same rule
                ' applies to the male and female dog boxes below.
                cmd.Parameters.AddWithValue("@kennel_name", If(KennelComboBox.SelectedIndex > 0, KennelComboBox.Text, ""))
                cmd.Parameters.AddWithValue("@maledog_id", ComboID(MaleComboBox))
                cmd.Parameters.AddWithValue("@maledog_name", If(MaleComboBox.SelectedIndex > 0, MaleComboBox.Text, ""))
                cmd.Parameters.AddWithValue("@femaledog_id", ComboID(FemaleComboBox))
                cmd.Parameters.AddWithValue("@femaledog_name", If(FemaleComboBox.SelectedIndex > 0, FemaleComboBox.Text, ""))
                ' A year of 0 is stored as NULL, the same rule the insert of new throws uses.
                cmd.Parameters.AddWithValue("@planed_year", If(PlanYearNumeric.Value > 0, CObj(CInt(PlanYearNumeric.Value)), DBNull.Value))
                cmd.Parameters.AddWithValue("@covered_date1", PickerDate(CoveredPicker))
                cmd.Parameters.AddWithValue("@thrown_date", PickerDate(ThrownPicker))
                cmd.Parameters.AddWithValue("@completion_date", PickerDate(CompletionPicker))
                cmd.Parameters.AddWithValue("@thrown_male", CInt(MaleNumeric.Value))
                cmd.Parameters.AddWithValue("@thrown_female", CInt(FemaleNumeric.Value))
                cmd.Parameters.AddWithValue("@thrown_male_alive", CInt(MaleAliveNumeric.Value))
                cmd.Parameters.AddWithValue("@thrown_female_alive", CInt(FemaleAliveNumeric.Value))
                cmd.Parameters.AddWithValue("@external", If(ExternalCheckBox.Checked, 1, 0))
                cmd.Parameters.AddWithValue("@visible", If(VisibleCheckBox.Checked, 1, 0))
                cmd.Parameters.AddWithValue("@notes", NotesTextBox.Text)
                cmd.Parameters.AddWithValue("@accountname", sGlobalAccountName)
                con.Open()
                cmd.ExecuteNonQuery()
            End Using
            ' Logging comes after the Using block, so the connection is already closed. A failed
            ' log write returns "" and does not throw.
            CreateNewLogEntry("throws", lblID.Text, "edit", sGlobalAccountID, sGlobalCustomerID)
            Me.DialogResult = DialogResult.OK
            Me.Close()
        Catch ex As Exception
            ' Any failure, including a failed UPDATE, leaves the form open with DialogResult
            ' unset. GeneralErrorHandling logs the error and shows it.
            GeneralErrorHandling(ex, "throws", lblID.Text)
        End Try
    End Sub

End Class
