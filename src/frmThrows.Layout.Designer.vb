Partial Class frmThrows
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmThrows))
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Column0 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.visible = New System.Windows.Forms.DataGridViewImageColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.Plan = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Decken = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Werfen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Abschluss = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Kontrolle = New System.Windows.Forms.DataGridViewImageColumn()
        Me.Adress = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContextMenuThrows = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddNewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.EditSelectedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MainAddAllLitters = New System.Windows.Forms.ToolStripMenuItem()
        Me.KommentarHinzufügenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.DeletSelectedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SecurityToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPageMain = New System.Windows.Forms.TabPage()
        Me.MainPanel = New System.Windows.Forms.Panel()
        Me.StatusInfoLabel = New System.Windows.Forms.Label()
        Me.PuppiesCountFreeLabel = New System.Windows.Forms.Label()
        Me.PuppiesCountAliveLabel = New System.Windows.Forms.Label()
        Me.PuppiesCountThrowsLabel = New System.Windows.Forms.Label()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.ContextMenuPictures1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ItemPictureSetMainBenutzenToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ItemPictureDeleteToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.ThrowInfoLabel = New System.Windows.Forms.Label()
        Me.KennelLinkLabel = New System.Windows.Forms.LinkLabel()
        Me.FemaledogLabel = New System.Windows.Forms.LinkLabel()
        Me.ContextMenuFemaleDog = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ShowFemaleDogDetailsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowInDogsFemaleDogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MaledogLabel = New System.Windows.Forms.LinkLabel()
        Me.ContextMenuMaleDog = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ShowMaleDogDetailsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowInDogsMaleDogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FemaleIDLabel = New System.Windows.Forms.Label()
        Me.MaleIDLabel = New System.Windows.Forms.Label()
        Me.KennelIDLabel = New System.Windows.Forms.Label()
        Me.AddCommentButton = New System.Windows.Forms.Button()
        Me.CommentsDataGridView = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn32 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AccountID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewImageColumn2 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.DataGridViewTextBoxColumn33 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemIDLabel = New System.Windows.Forms.Label()
        Me.ID2Label = New System.Windows.Forms.Label()
        Me.PictureBoxMain = New System.Windows.Forms.PictureBox()
        Me.KennelAdressLabel = New System.Windows.Forms.Label()
        Me.ThrowLabel = New System.Windows.Forms.Label()
        Me.KennelLabel = New System.Windows.Forms.Label()
        Me.TabPageDescription = New System.Windows.Forms.TabPage()
        Me.DescriptionTextBox = New System.Windows.Forms.TextBox()
        Me.TabPageProperties = New System.Windows.Forms.TabPage()
        Me.DataGridViewProperties = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContextMenuProperties = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.PropertyAddToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PropertyEditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PropertyDeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabPageLitters = New System.Windows.Forms.TabPage()
        Me.DataGridViewLitters = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.icon = New System.Windows.Forms.DataGridViewImageColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Gender = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Wurf = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContextMenuDogLitters = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AnsichtInHundeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripSeparator()
        Me.LitterAnsichtToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LItterPedigreeShowMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LitterBearbeitenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.LitterAddToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NeueElterntiereWurfZuweisenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AlleNachkommenEinesWurfesErfassenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabPageControls = New System.Windows.Forms.TabPage()
        Me.ControlsDataGridView = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Status = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContextMenuControls = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ShowControlToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator()
        Me.AddControlToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditControlToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabPageImages = New System.Windows.Forms.TabPage()
        Me.HScrollBarPictures = New System.Windows.Forms.HScrollBar()
        Me.PictureTableLayoutPanel = New System.Windows.Forms.TableLayoutPanel()
        Me.AddNewPictureBox = New System.Windows.Forms.PictureBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.ContextMenuPictures6 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ItemPictureSetMainBenutzenToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ItemPictureDeleteToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.ContextMenuPictures5 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ItemPictureSetMainBenutzenToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ItemPictureDeleteToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.ContextMenuPictures4 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ItemPictureSetMainBenutzenToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ItemPictureDeleteToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.ContextMenuPictures2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ItemPictureSetMainBenutzenToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ItemPictureDeleteToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.ContextMenuPictures3 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ItemPictureSetMainBenutzenToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ItemPictureDeleteToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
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
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.LastEntriesToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.PlanedToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.CoveredToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ThrownToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ShowCompletedToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ShowCompletedNotNormal = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ShowYearLastToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ShowYearToolStripButton = New System.Windows.Forms.ToolStripLabel()
        Me.ShowYearNextToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.SearchToolStripLabel = New System.Windows.Forms.ToolStripLabel()
        Me.SearchTextToolStripTextBox = New System.Windows.Forms.ToolStripTextBox()
        Me.SearchToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.SearchClearToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.CountToolStripLabel = New System.Windows.Forms.ToolStripLabel()
        Me.AdressEditToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.Export2CSVToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.Export2CSVFFToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.DataGridViewImageColumn1 = New System.Windows.Forms.DataGridViewImageColumn()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuThrows.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPageMain.SuspendLayout()
        Me.MainPanel.SuspendLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuPictures1.SuspendLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuFemaleDog.SuspendLayout()
        Me.ContextMenuMaleDog.SuspendLayout()
        CType(Me.CommentsDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageDescription.SuspendLayout()
        Me.TabPageProperties.SuspendLayout()
        CType(Me.DataGridViewProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuProperties.SuspendLayout()
        Me.TabPageLitters.SuspendLayout()
        CType(Me.DataGridViewLitters, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuDogLitters.SuspendLayout()
        Me.TabPageControls.SuspendLayout()
        CType(Me.ControlsDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuControls.SuspendLayout()
        Me.TabPageImages.SuspendLayout()
        Me.PictureTableLayoutPanel.SuspendLayout()
        CType(Me.AddNewPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'DataGridView1
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToOrderColumns = True
        Me.DataGridView1.AllowUserToResizeRows = False
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column0, Me.Column5, Me.visible, Me.Column1, Me.Column2, Me.Column4, Me.Plan, Me.Decken, Me.Werfen, Me.Abschluss, Me.Kontrolle, Me.Adress, Me.Column3})
        Me.DataGridView1.ContextMenuStrip = Me.ContextMenuThrows
        Me.DataGridView1.EnableHeadersVisualStyles = False
        Me.DataGridView1.Location = New System.Drawing.Point(3, 3)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(930, 334)
        Me.DataGridView1.TabIndex = 12
        'Column0
        Me.Column0.HeaderText = "ID"
        Me.Column0.Name = "Column0"
        Me.Column0.ReadOnly = True
        Me.Column0.Visible = False
        'Column5
        Me.Column5.HeaderText = ""
        Me.Column5.MinimumWidth = 14
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        Me.Column5.Width = 14
        'visible
        Me.visible.HeaderText = ""
        Me.visible.MinimumWidth = 14
        Me.visible.Name = "visible"
        Me.visible.ReadOnly = True
        Me.visible.Width = 14
        'Column1
        Me.Column1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column1.HeaderText = "Zuchtstätte"
        Me.Column1.MinimumWidth = 190
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        'Column2
        Me.Column2.HeaderText = "Wurfname"
        Me.Column2.MinimumWidth = 80
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 80
        'Column4
        Me.Column4.FillWeight = 20.0!
        Me.Column4.HeaderText = ""
        Me.Column4.MinimumWidth = 20
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Column4.Width = 20
        'Plan
        Me.Plan.HeaderText = "Plan"
        Me.Plan.MinimumWidth = 100
        Me.Plan.Name = "Plan"
        Me.Plan.ReadOnly = True
        'Decken
        Me.Decken.HeaderText = "Decken"
        Me.Decken.MinimumWidth = 70
        Me.Decken.Name = "Decken"
        Me.Decken.ReadOnly = True
        Me.Decken.Width = 70
        'Werfen
        Me.Werfen.HeaderText = "Werfen"
        Me.Werfen.MinimumWidth = 70
        Me.Werfen.Name = "Werfen"
        Me.Werfen.ReadOnly = True
        Me.Werfen.Width = 70
        'Abschluss
        Me.Abschluss.HeaderText = "Abschluss"
        Me.Abschluss.MinimumWidth = 70
        Me.Abschluss.Name = "Abschluss"
        Me.Abschluss.ReadOnly = True
        Me.Abschluss.Width = 70
        'Kontrolle
        Me.Kontrolle.HeaderText = ""
        Me.Kontrolle.MinimumWidth = 14
        Me.Kontrolle.Name = "Kontrolle"
        Me.Kontrolle.ReadOnly = True
        Me.Kontrolle.Width = 14
        'Adress
        Me.Adress.HeaderText = "Rüde"
        Me.Adress.MinimumWidth = 100
        Me.Adress.Name = "Adress"
        Me.Adress.ReadOnly = True
        Me.Adress.Width = 150
        'Column3
        Me.Column3.HeaderText = "Hündin"
        Me.Column3.MinimumWidth = 100
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Width = 150
        'ContextMenuThrows
        Me.ContextMenuThrows.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddNewToolStripMenuItem, Me.ToolStripMenuItem2, Me.EditSelectedToolStripMenuItem, Me.MainAddAllLitters, Me.KommentarHinzufügenToolStripMenuItem, Me.ToolStripMenuItem3, Me.DeletSelectedToolStripMenuItem, Me.SecurityToolStripMenuItem})
        Me.ContextMenuThrows.Name = "ContextMenuStrip1"
        Me.ContextMenuThrows.Size = New System.Drawing.Size(299, 148)
        'AddNewToolStripMenuItem
        Me.AddNewToolStripMenuItem.Image = My.Resources.Resources.icons8_plus_16
        Me.AddNewToolStripMenuItem.Name = "AddNewToolStripMenuItem"
        Me.AddNewToolStripMenuItem.Size = New System.Drawing.Size(298, 22)
        Me.AddNewToolStripMenuItem.Text = "Hinzufügen"
        'ToolStripMenuItem2
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(295, 6)
        'EditSelectedToolStripMenuItem
        Me.EditSelectedToolStripMenuItem.Image = My.Resources.Resources.Edit_16
        Me.EditSelectedToolStripMenuItem.Name = "EditSelectedToolStripMenuItem"
        Me.EditSelectedToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.EditSelectedToolStripMenuItem.Size = New System.Drawing.Size(298, 22)
        Me.EditSelectedToolStripMenuItem.Text = "Bearbeiten..."
        'MainAddAllLitters
        Me.MainAddAllLitters.Name = "MainAddAllLitters"
        Me.MainAddAllLitters.Size = New System.Drawing.Size(298, 22)
        Me.MainAddAllLitters.Text = "Alle Nachkommen eines Wurfes erfassen..."
        'KommentarHinzufügenToolStripMenuItem
        Me.KommentarHinzufügenToolStripMenuItem.Image = My.Resources.Resources.Comments_16
        Me.KommentarHinzufügenToolStripMenuItem.Name = "KommentarHinzufügenToolStripMenuItem"
        Me.KommentarHinzufügenToolStripMenuItem.Size = New System.Drawing.Size(298, 22)
        Me.KommentarHinzufügenToolStripMenuItem.Text = "Kommentar hinzufügen..."
        'ToolStripMenuItem3
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(295, 6)
        'DeletSelectedToolStripMenuItem
        Me.DeletSelectedToolStripMenuItem.Enabled = False
        Me.DeletSelectedToolStripMenuItem.Image = My.Resources.Resources.Delete_16
        Me.DeletSelectedToolStripMenuItem.Name = "DeletSelectedToolStripMenuItem"
        Me.DeletSelectedToolStripMenuItem.Size = New System.Drawing.Size(298, 22)
        Me.DeletSelectedToolStripMenuItem.Text = "Entfernen..."
        'SecurityToolStripMenuItem
        Me.SecurityToolStripMenuItem.Image = My.Resources.Resources.Lock_16
        Me.SecurityToolStripMenuItem.Name = "SecurityToolStripMenuItem"
        Me.SecurityToolStripMenuItem.Size = New System.Drawing.Size(298, 22)
        Me.SecurityToolStripMenuItem.Text = "Berechtigungen..."
        Me.SecurityToolStripMenuItem.Visible = False
        'TabControl1
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPageMain)
        Me.TabControl1.Controls.Add(Me.TabPageDescription)
        Me.TabControl1.Controls.Add(Me.TabPageProperties)
        Me.TabControl1.Controls.Add(Me.TabPageLitters)
        Me.TabControl1.Controls.Add(Me.TabPageControls)
        Me.TabControl1.Controls.Add(Me.TabPageImages)
        Me.TabControl1.Controls.Add(Me.TabPageDocs)
        Me.TabControl1.Controls.Add(Me.TabPageNotes)
        Me.TabControl1.Location = New System.Drawing.Point(3, 3)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(931, 259)
        Me.TabControl1.TabIndex = 11
        'TabPageMain
        Me.TabPageMain.Controls.Add(Me.MainPanel)
        Me.TabPageMain.Controls.Add(Me.PuppiesCountFreeLabel)
        Me.TabPageMain.Controls.Add(Me.PuppiesCountAliveLabel)
        Me.TabPageMain.Controls.Add(Me.PuppiesCountThrowsLabel)
        Me.TabPageMain.Controls.Add(Me.PictureBox9)
        Me.TabPageMain.Controls.Add(Me.PictureBox8)
        Me.TabPageMain.Controls.Add(Me.PictureBox7)
        Me.TabPageMain.Controls.Add(Me.ThrowInfoLabel)
        Me.TabPageMain.Controls.Add(Me.KennelLinkLabel)
        Me.TabPageMain.Controls.Add(Me.FemaledogLabel)
        Me.TabPageMain.Controls.Add(Me.MaledogLabel)
        Me.TabPageMain.Controls.Add(Me.FemaleIDLabel)
        Me.TabPageMain.Controls.Add(Me.MaleIDLabel)
        Me.TabPageMain.Controls.Add(Me.KennelIDLabel)
        Me.TabPageMain.Controls.Add(Me.AddCommentButton)
        Me.TabPageMain.Controls.Add(Me.CommentsDataGridView)
        Me.TabPageMain.Controls.Add(Me.ItemIDLabel)
        Me.TabPageMain.Controls.Add(Me.ID2Label)
        Me.TabPageMain.Controls.Add(Me.PictureBoxMain)
        Me.TabPageMain.Controls.Add(Me.KennelAdressLabel)
        Me.TabPageMain.Controls.Add(Me.ThrowLabel)
        Me.TabPageMain.Controls.Add(Me.KennelLabel)
        Me.TabPageMain.Location = New System.Drawing.Point(4, 22)
        Me.TabPageMain.Name = "TabPageMain"
        Me.TabPageMain.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageMain.Size = New System.Drawing.Size(923, 233)
        Me.TabPageMain.TabIndex = 0
        Me.TabPageMain.Text = "Details"
        Me.TabPageMain.UseVisualStyleBackColor = True
        'MainPanel
        Me.MainPanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MainPanel.BackColor = System.Drawing.Color.Gray
        Me.MainPanel.Controls.Add(Me.StatusInfoLabel)
        Me.MainPanel.Location = New System.Drawing.Point(590, 206)
        Me.MainPanel.Name = "MainPanel"
        Me.MainPanel.Size = New System.Drawing.Size(327, 24)
        Me.MainPanel.TabIndex = 216
        'StatusInfoLabel
        Me.StatusInfoLabel.AutoSize = True
        Me.StatusInfoLabel.ForeColor = System.Drawing.Color.White
        Me.StatusInfoLabel.Location = New System.Drawing.Point(5, 5)
        Me.StatusInfoLabel.Name = "StatusInfoLabel"
        Me.StatusInfoLabel.Size = New System.Drawing.Size(98, 13)
        Me.StatusInfoLabel.TabIndex = 41
        Me.StatusInfoLabel.Text = "Dataset information"
        'PuppiesCountFreeLabel
        Me.PuppiesCountFreeLabel.AutoSize = True
        Me.PuppiesCountFreeLabel.Location = New System.Drawing.Point(445, 141)
        Me.PuppiesCountFreeLabel.Name = "PuppiesCountFreeLabel"
        Me.PuppiesCountFreeLabel.Size = New System.Drawing.Size(81, 13)
        Me.PuppiesCountFreeLabel.TabIndex = 209
        Me.PuppiesCountFreeLabel.Text = "Frei zur Abgabe"
        'PuppiesCountAliveLabel
        Me.PuppiesCountAliveLabel.AutoSize = True
        Me.PuppiesCountAliveLabel.Location = New System.Drawing.Point(352, 141)
        Me.PuppiesCountAliveLabel.Name = "PuppiesCountAliveLabel"
        Me.PuppiesCountAliveLabel.Size = New System.Drawing.Size(64, 13)
        Me.PuppiesCountAliveLabel.TabIndex = 208
        Me.PuppiesCountAliveLabel.Text = "Aufgezogen"
        'PuppiesCountThrowsLabel
        Me.PuppiesCountThrowsLabel.AutoSize = True
        Me.PuppiesCountThrowsLabel.Location = New System.Drawing.Point(270, 141)
        Me.PuppiesCountThrowsLabel.Name = "PuppiesCountThrowsLabel"
        Me.PuppiesCountThrowsLabel.Size = New System.Drawing.Size(53, 13)
        Me.PuppiesCountThrowsLabel.TabIndex = 207
        Me.PuppiesCountThrowsLabel.Text = "Geworfen"
        'PictureBox9
        Me.PictureBox9.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox9.ContextMenuStrip = Me.ContextMenuPictures1
        Me.PictureBox9.Image = My.Resources.Resources.icons8_exit_32
        Me.PictureBox9.Location = New System.Drawing.Point(422, 136)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox9.TabIndex = 206
        Me.PictureBox9.TabStop = False
        'ContextMenuPictures1
        Me.ContextMenuPictures1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ItemPictureSetMainBenutzenToolStripMenuItem1, Me.ItemPictureDeleteToolStripMenuItem1})
        Me.ContextMenuPictures1.Name = "ContextMenuPictures"
        Me.ContextMenuPictures1.Size = New System.Drawing.Size(199, 48)
        'ItemPictureSetMainBenutzenToolStripMenuItem1
        Me.ItemPictureSetMainBenutzenToolStripMenuItem1.Name = "ItemPictureSetMainBenutzenToolStripMenuItem1"
        Me.ItemPictureSetMainBenutzenToolStripMenuItem1.Size = New System.Drawing.Size(198, 22)
        Me.ItemPictureSetMainBenutzenToolStripMenuItem1.Text = "Als Hauptbild benutzen"
        'ItemPictureDeleteToolStripMenuItem1
        Me.ItemPictureDeleteToolStripMenuItem1.Image = My.Resources.Resources.Delete_16
        Me.ItemPictureDeleteToolStripMenuItem1.Name = "ItemPictureDeleteToolStripMenuItem1"
        Me.ItemPictureDeleteToolStripMenuItem1.Size = New System.Drawing.Size(198, 22)
        Me.ItemPictureDeleteToolStripMenuItem1.Text = "Entfernen.."
        'PictureBox8
        Me.PictureBox8.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox8.ContextMenuStrip = Me.ContextMenuPictures1
        Me.PictureBox8.Image = My.Resources.Resources.Dog_Park_64
        Me.PictureBox8.Location = New System.Drawing.Point(329, 136)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox8.TabIndex = 205
        Me.PictureBox8.TabStop = False
        'PictureBox7
        Me.PictureBox7.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox7.ContextMenuStrip = Me.ContextMenuPictures1
        Me.PictureBox7.Image = My.Resources.Resources.Stork_With_Bundle_64
        Me.PictureBox7.Location = New System.Drawing.Point(247, 136)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox7.TabIndex = 204
        Me.PictureBox7.TabStop = False
        'ThrowInfoLabel
        Me.ThrowInfoLabel.AutoSize = True
        Me.ThrowInfoLabel.Location = New System.Drawing.Point(244, 120)
        Me.ThrowInfoLabel.Name = "ThrowInfoLabel"
        Me.ThrowInfoLabel.Size = New System.Drawing.Size(47, 13)
        Me.ThrowInfoLabel.TabIndex = 203
        Me.ThrowInfoLabel.Text = "Wurfinfo"
        'KennelLinkLabel
        Me.KennelLinkLabel.AutoSize = True
        Me.KennelLinkLabel.Location = New System.Drawing.Point(243, 34)
        Me.KennelLinkLabel.Name = "KennelLinkLabel"
        Me.KennelLinkLabel.Size = New System.Drawing.Size(30, 13)
        Me.KennelLinkLabel.TabIndex = 202
        Me.KennelLinkLabel.TabStop = True
        Me.KennelLinkLabel.Text = "Web"
        'FemaledogLabel
        Me.FemaledogLabel.AutoSize = True
        Me.FemaledogLabel.ContextMenuStrip = Me.ContextMenuFemaleDog
        Me.FemaledogLabel.Location = New System.Drawing.Point(243, 97)
        Me.FemaledogLabel.Name = "FemaledogLabel"
        Me.FemaledogLabel.Size = New System.Drawing.Size(59, 13)
        Me.FemaledogLabel.TabIndex = 201
        Me.FemaledogLabel.TabStop = True
        Me.FemaledogLabel.Text = "Femaledog"
        'ContextMenuFemaleDog
        Me.ContextMenuFemaleDog.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShowFemaleDogDetailsToolStripMenuItem, Me.ShowInDogsFemaleDogToolStripMenuItem})
        Me.ContextMenuFemaleDog.Name = "ContextMenuFemaleDog"
        Me.ContextMenuFemaleDog.Size = New System.Drawing.Size(176, 48)
        'ShowFemaleDogDetailsToolStripMenuItem
        Me.ShowFemaleDogDetailsToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.ShowFemaleDogDetailsToolStripMenuItem.Image = My.Resources.Resources.Details_Popup_16
        Me.ShowFemaleDogDetailsToolStripMenuItem.Name = "ShowFemaleDogDetailsToolStripMenuItem"
        Me.ShowFemaleDogDetailsToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.ShowFemaleDogDetailsToolStripMenuItem.Text = "Details..."
        'ShowInDogsFemaleDogToolStripMenuItem
        Me.ShowInDogsFemaleDogToolStripMenuItem.Image = My.Resources.Resources.icons8_year_of_dog_16
        Me.ShowInDogsFemaleDogToolStripMenuItem.Name = "ShowInDogsFemaleDogToolStripMenuItem"
        Me.ShowInDogsFemaleDogToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.ShowInDogsFemaleDogToolStripMenuItem.Text = "Anzeigen in Hunde"
        'MaledogLabel
        Me.MaledogLabel.AutoSize = True
        Me.MaledogLabel.ContextMenuStrip = Me.ContextMenuMaleDog
        Me.MaledogLabel.Location = New System.Drawing.Point(243, 81)
        Me.MaledogLabel.Name = "MaledogLabel"
        Me.MaledogLabel.Size = New System.Drawing.Size(48, 13)
        Me.MaledogLabel.TabIndex = 200
        Me.MaledogLabel.TabStop = True
        Me.MaledogLabel.Text = "Maledog"
        'ContextMenuMaleDog
        Me.ContextMenuMaleDog.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShowMaleDogDetailsToolStripMenuItem, Me.ShowInDogsMaleDogToolStripMenuItem})
        Me.ContextMenuMaleDog.Name = "ContextMenuMaleDog"
        Me.ContextMenuMaleDog.Size = New System.Drawing.Size(176, 48)
        'ShowMaleDogDetailsToolStripMenuItem
        Me.ShowMaleDogDetailsToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.ShowMaleDogDetailsToolStripMenuItem.Image = My.Resources.Resources.Details_Popup_16
        Me.ShowMaleDogDetailsToolStripMenuItem.Name = "ShowMaleDogDetailsToolStripMenuItem"
        Me.ShowMaleDogDetailsToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.ShowMaleDogDetailsToolStripMenuItem.Text = "Details..."
        'ShowInDogsMaleDogToolStripMenuItem
        Me.ShowInDogsMaleDogToolStripMenuItem.Image = My.Resources.Resources.icons8_year_of_dog_16
        Me.ShowInDogsMaleDogToolStripMenuItem.Name = "ShowInDogsMaleDogToolStripMenuItem"
        Me.ShowInDogsMaleDogToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.ShowInDogsMaleDogToolStripMenuItem.Text = "Anzeigen in Hunde"
        'FemaleIDLabel
        Me.FemaleIDLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.FemaleIDLabel.AutoSize = True
        Me.FemaleIDLabel.Location = New System.Drawing.Point(243, 207)
        Me.FemaleIDLabel.Name = "FemaleIDLabel"
        Me.FemaleIDLabel.Size = New System.Drawing.Size(52, 13)
        Me.FemaleIDLabel.TabIndex = 199
        Me.FemaleIDLabel.Text = "FemaleID"
        Me.FemaleIDLabel.Visible = False
        'MaleIDLabel
        Me.MaleIDLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.MaleIDLabel.AutoSize = True
        Me.MaleIDLabel.Location = New System.Drawing.Point(243, 194)
        Me.MaleIDLabel.Name = "MaleIDLabel"
        Me.MaleIDLabel.Size = New System.Drawing.Size(41, 13)
        Me.MaleIDLabel.TabIndex = 198
        Me.MaleIDLabel.Text = "MaleID"
        Me.MaleIDLabel.Visible = False
        'KennelIDLabel
        Me.KennelIDLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.KennelIDLabel.AutoSize = True
        Me.KennelIDLabel.Location = New System.Drawing.Point(243, 181)
        Me.KennelIDLabel.Name = "KennelIDLabel"
        Me.KennelIDLabel.Size = New System.Drawing.Size(51, 13)
        Me.KennelIDLabel.TabIndex = 197
        Me.KennelIDLabel.Text = "KennelID"
        Me.KennelIDLabel.Visible = False
        'AddCommentButton
        Me.AddCommentButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AddCommentButton.Image = My.Resources.Resources.Comments_16
        Me.AddCommentButton.Location = New System.Drawing.Point(890, 7)
        Me.AddCommentButton.Name = "AddCommentButton"
        Me.AddCommentButton.Size = New System.Drawing.Size(27, 23)
        Me.AddCommentButton.TabIndex = 196
        Me.AddCommentButton.UseVisualStyleBackColor = True
        'CommentsDataGridView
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
        Me.CommentsDataGridView.Location = New System.Drawing.Point(590, 32)
        Me.CommentsDataGridView.MultiSelect = False
        Me.CommentsDataGridView.Name = "CommentsDataGridView"
        Me.CommentsDataGridView.ReadOnly = True
        Me.CommentsDataGridView.RowHeadersVisible = False
        Me.CommentsDataGridView.RowTemplate.Height = 24
        Me.CommentsDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.CommentsDataGridView.Size = New System.Drawing.Size(327, 168)
        Me.CommentsDataGridView.TabIndex = 195
        Me.CommentsDataGridView.Visible = False
        'DataGridViewTextBoxColumn32
        Me.DataGridViewTextBoxColumn32.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        Me.DataGridViewTextBoxColumn32.ReadOnly = True
        Me.DataGridViewTextBoxColumn32.Visible = False
        'AccountID
        Me.AccountID.HeaderText = "AccountID"
        Me.AccountID.Name = "AccountID"
        Me.AccountID.ReadOnly = True
        Me.AccountID.Visible = False
        'DataGridViewImageColumn2
        Me.DataGridViewImageColumn2.HeaderText = "Icon"
        Me.DataGridViewImageColumn2.MinimumWidth = 18
        Me.DataGridViewImageColumn2.Name = "DataGridViewImageColumn2"
        Me.DataGridViewImageColumn2.ReadOnly = True
        Me.DataGridViewImageColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewImageColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewImageColumn2.Width = 18
        'DataGridViewTextBoxColumn33
        Me.DataGridViewTextBoxColumn33.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn33.HeaderText = "Message"
        Me.DataGridViewTextBoxColumn33.MinimumWidth = 20
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        Me.DataGridViewTextBoxColumn33.ReadOnly = True
        'ItemIDLabel
        Me.ItemIDLabel.AutoSize = True
        Me.ItemIDLabel.Location = New System.Drawing.Point(6, 181)
        Me.ItemIDLabel.Name = "ItemIDLabel"
        Me.ItemIDLabel.Size = New System.Drawing.Size(34, 13)
        Me.ItemIDLabel.TabIndex = 193
        Me.ItemIDLabel.Text = "GUID"
        'ID2Label
        Me.ID2Label.AutoSize = True
        Me.ID2Label.Location = New System.Drawing.Point(6, 194)
        Me.ID2Label.Name = "ID2Label"
        Me.ID2Label.Size = New System.Drawing.Size(24, 13)
        Me.ID2Label.TabIndex = 192
        Me.ID2Label.Text = "ID2"
        'PictureBoxMain
        Me.PictureBoxMain.Location = New System.Drawing.Point(6, 6)
        Me.PictureBoxMain.Name = "PictureBoxMain"
        Me.PictureBoxMain.Size = New System.Drawing.Size(219, 166)
        Me.PictureBoxMain.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBoxMain.TabIndex = 75
        Me.PictureBoxMain.TabStop = False
        'KennelAdressLabel
        Me.KennelAdressLabel.AutoSize = True
        Me.KennelAdressLabel.Location = New System.Drawing.Point(243, 19)
        Me.KennelAdressLabel.Name = "KennelAdressLabel"
        Me.KennelAdressLabel.Size = New System.Drawing.Size(45, 13)
        Me.KennelAdressLabel.TabIndex = 22
        Me.KennelAdressLabel.Text = "Adresse"
        'ThrowLabel
        Me.ThrowLabel.AutoSize = True
        Me.ThrowLabel.Location = New System.Drawing.Point(243, 65)
        Me.ThrowLabel.Name = "ThrowLabel"
        Me.ThrowLabel.Size = New System.Drawing.Size(30, 13)
        Me.ThrowLabel.TabIndex = 17
        Me.ThrowLabel.Text = "Wurf"
        'KennelLabel
        Me.KennelLabel.AutoSize = True
        Me.KennelLabel.Location = New System.Drawing.Point(243, 6)
        Me.KennelLabel.Name = "KennelLabel"
        Me.KennelLabel.Size = New System.Drawing.Size(61, 13)
        Me.KennelLabel.TabIndex = 16
        Me.KennelLabel.Text = "Zuchtstätte"
        'TabPageDescription
        Me.TabPageDescription.Controls.Add(Me.DescriptionTextBox)
        Me.TabPageDescription.Location = New System.Drawing.Point(4, 22)
        Me.TabPageDescription.Name = "TabPageDescription"
        Me.TabPageDescription.Size = New System.Drawing.Size(923, 233)
        Me.TabPageDescription.TabIndex = 6
        Me.TabPageDescription.Text = "Beschreibung"
        Me.TabPageDescription.UseVisualStyleBackColor = True
        'DescriptionTextBox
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
        'TabPageProperties
        Me.TabPageProperties.Controls.Add(Me.DataGridViewProperties)
        Me.TabPageProperties.Location = New System.Drawing.Point(4, 22)
        Me.TabPageProperties.Name = "TabPageProperties"
        Me.TabPageProperties.Size = New System.Drawing.Size(923, 233)
        Me.TabPageProperties.TabIndex = 7
        Me.TabPageProperties.Text = "Eigenschaften"
        Me.TabPageProperties.UseVisualStyleBackColor = True
        'DataGridViewProperties
        Me.DataGridViewProperties.AllowUserToAddRows = False
        Me.DataGridViewProperties.AllowUserToDeleteRows = False
        Me.DataGridViewProperties.AllowUserToOrderColumns = True
        Me.DataGridViewProperties.AllowUserToResizeRows = False
        Me.DataGridViewProperties.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewProperties.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewProperties.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn14, Me.Column7, Me.DataGridViewTextBoxColumn15, Me.DataGridViewTextBoxColumn16, Me.DataGridViewTextBoxColumn17, Me.DataGridViewTextBoxColumn18, Me.DataGridViewTextBoxColumn20, Me.DataGridViewTextBoxColumn19})
        Me.DataGridViewProperties.ContextMenuStrip = Me.ContextMenuProperties
        Me.DataGridViewProperties.EnableHeadersVisualStyles = False
        Me.DataGridViewProperties.Location = New System.Drawing.Point(4, 3)
        Me.DataGridViewProperties.MultiSelect = False
        Me.DataGridViewProperties.Name = "DataGridViewProperties"
        Me.DataGridViewProperties.ReadOnly = True
        Me.DataGridViewProperties.RowHeadersVisible = False
        Me.DataGridViewProperties.RowTemplate.Height = 24
        Me.DataGridViewProperties.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewProperties.Size = New System.Drawing.Size(914, 225)
        Me.DataGridViewProperties.TabIndex = 28
        'DataGridViewTextBoxColumn14
        Me.DataGridViewTextBoxColumn14.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Visible = False
        'Column7
        Me.Column7.FillWeight = 18.0!
        Me.Column7.HeaderText = ""
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        Me.Column7.Width = 18
        'DataGridViewTextBoxColumn15
        Me.DataGridViewTextBoxColumn15.HeaderText = "Name"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Width = 200
        'DataGridViewTextBoxColumn16
        Me.DataGridViewTextBoxColumn16.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn16.HeaderText = "Wert"
        Me.DataGridViewTextBoxColumn16.MinimumWidth = 150
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        'DataGridViewTextBoxColumn17
        Me.DataGridViewTextBoxColumn17.HeaderText = "Datum"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        'DataGridViewTextBoxColumn18
        Me.DataGridViewTextBoxColumn18.HeaderText = "Erfasst von"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        'DataGridViewTextBoxColumn20
        Me.DataGridViewTextBoxColumn20.HeaderText = "Dokumente"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        'DataGridViewTextBoxColumn19
        Me.DataGridViewTextBoxColumn19.HeaderText = "Bemerkungen"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        'ContextMenuProperties
        Me.ContextMenuProperties.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PropertyAddToolStripMenuItem, Me.PropertyEditToolStripMenuItem, Me.PropertyDeleteToolStripMenuItem})
        Me.ContextMenuProperties.Name = "ContextMenuStrip1"
        Me.ContextMenuProperties.Size = New System.Drawing.Size(140, 70)
        'PropertyAddToolStripMenuItem
        Me.PropertyAddToolStripMenuItem.Image = My.Resources.Resources.icons8_plus_16
        Me.PropertyAddToolStripMenuItem.Name = "PropertyAddToolStripMenuItem"
        Me.PropertyAddToolStripMenuItem.Size = New System.Drawing.Size(139, 22)
        Me.PropertyAddToolStripMenuItem.Text = "Hinzufügen"
        'PropertyEditToolStripMenuItem
        Me.PropertyEditToolStripMenuItem.Image = My.Resources.Resources.Edit_16
        Me.PropertyEditToolStripMenuItem.Name = "PropertyEditToolStripMenuItem"
        Me.PropertyEditToolStripMenuItem.Size = New System.Drawing.Size(139, 22)
        Me.PropertyEditToolStripMenuItem.Text = "Bearbeiten..."
        'PropertyDeleteToolStripMenuItem
        Me.PropertyDeleteToolStripMenuItem.Image = My.Resources.Resources.Delete_16
        Me.PropertyDeleteToolStripMenuItem.Name = "PropertyDeleteToolStripMenuItem"
        Me.PropertyDeleteToolStripMenuItem.Size = New System.Drawing.Size(139, 22)
        Me.PropertyDeleteToolStripMenuItem.Text = "Löschen..."
        'TabPageLitters
        Me.TabPageLitters.Controls.Add(Me.DataGridViewLitters)
        Me.TabPageLitters.Location = New System.Drawing.Point(4, 22)
        Me.TabPageLitters.Name = "TabPageLitters"
        Me.TabPageLitters.Size = New System.Drawing.Size(923, 233)
        Me.TabPageLitters.TabIndex = 4
        Me.TabPageLitters.Text = "Nachkommen"
        Me.TabPageLitters.UseVisualStyleBackColor = True
        'DataGridViewLitters
        Me.DataGridViewLitters.AllowUserToAddRows = False
        Me.DataGridViewLitters.AllowUserToDeleteRows = False
        Me.DataGridViewLitters.AllowUserToOrderColumns = True
        Me.DataGridViewLitters.AllowUserToResizeRows = False
        Me.DataGridViewLitters.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewLitters.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewLitters.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn8, Me.icon, Me.DataGridViewTextBoxColumn9, Me.DataGridViewTextBoxColumn10, Me.Gender, Me.DataGridViewTextBoxColumn11, Me.DataGridViewTextBoxColumn12, Me.Wurf})
        Me.DataGridViewLitters.ContextMenuStrip = Me.ContextMenuDogLitters
        Me.DataGridViewLitters.EnableHeadersVisualStyles = False
        Me.DataGridViewLitters.Location = New System.Drawing.Point(4, 3)
        Me.DataGridViewLitters.MultiSelect = False
        Me.DataGridViewLitters.Name = "DataGridViewLitters"
        Me.DataGridViewLitters.ReadOnly = True
        Me.DataGridViewLitters.RowHeadersVisible = False
        Me.DataGridViewLitters.RowTemplate.Height = 24
        Me.DataGridViewLitters.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewLitters.Size = New System.Drawing.Size(914, 224)
        Me.DataGridViewLitters.TabIndex = 21
        'DataGridViewTextBoxColumn8
        Me.DataGridViewTextBoxColumn8.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Visible = False
        'icon
        Me.icon.FillWeight = 18.0!
        Me.icon.HeaderText = ""
        Me.icon.Name = "icon"
        Me.icon.ReadOnly = True
        Me.icon.Width = 18
        'DataGridViewTextBoxColumn9
        Me.DataGridViewTextBoxColumn9.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn9.HeaderText = "Name"
        Me.DataGridViewTextBoxColumn9.MinimumWidth = 70
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        'DataGridViewTextBoxColumn10
        Me.DataGridViewTextBoxColumn10.HeaderText = "Rufname"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Width = 150
        'Gender
        Me.Gender.HeaderText = "Geschlecht"
        Me.Gender.Name = "Gender"
        Me.Gender.ReadOnly = True
        'DataGridViewTextBoxColumn11
        Me.DataGridViewTextBoxColumn11.HeaderText = "Wurfdatum"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        'DataGridViewTextBoxColumn12
        Me.DataGridViewTextBoxColumn12.HeaderText = "Kennung"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        'Wurf
        Me.Wurf.HeaderText = "Wurf"
        Me.Wurf.Name = "Wurf"
        Me.Wurf.ReadOnly = True
        'ContextMenuDogLitters
        Me.ContextMenuDogLitters.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AnsichtInHundeToolStripMenuItem, Me.ToolStripMenuItem5, Me.LitterAnsichtToolStripMenuItem, Me.LItterPedigreeShowMenuItem, Me.LitterBearbeitenToolStripMenuItem, Me.ToolStripMenuItem1, Me.LitterAddToolStripMenuItem, Me.NeueElterntiereWurfZuweisenToolStripMenuItem, Me.AlleNachkommenEinesWurfesErfassenToolStripMenuItem})
        Me.ContextMenuDogLitters.Name = "DescendansContextMenu"
        Me.ContextMenuDogLitters.Size = New System.Drawing.Size(299, 170)
        'AnsichtInHundeToolStripMenuItem
        Me.AnsichtInHundeToolStripMenuItem.Image = My.Resources.Resources.icons8_year_of_dog_16
        Me.AnsichtInHundeToolStripMenuItem.Name = "AnsichtInHundeToolStripMenuItem"
        Me.AnsichtInHundeToolStripMenuItem.Size = New System.Drawing.Size(298, 22)
        Me.AnsichtInHundeToolStripMenuItem.Text = "Anzeigen in Hunde"
        'ToolStripMenuItem5
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(295, 6)
        'LitterAnsichtToolStripMenuItem
        Me.LitterAnsichtToolStripMenuItem.DoubleClickEnabled = True
        Me.LitterAnsichtToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LitterAnsichtToolStripMenuItem.Image = My.Resources.Resources.Details_Popup_16
        Me.LitterAnsichtToolStripMenuItem.Name = "LitterAnsichtToolStripMenuItem"
        Me.LitterAnsichtToolStripMenuItem.Size = New System.Drawing.Size(298, 22)
        Me.LitterAnsichtToolStripMenuItem.Text = "Ansicht..."
        'LItterPedigreeShowMenuItem
        Me.LItterPedigreeShowMenuItem.Image = My.Resources.Resources.Flow_Chart_16
        Me.LItterPedigreeShowMenuItem.Name = "LItterPedigreeShowMenuItem"
        Me.LItterPedigreeShowMenuItem.Size = New System.Drawing.Size(298, 22)
        Me.LItterPedigreeShowMenuItem.Text = "Ahnentafel..."
        'LitterBearbeitenToolStripMenuItem
        Me.LitterBearbeitenToolStripMenuItem.Image = My.Resources.Resources.Edit_16
        Me.LitterBearbeitenToolStripMenuItem.Name = "LitterBearbeitenToolStripMenuItem"
        Me.LitterBearbeitenToolStripMenuItem.Size = New System.Drawing.Size(298, 22)
        Me.LitterBearbeitenToolStripMenuItem.Text = "Bearbeiten"
        'ToolStripMenuItem1
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(295, 6)
        'LitterAddToolStripMenuItem
        Me.LitterAddToolStripMenuItem.Image = My.Resources.Resources.icons8_plus_16
        Me.LitterAddToolStripMenuItem.Name = "LitterAddToolStripMenuItem"
        Me.LitterAddToolStripMenuItem.Size = New System.Drawing.Size(298, 22)
        Me.LitterAddToolStripMenuItem.Text = "Nachkomme hinzufügen.."
        'NeueElterntiereWurfZuweisenToolStripMenuItem
        Me.NeueElterntiereWurfZuweisenToolStripMenuItem.Name = "NeueElterntiereWurfZuweisenToolStripMenuItem"
        Me.NeueElterntiereWurfZuweisenToolStripMenuItem.Size = New System.Drawing.Size(298, 22)
        Me.NeueElterntiereWurfZuweisenToolStripMenuItem.Text = "Neue Elterntiere/Wurf zuweisen..."
        'AlleNachkommenEinesWurfesErfassenToolStripMenuItem
        Me.AlleNachkommenEinesWurfesErfassenToolStripMenuItem.Name = "AlleNachkommenEinesWurfesErfassenToolStripMenuItem"
        Me.AlleNachkommenEinesWurfesErfassenToolStripMenuItem.Size = New System.Drawing.Size(298, 22)
        Me.AlleNachkommenEinesWurfesErfassenToolStripMenuItem.Text = "Alle Nachkommen eines Wurfes erfassen..."
        'TabPageControls
        Me.TabPageControls.Controls.Add(Me.ControlsDataGridView)
        Me.TabPageControls.Location = New System.Drawing.Point(4, 22)
        Me.TabPageControls.Name = "TabPageControls"
        Me.TabPageControls.Size = New System.Drawing.Size(923, 233)
        Me.TabPageControls.TabIndex = 5
        Me.TabPageControls.Text = "Kontrollen"
        Me.TabPageControls.UseVisualStyleBackColor = True
        'ControlsDataGridView
        Me.ControlsDataGridView.AllowUserToAddRows = False
        Me.ControlsDataGridView.AllowUserToDeleteRows = False
        Me.ControlsDataGridView.AllowUserToOrderColumns = True
        Me.ControlsDataGridView.AllowUserToResizeRows = False
        Me.ControlsDataGridView.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ControlsDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.ControlsDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7, Me.Column6, Me.Status, Me.DataGridViewTextBoxColumn13})
        Me.ControlsDataGridView.ContextMenuStrip = Me.ContextMenuControls
        Me.ControlsDataGridView.EnableHeadersVisualStyles = False
        Me.ControlsDataGridView.Location = New System.Drawing.Point(4, 3)
        Me.ControlsDataGridView.MultiSelect = False
        Me.ControlsDataGridView.Name = "ControlsDataGridView"
        Me.ControlsDataGridView.ReadOnly = True
        Me.ControlsDataGridView.RowHeadersVisible = False
        Me.ControlsDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.ControlsDataGridView.Size = New System.Drawing.Size(916, 224)
        Me.ControlsDataGridView.TabIndex = 13
        'DataGridViewTextBoxColumn6
        Me.DataGridViewTextBoxColumn6.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Visible = False
        'DataGridViewTextBoxColumn7
        Me.DataGridViewTextBoxColumn7.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn7.HeaderText = "Kontrolle"
        Me.DataGridViewTextBoxColumn7.MinimumWidth = 150
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        'Column6
        Me.Column6.HeaderText = "Datum"
        Me.Column6.MinimumWidth = 60
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        'Status
        Me.Status.HeaderText = "Status"
        Me.Status.MinimumWidth = 150
        Me.Status.Name = "Status"
        Me.Status.ReadOnly = True
        Me.Status.Width = 150
        'DataGridViewTextBoxColumn13
        Me.DataGridViewTextBoxColumn13.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn13.HeaderText = "Bericht"
        Me.DataGridViewTextBoxColumn13.MinimumWidth = 150
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        'ContextMenuControls
        Me.ContextMenuControls.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShowControlToolStripMenuItem, Me.ToolStripMenuItem4, Me.AddControlToolStripMenuItem, Me.EditControlToolStripMenuItem})
        Me.ContextMenuControls.Name = "DescendansContextMenu"
        Me.ContextMenuControls.Size = New System.Drawing.Size(202, 76)
        'ShowControlToolStripMenuItem
        Me.ShowControlToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.ShowControlToolStripMenuItem.Image = My.Resources.Resources.Police_Badge_16
        Me.ShowControlToolStripMenuItem.Name = "ShowControlToolStripMenuItem"
        Me.ShowControlToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.ShowControlToolStripMenuItem.Text = "Anzeigen in Kontrollen"
        'ToolStripMenuItem4
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(198, 6)
        'AddControlToolStripMenuItem
        Me.AddControlToolStripMenuItem.Image = My.Resources.Resources.icons8_plus_16
        Me.AddControlToolStripMenuItem.Name = "AddControlToolStripMenuItem"
        Me.AddControlToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.AddControlToolStripMenuItem.Text = "Hinzufügen..."
        'EditControlToolStripMenuItem
        Me.EditControlToolStripMenuItem.Image = My.Resources.Resources.Edit_16
        Me.EditControlToolStripMenuItem.Name = "EditControlToolStripMenuItem"
        Me.EditControlToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.EditControlToolStripMenuItem.Text = "Bearbeiten..."
        'TabPageImages
        Me.TabPageImages.AutoScroll = True
        Me.TabPageImages.Controls.Add(Me.HScrollBarPictures)
        Me.TabPageImages.Controls.Add(Me.PictureTableLayoutPanel)
        Me.TabPageImages.Location = New System.Drawing.Point(4, 22)
        Me.TabPageImages.Name = "TabPageImages"
        Me.TabPageImages.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageImages.Size = New System.Drawing.Size(923, 233)
        Me.TabPageImages.TabIndex = 2
        Me.TabPageImages.Text = "Bilder"
        Me.TabPageImages.UseVisualStyleBackColor = True
        'HScrollBarPictures
        Me.HScrollBarPictures.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HScrollBarPictures.LargeChange = 1
        Me.HScrollBarPictures.Location = New System.Drawing.Point(8, 210)
        Me.HScrollBarPictures.Maximum = 6
        Me.HScrollBarPictures.Name = "HScrollBarPictures"
        Me.HScrollBarPictures.Size = New System.Drawing.Size(908, 20)
        Me.HScrollBarPictures.TabIndex = 196
        'PictureTableLayoutPanel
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
        'AddNewPictureBox
        Me.AddNewPictureBox.BackColor = System.Drawing.Color.Transparent
        Me.AddNewPictureBox.ContextMenuStrip = Me.ContextMenuPictures1
        Me.AddNewPictureBox.Image = My.Resources.Resources.icons8_plus_48
        Me.AddNewPictureBox.Location = New System.Drawing.Point(3, 3)
        Me.AddNewPictureBox.Name = "AddNewPictureBox"
        Me.AddNewPictureBox.Size = New System.Drawing.Size(44, 47)
        Me.AddNewPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.AddNewPictureBox.TabIndex = 84
        Me.AddNewPictureBox.TabStop = False
        'PictureBox6
        Me.PictureBox6.ContextMenuStrip = Me.ContextMenuPictures6
        Me.PictureBox6.Location = New System.Drawing.Point(763, 3)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(126, 137)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox6.TabIndex = 81
        Me.PictureBox6.TabStop = False
        'ContextMenuPictures6
        Me.ContextMenuPictures6.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ItemPictureSetMainBenutzenToolStripMenuItem6, Me.ItemPictureDeleteToolStripMenuItem6})
        Me.ContextMenuPictures6.Name = "ContextMenuPictures"
        Me.ContextMenuPictures6.Size = New System.Drawing.Size(199, 48)
        'ItemPictureSetMainBenutzenToolStripMenuItem6
        Me.ItemPictureSetMainBenutzenToolStripMenuItem6.Name = "ItemPictureSetMainBenutzenToolStripMenuItem6"
        Me.ItemPictureSetMainBenutzenToolStripMenuItem6.Size = New System.Drawing.Size(198, 22)
        Me.ItemPictureSetMainBenutzenToolStripMenuItem6.Text = "Als Hauptbild benutzen"
        'ItemPictureDeleteToolStripMenuItem6
        Me.ItemPictureDeleteToolStripMenuItem6.Image = My.Resources.Resources.Delete_16
        Me.ItemPictureDeleteToolStripMenuItem6.Name = "ItemPictureDeleteToolStripMenuItem6"
        Me.ItemPictureDeleteToolStripMenuItem6.Size = New System.Drawing.Size(198, 22)
        Me.ItemPictureDeleteToolStripMenuItem6.Text = "Entfernen.."
        'PictureBox5
        Me.PictureBox5.ContextMenuStrip = Me.ContextMenuPictures5
        Me.PictureBox5.Location = New System.Drawing.Point(621, 3)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(126, 137)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox5.TabIndex = 80
        Me.PictureBox5.TabStop = False
        'ContextMenuPictures5
        Me.ContextMenuPictures5.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ItemPictureSetMainBenutzenToolStripMenuItem5, Me.ItemPictureDeleteToolStripMenuItem5})
        Me.ContextMenuPictures5.Name = "ContextMenuPictures"
        Me.ContextMenuPictures5.Size = New System.Drawing.Size(199, 48)
        'ItemPictureSetMainBenutzenToolStripMenuItem5
        Me.ItemPictureSetMainBenutzenToolStripMenuItem5.Name = "ItemPictureSetMainBenutzenToolStripMenuItem5"
        Me.ItemPictureSetMainBenutzenToolStripMenuItem5.Size = New System.Drawing.Size(198, 22)
        Me.ItemPictureSetMainBenutzenToolStripMenuItem5.Text = "Als Hauptbild benutzen"
        'ItemPictureDeleteToolStripMenuItem5
        Me.ItemPictureDeleteToolStripMenuItem5.Image = My.Resources.Resources.Delete_16
        Me.ItemPictureDeleteToolStripMenuItem5.Name = "ItemPictureDeleteToolStripMenuItem5"
        Me.ItemPictureDeleteToolStripMenuItem5.Size = New System.Drawing.Size(198, 22)
        Me.ItemPictureDeleteToolStripMenuItem5.Text = "Entfernen.."
        'PictureBox1
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.ContextMenuStrip = Me.ContextMenuPictures1
        Me.PictureBox1.Location = New System.Drawing.Point(53, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(126, 137)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 76
        Me.PictureBox1.TabStop = False
        'PictureBox4
        Me.PictureBox4.ContextMenuStrip = Me.ContextMenuPictures4
        Me.PictureBox4.Location = New System.Drawing.Point(479, 3)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(126, 137)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox4.TabIndex = 79
        Me.PictureBox4.TabStop = False
        'ContextMenuPictures4
        Me.ContextMenuPictures4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ItemPictureSetMainBenutzenToolStripMenuItem4, Me.ItemPictureDeleteToolStripMenuItem4})
        Me.ContextMenuPictures4.Name = "ContextMenuPictures"
        Me.ContextMenuPictures4.Size = New System.Drawing.Size(199, 48)
        'ItemPictureSetMainBenutzenToolStripMenuItem4
        Me.ItemPictureSetMainBenutzenToolStripMenuItem4.Name = "ItemPictureSetMainBenutzenToolStripMenuItem4"
        Me.ItemPictureSetMainBenutzenToolStripMenuItem4.Size = New System.Drawing.Size(198, 22)
        Me.ItemPictureSetMainBenutzenToolStripMenuItem4.Text = "Als Hauptbild benutzen"
        'ItemPictureDeleteToolStripMenuItem4
        Me.ItemPictureDeleteToolStripMenuItem4.Image = My.Resources.Resources.Delete_16
        Me.ItemPictureDeleteToolStripMenuItem4.Name = "ItemPictureDeleteToolStripMenuItem4"
        Me.ItemPictureDeleteToolStripMenuItem4.Size = New System.Drawing.Size(198, 22)
        Me.ItemPictureDeleteToolStripMenuItem4.Text = "Entfernen.."
        'PictureBox2
        Me.PictureBox2.ContextMenuStrip = Me.ContextMenuPictures2
        Me.PictureBox2.Location = New System.Drawing.Point(195, 3)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(126, 137)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabIndex = 77
        Me.PictureBox2.TabStop = False
        'ContextMenuPictures2
        Me.ContextMenuPictures2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ItemPictureSetMainBenutzenToolStripMenuItem2, Me.ItemPictureDeleteToolStripMenuItem2})
        Me.ContextMenuPictures2.Name = "ContextMenuPictures"
        Me.ContextMenuPictures2.Size = New System.Drawing.Size(199, 48)
        'ItemPictureSetMainBenutzenToolStripMenuItem2
        Me.ItemPictureSetMainBenutzenToolStripMenuItem2.Name = "ItemPictureSetMainBenutzenToolStripMenuItem2"
        Me.ItemPictureSetMainBenutzenToolStripMenuItem2.Size = New System.Drawing.Size(198, 22)
        Me.ItemPictureSetMainBenutzenToolStripMenuItem2.Text = "Als Hauptbild benutzen"
        'ItemPictureDeleteToolStripMenuItem2
        Me.ItemPictureDeleteToolStripMenuItem2.Image = My.Resources.Resources.Delete_16
        Me.ItemPictureDeleteToolStripMenuItem2.Name = "ItemPictureDeleteToolStripMenuItem2"
        Me.ItemPictureDeleteToolStripMenuItem2.Size = New System.Drawing.Size(198, 22)
        Me.ItemPictureDeleteToolStripMenuItem2.Text = "Entfernen.."
        'PictureBox3
        Me.PictureBox3.ContextMenuStrip = Me.ContextMenuPictures3
        Me.PictureBox3.Location = New System.Drawing.Point(337, 3)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(126, 137)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox3.TabIndex = 78
        Me.PictureBox3.TabStop = False
        'ContextMenuPictures3
        Me.ContextMenuPictures3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ItemPictureSetMainBenutzenToolStripMenuItem3, Me.ItemPictureDeleteToolStripMenuItem3})
        Me.ContextMenuPictures3.Name = "ContextMenuPictures"
        Me.ContextMenuPictures3.Size = New System.Drawing.Size(199, 48)
        'ItemPictureSetMainBenutzenToolStripMenuItem3
        Me.ItemPictureSetMainBenutzenToolStripMenuItem3.Name = "ItemPictureSetMainBenutzenToolStripMenuItem3"
        Me.ItemPictureSetMainBenutzenToolStripMenuItem3.Size = New System.Drawing.Size(198, 22)
        Me.ItemPictureSetMainBenutzenToolStripMenuItem3.Text = "Als Hauptbild benutzen"
        'ItemPictureDeleteToolStripMenuItem3
        Me.ItemPictureDeleteToolStripMenuItem3.Image = My.Resources.Resources.Delete_16
        Me.ItemPictureDeleteToolStripMenuItem3.Name = "ItemPictureDeleteToolStripMenuItem3"
        Me.ItemPictureDeleteToolStripMenuItem3.Size = New System.Drawing.Size(198, 22)
        Me.ItemPictureDeleteToolStripMenuItem3.Text = "Entfernen.."
        'TabPageDocs
        Me.TabPageDocs.Controls.Add(Me.DataGridViewDocuments)
        Me.TabPageDocs.Location = New System.Drawing.Point(4, 22)
        Me.TabPageDocs.Name = "TabPageDocs"
        Me.TabPageDocs.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageDocs.Size = New System.Drawing.Size(923, 233)
        Me.TabPageDocs.TabIndex = 3
        Me.TabPageDocs.Text = "Dokumente"
        Me.TabPageDocs.UseVisualStyleBackColor = True
        'DataGridViewDocuments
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
        'DataGridViewTextBoxColumn1
        Me.DataGridViewTextBoxColumn1.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        'DataGridViewTextBoxColumn2
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn2.HeaderText = "Titel"
        Me.DataGridViewTextBoxColumn2.MinimumWidth = 70
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        'DataGridViewTextBoxColumn3
        Me.DataGridViewTextBoxColumn3.HeaderText = "Dateiname"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 150
        'DataGridViewTextBoxColumn4
        Me.DataGridViewTextBoxColumn4.HeaderText = "Datum"
        Me.DataGridViewTextBoxColumn4.MinimumWidth = 100
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        'DataGridViewTextBoxColumn5
        Me.DataGridViewTextBoxColumn5.HeaderText = "Grösse"
        Me.DataGridViewTextBoxColumn5.MinimumWidth = 100
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        'ContextMenuDocuments
        Me.ContextMenuDocuments.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuDogDocOpen, Me.ToolStripSeparator4, Me.ToolStripMenuDogDocAdd, Me.ToolStripMenuDogDocUpdate, Me.ToolStripMenuDogDocEdit, Me.ToolStripMenuItemDogDocDelete})
        Me.ContextMenuDocuments.Name = "ContextMenuStrip1"
        Me.ContextMenuDocuments.Size = New System.Drawing.Size(216, 120)
        'ToolStripMenuDogDocOpen
        Me.ToolStripMenuDogDocOpen.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ToolStripMenuDogDocOpen.Name = "ToolStripMenuDogDocOpen"
        Me.ToolStripMenuDogDocOpen.Size = New System.Drawing.Size(215, 22)
        Me.ToolStripMenuDogDocOpen.Text = "Datei anzeigen/öffnen"
        'ToolStripSeparator4
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(212, 6)
        'ToolStripMenuDogDocAdd
        Me.ToolStripMenuDogDocAdd.Image = My.Resources.Resources.icons8_plus_16
        Me.ToolStripMenuDogDocAdd.Name = "ToolStripMenuDogDocAdd"
        Me.ToolStripMenuDogDocAdd.Size = New System.Drawing.Size(215, 22)
        Me.ToolStripMenuDogDocAdd.Text = "Datei hinzufügen ..."
        Me.ToolStripMenuDogDocAdd.ToolTipText = "Liste bearbeiten"
        'ToolStripMenuDogDocUpdate
        Me.ToolStripMenuDogDocUpdate.Enabled = False
        Me.ToolStripMenuDogDocUpdate.Name = "ToolStripMenuDogDocUpdate"
        Me.ToolStripMenuDogDocUpdate.Size = New System.Drawing.Size(215, 22)
        Me.ToolStripMenuDogDocUpdate.Text = "Datei aktualisieren ..."
        'ToolStripMenuDogDocEdit
        Me.ToolStripMenuDogDocEdit.Image = My.Resources.Resources.Edit_16
        Me.ToolStripMenuDogDocEdit.Name = "ToolStripMenuDogDocEdit"
        Me.ToolStripMenuDogDocEdit.Size = New System.Drawing.Size(215, 22)
        Me.ToolStripMenuDogDocEdit.Text = "Titel und Info bearbeiten ..."
        'ToolStripMenuItemDogDocDelete
        Me.ToolStripMenuItemDogDocDelete.Image = My.Resources.Resources.Delete_16
        Me.ToolStripMenuItemDogDocDelete.Name = "ToolStripMenuItemDogDocDelete"
        Me.ToolStripMenuItemDogDocDelete.Size = New System.Drawing.Size(215, 22)
        Me.ToolStripMenuItemDogDocDelete.Text = "Datei Löschen"
        'TabPageNotes
        Me.TabPageNotes.Controls.Add(Me.NotesTextbox)
        Me.TabPageNotes.Location = New System.Drawing.Point(4, 22)
        Me.TabPageNotes.Name = "TabPageNotes"
        Me.TabPageNotes.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageNotes.Size = New System.Drawing.Size(923, 233)
        Me.TabPageNotes.TabIndex = 1
        Me.TabPageNotes.Text = "Notizen"
        Me.TabPageNotes.UseVisualStyleBackColor = True
        'NotesTextbox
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
        'SplitContainer1
        Me.SplitContainer1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer1.Location = New System.Drawing.Point(1, 33)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        'SplitContainer1.Panel1
        Me.SplitContainer1.Panel1.Controls.Add(Me.DataGridView1)
        'SplitContainer1.Panel2
        Me.SplitContainer1.Panel2.Controls.Add(Me.TabControl1)
        Me.SplitContainer1.Size = New System.Drawing.Size(937, 609)
        Me.SplitContainer1.SplitterDistance = 340
        Me.SplitContainer1.TabIndex = 26
        'ToolStrip1
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AdressAddToolStripButton, Me.ToolStripSeparator3, Me.LastEntriesToolStripButton, Me.PlanedToolStripButton, Me.CoveredToolStripButton, Me.ThrownToolStripButton, Me.ShowCompletedToolStripButton, Me.ShowCompletedNotNormal, Me.ToolStripSeparator1, Me.ShowYearLastToolStripButton, Me.ShowYearToolStripButton, Me.ShowYearNextToolStripButton, Me.ToolStripSeparator5, Me.SearchToolStripLabel, Me.SearchTextToolStripTextBox, Me.SearchToolStripButton, Me.SearchClearToolStripButton, Me.ToolStripSeparator2, Me.CountToolStripLabel, Me.AdressEditToolStripButton, Me.ToolStripButton1, Me.ToolStripSeparator6, Me.Export2CSVToolStripButton, Me.Export2CSVFFToolStripButton})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(938, 25)
        Me.ToolStrip1.TabIndex = 27
        Me.ToolStrip1.Text = "ToolStrip1"
        'AdressAddToolStripButton
        Me.AdressAddToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.AdressAddToolStripButton.Image = My.Resources.Resources.icons8_plus_16
        Me.AdressAddToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.AdressAddToolStripButton.Name = "AdressAddToolStripButton"
        Me.AdressAddToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.AdressAddToolStripButton.Text = "Neuer Eintrag"
        'ToolStripSeparator3
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        'LastEntriesToolStripButton
        Me.LastEntriesToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.LastEntriesToolStripButton.Image = My.Resources.Resources.Past_16
        Me.LastEntriesToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.LastEntriesToolStripButton.Name = "LastEntriesToolStripButton"
        Me.LastEntriesToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.LastEntriesToolStripButton.Text = "Letzte Änderungen"
        'PlanedToolStripButton
        Me.PlanedToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PlanedToolStripButton.Image = My.Resources.Resources.Calendar_16
        Me.PlanedToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.PlanedToolStripButton.Name = "PlanedToolStripButton"
        Me.PlanedToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.PlanedToolStripButton.Text = "Geplant"
        'CoveredToolStripButton
        Me.CoveredToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CoveredToolStripButton.Image = My.Resources.Resources.Dog_Covered_16
        Me.CoveredToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CoveredToolStripButton.Name = "CoveredToolStripButton"
        Me.CoveredToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.CoveredToolStripButton.Text = "Gedeckt"
        'ThrownToolStripButton
        Me.ThrownToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ThrownToolStripButton.Image = My.Resources.Resources.Stork_With_Bundle_16
        Me.ThrownToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ThrownToolStripButton.Name = "ThrownToolStripButton"
        Me.ThrownToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.ThrownToolStripButton.Text = "Geworfen"
        'ShowCompletedToolStripButton
        Me.ShowCompletedToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ShowCompletedToolStripButton.Image = My.Resources.Resources.Ok_16
        Me.ShowCompletedToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ShowCompletedToolStripButton.Name = "ShowCompletedToolStripButton"
        Me.ShowCompletedToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.ShowCompletedToolStripButton.Text = "Abgeschlossene anzeigen"
        Me.ShowCompletedToolStripButton.Visible = False
        'ShowCompletedNotNormal
        Me.ShowCompletedNotNormal.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ShowCompletedNotNormal.Image = My.Resources.Resources.High_Priority_16
        Me.ShowCompletedNotNormal.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ShowCompletedNotNormal.Name = "ShowCompletedNotNormal"
        Me.ShowCompletedNotNormal.Size = New System.Drawing.Size(23, 22)
        Me.ShowCompletedNotNormal.Text = "Abgeschlossen anderst"
        'ToolStripSeparator1
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        'ShowYearLastToolStripButton
        Me.ShowYearLastToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ShowYearLastToolStripButton.Image = My.Resources.Resources.icons8_back_arrow_16
        Me.ShowYearLastToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ShowYearLastToolStripButton.Name = "ShowYearLastToolStripButton"
        Me.ShowYearLastToolStripButton.Size = New System.Drawing.Size(23, 22)
        'ShowYearToolStripButton
        Me.ShowYearToolStripButton.Name = "ShowYearToolStripButton"
        Me.ShowYearToolStripButton.Size = New System.Drawing.Size(29, 22)
        Me.ShowYearToolStripButton.Text = "Year"
        'ShowYearNextToolStripButton
        Me.ShowYearNextToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ShowYearNextToolStripButton.Image = My.Resources.Resources.icons8_forward_button_16
        Me.ShowYearNextToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ShowYearNextToolStripButton.Name = "ShowYearNextToolStripButton"
        Me.ShowYearNextToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.ShowYearNextToolStripButton.Text = "ToolStripButton3"
        'ToolStripSeparator5
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        'SearchToolStripLabel
        Me.SearchToolStripLabel.Name = "SearchToolStripLabel"
        Me.SearchToolStripLabel.Size = New System.Drawing.Size(75, 22)
        Me.SearchToolStripLabel.Text = "Suchen nach"
        'SearchTextToolStripTextBox
        Me.SearchTextToolStripTextBox.BackColor = System.Drawing.SystemColors.Info
        Me.SearchTextToolStripTextBox.Name = "SearchTextToolStripTextBox"
        Me.SearchTextToolStripTextBox.Size = New System.Drawing.Size(150, 25)
        Me.SearchTextToolStripTextBox.ToolTipText = "Suchtext eingeben"
        'SearchToolStripButton
        Me.SearchToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SearchToolStripButton.Image = My.Resources.Resources.Filter_16
        Me.SearchToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SearchToolStripButton.Name = "SearchToolStripButton"
        Me.SearchToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.SearchToolStripButton.Text = "Suche starten"
        'SearchClearToolStripButton
        Me.SearchClearToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SearchClearToolStripButton.Image = My.Resources.Resources.Clear_Filters_16
        Me.SearchClearToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SearchClearToolStripButton.Name = "SearchClearToolStripButton"
        Me.SearchClearToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.SearchClearToolStripButton.Text = "ToolStripButton4"
        Me.SearchClearToolStripButton.ToolTipText = "Alle zeigen"
        'ToolStripSeparator2
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        'CountToolStripLabel
        Me.CountToolStripLabel.Name = "CountToolStripLabel"
        Me.CountToolStripLabel.Size = New System.Drawing.Size(59, 22)
        Me.CountToolStripLabel.Text = "0 Einträge"
        Me.CountToolStripLabel.ToolTipText = "Anzahl Gruppen"
        'AdressEditToolStripButton
        Me.AdressEditToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.AdressEditToolStripButton.Image = My.Resources.Resources.Edit_16
        Me.AdressEditToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.AdressEditToolStripButton.Name = "AdressEditToolStripButton"
        Me.AdressEditToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.AdressEditToolStripButton.Text = "Eintrag Bearbeiten"
        Me.AdressEditToolStripButton.ToolTipText = "Bearbeiten"
        Me.AdressEditToolStripButton.Visible = False
        'ToolStripButton1
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = My.Resources.Resources.Delete_16
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton1.Text = "DeleteToolStripButton"
        Me.ToolStripButton1.Visible = False
        'ToolStripSeparator6
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 25)
        'Export2CSVToolStripButton
        Me.Export2CSVToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Export2CSVToolStripButton.Image = My.Resources.Resources.csv_16
        Me.Export2CSVToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Export2CSVToolStripButton.Name = "Export2CSVToolStripButton"
        Me.Export2CSVToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.Export2CSVToolStripButton.Text = "Export CSV"
        'Export2CSVFFToolStripButton
        Me.Export2CSVFFToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Export2CSVFFToolStripButton.Image = CType(resources.GetObject("Export2CSVFFToolStripButton.Image"), System.Drawing.Image)
        Me.Export2CSVFFToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Export2CSVFFToolStripButton.Name = "Export2CSVFFToolStripButton"
        Me.Export2CSVFFToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.Export2CSVFFToolStripButton.Text = "Export CSV für FastField App"
        'DataGridViewImageColumn1
        Me.DataGridViewImageColumn1.FillWeight = 18.0!
        Me.DataGridViewImageColumn1.HeaderText = ""
        Me.DataGridViewImageColumn1.Image = My.Resources.Resources.Toggle_Off_16
        Me.DataGridViewImageColumn1.Name = "DataGridViewImageColumn1"
        Me.DataGridViewImageColumn1.ReadOnly = True
        Me.DataGridViewImageColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewImageColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewImageColumn1.Width = 18
        'frmThrows
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(938, 641)
        Me.ControlBox = False
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "frmThrows"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Würfe"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuThrows.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPageMain.ResumeLayout(False)
        Me.TabPageMain.PerformLayout()
        Me.MainPanel.ResumeLayout(False)
        Me.MainPanel.PerformLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuPictures1.ResumeLayout(False)
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuFemaleDog.ResumeLayout(False)
        Me.ContextMenuMaleDog.ResumeLayout(False)
        CType(Me.CommentsDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageDescription.ResumeLayout(False)
        Me.TabPageDescription.PerformLayout()
        Me.TabPageProperties.ResumeLayout(False)
        CType(Me.DataGridViewProperties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuProperties.ResumeLayout(False)
        Me.TabPageLitters.ResumeLayout(False)
        CType(Me.DataGridViewLitters, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuDogLitters.ResumeLayout(False)
        Me.TabPageControls.ResumeLayout(False)
        CType(Me.ControlsDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuControls.ResumeLayout(False)
        Me.TabPageImages.ResumeLayout(False)
        Me.PictureTableLayoutPanel.ResumeLayout(False)
        CType(Me.AddNewPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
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
