<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAdminTextblocksEdit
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
        Me.ClientLabel = New System.Windows.Forms.Label()
        Me.Content1TextBox = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Title1TextBox = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.NameTextBox = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.L1TabPage = New System.Windows.Forms.TabPage()
        Me.L2TabPage = New System.Windows.Forms.TabPage()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Title2TextBox = New System.Windows.Forms.TextBox()
        Me.Content2TextBox = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.L3TabPage = New System.Windows.Forms.TabPage()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Title3TextBox = New System.Windows.Forms.TextBox()
        Me.Content3TextBox = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.L4TabPage = New System.Windows.Forms.TabPage()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Title4TextBox = New System.Windows.Forms.TextBox()
        Me.Content4TextBox = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.L5TabPage = New System.Windows.Forms.TabPage()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Title5TextBox = New System.Windows.Forms.TextBox()
        Me.Content5TextBox = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.NotesTextbox = New System.Windows.Forms.TextBox()
        Me.ItemIDLabel = New System.Windows.Forms.Label()
        Me.MainPanel = New System.Windows.Forms.Panel()
        Me.StatusInfoLabel = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.L1TabPage.SuspendLayout()
        Me.L2TabPage.SuspendLayout()
        Me.L3TabPage.SuspendLayout()
        Me.L4TabPage.SuspendLayout()
        Me.L5TabPage.SuspendLayout()
        Me.MainPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'ClientLabel
        '
        Me.ClientLabel.AutoSize = True
        Me.ClientLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClientLabel.Location = New System.Drawing.Point(408, 59)
        Me.ClientLabel.Name = "ClientLabel"
        Me.ClientLabel.Size = New System.Drawing.Size(45, 13)
        Me.ClientLabel.TabIndex = 235
        Me.ClientLabel.Text = "Label4"
        '
        'Content1TextBox
        '
        Me.Content1TextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Content1TextBox.Location = New System.Drawing.Point(19, 83)
        Me.Content1TextBox.MaxLength = 4000
        Me.Content1TextBox.Multiline = True
        Me.Content1TextBox.Name = "Content1TextBox"
        Me.Content1TextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Content1TextBox.Size = New System.Drawing.Size(740, 218)
        Me.Content1TextBox.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 67)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(33, 13)
        Me.Label3.TabIndex = 234
        Me.Label3.Text = "Inhalt"
        '
        'Title1TextBox
        '
        Me.Title1TextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Title1TextBox.Location = New System.Drawing.Point(19, 27)
        Me.Title1TextBox.MaxLength = 255
        Me.Title1TextBox.Name = "Title1TextBox"
        Me.Title1TextBox.Size = New System.Drawing.Size(740, 20)
        Me.Title1TextBox.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 11)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(27, 13)
        Me.Label2.TabIndex = 233
        Me.Label2.Text = "Titel"
        '
        'NameTextBox
        '
        Me.NameTextBox.Location = New System.Drawing.Point(22, 56)
        Me.NameTextBox.MaxLength = 255
        Me.NameTextBox.Name = "NameTextBox"
        Me.NameTextBox.Size = New System.Drawing.Size(368, 20)
        Me.NameTextBox.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 13)
        Me.Label1.TabIndex = 232
        Me.Label1.Text = "Name"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(611, 514)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(177, 29)
        Me.TableLayoutPanel1.TabIndex = 231
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(82, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "&Speichern"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(91, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(83, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Abbrechen"
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.L1TabPage)
        Me.TabControl1.Controls.Add(Me.L2TabPage)
        Me.TabControl1.Controls.Add(Me.L3TabPage)
        Me.TabControl1.Controls.Add(Me.L4TabPage)
        Me.TabControl1.Controls.Add(Me.L5TabPage)
        Me.TabControl1.Location = New System.Drawing.Point(12, 95)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(773, 338)
        Me.TabControl1.TabIndex = 1
        '
        'L1TabPage
        '
        Me.L1TabPage.Controls.Add(Me.Label2)
        Me.L1TabPage.Controls.Add(Me.Title1TextBox)
        Me.L1TabPage.Controls.Add(Me.Content1TextBox)
        Me.L1TabPage.Controls.Add(Me.Label3)
        Me.L1TabPage.Location = New System.Drawing.Point(4, 22)
        Me.L1TabPage.Name = "L1TabPage"
        Me.L1TabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.L1TabPage.Size = New System.Drawing.Size(765, 312)
        Me.L1TabPage.TabIndex = 0
        Me.L1TabPage.Text = "Deutsch"
        Me.L1TabPage.UseVisualStyleBackColor = True
        '
        'L2TabPage
        '
        Me.L2TabPage.Controls.Add(Me.Label4)
        Me.L2TabPage.Controls.Add(Me.Title2TextBox)
        Me.L2TabPage.Controls.Add(Me.Content2TextBox)
        Me.L2TabPage.Controls.Add(Me.Label5)
        Me.L2TabPage.Location = New System.Drawing.Point(4, 22)
        Me.L2TabPage.Name = "L2TabPage"
        Me.L2TabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.L2TabPage.Size = New System.Drawing.Size(765, 295)
        Me.L2TabPage.TabIndex = 1
        Me.L2TabPage.Text = "Francais"
        Me.L2TabPage.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 11)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(27, 13)
        Me.Label4.TabIndex = 237
        Me.Label4.Text = "Titel"
        '
        'Title2TextBox
        '
        Me.Title2TextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Title2TextBox.Location = New System.Drawing.Point(19, 27)
        Me.Title2TextBox.MaxLength = 255
        Me.Title2TextBox.Name = "Title2TextBox"
        Me.Title2TextBox.Size = New System.Drawing.Size(740, 20)
        Me.Title2TextBox.TabIndex = 235
        '
        'Content2TextBox
        '
        Me.Content2TextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Content2TextBox.Location = New System.Drawing.Point(19, 83)
        Me.Content2TextBox.MaxLength = 4000
        Me.Content2TextBox.Multiline = True
        Me.Content2TextBox.Name = "Content2TextBox"
        Me.Content2TextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Content2TextBox.Size = New System.Drawing.Size(740, 219)
        Me.Content2TextBox.TabIndex = 236
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 67)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(33, 13)
        Me.Label5.TabIndex = 238
        Me.Label5.Text = "Inhalt"
        '
        'L3TabPage
        '
        Me.L3TabPage.Controls.Add(Me.Label6)
        Me.L3TabPage.Controls.Add(Me.Title3TextBox)
        Me.L3TabPage.Controls.Add(Me.Content3TextBox)
        Me.L3TabPage.Controls.Add(Me.Label7)
        Me.L3TabPage.Location = New System.Drawing.Point(4, 22)
        Me.L3TabPage.Name = "L3TabPage"
        Me.L3TabPage.Size = New System.Drawing.Size(765, 295)
        Me.L3TabPage.TabIndex = 2
        Me.L3TabPage.Text = "3"
        Me.L3TabPage.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 11)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(27, 13)
        Me.Label6.TabIndex = 237
        Me.Label6.Text = "Titel"
        '
        'Title3TextBox
        '
        Me.Title3TextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Title3TextBox.Location = New System.Drawing.Point(19, 27)
        Me.Title3TextBox.MaxLength = 255
        Me.Title3TextBox.Name = "Title3TextBox"
        Me.Title3TextBox.Size = New System.Drawing.Size(740, 20)
        Me.Title3TextBox.TabIndex = 235
        '
        'Content3TextBox
        '
        Me.Content3TextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Content3TextBox.Location = New System.Drawing.Point(19, 83)
        Me.Content3TextBox.MaxLength = 4000
        Me.Content3TextBox.Multiline = True
        Me.Content3TextBox.Name = "Content3TextBox"
        Me.Content3TextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Content3TextBox.Size = New System.Drawing.Size(740, 219)
        Me.Content3TextBox.TabIndex = 236
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(6, 67)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(33, 13)
        Me.Label7.TabIndex = 238
        Me.Label7.Text = "Inhalt"
        '
        'L4TabPage
        '
        Me.L4TabPage.Controls.Add(Me.Label8)
        Me.L4TabPage.Controls.Add(Me.Title4TextBox)
        Me.L4TabPage.Controls.Add(Me.Content4TextBox)
        Me.L4TabPage.Controls.Add(Me.Label9)
        Me.L4TabPage.Location = New System.Drawing.Point(4, 22)
        Me.L4TabPage.Name = "L4TabPage"
        Me.L4TabPage.Size = New System.Drawing.Size(765, 295)
        Me.L4TabPage.TabIndex = 3
        Me.L4TabPage.Text = "4"
        Me.L4TabPage.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(6, 11)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(27, 13)
        Me.Label8.TabIndex = 237
        Me.Label8.Text = "Titel"
        '
        'Title4TextBox
        '
        Me.Title4TextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Title4TextBox.Location = New System.Drawing.Point(19, 27)
        Me.Title4TextBox.MaxLength = 255
        Me.Title4TextBox.Name = "Title4TextBox"
        Me.Title4TextBox.Size = New System.Drawing.Size(740, 20)
        Me.Title4TextBox.TabIndex = 235
        '
        'Content4TextBox
        '
        Me.Content4TextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Content4TextBox.Location = New System.Drawing.Point(19, 83)
        Me.Content4TextBox.MaxLength = 4000
        Me.Content4TextBox.Multiline = True
        Me.Content4TextBox.Name = "Content4TextBox"
        Me.Content4TextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Content4TextBox.Size = New System.Drawing.Size(740, 219)
        Me.Content4TextBox.TabIndex = 236
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(6, 67)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(33, 13)
        Me.Label9.TabIndex = 238
        Me.Label9.Text = "Inhalt"
        '
        'L5TabPage
        '
        Me.L5TabPage.Controls.Add(Me.Label10)
        Me.L5TabPage.Controls.Add(Me.Title5TextBox)
        Me.L5TabPage.Controls.Add(Me.Content5TextBox)
        Me.L5TabPage.Controls.Add(Me.Label11)
        Me.L5TabPage.Location = New System.Drawing.Point(4, 22)
        Me.L5TabPage.Name = "L5TabPage"
        Me.L5TabPage.Size = New System.Drawing.Size(765, 295)
        Me.L5TabPage.TabIndex = 4
        Me.L5TabPage.Text = "5"
        Me.L5TabPage.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(6, 11)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(27, 13)
        Me.Label10.TabIndex = 237
        Me.Label10.Text = "Titel"
        '
        'Title5TextBox
        '
        Me.Title5TextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Title5TextBox.Location = New System.Drawing.Point(19, 27)
        Me.Title5TextBox.MaxLength = 255
        Me.Title5TextBox.Name = "Title5TextBox"
        Me.Title5TextBox.Size = New System.Drawing.Size(740, 20)
        Me.Title5TextBox.TabIndex = 235
        '
        'Content5TextBox
        '
        Me.Content5TextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Content5TextBox.Location = New System.Drawing.Point(19, 83)
        Me.Content5TextBox.MaxLength = 4000
        Me.Content5TextBox.Multiline = True
        Me.Content5TextBox.Name = "Content5TextBox"
        Me.Content5TextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Content5TextBox.Size = New System.Drawing.Size(740, 219)
        Me.Content5TextBox.TabIndex = 236
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(6, 67)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(33, 13)
        Me.Label11.TabIndex = 238
        Me.Label11.Text = "Inhalt"
        '
        'NotesTextbox
        '
        Me.NotesTextbox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NotesTextbox.BackColor = System.Drawing.SystemColors.Window
        Me.NotesTextbox.Location = New System.Drawing.Point(35, 439)
        Me.NotesTextbox.Multiline = True
        Me.NotesTextbox.Name = "NotesTextbox"
        Me.NotesTextbox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.NotesTextbox.Size = New System.Drawing.Size(740, 52)
        Me.NotesTextbox.TabIndex = 2
        '
        'ItemIDLabel
        '
        Me.ItemIDLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ItemIDLabel.AutoSize = True
        Me.ItemIDLabel.Location = New System.Drawing.Point(733, 5)
        Me.ItemIDLabel.Name = "ItemIDLabel"
        Me.ItemIDLabel.Size = New System.Drawing.Size(64, 13)
        Me.ItemIDLabel.TabIndex = 238
        Me.ItemIDLabel.Text = "ItemIDLabel"
        Me.ItemIDLabel.Visible = False
        '
        'MainPanel
        '
        Me.MainPanel.BackColor = System.Drawing.Color.Gray
        Me.MainPanel.Controls.Add(Me.StatusInfoLabel)
        Me.MainPanel.Controls.Add(Me.ItemIDLabel)
        Me.MainPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.MainPanel.Location = New System.Drawing.Point(0, 0)
        Me.MainPanel.Name = "MainPanel"
        Me.MainPanel.Size = New System.Drawing.Size(800, 24)
        Me.MainPanel.TabIndex = 239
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
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label12.Location = New System.Drawing.Point(11, 505)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(585, 38)
        Me.Label12.TabIndex = 240
        Me.Label12.Text = "@EMAIL_HEADER@, @EMAIL_FOOTER@, @CLIENTNAME@, @ACCOUNTNAME@, @CONTENT@, @SUBJECT@" &
    ", @BREEDER_NAME@, @KENNEL_NAME@, @THROWN_NAME@"
        '
        'frmAdminTextblocksEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 555)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.MainPanel)
        Me.Controls.Add(Me.NotesTextbox)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.ClientLabel)
        Me.Controls.Add(Me.NameTextBox)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAdminTextblocksEdit"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Textblock bearbeiten"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.L1TabPage.ResumeLayout(False)
        Me.L1TabPage.PerformLayout()
        Me.L2TabPage.ResumeLayout(False)
        Me.L2TabPage.PerformLayout()
        Me.L3TabPage.ResumeLayout(False)
        Me.L3TabPage.PerformLayout()
        Me.L4TabPage.ResumeLayout(False)
        Me.L4TabPage.PerformLayout()
        Me.L5TabPage.ResumeLayout(False)
        Me.L5TabPage.PerformLayout()
        Me.MainPanel.ResumeLayout(False)
        Me.MainPanel.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ClientLabel As Label
    Friend WithEvents Content1TextBox As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Title1TextBox As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents NameTextBox As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents OK_Button As Button
    Friend WithEvents Cancel_Button As Button
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents L1TabPage As TabPage
    Friend WithEvents L2TabPage As TabPage
    Friend WithEvents L3TabPage As TabPage
    Friend WithEvents L4TabPage As TabPage
    Friend WithEvents L5TabPage As TabPage
    Friend WithEvents NotesTextbox As TextBox
    Friend WithEvents ItemIDLabel As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Title2TextBox As TextBox
    Friend WithEvents Content2TextBox As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Title3TextBox As TextBox
    Friend WithEvents Content3TextBox As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Title4TextBox As TextBox
    Friend WithEvents Content4TextBox As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Title5TextBox As TextBox
    Friend WithEvents Content5TextBox As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents MainPanel As Panel
    Friend WithEvents StatusInfoLabel As Label
    Friend WithEvents Label12 As Label
End Class
