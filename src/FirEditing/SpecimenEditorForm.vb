' Manages text templates kept in a SQLite database. The form lets the user pick, add, update and
' delete them, fills their placeholders from a record and from grids on the parent form, and
' exports the result as an HTML page opened by the shell. The constructor picks one of two modes.
' With no grid row it shows ComboBox1 and the add, update and delete buttons, and for one action
' value it also fills ComboBox1 with names from the database. With a row it hides those controls.
' Choosing a name loads two columns into RichTextBox2 and ContentBox; button28 then substitutes
' placeholders in ContentBox, and BtnOk turns ContentBox into HTML. While the form is open it is
' registered as an application message filter, so the mouse wheel scrolls the form rather than the
' control under the cursor.
#Region "Imports"
Imports System.Data.SQLite
Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Web
Imports App.Strings
Imports veldevel
#End Region
Namespace FirEditing
''' <summary>
''' Implements IMessageFilter so that PreFilterMessage sees each mouse-wheel message posted to the
''' application's message loop before any control receives it.
''' </summary>
Public Class SpecimenEditorForm
    Implements IMessageFilter
#Region "Variables"

    Dim counter As Integer
    ''' <summary>
    ''' Parent form. It supplies the fallback selected row for FirSerial and the two grids that
    ''' GetFormFields and GetFormFields2 read.
    ''' </summary>
    Dim _Form1 As FrmAddInfo
    ''' <summary>
    ''' Row passed to the constructor. Whether it is Nothing decides the mode in
    ''' SetupButtonVisibility and whether Form1_Load does its extra setup for the no-row mode.
    ''' </summary>
    Private _OriginalRow As DataGridViewRow
    Private sf As New StringFormat(StringFormatFlags.DirectionRightToLeft)
    Private boldFont As New Font(StringTable.GetString0(), 12.0F)
    Dim Query As String = StringTable.CachedString1061()
    Private _MyFirDetails As Database.FirDetails
    Private Shared _Rows As Object
    Private _SelectedRow As DataGridViewRow
    Private Action As String
    ''' <summary>
    ''' Record id passed to Database.GetFirDetailsById in Form1_Load. It is -1 when neither this
    ''' form nor the parent has a selected row.
    ''' </summary>
    Private FirSerial As Integer
    Dim LastColumnSlno As Integer

    ''' <summary>
    ''' Standard Win32 message codes: mouse wheel, and vertical scroll with its page-up and
    ''' page-down requests. The last two are passed as wParam to WM_VSCROLL in ScrollPage.
    ''' </summary>
    Private Const WM_MOUSEWHEEL As Integer = &H20A
    Private Const WM_VSCROLL As Integer = &H115
    Private Const SB_PAGEUP As Integer = 2
    Private Const SB_PAGEDOWN As Integer = 3

    ''' <summary>
    ''' Win32 SendMessage, used to hand the form's own window a WM_VSCROLL request so the built-in
    ''' AutoScroll logic performs the page scroll.
    ''' </summary>
    Private Declare Auto Function SendMessage Lib "user32.dll" _
        (ByVal hWnd As IntPtr, ByVal msg As Integer, ByVal wParam As IntPtr,
         ByVal lParam As IntPtr) As IntPtr

#End Region

