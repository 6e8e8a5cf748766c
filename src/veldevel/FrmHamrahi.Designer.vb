Imports App.Strings

Namespace veldevel
Partial Class FrmHamrahi
    Inherits Form

    ' NOTE: The following procedure is required by the Windows Form Designer
    ' It can be modified using the Windows Form Designer.  
    ' Do not modify it using the code editor.
    Protected Overrides Sub Dispose(disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Private Sub InitializeComponent()
        pnlShadow = New Panel()
        GroupBox1 = New GroupBox()
        _firstComboBox = New ComboBox()
        _secondComboBox = New ComboBox()
        _firstLabel = New Label()
        _secondLabel = New Label()
        btnExit = New Button()
        btnOk = New Button()
        btnAdd = New Button()
        btnCancel = New Button()
        pnlShadow.SuspendLayout()
        GroupBox1.SuspendLayout()
        SuspendLayout()
        ' 
        ' pnlShadow
        ' 
        pnlShadow.BackColor = Color.Gray
        pnlShadow.Controls.Add(btnCancel)
        pnlShadow.Controls.Add(GroupBox1)
        pnlShadow.Controls.Add(btnExit)
        pnlShadow.Controls.Add(btnOk)
        pnlShadow.Controls.Add(btnAdd)
        pnlShadow.Dock = DockStyle.Fill
        pnlShadow.Location = New Point(0, 0)
        pnlShadow.Name = StringTable.GetString117()
        pnlShadow.Size = New Size(611, 277)
        pnlShadow.TabIndex = 0
        ' 
        ' GroupBox1
        ' 
        GroupBox1.Controls.Add(_firstComboBox)
        GroupBox1.Controls.Add(_secondComboBox)
        GroupBox1.Controls.Add(_firstLabel)
        GroupBox1.Controls.Add(_secondLabel)
        GroupBox1.Font = New Font(StringTable.GetString0(), 14.25F, FontStyle.Regular, GraphicsUnit.Point)
        GroupBox1.Location = New Point(103, 12)
        GroupBox1.Name = StringTable.GetString243()
        GroupBox1.RightToLeft = RightToLeft.Yes
        GroupBox1.Size = New Size(423, 161)
        GroupBox1.TabIndex = 33
        GroupBox1.TabStop = False
        GroupBox1.Text = StringTable.GetString1034()
        ' 
        ' _firstComboBox
        ' 
        _firstComboBox.AllowDrop = True
        _firstComboBox.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        _firstComboBox.AutoCompleteMode = AutoCompleteMode.Suggest
        _firstComboBox.AutoCompleteSource = AutoCompleteSource.ListItems
        _firstComboBox.BackColor = Color.LightGray
        _firstComboBox.DropDownHeight = 150
        _firstComboBox.DropDownWidth = 80
        _firstComboBox.FlatStyle = FlatStyle.System
        _firstComboBox.Font = New Font(StringTable.GetString0(), 14.25F, FontStyle.Bold, GraphicsUnit.Point)
        _firstComboBox.FormattingEnabled = True
        _firstComboBox.IntegralHeight = False
        _firstComboBox.Location = New Point(17, 41)
        _firstComboBox.Margin = New Padding(3, 3, 5, 3)
        _firstComboBox.MaxDropDownItems = 12
        _firstComboBox.Name = StringTable.GetCachedString2270()
        _firstComboBox.RightToLeft = RightToLeft.Yes
        _firstComboBox.Size = New Size(319, 40)
        _firstComboBox.Sorted = True
        _firstComboBox.TabIndex = 1
        ' 
        ' _secondComboBox
        ' 
        _secondComboBox.AllowDrop = True
        _secondComboBox.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        _secondComboBox.AutoCompleteMode = AutoCompleteMode.Suggest
        _secondComboBox.AutoCompleteSource = AutoCompleteSource.ListItems
        _secondComboBox.BackColor = Color.LightGray
        _secondComboBox.DropDownHeight = 150
        _secondComboBox.DropDownWidth = 80
        _secondComboBox.FlatStyle = FlatStyle.System
        _secondComboBox.Font = New Font(StringTable.GetString0(), 15F, FontStyle.Bold, GraphicsUnit.Point)
        _secondComboBox.FormattingEnabled = True
        _secondComboBox.IntegralHeight = False
        _secondComboBox.Location = New Point(17, 107)
        _secondComboBox.Margin = New Padding(3, 3, 5, 3)
        _secondComboBox.MaxDropDownItems = 12
        _secondComboBox.Name = StringTable.GetCachedString2271()
        _secondComboBox.RightToLeft = RightToLeft.Yes
        _secondComboBox.Size = New Size(319, 42)
        _secondComboBox.Sorted = True
        _secondComboBox.TabIndex = 2
        ' 
        ' _firstLabel
        ' 
        _firstLabel.Font = New Font(StringTable.GetString0(), 14.25F, FontStyle.Bold Or FontStyle.Underline, GraphicsUnit.Point)
        _firstLabel.Location = New Point(327, 39)
        _firstLabel.Name = StringTable.GetCachedString2272()
        _firstLabel.RightToLeft = RightToLeft.Yes
        _firstLabel.Size = New Size(86, 34)
        _firstLabel.TabIndex = 24
        _firstLabel.Text = StringTable.GetCachedString2273()
        ' 
        ' _secondLabel
        ' 
        _secondLabel.Font = New Font(StringTable.GetString0(), 14.25F, FontStyle.Bold Or FontStyle.Underline, GraphicsUnit.Point)
        _secondLabel.Location = New Point(336, 104)
        _secondLabel.Name = StringTable.GetCachedString2274()
        _secondLabel.RightToLeft = RightToLeft.Yes
        _secondLabel.Size = New Size(78, 34)
        _secondLabel.TabIndex = 32
        _secondLabel.Text = StringTable.GetString155()
        ' 
        ' btnExit
        ' 
        btnExit.BackColor = Color.Gray
        btnExit.FlatAppearance.BorderSize = 0
        btnExit.FlatStyle = FlatStyle.Flat
        btnExit.Font = New Font(StringTable.GetString0(), 12F, FontStyle.Bold, GraphicsUnit.Point)
        btnExit.Location = New Point(134, 202)
        btnExit.Name = StringTable.GetString247()
        btnExit.RightToLeft = RightToLeft.Yes
        btnExit.Size = New Size(100, 45)
        btnExit.TabIndex = 30
        btnExit.TextAlign = ContentAlignment.MiddleLeft
        btnExit.UseVisualStyleBackColor = False
        ' 
        ' btnOk
        ' 
        btnOk.BackColor = Color.Gray
        btnOk.FlatAppearance.BorderSize = 0
        btnOk.FlatStyle = FlatStyle.Flat
        btnOk.Font = New Font(StringTable.GetString0(), 12F, FontStyle.Bold, GraphicsUnit.Point)
        btnOk.Location = New Point(263, 202)
        btnOk.Name = StringTable.GetString248()
        btnOk.Size = New Size(100, 45)
        btnOk.TabIndex = 29
        btnOk.TextAlign = ContentAlignment.MiddleRight
        btnOk.UseVisualStyleBackColor = False
        ' 
        ' btnAdd
        ' 
        btnAdd.BackColor = Color.Gray
        btnAdd.FlatAppearance.BorderSize = 0
        btnAdd.FlatStyle = FlatStyle.Flat
        btnAdd.Font = New Font(StringTable.GetString0(), 12F, FontStyle.Bold, GraphicsUnit.Point)
        btnAdd.Location = New Point(263, 202)
        btnAdd.Name = StringTable.GetString249()
        btnAdd.RightToLeft = RightToLeft.Yes
        btnAdd.Size = New Size(100, 45)
        btnAdd.TabIndex = 28
        btnAdd.TextAlign = ContentAlignment.MiddleLeft
        btnAdd.UseVisualStyleBackColor = False
        ' 
        ' btnCancel
        ' 
        btnCancel.BackColor = Color.Gray
        btnCancel.FlatAppearance.BorderSize = 0
        btnCancel.FlatAppearance.MouseOverBackColor = Color.CornflowerBlue
        btnCancel.FlatStyle = FlatStyle.Flat
        btnCancel.Font = New Font(StringTable.GetString0(), 12F, FontStyle.Bold, GraphicsUnit.Point)
        btnCancel.Location = New Point(393, 202)
        btnCancel.Name = StringTable.GetCachedString2275()
        btnCancel.RightToLeft = RightToLeft.Yes
        btnCancel.Size = New Size(100, 45)
        btnCancel.TabIndex = 57
        btnCancel.TextAlign = ContentAlignment.MiddleLeft
        btnCancel.UseVisualStyleBackColor = False
        ' 
        ' FrmHamrahi
        ' 
        AutoScaleDimensions = New SizeF(7F, 15F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(611, 277)
        ControlBox = False
        Controls.Add(pnlShadow)
        Name = StringTable.GetCachedString2276()
        StartPosition = FormStartPosition.CenterScreen
        pnlShadow.ResumeLayout(False)
        GroupBox1.ResumeLayout(False)
        ResumeLayout(False)
    End Sub

    Friend _firstLabel As Label
    Friend _secondComboBox As ComboBox
    Friend _firstComboBox As ComboBox
    Friend _secondLabel As Label
    Private pnlShadow As Panel
    Private btnExit As Button
    Private btnOk As Button
    Private btnAdd As Button
    Private GroupBox1 As GroupBox
    Private btnCancel As Button
End Class
End Namespace
