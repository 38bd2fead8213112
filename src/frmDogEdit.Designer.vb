<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDogEdit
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
        Me.FieldsTable = New System.Windows.Forms.TableLayoutPanel()
        Me.DognameTextBox = New System.Windows.Forms.TextBox()
        Me.NicknameTextBox = New System.Windows.Forms.TextBox()
        Me.GenderComboBox = New System.Windows.Forms.ComboBox()
        Me.DOBPicker = New System.Windows.Forms.DateTimePicker()
        Me.DODPicker = New System.Windows.Forms.DateTimePicker()
        Me.FatherComboBox = New System.Windows.Forms.ComboBox()
        Me.MotherComboBox = New System.Windows.Forms.ComboBox()
        Me.KennelComboBox = New System.Windows.Forms.ComboBox()
        Me.TattooTextBox = New System.Windows.Forms.TextBox()
        Me.ChipTextBox = New System.Windows.Forms.TextBox()
        Me.ID2TextBox = New System.Windows.Forms.TextBox()
        Me.SourceTextBox = New System.Windows.Forms.TextBox()
        Me.WebTextBox = New System.Windows.Forms.TextBox()
        Me.ExternalCheckBox = New System.Windows.Forms.CheckBox()
        Me.VisibleCheckBox = New System.Windows.Forms.CheckBox()
        Me.DescriptionTextBox = New System.Windows.Forms.TextBox()
        Me.NotesTextBox = New System.Windows.Forms.TextBox()
        Me.lblID = New System.Windows.Forms.Label()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.StudbookIDButton = New System.Windows.Forms.Button()
        Me.FieldsTable.SuspendLayout()
        Me.SuspendLayout()
        '
        'FieldsTable
        '
        Me.FieldsTable.ColumnCount = 2
        Me.FieldsTable.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.FieldsTable.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.FieldsTable.AutoScroll = True
        Me.FieldsTable.Padding = New System.Windows.Forms.Padding(6)
        Me.FieldsTable.Name = "FieldsTable"
        Me.FieldsTable.Controls.Add(New System.Windows.Forms.Label With {.Text = "Name", .AutoSize = True, .Anchor = System.Windows.Forms.AnchorStyles.Left}, 0, 0)
        Me.FieldsTable.Controls.Add(Me.DognameTextBox, 1, 0)
        Me.FieldsTable.Controls.Add(New System.Windows.Forms.Label With {.Text = "Rufname", .AutoSize = True, .Anchor = System.Windows.Forms.AnchorStyles.Left}, 0, 1)
        Me.FieldsTable.Controls.Add(Me.NicknameTextBox, 1, 1)
        Me.FieldsTable.Controls.Add(New System.Windows.Forms.Label With {.Text = "Geschlecht", .AutoSize = True, .Anchor = System.Windows.Forms.AnchorStyles.Left}, 0, 2)
        Me.FieldsTable.Controls.Add(Me.GenderComboBox, 1, 2)
        Me.FieldsTable.Controls.Add(New System.Windows.Forms.Label With {.Text = "Wurfdatum", .AutoSize = True, .Anchor = System.Windows.Forms.AnchorStyles.Left}, 0, 3)
        Me.FieldsTable.Controls.Add(Me.DOBPicker, 1, 3)
        Me.FieldsTable.Controls.Add(New System.Windows.Forms.Label With {.Text = "Todesdatum", .AutoSize = True, .Anchor = System.Windows.Forms.AnchorStyles.Left}, 0, 4)
        Me.FieldsTable.Controls.Add(Me.DODPicker, 1, 4)
        Me.FieldsTable.Controls.Add(New System.Windows.Forms.Label With {.Text = "Vater", .AutoSize = True, .Anchor = System.Windows.Forms.AnchorStyles.Left}, 0, 5)
        Me.FieldsTable.Controls.Add(Me.FatherComboBox, 1, 5)
        Me.FieldsTable.Controls.Add(New System.Windows.Forms.Label With {.Text = "Mutter", .AutoSize = True, .Anchor = System.Windows.Forms.AnchorStyles.Left}, 0, 6)
        Me.FieldsTable.Controls.Add(Me.MotherComboBox, 1, 6)
        Me.FieldsTable.Controls.Add(New System.Windows.Forms.Label With {.Text = "Zuchtstätte", .AutoSize = True, .Anchor = System.Windows.Forms.AnchorStyles.Left}, 0, 7)
        Me.FieldsTable.Controls.Add(Me.KennelComboBox, 1, 7)
        Me.FieldsTable.Controls.Add(New System.Windows.Forms.Label With {.Text = "Tätowierung", .AutoSize = True, .Anchor = System.Windows.Forms.AnchorStyles.Left}, 0, 8)
        Me.FieldsTable.Controls.Add(Me.TattooTextBox, 1, 8)
        Me.FieldsTable.Controls.Add(New System.Windows.Forms.Label With {.Text = "Chip", .AutoSize = True, .Anchor = System.Windows.Forms.AnchorStyles.Left}, 0, 9)
        Me.FieldsTable.Controls.Add(Me.ChipTextBox, 1, 9)
        Me.FieldsTable.Controls.Add(New System.Windows.Forms.Label With {.Text = "Externe ID", .AutoSize = True, .Anchor = System.Windows.Forms.AnchorStyles.Left}, 0, 10)
        Me.FieldsTable.Controls.Add(Me.ID2TextBox, 1, 10)
        Me.FieldsTable.Controls.Add(New System.Windows.Forms.Label With {.Text = "Quelle", .AutoSize = True, .Anchor = System.Windows.Forms.AnchorStyles.Left}, 0, 11)
        Me.FieldsTable.Controls.Add(Me.SourceTextBox, 1, 11)
        Me.FieldsTable.Controls.Add(New System.Windows.Forms.Label With {.Text = "Weblink", .AutoSize = True, .Anchor = System.Windows.Forms.AnchorStyles.Left}, 0, 12)
        Me.FieldsTable.Controls.Add(Me.WebTextBox, 1, 12)
        Me.FieldsTable.Controls.Add(New System.Windows.Forms.Label With {.Text = "Extern", .AutoSize = True, .Anchor = System.Windows.Forms.AnchorStyles.Left}, 0, 13)
        Me.FieldsTable.Controls.Add(Me.ExternalCheckBox, 1, 13)
        Me.FieldsTable.Controls.Add(New System.Windows.Forms.Label With {.Text = "Sichtbar", .AutoSize = True, .Anchor = System.Windows.Forms.AnchorStyles.Left}, 0, 14)
        Me.FieldsTable.Controls.Add(Me.VisibleCheckBox, 1, 14)
        Me.FieldsTable.Controls.Add(New System.Windows.Forms.Label With {.Text = "Beschreibung", .AutoSize = True, .Anchor = System.Windows.Forms.AnchorStyles.Left}, 0, 15)
        Me.FieldsTable.Controls.Add(Me.DescriptionTextBox, 1, 15)
        Me.FieldsTable.Controls.Add(New System.Windows.Forms.Label With {.Text = "Bemerkungen", .AutoSize = True, .Anchor = System.Windows.Forms.AnchorStyles.Left}, 0, 16)
        Me.FieldsTable.Controls.Add(Me.NotesTextBox, 1, 16)
        '
        'DognameTextBox
        '
        Me.DognameTextBox.Name = "DognameTextBox"
        Me.DognameTextBox.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'NicknameTextBox
        '
        Me.NicknameTextBox.Name = "NicknameTextBox"
        Me.NicknameTextBox.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'GenderComboBox
        '
        Me.GenderComboBox.Name = "GenderComboBox"
        Me.GenderComboBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GenderComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'DOBPicker
        '
        Me.DOBPicker.Name = "DOBPicker"
        Me.DOBPicker.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DOBPicker.ShowCheckBox = True
        Me.DOBPicker.Format = System.Windows.Forms.DateTimePickerFormat.Short
        '
        'DODPicker
        '
        Me.DODPicker.Name = "DODPicker"
        Me.DODPicker.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DODPicker.ShowCheckBox = True
        Me.DODPicker.Format = System.Windows.Forms.DateTimePickerFormat.Short
        '
        'FatherComboBox
        '
        Me.FatherComboBox.Name = "FatherComboBox"
        Me.FatherComboBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FatherComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'MotherComboBox
        '
        Me.MotherComboBox.Name = "MotherComboBox"
        Me.MotherComboBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MotherComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'KennelComboBox
        '
        Me.KennelComboBox.Name = "KennelComboBox"
        Me.KennelComboBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KennelComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'TattooTextBox
        '
        Me.TattooTextBox.Name = "TattooTextBox"
        Me.TattooTextBox.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'ChipTextBox
        '
        Me.ChipTextBox.Name = "ChipTextBox"
        Me.ChipTextBox.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'ID2TextBox
        '
        Me.ID2TextBox.Name = "ID2TextBox"
        Me.ID2TextBox.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'SourceTextBox
        '
        Me.SourceTextBox.Name = "SourceTextBox"
        Me.SourceTextBox.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'WebTextBox
        '
        Me.WebTextBox.Name = "WebTextBox"
        Me.WebTextBox.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'ExternalCheckBox
        '
        Me.ExternalCheckBox.Name = "ExternalCheckBox"
        Me.ExternalCheckBox.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'VisibleCheckBox
        '
        Me.VisibleCheckBox.Name = "VisibleCheckBox"
        Me.VisibleCheckBox.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'DescriptionTextBox
        '
        Me.DescriptionTextBox.Name = "DescriptionTextBox"
        Me.DescriptionTextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DescriptionTextBox.Multiline = True
        Me.DescriptionTextBox.Height = 60
        Me.DescriptionTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        '
        'NotesTextBox
        '
        Me.NotesTextBox.Name = "NotesTextBox"
        Me.NotesTextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NotesTextBox.Multiline = True
        Me.NotesTextBox.Height = 60
        Me.NotesTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        '
        'lblID
        '
        Me.lblID.Name = "lblID"
        Me.lblID.Visible = False
        '
        'OK_Button
        '
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Text = "OK"
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Text = "Abbrechen"
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        '
        'StudbookIDButton
        '
        Me.StudbookIDButton.Name = "StudbookIDButton"
        Me.StudbookIDButton.Text = "Zuchtbuch-Kennung..."
        Me.StudbookIDButton.Size = New System.Drawing.Size(140, 23)
        Me.StudbookIDButton.Location = New System.Drawing.Point(8, 497)
        Me.StudbookIDButton.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        '
        'frmDogEdit
        '
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(460, 529)
        Me.FieldsTable.Size = New System.Drawing.Size(460, 489)
        Me.FieldsTable.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.OK_Button.Location = New System.Drawing.Point(292, 497)
        Me.Cancel_Button.Location = New System.Drawing.Point(375, 497)
        Me.Controls.Add(Me.FieldsTable)
        Me.Controls.Add(Me.lblID)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.StudbookIDButton)
        Me.MinimizeBox = False
        Me.Name = "frmDogEdit"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Hund bearbeiten"
        Me.FieldsTable.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents FieldsTable As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents DognameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents NicknameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents GenderComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents DOBPicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents DODPicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents FatherComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents MotherComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents KennelComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents TattooTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ChipTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ID2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents SourceTextBox As System.Windows.Forms.TextBox
    Friend WithEvents WebTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ExternalCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents VisibleCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents DescriptionTextBox As System.Windows.Forms.TextBox
    Friend WithEvents NotesTextBox As System.Windows.Forms.TextBox
    Friend WithEvents lblID As System.Windows.Forms.Label
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents StudbookIDButton As System.Windows.Forms.Button
End Class
