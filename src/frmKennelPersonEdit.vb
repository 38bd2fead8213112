Imports System.Data.SqlClient

''' <summary>
''' Edits one kennel_persons row, keyed by the hidden IDLabel, which the caller sets before showing
''' the form.
''' </summary>
Public Class frmKennelPersonEdit

    ''' <summary>
    ''' The address combo has to be filled before GetData runs, because GetData selects the stored
    ''' adress_id among the combo's entries.
    ''' </summary>
    Private Sub frmKennelPersonEdit_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadAdressesToList(AdressComboBox)
        GetData(IDLabel.Text)
    End Sub

    ''' <summary>
    ''' Fills a combo with "&lt;keine Adresse&gt;" ("0") and the client's addresses (as in
    ''' frmKennelsEdit); also used by frmFormationEdit.
    ''' </summary>
    Friend Shared Sub LoadAdressesToList(ByVal oCombo As ComboBox)

        ' Clearing first means the method can run again on a combo that is already filled without
        ' adding duplicate entries.
        oCombo.Items.Clear()
        ' The placeholder is always the first entry, index 0, and carries the id "0", which the OK
        ' handlers test for.
        oCombo.Items.Add(New MyListItemStringData("<keine Adresse>", "0"))
        Using oCon As New SqlConnection With {.ConnectionString = strCurrentConn}
            ' Only persons of the current customer are listed, sorted by lname and then by fname.
            Dim cmd As New SqlCommand With {.Connection = oCon, .CommandText = "SELECT * FROM persons WHERE client_id = @client_id ORDER BY lname, fname"}
            cmd.Parameters.Add("@client_id", SqlDbType.NVarChar).Value = sGlobalCustomerID
            oCon.Open()
            Dim oReader As SqlDataReader = cmd.ExecuteReader()
            While oReader.Read
                ' The display text is "company > lname fname - town". For example, company "A",
                ' lname "B", fname "C" and town "D" give "A > B C - D", and with no company the
                ' text is "B C - D". ItemData holds the person_id.
                oCombo.Items.Add(New MyListItemStringData(If(oReader.Item("company").ToString <> "", oReader.Item("company").ToString & " > ", "") &
                                                          oReader.Item("lname").ToString & " " & oReader.Item("fname").ToString & " - " &
                                                          oReader.Item("town").ToString, oReader.Item("person_id").ToString))
            End While
        End Using
        ' Ending on "0" means a combo always has a selected item, even when a later SelectInList
        ' finds no match, so the casts of SelectedItem in the OK handlers have an item to read.
        SelectInList(oCombo, "0")

    End Sub

    ''' <summary>
    ''' Every item must be a MyListItemStringData, or the cast throws. If several items match, the
    ''' last one wins. If none matches, SelectedIndex stays as it was.
    ''' </summary>
    Friend Shared Sub SelectInList(ByVal oCombo As ComboBox, ByVal sSelectID As String)
        For i As Integer = 0 To oCombo.Items.Count - 1
            If CType(oCombo.Items(i), MyListItemStringData).ItemData = sSelectID Then oCombo.SelectedIndex = i
        Next
    End Sub

    Private Sub GetData(ByVal sID As String)

        Using oCon As New SqlConnection With {.ConnectionString = strCurrentConn}
            ' The kennel_persons row is matched by its id alone. If no row matches, the controls
            ' keep their current values.
            Dim cmd As New SqlCommand With {.Connection = oCon, .CommandText = "SELECT * FROM kennel_persons WHERE kennelperson_id = @id"}
            cmd.Parameters.Add("@id", SqlDbType.NVarChar).Value = sID
            oCon.Open()
            Dim oReader As SqlDataReader = cmd.ExecuteReader()
            While oReader.Read
                SelectInList(AdressComboBox, oReader.Item("adress_id").ToString)
                PersonTextBox.Text = oReader.Item("person_text").ToString
                ' Dates follow the same rule as in frmFormationEdit. A non-date from-value leaves
                ' the picker alone, and the until-picker's check box shows whether date_until is
                ' set.
                If IsDate(oReader.Item("date_from")) Then FromPicker.Value = oReader.Item("date_from")
                UntilPicker.Checked = IsDate(oReader.Item("date_until"))
                If UntilPicker.Checked Then UntilPicker.Value = oReader.Item("date_until")
                NotesTextBox.Text = oReader.Item("notes").ToString
            End While
        End Using

    End Sub

    ''' <summary>
    ''' Choosing an address puts its name into the person text.
    ''' </summary>
    Private Sub AdressComboBox_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles AdressComboBox.SelectionChangeCommitted
        ' SelectionChangeCommitted is raised only by a user's choice and not by SelectInList in
        ' GetData, so loading the row never overwrites the stored person_text. Choosing the
        ' placeholder "0" leaves the text as it is.
        Dim sAdressID As String = CType(AdressComboBox.SelectedItem, MyListItemStringData).ItemData
        If sAdressID <> "0" Then PersonTextBox.Text = GetAdressNamePrenameCity(sAdressID)
    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click

        Dim sAdressID As String = CType(AdressComboBox.SelectedItem, MyListItemStringData).ItemData

        ' An address chosen for the placeholder text of a new entry gives the person its name.
        If sAdressID <> "0" And (PersonTextBox.Text = "" Or PersonTextBox.Text = GlobalTextCommonNewentry) Then
            PersonTextBox.Text = GetAdressNamePrenameCity(sAdressID)
        End If

        Cursor = Cursors.WaitCursor
        Try
            Using oCon As New SqlConnection With {.ConnectionString = strCurrentConn}
                ' The row is matched by kennelperson_id alone. The changed time comes from the
                ' server's clock through GETDATE().
                Dim cmd As New SqlCommand With {.Connection = oCon, .CommandText = "UPDATE kennel_persons SET adress_id = @adress_id, person_text = @person_text, date_from = @date_from, " &
                                          "date_until = @date_until, notes = @notes, changed = GETDATE(), changed_user = @accountname " &
                                          "WHERE kennelperson_id = @id"}
                cmd.Parameters.Add("@id", SqlDbType.NVarChar).Value = IDLabel.Text
                ' The placeholder id "0" is stored as it is, so a reload selects the placeholder
                ' again.
                cmd.Parameters.Add("@adress_id", SqlDbType.NVarChar).Value = sAdressID
                cmd.Parameters.Add("@person_text", SqlDbType.NVarChar).Value = PersonTextBox.Text
                ' Both dates are sent as DateTime at midnight, because .Date drops the time. An
                ' unchecked until-picker stores DBNull.
                cmd.Parameters.Add("@date_from", SqlDbType.DateTime).Value = FromPicker.Value.Date
                cmd.Parameters.Add("@date_until", SqlDbType.DateTime).Value = If(UntilPicker.Checked, CObj(UntilPicker.Value.Date), DBNull.Value)
                cmd.Parameters.Add("@notes", SqlDbType.NVarChar).Value = NotesTextBox.Text
                cmd.Parameters.Add("@accountname", SqlDbType.NVarChar).Value = sGlobalAccountName
                oCon.Open()
                cmd.ExecuteNonQuery()
            End Using
            ' The log entry is written only when the update raised no exception.
            CreateNewLogEntry("Kennelperson", IDLabel.Text, "edit", sGlobalAccountID, sGlobalCustomerID, "", "", False)
        Catch ex As Exception
            ' On failure the dialog stays open with no result set, so the caller refreshes
            ' nothing.
            GeneralErrorHandling(ex, "Kennelperson", IDLabel.Text)
            Cursor = Cursors.Default
            Exit Sub
        End Try
        Cursor = Cursors.Default

        ' Setting OK tells the caller that the row was written.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

End Class
