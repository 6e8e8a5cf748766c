' Edits one specimen text record for an FIR. A combo lists titles read from a SQLite table named
' by the section passed in, and choosing a title fills four rich text boxes. The buttons insert,
' update or delete that record, or render the boxes as an HTML page opened through the shell.
' Placeholder tokens are filled from FIR details fetched by id and from three grids found inside a
' panel on the FrmAddInfo form given to the constructor. Whether a grid row was passed sets the
' mode: with none, the combo and the insert, update and delete buttons show, and the FIR id comes
' from that form's selected row. The constructor wires the button and combo handlers and sets the
' mode, then the Load handler fetches FIR details, stacks the text boxes and applies the stored
' paper size, which generate later reads.
Imports System.Data.SQLite
Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Web
Imports App.Strings
Imports veldevel

Namespace FirEditing
    Public Class FirEditForm3
        ''' <summary>
        ''' Holds the sectionName given to the constructor. It is appended to the title queries as
        ''' the table name, and compared with StringTable.GetString305() to decide whether titles
        ''' are preloaded and the dropdown opened.
        ''' </summary>
        Private CurrentUserType As String
        ''' <summary>
        ''' Filled in Load from Database.GetFirDetailsById and replaced by ShowFirDetails.
        ''' HandleCopyApprove refuses to run while it is Nothing.
        ''' </summary>
        Private _myFirDetails As Database.FirDetails
        Public Property MyFirDetails As Database.FirDetails
            Get
                Return _myFirDetails
            End Get
            Set(ByVal value As Database.FirDetails)
                _myFirDetails = value
            End Set
        End Property

        ''' <summary>
        ''' The FrmAddInfo passed in. Its SelectedRow supplies the FIR id in new mode, its Controls
        ''' hold the grids the three Get… functions read, and Load calls its two panel refresh
        ''' methods.
        ''' </summary>
        Dim Form8A As FrmAddInfo
        ''' <summary>
        ''' Nothing means new mode: configureButtons shows the combo and the insert, update and
        ''' delete buttons, and Load derives the FIR id and shows FIR details. Any row selects the
        ''' edit layout with those controls hidden.
        ''' </summary>
        Dim BatayeGayeRow As DataGridViewRow
        ''' <summary>
        ''' Set to -1 when the parent form has no selected row. It is assigned only when no grid row
        ''' was given, so in edit mode it keeps its default of 0. Load passes its current value to
        ''' GetFirDetailsById before recomputing it.
        ''' </summary>
        Dim BatayeGayeFirId As Integer
        Dim BatayeGayeTempId As Integer
        Dim BatayeGayeUserType As Integer
        Dim ActiveComboBox As ComboBox
        Dim RecommendationPrintFontName As New List(Of String)
        Dim RecommendationPrintFontSize As New List(Of String)
        Dim RecommendationPrintFontStyle As New List(Of String)
        Private printFont As New Font(StringTable.GetString0(), 12)
        Private printStringFormat As New StringFormat(StringFormatFlags.DirectionRightToLeft)
        Private Shared _rows As Object

        Public Shared Property Rows As Object
            Get
                Return _rows
            End Get
            Private Set(value As Object)
                _rows = value
            End Set
        End Property

        Private _selectedRow As DataGridViewRow
        Private MYUsername As String = StringTable.CachedString1061()
        Public Property SelectedRow As DataGridViewRow
            Get
                Return _selectedRow
            End Get
            Set(value As DataGridViewRow)
                _selectedRow = value
            End Set
        End Property

        ''' <summary>
        ''' InitializeComponent must run first because the styling calls and handler wiring below
        ''' touch designer controls. BatayeGayeRow must be assigned before configureButtons reads
        ''' it.
        ''' </summary>
        Public Sub New(gridRow As DataGridViewRow, addInfoForm As FrmAddInfo, sectionName As String)
            InitializeComponent()
            Database.StyleSecondaryButtons(Me, New Button() {btnCancel})
            Database.StylePrimaryButtons(Me, New Button() {btnDel, CancelBtn})
            Database.StyleFeedbackButtons(Me, New Button() {BtnSaveAndClose})
            Form8A = addInfoForm
            BatayeGayeRow = gridRow
            SelectedRow = gridRow
            CurrentUserType = sectionName
            ' The lambda adapts the event signature and passes the constructor's sectionName to every
            ' selection change.
            AddHandler cbName.SelectedIndexChanged, Sub(sender, e) cbName_SelectedIndexChanged(sender, e, sectionName)
            AddHandler Load, AddressOf RecommendationEditor_Load
            ' Titles are loaded into the combo here, before Load, only for the section matching
            ' GetString305. Other sections start with an empty combo.
            If CurrentUserType = StringTable.GetString305() Then
                LoadSpecimenTitle(sectionName)
            End If

            configureButtons()

            ' Removing a handler that is not attached does nothing, so each Remove/Add pair leaves
            ' exactly one SaveClick or UpdateClick subscription even if one was attached earlier.
            RemoveHandler btnCopy.Click, AddressOf SaveClick
            AddHandler btnCopy.Click, AddressOf SaveClick
            RemoveHandler btnApproved.Click, AddressOf UpdateClick
            AddHandler btnApproved.Click, AddressOf UpdateClick
            ' btnNext deletes the record named in the combo. btnCancel discards its event
            ' arguments and builds and opens the HTML report.
            AddHandler btnNext.Click, AddressOf DeleteClick
            AddHandler BtnSaveAndClose.Click, AddressOf BtnSaveAndClose_Click
            AddHandler btnCancel.Click, Sub(sender, e) ExportReportHtml()
            AddHandler BtnClose.Click, AddressOf BtnClose_Click
            ' In new mode the id is read from the parent's selected row, in the column named by
            ' GetString62, and converted with Convert.ToInt32, which throws on a non-numeric
            ' value. With no selected row the id becomes -1.
            If SelectedRow Is Nothing Then
                BatayeGayeFirId = If(Form8A.SelectedRow IsNot Nothing, Convert.ToInt32(Form8A.SelectedRow.Cells(StringTable.GetString62()).Value), -1)
            End If
            ' Enable WordWrap for the body text
            CType(_bodyTextBox, TextBoxBase).WordWrap = True
            ' Hide the scrollbars
            _bodyTextBox.ScrollBars = RichTextBoxScrollBars.None
            ' Item 0 and item 1 line up with PaperSizeIndex values 0 and 1 in ApplyPaperSize.
            ' generate compares the selected text against CachedString1070 to choose the page CSS.
            ' Index 0 is selected until ApplyPaperSize runs in Load.
            cbPaperSizeSelected.Items.Add(StringTable.CachedString1061())
            cbPaperSizeSelected.Items.Add(StringTable.CachedString1070())
            cbPaperSizeSelected.SelectedIndex = 0
        End Sub

        Private Sub ReadSelectedRow()
            Dim row As DataGridViewRow = SelectedRow
        End Sub

        ''' <summary>
        ''' Stores the details and copies PS, MUDAI and DISTRICT into three text boxes.
        ''' GetVariableReplacedContent and generate read those boxes, not the details object. With
        ''' Nothing, the boxes keep their previous text.
        ''' </summary>
        Private Sub ShowFirDetails(firDetailsInfo As Database.FirDetails)
            MyFirDetails = firDetailsInfo
            If MyFirDetails IsNot Nothing Then
                txtPS.Text = MyFirDetails.PS
                txtMudai.Text = MyFirDetails.MUDAI
                txtDistrict.Text = MyFirDetails.DISTRICT
            End If
        End Sub

        ''' <summary>
        ''' Runs once when the form loads. It sets the title and images, fetches FIR details,
        ''' refreshes the parent panels and opens the dropdown in new mode, then stacks the boxes
        ''' and applies the paper size.
        ''' </summary>
        Private Sub RecommendationEditor_Load(sender As Object, e As EventArgs)
            ' Assign text to the form's title
            Me.Text = StringTable.GetString707()
            ' Set button images
            btnDel.Image = Database.ImageLoader.LoadImage(StringTable.GetString70())
            BtnClose.Image = Database.ImageLoader.LoadImage(StringTable.GetString72())
            BtnSave.Image = Database.ImageLoader.LoadImage(StringTable.GetString1661())
            btnCancel.Image = Database.ImageLoader.LoadImage(StringTable.CachedString1063())
            btnCopy.Image = Database.ImageLoader.LoadImage(StringTable.GetString74())
            btnApproved.Image = Database.ImageLoader.LoadImage(StringTable.GetString71())
            btnNext.Image = Database.ImageLoader.LoadImage(StringTable.CachedString1065())
            ' Set form icon
            Icon = Database.ImageLoader.LoadIcon(StringTable.GetString73())
            ' Uses whatever BatayeGayeFirId holds at this point: the constructor's value in new
            ' mode, otherwise 0.
            MyFirDetails = Database.GetFirDetailsById(BatayeGayeFirId)
            If BatayeGayeRow Is Nothing Then
                BatayeGayeFirId = If(Form8A.SelectedRow IsNot Nothing, Convert.ToInt32(Form8A.SelectedRow.Cells(StringTable.GetString62()).Value), -1)
                ShowFirDetails(MyFirDetails)
                Dim firIdText As String = $"{StringTable.GetCachedString2225()}{BatayeGayeFirId}"
                Form8A.RefreshFirPanel()
                Form8A.RefreshArrestedPanel()
                ' Typing into the combo raises TextUpdate, which reruns the title query and
                ' reopens the dropdown.
                AddHandler cbName.TextUpdate, AddressOf cbName_DropDown
                If CurrentUserType = StringTable.GetString305() Then
                    cbName.DroppedDown = True
                    cbName.Focus()
                End If
            End If
            ' Position the RichTextBoxes below each other
            Dim topRichTextBox As Integer = _notesTextBox.Top
            Dim heightRichTextBox As Integer = _notesTextBox.Height
            ResultTextTriple.Top = topRichTextBox + heightRichTextBox
            Dim topPanel As Integer = ResultTextTriple.Top
            Dim heightPanel As Integer = ResultTextTriple.Height
            _bodyTextBox.Top = topPanel + heightPanel

            Database.ConfigureRichTextBox(_summaryTextBox)
            Database.ConfigureRichTextBox(_bodyTextBox)
            Database.ConfigureRichTextBox(_notesTextBox)

            Database.ConfigureScrolling(Me, New RichTextBox() {_bodyTextBox, ResultTextTriple})
            ' Runs after the stacking so that a stored paper size overrides the default index 0
            ' set in the constructor.
            ApplyPaperSize()
        End Sub

        ''' <summary>
        ''' Maps PaperSizeIndex 0 or 1 onto the combo's two items. Any other value leaves the
        ''' current selection unchanged.
        ''' </summary>
        Public Sub ApplyPaperSize()
            If FrmDashboard.PrintSettings.PaperSizeIndex = 0 Then
                cbPaperSizeSelected.SelectedIndex = 0
            ElseIf FrmDashboard.PrintSettings.PaperSizeIndex = 1 Then
                cbPaperSizeSelected.SelectedIndex = 1
            End If
        End Sub

        ''' <summary>
        ''' SaveClick, UpdateClick and DeleteClick each run one data method. Any exception that
        ''' escapes that method is shown with an operation-specific prefix, and the form stays open.
        ''' </summary>
        Private Sub SaveClick(sender As Object, e As EventArgs)
            Try
                SaveData()

            Catch ex As Exception
                MessageBox.Show(StringTable.CachedString1071() & ex.Message, StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End Sub

        Private Sub UpdateClick(sender As Object, e As EventArgs)
            Try
                UpdateData()
            Catch ex As Exception
                MessageBox.Show(StringTable.CachedString1072() & ex.Message, StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End Sub

        Private Sub DeleteClick(sender As Object, e As EventArgs)
            Try
                DeleteData()

            Catch ex As Exception
                MessageBox.Show(StringTable.CachedString1073() & ex.Message, StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End Sub

        Private Sub BtnClose_Click(sender As Object, e As EventArgs)
            Me.Close()
        End Sub

        ''' <summary>
        ''' Reads the GetString270 column of every row in the table named by CurrentUserType into a
        ''' local list, then opens the dropdown. The items shown are the ones LoadSpecimenTitle
        ''' added.
        ''' </summary>
        Private Sub cbName_DropDown(sender As Object, e As EventArgs)
            Dim letters As New List(Of String)()
            Using con = New SQLiteConnection(Database.SpecimenConnectionString)
                con.Open()
                Using cmd = New SQLiteCommand(StringTable.CachedString1074() & CurrentUserType, con)
                    Using reader As SQLiteDataReader = cmd.ExecuteReader()
                        While reader.Read()
                            letters.Add(reader(StringTable.GetString270()).ToString())
                        End While
                    End Using
                End Using
            End Using
            cbName.DroppedDown = True
        End Sub

        ''' <summary>
        ''' The table name is appended to the CachedString1074 query text, so the section picks
        ''' which table is read. Each row's GetString270 value is added as a combo item in reader
        ''' order. On failure, items added before the error remain.
        ''' </summary>
        Private Sub LoadSpecimenTitle(tableName As String)
            'Create the connection to the database and read the titles of the table that corresponds to the user
            Try
                Using con = New SQLiteConnection(Database.SpecimenConnectionString)
                    con.Open()
                    Using cmd = New SQLiteCommand(StringTable.CachedString1074() & tableName, con)
                        Using reader As SQLiteDataReader = cmd.ExecuteReader()
                            While reader.Read()
                                Dim title = reader(StringTable.GetString270()).ToString()
                                cbName.Items.Add(title)
                            End While
                        End Using
                    End Using
                End Using
            Catch ex As Exception
                MessageBox.Show(StringTable.CachedString1075() & ex.Message)

            End Try
        End Sub

        ''' <summary>
        ''' sectionName arrives through the constructor's lambda. When the selection is cleared,
        ''' SelectedItem is Nothing and a warning is shown instead of a lookup.
        ''' </summary>
        Private Sub cbName_SelectedIndexChanged(sender As Object, e As EventArgs, sectionName As String)
            Dim selectedPrefix As String = TryCast(sender, ComboBox)?.SelectedItem?.ToString()
            If Not String.IsNullOrEmpty(selectedPrefix) Then
                LoadSpecimenContent(sectionName, selectedPrefix, ResultTextTriple, _bodyTextBox)
            Else
                MessageBox.Show(StringTable.CachedString1076(), StringTable.GetString347(), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        End Sub

        ''' <summary>
        ''' Builds the query from jsa, the table name and CachedString1078, and binds the specimen
        ''' name as parameter GetString277. Only the first matching row is used; its four columns
        ''' fill titleBox, resultBox, summary and notes. A database NULL reads as DBNull, whose
        ''' ToString is empty.
        ''' </summary>
        Private Sub LoadSpecimenContent(tableName As String, specimenName As String, titleBox As RichTextBox, resultBox As RichTextBox)
            Try
                Using con = New SQLiteConnection(Database.SpecimenConnectionString)
                    con.Open()
                    Using cmd = New SQLiteCommand(StringTable.jsa() & tableName & StringTable.CachedString1078(), con)
                        cmd.Parameters.AddWithValue(StringTable.GetString277(), specimenName)
                        Using reader As SQLiteDataReader = cmd.ExecuteReader()
                            If reader.Read() Then
                                titleBox.Text = If(reader(StringTable.GetString271())?.ToString(), String.Empty)
                                resultBox.Text = If(reader(StringTable.GetString272())?.ToString(), String.Empty)
                                _summaryTextBox.Text = If(reader(StringTable.GetString274())?.ToString(), String.Empty)
                                _notesTextBox.Text = If(reader(StringTable.GetString275())?.ToString(), String.Empty)

                            Else
                                MessageBox.Show(StringTable.CachedString1079() & tableName & StringTable.CachedString1080())
                            End If
                            ' Centres ResultTextTriple after every lookup, whether or not a row
                            ' was found.
                            LoadPlaceHolders()

                        End Using
                    End Using
                End Using
            Catch ex As Exception
                MessageBox.Show(StringTable.CachedString1081() & tableName & StringTable.CachedString1082() & ex.Message)
            End Try
        End Sub

        ''' <summary>
        ''' Requires FIR details and at least one non-empty box among body, summary and notes.
        ''' Summary receives only the FIR placeholders; the three grid-based passes that follow
        ''' rewrite body and notes only.
        ''' </summary>
        Private Sub HandleCopyApprove()
            If MyFirDetails Is Nothing OrElse (
                String.IsNullOrEmpty(_bodyTextBox.Text) AndAlso
                String.IsNullOrEmpty(_summaryTextBox.Text) AndAlso
                String.IsNullOrEmpty(_notesTextBox.Text)
            ) Then
                MessageBox.Show(StringTable.CachedString1083())
                Return
            End If

            ' Database.ResetPlaceholders runs before any replacement, so each fill starts from
            ' that call's cleared state.
            Database.ResetPlaceholders()

            Database.ReplaceFirPlaceholders(_bodyTextBox, MyFirDetails)
            Database.ReplaceFirPlaceholders(_summaryTextBox, MyFirDetails)
            Database.ReplaceFirPlaceholders(_notesTextBox, MyFirDetails)

            ReplaceMudaaNumberWithRealValues()
            ReplaceAdhikariTextWithRealValues()
            ReplaceTextWithNamesColumnDetails()

        End Sub

        ''' <summary>
        ''' Each key is wrapped as CachedString1084 &amp; key &amp; GetCachedText522 to form the
        ''' token searched for in body and notes. Keys are applied one after another, so an inserted
        ''' value that contains a later key's token is rewritten by that later key.
        ''' </summary>
        Private Sub ReplaceMudaaNumberWithRealValues()
            Dim replacedataG = GetReplaceMudaaNumberWithRealValues()
            If replacedataG.Count > 0 Then
                For Each kvp In replacedataG
                    Dim variableName = StringTable.CachedString1084() & kvp.Key & StringTable.GetCachedText522()

                    ' Replace variable with the corresponding value in the body text
                    If _bodyTextBox.Text.Contains(variableName) Then
                        _bodyTextBox.Text = _bodyTextBox.Text.Replace(variableName, kvp.Value)
                    End If


                    ' Replace variable with the corresponding value in the notes text
                    If _notesTextBox.Text.Contains(variableName) Then
                        _notesTextBox.Text = _notesTextBox.Text.Replace(variableName, kvp.Value)
                    End If
                Next
            End If
        End Sub

        ''' <summary>
        ''' Finds the panel GetString117 among the parent form's direct controls, then grid
        ''' GetString899 inside it. A missing panel, grid or parent yields an empty dictionary. A
        ''' duplicate key cell keeps the last row's value.
        ''' </summary>
        Private Function GetReplaceMudaaNumberWithRealValues() As Dictionary(Of String, String)
            Dim replacedataG As New Dictionary(Of String, String)()
            Try
                If Form8A IsNot Nothing Then
                    Dim tabHost As Panel = TryCast(Form8A.Controls(StringTable.GetString117()), Panel)
                    If tabHost IsNot Nothing Then
                        Dim dgv As DataGridView = TryCast(tabHost.Controls(StringTable.GetString899()), DataGridView)

                        If dgv IsNot Nothing Then
                            For Each row As DataGridViewRow In dgv.Rows
                                ' Cells(name) throws when a column is absent. That exception, and
                                ' one from a key cell whose Value is Nothing, lands in the catch,
                                ' which shows the error and returns the entries gathered so far.
                                Dim variableNameCell As DataGridViewCell = row.Cells(StringTable.GetCachedText395())
                                Dim namesCell As DataGridViewCell = row.Cells(StringTable.GetString900())
                                Dim positionCell As DataGridViewCell = row.Cells(StringTable.GetString905())
                                Dim variabledetailCell As DataGridViewCell = row.Cells(StringTable.GetString906())


                                If variableNameCell IsNot Nothing AndAlso
                                   namesCell IsNot Nothing AndAlso
                                   positionCell IsNot Nothing AndAlso
                                   variabledetailCell IsNot Nothing Then

                                    ' The key is CachedString1085 followed by the key cell text.
                                    ' HandleCopyApprove later wraps it in the prefix and suffix to
                                    ' form the token.
                                    Dim variableName As String = StringTable.CachedString1085() & variableNameCell.Value.ToString() 'Gives Mudaa number
                                    ' Joins trimmed names, position and detail with
                                    ' CachedString1089 between them. For example, cells " A ", "B"
                                    ' and "C" give A, separator, B, separator, C. An empty cell
                                    ' leaves an empty segment, but both separators stay.
                                    Dim combinedDetails As String = $"{namesCell.Value?.ToString()?.Trim()}{StringTable.CachedString1089()}{positionCell.Value?.ToString()?.Trim()}{StringTable.CachedString1089()}{variabledetailCell.Value?.ToString()?.Trim()}"
                                    replacedataG(variableName) = If(combinedDetails, String.Empty)
                                End If

                            Next
                        End If
                    End If
                End If
            Catch ex As Exception
                MessageBox.Show(StringTable.CachedString1086() & ex.Message, StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
            Return replacedataG
        End Function

        ''' <summary>
        ''' Same token wrapping and sequential replacement as the Mudaa pass, using the entries
        ''' built from grid GetCachedText657.
        ''' </summary>
        Private Sub ReplaceAdhikariTextWithRealValues()

            Dim replacedataG1 = GetReplaceAdhikariTextWithRealValues()
            If replacedataG1.Count > 0 Then
                For Each kvp In replacedataG1
                    Dim originalKey = StringTable.CachedString1084() & kvp.Key & StringTable.GetCachedText522()

                    ' Replace variable with the value in the body text
                    If _bodyTextBox.Text.Contains(originalKey) Then
                        _bodyTextBox.Text = _bodyTextBox.Text.Replace(originalKey, kvp.Value)
                    End If


                    ' Replace variable with the corresponding value in the notes text
                    If _notesTextBox.Text.Contains(originalKey) Then
                        _notesTextBox.Text = _notesTextBox.Text.Replace(originalKey, kvp.Value)
                    End If
                Next
            End If
        End Sub

        ''' <summary>
        ''' Reads grid GetCachedText657 from the same panel. Each qualifying row yields a
        ''' combined-details entry under CachedString1087 &amp; key, plus a second entry holding the
        ''' GetString93 cell value.
        ''' </summary>
        Private Function GetReplaceAdhikariTextWithRealValues() As Dictionary(Of String, String)
            Dim replaceDataMore As New Dictionary(Of String, String)()
            Try
                If Form8A IsNot Nothing Then
                    Dim tabHost As Panel = TryCast(Form8A.Controls(StringTable.GetString117()), Panel)
                    If tabHost IsNot Nothing Then
                        Dim dataGridView7 As DataGridView = TryCast(tabHost.Controls(StringTable.GetCachedText657()), DataGridView)
                        If dataGridView7 IsNot Nothing Then
                            For Each row As DataGridViewRow In dataGridView7.Rows
                                Dim variableNameCell As DataGridViewCell = row.Cells(StringTable.GetCachedText385())
                                Dim namesCell As DataGridViewCell = row.Cells(StringTable.GetString89())
                                Dim positionCell As DataGridViewCell = row.Cells(StringTable.GetString90())
                                Dim variableDetailsCell As DataGridViewCell = row.Cells(StringTable.GetString91())
                                Dim replaceDataMudai As DataGridViewCell = row.Cells(StringTable.GetString93())

                                If variableNameCell IsNot Nothing AndAlso
                                   namesCell IsNot Nothing AndAlso
                                   positionCell IsNot Nothing AndAlso
                                   variableDetailsCell IsNot Nothing Then

                                    Dim variableName As String = StringTable.CachedString1087() & variableNameCell.Value.ToString()
                                    Dim combinedDetails As String = $"{namesCell.Value?.ToString()?.Trim()}{StringTable.CachedString1089()}{positionCell.Value?.ToString()?.Trim()}{StringTable.CachedString1089()}{variableDetailsCell.Value?.ToString()?.Trim()}"

                                    replaceDataMore(variableName) = If(combinedDetails, String.Empty)

                                    ' Add mudai data if not null
                                    If replaceDataMudai IsNot Nothing Then
                                        ' The second key adds CachedString1090 to the first. For
                                        ' example, key cell "7" produces CachedString1087 & "7"
                                        ' and CachedString1087 & "7" & CachedString1090. A Nothing
                                        ' mudai value is stored as an empty string.
                                        Dim mudaiData As String = variableName & StringTable.CachedString1090()
                                        Dim mudaiValue As String = replaceDataMudai.Value?.ToString()
                                        replaceDataMore(mudaiData) = If(mudaiValue, String.Empty)
                                    End If

                                End If
                            Next
                        End If
                    End If
                End If
            Catch ex As Exception
                MessageBox.Show(StringTable.CachedString1086() & ex.Message, StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
            Return replaceDataMore
        End Function

        Private Sub ReplaceTextWithNamesColumnDetails()

            Dim replacedataG1 = GetReplaceTextWithNamesColumnDetails()
            If replacedataG1.Count > 0 Then
                For Each kvp In replacedataG1
                    Dim originalKey = StringTable.CachedString1084() & kvp.Key & StringTable.GetCachedText522()

                    ' Replace variable with the value in the body text
                    If _bodyTextBox.Text.Contains(originalKey) Then
                        _bodyTextBox.Text = _bodyTextBox.Text.Replace(originalKey, kvp.Value)
                    End If


                    ' Replace variable with the corresponding value in the notes text
                    If _notesTextBox.Text.Contains(originalKey) Then
                        _notesTextBox.Text = _notesTextBox.Text.Replace(originalKey, kvp.Value)
                    End If
                Next
            End If
        End Sub

        ''' <summary>
        ''' Reads grid GetString1035 from the same panel. The key is GetString1670 plus the variable
        ''' cell text, and the value is the detail cell text untrimmed. A Nothing Value in either
        ''' cell throws into the catch, which keeps entries already read.
        ''' </summary>
        Private Function GetReplaceTextWithNamesColumnDetails() As Dictionary(Of String, String)
            Dim replaceDataMore As New Dictionary(Of String, String)()
            Try
                If Form8A IsNot Nothing Then
                    Dim tabHost As Panel = TryCast(Form8A.Controls(StringTable.GetString117()), Panel)
                    If tabHost IsNot Nothing Then
                        Dim datagridNames As DataGridView = TryCast(tabHost.Controls(StringTable.GetString1035()), DataGridView)
                        If datagridNames IsNot Nothing Then
                            For Each row As DataGridViewRow In datagridNames.Rows
                                Dim variableCell As DataGridViewCell = row.Cells(StringTable.GetCachedText363())
                                Dim variabledetailCell As DataGridViewCell = row.Cells(StringTable.GetString1036())
                                If variableCell IsNot Nothing AndAlso variabledetailCell IsNot Nothing Then
                                    Dim originalKey As String = StringTable.GetString1670() & variableCell.Value.ToString()
                                    Dim originalValue As String = variabledetailCell.Value.ToString()
                                    replaceDataMore(originalKey) = originalValue
                                End If
                            Next
                        End If
                    End If
                End If
            Catch ex As Exception
                MessageBox.Show(StringTable.CachedString1086() & ex.Message, StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
            Return replaceDataMore
        End Function

        ''' <summary>
        ''' Both branches hide btnDel, CancelBtn and btnCloseAlt, and show btnCancel and
        ''' BtnSaveAndClose. Only new mode shows the combo and the insert, update and delete
        ''' buttons.
        ''' </summary>
        Private Sub configureButtons()
            If BatayeGayeRow Is Nothing Then
                btnDel.Visible = False
                CancelBtn.Visible = False
                cbName.Visible = True
                btnCloseAlt.Visible = False
                btnCancel.Visible = True
                btnCopy.Visible = True
                btnApproved.Visible = True
                btnNext.Visible = True
                BtnSaveAndClose.Visible = True
            Else
                btnDel.Visible = False
                CancelBtn.Visible = False
                cbName.Visible = False
                btnCloseAlt.Visible = False
                btnCancel.Visible = True
                btnCopy.Visible = False
                btnApproved.Visible = False
                btnNext.Visible = False
                BtnSaveAndClose.Visible = True
                ReadSelectedRow()
            End If
        End Sub

        ''' <summary>
        ''' Clears the box before querying, so a failed query leaves it empty. Trimmed non-blank
        ''' first-column values are joined by line breaks; for example, rows " a ", "" and "b" give
        ''' "a", a line break, then "b".
        ''' </summary>
        Private Sub LoadTextWithQuery(qry As String, rt As RichTextBox)
            Try
                Database.OpenConnection()
                rt.Clear()

                Using cmd = New SQLiteCommand(qry, Database.Connection)
                    Using reader As SQLiteDataReader = cmd.ExecuteReader()
                        Dim textBuilder As New StringBuilder()
                        Dim linesAdded = 0

                        While reader.Read()
                            Dim textContent As String = reader(0)?.ToString()?.Trim() ' Trim whitespace/newlines

                            If Not String.IsNullOrWhiteSpace(textContent) Then
                                If linesAdded > 0 Then
                                    textBuilder.AppendLine() ' Add line break before subsequent lines
                                End If
                                textBuilder.Append(textContent)
                                linesAdded += 1
                            End If
                        End While

                        rt.Text = textBuilder.ToString() ' Set accumulated text
                    End Using
                End Using
            Catch ex As Exception
                MessageBox.Show(StringTable.GetCachedString2226() & ex.Message, StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End Sub

        ''' <summary>
        ''' Appends each non-blank first-column value to the existing items, keeping duplicates. A
        ''' database NULL gives an empty string and is skipped. The Finally block closes the shared
        ''' connection whether or not the read failed.
        ''' </summary>
        Private Sub LoadDbComboBoxQry(qry As String, cb As ComboBox)
            Try
                Database.OpenConnection()

                Using cmd = New SQLiteCommand(qry, Database.Connection)
                    Using reader As SQLiteDataReader = cmd.ExecuteReader()
                        While reader.Read()
                            Dim lbl As String = reader(0).ToString()

                            If Not String.IsNullOrWhiteSpace(lbl) Then
                                cb.Items.Add(lbl)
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
        ''' Alignment applies to the current selection, so everything is selected first. Deselecting
        ''' afterwards keeps the whole text from staying highlighted.
        ''' </summary>
        Private Sub CenterAllTextInRichTextBox(rtb As RichTextBox)
            rtb.SelectAll()
            rtb.SelectionAlignment = HorizontalAlignment.Center
            rtb.DeselectAll()
        End Sub

        Private Sub LoadPlaceHolders()
            CenterAllTextInRichTextBox(ResultTextTriple)
        End Sub

        ''' <summary>
        ''' Measures the text wrapped to the box width and caps the height at 200 pixels. For
        ''' example, a measured 340 gives 200 and a measured 60 gives 60. A Nothing box is ignored.
        ''' </summary>
        Private Sub AdjustRichTextBoxHeight(richTextBox As RichTextBox)
            If richTextBox Is Nothing Then Return

            ' Measure the text height with the width of the richTextBox and maximum possible height
            Dim measuredHeight As Integer = TextRenderer.MeasureText(richTextBox.Text, richTextBox.Font,
                                                      New Size(richTextBox.Width, Integer.MaxValue)).Height

            ' Define the maximum height
            Dim maxHeight As Integer = 200

            ' Set the height of the richTextBox to the smaller of the measured height and the maximum height
            richTextBox.Height = Math.Min(measuredHeight, maxHeight)
        End Sub

        ''' <summary>
        ''' PerformLayout reapplies layout, Invalidate marks the form for repaint, and Refresh
        ''' repaints it immediately.
        ''' </summary>
        Private Sub RefreshForm()
            ' Reset form layout and visibility
            PerformLayout()
            Invalidate()
            Refresh()
        End Sub

        ''' <summary>
        ''' Clears the body, ResultTextTriple and the combo text; summary and notes keep their
        ''' contents.
        ''' </summary>
        Private Sub ClearRichTextBoxes()
            _bodyTextBox.Text = String.Empty
            ResultTextTriple.Text = String.Empty
            cbName.Text = String.Empty
        End Sub

        ''' <summary>
        ''' Returns a copy of the body with the three tokens replaced, in order, by the PS, mudai
        ''' and district box texts; the body box itself is unchanged. A PS value containing the
        ''' mudai token would be replaced again by the second step.
        ''' </summary>
        Private Function GetVariableReplacedContent() As String
            Return _bodyTextBox.Text.
                Replace(StringTable.CachedString1107(), txtPS.Text).
                Replace(StringTable.CachedString1109(), txtMudai.Text).
                Replace(StringTable.CachedString1110(), txtDistrict.Text)
        End Function

        ''' <summary>
        ''' Inserts one record through the jsb query, with the combo text as the name and the
        ''' substituted body copy as the GetString279 parameter. On success it shows a message, sets
        ''' DialogResult OK and closes the form.
        ''' </summary>
        Private Sub SaveData()
            Try
                Using connection = New SQLiteConnection(Database.SpecimenConnectionString)

                    connection.Open()

                    Dim replacedContent = GetVariableReplacedContent()

                    Using insertCommand = New SQLiteCommand(StringTable.jsb(), connection)
                        insertCommand.Parameters.AddWithValue(StringTable.GetString277(), cbName.Text)
                        insertCommand.Parameters.AddWithValue(StringTable.GetString278(), ResultTextTriple.Text)
                        insertCommand.Parameters.AddWithValue(StringTable.GetString282(), _summaryTextBox.Text)
                        insertCommand.Parameters.AddWithValue(StringTable.GetString281(), _notesTextBox.Text)
                        insertCommand.Parameters.AddWithValue(StringTable.GetString279(), replacedContent)
                        insertCommand.ExecuteNonQuery()

                        MessageBox.Show(StringTable.jsc(), StringTable.CachedString1117(), MessageBoxButtons.OK, MessageBoxIcon.Information)

                        DialogResult = DialogResult.OK
                        Close()
                    End Using
                End Using

            Catch ex As Exception
                ' The exception is offered first to Database.ErrorHandler.TryHandle with
                ' GetString305. The generic message appears only when that call returns False.
                If Not Database.ErrorHandler.TryHandle(ex, StringTable.GetString305()) Then
                    MessageBox.Show(StringTable.GetString109() & ex.Message, StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End Try
        End Sub


        ''' <summary>
        ''' Takes the same five parameters as SaveData. It counts as success only when the jsd
        ''' command reports affected rows; zero, for example with a name that matches nothing, shows
        ''' an error and leaves the form open.
        ''' </summary>
        Private Sub UpdateData()
            Try
                Using con = New SQLiteConnection(Database.SpecimenConnectionString)
                    con.Open()

                    Dim replacedContent = GetVariableReplacedContent()

                    Using cmd = New SQLiteCommand(StringTable.jsd(), con)
                        cmd.Parameters.AddWithValue(StringTable.GetString277(), cbName.Text)
                        cmd.Parameters.AddWithValue(StringTable.GetString278(), ResultTextTriple.Text)
                        cmd.Parameters.AddWithValue(StringTable.GetString282(), _summaryTextBox.Text)
                        cmd.Parameters.AddWithValue(StringTable.GetString281(), _notesTextBox.Text)
                        cmd.Parameters.AddWithValue(StringTable.GetString279(), replacedContent)

                        If cmd.ExecuteNonQuery() > 0 Then
                            MessageBox.Show(StringTable.jse(), StringTable.CachedString1117(), MessageBoxButtons.OK, MessageBoxIcon.Information)
                            DialogResult = DialogResult.OK
                            Close()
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
        ''' The jsf command is bound to the combo text alone. The same affected-row rule decides
        ''' between the success path, which closes the form with DialogResult OK, and the error
        ''' message.
        ''' </summary>
        Private Sub DeleteData()
            Try
                Using con = New SQLiteConnection(Database.SpecimenConnectionString)
                    con.Open()

                    Using cmd = New SQLiteCommand(StringTable.jsf(), con)
                        cmd.Parameters.AddWithValue(StringTable.GetString277(), cbName.Text)

                        If cmd.ExecuteNonQuery() > 0 Then
                            Database.MessageService.ShowInfo(StringTable.jsg())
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
        ''' Normalises two sequences in the body to GetCachedText633, splits on character 10 keeping
        ''' empty entries, and turns each line into a table cell. It also embeds Encrypt256 of the
        ''' SHA-256 of Database.Username into the page.
        ''' </summary>
        Private Function generate() As String

            ' With no selection the name falls back to CachedString1061, the same text as item 0.
            ' Only a match with CachedString1070 selects CachedString1125 as the page CSS.
            Dim selectedPaperSize As String = If(cbPaperSizeSelected?.SelectedItem?.ToString(), StringTable.CachedString1061())

            Dim isLegalSize As Boolean = (selectedPaperSize = StringTable.CachedString1070())

            ' Split the body text by newline character and convert each line
            Dim ucLines = ConvertTextToUrdu(If(_bodyTextBox.Text, StringTable.GetString246()).Replace(StringTable.GetCachedText631(), StringTable.GetCachedText633()).Replace(StringTable.GetCachedText632(), StringTable.GetCachedText633()).Split(New Char() {Chr(10)}, StringSplitOptions.None), AddressOf ConvertAndReplaceText)

            ' Sanitize Input Text
            Dim userMark = AppHelpers.Encrypt256(AppHelpers.ComputeSHA256(Database.Username))

            ' Prepare watermark text based on paper size
            Dim pageSizeCss = If(selectedPaperSize = StringTable.CachedString1070(), StringTable.CachedString1125(), StringTable.CachedString1124())

            ' Every box and label text is HtmlEncoded before insertion. The notes'
            ' GetCachedText633 sequences are then replaced with GetCachedText634 after encoding.
            ' The body is already encoded line by line inside ucLines.
            Dim html = $"{StringTable.jsh()}{pageSizeCss}{StringTable.jsi()}{HttpUtility.HtmlEncode(lblThana.Text)}{StringTable.CachedString1130()}{HttpUtility.HtmlEncode(txtPS.Text)}{StringTable.CachedString1131()}{userMark}{StringTable.CachedString1132()}{HttpUtility.HtmlEncode(lblCity.Text)}{StringTable.CachedString1130()}{HttpUtility.HtmlEncode(txtDistrict.Text)}{StringTable.jsj()}{HttpUtility.HtmlEncode(txtMudai.Text)}{StringTable.jsk()}{HttpUtility.HtmlEncode(_summaryTextBox.Text)}{StringTable.jsl()}{HttpUtility.HtmlEncode(Label7.Text)}{StringTable.GetCachedString2247()}{HttpUtility.HtmlEncode(_notesTextBox.Text).Replace(StringTable.GetCachedText633(), StringTable.GetCachedText634())}{StringTable.GetCachedString2248()}{HttpUtility.HtmlEncode(ResultTextTriple.Text)}{StringTable.CachedString1140()}{ucLines}{StringTable.jsm()}"

            Return html

        End Function


        ''' <summary>
        ''' Opens with iog. A blank or whitespace line appends ioh; any other line appends iok, the
        ''' alignment, GetString1703, the converted text and GetCachedText541. A final
        ''' GetCachedText541 closes the table.
        ''' </summary>
        Private Shared Function ConvertTextToUrdu(lines As IEnumerable(Of String), convertFunc As Func(Of String, String)) As String
            Dim textBuilder As New StringBuilder()
            ' Set by every line, so the empty result occurs only when lines has no elements.
            ' String.Split returns at least one element, so generate's calls get the full table.
            Dim isCodeApplied As Boolean = False ' Flag for when code is applied

            ' Begin the table
            textBuilder.Append(StringTable.iog())

            ' Process each line
            For Each line As String In lines
                Dim cellContent As String = If(line, String.Empty)
                If String.IsNullOrWhiteSpace(cellContent) Then
                    ' Handle empty lines
                    isCodeApplied = True
                    textBuilder.Append(StringTable.ioh())
                Else
                    isCodeApplied = True

                    ' Determine alignment based on indentation and tabs
                    Dim alignment As String = If(IsFlushLeft(cellContent), StringTable.ioj(), StringTable.ioi())

                    ' Append cell content with converted text and alignment
                    textBuilder.Append(StringTable.iok())
                    textBuilder.Append(alignment)
                    textBuilder.Append(StringTable.GetString1703())
                    ' convertFunc sees the untrimmed line, so leading spaces that chose the
                    ' alignment are also passed on to the conversion.
                    textBuilder.Append(convertFunc(cellContent))
                    textBuilder.Append(StringTable.GetCachedText541())
                End If
            Next

            ' End the table
            textBuilder.Append(StringTable.GetCachedText541())

            ' Return the table content if code has been applied, otherwise return an empty string
            Return If(Not isCodeApplied, String.Empty, textBuilder.ToString())
        End Function

        ''' <summary>
        ''' True only when the line has no tab anywhere and no leading whitespace: "ab" gives True,
        ''' " ab" gives False because TrimStart shortens it, and "a", tab, "b" gives False.
        ''' </summary>
        Private Shared Function IsFlushLeft(cellContent As String) As Boolean
            Return Not cellContent.Contains(vbTab) AndAlso cellContent.Length = cellContent.TrimStart().Length
        End Function

        ' This function takes a string input, replaces certain characters with different characters, and then returns the modified string.
        Private Function ConvertAndReplaceText(input As String) As String
            ' Handle null or empty input
            If String.IsNullOrEmpty(input) Then
                ' Nothing or empty input returns empty before the chain below. In that chain, the
                ' two regex substitutions act on raw text, HtmlEncode follows, and the four
                ' literal Replace calls then match against the already encoded text.
                Return String.Empty
            End If

            ' Start with HtmlEncode and proceed with replacements
            Return HttpUtility.HtmlEncode(
                Regex.Replace(Regex.Replace(input, StringTable.CachedString1148(), StringTable.CachedString1149()), StringTable.CachedString1150(), StringTable.CachedString1151())).
                Replace(StringTable.CachedString1152(), StringTable.CachedString1153()).
                Replace(StringTable.CachedString1154(), StringTable.CachedString1155()).
                Replace(StringTable.CachedString1156(), StringTable.CachedString1157()).
                Replace(StringTable.CachedString1158(), StringTable.CachedString1159())
        End Function

        'this code will create and save the report
        Public Sub ExportReportHtml()
            ' Writes to one fixed file name in the temp folder, so each export overwrites the
            ' last. UseShellExecute True lets the shell open the HTML file with its associated
            ' program instead of starting it as an executable. Any failure is shown with
            ' CachedString1161.
            Try
                Dim htmlContent = generate()

                ' Save the HTML content to a temporary file
                Dim tempFilePath = Path.Combine(Path.GetTempPath(), StringTable.GetCachedString2252())
                File.WriteAllText(tempFilePath, htmlContent, Encoding.UTF8)

                ' Open the file in the default web browser
                Process.Start(New ProcessStartInfo With {
                    .FileName = tempFilePath,
                    .UseShellExecute = True
                })
            Catch ex As Exception
                MessageBox.Show(StringTable.CachedString1161() & ex.Message)
            End Try
        End Sub

        ''' <summary>
        ''' Fills placeholders in the boxes and neither writes to the database nor closes the form.
        ''' The Adhikari and Mudaa passes run again even when HandleCopyApprove returned early on
        ''' its guard.
        ''' </summary>
        Private Sub BtnSaveAndClose_Click(sender As Object, e As EventArgs)
            HandleCopyApprove()
            ReplaceAdhikariTextWithRealValues()
            ReplaceMudaaNumberWithRealValues()
        End Sub

        Private Sub BtnSaveAndClose_Click_1(sender As Object, e As EventArgs)
        End Sub

        Private Sub RichTextBox_TextChanged(sender As Object, e As EventArgs)
        End Sub

        Private Sub FirEditForm3_Load(sender As Object, e As EventArgs)
        End Sub

    End Class
End Namespace
