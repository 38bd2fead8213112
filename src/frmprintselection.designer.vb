<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrintSelection
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.DocumentList = New System.Windows.Forms.CheckedListBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.DogsTab = New System.Windows.Forms.TabPage()
        Me.PropertiesTab = New System.Windows.Forms.TabPage()
        Me.PropertiesComboBox = New System.Windows.Forms.ComboBox()
        Me.OptionsElementList = New System.Windows.Forms.GroupBox()
        Me.ElPara2Label = New System.Windows.Forms.Label()
        Me.ELCheckBox5 = New System.Windows.Forms.CheckBox()
        Me.ElPara1Label = New System.Windows.Forms.Label()
        Me.ELCheckBox4 = New System.Windows.Forms.CheckBox()
        Me.ELCheckBox3 = New System.Windows.Forms.CheckBox()
        Me.ELCheckBox2 = New System.Windows.Forms.CheckBox()
        Me.ELCheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.IDLabel = New System.Windows.Forms.Label()
        Me.C1PrintDocument1 = New C1.C1Preview.C1PrintDocument()
        Me.C1PrintPreviewDialog1 = New C1.Win.C1Preview.C1PrintPreviewDialog()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ID2Label = New System.Windows.Forms.Label()
        Me.DogDataGridView = New System.Windows.Forms.DataGridView()
        Me.Column0 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabControl1.SuspendLayout()
        Me.DogsTab.SuspendLayout()
        Me.PropertiesTab.SuspendLayout()
        Me.OptionsElementList.SuspendLayout()
        CType(Me.C1PrintPreviewDialog1.PrintPreviewControl.PreviewPane, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.C1PrintPreviewDialog1.PrintPreviewControl.SuspendLayout()
        Me.C1PrintPreviewDialog1.SuspendLayout()
        CType(Me.DogDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OK_Button.Location = New System.Drawing.Point(454, 389)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(85, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "Drucken"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(545, 389)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(85, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Schliessen"
        '
        'DocumentList
        '
        Me.DocumentList.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DocumentList.FormattingEnabled = True
        Me.DocumentList.Location = New System.Drawing.Point(12, 42)
        Me.DocumentList.Name = "DocumentList"
        Me.DocumentList.Size = New System.Drawing.Size(248, 334)
        Me.DocumentList.TabIndex = 1
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.DogsTab)
        Me.TabControl1.Controls.Add(Me.PropertiesTab)
        Me.TabControl1.Location = New System.Drawing.Point(266, 42)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(364, 335)
        Me.TabControl1.TabIndex = 2
        '
        'DogsTab
        '
        Me.DogsTab.Controls.Add(Me.DogDataGridView)
        Me.DogsTab.Location = New System.Drawing.Point(4, 22)
        Me.DogsTab.Margin = New System.Windows.Forms.Padding(4)
        Me.DogsTab.Name = "DogsTab"
        Me.DogsTab.Padding = New System.Windows.Forms.Padding(4)
        Me.DogsTab.Size = New System.Drawing.Size(356, 309)
        Me.DogsTab.TabIndex = 1
        Me.DogsTab.Text = "Hund"
        Me.DogsTab.UseVisualStyleBackColor = True
        '
        'PropertiesTab
        '
        Me.PropertiesTab.Controls.Add(Me.PropertiesComboBox)
        Me.PropertiesTab.Location = New System.Drawing.Point(4, 22)
        Me.PropertiesTab.Margin = New System.Windows.Forms.Padding(4)
        Me.PropertiesTab.Name = "PropertiesTab"
        Me.PropertiesTab.Size = New System.Drawing.Size(356, 309)
        Me.PropertiesTab.TabIndex = 4
        Me.PropertiesTab.Text = "Definitionen"
        Me.PropertiesTab.UseVisualStyleBackColor = True
        '
        'PropertiesComboBox
        '
        Me.PropertiesComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PropertiesComboBox.FormattingEnabled = True
        Me.PropertiesComboBox.Location = New System.Drawing.Point(3, 18)
        Me.PropertiesComboBox.Name = "PropertiesComboBox"
        Me.PropertiesComboBox.Size = New System.Drawing.Size(350, 21)
        Me.PropertiesComboBox.TabIndex = 8
        '
        'OptionsElementList
        '
        Me.OptionsElementList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OptionsElementList.Controls.Add(Me.ElPara2Label)
        Me.OptionsElementList.Controls.Add(Me.ELCheckBox5)
        Me.OptionsElementList.Controls.Add(Me.ElPara1Label)
        Me.OptionsElementList.Controls.Add(Me.ELCheckBox4)
        Me.OptionsElementList.Controls.Add(Me.ELCheckBox3)
        Me.OptionsElementList.Controls.Add(Me.ELCheckBox2)
        Me.OptionsElementList.Controls.Add(Me.ELCheckBox1)
        Me.OptionsElementList.Location = New System.Drawing.Point(108, 389)
        Me.OptionsElementList.Name = "OptionsElementList"
        Me.OptionsElementList.Size = New System.Drawing.Size(223, 102)
        Me.OptionsElementList.TabIndex = 5
        Me.OptionsElementList.TabStop = False
        Me.OptionsElementList.Text = "Elemente"
        Me.OptionsElementList.Visible = False
        '
        'ElPara2Label
        '
        Me.ElPara2Label.AutoSize = True
        Me.ElPara2Label.Location = New System.Drawing.Point(133, 197)
        Me.ElPara2Label.Name = "ElPara2Label"
        Me.ElPara2Label.Size = New System.Drawing.Size(35, 13)
        Me.ElPara2Label.TabIndex = 5
        Me.ElPara2Label.Text = "Para2"
        Me.ElPara2Label.Visible = False
        '
        'ELCheckBox5
        '
        Me.ELCheckBox5.AutoSize = True
        Me.ELCheckBox5.Location = New System.Drawing.Point(6, 123)
        Me.ELCheckBox5.Name = "ELCheckBox5"
        Me.ELCheckBox5.Size = New System.Drawing.Size(68, 17)
        Me.ELCheckBox5.TabIndex = 10
        Me.ELCheckBox5.Text = "CT Code"
        Me.ELCheckBox5.UseVisualStyleBackColor = True
        '
        'ElPara1Label
        '
        Me.ElPara1Label.AutoSize = True
        Me.ElPara1Label.Location = New System.Drawing.Point(6, 197)
        Me.ElPara1Label.Name = "ElPara1Label"
        Me.ElPara1Label.Size = New System.Drawing.Size(35, 13)
        Me.ElPara1Label.TabIndex = 4
        Me.ElPara1Label.Text = "Para1"
        Me.ElPara1Label.Visible = False
        '
        'ELCheckBox4
        '
        Me.ELCheckBox4.AutoSize = True
        Me.ELCheckBox4.Location = New System.Drawing.Point(6, 100)
        Me.ELCheckBox4.Name = "ELCheckBox4"
        Me.ELCheckBox4.Size = New System.Drawing.Size(77, 17)
        Me.ELCheckBox4.TabIndex = 9
        Me.ELCheckBox4.Text = "Kategorien"
        Me.ELCheckBox4.UseVisualStyleBackColor = True
        '
        'ELCheckBox3
        '
        Me.ELCheckBox3.AutoSize = True
        Me.ELCheckBox3.Location = New System.Drawing.Point(6, 77)
        Me.ELCheckBox3.Name = "ELCheckBox3"
        Me.ELCheckBox3.Size = New System.Drawing.Size(43, 17)
        Me.ELCheckBox3.TabIndex = 8
        Me.ELCheckBox3.Text = "Bild"
        Me.ELCheckBox3.UseVisualStyleBackColor = True
        '
        'ELCheckBox2
        '
        Me.ELCheckBox2.AutoSize = True
        Me.ELCheckBox2.Location = New System.Drawing.Point(6, 54)
        Me.ELCheckBox2.Name = "ELCheckBox2"
        Me.ELCheckBox2.Size = New System.Drawing.Size(62, 17)
        Me.ELCheckBox2.TabIndex = 7
        Me.ELCheckBox2.Text = "Notizen"
        Me.ELCheckBox2.UseVisualStyleBackColor = True
        '
        'ELCheckBox1
        '
        Me.ELCheckBox1.AutoSize = True
        Me.ELCheckBox1.Location = New System.Drawing.Point(6, 31)
        Me.ELCheckBox1.Name = "ELCheckBox1"
        Me.ELCheckBox1.Size = New System.Drawing.Size(91, 17)
        Me.ELCheckBox1.TabIndex = 6
        Me.ELCheckBox1.Text = "Beschreibung"
        Me.ELCheckBox1.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Location = New System.Drawing.Point(346, 389)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(102, 23)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Seite einrichten"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'IDLabel
        '
        Me.IDLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.IDLabel.AutoSize = True
        Me.IDLabel.Location = New System.Drawing.Point(12, 399)
        Me.IDLabel.Name = "IDLabel"
        Me.IDLabel.Size = New System.Drawing.Size(18, 13)
        Me.IDLabel.TabIndex = 3
        Me.IDLabel.Text = "ID"
        Me.IDLabel.Visible = False
        '
        'C1PrintPreviewDialog1
        '
        '
        '
        '
        Me.C1PrintPreviewDialog1.ClientSize = New System.Drawing.Size(716, 543)
        Me.C1PrintPreviewDialog1.Name = "C1PrintPreviewDialog"
        '
        '
        '
        Me.C1PrintPreviewDialog1.PrintPreviewControl.PreviewPane.Document = Me.C1PrintDocument1
        Me.C1PrintPreviewDialog1.PrintPreviewControl.PreviewPane.ExportOptions.Content = New C1.Win.C1Preview.ExporterOptions(-1) {}
        Me.C1PrintPreviewDialog1.PrintPreviewControl.PreviewPane.IntegrateExternalTools = True
        Me.C1PrintPreviewDialog1.PrintPreviewControl.PreviewPane.TabIndex = 0
        Me.C1PrintPreviewDialog1.PrintPreviewControl.Text = "c1PrintPreviewControl1"
        Me.C1PrintPreviewDialog1.PrintPreviewControl.ToolBars.File.Open.Name = "btnFileOpen"
        Me.C1PrintPreviewDialog1.PrintPreviewControl.ToolBars.File.Open.Size = New System.Drawing.Size(16, 22)
        Me.C1PrintPreviewDialog1.PrintPreviewControl.ToolBars.File.PageSetup.Name = "btnPageSetup"
        Me.C1PrintPreviewDialog1.PrintPreviewControl.ToolBars.File.PageSetup.Size = New System.Drawing.Size(23, 22)
        Me.C1PrintPreviewDialog1.PrintPreviewControl.ToolBars.File.Print.Name = "btnPrint"
        Me.C1PrintPreviewDialog1.PrintPreviewControl.ToolBars.File.Print.Size = New System.Drawing.Size(23, 22)
        Me.C1PrintPreviewDialog1.PrintPreviewControl.ToolBars.File.Reflow.Name = "btnReflow"
        Me.C1PrintPreviewDialog1.PrintPreviewControl.ToolBars.File.Reflow.Size = New System.Drawing.Size(23, 22)
        Me.C1PrintPreviewDialog1.PrintPreviewControl.ToolBars.File.Save.Name = "btnFileSave"
        Me.C1PrintPreviewDialog1.PrintPreviewControl.ToolBars.File.Save.Size = New System.Drawing.Size(23, 22)
        Me.C1PrintPreviewDialog1.PrintPreviewControl.ToolBars.Navigation.GoFirst.Name = "btnGoFirst"
        Me.C1PrintPreviewDialog1.PrintPreviewControl.ToolBars.Navigation.GoFirst.Size = New System.Drawing.Size(23, 22)
        Me.C1PrintPreviewDialog1.PrintPreviewControl.ToolBars.Navigation.GoLast.Name = "btnGoLast"
        Me.C1PrintPreviewDialog1.PrintPreviewControl.ToolBars.Navigation.GoLast.Size = New System.Drawing.Size(23, 22)
        Me.C1PrintPreviewDialog1.PrintPreviewControl.ToolBars.Navigation.GoNext.Name = "btnGoNext"
        Me.C1PrintPreviewDialog1.PrintPreviewControl.ToolBars.Navigation.GoNext.Size = New System.Drawing.Size(23, 22)
        Me.C1PrintPreviewDialog1.PrintPreviewControl.ToolBars.Navigation.GoPrev.Name = "btnGoPrev"
        Me.C1PrintPreviewDialog1.PrintPreviewControl.ToolBars.Navigation.GoPrev.Size = New System.Drawing.Size(23, 22)
        Me.C1PrintPreviewDialog1.PrintPreviewControl.ToolBars.Navigation.HistoryNext.Name = "btnHistoryNext"
        Me.C1PrintPreviewDialog1.PrintPreviewControl.ToolBars.Navigation.HistoryNext.Size = New System.Drawing.Size(16, 22)
        Me.C1PrintPreviewDialog1.PrintPreviewControl.ToolBars.Navigation.HistoryPrev.Name = "btnHistoryPrev"
        Me.C1PrintPreviewDialog1.PrintPreviewControl.ToolBars.Navigation.HistoryPrev.Size = New System.Drawing.Size(16, 22)
        Me.C1PrintPreviewDialog1.PrintPreviewControl.ToolBars.Page.Continuous.Name = "btnPageContinuous"
        Me.C1PrintPreviewDialog1.PrintPreviewControl.ToolBars.Page.Continuous.Size = New System.Drawing.Size(23, 22)
        Me.C1PrintPreviewDialog1.PrintPreviewControl.ToolBars.Page.Facing.Name = "btnPageFacing"
        Me.C1PrintPreviewDialog1.PrintPreviewControl.ToolBars.Page.Facing.Size = New System.Drawing.Size(23, 22)
        Me.C1PrintPreviewDialog1.PrintPreviewControl.ToolBars.Page.FacingContinuous.Name = "btnPageFacingContinuous"
        Me.C1PrintPreviewDialog1.PrintPreviewControl.ToolBars.Page.FacingContinuous.Size = New System.Drawing.Size(23, 22)
        Me.C1PrintPreviewDialog1.PrintPreviewControl.ToolBars.Page.Single.Name = "btnPageSingle"
        Me.C1PrintPreviewDialog1.PrintPreviewControl.ToolBars.Page.Single.Size = New System.Drawing.Size(23, 22)
        Me.C1PrintPreviewDialog1.PrintPreviewControl.ToolBars.Text.Find.Name = "btnFind"
        Me.C1PrintPreviewDialog1.PrintPreviewControl.ToolBars.Text.Find.Size = New System.Drawing.Size(23, 22)
        Me.C1PrintPreviewDialog1.PrintPreviewControl.ToolBars.Text.Hand.Name = "btnHandTool"
        Me.C1PrintPreviewDialog1.PrintPreviewControl.ToolBars.Text.Hand.Size = New System.Drawing.Size(23, 22)
        Me.C1PrintPreviewDialog1.PrintPreviewControl.ToolBars.Text.SelectText.Name = "btnSelectTextTool"
        Me.C1PrintPreviewDialog1.PrintPreviewControl.ToolBars.Text.SelectText.Size = New System.Drawing.Size(23, 22)
        Me.C1PrintPreviewDialog1.PrintPreviewControl.ToolBars.Zoom.ZoomIn.Name = "btnZoomIn"
        Me.C1PrintPreviewDialog1.PrintPreviewControl.ToolBars.Zoom.ZoomIn.Size = New System.Drawing.Size(23, 22)
        Me.C1PrintPreviewDialog1.PrintPreviewControl.ToolBars.Zoom.ZoomInTool.Name = "itemZoomInTool"
        Me.C1PrintPreviewDialog1.PrintPreviewControl.ToolBars.Zoom.ZoomInTool.Size = New System.Drawing.Size(67, 22)
        Me.C1PrintPreviewDialog1.PrintPreviewControl.ToolBars.Zoom.ZoomOut.Name = "btnZoomOut"
        Me.C1PrintPreviewDialog1.PrintPreviewControl.ToolBars.Zoom.ZoomOut.Size = New System.Drawing.Size(23, 22)
        Me.C1PrintPreviewDialog1.PrintPreviewControl.ToolBars.Zoom.ZoomOutTool.Name = "itemZoomOutTool"
        Me.C1PrintPreviewDialog1.PrintPreviewControl.ToolBars.Zoom.ZoomOutTool.Size = New System.Drawing.Size(67, 22)
        Me.C1PrintPreviewDialog1.PrintPreviewControl.ToolBars.Zoom.ZoomTool.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.C1PrintPreviewDialog1.PrintPreviewControl.ToolBars.Zoom.ZoomInTool, Me.C1PrintPreviewDialog1.PrintPreviewControl.ToolBars.Zoom.ZoomOutTool})
        Me.C1PrintPreviewDialog1.PrintPreviewControl.ToolBars.Zoom.ZoomTool.Name = "btnZoomTool"
        Me.C1PrintPreviewDialog1.PrintPreviewControl.ToolBars.Zoom.ZoomTool.Size = New System.Drawing.Size(16, 22)
        Me.C1PrintPreviewDialog1.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Auto
        Me.C1PrintPreviewDialog1.Text = "C1PrintPreviewDialog"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Dokumente"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(267, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(50, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Optionen"
        '
        'ID2Label
        '
        Me.ID2Label.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ID2Label.AutoSize = True
        Me.ID2Label.Location = New System.Drawing.Point(56, 399)
        Me.ID2Label.Name = "ID2Label"
        Me.ID2Label.Size = New System.Drawing.Size(24, 13)
        Me.ID2Label.TabIndex = 7
        Me.ID2Label.Text = "ID2"
        Me.ID2Label.Visible = False
        '
        'DogDataGridView
        '
        Me.DogDataGridView.AllowUserToAddRows = False
        Me.DogDataGridView.AllowUserToDeleteRows = False
        Me.DogDataGridView.AllowUserToOrderColumns = True
        Me.DogDataGridView.AllowUserToResizeRows = False
        Me.DogDataGridView.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DogDataGridView.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.DogDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DogDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column0, Me.Column1})
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DogDataGridView.DefaultCellStyle = DataGridViewCellStyle5
        Me.DogDataGridView.EnableHeadersVisualStyles = False
        Me.DogDataGridView.Location = New System.Drawing.Point(7, 7)
        Me.DogDataGridView.MultiSelect = False
        Me.DogDataGridView.Name = "DogDataGridView"
        Me.DogDataGridView.ReadOnly = True
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DogDataGridView.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.DogDataGridView.RowHeadersVisible = False
        Me.DogDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DogDataGridView.Size = New System.Drawing.Size(342, 295)
        Me.DogDataGridView.TabIndex = 19
        '
        'Column0
        '
        Me.Column0.HeaderText = "ID"
        Me.Column0.Name = "Column0"
        Me.Column0.ReadOnly = True
        Me.Column0.Visible = False
        '
        'Column1
        '
        Me.Column1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column1.HeaderText = "Name"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        '
        'frmPrintSelection
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(642, 421)
        Me.Controls.Add(Me.ID2Label)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.OptionsElementList)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.IDLabel)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.DocumentList)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPrintSelection"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Drucken"
        Me.TabControl1.ResumeLayout(False)
        Me.DogsTab.ResumeLayout(False)
        Me.PropertiesTab.ResumeLayout(False)
        Me.OptionsElementList.ResumeLayout(False)
        Me.OptionsElementList.PerformLayout()
        CType(Me.C1PrintPreviewDialog1.PrintPreviewControl.PreviewPane, System.ComponentModel.ISupportInitialize).EndInit()
        Me.C1PrintPreviewDialog1.PrintPreviewControl.ResumeLayout(False)
        Me.C1PrintPreviewDialog1.PrintPreviewControl.PerformLayout()
        Me.C1PrintPreviewDialog1.ResumeLayout(False)
        CType(Me.DogDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents DocumentList As System.Windows.Forms.CheckedListBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents DogsTab As System.Windows.Forms.TabPage
    Friend WithEvents OptionsElementList As System.Windows.Forms.GroupBox
    Friend WithEvents ELCheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents ELCheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents ELCheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents ELCheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents ELCheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents IDLabel As System.Windows.Forms.Label
    Friend WithEvents C1PrintDocument1 As C1.C1Preview.C1PrintDocument
    Friend WithEvents C1PrintPreviewDialog1 As C1.Win.C1Preview.C1PrintPreviewDialog
    Friend WithEvents ElPara1Label As System.Windows.Forms.Label
    Friend WithEvents ElPara2Label As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PropertiesTab As System.Windows.Forms.TabPage
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ID2Label As System.Windows.Forms.Label
    Friend WithEvents PropertiesComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents DogDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents Column0 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
