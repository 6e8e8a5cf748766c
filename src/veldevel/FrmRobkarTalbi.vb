' Builds a two-part printable document. Each part's template text comes from the specimen SQLite
' database, selected by a mode value and a heading. Placeholders are filled from the FIR record
' and from the accused grid on the owning FrmAddInfo form, and the result is written as an HTML
' page that opens in the default browser. The constructor stores the row, owner form and mode,
' wires the handlers and sets which controls are visible. Load then fetches the FIR details, and
' picking a heading loads both texts and runs the placeholder passes. MovePictures needs
' MyFirDetails set and at least one non-empty rich text box, or it only shows a message.
Imports System.Data.SQLite
Imports System.IO
Imports System.Text
Imports System.Web
Imports App.Strings
Imports FirEditing

Namespace veldevel
    Public Class FrmRobkarTalbi
        ''' <summary>
        ''' Compared with a fixed StringTable value to decide whether the heading combo is filled
        ''' and dropped open, and appended to the SQL text of the heading queries.
        ''' </summary>
        Private _mode As String
        Private _addInfo As FrmAddInfo
        Private _row As DataGridViewRow
        ''' <summary>
        ''' Comes from the passed row, otherwise from the owner form's selected row; it is -1 when
        ''' neither exists, and that value is what Database.GetFirDetailsById receives on Load.
        ''' </summary>
        Private _firId As Integer
        Private _rowId As Integer
        Private _PageWidth As Integer
        Private _PageHeight As Integer
        Private _tableResizing As Boolean
        Public Property MyFirDetails As Database.FirDetails
        Public Property SelectedRow As DataGridViewRow
        Private zoomFactor As Single = 1.0F
        Private regularFont As Font = New Font(StringTable.GetString0(), 13)
        Private boldFont As Font = New Font(StringTable.GetString0(), 11)
        Private centerFormat As StringFormat = New StringFormat(StringFormatFlags.DirectionRightToLeft)
        Private controlHiddenStatus As New Dictionary(Of Control, Boolean)()
        ''' <summary>
        ''' Starts as the same string as the first paper size item added on Load, which GenerateHtml
        ''' also uses as its fallback when nothing is selected.
        ''' </summary>
        Private _paperSizeName As String = StringTable.CachedString1061()

        ''' <summary>
        ''' A non-null row means an existing entry (heading combo hidden); a null row means a new
        ''' entry, where the heading is chosen from cbotitle.
        ''' </summary>
        Public Sub New(row As DataGridViewRow, addInfo As FrmAddInfo, mode As String)
            InitializeComponent()
            Database.StyleSecondaryButtons(Me, New Button() {btnclosetp})
            Database.StylePrimaryButtons(Me, New Button() {btnprintmove, tpbtnprintmove})
            Database.StyleFeedbackButtons(Me, New Button() {Button1})
            _addInfo = addInfo
            _row = row
            SelectedRow = row
            _mode = mode
            ' The lambda captures the constructor's mode, because the standard
            ' SelectedIndexChanged signature has no slot to carry it into LoadHeadingTexts.
            AddHandler cbotitle.SelectedIndexChanged, Sub(sender, e) cbotitle_SelectedIndexChanged(sender, e, mode)
            AddHandler Me.Load, AddressOf FrmRobkarTalbi_Load
            ' Filling the combo here only adds items and leaves SelectedIndex at -1, so the
            ' heading handler does not fire until the user picks one.
            If _mode = StringTable.GetString335() Then
                LoadTitleCombo(mode)
            End If
            ' Relies on _row having been assigned above, since it switches the visible buttons on
            ' whether _row is Nothing.
            txtcount()
            AddHandler btntitleclosetp.Click, AddressOf btntitleclosetp_Click
            ' This button builds the HTML page and hands it to the browser, rather than closing
            ' the form.
            AddHandler btnclosetp.Click, Sub(sender, e) OpenInBrowser()
            AddHandler btnclosearea1.Click, AddressOf btnclosearea1_Click
            AddHandler Button1.Click, AddressOf Button1_Click
            If SelectedRow IsNot Nothing Then
                ' Convert.ToInt32 turns a Nothing cell value into 0 but throws on a value that
                ' cannot be converted.
                _firId = Convert.ToInt32(SelectedRow.Cells(StringTable.GetString775()).Value)
                _rowId = Convert.ToInt32(SelectedRow.Cells(StringTable.GetCachedText490()).Value)
            Else
                ' Reads a different column name than the row branch, from the owner form's grid;
                ' -1 marks "no FIR selected".
                _firId = If(_addInfo.SelectedRow IsNot Nothing, Convert.ToInt32(_addInfo.SelectedRow.Cells(StringTable.GetString62()).Value), -1)
            End If
        End Sub
        Private Sub clickchangetitle()
            Dim selected = SelectedRow
        End Sub
        ''' <summary>
        ''' Copies each FIR field into two text boxes, one per document part; GenerateHtml reads the
        ''' first set for the top section and the second set for the bottom section. A Nothing
        ''' argument leaves every box unchanged.
        ''' </summary>
        Private Sub FillFirFields(details As Database.FirDetails)
            MyFirDetails = details
            If MyFirDetails IsNot Nothing Then
                TextBox26.Text = MyFirDetails.FIRNO
                TextBox25.Text = MyFirDetails.FIRNO
                TextBox22.Text = MyFirDetails.PS
                TextBox2.Text = MyFirDetails.PS
                TextBox4.Text = MyFirDetails.FIRDATE
                TextBox24.Text = MyFirDetails.FIRDATE
                TextBox5.Text = MyFirDetails.Offence
                TextBox3.Text = MyFirDetails.Offence
            End If
        End Sub
        Private Sub FrmRobkarTalbi_Load(sender As Object, e As EventArgs)
            Me.Text = StringTable.GetString34()
            btnprintmove.Image = Database.ImageLoader.LoadImage(StringTable.GetString70())
            tpbtnprintmove.Image = Database.ImageLoader.LoadImage(StringTable.GetString71())
            btnclosearea1.Image = Database.ImageLoader.LoadImage(StringTable.GetString72())
            btnclosetp.Image = Database.ImageLoader.LoadImage(StringTable.CachedString1063())
            btntitleclosetp.Image = Database.ImageLoader.LoadImage(StringTable.TitleCloseButtonImage())
            Icon = Database.ImageLoader.LoadIcon(StringTable.GetString73())
            ' Uses the _firId worked out in the constructor; the reassignments below recompute the
            ' same value from the same source.
            MyFirDetails = Database.GetFirDetailsById(_firId)
            If _row IsNot Nothing Then
                _firId = Convert.ToInt32(_row.Cells(StringTable.GetString775()).Value)
                _rowId = Convert.ToInt32(_row.Cells(StringTable.GetCachedText490()).Value)
                FillFirFields(MyFirDetails)
                ' For an existing row this fills placeholders in whatever text the rich boxes
                ' already hold; with both boxes empty, MovePictures just shows its message and
                ' returns.
                MovePictures()
                _addInfo.RefreshFirPanel()
                _addInfo.RefreshArrestedPanel()
            Else
                _firId = If(_addInfo.SelectedRow IsNot Nothing, Convert.ToInt32(_addInfo.SelectedRow.Cells(StringTable.GetString62()).Value), -1)
                FillFirFields(MyFirDetails)
                _addInfo.RefreshFirPanel()
                _addInfo.RefreshArrestedPanel()
                ' In the mode that filled cbotitle, the list is opened at once so the user picks a
                ' heading.
                If _mode = StringTable.GetString335() Then
                    cbotitle.DroppedDown = True
                End If
            End If
            Database.ConfigureRichTextBox(RichTextBoxtitle)
            Database.ConfigureRichTextBox(RichTextBoxE)
            ' Exactly two paper sizes are offered; their order must match the 0/1 indices tested
            ' in SelectPaperSize.
            cbopapersize.Items.Add(StringTable.CachedString1061())
            cbopapersize.Items.Add(StringTable.CachedString1070())
            SelectPaperSize()
        End Sub
        ''' <summary>
        ''' Only stored indices 0 and 1 are mapped. Any other value leaves SelectedIndex at -1, and
        ''' GenerateHtml then treats the page as the first paper size.
        ''' </summary>
        Public Sub SelectPaperSize()
            If FrmDashboard.PrintSettings.PaperSizeIndex = 0 Then
                cbopapersize.SelectedIndex = 0
            ElseIf FrmDashboard.PrintSettings.PaperSizeIndex = 1 Then
                cbopapersize.SelectedIndex = 1
            End If
        End Sub
        Private Sub btnclosearea1_Click(sender As Object, e As EventArgs)
            Me.Close()
        End Sub
        Private Sub btntitleclosetp_Click(sender As Object, e As EventArgs)
            ' Opens a file whose path comes from the string table, through the shared FileLauncher
            ' helper.
            Database.FileLauncher.OpenFile(StringTable.GetString246())
        End Sub
        ''' <summary>
        ''' Opens its own connection to the specimen database, closed by the Using blocks, and adds
        ''' one combo item per row from a single named column. On an error the message is shown and
        ''' the combo keeps whatever was added before the failure.
        ''' </summary>
        Private Sub LoadTitleCombo(mode As String)
            Try
                cbotitle.Items.Clear()
                Using conn = New SQLiteConnection(Database.SpecimenConnectionString)
                    conn.Open()
                    ' The mode text becomes part of the command text itself rather than a
                    ' parameter.
                    Using command = New SQLiteCommand(StringTable.CachedString1074() & mode, conn)
                        Using reader = command.ExecuteReader()
                            While reader.Read()
                                Dim item = reader(StringTable.GetString270()).ToString()
                                cbotitle.Items.Add(item)
                            End While
                        End Using
                    End Using
                End Using
            Catch ex As Exception
                MessageBox.Show(StringTable.CachedString1075() & ex.Message)
            End Try
        End Sub
        ''' <summary>
        ''' Works on the shared Database.Connection and closes it in Finally, so the connection is
        ''' closed after every call, even if it was open before. Only the first column is read;
        ''' blank values are skipped and duplicates are kept.
        ''' </summary>
        Private Sub FillComboBox(ByVal query As String, ByVal targetCombo As ComboBox)
            Try
                targetCombo.Items.Clear()
                Database.OpenConnection()
                Using command As New SQLiteCommand(query, Database.Connection)
                    Using reader As SQLiteDataReader = command.ExecuteReader()
                        While reader.Read()
                            Dim value As String = reader(0).ToString()
                            If Not String.IsNullOrWhiteSpace(value) Then
                                targetCombo.Items.Add(value)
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
        ''' An empty or missing selection shows a warning instead of loading texts.
        ''' </summary>
        Private Sub cbotitle_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs, ByVal mode As String)
            Dim selectedHead As String = TryCast(sender, ComboBox)?.SelectedItem?.ToString()
            If Not String.IsNullOrEmpty(selectedHead) Then
                ' LoadHeadingTexts already runs MovePictures and ReplaceAccusedPlaceholders; the
                ' repeated passes here find nothing left to replace unless a filled-in value
                ' itself contains a placeholder.
                LoadHeadingTexts(mode, selectedHead, RichTextBoxtitle, RichTextBoxE)
                MovePictures()
                ReplaceAccusedPlaceholders()
            Else
                MessageBox.Show(StringTable.CachedString1076(), StringTable.GetString347(), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        End Sub
        ''' <summary>
        ''' Only the first matching row is used, with its two named columns going to the top and
        ''' bottom boxes. When no row matches, a message is shown and the boxes keep their previous
        ''' text, yet the placeholder passes still run.
        ''' </summary>
        Private Sub LoadHeadingTexts(ByVal mode As String, ByVal selectedHead As String, ByVal topRich As RichTextBox, ByVal bottomRich As RichTextBox)
            Try
                Using connection = New SQLiteConnection(Database.SpecimenConnectionString)
                    connection.Open()
                    Using command = New SQLiteCommand(StringTable.TitleQueryPrefix() & mode & StringTable.CachedString1078(), connection)
                        ' The heading is bound as a parameter, while the mode is concatenated into
                        ' the query text.
                        command.Parameters.AddWithValue(StringTable.GetString277(), selectedHead)
                        Using reader As SQLiteDataReader = command.ExecuteReader()
                            If reader.Read() Then
                                topRich.Text = If(reader(StringTable.GetString946())?.ToString(), String.Empty)
                                bottomRich.Text = If(reader(StringTable.GetString951())?.ToString(), String.Empty)
                            Else
                                MessageBox.Show(StringTable.CachedString1079() & mode & StringTable.CachedString1080())
                            End If
                            ShareText()
                            MovePictures()
                            ReplaceAccusedPlaceholders()
                        End Using
                    End Using
                End Using
            Catch ex As Exception
                MessageBox.Show(StringTable.CachedString1081() & mode & StringTable.CachedString1082() & ex.Message)
            End Try
        End Sub
        ''' <summary>
        ''' Joins the trimmed, non-blank first-column values, one per line. For example, rows " a ",
        ''' "  ", "b" give "a", a line break, then "b". The box is cleared before the query, so a
        ''' failure leaves it empty.
        ''' </summary>
        Private Sub FillRichTextBox(ByVal query As String, ByVal targetBox As RichTextBox)
            Try
                Database.OpenConnection()
                targetBox.Clear()
                Using command As New SQLiteCommand(query, Database.Connection)
                    Using reader As SQLiteDataReader = command.ExecuteReader()
                        Dim textBuilder As New StringBuilder()
                        Dim counter As Integer = 0

                        While reader.Read()
                            Dim value As String = reader(0)?.ToString()?.Trim()
                            If Not String.IsNullOrWhiteSpace(value) Then
                                If counter > 0 Then
                                    textBuilder.AppendLine()
                                End If
                                textBuilder.Append(value)
                                counter += 1
                            End If
                        End While
                        targetBox.Text = textBuilder.ToString()
                    End Using
                End Using
            Catch ex As Exception
                MessageBox.Show(StringTable.GetCachedString2226() & ex.Message, StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End Sub
        ''' <summary>
        ''' Order matters: Database.ResetPlaceholders runs before both boxes are filled from the
        ''' same FIR details, and the accused names are applied last.
        ''' </summary>
        Private Sub MovePictures()
            If MyFirDetails Is Nothing OrElse (String.IsNullOrEmpty(RichTextBoxtitle.Text) AndAlso String.IsNullOrEmpty(RichTextBoxE.Text)) Then
                MessageBox.Show(StringTable.CachedString1083())
                Exit Sub
            End If
            Database.ResetPlaceholders()
            Database.ReplaceFirPlaceholders(RichTextBoxtitle, MyFirDetails)
            Database.ReplaceFirPlaceholders(RichTextBoxE, MyFirDetails)
            ReplaceAccusedPlaceholders()
        End Sub
        ''' <summary>
        ''' Each placeholder is a fixed prefix, a dictionary key and a fixed suffix, and
        ''' String.Replace swaps every occurrence. The Contains checks skip assigning Text when
        ''' nothing matches, because assigning RichTextBox.Text drops any existing formatting.
        ''' </summary>
        Private Sub ReplaceAccusedPlaceholders()
            Dim dic As Dictionary(Of String, String) = GetAccusedDictionary()
            If dic.Count > 0 Then
                For Each kvp As KeyValuePair(Of String, String) In dic
                    Dim placeholder As String = StringTable.CachedString1084() & kvp.Key & StringTable.GetCachedText522()
                    If RichTextBoxtitle.Text.Contains(placeholder) Then
                        RichTextBoxtitle.Text = RichTextBoxtitle.Text.Replace(placeholder, kvp.Value)
                    End If
                    If RichTextBoxE.Text.Contains(placeholder) Then
                        RichTextBoxE.Text = RichTextBoxE.Text.Replace(placeholder, kvp.Value)
                    End If
                Next
            End If
        End Sub
        ''' <summary>
        ''' Finds the accused panel and grid by name among direct child controls of the owner form.
        ''' Each grid row adds a name entry and, when there is an age cell, an age entry. Any
        ''' exception shows a message and returns the entries gathered so far, so callers always get
        ''' a dictionary, possibly empty.
        ''' </summary>
        Private Function GetAccusedDictionary() As Dictionary(Of String, String)
            Dim dic As New Dictionary(Of String, String)()
            Try
                If _addInfo IsNot Nothing Then
                    Dim panelaccused = TryCast(_addInfo.Controls(StringTable.GetString117()), Panel)
                    If panelaccused IsNot Nothing Then
                        Dim accusedGrid = TryCast(panelaccused.Controls(StringTable.GetCachedText657()), DataGridView)
                        If accusedGrid IsNot Nothing Then
                            For Each row As DataGridViewRow In accusedGrid.Rows
                                ' Looking up a cell by a column name the grid lacks throws, which
                                ' lands in the Catch below.
                                Dim accusedAhlekarNameCell As DataGridViewCell = row.Cells(StringTable.GetCachedText385())
                                Dim accusedNameCell As DataGridViewCell = row.Cells(StringTable.GetString89())
                                Dim fathersNameCell As DataGridViewCell = row.Cells(StringTable.GetString90())
                                Dim parentageCell As DataGridViewCell = row.Cells(StringTable.GetString91())
                                Dim ageCell As DataGridViewCell = row.Cells(StringTable.GetString93())
                                If accusedAhlekarNameCell IsNot Nothing AndAlso accusedNameCell IsNot Nothing AndAlso fathersNameCell IsNot Nothing Then
                                    ' The key is a fixed prefix plus this cell's text; a Nothing
                                    ' value here throws and stops the scan. Rows with the same
                                    ' text share a key, and the last row wins.
                                    Dim key As String = StringTable.CachedString1087() & accusedAhlekarNameCell.Value.ToString()
                                    ' For a name cell " A " and a father cell "B", the value is
                                    ' "A", then the separator string, then "B"; VB's & turns a
                                    ' Nothing side into empty text.
                                    Dim value As String = accusedNameCell.Value?.ToString()?.Trim() & StringTable.CachedString1089() & fathersNameCell.Value?.ToString()?.Trim()
                                    dic(key) = If(value, String.Empty)
                                    If ageCell IsNot Nothing Then
                                        ' The age key extends the name key with its own suffix, so
                                        ' both entries can sit in the dictionary for one row.
                                        Dim keyAge As String = key & StringTable.CachedString1090()
                                        Dim valueAge As String = ageCell.Value?.ToString()
                                        dic(keyAge) = If(valueAge, String.Empty)
                                    End If
                                End If
                            Next
                        End If
                    End If
                End If
            Catch ex As Exception
                MessageBox.Show(StringTable.CachedString1086() & ex.Message, StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
            Return dic
        End Function
        Private Sub Button1_Click(sender As Object, e As EventArgs)
            ' Lets the user re-run placeholder filling after editing the text by hand.
            MovePictures()
        End Sub
        Public Sub ResetState()
        End Sub
        ''' <summary>
        ''' Sets up one of two layouts. A new entry (no row) shows the heading combo and hides both
        ''' print buttons; an existing row hides the combo and shows tpbtnprintmove and
        ''' btntitleclosetp. btnprintmove stays hidden and btnclosetp visible in both.
        ''' </summary>
        Private Sub txtcount()
            If _row Is Nothing Then
                btnprintmove.Visible = False
                tpbtnprintmove.Visible = False
                cbotitle.Visible = True
                btnclosetp.Visible = True
                btntitleclosetp.Visible = False
                Exit Sub
            Else
                btnprintmove.Visible = False
                tpbtnprintmove.Visible = True
                cbotitle.Visible = False
                btnclosetp.Visible = True
                btntitleclosetp.Visible = True
                clickchangetitle()
            End If
        End Sub
        ''' <summary>
        ''' Selecting everything applies center alignment to every paragraph, not just the one at
        ''' the caret.
        ''' </summary>
        Private Sub CenterText(ByVal targetBox As RichTextBox)
            targetBox.SelectAll()
            targetBox.SelectionAlignment = HorizontalAlignment.Center
            targetBox.DeselectAll()
        End Sub
        Private Sub ShareText()
        End Sub
        Private Sub AdjustRichTextBoxHeight(ByVal targetBox As RichTextBox)
            If targetBox Is Nothing Then Return
            ' Measures the text at the box's width with unbounded height, so wrapping decides the
            ' height. A text measuring 1200 pixels tall ends up at 1000 because of the cap.
            Dim textHeight As Integer = TextRenderer.MeasureText(targetBox.Text, targetBox.Font, New Size(targetBox.Width, Integer.MaxValue)).Height
            Dim maxHeight As Integer = 1000
            targetBox.Height = Math.Min(textHeight, maxHeight)
        End Sub
        Private Sub MyLayou()
            ' Refresh after Invalidate forces the repaint right away instead of waiting for the
            ' message loop.
            PerformLayout()
            Invalidate()
            Refresh()
        End Sub
        Private Sub ClearTexts()
            RichTextBoxtitle.Text = String.Empty
            RichTextBoxE.Text = String.Empty
            PictureBox1.Image = Nothing
            PictureBox2.Image = Nothing
        End Sub
        ''' <summary>
        ''' Returns a new string with three tokens in the top text replaced by the FIR number, PS
        ''' and date boxes, applied in sequence. RichTextBoxtitle itself is not changed.
        ''' </summary>
        Private Function Generateaccueid() As String
            Return RichTextBoxtitle.Text _
                        .Replace(StringTable.CachedString1106(), TextBox26.Text) _
                        .Replace(StringTable.CachedString1107(), TextBox22.Text) _
                        .Replace(StringTable.CachedString1108(), TextBox4.Text)
        End Function
        Private Function GenerateHtml() As String
            ' With no combo or no selection, the first paper size string stands in, so isA4 is
            ' true only when the second item is selected; it picks between two style fragments.
            Dim isA4 As Boolean = If(cbopapersize?.SelectedItem?.ToString(), StringTable.CachedString1061()) = StringTable.CachedString1070()
            ' Every control value passes through HtmlEncode, so characters such as < or & in user
            ' text appear literally instead of being read as markup. The top section uses
            ' TextBox5, TextBox1 and RichTextBoxtitle; the bottom section uses TextBox3, TextBox23
            ' and RichTextBoxE.
            Return StringTable.GetCachedString3048() & If(isA4, StringTable.CachedString1125(), StringTable.CachedString1124()) & HttpUtility.HtmlEncode(Label26.Text) &
                StringTable.GetCachedString2293() & HttpUtility.HtmlEncode(Label32.Text) &
                StringTable.GetCachedString3049() & HttpUtility.HtmlEncode(Label74.Text) &
                StringTable.GetCachedString2293() & HttpUtility.HtmlEncode(TextBox26.Text) &
                StringTable.GetCachedString2294() & HttpUtility.HtmlEncode(Label3.Text) &
                StringTable.GetCachedString2293() & HttpUtility.HtmlEncode(TextBox4.Text) &
                StringTable.GetCachedString2294() & HttpUtility.HtmlEncode(Label49.Text) &
                StringTable.GetCachedString2293() & HttpUtility.HtmlEncode(TextBox5.Text) &
                StringTable.GetCachedString2294() & HttpUtility.HtmlEncode(Label27.Text) &
                StringTable.GetCachedString2293() & HttpUtility.HtmlEncode(TextBox22.Text) &
                StringTable.HtmlBeforeWriter() & HttpUtility.HtmlEncode(Label76.Text) &
                StringTable.GetCachedString2293() & HttpUtility.HtmlEncode(RichTextBoxtitle.Text) &
                StringTable.HtmlAfterTopText() & HttpUtility.HtmlEncode(Label31.Text) &
                StringTable.HtmlBeforeSignature() & HttpUtility.HtmlEncode(TextBox1.Text) &
                StringTable.HtmlBeforeDate() & HttpUtility.HtmlEncode(Label67.Text) &
                StringTable.HtmlBeforeNote() & HttpUtility.HtmlEncode(Label75.Text) &
                StringTable.GetCachedString3050() & HttpUtility.HtmlEncode(Label48.Text) &
                StringTable.GetCachedString2293() & HttpUtility.HtmlEncode(Label53.Text) &
                StringTable.GetCachedString3051() & HttpUtility.HtmlEncode(Label74.Text) &
                StringTable.GetCachedString2293() & HttpUtility.HtmlEncode(TextBox26.Text) &
                StringTable.GetCachedString2294() & HttpUtility.HtmlEncode(Label3.Text) &
                StringTable.GetCachedString2293() & HttpUtility.HtmlEncode(TextBox4.Text) &
                StringTable.GetCachedString2294() & HttpUtility.HtmlEncode(Label49.Text) &
                StringTable.GetCachedString2293() & HttpUtility.HtmlEncode(TextBox3.Text) &
                StringTable.GetCachedString2294() & HttpUtility.HtmlEncode(Label27.Text) &
                StringTable.GetCachedString2293() & HttpUtility.HtmlEncode(TextBox22.Text) &
                StringTable.HtmlBeforeWriter() & HttpUtility.HtmlEncode(Label76.Text) &
                StringTable.GetCachedString2293() & HttpUtility.HtmlEncode(RichTextBoxE.Text) &
                StringTable.HtmlAfterBottomText() & HttpUtility.HtmlEncode(Label28.Text) &
                StringTable.HtmlBeforeSignature() & HttpUtility.HtmlEncode(TextBox23.Text) &
                StringTable.HtmlBeforeDate() & HttpUtility.HtmlEncode(Label173.Text) &
                StringTable.HtmlBeforeFooterNote() & HttpUtility.HtmlEncode(Label19.Text) &
                StringTable.HtmlPageEnd()
        End Function

        ''' <summary>
        ''' A missing picture box or image, and any encoding failure, all give an empty string.
        ''' Failures are only written to the console.
        ''' </summary>
        Private Function GetImageAsBase64(ByVal picture As PictureBox) As String
            If picture?.Image Is Nothing Then
                Return String.Empty
            End If

            Try
                Using ms As New MemoryStream()
                    ' Encodes a new Bitmap copy as PNG, so the output format does not depend on
                    ' the source image; both the copy and the stream are disposed.
                    Using clone = New Bitmap(picture.Image)
                        clone.Save(ms, Imaging.ImageFormat.Png)
                        Return Convert.ToBase64String(ms.ToArray())
                    End Using
                End Using
            Catch ex As Exception
                Console.WriteLine($"{StringTable.ImageConversionErrorPrefix()}{ex.Message}")
                Return String.Empty
            End Try
        End Function
        ''' <summary>
        ''' Builds the page and writes it to a fixed file name in the temp folder, overwriting the
        ''' previous copy each time, then opens it. Any failure shows a message.
        ''' </summary>
        Private Sub OpenInBrowser()
            Try
                Dim html As String = GenerateHtml()
                Dim tempFile As String = Path.Combine(Path.GetTempPath(), StringTable.HtmlTempFileName())
                ' Encoding.UTF8 writes a byte order mark, which lets the browser detect the
                ' encoding of non-ASCII text.
                File.WriteAllText(tempFile, html, Encoding.UTF8)
                ' UseShellExecute lets the shell open the .html file with its associated program,
                ' which launching the path as an executable cannot do.
                Process.Start(New ProcessStartInfo() With {
                .FileName = tempFile,
                .UseShellExecute = True
            })

            Catch ex As Exception
                MessageBox.Show(StringTable.CachedString1161() & ex.Message)
            End Try
        End Sub
    End Class
End Namespace
