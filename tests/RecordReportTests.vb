Imports System.Reflection
Imports App.Strings
Imports FirEditing
Imports veldevel

''' <summary>
''' The jobs of RecordEditForm, RecordEditorForm, ReportEditorForm and SpecimenEditorForm, each editor made
''' with the arguments the hub gives it and shown modeless, so the test can work it.
''' </summary>
Public Class RecordReportTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test gets its own freshly seeded
    ''' database and hub, and Dispose closes them.
    ''' </summary>
    Private ReadOnly hub As FrmAddInfo

    Public Sub New()
        Dim png As Byte()
        ' Builds a 3 by 2 PNG to store in the RecordEditForm row; the edit test checks that the
        ' loaded image is 3 pixels wide.
        Using b As New Bitmap(3, 2), ms As New MemoryStream()
            b.Save(ms, Imaging.ImageFormat.Png)
            png = ms.ToArray()
        End Using
        ' BitConverter gives hex pairs joined by dashes, and removing the dashes makes the X'...'
        ' blob literal. The mobile row's description has spaces on both sides, which the filled
        ' text must trim.
        FreshDatabase("INSERT INTO Firdetails (Id, FIRNO, PS, FIRDATE, MUDAI, DISTRICT) VALUES (1, '101/2026', 'Saddar', '2026-12-01', 'Ali', 'Lahore');" &
            "INSERT INTO FrmWitness (FirId, GetCachedText395, GetString900) VALUES (1, 'w', 'Ahmed');" &
            "INSERT INTO Arrested VALUES (1, 'a', 'Bashir', 'son of Umar', 'Kasur', 'Khan', '500');" &
            "INSERT INTO FrmInkishaf (FirId, GetCachedText406, GetString936) VALUES (1, 'v', 'Car LEA-1');" &
            "INSERT INTO FrmHamrahi (FirId, GetCachedText363, GetString1036) VALUES (1, 'm', 'Rs 900');" &
            "INSERT INTO FrmMobileIMEI (FirId, GetString349, GetString1044, GetString1045) VALUES (1, 'c', ' Theft ', '379');" &
            "INSERT INTO RecordEditForm VALUES (1, 4, 8, NULL, 'Comp', 'Cont', 'Br', 'Ti', '2026-01-02', 'Addr', X'" & BitConverter.ToString(png).Replace("-", "") & "');" &
            "INSERT INTO SpecimenEditorForm VALUES (1, 1, 3); INSERT INTO ReportEditorForm VALUES (1, 1, 3);")
        ' Set directly, with no login, so the user mark on the specimen page is computed from this
        ' name.
        Database.Username = "admin"
        hub = HubTests.OpenHub()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The paper size is shared across dashboards, so any change a test makes is undone here.
        FrmDashboard.PrintSettings.PaperSizeIndex = 0
        ' Reverse closes the most recently added forms, the editors, before their owners. ToList
        ' copies the list first, because closing a form removes it from OpenForms.
        For Each f In Application.OpenForms.Cast(Of Form)().Reverse().ToList()
            f.Close()
        Next
    End Sub

    ''' <summary>
    ''' Runs the action, closing every box it opens; returns their "caption:text", since Mono draws a
    ''' message box's text rather than putting it in a control.
    ''' </summary>
    Private Shared Function Say(action As Action) As String
        Dim texts As New List(Of String)
        ' A Windows Forms timer ticks only while messages are pumped, and a message box's own
        ' modal loop does that. So each box shown during the action is picked up within about 50
        ' ms.
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal).ToList()
                                   ' The private field holds the box's text. Where the type has no
                                   ' such field, ?. gives Nothing and CStr turns it into "",
                                   ' leaving just "caption:".
                                   texts.Add(f.Text & ":" & CStr(f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)?.GetValue(f)))
                                   f.Close()
                               Next
                           End Sub
        t.Start()
        Try
            action()
        Finally
            ' Disposing in Finally stops the timer even when the action throws, so no tick closes
            ' forms during later steps.
            t.Dispose()
        End Try
        ' An action that opened no box returns "", which tests use to assert that no message
        ' appeared.
        Return String.Join("|", texts)
    End Function

    ''' <summary>Makes and shows the editor; the boxes of its failing hidden list queries are closed.</summary>
    Private Shared Function Open(Of T As Form)(make As Func(Of T)) As T
        Dim f As T = Nothing
        Say(Sub()
                ' The form is built and shown inside Say, so boxes raised while it loads are
                ' closed. DoEvents lets Load handlers and queued messages run before the form is
                ' returned.
                f = make()
                f.Show()
                Application.DoEvents()
            End Sub)
        Return f
    End Function

    Private Shared Function Run(o As Object, name As String, ParamArray args As Object()) As Object
        ' Calls protected or private instance methods by name. An unknown name gives Nothing from
        ' GetMethod, and the call then throws.
        Return o.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(o, args)
    End Function

    Private Shared Function Click(f As Form, button As String) As String
        Return Say(Sub() Field(Of Button)(f, button).PerformClick())
    End Function

    Private Function Grid(name As String) As DataGridView
        Return HubTests.HubGrid(hub, name)
    End Function

    Private Function NewRecordEditor() As RecordEditorForm
        ' Passing Nothing as the row opens the editor in add mode, as the hub's Add button does.
        Return Open(Function() New RecordEditorForm(Nothing, hub, StringTable.GetString306()))
    End Function

    ' RecordEditForm

    <Fact>
    Public Sub RecordEditFormShowsTheChosenRowWithItsUpdateButton()
        ' Edit mode takes the first row of the hub's RecordEditForm grid, which is the row seeded
        ' in the constructor.
        Dim f = Open(Function() New RecordEditForm(Grid(StringTable.GetCachedText640()).Rows(0), hub))
        Assert.Equal({"Comp", "Cont", "Br", "Ti", "2026-01-02", "Addr"}, {"Company", "Contact", "Branch", "Title", "Date", "Address"}.Select(Function(n) Field(Of ComboBox)(f, "_comboBox" & n).Text))
        ' If(…, 0) turns a missing image into 0, so the assertion fails with a value rather than a
        ' null reference.
        Assert.Equal(3, If(Field(Of PictureBox)(f, "pcbBackground").Image?.Width, 0))
        Assert.True(Field(Of Button)(f, "btnUpdateformact").Visible)
        Assert.False(Field(Of Button)(f, "btnFrmSimpan").Visible)
    End Sub

    <Fact>
    Public Sub RecordEditFormNewRecordShowsSaveWithTodayAndCloses()
        Dim f = Open(Function() New RecordEditForm(Nothing, hub))
        Assert.True(Field(Of Button)(f, "btnFrmSimpan").Visible)
        Assert.False(Field(Of Button)(f, "btnUpdateformact").Visible)
        ' A new record starts with today's date in the form's date format and a fixed title.
        Assert.Equal(Date.Today.ToString(StringTable.GetString76()), Field(Of ComboBox)(f, "_comboBoxDate").Text)
        Assert.Equal(StringTable.GetString287(), Field(Of ComboBox)(f, "_comboBoxTitle").Text)
        Click(f, "btnFrmBatal")
        ' Closing a modeless form disposes it.
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub RecordEditFormComposesTheAddressFromTheLocationLists()
        Dim f = Open(Function() New RecordEditForm(Nothing, hub))
        Field(Of ComboBox)(f, "_comboBoxCategory").SelectedIndex = 0
        Field(Of ComboBox)(f, "_comboBoxCity").SelectedIndex = 1
        ' The address is built as GetString63, category item 0, GetString69, GetString66, then
        ' city item 1, so changing either list recomposes it.
        Assert.Equal(StringTable.GetString63() & Field(Of ComboBox)(f, "_comboBoxCategory").Items(0).ToString() & StringTable.GetString69() &
            StringTable.GetString66() & Field(Of ComboBox)(f, "_comboBoxCity").Items(1).ToString(), Field(Of ComboBox)(f, "_comboBoxAddress").Text)
    End Sub

    <Fact>
    Public Sub RecordEditFormSaveChecksTheFieldsThenReachesItsInsert()
        Dim f = Open(Function() New RecordEditForm(Nothing, hub))
        Field(Of ComboBox)(f, "_comboBoxCompany").Text = ""
        ' With the company empty, saving stops at a single box, compared exactly as caption:text.
        Assert.Equal(StringTable.GetString110() & ":" & StringTable.GetString99(), Click(f, "btnFrmSimpan"))
        Field(Of ComboBox)(f, "_comboBoxCompany").Text = "Comp"
        ' With the company set, the check passes and the insert is reached. Its box starts with
        ' the GetString88 caption and GetString109 text, and may carry more text after them.
        Assert.StartsWith(StringTable.GetString88() & ":" & StringTable.GetString109(), Click(f, "btnFrmSimpan"))
        Assert.True(f.Visible)
        ' After the failed insert the form stays open with Save still enabled, so the user can try
        ' again.
        Assert.True(Field(Of Button)(f, "btnFrmSimpan").Enabled)
    End Sub

    <Fact>
    Public Sub RecordEditFormUpdateReachesItsStatementAndStaysOpen()
        Dim f = Open(Function() New RecordEditForm(Grid(StringTable.GetCachedText640()).Rows(0), hub))
        Assert.StartsWith(StringTable.GetString88() & ":" & StringTable.GetString113(), Click(f, "btnUpdateformact"))
        Assert.True(f.Visible)
    End Sub

    ' RecordEditorForm

    <Fact>
    Public Sub RecordEditorFormFillsTheFirAndTheHubGridsIntoTheText()
        Dim f = NewRecordEditor()
        ' Each slot joins a grid key with a seeded row letter. The seeded mobile text has a space
        ' on each side, yet the result shows single spaces around it, so filled values are
        ' trimmed.
        f.TextEditor.Text = String.Join(" ", StringTable.CachedString1106(), Slot(StringTable.CachedString1085() & "w"), Slot(StringTable.CachedString1087() & "a"),
            Slot(StringTable.CachedString1087() & "a" & StringTable.CachedString1090()), Slot(StringTable.GetCachedString3348() & "v"), Slot(StringTable.GetString1670() & "m"),
            Slot(StringTable.GetString1427() & "c"), Slot(StringTable.GetString1427() & "c" & StringTable.GetString1428()))
        ' Cancel fills the placeholders here and raises no box.
        Assert.Equal("", Click(f, "cancel"))
        Assert.Equal("101/2026 Ahmed Bashir" & StringTable.CachedString1089() & "Khan 500 Car LEA-1 Rs 900 Theft 379", f.TextEditor.Text)
    End Sub

    <Fact>
    Public Sub RecordEditorFormZoomsWithCtrlPlusAndBackWithCtrlMinus()
        Dim f = NewRecordEditor()
        Dim before = f.TextEditor.Width
        ' Ctrl+Add is handled and multiplies the zoom by 1.1: 1.2 × 1.1 = 1.32. The width grows by
        ' the same factor, truncated.
        Assert.True(CBool(Run(f, "ProcessCmdKey", New Message(), Keys.Control Or Keys.Add)))
        Assert.Equal(1.32F, f.TextEditor.ZoomFactor, 3)
        Assert.Equal(CInt(Math.Truncate(before * 1.1F)), f.TextEditor.Width)
        ' Ctrl+minus divides back: 1.32 / 1.1 = 1.2.
        Assert.True(CBool(Run(f, "ProcessCmdKey", New Message(), Keys.Control Or Keys.OemMinus)))
        Assert.Equal(1.2F, f.TextEditor.ZoomFactor, 3)
    End Sub

    <Fact>
    Public Sub RecordEditorFormTakesThePageKeysAndScrollsAWheelNotch()
        Dim f = NewRecordEditor()
        Dim key As New KeyEventArgs(Keys.PageDown)
        Run(f, "OnKeyDown", key)
        ' SuppressKeyPress being set means the form handles the page key itself instead of passing
        ' it on.
        Assert.True(key.SuppressKeyPress)
        ' The wheel filter acts only for the active form, which Xvfb without a window manager never has;
        ' this is the scroll it then makes for one notch down.
        Run(f, "ScrollByDelta", -120)
        ' Any positive scroll value shows that the delta moved the view down.
        Assert.True(f.VerticalScroll.Value > 0)
    End Sub

    <Fact>
    Public Sub RecordEditorFormHandsItsHelpLinkToTheShell()
        Dim f = NewRecordEditor()
        ' The link is a hidden string, so the shell cannot open it and the handler's warning shows.
        Assert.StartsWith(StringTable.GetString1811() & ":", Click(f, "logs"))
    End Sub

    <Fact>
    Public Sub RecordEditorFormWordExportNamesTheDataFolder()
        Dim f = NewRecordEditor()
        ' The box text ends with the data folder path, naming where the export is looked for.
        Assert.Equal(StringTable.CachedString1117() & ":" & StringTable.GetCachedString3346() & Database.GetDataFolder(), Click(f, "next1"))
    End Sub

    <Fact>
    Public Sub RecordEditorFormTemplateButtonsReachTheirStatements()
        Dim f = NewRecordEditor()
        ' Each template button raises the failing-statement box. DialogResult stays None, so the
        ' failure does not close the form.
        Assert.StartsWith(StringTable.GetString88() & ":" & StringTable.GetString109(), Click(f, "TextPrint"))
        Assert.Equal(DialogResult.None, f.DialogResult)
        Assert.StartsWith(StringTable.GetString88() & ":" & StringTable.GetString109(), Click(f, "Print"))
        Assert.Equal(DialogResult.None, f.DialogResult)
        Assert.StartsWith(StringTable.GetString88() & ":" & StringTable.GetCachedText355(), Click(f, "Gheader"))
        Assert.Equal(DialogResult.None, f.DialogResult)
    End Sub

    <Fact>
    Public Sub RecordEditorFormShowsItsTemplateButtonsAndCloses()
        Dim f = NewRecordEditor()
        ' In add mode every template control and the cancel button are visible.
        Assert.True({"ComboBox2", "Print", "TextPrint", "Gheader", "cancel"}.All(Function(n) Field(Of Control)(f, n).Visible))
        Click(f, "clickexit")
        Assert.True(f.IsDisposed)
    End Sub

    ' ReportEditorForm

    <Fact>
    Public Sub ReportEditorFormFillsTheFirAndArrestedPlaceholders()
        ' Add mode: the row is Nothing, and the report kind is the one the hub passes.
        Dim f = Open(Function() New ReportEditorForm(Nothing, hub, StringTable.GetString336()))
        Field(Of RichTextBox)(f, "RichTextBox6").Text = StringTable.CachedString1107() & " " & Slot(StringTable.CachedString1087() & "a")
        ' The slot with the KeySuffixB suffix gives another value from the same arrested row, as
        ' the next assertion shows.
        Field(Of RichTextBox)(f, "Filemore").Text = Slot(StringTable.CachedString1087() & "a") & " " & Slot(StringTable.CachedString1087() & "a" & StringTable.KeySuffixB())
        ' "" means the fill raised no box.
        Assert.Equal("", Click(f, "BtnEdit"))
        Assert.Equal("Saddar Bashir", Field(Of RichTextBox)(f, "RichTextBox6").Text)
        Assert.Equal("Kasur" & StringTable.CachedString1089() & "son of Umar Kasur", Field(Of RichTextBox)(f, "Filemore").Text)
    End Sub

    <Fact>
    Public Sub ReportEditorFormExportsTheEncodedPageOnTheDashboardsPaper()
        ' Sets the shared paper size that the export reads; Dispose sets it back.
        CType(hub.Owner, FrmDashboard).PaperCombo.SelectedIndex = 1
        Dim f = Open(Function() New ReportEditorForm(Grid("ReportEditorForm").Rows(0), hub, StringTable.GetString336()))
        Dim file = Path.Combine(Path.GetTempPath(), "FileReport.html")
        ' Deleting first stops a file left by an earlier run from passing the test. File.Delete
        ' does nothing when the file is absent.
        IO.File.Delete(file)
        Field(Of RichTextBox)(f, "FileDate").Text = "<b>1 & 2</b>"
        Field(Of RichTextBox)(f, "RichTextBox6").Text = "x<y"
        Field(Of RichTextBox)(f, "Sign2").Text = "S&"
        Field(Of RichTextBox)(f, "Filemore").Text = ""
        Click(f, "BtnClose")
        ' The page is made of fixed parts with each box's HTML-encoded text between them: "<"
        ' becomes "&lt;" and "&" becomes "&amp;". The empty Filemore box adds nothing between
        ' parts 5 and 6.
        Assert.Equal(StringTable.ReportHtmlPart1() & StringTable.GetCachedString2290() & StringTable.ReportHtmlPart2() & "&lt;b&gt;1 &amp; 2&lt;/b&gt;" &
            StringTable.ReportHtmlPart3() & "x&lt;y" & StringTable.ReportHtmlPart4() & "S&amp;" & StringTable.ReportHtmlPart5() & StringTable.ReportHtmlPart6(), IO.File.ReadAllText(file))
    End Sub

    <Fact>
    Public Sub ReportEditorFormSwitchesItsButtonsByModeAndCloses()
        Dim add = Open(Function() New ReportEditorForm(Nothing, hub, StringTable.GetString336()))
        ' Add mode shows the FIR list and hides print; edit mode does the reverse and loads the
        ' row's FIR.
        Assert.True(Field(Of ComboBox)(add, "CmbFirBofName").Visible)
        Assert.False(Field(Of Button)(add, "BtnPrintFIR").Visible)
        Dim edit = Open(Function() New ReportEditorForm(Grid("ReportEditorForm").Rows(0), hub, StringTable.GetString336()))
        Assert.False(Field(Of ComboBox)(edit, "CmbFirBofName").Visible)
        Assert.True(Field(Of Button)(edit, "BtnPrintFIR").Visible)
        Assert.Equal("101/2026", edit.MyFirDetails.FIRNO)
        ' BtnReset closes the edit form and disposes it.
        Click(edit, "BtnReset")
        Assert.True(edit.IsDisposed)
    End Sub

    ' SpecimenEditorForm

    <Fact>
    Public Sub SpecimenEditorFormFillsTheFirAndGridPlaceholders()
        Dim f = Open(Function() New SpecimenEditorForm(Nothing, hub, StringTable.GetString307()))
        f.ContentBox.Text = StringTable.CachedString1110() & " " & Slot(StringTable.CachedString1085() & "w") & " " & Slot(StringTable.CachedString1087() & "a")
        ' button28 fills the placeholders and raises no box.
        Assert.Equal("", Click(f, "button28"))
        Assert.Equal("Lahore Ahmed Bashir", f.ContentBox.Text)
    End Sub

    <Fact>
    Public Sub SpecimenEditorFormExportsTheEncodedPageOnTheDashboardsPaper()
        CType(hub.Owner, FrmDashboard).PaperCombo.SelectedIndex = 1
        Dim f = Open(Function() New SpecimenEditorForm(Grid("SpecimenEditorForm").Rows(0), hub, StringTable.GetString307()))
        ' In the page, each line is encoded and the line break between them becomes
        ' GetCachedText634.
        f.ContentBox.Text = "a<b" & vbLf & "c&d"
        Click(f, "BtnOk")
        Dim html = IO.File.ReadAllText(Path.Combine(Path.GetTempPath(), StringTable.GetCachedString3224()))
        ' The page opens with a fixed head followed by the marker for paper size 1, the size
        ' chosen on the dashboard.
        Assert.StartsWith(StringTable.GetCachedString3220() & StringTable.CachedString1127() & StringTable.GetString1435() & StringTable.CachedString1125(), html)
        Assert.EndsWith("a&lt;b" & StringTable.GetCachedText634() & "c&amp;d" & StringTable.GetCachedString3222(), html)
    End Sub

    <Fact>
    Public Sub SpecimenEditorFormPagePutsTheUserMarkBeforeTheText()
        Dim f = Open(Function() New SpecimenEditorForm(Nothing, hub, StringTable.GetString307()))
        f.ContentBox.Text = "body"
        Click(f, "BtnOk")
        ' The page holds GetCachedString3221, then the encrypted hash of the user name set in the
        ' constructor, then the text, with nothing between them.
        Assert.Contains(StringTable.GetCachedString3221() & AppHelpers.Encrypt256(AppHelpers.ComputeSHA256("admin")) & "body",
            IO.File.ReadAllText(Path.Combine(Path.GetTempPath(), StringTable.GetCachedString3224())))
    End Sub

    <Fact>
    Public Sub SpecimenEditorFormTemplateButtonsReachTheirStatements()
        Dim f = Open(Function() New SpecimenEditorForm(Nothing, hub, StringTable.GetString307()))
        ' Each of the three template buttons reaches a failing statement and leaves DialogResult
        ' at None.
        Assert.StartsWith(StringTable.GetString88() & ":" & StringTable.GetString109(), Click(f, "label13"))
        Assert.Equal(DialogResult.None, f.DialogResult)
        Assert.StartsWith(StringTable.GetString88() & ":" & StringTable.GetString109(), Click(f, "BtnBack"))
        Assert.Equal(DialogResult.None, f.DialogResult)
        Assert.StartsWith(StringTable.GetString88() & ":" & StringTable.GetCachedText355(), Click(f, "button27"))
        Assert.Equal(DialogResult.None, f.DialogResult)
    End Sub

    <Fact>
    Public Sub SpecimenEditorFormSwitchesItsButtonsByModeAndCancels()
        Dim add = Open(Function() New SpecimenEditorForm(Nothing, hub, StringTable.GetString307()))
        ' Add mode shows these four controls and hides delete; edit mode hides all four and shows
        ' delete.
        Assert.True({"ComboBox1", "BtnBack", "label13", "button27"}.All(Function(n) Field(Of Control)(add, n).Visible))
        Assert.False(Field(Of Button)(add, "BtnDel").Visible)
        Dim edit = Open(Function() New SpecimenEditorForm(Grid("SpecimenEditorForm").Rows(0), hub, StringTable.GetString307()))
        Assert.False({"ComboBox1", "BtnBack", "label13", "button27"}.Any(Function(n) Field(Of Control)(edit, n).Visible))
        Assert.True(Field(Of Button)(edit, "BtnDel").Visible)
        Assert.Equal("101/2026", edit.MyFirDetails.FIRNO)
        Click(edit, "btnClose")
        Assert.True(edit.IsDisposed)
        ' btnClose disposes the form and sets DialogResult to Cancel.
        Assert.Equal(DialogResult.Cancel, edit.DialogResult)
    End Sub
End Class
