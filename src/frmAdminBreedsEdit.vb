' Loads one row of system_breeds into an edit form, keyed by the ID shown in lblID, and writes the
' edited values back with an UPDATE. The Load handler calls GetData, which fills the text boxes,
' the deleted check box and the status label from a data reader. OK_Button_Click builds a
' parameterized UPDATE from the same controls, stamps the current account and server time, and
' writes a log entry. The form closes with DialogResult.OK only when that succeeds, while Cancel
' closes it without touching the database.
Imports System.Data.SqlClient

Public Class frmAdminBreedsEdit
    Private Puffer() As Byte
    Private sPictureFile As String

    Private Sub frmAdminBreedsEdit_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        MainPanel.BackColor = EditInfoColor
        ' The caller must set lblID before the form loads; an ID that matches no row leaves every
        ' control at its designer value.
        GetData(lblID.Text)
    End Sub

    Private Sub GetData(ByVal ElementID As String)
        Dim drElement As SqlDataReader
        Dim strSQL As String
        Dim cmdToExecute As SqlCommand = New SqlCommand
        Dim cnNW As New SqlConnection
        cnNW.ConnectionString = strCurrentConn

        cmdToExecute.Connection = cnNW
        strSQL = "SELECT * FROM system_breeds WHERE breed_id = @breed_id"
        cmdToExecute.CommandText = strSQL
        cmdToExecute.Parameters.Add("@breed_id", SqlDbType.NVarChar).Value = ElementID

        ' Open runs outside the Try, so a connection failure goes to the caller instead of the
        ' message box below.
        cnNW.Open()

        Try
            ' CloseConnection ties the connection to the reader, and the Finally block closes it
            ' as well.
            drElement = cmdToExecute.ExecuteReader(CommandBehavior.CloseConnection)

            Dim value As Integer = 0

            ' If several rows match, each one overwrites the controls, so the last row read is
            ' what the form shows.
            While drElement.Read()
                ' CDate throws on a NULL created or changed value, which jumps to the outer Catch
                ' and leaves the remaining fields unfilled.
                StatusInfoLabel.Text = ShowDataRecordStatusInfo(CDate(drElement("created")), CDate(drElement("changed")), drElement("created_user").ToString(), drElement("changed_user").ToString())
                name1Textbox.Text = drElement("name1").ToString
                Name2TextBox.Text = drElement("name2").ToString
                name3TextBox.Text = drElement("name3").ToString
                Name4TextBox.Text = drElement("name4").ToString
                FCICategoryTextbox.Text = drElement("fci_category").ToString
                FCINumberTextBox.Text = drElement("fci_number").ToString
                FCIOriginTextBox.Text = drElement("fci_origin").ToString
                ' A failure reading fci_date is swallowed here, so the date box keeps its previous
                ' text and loading continues.
                Try
                    FCIDateTextbox.Text = drElement("fci_date").ToString
                Catch
                End Try

                ' Only the text "1" ticks the box; any other value leaves it as designed rather
                ' than clearing it.
                If (drElement("deleted").ToString = "1") Then
                    DeletedCheckBox.Checked = True
                End If
                NoteTextbox.Text = drElement("notes").ToString

            End While

        Catch ex As Exception
            MessageBox.Show(ex.Message, AppName)
        Finally
            cnNW.Close()
        End Try
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        Dim cmdToExecute As SqlCommand = New SqlCommand
        Dim cnNW As New SqlConnection
        Me.Cursor = Cursors.WaitCursor
        Try
            cnNW.ConnectionString = strCurrentConn
            cnNW.Open()
            cmdToExecute.Connection = cnNW
            cmdToExecute.CommandText = "UPDATE system_breeds SET " & _
            " name1 = @name1 , " & _
            " name2 = @name2 , " & _
            " name3 = @name3 , " & _
            " name4 = @name4 , " & _
            " fci_category = @fci_category , " & _
            " fci_number = @fci_number , " & _
            " fci_origin = @fci_origin , " & _
            " fci_date = @fci_date , " & _
            " notes = @notes , " & _
            " deleted = @deleted , " & _
            " changed_user = @changed_user, " & _
            " changed = GETDATE() " & _
            " WHERE breed_id = @breed_id"

            cmdToExecute.Parameters.Add("@name1", SqlDbType.NVarChar).Value = name1Textbox.Text
            cmdToExecute.Parameters.Add("@name2", SqlDbType.NVarChar).Value = Name2TextBox.Text
            cmdToExecute.Parameters.Add("@name3", SqlDbType.NVarChar).Value = name3TextBox.Text
            cmdToExecute.Parameters.Add("@name4", SqlDbType.NVarChar).Value = Name4TextBox.Text
            cmdToExecute.Parameters.Add("@fci_category", SqlDbType.NVarChar).Value = FCICategoryTextbox.Text
            cmdToExecute.Parameters.Add("@fci_number", SqlDbType.NVarChar).Value = FCINumberTextBox.Text
            cmdToExecute.Parameters.Add("@fci_origin", SqlDbType.NVarChar).Value = FCIOriginTextBox.Text


            ' Text whose first two characters are spaces is sent as NULL; any other text is passed
            ' on for DateTime conversion, and text shorter than two characters makes Substring
            ' throw into the Catch.
            If (FCIDateTextbox.Text.Substring(0, 2) <> "  ") Then
                cmdToExecute.Parameters.Add("@fci_date", SqlDbType.DateTime).Value = FCIDateTextbox.Text
            Else
                cmdToExecute.Parameters.Add("@fci_date", SqlDbType.DateTime).Value = System.DBNull.Value
            End If

            cmdToExecute.Parameters.Add("@notes", SqlDbType.NVarChar).Value = NoteTextbox.Text

            ' The check box maps to 1 or 0, the same values GetData tests when loading.
            If DeletedCheckBox.Checked Then
                cmdToExecute.Parameters.Add("@deleted", SqlDbType.Int).Value = 1
            Else
                cmdToExecute.Parameters.Add("@deleted", SqlDbType.Int).Value = 0
            End If

            cmdToExecute.Parameters.Add("@changed_user", SqlDbType.NVarChar).Value = sGlobalAccountName
            cmdToExecute.Parameters.Add("@breed_id", SqlDbType.NVarChar).Value = lblID.Text

            Dim numChanged As Int32 = cmdToExecute.ExecuteNonQuery()

            ' The log entry is written even if the UPDATE matched no row, because numChanged is
            ' not tested.
            CreateNewLogEntry("breed", lblID.Text, "edit", sGlobalAccountID, sGlobalCustomerID, "", "", False)

        Catch ex As Exception
            ' On failure the form stays open with no DialogResult set, and the Finally block still
            ' closes the connection.
            GeneralErrorHandling(ex, "n/a", "n/a", True)
            Me.Cursor = Cursors.Default
            Exit Sub
        Finally
            cnNW.Close()
            cnNW = Nothing
        End Try
        Me.Cursor = Cursors.Default
        ' This is reached only when the update raised no exception.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

End Class
