Imports System.Net
Imports System.Reflection
Imports App.Strings
Imports veldevel

''' <summary>
''' Drives the chalan and Zextmix forms through their private fields and methods by reflection,
''' checking the HTML their exports write, the zoom keys and the font-size combos.
''' </summary>
Public Class ChalanZextmixTests
    ''' <summary>
    ''' Seven labels from the string table; Labels(i) pairs with the item i places up from the last
    ''' one, so only the final seven items get a label.
    ''' </summary>
    Private Shared ReadOnly Labels As String() = {StringTable.GetString1694(), StringTable.GetString1695(), StringTable.GetString1696(), StringTable.GetString1697(), StringTable.GetString1698(), StringTable.GetString1699(), StringTable.GetString1700()}

    <Fact>
    Public Sub PagedAndReportExportsWriteTheItemsEncodedWithTheLastSevenInTheTable()
        Dim lines As String() = {"first <a> & b", "second", "L1", "L2", "L3 & c", "L4", "L5", "L6", "L7 <x>"}
        ' Both exports are read back from this one temp file, so each export is expected to write
        ' there.
        Dim file As String = Path.Combine(Path.GetTempPath(), StringTable.GetString1731())
        FirEditing.Database.Username = "clerk"
        Using form As New FrmChalan()
            form.Show()
            Field(Of RichTextBox)(form, "_itemsBox").Text = String.Join(vbLf, lines)
            For Each export As Action In {New Action(AddressOf form.ExportPagedReport), New Action(AddressOf form.PrintReport)}
                ' Deleted before each export so ReadAllText can only see what that export wrote; a
                ' file left by the paged export would otherwise let the report pass without
                ' writing anything.
                IO.File.Delete(file)
                Answer(export)
                Dim html As String = IO.File.ReadAllText(file)
                Assert.Contains(WebUtility.HtmlEncode(lines(0)), html)
                ' With nine lines, i = 0 checks the last line against Labels(0) and i = 6 checks
                ' lines(2), so the first two lines get no labelled row; lines(0) is only checked
                ' as encoded text above.
                For i As Integer = 0 To 6
                    ' The last line gets the first label, counting up from the bottom.
                    Dim row As String = StringTable.GetString1702() & Labels(i) & StringTable.GetString1703() & WebUtility.HtmlEncode(lines(lines.Length - 1 - i)) & StringTable.GetCachedText541()
                    Assert.Contains(row, html)
                Next
            Next
            form.Close()
        End Using
    End Sub

    <Fact>
    Public Sub AlternateFieldsExportsTakeTheAlternateCodeBox()
        FirEditing.Database.Username = "clerk"
        Using form As New FrmChalan()
            Field(Of CheckBox)(form, "_useAltFieldsCheck").Checked = True
            Field(Of TextBox)(form, "TxtViolNameMrokti").Text = "alt-code"
            For Each builder As String In {"BuildPagedHtml", "BuildHtmlDocument", "BuildReportHtml"}
                Dim method As MethodInfo = GetType(FrmChalan).GetMethod(builder, BindingFlags.Instance Or BindingFlags.NonPublic)
                ' BuildPagedHtml takes a single argument and the other two builders take none, so
                ' Nothing is passed as their argument array.
                Dim html As String = CStr(method.Invoke(form, If(builder = "BuildPagedHtml", New Object() {26}, Nothing)))
                Assert.Contains("alt-code", html)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub ZoomKeysScaleTheDocumentAndZoomOutRestoresIt()
        Using form As New FrmChalan()
            Dim panel As Panel = Field(Of Panel)(form, "Panel2")
            Dim width As Integer = panel.Width
            Dim size As Single = panel.Font.Size
            PressKey(form, Keys.Control Or Keys.Oemplus)
            ' The width scales by 1.1 and is truncated, so a panel 200 wide becomes 220; font
            ' sizes are compared to three decimal places because Single products are inexact.
            Assert.Equal(CInt(Math.Truncate(width * 1.1F)), panel.Width)
            Assert.Equal(size * 1.1F, panel.Font.Size, 3)
            PressKey(form, Keys.Control Or Keys.OemMinus)
            Assert.Equal(size, panel.Font.Size, 3)
        End Using
    End Sub

    <Fact>
    Public Sub ZextmixFontSizeCombosSetTheDocumentBoxesFont()
        Using form As New Zextmix()
            form.Show()
            Field(Of ComboBox)(form, "FontSizeComboBox").SelectedItem = 20
            Assert.Equal(20.0F, Field(Of RichTextBox)(form, "BodyColumnRichTextBox").Font.Size)
            Field(Of ComboBox)(form, "SecondFontSizeComboBox").SelectedItem = 16
            Assert.Equal(16.0F, Field(Of RichTextBox)(form, "TitleRichTextBox").Font.Size)
            ' The second combo sets only the title box, so the body box keeps the 20 chosen with
            ' the first combo.
            Assert.Equal(20.0F, Field(Of RichTextBox)(form, "BodyColumnRichTextBox").Font.Size)
        End Using
    End Sub

    Private Shared Sub PressKey(form As Form, keyData As Keys)
        Dim method As MethodInfo = GetType(Form).GetMethod("ProcessCmdKey", BindingFlags.Instance Or BindingFlags.NonPublic)
        ' ProcessCmdKey is looked up on Form, but the call dispatches to the form's own override;
        ' a True result means the override claimed the key.
        Assert.True(CBool(method.Invoke(form, New Object() {New Message(), keyData})))
    End Sub
End Class
