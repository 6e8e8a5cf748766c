Imports App.Strings

Namespace veldevel
    Partial Class FrmRobkarTalbi
        Inherits System.Windows.Forms.Form

        'Required by the Windows Form Designer
        Private components As System.ComponentModel.IContainer

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
            MyBase.Dispose(disposing)
        End Sub

        Private PrintDocument1 As System.Drawing.Printing.PrintDocument
        Private SQLiteCommand2 As System.Data.SQLite.SQLiteCommand
        Private PrintPreviewDialog2 As System.Windows.Forms.PrintPreviewDialog
        Private ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
        Private PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
        Private PrintDocument4 As System.Drawing.Printing.PrintDocument
        Private btntitleclosetp As System.Windows.Forms.Button
        Private PrintDocument2 As System.Drawing.Printing.PrintDocument
        Private cbopapersize As System.Windows.Forms.ComboBox
        Private btnprintmove As System.Windows.Forms.Button
        Private SQLiteCommand1 As System.Data.SQLite.SQLiteCommand
        Private PrintPreviewDialog3 As System.Windows.Forms.PrintPreviewDialog
        Private PictureBox2 As System.Windows.Forms.PictureBox
        Private PictureBox1 As System.Windows.Forms.PictureBox
        Private TextBox23 As System.Windows.Forms.TextBox
        Private Label28 As System.Windows.Forms.Label
        Private Label75 As System.Windows.Forms.Label
        Private btnclosetp As System.Windows.Forms.Button
        Private Panel1 As System.Windows.Forms.Panel
        Private TextBox1 As System.Windows.Forms.TextBox
        Private cbotitle As System.Windows.Forms.ComboBox
        Private Label115 As System.Windows.Forms.Label
        Private RichTextBoxE As System.Windows.Forms.RichTextBox
        Private TextBox24 As System.Windows.Forms.TextBox
        Private Label77 As System.Windows.Forms.Label
        Private TextBox3 As System.Windows.Forms.TextBox
        Private Label14 As System.Windows.Forms.Label
        Private Label15 As System.Windows.Forms.Label
        Private TextBox25 As System.Windows.Forms.TextBox
        Private TextBox2 As System.Windows.Forms.TextBox
        Private Label30 As System.Windows.Forms.Label
        Private Label31 As System.Windows.Forms.Label
        Private Label76 As System.Windows.Forms.Label
        Private RichTextBoxtitle As System.Windows.Forms.RichTextBox
        Private TextBox4 As System.Windows.Forms.TextBox
        Private Label3 As System.Windows.Forms.Label
        Private TextBox5 As System.Windows.Forms.TextBox
        Private Label49 As System.Windows.Forms.Label
        Private Label74 As System.Windows.Forms.Label
        Private TextBox26 As System.Windows.Forms.TextBox
        Private TextBox22 As System.Windows.Forms.TextBox
        Private Label27 As System.Windows.Forms.Label
        Private ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
        Private tpbtnprintmove As System.Windows.Forms.Button
        Private btnclosearea1 As System.Windows.Forms.Button
        Private Label53 As System.Windows.Forms.Label
        Private Label48 As System.Windows.Forms.Label
        Private Label19 As System.Windows.Forms.Label
        Private Label32 As System.Windows.Forms.Label
        Private Label26 As System.Windows.Forms.Label
        Private Label67 As System.Windows.Forms.Label
        Private Label173 As System.Windows.Forms.Label
        Private Button1 As System.Windows.Forms.Button

        'NOTE: The following procedure is required by the Windows Form Designer
        'It can be modified using the Windows Form Designer.  
        'Do not modify it using the code editor.
        Private Sub InitializeComponent()
            Me.components = New System.ComponentModel.Container()
            Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmRobkarTalbi))
            Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
            Me.SQLiteCommand2 = New System.Data.SQLite.SQLiteCommand()
            Me.PrintPreviewDialog2 = New System.Windows.Forms.PrintPreviewDialog()
            Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
            Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
            Me.PrintDocument4 = New System.Drawing.Printing.PrintDocument()
            Me.btntitleclosetp = New System.Windows.Forms.Button()
            Me.PrintDocument2 = New System.Drawing.Printing.PrintDocument()
            Me.cbopapersize = New System.Windows.Forms.ComboBox()
            Me.btnprintmove = New System.Windows.Forms.Button()
            Me.SQLiteCommand1 = New System.Data.SQLite.SQLiteCommand()
            Me.PrintPreviewDialog3 = New System.Windows.Forms.PrintPreviewDialog()
            Me.PictureBox2 = New System.Windows.Forms.PictureBox()
            Me.PictureBox1 = New System.Windows.Forms.PictureBox()
            Me.TextBox23 = New System.Windows.Forms.TextBox()
            Me.Label28 = New System.Windows.Forms.Label()
            Me.Label75 = New System.Windows.Forms.Label()
            Me.btnclosetp = New System.Windows.Forms.Button()
            Me.Panel1 = New System.Windows.Forms.Panel()
            Me.Label173 = New System.Windows.Forms.Label()
            Me.Label67 = New System.Windows.Forms.Label()
            Me.Label32 = New System.Windows.Forms.Label()
            Me.Label26 = New System.Windows.Forms.Label()
            Me.Label19 = New System.Windows.Forms.Label()
            Me.Label53 = New System.Windows.Forms.Label()
            Me.Label48 = New System.Windows.Forms.Label()
            Me.TextBox1 = New System.Windows.Forms.TextBox()
            Me.cbotitle = New System.Windows.Forms.ComboBox()
            Me.Label115 = New System.Windows.Forms.Label()
            Me.RichTextBoxE = New System.Windows.Forms.RichTextBox()
            Me.TextBox24 = New System.Windows.Forms.TextBox()
            Me.Label77 = New System.Windows.Forms.Label()
            Me.TextBox3 = New System.Windows.Forms.TextBox()
            Me.Label14 = New System.Windows.Forms.Label()
            Me.Label15 = New System.Windows.Forms.Label()
            Me.TextBox25 = New System.Windows.Forms.TextBox()
            Me.TextBox2 = New System.Windows.Forms.TextBox()
            Me.Label30 = New System.Windows.Forms.Label()
            Me.Label31 = New System.Windows.Forms.Label()
            Me.Label76 = New System.Windows.Forms.Label()
            Me.RichTextBoxtitle = New System.Windows.Forms.RichTextBox()
            Me.TextBox4 = New System.Windows.Forms.TextBox()
            Me.Label3 = New System.Windows.Forms.Label()
            Me.TextBox5 = New System.Windows.Forms.TextBox()
            Me.Label49 = New System.Windows.Forms.Label()
            Me.Label74 = New System.Windows.Forms.Label()
            Me.TextBox26 = New System.Windows.Forms.TextBox()
            Me.TextBox22 = New System.Windows.Forms.TextBox()
            Me.Label27 = New System.Windows.Forms.Label()
            Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
            Me.tpbtnprintmove = New System.Windows.Forms.Button()
            Me.btnclosearea1 = New System.Windows.Forms.Button()
            Me.Button1 = New System.Windows.Forms.Button()
            CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.Panel1.SuspendLayout()
            Me.SuspendLayout()
            '
            'SQLiteCommand2
            '
            Me.SQLiteCommand2.CommandText = Nothing
            '
            'PrintPreviewDialog2
            '
            Me.PrintPreviewDialog2.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.PrintPreviewDialog2.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.PrintPreviewDialog2.ClientSize = New System.Drawing.Size(400, 300)
            Me.PrintPreviewDialog2.Enabled = True
            Me.PrintPreviewDialog2.Icon = CType(resources.GetObject(StringTable.CachedString1192()), System.Drawing.Icon)
            Me.PrintPreviewDialog2.Name = StringTable.CachedString1193()
            Me.PrintPreviewDialog2.Visible = False
            '
            'ContextMenuStrip1
            '
            Me.ContextMenuStrip1.Name = StringTable.CachedString1166()
            Me.ContextMenuStrip1.Size = New System.Drawing.Size(61, 4)
            '
            'PrintPreviewDialog1
            '
            Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
            Me.PrintPreviewDialog1.Enabled = True
            Me.PrintPreviewDialog1.Icon = CType(resources.GetObject(StringTable.PreviewDialog1IconKey()), System.Drawing.Icon)
            Me.PrintPreviewDialog1.Name = StringTable.CachedString1193()
            Me.PrintPreviewDialog1.Visible = False
            '
            'btntitleclosetp
            '
            Me.btntitleclosetp.Anchor = System.Windows.Forms.AnchorStyles.Top
            Me.btntitleclosetp.BackColor = System.Drawing.Color.Gray
            Me.btntitleclosetp.FlatAppearance.BorderColor = System.Drawing.Color.Silver
            Me.btntitleclosetp.FlatAppearance.MouseOverBackColor = System.Drawing.Color.CornflowerBlue
            Me.btntitleclosetp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
            Me.btntitleclosetp.Font = New System.Drawing.Font(StringTable.GetString0(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
            Me.btntitleclosetp.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
            Me.btntitleclosetp.Location = New System.Drawing.Point(622, 356)
            Me.btntitleclosetp.Name = StringTable.TitleCloseButtonName()
            Me.btntitleclosetp.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            Me.btntitleclosetp.Size = New System.Drawing.Size(115, 40)
            Me.btntitleclosetp.TabIndex = 138
            Me.btntitleclosetp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.btntitleclosetp.UseVisualStyleBackColor = False
            Me.btntitleclosetp.Visible = False
            '
            'cbopapersize
            '
            Me.cbopapersize.Anchor = System.Windows.Forms.AnchorStyles.Top
            Me.cbopapersize.BackColor = System.Drawing.Color.Gray
            Me.cbopapersize.Font = New System.Drawing.Font(StringTable.CachedString1194(), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            Me.cbopapersize.FormattingEnabled = True
            Me.cbopapersize.Location = New System.Drawing.Point(619, 28)
            Me.cbopapersize.Name = StringTable.PaperSizeComboName()
            Me.cbopapersize.Size = New System.Drawing.Size(65, 28)
            Me.cbopapersize.TabIndex = 137
            '
            'btnprintmove
            '
            Me.btnprintmove.Anchor = System.Windows.Forms.AnchorStyles.Top
            Me.btnprintmove.BackColor = System.Drawing.Color.Gray
            Me.btnprintmove.FlatAppearance.BorderColor = System.Drawing.Color.Silver
            Me.btnprintmove.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
            Me.btnprintmove.FlatStyle = System.Windows.Forms.FlatStyle.Flat
            Me.btnprintmove.Font = New System.Drawing.Font(StringTable.GetString0(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
            Me.btnprintmove.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
            Me.btnprintmove.Location = New System.Drawing.Point(622, 70)
            Me.btnprintmove.Name = StringTable.GetString249()
            Me.btnprintmove.Size = New System.Drawing.Size(115, 40)
            Me.btnprintmove.TabIndex = 136
            Me.btnprintmove.Text = StringTable.CachedString1189()
            Me.btnprintmove.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            Me.btnprintmove.UseVisualStyleBackColor = False
            Me.btnprintmove.Visible = False
            '
            'SQLiteCommand1
            '
            Me.SQLiteCommand1.CommandText = Nothing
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
            'PictureBox2
            '
            Me.PictureBox2.BackColor = System.Drawing.Color.LightGray
            Me.PictureBox2.BackgroundImage = CType(resources.GetObject(StringTable.PictureBox2BackgroundKey()), System.Drawing.Image)
            Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
            Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.PictureBox2.Location = New System.Drawing.Point(8, 568)
            Me.PictureBox2.Name = StringTable.PictureBox2Name()
            Me.PictureBox2.Size = New System.Drawing.Size(64, 80)
            Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
            Me.PictureBox2.TabIndex = 262
            Me.PictureBox2.TabStop = False
            Me.PictureBox2.Tag = StringTable.GetString246()
            Me.PictureBox2.Visible = False
            '
            'PictureBox1
            '
            Me.PictureBox1.BackColor = System.Drawing.Color.LightGray
            Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
            Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.PictureBox1.Location = New System.Drawing.Point(8, 160)
            Me.PictureBox1.Name = StringTable.PictureBox1Name()
            Me.PictureBox1.Size = New System.Drawing.Size(64, 80)
            Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
            Me.PictureBox1.TabIndex = 261
            Me.PictureBox1.TabStop = False
            Me.PictureBox1.Tag = StringTable.GetString246()
            Me.PictureBox1.Visible = False
            '
            'TextBox23
            '
            Me.TextBox23.BackColor = System.Drawing.Color.LightGray
            Me.TextBox23.Font = New System.Drawing.Font(StringTable.GetString0(), 20.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point)
            Me.TextBox23.Location = New System.Drawing.Point(265, 563)
            Me.TextBox23.Name = StringTable.TextBox23Name()
            Me.TextBox23.Size = New System.Drawing.Size(93, 53)
            Me.TextBox23.TabIndex = 3
            '
            'Label28
            '
            Me.Label28.AutoSize = True
            Me.Label28.BackColor = System.Drawing.Color.LightGray
            Me.Label28.Font = New System.Drawing.Font(StringTable.GetString0(), 20.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point)
            Me.Label28.Location = New System.Drawing.Point(354, 565)
            Me.Label28.Name = StringTable.Label28Name()
            Me.Label28.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            Me.Label28.Size = New System.Drawing.Size(95, 46)
            Me.Label28.TabIndex = 256
            Me.Label28.Text = StringTable.SignatureLabelText()
            Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'Label75
            '
            Me.Label75.Anchor = System.Windows.Forms.AnchorStyles.Top
            Me.Label75.BackColor = System.Drawing.Color.LightGray
            Me.Label75.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            Me.Label75.Location = New System.Drawing.Point(78, 224)
            Me.Label75.Name = StringTable.GetString185()
            Me.Label75.Size = New System.Drawing.Size(506, 48)
            Me.Label75.TabIndex = 255
            Me.Label75.Text = StringTable.GetCachedString3052()
            Me.Label75.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'btnclosetp
            '
            Me.btnclosetp.Anchor = System.Windows.Forms.AnchorStyles.Top
            Me.btnclosetp.BackColor = System.Drawing.Color.Gray
            Me.btnclosetp.FlatAppearance.BorderColor = System.Drawing.Color.Silver
            Me.btnclosetp.FlatAppearance.MouseOverBackColor = System.Drawing.Color.CornflowerBlue
            Me.btnclosetp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
            Me.btnclosetp.Font = New System.Drawing.Font(StringTable.GetString0(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
            Me.btnclosetp.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
            Me.btnclosetp.Location = New System.Drawing.Point(622, 168)
            Me.btnclosetp.Name = StringTable.CloseTpButtonName()
            Me.btnclosetp.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            Me.btnclosetp.Size = New System.Drawing.Size(115, 40)
            Me.btnclosetp.TabIndex = 135
            Me.btnclosetp.Text = StringTable.GetString771()
            Me.btnclosetp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.btnclosetp.UseVisualStyleBackColor = False
            '
            'Panel1
            '
            Me.Panel1.AllowDrop = True
            Me.Panel1.Anchor = System.Windows.Forms.AnchorStyles.Top
            Me.Panel1.BackColor = System.Drawing.Color.LightGray
            Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
            Me.Panel1.Controls.Add(Me.Label173)
            Me.Panel1.Controls.Add(Me.Label67)
            Me.Panel1.Controls.Add(Me.Label32)
            Me.Panel1.Controls.Add(Me.Label26)
            Me.Panel1.Controls.Add(Me.Label19)
            Me.Panel1.Controls.Add(Me.Label53)
            Me.Panel1.Controls.Add(Me.Label48)
            Me.Panel1.Controls.Add(Me.PictureBox2)
            Me.Panel1.Controls.Add(Me.PictureBox1)
            Me.Panel1.Controls.Add(Me.TextBox23)
            Me.Panel1.Controls.Add(Me.Label28)
            Me.Panel1.Controls.Add(Me.Label75)
            Me.Panel1.Controls.Add(Me.TextBox1)
            Me.Panel1.Controls.Add(Me.cbotitle)
            Me.Panel1.Controls.Add(Me.Label115)
            Me.Panel1.Controls.Add(Me.RichTextBoxE)
            Me.Panel1.Controls.Add(Me.TextBox24)
            Me.Panel1.Controls.Add(Me.Label77)
            Me.Panel1.Controls.Add(Me.TextBox3)
            Me.Panel1.Controls.Add(Me.Label14)
            Me.Panel1.Controls.Add(Me.Label15)
            Me.Panel1.Controls.Add(Me.TextBox25)
            Me.Panel1.Controls.Add(Me.TextBox2)
            Me.Panel1.Controls.Add(Me.Label30)
            Me.Panel1.Controls.Add(Me.Label31)
            Me.Panel1.Controls.Add(Me.Label76)
            Me.Panel1.Controls.Add(Me.RichTextBoxtitle)
            Me.Panel1.Controls.Add(Me.TextBox4)
            Me.Panel1.Controls.Add(Me.Label3)
            Me.Panel1.Controls.Add(Me.TextBox5)
            Me.Panel1.Controls.Add(Me.Label49)
            Me.Panel1.Controls.Add(Me.Label74)
            Me.Panel1.Controls.Add(Me.TextBox26)
            Me.Panel1.Controls.Add(Me.TextBox22)
            Me.Panel1.Controls.Add(Me.Label27)
            Me.Panel1.Font = New System.Drawing.Font(StringTable.GetCachedString2310(), 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point)
            Me.Panel1.Location = New System.Drawing.Point(6, 8)
            Me.Panel1.Name = StringTable.Panel1Name()
            Me.Panel1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            Me.Panel1.Size = New System.Drawing.Size(607, 852)
            Me.Panel1.TabIndex = 132
            '
            'Label173
            '
            Me.Label173.AutoSize = True
            Me.Label173.BackColor = System.Drawing.Color.LightGray
            Me.Label173.Font = New System.Drawing.Font(StringTable.GetString0(), 20.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point)
            Me.Label173.Location = New System.Drawing.Point(212, 565)
            Me.Label173.Name = StringTable.Label173Name()
            Me.Label173.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            Me.Label173.Size = New System.Drawing.Size(50, 46)
            Me.Label173.TabIndex = 271
            Me.Label173.Text = StringTable.DateLabelText()
            Me.Label173.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'Label67
            '
            Me.Label67.AutoSize = True
            Me.Label67.BackColor = System.Drawing.Color.LightGray
            Me.Label67.Font = New System.Drawing.Font(StringTable.GetString0(), 20.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point)
            Me.Label67.Location = New System.Drawing.Point(212, 160)
            Me.Label67.Name = StringTable.Label67Name()
            Me.Label67.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            Me.Label67.Size = New System.Drawing.Size(50, 46)
            Me.Label67.TabIndex = 270
            Me.Label67.Text = StringTable.DateLabelText()
            Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'Label32
            '
            Me.Label32.AutoSize = True
            Me.Label32.Font = New System.Drawing.Font(StringTable.GetString0(), 11.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point)
            Me.Label32.Location = New System.Drawing.Point(48, 8)
            Me.Label32.Name = StringTable.Label32Name()
            Me.Label32.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            Me.Label32.Size = New System.Drawing.Size(369, 26)
            Me.Label32.TabIndex = 269
            Me.Label32.Text = StringTable.GetCachedString3053()
            '
            'Label26
            '
            Me.Label26.AutoSize = True
            Me.Label26.Font = New System.Drawing.Font(StringTable.GetString0(), 11.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point)
            Me.Label26.Location = New System.Drawing.Point(488, 8)
            Me.Label26.Name = StringTable.Label26Name()
            Me.Label26.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            Me.Label26.Size = New System.Drawing.Size(64, 26)
            Me.Label26.TabIndex = 268
            Me.Label26.Text = StringTable.FormNumberLabelText()
            '
            'Label19
            '
            Me.Label19.Anchor = System.Windows.Forms.AnchorStyles.Top
            Me.Label19.BackColor = System.Drawing.Color.LightGray
            Me.Label19.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            Me.Label19.Location = New System.Drawing.Point(78, 632)
            Me.Label19.Name = StringTable.Label19Name()
            Me.Label19.Size = New System.Drawing.Size(506, 48)
            Me.Label19.TabIndex = 267
            Me.Label19.Text = StringTable.GetCachedString3052()
            Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'Label53
            '
            Me.Label53.AutoSize = True
            Me.Label53.BackColor = System.Drawing.Color.LightGray
            Me.Label53.Font = New System.Drawing.Font(StringTable.GetString0(), 11.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point)
            Me.Label53.Location = New System.Drawing.Point(48, 440)
            Me.Label53.Name = StringTable.GetCachedString3054()
            Me.Label53.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            Me.Label53.Size = New System.Drawing.Size(399, 26)
            Me.Label53.TabIndex = 266
            Me.Label53.Text = StringTable.GetCachedString3055()
            '
            'Label48
            '
            Me.Label48.AutoSize = True
            Me.Label48.BackColor = System.Drawing.Color.LightGray
            Me.Label48.Font = New System.Drawing.Font(StringTable.GetString0(), 11.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point)
            Me.Label48.Location = New System.Drawing.Point(488, 440)
            Me.Label48.Name = StringTable.GetCachedString3056()
            Me.Label48.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            Me.Label48.Size = New System.Drawing.Size(64, 26)
            Me.Label48.TabIndex = 265
            Me.Label48.Text = StringTable.FormNumberLabelText()
            '
            'TextBox1
            '
            Me.TextBox1.BackColor = System.Drawing.Color.LightGray
            Me.TextBox1.Font = New System.Drawing.Font(StringTable.GetString0(), 20.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point)
            Me.TextBox1.Location = New System.Drawing.Point(265, 156)
            Me.TextBox1.Name = StringTable.TextBox1Name()
            Me.TextBox1.Size = New System.Drawing.Size(91, 53)
            Me.TextBox1.TabIndex = 2
            '
            'cbotitle
            '
            Me.cbotitle.BackColor = System.Drawing.Color.LightGray
            Me.cbotitle.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            Me.cbotitle.FormattingEnabled = True
            Me.cbotitle.Location = New System.Drawing.Point(176, 40)
            Me.cbotitle.Name = StringTable.TitleComboName()
            Me.cbotitle.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            Me.cbotitle.Size = New System.Drawing.Size(101, 40)
            Me.cbotitle.TabIndex = 1
            '
            'Label115
            '
            Me.Label115.BackColor = System.Drawing.Color.LightGray
            Me.Label115.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            Me.Label115.Location = New System.Drawing.Point(552, 522)
            Me.Label115.Name = StringTable.Label115Name()
            Me.Label115.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            Me.Label115.Size = New System.Drawing.Size(31, 28)
            Me.Label115.TabIndex = 236
            Me.Label115.Text = StringTable.GetCachedString2254()
            Me.Label115.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'RichTextBoxE
            '
            Me.RichTextBoxE.BackColor = System.Drawing.Color.LightGray
            Me.RichTextBoxE.BorderStyle = System.Windows.Forms.BorderStyle.None
            Me.RichTextBoxE.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            Me.RichTextBoxE.Location = New System.Drawing.Point(8, 528)
            Me.RichTextBoxE.Name = StringTable.GetString951()
            Me.RichTextBoxE.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
            Me.RichTextBoxE.Size = New System.Drawing.Size(536, 29)
            Me.RichTextBoxE.TabIndex = 234
            Me.RichTextBoxE.Tag = StringTable.GetString246()
            Me.RichTextBoxE.Text = StringTable.GetString246()
            '
            'TextBox24
            '
            Me.TextBox24.BackColor = System.Drawing.Color.LightGray
            Me.TextBox24.BorderStyle = System.Windows.Forms.BorderStyle.None
            Me.TextBox24.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            Me.TextBox24.Location = New System.Drawing.Point(328, 488)
            Me.TextBox24.Name = StringTable.GetCachedString2328()
            Me.TextBox24.ReadOnly = True
            Me.TextBox24.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            Me.TextBox24.Size = New System.Drawing.Size(88, 33)
            Me.TextBox24.TabIndex = 230
            Me.TextBox24.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
            '
            'Label77
            '
            Me.Label77.AutoSize = True
            Me.Label77.BackColor = System.Drawing.Color.LightGray
            Me.Label77.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            Me.Label77.Location = New System.Drawing.Point(414, 485)
            Me.Label77.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
            Me.Label77.Name = StringTable.Label77Name()
            Me.Label77.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            Me.Label77.Size = New System.Drawing.Size(49, 32)
            Me.Label77.TabIndex = 228
            Me.Label77.Text = StringTable.CachedString1177()
            Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'TextBox3
            '
            Me.TextBox3.BackColor = System.Drawing.Color.LightGray
            Me.TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.None
            Me.TextBox3.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            Me.TextBox3.Location = New System.Drawing.Point(144, 490)
            Me.TextBox3.Multiline = True
            Me.TextBox3.Name = StringTable.TextBox3Name()
            Me.TextBox3.Size = New System.Drawing.Size(149, 32)
            Me.TextBox3.TabIndex = 231
            '
            'Label14
            '
            Me.Label14.AutoSize = True
            Me.Label14.BackColor = System.Drawing.Color.LightGray
            Me.Label14.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            Me.Label14.Location = New System.Drawing.Point(296, 485)
            Me.Label14.Name = StringTable.Label14Name()
            Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            Me.Label14.Size = New System.Drawing.Size(37, 32)
            Me.Label14.TabIndex = 229
            Me.Label14.Text = StringTable.GetString1530()
            Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'Label15
            '
            Me.Label15.BackColor = System.Drawing.Color.LightGray
            Me.Label15.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            Me.Label15.Location = New System.Drawing.Point(520, 485)
            Me.Label15.Name = StringTable.Label15Name()
            Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            Me.Label15.Size = New System.Drawing.Size(65, 28)
            Me.Label15.TabIndex = 225
            Me.Label15.Text = StringTable.CachedString1181()
            Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'TextBox25
            '
            Me.TextBox25.BackColor = System.Drawing.Color.LightGray
            Me.TextBox25.BorderStyle = System.Windows.Forms.BorderStyle.None
            Me.TextBox25.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            Me.TextBox25.Location = New System.Drawing.Point(455, 488)
            Me.TextBox25.Name = StringTable.GetCachedString2332()
            Me.TextBox25.ReadOnly = True
            Me.TextBox25.Size = New System.Drawing.Size(73, 33)
            Me.TextBox25.TabIndex = 226
            Me.TextBox25.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
            '
            'TextBox2
            '
            Me.TextBox2.BackColor = System.Drawing.Color.LightGray
            Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
            Me.TextBox2.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            Me.TextBox2.Location = New System.Drawing.Point(7, 488)
            Me.TextBox2.Name = StringTable.GetCachedString2333()
            Me.TextBox2.ReadOnly = True
            Me.TextBox2.Size = New System.Drawing.Size(98, 33)
            Me.TextBox2.TabIndex = 227
            '
            'Label30
            '
            Me.Label30.AutoSize = True
            Me.Label30.BackColor = System.Drawing.Color.LightGray
            Me.Label30.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            Me.Label30.Location = New System.Drawing.Point(109, 490)
            Me.Label30.Name = StringTable.Label30Name()
            Me.Label30.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            Me.Label30.Size = New System.Drawing.Size(39, 32)
            Me.Label30.TabIndex = 224
            Me.Label30.Text = StringTable.CachedString1183()
            Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'Label31
            '
            Me.Label31.AutoSize = True
            Me.Label31.BackColor = System.Drawing.Color.LightGray
            Me.Label31.Font = New System.Drawing.Font(StringTable.GetString0(), 20.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point)
            Me.Label31.Location = New System.Drawing.Point(352, 160)
            Me.Label31.Name = StringTable.Label31Name()
            Me.Label31.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            Me.Label31.Size = New System.Drawing.Size(95, 46)
            Me.Label31.TabIndex = 219
            Me.Label31.Text = StringTable.SignatureLabelText()
            Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'Label76
            '
            Me.Label76.BackColor = System.Drawing.Color.LightGray
            Me.Label76.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            Me.Label76.Location = New System.Drawing.Point(544, 112)
            Me.Label76.Name = StringTable.CachedString1170()
            Me.Label76.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            Me.Label76.Size = New System.Drawing.Size(39, 34)
            Me.Label76.TabIndex = 212
            Me.Label76.Text = StringTable.GetCachedString2254()
            Me.Label76.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'RichTextBoxtitle
            '
            Me.RichTextBoxtitle.BackColor = System.Drawing.Color.LightGray
            Me.RichTextBoxtitle.BorderStyle = System.Windows.Forms.BorderStyle.None
            Me.RichTextBoxtitle.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            Me.RichTextBoxtitle.Location = New System.Drawing.Point(8, 117)
            Me.RichTextBoxtitle.Name = StringTable.GetString946()
            Me.RichTextBoxtitle.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
            Me.RichTextBoxtitle.Size = New System.Drawing.Size(528, 29)
            Me.RichTextBoxtitle.TabIndex = 73
            Me.RichTextBoxtitle.Tag = StringTable.GetString246()
            Me.RichTextBoxtitle.Text = StringTable.GetString246()
            '
            'TextBox4
            '
            Me.TextBox4.BackColor = System.Drawing.Color.LightGray
            Me.TextBox4.BorderStyle = System.Windows.Forms.BorderStyle.None
            Me.TextBox4.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            Me.TextBox4.Location = New System.Drawing.Point(328, 85)
            Me.TextBox4.Name = StringTable.CachedString1169()
            Me.TextBox4.ReadOnly = True
            Me.TextBox4.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            Me.TextBox4.Size = New System.Drawing.Size(87, 33)
            Me.TextBox4.TabIndex = 30
            Me.TextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
            '
            'Label3
            '
            Me.Label3.AutoSize = True
            Me.Label3.BackColor = System.Drawing.Color.LightGray
            Me.Label3.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            Me.Label3.Location = New System.Drawing.Point(413, 84)
            Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
            Me.Label3.Name = StringTable.GetString1529()
            Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            Me.Label3.Size = New System.Drawing.Size(49, 32)
            Me.Label3.TabIndex = 10
            Me.Label3.Text = StringTable.CachedString1177()
            Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'TextBox5
            '
            Me.TextBox5.BackColor = System.Drawing.Color.LightGray
            Me.TextBox5.BorderStyle = System.Windows.Forms.BorderStyle.None
            Me.TextBox5.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            Me.TextBox5.Location = New System.Drawing.Point(160, 83)
            Me.TextBox5.Multiline = True
            Me.TextBox5.Name = StringTable.CachedString1168()
            Me.TextBox5.Size = New System.Drawing.Size(134, 35)
            Me.TextBox5.TabIndex = 31
            '
            'Label49
            '
            Me.Label49.BackColor = System.Drawing.Color.LightGray
            Me.Label49.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            Me.Label49.Location = New System.Drawing.Point(296, 80)
            Me.Label49.Name = StringTable.CachedString1174()
            Me.Label49.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            Me.Label49.Size = New System.Drawing.Size(38, 36)
            Me.Label49.TabIndex = 20
            Me.Label49.Text = StringTable.GetString1530()
            Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'Label74
            '
            Me.Label74.BackColor = System.Drawing.Color.LightGray
            Me.Label74.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            Me.Label74.Location = New System.Drawing.Point(520, 84)
            Me.Label74.Name = StringTable.CachedString1180()
            Me.Label74.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            Me.Label74.Size = New System.Drawing.Size(67, 28)
            Me.Label74.TabIndex = 2
            Me.Label74.Text = StringTable.CachedString1181()
            Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'TextBox26
            '
            Me.TextBox26.BackColor = System.Drawing.Color.LightGray
            Me.TextBox26.BorderStyle = System.Windows.Forms.BorderStyle.None
            Me.TextBox26.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            Me.TextBox26.Location = New System.Drawing.Point(454, 87)
            Me.TextBox26.Name = StringTable.GetString712()
            Me.TextBox26.ReadOnly = True
            Me.TextBox26.Size = New System.Drawing.Size(74, 33)
            Me.TextBox26.TabIndex = 4
            Me.TextBox26.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
            '
            'TextBox22
            '
            Me.TextBox22.BackColor = System.Drawing.Color.LightGray
            Me.TextBox22.BorderStyle = System.Windows.Forms.BorderStyle.None
            Me.TextBox22.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            Me.TextBox22.Location = New System.Drawing.Point(6, 84)
            Me.TextBox22.Name = StringTable.CachedString1179()
            Me.TextBox22.ReadOnly = True
            Me.TextBox22.Size = New System.Drawing.Size(106, 33)
            Me.TextBox22.TabIndex = 5
            '
            'Label27
            '
            Me.Label27.AutoSize = True
            Me.Label27.BackColor = System.Drawing.Color.LightGray
            Me.Label27.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            Me.Label27.Location = New System.Drawing.Point(112, 86)
            Me.Label27.Name = StringTable.CachedString1182()
            Me.Label27.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            Me.Label27.Size = New System.Drawing.Size(39, 32)
            Me.Label27.TabIndex = 0
            Me.Label27.Text = StringTable.CachedString1183()
            Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'ContextMenuStrip2
            '
            Me.ContextMenuStrip2.Name = StringTable.CachedString1166()
            Me.ContextMenuStrip2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            Me.ContextMenuStrip2.Size = New System.Drawing.Size(61, 4)
            '
            'tpbtnprintmove
            '
            Me.tpbtnprintmove.Anchor = System.Windows.Forms.AnchorStyles.Top
            Me.tpbtnprintmove.BackColor = System.Drawing.Color.Gray
            Me.tpbtnprintmove.FlatAppearance.BorderColor = System.Drawing.Color.Silver
            Me.tpbtnprintmove.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
            Me.tpbtnprintmove.FlatStyle = System.Windows.Forms.FlatStyle.Flat
            Me.tpbtnprintmove.Font = New System.Drawing.Font(StringTable.GetString0(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
            Me.tpbtnprintmove.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
            Me.tpbtnprintmove.Location = New System.Drawing.Point(622, 62)
            Me.tpbtnprintmove.Name = StringTable.GetString248()
            Me.tpbtnprintmove.Size = New System.Drawing.Size(115, 40)
            Me.tpbtnprintmove.TabIndex = 134
            Me.tpbtnprintmove.Text = StringTable.CachedString1188()
            Me.tpbtnprintmove.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.tpbtnprintmove.UseVisualStyleBackColor = False
            Me.tpbtnprintmove.Visible = False
            '
            'btnclosearea1
            '
            Me.btnclosearea1.Anchor = System.Windows.Forms.AnchorStyles.Top
            Me.btnclosearea1.BackColor = System.Drawing.Color.Gray
            Me.btnclosearea1.FlatAppearance.BorderColor = System.Drawing.Color.Silver
            Me.btnclosearea1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
            Me.btnclosearea1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
            Me.btnclosearea1.Font = New System.Drawing.Font(StringTable.GetString0(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
            Me.btnclosearea1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
            Me.btnclosearea1.Location = New System.Drawing.Point(622, 221)
            Me.btnclosearea1.Name = StringTable.GetString247()
            Me.btnclosearea1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            Me.btnclosearea1.Size = New System.Drawing.Size(115, 40)
            Me.btnclosearea1.TabIndex = 133
            Me.btnclosearea1.Text = StringTable.CachedString1187()
            Me.btnclosearea1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.btnclosearea1.UseVisualStyleBackColor = False
            '
            'Button1
            '
            Me.Button1.Anchor = System.Windows.Forms.AnchorStyles.Top
            Me.Button1.BackColor = System.Drawing.Color.Gray
            Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.White
            Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
            Me.Button1.Font = New System.Drawing.Font(StringTable.GetString0(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
            Me.Button1.Image = CType(resources.GetObject(StringTable.CachedString1203()), System.Drawing.Image)
            Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
            Me.Button1.Location = New System.Drawing.Point(622, 116)
            Me.Button1.Name = StringTable.CachedString1204()
            Me.Button1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            Me.Button1.Size = New System.Drawing.Size(115, 40)
            Me.Button1.TabIndex = 188
            Me.Button1.Text = StringTable.PdfButtonText()
            Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.Button1.UseVisualStyleBackColor = False
            '
            'FrmRobkarTalbi
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.AutoScroll = True
            Me.BackColor = System.Drawing.Color.Gray
            Me.ClientSize = New System.Drawing.Size(771, 701)
            Me.Controls.Add(Me.Button1)
            Me.Controls.Add(Me.btntitleclosetp)
            Me.Controls.Add(Me.cbopapersize)
            Me.Controls.Add(Me.btnprintmove)
            Me.Controls.Add(Me.btnclosetp)
            Me.Controls.Add(Me.Panel1)
            Me.Controls.Add(Me.tpbtnprintmove)
            Me.Controls.Add(Me.btnclosearea1)
            Me.Name = StringTable.GetCachedString3057()
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
            CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
            Me.Panel1.ResumeLayout(False)
            Me.Panel1.PerformLayout()
            Me.ResumeLayout(False)

        End Sub
    End Class
End Namespace
