Imports System.Drawing.Printing

Namespace FirEditing
Partial Class ReportEditorForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Protected Overrides Sub Dispose(disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(ReportEditorForm))
        PrintPreviewDialog1 = New PrintPreviewDialog()
        PrintDocument1 = New PrintDocument()
        TlPnlDate = New Panel()
        Sign2 = New RichTextBox()
        Filemore = New RichTextBox()
        FileDate = New RichTextBox()
        RichTextBox6 = New RichTextBox()
        CmbFirBofName = New ComboBox()
        BtnPreview = New Button()
        BtnPrintFIR = New Button()
        BtnReset = New Button()
        BtnClose = New Button()
        CmbPaperSize = New ComboBox()
        BtnEdit = New Button()
        TlPnlDate.SuspendLayout()
        SuspendLayout()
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
        ' TlPnlDate
        ' 
        TlPnlDate.AllowDrop = True
        TlPnlDate.Anchor = AnchorStyles.Top
        TlPnlDate.BackColor = Color.LightGray
        TlPnlDate.BackgroundImageLayout = ImageLayout.None
        TlPnlDate.Controls.Add(Sign2)
        TlPnlDate.Controls.Add(Filemore)
        TlPnlDate.Controls.Add(FileDate)
        TlPnlDate.Controls.Add(RichTextBox6)
        TlPnlDate.Controls.Add(CmbFirBofName)
        TlPnlDate.Font = New Font("Segoe UI", 9F, FontStyle.Italic, GraphicsUnit.Point)
        TlPnlDate.Location = New Point(33, 6)
        TlPnlDate.Name = "TlPnlDate"
        TlPnlDate.RightToLeft = RightToLeft.Yes
        TlPnlDate.Size = New Size(604, 906)
        TlPnlDate.TabIndex = 95
        ' 
        ' Sign2
        ' 
        Sign2.BackColor = Color.LightGray
        Sign2.BorderStyle = BorderStyle.None
        Sign2.Font = New Font("B Nazanin", 20.25F, FontStyle.Bold Or FontStyle.Underline, GraphicsUnit.Point)
        Sign2.Location = New Point(222, 452)
        Sign2.Name = "Sign2"
        Sign2.Size = New Size(130, 48)
        Sign2.TabIndex = 101
        Sign2.Text = "     "
        ' 
        ' Filemore
        ' 
        Filemore.BackColor = Color.LightGray
        Filemore.BorderStyle = BorderStyle.None
        Filemore.Font = New Font("B Nazanin", 14.25F, FontStyle.Regular, GraphicsUnit.Point)
        Filemore.Location = New Point(12, 509)
        Filemore.Name = "Filemore"
        Filemore.ScrollBars = RichTextBoxScrollBars.None
        Filemore.Size = New Size(581, 332)
        Filemore.TabIndex = 101
        Filemore.Tag = "     "
        Filemore.Text = "     "
        ' 
        ' FileDate
        ' 
        FileDate.BackColor = Color.LightGray
        FileDate.BorderStyle = BorderStyle.None
        FileDate.Font = New Font("B Nazanin", 20.25F, FontStyle.Bold Or FontStyle.Underline, GraphicsUnit.Point)
        FileDate.Location = New Point(229, 73)
        FileDate.Name = "FileDate"
        FileDate.Size = New Size(130, 48)
        FileDate.TabIndex = 100
        FileDate.Text = "     "
        ' 
        ' RichTextBox6
        ' 
        RichTextBox6.BackColor = Color.LightGray
        RichTextBox6.BorderStyle = BorderStyle.None
        RichTextBox6.Font = New Font("B Nazanin", 14.25F, FontStyle.Regular, GraphicsUnit.Point)
        RichTextBox6.Location = New Point(3, 137)
        RichTextBox6.Name = "RichTextBox6"
        RichTextBox6.ScrollBars = RichTextBoxScrollBars.None
        RichTextBox6.Size = New Size(591, 305)
        RichTextBox6.TabIndex = 73
        RichTextBox6.Tag = "     "
        RichTextBox6.Text = "     "
        ' 
        ' CmbFirBofName
        ' 
        CmbFirBofName.BackColor = Color.LightGray
        CmbFirBofName.Font = New Font("B Nazanin", 14.25F, FontStyle.Regular, GraphicsUnit.Point)
        CmbFirBofName.FormattingEnabled = True
        CmbFirBofName.Location = New Point(482, 56)
        CmbFirBofName.Name = "CmbFirBofName"
        CmbFirBofName.RightToLeft = RightToLeft.Yes
        CmbFirBofName.Size = New Size(112, 40)
        CmbFirBofName.TabIndex = 1
        ' 
        ' BtnPreview
        ' 
        BtnPreview.Anchor = AnchorStyles.Top
        BtnPreview.BackColor = Color.Gray
        BtnPreview.FlatAppearance.BorderColor = Color.White
        BtnPreview.FlatAppearance.BorderSize = 0
        BtnPreview.FlatAppearance.MouseOverBackColor = Color.CornflowerBlue
        BtnPreview.FlatStyle = FlatStyle.Flat
        BtnPreview.Font = New Font("B Nazanin", 12F, FontStyle.Bold, GraphicsUnit.Point)
        BtnPreview.Location = New Point(643, 418)
        BtnPreview.Name = "BtnPreview"
        BtnPreview.Size = New Size(115, 50)
        BtnPreview.TabIndex = 93
        BtnPreview.TextAlign = ContentAlignment.MiddleRight
        BtnPreview.UseVisualStyleBackColor = False
        BtnPreview.Visible = False
        ' 
        ' BtnPrintFIR
        ' 
        BtnPrintFIR.Anchor = AnchorStyles.Top
        BtnPrintFIR.BackColor = Color.Gray
        BtnPrintFIR.FlatAppearance.BorderColor = Color.White
        BtnPrintFIR.FlatAppearance.BorderSize = 0
        BtnPrintFIR.FlatAppearance.MouseOverBackColor = Color.CornflowerBlue
        BtnPrintFIR.FlatStyle = FlatStyle.Flat
        BtnPrintFIR.Font = New Font("B Nazanin", 12F, FontStyle.Bold, GraphicsUnit.Point)
        BtnPrintFIR.Location = New Point(643, 321)
        BtnPrintFIR.Name = "BtnPrintFIR"
        BtnPrintFIR.Size = New Size(115, 50)
        BtnPrintFIR.TabIndex = 96
        BtnPrintFIR.TextAlign = ContentAlignment.MiddleRight
        BtnPrintFIR.UseVisualStyleBackColor = False
        BtnPrintFIR.Visible = False
        ' 
        ' BtnReset
        ' 
        BtnReset.Anchor = AnchorStyles.Top
        BtnReset.BackColor = Color.Gray
        BtnReset.FlatAppearance.BorderColor = Color.White
        BtnReset.FlatAppearance.MouseOverBackColor = Color.CornflowerBlue
        BtnReset.FlatStyle = FlatStyle.Flat
        BtnReset.Font = New Font("B Nazanin", 12F, FontStyle.Bold, GraphicsUnit.Point)
        BtnReset.ImageAlign = ContentAlignment.MiddleRight
        BtnReset.Location = New Point(643, 228)
        BtnReset.Name = "BtnReset"
        BtnReset.RightToLeft = RightToLeft.Yes
        BtnReset.Size = New Size(115, 50)
        BtnReset.TabIndex = 94
        BtnReset.Text = "بروزرسانی"
        BtnReset.TextAlign = ContentAlignment.MiddleLeft
        BtnReset.UseVisualStyleBackColor = False
        ' 
        ' BtnClose
        ' 
        BtnClose.Anchor = AnchorStyles.Top
        BtnClose.BackColor = Color.Gray
        BtnClose.FlatAppearance.BorderColor = Color.White
        BtnClose.FlatAppearance.MouseOverBackColor = Color.CornflowerBlue
        BtnClose.FlatStyle = FlatStyle.Flat
        BtnClose.Font = New Font("B Nazanin", 12F, FontStyle.Bold, GraphicsUnit.Point)
        BtnClose.ImageAlign = ContentAlignment.MiddleRight
        BtnClose.Location = New Point(643, 157)
        BtnClose.Name = "BtnClose"
        BtnClose.RightToLeft = RightToLeft.Yes
        BtnClose.Size = New Size(115, 50)
        BtnClose.TabIndex = 97
        BtnClose.Text = "بستن"
        BtnClose.TextAlign = ContentAlignment.MiddleLeft
        BtnClose.UseVisualStyleBackColor = False
        ' 
        ' CmbPaperSize
        ' 
        CmbPaperSize.Anchor = AnchorStyles.Top
        CmbPaperSize.BackColor = Color.Gray
        CmbPaperSize.Font = New Font("Yekan Bakh FaNum", 11.25F, FontStyle.Regular, GraphicsUnit.Point)
        CmbPaperSize.FormattingEnabled = True
        CmbPaperSize.Location = New Point(654, 26)
        CmbPaperSize.Name = "CmbPaperSize"
        CmbPaperSize.Size = New Size(62, 28)
        CmbPaperSize.TabIndex = 99
        ' 
        ' BtnEdit
        ' 
        BtnEdit.Anchor = AnchorStyles.Top
        BtnEdit.BackColor = Color.Gray
        BtnEdit.FlatAppearance.BorderColor = Color.White
        BtnEdit.FlatStyle = FlatStyle.Flat
        BtnEdit.Font = New Font("B Nazanin", 12F, FontStyle.Bold, GraphicsUnit.Point)
        BtnEdit.Image = CType(resources.GetObject("BtnEdit.Image"), Image)
        BtnEdit.ImageAlign = ContentAlignment.MiddleRight
        BtnEdit.Location = New Point(643, 87)
        BtnEdit.Name = "BtnEdit"
        BtnEdit.RightToLeft = RightToLeft.Yes
        BtnEdit.Size = New Size(115, 50)
        BtnEdit.TabIndex = 159
        BtnEdit.Text = "ویرایش"
        BtnEdit.TextAlign = ContentAlignment.MiddleLeft
        BtnEdit.UseVisualStyleBackColor = False
        ' 
        ' ReportEditorForm
        ' 
        AutoScaleDimensions = New SizeF(7F, 15F)
        AutoScaleMode = AutoScaleMode.Font
        AutoScroll = True
        BackColor = Color.Gray
        ClientSize = New Size(787, 597)
        Controls.Add(BtnEdit)
        Controls.Add(CmbPaperSize)
        Controls.Add(TlPnlDate)
        Controls.Add(BtnPreview)
        Controls.Add(BtnPrintFIR)
        Controls.Add(BtnReset)
        Controls.Add(BtnClose)
        Name = "FrmPrintFIR"
        StartPosition = FormStartPosition.CenterScreen
        WindowState = FormWindowState.Maximized
        TlPnlDate.ResumeLayout(False)
        ResumeLayout(False)
    End Sub

    Private PrintPreviewDialog1 As PrintPreviewDialog
    Private PrintDocument1 As PrintDocument
    Private ComboBox1 As ComboBox
    Private TlPnlDate As Panel
    Private RichTextBox6 As RichTextBox
    Private CmbFirBofName As ComboBox
    Private BtnPreview As Button
    Private BtnPrintFIR As Button
    Private BtnReset As Button
    Private BtnClose As Button
    Private FileDate As RichTextBox
    Private RichTextBox1 As RichTextBox
    Private Filemore As RichTextBox
    Private Sign2 As RichTextBox
    Private CmbPaperSize As ComboBox
    Private BtnEdit As Button
End Class
End Namespace
