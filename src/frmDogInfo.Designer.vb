Partial Class frmDogInfo
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.MainPanel = New System.Windows.Forms.Panel()
        Me.StatusInfoLabel = New System.Windows.Forms.Label()
        Me.lblID = New System.Windows.Forms.Label()
        Me.DognameLabel = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.StuddogIdentifiers = New System.Windows.Forms.TabPage()
        Me.StudbooksIDGridView = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Land = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPageDescription = New System.Windows.Forms.TabPage()
        Me.DescriptionTextBox = New System.Windows.Forms.TextBox()
        Me.TabPagePedegree = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.FMMotherLabel = New System.Windows.Forms.LinkLabel()
        Me.FMFatherLabel = New System.Windows.Forms.LinkLabel()
        Me.FFatherPictureBox = New System.Windows.Forms.PictureBox()
        Me.FMotherPictureBox = New System.Windows.Forms.PictureBox()
        Me.FFatherLabel = New System.Windows.Forms.LinkLabel()
        Me.FMotherLabel = New System.Windows.Forms.LinkLabel()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.FFMotherLabel = New System.Windows.Forms.LinkLabel()
        Me.FFFatherLabel = New System.Windows.Forms.LinkLabel()
        Me.FatherPictureBox = New System.Windows.Forms.PictureBox()
        Me.MotherPictureBox = New System.Windows.Forms.PictureBox()
        Me.FatherLabel = New System.Windows.Forms.LinkLabel()
        Me.MotherLabel = New System.Windows.Forms.LinkLabel()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.MFatherPictureBox = New System.Windows.Forms.PictureBox()
        Me.MMotherPictureBox = New System.Windows.Forms.PictureBox()
        Me.MFatherLabel = New System.Windows.Forms.LinkLabel()
        Me.MMotherLabel = New System.Windows.Forms.LinkLabel()
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel()
        Me.MFMotherLabel = New System.Windows.Forms.LinkLabel()
        Me.MFFatherLabel = New System.Windows.Forms.LinkLabel()
        Me.TableLayoutPanel8 = New System.Windows.Forms.TableLayoutPanel()
        Me.MMMotherLabel = New System.Windows.Forms.LinkLabel()
        Me.MMFatherLabel = New System.Windows.Forms.LinkLabel()
        Me.TabPageOwners = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.HolderDataGridView = New System.Windows.Forms.DataGridView()
        Me.holder_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.holder_name = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.holder_from = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.holder_until = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.holder_notes = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OwnerDataGridView = New System.Windows.Forms.DataGridView()
        Me.ownder_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.owner_name = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.owner_date_from = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.owner_date_until = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ownder_notes = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPageProperties = New System.Windows.Forms.TabPage()
        Me.DataGridViewDogProperties = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPageHealth = New System.Windows.Forms.TabPage()
        Me.DataGridViewDogHealth = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPageThrows = New System.Windows.Forms.TabPage()
        Me.ThrowsDataGridView = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewImageColumn1 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.Zuchtstätte = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Datum = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Welpen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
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
        Me.TabPagePictures = New System.Windows.Forms.TabPage()
        Me.HScrollBarPictures = New System.Windows.Forms.HScrollBar()
        Me.DogPictureTableLayoutPanel = New System.Windows.Forms.TableLayoutPanel()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.TabPageDocuments = New System.Windows.Forms.TabPage()
        Me.DataGridViewDocuments = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPageRemarks = New System.Windows.Forms.TabPage()
        Me.txtNotes = New System.Windows.Forms.TextBox()
        Me.NicknameLabel = New System.Windows.Forms.Label()
        Me.DOBLabel = New System.Windows.Forms.Label()
        Me.GenderLabel = New System.Windows.Forms.Label()
        Me.KennungLabel = New System.Windows.Forms.Label()
        Me.ChipLabel = New System.Windows.Forms.Label()
        Me.WebLinkLabel = New System.Windows.Forms.LinkLabel()
        Me.BreederLabel = New System.Windows.Forms.Label()
        Me.SourceTitleLabel = New System.Windows.Forms.Label()
        Me.SourceLabel = New System.Windows.Forms.Label()
        Me.SourceLinkLabel = New System.Windows.Forms.LinkLabel()
        Me.DogID2Label = New System.Windows.Forms.Label()
        Me.DogID = New System.Windows.Forms.Label()
        Me.EditButton = New System.Windows.Forms.Button()
        Me.PictureBoxMain = New System.Windows.Forms.PictureBox()
        Me.PedigreeShowButton = New System.Windows.Forms.Button()
        Me.MainPanel.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.StuddogIdentifiers.SuspendLayout()
        CType(Me.StudbooksIDGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageDescription.SuspendLayout()
        Me.TabPagePedegree.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        CType(Me.FFatherPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FMotherPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel5.SuspendLayout()
        CType(Me.FatherPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MotherPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel3.SuspendLayout()
        CType(Me.MFatherPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MMotherPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel7.SuspendLayout()
        Me.TableLayoutPanel8.SuspendLayout()
        Me.TabPageOwners.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.HolderDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OwnerDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageProperties.SuspendLayout()
        CType(Me.DataGridViewDogProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageHealth.SuspendLayout()
        CType(Me.DataGridViewDogHealth, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageThrows.SuspendLayout()
        CType(Me.ThrowsDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageLitters.SuspendLayout()
        CType(Me.DataGridViewLitters, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPagePictures.SuspendLayout()
        Me.DogPictureTableLayoutPanel.SuspendLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageDocuments.SuspendLayout()
        CType(Me.DataGridViewDocuments, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageRemarks.SuspendLayout()
        CType(Me.PictureBoxMain, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.MainPanel.Size = New System.Drawing.Size(708, 24)
        Me.MainPanel.TabIndex = 196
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
        Me.lblID.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblID.Location = New System.Drawing.Point(644, 3)
        Me.lblID.Name = "lblID"
        Me.lblID.Size = New System.Drawing.Size(52, 15)
        Me.lblID.TabIndex = 152
        Me.lblID.Text = "lblID"
        Me.lblID.Visible = False
        '
        'DognameLabel
        '
        Me.DognameLabel.AutoSize = True
        Me.DognameLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DognameLabel.Location = New System.Drawing.Point(249, 30)
        Me.DognameLabel.Name = "DognameLabel"
        Me.DognameLabel.Size = New System.Drawing.Size(130, 20)
        Me.DognameLabel.TabIndex = 197
        Me.DognameLabel.Text = "DognameLabel"
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.StuddogIdentifiers)
        Me.TabControl1.Controls.Add(Me.TabPageDescription)
        Me.TabControl1.Controls.Add(Me.TabPagePedegree)
        Me.TabControl1.Controls.Add(Me.TabPageOwners)
        Me.TabControl1.Controls.Add(Me.TabPageProperties)
        Me.TabControl1.Controls.Add(Me.TabPageHealth)
        Me.TabControl1.Controls.Add(Me.TabPageThrows)
        Me.TabControl1.Controls.Add(Me.TabPageLitters)
        Me.TabControl1.Controls.Add(Me.TabPagePictures)
        Me.TabControl1.Controls.Add(Me.TabPageDocuments)
        Me.TabControl1.Controls.Add(Me.TabPageRemarks)
        Me.TabControl1.Location = New System.Drawing.Point(12, 269)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(684, 308)
        Me.TabControl1.TabIndex = 203
        '
        'StuddogIdentifiers
        '
        Me.StuddogIdentifiers.Controls.Add(Me.StudbooksIDGridView)
        Me.StuddogIdentifiers.Location = New System.Drawing.Point(4, 22)
        Me.StuddogIdentifiers.Name = "StuddogIdentifiers"
        Me.StuddogIdentifiers.Padding = New System.Windows.Forms.Padding(3)
        Me.StuddogIdentifiers.Size = New System.Drawing.Size(676, 282)
        Me.StuddogIdentifiers.TabIndex = 12
        Me.StuddogIdentifiers.Text = "Zuchtbuch-Kennungen"
        Me.StuddogIdentifiers.UseVisualStyleBackColor = True
        '
        'StudbooksIDGridView
        '
        Me.StudbooksIDGridView.AllowUserToAddRows = False
        Me.StudbooksIDGridView.AllowUserToDeleteRows = False
        Me.StudbooksIDGridView.AllowUserToOrderColumns = True
        Me.StudbooksIDGridView.AllowUserToResizeRows = False
        Me.StudbooksIDGridView.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StudbooksIDGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.StudbooksIDGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn27, Me.Land, Me.DataGridViewTextBoxColumn28, Me.DataGridViewTextBoxColumn29})
        Me.StudbooksIDGridView.EnableHeadersVisualStyles = False
        Me.StudbooksIDGridView.Location = New System.Drawing.Point(6, 6)
        Me.StudbooksIDGridView.MultiSelect = False
        Me.StudbooksIDGridView.Name = "StudbooksIDGridView"
        Me.StudbooksIDGridView.ReadOnly = True
        Me.StudbooksIDGridView.RowHeadersVisible = False
        Me.StudbooksIDGridView.RowTemplate.Height = 24
        Me.StudbooksIDGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.StudbooksIDGridView.Size = New System.Drawing.Size(665, 270)
        Me.StudbooksIDGridView.TabIndex = 0
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.DataGridViewTextBoxColumn27.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.ReadOnly = True
        Me.DataGridViewTextBoxColumn27.Visible = False
        '
        'Land
        '
        Me.Land.HeaderText = "Land"
        Me.Land.Name = "Land"
        Me.Land.ReadOnly = True
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn28.HeaderText = "Kennung"
        Me.DataGridViewTextBoxColumn28.MaxInputLength = 250
        Me.DataGridViewTextBoxColumn28.MinimumWidth = 100
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.ReadOnly = True
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.HeaderText = "gültig ab"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.ReadOnly = True
        Me.DataGridViewTextBoxColumn29.Width = 80
        '
        'TabPageDescription
        '
        Me.TabPageDescription.Controls.Add(Me.DescriptionTextBox)
        Me.TabPageDescription.Location = New System.Drawing.Point(4, 22)
        Me.TabPageDescription.Name = "TabPageDescription"
        Me.TabPageDescription.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageDescription.Size = New System.Drawing.Size(676, 282)
        Me.TabPageDescription.TabIndex = 8
        Me.TabPageDescription.Text = "Beschreibung"
        Me.TabPageDescription.UseVisualStyleBackColor = True
        '
        'DescriptionTextBox
        '
        Me.DescriptionTextBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DescriptionTextBox.Location = New System.Drawing.Point(6, 6)
        Me.DescriptionTextBox.Multiline = True
        Me.DescriptionTextBox.Name = "DescriptionTextBox"
        Me.DescriptionTextBox.ReadOnly = True
        Me.DescriptionTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DescriptionTextBox.Size = New System.Drawing.Size(665, 270)
        Me.DescriptionTextBox.TabIndex = 1
        '
        'TabPagePedegree
        '
        Me.TabPagePedegree.Controls.Add(Me.TableLayoutPanel2)
        Me.TabPagePedegree.Location = New System.Drawing.Point(4, 22)
        Me.TabPagePedegree.Name = "TabPagePedegree"
        Me.TabPagePedegree.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPagePedegree.Size = New System.Drawing.Size(676, 282)
        Me.TabPagePedegree.TabIndex = 7
        Me.TabPagePedegree.Text = "Ahnen"
        Me.TabPagePedegree.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel2.ColumnCount = 3
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel2.Controls.Add(Me.TableLayoutPanel4, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.FatherPictureBox, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.MotherPictureBox, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.FatherLabel, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.MotherLabel, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.TableLayoutPanel3, 2, 1)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 3)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(924, 251)
        Me.TableLayoutPanel2.TabIndex = 1
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel4.ColumnCount = 3
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.Controls.Add(Me.TableLayoutPanel6, 2, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.FFatherPictureBox, 1, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.FMotherPictureBox, 1, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.FFatherLabel, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.FMotherLabel, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.TableLayoutPanel5, 2, 0)
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(253, 3)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 2
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(763, 119)
        Me.TableLayoutPanel4.TabIndex = 79
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.ColumnCount = 2
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.Controls.Add(Me.FMMotherLabel, 0, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.FMFatherLabel, 0, 0)
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(253, 62)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 2
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(399, 53)
        Me.TableLayoutPanel6.TabIndex = 83
        '
        'FMMotherLabel
        '
        Me.FMMotherLabel.AutoSize = True
        Me.FMMotherLabel.Location = New System.Drawing.Point(3, 26)
        Me.FMMotherLabel.Name = "FMMotherLabel"
        Me.FMMotherLabel.Size = New System.Drawing.Size(81, 13)
        Me.FMMotherLabel.TabIndex = 82
        Me.FMMotherLabel.TabStop = True
        Me.FMMotherLabel.Text = "FMMotherLabel"
        '
        'FMFatherLabel
        '
        Me.FMFatherLabel.AutoSize = True
        Me.FMFatherLabel.Location = New System.Drawing.Point(3, 0)
        Me.FMFatherLabel.Name = "FMFatherLabel"
        Me.FMFatherLabel.Size = New System.Drawing.Size(78, 13)
        Me.FMFatherLabel.TabIndex = 81
        Me.FMFatherLabel.TabStop = True
        Me.FMFatherLabel.Text = "FMFatherLabel"
        '
        'FFatherPictureBox
        '
        Me.FFatherPictureBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FFatherPictureBox.Location = New System.Drawing.Point(153, 3)
        Me.FFatherPictureBox.Name = "FFatherPictureBox"
        Me.FFatherPictureBox.Size = New System.Drawing.Size(94, 53)
        Me.FFatherPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.FFatherPictureBox.TabIndex = 78
        Me.FFatherPictureBox.TabStop = False
        '
        'FMotherPictureBox
        '
        Me.FMotherPictureBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FMotherPictureBox.Location = New System.Drawing.Point(153, 62)
        Me.FMotherPictureBox.Name = "FMotherPictureBox"
        Me.FMotherPictureBox.Size = New System.Drawing.Size(94, 54)
        Me.FMotherPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.FMotherPictureBox.TabIndex = 79
        Me.FMotherPictureBox.TabStop = False
        '
        'FFatherLabel
        '
        Me.FFatherLabel.AutoSize = True
        Me.FFatherLabel.Location = New System.Drawing.Point(3, 0)
        Me.FFatherLabel.Name = "FFatherLabel"
        Me.FFatherLabel.Size = New System.Drawing.Size(69, 13)
        Me.FFatherLabel.TabIndex = 80
        Me.FFatherLabel.TabStop = True
        Me.FFatherLabel.Text = "FFatherLabel"
        '
        'FMotherLabel
        '
        Me.FMotherLabel.AutoSize = True
        Me.FMotherLabel.Location = New System.Drawing.Point(3, 59)
        Me.FMotherLabel.Name = "FMotherLabel"
        Me.FMotherLabel.Size = New System.Drawing.Size(72, 13)
        Me.FMotherLabel.TabIndex = 81
        Me.FMotherLabel.TabStop = True
        Me.FMotherLabel.Text = "FMotherLabel"
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 2
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.FFMotherLabel, 0, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.FFFatherLabel, 0, 0)
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(253, 3)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 2
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(399, 53)
        Me.TableLayoutPanel5.TabIndex = 82
        '
        'FFMotherLabel
        '
        Me.FFMotherLabel.AutoSize = True
        Me.FFMotherLabel.Location = New System.Drawing.Point(3, 26)
        Me.FFMotherLabel.Name = "FFMotherLabel"
        Me.FFMotherLabel.Size = New System.Drawing.Size(78, 13)
        Me.FFMotherLabel.TabIndex = 82
        Me.FFMotherLabel.TabStop = True
        Me.FFMotherLabel.Text = "FFMotherLabel"
        '
        'FFFatherLabel
        '
        Me.FFFatherLabel.AutoSize = True
        Me.FFFatherLabel.Location = New System.Drawing.Point(3, 0)
        Me.FFFatherLabel.Name = "FFFatherLabel"
        Me.FFFatherLabel.Size = New System.Drawing.Size(75, 13)
        Me.FFFatherLabel.TabIndex = 81
        Me.FFFatherLabel.TabStop = True
        Me.FFFatherLabel.Text = "FFFatherLabel"
        '
        'FatherPictureBox
        '
        Me.FatherPictureBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FatherPictureBox.Location = New System.Drawing.Point(153, 3)
        Me.FatherPictureBox.Name = "FatherPictureBox"
        Me.FatherPictureBox.Size = New System.Drawing.Size(94, 119)
        Me.FatherPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.FatherPictureBox.TabIndex = 76
        Me.FatherPictureBox.TabStop = False
        '
        'MotherPictureBox
        '
        Me.MotherPictureBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MotherPictureBox.Location = New System.Drawing.Point(153, 128)
        Me.MotherPictureBox.Name = "MotherPictureBox"
        Me.MotherPictureBox.Size = New System.Drawing.Size(94, 120)
        Me.MotherPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MotherPictureBox.TabIndex = 77
        Me.MotherPictureBox.TabStop = False
        '
        'FatherLabel
        '
        Me.FatherLabel.AutoSize = True
        Me.FatherLabel.Location = New System.Drawing.Point(3, 0)
        Me.FatherLabel.Name = "FatherLabel"
        Me.FatherLabel.Size = New System.Drawing.Size(63, 13)
        Me.FatherLabel.TabIndex = 80
        Me.FatherLabel.TabStop = True
        Me.FatherLabel.Text = "FatherLabel"
        '
        'MotherLabel
        '
        Me.MotherLabel.AutoSize = True
        Me.MotherLabel.Location = New System.Drawing.Point(3, 125)
        Me.MotherLabel.Name = "MotherLabel"
        Me.MotherLabel.Size = New System.Drawing.Size(66, 13)
        Me.MotherLabel.TabIndex = 80
        Me.MotherLabel.TabStop = True
        Me.MotherLabel.Text = "MotherLabel"
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel3.ColumnCount = 3
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.Controls.Add(Me.MFatherPictureBox, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.MMotherPictureBox, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.MFatherLabel, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.MMotherLabel, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.TableLayoutPanel7, 2, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.TableLayoutPanel8, 2, 1)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(253, 128)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 2
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(763, 120)
        Me.TableLayoutPanel3.TabIndex = 78
        '
        'MFatherPictureBox
        '
        Me.MFatherPictureBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MFatherPictureBox.Location = New System.Drawing.Point(153, 3)
        Me.MFatherPictureBox.Name = "MFatherPictureBox"
        Me.MFatherPictureBox.Size = New System.Drawing.Size(94, 54)
        Me.MFatherPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MFatherPictureBox.TabIndex = 78
        Me.MFatherPictureBox.TabStop = False
        '
        'MMotherPictureBox
        '
        Me.MMotherPictureBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MMotherPictureBox.Location = New System.Drawing.Point(153, 63)
        Me.MMotherPictureBox.Name = "MMotherPictureBox"
        Me.MMotherPictureBox.Size = New System.Drawing.Size(94, 54)
        Me.MMotherPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MMotherPictureBox.TabIndex = 79
        Me.MMotherPictureBox.TabStop = False
        '
        'MFatherLabel
        '
        Me.MFatherLabel.AutoSize = True
        Me.MFatherLabel.Location = New System.Drawing.Point(3, 0)
        Me.MFatherLabel.Name = "MFatherLabel"
        Me.MFatherLabel.Size = New System.Drawing.Size(72, 13)
        Me.MFatherLabel.TabIndex = 80
        Me.MFatherLabel.TabStop = True
        Me.MFatherLabel.Text = "MFatherLabel"
        '
        'MMotherLabel
        '
        Me.MMotherLabel.AutoSize = True
        Me.MMotherLabel.Location = New System.Drawing.Point(3, 60)
        Me.MMotherLabel.Name = "MMotherLabel"
        Me.MMotherLabel.Size = New System.Drawing.Size(75, 13)
        Me.MMotherLabel.TabIndex = 81
        Me.MMotherLabel.TabStop = True
        Me.MMotherLabel.Text = "MMotherLabel"
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.ColumnCount = 2
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel7.Controls.Add(Me.MFMotherLabel, 0, 1)
        Me.TableLayoutPanel7.Controls.Add(Me.MFFatherLabel, 0, 0)
        Me.TableLayoutPanel7.Location = New System.Drawing.Point(253, 3)
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.RowCount = 2
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel7.Size = New System.Drawing.Size(399, 54)
        Me.TableLayoutPanel7.TabIndex = 82
        '
        'MFMotherLabel
        '
        Me.MFMotherLabel.AutoSize = True
        Me.MFMotherLabel.Location = New System.Drawing.Point(3, 27)
        Me.MFMotherLabel.Name = "MFMotherLabel"
        Me.MFMotherLabel.Size = New System.Drawing.Size(81, 13)
        Me.MFMotherLabel.TabIndex = 83
        Me.MFMotherLabel.TabStop = True
        Me.MFMotherLabel.Text = "MFMotherLabel"
        '
        'MFFatherLabel
        '
        Me.MFFatherLabel.AutoSize = True
        Me.MFFatherLabel.Location = New System.Drawing.Point(3, 0)
        Me.MFFatherLabel.Name = "MFFatherLabel"
        Me.MFFatherLabel.Size = New System.Drawing.Size(78, 13)
        Me.MFFatherLabel.TabIndex = 82
        Me.MFFatherLabel.TabStop = True
        Me.MFFatherLabel.Text = "MFFatherLabel"
        '
        'TableLayoutPanel8
        '
        Me.TableLayoutPanel8.ColumnCount = 2
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel8.Controls.Add(Me.MMMotherLabel, 0, 1)
        Me.TableLayoutPanel8.Controls.Add(Me.MMFatherLabel, 0, 0)
        Me.TableLayoutPanel8.Location = New System.Drawing.Point(253, 63)
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        Me.TableLayoutPanel8.RowCount = 2
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel8.Size = New System.Drawing.Size(399, 54)
        Me.TableLayoutPanel8.TabIndex = 83
        '
        'MMMotherLabel
        '
        Me.MMMotherLabel.AutoSize = True
        Me.MMMotherLabel.Location = New System.Drawing.Point(3, 27)
        Me.MMMotherLabel.Name = "MMMotherLabel"
        Me.MMMotherLabel.Size = New System.Drawing.Size(84, 13)
        Me.MMMotherLabel.TabIndex = 85
        Me.MMMotherLabel.TabStop = True
        Me.MMMotherLabel.Text = "MMMotherLabel"
        '
        'MMFatherLabel
        '
        Me.MMFatherLabel.AutoSize = True
        Me.MMFatherLabel.Location = New System.Drawing.Point(3, 0)
        Me.MMFatherLabel.Name = "MMFatherLabel"
        Me.MMFatherLabel.Size = New System.Drawing.Size(81, 13)
        Me.MMFatherLabel.TabIndex = 84
        Me.MMFatherLabel.TabStop = True
        Me.MMFatherLabel.Text = "MMFatherLabel"
        '
        'TabPageOwners
        '
        Me.TabPageOwners.Controls.Add(Me.TableLayoutPanel1)
        Me.TabPageOwners.Location = New System.Drawing.Point(4, 22)
        Me.TabPageOwners.Name = "TabPageOwners"
        Me.TabPageOwners.Size = New System.Drawing.Size(676, 282)
        Me.TabPageOwners.TabIndex = 10
        Me.TabPageOwners.Text = "Besitzer/Halter"
        Me.TabPageOwners.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.HolderDataGridView, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.OwnerDataGridView, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 3)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(690, 291)
        Me.TableLayoutPanel1.TabIndex = 70
        '
        'HolderDataGridView
        '
        Me.HolderDataGridView.AllowUserToAddRows = False
        Me.HolderDataGridView.AllowUserToDeleteRows = False
        Me.HolderDataGridView.AllowUserToOrderColumns = True
        Me.HolderDataGridView.AllowUserToResizeRows = False
        Me.HolderDataGridView.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HolderDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.HolderDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.holder_id, Me.holder_name, Me.holder_from, Me.holder_until, Me.holder_notes})
        Me.HolderDataGridView.EnableHeadersVisualStyles = False
        Me.HolderDataGridView.Location = New System.Drawing.Point(348, 3)
        Me.HolderDataGridView.MultiSelect = False
        Me.HolderDataGridView.Name = "HolderDataGridView"
        Me.HolderDataGridView.ReadOnly = True
        Me.HolderDataGridView.RowHeadersVisible = False
        Me.HolderDataGridView.RowTemplate.Height = 24
        Me.HolderDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.HolderDataGridView.Size = New System.Drawing.Size(339, 285)
        Me.HolderDataGridView.TabIndex = 69
        '
        'holder_id
        '
        Me.holder_id.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.holder_id.HeaderText = "ID"
        Me.holder_id.Name = "holder_id"
        Me.holder_id.ReadOnly = True
        Me.holder_id.Visible = False
        '
        'holder_name
        '
        Me.holder_name.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.holder_name.HeaderText = "Halter"
        Me.holder_name.MaxInputLength = 250
        Me.holder_name.MinimumWidth = 100
        Me.holder_name.Name = "holder_name"
        Me.holder_name.ReadOnly = True
        '
        'holder_from
        '
        Me.holder_from.HeaderText = "gültig ab"
        Me.holder_from.Name = "holder_from"
        Me.holder_from.ReadOnly = True
        Me.holder_from.Width = 80
        '
        'holder_until
        '
        Me.holder_until.HeaderText = "gültig bis"
        Me.holder_until.Name = "holder_until"
        Me.holder_until.ReadOnly = True
        '
        'holder_notes
        '
        Me.holder_notes.HeaderText = "Notizen"
        Me.holder_notes.Name = "holder_notes"
        Me.holder_notes.ReadOnly = True
        '
        'OwnerDataGridView
        '
        Me.OwnerDataGridView.AllowUserToAddRows = False
        Me.OwnerDataGridView.AllowUserToDeleteRows = False
        Me.OwnerDataGridView.AllowUserToOrderColumns = True
        Me.OwnerDataGridView.AllowUserToResizeRows = False
        Me.OwnerDataGridView.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OwnerDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.OwnerDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ownder_id, Me.owner_name, Me.owner_date_from, Me.owner_date_until, Me.ownder_notes})
        Me.OwnerDataGridView.EnableHeadersVisualStyles = False
        Me.OwnerDataGridView.Location = New System.Drawing.Point(3, 3)
        Me.OwnerDataGridView.MultiSelect = False
        Me.OwnerDataGridView.Name = "OwnerDataGridView"
        Me.OwnerDataGridView.ReadOnly = True
        Me.OwnerDataGridView.RowHeadersVisible = False
        Me.OwnerDataGridView.RowTemplate.Height = 24
        Me.OwnerDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.OwnerDataGridView.Size = New System.Drawing.Size(339, 285)
        Me.OwnerDataGridView.TabIndex = 68
        '
        'ownder_id
        '
        Me.ownder_id.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.ownder_id.HeaderText = "ID"
        Me.ownder_id.Name = "ownder_id"
        Me.ownder_id.ReadOnly = True
        Me.ownder_id.Visible = False
        '
        'owner_name
        '
        Me.owner_name.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.owner_name.HeaderText = "Besitzer"
        Me.owner_name.MaxInputLength = 250
        Me.owner_name.MinimumWidth = 100
        Me.owner_name.Name = "owner_name"
        Me.owner_name.ReadOnly = True
        '
        'owner_date_from
        '
        Me.owner_date_from.HeaderText = "gültig ab"
        Me.owner_date_from.Name = "owner_date_from"
        Me.owner_date_from.ReadOnly = True
        Me.owner_date_from.Width = 80
        '
        'owner_date_until
        '
        Me.owner_date_until.HeaderText = "gültig bis"
        Me.owner_date_until.Name = "owner_date_until"
        Me.owner_date_until.ReadOnly = True
        '
        'ownder_notes
        '
        Me.ownder_notes.HeaderText = "Notizen"
        Me.ownder_notes.Name = "ownder_notes"
        Me.ownder_notes.ReadOnly = True
        '
        'TabPageProperties
        '
        Me.TabPageProperties.Controls.Add(Me.DataGridViewDogProperties)
        Me.TabPageProperties.Location = New System.Drawing.Point(4, 22)
        Me.TabPageProperties.Name = "TabPageProperties"
        Me.TabPageProperties.Size = New System.Drawing.Size(676, 282)
        Me.TabPageProperties.TabIndex = 9
        Me.TabPageProperties.Text = "Eigenschaften"
        Me.TabPageProperties.UseVisualStyleBackColor = True
        '
        'DataGridViewDogProperties
        '
        Me.DataGridViewDogProperties.AllowUserToAddRows = False
        Me.DataGridViewDogProperties.AllowUserToDeleteRows = False
        Me.DataGridViewDogProperties.AllowUserToOrderColumns = True
        Me.DataGridViewDogProperties.AllowUserToResizeRows = False
        Me.DataGridViewDogProperties.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewDogProperties.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewDogProperties.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn13, Me.Column7, Me.DataGridViewTextBoxColumn14, Me.DataGridViewTextBoxColumn15, Me.DataGridViewTextBoxColumn16, Me.DataGridViewTextBoxColumn17, Me.DataGridViewTextBoxColumn20, Me.DataGridViewTextBoxColumn18})
        Me.DataGridViewDogProperties.EnableHeadersVisualStyles = False
        Me.DataGridViewDogProperties.Location = New System.Drawing.Point(6, 6)
        Me.DataGridViewDogProperties.MultiSelect = False
        Me.DataGridViewDogProperties.Name = "DataGridViewDogProperties"
        Me.DataGridViewDogProperties.ReadOnly = True
        Me.DataGridViewDogProperties.RowHeadersVisible = False
        Me.DataGridViewDogProperties.RowTemplate.Height = 24
        Me.DataGridViewDogProperties.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewDogProperties.Size = New System.Drawing.Size(667, 273)
        Me.DataGridViewDogProperties.TabIndex = 27
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Visible = False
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
        'TabPageHealth
        '
        Me.TabPageHealth.Controls.Add(Me.DataGridViewDogHealth)
        Me.TabPageHealth.Location = New System.Drawing.Point(4, 22)
        Me.TabPageHealth.Name = "TabPageHealth"
        Me.TabPageHealth.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageHealth.Size = New System.Drawing.Size(676, 282)
        Me.TabPageHealth.TabIndex = 5
        Me.TabPageHealth.Text = "Gesundheitswerte"
        Me.TabPageHealth.UseVisualStyleBackColor = True
        '
        'DataGridViewDogHealth
        '
        Me.DataGridViewDogHealth.AllowUserToAddRows = False
        Me.DataGridViewDogHealth.AllowUserToDeleteRows = False
        Me.DataGridViewDogHealth.AllowUserToOrderColumns = True
        Me.DataGridViewDogHealth.AllowUserToResizeRows = False
        Me.DataGridViewDogHealth.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewDogHealth.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewDogHealth.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn6, Me.Column8, Me.DataGridViewTextBoxColumn7, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6})
        Me.DataGridViewDogHealth.EnableHeadersVisualStyles = False
        Me.DataGridViewDogHealth.Location = New System.Drawing.Point(6, 6)
        Me.DataGridViewDogHealth.MultiSelect = False
        Me.DataGridViewDogHealth.Name = "DataGridViewDogHealth"
        Me.DataGridViewDogHealth.ReadOnly = True
        Me.DataGridViewDogHealth.RowHeadersVisible = False
        Me.DataGridViewDogHealth.RowTemplate.Height = 24
        Me.DataGridViewDogHealth.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewDogHealth.Size = New System.Drawing.Size(664, 270)
        Me.DataGridViewDogHealth.TabIndex = 26
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Visible = False
        '
        'Column8
        '
        Me.Column8.HeaderText = ""
        Me.Column8.MinimumWidth = 18
        Me.Column8.Name = "Column8"
        Me.Column8.ReadOnly = True
        Me.Column8.Width = 18
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "Name"
        Me.DataGridViewTextBoxColumn7.MinimumWidth = 150
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 200
        '
        'Column2
        '
        Me.Column2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column2.HeaderText = "Wert"
        Me.Column2.MinimumWidth = 150
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        '
        'Column3
        '
        Me.Column3.HeaderText = "Datum"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        '
        'Column4
        '
        Me.Column4.HeaderText = "Erfasst von"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        '
        'Column5
        '
        Me.Column5.HeaderText = "Dokumente"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        '
        'Column6
        '
        Me.Column6.HeaderText = "Bemerkungen"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        '
        'TabPageThrows
        '
        Me.TabPageThrows.Controls.Add(Me.ThrowsDataGridView)
        Me.TabPageThrows.Location = New System.Drawing.Point(4, 22)
        Me.TabPageThrows.Name = "TabPageThrows"
        Me.TabPageThrows.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageThrows.Size = New System.Drawing.Size(676, 282)
        Me.TabPageThrows.TabIndex = 11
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
        Me.ThrowsDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn19, Me.DataGridViewImageColumn1, Me.Zuchtstätte, Me.DataGridViewTextBoxColumn21, Me.DataGridViewTextBoxColumn22, Me.Datum, Me.Welpen, Me.DataGridViewTextBoxColumn30, Me.DataGridViewTextBoxColumn31})
        Me.ThrowsDataGridView.EnableHeadersVisualStyles = False
        Me.ThrowsDataGridView.Location = New System.Drawing.Point(6, 6)
        Me.ThrowsDataGridView.MultiSelect = False
        Me.ThrowsDataGridView.Name = "ThrowsDataGridView"
        Me.ThrowsDataGridView.ReadOnly = True
        Me.ThrowsDataGridView.RowHeadersVisible = False
        Me.ThrowsDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.ThrowsDataGridView.Size = New System.Drawing.Size(664, 270)
        Me.ThrowsDataGridView.TabIndex = 63
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        Me.DataGridViewTextBoxColumn19.Visible = False
        '
        'DataGridViewImageColumn1
        '
        Me.DataGridViewImageColumn1.HeaderText = ""
        Me.DataGridViewImageColumn1.MinimumWidth = 14
        Me.DataGridViewImageColumn1.Name = "DataGridViewImageColumn1"
        Me.DataGridViewImageColumn1.ReadOnly = True
        Me.DataGridViewImageColumn1.Width = 14
        '
        'Zuchtstätte
        '
        Me.Zuchtstätte.HeaderText = "Zuchtstätte"
        Me.Zuchtstätte.MinimumWidth = 150
        Me.Zuchtstätte.Name = "Zuchtstätte"
        Me.Zuchtstätte.ReadOnly = True
        Me.Zuchtstätte.Width = 150
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.HeaderText = "Wurfname"
        Me.DataGridViewTextBoxColumn21.MinimumWidth = 100
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.HeaderText = "Status"
        Me.DataGridViewTextBoxColumn22.MinimumWidth = 150
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        Me.DataGridViewTextBoxColumn22.Width = 150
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
        Me.Welpen.MinimumWidth = 50
        Me.Welpen.Name = "Welpen"
        Me.Welpen.ReadOnly = True
        '
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.HeaderText = "Rüde"
        Me.DataGridViewTextBoxColumn30.MinimumWidth = 100
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.ReadOnly = True
        Me.DataGridViewTextBoxColumn30.Width = 150
        '
        'DataGridViewTextBoxColumn31
        '
        Me.DataGridViewTextBoxColumn31.HeaderText = "Hündin"
        Me.DataGridViewTextBoxColumn31.MinimumWidth = 100
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.ReadOnly = True
        Me.DataGridViewTextBoxColumn31.Width = 150
        '
        'TabPageLitters
        '
        Me.TabPageLitters.Controls.Add(Me.DataGridViewLitters)
        Me.TabPageLitters.Location = New System.Drawing.Point(4, 22)
        Me.TabPageLitters.Name = "TabPageLitters"
        Me.TabPageLitters.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageLitters.Size = New System.Drawing.Size(676, 282)
        Me.TabPageLitters.TabIndex = 6
        Me.TabPageLitters.Text = "Nachkommen"
        Me.TabPageLitters.UseVisualStyleBackColor = True
        '
        'DataGridViewLitters
        '
        Me.DataGridViewLitters.AllowUserToAddRows = False
        Me.DataGridViewLitters.AllowUserToDeleteRows = False
        Me.DataGridViewLitters.AllowUserToOrderColumns = True
        Me.DataGridViewLitters.AllowUserToResizeRows = False
        Me.DataGridViewLitters.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewLitters.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewLitters.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn8, Me.icon, Me.DataGridViewTextBoxColumn9, Me.DataGridViewTextBoxColumn10, Me.Gender, Me.DataGridViewTextBoxColumn11, Me.DataGridViewTextBoxColumn12, Me.Wurf})
        Me.DataGridViewLitters.EnableHeadersVisualStyles = False
        Me.DataGridViewLitters.Location = New System.Drawing.Point(6, 6)
        Me.DataGridViewLitters.MultiSelect = False
        Me.DataGridViewLitters.Name = "DataGridViewLitters"
        Me.DataGridViewLitters.ReadOnly = True
        Me.DataGridViewLitters.RowHeadersVisible = False
        Me.DataGridViewLitters.RowTemplate.Height = 24
        Me.DataGridViewLitters.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewLitters.Size = New System.Drawing.Size(664, 270)
        Me.DataGridViewLitters.TabIndex = 21
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Visible = False
        '
        'icon
        '
        Me.icon.FillWeight = 18.0!
        Me.icon.HeaderText = ""
        Me.icon.Name = "icon"
        Me.icon.ReadOnly = True
        Me.icon.Width = 18
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn9.HeaderText = "Name"
        Me.DataGridViewTextBoxColumn9.MinimumWidth = 70
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "Rufname"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Width = 150
        '
        'Gender
        '
        Me.Gender.HeaderText = "Geschlecht"
        Me.Gender.Name = "Gender"
        Me.Gender.ReadOnly = True
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "Wurfdatum"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "Kennung"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        '
        'Wurf
        '
        Me.Wurf.HeaderText = "Wurf"
        Me.Wurf.Name = "Wurf"
        Me.Wurf.ReadOnly = True
        '
        'TabPagePictures
        '
        Me.TabPagePictures.Controls.Add(Me.HScrollBarPictures)
        Me.TabPagePictures.Controls.Add(Me.DogPictureTableLayoutPanel)
        Me.TabPagePictures.Location = New System.Drawing.Point(4, 22)
        Me.TabPagePictures.Name = "TabPagePictures"
        Me.TabPagePictures.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPagePictures.Size = New System.Drawing.Size(676, 282)
        Me.TabPagePictures.TabIndex = 2
        Me.TabPagePictures.Text = "Bilder"
        Me.TabPagePictures.UseVisualStyleBackColor = True
        '
        'HScrollBarPictures
        '
        Me.HScrollBarPictures.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HScrollBarPictures.LargeChange = 1
        Me.HScrollBarPictures.Location = New System.Drawing.Point(2, 262)
        Me.HScrollBarPictures.Maximum = 6
        Me.HScrollBarPictures.Name = "HScrollBarPictures"
        Me.HScrollBarPictures.Size = New System.Drawing.Size(674, 20)
        Me.HScrollBarPictures.TabIndex = 194
        '
        'DogPictureTableLayoutPanel
        '
        Me.DogPictureTableLayoutPanel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DogPictureTableLayoutPanel.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.DogPictureTableLayoutPanel.ColumnCount = 6
        Me.DogPictureTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.DogPictureTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.DogPictureTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.DogPictureTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.DogPictureTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.DogPictureTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.DogPictureTableLayoutPanel.Controls.Add(Me.PictureBox6, 5, 0)
        Me.DogPictureTableLayoutPanel.Controls.Add(Me.PictureBox5, 4, 0)
        Me.DogPictureTableLayoutPanel.Controls.Add(Me.PictureBox1, 0, 0)
        Me.DogPictureTableLayoutPanel.Controls.Add(Me.PictureBox4, 3, 0)
        Me.DogPictureTableLayoutPanel.Controls.Add(Me.PictureBox2, 1, 0)
        Me.DogPictureTableLayoutPanel.Controls.Add(Me.PictureBox3, 2, 0)
        Me.DogPictureTableLayoutPanel.Location = New System.Drawing.Point(3, 6)
        Me.DogPictureTableLayoutPanel.Name = "DogPictureTableLayoutPanel"
        Me.DogPictureTableLayoutPanel.RowCount = 1
        Me.DogPictureTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.DogPictureTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 253.0!))
        Me.DogPictureTableLayoutPanel.Size = New System.Drawing.Size(668, 253)
        Me.DogPictureTableLayoutPanel.TabIndex = 193
        '
        'PictureBox6
        '
        Me.PictureBox6.Location = New System.Drawing.Point(558, 3)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(107, 137)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox6.TabIndex = 81
        Me.PictureBox6.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.Location = New System.Drawing.Point(447, 3)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(105, 137)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox5.TabIndex = 80
        Me.PictureBox5.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Gainsboro
        Me.PictureBox1.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(105, 137)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 76
        Me.PictureBox1.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Location = New System.Drawing.Point(336, 3)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(105, 137)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox4.TabIndex = 79
        Me.PictureBox4.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Location = New System.Drawing.Point(114, 3)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(105, 137)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabIndex = 77
        Me.PictureBox2.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Location = New System.Drawing.Point(225, 3)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(105, 137)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox3.TabIndex = 78
        Me.PictureBox3.TabStop = False
        '
        'TabPageDocuments
        '
        Me.TabPageDocuments.Controls.Add(Me.DataGridViewDocuments)
        Me.TabPageDocuments.Location = New System.Drawing.Point(4, 22)
        Me.TabPageDocuments.Name = "TabPageDocuments"
        Me.TabPageDocuments.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageDocuments.Size = New System.Drawing.Size(676, 282)
        Me.TabPageDocuments.TabIndex = 3
        Me.TabPageDocuments.Text = "Dokumente"
        Me.TabPageDocuments.UseVisualStyleBackColor = True
        '
        'DataGridViewDocuments
        '
        Me.DataGridViewDocuments.AllowUserToAddRows = False
        Me.DataGridViewDocuments.AllowUserToDeleteRows = False
        Me.DataGridViewDocuments.AllowUserToOrderColumns = True
        Me.DataGridViewDocuments.AllowUserToResizeRows = False
        Me.DataGridViewDocuments.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewDocuments.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewDocuments.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5})
        Me.DataGridViewDocuments.EnableHeadersVisualStyles = False
        Me.DataGridViewDocuments.Location = New System.Drawing.Point(3, 6)
        Me.DataGridViewDocuments.MultiSelect = False
        Me.DataGridViewDocuments.Name = "DataGridViewDocuments"
        Me.DataGridViewDocuments.ReadOnly = True
        Me.DataGridViewDocuments.RowHeadersVisible = False
        Me.DataGridViewDocuments.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewDocuments.Size = New System.Drawing.Size(667, 270)
        Me.DataGridViewDocuments.TabIndex = 20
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
        'TabPageRemarks
        '
        Me.TabPageRemarks.Controls.Add(Me.txtNotes)
        Me.TabPageRemarks.Location = New System.Drawing.Point(4, 22)
        Me.TabPageRemarks.Name = "TabPageRemarks"
        Me.TabPageRemarks.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageRemarks.Size = New System.Drawing.Size(676, 282)
        Me.TabPageRemarks.TabIndex = 1
        Me.TabPageRemarks.Text = "Notizen"
        Me.TabPageRemarks.UseVisualStyleBackColor = True
        '
        'txtNotes
        '
        Me.txtNotes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNotes.Location = New System.Drawing.Point(6, 6)
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.ReadOnly = True
        Me.txtNotes.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNotes.Size = New System.Drawing.Size(664, 270)
        Me.txtNotes.TabIndex = 0
        '
        'NicknameLabel
        '
        Me.NicknameLabel.AutoSize = True
        Me.NicknameLabel.Location = New System.Drawing.Point(250, 53)
        Me.NicknameLabel.Name = "NicknameLabel"
        Me.NicknameLabel.Size = New System.Drawing.Size(55, 13)
        Me.NicknameLabel.TabIndex = 210
        Me.NicknameLabel.Text = "Nickname"
        '
        'DOBLabel
        '
        Me.DOBLabel.AutoSize = True
        Me.DOBLabel.Location = New System.Drawing.Point(250, 83)
        Me.DOBLabel.Name = "DOBLabel"
        Me.DOBLabel.Size = New System.Drawing.Size(59, 13)
        Me.DOBLabel.TabIndex = 209
        Me.DOBLabel.Text = "Wurfdatum"
        '
        'GenderLabel
        '
        Me.GenderLabel.AutoSize = True
        Me.GenderLabel.Location = New System.Drawing.Point(250, 68)
        Me.GenderLabel.Name = "GenderLabel"
        Me.GenderLabel.Size = New System.Drawing.Size(42, 13)
        Me.GenderLabel.TabIndex = 208
        Me.GenderLabel.Text = "Gender"
        '
        'KennungLabel
        '
        Me.KennungLabel.AutoSize = True
        Me.KennungLabel.Location = New System.Drawing.Point(250, 160)
        Me.KennungLabel.Name = "KennungLabel"
        Me.KennungLabel.Size = New System.Drawing.Size(88, 13)
        Me.KennungLabel.TabIndex = 207
        Me.KennungLabel.Text = "Landes-Kennung"
        '
        'ChipLabel
        '
        Me.ChipLabel.AutoSize = True
        Me.ChipLabel.Location = New System.Drawing.Point(250, 147)
        Me.ChipLabel.Name = "ChipLabel"
        Me.ChipLabel.Size = New System.Drawing.Size(28, 13)
        Me.ChipLabel.TabIndex = 206
        Me.ChipLabel.Text = "Chip"
        '
        'WebLinkLabel
        '
        Me.WebLinkLabel.AutoSize = True
        Me.WebLinkLabel.Location = New System.Drawing.Point(250, 132)
        Me.WebLinkLabel.Name = "WebLinkLabel"
        Me.WebLinkLabel.Size = New System.Drawing.Size(30, 13)
        Me.WebLinkLabel.TabIndex = 205
        Me.WebLinkLabel.TabStop = True
        Me.WebLinkLabel.Text = "Web"
        '
        'BreederLabel
        '
        Me.BreederLabel.AutoSize = True
        Me.BreederLabel.Location = New System.Drawing.Point(250, 107)
        Me.BreederLabel.Name = "BreederLabel"
        Me.BreederLabel.Size = New System.Drawing.Size(44, 13)
        Me.BreederLabel.TabIndex = 204
        Me.BreederLabel.Text = "Züchter"
        '
        'SourceTitleLabel
        '
        Me.SourceTitleLabel.AutoSize = True
        Me.SourceTitleLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SourceTitleLabel.Location = New System.Drawing.Point(250, 199)
        Me.SourceTitleLabel.Name = "SourceTitleLabel"
        Me.SourceTitleLabel.Size = New System.Drawing.Size(43, 13)
        Me.SourceTitleLabel.TabIndex = 215
        Me.SourceTitleLabel.Text = "Quelle"
        '
        'SourceLabel
        '
        Me.SourceLabel.AutoSize = True
        Me.SourceLabel.Location = New System.Drawing.Point(250, 214)
        Me.SourceLabel.Name = "SourceLabel"
        Me.SourceLabel.Size = New System.Drawing.Size(37, 13)
        Me.SourceLabel.TabIndex = 214
        Me.SourceLabel.Text = "Quelle"
        '
        'SourceLinkLabel
        '
        Me.SourceLinkLabel.AutoSize = True
        Me.SourceLinkLabel.Location = New System.Drawing.Point(250, 245)
        Me.SourceLinkLabel.Name = "SourceLinkLabel"
        Me.SourceLinkLabel.Size = New System.Drawing.Size(37, 13)
        Me.SourceLinkLabel.TabIndex = 213
        Me.SourceLinkLabel.TabStop = True
        Me.SourceLinkLabel.Text = "Quelle"
        '
        'DogID2Label
        '
        Me.DogID2Label.AutoSize = True
        Me.DogID2Label.Location = New System.Drawing.Point(250, 230)
        Me.DogID2Label.Name = "DogID2Label"
        Me.DogID2Label.Size = New System.Drawing.Size(40, 13)
        Me.DogID2Label.TabIndex = 212
        Me.DogID2Label.Text = "GUID2"
        '
        'DogID
        '
        Me.DogID.AutoSize = True
        Me.DogID.Location = New System.Drawing.Point(250, 178)
        Me.DogID.Name = "DogID"
        Me.DogID.Size = New System.Drawing.Size(34, 13)
        Me.DogID.TabIndex = 211
        Me.DogID.Text = "GUID"
        '
        'EditButton
        '
        Me.EditButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EditButton.Image = My.Resources.Resources.Edit_16
        Me.EditButton.Location = New System.Drawing.Point(673, 30)
        Me.EditButton.Name = "EditButton"
        Me.EditButton.Size = New System.Drawing.Size(23, 23)
        Me.EditButton.TabIndex = 216
        Me.EditButton.UseVisualStyleBackColor = True
        '
        'PictureBoxMain
        '
        Me.PictureBoxMain.Location = New System.Drawing.Point(12, 30)
        Me.PictureBoxMain.Name = "PictureBoxMain"
        Me.PictureBoxMain.Size = New System.Drawing.Size(232, 233)
        Me.PictureBoxMain.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBoxMain.TabIndex = 194
        Me.PictureBoxMain.TabStop = False
        '
        'PedigreeShowButton
        '
        Me.PedigreeShowButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PedigreeShowButton.Image = My.Resources.Resources.Flow_Chart_16
        Me.PedigreeShowButton.Location = New System.Drawing.Point(640, 30)
        Me.PedigreeShowButton.Name = "PedigreeShowButton"
        Me.PedigreeShowButton.Size = New System.Drawing.Size(27, 25)
        Me.PedigreeShowButton.TabIndex = 217
        Me.PedigreeShowButton.UseVisualStyleBackColor = True
        '
        'frmDogInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(708, 589)
        Me.Controls.Add(Me.PedigreeShowButton)
        Me.Controls.Add(Me.EditButton)
        Me.Controls.Add(Me.SourceTitleLabel)
        Me.Controls.Add(Me.SourceLabel)
        Me.Controls.Add(Me.SourceLinkLabel)
        Me.Controls.Add(Me.DogID2Label)
        Me.Controls.Add(Me.DogID)
        Me.Controls.Add(Me.NicknameLabel)
        Me.Controls.Add(Me.DOBLabel)
        Me.Controls.Add(Me.GenderLabel)
        Me.Controls.Add(Me.KennungLabel)
        Me.Controls.Add(Me.ChipLabel)
        Me.Controls.Add(Me.WebLinkLabel)
        Me.Controls.Add(Me.BreederLabel)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.DognameLabel)
        Me.Controls.Add(Me.MainPanel)
        Me.Controls.Add(Me.PictureBoxMain)
        Me.Name = "frmDogInfo"
        Me.ShowIcon = False
        Me.Text = "frmDogInfo"
        Me.MainPanel.ResumeLayout(False)
        Me.MainPanel.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.StuddogIdentifiers.ResumeLayout(False)
        CType(Me.StudbooksIDGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageDescription.ResumeLayout(False)
        Me.TabPageDescription.PerformLayout()
        Me.TabPagePedegree.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.TableLayoutPanel6.PerformLayout()
        CType(Me.FFatherPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FMotherPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        CType(Me.FatherPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MotherPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        CType(Me.MFatherPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MMotherPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel7.ResumeLayout(False)
        Me.TableLayoutPanel7.PerformLayout()
        Me.TableLayoutPanel8.ResumeLayout(False)
        Me.TableLayoutPanel8.PerformLayout()
        Me.TabPageOwners.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.HolderDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OwnerDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageProperties.ResumeLayout(False)
        CType(Me.DataGridViewDogProperties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageHealth.ResumeLayout(False)
        CType(Me.DataGridViewDogHealth, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageThrows.ResumeLayout(False)
        CType(Me.ThrowsDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageLitters.ResumeLayout(False)
        CType(Me.DataGridViewLitters, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPagePictures.ResumeLayout(False)
        Me.DogPictureTableLayoutPanel.ResumeLayout(False)
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageDocuments.ResumeLayout(False)
        CType(Me.DataGridViewDocuments, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageRemarks.ResumeLayout(False)
        Me.TabPageRemarks.PerformLayout()
        CType(Me.PictureBoxMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
