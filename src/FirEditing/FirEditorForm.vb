' Edits a certificate tied to an FIR case, saves it to SQLite and exports it as an HTML report.
' The constructor and the Load handler choose between editing an existing record, when a grid row
' is passed and supplies the case and FIR ids, and creating a new one, when the case id comes from
' the add-info form's selected row or is -1. Picking a person loads a template text from the table
' named at construction. Placeholders in that text are filled first from the FIR details and then
' from values in the add-info form's grid. InsertCertificate and UpdateCertificate write to the
' database, refresh the add-info form and close this one, while the Save button builds the HTML
' report and opens it from the temp folder.
Imports System.Data.SQLite
Imports System.Drawing.Printing
Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Web
Imports App.Strings
Imports veldevel

Namespace FirEditing
    Public Class FirEditorForm

        ''' <summary>
        ''' 15 is also the literal digit limit inside ExtractPhoneNumbers and BuildPhoneTable, so
        ''' keep them in step when changing it.
        ''' </summary>
        Private Const MaxPhoneDigits As Integer = 15

        ''' <summary>
        ''' Table name given at construction. It is the source for the person list, the live filter
        ''' and the template lookup, and when it equals the GetString316 value the names are
        ''' preloaded and the dropdown opens on load.
        ''' </summary>
        Private _sourceTable As String
        Private _addInfoForm As FrmAddInfo
        ''' <summary>
        ''' Row being edited, or Nothing for a new entry. Whether it is set decides button
        ''' visibility and which branch FirEditorForm_Load takes.
        ''' </summary>
        Private _firRow As DataGridViewRow
        ''' <summary>
        ''' Case id stored with the certificate on insert and update. It is -1 when no row was
        ''' passed and the add-info form has no selected row.
        ''' </summary>
        Private _caseId As Integer
        Private _firId As Integer
        Private _printPageIndex As Integer
        Private _printLineIndex As Integer
        Private _printFinished As Boolean
        Private _isToggled As Boolean
        ''' <summary>
        ''' Backing field shared by every instance of the form, not per window.
        ''' </summary>
        Private Shared _rows As Object
        Private _selectRow As DataGridViewRow

        Private allControls As New List(Of String)()
        Private formHeight As Single = 1.0F
        Private windowedModeValues As New Dictionary(Of Control, Boolean)()
        Private cellFont As New Font(StringTable.GetString0(), 10.0F)
        Private printFormat As New StringFormat(StringFormatFlags.DirectionRightToLeft)
        Private printOptions As String = StringTable.CachedString1061()

        Public Property MyFirDetails As Database.FirDetails

        ''' <summary>
        ''' Shared across all instances, and only this class can assign it.
        ''' </summary>
        Public Shared Property Rows As Object
            Get
                Return _rows
            End Get
            Private Set(value As Object)
                _rows = value
            End Set
        End Property

        Public Property SelectedRow As DataGridViewRow
            Get
                Return _selectRow
            End Get
            Set(value As DataGridViewRow)
                _selectRow = value
            End Set
        End Property

        ''' <summary>
        ''' Subscribes the event handlers and works out the ids. The Load event then repeats part of
        ''' this work after the form's controls exist.
        ''' </summary>
        Public Sub New(row As DataGridViewRow, addInfoForm As FrmAddInfo, tableName As String)
            InitializeComponent()

            Database.StyleSecondaryButtons(Me, New Button() {Btn_Save})
            Database.StylePrimaryButtons(Me, New Button() {btn_Add, btn_search})
            Database.StyleFeedbackButtons(Me, New Button() {Button_Print_Preview})
            _addInfoForm = addInfoForm
            _firRow = row
            SelectedRow = row
            _sourceTable = tableName
            ' The lambda captures tableName, so each selection looks up templates in the table
            ' this form was opened with.
            AddHandler cmb_Person.SelectedIndexChanged, Sub(sender As Object, e As EventArgs) OnPersonSelected(sender, e, tableName)

            AddHandler Me.Load, AddressOf FirEditorForm_Load

            ' Person names are preloaded into the combo only for this one table name, and other
            ' tables start with an empty list.
            If _sourceTable = StringTable.GetString316() Then
                LoadPersonNames(tableName)
            End If

            ' Runs before the ids are read because it depends only on whether a row was passed.
            UpdateButtonVisibility()

            ' Removing before adding means a handler that is already attached once ends up
            ' attached once instead of twice.
            RemoveHandler btn_Add.Click, AddressOf btn_Add_Click
            AddHandler btn_Add.Click, AddressOf btn_Add_Click

            RemoveHandler btn_search.Click, AddressOf btn_search_Click
            AddHandler btn_search.Click, AddressOf btn_search_Click

            RemoveHandler Button_Print_Preview.Click, AddressOf Button_Print_Preview_Click
            AddHandler Button_Print_Preview.Click, AddressOf Button_Print_Preview_Click
            ' The Save button exports the HTML report and does not write to the database.
            AddHandler Btn_Save.Click, Sub(sender As Object, e As EventArgs) ExportReport()
            AddHandler btn_Update.Click, AddressOf btn_Update_Click
            AddHandler btn_Exit.Click, AddressOf btn_Exit_Click
            AddHandler btn_Delete.Click, AddressOf btn_Delete_Click

            ' Edit mode takes both ids from the passed row. LoadCertificate runs here and again in
            ' FirEditorForm_Load.
            If SelectedRow IsNot Nothing Then
                _caseId = Convert.ToInt32(SelectedRow.Cells(StringTable.GetString813()).Value)
                _firId = Convert.ToInt32(SelectedRow.Cells(StringTable.GetCachedText458()).Value)
                LoadCertificate(_firId)
                Return
            End If

            ' New-entry mode reads the case id from a different column of the add-info form's row
            ' and falls back to -1 when nothing is selected.
            _caseId = If(_addInfoForm.SelectedRow IsNot Nothing, Convert.ToInt32(_addInfoForm.SelectedRow.Cells(StringTable.GetString62()).Value), -1)
        End Sub

        Private Sub LoadSelectedRow()
            Dim currentRow As DataGridViewRow = SelectedRow
        End Sub

        ''' <summary>
        ''' Stores the details and copies them into the text boxes. The field-to-control mapping is
        ''' exactly as written here (for example FIRDATE goes into txt_Gattapatra_No), and a Nothing
        ''' argument leaves the boxes unchanged.
        ''' </summary>
        Private Sub DisplayFirDetails(details As Database.FirDetails)
            MyFirDetails = details
            If MyFirDetails IsNot Nothing Then
                txt_FIR_Number.Text = MyFirDetails.FIRNO
                txt_PS.Text = MyFirDetails.PS
                txt_Gattapatra_No.Text = MyFirDetails.FIRDATE
                lbl_Insected_with_Criminal_Act.Text = MyFirDetails.iomobile
                TextBox_ReturnofPropertyDetails.Text = MyFirDetails.iofficer
                txt_FrmName.Text = MyFirDetails.Offence
                txt_FIRNO.Text = MyFirDetails.DISTRICT
            End If
        End Sub

        ''' <summary>
        ''' Runs once the controls exist: loads images, fetches the FIR details, fills the form for
        ''' the chosen mode and fills the paper-size list.
        ''' </summary>
        Private Sub FirEditorForm_Load(sender As Object, e As EventArgs)
            ' With a factor of 1 the sizes stay the same, but every child control still gets a
            ' newly built font.
            Dim scaleFactor As Single = 1.0F
            ScaleControls(Me, scaleFactor)

            Text = StringTable.GetString703()

            btn_Add.Image = Database.ImageLoader.LoadImage(StringTable.GetString70())
            btn_search.Image = Database.ImageLoader.LoadImage(StringTable.GetString71())
            btn_Exit.Image = Database.ImageLoader.LoadImage(StringTable.GetString72())
            Btn_Save.Image = Database.ImageLoader.LoadImage(StringTable.CachedString1063())
            btn_Update.Image = Database.ImageLoader.LoadImage(StringTable.CachedString1064())
            btn_Delete.Image = Database.ImageLoader.LoadImage(StringTable.GetString1422())
            Icon = Database.ImageLoader.LoadIcon(StringTable.GetString73())

            ' Uses the _caseId set by the constructor. In edit mode that value comes from the same
            ' row cell that is read again below.
            MyFirDetails = Database.GetFirDetailsById(_caseId)

            If _firRow IsNot Nothing Then
                _caseId = Convert.ToInt32(_firRow.Cells(StringTable.GetString813()).Value)
                _firId = Convert.ToInt32(_firRow.Cells(StringTable.GetCachedText458()).Value)
                LoadCertificate(_firId)
                DisplayFirDetails(MyFirDetails)

                ' Lets the add-info form refresh its FIR panel now that this editor has loaded its
                ' record.
                _addInfoForm.RefreshFirPanel()

                CenterCertificateText()
            Else
                _caseId = If(_addInfoForm.SelectedRow IsNot Nothing, Convert.ToInt32(_addInfoForm.SelectedRow.Cells(StringTable.GetString62()).Value), -1)
                DisplayFirDetails(MyFirDetails)

                ' The live name filter is attached only in new-entry mode. In edit mode the combo
                ' is hidden.
                AddHandler cmb_Person.TextUpdate, AddressOf cmb_Person_TextUpdate

                If _sourceTable = StringTable.GetString316() Then
                    cmb_Person.DroppedDown = True
                    cmb_Person.Focus()
                End If
            End If

            ' Enable text wrapping in the RichTextBox
            Database.ConfigureRichTextBox(RichTxtbx_Certificate_Hindi)

            ' The items must be added before SelectPaperSize, because setting SelectedIndex on an
            ' empty ComboBox throws ArgumentOutOfRangeException.
            CmbBox_Paper_Size.Items.Add(StringTable.CachedString1061())
            CmbBox_Paper_Size.Items.Add(StringTable.CachedString1070())

            SelectPaperSize()
        End Sub

        Private Sub PaperSizeChanged(sender As Object, e As EventArgs)
        End Sub

        Private Sub Form_KeyPress(sender As Object, e As KeyPressEventArgs)
            Dim keyChar As Char = e.KeyChar
        End Sub

        ''' <summary>
        ''' Copies the dashboard's paper-size index (0 or 1) into the combo. Any other value leaves
        ''' the current selection, which is -1 on a fresh form.
        ''' </summary>
        Public Sub SelectPaperSize()
            ' Set the selected index of the ComboBox from the dashboard's paper size
            If FrmDashboard.PrintSettings.PaperSizeIndex = 0 Then
                CmbBox_Paper_Size.SelectedIndex = 0
            ElseIf FrmDashboard.PrintSettings.PaperSizeIndex = 1 Then
                CmbBox_Paper_Size.SelectedIndex = 1
            End If
        End Sub

        ''' <summary>
        ''' Replaces the print document and attaches it to the preview dialog. The margins are 50
        ''' hundredths of an inch on every side.
        ''' </summary>
        Private Sub SetupPrintDocument()
            PrintDocument_A4 = New PrintDocument()
            PrintPreviewDialog_A4.Document = PrintDocument_A4
            PrintDocument_A4.DefaultPageSettings.Margins = New Margins(50, 50, 50, 50)

            printFormat = New StringFormat(StringFormatFlags.DirectionRightToLeft)
            printFormat.Alignment = StringAlignment.Near
        End Sub

        ''' <summary>
        ''' Any exception from InsertCertificate is reported here. The form stays open in that case
        ''' because the close happens only on success.
        ''' </summary>
        Private Sub btn_Add_Click(sender As Object, e As EventArgs)
            Try
                InsertCertificate()
            Catch ex As Exception
                MessageBox.Show(StringTable.CachedString1071() & ex.Message, StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End Sub

        ''' <summary>
        ''' This button runs the update of an existing certificate, not a search.
        ''' </summary>
        Private Sub btn_search_Click(sender As Object, e As EventArgs)
            Try
                UpdateCertificate()
            Catch ex As Exception
                MessageBox.Show(StringTable.CachedString1072() & ex.Message, StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End Sub

        Private Sub btn_Exit_Click(sender As Object, e As EventArgs)
            Close()
        End Sub

        ''' <summary>
        ''' Each click shrinks every child by 10% again, so repeated clicks compound: a width of 200
        ''' becomes 180, then 162.
        ''' </summary>
        Private Sub btn_Update_Click(sender As Object, e As EventArgs)
            Dim scaleFactor As Single = 0.9F
            ' The factor applies to this form's children only, so the form's own size is
            ' unchanged.
            ScaleControls(Me, scaleFactor)
        End Sub

        Private Sub Button_Print_Preview_Click(sender As Object, e As EventArgs)
            ApplyFirDetailsToCertificate()
        End Sub

        ''' <summary>
        ''' Recursively scales font size, size and position of every descendant control. Fix
        ''' truncates toward zero, so 105 * 0.9 = 94.5 becomes 94, and rounding loss builds up over
        ''' repeated calls.
        ''' </summary>
        Private Sub ScaleControls(parent As Control, factor As Single)
            For Each child As Control In parent.Controls
                child.Font = New Font(child.Font.FontFamily, child.Font.Size * factor)
                child.Width = CInt(Fix(child.Width * factor))
                child.Height = CInt(Fix(child.Height * factor))
                child.Left = CInt(Fix(child.Left * factor))
                child.Top = CInt(Fix(child.Top * factor))

                If child.HasChildren Then
                    ScaleControls(child, factor)
                End If
            Next
        End Sub

        ''' <summary>
        ''' Reads one name column from the given table into the combo using a connection of its own.
        ''' On an error the names added before the failure stay in the list.
        ''' </summary>
        Private Sub LoadPersonNames(tableName As String)
            Try
                Using connection As New SQLiteConnection(Database.SpecimenConnectionString)
                    connection.Open()
                    Using command As New SQLiteCommand(StringTable.CachedString1074() & tableName, connection)
                        Using reader As SQLiteDataReader = command.ExecuteReader()
                            While reader.Read()
                                Dim personName As String = reader(StringTable.GetString270()).ToString()
                                cmb_Person.Items.Add(personName)
                            End While
                        End Using
                    End Using
                End Using
            Catch ex As Exception
                MessageBox.Show(StringTable.CachedString1075() & ex.Message)
            End Try
        End Sub

        ''' <summary>
        ''' Rebuilds the dropdown on every keystroke from a fresh database read. A name is kept when
        ''' it contains the typed text, ignoring case, so "ab" keeps both "Abc" and "xAB", and empty
        ''' text keeps every name.
        ''' </summary>
        Private Sub cmb_Person_TextUpdate(sender As Object, e As EventArgs)
            Dim filterText As String = cmb_Person.Text
            ' Clearing the items resets the combo's text and caret, so the typed text and
            ' selection are saved here and restored after the refill.
            Dim selectionStart As Integer = cmb_Person.SelectionStart
            Dim selectionLength As Integer = cmb_Person.SelectionLength
            Dim allNames As New List(Of String)()
            Dim filteredNames As List(Of String)

            Using connection As New SQLiteConnection(Database.SpecimenConnectionString)
                connection.Open()
                Using command As New SQLiteCommand(StringTable.CachedString1074() & _sourceTable, connection)
                    Using reader As SQLiteDataReader = command.ExecuteReader()
                        While reader.Read()
                            allNames.Add(reader(StringTable.GetString270()).ToString())
                        End While
                    End Using
                End Using
            End Using

            ' Uses an ordinal, case-insensitive comparison, so no culture rules apply to the
            ' match.
            filteredNames = allNames.Where(Function(name) name.IndexOf(filterText, StringComparison.OrdinalIgnoreCase) >= 0).ToList()

            cmb_Person.BeginUpdate()
            cmb_Person.Items.Clear()
            cmb_Person.Items.AddRange(filteredNames.ToArray())
            cmb_Person.EndUpdate()

            cmb_Person.Text = filterText
            cmb_Person.SelectionStart = selectionStart
            cmb_Person.SelectionLength = selectionLength
            ' Reopens the list so the user sees the filtered matches while still typing.
            cmb_Person.DroppedDown = True
        End Sub

        ''' <summary>
        ''' Adds the first column of each row to the combo, skipping null, empty or whitespace
        ''' values. It uses the shared Database.Connection and closes it in Finally whether or not
        ''' the query succeeds.
        ''' </summary>
        Private Sub FillComboFromQuery(query As String, combo As ComboBox)
            Try
                Database.OpenConnection()

                Using command As New SQLiteCommand(query, Database.Connection)
                    Using reader As SQLiteDataReader = command.ExecuteReader()
                        While reader.Read()
                            Dim value As String = reader(0).ToString()
                            If Not String.IsNullOrWhiteSpace(value) Then
                                combo.Items.Add(value)
                            End If
                        End While
                    End Using
                End Using
                Return
            Catch ex As Exception
                MessageBox.Show(StringTable.GetString87() & ex.Message, StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            Finally
                If Database.Connection IsNot Nothing AndAlso Database.Connection.State = ConnectionState.Open Then
                    Database.Connection.Close()
                End If
            End Try
        End Sub

        ''' <summary>
        ''' A non-empty selection loads that person's template and fills its placeholders at once. A
        ''' missing or empty selection only shows a warning.
        ''' </summary>
        Private Sub OnPersonSelected(sender As Object, e As EventArgs, tableName As String)
            Dim selectedName As String = TryCast(sender, ComboBox)?.SelectedItem?.ToString()

            If Not String.IsNullOrEmpty(selectedName) Then
                LoadPersonDetails(tableName, selectedName, RichTxtbx_Certificate_Hindi)
                ApplyFirDetailsToCertificate()
                Return
            End If

            MessageBox.Show(StringTable.CachedString1076(), StringTable.GetString347(), MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Sub

        ''' <summary>
        ''' Looks up one person by a bound parameter and puts the template column into the target
        ''' box. A missing row gives a message and leaves the box unchanged.
        ''' </summary>
        Private Sub LoadPersonDetails(tableName As String, personName As String, target As RichTextBox)
            Try
                Using connection As New SQLiteConnection(Database.SpecimenConnectionString)
                    connection.Open()

                    Using command As New SQLiteCommand(StringTable.GetString1423() & tableName & StringTable.CachedString1078(), connection)
                        command.Parameters.AddWithValue(StringTable.GetString277(), personName)

                        Using reader As SQLiteDataReader = command.ExecuteReader()
                            If reader.Read() Then
                                ' The ?. and the fallback turn a missing value into an empty
                                ' string. A database null already gives an empty string through
                                ' ToString.
                                target.Text = If(reader(StringTable.GetString272())?.ToString(), String.Empty)
                            Else
                                MessageBox.Show(StringTable.CachedString1079() & tableName & StringTable.CachedString1080())
                            End If

                            ' Re-centres whether or not a row was found, so the box keeps a
                            ' centred layout after every lookup.
                            CenterCertificateText()
                        End Using
                    End Using
                End Using
            Catch ex As Exception
                MessageBox.Show(StringTable.CachedString1081() & tableName & StringTable.CachedString1082() & ex.Message)
            End Try
        End Sub

        Private Sub btn_Delete_Click(sender As Object, e As EventArgs)
            Dim wasToggled As Boolean = _isToggled
            _isToggled = Not _isToggled
        End Sub

        ''' <summary>
        ''' Needs both FIR details and template text. The database-driven placeholders are reset and
        ''' filled first, then ReplacePlaceholders fills the ones that come from the add-info grid.
        ''' </summary>
        Private Sub ApplyFirDetailsToCertificate()
            If MyFirDetails Is Nothing OrElse String.IsNullOrEmpty(RichTxtbx_Certificate_Hindi.Text) Then
                MessageBox.Show(StringTable.CachedString1083())
                Return
            End If

            Database.ResetPlaceholders()
            Database.ReplaceFirPlaceholders(RichTxtbx_Certificate_Hindi, MyFirDetails)

            ReplacePlaceholders()
        End Sub

        ''' <summary>
        ''' Each key is wrapped in fixed opening and closing markers to form the placeholder, and
        ''' every occurrence is replaced. A key missing from the text is skipped without error.
        ''' </summary>
        Private Sub ReplacePlaceholders()
            Dim values As Dictionary(Of String, String) = CollectCaseValues()
            If values.Count > 0 Then
                For Each pair As KeyValuePair(Of String, String) In values
                    Dim placeholder As String = StringTable.CachedString1084() & pair.Key & StringTable.GetCachedText522()

                    If RichTxtbx_Certificate_Hindi.Text.Contains(placeholder) Then
                        RichTxtbx_Certificate_Hindi.Text = RichTxtbx_Certificate_Hindi.Text.Replace(placeholder, pair.Value)
                    End If
                Next
            End If
        End Sub

        ''' <summary>
        ''' Builds placeholder values from the grid inside a named panel of the add-info form. Both
        ''' lookups by name search direct children only, and either one missing gives an empty
        ''' dictionary.
        ''' </summary>
        Private Function CollectCaseValues() As Dictionary(Of String, String)
            Dim values As New Dictionary(Of String, String)()
            Try
                If _addInfoForm IsNot Nothing Then
                    Dim hostPanel As Panel = TryCast(_addInfoForm.Controls(StringTable.GetString117()), Panel)
                    If hostPanel IsNot Nothing Then
                        Dim grid As DataGridView = TryCast(hostPanel.Controls(StringTable.GetString1043()), DataGridView)
                        If grid IsNot Nothing Then
                            ' A later row with the same id overwrites the earlier value. An
                            ' exception on any row ends the loop, and the dictionary returned
                            ' holds only the rows read before it.
                            For Each gridRow As DataGridViewRow In grid.Rows
                                Dim idCell As DataGridViewCell = gridRow.Cells(StringTable.GetString349())
                                Dim firstCell As DataGridViewCell = gridRow.Cells(StringTable.GetString1044())
                                Dim secondCell As DataGridViewCell = gridRow.Cells(StringTable.GetString1045())

                                If idCell IsNot Nothing AndAlso firstCell IsNot Nothing Then
                                    ' Key is a fixed prefix plus the id cell's text, so an id of 7
                                    ' gives that prefix followed by 7. A null id value throws
                                    ' here.
                                    Dim key As String = StringTable.GetString1427() & idCell.Value.ToString()
                                    ' A null first cell falls back to a fixed string, and a
                                    ' non-null value is trimmed.
                                    Dim firstValue As String = If(firstCell.Value?.ToString()?.Trim(), StringTable.GetString246())
                                    values(key) = If(firstValue, String.Empty)

                                    If secondCell IsNot Nothing Then
                                        ' The second column gets its own key: the row key with a
                                        ' fixed suffix appended.
                                        Dim secondKey As String = key & StringTable.GetString1428()
                                        Dim secondValue As String = secondCell.Value?.ToString()
                                        values(secondKey) = If(secondValue, String.Empty)
                                    End If
                                End If
                            Next
                        End If
                    End If
                End If
            Catch ex As Exception
                MessageBox.Show(StringTable.CachedString1086() & ex.Message, StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
            Return values
        End Function

        ''' <summary>
        ''' Both modes hide Add, search and Delete and show Save. Only the person combo differs: it
        ''' is shown for a new entry and hidden when editing.
        ''' </summary>
        Private Sub UpdateButtonVisibility()
            If _firRow Is Nothing Then
                btn_Add.Visible = False
                btn_search.Visible = False
                cmb_Person.Visible = True
                Btn_Save.Visible = True
                btn_Delete.Visible = False
                Return
            End If

            btn_Add.Visible = False
            btn_search.Visible = False
            cmb_Person.Visible = False
            Btn_Save.Visible = True
            btn_Delete.Visible = False

            LoadSelectedRow()
        End Sub

        ''' <summary>
        ''' Fills two boxes from the first two columns of the query, trimming each value and
        ''' skipping blank ones. The boxes are cleared first, so a failure leaves them empty.
        ''' </summary>
        Private Sub LoadTwoColumns(query As String, firstBox As RichTextBox, secondBox As RichTextBox)
            Try
                Database.OpenConnection()
                firstBox.Clear()
                secondBox.Clear()

                Using command As New SQLiteCommand(query, Database.Connection)
                    Using reader As SQLiteDataReader = command.ExecuteReader()
                        Dim firstBuilder As New StringBuilder()
                        Dim secondBuilder As New StringBuilder()
                        Dim index As Integer = 0

                        While reader.Read()
                            Dim firstValue As String = reader(0)?.ToString()?.Trim()
                            Dim secondValue As String = reader(1)?.ToString()?.Trim()

                            If Not String.IsNullOrWhiteSpace(firstValue) Then
                                If index > 0 Then firstBuilder.AppendLine() ' Add newline only between entries
                                firstBuilder.Append(firstValue)
                            End If

                            If Not String.IsNullOrWhiteSpace(secondValue) Then
                                If index > 0 Then secondBuilder.AppendLine() ' Add newline only between entries
                                secondBuilder.Append(secondValue)
                            End If
                            index += 1
                        End While

                        firstBox.Text = firstBuilder.ToString()
                        secondBox.Text = secondBuilder.ToString()
                    End Using
                End Using
            Catch ex As Exception
                MessageBox.Show(StringTable.CachedString1092() & ex.Message, StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End Sub

        ''' <summary>
        ''' Sizes each box to fit its wrapped text at the current width, capped at 3000 pixels. If
        ''' any argument is Nothing, none of the boxes change.
        ''' </summary>
        Private Sub AdjustRichTextBoxHeights(firstBox As RichTextBox, secondBox As RichTextBox, thirdBox As RichTextBox)
            If firstBox Is Nothing OrElse secondBox Is Nothing OrElse thirdBox Is Nothing Then Return

            ' Calculate the required height for each RichTextBox, capped at the maximum
            Dim requiredHeight As Integer = TextRenderer.MeasureText(firstBox.Text, firstBox.Font, New Size(firstBox.Width, Integer.MaxValue)).Height
            Dim maxHeight As Integer = 3000
            firstBox.Height = Math.Min(requiredHeight, maxHeight)

            Dim requiredHeight1 As Integer = TextRenderer.MeasureText(secondBox.Text, secondBox.Font, New Size(secondBox.Width, Integer.MaxValue)).Height
            secondBox.Height = Math.Min(requiredHeight1, maxHeight)

            Dim requiredHeight2 As Integer = TextRenderer.MeasureText(thirdBox.Text, thirdBox.Font, New Size(thirdBox.Width, Integer.MaxValue)).Height
            thirdBox.Height = Math.Min(requiredHeight2, maxHeight)
        End Sub

        ''' <summary>
        ''' Centres every paragraph, then deselects so no highlighted range is left behind.
        ''' </summary>
        Private Sub CenterAlign(box As RichTextBox)
            box.SelectAll()
            box.SelectionAlignment = HorizontalAlignment.Center
            box.DeselectAll()
        End Sub

        Private Sub CenterCertificateText()
            CenterAlign(RichTxtbx_Certificate_Hindi)
        End Sub

        ''' <summary>
        ''' Runs layout, then Refresh forces an immediate repaint instead of waiting for the next
        ''' paint cycle.
        ''' </summary>
        Private Sub RefreshLayout()
            PerformLayout()
            Invalidate()
            Refresh()
        End Sub

        ''' <summary>
        ''' Looks up the record by FIR id through the shared connection. A hit sets only the person
        ''' combo text, and a miss warns and clears both the combo and the certificate text.
        ''' </summary>
        Private Sub LoadCertificate(firId As Integer)
            Try
                Database.OpenConnection()

                Using command As New SQLiteCommand(StringTable.GetString1429(), Database.Connection)
                    command.Parameters.AddWithValue(StringTable.GetString98(), firId)

                    Using reader As SQLiteDataReader = command.ExecuteReader()
                        If reader.Read() Then
                            cmb_Person.Text = If(reader(StringTable.GetString814())?.ToString(), String.Empty)
                        Else
                            MessageBox.Show($"{StringTable.CachedString1094()}{firId}", StringTable.CachedString1095(), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            ClearCertificate()
                            Return
                        End If

                        CenterCertificateText()
                    End Using
                End Using

                AdjustRichTextBoxHeights(Nothing, Nothing, RichTxtbx_Certificate_Hindi)
                Return
            Catch ex As Exception
                MessageBox.Show(StringTable.GetString87() & ex.Message, StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            Finally
                ' Closes the shared connection on every exit path, including the early return
                ' after a miss.
                If Database.Connection IsNot Nothing AndAlso Database.Connection.State = ConnectionState.Open Then
                    Database.Connection.Close()
                End If
            End Try
        End Sub

        Private Sub ClearCertificate()
            RichTxtbx_Certificate_Hindi.Text = String.Empty
            cmb_Person.Text = String.Empty
        End Sub

        ''' <summary>
        ''' The button is disabled for the duration so a second click cannot start a duplicate
        ''' insert. Finally re-enables it on both success and failure.
        ''' </summary>
        Private Sub InsertCertificate()
            btn_Add.Enabled = False
            Try
                Database.OpenConnection()

                ' Built before the command so the saved text has the four form-field tokens
                ' already replaced.
                Dim certificateText As String = BuildCertificateText()

                Using command As New SQLiteCommand(StringTable.GetString1430(), Database.Connection)
                    command.Parameters.AddWithValue(StringTable.GetString1431(), cmb_Person.Text)
                    command.Parameters.AddWithValue(StringTable.GetString1432(), certificateText)
                    command.Parameters.AddWithValue(StringTable.GetString108(), _caseId)
                    command.ExecuteNonQuery()
                End Using

                ' Close the form with DialogResult.OK
                DialogResult = DialogResult.OK
                ' DialogResult is set before closing so a caller using ShowDialog sees OK. The
                ' add-info form is refreshed while this form is still open.
                _addInfoForm.Browse()

                Close()
                Return
            Catch ex As Exception
                MessageBox.Show(StringTable.GetString109() & ex.Message, StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            Finally
                btn_Add.Enabled = True
                If Database.Connection IsNot Nothing AndAlso Database.Connection.State = ConnectionState.Open Then
                    Database.Connection.Close()
                End If
            End Try
        End Sub

        ''' <summary>
        ''' Replaces four fixed tokens with the matching text box contents, every occurrence of
        ''' each, with an empty box removing its token. The calls run left to right, so a token
        ''' typed into an earlier box is itself replaced by a later call.
        ''' </summary>
        Private Function BuildCertificateText() As String
            Return RichTxtbx_Certificate_Hindi.Text.Replace(StringTable.CachedString1106(), txt_FIR_Number.Text).Replace(StringTable.CachedString1107(), txt_PS.Text).Replace(StringTable.CachedString1108(), txt_Gattapatra_No.Text).Replace(StringTable.CachedString1110(), txt_FIRNO.Text)
        End Function

        ''' <summary>
        ''' Updates the record for the FIR id in SelectedRow, using the same person, text and case
        ''' parameters as the insert. If SelectedRow is Nothing the id read throws and the error is
        ''' shown.
        ''' </summary>
        Private Sub UpdateCertificate()
            Try
                Database.OpenConnection()

                Dim certificateText As String = BuildCertificateText()
                Dim firId As Integer = Convert.ToInt32(SelectedRow.Cells(StringTable.GetCachedText458()).Value)

                Using command As New SQLiteCommand(StringTable.GetString1433(), Database.Connection)
                    command.Parameters.AddWithValue(StringTable.GetString1431(), cmb_Person.Text)
                    command.Parameters.AddWithValue(StringTable.GetString1432(), certificateText)
                    command.Parameters.AddWithValue(StringTable.GetString108(), _caseId)
                    command.Parameters.AddWithValue(StringTable.GetString98(), firId)

                    command.ExecuteNonQuery()
                End Using
                _addInfoForm.Browse()

                Close()
                Return
            Catch ex As Exception
                Console.WriteLine(StringTable.GetString112() & ex.Message)
                MessageBox.Show(StringTable.GetString113() & ex.Message, StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            Finally
                If Database.Connection IsNot Nothing AndAlso Database.Connection.State = ConnectionState.Open Then
                    Database.Connection.Close()
                End If
            End Try
        End Sub

        ''' <summary>
        ''' Resets the page and line counters and the finished flag so every print or preview run
        ''' starts again from the first page.
        ''' </summary>
        Private Sub PrintDocument_BeginPrint(sender As Object, e As PrintEventArgs)
            _printPageIndex = 0
            _printLineIndex = 0
            _printFinished = False
            allControls = Nothing
        End Sub

        ''' <summary>
        ''' Draws only the box's plain text, right to left and clipped to its size at (x, y), so
        ''' rich formatting is not carried over. The text is centred only when the current
        ''' selection's alignment is centre.
        ''' </summary>
        Private Sub DrawRichTextBox(e As PrintPageEventArgs, box As RichTextBox, x As Integer, y As Integer, isVisible As Boolean)
            If Not isVisible Then Return
            Dim bounds As New Rectangle(x, y, box.Width, box.Height)
            Dim drawFormat As New StringFormat(StringFormatFlags.DirectionRightToLeft)
            If box.SelectionAlignment = HorizontalAlignment.Center Then
                drawFormat.Alignment = StringAlignment.Center
            End If
            e.Graphics.DrawString(box.Text, box.Font, Brushes.Black, bounds, drawFormat)
        End Sub

        Private Sub DrawTabbedText(g As Graphics, content As String, textFont As Font, bounds As RectangleF)
            ' Assigning FormatFlags replaces the flags set by the constructor, which is why
            ' DirectionRightToLeft is listed again. LineLimit keeps partial last lines from being
            ' drawn.
            Dim drawFormat As New StringFormat(StringFormatFlags.DirectionRightToLeft) With {
                .Alignment = StringAlignment.Near,
                .LineAlignment = StringAlignment.Near,
                .Trimming = StringTrimming.None,
                .FormatFlags = StringFormatFlags.LineLimit Or StringFormatFlags.MeasureTrailingSpaces Or StringFormatFlags.DirectionRightToLeft
            }
            ' With a single value GDI+ repeats the tab stop, so tabs land every 30 units.
            Dim tabStops As Single() = {30.0F}
            drawFormat.SetTabStops(0.0F, tabStops)
            g.DrawString(content, textFont, Brushes.Black, bounds, drawFormat)
        End Sub

        ''' <summary>
        ''' Draws one line of words from the right edge leftward, with the leftover width shared
        ''' equally between gaps. For width 300 and word widths 50, 60 and 70 the total is 180,
        ''' giving two gaps of 60 each. The text splits only on spaces and runs of spaces collapse.
        ''' </summary>
        Private Sub DrawJustifiedRightToLeft(g As Graphics, content As String, textFont As Font, bounds As RectangleF)
            Dim words() As String = content.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
            If words.Length = 0 Then Return

            Dim totalWidth As Single = 0.0F
            Dim spacing As Single
            Dim x As Single
            For Each word As String In words
                totalWidth += g.MeasureString(word, textFont).Width
            Next

            ' With a single word the divisor is zero, which for Single yields infinity instead of
            ' an exception, and the next line replaces it with 0. If the words are wider than the
            ' bounds the spacing turns negative and the words overlap.
            spacing = (bounds.Width - totalWidth) / (words.Length - 1)
            If words.Length = 1 Then spacing = 0.0F

            x = bounds.Right
            For i As Integer = 0 To words.Length - 1
                Dim word As String = words(i)
                Dim wordWidth As Single = g.MeasureString(word, textFont).Width
                x -= wordWidth
                g.DrawString(word, textFont, Brushes.Black, x, bounds.Top)

                If i < words.Length - 1 Then x -= spacing
            Next
        End Sub

        ''' <summary>
        ''' Null, empty or whitespace-only input returns a fixed string instead of encoding the
        ''' whitespace. Any other value is HTML-encoded and then has one fixed substring replaced.
        ''' </summary>
        Private Shared Function EncodeHtml(value As String) As String
            ' Handle null or empty input
            If String.IsNullOrWhiteSpace(value) Then Return StringTable.GetString1589()

            ' HTML-encode the text and normalize line breaks
            Return HttpUtility.HtmlEncode(value).Replace(StringTable.GetCachedText633(), StringTable.GetCachedText634())
        End Function

        ''' <summary>
        ''' Collects the digits on each line, including Unicode decimal digits because Char.IsDigit
        ''' accepts them. A line is kept when it has 10 to 15 digits, so "Tel: 012-345-6789" gives
        ''' "0123456789", and lines with fewer than 10 digits are skipped.
        ''' </summary>
        Private Shared Function ExtractPhoneNumbers(value As String) As List(Of String)
            Dim result As New List(Of String)()

            If String.IsNullOrWhiteSpace(value) Then Return result

            ' Split by lines first
            For Each line As String In value.Split(New Char() {ControlChars.Cr, ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
                ' Extract only numeric characters from the line
                Dim digits As String = New String(line.Where(Function(c) Char.IsDigit(c)).ToArray())

                ' Process only if numeric substring length is at least 10
                If digits.Length >= 10 Then
                    If digits.Length <= 15 Then
                        result.Add(digits)
                    Else
                        ' Split long numbers into chunks of up to 15 digits
                        For index As Integer = 0 To digits.Length - 1 Step 15
                            Dim chunkLength As Integer = Math.Min(15, digits.Length - index)
                            If chunkLength >= 10 Then
                                result.Add(digits.Substring(index, chunkLength))
                            End If
                        Next
                    End If
                End If
            Next

            ' Fallback: if no numbers were found, match digit sequences directly
            If result.Count = 0 Then
                ' Runs only when no line qualified, taking every match of a fixed pattern from the
                ' whole text as it stands.
                For Each m As Match In Regex.Matches(value, StringTable.GetString1590())
                    result.Add(m.Value)
                Next
            End If

            Return result
        End Function

        ''' <summary>
        ''' Turns the text into an HTML table with one row per extracted number and one cell per
        ''' digit. Text with no numbers is returned HTML-encoded.
        ''' </summary>
        Private Function BuildPhoneTable(value As String) As String
            Dim phoneNumbers As List(Of String) = ExtractPhoneNumbers(value)

            ' If no numbers found, just encode the text normally
            If phoneNumbers.Count = 0 Then
                Return EncodeHtml(value)
            End If

            Dim builder As New StringBuilder()
            builder.Append(StringTable.GetString1591())

            For Each phone As String In phoneNumbers
                ' Strips non-digits again, because numbers from the regex fallback are added
                ' unfiltered.
                Dim cleanedPhone As String = New String(phone.Where(Function(c) Char.IsDigit(c)).ToArray())

                ' Ensure the number is at most 15 digits
                If cleanedPhone.Length > 15 Then
                    ' Keeps the last 15 digits, so a 17-digit match loses its first two.
                    cleanedPhone = cleanedPhone.Substring(cleanedPhone.Length - 15)
                End If

                ' A 10-digit number gets 10 digit cells and 5 padding cells, so every row is 15
                ' cells wide. An entry with no digits becomes 15 padding cells.
                Dim paddingCount As Integer = 15 - cleanedPhone.Length

                builder.Append(StringTable.GetString1592())

                ' One cell per digit
                For Each digit As Char In cleanedPhone
                    builder.Append($"{StringTable.GetString1593()}{HttpUtility.HtmlEncode(digit.ToString())}{StringTable.GetString1594()}")
                Next

                ' Padding cells so each row has exactly 15 cells
                For i As Integer = 0 To paddingCount - 1
                    builder.Append(StringTable.GetString1595())
                Next

                builder.Append(StringTable.GetString1596())
            Next

            builder.Append(StringTable.GetString1597())

            Return builder.ToString()
        End Function

        ''' <summary>
        ''' Builds the full report page by joining fixed fragments with control values. Label texts
        ''' are HTML-encoded as they are, value fields pass through EncodeHtml so blank ones become
        ''' its fixed string, and the certificate text becomes the digit table.
        ''' </summary>
        Public Function BuildReportHtml() As String
            ' Falls back to the first paper-size entry when the combo is missing or has no
            ' selection.
            Dim selectedPaperSize As String = If(CmbBox_Paper_Size?.SelectedItem?.ToString(), StringTable.CachedString1061())
            ' Only the second paper-size entry switches the page CSS and the direction value.
            ' Every other selection gets the first pair.
            Dim paperSizeCss As String = If(selectedPaperSize = StringTable.CachedString1070(), StringTable.CachedString1125(), StringTable.CachedString1124())
            Dim textDirection As String = If(selectedPaperSize = StringTable.CachedString1070(), StringTable.CachedString1127(), StringTable.CachedString1061())

            Return StringTable.GetString1598() & textDirection &
                StringTable.GetString1599() & paperSizeCss &
                StringTable.GetString1600() & HttpUtility.HtmlEncode(lbl_C___K_No.Text) &
                StringTable.GetString1601() & HttpUtility.HtmlEncode(txt_PS.Text) &
                StringTable.GetString1602() & HttpUtility.HtmlEncode(lbl_PS__.Text) &
                StringTable.GetString1601() & HttpUtility.HtmlEncode(txt_FIRNO.Text) &
                StringTable.GetString1603() & HttpUtility.HtmlEncode(lblceoCertificate.Text) &
                StringTable.GetString1604() & HttpUtility.HtmlEncode(lblZimmadarNumber.Text) &
                StringTable.GetString1605() & EncodeHtml(txt_FIR_Number.Text) &
                StringTable.GetString1606() & HttpUtility.HtmlEncode(lblGattaPatraNo.Text) &
                StringTable.GetString1605() & EncodeHtml(txt_Gattapatra_No.Text) &
                StringTable.GetString1606() & HttpUtility.HtmlEncode(lblLinuNo.Text) &
                StringTable.GetString1605() & EncodeHtml(txt_FrmName.Text) &
                StringTable.GetString1606() & HttpUtility.HtmlEncode(lbl_C___K_No.Text) &
                StringTable.GetString1605() & EncodeHtml(txt_PS.Text) &
                StringTable.GetString1607() & HttpUtility.HtmlEncode(lng_Line__.Text) &
                StringTable.GetString1605() & EncodeHtml(TxtLbl_FIR_No__.Text) &
                StringTable.GetString1606() & HttpUtility.HtmlEncode(txtLbl_Line__.Text) &
                StringTable.GetString1605() & EncodeHtml(txt_Line__.Text) &
                StringTable.GetString1606() & HttpUtility.HtmlEncode(txt_C___K_No.Text) &
                StringTable.GetString1608() & EncodeHtml(lng_FIR_No_.Text) &
                StringTable.GetString1606() & HttpUtility.HtmlEncode(TxtLbl_C___K_No__.Text) &
                StringTable.GetString1609() & HttpUtility.HtmlEncode(lblLngFromPMO_.Text) &
                StringTable.GetString1610() & BuildPhoneTable(RichTxtbx_Certificate_Hindi.Text) &
                StringTable.GetString1607() & HttpUtility.HtmlEncode(lbl_Ptr_No_.Text) &
                StringTable.GetString1605() & EncodeHtml(lng_Ptr_No_.Text) &
                StringTable.GetString1606() & HttpUtility.HtmlEncode(txtLbl_Ptr_No_.Text) &
                StringTable.GetString1605() & EncodeHtml(txt_Ptr_No_.Text) &
                StringTable.GetString1607() & HttpUtility.HtmlEncode(lbl_Ziimadari.Text) &
                StringTable.GetString1605() & EncodeHtml(TextBox_ReturnofPropertyDetails.Text) &
                StringTable.GetString1605() & EncodeHtml(lbl_Insected_with_Criminal_Act.Text) &
                StringTable.GetString1611() & HttpUtility.HtmlEncode(txtLbl_ReturnProperty.Text) &
                StringTable.GetString1612() & HttpUtility.HtmlEncode(txtLbl_FromPMOTable.Text) &
                StringTable.GetString1612() & HttpUtility.HtmlEncode(txt_FromPMO.Text) &
                StringTable.GetString1613() & HttpUtility.HtmlEncode(txtLbl_Zimmadari__Motor_no__.Text) &
                StringTable.GetString1614() & HttpUtility.HtmlEncode(ChesisNumTextBox.Text) &
                StringTable.GetString1614() & HttpUtility.HtmlEncode(SphericalNumTextBox.Text) &
                StringTable.GetString1614() & HttpUtility.HtmlEncode(VinNumTextBox.Text) &
                StringTable.GetString1614() & HttpUtility.HtmlEncode(txt_Zimmadar_Class.Text) &
                StringTable.GetString1615() & HttpUtility.HtmlEncode(EnglineNumTextBox.Text) &
                StringTable.GetString1616() & HttpUtility.HtmlEncode(lbl_Vat_No.Text) &
                StringTable.GetString1617() & HttpUtility.HtmlEncode(lbl_Vat_No_Value.Text) &
                StringTable.GetString1618() & HttpUtility.HtmlEncode(TxtnmbrProposalID.Text) &
                StringTable.GetString1619()
        End Function

        ''' <summary>
        ''' Blank input gives an empty string. Otherwise two fixed substrings are each replaced with
        ''' the same fixed string.
        ''' </summary>
        Private Function RemoveLineBreaks(value As String) As String
            If String.IsNullOrWhiteSpace(value) Then
                Return String.Empty
            End If
            Return value.Replace(StringTable.GetString1460(), StringTable.GetString246()).Replace(StringTable.GetString1461(), StringTable.GetString246())
        End Function

        ''' <summary>
        ''' Writes the report to a file with a fixed name in the temp folder, so each export
        ''' overwrites the previous one. Encoding.UTF8 adds a byte-order mark, and shell execution
        ''' opens the file with its default handler.
        ''' </summary>
        Public Sub ExportReport()
            Try
                Dim htmlContent As String = BuildReportHtml()
                Dim filePath As String = Path.Combine(Path.GetTempPath(), StringTable.GetString1462())
                File.WriteAllText(filePath, htmlContent, Encoding.UTF8)
                Process.Start(New ProcessStartInfo() With {.FileName = filePath, .UseShellExecute = True})
            Catch ex As Exception
                ' Any failure while building, writing or opening the file is shown here, and
                ' nothing is retried.
                MessageBox.Show(StringTable.CachedString1161() & ex.Message)
            End Try
        End Sub

    End Class
End Namespace
