Imports App.Strings
Imports veldevel

Public Class LoginDashboardTests
    <Fact>
    Public Sub LoginAcceptsTheSeededUserAndOpensTheDashboard()
        ' No seed text is passed; the test relies on the admin user that a fresh database carries.
        FreshDatabase()
        Dim login As New FrmLogin()
        login.Show()
        login.TxtUsername.Text = "admin"
        login.TxtPassword.Text = "admin"
        login.BtnLogin.PerformClick()
        Dim dashboard = Application.OpenForms.OfType(Of FrmDashboard)().Single()
        Assert.Equal("admin", FirEditing.Database.Username)
        ' A successful login hides the login form instead of closing it. Closing the dashboard
        ' then disposes it, as the next assertion shows.
        Assert.False(login.Visible)
        dashboard.Close()
        Assert.True(login.IsDisposed)
    End Sub

    <Fact>
    Public Sub LoginRefusesAWrongPasswordWithAMessage()
        FreshDatabase()
        ' Using disposes the form at the end, because a failed login leaves it open.
        Using login As New FrmLogin()
            login.Show()
            login.TxtUsername.Text = "admin"
            login.TxtPassword.Text = "wrong"
            Answer(Sub() login.BtnLogin.PerformClick())
            Assert.Single(Messages)
            Assert.True(login.Visible)
            Assert.Empty(Application.OpenForms.OfType(Of FrmDashboard)())
        End Using
    End Sub

    <Fact>
    Public Sub DashboardListsTheFirsAndKeepsThePaperSize()
        FreshDatabase("INSERT INTO Firdetails (Id, FIRNO, PS) VALUES (7, '12/2026', 'North'), (9, '13/2026', 'South')")
        Using dashboard As New FrmDashboard()
            dashboard.Show()
            Assert.Equal(2, dashboard.FirGrid.Rows.Count)
            ' The Id cell holds a 64-bit integer, so 9L is needed; a boxed 9 would not compare
            ' equal. Row 0 is Id 7 and row 1 is Id 9, in seed order.
            Assert.Equal(9L, dashboard.FirGrid.Rows(1).Cells(StringTable.GetString62()).Value)
            Assert.Equal("North", dashboard.FirGrid.Rows(0).Cells("PS").Value)
            dashboard.PaperCombo.SelectedIndex = 1
            ' PrintSettings is shared, so the choice outlives this dashboard. Setting it back to 0
            ' leaves the default in place for other tests.
            Assert.Equal(1, FrmDashboard.PrintSettings.PaperSizeIndex)
            dashboard.PaperCombo.SelectedIndex = 0
            Assert.Equal(0, FrmDashboard.PrintSettings.PaperSizeIndex)
        End Using
    End Sub
End Class
