Imports App.Strings

Namespace veldevel
Partial Class Zextmix

    ''' <summary>
    ''' Holds the designer's components. Dispose releases it only when disposing is True and it is
    ''' not Nothing.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    Private TopRightLabel As Label
    Private TopLeftLabel As Label
    Private DocumentPanel As Panel
    Private ThirdLineRichTextBox As RichTextBox
    Private MiddleValueTextBox As TextBox
    Private SeparatorLabel As Label
    Private ThirdLineTextBox As TextBox
    Private ThirdLineLabel As Label
    Private HighlightLabel As Label
    Private BoxTextBox As TextBox
    Private BoxLabel As Label
    Private EmptyLabel As Label
    Private SmallValueTextBox As TextBox
    Private HiddenMarkLabel As Label
    Private TopLeftRichTextBox As RichTextBox
    Private RightNoteRichTextBox As RichTextBox
    Private FifthLineRichTextBox As RichTextBox
    Private ToggleLabel As Label
    Private WhiteMarkLabel As Label
    Private LowerBlankLabel As Label
    Private UpperBlankLabel As Label
    Private SecondLineRichTextBox As RichTextBox
    Private CenterValueTextBox As TextBox
    Private ColumnsPanel As Panel
    Private NumberColumnRichTextBox As RichTextBox
    Private FirstColumnRichTextBox As RichTextBox
    Private BodyColumnRichTextBox As RichTextBox
    Private FifthLineLabel As Label
    Private TopLeftTextBox As TextBox
    Private TextContextMenu As ContextMenuStrip
    Private FirstLineTextBox As TextBox
    Private RightValueTextBox As TextBox
    Private SecondRowTextBox As TextBox
    Private ThirdRowTextBox As TextBox
    Private TitleRichTextBox As RichTextBox
    Private FourthLineLabel As Label
    Private SecondLineLabel As Label
    Private FirstLineLabel As Label
    Private RightCaptionLabel As Label
    Private RightBoxLabel As Label
    Private SmallCaptionLabel As Label
    Private FourthRowCaptionLabel As Label
    Private SecondRowCaptionLabel As Label
    Private ThirdRowCaptionLabel As Label
    Private ThirdRowRightCaptionLabel As Label
    Private SecondRowMiddleCaptionLabel As Label
    Private TitleLabel As Label
    Private HeaderComboBox As ComboBox
    Private HeaderTextBox As TextBox
    Private SecondRowRightTextBox As TextBox
    Private SecondRowRightCaptionLabel As Label
    Private WideBoxLabel As Label
    Private MarkerLabel As Label
    Private TopComboBox As ComboBox
    Private FifthActionButton As Button
    Private NinthActionButton As Button
    Private SecondActionButton As Button
    Private AlternateActionButton As Button
    Private SmallButton As Button
    Private DocumentPrintPreviewDialog As PrintPreviewDialog
    Private DocumentPrintDocument As Printing.PrintDocument
    Private SixthActionButton As Button
    Private GroupSecondButton As Button
    Private GroupFirstButton As Button
    Private ThirdActionButton As Button
    Private SeventhActionButton As Button
    Private HiddenButton As Button
    Private GroupThirdButton As Button
    Private FourthActionButton As Button
    Private EighthActionButton As Button
    Private FontSizeComboBox As ComboBox
    Private FontSizeLabel As Label
    Private ToolsGroupBox As GroupBox
    Private OptionCheckBox As CheckBox
    Private FifthSideButton As Button
    Private ThirdSideButton As Button
    Private SixthSideButton As Button
    Private FourthSideButton As Button
    Private NinthSideButton As Button
    Private SeventhSideButton As Button
    Private SecondSideButton As Button
    Private FirstSideButton As Button
    Private EighthSideButton As Button
    Private SecondFontSizeLabel As Label
    Private SecondFontSizeComboBox As ComboBox
    Private FirstActionButton As Button
    Private FirstSideNoteLabel As Label
    Private SecondSideNoteLabel As Label

    ' Whether the columns panel fills the document (ToggleLabel).
    Private _columnsFilled As Boolean

    ''' <summary>
    ''' The handlers below use the control fields directly, so InitializeComponent must have created
    ''' them first.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' Items is not cleared, so if Load ran a second time on the same form, each size would appear
    ''' twice in both lists.
    ''' </summary>
    Private Sub Zextmix_Load(sender As Object, e As EventArgs)
        ' Both font-size lists offer the same sizes.
        For Each size As Integer In New Integer() {8, 10, 12, 14, 16, 18, 20, 22, 24, 26, 28, 30, 32, 34, 36, 38, 40, 42, 44}
            ' Sizes go in as boxed Integer values, and SetFontSize turns the selected one back
            ' into a Single with CSng.
            FontSizeComboBox.Items.Add(size)
            SecondFontSizeComboBox.Items.Add(size)
        Next
    End Sub

    Private Sub FontSizeComboBox_SelectedIndexChanged(sender As Object, e As EventArgs)
        ' The document body: the number, first and body columns.
        SetFontSize(ColumnsPanel, FontSizeComboBox)
    End Sub

    Private Sub SecondFontSizeComboBox_SelectedIndexChanged(sender As Object, e As EventArgs)
        ' The document's own lines above the columns.
        SetFontSize(DocumentPanel, SecondFontSizeComboBox)
    End Sub

    ''' <summary>
    ''' Only RichTextBox controls that are direct children of parent change. Controls lists one
    ''' level and OfType skips plain TextBox controls and labels, so boxes inside a nested panel
    ''' keep their fonts.
    ''' </summary>
    Private Shared Sub SetFontSize(parent As Control, combo As ComboBox)
        ' When the selection is cleared and SelectedItem is Nothing, the method returns and every
        ' font stays as it is.
        If combo.SelectedItem Is Nothing Then
            Return
        End If
        ' For example, the item 14 gives 14.0F, which is used as the point size below.
        Dim size As Single = CSng(combo.SelectedItem)
        For Each box As RichTextBox In parent.Controls.OfType(Of RichTextBox)()
            ' A new Font is built for each box from its own family and style, so bold or italic
            ' text keeps its style and only the size changes.
            box.Font = New Font(box.Font.FontFamily, size, box.Font.Style)
        Next
    End Sub

    ''' <summary>
    ''' Each click flips between filling the container and the panel's own layout, so two clicks
    ''' leave it as it started.
    ''' </summary>
    Private Sub ToggleLabel_Click(sender As Object, e As EventArgs)
        ' As RecordEditorForm.ToggleDragging_Click on its columns panel (same Name token): fill or restore.
        If _columnsFilled Then
            ' With Dock set back to None, the panel returns to the bounds it had before it was
            ' docked.
            ColumnsPanel.Dock = DockStyle.None
        Else
            ColumnsPanel.Dock = DockStyle.Fill
            ' BringToFront moves the panel to the top of the z-order. Once it fills its container,
            ' it then covers its sibling controls rather than lying behind them.
            ColumnsPanel.BringToFront()
        End If
        ' The flag changes after Dock is set, so it always matches the state that the next click
        ' will undo.
        _columnsFilled = Not _columnsFilled
    End Sub

    Private Sub NumberColumnRichTextBox_TextChanged(sender As Object, e As EventArgs)
        ' As RecordEditorForm centres its number column (same Name token); the caret stays where it was.
        Dim caret As Integer = NumberColumnRichTextBox.SelectionStart
        ' Selecting all the text first makes the centring apply to every paragraph, including
        ' lines just typed or pasted.
        NumberColumnRichTextBox.SelectAll()
        NumberColumnRichTextBox.SelectionAlignment = HorizontalAlignment.Center
        ' Only the old selection start is restored, with length zero. Without this the whole text
        ' would stay selected, and the next keystroke would replace it.
        NumberColumnRichTextBox.Select(caret, 0)
    End Sub

    Private Sub HiddenButton_Click(sender As Object, e As EventArgs)
        ' As RecordEditorForm.ToggleScroll, which its designer wires to the same hidden button: nothing.
    End Sub

    ''' <summary>
    ''' The message box has no caption, only the text and an OK button.
    ''' </summary>
    Private Sub FourthActionButton_Click(sender As Object, e As EventArgs)
        ' As RecordEditorForm.cancel_Click (same Name and Text): filling the FIR placeholders needs a
        ' FIR record, and none reaches this form, so only its message shows.
        MessageBox.Show(StringTable.CachedString1083())
    End Sub

End Class
End Namespace
