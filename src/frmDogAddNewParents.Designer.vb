<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDogAddNewParents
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
        Me.DogsDataGridView = New System.Windows.Forms.DataGridView()
        Me.ParentDogID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CheckColumn = New System.Windows.Forms.DataGridViewImageColumn()
        Me.GenderIcon = New System.Windows.Forms.DataGridViewImageColumn()
        Me.DogName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DogNickname = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DogGender = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DogDOB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DogKennung = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DogThrow = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Flag = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FatherLabel = New System.Windows.Forms.Label()
        Me.FatherComboBox = New System.Windows.Forms.ComboBox()
        Me.MotherLabel = New System.Windows.Forms.Label()
        Me.MotherComboBox = New System.Windows.Forms.ComboBox()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'DogsDataGridView
        '
        Me.DogsDataGridView.Name = "DogsDataGridView"
        Me.DogsDataGridView.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.DogsDataGridView.AllowUserToAddRows = False
        Me.DogsDataGridView.AllowUserToDeleteRows = False
        Me.DogsDataGridView.RowHeadersVisible = False
        Me.DogsDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DogsDataGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DogsDataGridView.ReadOnly = True
        Me.DogsDataGridView.Location = New System.Drawing.Point(12, 12)
        Me.DogsDataGridView.Size = New System.Drawing.Size(660, 300)
        Me.DogsDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ParentDogID, Me.CheckColumn, Me.GenderIcon, Me.DogName, Me.DogNickname, Me.DogGender, Me.DogDOB, Me.DogKennung, Me.DogThrow, Me.Flag})
        '
        'ParentDogID
        '
        Me.ParentDogID.Name = "ParentDogID"
        Me.ParentDogID.HeaderText = "ID"
        Me.ParentDogID.Visible = False
        '
        'CheckColumn
        '
        Me.CheckColumn.Name = "CheckColumn"
        Me.CheckColumn.HeaderText = ""
        Me.CheckColumn.Width = 24
        Me.CheckColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        '
        'GenderIcon
        '
        Me.GenderIcon.Name = "GenderIcon"
        Me.GenderIcon.HeaderText = ""
        Me.GenderIcon.Width = 24
        Me.GenderIcon.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        '
        'DogName
        '
        Me.DogName.Name = "DogName"
        Me.DogName.HeaderText = "Name"
        '
        'DogNickname
        '
        Me.DogNickname.Name = "DogNickname"
        Me.DogNickname.HeaderText = "Rufname"
        '
        'DogGender
        '
        Me.DogGender.Name = "DogGender"
        Me.DogGender.HeaderText = "Geschlecht"
        '
        'DogDOB
        '
        Me.DogDOB.Name = "DogDOB"
        Me.DogDOB.HeaderText = "Wurfdatum"
        '
        'DogKennung
        '
        Me.DogKennung.Name = "DogKennung"
        Me.DogKennung.HeaderText = "Kennung"
        '
        'DogThrow
        '
        Me.DogThrow.Name = "DogThrow"
        Me.DogThrow.HeaderText = "Wurf"
        '
        'Flag
        '
        Me.Flag.Name = "Flag"
        Me.Flag.HeaderText = ""
        Me.Flag.Visible = False
        '
        'FatherLabel
        '
        Me.FatherLabel.Name = "FatherLabel"
        Me.FatherLabel.Text = "Neuer Vater:"
        Me.FatherLabel.AutoSize = True
        Me.FatherLabel.Location = New System.Drawing.Point(12, 325)
        Me.FatherLabel.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        '
        'FatherComboBox
        '
        Me.FatherComboBox.Name = "FatherComboBox"
        Me.FatherComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.FatherComboBox.Location = New System.Drawing.Point(110, 322)
        Me.FatherComboBox.Size = New System.Drawing.Size(250, 21)
        Me.FatherComboBox.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        '
        'MotherLabel
        '
        Me.MotherLabel.Name = "MotherLabel"
        Me.MotherLabel.Text = "Neue Mutter:"
        Me.MotherLabel.AutoSize = True
        Me.MotherLabel.Location = New System.Drawing.Point(12, 352)
        Me.MotherLabel.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        '
        'MotherComboBox
        '
        Me.MotherComboBox.Name = "MotherComboBox"
        Me.MotherComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MotherComboBox.Location = New System.Drawing.Point(110, 349)
        Me.MotherComboBox.Size = New System.Drawing.Size(250, 21)
        Me.MotherComboBox.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        '
        'OK_Button
        '
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Text = "OK"
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Me.OK_Button.Location = New System.Drawing.Point(516, 388)
        Me.OK_Button.Size = New System.Drawing.Size(75, 23)
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Text = "Abbrechen"
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Me.Cancel_Button.Location = New System.Drawing.Point(599, 388)
        Me.Cancel_Button.Size = New System.Drawing.Size(75, 23)
        '
        'frmDogAddNewParents
        '
        Me.ClientSize = New System.Drawing.Size(684, 420)
        Me.Controls.Add(Me.DogsDataGridView)
        Me.Controls.Add(Me.FatherLabel)
        Me.Controls.Add(Me.FatherComboBox)
        Me.Controls.Add(Me.MotherLabel)
        Me.Controls.Add(Me.MotherComboBox)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Cancel_Button)
        Me.AcceptButton = Me.OK_Button
        Me.CancelButton = Me.Cancel_Button
        Me.MinimizeBox = False
        Me.Name = "frmDogAddNewParents"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Neue Eltern für die markierten Nachkommen"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents DogsDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents ParentDogID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CheckColumn As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents GenderIcon As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents DogName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DogNickname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DogGender As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DogDOB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DogKennung As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DogThrow As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Flag As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FatherLabel As System.Windows.Forms.Label
    Friend WithEvents FatherComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents MotherLabel As System.Windows.Forms.Label
    Friend WithEvents MotherComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
End Class
