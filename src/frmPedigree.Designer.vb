Partial Class frmPedigree

    'Required by the Windows Form Designer (written by hand: the form had none).
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.ParentNameLabel10 = New System.Windows.Forms.LinkLabel()
        Me.ParentNameLabel9 = New System.Windows.Forms.LinkLabel()
        Me.ParentPicturebox3 = New System.Windows.Forms.PictureBox()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.ParentNameLabel8 = New System.Windows.Forms.LinkLabel()
        Me.ParentNameLabel7 = New System.Windows.Forms.LinkLabel()
        Me.ParentPicturebox1 = New System.Windows.Forms.PictureBox()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel()
        Me.ParentNameLabel12 = New System.Windows.Forms.LinkLabel()
        Me.ParentNameLabel11 = New System.Windows.Forms.LinkLabel()
        Me.TableLayoutPanel8 = New System.Windows.Forms.TableLayoutPanel()
        Me.ParentNameLabel14 = New System.Windows.Forms.LinkLabel()
        Me.ParentNameLabel13 = New System.Windows.Forms.LinkLabel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.MainPanel = New System.Windows.Forms.Panel()
        Me.StatusInfoLabel = New System.Windows.Forms.Label()
        Me.lblID = New System.Windows.Forms.Label()
        Me.TableLayoutPanel11 = New System.Windows.Forms.TableLayoutPanel()
        Me.ParentNameLabel20 = New System.Windows.Forms.LinkLabel()
        Me.ParentNameLabel19 = New System.Windows.Forms.LinkLabel()
        Me.TableLayoutPanel12 = New System.Windows.Forms.TableLayoutPanel()
        Me.ParentNameLabel22 = New System.Windows.Forms.LinkLabel()
        Me.ParentNameLabel21 = New System.Windows.Forms.LinkLabel()
        Me.TableLayoutPanel9 = New System.Windows.Forms.TableLayoutPanel()
        Me.ParentNameLabel16 = New System.Windows.Forms.LinkLabel()
        Me.ParentNameLabel15 = New System.Windows.Forms.LinkLabel()
        Me.TableLayoutPanel10 = New System.Windows.Forms.TableLayoutPanel()
        Me.ParentNameLabel18 = New System.Windows.Forms.LinkLabel()
        Me.ParentNameLabel17 = New System.Windows.Forms.LinkLabel()
        Me.TableLayoutPanel13 = New System.Windows.Forms.TableLayoutPanel()
        Me.ParentNameLabel24 = New System.Windows.Forms.LinkLabel()
        Me.ParentNameLabel23 = New System.Windows.Forms.LinkLabel()
        Me.TableLayoutPanel14 = New System.Windows.Forms.TableLayoutPanel()
        Me.ParentNameLabel26 = New System.Windows.Forms.LinkLabel()
        Me.ParentNameLabel25 = New System.Windows.Forms.LinkLabel()
        Me.TableLayoutPanel15 = New System.Windows.Forms.TableLayoutPanel()
        Me.ParentNameLabel28 = New System.Windows.Forms.LinkLabel()
        Me.ParentNameLabel27 = New System.Windows.Forms.LinkLabel()
        Me.TableLayoutPanel16 = New System.Windows.Forms.TableLayoutPanel()
        Me.ParentNameLabel30 = New System.Windows.Forms.LinkLabel()
        Me.ParentNameLabel29 = New System.Windows.Forms.LinkLabel()
        Me.TableLayoutPanel17 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PictureBoxMain = New System.Windows.Forms.PictureBox()
        Me.NicknameLabel = New System.Windows.Forms.Label()
        Me.DOBLabel = New System.Windows.Forms.Label()
        Me.GenderLabel = New System.Windows.Forms.Label()
        Me.KennungLabel = New System.Windows.Forms.Label()
        Me.ChipLabel = New System.Windows.Forms.Label()
        Me.WebLinkLabel = New System.Windows.Forms.LinkLabel()
        Me.BreederLabel = New System.Windows.Forms.Label()
        Me.DognameLabel = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.ParentNameLabel3 = New System.Windows.Forms.LinkLabel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.ParentPicturebox4 = New System.Windows.Forms.PictureBox()
        Me.ParentNameLabel4 = New System.Windows.Forms.LinkLabel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.ParentPicturebox5 = New System.Windows.Forms.PictureBox()
        Me.ParentNameLabel5 = New System.Windows.Forms.LinkLabel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.ParentPicturebox6 = New System.Windows.Forms.PictureBox()
        Me.ParentNameLabel6 = New System.Windows.Forms.LinkLabel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.ParentNameLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.ParentPicturebox2 = New System.Windows.Forms.PictureBox()
        Me.ParentNameLabel2 = New System.Windows.Forms.LinkLabel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.PictureBox12 = New System.Windows.Forms.PictureBox()
        Me.PictureBox13 = New System.Windows.Forms.PictureBox()
        Me.PictureBox14 = New System.Windows.Forms.PictureBox()
        Me.TableLayoutPanel18 = New System.Windows.Forms.TableLayoutPanel()
        Me.ParentNameLabel31 = New System.Windows.Forms.LinkLabel()
        Me.ParentNameLabel32 = New System.Windows.Forms.LinkLabel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.PictureBox19 = New System.Windows.Forms.PictureBox()
        Me.PictureBox20 = New System.Windows.Forms.PictureBox()
        Me.PictureBox21 = New System.Windows.Forms.PictureBox()
        Me.PictureBox22 = New System.Windows.Forms.PictureBox()
        Me.PictureBox15 = New System.Windows.Forms.PictureBox()
        Me.PictureBox16 = New System.Windows.Forms.PictureBox()
        Me.PictureBox17 = New System.Windows.Forms.PictureBox()
        Me.PictureBox18 = New System.Windows.Forms.PictureBox()
        Me.PictureBox23 = New System.Windows.Forms.PictureBox()
        Me.PictureBox24 = New System.Windows.Forms.PictureBox()
        Me.PictureBox25 = New System.Windows.Forms.PictureBox()
        Me.PictureBox26 = New System.Windows.Forms.PictureBox()
        Me.PictureBox27 = New System.Windows.Forms.PictureBox()
        Me.PictureBox28 = New System.Windows.Forms.PictureBox()
        Me.PictureBox29 = New System.Windows.Forms.PictureBox()
        Me.PictureBox30 = New System.Windows.Forms.PictureBox()
        Me.TableLayoutPanel22 = New System.Windows.Forms.TableLayoutPanel()
        Me.ParentNameLabel39 = New System.Windows.Forms.LinkLabel()
        Me.ParentNameLabel40 = New System.Windows.Forms.LinkLabel()
        Me.TableLayoutPanel23 = New System.Windows.Forms.TableLayoutPanel()
        Me.ParentNameLabel41 = New System.Windows.Forms.LinkLabel()
        Me.ParentNameLabel42 = New System.Windows.Forms.LinkLabel()
        Me.TableLayoutPanel24 = New System.Windows.Forms.TableLayoutPanel()
        Me.ParentNameLabel43 = New System.Windows.Forms.LinkLabel()
        Me.ParentNameLabel44 = New System.Windows.Forms.LinkLabel()
        Me.TableLayoutPanel25 = New System.Windows.Forms.TableLayoutPanel()
        Me.ParentNameLabel45 = New System.Windows.Forms.LinkLabel()
        Me.ParentNameLabel46 = New System.Windows.Forms.LinkLabel()
        Me.TableLayoutPanel19 = New System.Windows.Forms.TableLayoutPanel()
        Me.ParentNameLabel33 = New System.Windows.Forms.LinkLabel()
        Me.ParentNameLabel34 = New System.Windows.Forms.LinkLabel()
        Me.TableLayoutPanel20 = New System.Windows.Forms.TableLayoutPanel()
        Me.ParentNameLabel35 = New System.Windows.Forms.LinkLabel()
        Me.ParentNameLabel36 = New System.Windows.Forms.LinkLabel()
        Me.TableLayoutPanel21 = New System.Windows.Forms.TableLayoutPanel()
        Me.ParentNameLabel37 = New System.Windows.Forms.LinkLabel()
        Me.ParentNameLabel38 = New System.Windows.Forms.LinkLabel()
        Me.TableLayoutPanel26 = New System.Windows.Forms.TableLayoutPanel()
        Me.ParentNameLabel47 = New System.Windows.Forms.LinkLabel()
        Me.ParentNameLabel48 = New System.Windows.Forms.LinkLabel()
        Me.TableLayoutPanel27 = New System.Windows.Forms.TableLayoutPanel()
        Me.ParentNameLabel49 = New System.Windows.Forms.LinkLabel()
        Me.ParentNameLabel50 = New System.Windows.Forms.LinkLabel()
        Me.TableLayoutPanel28 = New System.Windows.Forms.TableLayoutPanel()
        Me.ParentNameLabel51 = New System.Windows.Forms.LinkLabel()
        Me.ParentNameLabel52 = New System.Windows.Forms.LinkLabel()
        Me.TableLayoutPanel29 = New System.Windows.Forms.TableLayoutPanel()
        Me.ParentNameLabel53 = New System.Windows.Forms.LinkLabel()
        Me.ParentNameLabel54 = New System.Windows.Forms.LinkLabel()
        Me.TableLayoutPanel30 = New System.Windows.Forms.TableLayoutPanel()
        Me.ParentNameLabel55 = New System.Windows.Forms.LinkLabel()
        Me.ParentNameLabel56 = New System.Windows.Forms.LinkLabel()
        Me.TableLayoutPanel31 = New System.Windows.Forms.TableLayoutPanel()
        Me.ParentNameLabel57 = New System.Windows.Forms.LinkLabel()
        Me.ParentNameLabel58 = New System.Windows.Forms.LinkLabel()
        Me.TableLayoutPanel32 = New System.Windows.Forms.TableLayoutPanel()
        Me.ParentNameLabel59 = New System.Windows.Forms.LinkLabel()
        Me.ParentNameLabel60 = New System.Windows.Forms.LinkLabel()
        Me.TableLayoutPanel33 = New System.Windows.Forms.TableLayoutPanel()
        Me.ParentNameLabel61 = New System.Windows.Forms.LinkLabel()
        Me.ParentNameLabel62 = New System.Windows.Forms.LinkLabel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.EditButton = New System.Windows.Forms.Button()
        Me.ReloadButton = New System.Windows.Forms.Button()
        Me.DetailsButton = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PrintButton = New System.Windows.Forms.Button()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.PrintDocument2 = New System.Drawing.Printing.PrintDocument()
        Me.AVKLabel = New System.Windows.Forms.Label()
        Me.Inzuchtlabel = New System.Windows.Forms.Label()
        Me.HonorsLabel = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.PropertiesLabel = New System.Windows.Forms.Label()
        Me.HealthLabel = New System.Windows.Forms.Label()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.SourceLabel = New System.Windows.Forms.Label()
        Me.AncestorsContextMenuStrip = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DetailsansichtToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AhnentafelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BearbeitenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DogidToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AncestorID = New System.Windows.Forms.Label()
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
        Me.PrintSetupButton = New System.Windows.Forms.Button()
        Me.AncestorsContextMenuStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1: the pedigree, one column per generation (1 to 5, left to right), 16 rows.
        'Each TableLayoutPanel of aPairs holds the two parents of one dog, slots 2p+1 and 2p+2 of
        'GetDogPedigreeAsList, and spans the rows of that dog. PictureBox k marks slot k of
        'generations 1 to 4 (blue a father, pink a mother); ParentPicturebox k shows the photo of
        'slot k of generations 1 and 2, in Panel k+1 with its name.
        '
        Dim aNames() As System.Windows.Forms.LinkLabel = SlotLabels()
        Dim aMarks() As System.Windows.Forms.PictureBox = {Nothing, Me.PictureBox1, Me.PictureBox2, Me.PictureBox3, Me.PictureBox4, Me.PictureBox5, Me.PictureBox6,
                Me.PictureBox7, Me.PictureBox8, Me.PictureBox9, Me.PictureBox10, Me.PictureBox11, Me.PictureBox12,
                Me.PictureBox13, Me.PictureBox14, Me.PictureBox15, Me.PictureBox16, Me.PictureBox17, Me.PictureBox18,
                Me.PictureBox19, Me.PictureBox20, Me.PictureBox21, Me.PictureBox22, Me.PictureBox23, Me.PictureBox24,
                Me.PictureBox25, Me.PictureBox26, Me.PictureBox27, Me.PictureBox28, Me.PictureBox29, Me.PictureBox30}
        Dim aPhotos() As System.Windows.Forms.PictureBox = {Nothing, Me.ParentPicturebox1, Me.ParentPicturebox2, Me.ParentPicturebox3, Me.ParentPicturebox4, Me.ParentPicturebox5, Me.ParentPicturebox6}
        Dim aPanels() As System.Windows.Forms.Panel = {Nothing, Me.Panel2, Me.Panel3, Me.Panel4, Me.Panel5, Me.Panel6, Me.Panel7}
        Dim aPairs() As System.Windows.Forms.TableLayoutPanel = {Me.TableLayoutPanel2, Me.TableLayoutPanel3, Me.TableLayoutPanel4, Me.TableLayoutPanel5, Me.TableLayoutPanel6, Me.TableLayoutPanel7,
                Me.TableLayoutPanel8, Me.TableLayoutPanel9, Me.TableLayoutPanel10, Me.TableLayoutPanel11, Me.TableLayoutPanel12, Me.TableLayoutPanel13,
                Me.TableLayoutPanel14, Me.TableLayoutPanel15, Me.TableLayoutPanel16, Me.TableLayoutPanel18, Me.TableLayoutPanel19, Me.TableLayoutPanel20,
                Me.TableLayoutPanel21, Me.TableLayoutPanel22, Me.TableLayoutPanel23, Me.TableLayoutPanel24, Me.TableLayoutPanel25, Me.TableLayoutPanel26,
                Me.TableLayoutPanel27, Me.TableLayoutPanel28, Me.TableLayoutPanel29, Me.TableLayoutPanel30, Me.TableLayoutPanel31, Me.TableLayoutPanel32,
                Me.TableLayoutPanel33}
        Dim aHeaders() As System.Windows.Forms.Label = {Me.Label1, Me.Label2, Me.Label3, Me.Label4, Me.Label5}
        Me.TableLayoutPanel1.SuspendLayout()
        Me.MainPanel.SuspendLayout()
        For Each oPair In aPairs
            oPair.SuspendLayout()
        Next
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Single
        Me.TableLayoutPanel1.ColumnCount = 5
        Me.TableLayoutPanel1.RowCount = 16
        Me.TableLayoutPanel17.Name = "TableLayoutPanel17"
        Me.TableLayoutPanel17.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel17.Height = 20
        Me.TableLayoutPanel17.ColumnCount = 5
        Me.TableLayoutPanel17.RowCount = 1
        For i As Integer = 0 To 4
            Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
            Me.TableLayoutPanel17.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
            aHeaders(i).Name = "Label" & (i + 1)
            aHeaders(i).Text = (i + 1) & ". Generation"
            aHeaders(i).Dock = System.Windows.Forms.DockStyle.Fill
            aHeaders(i).Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
            Me.TableLayoutPanel17.Controls.Add(aHeaders(i), i, 0)
        Next
        For i As Integer = 0 To 15
            Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Next
        Dim p As Integer = 0
        For iGen As Integer = 1 To 5
            Dim iSpan As Integer = 16 >> (iGen - 1)
            For iPair As Integer = 0 To (1 << (iGen - 1)) - 1
                aPairs(p).Name = "TableLayoutPanel" & If(p < 15, p + 2, p + 3)
                aPairs(p).Dock = System.Windows.Forms.DockStyle.Fill
                aPairs(p).Margin = New System.Windows.Forms.Padding(0)
                aPairs(p).ColumnCount = 2
                aPairs(p).RowCount = 2
                aPairs(p).ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 6.0!))
                aPairs(p).ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
                aPairs(p).RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
                aPairs(p).RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
                Me.TableLayoutPanel1.Controls.Add(aPairs(p), iGen - 1, iPair * iSpan)
                Me.TableLayoutPanel1.SetRowSpan(aPairs(p), iSpan)
                For r As Integer = 0 To 1
                    Dim k As Integer = 2 * p + 1 + r
                    aNames(k).Name = "ParentNameLabel" & k
                    aNames(k).Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
                    aNames(k).AutoEllipsis = True
                    aNames(k).ContextMenuStrip = Me.AncestorsContextMenuStrip
                    AddHandler aNames(k).LinkClicked, AddressOf Me.ParentNameLabel_LinkClicked
                    If k <= 6 Then
                        aPhotos(k).Name = "ParentPicturebox" & k
                        aPhotos(k).Dock = System.Windows.Forms.DockStyle.Fill
                        aPhotos(k).SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
                        aNames(k).Dock = System.Windows.Forms.DockStyle.Top
                        aPanels(k).Name = "Panel" & (k + 1)
                        aPanels(k).Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
                        aPanels(k).Height = 100
                        aPanels(k).Controls.Add(aPhotos(k))
                        aPanels(k).Controls.Add(aNames(k))
                        aPairs(p).Controls.Add(aPanels(k), 1, r)
                    Else
                        aPairs(p).Controls.Add(aNames(k), 1, r)
                    End If
                    If k <= 30 Then
                        aMarks(k).Name = "PictureBox" & k
                        aMarks(k).Dock = System.Windows.Forms.DockStyle.Fill
                        aMarks(k).Margin = New System.Windows.Forms.Padding(0, 2, 2, 2)
                        aMarks(k).BackColor = If(k Mod 2 = 1, System.Drawing.Color.FromArgb(153, 204, 255), System.Drawing.Color.FromArgb(255, 153, 255))
                        aPairs(p).Controls.Add(aMarks(k), 0, r)
                    End If
                Next
                p += 1
            Next
        Next
        '
        'MainPanel
        '
        Me.MainPanel.Name = "MainPanel"
        Me.MainPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainPanel.Controls.Add(Me.TableLayoutPanel1)
        Me.MainPanel.Controls.Add(Me.TableLayoutPanel17)
        '
        'Panel1: the dog
        '
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Height = 96
        Me.PictureBoxMain.Name = "PictureBoxMain"
        Me.PictureBoxMain.Location = New System.Drawing.Point(4, 4)
        Me.PictureBoxMain.Size = New System.Drawing.Size(88, 88)
        Me.PictureBoxMain.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBoxMain.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DognameLabel.Name = "DognameLabel"
        Me.DognameLabel.AutoSize = True
        Me.DognameLabel.Location = New System.Drawing.Point(100, 6)
        Me.DognameLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Panel1.Controls.Add(Me.PictureBoxMain)
        Me.Panel1.Controls.Add(Me.DognameLabel)
        Dim aInfo() As System.Windows.Forms.Label = {Me.NicknameLabel, Me.DOBLabel, Me.GenderLabel, Me.KennungLabel, Me.ChipLabel, Me.BreederLabel, Me.WebLinkLabel, Me.AVKLabel, Me.Inzuchtlabel}
        Dim aInfoNames() As String = {"NicknameLabel", "DOBLabel", "GenderLabel", "KennungLabel", "ChipLabel", "BreederLabel", "WebLinkLabel", "AVKLabel", "Inzuchtlabel"}
        For i As Integer = 0 To 8
            aInfo(i).Name = aInfoNames(i)
            aInfo(i).AutoSize = True
            aInfo(i).Location = New System.Drawing.Point(100 + (i \ 3) * 320, 34 + (i Mod 3) * 20)
            Me.Panel1.Controls.Add(aInfo(i))
        Next
        '
        'Panel8: the buttons and the hidden ids
        '
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel8.Height = 34
        Dim aButtons() As System.Windows.Forms.Button = {Me.EditButton, Me.ReloadButton, Me.DetailsButton, Me.PrintButton, Me.PrintSetupButton}
        Dim aButtonNames() As String = {"EditButton", "ReloadButton", "DetailsButton", "PrintButton", "PrintSetupButton"}
        Dim aButtonTexts() As String = {"Bearbeiten...", "Aktualisieren", "Details...", "Drucken...", "Seite einrichten..."}
        For i As Integer = 0 To 4
            aButtons(i).Name = aButtonNames(i)
            aButtons(i).Text = aButtonTexts(i)
            aButtons(i).Location = New System.Drawing.Point(4 + i * 124, 4)
            aButtons(i).Size = New System.Drawing.Size(120, 26)
            aButtons(i).UseVisualStyleBackColor = True
            Me.Panel8.Controls.Add(aButtons(i))
        Next
        Me.lblID.Name = "lblID"
        Me.lblID.Text = "ID"
        Me.lblID.Visible = False
        Me.AncestorID.Name = "AncestorID"
        Me.AncestorID.Text = "0"
        Me.AncestorID.Visible = False
        Me.Panel8.Controls.Add(Me.lblID)
        Me.Panel8.Controls.Add(Me.AncestorID)
        '
        'Panel9: honours, properties, health; Panel10: source and record status
        '
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel9.Height = 66
        Dim aTexts() As System.Windows.Forms.Label = {Me.HealthLabel, Me.PropertiesLabel, Me.HonorsLabel}
        Dim aTextNames() As String = {"HealthLabel", "PropertiesLabel", "HonorsLabel"}
        For i As Integer = 0 To 2
            aTexts(i).Name = aTextNames(i)
            aTexts(i).Dock = System.Windows.Forms.DockStyle.Top
            aTexts(i).Height = 22
            aTexts(i).AutoEllipsis = True
            aTexts(i).TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.Panel9.Controls.Add(aTexts(i))
        Next
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel10.Height = 22
        Me.SourceLabel.Name = "SourceLabel"
        Me.SourceLabel.AutoSize = True
        Me.SourceLabel.Dock = System.Windows.Forms.DockStyle.Left
        Me.StatusInfoLabel.Name = "StatusInfoLabel"
        Me.StatusInfoLabel.AutoSize = True
        Me.StatusInfoLabel.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel10.Controls.Add(Me.SourceLabel)
        Me.Panel10.Controls.Add(Me.StatusInfoLabel)
        '
        'AncestorsContextMenuStrip
        '
        Me.AncestorsContextMenuStrip.Name = "AncestorsContextMenuStrip"
        Me.AncestorsContextMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DetailsansichtToolStripMenuItem, Me.AhnentafelToolStripMenuItem, Me.BearbeitenToolStripMenuItem, Me.DogidToolStripMenuItem})
        Me.DetailsansichtToolStripMenuItem.Name = "DetailsansichtToolStripMenuItem"
        Me.DetailsansichtToolStripMenuItem.Text = "Detailansicht..."
        Me.AhnentafelToolStripMenuItem.Name = "AhnentafelToolStripMenuItem"
        Me.AhnentafelToolStripMenuItem.Text = "Ahnentafel..."
        Me.BearbeitenToolStripMenuItem.Name = "BearbeitenToolStripMenuItem"
        Me.BearbeitenToolStripMenuItem.Text = "Bearbeiten..."
        Me.DogidToolStripMenuItem.Name = "DogidToolStripMenuItem"
        Me.DogidToolStripMenuItem.Text = "Hunde-ID kopieren"
        '
        'PrintDocument2, PrintPreviewDialog1, PageSetupDialog1
        '
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Document = Me.PrintDocument2
        Me.PageSetupDialog1.Document = Me.PrintDocument2
        '
        'frmPedigree
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 720)
        Me.Controls.Add(Me.MainPanel)
        Me.Controls.Add(Me.Panel9)
        Me.Controls.Add(Me.Panel10)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel8)
        Me.Name = "frmPedigree"
        Me.ShowInTaskbar = False
        Me.Text = "Ahnentafel"
        For Each oPair In aPairs
            oPair.ResumeLayout(False)
        Next
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.MainPanel.ResumeLayout(False)
        Me.AncestorsContextMenuStrip.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    ''' <summary>The ancestor name labels by slot number (1 to 62); item 0 is Nothing.</summary>
    Private Function SlotLabels() As System.Windows.Forms.LinkLabel()
        Return {Nothing, Me.ParentNameLabel1, Me.ParentNameLabel2, Me.ParentNameLabel3, Me.ParentNameLabel4, Me.ParentNameLabel5, Me.ParentNameLabel6,
                Me.ParentNameLabel7, Me.ParentNameLabel8, Me.ParentNameLabel9, Me.ParentNameLabel10, Me.ParentNameLabel11, Me.ParentNameLabel12,
                Me.ParentNameLabel13, Me.ParentNameLabel14, Me.ParentNameLabel15, Me.ParentNameLabel16, Me.ParentNameLabel17, Me.ParentNameLabel18,
                Me.ParentNameLabel19, Me.ParentNameLabel20, Me.ParentNameLabel21, Me.ParentNameLabel22, Me.ParentNameLabel23, Me.ParentNameLabel24,
                Me.ParentNameLabel25, Me.ParentNameLabel26, Me.ParentNameLabel27, Me.ParentNameLabel28, Me.ParentNameLabel29, Me.ParentNameLabel30,
                Me.ParentNameLabel31, Me.ParentNameLabel32, Me.ParentNameLabel33, Me.ParentNameLabel34, Me.ParentNameLabel35, Me.ParentNameLabel36,
                Me.ParentNameLabel37, Me.ParentNameLabel38, Me.ParentNameLabel39, Me.ParentNameLabel40, Me.ParentNameLabel41, Me.ParentNameLabel42,
                Me.ParentNameLabel43, Me.ParentNameLabel44, Me.ParentNameLabel45, Me.ParentNameLabel46, Me.ParentNameLabel47, Me.ParentNameLabel48,
                Me.ParentNameLabel49, Me.ParentNameLabel50, Me.ParentNameLabel51, Me.ParentNameLabel52, Me.ParentNameLabel53, Me.ParentNameLabel54,
                Me.ParentNameLabel55, Me.ParentNameLabel56, Me.ParentNameLabel57, Me.ParentNameLabel58, Me.ParentNameLabel59, Me.ParentNameLabel60,
                Me.ParentNameLabel61, Me.ParentNameLabel62}
    End Function

End Class
