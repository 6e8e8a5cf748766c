Imports App.Strings
Imports FirEditing
Imports veldevel

''' <summary>FrmApplication and FrmPro, opened from the hub as its Add and Edit buttons open them.</summary>
Public Class AppProTests
    Implements IDisposable

    ''' <summary>
    ''' Seed data: one Firdetails row with Id 1, and one child row each in FrmWitness, Arrested and
    ''' RecordEditForm, all tied to it by FirId 1. The edit tests read row 0 of the hub grid named
    ''' after the form type, so the FrmApplication and FrmPro inserts give each of those grids a
    ''' row.
    ''' </summary>
    Private Const Seed As String =
        "INSERT INTO Firdetails (Id, FIRNO, PS, FIRDATE, Offence, MUDAI, DISTRICT, NEW3, NEW6) VALUES (1, '101/2026', 'Saddar', '2026-12-01', '302 PPC', 'Ali', 'Lahore', '2026-12-03', 'N-9');" &
        "INSERT INTO FrmWitness (FirId, GetCachedText395, GetString900) VALUES (1, 'w', 'Ahmed');" &
        "INSERT INTO Arrested (FirId, GetCachedText385, GetString89) VALUES (1, 'a', 'Bashir');" &
        "INSERT INTO RecordEditForm (FirId, GetCachedText390, GetString261, GetString264) VALUES (1, 'i', 'Karim', 'Rahim');" &
        "INSERT INTO FrmApplication VALUES (1, 1, 3); INSERT INTO FrmPro VALUES (1, 1, 3);"

    ''' <summary>
    ''' Kept so that Dispose can close the hub's owner after each test. Closing an owner also closes
    ''' the forms it owns, and each editor is shown owned by this hub.
    ''' </summary>
    Private _hub As FrmAddInfo

    ''' <summary>
    ''' Opens the editor with the hub's Add (no row) or Edit (its grid's row) arguments; prepare runs before Load.
    ''' The messages of its hidden SQL are answered.
    ''' </summary>
    Private Function Open(Of T As Form)(edit As Boolean, make As Func(Of DataGridViewRow, FrmAddInfo, T), Optional prepare As Action(Of T) = Nothing) As T
        ' The database is rebuilt on every call, so a test that opens a second form
        ' (AppAddAndEditModesShowTheirButtons) starts that form from the same seed.
        FreshDatabase(Seed)
        _hub = HubTests.OpenHub()
        ' In Add mode the row is Nothing. In Edit mode it is the first row of the hub grid found
        ' by the type's name, for example "FrmPro" when T is FrmPro.
        Dim row = If(edit, HubTests.HubGrid(_hub, GetType(T).Name).Rows(0), Nothing)
        Dim f As T = Nothing
        ' The constructor, prepare and Show all run inside Answer, so any message box raised
        ' during construction or Load gets an answer.
        Answer(Sub()
                   f = make(row, _hub)
                   prepare?.Invoke(f)
                   f.Show(_hub)
               End Sub)
        Return f
    End Function

    Private Function App(Optional edit As Boolean = False) As FrmApplication
        ' The third constructor argument is a string-table value. Pro passes a different one.
        Return Open(edit, Function(r, h) New FrmApplication(r, h, StringTable.GetString320()))
    End Function

    Private Function Pro(Optional edit As Boolean = False, Optional prepare As Action(Of FrmPro) = Nothing) As FrmPro
        Return Open(edit, Function(r, h) New FrmPro(r, h, StringTable.GetString333()), prepare)
    End Function

    ''' <summary>
    ''' Reads the Text of any named control through Field, whichever kind of control it is.
    ''' </summary>
    Private Shared Function Txt(f As Form, name As String) As String
        Return Field(Of Control)(f, name).Text
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The paper size index is shared state that the export tests set to 1. It goes back to 0
        ' here so later tests do not inherit it.
        FrmDashboard.PrintSettings.PaperSizeIndex = 0
        _hub?.Owner.Close()
    End Sub

    ' ---- FrmApplication ----

    <Fact>
    Public Sub AppLoadPutsTheFirInItsBoxes()
        ' The expected values follow the order of the names. NEW6 ends up in txtNewSystemFirNo and
        ' NEW3 in txtDateSys.
        Dim f = App()
        Assert.Equal({"101/2026", "Saddar", "2026-12-01", "302 PPC", "Ali", "Lahore", "N-9", "2026-12-03"},
                     {"txtFirNo", "txtFirName", "txtFirDate", "txtOffence", "txtMudai", "txtDistrict", "txtNewSystemFirNo", "txtDateSys"}.Select(Function(n) Txt(f, n)))
    End Sub

    <Fact>
    Public Sub AppFillButtonPutsTheFirAndTheHubGridsInTheDocument()
        Dim f = App()
        ' Each slot's suffix matches a type column in the seed ("w", "a", "i"). The fill puts
        ' Ahmed, Bashir, and the two RecordEditForm names in those slots, with the i slot's two
        ' names joined by a string-table separator. The leading marker becomes FIRNO.
        f._documentBox.Text = StringTable.CachedString1106() & " " & Slot(StringTable.CachedString1085() & "w") & " " &
            Slot(StringTable.CachedString1087() & "a") & " " & Slot(StringTable.CachedString1088() & "i")
        Click(f, "btnLargeUrduMUD")
        Assert.Equal("101/2026 Ahmed Bashir Karim" & StringTable.CachedString1089() & "Rahim", f._documentBox.Text)
    End Sub

    <Fact>
    Public Sub AppFillButtonWarnsOnceAboutAnEmptyDocument()
        Dim f = App()
        f._documentBox.Text = ""
        Click(f, "btnLargeUrduMUD")
        ' An empty document must produce exactly one message, not one per slot or field.
        Assert.Single(Messages)
    End Sub

    <Fact>
    Public Sub AppExportWritesEncodedTextUserMarkAndPaperSize()
        ' Paper index and username are set before opening the form because the export reads both.
        FrmDashboard.PrintSettings.PaperSizeIndex = 1
        Database.Username = "clerk"
        Dim f = App()
        Field(Of TextBox)(f, "txtFirName").Text = "Saddar <b> & Co"
        f._documentBox.Text = "x<y" & vbLf & "a" & vbLf & "b"
        Dim html = Export(f, "BtnSaveAs", StringTable.CachedString1160())
        ' The name box's <, > and & come out HTML-encoded.
        Assert.Contains(StringTable.CachedString1130() & "Saddar &lt;b&gt; &amp; Co", html)
        ' In the body, the line break between the first and second document lines is replaced by a
        ' string-table separator.
        Assert.Contains(StringTable.CachedString1140() & "x&lt;y" & StringTable.CachedString1141() & "a", html)
        ' The user mark is the Encrypt256 of the SHA-256 of the username, placed between two
        ' string-table delimiters.
        Assert.Contains(StringTable.CachedString1131() & AppHelpers.Encrypt256(AppHelpers.ComputeSHA256("clerk")) & StringTable.CachedString1132(), html)
        Assert.StartsWith(StringTable.CachedString1126() & StringTable.CachedString1127() & StringTable.CachedString1128() & StringTable.CachedString1125(), html)
    End Sub

    <Fact>
    Public Sub AppAddAndEditModesShowTheirButtons()
        ' Add mode shows every listed control except BtnUpdate. Edit mode shows only BtnUpdate,
        ' the exact inverse.
        Dim names = {"BtnViewMuak", "BtnUpdate", "cmbMaddahName", "btnPrevious", "btnNext", "btnSmallUrduMUD"}
        Dim f = App()
        Assert.Equal({True, False, True, True, True, True}, names.Select(Function(n) Field(Of Control)(f, n).Visible))
        f = App(edit:=True)
        Assert.Equal({False, True, False, False, False, False}, names.Select(Function(n) Field(Of Control)(f, n).Visible))
    End Sub

    <Fact>
    Public Sub AppNewSystemCheckBoxSwapsFieldsAndLabels()
        Dim f = App()
        Dim label = Txt(f, "lblDate")
        ' Setting Checked runs the form's change handler at once. That handler reveals the
        ' new-system field, hides the offence box, appends text to the date label, and moves
        ' rtxtUrdu directly under rtxtnewadd2.
        Field(Of CheckBox)(f, "ChkAddNewDateSys").Checked = True
        Assert.True(Field(Of Control)(f, "txtNewSystemFirNo").Visible)
        Assert.False(Field(Of Control)(f, "txtOffence").Visible)
        Assert.Equal(label & StringTable.CachedString1062(), Txt(f, "lblDate"))
        Assert.Equal(Field(Of Control)(f, "rtxtnewadd2").Bottom, Field(Of Control)(f, "rtxtUrdu").Top)
        Field(Of CheckBox)(f, "ChkAddNewDateSys").Checked = False
        Assert.True(Field(Of Control)(f, "txtOffence").Visible)
        ' Unchecking restores the label to exactly the text captured before the check.
        Assert.Equal(label, Txt(f, "lblDate"))
    End Sub

    <Fact>
    Public Sub AppCloseButtonClosesTheForm()
        Dim f = App()
        Click(f, "BtnClose")
        ' The form was shown modeless, so Close also disposes it.
        Assert.True(f.IsDisposed)
    End Sub

    ''' <summary>Each write runs to its hidden SQL and shows its own error message from its Catch.</summary>
    <Theory>
    <InlineData(False, "BtnViewMuak", "GetString109")>
    <InlineData(False, "btnPrevious", "GetString109")>
    <InlineData(False, "btnNext", "GetString109")>
    <InlineData(False, "btnSmallUrduMUD", "GetCachedText355")>
    <InlineData(True, "BtnUpdate", "GetString113")>
    Public Sub AppWritesReachTheirMessages(edit As Boolean, button As String, message As String)
        ' With this seed, each listed write fails with the SQLite error "SQL logic error". The
        ' message must carry the given key text in front of that error, and DialogResult stays
        ' None, so the failed write does not close the form as a success.
        Dim f = App(edit)
        Click(f, button)
        Assert.Contains(Messages, Function(m) m.Contains(message & "SQL logic error"))
        Assert.Equal(DialogResult.None, f.DialogResult)
    End Sub

    ' ---- FrmPro ----

    <Fact>
    Public Sub ProLoadPutsTheFirInBothHeaders()
        Dim f = Pro()
        ' Both headers receive the same four Firdetails values: FIR number, police station, date
        ' and offence.
        Assert.Equal({"101/2026", "101/2026", "Saddar", "Saddar", "2026-12-01", "2026-12-01", "302 PPC", "302 PPC"},
                     {"DacoityValue", "ListValue", "listPSNumber", "ListNature", "ListValueOFMAL", "ListValueOFFREP", "textBoxOFMal", "textBoxVTAU"}.Select(Function(n) Txt(f, n)))
    End Sub

    <Fact>
    Public Sub ProEditLoadPutsTheFirAndTheArrestedGridInThePages()
        ' prepare fills the page templates before Load, because in edit mode Load substitutes the
        ' FIR and the Arrested row into those templates. The arrested slot becomes Bashir wrapped
        ' on both sides by a string-table value, and the infoContentSum template becomes the PS
        ' value.
        Dim f = Pro(True, Sub(p)
                              Field(Of RichTextBox)(p, "pagstext").Text = StringTable.CachedString1106() & " " & Slot(StringTable.CachedString1087() & "a")
                              Field(Of RichTextBox)(p, "infoContentSum").Text = StringTable.CachedString1107()
                          End Sub)
        Assert.Equal("101/2026 " & StringTable.GetString1461() & "Bashir" & StringTable.GetString1461(), Txt(f, "pagstext"))
        Assert.Equal("Saddar", Txt(f, "infoContentSum"))
    End Sub

    <Fact>
    Public Sub ProExportWritesEncodedPagesAndPaperWidth()
        FrmDashboard.PrintSettings.PaperSizeIndex = 1
        Dim f = Pro()
        Field(Of RichTextBox)(f, "pagstext").Text = "knife <6in> & axe"
        ' dgSave exports to HTML. With paper index 1, the header contains CachedString1125, the
        ' same value the FrmApplication export places at index 1.
        Dim html = Export(f, "dgSave", StringTable.GetCachedString2252())
        Assert.StartsWith(StringTable.GetString2832() & StringTable.CachedString1125() & StringTable.GetString2833(), html)
        Assert.Contains(StringTable.GetString2795() & "knife &lt;6in&gt; &amp; axe" & StringTable.GetString2796(), html)
    End Sub

    <Fact>
    Public Sub ProExportPrintsTheSecondHeadersOwnOffence()
        Dim f = Pro()
        ' The box is changed after Load, so the export must read textBoxVTAU itself rather than
        ' copy the first header's offence.
        Field(Of TextBox)(f, "textBoxVTAU").Text = "397 <PPC>"
        Dim html = Export(f, "dgSave", StringTable.GetCachedString2252())
        Assert.Contains("397 &lt;PPC&gt;", html)
    End Sub

    <Fact>
    Public Sub ProAddAndEditModesShowTheirButtons()
        ' Add mode shows DgCl and comb_POSTSTATION and hides DgUp. Edit mode is the inverse.
        Dim names = {"DgCl", "DgUp", "comb_POSTSTATION"}
        Dim f = Pro()
        Assert.Equal({True, False, True}, names.Select(Function(n) Field(Of Control)(f, n).Visible))
        f = Pro(edit:=True)
        Assert.Equal({False, True, False}, names.Select(Function(n) Field(Of Control)(f, n).Visible))
    End Sub

    <Fact>
    Public Sub ProCloseButtonClosesTheForm()
        Dim f = Pro()
        ' dgEx is FrmPro's close button. Like BtnClose, it leaves the modeless form disposed.
        Click(f, "dgEx")
        Assert.True(f.IsDisposed)
    End Sub

    <Theory>
    <InlineData(False, "DgCl", "GetString109")>
    <InlineData(True, "DgUp", "GetString113")>
    Public Sub ProWritesReachTheirMessages(edit As Boolean, button As String, message As String)
        ' This follows the same pattern as the FrmApplication writes: DgCl fails in Add mode and
        ' DgUp in Edit mode, each reporting its own key text before the SQLite error.
        Dim f = Pro(edit)
        Click(f, button)
        Assert.Contains(Messages, Function(m) m.Contains(message & "SQL logic error"))
        Assert.Equal(DialogResult.None, f.DialogResult)
    End Sub
End Class
