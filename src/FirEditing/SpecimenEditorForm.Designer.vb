Imports App.Strings

Namespace FirEditing
Partial Class SpecimenEditorForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Private Sub InitializeComponent()
        components = New ComponentModel.Container()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(SpecimenEditorForm))
        Panel1 = New Panel()
        ContentBox = New RichTextBox()
        RichTextBox2 = New RichTextBox()
        ContextMenuStrip1 = New ContextMenuStrip(components)
        ComboBox1 = New ComboBox()
        BtnOk = New Button()
        btnClose = New Button()
        BtnDel = New Button()
        btnNext = New Button()
        BtnCancel = New Button()
        printDocument1 = New Printing.PrintDocument()
        printPreviewDialog2 = New PrintPreviewDialog()
        ComboBox7 = New ComboBox()
        label13 = New Button()
        BtnBack = New Button()
        BtnUndo = New Button()
        BtnRediO = New Button()
        button27 = New Button()
        button28 = New Button()
        Panel1.SuspendLayout()
        SuspendLayout()
        ' 
        ' Panel1
        ' 
        Panel1.AllowDrop = True
        Panel1.Anchor = AnchorStyles.Top
        Panel1.BackColor = Color.LightGray
        Panel1.BackgroundImageLayout = ImageLayout.None
        Panel1.BorderStyle = BorderStyle.FixedSingle
        Panel1.Controls.Add(ContentBox)
        Panel1.Font = New Font(StringTable.GetString0(), 9F, FontStyle.Regular, GraphicsUnit.Point)
        Panel1.Location = New Point(160, 3)
        Panel1.Name = StringTable.GetCachedString3225()
        Panel1.RightToLeft = RightToLeft.Yes
        Panel1.Size = New Size(603, 8000)
        Panel1.TabIndex = 35
        ' 
        ' ContentBox
        ' 
        ContentBox.BackColor = Color.LightGray
        ContentBox.BorderStyle = BorderStyle.None
        ContentBox.EnableAutoDragDrop = True
        ContentBox.Font = New Font(StringTable.GetString0(), 14.25F, FontStyle.Regular, GraphicsUnit.Point)
        ContentBox.Location = New Point(7, 3)
        ContentBox.Name = StringTable.GetString272()
        ContentBox.RightToLeft = RightToLeft.Yes
        ContentBox.ScrollBars = RichTextBoxScrollBars.None
        ContentBox.Size = New Size(593, 8000)
        ContentBox.TabIndex = 38
        ContentBox.Text = StringTable.GetString246()
        ' 
        ' RichTextBox2
        ' 
        RichTextBox2.BackColor = Color.Gray
        RichTextBox2.BorderStyle = BorderStyle.None
        RichTextBox2.EnableAutoDragDrop = True
        RichTextBox2.Font = New Font(StringTable.GetString0(), 20.25F, FontStyle.Bold Or FontStyle.Underline, GraphicsUnit.Point)
        RichTextBox2.Location = New Point(773, 419)
        RichTextBox2.Name = StringTable.GetString271()
        RichTextBox2.RightToLeft = RightToLeft.Yes
        RichTextBox2.ScrollBars = RichTextBoxScrollBars.None
        RichTextBox2.Size = New Size(88, 47)
        RichTextBox2.TabIndex = 16
        RichTextBox2.Text = StringTable.GetString246()
        RichTextBox2.Visible = False
        ' 
        ' ContextMenuStrip1
        ' 
        ContextMenuStrip1.Name = StringTable.CachedString1166()
        ContextMenuStrip1.Size = New Size(61, 4)
        ' 
        ' ComboBox1
        ' 
        ComboBox1.Anchor = AnchorStyles.Top
        ComboBox1.AutoCompleteMode = AutoCompleteMode.Suggest
        ComboBox1.AutoCompleteSource = AutoCompleteSource.ListItems
        ComboBox1.BackColor = Color.Gray
        ComboBox1.DropDownHeight = 600
        ComboBox1.Font = New Font(StringTable.GetString0(), 12.75F, FontStyle.Regular, GraphicsUnit.Point)
        ComboBox1.FormattingEnabled = True
        ComboBox1.IntegralHeight = False
        ComboBox1.Location = New Point(767, 55)
        ComboBox1.Name = StringTable.GetCachedString3226()
        ComboBox1.RightToLeft = RightToLeft.Yes
        ComboBox1.Size = New Size(156, 36)
        ComboBox1.TabIndex = 7
        ' 
        ' BtnOk
        ' 
        BtnOk.Anchor = AnchorStyles.Top
        BtnOk.BackColor = Color.Gray
        BtnOk.FlatAppearance.BorderColor = Color.White
        BtnOk.FlatAppearance.MouseOverBackColor = Color.FromArgb(CByte(0), CByte(192), CByte(0))
        BtnOk.FlatStyle = FlatStyle.Flat
        BtnOk.Font = New Font(StringTable.GetString0(), 12F, FontStyle.Bold, GraphicsUnit.Point)
        BtnOk.ImageAlign = ContentAlignment.MiddleRight
        BtnOk.Location = New Point(769, 212)
        BtnOk.Name = StringTable.GetCachedString3227()
        BtnOk.RightToLeft = RightToLeft.Yes
        BtnOk.Size = New Size(115, 40)
        BtnOk.TabIndex = 38
        BtnOk.Text = StringTable.GetString771()
        BtnOk.TextAlign = ContentAlignment.MiddleLeft
        BtnOk.UseVisualStyleBackColor = False
        ' 
        ' btnClose
        ' 
        btnClose.Anchor = AnchorStyles.Top
        btnClose.BackColor = Color.Gray
        btnClose.FlatAppearance.BorderColor = Color.White
        btnClose.FlatAppearance.MouseOverBackColor = Color.FromArgb(CByte(0), CByte(192), CByte(0))
        btnClose.FlatStyle = FlatStyle.Flat
        btnClose.Font = New Font(StringTable.GetString0(), 12F, FontStyle.Bold, GraphicsUnit.Point)
        btnClose.ImageAlign = ContentAlignment.MiddleRight
        btnClose.Location = New Point(769, 259)
        btnClose.Name = StringTable.GetString247()
        btnClose.RightToLeft = RightToLeft.Yes
        btnClose.Size = New Size(115, 40)
        btnClose.TabIndex = 36
        btnClose.Text = StringTable.CachedString1187()
        btnClose.TextAlign = ContentAlignment.MiddleLeft
        btnClose.UseVisualStyleBackColor = False
        ' 
        ' BtnDel
        ' 
        BtnDel.Anchor = AnchorStyles.Top
        BtnDel.BackColor = Color.Gray
        BtnDel.FlatAppearance.BorderColor = Color.White
        BtnDel.FlatAppearance.BorderSize = 0
        BtnDel.FlatAppearance.MouseOverBackColor = Color.FromArgb(CByte(0), CByte(192), CByte(0))
        BtnDel.FlatStyle = FlatStyle.Flat
        BtnDel.Font = New Font(StringTable.GetString0(), 12F, FontStyle.Bold, GraphicsUnit.Point)
        BtnDel.ImageAlign = ContentAlignment.MiddleRight
        BtnDel.Location = New Point(780, 564)
        BtnDel.Name = StringTable.GetString248()
        BtnDel.Size = New Size(115, 40)
        BtnDel.TabIndex = 37
        BtnDel.Text = StringTable.CachedString1188()
        BtnDel.TextAlign = ContentAlignment.MiddleLeft
        BtnDel.UseVisualStyleBackColor = False
        ' 
        ' btnNext
        ' 
        btnNext.Anchor = AnchorStyles.Top
        btnNext.BackColor = Color.Gray
        btnNext.FlatAppearance.BorderColor = Color.White
        btnNext.FlatAppearance.MouseOverBackColor = Color.FromArgb(CByte(0), CByte(192), CByte(0))
        btnNext.FlatStyle = FlatStyle.Flat
        btnNext.Font = New Font(StringTable.GetString0(), 12F, FontStyle.Bold, GraphicsUnit.Point)
        btnNext.ImageAlign = ContentAlignment.MiddleRight
        btnNext.Location = New Point(780, 427)
        btnNext.Name = StringTable.GetString249()
        btnNext.Size = New Size(115, 40)
        btnNext.TabIndex = 39
        btnNext.Text = StringTable.CachedString1189()
        btnNext.TextAlign = ContentAlignment.MiddleLeft
        btnNext.UseVisualStyleBackColor = False
        btnNext.Visible = False
        ' 
        ' BtnCancel
        ' 
        BtnCancel.Anchor = AnchorStyles.Top
        BtnCancel.BackColor = Color.Gray
        BtnCancel.FlatAppearance.BorderColor = Color.White
        BtnCancel.FlatStyle = FlatStyle.Flat
        BtnCancel.Font = New Font(StringTable.GetString0(), 12F, FontStyle.Bold, GraphicsUnit.Point)
        BtnCancel.ImageAlign = ContentAlignment.MiddleRight
        BtnCancel.Location = New Point(803, 323)
        BtnCancel.Name = StringTable.CachedString1191()
        BtnCancel.RightToLeft = RightToLeft.Yes
        BtnCancel.Size = New Size(40, 37)
        BtnCancel.TabIndex = 60
        BtnCancel.TextAlign = ContentAlignment.MiddleLeft
        BtnCancel.UseVisualStyleBackColor = False
        ' 
        ' printPreviewDialog2
        ' 
        printPreviewDialog2.AutoScrollMargin = New Size(0, 0)
        printPreviewDialog2.AutoScrollMinSize = New Size(0, 0)
        printPreviewDialog2.ClientSize = New Size(400, 300)
        printPreviewDialog2.Enabled = True
        printPreviewDialog2.Icon = CType(resources.GetObject(StringTable.CachedString1192()), Icon)
        printPreviewDialog2.Name = StringTable.CachedString1193()
        printPreviewDialog2.Visible = False
        ' 
        ' ComboBox7
        ' 
        ComboBox7.Anchor = AnchorStyles.Top
        ComboBox7.BackColor = Color.Gray
        ComboBox7.Font = New Font(StringTable.CachedString1194(), 11.25F, FontStyle.Regular, GraphicsUnit.Point)
        ComboBox7.FormattingEnabled = True
        ComboBox7.Location = New Point(772, 21)
        ComboBox7.Name = StringTable.GetCachedString3228()
        ComboBox7.Size = New Size(71, 28)
        ComboBox7.TabIndex = 59
        ' 
        ' label13
        ' 
        label13.Anchor = AnchorStyles.Top
        label13.BackColor = Color.Gray
        label13.FlatAppearance.BorderColor = Color.White
        label13.FlatAppearance.MouseOverBackColor = Color.FromArgb(CByte(0), CByte(192), CByte(0))
        label13.FlatStyle = FlatStyle.Flat
        label13.Font = New Font(StringTable.GetString0(), 12F, FontStyle.Bold, GraphicsUnit.Point)
        label13.ImageAlign = ContentAlignment.MiddleRight
        label13.Location = New Point(39, 213)
        label13.Name = StringTable.GetCachedString3229()
        label13.RightToLeft = RightToLeft.Yes
        label13.Size = New Size(115, 40)
        label13.TabIndex = 129
        label13.Text = StringTable.GetCachedText649()
        label13.TextAlign = ContentAlignment.MiddleLeft
        label13.UseVisualStyleBackColor = False
        ' 
        ' BtnBack
        ' 
        BtnBack.Anchor = AnchorStyles.Top
        BtnBack.BackColor = Color.Gray
        BtnBack.FlatAppearance.BorderColor = Color.White
        BtnBack.FlatAppearance.MouseOverBackColor = Color.FromArgb(CByte(0), CByte(192), CByte(0))
        BtnBack.FlatStyle = FlatStyle.Flat
        BtnBack.Font = New Font(StringTable.GetString0(), 12F, FontStyle.Bold, GraphicsUnit.Point)
        BtnBack.ImageAlign = ContentAlignment.MiddleRight
        BtnBack.Location = New Point(39, 166)
        BtnBack.Name = StringTable.GetCachedString3230()
        BtnBack.RightToLeft = RightToLeft.Yes
        BtnBack.Size = New Size(115, 40)
        BtnBack.TabIndex = 128
        BtnBack.Text = StringTable.GetBackButtonText()
        BtnBack.TextAlign = ContentAlignment.MiddleLeft
        BtnBack.UseVisualStyleBackColor = False
        ' 
        ' BtnUndo
        ' 
        BtnUndo.Anchor = AnchorStyles.Top
        BtnUndo.BackColor = Color.Gray
        BtnUndo.FlatAppearance.BorderColor = Color.White
        BtnUndo.FlatStyle = FlatStyle.Flat
        BtnUndo.Font = New Font(StringTable.GetString0(), 12F, FontStyle.Bold, GraphicsUnit.Point)
        BtnUndo.Location = New Point(806, 371)
        BtnUndo.Name = StringTable.CachedString1199()
        BtnUndo.RightToLeft = RightToLeft.Yes
        BtnUndo.Size = New Size(34, 37)
        BtnUndo.TabIndex = 130
        BtnUndo.TextAlign = ContentAlignment.MiddleLeft
        BtnUndo.UseVisualStyleBackColor = False
        BtnUndo.Visible = False
        ' 
        ' BtnRediO
        ' 
        BtnRediO.Anchor = AnchorStyles.Top
        BtnRediO.BackColor = Color.Gray
        BtnRediO.FlatAppearance.BorderColor = Color.White
        BtnRediO.FlatAppearance.MouseOverBackColor = Color.FromArgb(CByte(0), CByte(192), CByte(0))
        BtnRediO.FlatStyle = FlatStyle.Flat
        BtnRediO.Font = New Font(StringTable.GetString0(), 12F, FontStyle.Bold, GraphicsUnit.Point)
        BtnRediO.ImageAlign = ContentAlignment.MiddleRight
        BtnRediO.Location = New Point(772, 500)
        BtnRediO.Name = StringTable.CachedString1200()
        BtnRediO.RightToLeft = RightToLeft.Yes
        BtnRediO.Size = New Size(100, 50)
        BtnRediO.TabIndex = 154
        BtnRediO.Text = StringTable.CachedString1201()
        BtnRediO.TextAlign = ContentAlignment.MiddleLeft
        BtnRediO.UseVisualStyleBackColor = False
        BtnRediO.Visible = False
        ' 
        ' button27
        ' 
        button27.Anchor = AnchorStyles.Top
        button27.BackColor = Color.Gray
        button27.FlatAppearance.BorderColor = Color.White
        button27.FlatAppearance.MouseOverBackColor = Color.FromArgb(CByte(0), CByte(192), CByte(0))
        button27.FlatStyle = FlatStyle.Flat
        button27.Font = New Font(StringTable.GetString0(), 12F, FontStyle.Bold, GraphicsUnit.Point)
        button27.ImageAlign = ContentAlignment.MiddleRight
        button27.Location = New Point(39, 260)
        button27.Name = StringTable.GetCachedString3231()
        button27.RightToLeft = RightToLeft.Yes
        button27.Size = New Size(115, 40)
        button27.TabIndex = 157
        button27.Text = StringTable.CachedString1202()
        button27.TextAlign = ContentAlignment.MiddleLeft
        button27.UseVisualStyleBackColor = False
        ' 
        ' button28
        ' 
        button28.Anchor = AnchorStyles.Top
        button28.BackColor = Color.Gray
        button28.FlatAppearance.BorderColor = Color.White
        button28.FlatStyle = FlatStyle.Flat
        button28.Font = New Font(StringTable.GetString0(), 12F, FontStyle.Bold, GraphicsUnit.Point)
        button28.Image = CType(resources.GetObject(StringTable.CachedString1203()), Image)
        button28.ImageAlign = ContentAlignment.MiddleRight
        button28.Location = New Point(769, 166)
        button28.Name = StringTable.CachedString1204()
        button28.RightToLeft = RightToLeft.Yes
        button28.Size = New Size(115, 40)
        button28.TabIndex = 159
        button28.Text = StringTable.CachedString1205()
        button28.TextAlign = ContentAlignment.MiddleLeft
        button28.UseVisualStyleBackColor = False
        ' 
        ' SpecimenEditorForm
        ' 
        AutoScaleDimensions = New SizeF(7F, 15F)
        AutoScaleMode = AutoScaleMode.Font
        AutoScroll = True
        BackColor = Color.Gray
        ClientSize = New Size(952, 828)
        Controls.Add(button28)
        Controls.Add(btnNext)
        Controls.Add(RichTextBox2)
        Controls.Add(ComboBox1)
        Controls.Add(BtnBack)
        Controls.Add(button27)
        Controls.Add(label13)
        Controls.Add(BtnRediO)
        Controls.Add(BtnUndo)
        Controls.Add(BtnCancel)
        Controls.Add(ComboBox7)
        Controls.Add(BtnOk)
        Controls.Add(btnClose)
        Controls.Add(BtnDel)
        Controls.Add(Panel1)
        Name = StringTable.GetCachedString3232()
        RightToLeft = RightToLeft.Yes
        StartPosition = FormStartPosition.CenterScreen
        WindowState = FormWindowState.Maximized
        Panel1.ResumeLayout(False)
        ResumeLayout(False)
    End Sub

    Private Panel1 As Panel
    Private Panel2 As Panel
    Private RichTextBox3 As RichTextBox
    Private RichTextBox2 As RichTextBox
    Private ContextMenuStrip1 As ContextMenuStrip
    Private RichTextBox4 As RichTextBox
    Private BtnOk As Button
    Private btnClose As Button
    Private BtnDel As Button
    Private btnNext As Button
    Private Label1 As Label
    Private Label2 As Label
    Private Label3 As Label
    Private Label4 As Label
    Private ComboBox1 As ComboBox
    Private Label5 As Label
    Private Label6 As Label
    Public ContentBox As RichTextBox
    Private BtnCancel As Button
    Private printDocument1 As Printing.PrintDocument
    Private printPreviewDialog2 As PrintPreviewDialog
    Private ComboBox7 As ComboBox
    Private label13 As Button
    Private BtnBack As Button
    Private btnEdit As Button
    Private button31 As Button
    Private lblcapsoff As Button
    Private lbllock As Button
    Private BtnUndo As Button
    Private BtnRediO As Button
    Private button27 As Button
    Private button28 As Button
End Class
End Namespace
