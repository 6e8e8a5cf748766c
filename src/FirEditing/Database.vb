Imports System.Data.SQLite
Imports System.IO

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
    Public ReadOnly Property CaseDatabasePath As String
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
End Module
End Namespace
