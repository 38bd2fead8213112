''' <summary>The plain "please wait" window shown while a long job runs.</summary>
Public Class frmWait
    Inherits System.Windows.Forms.Form

    Private WithEvents WaitLabel As New Label With {.Text = "Bitte warten...", .Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter}

    Public Sub New()
        Me.Text = AppName
        Me.FormBorderStyle = FormBorderStyle.FixedToolWindow
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.ClientSize = New Size(260, 80)
        Me.ShowInTaskbar = False
        Me.Controls.Add(WaitLabel)
    End Sub

End Class
