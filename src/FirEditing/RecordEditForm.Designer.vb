Imports App.Strings

Namespace FirEditing
Partial Class RecordEditForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Me.PanelH = New System.Windows.Forms.Panel()
        Me.GroupBoxDetails = New System.Windows.Forms.GroupBox()
        Me._comboBoxContact = New System.Windows.Forms.ComboBox()
        Me._comboBoxCompany = New System.Windows.Forms.ComboBox()
        Me._comboBoxBranch = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me._comboBoxDate = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me._comboBoxTitle = New System.Windows.Forms.ComboBox()
        Me.GroupBoxLocation = New System.Windows.Forms.GroupBox()
        Me._comboBoxGrade = New System.Windows.Forms.ComboBox()
        Me._comboBoxCategory = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me._comboBoxLevel = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me._comboBoxCity = New System.Windows.Forms.ComboBox()
        Me._comboBoxAddress = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me._comboBoxRegion = New System.Windows.Forms.ComboBox()
        Me._comboBoxZone = New System.Windows.Forms.ComboBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.gboImage = New System.Windows.Forms.GroupBox()
        Me.pcbBackground = New System.Windows.Forms.PictureBox()
        Me.btnFrmBatal = New System.Windows.Forms.Button()
        Me.btnUpdateformact = New System.Windows.Forms.Button()
        Me.btnFrmSimpan = New System.Windows.Forms.Button()
        Me.PanelH.SuspendLayout()
        Me.GroupBoxDetails.SuspendLayout()
        Me.GroupBoxLocation.SuspendLayout()
        Me.gboImage.SuspendLayout()
        CType(Me.pcbBackground, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelH
        '
        Me.PanelH.BackColor = System.Drawing.Color.LightGray
        Me.PanelH.Controls.Add(Me.GroupBoxDetails)
        Me.PanelH.Controls.Add(Me.GroupBoxLocation)
        Me.PanelH.Controls.Add(Me.gboImage)
        Me.PanelH.Controls.Add(Me.btnFrmBatal)
        Me.PanelH.Controls.Add(Me.btnUpdateformact)
        Me.PanelH.Controls.Add(Me.btnFrmSimpan)
        Me.PanelH.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelH.Font = New System.Drawing.Font(StringTable.GetString0(), 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.PanelH.Location = New System.Drawing.Point(0, 0)
        Me.PanelH.Name = StringTable.GetString117()
        Me.PanelH.Size = New System.Drawing.Size(897, 476)
        Me.PanelH.TabIndex = 2
        '
        'GroupBoxDetails
        '
        Me.GroupBoxDetails.Controls.Add(Me._comboBoxContact)
        Me.GroupBoxDetails.Controls.Add(Me._comboBoxCompany)
        Me.GroupBoxDetails.Controls.Add(Me._comboBoxBranch)
        Me.GroupBoxDetails.Controls.Add(Me.Label5)
        Me.GroupBoxDetails.Controls.Add(Me.Label8)
        Me.GroupBoxDetails.Controls.Add(Me._comboBoxDate)
        Me.GroupBoxDetails.Controls.Add(Me.Label9)
        Me.GroupBoxDetails.Controls.Add(Me.Label10)
        Me.GroupBoxDetails.Controls.Add(Me.Label2)
        Me.GroupBoxDetails.Controls.Add(Me._comboBoxTitle)
        Me.GroupBoxDetails.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.GroupBoxDetails.Location = New System.Drawing.Point(188, 3)
        Me.GroupBoxDetails.Name = StringTable.GetString118()
        Me.GroupBoxDetails.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.GroupBoxDetails.Size = New System.Drawing.Size(697, 219)
        Me.GroupBoxDetails.TabIndex = 55
        Me.GroupBoxDetails.TabStop = False
        Me.GroupBoxDetails.Text = StringTable.GetString285()
        '
        '_comboBoxContact
        '
        Me._comboBoxContact.AllowDrop = True
        Me._comboBoxContact.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me._comboBoxContact.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me._comboBoxContact.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me._comboBoxContact.DropDownHeight = 200
        Me._comboBoxContact.DropDownWidth = 80
        Me._comboBoxContact.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._comboBoxContact.Font = New System.Drawing.Font(StringTable.GetString0(), 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me._comboBoxContact.FormattingEnabled = True
        Me._comboBoxContact.IntegralHeight = False
        Me._comboBoxContact.Location = New System.Drawing.Point(372, 94)
        Me._comboBoxContact.Margin = New System.Windows.Forms.Padding(3, 3, 5, 3)
        Me._comboBoxContact.MaxDropDownItems = 12
        Me._comboBoxContact.Name = StringTable.GetString120()
        Me._comboBoxContact.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me._comboBoxContact.Size = New System.Drawing.Size(256, 42)
        Me._comboBoxContact.Sorted = True
        Me._comboBoxContact.TabIndex = 2
        Me._comboBoxContact.Text = StringTable.GetString121()
        '
        '_comboBoxCompany
        '
        Me._comboBoxCompany.AllowDrop = True
        Me._comboBoxCompany.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me._comboBoxCompany.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me._comboBoxCompany.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me._comboBoxCompany.DropDownHeight = 300
        Me._comboBoxCompany.DropDownWidth = 80
        Me._comboBoxCompany.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._comboBoxCompany.Font = New System.Drawing.Font(StringTable.GetString0(), 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me._comboBoxCompany.FormattingEnabled = True
        Me._comboBoxCompany.IntegralHeight = False
        Me._comboBoxCompany.Location = New System.Drawing.Point(6, 39)
        Me._comboBoxCompany.Margin = New System.Windows.Forms.Padding(3, 3, 5, 3)
        Me._comboBoxCompany.MaxDropDownItems = 15
        Me._comboBoxCompany.Name = StringTable.GetString122()
        Me._comboBoxCompany.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me._comboBoxCompany.Size = New System.Drawing.Size(622, 42)
        Me._comboBoxCompany.Sorted = True
        Me._comboBoxCompany.TabIndex = 1
        Me._comboBoxCompany.Text = StringTable.GetString121()
        '
        '_comboBoxBranch
        '
        Me._comboBoxBranch.AllowDrop = True
        Me._comboBoxBranch.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me._comboBoxBranch.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me._comboBoxBranch.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me._comboBoxBranch.DropDownHeight = 200
        Me._comboBoxBranch.DropDownWidth = 80
        Me._comboBoxBranch.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._comboBoxBranch.Font = New System.Drawing.Font(StringTable.GetString0(), 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me._comboBoxBranch.FormattingEnabled = True
        Me._comboBoxBranch.IntegralHeight = False
        Me._comboBoxBranch.Location = New System.Drawing.Point(6, 94)
        Me._comboBoxBranch.Margin = New System.Windows.Forms.Padding(3, 3, 5, 3)
        Me._comboBoxBranch.MaxDropDownItems = 12
        Me._comboBoxBranch.Name = StringTable.GetString123()
        Me._comboBoxBranch.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me._comboBoxBranch.Size = New System.Drawing.Size(230, 42)
        Me._comboBoxBranch.Sorted = True
        Me._comboBoxBranch.TabIndex = 3
        Me._comboBoxBranch.Text = StringTable.GetString121()
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.Label5.Location = New System.Drawing.Point(248, 158)
        Me.Label5.Name = StringTable.GetString124()
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label5.Size = New System.Drawing.Size(82, 32)
        Me.Label5.TabIndex = 52
        Me.Label5.Text = StringTable.GetString125()
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.Label8.Location = New System.Drawing.Point(632, 42)
        Me.Label8.Name = StringTable.GetString126()
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label8.Size = New System.Drawing.Size(32, 32)
        Me.Label8.TabIndex = 31
        Me.Label8.Text = StringTable.GetString127()
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_comboBoxDate
        '
        Me._comboBoxDate.AllowDrop = True
        Me._comboBoxDate.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me._comboBoxDate.AutoCompleteCustomSource.AddRange(New String() {StringTable.GetString128(), StringTable.GetString129(), StringTable.GetString130(), StringTable.GetString131(), StringTable.GetString132(), StringTable.GetString133(), StringTable.GetString134(), StringTable.GetString135(), StringTable.GetString136(), StringTable.GetString137(), StringTable.GetString138(), StringTable.GetString139()})
        Me._comboBoxDate.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me._comboBoxDate.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me._comboBoxDate.DropDownHeight = 200
        Me._comboBoxDate.DropDownWidth = 80
        Me._comboBoxDate.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._comboBoxDate.Font = New System.Drawing.Font(StringTable.GetString0(), 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me._comboBoxDate.FormattingEnabled = True
        Me._comboBoxDate.IntegralHeight = False
        Me._comboBoxDate.Items.AddRange(New Object() {StringTable.GetString137(), StringTable.GetString140(), StringTable.GetString141(), StringTable.GetString142(), StringTable.GetString139(), StringTable.GetString143(), StringTable.GetString144(), StringTable.GetString145(), StringTable.GetString138(), StringTable.GetString146(), StringTable.GetString147(), StringTable.GetString148()})
        Me._comboBoxDate.Location = New System.Drawing.Point(6, 155)
        Me._comboBoxDate.Margin = New System.Windows.Forms.Padding(3, 3, 5, 3)
        Me._comboBoxDate.MaxDropDownItems = 15
        Me._comboBoxDate.Name = StringTable.GetString149()
        Me._comboBoxDate.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me._comboBoxDate.Size = New System.Drawing.Size(230, 43)
        Me._comboBoxDate.Sorted = True
        Me._comboBoxDate.TabIndex = 5
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.Label9.Location = New System.Drawing.Point(631, 97)
        Me.Label9.Name = StringTable.GetString150()
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label9.Size = New System.Drawing.Size(62, 32)
        Me.Label9.TabIndex = 32
        Me.Label9.Text = StringTable.GetString286()
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.Label10.Location = New System.Drawing.Point(604, 158)
        Me.Label10.Name = StringTable.GetString152()
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label10.Size = New System.Drawing.Size(88, 32)
        Me.Label10.TabIndex = 50
        Me.Label10.Text = StringTable.GetString153()
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.Label2.Location = New System.Drawing.Point(262, 99)
        Me.Label2.Name = StringTable.GetString154()
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label2.Size = New System.Drawing.Size(69, 32)
        Me.Label2.TabIndex = 33
        Me.Label2.Text = StringTable.GetString155()
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_comboBoxTitle
        '
        Me._comboBoxTitle.AllowDrop = True
        Me._comboBoxTitle.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me._comboBoxTitle.AutoCompleteCustomSource.AddRange(New String() {StringTable.GetString287(), StringTable.GetString288(), StringTable.GetString289(), StringTable.GetString290(), StringTable.GetString291(), StringTable.GetString292(), StringTable.GetString293(), StringTable.GetString294()})
        Me._comboBoxTitle.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me._comboBoxTitle.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me._comboBoxTitle.DropDownHeight = 300
        Me._comboBoxTitle.DropDownWidth = 80
        Me._comboBoxTitle.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._comboBoxTitle.Font = New System.Drawing.Font(StringTable.GetString0(), 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me._comboBoxTitle.FormattingEnabled = True
        Me._comboBoxTitle.IntegralHeight = False
        Me._comboBoxTitle.Items.AddRange(New Object() {StringTable.GetString287(), StringTable.GetString288(), StringTable.GetString289(), StringTable.GetString290(), StringTable.GetString291(), StringTable.GetString292(), StringTable.GetString293(), StringTable.GetString294()})
        Me._comboBoxTitle.Location = New System.Drawing.Point(372, 155)
        Me._comboBoxTitle.Margin = New System.Windows.Forms.Padding(3, 3, 5, 3)
        Me._comboBoxTitle.MaxDropDownItems = 15
        Me._comboBoxTitle.Name = StringTable.GetString160()
        Me._comboBoxTitle.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me._comboBoxTitle.Size = New System.Drawing.Size(224, 42)
        Me._comboBoxTitle.Sorted = True
        Me._comboBoxTitle.TabIndex = 4
        '
        'GroupBoxLocation
        '
        Me.GroupBoxLocation.Controls.Add(Me._comboBoxGrade)
        Me.GroupBoxLocation.Controls.Add(Me._comboBoxCategory)
        Me.GroupBoxLocation.Controls.Add(Me.Label17)
        Me.GroupBoxLocation.Controls.Add(Me._comboBoxLevel)
        Me.GroupBoxLocation.Controls.Add(Me.Label3)
        Me.GroupBoxLocation.Controls.Add(Me.Label4)
        Me.GroupBoxLocation.Controls.Add(Me.Label6)
        Me.GroupBoxLocation.Controls.Add(Me._comboBoxCity)
        Me.GroupBoxLocation.Controls.Add(Me._comboBoxAddress)
        Me.GroupBoxLocation.Controls.Add(Me.Label7)
        Me.GroupBoxLocation.Controls.Add(Me.Label25)
        Me.GroupBoxLocation.Controls.Add(Me._comboBoxRegion)
        Me.GroupBoxLocation.Controls.Add(Me._comboBoxZone)
        Me.GroupBoxLocation.Controls.Add(Me.Label28)
        Me.GroupBoxLocation.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.GroupBoxLocation.Location = New System.Drawing.Point(66, 228)
        Me.GroupBoxLocation.Name = StringTable.GetString161()
        Me.GroupBoxLocation.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.GroupBoxLocation.Size = New System.Drawing.Size(819, 157)
        Me.GroupBoxLocation.TabIndex = 54
        Me.GroupBoxLocation.TabStop = False
        Me.GroupBoxLocation.Text = StringTable.GetString295()
        '
        '_comboBoxGrade
        '
        Me._comboBoxGrade.AllowDrop = True
        Me._comboBoxGrade.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me._comboBoxGrade.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me._comboBoxGrade.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me._comboBoxGrade.DropDownHeight = 150
        Me._comboBoxGrade.DropDownWidth = 120
        Me._comboBoxGrade.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._comboBoxGrade.Font = New System.Drawing.Font(StringTable.GetString0(), 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me._comboBoxGrade.FormattingEnabled = True
        Me._comboBoxGrade.IntegralHeight = False
        Me._comboBoxGrade.Items.AddRange(New Object() {StringTable.GetString164(), StringTable.GetString165(), StringTable.GetString167(), StringTable.GetString169()})
        Me._comboBoxGrade.Location = New System.Drawing.Point(406, 35)
        Me._comboBoxGrade.Margin = New System.Windows.Forms.Padding(3, 3, 5, 3)
        Me._comboBoxGrade.MaxDropDownItems = 12
        Me._comboBoxGrade.Name = StringTable.GetString170()
        Me._comboBoxGrade.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me._comboBoxGrade.Size = New System.Drawing.Size(93, 42)
        Me._comboBoxGrade.Sorted = True
        Me._comboBoxGrade.TabIndex = 8
        '
        '_comboBoxCategory
        '
        Me._comboBoxCategory.AllowDrop = True
        Me._comboBoxCategory.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me._comboBoxCategory.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me._comboBoxCategory.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me._comboBoxCategory.DropDownHeight = 200
        Me._comboBoxCategory.DropDownWidth = 120
        Me._comboBoxCategory.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._comboBoxCategory.Font = New System.Drawing.Font(StringTable.GetString0(), 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me._comboBoxCategory.FormattingEnabled = True
        Me._comboBoxCategory.IntegralHeight = False
        Me._comboBoxCategory.Items.AddRange(New Object() {StringTable.GetString171(), StringTable.GetString173(), StringTable.GetString174()})
        Me._comboBoxCategory.Location = New System.Drawing.Point(668, 35)
        Me._comboBoxCategory.Margin = New System.Windows.Forms.Padding(3, 3, 5, 3)
        Me._comboBoxCategory.MaxDropDownItems = 12
        Me._comboBoxCategory.Name = StringTable.GetString175()
        Me._comboBoxCategory.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me._comboBoxCategory.Size = New System.Drawing.Size(88, 42)
        Me._comboBoxCategory.Sorted = True
        Me._comboBoxCategory.TabIndex = 6
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.Label17.Location = New System.Drawing.Point(756, 38)
        Me.Label17.Name = StringTable.GetString176()
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label17.Size = New System.Drawing.Size(41, 32)
        Me.Label17.TabIndex = 35
        Me.Label17.Text = StringTable.GetString177()
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_comboBoxLevel
        '
        Me._comboBoxLevel.AllowDrop = True
        Me._comboBoxLevel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me._comboBoxLevel.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me._comboBoxLevel.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me._comboBoxLevel.DropDownHeight = 200
        Me._comboBoxLevel.DropDownWidth = 120
        Me._comboBoxLevel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._comboBoxLevel.Font = New System.Drawing.Font(StringTable.GetString0(), 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me._comboBoxLevel.FormattingEnabled = True
        Me._comboBoxLevel.IntegralHeight = False
        Me._comboBoxLevel.Items.AddRange(New Object() {StringTable.GetString179(), StringTable.GetString180(), StringTable.GetString181()})
        Me._comboBoxLevel.Location = New System.Drawing.Point(539, 35)
        Me._comboBoxLevel.Margin = New System.Windows.Forms.Padding(3, 3, 5, 3)
        Me._comboBoxLevel.MaxDropDownItems = 12
        Me._comboBoxLevel.Name = StringTable.GetString182()
        Me._comboBoxLevel.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me._comboBoxLevel.Size = New System.Drawing.Size(86, 42)
        Me._comboBoxLevel.Sorted = True
        Me._comboBoxLevel.TabIndex = 7
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.Label3.Location = New System.Drawing.Point(627, 38)
        Me.Label3.Name = StringTable.GetString183()
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label3.Size = New System.Drawing.Size(36, 32)
        Me.Label3.TabIndex = 37
        Me.Label3.Text = StringTable.GetString184()
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.Label4.Location = New System.Drawing.Point(499, 38)
        Me.Label4.Name = StringTable.GetString185()
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label4.Size = New System.Drawing.Size(37, 32)
        Me.Label4.TabIndex = 39
        Me.Label4.Text = StringTable.GetString186()
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.Label6.Location = New System.Drawing.Point(756, 108)
        Me.Label6.Name = StringTable.GetString187()
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label6.Size = New System.Drawing.Size(58, 32)
        Me.Label6.TabIndex = 47
        Me.Label6.Text = StringTable.GetString188()
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_comboBoxCity
        '
        Me._comboBoxCity.AllowDrop = True
        Me._comboBoxCity.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me._comboBoxCity.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me._comboBoxCity.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me._comboBoxCity.DropDownHeight = 600
        Me._comboBoxCity.DropDownWidth = 120
        Me._comboBoxCity.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._comboBoxCity.Font = New System.Drawing.Font(StringTable.GetString0(), 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me._comboBoxCity.FormattingEnabled = True
        Me._comboBoxCity.IntegralHeight = False
        Me._comboBoxCity.Items.AddRange(New Object() {StringTable.GetString189(), StringTable.GetString190(), StringTable.GetString191(), StringTable.GetString192(), StringTable.GetString193(), StringTable.GetString194(), StringTable.GetString195(), StringTable.GetString196(), StringTable.GetString197(), StringTable.GetString198(), StringTable.GetString199(), StringTable.GetString200(), StringTable.GetString201(), StringTable.GetString202(), StringTable.GetString203(), StringTable.GetString204()})
        Me._comboBoxCity.Location = New System.Drawing.Point(285, 35)
        Me._comboBoxCity.Margin = New System.Windows.Forms.Padding(3, 3, 5, 3)
        Me._comboBoxCity.MaxDropDownItems = 12
        Me._comboBoxCity.Name = StringTable.GetString205()
        Me._comboBoxCity.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me._comboBoxCity.Size = New System.Drawing.Size(86, 42)
        Me._comboBoxCity.Sorted = True
        Me._comboBoxCity.TabIndex = 9
        '
        '_comboBoxAddress
        '
        Me._comboBoxAddress.AllowDrop = True
        Me._comboBoxAddress.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me._comboBoxAddress.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me._comboBoxAddress.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me._comboBoxAddress.DropDownHeight = 300
        Me._comboBoxAddress.DropDownWidth = 80
        Me._comboBoxAddress.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._comboBoxAddress.Font = New System.Drawing.Font(StringTable.GetString0(), 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me._comboBoxAddress.FormattingEnabled = True
        Me._comboBoxAddress.IntegralHeight = False
        Me._comboBoxAddress.Location = New System.Drawing.Point(12, 105)
        Me._comboBoxAddress.Margin = New System.Windows.Forms.Padding(3, 3, 5, 3)
        Me._comboBoxAddress.MaxDropDownItems = 13
        Me._comboBoxAddress.Name = StringTable.GetString206()
        Me._comboBoxAddress.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me._comboBoxAddress.Size = New System.Drawing.Size(744, 42)
        Me._comboBoxAddress.Sorted = True
        Me._comboBoxAddress.TabIndex = 11
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.Label7.Location = New System.Drawing.Point(373, 38)
        Me.Label7.Name = StringTable.GetString207()
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label7.Size = New System.Drawing.Size(30, 32)
        Me.Label7.TabIndex = 41
        Me.Label7.Text = StringTable.GetString208()
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.Label25.Location = New System.Drawing.Point(108, 38)
        Me.Label25.Name = StringTable.GetString209()
        Me.Label25.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label25.Size = New System.Drawing.Size(53, 32)
        Me.Label25.TabIndex = 45
        Me.Label25.Text = StringTable.GetString210()
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_comboBoxRegion
        '
        Me._comboBoxRegion.AllowDrop = True
        Me._comboBoxRegion.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me._comboBoxRegion.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me._comboBoxRegion.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me._comboBoxRegion.DropDownHeight = 700
        Me._comboBoxRegion.DropDownWidth = 120
        Me._comboBoxRegion.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._comboBoxRegion.Font = New System.Drawing.Font(StringTable.GetString0(), 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me._comboBoxRegion.FormattingEnabled = True
        Me._comboBoxRegion.IntegralHeight = False
        Me._comboBoxRegion.Items.AddRange(New Object() {StringTable.GetString211(), StringTable.GetString212(), StringTable.GetString213(), StringTable.GetString214(), StringTable.GetString215(), StringTable.GetString216(), StringTable.GetString217(), StringTable.GetString218(), StringTable.GetString219(), StringTable.GetString220(), StringTable.GetString221(), StringTable.GetString222(), StringTable.GetString223(), StringTable.GetString224(), StringTable.GetString225(), StringTable.GetString226(), StringTable.GetString227(), StringTable.GetString228(), StringTable.GetString229(), StringTable.GetString230(), StringTable.GetString231(), StringTable.GetString232(), StringTable.GetString233(), StringTable.GetString234(), StringTable.GetString235()})
        Me._comboBoxRegion.Location = New System.Drawing.Point(164, 35)
        Me._comboBoxRegion.Margin = New System.Windows.Forms.Padding(3, 3, 5, 3)
        Me._comboBoxRegion.MaxDropDownItems = 12
        Me._comboBoxRegion.Name = StringTable.GetString236()
        Me._comboBoxRegion.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me._comboBoxRegion.Size = New System.Drawing.Size(87, 42)
        Me._comboBoxRegion.Sorted = True
        Me._comboBoxRegion.TabIndex = 10
        '
        '_comboBoxZone
        '
        Me._comboBoxZone.AllowDrop = True
        Me._comboBoxZone.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me._comboBoxZone.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me._comboBoxZone.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me._comboBoxZone.DropDownHeight = 200
        Me._comboBoxZone.DropDownWidth = 120
        Me._comboBoxZone.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._comboBoxZone.Font = New System.Drawing.Font(StringTable.GetString0(), 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me._comboBoxZone.FormattingEnabled = True
        Me._comboBoxZone.IntegralHeight = False
        Me._comboBoxZone.Items.AddRange(New Object() {StringTable.GetString246(), StringTable.GetString237(), StringTable.GetString238(), StringTable.GetString239()})
        Me._comboBoxZone.Location = New System.Drawing.Point(12, 35)
        Me._comboBoxZone.Margin = New System.Windows.Forms.Padding(3, 3, 5, 3)
        Me._comboBoxZone.MaxDropDownItems = 12
        Me._comboBoxZone.Name = StringTable.GetString240()
        Me._comboBoxZone.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me._comboBoxZone.Size = New System.Drawing.Size(96, 42)
        Me._comboBoxZone.Sorted = True
        Me._comboBoxZone.TabIndex = 11
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.Label28.Location = New System.Drawing.Point(252, 38)
        Me.Label28.Name = StringTable.GetString241()
        Me.Label28.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label28.Size = New System.Drawing.Size(31, 32)
        Me.Label28.TabIndex = 43
        Me.Label28.Text = StringTable.GetString242()
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'gboImage
        '
        Me.gboImage.Controls.Add(Me.pcbBackground)
        Me.gboImage.Location = New System.Drawing.Point(12, 3)
        Me.gboImage.Name = StringTable.GetString243()
        Me.gboImage.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.gboImage.Size = New System.Drawing.Size(168, 219)
        Me.gboImage.TabIndex = 53
        Me.gboImage.TabStop = False
        Me.gboImage.Text = StringTable.GetString296()
        AddHandler Me.gboImage.Enter, AddressOf Me.gboImage_Enter
        '
        'pcbBackground
        '
        Me.pcbBackground.BackColor = System.Drawing.Color.White
        Me.pcbBackground.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pcbBackground.Location = New System.Drawing.Point(6, 35)
        Me.pcbBackground.Name = StringTable.GetString95()
        Me.pcbBackground.Size = New System.Drawing.Size(150, 171)
        Me.pcbBackground.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pcbBackground.TabIndex = 48
        Me.pcbBackground.TabStop = False
        Me.pcbBackground.Tag = StringTable.GetString246()
        AddHandler Me.pcbBackground.Click, AddressOf Me.UploadImage_Sub
        '
        'btnFrmBatal
        '
        Me.btnFrmBatal.BackColor = System.Drawing.Color.LightGray
        Me.btnFrmBatal.FlatAppearance.BorderSize = 0
        Me.btnFrmBatal.FlatAppearance.MouseOverBackColor = System.Drawing.Color.CornflowerBlue
        Me.btnFrmBatal.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFrmBatal.Font = New System.Drawing.Font(StringTable.GetString0(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.btnFrmBatal.Location = New System.Drawing.Point(279, 405)
        Me.btnFrmBatal.Name = StringTable.GetString247()
        Me.btnFrmBatal.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btnFrmBatal.Size = New System.Drawing.Size(100, 50)
        Me.btnFrmBatal.TabIndex = 15
        Me.btnFrmBatal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFrmBatal.UseVisualStyleBackColor = False
        '
        'btnUpdateformact
        '
        Me.btnUpdateformact.BackColor = System.Drawing.Color.LightGray
        Me.btnUpdateformact.FlatAppearance.BorderSize = 0
        Me.btnUpdateformact.FlatAppearance.MouseOverBackColor = System.Drawing.Color.CornflowerBlue
        Me.btnUpdateformact.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnUpdateformact.Font = New System.Drawing.Font(StringTable.GetString0(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.btnUpdateformact.Location = New System.Drawing.Point(536, 405)
        Me.btnUpdateformact.Name = StringTable.GetString248()
        Me.btnUpdateformact.Size = New System.Drawing.Size(100, 50)
        Me.btnUpdateformact.TabIndex = 16
        Me.btnUpdateformact.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnUpdateformact.UseVisualStyleBackColor = False
        '
        'btnFrmSimpan
        '
        Me.btnFrmSimpan.BackColor = System.Drawing.Color.LightGray
        Me.btnFrmSimpan.FlatAppearance.BorderSize = 0
        Me.btnFrmSimpan.FlatAppearance.MouseOverBackColor = System.Drawing.Color.CornflowerBlue
        Me.btnFrmSimpan.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFrmSimpan.Font = New System.Drawing.Font(StringTable.GetString0(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.btnFrmSimpan.Location = New System.Drawing.Point(537, 405)
        Me.btnFrmSimpan.Name = StringTable.GetString249()
        Me.btnFrmSimpan.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btnFrmSimpan.Size = New System.Drawing.Size(100, 50)
        Me.btnFrmSimpan.TabIndex = 14
        Me.btnFrmSimpan.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFrmSimpan.UseVisualStyleBackColor = False
        '
        'RecordEditForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(897, 476)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanelH)
        Me.Name = StringTable.GetString297()
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.PanelH.ResumeLayout(False)
        Me.GroupBoxDetails.ResumeLayout(False)
        Me.GroupBoxDetails.PerformLayout()
        Me.GroupBoxLocation.ResumeLayout(False)
        Me.GroupBoxLocation.PerformLayout()
        Me.gboImage.ResumeLayout(False)
        CType(Me.pcbBackground, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub

    Private btnUploadImage As System.Windows.Forms.Button
    Private Button1 As System.Windows.Forms.Button
    Private PanelH As System.Windows.Forms.Panel
    Private Label8 As System.Windows.Forms.Label
    Friend _comboBoxCategory As System.Windows.Forms.ComboBox
    Friend _comboBoxCompany As System.Windows.Forms.ComboBox
    Friend _comboBoxBranch As System.Windows.Forms.ComboBox
    Private btnFrmBatal As System.Windows.Forms.Button
    Private btnUpdateformact As System.Windows.Forms.Button
    Private btnFrmSimpan As System.Windows.Forms.Button
    Private Label2 As System.Windows.Forms.Label
    Private Label9 As System.Windows.Forms.Label
    Private Label17 As System.Windows.Forms.Label
    Private Label28 As System.Windows.Forms.Label
    Friend _comboBoxRegion As System.Windows.Forms.ComboBox
    Private Label7 As System.Windows.Forms.Label
    Friend _comboBoxCity As System.Windows.Forms.ComboBox
    Private Label4 As System.Windows.Forms.Label
    Friend _comboBoxGrade As System.Windows.Forms.ComboBox
    Private Label3 As System.Windows.Forms.Label
    Friend _comboBoxLevel As System.Windows.Forms.ComboBox
    Private Label6 As System.Windows.Forms.Label
    Friend _comboBoxAddress As System.Windows.Forms.ComboBox
    Private Label25 As System.Windows.Forms.Label
    Friend _comboBoxZone As System.Windows.Forms.ComboBox
    Private pcbBackground As System.Windows.Forms.PictureBox
    Private Label10 As System.Windows.Forms.Label
    Friend _comboBoxTitle As System.Windows.Forms.ComboBox
    Private Label5 As System.Windows.Forms.Label
    Friend _comboBoxDate As System.Windows.Forms.ComboBox
    Private gboImage As System.Windows.Forms.GroupBox
    Private GroupBoxLocation As System.Windows.Forms.GroupBox
    Private GroupBoxDetails As System.Windows.Forms.GroupBox
    Friend _comboBoxContact As System.Windows.Forms.ComboBox
    Private PictureBox1 As System.Windows.Forms.PictureBox
End Class
End Namespace
