Partial Class frmBreedControls
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBreedControls))
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.Column0 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column5 = New System.Windows.Forms.DataGridViewImageColumn
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ContextMenuConrols = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddNewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.EditSelectedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DeletSelectedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.KommentarHinzufügenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SecurityToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPageMain = New System.Windows.Forms.TabPage
        Me.ThrowGiveLabel = New System.Windows.Forms.Label
        Me.ThrowThrownLabel = New System.Windows.Forms.Label
        Me.ThrowCoveredLabel = New System.Windows.Forms.Label
        Me.PictureBox9 = New System.Windows.Forms.PictureBox
        Me.ContextMenuPictures1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ItemPictureSetMainBenutzenToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ItemPictureDeleteToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.PictureBox8 = New System.Windows.Forms.PictureBox
        Me.PictureBox7 = New System.Windows.Forms.PictureBox
        Me.ControlStatusLabel = New System.Windows.Forms.Label
        Me.ControlDateLabel = New System.Windows.Forms.Label
        Me.FemaledogLabel = New System.Windows.Forms.LinkLabel
        Me.MaledogLabel = New System.Windows.Forms.LinkLabel
        Me.AddCommentButton = New System.Windows.Forms.Button
        Me.CommentsDataGridView = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn32 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AccountID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewImageColumn2 = New System.Windows.Forms.DataGridViewImageColumn
        Me.DataGridViewTextBoxColumn33 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BreedControlTypeLabel = New System.Windows.Forms.Label
        Me.ItemIDLabel = New System.Windows.Forms.Label
        Me.KennelAdressLabel = New System.Windows.Forms.Label
        Me.ThrowLabel = New System.Windows.Forms.Label
        Me.KennelLabel = New System.Windows.Forms.Label
        Me.TabPageInspectors = New System.Windows.Forms.TabPage
        Me.InspectorsDataGridView = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ContextMenuInspectors = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.InspectorsAddToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.InspectorsDeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TabPageDescription = New System.Windows.Forms.TabPage
        Me.DescriptionTextBox = New System.Windows.Forms.TextBox
        Me.TabPageImages = New System.Windows.Forms.TabPage
        Me.HScrollBarPictures = New System.Windows.Forms.HScrollBar
        Me.PictureTableLayoutPanel = New System.Windows.Forms.TableLayoutPanel
        Me.AddNewPictureBox = New System.Windows.Forms.PictureBox
        Me.PictureBox6 = New System.Windows.Forms.PictureBox
        Me.ContextMenuPictures6 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ItemPictureSetMainBenutzenToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem
        Me.ItemPictureDeleteToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.ContextMenuPictures5 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ItemPictureSetMainBenutzenToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem
        Me.ItemPictureDeleteToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.ContextMenuPictures4 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ItemPictureSetMainBenutzenToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem
        Me.ItemPictureDeleteToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.ContextMenuPictures2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ItemPictureSetMainBenutzenToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ItemPictureDeleteToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.ContextMenuPictures3 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ItemPictureSetMainBenutzenToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.ItemPictureDeleteToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.TabPageDocs = New System.Windows.Forms.TabPage
        Me.DataGridViewDocuments = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ContextMenuDocuments = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuDogDocOpen = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuDogDocAdd = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuDogDocUpdate = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuDogDocEdit = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItemDogDocDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.TabPageNotes = New System.Windows.Forms.TabPage
        Me.NotesTextbox = New System.Windows.Forms.TextBox
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.AdressAddToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.LastChangeToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ByDateToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.ShowYearLastToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ShowYearToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ShowYearNextToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.SearchToolStripLabel = New System.Windows.Forms.ToolStripLabel
        Me.SearchTextToolStripTextBox = New System.Windows.Forms.ToolStripTextBox
        Me.SearchToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.SearchClearToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.CountToolStripLabel = New System.Windows.Forms.ToolStripLabel
        Me.AdressEditToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.Export2CSVToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.DataGridViewImageColumn1 = New System.Windows.Forms.DataGridViewImageColumn
        Me.MainPanel = New System.Windows.Forms.Panel
        Me.StatusInfoLabel = New System.Windows.Forms.Label
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuConrols.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPageMain.SuspendLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuPictures1.SuspendLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CommentsDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageInspectors.SuspendLayout()
        CType(Me.InspectorsDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuInspectors.SuspendLayout()
        Me.TabPageDescription.SuspendLayout()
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
        Me.MainPanel.SuspendLayout()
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
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column0, Me.Column5, Me.Column1, Me.Column6, Me.Column2, Me.Column4})
        Me.DataGridView1.ContextMenuStrip = Me.ContextMenuConrols
        Me.DataGridView1.EnableHeadersVisualStyles = False
        Me.DataGridView1.Location = New System.Drawing.Point(3, 3)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(930, 333)
        Me.DataGridView1.TabIndex = 12
        '
        'Column0
        '
        Me.Column0.HeaderText = "ID"
        Me.Column0.Name = "Column0"
        Me.Column0.ReadOnly = True
        Me.Column0.Visible = False
        '
        'Column5
        '
        Me.Column5.HeaderText = ""
        Me.Column5.MinimumWidth = 14
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        Me.Column5.Width = 14
        '
        'Column1
        '
        Me.Column1.HeaderText = "Kontrolle"
        Me.Column1.MinimumWidth = 200
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 200
        '
        'Column6
        '
        Me.Column6.HeaderText = "Datum"
        Me.Column6.MinimumWidth = 60
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        Me.Column6.Width = 70
        '
        'Column2
        '
        Me.Column2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column2.HeaderText = "Zuchstätte"
        Me.Column2.MinimumWidth = 150
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        '
        'Column4
        '
        Me.Column4.HeaderText = "Wurf"
        Me.Column4.MinimumWidth = 100
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        '
        'ContextMenuConrols
        '
        Me.ContextMenuConrols.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddNewToolStripMenuItem, Me.ToolStripMenuItem1, Me.EditSelectedToolStripMenuItem, Me.DeletSelectedToolStripMenuItem, Me.KommentarHinzufügenToolStripMenuItem, Me.SecurityToolStripMenuItem})
        Me.ContextMenuConrols.Name = "ContextMenuStrip1"
        Me.ContextMenuConrols.Size = New System.Drawing.Size(210, 120)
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
        Me.TabControl1.Controls.Add(Me.TabPageInspectors)
        Me.TabControl1.Controls.Add(Me.TabPageDescription)
        Me.TabControl1.Controls.Add(Me.TabPageImages)
        Me.TabControl1.Controls.Add(Me.TabPageDocs)
        Me.TabControl1.Controls.Add(Me.TabPageNotes)
        Me.TabControl1.Location = New System.Drawing.Point(3, 3)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(931, 256)
        Me.TabControl1.TabIndex = 11
        '
        'TabPageMain
        '
        Me.TabPageMain.Controls.Add(Me.MainPanel)
        Me.TabPageMain.Controls.Add(Me.ThrowGiveLabel)
        Me.TabPageMain.Controls.Add(Me.ThrowThrownLabel)
        Me.TabPageMain.Controls.Add(Me.ThrowCoveredLabel)
        Me.TabPageMain.Controls.Add(Me.PictureBox9)
        Me.TabPageMain.Controls.Add(Me.PictureBox8)
        Me.TabPageMain.Controls.Add(Me.PictureBox7)
        Me.TabPageMain.Controls.Add(Me.ControlStatusLabel)
        Me.TabPageMain.Controls.Add(Me.ControlDateLabel)
        Me.TabPageMain.Controls.Add(Me.FemaledogLabel)
        Me.TabPageMain.Controls.Add(Me.MaledogLabel)
        Me.TabPageMain.Controls.Add(Me.AddCommentButton)
        Me.TabPageMain.Controls.Add(Me.CommentsDataGridView)
        Me.TabPageMain.Controls.Add(Me.BreedControlTypeLabel)
        Me.TabPageMain.Controls.Add(Me.ItemIDLabel)
        Me.TabPageMain.Controls.Add(Me.KennelAdressLabel)
        Me.TabPageMain.Controls.Add(Me.ThrowLabel)
        Me.TabPageMain.Controls.Add(Me.KennelLabel)
        Me.TabPageMain.Location = New System.Drawing.Point(4, 22)
        Me.TabPageMain.Name = "TabPageMain"
        Me.TabPageMain.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageMain.Size = New System.Drawing.Size(923, 230)
        Me.TabPageMain.TabIndex = 0
        Me.TabPageMain.Text = "Details"
        Me.TabPageMain.UseVisualStyleBackColor = True
        '
        'ThrowGiveLabel
        '
        Me.ThrowGiveLabel.AutoSize = True
        Me.ThrowGiveLabel.Location = New System.Drawing.Point(222, 132)
        Me.ThrowGiveLabel.Name = "ThrowGiveLabel"
        Me.ThrowGiveLabel.Size = New System.Drawing.Size(81, 13)
        Me.ThrowGiveLabel.TabIndex = 215
        Me.ThrowGiveLabel.Text = "Frei zur Abgabe"
        '
        'ThrowThrownLabel
        '
        Me.ThrowThrownLabel.AutoSize = True
        Me.ThrowThrownLabel.Location = New System.Drawing.Point(124, 132)
        Me.ThrowThrownLabel.Name = "ThrowThrownLabel"
        Me.ThrowThrownLabel.Size = New System.Drawing.Size(64, 13)
        Me.ThrowThrownLabel.TabIndex = 214
        Me.ThrowThrownLabel.Text = "Aufgezogen"
        '
        'ThrowCoveredLabel
        '
        Me.ThrowCoveredLabel.AutoSize = True
        Me.ThrowCoveredLabel.Location = New System.Drawing.Point(32, 132)
        Me.ThrowCoveredLabel.Name = "ThrowCoveredLabel"
        Me.ThrowCoveredLabel.Size = New System.Drawing.Size(53, 13)
        Me.ThrowCoveredLabel.TabIndex = 213
        Me.ThrowCoveredLabel.Text = "Geworfen"
        '
        'PictureBox9
        '
        Me.PictureBox9.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox9.ContextMenuStrip = Me.ContextMenuPictures1
        Me.PictureBox9.Image = My.Resources.Resources.icons8_exit_32
        Me.PictureBox9.Location = New System.Drawing.Point(199, 127)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox9.TabIndex = 212
        Me.PictureBox9.TabStop = False
        '
        'ContextMenuPictures1
        '
        Me.ContextMenuPictures1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ItemPictureSetMainBenutzenToolStripMenuItem1, Me.ItemPictureDeleteToolStripMenuItem1})
        Me.ContextMenuPictures1.Name = "ContextMenuPictures"
        Me.ContextMenuPictures1.Size = New System.Drawing.Size(199, 48)
        '
        'ItemPictureSetMainBenutzenToolStripMenuItem1
        '
        Me.ItemPictureSetMainBenutzenToolStripMenuItem1.Name = "ItemPictureSetMainBenutzenToolStripMenuItem1"
        Me.ItemPictureSetMainBenutzenToolStripMenuItem1.Size = New System.Drawing.Size(198, 22)
        Me.ItemPictureSetMainBenutzenToolStripMenuItem1.Text = "Als Hauptbild benutzen"
        '
        'ItemPictureDeleteToolStripMenuItem1
        '
        Me.ItemPictureDeleteToolStripMenuItem1.Name = "ItemPictureDeleteToolStripMenuItem1"
        Me.ItemPictureDeleteToolStripMenuItem1.Size = New System.Drawing.Size(198, 22)
        Me.ItemPictureDeleteToolStripMenuItem1.Text = "Entfernen.."
        '
        'PictureBox8
        '
        Me.PictureBox8.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox8.ContextMenuStrip = Me.ContextMenuPictures1
        Me.PictureBox8.Image = My.Resources.Resources.Stork_With_Bundle_64
        Me.PictureBox8.Location = New System.Drawing.Point(101, 127)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox8.TabIndex = 211
        Me.PictureBox8.TabStop = False
        '
        'PictureBox7
        '
        Me.PictureBox7.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox7.ContextMenuStrip = Me.ContextMenuPictures1
        Me.PictureBox7.Image = My.Resources.Resources.Dog_Covered_64
        Me.PictureBox7.Location = New System.Drawing.Point(9, 127)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox7.TabIndex = 210
        Me.PictureBox7.TabStop = False
        '
        'ControlStatusLabel
        '
        Me.ControlStatusLabel.AutoSize = True
        Me.ControlStatusLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ControlStatusLabel.Location = New System.Drawing.Point(6, 175)
        Me.ControlStatusLabel.Name = "ControlStatusLabel"
        Me.ControlStatusLabel.Size = New System.Drawing.Size(43, 13)
        Me.ControlStatusLabel.TabIndex = 205
        Me.ControlStatusLabel.Text = "Status"
        '
        'ControlDateLabel
        '
        Me.ControlDateLabel.AutoSize = True
        Me.ControlDateLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ControlDateLabel.Location = New System.Drawing.Point(6, 160)
        Me.ControlDateLabel.Name = "ControlDateLabel"
        Me.ControlDateLabel.Size = New System.Drawing.Size(84, 13)
        Me.ControlDateLabel.TabIndex = 204
        Me.ControlDateLabel.Text = "Kontrolldatum"
        '
        'FemaledogLabel
        '
        Me.FemaledogLabel.AutoSize = True
        Me.FemaledogLabel.Location = New System.Drawing.Point(6, 102)
        Me.FemaledogLabel.Name = "FemaledogLabel"
        Me.FemaledogLabel.Size = New System.Drawing.Size(59, 13)
        Me.FemaledogLabel.TabIndex = 203
        Me.FemaledogLabel.TabStop = True
        Me.FemaledogLabel.Text = "Femaledog"
        '
        'MaledogLabel
        '
        Me.MaledogLabel.AutoSize = True
        Me.MaledogLabel.Location = New System.Drawing.Point(6, 83)
        Me.MaledogLabel.Name = "MaledogLabel"
        Me.MaledogLabel.Size = New System.Drawing.Size(48, 13)
        Me.MaledogLabel.TabIndex = 202
        Me.MaledogLabel.TabStop = True
        Me.MaledogLabel.Text = "Maledog"
        '
        'AddCommentButton
        '
        Me.AddCommentButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AddCommentButton.Image = My.Resources.Resources.Comments_16
        Me.AddCommentButton.Location = New System.Drawing.Point(890, 5)
        Me.AddCommentButton.Name = "AddCommentButton"
        Me.AddCommentButton.Size = New System.Drawing.Size(27, 23)
        Me.AddCommentButton.TabIndex = 197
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
        Me.CommentsDataGridView.Location = New System.Drawing.Point(590, 30)
        Me.CommentsDataGridView.MultiSelect = False
        Me.CommentsDataGridView.Name = "CommentsDataGridView"
        Me.CommentsDataGridView.ReadOnly = True
        Me.CommentsDataGridView.RowHeadersVisible = False
        Me.CommentsDataGridView.RowTemplate.Height = 24
        Me.CommentsDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.CommentsDataGridView.Size = New System.Drawing.Size(327, 167)
        Me.CommentsDataGridView.TabIndex = 196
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
        'BreedControlTypeLabel
        '
        Me.BreedControlTypeLabel.AutoSize = True
        Me.BreedControlTypeLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BreedControlTypeLabel.Location = New System.Drawing.Point(6, 3)
        Me.BreedControlTypeLabel.Name = "BreedControlTypeLabel"
        Me.BreedControlTypeLabel.Size = New System.Drawing.Size(57, 13)
        Me.BreedControlTypeLabel.TabIndex = 195
        Me.BreedControlTypeLabel.Text = "Kontrolle"
        '
        'ItemIDLabel
        '
        Me.ItemIDLabel.AutoSize = True
        Me.ItemIDLabel.Location = New System.Drawing.Point(6, 211)
        Me.ItemIDLabel.Name = "ItemIDLabel"
        Me.ItemIDLabel.Size = New System.Drawing.Size(34, 13)
        Me.ItemIDLabel.TabIndex = 193
        Me.ItemIDLabel.Text = "GUID"
        '
        'KennelAdressLabel
        '
        Me.KennelAdressLabel.AutoSize = True
        Me.KennelAdressLabel.Location = New System.Drawing.Point(6, 42)
        Me.KennelAdressLabel.Name = "KennelAdressLabel"
        Me.KennelAdressLabel.Size = New System.Drawing.Size(45, 13)
        Me.KennelAdressLabel.TabIndex = 22
        Me.KennelAdressLabel.Text = "Adresse"
        '
        'ThrowLabel
        '
        Me.ThrowLabel.AutoSize = True
        Me.ThrowLabel.Location = New System.Drawing.Point(6, 66)
        Me.ThrowLabel.Name = "ThrowLabel"
        Me.ThrowLabel.Size = New System.Drawing.Size(30, 13)
        Me.ThrowLabel.TabIndex = 17
        Me.ThrowLabel.Text = "Wurf"
        '
        'KennelLabel
        '
        Me.KennelLabel.AutoSize = True
        Me.KennelLabel.Location = New System.Drawing.Point(6, 27)
        Me.KennelLabel.Name = "KennelLabel"
        Me.KennelLabel.Size = New System.Drawing.Size(61, 13)
        Me.KennelLabel.TabIndex = 16
        Me.KennelLabel.Text = "Zuchtstätte"
        '
        'TabPageInspectors
        '
        Me.TabPageInspectors.Controls.Add(Me.InspectorsDataGridView)
        Me.TabPageInspectors.Location = New System.Drawing.Point(4, 22)
        Me.TabPageInspectors.Name = "TabPageInspectors"
        Me.TabPageInspectors.Size = New System.Drawing.Size(923, 230)
        Me.TabPageInspectors.TabIndex = 7
        Me.TabPageInspectors.Text = "Kontrolleure"
        Me.TabPageInspectors.UseVisualStyleBackColor = True
        '
        'InspectorsDataGridView
        '
        Me.InspectorsDataGridView.AllowDrop = True
        Me.InspectorsDataGridView.AllowUserToAddRows = False
        Me.InspectorsDataGridView.AllowUserToDeleteRows = False
        Me.InspectorsDataGridView.AllowUserToOrderColumns = True
        Me.InspectorsDataGridView.AllowUserToResizeRows = False
        Me.InspectorsDataGridView.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.InspectorsDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.InspectorsDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7})
        Me.InspectorsDataGridView.ContextMenuStrip = Me.ContextMenuInspectors
        Me.InspectorsDataGridView.EnableHeadersVisualStyles = False
        Me.InspectorsDataGridView.Location = New System.Drawing.Point(4, 5)
        Me.InspectorsDataGridView.MultiSelect = False
        Me.InspectorsDataGridView.Name = "InspectorsDataGridView"
        Me.InspectorsDataGridView.ReadOnly = True
        Me.InspectorsDataGridView.RowHeadersVisible = False
        Me.InspectorsDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.InspectorsDataGridView.Size = New System.Drawing.Size(915, 221)
        Me.InspectorsDataGridView.TabIndex = 22
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Visible = False
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn7.HeaderText = "Personen"
        Me.DataGridViewTextBoxColumn7.MinimumWidth = 70
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        '
        'ContextMenuInspectors
        '
        Me.ContextMenuInspectors.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InspectorsAddToolStripMenuItem, Me.InspectorsDeleteToolStripMenuItem})
        Me.ContextMenuInspectors.Name = "ContextMenuInspectors"
        Me.ContextMenuInspectors.Size = New System.Drawing.Size(137, 48)
        '
        'InspectorsAddToolStripMenuItem
        '
        Me.InspectorsAddToolStripMenuItem.Image = My.Resources.Resources.icons8_plus_16
        Me.InspectorsAddToolStripMenuItem.Name = "InspectorsAddToolStripMenuItem"
        Me.InspectorsAddToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.InspectorsAddToolStripMenuItem.Text = "Hinzufügen"
        '
        'InspectorsDeleteToolStripMenuItem
        '
        Me.InspectorsDeleteToolStripMenuItem.Image = My.Resources.Resources.Delete_16
        Me.InspectorsDeleteToolStripMenuItem.Name = "InspectorsDeleteToolStripMenuItem"
        Me.InspectorsDeleteToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.InspectorsDeleteToolStripMenuItem.Text = "Entfernen"
        '
        'TabPageDescription
        '
        Me.TabPageDescription.Controls.Add(Me.DescriptionTextBox)
        Me.TabPageDescription.Location = New System.Drawing.Point(4, 22)
        Me.TabPageDescription.Name = "TabPageDescription"
        Me.TabPageDescription.Size = New System.Drawing.Size(923, 230)
        Me.TabPageDescription.TabIndex = 6
        Me.TabPageDescription.Text = "Bericht"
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
        Me.DescriptionTextBox.Size = New System.Drawing.Size(899, 231)
        Me.DescriptionTextBox.TabIndex = 2
        '
        'TabPageImages
        '
        Me.TabPageImages.AutoScroll = True
        Me.TabPageImages.Controls.Add(Me.HScrollBarPictures)
        Me.TabPageImages.Controls.Add(Me.PictureTableLayoutPanel)
        Me.TabPageImages.Location = New System.Drawing.Point(4, 22)
        Me.TabPageImages.Name = "TabPageImages"
        Me.TabPageImages.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageImages.Size = New System.Drawing.Size(923, 230)
        Me.TabPageImages.TabIndex = 2
        Me.TabPageImages.Text = "Bilder"
        Me.TabPageImages.UseVisualStyleBackColor = True
        '
        'HScrollBarPictures
        '
        Me.HScrollBarPictures.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HScrollBarPictures.LargeChange = 1
        Me.HScrollBarPictures.Location = New System.Drawing.Point(8, 211)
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
        Me.PictureTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.PictureTableLayoutPanel.Size = New System.Drawing.Size(902, 202)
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
        Me.AddNewPictureBox.TabIndex = 85
        Me.AddNewPictureBox.TabStop = False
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
        Me.ContextMenuPictures6.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ItemPictureSetMainBenutzenToolStripMenuItem6, Me.ItemPictureDeleteToolStripMenuItem6})
        Me.ContextMenuPictures6.Name = "ContextMenuPictures"
        Me.ContextMenuPictures6.Size = New System.Drawing.Size(199, 48)
        '
        'ItemPictureSetMainBenutzenToolStripMenuItem6
        '
        Me.ItemPictureSetMainBenutzenToolStripMenuItem6.Name = "ItemPictureSetMainBenutzenToolStripMenuItem6"
        Me.ItemPictureSetMainBenutzenToolStripMenuItem6.Size = New System.Drawing.Size(198, 22)
        Me.ItemPictureSetMainBenutzenToolStripMenuItem6.Text = "Als Hauptbild benutzen"
        '
        'ItemPictureDeleteToolStripMenuItem6
        '
        Me.ItemPictureDeleteToolStripMenuItem6.Name = "ItemPictureDeleteToolStripMenuItem6"
        Me.ItemPictureDeleteToolStripMenuItem6.Size = New System.Drawing.Size(198, 22)
        Me.ItemPictureDeleteToolStripMenuItem6.Text = "Entfernen.."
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
        Me.ContextMenuPictures5.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ContextMenuPictures5.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ItemPictureSetMainBenutzenToolStripMenuItem5, Me.ItemPictureDeleteToolStripMenuItem5})
        Me.ContextMenuPictures5.Name = "ContextMenuPictures"
        Me.ContextMenuPictures5.Size = New System.Drawing.Size(199, 48)
        '
        'ItemPictureSetMainBenutzenToolStripMenuItem5
        '
        Me.ItemPictureSetMainBenutzenToolStripMenuItem5.Name = "ItemPictureSetMainBenutzenToolStripMenuItem5"
        Me.ItemPictureSetMainBenutzenToolStripMenuItem5.Size = New System.Drawing.Size(198, 22)
        Me.ItemPictureSetMainBenutzenToolStripMenuItem5.Text = "Als Hauptbild benutzen"
        '
        'ItemPictureDeleteToolStripMenuItem5
        '
        Me.ItemPictureDeleteToolStripMenuItem5.Name = "ItemPictureDeleteToolStripMenuItem5"
        Me.ItemPictureDeleteToolStripMenuItem5.Size = New System.Drawing.Size(198, 22)
        Me.ItemPictureDeleteToolStripMenuItem5.Text = "Entfernen.."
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
        Me.ContextMenuPictures4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ItemPictureSetMainBenutzenToolStripMenuItem4, Me.ItemPictureDeleteToolStripMenuItem4})
        Me.ContextMenuPictures4.Name = "ContextMenuPictures"
        Me.ContextMenuPictures4.Size = New System.Drawing.Size(199, 48)
        '
        'ItemPictureSetMainBenutzenToolStripMenuItem4
        '
        Me.ItemPictureSetMainBenutzenToolStripMenuItem4.Name = "ItemPictureSetMainBenutzenToolStripMenuItem4"
        Me.ItemPictureSetMainBenutzenToolStripMenuItem4.Size = New System.Drawing.Size(198, 22)
        Me.ItemPictureSetMainBenutzenToolStripMenuItem4.Text = "Als Hauptbild benutzen"
        '
        'ItemPictureDeleteToolStripMenuItem4
        '
        Me.ItemPictureDeleteToolStripMenuItem4.Name = "ItemPictureDeleteToolStripMenuItem4"
        Me.ItemPictureDeleteToolStripMenuItem4.Size = New System.Drawing.Size(198, 22)
        Me.ItemPictureDeleteToolStripMenuItem4.Text = "Entfernen.."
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
        Me.ContextMenuPictures2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ItemPictureSetMainBenutzenToolStripMenuItem2, Me.ItemPictureDeleteToolStripMenuItem2})
        Me.ContextMenuPictures2.Name = "ContextMenuPictures"
        Me.ContextMenuPictures2.Size = New System.Drawing.Size(199, 48)
        '
        'ItemPictureSetMainBenutzenToolStripMenuItem2
        '
        Me.ItemPictureSetMainBenutzenToolStripMenuItem2.Name = "ItemPictureSetMainBenutzenToolStripMenuItem2"
        Me.ItemPictureSetMainBenutzenToolStripMenuItem2.Size = New System.Drawing.Size(198, 22)
        Me.ItemPictureSetMainBenutzenToolStripMenuItem2.Text = "Als Hauptbild benutzen"
        '
        'ItemPictureDeleteToolStripMenuItem2
        '
        Me.ItemPictureDeleteToolStripMenuItem2.Name = "ItemPictureDeleteToolStripMenuItem2"
        Me.ItemPictureDeleteToolStripMenuItem2.Size = New System.Drawing.Size(198, 22)
        Me.ItemPictureDeleteToolStripMenuItem2.Text = "Entfernen.."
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
        Me.ContextMenuPictures3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ItemPictureSetMainBenutzenToolStripMenuItem3, Me.ItemPictureDeleteToolStripMenuItem3})
        Me.ContextMenuPictures3.Name = "ContextMenuPictures"
        Me.ContextMenuPictures3.Size = New System.Drawing.Size(199, 48)
        '
        'ItemPictureSetMainBenutzenToolStripMenuItem3
        '
        Me.ItemPictureSetMainBenutzenToolStripMenuItem3.Name = "ItemPictureSetMainBenutzenToolStripMenuItem3"
        Me.ItemPictureSetMainBenutzenToolStripMenuItem3.Size = New System.Drawing.Size(198, 22)
        Me.ItemPictureSetMainBenutzenToolStripMenuItem3.Text = "Als Hauptbild benutzen"
        '
        'ItemPictureDeleteToolStripMenuItem3
        '
        Me.ItemPictureDeleteToolStripMenuItem3.Name = "ItemPictureDeleteToolStripMenuItem3"
        Me.ItemPictureDeleteToolStripMenuItem3.Size = New System.Drawing.Size(198, 22)
        Me.ItemPictureDeleteToolStripMenuItem3.Text = "Entfernen.."
        '
        'TabPageDocs
        '
        Me.TabPageDocs.Controls.Add(Me.DataGridViewDocuments)
        Me.TabPageDocs.Location = New System.Drawing.Point(4, 22)
        Me.TabPageDocs.Name = "TabPageDocs"
        Me.TabPageDocs.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageDocs.Size = New System.Drawing.Size(923, 230)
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
        Me.DataGridViewDocuments.Size = New System.Drawing.Size(915, 221)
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
        Me.TabPageNotes.Size = New System.Drawing.Size(923, 230)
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
        Me.NotesTextbox.Size = New System.Drawing.Size(911, 222)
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
        Me.SplitContainer1.SplitterDistance = 339
        Me.SplitContainer1.TabIndex = 26
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AdressAddToolStripButton, Me.ToolStripSeparator3, Me.LastChangeToolStripButton, Me.ByDateToolStripButton, Me.ToolStripSeparator5, Me.ShowYearLastToolStripButton, Me.ShowYearToolStripButton, Me.ShowYearNextToolStripButton, Me.ToolStripSeparator1, Me.SearchToolStripLabel, Me.SearchTextToolStripTextBox, Me.SearchToolStripButton, Me.SearchClearToolStripButton, Me.ToolStripSeparator2, Me.CountToolStripLabel, Me.AdressEditToolStripButton, Me.ToolStripButton1, Me.ToolStripSeparator6, Me.Export2CSVToolStripButton})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(938, 25)
        Me.ToolStrip1.TabIndex = 27
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'AdressAddToolStripButton
        '
        Me.AdressAddToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.AdressAddToolStripButton.Image = My.Resources.Resources.icons8_plus_16
        Me.AdressAddToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.AdressAddToolStripButton.Name = "AdressAddToolStripButton"
        Me.AdressAddToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.AdressAddToolStripButton.Text = "Neuer Eintrag"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'LastChangeToolStripButton
        '
        Me.LastChangeToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.LastChangeToolStripButton.Image = My.Resources.Resources.Past_16
        Me.LastChangeToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.LastChangeToolStripButton.Name = "LastChangeToolStripButton"
        Me.LastChangeToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.LastChangeToolStripButton.Text = "Letzte Änderungen"
        '
        'ByDateToolStripButton
        '
        Me.ByDateToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ByDateToolStripButton.Image = My.Resources.Resources.Calendar_16
        Me.ByDateToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ByDateToolStripButton.Name = "ByDateToolStripButton"
        Me.ByDateToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.ByDateToolStripButton.Text = "Nach Kalender"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'ShowYearLastToolStripButton
        '
        Me.ShowYearLastToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ShowYearLastToolStripButton.Image = My.Resources.Resources.icons8_back_arrow_16
        Me.ShowYearLastToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ShowYearLastToolStripButton.Name = "ShowYearLastToolStripButton"
        Me.ShowYearLastToolStripButton.Size = New System.Drawing.Size(23, 22)
        '
        'ShowYearToolStripButton
        '
        Me.ShowYearToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ShowYearToolStripButton.Image = CType(resources.GetObject("ShowYearToolStripButton.Image"), System.Drawing.Image)
        Me.ShowYearToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ShowYearToolStripButton.Name = "ShowYearToolStripButton"
        Me.ShowYearToolStripButton.Size = New System.Drawing.Size(32, 22)
        Me.ShowYearToolStripButton.Text = "Jahr"
        '
        'ShowYearNextToolStripButton
        '
        Me.ShowYearNextToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ShowYearNextToolStripButton.Image = My.Resources.Resources.icons8_forward_button_16
        Me.ShowYearNextToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ShowYearNextToolStripButton.Name = "ShowYearNextToolStripButton"
        Me.ShowYearNextToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.ShowYearNextToolStripButton.Text = "ToolStripButton4"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'SearchToolStripLabel
        '
        Me.SearchToolStripLabel.Name = "SearchToolStripLabel"
        Me.SearchToolStripLabel.Size = New System.Drawing.Size(75, 22)
        Me.SearchToolStripLabel.Text = "Suchen nach"
        '
        'SearchTextToolStripTextBox
        '
        Me.SearchTextToolStripTextBox.BackColor = System.Drawing.SystemColors.Info
        Me.SearchTextToolStripTextBox.Name = "SearchTextToolStripTextBox"
        Me.SearchTextToolStripTextBox.Size = New System.Drawing.Size(150, 25)
        Me.SearchTextToolStripTextBox.ToolTipText = "Suchtext eingeben"
        '
        'SearchToolStripButton
        '
        Me.SearchToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SearchToolStripButton.Image = My.Resources.Resources.Filter_16
        Me.SearchToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SearchToolStripButton.Name = "SearchToolStripButton"
        Me.SearchToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.SearchToolStripButton.Text = "Suche starten"
        '
        'SearchClearToolStripButton
        '
        Me.SearchClearToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SearchClearToolStripButton.Image = My.Resources.Resources.Clear_Filters_16
        Me.SearchClearToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SearchClearToolStripButton.Name = "SearchClearToolStripButton"
        Me.SearchClearToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.SearchClearToolStripButton.Text = "ToolStripButton4"
        Me.SearchClearToolStripButton.ToolTipText = "Alle zeigen"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'CountToolStripLabel
        '
        Me.CountToolStripLabel.Name = "CountToolStripLabel"
        Me.CountToolStripLabel.Size = New System.Drawing.Size(59, 22)
        Me.CountToolStripLabel.Text = "0 Einträge"
        Me.CountToolStripLabel.ToolTipText = "Anzahl Gruppen"
        '
        'AdressEditToolStripButton
        '
        Me.AdressEditToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.AdressEditToolStripButton.Image = My.Resources.Resources.Edit_16
        Me.AdressEditToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.AdressEditToolStripButton.Name = "AdressEditToolStripButton"
        Me.AdressEditToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.AdressEditToolStripButton.Text = "Eintrag Bearbeiten"
        Me.AdressEditToolStripButton.ToolTipText = "Bearbeiten"
        Me.AdressEditToolStripButton.Visible = False
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = My.Resources.Resources.Delete_16
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton1.Text = "DeleteToolStripButton"
        Me.ToolStripButton1.Visible = False
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 25)
        '
        'Export2CSVToolStripButton
        '
        Me.Export2CSVToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Export2CSVToolStripButton.Image = My.Resources.Resources.csv_16
        Me.Export2CSVToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Export2CSVToolStripButton.Name = "Export2CSVToolStripButton"
        Me.Export2CSVToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.Export2CSVToolStripButton.Text = "Export CSV"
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
        'MainPanel
        '
        Me.MainPanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MainPanel.BackColor = System.Drawing.Color.Gray
        Me.MainPanel.Controls.Add(Me.StatusInfoLabel)
        Me.MainPanel.Location = New System.Drawing.Point(590, 203)
        Me.MainPanel.Name = "MainPanel"
        Me.MainPanel.Size = New System.Drawing.Size(327, 24)
        Me.MainPanel.TabIndex = 216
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
        'frmBreedControls
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(938, 641)
        Me.ControlBox = False
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "frmBreedControls"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Kontrollen"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuConrols.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPageMain.ResumeLayout(False)
        Me.TabPageMain.PerformLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuPictures1.ResumeLayout(False)
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CommentsDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageInspectors.ResumeLayout(False)
        CType(Me.InspectorsDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuInspectors.ResumeLayout(False)
        Me.TabPageDescription.ResumeLayout(False)
        Me.TabPageDescription.PerformLayout()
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
        Me.MainPanel.ResumeLayout(False)
        Me.MainPanel.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
