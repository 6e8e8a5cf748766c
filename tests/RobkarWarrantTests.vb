Imports System.Net
Imports App.Strings
Imports veldevel

''' <summary>FrmRobkarTalbi and FrmWarrant, opened as the hub opens them, for a FIR with an arrested and an accused row.</summary>
Public Class RobkarWarrantTests
    ''' <summary>
    ''' Seeds one FIR with an arrested row keyed A1 and a RecordEditForm row keyed P1. It also adds
    ''' a row to each editor's own table, so the Edit path has a grid row to pass.
    ''' </summary>
    Private Const Seed As String =
        "INSERT INTO Firdetails (Id, FIRNO, PS, FIRDATE, Offence, DISTRICT) VALUES (1, '101/2026', 'Saddar', '2026-12-01', '302 PPC', 'Lahore');" &
        "INSERT INTO Arrested (FirId, GetCachedText385, GetString89, GetString90, GetString93) VALUES (1, 'A1', 'Zahid', 'Karim', '40');" &
        "INSERT INTO RecordEditForm (FirId, GetString253, GetString254, GetCachedText390, GetString261, GetString264, GetString265, GetString266) VALUES (1, 1, 1, 'P1', 'Nasir', 'Nasu', '55/2025', 'Old');" &
        "INSERT INTO FrmRobkarTalbi VALUES (1, 1, 3); INSERT INTO FrmWarrant VALUES (1, 1, 3);"

    ''' <summary>Opens the hub, picks the dashboard's paper size, and shows the editor the hub's Add (row Nothing) or Edit button makes.</summary>
    Private Shared Function Open(Of T As Form)(edit As Boolean, Optional paper As Integer = 0) As T
        ' Each call reseeds the database and opens a fresh hub, so each pass of a loop inside a
        ' test starts clean.
        FreshDatabase(Seed)
        Dim hub = HubTests.OpenHub()
        CType(hub.Owner, FrmDashboard).PaperCombo.SelectedIndex = paper
        ' The hub's grid is looked up by the editor's type name, so this works only where grid
        ' names match form type names.
        Dim row As DataGridViewRow = If(edit, HubTests.HubGrid(hub, GetType(T).Name).Rows(0), Nothing)
        Dim f As T = Nothing
        Answer(Sub()
                   ' Going through CObj lets a concrete form be converted to the type parameter.
                   ' Any T other than FrmWarrant builds a FrmRobkarTalbi, and the cast then fails
                   ' at run time.
                   f = If(GetType(T) Is GetType(FrmWarrant), CType(CObj(New FrmWarrant(row, hub, StringTable.GetString332())), T),
                          CType(CObj(New FrmRobkarTalbi(row, hub, StringTable.GetString335())), T))
                   ' Show(hub) makes the hub the owner, so f.Owner.Owner is the dashboard.
                   f.Show(hub)
               End Sub)
        Return f
    End Function

    Private Shared Sub Done(f As Form)
        ' The paper size is shared, so it is reset before the next test. Closing the dashboard
        ' also closes the hub and the editor it owns.
        CType(f.Owner.Owner, FrmDashboard).PaperCombo.SelectedIndex = 0
        f.Owner.Owner.Close()
    End Sub

    <Fact>
    Public Sub RobkarFillsTheFirBoxesAndButton1FillsThePlaceholders()
        Dim f = Open(Of FrmRobkarTalbi)(False)
        Assert.Equal("101/2026", Field(Of TextBox)(f, "TextBox25").Text)
        Assert.Equal("302 PPC", Field(Of TextBox)(f, "TextBox3").Text)
        Field(Of RichTextBox)(f, "RichTextBoxtitle").Text = StringTable.CachedString1106() & " " & Slot(StringTable.CachedString1087() & "A1")
        Field(Of RichTextBox)(f, "RichTextBoxE").Text = StringTable.CachedString1110() & " " & Slot(StringTable.CachedString1087() & "A1" & StringTable.CachedString1090())
        Answer(Sub() Field(Of Button)(f, "Button1").PerformClick())
        ' The plain A1 slot gives the arrested row's GetString89 value, then CachedString1089,
        ' then its GetString90 value. With the CachedString1090 suffix, the slot gives the row's
        ' GetString93 value.
        Assert.Equal("101/2026 Zahid" & StringTable.CachedString1089() & "Karim", Field(Of RichTextBox)(f, "RichTextBoxtitle").Text)
        Assert.Equal("Lahore 40", Field(Of RichTextBox)(f, "RichTextBoxE").Text)
        Done(f)
    End Sub

    <Fact>
    Public Sub RobkarExportWritesTheTypedTextEncodedAndOpensIt()
        Dim f = Open(Of FrmRobkarTalbi)(False)
        Field(Of RichTextBox)(f, "RichTextBoxtitle").Text = "top <b> & 1"
        Field(Of RichTextBox)(f, "RichTextBoxE").Text = "bottom ""2"""
        ' The assertions treat Export's result as the exported page text.
        Dim html = Export(f, "btnclosetp", StringTable.HtmlTempFileName())
        Assert.Contains(WebUtility.HtmlEncode("top <b> & 1"), html)
        Assert.Contains(WebUtility.HtmlEncode("bottom ""2"""), html)
        Assert.Contains("101/2026", html)
        Done(f)
    End Sub

    <Fact>
    Public Sub RobkarExportTakesThePaperSizeFromTheDashboard()
        For Each paper In {0, 1}
            Dim f = Open(Of FrmRobkarTalbi)(False, paper)
            Dim html = Export(f, "btnclosetp", StringTable.HtmlTempFileName())
            ' Paper 1 gives CachedString1125 and paper 0 gives CachedString1124, and never both at
            ' once.
            Assert.Contains(If(paper = 1, StringTable.CachedString1125(), StringTable.CachedString1124()), html)
            Assert.DoesNotContain(If(paper = 1, StringTable.CachedString1124(), StringTable.CachedString1125()), html)
            Done(f)
        Next
    End Sub

    <Fact>
    Public Sub RobkarExportTakesTheSecondCopysOffenceBox()
        Dim f = Open(Of FrmRobkarTalbi)(False)
        ' The form holds two offence boxes; only this one is edited.
        Field(Of TextBox)(f, "TextBox3").Text = "392 <PPC>"
        Dim html = Export(f, "btnclosetp", StringTable.HtmlTempFileName())
        Assert.Contains(WebUtility.HtmlEncode("392 <PPC>"), html)
        ' The seeded offence still appears, coming from the untouched copy.
        Assert.Contains("302 PPC", html)
        Done(f)
    End Sub

    <Fact>
    Public Sub RobkarShowsTheButtonsOfItsModeAndCloses()
        For Each edit In {False, True}
            Dim f = Open(Of FrmRobkarTalbi)(edit)
            ' Add mode shows the title list, and edit mode shows the two edit buttons;
            ' btnprintmove stays hidden in both modes.
            Assert.Equal(Not edit, Field(Of ComboBox)(f, "cbotitle").Visible)
            Assert.Equal(edit, Field(Of Button)(f, "tpbtnprintmove").Visible)
            Assert.Equal(edit, Field(Of Button)(f, "btntitleclosetp").Visible)
            Assert.False(Field(Of Button)(f, "btnprintmove").Visible)
            ' The owner is saved before the close so the dashboard can still be closed after the
            ' form is disposed.
            Dim owner = f.Owner
            Field(Of Button)(f, "btnclosearea1").PerformClick()
            Assert.True(f.IsDisposed)
            CType(owner.Owner, Form).Close()
        Next
    End Sub

    <Fact>
    Public Sub WarrantFillsTheFirBoxesAndFeedbackFillsThePlaceholders()
        Dim f = Open(Of FrmWarrant)(False)
        Assert.Equal("302 PPC", Field(Of TextBox)(f, "MockTxtOffence").Text)
        Assert.Equal("Saddar", Field(Of TextBox)(f, "MockPS").Text)
        Assert.Equal("Lahore", Field(Of TextBox)(f, "Mocktxtdist").Text)
        Dim main = Field(Of RichTextBox)(f, "RTBMockDhc"), extra = Field(Of RichTextBox)(f, "MockDhcAddInfo")
        main.Text = StringTable.CachedString1106() & " " & Slot(StringTable.CachedString1088() & "P1") & " " & Slot(StringTable.CachedString1088() & "P1" & StringTable.CachedString1091())
        extra.Text = StringTable.CachedString1110() & " " & Slot(StringTable.CachedString1087() & "A1")
        Answer(Sub() Field(Of Button)(f, "BtnFeedbk").PerformClick())
        Assert.Equal("101/2026 Nasir" & StringTable.CachedString1089() & "Nasu 55/2025", main.Text)
        ' Here the A1 slot gives the arrested name with GetString1461 on both sides, unlike the
        ' Robkar fill.
        Assert.Equal("Lahore " & StringTable.GetString1461() & "Zahid" & StringTable.GetString1461(), extra.Text)
        Done(f)
    End Sub

    <Fact>
    Public Sub WarrantFeedbackRunsOncePerClick()
        Dim f = Open(Of FrmWarrant)(False)
        Field(Of RichTextBox)(f, "RTBMockDhc").Clear()
        ' Clearing both boxes sends the feedback down its missing-details branch.
        Field(Of RichTextBox)(f, "MockDhcAddInfo").Clear()
        Answer(Sub() Field(Of Button)(f, "BtnFeedbk").PerformClick())
        ' Both boxes are empty: the missing-details box shows, once.
        Assert.Equal(1, Messages.Count)
        Done(f)
    End Sub

    <Fact>
    Public Sub WarrantPreviewWritesTheTypedTextEncodedOnTheDashboardsPaper()
        Dim f = Open(Of FrmWarrant)(False, 1)
        Field(Of RichTextBox)(f, "RTBMockDhc").Text = "main <b> & 1"
        Field(Of RichTextBox)(f, "MockDhcAddInfo").Text = "extra ""2"""
        Field(Of TextBox)(f, "TxtOffence").Text = "302 & 34"
        Dim html = Export(f, "BtnPreview", StringTable.GetCachedString2252())
        Assert.Contains(WebUtility.HtmlEncode("main <b> & 1"), html)
        Assert.Contains(WebUtility.HtmlEncode("extra ""2"""), html)
        ' The offence typed into TxtOffence is encoded as well.
        Assert.Contains("302 &amp; 34", html)
        ' The page starts with a fixed head followed by the paper size 1 marker.
        Assert.StartsWith(StringTable.GetCachedString3260() & StringTable.CachedString1125(), html)
        Done(f)
    End Sub

    <Fact>
    Public Sub WarrantPreviewTakesTheSecondCopysOffenceBox()
        Dim f = Open(Of FrmWarrant)(False)
        Field(Of TextBox)(f, "MockTxtOffence").Text = "392 <PPC>"
        Dim html = Export(f, "BtnPreview", StringTable.GetCachedString2252())
        ' The edited second copy is exported encoded, while the seeded offence still comes from
        ' the first copy.
        Assert.Contains(WebUtility.HtmlEncode("392 <PPC>"), html)
        Assert.Contains("302 PPC", html)
        Done(f)
    End Sub

    <Fact>
    Public Sub WarrantShowsTheButtonsOfItsModeAndCloses()
        For Each edit In {False, True}
            Dim f = Open(Of FrmWarrant)(edit)
            Assert.Equal(Not edit, Field(Of Button)(f, "BtnSubmit").Visible)
            Assert.Equal(edit, Field(Of Button)(f, "BtnUpdate").Visible)
            ' Add mode shows Submit and the number list; edit mode shows only Update.
            Assert.Equal(Not edit, Field(Of ComboBox)(f, "CmbNCCWPPSTNNo").Visible)
            Dim owner = f.Owner
            Field(Of Button)(f, "BtnCancel").PerformClick()
            Assert.True(f.IsDisposed)
            CType(owner.Owner, Form).Close()
        Next
    End Sub

    <Fact>
    Public Sub WarrantSaveAndUpdateReachTheirMessagesWhenTheHiddenSqlFails()
        For Each edit In {False, True}
            Dim f = Open(Of FrmWarrant)(edit)
            Dim owner = f.Owner
            Field(Of RichTextBox)(f, "RTBMockDhc").Text = "text"
            ' Add mode clicks Submit and edit mode clicks Update; in both, the statement behind
            ' the click fails.
            Answer(Sub() Field(Of Button)(f, If(edit, "BtnUpdate", "BtnSubmit")).PerformClick())
            ' Exactly one box appears each time. Its text starts with GetString88, then
            ' GetString113 for update or GetString109 for submit, the same pair RecordEditForm
            ' shows.
            Assert.StartsWith(StringTable.GetString88() & " OK " & If(edit, StringTable.GetString113(), StringTable.GetString109()), Assert.Single(Messages))
            Assert.True(Field(Of Button)(f, "BtnSubmit").Enabled)
            Assert.Equal(DialogResult.None, f.DialogResult)
            ' The guard skips Close when the click has already disposed the form.
            If Not f.IsDisposed Then f.Close()
            CType(owner.Owner, Form).Close()
        Next
    End Sub
End Class
