<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInboxItem
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MainPanel = New System.Windows.Forms.Panel()
        Me.StatusInfoLabel = New System.Windows.Forms.Label()
        Me.lblID = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Data1TextBox = New System.Windows.Forms.TextBox()
        Me.IndateLabel = New System.Windows.Forms.Label()
        Me.InputDateTextBox = New System.Windows.Forms.TextBox()
        Me.TypeLabel = New System.Windows.Forms.Label()
        Me.TypeTextBox = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SenderTextBox = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.MessageTextBox = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ReadCheckBox = New System.Windows.Forms.CheckBox()
        Me.DoneCheckBox = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ButtonAction = New System.Windows.Forms.Button()
        Me.MainPanel.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainPanel
        '
        Me.MainPanel.BackColor = System.Drawing.Color.Gray
        Me.MainPanel.Controls.Add(Me.StatusInfoLabel)
        Me.MainPanel.Controls.Add(Me.lblID)
        Me.MainPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.MainPanel.Location = New System.Drawing.Point(0, 0)
        Me.MainPanel.Name = "MainPanel"
        Me.MainPanel.Size = New System.Drawing.Size(800, 24)
        Me.MainPanel.TabIndex = 194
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
        Me.lblID.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblID.Location = New System.Drawing.Point(744, 5)
        Me.lblID.Name = "lblID"
        Me.lblID.Size = New System.Drawing.Size(52, 15)
        Me.lblID.TabIndex = 194
        Me.lblID.Text = "lblID"
        Me.lblID.Visible = False
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(611, 489)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(177, 29)
        Me.TableLayoutPanel1.TabIndex = 195
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(91, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(83, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Schliessen"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(11, 218)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(36, 13)
        Me.Label8.TabIndex = 228
        Me.Label8.Text = "Daten"
        '
        'Data1TextBox
        '
        Me.Data1TextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Data1TextBox.Location = New System.Drawing.Point(24, 234)
        Me.Data1TextBox.MaxLength = 3000
        Me.Data1TextBox.Multiline = True
        Me.Data1TextBox.Name = "Data1TextBox"
        Me.Data1TextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Data1TextBox.Size = New System.Drawing.Size(761, 249)
        Me.Data1TextBox.TabIndex = 227
        '
        'IndateLabel
        '
        Me.IndateLabel.AutoSize = True
        Me.IndateLabel.Location = New System.Drawing.Point(11, 35)
        Me.IndateLabel.Name = "IndateLabel"
        Me.IndateLabel.Size = New System.Drawing.Size(46, 13)
        Me.IndateLabel.TabIndex = 230
        Me.IndateLabel.Text = "Eingang"
        '
        'InputDateTextBox
        '
        Me.InputDateTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.InputDateTextBox.Location = New System.Drawing.Point(24, 51)
        Me.InputDateTextBox.MaxLength = 255
        Me.InputDateTextBox.Name = "InputDateTextBox"
        Me.InputDateTextBox.Size = New System.Drawing.Size(289, 20)
        Me.InputDateTextBox.TabIndex = 229
        '
        'TypeLabel
        '
        Me.TypeLabel.AutoSize = True
        Me.TypeLabel.Location = New System.Drawing.Point(11, 79)
        Me.TypeLabel.Name = "TypeLabel"
        Me.TypeLabel.Size = New System.Drawing.Size(25, 13)
        Me.TypeLabel.TabIndex = 232
        Me.TypeLabel.Text = "Typ"
        '
        'TypeTextBox
        '
        Me.TypeTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TypeTextBox.Location = New System.Drawing.Point(24, 95)
        Me.TypeTextBox.MaxLength = 255
        Me.TypeTextBox.Name = "TypeTextBox"
        Me.TypeTextBox.Size = New System.Drawing.Size(289, 20)
        Me.TypeTextBox.TabIndex = 231
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(11, 122)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 13)
        Me.Label1.TabIndex = 234
        Me.Label1.Text = "Absender"
        '
        'SenderTextBox
        '
        Me.SenderTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SenderTextBox.Location = New System.Drawing.Point(24, 138)
        Me.SenderTextBox.MaxLength = 255
        Me.SenderTextBox.Name = "SenderTextBox"
        Me.SenderTextBox.Size = New System.Drawing.Size(289, 20)
        Me.SenderTextBox.TabIndex = 233
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(11, 164)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 13)
        Me.Label2.TabIndex = 236
        Me.Label2.Text = "MItteilung"
        '
        'MessageTextBox
        '
        Me.MessageTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MessageTextBox.Location = New System.Drawing.Point(24, 180)
        Me.MessageTextBox.MaxLength = 255
        Me.MessageTextBox.Name = "MessageTextBox"
        Me.MessageTextBox.Size = New System.Drawing.Size(764, 20)
        Me.MessageTextBox.TabIndex = 235
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(396, 35)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(46, 13)
        Me.Label3.TabIndex = 238
        Me.Label3.Text = "Gelesen"
        '
        'ReadCheckBox
        '
        Me.ReadCheckBox.AutoSize = True
        Me.ReadCheckBox.Enabled = False
        Me.ReadCheckBox.Location = New System.Drawing.Point(399, 53)
        Me.ReadCheckBox.Name = "ReadCheckBox"
        Me.ReadCheckBox.Size = New System.Drawing.Size(81, 17)
        Me.ReadCheckBox.TabIndex = 239
        Me.ReadCheckBox.Text = "CheckBox1"
        Me.ReadCheckBox.UseVisualStyleBackColor = True
        '
        'DoneCheckBox
        '
        Me.DoneCheckBox.AutoSize = True
        Me.DoneCheckBox.Enabled = False
        Me.DoneCheckBox.Location = New System.Drawing.Point(399, 97)
        Me.DoneCheckBox.Name = "DoneCheckBox"
        Me.DoneCheckBox.Size = New System.Drawing.Size(84, 17)
        Me.DoneCheckBox.TabIndex = 241
        Me.DoneCheckBox.Text = "CheckBox 1"
        Me.DoneCheckBox.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(396, 79)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(42, 13)
        Me.Label4.TabIndex = 240
        Me.Label4.Text = "Erledigt"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(396, 122)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(49, 13)
        Me.Label5.TabIndex = 242
        Me.Label5.Text = "Aktionen"
        '
        'ButtonAction
        '
        Me.ButtonAction.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonAction.Enabled = False
        Me.ButtonAction.Location = New System.Drawing.Point(397, 136)
        Me.ButtonAction.Name = "ButtonAction"
        Me.ButtonAction.Size = New System.Drawing.Size(83, 23)
        Me.ButtonAction.TabIndex = 243
        Me.ButtonAction.Text = "Aktion"
        '
        'frmInboxItem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 530)
        Me.Controls.Add(Me.ButtonAction)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.DoneCheckBox)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.ReadCheckBox)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.MessageTextBox)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.SenderTextBox)
        Me.Controls.Add(Me.TypeLabel)
        Me.Controls.Add(Me.TypeTextBox)
        Me.Controls.Add(Me.IndateLabel)
        Me.Controls.Add(Me.InputDateTextBox)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Data1TextBox)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.MainPanel)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmInboxItem"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Inbox Eintrag"
        Me.MainPanel.ResumeLayout(False)
        Me.MainPanel.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents MainPanel As Panel
    Friend WithEvents StatusInfoLabel As Label
    Friend WithEvents lblID As Label
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents Cancel_Button As Button
    Friend WithEvents Label8 As Label
    Friend WithEvents Data1TextBox As TextBox
    Friend WithEvents IndateLabel As Label
    Friend WithEvents InputDateTextBox As TextBox
    Friend WithEvents TypeLabel As Label
    Friend WithEvents TypeTextBox As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents SenderTextBox As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents MessageTextBox As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents ReadCheckBox As CheckBox
    Friend WithEvents DoneCheckBox As CheckBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents ButtonAction As Button
End Class
