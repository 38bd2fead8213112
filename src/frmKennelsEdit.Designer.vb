<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmKennelsEdit
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPageCommon = New System.Windows.Forms.TabPage()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.AddNewPictureBox = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.VisibleComboBox = New System.Windows.Forms.ComboBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.ExteriorComboBox = New System.Windows.Forms.ComboBox()
        Me.AdressTextTextBox = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.ActiveComboBox = New System.Windows.Forms.ComboBox()
        Me.CopyAdressContentButton = New System.Windows.Forms.Button()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.ID2TextBox = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.MapComboBox = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.AdressAddButton = New System.Windows.Forms.Button()
        Me.AdressComboBox = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.AccountComboBox = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.LanguageComboBox = New System.Windows.Forms.ComboBox()
        Me.KennelnameTextbox = New System.Windows.Forms.TextBox()
        Me.Award1Textbox = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Phone1Textbox = New System.Windows.Forms.TextBox()
        Me.Email2Textbox = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Phone2Textbox = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Email1Textbox = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.WebTextbox = New System.Windows.Forms.TextBox()
        Me.TabPagePersons = New System.Windows.Forms.TabPage()
        Me.PersonsDataGridView = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContextMenuPersons = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.HinzufügenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BearbeitenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EntfernenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabPageDescription = New System.Windows.Forms.TabPage()
        Me.DescriptionTextbox = New System.Windows.Forms.TextBox()
        Me.TabPageNotes = New System.Windows.Forms.TabPage()
        Me.NotesTextbox = New System.Windows.Forms.TextBox()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AdressgruppenHinzufügenUndEntfernenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MainPanel = New System.Windows.Forms.Panel()
        Me.StatusInfoLabel = New System.Windows.Forms.Label()
        Me.lblID = New System.Windows.Forms.Label()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TabControl1.SuspendLayout()
        Me.TabPageCommon.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AddNewPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPagePersons.SuspendLayout()
        CType(Me.PersonsDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuPersons.SuspendLayout()
        Me.TabPageDescription.SuspendLayout()
        Me.TabPageNotes.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.MainPanel.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPageCommon)
        Me.TabControl1.Controls.Add(Me.TabPagePersons)
        Me.TabControl1.Controls.Add(Me.TabPageDescription)
        Me.TabControl1.Controls.Add(Me.TabPageNotes)
        Me.TabControl1.Location = New System.Drawing.Point(0, 30)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(766, 453)
        Me.TabControl1.TabIndex = 1
        '
        'TabPageCommon
        '
        Me.TabPageCommon.Controls.Add(Me.PictureBox1)
        Me.TabPageCommon.Controls.Add(Me.AddNewPictureBox)
        Me.TabPageCommon.Controls.Add(Me.Label1)
        Me.TabPageCommon.Controls.Add(Me.VisibleComboBox)
        Me.TabPageCommon.Controls.Add(Me.Label24)
        Me.TabPageCommon.Controls.Add(Me.ExteriorComboBox)
        Me.TabPageCommon.Controls.Add(Me.AdressTextTextBox)
        Me.TabPageCommon.Controls.Add(Me.Label22)
        Me.TabPageCommon.Controls.Add(Me.Label21)
        Me.TabPageCommon.Controls.Add(Me.ActiveComboBox)
        Me.TabPageCommon.Controls.Add(Me.CopyAdressContentButton)
        Me.TabPageCommon.Controls.Add(Me.Label20)
        Me.TabPageCommon.Controls.Add(Me.ID2TextBox)
        Me.TabPageCommon.Controls.Add(Me.Label19)
        Me.TabPageCommon.Controls.Add(Me.MapComboBox)
        Me.TabPageCommon.Controls.Add(Me.Label3)
        Me.TabPageCommon.Controls.Add(Me.AdressAddButton)
        Me.TabPageCommon.Controls.Add(Me.AdressComboBox)
        Me.TabPageCommon.Controls.Add(Me.Label7)
        Me.TabPageCommon.Controls.Add(Me.AccountComboBox)
        Me.TabPageCommon.Controls.Add(Me.Label8)
        Me.TabPageCommon.Controls.Add(Me.Label2)
        Me.TabPageCommon.Controls.Add(Me.Label9)
        Me.TabPageCommon.Controls.Add(Me.LanguageComboBox)
        Me.TabPageCommon.Controls.Add(Me.KennelnameTextbox)
        Me.TabPageCommon.Controls.Add(Me.Award1Textbox)
        Me.TabPageCommon.Controls.Add(Me.Label23)
        Me.TabPageCommon.Controls.Add(Me.Phone1Textbox)
        Me.TabPageCommon.Controls.Add(Me.Email2Textbox)
        Me.TabPageCommon.Controls.Add(Me.Label13)
        Me.TabPageCommon.Controls.Add(Me.Label18)
        Me.TabPageCommon.Controls.Add(Me.Phone2Textbox)
        Me.TabPageCommon.Controls.Add(Me.Label17)
        Me.TabPageCommon.Controls.Add(Me.Email1Textbox)
        Me.TabPageCommon.Controls.Add(Me.Label14)
        Me.TabPageCommon.Controls.Add(Me.WebTextbox)
        Me.TabPageCommon.Location = New System.Drawing.Point(4, 22)
        Me.TabPageCommon.Name = "TabPageCommon"
        Me.TabPageCommon.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageCommon.Size = New System.Drawing.Size(758, 427)
        Me.TabPageCommon.TabIndex = 4
        Me.TabPageCommon.Text = "Allgemein"
        Me.TabPageCommon.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = My.Resources.Resources.DomainNo_16
        Me.PictureBox1.Location = New System.Drawing.Point(501, 91)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(16, 15)
        Me.PictureBox1.TabIndex = 212
        Me.PictureBox1.TabStop = False
        '
        'AddNewPictureBox
        '
        Me.AddNewPictureBox.BackColor = System.Drawing.Color.Transparent
        Me.AddNewPictureBox.Image = My.Resources.Resources.Domain_16
        Me.AddNewPictureBox.Location = New System.Drawing.Point(501, 65)
        Me.AddNewPictureBox.Name = "AddNewPictureBox"
        Me.AddNewPictureBox.Size = New System.Drawing.Size(16, 15)
        Me.AddNewPictureBox.TabIndex = 211
        Me.AddNewPictureBox.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 187)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 13)
        Me.Label1.TabIndex = 210
        Me.Label1.Text = "Sichtbar Web"
        '
        'VisibleComboBox
        '
        Me.VisibleComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.VisibleComboBox.FormattingEnabled = True
        Me.VisibleComboBox.Location = New System.Drawing.Point(95, 184)
        Me.VisibleComboBox.Name = "VisibleComboBox"
        Me.VisibleComboBox.Size = New System.Drawing.Size(121, 21)
        Me.VisibleComboBox.TabIndex = 209
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(8, 160)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(37, 13)
        Me.Label24.TabIndex = 208
        Me.Label24.Text = "Extern"
        '
        'ExteriorComboBox
        '
        Me.ExteriorComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ExteriorComboBox.FormattingEnabled = True
        Me.ExteriorComboBox.Location = New System.Drawing.Point(95, 157)
        Me.ExteriorComboBox.Name = "ExteriorComboBox"
        Me.ExteriorComboBox.Size = New System.Drawing.Size(121, 21)
        Me.ExteriorComboBox.TabIndex = 207
        '
        'AdressTextTextBox
        '
        Me.AdressTextTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AdressTextTextBox.Location = New System.Drawing.Point(523, 160)
        Me.AdressTextTextBox.Multiline = True
        Me.AdressTextTextBox.Name = "AdressTextTextBox"
        Me.AdressTextTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.AdressTextTextBox.Size = New System.Drawing.Size(227, 159)
        Me.AdressTextTextBox.TabIndex = 206
        '
        'Label22
        '
        Me.Label22.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(441, 160)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(56, 13)
        Me.Label22.TabIndex = 205
        Me.Label22.Text = "Adresstext"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(8, 67)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(31, 13)
        Me.Label21.TabIndex = 203
        Me.Label21.Text = "Aktiv"
        '
        'ActiveComboBox
        '
        Me.ActiveComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ActiveComboBox.FormattingEnabled = True
        Me.ActiveComboBox.Location = New System.Drawing.Point(95, 64)
        Me.ActiveComboBox.Name = "ActiveComboBox"
        Me.ActiveComboBox.Size = New System.Drawing.Size(121, 21)
        Me.ActiveComboBox.TabIndex = 12
        '
        'CopyAdressContentButton
        '
        Me.CopyAdressContentButton.Image = My.Resources.Resources.Download_16
        Me.CopyAdressContentButton.Location = New System.Drawing.Point(367, 37)
        Me.CopyAdressContentButton.Name = "CopyAdressContentButton"
        Me.CopyAdressContentButton.Size = New System.Drawing.Size(21, 22)
        Me.CopyAdressContentButton.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.CopyAdressContentButton, "Adressdaten kopieren")
        Me.CopyAdressContentButton.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(8, 347)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(24, 13)
        Me.Label20.TabIndex = 200
        Me.Label20.Text = "ID2"
        '
        'ID2TextBox
        '
        Me.ID2TextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ID2TextBox.Location = New System.Drawing.Point(95, 344)
        Me.ID2TextBox.MaxLength = 255
        Me.ID2TextBox.Name = "ID2TextBox"
        Me.ID2TextBox.Size = New System.Drawing.Size(203, 20)
        Me.ID2TextBox.TabIndex = 15
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(8, 214)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(51, 13)
        Me.Label19.TabIndex = 198
        Me.Label19.Text = "Auf Karte"
        '
        'MapComboBox
        '
        Me.MapComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MapComboBox.FormattingEnabled = True
        Me.MapComboBox.Location = New System.Drawing.Point(95, 211)
        Me.MapComboBox.Name = "MapComboBox"
        Me.MapComboBox.Size = New System.Drawing.Size(121, 21)
        Me.MapComboBox.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(8, 15)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(61, 13)
        Me.Label3.TabIndex = 161
        Me.Label3.Text = "Zuchtstätte"
        '
        'AdressAddButton
        '
        Me.AdressAddButton.Image = My.Resources.Resources.Plus_16
        Me.AdressAddButton.Location = New System.Drawing.Point(343, 37)
        Me.AdressAddButton.Name = "AdressAddButton"
        Me.AdressAddButton.Size = New System.Drawing.Size(21, 22)
        Me.AdressAddButton.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.AdressAddButton, "Eine neue Adresse erfassen")
        Me.AdressAddButton.UseVisualStyleBackColor = True
        '
        'AdressComboBox
        '
        Me.AdressComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.AdressComboBox.FormattingEnabled = True
        Me.AdressComboBox.Location = New System.Drawing.Point(95, 38)
        Me.AdressComboBox.Name = "AdressComboBox"
        Me.AdressComboBox.Size = New System.Drawing.Size(242, 21)
        Me.AdressComboBox.Sorted = True
        Me.AdressComboBox.TabIndex = 2
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(8, 41)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(45, 13)
        Me.Label7.TabIndex = 166
        Me.Label7.Text = "Adresse"
        '
        'AccountComboBox
        '
        Me.AccountComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.AccountComboBox.FormattingEnabled = True
        Me.AccountComboBox.Location = New System.Drawing.Point(95, 272)
        Me.AccountComboBox.Name = "AccountComboBox"
        Me.AccountComboBox.Size = New System.Drawing.Size(246, 21)
        Me.AccountComboBox.TabIndex = 13
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(8, 302)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(47, 13)
        Me.Label8.TabIndex = 167
        Me.Label8.Text = "Sprache"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 275)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(49, 13)
        Me.Label2.TabIndex = 195
        Me.Label2.Text = "Benutzer"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(8, 96)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(74, 13)
        Me.Label9.TabIndex = 169
        Me.Label9.Text = "Auszeichnung"
        '
        'LanguageComboBox
        '
        Me.LanguageComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LanguageComboBox.FormattingEnabled = True
        Me.LanguageComboBox.Location = New System.Drawing.Point(95, 299)
        Me.LanguageComboBox.Name = "LanguageComboBox"
        Me.LanguageComboBox.Size = New System.Drawing.Size(121, 21)
        Me.LanguageComboBox.TabIndex = 14
        '
        'KennelnameTextbox
        '
        Me.KennelnameTextbox.Location = New System.Drawing.Point(95, 12)
        Me.KennelnameTextbox.MaxLength = 255
        Me.KennelnameTextbox.Name = "KennelnameTextbox"
        Me.KennelnameTextbox.Size = New System.Drawing.Size(293, 20)
        Me.KennelnameTextbox.TabIndex = 0
        '
        'Award1Textbox
        '
        Me.Award1Textbox.Location = New System.Drawing.Point(95, 93)
        Me.Award1Textbox.MaxLength = 255
        Me.Award1Textbox.Name = "Award1Textbox"
        Me.Award1Textbox.Size = New System.Drawing.Size(293, 20)
        Me.Award1Textbox.TabIndex = 11
        '
        'Label23
        '
        Me.Label23.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(441, 93)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(45, 13)
        Me.Label23.TabIndex = 192
        Me.Label23.Text = "E-Mail 2"
        '
        'Phone1Textbox
        '
        Me.Phone1Textbox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Phone1Textbox.Location = New System.Drawing.Point(523, 12)
        Me.Phone1Textbox.MaxLength = 1000
        Me.Phone1Textbox.Name = "Phone1Textbox"
        Me.Phone1Textbox.Size = New System.Drawing.Size(227, 20)
        Me.Phone1Textbox.TabIndex = 6
        '
        'Email2Textbox
        '
        Me.Email2Textbox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Email2Textbox.Location = New System.Drawing.Point(523, 90)
        Me.Email2Textbox.MaxLength = 255
        Me.Email2Textbox.Name = "Email2Textbox"
        Me.Email2Textbox.Size = New System.Drawing.Size(227, 20)
        Me.Email2Textbox.TabIndex = 9
        '
        'Label13
        '
        Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(441, 15)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(52, 13)
        Me.Label13.TabIndex = 182
        Me.Label13.Text = "Telefon 1"
        '
        'Label18
        '
        Me.Label18.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(441, 119)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(43, 13)
        Me.Label18.TabIndex = 187
        Me.Label18.Text = "Internet"
        '
        'Phone2Textbox
        '
        Me.Phone2Textbox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Phone2Textbox.Location = New System.Drawing.Point(523, 38)
        Me.Phone2Textbox.MaxLength = 1000
        Me.Phone2Textbox.Name = "Phone2Textbox"
        Me.Phone2Textbox.Size = New System.Drawing.Size(227, 20)
        Me.Phone2Textbox.TabIndex = 7
        '
        'Label17
        '
        Me.Label17.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(441, 67)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(45, 13)
        Me.Label17.TabIndex = 186
        Me.Label17.Text = "E-Mail 1"
        '
        'Email1Textbox
        '
        Me.Email1Textbox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Email1Textbox.Location = New System.Drawing.Point(523, 64)
        Me.Email1Textbox.MaxLength = 255
        Me.Email1Textbox.Name = "Email1Textbox"
        Me.Email1Textbox.Size = New System.Drawing.Size(227, 20)
        Me.Email1Textbox.TabIndex = 8
        '
        'Label14
        '
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(441, 41)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(52, 13)
        Me.Label14.TabIndex = 183
        Me.Label14.Text = "Telefon 2"
        '
        'WebTextbox
        '
        Me.WebTextbox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WebTextbox.Location = New System.Drawing.Point(523, 116)
        Me.WebTextbox.MaxLength = 255
        Me.WebTextbox.Name = "WebTextbox"
        Me.WebTextbox.Size = New System.Drawing.Size(227, 20)
        Me.WebTextbox.TabIndex = 10
        '
        'TabPagePersons
        '
        Me.TabPagePersons.Controls.Add(Me.PersonsDataGridView)
        Me.TabPagePersons.Location = New System.Drawing.Point(4, 22)
        Me.TabPagePersons.Name = "TabPagePersons"
        Me.TabPagePersons.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPagePersons.Size = New System.Drawing.Size(758, 427)
        Me.TabPagePersons.TabIndex = 7
        Me.TabPagePersons.Text = "Personen"
        Me.TabPagePersons.UseVisualStyleBackColor = True
        '
        'PersonsDataGridView
        '
        Me.PersonsDataGridView.AllowUserToAddRows = False
        Me.PersonsDataGridView.AllowUserToDeleteRows = False
        Me.PersonsDataGridView.AllowUserToOrderColumns = True
        Me.PersonsDataGridView.AllowUserToResizeRows = False
        Me.PersonsDataGridView.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PersonsDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.PersonsDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn8, Me.DataGridViewTextBoxColumn9, Me.DataGridViewTextBoxColumn10, Me.Column5})
        Me.PersonsDataGridView.ContextMenuStrip = Me.ContextMenuPersons
        Me.PersonsDataGridView.EnableHeadersVisualStyles = False
        Me.PersonsDataGridView.Location = New System.Drawing.Point(10, 19)
        Me.PersonsDataGridView.MultiSelect = False
        Me.PersonsDataGridView.Name = "PersonsDataGridView"
        Me.PersonsDataGridView.ReadOnly = True
        Me.PersonsDataGridView.RowHeadersVisible = False
        Me.PersonsDataGridView.RowTemplate.Height = 24
        Me.PersonsDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.PersonsDataGridView.Size = New System.Drawing.Size(740, 182)
        Me.PersonsDataGridView.TabIndex = 67
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.DataGridViewTextBoxColumn8.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Visible = False
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn9.HeaderText = "Züchter"
        Me.DataGridViewTextBoxColumn9.MaxInputLength = 250
        Me.DataGridViewTextBoxColumn9.MinimumWidth = 100
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "von"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Width = 80
        '
        'Column5
        '
        Me.Column5.HeaderText = "bis"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        Me.Column5.Width = 80
        '
        'ContextMenuPersons
        '
        Me.ContextMenuPersons.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HinzufügenToolStripMenuItem, Me.BearbeitenToolStripMenuItem, Me.EntfernenToolStripMenuItem})
        Me.ContextMenuPersons.Name = "ContextMenuPersons"
        Me.ContextMenuPersons.Size = New System.Drawing.Size(181, 92)
        '
        'HinzufügenToolStripMenuItem
        '
        Me.HinzufügenToolStripMenuItem.Image = My.Resources.Resources.icons8_plus_16
        Me.HinzufügenToolStripMenuItem.Name = "HinzufügenToolStripMenuItem"
        Me.HinzufügenToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.HinzufügenToolStripMenuItem.Text = "Hinzufügen..."
        '
        'BearbeitenToolStripMenuItem
        '
        Me.BearbeitenToolStripMenuItem.Image = My.Resources.Resources.Edit_16
        Me.BearbeitenToolStripMenuItem.Name = "BearbeitenToolStripMenuItem"
        Me.BearbeitenToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.BearbeitenToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.BearbeitenToolStripMenuItem.Text = "Bearbeiten..."
        '
        'EntfernenToolStripMenuItem
        '
        Me.EntfernenToolStripMenuItem.Image = My.Resources.Resources.Delete_16
        Me.EntfernenToolStripMenuItem.Name = "EntfernenToolStripMenuItem"
        Me.EntfernenToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.EntfernenToolStripMenuItem.Text = "Entfernen..."
        '
        'TabPageDescription
        '
        Me.TabPageDescription.BackColor = System.Drawing.Color.Transparent
        Me.TabPageDescription.Controls.Add(Me.DescriptionTextbox)
        Me.TabPageDescription.Location = New System.Drawing.Point(4, 22)
        Me.TabPageDescription.Name = "TabPageDescription"
        Me.TabPageDescription.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageDescription.Size = New System.Drawing.Size(758, 427)
        Me.TabPageDescription.TabIndex = 1
        Me.TabPageDescription.Text = "Beschreibung"
        Me.TabPageDescription.UseVisualStyleBackColor = True
        '
        'DescriptionTextbox
        '
        Me.DescriptionTextbox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DescriptionTextbox.Location = New System.Drawing.Point(6, 6)
        Me.DescriptionTextbox.Multiline = True
        Me.DescriptionTextbox.Name = "DescriptionTextbox"
        Me.DescriptionTextbox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DescriptionTextbox.Size = New System.Drawing.Size(789, 423)
        Me.DescriptionTextbox.TabIndex = 1
        '
        'TabPageNotes
        '
        Me.TabPageNotes.BackColor = System.Drawing.Color.Transparent
        Me.TabPageNotes.Controls.Add(Me.NotesTextbox)
        Me.TabPageNotes.Location = New System.Drawing.Point(4, 22)
        Me.TabPageNotes.Name = "TabPageNotes"
        Me.TabPageNotes.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageNotes.Size = New System.Drawing.Size(758, 427)
        Me.TabPageNotes.TabIndex = 0
        Me.TabPageNotes.Text = "Notizen"
        Me.TabPageNotes.UseVisualStyleBackColor = True
        '
        'NotesTextbox
        '
        Me.NotesTextbox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NotesTextbox.Location = New System.Drawing.Point(6, 6)
        Me.NotesTextbox.Multiline = True
        Me.NotesTextbox.Name = "NotesTextbox"
        Me.NotesTextbox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.NotesTextbox.Size = New System.Drawing.Size(789, 423)
        Me.NotesTextbox.TabIndex = 0
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AdressgruppenHinzufügenUndEntfernenToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(305, 26)
        '
        'AdressgruppenHinzufügenUndEntfernenToolStripMenuItem
        '
        Me.AdressgruppenHinzufügenUndEntfernenToolStripMenuItem.Name = "AdressgruppenHinzufügenUndEntfernenToolStripMenuItem"
        Me.AdressgruppenHinzufügenUndEntfernenToolStripMenuItem.Size = New System.Drawing.Size(304, 22)
        Me.AdressgruppenHinzufügenUndEntfernenToolStripMenuItem.Text = "Adressgruppen hinzufügen und entfernen..."
        '
        'MainPanel
        '
        Me.MainPanel.BackColor = System.Drawing.Color.Gray
        Me.MainPanel.Controls.Add(Me.StatusInfoLabel)
        Me.MainPanel.Controls.Add(Me.lblID)
        Me.MainPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.MainPanel.Location = New System.Drawing.Point(0, 0)
        Me.MainPanel.Name = "MainPanel"
        Me.MainPanel.Size = New System.Drawing.Size(766, 24)
        Me.MainPanel.TabIndex = 193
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
        Me.lblID.Location = New System.Drawing.Point(710, 5)
        Me.lblID.Name = "lblID"
        Me.lblID.Size = New System.Drawing.Size(52, 15)
        Me.lblID.TabIndex = 194
        Me.lblID.Text = "lblID"
        Me.lblID.Visible = False
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(82, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "&Speichern"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(91, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(83, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Abbrechen"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(580, 489)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(177, 29)
        Me.TableLayoutPanel1.TabIndex = 180
        '
        'frmKennelsEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(766, 529)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.MainPanel)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmKennelsEdit"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Zuchtstätte Bearbeiten"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPageCommon.ResumeLayout(False)
        Me.TabPageCommon.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AddNewPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPagePersons.ResumeLayout(False)
        CType(Me.PersonsDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuPersons.ResumeLayout(False)
        Me.TabPageDescription.ResumeLayout(False)
        Me.TabPageDescription.PerformLayout()
        Me.TabPageNotes.ResumeLayout(False)
        Me.TabPageNotes.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.MainPanel.ResumeLayout(False)
        Me.MainPanel.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPageDescription As System.Windows.Forms.TabPage
    Friend WithEvents TabPageNotes As System.Windows.Forms.TabPage
    Friend WithEvents NotesTextbox As System.Windows.Forms.TextBox
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents AdressgruppenHinzufügenUndEntfernenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MainPanel As System.Windows.Forms.Panel
    Friend WithEvents StatusInfoLabel As System.Windows.Forms.Label
    Friend WithEvents lblID As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Email2Textbox As System.Windows.Forms.TextBox
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents WebTextbox As System.Windows.Forms.TextBox
    Friend WithEvents Email1Textbox As System.Windows.Forms.TextBox
    Friend WithEvents Phone2Textbox As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Phone1Textbox As System.Windows.Forms.TextBox
    Friend WithEvents Award1Textbox As System.Windows.Forms.TextBox
    Friend WithEvents KennelnameTextbox As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents DescriptionTextbox As System.Windows.Forms.TextBox
    Friend WithEvents LanguageComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents AccountComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents AdressComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents AdressAddButton As System.Windows.Forms.Button
    Friend WithEvents TabPageCommon As System.Windows.Forms.TabPage
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents MapComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents ID2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents CopyAdressContentButton As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents ActiveComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents TabPagePersons As System.Windows.Forms.TabPage
    Friend WithEvents PersonsDataGridView As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn8 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As DataGridViewTextBoxColumn
    Friend WithEvents Column5 As DataGridViewTextBoxColumn
    Friend WithEvents ContextMenuPersons As ContextMenuStrip
    Friend WithEvents HinzufügenToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents BearbeitenToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents EntfernenToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Label24 As Label
    Friend WithEvents ExteriorComboBox As ComboBox
    Friend WithEvents AdressTextTextBox As TextBox
    Friend WithEvents Label22 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents VisibleComboBox As ComboBox
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents AddNewPictureBox As PictureBox
End Class
