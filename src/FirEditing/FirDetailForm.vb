' Shows one FIR record in a form and fills the placeholders in the RtxVicharKinava text from two
' sources: the record's fields, and the rows of the dgvch grid inside the FrmAddInfo control
' passed to the constructor. It can also write the filled content to an HTML page and open it. The
' constructor picks one of two modes from whether a grid row was passed. With a row, transno and
' IO_Id come from that row and Load fills and substitutes at once. Without one, a combo of FIR
' numbers is shown, and picking an entry loads the text from SQLite before substitution runs.
' Replacements change RtxVicharKinava.Text in place, so markers replaced by an earlier pass are
' gone before later passes run.
Imports System.Drawing.Text
Imports System.Net.Mail
Imports System.Runtime.InteropServices
Imports ClosedXML.Excel
Imports System.Text
Imports QRCoder
Imports System.IO
Imports System.Drawing.Imaging
Imports System.Management
Imports System.Math
Imports System.Data.SQLite
Imports App.Strings
Imports veldevel

Namespace FirEditing
Public Class FirDetailForm
    ''' <summary>
    ''' Holds the btnname given to the constructor. It is compared with StringTable.GetString335()
    ''' to decide whether the FIR combo is filled and dropped down.
    ''' </summary>
    Private MyFirname As String
    ''' <summary>
    ''' Set in Load from GetFirDetailsById(transId). LocAndSignImageLogs does nothing but show a
    ''' message while it is Nothing.
    ''' </summary>
    Private _myFirDetails As Database.FirDetails
    ''' <summary>
    ''' Load calls RefreshFirPanel and LoadVichar on this control in both branches, so the form
    ''' expects it to be non-null. Its VicharPanel/dgvch grid feeds GetAllFirMapCopy.
    ''' </summary>
    Private SelectedFirAddInfoUerControl As FrmAddInfo
    ''' <summary>
    ''' Whether this row is Nothing selects the mode in LoadAddInfoById and in Load.
    ''' </summary>
    Private SelectedRowAddress As DataGridViewRow
    ''' <summary>
    ''' Read by Load's GetFirDetailsById before Load re-reads it. It is -1 when neither the passed
    ''' row nor the add-info control has a selected row.
    ''' </summary>
    Private transId As Integer
    Private IOId As Integer
    Private lastHeldControlIndex As Integer
    Private GyaltNo As Integer
    Private Selected As Boolean
    Private _selectedRow As DataGridViewRow
    Public Property MyFirDetails As Database.FirDetails
        Get
            Return _myFirDetails
        End Get
        Set(value As Database.FirDetails)
            _myFirDetails = value
        End Set
    End Property
    Public Property SelectedRow As DataGridViewRow
        Get
            Return _selectedRow
        End Get
        Set(value As DataGridViewRow)
            _selectedRow = value
        End Set
    End Property
    Dim zoomFactor As Single = 1.0F

    Dim bodyFont As New Font(StringTable.GetString0(), 13)
    Dim fontFamily11 As Font = New Font(StringTable.GetString0(), 11)
    Dim sf As New StringFormat(StringFormatFlags.DirectionRightToLeft)
    Dim iframemap As New Dictionary(Of Control, Boolean)
    Dim fname As String = "A4"

    ''' <summary>
    ''' InitializeComponent runs first so that the controls exist before they are styled and before
    ''' handlers are attached to them.
    ''' </summary>
    Public Sub New(ByVal s As DataGridViewRow, ByVal fir As FrmAddInfo, ByVal btnname As String)
        InitializeComponent()
        StyleSecondaryButtons(Me, btnPreview)
        StylePrimaryButtons(Me, btnPrintThisFirCopy, PrintButton)
        StyleFeedbackButtons(Me, BtnFirPrintPreview)
        SelectedFirAddInfoUerControl = fir
        SelectedRowAddress = s

        SelectedRow = s
        MyFirname = btnname
        ' The lambda captures btnname, so every selection change passes it on as fYOF. In
        ' UpdateFirDetails it becomes part of the SQL text.
        AddHandler CmbSelectFirNo.SelectedIndexChanged, Sub(sender As Object, e As EventArgs) CmbSelectFirNo_SelectedIndexChanged(sender, e, btnname)
        AddHandler Me.Load, AddressOf FRMSELECTFIRLETTER_Load
        ' In combo mode the list is filled from Firdetails rows whose FirNo equals btnname.
        If MyFirname = StringTable.GetString335() Then
            LoadFirCombo(btnname)
        End If

        LoadAddInfoById()

        AddHandler BtnPhotoScan.Click, AddressOf CaptureImage
        AddHandler btnPreview.Click, Sub(sender As Object, e As EventArgs) SaveHTMLContentToFile()


        AddHandler BtnFirCancel.Click, AddressOf BTN_CLICK
        AddHandler BtnFirPrintPreview.Click, AddressOf BtnPrint_Click

        ' Without a passed row, IOId keeps its Integer default of 0.
        If SelectedRow IsNot Nothing Then
            transId = Convert.ToInt32(SelectedRow.Cells("Transno").Value)
            IOId = Convert.ToInt32(SelectedRow.Cells("IO_Id").Value)
        Else
            transId = If(SelectedFirAddInfoUerControl.SelectedRow IsNot Nothing, Convert.ToInt32(SelectedFirAddInfoUerControl.SelectedRow.Cells(StringTable.GetString62()).Value), -1)
        End If
    End Sub

    Private Sub CheckSelectedRow()
        If Not Me.SelectedRow Is Nothing Then

        End If
    End Sub
    ''' <summary>
    ''' A Nothing record leaves the text boxes holding whatever they showed before.
    ''' </summary>
    Private Sub LoadFirDetails(ByVal s As Database.FirDetails)
        MyFirDetails = s
        If MyFirDetails IsNot Nothing Then
            TxtFirNumber.Text = MyFirDetails.FIRNO
            CmbPolStationName.Text = MyFirDetails.PS
            TxtMudai.Text = MyFirDetails.MUDAI
            Fir0New.Text = MyFirDetails.FIRDATE
            TxtOffence.Text = MyFirDetails.Offence
        End If
    End Sub
    ''' <summary>
    ''' Handlers attached in the constructor run before this Load. Substitution here runs only in
    ''' row mode. In combo mode it waits until a FIR number is picked, and the combo is opened to
    ''' prompt for one.
    ''' </summary>
    Private Sub FRMSELECTFIRLETTER_Load(sender As Object, e As EventArgs)
        Me.Text = "पोलिस ठाणे"
        btnPrintThisFirCopy.Image = Database.ImageLoader.LoadImage(StringTable.GetString70())
        PrintButton.Image = Database.ImageLoader.LoadImage(StringTable.GetString71())
        BtnFirCancel.Image = Database.ImageLoader.LoadImage(StringTable.GetString72())
        btnPreview.Image = Database.ImageLoader.LoadImage(StringTable.CachedString1063())
        BtnPhotoScan.Image = Database.ImageLoader.LoadImage("ScanPhotobtn.png")
        Me.Icon = Database.ImageLoader.LoadIcon(StringTable.GetString73())
        ' The record is fetched before either branch so that LoadFirDetails and
        ' LocAndSignImageLogs both see it.
        MyFirDetails = GetFirDetailsById(transId)

        If Not SelectedRowAddress Is Nothing Then
            transId = Convert.ToInt32(SelectedRowAddress.Cells("Transno").Value)
            IOId = Convert.ToInt32(SelectedRowAddress.Cells("IO_Id").Value)
            LoadFirDetails(MyFirDetails)
            LocAndSignImageLogs()
            SelectedFirAddInfoUerControl.RefreshFirPanel()
            SelectedFirAddInfoUerControl.LoadVichar()
        Else
            transId = If(SelectedFirAddInfoUerControl.SelectedRow IsNot Nothing, Convert.ToInt32(SelectedFirAddInfoUerControl.SelectedRow.Cells(StringTable.GetString62()).Value), -1)
            LoadFirDetails(MyFirDetails)
            SelectedFirAddInfoUerControl.RefreshFirPanel()
            SelectedFirAddInfoUerControl.LoadVichar()

            If MyFirname = StringTable.GetString335() Then
                CmbSelectFirNo.DroppedDown = True
            End If
        End If
        ConfigureRichTextBox(RtxVicharKinava)
        ' The add order fixes the indices that SelectPaperSizeItem relies on.
        CmbPaperSize.Items.Add("A4")
        CmbPaperSize.Items.Add("A5")
        SelectPaperSizeItem()
    End Sub
    Public Sub SelectPaperSizeItem()
        ' Indexes 0 and 1 match the add order A4, A5 in Load. Any other value leaves nothing
        ' selected, and BuildHtmlPage then falls back to "A4".
        If FrmDashboard.PrintSettings.PaperSizeIndex = 0 Then
            CmbPaperSize.SelectedIndex = 0

        ElseIf FrmDashboard.PrintSettings.PaperSizeIndex = 1 Then
            CmbPaperSize.SelectedIndex = 1
        End If
    End Sub
    Private Sub BTN_CLICK(sender As Object, e As EventArgs)
        Me.Close()
    End Sub
    ''' <summary>
    ''' Opens the path returned by StringTable.GetString246() through Database.FileLauncher.
    ''' </summary>
    Private Sub CaptureImage(sender As Object, e As EventArgs)
        Database.FileLauncher.OpenFile(StringTable.GetString246())
    End Sub

    ''' <summary>
    ''' Each matching row adds its GetString270 column as one entry, and duplicates are kept. Clear
    ''' runs first, so an error leaves the combo empty or partly filled.
    ''' </summary>
    Private Sub LoadFirCombo(ByVal firno As String)
        Try
            CmbSelectFirNo.Items.Clear()

            Using Sqlite1 As New SQLiteConnection(SpecimenConnectionString)
                Sqlite1.Open()
                Using Sqlitecmd = New SQLiteCommand("Select * From Firdetails Where FirNo=@firno", Sqlite1)
                    Sqlitecmd.Parameters.AddWithValue("@firno", firno)
                    Using Dr = Sqlitecmd.ExecuteReader
                        While Dr.Read
                            Dim Variable3 As String = Dr(StringTable.GetString270()).ToString()
                            CmbSelectFirNo.Items.Add(Variable3)
                        End While
                    End Using
                End Using
            End Using
        Catch ex As Exception
            MessageBox.Show("An error occurred while loading the combo: " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Uses the shared Connection from OpenConnection and closes it in Finally. Only column 0 is
    ''' read, and blank or whitespace values are skipped.
    ''' </summary>
    Private Sub PopulateComboBox(ByVal query As String, ByVal comboBox As ComboBox)
        Try
            comboBox.Items.Clear()

            OpenConnection()

            Using cmd As New SQLiteCommand(query, Connection)
                Using dr As SQLiteDataReader = cmd.ExecuteReader()
                    While dr.Read()
                        Dim value As String = dr(0).ToString()
                        If Not String.IsNullOrWhiteSpace(value) Then
                            comboBox.Items.Add(value)
                        End If
                    End While
                End Using
            End Using

        Catch ex As Exception
            MessageBox.Show("Database Error: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If Connection IsNot Nothing AndAlso Connection.State = ConnectionState.Open Then
                Connection.Close()
            End If
        End Try
    End Sub

    Private Sub CmbSelectFirNo_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs, ByVal fYOF As String)

        ' TryCast with ?. turns a non-ComboBox sender or an empty selection into Nothing, which
        ' leads to the warning branch.
        Dim selectedFirNo As String = TryCast(sender, ComboBox)?.SelectedItem?.ToString()

        If Not String.IsNullOrEmpty(selectedFirNo) Then
            ' UpdateFirDetails already runs both substitution steps. Repeating them here only
            ' affects markers that remain after the first pass.
            UpdateFirDetails(fYOF, selectedFirNo, RtxVicharKinava)
            LocAndSignImageLogs()
            LoadInformationAndVichar()

        Else
            MessageBox.Show("Please select a valid FIR number.", "No Selection", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub
    ''' <summary>
    ''' Only the first matching row is read, and its GetString946 column replaces the rich text.
    ''' When no row matches, the text is kept and a message is shown. The substitution calls below
    ''' run in both cases while the reader is still open.
    ''' </summary>
    Private Sub UpdateFirDetails(ByVal fYOF As String, ByVal selectedFirNo As String, ByVal richTextBox As RichTextBox)
        Try
            Using sqlite_conn As New SQLiteConnection(SpecimenConnectionString)
                sqlite_conn.Open()

                ' The query text is the prefix, fYOF and the suffix joined together. The FIR
                ' number is bound as the GetString277 parameter.
                Using cmd As New SQLiteCommand(StringTable.FirQueryPrefix() & fYOF & StringTable.CachedString1078(), sqlite_conn)
                    cmd.Parameters.AddWithValue(StringTable.GetString277(), selectedFirNo)

                    Using Dr = cmd.ExecuteReader
                        If Dr.Read Then
                            richTextBox.Text = If(Dr(StringTable.GetString946())?.ToString(), String.Empty)
                        Else
                            MessageBox.Show("No records found for the selected FIR number: " & fYOF & StringTable.CachedString1080())
                        End If

                        LoadAddInfo()
                        LocAndSignImageLogs()
                        LoadInformationAndVichar()
                    End Using
                End Using

            End Using
        Catch ex As Exception
            MessageBox.Show("Error fetching data for FIR number: " & fYOF & ". Error: " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Joins the trimmed first-column values with line breaks and skips blank ones. lineCount keeps
    ''' a break from coming before the first value. For example, rows "a", "  ", " b " give "a", a
    ''' line break, then "b".
    ''' </summary>
    Private Sub PopulateRichTextBox(ByVal query As String, ByVal richTextBox As RichTextBox)
        Try
            OpenConnection()
            richTextBox.Clear()

            Using cmd As New SQLiteCommand(query, Connection)
                Using dr As SQLiteDataReader = cmd.ExecuteReader()
                    Dim builder As New StringBuilder()
                    Dim lineCount As Integer = 0
                    While dr.Read()
                        Dim value As String = dr(0)?.ToString()?.Trim()
                        If Not String.IsNullOrWhiteSpace(value) Then
                            If lineCount > 0 Then
                                builder.AppendLine()
                            End If
                            builder.Append(value)
                            lineCount += 1
                        End If
                    End While
                    richTextBox.Text = builder.ToString()
                End Using
            End Using

        Catch ex As Exception
            MessageBox.Show(StringTable.GetCachedString2226() & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Needs both a loaded record and non-empty text. Otherwise it shows a message and leaves the
    ''' text unchanged. The grid map is applied after the record's own placeholders.
    ''' </summary>
    Private Sub LocAndSignImageLogs()
        If MyFirDetails Is Nothing OrElse String.IsNullOrEmpty(RtxVicharKinava.Text) Then
            MessageBox.Show(StringTable.CachedString1083())
            Return
        End If
        ResetPlaceholders()
        ReplaceFirPlaceholders(RtxVicharKinava, MyFirDetails)
        LoadInformationAndVichar()
    End Sub
    ''' <summary>
    ''' Each placeholder is CachedString1084, then the map key (which already starts with "["), then
    ''' GetCachedText522. Every occurrence is replaced. An empty map leaves the text unchanged.
    ''' </summary>
    Private Sub LoadInformationAndVichar()
        Dim firMap As Dictionary(Of String, String) = GetAllFirMapCopy()
        If firMap.Count > 0 Then
            For Each pair As KeyValuePair(Of String, String) In firMap
                Dim placeholder As String = StringTable.CachedString1084() & pair.Key & StringTable.GetCachedText522()
                If RtxVicharKinava.Text.Contains(placeholder) Then
                    RtxVicharKinava.Text = RtxVicharKinava.Text.Replace(placeholder, pair.Value)
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Builds a new map on each call. If VicharPanel or dgvch cannot be found by name, the map
    ''' comes back empty. An exception on any row ends the loop, and the entries gathered so far are
    ''' returned.
    ''' </summary>
    Private Function GetAllFirMapCopy() As Dictionary(Of String, String)
        Dim ClearFirMap As New Dictionary(Of String, String)
        Try

            If SelectedFirAddInfoUerControl IsNot Nothing Then
                Dim vicharPanel = TryCast(SelectedFirAddInfoUerControl.Controls("VicharPanel"), Panel)
                If vicharPanel IsNot Nothing Then
                    Dim dgvch As DataGridView = TryCast(vicharPanel.Controls("dgvch"), DataGridView)

                    If dgvch IsNot Nothing Then

                        For Each row As DataGridViewRow In dgvch.Rows
                            Dim VichariNoCells = row.Cells(StringTable.GetCachedText385())
                            Dim IP = row.Cells(StringTable.GetString89())
                            Dim OP = row.Cells(StringTable.GetString90())
                            Dim GyaltCells = row.Cells(StringTable.GetString91())
                            Dim ColorCodeCells = row.Cells(StringTable.GetString93())

                            If VichariNoCells IsNot Nothing AndAlso IP IsNot Nothing AndAlso OP IsNot Nothing Then
                                ' For example, a row with number 2, IP " A " and OP "B" gives the
                                ' key "[2" with the value "A: B", plus the key "[2RANG" holding
                                ' the colour cell's text. A later row with the same number
                                ' overwrites both.
                                Dim Key As String = "[" & VichariNoCells.Value.ToString()
                                Dim Value As String = IP.Value?.ToString()?.Trim() & ": " & OP.Value?.ToString()?.Trim()

                                ClearFirMap(Key) = If(Value, String.Empty)
                                If ColorCodeCells IsNot Nothing Then
                                    Dim firColor As String = Key & "RANG"
                                    Dim value1 As String = ColorCodeCells.Value?.ToString()
                                    ClearFirMap(firColor) = If(value1, String.Empty)
                                End If
                            End If
                        Next
                    End If
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("An error occurred while clearing FirMap: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        Return ClearFirMap
    End Function

    ''' <summary>
    ''' Re-runs the whole substitution on the current text.
    ''' </summary>
    Private Sub BtnPrint_Click(sender As Object, e As EventArgs)
        LocAndSignImageLogs()
    End Sub

    Public Sub OnLoadPlaceholder()
    End Sub

    ''' <summary>
    ''' Row mode shows PrintButton and BtnPhotoScan and hides the combo. Combo mode does the
    ''' reverse. btnPreview is visible in both modes and btnPrintThisFirCopy in neither.
    ''' </summary>
    Private Sub LoadAddInfoById()
        If SelectedRowAddress Is Nothing Then
            ' When SelectedRow is nothing
            btnPrintThisFirCopy.Visible = False
            PrintButton.Visible = False

            CmbSelectFirNo.Visible = True
            btnPreview.Visible = True
            BtnPhotoScan.Visible = False


        Else
            ' When SelectedRow is something
            btnPrintThisFirCopy.Visible = False
            PrintButton.Visible = True

            CmbSelectFirNo.Visible = False
            btnPreview.Visible = True
            BtnPhotoScan.Visible = True
            CheckSelectedRow()
        End If
    End Sub
    ''' <summary>
    ''' Selecting all applies the alignment to the whole text, and deselecting afterwards leaves no
    ''' selection highlighted.
    ''' </summary>
    Private Sub AllignCenter(s As RichTextBox)
        s.SelectAll()
        s.SelectionAlignment = HorizontalAlignment.Center
        s.DeselectAll()
    End Sub
    Private Sub LoadAddInfo()
    End Sub

    ''' <summary>
    ''' Measures the wrapped text height at the box's width and caps it at 1000. For example, text
    ''' measuring 1240 pixels sets the height to 1000, and text measuring 300 sets it to 300.
    ''' </summary>
    Private Sub AdjustRichTextBoxHeight(ByVal rtb As RichTextBox)
        If rtb Is Nothing Then
            Exit Sub
        End If
        Dim TextHeight As Integer = TextRenderer.MeasureText(rtb.Text, rtb.Font, New Size(rtb.Width, Integer.MaxValue)).Height
        Dim MaxHeight As Integer = 1000
        rtb.Height = Math.Min(TextHeight, MaxHeight)
        Exit Sub
    End Sub
    Private Sub DpiFormResize()
        PerformLayout()
        Invalidate()
        Refresh()

    End Sub
    Private Sub LoadBlankPage()

        RtxVicharKinava.Text = String.Empty
        PicAddressSignImage.Image = Nothing

    End Sub

    'Function for replace content
    Private Function ReplaceFirValues() As String
        ' Returns a new string with three StringTable markers swapped for the FIR number, station
        ' and date texts. The rich text box itself is not changed.
        Return RtxVicharKinava.Text.Replace(StringTable.CachedString1106(), TxtFirNumber.Text).Replace(StringTable.CachedString1107(), CmbPolStationName.Text).Replace(StringTable.CachedString1108(), Fir0New.Text)
    End Function
    Private Function BuildHtmlPage() As String

        ' This is true only when "A5" is selected. With no selection the fallback "A4" makes it
        ' false.
        Dim englishLanguageContent As Boolean = If(CmbPaperSize?.SelectedItem?.ToString(), "A4") = "A5"

        ' Every control's text is HTML-encoded before it is placed between the fixed StringTable
        ' segments, so characters such as < and & in FIR data display literally instead of being
        ' read as markup.
        Return StringTable.HtmlDocumentStart() & System.Web.HttpUtility.HtmlEncode(LblHeaderRight.Text) &
            StringTable.GetCachedString2293() & System.Web.HttpUtility.HtmlEncode(LblHeaderLeft.Text) &
            StringTable.HtmlSegmentB() & System.Web.HttpUtility.HtmlEncode(LblTitle.Text) &
            StringTable.HtmlSegmentC() & System.Web.HttpUtility.HtmlEncode(LblStationCaption.Text) &
            StringTable.HtmlSegmentD() & System.Web.HttpUtility.HtmlEncode(TxtStationName.Text) &
            StringTable.HtmlSegmentE() & System.Web.HttpUtility.HtmlEncode(LblStationSuffix.Text) &
            StringTable.HtmlSegmentF() & System.Web.HttpUtility.HtmlEncode(LblDateLine.Text) &
            StringTable.HtmlSegmentG() & System.Web.HttpUtility.HtmlEncode(LblSubject.Text) &
            StringTable.HtmlSegmentH() & System.Web.HttpUtility.HtmlEncode(LblMudai.Text) &
            StringTable.GetCachedString2293() & System.Web.HttpUtility.HtmlEncode(TxtMudai.Text) &
            StringTable.HtmlSegmentI() & System.Web.HttpUtility.HtmlEncode(LblFirNo.Text) &
            StringTable.GetCachedString2293() & System.Web.HttpUtility.HtmlEncode(TxtFirNumber.Text) &
            StringTable.GetCachedString2294() & System.Web.HttpUtility.HtmlEncode(LblFirDate.Text) &
            StringTable.GetCachedString2293() & System.Web.HttpUtility.HtmlEncode(Fir0New.Text) &
            StringTable.GetCachedString2294() & System.Web.HttpUtility.HtmlEncode(LblOffence.Text) &
            StringTable.GetCachedString2293() & System.Web.HttpUtility.HtmlEncode(TxtOffence.Text) &
            StringTable.GetCachedString2294() & System.Web.HttpUtility.HtmlEncode(LblPoliceStation.Text) &
            StringTable.GetCachedString2293() & System.Web.HttpUtility.HtmlEncode(CmbPolStationName.Text) &
            StringTable.HtmlSegmentJ() & System.Web.HttpUtility.HtmlEncode(LblVichar.Text) &
            StringTable.GetCachedString2293() & System.Web.HttpUtility.HtmlEncode(RtxVicharKinava.Text) &
            StringTable.HtmlSegmentK() & System.Web.HttpUtility.HtmlEncode(LblFooter.Text) &
            StringTable.HtmlSegmentL() & System.Web.HttpUtility.HtmlEncode(LblSignature.Text) &
            StringTable.HtmlDocumentEnd()

    End Function

    ' Method to retrieve Base64 representation of the image in PictureBox with null check
    Private Function GetImageBase64(pictureBox As PictureBox) As String
        ' Returns an empty string when the PictureBox or its image is Nothing.
        If pictureBox?.Image Is Nothing Then
            Return String.Empty
        End If

        Try
            Using ms As New MemoryStream()
                ' Saves a new Bitmap copy of the image as PNG into memory and Base64-encodes the
                ' bytes. Any failure is written to the console and returns an empty string.
                Using bmp As New Bitmap(pictureBox.Image)
                    bmp.Save(ms, System.Drawing.Imaging.ImageFormat.Png)
                    Return Convert.ToBase64String(ms.ToArray())
                End Using
            End Using
        Catch ex As Exception
            Console.WriteLine(StringTable.ImageBase64ErrorPrefix() & ex.Message)
            Return String.Empty
        End Try
    End Function
    ''' <summary>
    ''' Writes to a fixed file name in the temp folder, so each preview overwrites the last one.
    ''' UseShellExecute set to True makes the shell open the .html file with its associated program.
    ''' </summary>
    Private Sub SaveHTMLContentToFile()
        Try
            ' The page is built from the current control texts, so any substitution not yet run is
            ' not reflected in it.
            Dim htmlContent As String = BuildHtmlPage()
            ' Create a temporary file path
            Dim tempHTMLFilePath As String = Path.Combine(Path.GetTempPath(), StringTable.TempHtmlFileName())

            ' Write the formatted body content to the HTML file
            File.WriteAllText(tempHTMLFilePath, htmlContent, Encoding.UTF8)

            ' Open the saved HTML file in the default web browser
            Process.Start(New ProcessStartInfo With {
            .FileName = tempHTMLFilePath,
            .UseShellExecute = True
        })

        Catch ex As Exception
            ' Handle exceptions related to file operations
            MessageBox.Show(StringTable.CachedString1161() & ex.Message)
        End Try
    End Sub

End Class
End Namespace
