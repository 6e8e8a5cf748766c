Imports System.Drawing.Printing
Imports App.Strings

Namespace FirEditing
Partial Class FirEditForm2
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Required designer variable.
	''' </summary>
	Private components As System.ComponentModel.IContainer

	''' <summary>
	''' Clean up any resources being used.
	''' </summary>
	''' <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing AndAlso (Not components Is Nothing) Then
			components.Dispose()
		End If
		MyBase.Dispose(disposing)
	End Sub

	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FirEditForm2))
		Me.btnNext = New System.Windows.Forms.Button()
		Me.btnSave = New System.Windows.Forms.Button()
		Me.Txt_CHARGE_SECTIon = New System.Windows.Forms.RichTextBox()
		Me.txt_TRUTH = New System.Windows.Forms.RichTextBox()
		Me.btnPrint = New System.Windows.Forms.Button()
		Me.btnUPdate = New System.Windows.Forms.Button()
		Me.txt_ACCUSED_NAME = New System.Windows.Forms.RichTextBox()
		Me.txt_OFFENCE = New System.Windows.Forms.TextBox()
		Me.txt_FIRDATE = New System.Windows.Forms.TextBox()
		Me.Lbl_ACCUSED = New System.Windows.Forms.Label()
		Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
		Me.txt_DISTRICT = New System.Windows.Forms.TextBox()
		Me.Lbl_CHARGED_SECTION = New System.Windows.Forms.Label()
		Me.Lbl_CRIMERAPORT_NO = New System.Windows.Forms.Label()
		Me.txt_PS = New System.Windows.Forms.TextBox()
		Me.txt_FIRNO = New System.Windows.Forms.TextBox()
		Me.Lbl_FIRDATE = New System.Windows.Forms.Label()
		Me.Lbl_PoliceStation = New System.Windows.Forms.Label()
		Me.lbl_DISTRICT = New System.Windows.Forms.Label()
		Me.pnl_Report = New System.Windows.Forms.Panel()
		Me.pnl_ACCUSED_FATHER = New System.Windows.Forms.Panel()
		Me.Txt_IO_MOBILE = New System.Windows.Forms.TextBox()
		Me.IO_NAME = New System.Windows.Forms.TextBox()
		Me.Txt_PS_Address = New System.Windows.Forms.TextBox()
		Me.PS_ADDRESS = New System.Windows.Forms.Label()
		Me.Txt_INCIDENT_Extra = New System.Windows.Forms.RichTextBox()
		Me.MOBILE_NO = New System.Windows.Forms.Label()
		Me.ACUSD_MOBILE = New System.Windows.Forms.TextBox()
		Me.Txt_CHARGE_SECTIon_Extra = New System.Windows.Forms.RichTextBox()
		Me.pnl_InnerDataGrid = New System.Windows.Forms.TableLayoutPanel()
		Me.lbl_accused_detail_Extra = New System.Windows.Forms.Label()
		Me.POLICE_STN = New System.Windows.Forms.Label()
		Me.TxtIo = New System.Windows.Forms.Label()
		Me.txt_IDATE = New System.Windows.Forms.TextBox()
		Me.txt_INCIDENT = New System.Windows.Forms.RichTextBox()
		Me.txt_MUDAI = New System.Windows.Forms.TextBox()
		Me.Lbl_IoMobile = New System.Windows.Forms.Label()
		Me.Txt_ACCUSED_NAME_Extra = New System.Windows.Forms.RichTextBox()
		Me.Lbl_Description = New System.Windows.Forms.Label()
		Me.cmb_PaperSize = New System.Windows.Forms.ComboBox()
		Me.btnPrintPreview = New System.Windows.Forms.Button()
		Me._printDocument = New System.Drawing.Printing.PrintDocument()
		Me._printPreviewDialog = New System.Windows.Forms.PrintPreviewDialog()
		Me.pnl_Report.SuspendLayout()
		Me.pnl_ACCUSED_FATHER.SuspendLayout()
		Me.pnl_InnerDataGrid.SuspendLayout()
		Me.SuspendLayout()
		'
		'btnNext
		'
		Me.btnNext.Anchor = System.Windows.Forms.AnchorStyles.Top
		Me.btnNext.BackColor = System.Drawing.Color.Gray
		Me.btnNext.FlatAppearance.BorderColor = System.Drawing.Color.White
		Me.btnNext.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.btnNext.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.btnNext.Font = New System.Drawing.Font(StringTable.GetString0(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
		Me.btnNext.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.btnNext.Location = New System.Drawing.Point(660, 296)
		Me.btnNext.Name = StringTable.GetString247()
		Me.btnNext.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.btnNext.Size = New System.Drawing.Size(111, 50)
		Me.btnNext.TabIndex = 41
		Me.btnNext.Text = StringTable.CachedString1187()
		Me.btnNext.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btnNext.UseVisualStyleBackColor = False
		'
		'btnSave
		'
		Me.btnSave.Anchor = System.Windows.Forms.AnchorStyles.Top
		Me.btnSave.BackColor = System.Drawing.Color.Gray
		Me.btnSave.FlatAppearance.BorderColor = System.Drawing.Color.White
		Me.btnSave.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.btnSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.btnSave.Font = New System.Drawing.Font(StringTable.GetString0(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
		Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.btnSave.Location = New System.Drawing.Point(660, 160)
		Me.btnSave.Name = StringTable.GetString249()
		Me.btnSave.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.btnSave.Size = New System.Drawing.Size(111, 50)
		Me.btnSave.TabIndex = 44
		Me.btnSave.Text = StringTable.CachedString1189()
		Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btnSave.UseVisualStyleBackColor = False
		'
		'Txt_CHARGE_SECTIon
		'
		Me.Txt_CHARGE_SECTIon.BackColor = System.Drawing.Color.LightGray
		Me.Txt_CHARGE_SECTIon.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.Txt_CHARGE_SECTIon.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
		Me.Txt_CHARGE_SECTIon.Location = New System.Drawing.Point(108, 366)
		Me.Txt_CHARGE_SECTIon.Name = StringTable.GetString90()
		Me.Txt_CHARGE_SECTIon.ReadOnly = True
		Me.Txt_CHARGE_SECTIon.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
		Me.Txt_CHARGE_SECTIon.Size = New System.Drawing.Size(116, 29)
		Me.Txt_CHARGE_SECTIon.TabIndex = 39
		Me.Txt_CHARGE_SECTIon.Text = StringTable.GetString246()
		'
		'txt_TRUTH
		'
		Me.txt_TRUTH.BackColor = System.Drawing.Color.LightGray
		Me.txt_TRUTH.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txt_TRUTH.EnableAutoDragDrop = True
		Me.txt_TRUTH.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
		Me.txt_TRUTH.Location = New System.Drawing.Point(502, 50)
		Me.txt_TRUTH.Name = StringTable.GetCachedString2380()
		Me.txt_TRUTH.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.txt_TRUTH.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
		Me.txt_TRUTH.Size = New System.Drawing.Size(78, 47)
		Me.txt_TRUTH.TabIndex = 16
		Me.txt_TRUTH.Text = StringTable.GetString246()
		Me.txt_TRUTH.Visible = False
		'
		'btnPrint
		'
		Me.btnPrint.Anchor = System.Windows.Forms.AnchorStyles.Top
		Me.btnPrint.BackColor = System.Drawing.Color.Gray
		Me.btnPrint.FlatAppearance.BorderColor = System.Drawing.Color.White
		Me.btnPrint.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.btnPrint.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.btnPrint.Font = New System.Drawing.Font(StringTable.GetString0(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
		Me.btnPrint.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.btnPrint.Location = New System.Drawing.Point(660, 230)
		Me.btnPrint.Name = StringTable.GetCachedString2381()
		Me.btnPrint.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.btnPrint.Size = New System.Drawing.Size(111, 50)
		Me.btnPrint.TabIndex = 43
		Me.btnPrint.Text = StringTable.GetString771()
		Me.btnPrint.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btnPrint.UseVisualStyleBackColor = False
		'
		'btnUPdate
		'
		Me.btnUPdate.Anchor = System.Windows.Forms.AnchorStyles.Top
		Me.btnUPdate.BackColor = System.Drawing.Color.Gray
		Me.btnUPdate.FlatAppearance.BorderColor = System.Drawing.Color.White
		Me.btnUPdate.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.btnUPdate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.btnUPdate.Font = New System.Drawing.Font(StringTable.GetString0(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
		Me.btnUPdate.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.btnUPdate.Location = New System.Drawing.Point(660, 159)
		Me.btnUPdate.Name = StringTable.GetString248()
		Me.btnUPdate.Size = New System.Drawing.Size(111, 50)
		Me.btnUPdate.TabIndex = 42
		Me.btnUPdate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.btnUPdate.UseVisualStyleBackColor = False
		'
		'txt_ACCUSED_NAME
		'
		Me.txt_ACCUSED_NAME.BackColor = System.Drawing.Color.LightGray
		Me.txt_ACCUSED_NAME.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.txt_ACCUSED_NAME.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
		Me.txt_ACCUSED_NAME.Location = New System.Drawing.Point(224, 366)
		Me.txt_ACCUSED_NAME.Margin = New System.Windows.Forms.Padding(3, 10, 3, 10)
		Me.txt_ACCUSED_NAME.Name = StringTable.GetString89()
		Me.txt_ACCUSED_NAME.ReadOnly = True
		Me.txt_ACCUSED_NAME.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
		Me.txt_ACCUSED_NAME.Size = New System.Drawing.Size(348, 29)
		Me.txt_ACCUSED_NAME.TabIndex = 37
		Me.txt_ACCUSED_NAME.Text = StringTable.GetString246()
		'
		'txt_OFFENCE
		'
		Me.txt_OFFENCE.BackColor = System.Drawing.Color.LightGray
		Me.txt_OFFENCE.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.txt_OFFENCE.Font = New System.Drawing.Font(StringTable.GetString0(), 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
		Me.txt_OFFENCE.Location = New System.Drawing.Point(243, 42)
		Me.txt_OFFENCE.Multiline = True
		Me.txt_OFFENCE.Name = StringTable.CachedString1168()
		Me.txt_OFFENCE.Size = New System.Drawing.Size(93, 174)
		Me.txt_OFFENCE.TabIndex = 31
		Me.txt_OFFENCE.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txt_FIRDATE
		'
		Me.txt_FIRDATE.BackColor = System.Drawing.Color.LightGray
		Me.txt_FIRDATE.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.txt_FIRDATE.Font = New System.Drawing.Font(StringTable.GetString0(), 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
		Me.txt_FIRDATE.Location = New System.Drawing.Point(430, 42)
		Me.txt_FIRDATE.Multiline = True
		Me.txt_FIRDATE.Name = StringTable.CachedString1169()
		Me.txt_FIRDATE.ReadOnly = True
		Me.txt_FIRDATE.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.txt_FIRDATE.Size = New System.Drawing.Size(75, 174)
		Me.txt_FIRDATE.TabIndex = 30
		Me.txt_FIRDATE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'Lbl_ACCUSED
		'
		Me.Lbl_ACCUSED.AutoSize = True
		Me.Lbl_ACCUSED.BackColor = System.Drawing.Color.LightGray
		Me.Lbl_ACCUSED.Font = New System.Drawing.Font(StringTable.GetString0(), 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
		Me.Lbl_ACCUSED.Location = New System.Drawing.Point(572, 364)
		Me.Lbl_ACCUSED.Name = StringTable.GetString1388()
		Me.Lbl_ACCUSED.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.Lbl_ACCUSED.Size = New System.Drawing.Size(31, 28)
		Me.Lbl_ACCUSED.TabIndex = 24
		Me.Lbl_ACCUSED.Text = StringTable.GetCachedString2254()
		Me.Lbl_ACCUSED.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'ContextMenuStrip1
		'
		Me.ContextMenuStrip1.Name = StringTable.CachedString1166()
		Me.ContextMenuStrip1.Size = New System.Drawing.Size(61, 4)
		'
		'txt_DISTRICT
		'
		Me.txt_DISTRICT.BackColor = System.Drawing.Color.LightGray
		Me.txt_DISTRICT.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.txt_DISTRICT.ContextMenuStrip = Me.ContextMenuStrip1
		Me.txt_DISTRICT.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
		Me.txt_DISTRICT.Location = New System.Drawing.Point(7, 11)
		Me.txt_DISTRICT.Name = StringTable.CachedString1165()
		Me.txt_DISTRICT.ReadOnly = True
		Me.txt_DISTRICT.Size = New System.Drawing.Size(85, 33)
		Me.txt_DISTRICT.TabIndex = 35
		'
		'Lbl_CHARGED_SECTION
		'
		Me.Lbl_CHARGED_SECTION.Anchor = System.Windows.Forms.AnchorStyles.Top
		Me.Lbl_CHARGED_SECTION.Font = New System.Drawing.Font(StringTable.GetString0(), 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
		Me.Lbl_CHARGED_SECTION.Location = New System.Drawing.Point(257, 1)
		Me.Lbl_CHARGED_SECTION.Name = StringTable.GetCachedString2382()
		Me.Lbl_CHARGED_SECTION.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.Lbl_CHARGED_SECTION.Size = New System.Drawing.Size(65, 36)
		Me.Lbl_CHARGED_SECTION.TabIndex = 20
		Me.Lbl_CHARGED_SECTION.Text = StringTable.CachedString1175()
		Me.Lbl_CHARGED_SECTION.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Lbl_CRIMERAPORT_NO
		'
		Me.Lbl_CRIMERAPORT_NO.Font = New System.Drawing.Font(StringTable.GetString0(), 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
		Me.Lbl_CRIMERAPORT_NO.Location = New System.Drawing.Point(433, 1)
		Me.Lbl_CRIMERAPORT_NO.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
		Me.Lbl_CRIMERAPORT_NO.Name = StringTable.GetString1565()
		Me.Lbl_CRIMERAPORT_NO.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.Lbl_CRIMERAPORT_NO.Size = New System.Drawing.Size(73, 36)
		Me.Lbl_CRIMERAPORT_NO.TabIndex = 10
		Me.Lbl_CRIMERAPORT_NO.Text = StringTable.GetCachedString2383()
		Me.Lbl_CRIMERAPORT_NO.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'txt_PS
		'
		Me.txt_PS.BackColor = System.Drawing.Color.LightGray
		Me.txt_PS.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.txt_PS.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
		Me.txt_PS.Location = New System.Drawing.Point(407, 11)
		Me.txt_PS.Name = StringTable.CachedString1179()
		Me.txt_PS.ReadOnly = True
		Me.txt_PS.Size = New System.Drawing.Size(98, 33)
		Me.txt_PS.TabIndex = 5
		'
		'txt_FIRNO
		'
		Me.txt_FIRNO.BackColor = System.Drawing.Color.LightGray
		Me.txt_FIRNO.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.txt_FIRNO.Font = New System.Drawing.Font(StringTable.GetString0(), 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
		Me.txt_FIRNO.Location = New System.Drawing.Point(512, 42)
		Me.txt_FIRNO.Multiline = True
		Me.txt_FIRNO.Name = StringTable.GetString712()
		Me.txt_FIRNO.ReadOnly = True
		Me.txt_FIRNO.Size = New System.Drawing.Size(73, 174)
		Me.txt_FIRNO.TabIndex = 4
		Me.txt_FIRNO.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'Lbl_FIRDATE
		'
		Me.Lbl_FIRDATE.Anchor = System.Windows.Forms.AnchorStyles.Top
		Me.Lbl_FIRDATE.Font = New System.Drawing.Font(StringTable.GetString0(), 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
		Me.Lbl_FIRDATE.Location = New System.Drawing.Point(515, 1)
		Me.Lbl_FIRDATE.Name = StringTable.GetCachedString2384()
		Me.Lbl_FIRDATE.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.Lbl_FIRDATE.Size = New System.Drawing.Size(67, 36)
		Me.Lbl_FIRDATE.TabIndex = 2
		Me.Lbl_FIRDATE.Text = StringTable.GetString1411()
		Me.Lbl_FIRDATE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Lbl_PoliceStation
		'
		Me.Lbl_PoliceStation.AutoSize = True
		Me.Lbl_PoliceStation.BackColor = System.Drawing.Color.LightGray
		Me.Lbl_PoliceStation.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
		Me.Lbl_PoliceStation.Location = New System.Drawing.Point(508, 11)
		Me.Lbl_PoliceStation.Name = StringTable.GetString150()
		Me.Lbl_PoliceStation.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.Lbl_PoliceStation.Size = New System.Drawing.Size(39, 32)
		Me.Lbl_PoliceStation.TabIndex = 0
		Me.Lbl_PoliceStation.Text = StringTable.CachedString1183()
		'
		'lbl_DISTRICT
		'
		Me.lbl_DISTRICT.AutoSize = True
		Me.lbl_DISTRICT.BackColor = System.Drawing.Color.LightGray
		Me.lbl_DISTRICT.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
		Me.lbl_DISTRICT.Location = New System.Drawing.Point(92, 11)
		Me.lbl_DISTRICT.Name = StringTable.GetString154()
		Me.lbl_DISTRICT.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.lbl_DISTRICT.Size = New System.Drawing.Size(37, 32)
		Me.lbl_DISTRICT.TabIndex = 1
		Me.lbl_DISTRICT.Text = StringTable.CachedString1185()
		'
		'pnl_Report
		'
		Me.pnl_Report.AllowDrop = True
		Me.pnl_Report.Anchor = System.Windows.Forms.AnchorStyles.Top
		Me.pnl_Report.BackColor = System.Drawing.Color.LightGray
		Me.pnl_Report.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
		Me.pnl_Report.Controls.Add(Me.Txt_IO_MOBILE)
		Me.pnl_Report.Controls.Add(Me.pnl_ACCUSED_FATHER)
		Me.pnl_Report.Controls.Add(Me.IO_NAME)
		Me.pnl_Report.Controls.Add(Me.Txt_INCIDENT_Extra)
		Me.pnl_Report.Controls.Add(Me.MOBILE_NO)
		Me.pnl_Report.Controls.Add(Me.ACUSD_MOBILE)
		Me.pnl_Report.Controls.Add(Me.Txt_CHARGE_SECTIon_Extra)
		Me.pnl_Report.Controls.Add(Me.pnl_InnerDataGrid)
		Me.pnl_Report.Controls.Add(Me.txt_INCIDENT)
		Me.pnl_Report.Controls.Add(Me.Txt_CHARGE_SECTIon)
		Me.pnl_Report.Controls.Add(Me.txt_ACCUSED_NAME)
		Me.pnl_Report.Controls.Add(Me.txt_DISTRICT)
		Me.pnl_Report.Controls.Add(Me.txt_MUDAI)
		Me.pnl_Report.Controls.Add(Me.Lbl_ACCUSED)
		Me.pnl_Report.Controls.Add(Me.Lbl_IoMobile)
		Me.pnl_Report.Controls.Add(Me.txt_PS)
		Me.pnl_Report.Controls.Add(Me.Lbl_PoliceStation)
		Me.pnl_Report.Controls.Add(Me.lbl_DISTRICT)
		Me.pnl_Report.Controls.Add(Me.Txt_ACCUSED_NAME_Extra)
		Me.pnl_Report.Controls.Add(Me.Lbl_Description)
		Me.pnl_Report.Font = New System.Drawing.Font(StringTable.GetString0(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
		Me.pnl_Report.Location = New System.Drawing.Point(40, 8)
		Me.pnl_Report.Name = StringTable.GetCachedString2385()
		Me.pnl_Report.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.pnl_Report.Size = New System.Drawing.Size(608, 1505)
		Me.pnl_Report.TabIndex = 40
		AddHandler Me.pnl_Report.Paint, AddressOf Me.pnl_Report_Paint
		'
		'pnl_ACCUSED_FATHER
		'
		Me.pnl_ACCUSED_FATHER.BackColor = System.Drawing.Color.LightGray
		Me.pnl_ACCUSED_FATHER.Controls.Add(Me.Txt_PS_Address)
		Me.pnl_ACCUSED_FATHER.Controls.Add(Me.PS_ADDRESS)
		Me.pnl_ACCUSED_FATHER.Controls.Add(Me.txt_TRUTH)
		Me.pnl_ACCUSED_FATHER.Location = New System.Drawing.Point(9, 448)
		Me.pnl_ACCUSED_FATHER.Name = StringTable.GetString1813()
		Me.pnl_ACCUSED_FATHER.Size = New System.Drawing.Size(583, 154)
		Me.pnl_ACCUSED_FATHER.TabIndex = 51
		Me.pnl_ACCUSED_FATHER.Visible = False
		'
		'Txt_IO_MOBILE
		'
		Me.Txt_IO_MOBILE.BackColor = System.Drawing.Color.LightGray
		Me.Txt_IO_MOBILE.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.Txt_IO_MOBILE.Font = New System.Drawing.Font(StringTable.GetString0(), 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point)
		Me.Txt_IO_MOBILE.Location = New System.Drawing.Point(43, 650)
		Me.Txt_IO_MOBILE.Multiline = True
		Me.Txt_IO_MOBILE.Name = StringTable.CachedString1344()
		Me.Txt_IO_MOBILE.ReadOnly = True
		Me.Txt_IO_MOBILE.Size = New System.Drawing.Size(242, 32)
		Me.Txt_IO_MOBILE.TabIndex = 47
		Me.Txt_IO_MOBILE.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'IO_NAME
		'
		Me.IO_NAME.BackColor = System.Drawing.Color.LightGray
		Me.IO_NAME.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.IO_NAME.Font = New System.Drawing.Font(StringTable.GetString0(), 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point)
		Me.IO_NAME.Location = New System.Drawing.Point(43, 608)
		Me.IO_NAME.Multiline = True
		Me.IO_NAME.Name = StringTable.CachedString1270()
		Me.IO_NAME.ReadOnly = True
		Me.IO_NAME.Size = New System.Drawing.Size(242, 32)
		Me.IO_NAME.TabIndex = 44
		Me.IO_NAME.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Txt_PS_Address
		'
		Me.Txt_PS_Address.BackColor = System.Drawing.Color.LightGray
		Me.Txt_PS_Address.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.Txt_PS_Address.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
		Me.Txt_PS_Address.Location = New System.Drawing.Point(3, 4)
		Me.Txt_PS_Address.Multiline = True
		Me.Txt_PS_Address.Name = StringTable.GetString843()
		Me.Txt_PS_Address.ReadOnly = True
		Me.Txt_PS_Address.Size = New System.Drawing.Size(517, 28)
		Me.Txt_PS_Address.TabIndex = 45
		'
		'PS_ADDRESS
		'
		Me.PS_ADDRESS.AutoSize = True
		Me.PS_ADDRESS.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
		Me.PS_ADDRESS.Location = New System.Drawing.Point(520, 3)
		Me.PS_ADDRESS.Name = StringTable.GetCachedString2386()
		Me.PS_ADDRESS.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.PS_ADDRESS.Size = New System.Drawing.Size(64, 32)
		Me.PS_ADDRESS.TabIndex = 46
		Me.PS_ADDRESS.Text = StringTable.GetCachedString2387()
		Me.PS_ADDRESS.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.PS_ADDRESS.Visible = False
		'
		'Txt_INCIDENT_Extra
		'
		Me.Txt_INCIDENT_Extra.BackColor = System.Drawing.Color.LightGray
		Me.Txt_INCIDENT_Extra.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.Txt_INCIDENT_Extra.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
		Me.Txt_INCIDENT_Extra.Location = New System.Drawing.Point(9, 408)
		Me.Txt_INCIDENT_Extra.Name = StringTable.GetString906()
		Me.Txt_INCIDENT_Extra.ReadOnly = True
		Me.Txt_INCIDENT_Extra.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
		Me.Txt_INCIDENT_Extra.Size = New System.Drawing.Size(100, 31)
		Me.Txt_INCIDENT_Extra.TabIndex = 50
		Me.Txt_INCIDENT_Extra.Text = StringTable.GetString246()
		Me.Txt_INCIDENT_Extra.Visible = False
		'
		'MOBILE_NO
		'
		Me.MOBILE_NO.AutoSize = True
		Me.MOBILE_NO.BackColor = System.Drawing.Color.LightGray
		Me.MOBILE_NO.Font = New System.Drawing.Font(StringTable.GetString0(), 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point)
		Me.MOBILE_NO.Location = New System.Drawing.Point(250, 46)
		Me.MOBILE_NO.Name = StringTable.GetCachedString2388()
		Me.MOBILE_NO.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.MOBILE_NO.Size = New System.Drawing.Size(164, 41)
		Me.MOBILE_NO.TabIndex = 43
		Me.MOBILE_NO.Text = StringTable.GetString725()
		'
		'ACUSD_MOBILE
		'
		Me.ACUSD_MOBILE.BackColor = System.Drawing.Color.LightGray
		Me.ACUSD_MOBILE.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.ACUSD_MOBILE.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
		Me.ACUSD_MOBILE.Location = New System.Drawing.Point(9, 330)
		Me.ACUSD_MOBILE.Name = StringTable.CachedString1334()
		Me.ACUSD_MOBILE.ReadOnly = True
		Me.ACUSD_MOBILE.Size = New System.Drawing.Size(103, 33)
		Me.ACUSD_MOBILE.TabIndex = 42
		Me.ACUSD_MOBILE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'Txt_CHARGE_SECTIon_Extra
		'
		Me.Txt_CHARGE_SECTIon_Extra.BackColor = System.Drawing.Color.LightGray
		Me.Txt_CHARGE_SECTIon_Extra.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.Txt_CHARGE_SECTIon_Extra.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
		Me.Txt_CHARGE_SECTIon_Extra.Location = New System.Drawing.Point(108, 408)
		Me.Txt_CHARGE_SECTIon_Extra.Name = StringTable.GetString905()
		Me.Txt_CHARGE_SECTIon_Extra.ReadOnly = True
		Me.Txt_CHARGE_SECTIon_Extra.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
		Me.Txt_CHARGE_SECTIon_Extra.Size = New System.Drawing.Size(116, 31)
		Me.Txt_CHARGE_SECTIon_Extra.TabIndex = 49
		Me.Txt_CHARGE_SECTIon_Extra.Text = StringTable.GetString246()
		Me.Txt_CHARGE_SECTIon_Extra.Visible = False
		'
		'pnl_InnerDataGrid
		'
		Me.pnl_InnerDataGrid.BackColor = System.Drawing.Color.LightGray
		Me.pnl_InnerDataGrid.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
		Me.pnl_InnerDataGrid.ColumnCount = 6
		Me.pnl_InnerDataGrid.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 49.685535!))
		Me.pnl_InnerDataGrid.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.314465!))
		Me.pnl_InnerDataGrid.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 86.0!))
		Me.pnl_InnerDataGrid.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
		Me.pnl_InnerDataGrid.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 86.0!))
		Me.pnl_InnerDataGrid.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 149.0!))
		Me.pnl_InnerDataGrid.Controls.Add(Me.lbl_accused_detail_Extra, 5, 0)
		Me.pnl_InnerDataGrid.Controls.Add(Me.txt_FIRDATE, 1, 1)
		Me.pnl_InnerDataGrid.Controls.Add(Me.Lbl_FIRDATE, 0, 0)
		Me.pnl_InnerDataGrid.Controls.Add(Me.Lbl_CRIMERAPORT_NO, 1, 0)
		Me.pnl_InnerDataGrid.Controls.Add(Me.POLICE_STN, 2, 0)
		Me.pnl_InnerDataGrid.Controls.Add(Me.TxtIo, 4, 0)
		Me.pnl_InnerDataGrid.Controls.Add(Me.txt_OFFENCE, 3, 1)
		Me.pnl_InnerDataGrid.Controls.Add(Me.txt_IDATE, 2, 1)
		Me.pnl_InnerDataGrid.Controls.Add(Me.txt_FIRNO, 0, 1)
		Me.pnl_InnerDataGrid.Controls.Add(Me.Lbl_CHARGED_SECTION, 3, 0)
		Me.pnl_InnerDataGrid.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
		Me.pnl_InnerDataGrid.GrowStyle = System.Windows.Forms.TableLayoutPanelGrowStyle.FixedSize
		Me.pnl_InnerDataGrid.Location = New System.Drawing.Point(7, 101)
		Me.pnl_InnerDataGrid.Name = StringTable.GetCachedString2389()
		Me.pnl_InnerDataGrid.RowCount = 2
		Me.pnl_InnerDataGrid.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 17.12963!))
		Me.pnl_InnerDataGrid.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 82.87037!))
		Me.pnl_InnerDataGrid.Size = New System.Drawing.Size(589, 220)
		Me.pnl_InnerDataGrid.TabIndex = 41
		AddHandler Me.pnl_InnerDataGrid.Paint, AddressOf Me.Form26_Paint
		'
		'lbl_accused_detail_Extra
		'
		Me.lbl_accused_detail_Extra.Font = New System.Drawing.Font(StringTable.GetString0(), 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
		Me.lbl_accused_detail_Extra.Location = New System.Drawing.Point(4, 1)
		Me.lbl_accused_detail_Extra.Name = StringTable.GetString1569()
		Me.lbl_accused_detail_Extra.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.lbl_accused_detail_Extra.Size = New System.Drawing.Size(144, 36)
		Me.lbl_accused_detail_Extra.TabIndex = 33
		Me.lbl_accused_detail_Extra.Text = StringTable.GetCachedString2390()
		Me.lbl_accused_detail_Extra.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'POLICE_STN
		'
		Me.POLICE_STN.Font = New System.Drawing.Font(StringTable.GetString0(), 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
		Me.POLICE_STN.Location = New System.Drawing.Point(343, 1)
		Me.POLICE_STN.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
		Me.POLICE_STN.Name = StringTable.GetCachedString2318()
		Me.POLICE_STN.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.POLICE_STN.Size = New System.Drawing.Size(81, 36)
		Me.POLICE_STN.TabIndex = 11
		Me.POLICE_STN.Text = StringTable.GetString1408()
		Me.POLICE_STN.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'TxtIo
		'
		Me.TxtIo.Font = New System.Drawing.Font(StringTable.GetString0(), 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
		Me.TxtIo.Location = New System.Drawing.Point(155, 1)
		Me.TxtIo.Name = StringTable.GetString124()
		Me.TxtIo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.TxtIo.Size = New System.Drawing.Size(80, 36)
		Me.TxtIo.TabIndex = 32
		Me.TxtIo.Text = StringTable.GetCachedString2391()
		Me.TxtIo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'txt_IDATE
		'
		Me.txt_IDATE.BackColor = System.Drawing.Color.LightGray
		Me.txt_IDATE.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.txt_IDATE.Font = New System.Drawing.Font(StringTable.GetString0(), 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
		Me.txt_IDATE.Location = New System.Drawing.Point(343, 42)
		Me.txt_IDATE.Multiline = True
		Me.txt_IDATE.Name = StringTable.CachedString1333()
		Me.txt_IDATE.ReadOnly = True
		Me.txt_IDATE.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.txt_IDATE.Size = New System.Drawing.Size(80, 174)
		Me.txt_IDATE.TabIndex = 31
		Me.txt_IDATE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'txt_INCIDENT
		'
		Me.txt_INCIDENT.BackColor = System.Drawing.Color.LightGray
		Me.txt_INCIDENT.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.txt_INCIDENT.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
		Me.txt_INCIDENT.Location = New System.Drawing.Point(9, 365)
		Me.txt_INCIDENT.Name = StringTable.GetString91()
		Me.txt_INCIDENT.ReadOnly = True
		Me.txt_INCIDENT.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
		Me.txt_INCIDENT.Size = New System.Drawing.Size(100, 29)
		Me.txt_INCIDENT.TabIndex = 40
		Me.txt_INCIDENT.Text = StringTable.GetString246()
		'
		'txt_MUDAI
		'
		Me.txt_MUDAI.BackColor = System.Drawing.Color.LightGray
		Me.txt_MUDAI.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.txt_MUDAI.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
		Me.txt_MUDAI.Location = New System.Drawing.Point(112, 330)
		Me.txt_MUDAI.Name = StringTable.CachedString1167()
		Me.txt_MUDAI.ReadOnly = True
		Me.txt_MUDAI.Size = New System.Drawing.Size(416, 33)
		Me.txt_MUDAI.TabIndex = 33
		'
		'Lbl_IoMobile
		'
		Me.Lbl_IoMobile.AutoSize = True
		Me.Lbl_IoMobile.BackColor = System.Drawing.Color.LightGray
		Me.Lbl_IoMobile.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
		Me.Lbl_IoMobile.Location = New System.Drawing.Point(527, 329)
		Me.Lbl_IoMobile.Name = StringTable.GetCachedString2392()
		Me.Lbl_IoMobile.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.Lbl_IoMobile.Size = New System.Drawing.Size(73, 32)
		Me.Lbl_IoMobile.TabIndex = 23
		Me.Lbl_IoMobile.Text = StringTable.CachedString1173()
		Me.Lbl_IoMobile.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Txt_ACCUSED_NAME_Extra
		'
		Me.Txt_ACCUSED_NAME_Extra.BackColor = System.Drawing.Color.LightGray
		Me.Txt_ACCUSED_NAME_Extra.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.Txt_ACCUSED_NAME_Extra.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
		Me.Txt_ACCUSED_NAME_Extra.Location = New System.Drawing.Point(224, 410)
		Me.Txt_ACCUSED_NAME_Extra.Name = StringTable.GetString900()
		Me.Txt_ACCUSED_NAME_Extra.ReadOnly = True
		Me.Txt_ACCUSED_NAME_Extra.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
		Me.Txt_ACCUSED_NAME_Extra.Size = New System.Drawing.Size(332, 31)
		Me.Txt_ACCUSED_NAME_Extra.TabIndex = 48
		Me.Txt_ACCUSED_NAME_Extra.Text = StringTable.GetString246()
		Me.Txt_ACCUSED_NAME_Extra.Visible = False
		'
		'Lbl_Description
		'
		Me.Lbl_Description.BackColor = System.Drawing.Color.LightGray
		Me.Lbl_Description.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
		Me.Lbl_Description.Location = New System.Drawing.Point(7, 410)
		Me.Lbl_Description.Name = StringTable.GetCachedString2393()
		Me.Lbl_Description.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.Lbl_Description.Size = New System.Drawing.Size(589, 38)
		Me.Lbl_Description.TabIndex = 47
		Me.Lbl_Description.Text = StringTable.GetCachedString2394()
		Me.Lbl_Description.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.Lbl_Description.Visible = False
		AddHandler Me.Lbl_Description.Click, AddressOf Me.Lbl_Description_Click
		'
		'cmb_PaperSize
		'
		Me.cmb_PaperSize.Anchor = System.Windows.Forms.AnchorStyles.Top
		Me.cmb_PaperSize.BackColor = System.Drawing.Color.Gray
		Me.cmb_PaperSize.Font = New System.Drawing.Font(StringTable.CachedString1194(), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
		Me.cmb_PaperSize.FormattingEnabled = True
		Me.cmb_PaperSize.Location = New System.Drawing.Point(656, 32)
		Me.cmb_PaperSize.Name = StringTable.GetCachedString2395()
		Me.cmb_PaperSize.Size = New System.Drawing.Size(62, 28)
		Me.cmb_PaperSize.TabIndex = 87
		'
		'btnPrintPreview
		'
		Me.btnPrintPreview.Anchor = System.Windows.Forms.AnchorStyles.Top
		Me.btnPrintPreview.BackColor = System.Drawing.Color.Gray
		Me.btnPrintPreview.FlatAppearance.BorderColor = System.Drawing.Color.White
		Me.btnPrintPreview.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.btnPrintPreview.Font = New System.Drawing.Font(StringTable.GetString0(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
		Me.btnPrintPreview.Image = CType(resources.GetObject(StringTable.GetCachedString2396()), System.Drawing.Image)
		Me.btnPrintPreview.Location = New System.Drawing.Point(677, 72)
		Me.btnPrintPreview.Name = StringTable.GetCachedString2397()
		Me.btnPrintPreview.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.btnPrintPreview.Size = New System.Drawing.Size(40, 37)
		Me.btnPrintPreview.TabIndex = 86
		Me.btnPrintPreview.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btnPrintPreview.UseVisualStyleBackColor = False
		Me.btnPrintPreview.Visible = False
		'
		'_printPreviewDialog
		'
		Me._printPreviewDialog.AutoScrollMargin = New System.Drawing.Size(0, 0)
		Me._printPreviewDialog.AutoScrollMinSize = New System.Drawing.Size(0, 0)
		Me._printPreviewDialog.ClientSize = New System.Drawing.Size(400, 300)
		Me._printPreviewDialog.Enabled = True
		Me._printPreviewDialog.Icon = CType(resources.GetObject(StringTable.CachedString1192()), System.Drawing.Icon)
		Me._printPreviewDialog.Name = StringTable.CachedString1193()
		Me._printPreviewDialog.Visible = False
		'
		'FirEditForm2
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
		Me.AutoScroll = True
		Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
		Me.BackColor = System.Drawing.Color.Gray
		Me.ClientSize = New System.Drawing.Size(800, 603)
		Me.Controls.Add(Me.cmb_PaperSize)
		Me.Controls.Add(Me.btnPrintPreview)
		Me.Controls.Add(Me.btnNext)
		Me.Controls.Add(Me.btnSave)
		Me.Controls.Add(Me.btnPrint)
		Me.Controls.Add(Me.btnUPdate)
		Me.Controls.Add(Me.pnl_Report)
		Me.Name = StringTable.GetCachedString2398()
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
		Me.pnl_Report.ResumeLayout(False)
		Me.pnl_Report.PerformLayout()
		Me.pnl_ACCUSED_FATHER.ResumeLayout(False)
		Me.pnl_ACCUSED_FATHER.PerformLayout()
		Me.pnl_InnerDataGrid.ResumeLayout(False)
		Me.pnl_InnerDataGrid.PerformLayout()
		Me.ResumeLayout(False)
	End Sub

	Private btnNext As Button
	Private btnSave As Button
	Private Txt_CHARGE_SECTIon As RichTextBox
	Public _notesBox As System.Windows.Forms.RichTextBox
	Private txt_TRUTH As System.Windows.Forms.RichTextBox
	Private btnPrint As Button
	Private btnUPdate As Button
	Private txt_ACCUSED_NAME As System.Windows.Forms.RichTextBox
	Private txt_OFFENCE As System.Windows.Forms.TextBox
	Private txt_FIRDATE As TextBox
	Private Lbl_ACCUSED As System.Windows.Forms.Label
	Private ContextMenuStrip1 As ContextMenuStrip
	Private txt_DISTRICT As System.Windows.Forms.TextBox
	Private Lbl_CHARGED_SECTION As System.Windows.Forms.Label
	Private Lbl_CRIMERAPORT_NO As System.Windows.Forms.Label
	Private txt_FAJARAT As ComboBox
	Private txt_PS As System.Windows.Forms.TextBox
	Private txt_FIRNO As System.Windows.Forms.TextBox
	Private Lbl_FIRDATE As System.Windows.Forms.Label
	Private Lbl_PoliceStation As System.Windows.Forms.Label
	Private lbl_DISTRICT As System.Windows.Forms.Label
	Private pnl_Report As System.Windows.Forms.Panel
	Private txt_MUDAI As System.Windows.Forms.TextBox
	Private Lbl_IoMobile As System.Windows.Forms.Label
	Private txt_INCIDENT As System.Windows.Forms.RichTextBox
	Private pnl_InnerDataGrid As TableLayoutPanel
	Private POLICE_STN As Label
	Private txt_IDATE As TextBox
	Private TxtIo As Label
	Private ACUSD_MOBILE As TextBox
	Private MOBILE_NO As Label
	Private IO_NAME As TextBox
	Private Txt_PS_Address As TextBox
	Private PS_ADDRESS As Label
	Private Txt_ACCUSED_NAME_Extra As RichTextBox
	Private Lbl_Description As Label
	Private Txt_CHARGE_SECTIon_Extra As RichTextBox
	Private Txt_INCIDENT_Extra As RichTextBox
	Private pnl_ACCUSED_FATHER As System.Windows.Forms.Panel
	Private cmb_PaperSize As ComboBox
	Private btnPrintPreview As Button
	Private _printDocument As PrintDocument
	Private _printPreviewDialog As PrintPreviewDialog
	Private lbl_accused_detail_Extra As Label
	Private Txt_IO_MOBILE As TextBox
End Class
End Namespace
