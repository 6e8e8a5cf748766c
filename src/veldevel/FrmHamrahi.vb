' Provides a dialog for adding or editing one record made of two combo box values, tied to a
' parent FrmAddInfo. The constructor picks the mode from the row it receives. With no row it is in
' add mode and takes its key from the parent's selected row; with a row it is in edit mode and
' loads the stored values by that row's key. On Load both combo lists are filled from queries. Add
' inserts and Ok updates; each success refreshes the parent through Update_ and closes the dialog,
' while a failure leaves it open.
Imports System.Data.SQLite
Imports App.Strings
Imports FirEditing

Namespace veldevel
Public Class FrmHamrahi
    Private _addInfoForm As FrmAddInfo
    Private _selectedRow As DataGridViewRow
    Public Property SelectedRow As DataGridViewRow
        Get
            Return _selectedRow
        End Get
        Set(value As DataGridViewRow)
            _selectedRow = value
        End Set
    End Property

    ''' <summary>
    ''' Holds the same row as _selectedRow after construction. SetButtonsVisibility and FillFromRow
    ''' read this field, while the other methods read SelectedRow.
    ''' </summary>
    Private _row As DataGridViewRow
    ''' <summary>
    ''' In add mode this is the key passed to the insert: the value from the parent's selected row,
    ''' or -1 when the parent has none.
    ''' </summary>
    Private _recordId As Integer
    ''' <summary>
    ''' Key used to look up the existing record in edit mode. It stays 0 in add mode, where nothing
    ''' reads it.
    ''' </summary>
    Private _makanId As Integer

    Public Sub New(ByVal s As DataGridViewRow, ByVal f As FrmAddInfo)
        ' This call is required by the designer.
        InitializeComponent()
        Database.StylePrimaryButtons(Me, New Button() {btnAdd, btnOk})

        SelectedRow = s
        ' _row must be set before SetButtonsVisibility runs, because that method chooses the mode
        ' from it.
        _row = s
        _addInfoForm = f
        SetButtonsVisibility()

        ' Removing each handler before adding it leaves exactly one subscription per button, so a
        ' click never runs its action twice.
        RemoveHandler btnAdd.Click, AddressOf btnAdd_Click
        AddHandler btnAdd.Click, AddressOf btnAdd_Click

        RemoveHandler btnCancel.Click, AddressOf btnCancel_Click
        AddHandler btnCancel.Click, AddressOf btnCancel_Click

        RemoveHandler btnOk.Click, AddressOf btnOk_Click
        AddHandler btnOk.Click, AddressOf btnOk_Click

        AddHandler btnExit.Click, AddressOf btnExit_Click
        AddHandler Load, AddressOf FrmHamrahi_Load

        Database.ControlStyler.ApplyStyle(Me)
        ' The key cells are read after SetButtonsVisibility. In edit mode, LoadHamrahi therefore
        ' replaces the text FillFromRow put into the first combo with the values stored in the
        ' database.
        If SelectedRow IsNot Nothing Then
            _recordId = Convert.ToInt32(SelectedRow.Cells(StringTable.GetString1038()).Value)
            _makanId = Convert.ToInt32(SelectedRow.Cells(StringTable.GetCachedText366()).Value)
            LoadHamrahi()
        Else
            ' If SelectedRow is nothing -> It is "Add" mode
            _recordId = If(_addInfoForm.SelectedRow IsNot Nothing, Convert.ToInt32(_addInfoForm.SelectedRow.Cells(StringTable.GetString62()).Value), -1)
        End If
    End Sub

    Private Sub FrmHamrahi_Load(sender As Object, e As EventArgs)
        Me.btnAdd.Image = Database.ImageLoader.LoadImage(StringTable.GetString70())
        Me.btnOk.Image = Database.ImageLoader.LoadImage(StringTable.GetString71())
        Me.btnExit.Image = Database.ImageLoader.LoadImage(StringTable.GetString72())
        Icon = Database.ImageLoader.LoadIcon(StringTable.GetString73())
        Me.btnCancel.Image = Database.ImageLoader.LoadImage(StringTable.GetString74())
        Text = StringTable.GetString720()

        ' Items are cleared before loading, so the lists hold only query results and never
        ' accumulate copies.
        ClearComboItems()
        LoadFirstCombo()
        LoadSecondCombo()
        Console.WriteLine(StringTable.GetString77())
    End Sub

    Private Sub ClearComboItems()
        _firstComboBox.Items.Clear()
        _secondComboBox.Items.Clear()
        Console.WriteLine(StringTable.GetString80())
    End Sub

    Private Sub LoadFirstCombo()
        LoadCombo(StringTable.GetCachedString2261(), _firstComboBox)
        Console.WriteLine(StringTable.GetString82())
    End Sub

    Private Sub LoadSecondCombo()
        LoadCombo(StringTable.GetCachedString2262(), _secondComboBox)
        Console.WriteLine(StringTable.GetString82())
    End Sub

    Public Sub NoOp()
    End Sub

    ''' <summary>
    ''' Only one action button shows at a time: btnAdd in add mode and btnOk in edit mode. This is
    ''' what routes a click to either the insert or the update.
    ''' </summary>
    Private Sub SetButtonsVisibility()
        If _row Is Nothing Then
            btnAdd.Visible = True
            btnOk.Visible = False
        Else
            btnAdd.Visible = False
            btnOk.Visible = True
            FillFromRow()
        End If
    End Sub

    ''' <summary>
    ''' The first column of each result row becomes one item. Null, empty or whitespace-only values
    ''' are skipped, so results "A", "", " ", "B" give the items A and B.
    ''' </summary>
    Private Sub LoadCombo(ByVal query As String, ByVal s As ComboBox)
        Try
            Database.OpenConnection()

            Using command As New SQLiteCommand(query, Database.Connection)
                Using reader As SQLiteDataReader = command.ExecuteReader()
                    While reader.Read()
                        Dim value As String = reader(0).ToString()
                        If Not String.IsNullOrWhiteSpace(value) Then
                            s.Items.Add(value)
                        End If
                    End While
                End Using
            End Using
        Catch ex As Exception
            MessageBox.Show(StringTable.GetString87() & ex.Message, StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' The connection is shared through Database, so it is closed here whether or not the
            ' query succeeded. That way the next method's OpenConnection starts from a closed
            ' state.
            If Database.Connection IsNot Nothing AndAlso Database.Connection.State = ConnectionState.Open Then
                Database.Connection.Close()
            End If
        End Try
    End Sub

    Private Sub FillFromRow()
        ' Converting the cell with ToString throws if the cell value is Nothing. The check here
        ' guards only the row, not the cell.
        If _row IsNot Nothing Then
            _firstComboBox.Text = _row.Cells(StringTable.GetString1036()).Value.ToString()
        End If
    End Sub

    Private Sub btnAdd_Click(sender As Object, e As EventArgs)
        InsertHamrahi()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs)
        InsertHamrahi()
        If DialogResult = DialogResult.OK Then
            ClearInputs()
            DialogResult = DialogResult.None
        End If
    End Sub

    Private Sub ClearInputs()
        _firstComboBox.Text = String.Empty
        _secondComboBox.Text = String.Empty

        _firstComboBox.Focus()
    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs)
        UpdateHamrahi()
    End Sub

    Private Sub LoadHamrahi()
        Try
            Database.OpenConnection()

            Using command As New SQLiteCommand(StringTable.GetCachedString2263(), Database.Connection)
                command.Parameters.AddWithValue(StringTable.GetString98(), _makanId)

                Using reader As SQLiteDataReader = command.ExecuteReader()
                    ' Only the first matching record is used. With no match, the item lists are
                    ' cleared and any text already typed stays as it is.
                    If reader.Read() Then
                        _firstComboBox.Text = reader(StringTable.GetCachedString2264()).ToString()
                        _secondComboBox.Text = reader(StringTable.GetString1037()).ToString()
                    Else
                        _firstComboBox.Items.Clear()
                        _secondComboBox.Items.Clear()
                    End If
                End Using
            End Using
        Catch ex As Exception
            MessageBox.Show(StringTable.GetString87() & ex.Message, StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub InsertHamrahi()
        ' btnAdd is disabled while the insert runs so a second click cannot start another insert.
        ' Finally turns it back on whether the insert succeeded or failed.
        btnAdd.Enabled = False

        Try
            Database.OpenConnection()

            Using command As New SQLiteCommand(StringTable.GetCachedString2265(), Database.Connection)
                command.Parameters.AddWithValue(StringTable.GetCachedString2266(), _firstComboBox.Text)
                command.Parameters.AddWithValue(StringTable.GetCachedString2267(), _secondComboBox.Text)
                command.Parameters.AddWithValue(StringTable.GetString108(), _recordId)
                command.ExecuteNonQuery()
            End Using
            ' The dialog result, the parent refresh and Close are reached only after
            ' ExecuteNonQuery returns. A failed insert therefore keeps the dialog open with the
            ' input intact.
            DialogResult = DialogResult.OK
            _addInfoForm.Update_()
            Me.Close()
        Catch ex As Exception
            MessageBox.Show(StringTable.GetString109() & ex.Message, StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            btnAdd.Enabled = True
            If Database.Connection IsNot Nothing AndAlso Database.Connection.State = ConnectionState.Open Then
                Database.Connection.Close()
            End If
        End Try
    End Sub

    Private Sub UpdateHamrahi()
        Try
            Database.OpenConnection()

            ' The key is read again from SelectedRow rather than taken from _makanId. If the
            ' public property is reassigned, the update targets the new row. SelectedRow must not
            ' be Nothing here, which holds in edit mode, the only mode where btnOk is visible.
            Dim makanId As Integer = Convert.ToInt32(SelectedRow.Cells(StringTable.GetCachedText366()).Value)

            Using command As New SQLiteCommand(StringTable.GetCachedString2268(), Database.Connection)
                command.Parameters.AddWithValue(StringTable.GetCachedString2269(), _firstComboBox.Text)
                command.Parameters.AddWithValue(StringTable.GetCachedString2267(), _secondComboBox.Text)
                command.Parameters.AddWithValue(StringTable.GetString98(), makanId)
                command.ExecuteNonQuery()
            End Using

            DialogResult = DialogResult.OK
            _addInfoForm.Update_()
            Me.Close()
        Catch ex As Exception
            ' The error is written to the console as well as shown in the message box.
            Console.WriteLine(StringTable.GetString112() & ex.Message)
            MessageBox.Show(StringTable.GetString113() & ex.Message, StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If Database.Connection IsNot Nothing AndAlso Database.Connection.State = ConnectionState.Open Then
                Database.Connection.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Closes without saving and without setting DialogResult, so the parent is not refreshed.
    ''' </summary>
    Private Sub btnExit_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

End Class
End Namespace
