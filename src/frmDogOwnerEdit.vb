' Edits one dogs_owners row, identified by the text of IDLabel. On load, GetData copies the row
' into the text boxes and date pickers. The address selection dialog can replace the linked
' address, and OK writes every field back with a single UPDATE. PersonTextBox.Tag carries the raw
' address id from GetData and SelectButton_Click to OKButton_Click. An end date exists only while
' UntilPicker is visible: CopyDateButton shows it, UntilDateDeleteButton hides it, and OK stores
' NULL while it is hidden.
Imports System.Data.SqlClient

Public Class frmDogOwnerEdit

#Region "Properties"

#End Region

#Region "Form Events"

    ''' <summary>
    ''' IDLabel.Text is read as soon as the form loads, so it has to hold the owner id before the
    ''' form is shown.
    ''' </summary>
    Private Sub frmDogOwnerEdit_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        GetData(IDLabel.Text)
    End Sub

#End Region

#Region "Local Sub & Functions"


    Private Sub GetData(ByVal ID As String)
        Dim sqlConn As SqlConnection
        Dim sqlCmd As New SqlCommand
        Dim strSQL As String
        Dim i As Int32

        sqlConn = New SqlConnection
        sqlConn.ConnectionString = strCurrentConn
        sqlCmd.Connection = sqlConn
        strSQL = "SELECT * from dogs_owners WHERE dogowner_id = @id"
        sqlCmd.CommandText = strSQL
        sqlCmd.Parameters.Add("@id", SqlDbType.NVarChar).Value = ID
        sqlConn.Open()

        ' The connection is closed explicitly after the loop rather than by closing the reader.
        Dim reader As SqlDataReader = sqlCmd.ExecuteReader(CommandBehavior.CloseConnection)

        i = 0
        ' If no row matches, the controls keep their designer values. If several rows match, the
        ' last one read wins.
        While (reader.Read())
            StatusInfoLabel.Text = ShowDataRecordStatusInfo(reader.Item("created"), reader.Item("changed"), reader.Item("created_user").ToString, reader.Item("changed_user").ToString)
            PersonFreeTextBox.Text = reader.Item("adress_text").ToString
            NotesTextBox.Text = reader.Item("notes").ToString
            ' DBNull converts to "" through ToString, so this test skips rows without an address.
            ' PersonTextBox then shows the formatted name while its Tag keeps the id that OK
            ' saves.
            If reader.Item("adress_id").ToString <> "" Then
                PersonTextBox.Text = GetAdressNamePrenameCity(reader.Item("adress_id").ToString)
                PersonTextBox.Tag = reader.Item("adress_id").ToString
            End If
            SetPickerDate(ValidPicker, reader.Item("date_from"))
            ' A NULL end date hides the picker and offers CopyDateButton instead. A stored date
            ' shows the picker together with its delete button.
            If reader.Item("date_until").ToString <> "" Then
                SetPickerDate(UntilPicker, reader.Item("date_until"))
                UntilPicker.Visible = True
                CopyDateButton.Visible = False
                UntilDateDeleteButton.Visible = True
            Else
                UntilPicker.Visible = False
                CopyDateButton.Visible = True
                UntilDateDeleteButton.Visible = False
            End If

        End While
        sqlConn.Close()
        sqlConn = Nothing
    End Sub

#End Region

