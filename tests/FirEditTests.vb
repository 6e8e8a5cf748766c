Imports System.Net
Imports App.Strings
Imports FirEditing
Imports veldevel

''' <summary>FirEditForm, FirEditForm2 and FirEditForm3, opened as the hub opens them, for a FIR with a row in each grid they read.</summary>
Public Class FirEditTests
    ''' <summary>
    ''' One FIR with Id 1 and one row per grid, keyed '2' for FrmWitness, '3' for Arrested, '4' for
    ''' RecordEditForm and 'V1' for FrmHamrahi; only FirEditForm and FirEditForm2 get a form-table
    ''' row for Edit mode.
    ''' </summary>
    Private Const Seed As String =
        "INSERT INTO Firdetails (Id, FIRNO, PS, FIRDATE, IDATE, Offence, MUDAI, FIRMobile, DISTRICT, Property, iofficer, iomobile) VALUES (1, '101/2026', 'Saddar', '2026-12-01', '2026-11-30', '302 PPC', 'Ali', '0301', 'Lahore', 'Mall Road', 'Asif', '0300');" &
        "INSERT INTO FrmWitness (FirId, GetCachedText395, GetString900, GetString905, GetString906) VALUES (1, '2', 'Ahmed', 'Karachi', 'Shop');" &
        "INSERT INTO Arrested (FirId, GetCachedText385, GetString89, GetString90, GetString91, GetString93) VALUES (1, '3', 'Zahid', 'Karim', 'Red', 'Knife');" &
        "INSERT INTO RecordEditForm (FirId, GetCachedText390, GetString261, GetString264, GetString265, GetString266) VALUES (1, '4', 'Bashir', 'Gulberg', 'Map', 'Street 5');" &
        "INSERT INTO FrmHamrahi (FirId, GetCachedText363, GetString1036) VALUES (1, 'V1', 'Honda');" &
        "INSERT INTO FirEditForm VALUES (1, 1, 3); INSERT INTO FirEditForm2 VALUES (1, 1, 3);"

    ''' <summary>Opens the hub with the dashboard's paper size and shows the editor its Add (row Nothing) or Edit button makes.</summary>
    Private Shared Function Open(Of T As Form)(edit As Boolean, Optional paper As Integer = 0) As T
        FreshDatabase(Seed)
        ' Set before the forms are built because the exports embed UserMark, which is computed
        ' from this name.
        Database.Username = "tester"
        Dim hub = HubTests.OpenHub()
        CType(hub.Owner, FrmDashboard).PaperCombo.SelectedIndex = paper
        Dim row As DataGridViewRow = If(edit, HubTests.HubGrid(hub, GetType(T).Name).Rows(0), Nothing)
        Dim f As Form = Nothing
        Answer(Sub()
                   If GetType(T) Is GetType(FirEditForm) Then
                       f = New FirEditForm(row, hub, StringTable.GetString311())
                   ElseIf GetType(T) Is GetType(FirEditForm2) Then
                       f = New FirEditForm2(row, hub)
                   Else
                       ' FirEditForm3 is always built with no row, whatever edit says; every test
                       ' here opens it in Add mode.
                       f = New FirEditForm3(Nothing, hub, StringTable.GetString305())
                   End If
                   f.Show(hub)
               End Sub)
        Return CType(f, T)
    End Function

    Private Shared Sub Done(f As Form)
        ' ToList copies the open dashboards first, since closing one changes Application.OpenForms
        ' while it is being walked; each dashboard gets paper index 0 back before it closes.
        For Each d In Application.OpenForms.OfType(Of FrmDashboard)().ToList()
            d.PaperCombo.SelectedIndex = 0
            d.Close()
        Next
    End Sub

    Private Shared Function Box(f As Form, name As String) As Control
        Return Field(Of Control)(f, name)
    End Function

    ''' <summary>
    ''' The user mark the exports must contain for the name Open sets: the SHA-256 of 'tester'
    ''' passed through Encrypt256, computed once for the class.
    ''' </summary>
    Private Shared ReadOnly UserMark As String = AppHelpers.Encrypt256(AppHelpers.ComputeSHA256("tester"))

    ' ---- FirEditForm ----

    <Fact>
    Public Sub EditFormFillPutsFirAndHubGridValuesInTheText()
        Dim f = Open(Of FirEditForm)(False)
        Box(f, "_sectionTextBox").Text = StringTable.CachedString1107() & " " & StringTable.CachedString1108()
        Box(f, "_detailsTextBox").Text = StringTable.CachedString1110()
        ' Worked example: the bare record slot '4' becomes its first two seeded values joined by
        ' CachedString1089, its 1090 suffix gives the GetString266 value and its 1091 suffix the
        ' GetString265 value; witness '2' and arrested '3' give just the first name.
        Box(f, "_bodyTextBox").Text = StringTable.CachedString1106() & " " & Slot(StringTable.CachedString1085() & "2") & " " & Slot(StringTable.CachedString1087() & "3") & " " &
            Slot(StringTable.CachedString1088() & "4") & " " & Slot(StringTable.CachedString1088() & "4" & StringTable.CachedString1090()) & " " & Slot(StringTable.CachedString1088() & "4" & StringTable.CachedString1091())
        Click(f, "Button6")
        Assert.Equal("Saddar 2026-12-01", Box(f, "_sectionTextBox").Text)
        Assert.Equal("Lahore", Box(f, "_detailsTextBox").Text)
        Assert.Equal("101/2026 Ahmed Zahid Bashir" & StringTable.CachedString1089() & "Gulberg Street 5 Map", Box(f, "_bodyTextBox").Text)
        Assert.Empty(Messages)
        Done(f)
    End Sub

    <Fact>
    Public Sub EditFormEditModeHidesTemplateButtonsAndFillsOnLoad()
        FreshDatabase(Seed)
        Dim hub = HubTests.OpenHub()
        Dim f As FirEditForm = Nothing
        Answer(Sub() f = New FirEditForm(HubTests.HubGrid(hub, "FirEditForm").Rows(0), hub, StringTable.GetString311()))
        ' Text is placed before Show, so the fill that Load runs is what replaces the tokens with
        ' the MUDAI value and the witness name.
        f._bodyTextBox.Text = StringTable.CachedString1109() & " " & Slot(StringTable.CachedString1085() & "2")
        Answer(Sub() f.Show(hub))
        Assert.Equal("Ali Ahmed", f._bodyTextBox.Text)
        ' Edit mode hides the template combo and the three template buttons but keeps save and the
        ' fill button.
        Assert.False(Box(f, "ComboBox1").Visible)
        Assert.False(Box(f, "Button2").Visible Or Box(f, "Button1").Visible Or Box(f, "Button5").Visible)
        Assert.True(Box(f, "btnSave").Visible And Box(f, "Button6").Visible)
        Done(f)
    End Sub

    <Fact>
    Public Sub EditFormExportWritesEncodedTextsFontAndPaper()
        Dim f = Open(Of FirEditForm)(True, 1)
        f._firNameTextBox.Text = "Ali <b> & ""Co"""
        ' Paper index 1 with an edit row; the name is encoded between fixed markers, and the font
        ' line carries whatever FontComboBox shows.
        Dim html = Export(f, "btnSave", StringTable.CachedString1160())
        Assert.Contains(StringTable.GetCachedString2198() & WebUtility.HtmlEncode("Ali <b> & ""Co""") & StringTable.GetCachedString2199(), html)
        Assert.Contains(StringTable.GetCachedString2194() & StringTable.CachedString1127() & StringTable.GetCachedString2195() & StringTable.CachedString1125(), html)
        Assert.Contains(StringTable.GetCachedString2196() & Box(f, "FontComboBox").Text & StringTable.GetCachedString2197(), html)
        Done(f)
    End Sub

    <Fact>
    Public Sub EditFormFontPickerSetsThePanelsFamily()
        Dim f = Open(Of FirEditForm)(True)
        Dim picker = CType(Box(f, "FontComboBox"), ComboBox)
        ' More than one font is needed so that flipping between indexes 0 and 1 always changes the
        ' selection and fires the change.
        Assert.True(picker.Items.Count > 1)
        picker.SelectedIndex = If(picker.SelectedIndex = 0, 1, 0)
        Assert.Equal(picker.Text, f._bodyTextBox.Font.Name)
        Assert.Equal(picker.Text, Box(f, "Label1").Font.Name)
        Done(f)
    End Sub

    <Fact>
    Public Sub EditFormAddModeShowsTemplateButtonsAndCancelCloses()
        Dim f = Open(Of FirEditForm)(False)
        Assert.True(Box(f, "ComboBox1").Visible And Box(f, "Button2").Visible And Box(f, "Button1").Visible And Box(f, "Button5").Visible)
        Click(f, "btnCancel")
        ' Cancel is expected to dispose the form, not just hide it.
        Assert.True(f.IsDisposed)
        Done(f)
    End Sub

    <Fact>
    Public Sub EditFormSaveUpdateDeleteReachTheirMessages()
        ' A fresh form per button, since each click must raise exactly one message starting with
        ' GetString88 and leave DialogResult at None.
        For Each b In {"Button2", "Button1", "Button5"}
            Dim f = Open(Of FirEditForm)(False)
            Click(f, b)
            Assert.Single(Messages)
            Assert.StartsWith(StringTable.GetString88(), Messages(0))
            Assert.Equal(DialogResult.None, f.DialogResult)
            Done(f)
        Next
    End Sub

    ' ---- FirEditForm2 ----

    <Fact>
    Public Sub Edit2LoadShowsTheFirHeader()
        Dim f = Open(Of FirEditForm2)(False)
        ' Load fills the header from the FIR row in Add mode too, taking the IDATE, FIRMobile,
        ' Property and iomobile columns.
        Assert.Equal("101/2026", Box(f, "txt_FIRNO").Text)
        Assert.Equal("2026-11-30", Box(f, "txt_IDATE").Text)
        Assert.Equal("0301", Box(f, "ACUSD_MOBILE").Text)
        Assert.Equal("Mall Road", Box(f, "Txt_PS_Address").Text)
        Assert.Equal("0300", Box(f, "Txt_IO_MOBILE").Text)
        Done(f)
    End Sub

    <Fact>
    Public Sub Edit2ExportWritesEncodedTextsUserMarkAndPaper()
        Dim f = Open(Of FirEditForm2)(True, 1)
        Box(f, "txt_OFFENCE").Text = "302 <PPC> & ""34"""
        Dim html = Export(f, "btnPrint", StringTable.GetCachedString2379())
        ' The offence is encoded and sits between two copies of the same marker; the user mark
        ' precedes the FIR number, and the paper marker sequence follows CachedString1127.
        Assert.Contains(StringTable.GetCachedString2366() & WebUtility.HtmlEncode("302 <PPC> & ""34""") & StringTable.GetCachedString2366(), html)
        Assert.Contains(StringTable.GetCachedString2364() & UserMark & StringTable.GetCachedString2365() & "101/2026", html)
        Assert.Contains(StringTable.CachedString1127() & StringTable.GetCachedString2358() & StringTable.CachedString1125() & StringTable.GetCachedString2359() & StringTable.GetCachedString2354(), html)
        Done(f)
    End Sub

    <Fact>
    Public Sub Edit2ExportsTheStatementOnceThenTheStationAddress()
        Dim f = Open(Of FirEditForm2)(True)
        Box(f, "txt_TRUTH").Text = "the statement"
        Dim html = Export(f, "btnPrint", StringTable.GetCachedString2379())
        ' The statement must occur exactly once; it has no regex special characters, so Matches
        ' counts literal copies, and it must be followed directly by the Property value.
        Assert.Single(Text.RegularExpressions.Regex.Matches(html, "the statement"))
        Assert.Contains("the statement" & StringTable.GetCachedString2366() & "Mall Road" & StringTable.GetCachedString2367(), html)
        Done(f)
    End Sub

    <Fact>
    Public Sub Edit2ModesShowSaveOrUpdateAndNextCloses()
        ' Add mode offers save only and Edit mode update only; btnNext disposes the form.
        Dim f = Open(Of FirEditForm2)(False)
        Assert.True(Box(f, "btnSave").Visible)
        Assert.False(Box(f, "btnUPdate").Visible)
        Done(f)
        f = Open(Of FirEditForm2)(True)
        Assert.False(Box(f, "btnSave").Visible)
        Assert.True(Box(f, "btnUPdate").Visible)
        Click(f, "btnNext")
        Assert.True(f.IsDisposed)
        Done(f)
    End Sub

    <Fact>
    Public Sub Edit2SaveAndUpdateReachTheirMessages()
        ' Each mode clicks its own visible button and must raise one message starting with
        ' GetString88.
        For Each edit In {False, True}
            Dim f = Open(Of FirEditForm2)(edit)
            Click(f, If(edit, "btnUPdate", "btnSave"))
            Assert.Single(Messages)
            Assert.StartsWith(StringTable.GetString88(), Messages(0))
            Assert.Equal(DialogResult.None, f.DialogResult)
            Done(f)
        Next
    End Sub

    ' ---- FirEditForm3 ----

    <Fact>
    Public Sub Edit3FillPutsFirAndHubGridValuesInBodyAndNotes()
        Dim f = Open(Of FirEditForm3)(False)
        Assert.Equal("Saddar", Box(f, "txtPS").Text)
        f._summaryTextBox.Text = StringTable.CachedString1108()
        ' These slots render more fully than in FirEditForm: witness '2' and arrested '3' each
        ' give three seeded values joined by CachedString1089, the arrested slot with the 1090
        ' suffix gives its GetString93 value, and 'V1' gives the FrmHamrahi value.
        f._notesTextBox.Text = Slot(StringTable.CachedString1087() & "3" & StringTable.CachedString1090()) & " " & Slot(StringTable.GetString1670() & "V1")
        f._bodyTextBox.Text = StringTable.CachedString1110() & " " & Slot(StringTable.CachedString1085() & "2") & " " & Slot(StringTable.CachedString1087() & "3")
        ' BtnSaveAndClose runs the fill, and the summary token becomes the FIRDATE value.
        Click(f, "BtnSaveAndClose")
        Dim sep = StringTable.CachedString1089()
        Assert.Equal("2026-12-01", f._summaryTextBox.Text)
        Assert.Equal("Knife Honda", f._notesTextBox.Text)
        Assert.Equal("Lahore Ahmed" & sep & "Karachi" & sep & "Shop Zahid" & sep & "Karim" & sep & "Red", f._bodyTextBox.Text)
        Assert.Empty(Messages)
        Done(f)
    End Sub

    <Fact>
    Public Sub Edit3ExportWritesStationUserMarkEncodedTextAndPaper()
        Dim f = Open(Of FirEditForm3)(False, 1)
        f._summaryTextBox.Text = "sum <i> & ""q"""
        Dim html = Export(f, "btnCancel", StringTable.GetCachedString2252())
        ' The document opens with the paper value between jsh and jsi; the PS value, user mark,
        ' DISTRICT, MUDAI and encoded summary follow in the fixed order checked below.
        Assert.StartsWith(StringTable.jsh() & StringTable.CachedString1125() & StringTable.jsi(), html)
        Assert.Contains(StringTable.CachedString1130() & "Saddar" & StringTable.CachedString1131() & UserMark & StringTable.CachedString1132(), html)
        Assert.Contains(StringTable.CachedString1130() & "Lahore" & StringTable.jsj() & "Ali" & StringTable.jsk() & WebUtility.HtmlEncode("sum <i> & ""q""") & StringTable.jsl(), html)
        Done(f)
    End Sub

    <Fact>
    Public Sub Edit3ShowsTemplateButtonsAndCloseCloses()
        Dim f = Open(Of FirEditForm3)(False)
        ' Add mode shows the name list and the template buttons and hides delete and both
        ' alternate close buttons; BtnClose disposes the form.
        Assert.True(Box(f, "cbName").Visible And Box(f, "btnCopy").Visible And Box(f, "btnApproved").Visible And Box(f, "btnNext").Visible)
        Assert.False(Box(f, "btnDel").Visible Or Box(f, "CancelBtn").Visible Or Box(f, "btnCloseAlt").Visible)
        Click(f, "BtnClose")
        Assert.True(f.IsDisposed)
        Done(f)
    End Sub

    <Fact>
    Public Sub Edit3SaveUpdateDeleteReachTheirMessages()
        ' Each template button, on a fresh Add-mode form, raises one message starting with
        ' GetString88 and sets no DialogResult.
        For Each b In {"btnCopy", "btnApproved", "btnNext"}
            Dim f = Open(Of FirEditForm3)(False)
            Click(f, b)
            Assert.Single(Messages)
            Assert.StartsWith(StringTable.GetString88(), Messages(0))
            Assert.Equal(DialogResult.None, f.DialogResult)
            Done(f)
        Next
    End Sub
End Class
