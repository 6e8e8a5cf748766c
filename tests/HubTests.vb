Imports App.Strings
Imports FirEditing
Imports veldevel

Public Class HubTests
    ''' <summary>
    ''' Two FIRs with Ids 1 and 2, and one witness row for each, so a hub opened for FIR 1 must
    ''' leave out the row that belongs to FIR 2.
    ''' </summary>
    Private Const Seed As String =
        "INSERT INTO Firdetails (Id, FIRNO, PS, FIRDATE, MUDAI, DISTRICT) VALUES (1, '101/2026', 'Saddar', '2026-12-01', 'Ali', 'Lahore'), (2, '102/2026', 'Civil', '2026-12-02', 'Bilal', 'Multan');" &
        "INSERT INTO FrmWitness (FirId, GetString913, GetCachedText398, GetString900) VALUES (1, 5, 1, 'Ahmed'), (2, 6, 2, 'Other');"

    ''' <summary>Logs in as the program does and opens the hub for the dashboard's first FIR.</summary>
    Friend Shared Function OpenHub() As FrmAddInfo
        Dim dashboard As New FrmDashboard()
        dashboard.Show()
        ' The tests expect this click to open the first seeded FIR, FIR 1, in every seed they use.
        dashboard.BtnOpen.PerformClick()
        ' Last takes the most recently added hub, so a hub left over from an earlier test is not
        ' picked.
        Return Application.OpenForms.OfType(Of FrmAddInfo)().Last()
    End Function

    Friend Shared Function HubGrid(hub As FrmAddInfo, name As String) As DataGridView
        ' The grid sits inside a container looked up by its StringTable name. An unknown grid name
        ' gives Nothing from the indexer, so the caller fails on .Rows instead of here.
        Return CType(hub.Controls(StringTable.GetString117()).Controls(name), DataGridView)
    End Function

    <Fact>
    Public Sub HubOpensForTheChosenFirAndShowsItsRows()
        FreshDatabase(Seed)
        Dim hub = OpenHub()
        Assert.Equal("101/2026", hub.MyFirDetails.FIRNO)
        Dim witnesses = HubGrid(hub, StringTable.GetString899())
        ' One row, not two: the FIR 2 witness is filtered out, and no blank new-row line is
        ' counted.
        Assert.Equal(1, witnesses.Rows.Count)
        Assert.Equal("Ahmed", witnesses.Rows(0).Cells(StringTable.GetString900()).Value)
        ' Closing the dashboard also closes the hub it owns, so no form is left for the next test.
        hub.Owner.Close()
    End Sub

    <Fact>
    Public Sub EveryEditorOpensFromTheHubInBothModes()
        ' Each table text becomes "INSERT INTO <table> (columns) VALUES (1, 1, 3);", so FrmPro,
        ' for example, gets a row for FirId 1. With the seeded witness row, every Edit button then
        ' has a row to open.
        FreshDatabase(Seed & String.Concat({"RecordEditForm (FirId, GetString253, GetString254)", "FrmHamrahi (FirId, GetString1038, GetCachedText366)",
            "FrmMobileIMEI (FirId, GetString62, GetString344)", "FrmInkishaf (FirId, GetString935, GetCachedText409)", "FirEditForm2 (FirId, GetString805, GetCachedText442)",
            "FrmApplication (FirId, GetString1006, GetCachedText434)", "SpecimenEditorForm (FirId, GetString1006, GetCachedText434)", "FirEditForm (FirId, GetString1006, GetCachedText434)",
            "FirDetailsForm (FirId, GetString813, GetCachedText458)", "FirEditorForm (FirId, GetString813, GetCachedText458)", "FrmPro (FirId, GetString763, GetCachedText482)",
            "FrmRobkarTalbi (FirId, GetString775, GetCachedText490)", "FrmWarrant (FirId, GetString873, GetCachedText474)", "FirDetailForm (FirId, Transno, IO_Id)",
            "ReportEditorForm (FirId, CpId, Oid)"}.Select(Function(t) "INSERT INTO " & t & " VALUES (1, 1, 3);")))
        Dim hub = OpenHub()
        Dim errors As New List(Of Exception)
        ' Exceptions thrown while a modal loop dispatches messages reach
        ' Application.ThreadException rather than PerformClick's caller. This handler gathers them
        ' into the same list as the ones caught directly.
        Dim handler As Threading.ThreadExceptionEventHandler = Sub(s, e) errors.Add(e.Exception)
        AddHandler Application.ThreadException, handler
        Try
            Dim buttons = hub.Controls(StringTable.GetString117()).Controls.OfType(Of Button)().Where(Function(b) b.Text.StartsWith("Add: ") OrElse b.Text.StartsWith("Edit: ")).ToList()
            ' Expects 34 buttons in all, written as 18 Add plus 16 Edit; the split between the two
            ' kinds is not checked.
            Assert.Equal(18 + 16, buttons.Count)
            For Each b In buttons
                Try
                    Answer(Sub() b.PerformClick())
                Catch ex As Exception
                    ' Using the button's text as the message makes the failure list name the
                    ' editor that broke.
                    errors.Add(New Exception(b.Text, ex))
                End Try
            Next
            ' Each entry prints as its message, ": ", then its inner exception. Entries from
            ' ThreadException have no wrapper, so they show their own message with an empty tail.
            Assert.True(errors.Count = 0, String.Join(vbLf, errors.Select(Function(x) x.Message & ": " & x.InnerException?.ToString())))
        Finally
            ' ThreadException is a shared event, so the handler is removed even on failure;
            ' otherwise later tests would keep adding to this list.
            RemoveHandler Application.ThreadException, handler
            hub.Owner.Close()
        End Try
    End Sub

    <Fact>
    Public Sub AnEditorsReloadCallRefreshesTheHubsGrid()
        FreshDatabase(Seed)
        Dim hub = OpenHub()
        ' This second witness for FIR 1 is inserted after the hub has loaded, so the grid still
        ' shows one row until it reloads.
        Execute("INSERT INTO FrmWitness (FirId, GetString913, GetCachedText398) VALUES (1, 7, 1)")
        Dim witness As New FrmWitness(Nothing, hub)
        hub.LoadDaglini()
        ' Two rows after the reload: the seeded witness and the one just inserted.
        Assert.Equal(2, HubGrid(hub, StringTable.GetString899()).Rows.Count)
        hub.Owner.Close()
    End Sub

    <Fact>
    Public Sub TheMainFormsTitledButtonsOpenTheirEditorsForTheHubsFir()
        FreshDatabase(Seed)
        Dim hub = OpenHub()
        ' Single fails unless exactly one button on the hub is titled "MainForm".
        hub.Controls(StringTable.GetString117()).Controls.OfType(Of Button)().Single(Function(b) b.Text = "MainForm").PerformClick()
        Dim palette = Application.OpenForms.OfType(Of FirEditing.MainForm)().Single()
        For Each pair In {(palette.ButtonRow1Col2, StringTable.GetString22()), (palette.ButtonRow4Col5, StringTable.GetString34())}
            Answer(Sub() pair.Item1.PerformClick())
            ' Each palette button must raise a box that starts with its expected text and a space
            ' and names FIR 1's number. This shows the editor was opened for the hub's FIR.
            Assert.Contains(Messages, Function(m) m.StartsWith(pair.Item2 & " ") AndAlso m.Contains("101/2026"))
        Next
        hub.Owner.Close()
    End Sub

    <Fact>
    Public Sub TheFirLoaderGivesNothingForAnUnknownId()
        FreshDatabase(Seed)
        ' Both an impossible Id and an absent one give Nothing, while Id 2 loads the second seeded
        ' FIR.
        Assert.Null(Database.GetFirDetailsById(-1))
        Assert.Null(Database.GetFirDetailsById(99))
        Assert.Equal("Multan", Database.GetFirDetailsById(2).DISTRICT)
    End Sub
End Class
