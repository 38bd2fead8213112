<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAdminBreedsEdit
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
        Me.Label21 = New System.Windows.Forms.Label()
        Me.StatusInfoLabel = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.AdressgruppenHinzufügenUndEntfernenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FCIDateTextbox = New System.Windows.Forms.MaskedTextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.FCICategoryTextbox = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.MainPanel = New System.Windows.Forms.Panel()
        Me.NoteTextbox = New System.Windows.Forms.TextBox()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.name1Textbox = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblID = New System.Windows.Forms.Label()
        Me.Name2TextBox = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.name3TextBox = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Name4TextBox = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.FCINumberTextBox = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.FCIOriginTextBox = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.DeletedCheckBox = New System.Windows.Forms.CheckBox()
        Me.MainPanel.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(589, 151)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(75, 13)
        Me.Label21.TabIndex = 218
        Me.Label21.Text = "FCI Anerkannt"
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
        'AdressgruppenHinzufügenUndEntfernenToolStripMenuItem
        '
        Me.AdressgruppenHinzufügenUndEntfernenToolStripMenuItem.Name = "AdressgruppenHinzufügenUndEntfernenToolStripMenuItem"
        Me.AdressgruppenHinzufügenUndEntfernenToolStripMenuItem.Size = New System.Drawing.Size(270, 22)
        Me.AdressgruppenHinzufügenUndEntfernenToolStripMenuItem.Text = "Benutzer hinzufügen und entfernen..."
        '
        'FCIDateTextbox
        '
        Me.FCIDateTextbox.Location = New System.Drawing.Point(681, 148)
        Me.FCIDateTextbox.Mask = "00/00/0000"
        Me.FCIDateTextbox.Name = "FCIDateTextbox"
        Me.FCIDateTextbox.Size = New System.Drawing.Size(68, 20)
        Me.FCIDateTextbox.TabIndex = 199
        Me.FCIDateTextbox.ValidatingType = GetType(Date)
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(12, 229)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(43, 13)
        Me.Label12.TabIndex = 213
        Me.Label12.Text = "Notizen"
        '
        'FCICategoryTextbox
        '
        Me.FCICategoryTextbox.Location = New System.Drawing.Point(113, 148)
        Me.FCICategoryTextbox.MaxLength = 10
        Me.FCICategoryTextbox.Name = "FCICategoryTextbox"
        Me.FCICategoryTextbox.Size = New System.Drawing.Size(69, 20)
        Me.FCICategoryTextbox.TabIndex = 189
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(12, 196)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(106, 13)
        Me.Label11.TabIndex = 212
        Me.Label11.Text = "Nicht mehr verfügbar"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(12, 151)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(71, 13)
        Me.Label10.TabIndex = 211
        Me.Label10.Text = "FCI Kategorie"
        '
        'MainPanel
        '
        Me.MainPanel.BackColor = System.Drawing.Color.Gray
        Me.MainPanel.Controls.Add(Me.StatusInfoLabel)
        Me.MainPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.MainPanel.Location = New System.Drawing.Point(0, 0)
        Me.MainPanel.Name = "MainPanel"
        Me.MainPanel.Size = New System.Drawing.Size(762, 24)
        Me.MainPanel.TabIndex = 205
        '
        'NoteTextbox
        '
        Me.NoteTextbox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NoteTextbox.Location = New System.Drawing.Point(14, 245)
        Me.NoteTextbox.Multiline = True
        Me.NoteTextbox.Name = "NoteTextbox"
        Me.NoteTextbox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.NoteTextbox.Size = New System.Drawing.Size(736, 139)
        Me.NoteTextbox.TabIndex = 0
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AdressgruppenHinzufügenUndEntfernenToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(271, 26)
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(569, 390)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(177, 29)
        Me.TableLayoutPanel1.TabIndex = 201
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(82, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "Speichern"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(91, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(82, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Abbrechen"
        '
        'name1Textbox
        '
        Me.name1Textbox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.name1Textbox.Location = New System.Drawing.Point(113, 37)
        Me.name1Textbox.Margin = New System.Windows.Forms.Padding(4)
        Me.name1Textbox.MaxLength = 255
        Me.name1Textbox.Name = "name1Textbox"
        Me.name1Textbox.Size = New System.Drawing.Size(637, 20)
        Me.name1Textbox.TabIndex = 183
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 40)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 13)
        Me.Label3.TabIndex = 203
        Me.Label3.Text = "Rasse Deutsch"
        '
        'lblID
        '
        Me.lblID.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblID.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblID.Location = New System.Drawing.Point(9, 407)
        Me.lblID.Name = "lblID"
        Me.lblID.Size = New System.Drawing.Size(52, 15)
        Me.lblID.TabIndex = 202
        Me.lblID.Text = "lblID"
        Me.lblID.Visible = False
        '
        'Name2TextBox
        '
        Me.Name2TextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Name2TextBox.Location = New System.Drawing.Point(113, 65)
        Me.Name2TextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.Name2TextBox.MaxLength = 255
        Me.Name2TextBox.Name = "Name2TextBox"
        Me.Name2TextBox.Size = New System.Drawing.Size(637, 20)
        Me.Name2TextBox.TabIndex = 220
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 68)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 13)
        Me.Label1.TabIndex = 221
        Me.Label1.Text = "Rasse Englisch"
        '
        'name3TextBox
        '
        Me.name3TextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.name3TextBox.Location = New System.Drawing.Point(113, 93)
        Me.name3TextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.name3TextBox.MaxLength = 255
        Me.name3TextBox.Name = "name3TextBox"
        Me.name3TextBox.Size = New System.Drawing.Size(637, 20)
        Me.name3TextBox.TabIndex = 222
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 96)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(96, 13)
        Me.Label2.TabIndex = 223
        Me.Label2.Text = "Rasse Französisch"
        '
        'Name4TextBox
        '
        Me.Name4TextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Name4TextBox.Location = New System.Drawing.Point(113, 121)
        Me.Name4TextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.Name4TextBox.MaxLength = 255
        Me.Name4TextBox.Name = "Name4TextBox"
        Me.Name4TextBox.Size = New System.Drawing.Size(637, 20)
        Me.Name4TextBox.TabIndex = 224
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 124)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(87, 13)
        Me.Label4.TabIndex = 225
        Me.Label4.Text = "Rasse Italienisch"
        '
        'FCINumberTextBox
        '
        Me.FCINumberTextBox.Location = New System.Drawing.Point(309, 148)
        Me.FCINumberTextBox.MaxLength = 10
        Me.FCINumberTextBox.Name = "FCINumberTextBox"
        Me.FCINumberTextBox.Size = New System.Drawing.Size(69, 20)
        Me.FCINumberTextBox.TabIndex = 226
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(208, 151)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(65, 13)
        Me.Label5.TabIndex = 227
        Me.Label5.Text = "FCI Nummer"
        '
        'FCIOriginTextBox
        '
        Me.FCIOriginTextBox.Location = New System.Drawing.Point(504, 148)
        Me.FCIOriginTextBox.MaxLength = 10
        Me.FCIOriginTextBox.Name = "FCIOriginTextBox"
        Me.FCIOriginTextBox.Size = New System.Drawing.Size(69, 20)
        Me.FCIOriginTextBox.TabIndex = 228
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(403, 151)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(67, 13)
        Me.Label6.TabIndex = 229
        Me.Label6.Text = "FCI Herkunft"
        '
        'DeletedCheckBox
        '
        Me.DeletedCheckBox.AutoSize = True
        Me.DeletedCheckBox.Location = New System.Drawing.Point(124, 195)
        Me.DeletedCheckBox.Name = "DeletedCheckBox"
        Me.DeletedCheckBox.Size = New System.Drawing.Size(68, 17)
        Me.DeletedCheckBox.TabIndex = 230
        Me.DeletedCheckBox.Text = "Gelöscht"
        Me.DeletedCheckBox.UseVisualStyleBackColor = True
        '
        'frmAdminBreedsEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(762, 431)
        Me.Controls.Add(Me.DeletedCheckBox)
        Me.Controls.Add(Me.NoteTextbox)
        Me.Controls.Add(Me.FCIOriginTextBox)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.FCINumberTextBox)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Name4TextBox)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.name3TextBox)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Name2TextBox)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.FCIDateTextbox)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.FCICategoryTextbox)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.MainPanel)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.name1Textbox)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lblID)
        Me.Name = "frmAdminBreedsEdit"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Rasse bearbeiten"
        Me.MainPanel.ResumeLayout(False)
        Me.MainPanel.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label21 As Label
    Friend WithEvents StatusInfoLabel As Label
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents AdressgruppenHinzufügenUndEntfernenToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents FCIDateTextbox As MaskedTextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents FCICategoryTextbox As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents MainPanel As Panel
    Friend WithEvents NoteTextbox As TextBox
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents OK_Button As Button
    Friend WithEvents Cancel_Button As Button
    Friend WithEvents name1Textbox As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents lblID As Label
    Friend WithEvents Name2TextBox As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents name3TextBox As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Name4TextBox As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents FCINumberTextBox As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents FCIOriginTextBox As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents DeletedCheckBox As CheckBox
End Class