#Region "Properties"

    Public Property MyFirDetails As Database.FirDetails
        Get
            Return _MyFirDetails
        End Get
        Set(value As Database.FirDetails)
            _MyFirDetails = value
        End Set
    End Property

    ''' <summary>
    ''' Shared across all instances, and only code inside this class can assign it.
    ''' </summary>
    Public Shared Property Rows As Object
        Get
            Return _Rows
        End Get
        Private Set(value As Object)
            _Rows = value
        End Set
    End Property

    Public Property SelectedRow As DataGridViewRow
        Get
            Return _SelectedRow
        End Get
        Set(value As DataGridViewRow)
            _SelectedRow = value
        End Set
    End Property

#End Region

#Region "Constructor"

    ''' <summary>
    ''' Wires every control before the form loads. The lambda on SelectedIndexChanged captures
    ''' actionName, so later selections query with the action given here, not with a later value of
    ''' the Action field.
    ''' </summary>
    Public Sub New(row As DataGridViewRow, parentForm As FrmAddInfo, actionName As String)
        InitializeComponent()
        Database.StyleSecondaryButtons(Me, New Button() {BtnOk})
        Database.StylePrimaryButtons(Me, New Button() {label13})
        Database.StyleFeedbackButtons(Me, New Button() {button28})
        _Form1 = parentForm
        _OriginalRow = row
        SelectedRow = row
        Action = actionName
        AddHandler ComboBox1.SelectedIndexChanged, Sub(sender, e) PopulateRichTextBoxesFromDatabase(sender, e, actionName)
        AddHandler Load, AddressOf Form1_Load
        ' fetchdistinct must run before the form is shown, because Form1_Load may open ComboBox1's
        ' drop-down for this same action.
        If Action = StringTable.GetString307() Then
            fetchdistinct(actionName)
        End If
        SetupButtonVisibility()

        ' Each RemoveHandler before its AddHandler keeps the handler attached exactly once, even
        ' if a handler was already attached to the same control.
        RemoveHandler BtnBack.Click, AddressOf Back
        AddHandler BtnBack.Click, AddressOf Back
        RemoveHandler label13.Click, AddressOf Add
        AddHandler label13.Click, AddressOf Add
        AddHandler button27.Click, AddressOf DeleteButtonClick
        AddHandler button28.Click, AddressOf SaveToolStripMenuItem_Click
        AddHandler BtnOk.Click, Sub(sender, e) ExportHtmlAndOpen()
        RemoveHandler btnClose.Click, AddressOf CancelButtonClick
        AddHandler btnClose.Click, AddressOf CancelButtonClick

        ' With a row, the id comes from that row's cells. Otherwise it comes from the parent's
        ' selected row through a different column name, or is -1 when the parent has no selection
        ' either.
        If SelectedRow IsNot Nothing Then
            FirSerial = Convert.ToInt32(SelectedRow.Cells(StringTable.GetString1006()).Value)
            LastColumnSlno = Convert.ToInt32(SelectedRow.Cells(StringTable.GetCachedText434()).Value)
        Else
            FirSerial = If(_Form1.SelectedRow IsNot Nothing, Convert.ToInt32(_Form1.SelectedRow.Cells(StringTable.GetString62()).Value), -1)
        End If
        ' Word wrap with no scroll bars leaves ContentBox to the form's own scrolling, which
        ' ConfigureScrolling and the message filter handle.
        ContentBox.WordWrap = True
        ContentBox.ScrollBars = RichTextBoxScrollBars.None
    End Sub

#End Region

