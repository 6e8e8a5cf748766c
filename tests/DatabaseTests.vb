Imports System.Data.SQLite
Imports App.Strings
Imports FirEditing

''' <summary>The shared members the editors rest on: images, the connection, save errors, placeholders and the stored licence.</summary>
Public Class DatabaseTests
    <Fact>
    Public Sub MissingImagesAndLogosAreBlankPlaceholders()
        ' A missing image name yields a 16 by 16 placeholder instead of an error, and a missing
        ' logo still converts to Base64 that begins the way every PNG's Base64 does.
        Assert.Equal(New Size(16, 16), Database.ImageLoader.LoadImage(StringTable.GetString70()).Size)
        Assert.NotNull(Database.ImageLoader.LoadIcon(StringTable.GetString73()))
        Assert.StartsWith("iVBOR", Database.ToBase64(Database.LoadUserLogo(Nothing)))
    End Sub

    <Fact>
    Public Sub TheSharedConnectionOpensOnlyWhenClosed()
        FreshDatabase()
        ' Calling OpenConnection on a connection that is already open must not throw; after the
        ' explicit Close, the third call opens it again.
        Database.OpenConnection()
        Database.OpenConnection()
        Database.Connection.Close()
        Database.OpenConnection()
        Assert.Equal(ConnectionState.Open, Database.Connection.State)
        ' Closed again so the shared connection does not stay open into other tests.
        Database.Connection.Close()
    End Sub

    <Fact>
    Public Sub TheErrorHandlerReportsOnlyABrokenConstraint()
        FreshDatabase()
        ' The insert is expected to break a constraint of the fresh Users table, which gives the
        ' handler a real SQLiteException.
        Dim taken = Assert.Throws(Of SQLiteException)(Sub() Execute("INSERT INTO Users (Username, Password) VALUES ('admin', 'x')"))
        Dim handled As Boolean
        Answer(Sub() handled = Database.ErrorHandler.TryHandle(taken, StringTable.GetString320()))
        Assert.True(handled)
        Assert.StartsWith(StringTable.GetString320() & " OK", Assert.Single(Messages))
        ' A non-SQLite exception is declined and shows nothing; Messages held one entry before
        ' this call, so the empty check reflects only this Answer.
        Answer(Sub() handled = Database.ErrorHandler.TryHandle(New InvalidOperationException(), StringTable.GetString320()))
        Assert.False(handled)
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub PlaceholdersTakeTheFirValuesUntilTheNextReset()
        Dim box As New RichTextBox With {.Text = StringTable.CachedString1106() & "/" & StringTable.CachedString1110() & "/" & StringTable.CachedString1084()}
        ' Worked example: the three slash-joined tokens become the FIRNO and DISTRICT values,
        ' while the third token stays untouched because FirDetails gives no value for it.
        Database.ResetPlaceholders()
        Database.ReplaceFirPlaceholders(box, New Database.FirDetails With {.FIRNO = "101/2026", .DISTRICT = "Lahore"})
        Assert.Equal("101/2026/Lahore/" & StringTable.CachedString1084(), box.Text)
        box.Text = StringTable.CachedString1106()
        Database.ResetPlaceholders()
        Database.ReplaceFirPlaceholders(box, New Database.FirDetails With {.FIRNO = "7/2025"})
        Assert.Equal("7/2025", box.Text)
    End Sub

    <Fact>
    Public Sub TheLicenceKeyAndTrialDatesAreReadFromTheCaseDatabase()
        FreshDatabase()
        ' No Settings row exists yet, so the key reads as Nothing.
        Assert.Null(AppHelpers.GetLicenseKey())
        Execute("INSERT INTO Settings VALUES ('LicenseKey', 'K-1'), ('TrialStartDate', '2026-01-02'), ('TrialExpirationDate', '2026-02-03')")
        Assert.Equal("K-1", AppHelpers.GetLicenseKey())
        Assert.Equal(New Date(2026, 1, 2), veldevel.FrmCasesNew.LicenseInfo.TrialStartDate)
        Assert.Equal(New Date(2026, 2, 3), veldevel.FrmCasesNew.LicenseInfo.TrialExpirationDate)
    End Sub
End Class
