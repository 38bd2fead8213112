<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAdressesSelect
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.AdressesListBox = New System.Windows.Forms.ListBox()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'AdressesListBox
        '
        Me.AdressesListBox.Name = "AdressesListBox"
        Me.AdressesListBox.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.AdressesListBox.Location = New System.Drawing.Point(12, 12)
        Me.AdressesListBox.Size = New System.Drawing.Size(360, 300)
        '
        'OK_Button
        '
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Text = "OK"
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Me.OK_Button.Location = New System.Drawing.Point(216, 323)
        Me.OK_Button.Size = New System.Drawing.Size(75, 23)
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Text = "Abbrechen"
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Me.Cancel_Button.Location = New System.Drawing.Point(299, 323)
        Me.Cancel_Button.Size = New System.Drawing.Size(75, 23)
        '
        'frmAdressesSelect
        '
        Me.ClientSize = New System.Drawing.Size(384, 355)
        Me.Controls.Add(Me.AdressesListBox)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Cancel_Button)
        Me.AcceptButton = Me.OK_Button
        Me.CancelButton = Me.Cancel_Button
        Me.MinimizeBox = False
        Me.Name = "frmAdressesSelect"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Adresse auswählen"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents AdressesListBox As System.Windows.Forms.ListBox
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
End Class
