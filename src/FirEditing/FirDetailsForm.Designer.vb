Imports App.Strings

Namespace FirEditing
Partial Class FirDetailsForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Required designer variable.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Clean up any resources being used.
    ''' </summary>
    ''' <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
    Protected Overrides Sub Dispose(disposing As Boolean)
        If disposing AndAlso (components IsNot Nothing) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

#Region "Windows Form Designer generated code"

    ''' <summary>
    ''' Required method for Designer support - do not modify
    ''' the contents of this method with the code editor.
    ''' </summary>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FirDetailsForm))
        Me.btnNext = New System.Windows.Forms.Button()
        Me.btnback = New System.Windows.Forms.Button()
        Me.btnedit = New System.Windows.Forms.Button()
        Me.btncancel = New System.Windows.Forms.Button()
        Me.Save = New System.Windows.Forms.Button()
        Me.btnsave = New System.Windows.Forms.Button()
        Me.btnbackpanel = New System.Windows.Forms.Button()
        Me.btndelete = New System.Windows.Forms.Button()
        Me.btnaddinfo = New System.Windows.Forms.Button()
        Me.cboPaperSize = New System.Windows.Forms.ComboBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.TxtAccusedName = New System.Windows.Forms.TextBox()
        Me.TxtOffenceArea = New System.Windows.Forms.TextBox()
        Me.rtbIOName = New System.Windows.Forms.RichTextBox()
        Me.lblAccusedName = New System.Windows.Forms.Label()
        Me.lblAge = New System.Windows.Forms.Label()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.etTxtPhone = New System.Windows.Forms.RichTextBox()
        Me.etTxtFather = New System.Windows.Forms.RichTextBox()
        Me.etTxtNationality = New System.Windows.Forms.RichTextBox()
        Me.etTxtDOB = New System.Windows.Forms.RichTextBox()
        Me.lblphone = New System.Windows.Forms.Label()
        Me.lblNAtionality = New System.Windows.Forms.Label()
        Me.lblFather = New System.Windows.Forms.Label()
        Me.lblDOB = New System.Windows.Forms.Label()
        Me.rtbIOMobile = New System.Windows.Forms.RichTextBox()
        Me.lblIOMobileno = New System.Windows.Forms.Label()
        Me.txtExtraInfo = New System.Windows.Forms.TextBox()
        Me.lblExtraInfo = New System.Windows.Forms.Label()
        Me.lblIOName = New System.Windows.Forms.Label()
        Me.lblDetails = New System.Windows.Forms.Label()
        Me.lblResidence = New System.Windows.Forms.Label()
        Me.lblFooter = New System.Windows.Forms.Label()
        Me.lblRemarks = New System.Windows.Forms.Label()
        Me.tblNotes = New System.Windows.Forms.TableLayoutPanel()
        Me.lblNote2 = New System.Windows.Forms.Label()
        Me.lblNote1 = New System.Windows.Forms.Label()
        Me.lblSignature1 = New System.Windows.Forms.Label()
        Me.lblSignature2 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.etTxtFinalReport = New System.Windows.Forms.RichTextBox()
        Me.ettxtspecificallocalname = New System.Windows.Forms.RichTextBox()
        Me.etTxtProceedings = New System.Windows.Forms.RichTextBox()
        Me.etTxtNarrative = New System.Windows.Forms.RichTextBox()
        Me.etTxtInitialReport = New System.Windows.Forms.RichTextBox()
        Me.lblspecificallocal = New System.Windows.Forms.Label()
        Me.lblProceedingsDone = New System.Windows.Forms.Label()
        Me.lblNarrative = New System.Windows.Forms.Label()
        Me.lblInitialReport = New System.Windows.Forms.Label()
        Me.lblFinalReport = New System.Windows.Forms.Label()
        Me.cboFirNo = New System.Windows.Forms.ComboBox()
        Me.txtFIRDate = New System.Windows.Forms.TextBox()
        Me.lblDOIofFIR = New System.Windows.Forms.Label()
        Me.txtOffence = New System.Windows.Forms.TextBox()
        Me.lblOffence = New System.Windows.Forms.Label()
        Me.lblFIRNo = New System.Windows.Forms.Label()
        Me.txtFIRNo = New System.Windows.Forms.TextBox()
        Me.lblipolicestation = New System.Windows.Forms.Label()
        Me.txtDistrict = New System.Windows.Forms.TextBox()
        Me.txtPoliceStation = New System.Windows.Forms.TextBox()
        Me.lblPoliceStation = New System.Windows.Forms.Label()
        Me.lblDistrict = New System.Windows.Forms.Label()
        Me.btnexit = New System.Windows.Forms.Button()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.btnprint = New System.Windows.Forms.Button()
        Me.Panel2.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.tblNotes.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnNext
        '
        Me.btnNext.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnNext.BackColor = System.Drawing.Color.Gray
        Me.btnNext.FlatAppearance.BorderSize = 0
        Me.btnNext.FlatAppearance.MouseOverBackColor = System.Drawing.Color.CornflowerBlue
        Me.btnNext.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNext.Font = New System.Drawing.Font(StringTable.GetString0(), 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.btnNext.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnNext.Location = New System.Drawing.Point(823, 602)
        Me.btnNext.Name = StringTable.GetCachedText505()
        Me.btnNext.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btnNext.Size = New System.Drawing.Size(96, 35)
        Me.btnNext.TabIndex = 172
        Me.btnNext.Text = StringTable.GetString1463()
        Me.btnNext.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnNext.UseVisualStyleBackColor = False
        Me.btnNext.Visible = False
        '
        'btnback
        '
        Me.btnback.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnback.BackColor = System.Drawing.Color.White
        Me.btnback.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnback.FlatAppearance.MouseOverBackColor = System.Drawing.Color.CornflowerBlue
        Me.btnback.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnback.Font = New System.Drawing.Font(StringTable.GetString0(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.btnback.Location = New System.Drawing.Point(820, 72)
        Me.btnback.Name = StringTable.CachedString1200()
        Me.btnback.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btnback.Size = New System.Drawing.Size(104, 50)
        Me.btnback.TabIndex = 171
        Me.btnback.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnback.UseVisualStyleBackColor = False
        Me.btnback.Visible = False
        '
        'btnedit
        '
        Me.btnedit.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnedit.BackColor = System.Drawing.Color.Gray
        Me.btnedit.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnedit.FlatAppearance.MouseOverBackColor = System.Drawing.Color.CornflowerBlue
        Me.btnedit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnedit.Font = New System.Drawing.Font(StringTable.GetString0(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.btnedit.Location = New System.Drawing.Point(816, 150)
        Me.btnedit.Name = StringTable.GetString1464()
        Me.btnedit.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btnedit.Size = New System.Drawing.Size(104, 50)
        Me.btnedit.TabIndex = 170
        Me.btnedit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnedit.UseVisualStyleBackColor = False
        '
        'btncancel
        '
        Me.btncancel.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btncancel.BackColor = System.Drawing.Color.Gray
        Me.btncancel.FlatAppearance.BorderSize = 0
        Me.btncancel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.CornflowerBlue
        Me.btncancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btncancel.Font = New System.Drawing.Font(StringTable.GetString0(), 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.btncancel.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btncancel.Location = New System.Drawing.Point(824, 555)
        Me.btncancel.Name = StringTable.GetString1465()
        Me.btncancel.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btncancel.Size = New System.Drawing.Size(96, 35)
        Me.btncancel.TabIndex = 169
        Me.btncancel.Text = StringTable.GetCachedText649()
        Me.btncancel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btncancel.UseVisualStyleBackColor = False
        Me.btncancel.Visible = False
        '
        'Save
        '
        Me.Save.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Save.BackColor = System.Drawing.Color.Gray
        Me.Save.FlatAppearance.BorderSize = 0
        Me.Save.FlatAppearance.MouseOverBackColor = System.Drawing.Color.CornflowerBlue
        Me.Save.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Save.Font = New System.Drawing.Font(StringTable.GetString0(), 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.Save.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Save.Location = New System.Drawing.Point(824, 511)
        Me.Save.Name = StringTable.GetString1466()
        Me.Save.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Save.Size = New System.Drawing.Size(96, 35)
        Me.Save.TabIndex = 168
        Me.Save.Text = StringTable.GetString1467()
        Me.Save.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Save.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Save.UseVisualStyleBackColor = False
        Me.Save.Visible = False
        '
        'btnsave
        '
        Me.btnsave.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnsave.BackColor = System.Drawing.Color.Gray
        Me.btnsave.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnsave.FlatAppearance.MouseOverBackColor = System.Drawing.Color.CornflowerBlue
        Me.btnsave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnsave.Font = New System.Drawing.Font(StringTable.GetString0(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.btnsave.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnsave.Location = New System.Drawing.Point(816, 277)
        Me.btnsave.Name = StringTable.GetString1468()
        Me.btnsave.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btnsave.Size = New System.Drawing.Size(104, 50)
        Me.btnsave.TabIndex = 159
        Me.btnsave.Text = StringTable.GetString771()
        Me.btnsave.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnsave.UseVisualStyleBackColor = False
        '
        'btnbackpanel
        '
        Me.btnbackpanel.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnbackpanel.BackColor = System.Drawing.Color.Gray
        Me.btnbackpanel.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnbackpanel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.CornflowerBlue
        Me.btnbackpanel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnbackpanel.Font = New System.Drawing.Font(StringTable.GetString0(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.btnbackpanel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnbackpanel.Location = New System.Drawing.Point(816, 126)
        Me.btnbackpanel.Name = StringTable.GetString248()
        Me.btnbackpanel.Size = New System.Drawing.Size(104, 50)
        Me.btnbackpanel.TabIndex = 158
        Me.btnbackpanel.Text = StringTable.CachedString1189()
        Me.btnbackpanel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnbackpanel.UseVisualStyleBackColor = False
        '
        'btndelete
        '
        Me.btndelete.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btndelete.BackColor = System.Drawing.Color.Gray
        Me.btndelete.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btndelete.FlatAppearance.MouseOverBackColor = System.Drawing.Color.CornflowerBlue
        Me.btndelete.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btndelete.Font = New System.Drawing.Font(StringTable.GetString0(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.btndelete.Location = New System.Drawing.Point(816, 127)
        Me.btndelete.Name = StringTable.GetString249()
        Me.btndelete.Size = New System.Drawing.Size(104, 50)
        Me.btndelete.TabIndex = 160
        Me.btndelete.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btndelete.UseVisualStyleBackColor = False
        '
        'btnaddinfo
        '
        Me.btnaddinfo.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnaddinfo.BackColor = System.Drawing.Color.Gray
        Me.btnaddinfo.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnaddinfo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.CornflowerBlue
        Me.btnaddinfo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnaddinfo.Font = New System.Drawing.Font(StringTable.GetString0(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.btnaddinfo.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnaddinfo.Location = New System.Drawing.Point(816, 341)
        Me.btnaddinfo.Name = StringTable.GetString247()
        Me.btnaddinfo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btnaddinfo.Size = New System.Drawing.Size(104, 50)
        Me.btnaddinfo.TabIndex = 157
        Me.btnaddinfo.Text = StringTable.CachedString1187()
        Me.btnaddinfo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnaddinfo.UseVisualStyleBackColor = False
        '
        'cboPaperSize
        '
        Me.cboPaperSize.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.cboPaperSize.BackColor = System.Drawing.Color.Silver
        Me.cboPaperSize.Font = New System.Drawing.Font(StringTable.CachedString1194(), 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.cboPaperSize.FormattingEnabled = True
        Me.cboPaperSize.Location = New System.Drawing.Point(816, 32)
        Me.cboPaperSize.Name = StringTable.GetString1469()
        Me.cboPaperSize.Size = New System.Drawing.Size(73, 33)
        Me.cboPaperSize.TabIndex = 161
        '
        'Panel2
        '
        Me.Panel2.AllowDrop = True
        Me.Panel2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Panel2.BackColor = System.Drawing.Color.LightGray
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel2.Controls.Add(Me.TxtAccusedName)
        Me.Panel2.Controls.Add(Me.TxtOffenceArea)
        Me.Panel2.Controls.Add(Me.rtbIOName)
        Me.Panel2.Controls.Add(Me.lblAccusedName)
        Me.Panel2.Controls.Add(Me.lblAge)
        Me.Panel2.Controls.Add(Me.TableLayoutPanel2)
        Me.Panel2.Controls.Add(Me.rtbIOMobile)
        Me.Panel2.Controls.Add(Me.lblIOMobileno)
        Me.Panel2.Controls.Add(Me.txtExtraInfo)
        Me.Panel2.Controls.Add(Me.lblExtraInfo)
        Me.Panel2.Controls.Add(Me.lblIOName)
        Me.Panel2.Controls.Add(Me.lblDetails)
        Me.Panel2.Controls.Add(Me.lblResidence)
        Me.Panel2.Controls.Add(Me.lblFooter)
        Me.Panel2.Controls.Add(Me.lblRemarks)
        Me.Panel2.Controls.Add(Me.tblNotes)
        Me.Panel2.Controls.Add(Me.lblSignature1)
        Me.Panel2.Controls.Add(Me.lblSignature2)
        Me.Panel2.Controls.Add(Me.TableLayoutPanel3)
        Me.Panel2.Controls.Add(Me.cboFirNo)
        Me.Panel2.Controls.Add(Me.txtFIRDate)
        Me.Panel2.Controls.Add(Me.lblDOIofFIR)
        Me.Panel2.Controls.Add(Me.txtOffence)
        Me.Panel2.Controls.Add(Me.lblOffence)
        Me.Panel2.Controls.Add(Me.lblFIRNo)
        Me.Panel2.Controls.Add(Me.txtFIRNo)
        Me.Panel2.Controls.Add(Me.lblipolicestation)
        Me.Panel2.Controls.Add(Me.txtDistrict)
        Me.Panel2.Controls.Add(Me.txtPoliceStation)
        Me.Panel2.Controls.Add(Me.lblPoliceStation)
        Me.Panel2.Controls.Add(Me.lblDistrict)
        Me.Panel2.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.Panel2.Location = New System.Drawing.Point(48, 4)
        Me.Panel2.Name = StringTable.GetString1470()
        Me.Panel2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Panel2.Size = New System.Drawing.Size(761, 1051)
        Me.Panel2.TabIndex = 156
        '
        'TxtAccusedName
        '
        Me.TxtAccusedName.BackColor = System.Drawing.Color.LightGray
        Me.TxtAccusedName.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtAccusedName.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.TxtAccusedName.Location = New System.Drawing.Point(8, 141)
        Me.TxtAccusedName.Name = StringTable.GetString1552()
        Me.TxtAccusedName.ReadOnly = True
        Me.TxtAccusedName.Size = New System.Drawing.Size(163, 33)
        Me.TxtAccusedName.TabIndex = 126
        Me.TxtAccusedName.Text = StringTable.GetString1553()
        '
        'TxtOffenceArea
        '
        Me.TxtOffenceArea.BackColor = System.Drawing.Color.LightGray
        Me.TxtOffenceArea.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtOffenceArea.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.TxtOffenceArea.Location = New System.Drawing.Point(268, 141)
        Me.TxtOffenceArea.Name = StringTable.GetString1554()
        Me.TxtOffenceArea.ReadOnly = True
        Me.TxtOffenceArea.Size = New System.Drawing.Size(163, 33)
        Me.TxtOffenceArea.TabIndex = 125
        Me.TxtOffenceArea.Text = StringTable.GetString1555()
        '
        'rtbIOName
        '
        Me.rtbIOName.BackColor = System.Drawing.Color.LightGray
        Me.rtbIOName.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtbIOName.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.rtbIOName.Location = New System.Drawing.Point(464, 185)
        Me.rtbIOName.Name = StringTable.CachedString1270()
        Me.rtbIOName.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbIOName.Size = New System.Drawing.Size(204, 36)
        Me.rtbIOName.TabIndex = 124
        Me.rtbIOName.Text = StringTable.GetString246()
        '
        'lblAccusedName
        '
        Me.lblAccusedName.AutoSize = True
        Me.lblAccusedName.BackColor = System.Drawing.Color.LightGray
        Me.lblAccusedName.Font = New System.Drawing.Font(StringTable.GetString1556(), 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point)
        Me.lblAccusedName.Location = New System.Drawing.Point(352, 228)
        Me.lblAccusedName.Name = StringTable.GetString1557()
        Me.lblAccusedName.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblAccusedName.Size = New System.Drawing.Size(64, 29)
        Me.lblAccusedName.TabIndex = 123
        Me.lblAccusedName.Text = StringTable.GetString703()
        '
        'lblAge
        '
        Me.lblAge.AutoSize = True
        Me.lblAge.BackColor = System.Drawing.Color.LightGray
        Me.lblAge.Font = New System.Drawing.Font(StringTable.GetString1556(), 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point)
        Me.lblAge.Location = New System.Drawing.Point(352, 475)
        Me.lblAge.Name = StringTable.GetString1558()
        Me.lblAge.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblAge.Size = New System.Drawing.Size(64, 29)
        Me.lblAge.TabIndex = 122
        Me.lblAge.Text = StringTable.GetString1559()
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.BackColor = System.Drawing.Color.LightGray
        Me.TableLayoutPanel2.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel2.ColumnCount = 4
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 19.46108!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 80.53892!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 122.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 135.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.etTxtPhone, 3, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.etTxtFather, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.etTxtNationality, 2, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.etTxtDOB, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.lblphone, 3, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lblNAtionality, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lblFather, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lblDOB, 0, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(12, 516)
        Me.TableLayoutPanel2.Name = StringTable.GetString1471()
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 22.393318!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 77.60668!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(736, 202)
        Me.TableLayoutPanel2.TabIndex = 121
        '
        'etTxtPhone
        '
        Me.etTxtPhone.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.etTxtPhone.Dock = System.Windows.Forms.DockStyle.Fill
        Me.etTxtPhone.Font = New System.Drawing.Font(StringTable.GetString0(), 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.etTxtPhone.Location = New System.Drawing.Point(4, 49)
        Me.etTxtPhone.Name = StringTable.GetString1560()
        Me.etTxtPhone.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.etTxtPhone.Size = New System.Drawing.Size(130, 149)
        Me.etTxtPhone.TabIndex = 88
        Me.etTxtPhone.Text = StringTable.GetString246()
        '
        'etTxtFather
        '
        Me.etTxtFather.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.etTxtFather.Dock = System.Windows.Forms.DockStyle.Fill
        Me.etTxtFather.Font = New System.Drawing.Font(StringTable.GetString0(), 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.etTxtFather.Location = New System.Drawing.Point(264, 49)
        Me.etTxtFather.Name = StringTable.GetString1561()
        Me.etTxtFather.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.etTxtFather.Size = New System.Drawing.Size(375, 149)
        Me.etTxtFather.TabIndex = 87
        Me.etTxtFather.Text = StringTable.GetString246()
        '
        'etTxtNationality
        '
        Me.etTxtNationality.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.etTxtNationality.Dock = System.Windows.Forms.DockStyle.Fill
        Me.etTxtNationality.Font = New System.Drawing.Font(StringTable.GetString0(), 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.etTxtNationality.Location = New System.Drawing.Point(141, 49)
        Me.etTxtNationality.Name = StringTable.GetString1562()
        Me.etTxtNationality.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.etTxtNationality.Size = New System.Drawing.Size(116, 149)
        Me.etTxtNationality.TabIndex = 84
        Me.etTxtNationality.Text = StringTable.GetString246()
        '
        'etTxtDOB
        '
        Me.etTxtDOB.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.etTxtDOB.Dock = System.Windows.Forms.DockStyle.Fill
        Me.etTxtDOB.Font = New System.Drawing.Font(StringTable.GetString0(), 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.etTxtDOB.Location = New System.Drawing.Point(646, 49)
        Me.etTxtDOB.Name = StringTable.GetString1563()
        Me.etTxtDOB.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.etTxtDOB.Size = New System.Drawing.Size(86, 149)
        Me.etTxtDOB.TabIndex = 82
        Me.etTxtDOB.Text = StringTable.GetString246()
        '
        'lblphone
        '
        Me.lblphone.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblphone.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblphone.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.lblphone.Location = New System.Drawing.Point(4, 1)
        Me.lblphone.Name = StringTable.GetString124()
        Me.lblphone.Size = New System.Drawing.Size(130, 44)
        Me.lblphone.TabIndex = 66
        Me.lblphone.Text = StringTable.GetString1564()
        Me.lblphone.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblNAtionality
        '
        Me.lblNAtionality.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNAtionality.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblNAtionality.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.lblNAtionality.Location = New System.Drawing.Point(141, 1)
        Me.lblNAtionality.Name = StringTable.GetString1565()
        Me.lblNAtionality.Size = New System.Drawing.Size(116, 44)
        Me.lblNAtionality.TabIndex = 64
        Me.lblNAtionality.Text = StringTable.GetString1566()
        Me.lblNAtionality.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblFather
        '
        Me.lblFather.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblFather.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblFather.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.lblFather.Location = New System.Drawing.Point(264, 1)
        Me.lblFather.Name = StringTable.GetString1567()
        Me.lblFather.Size = New System.Drawing.Size(375, 44)
        Me.lblFather.TabIndex = 63
        Me.lblFather.Text = StringTable.GetString1568()
        Me.lblFather.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDOB
        '
        Me.lblDOB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDOB.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDOB.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.lblDOB.Location = New System.Drawing.Point(646, 1)
        Me.lblDOB.Name = StringTable.GetString1569()
        Me.lblDOB.Size = New System.Drawing.Size(86, 44)
        Me.lblDOB.TabIndex = 62
        Me.lblDOB.Text = StringTable.GetCachedText641()
        Me.lblDOB.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rtbIOMobile
        '
        Me.rtbIOMobile.BackColor = System.Drawing.Color.LightGray
        Me.rtbIOMobile.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtbIOMobile.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.rtbIOMobile.Location = New System.Drawing.Point(252, 184)
        Me.rtbIOMobile.Name = StringTable.CachedString1344()
        Me.rtbIOMobile.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbIOMobile.Size = New System.Drawing.Size(135, 36)
        Me.rtbIOMobile.TabIndex = 119
        Me.rtbIOMobile.Text = StringTable.GetString246()
        '
        'lblIOMobileno
        '
        Me.lblIOMobileno.AutoSize = True
        Me.lblIOMobileno.BackColor = System.Drawing.Color.LightGray
        Me.lblIOMobileno.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.lblIOMobileno.Location = New System.Drawing.Point(392, 185)
        Me.lblIOMobileno.Name = StringTable.GetString1475()
        Me.lblIOMobileno.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblIOMobileno.Size = New System.Drawing.Size(56, 32)
        Me.lblIOMobileno.TabIndex = 118
        Me.lblIOMobileno.Text = StringTable.GetString1570()
        '
        'txtExtraInfo
        '
        Me.txtExtraInfo.BackColor = System.Drawing.Color.LightGray
        Me.txtExtraInfo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtExtraInfo.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.txtExtraInfo.Location = New System.Drawing.Point(16, 181)
        Me.txtExtraInfo.Name = StringTable.GetString1571()
        Me.txtExtraInfo.ReadOnly = True
        Me.txtExtraInfo.Size = New System.Drawing.Size(127, 33)
        Me.txtExtraInfo.TabIndex = 116
        Me.txtExtraInfo.Text = StringTable.GetString1553()
        '
        'lblExtraInfo
        '
        Me.lblExtraInfo.AutoSize = True
        Me.lblExtraInfo.BackColor = System.Drawing.Color.LightGray
        Me.lblExtraInfo.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.lblExtraInfo.Location = New System.Drawing.Point(146, 184)
        Me.lblExtraInfo.Name = StringTable.GetString1572()
        Me.lblExtraInfo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblExtraInfo.Size = New System.Drawing.Size(110, 32)
        Me.lblExtraInfo.TabIndex = 115
        Me.lblExtraInfo.Text = StringTable.GetString1573()
        '
        'lblIOName
        '
        Me.lblIOName.AutoSize = True
        Me.lblIOName.BackColor = System.Drawing.Color.LightGray
        Me.lblIOName.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.lblIOName.Location = New System.Drawing.Point(671, 185)
        Me.lblIOName.Name = StringTable.GetString1484()
        Me.lblIOName.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblIOName.Size = New System.Drawing.Size(79, 32)
        Me.lblIOName.TabIndex = 111
        Me.lblIOName.Text = StringTable.GetString1574()
        '
        'lblDetails
        '
        Me.lblDetails.AutoSize = True
        Me.lblDetails.BackColor = System.Drawing.Color.LightGray
        Me.lblDetails.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.lblDetails.Location = New System.Drawing.Point(173, 139)
        Me.lblDetails.Name = StringTable.GetString1575()
        Me.lblDetails.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblDetails.Size = New System.Drawing.Size(85, 32)
        Me.lblDetails.TabIndex = 109
        Me.lblDetails.Text = StringTable.GetString1576()
        '
        'lblResidence
        '
        Me.lblResidence.AutoSize = True
        Me.lblResidence.BackColor = System.Drawing.Color.LightGray
        Me.lblResidence.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.lblResidence.Location = New System.Drawing.Point(430, 144)
        Me.lblResidence.Name = StringTable.GetString1577()
        Me.lblResidence.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblResidence.Size = New System.Drawing.Size(52, 32)
        Me.lblResidence.TabIndex = 107
        Me.lblResidence.Text = StringTable.GetString1578()
        '
        'lblFooter
        '
        Me.lblFooter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblFooter.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.lblFooter.Location = New System.Drawing.Point(325, 981)
        Me.lblFooter.Name = StringTable.GetString1488()
        Me.lblFooter.Size = New System.Drawing.Size(152, 40)
        Me.lblFooter.TabIndex = 106
        Me.lblFooter.Text = StringTable.GetString1579()
        Me.lblFooter.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRemarks
        '
        Me.lblRemarks.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRemarks.Font = New System.Drawing.Font(StringTable.GetString0(), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.lblRemarks.Location = New System.Drawing.Point(8, 865)
        Me.lblRemarks.Name = StringTable.GetString1490()
        Me.lblRemarks.Size = New System.Drawing.Size(736, 33)
        Me.lblRemarks.TabIndex = 105
        Me.lblRemarks.Text = StringTable.GetString1580()
        Me.lblRemarks.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tblNotes
        '
        Me.tblNotes.ColumnCount = 2
        Me.tblNotes.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblNotes.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 366.0!))
        Me.tblNotes.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tblNotes.Controls.Add(Me.lblNote2, 1, 0)
        Me.tblNotes.Controls.Add(Me.lblNote1, 0, 0)
        Me.tblNotes.Location = New System.Drawing.Point(8, 745)
        Me.tblNotes.Name = StringTable.GetString1492()
        Me.tblNotes.RowCount = 1
        Me.tblNotes.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 48.913044!))
        Me.tblNotes.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tblNotes.Size = New System.Drawing.Size(736, 120)
        Me.tblNotes.TabIndex = 104
        '
        'lblNote2
        '
        Me.lblNote2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNote2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblNote2.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.lblNote2.Location = New System.Drawing.Point(3, 0)
        Me.lblNote2.Name = StringTable.GetString1581()
        Me.lblNote2.Size = New System.Drawing.Size(360, 120)
        Me.lblNote2.TabIndex = 64
        Me.lblNote2.Text = StringTable.GetString1582()
        Me.lblNote2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNote1
        '
        Me.lblNote1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNote1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblNote1.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.lblNote1.Location = New System.Drawing.Point(369, 0)
        Me.lblNote1.Name = StringTable.GetString1501()
        Me.lblNote1.Size = New System.Drawing.Size(364, 120)
        Me.lblNote1.TabIndex = 63
        Me.lblNote1.Text = StringTable.GetString1583()
        Me.lblNote1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSignature1
        '
        Me.lblSignature1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSignature1.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.lblSignature1.Location = New System.Drawing.Point(531, 936)
        Me.lblSignature1.Name = StringTable.GetString1505()
        Me.lblSignature1.Size = New System.Drawing.Size(169, 40)
        Me.lblSignature1.TabIndex = 102
        Me.lblSignature1.Text = StringTable.GetString1584()
        Me.lblSignature1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSignature2
        '
        Me.lblSignature2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSignature2.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.lblSignature2.Location = New System.Drawing.Point(85, 934)
        Me.lblSignature2.Name = StringTable.GetString1507()
        Me.lblSignature2.Size = New System.Drawing.Size(160, 40)
        Me.lblSignature2.TabIndex = 101
        Me.lblSignature2.Text = StringTable.GetString1508()
        Me.lblSignature2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.BackColor = System.Drawing.Color.LightGray
        Me.TableLayoutPanel3.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel3.ColumnCount = 5
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 19.46108!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 80.53892!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 122.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 135.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 144.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.etTxtFinalReport, 4, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.ettxtspecificallocalname, 3, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.etTxtProceedings, 2, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.etTxtNarrative, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.etTxtInitialReport, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.lblspecificallocal, 3, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.lblProceedingsDone, 2, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.lblNarrative, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.lblInitialReport, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.lblFinalReport, 4, 0)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(8, 265)
        Me.TableLayoutPanel3.Name = StringTable.GetString1513()
        Me.TableLayoutPanel3.RowCount = 2
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 22.393318!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 77.60668!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(736, 207)
        Me.TableLayoutPanel3.TabIndex = 96
        '
        'etTxtFinalReport
        '
        Me.etTxtFinalReport.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.etTxtFinalReport.Dock = System.Windows.Forms.DockStyle.Fill
        Me.etTxtFinalReport.Font = New System.Drawing.Font(StringTable.GetString0(), 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.etTxtFinalReport.Location = New System.Drawing.Point(4, 50)
        Me.etTxtFinalReport.Name = StringTable.GetString1514()
        Me.etTxtFinalReport.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.etTxtFinalReport.Size = New System.Drawing.Size(139, 153)
        Me.etTxtFinalReport.TabIndex = 86
        Me.etTxtFinalReport.Text = StringTable.GetString246()
        '
        'ettxtspecificallocalname
        '
        Me.ettxtspecificallocalname.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ettxtspecificallocalname.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ettxtspecificallocalname.Font = New System.Drawing.Font(StringTable.GetString0(), 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.ettxtspecificallocalname.Location = New System.Drawing.Point(150, 50)
        Me.ettxtspecificallocalname.Name = StringTable.GetString1515()
        Me.ettxtspecificallocalname.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.ettxtspecificallocalname.Size = New System.Drawing.Size(129, 153)
        Me.ettxtspecificallocalname.TabIndex = 85
        Me.ettxtspecificallocalname.Text = StringTable.GetString246()
        '
        'etTxtProceedings
        '
        Me.etTxtProceedings.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.etTxtProceedings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.etTxtProceedings.Font = New System.Drawing.Font(StringTable.GetString0(), 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.etTxtProceedings.Location = New System.Drawing.Point(286, 50)
        Me.etTxtProceedings.Name = StringTable.GetString1516()
        Me.etTxtProceedings.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.etTxtProceedings.Size = New System.Drawing.Size(116, 153)
        Me.etTxtProceedings.TabIndex = 84
        Me.etTxtProceedings.Text = StringTable.GetString246()
        '
        'etTxtNarrative
        '
        Me.etTxtNarrative.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.etTxtNarrative.Dock = System.Windows.Forms.DockStyle.Fill
        Me.etTxtNarrative.Font = New System.Drawing.Font(StringTable.GetString0(), 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.etTxtNarrative.Location = New System.Drawing.Point(409, 50)
        Me.etTxtNarrative.Name = StringTable.GetString1517()
        Me.etTxtNarrative.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.etTxtNarrative.Size = New System.Drawing.Size(258, 153)
        Me.etTxtNarrative.TabIndex = 83
        Me.etTxtNarrative.Text = StringTable.GetString246()
        '
        'etTxtInitialReport
        '
        Me.etTxtInitialReport.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.etTxtInitialReport.Dock = System.Windows.Forms.DockStyle.Fill
        Me.etTxtInitialReport.Font = New System.Drawing.Font(StringTable.GetString0(), 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.etTxtInitialReport.Location = New System.Drawing.Point(674, 50)
        Me.etTxtInitialReport.Name = StringTable.GetString1518()
        Me.etTxtInitialReport.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.etTxtInitialReport.Size = New System.Drawing.Size(58, 153)
        Me.etTxtInitialReport.TabIndex = 82
        Me.etTxtInitialReport.Text = StringTable.GetString246()
        '
        'lblspecificallocal
        '
        Me.lblspecificallocal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblspecificallocal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblspecificallocal.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.lblspecificallocal.Location = New System.Drawing.Point(150, 1)
        Me.lblspecificallocal.Name = StringTable.GetString1519()
        Me.lblspecificallocal.Size = New System.Drawing.Size(129, 45)
        Me.lblspecificallocal.TabIndex = 66
        Me.lblspecificallocal.Text = StringTable.GetString1564()
        Me.lblspecificallocal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblProceedingsDone
        '
        Me.lblProceedingsDone.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblProceedingsDone.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblProceedingsDone.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.lblProceedingsDone.Location = New System.Drawing.Point(286, 1)
        Me.lblProceedingsDone.Name = StringTable.GetString1521()
        Me.lblProceedingsDone.Size = New System.Drawing.Size(116, 45)
        Me.lblProceedingsDone.TabIndex = 64
        Me.lblProceedingsDone.Text = StringTable.GetString1566()
        Me.lblProceedingsDone.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblNarrative
        '
        Me.lblNarrative.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNarrative.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblNarrative.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.lblNarrative.Location = New System.Drawing.Point(409, 1)
        Me.lblNarrative.Name = StringTable.GetString1523()
        Me.lblNarrative.Size = New System.Drawing.Size(258, 45)
        Me.lblNarrative.TabIndex = 63
        Me.lblNarrative.Text = StringTable.GetCachedText644()
        Me.lblNarrative.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblInitialReport
        '
        Me.lblInitialReport.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblInitialReport.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblInitialReport.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.lblInitialReport.Location = New System.Drawing.Point(674, 1)
        Me.lblInitialReport.Name = StringTable.GetString1525()
        Me.lblInitialReport.Size = New System.Drawing.Size(58, 45)
        Me.lblInitialReport.TabIndex = 62
        Me.lblInitialReport.Text = StringTable.GetCachedText641()
        Me.lblInitialReport.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblFinalReport
        '
        Me.lblFinalReport.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblFinalReport.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblFinalReport.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.lblFinalReport.Location = New System.Drawing.Point(4, 1)
        Me.lblFinalReport.Name = StringTable.GetString1526()
        Me.lblFinalReport.Size = New System.Drawing.Size(139, 45)
        Me.lblFinalReport.TabIndex = 65
        Me.lblFinalReport.Text = StringTable.GetString1585()
        Me.lblFinalReport.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cboFirNo
        '
        Me.cboFirNo.BackColor = System.Drawing.Color.LightGray
        Me.cboFirNo.DropDownWidth = 150
        Me.cboFirNo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboFirNo.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.cboFirNo.FormattingEnabled = True
        Me.cboFirNo.Location = New System.Drawing.Point(69, 39)
        Me.cboFirNo.Name = StringTable.GetString1528()
        Me.cboFirNo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cboFirNo.Size = New System.Drawing.Size(152, 40)
        Me.cboFirNo.TabIndex = 63
        '
        'txtFIRDate
        '
        Me.txtFIRDate.BackColor = System.Drawing.Color.LightGray
        Me.txtFIRDate.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtFIRDate.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.txtFIRDate.Location = New System.Drawing.Point(417, 91)
        Me.txtFIRDate.Name = StringTable.CachedString1169()
        Me.txtFIRDate.ReadOnly = True
        Me.txtFIRDate.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtFIRDate.Size = New System.Drawing.Size(111, 33)
        Me.txtFIRDate.TabIndex = 30
        Me.txtFIRDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblDOIofFIR
        '
        Me.lblDOIofFIR.AutoSize = True
        Me.lblDOIofFIR.BackColor = System.Drawing.Color.LightGray
        Me.lblDOIofFIR.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.lblDOIofFIR.Location = New System.Drawing.Point(531, 91)
        Me.lblDOIofFIR.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblDOIofFIR.Name = StringTable.GetString1529()
        Me.lblDOIofFIR.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblDOIofFIR.Size = New System.Drawing.Size(53, 32)
        Me.lblDOIofFIR.TabIndex = 10
        Me.lblDOIofFIR.Text = StringTable.CachedString1177()
        Me.lblDOIofFIR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtOffence
        '
        Me.txtOffence.BackColor = System.Drawing.Color.LightGray
        Me.txtOffence.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtOffence.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.txtOffence.Location = New System.Drawing.Point(16, 92)
        Me.txtOffence.Multiline = True
        Me.txtOffence.Name = StringTable.CachedString1168()
        Me.txtOffence.ReadOnly = True
        Me.txtOffence.Size = New System.Drawing.Size(352, 29)
        Me.txtOffence.TabIndex = 31
        '
        'lblOffence
        '
        Me.lblOffence.BackColor = System.Drawing.Color.LightGray
        Me.lblOffence.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.lblOffence.Location = New System.Drawing.Point(368, 89)
        Me.lblOffence.Name = StringTable.CachedString1174()
        Me.lblOffence.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblOffence.Size = New System.Drawing.Size(44, 34)
        Me.lblOffence.TabIndex = 20
        Me.lblOffence.Text = StringTable.GetString1530()
        Me.lblOffence.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblFIRNo
        '
        Me.lblFIRNo.BackColor = System.Drawing.Color.LightGray
        Me.lblFIRNo.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.lblFIRNo.Location = New System.Drawing.Point(682, 92)
        Me.lblFIRNo.Name = StringTable.CachedString1180()
        Me.lblFIRNo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblFIRNo.Size = New System.Drawing.Size(69, 30)
        Me.lblFIRNo.TabIndex = 2
        Me.lblFIRNo.Text = StringTable.CachedString1181()
        Me.lblFIRNo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtFIRNo
        '
        Me.txtFIRNo.BackColor = System.Drawing.Color.LightGray
        Me.txtFIRNo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtFIRNo.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.txtFIRNo.Location = New System.Drawing.Point(588, 91)
        Me.txtFIRNo.Name = StringTable.GetString712()
        Me.txtFIRNo.ReadOnly = True
        Me.txtFIRNo.Size = New System.Drawing.Size(83, 33)
        Me.txtFIRNo.TabIndex = 4
        Me.txtFIRNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblipolicestation
        '
        Me.lblipolicestation.AutoSize = True
        Me.lblipolicestation.BackColor = System.Drawing.Color.LightGray
        Me.lblipolicestation.Font = New System.Drawing.Font(StringTable.GetString1586(), 20.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point)
        Me.lblipolicestation.Location = New System.Drawing.Point(304, 40)
        Me.lblipolicestation.Name = StringTable.GetString1531()
        Me.lblipolicestation.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblipolicestation.Size = New System.Drawing.Size(173, 38)
        Me.lblipolicestation.TabIndex = 43
        Me.lblipolicestation.Text = StringTable.GetString1587()
        '
        'txtDistrict
        '
        Me.txtDistrict.BackColor = System.Drawing.Color.LightGray
        Me.txtDistrict.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDistrict.Font = New System.Drawing.Font(StringTable.GetString0(), 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.txtDistrict.Location = New System.Drawing.Point(13, 8)
        Me.txtDistrict.Name = StringTable.CachedString1165()
        Me.txtDistrict.ReadOnly = True
        Me.txtDistrict.Size = New System.Drawing.Size(104, 29)
        Me.txtDistrict.TabIndex = 35
        '
        'txtPoliceStation
        '
        Me.txtPoliceStation.BackColor = System.Drawing.Color.LightGray
        Me.txtPoliceStation.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPoliceStation.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.txtPoliceStation.Location = New System.Drawing.Point(531, 139)
        Me.txtPoliceStation.Name = StringTable.CachedString1179()
        Me.txtPoliceStation.ReadOnly = True
        Me.txtPoliceStation.Size = New System.Drawing.Size(169, 33)
        Me.txtPoliceStation.TabIndex = 5
        '
        'lblPoliceStation
        '
        Me.lblPoliceStation.AutoSize = True
        Me.lblPoliceStation.BackColor = System.Drawing.Color.LightGray
        Me.lblPoliceStation.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.lblPoliceStation.Location = New System.Drawing.Point(710, 141)
        Me.lblPoliceStation.Name = StringTable.CachedString1182()
        Me.lblPoliceStation.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblPoliceStation.Size = New System.Drawing.Size(42, 32)
        Me.lblPoliceStation.TabIndex = 0
        Me.lblPoliceStation.Text = StringTable.CachedString1183()
        '
        'lblDistrict
        '
        Me.lblDistrict.AutoSize = True
        Me.lblDistrict.BackColor = System.Drawing.Color.LightGray
        Me.lblDistrict.Font = New System.Drawing.Font(StringTable.GetString0(), 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.lblDistrict.Location = New System.Drawing.Point(123, 8)
        Me.lblDistrict.Name = StringTable.CachedString1184()
        Me.lblDistrict.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblDistrict.Size = New System.Drawing.Size(35, 28)
        Me.lblDistrict.TabIndex = 1
        Me.lblDistrict.Text = StringTable.CachedString1185()
        '
        'btnexit
        '
        Me.btnexit.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnexit.BackColor = System.Drawing.Color.White
        Me.btnexit.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnexit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnexit.Font = New System.Drawing.Font(StringTable.GetString0(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.btnexit.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnexit.Location = New System.Drawing.Point(872, 99)
        Me.btnexit.Name = StringTable.GetString1533()
        Me.btnexit.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btnexit.Size = New System.Drawing.Size(40, 37)
        Me.btnexit.TabIndex = 163
        Me.btnexit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnexit.UseVisualStyleBackColor = False
        Me.btnexit.Visible = False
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
        'btnprint
        '
        Me.btnprint.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnprint.BackColor = System.Drawing.Color.Gray
        Me.btnprint.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnprint.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightGray
        Me.btnprint.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnprint.Font = New System.Drawing.Font(StringTable.GetString0(), 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.btnprint.Image = CType(resources.GetObject(StringTable.GetString1534()), System.Drawing.Image)
        Me.btnprint.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnprint.Location = New System.Drawing.Point(816, 213)
        Me.btnprint.Name = StringTable.GetString1535()
        Me.btnprint.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btnprint.Size = New System.Drawing.Size(104, 50)
        Me.btnprint.TabIndex = 173
        Me.btnprint.Text = StringTable.CachedString1205()
        Me.btnprint.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnprint.UseVisualStyleBackColor = False
        AddHandler Me.btnprint.Click, AddressOf Me.PrintButton_Click
        '
        'FirDetailsForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.Gray
        Me.ClientSize = New System.Drawing.Size(958, 733)
        Me.Controls.Add(Me.btnprint)
        Me.Controls.Add(Me.btnNext)
        Me.Controls.Add(Me.btnback)
        Me.Controls.Add(Me.btnedit)
        Me.Controls.Add(Me.btncancel)
        Me.Controls.Add(Me.Save)
        Me.Controls.Add(Me.btnexit)
        Me.Controls.Add(Me.btnsave)
        Me.Controls.Add(Me.btnbackpanel)
        Me.Controls.Add(Me.btndelete)
        Me.Controls.Add(Me.btnaddinfo)
        Me.Controls.Add(Me.cboPaperSize)
        Me.Controls.Add(Me.Panel2)
        Me.Name = StringTable.GetString1588()
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        AddHandler MyBase.Load, AddressOf Me.FirDetailsForm_Load
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.tblNotes.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

    Private btnNext As System.Windows.Forms.Button
    Private btnback As System.Windows.Forms.Button
    Private btnedit As System.Windows.Forms.Button
    Private btncancel As System.Windows.Forms.Button
    Private Save As System.Windows.Forms.Button
    Private btnsave As System.Windows.Forms.Button
    Private btnbackpanel As System.Windows.Forms.Button
    Private btndelete As System.Windows.Forms.Button
    Private btnaddinfo As System.Windows.Forms.Button
    Private cboPaperSize As System.Windows.Forms.ComboBox
    Private Panel2 As System.Windows.Forms.Panel
    Private cboFirNo As System.Windows.Forms.ComboBox
    Private txtFIRDate As System.Windows.Forms.TextBox
    Private lblDOIofFIR As System.Windows.Forms.Label
    Private txtOffence As System.Windows.Forms.TextBox
    Private lblOffence As System.Windows.Forms.Label
    Private lblFIRNo As System.Windows.Forms.Label
    Private txtFIRNo As System.Windows.Forms.TextBox
    Private txtDistrict As System.Windows.Forms.TextBox
    Private txtPoliceStation As System.Windows.Forms.TextBox
    Private lblPoliceStation As System.Windows.Forms.Label
    Private lblDistrict As System.Windows.Forms.Label
    Private lblipolicestation As System.Windows.Forms.Label
    Private TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Private lblspecificallocal As System.Windows.Forms.Label
    Private lblProceedingsDone As System.Windows.Forms.Label
    Private lblNarrative As System.Windows.Forms.Label
    Private lblInitialReport As System.Windows.Forms.Label
    Private lblFinalReport As System.Windows.Forms.Label
    Private etTxtFinalReport As System.Windows.Forms.RichTextBox
    Private ettxtspecificallocalname As System.Windows.Forms.RichTextBox
    Private etTxtProceedings As System.Windows.Forms.RichTextBox
    Private etTxtNarrative As System.Windows.Forms.RichTextBox
    Private etTxtInitialReport As System.Windows.Forms.RichTextBox
    Private lblSignature1 As System.Windows.Forms.Label
    Private lblSignature2 As System.Windows.Forms.Label
    Private tblNotes As System.Windows.Forms.TableLayoutPanel
    Private lblNote1 As System.Windows.Forms.Label
    Private lblFooter As System.Windows.Forms.Label
    Private lblRemarks As System.Windows.Forms.Label
    Private btnexit As System.Windows.Forms.Button
    Private PrintDocument1 As System.Drawing.Printing.PrintDocument
    Private PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Private btnprint As System.Windows.Forms.Button
    Private lblResidence As System.Windows.Forms.Label
    Private TxtOffenceArea As System.Windows.Forms.TextBox
    Private lblDetails As System.Windows.Forms.Label
    Private txtExtraInfo As System.Windows.Forms.TextBox
    Private lblExtraInfo As System.Windows.Forms.Label
    Private lblIOName As System.Windows.Forms.Label
    Private lblIOMobileno As System.Windows.Forms.Label
    Private etTxtDOB As System.Windows.Forms.RichTextBox
    Private rtbIOMobile As System.Windows.Forms.RichTextBox
    Private lblAge As System.Windows.Forms.Label
    Private TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Private etTxtNationality As System.Windows.Forms.RichTextBox
    Private lblphone As System.Windows.Forms.Label
    Private lblNAtionality As System.Windows.Forms.Label
    Private lblFather As System.Windows.Forms.Label
    Private lblDOB As System.Windows.Forms.Label
    Private lblAccusedName As System.Windows.Forms.Label
    Private rtbIOName As System.Windows.Forms.RichTextBox
    Private TxtAccusedName As System.Windows.Forms.TextBox
    Private lblNote2 As System.Windows.Forms.Label
    Private etTxtFather As System.Windows.Forms.RichTextBox
    Private etTxtPhone As System.Windows.Forms.RichTextBox
End Class
End Namespace