#Region "Controls"

    Private Sub SelectButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectButton.Click

        Dim FormAdresses As New frmAdressesSelect
        ErrorProvider1.Clear()
        FormAdresses.ShowDialog()

        ' The selection form reports the chosen id through its Tag. If the Tag is empty, the
        ' current address is left unchanged.
        If FormAdresses.Tag <> "" Then
            PersonTextBox.Text = GetAdressNamePrenameCity(FormAdresses.Tag)
            ' A new choice also overwrites any hand-edited free text with the formatted address.
            PersonFreeTextBox.Text = GetAdressNamePrenameCity(FormAdresses.Tag)
            PersonTextBox.Tag = FormAdresses.Tag
        End If
        FormAdresses.Dispose()
    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Dim sqlConn As SqlConnection
        Dim sqlCmd As New SqlCommand

        ' Both "" and "0" count as no address. The error is shown and the form stays open.
        If PersonTextBox.Tag.ToString = "" Or PersonTextBox.Tag.ToString = "0" Then
            ErrorProvider1.SetError(PersonTextBox, sGlobalResourceTextCommonMissingDataInField)
        Else
            ' An empty free text falls back to the formatted name, so adress_text is never saved
            ' blank.
            If PersonFreeTextBox.Text = "" Then
                PersonFreeTextBox.Text = PersonTextBox.Text
            End If

            sqlConn = New SqlConnection

            Cursor = Cursors.WaitCursor
            Try
                sqlConn.ConnectionString = strCurrentConn
                sqlConn.Open()
                sqlCmd.Connection = sqlConn
                sqlCmd.CommandText = "UPDATE dogs_owners SET " _
                                    & " adress_text = @adress_text ," _
                                    & " adress_id = @adress_id ," _
                                    & " date_from = @valid ," _
                                    & " date_until = @until ," _
                                    & " notes = @notes ," _
                                    & " changed = GETDATE() ," _
                                    & " changed_user = @changed_user " _
                                    & " WHERE dogowner_id = @id "
                sqlCmd.Parameters.Add("@id", SqlDbType.NVarChar).Value = IDLabel.Text
                sqlCmd.Parameters.Add("@adress_text", SqlDbType.NVarChar).Value = PersonFreeTextBox.Text
                If PersonTextBox.Tag.ToString = "" Then
                    sqlCmd.Parameters.Add("@adress_id", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    sqlCmd.Parameters.Add("@adress_id", SqlDbType.NVarChar).Value = PersonTextBox.Tag
                End If
                sqlCmd.Parameters.Add("@notes", SqlDbType.NVarChar).Value = NotesTextBox.Text
                sqlCmd.Parameters.Add("@changed_user", SqlDbType.NVarChar).Value = sGlobalAccountName
                ' If the first two characters of the displayed text are blanks, the from date
                ' counts as not entered and is stored as NULL.
                If ValidPicker.Text.Substring(0, 2) <> "  " Then
                    sqlCmd.Parameters.Add("@valid", SqlDbType.DateTime).Value = ValidPicker.Value
                Else
                    sqlCmd.Parameters.Add("@valid", SqlDbType.DateTime).Value = DBNull.Value
                End If
                ' Picker visibility, not its value, decides whether an end date is saved.
                If UntilPicker.Visible Then
                    sqlCmd.Parameters.Add("@until", SqlDbType.DateTime).Value = UntilPicker.Value
                Else
                    sqlCmd.Parameters.Add("@until", SqlDbType.DateTime).Value = DBNull.Value
                End If
                Dim intResult As String = sqlCmd.ExecuteNonQuery
                ' The log entry is written only after ExecuteNonQuery returns without throwing.
                CreateNewLogEntry("dogowner", lblID.Text, "edit", sGlobalAccountID, sGlobalCustomerID, "", "", False)
                sqlConn.Close()
            Catch exp As Exception
                CreateNewLogEntry("dogowner", lblID.Text, "error by edit", sGlobalAccountID, sGlobalCustomerID, exp.Message, "", False)
                MessageBox.Show(GlobalTextCommonErrorMessage & exp.Message, AppName)
                sqlConn.Close()
                sqlConn = Nothing
                Cursor = Cursors.Default
                Exit Sub
            End Try
            Cursor = Cursors.Default
            ' DialogResult OK signals to the caller that the row was saved.
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Reveals UntilPicker so that an end date will be saved.
    ''' </summary>
    Private Sub CopyDateButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyDateButton.Click
        CopyDateButton.Visible = False
        UntilPicker.Visible = True
        UntilDateDeleteButton.Visible = True
    End Sub

    ''' <summary>
    ''' Hides the end date, so the next save writes NULL to date_until.
    ''' </summary>
    Private Sub UntilDateDeleteButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UntilDateDeleteButton.Click
        UntilPicker.Visible = False
        CopyDateButton.Visible = True
        UntilDateDeleteButton.Visible = False
    End Sub

#End Region

End Class
