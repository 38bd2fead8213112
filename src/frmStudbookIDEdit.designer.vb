<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStudbookIDEdit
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
        Me.CancelButton = New System.Windows.Forms.Button()
        Me.OKButton = New System.Windows.Forms.Button()
        Me.ValidPicker = New System.Windows.Forms.DateTimePicker()
        Me.CallnameLabel = New System.Windows.Forms.Label()
        Me.StudbookIDText = New System.Windows.Forms.TextBox()
        Me.DOBLabel = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CountriesComboBox = New System.Windows.Forms.ComboBox()
        Me.SuspendLayout()
        '
        'CancelButton
        '
        Me.CancelButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CancelButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelButton.Location = New System.Drawing.Point(227, 183)
        Me.CancelButton.Name = "CancelButton"
        Me.CancelButton.Size = New System.Drawing.Size(94, 23)
        Me.CancelButton.TabIndex = 4
        Me.CancelButton.Text = "Abbrechen"
        Me.CancelButton.UseVisualStyleBackColor = True
        '
        'OKButton
        '
        Me.OKButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OKButton.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OKButton.Location = New System.Drawing.Point(127, 183)
        Me.OKButton.Name = "OKButton"
        Me.OKButton.Size = New System.Drawing.Size(94, 23)
        Me.OKButton.TabIndex = 3
        Me.OKButton.Text = "OK"
        Me.OKButton.UseVisualStyleBackColor = True
        '
        'ValidPicker
        '
        Me.ValidPicker.CustomFormat = "dd.MM.yyyy"
        Me.ValidPicker.Location = New System.Drawing.Point(25, 133)
        Me.ValidPicker.Name = "ValidPicker"
        Me.ValidPicker.Size = New System.Drawing.Size(200, 20)
        Me.ValidPicker.TabIndex = 2
        '
        'CallnameLabel
        '
        Me.CallnameLabel.AutoSize = True
        Me.CallnameLabel.Location = New System.Drawing.Point(12, 16)
        Me.CallnameLabel.Name = "CallnameLabel"
        Me.CallnameLabel.Size = New System.Drawing.Size(105, 13)
        Me.CallnameLabel.TabIndex = 54
        Me.CallnameLabel.Text = "Zuchtbuch-Kennung"
        '
        'StudbookIDText
        '
        Me.StudbookIDText.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StudbookIDText.Location = New System.Drawing.Point(25, 32)
        Me.StudbookIDText.MaxLength = 255
        Me.StudbookIDText.Name = "StudbookIDText"
        Me.StudbookIDText.Size = New System.Drawing.Size(292, 20)
        Me.StudbookIDText.TabIndex = 0
        '
        'DOBLabel
        '
        Me.DOBLabel.AutoSize = True
        Me.DOBLabel.Location = New System.Drawing.Point(12, 117)
        Me.DOBLabel.Name = "DOBLabel"
        Me.DOBLabel.Size = New System.Drawing.Size(49, 13)
        Me.DOBLabel.TabIndex = 53
        Me.DOBLabel.Text = "Gültig ab"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 61)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(31, 13)
        Me.Label1.TabIndex = 55
        Me.Label1.Text = "Land"
        '
        'CountriesComboBox
        '
        Me.CountriesComboBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CountriesComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CountriesComboBox.FormattingEnabled = True
        Me.CountriesComboBox.Location = New System.Drawing.Point(25, 77)
        Me.CountriesComboBox.Name = "CountriesComboBox"
        Me.CountriesComboBox.Size = New System.Drawing.Size(292, 21)
        Me.CountriesComboBox.TabIndex = 1
        '
        'frmStudbookIDEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(329, 214)
        Me.ControlBox = False
        Me.Controls.Add(Me.CountriesComboBox)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ValidPicker)
        Me.Controls.Add(Me.CallnameLabel)
        Me.Controls.Add(Me.StudbookIDText)
        Me.Controls.Add(Me.DOBLabel)
        Me.Controls.Add(Me.OKButton)
        Me.Controls.Add(Me.CancelButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmStudbookIDEdit"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Zuchtbuch-Kennung"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CancelButton As Button
    Friend WithEvents OKButton As Button
    Friend WithEvents ValidPicker As DateTimePicker
    Friend WithEvents CallnameLabel As Label
    Friend WithEvents StudbookIDText As TextBox
    Friend WithEvents DOBLabel As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents CountriesComboBox As ComboBox
End Class
