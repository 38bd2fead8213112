Imports System.Windows.Forms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmPedigree
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control here is declared WithEvents so that methods can handle its events with a
    ''' Handles clause. Removing the keyword or renaming a field breaks every Handles clause that
    ''' names it. Assigning another control to one of these fields moves those handlers to the new
    ''' control and detaches them from the old one.
    ''' </summary>
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    ''' <summary>
    ''' TableLayoutPanel1 to TableLayoutPanel33 are all declared, but out of numeric order, like the
    ''' label series below. Because every field here is Friend, any code in the same assembly can
    ''' read these controls or replace them, not only this form.
    ''' </summary>
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel6 As System.Windows.Forms.TableLayoutPanel
    ''' <summary>
    ''' The ancestor name labels form a complete series from ParentNameLabel1 to ParentNameLabel62,
    ''' and 2 + 4 + 8 + 16 + 32 = 62. They are declared out of numeric order, so code that walks
    ''' them has to go by the number in the name rather than by field order.
    ''' </summary>
    Friend WithEvents ParentNameLabel10 As System.Windows.Forms.LinkLabel
    ''' <summary>
    ''' Each LinkLabel raises LinkClicked when its link area is clicked, and a plain Label does not.
    ''' Changing one of these fields to Label removes that event, and any Handles clause that names
    ''' its LinkClicked then fails to compile.
    ''' </summary>
    Friend WithEvents ParentNameLabel9 As System.Windows.Forms.LinkLabel
    ''' <summary>
    ''' ParentPicturebox1 to ParentPicturebox6 are the only picture boxes with that prefix. There
    ''' are six of them against 62 name labels, so a one-to-one pairing by number can cover at most
    ''' the first six labels.
    ''' </summary>
    Friend WithEvents ParentPicturebox3 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' From TableLayoutPanel5 to TableLayoutPanel16, each panel field with number k is declared
    ''' directly before the two labels numbered 2k − 3 and 2k − 2. For example, TableLayoutPanel5
    ''' comes before 7 and 8, and TableLayoutPanel16 comes before 29 and 30. Declaration order does
    ''' not set which panel holds which label.
    ''' </summary>
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ParentNameLabel8 As System.Windows.Forms.LinkLabel
    Friend WithEvents ParentNameLabel7 As System.Windows.Forms.LinkLabel
    ''' <summary>
    ''' ParentPicturebox1 is declared next to the TableLayoutPanel5 pair, and ParentPicturebox3 next
    ''' to the TableLayoutPanel6 pair. ParentPicturebox2, 4, 5 and 6 are declared inside the Panel
    ''' blocks further down.
    ''' </summary>
    Friend WithEvents ParentPicturebox1 As System.Windows.Forms.PictureBox
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel7 As System.Windows.Forms.TableLayoutPanel
    ''' <summary>
    ''' Within each pair up to TableLayoutPanel16, the higher-numbered label is declared first, 12
    ''' before 11. From TableLayoutPanel18 onward, the lower number comes first.
    ''' </summary>
    Friend WithEvents ParentNameLabel12 As System.Windows.Forms.LinkLabel
    Friend WithEvents ParentNameLabel11 As System.Windows.Forms.LinkLabel
    Friend WithEvents TableLayoutPanel8 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ParentNameLabel14 As System.Windows.Forms.LinkLabel
    Friend WithEvents ParentNameLabel13 As System.Windows.Forms.LinkLabel
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents MainPanel As System.Windows.Forms.Panel
    ''' <summary>
    ''' StatusInfoLabel, lblID and the other plain Label fields raise Click but not LinkClicked, so
    ''' a handler meant for them has to handle Click.
    ''' </summary>
    Friend WithEvents StatusInfoLabel As System.Windows.Forms.Label
    Friend WithEvents lblID As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel11 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ParentNameLabel20 As System.Windows.Forms.LinkLabel
    Friend WithEvents ParentNameLabel19 As System.Windows.Forms.LinkLabel
    Friend WithEvents TableLayoutPanel12 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ParentNameLabel22 As System.Windows.Forms.LinkLabel
    Friend WithEvents ParentNameLabel21 As System.Windows.Forms.LinkLabel
    Friend WithEvents TableLayoutPanel9 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ParentNameLabel16 As System.Windows.Forms.LinkLabel
    Friend WithEvents ParentNameLabel15 As System.Windows.Forms.LinkLabel
    Friend WithEvents TableLayoutPanel10 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ParentNameLabel18 As System.Windows.Forms.LinkLabel
    Friend WithEvents ParentNameLabel17 As System.Windows.Forms.LinkLabel
    Friend WithEvents TableLayoutPanel13 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ParentNameLabel24 As System.Windows.Forms.LinkLabel
    Friend WithEvents ParentNameLabel23 As System.Windows.Forms.LinkLabel
    Friend WithEvents TableLayoutPanel14 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ParentNameLabel26 As System.Windows.Forms.LinkLabel
    Friend WithEvents ParentNameLabel25 As System.Windows.Forms.LinkLabel
    Friend WithEvents TableLayoutPanel15 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ParentNameLabel28 As System.Windows.Forms.LinkLabel
    Friend WithEvents ParentNameLabel27 As System.Windows.Forms.LinkLabel
    Friend WithEvents TableLayoutPanel16 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ParentNameLabel30 As System.Windows.Forms.LinkLabel
    Friend WithEvents ParentNameLabel29 As System.Windows.Forms.LinkLabel
    ''' <summary>
    ''' TableLayoutPanel17 is declared next to Label1 to Label4 instead of a pair of ancestor
    ''' labels, so the panel-to-label pattern skips one panel number here. The labels declared
    ''' before this point end at 30, which is 2 + 4 + 8 + 16.
    ''' </summary>
    Friend WithEvents TableLayoutPanel17 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    ''' <summary>
    ''' Panel1 to Panel10 form a complete series that is separate from MainPanel.
    ''' </summary>
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PictureBoxMain As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' These plain labels are declared as one block between PictureBoxMain and Panel4. Declaration
    ''' order has no effect on where they appear, which depends on each control's parent and its
    ''' Dock and Location settings.
    ''' </summary>
    Friend WithEvents NicknameLabel As System.Windows.Forms.Label
    Friend WithEvents DOBLabel As System.Windows.Forms.Label
    Friend WithEvents GenderLabel As System.Windows.Forms.Label
    Friend WithEvents KennungLabel As System.Windows.Forms.Label
    Friend WithEvents ChipLabel As System.Windows.Forms.Label
    ''' <summary>
    ''' WebLinkLabel is the only LinkLabel outside the ParentNameLabel series. A LinkLabel only
    ''' raises LinkClicked, so opening a browser or taking any other action needs code in a handler.
    ''' </summary>
    Friend WithEvents WebLinkLabel As System.Windows.Forms.LinkLabel
    Friend WithEvents BreederLabel As System.Windows.Forms.Label
    Friend WithEvents DognameLabel As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Panel2 to Panel7 are each followed by the ParentNameLabel numbered one lower than the panel.
    ''' For example, Panel4 is followed by ParentNameLabel3, and Panel5 by ParentPicturebox4 and
    ''' ParentNameLabel4.
    ''' </summary>
    Friend WithEvents ParentNameLabel3 As System.Windows.Forms.LinkLabel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents ParentPicturebox4 As System.Windows.Forms.PictureBox
    Friend WithEvents ParentNameLabel4 As System.Windows.Forms.LinkLabel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents ParentPicturebox5 As System.Windows.Forms.PictureBox
    Friend WithEvents ParentNameLabel5 As System.Windows.Forms.LinkLabel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents ParentPicturebox6 As System.Windows.Forms.PictureBox
    Friend WithEvents ParentNameLabel6 As System.Windows.Forms.LinkLabel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ParentNameLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents ParentPicturebox2 As System.Windows.Forms.PictureBox
    Friend WithEvents ParentNameLabel2 As System.Windows.Forms.LinkLabel
    ''' <summary>
    ''' PictureBox1 to PictureBox30 also form a complete series declared out of numeric order. They
    ''' are separate from ParentPicturebox1 to ParentPicturebox6.
    ''' </summary>
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox12 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox13 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox14 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' From TableLayoutPanel18 to TableLayoutPanel33, the declared pairs follow 2k − 5 and 2k − 4
    ''' instead. TableLayoutPanel18 comes before 31 and 32, and TableLayoutPanel33 before 61 and 62,
    ''' the last labels in the series.
    ''' </summary>
    Friend WithEvents TableLayoutPanel18 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ParentNameLabel31 As System.Windows.Forms.LinkLabel
    Friend WithEvents ParentNameLabel32 As System.Windows.Forms.LinkLabel
    ''' <summary>
    ''' Label5 is declared apart from Label1 to Label4, which sit next to TableLayoutPanel17.
    ''' </summary>
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents PictureBox19 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox20 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox21 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox22 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox15 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox16 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox17 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox18 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox23 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox24 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox25 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox26 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox27 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox28 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox29 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox30 As System.Windows.Forms.PictureBox
    Friend WithEvents TableLayoutPanel22 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ParentNameLabel39 As System.Windows.Forms.LinkLabel
    Friend WithEvents ParentNameLabel40 As System.Windows.Forms.LinkLabel
    Friend WithEvents TableLayoutPanel23 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ParentNameLabel41 As System.Windows.Forms.LinkLabel
    Friend WithEvents ParentNameLabel42 As System.Windows.Forms.LinkLabel
    Friend WithEvents TableLayoutPanel24 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ParentNameLabel43 As System.Windows.Forms.LinkLabel
    Friend WithEvents ParentNameLabel44 As System.Windows.Forms.LinkLabel
    Friend WithEvents TableLayoutPanel25 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ParentNameLabel45 As System.Windows.Forms.LinkLabel
    Friend WithEvents ParentNameLabel46 As System.Windows.Forms.LinkLabel
    Friend WithEvents TableLayoutPanel19 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ParentNameLabel33 As System.Windows.Forms.LinkLabel
    Friend WithEvents ParentNameLabel34 As System.Windows.Forms.LinkLabel
    Friend WithEvents TableLayoutPanel20 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ParentNameLabel35 As System.Windows.Forms.LinkLabel
    Friend WithEvents ParentNameLabel36 As System.Windows.Forms.LinkLabel
    Friend WithEvents TableLayoutPanel21 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ParentNameLabel37 As System.Windows.Forms.LinkLabel
    Friend WithEvents ParentNameLabel38 As System.Windows.Forms.LinkLabel
    Friend WithEvents TableLayoutPanel26 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ParentNameLabel47 As System.Windows.Forms.LinkLabel
    Friend WithEvents ParentNameLabel48 As System.Windows.Forms.LinkLabel
    Friend WithEvents TableLayoutPanel27 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ParentNameLabel49 As System.Windows.Forms.LinkLabel
    Friend WithEvents ParentNameLabel50 As System.Windows.Forms.LinkLabel
    Friend WithEvents TableLayoutPanel28 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ParentNameLabel51 As System.Windows.Forms.LinkLabel
    Friend WithEvents ParentNameLabel52 As System.Windows.Forms.LinkLabel
    Friend WithEvents TableLayoutPanel29 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ParentNameLabel53 As System.Windows.Forms.LinkLabel
    Friend WithEvents ParentNameLabel54 As System.Windows.Forms.LinkLabel
    Friend WithEvents TableLayoutPanel30 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ParentNameLabel55 As System.Windows.Forms.LinkLabel
    Friend WithEvents ParentNameLabel56 As System.Windows.Forms.LinkLabel
    Friend WithEvents TableLayoutPanel31 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ParentNameLabel57 As System.Windows.Forms.LinkLabel
    Friend WithEvents ParentNameLabel58 As System.Windows.Forms.LinkLabel
    Friend WithEvents TableLayoutPanel32 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ParentNameLabel59 As System.Windows.Forms.LinkLabel
    Friend WithEvents ParentNameLabel60 As System.Windows.Forms.LinkLabel
    Friend WithEvents TableLayoutPanel33 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ParentNameLabel61 As System.Windows.Forms.LinkLabel
    Friend WithEvents ParentNameLabel62 As System.Windows.Forms.LinkLabel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    ''' <summary>
    ''' EditButton, ReloadButton, DetailsButton, PrintButton and PrintSetupButton all raise Click.
    ''' One method can handle several of them by listing each in the same Handles clause and
    ''' checking the sender.
    ''' </summary>
    Friend WithEvents EditButton As System.Windows.Forms.Button
    Friend WithEvents ReloadButton As System.Windows.Forms.Button
    Friend WithEvents DetailsButton As System.Windows.Forms.Button
    ''' <summary>
    ''' A single ToolTip component serves any number of controls. Text is attached to each control
    ''' with SetToolTip and read back with GetToolTip, so adding a control does not need another
    ''' ToolTip field.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents PrintButton As System.Windows.Forms.Button
    ''' <summary>
    ''' PrintPreviewDialog shows nothing useful until its Document property is set to a
    ''' PrintDocument such as PrintDocument2. It renders the preview by raising that document's
    ''' PrintPage event, so the same drawing code runs for both preview and printing.
    ''' </summary>
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    ''' <summary>
    ''' PrintDocument2 raises BeginPrint, PrintPage and EndPrint. A PrintPage handler draws one page
    ''' through e.Graphics and sets e.HasMorePages to True to be called again, so a handler that
    ''' leaves it True on every call never ends the job.
    ''' </summary>
    Friend WithEvents PrintDocument2 As System.Drawing.Printing.PrintDocument
    Friend WithEvents AVKLabel As System.Windows.Forms.Label
    Friend WithEvents Inzuchtlabel As System.Windows.Forms.Label
    ''' <summary>
    ''' Windows.Forms.Label here names the same type as System.Windows.Forms.Label; the shorter
    ''' spelling changes only how the name is written.
    ''' </summary>
    Friend WithEvents HonorsLabel As Windows.Forms.Label
    Friend WithEvents Panel9 As Windows.Forms.Panel
    Friend WithEvents PropertiesLabel As Windows.Forms.Label
    Friend WithEvents HealthLabel As Windows.Forms.Label
    Friend WithEvents Panel10 As Windows.Forms.Panel
    Friend WithEvents SourceLabel As Windows.Forms.Label
    ''' <summary>
    ''' If this ContextMenuStrip is assigned to several controls, its SourceControl property tells a
    ''' menu item handler which control opened it, so one handler can serve every such control.
    ''' </summary>
    Friend WithEvents AncestorsContextMenuStrip As Windows.Forms.ContextMenuStrip
    Friend WithEvents DetailsansichtToolStripMenuItem As Windows.Forms.ToolStripMenuItem
    Friend WithEvents AhnentafelToolStripMenuItem As Windows.Forms.ToolStripMenuItem
    Friend WithEvents BearbeitenToolStripMenuItem As Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' DogidToolStripMenuItem is a ToolStripMenuItem like the three above it. Its Text can be
    ''' changed at run time, and setting Enabled or Visible to False stops the user from raising its
    ''' Click.
    ''' </summary>
    Friend WithEvents DogidToolStripMenuItem As Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' AncestorID is a Label, not a numeric field. Anything kept in its Text is a String and must
    ''' be parsed before it can be used as a number.
    ''' </summary>
    Friend WithEvents AncestorID As System.Windows.Forms.Label
    ''' <summary>
    ''' PageSetupDialog throws ArgumentException from ShowDialog unless its Document, PageSettings
    ''' or PrinterSettings is set first. When Document is PrintDocument2, the page settings chosen
    ''' in the dialog become that document's DefaultPageSettings.
    ''' </summary>
    Friend WithEvents PageSetupDialog1 As Windows.Forms.PageSetupDialog
    Friend WithEvents PrintSetupButton As Windows.Forms.Button

    ''' <summary>
    ''' At class level, Dim declares a Private field, so Puffer and sPictureFile are visible only
    ''' inside this class, like the Private fields below. Puffer is Nothing until an array is
    ''' assigned, so reading Puffer.Length before that throws a NullReferenceException.
    ''' </summary>
    Dim Puffer() As Byte
    ''' <summary>
    ''' Like Puffer, sPictureFile starts as Nothing. Calling a String method on it before it is
    ''' assigned throws a NullReferenceException, while the VB = operator and Len treat Nothing as a
    ''' zero-length string.
    ''' </summary>
    Dim sPictureFile As String

    ''' <summary>
    ''' Bitmap holds a GDI+ image and implements IDisposable. Whatever code replaces this field or
    ''' sets it to Nothing is responsible for disposing the previous bitmap, because dropping the
    ''' reference does not release the image at once. The field is Nothing until assigned.
    ''' </summary>
    Private FormAsBitmap As Bitmap

End Class
