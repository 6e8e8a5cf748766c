Imports App.Strings

Namespace veldevel
Partial Class FrmMobileIMEI
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Panel11 = New Panel()
        GroupBox20 = New GroupBox()
        _primaryTextBox = New TextBox()
        _primaryLabel = New Label()
        _secondaryLabel = New Label()
        _secondaryTextBox = New TextBox()
        CmdNew = New Button()
        CmdCancel = New Button()
        CmdSave = New Button()
        Panel11.SuspendLayout()
        GroupBox20.SuspendLayout()
        SuspendLayout()
        ' 
        ' Panel11
        ' 
        Panel11.BackColor = Color.Gray
        Panel11.Controls.Add(GroupBox20)
        Panel11.Controls.Add(CmdNew)
        Panel11.Controls.Add(CmdCancel)
        Panel11.Controls.Add(CmdSave)
        Panel11.Dock = DockStyle.Fill
        Panel11.Location = New Point(0, 0)
        Panel11.Name = StringTable.GetString2735()
        Panel11.Size = New Size(677, 244)
        Panel11.TabIndex = 0
        ' 
        ' GroupBox20
        ' 
        GroupBox20.Controls.Add(_primaryTextBox)
        GroupBox20.Controls.Add(_primaryLabel)
        GroupBox20.Controls.Add(_secondaryLabel)
        GroupBox20.Controls.Add(_secondaryTextBox)
        GroupBox20.Font = New Font(StringTable.GetString0(), 14.25F, FontStyle.Regular, GraphicsUnit.Point)
        GroupBox20.Location = New Point(12, 12)
        GroupBox20.Name = StringTable.GetString161()
        GroupBox20.RightToLeft = RightToLeft.Yes
        GroupBox20.Size = New Size(651, 126)
        GroupBox20.TabIndex = 40
        GroupBox20.TabStop = False
        GroupBox20.Text = StringTable.GetString2736()
        ' 
        ' _primaryTextBox
        ' 
        _primaryTextBox.BackColor = Color.LightGray
        _primaryTextBox.BorderStyle = BorderStyle.FixedSingle
        _primaryTextBox.Font = New Font(StringTable.GetString0(), 15.75F, FontStyle.Regular, GraphicsUnit.Point)
        _primaryTextBox.Location = New Point(393, 52)
        _primaryTextBox.Name = StringTable.GetString1044()
        _primaryTextBox.RightToLeft = RightToLeft.Yes
        _primaryTextBox.Size = New Size(163, 43)
        _primaryTextBox.TabIndex = 1
        _primaryTextBox.TextAlign = HorizontalAlignment.Center
        ' 
        ' _primaryLabel
        ' 
        _primaryLabel.Font = New Font(StringTable.GetString0(), 14.25F, FontStyle.Regular, GraphicsUnit.Point)
        _primaryLabel.Location = New Point(562, 53)
        _primaryLabel.Name = StringTable.GetString2737()
        _primaryLabel.RightToLeft = RightToLeft.Yes
        _primaryLabel.Size = New Size(76, 34)
        _primaryLabel.TabIndex = 2
        _primaryLabel.Text = StringTable.GetString155()
        ' 
        ' _secondaryLabel
        ' 
        _secondaryLabel.Font = New Font(StringTable.GetString0(), 14.25F, FontStyle.Regular, GraphicsUnit.Point)
        _secondaryLabel.Location = New Point(300, 53)
        _secondaryLabel.Name = StringTable.GetString2738()
        _secondaryLabel.RightToLeft = RightToLeft.Yes
        _secondaryLabel.Size = New Size(79, 34)
        _secondaryLabel.TabIndex = 4
        _secondaryLabel.Text = StringTable.GetString2739()
        ' 
        ' _secondaryTextBox
        ' 
        _secondaryTextBox.BackColor = Color.LightGray
        _secondaryTextBox.BorderStyle = BorderStyle.FixedSingle
        _secondaryTextBox.Font = New Font(StringTable.GetString0(), 15.75F, FontStyle.Regular, GraphicsUnit.Point)
        _secondaryTextBox.Location = New Point(17, 52)
        _secondaryTextBox.Name = StringTable.GetString1045()
        _secondaryTextBox.RightToLeft = RightToLeft.Yes
        _secondaryTextBox.Size = New Size(277, 43)
        _secondaryTextBox.TabIndex = 2
        _secondaryTextBox.TextAlign = HorizontalAlignment.Center
        ' 
        ' CmdNew
        ' 
        CmdNew.BackColor = Color.Gray
        CmdNew.FlatAppearance.BorderSize = 0
        CmdNew.FlatAppearance.MouseOverBackColor = Color.CornflowerBlue
        CmdNew.FlatStyle = FlatStyle.Flat
        CmdNew.Font = New Font(StringTable.GetString0(), 12F, FontStyle.Bold, GraphicsUnit.Point)
        CmdNew.Location = New Point(165, 173)
        CmdNew.Name = StringTable.GetString247()
        CmdNew.RightToLeft = RightToLeft.Yes
        CmdNew.Size = New Size(100, 50)
        CmdNew.TabIndex = 4
        CmdNew.TextAlign = ContentAlignment.MiddleLeft
        CmdNew.UseVisualStyleBackColor = False
        ' 
        ' CmdCancel
        ' 
        CmdCancel.BackColor = Color.Gray
        CmdCancel.FlatAppearance.BorderSize = 0
        CmdCancel.FlatAppearance.MouseOverBackColor = Color.CornflowerBlue
        CmdCancel.FlatStyle = FlatStyle.Flat
        CmdCancel.Font = New Font(StringTable.GetString0(), 12F, FontStyle.Bold, GraphicsUnit.Point)
        CmdCancel.Location = New Point(380, 174)
        CmdCancel.Name = StringTable.GetString248()
        CmdCancel.Size = New Size(100, 50)
        CmdCancel.TabIndex = 5
        CmdCancel.TextAlign = ContentAlignment.MiddleRight
        CmdCancel.UseVisualStyleBackColor = False
        ' 
        ' CmdSave
        ' 
        CmdSave.BackColor = Color.Gray
        CmdSave.FlatAppearance.BorderSize = 0
        CmdSave.FlatAppearance.MouseOverBackColor = Color.CornflowerBlue
        CmdSave.FlatStyle = FlatStyle.Flat
        CmdSave.Font = New Font(StringTable.GetString0(), 12F, FontStyle.Bold, GraphicsUnit.Point)
        CmdSave.Location = New Point(380, 173)
        CmdSave.Name = StringTable.GetString249()
        CmdSave.RightToLeft = RightToLeft.Yes
        CmdSave.Size = New Size(100, 50)
        CmdSave.TabIndex = 3
        CmdSave.TextAlign = ContentAlignment.MiddleLeft
        CmdSave.UseVisualStyleBackColor = False
        ' 
        ' FrmMobileIMEI
        ' 
        AutoScaleDimensions = New SizeF(7F, 15F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(677, 244)
        ControlBox = False
        Controls.Add(Panel11)
        MaximizeBox = False
        MinimizeBox = False
        Name = StringTable.GetString2740()
        StartPosition = FormStartPosition.CenterScreen
        Panel11.ResumeLayout(False)
        GroupBox20.ResumeLayout(False)
        GroupBox20.PerformLayout()
        ResumeLayout(False)
    End Sub
    Private Panel11 As Panel
    Friend _secondaryTextBox As TextBox
    Friend _secondaryLabel As Label
    Friend _primaryTextBox As TextBox
    Friend _primaryLabel As Label
    Private CmdNew As Button
    Private CmdCancel As Button
    Private CmdSave As Button
    Private GroupBox20 As GroupBox
End Class
End Namespace
