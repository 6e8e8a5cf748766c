' Lets the user create or edit one text record linked to a parent record chosen on an FrmAddInfo
' form, then print it through an HTML page. The constructor picks the mode: with no grid row it
' inserts a new record, and with a row it loads and updates an existing one. The Load handler then
' fetches the FIR details for _recordId and shows them. Choosing an entry in comb_POSTSTATION
' loads that entry's template into the two rich text boxes. Placeholders are then filled from the
' FIR details and from the parent form's grid. Queries that use Database.Connection open it and
' close it in their own Finally blocks, while LoadSections and LoadSectionText open their own
' connections to the specimen database.
Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Data.SQLite
Imports System.Web
Imports App.Strings
Imports FirEditing

Namespace veldevel
    Partial Public Class FrmPro
        Inherits Form

        ''' <summary>
        ''' Name of the table that holds the section templates. The constructor fills the combo only
        ''' when this equals one particular constant.
        ''' </summary>
        Private _sectionName As String
        Private _firDetails As Database.FirDetails
        ''' <summary>
        ''' Parent form. In new-record mode the constructor and Load read its SelectedRow, and its
        ''' grid supplies the placeholder values.
        ''' </summary>
        Private _addInfoForm As FrmAddInfo
        ''' <summary>
        ''' Nothing means new-record mode and a row means edit mode, as UpdateButtons shows.
        ''' </summary>
        Private _row As DataGridViewRow
        ''' <summary>
        ''' Id of the parent record: -1 when the parent has no selected row. It is the key for
        ''' GetFirDetailsById and is stored with every insert and update.
        ''' </summary>
        Private _recordId As Integer
        ''' <summary>
        ''' Key read from the edited row's cell and passed to LoadRecord as the lookup parameter.
        ''' </summary>
        Private _rowIndex As Integer
        Private _currentPage As Integer
        Private _currentLine As Integer
        Private _isPrinting As Boolean
        Private _selectedRow As DataGridViewRow
        Public Property MyFirDetails As Database.FirDetails
            Get
                Return _firDetails
            End Get
            Set(value As Database.FirDetails)
                _firDetails = value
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
        Private _zoom As Single = 1.0F
        Private _titleFont As New Font(StringTable.GetString0(), 13)
        Private _bodyFont As New Font(StringTable.GetString0(), 11)
        Private _stringFormat As New StringFormat(StringFormatFlags.DirectionRightToLeft)
        Private _controlStates As New Dictionary(Of Control, Boolean)
        Private _paperSize As String = StringTable.CachedString1061()


        ''' <summary>
        ''' Takes the grid row to edit, or Nothing to create a new record. Takes the parent form and
        ''' the section table name.
        ''' </summary>
        Public Sub New(row As DataGridViewRow, parentForm As FrmAddInfo, ByVal sectionName As String)
            InitializeComponent()
            Database.StyleSecondaryButtons(Me, New Button() {dgSave})
            Database.StylePrimaryButtons(Me, New Button() {DgCl, DgUp})
            _addInfoForm = parentForm
            _row = row
            SelectedRow = row
            _sectionName = sectionName

            ' The lambda captures the constructor's sectionName, so every later combo selection
            ' reads templates from that same table.
            AddHandler comb_POSTSTATION.SelectedIndexChanged, Sub(sender, e) SectionChanged(sender, e, sectionName) ' handle changes to the combobox
            AddHandler Load, AddressOf FrmPro_Load

            If _sectionName = StringTable.GetString333() Then
                LoadSections(sectionName)

            End If
            ' Must run after _row is assigned, because _row decides which of the two buttons and
            ' the combo are visible.
            UpdateButtons()

            ' Removing the handler before adding it leaves this handler attached once, even if it
            ' was already wired earlier.
            RemoveHandler DgCl.Click, AddressOf DgCl_Click
            AddHandler DgCl.Click, AddressOf DgCl_Click

            RemoveHandler DgUp.Click, AddressOf DgUp_Click
            AddHandler DgUp.Click, AddressOf DgUp_Click

            ' Despite its name, dgSave only exports and opens the HTML page. It writes nothing to
            ' the database.
            AddHandler dgSave.Click, Sub(sender, e) ExportHtml()

            AddHandler dgEx.Click, AddressOf dgEx_Click

            ' In edit mode the stored record loads straight away. Load reads the same two cells
            ' again and loads the record a second time.
            If SelectedRow IsNot Nothing Then
                _recordId = Convert.ToInt32(SelectedRow.Cells(StringTable.GetString763()).Value)
                _rowIndex = Convert.ToInt32(SelectedRow.Cells(StringTable.GetCachedText482()).Value)
                LoadRecord(_rowIndex)
            Else
                ' In new mode the id comes from the parent's selected row. If the parent has no
                ' selected row, -1 is used, and GetFirDetailsById is then queried with that value.
                _recordId = If(_addInfoForm.SelectedRow IsNot Nothing, Convert.ToInt32(_addInfoForm.SelectedRow.Cells(StringTable.GetString62()).Value), -1)
            End If
        End Sub
        Private Sub ShowSelectedRow()
            If SelectedRow IsNot Nothing Then
            End If

        End Sub
        ''' <summary>
        ''' Copies each FIR field into a pair of controls. The two offence boxes feed the first and
        ''' second halves of the HTML page. When details is Nothing, the controls keep whatever text
        ''' they had.
        ''' </summary>
        Private Sub ShowFirDetails(details As Database.FirDetails)

            MyFirDetails = details

            If MyFirDetails IsNot Nothing Then


                DacoityValue.Text = MyFirDetails.FIRNO
                ListValue.Text = MyFirDetails.FIRNO


                listPSNumber.Text = MyFirDetails.PS
                ListNature.Text = MyFirDetails.PS
                ListValueOFMAL.Text = MyFirDetails.FIRDATE
                ListValueOFFREP.Text = MyFirDetails.FIRDATE

                textBoxOFMal.Text = MyFirDetails.Offence
                textBoxVTAU.Text = MyFirDetails.Offence

            End If
        End Sub

        ''' <summary>
        ''' The order matters here: images first, then FIR details, then record text, then
        ''' placeholder filling, and the paper sizes last.
        ''' </summary>
        Private Sub FrmPro_Load(sender As Object, e As EventArgs)
            Text = StringTable.GetString2824()
            DgCl.Image = Database.ImageLoader.LoadImage(StringTable.GetString70())
            DgUp.Image = Database.ImageLoader.LoadImage(StringTable.GetString71())
            dgEx.Image = Database.ImageLoader.LoadImage(StringTable.GetString72())
            dgSave.Image = Database.ImageLoader.LoadImage(StringTable.CachedString1063())
            Icon = Database.ImageLoader.LoadIcon(StringTable.GetString73())

            MyFirDetails = Database.GetFirDetailsById(_recordId)
            If _row IsNot Nothing Then

                _recordId = Convert.ToInt32(_row.Cells(StringTable.GetString763()).Value) ' ID
                _rowIndex = Convert.ToInt32(_row.Cells(StringTable.GetCachedText482()).Value)
                LoadRecord(_rowIndex)
                ShowFirDetails(MyFirDetails)


                ' Rewrites the loaded record text with FIR values and grid values, so stored
                ' placeholders are filled again each time the form opens.
                ApplyFirDetails()
                _addInfoForm.RefreshFirPanel()
                _addInfoForm.RefreshArrestedPanel()
            Else
                _recordId = If(_addInfoForm.SelectedRow IsNot Nothing, Convert.ToInt32(_addInfoForm.SelectedRow.Cells(StringTable.GetString62()).Value), -1)

                ShowFirDetails(MyFirDetails)

                _addInfoForm.RefreshFirPanel()
                _addInfoForm.RefreshArrestedPanel()

                If _sectionName = StringTable.GetString333() Then
                    ' In new mode the combo drops open at once, because no text is shown until a
                    ' section is chosen.
                    comb_POSTSTATION.DroppedDown = True
                End If

            End If

            Database.ConfigureRichTextBox(pagstext)
            Database.ConfigureRichTextBox(infoContentSum)

            ' Both paper sizes must be in the list before SelectDefaultPaperSize, which selects
            ' them by index 0 or 1.
            DgOldMr.Items.Add(StringTable.CachedString1061())
            DgOldMr.Items.Add(StringTable.CachedString1070())
            SelectDefaultPaperSize()
        End Sub
        ''' <summary>
        ''' SaveNew reports its own database errors. This catch only covers exceptions that escape
        ''' it.
        ''' </summary>
        Private Sub DgCl_Click(sender As Object, e As EventArgs)
            Try
                SaveNew()
            Catch ex As Exception
                MessageBox.Show(StringTable.CachedString1071() & ex.Message, StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End Sub
        Private Sub DgUp_Click(sender As Object, e As EventArgs)
            Try
                UpdateRecord()
            Catch ex As Exception
                MessageBox.Show(StringTable.CachedString1072() & ex.Message, StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End Sub
        Private Sub dgEx_Click(sender As Object, e As EventArgs)
            Close()
        End Sub
        ''' <summary>
        ''' Fills the combo with one named column from every row of sectionTable. The table name is
        ''' appended to the query text because SQL parameters cannot bind identifiers.
        ''' </summary>
        Private Sub LoadSections(sectionTable As String)
            Try
                ' Cleared first so that a repeated call does not leave duplicate entries.
                comb_POSTSTATION.Items.Clear()
                Using connection As New SQLiteConnection(Database.SpecimenConnectionString)
                    connection.Open()
                    Using command1 As New SQLiteCommand($"{StringTable.CachedString1074()}{sectionTable}", connection)
                        Using specimenReader As SQLiteDataReader = command1.ExecuteReader()
                            While specimenReader.Read()
                                Dim data As String = specimenReader(StringTable.GetString270()).ToString()
                                comb_POSTSTATION.Items.Add(data)
                            End While
                        End Using
                    End Using
                End Using
            Catch ex As Exception
                MessageBox.Show($"{StringTable.CachedString1075()}{ex.Message}")  ' Display any connection or query errors
            End Try
        End Sub
        ''' <summary>
        ''' Adds the first column of each result row to target, skipping blank values. It always
        ''' closes the shared connection in Finally, even after an error.
        ''' </summary>
        Private Sub FillComboBox(query As String, target As ComboBox)
            Try
                target.Items.Clear()
                Database.OpenConnection()
                Using command1 As New SQLiteCommand(query, Database.Connection)
                    Using specimenReader As SQLiteDataReader = command1.ExecuteReader()
                        While specimenReader.Read()
                            Dim data As String = specimenReader(0).ToString()
                            If Not String.IsNullOrWhiteSpace(data) Then
                                target.Items.Add(data)
                            End If
                        End While

                    End Using
                End Using
            Catch ex As Exception
                MessageBox.Show($"{StringTable.GetString87()}{ex.Message}", StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)

            Finally
                If Database.Connection IsNot Nothing AndAlso Database.Connection.State = ConnectionState.Open Then

                    Database.Connection.Close()
                End If
            End Try

        End Sub

        Private Sub SectionChanged(sender As Object, e As EventArgs, sectionName As String)

            ' The null-conditional chain gives Nothing when the sender is not a ComboBox or
            ' nothing is selected, and the Else branch then shows a warning.
            Dim selected As String = TryCast(sender, ComboBox)?.SelectedItem?.ToString()

            If Not String.IsNullOrEmpty(selected) Then
                LoadSectionText(sectionName, selected, pagstext, infoContentSum)
                ApplyFirDetails()
                ReplacePlaceholders()

            Else
                MessageBox.Show(StringTable.CachedString1076(), StringTable.GetString347(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If


        End Sub
        ''' <summary>
        ''' Looks up the row whose key column matches key through a bound parameter. The table name
        ''' is concatenated because it is an identifier. The summary always goes to infoContentSum.
        ''' </summary>
        Private Sub LoadSectionText(sectionTable As String, key As String, target As RichTextBox, summaryBox As RichTextBox)
            Try
                Using connection As New SQLiteConnection(Database.SpecimenConnectionString)
                    connection.Open()
                    Using command As New SQLiteCommand($"{StringTable.GetString2825()}{sectionTable}{StringTable.CachedString1078()}", connection)
                        command.Parameters.AddWithValue(StringTable.GetString277(), key)
                        Using reader As SQLiteDataReader = command.ExecuteReader()
                            ' Only the first matching row is used. With no match, both boxes keep
                            ' their current text and a message names the table.
                            If reader.Read() Then
                                target.Text = If(reader(StringTable.GetString272())?.ToString(), String.Empty)
                                infoContentSum.Text = If(reader(StringTable.GetString274())?.ToString(), String.Empty)

                            Else
                                MessageBox.Show($"{StringTable.CachedString1079()}{sectionTable}{StringTable.CachedString1080()}")

                            End If
                            ' Runs on both the found and not-found paths, so pagstext always ends
                            ' up centred.
                            AlignPagsText()
                        End Using
                    End Using
                End Using
            Catch ex As Exception
                MessageBox.Show($"{StringTable.CachedString1081()}{sectionTable}{StringTable.CachedString1082()}{ex.Message}")
            End Try
        End Sub
        ''' <summary>
        ''' Joins the trimmed, non-blank first-column values with line breaks. The counter stops a
        ''' leading break: rows "a", " ", "b " give "a", a line break, then "b".
        ''' </summary>
        Private Sub FillRichTextBox(query As String, target As RichTextBox)
            Try
                Database.OpenConnection()
                target.Clear()
                Using cmd As New SQLiteCommand(query, Database.Connection)
                    Using reader As SQLiteDataReader = cmd.ExecuteReader()
                        Dim sb As New System.Text.StringBuilder()
                        Dim counter As Integer = 0
                        While reader.Read()
                            Dim value As String = reader(0)?.ToString()?.Trim()
                            If Not String.IsNullOrWhiteSpace(value) Then
                                If counter > 0 Then sb.AppendLine()
                                sb.Append(value)
                                counter += 1
                            End If
                        End While
                        target.Text = sb.ToString()
                    End Using
                End Using
            Catch ex As Exception
                MessageBox.Show($"{StringTable.GetCachedString2226()}{ex.Message}", StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)

            End Try
        End Sub
        ''' <summary>
        ''' Needs FIR details and text in at least one box. Otherwise it shows a message and changes
        ''' nothing.
        ''' </summary>
        Private Sub ApplyFirDetails()


            If MyFirDetails Is Nothing OrElse
                (String.IsNullOrEmpty(pagstext.Text) AndAlso
                 String.IsNullOrEmpty(infoContentSum.Text)) Then

                MessageBox.Show(StringTable.CachedString1083())
                Exit Sub
            End If

            ' Placeholder state in Database is reset before both boxes are rewritten, so each call
            ' starts fresh.
            Database.ResetPlaceholders()
            Database.ReplaceFirPlaceholders(pagstext, MyFirDetails)
            Database.ReplaceFirPlaceholders(infoContentSum, MyFirDetails)


            ReplacePlaceholders()

        End Sub
        ''' <summary>
        ''' Each grid key is wrapped in a fixed prefix and suffix to form the token to find. Its
        ''' value is wrapped on both sides by one marker string. For key K and value V,
        ''' prefix+K+suffix becomes marker+V+marker in both boxes.
        ''' </summary>
        Private Sub ReplacePlaceholders()
            Dim replacements = GetReplacements()

            If replacements.Count > 0 Then
                For Each item In replacements
                    Dim key = $"{StringTable.CachedString1084()}{item.Key}{StringTable.GetCachedText522()}"

                    Dim value = $"{StringTable.GetString1461()}{item.Value}{StringTable.GetString1461()}"

                    ' The Contains check means a box's Text is only reassigned when it actually
                    ' holds the token.
                    If pagstext.Text.Contains(key) Then
                        pagstext.Text = pagstext.Text.Replace(key, value)
                    End If

                    If infoContentSum.Text.Contains(key) Then
                        infoContentSum.Text = infoContentSum.Text.Replace(key, value)
                    End If
                Next
            End If
        End Sub

        ''' <summary>
        ''' Builds the grid-derived placeholder map by finding the parent's main panel and then the
        ''' grid by control name. Controls(name) searches direct children only, so the grid must sit
        ''' directly inside that panel.
        ''' </summary>
        Private Function GetReplacements() As Dictionary(Of String, String)
            Dim replacements As New Dictionary(Of String, String)()

            Try
                ' Finding each control on the page
                If _addInfoForm IsNot Nothing Then
                    Dim panelMain = TryCast(_addInfoForm.Controls(StringTable.GetString117()), Panel)
                    If panelMain IsNot Nothing Then
                        Dim arrestedGrid = TryCast(panelMain.Controls(StringTable.GetCachedText657()), DataGridView)

                        If arrestedGrid IsNot Nothing Then
                            For Each row As DataGridViewRow In arrestedGrid.Rows
                                Dim cellName As DataGridViewCell = row.Cells(StringTable.GetCachedText385())
                                Dim cellValue As DataGridViewCell = row.Cells(StringTable.GetString89())
                                Dim cellMalkhana = row.Cells(StringTable.GetString90())
                                Dim cellCategory = row.Cells(StringTable.GetString91())
                                Dim cellNature = row.Cells(StringTable.GetString93())
                                If cellName IsNot Nothing AndAlso cellValue IsNot Nothing AndAlso cellMalkhana IsNot Nothing Then
                                    ' Each key is a fixed prefix plus the row's name cell. A later
                                    ' row with the same name overwrites an earlier one through the
                                    ' indexer.
                                    Dim keys As String = $"{StringTable.CachedString1087()}{cellName.Value.ToString()}"
                                    ' A null value cell falls back to a fixed string, and any
                                    ' other value is trimmed.
                                    Dim values As String = If(cellValue.Value?.ToString()?.Trim(), StringTable.GetString246())
                                    replacements(keys) = If(values, String.Empty) ' Ensure the value is a string, even if empty
                                End If
                            Next
                        End If
                    End If
                End If


            Catch ex As Exception
                ' An exception, such as a row whose name cell is empty, ends the loop. The entries
                ' collected before it are still returned.
                MessageBox.Show($"{StringTable.CachedString1086()}{ex.Message}", StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

            Return replacements
        End Function

        Public Sub ClearAdditionalState()

        End Sub
        ''' <summary>
        ''' New mode shows the insert button and the section combo. Edit mode shows the update
        ''' button and hides the combo, so the section cannot be changed from this form.
        ''' </summary>
        Private Sub UpdateButtons()

            If _row Is Nothing Then

                DgCl.Visible = True
                DgUp.Visible = False
                comb_POSTSTATION.Visible = True

            Else

                DgCl.Visible = False
                DgUp.Visible = True
                comb_POSTSTATION.Visible = False
                ShowSelectedRow()

            End If
        End Sub

        ''' <summary>
        ''' Selecting all text applies centring to every paragraph. Deselecting afterwards leaves no
        ''' visible selection.
        ''' </summary>
        Private Sub AlignCenter(box As RichTextBox)
            With box
                .SelectAll()
                .SelectionAlignment = HorizontalAlignment.Center
                .DeselectAll()

            End With
        End Sub
        Private Sub AlignPagsText()
            AlignCenter(pagstext)
        End Sub
        ''' <summary>
        ''' Measures the wrapped text at the box's current width and caps the height at 1000 pixels.
        ''' Text that needs 1400 pixels gets a height of 1000.
        ''' </summary>
        Private Sub FitHeight(box As RichTextBox)

            If box Is Nothing Then Exit Sub ' Ensure the RichTextBox is not null to avoid errors

            Dim neededHeight As Integer = TextRenderer.MeasureText(box.Text, box.Font, New Size(box.Width, Integer.MaxValue)).Height
            Dim maxHeight As Integer = 1000
            box.Height = Math.Min(neededHeight, maxHeight)


        End Sub
        ''' <summary>
        ''' Lays out again, marks the form for repaint, and then repaints at once instead of waiting
        ''' for the message loop.
        ''' </summary>
        Private Sub RefreshLayout()

            PerformLayout()
            Invalidate()
            Refresh()
        End Sub
        ''' <summary>
        ''' Reads the stored record whose key equals rowIndex. It fills the combo text, the main
        ''' text and the summary.
        ''' </summary>
        Private Sub LoadRecord(rowIndex As Integer)

            Try
                Database.OpenConnection()
                Using command3 As New SQLiteCommand(StringTable.GetString2826(), Database.Connection)
                    command3.Parameters.AddWithValue(StringTable.GetString98(), rowIndex)
                    Using specimenReader As SQLiteDataReader = command3.ExecuteReader()
                        If specimenReader.Read() Then
                            comb_POSTSTATION.Text = If(specimenReader(StringTable.GetString764())?.ToString(), String.Empty)

                            pagstext.Text = If(specimenReader(StringTable.GetString766())?.ToString(), String.Empty)
                            infoContentSum.Text = If(specimenReader(StringTable.GetString768())?.ToString(), String.Empty)
                        Else
                            ' On a miss only pagstext is cleared, and infoContentSum keeps its
                            ' text. Exit Sub inside Try still runs the Finally block, so the
                            ' connection is closed.
                            MessageBox.Show($"{StringTable.CachedString1094()}{rowIndex}", StringTable.CachedString1095(), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            ClearPagsText()

                            Exit Sub
                        End If


                        AlignPagsText()
                    End Using
                End Using
            Catch ex As Exception
                MessageBox.Show($"{StringTable.GetString87()}{ex.Message}", StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                If Database.Connection IsNot Nothing AndAlso Database.Connection.State = ConnectionState.Open Then
                    Database.Connection.Close()
                End If
            End Try
        End Sub
        Private Sub ClearPagsText()

            pagstext.Text = String.Empty
        End Sub
        ''' <summary>
        ''' Inserts a new record linked to _recordId. The button is disabled while the insert runs
        ''' to block double clicks, and Finally enables it again.
        ''' </summary>
        Private Sub SaveNew()
            DgCl.Enabled = False

            Try
                Database.OpenConnection()
                ' The stored main text has its three fixed tokens already replaced by
                ' BuildFinalText, while the summary is stored exactly as shown.
                Dim concatenatedText As String = BuildFinalText()
                Using command1 As New SQLiteCommand(StringTable.GetString2827(), Database.Connection)
                    command1.Parameters.AddWithValue(StringTable.GetString2828(), comb_POSTSTATION.Text)
                    command1.Parameters.AddWithValue(StringTable.GetString2829(), concatenatedText)
                    command1.Parameters.AddWithValue(StringTable.GetString2830(), infoContentSum.Text)
                    ' includes Text from infoContentSum
                    command1.Parameters.AddWithValue(StringTable.GetString108(), _recordId)
                    command1.ExecuteNonQuery() ' Execute the insert command
                End Using
                ' Set before Close so that a caller using ShowDialog receives OK. It is skipped
                ' when the insert throws.
                DialogResult = System.Windows.Forms.DialogResult.OK
                _addInfoForm.zv()
                Close()

            Catch ex As Exception
                MessageBox.Show($"{StringTable.GetString109()}{ex.Message}", StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                DgCl.Enabled = True
                If Database.Connection IsNot Nothing AndAlso Database.Connection.State = ConnectionState.Open Then
                    Database.Connection.Close() ' Securely close connection in all cases
                End If
            End Try
        End Sub
        ''' <summary>
        ''' Replaces three fixed tokens with the texts of the controls that ShowFirDetails filled
        ''' with the FIR number, PS and FIR date.
        ''' </summary>
        Private Function BuildFinalText() As String
            Return pagstext.Text.Replace(StringTable.CachedString1106(), DacoityValue.Text).Replace(StringTable.CachedString1107(), listPSNumber.Text).Replace(StringTable.CachedString1108(), ListValueOFMAL.Text)
        End Function
        ''' <summary>
        ''' Updates the record found by both _recordId and the selected row's key cell. Unlike
        ''' SaveNew, it stores pagstext exactly as displayed.
        ''' </summary>
        Private Sub UpdateRecord()
            Try
                Database.OpenConnection()
                ' Throws when SelectedRow is Nothing, and the exception goes to the Catch block.
                ' That only happens in new mode, where this button is hidden.
                Dim rowIndex As Integer = Convert.ToInt32(SelectedRow.Cells(StringTable.GetCachedText482()).Value)


                Using command4 As New SQLiteCommand(StringTable.GetString2831(), Database.Connection)
                    command4.Parameters.AddWithValue(StringTable.GetString2828(), comb_POSTSTATION.Text)
                    command4.Parameters.AddWithValue(StringTable.GetString2829(), pagstext.Text)
                    command4.Parameters.AddWithValue(StringTable.GetString2830(), infoContentSum.Text)
                    command4.Parameters.AddWithValue(StringTable.GetString108(), _recordId)
                    command4.Parameters.AddWithValue(StringTable.GetString98(), rowIndex)
                    command4.ExecuteNonQuery()
                End Using
                _addInfoForm.zv()
                Close() ' Close the form after saving data

            Catch ex As Exception
                ' The error goes to the console as well as to a message box.
                Console.WriteLine($"{StringTable.GetString112()}{ex.Message}")
                MessageBox.Show($"{StringTable.GetString113()}{ex.Message}", StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)

            Finally
                If Database.Connection IsNot Nothing AndAlso Database.Connection.State = ConnectionState.Open Then
                    ' Check connection state
                    Database.Connection.Close() ' Close connection safely
                End If
            End Try
        End Sub
        ''' <summary>
        ''' Index 0 and index 1 select the matching entries added in Load. Any other stored index
        ''' leaves the selection as it was, and BuildHtml then falls back to the first size.
        ''' </summary>
        Public Sub SelectDefaultPaperSize()


            If FrmDashboard.PrintSettings.PaperSizeIndex = 0 Then DgOldMr.SelectedIndex = 0
            If FrmDashboard.PrintSettings.PaperSizeIndex = 1 Then DgOldMr.SelectedIndex = 1


        End Sub
        ''' <summary>
        ''' Builds one HTML page that holds the same header and label block twice. The first copy
        ''' carries pagstext and textBoxOFMal, and the second carries infoContentSum and
        ''' textBoxVTAU.
        ''' </summary>
        Private Function BuildHtml() As String
            ' Get the selected paper size, defaulting to the first size

            Dim selectedSize As String = If(DgOldMr?.SelectedItem?.ToString(), StringTable.CachedString1061())
            ' Body text goes through ToHtml and one more literal replacement. Label and field
            ' texts are HTML-encoded directly.
            Dim pagstextContent As String = ToHtml(pagstext.Text).Replace(StringTable.GetCachedText633(), StringTable.GetCachedText634())
            Dim infoContentSumContent As String = ToHtml(infoContentSum.Text).Replace(StringTable.GetCachedText633(), StringTable.GetCachedText634())

            ' Define paper sizes and dimensions

            Dim isA4 As Boolean = selectedSize = StringTable.CachedString1070()
            ' Only the page width depends on the choice: the second paper size gives one width,
            ' and anything else, including the fallback, gives the other.
            Dim pageWidth As String = If(isA4, StringTable.CachedString1125(), StringTable.CachedString1124())

            ' Construct HTML
            Dim htmlContent As String = $"{StringTable.GetString2832()}{pageWidth}{StringTable.GetString2833()}{HttpUtility.HtmlEncode(lblPOL.Text)}{StringTable.GetCachedString2293()}{HttpUtility.HtmlEncode(lblPrple.Text)}{StringTable.GetCachedString2295()}{HttpUtility.HtmlEncode(lblPolTitle.Text)}{StringTable.GetString2793()}{HttpUtility.HtmlEncode(lblSum.Text)}{StringTable.GetString2794()}{HttpUtility.HtmlEncode(labelDacoityValue.Text)}{StringTable.GetCachedString2293()}{HttpUtility.HtmlEncode(DacoityValue.Text)}{StringTable.GetCachedString2294()}{HttpUtility.HtmlEncode(lblOFMal.Text)}{StringTable.GetCachedString2293()}{HttpUtility.HtmlEncode(ListValueOFMAL.Text)}{StringTable.GetCachedString2294()}{HttpUtility.HtmlEncode(lblDacoity.Text)}{StringTable.GetCachedString2293()}{HttpUtility.HtmlEncode(textBoxOFMal.Text)}{StringTable.GetCachedString2294()}{HttpUtility.HtmlEncode(CasteType.Text)}{StringTable.GetCachedString2293()}{HttpUtility.HtmlEncode(listPSNumber.Text)}{StringTable.GetString2795()}{pagstextContent}{StringTable.GetString2796()}{HttpUtility.HtmlEncode(lblTalim.Text)}{StringTable.GetCachedString2293()}{HttpUtility.HtmlEncode(lblDateTAkeen.Text)}{StringTable.GetCachedString2294()}{HttpUtility.HtmlEncode(labelTime.Text)}{StringTable.GetCachedString2293()}{HttpUtility.HtmlEncode(lblDate.Text)}{StringTable.GetString2797()}" &
                $"{HttpUtility.HtmlEncode(lblPOL.Text)}{StringTable.GetCachedString2293()}{HttpUtility.HtmlEncode(lblPrple.Text)}{StringTable.GetCachedString2295()}{HttpUtility.HtmlEncode(lblPolTitle.Text)}{StringTable.GetString2793()}{HttpUtility.HtmlEncode(lblSum.Text)}{StringTable.GetString2794()}{HttpUtility.HtmlEncode(labelDacoityValue.Text)}{StringTable.GetCachedString2293()}{HttpUtility.HtmlEncode(DacoityValue.Text)}{StringTable.GetCachedString2294()}{HttpUtility.HtmlEncode(lblOFMal.Text)}{StringTable.GetCachedString2293()}{HttpUtility.HtmlEncode(ListValueOFMAL.Text)}{StringTable.GetCachedString2294()}{HttpUtility.HtmlEncode(lblDacoity.Text)}{StringTable.GetCachedString2293()}{HttpUtility.HtmlEncode(textBoxVTAU.Text)}{StringTable.GetCachedString2294()}{HttpUtility.HtmlEncode(CasteType.Text)}{StringTable.GetCachedString2293()}{HttpUtility.HtmlEncode(listPSNumber.Text)}{StringTable.GetString2795()}{infoContentSumContent}{StringTable.GetString2796()}{HttpUtility.HtmlEncode(lblTalim.Text)}{StringTable.GetCachedString2293()}{HttpUtility.HtmlEncode(lblDateTAkeen.Text)}{StringTable.GetCachedString2294()}{HttpUtility.HtmlEncode(labelTime.Text)}{StringTable.GetCachedString2293()}{HttpUtility.HtmlEncode(lblDate.Text)}{StringTable.GetString2799()}"

            Return htmlContent
        End Function
        ''' <summary>
        ''' Returns an empty string for null or empty input.
        ''' </summary>
        Private Function ToHtml(content As String) As String

            If String.IsNullOrEmpty(content) Then Return String.Empty


            ' Two regex rewrites run on the raw text before HtmlEncode. The four literal
            ' replacements run after it, so the markup they insert is not escaped.
            Return HttpUtility.HtmlEncode(Regex.Replace(Regex.Replace(content, StringTable.CachedString1148(), StringTable.CachedString1149()), StringTable.CachedString1150(), StringTable.CachedString1151())).Replace(StringTable.CachedString1152(), StringTable.CachedString1153()).Replace(StringTable.CachedString1154(), StringTable.CachedString1155()).Replace(StringTable.CachedString1156(), StringTable.CachedString1157()).Replace(StringTable.CachedString1158(), StringTable.CachedString1159())


        End Function
        ''' <summary>
        ''' Writes the page to a fixed file name in the temp folder, replacing the previous export,
        ''' as UTF-8.
        ''' </summary>
        Private Sub ExportHtml()
            Try
                Dim htmlContent As String = BuildHtml()

                ' Write the HTML content to a temporary file
                Dim filePath As String = Path.Combine(Path.GetTempPath(), StringTable.GetCachedString2252())
                ' UseShellExecute makes the shell open the file with its associated program
                ' instead of trying to run it as an executable.
                File.WriteAllText(filePath, htmlContent, Encoding.UTF8)

                ' Open the HTML file with the default program
                Process.Start(New ProcessStartInfo With {
            .FileName = filePath,
            .UseShellExecute = True
        })
            Catch ex As Exception
                MessageBox.Show($"{StringTable.CachedString1161()}{ex.Message}")
            End Try
        End Sub
    End Class
End Namespace
