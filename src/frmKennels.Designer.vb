Partial Class frmKennels
    Inherits Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.ContextMenuKennel = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddNewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ShowSelectedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditSelectedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeletSelectedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KommentarHinzufügenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SecurityToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPageMain = New System.Windows.Forms.TabPage()
        Me.MainPanel = New System.Windows.Forms.Panel()
        Me.StatusInfoLabel = New System.Windows.Forms.Label()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.AddCommentButton = New System.Windows.Forms.Button()
        Me.CommentsDataGridView = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn32 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AccountID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewImageColumn2 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.DataGridViewTextBoxColumn33 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AdressLabel = New System.Windows.Forms.Label()
        Me.KennelID = New System.Windows.Forms.Label()
        Me.ID2Label = New System.Windows.Forms.Label()
        Me.Email2Label = New System.Windows.Forms.LinkLabel()
        Me.Email1Label = New System.Windows.Forms.LinkLabel()
        Me.WebLinkLabel = New System.Windows.Forms.LinkLabel()
        Me.PictureBoxMain = New System.Windows.Forms.PictureBox()
        Me.Phone2Label = New System.Windows.Forms.Label()
        Me.Phone1Label = New System.Windows.Forms.Label()
        Me.Award3Label = New System.Windows.Forms.Label()
        Me.Award2Label = New System.Windows.Forms.Label()
        Me.Award1Label = New System.Windows.Forms.Label()
        Me.BreederLabel = New System.Windows.Forms.Label()
        Me.KennelLabel = New System.Windows.Forms.Label()
        Me.TabPageDescription = New System.Windows.Forms.TabPage()
        Me.DescriptionTextBox = New System.Windows.Forms.TextBox()
        Me.TabPageProperties = New System.Windows.Forms.TabPage()
        Me.DataGridViewProperties = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContextMenuProperties = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.PropertyAddToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PropertyEditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PropertyDeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabPageThrows = New System.Windows.Forms.TabPage()
        Me.ThrowsDataGridView = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Datum = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Welpen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContextMenuThrow = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.WechselnZuWürfeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.AddNew = New System.Windows.Forms.ToolStripMenuItem()
        Me.ThrowEditSelected = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabPageControls = New System.Windows.Forms.TabPage()
        Me.ControlsDataGridView = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Wurf = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContextMenuControls = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.WechselnZuKontrollenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.AddControlToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditControlToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabPageEducation = New System.Windows.Forms.TabPage()
        Me.FormationsDataGridView = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Sichtbar = New System.Windows.Forms.DataGridViewImageColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Zuchtstätte = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Bemerkungen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContextMenuFormations = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddFormationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditFormationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteFormationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabPageImages = New System.Windows.Forms.TabPage()
        Me.HScrollBarPictures = New System.Windows.Forms.HScrollBar()
        Me.PictureTableLayoutPanel = New System.Windows.Forms.TableLayoutPanel()
        Me.AddNewPictureBox = New System.Windows.Forms.PictureBox()
        Me.ContextMenuPictures1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DogPictureSetMainBenutzenToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DogPictureDeleteToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.ContextMenuPictures6 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DogPictureSetMainBenutzenToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DogPictureDeleteToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.ContextMenuPictures5 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DogPictureSetMainBenutzenToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DogPictureDeleteToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.ContextMenuPictures4 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DogPictureSetMainBenutzenToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DogPictureDeleteToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.ContextMenuPictures2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DogPictureSetMainBenutzenToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DogPictureDeleteToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.ContextMenuPictures3 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DogPictureSetMainBenutzenToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DogPictureDeleteToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabPageDocs = New System.Windows.Forms.TabPage()
        Me.DataGridViewDocuments = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContextMenuDocuments = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuDogDocOpen = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuDogDocAdd = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuDogDocUpdate = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuDogDocEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemDogDocDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabPageNotes = New System.Windows.Forms.TabPage()
        Me.NotesTextbox = New System.Windows.Forms.TextBox()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.AdressAddToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.LastChangesToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ShowAllToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.SearchToolStripLabel = New System.Windows.Forms.ToolStripLabel()
        Me.SearchTextToolStripTextBox = New System.Windows.Forms.ToolStripTextBox()
        Me.SearchToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.SearchClearToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.CountToolStripLabel = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.Export2CSVToolstripButton = New System.Windows.Forms.ToolStripButton()
        Me.DataGridViewImageColumn1 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.Column0 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Status = New System.Windows.Forms.DataGridViewImageColumn()
        Me.location = New System.Windows.Forms.DataGridViewImageColumn()
        Me.Visible = New System.Windows.Forms.DataGridViewImageColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Adress = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Phone = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Email = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmailIntern = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Web = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuKennel.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPageMain.SuspendLayout()
        Me.MainPanel.SuspendLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CommentsDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageDescription.SuspendLayout()
        Me.TabPageProperties.SuspendLayout()
        CType(Me.DataGridViewProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuProperties.SuspendLayout()
        Me.TabPageThrows.SuspendLayout()
        CType(Me.ThrowsDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuThrow.SuspendLayout()
        Me.TabPageControls.SuspendLayout()
        CType(Me.ControlsDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuControls.SuspendLayout()
        Me.TabPageEducation.SuspendLayout()
        CType(Me.FormationsDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuFormations.SuspendLayout()
        Me.TabPageImages.SuspendLayout()
        Me.PictureTableLayoutPanel.SuspendLayout()
        CType(Me.AddNewPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuPictures1.SuspendLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuPictures6.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuPictures5.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuPictures4.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuPictures2.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuPictures3.SuspendLayout()
        Me.TabPageDocs.SuspendLayout()
        CType(Me.DataGridViewDocuments, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuDocuments.SuspendLayout()
        Me.TabPageNotes.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToOrderColumns = True
        Me.DataGridView1.AllowUserToResizeRows = False
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column0, Me.Status, Me.location, Me.Visible, Me.Column1, Me.Column2, Me.Adress, Me.Phone, Me.Email, Me.EmailIntern, Me.Web})
        Me.DataGridView1.ContextMenuStrip = Me.ContextMenuKennel
        Me.DataGridView1.EnableHeadersVisualStyles = False
        Me.DataGridView1.Location = New System.Drawing.Point(3, 3)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(930, 332)
        Me.DataGridView1.TabIndex = 12
        '
        'ContextMenuKennel
        '
        Me.ContextMenuKennel.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddNewToolStripMenuItem, Me.ToolStripMenuItem1, Me.ShowSelectedToolStripMenuItem, Me.EditSelectedToolStripMenuItem, Me.DeletSelectedToolStripMenuItem, Me.KommentarHinzufügenToolStripMenuItem, Me.SecurityToolStripMenuItem})
        Me.ContextMenuKennel.Name = "ContextMenuStrip1"
        Me.ContextMenuKennel.Size = New System.Drawing.Size(210, 142)
        '
        'AddNewToolStripMenuItem
        '
        Me.AddNewToolStripMenuItem.Image = My.Resources.Resources.icons8_plus_16
        Me.AddNewToolStripMenuItem.Name = "AddNewToolStripMenuItem"
        Me.AddNewToolStripMenuItem.Size = New System.Drawing.Size(209, 22)
        Me.AddNewToolStripMenuItem.Text = "Hinzufügen"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(206, 6)
        '
        'ShowSelectedToolStripMenuItem
        '
        Me.ShowSelectedToolStripMenuItem.Name = "ShowSelectedToolStripMenuItem"
        Me.ShowSelectedToolStripMenuItem.Size = New System.Drawing.Size(209, 22)
        Me.ShowSelectedToolStripMenuItem.Text = "Adresse anzeigen..."
        Me.ShowSelectedToolStripMenuItem.Visible = False
        '
        'EditSelectedToolStripMenuItem
        '
        Me.EditSelectedToolStripMenuItem.Image = My.Resources.Resources.Edit_16
        Me.EditSelectedToolStripMenuItem.Name = "EditSelectedToolStripMenuItem"
        Me.EditSelectedToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.EditSelectedToolStripMenuItem.Size = New System.Drawing.Size(209, 22)
        Me.EditSelectedToolStripMenuItem.Text = "Bearbeiten..."
        '
        'DeletSelectedToolStripMenuItem
        '
        Me.DeletSelectedToolStripMenuItem.Enabled = False
        Me.DeletSelectedToolStripMenuItem.Image = My.Resources.Resources.Delete_16
        Me.DeletSelectedToolStripMenuItem.Name = "DeletSelectedToolStripMenuItem"
        Me.DeletSelectedToolStripMenuItem.Size = New System.Drawing.Size(209, 22)
        Me.DeletSelectedToolStripMenuItem.Text = "Entfernen..."
        '
        'KommentarHinzufügenToolStripMenuItem
        '
        Me.KommentarHinzufügenToolStripMenuItem.Image = My.Resources.Resources.Comments_16
        Me.KommentarHinzufügenToolStripMenuItem.Name = "KommentarHinzufügenToolStripMenuItem"
        Me.KommentarHinzufügenToolStripMenuItem.Size = New System.Drawing.Size(209, 22)
        Me.KommentarHinzufügenToolStripMenuItem.Text = "Kommentar hinzufügen..."
        '
        'SecurityToolStripMenuItem
        '
        Me.SecurityToolStripMenuItem.Image = My.Resources.Resources.Lock_16
        Me.SecurityToolStripMenuItem.Name = "SecurityToolStripMenuItem"
        Me.SecurityToolStripMenuItem.Size = New System.Drawing.Size(209, 22)
        Me.SecurityToolStripMenuItem.Text = "Berechtigungen..."
        Me.SecurityToolStripMenuItem.Visible = False
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPageMain)
        Me.TabControl1.Controls.Add(Me.TabPageDescription)
        Me.TabControl1.Controls.Add(Me.TabPageProperties)
        Me.TabControl1.Controls.Add(Me.TabPageThrows)
        Me.TabControl1.Controls.Add(Me.TabPageControls)
        Me.TabControl1.Controls.Add(Me.TabPageEducation)
        Me.TabControl1.Controls.Add(Me.TabPageImages)
        Me.TabControl1.Controls.Add(Me.TabPageDocs)
        Me.TabControl1.Controls.Add(Me.TabPageNotes)
        Me.TabControl1.Location = New System.Drawing.Point(3, 3)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(931, 257)
        Me.TabControl1.TabIndex = 11
        '
        'TabPageMain
        '
        Me.TabPageMain.Controls.Add(Me.MainPanel)
        Me.TabPageMain.Controls.Add(Me.PictureBox7)
        Me.TabPageMain.Controls.Add(Me.PictureBox8)
        Me.TabPageMain.Controls.Add(Me.AddCommentButton)
        Me.TabPageMain.Controls.Add(Me.CommentsDataGridView)
        Me.TabPageMain.Controls.Add(Me.AdressLabel)
        Me.TabPageMain.Controls.Add(Me.KennelID)
        Me.TabPageMain.Controls.Add(Me.ID2Label)
        Me.TabPageMain.Controls.Add(Me.Email2Label)
        Me.TabPageMain.Controls.Add(Me.Email1Label)
        Me.TabPageMain.Controls.Add(Me.WebLinkLabel)
        Me.TabPageMain.Controls.Add(Me.PictureBoxMain)
        Me.TabPageMain.Controls.Add(Me.Phone2Label)
        Me.TabPageMain.Controls.Add(Me.Phone1Label)
        Me.TabPageMain.Controls.Add(Me.Award3Label)
        Me.TabPageMain.Controls.Add(Me.Award2Label)
        Me.TabPageMain.Controls.Add(Me.Award1Label)
        Me.TabPageMain.Controls.Add(Me.BreederLabel)
        Me.TabPageMain.Controls.Add(Me.KennelLabel)
        Me.TabPageMain.Location = New System.Drawing.Point(4, 22)
        Me.TabPageMain.Name = "TabPageMain"
        Me.TabPageMain.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageMain.Size = New System.Drawing.Size(923, 231)
        Me.TabPageMain.TabIndex = 0
        Me.TabPageMain.Text = "Details"
        Me.TabPageMain.UseVisualStyleBackColor = True
        '
        'MainPanel
        '
        Me.MainPanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MainPanel.BackColor = System.Drawing.Color.Gray
        Me.MainPanel.Controls.Add(Me.StatusInfoLabel)
        Me.MainPanel.Location = New System.Drawing.Point(590, 201)
        Me.MainPanel.Name = "MainPanel"
        Me.MainPanel.Size = New System.Drawing.Size(327, 24)
        Me.MainPanel.TabIndex = 215
        '
        'StatusInfoLabel
        '
        Me.StatusInfoLabel.AutoSize = True
        Me.StatusInfoLabel.ForeColor = System.Drawing.Color.White
        Me.StatusInfoLabel.Location = New System.Drawing.Point(5, 5)
        Me.StatusInfoLabel.Name = "StatusInfoLabel"
        Me.StatusInfoLabel.Size = New System.Drawing.Size(98, 13)
        Me.StatusInfoLabel.TabIndex = 41
        Me.StatusInfoLabel.Text = "Dataset information"
        '
        'PictureBox7
        '
        Me.PictureBox7.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox7.Image = My.Resources.Resources.DomainNo_16
        Me.PictureBox7.Location = New System.Drawing.Point(246, 113)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(16, 15)
        Me.PictureBox7.TabIndex = 214
        Me.PictureBox7.TabStop = False
        '
        'PictureBox8
        '
        Me.PictureBox8.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox8.Image = My.Resources.Resources.Domain_16
        Me.PictureBox8.Location = New System.Drawing.Point(246, 97)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(16, 15)
        Me.PictureBox8.TabIndex = 213
        Me.PictureBox8.TabStop = False
        '
        'AddCommentButton
        '
        Me.AddCommentButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AddCommentButton.Image = My.Resources.Resources.Comments_16
        Me.AddCommentButton.Location = New System.Drawing.Point(890, 8)
        Me.AddCommentButton.Name = "AddCommentButton"
        Me.AddCommentButton.Size = New System.Drawing.Size(27, 23)
        Me.AddCommentButton.TabIndex = 196
        Me.AddCommentButton.UseVisualStyleBackColor = True
        '
        'CommentsDataGridView
        '
        Me.CommentsDataGridView.AllowUserToAddRows = False
        Me.CommentsDataGridView.AllowUserToDeleteRows = False
        Me.CommentsDataGridView.AllowUserToOrderColumns = True
        Me.CommentsDataGridView.AllowUserToResizeRows = False
        Me.CommentsDataGridView.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CommentsDataGridView.BackgroundColor = System.Drawing.Color.White
        Me.CommentsDataGridView.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.CommentsDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.CommentsDataGridView.ColumnHeadersVisible = False
        Me.CommentsDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn32, Me.AccountID, Me.DataGridViewImageColumn2, Me.DataGridViewTextBoxColumn33})
        Me.CommentsDataGridView.EnableHeadersVisualStyles = False
        Me.CommentsDataGridView.GridColor = System.Drawing.Color.White
        Me.CommentsDataGridView.Location = New System.Drawing.Point(590, 33)
        Me.CommentsDataGridView.MultiSelect = False
        Me.CommentsDataGridView.Name = "CommentsDataGridView"
        Me.CommentsDataGridView.ReadOnly = True
        Me.CommentsDataGridView.RowHeadersVisible = False
        Me.CommentsDataGridView.RowTemplate.Height = 24
        Me.CommentsDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.CommentsDataGridView.Size = New System.Drawing.Size(327, 162)
        Me.CommentsDataGridView.TabIndex = 195
        Me.CommentsDataGridView.Visible = False
        '
        'DataGridViewTextBoxColumn32
        '
        Me.DataGridViewTextBoxColumn32.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        Me.DataGridViewTextBoxColumn32.ReadOnly = True
        Me.DataGridViewTextBoxColumn32.Visible = False
        '
        'AccountID
        '
        Me.AccountID.HeaderText = "AccountID"
        Me.AccountID.Name = "AccountID"
        Me.AccountID.ReadOnly = True
        Me.AccountID.Visible = False
        '
        'DataGridViewImageColumn2
        '
        Me.DataGridViewImageColumn2.HeaderText = "Icon"
        Me.DataGridViewImageColumn2.MinimumWidth = 18
        Me.DataGridViewImageColumn2.Name = "DataGridViewImageColumn2"
        Me.DataGridViewImageColumn2.ReadOnly = True
        Me.DataGridViewImageColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewImageColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewImageColumn2.Width = 18
        '
        'DataGridViewTextBoxColumn33
        '
        Me.DataGridViewTextBoxColumn33.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn33.HeaderText = "Message"
        Me.DataGridViewTextBoxColumn33.MinimumWidth = 20
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        Me.DataGridViewTextBoxColumn33.ReadOnly = True
        '
        'AdressLabel
        '
        Me.AdressLabel.AutoSize = True
        Me.AdressLabel.Location = New System.Drawing.Point(243, 41)
        Me.AdressLabel.Name = "AdressLabel"
        Me.AdressLabel.Size = New System.Drawing.Size(45, 13)
        Me.AdressLabel.TabIndex = 194
        Me.AdressLabel.Text = "Adresse"
        '
        'KennelID
        '
        Me.KennelID.AutoSize = True
        Me.KennelID.Location = New System.Drawing.Point(6, 181)
        Me.KennelID.Name = "KennelID"
        Me.KennelID.Size = New System.Drawing.Size(34, 13)
        Me.KennelID.TabIndex = 193
        Me.KennelID.Text = "GUID"
        '
        'ID2Label
        '
        Me.ID2Label.AutoSize = True
        Me.ID2Label.Location = New System.Drawing.Point(6, 194)
        Me.ID2Label.Name = "ID2Label"
        Me.ID2Label.Size = New System.Drawing.Size(24, 13)
        Me.ID2Label.TabIndex = 192
        Me.ID2Label.Text = "ID2"
        '
        'Email2Label
        '
        Me.Email2Label.AutoSize = True
        Me.Email2Label.Location = New System.Drawing.Point(266, 115)
        Me.Email2Label.Name = "Email2Label"
        Me.Email2Label.Size = New System.Drawing.Size(45, 13)
        Me.Email2Label.TabIndex = 191
        Me.Email2Label.TabStop = True
        Me.Email2Label.Text = "E-Mail 2"
        '
        'Email1Label
        '
        Me.Email1Label.AutoSize = True
        Me.Email1Label.Location = New System.Drawing.Point(266, 99)
        Me.Email1Label.Name = "Email1Label"
        Me.Email1Label.Size = New System.Drawing.Size(45, 13)
        Me.Email1Label.TabIndex = 190
        Me.Email1Label.TabStop = True
        Me.Email1Label.Text = "E-Mail 1"
        '
        'WebLinkLabel
        '
        Me.WebLinkLabel.AutoSize = True
        Me.WebLinkLabel.Location = New System.Drawing.Point(243, 134)
        Me.WebLinkLabel.Name = "WebLinkLabel"
        Me.WebLinkLabel.Size = New System.Drawing.Size(30, 13)
        Me.WebLinkLabel.TabIndex = 76
        Me.WebLinkLabel.TabStop = True
        Me.WebLinkLabel.Text = "Web"
        '
        'PictureBoxMain
        '
        Me.PictureBoxMain.Location = New System.Drawing.Point(6, 6)
        Me.PictureBoxMain.Name = "PictureBoxMain"
        Me.PictureBoxMain.Size = New System.Drawing.Size(219, 166)
        Me.PictureBoxMain.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBoxMain.TabIndex = 75
        Me.PictureBoxMain.TabStop = False
        '
        'Phone2Label
        '
        Me.Phone2Label.AutoSize = True
        Me.Phone2Label.Location = New System.Drawing.Point(243, 78)
        Me.Phone2Label.Name = "Phone2Label"
        Me.Phone2Label.Size = New System.Drawing.Size(52, 13)
        Me.Phone2Label.TabIndex = 51
        Me.Phone2Label.Text = "Telefon 2"
        '
        'Phone1Label
        '
        Me.Phone1Label.AutoSize = True
        Me.Phone1Label.Location = New System.Drawing.Point(243, 65)
        Me.Phone1Label.Name = "Phone1Label"
        Me.Phone1Label.Size = New System.Drawing.Size(52, 13)
        Me.Phone1Label.TabIndex = 50
        Me.Phone1Label.Text = "Telefon 1"
        '
        'Award3Label
        '
        Me.Award3Label.AutoSize = True
        Me.Award3Label.Location = New System.Drawing.Point(243, 178)
        Me.Award3Label.Name = "Award3Label"
        Me.Award3Label.Size = New System.Drawing.Size(80, 13)
        Me.Award3Label.TabIndex = 22
        Me.Award3Label.Text = "Auszeichnung3"
        '
        'Award2Label
        '
        Me.Award2Label.AutoSize = True
        Me.Award2Label.Location = New System.Drawing.Point(243, 165)
        Me.Award2Label.Name = "Award2Label"
        Me.Award2Label.Size = New System.Drawing.Size(80, 13)
        Me.Award2Label.TabIndex = 21
        Me.Award2Label.Text = "Auszeichnung2"
        '
        'Award1Label
        '
        Me.Award1Label.AutoSize = True
        Me.Award1Label.Location = New System.Drawing.Point(243, 152)
        Me.Award1Label.Name = "Award1Label"
        Me.Award1Label.Size = New System.Drawing.Size(80, 13)
        Me.Award1Label.TabIndex = 20
        Me.Award1Label.Text = "Auszeichnung1"
        '
        'BreederLabel
        '
        Me.BreederLabel.AutoSize = True
        Me.BreederLabel.Location = New System.Drawing.Point(243, 28)
        Me.BreederLabel.Name = "BreederLabel"
        Me.BreederLabel.Size = New System.Drawing.Size(44, 13)
        Me.BreederLabel.TabIndex = 17
        Me.BreederLabel.Text = "Züchter"
        '
        'KennelLabel
        '
        Me.KennelLabel.AutoSize = True
        Me.KennelLabel.Location = New System.Drawing.Point(243, 6)
        Me.KennelLabel.Name = "KennelLabel"
        Me.KennelLabel.Size = New System.Drawing.Size(61, 13)
        Me.KennelLabel.TabIndex = 16
        Me.KennelLabel.Text = "Zuchtstätte"
        '
        'TabPageDescription
        '
        Me.TabPageDescription.Controls.Add(Me.DescriptionTextBox)
        Me.TabPageDescription.Location = New System.Drawing.Point(4, 22)
        Me.TabPageDescription.Name = "TabPageDescription"
        Me.TabPageDescription.Size = New System.Drawing.Size(923, 231)
        Me.TabPageDescription.TabIndex = 6
        Me.TabPageDescription.Text = "Beschreibung"
        Me.TabPageDescription.UseVisualStyleBackColor = True
        '
        'DescriptionTextBox
        '
        Me.DescriptionTextBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DescriptionTextBox.Location = New System.Drawing.Point(4, 7)
        Me.DescriptionTextBox.Multiline = True
        Me.DescriptionTextBox.Name = "DescriptionTextBox"
        Me.DescriptionTextBox.ReadOnly = True
        Me.DescriptionTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DescriptionTextBox.Size = New System.Drawing.Size(899, 230)
        Me.DescriptionTextBox.TabIndex = 2
        '
        'TabPageProperties
        '
        Me.TabPageProperties.Controls.Add(Me.DataGridViewProperties)
        Me.TabPageProperties.Location = New System.Drawing.Point(4, 22)
        Me.TabPageProperties.Name = "TabPageProperties"
        Me.TabPageProperties.Size = New System.Drawing.Size(923, 231)
        Me.TabPageProperties.TabIndex = 8
        Me.TabPageProperties.Text = "Eigenschaften"
        Me.TabPageProperties.UseVisualStyleBackColor = True
        '
        'DataGridViewProperties
        '
        Me.DataGridViewProperties.AllowUserToAddRows = False
        Me.DataGridViewProperties.AllowUserToDeleteRows = False
        Me.DataGridViewProperties.AllowUserToOrderColumns = True
        Me.DataGridViewProperties.AllowUserToResizeRows = False
        Me.DataGridViewProperties.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewProperties.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewProperties.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn11, Me.Column7, Me.DataGridViewTextBoxColumn14, Me.DataGridViewTextBoxColumn15, Me.DataGridViewTextBoxColumn16, Me.DataGridViewTextBoxColumn17, Me.DataGridViewTextBoxColumn20, Me.DataGridViewTextBoxColumn18})
        Me.DataGridViewProperties.ContextMenuStrip = Me.ContextMenuProperties
        Me.DataGridViewProperties.EnableHeadersVisualStyles = False
        Me.DataGridViewProperties.Location = New System.Drawing.Point(4, 3)
        Me.DataGridViewProperties.MultiSelect = False
        Me.DataGridViewProperties.Name = "DataGridViewProperties"
        Me.DataGridViewProperties.ReadOnly = True
        Me.DataGridViewProperties.RowHeadersVisible = False
        Me.DataGridViewProperties.RowTemplate.Height = 24
        Me.DataGridViewProperties.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewProperties.Size = New System.Drawing.Size(914, 226)
        Me.DataGridViewProperties.TabIndex = 27
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Visible = False
        '
        'Column7
        '
        Me.Column7.HeaderText = ""
        Me.Column7.MinimumWidth = 18
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        Me.Column7.Width = 18
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.HeaderText = "Name"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Width = 200
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn15.HeaderText = "Wert"
        Me.DataGridViewTextBoxColumn15.MinimumWidth = 150
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.HeaderText = "Datum"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.HeaderText = "Erfasst von"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.HeaderText = "Dokumente"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.HeaderText = "Bemerkungen"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        '
        'ContextMenuProperties
        '
        Me.ContextMenuProperties.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PropertyAddToolStripMenuItem, Me.PropertyEditToolStripMenuItem, Me.PropertyDeleteToolStripMenuItem})
        Me.ContextMenuProperties.Name = "ContextMenuStrip1"
        Me.ContextMenuProperties.Size = New System.Drawing.Size(140, 70)
        '
        'PropertyAddToolStripMenuItem
        '
        Me.PropertyAddToolStripMenuItem.Image = My.Resources.Resources.icons8_plus_16
        Me.PropertyAddToolStripMenuItem.Name = "PropertyAddToolStripMenuItem"
        Me.PropertyAddToolStripMenuItem.Size = New System.Drawing.Size(139, 22)
        Me.PropertyAddToolStripMenuItem.Text = "Hinzufügen"
        '
        'PropertyEditToolStripMenuItem
        '
        Me.PropertyEditToolStripMenuItem.Image = My.Resources.Resources.Edit_16
        Me.PropertyEditToolStripMenuItem.Name = "PropertyEditToolStripMenuItem"
        Me.PropertyEditToolStripMenuItem.Size = New System.Drawing.Size(139, 22)
        Me.PropertyEditToolStripMenuItem.Text = "Bearbeiten..."
        '
        'PropertyDeleteToolStripMenuItem
        '
        Me.PropertyDeleteToolStripMenuItem.Image = My.Resources.Resources.Delete_16
        Me.PropertyDeleteToolStripMenuItem.Name = "PropertyDeleteToolStripMenuItem"
        Me.PropertyDeleteToolStripMenuItem.Size = New System.Drawing.Size(139, 22)
        Me.PropertyDeleteToolStripMenuItem.Text = "Löschen..."
        '
        'TabPageThrows
        '
        Me.TabPageThrows.Controls.Add(Me.ThrowsDataGridView)
        Me.TabPageThrows.Location = New System.Drawing.Point(4, 22)
        Me.TabPageThrows.Name = "TabPageThrows"
        Me.TabPageThrows.Size = New System.Drawing.Size(923, 231)
        Me.TabPageThrows.TabIndex = 4
        Me.TabPageThrows.Text = "Würfe"
        Me.TabPageThrows.UseVisualStyleBackColor = True
        '
        'ThrowsDataGridView
        '
        Me.ThrowsDataGridView.AllowUserToAddRows = False
        Me.ThrowsDataGridView.AllowUserToDeleteRows = False
        Me.ThrowsDataGridView.AllowUserToOrderColumns = True
        Me.ThrowsDataGridView.AllowUserToResizeRows = False
        Me.ThrowsDataGridView.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ThrowsDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.ThrowsDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn6, Me.Column5, Me.DataGridViewTextBoxColumn8, Me.Column4, Me.Datum, Me.Welpen, Me.DataGridViewTextBoxColumn9, Me.Column3})
        Me.ThrowsDataGridView.ContextMenuStrip = Me.ContextMenuThrow
        Me.ThrowsDataGridView.EnableHeadersVisualStyles = False
        Me.ThrowsDataGridView.Location = New System.Drawing.Point(4, 3)
        Me.ThrowsDataGridView.MultiSelect = False
        Me.ThrowsDataGridView.Name = "ThrowsDataGridView"
        Me.ThrowsDataGridView.ReadOnly = True
        Me.ThrowsDataGridView.RowHeadersVisible = False
        Me.ThrowsDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.ThrowsDataGridView.Size = New System.Drawing.Size(914, 225)
        Me.ThrowsDataGridView.TabIndex = 61
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Visible = False
        '
        'Column5
        '
        Me.Column5.HeaderText = ""
        Me.Column5.MinimumWidth = 14
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        Me.Column5.Width = 14
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "Wurfname"
        Me.DataGridViewTextBoxColumn8.MinimumWidth = 150
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 150
        '
        'Column4
        '
        Me.Column4.HeaderText = "Status"
        Me.Column4.MinimumWidth = 150
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.Width = 150
        '
        'Datum
        '
        Me.Datum.HeaderText = "Wurfdatum"
        Me.Datum.Name = "Datum"
        Me.Datum.ReadOnly = True
        '
        'Welpen
        '
        Me.Welpen.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Welpen.HeaderText = "Welpen"
        Me.Welpen.Name = "Welpen"
        Me.Welpen.ReadOnly = True
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "Rüde"
        Me.DataGridViewTextBoxColumn9.MinimumWidth = 100
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Width = 150
        '
        'Column3
        '
        Me.Column3.HeaderText = "Hündin"
        Me.Column3.MinimumWidth = 100
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Width = 150
        '
        'ContextMenuThrow
        '
        Me.ContextMenuThrow.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WechselnZuWürfeToolStripMenuItem, Me.ToolStripMenuItem2, Me.AddNew, Me.ThrowEditSelected})
        Me.ContextMenuThrow.Name = "ContextMenuStrip1"
        Me.ContextMenuThrow.Size = New System.Drawing.Size(179, 76)
        '
        'WechselnZuWürfeToolStripMenuItem
        '
        Me.WechselnZuWürfeToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.WechselnZuWürfeToolStripMenuItem.Image = My.Resources.Resources.Stork_With_Bundle_16
        Me.WechselnZuWürfeToolStripMenuItem.Name = "WechselnZuWürfeToolStripMenuItem"
        Me.WechselnZuWürfeToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.WechselnZuWürfeToolStripMenuItem.Text = "Anzeigen in Würfe"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(175, 6)
        '
        'AddNew
        '
        Me.AddNew.Image = My.Resources.Resources.icons8_plus_16
        Me.AddNew.Name = "AddNew"
        Me.AddNew.ShortcutKeyDisplayString = ""
        Me.AddNew.Size = New System.Drawing.Size(178, 22)
        Me.AddNew.Text = "Hinzufügen"
        '
        'ThrowEditSelected
        '
        Me.ThrowEditSelected.Image = My.Resources.Resources.Edit_16
        Me.ThrowEditSelected.Name = "ThrowEditSelected"
        Me.ThrowEditSelected.ShortcutKeyDisplayString = "F2"
        Me.ThrowEditSelected.Size = New System.Drawing.Size(178, 22)
        Me.ThrowEditSelected.Text = "Bearbeiten..."
        '
        'TabPageControls
        '
        Me.TabPageControls.Controls.Add(Me.ControlsDataGridView)
        Me.TabPageControls.Location = New System.Drawing.Point(4, 22)
        Me.TabPageControls.Name = "TabPageControls"
        Me.TabPageControls.Size = New System.Drawing.Size(923, 231)
        Me.TabPageControls.TabIndex = 7
        Me.TabPageControls.Text = "Kontrollen"
        Me.TabPageControls.UseVisualStyleBackColor = True
        '
        'ControlsDataGridView
        '
        Me.ControlsDataGridView.AllowUserToAddRows = False
        Me.ControlsDataGridView.AllowUserToDeleteRows = False
        Me.ControlsDataGridView.AllowUserToOrderColumns = True
        Me.ControlsDataGridView.AllowUserToResizeRows = False
        Me.ControlsDataGridView.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ControlsDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.ControlsDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn10, Me.Column6, Me.Wurf, Me.DataGridViewTextBoxColumn13})
        Me.ControlsDataGridView.ContextMenuStrip = Me.ContextMenuControls
        Me.ControlsDataGridView.EnableHeadersVisualStyles = False
        Me.ControlsDataGridView.Location = New System.Drawing.Point(3, 4)
        Me.ControlsDataGridView.MultiSelect = False
        Me.ControlsDataGridView.Name = "ControlsDataGridView"
        Me.ControlsDataGridView.ReadOnly = True
        Me.ControlsDataGridView.RowHeadersVisible = False
        Me.ControlsDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.ControlsDataGridView.Size = New System.Drawing.Size(916, 224)
        Me.ControlsDataGridView.TabIndex = 14
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Visible = False
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn10.HeaderText = "Kontrolle"
        Me.DataGridViewTextBoxColumn10.MinimumWidth = 150
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        '
        'Column6
        '
        Me.Column6.HeaderText = "Datum"
        Me.Column6.MinimumWidth = 60
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        '
        'Wurf
        '
        Me.Wurf.HeaderText = "Wurf"
        Me.Wurf.Name = "Wurf"
        Me.Wurf.ReadOnly = True
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn13.HeaderText = "Bericht"
        Me.DataGridViewTextBoxColumn13.MinimumWidth = 150
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        '
        'ContextMenuControls
        '
        Me.ContextMenuControls.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WechselnZuKontrollenToolStripMenuItem, Me.ToolStripMenuItem3, Me.AddControlToolStripMenuItem, Me.EditControlToolStripMenuItem})
        Me.ContextMenuControls.Name = "DescendansContextMenu"
        Me.ContextMenuControls.Size = New System.Drawing.Size(202, 76)
        '
        'WechselnZuKontrollenToolStripMenuItem
        '
        Me.WechselnZuKontrollenToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.WechselnZuKontrollenToolStripMenuItem.Image = My.Resources.Resources.Police_Badge_16
        Me.WechselnZuKontrollenToolStripMenuItem.Name = "WechselnZuKontrollenToolStripMenuItem"
        Me.WechselnZuKontrollenToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.WechselnZuKontrollenToolStripMenuItem.Text = "Anzeigen in Kontrollen"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(198, 6)
        '
        'AddControlToolStripMenuItem
        '
        Me.AddControlToolStripMenuItem.Image = My.Resources.Resources.icons8_plus_16
        Me.AddControlToolStripMenuItem.Name = "AddControlToolStripMenuItem"
        Me.AddControlToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.AddControlToolStripMenuItem.Text = "Hinzufügen..."
        '
        'EditControlToolStripMenuItem
        '
        Me.EditControlToolStripMenuItem.Image = My.Resources.Resources.Edit_16
        Me.EditControlToolStripMenuItem.Name = "EditControlToolStripMenuItem"
        Me.EditControlToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.EditControlToolStripMenuItem.Text = "Bearbeiten..."
        '
        'TabPageEducation
        '
        Me.TabPageEducation.Controls.Add(Me.FormationsDataGridView)
        Me.TabPageEducation.Location = New System.Drawing.Point(4, 22)
        Me.TabPageEducation.Name = "TabPageEducation"
        Me.TabPageEducation.Size = New System.Drawing.Size(923, 231)
        Me.TabPageEducation.TabIndex = 5
        Me.TabPageEducation.Text = "Ausbildung"
        Me.TabPageEducation.UseVisualStyleBackColor = True
        '
        'FormationsDataGridView
        '
        Me.FormationsDataGridView.AllowUserToAddRows = False
        Me.FormationsDataGridView.AllowUserToDeleteRows = False
        Me.FormationsDataGridView.AllowUserToOrderColumns = True
        Me.FormationsDataGridView.AllowUserToResizeRows = False
        Me.FormationsDataGridView.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FormationsDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.FormationsDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn12, Me.Sichtbar, Me.DataGridViewTextBoxColumn19, Me.Zuchtstätte, Me.DataGridViewTextBoxColumn21, Me.DataGridViewTextBoxColumn22, Me.DataGridViewTextBoxColumn23, Me.Bemerkungen})
        Me.FormationsDataGridView.ContextMenuStrip = Me.ContextMenuFormations
        Me.FormationsDataGridView.EnableHeadersVisualStyles = False
        Me.FormationsDataGridView.Location = New System.Drawing.Point(3, 3)
        Me.FormationsDataGridView.MultiSelect = False
        Me.FormationsDataGridView.Name = "FormationsDataGridView"
        Me.FormationsDataGridView.ReadOnly = True
        Me.FormationsDataGridView.RowHeadersVisible = False
        Me.FormationsDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.FormationsDataGridView.Size = New System.Drawing.Size(917, 225)
        Me.FormationsDataGridView.TabIndex = 15
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Visible = False
        '
        'Sichtbar
        '
        Me.Sichtbar.HeaderText = ""
        Me.Sichtbar.MinimumWidth = 18
        Me.Sichtbar.Name = "Sichtbar"
        Me.Sichtbar.ReadOnly = True
        Me.Sichtbar.Width = 18
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.HeaderText = "Datum"
        Me.DataGridViewTextBoxColumn19.MinimumWidth = 60
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        '
        'Zuchtstätte
        '
        Me.Zuchtstätte.HeaderText = "Person"
        Me.Zuchtstätte.MinimumWidth = 150
        Me.Zuchtstätte.Name = "Zuchtstätte"
        Me.Zuchtstätte.ReadOnly = True
        Me.Zuchtstätte.Width = 200
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.HeaderText = "Veranstaltung"
        Me.DataGridViewTextBoxColumn21.MinimumWidth = 150
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.Width = 250
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.HeaderText = "Ort"
        Me.DataGridViewTextBoxColumn22.MinimumWidth = 150
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        Me.DataGridViewTextBoxColumn22.Width = 150
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn23.HeaderText = "Leitung"
        Me.DataGridViewTextBoxColumn23.MinimumWidth = 150
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        '
        'Bemerkungen
        '
        Me.Bemerkungen.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Bemerkungen.HeaderText = "Bemerkungen"
        Me.Bemerkungen.MinimumWidth = 50
        Me.Bemerkungen.Name = "Bemerkungen"
        Me.Bemerkungen.ReadOnly = True
        '
        'ContextMenuFormations
        '
        Me.ContextMenuFormations.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddFormationToolStripMenuItem, Me.EditFormationToolStripMenuItem, Me.DeleteFormationToolStripMenuItem})
        Me.ContextMenuFormations.Name = "DescendansContextMenu"
        Me.ContextMenuFormations.Size = New System.Drawing.Size(146, 70)
        '
        'AddFormationToolStripMenuItem
        '
        Me.AddFormationToolStripMenuItem.Image = My.Resources.Resources.icons8_plus_16
        Me.AddFormationToolStripMenuItem.Name = "AddFormationToolStripMenuItem"
        Me.AddFormationToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.AddFormationToolStripMenuItem.Text = "Hinzufügen..."
        '
        'EditFormationToolStripMenuItem
        '
        Me.EditFormationToolStripMenuItem.Image = My.Resources.Resources.Edit_16
        Me.EditFormationToolStripMenuItem.Name = "EditFormationToolStripMenuItem"
        Me.EditFormationToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.EditFormationToolStripMenuItem.Text = "Bearbeiten..."
        '
        'DeleteFormationToolStripMenuItem
        '
        Me.DeleteFormationToolStripMenuItem.Image = My.Resources.Resources.Delete_16
        Me.DeleteFormationToolStripMenuItem.Name = "DeleteFormationToolStripMenuItem"
        Me.DeleteFormationToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.DeleteFormationToolStripMenuItem.Text = "Löschen"
        '
        'TabPageImages
        '
        Me.TabPageImages.AutoScroll = True
        Me.TabPageImages.Controls.Add(Me.HScrollBarPictures)
        Me.TabPageImages.Controls.Add(Me.PictureTableLayoutPanel)
        Me.TabPageImages.Location = New System.Drawing.Point(4, 22)
        Me.TabPageImages.Name = "TabPageImages"
        Me.TabPageImages.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageImages.Size = New System.Drawing.Size(923, 231)
        Me.TabPageImages.TabIndex = 2
        Me.TabPageImages.Text = "Bilder"
        Me.TabPageImages.UseVisualStyleBackColor = True
        '
        'HScrollBarPictures
        '
        Me.HScrollBarPictures.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HScrollBarPictures.LargeChange = 1
        Me.HScrollBarPictures.Location = New System.Drawing.Point(8, 210)
        Me.HScrollBarPictures.Maximum = 6
        Me.HScrollBarPictures.Name = "HScrollBarPictures"
        Me.HScrollBarPictures.Size = New System.Drawing.Size(908, 20)
        Me.HScrollBarPictures.TabIndex = 196
        '
        'PictureTableLayoutPanel
        '
        Me.PictureTableLayoutPanel.AllowDrop = True
        Me.PictureTableLayoutPanel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureTableLayoutPanel.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.PictureTableLayoutPanel.ColumnCount = 7
        Me.PictureTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.PictureTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.PictureTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.PictureTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.PictureTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.PictureTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.PictureTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.PictureTableLayoutPanel.Controls.Add(Me.AddNewPictureBox, 0, 0)
        Me.PictureTableLayoutPanel.Controls.Add(Me.PictureBox6, 6, 0)
        Me.PictureTableLayoutPanel.Controls.Add(Me.PictureBox5, 5, 0)
        Me.PictureTableLayoutPanel.Controls.Add(Me.PictureBox1, 1, 0)
        Me.PictureTableLayoutPanel.Controls.Add(Me.PictureBox4, 4, 0)
        Me.PictureTableLayoutPanel.Controls.Add(Me.PictureBox2, 2, 0)
        Me.PictureTableLayoutPanel.Controls.Add(Me.PictureBox3, 3, 0)
        Me.PictureTableLayoutPanel.Location = New System.Drawing.Point(8, 6)
        Me.PictureTableLayoutPanel.Name = "PictureTableLayoutPanel"
        Me.PictureTableLayoutPanel.RowCount = 1
        Me.PictureTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.PictureTableLayoutPanel.Size = New System.Drawing.Size(902, 201)
        Me.PictureTableLayoutPanel.TabIndex = 195
        '
        'AddNewPictureBox
        '
        Me.AddNewPictureBox.BackColor = System.Drawing.Color.Transparent
        Me.AddNewPictureBox.ContextMenuStrip = Me.ContextMenuPictures1
        Me.AddNewPictureBox.Image = My.Resources.Resources.icons8_plus_48
        Me.AddNewPictureBox.Location = New System.Drawing.Point(3, 3)
        Me.AddNewPictureBox.Name = "AddNewPictureBox"
        Me.AddNewPictureBox.Size = New System.Drawing.Size(44, 47)
        Me.AddNewPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.AddNewPictureBox.TabIndex = 83
        Me.AddNewPictureBox.TabStop = False
        '
        'ContextMenuPictures1
        '
        Me.ContextMenuPictures1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DogPictureSetMainBenutzenToolStripMenuItem1, Me.DogPictureDeleteToolStripMenuItem1})
        Me.ContextMenuPictures1.Name = "ContextMenuPictures"
        Me.ContextMenuPictures1.Size = New System.Drawing.Size(199, 48)
        '
        'DogPictureSetMainBenutzenToolStripMenuItem1
        '
        Me.DogPictureSetMainBenutzenToolStripMenuItem1.Name = "DogPictureSetMainBenutzenToolStripMenuItem1"
        Me.DogPictureSetMainBenutzenToolStripMenuItem1.Size = New System.Drawing.Size(198, 22)
        Me.DogPictureSetMainBenutzenToolStripMenuItem1.Text = "Als Hauptbild benutzen"
        '
        'DogPictureDeleteToolStripMenuItem1
        '
        Me.DogPictureDeleteToolStripMenuItem1.Name = "DogPictureDeleteToolStripMenuItem1"
        Me.DogPictureDeleteToolStripMenuItem1.Size = New System.Drawing.Size(198, 22)
        Me.DogPictureDeleteToolStripMenuItem1.Text = "Entfernen.."
        '
        'PictureBox6
        '
        Me.PictureBox6.ContextMenuStrip = Me.ContextMenuPictures6
        Me.PictureBox6.Location = New System.Drawing.Point(758, 3)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(126, 137)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox6.TabIndex = 81
        Me.PictureBox6.TabStop = False
        '
        'ContextMenuPictures6
        '
        Me.ContextMenuPictures6.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DogPictureSetMainBenutzenToolStripMenuItem6, Me.DogPictureDeleteToolStripMenuItem6})
        Me.ContextMenuPictures6.Name = "ContextMenuPictures"
        Me.ContextMenuPictures6.Size = New System.Drawing.Size(199, 48)
        '
        'DogPictureSetMainBenutzenToolStripMenuItem6
        '
        Me.DogPictureSetMainBenutzenToolStripMenuItem6.Name = "DogPictureSetMainBenutzenToolStripMenuItem6"
        Me.DogPictureSetMainBenutzenToolStripMenuItem6.Size = New System.Drawing.Size(198, 22)
        Me.DogPictureSetMainBenutzenToolStripMenuItem6.Text = "Als Hauptbild benutzen"
        '
        'DogPictureDeleteToolStripMenuItem6
        '
        Me.DogPictureDeleteToolStripMenuItem6.Name = "DogPictureDeleteToolStripMenuItem6"
        Me.DogPictureDeleteToolStripMenuItem6.Size = New System.Drawing.Size(198, 22)
        Me.DogPictureDeleteToolStripMenuItem6.Text = "Entfernen.."
        '
        'PictureBox5
        '
        Me.PictureBox5.ContextMenuStrip = Me.ContextMenuPictures5
        Me.PictureBox5.Location = New System.Drawing.Point(617, 3)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(126, 137)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox5.TabIndex = 80
        Me.PictureBox5.TabStop = False
        '
        'ContextMenuPictures5
        '
        Me.ContextMenuPictures5.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DogPictureSetMainBenutzenToolStripMenuItem5, Me.DogPictureDeleteToolStripMenuItem5})
        Me.ContextMenuPictures5.Name = "ContextMenuPictures"
        Me.ContextMenuPictures5.Size = New System.Drawing.Size(199, 48)
        '
        'DogPictureSetMainBenutzenToolStripMenuItem5
        '
        Me.DogPictureSetMainBenutzenToolStripMenuItem5.Name = "DogPictureSetMainBenutzenToolStripMenuItem5"
        Me.DogPictureSetMainBenutzenToolStripMenuItem5.Size = New System.Drawing.Size(198, 22)
        Me.DogPictureSetMainBenutzenToolStripMenuItem5.Text = "Als Hauptbild benutzen"
        '
        'DogPictureDeleteToolStripMenuItem5
        '
        Me.DogPictureDeleteToolStripMenuItem5.Name = "DogPictureDeleteToolStripMenuItem5"
        Me.DogPictureDeleteToolStripMenuItem5.Size = New System.Drawing.Size(198, 22)
        Me.DogPictureDeleteToolStripMenuItem5.Text = "Entfernen.."
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.ContextMenuStrip = Me.ContextMenuPictures1
        Me.PictureBox1.Location = New System.Drawing.Point(53, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(126, 137)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 76
        Me.PictureBox1.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.ContextMenuStrip = Me.ContextMenuPictures4
        Me.PictureBox4.Location = New System.Drawing.Point(476, 3)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(126, 137)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox4.TabIndex = 79
        Me.PictureBox4.TabStop = False
        '
        'ContextMenuPictures4
        '
        Me.ContextMenuPictures4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DogPictureSetMainBenutzenToolStripMenuItem4, Me.DogPictureDeleteToolStripMenuItem4})
        Me.ContextMenuPictures4.Name = "ContextMenuPictures"
        Me.ContextMenuPictures4.Size = New System.Drawing.Size(199, 48)
        '
        'DogPictureSetMainBenutzenToolStripMenuItem4
        '
        Me.DogPictureSetMainBenutzenToolStripMenuItem4.Name = "DogPictureSetMainBenutzenToolStripMenuItem4"
        Me.DogPictureSetMainBenutzenToolStripMenuItem4.Size = New System.Drawing.Size(198, 22)
        Me.DogPictureSetMainBenutzenToolStripMenuItem4.Text = "Als Hauptbild benutzen"
        '
        'DogPictureDeleteToolStripMenuItem4
        '
        Me.DogPictureDeleteToolStripMenuItem4.Name = "DogPictureDeleteToolStripMenuItem4"
        Me.DogPictureDeleteToolStripMenuItem4.Size = New System.Drawing.Size(198, 22)
        Me.DogPictureDeleteToolStripMenuItem4.Text = "Entfernen.."
        '
        'PictureBox2
        '
        Me.PictureBox2.ContextMenuStrip = Me.ContextMenuPictures2
        Me.PictureBox2.Location = New System.Drawing.Point(194, 3)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(126, 137)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabIndex = 77
        Me.PictureBox2.TabStop = False
        '
        'ContextMenuPictures2
        '
        Me.ContextMenuPictures2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DogPictureSetMainBenutzenToolStripMenuItem2, Me.DogPictureDeleteToolStripMenuItem2})
        Me.ContextMenuPictures2.Name = "ContextMenuPictures"
        Me.ContextMenuPictures2.Size = New System.Drawing.Size(199, 48)
        '
        'DogPictureSetMainBenutzenToolStripMenuItem2
        '
        Me.DogPictureSetMainBenutzenToolStripMenuItem2.Name = "DogPictureSetMainBenutzenToolStripMenuItem2"
        Me.DogPictureSetMainBenutzenToolStripMenuItem2.Size = New System.Drawing.Size(198, 22)
        Me.DogPictureSetMainBenutzenToolStripMenuItem2.Text = "Als Hauptbild benutzen"
        '
        'DogPictureDeleteToolStripMenuItem2
        '
        Me.DogPictureDeleteToolStripMenuItem2.Name = "DogPictureDeleteToolStripMenuItem2"
        Me.DogPictureDeleteToolStripMenuItem2.Size = New System.Drawing.Size(198, 22)
        Me.DogPictureDeleteToolStripMenuItem2.Text = "Entfernen.."
        '
        'PictureBox3
        '
        Me.PictureBox3.ContextMenuStrip = Me.ContextMenuPictures3
        Me.PictureBox3.Location = New System.Drawing.Point(335, 3)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(126, 137)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox3.TabIndex = 78
        Me.PictureBox3.TabStop = False
        '
        'ContextMenuPictures3
        '
        Me.ContextMenuPictures3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DogPictureSetMainBenutzenToolStripMenuItem3, Me.DogPictureDeleteToolStripMenuItem3})
        Me.ContextMenuPictures3.Name = "ContextMenuPictures"
        Me.ContextMenuPictures3.Size = New System.Drawing.Size(199, 48)
        '
        'DogPictureSetMainBenutzenToolStripMenuItem3
        '
        Me.DogPictureSetMainBenutzenToolStripMenuItem3.Name = "DogPictureSetMainBenutzenToolStripMenuItem3"
        Me.DogPictureSetMainBenutzenToolStripMenuItem3.Size = New System.Drawing.Size(198, 22)
        Me.DogPictureSetMainBenutzenToolStripMenuItem3.Text = "Als Hauptbild benutzen"
        '
        'DogPictureDeleteToolStripMenuItem3
        '
        Me.DogPictureDeleteToolStripMenuItem3.Name = "DogPictureDeleteToolStripMenuItem3"
        Me.DogPictureDeleteToolStripMenuItem3.Size = New System.Drawing.Size(198, 22)
        Me.DogPictureDeleteToolStripMenuItem3.Text = "Entfernen.."
        '
        'TabPageDocs
        '
        Me.TabPageDocs.Controls.Add(Me.DataGridViewDocuments)
        Me.TabPageDocs.Location = New System.Drawing.Point(4, 22)
        Me.TabPageDocs.Name = "TabPageDocs"
        Me.TabPageDocs.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageDocs.Size = New System.Drawing.Size(923, 231)
        Me.TabPageDocs.TabIndex = 3
        Me.TabPageDocs.Text = "Dokumente"
        Me.TabPageDocs.UseVisualStyleBackColor = True
        '
        'DataGridViewDocuments
        '
        Me.DataGridViewDocuments.AllowDrop = True
        Me.DataGridViewDocuments.AllowUserToAddRows = False
        Me.DataGridViewDocuments.AllowUserToDeleteRows = False
        Me.DataGridViewDocuments.AllowUserToOrderColumns = True
        Me.DataGridViewDocuments.AllowUserToResizeRows = False
        Me.DataGridViewDocuments.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewDocuments.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewDocuments.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5})
        Me.DataGridViewDocuments.ContextMenuStrip = Me.ContextMenuDocuments
        Me.DataGridViewDocuments.EnableHeadersVisualStyles = False
        Me.DataGridViewDocuments.Location = New System.Drawing.Point(2, 6)
        Me.DataGridViewDocuments.MultiSelect = False
        Me.DataGridViewDocuments.Name = "DataGridViewDocuments"
        Me.DataGridViewDocuments.ReadOnly = True
        Me.DataGridViewDocuments.RowHeadersVisible = False
        Me.DataGridViewDocuments.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewDocuments.Size = New System.Drawing.Size(915, 220)
        Me.DataGridViewDocuments.TabIndex = 21
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn2.HeaderText = "Titel"
        Me.DataGridViewTextBoxColumn2.MinimumWidth = 70
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Dateiname"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 150
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Datum"
        Me.DataGridViewTextBoxColumn4.MinimumWidth = 100
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Grösse"
        Me.DataGridViewTextBoxColumn5.MinimumWidth = 100
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        '
        'ContextMenuDocuments
        '
        Me.ContextMenuDocuments.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuDogDocOpen, Me.ToolStripSeparator4, Me.ToolStripMenuDogDocAdd, Me.ToolStripMenuDogDocUpdate, Me.ToolStripMenuDogDocEdit, Me.ToolStripMenuItemDogDocDelete})
        Me.ContextMenuDocuments.Name = "ContextMenuStrip1"
        Me.ContextMenuDocuments.Size = New System.Drawing.Size(216, 120)
        '
        'ToolStripMenuDogDocOpen
        '
        Me.ToolStripMenuDogDocOpen.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ToolStripMenuDogDocOpen.Name = "ToolStripMenuDogDocOpen"
        Me.ToolStripMenuDogDocOpen.Size = New System.Drawing.Size(215, 22)
        Me.ToolStripMenuDogDocOpen.Text = "Datei anzeigen/öffnen"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(212, 6)
        '
        'ToolStripMenuDogDocAdd
        '
        Me.ToolStripMenuDogDocAdd.Image = My.Resources.Resources.icons8_plus_16
        Me.ToolStripMenuDogDocAdd.Name = "ToolStripMenuDogDocAdd"
        Me.ToolStripMenuDogDocAdd.Size = New System.Drawing.Size(215, 22)
        Me.ToolStripMenuDogDocAdd.Text = "Datei hinzufügen ..."
        Me.ToolStripMenuDogDocAdd.ToolTipText = "Liste bearbeiten"
        '
        'ToolStripMenuDogDocUpdate
        '
        Me.ToolStripMenuDogDocUpdate.Enabled = False
        Me.ToolStripMenuDogDocUpdate.Name = "ToolStripMenuDogDocUpdate"
        Me.ToolStripMenuDogDocUpdate.Size = New System.Drawing.Size(215, 22)
        Me.ToolStripMenuDogDocUpdate.Text = "Datei aktualisieren ..."
        '
        'ToolStripMenuDogDocEdit
        '
        Me.ToolStripMenuDogDocEdit.Image = My.Resources.Resources.Edit_16
        Me.ToolStripMenuDogDocEdit.Name = "ToolStripMenuDogDocEdit"
        Me.ToolStripMenuDogDocEdit.Size = New System.Drawing.Size(215, 22)
        Me.ToolStripMenuDogDocEdit.Text = "Titel und Info bearbeiten ..."
        '
        'ToolStripMenuItemDogDocDelete
        '
        Me.ToolStripMenuItemDogDocDelete.Image = My.Resources.Resources.Delete_16
        Me.ToolStripMenuItemDogDocDelete.Name = "ToolStripMenuItemDogDocDelete"
        Me.ToolStripMenuItemDogDocDelete.Size = New System.Drawing.Size(215, 22)
        Me.ToolStripMenuItemDogDocDelete.Text = "Datei Löschen"
        '
        'TabPageNotes
        '
        Me.TabPageNotes.Controls.Add(Me.NotesTextbox)
        Me.TabPageNotes.Location = New System.Drawing.Point(4, 22)
        Me.TabPageNotes.Name = "TabPageNotes"
        Me.TabPageNotes.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageNotes.Size = New System.Drawing.Size(923, 231)
        Me.TabPageNotes.TabIndex = 1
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
        Me.NotesTextbox.ReadOnly = True
        Me.NotesTextbox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.NotesTextbox.Size = New System.Drawing.Size(911, 221)
        Me.NotesTextbox.TabIndex = 0
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer1.Location = New System.Drawing.Point(1, 33)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.DataGridView1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.TabControl1)
        Me.SplitContainer1.Size = New System.Drawing.Size(937, 609)
        Me.SplitContainer1.SplitterDistance = 338
        Me.SplitContainer1.TabIndex = 26
        '
        'ToolStrip1
        '
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AdressAddToolStripButton, Me.ToolStripSeparator1, Me.LastChangesToolStripButton, Me.ShowAllToolStripButton, Me.SearchToolStripLabel, Me.SearchTextToolStripTextBox, Me.SearchToolStripButton, Me.SearchClearToolStripButton, Me.ToolStripSeparator2, Me.CountToolStripLabel, Me.ToolStripSeparator3, Me.Export2CSVToolstripButton})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(938, 31)
        Me.ToolStrip1.TabIndex = 27
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'AdressAddToolStripButton
        '
        Me.AdressAddToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.AdressAddToolStripButton.Image = My.Resources.Resources.icons8_plus_24
        Me.AdressAddToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.AdressAddToolStripButton.Name = "AdressAddToolStripButton"
        Me.AdressAddToolStripButton.Size = New System.Drawing.Size(28, 28)
        Me.AdressAddToolStripButton.Text = "Neuer Eintrag"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 31)
        '
        'LastChangesToolStripButton
        '
        Me.LastChangesToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.LastChangesToolStripButton.Image = My.Resources.Resources.Past_24
        Me.LastChangesToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.LastChangesToolStripButton.Name = "LastChangesToolStripButton"
        Me.LastChangesToolStripButton.Size = New System.Drawing.Size(28, 28)
        Me.LastChangesToolStripButton.Text = "Letzte Änderungen"
        '
        'ShowAllToolStripButton
        '
        Me.ShowAllToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ShowAllToolStripButton.Image = My.Resources.Resources.Alphabetical_Sorting_24
        Me.ShowAllToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ShowAllToolStripButton.Name = "ShowAllToolStripButton"
        Me.ShowAllToolStripButton.Size = New System.Drawing.Size(28, 28)
        Me.ShowAllToolStripButton.Text = "Alle anzeigen"
        '
        'SearchToolStripLabel
        '
        Me.SearchToolStripLabel.Name = "SearchToolStripLabel"
        Me.SearchToolStripLabel.Size = New System.Drawing.Size(75, 28)
        Me.SearchToolStripLabel.Text = "Suchen nach"
        '
        'SearchTextToolStripTextBox
        '
        Me.SearchTextToolStripTextBox.BackColor = System.Drawing.SystemColors.Info
        Me.SearchTextToolStripTextBox.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.SearchTextToolStripTextBox.Name = "SearchTextToolStripTextBox"
        Me.SearchTextToolStripTextBox.Size = New System.Drawing.Size(150, 31)
        Me.SearchTextToolStripTextBox.ToolTipText = "Suchtext eingeben"
        '
        'SearchToolStripButton
        '
        Me.SearchToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SearchToolStripButton.Image = My.Resources.Resources.Filter_24
        Me.SearchToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SearchToolStripButton.Name = "SearchToolStripButton"
        Me.SearchToolStripButton.Size = New System.Drawing.Size(28, 28)
        Me.SearchToolStripButton.Text = "Suche starten"
        '
        'SearchClearToolStripButton
        '
        Me.SearchClearToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SearchClearToolStripButton.Image = My.Resources.Resources.Clear_Filters_24
        Me.SearchClearToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SearchClearToolStripButton.Name = "SearchClearToolStripButton"
        Me.SearchClearToolStripButton.Size = New System.Drawing.Size(28, 28)
        Me.SearchClearToolStripButton.Text = "ToolStripButton4"
        Me.SearchClearToolStripButton.ToolTipText = "Alle zeigen"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 31)
        '
        'CountToolStripLabel
        '
        Me.CountToolStripLabel.Name = "CountToolStripLabel"
        Me.CountToolStripLabel.Size = New System.Drawing.Size(59, 28)
        Me.CountToolStripLabel.Text = "0 Einträge"
        Me.CountToolStripLabel.ToolTipText = "Anzahl Gruppen"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 31)
        '
        'Export2CSVToolstripButton
        '
        Me.Export2CSVToolstripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Export2CSVToolstripButton.Image = My.Resources.Resources.icons8_export_csv_24
        Me.Export2CSVToolstripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Export2CSVToolstripButton.Name = "Export2CSVToolstripButton"
        Me.Export2CSVToolstripButton.Size = New System.Drawing.Size(28, 28)
        Me.Export2CSVToolstripButton.Text = "Export CSV"
        '
        'DataGridViewImageColumn1
        '
        Me.DataGridViewImageColumn1.FillWeight = 18.0!
        Me.DataGridViewImageColumn1.HeaderText = ""
        Me.DataGridViewImageColumn1.Image = My.Resources.Resources.Toggle_Off_16
        Me.DataGridViewImageColumn1.Name = "DataGridViewImageColumn1"
        Me.DataGridViewImageColumn1.ReadOnly = True
        Me.DataGridViewImageColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewImageColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewImageColumn1.Width = 18
        '
        'Column0
        '
        Me.Column0.HeaderText = "ID"
        Me.Column0.Name = "Column0"
        Me.Column0.ReadOnly = True
        Me.Column0.Visible = False
        '
        'Status
        '
        Me.Status.FillWeight = 18.0!
        Me.Status.HeaderText = ""
        Me.Status.Image = My.Resources.Resources.Toggle_Off_16
        Me.Status.Name = "Status"
        Me.Status.ReadOnly = True
        Me.Status.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Status.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Status.Width = 18
        '
        'location
        '
        Me.location.FillWeight = 18.0!
        Me.location.HeaderText = ""
        Me.location.Name = "location"
        Me.location.ReadOnly = True
        Me.location.Width = 18
        '
        'Visible
        '
        Me.Visible.FillWeight = 18.0!
        Me.Visible.HeaderText = ""
        Me.Visible.Name = "Visible"
        Me.Visible.ReadOnly = True
        Me.Visible.Width = 18
        '
        'Column1
        '
        Me.Column1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column1.HeaderText = "Zuchtstätte"
        Me.Column1.MinimumWidth = 150
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        '
        'Column2
        '
        Me.Column2.HeaderText = "Züchter"
        Me.Column2.MinimumWidth = 200
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 250
        '
        'Adress
        '
        Me.Adress.HeaderText = "Adresse"
        Me.Adress.MinimumWidth = 200
        Me.Adress.Name = "Adress"
        Me.Adress.ReadOnly = True
        Me.Adress.Width = 250
        '
        'Phone
        '
        Me.Phone.HeaderText = "Telefon"
        Me.Phone.Name = "Phone"
        Me.Phone.ReadOnly = True
        '
        'Email
        '
        Me.Email.HeaderText = "E-Mail"
        Me.Email.Name = "Email"
        Me.Email.ReadOnly = True
        '
        'EmailIntern
        '
        Me.EmailIntern.HeaderText = "E-Mail Intern"
        Me.EmailIntern.Name = "EmailIntern"
        Me.EmailIntern.ReadOnly = True
        '
        'Web
        '
        Me.Web.HeaderText = "Web"
        Me.Web.Name = "Web"
        Me.Web.ReadOnly = True
        '
        'frmKennels
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(938, 641)
        Me.ControlBox = False
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "frmKennels"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Zuchtstätten"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuKennel.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPageMain.ResumeLayout(False)
        Me.TabPageMain.PerformLayout()
        Me.MainPanel.ResumeLayout(False)
        Me.MainPanel.PerformLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CommentsDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageDescription.ResumeLayout(False)
        Me.TabPageDescription.PerformLayout()
        Me.TabPageProperties.ResumeLayout(False)
        CType(Me.DataGridViewProperties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuProperties.ResumeLayout(False)
        Me.TabPageThrows.ResumeLayout(False)
        CType(Me.ThrowsDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuThrow.ResumeLayout(False)
        Me.TabPageControls.ResumeLayout(False)
        CType(Me.ControlsDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuControls.ResumeLayout(False)
        Me.TabPageEducation.ResumeLayout(False)
        CType(Me.FormationsDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuFormations.ResumeLayout(False)
        Me.TabPageImages.ResumeLayout(False)
        Me.PictureTableLayoutPanel.ResumeLayout(False)
        CType(Me.AddNewPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuPictures1.ResumeLayout(False)
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuPictures6.ResumeLayout(False)
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuPictures5.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuPictures4.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuPictures2.ResumeLayout(False)
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuPictures3.ResumeLayout(False)
        Me.TabPageDocs.ResumeLayout(False)
        CType(Me.DataGridViewDocuments, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuDocuments.ResumeLayout(False)
        Me.TabPageNotes.ResumeLayout(False)
        Me.TabPageNotes.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
