Partial Class frmInboxItem

    ' The designer leaves the check boxes and the action button disabled; they are switched on
    ' once the entry is loaded.
    Private Sub frmInboxItem_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ReadCheckBox.Enabled = True
        DoneCheckBox.Enabled = True
        ButtonAction.Enabled = Not DoneCheckBox.Checked
    End Sub

    Private Sub ReadCheckBox_Click(sender As Object, e As EventArgs) Handles ReadCheckBox.Click
        If ReadCheckBox.Checked Then SetInboxItemAsRead(lblID.Text) Else SetInboxItemAsUnread(lblID.Text)
        GetData(lblID.Text)
    End Sub

    Private Sub DoneCheckBox_Click(sender As Object, e As EventArgs) Handles DoneCheckBox.Click
        If DoneCheckBox.Checked Then SetInboxItemAsDone(lblID.Text) Else SetInboxItemAsUndone(lblID.Text)
        GetData(lblID.Text)
        ButtonAction.Enabled = Not DoneCheckBox.Checked
    End Sub

    ''' <summary>Handles the entry: marks it done and read, as the inbox workflow does.</summary>
    Private Sub ButtonAction_Click(sender As Object, e As EventArgs) Handles ButtonAction.Click
        SetInboxItemAsDone(lblID.Text)
        SetInboxItemAsRead(lblID.Text)
        GetData(lblID.Text)
        ButtonAction.Enabled = False
    End Sub

End Class
