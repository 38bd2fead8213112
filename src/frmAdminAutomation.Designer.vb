<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAdminAutomation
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAdminAutomation))
        Me.CancelButton = New System.Windows.Forms.Button()
        Me.DogsFullIndexBackgroundWorker = New System.ComponentModel.BackgroundWorker()
        Me.IndexerTimer = New System.Windows.Forms.Timer(Me.components)
        Me.StatsBackgroundWorker = New System.ComponentModel.BackgroundWorker()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.StatusListBox = New System.Windows.Forms.ListBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.MSGGoNowButton = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.MsgTargetTimeMaskedTextBox = New System.Windows.Forms.MaskedTextBox()
        Me.MessagingAutostartCheckBox = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TasksGoNowButton = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TaskMaskedTextBox = New System.Windows.Forms.MaskedTextBox()
        Me.TasksAutostartCheckBox = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.IncludeWebDemandsCheckBox = New System.Windows.Forms.CheckBox()
        Me.DogIndexFullButton = New System.Windows.Forms.Button()
        Me.IndexerStatsButton = New System.Windows.Forms.Button()
        Me.IndexerDogsButton = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.IndexerTargetTimeMaskedTextBox = New System.Windows.Forms.MaskedTextBox()
        Me.IndexerAutoStartCheckBox = New System.Windows.Forms.CheckBox()
        Me.MessagingTimer = New System.Windows.Forms.Timer(Me.components)
        Me.MsgTimer = New System.Windows.Forms.Timer(Me.components)
        Me.MsgBackgroundWorker = New System.ComponentModel.BackgroundWorker()
        Me.TaskTimer = New System.Windows.Forms.Timer(Me.components)
        Me.TaskBackgroundWorker = New System.ComponentModel.BackgroundWorker()
        Me.DogsIndexerBackgroundWorker = New System.ComponentModel.BackgroundWorker()
        Me.DogNumsBackgroundWorker = New System.ComponentModel.BackgroundWorker()
        Me.AutoStartAllButton = New System.Windows.Forms.Button()
        Me.AutoStopAllButton = New System.Windows.Forms.Button()
        Me.ShowLogsButton = New System.Windows.Forms.Button()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'CancelButton
        '
        Me.CancelButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CancelButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelButton.Location = New System.Drawing.Point(400, 357)
        Me.CancelButton.Name = "CancelButton"
        Me.CancelButton.Size = New System.Drawing.Size(75, 23)
        Me.CancelButton.TabIndex = 77
        Me.CancelButton.Text = "Schliessen"
        Me.CancelButton.UseVisualStyleBackColor = True
        '
        'IndexerTimer
        '
        Me.IndexerTimer.Interval = 60000
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(467, 335)
        Me.TabControl1.TabIndex = 86
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.StatusListBox)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(459, 309)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Verlauf"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'StatusListBox
        '
        Me.StatusListBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StatusListBox.FormattingEnabled = True
        Me.StatusListBox.Location = New System.Drawing.Point(6, 6)
        Me.StatusListBox.Name = "StatusListBox"
        Me.StatusListBox.Size = New System.Drawing.Size(447, 290)
        Me.StatusListBox.TabIndex = 92
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.GroupBox3)
        Me.TabPage4.Controls.Add(Me.GroupBox2)
        Me.TabPage4.Controls.Add(Me.GroupBox1)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(459, 309)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Einstellungen"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.MSGGoNowButton)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.MsgTargetTimeMaskedTextBox)
        Me.GroupBox3.Controls.Add(Me.MessagingAutostartCheckBox)
        Me.GroupBox3.Location = New System.Drawing.Point(6, 208)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(447, 95)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Messaging"
        '
        'MSGGoNowButton
        '
        Me.MSGGoNowButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MSGGoNowButton.Location = New System.Drawing.Point(6, 42)
        Me.MSGGoNowButton.Name = "MSGGoNowButton"
        Me.MSGGoNowButton.Size = New System.Drawing.Size(85, 23)
        Me.MSGGoNowButton.TabIndex = 98
        Me.MSGGoNowButton.Text = "Jetzt starten"
        Me.MSGGoNowButton.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(178, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(24, 13)
        Me.Label2.TabIndex = 97
        Me.Label2.Text = "Uhr"
        '
        'MsgTargetTimeMaskedTextBox
        '
        Me.MsgTargetTimeMaskedTextBox.Location = New System.Drawing.Point(130, 17)
        Me.MsgTargetTimeMaskedTextBox.Mask = "90:00"
        Me.MsgTargetTimeMaskedTextBox.Name = "MsgTargetTimeMaskedTextBox"
        Me.MsgTargetTimeMaskedTextBox.Size = New System.Drawing.Size(42, 20)
        Me.MsgTargetTimeMaskedTextBox.TabIndex = 96
        Me.MsgTargetTimeMaskedTextBox.Text = "0600"
        Me.MsgTargetTimeMaskedTextBox.ValidatingType = GetType(Date)
        '
        'MessagingAutostartCheckBox
        '
        Me.MessagingAutostartCheckBox.AutoSize = True
        Me.MessagingAutostartCheckBox.Location = New System.Drawing.Point(6, 19)
        Me.MessagingAutostartCheckBox.Name = "MessagingAutostartCheckBox"
        Me.MessagingAutostartCheckBox.Size = New System.Drawing.Size(118, 17)
        Me.MessagingAutostartCheckBox.TabIndex = 95
        Me.MessagingAutostartCheckBox.Text = "Automatischer Start"
        Me.MessagingAutostartCheckBox.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.TasksGoNowButton)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.TaskMaskedTextBox)
        Me.GroupBox2.Controls.Add(Me.TasksAutostartCheckBox)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 113)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(447, 89)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Tasks"
        '
        'TasksGoNowButton
        '
        Me.TasksGoNowButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TasksGoNowButton.Location = New System.Drawing.Point(6, 42)
        Me.TasksGoNowButton.Name = "TasksGoNowButton"
        Me.TasksGoNowButton.Size = New System.Drawing.Size(85, 23)
        Me.TasksGoNowButton.TabIndex = 102
        Me.TasksGoNowButton.Text = "Jetzt starten"
        Me.TasksGoNowButton.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(188, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(24, 13)
        Me.Label3.TabIndex = 101
        Me.Label3.Text = "Uhr"
        '
        'TaskMaskedTextBox
        '
        Me.TaskMaskedTextBox.Location = New System.Drawing.Point(140, 17)
        Me.TaskMaskedTextBox.Mask = "90:00"
        Me.TaskMaskedTextBox.Name = "TaskMaskedTextBox"
        Me.TaskMaskedTextBox.Size = New System.Drawing.Size(42, 20)
        Me.TaskMaskedTextBox.TabIndex = 100
        Me.TaskMaskedTextBox.Text = "0430"
        Me.TaskMaskedTextBox.ValidatingType = GetType(Date)
        '
        'TasksAutostartCheckBox
        '
        Me.TasksAutostartCheckBox.AutoSize = True
        Me.TasksAutostartCheckBox.Location = New System.Drawing.Point(6, 19)
        Me.TasksAutostartCheckBox.Name = "TasksAutostartCheckBox"
        Me.TasksAutostartCheckBox.Size = New System.Drawing.Size(118, 17)
        Me.TasksAutostartCheckBox.TabIndex = 99
        Me.TasksAutostartCheckBox.Text = "Automatischer Start"
        Me.TasksAutostartCheckBox.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.IncludeWebDemandsCheckBox)
        Me.GroupBox1.Controls.Add(Me.DogIndexFullButton)
        Me.GroupBox1.Controls.Add(Me.IndexerStatsButton)
        Me.GroupBox1.Controls.Add(Me.IndexerDogsButton)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.IndexerTargetTimeMaskedTextBox)
        Me.GroupBox1.Controls.Add(Me.IndexerAutoStartCheckBox)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 17)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(447, 90)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Indexer"
        '
        'IncludeWebDemandsCheckBox
        '
        Me.IncludeWebDemandsCheckBox.AutoSize = True
        Me.IncludeWebDemandsCheckBox.Checked = True
        Me.IncludeWebDemandsCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.IncludeWebDemandsCheckBox.Location = New System.Drawing.Point(7, 73)
        Me.IncludeWebDemandsCheckBox.Name = "IncludeWebDemandsCheckBox"
        Me.IncludeWebDemandsCheckBox.Size = New System.Drawing.Size(113, 17)
        Me.IncludeWebDemandsCheckBox.TabIndex = 98
        Me.IncludeWebDemandsCheckBox.Text = "inkl. Webanfragen"
        Me.IncludeWebDemandsCheckBox.UseVisualStyleBackColor = True
        '
        'DogIndexFullButton
        '
        Me.DogIndexFullButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DogIndexFullButton.Location = New System.Drawing.Point(346, 47)
        Me.DogIndexFullButton.Name = "DogIndexFullButton"
        Me.DogIndexFullButton.Size = New System.Drawing.Size(95, 23)
        Me.DogIndexFullButton.TabIndex = 97
        Me.DogIndexFullButton.Text = "Hunde komplett"
        Me.DogIndexFullButton.UseVisualStyleBackColor = True
        '
        'IndexerStatsButton
        '
        Me.IndexerStatsButton.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.IndexerStatsButton.Location = New System.Drawing.Point(117, 47)
        Me.IndexerStatsButton.Name = "IndexerStatsButton"
        Me.IndexerStatsButton.Size = New System.Drawing.Size(75, 23)
        Me.IndexerStatsButton.TabIndex = 96
        Me.IndexerStatsButton.Text = "Statistik"
        Me.IndexerStatsButton.UseVisualStyleBackColor = True
        '
        'IndexerDogsButton
        '
        Me.IndexerDogsButton.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.IndexerDogsButton.Location = New System.Drawing.Point(6, 47)
        Me.IndexerDogsButton.Name = "IndexerDogsButton"
        Me.IndexerDogsButton.Size = New System.Drawing.Size(75, 23)
        Me.IndexerDogsButton.TabIndex = 95
        Me.IndexerDogsButton.Text = "Hunde"
        Me.IndexerDogsButton.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(168, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(24, 13)
        Me.Label1.TabIndex = 94
        Me.Label1.Text = "Uhr"
        '
        'IndexerTargetTimeMaskedTextBox
        '
        Me.IndexerTargetTimeMaskedTextBox.Location = New System.Drawing.Point(120, 22)
        Me.IndexerTargetTimeMaskedTextBox.Mask = "90:00"
        Me.IndexerTargetTimeMaskedTextBox.Name = "IndexerTargetTimeMaskedTextBox"
        Me.IndexerTargetTimeMaskedTextBox.Size = New System.Drawing.Size(42, 20)
        Me.IndexerTargetTimeMaskedTextBox.TabIndex = 93
        Me.IndexerTargetTimeMaskedTextBox.Text = "0200"
        Me.IndexerTargetTimeMaskedTextBox.ValidatingType = GetType(Date)
        '
        'IndexerAutoStartCheckBox
        '
        Me.IndexerAutoStartCheckBox.AutoSize = True
        Me.IndexerAutoStartCheckBox.Location = New System.Drawing.Point(6, 24)
        Me.IndexerAutoStartCheckBox.Name = "IndexerAutoStartCheckBox"
        Me.IndexerAutoStartCheckBox.Size = New System.Drawing.Size(111, 17)
        Me.IndexerAutoStartCheckBox.TabIndex = 92
        Me.IndexerAutoStartCheckBox.Text = "Autom. starten um"
        Me.IndexerAutoStartCheckBox.UseVisualStyleBackColor = True
        '
        'MessagingTimer
        '
        Me.MessagingTimer.Interval = 60000
        '
        'MsgTimer
        '
        Me.MsgTimer.Interval = 60000
        '
        'TaskTimer
        '
        Me.TaskTimer.Interval = 60000
        '
        'AutoStartAllButton
        '
        Me.AutoStartAllButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.AutoStartAllButton.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.AutoStartAllButton.Location = New System.Drawing.Point(12, 357)
        Me.AutoStartAllButton.Name = "AutoStartAllButton"
        Me.AutoStartAllButton.Size = New System.Drawing.Size(85, 23)
        Me.AutoStartAllButton.TabIndex = 91
        Me.AutoStartAllButton.Text = "Start Alle"
        Me.AutoStartAllButton.UseVisualStyleBackColor = True
        '
        'AutoStopAllButton
        '
        Me.AutoStopAllButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.AutoStopAllButton.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.AutoStopAllButton.Location = New System.Drawing.Point(103, 357)
        Me.AutoStopAllButton.Name = "AutoStopAllButton"
        Me.AutoStopAllButton.Size = New System.Drawing.Size(85, 23)
        Me.AutoStopAllButton.TabIndex = 92
        Me.AutoStopAllButton.Text = "Stop Alle"
        Me.AutoStopAllButton.UseVisualStyleBackColor = True
        '
        'ShowLogsButton
        '
        Me.ShowLogsButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ShowLogsButton.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.ShowLogsButton.Location = New System.Drawing.Point(194, 357)
        Me.ShowLogsButton.Name = "ShowLogsButton"
        Me.ShowLogsButton.Size = New System.Drawing.Size(85, 23)
        Me.ShowLogsButton.TabIndex = 93
        Me.ShowLogsButton.Text = "Log-Fenster"
        Me.ShowLogsButton.UseVisualStyleBackColor = True
        '
        'frmAdminAutomation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(487, 390)
        Me.Controls.Add(Me.ShowLogsButton)
        Me.Controls.Add(Me.AutoStopAllButton)
        Me.Controls.Add(Me.AutoStartAllButton)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.CancelButton)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmAdminAutomation"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Automation"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CancelButton As System.Windows.Forms.Button
    Friend WithEvents DogsFullIndexBackgroundWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents IndexerTimer As System.Windows.Forms.Timer
    Friend WithEvents StatsBackgroundWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents StatusListBox As System.Windows.Forms.ListBox
    Friend WithEvents MessagingTimer As System.Windows.Forms.Timer
    Friend WithEvents MsgTimer As System.Windows.Forms.Timer
    Friend WithEvents MsgBackgroundWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents TaskTimer As System.Windows.Forms.Timer
    Friend WithEvents TaskBackgroundWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents DogsIndexerBackgroundWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents DogNumsBackgroundWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents AutoStartAllButton As System.Windows.Forms.Button
    Friend WithEvents AutoStopAllButton As System.Windows.Forms.Button
    Friend WithEvents ShowLogsButton As System.Windows.Forms.Button
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents MSGGoNowButton As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents MsgTargetTimeMaskedTextBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents MessagingAutostartCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TasksGoNowButton As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TaskMaskedTextBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents TasksAutostartCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents DogIndexFullButton As System.Windows.Forms.Button
    Friend WithEvents IndexerStatsButton As System.Windows.Forms.Button
    Friend WithEvents IndexerDogsButton As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents IndexerTargetTimeMaskedTextBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents IndexerAutoStartCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents IncludeWebDemandsCheckBox As System.Windows.Forms.CheckBox
End Class
