Imports App.Strings

Namespace FirEditing
Partial Class FirDetailForm
    Inherits System.Windows.Forms.Form

    Protected Overrides Sub Dispose(disposing As Boolean)
        If disposing AndAlso (components IsNot Nothing) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer
    Private PrintDocument1 As System.Drawing.Printing.PrintDocument
    Private SQLiteCommand1 As System.Data.SQLite.SQLiteCommand
    Private PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Private ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Private PrintPreviewDialog2 As System.Windows.Forms.PrintPreviewDialog
    Private PrintDocument2 As System.Drawing.Printing.PrintDocument
    Private BtnPhotoScan As System.Windows.Forms.Button
    Private PrintDocument3 As System.Drawing.Printing.PrintDocument
    Private CmbPaperSize As System.Windows.Forms.ComboBox
    Private btnPrintThisFirCopy As System.Windows.Forms.Button
    Private SQLiteCommand2 As System.Data.SQLite.SQLiteCommand
    Private PrintPreviewDialog3 As System.Windows.Forms.PrintPreviewDialog
    Private PicAddressSignImage As System.Windows.Forms.PictureBox
    Private LblFooter As System.Windows.Forms.Label
    Private btnPreview As System.Windows.Forms.Button
    Private PanelFir As System.Windows.Forms.Panel
    Private TxtStationName As System.Windows.Forms.TextBox
    Private CmbSelectFirNo As System.Windows.Forms.ComboBox
    Private LblStationCaption As System.Windows.Forms.Label
    Private LblVichar As System.Windows.Forms.Label
    Private RtxVicharKinava As System.Windows.Forms.RichTextBox
    Private Fir0New As System.Windows.Forms.TextBox
    Private LblFirDate As System.Windows.Forms.Label
    Private TxtOffence As System.Windows.Forms.TextBox
    Private LblOffence As System.Windows.Forms.Label
    Private LblFirNo As System.Windows.Forms.Label
    Private TxtFirNumber As System.Windows.Forms.TextBox
    Private CmbPolStationName As System.Windows.Forms.TextBox
    Private LblPoliceStation As System.Windows.Forms.Label
    Private ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Private PrintButton As System.Windows.Forms.Button
    Private BtnFirCancel As System.Windows.Forms.Button
    Private LblHeaderLeft As System.Windows.Forms.Label
    Private LblHeaderRight As System.Windows.Forms.Label
    Private LblStationSuffix As System.Windows.Forms.Label
    Private BtnFirPrintPreview As System.Windows.Forms.Button
    Private LblDateLine As System.Windows.Forms.Label
    Private LblSubject As System.Windows.Forms.Label
    Private LblMudai As System.Windows.Forms.Label
    Private TxtMudai As System.Windows.Forms.TextBox
    Private LblSignature As System.Windows.Forms.Label
    Private LblTitle As System.Windows.Forms.Label
    Private LblSubjectLine As System.Windows.Forms.Label

    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FirDetailForm))
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.SQLiteCommand1 = New System.Data.SQLite.SQLiteCommand()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.PrintPreviewDialog2 = New System.Windows.Forms.PrintPreviewDialog()
        Me.PrintDocument2 = New System.Drawing.Printing.PrintDocument()
        Me.BtnPhotoScan = New System.Windows.Forms.Button()
        Me.PrintDocument3 = New System.Drawing.Printing.PrintDocument()
        Me.CmbPaperSize = New System.Windows.Forms.ComboBox()
        Me.btnPrintThisFirCopy = New System.Windows.Forms.Button()
        Me.SQLiteCommand2 = New System.Data.SQLite.SQLiteCommand()
        Me.PrintPreviewDialog3 = New System.Windows.Forms.PrintPreviewDialog()
        Me.PicAddressSignImage = New System.Windows.Forms.PictureBox()
        Me.LblFooter = New System.Windows.Forms.Label()
        Me.btnPreview = New System.Windows.Forms.Button()
        Me.PanelFir = New System.Windows.Forms.Panel()
        Me.LblSubjectLine = New System.Windows.Forms.Label()
        Me.LblDateLine = New System.Windows.Forms.Label()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.LblSignature = New System.Windows.Forms.Label()
        Me.TxtMudai = New System.Windows.Forms.TextBox()
        Me.LblMudai = New System.Windows.Forms.Label()
        Me.LblSubject = New System.Windows.Forms.Label()
        Me.LblStationSuffix = New System.Windows.Forms.Label()
        Me.LblHeaderLeft = New System.Windows.Forms.Label()
        Me.LblHeaderRight = New System.Windows.Forms.Label()
        Me.TxtStationName = New System.Windows.Forms.TextBox()
        Me.CmbSelectFirNo = New System.Windows.Forms.ComboBox()
        Me.LblStationCaption = New System.Windows.Forms.Label()
        Me.LblVichar = New System.Windows.Forms.Label()
        Me.RtxVicharKinava = New System.Windows.Forms.RichTextBox()
        Me.Fir0New = New System.Windows.Forms.TextBox()
        Me.LblFirDate = New System.Windows.Forms.Label()
        Me.TxtOffence = New System.Windows.Forms.TextBox()
        Me.LblOffence = New System.Windows.Forms.Label()
        Me.LblFirNo = New System.Windows.Forms.Label()
        Me.TxtFirNumber = New System.Windows.Forms.TextBox()
        Me.CmbPolStationName = New System.Windows.Forms.TextBox()
        Me.LblPoliceStation = New System.Windows.Forms.Label()
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.PrintButton = New System.Windows.Forms.Button()
        Me.BtnFirCancel = New System.Windows.Forms.Button()
        Me.BtnFirPrintPreview = New System.Windows.Forms.Button()
        CType(Me.PicAddressSignImage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelFir.SuspendLayout()
        Me.SuspendLayout()
        '
        'SQLiteCommand1
        '
        Me.SQLiteCommand1.CommandText = Nothing
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject(StringTable.CachedString1192()), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = StringTable.CachedString1193()
        Me.PrintPreviewDialog1.Visible = False
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Name = StringTable.CachedString1166()
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(61, 4)
        '
        'PrintPreviewDialog2
        '
        Me.PrintPreviewDialog2.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog2.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog2.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog2.Enabled = True
        Me.PrintPreviewDialog2.Icon = CType(resources.GetObject(StringTable.PreviewDialog2IconKey()), System.Drawing.Icon)
        Me.PrintPreviewDialog2.Name = StringTable.CachedString1193()
        Me.PrintPreviewDialog2.Visible = False
        '
        'BtnPhotoScan
        '
        Me.BtnPhotoScan.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.BtnPhotoScan.BackColor = System.Drawing.Color.Gray
        Me.BtnPhotoScan.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.BtnPhotoScan.FlatAppearance.MouseOverBackColor = System.Drawing.Color.CornflowerBlue
        Me.BtnPhotoScan.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnPhotoScan.Font = New System.Drawing.Font(StringTable.GetString0(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.BtnPhotoScan.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnPhotoScan.Location = New System.Drawing.Point(627, 356)
        Me.BtnPhotoScan.Name = StringTable.PhotoScanButtonName()
        Me.BtnPhotoScan.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.BtnPhotoScan.Size = New System.Drawing.Size(115, 40)
        Me.BtnPhotoScan.TabIndex = 138
        Me.BtnPhotoScan.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnPhotoScan.UseVisualStyleBackColor = False
        Me.BtnPhotoScan.Visible = False
        '
        'CmbPaperSize
        '
        Me.CmbPaperSize.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.CmbPaperSize.BackColor = System.Drawing.Color.Gray
        Me.CmbPaperSize.Font = New System.Drawing.Font(StringTable.CachedString1194(), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.CmbPaperSize.FormattingEnabled = True
        Me.CmbPaperSize.Location = New System.Drawing.Point(624, 28)
        Me.CmbPaperSize.Name = StringTable.PaperSizeComboName()
        Me.CmbPaperSize.Size = New System.Drawing.Size(65, 28)
        Me.CmbPaperSize.TabIndex = 137
        '
        'btnPrintThisFirCopy
        '
        Me.btnPrintThisFirCopy.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnPrintThisFirCopy.BackColor = System.Drawing.Color.Gray
        Me.btnPrintThisFirCopy.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnPrintThisFirCopy.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(0, 192, 0)
        Me.btnPrintThisFirCopy.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPrintThisFirCopy.Font = New System.Drawing.Font(StringTable.GetString0(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.btnPrintThisFirCopy.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnPrintThisFirCopy.Location = New System.Drawing.Point(627, 402)
        Me.btnPrintThisFirCopy.Name = StringTable.GetString249()
        Me.btnPrintThisFirCopy.Size = New System.Drawing.Size(115, 40)
        Me.btnPrintThisFirCopy.TabIndex = 136
        Me.btnPrintThisFirCopy.Text = StringTable.CachedString1189()
        Me.btnPrintThisFirCopy.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnPrintThisFirCopy.UseVisualStyleBackColor = False
        Me.btnPrintThisFirCopy.Visible = False
        '
        'SQLiteCommand2
        '
        Me.SQLiteCommand2.CommandText = Nothing
        '
        'PrintPreviewDialog3
        '
        Me.PrintPreviewDialog3.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog3.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog3.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog3.Enabled = True
        Me.PrintPreviewDialog3.Icon = CType(resources.GetObject(StringTable.PreviewDialog3IconKey()), System.Drawing.Icon)
        Me.PrintPreviewDialog3.Name = StringTable.CachedString1193()
        Me.PrintPreviewDialog3.Visible = False
        '
        'PicAddressSignImage
        '
        Me.PicAddressSignImage.BackColor = System.Drawing.Color.LightGray
        Me.PicAddressSignImage.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PicAddressSignImage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PicAddressSignImage.Location = New System.Drawing.Point(508, 540)
        Me.PicAddressSignImage.Name = StringTable.SignImageBoxName()
        Me.PicAddressSignImage.Size = New System.Drawing.Size(64, 80)
        Me.PicAddressSignImage.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicAddressSignImage.TabIndex = 261
        Me.PicAddressSignImage.TabStop = False
        Me.PicAddressSignImage.Tag = StringTable.GetString246()
        Me.PicAddressSignImage.Visible = False
        '
        'LblFooter
        '
        Me.LblFooter.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LblFooter.BackColor = System.Drawing.Color.LightGray
        Me.LblFooter.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.LblFooter.Location = New System.Drawing.Point(6, 377)
        Me.LblFooter.Name = StringTable.GetString185()
        Me.LblFooter.Size = New System.Drawing.Size(582, 81)
        Me.LblFooter.TabIndex = 255
        Me.LblFooter.Text = StringTable.FooterLabelText()
        Me.LblFooter.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnPreview
        '
        Me.btnPreview.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnPreview.BackColor = System.Drawing.Color.Gray
        Me.btnPreview.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnPreview.FlatAppearance.MouseOverBackColor = System.Drawing.Color.CornflowerBlue
        Me.btnPreview.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPreview.Font = New System.Drawing.Font(StringTable.GetString0(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.btnPreview.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnPreview.Location = New System.Drawing.Point(627, 175)
        Me.btnPreview.Name = StringTable.PreviewButtonName()
        Me.btnPreview.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btnPreview.Size = New System.Drawing.Size(115, 40)
        Me.btnPreview.TabIndex = 135
        Me.btnPreview.Text = StringTable.GetString771()
        Me.btnPreview.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPreview.UseVisualStyleBackColor = False
        '
        'PanelFir
        '
        Me.PanelFir.AllowDrop = True
        Me.PanelFir.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PanelFir.BackColor = System.Drawing.Color.LightGray
        Me.PanelFir.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PanelFir.Controls.Add(Me.LblSubjectLine)
        Me.PanelFir.Controls.Add(Me.LblDateLine)
        Me.PanelFir.Controls.Add(Me.LblTitle)
        Me.PanelFir.Controls.Add(Me.LblSignature)
        Me.PanelFir.Controls.Add(Me.TxtMudai)
        Me.PanelFir.Controls.Add(Me.LblMudai)
        Me.PanelFir.Controls.Add(Me.LblSubject)
        Me.PanelFir.Controls.Add(Me.LblStationSuffix)
        Me.PanelFir.Controls.Add(Me.LblHeaderLeft)
        Me.PanelFir.Controls.Add(Me.LblHeaderRight)
        Me.PanelFir.Controls.Add(Me.PicAddressSignImage)
        Me.PanelFir.Controls.Add(Me.LblFooter)
        Me.PanelFir.Controls.Add(Me.TxtStationName)
        Me.PanelFir.Controls.Add(Me.CmbSelectFirNo)
        Me.PanelFir.Controls.Add(Me.LblStationCaption)
        Me.PanelFir.Controls.Add(Me.LblVichar)
        Me.PanelFir.Controls.Add(Me.RtxVicharKinava)
        Me.PanelFir.Controls.Add(Me.Fir0New)
        Me.PanelFir.Controls.Add(Me.LblFirDate)
        Me.PanelFir.Controls.Add(Me.TxtOffence)
        Me.PanelFir.Controls.Add(Me.LblOffence)
        Me.PanelFir.Controls.Add(Me.LblFirNo)
        Me.PanelFir.Controls.Add(Me.TxtFirNumber)
        Me.PanelFir.Controls.Add(Me.CmbPolStationName)
        Me.PanelFir.Controls.Add(Me.LblPoliceStation)
        Me.PanelFir.Font = New System.Drawing.Font(StringTable.GetCachedString2310(), 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point)
        Me.PanelFir.Location = New System.Drawing.Point(11, 8)
        Me.PanelFir.Name = StringTable.FirPanelName()
        Me.PanelFir.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.PanelFir.Size = New System.Drawing.Size(607, 852)
        Me.PanelFir.TabIndex = 132
        '
        'LblSubjectLine
        '
        Me.LblSubjectLine.AutoSize = True
        Me.LblSubjectLine.Font = New System.Drawing.Font(StringTable.GetString0(), 11.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point)
        Me.LblSubjectLine.Location = New System.Drawing.Point(328, 195)
        Me.LblSubjectLine.Name = StringTable.SubjectLineLabelName()
        Me.LblSubjectLine.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LblSubjectLine.Size = New System.Drawing.Size(117, 26)
        Me.LblSubjectLine.TabIndex = 278
        Me.LblSubjectLine.Text = StringTable.LineLabelText()
        '
        'LblDateLine
        '
        Me.LblDateLine.AutoSize = True
        Me.LblDateLine.Font = New System.Drawing.Font(StringTable.GetString0(), 11.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point)
        Me.LblDateLine.Location = New System.Drawing.Point(258, 142)
        Me.LblDateLine.Name = StringTable.DateLineLabelName()
        Me.LblDateLine.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LblDateLine.Size = New System.Drawing.Size(117, 26)
        Me.LblDateLine.TabIndex = 277
        Me.LblDateLine.Text = StringTable.LineLabelText()
        '
        'LblTitle
        '
        Me.LblTitle.AutoSize = True
        Me.LblTitle.BackColor = System.Drawing.Color.LightGray
        Me.LblTitle.Font = New System.Drawing.Font(StringTable.GetString0(), 27.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point)
        Me.LblTitle.Location = New System.Drawing.Point(258, 47)
        Me.LblTitle.Name = StringTable.TitleLabelName()
        Me.LblTitle.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LblTitle.Size = New System.Drawing.Size(87, 62)
        Me.LblTitle.TabIndex = 276
        Me.LblTitle.Text = "पोलिस ठाणे"
        Me.LblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblSignature
        '
        Me.LblSignature.AutoSize = True
        Me.LblSignature.BackColor = System.Drawing.Color.LightGray
        Me.LblSignature.Font = New System.Drawing.Font(StringTable.GetString0(), 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point)
        Me.LblSignature.Location = New System.Drawing.Point(61, 521)
        Me.LblSignature.Name = StringTable.SignatureLabelName()
        Me.LblSignature.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LblSignature.Size = New System.Drawing.Size(119, 35)
        Me.LblSignature.TabIndex = 275
        Me.LblSignature.Text = StringTable.SignatureLabelText()
        Me.LblSignature.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtMudai
        '
        Me.TxtMudai.BackColor = System.Drawing.Color.LightGray
        Me.TxtMudai.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtMudai.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.TxtMudai.Location = New System.Drawing.Point(21, 234)
        Me.TxtMudai.Name = StringTable.CachedString1167()
        Me.TxtMudai.ReadOnly = True
        Me.TxtMudai.Size = New System.Drawing.Size(489, 33)
        Me.TxtMudai.TabIndex = 274
        '
        'LblMudai
        '
        Me.LblMudai.AutoSize = True
        Me.LblMudai.BackColor = System.Drawing.Color.LightGray
        Me.LblMudai.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point)
        Me.LblMudai.Location = New System.Drawing.Point(508, 234)
        Me.LblMudai.Name = StringTable.CachedString1172()
        Me.LblMudai.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LblMudai.Size = New System.Drawing.Size(80, 32)
        Me.LblMudai.TabIndex = 273
        Me.LblMudai.Text = StringTable.CachedString1173()
        Me.LblMudai.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblSubject
        '
        Me.LblSubject.AutoSize = True
        Me.LblSubject.BackColor = System.Drawing.Color.LightGray
        Me.LblSubject.Font = New System.Drawing.Font(StringTable.GetString0(), 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point)
        Me.LblSubject.Location = New System.Drawing.Point(436, 186)
        Me.LblSubject.Name = StringTable.SubjectLabelName()
        Me.LblSubject.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LblSubject.Size = New System.Drawing.Size(149, 35)
        Me.LblSubject.TabIndex = 272
        Me.LblSubject.Text = StringTable.SubjectLabelText()
        Me.LblSubject.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblStationSuffix
        '
        Me.LblStationSuffix.AutoSize = True
        Me.LblStationSuffix.BackColor = System.Drawing.Color.LightGray
        Me.LblStationSuffix.Font = New System.Drawing.Font(StringTable.GetString0(), 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point)
        Me.LblStationSuffix.Location = New System.Drawing.Point(371, 133)
        Me.LblStationSuffix.Name = StringTable.StationSuffixLabelName()
        Me.LblStationSuffix.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LblStationSuffix.Size = New System.Drawing.Size(44, 35)
        Me.LblStationSuffix.TabIndex = 270
        Me.LblStationSuffix.Text = StringTable.StationSuffixLabelText()
        Me.LblStationSuffix.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblHeaderLeft
        '
        Me.LblHeaderLeft.AutoSize = True
        Me.LblHeaderLeft.Font = New System.Drawing.Font(StringTable.GetString0(), 11.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point)
        Me.LblHeaderLeft.Location = New System.Drawing.Point(142, 8)
        Me.LblHeaderLeft.Name = StringTable.HeaderLeftLabelName()
        Me.LblHeaderLeft.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LblHeaderLeft.Size = New System.Drawing.Size(273, 26)
        Me.LblHeaderLeft.TabIndex = 269
        Me.LblHeaderLeft.Text = StringTable.HeaderLeftLabelText()
        '
        'LblHeaderRight
        '
        Me.LblHeaderRight.AutoSize = True
        Me.LblHeaderRight.Font = New System.Drawing.Font(StringTable.GetString0(), 11.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point)
        Me.LblHeaderRight.Location = New System.Drawing.Point(488, 8)
        Me.LblHeaderRight.Name = StringTable.HeaderRightLabelName()
        Me.LblHeaderRight.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LblHeaderRight.Size = New System.Drawing.Size(64, 26)
        Me.LblHeaderRight.TabIndex = 268
        Me.LblHeaderRight.Text = StringTable.HeaderRightLabelText()
        '
        'TxtStationName
        '
        Me.TxtStationName.BackColor = System.Drawing.Color.LightGray
        Me.TxtStationName.Font = New System.Drawing.Font(StringTable.GetString0(), 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point)
        Me.TxtStationName.Location = New System.Drawing.Point(419, 129)
        Me.TxtStationName.Name = StringTable.StationNameTextBoxName()
        Me.TxtStationName.Size = New System.Drawing.Size(91, 43)
        Me.TxtStationName.TabIndex = 2
        '
        'CmbSelectFirNo
        '
        Me.CmbSelectFirNo.BackColor = System.Drawing.Color.LightGray
        Me.CmbSelectFirNo.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.CmbSelectFirNo.FormattingEnabled = True
        Me.CmbSelectFirNo.Location = New System.Drawing.Point(396, 47)
        Me.CmbSelectFirNo.Name = StringTable.SelectFirComboName()
        Me.CmbSelectFirNo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CmbSelectFirNo.Size = New System.Drawing.Size(101, 40)
        Me.CmbSelectFirNo.TabIndex = 1
        '
        'LblStationCaption
        '
        Me.LblStationCaption.AutoSize = True
        Me.LblStationCaption.BackColor = System.Drawing.Color.LightGray
        Me.LblStationCaption.Font = New System.Drawing.Font(StringTable.GetString0(), 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point)
        Me.LblStationCaption.Location = New System.Drawing.Point(510, 133)
        Me.LblStationCaption.Name = StringTable.StationCaptionLabelName()
        Me.LblStationCaption.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LblStationCaption.Size = New System.Drawing.Size(75, 35)
        Me.LblStationCaption.TabIndex = 219
        Me.LblStationCaption.Text = StringTable.StationCaptionLabelText()
        Me.LblStationCaption.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblVichar
        '
        Me.LblVichar.BackColor = System.Drawing.Color.LightGray
        Me.LblVichar.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.LblVichar.Location = New System.Drawing.Point(544, 322)
        Me.LblVichar.Name = StringTable.CachedString1170()
        Me.LblVichar.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LblVichar.Size = New System.Drawing.Size(39, 34)
        Me.LblVichar.TabIndex = 212
        Me.LblVichar.Text = StringTable.GetCachedString2254()
        Me.LblVichar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RtxVicharKinava
        '
        Me.RtxVicharKinava.BackColor = System.Drawing.Color.LightGray
        Me.RtxVicharKinava.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RtxVicharKinava.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.RtxVicharKinava.Location = New System.Drawing.Point(21, 327)
        Me.RtxVicharKinava.Name = StringTable.GetString946()
        Me.RtxVicharKinava.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.RtxVicharKinava.Size = New System.Drawing.Size(515, 29)
        Me.RtxVicharKinava.TabIndex = 73
        Me.RtxVicharKinava.Tag = StringTable.GetString246()
        Me.RtxVicharKinava.Text = StringTable.GetString246()
        '
        'Fir0New
        '
        Me.Fir0New.BackColor = System.Drawing.Color.LightGray
        Me.Fir0New.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Fir0New.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.Fir0New.Location = New System.Drawing.Point(328, 285)
        Me.Fir0New.Name = StringTable.CachedString1169()
        Me.Fir0New.ReadOnly = True
        Me.Fir0New.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Fir0New.Size = New System.Drawing.Size(87, 33)
        Me.Fir0New.TabIndex = 30
        Me.Fir0New.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LblFirDate
        '
        Me.LblFirDate.AutoSize = True
        Me.LblFirDate.BackColor = System.Drawing.Color.LightGray
        Me.LblFirDate.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.LblFirDate.Location = New System.Drawing.Point(413, 284)
        Me.LblFirDate.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LblFirDate.Name = StringTable.GetString1529()
        Me.LblFirDate.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LblFirDate.Size = New System.Drawing.Size(49, 32)
        Me.LblFirDate.TabIndex = 10
        Me.LblFirDate.Text = StringTable.CachedString1177()
        Me.LblFirDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtOffence
        '
        Me.TxtOffence.BackColor = System.Drawing.Color.LightGray
        Me.TxtOffence.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtOffence.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.TxtOffence.Location = New System.Drawing.Point(160, 283)
        Me.TxtOffence.Multiline = True
        Me.TxtOffence.Name = StringTable.CachedString1168()
        Me.TxtOffence.Size = New System.Drawing.Size(134, 35)
        Me.TxtOffence.TabIndex = 31
        '
        'LblOffence
        '
        Me.LblOffence.BackColor = System.Drawing.Color.LightGray
        Me.LblOffence.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.LblOffence.Location = New System.Drawing.Point(296, 280)
        Me.LblOffence.Name = StringTable.CachedString1174()
        Me.LblOffence.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LblOffence.Size = New System.Drawing.Size(38, 36)
        Me.LblOffence.TabIndex = 20
        Me.LblOffence.Text = StringTable.GetString1530()
        Me.LblOffence.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblFirNo
        '
        Me.LblFirNo.BackColor = System.Drawing.Color.LightGray
        Me.LblFirNo.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.LblFirNo.Location = New System.Drawing.Point(520, 284)
        Me.LblFirNo.Name = StringTable.CachedString1180()
        Me.LblFirNo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LblFirNo.Size = New System.Drawing.Size(67, 28)
        Me.LblFirNo.TabIndex = 2
        Me.LblFirNo.Text = StringTable.CachedString1181()
        Me.LblFirNo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtFirNumber
        '
        Me.TxtFirNumber.BackColor = System.Drawing.Color.LightGray
        Me.TxtFirNumber.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtFirNumber.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.TxtFirNumber.Location = New System.Drawing.Point(454, 287)
        Me.TxtFirNumber.Name = StringTable.GetString712()
        Me.TxtFirNumber.ReadOnly = True
        Me.TxtFirNumber.Size = New System.Drawing.Size(74, 33)
        Me.TxtFirNumber.TabIndex = 4
        Me.TxtFirNumber.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CmbPolStationName
        '
        Me.CmbPolStationName.BackColor = System.Drawing.Color.LightGray
        Me.CmbPolStationName.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.CmbPolStationName.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.CmbPolStationName.Location = New System.Drawing.Point(6, 284)
        Me.CmbPolStationName.Name = StringTable.CachedString1179()
        Me.CmbPolStationName.ReadOnly = True
        Me.CmbPolStationName.Size = New System.Drawing.Size(106, 33)
        Me.CmbPolStationName.TabIndex = 5
        '
        'LblPoliceStation
        '
        Me.LblPoliceStation.AutoSize = True
        Me.LblPoliceStation.BackColor = System.Drawing.Color.LightGray
        Me.LblPoliceStation.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.LblPoliceStation.Location = New System.Drawing.Point(112, 286)
        Me.LblPoliceStation.Name = StringTable.CachedString1182()
        Me.LblPoliceStation.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LblPoliceStation.Size = New System.Drawing.Size(39, 32)
        Me.LblPoliceStation.TabIndex = 0
        Me.LblPoliceStation.Text = StringTable.CachedString1183()
        Me.LblPoliceStation.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Name = StringTable.CachedString1166()
        Me.ContextMenuStrip2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(61, 4)
        '
        'PrintButton
        '
        Me.PrintButton.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PrintButton.BackColor = System.Drawing.Color.Gray
        Me.PrintButton.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.PrintButton.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(0, 192, 0)
        Me.PrintButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PrintButton.Font = New System.Drawing.Font(StringTable.GetString0(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.PrintButton.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PrintButton.Location = New System.Drawing.Point(627, 402)
        Me.PrintButton.Name = StringTable.GetString248()
        Me.PrintButton.Size = New System.Drawing.Size(115, 40)
        Me.PrintButton.TabIndex = 134
        Me.PrintButton.Text = StringTable.CachedString1188()
        Me.PrintButton.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PrintButton.UseVisualStyleBackColor = False
        Me.PrintButton.Visible = False
        '
        'BtnFirCancel
        '
        Me.BtnFirCancel.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.BtnFirCancel.BackColor = System.Drawing.Color.Gray
        Me.BtnFirCancel.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.BtnFirCancel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(255, 128, 128)
        Me.BtnFirCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnFirCancel.Font = New System.Drawing.Font(StringTable.GetString0(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.BtnFirCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnFirCancel.Location = New System.Drawing.Point(627, 235)
        Me.BtnFirCancel.Name = StringTable.GetString247()
        Me.BtnFirCancel.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.BtnFirCancel.Size = New System.Drawing.Size(115, 40)
        Me.BtnFirCancel.TabIndex = 133
        Me.BtnFirCancel.Text = StringTable.CachedString1187()
        Me.BtnFirCancel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnFirCancel.UseVisualStyleBackColor = False
        '
        'BtnFirPrintPreview
        '
        Me.BtnFirPrintPreview.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.BtnFirPrintPreview.BackColor = System.Drawing.Color.Gray
        Me.BtnFirPrintPreview.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BtnFirPrintPreview.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnFirPrintPreview.Font = New System.Drawing.Font(StringTable.GetString0(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.BtnFirPrintPreview.Image = CType(resources.GetObject(StringTable.CachedString1203()), System.Drawing.Image)
        Me.BtnFirPrintPreview.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnFirPrintPreview.Location = New System.Drawing.Point(627, 116)
        Me.BtnFirPrintPreview.Name = StringTable.CachedString1204()
        Me.BtnFirPrintPreview.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.BtnFirPrintPreview.Size = New System.Drawing.Size(115, 40)
        Me.BtnFirPrintPreview.TabIndex = 188
        Me.BtnFirPrintPreview.Text = StringTable.PrintPreviewButtonText()
        Me.BtnFirPrintPreview.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnFirPrintPreview.UseVisualStyleBackColor = False
        '
        'FirDetailForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.Gray
        Me.ClientSize = New System.Drawing.Size(771, 701)
        Me.Controls.Add(Me.BtnFirPrintPreview)
        Me.Controls.Add(Me.BtnPhotoScan)
        Me.Controls.Add(Me.CmbPaperSize)
        Me.Controls.Add(Me.btnPrintThisFirCopy)
        Me.Controls.Add(Me.btnPreview)
        Me.Controls.Add(Me.PanelFir)
        Me.Controls.Add(Me.PrintButton)
        Me.Controls.Add(Me.BtnFirCancel)
        Me.Name = StringTable.FirDetailFormName()
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.PicAddressSignImage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelFir.ResumeLayout(False)
        Me.PanelFir.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
