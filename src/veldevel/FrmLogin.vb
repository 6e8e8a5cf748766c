Imports System.Data.SQLite
Imports FirEditing

Namespace veldevel
''' <summary>
''' Checks a user name and password against the Users table of the case database and opens the dashboard.
''' </summary>
Public Class FrmLogin
    Inherits Form

    Friend WithEvents TxtUsername As New TextBox With {.Location = New Point(120, 20), .Width = 160}
    Friend WithEvents TxtPassword As New TextBox With {.Location = New Point(120, 55), .Width = 160, .UseSystemPasswordChar = True}
    Friend WithEvents BtnLogin As New Button With {.Text = "Log in", .Location = New Point(120, 90), .Width = 160}

    Public Sub New()
        Text = "Log in"
        ClientSize = New Size(310, 130)
        StartPosition = FormStartPosition.CenterScreen
        ' With AcceptButton set, pressing Enter in either text box runs BtnLogin_Click just as a
        ' click does.
        AcceptButton = BtnLogin
        Controls.AddRange(New Control() {New Label With {.Text = "User name", .Location = New Point(15, 23)},
                                         New Label With {.Text = "Password", .Location = New Point(15, 58)},
                                         TxtUsername, TxtPassword, BtnLogin})
    End Sub

    ''' <summary>True when the Users table holds the name with this password's hash.</summary>
    Public Shared Function CheckLogin(userName As String, password As String) As Boolean
        Using c As New SQLiteConnection(Database.SpecimenConnectionString)
            c.Open()
            ' The name and the password hash are passed as parameters rather than joined into the
            ' SQL text. A row matches only when both columns equal them, so the Password column
            ' must hold the value ComputeSHA256 returns.
            Using cmd As New SQLiteCommand("SELECT COUNT(*) FROM Users WHERE Username = @user AND Password = @password", c)
                cmd.Parameters.AddWithValue("@user", userName)
                cmd.Parameters.AddWithValue("@password", AppHelpers.ComputeSHA256(password))
                ' COUNT(*) comes back as a number, and any count above zero is a successful login,
                ' including duplicate rows for one name.
                Return CInt(cmd.ExecuteScalar()) > 0
            End Using
        End Using
    End Function

    Private Sub BtnLogin_Click(sender As Object, e As EventArgs) Handles BtnLogin.Click
        ' OrElse short-circuits, so an empty box shows the warning without opening the database.
        ' Every failure gets the same message.
        If TxtUsername.Text = "" OrElse TxtPassword.Text = "" OrElse Not CheckLogin(TxtUsername.Text, TxtPassword.Text) Then
            MessageBox.Show("Wrong user name or password.", Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return
        End If
        ' The name is stored before the dashboard opens, and FrmChalan later uses it to load this
        ' user's logo for its report.
        Database.Username = TxtUsername.Text
        Dim dashboard As New FrmDashboard()
        ' The login form is only hidden, so closing the dashboard is what closes it.
        AddHandler dashboard.FormClosed, Sub() Close()
        dashboard.Show()
        Hide()
    End Sub
End Class
End Namespace
