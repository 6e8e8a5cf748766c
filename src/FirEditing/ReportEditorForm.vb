' Fills a report from a stored template, swaps case data and per-row grid values into its
' placeholders, and shows it as an HTML page in the default browser. The constructor wires the
' handlers and checks whether a grid row was passed, which decides which buttons and the template
' combo box are shown; in one mode it also lists template names. Picking a name loads four
' template fields into rich text boxes. ApplyFirDetails and SetAumnaReplacements then fill the
' placeholders from MyFirDetails, which Load fetches by CpId, and from a grid on the FrmAddInfo
' form. LoadSizePage joins the edited text into HTML, with page CSS chosen from the paper-size
' combo box.
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Web
Imports System.Data.SQLite
Imports System.IO
Imports App.Strings

Namespace FirEditing
Public Class ReportEditorForm
    Private ReadOnly mode As String
    Public Property MyFirDetails As Database.FirDetails
    Private ReadOnly FrmAddInfo As veldevel.FrmAddInfo
    ''' <summary>
    ''' Kept as a read-only copy of the row passed in; EditControls and Load test this field, so
    ''' assigning the public SelectedRow later does not change the layout.
    ''' </summary>
    Private ReadOnly SelectedRow1 As DataGridViewRow
    ''' <summary>
    ''' Not ReadOnly because Load can assign it again after the constructor.
    ''' </summary>
    Private CpId As Integer
    ''' <summary>
    ''' Set only when a row is passed; otherwise it stays 0.
    ''' </summary>
    Private ReadOnly Oid As Integer
    Private ReadOnly FileNum As Integer
    Private ReadOnly FpId As Integer
    Private ReadOnly RowPresFir As Boolean
    Public Property SelectedRow As DataGridViewRow
    Private Scale As Single = 1F
    Private ReadOnly titleFont As New Font(StringTable.GetString0(), 13)
    Private ReadOnly textFont As New Font(StringTable.GetString0(), 11)
    Private ReadOnly rtlFormat As New StringFormat(StringFormatFlags.DirectionRightToLeft)
    Private ReadOnly controlStates As New Dictionary(Of Control, Boolean)()
    ''' <summary>
    ''' The same string is the first paper-size item added on Load and the fallback LoadSizePage
    ''' uses when nothing is selected.
    ''' </summary>
    Private ReadOnly defaultPaperSize As String = StringTable.CachedString1061()


    ''' <summary>
    ''' s may be Nothing; the form then takes CpId from addInfo's own selected row, so addInfo must
    ''' exist in that case. sectionName serves both as the mode and as an SQL fragment appended to
    ''' the template queries.
    ''' </summary>
    Public Sub New(s As DataGridViewRow, addInfo As veldevel.FrmAddInfo, sectionName As String)
        InitializeComponent()
        Database.StyleSecondaryButtons(Me, {BtnClose})
        Database.StylePrimaryButtons(Me, {BtnPreview, BtnPrintFIR})
        Database.StylePrimaryButtons(Me, {BtnEdit})
        Me.FrmAddInfo = addInfo
        Me.SelectedRow1 = s
        SelectedRow = s
        mode = sectionName
        ' The lambda captures sectionName, so every selection re-runs the template query with the same
        ' fragment.
        AddHandler CmbFirBofName.SelectedIndexChanged, Sub(sender As Object, e As EventArgs) AutoFilDate(sender, e, sectionName)
        AddHandler Load, AddressOf FrmPrintPmi_Load
        ' Only in this mode is the combo box filled with template names up front; in other modes
        ' it stays empty, so no selection event can occur.
        If mode = StringTable.GetString336() Then
            FetchData(sectionName)
        End If
        EditControls()
        AddHandler BtnEdit.Click, AddressOf BtnEdit_Click
        ' BtnClose is wired to render and open the report, not to close the form; BtnReset does
        ' the closing through BtnReSet_Click.
        AddHandler BtnClose.Click, Sub(sender As Object, e As EventArgs) OpenHtmlInBrowser()
        AddHandler BtnReset.Click, AddressOf BtnReSet_Click
        If SelectedRow IsNot Nothing Then
            CpId = Convert.ToInt32(SelectedRow.Cells("CpId").Value)
            Oid = Convert.ToInt32(SelectedRow.Cells("Oid").Value)
        Else
            ' With no row on either form, CpId becomes -1, and Load then passes that value to
            ' GetFirDetailsById.
            CpId = If(FrmAddInfo.SelectedRow IsNot Nothing, Convert.ToInt32(FrmAddInfo.SelectedRow.Cells(StringTable.GetString62()).Value), -1)
        End If
    End Sub

    Private Sub FrmPrintPmi_Load()
        Dim x = SelectedRow
    End Sub

    Private Sub FrmPrintPmi_Load(s As Database.FirDetails)
        MyFirDetails = s
        Dim x = MyFirDetails
    End Sub


    Private Sub FrmPrintPmi_Load(s As Object, e As EventArgs)
        Text = StringTable.ReportWindowTitle()
        BtnPreview.Image = Database.ImageLoader.LoadImage(StringTable.GetString70())
        BtnPrintFIR.Image = Database.ImageLoader.LoadImage(StringTable.GetString71())
        BtnReset.Image = Database.ImageLoader.LoadImage(StringTable.GetString72())
        BtnClose.Image = Database.ImageLoader.LoadImage(StringTable.CachedString1063())
        Icon = Database.ImageLoader.LoadIcon(StringTable.GetString73())
        ' Details are fetched with the CpId from the constructor, before the block below computes
        ' it again with the same expression, so both agree unless FrmAddInfo's selection changed
        ' in between.
        MyFirDetails = Database.GetFirDetailsById(CpId)
        If SelectedRow1 Is Nothing Then
            CpId = If(FrmAddInfo.SelectedRow IsNot Nothing, Convert.ToInt32(FrmAddInfo.SelectedRow.Cells(StringTable.GetString62()).Value), -1)
            FrmPrintPmi_Load(MyFirDetails)
            FrmAddInfo.RefreshArrestedPanel()
            ' Opening the drop-down invites an immediate template pick, which raises the event
            ' that calls AutoFilDate.
            If mode = StringTable.GetString336() Then CmbFirBofName.DroppedDown = True
        End If
        Database.ConfigureRichTextBox(RichTextBox6)
        Database.ConfigureRichTextBox(Filemore)
        Database.ConfigureScrolling(Me, {RichTextBox6, FileDate})
        ' The items must exist before SelectPaperSize sets SelectedIndex, because setting index 0
        ' or 1 on an empty list throws.
        CmbPaperSize.Items.Add(StringTable.CachedString1061())
        CmbPaperSize.Items.Add(StringTable.CachedString1070())
        SelectPaperSize()
    End Sub


    Private Sub BtnReSet_Click(s As Object, e As EventArgs)
        Close()
    End Sub
    ''' <summary>
    ''' Opens its own connection to the specimen database, not the shared Database.Connection. The
    ''' SQL is a fixed prefix plus the caller's fragment, and each row's named column becomes a
    ''' combo item, duplicates included. On failure a message is shown and the list stays cleared.
    ''' </summary>
    Private Sub FetchData(query As String)
        Try
            CmbFirBofName.Items.Clear()
            Using conn As New SQLiteConnection(Database.SpecimenConnectionString)
                conn.Open()
                Using cmd As New SQLiteCommand(StringTable.CachedString1074() & query, conn)
                    Using reader As SQLiteDataReader = cmd.ExecuteReader()
                        While reader.Read()
                            Dim id As String = reader(StringTable.GetString270()).ToString()
                            CmbFirBofName.Items.Add(id)
                        End While
                    End Using
                End Using
            End Using
        Catch ex As Exception
            MessageBox.Show(StringTable.CachedString1075() & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Uses the shared connection and closes it in Finally, whatever happens. Only column 0 is
    ''' read, and blank or whitespace values are skipped, so the list can hold fewer items than
    ''' there are rows.
    ''' </summary>
    Private Sub FetchAndPopulateComboBox(query As String, cmbControl As ComboBox)
        Try
            cmbControl.Items.Clear()
            Database.OpenConnection()
            Using cmd As New SQLiteCommand(query, Database.Connection)
                Using reader As SQLiteDataReader = cmd.ExecuteReader()
                    While reader.Read()
                        Dim item As String = reader(0).ToString()
                        If Not String.IsNullOrWhiteSpace(item) Then
                            cmbControl.Items.Add(item)
                        End If
                    End While
                End Using
            End Using
        Catch ex As Exception
            MessageBox.Show(StringTable.GetString87() & ex.Message, StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If Database.Connection IsNot Nothing AndAlso Database.Connection.State = ConnectionState.Open Then Database.Connection.Close()
        End Try
    End Sub
    ''' <summary>
    ''' An empty or missing selection only shows a warning. ApplyFirDetails already ends with
    ''' SetAumnaReplacements, but it returns early when MyFirDetails is missing or both boxes are
    ''' empty; the later call still runs the grid-value replacements in that case.
    ''' </summary>
    Private Sub AutoFilDate(s As Object, e As EventArgs, query As String)
        Dim selectedName = TryCast(s, ComboBox)?.SelectedItem?.ToString()
        If Not String.IsNullOrEmpty(selectedName) Then
            AutoFilDate(query, selectedName, FileDate, RichTextBox6, Sign2, Filemore)
            ApplyFirDetails()
            SetAumnaReplacements()
        Else
            MessageBox.Show(StringTable.CachedString1076(), StringTable.GetString347(), MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub
    ''' <summary>
    ''' The selected name is bound as a parameter, while the fragment is concatenated into the SQL
    ''' text. Only the first matching row is used, and null columns become empty strings. With no
    ''' match, the boxes keep their earlier text and a message names the fragment. The body box is
    ''' centred either way.
    ''' </summary>
    Private Sub AutoFilDate(query As String, selectedValue As String, dateBox As RichTextBox, bodyBox As RichTextBox, signBox As RichTextBox, moreBox As RichTextBox)
        Try
            Using conn As New SQLiteConnection(Database.SpecimenConnectionString)
                conn.Open()
                Using cmd As New SQLiteCommand(StringTable.SelectTemplateQuery() & query & StringTable.CachedString1078(), conn)
                    cmd.Parameters.AddWithValue(StringTable.GetString277(), selectedValue)
                    Using reader As SQLiteDataReader = cmd.ExecuteReader()
                        If reader.Read() Then
                            dateBox.Text = If(reader(StringTable.GetString271())?.ToString(), String.Empty)
                            bodyBox.Text = If(reader(StringTable.GetString272())?.ToString(), String.Empty)
                            signBox.Text = If(reader(StringTable.GetString274())?.ToString(), String.Empty)
                            moreBox.Text = If(reader(StringTable.GetString275())?.ToString(), String.Empty)
                        Else
                            MessageBox.Show(StringTable.CachedString1079() & query & StringTable.CachedString1080())
                        End If
                        SetFilDateDeclaration()
                    End Using
                End Using
            End Using
        Catch ex As Exception
            MessageBox.Show(StringTable.CachedString1081() & query & StringTable.CachedString1082() & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Joins the trimmed first column of every non-blank row with line breaks. A break is added
    ''' before each value after the first, so there is no trailing newline: rows " a ", "", "b" give
    ''' "a", a newline, then "b". The box is cleared once the connection opens, so a later failure
    ''' leaves it empty.
    ''' </summary>
    Private Sub FetchIntoRichTextBox(query As String, target As RichTextBox)
        Try
            Database.OpenConnection()
            target.Clear()
            Using cmd As New SQLiteCommand(query, Database.Connection)
                Using reader As SQLiteDataReader = cmd.ExecuteReader()
                    Dim builder As New StringBuilder()
                    Dim count As Integer = 0
                    While reader.Read()
                        Dim line As String = reader(0)?.ToString()?.Trim()
                        If Not String.IsNullOrWhiteSpace(line) Then
                            If count > 0 Then
                                builder.AppendLine()
                            End If
                            builder.Append(line)
                            count += 1
                        End If
                    End While
                    target.Text = builder.ToString()
                End Using
            End Using
        Catch ex As Exception
            MessageBox.Show(StringTable.GetCachedString2226() & ex.Message, StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Both guards must pass: details are loaded, and at least one of the body and closing boxes
    ''' has text. The same details fill both boxes before the grid-derived placeholders are handled.
    ''' </summary>
    Private Sub ApplyFirDetails()
        If MyFirDetails Is Nothing OrElse (String.IsNullOrEmpty(RichTextBox6.Text) AndAlso String.IsNullOrEmpty(Filemore.Text)) Then
            MessageBox.Show(StringTable.CachedString1083())
            Return
        End If
        Database.ResetPlaceholders()
        Database.ReplaceFirPlaceholders(RichTextBox6, MyFirDetails)
        Database.ReplaceFirPlaceholders(Filemore, MyFirDetails)
        SetAumnaReplacements()
    End Sub
    ''' <summary>
    ''' Any other stored index leaves the selection unchanged (-1 on a fresh list), and LoadSizePage
    ''' then falls back to the default size.
    ''' </summary>
    Public Sub SelectPaperSize()
        If veldevel.FrmDashboard.PrintSettings.PaperSizeIndex = 0 Then
            CmbPaperSize.SelectedIndex = 0
            Return
        End If
        If veldevel.FrmDashboard.PrintSettings.PaperSizeIndex = 1 Then
            CmbPaperSize.SelectedIndex = 1
        End If
    End Sub
    ''' <summary>
    ''' Trims each part and drops null or blank ones before joining. JoinNonEmpty(" x ", Nothing,
    ''' "y") gives "x", the separator, then "y"; all-blank input gives "".
    ''' </summary>
    Private Shared Function JoinNonEmpty(ParamArray parts As String()) As String
        Return String.Join(StringTable.CachedString1089(), parts.Select(Function(p) p?.Trim()).Where(Function(p) Not String.IsNullOrWhiteSpace(p)))
    End Function
    ''' <summary>
    ''' Each placeholder is a key wrapped in fixed prefix and suffix strings. The body box prefers
    ''' the firstValues entry, while the closing box always uses the joined value; only base keys
    ''' differ between the two dictionaries. Example: a row with id 5, first "F", second "S" and
    ''' third "T" puts "F" in the body and "T", separator, "S" in the closing box for the base key,
    ''' while the A and B keys give "S" and "T" in both boxes.
    ''' </summary>
    Private Sub SetAumnaReplacements()
        Dim values As Dictionary(Of String, String) = GetReplacementValues(False)
        Dim firstValues As Dictionary(Of String, String) = GetReplacementValues(True)
        If values.Count > 0 Then
            For Each pair As KeyValuePair(Of String, String) In values
                Dim placeholder As String = StringTable.CachedString1084() & pair.Key & StringTable.GetCachedText522()
                Dim found As String = Nothing
                Dim bodyValue As String = If(firstValues.TryGetValue(pair.Key, found), found, pair.Value)
                If RichTextBox6.Text.Contains(placeholder) Then
                    RichTextBox6.Text = RichTextBox6.Text.Replace(placeholder, bodyValue)
                End If
                If Filemore.Text.Contains(placeholder) Then
                    Filemore.Text = Filemore.Text.Replace(placeholder, pair.Value)
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Reads the grid inside a named panel of FrmAddInfo; with no form, panel or grid, the result
    ''' is empty. Each row gives a base key (fixed prefix plus id cell) and A, B and extra-suffixed
    ''' keys. Rows sharing an id overwrite earlier ones because entries are assigned, not added. An
    ''' exception, such as a column name the grid lacks, shows a message and returns what was
    ''' gathered before it.
    ''' </summary>
    Private Function GetReplacementValues(Optional useFirstValue As Boolean = False) As Dictionary(Of String, String)
        Dim result As New Dictionary(Of String, String)()
        Try
            If FrmAddInfo IsNot Nothing Then
                Dim panel As Panel = TryCast(FrmAddInfo.Controls(StringTable.GetString117()), Panel)
                If panel IsNot Nothing Then
                    Dim grid As DataGridView = TryCast(panel.Controls(StringTable.GetCachedText657()), DataGridView)
                    If grid IsNot Nothing Then
                        For Each row As DataGridViewRow In grid.Rows
                            Dim idCell As DataGridViewCell = row.Cells(StringTable.GetCachedText385())
                            Dim firstCell As DataGridViewCell = row.Cells(StringTable.GetString89())
                            Dim secondCell As DataGridViewCell = row.Cells(StringTable.GetString90())
                            Dim thirdCell As DataGridViewCell = row.Cells(StringTable.GetString91())
                            Dim unusedCell As DataGridViewCell = row.Cells(StringTable.GetString92())
                            Dim extraCell As DataGridViewCell = row.Cells(StringTable.GetString93())
                            If idCell IsNot Nothing AndAlso firstCell IsNot Nothing AndAlso secondCell IsNot Nothing AndAlso thirdCell IsNot Nothing Then
                                Dim key As String = StringTable.CachedString1087() & idCell.Value.ToString()
                                Dim firstValue As String = If(firstCell.Value?.ToString()?.Trim(), String.Empty)
                                Dim secondValue As String = If(secondCell.Value?.ToString()?.Trim(), String.Empty)
                                Dim thirdValue As String = If(thirdCell.Value?.ToString()?.Trim(), String.Empty)
                                If useFirstValue Then
                                    result(key) = firstValue
                                Else
                                    ' Third comes before second in the join; when either is blank,
                                    ' the other stands alone.
                                    result(key) = JoinNonEmpty(thirdValue, secondValue)
                                End If
                                ' Sub-keys are written only for non-empty values, so their
                                ' placeholders stay in the text when the cell is blank.
                                If Not String.IsNullOrEmpty(secondValue) Then
                                    result(key & StringTable.KeySuffixA()) = secondValue
                                End If
                                If Not String.IsNullOrEmpty(thirdValue) Then
                                    result(key & StringTable.KeySuffixB()) = thirdValue
                                End If
                                ' Unlike the A and B keys, the extra key is written even when its
                                ' value is blank.
                                If extraCell IsNot Nothing Then
                                    Dim extraKey As String = key & StringTable.CachedString1090()
                                    Dim extraValue As String = extraCell.Value?.ToString()
                                    result(extraKey) = If(extraValue, String.Empty)
                                End If
                            End If
                        Next
                    End If
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(StringTable.CachedString1086() & ex.Message, StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        Return result
    End Function
    ''' <summary>
    ''' With no row, the user picks a template: the combo box and edit button are shown and print is
    ''' hidden. With a row, the picker is hidden and print is offered. Preview is hidden in both
    ''' cases.
    ''' </summary>
    Private Sub EditControls()
        If SelectedRow1 Is Nothing Then
            BtnPreview.Visible = False
            BtnPrintFIR.Visible = False
            CmbFirBofName.Visible = True
            BtnEdit.Visible = True
            Return
        End If
        BtnPreview.Visible = False
        BtnPrintFIR.Visible = True
        CmbFirBofName.Visible = False
        BtnEdit.Visible = True
        FrmPrintPmi_Load()
    End Sub
    Private Sub BtnEdit_Click(s As Object, e As EventArgs)
        ApplyFirDetails()
    End Sub
    ''' <summary>
    ''' Alignment applies to the current selection, so all text is selected first and then
    ''' deselected, leaving nothing highlighted.
    ''' </summary>
    Private Sub CenterTextInRichTextBox(richTextBox As RichTextBox)
        richTextBox.SelectAll()
        richTextBox.SelectionAlignment = HorizontalAlignment.Center
        richTextBox.DeselectAll()
    End Sub
    Private Sub SetFilDateDeclaration()
        CenterTextInRichTextBox(RichTextBox6)
    End Sub
    ''' <summary>
    ''' Measures the text wrapped at the box's width with unlimited height, then caps the result at
    ''' 1000 pixels: a measure of 1400 gives 1000, a measure of 300 gives 300.
    ''' </summary>
    Private Sub AdjustRichTextBoxHeight(richTextBox As RichTextBox)
        If richTextBox Is Nothing Then Return
        Dim textHeight As Integer = TextRenderer.MeasureText(richTextBox.Text, richTextBox.Font, New Size(richTextBox.Width, Integer.MaxValue)).Height
        Dim maxHeight As Integer = 1000
        richTextBox.Height = Math.Min(textHeight, maxHeight)
    End Sub
    ''' <summary>
    ''' Body and closing text are HTML-encoded inside TidyRichTextBox, while the date and signature
    ''' are encoded here, so each piece of user text is encoded once. A further fixed replacement
    ''' runs on the tidied text. The alternative page CSS is used only when the second paper-size
    ''' item is selected; any other choice, or none, uses the default CSS.
    ''' </summary>
    Private Function LoadSizePage() As String
        Dim selectedPaperSize As String = If(CmbPaperSize?.SelectedItem?.ToString(), StringTable.CachedString1061())
        Dim strContent As String = TidyRichTextBox(RichTextBox6.Text).Replace(StringTable.GetCachedText633(), StringTable.GetCachedText634())
        Dim strContent2 As String = TidyRichTextBox(Filemore.Text).Replace(StringTable.GetCachedText633(), StringTable.GetCachedText634())
        Dim pageSizeCss As String = If(selectedPaperSize = StringTable.CachedString1070(), StringTable.GetCachedString2290(), StringTable.CachedString1124())
        Return StringTable.ReportHtmlPart1() & pageSizeCss &
            StringTable.ReportHtmlPart2() & HttpUtility.HtmlEncode(FileDate.Text) &
            StringTable.ReportHtmlPart3() & strContent &
            StringTable.ReportHtmlPart4() & HttpUtility.HtmlEncode(Sign2.Text) &
            StringTable.ReportHtmlPart5() & strContent2 &
            StringTable.ReportHtmlPart6()
    End Function

    ''' <summary>
    ''' Null or empty input gives "". The two regex passes run on the raw text before encoding. The
    ''' four literal replacements run on the encoded text, and their output is not encoded again.
    ''' </summary>
    Private Function TidyRichTextBox(input As String) As String
        If String.IsNullOrEmpty(input) Then Return String.Empty
        Dim s = Regex.Replace(input, StringTable.CachedString1148(), StringTable.CachedString1149())
        Dim s1 = Regex.Replace(s, StringTable.CachedString1150(), StringTable.CachedString1151())
        Dim s2 = HttpUtility.HtmlEncode(s1) _
            .Replace(StringTable.CachedString1152(), StringTable.CachedString1153()) _
            .Replace(StringTable.CachedString1154(), StringTable.CachedString1155()) _
            .Replace(StringTable.CachedString1156(), StringTable.CachedString1157()) _
            .Replace(StringTable.CachedString1158(), StringTable.CachedString1159())

        Return s2
    End Function

    ''' <summary>
    ''' Renders the page and writes it to a fixed file name in the temp folder, overwriting any
    ''' earlier report. The shell then opens it with the default handler for .html files. Any
    ''' failure in rendering, writing or launching is shown as a message.
    ''' </summary>
    Private Sub OpenHtmlInBrowser()
        Try
            Dim s = LoadSizePage()
            Dim s1 = Path.Combine(Path.GetTempPath(), "FileReport.html")
            File.WriteAllText(s1, s, Encoding.UTF8)
            Process.Start(New ProcessStartInfo With {.FileName = s1, .UseShellExecute = True})
        Catch ex As Exception
            MessageBox.Show(StringTable.CachedString1161() & ex.Message)
        End Try
    End Sub
End Class
End Namespace
