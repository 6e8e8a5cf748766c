Imports System.Net
Imports System.Reflection
Imports App.Strings
Imports FirEditing
Imports veldevel

''' <summary>FirDetailForm, FirDetailsForm and FirEditorForm, opened as the hub opens them, for a FIR with an arrested and a mobile row.</summary>
Public Class FirDetailTests
    ''' <summary>
    ''' One FIR with Id 1, an Arrested row keyed '3' and a mobile row keyed 'K1' that the
    ''' placeholders below name, plus one row in each form's own table so the hub grids have a first
    ''' row for Edit mode.
    ''' </summary>
    Private Const Seed As String =
        "INSERT INTO Firdetails (Id, FIRNO, PS, FIRDATE, Offence, MUDAI, DISTRICT, iofficer, iomobile) VALUES (1, '101/2026', 'Saddar', '2026-12-01', '302 PPC', 'Ali', 'Lahore', 'Asif', '0300');" &
        "INSERT INTO Arrested (FirId, GetCachedText385, GetString89, GetString90, GetString93) VALUES (1, '3', 'Zahid', 'Karim', 'Red');" &
        "INSERT INTO FrmMobileIMEI (FirId, GetString62, GetString344, GetString349, GetString1044, GetString1045) VALUES (1, 1, 1, 'K1', 'Nokia', '3567');" &
        "INSERT INTO FirDetailForm VALUES (1, 1, 3); INSERT INTO FirDetailsForm VALUES (1, 1, 3); INSERT INTO FirEditorForm VALUES (1, 1, 3);"

    ''' <summary>Opens the hub with the dashboard's paper size and shows the editor its Add (row Nothing) or Edit button makes.</summary>
    Private Shared Function Open(Of T As Form)(edit As Boolean, Optional paper As Integer = 0) As T
        FreshDatabase(Seed)
        Dim hub = HubTests.OpenHub()
        ' The hub's owner must be the dashboard or CType throws; paper index 1 is what the export
        ' tests below pass to get the paper value they check.
        CType(hub.Owner, FrmDashboard).PaperCombo.SelectedIndex = paper
        ' Edit mode takes the first row of the hub grid named after the form type, so Seed must
        ' give each form table a row.
        Dim row As DataGridViewRow = If(edit, HubTests.HubGrid(hub, GetType(T).Name).Rows(0), Nothing)
        Dim f As Form = Nothing
        Answer(Sub()
                   If GetType(T) Is GetType(FirDetailForm) Then
                       f = New FirDetailForm(row, hub, StringTable.GetString335())
                   ElseIf GetType(T) Is GetType(FirDetailsForm) Then
                       f = New FirDetailsForm(row, hub, StringTable.GetString316())
                   Else
                       f = New FirEditorForm(row, hub, StringTable.GetString316())
                   End If
                   f.Show(hub)
               End Sub)
        Return CType(f, T)
    End Function

    Private Shared Sub Done()
        Dim dashboard = Application.OpenForms.OfType(Of FrmDashboard)().Last()
        ' The paper index goes back to 0 before the dashboard closes, so a test that chose paper 1
        ' leaves the default for the next Open.
        dashboard.PaperCombo.SelectedIndex = 0
        dashboard.Close()
    End Sub

    ''' <summary>Runs a hidden button's handler as its click would.</summary>
    Private Shared Sub Handler(f As Form, name As String)
        ' The sender is Nothing; a misspelt name makes GetMethod return Nothing and the call fail.
        Answer(Sub() f.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f, {Nothing, EventArgs.Empty}))
    End Sub

    Private Shared Function Box(f As Form, name As String) As Control
        ' Typed as Control so tests can read Text and Visible on any kind of box.
        Return Field(Of Control)(f, name)
    End Function

    ' ---- FirDetailForm ----

    <Fact>
    Public Sub DetailFormFillButtonPutsFirAndVicharValuesInTheStatement()
        Dim f = Open(Of FirDetailForm)(False)
        Assert.Equal("101/2026", Box(f, "TxtFirNumber").Text)
        Assert.Equal("Ali", Box(f, "TxtMudai").Text)
        ' Worked example: the two string-table tokens become the FIRNO and MUDAI values,
        ' Slot("[3") becomes the Arrested row's first two names joined by a colon and space, and
        ' Slot("[3RANG") becomes its last seeded value.
        Box(f, "RtxVicharKinava").Text = StringTable.CachedString1106() & " " & StringTable.CachedString1109() & " " & Slot("[3") & " " & Slot("[3RANG")
        Click(f, "BtnFirPrintPreview")
        Assert.Equal("101/2026 Ali Zahid: Karim Red", Box(f, "RtxVicharKinava").Text)
        Done()
    End Sub

    <Fact>
    Public Sub DetailFormExportWritesTheEncodedStatementAndOpensIt()
        Dim f = Open(Of FirDetailForm)(True)
        ' Edit mode here, so the statement typed over the loaded text is what the export encodes.
        Box(f, "RtxVicharKinava").Text = "said <b> & ""left"""
        Dim html = Export(f, "btnPreview", StringTable.TempHtmlFileName())
        Assert.Contains(WebUtility.HtmlEncode("said <b> & ""left"""), html)
        ' The header carries the FIR number right after a fixed label from the string table.
        Assert.Contains(StringTable.GetCachedString2293() & "101/2026", html)
        Done()
    End Sub

    <Fact>
    Public Sub DetailFormShowsPickerOrScanByModeAndCloses()
        Dim f = Open(Of FirDetailForm)(False)
        ' Add mode offers the FIR picker and hides scanning and printing; Edit mode, below, swaps
        ' all three and loads the PS value from the row.
        Assert.True(Box(f, "CmbSelectFirNo").Visible)
        Assert.False(Box(f, "BtnPhotoScan").Visible)
        Assert.False(Box(f, "PrintButton").Visible)
        Click(f, "BtnFirCancel")
        Assert.False(f.Visible)
        Done()
        f = Open(Of FirDetailForm)(True)
        Assert.False(Box(f, "CmbSelectFirNo").Visible)
        Assert.True(Box(f, "BtnPhotoScan").Visible)
        Assert.True(Box(f, "PrintButton").Visible)
        Assert.Equal("Saddar", Box(f, "CmbPolStationName").Text)
        Done()
    End Sub

    ' ---- FirDetailsForm ----

    <Fact>
    Public Sub DetailsFormFillsHeaderAndPlaceholdersFromFirAndMobileGrid()
        Dim f = Open(Of FirDetailsForm)(False)
        Assert.Equal("101/2026", Box(f, "txtFIRNo").Text)
        Assert.Equal("Asif", Box(f, "rtbIOName").Text)
        ' Slots are keyed by the mobile row's key 'K1': the bare key gives the value seeded after
        ' the key and the key with the GetString1428 suffix gives the one after that, while the
        ' phone box's token takes the DISTRICT value.
        Box(f, "etTxtNarrative").Text = StringTable.CachedString1106() & " " & Slot(StringTable.GetString1427() & "K1") & " " & Slot(StringTable.GetString1427() & "K1" & StringTable.GetString1428())
        Box(f, "etTxtPhone").Text = StringTable.CachedString1110()
        Click(f, "btnprint")
        Assert.Equal("101/2026 Nokia 3567", Box(f, "etTxtNarrative").Text)
        Assert.Equal("Lahore", Box(f, "etTxtPhone").Text)
        Done()
    End Sub

    <Fact>
    Public Sub DetailsFormExportWritesTypedTextEncodedOnTheDashboardsPaper()
        ' Paper index 1 on the dashboard makes the export carry the string-table paper value
        ' checked below.
        Dim f = Open(Of FirDetailsForm)(False, 1)
        Box(f, "etTxtNarrative").Text = "a <i> & b"
        Box(f, "etTxtPhone").Text = "0300 <1>"
        Dim html = Export(f, "btnsave", StringTable.GetString1462())
        Assert.Contains(WebUtility.HtmlEncode("a <i> & b"), html)
        Assert.Contains(StringTable.GetString1435() & StringTable.CachedString1125(), html)
        ' The four label texts are read from the form itself and expected between fixed
        ' separators, in the order written here.
        Assert.Contains(StringTable.GetString1543() & Box(f, "lblDOB").Text & StringTable.GetString1441() & Box(f, "lblFather").Text &
                        StringTable.GetString1441() & Box(f, "lblNAtionality").Text & StringTable.GetString1441() & Box(f, "lblphone").Text &
                        StringTable.GetString1442(), html)
        ' The typed phone text is encoded and must be followed directly by the closing string.
        Assert.Contains(WebUtility.HtmlEncode("0300 <1>") & StringTable.GetString1544(), html)
        Done()
    End Sub

    <Fact>
    Public Sub DetailsFormShowsComboOnlyInAddModeAndCloses()
        ' Add mode shows the FIR combo and save but not delete; Edit mode hides the combo, keeps
        ' save and loads the PS value from the row.
        Dim f = Open(Of FirDetailsForm)(False)
        Assert.True(Box(f, "cboFirNo").Visible)
        Assert.True(Box(f, "btnsave").Visible)
        Assert.False(Box(f, "btndelete").Visible)
        Click(f, "btnaddinfo")
        Assert.False(f.Visible)
        Done()
        f = Open(Of FirDetailsForm)(True)
        Assert.False(Box(f, "cboFirNo").Visible)
        Assert.True(Box(f, "btnsave").Visible)
        Assert.Equal("Saddar", Box(f, "txtPoliceStation").Text)
        Done()
    End Sub

    <Fact>
    Public Sub DetailsFormSaveAndUpdateReachTheirMessages()
        ' Both handlers run on the form loaded in Edit mode; each call must raise exactly one
        ' message with its own string, and the save must leave DialogResult at None.
        Dim f = Open(Of FirDetailsForm)(True)
        Handler(f, "Save_Click")
        Assert.Contains(StringTable.GetString109(), Assert.Single(Messages))
        Assert.Equal(DialogResult.None, f.DialogResult)
        Handler(f, "Savetable_Click")
        Assert.Contains(StringTable.GetString113(), Assert.Single(Messages))
        Done()
    End Sub

    ' ---- FirEditorForm ----

    <Fact>
    Public Sub EditorFormFillsHeaderAndCertificateFromFirAndMobileGrid()
        Dim f = Open(Of FirEditorForm)(False)
        Assert.Equal("101/2026", Box(f, "txt_FIR_Number").Text)
        Assert.Equal("Lahore", Box(f, "txt_FIRNO").Text)
        ' The first token becomes the PS value, and the bare 'K1' slot becomes the value seeded
        ' after the key.
        Box(f, "RichTxtbx_Certificate_Hindi").Text = StringTable.CachedString1107() & " " & Slot(StringTable.GetString1427() & "K1")
        Click(f, "Button_Print_Preview")
        Assert.Equal("Saddar Nokia", Box(f, "RichTxtbx_Certificate_Hindi").Text)
        Done()
    End Sub

    <Fact>
    Public Sub EditorFormFillWarnsOncePerClick()
        Dim f = Open(Of FirEditorForm)(False)
        ' A blank certificate makes the fill warn, and one click must raise exactly one message.
        Box(f, "RichTxtbx_Certificate_Hindi").Text = ""
        Click(f, "Button_Print_Preview")
        Assert.Contains(StringTable.CachedString1083(), Assert.Single(Messages))
        Done()
    End Sub

    <Fact>
    Public Sub EditorFormExportWritesTypedTextEncodedWithPhoneDigitsOnTheDashboardsPaper()
        Dim f = Open(Of FirEditorForm)(False, 1)
        Box(f, "ChesisNumTextBox").Text = "CH <9> & 1"
        ' Worked example: the export keeps only the digits, 03001234567, eleven of them, each
        ' wrapped in the GetString1593 and GetString1594 pair; four copies of GetString1595 follow
        ' before the closing string, making fifteen cells.
        Box(f, "RichTxtbx_Certificate_Hindi").Text = "call 0300-1234567"
        Dim html = Export(f, "Btn_Save", StringTable.GetString1462())
        Assert.Contains(WebUtility.HtmlEncode("CH <9> & 1"), html)
        Assert.Contains(StringTable.GetString1599() & StringTable.CachedString1125(), html)
        Assert.Contains(StringTable.GetString1592() & String.Concat("03001234567".Select(Function(c) StringTable.GetString1593() & c & StringTable.GetString1594())) &
                        String.Concat(Enumerable.Repeat(StringTable.GetString1595(), 4)) & StringTable.GetString1596(), html)
        Done()
    End Sub

    <Fact>
    Public Sub EditorFormShowsPersonListOnlyInAddModeAndCloses()
        Dim f = Open(Of FirEditorForm)(False)
        ' Add mode shows the person list and hides btn_Add; btn_Exit then hides the form.
        Assert.True(Box(f, "cmb_Person").Visible)
        Assert.False(Box(f, "btn_Add").Visible)
        Click(f, "btn_Exit")
        Assert.False(f.Visible)
        Done()
        f = Open(Of FirEditorForm)(True)
        Assert.False(Box(f, "cmb_Person").Visible)
        Assert.True(Box(f, "Btn_Save").Visible)
        Assert.Equal("Saddar", Box(f, "txt_PS").Text)
        Done()
    End Sub

    <Fact>
    Public Sub EditorFormInsertAndUpdateReachTheirMessages()
        Dim f = Open(Of FirEditorForm)(True)
        ' Each handler raises exactly one message with its own text, and the insert leaves
        ' DialogResult at None.
        Handler(f, "btn_Add_Click")
        Assert.Contains(StringTable.GetString109(), Assert.Single(Messages))
        Assert.Equal(DialogResult.None, f.DialogResult)
        Handler(f, "btn_search_Click")
        Assert.Contains(StringTable.GetString113(), Assert.Single(Messages))
        Done()
    End Sub

    ' ---- Type-ahead of FirDetailsForm and FirEditorForm ----

    <Fact>
    Public Sub TypeAheadRereadsTheListThroughItsHiddenQuery()
        ' Four runs, both forms in Add and in Edit mode, each on a fresh database and closed by
        ' Done.
        For Each edit In {False, True}
            For Each pair In {(GetType(FirDetailsForm), "cboFirNo"), (GetType(FirEditorForm), "cmb_Person")}
                Dim f As Form = If(pair.Item1 Is GetType(FirDetailsForm), CType(Open(Of FirDetailsForm)(edit), Form), Open(Of FirEditorForm)(edit))
                Dim combo = Field(Of ComboBox)(f, pair.Item2)
                combo.Text = "ab"
                ' Calling the protected OnTextUpdate raises the combo's TextUpdate event as typing
                ' would, after Text has been set to 'ab'.
                Dim typing = Sub() GetType(ComboBox).GetMethod("OnTextUpdate", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(combo, {EventArgs.Empty})
                If edit Then
                    typing()
                Else
                    ' In Add mode the query behind the event throws, and reflection wraps the
                    ' SQLiteException in a TargetInvocationException, so the inner exception is
                    ' what gets checked.
                    Dim ex = Assert.Throws(Of TargetInvocationException)(typing)
                    Assert.IsType(Of Data.SQLite.SQLiteException)(ex.InnerException)
                End If
                Done()
            Next
        Next
    End Sub
End Class
