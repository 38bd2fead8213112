<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmKennels
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control field is declared WithEvents because a Handles clause can only name a
    ''' WithEvents field. Turning one into a plain field, or renaming it without updating its
    ''' handlers, makes those Handles clauses fail to compile.
    ''' </summary>
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' Because these fields are WithEvents, assigning a different control to one of them at run
    ''' time detaches its Handles-clause handlers from the old control and attaches them to the new
    ''' one. Assigning Nothing leaves those handlers attached to no control.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPageMain As System.Windows.Forms.TabPage
    Friend WithEvents PictureBoxMain As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' The phone labels, and the award labels below, are declared in descending order. Declaration
    ''' order has no effect on where a control appears or on its tab order, which come from each
    ''' control's own Location, Dock and TabIndex properties.
    ''' </summary>
    Friend WithEvents Phone2Label As System.Windows.Forms.Label
    Friend WithEvents Phone1Label As System.Windows.Forms.Label
    Friend WithEvents Award3Label As System.Windows.Forms.Label
    Friend WithEvents Award2Label As System.Windows.Forms.Label
    Friend WithEvents Award1Label As System.Windows.Forms.Label
    Friend WithEvents BreederLabel As System.Windows.Forms.Label
    Friend WithEvents KennelLabel As System.Windows.Forms.Label
    Friend WithEvents TabPageNotes As System.Windows.Forms.TabPage
    Friend WithEvents NotesTextbox As System.Windows.Forms.TextBox
    Friend WithEvents TabPageImages As System.Windows.Forms.TabPage
    Friend WithEvents ContextMenuKennel As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ShowSelectedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' ToolStripMenuItem1 is a ToolStripSeparator, not a menu item. Code that casts the kennel
    ''' menu's items to ToolStripMenuItem has to skip entries like this one.
    ''' </summary>
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' AddNewToolStripMenuItem and the later field AddNew are two separate menu items, so a handler
    ''' named in a Handles clause for one does not run when the other is clicked.
    ''' </summary>
    Friend WithEvents AddNewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditSelectedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The field is spelled DeletSelected, and every Handles clause or reference must use exactly
    ''' that spelling. A text search for DeleteSelected will not find it.
    ''' </summary>
    Friend WithEvents DeletSelectedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' WebLinkLabel and the two email fields below are LinkLabel controls, which derive from Label.
    ''' They raise LinkClicked when their link area is clicked, and code that only reads or sets
    ''' their Text can treat them as ordinary labels.
    ''' </summary>
    Friend WithEvents WebLinkLabel As System.Windows.Forms.LinkLabel
    Friend WithEvents TabPageDocs As System.Windows.Forms.TabPage
    Friend WithEvents Email1Label As System.Windows.Forms.LinkLabel
    Friend WithEvents Email2Label As System.Windows.Forms.LinkLabel
    ''' <summary>
    ''' ID2Label and KennelID are Label controls, so any identifier they show is held as a string in
    ''' Text. Numeric use needs a conversion that allows for text that is not a number.
    ''' </summary>
    Friend WithEvents ID2Label As System.Windows.Forms.Label
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    ''' <summary>
    ''' An image column's cells draw the library's default placeholder image when their value is
    ''' Nothing unless the column's null value is changed, so a row with no image still shows a
    ''' picture.
    ''' </summary>
    Friend WithEvents DataGridViewImageColumn1 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents SearchToolStripLabel As System.Windows.Forms.ToolStripLabel
    ''' <summary>
    ''' SearchTextToolStripTextBox is a ToolStripTextBox, a wrapper rather than a TextBox itself.
    ''' Its text is read through Text, and the hosted TextBox with its full set of properties is
    ''' reached through its TextBox property.
    ''' </summary>
    Friend WithEvents SearchTextToolStripTextBox As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents SearchToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SearchClearToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CountToolStripLabel As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' The Adress spelling is shared by AdressAddToolStripButton, AdressLabel and the Adress
    ''' column, so searches for these members must use that spelling.
    ''' </summary>
    Friend WithEvents AdressAddToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SecurityToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabPageDescription As System.Windows.Forms.TabPage
    Friend WithEvents TabPageThrows As System.Windows.Forms.TabPage
    Friend WithEvents TabPageEducation As System.Windows.Forms.TabPage
    ''' <summary>
    ''' A search on the prefix ToolStripMenuDogDoc finds the Open, Add, Update and Edit items. It
    ''' does not find the delete item, which is named ToolStripMenuItemDogDocDelete.
    ''' </summary>
    Friend WithEvents ContextMenuDocuments As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuDogDocOpen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuDogDocAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuDogDocUpdate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuDogDocEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemDogDocDelete As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The text column numbers run 1 to 5 here and then 6, 8, 9, 7, 10, 13, 32, 33, 11 and onward
    ''' out of order further down, so a column's number says nothing about its grid or position. Its
    ''' on-screen order comes from DisplayIndex.
    ''' </summary>
    Friend WithEvents DataGridViewDocuments As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents KennelID As System.Windows.Forms.Label
    ''' <summary>
    ''' Six picture menus are declared, numbered 1 to 6, and each has a delete item and a set-main
    ''' item carrying the same digit. That shared digit is what pairs a menu with its two items,
    ''' while the picture boxes are numbered from PictureBox1 to PictureBox8.
    ''' </summary>
    Friend WithEvents ContextMenuPictures1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents DogPictureDeleteToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DogPictureSetMainBenutzenToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuPictures2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents DogPictureDeleteToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DogPictureSetMainBenutzenToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuPictures3 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents DogPictureDeleteToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DogPictureSetMainBenutzenToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuPictures4 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents DogPictureSetMainBenutzenToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuPictures5 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents DogPictureDeleteToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DogPictureSetMainBenutzenToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuPictures6 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents DogPictureDeleteToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DogPictureSetMainBenutzenToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A user scrolling HScrollBarPictures stops at Maximum minus LargeChange plus one, not at
    ''' Maximum. With Minimum 0, Maximum 9 and LargeChange 6, the highest value reached by dragging
    ''' is 4, though code may still set Value up to 9.
    ''' </summary>
    Friend WithEvents HScrollBarPictures As System.Windows.Forms.HScrollBar
    Friend WithEvents PictureTableLayoutPanel As System.Windows.Forms.TableLayoutPanel
    ''' <summary>
    ''' The six picture boxes are declared in the order 6, 5, 1, 4, 2, 3. Their on-screen position
    ''' comes from layout properties, not from this order.
    ''' </summary>
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents DescriptionTextBox As System.Windows.Forms.TextBox
    Friend WithEvents AdressLabel As System.Windows.Forms.Label
    ''' <summary>
    ''' This identifier contains the letter ü, which VB accepts in names, so references and Handles
    ''' clauses must use the same character. Zuchtstätte below, with ä, follows the same rule.
    ''' </summary>
    Friend WithEvents KommentarHinzufügenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' LastChangesToolStripButton and ShowAllToolStripButton are ToolStripButtons, which toggle
    ''' their Checked state on a click only when CheckOnClick is set. Otherwise a click just raises
    ''' Click.
    ''' </summary>
    Friend WithEvents LastChangesToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ShowAllToolStripButton As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' A column field's name, such as Datum, Welpen or Wurf, is only its designer name. The value a
    ''' bound column shows comes from its DataPropertyName, and its header from HeaderText.
    ''' </summary>
    Friend WithEvents ThrowsDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Datum As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Welpen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ContextMenuThrow As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents AddNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ThrowEditSelected As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' TabPageControls and ControlsDataGridView only begin with the word Controls. Unlike location
    ''' and Visible, these names do not hide the form's inherited Controls collection.
    ''' </summary>
    Friend WithEvents TabPageControls As System.Windows.Forms.TabPage
    Friend WithEvents ContextMenuControls As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents AddControlToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditControlToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ControlsDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Wurf As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TabPageProperties As System.Windows.Forms.TabPage
    Friend WithEvents ContextMenuProperties As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents PropertyAddToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PropertyEditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PropertyDeleteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DataGridViewProperties As System.Windows.Forms.DataGridView
    Friend WithEvents AddCommentButton As System.Windows.Forms.Button
    Friend WithEvents CommentsDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn32 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AccountID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewImageColumn2 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents DataGridViewTextBoxColumn33 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' AddNewPictureBox is a PictureBox, which takes no keyboard focus by default. An action tied
    ''' to it is reached with the mouse, not with Tab and Enter as a Button would be.
    ''' </summary>
    Friend WithEvents AddNewPictureBox As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' The delete item for the fourth picture menu is declared here, apart from its siblings. The
    ''' pairs are still matched by the digit in the name: menu 4 goes with
    ''' DogPictureSetMainBenutzenToolStripMenuItem4.
    ''' </summary>
    Friend WithEvents DogPictureDeleteToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' This name is written with a lower-case s in Toolstrip. VB ignores case, so
    ''' Export2CSVToolStripButton refers to the same field, while case-sensitive text searches treat
    ''' the two spellings as different.
    ''' </summary>
    Friend WithEvents Export2CSVToolstripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents WechselnZuWürfeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents WechselnZuKontrollenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' From here on the field types are written without the System.Windows.Forms prefix. They
    ''' compile only while that namespace is imported, whereas the fully qualified fields above do
    ''' not depend on the import.
    ''' </summary>
    Friend WithEvents FormationsDataGridView As DataGridView
    Friend WithEvents ContextMenuFormations As ContextMenuStrip
    Friend WithEvents AddFormationToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents EditFormationToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DeleteFormationToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DataGridViewTextBoxColumn12 As DataGridViewTextBoxColumn
    ''' <summary>
    ''' Sichtbar and the later Visible field are two different image columns, and only Visible hides
    ''' the form's inherited property.
    ''' </summary>
    Friend WithEvents Sichtbar As DataGridViewImageColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As DataGridViewTextBoxColumn
    Friend WithEvents Zuchtstätte As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn21 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn22 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn23 As DataGridViewTextBoxColumn
    Friend WithEvents Bemerkungen As DataGridViewTextBoxColumn
    Friend WithEvents MainPanel As Panel
    Friend WithEvents StatusInfoLabel As Label
    ''' <summary>
    ''' The fields from Column0 to Web belong to one column set. The last fields of this list
    ''' (Column0 to Web) sit after the other grids' columns rather than grouped with any one grid.
    ''' </summary>
    Friend WithEvents Column0 As DataGridViewTextBoxColumn
    ''' <summary>
    ''' Status is an image column whose name matches no inherited form member, so unlike location
    ''' and Visible it hides nothing.
    ''' </summary>
    Friend WithEvents Status As DataGridViewImageColumn
    ''' <summary>
    ''' VB names are case-insensitive, so this field named location hides the form's inherited
    ''' Location property inside this class. Unqualified Location refers to this column, and the
    ''' form's own position has to be reached through MyBase.Location.
    ''' </summary>
    Friend WithEvents location As DataGridViewImageColumn
    ''' <summary>
    ''' This field hides the form's inherited Visible property in the same way. Inside this class,
    ''' Visible and Me.Visible refer to this column, and only MyBase.Visible shows or hides the
    ''' form.
    ''' </summary>
    Friend WithEvents Visible As DataGridViewImageColumn
    Friend WithEvents Column1 As DataGridViewTextBoxColumn
    Friend WithEvents Column2 As DataGridViewTextBoxColumn
    Friend WithEvents Adress As DataGridViewTextBoxColumn
    Friend WithEvents Phone As DataGridViewTextBoxColumn
    Friend WithEvents Email As DataGridViewTextBoxColumn
    Friend WithEvents EmailIntern As DataGridViewTextBoxColumn
    Friend WithEvents Web As DataGridViewTextBoxColumn

End Class
