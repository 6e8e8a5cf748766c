Imports App.Strings

Namespace veldevel
    Partial Class FrmApplication
        Inherits System.Windows.Forms.Form

        <System.Diagnostics.DebuggerNonUserCode()>
        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso (Not components Is Nothing) Then
                components.Dispose()
            End If
            MyBase.Dispose(disposing)
        End Sub

        'Required by the Windows Form Designer
        Private components As System.ComponentModel.IContainer

        <System.Diagnostics.DebuggerStepThrough()>
        Private Sub InitializeComponent()
            Me.components = New System.ComponentModel.Container()
            Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmApplication))
            Me.rtxtNewAdd = New System.Windows.Forms.RichTextBox()
            Me.PList = New System.Windows.Forms.Panel()
            Me.txtDateSys = New System.Windows.Forms.TextBox()
            Me.rtxtNewText2 = New System.Windows.Forms.RichTextBox()
            Me.rtxtnewadd2 = New System.Windows.Forms.RichTextBox()
            Me.txtNewSystemFirNo = New System.Windows.Forms.TextBox()
            Me.rtxtSubject = New System.Windows.Forms.RichTextBox()
            Me._documentBox = New System.Windows.Forms.RichTextBox()
            Me.rtxtUrdu = New System.Windows.Forms.RichTextBox()
            Me.txtDistrict = New System.Windows.Forms.TextBox()
            Me.cntxt_mnu_applications = New System.Windows.Forms.ContextMenuStrip(Me.components)
            Me.txtMudai = New System.Windows.Forms.TextBox()
            Me.txtOffence = New System.Windows.Forms.TextBox()
            Me.txtFirDate = New System.Windows.Forms.TextBox()
            Me.lblDistrict = New System.Windows.Forms.Label()
            Me.lblPs = New System.Windows.Forms.Label()
            Me.lblDate = New System.Windows.Forms.Label()
            Me.lblFirDateText = New System.Windows.Forms.Label()
            Me.cmbMaddahName = New System.Windows.Forms.ComboBox()
            Me.txtFirName = New System.Windows.Forms.TextBox()
            Me.txtFirNo = New System.Windows.Forms.TextBox()
            Me.lblKiddaat = New System.Windows.Forms.Label()
            Me.lblPolice = New System.Windows.Forms.Label()
            Me.lblSubject = New System.Windows.Forms.Label()
            Me.BtnSaveAs = New System.Windows.Forms.Button()
            Me.BtnClose = New System.Windows.Forms.Button()
            Me.BtnUpdate = New System.Windows.Forms.Button()
            Me.BtnViewMuak = New System.Windows.Forms.Button()
            Me.btnRecall = New System.Windows.Forms.Button()
            Me.PrintDoc = New System.Drawing.Printing.PrintDocument()
            Me.PrintPreviewD = New System.Windows.Forms.PrintPreviewDialog()
            Me.cmbPaperSize = New System.Windows.Forms.ComboBox()
            Me.btnNext = New System.Windows.Forms.Button()
            Me.btnPrevious = New System.Windows.Forms.Button()
            Me.btnSmallUrduMTB = New System.Windows.Forms.Button()
            Me.btnLargeUrduMTB = New System.Windows.Forms.Button()
            Me.btnSmallUrduMUD = New System.Windows.Forms.Button()
            Me.btnLargeUrduMUD = New System.Windows.Forms.Button()
            Me.ChkAddNewDateSys = New System.Windows.Forms.CheckBox()
            Me.PList.SuspendLayout()
            Me.SuspendLayout()
            '
            'rtxtNewAdd
            '
            Me.rtxtNewAdd.BackColor = System.Drawing.Color.LightGray
            Me.rtxtNewAdd.BorderStyle = System.Windows.Forms.BorderStyle.None
            Me.rtxtNewAdd.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            Me.rtxtNewAdd.Location = New System.Drawing.Point(128, 128)
            Me.rtxtNewAdd.Name = StringTable.GetString89()
            Me.rtxtNewAdd.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
            Me.rtxtNewAdd.Size = New System.Drawing.Size(396, 28)
            Me.rtxtNewAdd.TabIndex = 37
            Me.rtxtNewAdd.Text = StringTable.GetString246()
            '
            'PList
            '
            Me.PList.AllowDrop = True
            Me.PList.Anchor = System.Windows.Forms.AnchorStyles.Top
            Me.PList.BackColor = System.Drawing.Color.LightGray
            Me.PList.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
            Me.PList.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.PList.Controls.Add(Me.txtDateSys)
            Me.PList.Controls.Add(Me.rtxtNewText2)
            Me.PList.Controls.Add(Me.rtxtnewadd2)
            Me.PList.Controls.Add(Me.txtNewSystemFirNo)
            Me.PList.Controls.Add(Me.rtxtSubject)
            Me.PList.Controls.Add(Me._documentBox)
            Me.PList.Controls.Add(Me.rtxtUrdu)
            Me.PList.Controls.Add(Me.rtxtNewAdd)
            Me.PList.Controls.Add(Me.txtDistrict)
            Me.PList.Controls.Add(Me.txtMudai)
            Me.PList.Controls.Add(Me.txtOffence)
            Me.PList.Controls.Add(Me.txtFirDate)
            Me.PList.Controls.Add(Me.lblDistrict)
            Me.PList.Controls.Add(Me.lblPs)
            Me.PList.Controls.Add(Me.lblDate)
            Me.PList.Controls.Add(Me.lblFirDateText)
            Me.PList.Controls.Add(Me.cmbMaddahName)
            Me.PList.Controls.Add(Me.txtFirName)
            Me.PList.Controls.Add(Me.txtFirNo)
            Me.PList.Controls.Add(Me.lblKiddaat)
            Me.PList.Controls.Add(Me.lblPolice)
            Me.PList.Controls.Add(Me.lblSubject)
            Me.PList.Font = New System.Drawing.Font(StringTable.GetString0(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            Me.PList.Location = New System.Drawing.Point(130, 3)
            Me.PList.Name = StringTable.CachedString1162()
            Me.PList.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            Me.PList.Size = New System.Drawing.Size(603, 1500)
            Me.PList.TabIndex = 35
            '
            'txtDateSys
            '
            Me.txtDateSys.BackColor = System.Drawing.Color.LightGray
            Me.txtDateSys.BorderStyle = System.Windows.Forms.BorderStyle.None
            Me.txtDateSys.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            Me.txtDateSys.Location = New System.Drawing.Point(-1, 54)
            Me.txtDateSys.Name = StringTable.CachedString1163()
            Me.txtDateSys.Size = New System.Drawing.Size(489, 33)
            Me.txtDateSys.TabIndex = 178
            '
            'rtxtNewText2
            '
            Me.rtxtNewText2.BackColor = System.Drawing.Color.LightGray
            Me.rtxtNewText2.BorderStyle = System.Windows.Forms.BorderStyle.None
            Me.rtxtNewText2.Font = New System.Drawing.Font(StringTable.GetString0(), 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            Me.rtxtNewText2.Location = New System.Drawing.Point(-1, 132)
            Me.rtxtNewText2.Name = StringTable.GetString262()
            Me.rtxtNewText2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
            Me.rtxtNewText2.Size = New System.Drawing.Size(140, 28)
            Me.rtxtNewText2.TabIndex = 178
            Me.rtxtNewText2.Text = StringTable.GetString246()
            '
            'rtxtnewadd2
            '
            Me.rtxtnewadd2.BackColor = System.Drawing.Color.LightGray
            Me.rtxtnewadd2.BorderStyle = System.Windows.Forms.BorderStyle.None
            Me.rtxtnewadd2.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            Me.rtxtnewadd2.Location = New System.Drawing.Point(145, 133)
            Me.rtxtnewadd2.Name = StringTable.GetString261()
            Me.rtxtnewadd2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
            Me.rtxtnewadd2.Size = New System.Drawing.Size(375, 28)
            Me.rtxtnewadd2.TabIndex = 178
            Me.rtxtnewadd2.Text = StringTable.GetString246()
            '
            'txtNewSystemFirNo
            '
            Me.txtNewSystemFirNo.BackColor = System.Drawing.Color.LightGray
            Me.txtNewSystemFirNo.BorderStyle = System.Windows.Forms.BorderStyle.None
            Me.txtNewSystemFirNo.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            Me.txtNewSystemFirNo.Location = New System.Drawing.Point(7, 93)
            Me.txtNewSystemFirNo.Name = StringTable.CachedString1164()
            Me.txtNewSystemFirNo.Size = New System.Drawing.Size(272, 33)
            Me.txtNewSystemFirNo.TabIndex = 178
            '
            'rtxtSubject
            '
            Me.rtxtSubject.BackColor = System.Drawing.Color.LightGray
            Me.rtxtSubject.BorderStyle = System.Windows.Forms.BorderStyle.None
            Me.rtxtSubject.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            Me.rtxtSubject.Location = New System.Drawing.Point(8, 128)
            Me.rtxtSubject.Name = StringTable.GetString90()
            Me.rtxtSubject.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
            Me.rtxtSubject.Size = New System.Drawing.Size(120, 28)
            Me.rtxtSubject.TabIndex = 39
            Me.rtxtSubject.Text = StringTable.GetString246()
            '
            '_documentBox
            '
            Me._documentBox.BackColor = System.Drawing.Color.LightGray
            Me._documentBox.BorderStyle = System.Windows.Forms.BorderStyle.None
            Me._documentBox.EnableAutoDragDrop = True
            Me._documentBox.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            Me._documentBox.Location = New System.Drawing.Point(7, 243)
            Me._documentBox.Name = StringTable.GetString272()
            Me._documentBox.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            Me._documentBox.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
            Me._documentBox.Size = New System.Drawing.Size(593, 1490)
            Me._documentBox.TabIndex = 38
            Me._documentBox.Text = StringTable.GetString246()
            AddHandler Me._documentBox.TextChanged, AddressOf Me._documentBox_TextChanged
            '
            'rtxtUrdu
            '
            Me.rtxtUrdu.BackColor = System.Drawing.Color.LightGray
            Me.rtxtUrdu.BorderStyle = System.Windows.Forms.BorderStyle.None
            Me.rtxtUrdu.EnableAutoDragDrop = True
            Me.rtxtUrdu.Font = New System.Drawing.Font(StringTable.GetString0(), 20.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point)
            Me.rtxtUrdu.Location = New System.Drawing.Point(7, 166)
            Me.rtxtUrdu.Name = StringTable.GetString271()
            Me.rtxtUrdu.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            Me.rtxtUrdu.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
            Me.rtxtUrdu.Size = New System.Drawing.Size(585, 71)
            Me.rtxtUrdu.TabIndex = 16
            Me.rtxtUrdu.Text = StringTable.GetString246()
            '
            'txtDistrict
            '
            Me.txtDistrict.BackColor = System.Drawing.Color.LightGray
            Me.txtDistrict.BorderStyle = System.Windows.Forms.BorderStyle.None
            Me.txtDistrict.ContextMenuStrip = Me.cntxt_mnu_applications
            Me.txtDistrict.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            Me.txtDistrict.Location = New System.Drawing.Point(7, 13)
            Me.txtDistrict.Name = StringTable.CachedString1165()
            Me.txtDistrict.Size = New System.Drawing.Size(81, 33)
            Me.txtDistrict.TabIndex = 35
            '
            'cntxt_mnu_applications
            '
            Me.cntxt_mnu_applications.Name = StringTable.CachedString1166()
            Me.cntxt_mnu_applications.Size = New System.Drawing.Size(61, 4)
            '
            'txtMudai
            '
            Me.txtMudai.BackColor = System.Drawing.Color.LightGray
            Me.txtMudai.BorderStyle = System.Windows.Forms.BorderStyle.None
            Me.txtMudai.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            Me.txtMudai.Location = New System.Drawing.Point(7, 54)
            Me.txtMudai.Name = StringTable.CachedString1167()
            Me.txtMudai.ReadOnly = True
            Me.txtMudai.Size = New System.Drawing.Size(489, 33)
            Me.txtMudai.TabIndex = 33
            '
            'txtOffence
            '
            Me.txtOffence.BackColor = System.Drawing.Color.LightGray
            Me.txtOffence.BorderStyle = System.Windows.Forms.BorderStyle.None
            Me.txtOffence.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            Me.txtOffence.Location = New System.Drawing.Point(8, 89)
            Me.txtOffence.Name = StringTable.CachedString1168()
            Me.txtOffence.Size = New System.Drawing.Size(272, 33)
            Me.txtOffence.TabIndex = 31
            '
            'txtFirDate
            '
            Me.txtFirDate.BackColor = System.Drawing.Color.LightGray
            Me.txtFirDate.BorderStyle = System.Windows.Forms.BorderStyle.None
            Me.txtFirDate.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            Me.txtFirDate.Location = New System.Drawing.Point(320, 89)
            Me.txtFirDate.Name = StringTable.CachedString1169()
            Me.txtFirDate.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            Me.txtFirDate.Size = New System.Drawing.Size(88, 33)
            Me.txtFirDate.TabIndex = 30
            '
            'lblDistrict
            '
            Me.lblDistrict.AutoSize = True
            Me.lblDistrict.BackColor = System.Drawing.Color.LightGray
            Me.lblDistrict.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point)
            Me.lblDistrict.Location = New System.Drawing.Point(530, 128)
            Me.lblDistrict.Name = StringTable.CachedString1170()
            Me.lblDistrict.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            Me.lblDistrict.Size = New System.Drawing.Size(33, 32)
            Me.lblDistrict.TabIndex = 24
            Me.lblDistrict.Text = StringTable.CachedString1171()
            Me.lblDistrict.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            AddHandler Me.lblDistrict.Click, AddressOf Me.lblDistrict_Click
            '
            'lblPs
            '
            Me.lblPs.AutoSize = True
            Me.lblPs.BackColor = System.Drawing.Color.LightGray
            Me.lblPs.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point)
            Me.lblPs.Location = New System.Drawing.Point(492, 53)
            Me.lblPs.Name = StringTable.CachedString1172()
            Me.lblPs.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            Me.lblPs.Size = New System.Drawing.Size(80, 32)
            Me.lblPs.TabIndex = 23
            Me.lblPs.Text = StringTable.CachedString1173()
            Me.lblPs.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'lblDate
            '
            Me.lblDate.AutoSize = True
            Me.lblDate.BackColor = System.Drawing.Color.LightGray
            Me.lblDate.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point)
            Me.lblDate.Location = New System.Drawing.Point(280, 88)
            Me.lblDate.Name = StringTable.CachedString1174()
            Me.lblDate.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            Me.lblDate.Size = New System.Drawing.Size(35, 32)
            Me.lblDate.TabIndex = 20
            Me.lblDate.Text = StringTable.CachedString1175()
            '
            'lblFirDateText
            '
            Me.lblFirDateText.AutoSize = True
            Me.lblFirDateText.BackColor = System.Drawing.Color.LightGray
            Me.lblFirDateText.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point)
            Me.lblFirDateText.Location = New System.Drawing.Point(400, 88)
            Me.lblFirDateText.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
            Me.lblFirDateText.Name = StringTable.CachedString1176()
            Me.lblFirDateText.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            Me.lblFirDateText.Size = New System.Drawing.Size(53, 32)
            Me.lblFirDateText.TabIndex = 10
            Me.lblFirDateText.Text = StringTable.CachedString1177()
            '
            'cmbMaddahName
            '
            Me.cmbMaddahName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
            Me.cmbMaddahName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
            Me.cmbMaddahName.BackColor = System.Drawing.Color.LightGray
            Me.cmbMaddahName.DropDownHeight = 600
            Me.cmbMaddahName.Font = New System.Drawing.Font(StringTable.GetString0(), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            Me.cmbMaddahName.FormattingEnabled = True
            Me.cmbMaddahName.IntegralHeight = False
            Me.cmbMaddahName.Location = New System.Drawing.Point(128, 16)
            Me.cmbMaddahName.Name = StringTable.CachedString1178()
            Me.cmbMaddahName.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            Me.cmbMaddahName.Size = New System.Drawing.Size(200, 35)
            Me.cmbMaddahName.TabIndex = 7
            '
            'txtFirName
            '
            Me.txtFirName.BackColor = System.Drawing.Color.LightGray
            Me.txtFirName.BorderStyle = System.Windows.Forms.BorderStyle.None
            Me.txtFirName.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            Me.txtFirName.Location = New System.Drawing.Point(408, 11)
            Me.txtFirName.Name = StringTable.CachedString1179()
            Me.txtFirName.Size = New System.Drawing.Size(98, 33)
            Me.txtFirName.TabIndex = 5
            '
            'txtFirNo
            '
            Me.txtFirNo.BackColor = System.Drawing.Color.LightGray
            Me.txtFirNo.BorderStyle = System.Windows.Forms.BorderStyle.None
            Me.txtFirNo.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            Me.txtFirNo.Location = New System.Drawing.Point(446, 89)
            Me.txtFirNo.Name = StringTable.GetString712()
            Me.txtFirNo.Size = New System.Drawing.Size(59, 33)
            Me.txtFirNo.TabIndex = 4
            '
            'lblKiddaat
            '
            Me.lblKiddaat.AutoSize = True
            Me.lblKiddaat.BackColor = System.Drawing.Color.LightGray
            Me.lblKiddaat.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point)
            Me.lblKiddaat.Location = New System.Drawing.Point(504, 88)
            Me.lblKiddaat.Name = StringTable.CachedString1180()
            Me.lblKiddaat.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            Me.lblKiddaat.Size = New System.Drawing.Size(69, 32)
            Me.lblKiddaat.TabIndex = 2
            Me.lblKiddaat.Text = StringTable.CachedString1181()
            '
            'lblPolice
            '
            Me.lblPolice.AutoSize = True
            Me.lblPolice.BackColor = System.Drawing.Color.LightGray
            Me.lblPolice.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point)
            Me.lblPolice.Location = New System.Drawing.Point(512, 11)
            Me.lblPolice.Name = StringTable.CachedString1182()
            Me.lblPolice.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            Me.lblPolice.Size = New System.Drawing.Size(42, 32)
            Me.lblPolice.TabIndex = 0
            Me.lblPolice.Text = StringTable.CachedString1183()
            '
            'lblSubject
            '
            Me.lblSubject.AutoSize = True
            Me.lblSubject.BackColor = System.Drawing.Color.LightGray
            Me.lblSubject.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point)
            Me.lblSubject.Location = New System.Drawing.Point(88, 16)
            Me.lblSubject.Name = StringTable.CachedString1184()
            Me.lblSubject.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            Me.lblSubject.Size = New System.Drawing.Size(39, 32)
            Me.lblSubject.TabIndex = 1
            Me.lblSubject.Text = StringTable.CachedString1185()
            '
            'BtnSaveAs
            '
            Me.BtnSaveAs.Anchor = System.Windows.Forms.AnchorStyles.Top
            Me.BtnSaveAs.BackColor = System.Drawing.Color.Gray
            Me.BtnSaveAs.FlatAppearance.BorderColor = System.Drawing.Color.White
            Me.BtnSaveAs.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(0, 192, 0)
            Me.BtnSaveAs.FlatStyle = System.Windows.Forms.FlatStyle.Flat
            Me.BtnSaveAs.Font = New System.Drawing.Font(StringTable.GetString0(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
            Me.BtnSaveAs.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
            Me.BtnSaveAs.Location = New System.Drawing.Point(741, 189)
            Me.BtnSaveAs.Name = StringTable.CachedString1186()
            Me.BtnSaveAs.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            Me.BtnSaveAs.Size = New System.Drawing.Size(115, 40)
            Me.BtnSaveAs.TabIndex = 38
            Me.BtnSaveAs.Text = StringTable.GetString771()
            Me.BtnSaveAs.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.BtnSaveAs.UseVisualStyleBackColor = False
            '
            'BtnClose
            '
            Me.BtnClose.Anchor = System.Windows.Forms.AnchorStyles.Top
            Me.BtnClose.BackColor = System.Drawing.Color.Gray
            Me.BtnClose.FlatAppearance.BorderColor = System.Drawing.Color.White
            Me.BtnClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(0, 192, 0)
            Me.BtnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
            Me.BtnClose.Font = New System.Drawing.Font(StringTable.GetString0(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
            Me.BtnClose.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
            Me.BtnClose.Location = New System.Drawing.Point(741, 236)
            Me.BtnClose.Name = StringTable.GetString247()
            Me.BtnClose.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            Me.BtnClose.Size = New System.Drawing.Size(115, 40)
            Me.BtnClose.TabIndex = 36
            Me.BtnClose.Text = StringTable.CachedString1187()
            Me.BtnClose.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.BtnClose.UseVisualStyleBackColor = False
            '
            'BtnUpdate
            '
            Me.BtnUpdate.Anchor = System.Windows.Forms.AnchorStyles.Top
            Me.BtnUpdate.BackColor = System.Drawing.Color.Gray
            Me.BtnUpdate.FlatAppearance.BorderColor = System.Drawing.Color.White
            Me.BtnUpdate.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(0, 192, 0)
            Me.BtnUpdate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
            Me.BtnUpdate.Font = New System.Drawing.Font(StringTable.GetString0(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
            Me.BtnUpdate.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
            Me.BtnUpdate.Location = New System.Drawing.Point(741, 95)
            Me.BtnUpdate.Name = StringTable.GetString248()
            Me.BtnUpdate.Size = New System.Drawing.Size(115, 40)
            Me.BtnUpdate.TabIndex = 37
            Me.BtnUpdate.Text = StringTable.CachedString1188()
            Me.BtnUpdate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.BtnUpdate.UseVisualStyleBackColor = False
            '
            'BtnViewMuak
            '
            Me.BtnViewMuak.Anchor = System.Windows.Forms.AnchorStyles.Top
            Me.BtnViewMuak.BackColor = System.Drawing.Color.Gray
            Me.BtnViewMuak.FlatAppearance.BorderColor = System.Drawing.Color.White
            Me.BtnViewMuak.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(0, 192, 0)
            Me.BtnViewMuak.FlatStyle = System.Windows.Forms.FlatStyle.Flat
            Me.BtnViewMuak.Font = New System.Drawing.Font(StringTable.GetString0(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
            Me.BtnViewMuak.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
            Me.BtnViewMuak.Location = New System.Drawing.Point(741, 95)
            Me.BtnViewMuak.Name = StringTable.GetString249()
            Me.BtnViewMuak.Size = New System.Drawing.Size(115, 40)
            Me.BtnViewMuak.TabIndex = 39
            Me.BtnViewMuak.Text = StringTable.CachedString1189()
            Me.BtnViewMuak.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.BtnViewMuak.UseVisualStyleBackColor = False
            '
            'btnRecall
            '
            Me.btnRecall.Anchor = System.Windows.Forms.AnchorStyles.Top
            Me.btnRecall.BackColor = System.Drawing.Color.Gray
            Me.btnRecall.FlatAppearance.BorderColor = System.Drawing.Color.White
            Me.btnRecall.FlatStyle = System.Windows.Forms.FlatStyle.Flat
            Me.btnRecall.Font = New System.Drawing.Font(StringTable.GetString0(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
            Me.btnRecall.Image = CType(resources.GetObject(StringTable.CachedString1190()), System.Drawing.Image)
            Me.btnRecall.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
            Me.btnRecall.Location = New System.Drawing.Point(755, 57)
            Me.btnRecall.Name = StringTable.CachedString1191()
            Me.btnRecall.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            Me.btnRecall.Size = New System.Drawing.Size(40, 37)
            Me.btnRecall.TabIndex = 60
            Me.btnRecall.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.btnRecall.UseVisualStyleBackColor = False
            '
            'PrintPreviewD
            '
            Me.PrintPreviewD.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.PrintPreviewD.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.PrintPreviewD.ClientSize = New System.Drawing.Size(400, 300)
            Me.PrintPreviewD.Enabled = True
            Me.PrintPreviewD.Icon = CType(resources.GetObject(StringTable.CachedString1192()), System.Drawing.Icon)
            Me.PrintPreviewD.Name = StringTable.CachedString1193()
            Me.PrintPreviewD.Visible = False
            '
            'cmbPaperSize
            '
            Me.cmbPaperSize.Anchor = System.Windows.Forms.AnchorStyles.Top
            Me.cmbPaperSize.BackColor = System.Drawing.Color.Gray
            Me.cmbPaperSize.Font = New System.Drawing.Font(StringTable.CachedString1194(), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            Me.cmbPaperSize.FormattingEnabled = True
            Me.cmbPaperSize.Location = New System.Drawing.Point(741, 21)
            Me.cmbPaperSize.Name = StringTable.CachedString1195()
            Me.cmbPaperSize.Size = New System.Drawing.Size(65, 28)
            Me.cmbPaperSize.TabIndex = 59
            '
            'btnNext
            '
            Me.btnNext.Anchor = System.Windows.Forms.AnchorStyles.Top
            Me.btnNext.BackColor = System.Drawing.Color.Gray
            Me.btnNext.FlatAppearance.BorderColor = System.Drawing.Color.White
            Me.btnNext.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(0, 192, 0)
            Me.btnNext.FlatStyle = System.Windows.Forms.FlatStyle.Flat
            Me.btnNext.Font = New System.Drawing.Font(StringTable.GetString0(), 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
            Me.btnNext.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
            Me.btnNext.Location = New System.Drawing.Point(7, 138)
            Me.btnNext.Name = StringTable.GetCachedText431()
            Me.btnNext.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            Me.btnNext.Size = New System.Drawing.Size(115, 40)
            Me.btnNext.TabIndex = 129
            Me.btnNext.Text = StringTable.GetCachedText649()
            Me.btnNext.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.btnNext.UseVisualStyleBackColor = False
            '
            'btnPrevious
            '
            Me.btnPrevious.Anchor = System.Windows.Forms.AnchorStyles.Top
            Me.btnPrevious.BackColor = System.Drawing.Color.Gray
            Me.btnPrevious.FlatAppearance.BorderColor = System.Drawing.Color.White
            Me.btnPrevious.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(0, 192, 0)
            Me.btnPrevious.FlatStyle = System.Windows.Forms.FlatStyle.Flat
            Me.btnPrevious.Font = New System.Drawing.Font(StringTable.GetString0(), 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
            Me.btnPrevious.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
            Me.btnPrevious.Location = New System.Drawing.Point(7, 90)
            Me.btnPrevious.Name = StringTable.CachedString1196()
            Me.btnPrevious.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            Me.btnPrevious.Size = New System.Drawing.Size(115, 40)
            Me.btnPrevious.TabIndex = 128
            Me.btnPrevious.Text = StringTable.CachedString1197()
            Me.btnPrevious.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.btnPrevious.UseVisualStyleBackColor = False
            '
            'btnSmallUrduMTB
            '
            Me.btnSmallUrduMTB.Anchor = System.Windows.Forms.AnchorStyles.Top
            Me.btnSmallUrduMTB.BackColor = System.Drawing.Color.Gray
            Me.btnSmallUrduMTB.FlatAppearance.BorderColor = System.Drawing.Color.White
            Me.btnSmallUrduMTB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
            Me.btnSmallUrduMTB.Font = New System.Drawing.Font(StringTable.GetString0(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
            Me.btnSmallUrduMTB.Image = CType(resources.GetObject(StringTable.CachedString1198()), System.Drawing.Image)
            Me.btnSmallUrduMTB.Location = New System.Drawing.Point(801, 58)
            Me.btnSmallUrduMTB.Name = StringTable.CachedString1199()
            Me.btnSmallUrduMTB.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            Me.btnSmallUrduMTB.Size = New System.Drawing.Size(34, 37)
            Me.btnSmallUrduMTB.TabIndex = 130
            Me.btnSmallUrduMTB.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.btnSmallUrduMTB.UseVisualStyleBackColor = False
            Me.btnSmallUrduMTB.Visible = False
            '
            'btnLargeUrduMTB
            '
            Me.btnLargeUrduMTB.Anchor = System.Windows.Forms.AnchorStyles.Top
            Me.btnLargeUrduMTB.BackColor = System.Drawing.Color.Gray
            Me.btnLargeUrduMTB.FlatAppearance.BorderColor = System.Drawing.Color.White
            Me.btnLargeUrduMTB.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(0, 192, 0)
            Me.btnLargeUrduMTB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
            Me.btnLargeUrduMTB.Font = New System.Drawing.Font(StringTable.GetString0(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
            Me.btnLargeUrduMTB.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
            Me.btnLargeUrduMTB.Location = New System.Drawing.Point(756, 327)
            Me.btnLargeUrduMTB.Name = StringTable.CachedString1200()
            Me.btnLargeUrduMTB.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            Me.btnLargeUrduMTB.Size = New System.Drawing.Size(100, 50)
            Me.btnLargeUrduMTB.TabIndex = 154
            Me.btnLargeUrduMTB.Text = StringTable.CachedString1201()
            Me.btnLargeUrduMTB.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.btnLargeUrduMTB.UseVisualStyleBackColor = False
            Me.btnLargeUrduMTB.Visible = False
            '
            'btnSmallUrduMUD
            '
            Me.btnSmallUrduMUD.Anchor = System.Windows.Forms.AnchorStyles.Top
            Me.btnSmallUrduMUD.BackColor = System.Drawing.Color.Gray
            Me.btnSmallUrduMUD.FlatAppearance.BorderColor = System.Drawing.Color.White
            Me.btnSmallUrduMUD.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(0, 192, 0)
            Me.btnSmallUrduMUD.FlatStyle = System.Windows.Forms.FlatStyle.Flat
            Me.btnSmallUrduMUD.Font = New System.Drawing.Font(StringTable.GetString0(), 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
            Me.btnSmallUrduMUD.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
            Me.btnSmallUrduMUD.Location = New System.Drawing.Point(7, 186)
            Me.btnSmallUrduMUD.Name = StringTable.GetCachedText433()
            Me.btnSmallUrduMUD.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            Me.btnSmallUrduMUD.Size = New System.Drawing.Size(115, 40)
            Me.btnSmallUrduMUD.TabIndex = 157
            Me.btnSmallUrduMUD.Text = StringTable.CachedString1202()
            Me.btnSmallUrduMUD.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.btnSmallUrduMUD.UseVisualStyleBackColor = False
            '
            'btnLargeUrduMUD
            '
            Me.btnLargeUrduMUD.Anchor = System.Windows.Forms.AnchorStyles.Top
            Me.btnLargeUrduMUD.BackColor = System.Drawing.Color.Gray
            Me.btnLargeUrduMUD.FlatAppearance.BorderColor = System.Drawing.Color.White
            Me.btnLargeUrduMUD.FlatStyle = System.Windows.Forms.FlatStyle.Flat
            Me.btnLargeUrduMUD.Font = New System.Drawing.Font(StringTable.GetString0(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
            Me.btnLargeUrduMUD.Image = CType(resources.GetObject(StringTable.CachedString1203()), System.Drawing.Image)
            Me.btnLargeUrduMUD.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
            Me.btnLargeUrduMUD.Location = New System.Drawing.Point(741, 142)
            Me.btnLargeUrduMUD.Name = StringTable.CachedString1204()
            Me.btnLargeUrduMUD.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            Me.btnLargeUrduMUD.Size = New System.Drawing.Size(115, 40)
            Me.btnLargeUrduMUD.TabIndex = 158
            Me.btnLargeUrduMUD.Text = StringTable.CachedString1205()
            Me.btnLargeUrduMUD.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.btnLargeUrduMUD.UseVisualStyleBackColor = False
            AddHandler Me.btnLargeUrduMUD.Click, AddressOf Me.btnLargeUrduMUD_Click
            '
            'ChkAddNewDateSys
            '
            Me.ChkAddNewDateSys.Anchor = System.Windows.Forms.AnchorStyles.Top
            Me.ChkAddNewDateSys.BackColor = System.Drawing.Color.Gray
            Me.ChkAddNewDateSys.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
            Me.ChkAddNewDateSys.FlatAppearance.BorderColor = System.Drawing.Color.White
            Me.ChkAddNewDateSys.Font = New System.Drawing.Font(StringTable.GetString0(), 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
            Me.ChkAddNewDateSys.ForeColor = System.Drawing.SystemColors.Highlight
            Me.ChkAddNewDateSys.Location = New System.Drawing.Point(741, 281)
            Me.ChkAddNewDateSys.Name = StringTable.CachedString1206()
            Me.ChkAddNewDateSys.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            Me.ChkAddNewDateSys.Size = New System.Drawing.Size(115, 40)
            Me.ChkAddNewDateSys.TabIndex = 177
            Me.ChkAddNewDateSys.Text = StringTable.CachedString1207()
            Me.ChkAddNewDateSys.UseVisualStyleBackColor = False
            '
            'FrmApplication
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.AutoScroll = True
            Me.BackColor = System.Drawing.Color.Gray
            Me.ClientSize = New System.Drawing.Size(924, 828)
            Me.Controls.Add(Me.ChkAddNewDateSys)
            Me.Controls.Add(Me.BtnViewMuak)
            Me.Controls.Add(Me.btnLargeUrduMUD)
            Me.Controls.Add(Me.btnPrevious)
            Me.Controls.Add(Me.btnSmallUrduMUD)
            Me.Controls.Add(Me.btnNext)
            Me.Controls.Add(Me.btnLargeUrduMTB)
            Me.Controls.Add(Me.btnSmallUrduMTB)
            Me.Controls.Add(Me.btnRecall)
            Me.Controls.Add(Me.cmbPaperSize)
            Me.Controls.Add(Me.BtnSaveAs)
            Me.Controls.Add(Me.BtnClose)
            Me.Controls.Add(Me.BtnUpdate)
            Me.Controls.Add(Me.PList)
            Me.Name = StringTable.CachedString1208()
            Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
            Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
            AddHandler Me.Load, AddressOf Me.FrmApplication_LoadLayout
            Me.PList.ResumeLayout(False)
            Me.PList.PerformLayout()
            Me.ResumeLayout(False)
        End Sub

        Private rtxtNewAdd As System.Windows.Forms.RichTextBox
        Private PList As System.Windows.Forms.Panel
        Private rtxtEnglish2 As System.Windows.Forms.RichTextBox
        Private rtxtUrdu As System.Windows.Forms.RichTextBox
        Private txtDistrict As System.Windows.Forms.TextBox
        Private cntxt_mnu_applications As System.Windows.Forms.ContextMenuStrip
        Private txtMudai As System.Windows.Forms.TextBox
        Private txtOffence As System.Windows.Forms.TextBox
        Private txtFirDate As System.Windows.Forms.TextBox
        Private rtxtNewText As System.Windows.Forms.RichTextBox
        Private BtnSaveAs As System.Windows.Forms.Button
        Private BtnClose As System.Windows.Forms.Button
        Private BtnUpdate As System.Windows.Forms.Button
        Private BtnViewMuak As System.Windows.Forms.Button
        Private lblDistrict As System.Windows.Forms.Label
        Private lblPs As System.Windows.Forms.Label
        Private lblDate As System.Windows.Forms.Label
        Private lblFirNo As System.Windows.Forms.Label
        Private lblTitle As System.Windows.Forms.Label
        Private ListBox As System.Windows.Forms.Label
        Private DateTimePicker1 As System.Windows.Forms.Label
        Private lblFirDateText As System.Windows.Forms.Label
        Private cmbMaddahName As System.Windows.Forms.ComboBox
        Private txtFirName As System.Windows.Forms.TextBox
        Private txtFirNo As System.Windows.Forms.TextBox
        Private lblKiddaat As System.Windows.Forms.Label
        Private lblPolice As System.Windows.Forms.Label
        Private lblSubject As System.Windows.Forms.Label
        Private lblName As System.Windows.Forms.Label
        Private lblFirDate As System.Windows.Forms.Label
        Public _documentBox As System.Windows.Forms.RichTextBox
        Private rtxtSubject As System.Windows.Forms.RichTextBox
        Private btnRecall As System.Windows.Forms.Button
        Private PrintDoc As System.Drawing.Printing.PrintDocument
        Private PrintPreviewD As System.Windows.Forms.PrintPreviewDialog
        Private cmbPaperSize As System.Windows.Forms.ComboBox
        Private btnSmallUrdu As System.Windows.Forms.Button
        Private btnFindAndReplace As System.Windows.Forms.Button
        Private btnNext As System.Windows.Forms.Button
        Private btnPrevious As System.Windows.Forms.Button
        Private btnSmallUrduMTB As System.Windows.Forms.Button
        Private btnLargeUrduMTB As System.Windows.Forms.Button
        Private btnSmallUrduMUD As System.Windows.Forms.Button
        Private btnLargeUrduMUD As System.Windows.Forms.Button
        Private ChkAddNewDateSys As System.Windows.Forms.CheckBox
        Private txtNewSystemFirNo As System.Windows.Forms.TextBox
        Private rtxtnewadd2 As System.Windows.Forms.RichTextBox
        Private rtxtNewText2 As System.Windows.Forms.RichTextBox
        Private txtDateSys As System.Windows.Forms.TextBox
    End Class
End Namespace
