<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmThrowsEdit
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
        Me.ThrowNameTextBox = New System.Windows.Forms.TextBox()
        Me.ID2TextBox = New System.Windows.Forms.TextBox()
        Me.StatusComboBox = New System.Windows.Forms.ComboBox()
        Me.KennelComboBox = New System.Windows.Forms.ComboBox()
        Me.MaleComboBox = New System.Windows.Forms.ComboBox()
        Me.FemaleComboBox = New System.Windows.Forms.ComboBox()
        Me.PlanYearNumeric = New System.Windows.Forms.NumericUpDown()
        Me.CoveredPicker = New System.Windows.Forms.DateTimePicker()
        Me.ThrownPicker = New System.Windows.Forms.DateTimePicker()
        Me.CompletionPicker = New System.Windows.Forms.DateTimePicker()
        Me.MaleNumeric = New System.Windows.Forms.NumericUpDown()
        Me.FemaleNumeric = New System.Windows.Forms.NumericUpDown()
        Me.MaleAliveNumeric = New System.Windows.Forms.NumericUpDown()
        Me.FemaleAliveNumeric = New System.Windows.Forms.NumericUpDown()
        Me.ExternalCheckBox = New System.Windows.Forms.CheckBox()
        Me.VisibleCheckBox = New System.Windows.Forms.CheckBox()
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
        Me.FieldsTable.Controls.Add(New System.Windows.Forms.Label With {.Text = "Wurfname", .AutoSize = True, .Anchor = System.Windows.Forms.AnchorStyles.Left}, 0, 0)
        Me.FieldsTable.Controls.Add(Me.ThrowNameTextBox, 1, 0)
        Me.FieldsTable.Controls.Add(New System.Windows.Forms.Label With {.Text = "Externe ID", .AutoSize = True, .Anchor = System.Windows.Forms.AnchorStyles.Left}, 0, 1)
        Me.FieldsTable.Controls.Add(Me.ID2TextBox, 1, 1)
        Me.FieldsTable.Controls.Add(New System.Windows.Forms.Label With {.Text = "Status", .AutoSize = True, .Anchor = System.Windows.Forms.AnchorStyles.Left}, 0, 2)
        Me.FieldsTable.Controls.Add(Me.StatusComboBox, 1, 2)
        Me.FieldsTable.Controls.Add(New System.Windows.Forms.Label With {.Text = "Zuchtstätte", .AutoSize = True, .Anchor = System.Windows.Forms.AnchorStyles.Left}, 0, 3)
        Me.FieldsTable.Controls.Add(Me.KennelComboBox, 1, 3)
        Me.FieldsTable.Controls.Add(New System.Windows.Forms.Label With {.Text = "Rüde", .AutoSize = True, .Anchor = System.Windows.Forms.AnchorStyles.Left}, 0, 4)
        Me.FieldsTable.Controls.Add(Me.MaleComboBox, 1, 4)
        Me.FieldsTable.Controls.Add(New System.Windows.Forms.Label With {.Text = "Hündin", .AutoSize = True, .Anchor = System.Windows.Forms.AnchorStyles.Left}, 0, 5)
        Me.FieldsTable.Controls.Add(Me.FemaleComboBox, 1, 5)
        Me.FieldsTable.Controls.Add(New System.Windows.Forms.Label With {.Text = "Planjahr", .AutoSize = True, .Anchor = System.Windows.Forms.AnchorStyles.Left}, 0, 6)
        Me.FieldsTable.Controls.Add(Me.PlanYearNumeric, 1, 6)
        Me.FieldsTable.Controls.Add(New System.Windows.Forms.Label With {.Text = "Gedeckt am", .AutoSize = True, .Anchor = System.Windows.Forms.AnchorStyles.Left}, 0, 7)
        Me.FieldsTable.Controls.Add(Me.CoveredPicker, 1, 7)
        Me.FieldsTable.Controls.Add(New System.Windows.Forms.Label With {.Text = "Geworfen am", .AutoSize = True, .Anchor = System.Windows.Forms.AnchorStyles.Left}, 0, 8)
        Me.FieldsTable.Controls.Add(Me.ThrownPicker, 1, 8)
        Me.FieldsTable.Controls.Add(New System.Windows.Forms.Label With {.Text = "Abschluss am", .AutoSize = True, .Anchor = System.Windows.Forms.AnchorStyles.Left}, 0, 9)
        Me.FieldsTable.Controls.Add(Me.CompletionPicker, 1, 9)
        Me.FieldsTable.Controls.Add(New System.Windows.Forms.Label With {.Text = "Rüden geworfen", .AutoSize = True, .Anchor = System.Windows.Forms.AnchorStyles.Left}, 0, 10)
        Me.FieldsTable.Controls.Add(Me.MaleNumeric, 1, 10)
        Me.FieldsTable.Controls.Add(New System.Windows.Forms.Label With {.Text = "Hündinnen geworfen", .AutoSize = True, .Anchor = System.Windows.Forms.AnchorStyles.Left}, 0, 11)
        Me.FieldsTable.Controls.Add(Me.FemaleNumeric, 1, 11)
        Me.FieldsTable.Controls.Add(New System.Windows.Forms.Label With {.Text = "Rüden lebend", .AutoSize = True, .Anchor = System.Windows.Forms.AnchorStyles.Left}, 0, 12)
        Me.FieldsTable.Controls.Add(Me.MaleAliveNumeric, 1, 12)
        Me.FieldsTable.Controls.Add(New System.Windows.Forms.Label With {.Text = "Hündinnen lebend", .AutoSize = True, .Anchor = System.Windows.Forms.AnchorStyles.Left}, 0, 13)
        Me.FieldsTable.Controls.Add(Me.FemaleAliveNumeric, 1, 13)
        Me.FieldsTable.Controls.Add(New System.Windows.Forms.Label With {.Text = "Extern", .AutoSize = True, .Anchor = System.Windows.Forms.AnchorStyles.Left}, 0, 14)
        Me.FieldsTable.Controls.Add(Me.ExternalCheckBox, 1, 14)
        Me.FieldsTable.Controls.Add(New System.Windows.Forms.Label With {.Text = "Sichtbar", .AutoSize = True, .Anchor = System.Windows.Forms.AnchorStyles.Left}, 0, 15)
        Me.FieldsTable.Controls.Add(Me.VisibleCheckBox, 1, 15)
        Me.FieldsTable.Controls.Add(New System.Windows.Forms.Label With {.Text = "Bemerkungen", .AutoSize = True, .Anchor = System.Windows.Forms.AnchorStyles.Left}, 0, 16)
        Me.FieldsTable.Controls.Add(Me.NotesTextBox, 1, 16)
        '
        'ThrowNameTextBox
        '
        Me.ThrowNameTextBox.Name = "ThrowNameTextBox"
        Me.ThrowNameTextBox.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'ID2TextBox
        '
        Me.ID2TextBox.Name = "ID2TextBox"
        Me.ID2TextBox.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'StatusComboBox
        '
        Me.StatusComboBox.Name = "StatusComboBox"
        Me.StatusComboBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.StatusComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'KennelComboBox
        '
        Me.KennelComboBox.Name = "KennelComboBox"
        Me.KennelComboBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KennelComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'MaleComboBox
        '
        Me.MaleComboBox.Name = "MaleComboBox"
        Me.MaleComboBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MaleComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'FemaleComboBox
        '
        Me.FemaleComboBox.Name = "FemaleComboBox"
        Me.FemaleComboBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FemaleComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'PlanYearNumeric
        '
        Me.PlanYearNumeric.Name = "PlanYearNumeric"
        Me.PlanYearNumeric.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PlanYearNumeric.Maximum = 2100
        '
        'CoveredPicker
        '
        Me.CoveredPicker.Name = "CoveredPicker"
        Me.CoveredPicker.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CoveredPicker.ShowCheckBox = True
        Me.CoveredPicker.Format = System.Windows.Forms.DateTimePickerFormat.Short
        '
        'ThrownPicker
        '
        Me.ThrownPicker.Name = "ThrownPicker"
        Me.ThrownPicker.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ThrownPicker.ShowCheckBox = True
        Me.ThrownPicker.Format = System.Windows.Forms.DateTimePickerFormat.Short
        '
        'CompletionPicker
        '
        Me.CompletionPicker.Name = "CompletionPicker"
        Me.CompletionPicker.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CompletionPicker.ShowCheckBox = True
        Me.CompletionPicker.Format = System.Windows.Forms.DateTimePickerFormat.Short
        '
        'MaleNumeric
        '
        Me.MaleNumeric.Name = "MaleNumeric"
        Me.MaleNumeric.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'FemaleNumeric
        '
        Me.FemaleNumeric.Name = "FemaleNumeric"
        Me.FemaleNumeric.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'MaleAliveNumeric
        '
        Me.MaleAliveNumeric.Name = "MaleAliveNumeric"
        Me.MaleAliveNumeric.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'FemaleAliveNumeric
        '
        Me.FemaleAliveNumeric.Name = "FemaleAliveNumeric"
        Me.FemaleAliveNumeric.Dock = System.Windows.Forms.DockStyle.Fill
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
        'frmThrowsEdit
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
        Me.MinimizeBox = False
        Me.Name = "frmThrowsEdit"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Wurf bearbeiten"
        Me.FieldsTable.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents FieldsTable As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ThrowNameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ID2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents StatusComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents KennelComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents MaleComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents FemaleComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents PlanYearNumeric As System.Windows.Forms.NumericUpDown
    Friend WithEvents CoveredPicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents ThrownPicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents CompletionPicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents MaleNumeric As System.Windows.Forms.NumericUpDown
    Friend WithEvents FemaleNumeric As System.Windows.Forms.NumericUpDown
    Friend WithEvents MaleAliveNumeric As System.Windows.Forms.NumericUpDown
    Friend WithEvents FemaleAliveNumeric As System.Windows.Forms.NumericUpDown
    Friend WithEvents ExternalCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents VisibleCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents NotesTextBox As System.Windows.Forms.TextBox
    Friend WithEvents lblID As System.Windows.Forms.Label
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
End Class
