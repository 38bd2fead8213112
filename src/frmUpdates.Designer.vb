<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUpdates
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
        Me.MessagesTabControl = New System.Windows.Forms.TabControl()
        Me.CommentsTabPage = New System.Windows.Forms.TabPage()
        Me.MessageFilterLabel = New System.Windows.Forms.Label()
        Me.MessageClearButton = New System.Windows.Forms.Button()
        Me.AddButton = New System.Windows.Forms.Button()
        Me.CommentsDataGridView = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AccountID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewImageColumn1 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ChangesTabPage = New System.Windows.Forms.TabPage()
        Me.DataGridViewMessages = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewImageColumn3 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MessageUpdateTimer = New System.Windows.Forms.Timer(Me.components)
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.MessagesTabControl.SuspendLayout()
        Me.CommentsTabPage.SuspendLayout()
        CType(Me.CommentsDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ChangesTabPage.SuspendLayout()
        CType(Me.DataGridViewMessages, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MessagesTabControl
        '
        Me.MessagesTabControl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MessagesTabControl.Controls.Add(Me.CommentsTabPage)
        Me.MessagesTabControl.Controls.Add(Me.ChangesTabPage)
        Me.MessagesTabControl.Enabled = False
        Me.MessagesTabControl.Location = New System.Drawing.Point(0, 55)
        Me.MessagesTabControl.Name = "MessagesTabControl"
        Me.MessagesTabControl.SelectedIndex = 0
        Me.MessagesTabControl.Size = New System.Drawing.Size(800, 394)
        Me.MessagesTabControl.TabIndex = 13
        '
        'CommentsTabPage
        '
        Me.CommentsTabPage.Controls.Add(Me.MessageFilterLabel)
        Me.CommentsTabPage.Controls.Add(Me.MessageClearButton)
        Me.CommentsTabPage.Controls.Add(Me.AddButton)
        Me.CommentsTabPage.Controls.Add(Me.CommentsDataGridView)
        Me.CommentsTabPage.Location = New System.Drawing.Point(4, 22)
        Me.CommentsTabPage.Name = "CommentsTabPage"
        Me.CommentsTabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.CommentsTabPage.Size = New System.Drawing.Size(792, 368)
        Me.CommentsTabPage.TabIndex = 0
        Me.CommentsTabPage.Text = "Letzte Kommentare"
        Me.CommentsTabPage.UseVisualStyleBackColor = True
        '
        'MessageFilterLabel
        '
        Me.MessageFilterLabel.Location = New System.Drawing.Point(36, 11)
        Me.MessageFilterLabel.Name = "MessageFilterLabel"
        Me.MessageFilterLabel.Size = New System.Drawing.Size(149, 18)
        Me.MessageFilterLabel.TabIndex = 86
        Me.MessageFilterLabel.Text = "Alle"
        '
        'MessageClearButton
        '
        Me.MessageClearButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MessageClearButton.Image = My.Resources.Resources.Delete_16
        Me.MessageClearButton.Location = New System.Drawing.Point(762, 6)
        Me.MessageClearButton.Name = "MessageClearButton"
        Me.MessageClearButton.Size = New System.Drawing.Size(27, 23)
        Me.MessageClearButton.TabIndex = 85
        Me.MessageClearButton.UseVisualStyleBackColor = True
        Me.MessageClearButton.Visible = False
        '
        'AddButton
        '
        Me.AddButton.Image = My.Resources.Resources.Comments_16
        Me.AddButton.Location = New System.Drawing.Point(3, 6)
        Me.AddButton.Name = "AddButton"
        Me.AddButton.Size = New System.Drawing.Size(27, 23)
        Me.AddButton.TabIndex = 84
        Me.AddButton.UseVisualStyleBackColor = True
        '
        'CommentsDataGridView
        '
        Me.CommentsDataGridView.AllowUserToAddRows = False
        Me.CommentsDataGridView.AllowUserToDeleteRows = False
        Me.CommentsDataGridView.AllowUserToOrderColumns = True
        Me.CommentsDataGridView.AllowUserToResizeRows = False
        Me.CommentsDataGridView.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CommentsDataGridView.BackgroundColor = System.Drawing.Color.White
        Me.CommentsDataGridView.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.CommentsDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.CommentsDataGridView.ColumnHeadersVisible = False
        Me.CommentsDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn6, Me.AccountID, Me.DataGridViewImageColumn1, Me.DataGridViewTextBoxColumn7})
        Me.CommentsDataGridView.EnableHeadersVisualStyles = False
        Me.CommentsDataGridView.GridColor = System.Drawing.Color.White
        Me.CommentsDataGridView.Location = New System.Drawing.Point(3, 33)
        Me.CommentsDataGridView.MultiSelect = False
        Me.CommentsDataGridView.Name = "CommentsDataGridView"
        Me.CommentsDataGridView.ReadOnly = True
        Me.CommentsDataGridView.RowHeadersVisible = False
        Me.CommentsDataGridView.RowTemplate.Height = 24
        Me.CommentsDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.CommentsDataGridView.Size = New System.Drawing.Size(786, 332)
        Me.CommentsDataGridView.TabIndex = 83
        Me.CommentsDataGridView.Visible = False
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Visible = False
        '
        'AccountID
        '
        Me.AccountID.HeaderText = "AccountID"
        Me.AccountID.Name = "AccountID"
        Me.AccountID.ReadOnly = True
        Me.AccountID.Visible = False
        '
        'DataGridViewImageColumn1
        '
        Me.DataGridViewImageColumn1.HeaderText = "Icon"
        Me.DataGridViewImageColumn1.MinimumWidth = 18
        Me.DataGridViewImageColumn1.Name = "DataGridViewImageColumn1"
        Me.DataGridViewImageColumn1.ReadOnly = True
        Me.DataGridViewImageColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewImageColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewImageColumn1.Width = 18
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn7.HeaderText = "Message"
        Me.DataGridViewTextBoxColumn7.MinimumWidth = 20
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        '
        'ChangesTabPage
        '
        Me.ChangesTabPage.Controls.Add(Me.DataGridViewMessages)
        Me.ChangesTabPage.Location = New System.Drawing.Point(4, 22)
        Me.ChangesTabPage.Name = "ChangesTabPage"
        Me.ChangesTabPage.Size = New System.Drawing.Size(792, 368)
        Me.ChangesTabPage.TabIndex = 6
        Me.ChangesTabPage.Text = "Letzte Änderungen"
        Me.ChangesTabPage.UseVisualStyleBackColor = True
        '
        'DataGridViewMessages
        '
        Me.DataGridViewMessages.AllowUserToAddRows = False
        Me.DataGridViewMessages.AllowUserToDeleteRows = False
        Me.DataGridViewMessages.AllowUserToOrderColumns = True
        Me.DataGridViewMessages.AllowUserToResizeRows = False
        Me.DataGridViewMessages.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewMessages.BackgroundColor = System.Drawing.Color.White
        Me.DataGridViewMessages.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewMessages.ColumnHeadersVisible = False
        Me.DataGridViewMessages.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewImageColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5})
        Me.DataGridViewMessages.EnableHeadersVisualStyles = False
        Me.DataGridViewMessages.GridColor = System.Drawing.Color.White
        Me.DataGridViewMessages.Location = New System.Drawing.Point(3, 33)
        Me.DataGridViewMessages.MultiSelect = False
        Me.DataGridViewMessages.Name = "DataGridViewMessages"
        Me.DataGridViewMessages.ReadOnly = True
        Me.DataGridViewMessages.RowHeadersVisible = False
        Me.DataGridViewMessages.RowTemplate.Height = 24
        Me.DataGridViewMessages.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewMessages.Size = New System.Drawing.Size(786, 332)
        Me.DataGridViewMessages.TabIndex = 82
        Me.DataGridViewMessages.Visible = False
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Typ"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Visible = False
        '
        'DataGridViewImageColumn3
        '
        Me.DataGridViewImageColumn3.HeaderText = "Icon"
        Me.DataGridViewImageColumn3.MinimumWidth = 18
        Me.DataGridViewImageColumn3.Name = "DataGridViewImageColumn3"
        Me.DataGridViewImageColumn3.ReadOnly = True
        Me.DataGridViewImageColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewImageColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewImageColumn3.Width = 18
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn4.HeaderText = "Message"
        Me.DataGridViewTextBoxColumn4.MinimumWidth = 20
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.FillWeight = 18.0!
        Me.DataGridViewTextBoxColumn5.HeaderText = "Actions"
        Me.DataGridViewTextBoxColumn5.MinimumWidth = 18
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 18
        '
        'MessageUpdateTimer
        '
        Me.MessageUpdateTimer.Interval = 900000
        '
        'BackgroundWorker1
        '
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(12, 9)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(374, 31)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "Änderungen und Kommentare"
        '
        'frmUpdates
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 450)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.MessagesTabControl)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmUpdates"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Änderungen und Kommentare"
        Me.MessagesTabControl.ResumeLayout(False)
        Me.CommentsTabPage.ResumeLayout(False)
        CType(Me.CommentsDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ChangesTabPage.ResumeLayout(False)
        CType(Me.DataGridViewMessages, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MessagesTabControl As System.Windows.Forms.TabControl
    Friend WithEvents CommentsTabPage As System.Windows.Forms.TabPage
    Friend WithEvents MessageFilterLabel As System.Windows.Forms.Label
    Friend WithEvents MessageClearButton As System.Windows.Forms.Button
    Friend WithEvents AddButton As System.Windows.Forms.Button
    Friend WithEvents CommentsDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AccountID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewImageColumn1 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ChangesTabPage As System.Windows.Forms.TabPage
    Friend WithEvents DataGridViewMessages As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewImageColumn3 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MessageUpdateTimer As System.Windows.Forms.Timer
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents Label7 As System.Windows.Forms.Label
End Class
