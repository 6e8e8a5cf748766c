' A dialog for adding or editing one text record in SQLite that belongs to a row chosen in the
' master form. Passing a row to the constructor selects edit mode, and passing Nothing selects add
' mode; the mode decides which button is visible and where the ID values come from. Add and edit
' both reject blank text and run a parameterized command on the shared Database.Connection. On
' success they set DialogResult to OK and have the master reload its grid, and the click handlers
' close the form only then. Every database method opens the shared connection itself and closes it
' in its Finally block.
Imports System.Data.SQLite
Imports App.Strings
Imports FirEditing
Namespace veldevel
Public Class FrmInkishaf
    Public Property SelectedRow As DataGridViewRow
    Private master As FrmAddInfo
    Private selectedRowData As DataGridViewRow
    ''' <summary>
    ''' Record key used as a parameter of the insert; in add mode it comes from the master's
    ''' selection, otherwise from the passed row.
    ''' </summary>
    Private InkishafID As Integer
    ''' <summary>
    ''' Key used by GetNText to fetch the stored text in edit mode.
    ''' </summary>
    Private MybtnID As Integer
    Public Sub New(ByVal row As DataGridViewRow, masterForm As FrmAddInfo)
        InitializeComponent()
        Database.StylePrimaryButtons(Me, {btnAdd, btnEdit})
        SelectedRow = row
        selectedRowData = row
        master = masterForm
        ' Runs before the IDs are read; in edit mode it fills the box from the row's cell, which
        ' GetNText then overwrites from the database.
        Call Buttons()
        ' Removing before adding leaves exactly one subscription per button if a handler was
        ' already attached.
        RemoveHandler Me.btnAdd.Click, AddressOf btnAdd_Click
        AddHandler Me.btnAdd.Click, AddressOf btnAdd_Click
        RemoveHandler Me.btnEdit.Click, AddressOf btnEdit_Click
        AddHandler Me.btnEdit.Click, AddressOf btnEdit_Click
        AddHandler Me.btnCancel.Click, AddressOf btnCancel_Click
        AddHandler Me.Load, AddressOf FrmInkishafLoad
        If SelectedRow IsNot Nothing Then
            InkishafID = Convert.ToInt32(SelectedRow.Cells(StringTable.GetString935()).Value)
            MybtnID = Convert.ToInt32(SelectedRow.Cells(StringTable.GetCachedText409()).Value)
            ' Needs MybtnID set on the line above, since it is the query parameter.
            GetNText()
        Else
            ' With no selection in the master, the key is -1, so a later insert is sent with -1 as
            ' its key.
            InkishafID = If(master.SelectedRow IsNot Nothing, Convert.ToInt32(master.SelectedRow.Cells(StringTable.GetString62()).Value), -1)
        End If
    End Sub

    Private Sub FrmInkishafLoad(ByVal sender As Object, ByVal e As EventArgs)
        btnAdd.Image = Database.ImageLoader.LoadImage(StringTable.GetString70())
        btnEdit.Image = Database.ImageLoader.LoadImage(StringTable.GetString71())
        btnCancel.Image = Database.ImageLoader.LoadImage(StringTable.GetString72())
        Icon = Database.ImageLoader.LoadIcon(StringTable.GetString73())
        ' In add mode this clears the box, including the designer's default text. In edit mode
        ' the text loaded in the constructor is kept.
        If selectedRowData Is Nothing Then
            ' selectedRowData is Nothing only in add mode.
            rTextBoxLoadData()
        End If
        Me.Text = StringTable.GetFormTitle()
        Console.WriteLine(StringTable.GetString77())
    End Sub
    ''' <summary>
    ''' Parameterless overload only empties the box; the two-argument overload below does the query.
    ''' </summary>
    Private Sub rTextBoxLoadData()
        rTextBoxResult.Clear()
        Console.WriteLine(StringTable.CachedString1284())
    End Sub
    ''' <summary>
    ''' Fills the box from the fixed load query through the two-argument overload.
    ''' </summary>
    Private Sub LoadResultText()
        rTextBoxLoadData(StringTable.GetLoadTextQuery(), rTextBoxResult)
        Console.WriteLine(StringTable.GetTextLoadedLog())
    End Sub
    Public Sub Noop()
    End Sub
    ''' <summary>
    ''' Shows exactly one of add or edit, so each click path matches the mode chosen in the
    ''' constructor.
    ''' </summary>
    Private Sub Buttons()
        If selectedRowData Is Nothing Then
            btnAdd.Visible = True
            btnEdit.Visible = False
        Else
            btnAdd.Visible = False
            btnEdit.Visible = True
            SelectedRowdataLoad()
        End If
    End Sub
    ''' <summary>
    ''' Builds the box text from column 0 of every result row, dropping null or whitespace values,
    ''' one value per line; rows "a", " ", "b" give "a", newline, "b", newline.
    ''' </summary>
    Private Sub rTextBoxLoadData(ByVal query As String, ByVal dataRichTextBox As RichTextBox)
        Try
            Database.OpenConnection()
            Using cmd As New SQLiteCommand(query, Database.Connection)
                Using dr As SQLiteDataReader = cmd.ExecuteReader()
                    Dim result As New System.Text.StringBuilder()
                    While dr.Read()
                        Dim textData As String = dr(0).ToString()
                        If Not String.IsNullOrWhiteSpace(textData) Then
                            result.AppendLine(textData)
                        End If
                    End While
                    ' The whole text is assigned once after the loop, replacing anything already
                    ' in the box.
                    dataRichTextBox.Text = result.ToString()
                End Using
            End Using
        Catch ex As Exception
            MessageBox.Show(StringTable.GetString87() & ex.Message, StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Closes only an open connection, so a failed OpenConnection does not lead to a second
            ' error here.
            If Database.Connection IsNot Nothing AndAlso Database.Connection.State = ConnectionState.Open Then
                Database.Connection.Close()
            End If
        End Try
    End Sub
    Private Sub SelectedRowdataLoad()
        If selectedRowData IsNot Nothing Then
            ' Fills the box from the grid cell before any database read.
            rTextBoxResult.Text = selectedRowData.Cells(StringTable.GetString936()).Value.ToString()
        End If
    End Sub
    Private Sub btnAdd_Click(ByVal sender As Object, ByVal e As EventArgs)
        AddRow()
        ' AddRow sets OK only after the insert succeeds; on failure it resets DialogResult to
        ' None, so the form stays open.
        If DialogResult = DialogResult.OK Then
            Close()
        End If
    End Sub
    Private Sub btnEdit_Click(ByVal sender As Object, ByVal e As EventArgs)
        Call EditRows()
        If DialogResult = DialogResult.OK Then
            Close()
        End If
    End Sub

    ''' <summary>
    ''' Loads the saved text for MybtnID; if there is no match, the box is emptied rather than
    ''' keeping the grid value.
    ''' </summary>
    Private Sub GetNText()
        Try
            Database.OpenConnection()
            Using command As New SQLiteCommand(StringTable.GetSelectTextQuery(), Database.Connection)
                command.Parameters.AddWithValue(StringTable.GetString98(), MybtnID)
                Using reader As SQLiteDataReader = command.ExecuteReader()
                    ' Only the first matching row is read.
                    If reader.Read() Then
                        rTextBoxResult.Text = reader(StringTable.GetString936()).ToString()
                    Else
                        rTextBoxResult.Clear()
                    End If
                End Using
            End Using
        Catch ex As Exception
            MessageBox.Show(StringTable.GetString87() & ex.Message, StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If Database.Connection IsNot Nothing AndAlso Database.Connection.State = ConnectionState.Open Then
                Database.Connection.Close()
            End If
        End Try
    End Sub
    Private Sub AddRow()
        ' Disabled while the insert runs so a second click cannot submit twice; both the
        ' validation return and Finally enable it again.
        btnAdd.Enabled = False
        Dim success As Boolean = False
        Try
            ' Whitespace-only text counts as empty and never reaches the database.
            If String.IsNullOrWhiteSpace(rTextBoxResult.Text) Then
                MessageBox.Show(StringTable.GetEmptyTextWarning(), StringTable.GetString110(), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                btnAdd.Enabled = True
                Return
            End If
            Database.OpenConnection()
            Using command As New SQLiteCommand(StringTable.GetInsertQuery(), Database.Connection)
                command.Parameters.AddWithValue(StringTable.GetTextParameter(), rTextBoxResult.Text)
                command.Parameters.AddWithValue(StringTable.GetString108(), InkishafID)
                ' success is set only after ExecuteNonQuery returns, so an exception leaves it
                ' False.
                command.ExecuteNonQuery()
                success = True
            End Using
            If success Then
                DialogResult = DialogResult.OK
                ' The grid reload runs only after a successful insert, so the master shows the new
                ' record.
                master.LoadDatabaseIntoDataGridView()
            End If
        Catch ex As Exception
            MessageBox.Show(StringTable.GetString109() & ex.Message, StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            btnAdd.Enabled = True
            If Database.Connection IsNot Nothing AndAlso Database.Connection.State = ConnectionState.Open Then
                Database.Connection.Close()
            End If
            ' Clears any OK result when the insert failed, so the click handler does not close the
            ' form.
            If Not success Then
                DialogResult = DialogResult.None
            End If
        End Try
    End Sub
    Private Sub EditRows()
        Dim success As Boolean = False
        Try
            If String.IsNullOrWhiteSpace(rTextBoxResult.Text) Then
                MessageBox.Show(StringTable.GetEmptyTextWarning(), StringTable.GetString110(), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                btnEdit.Enabled = True
                Return
            End If
            Database.OpenConnection()
            ' The update key is read again from the row's cell, the same cell that set MybtnID in
            ' the constructor.
            Dim rowBtnID = Convert.ToInt32(SelectedRow.Cells(StringTable.GetCachedText409()).Value)
            Using command As New SQLiteCommand(StringTable.GetUpdateQuery(), Database.Connection)
                command.Parameters.AddWithValue(StringTable.GetTextParameter(), rTextBoxResult.Text)
                command.Parameters.AddWithValue(StringTable.GetString98(), rowBtnID)

                command.ExecuteNonQuery()
                success = True
            End Using
            If success Then
                DialogResult = DialogResult.OK
                ' Reloads the master's grid so the edited text appears there.
                master.LoadDatabaseIntoDataGridView()
            End If
        Catch ex As Exception
            ' The error goes to the console as well as the message box.
            Console.WriteLine(StringTable.GetString112() & ex.Message)
            MessageBox.Show(StringTable.GetString113() & ex.Message, StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If Database.Connection IsNot Nothing AndAlso Database.Connection.State = ConnectionState.Open Then
                Database.Connection.Close()
            End If
            ' As in AddRow, a failed update leaves DialogResult as None and keeps the dialog open.
            If Not success Then
                DialogResult = DialogResult.None
            End If
        End Try
    End Sub
    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Closes without writing anything to the database.
        Close()
    End Sub
    Private Sub rTextBoxResult_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
    End Sub
End Class
End Namespace
