Namespace veldevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmWitness
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Private LblWitness As Label
    Private LblBP As Label
    Private LblName As Label
    Friend _cmbName As ComboBox
    Friend _cmbCnic As ComboBox
    Friend _cmbMobile As ComboBox
    Private PnlWitnessData As Panel
    Private LblWFatherName As Label
    Private LblWAddress As Label
    Private LblWType As Label
    Friend _cmbAddress As ComboBox
    Friend _cmbRegion As ComboBox
    Friend _cmbCity As ComboBox
    Private BtnCancel As Button
    Private CmdMinimize As Button
    Private BtnEdit As Button
    Private GrpWLocation As GroupBox
    Private GrpWPerson As GroupBox
    Private LblType As Label
    Friend _cmbFather As ComboBox
    Private BtnContinue As Button

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.LblWitness = New System.Windows.Forms.Label()
        Me.LblBP = New System.Windows.Forms.Label()
        Me.LblName = New System.Windows.Forms.Label()
        Me._cmbName = New System.Windows.Forms.ComboBox()
        Me._cmbCnic = New System.Windows.Forms.ComboBox()
        Me._cmbMobile = New System.Windows.Forms.ComboBox()
        Me.PnlWitnessData = New System.Windows.Forms.Panel()
        Me.GrpWPerson = New System.Windows.Forms.GroupBox()
        Me._cmbAddress = New System.Windows.Forms.ComboBox()
        Me._cmbCity = New System.Windows.Forms.ComboBox()
        Me._cmbRegion = New System.Windows.Forms.ComboBox()
        Me.LblWType = New System.Windows.Forms.Label()
        Me.LblWFatherName = New System.Windows.Forms.Label()
        Me.LblWAddress = New System.Windows.Forms.Label()
        Me.GrpWLocation = New System.Windows.Forms.GroupBox()
        Me._cmbFather = New System.Windows.Forms.ComboBox()
        Me.LblType = New System.Windows.Forms.Label()
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.CmdMinimize = New System.Windows.Forms.Button()
        Me.BtnEdit = New System.Windows.Forms.Button()
        Me.BtnContinue = New System.Windows.Forms.Button()
        Me.PnlWitnessData.SuspendLayout()
        Me.GrpWPerson.SuspendLayout()
        Me.GrpWLocation.SuspendLayout()
        Me.SuspendLayout()
        '
        'LblWitness
        '
        Me.LblWitness.AutoSize = True
        Me.LblWitness.Font = New System.Drawing.Font(App.Strings.StringTable.GetString0(), 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.LblWitness.Location = New System.Drawing.Point(200, 102)
        Me.LblWitness.Name = App.Strings.StringTable.GetString154()
        Me.LblWitness.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LblWitness.Size = New System.Drawing.Size(79, 35)
        Me.LblWitness.TabIndex = 33
        Me.LblWitness.Text = App.Strings.StringTable.GetString155()
        Me.LblWitness.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblBP
        '
        Me.LblBP.AutoSize = True
        Me.LblBP.Font = New System.Drawing.Font(App.Strings.StringTable.GetString0(), 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.LblBP.Location = New System.Drawing.Point(489, 101)
        Me.LblBP.Name = App.Strings.StringTable.GetString150()
        Me.LblBP.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LblBP.Size = New System.Drawing.Size(74, 35)
        Me.LblBP.TabIndex = 32
        Me.LblBP.Text = App.Strings.StringTable.GetString286()
        Me.LblBP.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblName
        '
        Me.LblName.AutoSize = True
        Me.LblName.Font = New System.Drawing.Font(App.Strings.StringTable.GetString0(), 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.LblName.Location = New System.Drawing.Point(528, 45)
        Me.LblName.Name = App.Strings.StringTable.GetString126()
        Me.LblName.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LblName.Size = New System.Drawing.Size(37, 35)
        Me.LblName.TabIndex = 31
        Me.LblName.Text = App.Strings.StringTable.GetCachedString2273()
        Me.LblName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_cmbName
        '
        Me._cmbName.AllowDrop = True
        Me._cmbName.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me._cmbName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me._cmbName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me._cmbName.BackColor = System.Drawing.Color.LightGray
        Me._cmbName.DropDownHeight = 150
        Me._cmbName.DropDownWidth = 80
        Me._cmbName.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._cmbName.Font = New System.Drawing.Font(App.Strings.StringTable.GetString0(), 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me._cmbName.FormattingEnabled = True
        Me._cmbName.IntegralHeight = False
        Me._cmbName.Location = New System.Drawing.Point(198, 39)
        Me._cmbName.Margin = New System.Windows.Forms.Padding(3, 3, 5, 3)
        Me._cmbName.MaxDropDownItems = 15
        Me._cmbName.Name = App.Strings.StringTable.GetCachedString3327()
        Me._cmbName.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me._cmbName.Size = New System.Drawing.Size(329, 43)
        Me._cmbName.Sorted = True
        Me._cmbName.TabIndex = 1
        '
        '_cmbCnic
        '
        Me._cmbCnic.AllowDrop = True
        Me._cmbCnic.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me._cmbCnic.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me._cmbCnic.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me._cmbCnic.BackColor = System.Drawing.Color.LightGray
        Me._cmbCnic.DropDownHeight = 150
        Me._cmbCnic.DropDownWidth = 80
        Me._cmbCnic.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._cmbCnic.Font = New System.Drawing.Font(App.Strings.StringTable.GetString0(), 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me._cmbCnic.FormattingEnabled = True
        Me._cmbCnic.IntegralHeight = False
        Me._cmbCnic.Location = New System.Drawing.Point(280, 95)
        Me._cmbCnic.Margin = New System.Windows.Forms.Padding(3, 3, 5, 3)
        Me._cmbCnic.MaxDropDownItems = 12
        Me._cmbCnic.Name = App.Strings.StringTable.GetCachedString3328()
        Me._cmbCnic.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me._cmbCnic.Size = New System.Drawing.Size(206, 43)
        Me._cmbCnic.Sorted = True
        Me._cmbCnic.TabIndex = 3
        Me._cmbCnic.Text = App.Strings.StringTable.GetString96()
        '
        '_cmbMobile
        '
        Me._cmbMobile.AllowDrop = True
        Me._cmbMobile.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me._cmbMobile.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me._cmbMobile.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me._cmbMobile.BackColor = System.Drawing.Color.LightGray
        Me._cmbMobile.DropDownHeight = 150
        Me._cmbMobile.DropDownWidth = 80
        Me._cmbMobile.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._cmbMobile.Font = New System.Drawing.Font(App.Strings.StringTable.GetString0(), 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me._cmbMobile.FormattingEnabled = True
        Me._cmbMobile.IntegralHeight = False
        Me._cmbMobile.Location = New System.Drawing.Point(17, 95)
        Me._cmbMobile.Margin = New System.Windows.Forms.Padding(3, 3, 5, 3)
        Me._cmbMobile.MaxDropDownItems = 12
        Me._cmbMobile.Name = App.Strings.StringTable.GetCachedString3329()
        Me._cmbMobile.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me._cmbMobile.Size = New System.Drawing.Size(181, 43)
        Me._cmbMobile.Sorted = True
        Me._cmbMobile.TabIndex = 4
        Me._cmbMobile.Text = App.Strings.StringTable.GetString96()
        '
        'PnlWitnessData
        '
        Me.PnlWitnessData.BackColor = System.Drawing.Color.Gray
        Me.PnlWitnessData.Controls.Add(Me.BtnContinue)
        Me.PnlWitnessData.Controls.Add(Me.GrpWPerson)
        Me.PnlWitnessData.Controls.Add(Me.GrpWLocation)
        Me.PnlWitnessData.Controls.Add(Me.BtnCancel)
        Me.PnlWitnessData.Controls.Add(Me.CmdMinimize)
        Me.PnlWitnessData.Controls.Add(Me.BtnEdit)
        Me.PnlWitnessData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlWitnessData.Font = New System.Drawing.Font(App.Strings.StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.PnlWitnessData.Location = New System.Drawing.Point(0, 0)
        Me.PnlWitnessData.Name = App.Strings.StringTable.GetString117()
        Me.PnlWitnessData.Size = New System.Drawing.Size(607, 410)
        Me.PnlWitnessData.TabIndex = 3
        AddHandler Me.PnlWitnessData.Paint, AddressOf Me.PnlWitnessData_Paint
        '
        'GrpWPerson
        '
        Me.GrpWPerson.Controls.Add(Me._cmbAddress)
        Me.GrpWPerson.Controls.Add(Me._cmbCity)
        Me.GrpWPerson.Controls.Add(Me._cmbRegion)
        Me.GrpWPerson.Controls.Add(Me.LblWType)
        Me.GrpWPerson.Controls.Add(Me.LblWFatherName)
        Me.GrpWPerson.Controls.Add(Me.LblWAddress)
        Me.GrpWPerson.Font = New System.Drawing.Font(App.Strings.StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.GrpWPerson.Location = New System.Drawing.Point(14, 165)
        Me.GrpWPerson.Name = App.Strings.StringTable.GetString161()
        Me.GrpWPerson.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.GrpWPerson.Size = New System.Drawing.Size(575, 149)
        Me.GrpWPerson.TabIndex = 41
        Me.GrpWPerson.TabStop = False
        Me.GrpWPerson.Text = App.Strings.StringTable.GetCachedString3330()
        '
        '_cmbAddress
        '
        Me._cmbAddress.AllowDrop = True
        Me._cmbAddress.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me._cmbAddress.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me._cmbAddress.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me._cmbAddress.BackColor = System.Drawing.Color.LightGray
        Me._cmbAddress.DropDownHeight = 150
        Me._cmbAddress.DropDownWidth = 80
        Me._cmbAddress.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._cmbAddress.Font = New System.Drawing.Font(App.Strings.StringTable.GetString0(), 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me._cmbAddress.FormattingEnabled = True
        Me._cmbAddress.IntegralHeight = False
        Me._cmbAddress.Location = New System.Drawing.Point(17, 37)
        Me._cmbAddress.Margin = New System.Windows.Forms.Padding(3, 3, 5, 3)
        Me._cmbAddress.MaxDropDownItems = 15
        Me._cmbAddress.Name = App.Strings.StringTable.GetCachedString3331()
        Me._cmbAddress.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me._cmbAddress.Size = New System.Drawing.Size(469, 43)
        Me._cmbAddress.Sorted = True
        Me._cmbAddress.TabIndex = 5
        '
        '_cmbCity
        '
        Me._cmbCity.AllowDrop = True
        Me._cmbCity.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me._cmbCity.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me._cmbCity.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me._cmbCity.BackColor = System.Drawing.Color.LightGray
        Me._cmbCity.DropDownHeight = 150
        Me._cmbCity.DropDownWidth = 80
        Me._cmbCity.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._cmbCity.Font = New System.Drawing.Font(App.Strings.StringTable.GetString0(), 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me._cmbCity.FormattingEnabled = True
        Me._cmbCity.IntegralHeight = False
        Me._cmbCity.Location = New System.Drawing.Point(17, 91)
        Me._cmbCity.Margin = New System.Windows.Forms.Padding(3, 3, 5, 3)
        Me._cmbCity.MaxDropDownItems = 12
        Me._cmbCity.Name = App.Strings.StringTable.GetCachedString3332()
        Me._cmbCity.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me._cmbCity.Size = New System.Drawing.Size(181, 43)
        Me._cmbCity.Sorted = True
        Me._cmbCity.TabIndex = 7
        '
        '_cmbRegion
        '
        Me._cmbRegion.AllowDrop = True
        Me._cmbRegion.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me._cmbRegion.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me._cmbRegion.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me._cmbRegion.BackColor = System.Drawing.Color.LightGray
        Me._cmbRegion.DropDownHeight = 150
        Me._cmbRegion.DropDownWidth = 80
        Me._cmbRegion.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._cmbRegion.Font = New System.Drawing.Font(App.Strings.StringTable.GetString0(), 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me._cmbRegion.FormattingEnabled = True
        Me._cmbRegion.IntegralHeight = False
        Me._cmbRegion.Location = New System.Drawing.Point(280, 91)
        Me._cmbRegion.Margin = New System.Windows.Forms.Padding(3, 3, 5, 3)
        Me._cmbRegion.MaxDropDownItems = 12
        Me._cmbRegion.Name = App.Strings.StringTable.GetCachedString3333()
        Me._cmbRegion.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me._cmbRegion.Size = New System.Drawing.Size(205, 43)
        Me._cmbRegion.Sorted = True
        Me._cmbRegion.TabIndex = 6
        '
        'LblWType
        '
        Me.LblWType.AutoSize = True
        Me.LblWType.Font = New System.Drawing.Font(App.Strings.StringTable.GetString0(), 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.LblWType.Location = New System.Drawing.Point(490, 40)
        Me.LblWType.Name = App.Strings.StringTable.GetCachedString3334()
        Me.LblWType.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LblWType.Size = New System.Drawing.Size(37, 35)
        Me.LblWType.TabIndex = 37
        Me.LblWType.Text = App.Strings.StringTable.GetCachedString2273()
        Me.LblWType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblWFatherName
        '
        Me.LblWFatherName.AutoSize = True
        Me.LblWFatherName.Font = New System.Drawing.Font(App.Strings.StringTable.GetString0(), 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.LblWFatherName.Location = New System.Drawing.Point(198, 96)
        Me.LblWFatherName.Name = App.Strings.StringTable.GetCachedString3335()
        Me.LblWFatherName.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LblWFatherName.Size = New System.Drawing.Size(79, 35)
        Me.LblWFatherName.TabIndex = 39
        Me.LblWFatherName.Text = App.Strings.StringTable.GetString155()
        Me.LblWFatherName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblWAddress
        '
        Me.LblWAddress.AutoSize = True
        Me.LblWAddress.Font = New System.Drawing.Font(App.Strings.StringTable.GetString0(), 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.LblWAddress.Location = New System.Drawing.Point(493, 95)
        Me.LblWAddress.Name = App.Strings.StringTable.GetCachedString3336()
        Me.LblWAddress.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LblWAddress.Size = New System.Drawing.Size(74, 35)
        Me.LblWAddress.TabIndex = 38
        Me.LblWAddress.Text = App.Strings.StringTable.GetString286()
        Me.LblWAddress.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GrpWLocation
        '
        Me.GrpWLocation.Controls.Add(Me._cmbFather)
        Me.GrpWLocation.Controls.Add(Me.LblType)
        Me.GrpWLocation.Controls.Add(Me._cmbName)
        Me.GrpWLocation.Controls.Add(Me._cmbMobile)
        Me.GrpWLocation.Controls.Add(Me._cmbCnic)
        Me.GrpWLocation.Controls.Add(Me.LblName)
        Me.GrpWLocation.Controls.Add(Me.LblBP)
        Me.GrpWLocation.Controls.Add(Me.LblWitness)
        Me.GrpWLocation.Font = New System.Drawing.Font(App.Strings.StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.GrpWLocation.Location = New System.Drawing.Point(14, 6)
        Me.GrpWLocation.Name = App.Strings.StringTable.GetString243()
        Me.GrpWLocation.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.GrpWLocation.Size = New System.Drawing.Size(575, 154)
        Me.GrpWLocation.TabIndex = 40
        Me.GrpWLocation.TabStop = False
        Me.GrpWLocation.Text = App.Strings.StringTable.GetCachedString3337()
        '
        '_cmbFather
        '
        Me._cmbFather.AllowDrop = True
        Me._cmbFather.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me._cmbFather.AutoCompleteCustomSource.AddRange(New String() {App.Strings.StringTable.GetCachedString3338(), App.Strings.StringTable.GetCachedString3339(), App.Strings.StringTable.GetCachedString3340(), App.Strings.StringTable.GetCachedString3341()})
        Me._cmbFather.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me._cmbFather.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me._cmbFather.BackColor = System.Drawing.Color.LightGray
        Me._cmbFather.DropDownHeight = 300
        Me._cmbFather.DropDownWidth = 80
        Me._cmbFather.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._cmbFather.Font = New System.Drawing.Font(App.Strings.StringTable.GetString0(), 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me._cmbFather.FormattingEnabled = True
        Me._cmbFather.IntegralHeight = False
        Me._cmbFather.Items.AddRange(New Object() {App.Strings.StringTable.GetCachedString3338(), App.Strings.StringTable.GetCachedString3339(), App.Strings.StringTable.GetCachedString3341(), App.Strings.StringTable.GetCachedString3340()})
        Me._cmbFather.Location = New System.Drawing.Point(17, 40)
        Me._cmbFather.Margin = New System.Windows.Forms.Padding(3, 3, 5, 3)
        Me._cmbFather.MaxDropDownItems = 15
        Me._cmbFather.Name = App.Strings.StringTable.GetCachedString3342()
        Me._cmbFather.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me._cmbFather.Size = New System.Drawing.Size(98, 42)
        Me._cmbFather.Sorted = True
        Me._cmbFather.TabIndex = 2
        '
        'LblType
        '
        Me.LblType.AutoSize = True
        Me.LblType.Font = New System.Drawing.Font(App.Strings.StringTable.GetString0(), 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.LblType.Location = New System.Drawing.Point(122, 43)
        Me.LblType.Name = App.Strings.StringTable.GetCachedString2318()
        Me.LblType.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LblType.Size = New System.Drawing.Size(73, 35)
        Me.LblType.TabIndex = 43
        Me.LblType.Text = App.Strings.StringTable.GetCachedString3343()
        Me.LblType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        AddHandler Me.LblType.Click, AddressOf Me.LblType_Click
        '
        'BtnCancel
        '
        Me.BtnCancel.BackColor = System.Drawing.Color.Gray
        Me.BtnCancel.FlatAppearance.BorderSize = 0
        Me.BtnCancel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.CornflowerBlue
        Me.BtnCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnCancel.Font = New System.Drawing.Font(App.Strings.StringTable.GetString0(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.BtnCancel.Location = New System.Drawing.Point(111, 336)
        Me.BtnCancel.Name = App.Strings.StringTable.GetString247()
        Me.BtnCancel.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.BtnCancel.Size = New System.Drawing.Size(100, 50)
        Me.BtnCancel.TabIndex = 10
        Me.BtnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnCancel.UseVisualStyleBackColor = False
        '
        'CmdMinimize
        '
        Me.CmdMinimize.BackColor = System.Drawing.Color.Gray
        Me.CmdMinimize.FlatAppearance.BorderSize = 0
        Me.CmdMinimize.FlatAppearance.MouseOverBackColor = System.Drawing.Color.CornflowerBlue
        Me.CmdMinimize.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdMinimize.Font = New System.Drawing.Font(App.Strings.StringTable.GetString0(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.CmdMinimize.Location = New System.Drawing.Point(261, 336)
        Me.CmdMinimize.Name = App.Strings.StringTable.GetString248()
        Me.CmdMinimize.Size = New System.Drawing.Size(100, 50)
        Me.CmdMinimize.TabIndex = 11
        Me.CmdMinimize.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CmdMinimize.UseVisualStyleBackColor = False
        '
        'BtnEdit
        '
        Me.BtnEdit.BackColor = System.Drawing.Color.Gray
        Me.BtnEdit.FlatAppearance.BorderSize = 0
        Me.BtnEdit.FlatAppearance.MouseOverBackColor = System.Drawing.Color.CornflowerBlue
        Me.BtnEdit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnEdit.Font = New System.Drawing.Font(App.Strings.StringTable.GetString0(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.BtnEdit.Location = New System.Drawing.Point(266, 336)
        Me.BtnEdit.Name = App.Strings.StringTable.GetString249()
        Me.BtnEdit.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.BtnEdit.Size = New System.Drawing.Size(100, 50)
        Me.BtnEdit.TabIndex = 9
        Me.BtnEdit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnEdit.UseVisualStyleBackColor = False
        '
        'BtnContinue
        '
        Me.BtnContinue.BackColor = System.Drawing.Color.Gray
        Me.BtnContinue.FlatAppearance.BorderSize = 0
        Me.BtnContinue.FlatAppearance.MouseOverBackColor = System.Drawing.Color.CornflowerBlue
        Me.BtnContinue.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnContinue.Font = New System.Drawing.Font(App.Strings.StringTable.GetString0(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.BtnContinue.Location = New System.Drawing.Point(409, 336)
        Me.BtnContinue.Name = App.Strings.StringTable.GetCachedString3344()
        Me.BtnContinue.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.BtnContinue.Size = New System.Drawing.Size(100, 50)
        Me.BtnContinue.TabIndex = 42
        Me.BtnContinue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnContinue.UseVisualStyleBackColor = False
        '
        'FrmWitness
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(607, 410)
        Me.ControlBox = False
        Me.Controls.Add(Me.PnlWitnessData)
        Me.Name = App.Strings.StringTable.GetCachedString3345()
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.PnlWitnessData.ResumeLayout(False)
        Me.GrpWPerson.ResumeLayout(False)
        Me.GrpWPerson.PerformLayout()
        Me.GrpWLocation.ResumeLayout(False)
        Me.GrpWLocation.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
