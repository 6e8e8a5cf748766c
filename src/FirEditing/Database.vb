Imports System.Data.SQLite
Imports System.IO
Imports App.Strings

Namespace FirEditing
''' <summary>
''' The case database and what the forms share: the connection, the FIR record, images, styling,
''' messages and the current user.
''' </summary>
Public Module Database
    ''' <summary>
    ''' A FIR's header fields, read from the Firdetails table.
    ''' </summary>
    Public Class FirDetails
        Public Property FIRNO As String
        Public Property PS As String
        Public Property FIRDATE As String
        Public Property IDATE As String
        Public Property Offence As String
        Public Property MUDAI As String
        Public Property FIRMobile As String
        Public Property DISTRICT As String
        Public Property [Property] As String
        Public Property iofficer As String
        Public Property iomobile As String
        Public Property NEW3 As String
        Public Property NEW6 As String
    End Class

    Private _connection As SQLiteConnection

    ''' <summary>The user who logged in.</summary>
    Public Property Username As String

    ''' <summary>
    ''' The data folder: the DataFolder setting, or the folder "data" beside the program when it is empty.
    ''' </summary>
    Public Function GetDataFolder() As String
        Dim folder As String = My.Settings.DataFolder
        If String.IsNullOrEmpty(folder) Then folder = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data")
        Directory.CreateDirectory(folder)
        Return folder
    End Function

    ''' <summary>
    ''' The case database file; the first call creates it from schema.sql beside the program.
    ''' </summary>
    Private ReadOnly Property CaseDatabasePath As String
        Get
            Dim file As String = Path.Combine(GetDataFolder(), "case.db")
            If Not IO.File.Exists(file) Then
                Using c As New SQLiteConnection("Data Source=" & file)
                    c.Open()
                    Using cmd As New SQLiteCommand(IO.File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "schema.sql")), c)
                        cmd.ExecuteNonQuery()
                    End Using
                End Using
            End If
            Return file
        End Get
    End Property

    ''' <summary>
    ''' The template database's connection string. The templates are kept in the case database.
    ''' </summary>
    Public ReadOnly Property SpecimenConnectionString As String
        Get
            Return "Data Source=" & CaseDatabasePath
        End Get
    End Property

    ''' <summary>
    ''' The shared case connection. Callers close it after use; OpenConnection opens it again.
    ''' </summary>
    Public Property Connection As SQLiteConnection
        Get
            If _connection Is Nothing Then _connection = New SQLiteConnection(SpecimenConnectionString)
            Return _connection
        End Get
        Set(value As SQLiteConnection)
            _connection = value
        End Set
    End Property

    ''' <summary>
    ''' Opens the shared connection unless it is already open, since several callers leave it open.
    ''' </summary>
    Public Sub OpenConnection()
        If Connection.State <> ConnectionState.Open Then Connection.Open()
    End Sub

    ''' <summary>A FIR by its id; Nothing for -1, an unknown id or a failed read.</summary>
    Public Function GetFirDetailsById(id As Integer) As FirDetails
        Try
            Using c As New SQLiteConnection(SpecimenConnectionString)
                c.Open()
                Using cmd As New SQLiteCommand("SELECT * FROM Firdetails WHERE Id = @id", c)
                    cmd.Parameters.AddWithValue("@id", id)
                    Using r As SQLiteDataReader = cmd.ExecuteReader()
                        If Not r.Read() Then Return Nothing
                        Dim d As New FirDetails()
                        For Each p In GetType(FirDetails).GetProperties()
                            Dim v As Object = r(p.Name)
                            p.SetValue(d, If(IsDBNull(v), "", CStr(v)))
                        Next
                        Return d
                    End Using
                End Using
            End Using
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>A value stored in the Settings table; Nothing when there is none.</summary>
    Public Function GetSetting(name As String) As String
        Using c As New SQLiteConnection(SpecimenConnectionString)
            c.Open()
            Using cmd As New SQLiteCommand("SELECT Value FROM Settings WHERE Name = @name", c)
                cmd.Parameters.AddWithValue("@name", name)
                Dim v As Object = cmd.ExecuteScalar()
                Return If(v Is Nothing OrElse IsDBNull(v), Nothing, CStr(v))
            End Using
        End Using
    End Function

    ''' <summary>The colours every form is styled with.</summary>
    Public ReadOnly Property Theme As New ThemeColors With {
        .AppBackColor = Color.WhiteSmoke, .PanelBackColor = Color.White, .TextForeColor = Color.Black,
        .ButtonBackColor = Color.SteelBlue, .ButtonForeColor = Color.White,
        .DgvBackColor = Color.White, .DgvForeColor = Color.Black, .DgvHeaderBackColor = Color.SteelBlue,
        .DgvHeaderForeColor = Color.White, .DgvSelectionBackColor = Color.LightSteelBlue, .DgvSelectionForeColor = Color.Black}

    ''' <summary>Save and update buttons.</summary>
    Public Sub StylePrimaryButtons(f As Form, ParamArray buttons As Button())
        StyleButtons(buttons, Theme.ButtonBackColor)
    End Sub

    ''' <summary>Export and preview buttons.</summary>
    Public Sub StyleSecondaryButtons(f As Form, ParamArray buttons As Button())
        StyleButtons(buttons, Color.SlateGray)
    End Sub

    ''' <summary>Buttons that put the FIR's details into the document.</summary>
    Public Sub StyleFeedbackButtons(f As Form, ParamArray buttons As Button())
        StyleButtons(buttons, Color.SeaGreen)
    End Sub

    Private Sub StyleButtons(buttons As IEnumerable(Of Button), backColor As Color)
        For Each b In buttons
            b.FlatStyle = FlatStyle.Flat
            b.BackColor = backColor
            b.ForeColor = Theme.ButtonForeColor
            b.Cursor = Cursors.Hand
        Next
    End Sub

    Public Class ControlStyler
        ''' <summary>The theme's colours on the form, its buttons and its grids.</summary>
        Public Shared Sub ApplyStyle(f As Form)
            f.BackColor = Theme.AppBackColor
            f.ForeColor = Theme.TextForeColor
            Dim all As New List(Of Control)
            Dim pending As New Stack(Of Control)(f.Controls.Cast(Of Control)())
            While pending.Count > 0
                Dim c As Control = pending.Pop()
                all.Add(c)
                For Each child As Control In c.Controls
                    pending.Push(child)
                Next
            End While
            StyleButtons(all.OfType(Of Button)(), Theme.ButtonBackColor)
            For Each g In all.OfType(Of DataGridView)()
                g.BackgroundColor = Theme.DgvBackColor
                g.DefaultCellStyle.ForeColor = Theme.DgvForeColor
                g.DefaultCellStyle.SelectionBackColor = Theme.DgvSelectionBackColor
                g.DefaultCellStyle.SelectionForeColor = Theme.DgvSelectionForeColor
                g.ColumnHeadersDefaultCellStyle.BackColor = Theme.DgvHeaderBackColor
                g.ColumnHeadersDefaultCellStyle.ForeColor = Theme.DgvHeaderForeColor
            Next
        End Sub
    End Class

    ''' <summary>
    ''' Images and icons by name, from the folder "images" beside the program; a blank one when the file is not there.
    ''' </summary>
    Public Class ImageLoader
        Private Shared Function FindFile(name As String) As String
            If String.IsNullOrEmpty(name) Then Return Nothing
            Dim folder As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "images")
            For Each candidate In {name, name & ".png", name & ".ico"}
                Dim file As String = Path.Combine(folder, candidate)
                If IO.File.Exists(file) Then Return file
            Next
            Return Nothing
        End Function

        Public Shared Function LoadImage(name As String) As Image
            Dim file As String = FindFile(name)
            Return If(file Is Nothing, New Bitmap(16, 16), Image.FromFile(file))
        End Function

        Public Shared Function LoadIcon(name As String) As Icon
            Dim file As String = FindFile(name)
            If file IsNot Nothing Then Return New Icon(file)
            Using blank As New Bitmap(16, 16)
                Return Icon.FromHandle(blank.GetHicon())
            End Using
        End Function
    End Class

    ''' <summary>A document box: wraps, shows no scroll bars and grows with its content.</summary>
    Public Sub ConfigureRichTextBox(box As RichTextBox)
        box.WordWrap = True
        box.ScrollBars = RichTextBoxScrollBars.None
        AddHandler box.ContentsResized, Sub(s, e) box.Height = Math.Max(box.Height, e.NewRectangle.Height + 10)
    End Sub

    ''' <summary>The wheel over the boxes scrolls the form.</summary>
    Public Sub ConfigureScrolling(f As Form, boxes As RichTextBox())
        f.AutoScroll = True
        For Each box In boxes
            AddHandler box.MouseWheel, Sub(s, e) f.AutoScrollPosition = New Point(-f.AutoScrollPosition.X, -f.AutoScrollPosition.Y - e.Delta)
        Next
    End Sub

    Private _placeholderValues As Dictionary(Of String, String)

    ''' <summary>Forgets the FIR values of the last ReplaceFirPlaceholders calls.</summary>
    Public Sub ResetPlaceholders()
        _placeholderValues = Nothing
    End Sub

    ''' <summary>
    ''' Puts the FIR's number, station, date, complainant and district in place of their placeholders; the
    ''' text is assigned only when something changed, since that wipes the box's formatting.
    ''' </summary>
    Public Sub ReplaceFirPlaceholders(box As RichTextBox, details As FirDetails)
        If _placeholderValues Is Nothing Then
            _placeholderValues = New Dictionary(Of String, String) From {
                {StringTable.CachedString1106(), details.FIRNO}, {StringTable.CachedString1107(), details.PS},
                {StringTable.CachedString1108(), details.FIRDATE}, {StringTable.CachedString1109(), details.MUDAI},
                {StringTable.CachedString1110(), details.DISTRICT}}
        End If
        Dim text As String = box.Text
        For Each pair In _placeholderValues
            text = text.Replace(pair.Key, If(pair.Value, ""))
        Next
        If text <> box.Text Then box.Text = text
    End Sub

    Public Class MessageService
        Public Shared Sub ShowInfo(message As String)
            MessageBox.Show(message, StringTable.CachedString1117(), MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Sub

        Public Shared Sub ShowWarning(message As String)
            MessageBox.Show(message, StringTable.GetString110(), MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Sub
    End Class

    Public Class ErrorHandler
        ''' <summary>
        ''' Reports a save that broke a constraint (a name that is taken) and returns True; any other error
        ''' returns False, and the caller shows its own message.
        ''' </summary>
        Public Shared Function TryHandle(ex As Exception, context As String) As Boolean
            Dim sqlError = TryCast(ex, SQLiteException)
            If sqlError Is Nothing OrElse sqlError.ResultCode <> SQLiteErrorCode.Constraint Then Return False
            MessageBox.Show(ex.Message, context, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return True
        End Function
    End Class

    Public Class FileLauncher
        ''' <summary>
        ''' Opens a document or program with the system's handler (xdg-open on Linux, which Mono's shell
        ''' execute does not reach); a failure is shown as a warning.
        ''' </summary>
        Public Shared Sub OpenFile(file As String)
            Try
                If Environment.OSVersion.Platform = PlatformID.Unix Then
                    Process.Start("xdg-open", """" & file & """")
                Else
                    Process.Start(New ProcessStartInfo(file) With {.UseShellExecute = True})
                End If
            Catch ex As Exception
                MessageService.ShowWarning(ex.Message)
            End Try
        End Sub
    End Class

    ''' <summary>The user's logo: the image named after the user, or a blank one.</summary>
    Public Function LoadUserLogo(userName As String) As Bitmap
        Return New Bitmap(ImageLoader.LoadImage(userName))
    End Function

    ''' <summary>The image as PNG in Base64, for an HTML data URI.</summary>
    Public Function ToBase64(img As Image) As String
        Using ms As New MemoryStream()
            img.Save(ms, Imaging.ImageFormat.Png)
            Return Convert.ToBase64String(ms.ToArray())
        End Using
    End Function
End Module
End Namespace
