Namespace veldevel
    Partial Class FrmPro
        Inherits System.Windows.Forms.Form

        Private components As System.ComponentModel.IContainer
        Private DgCl As Button
        Private DgUp As Button
        Private dgEx As Button
        Private lblPolTitle As Label
        Private dgSave As Button
        Private lblPOL As Label
        Private ContextMenuStrip1 As ContextMenuStrip
        Private panelPrint As Panel
        Private lblPrple As Label
        Private lblDate As Label
        Private labelTime As Label
        Private lblDateTAkeen As Label
        Private lblTalim As Label
        Private comb_POSTSTATION As ComboBox
        Private pagstext As RichTextBox
        Private ListValueOFMAL As TextBox
        Private lblOFMal As Label
        Private textBoxOFMal As TextBox
        Private lblDacoity As Label
        Private labelDacoityValue As Label
        Private DacoityValue As TextBox
        Private listPSNumber As TextBox
        Private CasteType As Label
        Private myCommand1 As System.Data.SQLite.SQLiteCommand
        Private lblSum As Label
        Private infoContentSum As RichTextBox
        Private lblGSt As Label
        Private lblPUNC As Label
        Private lblGOOD As Label
        Private lblFAIR As Label
        Private lblGod As Label
        Private lblBad As Label
        Private ListValueOFFREP As TextBox
        Private lblOFFREPE As Label
        Private textBoxVTAU As TextBox
        Private lblITM As Label
        Private lblGSo As Label
        Private ListValue As TextBox
        Private ListNature As TextBox
        Private nature As Label
        Private DgOldMr As ComboBox
        Private dgOldM As Button
        Private PrintDocument1 As System.Drawing.Printing.PrintDocument
        Private PrintPreviewDialog1 As PrintPreviewDialog
        Private lblProp As Label
        Private lblOFnce As Label

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing AndAlso (components IsNot Nothing) Then
                components.Dispose()
            End If
            MyBase.Dispose(disposing)
        End Sub

        Private Sub InitializeComponent()
            components = New System.ComponentModel.Container()
            Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPro))
            DgCl = New Button()
            DgUp = New Button()
            dgEx = New Button()
            lblPolTitle = New Label()
            dgSave = New Button()
            lblPOL = New Label()
            ContextMenuStrip1 = New ContextMenuStrip(components)
            panelPrint = New Panel()
            lblProp = New Label()
            lblOFnce = New Label()
            lblSum = New Label()
            infoContentSum = New RichTextBox()
            lblGSt = New Label()
            lblPUNC = New Label()
            lblGOOD = New Label()
            lblFAIR = New Label()
            lblGod = New Label()
            lblBad = New Label()
            ListValueOFFREP = New TextBox()
            lblOFFREPE = New Label()
            textBoxVTAU = New TextBox()
            lblITM = New Label()
            lblGSo = New Label()
            ListValue = New TextBox()
            ListNature = New TextBox()
            nature = New Label()
            pagstext = New RichTextBox()
            lblPrple = New Label()
            lblDate = New Label()
            labelTime = New Label()
            lblDateTAkeen = New Label()
            lblTalim = New Label()
            comb_POSTSTATION = New ComboBox()
            ListValueOFMAL = New TextBox()
            lblOFMal = New Label()
            textBoxOFMal = New TextBox()
            lblDacoity = New Label()
            labelDacoityValue = New Label()
            DacoityValue = New TextBox()
            listPSNumber = New TextBox()
            CasteType = New Label()
            myCommand1 = New System.Data.SQLite.SQLiteCommand()
            DgOldMr = New ComboBox()
            dgOldM = New Button()
            PrintDocument1 = New System.Drawing.Printing.PrintDocument()
            PrintPreviewDialog1 = New PrintPreviewDialog()
            panelPrint.SuspendLayout()
            SuspendLayout()
            ' 
            ' DgCl
            ' 
            DgCl.Anchor = AnchorStyles.Top
            DgCl.BackColor = Color.Gray
            DgCl.FlatAppearance.BorderColor = Color.White
            DgCl.FlatAppearance.BorderSize = 0
            DgCl.FlatAppearance.MouseOverBackColor = Color.CornflowerBlue
            DgCl.FlatStyle = FlatStyle.Flat
            DgCl.Font = New Font("Microsoft Sans Serif", 12.0F, FontStyle.Bold, GraphicsUnit.Point)
            DgCl.Location = New Point(641, 184)
            DgCl.Name = "DgCl"
            DgCl.Size = New Size(50, 50)
            DgCl.TabIndex = 2
            DgCl.TextAlign = ContentAlignment.MiddleRight
            DgCl.UseVisualStyleBackColor = False
            ' 
            ' DgUp
            ' 
            DgUp.Anchor = AnchorStyles.Top
            DgUp.BackColor = Color.Gray
            DgUp.FlatAppearance.BorderColor = Color.White
            DgUp.FlatAppearance.BorderSize = 0
            DgUp.FlatAppearance.MouseOverBackColor = Color.CornflowerBlue
            DgUp.FlatStyle = FlatStyle.Flat
            DgUp.Font = New Font("Microsoft Sans Serif", 12.0F, FontStyle.Bold, GraphicsUnit.Point)
            DgUp.Location = New Point(641, 184)
            DgUp.Name = "DgUp"
            DgUp.Size = New Size(50, 50)
            DgUp.TabIndex = 67
            DgUp.TextAlign = ContentAlignment.MiddleRight
            DgUp.UseVisualStyleBackColor = False
            ' 
            ' dgEx
            ' 
            dgEx.Anchor = AnchorStyles.Top
            dgEx.BackColor = Color.Gray
            dgEx.FlatAppearance.BorderColor = Color.White
            dgEx.FlatAppearance.BorderSize = 0
            dgEx.FlatAppearance.MouseOverBackColor = Color.CornflowerBlue
            dgEx.FlatStyle = FlatStyle.Flat
            dgEx.Font = New Font("Microsoft Sans Serif", 12.0F, FontStyle.Bold, GraphicsUnit.Point)
            dgEx.Location = New Point(641, 320)
            dgEx.Name = "dgEx"
            dgEx.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            dgEx.Size = New Size(50, 50)
            dgEx.TabIndex = 3
            dgEx.TextAlign = ContentAlignment.MiddleLeft
            dgEx.UseVisualStyleBackColor = False
            ' 
            ' lblPolTitle
            ' 
            lblPolTitle.AutoSize = True
            lblPolTitle.BackColor = Color.LightGray
            lblPolTitle.Font = New Font("Microsoft Sans Serif", 15.0F, FontStyle.Bold Or FontStyle.Underline, GraphicsUnit.Point)
            lblPolTitle.Location = New Point(240, 48)
            lblPolTitle.Name = "lblPolTitle"
            lblPolTitle.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            lblPolTitle.Size = New Size(131, 34)
            lblPolTitle.TabIndex = 43
            lblPolTitle.Text = "QUINTO"
            ' 
            ' dgSave
            ' 
            dgSave.Anchor = AnchorStyles.Top
            dgSave.BackColor = Color.Gray
            dgSave.FlatAppearance.BorderColor = Color.White
            dgSave.FlatAppearance.BorderSize = 0
            dgSave.FlatAppearance.MouseOverBackColor = Color.CornflowerBlue
            dgSave.FlatStyle = FlatStyle.Flat
            dgSave.Font = New Font("Microsoft Sans Serif", 12.0F, FontStyle.Bold, GraphicsUnit.Point)
            dgSave.Location = New Point(641, 249)
            dgSave.Name = "dgSave"
            dgSave.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            dgSave.Size = New Size(50, 50)
            dgSave.TabIndex = 68
            dgSave.TextAlign = ContentAlignment.MiddleLeft
            dgSave.UseVisualStyleBackColor = False
            ' 
            ' lblPOL
            ' 
            lblPOL.AutoSize = True
            lblPOL.BackColor = Color.LightGray
            lblPOL.Font = New Font("Microsoft Sans Serif", 11.25F, FontStyle.Underline, GraphicsUnit.Point)
            lblPOL.Location = New Point(464, 8)
            lblPOL.Name = "lblPOL"
            lblPOL.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            lblPOL.Size = New Size(64, 26)
            lblPOL.TabIndex = 171
            lblPOL.Text = "Police"
            ' 
            ' ContextMenuStrip1
            ' 
            ContextMenuStrip1.Name = "ContextMenuStrip1"
            ContextMenuStrip1.Size = New Size(61, 4)
            ' 
            ' panelPrint
            ' 
            panelPrint.AllowDrop = True
            panelPrint.Anchor = AnchorStyles.Top
            panelPrint.BackColor = Color.LightGray
            panelPrint.BackgroundImageLayout = ImageLayout.None
            panelPrint.Controls.Add(lblProp)
            panelPrint.Controls.Add(lblOFnce)
            panelPrint.Controls.Add(lblSum)
            panelPrint.Controls.Add(infoContentSum)
            panelPrint.Controls.Add(lblGSt)
            panelPrint.Controls.Add(lblPUNC)
            panelPrint.Controls.Add(lblGOOD)
            panelPrint.Controls.Add(lblFAIR)
            panelPrint.Controls.Add(lblGod)
            panelPrint.Controls.Add(lblBad)
            panelPrint.Controls.Add(ListValueOFFREP)
            panelPrint.Controls.Add(lblOFFREPE)
            panelPrint.Controls.Add(textBoxVTAU)
            panelPrint.Controls.Add(lblITM)
            panelPrint.Controls.Add(lblGSo)
            panelPrint.Controls.Add(ListValue)
            panelPrint.Controls.Add(ListNature)
            panelPrint.Controls.Add(nature)
            panelPrint.Controls.Add(pagstext)
            panelPrint.Controls.Add(lblPolTitle)
            panelPrint.Controls.Add(lblPrple)
            panelPrint.Controls.Add(lblPOL)
            panelPrint.Controls.Add(lblDate)
            panelPrint.Controls.Add(labelTime)
            panelPrint.Controls.Add(lblDateTAkeen)
            panelPrint.Controls.Add(lblTalim)
            panelPrint.Controls.Add(comb_POSTSTATION)
            panelPrint.Controls.Add(ListValueOFMAL)
            panelPrint.Controls.Add(lblOFMal)
            panelPrint.Controls.Add(textBoxOFMal)
            panelPrint.Controls.Add(lblDacoity)
            panelPrint.Controls.Add(labelDacoityValue)
            panelPrint.Controls.Add(DacoityValue)
            panelPrint.Controls.Add(listPSNumber)
            panelPrint.Controls.Add(CasteType)
            panelPrint.Font = New Font("Georgia", 9.0F, FontStyle.Italic, GraphicsUnit.Point)
            panelPrint.Location = New Point(29, 7)
            panelPrint.Name = "panelPrint"
            panelPrint.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            panelPrint.Size = New Size(604, 903)
            panelPrint.TabIndex = 65
            ' 
            ' lblProp
            ' 
            lblProp.AutoSize = True
            lblProp.BackColor = Color.LightGray
            lblProp.Font = New Font("Microsoft Sans Serif", 15.0F, FontStyle.Bold Or FontStyle.Underline, GraphicsUnit.Point)
            lblProp.Location = New Point(240, 528)
            lblProp.Name = "lblProp"
            lblProp.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            lblProp.Size = New Size(152, 34)
            lblProp.TabIndex = 206
            lblProp.Text = "Property"
            ' 
            ' lblOFnce
            ' 
            lblOFnce.AutoSize = True
            lblOFnce.BackColor = Color.LightGray
            lblOFnce.Font = New Font("Microsoft Sans Serif", 15.0F, FontStyle.Bold Or FontStyle.Underline, GraphicsUnit.Point)
            lblOFnce.Location = New Point(248, 488)
            lblOFnce.Name = "lblOFnce"
            lblOFnce.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            lblOFnce.Size = New Size(131, 34)
            lblOFnce.TabIndex = 205
            lblOFnce.Text = "QUINTO"
            ' 
            ' lblSum
            ' 
            lblSum.AutoSize = True
            lblSum.BackColor = Color.LightGray
            lblSum.Font = New Font("Microsoft Sans Serif", 15.0F, FontStyle.Bold Or FontStyle.Underline, GraphicsUnit.Point)
            lblSum.Location = New Point(232, 88)
            lblSum.Name = "lblSum"
            lblSum.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            lblSum.Size = New Size(152, 34)
            lblSum.TabIndex = 204
            lblSum.Text = "Property"
            ' 
            ' infoContentSum
            ' 
            infoContentSum.BackColor = Color.LightGray
            infoContentSum.BorderStyle = BorderStyle.None
            infoContentSum.Font = New Font("Microsoft Sans Serif", 12.75F, FontStyle.Regular, GraphicsUnit.Point)
            infoContentSum.Location = New Point(16, 616)
            infoContentSum.Name = "infoContentSum"
            infoContentSum.ScrollBars = RichTextBoxScrollBars.None
            infoContentSum.Size = New Size(568, 173)
            infoContentSum.TabIndex = 196
            infoContentSum.Tag = "Enter_Info_here"
            infoContentSum.Text = "Enter_Info_here"
            ' 
            ' lblGSt
            ' 
            lblGSt.AutoSize = True
            lblGSt.BackColor = Color.LightGray
            lblGSt.Font = New Font("Microsoft Sans Serif", 11.25F, FontStyle.Underline, GraphicsUnit.Point)
            lblGSt.Location = New Point(24, 456)
            lblGSt.Name = "lblGSt"
            lblGSt.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            lblGSt.Size = New Size(426, 26)
            lblGSt.TabIndex = 203
            lblGSt.Text = "GENERAL CONDITION OF ABOVE PROPERTY"
            ' 
            ' lblPUNC
            ' 
            lblPUNC.AutoSize = True
            lblPUNC.BackColor = Color.LightGray
            lblPUNC.Font = New Font("Microsoft Sans Serif", 11.25F, FontStyle.Underline, GraphicsUnit.Point)
            lblPUNC.Location = New Point(456, 456)
            lblPUNC.Name = "lblPUNC"
            lblPUNC.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            lblPUNC.Size = New Size(64, 26)
            lblPUNC.TabIndex = 202
            lblPUNC.Text = "Police"
            ' 
            ' lblGOOD
            ' 
            lblGOOD.AutoSize = True
            lblGOOD.Font = New Font("Microsoft Sans Serif", 12.75F, FontStyle.Regular, GraphicsUnit.Point)
            lblGOOD.Location = New Point(41, 840)
            lblGOOD.Name = "lblGOOD"
            lblGOOD.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            lblGOOD.Size = New Size(84, 28)
            lblGOOD.TabIndex = 201
            lblGOOD.Text = "GOOD"
            ' 
            ' lblFAIR
            ' 
            lblFAIR.AutoSize = True
            lblFAIR.Font = New Font("Microsoft Sans Serif", 12.75F, FontStyle.Regular, GraphicsUnit.Point)
            lblFAIR.Location = New Point(146, 840)
            lblFAIR.Name = "lblFAIR"
            lblFAIR.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            lblFAIR.Size = New Size(52, 28)
            lblFAIR.TabIndex = 200
            lblFAIR.Text = "FAIR"
            ' 
            ' lblGod
            ' 
            lblGod.AutoSize = True
            lblGod.Font = New Font("Microsoft Sans Serif", 12.75F, FontStyle.Regular, GraphicsUnit.Point)
            lblGod.Location = New Point(424, 840)
            lblGod.Name = "lblGod"
            lblGod.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            lblGod.Size = New Size(84, 28)
            lblGod.TabIndex = 199
            lblGod.Text = "GOOD"
            ' 
            ' lblBad
            ' 
            lblBad.AutoSize = True
            lblBad.Font = New Font("Microsoft Sans Serif", 12.75F, FontStyle.Regular, GraphicsUnit.Point)
            lblBad.Location = New Point(529, 840)
            lblBad.Name = "lblBad"
            lblBad.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            lblBad.Size = New Size(45, 28)
            lblBad.TabIndex = 198
            lblBad.Text = "Bad"
            ' 
            ' ListValueOFFREP
            ' 
            ListValueOFFREP.BackColor = Color.LightGray
            ListValueOFFREP.BorderStyle = BorderStyle.None
            ListValueOFFREP.Font = New Font("Microsoft Sans Serif", 12.75F, FontStyle.Regular, GraphicsUnit.Point)
            ListValueOFFREP.Location = New Point(343, 568)
            ListValueOFFREP.Name = "ListValueOFFREP"
            ListValueOFFREP.ReadOnly = True
            ListValueOFFREP.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            ListValueOFFREP.Size = New Size(78, 29)
            ListValueOFFREP.TabIndex = 192
            ListValueOFFREP.TextAlign = HorizontalAlignment.Center
            ' 
            ' lblOFFREPE
            ' 
            lblOFFREPE.AutoSize = True
            lblOFFREPE.BackColor = Color.LightGray
            lblOFFREPE.Font = New Font("Microsoft Sans Serif", 12.75F, FontStyle.Regular, GraphicsUnit.Point)
            lblOFFREPE.Location = New Point(419, 568)
            lblOFFREPE.Margin = New Padding(2, 0, 2, 0)
            lblOFFREPE.Name = "lblOFFREPE"
            lblOFFREPE.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            lblOFFREPE.Size = New Size(45, 28)
            lblOFFREPE.TabIndex = 190
            lblOFFREPE.Text = "Bad"
            lblOFFREPE.TextAlign = ContentAlignment.MiddleCenter
            ' 
            ' textBoxVTAU
            ' 
            textBoxVTAU.Anchor = AnchorStyles.Top
            textBoxVTAU.BackColor = Color.LightGray
            textBoxVTAU.BorderStyle = BorderStyle.None
            textBoxVTAU.Font = New Font("Microsoft Sans Serif", 12.75F, FontStyle.Regular, GraphicsUnit.Point)
            textBoxVTAU.Location = New Point(147, 570)
            textBoxVTAU.Multiline = True
            textBoxVTAU.Name = "textBoxVTAU"
            textBoxVTAU.Size = New Size(160, 23)
            textBoxVTAU.TabIndex = 193
            ' 
            ' lblITM
            ' 
            lblITM.AutoSize = True
            lblITM.BackColor = Color.LightGray
            lblITM.Font = New Font("Microsoft Sans Serif", 12.75F, FontStyle.Regular, GraphicsUnit.Point)
            lblITM.Location = New Point(307, 568)
            lblITM.Name = "lblITM"
            lblITM.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            lblITM.Size = New Size(33, 28)
            lblITM.TabIndex = 191
            lblITM.Text = "ITM"
            lblITM.TextAlign = ContentAlignment.MiddleLeft
            ' 
            ' lblGSo
            ' 
            lblGSo.AutoSize = True
            lblGSo.BackColor = Color.LightGray
            lblGSo.Font = New Font("Microsoft Sans Serif", 12.75F, FontStyle.Regular, GraphicsUnit.Point)
            lblGSo.Location = New Point(528, 568)
            lblGSo.Name = "lblGSo"
            lblGSo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            lblGSo.Size = New Size(58, 28)
            lblGSo.TabIndex = 187
            lblGSo.Text = "Value "
            lblGSo.TextAlign = ContentAlignment.MiddleCenter
            ' 
            ' ListValue
            ' 
            ListValue.BackColor = Color.LightGray
            ListValue.BorderStyle = BorderStyle.None
            ListValue.Font = New Font("Microsoft Sans Serif", 12.75F, FontStyle.Regular, GraphicsUnit.Point)
            ListValue.Location = New Point(460, 568)
            ListValue.Name = "ListValue"
            ListValue.ReadOnly = True
            ListValue.Size = New Size(73, 29)
            ListValue.TabIndex = 188
            ListValue.TextAlign = HorizontalAlignment.Center
            ' 
            ' ListNature
            ' 
            ListNature.BackColor = Color.LightGray
            ListNature.BorderStyle = BorderStyle.None
            ListNature.Font = New Font("Microsoft Sans Serif", 12.75F, FontStyle.Regular, GraphicsUnit.Point)
            ListNature.Location = New Point(13, 568)
            ListNature.Name = "ListNature"
            ListNature.ReadOnly = True
            ListNature.Size = New Size(98, 29)
            ListNature.TabIndex = 189
            ' 
            ' nature
            ' 
            nature.AutoSize = True
            nature.BackColor = Color.LightGray
            nature.Font = New Font("Microsoft Sans Serif", 12.75F, FontStyle.Regular, GraphicsUnit.Point)
            nature.Location = New Point(115, 568)
            nature.Name = "nature"
            nature.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            nature.Size = New Size(34, 28)
            nature.TabIndex = 186
            nature.Text = "Type"
            ' 
            ' pagstext
            ' 
            pagstext.BackColor = Color.LightGray
            pagstext.BorderStyle = BorderStyle.None
            pagstext.Font = New Font("Microsoft Sans Serif", 12.75F, FontStyle.Regular, GraphicsUnit.Point)
            pagstext.Location = New Point(20, 192)
            pagstext.Name = "pagstext"
            pagstext.ScrollBars = RichTextBoxScrollBars.None
            pagstext.Size = New Size(564, 174)
            pagstext.TabIndex = 73
            pagstext.Tag = "Enter_Info_here"
            pagstext.Text = "Enter_Info_here"
            ' 
            ' lblPrple
            ' 
            lblPrple.AutoSize = True
            lblPrple.BackColor = Color.LightGray
            lblPrple.Font = New Font("Microsoft Sans Serif", 11.25F, FontStyle.Underline, GraphicsUnit.Point)
            lblPrple.Location = New Point(24, 8)
            lblPrple.Name = "lblPrple"
            lblPrple.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            lblPrple.Size = New Size(435, 26)
            lblPrple.TabIndex = 172
            lblPrple.Text = "PERTICULARS OF ARTICLES AND PROPERTIES RECOVERED"
            ' 
            ' lblDate
            ' 
            lblDate.AutoSize = True
            lblDate.BackColor = Color.LightGray
            lblDate.Font = New Font("Microsoft Sans Serif", 12.75F, FontStyle.Regular, GraphicsUnit.Point)
            lblDate.Location = New Point(42, 383)
            lblDate.Name = "lblDate"
            lblDate.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            lblDate.Size = New Size(117, 28)
            lblDate.TabIndex = 141
            lblDate.Text = "Date Created"
            ' 
            ' labelTime
            ' 
            labelTime.AutoSize = True
            labelTime.BackColor = Color.LightGray
            labelTime.Font = New Font("Microsoft Sans Serif", 12.75F, FontStyle.Regular, GraphicsUnit.Point)
            labelTime.Location = New Point(147, 383)
            labelTime.Name = "labelTime"
            labelTime.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            labelTime.Size = New Size(52, 28)
            labelTime.TabIndex = 140
            labelTime.Text = "FAIR"
            ' 
            ' lblDateTAkeen
            ' 
            lblDateTAkeen.AutoSize = True
            lblDateTAkeen.BackColor = Color.LightGray
            lblDateTAkeen.Font = New Font("Microsoft Sans Serif", 12.75F, FontStyle.Regular, GraphicsUnit.Point)
            lblDateTAkeen.Location = New Point(424, 383)
            lblDateTAkeen.Name = "lblDateTAkeen"
            lblDateTAkeen.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            lblDateTAkeen.Size = New Size(117, 28)
            lblDateTAkeen.TabIndex = 139
            lblDateTAkeen.Text = "Date Created"
            ' 
            ' lblTalim
            ' 
            lblTalim.AutoSize = True
            lblTalim.BackColor = Color.LightGray
            lblTalim.Font = New Font("Microsoft Sans Serif", 12.75F, FontStyle.Regular, GraphicsUnit.Point)
            lblTalim.Location = New Point(529, 383)
            lblTalim.Name = "lblTalim"
            lblTalim.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            lblTalim.Size = New Size(45, 28)
            lblTalim.TabIndex = 138
            lblTalim.Text = "Bad"
            ' 
            ' comb_POSTSTATION
            ' 
            comb_POSTSTATION.BackColor = Color.LightGray
            comb_POSTSTATION.Font = New Font("Microsoft Sans Serif", 14.25F, FontStyle.Regular, GraphicsUnit.Point)
            comb_POSTSTATION.FormattingEnabled = True
            comb_POSTSTATION.Location = New Point(416, 56)
            comb_POSTSTATION.Name = "comb_POSTSTATION"
            comb_POSTSTATION.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            comb_POSTSTATION.Size = New Size(112, 40)
            comb_POSTSTATION.TabIndex = 1
            ' 
            ' ListValueOFMAL
            ' 
            ListValueOFMAL.BackColor = Color.LightGray
            ListValueOFMAL.BorderStyle = BorderStyle.None
            ListValueOFMAL.Font = New Font("Microsoft Sans Serif", 12.75F, FontStyle.Regular, GraphicsUnit.Point)
            ListValueOFMAL.Location = New Point(352, 144)
            ListValueOFMAL.Name = "ListValueOFMAL"
            ListValueOFMAL.ReadOnly = True
            ListValueOFMAL.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            ListValueOFMAL.Size = New Size(70, 29)
            ListValueOFMAL.TabIndex = 30
            ListValueOFMAL.TextAlign = HorizontalAlignment.Center
            ' 
            ' lblOFMal
            ' 
            lblOFMal.AutoSize = True
            lblOFMal.BackColor = Color.LightGray
            lblOFMal.Font = New Font("Microsoft Sans Serif", 12.75F, FontStyle.Regular, GraphicsUnit.Point)
            lblOFMal.Location = New Point(420, 144)
            lblOFMal.Margin = New Padding(2, 0, 2, 0)
            lblOFMal.Name = "lblOFMal"
            lblOFMal.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            lblOFMal.Size = New Size(45, 28)
            lblOFMal.TabIndex = 10
            lblOFMal.Text = "Bad"
            lblOFMal.TextAlign = ContentAlignment.MiddleCenter
            ' 
            ' textBoxOFMal
            ' 
            textBoxOFMal.Anchor = AnchorStyles.Top
            textBoxOFMal.BackColor = Color.LightGray
            textBoxOFMal.BorderStyle = BorderStyle.None
            textBoxOFMal.Font = New Font("Microsoft Sans Serif", 12.75F, FontStyle.Regular, GraphicsUnit.Point)
            textBoxOFMal.Location = New Point(139, 147)
            textBoxOFMal.Multiline = True
            textBoxOFMal.Name = "textBoxOFMal"
            textBoxOFMal.Size = New Size(172, 23)
            textBoxOFMal.TabIndex = 31
            ' 
            ' lblDacoity
            ' 
            lblDacoity.AutoSize = True
            lblDacoity.BackColor = Color.LightGray
            lblDacoity.Font = New Font("Microsoft Sans Serif", 12.75F, FontStyle.Regular, GraphicsUnit.Point)
            lblDacoity.Location = New Point(312, 144)
            lblDacoity.Name = "lblDacoity"
            lblDacoity.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            lblDacoity.Size = New Size(33, 28)
            lblDacoity.TabIndex = 20
            lblDacoity.Text = "ITM"
            lblDacoity.TextAlign = ContentAlignment.MiddleLeft
            ' 
            ' labelDacoityValue
            ' 
            labelDacoityValue.AutoSize = True
            labelDacoityValue.BackColor = Color.LightGray
            labelDacoityValue.Font = New Font("Microsoft Sans Serif", 12.75F, FontStyle.Regular, GraphicsUnit.Point)
            labelDacoityValue.Location = New Point(536, 144)
            labelDacoityValue.Name = "labelDacoityValue"
            labelDacoityValue.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            labelDacoityValue.Size = New Size(58, 28)
            labelDacoityValue.TabIndex = 2
            labelDacoityValue.Text = "Value "
            labelDacoityValue.TextAlign = ContentAlignment.MiddleCenter
            ' 
            ' DacoityValue
            ' 
            DacoityValue.BackColor = Color.LightGray
            DacoityValue.BorderStyle = BorderStyle.None
            DacoityValue.Font = New Font("Microsoft Sans Serif", 12.75F, FontStyle.Regular, GraphicsUnit.Point)
            DacoityValue.Location = New Point(459, 144)
            DacoityValue.Name = "DacoityValue"
            DacoityValue.ReadOnly = True
            DacoityValue.Size = New Size(74, 29)
            DacoityValue.TabIndex = 4
            DacoityValue.TextAlign = HorizontalAlignment.Center
            ' 
            ' listPSNumber
            ' 
            listPSNumber.BackColor = Color.LightGray
            listPSNumber.BorderStyle = BorderStyle.None
            listPSNumber.Font = New Font("Microsoft Sans Serif", 12.75F, FontStyle.Regular, GraphicsUnit.Point)
            listPSNumber.Location = New Point(16, 145)
            listPSNumber.Name = "listPSNumber"
            listPSNumber.ReadOnly = True
            listPSNumber.Size = New Size(88, 29)
            listPSNumber.TabIndex = 5
            ' 
            ' CasteType
            ' 
            CasteType.AutoSize = True
            CasteType.BackColor = Color.LightGray
            CasteType.Font = New Font("Microsoft Sans Serif", 12.75F, FontStyle.Regular, GraphicsUnit.Point)
            CasteType.Location = New Point(104, 145)
            CasteType.Name = "CasteType"
            CasteType.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            CasteType.Size = New Size(34, 28)
            CasteType.TabIndex = 0
            CasteType.Text = "Type"
            ' 
            ' myCommand1
            ' 
            myCommand1.CommandText = Nothing
            ' 
            ' DgOldMr
            ' 
            DgOldMr.Anchor = AnchorStyles.Top
            DgOldMr.BackColor = Color.Gray
            DgOldMr.Font = New Font("Arial Unicode MS", 11.25F, FontStyle.Regular, GraphicsUnit.Point)
            DgOldMr.FormattingEnabled = True
            DgOldMr.Location = New Point(641, 48)
            DgOldMr.Name = "DgOldMr"
            DgOldMr.Size = New Size(62, 28)
            DgOldMr.TabIndex = 85
            ' 
            ' dgOldM
            ' 
            dgOldM.Anchor = AnchorStyles.Top
            dgOldM.BackColor = Color.Gray
            dgOldM.FlatAppearance.BorderColor = Color.Silver
            dgOldM.FlatStyle = FlatStyle.Flat
            dgOldM.Font = New Font("Microsoft Sans Serif", 12.0F, FontStyle.Bold, GraphicsUnit.Point)
            dgOldM.Image = CType(resources.GetObject("dgOldM.Image"), Image)
            dgOldM.ImageAlign = ContentAlignment.MiddleRight
            dgOldM.Location = New Point(685, 80)
            dgOldM.Name = "dgOldM"
            dgOldM.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            dgOldM.Size = New Size(40, 37)
            dgOldM.TabIndex = 84
            dgOldM.TextAlign = ContentAlignment.MiddleLeft
            dgOldM.UseVisualStyleBackColor = False
            dgOldM.Visible = False
            ' 
            ' PrintPreviewDialog1
            ' 
            PrintPreviewDialog1.AutoScrollMargin = New Size(0, 0)
            PrintPreviewDialog1.AutoScrollMinSize = New Size(0, 0)
            PrintPreviewDialog1.ClientSize = New Size(400, 300)
            PrintPreviewDialog1.Enabled = True
            PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), Icon)
            PrintPreviewDialog1.Name = "PrintPreviewDialog1"
            PrintPreviewDialog1.Visible = False
            ' 
            ' FrmPro
            ' 
            AutoScaleDimensions = New SizeF(96.0F, 96.0F)
            AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
            AutoScroll = True
            BackColor = Color.Gray
            ClientSize = New Size(760, 693)
            Controls.Add(DgOldMr)
            Controls.Add(dgOldM)
            Controls.Add(DgCl)
            Controls.Add(DgUp)
            Controls.Add(dgEx)
            Controls.Add(dgSave)
            Controls.Add(panelPrint)
            Name = "FrmPro"
            RightToLeft = System.Windows.Forms.RightToLeft.Yes
            StartPosition = FormStartPosition.CenterScreen
            WindowState = FormWindowState.Maximized
            panelPrint.ResumeLayout(False)
            panelPrint.PerformLayout()
            ResumeLayout(False)
        End Sub
    End Class
End Namespace
