<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWelcome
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
        Me.LoginLabel = New System.Windows.Forms.Label()
        Me.LoginWithOptionsLInk = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.LoginPassword = New System.Windows.Forms.TextBox()
        Me.LoginName = New System.Windows.Forms.TextBox()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.NewUserLinkLabel = New System.Windows.Forms.Label()
        Me.FileNotOpenPanel = New System.Windows.Forms.Panel()
        Me.CloudsystemLabel = New System.Windows.Forms.Label()
        Me.LoginButton = New Qios.DevSuite.Components.QButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblAdressnew = New System.Windows.Forms.Label()
        Me.FileIsOpenPanel = New System.Windows.Forms.Panel()
        Me.AdressesCount = New System.Windows.Forms.Label()
        Me.StatsRefreshLinkLabel = New System.Windows.Forms.LinkLabel()
        Me.CreateNewDogLabel = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ControlsCountLabel = New System.Windows.Forms.Label()
        Me.ThrowsCountLabel = New System.Windows.Forms.Label()
        Me.KennelsCountLabel = New System.Windows.Forms.Label()
        Me.DogsCountLabel = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.WelcomeTitleLabel = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.FileNotOpenPanel.SuspendLayout()
        Me.FileIsOpenPanel.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.SuspendLayout()
        '
        'LoginLabel
        '
        Me.LoginLabel.AutoSize = True
        Me.LoginLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LoginLabel.Location = New System.Drawing.Point(3, 0)
        Me.LoginLabel.Name = "LoginLabel"
        Me.LoginLabel.Size = New System.Drawing.Size(109, 24)
        Me.LoginLabel.TabIndex = 24
        Me.LoginLabel.Text = "Anmeldung"
        '
        'LoginWithOptionsLInk
        '
        Me.LoginWithOptionsLInk.AutoSize = True
        Me.LoginWithOptionsLInk.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LoginWithOptionsLInk.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LoginWithOptionsLInk.ForeColor = System.Drawing.Color.Blue
        Me.LoginWithOptionsLInk.Location = New System.Drawing.Point(3, 145)
        Me.LoginWithOptionsLInk.Name = "LoginWithOptionsLInk"
        Me.LoginWithOptionsLInk.Size = New System.Drawing.Size(116, 13)
        Me.LoginWithOptionsLInk.TabIndex = 23
        Me.LoginWithOptionsLInk.Text = "Anmelden mit Optionen"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(3, 85)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(53, 13)
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "Passwort:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(3, 62)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(78, 13)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "Benutzername:"
        '
        'LoginPassword
        '
        Me.LoginPassword.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LoginPassword.Location = New System.Drawing.Point(87, 82)
        Me.LoginPassword.Name = "LoginPassword"
        Me.LoginPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.LoginPassword.Size = New System.Drawing.Size(172, 20)
        Me.LoginPassword.TabIndex = 1
        '
        'LoginName
        '
        Me.LoginName.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LoginName.Location = New System.Drawing.Point(87, 59)
        Me.LoginName.Name = "LoginName"
        Me.LoginName.Size = New System.Drawing.Size(172, 20)
        Me.LoginName.TabIndex = 0
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Enabled = False
        Me.LinkLabel1.Location = New System.Drawing.Point(5, 195)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(114, 13)
        Me.LinkLabel1.TabIndex = 3
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Nach Updates suchen"
        Me.LinkLabel1.Visible = False
        '
        'NewUserLinkLabel
        '
        Me.NewUserLinkLabel.AutoSize = True
        Me.NewUserLinkLabel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.NewUserLinkLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NewUserLinkLabel.ForeColor = System.Drawing.Color.Blue
        Me.NewUserLinkLabel.Location = New System.Drawing.Point(3, 171)
        Me.NewUserLinkLabel.Name = "NewUserLinkLabel"
        Me.NewUserLinkLabel.Size = New System.Drawing.Size(27, 13)
        Me.NewUserLinkLabel.TabIndex = 0
        Me.NewUserLinkLabel.Text = "Neu"
        '
        'FileNotOpenPanel
        '
        Me.FileNotOpenPanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FileNotOpenPanel.BackColor = System.Drawing.Color.White
        Me.FileNotOpenPanel.Controls.Add(Me.LinkLabel1)
        Me.FileNotOpenPanel.Controls.Add(Me.CloudsystemLabel)
        Me.FileNotOpenPanel.Controls.Add(Me.LoginButton)
        Me.FileNotOpenPanel.Controls.Add(Me.LoginLabel)
        Me.FileNotOpenPanel.Controls.Add(Me.LoginWithOptionsLInk)
        Me.FileNotOpenPanel.Controls.Add(Me.Label10)
        Me.FileNotOpenPanel.Controls.Add(Me.Label9)
        Me.FileNotOpenPanel.Controls.Add(Me.LoginPassword)
        Me.FileNotOpenPanel.Controls.Add(Me.LoginName)
        Me.FileNotOpenPanel.Controls.Add(Me.NewUserLinkLabel)
        Me.FileNotOpenPanel.ForeColor = System.Drawing.Color.DarkGray
        Me.FileNotOpenPanel.Location = New System.Drawing.Point(5, 171)
        Me.FileNotOpenPanel.Name = "FileNotOpenPanel"
        Me.FileNotOpenPanel.Size = New System.Drawing.Size(915, 226)
        Me.FileNotOpenPanel.TabIndex = 11
        '
        'CloudsystemLabel
        '
        Me.CloudsystemLabel.AutoSize = True
        Me.CloudsystemLabel.Location = New System.Drawing.Point(4, 38)
        Me.CloudsystemLabel.Name = "CloudsystemLabel"
        Me.CloudsystemLabel.Size = New System.Drawing.Size(66, 13)
        Me.CloudsystemLabel.TabIndex = 26
        Me.CloudsystemLabel.Text = "Cloudsystem"
        '
        'LoginButton
        '
        Me.LoginButton.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.LoginButton.Image = Nothing
        Me.LoginButton.Location = New System.Drawing.Point(88, 108)
        Me.LoginButton.Name = "LoginButton"
        Me.LoginButton.PaintTransparentBackground = True
        Me.LoginButton.Size = New System.Drawing.Size(96, 23)
        Me.LoginButton.TabIndex = 2
        Me.LoginButton.Text = "Anmelden"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(4, 90)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(134, 13)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Einen neuen Kurs erfassen"
        Me.Label4.Visible = False
        '
        'lblAdressnew
        '
        Me.lblAdressnew.AutoSize = True
        Me.lblAdressnew.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblAdressnew.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAdressnew.ForeColor = System.Drawing.Color.Blue
        Me.lblAdressnew.Location = New System.Drawing.Point(4, 65)
        Me.lblAdressnew.Name = "lblAdressnew"
        Me.lblAdressnew.Size = New System.Drawing.Size(165, 13)
        Me.lblAdressnew.TabIndex = 0
        Me.lblAdressnew.Text = "Einen neuen Teilnehmer erfassen"
        Me.lblAdressnew.Visible = False
        '
        'FileIsOpenPanel
        '
        Me.FileIsOpenPanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FileIsOpenPanel.BackColor = System.Drawing.Color.White
        Me.FileIsOpenPanel.Controls.Add(Me.AdressesCount)
        Me.FileIsOpenPanel.Controls.Add(Me.StatsRefreshLinkLabel)
        Me.FileIsOpenPanel.Controls.Add(Me.CreateNewDogLabel)
        Me.FileIsOpenPanel.Controls.Add(Me.Label2)
        Me.FileIsOpenPanel.Controls.Add(Me.ControlsCountLabel)
        Me.FileIsOpenPanel.Controls.Add(Me.ThrowsCountLabel)
        Me.FileIsOpenPanel.Controls.Add(Me.KennelsCountLabel)
        Me.FileIsOpenPanel.Controls.Add(Me.DogsCountLabel)
        Me.FileIsOpenPanel.Controls.Add(Me.Label4)
        Me.FileIsOpenPanel.Controls.Add(Me.lblAdressnew)
        Me.FileIsOpenPanel.Controls.Add(Me.Label1)
        Me.FileIsOpenPanel.ForeColor = System.Drawing.Color.DarkGray
        Me.FileIsOpenPanel.Location = New System.Drawing.Point(5, 13)
        Me.FileIsOpenPanel.Name = "FileIsOpenPanel"
        Me.FileIsOpenPanel.Size = New System.Drawing.Size(915, 142)
        Me.FileIsOpenPanel.TabIndex = 10
        Me.FileIsOpenPanel.Visible = False
        '
        'AdressesCount
        '
        Me.AdressesCount.AutoSize = True
        Me.AdressesCount.ForeColor = System.Drawing.Color.Black
        Me.AdressesCount.Location = New System.Drawing.Point(277, 91)
        Me.AdressesCount.Name = "AdressesCount"
        Me.AdressesCount.Size = New System.Drawing.Size(104, 13)
        Me.AdressesCount.TabIndex = 10
        Me.AdressesCount.Text = "AdressesCountLabel"
        '
        'StatsRefreshLinkLabel
        '
        Me.StatsRefreshLinkLabel.AutoSize = True
        Me.StatsRefreshLinkLabel.Location = New System.Drawing.Point(277, 111)
        Me.StatsRefreshLinkLabel.Name = "StatsRefreshLinkLabel"
        Me.StatsRefreshLinkLabel.Size = New System.Drawing.Size(67, 13)
        Me.StatsRefreshLinkLabel.TabIndex = 9
        Me.StatsRefreshLinkLabel.TabStop = True
        Me.StatsRefreshLinkLabel.Text = "Aktualisieren"
        '
        'CreateNewDogLabel
        '
        Me.CreateNewDogLabel.AutoSize = True
        Me.CreateNewDogLabel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CreateNewDogLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CreateNewDogLabel.ForeColor = System.Drawing.Color.Blue
        Me.CreateNewDogLabel.Location = New System.Drawing.Point(4, 39)
        Me.CreateNewDogLabel.Name = "CreateNewDogLabel"
        Me.CreateNewDogLabel.Size = New System.Drawing.Size(139, 13)
        Me.CreateNewDogLabel.TabIndex = 8
        Me.CreateNewDogLabel.Text = "Einen neuen Hund erfassen"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(276, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 24)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Statistik"
        '
        'ControlsCountLabel
        '
        Me.ControlsCountLabel.AutoSize = True
        Me.ControlsCountLabel.ForeColor = System.Drawing.Color.Black
        Me.ControlsCountLabel.Location = New System.Drawing.Point(277, 78)
        Me.ControlsCountLabel.Name = "ControlsCountLabel"
        Me.ControlsCountLabel.Size = New System.Drawing.Size(73, 13)
        Me.ControlsCountLabel.TabIndex = 6
        Me.ControlsCountLabel.Text = "ControlsCount"
        '
        'ThrowsCountLabel
        '
        Me.ThrowsCountLabel.AutoSize = True
        Me.ThrowsCountLabel.ForeColor = System.Drawing.Color.Black
        Me.ThrowsCountLabel.Location = New System.Drawing.Point(277, 65)
        Me.ThrowsCountLabel.Name = "ThrowsCountLabel"
        Me.ThrowsCountLabel.Size = New System.Drawing.Size(70, 13)
        Me.ThrowsCountLabel.TabIndex = 5
        Me.ThrowsCountLabel.Text = "ThrowsCount"
        '
        'KennelsCountLabel
        '
        Me.KennelsCountLabel.AutoSize = True
        Me.KennelsCountLabel.ForeColor = System.Drawing.Color.Black
        Me.KennelsCountLabel.Location = New System.Drawing.Point(277, 52)
        Me.KennelsCountLabel.Name = "KennelsCountLabel"
        Me.KennelsCountLabel.Size = New System.Drawing.Size(68, 13)
        Me.KennelsCountLabel.TabIndex = 4
        Me.KennelsCountLabel.Text = "KennelCount"
        '
        'DogsCountLabel
        '
        Me.DogsCountLabel.AutoSize = True
        Me.DogsCountLabel.ForeColor = System.Drawing.Color.Black
        Me.DogsCountLabel.Location = New System.Drawing.Point(277, 39)
        Me.DogsCountLabel.Name = "DogsCountLabel"
        Me.DogsCountLabel.Size = New System.Drawing.Size(60, 13)
        Me.DogsCountLabel.TabIndex = 3
        Me.DogsCountLabel.Text = "DogsCount"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(199, 24)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Was möchten Sie tun?"
        '
        'WelcomeTitleLabel
        '
        Me.WelcomeTitleLabel.AutoSize = True
        Me.WelcomeTitleLabel.BackColor = System.Drawing.Color.Transparent
        Me.WelcomeTitleLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WelcomeTitleLabel.ForeColor = System.Drawing.Color.DarkGray
        Me.WelcomeTitleLabel.Location = New System.Drawing.Point(14, 9)
        Me.WelcomeTitleLabel.Name = "WelcomeTitleLabel"
        Me.WelcomeTitleLabel.Size = New System.Drawing.Size(160, 31)
        Me.WelcomeTitleLabel.TabIndex = 9
        Me.WelcomeTitleLabel.Text = "Willkommen"
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(9, 43)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(2)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(929, 592)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.FileIsOpenPanel)
        Me.TabPage1.Controls.Add(Me.FileNotOpenPanel)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(2)
        Me.TabPage1.Size = New System.Drawing.Size(921, 566)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Start"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'frmWelcome
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(945, 652)
        Me.ControlBox = False
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.WelcomeTitleLabel)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmWelcome"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Start"
        Me.FileNotOpenPanel.ResumeLayout(False)
        Me.FileNotOpenPanel.PerformLayout()
        Me.FileIsOpenPanel.ResumeLayout(False)
        Me.FileIsOpenPanel.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LoginLabel As System.Windows.Forms.Label
    Friend WithEvents LoginWithOptionsLInk As Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents LoginPassword As System.Windows.Forms.TextBox
    Friend WithEvents LoginName As System.Windows.Forms.TextBox
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents NewUserLinkLabel As Label
    Friend WithEvents FileNotOpenPanel As System.Windows.Forms.Panel
    Friend WithEvents Label4 As Label
    Friend WithEvents lblAdressnew As Label
    Friend WithEvents FileIsOpenPanel As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents WelcomeTitleLabel As Label
    Friend WithEvents LoginButton As Qios.DevSuite.Components.QButton
    Friend WithEvents CloudsystemLabel As Label
    Friend WithEvents DogsCountLabel As Label
    Friend WithEvents KennelsCountLabel As Label
    Friend WithEvents ControlsCountLabel As Label
    Friend WithEvents ThrowsCountLabel As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents CreateNewDogLabel As Label
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents StatsRefreshLinkLabel As LinkLabel
    Friend WithEvents AdressesCount As Label
End Class
