Partial Class frmThrowPuppiesAdd
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ThrowIDLabel = New System.Windows.Forms.Label()
        Me.MotherTextBox = New System.Windows.Forms.TextBox()
        Me.FatherTextBox = New System.Windows.Forms.TextBox()
        Me.BreederTextBox = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.DognameLabel = New System.Windows.Forms.Label()
        Me.ThrownameText = New System.Windows.Forms.TextBox()
        Me.DogName1TextBox = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CountriesComboBox = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.DogGender1ComboBox = New System.Windows.Forms.ComboBox()
        Me.DogStud1Textbox = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.PersonFirst1TextBox = New System.Windows.Forms.TextBox()
        Me.PersonLast1TextBox = New System.Windows.Forms.TextBox()
        Me.PersonStreet1TextBox = New System.Windows.Forms.TextBox()
        Me.PersonPlz1TextBox = New System.Windows.Forms.TextBox()
        Me.PersonCity1TextBox = New System.Windows.Forms.TextBox()
        Me.PersonCountry1TextBox = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.PersonVisible1ComboBox = New System.Windows.Forms.ComboBox()
        Me.PersonVisible2ComboBox = New System.Windows.Forms.ComboBox()
        Me.PersonCountry2TextBox = New System.Windows.Forms.TextBox()
        Me.PersonCity2TextBox = New System.Windows.Forms.TextBox()
        Me.PersonPlz2TextBox = New System.Windows.Forms.TextBox()
        Me.PersonStreet2TextBox = New System.Windows.Forms.TextBox()
        Me.PersonLast2TextBox = New System.Windows.Forms.TextBox()
        Me.PersonFirst2TextBox = New System.Windows.Forms.TextBox()
        Me.DogStud2Textbox = New System.Windows.Forms.TextBox()
        Me.DogGender2ComboBox = New System.Windows.Forms.ComboBox()
        Me.DogName2TextBox = New System.Windows.Forms.TextBox()
        Me.PersonVisible3ComboBox = New System.Windows.Forms.ComboBox()
        Me.PersonCountry3TextBox = New System.Windows.Forms.TextBox()
        Me.PersonCity3TextBox = New System.Windows.Forms.TextBox()
        Me.PersonPlz3TextBox = New System.Windows.Forms.TextBox()
        Me.PersonStreet3TextBox = New System.Windows.Forms.TextBox()
        Me.PersonLast3TextBox = New System.Windows.Forms.TextBox()
        Me.PersonFirst3TextBox = New System.Windows.Forms.TextBox()
        Me.DogStud3Textbox = New System.Windows.Forms.TextBox()
        Me.DogGender3ComboBox = New System.Windows.Forms.ComboBox()
        Me.DogName3TextBox = New System.Windows.Forms.TextBox()
        Me.PersonVisible4ComboBox = New System.Windows.Forms.ComboBox()
        Me.PersonCountry4TextBox = New System.Windows.Forms.TextBox()
        Me.PersonCity4TextBox = New System.Windows.Forms.TextBox()
        Me.PersonPlz4TextBox = New System.Windows.Forms.TextBox()
        Me.PersonStreet4TextBox = New System.Windows.Forms.TextBox()
        Me.PersonLast4TextBox = New System.Windows.Forms.TextBox()
        Me.PersonFirst4TextBox = New System.Windows.Forms.TextBox()
        Me.DogStud4Textbox = New System.Windows.Forms.TextBox()
        Me.DogGender4ComboBox = New System.Windows.Forms.ComboBox()
        Me.DogName4TextBox = New System.Windows.Forms.TextBox()
        Me.PersonVisible5ComboBox = New System.Windows.Forms.ComboBox()
        Me.PersonCountry5TextBox = New System.Windows.Forms.TextBox()
        Me.PersonCity5TextBox = New System.Windows.Forms.TextBox()
        Me.PersonPlz5TextBox = New System.Windows.Forms.TextBox()
        Me.PersonStreet5TextBox = New System.Windows.Forms.TextBox()
        Me.PersonLast5TextBox = New System.Windows.Forms.TextBox()
        Me.PersonFirst5TextBox = New System.Windows.Forms.TextBox()
        Me.DogStud5Textbox = New System.Windows.Forms.TextBox()
        Me.DogGender5ComboBox = New System.Windows.Forms.ComboBox()
        Me.DogName5TextBox = New System.Windows.Forms.TextBox()
        Me.PersonVisible6ComboBox = New System.Windows.Forms.ComboBox()
        Me.PersonCountry6TextBox = New System.Windows.Forms.TextBox()
        Me.PersonCity6TextBox = New System.Windows.Forms.TextBox()
        Me.PersonPlz6TextBox = New System.Windows.Forms.TextBox()
        Me.PersonStreet6TextBox = New System.Windows.Forms.TextBox()
        Me.PersonLast6TextBox = New System.Windows.Forms.TextBox()
        Me.PersonFirst6TextBox = New System.Windows.Forms.TextBox()
        Me.DogStud6Textbox = New System.Windows.Forms.TextBox()
        Me.DogGender6ComboBox = New System.Windows.Forms.ComboBox()
        Me.DogName6TextBox = New System.Windows.Forms.TextBox()
        Me.PersonVisible7ComboBox = New System.Windows.Forms.ComboBox()
        Me.PersonCountry7TextBox = New System.Windows.Forms.TextBox()
        Me.PersonCity7TextBox = New System.Windows.Forms.TextBox()
        Me.PersonPlz7TextBox = New System.Windows.Forms.TextBox()
        Me.PersonStreet7TextBox = New System.Windows.Forms.TextBox()
        Me.PersonLast7TextBox = New System.Windows.Forms.TextBox()
        Me.PersonFirst7TextBox = New System.Windows.Forms.TextBox()
        Me.DogStud7Textbox = New System.Windows.Forms.TextBox()
        Me.DogGender7ComboBox = New System.Windows.Forms.ComboBox()
        Me.DogName7TextBox = New System.Windows.Forms.TextBox()
        Me.PersonVisible8ComboBox = New System.Windows.Forms.ComboBox()
        Me.PersonCountry8TextBox = New System.Windows.Forms.TextBox()
        Me.PersonCity8TextBox = New System.Windows.Forms.TextBox()
        Me.PersonPlz8TextBox = New System.Windows.Forms.TextBox()
        Me.PersonStreet8TextBox = New System.Windows.Forms.TextBox()
        Me.PersonLast8TextBox = New System.Windows.Forms.TextBox()
        Me.PersonFirst8TextBox = New System.Windows.Forms.TextBox()
        Me.DogStud8Textbox = New System.Windows.Forms.TextBox()
        Me.DogGender8ComboBox = New System.Windows.Forms.ComboBox()
        Me.DogName8TextBox = New System.Windows.Forms.TextBox()
        Me.PersonVisible9ComboBox = New System.Windows.Forms.ComboBox()
        Me.PersonCountry9TextBox = New System.Windows.Forms.TextBox()
        Me.PersonCity9TextBox = New System.Windows.Forms.TextBox()
        Me.PersonPlz9TextBox = New System.Windows.Forms.TextBox()
        Me.PersonStreet9TextBox = New System.Windows.Forms.TextBox()
        Me.PersonLast9TextBox = New System.Windows.Forms.TextBox()
        Me.PersonFirst9TextBox = New System.Windows.Forms.TextBox()
        Me.DogStud9Textbox = New System.Windows.Forms.TextBox()
        Me.DogGender9ComboBox = New System.Windows.Forms.ComboBox()
        Me.DogName9TextBox = New System.Windows.Forms.TextBox()
        Me.PersonVisible10ComboBox = New System.Windows.Forms.ComboBox()
        Me.PersonCountry10TextBox = New System.Windows.Forms.TextBox()
        Me.PersonCity10TextBox = New System.Windows.Forms.TextBox()
        Me.PersonPlz10TextBox = New System.Windows.Forms.TextBox()
        Me.PersonStreet10TextBox = New System.Windows.Forms.TextBox()
        Me.PersonLast10TextBox = New System.Windows.Forms.TextBox()
        Me.PersonFirst10TextBox = New System.Windows.Forms.TextBox()
        Me.DogStud10Textbox = New System.Windows.Forms.TextBox()
        Me.DogGender10ComboBox = New System.Windows.Forms.ComboBox()
        Me.DogName10TextBox = New System.Windows.Forms.TextBox()
        Me.ThrowDateTimePicker = New System.Windows.Forms.DateTimePicker()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.DogChip10 = New System.Windows.Forms.TextBox()
        Me.DogChip9 = New System.Windows.Forms.TextBox()
        Me.DogChip8 = New System.Windows.Forms.TextBox()
        Me.DogChip7 = New System.Windows.Forms.TextBox()
        Me.DogChip6 = New System.Windows.Forms.TextBox()
        Me.DogChip5 = New System.Windows.Forms.TextBox()
        Me.DogChip4 = New System.Windows.Forms.TextBox()
        Me.DogChip3 = New System.Windows.Forms.TextBox()
        Me.DogChip2 = New System.Windows.Forms.TextBox()
        Me.DogChip1 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.SourceTextBox = New System.Windows.Forms.ComboBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.BreedText = New System.Windows.Forms.ComboBox()
        Me.RasseLabel = New System.Windows.Forms.Label()
        Me.DogPropA1ComboBox = New System.Windows.Forms.ComboBox()
        Me.DogPropAComboBox = New System.Windows.Forms.ComboBox()
        Me.DogPropA2ComboBox = New System.Windows.Forms.ComboBox()
        Me.DogPropA3ComboBox = New System.Windows.Forms.ComboBox()
        Me.DogPropA4ComboBox = New System.Windows.Forms.ComboBox()
        Me.DogPropA5ComboBox = New System.Windows.Forms.ComboBox()
        Me.DogPropA6ComboBox = New System.Windows.Forms.ComboBox()
        Me.DogPropA7ComboBox = New System.Windows.Forms.ComboBox()
        Me.DogPropA8ComboBox = New System.Windows.Forms.ComboBox()
        Me.DogPropA9ComboBox = New System.Windows.Forms.ComboBox()
        Me.DogPropA10ComboBox = New System.Windows.Forms.ComboBox()
        Me.DogPropB10ComboBox = New System.Windows.Forms.ComboBox()
        Me.DogPropB9ComboBox = New System.Windows.Forms.ComboBox()
        Me.DogPropB8ComboBox = New System.Windows.Forms.ComboBox()
        Me.DogPropB7ComboBox = New System.Windows.Forms.ComboBox()
        Me.DogPropB6ComboBox = New System.Windows.Forms.ComboBox()
        Me.DogPropB5ComboBox = New System.Windows.Forms.ComboBox()
        Me.DogPropB4ComboBox = New System.Windows.Forms.ComboBox()
        Me.DogPropB3ComboBox = New System.Windows.Forms.ComboBox()
        Me.DogPropB2ComboBox = New System.Windows.Forms.ComboBox()
        Me.DogPropBComboBox = New System.Windows.Forms.ComboBox()
        Me.DogPropB1ComboBox = New System.Windows.Forms.ComboBox()
        Me.DogPropC10ComboBox = New System.Windows.Forms.ComboBox()
        Me.DogPropC9ComboBox = New System.Windows.Forms.ComboBox()
        Me.DogPropC8ComboBox = New System.Windows.Forms.ComboBox()
        Me.DogPropC7ComboBox = New System.Windows.Forms.ComboBox()
        Me.DogPropC6ComboBox = New System.Windows.Forms.ComboBox()
        Me.DogPropC5ComboBox = New System.Windows.Forms.ComboBox()
        Me.DogPropC4ComboBox = New System.Windows.Forms.ComboBox()
        Me.DogPropC3ComboBox = New System.Windows.Forms.ComboBox()
        Me.DogPropC2ComboBox = New System.Windows.Forms.ComboBox()
        Me.DogPropCComboBox = New System.Windows.Forms.ComboBox()
        Me.DogPropC1ComboBox = New System.Windows.Forms.ComboBox()
        Me.SaveButton = New System.Windows.Forms.Button()
        Me.CloseButton = New System.Windows.Forms.Button()
        Me.ShowMoreButton = New System.Windows.Forms.Button()
        Me.HideMoreButton = New System.Windows.Forms.Button()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Adress1ComboBox = New System.Windows.Forms.ComboBox()
        Me.Adress2ComboBox = New System.Windows.Forms.ComboBox()
        Me.Adress3ComboBox = New System.Windows.Forms.ComboBox()
        Me.Adress4ComboBox = New System.Windows.Forms.ComboBox()
        Me.Adress5ComboBox = New System.Windows.Forms.ComboBox()
        Me.Adress6ComboBox = New System.Windows.Forms.ComboBox()
        Me.Adress7ComboBox = New System.Windows.Forms.ComboBox()
        Me.Adress8ComboBox = New System.Windows.Forms.ComboBox()
        Me.Adress9ComboBox = New System.Windows.Forms.ComboBox()
        Me.Adress10ComboBox = New System.Windows.Forms.ComboBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'ThrowIDLabel
        '
        Me.ThrowIDLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ThrowIDLabel.AutoSize = True
        Me.ThrowIDLabel.Location = New System.Drawing.Point(277, 547)
        Me.ThrowIDLabel.Name = "ThrowIDLabel"
        Me.ThrowIDLabel.Size = New System.Drawing.Size(48, 13)
        Me.ThrowIDLabel.TabIndex = 60
        Me.ThrowIDLabel.Text = "ThrowID"
        Me.ThrowIDLabel.Visible = False
        '
        'MotherTextBox
        '
        Me.MotherTextBox.Location = New System.Drawing.Point(270, 68)
        Me.MotherTextBox.MaxLength = 255
        Me.MotherTextBox.Name = "MotherTextBox"
        Me.MotherTextBox.ReadOnly = True
        Me.MotherTextBox.Size = New System.Drawing.Size(232, 20)
        Me.MotherTextBox.TabIndex = 3
        '
        'FatherTextBox
        '
        Me.FatherTextBox.Location = New System.Drawing.Point(15, 68)
        Me.FatherTextBox.MaxLength = 255
        Me.FatherTextBox.Name = "FatherTextBox"
        Me.FatherTextBox.ReadOnly = True
        Me.FatherTextBox.Size = New System.Drawing.Size(232, 20)
        Me.FatherTextBox.TabIndex = 2
        '
        'BreederTextBox
        '
        Me.BreederTextBox.Location = New System.Drawing.Point(270, 29)
        Me.BreederTextBox.MaxLength = 255
        Me.BreederTextBox.Name = "BreederTextBox"
        Me.BreederTextBox.ReadOnly = True
        Me.BreederTextBox.Size = New System.Drawing.Size(232, 20)
        Me.BreederTextBox.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(267, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(58, 13)
        Me.Label1.TabIndex = 235
        Me.Label1.Text = "Zuchstätte"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(267, 52)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(41, 13)
        Me.Label17.TabIndex = 234
        Me.Label17.Text = "Hündin"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(12, 52)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(33, 13)
        Me.Label16.TabIndex = 233
        Me.Label16.Text = "Rüde"
        '
        'DognameLabel
        '
        Me.DognameLabel.AutoSize = True
        Me.DognameLabel.Location = New System.Drawing.Point(12, 13)
        Me.DognameLabel.Name = "DognameLabel"
        Me.DognameLabel.Size = New System.Drawing.Size(92, 13)
        Me.DognameLabel.TabIndex = 226
        Me.DognameLabel.Text = "Name des Wurfes"
        '
        'ThrownameText
        '
        Me.ThrownameText.BackColor = System.Drawing.SystemColors.Control
        Me.ThrownameText.Location = New System.Drawing.Point(15, 29)
        Me.ThrownameText.MaxLength = 255
        Me.ThrownameText.Name = "ThrownameText"
        Me.ThrownameText.ReadOnly = True
        Me.ThrownameText.Size = New System.Drawing.Size(232, 20)
        Me.ThrownameText.TabIndex = 0
        '
        'DogName1TextBox
        '
        Me.DogName1TextBox.Location = New System.Drawing.Point(24, 248)
        Me.DogName1TextBox.Name = "DogName1TextBox"
        Me.DogName1TextBox.Size = New System.Drawing.Size(126, 20)
        Me.DogName1TextBox.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(21, 224)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(103, 13)
        Me.Label2.TabIndex = 237
        Me.Label2.Text = "Name (FCI komplett)"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(337, 224)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(67, 13)
        Me.Label3.TabIndex = 238
        Me.Label3.Text = "ZB-Kennung"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(267, 138)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(31, 13)
        Me.Label4.TabIndex = 239
        Me.Label4.Text = "Land"
        '
        'CountriesComboBox
        '
        Me.CountriesComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CountriesComboBox.FormattingEnabled = True
        Me.CountriesComboBox.Location = New System.Drawing.Point(270, 154)
        Me.CountriesComboBox.Name = "CountriesComboBox"
        Me.CountriesComboBox.Size = New System.Drawing.Size(232, 21)
        Me.CountriesComboBox.TabIndex = 156
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(153, 224)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(42, 13)
        Me.Label6.TabIndex = 242
        Me.Label6.Text = "Gender"
        '
        'DogGender1ComboBox
        '
        Me.DogGender1ComboBox.FormattingEnabled = True
        Me.DogGender1ComboBox.Location = New System.Drawing.Point(156, 248)
        Me.DogGender1ComboBox.Name = "DogGender1ComboBox"
        Me.DogGender1ComboBox.Size = New System.Drawing.Size(56, 21)
        Me.DogGender1ComboBox.TabIndex = 1
        '
        'DogStud1Textbox
        '
        Me.DogStud1Textbox.Location = New System.Drawing.Point(340, 249)
        Me.DogStud1Textbox.Name = "DogStud1Textbox"
        Me.DogStud1Textbox.Size = New System.Drawing.Size(88, 20)
        Me.DogStud1Textbox.TabIndex = 3
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(810, 227)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(35, 13)
        Me.Label7.TabIndex = 246
        Me.Label7.Text = "Name"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(904, 226)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(49, 13)
        Me.Label8.TabIndex = 247
        Me.Label8.Text = "Vorname"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(990, 226)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(42, 13)
        Me.Label9.TabIndex = 248
        Me.Label9.Text = "Strasse"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(1107, 226)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(27, 13)
        Me.Label10.TabIndex = 249
        Me.Label10.Text = "PLZ"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(1157, 226)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(21, 13)
        Me.Label11.TabIndex = 250
        Me.Label11.Text = "Ort"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(1274, 225)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(31, 13)
        Me.Label12.TabIndex = 251
        Me.Label12.Text = "Land"
        '
        'PersonFirst1TextBox
        '
        Me.PersonFirst1TextBox.Location = New System.Drawing.Point(907, 249)
        Me.PersonFirst1TextBox.Name = "PersonFirst1TextBox"
        Me.PersonFirst1TextBox.Size = New System.Drawing.Size(80, 20)
        Me.PersonFirst1TextBox.TabIndex = 9
        '
        'PersonLast1TextBox
        '
        Me.PersonLast1TextBox.Location = New System.Drawing.Point(813, 249)
        Me.PersonLast1TextBox.Name = "PersonLast1TextBox"
        Me.PersonLast1TextBox.Size = New System.Drawing.Size(88, 20)
        Me.PersonLast1TextBox.TabIndex = 8
        '
        'PersonStreet1TextBox
        '
        Me.PersonStreet1TextBox.Location = New System.Drawing.Point(993, 249)
        Me.PersonStreet1TextBox.Name = "PersonStreet1TextBox"
        Me.PersonStreet1TextBox.Size = New System.Drawing.Size(111, 20)
        Me.PersonStreet1TextBox.TabIndex = 10
        '
        'PersonPlz1TextBox
        '
        Me.PersonPlz1TextBox.Location = New System.Drawing.Point(1110, 249)
        Me.PersonPlz1TextBox.Name = "PersonPlz1TextBox"
        Me.PersonPlz1TextBox.Size = New System.Drawing.Size(44, 20)
        Me.PersonPlz1TextBox.TabIndex = 11
        '
        'PersonCity1TextBox
        '
        Me.PersonCity1TextBox.Location = New System.Drawing.Point(1160, 249)
        Me.PersonCity1TextBox.Name = "PersonCity1TextBox"
        Me.PersonCity1TextBox.Size = New System.Drawing.Size(111, 20)
        Me.PersonCity1TextBox.TabIndex = 12
        '
        'PersonCountry1TextBox
        '
        Me.PersonCountry1TextBox.Location = New System.Drawing.Point(1277, 249)
        Me.PersonCountry1TextBox.Name = "PersonCountry1TextBox"
        Me.PersonCountry1TextBox.Size = New System.Drawing.Size(68, 20)
        Me.PersonCountry1TextBox.TabIndex = 13
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(1348, 225)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(85, 13)
        Me.Label13.TabIndex = 258
        Me.Label13.Text = "Adresse sichtbar"
        '
        'PersonVisible1ComboBox
        '
        Me.PersonVisible1ComboBox.FormattingEnabled = True
        Me.PersonVisible1ComboBox.Location = New System.Drawing.Point(1351, 248)
        Me.PersonVisible1ComboBox.Name = "PersonVisible1ComboBox"
        Me.PersonVisible1ComboBox.Size = New System.Drawing.Size(82, 21)
        Me.PersonVisible1ComboBox.TabIndex = 14
        '
        'PersonVisible2ComboBox
        '
        Me.PersonVisible2ComboBox.FormattingEnabled = True
        Me.PersonVisible2ComboBox.Location = New System.Drawing.Point(1351, 275)
        Me.PersonVisible2ComboBox.Name = "PersonVisible2ComboBox"
        Me.PersonVisible2ComboBox.Size = New System.Drawing.Size(82, 21)
        Me.PersonVisible2ComboBox.TabIndex = 29
        '
        'PersonCountry2TextBox
        '
        Me.PersonCountry2TextBox.Location = New System.Drawing.Point(1277, 276)
        Me.PersonCountry2TextBox.Name = "PersonCountry2TextBox"
        Me.PersonCountry2TextBox.Size = New System.Drawing.Size(68, 20)
        Me.PersonCountry2TextBox.TabIndex = 28
        '
        'PersonCity2TextBox
        '
        Me.PersonCity2TextBox.Location = New System.Drawing.Point(1160, 276)
        Me.PersonCity2TextBox.Name = "PersonCity2TextBox"
        Me.PersonCity2TextBox.Size = New System.Drawing.Size(111, 20)
        Me.PersonCity2TextBox.TabIndex = 27
        '
        'PersonPlz2TextBox
        '
        Me.PersonPlz2TextBox.Location = New System.Drawing.Point(1110, 276)
        Me.PersonPlz2TextBox.Name = "PersonPlz2TextBox"
        Me.PersonPlz2TextBox.Size = New System.Drawing.Size(44, 20)
        Me.PersonPlz2TextBox.TabIndex = 26
        '
        'PersonStreet2TextBox
        '
        Me.PersonStreet2TextBox.Location = New System.Drawing.Point(993, 276)
        Me.PersonStreet2TextBox.Name = "PersonStreet2TextBox"
        Me.PersonStreet2TextBox.Size = New System.Drawing.Size(111, 20)
        Me.PersonStreet2TextBox.TabIndex = 25
        '
        'PersonLast2TextBox
        '
        Me.PersonLast2TextBox.Location = New System.Drawing.Point(813, 276)
        Me.PersonLast2TextBox.Name = "PersonLast2TextBox"
        Me.PersonLast2TextBox.Size = New System.Drawing.Size(88, 20)
        Me.PersonLast2TextBox.TabIndex = 23
        '
        'PersonFirst2TextBox
        '
        Me.PersonFirst2TextBox.Location = New System.Drawing.Point(907, 276)
        Me.PersonFirst2TextBox.Name = "PersonFirst2TextBox"
        Me.PersonFirst2TextBox.Size = New System.Drawing.Size(80, 20)
        Me.PersonFirst2TextBox.TabIndex = 24
        '
        'DogStud2Textbox
        '
        Me.DogStud2Textbox.Location = New System.Drawing.Point(340, 276)
        Me.DogStud2Textbox.Name = "DogStud2Textbox"
        Me.DogStud2Textbox.Size = New System.Drawing.Size(88, 20)
        Me.DogStud2Textbox.TabIndex = 18
        '
        'DogGender2ComboBox
        '
        Me.DogGender2ComboBox.FormattingEnabled = True
        Me.DogGender2ComboBox.Location = New System.Drawing.Point(156, 275)
        Me.DogGender2ComboBox.Name = "DogGender2ComboBox"
        Me.DogGender2ComboBox.Size = New System.Drawing.Size(56, 21)
        Me.DogGender2ComboBox.TabIndex = 16
        '
        'DogName2TextBox
        '
        Me.DogName2TextBox.Location = New System.Drawing.Point(24, 275)
        Me.DogName2TextBox.Name = "DogName2TextBox"
        Me.DogName2TextBox.Size = New System.Drawing.Size(126, 20)
        Me.DogName2TextBox.TabIndex = 15
        '
        'PersonVisible3ComboBox
        '
        Me.PersonVisible3ComboBox.FormattingEnabled = True
        Me.PersonVisible3ComboBox.Location = New System.Drawing.Point(1351, 301)
        Me.PersonVisible3ComboBox.Name = "PersonVisible3ComboBox"
        Me.PersonVisible3ComboBox.Size = New System.Drawing.Size(82, 21)
        Me.PersonVisible3ComboBox.TabIndex = 44
        '
        'PersonCountry3TextBox
        '
        Me.PersonCountry3TextBox.Location = New System.Drawing.Point(1277, 302)
        Me.PersonCountry3TextBox.Name = "PersonCountry3TextBox"
        Me.PersonCountry3TextBox.Size = New System.Drawing.Size(68, 20)
        Me.PersonCountry3TextBox.TabIndex = 43
        '
        'PersonCity3TextBox
        '
        Me.PersonCity3TextBox.Location = New System.Drawing.Point(1160, 302)
        Me.PersonCity3TextBox.Name = "PersonCity3TextBox"
        Me.PersonCity3TextBox.Size = New System.Drawing.Size(111, 20)
        Me.PersonCity3TextBox.TabIndex = 42
        '
        'PersonPlz3TextBox
        '
        Me.PersonPlz3TextBox.Location = New System.Drawing.Point(1110, 302)
        Me.PersonPlz3TextBox.Name = "PersonPlz3TextBox"
        Me.PersonPlz3TextBox.Size = New System.Drawing.Size(44, 20)
        Me.PersonPlz3TextBox.TabIndex = 41
        '
        'PersonStreet3TextBox
        '
        Me.PersonStreet3TextBox.Location = New System.Drawing.Point(993, 302)
        Me.PersonStreet3TextBox.Name = "PersonStreet3TextBox"
        Me.PersonStreet3TextBox.Size = New System.Drawing.Size(111, 20)
        Me.PersonStreet3TextBox.TabIndex = 40
        '
        'PersonLast3TextBox
        '
        Me.PersonLast3TextBox.Location = New System.Drawing.Point(813, 302)
        Me.PersonLast3TextBox.Name = "PersonLast3TextBox"
        Me.PersonLast3TextBox.Size = New System.Drawing.Size(88, 20)
        Me.PersonLast3TextBox.TabIndex = 38
        '
        'PersonFirst3TextBox
        '
        Me.PersonFirst3TextBox.Location = New System.Drawing.Point(907, 302)
        Me.PersonFirst3TextBox.Name = "PersonFirst3TextBox"
        Me.PersonFirst3TextBox.Size = New System.Drawing.Size(80, 20)
        Me.PersonFirst3TextBox.TabIndex = 39
        '
        'DogStud3Textbox
        '
        Me.DogStud3Textbox.Location = New System.Drawing.Point(340, 302)
        Me.DogStud3Textbox.Name = "DogStud3Textbox"
        Me.DogStud3Textbox.Size = New System.Drawing.Size(88, 20)
        Me.DogStud3Textbox.TabIndex = 33
        '
        'DogGender3ComboBox
        '
        Me.DogGender3ComboBox.FormattingEnabled = True
        Me.DogGender3ComboBox.Location = New System.Drawing.Point(156, 301)
        Me.DogGender3ComboBox.Name = "DogGender3ComboBox"
        Me.DogGender3ComboBox.Size = New System.Drawing.Size(56, 21)
        Me.DogGender3ComboBox.TabIndex = 31
        '
        'DogName3TextBox
        '
        Me.DogName3TextBox.Location = New System.Drawing.Point(24, 301)
        Me.DogName3TextBox.Name = "DogName3TextBox"
        Me.DogName3TextBox.Size = New System.Drawing.Size(126, 20)
        Me.DogName3TextBox.TabIndex = 30
        '
        'PersonVisible4ComboBox
        '
        Me.PersonVisible4ComboBox.FormattingEnabled = True
        Me.PersonVisible4ComboBox.Location = New System.Drawing.Point(1351, 327)
        Me.PersonVisible4ComboBox.Name = "PersonVisible4ComboBox"
        Me.PersonVisible4ComboBox.Size = New System.Drawing.Size(82, 21)
        Me.PersonVisible4ComboBox.TabIndex = 59
        '
        'PersonCountry4TextBox
        '
        Me.PersonCountry4TextBox.Location = New System.Drawing.Point(1277, 328)
        Me.PersonCountry4TextBox.Name = "PersonCountry4TextBox"
        Me.PersonCountry4TextBox.Size = New System.Drawing.Size(68, 20)
        Me.PersonCountry4TextBox.TabIndex = 58
        '
        'PersonCity4TextBox
        '
        Me.PersonCity4TextBox.Location = New System.Drawing.Point(1160, 328)
        Me.PersonCity4TextBox.Name = "PersonCity4TextBox"
        Me.PersonCity4TextBox.Size = New System.Drawing.Size(111, 20)
        Me.PersonCity4TextBox.TabIndex = 57
        '
        'PersonPlz4TextBox
        '
        Me.PersonPlz4TextBox.Location = New System.Drawing.Point(1110, 328)
        Me.PersonPlz4TextBox.Name = "PersonPlz4TextBox"
        Me.PersonPlz4TextBox.Size = New System.Drawing.Size(44, 20)
        Me.PersonPlz4TextBox.TabIndex = 56
        '
        'PersonStreet4TextBox
        '
        Me.PersonStreet4TextBox.Location = New System.Drawing.Point(993, 328)
        Me.PersonStreet4TextBox.Name = "PersonStreet4TextBox"
        Me.PersonStreet4TextBox.Size = New System.Drawing.Size(111, 20)
        Me.PersonStreet4TextBox.TabIndex = 55
        '
        'PersonLast4TextBox
        '
        Me.PersonLast4TextBox.Location = New System.Drawing.Point(813, 328)
        Me.PersonLast4TextBox.Name = "PersonLast4TextBox"
        Me.PersonLast4TextBox.Size = New System.Drawing.Size(88, 20)
        Me.PersonLast4TextBox.TabIndex = 53
        '
        'PersonFirst4TextBox
        '
        Me.PersonFirst4TextBox.Location = New System.Drawing.Point(907, 328)
        Me.PersonFirst4TextBox.Name = "PersonFirst4TextBox"
        Me.PersonFirst4TextBox.Size = New System.Drawing.Size(80, 20)
        Me.PersonFirst4TextBox.TabIndex = 54
        '
        'DogStud4Textbox
        '
        Me.DogStud4Textbox.Location = New System.Drawing.Point(340, 328)
        Me.DogStud4Textbox.Name = "DogStud4Textbox"
        Me.DogStud4Textbox.Size = New System.Drawing.Size(88, 20)
        Me.DogStud4Textbox.TabIndex = 48
        '
        'DogGender4ComboBox
        '
        Me.DogGender4ComboBox.FormattingEnabled = True
        Me.DogGender4ComboBox.Location = New System.Drawing.Point(156, 327)
        Me.DogGender4ComboBox.Name = "DogGender4ComboBox"
        Me.DogGender4ComboBox.Size = New System.Drawing.Size(56, 21)
        Me.DogGender4ComboBox.TabIndex = 46
        '
        'DogName4TextBox
        '
        Me.DogName4TextBox.Location = New System.Drawing.Point(24, 327)
        Me.DogName4TextBox.Name = "DogName4TextBox"
        Me.DogName4TextBox.Size = New System.Drawing.Size(126, 20)
        Me.DogName4TextBox.TabIndex = 45
        '
        'PersonVisible5ComboBox
        '
        Me.PersonVisible5ComboBox.FormattingEnabled = True
        Me.PersonVisible5ComboBox.Location = New System.Drawing.Point(1351, 353)
        Me.PersonVisible5ComboBox.Name = "PersonVisible5ComboBox"
        Me.PersonVisible5ComboBox.Size = New System.Drawing.Size(82, 21)
        Me.PersonVisible5ComboBox.TabIndex = 74
        '
        'PersonCountry5TextBox
        '
        Me.PersonCountry5TextBox.Location = New System.Drawing.Point(1277, 354)
        Me.PersonCountry5TextBox.Name = "PersonCountry5TextBox"
        Me.PersonCountry5TextBox.Size = New System.Drawing.Size(68, 20)
        Me.PersonCountry5TextBox.TabIndex = 73
        '
        'PersonCity5TextBox
        '
        Me.PersonCity5TextBox.Location = New System.Drawing.Point(1160, 354)
        Me.PersonCity5TextBox.Name = "PersonCity5TextBox"
        Me.PersonCity5TextBox.Size = New System.Drawing.Size(111, 20)
        Me.PersonCity5TextBox.TabIndex = 72
        '
        'PersonPlz5TextBox
        '
        Me.PersonPlz5TextBox.Location = New System.Drawing.Point(1110, 354)
        Me.PersonPlz5TextBox.Name = "PersonPlz5TextBox"
        Me.PersonPlz5TextBox.Size = New System.Drawing.Size(44, 20)
        Me.PersonPlz5TextBox.TabIndex = 71
        '
        'PersonStreet5TextBox
        '
        Me.PersonStreet5TextBox.Location = New System.Drawing.Point(993, 354)
        Me.PersonStreet5TextBox.Name = "PersonStreet5TextBox"
        Me.PersonStreet5TextBox.Size = New System.Drawing.Size(111, 20)
        Me.PersonStreet5TextBox.TabIndex = 70
        '
        'PersonLast5TextBox
        '
        Me.PersonLast5TextBox.Location = New System.Drawing.Point(813, 354)
        Me.PersonLast5TextBox.Name = "PersonLast5TextBox"
        Me.PersonLast5TextBox.Size = New System.Drawing.Size(88, 20)
        Me.PersonLast5TextBox.TabIndex = 68
        '
        'PersonFirst5TextBox
        '
        Me.PersonFirst5TextBox.Location = New System.Drawing.Point(907, 354)
        Me.PersonFirst5TextBox.Name = "PersonFirst5TextBox"
        Me.PersonFirst5TextBox.Size = New System.Drawing.Size(80, 20)
        Me.PersonFirst5TextBox.TabIndex = 69
        '
        'DogStud5Textbox
        '
        Me.DogStud5Textbox.Location = New System.Drawing.Point(340, 354)
        Me.DogStud5Textbox.Name = "DogStud5Textbox"
        Me.DogStud5Textbox.Size = New System.Drawing.Size(88, 20)
        Me.DogStud5Textbox.TabIndex = 63
        '
        'DogGender5ComboBox
        '
        Me.DogGender5ComboBox.FormattingEnabled = True
        Me.DogGender5ComboBox.Location = New System.Drawing.Point(156, 353)
        Me.DogGender5ComboBox.Name = "DogGender5ComboBox"
        Me.DogGender5ComboBox.Size = New System.Drawing.Size(56, 21)
        Me.DogGender5ComboBox.TabIndex = 61
        '
        'DogName5TextBox
        '
        Me.DogName5TextBox.Location = New System.Drawing.Point(24, 353)
        Me.DogName5TextBox.Name = "DogName5TextBox"
        Me.DogName5TextBox.Size = New System.Drawing.Size(126, 20)
        Me.DogName5TextBox.TabIndex = 60
        '
        'PersonVisible6ComboBox
        '
        Me.PersonVisible6ComboBox.FormattingEnabled = True
        Me.PersonVisible6ComboBox.Location = New System.Drawing.Point(1351, 380)
        Me.PersonVisible6ComboBox.Name = "PersonVisible6ComboBox"
        Me.PersonVisible6ComboBox.Size = New System.Drawing.Size(82, 21)
        Me.PersonVisible6ComboBox.TabIndex = 89
        '
        'PersonCountry6TextBox
        '
        Me.PersonCountry6TextBox.Location = New System.Drawing.Point(1277, 381)
        Me.PersonCountry6TextBox.Name = "PersonCountry6TextBox"
        Me.PersonCountry6TextBox.Size = New System.Drawing.Size(68, 20)
        Me.PersonCountry6TextBox.TabIndex = 88
        '
        'PersonCity6TextBox
        '
        Me.PersonCity6TextBox.Location = New System.Drawing.Point(1160, 381)
        Me.PersonCity6TextBox.Name = "PersonCity6TextBox"
        Me.PersonCity6TextBox.Size = New System.Drawing.Size(111, 20)
        Me.PersonCity6TextBox.TabIndex = 87
        '
        'PersonPlz6TextBox
        '
        Me.PersonPlz6TextBox.Location = New System.Drawing.Point(1110, 381)
        Me.PersonPlz6TextBox.Name = "PersonPlz6TextBox"
        Me.PersonPlz6TextBox.Size = New System.Drawing.Size(44, 20)
        Me.PersonPlz6TextBox.TabIndex = 86
        '
        'PersonStreet6TextBox
        '
        Me.PersonStreet6TextBox.Location = New System.Drawing.Point(993, 381)
        Me.PersonStreet6TextBox.Name = "PersonStreet6TextBox"
        Me.PersonStreet6TextBox.Size = New System.Drawing.Size(111, 20)
        Me.PersonStreet6TextBox.TabIndex = 85
        '
        'PersonLast6TextBox
        '
        Me.PersonLast6TextBox.Location = New System.Drawing.Point(813, 381)
        Me.PersonLast6TextBox.Name = "PersonLast6TextBox"
        Me.PersonLast6TextBox.Size = New System.Drawing.Size(88, 20)
        Me.PersonLast6TextBox.TabIndex = 83
        '
        'PersonFirst6TextBox
        '
        Me.PersonFirst6TextBox.Location = New System.Drawing.Point(907, 381)
        Me.PersonFirst6TextBox.Name = "PersonFirst6TextBox"
        Me.PersonFirst6TextBox.Size = New System.Drawing.Size(80, 20)
        Me.PersonFirst6TextBox.TabIndex = 84
        '
        'DogStud6Textbox
        '
        Me.DogStud6Textbox.Location = New System.Drawing.Point(340, 381)
        Me.DogStud6Textbox.Name = "DogStud6Textbox"
        Me.DogStud6Textbox.Size = New System.Drawing.Size(88, 20)
        Me.DogStud6Textbox.TabIndex = 78
        '
        'DogGender6ComboBox
        '
        Me.DogGender6ComboBox.FormattingEnabled = True
        Me.DogGender6ComboBox.Location = New System.Drawing.Point(156, 380)
        Me.DogGender6ComboBox.Name = "DogGender6ComboBox"
        Me.DogGender6ComboBox.Size = New System.Drawing.Size(56, 21)
        Me.DogGender6ComboBox.TabIndex = 76
        '
        'DogName6TextBox
        '
        Me.DogName6TextBox.Location = New System.Drawing.Point(24, 380)
        Me.DogName6TextBox.Name = "DogName6TextBox"
        Me.DogName6TextBox.Size = New System.Drawing.Size(126, 20)
        Me.DogName6TextBox.TabIndex = 75
        '
        'PersonVisible7ComboBox
        '
        Me.PersonVisible7ComboBox.FormattingEnabled = True
        Me.PersonVisible7ComboBox.Location = New System.Drawing.Point(1351, 406)
        Me.PersonVisible7ComboBox.Name = "PersonVisible7ComboBox"
        Me.PersonVisible7ComboBox.Size = New System.Drawing.Size(82, 21)
        Me.PersonVisible7ComboBox.TabIndex = 104
        '
        'PersonCountry7TextBox
        '
        Me.PersonCountry7TextBox.Location = New System.Drawing.Point(1277, 407)
        Me.PersonCountry7TextBox.Name = "PersonCountry7TextBox"
        Me.PersonCountry7TextBox.Size = New System.Drawing.Size(68, 20)
        Me.PersonCountry7TextBox.TabIndex = 103
        '
        'PersonCity7TextBox
        '
        Me.PersonCity7TextBox.Location = New System.Drawing.Point(1160, 407)
        Me.PersonCity7TextBox.Name = "PersonCity7TextBox"
        Me.PersonCity7TextBox.Size = New System.Drawing.Size(111, 20)
        Me.PersonCity7TextBox.TabIndex = 102
        '
        'PersonPlz7TextBox
        '
        Me.PersonPlz7TextBox.Location = New System.Drawing.Point(1110, 407)
        Me.PersonPlz7TextBox.Name = "PersonPlz7TextBox"
        Me.PersonPlz7TextBox.Size = New System.Drawing.Size(44, 20)
        Me.PersonPlz7TextBox.TabIndex = 101
        '
        'PersonStreet7TextBox
        '
        Me.PersonStreet7TextBox.Location = New System.Drawing.Point(993, 407)
        Me.PersonStreet7TextBox.Name = "PersonStreet7TextBox"
        Me.PersonStreet7TextBox.Size = New System.Drawing.Size(111, 20)
        Me.PersonStreet7TextBox.TabIndex = 100
        '
        'PersonLast7TextBox
        '
        Me.PersonLast7TextBox.Location = New System.Drawing.Point(813, 407)
        Me.PersonLast7TextBox.Name = "PersonLast7TextBox"
        Me.PersonLast7TextBox.Size = New System.Drawing.Size(88, 20)
        Me.PersonLast7TextBox.TabIndex = 98
        '
        'PersonFirst7TextBox
        '
        Me.PersonFirst7TextBox.Location = New System.Drawing.Point(907, 407)
        Me.PersonFirst7TextBox.Name = "PersonFirst7TextBox"
        Me.PersonFirst7TextBox.Size = New System.Drawing.Size(80, 20)
        Me.PersonFirst7TextBox.TabIndex = 99
        '
        'DogStud7Textbox
        '
        Me.DogStud7Textbox.Location = New System.Drawing.Point(340, 407)
        Me.DogStud7Textbox.Name = "DogStud7Textbox"
        Me.DogStud7Textbox.Size = New System.Drawing.Size(88, 20)
        Me.DogStud7Textbox.TabIndex = 93
        '
        'DogGender7ComboBox
        '
        Me.DogGender7ComboBox.FormattingEnabled = True
        Me.DogGender7ComboBox.Location = New System.Drawing.Point(156, 406)
        Me.DogGender7ComboBox.Name = "DogGender7ComboBox"
        Me.DogGender7ComboBox.Size = New System.Drawing.Size(56, 21)
        Me.DogGender7ComboBox.TabIndex = 91
        '
        'DogName7TextBox
        '
        Me.DogName7TextBox.Location = New System.Drawing.Point(24, 406)
        Me.DogName7TextBox.Name = "DogName7TextBox"
        Me.DogName7TextBox.Size = New System.Drawing.Size(126, 20)
        Me.DogName7TextBox.TabIndex = 90
        '
        'PersonVisible8ComboBox
        '
        Me.PersonVisible8ComboBox.FormattingEnabled = True
        Me.PersonVisible8ComboBox.Location = New System.Drawing.Point(1351, 432)
        Me.PersonVisible8ComboBox.Name = "PersonVisible8ComboBox"
        Me.PersonVisible8ComboBox.Size = New System.Drawing.Size(82, 21)
        Me.PersonVisible8ComboBox.TabIndex = 119
        '
        'PersonCountry8TextBox
        '
        Me.PersonCountry8TextBox.Location = New System.Drawing.Point(1277, 433)
        Me.PersonCountry8TextBox.Name = "PersonCountry8TextBox"
        Me.PersonCountry8TextBox.Size = New System.Drawing.Size(68, 20)
        Me.PersonCountry8TextBox.TabIndex = 118
        '
        'PersonCity8TextBox
        '
        Me.PersonCity8TextBox.Location = New System.Drawing.Point(1160, 433)
        Me.PersonCity8TextBox.Name = "PersonCity8TextBox"
        Me.PersonCity8TextBox.Size = New System.Drawing.Size(111, 20)
        Me.PersonCity8TextBox.TabIndex = 117
        '
        'PersonPlz8TextBox
        '
        Me.PersonPlz8TextBox.Location = New System.Drawing.Point(1110, 433)
        Me.PersonPlz8TextBox.Name = "PersonPlz8TextBox"
        Me.PersonPlz8TextBox.Size = New System.Drawing.Size(44, 20)
        Me.PersonPlz8TextBox.TabIndex = 116
        '
        'PersonStreet8TextBox
        '
        Me.PersonStreet8TextBox.Location = New System.Drawing.Point(993, 433)
        Me.PersonStreet8TextBox.Name = "PersonStreet8TextBox"
        Me.PersonStreet8TextBox.Size = New System.Drawing.Size(111, 20)
        Me.PersonStreet8TextBox.TabIndex = 115
        '
        'PersonLast8TextBox
        '
        Me.PersonLast8TextBox.Location = New System.Drawing.Point(813, 433)
        Me.PersonLast8TextBox.Name = "PersonLast8TextBox"
        Me.PersonLast8TextBox.Size = New System.Drawing.Size(88, 20)
        Me.PersonLast8TextBox.TabIndex = 113
        '
        'PersonFirst8TextBox
        '
        Me.PersonFirst8TextBox.Location = New System.Drawing.Point(907, 433)
        Me.PersonFirst8TextBox.Name = "PersonFirst8TextBox"
        Me.PersonFirst8TextBox.Size = New System.Drawing.Size(80, 20)
        Me.PersonFirst8TextBox.TabIndex = 114
        '
        'DogStud8Textbox
        '
        Me.DogStud8Textbox.Location = New System.Drawing.Point(340, 433)
        Me.DogStud8Textbox.Name = "DogStud8Textbox"
        Me.DogStud8Textbox.Size = New System.Drawing.Size(88, 20)
        Me.DogStud8Textbox.TabIndex = 108
        '
        'DogGender8ComboBox
        '
        Me.DogGender8ComboBox.FormattingEnabled = True
        Me.DogGender8ComboBox.Location = New System.Drawing.Point(156, 432)
        Me.DogGender8ComboBox.Name = "DogGender8ComboBox"
        Me.DogGender8ComboBox.Size = New System.Drawing.Size(56, 21)
        Me.DogGender8ComboBox.TabIndex = 106
        '
        'DogName8TextBox
        '
        Me.DogName8TextBox.Location = New System.Drawing.Point(24, 432)
        Me.DogName8TextBox.Name = "DogName8TextBox"
        Me.DogName8TextBox.Size = New System.Drawing.Size(126, 20)
        Me.DogName8TextBox.TabIndex = 105
        '
        'PersonVisible9ComboBox
        '
        Me.PersonVisible9ComboBox.FormattingEnabled = True
        Me.PersonVisible9ComboBox.Location = New System.Drawing.Point(1351, 459)
        Me.PersonVisible9ComboBox.Name = "PersonVisible9ComboBox"
        Me.PersonVisible9ComboBox.Size = New System.Drawing.Size(82, 21)
        Me.PersonVisible9ComboBox.TabIndex = 134
        '
        'PersonCountry9TextBox
        '
        Me.PersonCountry9TextBox.Location = New System.Drawing.Point(1277, 460)
        Me.PersonCountry9TextBox.Name = "PersonCountry9TextBox"
        Me.PersonCountry9TextBox.Size = New System.Drawing.Size(68, 20)
        Me.PersonCountry9TextBox.TabIndex = 133
        '
        'PersonCity9TextBox
        '
        Me.PersonCity9TextBox.Location = New System.Drawing.Point(1160, 460)
        Me.PersonCity9TextBox.Name = "PersonCity9TextBox"
        Me.PersonCity9TextBox.Size = New System.Drawing.Size(111, 20)
        Me.PersonCity9TextBox.TabIndex = 132
        '
        'PersonPlz9TextBox
        '
        Me.PersonPlz9TextBox.Location = New System.Drawing.Point(1110, 460)
        Me.PersonPlz9TextBox.Name = "PersonPlz9TextBox"
        Me.PersonPlz9TextBox.Size = New System.Drawing.Size(44, 20)
        Me.PersonPlz9TextBox.TabIndex = 131
        '
        'PersonStreet9TextBox
        '
        Me.PersonStreet9TextBox.Location = New System.Drawing.Point(993, 460)
        Me.PersonStreet9TextBox.Name = "PersonStreet9TextBox"
        Me.PersonStreet9TextBox.Size = New System.Drawing.Size(111, 20)
        Me.PersonStreet9TextBox.TabIndex = 130
        '
        'PersonLast9TextBox
        '
        Me.PersonLast9TextBox.Location = New System.Drawing.Point(813, 460)
        Me.PersonLast9TextBox.Name = "PersonLast9TextBox"
        Me.PersonLast9TextBox.Size = New System.Drawing.Size(88, 20)
        Me.PersonLast9TextBox.TabIndex = 128
        '
        'PersonFirst9TextBox
        '
        Me.PersonFirst9TextBox.Location = New System.Drawing.Point(907, 460)
        Me.PersonFirst9TextBox.Name = "PersonFirst9TextBox"
        Me.PersonFirst9TextBox.Size = New System.Drawing.Size(80, 20)
        Me.PersonFirst9TextBox.TabIndex = 129
        '
        'DogStud9Textbox
        '
        Me.DogStud9Textbox.Location = New System.Drawing.Point(340, 460)
        Me.DogStud9Textbox.Name = "DogStud9Textbox"
        Me.DogStud9Textbox.Size = New System.Drawing.Size(88, 20)
        Me.DogStud9Textbox.TabIndex = 123
        '
        'DogGender9ComboBox
        '
        Me.DogGender9ComboBox.FormattingEnabled = True
        Me.DogGender9ComboBox.Location = New System.Drawing.Point(156, 459)
        Me.DogGender9ComboBox.Name = "DogGender9ComboBox"
        Me.DogGender9ComboBox.Size = New System.Drawing.Size(56, 21)
        Me.DogGender9ComboBox.TabIndex = 121
        '
        'DogName9TextBox
        '
        Me.DogName9TextBox.Location = New System.Drawing.Point(24, 459)
        Me.DogName9TextBox.Name = "DogName9TextBox"
        Me.DogName9TextBox.Size = New System.Drawing.Size(126, 20)
        Me.DogName9TextBox.TabIndex = 120
        '
        'PersonVisible10ComboBox
        '
        Me.PersonVisible10ComboBox.FormattingEnabled = True
        Me.PersonVisible10ComboBox.Location = New System.Drawing.Point(1351, 485)
        Me.PersonVisible10ComboBox.Name = "PersonVisible10ComboBox"
        Me.PersonVisible10ComboBox.Size = New System.Drawing.Size(82, 21)
        Me.PersonVisible10ComboBox.TabIndex = 149
        '
        'PersonCountry10TextBox
        '
        Me.PersonCountry10TextBox.Location = New System.Drawing.Point(1277, 486)
        Me.PersonCountry10TextBox.Name = "PersonCountry10TextBox"
        Me.PersonCountry10TextBox.Size = New System.Drawing.Size(68, 20)
        Me.PersonCountry10TextBox.TabIndex = 148
        '
        'PersonCity10TextBox
        '
        Me.PersonCity10TextBox.Location = New System.Drawing.Point(1160, 486)
        Me.PersonCity10TextBox.Name = "PersonCity10TextBox"
        Me.PersonCity10TextBox.Size = New System.Drawing.Size(111, 20)
        Me.PersonCity10TextBox.TabIndex = 147
        '
        'PersonPlz10TextBox
        '
        Me.PersonPlz10TextBox.Location = New System.Drawing.Point(1110, 486)
        Me.PersonPlz10TextBox.Name = "PersonPlz10TextBox"
        Me.PersonPlz10TextBox.Size = New System.Drawing.Size(44, 20)
        Me.PersonPlz10TextBox.TabIndex = 146
        '
        'PersonStreet10TextBox
        '
        Me.PersonStreet10TextBox.Location = New System.Drawing.Point(993, 486)
        Me.PersonStreet10TextBox.Name = "PersonStreet10TextBox"
        Me.PersonStreet10TextBox.Size = New System.Drawing.Size(111, 20)
        Me.PersonStreet10TextBox.TabIndex = 145
        '
        'PersonLast10TextBox
        '
        Me.PersonLast10TextBox.Location = New System.Drawing.Point(813, 487)
        Me.PersonLast10TextBox.Name = "PersonLast10TextBox"
        Me.PersonLast10TextBox.Size = New System.Drawing.Size(88, 20)
        Me.PersonLast10TextBox.TabIndex = 143
        '
        'PersonFirst10TextBox
        '
        Me.PersonFirst10TextBox.Location = New System.Drawing.Point(907, 486)
        Me.PersonFirst10TextBox.Name = "PersonFirst10TextBox"
        Me.PersonFirst10TextBox.Size = New System.Drawing.Size(80, 20)
        Me.PersonFirst10TextBox.TabIndex = 144
        '
        'DogStud10Textbox
        '
        Me.DogStud10Textbox.Location = New System.Drawing.Point(340, 486)
        Me.DogStud10Textbox.Name = "DogStud10Textbox"
        Me.DogStud10Textbox.Size = New System.Drawing.Size(88, 20)
        Me.DogStud10Textbox.TabIndex = 138
        '
        'DogGender10ComboBox
        '
        Me.DogGender10ComboBox.FormattingEnabled = True
        Me.DogGender10ComboBox.Location = New System.Drawing.Point(156, 485)
        Me.DogGender10ComboBox.Name = "DogGender10ComboBox"
        Me.DogGender10ComboBox.Size = New System.Drawing.Size(56, 21)
        Me.DogGender10ComboBox.TabIndex = 136
        '
        'DogName10TextBox
        '
        Me.DogName10TextBox.Location = New System.Drawing.Point(24, 485)
        Me.DogName10TextBox.Name = "DogName10TextBox"
        Me.DogName10TextBox.Size = New System.Drawing.Size(126, 20)
        Me.DogName10TextBox.TabIndex = 135
        '
        'ThrowDateTimePicker
        '
        Me.ThrowDateTimePicker.CustomFormat = "dd.MM.yyyy"
        Me.ThrowDateTimePicker.Location = New System.Drawing.Point(15, 108)
        Me.ThrowDateTimePicker.Name = "ThrowDateTimePicker"
        Me.ThrowDateTimePicker.Size = New System.Drawing.Size(200, 20)
        Me.ThrowDateTimePicker.TabIndex = 153
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(12, 93)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(59, 13)
        Me.Label14.TabIndex = 260
        Me.Label14.Text = "Wurfdatum"
        '
        'DogChip10
        '
        Me.DogChip10.Location = New System.Drawing.Point(218, 486)
        Me.DogChip10.Name = "DogChip10"
        Me.DogChip10.Size = New System.Drawing.Size(116, 20)
        Me.DogChip10.TabIndex = 137
        '
        'DogChip9
        '
        Me.DogChip9.Location = New System.Drawing.Point(218, 460)
        Me.DogChip9.Name = "DogChip9"
        Me.DogChip9.Size = New System.Drawing.Size(116, 20)
        Me.DogChip9.TabIndex = 122
        '
        'DogChip8
        '
        Me.DogChip8.Location = New System.Drawing.Point(218, 433)
        Me.DogChip8.Name = "DogChip8"
        Me.DogChip8.Size = New System.Drawing.Size(116, 20)
        Me.DogChip8.TabIndex = 107
        '
        'DogChip7
        '
        Me.DogChip7.Location = New System.Drawing.Point(218, 407)
        Me.DogChip7.Name = "DogChip7"
        Me.DogChip7.Size = New System.Drawing.Size(116, 20)
        Me.DogChip7.TabIndex = 92
        '
        'DogChip6
        '
        Me.DogChip6.Location = New System.Drawing.Point(218, 381)
        Me.DogChip6.Name = "DogChip6"
        Me.DogChip6.Size = New System.Drawing.Size(116, 20)
        Me.DogChip6.TabIndex = 77
        '
        'DogChip5
        '
        Me.DogChip5.Location = New System.Drawing.Point(218, 354)
        Me.DogChip5.Name = "DogChip5"
        Me.DogChip5.Size = New System.Drawing.Size(116, 20)
        Me.DogChip5.TabIndex = 62
        '
        'DogChip4
        '
        Me.DogChip4.Location = New System.Drawing.Point(218, 328)
        Me.DogChip4.Name = "DogChip4"
        Me.DogChip4.Size = New System.Drawing.Size(116, 20)
        Me.DogChip4.TabIndex = 47
        '
        'DogChip3
        '
        Me.DogChip3.Location = New System.Drawing.Point(218, 302)
        Me.DogChip3.Name = "DogChip3"
        Me.DogChip3.Size = New System.Drawing.Size(116, 20)
        Me.DogChip3.TabIndex = 32
        '
        'DogChip2
        '
        Me.DogChip2.Location = New System.Drawing.Point(218, 276)
        Me.DogChip2.Name = "DogChip2"
        Me.DogChip2.Size = New System.Drawing.Size(116, 20)
        Me.DogChip2.TabIndex = 17
        '
        'DogChip1
        '
        Me.DogChip1.Location = New System.Drawing.Point(218, 249)
        Me.DogChip1.Name = "DogChip1"
        Me.DogChip1.Size = New System.Drawing.Size(116, 20)
        Me.DogChip1.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(215, 224)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(28, 13)
        Me.Label5.TabIndex = 271
        Me.Label5.Text = "Chip"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(3, 252)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(13, 13)
        Me.Label15.TabIndex = 272
        Me.Label15.Text = "1"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(3, 278)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(13, 13)
        Me.Label18.TabIndex = 273
        Me.Label18.Text = "2"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(3, 304)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(13, 13)
        Me.Label19.TabIndex = 274
        Me.Label19.Text = "3"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(3, 330)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(13, 13)
        Me.Label20.TabIndex = 275
        Me.Label20.Text = "4"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(3, 357)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(13, 13)
        Me.Label21.TabIndex = 276
        Me.Label21.Text = "5"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(3, 384)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(13, 13)
        Me.Label22.TabIndex = 277
        Me.Label22.Text = "6"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(3, 409)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(13, 13)
        Me.Label23.TabIndex = 278
        Me.Label23.Text = "7"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(3, 435)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(13, 13)
        Me.Label24.TabIndex = 279
        Me.Label24.Text = "8"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(3, 462)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(13, 13)
        Me.Label25.TabIndex = 280
        Me.Label25.Text = "9"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(3, 489)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(19, 13)
        Me.Label26.TabIndex = 281
        Me.Label26.Text = "10"
        '
        'SourceTextBox
        '
        Me.SourceTextBox.FormattingEnabled = True
        Me.SourceTextBox.Location = New System.Drawing.Point(15, 154)
        Me.SourceTextBox.Name = "SourceTextBox"
        Me.SourceTextBox.Size = New System.Drawing.Size(232, 21)
        Me.SourceTextBox.TabIndex = 155
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(12, 138)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(37, 13)
        Me.Label27.TabIndex = 282
        Me.Label27.Text = "Quelle"
        '
        'BreedText
        '
        Me.BreedText.FormattingEnabled = True
        Me.BreedText.Location = New System.Drawing.Point(270, 107)
        Me.BreedText.Name = "BreedText"
        Me.BreedText.Size = New System.Drawing.Size(232, 21)
        Me.BreedText.TabIndex = 154
        '
        'RasseLabel
        '
        Me.RasseLabel.AutoSize = True
        Me.RasseLabel.Location = New System.Drawing.Point(267, 93)
        Me.RasseLabel.Name = "RasseLabel"
        Me.RasseLabel.Size = New System.Drawing.Size(37, 13)
        Me.RasseLabel.TabIndex = 285
        Me.RasseLabel.Text = "Rasse"
        '
        'DogPropA1ComboBox
        '
        Me.DogPropA1ComboBox.DropDownWidth = 200
        Me.DogPropA1ComboBox.FormattingEnabled = True
        Me.DogPropA1ComboBox.Location = New System.Drawing.Point(434, 248)
        Me.DogPropA1ComboBox.Name = "DogPropA1ComboBox"
        Me.DogPropA1ComboBox.Size = New System.Drawing.Size(80, 21)
        Me.DogPropA1ComboBox.TabIndex = 4
        '
        'DogPropAComboBox
        '
        Me.DogPropAComboBox.DropDownWidth = 200
        Me.DogPropAComboBox.FormattingEnabled = True
        Me.DogPropAComboBox.Location = New System.Drawing.Point(434, 221)
        Me.DogPropAComboBox.Name = "DogPropAComboBox"
        Me.DogPropAComboBox.Size = New System.Drawing.Size(80, 21)
        Me.DogPropAComboBox.TabIndex = 150
        '
        'DogPropA2ComboBox
        '
        Me.DogPropA2ComboBox.DropDownWidth = 200
        Me.DogPropA2ComboBox.FormattingEnabled = True
        Me.DogPropA2ComboBox.Location = New System.Drawing.Point(434, 275)
        Me.DogPropA2ComboBox.Name = "DogPropA2ComboBox"
        Me.DogPropA2ComboBox.Size = New System.Drawing.Size(80, 21)
        Me.DogPropA2ComboBox.TabIndex = 19
        '
        'DogPropA3ComboBox
        '
        Me.DogPropA3ComboBox.DropDownWidth = 200
        Me.DogPropA3ComboBox.FormattingEnabled = True
        Me.DogPropA3ComboBox.Location = New System.Drawing.Point(434, 301)
        Me.DogPropA3ComboBox.Name = "DogPropA3ComboBox"
        Me.DogPropA3ComboBox.Size = New System.Drawing.Size(80, 21)
        Me.DogPropA3ComboBox.TabIndex = 34
        '
        'DogPropA4ComboBox
        '
        Me.DogPropA4ComboBox.DropDownWidth = 200
        Me.DogPropA4ComboBox.FormattingEnabled = True
        Me.DogPropA4ComboBox.Location = New System.Drawing.Point(434, 327)
        Me.DogPropA4ComboBox.Name = "DogPropA4ComboBox"
        Me.DogPropA4ComboBox.Size = New System.Drawing.Size(80, 21)
        Me.DogPropA4ComboBox.TabIndex = 49
        '
        'DogPropA5ComboBox
        '
        Me.DogPropA5ComboBox.DropDownWidth = 200
        Me.DogPropA5ComboBox.FormattingEnabled = True
        Me.DogPropA5ComboBox.Location = New System.Drawing.Point(434, 353)
        Me.DogPropA5ComboBox.Name = "DogPropA5ComboBox"
        Me.DogPropA5ComboBox.Size = New System.Drawing.Size(80, 21)
        Me.DogPropA5ComboBox.TabIndex = 64
        '
        'DogPropA6ComboBox
        '
        Me.DogPropA6ComboBox.DropDownWidth = 200
        Me.DogPropA6ComboBox.FormattingEnabled = True
        Me.DogPropA6ComboBox.Location = New System.Drawing.Point(434, 380)
        Me.DogPropA6ComboBox.Name = "DogPropA6ComboBox"
        Me.DogPropA6ComboBox.Size = New System.Drawing.Size(80, 21)
        Me.DogPropA6ComboBox.TabIndex = 79
        '
        'DogPropA7ComboBox
        '
        Me.DogPropA7ComboBox.DropDownWidth = 200
        Me.DogPropA7ComboBox.FormattingEnabled = True
        Me.DogPropA7ComboBox.Location = New System.Drawing.Point(434, 407)
        Me.DogPropA7ComboBox.Name = "DogPropA7ComboBox"
        Me.DogPropA7ComboBox.Size = New System.Drawing.Size(80, 21)
        Me.DogPropA7ComboBox.TabIndex = 94
        '
        'DogPropA8ComboBox
        '
        Me.DogPropA8ComboBox.DropDownWidth = 200
        Me.DogPropA8ComboBox.FormattingEnabled = True
        Me.DogPropA8ComboBox.Location = New System.Drawing.Point(434, 433)
        Me.DogPropA8ComboBox.Name = "DogPropA8ComboBox"
        Me.DogPropA8ComboBox.Size = New System.Drawing.Size(80, 21)
        Me.DogPropA8ComboBox.TabIndex = 109
        '
        'DogPropA9ComboBox
        '
        Me.DogPropA9ComboBox.DropDownWidth = 200
        Me.DogPropA9ComboBox.FormattingEnabled = True
        Me.DogPropA9ComboBox.Location = New System.Drawing.Point(434, 460)
        Me.DogPropA9ComboBox.Name = "DogPropA9ComboBox"
        Me.DogPropA9ComboBox.Size = New System.Drawing.Size(80, 21)
        Me.DogPropA9ComboBox.TabIndex = 124
        '
        'DogPropA10ComboBox
        '
        Me.DogPropA10ComboBox.DropDownWidth = 200
        Me.DogPropA10ComboBox.FormattingEnabled = True
        Me.DogPropA10ComboBox.Location = New System.Drawing.Point(434, 486)
        Me.DogPropA10ComboBox.Name = "DogPropA10ComboBox"
        Me.DogPropA10ComboBox.Size = New System.Drawing.Size(80, 21)
        Me.DogPropA10ComboBox.TabIndex = 139
        '
        'DogPropB10ComboBox
        '
        Me.DogPropB10ComboBox.DropDownWidth = 200
        Me.DogPropB10ComboBox.FormattingEnabled = True
        Me.DogPropB10ComboBox.Location = New System.Drawing.Point(520, 486)
        Me.DogPropB10ComboBox.Name = "DogPropB10ComboBox"
        Me.DogPropB10ComboBox.Size = New System.Drawing.Size(80, 21)
        Me.DogPropB10ComboBox.TabIndex = 140
        '
        'DogPropB9ComboBox
        '
        Me.DogPropB9ComboBox.DropDownWidth = 200
        Me.DogPropB9ComboBox.FormattingEnabled = True
        Me.DogPropB9ComboBox.Location = New System.Drawing.Point(520, 460)
        Me.DogPropB9ComboBox.Name = "DogPropB9ComboBox"
        Me.DogPropB9ComboBox.Size = New System.Drawing.Size(80, 21)
        Me.DogPropB9ComboBox.TabIndex = 125
        '
        'DogPropB8ComboBox
        '
        Me.DogPropB8ComboBox.DropDownWidth = 200
        Me.DogPropB8ComboBox.FormattingEnabled = True
        Me.DogPropB8ComboBox.Location = New System.Drawing.Point(520, 433)
        Me.DogPropB8ComboBox.Name = "DogPropB8ComboBox"
        Me.DogPropB8ComboBox.Size = New System.Drawing.Size(80, 21)
        Me.DogPropB8ComboBox.TabIndex = 110
        '
        'DogPropB7ComboBox
        '
        Me.DogPropB7ComboBox.DropDownWidth = 200
        Me.DogPropB7ComboBox.FormattingEnabled = True
        Me.DogPropB7ComboBox.Location = New System.Drawing.Point(520, 407)
        Me.DogPropB7ComboBox.Name = "DogPropB7ComboBox"
        Me.DogPropB7ComboBox.Size = New System.Drawing.Size(80, 21)
        Me.DogPropB7ComboBox.TabIndex = 95
        '
        'DogPropB6ComboBox
        '
        Me.DogPropB6ComboBox.DropDownWidth = 200
        Me.DogPropB6ComboBox.FormattingEnabled = True
        Me.DogPropB6ComboBox.Location = New System.Drawing.Point(520, 380)
        Me.DogPropB6ComboBox.Name = "DogPropB6ComboBox"
        Me.DogPropB6ComboBox.Size = New System.Drawing.Size(80, 21)
        Me.DogPropB6ComboBox.TabIndex = 80
        '
        'DogPropB5ComboBox
        '
        Me.DogPropB5ComboBox.DropDownWidth = 200
        Me.DogPropB5ComboBox.FormattingEnabled = True
        Me.DogPropB5ComboBox.Location = New System.Drawing.Point(520, 353)
        Me.DogPropB5ComboBox.Name = "DogPropB5ComboBox"
        Me.DogPropB5ComboBox.Size = New System.Drawing.Size(80, 21)
        Me.DogPropB5ComboBox.TabIndex = 65
        '
        'DogPropB4ComboBox
        '
        Me.DogPropB4ComboBox.DropDownWidth = 200
        Me.DogPropB4ComboBox.FormattingEnabled = True
        Me.DogPropB4ComboBox.Location = New System.Drawing.Point(520, 327)
        Me.DogPropB4ComboBox.Name = "DogPropB4ComboBox"
        Me.DogPropB4ComboBox.Size = New System.Drawing.Size(80, 21)
        Me.DogPropB4ComboBox.TabIndex = 50
        '
        'DogPropB3ComboBox
        '
        Me.DogPropB3ComboBox.DropDownWidth = 200
        Me.DogPropB3ComboBox.FormattingEnabled = True
        Me.DogPropB3ComboBox.Location = New System.Drawing.Point(520, 301)
        Me.DogPropB3ComboBox.Name = "DogPropB3ComboBox"
        Me.DogPropB3ComboBox.Size = New System.Drawing.Size(80, 21)
        Me.DogPropB3ComboBox.TabIndex = 35
        '
        'DogPropB2ComboBox
        '
        Me.DogPropB2ComboBox.DropDownWidth = 200
        Me.DogPropB2ComboBox.FormattingEnabled = True
        Me.DogPropB2ComboBox.Location = New System.Drawing.Point(520, 275)
        Me.DogPropB2ComboBox.Name = "DogPropB2ComboBox"
        Me.DogPropB2ComboBox.Size = New System.Drawing.Size(80, 21)
        Me.DogPropB2ComboBox.TabIndex = 20
        '
        'DogPropBComboBox
        '
        Me.DogPropBComboBox.DropDownWidth = 200
        Me.DogPropBComboBox.FormattingEnabled = True
        Me.DogPropBComboBox.Location = New System.Drawing.Point(520, 221)
        Me.DogPropBComboBox.Name = "DogPropBComboBox"
        Me.DogPropBComboBox.Size = New System.Drawing.Size(80, 21)
        Me.DogPropBComboBox.TabIndex = 151
        '
        'DogPropB1ComboBox
        '
        Me.DogPropB1ComboBox.DropDownWidth = 200
        Me.DogPropB1ComboBox.FormattingEnabled = True
        Me.DogPropB1ComboBox.Location = New System.Drawing.Point(520, 248)
        Me.DogPropB1ComboBox.Name = "DogPropB1ComboBox"
        Me.DogPropB1ComboBox.Size = New System.Drawing.Size(80, 21)
        Me.DogPropB1ComboBox.TabIndex = 5
        '
        'DogPropC10ComboBox
        '
        Me.DogPropC10ComboBox.DropDownWidth = 200
        Me.DogPropC10ComboBox.FormattingEnabled = True
        Me.DogPropC10ComboBox.Location = New System.Drawing.Point(606, 486)
        Me.DogPropC10ComboBox.Name = "DogPropC10ComboBox"
        Me.DogPropC10ComboBox.Size = New System.Drawing.Size(80, 21)
        Me.DogPropC10ComboBox.TabIndex = 141
        '
        'DogPropC9ComboBox
        '
        Me.DogPropC9ComboBox.DropDownWidth = 200
        Me.DogPropC9ComboBox.FormattingEnabled = True
        Me.DogPropC9ComboBox.Location = New System.Drawing.Point(606, 460)
        Me.DogPropC9ComboBox.Name = "DogPropC9ComboBox"
        Me.DogPropC9ComboBox.Size = New System.Drawing.Size(80, 21)
        Me.DogPropC9ComboBox.TabIndex = 126
        '
        'DogPropC8ComboBox
        '
        Me.DogPropC8ComboBox.DropDownWidth = 200
        Me.DogPropC8ComboBox.FormattingEnabled = True
        Me.DogPropC8ComboBox.Location = New System.Drawing.Point(606, 433)
        Me.DogPropC8ComboBox.Name = "DogPropC8ComboBox"
        Me.DogPropC8ComboBox.Size = New System.Drawing.Size(80, 21)
        Me.DogPropC8ComboBox.TabIndex = 111
        '
        'DogPropC7ComboBox
        '
        Me.DogPropC7ComboBox.DropDownWidth = 200
        Me.DogPropC7ComboBox.FormattingEnabled = True
        Me.DogPropC7ComboBox.Location = New System.Drawing.Point(606, 407)
        Me.DogPropC7ComboBox.Name = "DogPropC7ComboBox"
        Me.DogPropC7ComboBox.Size = New System.Drawing.Size(80, 21)
        Me.DogPropC7ComboBox.TabIndex = 96
        '
        'DogPropC6ComboBox
        '
        Me.DogPropC6ComboBox.DropDownWidth = 200
        Me.DogPropC6ComboBox.FormattingEnabled = True
        Me.DogPropC6ComboBox.Location = New System.Drawing.Point(606, 380)
        Me.DogPropC6ComboBox.Name = "DogPropC6ComboBox"
        Me.DogPropC6ComboBox.Size = New System.Drawing.Size(80, 21)
        Me.DogPropC6ComboBox.TabIndex = 81
        '
        'DogPropC5ComboBox
        '
        Me.DogPropC5ComboBox.DropDownWidth = 200
        Me.DogPropC5ComboBox.FormattingEnabled = True
        Me.DogPropC5ComboBox.Location = New System.Drawing.Point(606, 353)
        Me.DogPropC5ComboBox.Name = "DogPropC5ComboBox"
        Me.DogPropC5ComboBox.Size = New System.Drawing.Size(80, 21)
        Me.DogPropC5ComboBox.TabIndex = 66
        '
        'DogPropC4ComboBox
        '
        Me.DogPropC4ComboBox.DropDownWidth = 200
        Me.DogPropC4ComboBox.FormattingEnabled = True
        Me.DogPropC4ComboBox.Location = New System.Drawing.Point(606, 327)
        Me.DogPropC4ComboBox.Name = "DogPropC4ComboBox"
        Me.DogPropC4ComboBox.Size = New System.Drawing.Size(80, 21)
        Me.DogPropC4ComboBox.TabIndex = 51
        '
        'DogPropC3ComboBox
        '
        Me.DogPropC3ComboBox.DropDownWidth = 200
        Me.DogPropC3ComboBox.FormattingEnabled = True
        Me.DogPropC3ComboBox.Location = New System.Drawing.Point(606, 301)
        Me.DogPropC3ComboBox.Name = "DogPropC3ComboBox"
        Me.DogPropC3ComboBox.Size = New System.Drawing.Size(80, 21)
        Me.DogPropC3ComboBox.TabIndex = 36
        '
        'DogPropC2ComboBox
        '
        Me.DogPropC2ComboBox.DropDownWidth = 200
        Me.DogPropC2ComboBox.FormattingEnabled = True
        Me.DogPropC2ComboBox.Location = New System.Drawing.Point(606, 275)
        Me.DogPropC2ComboBox.Name = "DogPropC2ComboBox"
        Me.DogPropC2ComboBox.Size = New System.Drawing.Size(80, 21)
        Me.DogPropC2ComboBox.TabIndex = 21
        '
        'DogPropCComboBox
        '
        Me.DogPropCComboBox.DropDownWidth = 200
        Me.DogPropCComboBox.FormattingEnabled = True
        Me.DogPropCComboBox.Location = New System.Drawing.Point(606, 221)
        Me.DogPropCComboBox.Name = "DogPropCComboBox"
        Me.DogPropCComboBox.Size = New System.Drawing.Size(80, 21)
        Me.DogPropCComboBox.TabIndex = 152
        '
        'DogPropC1ComboBox
        '
        Me.DogPropC1ComboBox.DropDownWidth = 200
        Me.DogPropC1ComboBox.FormattingEnabled = True
        Me.DogPropC1ComboBox.Location = New System.Drawing.Point(606, 248)
        Me.DogPropC1ComboBox.Name = "DogPropC1ComboBox"
        Me.DogPropC1ComboBox.Size = New System.Drawing.Size(80, 21)
        Me.DogPropC1ComboBox.TabIndex = 6
        '
        'SaveButton
        '
        Me.SaveButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.SaveButton.Location = New System.Drawing.Point(415, 542)
        Me.SaveButton.Name = "SaveButton"
        Me.SaveButton.Size = New System.Drawing.Size(149, 23)
        Me.SaveButton.TabIndex = 159
        Me.SaveButton.Text = "Nachkommen erfassen"
        Me.SaveButton.UseVisualStyleBackColor = True
        '
        'CloseButton
        '
        Me.CloseButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CloseButton.Location = New System.Drawing.Point(570, 542)
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.Size = New System.Drawing.Size(116, 23)
        Me.CloseButton.TabIndex = 160
        Me.CloseButton.Text = "Schliessen"
        Me.CloseButton.UseVisualStyleBackColor = True
        '
        'ShowMoreButton
        '
        Me.ShowMoreButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ShowMoreButton.Location = New System.Drawing.Point(137, 542)
        Me.ShowMoreButton.Name = "ShowMoreButton"
        Me.ShowMoreButton.Size = New System.Drawing.Size(116, 23)
        Me.ShowMoreButton.TabIndex = 158
        Me.ShowMoreButton.Text = "mehr Anzeigen >"
        Me.ShowMoreButton.UseVisualStyleBackColor = True
        '
        'HideMoreButton
        '
        Me.HideMoreButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.HideMoreButton.Location = New System.Drawing.Point(15, 541)
        Me.HideMoreButton.Name = "HideMoreButton"
        Me.HideMoreButton.Size = New System.Drawing.Size(116, 23)
        Me.HideMoreButton.TabIndex = 157
        Me.HideMoreButton.Text = "< weniger Anzeigen"
        Me.HideMoreButton.UseVisualStyleBackColor = True
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(714, 204)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(64, 13)
        Me.Label28.TabIndex = 323
        Me.Label28.Text = "Bestehende"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(714, 184)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(44, 13)
        Me.Label29.TabIndex = 324
        Me.Label29.Text = "Besitzer"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(810, 204)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(74, 13)
        Me.Label30.TabIndex = 325
        Me.Label30.Text = "Neue Adresse"
        '
        'Adress1ComboBox
        '
        Me.Adress1ComboBox.DropDownWidth = 200
        Me.Adress1ComboBox.FormattingEnabled = True
        Me.Adress1ComboBox.Location = New System.Drawing.Point(717, 249)
        Me.Adress1ComboBox.Name = "Adress1ComboBox"
        Me.Adress1ComboBox.Size = New System.Drawing.Size(80, 21)
        Me.Adress1ComboBox.TabIndex = 7
        '
        'Adress2ComboBox
        '
        Me.Adress2ComboBox.DropDownWidth = 200
        Me.Adress2ComboBox.FormattingEnabled = True
        Me.Adress2ComboBox.Location = New System.Drawing.Point(717, 276)
        Me.Adress2ComboBox.Name = "Adress2ComboBox"
        Me.Adress2ComboBox.Size = New System.Drawing.Size(80, 21)
        Me.Adress2ComboBox.TabIndex = 22
        '
        'Adress3ComboBox
        '
        Me.Adress3ComboBox.DropDownWidth = 200
        Me.Adress3ComboBox.FormattingEnabled = True
        Me.Adress3ComboBox.Location = New System.Drawing.Point(717, 302)
        Me.Adress3ComboBox.Name = "Adress3ComboBox"
        Me.Adress3ComboBox.Size = New System.Drawing.Size(80, 21)
        Me.Adress3ComboBox.TabIndex = 37
        '
        'Adress4ComboBox
        '
        Me.Adress4ComboBox.DropDownWidth = 200
        Me.Adress4ComboBox.FormattingEnabled = True
        Me.Adress4ComboBox.Location = New System.Drawing.Point(717, 328)
        Me.Adress4ComboBox.Name = "Adress4ComboBox"
        Me.Adress4ComboBox.Size = New System.Drawing.Size(80, 21)
        Me.Adress4ComboBox.TabIndex = 52
        '
        'Adress5ComboBox
        '
        Me.Adress5ComboBox.DropDownWidth = 200
        Me.Adress5ComboBox.FormattingEnabled = True
        Me.Adress5ComboBox.Location = New System.Drawing.Point(717, 354)
        Me.Adress5ComboBox.Name = "Adress5ComboBox"
        Me.Adress5ComboBox.Size = New System.Drawing.Size(80, 21)
        Me.Adress5ComboBox.TabIndex = 67
        '
        'Adress6ComboBox
        '
        Me.Adress6ComboBox.DropDownWidth = 200
        Me.Adress6ComboBox.FormattingEnabled = True
        Me.Adress6ComboBox.Location = New System.Drawing.Point(717, 381)
        Me.Adress6ComboBox.Name = "Adress6ComboBox"
        Me.Adress6ComboBox.Size = New System.Drawing.Size(80, 21)
        Me.Adress6ComboBox.TabIndex = 82
        '
        'Adress7ComboBox
        '
        Me.Adress7ComboBox.DropDownWidth = 200
        Me.Adress7ComboBox.FormattingEnabled = True
        Me.Adress7ComboBox.Location = New System.Drawing.Point(717, 406)
        Me.Adress7ComboBox.Name = "Adress7ComboBox"
        Me.Adress7ComboBox.Size = New System.Drawing.Size(80, 21)
        Me.Adress7ComboBox.TabIndex = 97
        '
        'Adress8ComboBox
        '
        Me.Adress8ComboBox.DropDownWidth = 200
        Me.Adress8ComboBox.FormattingEnabled = True
        Me.Adress8ComboBox.Location = New System.Drawing.Point(717, 433)
        Me.Adress8ComboBox.Name = "Adress8ComboBox"
        Me.Adress8ComboBox.Size = New System.Drawing.Size(80, 21)
        Me.Adress8ComboBox.TabIndex = 112
        '
        'Adress9ComboBox
        '
        Me.Adress9ComboBox.DropDownWidth = 200
        Me.Adress9ComboBox.FormattingEnabled = True
        Me.Adress9ComboBox.Location = New System.Drawing.Point(717, 460)
        Me.Adress9ComboBox.Name = "Adress9ComboBox"
        Me.Adress9ComboBox.Size = New System.Drawing.Size(80, 21)
        Me.Adress9ComboBox.TabIndex = 127
        '
        'Adress10ComboBox
        '
        Me.Adress10ComboBox.DropDownWidth = 200
        Me.Adress10ComboBox.FormattingEnabled = True
        Me.Adress10ComboBox.Location = New System.Drawing.Point(717, 486)
        Me.Adress10ComboBox.Name = "Adress10ComboBox"
        Me.Adress10ComboBox.Size = New System.Drawing.Size(80, 21)
        Me.Adress10ComboBox.TabIndex = 142
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(692, 488)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(19, 13)
        Me.Label31.TabIndex = 335
        Me.Label31.Text = "10"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(692, 461)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(13, 13)
        Me.Label32.TabIndex = 334
        Me.Label32.Text = "9"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(692, 434)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(13, 13)
        Me.Label33.TabIndex = 333
        Me.Label33.Text = "8"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(692, 408)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(13, 13)
        Me.Label34.TabIndex = 332
        Me.Label34.Text = "7"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(692, 383)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(13, 13)
        Me.Label35.TabIndex = 331
        Me.Label35.Text = "6"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(692, 356)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(13, 13)
        Me.Label36.TabIndex = 330
        Me.Label36.Text = "5"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(692, 329)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(13, 13)
        Me.Label37.TabIndex = 329
        Me.Label37.Text = "4"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(692, 303)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(13, 13)
        Me.Label38.TabIndex = 328
        Me.Label38.Text = "3"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(692, 277)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(13, 13)
        Me.Label39.TabIndex = 327
        Me.Label39.Text = "2"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(692, 251)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(13, 13)
        Me.Label40.TabIndex = 326
        Me.Label40.Text = "1"
        '
        'frmThrowPuppiesAdd
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1451, 576)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.Label39)
        Me.Controls.Add(Me.Label40)
        Me.Controls.Add(Me.Adress10ComboBox)
        Me.Controls.Add(Me.Adress9ComboBox)
        Me.Controls.Add(Me.Adress8ComboBox)
        Me.Controls.Add(Me.Adress7ComboBox)
        Me.Controls.Add(Me.Adress6ComboBox)
        Me.Controls.Add(Me.Adress5ComboBox)
        Me.Controls.Add(Me.Adress4ComboBox)
        Me.Controls.Add(Me.Adress3ComboBox)
        Me.Controls.Add(Me.Adress2ComboBox)
        Me.Controls.Add(Me.Adress1ComboBox)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.HideMoreButton)
        Me.Controls.Add(Me.ShowMoreButton)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.SaveButton)
        Me.Controls.Add(Me.DogPropC10ComboBox)
        Me.Controls.Add(Me.DogPropC9ComboBox)
        Me.Controls.Add(Me.DogPropC8ComboBox)
        Me.Controls.Add(Me.DogPropC7ComboBox)
        Me.Controls.Add(Me.DogPropC6ComboBox)
        Me.Controls.Add(Me.DogPropC5ComboBox)
        Me.Controls.Add(Me.DogPropC4ComboBox)
        Me.Controls.Add(Me.DogPropC3ComboBox)
        Me.Controls.Add(Me.DogPropC2ComboBox)
        Me.Controls.Add(Me.DogPropCComboBox)
        Me.Controls.Add(Me.DogPropC1ComboBox)
        Me.Controls.Add(Me.DogPropB10ComboBox)
        Me.Controls.Add(Me.DogPropB9ComboBox)
        Me.Controls.Add(Me.DogPropB8ComboBox)
        Me.Controls.Add(Me.DogPropB7ComboBox)
        Me.Controls.Add(Me.DogPropB6ComboBox)
        Me.Controls.Add(Me.DogPropB5ComboBox)
        Me.Controls.Add(Me.DogPropB4ComboBox)
        Me.Controls.Add(Me.DogPropB3ComboBox)
        Me.Controls.Add(Me.DogPropB2ComboBox)
        Me.Controls.Add(Me.DogPropBComboBox)
        Me.Controls.Add(Me.DogPropB1ComboBox)
        Me.Controls.Add(Me.DogPropA10ComboBox)
        Me.Controls.Add(Me.DogPropA9ComboBox)
        Me.Controls.Add(Me.DogPropA8ComboBox)
        Me.Controls.Add(Me.DogPropA7ComboBox)
        Me.Controls.Add(Me.DogPropA6ComboBox)
        Me.Controls.Add(Me.DogPropA5ComboBox)
        Me.Controls.Add(Me.DogPropA4ComboBox)
        Me.Controls.Add(Me.DogPropA3ComboBox)
        Me.Controls.Add(Me.DogPropA2ComboBox)
        Me.Controls.Add(Me.DogPropAComboBox)
        Me.Controls.Add(Me.DogPropA1ComboBox)
        Me.Controls.Add(Me.BreedText)
        Me.Controls.Add(Me.RasseLabel)
        Me.Controls.Add(Me.SourceTextBox)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.DogChip10)
        Me.Controls.Add(Me.DogChip9)
        Me.Controls.Add(Me.DogChip8)
        Me.Controls.Add(Me.DogChip7)
        Me.Controls.Add(Me.DogChip6)
        Me.Controls.Add(Me.DogChip5)
        Me.Controls.Add(Me.DogChip4)
        Me.Controls.Add(Me.DogChip3)
        Me.Controls.Add(Me.DogChip2)
        Me.Controls.Add(Me.DogChip1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.ThrowDateTimePicker)
        Me.Controls.Add(Me.PersonVisible10ComboBox)
        Me.Controls.Add(Me.PersonCountry10TextBox)
        Me.Controls.Add(Me.PersonCity10TextBox)
        Me.Controls.Add(Me.PersonPlz10TextBox)
        Me.Controls.Add(Me.PersonStreet10TextBox)
        Me.Controls.Add(Me.PersonLast10TextBox)
        Me.Controls.Add(Me.PersonFirst10TextBox)
        Me.Controls.Add(Me.DogStud10Textbox)
        Me.Controls.Add(Me.DogGender10ComboBox)
        Me.Controls.Add(Me.DogName10TextBox)
        Me.Controls.Add(Me.PersonVisible9ComboBox)
        Me.Controls.Add(Me.PersonCountry9TextBox)
        Me.Controls.Add(Me.PersonCity9TextBox)
        Me.Controls.Add(Me.PersonPlz9TextBox)
        Me.Controls.Add(Me.PersonStreet9TextBox)
        Me.Controls.Add(Me.PersonLast9TextBox)
        Me.Controls.Add(Me.PersonFirst9TextBox)
        Me.Controls.Add(Me.DogStud9Textbox)
        Me.Controls.Add(Me.DogGender9ComboBox)
        Me.Controls.Add(Me.DogName9TextBox)
        Me.Controls.Add(Me.PersonVisible8ComboBox)
        Me.Controls.Add(Me.PersonCountry8TextBox)
        Me.Controls.Add(Me.PersonCity8TextBox)
        Me.Controls.Add(Me.PersonPlz8TextBox)
        Me.Controls.Add(Me.PersonStreet8TextBox)
        Me.Controls.Add(Me.PersonLast8TextBox)
        Me.Controls.Add(Me.PersonFirst8TextBox)
        Me.Controls.Add(Me.DogStud8Textbox)
        Me.Controls.Add(Me.DogGender8ComboBox)
        Me.Controls.Add(Me.DogName8TextBox)
        Me.Controls.Add(Me.PersonVisible7ComboBox)
        Me.Controls.Add(Me.PersonCountry7TextBox)
        Me.Controls.Add(Me.PersonCity7TextBox)
        Me.Controls.Add(Me.PersonPlz7TextBox)
        Me.Controls.Add(Me.PersonStreet7TextBox)
        Me.Controls.Add(Me.PersonLast7TextBox)
        Me.Controls.Add(Me.PersonFirst7TextBox)
        Me.Controls.Add(Me.DogStud7Textbox)
        Me.Controls.Add(Me.DogGender7ComboBox)
        Me.Controls.Add(Me.DogName7TextBox)
        Me.Controls.Add(Me.PersonVisible6ComboBox)
        Me.Controls.Add(Me.PersonCountry6TextBox)
        Me.Controls.Add(Me.PersonCity6TextBox)
        Me.Controls.Add(Me.PersonPlz6TextBox)
        Me.Controls.Add(Me.PersonStreet6TextBox)
        Me.Controls.Add(Me.PersonLast6TextBox)
        Me.Controls.Add(Me.PersonFirst6TextBox)
        Me.Controls.Add(Me.DogStud6Textbox)
        Me.Controls.Add(Me.DogGender6ComboBox)
        Me.Controls.Add(Me.DogName6TextBox)
        Me.Controls.Add(Me.PersonVisible5ComboBox)
        Me.Controls.Add(Me.PersonCountry5TextBox)
        Me.Controls.Add(Me.PersonCity5TextBox)
        Me.Controls.Add(Me.PersonPlz5TextBox)
        Me.Controls.Add(Me.PersonStreet5TextBox)
        Me.Controls.Add(Me.PersonLast5TextBox)
        Me.Controls.Add(Me.PersonFirst5TextBox)
        Me.Controls.Add(Me.DogStud5Textbox)
        Me.Controls.Add(Me.DogGender5ComboBox)
        Me.Controls.Add(Me.DogName5TextBox)
        Me.Controls.Add(Me.PersonVisible4ComboBox)
        Me.Controls.Add(Me.PersonCountry4TextBox)
        Me.Controls.Add(Me.PersonCity4TextBox)
        Me.Controls.Add(Me.PersonPlz4TextBox)
        Me.Controls.Add(Me.PersonStreet4TextBox)
        Me.Controls.Add(Me.PersonLast4TextBox)
        Me.Controls.Add(Me.PersonFirst4TextBox)
        Me.Controls.Add(Me.DogStud4Textbox)
        Me.Controls.Add(Me.DogGender4ComboBox)
        Me.Controls.Add(Me.DogName4TextBox)
        Me.Controls.Add(Me.PersonVisible3ComboBox)
        Me.Controls.Add(Me.PersonCountry3TextBox)
        Me.Controls.Add(Me.PersonCity3TextBox)
        Me.Controls.Add(Me.PersonPlz3TextBox)
        Me.Controls.Add(Me.PersonStreet3TextBox)
        Me.Controls.Add(Me.PersonLast3TextBox)
        Me.Controls.Add(Me.PersonFirst3TextBox)
        Me.Controls.Add(Me.DogStud3Textbox)
        Me.Controls.Add(Me.DogGender3ComboBox)
        Me.Controls.Add(Me.DogName3TextBox)
        Me.Controls.Add(Me.PersonVisible2ComboBox)
        Me.Controls.Add(Me.PersonCountry2TextBox)
        Me.Controls.Add(Me.PersonCity2TextBox)
        Me.Controls.Add(Me.PersonPlz2TextBox)
        Me.Controls.Add(Me.PersonStreet2TextBox)
        Me.Controls.Add(Me.PersonLast2TextBox)
        Me.Controls.Add(Me.PersonFirst2TextBox)
        Me.Controls.Add(Me.DogStud2Textbox)
        Me.Controls.Add(Me.DogGender2ComboBox)
        Me.Controls.Add(Me.DogName2TextBox)
        Me.Controls.Add(Me.PersonVisible1ComboBox)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.PersonCountry1TextBox)
        Me.Controls.Add(Me.PersonCity1TextBox)
        Me.Controls.Add(Me.PersonPlz1TextBox)
        Me.Controls.Add(Me.PersonStreet1TextBox)
        Me.Controls.Add(Me.PersonLast1TextBox)
        Me.Controls.Add(Me.PersonFirst1TextBox)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.DogStud1Textbox)
        Me.Controls.Add(Me.DogGender1ComboBox)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.CountriesComboBox)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.DogName1TextBox)
        Me.Controls.Add(Me.MotherTextBox)
        Me.Controls.Add(Me.FatherTextBox)
        Me.Controls.Add(Me.BreederTextBox)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.DognameLabel)
        Me.Controls.Add(Me.ThrownameText)
        Me.Controls.Add(Me.ThrowIDLabel)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmThrowPuppiesAdd"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Alle Nachkommen eines Wurfes erfassen"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
