Imports App.Strings

Namespace FirEditing
    Partial Class FirEditForm3
        Inherits System.Windows.Forms.Form

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing AndAlso (components IsNot Nothing) Then
                components.Dispose()
            End If
            MyBase.Dispose(disposing)
        End Sub

        Private components As System.ComponentModel.IContainer

        Private Sub InitializeComponent()
            components = New System.ComponentModel.Container()
            Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FirEditForm3))
            BtnClose = New Button()
            btnDel = New Button()
            _notesTextBox = New RichTextBox()
            ResultTextTriple = New RichTextBox()
            btnCancel = New Button()
            CancelBtn = New Button()
            ContextMenuStrip1 = New ContextMenuStrip(components)
            txtDistrict = New TextBox()
            cbName = New ComboBox()
            txtPS = New TextBox()
            lblThana = New Label()
            lblCity = New Label()
            Panel1 = New Panel()
            Label7 = New Label()
            _bodyTextBox = New RichTextBox()
            _summaryTextBox = New RichTextBox()
            txtMudai = New TextBox()
            Label6 = New Label()
            PsPrintDocument = New System.Drawing.Printing.PrintDocument()
            PsPrintDocumentPreviewDialog = New PrintPreviewDialog()
            btnCloseAlt = New Button()
            cbPaperSizeSelected = New ComboBox()
            btnApproved = New Button()
            btnCopy = New Button()
            btnPrev = New Button()
            btnNext = New Button()
            BtnSaveAndClose = New Button()
            GroupBox1 = New GroupBox()
            GroupBox2 = New GroupBox()
            BtnSave = New Button()
            Panel1.SuspendLayout()
            GroupBox1.SuspendLayout()
            GroupBox2.SuspendLayout()
            SuspendLayout()
            ' 
            ' BtnClose
            ' 
            BtnClose.Anchor = AnchorStyles.Top
            BtnClose.BackColor = Color.Gray
            BtnClose.FlatAppearance.BorderColor = Color.White
            BtnClose.FlatStyle = FlatStyle.Flat
            BtnClose.Font = New Font(StringTable.GetString0(), 12.0F, FontStyle.Bold, GraphicsUnit.Point)
            BtnClose.ImageAlign = ContentAlignment.MiddleRight
            BtnClose.Location = New Point(7, 150)
            BtnClose.Name = StringTable.GetString247()
            BtnClose.RightToLeft = RightToLeft.Yes
            BtnClose.Size = New Size(114, 50)
            BtnClose.TabIndex = 41
            BtnClose.Text = StringTable.CachedString1187()
            BtnClose.TextAlign = ContentAlignment.MiddleLeft
            BtnClose.UseVisualStyleBackColor = False
            ' 
            ' btnDel
            ' 
            btnDel.Anchor = AnchorStyles.Top
            btnDel.BackColor = Color.Gray
            btnDel.FlatAppearance.BorderColor = Color.Silver
            btnDel.FlatStyle = FlatStyle.Flat
            btnDel.Font = New Font(StringTable.GetString0(), 12.0F, FontStyle.Bold, GraphicsUnit.Point)
            btnDel.Location = New Point(795, 62)
            btnDel.Name = StringTable.GetString249()
            btnDel.Size = New Size(50, 50)
            btnDel.TabIndex = 44
            btnDel.TextAlign = ContentAlignment.MiddleRight
            btnDel.UseVisualStyleBackColor = False
            btnDel.Visible = False
            ' 
            ' _notesTextBox
            ' 
            _notesTextBox.BackColor = Color.LightGray
            _notesTextBox.BorderStyle = BorderStyle.FixedSingle
            _notesTextBox.EnableAutoDragDrop = True
            _notesTextBox.Font = New Font(StringTable.GetString0(), 12.0F, FontStyle.Regular, GraphicsUnit.Point)
            _notesTextBox.Location = New Point(7, 135)
            _notesTextBox.Name = StringTable.GetString275()
            _notesTextBox.RightToLeft = RightToLeft.Yes
            _notesTextBox.ScrollBars = RichTextBoxScrollBars.None
            _notesTextBox.Size = New Size(530, 150)
            _notesTextBox.TabIndex = 161
            _notesTextBox.Text = StringTable.GetString246()
            AddHandler _notesTextBox.TextChanged, AddressOf RichTextBox_TextChanged
            ' 
            ' ResultTextTriple
            ' 
            ResultTextTriple.BackColor = Color.LightGray
            ResultTextTriple.BorderStyle = BorderStyle.None
            ResultTextTriple.EnableAutoDragDrop = True
            ResultTextTriple.Font = New Font(StringTable.GetString0(), 18.0F, FontStyle.Bold Or FontStyle.Underline, GraphicsUnit.Point)
            ResultTextTriple.Location = New Point(7, 291)
            ResultTextTriple.Name = StringTable.GetString271()
            ResultTextTriple.RightToLeft = RightToLeft.Yes
            ResultTextTriple.ScrollBars = RichTextBoxScrollBars.None
            ResultTextTriple.Size = New Size(588, 50)
            ResultTextTriple.TabIndex = 16
            ResultTextTriple.Text = StringTable.GetString246()
            ' 
            ' btnCancel
            ' 
            btnCancel.Anchor = AnchorStyles.Top
            btnCancel.BackColor = Color.Gray
            btnCancel.FlatAppearance.BorderColor = Color.White
            btnCancel.FlatStyle = FlatStyle.Flat
            btnCancel.Font = New Font(StringTable.GetString0(), 12.0F, FontStyle.Bold, GraphicsUnit.Point)
            btnCancel.ImageAlign = ContentAlignment.MiddleRight
            btnCancel.Location = New Point(7, 92)
            btnCancel.Name = StringTable.jsn()
            btnCancel.RightToLeft = RightToLeft.Yes
            btnCancel.Size = New Size(113, 50)
            btnCancel.TabIndex = 43
            btnCancel.Text = StringTable.GetString771()
            btnCancel.TextAlign = ContentAlignment.MiddleLeft
            btnCancel.UseVisualStyleBackColor = False
            ' 
            ' CancelBtn
            ' 
            CancelBtn.Anchor = AnchorStyles.Top
            CancelBtn.BackColor = Color.Gray
            CancelBtn.FlatAppearance.BorderColor = Color.Silver
            CancelBtn.FlatStyle = FlatStyle.Flat
            CancelBtn.Font = New Font(StringTable.GetString0(), 12.0F, FontStyle.Bold, GraphicsUnit.Point)
            CancelBtn.Location = New Point(757, 104)
            CancelBtn.Name = StringTable.GetString248()
            CancelBtn.Size = New Size(50, 50)
            CancelBtn.TabIndex = 42
            CancelBtn.TextAlign = ContentAlignment.MiddleRight
            CancelBtn.UseVisualStyleBackColor = False
            CancelBtn.Visible = False
            ' 
            ' ContextMenuStrip1
            ' 
            ContextMenuStrip1.Name = StringTable.CachedString1166()
            ContextMenuStrip1.Size = New Size(61, 4)
            ' 
            ' txtDistrict
            ' 
            txtDistrict.BackColor = Color.LightGray
            txtDistrict.BorderStyle = BorderStyle.None
            txtDistrict.ContextMenuStrip = ContextMenuStrip1
            txtDistrict.Font = New Font(StringTable.GetString0(), 12.0F, FontStyle.Regular, GraphicsUnit.Point)
            txtDistrict.Location = New Point(7, 13)
            txtDistrict.Name = StringTable.CachedString1165()
            txtDistrict.ReadOnly = True
            txtDistrict.Size = New Size(72, 28)
            txtDistrict.TabIndex = 35
            ' 
            ' cbName
            ' 
            cbName.AutoCompleteMode = AutoCompleteMode.Suggest
            cbName.AutoCompleteSource = AutoCompleteSource.ListItems
            cbName.BackColor = Color.LightGray
            cbName.DropDownHeight = 600
            cbName.DropDownWidth = 200
            cbName.Font = New Font(StringTable.GetString0(), 14.25F, FontStyle.Regular, GraphicsUnit.Point)
            cbName.FormattingEnabled = True
            cbName.IntegralHeight = False
            cbName.Location = New Point(130, 18)
            cbName.Name = StringTable.jso()
            cbName.RightToLeft = RightToLeft.Yes
            cbName.Size = New Size(170, 40)
            cbName.TabIndex = 7
            ' 
            ' txtPS
            ' 
            txtPS.BackColor = Color.LightGray
            txtPS.BorderStyle = BorderStyle.None
            txtPS.Font = New Font(StringTable.GetString0(), 12.0F, FontStyle.Regular, GraphicsUnit.Point)
            txtPS.Location = New Point(407, 11)
            txtPS.Name = StringTable.CachedString1179()
            txtPS.ReadOnly = True
            txtPS.Size = New Size(98, 28)
            txtPS.TabIndex = 5
            ' 
            ' lblThana
            ' 
            lblThana.AutoSize = True
            lblThana.BackColor = Color.LightGray
            lblThana.Font = New Font(StringTable.GetString0(), 12.0F, FontStyle.Regular, GraphicsUnit.Point)
            lblThana.Location = New Point(504, 11)
            lblThana.Name = StringTable.CachedString1182()
            lblThana.RightToLeft = RightToLeft.Yes
            lblThana.Size = New Size(33, 27)
            lblThana.TabIndex = 0
            lblThana.Text = StringTable.CachedString1183()
            ' 
            ' lblCity
            ' 
            lblCity.AutoSize = True
            lblCity.BackColor = Color.LightGray
            lblCity.Font = New Font(StringTable.GetString0(), 12.0F, FontStyle.Regular, GraphicsUnit.Point)
            lblCity.Location = New Point(78, 11)
            lblCity.Name = StringTable.CachedString1184()
            lblCity.RightToLeft = RightToLeft.Yes
            lblCity.Size = New Size(31, 27)
            lblCity.TabIndex = 1
            lblCity.Text = StringTable.CachedString1185()
            ' 
            ' Panel1
            ' 
            Panel1.AllowDrop = True
            Panel1.Anchor = AnchorStyles.Top
            Panel1.BackColor = Color.LightGray
            Panel1.BackgroundImageLayout = ImageLayout.None
            Panel1.Controls.Add(Label7)
            Panel1.Controls.Add(_bodyTextBox)
            Panel1.Controls.Add(_summaryTextBox)
            Panel1.Controls.Add(_notesTextBox)
            Panel1.Controls.Add(ResultTextTriple)
            Panel1.Controls.Add(txtDistrict)
            Panel1.Controls.Add(txtMudai)
            Panel1.Controls.Add(Label6)
            Panel1.Controls.Add(cbName)
            Panel1.Controls.Add(txtPS)
            Panel1.Controls.Add(lblThana)
            Panel1.Controls.Add(lblCity)
            Panel1.Font = New Font(StringTable.GetString0(), 9.0F, FontStyle.Regular, GraphicsUnit.Point)
            Panel1.Location = New Point(152, 2)
            Panel1.Name = StringTable.jsp()
            Panel1.RightToLeft = RightToLeft.Yes
            Panel1.Size = New Size(598, 2000)
            Panel1.TabIndex = 40
            ' 
            ' Label7
            ' 
            Label7.AutoSize = True
            Label7.BackColor = Color.LightGray
            Label7.Font = New Font(StringTable.GetString0(), 14.25F, FontStyle.Regular, GraphicsUnit.Point)
            Label7.Location = New Point(543, 135)
            Label7.Name = StringTable.CachedString1170()
            Label7.RightToLeft = RightToLeft.Yes
            Label7.Size = New Size(35, 32)
            Label7.TabIndex = 166
            Label7.Text = StringTable.GetCachedString2254()
            Label7.TextAlign = ContentAlignment.MiddleCenter
            ' 
            ' _bodyTextBox
            ' 
            _bodyTextBox.BackColor = Color.LightGray
            _bodyTextBox.BorderStyle = BorderStyle.None
            _bodyTextBox.EnableAutoDragDrop = True
            _bodyTextBox.Font = New Font(StringTable.GetString0(), 14.25F, FontStyle.Regular, GraphicsUnit.Point)
            _bodyTextBox.Location = New Point(7, 344)
            _bodyTextBox.Name = StringTable.GetString272()
            _bodyTextBox.RightToLeft = RightToLeft.Yes
            _bodyTextBox.ScrollBars = RichTextBoxScrollBars.None
            _bodyTextBox.Size = New Size(588, 921)
            _bodyTextBox.TabIndex = 162
            _bodyTextBox.Text = StringTable.GetString246()
            ' 
            ' _summaryTextBox
            ' 
            _summaryTextBox.BackColor = Color.LightGray
            _summaryTextBox.BorderStyle = BorderStyle.None
            _summaryTextBox.EnableAutoDragDrop = True
            _summaryTextBox.Font = New Font(StringTable.GetString0(), 14.25F, FontStyle.Regular, GraphicsUnit.Point)
            _summaryTextBox.Location = New Point(7, 93)
            _summaryTextBox.Name = StringTable.GetString274()
            _summaryTextBox.RightToLeft = RightToLeft.Yes
            _summaryTextBox.ScrollBars = RichTextBoxScrollBars.None
            _summaryTextBox.Size = New Size(530, 38)
            _summaryTextBox.TabIndex = 162
            _summaryTextBox.Text = StringTable.GetString246()
            ' 
            ' txtMudai
            ' 
            txtMudai.BackColor = Color.LightGray
            txtMudai.BorderStyle = BorderStyle.None
            txtMudai.Font = New Font(StringTable.GetString0(), 12.75F, FontStyle.Regular, GraphicsUnit.Point)
            txtMudai.Location = New Point(7, 60)
            txtMudai.Name = StringTable.CachedString1167()
            txtMudai.Size = New Size(465, 29)
            txtMudai.TabIndex = 33
            ' 
            ' Label6
            ' 
            Label6.AutoSize = True
            Label6.BackColor = Color.LightGray
            Label6.Font = New Font(StringTable.GetString0(), 14.25F, FontStyle.Regular, GraphicsUnit.Point)
            Label6.Location = New Point(480, 58)
            Label6.Name = StringTable.CachedString1172()
            Label6.RightToLeft = RightToLeft.Yes
            Label6.Size = New Size(73, 32)
            Label6.TabIndex = 23
            Label6.Text = StringTable.CachedString1173()
            Label6.TextAlign = ContentAlignment.MiddleCenter
            ' 
            ' PsPrintDocumentPreviewDialog
            ' 
            PsPrintDocumentPreviewDialog.AutoScrollMargin = New Size(0, 0)
            PsPrintDocumentPreviewDialog.AutoScrollMinSize = New Size(0, 0)
            PsPrintDocumentPreviewDialog.ClientSize = New Size(400, 300)
            PsPrintDocumentPreviewDialog.Enabled = True
            PsPrintDocumentPreviewDialog.Icon = CType(resources.GetObject(StringTable.CachedString1192()), Icon)
            PsPrintDocumentPreviewDialog.Name = StringTable.CachedString1193()
            PsPrintDocumentPreviewDialog.Visible = False
            ' 
            ' btnCloseAlt
            ' 
            btnCloseAlt.Anchor = AnchorStyles.Top
            btnCloseAlt.BackColor = Color.Gray
            btnCloseAlt.FlatAppearance.BorderColor = Color.Silver
            btnCloseAlt.FlatStyle = FlatStyle.Flat
            btnCloseAlt.Font = New Font(StringTable.GetString0(), 12.0F, FontStyle.Bold, GraphicsUnit.Point)
            btnCloseAlt.ImageAlign = ContentAlignment.MiddleRight
            btnCloseAlt.Location = New Point(778, 69)
            btnCloseAlt.Name = StringTable.jsq()
            btnCloseAlt.RightToLeft = RightToLeft.Yes
            btnCloseAlt.Size = New Size(40, 37)
            btnCloseAlt.TabIndex = 62
            btnCloseAlt.TextAlign = ContentAlignment.MiddleLeft
            btnCloseAlt.UseVisualStyleBackColor = False
            btnCloseAlt.Visible = False
            ' 
            ' cbPaperSizeSelected
            ' 
            cbPaperSizeSelected.Anchor = AnchorStyles.Top
            cbPaperSizeSelected.BackColor = Color.Gray
            cbPaperSizeSelected.Font = New Font(StringTable.CachedString1194(), 11.25F, FontStyle.Regular, GraphicsUnit.Point)
            cbPaperSizeSelected.FormattingEnabled = True
            cbPaperSizeSelected.Location = New Point(750, 31)
            cbPaperSizeSelected.Name = StringTable.jsr()
            cbPaperSizeSelected.RightToLeft = RightToLeft.Yes
            cbPaperSizeSelected.Size = New Size(65, 28)
            cbPaperSizeSelected.TabIndex = 63
            ' 
            ' btnApproved
            ' 
            btnApproved.Anchor = AnchorStyles.Top
            btnApproved.BackColor = Color.Gray
            btnApproved.FlatAppearance.BorderColor = Color.White
            btnApproved.FlatAppearance.MouseOverBackColor = Color.CornflowerBlue
            btnApproved.FlatStyle = FlatStyle.Flat
            btnApproved.Font = New Font(StringTable.GetString0(), 12.0F, FontStyle.Bold, GraphicsUnit.Point)
            btnApproved.ImageAlign = ContentAlignment.MiddleRight
            btnApproved.Location = New Point(7, 89)
            btnApproved.Name = StringTable.jss()
            btnApproved.RightToLeft = RightToLeft.Yes
            btnApproved.Size = New Size(115, 50)
            btnApproved.TabIndex = 131
            btnApproved.Text = StringTable.GetCachedText649()
            btnApproved.TextAlign = ContentAlignment.MiddleLeft
            btnApproved.UseVisualStyleBackColor = False
            ' 
            ' btnCopy
            ' 
            btnCopy.Anchor = AnchorStyles.Top
            btnCopy.BackColor = Color.Gray
            btnCopy.FlatAppearance.BorderColor = Color.White
            btnCopy.FlatAppearance.MouseOverBackColor = Color.CornflowerBlue
            btnCopy.FlatStyle = FlatStyle.Flat
            btnCopy.Font = New Font(StringTable.GetString0(), 12.0F, FontStyle.Bold, GraphicsUnit.Point)
            btnCopy.ImageAlign = ContentAlignment.MiddleRight
            btnCopy.Location = New Point(7, 35)
            btnCopy.Margin = New Padding(2)
            btnCopy.Name = StringTable.jst()
            btnCopy.RightToLeft = RightToLeft.Yes
            btnCopy.Size = New Size(115, 50)
            btnCopy.TabIndex = 130
            btnCopy.Text = StringTable.jsu()
            btnCopy.TextAlign = ContentAlignment.MiddleLeft
            btnCopy.UseVisualStyleBackColor = False
            ' 
            ' btnPrev
            ' 
            btnPrev.Anchor = AnchorStyles.Top
            btnPrev.BackColor = Color.Gray
            btnPrev.FlatAppearance.BorderColor = Color.Silver
            btnPrev.FlatAppearance.MouseOverBackColor = Color.CornflowerBlue
            btnPrev.FlatStyle = FlatStyle.Flat
            btnPrev.Font = New Font(StringTable.GetString0(), 12.0F, FontStyle.Bold, GraphicsUnit.Point)
            btnPrev.Location = New Point(795, 549)
            btnPrev.Name = StringTable.CachedString1200()
            btnPrev.RightToLeft = RightToLeft.Yes
            btnPrev.Size = New Size(50, 50)
            btnPrev.TabIndex = 155
            btnPrev.TextAlign = ContentAlignment.MiddleLeft
            btnPrev.UseVisualStyleBackColor = False
            ' 
            ' btnNext
            ' 
            btnNext.Anchor = AnchorStyles.Top
            btnNext.BackColor = Color.Gray
            btnNext.FlatAppearance.BorderColor = Color.White
            btnNext.FlatAppearance.MouseOverBackColor = Color.CornflowerBlue
            btnNext.FlatStyle = FlatStyle.Flat
            btnNext.Font = New Font(StringTable.GetString0(), 12.0F, FontStyle.Bold, GraphicsUnit.Point)
            btnNext.ImageAlign = ContentAlignment.MiddleRight
            btnNext.Location = New Point(7, 144)
            btnNext.Name = StringTable.jsv()
            btnNext.RightToLeft = RightToLeft.Yes
            btnNext.Size = New Size(115, 50)
            btnNext.TabIndex = 156
            btnNext.Text = StringTable.jsw()
            btnNext.TextAlign = ContentAlignment.MiddleLeft
            btnNext.UseVisualStyleBackColor = False
            ' 
            ' BtnSaveAndClose
            ' 
            BtnSaveAndClose.Anchor = AnchorStyles.Top
            BtnSaveAndClose.BackColor = Color.Gray
            BtnSaveAndClose.FlatAppearance.BorderColor = Color.White
            BtnSaveAndClose.FlatStyle = FlatStyle.Flat
            BtnSaveAndClose.Font = New Font(StringTable.GetString0(), 12.0F, FontStyle.Bold, GraphicsUnit.Point)
            BtnSaveAndClose.Image = CType(resources.GetObject(StringTable.CachedString1203()), Image)
            BtnSaveAndClose.ImageAlign = ContentAlignment.MiddleRight
            BtnSaveAndClose.Location = New Point(7, 33)
            BtnSaveAndClose.Name = StringTable.CachedString1204()
            BtnSaveAndClose.RightToLeft = RightToLeft.Yes
            BtnSaveAndClose.Size = New Size(114, 50)
            BtnSaveAndClose.TabIndex = 165
            BtnSaveAndClose.Text = StringTable.jqt()
            BtnSaveAndClose.TextAlign = ContentAlignment.MiddleLeft
            BtnSaveAndClose.UseVisualStyleBackColor = False
            AddHandler BtnSaveAndClose.Click, AddressOf BtnSaveAndClose_Click_1
            ' 
            ' GroupBox1
            ' 
            GroupBox1.Anchor = AnchorStyles.Top
            GroupBox1.BackColor = Color.Gray
            GroupBox1.Controls.Add(btnApproved)
            GroupBox1.Controls.Add(btnCopy)
            GroupBox1.Controls.Add(btnNext)
            GroupBox1.Font = New Font(StringTable.GetString0(), 14.25F, FontStyle.Bold, GraphicsUnit.Point)
            GroupBox1.Location = New Point(18, 109)
            GroupBox1.Name = StringTable.GetString243()
            GroupBox1.RightToLeft = RightToLeft.Yes
            GroupBox1.Size = New Size(128, 200)
            GroupBox1.TabIndex = 166
            GroupBox1.TabStop = False
            GroupBox1.Text = StringTable.jsx()
            ' 
            ' GroupBox2
            ' 
            GroupBox2.Anchor = AnchorStyles.Top
            GroupBox2.BackColor = Color.Gray
            GroupBox2.Controls.Add(BtnSave)
            GroupBox2.Controls.Add(btnCancel)
            GroupBox2.Controls.Add(BtnClose)
            GroupBox2.Controls.Add(BtnSaveAndClose)
            GroupBox2.Font = New Font(StringTable.GetString0(), 14.25F, FontStyle.Regular, GraphicsUnit.Point)
            GroupBox2.Location = New Point(758, 109)
            GroupBox2.Name = StringTable.GetString161()
            GroupBox2.RightToLeft = RightToLeft.Yes
            GroupBox2.Size = New Size(128, 262)
            GroupBox2.TabIndex = 167
            GroupBox2.TabStop = False
            GroupBox2.Text = StringTable.jsy()
            ' 
            ' BtnSave
            ' 
            BtnSave.Anchor = AnchorStyles.Top
            BtnSave.BackColor = Color.Gray
            BtnSave.FlatAppearance.BorderColor = Color.White
            BtnSave.FlatStyle = FlatStyle.Flat
            BtnSave.Font = New Font(StringTable.GetString0(), 12.0F, FontStyle.Bold, GraphicsUnit.Point)
            BtnSave.ImageAlign = ContentAlignment.MiddleRight
            BtnSave.Location = New Point(6, 206)
            BtnSave.Name = StringTable.ish()
            BtnSave.RightToLeft = RightToLeft.Yes
            BtnSave.Size = New Size(114, 50)
            BtnSave.TabIndex = 168
            BtnSave.Text = StringTable.isi()
            BtnSave.TextAlign = ContentAlignment.MiddleLeft
            BtnSave.UseVisualStyleBackColor = False
            ' 
            ' FirEditForm3
            ' 
            AutoScaleDimensions = New SizeF(7.0F, 15.0F)
            AutoScaleMode = AutoScaleMode.Font
            AutoScroll = True
            BackColor = Color.Gray
            ClientSize = New Size(931, 707)
            Controls.Add(GroupBox2)
            Controls.Add(GroupBox1)
            Controls.Add(btnPrev)
            Controls.Add(cbPaperSizeSelected)
            Controls.Add(btnCloseAlt)
            Controls.Add(btnDel)
            Controls.Add(CancelBtn)
            Controls.Add(Panel1)
            Name = StringTable.jsz()
            StartPosition = FormStartPosition.CenterScreen
            WindowState = FormWindowState.Maximized
            AddHandler Load, AddressOf FirEditForm3_Load
            Panel1.ResumeLayout(False)
            Panel1.PerformLayout()
            GroupBox1.ResumeLayout(False)
            GroupBox2.ResumeLayout(False)
            ResumeLayout(False)
        End Sub

        Private BtnClose As Button
        Private btnDel As Button
        Public _summaryTextBox As RichTextBox
        Private ResultTextTriple As RichTextBox
        Private btnCancel As Button
        Private CancelBtn As Button
        Private ContextMenuStrip1 As ContextMenuStrip
        Private txtDistrict As TextBox
        Private cbName As ComboBox
        Private txtPS As TextBox
        Private lblThana As Label
        Private lblCity As Label
        Private Panel1 As Panel
        Private txtMudai As TextBox
        Private Label6 As Label
        Private PsPrintDocument As System.Drawing.Printing.PrintDocument
        Private PsPrintDocumentPreviewDialog As PrintPreviewDialog
        Private btnCloseAlt As Button
        Private cbPaperSizeSelected As ComboBox
        Private btnApproved As Button
        Private btnCopy As Button
        Private btnPrev As Button
        Private btnNext As Button
        Private RichTextBox1 As RichTextBox
        Public _notesTextBox As RichTextBox
        Public _bodyTextBox As RichTextBox
        Private BtnSaveAndClose As Button
        Private Label7 As Label
        Private GroupBox1 As GroupBox
        Private GroupBox2 As GroupBox
        Private BtnSave As Button
    End Class
End Namespace
