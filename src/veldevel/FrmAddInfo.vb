Imports System.Data.SQLite
Imports App.Strings
Imports FirEditing

Namespace veldevel
''' <summary>
''' The case hub for one FIR: the case's rows in one grid per editor, each with the buttons that open
''' the editor to add a row or to edit the selected one.
''' </summary>
Public Class FrmAddInfo
    ''' <summary>The table each grid shows, filtered by the FIR.</summary>
    Private ReadOnly _gridTables As New Dictionary(Of DataGridView, String)
    ''' <summary>
    ''' Y position for the next control in the scrolling panel; InitializeComponent and AddSection
    ''' move it down as they stack buttons, labels and grids top to bottom.
    ''' </summary>
    Private _nextTop As Integer = 8

    ''' <param name="firRow">The dashboard's row of the FIR.</param>
    Public Sub New(firRow As DataGridViewRow)
        ' SelectedRow is set first because FirId reads it, and MyFirDetails must exist before
        ' InitializeComponent builds the window title from it.
        SelectedRow = firRow
        MyFirDetails = Database.GetFirDetailsById(FirId)
        InitializeComponent()
        ' Runs after the grids exist, filling each one with its table's rows for this FIR.
        RefreshFirPanel()
    End Sub

    Private ReadOnly Property FirId As Integer
        Get
            ' Without a row the id is -1, which GetFirDetailsById answers with Nothing, so the
            ' title falls back to plain "FIR" and each grid's query uses -1.
            Return If(SelectedRow Is Nothing, -1, Convert.ToInt32(SelectedRow.Cells(StringTable.GetString62()).Value))
        End Get
    End Property

    Private Sub InitializeComponent()
        _panel1 = New Panel With {.Name = StringTable.GetString117(), .Dock = DockStyle.Fill, .AutoScroll = True}
        Dim vicharPanel As New Panel With {.Name = "VicharPanel", .Dock = DockStyle.Bottom, .Height = 120}
        _grid8 = New DataGridView With {.Name = "dgvch", .Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False}
        vicharPanel.Controls.Add(_grid8)
        _gridTables.Add(_grid8, "Arrested")
        _button5 = New Button With {.Text = "MainForm", .Location = New Point(8, _nextTop), .Width = 200}
        AddHandler _button5.Click, AddressOf OpenMainForm
        _panel1.Controls.Add(_button5)
        _nextTop += 34

        _grid15 = AddSection("FrmWitness", StringTable.GetString899(), Button9, Button10, Function(row) New FrmWitness(row, Me))
        _grid17 = AddSection("Arrested", StringTable.GetCachedText657(), Nothing, Nothing, Nothing)
        _grid21 = AddSection("RecordEditForm", StringTable.GetCachedText640(), _button11, _button12, Function(row) New RecordEditForm(row, Me))
        _grid23 = AddSection("FrmHamrahi", StringTable.GetString1035(), _button13, _button14, Function(row) New FrmHamrahi(row, Me))
        _grid26 = AddSection("FrmMobileIMEI", StringTable.GetString1043(), _button16, _button18, Function(row) New FrmMobileIMEI(row, Me))
        _grid30 = AddSection("FrmInkishaf", StringTable.GetString934(), _button19, _button20, Function(row) New FrmInkishaf(row, Me))
        _grid40 = AddSection("FirEditForm2", "FirEditForm2", _button22, _button24, Function(row) New FirEditForm2(row, Me))
        _grid41 = AddSection("FrmApplication", "FrmApplication", _button25, _button27, Function(row) New FrmApplication(row, Me, StringTable.GetString320()))
        _grid44 = AddSection("SpecimenEditorForm", "SpecimenEditorForm", _button28, _button29, Function(row) New SpecimenEditorForm(row, Me, StringTable.GetString307()))
        _grid48 = AddSection("FirEditForm", "FirEditForm", _button31, _button32, Function(row) New FirEditForm(row, Me, StringTable.GetString311()))
        _grid51 = AddSection("FirDetailsForm", "FirDetailsForm", _button33, _button34, Function(row) New FirDetailsForm(row, Me, StringTable.GetString316()))
        _grid54 = AddSection("FirEditorForm", "FirEditorForm", _button35, _button36, Function(row) New FirEditorForm(row, Me, StringTable.GetString316()))
        _grid58 = AddSection("FrmPro", "FrmPro", _button37, _button38, Function(row) New FrmPro(row, Me, StringTable.GetString333()))
        _grid59 = AddSection("FrmRobkarTalbi", "FrmRobkarTalbi", _button39, _button42, Function(row) New FrmRobkarTalbi(row, Me, StringTable.GetString335()))
        _grid62 = AddSection("FrmWarrant", "FrmWarrant", _button43, _button45, Function(row) New FrmWarrant(row, Me, StringTable.GetString332()))
        _grid65 = AddSection("FirDetailForm", "FirDetailForm", _button46, _button47, Function(row) New FirDetailForm(row, Me, StringTable.GetString335()))
        _grid68 = AddSection("ReportEditorForm", "ReportEditorForm", _button49, _button50, Function(row) New ReportEditorForm(row, Me, StringTable.GetString336()))
        AddSection("FirEditForm3", Nothing, _button52, Nothing, Function(row) New FirEditForm3(Nothing, Me, StringTable.GetString305()))
        AddSection("RecordEditorForm", Nothing, _button53, Nothing, Function(row) New RecordEditorForm(Nothing, Me, StringTable.GetString306()))

        Text = If(MyFirDetails Is Nothing, "FIR", "FIR " & MyFirDetails.FIRNO)
        ClientSize = New Size(980, 700)
        StartPosition = FormStartPosition.CenterScreen
        Controls.Add(_panel1)
        Controls.Add(vicharPanel)
    End Sub

    ''' <summary>
    ''' Adds an editor's Add button, its Edit button and the grid that shows its table; without a table
    ''' the editor only adds. Returns the grid.
    ''' </summary>
    Private Function AddSection(editor As String, gridName As String, ByRef addButton As Button, ByRef editButton As Button, open As Func(Of DataGridViewRow, Form)) As DataGridView
        ' Stays Nothing when gridName is Nothing, so add-only sections return no grid.
        Dim grid As DataGridView = Nothing
        If open IsNot Nothing Then
            addButton = New Button With {.Text = "Add: " & editor, .Location = New Point(8, _nextTop), .Width = 200}
            AddHandler addButton.Click, Sub() OpenEditor(open(Nothing))
            _panel1.Controls.Add(addButton)
        Else
            ' Without an opener the section shows only a label, so its ByRef buttons are left
            ' unassigned.
            _panel1.Controls.Add(New Label With {.Text = editor, .Location = New Point(8, _nextTop + 6)})
        End If
        If gridName IsNot Nothing Then
            ' The grid sits 30 px below the buttons; with _nextTop at 42 the buttons are at y 42,
            ' the grid spans 72 to 182, and the next section starts at 42 + 110 + 34 = 186.
            grid = New DataGridView With {.Name = gridName, .Location = New Point(8, _nextTop + 30), .Size = New Size(930, 110),
                .ReadOnly = True, .AllowUserToAddRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False}
            AddHandler grid.CellFormatting, AddressOf Grid_CellFormatting
            _panel1.Controls.Add(grid)
            ' The editor name doubles as the table name that ReloadGrid queries for this grid.
            _gridTables.Add(grid, editor)
            If open IsNot Nothing Then
                editButton = New Button With {.Text = "Edit: " & editor, .Location = New Point(216, _nextTop), .Width = 200}
                ' The lambda captures this call's grid, so each Edit button opens the row selected
                ' in its own grid; with no current row the click does nothing.
                AddHandler editButton.Click, Sub()
                                                 If grid.CurrentRow IsNot Nothing Then OpenEditor(open(grid.CurrentRow))
                                             End Sub
                _panel1.Controls.Add(editButton)
            End If
            _nextTop += 110
        End If
        _nextTop += 34
        Return grid
    End Function

    Private Sub OpenEditor(editor As Form)
        ' A new editor is built per click and disposed as soon as its modal dialog closes.
        Using editor
            editor.ShowDialog(Me)
        End Using
    End Sub

    ''' <summary>The palette of new documents; its buttons that carry an editor's title open that editor.</summary>
    Private Sub OpenMainForm(sender As Object, e As EventArgs)
        Dim palette As New FirEditing.MainForm()
        ' Only these two palette buttons are wired here; each opens a new editor with no row,
        ' modally over this form.
        AddHandler palette.ButtonRow1Col2.Click, Sub() OpenEditor(New FrmApplication(Nothing, Me, StringTable.GetString320()))
        AddHandler palette.ButtonRow4Col5.Click, Sub() OpenEditor(New FrmRobkarTalbi(Nothing, Me, StringTable.GetString335()))
        ' Shown modeless with this form as owner, so several editors can be opened from it in
        ' turn.
        palette.Show(Me)
    End Sub

    Private Sub ReloadGrid(grid As DataGridView)
        Dim table As New DataTable()
        Using c As New SQLiteConnection(Database.SpecimenConnectionString)
            ' FirId is passed as a parameter, while the table name is concatenated because SQL
            ' identifiers cannot be parameters.
            Using a As New SQLiteDataAdapter("SELECT * FROM " & _gridTables(grid) & " WHERE FirId = @fir", c)
                a.SelectCommand.Parameters.AddWithValue("@fir", FirId)
                a.Fill(table)
            End Using
        End Using
        ' An open editor holds a row of this grid and reads its cells by name; rebinding unchanged
        ' rows would take that row out of the grid.
        Dim shown = TryCast(grid.DataSource, DataTable)
        ' Rows are compared position by position through SameValue so that freshly read blobs
        ' still match; any difference in count or value rebinds the whole grid.
        If shown IsNot Nothing AndAlso shown.Rows.Count = table.Rows.Count AndAlso Enumerable.Range(0, table.Rows.Count).All(
            Function(i) shown.Rows(i).ItemArray.SequenceEqual(table.Rows(i).ItemArray, New SameValue())) Then Return
        grid.DataSource = table
        ' Mono's grid makes no column for a picture (Byte()) field, and paints an empty one as an error.
        For Each c As DataColumn In table.Columns
            ' The Contains check stops a later rebind from adding a second image column for the
            ' same field.
            If c.DataType Is GetType(Byte()) AndAlso Not grid.Columns.Contains(c.ColumnName) Then
                grid.Columns.Add(New DataGridViewImageColumn With {.Name = c.ColumnName, .DataPropertyName = c.ColumnName})
            End If
        Next
    End Sub

    Private Sub Grid_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs)
        ' Only DBNull in image columns is replaced; setting FormattingApplied stops the grid from
        ' formatting the value any further.
        If TypeOf CType(sender, DataGridView).Columns(e.ColumnIndex) Is DataGridViewImageColumn AndAlso IsDBNull(e.Value) Then
            e.Value = Nothing
            e.FormattingApplied = True
        End If
    End Sub

    Private NotInheritable Class SameValue
        Implements IEqualityComparer(Of Object)

        ''' <summary>
        ''' Object.Equals compares arrays by reference, so two byte arrays are compared element by
        ''' element instead.
        ''' </summary>
        Public Shadows Function Equals(a As Object, b As Object) As Boolean Implements IEqualityComparer(Of Object).Equals
            Return Object.Equals(a, b) OrElse (TypeOf a Is Byte() AndAlso TypeOf b Is Byte() AndAlso CType(a, Byte()).SequenceEqual(CType(b, Byte())))
        End Function

        Public Shadows Function GetHashCode(o As Object) As Integer Implements IEqualityComparer(Of Object).GetHashCode
            ' A constant hash agrees with Equals for every pair of values, and SequenceEqual only
            ' calls Equals.
            Return 0
        End Function
    End Class

    ''' <summary>Reloads every grid.</summary>
    Public Sub RefreshFirPanel()
        ' Includes _grid8 in the bottom panel as well as every section grid that AddSection
        ' returned.
        For Each grid In _gridTables.Keys
            ReloadGrid(grid)
        Next
    End Sub

    ''' <summary>
    ''' Each of these public methods re-reads a single section's table, leaving the other grids
    ''' bound as they are.
    ''' </summary>
    Public Sub LoadDaglini()
        ReloadGrid(_grid15)
    End Sub

    Public Sub RefreshArrestedPanel()
        ReloadGrid(_grid17)
    End Sub

    Public Sub LoadVichar()
        ReloadGrid(_grid8)
    End Sub

    Public Sub RefreshAccusedPanel()
        ReloadGrid(_grid21)
    End Sub

    Public Sub Update_()
        ReloadGrid(_grid23)
    End Sub

    Public Sub UpdateRecords()
        ReloadGrid(_grid26)
    End Sub

    Public Sub LoadDatabaseIntoDataGridView()
        ReloadGrid(_grid30)
    End Sub

    Public Sub ReloadDataGridView()
        ReloadGrid(_grid40)
    End Sub

    Public Sub RefreshData()
        ReloadGrid(_grid41)
    End Sub

    Public Sub FillSQLTableForFIRADdInfo()
        ReloadGrid(_grid51)
    End Sub

    Public Sub Browse()
        ReloadGrid(_grid54)
    End Sub

    Public Sub zv()
        ReloadGrid(_grid58)
    End Sub

    Public Sub PopulateMasterPersonalInfo()
        ReloadGrid(_grid62)
    End Sub
End Class
End Namespace
