Imports System.Reflection

''' <summary>
''' What the tests share: a fresh case database, and message boxes answered as a user would.
''' </summary>
Public Module TestSupport
    ''' <summary>The texts of the message boxes that Answer closed.</summary>
    Public ReadOnly Messages As New List(Of String)

    ''' <summary>Closes the open windows and deletes the data folder, so the next use creates the case database anew, and runs the SQL on it.</summary>
    Public Sub FreshDatabase(Optional sql As String = "")
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            f.Dispose()
        Next
        FirEditing.Database.Connection.Close()
        FirEditing.Database.Connection = Nothing
        Data.SQLite.SQLiteConnection.ClearAllPools()
        Dim folder As String = FirEditing.Database.GetDataFolder()
        For Each f In Directory.GetFiles(folder)
            File.Delete(f)
        Next
        If sql <> "" Then Execute(sql)
    End Sub

    Public Sub Execute(sql As String)
        Using c As New Data.SQLite.SQLiteConnection(FirEditing.Database.SpecimenConnectionString)
            c.Open()
            Using cmd As New Data.SQLite.SQLiteCommand(sql, c)
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Runs the action; every message box or modal dialog it opens is closed with the given result
    ''' and its text kept in Messages.
    ''' </summary>
    Public Sub Answer(action As Action, Optional result As DialogResult = DialogResult.OK)
        Messages.Clear()
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                   If f.Modal Then
                                       ' Mono's message box draws its text and keeps it in a private field.
                                       Dim text = f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
                                       Messages.Add(String.Join(" ", AllText(f)) & If(text Is Nothing, "", " " & CStr(text.GetValue(f))))
                                       f.DialogResult = result
                                       f.Close()
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            action()
        Finally
            t.Stop()
            t.Dispose()
        End Try
    End Sub

    Private Function AllText(c As Control) As IEnumerable(Of String)
        Return {c.Text}.Concat(c.Controls.Cast(Of Control)().SelectMany(Function(x) AllText(x)))
    End Function

    ''' <summary>A field of the form, by name, whatever its access.</summary>
    Public Function Field(Of T)(o As Object, name As String) As T
        Dim f = o.GetType().GetField(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.IgnoreCase)
        If f IsNot Nothing Then Return CType(f.GetValue(o), T)
        Return CType(o.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.IgnoreCase).GetValue(o), T)
    End Function
    ''' <summary>A placeholder of a hub grid row, as the templates write it.</summary>
    Public Function Slot(key As String) As String
        Return App.Strings.StringTable.CachedString1084() & key & App.Strings.StringTable.GetCachedText522()
    End Function
    ''' <summary>Clicks the form's button, answering what it opens.</summary>
    Public Sub Click(f As Form, button As String)
        Answer(Sub() Field(Of Button)(f, button).PerformClick())
    End Sub

    ''' <summary>Clicks the export button and returns the page it wrote to the temp folder.</summary>
    Public Function Export(f As Form, button As String, file As String) As String
        Dim page As String = Path.Combine(Path.GetTempPath(), file)
        IO.File.Delete(page)
        Click(f, button)
        Return IO.File.ReadAllText(page)
    End Function
End Module
