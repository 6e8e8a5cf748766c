' Shows and edits one FIR record from SQLite and exports it as an HTML report. The constructor
' takes a grid row, the owning FrmAddInfo form and a mode string. With a row, the ids come from
' the row's cells and the FIR number is loaded by id. Without a row, a combo box lists FIR
' numbers, and picking one pulls report texts into rich text boxes and fills their placeholders.
' The save buttons write the narrative back, with tokens replaced by panel values, then refresh
' the owner's grid and close; the database helpers share Database.Connection and close it in
' Finally blocks.
Imports System.Data.SQLite
Imports System.Drawing.Printing
Imports System.IO
Imports System.Text
Imports System.Web
Imports App.Strings
Imports veldevel

Namespace FirEditing
Partial Public Class FirDetailsForm
    ''' <summary>
    ''' Holds the mode string given to the constructor. It is compared with
    ''' StringTable.GetString316() to decide whether the FIR combo is filled and dropped down, and
    ''' it is appended to the query text in GetFillDataSQL and GetAccusedCombo.
    ''' </summary>
    Private username As String
    ''' <summary>
    ''' Set on Load from Database.GetFirDetailsById(FIRID); ApplyFirPlaceholders does nothing but
    ''' show a message while this is Nothing.
    ''' </summary>
    Private _MyFirDetails As Database.FirDetails
    ''' <summary>
    ''' Owner form. It supplies the fallback FIR id through its SelectedRow and the add-info grid
    ''' read by GetAddInfoValues, and it is told to reload through RefreshFirPanel and
    ''' FillSQLTableForFIRADdInfo.
    ''' </summary>
    Private NextFrmOpen_FirAddInfo As FrmAddInfo
    ''' <summary>
    ''' Set to the same row as SelectedRow in the constructor. This one picks the button layout and
    ''' the Load branch, while UpdateAddInfo reads SelectedRow.
    ''' </summary>
    Private SelectedRows As DataGridViewRow
    ''' <summary>
    ''' Taken from the passed row, else from the owner's selected row, else -1; it is bound as a
    ''' parameter in both UPDATE commands.
    ''' </summary>
    Private FIRID As Integer
    Private FIRADDINFOid As Integer
    Private formConstraint_Min As Integer
    Private formConstraint_Max As Integer
    Private ischecked As Boolean
    Private IsInEditMode As Boolean
    ''' <summary>
    ''' Shared, so one value is seen by every instance of this form; only this class can assign it
    ''' through the private setter of Rows.
    ''' </summary>
    Private Shared _rows As Object
    Private _SelectedRow As DataGridViewRow
    Public Property MyFirDetails() As Database.FirDetails
        Get
            Return _MyFirDetails
        End Get
        Set
            _MyFirDetails = Value
        End Set
    End Property
    Public Shared Property Rows As Object
        Get
            Return _rows
        End Get
        Private Set
            _rows = Value
        End Set
    End Property
    Public Property SelectedRow As DataGridViewRow
        Get
            Return _SelectedRow
        End Get
        Set
            _SelectedRow = Value
        End Set
    End Property
    Private fieldList As New List(Of String)
    Private currentScale As Single = 1.0F
    Private formControls As New Dictionary(Of Control, Boolean)
    ''' <summary>
    ''' Font family name comes from the string table, at a fixed 10-point size.
    ''' </summary>
    Private printFont As New Font(StringTable.GetString0(), 10.0F)
    ''' <summary>
    ''' Right-to-left layout; SavetableButton_PrintpdfButton replaces it with a fresh one aligned
    ''' Near, which in right-to-left text means the right edge.
    ''' </summary>
    Private printStringFormat As New StringFormat(StringFormatFlags.DirectionRightToLeft)
    ''' <summary>
    ''' Same string as the first paper-size item added on Load and as the fallback in
    ''' BuildHtmlReport.
    ''' </summary>
    Private defaultPaperSize As String = StringTable.CachedString1061()

    ''' <summary>
    ''' InitializeComponent must run first because the button and box fields styled and wired below
    ''' are created there. The Load handler runs later and reads the row again, so ids are set both
    ''' here and there.
    ''' </summary>
    Public Sub New(row As DataGridViewRow, addInfoForm As FrmAddInfo, mode As String)

        ' This call is required by the designer.
        InitializeComponent()
        Database.StyleSecondaryButtons(Me, New Button() {btnsave})
        Database.StylePrimaryButtons(Me, New Button() {btndelete, btnbackpanel})
        Database.StyleFeedbackButtons(Me, New Button() {btnprint})
        NextFrmOpen_FirAddInfo = addInfoForm
        SelectedRows = row
        SelectedRow = row
        username = mode
        ' The lambda captures mode so a selection can pass it on as the column name used by
        ' GetSearchFetchFromFIRTable.
        AddHandler cboFirNo.SelectedIndexChanged, Sub(sender, e) FirPanelSearchButton(sender, e, mode)
        AddHandler MyBase.Load, AddressOf InitializeFormData

        ' The FIR number list is filled only in the mode that equals this string; in other modes
        ' the combo starts empty.
        If username = StringTable.GetString316() Then
            GetFillDataSQL(mode)
        End If
        ' ConfigureButtons reads SelectedRows, so it has to come after the field is assigned
        ' above.
        ConfigureButtons()
        ' Each RemoveHandler before AddHandler leaves exactly one subscription from this code,
        ' even if the same handler was already attached. btndelete runs UpdateFir, btnbackpanel
        ' runs UpdateAddInfo, btnsave exports HTML, btnback shrinks the layout and btnaddinfo
        ' closes the form.
        RemoveHandler btndelete.Click, AddressOf Save_Click
        AddHandler btndelete.Click, AddressOf Save_Click
        RemoveHandler btnbackpanel.Click, AddressOf Savetable_Click
        AddHandler btnbackpanel.Click, AddressOf Savetable_Click
        RemoveHandler btnprint.Click, AddressOf PrintButton_Click
        AddHandler btnprint.Click, AddressOf PrintButton_Click
        AddHandler btnsave.Click, Sub(sender, e) ExportHtmlReport()
        AddHandler btnback.Click, AddressOf backpanel_Click
        AddHandler btnaddinfo.Click, AddressOf Close_Click
        AddHandler btnedit.Click, AddressOf BtnExpand_Click
        If SelectedRow IsNot Nothing Then
            ' Convert.ToInt32 throws if the cell holds DBNull or text that is not a number, and
            ' the exception escapes the constructor.
            FIRID = Convert.ToInt32(SelectedRow.Cells(StringTable.GetString813()).Value)
            FIRADDINFOid = Convert.ToInt32(SelectedRow.Cells(StringTable.GetCachedText458()).Value)
            GetFIRDetailsValuesFromData(FIRADDINFOid)
        Else
            FIRID = If(NextFrmOpen_FirAddInfo.SelectedRow IsNot Nothing, Convert.ToInt32(NextFrmOpen_FirAddInfo.SelectedRow.Cells(StringTable.GetString62()).Value), -1)
        End If
    End Sub


    Private Sub FillForm()
        Dim currentRow As DataGridViewRow = SelectedRow
    End Sub
    ''' <summary>
    ''' Copies the record's fields into the panel text boxes and keeps the record in MyFirDetails.
    ''' With Nothing the boxes keep whatever text they had.
    ''' </summary>
    Private Sub FIRPanel(details As Database.FirDetails)
        MyFirDetails = details
        If MyFirDetails IsNot Nothing Then
            txtFIRNo.Text = MyFirDetails.FIRNO
            txtPoliceStation.Text = MyFirDetails.PS
            rtbIOName.Text = MyFirDetails.iofficer
            txtFIRDate.Text = MyFirDetails.FIRDATE
            Me.rtbIOMobile.Text = MyFirDetails.iomobile
            Me.txtOffence.Text = MyFirDetails.Offence
            Me.txtDistrict.Text = MyFirDetails.DISTRICT
        End If
    End Sub
    ''' <summary>
    ''' Load handler. It loads images and the FIR record, then branches on whether a row was passed:
    ''' with a row it fills fields from the row's ids; without one it sets up typing to filter the
    ''' FIR combo.
    ''' </summary>
    Private Sub InitializeFormData(s As Object, e As EventArgs)

        Dim scale As Single = 1.0F
        ' With factor 1.0 sizes and positions stay the same, but every control still gets a new
        ' Font built from family and size only, so its style becomes regular.
        Call ScaleFont(Me, scale)

        Me.Text = StringTable.GetString703()
        btndelete.Image = Database.ImageLoader.LoadImage(StringTable.GetString70())
        btnbackpanel.Image = Database.ImageLoader.LoadImage(StringTable.GetString71())
        btnaddinfo.Image = Database.ImageLoader.LoadImage(StringTable.GetString72())
        btnsave.Image = Database.ImageLoader.LoadImage(StringTable.CachedString1063())
        btnback.Image = Database.ImageLoader.LoadImage(StringTable.CachedString1064())
        btnedit.Image = Database.ImageLoader.LoadImage(StringTable.GetString1422())
        Me.Icon = Database.ImageLoader.LoadIcon(StringTable.GetString73())
        ' Fetched with the FIRID set by the constructor, before FIRID is read again below, so the
        ' record always matches the constructor's id.
        MyFirDetails = Database.GetFirDetailsById(FIRID)

        '--------------- FOR FIR Details -------------------

        If SelectedRows IsNot Nothing Then
            '---------------- FIR_ID ----------------
            FIRID = Convert.ToInt32(SelectedRows.Cells(StringTable.GetString813()).Value)
            '----------------- ID FOR ADDING INFO ----------
            FIRADDINFOid = Convert.ToInt32(SelectedRows.Cells(StringTable.GetCachedText458()).Value)
            GetFIRDetailsValuesFromData(FIRADDINFOid)

            FIRPanel(MyFirDetails)
            ' The owner is refreshed only in the row branch, after this form's panel has been
            ' filled.
            NextFrmOpen_FirAddInfo.RefreshFirPanel()
            AddLetterToPrint()

        Else
            '-------------------- in this SelectedRow is empty------------------
            FIRID = If(NextFrmOpen_FirAddInfo.SelectedRow IsNot Nothing, Convert.ToInt32(NextFrmOpen_FirAddInfo.SelectedRow.Cells(StringTable.GetString62()).Value), -1)
            FIRPanel(MyFirDetails)
            ' Attached only when no row was passed, so typing filters the FIR list only in the
            ' picking mode.
            AddHandler cboFirNo.TextUpdate, AddressOf GetAccusedCombo
            If username = StringTable.GetString316() Then
                cboFirNo.DroppedDown = True
                Me.cboFirNo.Focus()

            End If
        End If
        Database.ConfigureRichTextBox(ettxtspecificallocalname)
        Database.ConfigureRichTextBox(etTxtNarrative)
        Database.ConfigureRichTextBox(etTxtProceedings)
        Database.ConfigureRichTextBox(etTxtFinalReport)
        Database.ConfigureRichTextBox(etTxtPhone)
        Database.ConfigureRichTextBox(etTxtNationality)
        Database.ConfigureRichTextBox(etTxtFather)
        ' Items are added on each Load. Index 0 and 1 line up with the
        ' PrintSettings.PaperSizeIndex values checked by SelectPaperSize.
        cboPaperSize.Items.Add(StringTable.CachedString1061())
        cboPaperSize.Items.Add(StringTable.CachedString1070())
        SelectPaperSize()
    End Sub

    Private Sub AddpanelSave_Click(s As Object, e As EventArgs)
    End Sub

    Private Sub FirPanel_KeyPress(s As Object, e As KeyPressEventArgs)

        Dim items As Char = e.KeyChar

    End Sub

    ''' <summary>
    ''' Only index 0 or 1 is mapped. Any other saved index leaves the combo at -1, so
    ''' BuildHtmlReport falls back to CachedString1061.
    ''' </summary>
    Public Sub SelectPaperSize()
        If FrmDashboard.PrintSettings.PaperSizeIndex = 0 Then
            cboPaperSize.SelectedIndex = 0
        ElseIf FrmDashboard.PrintSettings.PaperSizeIndex = 1 Then
            cboPaperSize.SelectedIndex = 1
        End If
    End Sub
    ''' <summary>
    ''' Builds a fresh PrintDocument bound to the preview dialog, with 50-unit margins on every side
    ''' (hundredths of an inch); it does not show the preview itself.
    ''' </summary>
    Private Sub SavetableButton_PrintpdfButton()
        PrintDocument1 = New PrintDocument()
        PrintPreviewDialog1.Document = PrintDocument1
        PrintDocument1.DefaultPageSettings.Margins = New Margins(50, 50, 50, 50)
        printStringFormat = New StringFormat(StringFormatFlags.DirectionRightToLeft)
        printStringFormat.Alignment = StringAlignment.Near
    End Sub
    ''' <summary>
    ''' Wraps UpdateFir so an exception that gets out of it is shown in an error box instead of
    ''' reaching the event loop.
    ''' </summary>
    Private Sub Save_Click(s As Object, e As EventArgs)
        Try
            UpdateFir()
        Catch ex As Exception
            MessageBox.Show(StringTable.CachedString1071() & ex.Message, StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub Savetable_Click(s As Object, e As EventArgs)
        Try
            UpdateAddInfo()
        Catch ex As Exception
            MessageBox.Show(StringTable.CachedString1072() & ex.Message, StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub Close_Click(s As Object, e As EventArgs)
        Me.Close()
    End Sub
    ''' <summary>
    ''' The scaling builds up from click to click. For example, two clicks turn a 10-point font into
    ''' 9 and then 8.1, and a width of 200 into 180 and then 162.
    ''' </summary>
    Private Sub backpanel_Click(s As Object, e As EventArgs)
        Dim scale As Single = 0.9F
        ScaleFont(Me, scale)
    End Sub
    Private Sub PrintButton_Click(s As Object, e As EventArgs)
        ApplyFirPlaceholders()
    End Sub
    ''' <summary>
    ''' Walks the control tree depth first. Child positions are relative to their parent, so they
    ''' shrink inside the already scaled parent. Fix truncates toward zero, so fractions are lost at
    ''' each call: a width of 105 at 0.9 gives 94.5, then 94.
    ''' </summary>
    Private Sub ScaleFont(control As Control, scale As Single)
        For Each ctrl As Control In control.Controls
            ' Scale the font size
            ctrl.Font = New Font(ctrl.Font.FontFamily, ctrl.Font.Size * scale)

            ' Scale the width and height of the control
            ctrl.Width = CInt(Fix(ctrl.Width * scale))
            ctrl.Height = CInt(Fix(ctrl.Height * scale))

            ' Scale the position of the control
            ctrl.Left = CInt(Fix(ctrl.Left * scale))
            ctrl.Top = CInt(Fix(ctrl.Top * scale))

            ' Recursively update the font size of child controls
            If ctrl.HasChildren Then
                ScaleFont(ctrl, scale)
            End If
        Next
    End Sub


    ''' <summary>
    ''' The mode string is appended to the query text, and each result row adds the value of column
    ''' GetString270 to the combo. The combo is not cleared first. On an error, the items added
    ''' before it stay in place and a message box is shown.
    ''' </summary>
    Private Sub GetFillDataSQL(s As String)
        Try
            Using conn As New SQLiteConnection(Database.SpecimenConnectionString)
                conn.Open()
                Using cmd As New SQLiteCommand(StringTable.CachedString1074() & s, conn)
                    Using reader As SQLiteDataReader = cmd.ExecuteReader()
                        While reader.Read()
                            Dim firNo As String = reader(StringTable.GetString270()).ToString()
                            cboFirNo.Items.Add(firNo)
                        End While
                    End Using
                End Using
            End Using
        Catch ex As Exception
            MessageBox.Show(StringTable.CachedString1075() & ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Runs on every keystroke in the combo: it queries all FIR numbers again and keeps those
    ''' containing the typed text, ignoring case. For example, typing "a1" keeps "A12" and "XA1" but
    ''' drops "B3". Empty text matches every item, since IndexOf of an empty string is 0. There is
    ''' no Try here, so a database error escapes the TextUpdate handler.
    ''' </summary>
    Private Sub GetAccusedCombo(sender As Object, e As EventArgs)

        Dim filterText As String = cboFirNo.Text
        Dim selectionStart As Integer = cboFirNo.SelectionStart
        Dim selectionLength As Integer = cboFirNo.SelectionLength


        Dim fullAccusedList As New List(Of String)()
        Using conn As New SQLiteConnection(Database.SpecimenConnectionString)
            conn.Open()
            Using cmd As New SQLiteCommand(StringTable.CachedString1074() & username, conn)
                Using reader As SQLiteDataReader = cmd.ExecuteReader()
                    While reader.Read()
                        fullAccusedList.Add(reader(StringTable.GetString270()).ToString())
                    End While
                End Using
            End Using
        End Using


        Dim filteredAccusedList As List(Of String) = fullAccusedList.Where(Function(item) item.IndexOf(filterText, StringComparison.OrdinalIgnoreCase) >= 0).ToList()


        ' BeginUpdate and EndUpdate stop the list repainting for each added item.
        cboFirNo.BeginUpdate()
        cboFirNo.Items.Clear()
        cboFirNo.Items.AddRange(filteredAccusedList.ToArray())
        cboFirNo.EndUpdate()


        ' Clearing and refilling Items can change the text and the caret, so the typed text and
        ' selection saved at the start are put back; otherwise the next keystroke would land in
        ' the wrong place.
        cboFirNo.Text = filterText

        cboFirNo.SelectionStart = selectionStart
        cboFirNo.SelectionLength = selectionLength

        cboFirNo.DroppedDown = True
    End Sub

    ''' <summary>
    ''' Uses the shared Database.Connection and closes it in Finally, even after an error. Only the
    ''' first column is read, blank values are skipped, and the combo is appended to, not cleared.
    ''' </summary>
    Private Sub GetDisplayDataFromSQL(s As String, cbobox As ComboBox)
        Try
            Call Database.OpenConnection()

            Using cmd As New SQLiteCommand(s, Database.Connection)
                Using reader As SQLiteDataReader = cmd.ExecuteReader()
                    While reader.Read()
                        ' Get the data
                        Dim dataValue As String = reader(0).ToString()
                        If Not String.IsNullOrWhiteSpace(dataValue) Then
                            ' Add to combo box
                            cbobox.Items.Add(dataValue)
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

    Private Sub FirPanelSearchButton(s As Object, e As EventArgs, osname As String)
        ' Gives Nothing if the sender is not a ComboBox or nothing is selected, and that leads to
        ' the warning branch.
        Dim searchText As String = TryCast(s, ComboBox)?.SelectedItem?.ToString()

        If Not String.IsNullOrEmpty(searchText) Then
            ' osname is the captured mode string, passed on as the column to match on.
            GetSearchFetchFromFIRTable(osname, searchText, etTxtInitialReport, etTxtNarrative, etTxtProceedings, ettxtspecificallocalname, etTxtFinalReport)
            ApplyFirPlaceholders()
        Else
            MessageBox.Show(StringTable.CachedString1076(), StringTable.GetString347(), MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    ''' <summary>
    ''' The column name is joined into the command text, while the searched value is bound as the
    ''' GetString277 parameter. Only the first matching row is read. A DBNull column becomes an
    ''' empty string through ToString. AddLetterToPrint runs whether or not a row was found.
    ''' </summary>
    Private Sub GetSearchFetchFromFIRTable(whereColumn As String, itemText As String, initialReportBox As RichTextBox, narrativeBox As RichTextBox, proceedingsBox As RichTextBox, localNameBox As RichTextBox, finalReportBox As RichTextBox)
        Try
            Using conn As New SQLiteConnection(Database.SpecimenConnectionString)
                conn.Open()
                Using cmd As New SQLiteCommand(StringTable.GetString1423() & whereColumn & StringTable.CachedString1078(), conn)
                    cmd.Parameters.AddWithValue(StringTable.GetString277(), itemText)
                    Using reader As SQLiteDataReader = cmd.ExecuteReader()
                        If reader.Read() Then
                            initialReportBox.Text = If(reader(StringTable.GetString271())?.ToString(), String.Empty)
                            narrativeBox.Text = If(reader(StringTable.GetString272())?.ToString(), String.Empty)
                            proceedingsBox.Text = If(reader(StringTable.GetString1424())?.ToString(), String.Empty)
                            localNameBox.Text = If(reader(StringTable.GetString1425())?.ToString(), String.Empty)
                            finalReportBox.Text = If(reader(StringTable.GetString1426())?.ToString(), String.Empty)
                        Else
                            MessageBox.Show(StringTable.CachedString1079() & whereColumn & StringTable.CachedString1080())
                        End If
                        AddLetterToPrint()
                    End Using
                End Using
            End Using
        Catch ex As Exception
            MessageBox.Show(StringTable.CachedString1081() & whereColumn & StringTable.CachedString1082() & ex.Message)
        End Try
    End Sub

    Private Sub BtnExpand_Click(s As Object, e As EventArgs)
        IsInEditMode = Not IsInEditMode
    End Sub

    Private Sub ApplyFirPlaceholders()
        ' Placeholder replacement needs a loaded record and at least one of these seven boxes to
        ' be non-empty. etTxtInitialReport is neither checked nor replaced.
        If MyFirDetails Is Nothing OrElse (String.IsNullOrEmpty(etTxtNarrative.Text) AndAlso String.IsNullOrEmpty(etTxtProceedings.Text) AndAlso String.IsNullOrEmpty(etTxtNationality.Text) AndAlso String.IsNullOrEmpty(etTxtPhone.Text) AndAlso String.IsNullOrEmpty(etTxtFather.Text) AndAlso String.IsNullOrEmpty(ettxtspecificallocalname.Text) AndAlso String.IsNullOrEmpty(etTxtFinalReport.Text)) Then
            MessageBox.Show(StringTable.CachedString1083())
            Return
        End If
        ' State is reset before any box is processed, so each run starts the same way whatever
        ' earlier runs did.
        Database.ResetPlaceholders()
        Database.ReplaceFirPlaceholders(etTxtNarrative, MyFirDetails)
        Database.ReplaceFirPlaceholders(etTxtProceedings, MyFirDetails)
        Database.ReplaceFirPlaceholders(ettxtspecificallocalname, MyFirDetails)
        Database.ReplaceFirPlaceholders(etTxtFinalReport, MyFirDetails)
        Database.ReplaceFirPlaceholders(etTxtFather, MyFirDetails)
        Database.ReplaceFirPlaceholders(etTxtNationality, MyFirDetails)
        Database.ReplaceFirPlaceholders(etTxtPhone, MyFirDetails)
        ' Runs last, so the add-info tokens are replaced in the narrative after the FIR tokens.
        ReplaceAddInfoPlaceholders()
    End Sub

    ''' <summary>
    ''' Each key from GetAddInfoValues, which already carries the GetString1427 prefix, is wrapped
    ''' in the CachedString1084 and GetCachedText522 strings and replaced only in the narrative box.
    ''' The Contains check avoids reassigning Text when there is nothing to replace.
    ''' </summary>
    Private Sub ReplaceAddInfoPlaceholders()
        Dim values As Dictionary(Of String, String) = GetAddInfoValues()
        If values.Count > 0 Then
            For Each pair As KeyValuePair(Of String, String) In values
                Dim placeholder As String = StringTable.CachedString1084() & pair.Key & StringTable.GetCachedText522()
                If etTxtNarrative.Text.Contains(placeholder) Then
                    etTxtNarrative.Text = etTxtNarrative.Text.Replace(placeholder, pair.Value)
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Reads the owner's grid row by row. The key is GetString1427 plus the key cell's value. The
    ''' value is trimmed, or GetString246 when the cell is Nothing. A detail entry is stored under
    ''' key plus GetString1428. A later row with the same key overwrites an earlier one.
    ''' </summary>
    Private Function GetAddInfoValues() As Dictionary(Of String, String)
        Dim values As New Dictionary(Of String, String)()
        Try
            If NextFrmOpen_FirAddInfo IsNot Nothing Then
                ' The name indexer of ControlCollection returns Nothing when no child has that
                ' name, so a missing panel or grid yields an empty dictionary.
                Dim infoPanel As Panel = TryCast(NextFrmOpen_FirAddInfo.Controls(StringTable.GetString117()), Panel)
                If infoPanel IsNot Nothing Then
                    Dim grid As DataGridView = TryCast(infoPanel.Controls(StringTable.GetString1043()), DataGridView)
                    If grid IsNot Nothing Then
                        For Each gridRow As DataGridViewRow In grid.Rows
                            Dim keyCell As DataGridViewCell = gridRow.Cells(StringTable.GetString349())
                            Dim valueCell As DataGridViewCell = gridRow.Cells(StringTable.GetString1044())
                            Dim detailCell As DataGridViewCell = gridRow.Cells(StringTable.GetString1045())
                            If keyCell IsNot Nothing AndAlso valueCell IsNot Nothing Then
                                ' If the key cell's Value is Nothing, ToString throws. The catch
                                ' below shows a message and the entries collected so far are still
                                ' returned.
                                Dim key As String = StringTable.GetString1427() & keyCell.Value.ToString()
                                Dim value As String = If(valueCell.Value?.ToString()?.Trim(), StringTable.GetString246())
                                values(key) = If(value, String.Empty)
                                If detailCell IsNot Nothing Then
                                    Dim detailKey As String = key & StringTable.GetString1428()
                                    Dim detail As String = detailCell.Value?.ToString()
                                    values(detailKey) = If(detail, String.Empty)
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
    ''' The FIR combo is shown only when no row was passed, so the user can pick a record. In both
    ''' cases btnsave is shown and btndelete, btnbackpanel and btnedit are hidden.
    ''' </summary>
    Private Sub ConfigureButtons()
        If SelectedRows Is Nothing Then
            btndelete.Visible = False
            btnbackpanel.Visible = False
            cboFirNo.Visible = True
            btnsave.Visible = True
            btnedit.Visible = False
            Return
        End If
        btndelete.Visible = False
        btnbackpanel.Visible = False
        cboFirNo.Visible = False
        btnsave.Visible = True
        btnedit.Visible = False
        FillForm()
    End Sub

    ''' <summary>
    ''' Splits the first two result columns into the two boxes, one trimmed value per line, skipping
    ''' blanks. The line break depends on the row index, not on whether text was written yet. For
    ''' example, rows ("", "b") and ("a", "c") give the first box a leading empty line, then "a".
    ''' </summary>
    Private Sub LoadTwoColumnText(s As String, firstBox As RichTextBox, secondBox As RichTextBox)
        Try
            Database.OpenConnection()
            firstBox.Clear()
            secondBox.Clear()
            Using cmd As New SQLiteCommand(s, Database.Connection)
                Using reader As SQLiteDataReader = cmd.ExecuteReader()
                    Dim firstText As New StringBuilder()
                    Dim secondText As New StringBuilder()
                    Dim rowIndex As Integer = 0
                    While reader.Read()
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
    ''' Sets each box's height to its wrapped text height at the current width, capped at 3000
    ''' pixels. For example, text measuring 4200 pixels tall gets 3000. Any Nothing argument skips
    ''' all three.
    ''' </summary>
    Private Sub RichTextSortForPrint(_finalReport As RichTextBox, _proceedingDone As RichTextBox, _narrative As RichTextBox)
        If _finalReport Is Nothing OrElse _proceedingDone Is Nothing OrElse _narrative Is Nothing Then
            Exit Sub
        End If
        Dim textHeight As Integer = TextRenderer.MeasureText(_finalReport.Text, _finalReport.Font, New Size(_finalReport.Width, Integer.MaxValue)).Height
        Dim maxHeight As Integer = 3000
        _finalReport.Height = Math.Min(textHeight, maxHeight)
        Dim textHeight1 As Integer = TextRenderer.MeasureText(_proceedingDone.Text, _proceedingDone.Font, New Size(_proceedingDone.Width, Integer.MaxValue)).Height
        _proceedingDone.Height = Math.Min(textHeight1, maxHeight)
        Dim textHeight2 As Integer = TextRenderer.MeasureText(_narrative.Text, _narrative.Font, New Size(_narrative.Width, Integer.MaxValue)).Height
        _narrative.Height = Math.Min(textHeight2, maxHeight)
    End Sub

    Private Sub AlignTextAuto(rtb As RichTextBox)
        ' SelectionAlignment applies only to the selected paragraphs, so everything is selected
        ' first. AddLetter later reads this alignment to choose centered drawing.
        rtb.SelectAll() ' Select all text
        rtb.SelectionAlignment = HorizontalAlignment.Center ' Align text to center
        rtb.DeselectAll() ' Deselect all text
    End Sub

    ''' <summary>
    ''' Called after each data load so the four report boxes are centered before printing or export.
    ''' </summary>
    Private Sub AddLetterToPrint()
        AlignTextAuto(etTxtNarrative)
        AlignTextAuto(etTxtProceedings)
        AlignTextAuto(ettxtspecificallocalname)
        AlignTextAuto(etTxtFinalReport)
    End Sub

    Private Sub EditPanelData()
        Me.PerformLayout()
        Me.Invalidate()
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Loads only the FIR number into the combo for the given add-info id. When nothing is found,
    ''' it warns, clears fields and returns. Finally still closes the connection, but
    ''' AddLetterToPrint and RichTextSortForPrint are skipped.
    ''' </summary>
    Private Sub GetFIRDetailsValuesFromData(id As Integer)
        Try
            Call Database.OpenConnection()
            Using cmd As New SQLiteCommand(StringTable.GetString1429(), Database.Connection)

                cmd.Parameters.AddWithValue(StringTable.GetString98(), id)

                Using reader As SQLiteDataReader = cmd.ExecuteReader()
                    If reader.Read() Then

                        cboFirNo.Text = If(reader(StringTable.GetString814())?.ToString(), String.Empty)

                    Else
                        MessageBox.Show(StringTable.CachedString1094() & id.ToString(), StringTable.CachedString1095(), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        ResetFields()
                        Return
                    End If

                    AddLetterToPrint()
                End Using
            End Using
            RichTextSortForPrint(etTxtFinalReport, etTxtProceedings, etTxtNarrative)
        Catch ex As Exception
            MessageBox.Show(StringTable.GetString87() & ex.Message, StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If Database.Connection IsNot Nothing AndAlso Database.Connection.State = ConnectionState.Open Then
                Database.Connection.Close()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Clears only the narrative, proceedings and combo text; the other boxes keep their content.
    ''' </summary>
    Private Sub ResetFields()

        etTxtNarrative.Text = String.Empty
        etTxtProceedings.Text = String.Empty
        cboFirNo.Text = String.Empty

    End Sub

    ''' <summary>
    ''' btndelete is disabled during the update to block repeat clicks, and Finally enables it again
    ''' on success or error. DialogResult is set to OK before the owner reloads and the form closes,
    ''' so a caller using ShowDialog gets OK.
    ''' </summary>
    Private Sub UpdateFir()
        btndelete.Enabled = False
        Try
            Call Database.OpenConnection()

            Dim concatenatedText As String = GetConcatenatedText()

            Using cmd As New SQLiteCommand(StringTable.GetString1430(), Database.Connection)
                cmd.Parameters.AddWithValue(StringTable.GetString1431(), cboFirNo.Text)

                cmd.Parameters.AddWithValue(StringTable.GetString1432(), concatenatedText)

                cmd.Parameters.AddWithValue(StringTable.GetString108(), FIRID)
                cmd.ExecuteNonQuery()

            End Using
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            NextFrmOpen_FirAddInfo.FillSQLTableForFIRADdInfo()
            Me.Close()
        Catch ex As Exception
            MessageBox.Show(StringTable.GetString109() & ex.Message, StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            btndelete.Enabled = True
            If Database.Connection IsNot Nothing AndAlso Database.Connection.State = ConnectionState.Open Then
                Database.Connection.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Chained replacements put the panel's FIR number, police station, date and district in place
    ''' of four tokens. Each Replace changes every occurrence of its token.
    ''' </summary>
    Private Function GetConcatenatedText() As String
        Return etTxtNarrative.Text.Replace(StringTable.CachedString1106(), txtFIRNo.Text).Replace(StringTable.CachedString1107(), txtPoliceStation.Text).Replace(StringTable.CachedString1108(), txtFIRDate.Text).Replace(StringTable.CachedString1110(), txtDistrict.Text)
    End Function
    Private Sub UpdateAddInfo()
        Try
            Call Database.OpenConnection()


            Dim concatenatedText As String = GetConcatenatedText()


            ' Needs SelectedRow. When the form was opened without a row, this throws
            ' NullReferenceException, which the catch reports, and nothing is written.
            Dim addInfoId As Integer = Convert.ToInt32(SelectedRow.Cells(StringTable.GetCachedText458()).Value)


            ' Binds the same three parameters as UpdateFir plus the add-info id. Unlike UpdateFir,
            ' it does not set DialogResult before closing.
            Using cmd As New SQLiteCommand(StringTable.GetString1433(), Database.Connection)
                cmd.Parameters.AddWithValue(StringTable.GetString1431(), cboFirNo.Text)
                cmd.Parameters.AddWithValue(StringTable.GetString1432(), concatenatedText)
                cmd.Parameters.AddWithValue(StringTable.GetString108(), FIRID)

                cmd.Parameters.AddWithValue(StringTable.GetString98(), addInfoId)
                cmd.ExecuteNonQuery()

            End Using

            NextFrmOpen_FirAddInfo.FillSQLTableForFIRADdInfo()

            Me.Close()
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
    ''' Draws the box's text at the given origin, in a rectangle the size of the control, right to
    ''' left. It is centered when the box's selection alignment is Center, otherwise placed Near,
    ''' which here is the right edge. When newpage is False nothing is drawn.
    ''' </summary>
    Private Sub AddLetter(_gr As PrintPageEventArgs, _Compalint As RichTextBox, _xScale As Integer, _yScale As Integer, newpage As Boolean)
        If newpage = False Then
            Exit Sub
        End If


        Dim rect As New Rectangle(_xScale, _yScale, _Compalint.Width, _Compalint.Height)
        Dim format As New StringFormat(StringFormatFlags.DirectionRightToLeft)
        If _Compalint.SelectionAlignment = HorizontalAlignment.Center Then
            format.Alignment = StringAlignment.Center
        End If

        _gr.Graphics.DrawString(_Compalint.Text, _Compalint.Font, Brushes.Black, rect, format)

    End Sub

    ''' <summary>
    ''' Draws the text once, right to left, with tab stops every 30 units. LineLimit keeps partly
    ''' visible last lines out of the box.
    ''' </summary>
    Private Sub DrawJustifiedLine(g As Graphics, text As String, font As Font, box As RectangleF)

        Dim lineFormat As New StringFormat(StringFormatFlags.DirectionRightToLeft) With {
            .Alignment = StringAlignment.Near,
            .LineAlignment = StringAlignment.Near,
            .Trimming = StringTrimming.None,
            .FormatFlags = StringFormatFlags.LineLimit Or StringFormatFlags.MeasureTrailingSpaces Or StringFormatFlags.DirectionRightToLeft
        }


        Dim tabStops() As Single = {30}
        lineFormat.SetTabStops(0F, tabStops)


        g.DrawString(text, font, Brushes.Black, box, lineFormat)
    End Sub

    ''' <summary>
    ''' Spreads the words over the box width, placing them from the right edge leftward. For
    ''' example, box width 300 with word widths 50, 60 and 70 gives spacing (300-180)/2 = 60, so the
    ''' words start at x 250, 130 and 0. Only spaces split words.
    ''' </summary>
    Private Sub DrawJustifiedText(g As Graphics, text As String, font As Font, box As RectangleF)

        Dim words As String() = text.Split(New [Char]() {" "c}, StringSplitOptions.RemoveEmptyEntries)
        If words.Length = 0 Then Return


        Dim totalWordWidth As Single = 0
        For Each word As String In words
            totalWordWidth += g.MeasureString(word, font).Width
        Next


        ' Dividing a Single by zero for a single word gives Infinity instead of throwing, and the
        ' next check sets it to 0. When the words are wider than the box, the spacing is negative
        ' and words overlap.
        Dim spaceWidth As Single = (box.Width - totalWordWidth) / (words.Length - 1)
        If words.Length = 1 Then
            spaceWidth = 0
        End If


        Dim xPos As Single = box.Right


        For i As Integer = 0 To words.Length - 1
            Dim word As String = words(i)
            Dim wordWidth As Single = g.MeasureString(word, font).Width

            xPos -= wordWidth
            g.DrawString(word, font, Brushes.Black, xPos, box.Top)


            If i < words.Length - 1 Then
                xPos -= spaceWidth
            End If
        Next
    End Sub

    Private Sub FirDetailsForm_Load(s As Object, e As EventArgs)
    End Sub

    Public Function BuildHtmlReport() As String
        ' When no paper size is selected, CachedString1061 is used, the same as the first combo
        ' item.
        Dim paperSize As String = If(cboPaperSize?.SelectedItem?.ToString(), StringTable.CachedString1061())
        AppHelpers.Encrypt256(AppHelpers.ComputeSHA256(Database.Username))
        ' The selected size picks one of two page-size strings; any value other than
        ' CachedString1070 gets CachedString1124.
        Dim pageSize As String = If(paperSize = StringTable.CachedString1070(), StringTable.CachedString1125(), StringTable.CachedString1124())
        ' Every label and box text is HTML-encoded before it is joined in. Multi-line boxes then
        ' get the GetCachedText633 to GetCachedText634 replacement, applied after encoding so the
        ' inserted text is not encoded again.
        Return StringTable.GetString1434() &
            If(paperSize = StringTable.CachedString1070(), StringTable.CachedString1127(), StringTable.CachedString1061()) &
            StringTable.GetString1435() & pageSize &
            StringTable.GetString1537() & HttpUtility.HtmlEncode(lblipolicestation.Text) &
            StringTable.GetString1439() & HttpUtility.HtmlEncode(lblFIRNo.Text) &
            StringTable.CachedString1130() & HttpUtility.HtmlEncode(txtFIRNo.Text) &
            StringTable.CachedString1136() & HttpUtility.HtmlEncode(lblDOIofFIR.Text) &
            StringTable.CachedString1130() & HttpUtility.HtmlEncode(txtFIRDate.Text) &
            StringTable.CachedString1136() & HttpUtility.HtmlEncode(lblOffence.Text) &
            StringTable.CachedString1130() & HttpUtility.HtmlEncode(txtOffence.Text) &
            StringTable.GetString1538() & HttpUtility.HtmlEncode(lblPoliceStation.Text) &
            StringTable.CachedString1130() & HttpUtility.HtmlEncode(txtPoliceStation.Text) &
            StringTable.CachedString1136() & HttpUtility.HtmlEncode(lblResidence.Text) &
            StringTable.CachedString1130() & HttpUtility.HtmlEncode(TxtOffenceArea.Text) &
            StringTable.CachedString1136() & HttpUtility.HtmlEncode(lblDetails.Text) &
            StringTable.CachedString1130() & HttpUtility.HtmlEncode(TxtAccusedName.Text) &
            StringTable.GetString1539() & HttpUtility.HtmlEncode(lblIOName.Text) &
            StringTable.CachedString1130() & HttpUtility.HtmlEncode(rtbIOName.Text) &
            StringTable.CachedString1136() & HttpUtility.HtmlEncode(lblIOMobileno.Text) &
            StringTable.CachedString1130() & HttpUtility.HtmlEncode(rtbIOMobile.Text) &
            StringTable.CachedString1136() & HttpUtility.HtmlEncode(lblExtraInfo.Text) &
            StringTable.CachedString1130() & HttpUtility.HtmlEncode(txtExtraInfo.Text) &
            StringTable.GetString1540() & HttpUtility.HtmlEncode(lblAccusedName.Text) &
            StringTable.GetString1541() & HttpUtility.HtmlEncode(lblInitialReport.Text) &
            StringTable.GetString1441() & HttpUtility.HtmlEncode(lblNarrative.Text) &
            StringTable.GetString1441() & HttpUtility.HtmlEncode(lblProceedingsDone.Text) &
            StringTable.GetString1441() & HttpUtility.HtmlEncode(lblspecificallocal.Text) &
            StringTable.GetString1441() & HttpUtility.HtmlEncode(lblFinalReport.Text) &
            StringTable.GetString1442() & HttpUtility.HtmlEncode(etTxtInitialReport.Text).Replace(StringTable.GetCachedText633(), StringTable.GetCachedText634()) &
            StringTable.GetString1443() & HttpUtility.HtmlEncode(etTxtNarrative.Text).Replace(StringTable.GetCachedText633(), StringTable.GetCachedText634()) &
            StringTable.GetString1443() & HttpUtility.HtmlEncode(etTxtProceedings.Text).Replace(StringTable.GetCachedText633(), StringTable.GetCachedText634()) &
            StringTable.GetString1443() & HttpUtility.HtmlEncode(ettxtspecificallocalname.Text).Replace(StringTable.GetCachedText633(), StringTable.GetCachedText634()) &
            StringTable.GetString1443() & HttpUtility.HtmlEncode(etTxtFinalReport.Text).Replace(StringTable.GetCachedText633(), StringTable.GetCachedText634()) &
            StringTable.GetString1542() & HttpUtility.HtmlEncode(lblAge.Text) &
            StringTable.GetString1543() & HttpUtility.HtmlEncode(lblDOB.Text) &
            StringTable.GetString1441() & HttpUtility.HtmlEncode(lblFather.Text) &
            StringTable.GetString1441() & HttpUtility.HtmlEncode(lblNAtionality.Text) &
            StringTable.GetString1441() & HttpUtility.HtmlEncode(lblphone.Text) &
            StringTable.GetString1442() & HttpUtility.HtmlEncode(etTxtDOB.Text).Replace(StringTable.GetCachedText633(), StringTable.GetCachedText634()) &
            StringTable.GetString1443() & HttpUtility.HtmlEncode(etTxtFather.Text).Replace(StringTable.GetCachedText633(), StringTable.GetCachedText634()) &
            StringTable.GetString1443() & HttpUtility.HtmlEncode(etTxtNationality.Text).Replace(StringTable.GetCachedText633(), StringTable.GetCachedText634()) &
            StringTable.GetString1443() & HttpUtility.HtmlEncode(etTxtPhone.Text).Replace(StringTable.GetCachedText633(), StringTable.GetCachedText634()) &
            StringTable.GetString1544() & HttpUtility.HtmlEncode(lblNote1.Text).Replace(StringTable.GetCachedText633(), StringTable.GetCachedText634()) &
            StringTable.GetString1545() & HttpUtility.HtmlEncode(lblSignature1.Text) &
            StringTable.GetString1546() & HttpUtility.HtmlEncode(lblNote2.Text).Replace(StringTable.GetCachedText633(), StringTable.GetCachedText634()) &
            StringTable.GetString1545() & HttpUtility.HtmlEncode(lblSignature2.Text) &
            StringTable.GetString1547() & HttpUtility.HtmlEncode(lblRemarks.Text).Replace(StringTable.GetCachedText633(), StringTable.GetCachedText634()) &
            StringTable.GetString1548() & HttpUtility.HtmlEncode(lblSignature1.Text) &
            StringTable.GetString1549() & HttpUtility.HtmlEncode(lblSignature2.Text) &
            StringTable.GetString1550() & HttpUtility.HtmlEncode(lblFooter.Text) &
            StringTable.GetString1551()
    End Function

    Private Function CleanText(s As String) As String
        ' Null, empty or whitespace-only input returns an empty string; other input gets two
        ' replacements, both to GetString246.
        If String.IsNullOrWhiteSpace(s) Then
            Return String.Empty
        End If
        Return s.Replace(StringTable.GetString1460(), StringTable.GetString246()).Replace(StringTable.GetString1461(), StringTable.GetString246())
    End Function

    Public Sub ExportHtmlReport()
        Try
            Dim html As String = BuildHtmlReport()
            ' Always the same file name in the temp folder, so each export overwrites the previous
            ' one.
            Dim filePath As String = Path.Combine(Path.GetTempPath(), StringTable.GetString1462())
            File.WriteAllText(filePath, html, Encoding.UTF8)
            ' UseShellExecute opens the file with whatever program the system links to its type;
            ' failures to write or open are shown in a message box.
            Process.Start(New ProcessStartInfo() With {.FileName = filePath, .UseShellExecute = True})
        Catch ex As Exception
            MessageBox.Show(StringTable.CachedString1161() & ex.Message)
        End Try
    End Sub

    Private Sub Cancel_Click(s As Object, e As EventArgs)
    End Sub

End Class
End Namespace
