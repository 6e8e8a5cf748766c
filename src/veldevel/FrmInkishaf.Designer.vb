Imports App.Strings
Namespace veldevel
Partial Class FrmInkishaf
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    Private pnl_background As Panel
    Private rTextBoxResult As RichTextBox
    Private btnAdd As Button
    Private btnEdit As Button
    Private btnCancel As Button
    Private grbResult As System.Windows.Forms.GroupBox
    Protected Overrides Sub Dispose(disposing As Boolean)
        If disposing AndAlso (components IsNot Nothing) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Private Sub InitializeComponent()
        Me.pnl_background = New System.Windows.Forms.Panel()
        Me.grbResult = New System.Windows.Forms.GroupBox()
        Me.rTextBoxResult = New System.Windows.Forms.RichTextBox()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnEdit = New System.Windows.Forms.Button()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.pnl_background.SuspendLayout()
        Me.grbResult.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnl_background
        '
        Me.pnl_background.BackColor = System.Drawing.Color.Gray
        Me.pnl_background.Controls.Add(Me.grbResult)
        Me.pnl_background.Controls.Add(Me.btnCancel)
        Me.pnl_background.Controls.Add(Me.btnEdit)
        Me.pnl_background.Controls.Add(Me.btnAdd)
        Me.pnl_background.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnl_background.Location = New System.Drawing.Point(0, 0)
        Me.pnl_background.Name = StringTable.GetString117()
        Me.pnl_background.Size = New System.Drawing.Size(724, 450)
        Me.pnl_background.TabIndex = 4
        '
        'grbResult
        '
        Me.grbResult.Controls.Add(Me.rTextBoxResult)
        Me.grbResult.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.grbResult.Location = New System.Drawing.Point(12, 12)
        Me.grbResult.Name = StringTable.GetString243()
        Me.grbResult.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.grbResult.Size = New System.Drawing.Size(670, 339)
        Me.grbResult.TabIndex = 34
        Me.grbResult.TabStop = False
        Me.grbResult.Text = StringTable.GetGroupBoxText()
        '
        'rTextBoxResult
        '
        Me.rTextBoxResult.BackColor = System.Drawing.Color.LightGray
        Me.rTextBoxResult.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rTextBoxResult.Font = New System.Drawing.Font(StringTable.GetString0(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.rTextBoxResult.Location = New System.Drawing.Point(3, 36)
        Me.rTextBoxResult.Name = StringTable.GetRichTextBoxName()
        Me.rTextBoxResult.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.rTextBoxResult.Size = New System.Drawing.Size(664, 300)
        Me.rTextBoxResult.TabIndex = 1
        Me.rTextBoxResult.Text = StringTable.GetString246()
        AddHandler Me.rTextBoxResult.TextChanged, AddressOf Me.rTextBoxResult_TextChanged
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.Color.Gray
        Me.btnCancel.FlatAppearance.BorderSize = 0
        Me.btnCancel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.CornflowerBlue
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCancel.Font = New System.Drawing.Font(StringTable.GetString0(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.btnCancel.Location = New System.Drawing.Point(159, 376)
        Me.btnCancel.Name = StringTable.GetString247()
        Me.btnCancel.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btnCancel.Size = New System.Drawing.Size(100, 50)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'btnEdit
        '
        Me.btnEdit.BackColor = System.Drawing.Color.Gray
        Me.btnEdit.FlatAppearance.BorderSize = 0
        Me.btnEdit.FlatAppearance.MouseOverBackColor = System.Drawing.Color.CornflowerBlue
        Me.btnEdit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEdit.Font = New System.Drawing.Font(StringTable.GetString0(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.btnEdit.Location = New System.Drawing.Point(416, 376)
        Me.btnEdit.Name = StringTable.GetString248()
        Me.btnEdit.Size = New System.Drawing.Size(100, 50)
        Me.btnEdit.TabIndex = 4
        Me.btnEdit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEdit.UseVisualStyleBackColor = False
        '
        'btnAdd
        '
        Me.btnAdd.BackColor = System.Drawing.Color.Gray
        Me.btnAdd.FlatAppearance.BorderSize = 0
        Me.btnAdd.FlatAppearance.MouseOverBackColor = System.Drawing.Color.CornflowerBlue
        Me.btnAdd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAdd.Font = New System.Drawing.Font(StringTable.GetString0(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.btnAdd.Location = New System.Drawing.Point(417, 376)
        Me.btnAdd.Name = StringTable.GetString249()
        Me.btnAdd.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btnAdd.Size = New System.Drawing.Size(100, 50)
        Me.btnAdd.TabIndex = 2
        Me.btnAdd.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAdd.UseVisualStyleBackColor = False
        '
        'FrmInkishaf
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(724, 450)
        Me.Controls.Add(Me.pnl_background)
        Me.Name = StringTable.GetFormName()
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.pnl_background.ResumeLayout(False)
        Me.grbResult.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