#Region "Constructor - Properties and Methods"

    ''' <summary>
    ''' Parameterless overload, called at the end of SetupButtonVisibility in row mode; it does
    ''' nothing.
    ''' </summary>
    Private Sub Form1_Load()
    End Sub

    Private Sub Form1_Load(details As Database.FirDetails)
        MyFirDetails = details
    End Sub

    ''' <summary>
    ''' Load handler. It scales every control by 1.1, loads images, fetches the record for
    ''' FirSerial, and in no-row mode adds the combo behaviour. It then fills the paper-size list,
    ''' sizes the scroll area and installs the message filter.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs)
        Dim ZoomLevel As Single = 1.1
        ZoomInControls(Me, ZoomLevel)
        Text = StringTable.GetCachedString3213()
        btnClose.Image = Database.ImageLoader.LoadImage(StringTable.GetString72())
        BtnOk.Image = Database.ImageLoader.LoadImage(StringTable.CachedString1063())
        BtnBack.Image = Database.ImageLoader.LoadImage(StringTable.GetString74())
        label13.Image = Database.ImageLoader.LoadImage(StringTable.GetString71())
        button27.Image = Database.ImageLoader.LoadImage(StringTable.CachedString1065())
        Icon = Database.ImageLoader.LoadIcon(StringTable.GetString73())
        ' Runs before the no-row branch below reassigns FirSerial, so the record fetched here uses
        ' the value set in the constructor.
        MyFirDetails = Database.GetFirDetailsById(FirSerial)
        If _OriginalRow Is Nothing Then

            If _Form1.SelectedRow IsNot Nothing Then
                FirSerial = Convert.ToInt32(_Form1.SelectedRow.Cells(StringTable.GetString62()).Value)

            Else
                FirSerial = -1

            End If

            ' Assigns MyFirDetails again through the one-argument overload, with the value fetched
            ' just above.
            Form1_Load(MyFirDetails)
            AddHandler ComboBox1.TextUpdate, AddressOf ComboBox1TextChanged
            If Action = StringTable.GetString307() Then

                ComboBox1.DroppedDown = True
                ComboBox1.Focus()

            End If
        End If

        Database.ConfigureRichTextBox(ContentBox)
        ' The order of these two items matters. SelectDefaultPaperSize maps PaperSizeIndex 0 and 1
        ' to these positions, and BuildHtmlDocument compares the selection against the second
        ' item's text.
        ComboBox7.Items.Add(StringTable.CachedString1061())
        ComboBox7.Items.Add(StringTable.CachedString1070())
        SelectDefaultPaperSize()

        Database.ConfigureScrolling(Me, New RichTextBox() {ContentBox})

        ' Called once at load rather than on each paint, so the scroll area reflects the layout
        ' right after zooming.
        Panel_on_Paint()

        ' Registered only now that the handle exists. Mynew removes it on close so a closed form
        ' no longer receives wheel messages.
        Application.AddMessageFilter(Me)

        AddHandler FormClosed, AddressOf Mynew

    End Sub

    ''' <summary>
    ''' Grows the form's scroll area so the lowest visible direct child plus a 40-pixel margin can
    ''' be reached. For example, children ending at 500 pixels in a 400-pixel client area give a
    ''' bottom of 540. AutoScrollMinSize height is raised to 540 if it was smaller, and its width is
    ''' kept at least 1. The area is never shrunk, and any exception is ignored.
    ''' </summary>
    Private Sub Panel_on_Paint()

        If Not AutoScroll OrElse Panel1 Is Nothing OrElse IsDisposed Then Return

        Try
            Dim maxBottom As Integer = 0
            For Each child As Control In Controls
                If child.Visible Then
                    maxBottom = Math.Max(maxBottom, child.Bottom)
                End If
            Next

            Dim extraSpace As Integer = 40
            Dim bottom As Integer = maxBottom + extraSpace

            ' Content that already fits needs no scroll range, so the current minimum size is left
            ' unchanged.
            If bottom <= ClientSize.Height Then
                Return
            End If

            If AutoScrollMinSize.Height < bottom Then
                AutoScrollMinSize = New Size(Math.Max(AutoScrollMinSize.Width, 1), bottom)
            End If

        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Removes the filter added in Form1_Load. Any exception during removal is swallowed so closing
    ''' always completes.
    ''' </summary>
    Private Sub Mynew(sender As Object, e As FormClosedEventArgs)
        Try
            Application.RemoveMessageFilter(Me)
        Catch

        End Try

    End Sub

    ''' <summary>
    ''' The add, update and delete click handlers each wrap one database routine and show its
    ''' exception message after a fixed prefix.
    ''' </summary>
    Private Sub Add(sender As Object, e As EventArgs)

        Try
            InsertRecord()
        Catch ex As Exception
            MessageBox.Show(StringTable.CachedString1071() & ex.Message, StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub Back(sender As Object, e As EventArgs)

        Try
            UpdateRecord()
        Catch ex As Exception
            MessageBox.Show(StringTable.CachedString1072() & ex.Message, StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub DeleteButtonClick(sender As Object, e As EventArgs)

        Try
            DeleteRecord()
        Catch ex As Exception
            MessageBox.Show(StringTable.CachedString1073() & ex.Message, StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Closing with Cancel lets the caller tell this path apart from UpdateRecord and DeleteRecord,
    ''' which close with OK.
    ''' </summary>
    Private Sub CancelButtonClick(sender As Object, e As EventArgs)
        DialogResult = DialogResult.Cancel
        Close()
    End Sub

    Private Sub Class1_Disposed(sender As Object, e As EventArgs)
        Dim ZoomLevel As Single = 0.9
        ZoomInControls(Me, ZoomLevel)
    End Sub

    ''' <summary>
    ''' Recursively scales font size, size and position of every descendant by factor, truncating
    ''' toward zero. For example, a width of 95 at factor 1.1 becomes 104. A font is created for
    ''' each control, and children are scaled after their parent.
    ''' </summary>
    Private Sub ZoomInControls(parent As Control, factor As Single)

        For Each child As Control In parent.Controls

            child.Font = New Font(child.Font.FontFamily, child.Font.Size * factor)

            child.Width = CInt(Math.Truncate(child.Width * factor))

            child.Height = CInt(Math.Truncate(child.Height * factor))

            child.Left = CInt(Math.Truncate(child.Left * factor))

            child.Top = CInt(Math.Truncate(child.Top * factor))

            If child.HasChildren Then
                ZoomInControls(child, factor)
            End If
        Next

    End Sub

    ''' <summary>
    ''' Appends SearchQuery to a fixed SQL prefix and adds each row's name column to ComboBox1.
    ''' Existing items are kept. Any failure is shown in a message box and the list stays as far as
    ''' it was filled.
    ''' </summary>
    Private Sub fetchdistinct(SearchQuery As String)

        Try

            Using SpecimenConnection As New SQLiteConnection(Database.SpecimenConnectionString)
                SpecimenConnection.Open()

                Using SpecimenCommand As New SQLiteCommand(StringTable.CachedString1074() & SearchQuery, SpecimenConnection)
                    Using SpecimenReader As SQLiteDataReader = SpecimenCommand.ExecuteReader()
                        While SpecimenReader.Read()
                            Dim name As String = SpecimenReader(StringTable.GetString270()).ToString()
                            ComboBox1.Items.Add(name)
                        End While
                    End Using
                End Using
            End Using
        Catch ex As Exception
            MessageBox.Show(StringTable.CachedString1075() & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Raised on each TextUpdate of ComboBox1 in no-row mode. It runs the same listing query as
    ''' fetchdistinct, using the Action field, into a local list.
    ''' </summary>
    Private Sub ComboBox1TextChanged(sender As Object, e As EventArgs)

        Dim Items As New List(Of String)

        Using SpecimenConnection As New SQLiteConnection(Database.SpecimenConnectionString)
            SpecimenConnection.Open()

            Using SpecimenCommand As New SQLiteCommand(StringTable.CachedString1074() & Action, SpecimenConnection)
                Using SpecimenReader As SQLiteDataReader = SpecimenCommand.ExecuteReader()
                    While SpecimenReader.Read()
                        Items.Add(SpecimenReader(StringTable.GetString270()).ToString())
                    End While

                End Using
            End Using
        End Using

    End Sub

    ''' <summary>
    ''' Fires on each selection change. A selection with no text (Nothing or empty) shows a warning
    ''' instead of querying.
    ''' </summary>
    Private Sub PopulateRichTextBoxesFromDatabase(sender As Object, e As EventArgs, searchQuery As String)
        Dim SelectedComboBoxValue As String = TryCast(sender, ComboBox)?.SelectedItem?.ToString()
        If Not String.IsNullOrEmpty(SelectedComboBoxValue) Then
            ShowDataInFields(searchQuery, SelectedComboBoxValue, RichTextBox2, ContentBox)
            Return
        End If
        MessageBox.Show(StringTable.CachedString1076(), StringTable.GetString347(), MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Sub

    ''' <summary>
    ''' Runs a parameterised lookup on selectedColumnValue and copies two columns of the first
    ''' matching row into rtb1 and rtb2. With no match the boxes keep their text and a message names
    ''' SearchQuery. RichTextBox2 is re-centred in both cases, because AlignRichTextBox2 runs after
    ''' the If.
    ''' </summary>
    Private Sub ShowDataInFields(SearchQuery As String, selectedColumnValue As String, rtb1 As RichTextBox, rtb2 As RichTextBox)

        Try
            Using SpecimenConnection As New SQLiteConnection(Database.SpecimenConnectionString)
                SpecimenConnection.Open()

                Using SpecimenCommand As New SQLiteCommand(StringTable.CachedString1077() & SearchQuery & StringTable.CachedString1078(), SpecimenConnection)
                    SpecimenCommand.Parameters.AddWithValue(StringTable.GetString277(), selectedColumnValue)

                    Using SpecimenReader As SQLiteDataReader = SpecimenCommand.ExecuteReader()
                        If SpecimenReader.Read() Then
                            ' A null column gives an empty string instead of leaving the box
                            ' unchanged.
                            rtb1.Text = If(SpecimenReader(StringTable.GetString271())?.ToString(), String.Empty)
                            rtb2.Text = If(SpecimenReader(StringTable.GetString272())?.ToString(), String.Empty)
                        Else
                            MessageBox.Show(StringTable.CachedString1079() & SearchQuery & StringTable.CachedString1080())
                        End If

                        AlignRichTextBox2()
                    End Using
                End Using
            End Using
        Catch ex As Exception
            MessageBox.Show(StringTable.CachedString1081() & SearchQuery & StringTable.CachedString1082() & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Needs both a loaded record and some text in ContentBox. Otherwise it shows a message and
    ''' changes nothing.
    ''' </summary>
    Private Sub ApplyPlaceholders()

        If MyFirDetails Is Nothing OrElse String.IsNullOrEmpty(ContentBox.Text) Then
            MessageBox.Show(StringTable.CachedString1083())
            Return
        End If

        ' Order matters. Record placeholders are replaced first, then those from the parent's
        ' first grid, then the second grid's. A value inserted by an earlier pass that contains a
        ' later placeholder is replaced too.
        Database.ResetPlaceholders()
        Database.ReplaceFirPlaceholders(ContentBox, MyFirDetails)
        ReplaceBracketedFields()
        ReplaceBracketedFields1()

    End Sub

    ''' <summary>
    ''' Replaces every occurrence of each wrapped key from GetFormFields with its value. An empty
    ''' mapping leaves ContentBox untouched.
    ''' </summary>
    Private Sub ReplaceBracketedFields()

        ' Retrieve field mappings
        Dim fieldMappings As Dictionary(Of String, String) = GetFormFields()

        ' Replace any bracketed fields with their values
        If fieldMappings.Count > 0 Then
            For Each kvp In fieldMappings
                Dim placeholder As String = StringTable.CachedString1084() & kvp.Key & StringTable.GetCachedText522()
                If ContentBox.Text.Contains(placeholder) Then
                    ContentBox.Text = ContentBox.Text.Replace(placeholder, kvp.Value)
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Builds key/value pairs from the named grid inside the parent's body panel. Each key gets a
    ''' fixed prefix, and a repeated key keeps the last row's value. If the panel or grid is
    ''' missing, the result is empty. A cell whose Value is Nothing throws on ToString; the catch
    ''' then shows an error and returns the pairs collected up to that row.
    ''' </summary>
    Private Function GetFormFields() As Dictionary(Of String, String)
        Dim fieldMappings As New Dictionary(Of String, String)()
        Try
            If _Form1 IsNot Nothing Then
                Dim bodyPanel = TryCast(_Form1.Controls(StringTable.GetString117()), Panel)
                If bodyPanel IsNot Nothing Then
                    Dim singleGridView = TryCast(bodyPanel.Controls(StringTable.GetString899()), DataGridView)
                    If singleGridView IsNot Nothing Then
                        For Each row As DataGridViewRow In singleGridView.Rows
                            Dim keyCell As DataGridViewCell = row.Cells(StringTable.GetCachedText395())
                            Dim valueCell As DataGridViewCell = row.Cells(StringTable.GetString900())
                            If keyCell IsNot Nothing AndAlso valueCell IsNot Nothing Then
                                Dim key As String = StringTable.CachedString1085() & keyCell.Value.ToString()
                                Dim value As String = valueCell.Value.ToString()
                                fieldMappings(key) = value
                            End If
                        Next
                    End If
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(StringTable.CachedString1086() & ex.Message, StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        Return fieldMappings
    End Function

    ''' <summary>
    ''' Same replacement loop as ReplaceBracketedFields, fed from the second grid.
    ''' </summary>
    Private Sub ReplaceBracketedFields1()

        ' Retrieve field mappings
        Dim fieldMappings As Dictionary(Of String, String) = GetFormFields2()

        ' Replace any bracketed fields with their values
        If fieldMappings.Count > 0 Then
            For Each kvp In fieldMappings
                Dim placeholder As String = StringTable.CachedString1084() & kvp.Key & StringTable.GetCachedText522()
                If ContentBox.Text.Contains(placeholder) Then
                    ContentBox.Text = ContentBox.Text.Replace(placeholder, kvp.Value)
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Mirrors GetFormFields with a different grid, column names and key prefix, so keys from the
    ''' two grids form separate placeholder sets.
    ''' </summary>
    Private Function GetFormFields2() As Dictionary(Of String, String)
        Dim fieldMappings As New Dictionary(Of String, String)()
        Try
            If _Form1 IsNot Nothing Then
                Dim bodyPanel = TryCast(_Form1.Controls(StringTable.GetString117()), Panel)
                If bodyPanel IsNot Nothing Then
                    Dim singleGridView = TryCast(bodyPanel.Controls(StringTable.GetCachedText657()), DataGridView)
                    If singleGridView IsNot Nothing Then
                        For Each row As DataGridViewRow In singleGridView.Rows
                            Dim keyCell As DataGridViewCell = row.Cells(StringTable.GetCachedText385())
                            Dim valueCell As DataGridViewCell = row.Cells(StringTable.GetString89())
                            If keyCell IsNot Nothing AndAlso valueCell IsNot Nothing Then
                                Dim key As String = StringTable.CachedString1087() & keyCell.Value.ToString()
                                Dim value As String = valueCell.Value.ToString()
                                fieldMappings(key) = value
                            End If
                        Next
                    End If
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(StringTable.CachedString1086() & ex.Message, StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        Return fieldMappings
    End Function

    ''' <summary>
    ''' No row: the form is in selection and editing mode, with ComboBox1 and the add, update,
    ''' delete and placeholder buttons shown. With a row, ComboBox1 and the add, update and delete
    ''' buttons are hidden. BtnOk and button28 stay visible in both modes.
    ''' </summary>
    Private Sub SetupButtonVisibility()
        If _OriginalRow Is Nothing Then
            btnNext.Visible = False
            BtnDel.Visible = False
            ComboBox1.Visible = True
            BtnCancel.Visible = False
            BtnOk.Visible = True
            BtnBack.Visible = True
            label13.Visible = True
            button27.Visible = True
            button28.Visible = True
            Return
        End If
        btnNext.Visible = False
        BtnDel.Visible = True
        ComboBox1.Visible = False
        BtnCancel.Visible = False
        BtnOk.Visible = True
        BtnBack.Visible = False
        label13.Visible = False
        button27.Visible = False
        button28.Visible = True
        Form1_Load()
    End Sub

    ''' <summary>
    ''' Runs sqlText on the shared connection and writes the first two columns of all rows into the
    ''' two boxes as lines. Values are trimmed and blank ones skipped. A line break goes before each
    ''' kept value from a row after the first, so a blank first-row value leaves a leading empty
    ''' line. The connection is left open afterwards.
    ''' </summary>
    Private Sub LoadColumnsIntoBoxes(sqlText As String, firstBox As RichTextBox, secondBox As RichTextBox)
        Try
            Database.OpenConnection()
            firstBox.Clear()
            secondBox.Clear()
            Using SpecimenCommand As New SQLiteCommand(sqlText, Database.Connection)
                Using SpecimenReader As SQLiteDataReader = SpecimenCommand.ExecuteReader()
                    Dim firstText As New StringBuilder()
                    Dim secondText As New StringBuilder()
                    Dim rowIndex As Integer = 0
                    While SpecimenReader.Read()
                        Dim firstValue As String = SpecimenReader(0)?.ToString()?.Trim()
                        Dim secondValue As String = SpecimenReader(1)?.ToString()?.Trim()
                        If Not String.IsNullOrWhiteSpace(firstValue) Then
                            If rowIndex > 0 Then
                                firstText.AppendLine()
                            End If
                            firstText.Append(firstValue)
                        End If
                        If Not String.IsNullOrWhiteSpace(secondValue) Then
                            If rowIndex > 0 Then
                                secondText.AppendLine()
                            End If
                            secondText.Append(secondValue)
                        End If
                        rowIndex += 1
                    End While
                    firstBox.Text = firstText.ToString()
                    secondBox.Text = secondText.ToString()
                End Using
            End Using
        Catch ex As Exception
            MessageBox.Show(StringTable.CachedString1092() & ex.Message, StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Adds the first column of each row to target, skipping blank text. Finally closes the shared
    ''' connection whether or not the query failed.
    ''' </summary>
    Private Sub LoadComboBoxItems(sqlText As String, target As ComboBox)
        Try
            Database.OpenConnection()
            Using SpecimenCommand As New SQLiteCommand(sqlText, Database.Connection)
                Using SpecimenReader As SQLiteDataReader = SpecimenCommand.ExecuteReader()
                    While SpecimenReader.Read()
                        Dim itemText As String = SpecimenReader(0).ToString()
                        If Not String.IsNullOrWhiteSpace(itemText) Then
                            target.Items.Add(itemText)
                        End If
                    End While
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

    ''' <summary>
    ''' Selecting all text before setting alignment centres every paragraph. DeselectAll then clears
    ''' the selection so no text is left highlighted.
    ''' </summary>
    Private Sub ApplyInvisibleScrollbar(box As RichTextBox)
        box.SelectAll()
        box.SelectionAlignment = HorizontalAlignment.Center
        box.DeselectAll()
    End Sub

    Private Sub AlignRichTextBox2()
        ApplyInvisibleScrollbar(RichTextBox2)
    End Sub

    ''' <summary>
    ''' Forces layout, queues a repaint and then paints synchronously, so the form is redrawn before
    ''' the method returns.
    ''' </summary>
    Private Sub RecalculateAndUpdateCharacterCount()
        PerformLayout()
        Invalidate()
        Refresh()
    End Sub

    Private Sub ClearTextBoxes()

        ContentBox.Text = String.Empty
        ComboBox1.Text = String.Empty

    End Sub

    Private Function GetrichtextBox1Content() As String

        Return ContentBox.Text

    End Function

    ''' <summary>
    ''' Sends ComboBox1's text, RichTextBox2 and ContentBox as the three parameters of a fixed
    ''' statement, then confirms and closes with OK. The success message is shown after
    ''' ExecuteNonQuery returns, however many rows it changed.
    ''' </summary>
    Private Sub UpdateRecord()
        Try
            Using SpecimenConnection As New SQLiteConnection(Database.SpecimenConnectionString)
                SpecimenConnection.Open()

                Dim RToWordContent As String = GetrichtextBox1Content()

                Using updateCommand As New SQLiteCommand(StringTable.GetCachedString3214(), SpecimenConnection)

                    updateCommand.Parameters.AddWithValue(StringTable.GetString277(), ComboBox1.Text)
                    updateCommand.Parameters.AddWithValue(StringTable.GetString278(), RichTextBox2.Text)
                    updateCommand.Parameters.AddWithValue(StringTable.GetString279(), RToWordContent)
                    updateCommand.ExecuteNonQuery()

                    MessageBox.Show(StringTable.GetCachedString3215(), StringTable.CachedString1117(), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    DialogResult = DialogResult.OK

                    Close()
                End Using
            End Using
        Catch ex As Exception
            ' Database.ErrorHandler gets the first chance to handle the exception for this action;
            ' the generic message is shown only when it returns False.
            If Not Database.ErrorHandler.TryHandle(ex, StringTable.GetString307()) Then
                MessageBox.Show(StringTable.GetString109() & ex.Message, StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same three parameters as UpdateRecord with a different statement. It reports
    ''' success only when at least one row is affected. It leaves the form open, so further edits
    ''' and inserts remain possible.
    ''' </summary>
    Private Sub InsertRecord()

        Try
            Using SpecimenConnection As New SQLiteConnection(Database.SpecimenConnectionString)
                SpecimenConnection.Open()

                Dim RToWordContent As String = GetrichtextBox1Content()

                Using updateCommand As New SQLiteCommand(StringTable.GetCachedString3216(), SpecimenConnection)

                    updateCommand.Parameters.AddWithValue(StringTable.GetString277(), ComboBox1.Text)
                    updateCommand.Parameters.AddWithValue(StringTable.GetString278(), RichTextBox2.Text)
                    updateCommand.Parameters.AddWithValue(StringTable.GetString279(), RToWordContent)

                    If updateCommand.ExecuteNonQuery() > 0 Then
                        MessageBox.Show(StringTable.GetCachedString3217(), StringTable.CachedString1117(), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        MessageBox.Show(StringTable.CachedString1120(), StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                End Using
            End Using
        Catch ex As Exception
            MessageBox.Show(StringTable.GetString109() & ex.Message, StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Deletes by ComboBox1's text alone. The form closes with OK only when a row was affected;
    ''' otherwise it stays open with an error.
    ''' </summary>
    Private Sub DeleteRecord()
        Try
            Using SpecimenConnection As New SQLiteConnection(Database.SpecimenConnectionString)
                SpecimenConnection.Open()
                Using SpecimenCommand As New SQLiteCommand(StringTable.GetCachedString3218(), SpecimenConnection)

                    SpecimenCommand.Parameters.AddWithValue(StringTable.GetString277(), ComboBox1.Text)

                    If SpecimenCommand.ExecuteNonQuery() > 0 Then

                        Database.MessageService.ShowInfo(StringTable.GetCachedString3219())
                        DialogResult = DialogResult.OK
                        Close()

                    Else
                        MessageBox.Show(StringTable.CachedString1123(), StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                End Using
            End Using
        Catch ex As Exception
            MessageBox.Show(StringTable.GetCachedText355() & ex.Message, StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Maps the dashboard's PaperSizeIndex 0 or 1 to the matching ComboBox7 item. Any other value
    ''' leaves the selection as it is. It depends on Form1_Load having added both items first.
    ''' </summary>
    Public Sub SelectDefaultPaperSize()
        If FrmDashboard.PrintSettings.PaperSizeIndex = 0 Then
            ComboBox7.SelectedIndex = 0
            Return
        End If
        If FrmDashboard.PrintSettings.PaperSizeIndex = 1 Then
            ComboBox7.SelectedIndex = 1
        End If
    End Sub

    ''' <summary>
    ''' Joins each HTML-encoded line of ContentBox with a fixed separator between fixed HTML
    ''' fragments. A page style and size token are chosen by whether the second paper item is
    ''' selected. With no selection the first item's text is used, so the default style applies. A
    ''' value derived from the current username is placed just before the body.
    ''' </summary>
    Private Function BuildHtmlDocument() As String
        Dim paperFormat As String = If(ComboBox7?.SelectedItem?.ToString(), StringTable.CachedString1061())
        ' Splits on line feeds only, so a carriage return stays at the end of its line for
        ' EncodeLine to handle. Empty segments are kept, so consecutive breaks still produce empty
        ' lines in the output.
        Dim lines As String() = ContentBox.Text.Split(New Char() {ControlChars.Lf}, StringSplitOptions.None).Select(AddressOf EncodeLine).ToArray()
        Dim body As String = String.Join(StringTable.GetCachedText634(), lines.Take(lines.Length))
        Dim userMark As String = AppHelpers.Encrypt256(AppHelpers.ComputeSHA256(Database.Username))
        Dim pageStyle As String = If(paperFormat = StringTable.CachedString1070(), StringTable.CachedString1125(), StringTable.CachedString1124())
        Return StringTable.GetCachedString3220() &
            If(paperFormat = StringTable.CachedString1070(), StringTable.CachedString1127(), StringTable.CachedString1061()) &
            StringTable.GetString1435() &
            pageStyle &
            StringTable.GetCachedString3221() & userMark &
            body &
            StringTable.GetCachedString3222()
    End Function

    ''' <summary>
    ''' An empty line yields an empty string. Otherwise two regex substitutions run before
    ''' HtmlEncode, and the literal replacements run on the already-encoded text, so what they
    ''' insert is not escaped again.
    ''' </summary>
    Private Function EncodeLine(line As String) As String
        If String.IsNullOrEmpty(line) Then
            Return String.Empty
        End If
        Return HttpUtility.HtmlEncode(Regex.Replace(Regex.Replace(line, StringTable.CachedString1148(), StringTable.CachedString1149()), StringTable.CachedString1150(), StringTable.CachedString1151())) _
            .Replace(StringTable.CachedString1152(), StringTable.CachedString1153()) _
            .Replace(StringTable.CachedString1154(), StringTable.CachedString1155()) _
            .Replace(StringTable.CachedString1156(), StringTable.CachedString1157()) _
            .Replace(StringTable.CachedString1158(), StringTable.CachedString1159()) _
            .Replace(StringTable.GetReplaceToken(), StringTable.GetCachedString3223())
    End Function

    ''' <summary>
    ''' Writes the HTML as UTF-8 to a fixed file name in the temp folder, overwriting the previous
    ''' export. It opens the file with UseShellExecute so the shell's default handler for the file
    ''' type is used.
    ''' </summary>
    Public Sub ExportHtmlAndOpen()
        Try
            Dim html As String = BuildHtmlDocument()
            Dim filePath As String = Path.Combine(Path.GetTempPath(), StringTable.GetCachedString3224())
            File.WriteAllText(filePath, html, Encoding.UTF8)
            Process.Start(New ProcessStartInfo() With {.FileName = filePath, .UseShellExecute = True})
        Catch ex As Exception
            MessageBox.Show(StringTable.CachedString1161() & ex.Message)
        End Try
    End Sub

#End Region

#Region "Toolstripmenuitems"

    Private Sub SaveToolStripMenuItem_Click(sender As Object, e As EventArgs)
        ApplyPlaceholders()
    End Sub

#End Region

    ''' <summary>
    ''' Only unmodified PageUp and PageDown are taken over and marked handled so no control also
    ''' acts on them. Any combination with Shift, Ctrl or Alt goes to the base handler.
    ''' </summary>
    Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
        If e.Modifiers = Keys.None Then
            If e.KeyCode = Keys.PageUp OrElse e.KeyCode = Keys.PageDown Then
                ScrollPage(e.KeyCode = Keys.PageDown)
                e.Handled = True
                e.SuppressKeyPress = True
                Return
            End If
        End If

        MyBase.OnKeyDown(e)
    End Sub

    ''' <summary>
    ''' Takes the high 16 bits of wParam and sign-extends them. For example, a raw 0xFF88 (65416) is
    ''' above 0x7FFF and becomes 65416 - 65536 = -120. A positive value means the wheel moved away
    ''' from the user.
    ''' </summary>
    Private Shared Function GetWheelDeltaWParam(ByRef msg As Message) As Integer
        Dim raw As Long = msg.WParam.ToInt64() >> 16 And &HFFFFL
        Return CShort(If(raw > &H7FFFL, raw - &H10000L, raw))
    End Function

    ''' <summary>
    ''' Does nothing unless the vertical bar is shown and the handle exists. The page step is left
    ''' to the form's own WM_VSCROLL processing.
    ''' </summary>
    Private Sub ScrollPage(down As Boolean)
        If Not AutoScroll OrElse Not VerticalScroll.Visible OrElse Not IsHandleCreated Then Return
        SendMessage(Handle, WM_VSCROLL, CType(If(down, SB_PAGEDOWN, SB_PAGEUP), IntPtr), IntPtr.Zero)
    End Sub

    ''' <summary>
    ''' Converts a wheel delta to pixels at 24 per system scroll line per 120-unit notch. With 3
    ''' lines, a delta of 120 gives 120*3*24\120 = 72, moving up 72. A fractional delta that rounds
    ''' to 0, such as 1, still moves 3*8 = 24.
    ''' </summary>
    Private Sub AutoscrollVertically(delta As Integer)
        If Not AutoScroll OrElse Not VerticalScroll.Visible Then Return
        Dim lines As Integer = SystemInformation.MouseWheelScrollLines
        If lines < 1 Then lines = 1
        Dim total As Integer = delta * lines * 24 \ 120
        If total = 0 AndAlso delta <> 0 Then total = If(delta > 0, lines * 8, -lines * 8)
        With VerticalScroll
            Dim v As Integer = .Value - total
            ' The value is clamped to [Minimum, Maximum - LargeChange + 1]. With Maximum 1000 and
            ' LargeChange 300 the highest value is 701, the last position where a full page still
            ' shows.
            If v < .Minimum Then v = .Minimum
            Dim pageSize As Integer = Math.Max(1, .LargeChange)
            Dim maxV As Integer = Math.Max(.Minimum, .Maximum - pageSize + 1)
            If v > maxV Then v = maxV
            .Value = v
        End With
    End Sub

    ''' <summary>
    ''' Returning True consumes the wheel message so no control scrolls; False lets it through.
    ''' Messages pass through unless this form is active, the cursor is inside its client area, the
    ''' cursor is not over an open ComboBox1, and the vertical bar is visible.
    ''' </summary>
    Public Function PreFilterMessage(ByRef m As Message) As Boolean Implements IMessageFilter.PreFilterMessage
        If m.Msg <> WM_MOUSEWHEEL Then Return False
        If ActiveForm IsNot Me Then Return False
        If Not IsHandleCreated Then Return False

        Try
            Dim localMouse As Point = PointToClient(System.Windows.Forms.Cursor.Position)
            If Not ClientRectangle.Contains(localMouse) Then Return False
            ' While ComboBox1's list is open and the cursor is over the combo, the wheel is left
            ' to the combo so it can scroll its own items.
            If ComboBox1 IsNot Nothing AndAlso ComboBox1.DroppedDown Then
                If RectangleToClient(ComboBox1.RectangleToScreen(ComboBox1.ClientRectangle)).Contains(localMouse) Then Return False
            End If

            If Not VerticalScroll.Visible Then Return False
            AutoscrollVertically(GetWheelDeltaWParam(m))
            Return True
        Catch
            Return False
        End Try
    End Function

#Region "Close form"

    Private Sub label10_Click(sender As Object, e As EventArgs)
    End Sub

#End Region

End Class
End Namespace
