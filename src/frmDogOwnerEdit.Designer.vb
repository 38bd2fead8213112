<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDogOwnerEdit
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
        Me.CancelButton = New System.Windows.Forms.Button()
        Me.OKButton = New System.Windows.Forms.Button()
        Me.ValidPicker = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.NotesTextBox = New System.Windows.Forms.TextBox()
        Me.DOBLabel = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.IDLabel = New System.Windows.Forms.Label()
        Me.DOGIDLabel = New System.Windows.Forms.Label()
        Me.CallnameLabel = New System.Windows.Forms.Label()
        Me.PersonFreeTextBox = New System.Windows.Forms.TextBox()
        Me.SelectButton = New System.Windows.Forms.Button()
        Me.PersonTextBox = New System.Windows.Forms.TextBox()
        Me.UntilPicker = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.MainPanel = New System.Windows.Forms.Panel()
        Me.StatusInfoLabel = New System.Windows.Forms.Label()
        Me.lblID = New System.Windows.Forms.Label()
        Me.TYPELabel = New System.Windows.Forms.Label()
        Me.CopyDateButton = New System.Windows.Forms.Button()
        Me.UntilDateDeleteButton = New System.Windows.Forms.Button()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.MainPanel.SuspendLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CancelButton
        '
        Me.CancelButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CancelButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelButton.Location = New System.Drawing.Point(236, 337)
        Me.CancelButton.Name = "CancelButton"
        Me.CancelButton.Size = New System.Drawing.Size(94, 23)
        Me.CancelButton.TabIndex = 8
        Me.CancelButton.Text = "Abbrechen"
        Me.CancelButton.UseVisualStyleBackColor = True
        '
        'OKButton
        '
        Me.OKButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OKButton.Location = New System.Drawing.Point(136, 337)
        Me.OKButton.Name = "OKButton"
        Me.OKButton.Size = New System.Drawing.Size(94, 23)
        Me.OKButton.TabIndex = 7
        Me.OKButton.Text = "OK"
        Me.OKButton.UseVisualStyleBackColor = True
        '
        'ValidPicker
        '
        Me.ValidPicker.CustomFormat = "dd.MM.yyyy"
        Me.ValidPicker.Location = New System.Drawing.Point(25, 156)
        Me.ValidPicker.Name = "ValidPicker"
        Me.ValidPicker.Size = New System.Drawing.Size(200, 20)
        Me.ValidPicker.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(14, 236)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(43, 13)
        Me.Label2.TabIndex = 54
        Me.Label2.Text = "Notizen"
        '
        'NotesTextBox
        '
        Me.NotesTextBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NotesTextBox.Location = New System.Drawing.Point(27, 252)
        Me.NotesTextBox.MaxLength = 5000
        Me.NotesTextBox.Multiline = True
        Me.NotesTextBox.Name = "NotesTextBox"
        Me.NotesTextBox.Size = New System.Drawing.Size(303, 57)
        Me.NotesTextBox.TabIndex = 6
        '
        'DOBLabel
        '
        Me.DOBLabel.AutoSize = True
        Me.DOBLabel.Location = New System.Drawing.Point(12, 140)
        Me.DOBLabel.Name = "DOBLabel"
        Me.DOBLabel.Size = New System.Drawing.Size(55, 13)
        Me.DOBLabel.TabIndex = 53
        Me.DOBLabel.Text = "Gültig von"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 37)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(45, 13)
        Me.Label1.TabIndex = 55
        Me.Label1.Text = "Adresse"
        '
        'IDLabel
        '
        Me.IDLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.IDLabel.AutoSize = True
        Me.IDLabel.Location = New System.Drawing.Point(8, 359)
        Me.IDLabel.Name = "IDLabel"
        Me.IDLabel.Size = New System.Drawing.Size(18, 13)
        Me.IDLabel.TabIndex = 57
        Me.IDLabel.Text = "ID"
        Me.IDLabel.Visible = False
        '
        'DOGIDLabel
        '
        Me.DOGIDLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DOGIDLabel.AutoSize = True
        Me.DOGIDLabel.Location = New System.Drawing.Point(32, 359)
        Me.DOGIDLabel.Name = "DOGIDLabel"
        Me.DOGIDLabel.Size = New System.Drawing.Size(42, 13)
        Me.DOGIDLabel.TabIndex = 58
        Me.DOGIDLabel.Text = "DOGID"
        Me.DOGIDLabel.Visible = False
        '
        'CallnameLabel
        '
        Me.CallnameLabel.AutoSize = True
        Me.CallnameLabel.Location = New System.Drawing.Point(11, 87)
        Me.CallnameLabel.Name = "CallnameLabel"
        Me.CallnameLabel.Size = New System.Drawing.Size(72, 13)
        Me.CallnameLabel.TabIndex = 60
        Me.CallnameLabel.Text = "Beschreibung"
        '
        'PersonFreeTextBox
        '
        Me.PersonFreeTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PersonFreeTextBox.Location = New System.Drawing.Point(24, 103)
        Me.PersonFreeTextBox.MaxLength = 255
        Me.PersonFreeTextBox.Name = "PersonFreeTextBox"
        Me.PersonFreeTextBox.Size = New System.Drawing.Size(303, 20)
        Me.PersonFreeTextBox.TabIndex = 1
        '
        'SelectButton
        '
        Me.SelectButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SelectButton.Location = New System.Drawing.Point(230, 51)
        Me.SelectButton.Name = "SelectButton"
        Me.SelectButton.Size = New System.Drawing.Size(94, 23)
        Me.SelectButton.TabIndex = 0
        Me.SelectButton.Text = "Auswählen"
        Me.SelectButton.UseVisualStyleBackColor = True
        '
        'PersonTextBox
        '
        Me.PersonTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PersonTextBox.Location = New System.Drawing.Point(21, 53)
        Me.PersonTextBox.MaxLength = 255
        Me.PersonTextBox.Name = "PersonTextBox"
        Me.PersonTextBox.ReadOnly = True
        Me.PersonTextBox.Size = New System.Drawing.Size(203, 20)
        Me.PersonTextBox.TabIndex = 1
        '
        'UntilPicker
        '
        Me.UntilPicker.CustomFormat = "dd.MM.yyyy"
        Me.UntilPicker.Location = New System.Drawing.Point(25, 207)
        Me.UntilPicker.Name = "UntilPicker"
        Me.UntilPicker.Size = New System.Drawing.Size(200, 20)
        Me.UntilPicker.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 188)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 13)
        Me.Label3.TabIndex = 64
        Me.Label3.Text = "Gültig bis (optional)"
        '
        'MainPanel
        '
        Me.MainPanel.BackColor = System.Drawing.Color.Gray
        Me.MainPanel.Controls.Add(Me.StatusInfoLabel)
        Me.MainPanel.Controls.Add(Me.lblID)
        Me.MainPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.MainPanel.Location = New System.Drawing.Point(0, 0)
        Me.MainPanel.Name = "MainPanel"
        Me.MainPanel.Size = New System.Drawing.Size(338, 24)
        Me.MainPanel.TabIndex = 154
        '
        'StatusInfoLabel
        '
        Me.StatusInfoLabel.AutoSize = True
        Me.StatusInfoLabel.ForeColor = System.Drawing.Color.White
        Me.StatusInfoLabel.Location = New System.Drawing.Point(11, 5)
        Me.StatusInfoLabel.Name = "StatusInfoLabel"
        Me.StatusInfoLabel.Size = New System.Drawing.Size(98, 13)
        Me.StatusInfoLabel.TabIndex = 41
        Me.StatusInfoLabel.Text = "Dataset information"
        '
        'lblID
        '
        Me.lblID.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblID.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblID.Location = New System.Drawing.Point(736, 3)
        Me.lblID.Name = "lblID"
        Me.lblID.Size = New System.Drawing.Size(52, 15)
        Me.lblID.TabIndex = 152
        Me.lblID.Text = "lblID"
        Me.lblID.Visible = False
        '
        'TYPELabel
        '
        Me.TYPELabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TYPELabel.AutoSize = True
        Me.TYPELabel.Location = New System.Drawing.Point(92, 359)
        Me.TYPELabel.Name = "TYPELabel"
        Me.TYPELabel.Size = New System.Drawing.Size(35, 13)
        Me.TYPELabel.TabIndex = 155
        Me.TYPELabel.Text = "TYPE"
        Me.TYPELabel.Visible = False
        '
        'CopyDateButton
        '
        Me.CopyDateButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CopyDateButton.Image = My.Resources.Resources.Plus_16
        Me.CopyDateButton.Location = New System.Drawing.Point(25, 204)
        Me.CopyDateButton.Name = "CopyDateButton"
        Me.CopyDateButton.Size = New System.Drawing.Size(25, 23)
        Me.CopyDateButton.TabIndex = 3
        Me.CopyDateButton.UseVisualStyleBackColor = True
        '
        'UntilDateDeleteButton
        '
        Me.UntilDateDeleteButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UntilDateDeleteButton.Image = My.Resources.Resources.Delete_16
        Me.UntilDateDeleteButton.Location = New System.Drawing.Point(231, 204)
        Me.UntilDateDeleteButton.Name = "UntilDateDeleteButton"
        Me.UntilDateDeleteButton.Size = New System.Drawing.Size(25, 23)
        Me.UntilDateDeleteButton.TabIndex = 5
        Me.UntilDateDeleteButton.UseVisualStyleBackColor = True
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'frmDogOwnerEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(338, 368)
        Me.ControlBox = False
        Me.Controls.Add(Me.UntilDateDeleteButton)
        Me.Controls.Add(Me.CopyDateButton)
        Me.Controls.Add(Me.TYPELabel)
        Me.Controls.Add(Me.MainPanel)
        Me.Controls.Add(Me.UntilPicker)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.SelectButton)
        Me.Controls.Add(Me.PersonTextBox)
        Me.Controls.Add(Me.CallnameLabel)
        Me.Controls.Add(Me.PersonFreeTextBox)
        Me.Controls.Add(Me.DOGIDLabel)
        Me.Controls.Add(Me.IDLabel)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ValidPicker)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.NotesTextBox)
        Me.Controls.Add(Me.DOBLabel)
        Me.Controls.Add(Me.OKButton)
        Me.Controls.Add(Me.CancelButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDogOwnerEdit"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Person bearbeiten"
        Me.MainPanel.ResumeLayout(False)
        Me.MainPanel.PerformLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CancelButton As System.Windows.Forms.Button
    Friend WithEvents OKButton As System.Windows.Forms.Button
    Friend WithEvents ValidPicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents NotesTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DOBLabel As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents IDLabel As System.Windows.Forms.Label
    Friend WithEvents DOGIDLabel As System.Windows.Forms.Label
    Friend WithEvents CallnameLabel As System.Windows.Forms.Label
    Friend WithEvents PersonFreeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SelectButton As System.Windows.Forms.Button
    Friend WithEvents PersonTextBox As System.Windows.Forms.TextBox
    Friend WithEvents UntilPicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents MainPanel As System.Windows.Forms.Panel
    Friend WithEvents StatusInfoLabel As System.Windows.Forms.Label
    Friend WithEvents lblID As System.Windows.Forms.Label
    Friend WithEvents TYPELabel As System.Windows.Forms.Label
    Friend WithEvents CopyDateButton As System.Windows.Forms.Button
    Friend WithEvents UntilDateDeleteButton As System.Windows.Forms.Button
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
End Class
