<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPropertyAddMulti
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
        Me.PropertiesDataGridView = New System.Windows.Forms.DataGridView()
        Me.PropertyID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PropertyName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PropertyValue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PropertyTypeLabel = New System.Windows.Forms.Label()
        Me.DogIDLabel = New System.Windows.Forms.Label()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'PropertiesDataGridView
        '
        Me.PropertiesDataGridView.Name = "PropertiesDataGridView"
        Me.PropertiesDataGridView.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.PropertiesDataGridView.AllowUserToAddRows = False
        Me.PropertiesDataGridView.AllowUserToDeleteRows = False
        Me.PropertiesDataGridView.RowHeadersVisible = False
        Me.PropertiesDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.PropertiesDataGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.PropertiesDataGridView.Location = New System.Drawing.Point(12, 12)
        Me.PropertiesDataGridView.Size = New System.Drawing.Size(460, 300)
        Me.PropertiesDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.PropertyID, Me.PropertyName, Me.PropertyValue})
        '
        'PropertyID
        '
        Me.PropertyID.Name = "PropertyID"
        Me.PropertyID.HeaderText = "ID"
        Me.PropertyID.Visible = False
        Me.PropertyID.ReadOnly = True
        '
        'PropertyName
        '
        Me.PropertyName.Name = "PropertyName"
        Me.PropertyName.HeaderText = "Eigenschaft"
        Me.PropertyName.ReadOnly = True
        '
        'PropertyValue
        '
        Me.PropertyValue.Name = "PropertyValue"
        Me.PropertyValue.HeaderText = "Wert"
        '
        'PropertyTypeLabel
        '
        Me.PropertyTypeLabel.Name = "PropertyTypeLabel"
        Me.PropertyTypeLabel.Visible = False
        '
        'DogIDLabel
        '
        Me.DogIDLabel.Name = "DogIDLabel"
        Me.DogIDLabel.Visible = False
        '
        'OK_Button
        '
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Text = "OK"
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Me.OK_Button.Location = New System.Drawing.Point(316, 323)
        Me.OK_Button.Size = New System.Drawing.Size(75, 23)
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Text = "Abbrechen"
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Me.Cancel_Button.Location = New System.Drawing.Point(399, 323)
        Me.Cancel_Button.Size = New System.Drawing.Size(75, 23)
        '
        'frmPropertyAddMulti
        '
        Me.ClientSize = New System.Drawing.Size(484, 355)
        Me.Controls.Add(Me.PropertiesDataGridView)
        Me.Controls.Add(Me.PropertyTypeLabel)
        Me.Controls.Add(Me.DogIDLabel)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Cancel_Button)
        Me.AcceptButton = Me.OK_Button
        Me.CancelButton = Me.Cancel_Button
        Me.MinimizeBox = False
        Me.Name = "frmPropertyAddMulti"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Mehrfacherfassung"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents PropertiesDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents PropertyID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PropertyName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PropertyValue As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PropertyTypeLabel As System.Windows.Forms.Label
    Friend WithEvents DogIDLabel As System.Windows.Forms.Label
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
End Class
