' Lets the user view, fill in, store and print one document record tied to a case number, using
' SQLite and the grids of the owning FrmAddInfo. The constructor records the opening row and mode
' and wires the buttons. The Load handler then reads the case details, the document text and two
' pairs of line lists, resizes and stacks the text boxes, and fills placeholders in the document
' from the details and the owner's grids. The check box switches between two sets of header fields
' and line boxes, and that choice also decides which texts go into the HTML report opened in the
' shell. Some methods share Database.Connection and close it in Finally blocks; others open their
' own connection on Database.SpecimenConnectionString.
Imports System.Web
Imports System.Data.SQLite
Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions
Imports App.Strings
Imports FirEditing

Namespace veldevel
    ''' <summary>
    ''' The form runs in one of two modes. With a source row it edits an existing record by id;
    ''' without one it works on records looked up by the name typed or picked in cmbMaddahName.
    ''' </summary>
    Public Class FrmApplication

        ''' <summary>
        ''' Section name passed to the constructor. When it equals StringTable.GetString320(), the
        ''' name combo is filled and dropped open. It is also the query suffix used by the
        ''' TextUpdate handler.
        ''' </summary>
        Private formMode As String
        ''' <summary>
        ''' Backing field for MyFirDetails. Load sets it from Database.GetFirDetailsById(firNo), and
        ''' FillTemplate refuses to run while it is Nothing.
        ''' </summary>
        Private mMyFirDetails As Database.FirDetails
        ''' <summary>
        ''' Owning form. Its SelectedRow, panels and grids are read here, and its refresh methods
        ''' are called after loads and updates. When the constructor gets no row, this must not be
        ''' Nothing, because its SelectedRow is read without a check.
        ''' </summary>
        Private addInfoForm As FrmAddInfo
        ''' <summary>
        ''' Row the form was opened with. Nothing selects the name-based mode in LoadLastRecord and
        ''' in the Load handler; any other value selects edit-by-id.
        ''' </summary>
        Private sourceRow As DataGridViewRow
        ''' <summary>
        ''' Case number read from the opening row, or else from the owner's selected row, or -1 when
        ''' neither exists. It keys GetFirDetailsById, is appended to the line queries in new mode,
        ''' and is bound as a parameter in both updates.
        ''' </summary>
        Private firNo As Integer
        ''' <summary>
        ''' Id of the stored document row, read from the opening row. When it is zero or less,
        ''' UpdateById looks for an id column in the grid instead.
        ''' </summary>
        Private recordId As Integer
        Private currentIndex As Integer
        ''' <summary>
        ''' Shared by every instance of the form, not stored per window.
        ''' </summary>
        Private Shared mRows As Object

        Private FieldVals As New List(Of String)
        Private Alltexts As New List(Of String)
        Private OffenceCode As New List(Of String)

        ' Define fonts and string format for Urdu text
        Private _UrduFont As New Font(StringTable.GetString0(), 12.0F)
        Private _RightToLeftFormat As New StringFormat(StringFormatFlags.DirectionRightToLeft)

        ' Define a dictionary to map labels to their original texts
        Private ReadOnly labelTexts As New Dictionary(Of Label, String)

        ''' <summary>
        ''' Holds the same string as the first paper-size item added in Load, which
        ''' GenerateReportHtml also uses as its fallback paper name.
        ''' </summary>
        Private defaultPaperName As String = StringTable.CachedString1061()

        ''' <summary>
        ''' Exposes the case details last loaded. FindandShow(FirDetails) assigns it before copying
        ''' fields into the text boxes.
        ''' </summary>
        Public Property MyFirDetails() As Database.FirDetails
            Get
                Return mMyFirDetails
            End Get
            Set(ByVal value As Database.FirDetails)
                mMyFirDetails = value
            End Set
        End Property

        ''' <summary>
        ''' Any code can read this, but only this class can set it, and all instances see the same
        ''' value.
        ''' </summary>
        Public Shared Property Rows As Object
            Get
                Return mRows
            End Get
            Private Set(ByVal value As Object)
                mRows = value
            End Set
        End Property

        ''' <summary>
        ''' Set to the constructor's row. UpdateById uses its DataGridView to find an id column when
        ''' recordId is not positive.
        ''' </summary>
        Public Property SelectedRow As DataGridViewRow

        ''' <summary>
        ''' Order matters here: InitializeComponent must run first so the controls exist before
        ''' styling and handler wiring, and the mode must be stored before FillDescriptionCombo and
        ''' LoadLastRecord read it.
        ''' </summary>
        Public Sub New(ByVal s As DataGridViewRow, ByVal addInfo As FrmAddInfo, ByVal sectionName As String)
            Me.InitializeComponent()
            Database.StyleSecondaryButtons(Me, New Button() {BtnSaveAs})
            Database.StylePrimaryButtons(Me, New Button() {BtnViewMuak, BtnUpdate})
            Database.StyleFeedbackButtons(Me, New Button() {btnLargeUrduMUD})
            addInfoForm = addInfo
            sourceRow = s
            SelectedRow = s
            Me.formMode = sectionName

            ' SelectedIndexChanged carries no mode, so a lambda captures sectionName and passes it
            ' on as the table selector for FindAdditionalInfo.
            AddHandler cmbMaddahName.SelectedIndexChanged, Sub(sender As Object, e As EventArgs) cmbMaddahName_SelectedIndexChanged(sender, e, sectionName)
            AddHandler Me.Load, AddressOf FrmApplication_Load

            ' Only the mode that matches GetString320 gets its names preloaded into the combo from
            ' the specimen database.
            If Me.formMode = StringTable.GetString320() Then
                FillDescriptionCombo(sectionName)
            End If

            ' Sets which buttons and the name combo are shown, based only on whether sourceRow is
            ' Nothing.
            LoadLastRecord()

            ' Removing before adding is a no-op when nothing is attached, and it keeps each of
            ' these handlers attached only once, so one click cannot run the action twice.
            RemoveHandler BtnViewMuak.Click, AddressOf BtnViewMuak_Click
            AddHandler BtnViewMuak.Click, AddressOf BtnViewMuak_Click

            RemoveHandler BtnUpdate.Click, AddressOf BtnUpdate_Click
            AddHandler BtnUpdate.Click, AddressOf BtnUpdate_Click

            RemoveHandler btnPrevious.Click, AddressOf btnPrevious_Click
            AddHandler btnPrevious.Click, AddressOf btnPrevious_Click

            RemoveHandler btnNext.Click, AddressOf btnNext_Click
            AddHandler btnNext.Click, AddressOf btnNext_Click

            ' The button names do not describe the actions: btnSmallUrduMUD deletes, BtnSaveAs
            ' opens the report, and btnLargeUrduMTB shrinks the layout.
            AddHandler btnSmallUrduMUD.Click, AddressOf btnSmallUrduMUD_Click
            AddHandler BtnSaveAs.Click, Sub(sender As Object, e As EventArgs) OpenReportInBrowser()
            AddHandler btnLargeUrduMTB.Click, AddressOf btnLargeUrduMTB_Click
            AddHandler BtnClose.Click, AddressOf BtnClose_Click

            AddHandler ChkAddNewDateSys.CheckedChanged, AddressOf ChkAddNewDateSys_CheckedChanged

            ' First find from the selected row
            If SelectedRow IsNot Nothing Then
                ' Convert.ToInt32 returns 0 for a Nothing cell value but throws for DBNull or
                ' non-numeric text. An exception here escapes the constructor and the form is
                ' never shown.
                Me.firNo = Convert.ToInt32(SelectedRow.Cells(StringTable.GetString1006()).Value)
                Me.recordId = Convert.ToInt32(SelectedRow.Cells(StringTable.GetCachedText434()).Value)
                ' Loads the template text, name and line boxes for this id. The Load handler
                ' repeats the same lookup from sourceRow.
                FindandShow(recordId)
            Else
                ' Use -1 when no row is selected
                Me.firNo = If(addInfoForm.SelectedRow IsNot Nothing, Convert.ToInt32(addInfoForm.SelectedRow.Cells(StringTable.GetString62()).Value), -1)
            End If
            ' Word wrap with no scroll bars means the box's height and the form's scrolling decide
            ' what is visible, not the box itself.
            Me._documentBox.WordWrap = True
            Me._documentBox.ScrollBars = RichTextBoxScrollBars.None
        End Sub

        Private Sub FindandShow()
            Dim rows = Me.SelectedRow
        End Sub

        ''' <summary>
        ''' A Nothing argument still replaces MyFirDetails with Nothing but leaves the text boxes
        ''' holding their earlier values.
        ''' </summary>
        Private Sub FindandShow(s As Database.FirDetails)
            Me.MyFirDetails = s

            ' Populate the form with data from the database
            If Me.MyFirDetails IsNot Nothing Then
                txtFirNo.Text = Me.MyFirDetails.FIRNO
                txtFirName.Text = Me.MyFirDetails.PS
                txtFirDate.Text = Me.MyFirDetails.FIRDATE
                txtOffence.Text = Me.MyFirDetails.Offence
                txtNewSystemFirNo.Text = Me.MyFirDetails.NEW6
                txtMudai.Text = Me.MyFirDetails.MUDAI
                txtDateSys.Text = Me.MyFirDetails.NEW3
                txtDistrict.Text = Me.MyFirDetails.DISTRICT
            End If
        End Sub

        ''' <summary>
        ''' Switches the header between two field sets. True shows the new-system number, new date
        ''' and the second pair of line boxes, and appends a suffix to three labels. False shows
        ''' offence, complainant and the first pair of line boxes, and restores the labels.
        ''' </summary>
        Private Sub ComboChangeSettings(ByVal changeSettings As Boolean)
            For Each lbl As Label In New Label() {lblDate, lblDistrict, lblPs}
                If lbl IsNot Nothing Then
                    ' Store the original text if it's not already stored
                    If Not labelTexts.ContainsKey(lbl) Then
                        labelTexts(lbl) = lbl.Text
                    End If

                    ' Retrieve the original text from the dictionary
                    Dim originalText As String = labelTexts(lbl)

                    ' Append or remove the suffix depending on changeSettings
                    lbl.Text = If(changeSettings, originalText & StringTable.CachedString1062(), originalText)
                End If
            Next

            ' Update visibility of the controls
            If txtNewSystemFirNo IsNot Nothing Then
                ' Each field in one set is shown exactly when its counterpart in the other set is
                ' hidden, so the two sets never appear together.
                txtNewSystemFirNo.Visible = changeSettings
            End If

            If txtOffence IsNot Nothing Then
                txtOffence.Visible = Not changeSettings
            End If

            If txtDateSys IsNot Nothing Then
                txtDateSys.Visible = changeSettings
            End If

            If txtMudai IsNot Nothing Then
                txtMudai.Visible = Not changeSettings
            End If

            If rtxtnewadd2 IsNot Nothing Then
                rtxtnewadd2.Visible = changeSettings
            End If

            If rtxtNewText2 IsNot Nothing Then
                rtxtNewText2.Visible = changeSettings
            End If

            If rtxtNewAdd IsNot Nothing Then
                rtxtNewAdd.Visible = Not changeSettings
            End If

            If rtxtSubject IsNot Nothing Then
                rtxtSubject.Visible = Not changeSettings
            End If
        End Sub

        ''' <summary>
        ''' Visibility must change before the restack, because MovingAllControls picks its anchor
        ''' box from the same check box state.
        ''' </summary>
        Private Sub ChkAddNewDateSys_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
            ComboChangeSettings(ChkAddNewDateSys.Checked)
            MovingAllControls()
        End Sub

        ''' <summary>
        ''' Stacks rtxtUrdu directly under whichever line box the check box selects, then
        ''' _documentBox directly under rtxtUrdu. For example, an anchor at top 100 with height 60
        ''' puts rtxtUrdu at 160; if rtxtUrdu is 80 tall, _documentBox goes to 240. Heights must
        ''' already be final, so call it after AdjustNew.
        ''' </summary>
        Private Sub MovingAllControls()
            Dim selectedControl As Control = If(ChkAddNewDateSys.Checked, rtxtnewadd2, rtxtNewAdd)

            Dim selectedControlTop As Integer = selectedControl.Top
            Dim selectedControlHeight As Integer = selectedControl.Height

            rtxtUrdu.Top = selectedControlTop + selectedControlHeight

            Dim rtxtUrduTop As Integer = rtxtUrdu.Top
            Dim rtxtUrduHeight As Integer = rtxtUrdu.Height

            _documentBox.Top = rtxtUrduTop + rtxtUrduHeight
        End Sub

        Private Sub FrmApplication_Load(ByVal sender As Object, ByVal e As EventArgs)
            ' Enlarges every child control's font, size and position by 15 percent before anything
            ' else is laid out.
            Dim incrementFactor As Single = 1.15F ' Increase controls and font size by 15%

            ScaleControls(Me, incrementFactor)

            Me.Text = StringTable.GetString22()

            BtnViewMuak.Image = Database.ImageLoader.LoadImage(StringTable.GetString70())
            BtnUpdate.Image = Database.ImageLoader.LoadImage(StringTable.GetString71())
            BtnClose.Image = Database.ImageLoader.LoadImage(StringTable.GetString72())
            BtnSaveAs.Image = Database.ImageLoader.LoadImage(StringTable.CachedString1063())
            btnLargeUrduMTB.Image = Database.ImageLoader.LoadImage(StringTable.CachedString1064())
            btnPrevious.Image = Database.ImageLoader.LoadImage(StringTable.GetString74())
            btnNext.Image = Database.ImageLoader.LoadImage(StringTable.GetString71())
            btnSmallUrduMUD.Image = Database.ImageLoader.LoadImage(StringTable.CachedString1065())
            Me.Icon = Database.ImageLoader.LoadIcon(StringTable.GetString73())
            ' Uses the firNo the constructor computed. The branch below recomputes firNo from the
            ' same sources, so the details match unless the selection changed in between.
            MyFirDetails = Database.GetFirDetailsById(firNo)

            If sourceRow IsNot Nothing Then
                Me.firNo = Convert.ToInt32(sourceRow.Cells(StringTable.GetString1006()).Value)
                Me.recordId = Convert.ToInt32(sourceRow.Cells(StringTable.GetCachedText434()).Value)
                ' The document text must be loaded before FillTemplate, which stops with a message
                ' when _documentBox is empty.
                FindandShow(recordId)

                FindandShow(MyFirDetails)
                ' FillTemplate runs before the owner's refresh calls below, so it reads the
                ' owner's grids as they were when the form loaded.
                FillTemplate()
                addInfoForm.LoadDaglini()
                addInfoForm.RefreshArrestedPanel()
                addInfoForm.RefreshAccusedPanel()
                ' LoadLines clears both boxes first, so these queries replace whatever
                ' FindandShow(recordId) loaded into the same boxes.
                LoadLines(StringTable.CachedString1066() & recordId.ToString(), rtxtNewAdd, rtxtSubject)
                LoadLines(StringTable.CachedString1067() & recordId.ToString(), rtxtnewadd2, rtxtNewText2)
            Else
                ' In name mode no document text is loaded, so no template filling happens here;
                ' the document arrives later from a name picked in the combo.
                Me.firNo = If(addInfoForm.SelectedRow IsNot Nothing, Convert.ToInt32(addInfoForm.SelectedRow.Cells(StringTable.GetString62()).Value), -1)

                FindandShow(MyFirDetails)
                addInfoForm.LoadDaglini()
                addInfoForm.RefreshArrestedPanel()
                addInfoForm.RefreshAccusedPanel()

                Dim firEng As String
                Dim firUrdu As String
                ' The line queries are keyed by the case number here, not by a record id as in the
                ' edit branch.
                firEng = StringTable.CachedString1068() & firNo.ToString()
                LoadLines(firEng, rtxtNewAdd, rtxtSubject)
                firUrdu = StringTable.CachedString1069() & firNo.ToString()
                LoadLines(firUrdu, rtxtnewadd2, rtxtNewText2)

                ' Attached only in name mode, where the combo is visible.
                AddHandler cmbMaddahName.TextUpdate, AddressOf cmbMaddahName_TextUpdate
                ' Opens the list right away in the preloaded mode so the user can pick a name
                ' without clicking.
                If formMode = StringTable.GetString320() Then
                    ' Focus on the ComboBox and show the dropdown
                    cmbMaddahName.DroppedDown = True
                    Me.cmbMaddahName.Focus()
                End If
            End If

            ' Heights come from the loaded text, so the boxes must be sized before
            ' MovingAllControls stacks the others beneath them.
            AdjustNew(rtxtNewAdd, rtxtSubject)
            AdjustNew(rtxtnewadd2, rtxtNewText2)
            MovingAllControls()

            ' Enable dragging in the rich text boxes
            Database.ConfigureRichTextBox(_documentBox)
            ' Both the document and rtxtUrdu take part in the form's scroll handling, which fits
            ' the document box having no scroll bars of its own.
            Database.ConfigureScrolling(Me, New RichTextBox() {_documentBox, rtxtUrdu})
            ' Add items to the combo box
            cmbPaperSize.Items.Add(StringTable.CachedString1061())
            ' Item order matters: SelectPaperSize picks by index 0 or 1, and GenerateReportHtml
            ' treats the second item's text as the alternative page size.
            cmbPaperSize.Items.Add(StringTable.CachedString1070())

            ' Must run after the items exist; setting SelectedIndex to 0 or 1 on an empty combo
            ' throws ArgumentOutOfRangeException.
            SelectPaperSize()

            ' Brings label suffixes and field visibility in line with the check box's starting
            ' state. The earlier MovingAllControls already used that state.
            ComboChangeSettings(ChkAddNewDateSys.Checked)
        End Sub

        ''' <summary>
        ''' Each click handler wraps one action in a Try, although the actions catch their own
        ''' errors too.
        ''' </summary>
        Private Sub BtnViewMuak_Click(ByVal sender As Object, ByVal e As EventArgs)
            Try
                UpdateRecord()
            Catch ex As Exception
                MessageBox.Show(StringTable.CachedString1071() & ex.Message, StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End Sub

        Private Sub BtnUpdate_Click(ByVal sender As Object, ByVal e As EventArgs)
            Try
                UpdateById()
            Catch ex As Exception
                MessageBox.Show(StringTable.CachedString1072() & ex.Message, StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End Sub

        ''' <summary>
        ''' Runs UpdateByName, which writes the current texts to the record with the combo's name;
        ''' there is no navigation.
        ''' </summary>
        Private Sub btnNext_Click(ByVal sender As Object, ByVal e As EventArgs)
            Try
                UpdateByName()
            Catch ex As Exception
                MessageBox.Show(StringTable.CachedString1071() & ex.Message, StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End Sub

        ''' <summary>
        ''' Runs SaveAsNew, which inserts a new named record.
        ''' </summary>
        Private Sub btnPrevious_Click(ByVal sender As Object, ByVal e As EventArgs)
            Try
                SaveAsNew()
            Catch ex As Exception
                MessageBox.Show(StringTable.CachedString1072() & ex.Message, StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End Sub

        ''' <summary>
        ''' Runs DeleteRecord, which deletes the record named in the combo.
        ''' </summary>
        Private Sub btnSmallUrduMUD_Click(ByVal sender As Object, ByVal e As EventArgs)
            Try
                DeleteRecord()
            Catch ex As Exception
                MessageBox.Show(StringTable.CachedString1073() & ex.Message, StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End Sub

        Private Sub BtnClose_Click(ByVal sender As Object, ByVal e As EventArgs)
            Me.Close()
        End Sub

        Private Sub btnLargeUrduMTB_Click(ByVal sender As Object, ByVal e As EventArgs)
            ' Scaling is multiplicative and truncated, so this does not undo the load-time 1.15. A
            ' width of 200 becomes 230 at load, then 207 after one click.
            Dim decreaseFactor As Single = 0.9F
            ScaleControls(Me, decreaseFactor)
        End Sub

        ''' <summary>
        ''' Recursively scales every descendant's font, size and position; the form itself keeps its
        ''' size. Fix truncates each value, so repeated scaling drifts: a Left of 15 at factor 1.15
        ''' becomes 17, not 17.25.
        ''' </summary>
        Private Sub ScaleControls(ByVal container As Control, ByVal incrementFactor As Single)
            For Each otherControl As Control In container.Controls
                otherControl.Font = New Font(otherControl.Font.FontFamily, otherControl.Font.Size * incrementFactor)
                otherControl.Width = CInt(Fix(otherControl.Width * incrementFactor))
                otherControl.Height = CInt(Fix(otherControl.Height * incrementFactor))
                otherControl.Left = CInt(Fix(otherControl.Left * incrementFactor))
                otherControl.Top = CInt(Fix(otherControl.Top * incrementFactor))

                If otherControl.HasChildren Then
                    ScaleControls(otherControl, incrementFactor)
                End If
            Next
        End Sub

        Private Sub FillDescriptionCombo(ByVal mode As String)
            Try
                ' Uses its own connection, which the Using block closes even when the read fails,
                ' instead of the shared Database.Connection.
                Using connection As New SQLiteConnection(Database.SpecimenConnectionString)
                    connection.Open()

                    ' The command text is a fixed prefix followed by the mode string, so the mode
                    ' picks the table being read.
                    Using cmd As New SQLiteCommand(StringTable.CachedString1074() & mode, connection)
                        Using reader As SQLiteDataReader = cmd.ExecuteReader()
                            While reader.Read()
                                Dim tbName As String = reader(StringTable.GetString270()).ToString()
                                ' Items are appended without clearing first, so calling this twice
                                ' lists each name twice. A failure part-way leaves the names read
                                ' so far.
                                cmbMaddahName.Items.Add(tbName)
                            End While
                        End Using
                    End Using
                End Using
            Catch ex As Exception
                MessageBox.Show(StringTable.CachedString1075() & ex.Message)
            End Try
        End Sub

        Private Sub cmbMaddahName_TextUpdate(ByVal sender As Object, ByVal e As EventArgs)
            Dim names As New List(Of String)

            Using connection As New SQLiteConnection(Database.SpecimenConnectionString)
                connection.Open()

                Using cmd As New SQLiteCommand(StringTable.CachedString1074() & formMode, connection)
                    Using reader As SQLiteDataReader = cmd.ExecuteReader()
                        While reader.Read()
                            names.Add(reader(StringTable.GetString270()).ToString())
                        End While
                    End Using
                End Using
            End Using
        End Sub

        ''' <summary>
        ''' An empty selection shows a warning instead of a lookup, so clearing the combo never
        ''' blanks the text boxes.
        ''' </summary>
        Private Sub cmbMaddahName_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs, ByVal mode As String)
            Dim selectedItem As String = TryCast(sender, ComboBox)?.SelectedItem?.ToString()
            ' Check if there is a selected item
            If Not String.IsNullOrEmpty(selectedItem) Then
                ' Load additional attributes for the selected item
                FindAdditionalInfo(mode, selectedItem, rtxtUrdu, _documentBox)
            Else
                MessageBox.Show(StringTable.CachedString1076(), StringTable.GetString347(), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        End Sub

        ''' <summary>
        ''' Looks up one record by name: the mode string is placed between two fixed query
        ''' fragments, and the key is bound as a parameter. Only the first matching row is used.
        ''' With no row, both boxes keep their text and a message names the mode; in either case
        ''' rtxtUrdu is then centered.
        ''' </summary>
        Private Sub FindAdditionalInfo(ByVal details As String, ByVal key As String, ByVal firstBox As RichTextBox, ByVal secondBox As RichTextBox)
            Try
                Using con As New SQLiteConnection(Database.SpecimenConnectionString)
                    con.Open()

                    Using cmd As New SQLiteCommand(StringTable.CachedString1077() & details & StringTable.CachedString1078(), con)
                        cmd.Parameters.AddWithValue(StringTable.GetString277(), key)
                        Using reader As SQLiteDataReader = cmd.ExecuteReader()
                            If reader.Read() Then
                                ' A DBNull value becomes an empty string through ToString, so a
                                ' null column clears the box rather than failing.
                                firstBox.Text = If(reader(StringTable.GetString271())?.ToString(), String.Empty)
                                secondBox.Text = If(reader(StringTable.GetString272())?.ToString(), String.Empty)
                            Else
                                MessageBox.Show(StringTable.CachedString1079() & details & StringTable.CachedString1080())
                            End If
                            AdjustRichTextBoxHeight()
                        End Using
                    End Using
                End Using
            Catch ex As Exception
                MessageBox.Show(StringTable.CachedString1081() & details & StringTable.CachedString1082() & ex.Message)
            End Try
        End Sub

        ''' <summary>
        ''' Fills the document in a fixed order: reset, case-detail placeholders, then the three
        ''' grid sources. Each pass sees text already replaced by earlier passes, so a placeholder
        ''' filled earlier is no longer there for a later map with the same key.
        ''' </summary>
        Private Sub FillTemplate()
            ' Ensure the FIR details and the document text are available
            If MyFirDetails Is Nothing OrElse String.IsNullOrEmpty(_documentBox.Text) Then
                MessageBox.Show(StringTable.CachedString1083())
                Return
            End If
            Database.ResetPlaceholders()
            Database.ReplaceFirPlaceholders(_documentBox, MyFirDetails)
            ApplyDagliniValues()
            ApplyMultanValues()
            ApplyIndividualValues()
        End Sub

        ''' <summary>
        ''' Each map key already carries the source prefix added in GetDagliniValues; this wraps it
        ''' in the shared opening and closing markers and replaces every occurrence in the document.
        ''' </summary>
        Private Sub ApplyDagliniValues()
            Dim sourceMap As Dictionary(Of String, String) = GetDagliniValues()

            If sourceMap.Count > 0 Then
                For Each kvp As KeyValuePair(Of String, String) In sourceMap
                    ' Replace the placeholders in the document with matching values
                    Dim placeholder As String = StringTable.CachedString1084() & kvp.Key & StringTable.GetCachedText522()

                    ' Text is reassigned only on a match, so placeholders that are absent leave
                    ' the box's content untouched.
                    If _documentBox.Text.Contains(placeholder) Then
                        _documentBox.Text = _documentBox.Text.Replace(placeholder, kvp.Value)
                    End If
                Next
            End If
        End Sub

        ''' <summary>
        ''' Reads key and value columns from a named grid inside a named panel of the owner form and
        ''' returns prefix plus key mapped to value. A later row with the same key overwrites an
        ''' earlier one. Any exception, such as a missing column or an empty key cell, shows a
        ''' message and returns the entries gathered so far.
        ''' </summary>
        Private Function GetDagliniValues() As Dictionary(Of String, String)
            Dim values As New Dictionary(Of String, String)
            Try
                If addInfoForm IsNot Nothing Then
                    ' Controls(name) searches only the owner's direct children, so the panel must
                    ' sit directly on that form; a missing panel or grid gives an empty map.
                    Dim panel As Panel = TryCast(addInfoForm.Controls(StringTable.GetString117()), Panel)

                    If panel IsNot Nothing Then
                        Dim grid As DataGridView = TryCast(panel.Controls(StringTable.GetString899()), DataGridView)

                        If grid IsNot Nothing Then
                            ' Iterate through each row in the DataGridView
                            For Each row As DataGridViewRow In grid.Rows
                                Dim cell As DataGridViewCell = row.Cells(StringTable.GetCachedText395())
                                Dim valueCell As DataGridViewCell = row.Cells(StringTable.GetString900())

                                ' Check if both cells are valid
                                If cell IsNot Nothing AndAlso valueCell IsNot Nothing Then
                                    ' Cell values are converted with ToString without a null
                                    ' check, so an empty cell throws and ends the scan at that
                                    ' row.
                                    Dim key As String = StringTable.CachedString1085() & cell.Value.ToString()
                                    Dim value As String = valueCell.Value.ToString()
                                    values(key) = value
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
        ''' Same replacement pass as ApplyDagliniValues, using the second grid's map.
        ''' </summary>
        Private Sub ApplyMultanValues()
            Dim sourceMap As Dictionary(Of String, String) = GetMultanValues()

            If sourceMap.Count > 0 Then
                For Each kvp As KeyValuePair(Of String, String) In sourceMap
                    Dim placeholder As String = StringTable.CachedString1084() & kvp.Key & StringTable.GetCachedText522()

                    If _documentBox.Text.Contains(placeholder) Then
                        _documentBox.Text = _documentBox.Text.Replace(placeholder, kvp.Value)
                    End If
                Next
            End If
        End Sub

        ''' <summary>
        ''' Same scan as GetDagliniValues on a different grid in the same panel, with its own key
        ''' and value columns and its own key prefix, so its placeholders are kept apart from the
        ''' first grid's.
        ''' </summary>
        Private Function GetMultanValues() As Dictionary(Of String, String)
            Dim values As New Dictionary(Of String, String)
            Try
                If addInfoForm IsNot Nothing Then
                    Dim panel As Panel = TryCast(addInfoForm.Controls(StringTable.GetString117()), Panel)

                    If panel IsNot Nothing Then
                        Dim grid As DataGridView = TryCast(panel.Controls(StringTable.GetCachedText657()), DataGridView)

                        If grid IsNot Nothing Then
                            For Each row As DataGridViewRow In grid.Rows
                                Dim cell As DataGridViewCell = row.Cells(StringTable.GetCachedText385())
                                Dim valueCell As DataGridViewCell = row.Cells(StringTable.GetString89())

                                If cell IsNot Nothing AndAlso valueCell IsNot Nothing Then
                                    Dim key As String = StringTable.CachedString1087() & cell.Value.ToString()
                                    Dim value As String = valueCell.Value.ToString()
                                    values(key) = value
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
        ''' Same replacement pass, fed by the per-person grid, which can yield up to three keys per
        ''' row.
        ''' </summary>
        Private Sub ApplyIndividualValues()
            Dim sourceMap As Dictionary(Of String, String) = GetIndividualValues()

            If sourceMap.Count > 0 Then
                For Each kvp As KeyValuePair(Of String, String) In sourceMap
                    Dim placeholder As String = StringTable.CachedString1084() & kvp.Key & StringTable.GetCachedText522()

                    If _documentBox.Text.Contains(placeholder) Then
                        _documentBox.Text = _documentBox.Text.Replace(placeholder, kvp.Value)
                    End If
                Next
            End If
        End Sub

        ''' <summary>
        ''' Scans the per-person grid. Each row gives a base key mapped to the name, plus optional
        ''' suffixed keys for two more columns. Only the key and name cells must exist; the parent
        ''' and extra cells may be absent.
        ''' </summary>
        Private Function GetIndividualValues() As Dictionary(Of String, String)
            Dim values As New Dictionary(Of String, String)
            Try
                If addInfoForm IsNot Nothing Then
                    Dim panel As Panel = TryCast(addInfoForm.Controls(StringTable.GetString117()), Panel)

                    If panel IsNot Nothing Then
                        Dim grid As DataGridView = TryCast(panel.Controls(StringTable.GetCachedText640()), DataGridView)

                        If grid IsNot Nothing Then
                            For Each row As DataGridViewRow In grid.Rows
                                Dim cell As DataGridViewCell = row.Cells(StringTable.GetCachedText390())
                                Dim nameCell As DataGridViewCell = row.Cells(StringTable.GetString261())
                                Dim extraCell1 As DataGridViewCell = row.Cells(StringTable.GetString262())
                                Dim extraCell2 As DataGridViewCell = row.Cells(StringTable.GetString263())
                                Dim thirdCell As DataGridViewCell = row.Cells(StringTable.GetString266())
                                Dim parentCell As DataGridViewCell = row.Cells(StringTable.GetString264())
                                Dim fourthCell As DataGridViewCell = row.Cells(StringTable.GetString265())

                                If cell IsNot Nothing AndAlso nameCell IsNot Nothing Then
                                    Dim key As String = StringTable.CachedString1088() & cell.Value.ToString()
                                    Dim name As String = If(nameCell.Value?.ToString()?.Trim(), String.Empty)
                                    Dim parent As String = If(parentCell?.Value?.ToString()?.Trim(), String.Empty)
                                    ' The parent is joined only when it is not blank. Name " A "
                                    ' with parent "B" gives "A", the separator, then "B"; with a
                                    ' blank parent the value is just "A".
                                    Dim combined As String = If(String.IsNullOrWhiteSpace(parent), name, name & StringTable.CachedString1089() & parent)
                                    values(key) = If(combined, String.Empty)

                                    If thirdCell IsNot Nothing Then
                                        ' Derived keys are the base key plus a fixed suffix, so
                                        ' they never collide with the base key; their values
                                        ' default to an empty string.
                                        Dim thirdKey As String = key & StringTable.CachedString1090()
                                        Dim thirdValue As String = thirdCell.Value?.ToString()
                                        values(thirdKey) = If(thirdValue, String.Empty)
                                    End If

                                    If fourthCell IsNot Nothing Then
                                        Dim fourthKey As String = key & StringTable.CachedString1091()
                                        Dim fourthValue As String = fourthCell.Value?.ToString()
                                        values(fourthKey) = If(fourthValue, String.Empty)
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

        Public Sub RefreshPlaceholder()
        End Sub

        ' Handle the visibility of the buttons
        Private Sub LoadLastRecord()
            ' No source row means name mode: the insert, name-based update, delete and
            ' template-fill buttons are shown, and the id-based update is hidden. With a row it is
            ' the other way round, and the name combo is hidden.
            If sourceRow Is Nothing Then
                BtnViewMuak.Visible = True
                BtnUpdate.Visible = False
                cmbMaddahName.Visible = True
                btnRecall.Visible = False
                BtnSaveAs.Visible = True
                btnPrevious.Visible = True
                btnNext.Visible = True
                btnSmallUrduMUD.Visible = True
                btnLargeUrduMUD.Visible = True
                Return
            End If

            BtnViewMuak.Visible = False
            BtnUpdate.Visible = True
            cmbMaddahName.Visible = False
            btnRecall.Visible = False
            BtnSaveAs.Visible = True
            btnPrevious.Visible = False
            btnNext.Visible = False
            btnSmallUrduMUD.Visible = False
            btnLargeUrduMUD.Visible = True

            FindandShow()
        End Sub

        ''' <summary>
        ''' Fills two boxes from the first two columns of each result row, using the shared
        ''' connection. Closing that connection is left to the caller. Both boxes are cleared first,
        ''' so a failed query leaves them empty.
        ''' </summary>
        Private Sub LoadLines(ByVal query As String, ByVal firstBox As RichTextBox, ByVal secondBox As RichTextBox)
            Try
                Database.OpenConnection()
                firstBox.Clear()
                secondBox.Clear()

                Using cmd As New SQLiteCommand(query, Database.Connection)
                    Using reader As SQLiteDataReader = cmd.ExecuteReader()
                        Dim firstText As New StringBuilder()
                        Dim secondText As New StringBuilder()
                        Dim rowIndex As Integer = 0

                        While reader.Read()
                            ' Values are trimmed, and blank ones are skipped without adding an
                            ' empty line. Rows ("a","x"), ("","y"), ("b","z") give "a", line
                            ' break, "b" in the first box and x, y, z on three lines in the
                            ' second.
                            Dim firstValue As String = reader(0)?.ToString()?.Trim()
                            Dim secondValue As String = reader(1)?.ToString()?.Trim()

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
        ''' Adds the first column of every non-blank row to the combo without clearing it, and
        ''' always closes the shared connection afterwards.
        ''' </summary>
        Private Sub FillCombo(ByVal query As String, ByVal combo As ComboBox)
            Try
                Database.OpenConnection()

                Using cmd As New SQLiteCommand(query, Database.Connection)
                    Using reader As SQLiteDataReader = cmd.ExecuteReader()
                        While reader.Read()
                            Dim item As String = reader(0).ToString()
                            If Not String.IsNullOrWhiteSpace(item) Then
                                combo.Items.Add(item)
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
        ''' Centers every paragraph, then drops the selection so no text stays highlighted.
        ''' </summary>
        Private Sub Allign(ByVal s As RichTextBox)
            s.SelectAll()
            s.SelectionAlignment = HorizontalAlignment.Center
            s.DeselectAll()
        End Sub

        ''' <summary>
        ''' Only centers the text of rtxtUrdu; no height is changed.
        ''' </summary>
        Private Sub AdjustRichTextBoxHeight()
            Allign(rtxtUrdu)
        End Sub

        ''' <summary>
        ''' Sets each box's height to the height its text needs when wrapped at the box's current
        ''' width, capped at 1000 pixels; a measurement of 1240 gives 1000. A Nothing first box
        ''' skips both boxes.
        ''' </summary>
        Private Sub AdjustNew(ByVal firstBox As RichTextBox, ByVal secondBox As RichTextBox)
            ' Check if the RichTextBox is not null
            If firstBox Is Nothing Then
                Return
            End If

            ' Measure the text height
            Dim preferredHeight As Integer = TextRenderer.MeasureText(firstBox.Text, firstBox.Font, New Size(firstBox.Width, Integer.MaxValue)).Height

            ' Define a maximum height to avoid extreme values
            Dim maxHeight As Integer = 1000

            ' Set the RichTextBox height, but ensure it does not exceed a reasonable limit
            firstBox.Height = Math.Min(preferredHeight, maxHeight)

            ' Repeat the same for the second box
            If secondBox IsNot Nothing Then
                preferredHeight = TextRenderer.MeasureText(secondBox.Text, secondBox.Font, New Size(secondBox.Width, Integer.MaxValue)).Height
                secondBox.Height = Math.Min(preferredHeight, maxHeight)
            End If
        End Sub

        ' Refresh the form
        Private Sub RefreshForm()
            ' Forces a layout pass and a synchronous repaint of the whole form.
            PerformLayout()
            Invalidate()
            Refresh()
        End Sub

        ''' <summary>
        ''' Loads one record by id with a bound parameter: name, document text and rtxtUrdu from the
        ''' first row, then both line-box pairs keyed by the same id. An unknown id shows a warning
        ''' and clears the form. The Finally block closes the shared connection on every path.
        ''' </summary>
        Private Sub FindandShow(ByVal s As Integer)
            Try
                Database.OpenConnection()

                Dim query1 As String
                Dim query2 As String

                Using cmd As New SQLiteCommand(StringTable.CachedString1093(), Database.Connection)
                    ' Add parameter for ID
                    cmd.Parameters.AddWithValue(StringTable.GetString98(), s)

                    Using oDataReader As SQLiteDataReader = cmd.ExecuteReader()
                        If oDataReader.Read() Then
                            ' Populate the form fields with the retrieved data
                            cmbMaddahName.Text = If(oDataReader(StringTable.GetString1007())?.ToString(), String.Empty)
                            _documentBox.Text = If(oDataReader(StringTable.GetString1012())?.ToString(), String.Empty)
                            rtxtUrdu.Text = If(oDataReader(StringTable.GetString1009())?.ToString(), String.Empty)
                        Else
                            MessageBox.Show(StringTable.CachedString1094() & s.ToString(), StringTable.CachedString1095(), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            ClearForm()
                            ' Returning inside Try still runs Finally, so the connection is closed
                            ' here too.
                            Return
                        End If
                        AdjustRichTextBoxHeight()
                    End Using
                End Using

                ' Load additional details based on the record number
                query1 = StringTable.CachedString1096() & s.ToString()
                ' Both line queries are a fixed prefix followed by the id.
                query2 = StringTable.CachedString1097() & s.ToString()
                LoadLines(query1, rtxtNewAdd, rtxtSubject)
                LoadLines(query2, rtxtnewadd2, rtxtNewText2)
            Catch ex As Exception
                MessageBox.Show(StringTable.GetString87() & ex.Message, StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                ' Close connection
                If Database.Connection IsNot Nothing AndAlso Database.Connection.State = ConnectionState.Open Then
                    Database.Connection.Close()
                End If
            End Try
        End Sub

        ''' <summary>
        ''' Clears only the record's own texts; the case-detail text boxes keep their values.
        ''' </summary>
        Private Sub ClearForm()
            _documentBox.Text = String.Empty
            rtxtUrdu.Text = String.Empty
            rtxtNewAdd.Text = String.Empty
            rtxtSubject.Text = String.Empty
            rtxtnewadd2.Text = String.Empty
            rtxtNewText2.Text = String.Empty
            cmbMaddahName.Text = String.Empty
        End Sub

        ''' <summary>
        ''' Stores the current texts against the case number, with the document tokens resolved
        ''' first. On success it marks the dialog OK, refreshes the owner and closes. BtnViewMuak is
        ''' disabled while this runs and re-enabled in Finally, which also closes the shared
        ''' connection.
        ''' </summary>
        Private Sub UpdateRecord()
            BtnViewMuak.Enabled = False
            Try
                Database.OpenConnection()

                ' Resolved before the command is built, so the stored document holds the literal
                ' case values in place of the tokens.
                Dim resolvedText As String = ResolveDocumentText()

                Using cmd As New SQLiteCommand(StringTable.CachedString1098(), Database.Connection)
                    cmd.Parameters.AddWithValue(StringTable.CachedString1099(), cmbMaddahName.Text)
                    cmd.Parameters.AddWithValue(StringTable.CachedString1100(), rtxtUrdu.Text)
                    cmd.Parameters.AddWithValue(StringTable.CachedString1101(), rtxtNewAdd.Text)
                    cmd.Parameters.AddWithValue(StringTable.CachedString1102(), resolvedText)
                    cmd.Parameters.AddWithValue(StringTable.CachedString1103(), rtxtSubject.Text)
                    cmd.Parameters.AddWithValue(StringTable.CachedString1104(), rtxtnewadd2.Text)
                    cmd.Parameters.AddWithValue(StringTable.CachedString1105(), rtxtNewText2.Text)
                    ' The update is keyed by firNo, not by recordId.
                    cmd.Parameters.AddWithValue(StringTable.GetString108(), firNo)
                    cmd.ExecuteNonQuery()
                End Using

                DialogResult = DialogResult.OK
                addInfoForm.RefreshData()
                Close()
            Catch ex As Exception
                MessageBox.Show(StringTable.GetString109() & ex.Message, StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                BtnViewMuak.Enabled = True
                If Database.Connection IsNot Nothing AndAlso Database.Connection.State = ConnectionState.Open Then
                    Database.Connection.Close()
                End If
            End Try
        End Sub

        ''' <summary>
        ''' Replaces five fixed tokens with the current case-detail texts, left to right. A
        ''' replacement value that contains a later token is replaced again by that later step.
        ''' </summary>
        Private Function ResolveDocumentText() As String
            Return _documentBox.Text.Replace(StringTable.CachedString1106(), txtFirNo.Text).Replace(StringTable.CachedString1107(), txtFirName.Text).Replace(StringTable.CachedString1108(), txtFirDate.Text).Replace(StringTable.CachedString1109(), txtMudai.Text).Replace(StringTable.CachedString1110(), txtDistrict.Text)
        End Function

        ''' <summary>
        ''' Updates by record id. When recordId is not positive, it takes the id from the first of
        ''' four candidate columns present in the selected row's grid. Unlike UpdateRecord, it
        ''' stores the document text with its tokens unresolved and keeps the form open afterwards.
        ''' </summary>
        Private Sub UpdateById()
            Try
                Database.OpenConnection()

                Dim id As Integer = recordId
                If id <= 0 Then
                    If SelectedRow?.DataGridView IsNot Nothing Then
                        Dim grid As DataGridView = SelectedRow.DataGridView
                        For Each columnName As String In New String() {StringTable.GetCachedText434(), StringTable.GetString344(), StringTable.CachedString1111(), StringTable.CachedString1112()}
                            If grid.Columns.Contains(columnName) Then
                                ' Only the first matching column is used; a DBNull there throws
                                ' and is reported by the Catch.
                                id = Convert.ToInt32(SelectedRow.Cells(columnName).Value)
                                Exit For
                            End If
                        Next
                    End If
                End If

                ' An id still not positive aborts with an exception, which the Catch below shows
                ' as an error.
                If id <= 0 Then
                    Throw New InvalidOperationException(StringTable.CachedString1113())
                End If

                Using cmd As New SQLiteCommand(StringTable.CachedString1114(), Database.Connection)
                    cmd.Parameters.AddWithValue(StringTable.CachedString1100(), rtxtUrdu.Text)
                    cmd.Parameters.AddWithValue(StringTable.CachedString1102(), _documentBox.Text)
                    cmd.Parameters.AddWithValue(StringTable.CachedString1099(), cmbMaddahName.Text)
                    cmd.Parameters.AddWithValue(StringTable.CachedString1101(), rtxtNewAdd.Text)
                    cmd.Parameters.AddWithValue(StringTable.CachedString1103(), rtxtSubject.Text)
                    cmd.Parameters.AddWithValue(StringTable.CachedString1104(), rtxtnewadd2.Text)
                    cmd.Parameters.AddWithValue(StringTable.CachedString1105(), rtxtNewText2.Text)
                    cmd.Parameters.AddWithValue(StringTable.GetString108(), firNo)
                    cmd.Parameters.AddWithValue(StringTable.GetString98(), id)
                    cmd.ExecuteNonQuery()
                End Using

                addInfoForm.RefreshData()
            Catch ex As Exception
                Console.WriteLine(StringTable.GetString112() & ex.Message)
                MessageBox.Show(StringTable.GetString113() & ex.Message, StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                If Database.Connection IsNot Nothing AndAlso Database.Connection.State = ConnectionState.Open Then
                    Database.Connection.Close()
                End If
            End Try
        End Sub

        ''' <summary>
        ''' Inserts a new record from the name, rtxtUrdu and the resolved document, on a connection
        ''' of its own. Success shows a message and closes the dialog with OK. Errors go first to
        ''' Database.ErrorHandler.TryHandle, and only an unhandled one shows the generic message.
        ''' </summary>
        Private Sub SaveAsNew()
            BtnViewMuak.Enabled = False
            Try
                Using connection As New SQLiteConnection(Database.SpecimenConnectionString)
                    connection.Open()

                    Dim resolvedText As String = ResolveDocumentText()

                    Using cmd As New SQLiteCommand(StringTable.CachedString1115(), connection)
                        cmd.Parameters.AddWithValue(StringTable.GetString277(), cmbMaddahName.Text)
                        cmd.Parameters.AddWithValue(StringTable.GetString278(), rtxtUrdu.Text)
                        cmd.Parameters.AddWithValue(StringTable.GetString279(), resolvedText)
                        cmd.ExecuteNonQuery()
                        MessageBox.Show(StringTable.CachedString1116(), StringTable.CachedString1117(), MessageBoxButtons.OK, MessageBoxIcon.Information)
                        DialogResult = DialogResult.OK
                        Close()
                    End Using
                End Using
            Catch ex As Exception
                If Not Database.ErrorHandler.TryHandle(ex, StringTable.GetString320()) Then
                    MessageBox.Show(StringTable.GetString109() & ex.Message, StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Finally
                BtnViewMuak.Enabled = True
            End Try
        End Sub

        ''' <summary>
        ''' Writes the texts to the record matching the combo's name. Zero affected rows means no
        ''' such name is stored; that case shows an error and keeps the form open.
        ''' </summary>
        Private Sub UpdateByName()
            BtnViewMuak.Enabled = False
            Try
                Using connection As New SQLiteConnection(Database.SpecimenConnectionString)
                    connection.Open()

                    Dim resolvedText As String = ResolveDocumentText()

                    Using cmd As New SQLiteCommand(StringTable.CachedString1118(), connection)
                        cmd.Parameters.AddWithValue(StringTable.GetString277(), cmbMaddahName.Text)
                        cmd.Parameters.AddWithValue(StringTable.GetString278(), rtxtUrdu.Text)
                        cmd.Parameters.AddWithValue(StringTable.GetString279(), resolvedText)
                        If cmd.ExecuteNonQuery() > 0 Then
                            MessageBox.Show(StringTable.CachedString1119(), StringTable.CachedString1117(), MessageBoxButtons.OK, MessageBoxIcon.Information)
                            DialogResult = DialogResult.OK
                            Close()
                        Else
                            MessageBox.Show(StringTable.CachedString1120(), StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If
                    End Using
                End Using
            Catch ex As Exception
                MessageBox.Show(StringTable.GetString109() & ex.Message, StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                BtnViewMuak.Enabled = True
            End Try
        End Sub

        ''' <summary>
        ''' Deletes the record named in the combo; zero affected rows reports an error and the form
        ''' stays open.
        ''' </summary>
        Private Sub DeleteRecord()
            BtnViewMuak.Enabled = False
            Try
                Using connection As New SQLiteConnection(Database.SpecimenConnectionString)
                    connection.Open()

                    Using cmd As New SQLiteCommand(StringTable.CachedString1121(), connection)
                        cmd.Parameters.AddWithValue(StringTable.GetString277(), cmbMaddahName.Text)
                        If cmd.ExecuteNonQuery() > 0 Then
                            Database.MessageService.ShowInfo(StringTable.CachedString1122())
                            DialogResult = DialogResult.OK
                            Close()
                        Else
                            MessageBox.Show(StringTable.CachedString1123(), StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If
                    End Using
                End Using
            Catch ex As Exception
                MessageBox.Show(StringTable.GetCachedText355() & ex.Message, StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                BtnViewMuak.Enabled = True
            End Try
        End Sub

        ''' <summary>
        ''' Maps the dashboard's index 0 or 1 onto the combo. Any other value leaves the selection
        ''' as it was, which at load is none, so the report falls back to the default paper name.
        ''' </summary>
        Public Sub SelectPaperSize()
            If FrmDashboard.PrintSettings.PaperSizeIndex = 0 Then
                cmbPaperSize.SelectedIndex = 0
            ElseIf FrmDashboard.PrintSettings.PaperSizeIndex = 1 Then
                cmbPaperSize.SelectedIndex = 1
            End If
        End Sub

        Private Function GenerateReportHtml() As String
            ' Generate the content of the report
            Dim paperName As String = If(cmbPaperSize?.SelectedItem?.ToString(), StringTable.CachedString1061())
            Dim firstAltText As String = If(ChkAddNewDateSys.Checked, txtNewSystemFirNo.Text, txtOffence.Text)
            Dim secondAltText As String = If(ChkAddNewDateSys.Checked, txtDateSys.Text, txtMudai.Text)
            ' Split always returns at least one element, so an empty document gives one empty
            ' line. That becomes lastLine, while Take of a negative count gives an empty body.
            Dim lines As String() = _documentBox.Text.Split(New Char() {ControlChars.Lf}, StringSplitOptions.None).Select(Function(line) CleanLine(line)).ToArray()
            Dim lastLine As String = If(lines.Length <> 0, lines(lines.Length - 1), StringTable.GetString246())
            Dim secondLastLine As String = If(lines.Length > 1, lines(lines.Length - 2), StringTable.GetString246())
            ' Body lines, the last two lines and the line-box rows are already HTML-encoded by
            ' CleanLine and ReturnHiddenFirDetailRows, so only the label and field texts are
            ' encoded below.
            Dim bodyText As String = String.Join(StringTable.GetCachedText634(), lines.Take(lines.Length - 2))
            ' A value derived from Database.Username, hashed with AppHelpers.ComputeSHA256 and
            ' then passed to AppHelpers.Encrypt256, is placed into the page.
            Dim userMark As String = AppHelpers.Encrypt256(AppHelpers.ComputeSHA256(Database.Username))
            Dim pageSizeCss As String = If(paperName = StringTable.CachedString1070(), StringTable.CachedString1125(), StringTable.CachedString1124())

            Dim html As String = StringTable.CachedString1126() &
                If(paperName = StringTable.CachedString1070(), StringTable.CachedString1127(), StringTable.CachedString1061()) &
                StringTable.CachedString1128() & pageSizeCss &
                StringTable.CachedString1129() & HttpUtility.HtmlEncode(lblPolice.Text) &
                StringTable.CachedString1130() & HttpUtility.HtmlEncode(txtFirName.Text) &
                StringTable.CachedString1131() & userMark &
                StringTable.CachedString1132() & HttpUtility.HtmlEncode(lblSubject.Text) &
                StringTable.CachedString1130() & HttpUtility.HtmlEncode(txtDistrict.Text) &
                StringTable.CachedString1133() & HttpUtility.HtmlEncode(lblPs.Text) &
                StringTable.CachedString1134() & HttpUtility.HtmlEncode(secondAltText) &
                StringTable.CachedString1135() & HttpUtility.HtmlEncode(lblKiddaat.Text) &
                StringTable.CachedString1130() & HttpUtility.HtmlEncode(txtFirNo.Text) &
                StringTable.CachedString1136() & HttpUtility.HtmlEncode(lblFirDateText.Text) &
                StringTable.CachedString1130() & HttpUtility.HtmlEncode(txtFirDate.Text) &
                StringTable.CachedString1136() & HttpUtility.HtmlEncode(lblDate.Text) &
                StringTable.CachedString1130() & HttpUtility.HtmlEncode(firstAltText) &
                StringTable.CachedString1137() & HttpUtility.HtmlEncode(lblPolice.Text) &
                StringTable.CachedString1130() & HttpUtility.HtmlEncode(txtFirName.Text) &
                StringTable.CachedString1138() & ReturnHiddenFirDetailRows(ChkAddNewDateSys.Checked) &
                StringTable.CachedString1139() & HttpUtility.HtmlEncode(rtxtUrdu.Text) &
                StringTable.CachedString1140() & bodyText &
                StringTable.CachedString1141() & secondLastLine &
                StringTable.CachedString1142() & lastLine &
                StringTable.CachedString1143()

            ' Return the generated content
            Return html
        End Function

        ''' <summary>
        ''' Pairs the lines of the chosen box pair by index and pads the shorter side with a fixed
        ''' filler. A row is skipped when both sides are blank. Numbers come from the line index, so
        ''' a blank second line gives rows numbered 1 and 3.
        ''' </summary>
        Private Function ReturnHiddenFirDetailRows(ByVal useNewSystem As Boolean) As String
            Dim html As New StringBuilder()

            ' Get the lines from the RichTextBoxes
            Dim leftLines As String() = If(useNewSystem, rtxtnewadd2.Lines, rtxtNewAdd.Lines)
            Dim rightLines As String() = If(useNewSystem, rtxtNewText2.Lines, rtxtSubject.Lines)

            Dim maxLines As Integer = Math.Max(leftLines.Length, rightLines.Length)

            For i As Integer = 0 To maxLines - 1
                Dim leftText As String = If(i < leftLines.Length, HttpUtility.HtmlEncode(leftLines(i).Trim()), StringTable.GetString246())
                Dim rightText As String = If(i < rightLines.Length, HttpUtility.HtmlEncode(rightLines(i).Trim()), StringTable.GetString246())

                If Not String.IsNullOrWhiteSpace(leftText) OrElse Not String.IsNullOrWhiteSpace(rightText) Then
                    html.AppendLine(StringTable.CachedString1144() & (i + 1).ToString() & StringTable.CachedString1145() & leftText & StringTable.CachedString1146() & rightText & StringTable.CachedString1147())
                End If
            Next

            Return html.ToString()
        End Function

        ''' <summary>
        ''' Applies two regex rewrites to the raw line, HTML-encodes the result, then makes four
        ''' literal replacements. Those last replacements therefore match against encoded text,
        ''' where characters such as ampersands have already been escaped.
        ''' </summary>
        Private Function CleanLine(ByVal line As String) As String
            If String.IsNullOrEmpty(line) Then
                Return String.Empty
            End If
            Return HttpUtility.HtmlEncode(Regex.Replace(Regex.Replace(line, StringTable.CachedString1148(), StringTable.CachedString1149()), StringTable.CachedString1150(), StringTable.CachedString1151())).Replace(StringTable.CachedString1152(), StringTable.CachedString1153()).Replace(StringTable.CachedString1154(), StringTable.CachedString1155()).Replace(StringTable.CachedString1156(), StringTable.CachedString1157()).Replace(StringTable.CachedString1158(), StringTable.CachedString1159())
        End Function

        ''' <summary>
        ''' Writes the report to a fixed file name in the temp folder, replacing the previous
        ''' report, then opens it with the shell's default handler for that file type. Any failure
        ''' is shown in a message.
        ''' </summary>
        Public Sub OpenReportInBrowser()
            Try
                ' Generate the content of the report
                Dim html As String = GenerateReportHtml()

                ' Define the path in the temp directory
                Dim filePath As String = Path.Combine(Path.GetTempPath(), StringTable.CachedString1160())

                ' Write the content to the file
                File.WriteAllText(filePath, html, Encoding.UTF8)

                ' Open the file in the default web browser
                Process.Start(New ProcessStartInfo() With {.FileName = filePath, .UseShellExecute = True})
            Catch ex As Exception
                MessageBox.Show(StringTable.CachedString1161() & ex.Message)
            End Try
        End Sub

        Private Sub btnLargeUrduMUD_Click(ByVal sender As Object, ByVal e As EventArgs)
            ' Runs FillTemplate again on the current text; placeholders filled earlier are already
            ' gone, so only the remaining ones receive values.
            FillTemplate()
        End Sub

        Private Sub FrmApplication_LoadLayout(ByVal sender As Object, ByVal e As EventArgs)
        End Sub

        Private Sub lblDistrict_Click(ByVal sender As Object, ByVal e As EventArgs)
        End Sub

        Private Sub _documentBox_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        End Sub

    End Class
End Namespace
