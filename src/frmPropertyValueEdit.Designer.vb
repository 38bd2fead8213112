<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPropertyValueEdit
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
        Me.PropertyComboBox = New System.Windows.Forms.ComboBox()
        Me.FreetextTextBox = New System.Windows.Forms.TextBox()
        Me.ListComboBox = New System.Windows.Forms.ComboBox()
        Me.Number1TextBox = New System.Windows.Forms.TextBox()
        Me.Number2TextBox = New System.Windows.Forms.TextBox()
        Me.Number3TextBox = New System.Windows.Forms.TextBox()
        Me.ValueDatePicker = New System.Windows.Forms.DateTimePicker()
        Me.MeasureDatePicker = New System.Windows.Forms.DateTimePicker()
        Me.MeasureNameTextBox = New System.Windows.Forms.TextBox()
        Me.WeblinkTextBox = New System.Windows.Forms.TextBox()
        Me.NotesTextBox = New System.Windows.Forms.TextBox()
        Me.lblID = New System.Windows.Forms.Label()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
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
        Me.FieldsTable.Controls.Add(New System.Windows.Forms.Label With {.Text = "Eigenschaft", .AutoSize = True, .Anchor = System.Windows.Forms.AnchorStyles.Left}, 0, 0)
        Me.FieldsTable.Controls.Add(Me.PropertyComboBox, 1, 0)
        Me.FieldsTable.Controls.Add(New System.Windows.Forms.Label With {.Text = "Text", .AutoSize = True, .Anchor = System.Windows.Forms.AnchorStyles.Left}, 0, 1)
        Me.FieldsTable.Controls.Add(Me.FreetextTextBox, 1, 1)
        Me.FieldsTable.Controls.Add(New System.Windows.Forms.Label With {.Text = "Liste", .AutoSize = True, .Anchor = System.Windows.Forms.AnchorStyles.Left}, 0, 2)
        Me.FieldsTable.Controls.Add(Me.ListComboBox, 1, 2)
        Me.FieldsTable.Controls.Add(New System.Windows.Forms.Label With {.Text = "Zahl 1", .AutoSize = True, .Anchor = System.Windows.Forms.AnchorStyles.Left}, 0, 3)
        Me.FieldsTable.Controls.Add(Me.Number1TextBox, 1, 3)
        Me.FieldsTable.Controls.Add(New System.Windows.Forms.Label With {.Text = "Zahl 2", .AutoSize = True, .Anchor = System.Windows.Forms.AnchorStyles.Left}, 0, 4)
        Me.FieldsTable.Controls.Add(Me.Number2TextBox, 1, 4)
        Me.FieldsTable.Controls.Add(New System.Windows.Forms.Label With {.Text = "Zahl 3", .AutoSize = True, .Anchor = System.Windows.Forms.AnchorStyles.Left}, 0, 5)
        Me.FieldsTable.Controls.Add(Me.Number3TextBox, 1, 5)
        Me.FieldsTable.Controls.Add(New System.Windows.Forms.Label With {.Text = "Datum", .AutoSize = True, .Anchor = System.Windows.Forms.AnchorStyles.Left}, 0, 6)
        Me.FieldsTable.Controls.Add(Me.ValueDatePicker, 1, 6)
        Me.FieldsTable.Controls.Add(New System.Windows.Forms.Label With {.Text = "Erfasst am", .AutoSize = True, .Anchor = System.Windows.Forms.AnchorStyles.Left}, 0, 7)
        Me.FieldsTable.Controls.Add(Me.MeasureDatePicker, 1, 7)
        Me.FieldsTable.Controls.Add(New System.Windows.Forms.Label With {.Text = "Erfasst von", .AutoSize = True, .Anchor = System.Windows.Forms.AnchorStyles.Left}, 0, 8)
        Me.FieldsTable.Controls.Add(Me.MeasureNameTextBox, 1, 8)
        Me.FieldsTable.Controls.Add(New System.Windows.Forms.Label With {.Text = "Dokumente / Link", .AutoSize = True, .Anchor = System.Windows.Forms.AnchorStyles.Left}, 0, 9)
        Me.FieldsTable.Controls.Add(Me.WeblinkTextBox, 1, 9)
        Me.FieldsTable.Controls.Add(New System.Windows.Forms.Label With {.Text = "Bemerkungen", .AutoSize = True, .Anchor = System.Windows.Forms.AnchorStyles.Left}, 0, 10)
        Me.FieldsTable.Controls.Add(Me.NotesTextBox, 1, 10)
        '
        'PropertyComboBox
        '
        Me.PropertyComboBox.Name = "PropertyComboBox"
        Me.PropertyComboBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PropertyComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'FreetextTextBox
        '
        Me.FreetextTextBox.Name = "FreetextTextBox"
        Me.FreetextTextBox.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'ListComboBox
        '
        Me.ListComboBox.Name = "ListComboBox"
        Me.ListComboBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Number1TextBox
        '
        Me.Number1TextBox.Name = "Number1TextBox"
        Me.Number1TextBox.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'Number2TextBox
        '
        Me.Number2TextBox.Name = "Number2TextBox"
        Me.Number2TextBox.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'Number3TextBox
        '
        Me.Number3TextBox.Name = "Number3TextBox"
        Me.Number3TextBox.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'ValueDatePicker
        '
        Me.ValueDatePicker.Name = "ValueDatePicker"
        Me.ValueDatePicker.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ValueDatePicker.ShowCheckBox = True
        Me.ValueDatePicker.Format = System.Windows.Forms.DateTimePickerFormat.Short
        '
        'MeasureDatePicker
        '
        Me.MeasureDatePicker.Name = "MeasureDatePicker"
        Me.MeasureDatePicker.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MeasureDatePicker.ShowCheckBox = True
        Me.MeasureDatePicker.Format = System.Windows.Forms.DateTimePickerFormat.Short
        '
        'MeasureNameTextBox
        '
        Me.MeasureNameTextBox.Name = "MeasureNameTextBox"
        Me.MeasureNameTextBox.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'WeblinkTextBox
        '
        Me.WeblinkTextBox.Name = "WeblinkTextBox"
        Me.WeblinkTextBox.Dock = System.Windows.Forms.DockStyle.Fill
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
        'frmPropertyValueEdit
        '
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(460, 367)
        Me.FieldsTable.Size = New System.Drawing.Size(460, 327)
        Me.FieldsTable.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.OK_Button.Location = New System.Drawing.Point(292, 335)
        Me.Cancel_Button.Location = New System.Drawing.Point(375, 335)
        Me.Controls.Add(Me.FieldsTable)
        Me.Controls.Add(Me.lblID)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Cancel_Button)
        Me.MinimizeBox = False
        Me.Name = "frmPropertyValueEdit"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Eigenschaft bearbeiten"
        Me.FieldsTable.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents FieldsTable As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents PropertyComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents FreetextTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ListComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Number1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Number2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Number3TextBox As System.Windows.Forms.TextBox
    Friend WithEvents ValueDatePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents MeasureDatePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents MeasureNameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents WeblinkTextBox As System.Windows.Forms.TextBox
    Friend WithEvents NotesTextBox As System.Windows.Forms.TextBox
    Friend WithEvents lblID As System.Windows.Forms.Label
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
End Class
