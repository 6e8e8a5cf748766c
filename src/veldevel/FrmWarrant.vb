' Edits one document record tied to an FIR and fills its template text with values about that FIR
' and its people. The constructor decides the mode from the grid row passed in. With a row, the
' stored record is loaded and the Update button is shown; without one, the user picks a template
' from a combo box and saves with Submit. On Load, the FIR details are fetched by FIRID and copied
' into paired text boxes. Placeholder tokens in the two rich text boxes are then replaced with FIR
' fields and with rows read from the accused and arrested grids on the owning AddInfo form. Saving
' goes through the shared Connection, template lookups open their own connection, and Preview
' turns the form into HTML and opens it from the temp folder.
Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Web
Imports App.Strings.StringTable
Imports FirEditing.Database

Namespace veldevel
''' <summary>
''' Shared state is FIRID, DhcID, MyFirDetails and the two row references. Load depends on the
''' constructor having already set FIRID and AddInfo.
''' </summary>
Public Class FrmWarrant
    ''' <summary>
    ''' Holds the type name given to the constructor. It is compared with GetString332() to decide
    ''' whether the template combo is filled, and it is joined into the query text in
    ''' Load_CmbPPSTNNo and LoadDetails.
    ''' </summary>
    Private DhcType As String
    Private DpiCorrection As Single = 1.0F
    Private TitleFont As Font = New Font(GetString0(), 13)
    Private TxtFont As Font = New Font(GetString0(), 11)
    Private DhcPreviewFormat As StringFormat = New StringFormat(StringFormatFlags.DirectionRightToLeft)
    Private UpdatedControlStates As Dictionary(Of Control, Boolean) = New Dictionary(Of Control, Boolean)
    ''' <summary>
    ''' Holds the same string as the first item that Load adds to CmbPapersize.
    ''' </summary>
    Private DefaultPaperSize As String = CachedString1061()
    Dim AddInfo As FrmAddInfo
    ''' <summary>
    ''' SrcRow decides the mode in SetControlVisibility and Load. SelectedRow is set to the same row
    ''' and supplies the record id when UpdateKhyalat runs.
    ''' </summary>
    Dim SrcRow As System.Windows.Forms.DataGridViewRow
    ''' <summary>
    ''' DhcID is the id of this document record; FIRID is the id of the parent FIR, or -1 when
    ''' neither this row nor AddInfo.SelectedRow gives one.
    ''' </summary>
    Dim DhcID As Integer
    Dim FIRID As Integer
    Dim i As Integer
    Dim Ch As Integer
    Dim Selectrow As Boolean
    Public Property MyFirDetails As FirDetails
    Public Property SelectedRow As DataGridViewRow

    ''' <summary>
    ''' InitializeComponent must run first, because every later step touches designer controls.
    ''' Handlers are wired here and not in the designer, so the typeName captured below reaches the
    ''' combo handler.
    ''' </summary>
    Public Sub New(row As DataGridViewRow, addInfoForm As FrmAddInfo, dhcTypeName As String)
        InitializeComponent()

        StyleSecondaryButtons(Me, {BtnPreview})
        StylePrimaryButtons(Me, {BtnSubmit, BtnUpdate})

        AddInfo = addInfoForm
        SrcRow = row
        SelectedRow = row
        StyleFeedbackButtons(Me, {BtnFeedbk})

        DhcType = dhcTypeName
        ' The lambda captures dhcTypeName, so each change of selection queries the table for this
        ' form's type without reading the field.
        AddHandler CmbNCCWPPSTNNo.SelectedIndexChanged, Sub(sender, e) DhcType_SelectedIndexChanged(sender, e, dhcTypeName)
        AddHandler Load, AddressOf Dhc_Sincho_Load

        ' The template list is filled only for this one type; for any other type the combo stays
        ' empty, even though it is shown in new mode.
        If DhcType = GetString332() Then
            Load_CmbPPSTNNo(dhcTypeName)
        End If

        SetControlVisibility()
        ' Removing the handler before adding it leaves exactly one subscription, even if the same
        ' handler was already attached, so one click never saves twice.
        RemoveHandler BtnSubmit.Click, AddressOf Submit_Click
        AddHandler BtnSubmit.Click, AddressOf Submit_Click

        RemoveHandler BtnUpdate.Click, AddressOf BtnUpdate_Click
        AddHandler BtnUpdate.Click, AddressOf BtnUpdate_Click
        AddHandler BtnPreview.Click, Sub(sender, e) SaveHtmlAndPrintPreview()
        AddHandler BtnCancel.Click, AddressOf Cancel_Click

        ' In edit mode both ids come from the row and the stored text is loaded straight away.
        ' Load later reads the same cells and reloads the text again.
        If SelectedRow IsNot Nothing Then
            FIRID = Convert.ToInt32(SelectedRow.Cells(GetString873()).Value)
            DhcID = Convert.ToInt32(SelectedRow.Cells(GetCachedText474()).Value)
            LoadFIRDetails(DhcID)
        Else
            ' For example, when AddInfo has no selected row, FIRID becomes -1, and Load passes -1
            ' to GetFirDetailsById.
            FIRID = If(AddInfo.SelectedRow IsNot Nothing, Convert.ToInt32(AddInfo.SelectedRow.Cells(GetString62()).Value), -1)
        End If
    End Sub


    Private Sub Dhc_Sincho_Load()
        Dim currentRow As DataGridViewRow = SelectedRow
    End Sub

    ''' <summary>
    ''' Each FIR field is written into every text box that shows it, so the main half and the mock
    ''' half of the preview print the same value. When details is Nothing, no box is changed.
    ''' </summary>
    Private Sub Dhc_Sincho_Load(details As FirDetails)
        Me.MyFirDetails = details

        If Me.MyFirDetails IsNot Nothing Then
            For Each txt In {TxtFIRNo, MockTxtFIRNo}
                txt.Text = Me.MyFirDetails.FIRNO
            Next
            For Each txt In {TxtPS, MockTxtPS, TxtMockPS, MockPS}
                txt.Text = Me.MyFirDetails.PS
            Next
            For Each txt In {TxtDate, MockTxtDate}
                txt.Text = Me.MyFirDetails.FIRDATE
            Next
            For Each txt In {TxtOffence, MockTxtOffence}
                txt.Text = Me.MyFirDetails.Offence
            Next
            For Each txt In {TxtDist, Mocktxtdist}
                txt.Text = Me.MyFirDetails.DISTRICT
            Next
        End If
    End Sub


    ''' <summary>
    ''' Load runs after the constructor, so FIRID, SrcRow and AddInfo are already set. The AddInfo
    ''' panels are refreshed in both branches so that the grids read by the placeholder code are
    ''' current.
    ''' </summary>
    Private Sub Dhc_Sincho_Load(sender As Object, e As EventArgs)
        Me.Text = GetString875()
        BtnSubmit.Image = ImageLoader.LoadImage(GetString70())
        BtnUpdate.Image = ImageLoader.LoadImage(GetString71())
        BtnCancel.Image = ImageLoader.LoadImage(GetString72())
        BtnPreview.Image = ImageLoader.LoadImage(CachedString1063())
        Me.Icon = ImageLoader.LoadIcon(GetString73())


        ' The lookup uses the FIRID from the constructor. In edit mode the reassignment below
        ' reads the same cell, so the value does not change.
        MyFirDetails = GetFirDetailsById(FIRID)
        If SrcRow IsNot Nothing Then
            FIRID = Convert.ToInt32(SrcRow.Cells(GetString873()).Value)
            DhcID = Convert.ToInt32(SrcRow.Cells(GetCachedText474()).Value) ' Set DhcID from selected row
            LoadFIRDetails(DhcID)
            Dhc_Sincho_Load(MyFirDetails)
            ' Placeholders are applied after the stored text is loaded, so any tokens left in the
            ' saved text are filled from the current FIR and grid data.
            ApplyPlaceholders()
            AddInfo.RefreshFirPanel()
            AddInfo.RefreshArrestedPanel()
            AddInfo.RefreshAccusedPanel()
        Else
            FIRID = If(AddInfo.SelectedRow IsNot Nothing, Convert.ToInt32(AddInfo.SelectedRow.Cells(GetString62()).Value), -1)
            ' In new mode both rich text boxes are still empty here, so substitution waits until a
            ' template is picked.
            Dhc_Sincho_Load(MyFirDetails)

            AddInfo.RefreshFirPanel()
            AddInfo.RefreshArrestedPanel()
            AddInfo.RefreshAccusedPanel()
            If DhcType = GetString332() Then
                ' The list is opened at once so the user picks a template first; that selection is
                ' what loads and fills the text.
                CmbNCCWPPSTNNo.DroppedDown = True
            End If
        End If
        ConfigureRichTextBox(RTBMockDhc)
        ConfigureRichTextBox(MockDhcAddInfo)
        ' The items are added before SelectPaperSize, which picks an item by index and needs both
        ' items to exist.
        CmbPapersize.Items.Add(CachedString1061())
        CmbPapersize.Items.Add(CachedString1070())
        SelectPaperSize()
    End Sub
    ''' <summary>
    ''' Only indexes 0 and 1 are mapped. Any other stored value leaves the combo with no selection,
    ''' and PreviewDocument then falls back to CachedString1061().
    ''' </summary>
    Public Sub SelectPaperSize()
        If FrmDashboard.PrintSettings.PaperSizeIndex = 0 Then
            CmbPapersize.SelectedIndex = 0
        ElseIf FrmDashboard.PrintSettings.PaperSizeIndex = 1 Then
            CmbPapersize.SelectedIndex = 1
        End If
    End Sub
    ''' <summary>
    ''' Addkhyalat catches its own errors, so this handler only reports exceptions that escape from
    ''' it.
    ''' </summary>
    Private Sub Submit_Click(sender As Object, e As EventArgs)
        Try
            Addkhyalat()
        Catch ex As Exception
            MessageBox.Show(CachedString1071() & ex.Message, GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub BtnUpdate_Click(sender As Object, e As EventArgs)
        Try
            UpdateKhyalat()
        Catch ex As Exception
            MessageBox.Show(CachedString1072() & ex.Message, GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub Cancel_Click(sender As Object, e As EventArgs)
        Close()
    End Sub

    ''' <summary>
    ''' Opens its own connection to SpecimenConnectionString instead of the shared Connection. The
    ''' combo is cleared first, so repeated calls do not duplicate items. On an error the combo
    ''' keeps whatever rows were added before the failure.
    ''' </summary>
    Private Sub Load_CmbPPSTNNo(typeName As String)
        Try
            CmbNCCWPPSTNNo.Items.Clear()
            Using connection As SQLite.SQLiteConnection = New SQLite.SQLiteConnection(SpecimenConnectionString)
                connection.Open()

                ' Construct your SQL query
                Dim query As String = CachedString1074() & typeName
                Using command As SQLite.SQLiteCommand = New SQLite.SQLiteCommand(query, connection)
                    Using reader As SQLite.SQLiteDataReader = command.ExecuteReader()
                        While reader.Read()
                            Dim templateName As String = reader(GetString270()).ToString()
                            CmbNCCWPPSTNNo.Items.Add(templateName)
                        End While
                    End Using
                End Using
            End Using
        Catch ex As Exception
            MessageBox.Show(CachedString1075() & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the shared Connection and adds the first column of each row, skipping blank values.
    ''' Finally closes the connection whether or not the read succeeded.
    ''' </summary>
    Private Sub LoadDetailsB(selectQuery As String, comboBox As ComboBox)
        Try
            comboBox.Items.Clear()
            OpenConnection()
            Using cmd As New SQLite.SQLiteCommand(selectQuery, Connection)
                Using reader As SQLite.SQLiteDataReader = cmd.ExecuteReader()
                    While reader.Read()
                        Dim value As String = reader(0).ToString()

                        If Not String.IsNullOrWhiteSpace(value) Then
                            comboBox.Items.Add(value)
                        End If
                    End While
                End Using
            End Using
        Catch ex As Exception
            MessageBox.Show(GetString87() & ex.Message, GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If Connection IsNot Nothing AndAlso Connection.State = ConnectionState.Open Then
                Connection.Close()
            End If
        End Try
    End Sub


    ''' <summary>
    ''' The sender is cast rather than assumed, so a missing selection gives Nothing and leads to
    ''' the warning instead of an exception.
    ''' </summary>
    Private Sub DhcType_SelectedIndexChanged(sender As Object, e As EventArgs, typeName As String)
        Dim selectedItemText As String = TryCast(sender, ComboBox)?.SelectedItem?.ToString()
        If Not String.IsNullOrEmpty(selectedItemText) Then
            ' LoadDetails already calls ApplyPlaceholders and UpdateRtbCases itself, so the two
            ' calls below run them a second time on the loaded text.
            LoadDetails(typeName, selectedItemText, RTBMockDhc, MockDhcAddInfo)
            ApplyPlaceholders()
            UpdateRtbCases()
        Else
            MessageBox.Show(CachedString1076(), GetString347(), MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    ''' <summary>
    ''' The RichTextBox parameters share the field names; the only caller passes those same two
    ''' controls. The type name picks the table, and the selected template name is bound as a
    ''' parameter. Only the first matching row is read.
    ''' </summary>
    Private Sub LoadDetails(typeName As String, selectedValue As String, RTBMockDhc As RichTextBox, MockDhcAddInfo As RichTextBox)
        Try
            Using connection As SQLite.SQLiteConnection = New SQLite.SQLiteConnection(SpecimenConnectionString)
                connection.Open()
                Using command As SQLite.SQLiteCommand = New SQLite.SQLiteCommand(GetString2825() & typeName & CachedString1078(), connection)
                    command.Parameters.AddWithValue(GetString277(), selectedValue)

                    Using reader As SQLite.SQLiteDataReader = command.ExecuteReader()
                        If reader.Read() Then
                            RTBMockDhc.Text = If(reader(GetString272())?.ToString(), String.Empty)
                            MockDhcAddInfo.Text = If(reader(GetString274())?.ToString(), String.Empty)
                        Else
                            ' When no template row matches, both boxes keep their earlier text,
                            ' and the placeholder steps below still run on it.
                            MessageBox.Show(CachedString1079() & typeName & CachedString1080())
                        End If
                        LblNotesinfo()
                        ApplyPlaceholders()
                        UpdateRtbCases()
                    End Using
                End Using
            End Using
        Catch ex As Exception
            MessageBox.Show(CachedString1081() & typeName & CachedString1082() & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Joins the trimmed first-column values that are not blank, one per line, with no trailing
    ''' newline. For example, rows " A ", "" and "B" give "A", then a line break, then "B": no break
    ''' goes before the first value, and the blank row is skipped.
    ''' </summary>
    Private Sub LoadDetails(selectQuery As String, targetRtb As RichTextBox)
        Try
            OpenConnection()
            targetRtb.Clear()
            Using cmd As New SQLite.SQLiteCommand(selectQuery, Connection)
                Using reader As SQLite.SQLiteDataReader = cmd.ExecuteReader()
                    Dim sb As New StringBuilder()
                    Dim count As Integer = 0 ' Track valid entries
                    While reader.Read()
                        Dim value As String = reader(0)?.ToString()?.Trim()

                        ' Ensure only valid, non-empty values are appended
                        If Not String.IsNullOrWhiteSpace(value) Then
                            If count > 0 Then
                                sb.AppendLine()
                            End If
                            sb.Append(value)
                            count += 1
                        End If
                    End While
                    targetRtb.Text = sb.ToString() ' Only final sb content gets set
                End Using
            End Using
        Catch ex As Exception
            MessageBox.Show(GetCachedString2226() & ex.Message, GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Needs FIR details and at least one rich text box with text; otherwise it shows a message and
    ''' changes nothing. Order matters: the reset comes first, then the FIR fields in both boxes,
    ''' then the accused values (main box only), then the arrested values in both boxes.
    ''' </summary>
    Private Sub ApplyPlaceholders()
        If MyFirDetails Is Nothing OrElse (String.IsNullOrEmpty(RTBMockDhc.Text) AndAlso String.IsNullOrEmpty(MockDhcAddInfo.Text)) Then
            MessageBox.Show(CachedString1083())
            Return
        End If

        ' Ensure the database is open
        ResetPlaceholders()

        ' Process FIR details using RichTextBoxes
        ReplaceFirPlaceholders(RTBMockDhc, MyFirDetails)
        ReplaceFirPlaceholders(MockDhcAddInfo, MyFirDetails)

        ApplyAccusedValues()

        UpdateRtbCases()

    End Sub
    ''' <summary>
    ''' Each token is CachedString1084() + key + GetCachedText522(). Its replacement is the grid
    ''' value wrapped in GetString1461() on both sides. Replace swaps every occurrence, and setting
    ''' Text rewrites the box as plain text.
    ''' </summary>
    Private Sub UpdateRtbCases()
        Dim updatedValues As Dictionary(Of String, String) = ReadMockRtbArrested()

        If updatedValues.Count > 0 Then
            For Each updatePair In updatedValues
                Dim previousValue As String = CachedString1084() & updatePair.Key & GetCachedText522()
                Dim updatedValue As String = GetString1461() & updatePair.Value & GetString1461()

                If RTBMockDhc.Text.Contains(previousValue) Then
                    RTBMockDhc.Text = RTBMockDhc.Text.Replace(previousValue, updatedValue)
                End If
                ' Also update MockDhcAddInfo
                If MockDhcAddInfo.Text.Contains(previousValue) Then
                    MockDhcAddInfo.Text = MockDhcAddInfo.Text.Replace(previousValue, updatedValue)
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Looks up a panel by name among AddInfo's direct child controls, then the arrested grid
    ''' inside that panel. If either is not found, the dictionary is empty and no tokens are
    ''' replaced.
    ''' </summary>
    Private Function ReadMockRtbArrested() As Dictionary(Of String, String)
        Dim updatedValues As New Dictionary(Of String, String)()
        Try
            If AddInfo IsNot Nothing Then
                Dim dGVControlPanel As Panel = TryCast(AddInfo.Controls(GetString117()), Panel)
                If dGVControlPanel IsNot Nothing Then
                    Dim dgvMasterArrested As DataGridView = TryCast(dGVControlPanel.Controls(GetCachedText657()), DataGridView)
                    If dgvMasterArrested IsNot Nothing Then
                        For Each rowArrested As DataGridViewRow In dgvMasterArrested.Rows
                            Dim arrestedCellParentage As DataGridViewCell = rowArrested.Cells(GetCachedText385())
                            Dim arrestedNameCell As DataGridViewCell = rowArrested.Cells(GetString89())
                            Dim arrestedOldnameCell As DataGridViewCell = rowArrested.Cells(GetString90())
                            Dim arrestedAliasCell As DataGridViewCell = rowArrested.Cells(GetString91())
                            Dim arrestedAge As DataGridViewCell = rowArrested.Cells(GetString93())
                            ' Each key is CachedString1087() followed by the row's parentage
                            ' value, so when two rows share a parentage, the later row's name
                            ' wins.
                            If arrestedCellParentage IsNot Nothing AndAlso arrestedNameCell IsNot Nothing AndAlso arrestedOldnameCell IsNot Nothing Then
                                ' A row whose parentage cell holds no value throws here. The catch
                                ' below shows a message, and the entries gathered before that row
                                ' are still returned.
                                Dim key As String = CachedString1087() & arrestedCellParentage.Value.ToString()
                                ' A missing name falls back to GetString246(). The old name, alias
                                ' and age cells are read, but none of them goes into the value.
                                Dim value As String = If(arrestedNameCell.Value?.ToString()?.Trim(), GetString246())
                                updatedValues(key) = If(value, String.Empty)
                            End If
                        Next
                    End If
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(CachedString1086() & ex.Message, GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        Return updatedValues
    End Function

    ''' <summary>
    ''' Unlike UpdateRtbCases, this replaces tokens only in RTBMockDhc and inserts the value without
    ''' wrapping it.
    ''' </summary>
    Private Sub ApplyAccusedValues()
        Dim updatedValues As Dictionary(Of String, String) = ReadMockRtbAccused()

        If updatedValues.Count > 0 Then
            For Each updatePair In updatedValues
                Dim previousValue As String = CachedString1084() & updatePair.Key & GetCachedText522()
                If RTBMockDhc.Text.Contains(previousValue) Then
                    RTBMockDhc.Text = RTBMockDhc.Text.Replace(previousValue, updatePair.Value)
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Reads the accused grid from the same panel. For each row it builds a base key and, when the
    ''' cells exist, two more keys formed by adding a suffix, for the old name and the CR number.
    ''' Values that are Nothing become empty strings.
    ''' </summary>
    Private Function ReadMockRtbAccused() As Dictionary(Of String, String)
        Dim updatedValues As New Dictionary(Of String, String)()
        Try
            If AddInfo IsNot Nothing Then
                Dim dGVControlPanel As Panel = TryCast(AddInfo.Controls(GetString117()), Panel)
                If dGVControlPanel IsNot Nothing Then
                    Dim dgvMasterAccused As DataGridView = TryCast(dGVControlPanel.Controls(GetCachedText640()), DataGridView)
                    If dgvMasterAccused IsNot Nothing Then
                        For Each rowAccused As DataGridViewRow In dgvMasterAccused.Rows
                            Dim accusedParentageCell As DataGridViewCell = rowAccused.Cells(GetCachedText390())
                            Dim accusedNameCell As DataGridViewCell = rowAccused.Cells(GetString261())
                            Dim accusedCell3 As DataGridViewCell = rowAccused.Cells(GetString262())
                            Dim accusedCell4 As DataGridViewCell = rowAccused.Cells(GetString263())
                            Dim accusedOldnameCell As DataGridViewCell = rowAccused.Cells(GetString266())
                            Dim accusedAliasCell As DataGridViewCell = rowAccused.Cells(GetString264())
                            Dim accusedCrNoCell As DataGridViewCell = rowAccused.Cells(GetString265())
                            If accusedParentageCell IsNot Nothing AndAlso accusedNameCell IsNot Nothing Then
                                Dim key As String = String.Concat(CachedString1088(), accusedParentageCell.Value.ToString())
                                Dim accusedName As String = If(accusedNameCell.Value?.ToString()?.Trim(), String.Empty)
                                Dim accusedAlias As String = If(accusedAliasCell?.Value?.ToString()?.Trim(), String.Empty)
                                ' For example, name "X" with a blank alias gives "X", while alias
                                ' "Y" gives "X", then CachedString1089(), then "Y".
                                Dim value As String = If(String.IsNullOrWhiteSpace(accusedAlias), accusedName, String.Concat(accusedName, CachedString1089(), accusedAlias))
                                updatedValues(key) = If(value, String.Empty)

                                If accusedOldnameCell IsNot Nothing Then
                                    Dim oldKey As String = String.Concat(key, CachedString1090())
                                    Dim oldValue As String = accusedOldnameCell.Value?.ToString()
                                    updatedValues(oldKey) = If(oldValue, String.Empty)
                                End If

                                If accusedCrNoCell IsNot Nothing Then
                                    Dim FirKey As String = String.Concat(key, CachedString1091())
                                    Dim FirValue As String = accusedCrNoCell.Value?.ToString()
                                    updatedValues(FirKey) = If(FirValue, String.Empty)
                                End If
                            End If
                        Next
                    End If
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(String.Concat(CachedString1086(), ex.Message), GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        Return updatedValues
    End Function

    Public Sub ResetState()
    End Sub

    ''' <summary>
    ''' A missing source row means a new record: Submit and the template combo are shown. A present
    ''' row means editing: Update is shown, and the combo is hidden because its text comes from the
    ''' stored record.
    ''' </summary>
    Private Sub SetControlVisibility()
        If SrcRow Is Nothing Then
            BtnSubmit.Visible = True
            BtnUpdate.Visible = False
            CmbNCCWPPSTNNo.Visible = True
            Return
        End If
        BtnSubmit.Visible = False
        BtnUpdate.Visible = True
        CmbNCCWPPSTNNo.Visible = False
        Dhc_Sincho_Load()
    End Sub

    ''' <summary>
    ''' Selecting all applies the alignment to every paragraph; deselecting afterwards leaves no
    ''' text highlighted.
    ''' </summary>
    Private Sub CenterRichTextBox(rtb As RichTextBox)
        rtb.SelectAll()
        rtb.SelectionAlignment = HorizontalAlignment.Center
        rtb.DeselectAll()
    End Sub

    Private Sub LblNotesinfo()
    End Sub

    ''' <summary>
    ''' Measures the wrapped height of the whole text at the box's current width and caps it. For
    ''' example, text that measures 1400 pixels sets the height to 1000.
    ''' </summary>
    Private Sub AdjustRecieptRichTextBoxHeight(rtb As RichTextBox)
        If rtb Is Nothing Then Return

        Dim lineHeight As Integer = TextRenderer.MeasureText(rtb.Text, rtb.Font, New Size(rtb.Width, Integer.MaxValue)).Height
        Dim maxHeight As Integer = 1000 ' Adjust as needed

        rtb.Height = Math.Min(lineHeight, maxHeight)
    End Sub


    ''' <summary>
    ''' Forces layout and repaints the form at once, instead of waiting for the next message loop
    ''' pass.
    ''' </summary>
    Private Sub UpdatePrintPreviewControls()
        PerformLayout()
        Invalidate()
        Refresh()
    End Sub

    ''' <summary>
    ''' Loads the stored document by its own id, not by FIR id, into the combo text and both rich
    ''' text boxes.
    ''' </summary>
    Private Sub LoadFIRDetails(dhcRecordId As Integer)
        Try
            OpenConnection()
            Using cmd As New SQLite.SQLiteCommand(GetCachedString3254(), Connection)
                cmd.Parameters.AddWithValue(GetString98(), dhcRecordId)
                Using reader As SQLite.SQLiteDataReader = cmd.ExecuteReader()
                    If reader.Read() Then
                        CmbNCCWPPSTNNo.Text = If(reader(GetString874())?.ToString(), String.Empty)
                        RTBMockDhc.Text = If(reader(GetString876())?.ToString(), String.Empty)
                        MockDhcAddInfo.Text = If(reader(GetString878())?.ToString(), String.Empty)
                    Else
                        ' When no row is found, the main text is cleared and the method returns;
                        ' the Finally block still closes the connection.
                        MessageBox.Show(CachedString1094() & dhcRecordId, CachedString1095(), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        ResetFirDetails()
                        Return
                    End If
                    LblNotesinfo()
                End Using
            End Using
        Catch ex As Exception
            MessageBox.Show(GetString87() & ex.Message, GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If Connection IsNot Nothing AndAlso Connection.State = ConnectionState.Open Then
                Connection.Close()
            End If
        End Try
    End Sub

    Private Sub ResetFirDetails()
        RTBMockDhc.Text = String.Empty
    End Sub

    ''' <summary>
    ''' The button is disabled for the length of the insert so a second click cannot save a
    ''' duplicate. The main text is saved after FIR substitution, and the additional info is saved
    ''' as it stands.
    ''' </summary>
    Private Sub Addkhyalat()
        BtnSubmit.Enabled = False
        Try
            OpenConnection()
            Dim DhcAddInfo As String = GetFirReplacedText() ' Replace using FIR record

            Using Cmd As New SQLite.SQLiteCommand(GetCachedString3255(), Connection)
                Cmd.Parameters.AddWithValue(GetCachedString3256(), CmbNCCWPPSTNNo.Text)
                Cmd.Parameters.AddWithValue(GetCachedString3257(), DhcAddInfo)
                Cmd.Parameters.AddWithValue(GetCachedString3258(), MockDhcAddInfo.Text)
                Cmd.Parameters.AddWithValue(GetString108(), FIRID)
                Cmd.ExecuteNonQuery()
            End Using
            ' DialogResult is set before Close, so a caller showing this as a dialog sees OK only
            ' after a successful insert.
            Me.DialogResult = DialogResult.OK
            AddInfo.PopulateMasterPersonalInfo()
            Me.Close()
        Catch ex As Exception
            MessageBox.Show(GetString109() & ex.Message, GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Restore the button states in the finally block
            BtnSubmit.Enabled = True

            If Connection IsNot Nothing AndAlso Connection.State = ConnectionState.Open Then
                Connection.Close()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Four literal replacements run in sequence on the main text only. The offence field is not
    ''' substituted here, and if a text box value contains a later token, that token is replaced
    ''' too.
    ''' </summary>
    Private Function GetFirReplacedText() As String
        Return RTBMockDhc.Text.Replace(CachedString1106(), TxtFIRNo.Text).
            Replace(CachedString1107(), TxtPS.Text).
            Replace(CachedString1108(), TxtDate.Text).
            Replace(CachedString1110(), TxtDist.Text)
    End Function


    ''' <summary>
    ''' The record id is read again from SelectedRow at save time. The main text is saved as shown,
    ''' without the GetFirReplacedText pass that Addkhyalat applies, and DialogResult is not set.
    ''' </summary>
    Private Sub UpdateKhyalat()
        Try
            OpenConnection()
            Dim recordId As Integer = Convert.ToInt32(SelectedRow.Cells(GetCachedText474()).Value)
            Using Cmd As New SQLite.SQLiteCommand(GetCachedString3259(), Connection)
                Cmd.Parameters.AddWithValue(GetCachedString3256(), CmbNCCWPPSTNNo.Text)
                Cmd.Parameters.AddWithValue(GetCachedString3257(), RTBMockDhc.Text)
                Cmd.Parameters.AddWithValue(GetCachedString3258(), MockDhcAddInfo.Text)
                Cmd.Parameters.AddWithValue(GetString108(), FIRID)
                Cmd.Parameters.AddWithValue(GetString98(), recordId)
                Cmd.ExecuteNonQuery()
            End Using

            AddInfo.PopulateMasterPersonalInfo()
            Me.Close()
        Catch ex As Exception
            Console.WriteLine(GetString112() & ex.Message)
            MessageBox.Show(GetString113() & ex.Message, GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If Connection IsNot Nothing AndAlso Connection.State = ConnectionState.Open Then
                Connection.Close()
            End If
        End Try
    End Sub


    ''' <summary>
    ''' Builds the same block twice: first with the main text, TxtOffence and TxtPS, then with the
    ''' additional info text and MockTxtOffence. Every label and text box value is HTML-encoded
    ''' before it is placed between the fixed markup fragments.
    ''' </summary>
    Private Function PreviewDocument() As String
        Dim selectedValue As String = If(CmbPapersize?.SelectedItem?.ToString(), CachedString1061())
        ' ProcessRichText already HTML-encodes, so these two values are joined below without a
        ' second HtmlEncode.
        Dim RecieptEncodedText As String = ProcessRichText(RTBMockDhc.Text).Replace(GetCachedText633(), GetCachedText634())
        Dim MockEncodedText As String = ProcessRichText(MockDhcAddInfo.Text).Replace(GetCachedText633(), GetCachedText634())

        ' Only the second paper item picks CachedString1125(); any other item, or no selection,
        ' picks CachedString1124().
        Dim PaperSizeATag As String = If(selectedValue = CachedString1070(), CachedString1125(), CachedString1124())

        Return GetCachedString3260() & PaperSizeATag & GetCachedString3261() &
            HttpUtility.HtmlEncode(Label29.Text) & GetCachedString2293() &
            HttpUtility.HtmlEncode(Label28.Text) & GetCachedString2295() &
            HttpUtility.HtmlEncode(Label27.Text) & GetString2793() &
            HttpUtility.HtmlEncode(Label26.Text) & GetCachedString3262() &
            HttpUtility.HtmlEncode(Label2.Text) & GetCachedString2293() &
            HttpUtility.HtmlEncode(TxtPS.Text) & GetCachedString2294() &
            HttpUtility.HtmlEncode(Label1.Text) & GetCachedString2293() &
            HttpUtility.HtmlEncode(TxtDist.Text) & GetCachedString2473() &
            HttpUtility.HtmlEncode(Label17.Text) & GetCachedString2293() &
            HttpUtility.HtmlEncode(TxtFIRNo.Text) & GetCachedString2294() &
            HttpUtility.HtmlEncode(Label7.Text) & GetCachedString2293() &
            HttpUtility.HtmlEncode(TxtDate.Text) & GetCachedString2294() &
            HttpUtility.HtmlEncode(Label5.Text) & GetCachedString2293() &
            HttpUtility.HtmlEncode(TxtOffence.Text) & GetCachedString3263() &
            HttpUtility.HtmlEncode(Label3.Text) & GetCachedString3264() &
            HttpUtility.HtmlEncode(LblkeepSafe.Text) & GetCachedString2293() &
            HttpUtility.HtmlEncode(Label4.Text) & GetCachedString2294() &
            HttpUtility.HtmlEncode(Label10.Text) & GetCachedString2293() &
            HttpUtility.HtmlEncode(LblFIRNo.Text) & GetCachedString3265() &
            HttpUtility.HtmlEncode(Label9.Text) & GetCachedString2293() &
            HttpUtility.HtmlEncode(MockTxtPS.Text) & GetCachedString2294() &
            HttpUtility.HtmlEncode(Label1.Text) & GetCachedString2293() &
            HttpUtility.HtmlEncode(TxtDist.Text) & GetCachedString3266() &
            RecieptEncodedText & GetString2796() &
            HttpUtility.HtmlEncode(Label14.Text) & GetCachedString2293() &
            HttpUtility.HtmlEncode(Label13.Text) & GetCachedString2294() &
            HttpUtility.HtmlEncode(Label8.Text) & GetCachedString2293() &
            HttpUtility.HtmlEncode(Label6.Text) & GetCachedString3267() &
            HttpUtility.HtmlEncode(Label29.Text) & GetCachedString2293() &
            HttpUtility.HtmlEncode(Label28.Text) & GetCachedString3268() &
            HttpUtility.HtmlEncode(Label27.Text) & GetString2793() &
            HttpUtility.HtmlEncode(Label26.Text) & GetCachedString3262() &
            HttpUtility.HtmlEncode(Label2.Text) & GetCachedString2293() &
            HttpUtility.HtmlEncode(TxtPS.Text) & GetCachedString2294() &
            HttpUtility.HtmlEncode(Label1.Text) & GetCachedString2293() &
            HttpUtility.HtmlEncode(TxtDist.Text) & GetCachedString2473() &
            HttpUtility.HtmlEncode(Label17.Text) & GetCachedString2293() &
            HttpUtility.HtmlEncode(TxtFIRNo.Text) & GetCachedString2294() &
            HttpUtility.HtmlEncode(Label7.Text) & GetCachedString2293() &
            HttpUtility.HtmlEncode(TxtDate.Text) & GetCachedString2294() &
            HttpUtility.HtmlEncode(Label5.Text) & GetCachedString2293() &
            HttpUtility.HtmlEncode(MockTxtOffence.Text) & GetCachedString3263() &
            HttpUtility.HtmlEncode(Label3.Text) & GetCachedString3264() &
            HttpUtility.HtmlEncode(LblkeepSafe.Text) & GetCachedString2293() &
            HttpUtility.HtmlEncode(Label4.Text) & GetCachedString2294() &
            HttpUtility.HtmlEncode(Label10.Text) & GetCachedString2293() &
            HttpUtility.HtmlEncode(LblFIRNo.Text) & GetCachedString3269() &
            HttpUtility.HtmlEncode(Label9.Text) & GetCachedString2293() &
            HttpUtility.HtmlEncode(MockTxtPS.Text) & GetCachedString2294() &
            HttpUtility.HtmlEncode(Label1.Text) & GetCachedString2293() &
            HttpUtility.HtmlEncode(TxtDist.Text) & GetCachedString3266() &
            MockEncodedText & GetCachedString3270() &
            HttpUtility.HtmlEncode(Label14.Text) & GetCachedString2293() &
            HttpUtility.HtmlEncode(Label13.Text) & GetCachedString2294() &
            HttpUtility.HtmlEncode(Label8.Text) & GetCachedString2293() &
            HttpUtility.HtmlEncode(Label6.Text) & GetCachedString3271()
    End Function

    ''' <summary>
    ''' The two regex passes run on the raw text, before encoding. The four literal replacements run
    ''' after HtmlEncode, so their search strings must match the encoded form. Nothing or empty text
    ''' gives an empty string.
    ''' </summary>
    Private Function ProcessRichText(text As String) As String
        If String.IsNullOrEmpty(text) Then Return String.Empty
        Return HttpUtility.HtmlEncode(Regex.Replace(Regex.Replace(text, CachedString1148(), CachedString1149()), CachedString1150(), CachedString1151())).
            Replace(CachedString1152(), CachedString1153()).
            Replace(CachedString1154(), CachedString1155()).
            Replace(CachedString1156(), CachedString1157()).
            Replace(CachedString1158(), CachedString1159())
    End Function
    ''' <summary>
    ''' The preview is written under a fixed file name in the temp folder, so each preview
    ''' overwrites the last one.
    ''' </summary>
    Private Sub SaveHtmlAndPrintPreview()
        Try
            Dim EncodedText As String = PreviewDocument()
            Dim TempFilePath As String = Path.Combine(Path.GetTempPath(), GetCachedString2252())
            ' Encoding.UTF8 writes a byte order mark at the start of the file.
            File.WriteAllText(TempFilePath, EncodedText, Encoding.UTF8)

            ' UseShellExecute lets the operating system open the HTML file with its associated
            ' program instead of running it as an executable.
            Dim psi As New ProcessStartInfo() With {
                .FileName = TempFilePath,
                .UseShellExecute = True
            }
            Process.Start(psi)


        Catch ex As Exception
            MessageBox.Show(CachedString1161() & ex.Message)
        End Try

    End Sub

    Private Sub Print(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Runs the placeholder substitution again, so values edited in the AddInfo grids since Load
    ''' reach the text.
    ''' </summary>
    Private Sub btnfeedbk_Click(sender As Object, e As EventArgs) Handles BtnFeedbk.Click
        ApplyPlaceholders()
    End Sub
End Class
End Namespace
