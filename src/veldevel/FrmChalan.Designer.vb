Imports App.Strings

Namespace veldevel
Partial Class FrmChalan
    Inherits System.Windows.Forms.Form

    Private Sub InitializeComponent()
        _components = New System.ComponentModel.Container()
        Dim resources As New ComponentModel.ComponentResourceManager(GetType(FrmChalan))
        Panel1 = New Panel()
        TxtViolNameMrokti = New TextBox()
        _altContactTextBox = New TextBox()
        _contactTextBox = New TextBox()
        _codeBox = New TextBox()
        LblTnkhaahSummaryValue = New Label()
        _chalanNoLabel = New Label()
        _cityLabel = New Label()
        _cityBox = New TextBox()
        _quantityBox = New TextBox()
        _addressLabel = New Label()
        _phoneLabel = New Label()
        _addressLabel2 = New Label()
        _addressBox = New TextBox()
        _phoneBox = New TextBox()
        _driverTextBox = New TextBox()
        CmEngPubnote = New ContextMenuStrip(_components)
        _remarksTextBox = New TextBox()
        _dateLabel = New Label()
        _driverLabel = New Label()
        Panel2 = New Panel()
        _altAddressBox = New TextBox()
        _signatureLabel = New Label()
        TxtCopyDate = New TextBox()
        LblCopyDateEng = New Label()
        TxtNotSchedNumEng = New TextBox()
        TxtNotSchedNumMrokti = New TextBox()
        _itemLabel = New Label()
        _itemsLabel = New Label()
        LblDriver = New Label()
        _itemsBox = New RichTextBox()
        Panel10 = New Panel()
        _lineSixBox = New RichTextBox()
        Panel9 = New Panel()
        _footerBox = New RichTextBox()
        Panel8 = New Panel()
        _commentsBox = New RichTextBox()
        Panel7 = New Panel()
        _lineTwoBox = New RichTextBox()
        Panel5 = New Panel()
        _lineThreeBox = New RichTextBox()
        Panel4 = New Panel()
        _lineFourBox = New RichTextBox()
        _extraBox = New TextBox()
        _extraLabel = New Label()
        LblPaidYes = New Label()
        LblPaidNo = New Label()
        LblPaidMatbuaa = New Label()
        LblIsPaid = New Label()
        _chalanNoBox = New TextBox()
        _statusCombo = New ComboBox()
        _noteLabel = New Label()
        _signLabel = New Label()
        LblTamzehcopy = New Label()
        _totalLabel = New Label()
        _totalsLabel = New Label()
        _clientNameLabel = New Label()
        _clientLabel = New Label()
        _remarkLabel = New Label()
        TxtViolName = New TextBox()
        _lineOneBox = New RichTextBox()
        BtnSearchByChassis = New Button()
        BtnSearchByEngine = New Button()
        BtnSearchByChassEng = New Button()
        _modeCombo = New ComboBox()
        PrintPreviewDialog1 = New PrintPreviewDialog()
        PrintDocument1 = New Printing.PrintDocument()
        BtnPrevChalan = New Button()
        BtnNextChalan = New Button()
        txtTargetChalanNo = New TextBox()
        BtnDescNo = New Button()
        BtnAscNo = New Button()
        BtnFirstChalan = New Button()
        BtnLastChalan = New Button()
        BtnClearNewViolChal = New Button()
        BtnDraftedViols = New Button()
        BtnNewViolationChan = New Button()
        BtnCurrentMonthStatistics = New Button()
        BtnPartiescomPay = New Button()
        _useAltFieldsCheck = New CheckBox()
        BtnShowDetails = New Button()
        Panel1.SuspendLayout()
        Panel2.SuspendLayout()
        Panel10.SuspendLayout()
        Panel9.SuspendLayout()
        Panel8.SuspendLayout()
        Panel7.SuspendLayout()
        Panel5.SuspendLayout()
        Panel4.SuspendLayout()
        SuspendLayout()
        ' 
        ' Panel1
        ' 
        Panel1.BackColor = Color.LightGray
        Panel1.BorderStyle = BorderStyle.FixedSingle
        Panel1.Controls.Add(TxtViolNameMrokti)
        Panel1.Controls.Add(_altContactTextBox)
        Panel1.Controls.Add(_contactTextBox)
        Panel1.Controls.Add(_codeBox)
        Panel1.Controls.Add(LblTnkhaahSummaryValue)
        Panel1.Font = New Font(StringTable.GetString0(), 12.75F, FontStyle.Regular, GraphicsUnit.Point)
        Panel1.Location = New Point(12, 130)
        Panel1.Name = StringTable.GetString1813()
        Panel1.Size = New Size(744, 34)
        Panel1.TabIndex = 51
        ' 
        ' TxtViolNameMrokti
        ' 
        TxtViolNameMrokti.BackColor = Color.LightGray
        TxtViolNameMrokti.BorderStyle = BorderStyle.None
        TxtViolNameMrokti.Font = New Font(StringTable.GetString0(), 12F, FontStyle.Regular, GraphicsUnit.Point)
        TxtViolNameMrokti.Location = New Point(0, 3)
        TxtViolNameMrokti.Name = StringTable.CachedString1360()
        TxtViolNameMrokti.Size = New Size(122, 28)
        TxtViolNameMrokti.TabIndex = 177
        ' 
        ' _altContactTextBox
        ' 
        _altContactTextBox.BackColor = Color.LightGray
        _altContactTextBox.BorderStyle = BorderStyle.None
        _altContactTextBox.Font = New Font(StringTable.GetString0(), 12F, FontStyle.Regular, GraphicsUnit.Point)
        _altContactTextBox.Location = New Point(117, 2)
        _altContactTextBox.Multiline = True
        _altContactTextBox.Name = StringTable.CachedString1163()
        _altContactTextBox.Size = New Size(474, 29)
        _altContactTextBox.TabIndex = 177
        ' 
        ' _contactTextBox
        ' 
        _contactTextBox.BackColor = Color.LightGray
        _contactTextBox.BorderStyle = BorderStyle.None
        _contactTextBox.Font = New Font(StringTable.GetString0(), 12F, FontStyle.Regular, GraphicsUnit.Point)
        _contactTextBox.Location = New Point(112, 0)
        _contactTextBox.Multiline = True
        _contactTextBox.Name = StringTable.CachedString1167()
        _contactTextBox.Size = New Size(474, 29)
        _contactTextBox.TabIndex = 33
        ' 
        ' _codeBox
        ' 
        _codeBox.BackColor = Color.LightGray
        _codeBox.BorderStyle = BorderStyle.None
        _codeBox.Font = New Font(StringTable.GetString0(), 12F, FontStyle.Regular, GraphicsUnit.Point)
        _codeBox.Location = New Point(1, 2)
        _codeBox.Name = StringTable.CachedString1334()
        _codeBox.ReadOnly = True
        _codeBox.Size = New Size(122, 28)
        _codeBox.TabIndex = 42
        ' 
        ' LblTnkhaahSummaryValue
        ' 
        LblTnkhaahSummaryValue.BackColor = Color.Silver
        LblTnkhaahSummaryValue.BorderStyle = BorderStyle.FixedSingle
        LblTnkhaahSummaryValue.Font = New Font(StringTable.GetString0(), 12.75F, FontStyle.Bold, GraphicsUnit.Point)
        LblTnkhaahSummaryValue.Location = New Point(706, -1)
        LblTnkhaahSummaryValue.Name = StringTable.GetString1814()
        LblTnkhaahSummaryValue.Size = New Size(37, 33)
        LblTnkhaahSummaryValue.TabIndex = 76
        LblTnkhaahSummaryValue.Text = StringTable.GetString1815()
        LblTnkhaahSummaryValue.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' _chalanNoLabel
        ' 
        _chalanNoLabel.AutoSize = True
        _chalanNoLabel.BackColor = Color.LightGray
        _chalanNoLabel.Font = New Font(StringTable.GetString0(), 15.75F, FontStyle.Bold Or FontStyle.Underline, GraphicsUnit.Point)
        _chalanNoLabel.Location = New Point(343, 8)
        _chalanNoLabel.Name = StringTable.GetString1531()
        _chalanNoLabel.RightToLeft = RightToLeft.Yes
        _chalanNoLabel.Size = New Size(185, 35)
        _chalanNoLabel.TabIndex = 43
        _chalanNoLabel.Text = StringTable.GetString1816()
        ' 
        ' _cityLabel
        ' 
        _cityLabel.BackColor = Color.LightGray
        _cityLabel.Font = New Font(StringTable.GetString0(), 12.75F, FontStyle.Bold, GraphicsUnit.Point)
        _cityLabel.Location = New Point(207, 482)
        _cityLabel.Margin = New Padding(2, 0, 2, 0)
        _cityLabel.Name = StringTable.GetString1817()
        _cityLabel.RightToLeft = RightToLeft.Yes
        _cityLabel.Size = New Size(81, 30)
        _cityLabel.TabIndex = 11
        _cityLabel.Text = StringTable.GetString1818()
        _cityLabel.TextAlign = ContentAlignment.MiddleCenter
        _cityLabel.Visible = False
        ' 
        ' _cityBox
        ' 
        _cityBox.BackColor = Color.LightGray
        _cityBox.BorderStyle = BorderStyle.None
        _cityBox.Font = New Font(StringTable.GetString0(), 12.75F, FontStyle.Regular, GraphicsUnit.Point)
        _cityBox.Location = New Point(175, 483)
        _cityBox.Name = StringTable.CachedString1333()
        _cityBox.ReadOnly = True
        _cityBox.RightToLeft = RightToLeft.Yes
        _cityBox.Size = New Size(46, 29)
        _cityBox.TabIndex = 31
        _cityBox.TextAlign = HorizontalAlignment.Center
        _cityBox.Visible = False
        ' 
        ' _quantityBox
        ' 
        _quantityBox.BackColor = Color.LightGray
        _quantityBox.BorderStyle = BorderStyle.None
        _quantityBox.Font = New Font(StringTable.GetString0(), 12.75F, FontStyle.Regular, GraphicsUnit.Point)
        _quantityBox.Location = New Point(417, 97)
        _quantityBox.Name = StringTable.CachedString1169()
        _quantityBox.RightToLeft = RightToLeft.Yes
        _quantityBox.Size = New Size(116, 29)
        _quantityBox.TabIndex = 30
        _quantityBox.TextAlign = HorizontalAlignment.Center
        ' 
        ' _addressLabel
        ' 
        _addressLabel.BackColor = Color.LightGray
        _addressLabel.Font = New Font(StringTable.GetString0(), 14.25F, FontStyle.Bold, GraphicsUnit.Point)
        _addressLabel.Location = New Point(660, 101)
        _addressLabel.Name = StringTable.CachedString1180()
        _addressLabel.RightToLeft = RightToLeft.Yes
        _addressLabel.Size = New Size(69, 28)
        _addressLabel.TabIndex = 2
        _addressLabel.Text = StringTable.CachedString1181()
        _addressLabel.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' _phoneLabel
        ' 
        _phoneLabel.AutoSize = True
        _phoneLabel.BackColor = Color.LightGray
        _phoneLabel.Font = New Font(StringTable.GetString0(), 14.25F, FontStyle.Bold, GraphicsUnit.Point)
        _phoneLabel.Location = New Point(531, 97)
        _phoneLabel.Margin = New Padding(2, 0, 2, 0)
        _phoneLabel.Name = StringTable.GetString1529()
        _phoneLabel.RightToLeft = RightToLeft.Yes
        _phoneLabel.Size = New Size(53, 32)
        _phoneLabel.TabIndex = 10
        _phoneLabel.Text = StringTable.CachedString1177()
        _phoneLabel.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' _addressLabel2
        ' 
        _addressLabel2.BackColor = Color.LightGray
        _addressLabel2.Font = New Font(StringTable.GetString0(), 14.25F, FontStyle.Bold, GraphicsUnit.Point)
        _addressLabel2.Location = New Point(364, 96)
        _addressLabel2.Name = StringTable.CachedString1174()
        _addressLabel2.RightToLeft = RightToLeft.Yes
        _addressLabel2.Size = New Size(48, 34)
        _addressLabel2.TabIndex = 20
        _addressLabel2.Text = StringTable.CachedString1175()
        _addressLabel2.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' _addressBox
        ' 
        _addressBox.BackColor = Color.LightGray
        _addressBox.BorderStyle = BorderStyle.None
        _addressBox.Font = New Font(StringTable.GetString0(), 12.75F, FontStyle.Regular, GraphicsUnit.Point)
        _addressBox.Location = New Point(14, 100)
        _addressBox.Multiline = True
        _addressBox.Name = StringTable.CachedString1168()
        _addressBox.Size = New Size(344, 23)
        _addressBox.TabIndex = 31
        ' 
        ' _phoneBox
        ' 
        _phoneBox.BackColor = Color.LightGray
        _phoneBox.BorderStyle = BorderStyle.None
        _phoneBox.Font = New Font(StringTable.GetString0(), 12.75F, FontStyle.Regular, GraphicsUnit.Point)
        _phoneBox.Location = New Point(577, 97)
        _phoneBox.Name = StringTable.GetString712()
        _phoneBox.Size = New Size(83, 29)
        _phoneBox.TabIndex = 4
        _phoneBox.TextAlign = HorizontalAlignment.Center
        ' 
        ' _driverTextBox
        ' 
        _driverTextBox.BackColor = Color.LightGray
        _driverTextBox.BorderStyle = BorderStyle.None
        _driverTextBox.ContextMenuStrip = CmEngPubnote
        _driverTextBox.Font = New Font(StringTable.GetString0(), 12.75F, FontStyle.Regular, GraphicsUnit.Point)
        _driverTextBox.Location = New Point(13, 61)
        _driverTextBox.Name = StringTable.CachedString1165()
        _driverTextBox.Size = New Size(104, 29)
        _driverTextBox.TabIndex = 35
        ' 
        ' CmEngPubnote
        ' 
        CmEngPubnote.Name = StringTable.CachedString1166()
        CmEngPubnote.Size = New Size(61, 4)
        ' 
        ' _remarksTextBox
        ' 
        _remarksTextBox.BackColor = Color.LightGray
        _remarksTextBox.BorderStyle = BorderStyle.None
        _remarksTextBox.Font = New Font(StringTable.GetString0(), 12.75F, FontStyle.Regular, GraphicsUnit.Point)
        _remarksTextBox.Location = New Point(191, 59)
        _remarksTextBox.Name = StringTable.CachedString1179()
        _remarksTextBox.Size = New Size(144, 29)
        _remarksTextBox.TabIndex = 5
        ' 
        ' _dateLabel
        ' 
        _dateLabel.AutoSize = True
        _dateLabel.BackColor = Color.LightGray
        _dateLabel.Font = New Font(StringTable.GetString0(), 14.25F, FontStyle.Bold, GraphicsUnit.Point)
        _dateLabel.Location = New Point(339, 61)
        _dateLabel.Name = StringTable.CachedString1182()
        _dateLabel.RightToLeft = RightToLeft.Yes
        _dateLabel.Size = New Size(42, 32)
        _dateLabel.TabIndex = 0
        _dateLabel.Text = StringTable.CachedString1183()
        ' 
        ' _driverLabel
        ' 
        _driverLabel.AutoSize = True
        _driverLabel.BackColor = Color.LightGray
        _driverLabel.Font = New Font(StringTable.GetString0(), 14.25F, FontStyle.Bold, GraphicsUnit.Point)
        _driverLabel.Location = New Point(123, 61)
        _driverLabel.Name = StringTable.CachedString1184()
        _driverLabel.RightToLeft = RightToLeft.Yes
        _driverLabel.Size = New Size(39, 32)
        _driverLabel.TabIndex = 1
        _driverLabel.Text = StringTable.CachedString1185()
        ' 
        ' Panel2
        ' 
        Panel2.AllowDrop = True
        Panel2.Anchor = AnchorStyles.Top
        Panel2.BackColor = Color.LightGray
        Panel2.BackgroundImageLayout = ImageLayout.None
        Panel2.Controls.Add(_addressBox)
        Panel2.Controls.Add(_altAddressBox)
        Panel2.Controls.Add(_signatureLabel)
        Panel2.Controls.Add(TxtCopyDate)
        Panel2.Controls.Add(LblCopyDateEng)
        Panel2.Controls.Add(TxtNotSchedNumEng)
        Panel2.Controls.Add(TxtNotSchedNumMrokti)
        Panel2.Controls.Add(_itemLabel)
        Panel2.Controls.Add(_itemsLabel)
        Panel2.Controls.Add(LblDriver)
        Panel2.Controls.Add(_itemsBox)
        Panel2.Controls.Add(Panel10)
        Panel2.Controls.Add(Panel9)
        Panel2.Controls.Add(Panel8)
        Panel2.Controls.Add(Panel7)
        Panel2.Controls.Add(Panel5)
        Panel2.Controls.Add(Panel4)
        Panel2.Controls.Add(_extraBox)
        Panel2.Controls.Add(_extraLabel)
        Panel2.Controls.Add(LblPaidYes)
        Panel2.Controls.Add(LblPaidNo)
        Panel2.Controls.Add(LblPaidMatbuaa)
        Panel2.Controls.Add(LblIsPaid)
        Panel2.Controls.Add(_chalanNoBox)
        Panel2.Controls.Add(_statusCombo)
        Panel2.Controls.Add(_noteLabel)
        Panel2.Controls.Add(_signLabel)
        Panel2.Controls.Add(LblTamzehcopy)
        Panel2.Controls.Add(_totalLabel)
        Panel2.Controls.Add(_totalsLabel)
        Panel2.Controls.Add(_cityBox)
        Panel2.Controls.Add(_cityLabel)
        Panel2.Controls.Add(_quantityBox)
        Panel2.Controls.Add(_clientNameLabel)
        Panel2.Controls.Add(_phoneLabel)
        Panel2.Controls.Add(_addressLabel2)
        Panel2.Controls.Add(_addressLabel)
        Panel2.Controls.Add(_clientLabel)
        Panel2.Controls.Add(_phoneBox)
        Panel2.Controls.Add(Panel1)
        Panel2.Controls.Add(_chalanNoLabel)
        Panel2.Controls.Add(_driverTextBox)
        Panel2.Controls.Add(_remarksTextBox)
        Panel2.Controls.Add(_dateLabel)
        Panel2.Controls.Add(_driverLabel)
        Panel2.Controls.Add(_remarkLabel)
        Panel2.Font = New Font(StringTable.GetString0(), 9F, FontStyle.Regular, GraphicsUnit.Point)
        Panel2.Location = New Point(146, 10)
        Panel2.Name = StringTable.GetString1819()
        Panel2.RightToLeft = RightToLeft.Yes
        Panel2.Size = New Size(761, 3000)
        Panel2.TabIndex = 45
        AddHandler Panel2.Paint, AddressOf OnPaintPanel
        ' 
        ' _altAddressBox
        ' 
        _altAddressBox.BackColor = Color.LightGray
        _altAddressBox.BorderStyle = BorderStyle.None
        _altAddressBox.Font = New Font(StringTable.GetString0(), 12.75F, FontStyle.Regular, GraphicsUnit.Point)
        _altAddressBox.Location = New Point(12, 104)
        _altAddressBox.Multiline = True
        _altAddressBox.Name = StringTable.CachedString1164()
        _altAddressBox.Size = New Size(333, 23)
        _altAddressBox.TabIndex = 177
        ' 
        ' _signatureLabel
        ' 
        _signatureLabel.BackColor = Color.LightGray
        _signatureLabel.Font = New Font(StringTable.GetString0(), 12.75F, FontStyle.Bold, GraphicsUnit.Point)
        _signatureLabel.Location = New Point(331, 485)
        _signatureLabel.Name = StringTable.GetString1820()
        _signatureLabel.RightToLeft = RightToLeft.Yes
        _signatureLabel.Size = New Size(43, 31)
        _signatureLabel.TabIndex = 160
        _signatureLabel.Text = StringTable.GetString1530()
        _signatureLabel.TextAlign = ContentAlignment.MiddleLeft
        _signatureLabel.Visible = False
        ' 
        ' TxtCopyDate
        ' 
        TxtCopyDate.BackColor = Color.LightGray
        TxtCopyDate.BorderStyle = BorderStyle.None
        TxtCopyDate.Font = New Font(StringTable.GetString0(), 12.75F, FontStyle.Regular, GraphicsUnit.Point)
        TxtCopyDate.Location = New Point(279, 484)
        TxtCopyDate.Multiline = True
        TxtCopyDate.Name = StringTable.GetString1821()
        TxtCopyDate.ReadOnly = True
        TxtCopyDate.Size = New Size(56, 30)
        TxtCopyDate.TabIndex = 160
        TxtCopyDate.Visible = False
        ' 
        ' LblCopyDateEng
        ' 
        LblCopyDateEng.BackColor = Color.LightGray
        LblCopyDateEng.BorderStyle = BorderStyle.FixedSingle
        LblCopyDateEng.Font = New Font(StringTable.GetString0(), 12.75F, FontStyle.Bold, GraphicsUnit.Point)
        LblCopyDateEng.Location = New Point(719, 314)
        LblCopyDateEng.Name = StringTable.GetString150()
        LblCopyDateEng.Size = New Size(37, 36)
        LblCopyDateEng.TabIndex = 160
        LblCopyDateEng.Text = StringTable.GetString1822()
        LblCopyDateEng.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' TxtNotSchedNumEng
        ' 
        TxtNotSchedNumEng.BackColor = Color.LightGray
        TxtNotSchedNumEng.BorderStyle = BorderStyle.None
        TxtNotSchedNumEng.Font = New Font(StringTable.GetString0(), 12.75F, FontStyle.Regular, GraphicsUnit.Point)
        TxtNotSchedNumEng.Location = New Point(376, 61)
        TxtNotSchedNumEng.Name = StringTable.GetString1823()
        TxtNotSchedNumEng.ReadOnly = True
        TxtNotSchedNumEng.Size = New Size(149, 29)
        TxtNotSchedNumEng.TabIndex = 101
        ' 
        ' TxtNotSchedNumMrokti
        ' 
        TxtNotSchedNumMrokti.BackColor = Color.LightGray
        TxtNotSchedNumMrokti.BorderStyle = BorderStyle.None
        TxtNotSchedNumMrokti.Font = New Font(StringTable.GetString0(), 12.75F, FontStyle.Regular, GraphicsUnit.Point)
        TxtNotSchedNumMrokti.Location = New Point(576, 64)
        TxtNotSchedNumMrokti.Name = StringTable.GetString1824()
        TxtNotSchedNumMrokti.ReadOnly = True
        TxtNotSchedNumMrokti.Size = New Size(88, 29)
        TxtNotSchedNumMrokti.TabIndex = 100
        ' 
        ' _itemLabel
        ' 
        _itemLabel.BackColor = Color.LightGray
        _itemLabel.BorderStyle = BorderStyle.FixedSingle
        _itemLabel.Font = New Font(StringTable.GetString0(), 12.75F, FontStyle.Bold, GraphicsUnit.Point)
        _itemLabel.Location = New Point(603, 251)
        _itemLabel.Name = StringTable.GetString1825()
        _itemLabel.Size = New Size(76, 65)
        _itemLabel.TabIndex = 58
        _itemLabel.Text = StringTable.GetString859()
        _itemLabel.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' _itemsLabel
        ' 
        _itemsLabel.BackColor = Color.LightGray
        _itemsLabel.BorderStyle = BorderStyle.FixedSingle
        _itemsLabel.Font = New Font(StringTable.GetString0(), 12.75F, FontStyle.Bold, GraphicsUnit.Point)
        _itemsLabel.Location = New Point(603, 164)
        _itemsLabel.Name = StringTable.GetString1826()
        _itemsLabel.Size = New Size(116, 88)
        _itemsLabel.TabIndex = 78
        _itemsLabel.Text = StringTable.GetString1827()
        _itemsLabel.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' LblDriver
        ' 
        LblDriver.BackColor = Color.LightGray
        LblDriver.BorderStyle = BorderStyle.FixedSingle
        LblDriver.Font = New Font(StringTable.GetString0(), 12.75F, FontStyle.Bold, GraphicsUnit.Point)
        LblDriver.Location = New Point(719, 164)
        LblDriver.Name = StringTable.GetString1828()
        LblDriver.Size = New Size(37, 88)
        LblDriver.TabIndex = 77
        LblDriver.Text = StringTable.GetString1829()
        LblDriver.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' _itemsBox
        ' 
        _itemsBox.BackColor = Color.LightGray
        _itemsBox.BorderStyle = BorderStyle.None
        _itemsBox.Font = New Font(StringTable.GetString0(), 12.75F, FontStyle.Regular, GraphicsUnit.Point)
        _itemsBox.Location = New Point(10, 512)
        _itemsBox.Name = StringTable.GetString272()
        _itemsBox.ScrollBars = RichTextBoxScrollBars.Vertical
        _itemsBox.Size = New Size(747, 2990)
        _itemsBox.TabIndex = 73
        _itemsBox.Text = StringTable.GetString246()
        AddHandler _itemsBox.TextChanged, AddressOf OnIdleEvent
        ' 
        ' Panel10
        ' 
        Panel10.BackColor = Color.LightGray
        Panel10.BorderStyle = BorderStyle.FixedSingle
        Panel10.Controls.Add(_lineSixBox)
        Panel10.Font = New Font(StringTable.GetString0(), 12.75F, FontStyle.Regular, GraphicsUnit.Point)
        Panel10.Location = New Point(13, 381)
        Panel10.Name = StringTable.GetString1830()
        Panel10.Size = New Size(306, 101)
        Panel10.TabIndex = 95
        ' 
        ' _lineSixBox
        ' 
        _lineSixBox.BackColor = Color.LightGray
        _lineSixBox.BorderStyle = BorderStyle.None
        _lineSixBox.Dock = DockStyle.Fill
        _lineSixBox.Font = New Font(StringTable.GetString0(), 12F, FontStyle.Regular, GraphicsUnit.Point)
        _lineSixBox.Location = New Point(0, 0)
        _lineSixBox.Name = StringTable.GetCachedText594()
        _lineSixBox.ScrollBars = RichTextBoxScrollBars.None
        _lineSixBox.Size = New Size(304, 99)
        _lineSixBox.TabIndex = 82
        _lineSixBox.Text = StringTable.GetString246()
        ' 
        ' Panel9
        ' 
        Panel9.BackColor = Color.LightGray
        Panel9.BorderStyle = BorderStyle.FixedSingle
        Panel9.Controls.Add(_footerBox)
        Panel9.Font = New Font(StringTable.GetString0(), 12.75F, FontStyle.Regular, GraphicsUnit.Point)
        Panel9.Location = New Point(317, 381)
        Panel9.Name = StringTable.GetString1831()
        Panel9.Size = New Size(285, 101)
        Panel9.TabIndex = 94
        ' 
        ' _footerBox
        ' 
        _footerBox.BackColor = Color.LightGray
        _footerBox.BorderStyle = BorderStyle.None
        _footerBox.Dock = DockStyle.Fill
        _footerBox.Font = New Font(StringTable.GetString0(), 12F, FontStyle.Regular, GraphicsUnit.Point)
        _footerBox.Location = New Point(0, 0)
        _footerBox.Name = StringTable.GetCachedText592()
        _footerBox.ScrollBars = RichTextBoxScrollBars.None
        _footerBox.Size = New Size(283, 99)
        _footerBox.TabIndex = 81
        _footerBox.Text = StringTable.GetString246()
        ' 
        ' Panel8
        ' 
        Panel8.BackColor = Color.LightGray
        Panel8.BorderStyle = BorderStyle.FixedSingle
        Panel8.Controls.Add(_commentsBox)
        Panel8.Font = New Font(StringTable.GetString0(), 12.75F, FontStyle.Regular, GraphicsUnit.Point)
        Panel8.Location = New Point(12, 350)
        Panel8.Name = StringTable.GetString1832()
        Panel8.Size = New Size(590, 31)
        Panel8.TabIndex = 93
        ' 
        ' _commentsBox
        ' 
        _commentsBox.BackColor = Color.LightGray
        _commentsBox.BorderStyle = BorderStyle.None
        _commentsBox.Font = New Font(StringTable.GetString0(), 12F, FontStyle.Regular, GraphicsUnit.Point)
        _commentsBox.Location = New Point(-1, -1)
        _commentsBox.Name = StringTable.GetString1833()
        _commentsBox.ScrollBars = RichTextBoxScrollBars.None
        _commentsBox.Size = New Size(589, 31)
        _commentsBox.TabIndex = 87
        _commentsBox.Tag = StringTable.GetString246()
        _commentsBox.Text = StringTable.GetString246()
        ' 
        ' Panel7
        ' 
        Panel7.BackColor = Color.LightGray
        Panel7.BorderStyle = BorderStyle.FixedSingle
        Panel7.Controls.Add(_lineTwoBox)
        Panel7.Font = New Font(StringTable.GetString0(), 12.75F, FontStyle.Regular, GraphicsUnit.Point)
        Panel7.Location = New Point(12, 316)
        Panel7.Name = StringTable.GetString1834()
        Panel7.Size = New Size(590, 38)
        Panel7.TabIndex = 92
        ' 
        ' _lineTwoBox
        ' 
        _lineTwoBox.BackColor = Color.LightGray
        _lineTwoBox.BorderStyle = BorderStyle.None
        _lineTwoBox.Font = New Font(StringTable.GetString0(), 12F, FontStyle.Regular, GraphicsUnit.Point)
        _lineTwoBox.Location = New Point(0, 3)
        _lineTwoBox.Name = StringTable.GetString1835()
        _lineTwoBox.ScrollBars = RichTextBoxScrollBars.None
        _lineTwoBox.Size = New Size(587, 30)
        _lineTwoBox.TabIndex = 72
        _lineTwoBox.Text = StringTable.GetString246()
        ' 
        ' Panel5
        ' 
        Panel5.BackColor = Color.LightGray
        Panel5.BorderStyle = BorderStyle.FixedSingle
        Panel5.Controls.Add(_lineThreeBox)
        Panel5.Font = New Font(StringTable.GetString0(), 12.75F, FontStyle.Regular, GraphicsUnit.Point)
        Panel5.Location = New Point(12, 251)
        Panel5.Name = StringTable.GetString1836()
        Panel5.Size = New Size(590, 79)
        Panel5.TabIndex = 91
        ' 
        ' _lineThreeBox
        ' 
        _lineThreeBox.BackColor = Color.LightGray
        _lineThreeBox.BorderStyle = BorderStyle.None
        _lineThreeBox.Font = New Font(StringTable.GetString0(), 12F, FontStyle.Regular, GraphicsUnit.Point)
        _lineThreeBox.Location = New Point(0, -1)
        _lineThreeBox.Name = StringTable.GetString1837()
        _lineThreeBox.ScrollBars = RichTextBoxScrollBars.None
        _lineThreeBox.Size = New Size(585, 65)
        _lineThreeBox.TabIndex = 71
        _lineThreeBox.Text = StringTable.GetString246()
        ' 
        ' Panel4
        ' 
        Panel4.BackColor = Color.LightGray
        Panel4.BorderStyle = BorderStyle.FixedSingle
        Panel4.Controls.Add(_lineFourBox)
        Panel4.Font = New Font(StringTable.GetString0(), 12.75F, FontStyle.Regular, GraphicsUnit.Point)
        Panel4.Location = New Point(12, 164)
        Panel4.Name = StringTable.GetString1838()
        Panel4.Size = New Size(590, 88)
        Panel4.TabIndex = 90
        ' 
        ' _lineFourBox
        ' 
        _lineFourBox.BackColor = Color.LightGray
        _lineFourBox.BorderStyle = BorderStyle.None
        _lineFourBox.Dock = DockStyle.Fill
        _lineFourBox.Font = New Font(StringTable.GetString0(), 12F, FontStyle.Regular, GraphicsUnit.Point)
        _lineFourBox.Location = New Point(0, 0)
        _lineFourBox.Name = StringTable.GetString1665()
        _lineFourBox.ScrollBars = RichTextBoxScrollBars.None
        _lineFourBox.Size = New Size(588, 86)
        _lineFourBox.TabIndex = 84
        _lineFourBox.Text = StringTable.GetString246()
        ' 
        ' _extraBox
        ' 
        _extraBox.BackColor = Color.LightGray
        _extraBox.BorderStyle = BorderStyle.None
        _extraBox.Font = New Font(StringTable.GetString0(), 12.75F, FontStyle.Regular, GraphicsUnit.Point)
        _extraBox.Location = New Point(12, 484)
        _extraBox.Multiline = True
        _extraBox.Name = StringTable.GetString733()
        _extraBox.ReadOnly = True
        _extraBox.Size = New Size(57, 26)
        _extraBox.TabIndex = 89
        _extraBox.Visible = False
        ' 
        ' _extraLabel
        ' 
        _extraLabel.BackColor = Color.LightGray
        _extraLabel.Font = New Font(StringTable.GetString0(), 12.75F, FontStyle.Bold, GraphicsUnit.Point)
        _extraLabel.Location = New Point(79, 484)
        _extraLabel.Name = StringTable.GetString1839()
        _extraLabel.RightToLeft = RightToLeft.Yes
        _extraLabel.Size = New Size(78, 25)
        _extraLabel.TabIndex = 88
        _extraLabel.Text = StringTable.GetString1840()
        _extraLabel.TextAlign = ContentAlignment.MiddleLeft
        _extraLabel.Visible = False
        ' 
        ' LblPaidYes
        ' 
        LblPaidYes.BackColor = Color.LightGray
        LblPaidYes.BorderStyle = BorderStyle.FixedSingle
        LblPaidYes.Font = New Font(StringTable.GetString0(), 12.75F, FontStyle.Bold, GraphicsUnit.Point)
        LblPaidYes.Location = New Point(719, 481)
        LblPaidYes.Name = StringTable.GetString1841()
        LblPaidYes.Size = New Size(37, 31)
        LblPaidYes.TabIndex = 86
        LblPaidYes.Text = StringTable.GetString1842()
        LblPaidYes.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' LblPaidNo
        ' 
        LblPaidNo.BackColor = Color.LightGray
        LblPaidNo.BorderStyle = BorderStyle.FixedSingle
        LblPaidNo.Font = New Font(StringTable.GetString0(), 12.75F, FontStyle.Bold, GraphicsUnit.Point)
        LblPaidNo.Location = New Point(719, 381)
        LblPaidNo.Name = StringTable.GetString1843()
        LblPaidNo.Size = New Size(37, 101)
        LblPaidNo.TabIndex = 85
        LblPaidNo.Text = StringTable.GetString1844()
        LblPaidNo.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' LblPaidMatbuaa
        ' 
        LblPaidMatbuaa.BackColor = Color.LightGray
        LblPaidMatbuaa.BorderStyle = BorderStyle.FixedSingle
        LblPaidMatbuaa.Font = New Font(StringTable.GetString0(), 12.75F, FontStyle.Bold, GraphicsUnit.Point)
        LblPaidMatbuaa.Location = New Point(719, 350)
        LblPaidMatbuaa.Name = StringTable.GetString1845()
        LblPaidMatbuaa.Size = New Size(37, 31)
        LblPaidMatbuaa.TabIndex = 80
        LblPaidMatbuaa.Text = StringTable.GetString1846()
        LblPaidMatbuaa.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' LblIsPaid
        ' 
        LblIsPaid.BackColor = Color.LightGray
        LblIsPaid.BorderStyle = BorderStyle.FixedSingle
        LblIsPaid.Font = New Font(StringTable.GetString0(), 12.75F, FontStyle.Bold, GraphicsUnit.Point)
        LblIsPaid.Location = New Point(719, 251)
        LblIsPaid.Name = StringTable.GetString1847()
        LblIsPaid.Size = New Size(37, 65)
        LblIsPaid.TabIndex = 79
        LblIsPaid.Text = StringTable.GetString1848()
        LblIsPaid.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' _chalanNoBox
        ' 
        _chalanNoBox.BackColor = Color.LightGray
        _chalanNoBox.BorderStyle = BorderStyle.FixedSingle
        _chalanNoBox.Font = New Font(StringTable.GetString0(), 15.75F, FontStyle.Bold Or FontStyle.Underline, GraphicsUnit.Point)
        _chalanNoBox.Location = New Point(62, 4)
        _chalanNoBox.Name = StringTable.GetString1849()
        _chalanNoBox.Size = New Size(283, 43)
        _chalanNoBox.TabIndex = 64
        ' 
        ' _statusCombo
        ' 
        _statusCombo.AutoCompleteMode = AutoCompleteMode.Suggest
        _statusCombo.AutoCompleteSource = AutoCompleteSource.ListItems
        _statusCombo.BackColor = Color.LightGray
        _statusCombo.DropDownHeight = 700
        _statusCombo.DropDownWidth = 250
        _statusCombo.FlatStyle = FlatStyle.Flat
        _statusCombo.Font = New Font(StringTable.GetString0(), 12F, FontStyle.Regular, GraphicsUnit.Point)
        _statusCombo.FormattingEnabled = True
        _statusCombo.IntegralHeight = False
        _statusCombo.Location = New Point(560, 16)
        _statusCombo.Name = StringTable.GetString1851()
        _statusCombo.RightToLeft = RightToLeft.Yes
        _statusCombo.Size = New Size(176, 35)
        _statusCombo.TabIndex = 63
        ' 
        ' _noteLabel
        ' 
        _noteLabel.BackColor = Color.LightGray
        _noteLabel.BorderStyle = BorderStyle.FixedSingle
        _noteLabel.Font = New Font(StringTable.GetString0(), 12.75F, FontStyle.Bold, GraphicsUnit.Point)
        _noteLabel.Location = New Point(603, 381)
        _noteLabel.Name = StringTable.GetString1852()
        _noteLabel.Size = New Size(116, 101)
        _noteLabel.TabIndex = 62
        _noteLabel.Text = StringTable.GetString1853()
        _noteLabel.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' _signLabel
        ' 
        _signLabel.BackColor = Color.LightGray
        _signLabel.BorderStyle = BorderStyle.FixedSingle
        _signLabel.Font = New Font(StringTable.GetString0(), 12.75F, FontStyle.Bold, GraphicsUnit.Point)
        _signLabel.Location = New Point(603, 350)
        _signLabel.Name = StringTable.GetString1854()
        _signLabel.Size = New Size(116, 31)
        _signLabel.TabIndex = 61
        _signLabel.Text = StringTable.GetString1855()
        _signLabel.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' LblTamzehcopy
        ' 
        LblTamzehcopy.BackColor = Color.LightGray
        LblTamzehcopy.BorderStyle = BorderStyle.FixedSingle
        LblTamzehcopy.Font = New Font(StringTable.GetString0(), 12.75F, FontStyle.Bold, GraphicsUnit.Point)
        LblTamzehcopy.Location = New Point(678, 251)
        LblTamzehcopy.Name = StringTable.GetString1856()
        LblTamzehcopy.Size = New Size(42, 99)
        LblTamzehcopy.TabIndex = 60
        LblTamzehcopy.Text = StringTable.GetString75()
        LblTamzehcopy.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' _totalLabel
        ' 
        _totalLabel.BackColor = Color.LightGray
        _totalLabel.BorderStyle = BorderStyle.FixedSingle
        _totalLabel.Font = New Font(StringTable.GetString0(), 12.75F, FontStyle.Bold, GraphicsUnit.Point)
        _totalLabel.Location = New Point(603, 130)
        _totalLabel.Name = StringTable.CachedString1172()
        _totalLabel.Size = New Size(117, 34)
        _totalLabel.TabIndex = 56
        _totalLabel.Text = StringTable.GetString1857()
        _totalLabel.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' _totalsLabel
        ' 
        _totalsLabel.BackColor = Color.LightGray
        _totalsLabel.BorderStyle = BorderStyle.FixedSingle
        _totalsLabel.Font = New Font(StringTable.GetString0(), 12.75F, FontStyle.Bold, GraphicsUnit.Point)
        _totalsLabel.Location = New Point(603, 481)
        _totalsLabel.Name = StringTable.GetString1858()
        _totalsLabel.Size = New Size(116, 31)
        _totalsLabel.TabIndex = 54
        _totalsLabel.Text = StringTable.GetString1859()
        _totalsLabel.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' _clientNameLabel
        ' 
        _clientNameLabel.AutoSize = True
        _clientNameLabel.BackColor = Color.LightGray
        _clientNameLabel.Font = New Font(StringTable.GetString0(), 14.25F, FontStyle.Bold, GraphicsUnit.Point)
        _clientNameLabel.Location = New Point(531, 62)
        _clientNameLabel.Name = StringTable.GetString1860()
        _clientNameLabel.RightToLeft = RightToLeft.Yes
        _clientNameLabel.Size = New Size(53, 32)
        _clientNameLabel.TabIndex = 53
        _clientNameLabel.Text = StringTable.CachedString1177()
        ' 
        ' _clientLabel
        ' 
        _clientLabel.AutoSize = True
        _clientLabel.BackColor = Color.LightGray
        _clientLabel.Font = New Font(StringTable.GetString0(), 14.25F, FontStyle.Bold, GraphicsUnit.Point)
        _clientLabel.Location = New Point(666, 62)
        _clientLabel.Name = StringTable.GetString1861()
        _clientLabel.RightToLeft = RightToLeft.Yes
        _clientLabel.Size = New Size(67, 32)
        _clientLabel.TabIndex = 52
        _clientLabel.Text = StringTable.GetString1862()
        ' 
        ' _remarkLabel
        ' 
        _remarkLabel.BackColor = Color.LightGray
        _remarkLabel.BorderStyle = BorderStyle.FixedSingle
        _remarkLabel.Font = New Font(StringTable.GetString0(), 12.75F, FontStyle.Bold, GraphicsUnit.Point)
        _remarkLabel.Location = New Point(603, 316)
        _remarkLabel.Name = StringTable.GetString1863()
        _remarkLabel.Size = New Size(76, 34)
        _remarkLabel.TabIndex = 59
        _remarkLabel.Text = StringTable.GetString860()
        _remarkLabel.TextAlign = ContentAlignment.TopCenter
        ' 
        ' TxtViolName
        ' 
        TxtViolName.Anchor = AnchorStyles.Top
        TxtViolName.BackColor = Color.Gray
        TxtViolName.Font = New Font(StringTable.GetString0(), 9.75F, FontStyle.Regular, GraphicsUnit.Point)
        TxtViolName.Location = New Point(960, 49)
        TxtViolName.Name = StringTable.GetString1864()
        TxtViolName.Size = New Size(70, 30)
        TxtViolName.TabIndex = 65
        TxtViolName.TextAlign = HorizontalAlignment.Center
        TxtViolName.Visible = False
        ' 
        ' _lineOneBox
        ' 
        _lineOneBox.Anchor = AnchorStyles.None
        _lineOneBox.BorderStyle = BorderStyle.FixedSingle
        _lineOneBox.EnableAutoDragDrop = True
        _lineOneBox.Font = New Font(StringTable.GetString0(), 9.75F, FontStyle.Regular, GraphicsUnit.Point)
        _lineOneBox.Location = New Point(-1864, 32767)
        _lineOneBox.Name = StringTable.GetString1865()
        _lineOneBox.RightToLeft = RightToLeft.Yes
        _lineOneBox.ScrollBars = RichTextBoxScrollBars.None
        _lineOneBox.Size = New Size(96, 75)
        _lineOneBox.TabIndex = 69
        _lineOneBox.Text = StringTable.GetString246()
        _lineOneBox.Visible = False
        ' 
        ' BtnSearchByChassis
        ' 
        BtnSearchByChassis.Anchor = AnchorStyles.Top
        BtnSearchByChassis.BackColor = Color.Gray
        BtnSearchByChassis.FlatAppearance.BorderColor = Color.White
        BtnSearchByChassis.FlatAppearance.MouseOverBackColor = Color.CornflowerBlue
        BtnSearchByChassis.FlatStyle = FlatStyle.Flat
        BtnSearchByChassis.Font = New Font(StringTable.GetString0(), 12F, FontStyle.Bold, GraphicsUnit.Point)
        BtnSearchByChassis.ImageAlign = ContentAlignment.MiddleRight
        BtnSearchByChassis.Location = New Point(914, 354)
        BtnSearchByChassis.Name = StringTable.GetString1866()
        BtnSearchByChassis.RightToLeft = RightToLeft.Yes
        BtnSearchByChassis.Size = New Size(113, 40)
        BtnSearchByChassis.TabIndex = 48
        BtnSearchByChassis.Text = StringTable.GetString1867()
        BtnSearchByChassis.TextAlign = ContentAlignment.MiddleLeft
        BtnSearchByChassis.UseVisualStyleBackColor = False
        ' 
        ' BtnSearchByEngine
        ' 
        BtnSearchByEngine.Anchor = AnchorStyles.Top
        BtnSearchByEngine.BackColor = Color.Gray
        BtnSearchByEngine.FlatAppearance.BorderColor = Color.White
        BtnSearchByEngine.FlatAppearance.MouseOverBackColor = Color.CornflowerBlue
        BtnSearchByEngine.FlatStyle = FlatStyle.Flat
        BtnSearchByEngine.Font = New Font(StringTable.GetString0(), 12F, FontStyle.Bold, GraphicsUnit.Point)
        BtnSearchByEngine.ImageAlign = ContentAlignment.MiddleRight
        BtnSearchByEngine.Location = New Point(914, 128)
        BtnSearchByEngine.Name = StringTable.GetString248()
        BtnSearchByEngine.Size = New Size(113, 40)
        BtnSearchByEngine.TabIndex = 47
        BtnSearchByEngine.Text = StringTable.CachedString1188()
        BtnSearchByEngine.TextAlign = ContentAlignment.MiddleLeft
        BtnSearchByEngine.UseVisualStyleBackColor = False
        ' 
        ' BtnSearchByChassEng
        ' 
        BtnSearchByChassEng.Anchor = AnchorStyles.Top
        BtnSearchByChassEng.BackColor = Color.Gray
        BtnSearchByChassEng.FlatAppearance.BorderColor = Color.White
        BtnSearchByChassEng.FlatAppearance.MouseOverBackColor = Color.CornflowerBlue
        BtnSearchByChassEng.FlatStyle = FlatStyle.Flat
        BtnSearchByChassEng.Font = New Font(StringTable.GetString0(), 12F, FontStyle.Bold, GraphicsUnit.Point)
        BtnSearchByChassEng.ImageAlign = ContentAlignment.MiddleRight
        BtnSearchByChassEng.Location = New Point(914, 129)
        BtnSearchByChassEng.Name = StringTable.GetString249()
        BtnSearchByChassEng.Size = New Size(113, 40)
        BtnSearchByChassEng.TabIndex = 49
        BtnSearchByChassEng.Text = StringTable.CachedString1189()
        BtnSearchByChassEng.TextAlign = ContentAlignment.MiddleLeft
        BtnSearchByChassEng.UseVisualStyleBackColor = False
        ' 
        ' _modeCombo
        ' 
        _modeCombo.Anchor = AnchorStyles.Top
        _modeCombo.AutoCompleteMode = AutoCompleteMode.Suggest
        _modeCombo.BackColor = Color.Gray
        _modeCombo.Font = New Font(StringTable.CachedString1194(), 11.25F, FontStyle.Regular, GraphicsUnit.Point)
        _modeCombo.FormattingEnabled = True
        _modeCombo.Location = New Point(914, 19)
        _modeCombo.Name = StringTable.GetString1469()
        _modeCombo.Size = New Size(67, 28)
        _modeCombo.TabIndex = 50
        ' 
        ' PrintPreviewDialog1
        ' 
        PrintPreviewDialog1.AutoScrollMargin = New Size(0, 0)
        PrintPreviewDialog1.AutoScrollMinSize = New Size(0, 0)
        PrintPreviewDialog1.ClientSize = New Size(400, 300)
        PrintPreviewDialog1.Enabled = True
        PrintPreviewDialog1.Icon = CType(resources.GetObject(StringTable.CachedString1192()), Icon)
        PrintPreviewDialog1.Name = StringTable.CachedString1193()
        PrintPreviewDialog1.Visible = False
        ' 
        ' BtnPrevChalan
        ' 
        BtnPrevChalan.Anchor = AnchorStyles.Top
        BtnPrevChalan.BackColor = Color.Gray
        BtnPrevChalan.FlatAppearance.BorderColor = Color.White
        BtnPrevChalan.FlatAppearance.MouseOverBackColor = Color.CornflowerBlue
        BtnPrevChalan.FlatStyle = FlatStyle.Flat
        BtnPrevChalan.Font = New Font(StringTable.GetString0(), 12F, FontStyle.Bold, GraphicsUnit.Point)
        BtnPrevChalan.ImageAlign = ContentAlignment.MiddleRight
        BtnPrevChalan.Location = New Point(914, 172)
        BtnPrevChalan.Name = StringTable.GetString1464()
        BtnPrevChalan.RightToLeft = RightToLeft.Yes
        BtnPrevChalan.Size = New Size(113, 40)
        BtnPrevChalan.TabIndex = 150
        BtnPrevChalan.Text = StringTable.GetString1868()
        BtnPrevChalan.TextAlign = ContentAlignment.MiddleLeft
        BtnPrevChalan.UseVisualStyleBackColor = False
        ' 
        ' BtnNextChalan
        ' 
        BtnNextChalan.Anchor = AnchorStyles.Top
        BtnNextChalan.BackColor = Color.Gray
        BtnNextChalan.FlatAppearance.BorderColor = Color.White
        BtnNextChalan.FlatStyle = FlatStyle.Flat
        BtnNextChalan.Font = New Font(StringTable.GetString0(), 12F, FontStyle.Bold, GraphicsUnit.Point)
        BtnNextChalan.Image = CType(resources.GetObject(StringTable.GetString1869()), Image)
        BtnNextChalan.ImageAlign = ContentAlignment.MiddleRight
        BtnNextChalan.Location = New Point(914, 262)
        BtnNextChalan.Name = StringTable.GetString1870()
        BtnNextChalan.RightToLeft = RightToLeft.Yes
        BtnNextChalan.Size = New Size(113, 40)
        BtnNextChalan.TabIndex = 161
        BtnNextChalan.Text = StringTable.GetString1871()
        BtnNextChalan.TextAlign = ContentAlignment.MiddleLeft
        BtnNextChalan.UseVisualStyleBackColor = False
        ' 
        ' txtTargetChalanNo
        ' 
        txtTargetChalanNo.Anchor = AnchorStyles.Top
        txtTargetChalanNo.BackColor = Color.Gray
        txtTargetChalanNo.Font = New Font(StringTable.GetString0(), 9.75F, FontStyle.Regular, GraphicsUnit.Point)
        txtTargetChalanNo.Location = New Point(915, 49)
        txtTargetChalanNo.Name = StringTable.GetString1872()
        txtTargetChalanNo.Size = New Size(71, 30)
        txtTargetChalanNo.TabIndex = 97
        txtTargetChalanNo.TextAlign = HorizontalAlignment.Center
        txtTargetChalanNo.Visible = False
        ' 
        ' BtnDescNo
        ' 
        BtnDescNo.Anchor = AnchorStyles.Top
        BtnDescNo.BackColor = Color.Gray
        BtnDescNo.FlatAppearance.BorderColor = Color.White
        BtnDescNo.FlatAppearance.MouseOverBackColor = Color.CornflowerBlue
        BtnDescNo.FlatStyle = FlatStyle.Flat
        BtnDescNo.Font = New Font(StringTable.GetString0(), 12.75F, FontStyle.Bold, GraphicsUnit.Point)
        BtnDescNo.ImageAlign = ContentAlignment.TopRight
        BtnDescNo.Location = New Point(27, 128)
        BtnDescNo.Name = StringTable.GetString1466()
        BtnDescNo.RightToLeft = RightToLeft.Yes
        BtnDescNo.Size = New Size(113, 40)
        BtnDescNo.TabIndex = 130
        BtnDescNo.Text = StringTable.GetString1873()
        BtnDescNo.TextAlign = ContentAlignment.TopLeft
        BtnDescNo.TextImageRelation = TextImageRelation.ImageAboveText
        BtnDescNo.UseVisualStyleBackColor = False
        AddHandler BtnDescNo.Click, AddressOf OnEmptyEvent
        ' 
        ' BtnAscNo
        ' 
        BtnAscNo.Anchor = AnchorStyles.Top
        BtnAscNo.BackColor = Color.Gray
        BtnAscNo.FlatAppearance.BorderColor = Color.White
        BtnAscNo.FlatAppearance.MouseOverBackColor = Color.CornflowerBlue
        BtnAscNo.FlatStyle = FlatStyle.Flat
        BtnAscNo.Font = New Font(StringTable.GetString0(), 12.75F, FontStyle.Bold, GraphicsUnit.Point)
        BtnAscNo.ImageAlign = ContentAlignment.MiddleRight
        BtnAscNo.Location = New Point(27, 174)
        BtnAscNo.Name = StringTable.GetString1465()
        BtnAscNo.RightToLeft = RightToLeft.Yes
        BtnAscNo.Size = New Size(113, 40)
        BtnAscNo.TabIndex = 131
        BtnAscNo.Text = StringTable.GetCachedText649()
        BtnAscNo.TextAlign = ContentAlignment.MiddleLeft
        BtnAscNo.UseVisualStyleBackColor = False
        ' 
        ' BtnFirstChalan
        ' 
        BtnFirstChalan.Anchor = AnchorStyles.Top
        BtnFirstChalan.BackColor = Color.Gray
        BtnFirstChalan.FlatAppearance.BorderColor = Color.White
        BtnFirstChalan.FlatAppearance.MouseOverBackColor = Color.CornflowerBlue
        BtnFirstChalan.FlatStyle = FlatStyle.Flat
        BtnFirstChalan.Font = New Font(StringTable.GetString0(), 12F, FontStyle.Bold, GraphicsUnit.Point)
        BtnFirstChalan.ImageAlign = ContentAlignment.MiddleRight
        BtnFirstChalan.Location = New Point(987, 23)
        BtnFirstChalan.Name = StringTable.CachedString1200()
        BtnFirstChalan.RightToLeft = RightToLeft.Yes
        BtnFirstChalan.Size = New Size(40, 24)
        BtnFirstChalan.TabIndex = 154
        BtnFirstChalan.Text = StringTable.CachedString1201()
        BtnFirstChalan.TextAlign = ContentAlignment.MiddleLeft
        BtnFirstChalan.UseVisualStyleBackColor = False
        BtnFirstChalan.Visible = False
        ' 
        ' BtnLastChalan
        ' 
        BtnLastChalan.Anchor = AnchorStyles.Top
        BtnLastChalan.BackColor = Color.Gray
        BtnLastChalan.FlatAppearance.BorderColor = Color.White
        BtnLastChalan.FlatAppearance.MouseOverBackColor = Color.CornflowerBlue
        BtnLastChalan.FlatStyle = FlatStyle.Flat
        BtnLastChalan.Font = New Font(StringTable.GetString0(), 12.75F, FontStyle.Bold, GraphicsUnit.Point)
        BtnLastChalan.ImageAlign = ContentAlignment.MiddleRight
        BtnLastChalan.Location = New Point(27, 219)
        BtnLastChalan.Name = StringTable.GetCachedText505()
        BtnLastChalan.RightToLeft = RightToLeft.Yes
        BtnLastChalan.Size = New Size(113, 40)
        BtnLastChalan.TabIndex = 155
        BtnLastChalan.Text = StringTable.GetString1463()
        BtnLastChalan.TextAlign = ContentAlignment.MiddleLeft
        BtnLastChalan.UseVisualStyleBackColor = False
        ' 
        ' BtnClearNewViolChal
        ' 
        BtnClearNewViolChal.Anchor = AnchorStyles.Top
        BtnClearNewViolChal.BackColor = Color.Gray
        BtnClearNewViolChal.FlatAppearance.BorderColor = Color.White
        BtnClearNewViolChal.FlatStyle = FlatStyle.Flat
        BtnClearNewViolChal.Font = New Font(StringTable.GetString0(), 12F, FontStyle.Bold, GraphicsUnit.Point)
        BtnClearNewViolChal.Image = CType(resources.GetObject(StringTable.CachedString1203()), Image)
        BtnClearNewViolChal.ImageAlign = ContentAlignment.MiddleRight
        BtnClearNewViolChal.Location = New Point(914, 216)
        BtnClearNewViolChal.Name = StringTable.CachedString1204()
        BtnClearNewViolChal.RightToLeft = RightToLeft.Yes
        BtnClearNewViolChal.Size = New Size(113, 40)
        BtnClearNewViolChal.TabIndex = 159
        BtnClearNewViolChal.Text = StringTable.CachedString1205()
        BtnClearNewViolChal.TextAlign = ContentAlignment.MiddleLeft
        BtnClearNewViolChal.UseVisualStyleBackColor = False
        AddHandler BtnClearNewViolChal.Click, AddressOf InitializeForm
        ' 
        ' BtnDraftedViols
        ' 
        BtnDraftedViols.Anchor = AnchorStyles.Top
        BtnDraftedViols.BackColor = Color.Gray
        BtnDraftedViols.FlatAppearance.BorderColor = Color.White
        BtnDraftedViols.FlatAppearance.MouseOverBackColor = Color.CornflowerBlue
        BtnDraftedViols.FlatStyle = FlatStyle.Flat
        BtnDraftedViols.Font = New Font(StringTable.GetString0(), 12F, FontStyle.Bold, GraphicsUnit.Point)
        BtnDraftedViols.ImageAlign = ContentAlignment.MiddleRight
        BtnDraftedViols.Location = New Point(914, 446)
        BtnDraftedViols.Name = StringTable.GetString1874()
        BtnDraftedViols.RightToLeft = RightToLeft.Yes
        BtnDraftedViols.Size = New Size(113, 40)
        BtnDraftedViols.TabIndex = 160
        BtnDraftedViols.Text = StringTable.GetString1875()
        BtnDraftedViols.TextAlign = ContentAlignment.MiddleLeft
        BtnDraftedViols.UseVisualStyleBackColor = False
        AddHandler BtnDraftedViols.Click, AddressOf OpenFolderClick
        ' 
        ' BtnNewViolationChan
        ' 
        BtnNewViolationChan.Anchor = AnchorStyles.Top
        BtnNewViolationChan.BackColor = Color.Gray
        BtnNewViolationChan.FlatAppearance.BorderColor = Color.White
        BtnNewViolationChan.FlatAppearance.MouseOverBackColor = Color.CornflowerBlue
        BtnNewViolationChan.FlatStyle = FlatStyle.Flat
        BtnNewViolationChan.Font = New Font(StringTable.GetString0(), 12F, FontStyle.Bold, GraphicsUnit.Point)
        BtnNewViolationChan.ImageAlign = ContentAlignment.MiddleRight
        BtnNewViolationChan.Location = New Point(914, 539)
        BtnNewViolationChan.Name = StringTable.GetString247()
        BtnNewViolationChan.RightToLeft = RightToLeft.Yes
        BtnNewViolationChan.Size = New Size(113, 40)
        BtnNewViolationChan.TabIndex = 46
        BtnNewViolationChan.Text = StringTable.CachedString1187()
        BtnNewViolationChan.TextAlign = ContentAlignment.MiddleLeft
        BtnNewViolationChan.UseVisualStyleBackColor = False
        ' 
        ' BtnCurrentMonthStatistics
        ' 
        BtnCurrentMonthStatistics.Anchor = AnchorStyles.Top
        BtnCurrentMonthStatistics.BackColor = Color.Gray
        BtnCurrentMonthStatistics.FlatAppearance.BorderColor = Color.White
        BtnCurrentMonthStatistics.FlatStyle = FlatStyle.Flat
        BtnCurrentMonthStatistics.Font = New Font(StringTable.GetString0(), 14F, FontStyle.Bold, GraphicsUnit.Point)
        BtnCurrentMonthStatistics.Image = CType(resources.GetObject(StringTable.GetString1876()), Image)
        BtnCurrentMonthStatistics.ImageAlign = ContentAlignment.MiddleRight
        BtnCurrentMonthStatistics.Location = New Point(914, 400)
        BtnCurrentMonthStatistics.Name = StringTable.GetString1877()
        BtnCurrentMonthStatistics.RightToLeft = RightToLeft.Yes
        BtnCurrentMonthStatistics.Size = New Size(113, 40)
        BtnCurrentMonthStatistics.TabIndex = 165
        BtnCurrentMonthStatistics.Text = StringTable.GetCachedText518()
        BtnCurrentMonthStatistics.TextAlign = ContentAlignment.MiddleLeft
        BtnCurrentMonthStatistics.UseVisualStyleBackColor = False
        ' 
        ' BtnPartiescomPay
        ' 
        BtnPartiescomPay.Anchor = AnchorStyles.Top
        BtnPartiescomPay.BackColor = Color.Gray
        BtnPartiescomPay.FlatAppearance.BorderColor = Color.White
        BtnPartiescomPay.FlatStyle = FlatStyle.Flat
        BtnPartiescomPay.Font = New Font(StringTable.GetString0(), 12F, FontStyle.Bold, GraphicsUnit.Point)
        BtnPartiescomPay.ImageAlign = ContentAlignment.MiddleRight
        BtnPartiescomPay.Location = New Point(914, 493)
        BtnPartiescomPay.Name = StringTable.GetString1878()
        BtnPartiescomPay.RightToLeft = RightToLeft.Yes
        BtnPartiescomPay.Size = New Size(113, 40)
        BtnPartiescomPay.TabIndex = 170
        BtnPartiescomPay.Text = StringTable.GetString1879()
        BtnPartiescomPay.TextAlign = ContentAlignment.MiddleLeft
        BtnPartiescomPay.UseVisualStyleBackColor = False
        AddHandler BtnPartiescomPay.Click, AddressOf OpenHelpClick
        ' 
        ' _useAltFieldsCheck
        ' 
        _useAltFieldsCheck.Anchor = AnchorStyles.Top
        _useAltFieldsCheck.BackColor = Color.Gray
        _useAltFieldsCheck.CheckAlign = ContentAlignment.MiddleRight
        _useAltFieldsCheck.FlatAppearance.BorderColor = Color.White
        _useAltFieldsCheck.Font = New Font(StringTable.GetString0(), 12.75F, FontStyle.Bold, GraphicsUnit.Point)
        _useAltFieldsCheck.ForeColor = SystemColors.Highlight
        _useAltFieldsCheck.Location = New Point(915, 82)
        _useAltFieldsCheck.Name = StringTable.CachedString1206()
        _useAltFieldsCheck.RightToLeft = RightToLeft.Yes
        _useAltFieldsCheck.Size = New Size(115, 40)
        _useAltFieldsCheck.TabIndex = 176
        _useAltFieldsCheck.Text = StringTable.CachedString1207()
        _useAltFieldsCheck.UseVisualStyleBackColor = False
        ' 
        ' BtnShowDetails
        ' 
        BtnShowDetails.Anchor = AnchorStyles.Top
        BtnShowDetails.BackColor = Color.Gray
        BtnShowDetails.FlatAppearance.BorderColor = Color.White
        BtnShowDetails.FlatAppearance.MouseOverBackColor = Color.CornflowerBlue
        BtnShowDetails.FlatStyle = FlatStyle.Flat
        BtnShowDetails.Font = New Font(StringTable.GetString0(), 12F, FontStyle.Bold, GraphicsUnit.Point)
        BtnShowDetails.ImageAlign = ContentAlignment.MiddleRight
        BtnShowDetails.Location = New Point(914, 308)
        BtnShowDetails.Name = StringTable.GetString1880()
        BtnShowDetails.RightToLeft = RightToLeft.Yes
        BtnShowDetails.Size = New Size(113, 40)
        BtnShowDetails.TabIndex = 177
        BtnShowDetails.Text = StringTable.GetString1881()
        BtnShowDetails.TextAlign = ContentAlignment.MiddleLeft
        BtnShowDetails.UseVisualStyleBackColor = False
        ' 
        ' FrmChalan
        ' 
        AllowDrop = True
        AutoScaleDimensions = New SizeF(96F, 96F)
        AutoScaleMode = AutoScaleMode.Dpi
        AutoScroll = True
        AutoSize = True
        BackColor = Color.Gray
        ClientSize = New Size(1056, 699)
        Controls.Add(BtnShowDetails)
        Controls.Add(_useAltFieldsCheck)
        Controls.Add(BtnPartiescomPay)
        Controls.Add(BtnCurrentMonthStatistics)
        Controls.Add(BtnNextChalan)
        Controls.Add(BtnNewViolationChan)
        Controls.Add(BtnDraftedViols)
        Controls.Add(BtnClearNewViolChal)
        Controls.Add(BtnLastChalan)
        Controls.Add(BtnFirstChalan)
        Controls.Add(BtnPrevChalan)
        Controls.Add(BtnAscNo)
        Controls.Add(BtnDescNo)
        Controls.Add(txtTargetChalanNo)
        Controls.Add(BtnSearchByChassis)
        Controls.Add(BtnSearchByEngine)
        Controls.Add(BtnSearchByChassEng)
        Controls.Add(_modeCombo)
        Controls.Add(Panel2)
        Controls.Add(_lineOneBox)
        Controls.Add(TxtViolName)
        Name = StringTable.GetString1882()
        RightToLeft = RightToLeft.Yes
        StartPosition = FormStartPosition.CenterScreen
        WindowState = FormWindowState.Maximized
        AddHandler Load, AddressOf OnEmptyClick
        Panel1.ResumeLayout(False)
        Panel1.PerformLayout()
        Panel2.ResumeLayout(False)
        Panel2.PerformLayout()
        Panel10.ResumeLayout(False)
        Panel9.ResumeLayout(False)
        Panel8.ResumeLayout(False)
        Panel7.ResumeLayout(False)
        Panel5.ResumeLayout(False)
        Panel4.ResumeLayout(False)
        ResumeLayout(False)
        PerformLayout()
    End Sub

End Class
End Namespace
