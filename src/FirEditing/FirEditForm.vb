Imports System.Data.SQLite
Imports System.Drawing.Text
Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Web
Imports App.Strings
Imports veldevel

Namespace FirEditing

    ''' <summary>
    ''' Edits one templated record in a form opened either with a grid row (edit mode) or without
    ''' one (new-entry mode). The constructor takes the row, the owning FrmAddInfo and a role, wires
    ''' the buttons and resolves the record id GDID. Load scales the layout, fetches
    ''' Database.FirDetails by that id and, in edit mode, replaces placeholders in the rich text
    ''' boxes with record details and with victim, arrested and witness values read from grids on
    ''' the owning form. In new-entry mode the combo box lists stored entries for the role, and
    ''' picking one fills every text box from SQLite so the Save, Update and Delete buttons can act
    ''' on it. The font picker restyles Panel4, and btnSave writes the boxes into an HTML page in
    ''' the temp folder and opens it through the shell.
    ''' </summary>
    Public Class FirEditForm
        ''' <summary>
        ''' Role passed to the constructor. Compared with StringTable.GetString311() to decide
        ''' whether the combo box is prefilled and dropped open, and appended to the lookup queries.
        ''' </summary>
        Private _strwhatRole As String
        Public Property MyFirDetails As Database.FirDetails
        ''' <summary>
        ''' Owning form. Supplies the fallback selected row when no row is given, hosts the grids
        ''' that placeholder values are read from, and has its panels refreshed on every Load. Load
        ''' dereferences it in both branches, so it must not be Nothing.
        ''' </summary>
        Private _fAddInfo As FrmAddInfo
        ''' <summary>
        ''' Row the form was opened with. Nothing selects new-entry mode, which decides button
        ''' visibility and which Load branch runs.
        ''' </summary>
        Private _myRow As DataGridViewRow
        ''' <summary>
        ''' Record id passed to Database.GetFirDetailsById. It is -1 when neither a row nor a
        ''' selection on the owning form is available.
        ''' </summary>
        Private GDID As Integer
        ''' <summary>
        ''' Read from the same row as GDID, in the constructor and again in Load's edit branch.
        ''' </summary>
        Private pageRID As Integer
        ''' <summary>
        ''' Backing store for Rows. Because it is Shared, one value is seen by every instance of the
        ''' form.
        ''' </summary>
        Private Shared _rows As Object
        ''' <summary>
        ''' Last font family chosen in FontComboBox. GetEditorFontName prefers it when building the
        ''' HTML export.
        ''' </summary>
        Private selectedEditorFontName As String
        ''' <summary>
        ''' True while LoadFontList fills FontComboBox, so the selection handler does not restyle
        ''' Panel4 during the fill.
        ''' </summary>
        Private rtbLoadingFont As Boolean = False
        ''' <summary>
        ''' Same row as _myRow. The constructor reads GDID and pageRID through this property.
        ''' </summary>
        Public Property SelectedRow As DataGridViewRow

        ''' <summary>
        ''' Shared across all instances. Only this class can assign it.
        ''' </summary>
        Public Shared Property Rows As Object
            Get
                Return _rows
            End Get
            Private Set(ByVal value As Object)
                _rows = value
            End Set
        End Property

        ''' <summary>
        ''' Sets up the form before Load runs: styles the buttons, stores the row, owner and role,
        ''' wires handlers, and resolves GDID. When row is Nothing, addInfoForm must be non-null,
        ''' because its SelectedRow is read here.
        ''' </summary>
        Public Sub New(ByVal row As DataGridViewRow, ByVal addInfoForm As FrmAddInfo, ByVal role As String)
            InitializeComponent()
            Database.StyleSecondaryButtons(Me, New Button() {btnSave})
            Database.StyleFeedbackButtons(Me, New Button() {Button6})
            _fAddInfo = addInfoForm
            _myRow = row
            Me.SelectedRow = row
            _strwhatRole = role

            ' A lambda is used because SelectedIndexChanged does not carry the role. The captured
            ' role is forwarded to the three-argument handler.
            AddHandler ComboBox1.SelectedIndexChanged, Sub(sender As Object, e As EventArgs) ComboBox1_SelectedIndexChanged(sender, e, role)

            AddHandler Load, AddressOf FirEditForm_Load

            ' Only this role gets the combo box prefilled from the database at construction time.
            If _strwhatRole = StringTable.GetString311() Then
                LoadDiaryFixedComboBoxData(role)
            End If

            ' Runs before the ids are read, so button visibility depends only on whether a row was
            ' supplied.
            ComboBoxControlVisibility()

            ' Removing first keeps exactly one subscription even if the handler was already
            ' attached. RemoveHandler on a handler that is not attached does nothing.
            RemoveHandler Button2.Click, AddressOf Button2_Click
            AddHandler Button2.Click, AddressOf Button2_Click

            RemoveHandler Button1.Click, AddressOf Button1_Click
            AddHandler Button1.Click, AddressOf Button1_Click

            AddHandler Button5.Click, AddressOf Button5_Click
            RemoveHandler Button6.Click, AddressOf Button6_Click
            AddHandler Button6.Click, AddressOf Button6_Click
            ' btnSave does not write to the database. It builds the HTML page from the boxes and
            ' opens it.
            AddHandler btnSave.Click, Sub(sender As Object, e As EventArgs) ExportAndOpen()
            AddHandler Button4.Click, AddressOf Button4_Click
            AddHandler btnCancel.Click, AddressOf btnCancel_Click

            AddHandler CheckBox1.CheckedChanged, AddressOf CheckBox1_CheckedChanged

            ' Ids come from two named columns of the row. A cell whose Value is Nothing converts
            ' to 0 through Convert.ToInt32.
            If SelectedRow IsNot Nothing Then
                GDID = Convert.ToInt32(SelectedRow.Cells(StringTable.GetString1006()).Value)
                pageRID = Convert.ToInt32(SelectedRow.Cells(StringTable.GetCachedText434()).Value)
            Else
                ' Without a row, the id comes from the owning form's selected row, using a
                ' different column key. It falls back to -1 when nothing is selected, and pageRID
                ' stays 0.
                GDID = If(_fAddInfo.SelectedRow IsNot Nothing, Convert.ToInt32(_fAddInfo.SelectedRow.Cells(StringTable.GetString62()).Value), -1)
            End If

            ' The body box wraps and shows no scroll bars of its own. Its placement under the
            ' section box is handled by LoadTotalElements.
            _bodyTextBox.WordWrap = True
            _bodyTextBox.ScrollBars = RichTextBoxScrollBars.None
        End Sub

        Private Sub FillCenter()
            Dim center As Object = SelectedRow
        End Sub

        ''' <summary>
        ''' Stores the fetched details as the form's current record. LoadPressTableDataSecond later
        ''' checks this value for Nothing.
        ''' </summary>
        Private Sub FillCenter(ByVal details As Database.FirDetails)
            MyFirDetails = details
            Dim diary As Object = MyFirDetails
        End Sub

        ''' <summary>
        ''' Toggling the check box re-runs the vertical placement of the body box.
        ''' </summary>
        Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
            LoadTotalElements()
        End Sub

        ' Places the body text directly below the section box
        Private Sub LoadTotalElements()
            ' Example: if the section box has Top 40 and Height 60, the body box moves to Top 100.
            ' Only the vertical position changes; heights are left alone.
            Dim y As Integer = _sectionTextBox.Top
            Dim Ht As Integer = _sectionTextBox.Height
            _bodyTextBox.Top = y + Ht
        End Sub

        ''' <summary>
        ''' Load order matters: layout and images come first, then the record fetch, then the
        ''' placeholder fill (edit mode only), then rich text configuration, then the paper and font
        ''' lists.
        ''' </summary>
        Private Sub FirEditForm_Load(ByVal sender As Object, ByVal e As EventArgs)
            ' The layout grows by 1.15 on every load. Button4 shrinks it by 0.9, which is not an
            ' exact inverse: 1.15 × 0.9 = 1.035, so size drifts upward over a load followed by a
            ' shrink.
            Dim mMultiplier As Single = 1.15F
            ScaleLayout(Me, mMultiplier)
            Text = StringTable.GetCachedString2177()
            btnCancel.Image = Database.ImageLoader.LoadImage(StringTable.GetString72())
            btnSave.Image = Database.ImageLoader.LoadImage(StringTable.CachedString1063())
            Button4.Image = Database.ImageLoader.LoadImage(StringTable.CachedString1064())
            Button2.Image = Database.ImageLoader.LoadImage(StringTable.GetString74())
            Button1.Image = Database.ImageLoader.LoadImage(StringTable.GetString71())
            Button5.Image = Database.ImageLoader.LoadImage(StringTable.CachedString1065())
            Icon = Database.ImageLoader.LoadIcon(StringTable.GetString73())

            ' The fetch uses the GDID computed in the constructor. The reassignments of GDID in
            ' both branches happen after this call.
            MyFirDetails = Database.GetFirDetailsById(GDID)
            If _myRow IsNot Nothing Then
                GDID = Convert.ToInt32(_myRow.Cells(StringTable.GetString1006()).Value)
                pageRID = Convert.ToInt32(_myRow.Cells(StringTable.GetCachedText434()).Value)
                FillCenter(MyFirDetails)

                ' Placeholder replacement runs only in edit mode. In new-entry mode the boxes are
                ' filled later, when a combo item is picked.
                LoadPressTableDataSecond()

                ' The owning form reloads its list and refreshes its arrested and accused panels
                ' in both branches.
                _fAddInfo.LoadDaglini()
                _fAddInfo.RefreshArrestedPanel()
                _fAddInfo.RefreshAccusedPanel()
            Else
                GDID = If(_fAddInfo.SelectedRow IsNot Nothing, Convert.ToInt32(_fAddInfo.SelectedRow.Cells(StringTable.GetString62()).Value), -1)

                FillCenter(MyFirDetails)

                _fAddInfo.LoadDaglini()
                _fAddInfo.RefreshArrestedPanel()
                _fAddInfo.RefreshAccusedPanel()

                ' TextUpdate is wired only in new-entry mode, where the combo box is visible.
                AddHandler ComboBox1.TextUpdate, AddressOf ComboBox1_TextUpdate
                ' For this role the list is opened and focused right away, so the user can pick an
                ' entry immediately.
                If _strwhatRole = StringTable.GetString311() Then
                    ComboBox1.DroppedDown = True
                    ComboBox1.Focus()
                End If
            End If

            ' Positions the body box after the boxes have their content.
            LoadTotalElements()

            Database.ConfigureRichTextBox(_bodyTextBox)
            Database.ConfigureRichTextBox(_sectionTextBox)
            Database.ConfigureRichTextBox(_detailsTextBox)

            Database.ConfigureScrolling(Me, New RichTextBox() {_bodyTextBox, _sectionTextBox})

            ' The two paper choices sit at indexes 0 and 1, matching PrintSettings.PaperSizeIndex.
            ' They must be added before SelectPaperSize, because setting SelectedIndex on an empty
            ' list throws ArgumentOutOfRangeException.
            ddpaper.Items.Add(StringTable.CachedString1061())
            ddpaper.Items.Add(StringTable.CachedString1070())

            SelectPaperSize()
            ' Filled last, so the initial font choice reflects Panel4 as it stands after scaling.
            LoadFontList()
        End Sub

        ''' <summary>
        ''' Setting DialogResult on a form shown modally also closes it.
        ''' </summary>
        Private Sub btnOk_Click(ByVal sender As Object, ByVal e As EventArgs)
            Try
                DialogResult = DialogResult.OK
            Catch ex As Exception
                MessageBox.Show(StringTable.CachedString1071() & ex.Message, StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End Sub

        Private Sub Button3_Click(ByVal sender As Object, ByVal e As EventArgs)
        End Sub

        ''' <summary>
        ''' Update button. Any exception escaping UpdateByName is reported in a message box and the
        ''' form stays open.
        ''' </summary>
        Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs)
            Try
                UpdateByName()
            Catch ex As Exception
                MessageBox.Show(StringTable.CachedString1071() & ex.Message, StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End Sub

        ''' <summary>
        ''' Save-as-new button. Any exception escaping SaveAsNew is reported in a message box.
        ''' </summary>
        Private Sub Button2_Click(ByVal sender As Object, ByVal e As EventArgs)
            Try
                SaveAsNew()
            Catch ex As Exception
                MessageBox.Show(StringTable.CachedString1072() & ex.Message, StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End Sub

        ''' <summary>
        ''' Delete button. It deletes the stored entry whose key is the combo box text.
        ''' </summary>
        Private Sub Button5_Click(ByVal sender As Object, ByVal e As EventArgs)
            Try
                DeleteRecord()
            Catch ex As Exception
                MessageBox.Show(StringTable.CachedString1073() & ex.Message, StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End Sub

        Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs)
            Close()
        End Sub

        ''' <summary>
        ''' Shrinks every control by 10 percent. Repeated clicks compound: two clicks give 0.9 × 0.9
        ''' = 0.81 of the size.
        ''' </summary>
        Private Sub Button4_Click(ByVal sender As Object, ByVal e As EventArgs)
            Dim mMultiplier As Single = 0.9F
            ScaleLayout(Me, mMultiplier)
        End Sub

        ' Scales font, size and position of every child control recursively
        Private Sub ScaleLayout(ByVal parent As Control, ByVal factor As Single)
            ' Each child's position and size are scaled, and the method recurses into containers.
            ' Positions are relative to the parent, so scaling every level keeps the layout
            ' proportional. The new Font keeps only the family and size, so any bold or italic
            ' style on a child font is not carried over.
            For Each child As Control In parent.Controls
                child.Font = New Font(child.Font.FontFamily, child.Font.Size * factor)
                ' Fix truncates toward zero, so pixels are lost on each pass. For example, a width
                ' of 101 at 0.9 gives 90.9, which becomes 90.
                child.Width = CInt(Fix(child.Width * factor))
                child.Height = CInt(Fix(child.Height * factor))
                child.Left = CInt(Fix(child.Left * factor))
                child.Top = CInt(Fix(child.Top * factor))
                If child.HasChildren Then
                    ScaleLayout(child, factor)
                End If
            Next
        End Sub

#Region "GetCity"

        ''' <summary>
        ''' Runs the role's list query and adds one item per row from the named column. Items are
        ''' not cleared first, so calling it again adds duplicates. On failure a message is shown
        ''' and the list keeps whatever was added before the error.
        ''' </summary>
        Private Sub LoadDiaryFixedComboBoxData(ByVal role As String)
            Try
                Using conn As New SQLiteConnection(Database.SpecimenConnectionString)
                    conn.Open()
                    Using cmd As New SQLiteCommand(StringTable.CachedString1074() & role, conn)
                        ' Execute the query and read the data
                        Using reader As SQLiteDataReader = cmd.ExecuteReader()
                            While reader.Read()
                                Dim ocValue As String = reader(StringTable.GetString270()).ToString()
                                ComboBox1.Items.Add(ocValue)
                            End While
                        End Using
                    End Using
                End Using
            Catch ex As Exception
                MessageBox.Show(StringTable.CachedString1075() & ex.Message)
            End Try
        End Sub

        ''' <summary>
        ''' Reads the same role list as LoadDiaryFixedComboBoxData. There is no Try here, so a
        ''' database failure propagates out of the event handler.
        ''' </summary>
        Private Sub ComboBox1_TextUpdate(ByVal sender As Object, ByVal e As EventArgs)
            Dim OCList As New List(Of String)
            Using conn As New SQLiteConnection(Database.SpecimenConnectionString)
                conn.Open()
                Using cmd As New SQLiteCommand(StringTable.CachedString1074() & _strwhatRole, conn)
                    ' Execute the query and read the data
                    Using reader As SQLiteDataReader = cmd.ExecuteReader()
                        While reader.Read()
                            OCList.Add(reader(StringTable.GetString270()).ToString())
                        End While
                    End Using
                End Using
            End Using
        End Sub

        ''' <summary>
        ''' Also fires when the selection is cleared to index -1. SelectedItem is then Nothing, the
        ''' null-conditional chain yields Nothing, and the warning is shown instead of a lookup.
        ''' </summary>
        Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs,
                                                   ByVal role As String)
            Dim selectedItem As String
            selectedItem = TryCast(sender, ComboBox)?.SelectedItem?.ToString()

            If Not String.IsNullOrEmpty(selectedItem) Then
                LoadPoliceOfficerDetails(role, selectedItem, _firNameTextBox, _titleTextBox, _identifierTextBox,
                                         _sectionTextBox, _bodyTextBox, _addressTextBox, _detailsTextBox)
            Else
                MessageBox.Show(StringTable.CachedString1076(), StringTable.GetString347(), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        End Sub

        ''' <summary>
        ''' Looks up the entry named by the combo selection, passed as a query parameter, and copies
        ''' the first matching row into the form's seven rich text boxes. Columns that are SQL NULL
        ''' come back as DBNull, whose ToString is empty, so those boxes become blank.
        ''' </summary>
        Private Sub LoadPoliceOfficerDetails(ByVal role As String, ByVal selectedItem As String,
                                             ByVal firNameBox As RichTextBox, ByVal titleBox As RichTextBox,
                                             ByVal identifierBox As RichTextBox, ByVal sectionBox As RichTextBox,
                                             ByVal bodyBox As RichTextBox, ByVal addressBox As RichTextBox,
                                             ByVal detailsBox As RichTextBox)
            Try
                Using conn As New SQLiteConnection(Database.SpecimenConnectionString)
                    conn.Open()

                    ' The role is part of the query text, while the selected item is bound through
                    ' the GetString277 parameter.
                    Using cmd As New SQLiteCommand(StringTable.GetCachedString2178() & role & StringTable.CachedString1078(), conn)

                        cmd.Parameters.AddWithValue(StringTable.GetString277(), selectedItem)

                        Using reader As SQLiteDataReader = cmd.ExecuteReader()
                            If reader.Read() Then
                                _firNameTextBox.Text = If(reader(StringTable.GetString271())?.ToString(), String.Empty)
                                _titleTextBox.Text = If(reader(StringTable.GetCachedString2179())?.ToString(), String.Empty)
                                _identifierTextBox.Text = If(reader(StringTable.GetCachedString2180())?.ToString(), String.Empty)
                                _sectionTextBox.Text = If(reader(StringTable.GetCachedString2181())?.ToString(), String.Empty)
                                _bodyTextBox.Text = If(reader(StringTable.GetCachedString2182())?.ToString(), String.Empty)
                                _addressTextBox.Text = If(reader(StringTable.GetCachedString2065())?.ToString(), String.Empty)
                                _detailsTextBox.Text = If(reader(StringTable.GetCachedString2183())?.ToString(), String.Empty)
                            Else
                                ' When nothing matches, the boxes keep their previous contents and
                                ' a message names the role.
                                MessageBox.Show(StringTable.CachedString1079() & role & StringTable.CachedString1080())
                            End If
                            ' The section text is centered whether or not a row was found.
                            CenterSectionText()
                        End Using
                    End Using
                End Using

            Catch ex As Exception
                ' Any failure, such as a missing column name, ends here with the role in the
                ' message. Boxes already assigned keep their new text.
                MessageBox.Show(StringTable.CachedString1081() & role & StringTable.CachedString1082() & ex.Message)
            End Try

        End Sub

        ''' <summary>
        ''' Fills placeholders in edit mode and on Button6. It stops with a message when no record
        ''' was fetched or all three target boxes are empty, so at least one box must hold template
        ''' text.
        ''' </summary>
        Private Sub LoadPressTableDataSecond()
            If MyFirDetails Is Nothing OrElse
               (String.IsNullOrEmpty(_bodyTextBox.Text) AndAlso
                String.IsNullOrEmpty(_sectionTextBox.Text) AndAlso
                String.IsNullOrEmpty(_detailsTextBox.Text)) Then
                MessageBox.Show(StringTable.CachedString1083())
                Exit Sub
            End If

            ' Called before each replacement pass.
            Database.ResetPlaceholders()

            ' Update RichTextBox controls with details from the selected record
            Database.ReplaceFirPlaceholders(_bodyTextBox, MyFirDetails)
            Database.ReplaceFirPlaceholders(_sectionTextBox, MyFirDetails)
            Database.ReplaceFirPlaceholders(_detailsTextBox, MyFirDetails)
            ReplaceLabelWithEnAndTextBox()
            ReplaceLabelWithEnAndTextBox1()
            ReplaceLabelWithEnAndTextBox3()
        End Sub

        ' Replaces victim placeholders in the body text with their values
        Private Sub ReplaceLabelWithEnAndTextBox()
            ' Each dictionary key K is searched as the token CachedString1084 & K &
            ' GetCachedText522, and every occurrence is replaced. When the token is absent the
            ' Text property is not reassigned, so the box content is left as it was.
            Dim LabelsAndTextBoxes As Dictionary(Of String, String) = GetLabels_And_Values()
            If LabelsAndTextBoxes.Count > 0 Then
                For Each kvp As KeyValuePair(Of String, String) In LabelsAndTextBoxes
                    Dim searchString = StringTable.CachedString1084() & kvp.Key & StringTable.GetCachedText522()

                    If _bodyTextBox.Text.Contains(searchString) Then
                        _bodyTextBox.Text = _bodyTextBox.Text.Replace(searchString, kvp.Value)
                    End If
                Next
            End If
        End Sub

        ' Method to get labels' text and corresponding TextBox values
        Private Function GetLabels_And_Values() As Dictionary(Of String, String)

            ' Keys are CachedString1085 followed by the serial cell text; for example, serial 2
            ' yields CachedString1085 & "2", mapped to that row's victim name. A later row with
            ' the same serial overwrites an earlier one. The dictionary is empty if the owner, its
            ' named panel or the grid cannot be found.
            Dim LabelsAndTextBoxes As New Dictionary(Of String, String)

            Try
                If _fAddInfo IsNot Nothing Then
                    Dim mainPanel As Panel = TryCast(_fAddInfo.Controls(StringTable.GetString117()), Panel)

                    If mainPanel IsNot Nothing Then
                        Dim victimsDataGridView As DataGridView = TryCast(mainPanel.Controls(StringTable.GetString899()), DataGridView)

                        If victimsDataGridView IsNot Nothing Then
                            For Each row As DataGridViewRow In victimsDataGridView.Rows
                                ' Cells(name) throws ArgumentException when the column does not
                                ' exist, so the Nothing checks below never see a missing column.
                                ' The catch reports the error and returns whatever was collected
                                ' so far.
                                Dim serialNoCell As DataGridViewCell = row.Cells(StringTable.GetCachedText395())
                                Dim nameOfVictimCell As DataGridViewCell = row.Cells(StringTable.GetString900())

                                If serialNoCell IsNot Nothing AndAlso nameOfVictimCell IsNot Nothing Then
                                    Dim victimsLabelString As String = StringTable.CachedString1085() & serialNoCell.Value.ToString()
                                    ' A cell whose Value is Nothing throws on ToString. That also
                                    ' ends in the catch, returning the entries gathered up to that
                                    ' row.
                                    Dim nameOfVictimValue As String = nameOfVictimCell.Value.ToString()
                                    LabelsAndTextBoxes(victimsLabelString) = nameOfVictimValue
                                End If
                            Next
                        End If
                    End If
                End If
            Catch ex As Exception
                MessageBox.Show(StringTable.CachedString1086() & ex.Message, StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

            Return LabelsAndTextBoxes

        End Function

#End Region

#Region "BibadiInfoforbayan"

        ' Replaces arrested-person placeholders in the body text with their values
        Private Sub ReplaceLabelWithEnAndTextBox1()
            ' Same token format as the victim pass, but the keys come from the arrested grid.
            Dim labelsAndTextBoxes1 As Dictionary(Of String, String) = getThirdCollection()
            If labelsAndTextBoxes1.Count > 0 Then
                For Each kvp As KeyValuePair(Of String, String) In labelsAndTextBoxes1
                    Dim searchString = StringTable.CachedString1084() & kvp.Key & StringTable.GetCachedText522()

                    If _bodyTextBox.Text.Contains(searchString) Then
                        _bodyTextBox.Text = _bodyTextBox.Text.Replace(searchString, kvp.Value)
                    End If
                Next
            End If
        End Sub

        ''' <summary>
        ''' Builds the arrested-person map from the owner's arrested grid: the key is
        ''' CachedString1087 &amp; serial and the value is the named person column. It has the same
        ''' missing-control, duplicate-serial and exception behavior as GetLabels_And_Values.
        ''' </summary>
        Private Function getThirdCollection() As Dictionary(Of String, String)
            Dim LabelsAndTextBoxes1 As New Dictionary(Of String, String)
            Try
                If _fAddInfo IsNot Nothing Then
                    Dim mainPanel As Panel = TryCast(_fAddInfo.Controls(StringTable.GetString117()), Panel)
                    If mainPanel IsNot Nothing Then
                        Dim ArrestedDataGridView As DataGridView = TryCast(mainPanel.Controls(StringTable.GetCachedText657()), DataGridView)
                        If ArrestedDataGridView IsNot Nothing Then
                            For Each row As DataGridViewRow In ArrestedDataGridView.Rows
                                Dim serialNoArrestedCell As DataGridViewCell = row.Cells(StringTable.GetCachedText385())
                                Dim VictimsArrestedCell As DataGridViewCell = row.Cells(StringTable.GetString89())
                                If serialNoArrestedCell IsNot Nothing AndAlso VictimsArrestedCell IsNot Nothing Then
                                    Dim LabelArrestingPersonsString As String = StringTable.CachedString1087() & serialNoArrestedCell.Value.ToString()
                                    Dim VictimsArrestedValue As String = VictimsArrestedCell.Value.ToString()
                                    LabelsAndTextBoxes1(LabelArrestingPersonsString) = VictimsArrestedValue
                                End If
                            Next
                        End If
                    End If
                End If
            Catch ex As Exception
                MessageBox.Show(StringTable.CachedString1086() & ex.Message, StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
            Return LabelsAndTextBoxes1
        End Function

#End Region

#Region "AsariInfoForBayan"

        ' Replaces witness placeholders in the body text with their values
        Private Sub ReplaceLabelWithEnAndTextBox3()
            ' Same token format as the other passes. Each witness can contribute up to three
            ' tokens: a base token, one with an address suffix and one with a further suffix.
            Dim LabelsAndTextBoxes3 As Dictionary(Of String, String) = getFourthCollection()
            If LabelsAndTextBoxes3.Count > 0 Then
                For Each kvp As KeyValuePair(Of String, String) In LabelsAndTextBoxes3
                    Dim searchString = StringTable.CachedString1084() & kvp.Key & StringTable.GetCachedText522()

                    If _bodyTextBox.Text.Contains(searchString) Then
                        _bodyTextBox.Text = _bodyTextBox.Text.Replace(searchString, kvp.Value)
                    End If
                Next
            End If
        End Sub

        ''' <summary>
        ''' Builds the witness map. Per row, the base key CachedString1088 &amp; serial maps to the
        ''' trimmed name plus an optional suffix part. The keys base &amp; CachedString1090 and base
        ''' &amp; CachedString1091 map to two further cells when those columns exist.
        ''' </summary>
        Private Function getFourthCollection() As Dictionary(Of String, String)
            Dim labelsAndTextBoxes3 As New Dictionary(Of String, String)
            Try
                If _fAddInfo IsNot Nothing Then
                    Dim mainPanel As Panel = TryCast(_fAddInfo.Controls(StringTable.GetString117()), Panel)
                    If mainPanel IsNot Nothing Then
                        Dim WitnessesDataGridView As DataGridView = TryCast(mainPanel.Controls(StringTable.GetCachedText640()), DataGridView)
                        If WitnessesDataGridView IsNot Nothing Then
                            For Each row As DataGridViewRow In WitnessesDataGridView.Rows
                                Dim serialNoWitnessCell As DataGridViewCell = row.Cells(StringTable.GetCachedText390())
                                Dim nameOfWitnessCell As DataGridViewCell = row.Cells(StringTable.GetString261())
                                Dim fatherOfWitnessCell As DataGridViewCell = row.Cells(StringTable.GetString262())
                                Dim ageOfWitnessCell As DataGridViewCell = row.Cells(StringTable.GetString263())
                                Dim lengthOfAddressVCell As DataGridViewCell = row.Cells(StringTable.GetString266())
                                Dim permanentWithoutNumbervCell As DataGridViewCell = row.Cells(StringTable.GetString264())
                                Dim restWithoutNumberOfvCell As DataGridViewCell = row.Cells(StringTable.GetString265())

                                If serialNoWitnessCell IsNot Nothing AndAlso nameOfWitnessCell IsNot Nothing Then
                                    Dim labelsAndTextBoxesString As String = StringTable.CachedString1088() & serialNoWitnessCell.Value.ToString()
                                    ' Unlike the victim and arrested passes, a Nothing value here
                                    ' becomes an empty string instead of throwing.
                                    Dim nameOfWitnessValue As String = If(nameOfWitnessCell.Value?.ToString()?.Trim(), String.Empty)
                                    Dim permanentValue As String = If(permanentWithoutNumbervCell?.Value?.ToString()?.Trim(), String.Empty)

                                    ' Example: a name " A " with an empty permanent cell gives
                                    ' "A". With a permanent value "P" it gives "A" &
                                    ' CachedString1089 & "P".
                                    Dim finalFothersValue As String = If(String.IsNullOrWhiteSpace(permanentValue),
                                                                        nameOfWitnessValue,
                                                                        nameOfWitnessValue & StringTable.CachedString1089() & permanentValue)
                                    labelsAndTextBoxes3(labelsAndTextBoxesString) = If(finalFothersValue, String.Empty)

                                    If lengthOfAddressVCell IsNot Nothing Then
                                        Dim addressKey As String = labelsAndTextBoxesString & StringTable.CachedString1090()
                                        Dim addressValue As String = lengthOfAddressVCell.Value?.ToString()
                                        labelsAndTextBoxes3(addressKey) = If(addressValue, String.Empty)
                                    End If

                                    If restWithoutNumberOfvCell IsNot Nothing Then
                                        Dim PermanentKey As String = labelsAndTextBoxesString & StringTable.CachedString1091()
                                        Dim MapOfWitnessValue As String = restWithoutNumberOfvCell.Value?.ToString()
                                        labelsAndTextBoxes3(PermanentKey) = If(MapOfWitnessValue, String.Empty)
                                    End If
                                End If
                            Next

                        End If
                    End If
                End If
            Catch ex As Exception
                MessageBox.Show(StringTable.CachedString1086() & ex.Message, StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
            Return labelsAndTextBoxes3
        End Function

#End Region

#Region "Control Visibility Logic"

        ''' <summary>
        ''' New-entry mode shows the combo box and every database button. Edit mode hides the combo
        ''' box and the Update, Save-as-new and Delete buttons, leaving only export (btnSave) and
        ''' the placeholder reload (Button6). Button9 is hidden in both modes.
        ''' </summary>
        Private Sub ComboBoxControlVisibility()
            If _myRow Is Nothing Then
                ComboBox1.Visible = True
                Button9.Visible = False
                btnSave.Visible = True
                Button2.Visible = True
                Button1.Visible = True
                Button5.Visible = True
                Button6.Visible = True
            Else
                ComboBox1.Visible = False
                Button9.Visible = False
                btnSave.Visible = True
                Button2.Visible = False
                Button1.Visible = False
                Button5.Visible = False
                Button6.Visible = True
                FillCenter()
            End If
        End Sub

#End Region

#Region "DiaryFixTextBoxDetails"

        ''' <summary>
        ''' Runs the given query on the shared Database.Connection and writes column 0 into the
        ''' first box and column 1 into the second, one trimmed value per line. Both boxes are
        ''' cleared first, so they end up empty if the query returns no rows or fails.
        ''' </summary>
        Private Sub FillRichTextBoxesForDiaryFixedDetail(ByVal query As String, ByVal SockTextBoxUnique1 As RichTextBox,
                                                         ByVal enTextBoxUnique1 As RichTextBox)
            Try
                Database.OpenConnection()

                SockTextBoxUnique1.Clear()
                enTextBoxUnique1.Clear()

                Using cmd As New SQLiteCommand(query, Database.Connection)
                    Using reader As SQLiteDataReader = cmd.ExecuteReader()
                        Dim sockTextBuilder As New StringBuilder()
                        Dim enTextBuilder As New StringBuilder()
                        Dim index As Integer = 0
                        While reader.Read()
                            Dim sockValue As String = reader(0)?.ToString()?.Trim()
                            Dim nambarValue As String = reader(1)?.ToString()?.Trim()

                            ' Add values to StringBuilder if they are not null or empty
                            If Not String.IsNullOrWhiteSpace(sockValue) Then
                                ' The separator test uses the row counter rather than builder
                                ' length. If the first row's value is blank and the second row
                                ' holds "X", the text becomes a line break followed by "X".
                                If index > 0 Then
                                    sockTextBuilder.AppendLine()
                                End If
                                sockTextBuilder.Append(sockValue)
                            End If

                            If Not String.IsNullOrWhiteSpace(nambarValue) Then
                                If index > 0 Then
                                    enTextBuilder.AppendLine()
                                End If
                                enTextBuilder.Append(nambarValue)
                            End If

                            index += 1
                        End While

                        SockTextBoxUnique1.Text = sockTextBuilder.ToString()
                        enTextBoxUnique1.Text = enTextBuilder.ToString()
                    End Using
                End Using
            Catch ex As Exception
                MessageBox.Show(StringTable.CachedString1092() & ex.Message, StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End Sub

        ''' <summary>
        ''' Adds every non-blank first-column value from the query to the target combo box without
        ''' clearing it first. The Finally block closes the shared Database.Connection whether the
        ''' read succeeded or not.
        ''' </summary>
        Private Sub FillTypingNote(ByVal query As String, ByVal target As ComboBox)
            Try
                Database.OpenConnection()

                Using cmd As New SQLiteCommand(query, Database.Connection)
                    Using reader As SQLiteDataReader = cmd.ExecuteReader()
                        While reader.Read()
                            Dim value As String = reader(0).ToString()

                            ' Add the value to the ComboBox if it's not null or empty
                            If Not String.IsNullOrWhiteSpace(value) Then
                                target.Items.Add(value)
                            End If
                        End While
                    End Using
                End Using

            Catch ex As Exception
                MessageBox.Show(StringTable.GetString87() & ex.Message, StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)

            Finally
                ' Make sure to close the connection
                If Database.Connection IsNot Nothing AndAlso Database.Connection.State = ConnectionState.Open Then
                    Database.Connection.Close()
                End If
            End Try
        End Sub

        ''' <summary>
        ''' Alignment applies only to the current selection, so all text is selected first. The
        ''' selection is then removed so nothing stays highlighted.
        ''' </summary>
        Private Sub PressTableDataCentered(ByVal rich As RichTextBox)
            rich.SelectAll()
            rich.SelectionAlignment = HorizontalAlignment.Center
            rich.DeselectAll()
        End Sub

        Private Sub CenterSectionText()
            PressTableDataCentered(_sectionTextBox)
        End Sub

#End Region

        ' Method to automatically size the RichTextBox
        Private Sub AutoSizeRichTextBox1(ByVal rich As RichTextBox, ByVal second As RichTextBox)
            If rich Is Nothing Then
                Return
            End If

            ' Calculate the required height based on the text content
            Dim requiredHeight As Integer = TextRenderer.MeasureText(rich.Text, rich.Font,
                New Size(rich.Width, Integer.MaxValue)).Height

            Dim maxHeight As Integer = 1000
            rich.Height = Math.Min(requiredHeight, maxHeight)

            ' Handle the second RichTextBox if provided
            If second IsNot Nothing Then
                requiredHeight = TextRenderer.MeasureText(second.Text, second.Font,
                                                          New Size(second.Width, Integer.MaxValue)).Height
                second.Height = Math.Min(requiredHeight, maxHeight)
            End If

        End Sub

        ''' <summary>
        ''' Forces a layout pass, marks the form for repaint, then repaints synchronously, so
        ''' changes show before control returns.
        ''' </summary>
        Private Sub RefreshLayout()
            PerformLayout()
            Invalidate()
            Refresh()
        End Sub

#Region "Data Base"

        ''' <summary>
        ''' Clears the body text, the section text and the combo box text.
        ''' </summary>
        Private Sub PressTableClear()
            _bodyTextBox.Text = String.Empty
            _sectionTextBox.Text = String.Empty
            ComboBox1.Text = String.Empty
        End Sub

        ''' <summary>
        ''' The body box text is stored as the note column by SaveAsNew and UpdateByName.
        ''' </summary>
        Private Function PressTableText() As String
            Return _bodyTextBox.Text
        End Function

#End Region

#Region "Save Other Edited Data On GDD Table"

        ''' <summary>
        ''' Inserts a new entry with eight parameters: the combo box text plus seven box values. On
        ''' success it confirms, sets DialogResult to OK and closes. On failure
        ''' Database.ErrorHandler.TryHandle gets the exception first, and the generic message
        ''' appears only when it returns False.
        ''' </summary>
        Private Sub SaveAsNew()
            Try
                Using myConnection As New SQLiteConnection(Database.SpecimenConnectionString)
                    myConnection.Open()
                    Dim textnote As String = PressTableText()
                    Using myCommand As New SQLiteCommand(StringTable.GetCachedString2184(), myConnection)
                        myCommand.Parameters.AddWithValue(StringTable.GetString277(), ComboBox1.Text)
                        myCommand.Parameters.AddWithValue(StringTable.GetString278(), _firNameTextBox.Text)
                        myCommand.Parameters.AddWithValue(StringTable.GetCachedString2185(), _titleTextBox.Text)
                        myCommand.Parameters.AddWithValue(StringTable.GetCachedString2186(), _identifierTextBox.Text)
                        myCommand.Parameters.AddWithValue(StringTable.GetCachedString2187(), _sectionTextBox.Text)
                        myCommand.Parameters.AddWithValue(StringTable.GetString279(), textnote)
                        myCommand.Parameters.AddWithValue(StringTable.CachedString1317(), _addressTextBox.Text)
                        myCommand.Parameters.AddWithValue(StringTable.GetString282(), _detailsTextBox.Text)
                        myCommand.ExecuteNonQuery()
                        MessageBox.Show(StringTable.GetCachedString2188(), StringTable.CachedString1117(), MessageBoxButtons.OK, MessageBoxIcon.Information)
                        ' Set DialogResult and close the form
                        DialogResult = DialogResult.OK
                        Close()
                    End Using
                End Using
            Catch ex As Exception
                If Not Database.ErrorHandler.TryHandle(ex, StringTable.GetString320()) Then
                    MessageBox.Show(StringTable.GetString109() & ex.Message, StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End Try
        End Sub

        ''' <summary>
        ''' Runs the update command with the same eight parameters as SaveAsNew. The GetString277
        ''' value, taken from the combo box text, is also the only parameter the delete uses. When
        ''' no row is affected an error is shown and the form stays open for correction.
        ''' </summary>
        Private Sub UpdateByName()
            Try
                Using myConnection As New SQLiteConnection(Database.SpecimenConnectionString)
                    myConnection.Open()
                    Dim textnote As String = PressTableText()
                    Using myCommand As New SQLiteCommand(StringTable.GetCachedString2189(), myConnection)
                        myCommand.Parameters.AddWithValue(StringTable.GetString277(), ComboBox1.Text)
                        myCommand.Parameters.AddWithValue(StringTable.GetString278(), _firNameTextBox.Text)
                        myCommand.Parameters.AddWithValue(StringTable.GetCachedString2185(), _titleTextBox.Text)
                        myCommand.Parameters.AddWithValue(StringTable.GetCachedString2186(), _identifierTextBox.Text)
                        myCommand.Parameters.AddWithValue(StringTable.GetCachedString2187(), _sectionTextBox.Text)
                        myCommand.Parameters.AddWithValue(StringTable.GetString279(), textnote)
                        myCommand.Parameters.AddWithValue(StringTable.CachedString1317(), _addressTextBox.Text)
                        myCommand.Parameters.AddWithValue(StringTable.GetString282(), _detailsTextBox.Text)
                        If myCommand.ExecuteNonQuery() > 0 Then
                            MessageBox.Show(StringTable.GetCachedString2190(), StringTable.CachedString1117(), MessageBoxButtons.OK, MessageBoxIcon.Information)
                            ' Set DialogResult and close the form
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

#End Region

#Region "DeleteRecord"

        ''' <summary>
        ''' Deletes the entry whose key matches the combo box text. Zero affected rows shows an
        ''' error and keeps the form open. Success reports through Database.MessageService, sets
        ''' DialogResult to OK and closes.
        ''' </summary>
        Private Sub DeleteRecord()
            Try
                Using myConnection As New SQLiteConnection(Database.SpecimenConnectionString)
                    myConnection.Open()
                    Using myCommand As New SQLiteCommand(StringTable.GetCachedString2191(), myConnection)
                        myCommand.Parameters.AddWithValue(StringTable.GetString277(), ComboBox1.Text)
                        If myCommand.ExecuteNonQuery() > 0 Then
                            Database.MessageService.ShowInfo(StringTable.GetCachedString2192())
                            ' Set DialogResult and close the form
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

#End Region

#Region "PaperSizeLogic"

        ''' <summary>
        ''' Maps PrintSettings.PaperSizeIndex 0 or 1 onto the list. Any other value leaves the
        ''' selection at -1, and BuildLiveOfficerTemplate then falls back to the first paper name.
        ''' </summary>
        Public Sub SelectPaperSize()
            If FrmDashboard.PrintSettings.PaperSizeIndex = 0 Then
                ddpaper.SelectedIndex = 0
            ElseIf FrmDashboard.PrintSettings.PaperSizeIndex = 1 Then
                ddpaper.SelectedIndex = 1
            End If
        End Sub

#End Region

#Region "Font"

        ''' <summary>
        ''' Fills the font picker without triggering a restyle: the guard flag is set and the
        ''' handler removed, the list is filled and a selection made, then both are restored.
        ''' Remove-then-add keeps a single subscription across repeated calls.
        ''' </summary>
        Private Sub LoadFontList()
            If FontComboBox Is Nothing Then Exit Sub

            rtbLoadingFont = True
            RemoveHandler FontComboBox.SelectedIndexChanged, AddressOf FontComboBox_SelectedIndexChanged
            FontComboBox.DropDownStyle = ComboBoxStyle.DropDownList
            FontComboBox.Items.Clear()

            Using installedFonts As New InstalledFontCollection()
                ' Family names are sorted case-insensitively in the current culture. The
                ' InstalledFontCollection is disposed by the Using block.
                For Each family As FontFamily In installedFonts.Families.OrderBy(Function(f) f.Name,
                    StringComparer.CurrentCultureIgnoreCase)
                    FontComboBox.Items.Add(family.Name)
                Next
            End Using

            ' Panel font first, then the editor font, then the default
            Dim desiredFont As String = Panel4?.Font?.FontFamily?.Name
            ' Preference order is Panel4's font, then the body box font, then
            ' StringTable.GetString0().
            If desiredFont Is Nothing Then desiredFont = If(_bodyTextBox?.Font?.FontFamily?.Name, StringTable.GetString0())

            Dim desiredSelectedIndex As Integer = -1
            For index As Integer = 0 To FontComboBox.Items.Count - 1
                ' Matching ignores case with ordinal comparison. If no name matches, the first
                ' installed font is selected, or -1 when the list is empty.
                If String.Equals(FontComboBox.Items(index)?.ToString(), desiredFont, StringComparison.OrdinalIgnoreCase) Then
                    desiredSelectedIndex = index
                    Exit For
                End If
            Next

            FontComboBox.SelectedIndex = If(desiredSelectedIndex >= 0, desiredSelectedIndex, If(FontComboBox.Items.Count > 0, 0, -1))
            ' Falls back to the desired name when nothing could be selected, so the export still
            ' has a font name.
            selectedEditorFontName = If(FontComboBox.SelectedItem?.ToString(), desiredFont)

            AddHandler FontComboBox.SelectedIndexChanged, AddressOf FontComboBox_SelectedIndexChanged
            rtbLoadingFont = False
        End Sub

        Private Sub FontComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
            ' Ignored while LoadFontList is filling the list, when nothing is selected, or when
            ' Panel4 is missing.
            If rtbLoadingFont OrElse (FontComboBox?.SelectedItem Is Nothing OrElse Panel4 Is Nothing) Then Return

            Dim desiredFontName As String = FontComboBox.SelectedItem.ToString()

            Try
                ' The FontFamily constructor throws ArgumentException for a name that is not
                ' installed. The empty catch then leaves both the fonts and selectedEditorFontName
                ' unchanged.
                Using family As New FontFamily(desiredFontName)
                    selectedEditorFontName = family.Name
                    ApplyEditorFamily(Panel4, family)
                End Using
            Catch
            End Try

        End Sub

        ''' <summary>
        ''' Applies the family to the target and then to every descendant, depth first.
        ''' </summary>
        Private Sub ApplyEditorFamily(ByVal target As Control, ByVal family As FontFamily)
            If target Is Nothing OrElse family Is Nothing Then Return

            ApplyFontFamily(target, family)
            For Each child As Control In target.Controls
                ApplyEditorFamily(child, family)
            Next
        End Sub

        ''' <summary>
        ''' Grids are handled only through their cell styles and return early, so the grid's own
        ''' Font is not replaced. Other controls keep size, style and unit. The Font constructor
        ''' throws when a family lacks the current style, and that failure is swallowed for that
        ''' control only.
        ''' </summary>
        Private Shared Sub ApplyFontFamily(ByVal target As Control, ByVal family As FontFamily)
            If target Is Nothing OrElse family Is Nothing Then Return

            Try
                Dim grid As DataGridView = TryCast(target, DataGridView)
                If grid IsNot Nothing Then
                    ApplyGridFontFamily(grid, family)
                    Return
                End If

                Dim current As Font = target.Font
                If current Is Nothing Then Return

                target.Font = New Font(family, current.Size, current.Style, current.Unit)
            Catch
            End Try
        End Sub

        ''' <summary>
        ''' Updates the grid's default, header and row-header styles. Column and row styles are
        ''' touched only when HasDefaultCellStyle is true, because reading DefaultCellStyle would
        ''' otherwise create an empty style object. Per-cell styles are not changed.
        ''' </summary>
        Private Shared Sub ApplyGridFontFamily(ByVal grid As DataGridView, ByVal family As FontFamily)
            ApplyCellStyleFontFamily(grid.DefaultCellStyle, family)
            ApplyCellStyleFontFamily(grid.ColumnHeadersDefaultCellStyle, family)
            ApplyCellStyleFontFamily(grid.RowHeadersDefaultCellStyle, family)

            For Each column As DataGridViewColumn In grid.Columns
                If column.HasDefaultCellStyle Then
                    ApplyCellStyleFontFamily(column.DefaultCellStyle, family)
                End If
            Next

            For Each row As DataGridViewRow In grid.Rows
                If row.HasDefaultCellStyle Then
                    ApplyCellStyleFontFamily(row.DefaultCellStyle, family)
                End If
            Next
        End Sub

        Private Shared Sub ApplyCellStyleFontFamily(ByVal style As DataGridViewCellStyle, ByVal family As FontFamily)
            ' A style with no font of its own is skipped, so it keeps inheriting from its parent
            ' style.
            If style?.Font Is Nothing Then Return

            Try
                Dim current As Font = style.Font
                style.Font = New Font(family, current.Size, current.Style, current.Unit)
            Catch
            End Try
        End Sub

#End Region

#Region "MainTextPrinting"

        ''' <summary>
        ''' Uses the picked font, then Panel4's font, then StringTable.GetString1556(). One
        ''' substring is replaced before the name is appended into the HTML.
        ''' </summary>
        Private Function GetEditorFontName() As String
            Dim fontName As String
            If Not String.IsNullOrWhiteSpace(selectedEditorFontName) Then
                fontName = selectedEditorFontName
            Else
                fontName = If(Panel4?.Font?.FontFamily?.Name, StringTable.GetString1556())
            End If
            Return fontName.Replace(StringTable.GetString1461(), StringTable.GetCachedString2193())
        End Function

        ' Builds the printable HTML page from the current control values
        Private Function BuildLiveOfficerTemplate() As String
            ' A missing paper selection falls back to the first paper name.
            Dim paper As String = If(ddpaper?.SelectedItem?.ToString(), StringTable.CachedString1061())
            Dim fontName As String = GetEditorFontName()
            ' Body and details go through Escape and then a further replacement. The other fields
            ' are only HTML-encoded.
            Dim bodyHtml As String = Escape(_bodyTextBox.Text).Replace(StringTable.GetCachedText633(), StringTable.GetCachedText634())
            Dim detailsHtml As String = Escape(_detailsTextBox.Text).Replace(StringTable.GetCachedText633(), StringTable.GetCachedText634())
            ' Only the second paper name selects the alternative page CSS; every other value,
            ' including the fallback, uses the default fragment.
            Dim pageSizeCss As String = If(paper = StringTable.CachedString1070(), StringTable.CachedString1125(), StringTable.CachedString1124())

            Dim html As New StringBuilder()
            html.Append(StringTable.GetCachedString2194())
            html.Append(If(paper = StringTable.CachedString1070(), StringTable.CachedString1127(), StringTable.CachedString1061()))
            html.Append(StringTable.GetCachedString2195())
            html.Append(pageSizeCss)
            html.Append(StringTable.GetCachedString2196())
            html.Append(fontName)
            html.Append(StringTable.GetCachedString2197())
            html.Append(HttpUtility.HtmlEncode(Label1.Text))
            html.Append(StringTable.GetCachedString2198())
            html.Append(HttpUtility.HtmlEncode(_firNameTextBox.Text))
            html.Append(StringTable.GetCachedString2199())
            html.Append(HttpUtility.HtmlEncode(Label18.Text))
            html.Append(StringTable.GetCachedString2198())
            html.Append(HttpUtility.HtmlEncode(_titleTextBox.Text))
            html.Append(StringTable.GetCachedString2200())
            ' When the identifier box is Nothing, StringTable.GetString246() is encoded in its
            ' place.
            html.Append(HttpUtility.HtmlEncode(If(_identifierTextBox?.Text, StringTable.GetString246())))
            html.Append(StringTable.GetCachedString2201())
            html.Append(HttpUtility.HtmlEncode(Label22.Text))
            html.Append(StringTable.GetCachedString2202())
            html.Append(HttpUtility.HtmlEncode(_sectionTextBox.Text))
            html.Append(StringTable.GetCachedString2203())
            html.Append(bodyHtml)
            html.Append(StringTable.GetCachedString2204())
            html.Append(HttpUtility.HtmlEncode(_addressTextBox.Text))
            html.Append(StringTable.GetCachedString2205())
            html.Append(detailsHtml)
            html.Append(StringTable.GetCachedString2206())
            Return html.ToString()
        End Function

        ''' <summary>
        ''' Empty or Nothing returns an empty string. The two regex passes run on the raw text,
        ''' before encoding. The four literal replacements run on the HTML-encoded text, so their
        ''' search strings must match encoded output, and what they insert is not encoded again.
        ''' </summary>
        Private Function Escape(ByVal text As String) As String
            If String.IsNullOrEmpty(text) Then Return String.Empty
            Dim encoded As String = Regex.Replace(text, StringTable.CachedString1148(), StringTable.CachedString1149())
            encoded = Regex.Replace(encoded, StringTable.CachedString1150(), StringTable.CachedString1151())
            encoded = HttpUtility.HtmlEncode(encoded)
            encoded = encoded.Replace(StringTable.CachedString1152(), StringTable.CachedString1153())
            encoded = encoded.Replace(StringTable.CachedString1154(), StringTable.CachedString1155())
            encoded = encoded.Replace(StringTable.CachedString1156(), StringTable.CachedString1157())
            encoded = encoded.Replace(StringTable.CachedString1158(), StringTable.CachedString1159())
            Return encoded
        End Function

        ''' <summary>
        ''' Writes the page to a fixed file name in the temp folder, so each export overwrites the
        ''' previous one. The file is written as UTF-8 through File.WriteAllText. Shell execute
        ''' opens it with whatever program handles its extension. Any failure shows a message.
        ''' </summary>
        Public Sub ExportAndOpen()
            Try
                Dim template As String = BuildLiveOfficerTemplate()
                Dim fp As String = Path.Combine(Path.GetTempPath(), StringTable.CachedString1160())
                File.WriteAllText(fp, template, Encoding.UTF8)

                Process.Start(New ProcessStartInfo() With {.FileName = fp, .UseShellExecute = True})
            Catch ex As Exception
                MessageBox.Show(StringTable.CachedString1161() & ex.Message)
            End Try
        End Sub

#End Region

        ''' <summary>
        ''' Reruns the placeholder pass. Tokens replaced earlier are gone, so only tokens still
        ''' present, for example in newly loaded text, are filled.
        ''' </summary>
        Private Sub Button6_Click(ByVal sender As Object, ByVal e As EventArgs)
            LoadPressTableDataSecond()
        End Sub

        Private Sub FirEditForm_Load_1(ByVal sender As Object, ByVal e As EventArgs)
        End Sub

        Private Sub Button9_Click(ByVal sender As Object, ByVal e As EventArgs)
        End Sub

        Private Sub _bodyTextBox_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        End Sub

    End Class
End Namespace
