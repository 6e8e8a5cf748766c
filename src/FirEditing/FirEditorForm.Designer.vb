Imports App.Strings

Namespace FirEditing
    Partial Class FirEditorForm
        Inherits System.Windows.Forms.Form

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
            MyBase.Dispose(disposing)
        End Sub

        Private components As System.ComponentModel.IContainer

        Private Sub InitializeComponent()
            Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(FirEditorForm))
            Btn_BackColor_Grey = New Button()
            btn_Update = New Button()
            btn_Delete = New Button()
            BtnDuplicate = New Button()
            btn_Print = New Button()
            Btn_Save = New Button()
            btn_search = New Button()
            btn_Add = New Button()
            btn_Exit = New Button()
            CmbBox_Paper_Size = New ComboBox()
            BackPanel = New Panel()
            SphericalNumTextBox = New Label()
            TxtnmbrProposalID = New Label()
            EnglineNumTextBox = New Label()
            txt_Zimmadar_Class = New Label()
            VinNumTextBox = New Label()
            ChesisNumTextBox = New Label()
            zmddr = New TableLayoutPanel()
            txt_Ptr_No_ = New RichTextBox()
            txtLbl_Ptr_No_ = New Label()
            lng_Ptr_No_ = New RichTextBox()
            lbl_Ptr_No_ = New Label()
            MainTableLayoutPanel_C__K = New TableLayoutPanel()
            TxtLbl_C___K_No__ = New Label()
            txt_C___K_No = New Label()
            txtLbl_Line__ = New Label()
            TxtLbl_FIR_No__ = New RichTextBox()
            txt_Line__ = New RichTextBox()
            lng_Line__ = New Label()
            lng_FIR_No_ = New RichTextBox()
            ReturnofPropertyDetailsTable = New TableLayoutPanel()
            lbl_Ziimadari = New Label()
            TextBox_ReturnofPropertyDetails = New RichTextBox()
            lbl_Insected_with_Criminal_Act = New RichTextBox()
            txtLbl_FromPMOTable = New Label()
            txt_FromPMO = New Label()
            txtLbl_ReturnProperty = New Label()
            ZimadariMotorVahanTable = New TableLayoutPanel()
            lbl_Vat_No_Value = New Label()
            lbl_Vat_No = New Label()
            txtLbl_Zimmadari__Motor_no__ = New Label()
            MainTableLayoutPanel1 = New TableLayoutPanel()
            RichTxtbx_Certificate_Hindi = New RichTextBox()
            lblLngFromPMO_ = New Label()
            cmb_Person = New ComboBox()
            txt_Gattapatra_No = New TextBox()
            lblGattaPatraNo = New Label()
            txt_FrmName = New TextBox()
            lblLinuNo = New Label()
            lblZimmadarNumber = New Label()
            txt_FIR_Number = New TextBox()
            lblceoCertificate = New Label()
            txt_FIRNO = New TextBox()
            txt_PS = New TextBox()
            lbl_C___K_No = New Label()
            lbl_PS__ = New Label()
            Btn_StringPrinting = New Button()
            PrintDocument_A4 = New System.Drawing.Printing.PrintDocument()
            PrintPreviewDialog_A4 = New PrintPreviewDialog()
            Button_Print_Preview = New Button()
            BackPanel.SuspendLayout()
            zmddr.SuspendLayout()
            MainTableLayoutPanel_C__K.SuspendLayout()
            ReturnofPropertyDetailsTable.SuspendLayout()
            ZimadariMotorVahanTable.SuspendLayout()
            MainTableLayoutPanel1.SuspendLayout()
            SuspendLayout()
            ' 
            ' Btn_BackColor_Grey
            ' 
            Btn_BackColor_Grey.Anchor = AnchorStyles.Top
            Btn_BackColor_Grey.BackColor = Color.Gray
            Btn_BackColor_Grey.FlatAppearance.BorderSize = 0
            Btn_BackColor_Grey.FlatAppearance.MouseOverBackColor = Color.CornflowerBlue
            Btn_BackColor_Grey.FlatStyle = FlatStyle.Flat
            Btn_BackColor_Grey.Font = New Font(StringTable.GetString0(), 12.75F, FontStyle.Regular, GraphicsUnit.Point)
            Btn_BackColor_Grey.ImageAlign = ContentAlignment.MiddleRight
            Btn_BackColor_Grey.Location = New Point(823, 608)
            Btn_BackColor_Grey.Name = StringTable.GetCachedText505()
            Btn_BackColor_Grey.RightToLeft = RightToLeft.Yes
            Btn_BackColor_Grey.Size = New Size(96, 35)
            Btn_BackColor_Grey.TabIndex = 172
            Btn_BackColor_Grey.Text = StringTable.GetString1463()
            Btn_BackColor_Grey.TextAlign = ContentAlignment.MiddleLeft
            Btn_BackColor_Grey.UseVisualStyleBackColor = False
            Btn_BackColor_Grey.Visible = False
            ' 
            ' btn_Update
            ' 
            btn_Update.Anchor = AnchorStyles.Top
            btn_Update.BackColor = Color.Gray
            btn_Update.FlatAppearance.BorderColor = Color.White
            btn_Update.FlatAppearance.MouseOverBackColor = Color.CornflowerBlue
            btn_Update.FlatStyle = FlatStyle.Flat
            btn_Update.Font = New Font(StringTable.GetString0(), 12.0F, FontStyle.Bold, GraphicsUnit.Point)
            btn_Update.Location = New Point(820, 78)
            btn_Update.Name = StringTable.CachedString1200()
            btn_Update.RightToLeft = RightToLeft.Yes
            btn_Update.Size = New Size(104, 50)
            btn_Update.TabIndex = 171
            btn_Update.TextAlign = ContentAlignment.MiddleLeft
            btn_Update.UseVisualStyleBackColor = False
            btn_Update.Visible = False
            ' 
            ' btn_Delete
            ' 
            btn_Delete.Anchor = AnchorStyles.Top
            btn_Delete.BackColor = Color.Gray
            btn_Delete.FlatAppearance.BorderColor = Color.White
            btn_Delete.FlatAppearance.MouseOverBackColor = Color.CornflowerBlue
            btn_Delete.FlatStyle = FlatStyle.Flat
            btn_Delete.Font = New Font(StringTable.GetString0(), 12.0F, FontStyle.Bold, GraphicsUnit.Point)
            btn_Delete.Location = New Point(816, 209)
            btn_Delete.Name = StringTable.GetString1464()
            btn_Delete.RightToLeft = RightToLeft.Yes
            btn_Delete.Size = New Size(104, 50)
            btn_Delete.TabIndex = 170
            btn_Delete.TextAlign = ContentAlignment.MiddleLeft
            btn_Delete.UseVisualStyleBackColor = False
            ' 
            ' BtnDuplicate
            ' 
            BtnDuplicate.Anchor = AnchorStyles.Top
            BtnDuplicate.BackColor = Color.Gray
            BtnDuplicate.FlatAppearance.BorderSize = 0
            BtnDuplicate.FlatAppearance.MouseOverBackColor = Color.CornflowerBlue
            BtnDuplicate.FlatStyle = FlatStyle.Flat
            BtnDuplicate.Font = New Font(StringTable.GetString0(), 12.75F, FontStyle.Regular, GraphicsUnit.Point)
            BtnDuplicate.ImageAlign = ContentAlignment.MiddleRight
            BtnDuplicate.Location = New Point(824, 561)
            BtnDuplicate.Name = StringTable.GetString1465()
            BtnDuplicate.RightToLeft = RightToLeft.Yes
            BtnDuplicate.Size = New Size(96, 35)
            BtnDuplicate.TabIndex = 169
            BtnDuplicate.Text = StringTable.GetCachedText649()
            BtnDuplicate.TextAlign = ContentAlignment.MiddleLeft
            BtnDuplicate.UseVisualStyleBackColor = False
            BtnDuplicate.Visible = False
            ' 
            ' btn_Print
            ' 
            btn_Print.Anchor = AnchorStyles.Top
            btn_Print.BackColor = Color.Gray
            btn_Print.FlatAppearance.BorderSize = 0
            btn_Print.FlatAppearance.MouseOverBackColor = Color.CornflowerBlue
            btn_Print.FlatStyle = FlatStyle.Flat
            btn_Print.Font = New Font(StringTable.GetString0(), 12.75F, FontStyle.Regular, GraphicsUnit.Point)
            btn_Print.ImageAlign = ContentAlignment.MiddleRight
            btn_Print.Location = New Point(824, 517)
            btn_Print.Name = StringTable.GetString1466()
            btn_Print.RightToLeft = RightToLeft.Yes
            btn_Print.Size = New Size(96, 35)
            btn_Print.TabIndex = 168
            btn_Print.Text = StringTable.GetString1467()
            btn_Print.TextAlign = ContentAlignment.TopLeft
            btn_Print.TextImageRelation = TextImageRelation.ImageAboveText
            btn_Print.UseVisualStyleBackColor = False
            btn_Print.Visible = False
            ' 
            ' Btn_Save
            ' 
            Btn_Save.Anchor = AnchorStyles.Top
            Btn_Save.BackColor = Color.Gray
            Btn_Save.FlatAppearance.BorderColor = Color.White
            Btn_Save.FlatAppearance.MouseOverBackColor = Color.CornflowerBlue
            Btn_Save.FlatStyle = FlatStyle.Flat
            Btn_Save.Font = New Font(StringTable.GetString0(), 12.0F, FontStyle.Bold, GraphicsUnit.Point)
            Btn_Save.ImageAlign = ContentAlignment.MiddleRight
            Btn_Save.Location = New Point(816, 272)
            Btn_Save.Name = StringTable.GetString1468()
            Btn_Save.RightToLeft = RightToLeft.Yes
            Btn_Save.Size = New Size(104, 50)
            Btn_Save.TabIndex = 159
            Btn_Save.Text = StringTable.GetString771()
            Btn_Save.TextAlign = ContentAlignment.MiddleLeft
            Btn_Save.UseVisualStyleBackColor = False
            ' 
            ' btn_search
            ' 
            btn_search.Anchor = AnchorStyles.Top
            btn_search.BackColor = Color.Gray
            btn_search.FlatAppearance.BorderColor = Color.White
            btn_search.FlatAppearance.MouseOverBackColor = Color.CornflowerBlue
            btn_search.FlatStyle = FlatStyle.Flat
            btn_search.Font = New Font(StringTable.GetString0(), 12.0F, FontStyle.Bold, GraphicsUnit.Point)
            btn_search.ImageAlign = ContentAlignment.MiddleLeft
            btn_search.Location = New Point(816, 144)
            btn_search.Name = StringTable.GetString248()
            btn_search.Size = New Size(104, 50)
            btn_search.TabIndex = 158
            btn_search.Text = StringTable.CachedString1189()
            btn_search.TextAlign = ContentAlignment.MiddleRight
            btn_search.UseVisualStyleBackColor = False
            ' 
            ' btn_Add
            ' 
            btn_Add.Anchor = AnchorStyles.Top
            btn_Add.BackColor = Color.Gray
            btn_Add.FlatAppearance.BorderColor = Color.White
            btn_Add.FlatAppearance.MouseOverBackColor = Color.CornflowerBlue
            btn_Add.FlatStyle = FlatStyle.Flat
            btn_Add.Font = New Font(StringTable.GetString0(), 12.0F, FontStyle.Bold, GraphicsUnit.Point)
            btn_Add.Location = New Point(816, 145)
            btn_Add.Name = StringTable.GetString249()
            btn_Add.Size = New Size(104, 50)
            btn_Add.TabIndex = 160
            btn_Add.TextAlign = ContentAlignment.MiddleRight
            btn_Add.UseVisualStyleBackColor = False
            ' 
            ' btn_Exit
            ' 
            btn_Exit.Anchor = AnchorStyles.Top
            btn_Exit.BackColor = Color.Gray
            btn_Exit.FlatAppearance.BorderColor = Color.White
            btn_Exit.FlatAppearance.MouseOverBackColor = Color.CornflowerBlue
            btn_Exit.FlatStyle = FlatStyle.Flat
            btn_Exit.Font = New Font(StringTable.GetString0(), 12.0F, FontStyle.Bold, GraphicsUnit.Point)
            btn_Exit.ImageAlign = ContentAlignment.MiddleRight
            btn_Exit.Location = New Point(816, 336)
            btn_Exit.Name = StringTable.GetString247()
            btn_Exit.RightToLeft = RightToLeft.Yes
            btn_Exit.Size = New Size(104, 50)
            btn_Exit.TabIndex = 157
            btn_Exit.Text = StringTable.CachedString1187()
            btn_Exit.TextAlign = ContentAlignment.MiddleLeft
            btn_Exit.UseVisualStyleBackColor = False
            ' 
            ' CmbBox_Paper_Size
            ' 
            CmbBox_Paper_Size.Anchor = AnchorStyles.Top
            CmbBox_Paper_Size.BackColor = Color.Gray
            CmbBox_Paper_Size.FormattingEnabled = True
            CmbBox_Paper_Size.Location = New Point(816, 49)
            CmbBox_Paper_Size.Name = StringTable.GetString1469()
            CmbBox_Paper_Size.Size = New Size(73, 23)
            CmbBox_Paper_Size.TabIndex = 161
            ' 
            ' BackPanel
            ' 
            BackPanel.AllowDrop = True
            BackPanel.Anchor = AnchorStyles.Top
            BackPanel.BackColor = Color.LightGray
            BackPanel.BackgroundImageLayout = ImageLayout.None
            BackPanel.Controls.Add(SphericalNumTextBox)
            BackPanel.Controls.Add(TxtnmbrProposalID)
            BackPanel.Controls.Add(EnglineNumTextBox)
            BackPanel.Controls.Add(txt_Zimmadar_Class)
            BackPanel.Controls.Add(VinNumTextBox)
            BackPanel.Controls.Add(ChesisNumTextBox)
            BackPanel.Controls.Add(zmddr)
            BackPanel.Controls.Add(MainTableLayoutPanel_C__K)
            BackPanel.Controls.Add(ReturnofPropertyDetailsTable)
            BackPanel.Controls.Add(ZimadariMotorVahanTable)
            BackPanel.Controls.Add(txtLbl_Zimmadari__Motor_no__)
            BackPanel.Controls.Add(MainTableLayoutPanel1)
            BackPanel.Controls.Add(cmb_Person)
            BackPanel.Controls.Add(txt_Gattapatra_No)
            BackPanel.Controls.Add(lblGattaPatraNo)
            BackPanel.Controls.Add(txt_FrmName)
            BackPanel.Controls.Add(lblLinuNo)
            BackPanel.Controls.Add(lblZimmadarNumber)
            BackPanel.Controls.Add(txt_FIR_Number)
            BackPanel.Controls.Add(lblceoCertificate)
            BackPanel.Controls.Add(txt_FIRNO)
            BackPanel.Controls.Add(txt_PS)
            BackPanel.Controls.Add(lbl_C___K_No)
            BackPanel.Controls.Add(lbl_PS__)
            BackPanel.Font = New Font(StringTable.GetString0(), 9.0F, FontStyle.Regular, GraphicsUnit.Point)
            BackPanel.Location = New Point(48, 10)
            BackPanel.Name = StringTable.GetString1470()
            BackPanel.RightToLeft = RightToLeft.Yes
            BackPanel.Size = New Size(761, 1076)
            BackPanel.TabIndex = 156
            ' 
            ' SphericalNumTextBox
            ' 
            SphericalNumTextBox.BorderStyle = BorderStyle.FixedSingle
            SphericalNumTextBox.Font = New Font(StringTable.GetString0(), 9.75F, FontStyle.Regular, GraphicsUnit.Point)
            SphericalNumTextBox.Location = New Point(8, 852)
            SphericalNumTextBox.Name = StringTable.GetString1620()
            SphericalNumTextBox.Size = New Size(736, 50)
            SphericalNumTextBox.TabIndex = 114
            SphericalNumTextBox.Text = resources.GetString(StringTable.GetString1621())
            SphericalNumTextBox.TextAlign = ContentAlignment.MiddleLeft
            ' 
            ' TxtnmbrProposalID
            ' 
            TxtnmbrProposalID.BorderStyle = BorderStyle.FixedSingle
            TxtnmbrProposalID.Font = New Font(StringTable.GetString0(), 12.0F, FontStyle.Regular, GraphicsUnit.Point)
            TxtnmbrProposalID.Location = New Point(5, 1027)
            TxtnmbrProposalID.Name = StringTable.GetString1622()
            TxtnmbrProposalID.Size = New Size(736, 40)
            TxtnmbrProposalID.TabIndex = 113
            TxtnmbrProposalID.Text = StringTable.GetString1623()
            TxtnmbrProposalID.TextAlign = ContentAlignment.MiddleLeft
            ' 
            ' EnglineNumTextBox
            ' 
            EnglineNumTextBox.BorderStyle = BorderStyle.FixedSingle
            EnglineNumTextBox.Font = New Font(StringTable.GetString0(), 14.25F, FontStyle.Bold, GraphicsUnit.Point)
            EnglineNumTextBox.Location = New Point(290, 957)
            EnglineNumTextBox.Name = StringTable.GetString1624()
            EnglineNumTextBox.Size = New Size(185, 32)
            EnglineNumTextBox.TabIndex = 101
            EnglineNumTextBox.Text = StringTable.GetString1625()
            EnglineNumTextBox.TextAlign = ContentAlignment.MiddleCenter
            ' 
            ' txt_Zimmadar_Class
            ' 
            txt_Zimmadar_Class.BorderStyle = BorderStyle.FixedSingle
            txt_Zimmadar_Class.Font = New Font(StringTable.GetString0(), 9.75F, FontStyle.Regular, GraphicsUnit.Point)
            txt_Zimmadar_Class.Location = New Point(8, 928)
            txt_Zimmadar_Class.Name = StringTable.GetString1626()
            txt_Zimmadar_Class.Size = New Size(736, 27)
            txt_Zimmadar_Class.TabIndex = 112
            txt_Zimmadar_Class.Text = StringTable.GetString1627()
            txt_Zimmadar_Class.TextAlign = ContentAlignment.MiddleLeft
            ' 
            ' VinNumTextBox
            ' 
            VinNumTextBox.BorderStyle = BorderStyle.FixedSingle
            VinNumTextBox.Font = New Font(StringTable.GetString0(), 9.75F, FontStyle.Regular, GraphicsUnit.Point)
            VinNumTextBox.Location = New Point(8, 900)
            VinNumTextBox.Name = StringTable.GetString1628()
            VinNumTextBox.Size = New Size(736, 28)
            VinNumTextBox.TabIndex = 111
            VinNumTextBox.Text = StringTable.GetString1629()
            VinNumTextBox.TextAlign = ContentAlignment.MiddleLeft
            ' 
            ' ChesisNumTextBox
            ' 
            ChesisNumTextBox.BorderStyle = BorderStyle.FixedSingle
            ChesisNumTextBox.Font = New Font(StringTable.GetString0(), 9.75F, FontStyle.Regular, GraphicsUnit.Point)
            ChesisNumTextBox.Location = New Point(8, 827)
            ChesisNumTextBox.Name = StringTable.GetString1630()
            ChesisNumTextBox.Size = New Size(736, 26)
            ChesisNumTextBox.TabIndex = 110
            ChesisNumTextBox.Text = StringTable.GetString1631()
            ChesisNumTextBox.TextAlign = ContentAlignment.MiddleLeft
            ' 
            ' zmddr
            ' 
            zmddr.ColumnCount = 4
            zmddr.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100.0F))
            zmddr.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 209.0F))
            zmddr.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 162.0F))
            zmddr.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 203.0F))
            zmddr.Controls.Add(txt_Ptr_No_, 3, 0)
            zmddr.Controls.Add(txtLbl_Ptr_No_, 2, 0)
            zmddr.Controls.Add(lng_Ptr_No_, 1, 0)
            zmddr.Controls.Add(lbl_Ptr_No_, 0, 0)
            zmddr.Location = New Point(8, 616)
            zmddr.Name = StringTable.GetString1632()
            zmddr.RowCount = 1
            zmddr.RowStyles.Add(New RowStyle(SizeType.Percent, 99.99999F))
            zmddr.RowStyles.Add(New RowStyle(SizeType.Absolute, 20.0F))
            zmddr.Size = New Size(736, 42)
            zmddr.TabIndex = 109
            ' 
            ' txt_Ptr_No_
            ' 
            txt_Ptr_No_.BackColor = Color.LightGray
            txt_Ptr_No_.BorderStyle = BorderStyle.None
            txt_Ptr_No_.Font = New Font(StringTable.GetString0(), 12.0F, FontStyle.Regular, GraphicsUnit.Point)
            txt_Ptr_No_.Location = New Point(3, 3)
            txt_Ptr_No_.Name = StringTable.GetString1633()
            txt_Ptr_No_.ScrollBars = RichTextBoxScrollBars.None
            txt_Ptr_No_.Size = New Size(197, 36)
            txt_Ptr_No_.TabIndex = 101
            txt_Ptr_No_.Text = StringTable.GetString246()
            ' 
            ' txtLbl_Ptr_No_
            ' 
            txtLbl_Ptr_No_.BorderStyle = BorderStyle.FixedSingle
            txtLbl_Ptr_No_.Font = New Font(StringTable.GetString0(), 14.25F, FontStyle.Bold, GraphicsUnit.Point)
            txtLbl_Ptr_No_.Location = New Point(206, 0)
            txtLbl_Ptr_No_.Name = StringTable.GetString1634()
            txtLbl_Ptr_No_.Size = New Size(156, 41)
            txtLbl_Ptr_No_.TabIndex = 100
            txtLbl_Ptr_No_.Text = StringTable.GetString1635()
            txtLbl_Ptr_No_.TextAlign = ContentAlignment.MiddleLeft
            ' 
            ' lng_Ptr_No_
            ' 
            lng_Ptr_No_.BackColor = Color.LightGray
            lng_Ptr_No_.BorderStyle = BorderStyle.None
            lng_Ptr_No_.Font = New Font(StringTable.GetString0(), 12.0F, FontStyle.Regular, GraphicsUnit.Point)
            lng_Ptr_No_.Location = New Point(368, 3)
            lng_Ptr_No_.Name = StringTable.GetString1636()
            lng_Ptr_No_.ScrollBars = RichTextBoxScrollBars.None
            lng_Ptr_No_.Size = New Size(203, 36)
            lng_Ptr_No_.TabIndex = 99
            lng_Ptr_No_.Text = StringTable.GetString246()
            ' 
            ' lbl_Ptr_No_
            ' 
            lbl_Ptr_No_.BorderStyle = BorderStyle.FixedSingle
            lbl_Ptr_No_.Font = New Font(StringTable.GetString0(), 14.25F, FontStyle.Bold, GraphicsUnit.Point)
            lbl_Ptr_No_.Location = New Point(577, 0)
            lbl_Ptr_No_.Name = StringTable.GetString1637()
            lbl_Ptr_No_.Size = New Size(156, 41)
            lbl_Ptr_No_.TabIndex = 63
            lbl_Ptr_No_.Text = StringTable.GetString1638()
            lbl_Ptr_No_.TextAlign = ContentAlignment.MiddleLeft
            ' 
            ' MainTableLayoutPanel_C__K
            ' 
            MainTableLayoutPanel_C__K.ColumnCount = 7
            MainTableLayoutPanel_C__K.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100.0F))
            MainTableLayoutPanel_C__K.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 68.0F))
            MainTableLayoutPanel_C__K.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 56.0F))
            MainTableLayoutPanel_C__K.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 103.0F))
            MainTableLayoutPanel_C__K.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 203.0F))
            MainTableLayoutPanel_C__K.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 38.0F))
            MainTableLayoutPanel_C__K.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 198.0F))
            MainTableLayoutPanel_C__K.Controls.Add(TxtLbl_C___K_No__, 6, 0)
            MainTableLayoutPanel_C__K.Controls.Add(txt_C___K_No, 4, 0)
            MainTableLayoutPanel_C__K.Controls.Add(txtLbl_Line__, 2, 0)
            MainTableLayoutPanel_C__K.Controls.Add(TxtLbl_FIR_No__, 1, 0)
            MainTableLayoutPanel_C__K.Controls.Add(txt_Line__, 3, 0)
            MainTableLayoutPanel_C__K.Controls.Add(lng_Line__, 0, 0)
            MainTableLayoutPanel_C__K.Controls.Add(lng_FIR_No_, 5, 0)
            MainTableLayoutPanel_C__K.Location = New Point(8, 143)
            MainTableLayoutPanel_C__K.Name = StringTable.GetString1639()
            MainTableLayoutPanel_C__K.RowCount = 1
            MainTableLayoutPanel_C__K.RowStyles.Add(New RowStyle(SizeType.Percent, 99.99999F))
            MainTableLayoutPanel_C__K.RowStyles.Add(New RowStyle(SizeType.Absolute, 20.0F))
            MainTableLayoutPanel_C__K.Size = New Size(736, 42)
            MainTableLayoutPanel_C__K.TabIndex = 108
            ' 
            ' TxtLbl_C___K_No__
            ' 
            TxtLbl_C___K_No__.BorderStyle = BorderStyle.FixedSingle
            TxtLbl_C___K_No__.Font = New Font(StringTable.GetString0(), 14.25F, FontStyle.Bold, GraphicsUnit.Point)
            TxtLbl_C___K_No__.Location = New Point(4, 0)
            TxtLbl_C___K_No__.Name = StringTable.GetString1640()
            TxtLbl_C___K_No__.Size = New Size(191, 41)
            TxtLbl_C___K_No__.TabIndex = 103
            TxtLbl_C___K_No__.Text = StringTable.GetString1641()
            TxtLbl_C___K_No__.TextAlign = ContentAlignment.MiddleLeft
            ' 
            ' txt_C___K_No
            ' 
            txt_C___K_No.BorderStyle = BorderStyle.FixedSingle
            txt_C___K_No.Font = New Font(StringTable.GetString0(), 14.25F, FontStyle.Bold, GraphicsUnit.Point)
            txt_C___K_No.Location = New Point(239, 0)
            txt_C___K_No.Name = StringTable.GetString1642()
            txt_C___K_No.Size = New Size(197, 41)
            txt_C___K_No.TabIndex = 102
            txt_C___K_No.Text = StringTable.GetString1643()
            txt_C___K_No.TextAlign = ContentAlignment.MiddleLeft
            ' 
            ' txtLbl_Line__
            ' 
            txtLbl_Line__.BorderStyle = BorderStyle.FixedSingle
            txtLbl_Line__.Font = New Font(StringTable.GetString0(), 14.25F, FontStyle.Bold, GraphicsUnit.Point)
            txtLbl_Line__.Location = New Point(545, 0)
            txtLbl_Line__.Name = StringTable.CachedString1176()
            txtLbl_Line__.Size = New Size(50, 41)
            txtLbl_Line__.TabIndex = 101
            txtLbl_Line__.Text = StringTable.GetString1644()
            txtLbl_Line__.TextAlign = ContentAlignment.MiddleLeft
            ' 
            ' TxtLbl_FIR_No__
            ' 
            TxtLbl_FIR_No__.BackColor = Color.LightGray
            TxtLbl_FIR_No__.BorderStyle = BorderStyle.None
            TxtLbl_FIR_No__.Font = New Font(StringTable.GetString0(), 12.0F, FontStyle.Regular, GraphicsUnit.Point)
            TxtLbl_FIR_No__.Location = New Point(601, 3)
            TxtLbl_FIR_No__.Name = StringTable.GetString1645()
            TxtLbl_FIR_No__.ScrollBars = RichTextBoxScrollBars.None
            TxtLbl_FIR_No__.Size = New Size(62, 36)
            TxtLbl_FIR_No__.TabIndex = 99
            TxtLbl_FIR_No__.Text = StringTable.GetString246()
            ' 
            ' txt_Line__
            ' 
            txt_Line__.BackColor = Color.LightGray
            txt_Line__.BorderStyle = BorderStyle.None
            txt_Line__.Font = New Font(StringTable.GetString0(), 12.0F, FontStyle.Regular, GraphicsUnit.Point)
            txt_Line__.Location = New Point(442, 3)
            txt_Line__.Name = StringTable.GetString1646()
            txt_Line__.ScrollBars = RichTextBoxScrollBars.None
            txt_Line__.Size = New Size(97, 35)
            txt_Line__.TabIndex = 95
            txt_Line__.Text = StringTable.GetString246()
            ' 
            ' lng_Line__
            ' 
            lng_Line__.BorderStyle = BorderStyle.FixedSingle
            lng_Line__.Font = New Font(StringTable.GetString0(), 14.25F, FontStyle.Bold, GraphicsUnit.Point)
            lng_Line__.Location = New Point(669, 0)
            lng_Line__.Name = StringTable.GetString1647()
            lng_Line__.Size = New Size(64, 41)
            lng_Line__.TabIndex = 63
            lng_Line__.Text = StringTable.GetString1648()
            lng_Line__.TextAlign = ContentAlignment.MiddleLeft
            ' 
            ' lng_FIR_No_
            ' 
            lng_FIR_No_.BackColor = Color.LightGray
            lng_FIR_No_.BorderStyle = BorderStyle.None
            lng_FIR_No_.Font = New Font(StringTable.GetString0(), 12.0F, FontStyle.Regular, GraphicsUnit.Point)
            lng_FIR_No_.Location = New Point(204, 3)
            lng_FIR_No_.Name = StringTable.GetString1649()
            lng_FIR_No_.ScrollBars = RichTextBoxScrollBars.None
            lng_FIR_No_.Size = New Size(29, 36)
            lng_FIR_No_.TabIndex = 100
            lng_FIR_No_.Text = StringTable.GetString246()
            ' 
            ' ReturnofPropertyDetailsTable
            ' 
            ReturnofPropertyDetailsTable.ColumnCount = 3
            ReturnofPropertyDetailsTable.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100.0F))
            ReturnofPropertyDetailsTable.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 254.0F))
            ReturnofPropertyDetailsTable.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 229.0F))
            ReturnofPropertyDetailsTable.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 20.0F))
            ReturnofPropertyDetailsTable.Controls.Add(lbl_Ziimadari, 0, 0)
            ReturnofPropertyDetailsTable.Controls.Add(TextBox_ReturnofPropertyDetails, 1, 0)
            ReturnofPropertyDetailsTable.Controls.Add(lbl_Insected_with_Criminal_Act, 2, 0)
            ReturnofPropertyDetailsTable.Controls.Add(txtLbl_FromPMOTable, 1, 1)
            ReturnofPropertyDetailsTable.Controls.Add(txt_FromPMO, 2, 1)
            ReturnofPropertyDetailsTable.Controls.Add(txtLbl_ReturnProperty, 0, 1)
            ReturnofPropertyDetailsTable.Location = New Point(8, 661)
            ReturnofPropertyDetailsTable.Name = StringTable.GetString1471()
            ReturnofPropertyDetailsTable.RowCount = 2
            ReturnofPropertyDetailsTable.RowStyles.Add(New RowStyle(SizeType.Percent, 34.166668F))
            ReturnofPropertyDetailsTable.RowStyles.Add(New RowStyle(SizeType.Percent, 65.833336F))
            ReturnofPropertyDetailsTable.RowStyles.Add(New RowStyle(SizeType.Absolute, 20.0F))
            ReturnofPropertyDetailsTable.Size = New Size(736, 120)
            ReturnofPropertyDetailsTable.TabIndex = 107
            ' 
            ' lbl_Ziimadari
            ' 
            lbl_Ziimadari.BorderStyle = BorderStyle.FixedSingle
            lbl_Ziimadari.Dock = DockStyle.Fill
            lbl_Ziimadari.Font = New Font(StringTable.GetString0(), 14.25F, FontStyle.Bold, GraphicsUnit.Point)
            lbl_Ziimadari.Location = New Point(486, 0)
            lbl_Ziimadari.Name = StringTable.GetString1484()
            lbl_Ziimadari.Size = New Size(247, 41)
            lbl_Ziimadari.TabIndex = 96
            lbl_Ziimadari.Text = StringTable.GetString1485()
            lbl_Ziimadari.TextAlign = ContentAlignment.MiddleLeft
            ' 
            ' TextBox_ReturnofPropertyDetails
            ' 
            TextBox_ReturnofPropertyDetails.BackColor = Color.LightGray
            TextBox_ReturnofPropertyDetails.BorderStyle = BorderStyle.None
            TextBox_ReturnofPropertyDetails.Dock = DockStyle.Fill
            TextBox_ReturnofPropertyDetails.Font = New Font(StringTable.GetString0(), 12.0F, FontStyle.Regular, GraphicsUnit.Point)
            TextBox_ReturnofPropertyDetails.Location = New Point(232, 3)
            TextBox_ReturnofPropertyDetails.Name = StringTable.CachedString1270()
            TextBox_ReturnofPropertyDetails.ScrollBars = RichTextBoxScrollBars.None
            TextBox_ReturnofPropertyDetails.Size = New Size(248, 35)
            TextBox_ReturnofPropertyDetails.TabIndex = 95
            TextBox_ReturnofPropertyDetails.Text = StringTable.GetString246()
            ' 
            ' lbl_Insected_with_Criminal_Act
            ' 
            lbl_Insected_with_Criminal_Act.BackColor = Color.LightGray
            lbl_Insected_with_Criminal_Act.BorderStyle = BorderStyle.None
            lbl_Insected_with_Criminal_Act.Dock = DockStyle.Fill
            lbl_Insected_with_Criminal_Act.Font = New Font(StringTable.GetString0(), 12.0F, FontStyle.Regular, GraphicsUnit.Point)
            lbl_Insected_with_Criminal_Act.Location = New Point(3, 3)
            lbl_Insected_with_Criminal_Act.Name = StringTable.CachedString1344()
            lbl_Insected_with_Criminal_Act.ScrollBars = RichTextBoxScrollBars.None
            lbl_Insected_with_Criminal_Act.Size = New Size(223, 35)
            lbl_Insected_with_Criminal_Act.TabIndex = 86
            lbl_Insected_with_Criminal_Act.Text = StringTable.GetString246()
            ' 
            ' txtLbl_FromPMOTable
            ' 
            txtLbl_FromPMOTable.BorderStyle = BorderStyle.FixedSingle
            txtLbl_FromPMOTable.Font = New Font(StringTable.GetString0(), 14.25F, FontStyle.Bold, GraphicsUnit.Point)
            txtLbl_FromPMOTable.Location = New Point(232, 41)
            txtLbl_FromPMOTable.Name = StringTable.GetString1505()
            txtLbl_FromPMOTable.Size = New Size(248, 79)
            txtLbl_FromPMOTable.TabIndex = 102
            txtLbl_FromPMOTable.Text = StringTable.GetString1506()
            txtLbl_FromPMOTable.TextAlign = ContentAlignment.BottomCenter
            ' 
            ' txt_FromPMO
            ' 
            txt_FromPMO.BorderStyle = BorderStyle.FixedSingle
            txt_FromPMO.Font = New Font(StringTable.GetString0(), 14.25F, FontStyle.Bold, GraphicsUnit.Point)
            txt_FromPMO.Location = New Point(3, 41)
            txt_FromPMO.Name = StringTable.GetString1507()
            txt_FromPMO.Size = New Size(223, 79)
            txt_FromPMO.TabIndex = 101
            txt_FromPMO.Text = StringTable.GetString1508()
            txt_FromPMO.TextAlign = ContentAlignment.BottomCenter
            ' 
            ' txtLbl_ReturnProperty
            ' 
            txtLbl_ReturnProperty.BorderStyle = BorderStyle.FixedSingle
            txtLbl_ReturnProperty.Font = New Font(StringTable.GetString0(), 14.25F, FontStyle.Bold, GraphicsUnit.Point)
            txtLbl_ReturnProperty.Location = New Point(486, 41)
            txtLbl_ReturnProperty.Name = StringTable.GetString1650()
            txtLbl_ReturnProperty.Size = New Size(247, 79)
            txtLbl_ReturnProperty.TabIndex = 102
            txtLbl_ReturnProperty.Text = StringTable.GetString1651()
            txtLbl_ReturnProperty.TextAlign = ContentAlignment.BottomCenter
            ' 
            ' ZimadariMotorVahanTable
            ' 
            ZimadariMotorVahanTable.ColumnCount = 2
            ZimadariMotorVahanTable.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100.0F))
            ZimadariMotorVahanTable.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 366.0F))
            ZimadariMotorVahanTable.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 20.0F))
            ZimadariMotorVahanTable.Controls.Add(lbl_Vat_No_Value, 1, 0)
            ZimadariMotorVahanTable.Controls.Add(lbl_Vat_No, 0, 0)
            ZimadariMotorVahanTable.Location = New Point(8, 993)
            ZimadariMotorVahanTable.Name = StringTable.GetString1492()
            ZimadariMotorVahanTable.RowCount = 1
            ZimadariMotorVahanTable.RowStyles.Add(New RowStyle(SizeType.Percent, 25.0F))
            ZimadariMotorVahanTable.RowStyles.Add(New RowStyle(SizeType.Absolute, 20.0F))
            ZimadariMotorVahanTable.Size = New Size(736, 34)
            ZimadariMotorVahanTable.TabIndex = 104
            ' 
            ' lbl_Vat_No_Value
            ' 
            lbl_Vat_No_Value.BorderStyle = BorderStyle.FixedSingle
            lbl_Vat_No_Value.Dock = DockStyle.Fill
            lbl_Vat_No_Value.Font = New Font(StringTable.GetString0(), 11.25F, FontStyle.Regular, GraphicsUnit.Point)
            lbl_Vat_No_Value.Location = New Point(3, 0)
            lbl_Vat_No_Value.Name = StringTable.GetString1652()
            lbl_Vat_No_Value.Size = New Size(360, 34)
            lbl_Vat_No_Value.TabIndex = 100
            lbl_Vat_No_Value.Text = StringTable.GetString1653()
            lbl_Vat_No_Value.TextAlign = ContentAlignment.MiddleLeft
            ' 
            ' lbl_Vat_No
            ' 
            lbl_Vat_No.BorderStyle = BorderStyle.FixedSingle
            lbl_Vat_No.Dock = DockStyle.Fill
            lbl_Vat_No.Font = New Font(StringTable.GetString0(), 11.25F, FontStyle.Regular, GraphicsUnit.Point)
            lbl_Vat_No.Location = New Point(369, 0)
            lbl_Vat_No.Name = StringTable.GetString1654()
            lbl_Vat_No.Size = New Size(364, 34)
            lbl_Vat_No.TabIndex = 63
            lbl_Vat_No.Text = StringTable.GetString1655()
            lbl_Vat_No.TextAlign = ContentAlignment.MiddleLeft
            ' 
            ' txtLbl_Zimmadari__Motor_no__
            ' 
            txtLbl_Zimmadari__Motor_no__.BorderStyle = BorderStyle.FixedSingle
            txtLbl_Zimmadari__Motor_no__.Font = New Font(StringTable.GetString0(), 12.0F, FontStyle.Regular, GraphicsUnit.Point)
            txtLbl_Zimmadari__Motor_no__.Location = New Point(8, 784)
            txtLbl_Zimmadari__Motor_no__.Name = StringTable.GetString1503()
            txtLbl_Zimmadari__Motor_no__.Size = New Size(736, 40)
            txtLbl_Zimmadari__Motor_no__.TabIndex = 103
            txtLbl_Zimmadari__Motor_no__.Text = StringTable.GetString1656()
            txtLbl_Zimmadari__Motor_no__.TextAlign = ContentAlignment.MiddleLeft
            ' 
            ' MainTableLayoutPanel1
            ' 
            MainTableLayoutPanel1.CellBorderStyle = TableLayoutPanelCellBorderStyle.Single
            MainTableLayoutPanel1.ColumnCount = 1
            MainTableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100.0F))
            MainTableLayoutPanel1.Controls.Add(RichTxtbx_Certificate_Hindi, 0, 1)
            MainTableLayoutPanel1.Controls.Add(lblLngFromPMO_, 0, 0)
            MainTableLayoutPanel1.Location = New Point(8, 199)
            MainTableLayoutPanel1.Name = StringTable.GetString1513()
            MainTableLayoutPanel1.RowCount = 2
            MainTableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Percent, 9.260888F))
            MainTableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Percent, 90.73912F))
            MainTableLayoutPanel1.Size = New Size(736, 411)
            MainTableLayoutPanel1.TabIndex = 96
            ' 
            ' RichTxtbx_Certificate_Hindi
            ' 
            RichTxtbx_Certificate_Hindi.BackColor = Color.LightGray
            RichTxtbx_Certificate_Hindi.BorderStyle = BorderStyle.None
            RichTxtbx_Certificate_Hindi.Dock = DockStyle.Fill
            RichTxtbx_Certificate_Hindi.Font = New Font(StringTable.GetString0(), 14.25F, FontStyle.Regular, GraphicsUnit.Point)
            RichTxtbx_Certificate_Hindi.Location = New Point(4, 42)
            RichTxtbx_Certificate_Hindi.Name = StringTable.GetString1517()
            RichTxtbx_Certificate_Hindi.ScrollBars = RichTextBoxScrollBars.None
            RichTxtbx_Certificate_Hindi.Size = New Size(728, 365)
            RichTxtbx_Certificate_Hindi.TabIndex = 83
            RichTxtbx_Certificate_Hindi.Text = StringTable.GetString246()
            ' 
            ' lblLngFromPMO_
            ' 
            lblLngFromPMO_.BorderStyle = BorderStyle.FixedSingle
            lblLngFromPMO_.Dock = DockStyle.Fill
            lblLngFromPMO_.Font = New Font(StringTable.GetString0(), 14.25F, FontStyle.Bold, GraphicsUnit.Point)
            lblLngFromPMO_.Location = New Point(4, 1)
            lblLngFromPMO_.Name = StringTable.GetString1523()
            lblLngFromPMO_.Size = New Size(728, 37)
            lblLngFromPMO_.TabIndex = 63
            lblLngFromPMO_.Text = StringTable.GetString1657()
            lblLngFromPMO_.TextAlign = ContentAlignment.MiddleCenter
            ' 
            ' cmb_Person
            ' 
            cmb_Person.BackColor = Color.LightGray
            cmb_Person.DropDownWidth = 150
            cmb_Person.FlatStyle = FlatStyle.Flat
            cmb_Person.Font = New Font(StringTable.GetString0(), 14.25F, FontStyle.Regular, GraphicsUnit.Point)
            cmb_Person.FormattingEnabled = True
            cmb_Person.Location = New Point(304, 4)
            cmb_Person.Name = StringTable.GetString1528()
            cmb_Person.RightToLeft = RightToLeft.Yes
            cmb_Person.Size = New Size(152, 40)
            cmb_Person.TabIndex = 63
            ' 
            ' txt_Gattapatra_No
            ' 
            txt_Gattapatra_No.BackColor = Color.LightGray
            txt_Gattapatra_No.BorderStyle = BorderStyle.None
            txt_Gattapatra_No.Font = New Font(StringTable.GetString0(), 14.25F, FontStyle.Regular, GraphicsUnit.Point)
            txt_Gattapatra_No.Location = New Point(417, 95)
            txt_Gattapatra_No.Name = StringTable.CachedString1169()
            txt_Gattapatra_No.ReadOnly = True
            txt_Gattapatra_No.RightToLeft = RightToLeft.Yes
            txt_Gattapatra_No.Size = New Size(111, 33)
            txt_Gattapatra_No.TabIndex = 30
            txt_Gattapatra_No.TextAlign = HorizontalAlignment.Center
            ' 
            ' lblGattaPatraNo
            ' 
            lblGattaPatraNo.AutoSize = True
            lblGattaPatraNo.BackColor = Color.LightGray
            lblGattaPatraNo.Font = New Font(StringTable.GetString0(), 14.25F, FontStyle.Regular, GraphicsUnit.Point)
            lblGattaPatraNo.Location = New Point(531, 95)
            lblGattaPatraNo.Margin = New Padding(2, 0, 2, 0)
            lblGattaPatraNo.Name = StringTable.GetString1529()
            lblGattaPatraNo.RightToLeft = RightToLeft.Yes
            lblGattaPatraNo.Size = New Size(49, 32)
            lblGattaPatraNo.TabIndex = 10
            lblGattaPatraNo.Text = StringTable.CachedString1177()
            lblGattaPatraNo.TextAlign = ContentAlignment.MiddleCenter
            ' 
            ' txt_FrmName
            ' 
            txt_FrmName.BackColor = Color.LightGray
            txt_FrmName.BorderStyle = BorderStyle.None
            txt_FrmName.Font = New Font(StringTable.GetString0(), 14.25F, FontStyle.Regular, GraphicsUnit.Point)
            txt_FrmName.Location = New Point(11, 96)
            txt_FrmName.Multiline = True
            txt_FrmName.Name = StringTable.CachedString1168()
            txt_FrmName.ReadOnly = True
            txt_FrmName.Size = New Size(357, 29)
            txt_FrmName.TabIndex = 31
            ' 
            ' lblLinuNo
            ' 
            lblLinuNo.BackColor = Color.LightGray
            lblLinuNo.Font = New Font(StringTable.GetString0(), 14.25F, FontStyle.Regular, GraphicsUnit.Point)
            lblLinuNo.Location = New Point(368, 93)
            lblLinuNo.Name = StringTable.CachedString1174()
            lblLinuNo.RightToLeft = RightToLeft.Yes
            lblLinuNo.Size = New Size(44, 34)
            lblLinuNo.TabIndex = 20
            lblLinuNo.Text = StringTable.GetString1530()
            lblLinuNo.TextAlign = ContentAlignment.MiddleLeft
            ' 
            ' lblZimmadarNumber
            ' 
            lblZimmadarNumber.BackColor = Color.LightGray
            lblZimmadarNumber.Font = New Font(StringTable.GetString0(), 14.25F, FontStyle.Regular, GraphicsUnit.Point)
            lblZimmadarNumber.Location = New Point(672, 96)
            lblZimmadarNumber.Name = StringTable.CachedString1180()
            lblZimmadarNumber.RightToLeft = RightToLeft.Yes
            lblZimmadarNumber.Size = New Size(69, 30)
            lblZimmadarNumber.TabIndex = 2
            lblZimmadarNumber.Text = StringTable.CachedString1181()
            lblZimmadarNumber.TextAlign = ContentAlignment.MiddleCenter
            ' 
            ' txt_FIR_Number
            ' 
            txt_FIR_Number.BackColor = Color.LightGray
            txt_FIR_Number.BorderStyle = BorderStyle.None
            txt_FIR_Number.Font = New Font(StringTable.GetString0(), 14.25F, FontStyle.Regular, GraphicsUnit.Point)
            txt_FIR_Number.Location = New Point(582, 95)
            txt_FIR_Number.Name = StringTable.GetString712()
            txt_FIR_Number.ReadOnly = True
            txt_FIR_Number.Size = New Size(83, 33)
            txt_FIR_Number.TabIndex = 4
            txt_FIR_Number.TextAlign = HorizontalAlignment.Center
            ' 
            ' lblceoCertificate
            ' 
            lblceoCertificate.AutoSize = True
            lblceoCertificate.BackColor = Color.LightGray
            lblceoCertificate.Font = New Font(StringTable.GetString0(), 15.75F, FontStyle.Bold Or FontStyle.Underline, GraphicsUnit.Point)
            lblceoCertificate.Location = New Point(131, 49)
            lblceoCertificate.Name = StringTable.GetString1531()
            lblceoCertificate.RightToLeft = RightToLeft.Yes
            lblceoCertificate.Size = New Size(498, 35)
            lblceoCertificate.TabIndex = 43
            lblceoCertificate.Text = StringTable.GetString1658()
            ' 
            ' txt_FIRNO
            ' 
            txt_FIRNO.BackColor = Color.LightGray
            txt_FIRNO.BorderStyle = BorderStyle.None
            txt_FIRNO.Font = New Font(StringTable.GetString0(), 12.75F, FontStyle.Regular, GraphicsUnit.Point)
            txt_FIRNO.Location = New Point(13, 8)
            txt_FIRNO.Name = StringTable.CachedString1165()
            txt_FIRNO.ReadOnly = True
            txt_FIRNO.Size = New Size(104, 29)
            txt_FIRNO.TabIndex = 35
            ' 
            ' txt_PS
            ' 
            txt_PS.BackColor = Color.LightGray
            txt_PS.BorderStyle = BorderStyle.None
            txt_PS.Font = New Font(StringTable.GetString0(), 12.75F, FontStyle.Regular, GraphicsUnit.Point)
            txt_PS.Location = New Point(568, 8)
            txt_PS.Name = StringTable.CachedString1179()
            txt_PS.ReadOnly = True
            txt_PS.Size = New Size(144, 29)
            txt_PS.TabIndex = 5
            ' 
            ' lbl_C___K_No
            ' 
            lbl_C___K_No.AutoSize = True
            lbl_C___K_No.BackColor = Color.LightGray
            lbl_C___K_No.Font = New Font(StringTable.GetString0(), 12.75F, FontStyle.Bold, GraphicsUnit.Point)
            lbl_C___K_No.Location = New Point(716, 10)
            lbl_C___K_No.Name = StringTable.CachedString1182()
            lbl_C___K_No.RightToLeft = RightToLeft.Yes
            lbl_C___K_No.Size = New Size(37, 28)
            lbl_C___K_No.TabIndex = 0
            lbl_C___K_No.Text = StringTable.CachedString1183()
            ' 
            ' lbl_PS__
            ' 
            lbl_PS__.AutoSize = True
            lbl_PS__.BackColor = Color.LightGray
            lbl_PS__.Font = New Font(StringTable.GetString0(), 12.75F, FontStyle.Bold, GraphicsUnit.Point)
            lbl_PS__.Location = New Point(123, 8)
            lbl_PS__.Name = StringTable.CachedString1184()
            lbl_PS__.RightToLeft = RightToLeft.Yes
            lbl_PS__.Size = New Size(35, 28)
            lbl_PS__.TabIndex = 1
            lbl_PS__.Text = StringTable.CachedString1185()
            ' 
            ' Btn_StringPrinting
            ' 
            Btn_StringPrinting.Anchor = AnchorStyles.Top
            Btn_StringPrinting.BackColor = Color.Gray
            Btn_StringPrinting.FlatAppearance.BorderColor = Color.White
            Btn_StringPrinting.FlatStyle = FlatStyle.Flat
            Btn_StringPrinting.Font = New Font(StringTable.GetString0(), 12.0F, FontStyle.Bold, GraphicsUnit.Point)
            Btn_StringPrinting.ImageAlign = ContentAlignment.MiddleRight
            Btn_StringPrinting.Location = New Point(872, 105)
            Btn_StringPrinting.Name = StringTable.GetString1533()
            Btn_StringPrinting.RightToLeft = RightToLeft.Yes
            Btn_StringPrinting.Size = New Size(40, 37)
            Btn_StringPrinting.TabIndex = 163
            Btn_StringPrinting.TextAlign = ContentAlignment.MiddleLeft
            Btn_StringPrinting.UseVisualStyleBackColor = False
            Btn_StringPrinting.Visible = False
            ' 
            ' PrintPreviewDialog_A4
            ' 
            PrintPreviewDialog_A4.AutoScrollMargin = New Size(0, 0)
            PrintPreviewDialog_A4.AutoScrollMinSize = New Size(0, 0)
            PrintPreviewDialog_A4.ClientSize = New Size(400, 300)
            PrintPreviewDialog_A4.Enabled = True
            PrintPreviewDialog_A4.Icon = CType(resources.GetObject(StringTable.CachedString1192()), Icon)
            PrintPreviewDialog_A4.Name = StringTable.CachedString1193()
            PrintPreviewDialog_A4.Visible = False
            ' 
            ' Button_Print_Preview
            ' 
            Button_Print_Preview.Anchor = AnchorStyles.Top
            Button_Print_Preview.BackColor = Color.Gray
            Button_Print_Preview.FlatAppearance.BorderColor = Color.White
            Button_Print_Preview.FlatAppearance.MouseOverBackColor = Color.LightGray
            Button_Print_Preview.FlatStyle = FlatStyle.Flat
            Button_Print_Preview.Font = New Font(StringTable.GetString0(), 12.75F, FontStyle.Regular, GraphicsUnit.Point)
            Button_Print_Preview.Image = CType(resources.GetObject(StringTable.GetString1534()), Image)
            Button_Print_Preview.ImageAlign = ContentAlignment.TopRight
            Button_Print_Preview.Location = New Point(820, 405)
            Button_Print_Preview.Name = StringTable.GetString1535()
            Button_Print_Preview.RightToLeft = RightToLeft.Yes
            Button_Print_Preview.Size = New Size(100, 35)
            Button_Print_Preview.TabIndex = 173
            Button_Print_Preview.Text = StringTable.CachedString1205()
            Button_Print_Preview.TextAlign = ContentAlignment.MiddleLeft
            Button_Print_Preview.TextImageRelation = TextImageRelation.ImageAboveText
            Button_Print_Preview.UseVisualStyleBackColor = False
            AddHandler Button_Print_Preview.Click, AddressOf Button_Print_Preview_Click
            ' 
            ' FirEditorForm
            ' 
            AutoScaleDimensions = New SizeF(7.0F, 15.0F)
            AutoScaleMode = AutoScaleMode.Font
            AutoScroll = True
            BackColor = Color.Gray
            ClientSize = New Size(958, 733)
            Controls.Add(Button_Print_Preview)
            Controls.Add(Btn_BackColor_Grey)
            Controls.Add(btn_Update)
            Controls.Add(btn_Delete)
            Controls.Add(BtnDuplicate)
            Controls.Add(btn_Print)
            Controls.Add(Btn_StringPrinting)
            Controls.Add(Btn_Save)
            Controls.Add(btn_search)
            Controls.Add(btn_Add)
            Controls.Add(btn_Exit)
            Controls.Add(CmbBox_Paper_Size)
            Controls.Add(BackPanel)
            Name = StringTable.GetString1659()
            StartPosition = FormStartPosition.CenterScreen
            WindowState = FormWindowState.Maximized
            BackPanel.ResumeLayout(False)
            BackPanel.PerformLayout()
            zmddr.ResumeLayout(False)
            MainTableLayoutPanel_C__K.ResumeLayout(False)
            ReturnofPropertyDetailsTable.ResumeLayout(False)
            ZimadariMotorVahanTable.ResumeLayout(False)
            MainTableLayoutPanel1.ResumeLayout(False)
            ResumeLayout(False)
        End Sub

        Private Btn_BackColor_Grey As Button
        Private btn_Update As Button
        Private btn_Delete As Button
        Private BtnDuplicate As Button
        Private btn_Print As Button
        Private Btn_Save As Button
        Private btn_search As Button
        Private btn_Add As Button
        Private btn_Exit As Button
        Private CmbBox_Paper_Size As ComboBox
        Private BackPanel As Panel
        Private cmb_Person As ComboBox
        Private txt_Gattapatra_No As TextBox
        Private lblGattaPatraNo As Label
        Private txt_FrmName As TextBox
        Private lblLinuNo As Label
        Private lblZimmadarNumber As Label
        Private txt_FIR_Number As TextBox
        Private txt_FIRNO As TextBox
        Private txt_PS As TextBox
        Private lbl_C___K_No As Label
        Private lbl_PS__ As Label
        Private lblceoCertificate As Label
        Private MainTableLayoutPanel1 As TableLayoutPanel
        Private lblLngFromPMO_ As Label
        Private RichTxtbx_Certificate_Hindi As RichTextBox
        Private txtLbl_FromPMOTable As Label
        Private txt_FromPMO As Label
        Private txtLbl_Zimmadari__Motor_no__ As Label
        Private ZimadariMotorVahanTable As TableLayoutPanel
        Private lbl_Vat_No As Label
        Private Btn_StringPrinting As Button
        Private PrintDocument_A4 As System.Drawing.Printing.PrintDocument
        Private PrintPreviewDialog_A4 As PrintPreviewDialog
        Private Button_Print_Preview As Button
        Private ReturnofPropertyDetailsTable As TableLayoutPanel
        Private MainTableLayoutPanel_C__K As TableLayoutPanel
        Private TextBox_ReturnofPropertyDetails As RichTextBox
        Private lng_Line__ As Label
        Private txtLbl_Line__ As Label
        Private txt_Line__ As RichTextBox
        Private TxtLbl_FIR_No__ As RichTextBox
        Private txt_C___K_No As Label
        Private TxtLbl_C___K_No__ As Label
        Private zmddr As TableLayoutPanel
        Private EnglineNumTextBox As Label
        Private lng_Ptr_No_ As RichTextBox
        Private lbl_Ptr_No_ As Label
        Private lng_FIR_No_ As RichTextBox
        Private lbl_Insected_with_Criminal_Act As RichTextBox
        Private lbl_Ziimadari As Label
        Private txtLbl_ReturnProperty As Label
        Private ChesisNumTextBox As Label
        Private VinNumTextBox As Label
        Private txt_Zimmadar_Class As Label
        Private lbl_Vat_No_Value As Label
        Private TxtnmbrProposalID As Label
        Private txtLbl_Ptr_No_ As Label
        Private txt_Ptr_No_ As RichTextBox
        Private SphericalNumTextBox As Label
    End Class
End Namespace
