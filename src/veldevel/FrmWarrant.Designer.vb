Imports App.Strings.StringTable

Namespace veldevel
Partial Class FrmWarrant
    Inherits System.Windows.Forms.Form

    Protected Overrides Sub Dispose(disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmWarrant))
        Me.CmbNCCWPPSTNNo = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.LblkeepSafe = New System.Windows.Forms.Label()
        Me.RTBMockDhc = New System.Windows.Forms.RichTextBox()
        Me.TxtDate = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TxtOffence = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TxtDist = New System.Windows.Forms.TextBox()
        Me.MyContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TxtPS = New System.Windows.Forms.TextBox()
        Me.TxtFIRNo = New System.Windows.Forms.TextBox()
        Me.MockDhc = New SQLite.SQLiteCommand()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.BtnSubmit = New System.Windows.Forms.Button()
        Me.BtnPreview = New System.Windows.Forms.Button()
        Me.BtnUpdate = New System.Windows.Forms.Button()
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.pnlMockDhc = New System.Windows.Forms.Panel()
        Me.LblSrcWarrantNotice = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.MockPS = New System.Windows.Forms.TextBox()
        Me.TxtMockPS = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.MockDhcAddInfo = New System.Windows.Forms.RichTextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.MockTxtDate = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.MockTxtOffence = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.MockTxtFIRNo = New System.Windows.Forms.TextBox()
        Me.Mocktxtdist = New System.Windows.Forms.TextBox()
        Me.MockTxtPS = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.LblFIRNo = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.CmbPapersize = New System.Windows.Forms.ComboBox()
        Me.BtnPrinterSettings = New System.Windows.Forms.Button()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.BtnFeedbk = New System.Windows.Forms.Button()
        Me.pnlMockDhc.SuspendLayout()
        Me.SuspendLayout()
        '
        'CmbNCCWPPSTNNo
        '
        Me.CmbNCCWPPSTNNo.Anchor = AnchorStyles.Top
        Me.CmbNCCWPPSTNNo.BackColor = Color.LightGray
        Me.CmbNCCWPPSTNNo.Font = New Font(GetString0(), 14.25F, FontStyle.Regular, GraphicsUnit.Point)
        Me.CmbNCCWPPSTNNo.FormattingEnabled = True
        Me.CmbNCCWPPSTNNo.Location = New Point(448, 56)
        Me.CmbNCCWPPSTNNo.Name = GetCachedString3272()
        Me.CmbNCCWPPSTNNo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CmbNCCWPPSTNNo.Size = New Size(128, 40)
        Me.CmbNCCWPPSTNNo.TabIndex = 60
        '
        'Label3
        '
        Me.Label3.Anchor = AnchorStyles.Top
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = Color.LightGray
        Me.Label3.Font = New Font(GetCachedString3273(), 9.75F, FontStyle.Regular, GraphicsUnit.Point)
        Me.Label3.Location = New Point(536, 181)
        Me.Label3.Name = GetCachedString2211()
        Me.Label3.Size = New Size(49, 23)
        Me.Label3.TabIndex = 121
        Me.Label3.Text = GetCachedString3274()
        Me.Label3.TextAlign = ContentAlignment.MiddleCenter
        '
        'Label26
        '
        Me.Label26.Anchor = AnchorStyles.Top
        Me.Label26.BackColor = Color.LightGray
        Me.Label26.Font = New Font(GetString0(), 9.0F, FontStyle.Regular, GraphicsUnit.Point)
        Me.Label26.Location = New Point(256, 91)
        Me.Label26.Name = GetCachedString3275()
        Me.Label26.Size = New Size(104, 25)
        Me.Label26.TabIndex = 123
        Me.Label26.Text = GetCachedString3276()
        Me.Label26.TextAlign = ContentAlignment.TopCenter
        '
        'LblkeepSafe
        '
        Me.LblkeepSafe.Anchor = AnchorStyles.Top
        Me.LblkeepSafe.AutoSize = True
        Me.LblkeepSafe.BackColor = Color.LightGray
        Me.LblkeepSafe.Font = New Font(GetString0(), 14.25F, FontStyle.Regular, GraphicsUnit.Point)
        Me.LblkeepSafe.Location = New Point(472, 174)
        Me.LblkeepSafe.Name = GetCachedString3277()
        Me.LblkeepSafe.Size = New Size(64, 32)
        Me.LblkeepSafe.TabIndex = 122
        Me.LblkeepSafe.Text = GetCachedString3278()
        Me.LblkeepSafe.TextAlign = ContentAlignment.MiddleCenter
        '
        'RTBMockDhc
        '
        Me.RTBMockDhc.Anchor = AnchorStyles.Top
        Me.RTBMockDhc.BackColor = Color.LightGray
        Me.RTBMockDhc.BorderStyle = BorderStyle.None
        Me.RTBMockDhc.Font = New Font(GetString0(), 12.75F, FontStyle.Regular, GraphicsUnit.Point)
        Me.RTBMockDhc.Location = New Point(24, 256)
        Me.RTBMockDhc.Name = GetString272()
        Me.RTBMockDhc.ScrollBars = RichTextBoxScrollBars.None
        Me.RTBMockDhc.Size = New Size(560, 72)
        Me.RTBMockDhc.TabIndex = 73
        Me.RTBMockDhc.Tag = GetString246()
        Me.RTBMockDhc.Text = GetString246()
        '
        'TxtDate
        '
        Me.TxtDate.Anchor = AnchorStyles.Top
        Me.TxtDate.BackColor = Color.LightGray
        Me.TxtDate.BorderStyle = BorderStyle.None
        Me.TxtDate.Font = New Font(GetString0(), 14.25F, FontStyle.Regular, GraphicsUnit.Point)
        Me.TxtDate.Location = New Point(440, 144)
        Me.TxtDate.Name = CachedString1169()
        Me.TxtDate.ReadOnly = True
        Me.TxtDate.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtDate.Size = New Size(106, 33)
        Me.TxtDate.TabIndex = 30
        Me.TxtDate.TextAlign = HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.Anchor = AnchorStyles.Top
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = Color.LightGray
        Me.Label7.Font = New Font(GetString0(), 14.25F, FontStyle.Regular, GraphicsUnit.Point)
        Me.Label7.Location = New Point(544, 144)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = GetString1529()
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label7.Size = New Size(49, 32)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = CachedString1177()
        Me.Label7.TextAlign = ContentAlignment.MiddleCenter
        '
        'TxtOffence
        '
        Me.TxtOffence.Anchor = AnchorStyles.Top
        Me.TxtOffence.BackColor = Color.LightGray
        Me.TxtOffence.BorderStyle = BorderStyle.None
        Me.TxtOffence.Font = New Font(GetString0(), 14.25F, FontStyle.Regular, GraphicsUnit.Point)
        Me.TxtOffence.Location = New Point(16, 136)
        Me.TxtOffence.Multiline = True
        Me.TxtOffence.Name = CachedString1168()
        Me.TxtOffence.Size = New Size(349, 31)
        Me.TxtOffence.TabIndex = 31
        '
        'Label5
        '
        Me.Label5.Anchor = AnchorStyles.Top
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = Color.LightGray
        Me.Label5.Font = New Font(GetString0(), 14.25F, FontStyle.Regular, GraphicsUnit.Point)
        Me.Label5.Location = New Point(376, 136)
        Me.Label5.Name = CachedString1174()
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label5.Size = New Size(37, 32)
        Me.Label5.TabIndex = 20
        Me.Label5.Text = GetString1530()
        Me.Label5.TextAlign = ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.Anchor = AnchorStyles.Top
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = Color.LightGray
        Me.Label17.Font = New Font(GetString0(), 14.25F, FontStyle.Regular, GraphicsUnit.Point)
        Me.Label17.Location = New Point(530, 102)
        Me.Label17.Name = CachedString1180()
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label17.Size = New Size(65, 32)
        Me.Label17.TabIndex = 2
        Me.Label17.Text = CachedString1181()
        Me.Label17.TextAlign = ContentAlignment.MiddleCenter
        '
        'Label27
        '
        Me.Label27.Anchor = AnchorStyles.Top
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = Color.LightGray
        Me.Label27.Font = New Font(GetString0(), 20.25F, FontStyle.Bold Or FontStyle.Underline, GraphicsUnit.Point)
        Me.Label27.Location = New Point(243, 48)
        Me.Label27.Name = GetCachedString3279()
        Me.Label27.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label27.Size = New Size(128, 46)
        Me.Label27.TabIndex = 43
        Me.Label27.Text = GetCachedString3280()
        '
        'TxtDist
        '
        Me.TxtDist.Anchor = AnchorStyles.Top
        Me.TxtDist.BackColor = Color.LightGray
        Me.TxtDist.BorderStyle = BorderStyle.None
        Me.TxtDist.ContextMenuStrip = Me.MyContextMenu
        Me.TxtDist.Font = New Font(GetString0(), 14.25F, FontStyle.Regular, GraphicsUnit.Point)
        Me.TxtDist.Location = New Point(31, 216)
        Me.TxtDist.Name = CachedString1165()
        Me.TxtDist.ReadOnly = True
        Me.TxtDist.Size = New Size(91, 33)
        Me.TxtDist.TabIndex = 35
        '
        'MyContextMenu
        '
        Me.MyContextMenu.Name = CachedString1166()
        Me.MyContextMenu.Size = New Size(61, 4)
        '
        'TxtPS
        '
        Me.TxtPS.Anchor = AnchorStyles.Top
        Me.TxtPS.BackColor = Color.LightGray
        Me.TxtPS.BorderStyle = BorderStyle.None
        Me.TxtPS.Font = New Font(GetString0(), 14.25F, FontStyle.Regular, GraphicsUnit.Point)
        Me.TxtPS.Location = New Point(16, 102)
        Me.TxtPS.Name = CachedString1179()
        Me.TxtPS.ReadOnly = True
        Me.TxtPS.Size = New Size(106, 33)
        Me.TxtPS.TabIndex = 5
        '
        'TxtFIRNo
        '
        Me.TxtFIRNo.Anchor = AnchorStyles.Top
        Me.TxtFIRNo.BackColor = Color.LightGray
        Me.TxtFIRNo.BorderStyle = BorderStyle.None
        Me.TxtFIRNo.Font = New Font(GetString0(), 14.25F, FontStyle.Regular, GraphicsUnit.Point)
        Me.TxtFIRNo.Location = New Point(448, 102)
        Me.TxtFIRNo.Name = GetString712()
        Me.TxtFIRNo.ReadOnly = True
        Me.TxtFIRNo.Size = New Size(73, 33)
        Me.TxtFIRNo.TabIndex = 4
        Me.TxtFIRNo.TextAlign = HorizontalAlignment.Center
        '
        'MockDhc
        '
        Me.MockDhc.CommandText = Nothing
        '
        'Label2
        '
        Me.Label2.Anchor = AnchorStyles.Top
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = Color.LightGray
        Me.Label2.Font = New Font(GetString0(), 14.25F, FontStyle.Regular, GraphicsUnit.Point)
        Me.Label2.Location = New Point(128, 102)
        Me.Label2.Name = CachedString1182()
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label2.Size = New Size(39, 32)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = CachedString1183()
        '
        'BtnSubmit
        '
        Me.BtnSubmit.Anchor = AnchorStyles.Top
        Me.BtnSubmit.BackColor = Color.Gray
        Me.BtnSubmit.FlatAppearance.BorderColor = Color.White
        Me.BtnSubmit.FlatStyle = FlatStyle.Flat
        Me.BtnSubmit.Font = New Font(GetString0(), 12.0F, FontStyle.Bold, GraphicsUnit.Point)
        Me.BtnSubmit.ImageAlign = ContentAlignment.MiddleRight
        Me.BtnSubmit.Location = New Point(647, 231)
        Me.BtnSubmit.Name = GetString249()
        Me.BtnSubmit.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.BtnSubmit.Size = New Size(115, 40)
        Me.BtnSubmit.TabIndex = 64
        Me.BtnSubmit.Text = CachedString1189()
        Me.BtnSubmit.TextAlign = ContentAlignment.MiddleLeft
        Me.BtnSubmit.UseVisualStyleBackColor = False
        '
        'BtnPreview
        '
        Me.BtnPreview.Anchor = AnchorStyles.Top
        Me.BtnPreview.BackColor = Color.Gray
        Me.BtnPreview.FlatAppearance.BorderColor = Color.White
        Me.BtnPreview.FlatStyle = FlatStyle.Flat
        Me.BtnPreview.Font = New Font(GetString0(), 12.0F, FontStyle.Bold, GraphicsUnit.Point)
        Me.BtnPreview.ImageAlign = ContentAlignment.MiddleRight
        Me.BtnPreview.Location = New Point(647, 160)
        Me.BtnPreview.Name = GetCachedString3281()
        Me.BtnPreview.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.BtnPreview.Size = New Size(115, 40)
        Me.BtnPreview.TabIndex = 63
        Me.BtnPreview.Text = GetString771()
        Me.BtnPreview.TextAlign = ContentAlignment.MiddleLeft
        Me.BtnPreview.UseVisualStyleBackColor = False
        '
        'BtnUpdate
        '
        Me.BtnUpdate.Anchor = AnchorStyles.Top
        Me.BtnUpdate.BackColor = Color.Gray
        Me.BtnUpdate.FlatAppearance.BorderColor = Color.White
        Me.BtnUpdate.FlatStyle = FlatStyle.Flat
        Me.BtnUpdate.Font = New Font(GetString0(), 12.0F, FontStyle.Bold, GraphicsUnit.Point)
        Me.BtnUpdate.ImageAlign = ContentAlignment.MiddleRight
        Me.BtnUpdate.Location = New Point(647, 231)
        Me.BtnUpdate.Name = GetString248()
        Me.BtnUpdate.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.BtnUpdate.Size = New Size(115, 40)
        Me.BtnUpdate.TabIndex = 62
        Me.BtnUpdate.Text = CachedString1188()
        Me.BtnUpdate.TextAlign = ContentAlignment.MiddleLeft
        Me.BtnUpdate.UseVisualStyleBackColor = False
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = AnchorStyles.Top
        Me.BtnCancel.BackColor = Color.Gray
        Me.BtnCancel.FlatAppearance.BorderColor = Color.White
        Me.BtnCancel.FlatStyle = FlatStyle.Flat
        Me.BtnCancel.Font = New Font(GetString0(), 12.0F, FontStyle.Bold, GraphicsUnit.Point)
        Me.BtnCancel.ImageAlign = ContentAlignment.MiddleRight
        Me.BtnCancel.Location = New Point(647, 300)
        Me.BtnCancel.Name = GetString247()
        Me.BtnCancel.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.BtnCancel.Size = New Size(115, 40)
        Me.BtnCancel.TabIndex = 61
        Me.BtnCancel.Text = CachedString1187()
        Me.BtnCancel.TextAlign = ContentAlignment.MiddleLeft
        Me.BtnCancel.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.Anchor = AnchorStyles.Top
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = Color.LightGray
        Me.Label1.Font = New Font(GetString0(), 14.25F, FontStyle.Regular, GraphicsUnit.Point)
        Me.Label1.Location = New Point(128, 216)
        Me.Label1.Name = CachedString1184()
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label1.Size = New Size(37, 32)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = CachedString1185()
        '
        'pnlMockDhc
        '
        Me.pnlMockDhc.AllowDrop = True
        Me.pnlMockDhc.Anchor = AnchorStyles.Top
        Me.pnlMockDhc.BackColor = Color.LightGray
        Me.pnlMockDhc.BackgroundImageLayout = ImageLayout.None
        Me.pnlMockDhc.Controls.Add(Me.LblSrcWarrantNotice)
        Me.pnlMockDhc.Controls.Add(Me.Label24)
        Me.pnlMockDhc.Controls.Add(Me.Label4)
        Me.pnlMockDhc.Controls.Add(Me.MockPS)
        Me.pnlMockDhc.Controls.Add(Me.TxtMockPS)
        Me.pnlMockDhc.Controls.Add(Me.Label27)
        Me.pnlMockDhc.Controls.Add(Me.Label32)
        Me.pnlMockDhc.Controls.Add(Me.Label43)
        Me.pnlMockDhc.Controls.Add(Me.Label44)
        Me.pnlMockDhc.Controls.Add(Me.Label28)
        Me.pnlMockDhc.Controls.Add(Me.Label29)
        Me.pnlMockDhc.Controls.Add(Me.MockDhcAddInfo)
        Me.pnlMockDhc.Controls.Add(Me.Label20)
        Me.pnlMockDhc.Controls.Add(Me.Label21)
        Me.pnlMockDhc.Controls.Add(Me.Label22)
        Me.pnlMockDhc.Controls.Add(Me.Label23)
        Me.pnlMockDhc.Controls.Add(Me.Label25)
        Me.pnlMockDhc.Controls.Add(Me.Label30)
        Me.pnlMockDhc.Controls.Add(Me.Label31)
        Me.pnlMockDhc.Controls.Add(Me.Label33)
        Me.pnlMockDhc.Controls.Add(Me.Label34)
        Me.pnlMockDhc.Controls.Add(Me.Label35)
        Me.pnlMockDhc.Controls.Add(Me.MockTxtDate)
        Me.pnlMockDhc.Controls.Add(Me.Label36)
        Me.pnlMockDhc.Controls.Add(Me.MockTxtOffence)
        Me.pnlMockDhc.Controls.Add(Me.Label37)
        Me.pnlMockDhc.Controls.Add(Me.Label38)
        Me.pnlMockDhc.Controls.Add(Me.MockTxtFIRNo)
        Me.pnlMockDhc.Controls.Add(Me.Mocktxtdist)
        Me.pnlMockDhc.Controls.Add(Me.MockTxtPS)
        Me.pnlMockDhc.Controls.Add(Me.Label39)
        Me.pnlMockDhc.Controls.Add(Me.Label40)
        Me.pnlMockDhc.Controls.Add(Me.Label6)
        Me.pnlMockDhc.Controls.Add(Me.Label8)
        Me.pnlMockDhc.Controls.Add(Me.Label13)
        Me.pnlMockDhc.Controls.Add(Me.Label14)
        Me.pnlMockDhc.Controls.Add(Me.Label9)
        Me.pnlMockDhc.Controls.Add(Me.LblFIRNo)
        Me.pnlMockDhc.Controls.Add(Me.Label10)
        Me.pnlMockDhc.Controls.Add(Me.CmbNCCWPPSTNNo)
        Me.pnlMockDhc.Controls.Add(Me.Label3)
        Me.pnlMockDhc.Controls.Add(Me.Label26)
        Me.pnlMockDhc.Controls.Add(Me.LblkeepSafe)
        Me.pnlMockDhc.Controls.Add(Me.RTBMockDhc)
        Me.pnlMockDhc.Controls.Add(Me.TxtDate)
        Me.pnlMockDhc.Controls.Add(Me.Label7)
        Me.pnlMockDhc.Controls.Add(Me.TxtOffence)
        Me.pnlMockDhc.Controls.Add(Me.Label5)
        Me.pnlMockDhc.Controls.Add(Me.Label17)
        Me.pnlMockDhc.Controls.Add(Me.TxtFIRNo)
        Me.pnlMockDhc.Controls.Add(Me.TxtDist)
        Me.pnlMockDhc.Controls.Add(Me.TxtPS)
        Me.pnlMockDhc.Controls.Add(Me.Label2)
        Me.pnlMockDhc.Controls.Add(Me.Label1)
        Me.pnlMockDhc.Font = New Font(GetString0(), 12.75F, FontStyle.Regular, GraphicsUnit.Point)
        Me.pnlMockDhc.Location = New Point(19, 4)
        Me.pnlMockDhc.Name = GetCachedString3282()
        Me.pnlMockDhc.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.pnlMockDhc.Size = New Size(619, 980)
        Me.pnlMockDhc.TabIndex = 60
        '
        'LblSrcWarrantNotice
        '
        Me.LblSrcWarrantNotice.Anchor = AnchorStyles.Top
        Me.LblSrcWarrantNotice.AutoSize = True
        Me.LblSrcWarrantNotice.BackColor = Color.LightGray
        Me.LblSrcWarrantNotice.Font = New Font(GetString0(), 14.25F, FontStyle.Regular, GraphicsUnit.Point)
        Me.LblSrcWarrantNotice.Location = New Point(16, 640)
        Me.LblSrcWarrantNotice.Name = GetString150()
        Me.LblSrcWarrantNotice.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LblSrcWarrantNotice.Size = New Size(118, 32)
        Me.LblSrcWarrantNotice.TabIndex = 177
        Me.LblSrcWarrantNotice.Text = GetCachedString3283()
        '
        'Label24
        '
        Me.Label24.Anchor = AnchorStyles.Top
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = Color.LightGray
        Me.Label24.Font = New Font(GetString0(), 14.25F, FontStyle.Regular, GraphicsUnit.Point)
        Me.Label24.Location = New Point(296, 643)
        Me.Label24.Name = GetCachedString2334()
        Me.Label24.Size = New Size(187, 32)
        Me.Label24.TabIndex = 162
        Me.Label24.Text = GetCachedString3284()
        Me.Label24.TextAlign = ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.Anchor = AnchorStyles.Top
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = Color.LightGray
        Me.Label4.Font = New Font(GetString0(), 14.25F, FontStyle.Regular, GraphicsUnit.Point)
        Me.Label4.Location = New Point(280, 176)
        Me.Label4.Name = GetCachedString3285()
        Me.Label4.Size = New Size(187, 32)
        Me.Label4.TabIndex = 135
        Me.Label4.Text = GetCachedString3284()
        Me.Label4.TextAlign = ContentAlignment.MiddleCenter
        '
        'MockPS
        '
        Me.MockPS.Anchor = AnchorStyles.Top
        Me.MockPS.BackColor = Color.LightGray
        Me.MockPS.BorderStyle = BorderStyle.None
        Me.MockPS.Font = New Font(GetString0(), 14.25F, FontStyle.Regular, GraphicsUnit.Point)
        Me.MockPS.Location = New Point(400, 680)
        Me.MockPS.Name = GetCachedString3286()
        Me.MockPS.ReadOnly = True
        Me.MockPS.Size = New Size(104, 33)
        Me.MockPS.TabIndex = 176
        '
        'TxtMockPS
        '
        Me.TxtMockPS.Anchor = AnchorStyles.Top
        Me.TxtMockPS.BackColor = Color.LightGray
        Me.TxtMockPS.BorderStyle = BorderStyle.None
        Me.TxtMockPS.Font = New Font(GetString0(), 14.25F, FontStyle.Regular, GraphicsUnit.Point)
        Me.TxtMockPS.Location = New Point(16, 573)
        Me.TxtMockPS.Name = GetCachedString2312()
        Me.TxtMockPS.ReadOnly = True
        Me.TxtMockPS.Size = New Size(111, 33)
        Me.TxtMockPS.TabIndex = 175
        '
        'Label32
        '
        Me.Label32.Anchor = AnchorStyles.Top
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = Color.LightGray
        Me.Label32.Font = New Font(GetString0(), 20.25F, FontStyle.Bold Or FontStyle.Underline, GraphicsUnit.Point)
        Me.Label32.Location = New Point(233, 512)
        Me.Label32.Name = GetString2812()
        Me.Label32.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label32.Size = New Size(128, 46)
        Me.Label32.TabIndex = 152
        Me.Label32.Text = GetCachedString3280()
        '
        'Label43
        '
        Me.Label43.Anchor = AnchorStyles.Top
        Me.Label43.AutoSize = True
        Me.Label43.BackColor = Color.LightGray
        Me.Label43.Font = New Font(GetString0(), 11.25F, FontStyle.Underline, GraphicsUnit.Point)
        Me.Label43.Location = New Point(88, 476)
        Me.Label43.Name = GetCachedString3287()
        Me.Label43.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label43.Size = New Size(426, 26)
        Me.Label43.TabIndex = 174
        Me.Label43.Text = GetString2807()
        '
        'Label44
        '
        Me.Label44.Anchor = AnchorStyles.Top
        Me.Label44.AutoSize = True
        Me.Label44.BackColor = Color.LightGray
        Me.Label44.Font = New Font(GetString0(), 12.75F, FontStyle.Bold Or FontStyle.Underline, GraphicsUnit.Point)
        Me.Label44.Location = New Point(520, 476)
        Me.Label44.Name = GetCachedString3288()
        Me.Label44.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label44.Size = New Size(74, 28)
        Me.Label44.TabIndex = 173
        Me.Label44.Text = GetCachedString2543()
        '
        'Label28
        '
        Me.Label28.Anchor = AnchorStyles.Top
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = Color.LightGray
        Me.Label28.Font = New Font(GetString0(), 11.25F, FontStyle.Underline, GraphicsUnit.Point)
        Me.Label28.Location = New Point(104, 12)
        Me.Label28.Name = GetCachedString3289()
        Me.Label28.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label28.Size = New Size(414, 26)
        Me.Label28.TabIndex = 172
        Me.Label28.Text = GetCachedString3290()
        '
        'Label29
        '
        Me.Label29.Anchor = AnchorStyles.Top
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = Color.LightGray
        Me.Label29.Font = New Font(GetString0(), 12.75F, FontStyle.Bold Or FontStyle.Underline, GraphicsUnit.Point)
        Me.Label29.Location = New Point(520, 12)
        Me.Label29.Name = GetCachedString2542()
        Me.Label29.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label29.Size = New Size(74, 28)
        Me.Label29.TabIndex = 171
        Me.Label29.Text = GetCachedString2543()
        '
        'MockDhcAddInfo
        '
        Me.MockDhcAddInfo.Anchor = AnchorStyles.Top
        Me.MockDhcAddInfo.BackColor = Color.LightGray
        Me.MockDhcAddInfo.BorderStyle = BorderStyle.None
        Me.MockDhcAddInfo.Font = New Font(GetString0(), 12.75F, FontStyle.Regular, GraphicsUnit.Point)
        Me.MockDhcAddInfo.Location = New Point(24, 719)
        Me.MockDhcAddInfo.Name = GetCachedString2657()
        Me.MockDhcAddInfo.ScrollBars = RichTextBoxScrollBars.None
        Me.MockDhcAddInfo.Size = New Size(560, 89)
        Me.MockDhcAddInfo.TabIndex = 170
        Me.MockDhcAddInfo.Tag = GetString246()
        Me.MockDhcAddInfo.Text = GetString246()
        '
        'Label20
        '
        Me.Label20.Anchor = AnchorStyles.Top
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = Color.LightGray
        Me.Label20.Font = New Font(GetString0(), 12.75F, FontStyle.Regular, GraphicsUnit.Point)
        Me.Label20.Location = New Point(42, 848)
        Me.Label20.Name = GetCachedString2318()
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label20.Size = New Size(84, 28)
        Me.Label20.TabIndex = 168
        Me.Label20.Text = GetString2808()
        '
        'Label21
        '
        Me.Label21.Anchor = AnchorStyles.Top
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = Color.LightGray
        Me.Label21.Font = New Font(GetString0(), 12.75F, FontStyle.Regular, GraphicsUnit.Point)
        Me.Label21.Location = New Point(147, 848)
        Me.Label21.Name = GetString124()
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label21.Size = New Size(39, 28)
        Me.Label21.TabIndex = 167
        Me.Label21.Text = GetCachedString3291()
        '
        'Label22
        '
        Me.Label22.Anchor = AnchorStyles.Top
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = Color.LightGray
        Me.Label22.Font = New Font(GetString0(), 12.75F, FontStyle.Regular, GraphicsUnit.Point)
        Me.Label22.Location = New Point(440, 848)
        Me.Label22.Name = GetString1415()
        Me.Label22.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label22.Size = New Size(84, 28)
        Me.Label22.TabIndex = 166
        Me.Label22.Text = GetString2808()
        '
        'Label23
        '
        Me.Label23.Anchor = AnchorStyles.Top
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = Color.LightGray
        Me.Label23.Font = New Font(GetString0(), 12.75F, FontStyle.Regular, GraphicsUnit.Point)
        Me.Label23.Location = New Point(545, 848)
        Me.Label23.Name = GetCachedString2329()
        Me.Label23.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label23.Size = New Size(45, 28)
        Me.Label23.TabIndex = 165
        Me.Label23.Text = CachedString1177()
        '
        'Label25
        '
        Me.Label25.Anchor = AnchorStyles.Top
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = Color.LightGray
        Me.Label25.Font = New Font(GetString0(), 14.25F, FontStyle.Regular, GraphicsUnit.Point)
        Me.Label25.Location = New Point(510, 680)
        Me.Label25.Name = GetString2810()
        Me.Label25.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label25.Size = New Size(86, 32)
        Me.Label25.TabIndex = 160
        Me.Label25.Text = GetCachedString3292()
        '
        'Label30
        '
        Me.Label30.Anchor = AnchorStyles.Top
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = Color.LightGray
        Me.Label30.Font = New Font(GetString0(), 14.25F, FontStyle.Regular, GraphicsUnit.Point)
        Me.Label30.Location = New Point(200, 648)
        Me.Label30.Name = GetString2811()
        Me.Label30.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label30.Size = New Size(86, 32)
        Me.Label30.TabIndex = 159
        Me.Label30.Text = GetString2808()
        '
        'Label31
        '
        Me.Label31.Anchor = AnchorStyles.Top
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = Color.LightGray
        Me.Label31.Font = New Font(GetString0(), 14.25F, FontStyle.Regular, GraphicsUnit.Point)
        Me.Label31.Location = New Point(128, 643)
        Me.Label31.Name = GetCachedString3293()
        Me.Label31.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label31.Size = New Size(67, 32)
        Me.Label31.TabIndex = 158
        Me.Label31.Text = GetCachedString3294()
        '
        'Label33
        '
        Me.Label33.Anchor = AnchorStyles.Top
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = Color.LightGray
        Me.Label33.Font = New Font(GetCachedString3273(), 9.75F, FontStyle.Regular, GraphicsUnit.Point)
        Me.Label33.Location = New Point(544, 648)
        Me.Label33.Name = GetString2813()
        Me.Label33.Size = New Size(49, 23)
        Me.Label33.TabIndex = 155
        Me.Label33.Text = GetCachedString3274()
        Me.Label33.TextAlign = ContentAlignment.MiddleCenter
        '
        'Label34
        '
        Me.Label34.Anchor = AnchorStyles.Top
        Me.Label34.BackColor = Color.LightGray
        Me.Label34.Font = New Font(GetString0(), 9.0F, FontStyle.Regular, GraphicsUnit.Point)
        Me.Label34.Location = New Point(248, 560)
        Me.Label34.Name = GetString2814()
        Me.Label34.Size = New Size(104, 29)
        Me.Label34.TabIndex = 157
        Me.Label34.Text = GetCachedString3276()
        Me.Label34.TextAlign = ContentAlignment.TopCenter
        '
        'Label35
        '
        Me.Label35.Anchor = AnchorStyles.Top
        Me.Label35.BackColor = Color.LightGray
        Me.Label35.Font = New Font(GetString0(), 14.25F, FontStyle.Regular, GraphicsUnit.Point)
        Me.Label35.Location = New Point(472, 643)
        Me.Label35.Name = GetString2815()
        Me.Label35.Size = New Size(70, 32)
        Me.Label35.TabIndex = 156
        Me.Label35.Text = GetCachedString3278()
        Me.Label35.TextAlign = ContentAlignment.MiddleCenter
        '
        'MockTxtDate
        '
        Me.MockTxtDate.Anchor = AnchorStyles.Top
        Me.MockTxtDate.BackColor = Color.LightGray
        Me.MockTxtDate.BorderStyle = BorderStyle.None
        Me.MockTxtDate.Font = New Font(GetString0(), 14.25F, FontStyle.Regular, GraphicsUnit.Point)
        Me.MockTxtDate.Location = New Point(448, 607)
        Me.MockTxtDate.Name = GetCachedString2328()
        Me.MockTxtDate.ReadOnly = True
        Me.MockTxtDate.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.MockTxtDate.Size = New Size(90, 33)
        Me.MockTxtDate.TabIndex = 149
        Me.MockTxtDate.TextAlign = HorizontalAlignment.Center
        '
        'Label36
        '
        Me.Label36.Anchor = AnchorStyles.Top
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = Color.LightGray
        Me.Label36.Font = New Font(GetString0(), 14.25F, FontStyle.Regular, GraphicsUnit.Point)
        Me.Label36.Location = New Point(544, 607)
        Me.Label36.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label36.Name = GetCachedString3295()
        Me.Label36.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label36.Size = New Size(49, 32)
        Me.Label36.TabIndex = 147
        Me.Label36.Text = CachedString1177()
        Me.Label36.TextAlign = ContentAlignment.MiddleCenter
        '
        'MockTxtOffence
        '
        Me.MockTxtOffence.Anchor = AnchorStyles.Top
        Me.MockTxtOffence.BackColor = Color.LightGray
        Me.MockTxtOffence.BorderStyle = BorderStyle.None
        Me.MockTxtOffence.Font = New Font(GetString0(), 14.25F, FontStyle.Regular, GraphicsUnit.Point)
        Me.MockTxtOffence.Location = New Point(24, 607)
        Me.MockTxtOffence.Multiline = True
        Me.MockTxtOffence.Name = GetString1820()
        Me.MockTxtOffence.Size = New Size(342, 33)
        Me.MockTxtOffence.TabIndex = 150
        '
        'Label37
        '
        Me.Label37.Anchor = AnchorStyles.Top
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = Color.LightGray
        Me.Label37.Font = New Font(GetString0(), 14.25F, FontStyle.Regular, GraphicsUnit.Point)
        Me.Label37.Location = New Point(372, 607)
        Me.Label37.Name = GetCachedString3296()
        Me.Label37.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label37.Size = New Size(37, 32)
        Me.Label37.TabIndex = 148
        Me.Label37.Text = GetString1530()
        Me.Label37.TextAlign = ContentAlignment.MiddleLeft
        '
        'Label38
        '
        Me.Label38.Anchor = AnchorStyles.Top
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = Color.LightGray
        Me.Label38.Font = New Font(GetString0(), 14.25F, FontStyle.Regular, GraphicsUnit.Point)
        Me.Label38.Location = New Point(530, 573)
        Me.Label38.Name = GetCachedString3297()
        Me.Label38.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label38.Size = New Size(65, 32)
        Me.Label38.TabIndex = 144
        Me.Label38.Text = CachedString1181()
        Me.Label38.TextAlign = ContentAlignment.MiddleCenter
        '
        'MockTxtFIRNo
        '
        Me.MockTxtFIRNo.Anchor = AnchorStyles.Top
        Me.MockTxtFIRNo.BackColor = Color.LightGray
        Me.MockTxtFIRNo.BorderStyle = BorderStyle.None
        Me.MockTxtFIRNo.Font = New Font(GetString0(), 14.25F, FontStyle.Regular, GraphicsUnit.Point)
        Me.MockTxtFIRNo.Location = New Point(456, 573)
        Me.MockTxtFIRNo.Name = GetCachedString2332()
        Me.MockTxtFIRNo.ReadOnly = True
        Me.MockTxtFIRNo.Size = New Size(73, 33)
        Me.MockTxtFIRNo.TabIndex = 145
        Me.MockTxtFIRNo.TextAlign = HorizontalAlignment.Center
        '
        'Mocktxtdist
        '
        Me.Mocktxtdist.Anchor = AnchorStyles.Top
        Me.Mocktxtdist.BackColor = Color.LightGray
        Me.Mocktxtdist.BorderStyle = BorderStyle.None
        Me.Mocktxtdist.ContextMenuStrip = Me.MyContextMenu
        Me.Mocktxtdist.Font = New Font(GetString0(), 14.25F, FontStyle.Regular, GraphicsUnit.Point)
        Me.Mocktxtdist.Location = New Point(31, 680)
        Me.Mocktxtdist.Name = GetCachedString2323()
        Me.Mocktxtdist.ReadOnly = True
        Me.Mocktxtdist.Size = New Size(91, 33)
        Me.Mocktxtdist.TabIndex = 151
        '
        'MockTxtPS
        '
        Me.MockTxtPS.Anchor = AnchorStyles.Top
        Me.MockTxtPS.BackColor = Color.LightGray
        Me.MockTxtPS.BorderStyle = BorderStyle.None
        Me.MockTxtPS.Font = New Font(GetString0(), 14.25F, FontStyle.Regular, GraphicsUnit.Point)
        Me.MockTxtPS.Location = New Point(376, 216)
        Me.MockTxtPS.Name = GetCachedString2333()
        Me.MockTxtPS.ReadOnly = True
        Me.MockTxtPS.Size = New Size(130, 33)
        Me.MockTxtPS.TabIndex = 146
        '
        'Label39
        '
        Me.Label39.Anchor = AnchorStyles.Top
        Me.Label39.AutoSize = True
        Me.Label39.BackColor = Color.LightGray
        Me.Label39.Font = New Font(GetString0(), 14.25F, FontStyle.Regular, GraphicsUnit.Point)
        Me.Label39.Location = New Point(128, 573)
        Me.Label39.Name = GetCachedString3298()
        Me.Label39.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label39.Size = New Size(39, 32)
        Me.Label39.TabIndex = 142
        Me.Label39.Text = CachedString1183()
        '
        'Label40
        '
        Me.Label40.Anchor = AnchorStyles.Top
        Me.Label40.AutoSize = True
        Me.Label40.BackColor = Color.LightGray
        Me.Label40.Font = New Font(GetString0(), 14.25F, FontStyle.Regular, GraphicsUnit.Point)
        Me.Label40.Location = New Point(128, 680)
        Me.Label40.Name = GetCachedString3299()
        Me.Label40.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label40.Size = New Size(37, 32)
        Me.Label40.TabIndex = 143
        Me.Label40.Text = CachedString1185()
        '
        'Label6
        '
        Me.Label6.Anchor = AnchorStyles.Top
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = Color.LightGray
        Me.Label6.Font = New Font(GetString0(), 12.75F, FontStyle.Regular, GraphicsUnit.Point)
        Me.Label6.Location = New Point(32, 384)
        Me.Label6.Name = GetString2818()
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label6.Size = New Size(131, 28)
        Me.Label6.TabIndex = 141
        Me.Label6.Text = GetCachedString3300()
        '
        'Label8
        '
        Me.Label8.Anchor = AnchorStyles.Top
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = Color.LightGray
        Me.Label8.Font = New Font(GetString0(), 12.75F, FontStyle.Regular, GraphicsUnit.Point)
        Me.Label8.Location = New Point(176, 384)
        Me.Label8.Name = GetCachedString2535()
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label8.Size = New Size(39, 28)
        Me.Label8.TabIndex = 140
        Me.Label8.Text = GetCachedString3291()
        '
        'Label13
        '
        Me.Label13.Anchor = AnchorStyles.Top
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = Color.LightGray
        Me.Label13.Font = New Font(GetString0(), 12.75F, FontStyle.Regular, GraphicsUnit.Point)
        Me.Label13.Location = New Point(408, 384)
        Me.Label13.Name = GetCachedString3301()
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label13.Size = New Size(117, 28)
        Me.Label13.TabIndex = 139
        Me.Label13.Text = GetString2819()
        '
        'Label14
        '
        Me.Label14.Anchor = AnchorStyles.Top
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = Color.LightGray
        Me.Label14.Font = New Font(GetString0(), 12.75F, FontStyle.Regular, GraphicsUnit.Point)
        Me.Label14.Location = New Point(537, 384)
        Me.Label14.Name = GetCachedString3302()
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label14.Size = New Size(45, 28)
        Me.Label14.TabIndex = 138
        Me.Label14.Text = CachedString1177()
        '
        'Label9
        '
        Me.Label9.Anchor = AnchorStyles.Top
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = Color.LightGray
        Me.Label9.Font = New Font(GetString0(), 14.25F, FontStyle.Regular, GraphicsUnit.Point)
        Me.Label9.Location = New Point(512, 216)
        Me.Label9.Name = GetCachedString2336()
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label9.Size = New Size(86, 32)
        Me.Label9.TabIndex = 133
        Me.Label9.Text = GetCachedString3292()
        '
        'LblFIRNo
        '
        Me.LblFIRNo.Anchor = AnchorStyles.Top
        Me.LblFIRNo.AutoSize = True
        Me.LblFIRNo.BackColor = Color.LightGray
        Me.LblFIRNo.Font = New Font(GetString0(), 14.25F, FontStyle.Regular, GraphicsUnit.Point)
        Me.LblFIRNo.Location = New Point(23, 174)
        Me.LblFIRNo.Name = GetCachedString3303()
        Me.LblFIRNo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LblFIRNo.Size = New Size(110, 32)
        Me.LblFIRNo.TabIndex = 132
        Me.LblFIRNo.Text = GetCachedString3304()
        '
        'Label10
        '
        Me.Label10.Anchor = AnchorStyles.Top
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = Color.LightGray
        Me.Label10.Font = New Font(GetString0(), 14.25F, FontStyle.Regular, GraphicsUnit.Point)
        Me.Label10.Location = New Point(128, 174)
        Me.Label10.Name = GetCachedString3305()
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label10.Size = New Size(67, 32)
        Me.Label10.TabIndex = 131
        Me.Label10.Text = GetCachedString3294()
        '
        'CmbPapersize
        '
        Me.CmbPapersize.Anchor = AnchorStyles.Top
        Me.CmbPapersize.BackColor = Color.Gray
        Me.CmbPapersize.Font = New Font(CachedString1194(), 11.25F, FontStyle.Regular, GraphicsUnit.Point)
        Me.CmbPapersize.FormattingEnabled = True
        Me.CmbPapersize.Location = New Point(644, 16)
        Me.CmbPapersize.Name = GetCachedString3306()
        Me.CmbPapersize.Size = New Size(62, 28)
        Me.CmbPapersize.TabIndex = 83
        '
        'BtnPrinterSettings
        '
        Me.BtnPrinterSettings.Anchor = AnchorStyles.Top
        Me.BtnPrinterSettings.BackColor = Color.Gray
        Me.BtnPrinterSettings.FlatAppearance.BorderColor = Color.Silver
        Me.BtnPrinterSettings.FlatStyle = FlatStyle.Flat
        Me.BtnPrinterSettings.Font = New Font(GetString0(), 12.0F, FontStyle.Bold, GraphicsUnit.Point)
        Me.BtnPrinterSettings.Location = New Point(703, 85)
        Me.BtnPrinterSettings.Name = GetString3045()
        Me.BtnPrinterSettings.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.BtnPrinterSettings.Size = New Size(50, 50)
        Me.BtnPrinterSettings.TabIndex = 82
        Me.BtnPrinterSettings.TextAlign = ContentAlignment.MiddleLeft
        Me.BtnPrinterSettings.UseVisualStyleBackColor = False
        Me.BtnPrinterSettings.Visible = False
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject(CachedString1192()), Icon)
        Me.PrintPreviewDialog1.Name = CachedString1193()
        Me.PrintPreviewDialog1.Visible = False
        '
        'BtnFeedbk
        '
        Me.BtnFeedbk.Anchor = AnchorStyles.Top
        Me.BtnFeedbk.BackColor = Color.Gray
        Me.BtnFeedbk.FlatAppearance.BorderColor = Color.White
        Me.BtnFeedbk.FlatStyle = FlatStyle.Flat
        Me.BtnFeedbk.Font = New Font(GetString0(), 12.0F, FontStyle.Bold, GraphicsUnit.Point)
        Me.BtnFeedbk.Image = CType(resources.GetObject(CachedString1203()), Image)
        Me.BtnFeedbk.ImageAlign = ContentAlignment.MiddleRight
        Me.BtnFeedbk.Location = New Point(647, 90)
        Me.BtnFeedbk.Name = CachedString1204()
        Me.BtnFeedbk.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.BtnFeedbk.Size = New Size(115, 40)
        Me.BtnFeedbk.TabIndex = 160
        Me.BtnFeedbk.Text = CachedString1205()
        Me.BtnFeedbk.TextAlign = ContentAlignment.MiddleLeft
        Me.BtnFeedbk.UseVisualStyleBackColor = False
        '
        'FrmWarrant
        '
        Me.AutoScaleDimensions = New SizeF(96.0F, 96.0F)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackColor = Color.Gray
        Me.ClientSize = New Size(800, 760)
        Me.Controls.Add(Me.BtnFeedbk)
        Me.Controls.Add(Me.CmbPapersize)
        Me.Controls.Add(Me.BtnPrinterSettings)
        Me.Controls.Add(Me.BtnSubmit)
        Me.Controls.Add(Me.BtnPreview)
        Me.Controls.Add(Me.BtnUpdate)
        Me.Controls.Add(Me.BtnCancel)
        Me.Controls.Add(Me.pnlMockDhc)
        Me.Name = GetCachedString3307()
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.pnlMockDhc.ResumeLayout(False)
        Me.pnlMockDhc.PerformLayout()
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents CmbNCCWPPSTNNo As ComboBox
    Friend WithEvents LblDhcSincho As Label
    Friend WithEvents LbllEnglish As Label
    Friend WithEvents LblkeepSafe As Label
    Friend WithEvents RTBMockDhc As RichTextBox
    Friend WithEvents TxtDate As TextBox
    Friend WithEvents LblStnPP As Label
    Friend WithEvents TxtOffence As TextBox
    Friend WithEvents LblDhcNo As Label
    Friend WithEvents LblDhc As Label
    Friend WithEvents LblDist As Label
    Friend WithEvents TxtDist As TextBox
    Friend WithEvents MyContextMenu As ContextMenuStrip
    Friend WithEvents TxtPS As TextBox
    Friend WithEvents TxtFIRNo As TextBox
    Friend WithEvents MockDhc As SQLite.SQLiteCommand
    Friend WithEvents LblSrcWarrantNotice As Label
    Friend WithEvents BtnSubmit As Button
    Friend WithEvents BtnPreview As Button
    Friend WithEvents BtnUpdate As Button
    Friend WithEvents BtnCancel As Button
    Friend WithEvents LblFralise As Label
    Friend WithEvents pnlMockDhc As Panel
    Friend WithEvents LblFIRNo As Label
    Friend WithEvents LblPS As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents Label30 As Label
    Friend WithEvents Label31 As Label
    Friend WithEvents Label32 As Label
    Friend WithEvents Label33 As Label
    Friend WithEvents Label34 As Label
    Friend WithEvents Label35 As Label
    Friend WithEvents MockTxtDate As TextBox
    Friend WithEvents Label36 As Label
    Friend WithEvents MockTxtOffence As TextBox
    Friend WithEvents Label37 As Label
    Friend WithEvents Label38 As Label
    Friend WithEvents MockTxtFIRNo As TextBox
    Friend WithEvents Mocktxtdist As TextBox
    Friend WithEvents MockTxtPS As TextBox
    Friend WithEvents Label39 As Label
    Friend WithEvents Label40 As Label
    Friend WithEvents MockDhcAddInfo As RichTextBox
    Friend WithEvents Label41 As Label
    Friend WithEvents Label42 As Label
    Friend WithEvents Label43 As Label
    Friend WithEvents Label44 As Label
    Friend WithEvents MockPS As TextBox
    Friend WithEvents TxtMockPS As TextBox
    Friend WithEvents CmbPapersize As ComboBox
    Friend WithEvents BtnPrinterSettings As Button
    Friend WithEvents PrintDocument1 As Printing.PrintDocument
    Friend WithEvents PrintPreviewDialog1 As PrintPreviewDialog
    Friend WithEvents Label27 As Label
    Friend WithEvents Label28 As Label
    Friend WithEvents Label29 As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents BtnFeedbk As Button
End Class
End Namespace
