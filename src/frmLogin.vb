''' <summary>
''' Login with options: the user chooses one of the servers of aGlobalServerData.
''' </summary>
Public Class frmLogin

    ''' <summary>
    ''' aGlobalServerData(0, 0) holds the number of server rows, and rows 1 to that number are read.
    ''' Items are added in row order, so row i becomes item i - 1. The row whose column 2 equals
    ''' My.Settings.LastServerName becomes selected; if no row matches, the first item is selected.
    ''' </summary>
    Private Sub frmLogin_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = AppName & " - Anmelden mit Optionen"
        For i As Integer = 1 To CInt(aGlobalServerData(0, 0))
            ServerComboBox.Items.Add(New MyListItemStringData(aGlobalServerData(i, 1), aGlobalServerData(i, 2)))
            If aGlobalServerData(i, 2) = My.Settings.LastServerName Then ServerComboBox.SelectedIndex = i - 1
        Next
        If ServerComboBox.SelectedIndex < 0 Then ServerComboBox.SelectedIndex = 0
        LoginNameTextBox.Text = My.Settings.LastLoginName
    End Sub

    Private Sub OKButton_Click(sender As Object, e As EventArgs) Handles OKButton.Click
        Cursor = Cursors.WaitCursor
        ' SelectedItem is typed Object, so ItemData is resolved late bound. The wait cursor stays
        ' until LoginProcess returns.
        Dim bResult As Boolean = LoginProcess(LoginNameTextBox.Text, PasswordTextBox.Text, ServerComboBox.SelectedItem.ItemData)
        Cursor = Cursors.Default
        ' Setting DialogResult closes the modal dialog, and the welcome workspace is updated
        ' before that. On failure the dialog stays open for another try.
        If bResult Then
            frmWelcome.CloudsystemLabel.Text = My.Settings.LastServerName
            frmWelcome.FileIsOpen()
            frmWelcome.LoadStats(sGlobalCustomerID)
            Me.DialogResult = DialogResult.OK
        Else
            frmWelcome.FileIsNotOpen()
        End If
    End Sub

End Class
