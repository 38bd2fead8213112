<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNews
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.WelcomeNewsWebBrowser = New System.Windows.Forms.WebBrowser()
        Me.WelcomeNewsLinkLabel = New System.Windows.Forms.LinkLabel()
        Me.UpdateNewsBackgroundWorker = New System.ComponentModel.BackgroundWorker()
        Me.NewsStatusLabel = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'LinkLabel2
        '
        Me.LinkLabel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Location = New System.Drawing.Point(838, 24)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(88, 13)
        Me.LinkLabel2.TabIndex = 14
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "in neuem Fenster"
        Me.LinkLabel2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(12, 9)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(158, 31)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Neuigkeiten"
        '
        'WelcomeNewsWebBrowser
        '
        Me.WelcomeNewsWebBrowser.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WelcomeNewsWebBrowser.Location = New System.Drawing.Point(15, 53)
        Me.WelcomeNewsWebBrowser.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WelcomeNewsWebBrowser.Name = "WelcomeNewsWebBrowser"
        Me.WelcomeNewsWebBrowser.ScriptErrorsSuppressed = True
        Me.WelcomeNewsWebBrowser.Size = New System.Drawing.Size(911, 476)
        Me.WelcomeNewsWebBrowser.TabIndex = 11
        '
        'WelcomeNewsLinkLabel
        '
        Me.WelcomeNewsLinkLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WelcomeNewsLinkLabel.AutoSize = True
        Me.WelcomeNewsLinkLabel.Location = New System.Drawing.Point(766, 24)
        Me.WelcomeNewsLinkLabel.Name = "WelcomeNewsLinkLabel"
        Me.WelcomeNewsLinkLabel.Size = New System.Drawing.Size(66, 13)
        Me.WelcomeNewsLinkLabel.TabIndex = 13
        Me.WelcomeNewsLinkLabel.TabStop = True
        Me.WelcomeNewsLinkLabel.Text = "aktualisieren"
        Me.WelcomeNewsLinkLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'UpdateNewsBackgroundWorker
        '
        '
        'NewsStatusLabel
        '
        Me.NewsStatusLabel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NewsStatusLabel.AutoSize = True
        Me.NewsStatusLabel.BackColor = System.Drawing.Color.Transparent
        Me.NewsStatusLabel.Location = New System.Drawing.Point(15, 77)
        Me.NewsStatusLabel.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.NewsStatusLabel.Name = "NewsStatusLabel"
        Me.NewsStatusLabel.Size = New System.Drawing.Size(22, 13)
        Me.NewsStatusLabel.TabIndex = 15
        Me.NewsStatusLabel.Text = "....."
        '
        'frmNews
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(938, 549)
        Me.ControlBox = False
        Me.Controls.Add(Me.NewsStatusLabel)
        Me.Controls.Add(Me.LinkLabel2)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.WelcomeNewsWebBrowser)
        Me.Controls.Add(Me.WelcomeNewsLinkLabel)
        Me.HelpButton = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmNews"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "News"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LinkLabel2 As LinkLabel
    Friend WithEvents Label7 As Label
    Friend WithEvents WelcomeNewsWebBrowser As WebBrowser
    Friend WithEvents WelcomeNewsLinkLabel As LinkLabel
    Friend WithEvents UpdateNewsBackgroundWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents NewsStatusLabel As Label
End Class
