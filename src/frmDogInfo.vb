' Declares the controls of a Windows Forms window that shows one dog's record. The window has
' header labels and a main picture box, and tab pages for description, pedigree, owners,
' properties, health, throws, litters, pictures, documents, remarks and studbook identifiers. It
' also has DataGridViews, text boxes, pedigree link labels, picture boxes and a horizontal scroll
' bar. Every control field is Friend WithEvents, so handlers can bind to them through Handles
' clauses, and the runtime moves those handlers whenever a field is reassigned. Two private fields
' at the end, a byte array and a path string, keep state for the form's whole lifetime.
Imports Qios.DevSuite.Components

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmDogInfo
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Like every control field here, PictureBoxMain is Friend, so any code in the same assembly
    ''' can read or set it directly, not only this form; renaming one or narrowing its access can
    ''' break callers elsewhere in the assembly.
    ''' </summary>
    Friend WithEvents PictureBoxMain As Windows.Forms.PictureBox
    Friend WithEvents MainPanel As Windows.Forms.Panel
    Friend WithEvents StatusInfoLabel As Windows.Forms.Label
    Friend WithEvents lblID As Windows.Forms.Label
    Friend WithEvents DognameLabel As Windows.Forms.Label
    ''' <summary>
    ''' Because these fields are WithEvents, assigning a new TabControl or TabPage to one detaches
    ''' every Handles-bound handler from the old object and attaches it to the new one; a control
    ''' swapped in through the Controls collection alone gets no handlers.
    ''' </summary>
    Friend WithEvents TabControl1 As Windows.Forms.TabControl
    Friend WithEvents TabPageDescription As Windows.Forms.TabPage
    Friend WithEvents DescriptionTextBox As Windows.Forms.TextBox
    Friend WithEvents TabPagePedegree As Windows.Forms.TabPage
    Friend WithEvents TabPageOwners As Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel1 As Windows.Forms.TableLayoutPanel
    Friend WithEvents HolderDataGridView As Windows.Forms.DataGridView
    Friend WithEvents holder_id As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents holder_name As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents holder_from As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents holder_until As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents holder_notes As Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' The holder and owner grids each have their own column objects, and a DataGridViewColumn can
    ''' belong to only one grid at a time, so the two grids cannot share columns even though their
    ''' shapes match.
    ''' </summary>
    Friend WithEvents OwnerDataGridView As Windows.Forms.DataGridView
    Friend WithEvents ownder_id As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents owner_name As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents owner_date_from As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents owner_date_until As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ownder_notes As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TabPageProperties As Windows.Forms.TabPage
    Friend WithEvents TabPageHealth As Windows.Forms.TabPage
    Friend WithEvents TabPageThrows As Windows.Forms.TabPage
    Friend WithEvents TabPageLitters As Windows.Forms.TabPage
    Friend WithEvents TabPagePictures As Windows.Forms.TabPage
    ''' <summary>
    ''' A user can drag or page this scroll bar only up to Maximum − LargeChange + 1, although code
    ''' may set Value up to Maximum. With Minimum 0, Maximum 11 and LargeChange 6, scrolling stops
    ''' at Value 6, so any paging over the six picture boxes must choose Maximum with this in mind.
    ''' </summary>
    Friend WithEvents HScrollBarPictures As Windows.Forms.HScrollBar
    Friend WithEvents DogPictureTableLayoutPanel As Windows.Forms.TableLayoutPanel
    ''' <summary>
    ''' The order in which PictureBox6 through PictureBox3 are declared says nothing about where
    ''' they sit in DogPictureTableLayoutPanel; each box's cell comes from the row and column it is
    ''' given when added to the panel.
    ''' </summary>
    Friend WithEvents PictureBox6 As Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As Windows.Forms.PictureBox
    Friend WithEvents TabPageDocuments As Windows.Forms.TabPage
    Friend WithEvents DataGridViewDocuments As Windows.Forms.DataGridView
    ''' <summary>
    ''' The order of these column declarations does not set the order of columns in the documents
    ''' grid; on screen, columns follow their order in the grid's Columns collection unless
    ''' DisplayIndex is changed.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn1 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TabPageRemarks As Windows.Forms.TabPage
    Friend WithEvents txtNotes As Windows.Forms.TextBox
    Friend WithEvents StuddogIdentifiers As Windows.Forms.TabPage
    Friend WithEvents StudbooksIDGridView As Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn27 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Land As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn28 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn29 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NicknameLabel As Windows.Forms.Label
    Friend WithEvents DOBLabel As Windows.Forms.Label
    Friend WithEvents GenderLabel As Windows.Forms.Label
    Friend WithEvents KennungLabel As Windows.Forms.Label
    Friend WithEvents ChipLabel As Windows.Forms.Label
    ''' <summary>
    ''' Clicking a LinkLabel raises LinkClicked but opens nothing by itself and does not mark the
    ''' link as visited, so a handler must start the target and set LinkVisited if that is wanted.
    ''' </summary>
    Friend WithEvents WebLinkLabel As Windows.Forms.LinkLabel
    Friend WithEvents BreederLabel As Windows.Forms.Label
    Friend WithEvents SourceTitleLabel As Windows.Forms.Label
    Friend WithEvents SourceLabel As Windows.Forms.Label
    Friend WithEvents SourceLinkLabel As Windows.Forms.LinkLabel
    Friend WithEvents DogID2Label As Windows.Forms.Label
    Friend WithEvents DogID As Windows.Forms.Label
    Friend WithEvents EditButton As Windows.Forms.Button
    Friend WithEvents TableLayoutPanel2 As Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel4 As Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel6 As Windows.Forms.TableLayoutPanel
    ''' <summary>
    ''' Each pedigree LinkLabel and PictureBox is a separate named field, so code that fills the
    ''' pedigree has to address each one by name, and renaming any of them breaks the Handles
    ''' clauses that refer to it.
    ''' </summary>
    Friend WithEvents FMMotherLabel As Windows.Forms.LinkLabel
    Friend WithEvents FMFatherLabel As Windows.Forms.LinkLabel
    Friend WithEvents FFatherPictureBox As Windows.Forms.PictureBox
    Friend WithEvents FMotherPictureBox As Windows.Forms.PictureBox
    Friend WithEvents FFatherLabel As Windows.Forms.LinkLabel
    Friend WithEvents FMotherLabel As Windows.Forms.LinkLabel
    Friend WithEvents TableLayoutPanel5 As Windows.Forms.TableLayoutPanel
    Friend WithEvents FFMotherLabel As Windows.Forms.LinkLabel
    Friend WithEvents FFFatherLabel As Windows.Forms.LinkLabel
    Friend WithEvents FatherPictureBox As Windows.Forms.PictureBox
    Friend WithEvents MotherPictureBox As Windows.Forms.PictureBox
    Friend WithEvents FatherLabel As Windows.Forms.LinkLabel
    Friend WithEvents MotherLabel As Windows.Forms.LinkLabel
    Friend WithEvents TableLayoutPanel3 As Windows.Forms.TableLayoutPanel
    Friend WithEvents MFatherPictureBox As Windows.Forms.PictureBox
    Friend WithEvents MMotherPictureBox As Windows.Forms.PictureBox
    Friend WithEvents MFatherLabel As Windows.Forms.LinkLabel
    Friend WithEvents MMotherLabel As Windows.Forms.LinkLabel
    Friend WithEvents TableLayoutPanel7 As Windows.Forms.TableLayoutPanel
    Friend WithEvents MFMotherLabel As Windows.Forms.LinkLabel
    Friend WithEvents MFFatherLabel As Windows.Forms.LinkLabel
    Friend WithEvents TableLayoutPanel8 As Windows.Forms.TableLayoutPanel
    Friend WithEvents MMMotherLabel As Windows.Forms.LinkLabel
    Friend WithEvents MMFatherLabel As Windows.Forms.LinkLabel
    Friend WithEvents PedigreeShowButton As Windows.Forms.Button
    Friend WithEvents DataGridViewDogProperties As Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn13 As Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' For rows whose value is null, a DataGridViewImageColumn cell shows the default error image
    ''' unless the column's DefaultCellStyle.NullValue is changed; the same holds for the image
    ''' columns of the health, throws and litters grids.
    ''' </summary>
    Friend WithEvents Column7 As Windows.Forms.DataGridViewImageColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewDogHealth As Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn6 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As Windows.Forms.DataGridViewImageColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ThrowsDataGridView As Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn19 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewImageColumn1 As Windows.Forms.DataGridViewImageColumn
    Friend WithEvents Zuchtstätte As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn21 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn22 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Datum As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Welpen As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn30 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn31 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewLitters As Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn8 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents icon As Windows.Forms.DataGridViewImageColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Gender As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Wurf As Windows.Forms.DataGridViewTextBoxColumn

    '*** Define module level variables for multiple use. ***

    Private Puffer() As Byte
    ''' <summary>
    ''' As private form-level fields, this path string and the byte array above it keep their values
    ''' between event handler calls for as long as the form lives; both are Nothing until something
    ''' assigns them.
    ''' </summary>
    Private sPictureFile As String

    '--- Resource strings

    '--- undetermined ---

End Class
