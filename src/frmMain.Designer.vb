<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()>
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

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.MainMenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoginRibbonOrbMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WelcomeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DogsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KennelsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ThrowsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BreedControlsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UpdatesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExtrasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AutomationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AdminToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HonorCategoriesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HonorTypesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DogHonorsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StudbookIDToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BreedsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TextblocksToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InboxToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MessagesQueueToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MessagesLogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ClientInfoLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.MainMenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainMenuStrip1
        '
        Me.MainMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.ViewToolStripMenuItem, Me.AdminToolStripMenuItem, Me.ExtrasToolStripMenuItem})
        Me.MainMenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenuStrip1.Name = "MainMenuStrip1"
        Me.MainMenuStrip1.Size = New System.Drawing.Size(1080, 24)
        Me.MainMenuStrip1.TabIndex = 0
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LoginRibbonOrbMenuItem, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Text = "&Datei"
        '
        'LoginRibbonOrbMenuItem
        '
        Me.LoginRibbonOrbMenuItem.Name = "LoginRibbonOrbMenuItem"
        Me.LoginRibbonOrbMenuItem.Text = "Anmelden mit Optionen..."
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Text = "Beenden"
        '
        'ViewToolStripMenuItem
        '
        Me.ViewToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WelcomeToolStripMenuItem, Me.DogsToolStripMenuItem, Me.KennelsToolStripMenuItem, Me.ThrowsToolStripMenuItem, Me.BreedControlsToolStripMenuItem, Me.UpdatesToolStripMenuItem, Me.NewsToolStripMenuItem})
        Me.ViewToolStripMenuItem.Name = "ViewToolStripMenuItem"
        Me.ViewToolStripMenuItem.Text = "&Ansicht"
        '
        'WelcomeToolStripMenuItem
        '
        Me.WelcomeToolStripMenuItem.Name = "WelcomeToolStripMenuItem"
        Me.WelcomeToolStripMenuItem.Text = "Start"
        '
        'DogsToolStripMenuItem
        '
        Me.DogsToolStripMenuItem.Name = "DogsToolStripMenuItem"
        Me.DogsToolStripMenuItem.Text = "Hunde"
        '
        'KennelsToolStripMenuItem
        '
        Me.KennelsToolStripMenuItem.Name = "KennelsToolStripMenuItem"
        Me.KennelsToolStripMenuItem.Text = "Zuchtstätten"
        '
        'ThrowsToolStripMenuItem
        '
        Me.ThrowsToolStripMenuItem.Name = "ThrowsToolStripMenuItem"
        Me.ThrowsToolStripMenuItem.Text = "Würfe"
        '
        'BreedControlsToolStripMenuItem
        '
        Me.BreedControlsToolStripMenuItem.Name = "BreedControlsToolStripMenuItem"
        Me.BreedControlsToolStripMenuItem.Text = "Zuchtkontrollen"
        '
        'UpdatesToolStripMenuItem
        '
        Me.UpdatesToolStripMenuItem.Name = "UpdatesToolStripMenuItem"
        Me.UpdatesToolStripMenuItem.Text = "Aktualisierungen"
        '
        'NewsToolStripMenuItem
        '
        Me.NewsToolStripMenuItem.Name = "NewsToolStripMenuItem"
        Me.NewsToolStripMenuItem.Text = "News"
        '
        'AdminToolStripMenuItem
        '
        Me.AdminToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HonorCategoriesToolStripMenuItem, Me.HonorTypesToolStripMenuItem, Me.DogHonorsToolStripMenuItem, Me.StudbookIDToolStripMenuItem, Me.BreedsToolStripMenuItem, Me.TextblocksToolStripMenuItem, Me.InboxToolStripMenuItem, Me.MessagesQueueToolStripMenuItem, Me.MessagesLogToolStripMenuItem})
        Me.AdminToolStripMenuItem.Name = "AdminToolStripMenuItem"
        Me.AdminToolStripMenuItem.Text = "&Verwaltung"
        '
        'HonorCategoriesToolStripMenuItem
        '
        Me.HonorCategoriesToolStripMenuItem.Name = "HonorCategoriesToolStripMenuItem"
        Me.HonorCategoriesToolStripMenuItem.Text = "Auszeichnungs-Kategorien..."
        '
        'HonorTypesToolStripMenuItem
        '
        Me.HonorTypesToolStripMenuItem.Name = "HonorTypesToolStripMenuItem"
        Me.HonorTypesToolStripMenuItem.Text = "Auszeichnungs-Typen..."
        '
        'DogHonorsToolStripMenuItem
        '
        Me.DogHonorsToolStripMenuItem.Name = "DogHonorsToolStripMenuItem"
        Me.DogHonorsToolStripMenuItem.Text = "Auszeichnungen eines Hundes..."
        '
        'StudbookIDToolStripMenuItem
        '
        Me.StudbookIDToolStripMenuItem.Name = "StudbookIDToolStripMenuItem"
        Me.StudbookIDToolStripMenuItem.Text = "Zuchtbuch-Kennung eines Hundes..."
        '
        'BreedsToolStripMenuItem
        '
        Me.BreedsToolStripMenuItem.Name = "BreedsToolStripMenuItem"
        Me.BreedsToolStripMenuItem.Text = "Rassen..."
        '
        'TextblocksToolStripMenuItem
        '
        Me.TextblocksToolStripMenuItem.Name = "TextblocksToolStripMenuItem"
        Me.TextblocksToolStripMenuItem.Text = "Textblöcke..."
        '
        'InboxToolStripMenuItem
        '
        Me.InboxToolStripMenuItem.Name = "InboxToolStripMenuItem"
        Me.InboxToolStripMenuItem.Text = "Inbox..."
        '
        'MessagesQueueToolStripMenuItem
        '
        Me.MessagesQueueToolStripMenuItem.Name = "MessagesQueueToolStripMenuItem"
        Me.MessagesQueueToolStripMenuItem.Text = "Mitteilungen (Warteschlange)..."
        '
        'MessagesLogToolStripMenuItem
        '
        Me.MessagesLogToolStripMenuItem.Name = "MessagesLogToolStripMenuItem"
        Me.MessagesLogToolStripMenuItem.Text = "Mitteilungen (Protokoll)..."
        '
        'ExtrasToolStripMenuItem
        '
        Me.ExtrasToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AutomationToolStripMenuItem, Me.PrintToolStripMenuItem})
        Me.ExtrasToolStripMenuItem.Name = "ExtrasToolStripMenuItem"
        Me.ExtrasToolStripMenuItem.Text = "&Extras"
        '
        'AutomationToolStripMenuItem
        '
        Me.AutomationToolStripMenuItem.Name = "AutomationToolStripMenuItem"
        Me.AutomationToolStripMenuItem.Text = "Automatisierung..."
        '
        'PrintToolStripMenuItem
        '
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        Me.PrintToolStripMenuItem.Text = "Drucken..."
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ClientInfoLabel})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 638)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1080, 22)
        Me.StatusStrip1.TabIndex = 1
        '
        'ClientInfoLabel
        '
        Me.ClientInfoLabel.Name = "ClientInfoLabel"
        Me.ClientInfoLabel.Text = ""
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.Visible = False
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1080, 660)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MainMenuStrip1)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MainMenuStrip1
        Me.Name = "frmMain"
        Me.Text = "WinCM"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MainMenuStrip1.ResumeLayout(False)
        Me.MainMenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents MainMenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoginRibbonOrbMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WelcomeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DogsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KennelsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ThrowsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BreedControlsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UpdatesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AdminToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HonorCategoriesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HonorTypesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DogHonorsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StudbookIDToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BreedsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TextblocksToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InboxToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MessagesQueueToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MessagesLogToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExtrasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AutomationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ClientInfoLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
End Class
