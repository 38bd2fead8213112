<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmBreedControls
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These controls are declared WithEvents so that Handles clauses can bind to them. Assigning
    ''' another instance to one of these fields moves those handlers to the new control and detaches
    ''' them from the old one. Friend makes every one of them reachable from any code in this
    ''' assembly, not only from this form.
    ''' </summary>
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' A TabControl shows only the controls of its selected page. A TabPage field such as
    ''' TabPageMain, TabPageNotes or TabPageInspectors appears as a tab only after it is added to a
    ''' TabControl's TabPages collection.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPageMain As System.Windows.Forms.TabPage
    Friend WithEvents KennelAdressLabel As System.Windows.Forms.Label
    Friend WithEvents ThrowLabel As System.Windows.Forms.Label
    Friend WithEvents KennelLabel As System.Windows.Forms.Label
    Friend WithEvents TabPageNotes As System.Windows.Forms.TabPage
    ''' <summary>
    ''' While NotesTextbox is Nothing, any read of its Text throws a NullReferenceException, as it
    ''' does for every field here. Handlers bound with Handles are attached only once a control has
    ''' been assigned.
    ''' </summary>
    Friend WithEvents NotesTextbox As System.Windows.Forms.TextBox
    Friend WithEvents TabPageImages As System.Windows.Forms.TabPage
    ''' <summary>
    ''' A ContextMenuStrip appears only when it is shown from code or when it is assigned to some
    ''' control's ContextMenuStrip property. Declaring it next to its menu items does not connect
    ''' them.
    ''' </summary>
    Friend WithEvents ContextMenuConrols As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents EditSelectedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeletSelectedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabPageDocs As System.Windows.Forms.TabPage
    ''' <summary>
    ''' A SplitContainer holds exactly two panels, Panel1 and Panel2, divided by a splitter the user
    ''' can drag. Children are added to one of those panels, not to the container itself.
    ''' </summary>
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    ''' <summary>
    ''' A DataGridViewImageColumn draws each cell's value as an image. A cell whose value is Nothing
    ''' shows the column's null placeholder image unless its NullValue style is changed.
    ''' </summary>
    Friend WithEvents DataGridViewImageColumn1 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents SearchToolStripLabel As System.Windows.Forms.ToolStripLabel
    ''' <summary>
    ''' A ToolStripTextBox exposes its text through Text and raises TextChanged on each edit. Search
    ''' code that reads it should treat an empty string as a possible value.
    ''' </summary>
    Friend WithEvents SearchTextToolStripTextBox As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents SearchToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SearchClearToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' A ToolStripLabel only displays text and never takes keyboard focus, so a count written here
    ''' cannot be edited by the user.
    ''' </summary>
    Friend WithEvents CountToolStripLabel As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AdressAddToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents AdressEditToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents SecurityToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabPageDescription As System.Windows.Forms.TabPage
    Friend WithEvents ContextMenuDocuments As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuDogDocOpen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuDogDocAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuDogDocUpdate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuDogDocEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemDogDocDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DataGridViewDocuments As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemIDLabel As System.Windows.Forms.Label
    ''' <summary>
    ''' ContextMenuPictures1 to 6 each pair with one delete item and one set-main item carrying the
    ''' same digit. In these declarations the matching digit is the only link between a menu and its
    ''' items, so an added set has to follow the same numbering.
    ''' </summary>
    Friend WithEvents ContextMenuPictures3 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ItemPictureDeleteToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ItemPictureSetMainBenutzenToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuPictures4 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ItemPictureDeleteToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ItemPictureSetMainBenutzenToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuPictures5 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ItemPictureDeleteToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ItemPictureSetMainBenutzenToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuPictures6 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ItemPictureDeleteToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ItemPictureSetMainBenutzenToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The highest Value a user can reach on an HScrollBar is Maximum minus LargeChange plus one.
    ''' For example, with Minimum 0, Maximum 10 and LargeChange 3, dragging stops at 8, while code
    ''' can still assign values up to 10.
    ''' </summary>
    Friend WithEvents HScrollBarPictures As System.Windows.Forms.HScrollBar
    ''' <summary>
    ''' A TableLayoutPanel places each child in a row-and-column cell, one control per cell, so each
    ''' PictureBox's position comes from its cell and not from its Location.
    ''' </summary>
    Friend WithEvents PictureTableLayoutPanel As System.Windows.Forms.TableLayoutPanel
    ''' <summary>
    ''' PictureBox6, 5, 1, 4, 2 and 3 are declared out of order. Declaration order has no effect on
    ''' layout, tab order or event binding.
    ''' </summary>
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents DescriptionTextBox As System.Windows.Forms.TextBox
    Friend WithEvents AddNewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KommentarHinzufügenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuPictures1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ItemPictureDeleteToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ItemPictureSetMainBenutzenToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuPictures2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ItemPictureDeleteToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ItemPictureSetMainBenutzenToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BreedControlTypeLabel As System.Windows.Forms.Label
    Friend WithEvents LastChangeToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ByDateToolStripButton As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' A Button raises Click both from the mouse and from the keyboard when it has focus, so a
    ''' Handles clause on it covers both.
    ''' </summary>
    Friend WithEvents AddCommentButton As System.Windows.Forms.Button
    ''' <summary>
    ''' CommentsDataGridView's columns are the four fields that follow. One of them is named
    ''' AccountID, unlike the numbered column fields, and it is used under that name as it stands.
    ''' </summary>
    Friend WithEvents CommentsDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn32 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AccountID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewImageColumn2 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents DataGridViewTextBoxColumn33 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' A PictureBox raises Click like other controls, so AddNewPictureBox can act as a button even
    ''' though it cannot take focus from the Tab key.
    ''' </summary>
    Friend WithEvents AddNewPictureBox As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' ToolStripMenuItem1 has the type ToolStripSeparator, not ToolStripMenuItem. Code that casts
    ''' it to a menu item fails at run time.
    ''' </summary>
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' A LinkLabel raises LinkClicked rather than relying on Click. FemaledogLabel and MaledogLabel
    ''' therefore need handlers on LinkClicked to react to their links.
    ''' </summary>
    Friend WithEvents FemaledogLabel As System.Windows.Forms.LinkLabel
    Friend WithEvents MaledogLabel As System.Windows.Forms.LinkLabel
    Friend WithEvents ControlStatusLabel As System.Windows.Forms.Label
    Friend WithEvents ControlDateLabel As System.Windows.Forms.Label
    Friend WithEvents TabPageInspectors As System.Windows.Forms.TabPage
    ''' <summary>
    ''' InspectorsDataGridView's two columns are DataGridViewTextBoxColumn6 and 7. The
    ''' ContextMenuInspectors items have to be assigned to a control's menu before users can reach
    ''' them.
    ''' </summary>
    Friend WithEvents InspectorsDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ContextMenuInspectors As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents InspectorsAddToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InspectorsDeleteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' ShowYearLastToolStripButton, ShowYearToolStripButton and ShowYearNextToolStripButton are
    ''' plain ToolStripButtons. They toggle a checked state only if CheckOnClick is set on them.
    ''' </summary>
    Friend WithEvents ShowYearLastToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ShowYearToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ShowYearNextToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ThrowGiveLabel As System.Windows.Forms.Label
    Friend WithEvents ThrowThrownLabel As System.Windows.Forms.Label
    Friend WithEvents ThrowCoveredLabel As System.Windows.Forms.Label
    ''' <summary>
    ''' PictureBox7 to 9 are declared apart from PictureBox1 to 6 and are not among the controls
    ''' paired with the numbered picture menus.
    ''' </summary>
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Column0 to Column6 skip the number 3, and their declaration order differs from their
    ''' numbers. The position of a column in a grid comes from its index in the grid's Columns
    ''' collection and its DisplayIndex, not from these names.
    ''' </summary>
    Friend WithEvents Column0 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' Export2CSVToolStripButton is a ToolStripButton like the search buttons, and reacts to users
    ''' only through its Click event.
    ''' </summary>
    Friend WithEvents Export2CSVToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents MainPanel As System.Windows.Forms.Panel
    ''' <summary>
    ''' A Label with AutoSize set grows to fit its text, so a long status message can push
    ''' StatusInfoLabel beyond the space around it.
    ''' </summary>
    Friend WithEvents StatusInfoLabel As System.Windows.Forms.Label

    ' ======================================================================================================
    ' ============================================ Globals =================================================
    ' ======================================================================================================
End Class
