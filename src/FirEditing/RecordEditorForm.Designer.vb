Imports App.Strings

Namespace FirEditing
    Partial Class RecordEditorForm
        Inherits System.Windows.Forms.Form

        Private components As System.ComponentModel.IContainer
        Private printPreviewDialog1 As PrintPreviewDialog
        Private printDocument1 As System.Drawing.Printing.PrintDocument
        Private Label29 As Label
        Private RichTextBox34 As RichTextBox
        Private RichTextBox35 As RichTextBox
        Private RichTextBox36 As RichTextBox
        Private Label30 As Label
        Private Label34 As Label
        Private Label35 As Label
        Private Label36 As Label
        Private RichTextBox12 As RichTextBox
        Private TextBox19 As TextBox
        Private scrollpanel2 As Panel
        Private RichTextBox3 As RichTextBox
        Private RichTextBox16 As ContextMenuRichTextBox
        Public TextEditor As ContextMenuRichTextBox
        Private Label31 As Label
        Private RichTextBox15 As TextBox
        Private ContextMenuStrip1 As ContextMenuStrip
        Private TextBox8 As TextBox
        Private TextBox9 As TextBox
        Private TextBox10 As TextBox
        Private TextBox11 As TextBox
        Private RichTextBox2 As RichTextBox
        Private Label37 As Label
        Private Label38 As Label
        Private Button10 As Button
        Private Label39 As Label
        Private ComboBox1 As ComboBox
        Private Label40 As Label
        Private Panel1 As Panel
        Private Label47 As Label
        Private Label46 As Label
        Private Label45 As Label
        Private Label44 As Label
        Private Label43 As Label
        Private Label42 As Label
        Private Label41 As Label
        Private ComboBox2 As ComboBox
        Private TextBox2 As TextBox
        Private Sender1 As TextBox
        Private Label48 As Label
        Private Label49 As Label
        Private Label50 As Label
        Private Label51 As Label
        Private cancel As Button
        Private Print As Button
        Private TextPrint As Button
        Private next1 As Button
        Private Gheader As Button
        Private logs As Button
        Private clickexit As Button

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
            MyBase.Dispose(disposing)
        End Sub

        Private Sub InitializeComponent()
            Me.components = New System.ComponentModel.Container()
            Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RecordEditorForm))
            Me.printPreviewDialog1 = New PrintPreviewDialog()
            Me.printDocument1 = New System.Drawing.Printing.PrintDocument()
            Me.Label29 = New Label()
            Me.RichTextBox34 = New RichTextBox()
            Me.RichTextBox35 = New RichTextBox()
            Me.RichTextBox36 = New RichTextBox()
            Me.Label30 = New Label()
            Me.Label34 = New Label()
            Me.Label35 = New Label()
            Me.Label36 = New Label()
            Me.RichTextBox12 = New RichTextBox()
            Me.TextBox19 = New TextBox()
            Me.scrollpanel2 = New Panel()
            Me.RichTextBox3 = New RichTextBox()
            Me.RichTextBox16 = New ContextMenuRichTextBox() With {.Location = New Point(0, 0), .Size = New Size(556, 60)}
            Me.TextEditor = New ContextMenuRichTextBox() With {.Location = New Point(0, 60), .Size = New Size(556, 1440)}
            Me.Label31 = New Label()
            Me.RichTextBox15 = New TextBox()
            Me.ContextMenuStrip1 = New ContextMenuStrip(Me.components)
            Me.TextBox8 = New TextBox()
            Me.TextBox9 = New TextBox()
            Me.TextBox10 = New TextBox()
            Me.TextBox11 = New TextBox()
            Me.RichTextBox2 = New RichTextBox()
            Me.Label37 = New Label()
            Me.Label38 = New Label()
            Me.Button10 = New Button()
            Me.Label39 = New Label()
            Me.ComboBox1 = New ComboBox()
            Me.Label40 = New Label()
            Me.Panel1 = New Panel()
            Me.Label47 = New Label()
            Me.Label46 = New Label()
            Me.Label45 = New Label()
            Me.Label44 = New Label()
            Me.Label43 = New Label()
            Me.Label42 = New Label()
            Me.Label41 = New Label()
            Me.ComboBox2 = New ComboBox()
            Me.TextBox2 = New TextBox()
            Me.Sender1 = New TextBox()
            Me.Label48 = New Label()
            Me.Label49 = New Label()
            Me.Label50 = New Label()
            Me.Label51 = New Label()
            Me.cancel = New Button()
            Me.Print = New Button()
            Me.TextPrint = New Button()
            Me.next1 = New Button()
            Me.Gheader = New Button()
            Me.logs = New Button()
            Me.clickexit = New Button()
            Me.scrollpanel2.SuspendLayout()
            Me.Panel1.SuspendLayout()
            Me.SuspendLayout()
            '
            'printPreviewDialog1
            '
            Me.printPreviewDialog1.AutoScrollMargin = New Size(0, 0)
            Me.printPreviewDialog1.AutoScrollMinSize = New Size(0, 0)
            Me.printPreviewDialog1.ClientSize = New Size(400, 300)
            Me.printPreviewDialog1.Enabled = True
            Me.printPreviewDialog1.Icon = CType(resources.GetObject(StringTable.CachedString1192()), Icon)
            Me.printPreviewDialog1.Name = StringTable.CachedString1193()
            Me.printPreviewDialog1.Visible = False
            '
            'Label29
            '
            Me.Label29.AutoSize = True
            Me.Label29.BackColor = Color.LightGray
            Me.Label29.Font = New Font(StringTable.GetString0(), 14.25!, FontStyle.Regular, GraphicsUnit.Point)
            Me.Label29.Location = New Point(436, 96)
            Me.Label29.Name = StringTable.GetString1838()
            Me.Label29.RightToLeft = RightToLeft.Yes
            Me.Label29.Size = New Size(65, 32)
            Me.Label29.TabIndex = 155
            Me.Label29.Text = StringTable.GetCachedString3356()
            '
            'RichTextBox34
            '
            Me.RichTextBox34.BackColor = Color.LightGray
            Me.RichTextBox34.BorderStyle = BorderStyle.None
            Me.RichTextBox34.Font = New Font(StringTable.GetString0(), 12.0!, FontStyle.Regular, GraphicsUnit.Point)
            Me.RichTextBox34.Location = New Point(3, 56)
            Me.RichTextBox34.Name = StringTable.GetCachedString3357()
            Me.RichTextBox34.ScrollBars = RichTextBoxScrollBars.None
            Me.RichTextBox34.Size = New Size(80, 32)
            Me.RichTextBox34.TabIndex = 156
            Me.RichTextBox34.Text = StringTable.GetString246()
            '
            'RichTextBox35
            '
            Me.RichTextBox35.BackColor = Color.LightGray
            Me.RichTextBox35.BorderStyle = BorderStyle.None
            Me.RichTextBox35.Font = New Font(StringTable.GetString0(), 12.0!, FontStyle.Regular, GraphicsUnit.Point)
            Me.RichTextBox35.Location = New Point(592, 248)
            Me.RichTextBox35.Name = StringTable.GetString2877()
            Me.RichTextBox35.ScrollBars = RichTextBoxScrollBars.None
            Me.RichTextBox35.Size = New Size(96, 24)
            Me.RichTextBox35.TabIndex = 155
            Me.RichTextBox35.Text = StringTable.GetString246()
            '
            'RichTextBox36
            '
            Me.RichTextBox36.BackColor = Color.LightGray
            Me.RichTextBox36.BorderStyle = BorderStyle.None
            Me.RichTextBox36.Font = New Font(StringTable.GetString0(), 12.0!, FontStyle.Regular, GraphicsUnit.Point)
            Me.RichTextBox36.Location = New Point(99, 288)
            Me.RichTextBox36.Name = StringTable.CachedString1270()
            Me.RichTextBox36.ReadOnly = True
            Me.RichTextBox36.ScrollBars = RichTextBoxScrollBars.None
            Me.RichTextBox36.Size = New Size(381, 24)
            Me.RichTextBox36.TabIndex = 45
            Me.RichTextBox36.Text = StringTable.GetString246()
            '
            'Label30
            '
            Me.Label30.BackColor = Color.LightGray
            Me.Label30.BorderStyle = BorderStyle.FixedSingle
            Me.Label30.Font = New Font(StringTable.GetString0(), 11.25!, FontStyle.Regular, GraphicsUnit.Point)
            Me.Label30.Location = New Point(552, 168)
            Me.Label30.Margin = New Padding(0)
            Me.Label30.Name = StringTable.GetCachedString3358()
            Me.Label30.Size = New Size(38, 59)
            Me.Label30.TabIndex = 18
            Me.Label30.Text = StringTable.GetCachedString3359()
            Me.Label30.TextAlign = ContentAlignment.MiddleCenter
            '
            'Label34
            '
            Me.Label34.BackColor = Color.LightGray
            Me.Label34.Font = New Font(StringTable.GetString0(), 14.25!, FontStyle.Regular, GraphicsUnit.Point)
            Me.Label34.ForeColor = Color.White
            Me.Label34.Location = New Point(8, 88)
            Me.Label34.Name = StringTable.GetCachedString3360()
            Me.Label34.Size = New Size(37, 15)
            Me.Label34.TabIndex = 44
            Me.Label34.Text = StringTable.GetCachedString3361()
            '
            'Label35
            '
            Me.Label35.BackColor = Color.LightGray
            Me.Label35.Font = New Font(StringTable.GetString0(), 14.25!, FontStyle.Regular, GraphicsUnit.Point)
            Me.Label35.Location = New Point(11, 136)
            Me.Label35.Name = StringTable.GetCachedString3362()
            Me.Label35.Size = New Size(70, 15)
            Me.Label35.TabIndex = 43
            Me.Label35.Text = StringTable.GetCachedString3304()
            '
            'Label36
            '
            Me.Label36.BackColor = Color.LightGray
            Me.Label36.Font = New Font(StringTable.GetString0(), 14.25!, FontStyle.Regular, GraphicsUnit.Point)
            Me.Label36.Location = New Point(11, 105)
            Me.Label36.Name = StringTable.GetCachedString3363()
            Me.Label36.Size = New Size(64, 15)
            Me.Label36.TabIndex = 42
            Me.Label36.Text = StringTable.GetCachedString3304()
            '
            'RichTextBox12
            '
            Me.RichTextBox12.BackColor = Color.LightGray
            Me.RichTextBox12.BorderStyle = BorderStyle.None
            Me.RichTextBox12.Font = New Font(StringTable.GetString0(), 12.0!, FontStyle.Regular, GraphicsUnit.Point)
            Me.RichTextBox12.Location = New Point(8, 258)
            Me.RichTextBox12.Name = StringTable.GetString89()
            Me.RichTextBox12.ScrollBars = RichTextBoxScrollBars.None
            Me.RichTextBox12.Size = New Size(471, 24)
            Me.RichTextBox12.TabIndex = 37
            Me.RichTextBox12.Text = StringTable.GetString246()
            '
            'TextBox19
            '
            Me.TextBox19.BackColor = Color.LightGray
            Me.TextBox19.BorderStyle = BorderStyle.None
            Me.TextBox19.Font = New Font(StringTable.GetString0(), 14.25!, FontStyle.Regular, GraphicsUnit.Point)
            Me.TextBox19.Location = New Point(272, 98)
            Me.TextBox19.Name = StringTable.GetString733()
            Me.TextBox19.ReadOnly = True
            Me.TextBox19.Size = New Size(160, 33)
            Me.TextBox19.TabIndex = 39
            '
            'scrollpanel2
            '
            Me.scrollpanel2.AutoScroll = True
            Me.scrollpanel2.AutoSize = True
            Me.scrollpanel2.BackColor = Color.LightGray
            Me.scrollpanel2.Controls.Add(Me.RichTextBox3)
            Me.scrollpanel2.Controls.Add(Me.RichTextBox16)
            Me.scrollpanel2.Controls.Add(Me.TextEditor)
            Me.scrollpanel2.Location = New Point(6, 312)
            Me.scrollpanel2.Name = StringTable.GetString1833()
            Me.scrollpanel2.Size = New Size(695, 1506)
            Me.scrollpanel2.TabIndex = 38
            '
            'RichTextBox3
            '
            Me.RichTextBox3.BackColor = Color.LightGray
            Me.RichTextBox3.BorderStyle = BorderStyle.FixedSingle
            Me.RichTextBox3.Font = New Font(StringTable.GetString0(), 12.75!, FontStyle.Regular, GraphicsUnit.Point)
            Me.RichTextBox3.Location = New Point(556, 0)
            Me.RichTextBox3.Name = StringTable.GetCachedString3364()
            Me.RichTextBox3.RightToLeft = RightToLeft.Yes
            Me.RichTextBox3.ScrollBars = RichTextBoxScrollBars.None
            Me.RichTextBox3.Size = New Size(30, 1500)
            Me.RichTextBox3.TabIndex = 21
            Me.RichTextBox3.Text = StringTable.GetString246()
            '
            'Label31
            '
            Me.Label31.AutoSize = True
            Me.Label31.BackColor = Color.LightGray
            Me.Label31.Font = New Font(StringTable.GetString0(), 12.0!, FontStyle.Regular, GraphicsUnit.Point)
            Me.Label31.Location = New Point(484, 280)
            Me.Label31.Name = StringTable.GetCachedString3365()
            Me.Label31.RightToLeft = RightToLeft.Yes
            Me.Label31.Size = New Size(37, 27)
            Me.Label31.TabIndex = 25
            Me.Label31.Text = StringTable.GetCachedString3366()
            Me.Label31.TextAlign = ContentAlignment.MiddleCenter
            '
            'RichTextBox15
            '
            Me.RichTextBox15.BackColor = Color.LightGray
            Me.RichTextBox15.BorderStyle = BorderStyle.None
            Me.RichTextBox15.ContextMenuStrip = Me.ContextMenuStrip1
            Me.RichTextBox15.Font = New Font(StringTable.GetString0(), 14.25!, FontStyle.Regular, GraphicsUnit.Point)
            Me.RichTextBox15.Location = New Point(7, 13)
            Me.RichTextBox15.Name = StringTable.CachedString1165()
            Me.RichTextBox15.ReadOnly = True
            Me.RichTextBox15.Size = New Size(72, 33)
            Me.RichTextBox15.TabIndex = 35
            '
            'ContextMenuStrip1
            '
            Me.ContextMenuStrip1.Name = StringTable.CachedString1166()
            Me.ContextMenuStrip1.Size = New Size(61, 4)
            '
            'TextBox8
            '
            Me.TextBox8.BackColor = Color.LightGray
            Me.TextBox8.BorderStyle = BorderStyle.None
            Me.TextBox8.Cursor = Cursors.IBeam
            Me.TextBox8.Font = New Font(StringTable.GetString0(), 11.25!, FontStyle.Regular, GraphicsUnit.Point)
            Me.TextBox8.Location = New Point(8, 231)
            Me.TextBox8.Multiline = True
            Me.TextBox8.Name = StringTable.CachedString1167()
            Me.TextBox8.Size = New Size(461, 30)
            Me.TextBox8.TabIndex = 33
            '
            'TextBox9
            '
            Me.TextBox9.BackColor = Color.LightGray
            Me.TextBox9.BorderStyle = BorderStyle.None
            Me.TextBox9.Font = New Font(StringTable.GetString0(), 14.25!, FontStyle.Regular, GraphicsUnit.Point)
            Me.TextBox9.Location = New Point(299, 134)
            Me.TextBox9.Name = StringTable.CachedString1168()
            Me.TextBox9.Size = New Size(333, 33)
            Me.TextBox9.TabIndex = 31
            '
            'TextBox10
            '
            Me.TextBox10.BackColor = Color.LightGray
            Me.TextBox10.BorderStyle = BorderStyle.None
            Me.TextBox10.Font = New Font(StringTable.GetString0(), 14.25!, FontStyle.Regular, GraphicsUnit.Point)
            Me.TextBox10.Location = New Point(317, 62)
            Me.TextBox10.Name = StringTable.CachedString1169()
            Me.TextBox10.ReadOnly = True
            Me.TextBox10.RightToLeft = RightToLeft.Yes
            Me.TextBox10.Size = New Size(115, 33)
            Me.TextBox10.TabIndex = 30
            '
            'TextBox11
            '
            Me.TextBox11.BackColor = Color.LightGray
            Me.TextBox11.BorderStyle = BorderStyle.None
            Me.TextBox11.Font = New Font(StringTable.GetString0(), 14.25!, FontStyle.Regular, GraphicsUnit.Point)
            Me.TextBox11.Location = New Point(508, 95)
            Me.TextBox11.Name = StringTable.CachedString1333()
            Me.TextBox11.ReadOnly = True
            Me.TextBox11.Size = New Size(98, 33)
            Me.TextBox11.TabIndex = 29
            '
            'RichTextBox2
            '
            Me.RichTextBox2.BackColor = Color.LightGray
            Me.RichTextBox2.BorderStyle = BorderStyle.None
            Me.RichTextBox2.Font = New Font(StringTable.GetString0(), 11.25!, FontStyle.Regular, GraphicsUnit.Point)
            Me.RichTextBox2.Location = New Point(9, 169)
            Me.RichTextBox2.Name = StringTable.GetString2842()
            Me.RichTextBox2.RightToLeft = RightToLeft.Yes
            Me.RichTextBox2.ScrollBars = RichTextBoxScrollBars.None
            Me.RichTextBox2.Size = New Size(215, 54)
            Me.RichTextBox2.TabIndex = 8
            Me.RichTextBox2.Text = StringTable.GetString246()
            '
            'Label37
            '
            Me.Label37.AutoSize = True
            Me.Label37.BackColor = Color.LightGray
            Me.Label37.Font = New Font(StringTable.GetString0(), 12.0!, FontStyle.Regular, GraphicsUnit.Point)
            Me.Label37.Location = New Point(484, 257)
            Me.Label37.Name = StringTable.CachedString1170()
            Me.Label37.RightToLeft = RightToLeft.Yes
            Me.Label37.Size = New Size(30, 27)
            Me.Label37.TabIndex = 24
            Me.Label37.Text = StringTable.GetCachedString2254()
            Me.Label37.TextAlign = ContentAlignment.MiddleCenter
            '
            'Label38
            '
            Me.Label38.AutoSize = True
            Me.Label38.BackColor = Color.LightGray
            Me.Label38.Font = New Font(StringTable.GetString0(), 12.0!, FontStyle.Regular, GraphicsUnit.Point)
            Me.Label38.Location = New Point(484, 228)
            Me.Label38.Name = StringTable.CachedString1172()
            Me.Label38.RightToLeft = RightToLeft.Yes
            Me.Label38.Size = New Size(62, 27)
            Me.Label38.TabIndex = 23
            Me.Label38.Text = StringTable.CachedString1173()
            Me.Label38.TextAlign = ContentAlignment.MiddleCenter
            '
            'Button10
            '
            Me.Button10.Anchor = AnchorStyles.Top
            Me.Button10.BackColor = Color.White
            Me.Button10.FlatAppearance.BorderColor = Color.White
            Me.Button10.FlatAppearance.MouseOverBackColor = Color.CornflowerBlue
            Me.Button10.FlatStyle = FlatStyle.Flat
            Me.Button10.Font = New Font(StringTable.GetString0(), 12.0!, FontStyle.Bold, GraphicsUnit.Point)
            Me.Button10.ImageAlign = ContentAlignment.MiddleRight
            Me.Button10.Location = New Point(848, 359)
            Me.Button10.Name = StringTable.CachedString1200()
            Me.Button10.RightToLeft = RightToLeft.Yes
            Me.Button10.Size = New Size(100, 50)
            Me.Button10.TabIndex = 183
            Me.Button10.Text = StringTable.CachedString1201()
            Me.Button10.TextAlign = ContentAlignment.MiddleLeft
            Me.Button10.UseVisualStyleBackColor = False
            Me.Button10.Visible = False
            AddHandler Me.Button10.Click, AddressOf Me.ToggleScroll
            '
            'Label39
            '
            Me.Label39.AutoSize = True
            Me.Label39.BackColor = Color.LightGray
            Me.Label39.Font = New Font(StringTable.GetString0(), 14.25!, FontStyle.Regular, GraphicsUnit.Point)
            Me.Label39.Location = New Point(643, 128)
            Me.Label39.Name = StringTable.CachedString1174()
            Me.Label39.RightToLeft = RightToLeft.Yes
            Me.Label39.Size = New Size(37, 32)
            Me.Label39.TabIndex = 20
            Me.Label39.Text = StringTable.GetString1530()
            '
            'ComboBox1
            '
            Me.ComboBox1.Anchor = AnchorStyles.Top
            Me.ComboBox1.BackColor = Color.Silver
            Me.ComboBox1.Font = New Font(StringTable.CachedString1194(), 11.25!, FontStyle.Regular, GraphicsUnit.Point)
            Me.ComboBox1.FormattingEnabled = True
            Me.ComboBox1.Location = New Point(840, 23)
            Me.ComboBox1.Name = StringTable.GetCachedString3367()
            Me.ComboBox1.Size = New Size(64, 28)
            Me.ComboBox1.TabIndex = 176
            '
            'Label40
            '
            Me.Label40.BackColor = Color.LightGray
            Me.Label40.BorderStyle = BorderStyle.FixedSingle
            Me.Label40.Font = New Font(StringTable.GetString0(), 11.25!, FontStyle.Bold, GraphicsUnit.Point)
            Me.Label40.Location = New Point(588, 168)
            Me.Label40.Name = StringTable.GetCachedString3368()
            Me.Label40.Size = New Size(108, 59)
            Me.Label40.TabIndex = 19
            Me.Label40.Text = StringTable.GetCachedString3369()
            Me.Label40.TextAlign = ContentAlignment.MiddleCenter
            '
            'Panel1
            '
            Me.Panel1.AllowDrop = True
            Me.Panel1.Anchor = AnchorStyles.Top
            Me.Panel1.BackColor = Color.LightGray
            Me.Panel1.BackgroundImageLayout = ImageLayout.None
            Me.Panel1.BorderStyle = BorderStyle.FixedSingle
            Me.Panel1.Controls.Add(Me.Label29)
            Me.Panel1.Controls.Add(Me.RichTextBox34)
            Me.Panel1.Controls.Add(Me.RichTextBox35)
            Me.Panel1.Controls.Add(Me.RichTextBox36)
            Me.Panel1.Controls.Add(Me.Label30)
            Me.Panel1.Controls.Add(Me.Label34)
            Me.Panel1.Controls.Add(Me.Label35)
            Me.Panel1.Controls.Add(Me.Label36)
            Me.Panel1.Controls.Add(Me.RichTextBox12)
            Me.Panel1.Controls.Add(Me.TextBox19)
            Me.Panel1.Controls.Add(Me.scrollpanel2)
            Me.Panel1.Controls.Add(Me.Label31)
            Me.Panel1.Controls.Add(Me.RichTextBox15)
            Me.Panel1.Controls.Add(Me.TextBox8)
            Me.Panel1.Controls.Add(Me.TextBox9)
            Me.Panel1.Controls.Add(Me.TextBox10)
            Me.Panel1.Controls.Add(Me.TextBox11)
            Me.Panel1.Controls.Add(Me.RichTextBox2)
            Me.Panel1.Controls.Add(Me.Label37)
            Me.Panel1.Controls.Add(Me.Label38)
            Me.Panel1.Controls.Add(Me.Label39)
            Me.Panel1.Controls.Add(Me.Label40)
            Me.Panel1.Controls.Add(Me.Label47)
            Me.Panel1.Controls.Add(Me.Label46)
            Me.Panel1.Controls.Add(Me.Label45)
            Me.Panel1.Controls.Add(Me.Label44)
            Me.Panel1.Controls.Add(Me.Label43)
            Me.Panel1.Controls.Add(Me.Label42)
            Me.Panel1.Controls.Add(Me.Label41)
            Me.Panel1.Controls.Add(Me.ComboBox2)
            Me.Panel1.Controls.Add(Me.TextBox2)
            Me.Panel1.Controls.Add(Me.Sender1)
            Me.Panel1.Controls.Add(Me.Label48)
            Me.Panel1.Controls.Add(Me.Label49)
            Me.Panel1.Controls.Add(Me.Label50)
            Me.Panel1.Controls.Add(Me.Label51)
            Me.Panel1.Font = New Font(StringTable.GetString0(), 9.0!, FontStyle.Regular, GraphicsUnit.Point)
            Me.Panel1.Location = New Point(130, 6)
            Me.Panel1.Name = StringTable.GetCachedString3370()
            Me.Panel1.RightToLeft = RightToLeft.Yes
            Me.Panel1.Size = New Size(704, 1500)
            Me.Panel1.TabIndex = 170
            '
            'Label47
            '
            Me.Label47.AutoSize = True
            Me.Label47.BackColor = Color.LightGray
            Me.Label47.Font = New Font(StringTable.GetString0(), 8.25!, FontStyle.Regular, GraphicsUnit.Point)
            Me.Label47.Location = New Point(224, 24)
            Me.Label47.Name = StringTable.GetCachedString3371()
            Me.Label47.RightToLeft = RightToLeft.Yes
            Me.Label47.Size = New Size(75, 19)
            Me.Label47.TabIndex = 15
            Me.Label47.Text = StringTable.GetCachedString3372()
            '
            'Label46
            '
            Me.Label46.AutoSize = True
            Me.Label46.BackColor = Color.LightGray
            Me.Label46.Font = New Font(StringTable.GetString0(), 14.25!, FontStyle.Regular, GraphicsUnit.Point)
            Me.Label46.Location = New Point(78, 131)
            Me.Label46.Name = StringTable.GetCachedString3373()
            Me.Label46.RightToLeft = RightToLeft.Yes
            Me.Label46.Size = New Size(106, 32)
            Me.Label46.TabIndex = 14
            Me.Label46.Text = StringTable.GetCachedString3374()
            '
            'Label45
            '
            Me.Label45.AutoSize = True
            Me.Label45.BackColor = Color.LightGray
            Me.Label45.Font = New Font(StringTable.GetString0(), 14.25!, FontStyle.Regular, GraphicsUnit.Point)
            Me.Label45.Location = New Point(82, 55)
            Me.Label45.Name = StringTable.GetString1481()
            Me.Label45.RightToLeft = RightToLeft.Yes
            Me.Label45.Size = New Size(55, 32)
            Me.Label45.TabIndex = 13
            Me.Label45.Text = StringTable.GetCachedString3375()
            '
            'Label44
            '
            Me.Label44.AutoSize = True
            Me.Label44.BackColor = Color.LightGray
            Me.Label44.Font = New Font(StringTable.GetString0(), 14.25!, FontStyle.Regular, GraphicsUnit.Point)
            Me.Label44.Location = New Point(78, 96)
            Me.Label44.Name = StringTable.GetCachedString3376()
            Me.Label44.RightToLeft = RightToLeft.Yes
            Me.Label44.Size = New Size(145, 32)
            Me.Label44.TabIndex = 12
            Me.Label44.Text = StringTable.GetCachedString3377()
            '
            'Label43
            '
            Me.Label43.AutoSize = True
            Me.Label43.BackColor = Color.LightGray
            Me.Label43.Font = New Font(StringTable.GetString0(), 14.25!, FontStyle.Regular, GraphicsUnit.Point)
            Me.Label43.Location = New Point(611, 96)
            Me.Label43.Name = StringTable.GetString1816()
            Me.Label43.RightToLeft = RightToLeft.Yes
            Me.Label43.Size = New Size(69, 32)
            Me.Label43.TabIndex = 11
            Me.Label43.Text = StringTable.GetString1817()
            '
            'Label42
            '
            Me.Label42.AutoSize = True
            Me.Label42.BackColor = Color.LightGray
            Me.Label42.Font = New Font(StringTable.GetString0(), 14.25!, FontStyle.Regular, GraphicsUnit.Point)
            Me.Label42.Location = New Point(432, 61)
            Me.Label42.Name = StringTable.GetString1529()
            Me.Label42.RightToLeft = RightToLeft.Yes
            Me.Label42.Size = New Size(49, 32)
            Me.Label42.TabIndex = 10
            Me.Label42.Text = StringTable.CachedString1177()
            '
            'Label41
            '
            Me.Label41.AutoSize = True
            Me.Label41.BackColor = Color.LightGray
            Me.Label41.Font = New Font(StringTable.GetString0(), 14.25!, FontStyle.Regular, GraphicsUnit.Point)
            Me.Label41.Location = New Point(294, 13)
            Me.Label41.Name = StringTable.GetCachedString3378()
            Me.Label41.RightToLeft = RightToLeft.Yes
            Me.Label41.Size = New Size(96, 32)
            Me.Label41.TabIndex = 9
            Me.Label41.Text = StringTable.GetString3379()
            '
            'ComboBox2
            '
            Me.ComboBox2.AutoCompleteMode = AutoCompleteMode.Suggest
            Me.ComboBox2.AutoCompleteSource = AutoCompleteSource.ListItems
            Me.ComboBox2.BackColor = Color.LightGray
            Me.ComboBox2.DropDownHeight = 600
            Me.ComboBox2.DropDownWidth = 300
            Me.ComboBox2.Font = New Font(StringTable.GetString0(), 12.75!, FontStyle.Regular, GraphicsUnit.Point)
            Me.ComboBox2.FormattingEnabled = True
            Me.ComboBox2.IntegralHeight = False
            Me.ComboBox2.Location = New Point(415, 24)
            Me.ComboBox2.Name = StringTable.GetString3380()
            Me.ComboBox2.RightToLeft = RightToLeft.Yes
            Me.ComboBox2.Size = New Size(175, 36)
            Me.ComboBox2.TabIndex = 7
            '
            'TextBox2
            '
            Me.TextBox2.BackColor = Color.LightGray
            Me.TextBox2.BorderStyle = BorderStyle.None
            Me.TextBox2.Font = New Font(StringTable.GetString0(), 14.25!, FontStyle.Regular, GraphicsUnit.Point)
            Me.TextBox2.Location = New Point(508, 11)
            Me.TextBox2.Name = StringTable.CachedString1179()
            Me.TextBox2.ReadOnly = True
            Me.TextBox2.Size = New Size(98, 33)
            Me.TextBox2.TabIndex = 5
            '
            'Sender1
            '
            Me.Sender1.BackColor = Color.LightGray
            Me.Sender1.BorderStyle = BorderStyle.None
            Me.Sender1.Font = New Font(StringTable.GetString0(), 14.25!, FontStyle.Regular, GraphicsUnit.Point)
            Me.Sender1.Location = New Point(488, 60)
            Me.Sender1.Name = StringTable.GetString712()
            Me.Sender1.ReadOnly = True
            Me.Sender1.Size = New Size(77, 33)
            Me.Sender1.TabIndex = 4
            '
            'Label48
            '
            Me.Label48.AutoSize = True
            Me.Label48.BackColor = Color.LightGray
            Me.Label48.Font = New Font(StringTable.GetString0(), 14.25!, FontStyle.Regular, GraphicsUnit.Point)
            Me.Label48.Location = New Point(568, 60)
            Me.Label48.Name = StringTable.CachedString1180()
            Me.Label48.RightToLeft = RightToLeft.Yes
            Me.Label48.Size = New Size(112, 32)
            Me.Label48.TabIndex = 2
            Me.Label48.Text = StringTable.GetString3381()
            '
            'Label49
            '
            Me.Label49.AutoSize = True
            Me.Label49.BackColor = Color.LightGray
            Me.Label49.Font = New Font(StringTable.GetString0(), 14.25!, FontStyle.Regular, GraphicsUnit.Point)
            Me.Label49.Location = New Point(609, 11)
            Me.Label49.Name = StringTable.CachedString1182()
            Me.Label49.RightToLeft = RightToLeft.Yes
            Me.Label49.Size = New Size(39, 32)
            Me.Label49.TabIndex = 0
            Me.Label49.Text = StringTable.CachedString1183()
            '
            'Label50
            '
            Me.Label50.AutoSize = True
            Me.Label50.BackColor = Color.LightGray
            Me.Label50.Font = New Font(StringTable.GetString0(), 14.25!, FontStyle.Regular, GraphicsUnit.Point)
            Me.Label50.Location = New Point(78, 11)
            Me.Label50.Name = StringTable.CachedString1184()
            Me.Label50.RightToLeft = RightToLeft.Yes
            Me.Label50.Size = New Size(37, 32)
            Me.Label50.TabIndex = 1
            Me.Label50.Text = StringTable.CachedString1185()
            '
            'Label51
            '
            Me.Label51.BackColor = Color.LightGray
            Me.Label51.BorderStyle = BorderStyle.FixedSingle
            Me.Label51.Font = New Font(StringTable.GetString0(), 15.75!, FontStyle.Regular, GraphicsUnit.Point)
            Me.Label51.Location = New Point(0, 168)
            Me.Label51.Name = StringTable.GetString1857()
            Me.Label51.Size = New Size(552, 59)
            Me.Label51.TabIndex = 17
            Me.Label51.Text = StringTable.GetString3382()
            Me.Label51.TextAlign = ContentAlignment.MiddleCenter
            '
            'cancel
            '
            Me.cancel.Anchor = AnchorStyles.Top
            Me.cancel.BackColor = Color.Gray
            Me.cancel.FlatAppearance.BorderColor = Color.White
            Me.cancel.FlatStyle = FlatStyle.Flat
            Me.cancel.Font = New Font(StringTable.GetString0(), 12.0!, FontStyle.Bold, GraphicsUnit.Point)
            Me.cancel.Image = CType(resources.GetObject(StringTable.CachedString1203()), Image)
            Me.cancel.ImageAlign = ContentAlignment.MiddleRight
            Me.cancel.Location = New Point(848, 132)
            Me.cancel.Name = StringTable.CachedString1204()
            Me.cancel.RightToLeft = RightToLeft.Yes
            Me.cancel.Size = New Size(115, 40)
            Me.cancel.TabIndex = 185
            Me.cancel.Text = StringTable.GetString2513()
            Me.cancel.TextAlign = ContentAlignment.MiddleLeft
            Me.cancel.UseVisualStyleBackColor = False
            '
            'Print
            '
            Me.Print.Anchor = AnchorStyles.Top
            Me.Print.BackColor = Color.Gray
            Me.Print.FlatAppearance.BorderColor = Color.White
            Me.Print.FlatStyle = FlatStyle.Flat
            Me.Print.Font = New Font(StringTable.GetString0(), 12.0!, FontStyle.Bold, GraphicsUnit.Point)
            Me.Print.ImageAlign = ContentAlignment.MiddleRight
            Me.Print.Location = New Point(10, 116)
            Me.Print.Name = StringTable.GetString3383()
            Me.Print.RightToLeft = RightToLeft.Yes
            Me.Print.Size = New Size(115, 73)
            Me.Print.TabIndex = 179
            Me.Print.Text = StringTable.GetString3384()
            Me.Print.TextAlign = ContentAlignment.MiddleLeft
            Me.Print.TextImageRelation = TextImageRelation.ImageAboveText
            Me.Print.UseVisualStyleBackColor = False
            '
            'TextPrint
            '
            Me.TextPrint.Anchor = AnchorStyles.Top
            Me.TextPrint.BackColor = Color.Gray
            Me.TextPrint.FlatAppearance.BorderColor = Color.White
            Me.TextPrint.FlatStyle = FlatStyle.Flat
            Me.TextPrint.Font = New Font(StringTable.GetString0(), 12.0!, FontStyle.Bold, GraphicsUnit.Point)
            Me.TextPrint.ImageAlign = ContentAlignment.MiddleRight
            Me.TextPrint.Location = New Point(10, 195)
            Me.TextPrint.Name = StringTable.GetString3385()
            Me.TextPrint.RightToLeft = RightToLeft.Yes
            Me.TextPrint.Size = New Size(115, 40)
            Me.TextPrint.TabIndex = 180
            Me.TextPrint.Text = StringTable.GetCachedText649()
            Me.TextPrint.TextAlign = ContentAlignment.MiddleLeft
            Me.TextPrint.UseVisualStyleBackColor = False
            '
            'next1
            '
            Me.next1.Anchor = AnchorStyles.Top
            Me.next1.BackColor = Color.Gray
            Me.next1.FlatAppearance.BorderColor = Color.White
            Me.next1.FlatAppearance.MouseOverBackColor = Color.CornflowerBlue
            Me.next1.FlatStyle = FlatStyle.Flat
            Me.next1.Font = New Font(StringTable.GetString0(), 12.0!, FontStyle.Bold, GraphicsUnit.Point)
            Me.next1.ImageAlign = ContentAlignment.MiddleRight
            Me.next1.Location = New Point(848, 178)
            Me.next1.Name = StringTable.GetString1873()
            Me.next1.RightToLeft = RightToLeft.Yes
            Me.next1.Size = New Size(115, 40)
            Me.next1.TabIndex = 182
            Me.next1.Text = StringTable.GetString1874()
            Me.next1.TextAlign = ContentAlignment.MiddleLeft
            Me.next1.UseVisualStyleBackColor = False
            '
            'Gheader
            '
            Me.Gheader.Anchor = AnchorStyles.Top
            Me.Gheader.BackColor = Color.Gray
            Me.Gheader.FlatAppearance.BorderColor = Color.White
            Me.Gheader.FlatStyle = FlatStyle.Flat
            Me.Gheader.Font = New Font(StringTable.GetString0(), 12.0!, FontStyle.Bold, GraphicsUnit.Point)
            Me.Gheader.ImageAlign = ContentAlignment.MiddleRight
            Me.Gheader.Location = New Point(10, 241)
            Me.Gheader.Name = StringTable.GetString3386()
            Me.Gheader.RightToLeft = RightToLeft.Yes
            Me.Gheader.Size = New Size(115, 40)
            Me.Gheader.TabIndex = 184
            Me.Gheader.Text = StringTable.GetString3387()
            Me.Gheader.TextAlign = ContentAlignment.MiddleLeft
            Me.Gheader.UseVisualStyleBackColor = False
            '
            'logs
            '
            Me.logs.Anchor = AnchorStyles.Top
            Me.logs.BackColor = Color.Gray
            Me.logs.FlatAppearance.BorderColor = Color.White
            Me.logs.FlatStyle = FlatStyle.Flat
            Me.logs.Font = New Font(StringTable.GetString0(), 12.0!, FontStyle.Bold, GraphicsUnit.Point)
            Me.logs.ImageAlign = ContentAlignment.MiddleRight
            Me.logs.Location = New Point(848, 224)
            Me.logs.Name = StringTable.GetString1877()
            Me.logs.RightToLeft = RightToLeft.Yes
            Me.logs.Size = New Size(115, 40)
            Me.logs.TabIndex = 186
            Me.logs.Text = StringTable.GetString1878()
            Me.logs.TextAlign = ContentAlignment.MiddleLeft
            Me.logs.UseVisualStyleBackColor = False
            '
            'clickexit
            '
            Me.clickexit.Anchor = AnchorStyles.Top
            Me.clickexit.BackColor = Color.Gray
            Me.clickexit.FlatAppearance.BorderColor = Color.White
            Me.clickexit.FlatAppearance.MouseOverBackColor = Color.CornflowerBlue
            Me.clickexit.FlatStyle = FlatStyle.Flat
            Me.clickexit.Font = New Font(StringTable.GetString0(), 12.0!, FontStyle.Bold, GraphicsUnit.Point)
            Me.clickexit.ImageAlign = ContentAlignment.MiddleRight
            Me.clickexit.Location = New Point(848, 270)
            Me.clickexit.Name = StringTable.GetString247()
            Me.clickexit.RightToLeft = RightToLeft.Yes
            Me.clickexit.Size = New Size(115, 40)
            Me.clickexit.TabIndex = 171
            Me.clickexit.Text = StringTable.CachedString1187()
            Me.clickexit.TextAlign = ContentAlignment.MiddleLeft
            Me.clickexit.UseVisualStyleBackColor = False
            '
            'RecordEditorForm
            '
            Me.AutoScaleDimensions = New SizeF(7.0!, 15.0!)
            Me.AutoScaleMode = AutoScaleMode.Font
            Me.AutoScroll = True
            Me.BackColor = Color.Gray
            Me.ClientSize = New Size(993, 805)
            Me.Controls.Add(Me.clickexit)
            Me.Controls.Add(Me.logs)
            Me.Controls.Add(Me.Gheader)
            Me.Controls.Add(Me.Button10)
            Me.Controls.Add(Me.next1)
            Me.Controls.Add(Me.TextPrint)
            Me.Controls.Add(Me.Print)
            Me.Controls.Add(Me.ComboBox1)
            Me.Controls.Add(Me.Panel1)
            Me.Controls.Add(Me.cancel)
            Me.Name = StringTable.GetString3388()
            Me.Text = StringTable.GetString3388()
            Me.WindowState = FormWindowState.Maximized
            Me.scrollpanel2.ResumeLayout(False)
            Me.Panel1.ResumeLayout(False)
            Me.Panel1.PerformLayout()
            Me.ResumeLayout(False)

        End Sub

    End Class
End Namespace
