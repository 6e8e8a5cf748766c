Imports App.Strings

Namespace FirEditing
    Partial Class FirEditForm
        Inherits System.Windows.Forms.Form

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
            MyBase.Dispose(disposing)
        End Sub

        Private components As System.ComponentModel.IContainer

        Private Sub InitializeComponent()
            components = New System.ComponentModel.Container()
            Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FirEditForm))
            Panel4 = New Panel()
            _detailsTextBox = New RichTextBox()
            Label3 = New Label()
            RichTextBox11 = New RichTextBox()
            _addressTextBox = New RichTextBox()
            Label22 = New Label()
            _identifierTextBox = New RichTextBox()
            Label18 = New Label()
            _firNameTextBox = New RichTextBox()
            Label1 = New Label()
            _titleTextBox = New RichTextBox()
            _bodyTextBox = New RichTextBox()
            _sectionTextBox = New RichTextBox()
            ComboBox1 = New ComboBox()
            ContextMenuStrip1 = New ContextMenuStrip(components)
            btnSave = New Button()
            btnCancel = New Button()
            Button9 = New Button()
            PrintDocument1 = New System.Drawing.Printing.PrintDocument()
            PrintPreviewDialog1 = New PrintPreviewDialog()
            ddpaper = New ComboBox()
            Button1 = New Button()
            Button2 = New Button()
            Button3 = New Button()
            Button4 = New Button()
            Button5 = New Button()
            Button6 = New Button()
            CheckBox1 = New CheckBox()
            FontComboBox = New ComboBox()
            Panel4.SuspendLayout()
            SuspendLayout()
            ' 
            ' Panel4
            ' 
            Panel4.AllowDrop = True
            Panel4.Anchor = AnchorStyles.Top
            Panel4.BackColor = Color.LightGray
            Panel4.BackgroundImageLayout = ImageLayout.None
            Panel4.BorderStyle = BorderStyle.FixedSingle
            Panel4.Controls.Add(_detailsTextBox)
            Panel4.Controls.Add(Label3)
            Panel4.Controls.Add(RichTextBox11)
            Panel4.Controls.Add(_addressTextBox)
            Panel4.Controls.Add(Label22)
            Panel4.Controls.Add(_identifierTextBox)
            Panel4.Controls.Add(Label18)
            Panel4.Controls.Add(_firNameTextBox)
            Panel4.Controls.Add(Label1)
            Panel4.Controls.Add(_titleTextBox)
            Panel4.Controls.Add(_bodyTextBox)
            Panel4.Controls.Add(_sectionTextBox)
            Panel4.Controls.Add(ComboBox1)
            Panel4.Font = New Font(StringTable.GetString0(), 9F, FontStyle.Regular, GraphicsUnit.Point)
            Panel4.Location = New Point(127, 3)
            Panel4.Name = StringTable.CachedString1162()
            Panel4.RightToLeft = RightToLeft.No
            Panel4.Size = New Size(605, 842)
            Panel4.TabIndex = 35
            ' 
            ' _detailsTextBox
            ' 
            _detailsTextBox.BackColor = Color.LightGray
            _detailsTextBox.BorderStyle = BorderStyle.None
            _detailsTextBox.EnableAutoDragDrop = True
            _detailsTextBox.Font = New Font(StringTable.GetString0(), 14.25F, FontStyle.Bold, GraphicsUnit.Point)
            _detailsTextBox.Location = New Point(3, 697)
            _detailsTextBox.Name = StringTable.GetCachedString2207()
            _detailsTextBox.RightToLeft = RightToLeft.No
            _detailsTextBox.ScrollBars = RichTextBoxScrollBars.None
            _detailsTextBox.Size = New Size(597, 140)
            _detailsTextBox.TabIndex = 180
            _detailsTextBox.Text = StringTable.GetString246()
            ' 
            ' Label3
            ' 
            Label3.AutoSize = True
            Label3.BackColor = Color.LightGray
            Label3.Font = New Font(StringTable.GetString0(), 14.25F, FontStyle.Regular, GraphicsUnit.Point)
            Label3.Location = New Point(4, 282)
            Label3.Name = StringTable.GetCachedString2208()
            Label3.RightToLeft = RightToLeft.No
            Label3.Size = New Size(115, 32)
            Label3.TabIndex = 183
            Label3.Text = StringTable.GetCachedString2209()
            ' 
            ' RichTextBox11
            ' 
            RichTextBox11.BackColor = Color.LightGray
            RichTextBox11.BorderStyle = BorderStyle.None
            RichTextBox11.EnableAutoDragDrop = True
            RichTextBox11.Font = New Font(StringTable.GetString0(), 12.75F, FontStyle.Bold Or FontStyle.Underline, GraphicsUnit.Point)
            RichTextBox11.Location = New Point(4, 282)
            RichTextBox11.Name = StringTable.GetCachedString2210()
            RichTextBox11.RightToLeft = RightToLeft.No
            RichTextBox11.ScrollBars = RichTextBoxScrollBars.None
            RichTextBox11.Size = New Size(588, 36)
            RichTextBox11.TabIndex = 178
            RichTextBox11.Text = StringTable.GetString246()
            ' 
            ' _addressTextBox
            ' 
            _addressTextBox.BackColor = Color.LightGray
            _addressTextBox.BorderStyle = BorderStyle.None
            _addressTextBox.EnableAutoDragDrop = True
            _addressTextBox.Font = New Font(StringTable.GetString0(), 14.25F, FontStyle.Bold, GraphicsUnit.Point)
            _addressTextBox.Location = New Point(3, 615)
            _addressTextBox.Name = StringTable.CachedString1375()
            _addressTextBox.RightToLeft = RightToLeft.No
            _addressTextBox.ScrollBars = RichTextBoxScrollBars.None
            _addressTextBox.Size = New Size(597, 76)
            _addressTextBox.TabIndex = 179
            _addressTextBox.Text = StringTable.GetString246()
            ' 
            ' Label22
            ' 
            Label22.BackColor = Color.LightGray
            Label22.Font = New Font(StringTable.GetString0(), 14.25F, FontStyle.Regular, GraphicsUnit.Point)
            Label22.Location = New Point(4, 212)
            Label22.Name = StringTable.GetCachedString2211()
            Label22.RightToLeft = RightToLeft.No
            Label22.Size = New Size(113, 79)
            Label22.TabIndex = 182
            Label22.Text = StringTable.GetCachedString2212()
            ' 
            ' _identifierTextBox
            ' 
            _identifierTextBox.BackColor = Color.LightGray
            _identifierTextBox.BorderStyle = BorderStyle.None
            _identifierTextBox.EnableAutoDragDrop = True
            _identifierTextBox.Font = New Font(StringTable.GetString1556(), 12F, FontStyle.Regular, GraphicsUnit.Point)
            _identifierTextBox.Location = New Point(7, 172)
            _identifierTextBox.Multiline = False
            _identifierTextBox.Name = StringTable.GetCachedString2213()
            _identifierTextBox.RightToLeft = RightToLeft.No
            _identifierTextBox.ScrollBars = RichTextBoxScrollBars.None
            _identifierTextBox.Size = New Size(588, 37)
            _identifierTextBox.TabIndex = 179
            _identifierTextBox.Text = StringTable.GetString246()
            ' 
            ' Label18
            ' 
            Label18.AutoSize = True
            Label18.BackColor = Color.LightGray
            Label18.Font = New Font(StringTable.GetString0(), 14.25F, FontStyle.Regular, GraphicsUnit.Point)
            Label18.Location = New Point(3, 81)
            Label18.Name = StringTable.GetString1519()
            Label18.RightToLeft = RightToLeft.No
            Label18.Size = New Size(35, 32)
            Label18.TabIndex = 182
            Label18.Text = StringTable.GetCachedString2214()
            ' 
            ' _firNameTextBox
            ' 
            _firNameTextBox.BackColor = Color.LightGray
            _firNameTextBox.BorderStyle = BorderStyle.None
            _firNameTextBox.EnableAutoDragDrop = True
            _firNameTextBox.Font = New Font(StringTable.GetString1556(), 11.25F, FontStyle.Regular, GraphicsUnit.Point)
            _firNameTextBox.Location = New Point(123, 8)
            _firNameTextBox.Name = StringTable.GetCachedString2215()
            _firNameTextBox.RightToLeft = RightToLeft.No
            _firNameTextBox.ScrollBars = RichTextBoxScrollBars.None
            _firNameTextBox.Size = New Size(216, 64)
            _firNameTextBox.TabIndex = 180
            _firNameTextBox.Text = StringTable.GetString246()
            ' 
            ' Label1
            ' 
            Label1.AutoSize = True
            Label1.BackColor = Color.LightGray
            Label1.Font = New Font(StringTable.GetString0(), 14.25F, FontStyle.Regular, GraphicsUnit.Point)
            Label1.Location = New Point(4, 12)
            Label1.Name = StringTable.GetString1521()
            Label1.RightToLeft = RightToLeft.No
            Label1.Size = New Size(51, 32)
            Label1.TabIndex = 181
            Label1.Text = StringTable.GetCachedString2216()
            ' 
            ' _titleTextBox
            ' 
            _titleTextBox.BackColor = Color.LightGray
            _titleTextBox.BorderStyle = BorderStyle.None
            _titleTextBox.EnableAutoDragDrop = True
            _titleTextBox.Font = New Font(StringTable.GetString1556(), 11.25F, FontStyle.Regular, GraphicsUnit.Point)
            _titleTextBox.Location = New Point(123, 77)
            _titleTextBox.Name = StringTable.GetCachedString2217()
            _titleTextBox.RightToLeft = RightToLeft.No
            _titleTextBox.ScrollBars = RichTextBoxScrollBars.None
            _titleTextBox.Size = New Size(216, 89)
            _titleTextBox.TabIndex = 178
            _titleTextBox.Text = StringTable.GetString246()
            ' 
            ' _bodyTextBox
            ' 
            _bodyTextBox.BackColor = Color.LightGray
            _bodyTextBox.BorderStyle = BorderStyle.None
            _bodyTextBox.EnableAutoDragDrop = True
            _bodyTextBox.Font = New Font(StringTable.GetString0(), 12F, FontStyle.Regular, GraphicsUnit.Point)
            _bodyTextBox.Location = New Point(4, 324)
            _bodyTextBox.Name = StringTable.GetString272()
            _bodyTextBox.RightToLeft = RightToLeft.No
            _bodyTextBox.ScrollBars = RichTextBoxScrollBars.None
            _bodyTextBox.Size = New Size(600, 288)
            _bodyTextBox.TabIndex = 38
            _bodyTextBox.Text = StringTable.GetString246()
            AddHandler _bodyTextBox.TextChanged, AddressOf _bodyTextBox_TextChanged
            ' 
            ' _sectionTextBox
            ' 
            _sectionTextBox.BackColor = Color.LightGray
            _sectionTextBox.BorderStyle = BorderStyle.None
            _sectionTextBox.EnableAutoDragDrop = True
            _sectionTextBox.Font = New Font(StringTable.GetString0(), 12.75F, FontStyle.Bold Or FontStyle.Underline, GraphicsUnit.Point)
            _sectionTextBox.Location = New Point(123, 212)
            _sectionTextBox.Name = StringTable.GetCachedString2218()
            _sectionTextBox.RightToLeft = RightToLeft.No
            _sectionTextBox.ScrollBars = RichTextBoxScrollBars.None
            _sectionTextBox.Size = New Size(469, 106)
            _sectionTextBox.TabIndex = 16
            _sectionTextBox.Text = StringTable.GetString246()
            ' 
            ' ComboBox1
            ' 
            ComboBox1.AutoCompleteMode = AutoCompleteMode.Suggest
            ComboBox1.AutoCompleteSource = AutoCompleteSource.ListItems
            ComboBox1.BackColor = Color.LightGray
            ComboBox1.DropDownHeight = 600
            ComboBox1.Font = New Font(StringTable.GetString0(), 12F, FontStyle.Regular, GraphicsUnit.Point)
            ComboBox1.FormattingEnabled = True
            ComboBox1.IntegralHeight = False
            ComboBox1.Location = New Point(345, 12)
            ComboBox1.Name = StringTable.GetCachedString2219()
            ComboBox1.RightToLeft = RightToLeft.Yes
            ComboBox1.Size = New Size(200, 35)
            ComboBox1.TabIndex = 7
            ' 
            ' ContextMenuStrip1
            ' 
            ContextMenuStrip1.Name = StringTable.CachedString1166()
            ContextMenuStrip1.Size = New Size(61, 4)
            ' 
            ' btnSave
            ' 
            btnSave.Anchor = AnchorStyles.Top
            btnSave.BackColor = Color.Gray
            btnSave.FlatAppearance.BorderColor = Color.White
            btnSave.FlatAppearance.MouseOverBackColor = Color.FromArgb(CByte(0), CByte(192), CByte(0))
            btnSave.FlatStyle = FlatStyle.Flat
            btnSave.Font = New Font(StringTable.GetString0(), 12F, FontStyle.Bold, GraphicsUnit.Point)
            btnSave.ImageAlign = ContentAlignment.MiddleRight
            btnSave.Location = New Point(738, 189)
            btnSave.Name = StringTable.CachedString1186()
            btnSave.RightToLeft = RightToLeft.Yes
            btnSave.Size = New Size(115, 40)
            btnSave.TabIndex = 38
            btnSave.Text = StringTable.GetString771()
            btnSave.TextAlign = ContentAlignment.MiddleLeft
            btnSave.UseVisualStyleBackColor = False
            ' 
            ' btnCancel
            ' 
            btnCancel.Anchor = AnchorStyles.Top
            btnCancel.BackColor = Color.Gray
            btnCancel.FlatAppearance.BorderColor = Color.White
            btnCancel.FlatAppearance.MouseOverBackColor = Color.FromArgb(CByte(0), CByte(192), CByte(0))
            btnCancel.FlatStyle = FlatStyle.Flat
            btnCancel.Font = New Font(StringTable.GetString0(), 12F, FontStyle.Bold, GraphicsUnit.Point)
            btnCancel.ImageAlign = ContentAlignment.MiddleRight
            btnCancel.Location = New Point(738, 236)
            btnCancel.Name = StringTable.GetString247()
            btnCancel.RightToLeft = RightToLeft.Yes
            btnCancel.Size = New Size(115, 40)
            btnCancel.TabIndex = 36
            btnCancel.Text = StringTable.CachedString1187()
            btnCancel.TextAlign = ContentAlignment.MiddleLeft
            btnCancel.UseVisualStyleBackColor = False
            ' 
            ' Button9
            ' 
            Button9.Anchor = AnchorStyles.Top
            Button9.BackColor = Color.Gray
            Button9.FlatAppearance.BorderColor = Color.White
            Button9.FlatStyle = FlatStyle.Flat
            Button9.Font = New Font(StringTable.GetString0(), 12F, FontStyle.Bold, GraphicsUnit.Point)
            Button9.Image = CType(resources.GetObject(StringTable.CachedString1190()), Image)
            Button9.ImageAlign = ContentAlignment.MiddleRight
            Button9.Location = New Point(738, 425)
            Button9.Name = StringTable.CachedString1191()
            Button9.RightToLeft = RightToLeft.Yes
            Button9.Size = New Size(40, 37)
            Button9.TabIndex = 60
            Button9.TextAlign = ContentAlignment.MiddleLeft
            Button9.UseVisualStyleBackColor = False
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
            ' ddpaper
            ' 
            ddpaper.Anchor = AnchorStyles.Top
            ddpaper.BackColor = Color.Gray
            ddpaper.Font = New Font(StringTable.CachedString1194(), 11.25F, FontStyle.Regular, GraphicsUnit.Point)
            ddpaper.FormattingEnabled = True
            ddpaper.Location = New Point(738, 12)
            ddpaper.Name = StringTable.CachedString1195()
            ddpaper.Size = New Size(80, 28)
            ddpaper.TabIndex = 59
            ' 
            ' Button1
            ' 
            Button1.Anchor = AnchorStyles.Top
            Button1.BackColor = Color.Gray
            Button1.FlatAppearance.BorderColor = Color.White
            Button1.FlatAppearance.MouseOverBackColor = Color.FromArgb(CByte(0), CByte(192), CByte(0))
            Button1.FlatStyle = FlatStyle.Flat
            Button1.Font = New Font(StringTable.GetString0(), 12.75F, FontStyle.Bold, GraphicsUnit.Point)
            Button1.ImageAlign = ContentAlignment.MiddleRight
            Button1.Location = New Point(4, 138)
            Button1.Name = StringTable.GetCachedText431()
            Button1.RightToLeft = RightToLeft.Yes
            Button1.Size = New Size(115, 40)
            Button1.TabIndex = 129
            Button1.Text = StringTable.GetCachedText649()
            Button1.TextAlign = ContentAlignment.MiddleLeft
            Button1.UseVisualStyleBackColor = False
            ' 
            ' Button2
            ' 
            Button2.Anchor = AnchorStyles.Top
            Button2.BackColor = Color.Gray
            Button2.FlatAppearance.BorderColor = Color.White
            Button2.FlatAppearance.MouseOverBackColor = Color.FromArgb(CByte(0), CByte(192), CByte(0))
            Button2.FlatStyle = FlatStyle.Flat
            Button2.Font = New Font(StringTable.GetString0(), 12.75F, FontStyle.Bold, GraphicsUnit.Point)
            Button2.ImageAlign = ContentAlignment.MiddleRight
            Button2.Location = New Point(4, 90)
            Button2.Name = StringTable.CachedString1196()
            Button2.RightToLeft = RightToLeft.Yes
            Button2.Size = New Size(115, 40)
            Button2.TabIndex = 128
            Button2.Text = StringTable.CachedString1197()
            Button2.TextAlign = ContentAlignment.MiddleLeft
            Button2.UseVisualStyleBackColor = False
            ' 
            ' Button3
            ' 
            Button3.Anchor = AnchorStyles.Top
            Button3.BackColor = Color.Gray
            Button3.FlatAppearance.BorderColor = Color.White
            Button3.FlatStyle = FlatStyle.Flat
            Button3.Font = New Font(StringTable.GetString0(), 12F, FontStyle.Bold, GraphicsUnit.Point)
            Button3.Image = CType(resources.GetObject(StringTable.CachedString1198()), Image)
            Button3.Location = New Point(784, 426)
            Button3.Name = StringTable.CachedString1199()
            Button3.RightToLeft = RightToLeft.Yes
            Button3.Size = New Size(34, 37)
            Button3.TabIndex = 130
            Button3.TextAlign = ContentAlignment.MiddleLeft
            Button3.UseVisualStyleBackColor = False
            Button3.Visible = False
            ' 
            ' Button4
            ' 
            Button4.Anchor = AnchorStyles.Top
            Button4.BackColor = Color.Gray
            Button4.FlatAppearance.BorderColor = Color.White
            Button4.FlatAppearance.MouseOverBackColor = Color.FromArgb(CByte(0), CByte(192), CByte(0))
            Button4.FlatStyle = FlatStyle.Flat
            Button4.Font = New Font(StringTable.GetString0(), 12F, FontStyle.Bold, GraphicsUnit.Point)
            Button4.ImageAlign = ContentAlignment.MiddleRight
            Button4.Location = New Point(753, 327)
            Button4.Name = StringTable.CachedString1200()
            Button4.RightToLeft = RightToLeft.Yes
            Button4.Size = New Size(100, 50)
            Button4.TabIndex = 154
            Button4.Text = StringTable.CachedString1201()
            Button4.TextAlign = ContentAlignment.MiddleLeft
            Button4.UseVisualStyleBackColor = False
            Button4.Visible = False
            ' 
            ' Button5
            ' 
            Button5.Anchor = AnchorStyles.Top
            Button5.BackColor = Color.Gray
            Button5.FlatAppearance.BorderColor = Color.White
            Button5.FlatAppearance.MouseOverBackColor = Color.FromArgb(CByte(0), CByte(192), CByte(0))
            Button5.FlatStyle = FlatStyle.Flat
            Button5.Font = New Font(StringTable.GetString0(), 12.75F, FontStyle.Bold, GraphicsUnit.Point)
            Button5.ImageAlign = ContentAlignment.MiddleRight
            Button5.Location = New Point(4, 186)
            Button5.Name = StringTable.GetCachedText433()
            Button5.RightToLeft = RightToLeft.Yes
            Button5.Size = New Size(115, 40)
            Button5.TabIndex = 157
            Button5.Text = StringTable.CachedString1202()
            Button5.TextAlign = ContentAlignment.MiddleLeft
            Button5.UseVisualStyleBackColor = False
            ' 
            ' Button6
            ' 
            Button6.Anchor = AnchorStyles.Top
            Button6.BackColor = Color.Gray
            Button6.FlatAppearance.BorderColor = Color.White
            Button6.FlatStyle = FlatStyle.Flat
            Button6.Font = New Font(StringTable.GetString0(), 12F, FontStyle.Bold, GraphicsUnit.Point)
            Button6.Image = CType(resources.GetObject(StringTable.CachedString1203()), Image)
            Button6.ImageAlign = ContentAlignment.MiddleRight
            Button6.Location = New Point(738, 142)
            Button6.Name = StringTable.CachedString1204()
            Button6.RightToLeft = RightToLeft.Yes
            Button6.Size = New Size(115, 40)
            Button6.TabIndex = 158
            Button6.Text = StringTable.CachedString1205()
            Button6.TextAlign = ContentAlignment.MiddleLeft
            Button6.UseVisualStyleBackColor = False
            AddHandler Button6.Click, AddressOf Button6_Click
            ' 
            ' CheckBox1
            ' 
            CheckBox1.Anchor = AnchorStyles.Top
            CheckBox1.BackColor = Color.Gray
            CheckBox1.CheckAlign = ContentAlignment.MiddleRight
            CheckBox1.FlatAppearance.BorderColor = Color.White
            CheckBox1.Font = New Font(StringTable.GetString0(), 12.75F, FontStyle.Bold, GraphicsUnit.Point)
            CheckBox1.ForeColor = SystemColors.Highlight
            CheckBox1.Location = New Point(738, 281)
            CheckBox1.Name = StringTable.CachedString1206()
            CheckBox1.RightToLeft = RightToLeft.Yes
            CheckBox1.Size = New Size(115, 40)
            CheckBox1.TabIndex = 177
            CheckBox1.Text = StringTable.CachedString1207()
            CheckBox1.UseVisualStyleBackColor = False
            CheckBox1.Visible = False
            ' 
            ' FontComboBox
            ' 
            FontComboBox.Anchor = AnchorStyles.Top
            FontComboBox.BackColor = Color.Gray
            FontComboBox.Font = New Font(StringTable.CachedString1194(), 9F, FontStyle.Regular, GraphicsUnit.Point)
            FontComboBox.FormattingEnabled = True
            FontComboBox.Location = New Point(738, 46)
            FontComboBox.Name = StringTable.GetCachedString2220()
            FontComboBox.Size = New Size(139, 23)
            FontComboBox.TabIndex = 178
            ' 
            ' FirEditForm
            ' 
            AutoScaleDimensions = New SizeF(7F, 15F)
            AutoScaleMode = AutoScaleMode.Font
            AutoScroll = True
            BackColor = Color.Gray
            ClientSize = New Size(900, 609)
            Controls.Add(FontComboBox)
            Controls.Add(CheckBox1)
            Controls.Add(Button6)
            Controls.Add(Button2)
            Controls.Add(Button5)
            Controls.Add(Button1)
            Controls.Add(Button4)
            Controls.Add(Button3)
            Controls.Add(Button9)
            Controls.Add(ddpaper)
            Controls.Add(btnSave)
            Controls.Add(btnCancel)
            Controls.Add(Panel4)
            Name = StringTable.GetCachedString2221()
            RightToLeft = RightToLeft.Yes
            StartPosition = FormStartPosition.CenterScreen
            WindowState = FormWindowState.Maximized
            AddHandler Load, AddressOf FirEditForm_Load_1
            Panel4.ResumeLayout(False)
            Panel4.PerformLayout()
            ResumeLayout(False)
        End Sub

        Private Panel4 As Panel
        Public _detailsTextBox As RichTextBox
        Private Label3 As Label
        Private RichTextBox11 As RichTextBox
        Public _addressTextBox As RichTextBox
        Private Label22 As Label
        Public _identifierTextBox As RichTextBox
        Private Label18 As Label
        Public _firNameTextBox As RichTextBox
        Private Label1 As Label
        Public _titleTextBox As RichTextBox
        Public _bodyTextBox As RichTextBox
        Private _sectionTextBox As RichTextBox
        Private ComboBox1 As ComboBox
        Private ContextMenuStrip1 As ContextMenuStrip
        Private btnSave As Button
        Private btnCancel As Button
        Private Button9 As Button
        Private PrintDocument1 As System.Drawing.Printing.PrintDocument
        Private PrintPreviewDialog1 As PrintPreviewDialog
        Private ddpaper As ComboBox
        Private Button1 As Button
        Private Button2 As Button
        Private Button3 As Button
        Private Button4 As Button
        Private Button5 As Button
        Private Button6 As Button
        Private CheckBox1 As CheckBox
        Private FontComboBox As ComboBox

    End Class
End Namespace
