Imports App.Strings

Namespace FirEditing
    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
    Partial Class MainForm
        Inherits Form

        'Form overrides dispose to clean up the component list.
        <DebuggerNonUserCode()>
        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            Try
                If disposing AndAlso components IsNot Nothing Then
                    components.Dispose()
                End If
            Finally
                MyBase.Dispose(disposing)
            End Try
        End Sub

        'Required by the Windows Form Designer
        Private components As System.ComponentModel.IContainer

        'NOTE: The following procedure is required by the Windows Form Designer
        'It can be modified using the Windows Form Designer.  
        'Do not modify it using the code editor.
        <DebuggerStepThrough()>
        Private Sub InitializeComponent()
            ButtonRow1Col6 = New Button()
            ButtonRow1Col5 = New Button()
            ButtonRow1Col4 = New Button()
            ButtonRow2Col1 = New Button()
            ButtonRow2Col2 = New Button()
            ButtonRow2Col3 = New Button()
            ButtonRow2Col4 = New Button()
            ButtonRow2Col5 = New Button()
            ButtonRow2Col6 = New Button()
            ButtonRow1Col1 = New Button()
            ButtonRow1Col2 = New Button()
            ButtonRow1Col3 = New Button()
            ButtonRow3Col3 = New Button()
            ButtonRow3Col2 = New Button()
            ButtonRow3Col1 = New Button()
            ButtonRow4Col6 = New Button()
            ButtonRow4Col5 = New Button()
            ButtonRow4Col4 = New Button()
            ButtonRow4Col3 = New Button()
            ButtonRow4Col2 = New Button()
            ButtonRow4Col1 = New Button()
            ButtonRow3Col4 = New Button()
            ButtonRow3Col5 = New Button()
            ButtonRow3Col6 = New Button()
            ButtonRow5Col3 = New Button()
            ButtonRow5Col2 = New Button()
            ButtonRow5Col1 = New Button()
            ButtonRow5Col4 = New Button()
            ButtonRow5Col5 = New Button()
            ButtonRow5Col6 = New Button()
            SuspendLayout()
            ' 
            ' ButtonRow1Col6
            ' 
            ButtonRow1Col6.BackColor = SystemColors.ActiveCaption
            ButtonRow1Col6.Font = New Font(StringTable.GetString0(), 12F, FontStyle.Bold, GraphicsUnit.Point)
            ButtonRow1Col6.Location = New Point(688, 22)
            ButtonRow1Col6.Name = StringTable.GetString1()
            ButtonRow1Col6.Size = New Size(91, 36)
            ButtonRow1Col6.TabIndex = 0
            ButtonRow1Col6.Text = StringTable.GetString2()
            ButtonRow1Col6.UseVisualStyleBackColor = False
            ' 
            ' ButtonRow1Col5
            ' 
            ButtonRow1Col5.BackColor = SystemColors.ActiveCaption
            ButtonRow1Col5.Font = New Font(StringTable.GetString0(), 12F, FontStyle.Bold, GraphicsUnit.Point)
            ButtonRow1Col5.Location = New Point(553, 22)
            ButtonRow1Col5.Name = StringTable.GetString3()
            ButtonRow1Col5.Size = New Size(91, 36)
            ButtonRow1Col5.TabIndex = 1
            ButtonRow1Col5.Text = StringTable.GetString4()
            ButtonRow1Col5.UseVisualStyleBackColor = False
            ' 
            ' ButtonRow1Col4
            ' 
            ButtonRow1Col4.BackColor = SystemColors.ActiveCaption
            ButtonRow1Col4.Font = New Font(StringTable.GetString0(), 12F, FontStyle.Bold, GraphicsUnit.Point)
            ButtonRow1Col4.Location = New Point(418, 22)
            ButtonRow1Col4.Name = StringTable.GetString5()
            ButtonRow1Col4.Size = New Size(91, 36)
            ButtonRow1Col4.TabIndex = 2
            ButtonRow1Col4.Text = StringTable.GetString6()
            ButtonRow1Col4.UseVisualStyleBackColor = False
            ' 
            ' ButtonRow2Col1
            ' 
            ButtonRow2Col1.BackColor = SystemColors.ActiveCaption
            ButtonRow2Col1.Font = New Font(StringTable.GetString0(), 12F, FontStyle.Bold, GraphicsUnit.Point)
            ButtonRow2Col1.Location = New Point(23, 81)
            ButtonRow2Col1.Name = StringTable.GetString7()
            ButtonRow2Col1.Size = New Size(91, 36)
            ButtonRow2Col1.TabIndex = 11
            ButtonRow2Col1.Text = StringTable.GetString8()
            ButtonRow2Col1.UseVisualStyleBackColor = False
            ' 
            ' ButtonRow2Col2
            ' 
            ButtonRow2Col2.BackColor = SystemColors.ActiveCaption
            ButtonRow2Col2.Font = New Font(StringTable.GetString0(), 12F, FontStyle.Bold, GraphicsUnit.Point)
            ButtonRow2Col2.Location = New Point(155, 81)
            ButtonRow2Col2.Name = StringTable.GetString9()
            ButtonRow2Col2.Size = New Size(91, 36)
            ButtonRow2Col2.TabIndex = 10
            ButtonRow2Col2.Text = StringTable.GetString10()
            ButtonRow2Col2.UseVisualStyleBackColor = False
            ' 
            ' ButtonRow2Col3
            ' 
            ButtonRow2Col3.BackColor = SystemColors.ActiveCaption
            ButtonRow2Col3.Font = New Font(StringTable.GetString0(), 12F, FontStyle.Bold, GraphicsUnit.Point)
            ButtonRow2Col3.Location = New Point(284, 81)
            ButtonRow2Col3.Name = StringTable.GetString11()
            ButtonRow2Col3.Size = New Size(91, 36)
            ButtonRow2Col3.TabIndex = 9
            ButtonRow2Col3.Text = StringTable.GetString12()
            ButtonRow2Col3.UseVisualStyleBackColor = False
            ' 
            ' ButtonRow2Col4
            ' 
            ButtonRow2Col4.BackColor = SystemColors.ActiveCaption
            ButtonRow2Col4.Font = New Font(StringTable.GetString0(), 12F, FontStyle.Bold, GraphicsUnit.Point)
            ButtonRow2Col4.Location = New Point(418, 81)
            ButtonRow2Col4.Name = StringTable.GetString13()
            ButtonRow2Col4.Size = New Size(91, 36)
            ButtonRow2Col4.TabIndex = 8
            ButtonRow2Col4.Text = StringTable.GetString14()
            ButtonRow2Col4.UseVisualStyleBackColor = False
            ' 
            ' ButtonRow2Col5
            ' 
            ButtonRow2Col5.BackColor = SystemColors.ActiveCaption
            ButtonRow2Col5.Font = New Font(StringTable.GetString0(), 12F, FontStyle.Bold, GraphicsUnit.Point)
            ButtonRow2Col5.Location = New Point(553, 81)
            ButtonRow2Col5.Name = StringTable.GetString15()
            ButtonRow2Col5.Size = New Size(91, 36)
            ButtonRow2Col5.TabIndex = 7
            ButtonRow2Col5.Text = StringTable.GetString16()
            ButtonRow2Col5.UseVisualStyleBackColor = False
            ' 
            ' ButtonRow2Col6
            ' 
            ButtonRow2Col6.BackColor = SystemColors.ActiveCaption
            ButtonRow2Col6.Font = New Font(StringTable.GetString0(), 12F, FontStyle.Bold, GraphicsUnit.Point)
            ButtonRow2Col6.Location = New Point(688, 81)
            ButtonRow2Col6.Name = StringTable.GetString17()
            ButtonRow2Col6.Size = New Size(91, 36)
            ButtonRow2Col6.TabIndex = 6
            ButtonRow2Col6.Text = StringTable.GetString18()
            ButtonRow2Col6.UseVisualStyleBackColor = False
            ' 
            ' ButtonRow1Col1
            ' 
            ButtonRow1Col1.BackColor = SystemColors.ActiveCaption
            ButtonRow1Col1.Font = New Font(StringTable.GetString0(), 12F, FontStyle.Bold, GraphicsUnit.Point)
            ButtonRow1Col1.Location = New Point(23, 22)
            ButtonRow1Col1.Name = StringTable.GetString19()
            ButtonRow1Col1.Size = New Size(91, 36)
            ButtonRow1Col1.TabIndex = 5
            ButtonRow1Col1.Text = StringTable.GetString20()
            ButtonRow1Col1.UseVisualStyleBackColor = False
            ' 
            ' ButtonRow1Col2
            ' 
            ButtonRow1Col2.BackColor = SystemColors.ActiveCaption
            ButtonRow1Col2.Font = New Font(StringTable.GetString0(), 12F, FontStyle.Bold, GraphicsUnit.Point)
            ButtonRow1Col2.Location = New Point(155, 22)
            ButtonRow1Col2.Name = StringTable.GetString21()
            ButtonRow1Col2.Size = New Size(91, 36)
            ButtonRow1Col2.TabIndex = 4
            ButtonRow1Col2.Text = StringTable.GetString22()
            ButtonRow1Col2.UseVisualStyleBackColor = False
            ' 
            ' ButtonRow1Col3
            ' 
            ButtonRow1Col3.BackColor = SystemColors.ActiveCaption
            ButtonRow1Col3.Font = New Font(StringTable.GetString0(), 12F, FontStyle.Bold, GraphicsUnit.Point)
            ButtonRow1Col3.Location = New Point(284, 22)
            ButtonRow1Col3.Name = StringTable.GetString23()
            ButtonRow1Col3.Size = New Size(91, 36)
            ButtonRow1Col3.TabIndex = 3
            ButtonRow1Col3.Text = StringTable.GetString24()
            ButtonRow1Col3.UseVisualStyleBackColor = False
            ' 
            ' ButtonRow3Col3
            ' 
            ButtonRow3Col3.BackColor = SystemColors.ActiveCaption
            ButtonRow3Col3.Font = New Font(StringTable.GetString0(), 12F, FontStyle.Bold, GraphicsUnit.Point)
            ButtonRow3Col3.Location = New Point(284, 145)
            ButtonRow3Col3.Name = StringTable.GetString25()
            ButtonRow3Col3.Size = New Size(91, 36)
            ButtonRow3Col3.TabIndex = 26
            ButtonRow3Col3.Text = StringTable.GetString26()
            ButtonRow3Col3.UseVisualStyleBackColor = False
            ' 
            ' ButtonRow3Col2
            ' 
            ButtonRow3Col2.BackColor = SystemColors.ActiveCaption
            ButtonRow3Col2.Font = New Font(StringTable.GetString0(), 12F, FontStyle.Bold, GraphicsUnit.Point)
            ButtonRow3Col2.Location = New Point(155, 145)
            ButtonRow3Col2.Name = StringTable.GetString27()
            ButtonRow3Col2.Size = New Size(91, 36)
            ButtonRow3Col2.TabIndex = 25
            ButtonRow3Col2.Text = StringTable.GetString28()
            ButtonRow3Col2.UseVisualStyleBackColor = False
            ' 
            ' ButtonRow3Col1
            ' 
            ButtonRow3Col1.BackColor = SystemColors.ActiveCaption
            ButtonRow3Col1.Font = New Font(StringTable.GetString0(), 12F, FontStyle.Bold, GraphicsUnit.Point)
            ButtonRow3Col1.Location = New Point(23, 145)
            ButtonRow3Col1.Name = StringTable.GetString29()
            ButtonRow3Col1.Size = New Size(91, 36)
            ButtonRow3Col1.TabIndex = 24
            ButtonRow3Col1.Text = StringTable.GetString30()
            ButtonRow3Col1.UseVisualStyleBackColor = False
            ' 
            ' ButtonRow4Col6
            ' 
            ButtonRow4Col6.BackColor = SystemColors.ActiveCaption
            ButtonRow4Col6.Font = New Font(StringTable.GetString0(), 12F, FontStyle.Bold, GraphicsUnit.Point)
            ButtonRow4Col6.Location = New Point(688, 204)
            ButtonRow4Col6.Name = StringTable.GetString31()
            ButtonRow4Col6.Size = New Size(91, 36)
            ButtonRow4Col6.TabIndex = 23
            ButtonRow4Col6.Text = StringTable.GetString32()
            ButtonRow4Col6.UseVisualStyleBackColor = False
            ' 
            ' ButtonRow4Col5
            ' 
            ButtonRow4Col5.BackColor = SystemColors.ActiveCaption
            ButtonRow4Col5.Font = New Font(StringTable.GetString0(), 12F, FontStyle.Bold, GraphicsUnit.Point)
            ButtonRow4Col5.Location = New Point(553, 204)
            ButtonRow4Col5.Name = StringTable.GetString33()
            ButtonRow4Col5.Size = New Size(91, 36)
            ButtonRow4Col5.TabIndex = 22
            ButtonRow4Col5.Text = StringTable.GetString34()
            ButtonRow4Col5.UseVisualStyleBackColor = False
            ' 
            ' ButtonRow4Col4
            ' 
            ButtonRow4Col4.BackColor = SystemColors.ActiveCaption
            ButtonRow4Col4.Font = New Font(StringTable.GetString0(), 12F, FontStyle.Bold, GraphicsUnit.Point)
            ButtonRow4Col4.Location = New Point(418, 204)
            ButtonRow4Col4.Name = StringTable.GetString35()
            ButtonRow4Col4.Size = New Size(91, 36)
            ButtonRow4Col4.TabIndex = 21
            ButtonRow4Col4.Text = StringTable.GetString36()
            ButtonRow4Col4.UseVisualStyleBackColor = False
            ' 
            ' ButtonRow4Col3
            ' 
            ButtonRow4Col3.BackColor = SystemColors.ActiveCaption
            ButtonRow4Col3.Font = New Font(StringTable.GetString0(), 12F, FontStyle.Bold, GraphicsUnit.Point)
            ButtonRow4Col3.Location = New Point(284, 204)
            ButtonRow4Col3.Name = StringTable.GetString37()
            ButtonRow4Col3.Size = New Size(91, 36)
            ButtonRow4Col3.TabIndex = 20
            ButtonRow4Col3.Text = StringTable.GetString38()
            ButtonRow4Col3.UseVisualStyleBackColor = False
            ' 
            ' ButtonRow4Col2
            ' 
            ButtonRow4Col2.BackColor = SystemColors.ActiveCaption
            ButtonRow4Col2.Font = New Font(StringTable.GetString0(), 12F, FontStyle.Bold, GraphicsUnit.Point)
            ButtonRow4Col2.Location = New Point(155, 204)
            ButtonRow4Col2.Name = StringTable.GetString39()
            ButtonRow4Col2.Size = New Size(91, 36)
            ButtonRow4Col2.TabIndex = 19
            ButtonRow4Col2.Text = StringTable.GetString40()
            ButtonRow4Col2.UseVisualStyleBackColor = False
            ' 
            ' ButtonRow4Col1
            ' 
            ButtonRow4Col1.BackColor = SystemColors.ActiveCaption
            ButtonRow4Col1.Font = New Font(StringTable.GetString0(), 12F, FontStyle.Bold, GraphicsUnit.Point)
            ButtonRow4Col1.Location = New Point(23, 204)
            ButtonRow4Col1.Name = StringTable.GetString41()
            ButtonRow4Col1.Size = New Size(91, 36)
            ButtonRow4Col1.TabIndex = 18
            ButtonRow4Col1.Text = StringTable.GetString42()
            ButtonRow4Col1.UseVisualStyleBackColor = False
            ' 
            ' ButtonRow3Col4
            ' 
            ButtonRow3Col4.BackColor = SystemColors.ActiveCaption
            ButtonRow3Col4.Font = New Font(StringTable.GetString0(), 12F, FontStyle.Bold, GraphicsUnit.Point)
            ButtonRow3Col4.Location = New Point(418, 145)
            ButtonRow3Col4.Name = StringTable.GetString43()
            ButtonRow3Col4.Size = New Size(91, 36)
            ButtonRow3Col4.TabIndex = 17
            ButtonRow3Col4.Text = StringTable.GetString44()
            ButtonRow3Col4.UseVisualStyleBackColor = False
            ' 
            ' ButtonRow3Col5
            ' 
            ButtonRow3Col5.BackColor = SystemColors.ActiveCaption
            ButtonRow3Col5.Font = New Font(StringTable.GetString0(), 12F, FontStyle.Bold, GraphicsUnit.Point)
            ButtonRow3Col5.Location = New Point(553, 145)
            ButtonRow3Col5.Name = StringTable.GetString45()
            ButtonRow3Col5.Size = New Size(91, 36)
            ButtonRow3Col5.TabIndex = 16
            ButtonRow3Col5.Text = StringTable.GetString46()
            ButtonRow3Col5.UseVisualStyleBackColor = False
            ' 
            ' ButtonRow3Col6
            ' 
            ButtonRow3Col6.BackColor = SystemColors.ActiveCaption
            ButtonRow3Col6.Font = New Font(StringTable.GetString0(), 12F, FontStyle.Bold, GraphicsUnit.Point)
            ButtonRow3Col6.Location = New Point(688, 145)
            ButtonRow3Col6.Name = StringTable.GetString47()
            ButtonRow3Col6.Size = New Size(91, 36)
            ButtonRow3Col6.TabIndex = 15
            ButtonRow3Col6.Text = StringTable.GetString48()
            ButtonRow3Col6.UseVisualStyleBackColor = False
            ' 
            ' ButtonRow5Col3
            ' 
            ButtonRow5Col3.BackColor = SystemColors.ActiveCaption
            ButtonRow5Col3.Font = New Font(StringTable.GetString0(), 12F, FontStyle.Bold, GraphicsUnit.Point)
            ButtonRow5Col3.Location = New Point(284, 265)
            ButtonRow5Col3.Name = StringTable.GetString49()
            ButtonRow5Col3.Size = New Size(91, 36)
            ButtonRow5Col3.TabIndex = 38
            ButtonRow5Col3.UseVisualStyleBackColor = False
            ' 
            ' ButtonRow5Col2
            ' 
            ButtonRow5Col2.BackColor = SystemColors.ActiveCaption
            ButtonRow5Col2.Font = New Font(StringTable.GetString0(), 12F, FontStyle.Bold, GraphicsUnit.Point)
            ButtonRow5Col2.Location = New Point(155, 265)
            ButtonRow5Col2.Name = StringTable.GetString50()
            ButtonRow5Col2.Size = New Size(91, 36)
            ButtonRow5Col2.TabIndex = 37
            ButtonRow5Col2.UseVisualStyleBackColor = False
            ' 
            ' ButtonRow5Col1
            ' 
            ButtonRow5Col1.BackColor = SystemColors.ActiveCaption
            ButtonRow5Col1.Font = New Font(StringTable.GetString0(), 12F, FontStyle.Bold, GraphicsUnit.Point)
            ButtonRow5Col1.Location = New Point(23, 265)
            ButtonRow5Col1.Name = StringTable.GetString51()
            ButtonRow5Col1.Size = New Size(91, 36)
            ButtonRow5Col1.TabIndex = 36
            ButtonRow5Col1.UseVisualStyleBackColor = False
            ' 
            ' ButtonRow5Col4
            ' 
            ButtonRow5Col4.BackColor = SystemColors.ActiveCaption
            ButtonRow5Col4.Font = New Font(StringTable.GetString0(), 12F, FontStyle.Bold, GraphicsUnit.Point)
            ButtonRow5Col4.Location = New Point(418, 265)
            ButtonRow5Col4.Name = StringTable.GetString52()
            ButtonRow5Col4.Size = New Size(91, 36)
            ButtonRow5Col4.TabIndex = 29
            ButtonRow5Col4.Text = StringTable.GetString53()
            ButtonRow5Col4.UseVisualStyleBackColor = False
            ' 
            ' ButtonRow5Col5
            ' 
            ButtonRow5Col5.BackColor = SystemColors.ActiveCaption
            ButtonRow5Col5.Font = New Font(StringTable.GetString0(), 12F, FontStyle.Bold, GraphicsUnit.Point)
            ButtonRow5Col5.Location = New Point(553, 265)
            ButtonRow5Col5.Name = StringTable.GetString54()
            ButtonRow5Col5.Size = New Size(91, 36)
            ButtonRow5Col5.TabIndex = 28
            ButtonRow5Col5.Text = StringTable.GetString55()
            ButtonRow5Col5.UseVisualStyleBackColor = False
            ' 
            ' ButtonRow5Col6
            ' 
            ButtonRow5Col6.BackColor = SystemColors.ActiveCaption
            ButtonRow5Col6.Font = New Font(StringTable.GetString0(), 12F, FontStyle.Bold, GraphicsUnit.Point)
            ButtonRow5Col6.Location = New Point(688, 265)
            ButtonRow5Col6.Name = StringTable.GetString56()
            ButtonRow5Col6.Size = New Size(91, 36)
            ButtonRow5Col6.TabIndex = 27
            ButtonRow5Col6.Text = StringTable.GetString57()
            ButtonRow5Col6.UseVisualStyleBackColor = False
            ' 
            ' MainForm
            ' 
            AutoScaleDimensions = New SizeF(7F, 15F)
            AutoScaleMode = AutoScaleMode.Font
            ClientSize = New Size(800, 319)
            Controls.Add(ButtonRow5Col3)
            Controls.Add(ButtonRow5Col2)
            Controls.Add(ButtonRow5Col1)
            Controls.Add(ButtonRow5Col4)
            Controls.Add(ButtonRow5Col5)
            Controls.Add(ButtonRow5Col6)
            Controls.Add(ButtonRow3Col3)
            Controls.Add(ButtonRow3Col2)
            Controls.Add(ButtonRow3Col1)
            Controls.Add(ButtonRow4Col6)
            Controls.Add(ButtonRow4Col5)
            Controls.Add(ButtonRow4Col4)
            Controls.Add(ButtonRow4Col3)
            Controls.Add(ButtonRow4Col2)
            Controls.Add(ButtonRow4Col1)
            Controls.Add(ButtonRow3Col4)
            Controls.Add(ButtonRow3Col5)
            Controls.Add(ButtonRow3Col6)
            Controls.Add(ButtonRow1Col3)
            Controls.Add(ButtonRow1Col2)
            Controls.Add(ButtonRow1Col1)
            Controls.Add(ButtonRow2Col6)
            Controls.Add(ButtonRow2Col5)
            Controls.Add(ButtonRow2Col4)
            Controls.Add(ButtonRow2Col3)
            Controls.Add(ButtonRow2Col2)
            Controls.Add(ButtonRow2Col1)
            Controls.Add(ButtonRow1Col4)
            Controls.Add(ButtonRow1Col5)
            Controls.Add(ButtonRow1Col6)
            Name = StringTable.GetString58()
            RightToLeft = RightToLeft.No
            Text = StringTable.GetString59()
            ResumeLayout(False)
        End Sub

        Friend ButtonRow1Col6 As Button
        Friend ButtonRow1Col5 As Button
        Friend ButtonRow1Col4 As Button
        Friend ButtonRow2Col1 As Button
        Friend ButtonRow2Col2 As Button
        Friend ButtonRow2Col3 As Button
        Friend ButtonRow2Col4 As Button
        Friend ButtonRow2Col5 As Button
        Friend ButtonRow2Col6 As Button
        Friend ButtonRow1Col1 As Button
        Friend ButtonRow1Col2 As Button
        Friend ButtonRow1Col3 As Button
        Friend ButtonRow3Col3 As Button
        Friend ButtonRow3Col2 As Button
        Friend ButtonRow3Col1 As Button
        Friend ButtonRow4Col6 As Button
        Friend ButtonRow4Col5 As Button
        Friend ButtonRow4Col4 As Button
        Friend ButtonRow4Col3 As Button
        Friend ButtonRow4Col2 As Button
        Friend ButtonRow4Col1 As Button
        Friend ButtonRow3Col4 As Button
        Friend ButtonRow3Col5 As Button
        Friend ButtonRow3Col6 As Button
        Friend ButtonRow5Col3 As Button
        Friend ButtonRow5Col2 As Button
        Friend ButtonRow5Col1 As Button
        Friend ButtonRow5Col4 As Button
        Friend ButtonRow5Col5 As Button
        Friend ButtonRow5Col6 As Button
    End Class
End Namespace
