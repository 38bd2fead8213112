Partial Class frmDogs
    Inherits System.Windows.Forms.Form


    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDogs))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.SearchTextToolStripTextBox = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ListCountToolStripLabel = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Column0 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.External = New System.Windows.Forms.DataGridViewImageColumn()
        Me.Visible = New System.Windows.Forms.DataGridViewImageColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Nickname = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Geschlecht = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Wurfdatum = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CountryID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContextMenuDog = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.AddToIndexerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.AddAllDogs2IndexerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPageDog = New System.Windows.Forms.TabPage()
        Me.MainPanel = New System.Windows.Forms.Panel()
        Me.StatusInfoLabel = New System.Windows.Forms.Label()
        Me.NicknameLabel = New System.Windows.Forms.Label()
        Me.SourceTitleLabel = New System.Windows.Forms.Label()
        Me.DOBLabel = New System.Windows.Forms.Label()
        Me.GenderLabel = New System.Windows.Forms.Label()
        Me.SourceLabel = New System.Windows.Forms.Label()
        Me.KennungLabel = New System.Windows.Forms.Label()
        Me.ChipLabel = New System.Windows.Forms.Label()
        Me.WebLinkLabel = New System.Windows.Forms.LinkLabel()
        Me.SourceLinkLabel = New System.Windows.Forms.LinkLabel()
        Me.DogID2Label = New System.Windows.Forms.Label()
        Me.CommentsDataGridView = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn32 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AccountID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewImageColumn2 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.DataGridViewTextBoxColumn33 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DogID = New System.Windows.Forms.Label()
        Me.BreederLabel = New System.Windows.Forms.Label()
        Me.DognameLabel = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.TabPageDescription = New System.Windows.Forms.TabPage()
        Me.DescriptionTextBox = New System.Windows.Forms.TextBox()
        Me.TabPagePedegree = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.FMMotherLabel = New System.Windows.Forms.LinkLabel()
        Me.FMFatherLabel = New System.Windows.Forms.LinkLabel()
        Me.FFatherLabel = New System.Windows.Forms.LinkLabel()
        Me.FMotherLabel = New System.Windows.Forms.LinkLabel()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.FFMotherLabel = New System.Windows.Forms.LinkLabel()
        Me.FFFatherLabel = New System.Windows.Forms.LinkLabel()
        Me.FatherLabel = New System.Windows.Forms.LinkLabel()
        Me.MotherLabel = New System.Windows.Forms.LinkLabel()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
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
        Me.adress_id2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HolderContextMenuStrip = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripSeparator()
        Me.OwnerDataGridView = New System.Windows.Forms.DataGridView()
        Me.ownder_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.owner_name = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.owner_date_from = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.owner_date_until = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ownder_notes = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Adress_id1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OwnerContextMenuStrip = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripSeparator()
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
        Me.ContextMenuDogProperties = New System.Windows.Forms.ContextMenuStrip(Me.components)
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
        Me.ContextMenuDogHealth = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TabPageThrows = New System.Windows.Forms.TabPage()
        Me.ThrowsDataGridView = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewImageColumn1 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.Zuchtstätte = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Datum = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Welpen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContextMenuThrow = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator()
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
        Me.AddLitter2IndexerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TrennerToolStripMenuItem = New System.Windows.Forms.ToolStripSeparator()
        Me.LitterAddToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ErweitertToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddAllLitters2IndexerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabPageHonors = New System.Windows.Forms.TabPage()
        Me.DataGridViewHonors = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewImageColumn3 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContextMenuStripHonors = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TabPagePictures = New System.Windows.Forms.TabPage()
        Me.HScrollBarPictures = New System.Windows.Forms.HScrollBar()
        Me.PictureTableLayoutPanel = New System.Windows.Forms.TableLayoutPanel()
        Me.ContextMenuPictures1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DogPictureSetMainBenutzenToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuPictures6 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DogPictureSetMainBenutzenToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuPictures5 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DogPictureSetMainBenutzenToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuPictures4 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DogPictureSetMainBenutzenToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuPictures2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DogPictureSetMainBenutzenToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuPictures3 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DogPictureSetMainBenutzenToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabPageDocuments = New System.Windows.Forms.TabPage()
        Me.DataGridViewDocuments = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContextMenuDocuments = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuDogDocUpdate = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabPageRemarks = New System.Windows.Forms.TabPage()
        Me.txtNotes = New System.Windows.Forms.TextBox()
        Me.LettersToolStrip = New System.Windows.Forms.ToolStrip()
        Me.LetterAToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripSeparator()
        Me.MehrfachErfassungToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripSeparator()
        Me.AddNew = New System.Windows.Forms.ToolStripMenuItem()
        Me.DetailsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MainPedigreeShow = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditSelected = New System.Windows.Forms.ToolStripMenuItem()
        Me.MainPrintMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KommentarHinzufügenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SecurityToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddCommentButton = New System.Windows.Forms.Button()
        Me.PictureBoxMain = New System.Windows.Forms.PictureBox()
        Me.ShowPedigreePDFButton = New System.Windows.Forms.Button()
        Me.PedigreeShowFormButton = New System.Windows.Forms.Button()
        Me.FFatherPictureBox = New System.Windows.Forms.PictureBox()
        Me.FMotherPictureBox = New System.Windows.Forms.PictureBox()
        Me.FatherPictureBox = New System.Windows.Forms.PictureBox()
        Me.MotherPictureBox = New System.Windows.Forms.PictureBox()
        Me.MFatherPictureBox = New System.Windows.Forms.PictureBox()
        Me.MMotherPictureBox = New System.Windows.Forms.PictureBox()
        Me.ShowHolderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DogholderAddToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DogholderEditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DogHolderDeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AnzeigenInAdressenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OwnerAddToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DogownerEditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DogownerDeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PropertyAddToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PropertyEditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PropertyDeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PropertiesMultiAddToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DogHealthAdd = New System.Windows.Forms.ToolStripMenuItem()
        Me.DogHealthEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.DogHealthDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.WechselnZuWürfeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ThrowEditSelected = New System.Windows.Forms.ToolStripMenuItem()
        Me.LitterAnsichtToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LitterShowPedigreeMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LitterBearbeitenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HonorEditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HonorDeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddNewPictureBox = New System.Windows.Forms.PictureBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ToolStripMenuDogDocOpen = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuDogDocAdd = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuDogDocEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemDogDocDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.AllToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.LetterBToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.LetterCToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.LetterDToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.LetterEToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.LetterFToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.LetterGToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.LetterHToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.LetterIToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.LetterJToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.LetterKToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.LetterLToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.LetterMToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.LetterNToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.LetterOToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.LetterPToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.LetterQToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.LetterRToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.LetterSToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.LetterTToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.LetterUToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.LetterVToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.LetterWToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.LetterXToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.LetterYToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.LetterZToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ExternalToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.AliveToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.AddToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.LastChangesToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton()
        Me.DogSearchToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
        Me.ViewToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.BearbeitenToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.EntfernenToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.DruckenToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ExportCSVToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ExportXLSToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ImportXLSToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.DogPictureDeleteToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DogPictureDeleteToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DogPictureDeleteToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DogPictureDeleteToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DogPictureDeleteToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DogPictureDeleteToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuDog.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPageDog.SuspendLayout()
        Me.MainPanel.SuspendLayout()
        CType(Me.CommentsDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageDescription.SuspendLayout()
        Me.TabPagePedegree.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TableLayoutPanel7.SuspendLayout()
        Me.TableLayoutPanel8.SuspendLayout()
        Me.TabPageOwners.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.HolderDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HolderContextMenuStrip.SuspendLayout()
        CType(Me.OwnerDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OwnerContextMenuStrip.SuspendLayout()
        Me.TabPageProperties.SuspendLayout()
        CType(Me.DataGridViewDogProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuDogProperties.SuspendLayout()
        Me.TabPageHealth.SuspendLayout()
        CType(Me.DataGridViewDogHealth, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuDogHealth.SuspendLayout()
        Me.TabPageThrows.SuspendLayout()
        CType(Me.ThrowsDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuThrow.SuspendLayout()
        Me.TabPageLitters.SuspendLayout()
        CType(Me.DataGridViewLitters, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuDogLitters.SuspendLayout()
        Me.TabPageHonors.SuspendLayout()
        CType(Me.DataGridViewHonors, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStripHonors.SuspendLayout()
        Me.TabPagePictures.SuspendLayout()
        Me.PictureTableLayoutPanel.SuspendLayout()
        Me.ContextMenuPictures1.SuspendLayout()
        Me.ContextMenuPictures6.SuspendLayout()
        Me.ContextMenuPictures5.SuspendLayout()
        Me.ContextMenuPictures4.SuspendLayout()
        Me.ContextMenuPictures2.SuspendLayout()
        Me.ContextMenuPictures3.SuspendLayout()
        Me.TabPageDocuments.SuspendLayout()
        CType(Me.DataGridViewDocuments, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuDocuments.SuspendLayout()
        Me.TabPageRemarks.SuspendLayout()
        Me.LettersToolStrip.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.PictureBoxMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FFatherPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FMotherPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FatherPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MotherPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MFatherPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MMotherPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AddNewPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddToolStripButton, Me.ToolStripSeparator3, Me.LastChangesToolStripButton, Me.ToolStripLabel2, Me.SearchTextToolStripTextBox, Me.ToolStripButton7, Me.DogSearchToolStripButton, Me.ToolStripButton4, Me.ToolStripSeparator2, Me.ListCountToolStripLabel, Me.ToolStripSeparator1, Me.ViewToolStripButton, Me.BearbeitenToolStripButton, Me.EntfernenToolStripButton, Me.DruckenToolStripButton, Me.ExportCSVToolStripButton, Me.ExportXLSToolStripButton, Me.ToolStripSeparator6, Me.ImportXLSToolStripButton})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(984, 31)
        Me.ToolStrip1.TabIndex = 19
        Me.ToolStrip1.Text = "ToolStripMain"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 31)
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(75, 28)
        Me.ToolStripLabel2.Text = "Suchen nach"
        '
        'SearchTextToolStripTextBox
        '
        Me.SearchTextToolStripTextBox.BackColor = System.Drawing.SystemColors.Info
        Me.SearchTextToolStripTextBox.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.SearchTextToolStripTextBox.Name = "SearchTextToolStripTextBox"
        Me.SearchTextToolStripTextBox.Size = New System.Drawing.Size(200, 31)
        Me.SearchTextToolStripTextBox.ToolTipText = "Suchtext eingeben"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 31)
        '
        'ListCountToolStripLabel
        '
        Me.ListCountToolStripLabel.Name = "ListCountToolStripLabel"
        Me.ListCountToolStripLabel.Size = New System.Drawing.Size(87, 28)
        Me.ListCountToolStripLabel.Text = "ToolStripLabel1"
        Me.ListCountToolStripLabel.ToolTipText = "Anzahl Einträge"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 31)
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 31)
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
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column0, Me.External, Me.Visible, Me.Column1, Me.Nickname, Me.Geschlecht, Me.Wurfdatum, Me.CountryID})
        Me.DataGridView1.ContextMenuStrip = Me.ContextMenuDog
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView1.EnableHeadersVisualStyles = False
        Me.DataGridView1.Location = New System.Drawing.Point(3, 3)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(971, 279)
        Me.DataGridView1.TabIndex = 18
        '
        'Column0
        '
        Me.Column0.HeaderText = "ID"
        Me.Column0.Name = "Column0"
        Me.Column0.ReadOnly = True
        Me.Column0.Visible = False
        '
        'External
        '
        Me.External.FillWeight = 18.0!
        Me.External.HeaderText = ""
        Me.External.Name = "External"
        Me.External.ReadOnly = True
        Me.External.Width = 18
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
        Me.Column1.HeaderText = "Name"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        '
        'Nickname
        '
        Me.Nickname.HeaderText = "Rufname"
        Me.Nickname.Name = "Nickname"
        Me.Nickname.ReadOnly = True
        '
        'Geschlecht
        '
        Me.Geschlecht.HeaderText = "Geschlecht"
        Me.Geschlecht.Name = "Geschlecht"
        Me.Geschlecht.ReadOnly = True
        '
        'Wurfdatum
        '
        Me.Wurfdatum.HeaderText = "Wurfdatum"
        Me.Wurfdatum.Name = "Wurfdatum"
        Me.Wurfdatum.ReadOnly = True
        '
        'CountryID
        '
        Me.CountryID.HeaderText = "Kennung"
        Me.CountryID.Name = "CountryID"
        Me.CountryID.ReadOnly = True
        '
        'ContextMenuDog
        '
        Me.ContextMenuDog.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddNew, Me.ToolStripMenuItem3, Me.DetailsToolStripMenuItem, Me.MainPedigreeShow, Me.EditSelected, Me.MainPrintMenuItem, Me.KommentarHinzufügenToolStripMenuItem, Me.SecurityToolStripMenuItem, Me.AddToIndexerToolStripMenuItem, Me.ToolStripMenuItem2, Me.AddAllDogs2IndexerToolStripMenuItem})
        Me.ContextMenuDog.Name = "ContextMenuStrip1"
        Me.ContextMenuDog.Size = New System.Drawing.Size(332, 214)
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(328, 6)
        '
        'AddToIndexerToolStripMenuItem
        '
        Me.AddToIndexerToolStripMenuItem.Name = "AddToIndexerToolStripMenuItem"
        Me.AddToIndexerToolStripMenuItem.Size = New System.Drawing.Size(331, 22)
        Me.AddToIndexerToolStripMenuItem.Text = "Zum Indexer hinzufügen"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(328, 6)
        '
        'AddAllDogs2IndexerToolStripMenuItem
        '
        Me.AddAllDogs2IndexerToolStripMenuItem.Name = "AddAllDogs2IndexerToolStripMenuItem"
        Me.AddAllDogs2IndexerToolStripMenuItem.Size = New System.Drawing.Size(331, 22)
        Me.AddAllDogs2IndexerToolStripMenuItem.Text = "Alle angezeigten Hunde zum Indexer hinzufügen"
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPageDog)
        Me.TabControl1.Controls.Add(Me.TabPageDescription)
        Me.TabControl1.Controls.Add(Me.TabPagePedegree)
        Me.TabControl1.Controls.Add(Me.TabPageOwners)
        Me.TabControl1.Controls.Add(Me.TabPageProperties)
        Me.TabControl1.Controls.Add(Me.TabPageHealth)
        Me.TabControl1.Controls.Add(Me.TabPageThrows)
        Me.TabControl1.Controls.Add(Me.TabPageLitters)
        Me.TabControl1.Controls.Add(Me.TabPageHonors)
        Me.TabControl1.Controls.Add(Me.TabPagePictures)
        Me.TabControl1.Controls.Add(Me.TabPageDocuments)
        Me.TabControl1.Controls.Add(Me.TabPageRemarks)
        Me.TabControl1.Location = New System.Drawing.Point(6, 6)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(971, 266)
        Me.TabControl1.TabIndex = 20
        '
        'TabPageDog
        '
        Me.TabPageDog.AutoScroll = True
        Me.TabPageDog.Controls.Add(Me.MainPanel)
        Me.TabPageDog.Controls.Add(Me.NicknameLabel)
        Me.TabPageDog.Controls.Add(Me.SourceTitleLabel)
        Me.TabPageDog.Controls.Add(Me.DOBLabel)
        Me.TabPageDog.Controls.Add(Me.GenderLabel)
        Me.TabPageDog.Controls.Add(Me.SourceLabel)
        Me.TabPageDog.Controls.Add(Me.KennungLabel)
        Me.TabPageDog.Controls.Add(Me.ChipLabel)
        Me.TabPageDog.Controls.Add(Me.WebLinkLabel)
        Me.TabPageDog.Controls.Add(Me.SourceLinkLabel)
        Me.TabPageDog.Controls.Add(Me.DogID2Label)
        Me.TabPageDog.Controls.Add(Me.AddCommentButton)
        Me.TabPageDog.Controls.Add(Me.CommentsDataGridView)
        Me.TabPageDog.Controls.Add(Me.DogID)
        Me.TabPageDog.Controls.Add(Me.PictureBoxMain)
        Me.TabPageDog.Controls.Add(Me.BreederLabel)
        Me.TabPageDog.Controls.Add(Me.DognameLabel)
        Me.TabPageDog.Controls.Add(Me.Panel4)
        Me.TabPageDog.Location = New System.Drawing.Point(4, 22)
        Me.TabPageDog.Name = "TabPageDog"
        Me.TabPageDog.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageDog.Size = New System.Drawing.Size(963, 240)
        Me.TabPageDog.TabIndex = 0
        Me.TabPageDog.Text = "Details"
        Me.TabPageDog.UseVisualStyleBackColor = True
        '
        'MainPanel
        '
        Me.MainPanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MainPanel.BackColor = System.Drawing.Color.Gray
        Me.MainPanel.Controls.Add(Me.StatusInfoLabel)
        Me.MainPanel.Location = New System.Drawing.Point(630, 210)
        Me.MainPanel.Name = "MainPanel"
        Me.MainPanel.Size = New System.Drawing.Size(327, 24)
        Me.MainPanel.TabIndex = 203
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
        'NicknameLabel
        '
        Me.NicknameLabel.AutoSize = True
        Me.NicknameLabel.Location = New System.Drawing.Point(149, 23)
        Me.NicknameLabel.Name = "NicknameLabel"
        Me.NicknameLabel.Size = New System.Drawing.Size(55, 13)
        Me.NicknameLabel.TabIndex = 202
        Me.NicknameLabel.Text = "Nickname"
        '
        'SourceTitleLabel
        '
        Me.SourceTitleLabel.AutoSize = True
        Me.SourceTitleLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SourceTitleLabel.Location = New System.Drawing.Point(3, 167)
        Me.SourceTitleLabel.Name = "SourceTitleLabel"
        Me.SourceTitleLabel.Size = New System.Drawing.Size(43, 13)
        Me.SourceTitleLabel.TabIndex = 201
        Me.SourceTitleLabel.Text = "Quelle"
        '
        'DOBLabel
        '
        Me.DOBLabel.AutoSize = True
        Me.DOBLabel.Location = New System.Drawing.Point(149, 53)
        Me.DOBLabel.Name = "DOBLabel"
        Me.DOBLabel.Size = New System.Drawing.Size(59, 13)
        Me.DOBLabel.TabIndex = 200
        Me.DOBLabel.Text = "Wurfdatum"
        '
        'GenderLabel
        '
        Me.GenderLabel.AutoSize = True
        Me.GenderLabel.Location = New System.Drawing.Point(149, 38)
        Me.GenderLabel.Name = "GenderLabel"
        Me.GenderLabel.Size = New System.Drawing.Size(42, 13)
        Me.GenderLabel.TabIndex = 199
        Me.GenderLabel.Text = "Gender"
        '
        'SourceLabel
        '
        Me.SourceLabel.AutoSize = True
        Me.SourceLabel.Location = New System.Drawing.Point(3, 182)
        Me.SourceLabel.Name = "SourceLabel"
        Me.SourceLabel.Size = New System.Drawing.Size(37, 13)
        Me.SourceLabel.TabIndex = 198
        Me.SourceLabel.Text = "Quelle"
        '
        'KennungLabel
        '
        Me.KennungLabel.AutoSize = True
        Me.KennungLabel.Location = New System.Drawing.Point(149, 130)
        Me.KennungLabel.Name = "KennungLabel"
        Me.KennungLabel.Size = New System.Drawing.Size(88, 13)
        Me.KennungLabel.TabIndex = 197
        Me.KennungLabel.Text = "Landes-Kennung"
        '
        'ChipLabel
        '
        Me.ChipLabel.AutoSize = True
        Me.ChipLabel.Location = New System.Drawing.Point(149, 117)
        Me.ChipLabel.Name = "ChipLabel"
        Me.ChipLabel.Size = New System.Drawing.Size(28, 13)
        Me.ChipLabel.TabIndex = 196
        Me.ChipLabel.Text = "Chip"
        '
        'WebLinkLabel
        '
        Me.WebLinkLabel.AutoSize = True
        Me.WebLinkLabel.Location = New System.Drawing.Point(149, 102)
        Me.WebLinkLabel.Name = "WebLinkLabel"
        Me.WebLinkLabel.Size = New System.Drawing.Size(30, 13)
        Me.WebLinkLabel.TabIndex = 195
        Me.WebLinkLabel.TabStop = True
        Me.WebLinkLabel.Text = "Web"
        '
        'SourceLinkLabel
        '
        Me.SourceLinkLabel.AutoSize = True
        Me.SourceLinkLabel.Location = New System.Drawing.Point(3, 213)
        Me.SourceLinkLabel.Name = "SourceLinkLabel"
        Me.SourceLinkLabel.Size = New System.Drawing.Size(37, 13)
        Me.SourceLinkLabel.TabIndex = 194
        Me.SourceLinkLabel.TabStop = True
        Me.SourceLinkLabel.Text = "Quelle"
        '
        'DogID2Label
        '
        Me.DogID2Label.AutoSize = True
        Me.DogID2Label.Location = New System.Drawing.Point(3, 198)
        Me.DogID2Label.Name = "DogID2Label"
        Me.DogID2Label.Size = New System.Drawing.Size(40, 13)
        Me.DogID2Label.TabIndex = 193
        Me.DogID2Label.Text = "GUID2"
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
        Me.CommentsDataGridView.Location = New System.Drawing.Point(630, 31)
        Me.CommentsDataGridView.MultiSelect = False
        Me.CommentsDataGridView.Name = "CommentsDataGridView"
        Me.CommentsDataGridView.ReadOnly = True
        Me.CommentsDataGridView.RowHeadersVisible = False
        Me.CommentsDataGridView.RowTemplate.Height = 24
        Me.CommentsDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.CommentsDataGridView.Size = New System.Drawing.Size(327, 173)
        Me.CommentsDataGridView.TabIndex = 191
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
        'DogID
        '
        Me.DogID.AutoSize = True
        Me.DogID.Location = New System.Drawing.Point(3, 146)
        Me.DogID.Name = "DogID"
        Me.DogID.Size = New System.Drawing.Size(34, 13)
        Me.DogID.TabIndex = 190
        Me.DogID.Text = "GUID"
        '
        'BreederLabel
        '
        Me.BreederLabel.AutoSize = True
        Me.BreederLabel.Location = New System.Drawing.Point(149, 77)
        Me.BreederLabel.Name = "BreederLabel"
        Me.BreederLabel.Size = New System.Drawing.Size(44, 13)
        Me.BreederLabel.TabIndex = 17
        Me.BreederLabel.Text = "Züchter"
        '
        'DognameLabel
        '
        Me.DognameLabel.AutoSize = True
        Me.DognameLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DognameLabel.Location = New System.Drawing.Point(149, 6)
        Me.DognameLabel.Name = "DognameLabel"
        Me.DognameLabel.Size = New System.Drawing.Size(60, 13)
        Me.DognameLabel.TabIndex = 16
        Me.DognameLabel.Text = "Dogname"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel4.Location = New System.Drawing.Point(6, 6)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(126, 137)
        Me.Panel4.TabIndex = 189
        '
        'TabPageDescription
        '
        Me.TabPageDescription.Controls.Add(Me.DescriptionTextBox)
        Me.TabPageDescription.Location = New System.Drawing.Point(4, 22)
        Me.TabPageDescription.Name = "TabPageDescription"
        Me.TabPageDescription.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageDescription.Size = New System.Drawing.Size(963, 240)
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
        Me.DescriptionTextBox.Size = New System.Drawing.Size(951, 230)
        Me.DescriptionTextBox.TabIndex = 1
        '
        'TabPagePedegree
        '
        Me.TabPagePedegree.Controls.Add(Me.ShowPedigreePDFButton)
        Me.TabPagePedegree.Controls.Add(Me.PedigreeShowFormButton)
        Me.TabPagePedegree.Controls.Add(Me.TableLayoutPanel2)
        Me.TabPagePedegree.Location = New System.Drawing.Point(4, 22)
        Me.TabPagePedegree.Name = "TabPagePedegree"
        Me.TabPagePedegree.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPagePedegree.Size = New System.Drawing.Size(963, 240)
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
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(918, 234)
        Me.TableLayoutPanel2.TabIndex = 0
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
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(662, 111)
        Me.TableLayoutPanel4.TabIndex = 79
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel6.ColumnCount = 2
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 319.0!))
        Me.TableLayoutPanel6.Controls.Add(Me.FMMotherLabel, 0, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.FMFatherLabel, 0, 0)
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(253, 58)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 2
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(406, 50)
        Me.TableLayoutPanel6.TabIndex = 83
        '
        'FMMotherLabel
        '
        Me.FMMotherLabel.AutoSize = True
        Me.FMMotherLabel.Location = New System.Drawing.Point(3, 25)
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
        Me.FMotherLabel.Location = New System.Drawing.Point(3, 55)
        Me.FMotherLabel.Name = "FMotherLabel"
        Me.FMotherLabel.Size = New System.Drawing.Size(72, 13)
        Me.FMotherLabel.TabIndex = 81
        Me.FMotherLabel.TabStop = True
        Me.FMotherLabel.Text = "FMotherLabel"
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel5.ColumnCount = 2
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 322.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.FFMotherLabel, 0, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.FFFatherLabel, 0, 0)
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(253, 3)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 2
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(406, 49)
        Me.TableLayoutPanel5.TabIndex = 82
        '
        'FFMotherLabel
        '
        Me.FFMotherLabel.AutoSize = True
        Me.FFMotherLabel.Location = New System.Drawing.Point(3, 24)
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
        Me.MotherLabel.Location = New System.Drawing.Point(3, 117)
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
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(253, 120)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 2
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(662, 111)
        Me.TableLayoutPanel3.TabIndex = 78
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
        Me.MMotherLabel.Location = New System.Drawing.Point(3, 55)
        Me.MMotherLabel.Name = "MMotherLabel"
        Me.MMotherLabel.Size = New System.Drawing.Size(75, 13)
        Me.MMotherLabel.TabIndex = 81
        Me.MMotherLabel.TabStop = True
        Me.MMotherLabel.Text = "MMotherLabel"
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel7.ColumnCount = 2
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 319.0!))
        Me.TableLayoutPanel7.Controls.Add(Me.MFMotherLabel, 0, 1)
        Me.TableLayoutPanel7.Controls.Add(Me.MFFatherLabel, 0, 0)
        Me.TableLayoutPanel7.Location = New System.Drawing.Point(253, 3)
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.RowCount = 2
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel7.Size = New System.Drawing.Size(406, 49)
        Me.TableLayoutPanel7.TabIndex = 82
        '
        'MFMotherLabel
        '
        Me.MFMotherLabel.AutoSize = True
        Me.MFMotherLabel.Location = New System.Drawing.Point(3, 24)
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
        Me.TableLayoutPanel8.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel8.ColumnCount = 2
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 316.0!))
        Me.TableLayoutPanel8.Controls.Add(Me.MMMotherLabel, 0, 1)
        Me.TableLayoutPanel8.Controls.Add(Me.MMFatherLabel, 0, 0)
        Me.TableLayoutPanel8.Location = New System.Drawing.Point(253, 58)
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        Me.TableLayoutPanel8.RowCount = 2
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel8.Size = New System.Drawing.Size(406, 50)
        Me.TableLayoutPanel8.TabIndex = 83
        '
        'MMMotherLabel
        '
        Me.MMMotherLabel.AutoSize = True
        Me.MMMotherLabel.Location = New System.Drawing.Point(3, 25)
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
        Me.TabPageOwners.Size = New System.Drawing.Size(963, 240)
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
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(976, 251)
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
        Me.HolderDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.holder_id, Me.holder_name, Me.holder_from, Me.holder_until, Me.holder_notes, Me.adress_id2})
        Me.HolderDataGridView.ContextMenuStrip = Me.HolderContextMenuStrip
        Me.HolderDataGridView.EnableHeadersVisualStyles = False
        Me.HolderDataGridView.Location = New System.Drawing.Point(491, 3)
        Me.HolderDataGridView.MultiSelect = False
        Me.HolderDataGridView.Name = "HolderDataGridView"
        Me.HolderDataGridView.ReadOnly = True
        Me.HolderDataGridView.RowHeadersVisible = False
        Me.HolderDataGridView.RowTemplate.Height = 24
        Me.HolderDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.HolderDataGridView.Size = New System.Drawing.Size(482, 245)
        Me.HolderDataGridView.TabIndex = 69
        '
        'holder_id
        '
        Me.holder_id.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.holder_id.HeaderText = "ID"
        Me.holder_id.Name = "holder_id"
        Me.holder_id.ReadOnly = True
        Me.holder_id.Visible = False
        Me.holder_id.Width = 24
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
        'adress_id2
        '
        Me.adress_id2.HeaderText = "Adress_id"
        Me.adress_id2.Name = "adress_id2"
        Me.adress_id2.ReadOnly = True
        Me.adress_id2.Visible = False
        '
        'HolderContextMenuStrip
        '
        Me.HolderContextMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShowHolderToolStripMenuItem, Me.ToolStripMenuItem6, Me.DogholderAddToolStripMenuItem, Me.DogholderEditToolStripMenuItem, Me.DogHolderDeleteToolStripMenuItem})
        Me.HolderContextMenuStrip.Name = "OwnerContextMenuStrip"
        Me.HolderContextMenuStrip.Size = New System.Drawing.Size(188, 98)
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(184, 6)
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
        Me.OwnerDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ownder_id, Me.owner_name, Me.owner_date_from, Me.owner_date_until, Me.ownder_notes, Me.Adress_id1})
        Me.OwnerDataGridView.ContextMenuStrip = Me.OwnerContextMenuStrip
        Me.OwnerDataGridView.EnableHeadersVisualStyles = False
        Me.OwnerDataGridView.Location = New System.Drawing.Point(3, 3)
        Me.OwnerDataGridView.MultiSelect = False
        Me.OwnerDataGridView.Name = "OwnerDataGridView"
        Me.OwnerDataGridView.ReadOnly = True
        Me.OwnerDataGridView.RowHeadersVisible = False
        Me.OwnerDataGridView.RowTemplate.Height = 24
        Me.OwnerDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.OwnerDataGridView.Size = New System.Drawing.Size(482, 245)
        Me.OwnerDataGridView.TabIndex = 68
        '
        'ownder_id
        '
        Me.ownder_id.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.ownder_id.HeaderText = "ID"
        Me.ownder_id.Name = "ownder_id"
        Me.ownder_id.ReadOnly = True
        Me.ownder_id.Visible = False
        Me.ownder_id.Width = 24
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
        'Adress_id1
        '
        Me.Adress_id1.HeaderText = "Adress_id"
        Me.Adress_id1.Name = "Adress_id1"
        Me.Adress_id1.ReadOnly = True
        Me.Adress_id1.Visible = False
        '
        'OwnerContextMenuStrip
        '
        Me.OwnerContextMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AnzeigenInAdressenToolStripMenuItem, Me.ToolStripMenuItem8, Me.OwnerAddToolStripMenuItem, Me.DogownerEditToolStripMenuItem, Me.DogownerDeleteToolStripMenuItem})
        Me.OwnerContextMenuStrip.Name = "OwnerContextMenuStrip"
        Me.OwnerContextMenuStrip.Size = New System.Drawing.Size(188, 98)
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(184, 6)
        '
        'TabPageProperties
        '
        Me.TabPageProperties.Controls.Add(Me.DataGridViewDogProperties)
        Me.TabPageProperties.Location = New System.Drawing.Point(4, 22)
        Me.TabPageProperties.Name = "TabPageProperties"
        Me.TabPageProperties.Size = New System.Drawing.Size(963, 240)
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
        Me.DataGridViewDogProperties.ContextMenuStrip = Me.ContextMenuDogProperties
        Me.DataGridViewDogProperties.EnableHeadersVisualStyles = False
        Me.DataGridViewDogProperties.Location = New System.Drawing.Point(3, 3)
        Me.DataGridViewDogProperties.MultiSelect = False
        Me.DataGridViewDogProperties.Name = "DataGridViewDogProperties"
        Me.DataGridViewDogProperties.ReadOnly = True
        Me.DataGridViewDogProperties.RowHeadersVisible = False
        Me.DataGridViewDogProperties.RowTemplate.Height = 24
        Me.DataGridViewDogProperties.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewDogProperties.Size = New System.Drawing.Size(955, 234)
        Me.DataGridViewDogProperties.TabIndex = 26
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
        'ContextMenuDogProperties
        '
        Me.ContextMenuDogProperties.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PropertyAddToolStripMenuItem, Me.PropertyEditToolStripMenuItem, Me.PropertyDeleteToolStripMenuItem, Me.ToolStripMenuItem9, Me.PropertiesMultiAddToolStripMenuItem1})
        Me.ContextMenuDogProperties.Name = "ContextMenuStrip1"
        Me.ContextMenuDogProperties.Size = New System.Drawing.Size(182, 98)
        '
        'TabPageHealth
        '
        Me.TabPageHealth.Controls.Add(Me.DataGridViewDogHealth)
        Me.TabPageHealth.Location = New System.Drawing.Point(4, 22)
        Me.TabPageHealth.Name = "TabPageHealth"
        Me.TabPageHealth.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageHealth.Size = New System.Drawing.Size(963, 240)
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
        Me.DataGridViewDogHealth.ContextMenuStrip = Me.ContextMenuDogHealth
        Me.DataGridViewDogHealth.EnableHeadersVisualStyles = False
        Me.DataGridViewDogHealth.Location = New System.Drawing.Point(3, 3)
        Me.DataGridViewDogHealth.MultiSelect = False
        Me.DataGridViewDogHealth.Name = "DataGridViewDogHealth"
        Me.DataGridViewDogHealth.ReadOnly = True
        Me.DataGridViewDogHealth.RowHeadersVisible = False
        Me.DataGridViewDogHealth.RowTemplate.Height = 24
        Me.DataGridViewDogHealth.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewDogHealth.Size = New System.Drawing.Size(951, 230)
        Me.DataGridViewDogHealth.TabIndex = 25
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
        'ContextMenuDogHealth
        '
        Me.ContextMenuDogHealth.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DogHealthAdd, Me.DogHealthEdit, Me.DogHealthDelete, Me.ToolStripMenuItem7, Me.MehrfachErfassungToolStripMenuItem})
        Me.ContextMenuDogHealth.Name = "ContextMenuStrip1"
        Me.ContextMenuDogHealth.Size = New System.Drawing.Size(191, 120)
        '
        'TabPageThrows
        '
        Me.TabPageThrows.Controls.Add(Me.ThrowsDataGridView)
        Me.TabPageThrows.Location = New System.Drawing.Point(4, 22)
        Me.TabPageThrows.Name = "TabPageThrows"
        Me.TabPageThrows.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageThrows.Size = New System.Drawing.Size(963, 240)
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
        Me.ThrowsDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn27, Me.DataGridViewImageColumn1, Me.Zuchtstätte, Me.DataGridViewTextBoxColumn28, Me.DataGridViewTextBoxColumn29, Me.Datum, Me.Welpen, Me.DataGridViewTextBoxColumn30, Me.DataGridViewTextBoxColumn31})
        Me.ThrowsDataGridView.ContextMenuStrip = Me.ContextMenuThrow
        Me.ThrowsDataGridView.EnableHeadersVisualStyles = False
        Me.ThrowsDataGridView.Location = New System.Drawing.Point(3, 3)
        Me.ThrowsDataGridView.MultiSelect = False
        Me.ThrowsDataGridView.Name = "ThrowsDataGridView"
        Me.ThrowsDataGridView.ReadOnly = True
        Me.ThrowsDataGridView.RowHeadersVisible = False
        Me.ThrowsDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.ThrowsDataGridView.Size = New System.Drawing.Size(954, 233)
        Me.ThrowsDataGridView.TabIndex = 62
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.ReadOnly = True
        Me.DataGridViewTextBoxColumn27.Visible = False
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
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.HeaderText = "Wurfname"
        Me.DataGridViewTextBoxColumn28.MinimumWidth = 100
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.ReadOnly = True
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.HeaderText = "Status"
        Me.DataGridViewTextBoxColumn29.MinimumWidth = 150
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.ReadOnly = True
        Me.DataGridViewTextBoxColumn29.Width = 150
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
        'ContextMenuThrow
        '
        Me.ContextMenuThrow.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WechselnZuWürfeToolStripMenuItem, Me.ToolStripMenuItem4, Me.ToolStripMenuItem1, Me.ThrowEditSelected})
        Me.ContextMenuThrow.Name = "ContextMenuStrip1"
        Me.ContextMenuThrow.Size = New System.Drawing.Size(179, 76)
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(175, 6)
        '
        'TabPageLitters
        '
        Me.TabPageLitters.Controls.Add(Me.DataGridViewLitters)
        Me.TabPageLitters.Location = New System.Drawing.Point(4, 22)
        Me.TabPageLitters.Name = "TabPageLitters"
        Me.TabPageLitters.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageLitters.Size = New System.Drawing.Size(963, 240)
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
        Me.DataGridViewLitters.ContextMenuStrip = Me.ContextMenuDogLitters
        Me.DataGridViewLitters.EnableHeadersVisualStyles = False
        Me.DataGridViewLitters.Location = New System.Drawing.Point(3, 3)
        Me.DataGridViewLitters.MultiSelect = False
        Me.DataGridViewLitters.Name = "DataGridViewLitters"
        Me.DataGridViewLitters.ReadOnly = True
        Me.DataGridViewLitters.RowHeadersVisible = False
        Me.DataGridViewLitters.RowTemplate.Height = 24
        Me.DataGridViewLitters.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewLitters.Size = New System.Drawing.Size(963, 241)
        Me.DataGridViewLitters.TabIndex = 20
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
        'ContextMenuDogLitters
        '
        Me.ContextMenuDogLitters.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LitterAnsichtToolStripMenuItem, Me.LitterShowPedigreeMenuItem, Me.LitterBearbeitenToolStripMenuItem, Me.AddLitter2IndexerToolStripMenuItem, Me.TrennerToolStripMenuItem, Me.LitterAddToolStripMenuItem, Me.ErweitertToolStripMenuItem, Me.AddAllLitters2IndexerToolStripMenuItem})
        Me.ContextMenuDogLitters.Name = "DescendansContextMenu"
        Me.ContextMenuDogLitters.Size = New System.Drawing.Size(306, 164)
        '
        'AddLitter2IndexerToolStripMenuItem
        '
        Me.AddLitter2IndexerToolStripMenuItem.Name = "AddLitter2IndexerToolStripMenuItem"
        Me.AddLitter2IndexerToolStripMenuItem.Size = New System.Drawing.Size(305, 22)
        Me.AddLitter2IndexerToolStripMenuItem.Text = "Zum Indexer hinzufügen"
        '
        'TrennerToolStripMenuItem
        '
        Me.TrennerToolStripMenuItem.Name = "TrennerToolStripMenuItem"
        Me.TrennerToolStripMenuItem.Size = New System.Drawing.Size(302, 6)
        '
        'LitterAddToolStripMenuItem
        '
        Me.LitterAddToolStripMenuItem.Name = "LitterAddToolStripMenuItem"
        Me.LitterAddToolStripMenuItem.Size = New System.Drawing.Size(305, 22)
        Me.LitterAddToolStripMenuItem.Text = "Nachkomme hinzufügen.."
        '
        'ErweitertToolStripMenuItem
        '
        Me.ErweitertToolStripMenuItem.Name = "ErweitertToolStripMenuItem"
        Me.ErweitertToolStripMenuItem.Size = New System.Drawing.Size(305, 22)
        Me.ErweitertToolStripMenuItem.Text = "Neue Elterntiere/Wurf zuweisen..."
        '
        'AddAllLitters2IndexerToolStripMenuItem
        '
        Me.AddAllLitters2IndexerToolStripMenuItem.Name = "AddAllLitters2IndexerToolStripMenuItem"
        Me.AddAllLitters2IndexerToolStripMenuItem.Size = New System.Drawing.Size(305, 22)
        Me.AddAllLitters2IndexerToolStripMenuItem.Text = "Alle Nachkommen dem Indexer hinzufügen"
        '
        'TabPageHonors
        '
        Me.TabPageHonors.Controls.Add(Me.DataGridViewHonors)
        Me.TabPageHonors.Location = New System.Drawing.Point(4, 22)
        Me.TabPageHonors.Name = "TabPageHonors"
        Me.TabPageHonors.Size = New System.Drawing.Size(963, 240)
        Me.TabPageHonors.TabIndex = 12
        Me.TabPageHonors.Text = "Auszeichnungen"
        Me.TabPageHonors.UseVisualStyleBackColor = True
        '
        'DataGridViewHonors
        '
        Me.DataGridViewHonors.AllowUserToAddRows = False
        Me.DataGridViewHonors.AllowUserToDeleteRows = False
        Me.DataGridViewHonors.AllowUserToOrderColumns = True
        Me.DataGridViewHonors.AllowUserToResizeRows = False
        Me.DataGridViewHonors.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewHonors.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewHonors.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn19, Me.DataGridViewImageColumn3, Me.DataGridViewTextBoxColumn21, Me.DataGridViewTextBoxColumn22, Me.DataGridViewTextBoxColumn23, Me.DataGridViewTextBoxColumn24, Me.DataGridViewTextBoxColumn25, Me.DataGridViewTextBoxColumn26})
        Me.DataGridViewHonors.ContextMenuStrip = Me.ContextMenuStripHonors
        Me.DataGridViewHonors.EnableHeadersVisualStyles = False
        Me.DataGridViewHonors.Location = New System.Drawing.Point(3, 3)
        Me.DataGridViewHonors.MultiSelect = False
        Me.DataGridViewHonors.Name = "DataGridViewHonors"
        Me.DataGridViewHonors.ReadOnly = True
        Me.DataGridViewHonors.RowHeadersVisible = False
        Me.DataGridViewHonors.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewHonors.Size = New System.Drawing.Size(954, 233)
        Me.DataGridViewHonors.TabIndex = 63
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        Me.DataGridViewTextBoxColumn19.Visible = False
        '
        'DataGridViewImageColumn3
        '
        Me.DataGridViewImageColumn3.HeaderText = ""
        Me.DataGridViewImageColumn3.MinimumWidth = 14
        Me.DataGridViewImageColumn3.Name = "DataGridViewImageColumn3"
        Me.DataGridViewImageColumn3.ReadOnly = True
        Me.DataGridViewImageColumn3.Width = 14
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn21.HeaderText = "Auszeichnung"
        Me.DataGridViewTextBoxColumn21.MinimumWidth = 150
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.HeaderText = "Datum"
        Me.DataGridViewTextBoxColumn22.MinimumWidth = 100
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.HeaderText = "Veranstaltung"
        Me.DataGridViewTextBoxColumn23.MinimumWidth = 150
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        Me.DataGridViewTextBoxColumn23.Width = 150
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.HeaderText = "Ort"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.HeaderText = "Richter"
        Me.DataGridViewTextBoxColumn25.MinimumWidth = 50
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        Me.DataGridViewTextBoxColumn25.Width = 150
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.HeaderText = "Beschreibung"
        Me.DataGridViewTextBoxColumn26.MinimumWidth = 100
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.ReadOnly = True
        Me.DataGridViewTextBoxColumn26.Width = 150
        '
        'ContextMenuStripHonors
        '
        Me.ContextMenuStripHonors.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem5, Me.HonorEditToolStripMenuItem, Me.HonorDeleteToolStripMenuItem})
        Me.ContextMenuStripHonors.Name = "ContextMenuStrip1"
        Me.ContextMenuStripHonors.Size = New System.Drawing.Size(140, 70)
        '
        'TabPagePictures
        '
        Me.TabPagePictures.Controls.Add(Me.HScrollBarPictures)
        Me.TabPagePictures.Controls.Add(Me.PictureTableLayoutPanel)
        Me.TabPagePictures.Location = New System.Drawing.Point(4, 22)
        Me.TabPagePictures.Name = "TabPagePictures"
        Me.TabPagePictures.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPagePictures.Size = New System.Drawing.Size(963, 240)
        Me.TabPagePictures.TabIndex = 2
        Me.TabPagePictures.Text = "Bilder"
        Me.TabPagePictures.UseVisualStyleBackColor = True
        '
        'HScrollBarPictures
        '
        Me.HScrollBarPictures.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HScrollBarPictures.LargeChange = 1
        Me.HScrollBarPictures.Location = New System.Drawing.Point(2, 222)
        Me.HScrollBarPictures.Maximum = 6
        Me.HScrollBarPictures.Name = "HScrollBarPictures"
        Me.HScrollBarPictures.Size = New System.Drawing.Size(960, 20)
        Me.HScrollBarPictures.TabIndex = 194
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
        Me.PictureTableLayoutPanel.Controls.Add(Me.PictureBox4, 4, 0)
        Me.PictureTableLayoutPanel.Controls.Add(Me.PictureBox2, 2, 0)
        Me.PictureTableLayoutPanel.Controls.Add(Me.PictureBox3, 3, 0)
        Me.PictureTableLayoutPanel.Controls.Add(Me.PictureBox1, 1, 0)
        Me.PictureTableLayoutPanel.Location = New System.Drawing.Point(3, 6)
        Me.PictureTableLayoutPanel.Name = "PictureTableLayoutPanel"
        Me.PictureTableLayoutPanel.RowCount = 2
        Me.PictureTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.PictureTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.PictureTableLayoutPanel.Size = New System.Drawing.Size(954, 213)
        Me.PictureTableLayoutPanel.TabIndex = 193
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
        'TabPageDocuments
        '
        Me.TabPageDocuments.Controls.Add(Me.DataGridViewDocuments)
        Me.TabPageDocuments.Location = New System.Drawing.Point(4, 22)
        Me.TabPageDocuments.Name = "TabPageDocuments"
        Me.TabPageDocuments.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageDocuments.Size = New System.Drawing.Size(963, 240)
        Me.TabPageDocuments.TabIndex = 3
        Me.TabPageDocuments.Text = "Dokumente"
        Me.TabPageDocuments.UseVisualStyleBackColor = True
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
        Me.DataGridViewDocuments.Location = New System.Drawing.Point(3, 3)
        Me.DataGridViewDocuments.MultiSelect = False
        Me.DataGridViewDocuments.Name = "DataGridViewDocuments"
        Me.DataGridViewDocuments.ReadOnly = True
        Me.DataGridViewDocuments.RowHeadersVisible = False
        Me.DataGridViewDocuments.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewDocuments.Size = New System.Drawing.Size(967, 236)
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
        'ContextMenuDocuments
        '
        Me.ContextMenuDocuments.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuDogDocOpen, Me.ToolStripSeparator4, Me.ToolStripMenuDogDocAdd, Me.ToolStripMenuDogDocUpdate, Me.ToolStripMenuDogDocEdit, Me.ToolStripMenuItemDogDocDelete})
        Me.ContextMenuDocuments.Name = "ContextMenuStrip1"
        Me.ContextMenuDocuments.Size = New System.Drawing.Size(216, 120)
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(212, 6)
        '
        'ToolStripMenuDogDocUpdate
        '
        Me.ToolStripMenuDogDocUpdate.Enabled = False
        Me.ToolStripMenuDogDocUpdate.Name = "ToolStripMenuDogDocUpdate"
        Me.ToolStripMenuDogDocUpdate.Size = New System.Drawing.Size(215, 22)
        Me.ToolStripMenuDogDocUpdate.Text = "Datei aktualisieren ..."
        '
        'TabPageRemarks
        '
        Me.TabPageRemarks.Controls.Add(Me.txtNotes)
        Me.TabPageRemarks.Location = New System.Drawing.Point(4, 22)
        Me.TabPageRemarks.Name = "TabPageRemarks"
        Me.TabPageRemarks.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageRemarks.Size = New System.Drawing.Size(963, 240)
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
        Me.txtNotes.Size = New System.Drawing.Size(962, 263)
        Me.txtNotes.TabIndex = 0
        '
        'LettersToolStrip
        '
        Me.LettersToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AllToolStripButton, Me.LetterAToolStripButton, Me.LetterBToolStripButton, Me.LetterCToolStripButton, Me.LetterDToolStripButton, Me.LetterEToolStripButton, Me.LetterFToolStripButton, Me.LetterGToolStripButton, Me.LetterHToolStripButton, Me.LetterIToolStripButton, Me.LetterJToolStripButton, Me.LetterKToolStripButton, Me.LetterLToolStripButton, Me.LetterMToolStripButton, Me.LetterNToolStripButton, Me.LetterOToolStripButton, Me.LetterPToolStripButton, Me.LetterQToolStripButton, Me.LetterRToolStripButton, Me.LetterSToolStripButton, Me.LetterTToolStripButton, Me.LetterUToolStripButton, Me.LetterVToolStripButton, Me.LetterWToolStripButton, Me.LetterXToolStripButton, Me.LetterYToolStripButton, Me.LetterZToolStripButton, Me.ToolStripSeparator5, Me.ToolStripLabel1, Me.ExternalToolStripButton, Me.AliveToolStripButton})
        Me.LettersToolStrip.Location = New System.Drawing.Point(0, 31)
        Me.LettersToolStrip.Name = "LettersToolStrip"
        Me.LettersToolStrip.Size = New System.Drawing.Size(984, 25)
        Me.LettersToolStrip.TabIndex = 21
        Me.LettersToolStrip.Text = "ToolStrip2"
        '
        'LetterAToolStripButton
        '
        Me.LetterAToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.LetterAToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.LetterAToolStripButton.Name = "LetterAToolStripButton"
        Me.LetterAToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.LetterAToolStripButton.Text = "A"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(57, 22)
        Me.ToolStripLabel1.Text = "Optionen"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 53)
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
        Me.SplitContainer1.Size = New System.Drawing.Size(984, 575)
        Me.SplitContainer1.SplitterDistance = 285
        Me.SplitContainer1.TabIndex = 23
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(187, 6)
        '
        'MehrfachErfassungToolStripMenuItem
        '
        Me.MehrfachErfassungToolStripMenuItem.Image = My.Resources.Resources.add_list_16
        Me.MehrfachErfassungToolStripMenuItem.Name = "MehrfachErfassungToolStripMenuItem"
        Me.MehrfachErfassungToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.MehrfachErfassungToolStripMenuItem.Text = "Mehrfach-Erfassung..."
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(178, 6)
        '
        'AddNew
        '
        Me.AddNew.Image = My.Resources.Resources.icons8_plus_16
        Me.AddNew.Name = "AddNew"
        Me.AddNew.ShortcutKeyDisplayString = ""
        Me.AddNew.Size = New System.Drawing.Size(331, 22)
        Me.AddNew.Text = "Hinzufügen"
        '
        'DetailsToolStripMenuItem
        '
        Me.DetailsToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.DetailsToolStripMenuItem.Image = My.Resources.Resources.Details_Popup_16
        Me.DetailsToolStripMenuItem.Name = "DetailsToolStripMenuItem"
        Me.DetailsToolStripMenuItem.Size = New System.Drawing.Size(331, 22)
        Me.DetailsToolStripMenuItem.Text = "Details..."
        '
        'MainPedigreeShow
        '
        Me.MainPedigreeShow.Image = My.Resources.Resources.Flow_Chart_16
        Me.MainPedigreeShow.Name = "MainPedigreeShow"
        Me.MainPedigreeShow.Size = New System.Drawing.Size(331, 22)
        Me.MainPedigreeShow.Text = "Ahnentafel..."
        '
        'EditSelected
        '
        Me.EditSelected.Image = My.Resources.Resources.Edit_16
        Me.EditSelected.Name = "EditSelected"
        Me.EditSelected.ShortcutKeyDisplayString = "F2"
        Me.EditSelected.Size = New System.Drawing.Size(331, 22)
        Me.EditSelected.Text = "Bearbeiten..."
        '
        'MainPrintMenuItem
        '
        Me.MainPrintMenuItem.Image = My.Resources.Resources.icons8_print_filled_16
        Me.MainPrintMenuItem.Name = "MainPrintMenuItem"
        Me.MainPrintMenuItem.Size = New System.Drawing.Size(331, 22)
        Me.MainPrintMenuItem.Text = "Drucken..."
        '
        'KommentarHinzufügenToolStripMenuItem
        '
        Me.KommentarHinzufügenToolStripMenuItem.Image = My.Resources.Resources.Comments_16
        Me.KommentarHinzufügenToolStripMenuItem.Name = "KommentarHinzufügenToolStripMenuItem"
        Me.KommentarHinzufügenToolStripMenuItem.Size = New System.Drawing.Size(331, 22)
        Me.KommentarHinzufügenToolStripMenuItem.Text = "Kommentar hinzufügen..."
        '
        'SecurityToolStripMenuItem
        '
        Me.SecurityToolStripMenuItem.Image = My.Resources.Resources.Lock_16
        Me.SecurityToolStripMenuItem.Name = "SecurityToolStripMenuItem"
        Me.SecurityToolStripMenuItem.Size = New System.Drawing.Size(331, 22)
        Me.SecurityToolStripMenuItem.Text = "Berechtigungen.."
        Me.SecurityToolStripMenuItem.Visible = False
        '
        'AddCommentButton
        '
        Me.AddCommentButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AddCommentButton.Image = My.Resources.Resources.Comments_16
        Me.AddCommentButton.Location = New System.Drawing.Point(930, 6)
        Me.AddCommentButton.Name = "AddCommentButton"
        Me.AddCommentButton.Size = New System.Drawing.Size(27, 23)
        Me.AddCommentButton.TabIndex = 192
        Me.ToolTip1.SetToolTip(Me.AddCommentButton, "Kommentar hinzufügen")
        Me.AddCommentButton.UseVisualStyleBackColor = True
        '
        'PictureBoxMain
        '
        Me.PictureBoxMain.Location = New System.Drawing.Point(6, 6)
        Me.PictureBoxMain.Name = "PictureBoxMain"
        Me.PictureBoxMain.Size = New System.Drawing.Size(126, 137)
        Me.PictureBoxMain.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBoxMain.TabIndex = 75
        Me.PictureBoxMain.TabStop = False
        '
        'ShowPedigreePDFButton
        '
        Me.ShowPedigreePDFButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ShowPedigreePDFButton.Image = CType(resources.GetObject("ShowPedigreePDFButton.Image"), System.Drawing.Image)
        Me.ShowPedigreePDFButton.Location = New System.Drawing.Point(930, 33)
        Me.ShowPedigreePDFButton.Name = "ShowPedigreePDFButton"
        Me.ShowPedigreePDFButton.Size = New System.Drawing.Size(27, 25)
        Me.ShowPedigreePDFButton.TabIndex = 195
        Me.ToolTip1.SetToolTip(Me.ShowPedigreePDFButton, "Ahnentafel als PDF erstellen und anzeigen")
        Me.ShowPedigreePDFButton.UseVisualStyleBackColor = True
        '
        'PedigreeShowFormButton
        '
        Me.PedigreeShowFormButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PedigreeShowFormButton.Image = My.Resources.Resources.Flow_Chart_16
        Me.PedigreeShowFormButton.Location = New System.Drawing.Point(930, 3)
        Me.PedigreeShowFormButton.Name = "PedigreeShowFormButton"
        Me.PedigreeShowFormButton.Size = New System.Drawing.Size(27, 25)
        Me.PedigreeShowFormButton.TabIndex = 194
        Me.ToolTip1.SetToolTip(Me.PedigreeShowFormButton, "Ahnentafel in eigenem Fenster anzeigen")
        Me.PedigreeShowFormButton.UseVisualStyleBackColor = True
        '
        'FFatherPictureBox
        '
        Me.FFatherPictureBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FFatherPictureBox.Location = New System.Drawing.Point(153, 3)
        Me.FFatherPictureBox.Name = "FFatherPictureBox"
        Me.FFatherPictureBox.Size = New System.Drawing.Size(94, 49)
        Me.FFatherPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.FFatherPictureBox.TabIndex = 78
        Me.FFatherPictureBox.TabStop = False
        '
        'FMotherPictureBox
        '
        Me.FMotherPictureBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FMotherPictureBox.Location = New System.Drawing.Point(153, 58)
        Me.FMotherPictureBox.Name = "FMotherPictureBox"
        Me.FMotherPictureBox.Size = New System.Drawing.Size(94, 50)
        Me.FMotherPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.FMotherPictureBox.TabIndex = 79
        Me.FMotherPictureBox.TabStop = False
        '
        'FatherPictureBox
        '
        Me.FatherPictureBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FatherPictureBox.Location = New System.Drawing.Point(153, 3)
        Me.FatherPictureBox.Name = "FatherPictureBox"
        Me.FatherPictureBox.Size = New System.Drawing.Size(94, 111)
        Me.FatherPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.FatherPictureBox.TabIndex = 76
        Me.FatherPictureBox.TabStop = False
        '
        'MotherPictureBox
        '
        Me.MotherPictureBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MotherPictureBox.Location = New System.Drawing.Point(153, 120)
        Me.MotherPictureBox.Name = "MotherPictureBox"
        Me.MotherPictureBox.Size = New System.Drawing.Size(94, 111)
        Me.MotherPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MotherPictureBox.TabIndex = 77
        Me.MotherPictureBox.TabStop = False
        '
        'MFatherPictureBox
        '
        Me.MFatherPictureBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MFatherPictureBox.Location = New System.Drawing.Point(153, 3)
        Me.MFatherPictureBox.Name = "MFatherPictureBox"
        Me.MFatherPictureBox.Size = New System.Drawing.Size(94, 49)
        Me.MFatherPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MFatherPictureBox.TabIndex = 78
        Me.MFatherPictureBox.TabStop = False
        '
        'MMotherPictureBox
        '
        Me.MMotherPictureBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MMotherPictureBox.Location = New System.Drawing.Point(153, 58)
        Me.MMotherPictureBox.Name = "MMotherPictureBox"
        Me.MMotherPictureBox.Size = New System.Drawing.Size(94, 50)
        Me.MMotherPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MMotherPictureBox.TabIndex = 79
        Me.MMotherPictureBox.TabStop = False
        '
        'ShowHolderToolStripMenuItem
        '
        Me.ShowHolderToolStripMenuItem.Image = My.Resources.Resources.User_Group_16
        Me.ShowHolderToolStripMenuItem.Name = "ShowHolderToolStripMenuItem"
        Me.ShowHolderToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.ShowHolderToolStripMenuItem.Text = "Anzeigen in Adressen"
        '
        'DogholderAddToolStripMenuItem
        '
        Me.DogholderAddToolStripMenuItem.Image = My.Resources.Resources.icons8_plus_16
        Me.DogholderAddToolStripMenuItem.Name = "DogholderAddToolStripMenuItem"
        Me.DogholderAddToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.DogholderAddToolStripMenuItem.Text = "Hinzufügen..."
        '
        'DogholderEditToolStripMenuItem
        '
        Me.DogholderEditToolStripMenuItem.Image = My.Resources.Resources.Edit_16
        Me.DogholderEditToolStripMenuItem.Name = "DogholderEditToolStripMenuItem"
        Me.DogholderEditToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.DogholderEditToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.DogholderEditToolStripMenuItem.Text = "Bearbeiten..."
        '
        'DogHolderDeleteToolStripMenuItem
        '
        Me.DogHolderDeleteToolStripMenuItem.Image = My.Resources.Resources.Delete_16
        Me.DogHolderDeleteToolStripMenuItem.Name = "DogHolderDeleteToolStripMenuItem"
        Me.DogHolderDeleteToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.DogHolderDeleteToolStripMenuItem.Text = "Löschen"
        '
        'AnzeigenInAdressenToolStripMenuItem
        '
        Me.AnzeigenInAdressenToolStripMenuItem.Image = My.Resources.Resources.User_Group_16
        Me.AnzeigenInAdressenToolStripMenuItem.Name = "AnzeigenInAdressenToolStripMenuItem"
        Me.AnzeigenInAdressenToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.AnzeigenInAdressenToolStripMenuItem.Text = "Anzeigen in Adressen"
        '
        'OwnerAddToolStripMenuItem
        '
        Me.OwnerAddToolStripMenuItem.Image = My.Resources.Resources.icons8_plus_16
        Me.OwnerAddToolStripMenuItem.Name = "OwnerAddToolStripMenuItem"
        Me.OwnerAddToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.OwnerAddToolStripMenuItem.Text = "Hinzufügen..."
        '
        'DogownerEditToolStripMenuItem
        '
        Me.DogownerEditToolStripMenuItem.Image = My.Resources.Resources.Edit_16
        Me.DogownerEditToolStripMenuItem.Name = "DogownerEditToolStripMenuItem"
        Me.DogownerEditToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.DogownerEditToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.DogownerEditToolStripMenuItem.Text = "Bearbeiten..."
        '
        'DogownerDeleteToolStripMenuItem
        '
        Me.DogownerDeleteToolStripMenuItem.Image = My.Resources.Resources.Delete_16
        Me.DogownerDeleteToolStripMenuItem.Name = "DogownerDeleteToolStripMenuItem"
        Me.DogownerDeleteToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.DogownerDeleteToolStripMenuItem.Text = "Löschen"
        '
        'PropertyAddToolStripMenuItem
        '
        Me.PropertyAddToolStripMenuItem.Image = My.Resources.Resources.icons8_plus_16
        Me.PropertyAddToolStripMenuItem.Name = "PropertyAddToolStripMenuItem"
        Me.PropertyAddToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.PropertyAddToolStripMenuItem.Text = "Hinzufügen"
        '
        'PropertyEditToolStripMenuItem
        '
        Me.PropertyEditToolStripMenuItem.Image = My.Resources.Resources.Edit_16
        Me.PropertyEditToolStripMenuItem.Name = "PropertyEditToolStripMenuItem"
        Me.PropertyEditToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.PropertyEditToolStripMenuItem.Text = "Bearbeiten..."
        '
        'PropertyDeleteToolStripMenuItem
        '
        Me.PropertyDeleteToolStripMenuItem.Image = My.Resources.Resources.Delete_16
        Me.PropertyDeleteToolStripMenuItem.Name = "PropertyDeleteToolStripMenuItem"
        Me.PropertyDeleteToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.PropertyDeleteToolStripMenuItem.Text = "Löschen..."
        '
        'PropertiesMultiAddToolStripMenuItem1
        '
        Me.PropertiesMultiAddToolStripMenuItem1.Image = My.Resources.Resources.add_list_16
        Me.PropertiesMultiAddToolStripMenuItem1.Name = "PropertiesMultiAddToolStripMenuItem1"
        Me.PropertiesMultiAddToolStripMenuItem1.Size = New System.Drawing.Size(181, 22)
        Me.PropertiesMultiAddToolStripMenuItem1.Text = "Mehrfach-Erfassung"
        '
        'DogHealthAdd
        '
        Me.DogHealthAdd.Image = My.Resources.Resources.icons8_plus_16
        Me.DogHealthAdd.Name = "DogHealthAdd"
        Me.DogHealthAdd.Size = New System.Drawing.Size(190, 22)
        Me.DogHealthAdd.Text = "Hinzufügen"
        '
        'DogHealthEdit
        '
        Me.DogHealthEdit.Image = My.Resources.Resources.Edit_16
        Me.DogHealthEdit.Name = "DogHealthEdit"
        Me.DogHealthEdit.Size = New System.Drawing.Size(190, 22)
        Me.DogHealthEdit.Text = "Bearbeiten..."
        '
        'DogHealthDelete
        '
        Me.DogHealthDelete.Image = My.Resources.Resources.Delete_16
        Me.DogHealthDelete.Name = "DogHealthDelete"
        Me.DogHealthDelete.Size = New System.Drawing.Size(190, 22)
        Me.DogHealthDelete.Text = "Löschen..."
        '
        'WechselnZuWürfeToolStripMenuItem
        '
        Me.WechselnZuWürfeToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.WechselnZuWürfeToolStripMenuItem.Image = My.Resources.Resources.Stork_With_Bundle_16
        Me.WechselnZuWürfeToolStripMenuItem.Name = "WechselnZuWürfeToolStripMenuItem"
        Me.WechselnZuWürfeToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.WechselnZuWürfeToolStripMenuItem.Text = "Anzeigen in Würfe"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Image = My.Resources.Resources.icons8_plus_16
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.ShortcutKeyDisplayString = ""
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(178, 22)
        Me.ToolStripMenuItem1.Text = "Hinzufügen"
        '
        'ThrowEditSelected
        '
        Me.ThrowEditSelected.Image = My.Resources.Resources.Edit_16
        Me.ThrowEditSelected.Name = "ThrowEditSelected"
        Me.ThrowEditSelected.ShortcutKeyDisplayString = "F2"
        Me.ThrowEditSelected.Size = New System.Drawing.Size(178, 22)
        Me.ThrowEditSelected.Text = "Bearbeiten..."
        '
        'LitterAnsichtToolStripMenuItem
        '
        Me.LitterAnsichtToolStripMenuItem.DoubleClickEnabled = True
        Me.LitterAnsichtToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LitterAnsichtToolStripMenuItem.Image = My.Resources.Resources.Details_Popup_16
        Me.LitterAnsichtToolStripMenuItem.Name = "LitterAnsichtToolStripMenuItem"
        Me.LitterAnsichtToolStripMenuItem.Size = New System.Drawing.Size(305, 22)
        Me.LitterAnsichtToolStripMenuItem.Text = "Ansicht..."
        '
        'LitterShowPedigreeMenuItem
        '
        Me.LitterShowPedigreeMenuItem.Image = My.Resources.Resources.Flow_Chart_16
        Me.LitterShowPedigreeMenuItem.Name = "LitterShowPedigreeMenuItem"
        Me.LitterShowPedigreeMenuItem.Size = New System.Drawing.Size(305, 22)
        Me.LitterShowPedigreeMenuItem.Text = "Ahnentafel..."
        '
        'LitterBearbeitenToolStripMenuItem
        '
        Me.LitterBearbeitenToolStripMenuItem.Image = My.Resources.Resources.Edit_16
        Me.LitterBearbeitenToolStripMenuItem.Name = "LitterBearbeitenToolStripMenuItem"
        Me.LitterBearbeitenToolStripMenuItem.Size = New System.Drawing.Size(305, 22)
        Me.LitterBearbeitenToolStripMenuItem.Text = "Bearbeiten"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Image = My.Resources.Resources.icons8_plus_16
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(139, 22)
        Me.ToolStripMenuItem5.Text = "Hinzufügen"
        '
        'HonorEditToolStripMenuItem
        '
        Me.HonorEditToolStripMenuItem.Image = My.Resources.Resources.Edit_16
        Me.HonorEditToolStripMenuItem.Name = "HonorEditToolStripMenuItem"
        Me.HonorEditToolStripMenuItem.Size = New System.Drawing.Size(139, 22)
        Me.HonorEditToolStripMenuItem.Text = "Bearbeiten..."
        '
        'HonorDeleteToolStripMenuItem
        '
        Me.HonorDeleteToolStripMenuItem.Image = My.Resources.Resources.Delete_16
        Me.HonorDeleteToolStripMenuItem.Name = "HonorDeleteToolStripMenuItem"
        Me.HonorDeleteToolStripMenuItem.Size = New System.Drawing.Size(139, 22)
        Me.HonorDeleteToolStripMenuItem.Text = "Löschen..."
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
        Me.AddNewPictureBox.TabIndex = 82
        Me.AddNewPictureBox.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.ContextMenuStrip = Me.ContextMenuPictures6
        Me.PictureBox6.Location = New System.Drawing.Point(803, 3)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(126, 137)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox6.TabIndex = 81
        Me.PictureBox6.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.ContextMenuStrip = Me.ContextMenuPictures5
        Me.PictureBox5.Location = New System.Drawing.Point(653, 3)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(126, 137)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox5.TabIndex = 80
        Me.PictureBox5.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.ContextMenuStrip = Me.ContextMenuPictures4
        Me.PictureBox4.Location = New System.Drawing.Point(503, 3)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(126, 137)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox4.TabIndex = 79
        Me.PictureBox4.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.ContextMenuStrip = Me.ContextMenuPictures2
        Me.PictureBox2.Location = New System.Drawing.Point(203, 3)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(126, 137)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabIndex = 77
        Me.PictureBox2.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.ContextMenuStrip = Me.ContextMenuPictures3
        Me.PictureBox3.Location = New System.Drawing.Point(353, 3)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(126, 137)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox3.TabIndex = 78
        Me.PictureBox3.TabStop = False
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
        'ToolStripMenuDogDocOpen
        '
        Me.ToolStripMenuDogDocOpen.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ToolStripMenuDogDocOpen.Image = My.Resources.Resources.External_Link_Squared_16
        Me.ToolStripMenuDogDocOpen.Name = "ToolStripMenuDogDocOpen"
        Me.ToolStripMenuDogDocOpen.Size = New System.Drawing.Size(215, 22)
        Me.ToolStripMenuDogDocOpen.Text = "Datei anzeigen/öffnen"
        '
        'ToolStripMenuDogDocAdd
        '
        Me.ToolStripMenuDogDocAdd.Image = My.Resources.Resources.icons8_plus_16
        Me.ToolStripMenuDogDocAdd.Name = "ToolStripMenuDogDocAdd"
        Me.ToolStripMenuDogDocAdd.Size = New System.Drawing.Size(215, 22)
        Me.ToolStripMenuDogDocAdd.Text = "Datei hinzufügen ..."
        Me.ToolStripMenuDogDocAdd.ToolTipText = "Liste bearbeiten"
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
        'AllToolStripButton
        '
        Me.AllToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.AllToolStripButton.Image = My.Resources.Resources.Alphabetical_Sorting_16
        Me.AllToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.AllToolStripButton.Name = "AllToolStripButton"
        Me.AllToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.AllToolStripButton.Text = "Alle"
        '
        'LetterBToolStripButton
        '
        Me.LetterBToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.LetterBToolStripButton.Image = CType(resources.GetObject("LetterBToolStripButton.Image"), System.Drawing.Image)
        Me.LetterBToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.LetterBToolStripButton.Name = "LetterBToolStripButton"
        Me.LetterBToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.LetterBToolStripButton.Text = "B"
        '
        'LetterCToolStripButton
        '
        Me.LetterCToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.LetterCToolStripButton.Image = CType(resources.GetObject("LetterCToolStripButton.Image"), System.Drawing.Image)
        Me.LetterCToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.LetterCToolStripButton.Name = "LetterCToolStripButton"
        Me.LetterCToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.LetterCToolStripButton.Text = "C"
        '
        'LetterDToolStripButton
        '
        Me.LetterDToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.LetterDToolStripButton.Image = CType(resources.GetObject("LetterDToolStripButton.Image"), System.Drawing.Image)
        Me.LetterDToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.LetterDToolStripButton.Name = "LetterDToolStripButton"
        Me.LetterDToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.LetterDToolStripButton.Text = "D"
        '
        'LetterEToolStripButton
        '
        Me.LetterEToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.LetterEToolStripButton.Image = CType(resources.GetObject("LetterEToolStripButton.Image"), System.Drawing.Image)
        Me.LetterEToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.LetterEToolStripButton.Name = "LetterEToolStripButton"
        Me.LetterEToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.LetterEToolStripButton.Text = "E"
        '
        'LetterFToolStripButton
        '
        Me.LetterFToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.LetterFToolStripButton.Image = CType(resources.GetObject("LetterFToolStripButton.Image"), System.Drawing.Image)
        Me.LetterFToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.LetterFToolStripButton.Name = "LetterFToolStripButton"
        Me.LetterFToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.LetterFToolStripButton.Text = "F"
        '
        'LetterGToolStripButton
        '
        Me.LetterGToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.LetterGToolStripButton.Image = CType(resources.GetObject("LetterGToolStripButton.Image"), System.Drawing.Image)
        Me.LetterGToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.LetterGToolStripButton.Name = "LetterGToolStripButton"
        Me.LetterGToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.LetterGToolStripButton.Text = "G"
        '
        'LetterHToolStripButton
        '
        Me.LetterHToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.LetterHToolStripButton.Image = CType(resources.GetObject("LetterHToolStripButton.Image"), System.Drawing.Image)
        Me.LetterHToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.LetterHToolStripButton.Name = "LetterHToolStripButton"
        Me.LetterHToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.LetterHToolStripButton.Text = "H"
        '
        'LetterIToolStripButton
        '
        Me.LetterIToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.LetterIToolStripButton.Image = CType(resources.GetObject("LetterIToolStripButton.Image"), System.Drawing.Image)
        Me.LetterIToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.LetterIToolStripButton.Name = "LetterIToolStripButton"
        Me.LetterIToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.LetterIToolStripButton.Text = "I"
        '
        'LetterJToolStripButton
        '
        Me.LetterJToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.LetterJToolStripButton.Image = CType(resources.GetObject("LetterJToolStripButton.Image"), System.Drawing.Image)
        Me.LetterJToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.LetterJToolStripButton.Name = "LetterJToolStripButton"
        Me.LetterJToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.LetterJToolStripButton.Text = "J"
        '
        'LetterKToolStripButton
        '
        Me.LetterKToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.LetterKToolStripButton.Image = CType(resources.GetObject("LetterKToolStripButton.Image"), System.Drawing.Image)
        Me.LetterKToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.LetterKToolStripButton.Name = "LetterKToolStripButton"
        Me.LetterKToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.LetterKToolStripButton.Text = "K"
        '
        'LetterLToolStripButton
        '
        Me.LetterLToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.LetterLToolStripButton.Image = CType(resources.GetObject("LetterLToolStripButton.Image"), System.Drawing.Image)
        Me.LetterLToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.LetterLToolStripButton.Name = "LetterLToolStripButton"
        Me.LetterLToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.LetterLToolStripButton.Text = "L"
        '
        'LetterMToolStripButton
        '
        Me.LetterMToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.LetterMToolStripButton.Image = CType(resources.GetObject("LetterMToolStripButton.Image"), System.Drawing.Image)
        Me.LetterMToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.LetterMToolStripButton.Name = "LetterMToolStripButton"
        Me.LetterMToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.LetterMToolStripButton.Text = "M"
        '
        'LetterNToolStripButton
        '
        Me.LetterNToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.LetterNToolStripButton.Image = CType(resources.GetObject("LetterNToolStripButton.Image"), System.Drawing.Image)
        Me.LetterNToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.LetterNToolStripButton.Name = "LetterNToolStripButton"
        Me.LetterNToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.LetterNToolStripButton.Text = "N"
        '
        'LetterOToolStripButton
        '
        Me.LetterOToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.LetterOToolStripButton.Image = CType(resources.GetObject("LetterOToolStripButton.Image"), System.Drawing.Image)
        Me.LetterOToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.LetterOToolStripButton.Name = "LetterOToolStripButton"
        Me.LetterOToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.LetterOToolStripButton.Text = "O"
        '
        'LetterPToolStripButton
        '
        Me.LetterPToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.LetterPToolStripButton.Image = CType(resources.GetObject("LetterPToolStripButton.Image"), System.Drawing.Image)
        Me.LetterPToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.LetterPToolStripButton.Name = "LetterPToolStripButton"
        Me.LetterPToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.LetterPToolStripButton.Text = "P"
        '
        'LetterQToolStripButton
        '
        Me.LetterQToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.LetterQToolStripButton.Image = CType(resources.GetObject("LetterQToolStripButton.Image"), System.Drawing.Image)
        Me.LetterQToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.LetterQToolStripButton.Name = "LetterQToolStripButton"
        Me.LetterQToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.LetterQToolStripButton.Text = "Q"
        '
        'LetterRToolStripButton
        '
        Me.LetterRToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.LetterRToolStripButton.Image = CType(resources.GetObject("LetterRToolStripButton.Image"), System.Drawing.Image)
        Me.LetterRToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.LetterRToolStripButton.Name = "LetterRToolStripButton"
        Me.LetterRToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.LetterRToolStripButton.Text = "R"
        '
        'LetterSToolStripButton
        '
        Me.LetterSToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.LetterSToolStripButton.Image = CType(resources.GetObject("LetterSToolStripButton.Image"), System.Drawing.Image)
        Me.LetterSToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.LetterSToolStripButton.Name = "LetterSToolStripButton"
        Me.LetterSToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.LetterSToolStripButton.Text = "S"
        '
        'LetterTToolStripButton
        '
        Me.LetterTToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.LetterTToolStripButton.Image = CType(resources.GetObject("LetterTToolStripButton.Image"), System.Drawing.Image)
        Me.LetterTToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.LetterTToolStripButton.Name = "LetterTToolStripButton"
        Me.LetterTToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.LetterTToolStripButton.Text = "T"
        '
        'LetterUToolStripButton
        '
        Me.LetterUToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.LetterUToolStripButton.Image = CType(resources.GetObject("LetterUToolStripButton.Image"), System.Drawing.Image)
        Me.LetterUToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.LetterUToolStripButton.Name = "LetterUToolStripButton"
        Me.LetterUToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.LetterUToolStripButton.Text = "U"
        '
        'LetterVToolStripButton
        '
        Me.LetterVToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.LetterVToolStripButton.Image = CType(resources.GetObject("LetterVToolStripButton.Image"), System.Drawing.Image)
        Me.LetterVToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.LetterVToolStripButton.Name = "LetterVToolStripButton"
        Me.LetterVToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.LetterVToolStripButton.Text = "V"
        '
        'LetterWToolStripButton
        '
        Me.LetterWToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.LetterWToolStripButton.Image = CType(resources.GetObject("LetterWToolStripButton.Image"), System.Drawing.Image)
        Me.LetterWToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.LetterWToolStripButton.Name = "LetterWToolStripButton"
        Me.LetterWToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.LetterWToolStripButton.Text = "W"
        '
        'LetterXToolStripButton
        '
        Me.LetterXToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.LetterXToolStripButton.Image = CType(resources.GetObject("LetterXToolStripButton.Image"), System.Drawing.Image)
        Me.LetterXToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.LetterXToolStripButton.Name = "LetterXToolStripButton"
        Me.LetterXToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.LetterXToolStripButton.Text = "X"
        '
        'LetterYToolStripButton
        '
        Me.LetterYToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.LetterYToolStripButton.Image = CType(resources.GetObject("LetterYToolStripButton.Image"), System.Drawing.Image)
        Me.LetterYToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.LetterYToolStripButton.Name = "LetterYToolStripButton"
        Me.LetterYToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.LetterYToolStripButton.Text = "Y"
        '
        'LetterZToolStripButton
        '
        Me.LetterZToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.LetterZToolStripButton.Image = CType(resources.GetObject("LetterZToolStripButton.Image"), System.Drawing.Image)
        Me.LetterZToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.LetterZToolStripButton.Name = "LetterZToolStripButton"
        Me.LetterZToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.LetterZToolStripButton.Text = "Z"
        '
        'ExternalToolStripButton
        '
        Me.ExternalToolStripButton.CheckOnClick = True
        Me.ExternalToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ExternalToolStripButton.Image = CType(resources.GetObject("ExternalToolStripButton.Image"), System.Drawing.Image)
        Me.ExternalToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ExternalToolStripButton.Name = "ExternalToolStripButton"
        Me.ExternalToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.ExternalToolStripButton.Text = "Auch Externe"
        '
        'AliveToolStripButton
        '
        Me.AliveToolStripButton.CheckOnClick = True
        Me.AliveToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.AliveToolStripButton.Image = CType(resources.GetObject("AliveToolStripButton.Image"), System.Drawing.Image)
        Me.AliveToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.AliveToolStripButton.Name = "AliveToolStripButton"
        Me.AliveToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.AliveToolStripButton.Text = "Nur Lebende"
        '
        'AddToolStripButton
        '
        Me.AddToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.AddToolStripButton.Image = CType(resources.GetObject("AddToolStripButton.Image"), System.Drawing.Image)
        Me.AddToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.AddToolStripButton.Name = "AddToolStripButton"
        Me.AddToolStripButton.Size = New System.Drawing.Size(28, 28)
        Me.AddToolStripButton.Text = "Neuer Eintrag"
        '
        'LastChangesToolStripButton
        '
        Me.LastChangesToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.LastChangesToolStripButton.Image = CType(resources.GetObject("LastChangesToolStripButton.Image"), System.Drawing.Image)
        Me.LastChangesToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.LastChangesToolStripButton.Name = "LastChangesToolStripButton"
        Me.LastChangesToolStripButton.Size = New System.Drawing.Size(28, 28)
        Me.LastChangesToolStripButton.Text = "Letzte Änderungen"
        '
        'ToolStripButton7
        '
        Me.ToolStripButton7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton7.Image = CType(resources.GetObject("ToolStripButton7.Image"), System.Drawing.Image)
        Me.ToolStripButton7.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton7.Name = "ToolStripButton7"
        Me.ToolStripButton7.Size = New System.Drawing.Size(28, 28)
        Me.ToolStripButton7.Text = "Suche starten"
        '
        'DogSearchToolStripButton
        '
        Me.DogSearchToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.DogSearchToolStripButton.Image = CType(resources.GetObject("DogSearchToolStripButton.Image"), System.Drawing.Image)
        Me.DogSearchToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.DogSearchToolStripButton.Name = "DogSearchToolStripButton"
        Me.DogSearchToolStripButton.Size = New System.Drawing.Size(28, 28)
        Me.DogSearchToolStripButton.Text = "Suchen nach Eigenschaften"
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton4.Image = CType(resources.GetObject("ToolStripButton4.Image"), System.Drawing.Image)
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(28, 28)
        Me.ToolStripButton4.Text = "ToolStripButton4"
        Me.ToolStripButton4.ToolTipText = "Suche löschen"
        '
        'ViewToolStripButton
        '
        Me.ViewToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ViewToolStripButton.Image = My.Resources.Resources.Details_Popup_16
        Me.ViewToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ViewToolStripButton.Name = "ViewToolStripButton"
        Me.ViewToolStripButton.Size = New System.Drawing.Size(28, 28)
        Me.ViewToolStripButton.Text = "Ansicht"
        Me.ViewToolStripButton.Visible = False
        '
        'BearbeitenToolStripButton
        '
        Me.BearbeitenToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BearbeitenToolStripButton.Image = My.Resources.Resources.Edit_16
        Me.BearbeitenToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BearbeitenToolStripButton.Name = "BearbeitenToolStripButton"
        Me.BearbeitenToolStripButton.Size = New System.Drawing.Size(28, 28)
        Me.BearbeitenToolStripButton.Text = "Eintrag Bearbeiten"
        Me.BearbeitenToolStripButton.ToolTipText = "Bearbeiten"
        Me.BearbeitenToolStripButton.Visible = False
        '
        'EntfernenToolStripButton
        '
        Me.EntfernenToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.EntfernenToolStripButton.Image = My.Resources.Resources.Delete_16
        Me.EntfernenToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.EntfernenToolStripButton.Name = "EntfernenToolStripButton"
        Me.EntfernenToolStripButton.Size = New System.Drawing.Size(28, 28)
        Me.EntfernenToolStripButton.Text = "Entfernen"
        Me.EntfernenToolStripButton.ToolTipText = "Löschen"
        Me.EntfernenToolStripButton.Visible = False
        '
        'DruckenToolStripButton
        '
        Me.DruckenToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.DruckenToolStripButton.Image = CType(resources.GetObject("DruckenToolStripButton.Image"), System.Drawing.Image)
        Me.DruckenToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.DruckenToolStripButton.Name = "DruckenToolStripButton"
        Me.DruckenToolStripButton.Size = New System.Drawing.Size(28, 28)
        Me.DruckenToolStripButton.Text = "Drucken"
        Me.DruckenToolStripButton.ToolTipText = "Liste Drucken"
        '
        'ExportCSVToolStripButton
        '
        Me.ExportCSVToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ExportCSVToolStripButton.Image = CType(resources.GetObject("ExportCSVToolStripButton.Image"), System.Drawing.Image)
        Me.ExportCSVToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ExportCSVToolStripButton.Name = "ExportCSVToolStripButton"
        Me.ExportCSVToolStripButton.Size = New System.Drawing.Size(28, 28)
        Me.ExportCSVToolStripButton.Text = "Export nach CSV"
        '
        'ExportXLSToolStripButton
        '
        Me.ExportXLSToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ExportXLSToolStripButton.Image = CType(resources.GetObject("ExportXLSToolStripButton.Image"), System.Drawing.Image)
        Me.ExportXLSToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ExportXLSToolStripButton.Name = "ExportXLSToolStripButton"
        Me.ExportXLSToolStripButton.Size = New System.Drawing.Size(28, 28)
        Me.ExportXLSToolStripButton.Text = "Export nach XLS"
        '
        'ImportXLSToolStripButton
        '
        Me.ImportXLSToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ImportXLSToolStripButton.Enabled = False
        Me.ImportXLSToolStripButton.Image = CType(resources.GetObject("ImportXLSToolStripButton.Image"), System.Drawing.Image)
        Me.ImportXLSToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ImportXLSToolStripButton.Name = "ImportXLSToolStripButton"
        Me.ImportXLSToolStripButton.Size = New System.Drawing.Size(28, 28)
        Me.ImportXLSToolStripButton.Text = "Import Hunde aus XLS Datei"
        '
        'DogPictureDeleteToolStripMenuItem1
        '
        Me.DogPictureDeleteToolStripMenuItem1.Image = My.Resources.Resources.Delete_16
        Me.DogPictureDeleteToolStripMenuItem1.Name = "DogPictureDeleteToolStripMenuItem1"
        Me.DogPictureDeleteToolStripMenuItem1.Size = New System.Drawing.Size(198, 22)
        Me.DogPictureDeleteToolStripMenuItem1.Text = "Entfernen"
        '
        'DogPictureDeleteToolStripMenuItem6
        '
        Me.DogPictureDeleteToolStripMenuItem6.Image = My.Resources.Resources.Delete_16
        Me.DogPictureDeleteToolStripMenuItem6.Name = "DogPictureDeleteToolStripMenuItem6"
        Me.DogPictureDeleteToolStripMenuItem6.Size = New System.Drawing.Size(198, 22)
        Me.DogPictureDeleteToolStripMenuItem6.Text = "Entfernen.."
        '
        'DogPictureDeleteToolStripMenuItem5
        '
        Me.DogPictureDeleteToolStripMenuItem5.Image = My.Resources.Resources.Delete_16
        Me.DogPictureDeleteToolStripMenuItem5.Name = "DogPictureDeleteToolStripMenuItem5"
        Me.DogPictureDeleteToolStripMenuItem5.Size = New System.Drawing.Size(198, 22)
        Me.DogPictureDeleteToolStripMenuItem5.Text = "Entfernen.."
        '
        'DogPictureDeleteToolStripMenuItem4
        '
        Me.DogPictureDeleteToolStripMenuItem4.Image = My.Resources.Resources.Delete_16
        Me.DogPictureDeleteToolStripMenuItem4.Name = "DogPictureDeleteToolStripMenuItem4"
        Me.DogPictureDeleteToolStripMenuItem4.Size = New System.Drawing.Size(198, 22)
        Me.DogPictureDeleteToolStripMenuItem4.Text = "Entfernen.."
        '
        'DogPictureDeleteToolStripMenuItem2
        '
        Me.DogPictureDeleteToolStripMenuItem2.Image = My.Resources.Resources.Delete_16
        Me.DogPictureDeleteToolStripMenuItem2.Name = "DogPictureDeleteToolStripMenuItem2"
        Me.DogPictureDeleteToolStripMenuItem2.Size = New System.Drawing.Size(198, 22)
        Me.DogPictureDeleteToolStripMenuItem2.Text = "Entfernen.."
        '
        'DogPictureDeleteToolStripMenuItem3
        '
        Me.DogPictureDeleteToolStripMenuItem3.Image = My.Resources.Resources.Delete_16
        Me.DogPictureDeleteToolStripMenuItem3.Name = "DogPictureDeleteToolStripMenuItem3"
        Me.DogPictureDeleteToolStripMenuItem3.Size = New System.Drawing.Size(198, 22)
        Me.DogPictureDeleteToolStripMenuItem3.Text = "Entfernen.."
        '
        'frmDogs
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(984, 628)
        Me.ControlBox = False
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.LettersToolStrip)
        Me.Controls.Add(Me.ToolStrip1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDogs"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Hunde"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuDog.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPageDog.ResumeLayout(False)
        Me.TabPageDog.PerformLayout()
        Me.MainPanel.ResumeLayout(False)
        Me.MainPanel.PerformLayout()
        CType(Me.CommentsDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageDescription.ResumeLayout(False)
        Me.TabPageDescription.PerformLayout()
        Me.TabPagePedegree.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.TableLayoutPanel6.PerformLayout()
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.TableLayoutPanel7.ResumeLayout(False)
        Me.TableLayoutPanel7.PerformLayout()
        Me.TableLayoutPanel8.ResumeLayout(False)
        Me.TableLayoutPanel8.PerformLayout()
        Me.TabPageOwners.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.HolderDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HolderContextMenuStrip.ResumeLayout(False)
        CType(Me.OwnerDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OwnerContextMenuStrip.ResumeLayout(False)
        Me.TabPageProperties.ResumeLayout(False)
        CType(Me.DataGridViewDogProperties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuDogProperties.ResumeLayout(False)
        Me.TabPageHealth.ResumeLayout(False)
        CType(Me.DataGridViewDogHealth, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuDogHealth.ResumeLayout(False)
        Me.TabPageThrows.ResumeLayout(False)
        CType(Me.ThrowsDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuThrow.ResumeLayout(False)
        Me.TabPageLitters.ResumeLayout(False)
        CType(Me.DataGridViewLitters, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuDogLitters.ResumeLayout(False)
        Me.TabPageHonors.ResumeLayout(False)
        CType(Me.DataGridViewHonors, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStripHonors.ResumeLayout(False)
        Me.TabPagePictures.ResumeLayout(False)
        Me.PictureTableLayoutPanel.ResumeLayout(False)
        Me.ContextMenuPictures1.ResumeLayout(False)
        Me.ContextMenuPictures6.ResumeLayout(False)
        Me.ContextMenuPictures5.ResumeLayout(False)
        Me.ContextMenuPictures4.ResumeLayout(False)
        Me.ContextMenuPictures2.ResumeLayout(False)
        Me.ContextMenuPictures3.ResumeLayout(False)
        Me.TabPageDocuments.ResumeLayout(False)
        CType(Me.DataGridViewDocuments, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuDocuments.ResumeLayout(False)
        Me.TabPageRemarks.ResumeLayout(False)
        Me.TabPageRemarks.PerformLayout()
        Me.LettersToolStrip.ResumeLayout(False)
        Me.LettersToolStrip.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.PictureBoxMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FFatherPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FMotherPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FatherPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MotherPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MFatherPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MMotherPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AddNewPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
