Imports App.Strings

Namespace veldevel
Partial Class Zextmix
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Zextmix))
        TopRightLabel = New System.Windows.Forms.Label()
        TopLeftLabel = New System.Windows.Forms.Label()
        DocumentPanel = New System.Windows.Forms.Panel()
        ThirdLineRichTextBox = New System.Windows.Forms.RichTextBox()
        MiddleValueTextBox = New System.Windows.Forms.TextBox()
        SeparatorLabel = New System.Windows.Forms.Label()
        ThirdLineTextBox = New System.Windows.Forms.TextBox()
        ThirdLineLabel = New System.Windows.Forms.Label()
        HighlightLabel = New System.Windows.Forms.Label()
        BoxTextBox = New System.Windows.Forms.TextBox()
        BoxLabel = New System.Windows.Forms.Label()
        EmptyLabel = New System.Windows.Forms.Label()
        SmallValueTextBox = New System.Windows.Forms.TextBox()
        HiddenMarkLabel = New System.Windows.Forms.Label()
        TopLeftRichTextBox = New System.Windows.Forms.RichTextBox()
        RightNoteRichTextBox = New System.Windows.Forms.RichTextBox()
        FifthLineRichTextBox = New System.Windows.Forms.RichTextBox()
        ToggleLabel = New System.Windows.Forms.Label()
        WhiteMarkLabel = New System.Windows.Forms.Label()
        LowerBlankLabel = New System.Windows.Forms.Label()
        UpperBlankLabel = New System.Windows.Forms.Label()
        SecondLineRichTextBox = New System.Windows.Forms.RichTextBox()
        CenterValueTextBox = New System.Windows.Forms.TextBox()
        ColumnsPanel = New System.Windows.Forms.Panel()
        NumberColumnRichTextBox = New System.Windows.Forms.RichTextBox()
        FirstColumnRichTextBox = New System.Windows.Forms.RichTextBox()
        BodyColumnRichTextBox = New System.Windows.Forms.RichTextBox()
        FifthLineLabel = New System.Windows.Forms.Label()
        TopLeftTextBox = New System.Windows.Forms.TextBox()
        TextContextMenu = New System.Windows.Forms.ContextMenuStrip(components)
        FirstLineTextBox = New System.Windows.Forms.TextBox()
        RightValueTextBox = New System.Windows.Forms.TextBox()
        SecondRowTextBox = New System.Windows.Forms.TextBox()
        ThirdRowTextBox = New System.Windows.Forms.TextBox()
        TitleRichTextBox = New System.Windows.Forms.RichTextBox()
        FourthLineLabel = New System.Windows.Forms.Label()
        SecondLineLabel = New System.Windows.Forms.Label()
        FirstLineLabel = New System.Windows.Forms.Label()
        RightCaptionLabel = New System.Windows.Forms.Label()
        RightBoxLabel = New System.Windows.Forms.Label()
        SmallCaptionLabel = New System.Windows.Forms.Label()
        FourthRowCaptionLabel = New System.Windows.Forms.Label()
        SecondRowCaptionLabel = New System.Windows.Forms.Label()
        ThirdRowCaptionLabel = New System.Windows.Forms.Label()
        ThirdRowRightCaptionLabel = New System.Windows.Forms.Label()
        SecondRowMiddleCaptionLabel = New System.Windows.Forms.Label()
        TitleLabel = New System.Windows.Forms.Label()
        HeaderComboBox = New System.Windows.Forms.ComboBox()
        HeaderTextBox = New System.Windows.Forms.TextBox()
        SecondRowRightTextBox = New System.Windows.Forms.TextBox()
        SecondRowRightCaptionLabel = New System.Windows.Forms.Label()
        WideBoxLabel = New System.Windows.Forms.Label()
        MarkerLabel = New System.Windows.Forms.Label()
        TopComboBox = New System.Windows.Forms.ComboBox()
        FifthActionButton = New System.Windows.Forms.Button()
        NinthActionButton = New System.Windows.Forms.Button()
        SecondActionButton = New System.Windows.Forms.Button()
        AlternateActionButton = New System.Windows.Forms.Button()
        SmallButton = New System.Windows.Forms.Button()
        DocumentPrintPreviewDialog = New System.Windows.Forms.PrintPreviewDialog()
        DocumentPrintDocument = New System.Drawing.Printing.PrintDocument()
        SixthActionButton = New System.Windows.Forms.Button()
        GroupSecondButton = New System.Windows.Forms.Button()
        GroupFirstButton = New System.Windows.Forms.Button()
        ThirdActionButton = New System.Windows.Forms.Button()
        SeventhActionButton = New System.Windows.Forms.Button()
        HiddenButton = New System.Windows.Forms.Button()
        GroupThirdButton = New System.Windows.Forms.Button()
        FourthActionButton = New System.Windows.Forms.Button()
        EighthActionButton = New System.Windows.Forms.Button()
        FontSizeComboBox = New System.Windows.Forms.ComboBox()
        FontSizeLabel = New System.Windows.Forms.Label()
        ToolsGroupBox = New System.Windows.Forms.GroupBox()
        OptionCheckBox = New System.Windows.Forms.CheckBox()
        FifthSideButton = New System.Windows.Forms.Button()
        ThirdSideButton = New System.Windows.Forms.Button()
        SixthSideButton = New System.Windows.Forms.Button()
        FourthSideButton = New System.Windows.Forms.Button()
        NinthSideButton = New System.Windows.Forms.Button()
        SeventhSideButton = New System.Windows.Forms.Button()
        SecondSideButton = New System.Windows.Forms.Button()
        FirstSideButton = New System.Windows.Forms.Button()
        EighthSideButton = New System.Windows.Forms.Button()
        SecondFontSizeLabel = New System.Windows.Forms.Label()
        SecondFontSizeComboBox = New System.Windows.Forms.ComboBox()
        FirstActionButton = New System.Windows.Forms.Button()
        FirstSideNoteLabel = New System.Windows.Forms.Label()
        SecondSideNoteLabel = New System.Windows.Forms.Label()
        DocumentPanel.SuspendLayout()
        ColumnsPanel.SuspendLayout()
        ToolsGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'TopRightLabel
        '
        TopRightLabel.AutoSize = True
        TopRightLabel.BackColor = System.Drawing.Color.LightGray
        TopRightLabel.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        TopRightLabel.Location = New System.Drawing.Point(609, 11)
        TopRightLabel.Name = StringTable.CachedString1182()
        TopRightLabel.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        TopRightLabel.Size = New System.Drawing.Size(42, 32)
        TopRightLabel.TabIndex = 0
        TopRightLabel.Text = StringTable.CachedString1183()
        '
        'TopLeftLabel
        '
        TopLeftLabel.AutoSize = True
        TopLeftLabel.BackColor = System.Drawing.Color.LightGray
        TopLeftLabel.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        TopLeftLabel.Location = New System.Drawing.Point(78, 11)
        TopLeftLabel.Name = StringTable.CachedString1184()
        TopLeftLabel.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        TopLeftLabel.Size = New System.Drawing.Size(39, 32)
        TopLeftLabel.TabIndex = 1
        TopLeftLabel.Text = StringTable.CachedString1185()
        '
        'DocumentPanel
        '
        DocumentPanel.AllowDrop = True
        DocumentPanel.Anchor = System.Windows.Forms.AnchorStyles.Top
        DocumentPanel.BackColor = System.Drawing.Color.LightGray
        DocumentPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        DocumentPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        DocumentPanel.Controls.Add(ThirdLineRichTextBox)
        DocumentPanel.Controls.Add(MiddleValueTextBox)
        DocumentPanel.Controls.Add(SeparatorLabel)
        DocumentPanel.Controls.Add(ThirdLineTextBox)
        DocumentPanel.Controls.Add(ThirdLineLabel)
        DocumentPanel.Controls.Add(HighlightLabel)
        DocumentPanel.Controls.Add(BoxTextBox)
        DocumentPanel.Controls.Add(BoxLabel)
        DocumentPanel.Controls.Add(EmptyLabel)
        DocumentPanel.Controls.Add(SmallValueTextBox)
        DocumentPanel.Controls.Add(HiddenMarkLabel)
        DocumentPanel.Controls.Add(TopLeftRichTextBox)
        DocumentPanel.Controls.Add(RightNoteRichTextBox)
        DocumentPanel.Controls.Add(FifthLineRichTextBox)
        DocumentPanel.Controls.Add(ToggleLabel)
        DocumentPanel.Controls.Add(WhiteMarkLabel)
        DocumentPanel.Controls.Add(LowerBlankLabel)
        DocumentPanel.Controls.Add(UpperBlankLabel)
        DocumentPanel.Controls.Add(SecondLineRichTextBox)
        DocumentPanel.Controls.Add(CenterValueTextBox)
        DocumentPanel.Controls.Add(ColumnsPanel)
        DocumentPanel.Controls.Add(FifthLineLabel)
        DocumentPanel.Controls.Add(TopLeftTextBox)
        DocumentPanel.Controls.Add(FirstLineTextBox)
        DocumentPanel.Controls.Add(RightValueTextBox)
        DocumentPanel.Controls.Add(SecondRowTextBox)
        DocumentPanel.Controls.Add(ThirdRowTextBox)
        DocumentPanel.Controls.Add(TitleRichTextBox)
        DocumentPanel.Controls.Add(FourthLineLabel)
        DocumentPanel.Controls.Add(SecondLineLabel)
        DocumentPanel.Controls.Add(FirstLineLabel)
        DocumentPanel.Controls.Add(RightCaptionLabel)
        DocumentPanel.Controls.Add(RightBoxLabel)
        DocumentPanel.Controls.Add(SmallCaptionLabel)
        DocumentPanel.Controls.Add(FourthRowCaptionLabel)
        DocumentPanel.Controls.Add(SecondRowCaptionLabel)
        DocumentPanel.Controls.Add(ThirdRowCaptionLabel)
        DocumentPanel.Controls.Add(ThirdRowRightCaptionLabel)
        DocumentPanel.Controls.Add(SecondRowMiddleCaptionLabel)
        DocumentPanel.Controls.Add(TitleLabel)
        DocumentPanel.Controls.Add(HeaderComboBox)
        DocumentPanel.Controls.Add(HeaderTextBox)
        DocumentPanel.Controls.Add(SecondRowRightTextBox)
        DocumentPanel.Controls.Add(SecondRowRightCaptionLabel)
        DocumentPanel.Controls.Add(TopRightLabel)
        DocumentPanel.Controls.Add(TopLeftLabel)
        DocumentPanel.Controls.Add(WideBoxLabel)
        DocumentPanel.Font = New System.Drawing.Font(StringTable.GetString0(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        DocumentPanel.Location = New System.Drawing.Point(157, 3)
        DocumentPanel.Name = StringTable.GetCachedString3370()
        DocumentPanel.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        DocumentPanel.Size = New System.Drawing.Size(704, 6010)
        DocumentPanel.TabIndex = 2
        '
        'ThirdLineRichTextBox
        '
        ThirdLineRichTextBox.BackColor = System.Drawing.Color.LightGray
        ThirdLineRichTextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        ThirdLineRichTextBox.Font = New System.Drawing.Font(StringTable.GetString0(), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        ThirdLineRichTextBox.Location = New System.Drawing.Point(9, 310)
        ThirdLineRichTextBox.Name = StringTable.GetString261()
        ThirdLineRichTextBox.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        ThirdLineRichTextBox.Size = New System.Drawing.Size(471, 24)
        ThirdLineRichTextBox.TabIndex = 174
        ThirdLineRichTextBox.Text = StringTable.GetString246()
        '
        'MiddleValueTextBox
        '
        MiddleValueTextBox.BackColor = System.Drawing.Color.LightGray
        MiddleValueTextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        MiddleValueTextBox.Font = New System.Drawing.Font(StringTable.GetString0(), 12.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        MiddleValueTextBox.Location = New System.Drawing.Point(237, 131)
        MiddleValueTextBox.Name = StringTable.CachedString1164()
        MiddleValueTextBox.Size = New System.Drawing.Size(129, 29)
        MiddleValueTextBox.TabIndex = 174
        '
        'SeparatorLabel
        '
        SeparatorLabel.AutoSize = True
        SeparatorLabel.BackColor = System.Drawing.Color.LightGray
        SeparatorLabel.Font = New System.Drawing.Font(StringTable.GetString0(), 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        SeparatorLabel.Location = New System.Drawing.Point(372, 124)
        SeparatorLabel.Name = StringTable.CachedString1356()
        SeparatorLabel.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        SeparatorLabel.Size = New System.Drawing.Size(33, 41)
        SeparatorLabel.TabIndex = 174
        SeparatorLabel.Text = StringTable.GetString3572()
        '
        'ThirdLineTextBox
        '
        ThirdLineTextBox.BackColor = System.Drawing.Color.LightGray
        ThirdLineTextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        ThirdLineTextBox.Cursor = System.Windows.Forms.Cursors.IBeam
        ThirdLineTextBox.Font = New System.Drawing.Font(StringTable.GetString0(), 11.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        ThirdLineTextBox.Location = New System.Drawing.Point(7, 284)
        ThirdLineTextBox.Multiline = True
        ThirdLineTextBox.Name = StringTable.CachedString1163()
        ThirdLineTextBox.Size = New System.Drawing.Size(472, 26)
        ThirdLineTextBox.TabIndex = 174
        '
        'ThirdLineLabel
        '
        ThirdLineLabel.AutoSize = True
        ThirdLineLabel.BackColor = System.Drawing.Color.LightGray
        ThirdLineLabel.Font = New System.Drawing.Font(StringTable.GetString0(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        ThirdLineLabel.Location = New System.Drawing.Point(484, 282)
        ThirdLineLabel.Name = StringTable.GetString4087()
        ThirdLineLabel.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        ThirdLineLabel.Size = New System.Drawing.Size(80, 27)
        ThirdLineLabel.TabIndex = 174
        ThirdLineLabel.Text = StringTable.GetString4088()
        ThirdLineLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HighlightLabel
        '
        HighlightLabel.BackColor = System.Drawing.Color.LightGray
        HighlightLabel.Font = New System.Drawing.Font(StringTable.GetString0(), 15.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        HighlightLabel.ForeColor = System.Drawing.Color.RoyalBlue
        HighlightLabel.Location = New System.Drawing.Point(202, 54)
        HighlightLabel.Name = StringTable.GetString4089()
        HighlightLabel.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        HighlightLabel.Size = New System.Drawing.Size(128, 35)
        HighlightLabel.TabIndex = 174
        HighlightLabel.Text = StringTable.GetString3990()
        '
        'BoxTextBox
        '
        BoxTextBox.BackColor = System.Drawing.Color.LightGray
        BoxTextBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BoxTextBox.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        BoxTextBox.Location = New System.Drawing.Point(3, 179)
        BoxTextBox.Name = StringTable.GetString4090()
        BoxTextBox.Size = New System.Drawing.Size(112, 40)
        BoxTextBox.TabIndex = 172
        '
        'BoxLabel
        '
        BoxLabel.BackColor = System.Drawing.Color.LightGray
        BoxLabel.Font = New System.Drawing.Font(StringTable.GetString0(), 15.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        BoxLabel.Location = New System.Drawing.Point(118, 177)
        BoxLabel.Name = StringTable.GetString4091()
        BoxLabel.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        BoxLabel.Size = New System.Drawing.Size(31, 32)
        BoxLabel.TabIndex = 173
        BoxLabel.Text = StringTable.GetString4092()
        '
        'EmptyLabel
        '
        EmptyLabel.AutoSize = True
        EmptyLabel.BackColor = System.Drawing.Color.LightGray
        EmptyLabel.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        EmptyLabel.Location = New System.Drawing.Point(224, 56)
        EmptyLabel.Name = StringTable.GetString4093()
        EmptyLabel.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        EmptyLabel.Size = New System.Drawing.Size(0, 32)
        EmptyLabel.TabIndex = 172
        '
        'SmallValueTextBox
        '
        SmallValueTextBox.BackColor = System.Drawing.Color.LightGray
        SmallValueTextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        SmallValueTextBox.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        SmallValueTextBox.Location = New System.Drawing.Point(145, 52)
        SmallValueTextBox.Name = StringTable.GetString4094()
        SmallValueTextBox.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        SmallValueTextBox.Size = New System.Drawing.Size(51, 33)
        SmallValueTextBox.TabIndex = 172
        SmallValueTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'HiddenMarkLabel
        '
        HiddenMarkLabel.AutoSize = True
        HiddenMarkLabel.BackColor = System.Drawing.Color.LightGray
        HiddenMarkLabel.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        HiddenMarkLabel.Location = New System.Drawing.Point(436, 96)
        HiddenMarkLabel.Name = StringTable.GetString1838()
        HiddenMarkLabel.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        HiddenMarkLabel.Size = New System.Drawing.Size(18, 32)
        HiddenMarkLabel.TabIndex = 155
        HiddenMarkLabel.Text = StringTable.GetString4095()
        HiddenMarkLabel.Visible = False
        '
        'TopLeftRichTextBox
        '
        TopLeftRichTextBox.BackColor = System.Drawing.Color.LightGray
        TopLeftRichTextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        TopLeftRichTextBox.Font = New System.Drawing.Font(StringTable.GetString0(), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        TopLeftRichTextBox.Location = New System.Drawing.Point(11, 56)
        TopLeftRichTextBox.Name = StringTable.GetCachedString3357()
        TopLeftRichTextBox.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        TopLeftRichTextBox.Size = New System.Drawing.Size(72, 32)
        TopLeftRichTextBox.TabIndex = 156
        TopLeftRichTextBox.Text = StringTable.GetString246()
        '
        'RightNoteRichTextBox
        '
        RightNoteRichTextBox.BackColor = System.Drawing.Color.LightGray
        RightNoteRichTextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        RightNoteRichTextBox.Font = New System.Drawing.Font(StringTable.GetString0(), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        RightNoteRichTextBox.Location = New System.Drawing.Point(596, 248)
        RightNoteRichTextBox.Name = StringTable.GetString2877()
        RightNoteRichTextBox.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        RightNoteRichTextBox.Size = New System.Drawing.Size(92, 24)
        RightNoteRichTextBox.TabIndex = 155
        RightNoteRichTextBox.Text = StringTable.GetString246()
        '
        'FifthLineRichTextBox
        '
        FifthLineRichTextBox.BackColor = System.Drawing.Color.LightGray
        FifthLineRichTextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        FifthLineRichTextBox.Font = New System.Drawing.Font(StringTable.GetString0(), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        FifthLineRichTextBox.Location = New System.Drawing.Point(99, 336)
        FifthLineRichTextBox.Name = StringTable.CachedString1270()
        FifthLineRichTextBox.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        FifthLineRichTextBox.Size = New System.Drawing.Size(381, 28)
        FifthLineRichTextBox.TabIndex = 45
        FifthLineRichTextBox.Text = StringTable.GetString246()
        '
        'ToggleLabel
        '
        ToggleLabel.BackColor = System.Drawing.Color.LightGray
        ToggleLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        ToggleLabel.Font = New System.Drawing.Font(StringTable.GetString0(), 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        ToggleLabel.Location = New System.Drawing.Point(562, 168)
        ToggleLabel.Margin = New System.Windows.Forms.Padding(0)
        ToggleLabel.Name = StringTable.GetCachedString3358()
        ToggleLabel.Size = New System.Drawing.Size(28, 59)
        ToggleLabel.TabIndex = 18
        ToggleLabel.Text = StringTable.GetString4096()
        ToggleLabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        AddHandler ToggleLabel.Click, AddressOf ToggleLabel_Click
        '
        'WhiteMarkLabel
        '
        WhiteMarkLabel.BackColor = System.Drawing.Color.LightGray
        WhiteMarkLabel.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        WhiteMarkLabel.ForeColor = System.Drawing.Color.White
        WhiteMarkLabel.Location = New System.Drawing.Point(8, 88)
        WhiteMarkLabel.Name = StringTable.GetCachedString3360()
        WhiteMarkLabel.Size = New System.Drawing.Size(37, 15)
        WhiteMarkLabel.TabIndex = 44
        WhiteMarkLabel.Text = StringTable.GetCachedString3361()
        '
        'LowerBlankLabel
        '
        LowerBlankLabel.BackColor = System.Drawing.Color.LightGray
        LowerBlankLabel.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        LowerBlankLabel.Location = New System.Drawing.Point(11, 136)
        LowerBlankLabel.Name = StringTable.GetCachedString3362()
        LowerBlankLabel.Size = New System.Drawing.Size(70, 15)
        LowerBlankLabel.TabIndex = 43
        LowerBlankLabel.Text = StringTable.GetCachedString3304()
        '
        'UpperBlankLabel
        '
        UpperBlankLabel.BackColor = System.Drawing.Color.LightGray
        UpperBlankLabel.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        UpperBlankLabel.Location = New System.Drawing.Point(11, 105)
        UpperBlankLabel.Name = StringTable.GetCachedString3363()
        UpperBlankLabel.Size = New System.Drawing.Size(64, 15)
        UpperBlankLabel.TabIndex = 42
        UpperBlankLabel.Text = StringTable.GetCachedString3304()
        '
        'SecondLineRichTextBox
        '
        SecondLineRichTextBox.BackColor = System.Drawing.Color.LightGray
        SecondLineRichTextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        SecondLineRichTextBox.Font = New System.Drawing.Font(StringTable.GetString0(), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        SecondLineRichTextBox.Location = New System.Drawing.Point(8, 258)
        SecondLineRichTextBox.Name = StringTable.GetString89()
        SecondLineRichTextBox.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        SecondLineRichTextBox.Size = New System.Drawing.Size(471, 24)
        SecondLineRichTextBox.TabIndex = 37
        SecondLineRichTextBox.Text = StringTable.GetString246()
        '
        'CenterValueTextBox
        '
        CenterValueTextBox.BackColor = System.Drawing.Color.LightGray
        CenterValueTextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        CenterValueTextBox.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        CenterValueTextBox.Location = New System.Drawing.Point(272, 98)
        CenterValueTextBox.Name = StringTable.GetString733()
        CenterValueTextBox.Size = New System.Drawing.Size(160, 33)
        CenterValueTextBox.TabIndex = 39
        '
        'ColumnsPanel
        '
        ColumnsPanel.AutoScroll = True
        ColumnsPanel.AutoSize = True
        ColumnsPanel.Controls.Add(NumberColumnRichTextBox)
        ColumnsPanel.Controls.Add(FirstColumnRichTextBox)
        ColumnsPanel.Controls.Add(BodyColumnRichTextBox)
        ColumnsPanel.Location = New System.Drawing.Point(6, 367)
        ColumnsPanel.Name = StringTable.GetString1833()
        ColumnsPanel.Size = New System.Drawing.Size(695, 6006)
        ColumnsPanel.TabIndex = 38
        '
        'NumberColumnRichTextBox
        '
        NumberColumnRichTextBox.BackColor = System.Drawing.Color.LightGray
        NumberColumnRichTextBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        NumberColumnRichTextBox.Font = New System.Drawing.Font(StringTable.GetString0(), 12.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        NumberColumnRichTextBox.Location = New System.Drawing.Point(556, 0)
        NumberColumnRichTextBox.Name = StringTable.GetCachedString3364()
        NumberColumnRichTextBox.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        NumberColumnRichTextBox.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        NumberColumnRichTextBox.Size = New System.Drawing.Size(30, 6000)
        NumberColumnRichTextBox.TabIndex = 21
        NumberColumnRichTextBox.Text = StringTable.GetString246()
        AddHandler NumberColumnRichTextBox.TextChanged, AddressOf NumberColumnRichTextBox_TextChanged
        '
        'FirstColumnRichTextBox
        '
        FirstColumnRichTextBox.BackColor = System.Drawing.Color.LightGray
        FirstColumnRichTextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        FirstColumnRichTextBox.EnableAutoDragDrop = True
        FirstColumnRichTextBox.Font = New System.Drawing.Font(StringTable.GetString0(), 12.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        FirstColumnRichTextBox.Location = New System.Drawing.Point(590, 3)
        FirstColumnRichTextBox.Name = StringTable.GetString271()
        FirstColumnRichTextBox.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        FirstColumnRichTextBox.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        FirstColumnRichTextBox.Size = New System.Drawing.Size(98, 6000)
        FirstColumnRichTextBox.TabIndex = 16
        FirstColumnRichTextBox.Text = StringTable.GetString246()
        '
        'BodyColumnRichTextBox
        '
        BodyColumnRichTextBox.BackColor = System.Drawing.Color.LightGray
        BodyColumnRichTextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        BodyColumnRichTextBox.EnableAutoDragDrop = True
        BodyColumnRichTextBox.Font = New System.Drawing.Font(StringTable.GetString0(), 12.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        BodyColumnRichTextBox.Location = New System.Drawing.Point(-3, 3)
        BodyColumnRichTextBox.Name = StringTable.GetString272()
        BodyColumnRichTextBox.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        BodyColumnRichTextBox.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        BodyColumnRichTextBox.Size = New System.Drawing.Size(557, 6000)
        BodyColumnRichTextBox.TabIndex = 22
        BodyColumnRichTextBox.Text = StringTable.GetString246()
        '
        'FifthLineLabel
        '
        FifthLineLabel.AutoSize = True
        FifthLineLabel.BackColor = System.Drawing.Color.LightGray
        FifthLineLabel.Font = New System.Drawing.Font(StringTable.GetString0(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        FifthLineLabel.Location = New System.Drawing.Point(484, 335)
        FifthLineLabel.Name = StringTable.GetCachedString3365()
        FifthLineLabel.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        FifthLineLabel.Size = New System.Drawing.Size(40, 27)
        FifthLineLabel.TabIndex = 25
        FifthLineLabel.Text = StringTable.GetCachedString3366()
        FifthLineLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TopLeftTextBox
        '
        TopLeftTextBox.BackColor = System.Drawing.Color.LightGray
        TopLeftTextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        TopLeftTextBox.ContextMenuStrip = TextContextMenu
        TopLeftTextBox.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        TopLeftTextBox.Location = New System.Drawing.Point(7, 13)
        TopLeftTextBox.Name = StringTable.CachedString1165()
        TopLeftTextBox.Size = New System.Drawing.Size(72, 33)
        TopLeftTextBox.TabIndex = 35
        '
        'TextContextMenu
        '
        TextContextMenu.Name = StringTable.CachedString1166()
        TextContextMenu.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        TextContextMenu.Size = New System.Drawing.Size(61, 4)
        '
        'FirstLineTextBox
        '
        FirstLineTextBox.BackColor = System.Drawing.Color.LightGray
        FirstLineTextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        FirstLineTextBox.Cursor = System.Windows.Forms.Cursors.IBeam
        FirstLineTextBox.Font = New System.Drawing.Font(StringTable.GetString0(), 11.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        FirstLineTextBox.Location = New System.Drawing.Point(8, 231)
        FirstLineTextBox.Multiline = True
        FirstLineTextBox.Name = StringTable.CachedString1167()
        FirstLineTextBox.Size = New System.Drawing.Size(470, 30)
        FirstLineTextBox.TabIndex = 33
        '
        'RightValueTextBox
        '
        RightValueTextBox.BackColor = System.Drawing.Color.LightGray
        RightValueTextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        RightValueTextBox.Font = New System.Drawing.Font(StringTable.GetString0(), 12.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        RightValueTextBox.Location = New System.Drawing.Point(401, 133)
        RightValueTextBox.Name = StringTable.CachedString1168()
        RightValueTextBox.Size = New System.Drawing.Size(231, 29)
        RightValueTextBox.TabIndex = 31
        '
        'SecondRowTextBox
        '
        SecondRowTextBox.BackColor = System.Drawing.Color.LightGray
        SecondRowTextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        SecondRowTextBox.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        SecondRowTextBox.Location = New System.Drawing.Point(314, 62)
        SecondRowTextBox.Name = StringTable.CachedString1169()
        SecondRowTextBox.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        SecondRowTextBox.Size = New System.Drawing.Size(115, 33)
        SecondRowTextBox.TabIndex = 30
        '
        'ThirdRowTextBox
        '
        ThirdRowTextBox.BackColor = System.Drawing.Color.LightGray
        ThirdRowTextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        ThirdRowTextBox.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        ThirdRowTextBox.Location = New System.Drawing.Point(498, 95)
        ThirdRowTextBox.Name = StringTable.CachedString1333()
        ThirdRowTextBox.Size = New System.Drawing.Size(97, 33)
        ThirdRowTextBox.TabIndex = 29
        '
        'TitleRichTextBox
        '
        TitleRichTextBox.BackColor = System.Drawing.Color.LightGray
        TitleRichTextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        TitleRichTextBox.Font = New System.Drawing.Font(StringTable.GetString0(), 11.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        TitleRichTextBox.Location = New System.Drawing.Point(194, 169)
        TitleRichTextBox.Name = StringTable.GetString2842()
        TitleRichTextBox.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        TitleRichTextBox.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        TitleRichTextBox.Size = New System.Drawing.Size(216, 54)
        TitleRichTextBox.TabIndex = 8
        TitleRichTextBox.Text = StringTable.GetString246()
        '
        'FourthLineLabel
        '
        FourthLineLabel.AutoSize = True
        FourthLineLabel.BackColor = System.Drawing.Color.LightGray
        FourthLineLabel.Font = New System.Drawing.Font(StringTable.GetString0(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        FourthLineLabel.Location = New System.Drawing.Point(484, 308)
        FourthLineLabel.Name = StringTable.GetString2487()
        FourthLineLabel.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        FourthLineLabel.Size = New System.Drawing.Size(44, 27)
        FourthLineLabel.TabIndex = 24
        FourthLineLabel.Text = StringTable.GetString4097()
        FourthLineLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SecondLineLabel
        '
        SecondLineLabel.AutoSize = True
        SecondLineLabel.BackColor = System.Drawing.Color.LightGray
        SecondLineLabel.Font = New System.Drawing.Font(StringTable.GetString0(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        SecondLineLabel.Location = New System.Drawing.Point(484, 257)
        SecondLineLabel.Name = StringTable.CachedString1170()
        SecondLineLabel.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        SecondLineLabel.Size = New System.Drawing.Size(33, 27)
        SecondLineLabel.TabIndex = 24
        SecondLineLabel.Text = StringTable.GetCachedString2254()
        SecondLineLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FirstLineLabel
        '
        FirstLineLabel.AutoSize = True
        FirstLineLabel.BackColor = System.Drawing.Color.LightGray
        FirstLineLabel.Font = New System.Drawing.Font(StringTable.GetString0(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        FirstLineLabel.Location = New System.Drawing.Point(484, 228)
        FirstLineLabel.Name = StringTable.CachedString1172()
        FirstLineLabel.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        FirstLineLabel.Size = New System.Drawing.Size(69, 27)
        FirstLineLabel.TabIndex = 23
        FirstLineLabel.Text = StringTable.CachedString1173()
        FirstLineLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RightCaptionLabel
        '
        RightCaptionLabel.AutoSize = True
        RightCaptionLabel.BackColor = System.Drawing.Color.LightGray
        RightCaptionLabel.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        RightCaptionLabel.Location = New System.Drawing.Point(643, 128)
        RightCaptionLabel.Name = StringTable.CachedString1174()
        RightCaptionLabel.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        RightCaptionLabel.Size = New System.Drawing.Size(40, 32)
        RightCaptionLabel.TabIndex = 20
        RightCaptionLabel.Text = StringTable.GetString1530()
        '
        'RightBoxLabel
        '
        RightBoxLabel.BackColor = System.Drawing.Color.LightGray
        RightBoxLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        RightBoxLabel.Font = New System.Drawing.Font(StringTable.GetString0(), 11.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        RightBoxLabel.Location = New System.Drawing.Point(562, 168)
        RightBoxLabel.Name = StringTable.GetCachedString3368()
        RightBoxLabel.Size = New System.Drawing.Size(134, 59)
        RightBoxLabel.TabIndex = 19
        RightBoxLabel.Text = StringTable.GetCachedString3369()
        RightBoxLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SmallCaptionLabel
        '
        SmallCaptionLabel.AutoSize = True
        SmallCaptionLabel.BackColor = System.Drawing.Color.LightGray
        SmallCaptionLabel.Font = New System.Drawing.Font(StringTable.GetString0(), 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        SmallCaptionLabel.Location = New System.Drawing.Point(224, 24)
        SmallCaptionLabel.Name = StringTable.GetCachedString3371()
        SmallCaptionLabel.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        SmallCaptionLabel.Size = New System.Drawing.Size(75, 19)
        SmallCaptionLabel.TabIndex = 15
        SmallCaptionLabel.Text = StringTable.GetCachedString3372()
        '
        'FourthRowCaptionLabel
        '
        FourthRowCaptionLabel.AutoSize = True
        FourthRowCaptionLabel.BackColor = System.Drawing.Color.LightGray
        FourthRowCaptionLabel.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        FourthRowCaptionLabel.Location = New System.Drawing.Point(78, 131)
        FourthRowCaptionLabel.Name = StringTable.GetCachedString3373()
        FourthRowCaptionLabel.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        FourthRowCaptionLabel.Size = New System.Drawing.Size(160, 32)
        FourthRowCaptionLabel.TabIndex = 14
        FourthRowCaptionLabel.Text = StringTable.GetString4098()
        '
        'SecondRowCaptionLabel
        '
        SecondRowCaptionLabel.AutoSize = True
        SecondRowCaptionLabel.BackColor = System.Drawing.Color.LightGray
        SecondRowCaptionLabel.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        SecondRowCaptionLabel.Location = New System.Drawing.Point(82, 55)
        SecondRowCaptionLabel.Name = StringTable.GetString1481()
        SecondRowCaptionLabel.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        SecondRowCaptionLabel.Size = New System.Drawing.Size(58, 32)
        SecondRowCaptionLabel.TabIndex = 13
        SecondRowCaptionLabel.Text = StringTable.GetCachedString3375()
        '
        'ThirdRowCaptionLabel
        '
        ThirdRowCaptionLabel.AutoSize = True
        ThirdRowCaptionLabel.BackColor = System.Drawing.Color.LightGray
        ThirdRowCaptionLabel.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        ThirdRowCaptionLabel.Location = New System.Drawing.Point(78, 96)
        ThirdRowCaptionLabel.Name = StringTable.GetCachedString3376()
        ThirdRowCaptionLabel.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        ThirdRowCaptionLabel.Size = New System.Drawing.Size(200, 32)
        ThirdRowCaptionLabel.TabIndex = 12
        ThirdRowCaptionLabel.Text = StringTable.GetString4099()
        '
        'ThirdRowRightCaptionLabel
        '
        ThirdRowRightCaptionLabel.AutoSize = True
        ThirdRowRightCaptionLabel.BackColor = System.Drawing.Color.LightGray
        ThirdRowRightCaptionLabel.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        ThirdRowRightCaptionLabel.Location = New System.Drawing.Point(600, 96)
        ThirdRowRightCaptionLabel.Name = StringTable.GetString1816()
        ThirdRowRightCaptionLabel.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        ThirdRowRightCaptionLabel.Size = New System.Drawing.Size(106, 32)
        ThirdRowRightCaptionLabel.TabIndex = 11
        ThirdRowRightCaptionLabel.Text = StringTable.GetString4100()
        '
        'SecondRowMiddleCaptionLabel
        '
        SecondRowMiddleCaptionLabel.AutoSize = True
        SecondRowMiddleCaptionLabel.BackColor = System.Drawing.Color.LightGray
        SecondRowMiddleCaptionLabel.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        SecondRowMiddleCaptionLabel.Location = New System.Drawing.Point(430, 61)
        SecondRowMiddleCaptionLabel.Name = StringTable.GetString1529()
        SecondRowMiddleCaptionLabel.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        SecondRowMiddleCaptionLabel.Size = New System.Drawing.Size(53, 32)
        SecondRowMiddleCaptionLabel.TabIndex = 10
        SecondRowMiddleCaptionLabel.Text = StringTable.CachedString1177()
        '
        'TitleLabel
        '
        TitleLabel.AutoSize = True
        TitleLabel.BackColor = System.Drawing.Color.LightGray
        TitleLabel.Font = New System.Drawing.Font(StringTable.GetString0(), 15.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        TitleLabel.Location = New System.Drawing.Point(294, 13)
        TitleLabel.Name = StringTable.GetCachedString3378()
        TitleLabel.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        TitleLabel.Size = New System.Drawing.Size(117, 35)
        TitleLabel.TabIndex = 9
        TitleLabel.Text = StringTable.GetString3379()
        '
        'HeaderComboBox
        '
        HeaderComboBox.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        HeaderComboBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        HeaderComboBox.BackColor = System.Drawing.Color.LightGray
        HeaderComboBox.DropDownHeight = 600
        HeaderComboBox.DropDownWidth = 300
        HeaderComboBox.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        HeaderComboBox.Font = New System.Drawing.Font(StringTable.GetString0(), 12.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        HeaderComboBox.FormattingEnabled = True
        HeaderComboBox.IntegralHeight = False
        HeaderComboBox.Location = New System.Drawing.Point(415, 24)
        HeaderComboBox.Name = StringTable.GetString4101()
        HeaderComboBox.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        HeaderComboBox.Size = New System.Drawing.Size(175, 36)
        HeaderComboBox.TabIndex = 7
        '
        'HeaderTextBox
        '
        HeaderTextBox.BackColor = System.Drawing.Color.LightGray
        HeaderTextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        HeaderTextBox.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        HeaderTextBox.Location = New System.Drawing.Point(508, 11)
        HeaderTextBox.Name = StringTable.CachedString1179()
        HeaderTextBox.Size = New System.Drawing.Size(98, 33)
        HeaderTextBox.TabIndex = 5
        '
        'SecondRowRightTextBox
        '
        SecondRowRightTextBox.BackColor = System.Drawing.Color.LightGray
        SecondRowRightTextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        SecondRowRightTextBox.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        SecondRowRightTextBox.Location = New System.Drawing.Point(486, 60)
        SecondRowRightTextBox.Name = StringTable.GetString712()
        SecondRowRightTextBox.Size = New System.Drawing.Size(77, 33)
        SecondRowRightTextBox.TabIndex = 4
        '
        'SecondRowRightCaptionLabel
        '
        SecondRowRightCaptionLabel.AutoSize = True
        SecondRowRightCaptionLabel.BackColor = System.Drawing.Color.LightGray
        SecondRowRightCaptionLabel.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        SecondRowRightCaptionLabel.Location = New System.Drawing.Point(565, 60)
        SecondRowRightCaptionLabel.Name = StringTable.CachedString1180()
        SecondRowRightCaptionLabel.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        SecondRowRightCaptionLabel.Size = New System.Drawing.Size(142, 32)
        SecondRowRightCaptionLabel.TabIndex = 2
        SecondRowRightCaptionLabel.Text = StringTable.GetString4102()
        '
        'WideBoxLabel
        '
        WideBoxLabel.BackColor = System.Drawing.Color.LightGray
        WideBoxLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        WideBoxLabel.Font = New System.Drawing.Font(StringTable.GetString0(), 15.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        WideBoxLabel.Location = New System.Drawing.Point(0, 168)
        WideBoxLabel.Name = StringTable.GetString1857()
        WideBoxLabel.Size = New System.Drawing.Size(565, 59)
        WideBoxLabel.TabIndex = 17
        WideBoxLabel.Text = StringTable.GetString3382()
        WideBoxLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MarkerLabel
        '
        MarkerLabel.Anchor = System.Windows.Forms.AnchorStyles.Top
        MarkerLabel.BackColor = System.Drawing.Color.Gray
        MarkerLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        MarkerLabel.Location = New System.Drawing.Point(946, 6)
        MarkerLabel.Name = StringTable.GetString1384()
        MarkerLabel.Size = New System.Drawing.Size(30, 41)
        MarkerLabel.TabIndex = 41
        MarkerLabel.Visible = False
        '
        'TopComboBox
        '
        TopComboBox.Anchor = System.Windows.Forms.AnchorStyles.Top
        TopComboBox.BackColor = System.Drawing.Color.Gray
        TopComboBox.Font = New System.Drawing.Font(StringTable.CachedString1194(), 11.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        TopComboBox.FormattingEnabled = True
        TopComboBox.Location = New System.Drawing.Point(878, 19)
        TopComboBox.Name = StringTable.GetString1469()
        TopComboBox.Size = New System.Drawing.Size(64, 28)
        TopComboBox.TabIndex = 40
        '
        'FifthActionButton
        '
        FifthActionButton.Anchor = System.Windows.Forms.AnchorStyles.Top
        FifthActionButton.BackColor = System.Drawing.Color.Gray
        FifthActionButton.FlatAppearance.BorderColor = System.Drawing.Color.White
        FifthActionButton.FlatAppearance.MouseOverBackColor = System.Drawing.Color.CornflowerBlue
        FifthActionButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        FifthActionButton.Font = New System.Drawing.Font(StringTable.GetString0(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        FifthActionButton.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        FifthActionButton.Location = New System.Drawing.Point(876, 238)
        FifthActionButton.Name = StringTable.GetString4103()
        FifthActionButton.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        FifthActionButton.Size = New System.Drawing.Size(115, 40)
        FifthActionButton.TabIndex = 33
        FifthActionButton.Text = StringTable.GetString771()
        FifthActionButton.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        FifthActionButton.UseVisualStyleBackColor = False
        '
        'NinthActionButton
        '
        NinthActionButton.Anchor = System.Windows.Forms.AnchorStyles.Top
        NinthActionButton.BackColor = System.Drawing.Color.Gray
        NinthActionButton.FlatAppearance.BorderColor = System.Drawing.Color.White
        NinthActionButton.FlatAppearance.MouseOverBackColor = System.Drawing.Color.CornflowerBlue
        NinthActionButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        NinthActionButton.Font = New System.Drawing.Font(StringTable.GetString0(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        NinthActionButton.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        NinthActionButton.Location = New System.Drawing.Point(876, 423)
        NinthActionButton.Name = StringTable.GetString247()
        NinthActionButton.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        NinthActionButton.Size = New System.Drawing.Size(115, 40)
        NinthActionButton.TabIndex = 31
        NinthActionButton.Text = StringTable.CachedString1187()
        NinthActionButton.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        NinthActionButton.UseVisualStyleBackColor = False
        '
        'SecondActionButton
        '
        SecondActionButton.Anchor = System.Windows.Forms.AnchorStyles.Top
        SecondActionButton.BackColor = System.Drawing.Color.Gray
        SecondActionButton.FlatAppearance.BorderColor = System.Drawing.Color.White
        SecondActionButton.FlatAppearance.MouseOverBackColor = System.Drawing.Color.CornflowerBlue
        SecondActionButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        SecondActionButton.Font = New System.Drawing.Font(StringTable.GetString0(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        SecondActionButton.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        SecondActionButton.Location = New System.Drawing.Point(878, 96)
        SecondActionButton.Name = StringTable.GetString248()
        SecondActionButton.Size = New System.Drawing.Size(115, 40)
        SecondActionButton.TabIndex = 32
        SecondActionButton.Text = StringTable.CachedString1188()
        SecondActionButton.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        SecondActionButton.UseVisualStyleBackColor = False
        '
        'AlternateActionButton
        '
        AlternateActionButton.Anchor = System.Windows.Forms.AnchorStyles.Top
        AlternateActionButton.BackColor = System.Drawing.Color.Gray
        AlternateActionButton.FlatAppearance.BorderColor = System.Drawing.Color.White
        AlternateActionButton.FlatAppearance.MouseOverBackColor = System.Drawing.Color.CornflowerBlue
        AlternateActionButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        AlternateActionButton.Font = New System.Drawing.Font(StringTable.GetString0(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        AlternateActionButton.ForeColor = System.Drawing.Color.Black
        AlternateActionButton.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        AlternateActionButton.Location = New System.Drawing.Point(878, 96)
        AlternateActionButton.Name = StringTable.GetString249()
        AlternateActionButton.Size = New System.Drawing.Size(115, 40)
        AlternateActionButton.TabIndex = 34
        AlternateActionButton.Text = StringTable.CachedString1189()
        AlternateActionButton.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        AlternateActionButton.UseVisualStyleBackColor = False
        '
        'SmallButton
        '
        SmallButton.Anchor = System.Windows.Forms.AnchorStyles.Top
        SmallButton.BackColor = System.Drawing.Color.Gray
        SmallButton.Location = New System.Drawing.Point(984, 15)
        SmallButton.Name = StringTable.GetString4104()
        SmallButton.Size = New System.Drawing.Size(18, 23)
        SmallButton.TabIndex = 35
        SmallButton.Text = StringTable.CachedString1199()
        SmallButton.UseVisualStyleBackColor = False
        '
        'DocumentPrintPreviewDialog
        '
        DocumentPrintPreviewDialog.AutoScrollMargin = New System.Drawing.Size(0, 0)
        DocumentPrintPreviewDialog.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        DocumentPrintPreviewDialog.ClientSize = New System.Drawing.Size(400, 300)
        DocumentPrintPreviewDialog.Enabled = True
        DocumentPrintPreviewDialog.Icon = CType(resources.GetObject(StringTable.CachedString1192()), System.Drawing.Icon)
        DocumentPrintPreviewDialog.Name = StringTable.CachedString1193()
        DocumentPrintPreviewDialog.Visible = False
        '
        'DocumentPrintDocument
        '
        '
        'SixthActionButton
        '
        SixthActionButton.Anchor = System.Windows.Forms.AnchorStyles.Top
        SixthActionButton.BackColor = System.Drawing.Color.Gray
        SixthActionButton.FlatAppearance.BorderColor = System.Drawing.Color.White
        SixthActionButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        SixthActionButton.Font = New System.Drawing.Font(StringTable.GetString0(), 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        SixthActionButton.Image = CType(resources.GetObject(StringTable.GetString1875()), System.Drawing.Image)
        SixthActionButton.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        SixthActionButton.Location = New System.Drawing.Point(876, 286)
        SixthActionButton.Name = StringTable.GetString1876()
        SixthActionButton.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        SixthActionButton.Size = New System.Drawing.Size(115, 40)
        SixthActionButton.TabIndex = 57
        SixthActionButton.Text = StringTable.GetString4105()
        SixthActionButton.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        SixthActionButton.UseVisualStyleBackColor = False
        '
        'GroupSecondButton
        '
        GroupSecondButton.BackColor = System.Drawing.Color.Gray
        GroupSecondButton.FlatAppearance.BorderColor = System.Drawing.Color.White
        GroupSecondButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        GroupSecondButton.Font = New System.Drawing.Font(StringTable.GetString0(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        GroupSecondButton.ForeColor = System.Drawing.SystemColors.InfoText
        GroupSecondButton.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        GroupSecondButton.Location = New System.Drawing.Point(7, 75)
        GroupSecondButton.Name = StringTable.GetString3385()
        GroupSecondButton.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        GroupSecondButton.Size = New System.Drawing.Size(115, 40)
        GroupSecondButton.TabIndex = 129
        GroupSecondButton.Text = StringTable.GetCachedText649()
        GroupSecondButton.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        GroupSecondButton.UseVisualStyleBackColor = False
        '
        'GroupFirstButton
        '
        GroupFirstButton.BackColor = System.Drawing.Color.Gray
        GroupFirstButton.FlatAppearance.BorderColor = System.Drawing.Color.White
        GroupFirstButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        GroupFirstButton.Font = New System.Drawing.Font(StringTable.GetString0(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        GroupFirstButton.ForeColor = System.Drawing.SystemColors.InfoText
        GroupFirstButton.ImageAlign = System.Drawing.ContentAlignment.TopRight
        GroupFirstButton.Location = New System.Drawing.Point(7, 32)
        GroupFirstButton.Name = StringTable.GetString3383()
        GroupFirstButton.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        GroupFirstButton.Size = New System.Drawing.Size(115, 40)
        GroupFirstButton.TabIndex = 128
        GroupFirstButton.Text = StringTable.GetString1872()
        GroupFirstButton.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        GroupFirstButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        GroupFirstButton.UseVisualStyleBackColor = False
        '
        'ThirdActionButton
        '
        ThirdActionButton.Anchor = System.Windows.Forms.AnchorStyles.Top
        ThirdActionButton.BackColor = System.Drawing.Color.Gray
        ThirdActionButton.FlatAppearance.BorderColor = System.Drawing.Color.White
        ThirdActionButton.FlatAppearance.MouseOverBackColor = System.Drawing.Color.CornflowerBlue
        ThirdActionButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        ThirdActionButton.Font = New System.Drawing.Font(StringTable.GetString0(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        ThirdActionButton.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        ThirdActionButton.Location = New System.Drawing.Point(878, 143)
        ThirdActionButton.Name = StringTable.GetString1464()
        ThirdActionButton.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        ThirdActionButton.Size = New System.Drawing.Size(115, 40)
        ThirdActionButton.TabIndex = 151
        ThirdActionButton.Text = StringTable.GetString1867()
        ThirdActionButton.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        ThirdActionButton.UseVisualStyleBackColor = False
        '
        'SeventhActionButton
        '
        SeventhActionButton.Anchor = System.Windows.Forms.AnchorStyles.Top
        SeventhActionButton.BackColor = System.Drawing.Color.Gray
        SeventhActionButton.FlatAppearance.BorderColor = System.Drawing.Color.White
        SeventhActionButton.FlatAppearance.MouseOverBackColor = System.Drawing.Color.CornflowerBlue
        SeventhActionButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        SeventhActionButton.Font = New System.Drawing.Font(StringTable.GetString0(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        SeventhActionButton.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        SeventhActionButton.Location = New System.Drawing.Point(876, 333)
        SeventhActionButton.Name = StringTable.GetString1873()
        SeventhActionButton.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        SeventhActionButton.Size = New System.Drawing.Size(115, 40)
        SeventhActionButton.TabIndex = 152
        SeventhActionButton.Text = StringTable.GetString1874()
        SeventhActionButton.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        SeventhActionButton.UseVisualStyleBackColor = False
        '
        'HiddenButton
        '
        HiddenButton.Anchor = System.Windows.Forms.AnchorStyles.Top
        HiddenButton.BackColor = System.Drawing.Color.Gray
        HiddenButton.FlatAppearance.BorderColor = System.Drawing.Color.White
        HiddenButton.FlatAppearance.MouseOverBackColor = System.Drawing.Color.CornflowerBlue
        HiddenButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        HiddenButton.Font = New System.Drawing.Font(StringTable.GetString0(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        HiddenButton.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        HiddenButton.Location = New System.Drawing.Point(894, 619)
        HiddenButton.Name = StringTable.CachedString1200()
        HiddenButton.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        HiddenButton.Size = New System.Drawing.Size(38, 18)
        HiddenButton.TabIndex = 153
        HiddenButton.Text = StringTable.CachedString1201()
        HiddenButton.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        HiddenButton.UseVisualStyleBackColor = False
        HiddenButton.Visible = False
        AddHandler HiddenButton.Click, AddressOf HiddenButton_Click
        '
        'GroupThirdButton
        '
        GroupThirdButton.BackColor = System.Drawing.Color.Gray
        GroupThirdButton.FlatAppearance.BorderColor = System.Drawing.Color.White
        GroupThirdButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        GroupThirdButton.Font = New System.Drawing.Font(StringTable.GetString0(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        GroupThirdButton.ForeColor = System.Drawing.SystemColors.InfoText
        GroupThirdButton.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        GroupThirdButton.Location = New System.Drawing.Point(7, 118)
        GroupThirdButton.Name = StringTable.GetString3386()
        GroupThirdButton.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        GroupThirdButton.Size = New System.Drawing.Size(115, 40)
        GroupThirdButton.TabIndex = 154
        GroupThirdButton.Text = StringTable.GetString4106()
        GroupThirdButton.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        GroupThirdButton.UseVisualStyleBackColor = False
        '
        'FourthActionButton
        '
        FourthActionButton.Anchor = System.Windows.Forms.AnchorStyles.Top
        FourthActionButton.BackColor = System.Drawing.Color.Gray
        FourthActionButton.FlatAppearance.BorderColor = System.Drawing.Color.White
        FourthActionButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        FourthActionButton.Font = New System.Drawing.Font(StringTable.GetString0(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        FourthActionButton.Image = CType(resources.GetObject(StringTable.CachedString1203()), System.Drawing.Image)
        FourthActionButton.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        FourthActionButton.Location = New System.Drawing.Point(878, 190)
        FourthActionButton.Name = StringTable.CachedString1204()
        FourthActionButton.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        FourthActionButton.Size = New System.Drawing.Size(115, 40)
        FourthActionButton.TabIndex = 164
        FourthActionButton.Text = StringTable.GetString2513()
        FourthActionButton.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        FourthActionButton.UseVisualStyleBackColor = False
        AddHandler FourthActionButton.Click, AddressOf FourthActionButton_Click
        '
        'EighthActionButton
        '
        EighthActionButton.Anchor = System.Windows.Forms.AnchorStyles.Top
        EighthActionButton.BackColor = System.Drawing.Color.Gray
        EighthActionButton.FlatAppearance.BorderColor = System.Drawing.Color.White
        EighthActionButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        EighthActionButton.Font = New System.Drawing.Font(StringTable.GetString0(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        EighthActionButton.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        EighthActionButton.Location = New System.Drawing.Point(876, 379)
        EighthActionButton.Name = StringTable.GetString1877()
        EighthActionButton.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        EighthActionButton.Size = New System.Drawing.Size(115, 40)
        EighthActionButton.TabIndex = 169
        EighthActionButton.Text = StringTable.GetString1878()
        EighthActionButton.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        EighthActionButton.UseVisualStyleBackColor = False
        '
        'FontSizeComboBox
        '
        FontSizeComboBox.Anchor = System.Windows.Forms.AnchorStyles.Top
        FontSizeComboBox.BackColor = System.Drawing.Color.Gray
        FontSizeComboBox.Font = New System.Drawing.Font(StringTable.CachedString1194(), 11.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        FontSizeComboBox.FormattingEnabled = True
        FontSizeComboBox.Location = New System.Drawing.Point(876, 520)
        FontSizeComboBox.Name = StringTable.GetString4107()
        FontSizeComboBox.Size = New System.Drawing.Size(40, 28)
        FontSizeComboBox.TabIndex = 170
        AddHandler FontSizeComboBox.SelectedIndexChanged, AddressOf FontSizeComboBox_SelectedIndexChanged
        '
        'FontSizeLabel
        '
        FontSizeLabel.Anchor = System.Windows.Forms.AnchorStyles.Top
        FontSizeLabel.BackColor = System.Drawing.Color.Gray
        FontSizeLabel.Font = New System.Drawing.Font(StringTable.CachedString1194(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        FontSizeLabel.Location = New System.Drawing.Point(922, 520)
        FontSizeLabel.Name = StringTable.GetString150()
        FontSizeLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        FontSizeLabel.Size = New System.Drawing.Size(69, 27)
        FontSizeLabel.TabIndex = 171
        FontSizeLabel.Text = StringTable.GetString4108()
        FontSizeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolsGroupBox
        '
        ToolsGroupBox.Anchor = System.Windows.Forms.AnchorStyles.Top
        ToolsGroupBox.Controls.Add(GroupFirstButton)
        ToolsGroupBox.Controls.Add(GroupSecondButton)
        ToolsGroupBox.Controls.Add(GroupThirdButton)
        ToolsGroupBox.Font = New System.Drawing.Font(StringTable.GetString0(), 11.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        ToolsGroupBox.ForeColor = System.Drawing.SystemColors.InfoText
        ToolsGroupBox.Location = New System.Drawing.Point(22, 468)
        ToolsGroupBox.Name = StringTable.GetString161()
        ToolsGroupBox.Size = New System.Drawing.Size(129, 169)
        ToolsGroupBox.TabIndex = 173
        ToolsGroupBox.TabStop = False
        ToolsGroupBox.Text = StringTable.GetString2569()
        '
        'OptionCheckBox
        '
        OptionCheckBox.Anchor = System.Windows.Forms.AnchorStyles.Top
        OptionCheckBox.BackColor = System.Drawing.Color.Gray
        OptionCheckBox.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        OptionCheckBox.Font = New System.Drawing.Font(StringTable.GetString0(), 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        OptionCheckBox.ForeColor = System.Drawing.SystemColors.Highlight
        OptionCheckBox.Location = New System.Drawing.Point(879, 475)
        OptionCheckBox.Name = StringTable.CachedString1206()
        OptionCheckBox.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        OptionCheckBox.Size = New System.Drawing.Size(115, 40)
        OptionCheckBox.TabIndex = 175
        OptionCheckBox.Text = StringTable.CachedString1207()
        OptionCheckBox.UseVisualStyleBackColor = False
        '
        'FifthSideButton
        '
        FifthSideButton.Anchor = System.Windows.Forms.AnchorStyles.Top
        FifthSideButton.BackColor = System.Drawing.Color.Gray
        FifthSideButton.FlatAppearance.BorderColor = System.Drawing.Color.White
        FifthSideButton.FlatAppearance.MouseOverBackColor = System.Drawing.Color.CornflowerBlue
        FifthSideButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        FifthSideButton.Font = New System.Drawing.Font(StringTable.GetString0(), 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        FifthSideButton.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        FifthSideButton.Location = New System.Drawing.Point(38, 238)
        FifthSideButton.Name = StringTable.GetString1026()
        FifthSideButton.Size = New System.Drawing.Size(105, 40)
        FifthSideButton.TabIndex = 176
        FifthSideButton.Text = StringTable.GetString22()
        FifthSideButton.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        FifthSideButton.UseVisualStyleBackColor = False
        '
        'ThirdSideButton
        '
        ThirdSideButton.Anchor = System.Windows.Forms.AnchorStyles.Top
        ThirdSideButton.BackColor = System.Drawing.Color.Gray
        ThirdSideButton.FlatAppearance.BorderColor = System.Drawing.Color.White
        ThirdSideButton.FlatAppearance.MouseOverBackColor = System.Drawing.Color.CornflowerBlue
        ThirdSideButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        ThirdSideButton.Font = New System.Drawing.Font(StringTable.GetString0(), 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        ThirdSideButton.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        ThirdSideButton.Location = New System.Drawing.Point(38, 146)
        ThirdSideButton.Name = StringTable.GetString1024()
        ThirdSideButton.Size = New System.Drawing.Size(105, 40)
        ThirdSideButton.TabIndex = 177
        ThirdSideButton.Text = StringTable.GetString1025()
        ThirdSideButton.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        ThirdSideButton.UseVisualStyleBackColor = False
        '
        'SixthSideButton
        '
        SixthSideButton.Anchor = System.Windows.Forms.AnchorStyles.Top
        SixthSideButton.BackColor = System.Drawing.Color.Gray
        SixthSideButton.FlatAppearance.BorderColor = System.Drawing.Color.White
        SixthSideButton.FlatAppearance.MouseOverBackColor = System.Drawing.Color.CornflowerBlue
        SixthSideButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        SixthSideButton.Font = New System.Drawing.Font(StringTable.GetString0(), 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        SixthSideButton.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        SixthSideButton.Location = New System.Drawing.Point(38, 284)
        SixthSideButton.Name = StringTable.GetString1022()
        SixthSideButton.Size = New System.Drawing.Size(105, 40)
        SixthSideButton.TabIndex = 178
        SixthSideButton.Text = StringTable.GetString1023()
        SixthSideButton.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        SixthSideButton.UseVisualStyleBackColor = False
        '
        'FourthSideButton
        '
        FourthSideButton.Anchor = System.Windows.Forms.AnchorStyles.Top
        FourthSideButton.BackColor = System.Drawing.Color.Gray
        FourthSideButton.FlatAppearance.BorderColor = System.Drawing.Color.White
        FourthSideButton.FlatAppearance.MouseOverBackColor = System.Drawing.Color.CornflowerBlue
        FourthSideButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        FourthSideButton.Font = New System.Drawing.Font(StringTable.GetString0(), 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        FourthSideButton.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        FourthSideButton.Location = New System.Drawing.Point(38, 192)
        FourthSideButton.Name = StringTable.GetString1027()
        FourthSideButton.Size = New System.Drawing.Size(105, 40)
        FourthSideButton.TabIndex = 179
        FourthSideButton.Text = StringTable.GetString1028()
        FourthSideButton.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        FourthSideButton.UseVisualStyleBackColor = False
        '
        'NinthSideButton
        '
        NinthSideButton.Anchor = System.Windows.Forms.AnchorStyles.Top
        NinthSideButton.BackColor = System.Drawing.Color.Gray
        NinthSideButton.FlatAppearance.BorderColor = System.Drawing.Color.White
        NinthSideButton.FlatAppearance.MouseOverBackColor = System.Drawing.Color.CornflowerBlue
        NinthSideButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        NinthSideButton.Font = New System.Drawing.Font(StringTable.GetString0(), 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        NinthSideButton.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        NinthSideButton.Location = New System.Drawing.Point(38, 422)
        NinthSideButton.Name = StringTable.GetString1018()
        NinthSideButton.Size = New System.Drawing.Size(105, 40)
        NinthSideButton.TabIndex = 180
        NinthSideButton.Text = StringTable.GetString1019()
        NinthSideButton.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        NinthSideButton.UseVisualStyleBackColor = False
        '
        'SeventhSideButton
        '
        SeventhSideButton.Anchor = System.Windows.Forms.AnchorStyles.Top
        SeventhSideButton.BackColor = System.Drawing.Color.Gray
        SeventhSideButton.FlatAppearance.BorderColor = System.Drawing.Color.White
        SeventhSideButton.FlatAppearance.MouseOverBackColor = System.Drawing.Color.CornflowerBlue
        SeventhSideButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        SeventhSideButton.Font = New System.Drawing.Font(StringTable.GetString0(), 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        SeventhSideButton.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        SeventhSideButton.Location = New System.Drawing.Point(38, 330)
        SeventhSideButton.Name = StringTable.GetString1031()
        SeventhSideButton.Size = New System.Drawing.Size(105, 40)
        SeventhSideButton.TabIndex = 181
        SeventhSideButton.Text = StringTable.GetString1032()
        SeventhSideButton.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        SeventhSideButton.UseVisualStyleBackColor = False
        '
        'SecondSideButton
        '
        SecondSideButton.Anchor = System.Windows.Forms.AnchorStyles.Top
        SecondSideButton.BackColor = System.Drawing.Color.Gray
        SecondSideButton.FlatAppearance.BorderColor = System.Drawing.Color.White
        SecondSideButton.FlatAppearance.MouseOverBackColor = System.Drawing.Color.CornflowerBlue
        SecondSideButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        SecondSideButton.Font = New System.Drawing.Font(StringTable.GetString0(), 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        SecondSideButton.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        SecondSideButton.Location = New System.Drawing.Point(38, 100)
        SecondSideButton.Name = StringTable.GetString1029()
        SecondSideButton.Size = New System.Drawing.Size(105, 40)
        SecondSideButton.TabIndex = 182
        SecondSideButton.Text = StringTable.GetString1030()
        SecondSideButton.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        SecondSideButton.UseVisualStyleBackColor = False
        '
        'FirstSideButton
        '
        FirstSideButton.Anchor = System.Windows.Forms.AnchorStyles.Top
        FirstSideButton.BackColor = System.Drawing.Color.Gray
        FirstSideButton.FlatAppearance.BorderColor = System.Drawing.Color.White
        FirstSideButton.FlatAppearance.MouseOverBackColor = System.Drawing.Color.CornflowerBlue
        FirstSideButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        FirstSideButton.Font = New System.Drawing.Font(StringTable.GetString0(), 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        FirstSideButton.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        FirstSideButton.Location = New System.Drawing.Point(38, 54)
        FirstSideButton.Name = StringTable.CachedString1050()
        FirstSideButton.Size = New System.Drawing.Size(105, 40)
        FirstSideButton.TabIndex = 183
        FirstSideButton.Text = StringTable.CachedString1051()
        FirstSideButton.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        FirstSideButton.UseVisualStyleBackColor = False
        '
        'EighthSideButton
        '
        EighthSideButton.Anchor = System.Windows.Forms.AnchorStyles.Top
        EighthSideButton.BackColor = System.Drawing.Color.Gray
        EighthSideButton.FlatAppearance.BorderColor = System.Drawing.Color.White
        EighthSideButton.FlatAppearance.MouseOverBackColor = System.Drawing.Color.CornflowerBlue
        EighthSideButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        EighthSideButton.Font = New System.Drawing.Font(StringTable.GetString0(), 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        EighthSideButton.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        EighthSideButton.Location = New System.Drawing.Point(38, 376)
        EighthSideButton.Name = StringTable.GetString1020()
        EighthSideButton.Size = New System.Drawing.Size(105, 40)
        EighthSideButton.TabIndex = 184
        EighthSideButton.Text = StringTable.GetString1021()
        EighthSideButton.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        EighthSideButton.UseVisualStyleBackColor = False
        '
        'SecondFontSizeLabel
        '
        SecondFontSizeLabel.Anchor = System.Windows.Forms.AnchorStyles.Top
        SecondFontSizeLabel.BackColor = System.Drawing.Color.Gray
        SecondFontSizeLabel.Font = New System.Drawing.Font(StringTable.CachedString1194(), 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        SecondFontSizeLabel.Location = New System.Drawing.Point(916, 559)
        SecondFontSizeLabel.Name = StringTable.GetString154()
        SecondFontSizeLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        SecondFontSizeLabel.Size = New System.Drawing.Size(85, 31)
        SecondFontSizeLabel.TabIndex = 186
        SecondFontSizeLabel.Text = StringTable.GetString4109()
        SecondFontSizeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SecondFontSizeComboBox
        '
        SecondFontSizeComboBox.Anchor = System.Windows.Forms.AnchorStyles.Top
        SecondFontSizeComboBox.BackColor = System.Drawing.Color.Gray
        SecondFontSizeComboBox.Font = New System.Drawing.Font(StringTable.CachedString1194(), 11.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        SecondFontSizeComboBox.FormattingEnabled = True
        SecondFontSizeComboBox.Location = New System.Drawing.Point(876, 559)
        SecondFontSizeComboBox.Name = StringTable.GetString4110()
        SecondFontSizeComboBox.Size = New System.Drawing.Size(40, 28)
        SecondFontSizeComboBox.TabIndex = 185
        AddHandler SecondFontSizeComboBox.SelectedIndexChanged, AddressOf SecondFontSizeComboBox_SelectedIndexChanged
        '
        'FirstActionButton
        '
        FirstActionButton.Anchor = System.Windows.Forms.AnchorStyles.Top
        FirstActionButton.BackColor = System.Drawing.Color.Gray
        FirstActionButton.FlatAppearance.BorderColor = System.Drawing.Color.White
        FirstActionButton.FlatAppearance.MouseOverBackColor = System.Drawing.Color.CornflowerBlue
        FirstActionButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        FirstActionButton.Font = New System.Drawing.Font(StringTable.GetString0(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        FirstActionButton.ForeColor = System.Drawing.Color.Black
        FirstActionButton.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        FirstActionButton.Location = New System.Drawing.Point(878, 51)
        FirstActionButton.Name = StringTable.GetString4111()
        FirstActionButton.Size = New System.Drawing.Size(115, 40)
        FirstActionButton.TabIndex = 187
        FirstActionButton.Text = StringTable.GetString4112()
        FirstActionButton.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        FirstActionButton.UseVisualStyleBackColor = False
        '
        'FirstSideNoteLabel
        '
        FirstSideNoteLabel.Anchor = System.Windows.Forms.AnchorStyles.Top
        FirstSideNoteLabel.Font = New System.Drawing.Font(StringTable.GetCachedString2070(), 11.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        FirstSideNoteLabel.Location = New System.Drawing.Point(-16, 1048)
        FirstSideNoteLabel.Name = StringTable.GetString3456()
        FirstSideNoteLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        FirstSideNoteLabel.Size = New System.Drawing.Size(172, 26)
        FirstSideNoteLabel.TabIndex = 188
        FirstSideNoteLabel.Text = StringTable.GetString3457()
        FirstSideNoteLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'SecondSideNoteLabel
        '
        SecondSideNoteLabel.Anchor = System.Windows.Forms.AnchorStyles.Top
        SecondSideNoteLabel.Font = New System.Drawing.Font(StringTable.GetCachedString2070(), 11.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        SecondSideNoteLabel.Location = New System.Drawing.Point(-16, 1184)
        SecondSideNoteLabel.Name = StringTable.GetCachedString2318()
        SecondSideNoteLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        SecondSideNoteLabel.Size = New System.Drawing.Size(172, 26)
        SecondSideNoteLabel.TabIndex = 189
        SecondSideNoteLabel.Text = StringTable.GetString3455()
        SecondSideNoteLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Zextmix
        '
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.Gray
        Me.ClientSize = New System.Drawing.Size(1035, 782)
        Me.Controls.Add(SecondSideNoteLabel)
        Me.Controls.Add(FirstSideNoteLabel)
        Me.Controls.Add(FirstActionButton)
        Me.Controls.Add(SecondFontSizeLabel)
        Me.Controls.Add(SecondFontSizeComboBox)
        Me.Controls.Add(EighthSideButton)
        Me.Controls.Add(FirstSideButton)
        Me.Controls.Add(SecondSideButton)
        Me.Controls.Add(SeventhSideButton)
        Me.Controls.Add(NinthSideButton)
        Me.Controls.Add(FourthSideButton)
        Me.Controls.Add(SixthSideButton)
        Me.Controls.Add(ThirdSideButton)
        Me.Controls.Add(FifthSideButton)
        Me.Controls.Add(OptionCheckBox)
        Me.Controls.Add(ToolsGroupBox)
        Me.Controls.Add(FontSizeLabel)
        Me.Controls.Add(FontSizeComboBox)
        Me.Controls.Add(EighthActionButton)
        Me.Controls.Add(FourthActionButton)
        Me.Controls.Add(HiddenButton)
        Me.Controls.Add(SeventhActionButton)
        Me.Controls.Add(ThirdActionButton)
        Me.Controls.Add(MarkerLabel)
        Me.Controls.Add(SixthActionButton)
        Me.Controls.Add(TopComboBox)
        Me.Controls.Add(SmallButton)
        Me.Controls.Add(AlternateActionButton)
        Me.Controls.Add(FifthActionButton)
        Me.Controls.Add(NinthActionButton)
        Me.Controls.Add(DocumentPanel)
        Me.Controls.Add(SecondActionButton)
        Me.Name = StringTable.GetString4113()
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        AddHandler Me.Load, AddressOf Zextmix_Load
        DocumentPanel.ResumeLayout(False)
        DocumentPanel.PerformLayout()
        ColumnsPanel.ResumeLayout(False)
        ToolsGroupBox.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
