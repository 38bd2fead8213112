Imports System.Data.SqlClient

''' <summary>
''' Edits the dog's own fields of one dogs row (id in the hidden lblID), parents chosen from the
''' client's dogs. OK saves and closes with DialogResult.OK.
''' </summary>
Public Class frmDogEdit

    ''' <summary>
    ''' The gender list holds "1" for Hündin and "2" for Rüde. ComboID(GenderComboBox) in
    ''' OK_Button_Click sends these ids back to the gender column.
    ''' </summary>
    Private Sub frmDogEdit_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        GenderComboBox.Items.Add(New MyListItemStringData("Hündin", "1"))
        GenderComboBox.Items.Add(New MyListItemStringData("Rüde", "2"))
        Using con As New SqlConnection(strCurrentConn)
            Dim cmd As New SqlCommand("SELECT * FROM dogs WHERE dog_id = @id", con)
            cmd.Parameters.AddWithValue("@id", lblID.Text)
            con.Open()
            Dim rdr As SqlDataReader = cmd.ExecuteReader(CommandBehavior.CloseConnection)
            ' If the dog is not found the form stays empty. Exit Sub leaves the Using block, so
            ' the connection is still disposed.
            If Not rdr.Read() Then Exit Sub
            DognameTextBox.Text = rdr("dog_name").ToString
            NicknameTextBox.Text = rdr("nickname").ToString
            ' Index 1 is Rüde ("2"). Any other stored value, including NULL or "1", shows as
            ' Hündin.
            GenderComboBox.SelectedIndex = If(rdr("gender").ToString = "2", 1, 0)
            SetPickerDate(DOBPicker, rdr("dob"))
            SetPickerDate(DODPicker, rdr("dod"))
            ' The father list is filled with male dogs ("2") and the mother list with female dogs
            ' ("1"). The stored parent id is passed so the current parent is preselected.
            LoadDogsToCombo(FatherComboBox, "2", rdr("dogfather_id").ToString)
            LoadDogsToCombo(MotherComboBox, "1", rdr("dogmother_id").ToString)
            ' The query's itemtext and itemid aliases name the shown text and the id for
            ' LoadListToCombo. The dog's kennel_id is preselected.
            LoadListToCombo(KennelComboBox, "SELECT kennel_name AS itemtext, kennel_id AS itemid FROM kennels WHERE client_id = @client_id ORDER BY kennel_name", rdr("kennel_id").ToString)
            TattooTextBox.Text = rdr("identification1").ToString
            ChipTextBox.Text = rdr("identification2").ToString
            ID2TextBox.Text = rdr("id2").ToString
            SourceTextBox.Text = rdr("source").ToString
            WebTextBox.Text = rdr("web1").ToString
            ' Both checkboxes are checked only when the stored text is exactly "1".
            ExternalCheckBox.Checked = rdr("external").ToString = "1"
            VisibleCheckBox.Checked = rdr("visible").ToString = "1"
            DescriptionTextBox.Text = rdr("description").ToString
            NotesTextBox.Text = rdr("notes").ToString
        End Using
    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        Try
            Using con As New SqlConnection(strCurrentConn)
                ' external is written as [external] because EXTERNAL is a reserved word in T-SQL;
                ' FillDogs brackets it the same way.
                Dim cmd As New SqlCommand("UPDATE dogs SET dog_name = @dog_name, nickname = @nickname, gender = @gender, dob = @dob, dod = @dod, dod_true = @dod_true," &
                                          " dogfather_id = @dogfather_id, dogmother_id = @dogmother_id, kennel_id = @kennel_id, identification1 = @identification1," &
                                          " identification2 = @identification2, id2 = @id2, source = @source, web1 = @web1, [external] = @external, visible = @visible," &
                                          " description = @description, notes = @notes, changed = GETDATE(), changed_user = @accountname WHERE dog_id = @id", con)
                cmd.Parameters.AddWithValue("@id", lblID.Text)
                ' CleanTextstring is applied only to name and nickname. The other text fields are
                ' saved exactly as typed.
                cmd.Parameters.AddWithValue("@dog_name", CleanTextstring(DognameTextBox.Text))
                cmd.Parameters.AddWithValue("@nickname", CleanTextstring(NicknameTextBox.Text))
                cmd.Parameters.AddWithValue("@gender", ComboID(GenderComboBox))
                cmd.Parameters.AddWithValue("@dob", PickerDate(DOBPicker))
                cmd.Parameters.AddWithValue("@dod", PickerDate(DODPicker))
                ' dod_true records whether the death-date picker is checked. FillDogs tests
                ' dod_true = 0 when only living dogs are listed, so a dog without a checked date
                ' counts as alive.
                cmd.Parameters.AddWithValue("@dod_true", If(DODPicker.Checked, 1, 0))
                cmd.Parameters.AddWithValue("@dogfather_id", ComboID(FatherComboBox))
                cmd.Parameters.AddWithValue("@dogmother_id", ComboID(MotherComboBox))
                cmd.Parameters.AddWithValue("@kennel_id", ComboID(KennelComboBox))
                cmd.Parameters.AddWithValue("@identification1", TattooTextBox.Text)
                cmd.Parameters.AddWithValue("@identification2", ChipTextBox.Text)
                cmd.Parameters.AddWithValue("@id2", ID2TextBox.Text)
                cmd.Parameters.AddWithValue("@source", SourceTextBox.Text)
                cmd.Parameters.AddWithValue("@web1", WebTextBox.Text)
                cmd.Parameters.AddWithValue("@external", If(ExternalCheckBox.Checked, 1, 0))
                cmd.Parameters.AddWithValue("@visible", If(VisibleCheckBox.Checked, 1, 0))
                cmd.Parameters.AddWithValue("@description", DescriptionTextBox.Text)
                cmd.Parameters.AddWithValue("@notes", NotesTextBox.Text)
                cmd.Parameters.AddWithValue("@accountname", sGlobalAccountName)
                con.Open()
                cmd.ExecuteNonQuery()
            End Using
            ' The log entry, DialogResult OK and Close happen only after the UPDATE succeeded. On
            ' an exception the form stays open and DogEdit in frmDogs neither queues the indexer
            ' nor refreshes.
            CreateNewLogEntry("dog", lblID.Text, "edit", sGlobalAccountID, sGlobalCustomerID)
            Me.DialogResult = DialogResult.OK
            Me.Close()
        Catch ex As Exception
            GeneralErrorHandling(ex, "dog", lblID.Text)
        End Try
    End Sub

    ''' <summary>Adds a stud-book id to this dog; the newest one becomes its main id.</summary>
    Private Sub StudbookIDButton_Click(sender As Object, e As EventArgs) Handles StudbookIDButton.Click
        ' AddToDog runs while the form exists. The Using block disposes it once that call returns.
        Using f As New frmStudbookIDEdit
            f.AddToDog(lblID.Text)
        End Using
    End Sub

End Class
