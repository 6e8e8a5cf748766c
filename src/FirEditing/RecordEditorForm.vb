Imports System.Data.SQLite
Imports System.Runtime.InteropServices
Imports App.Strings

Namespace FirEditing

    Partial Public Class RecordEditorForm
        Implements IMessageFilter

        Private maintext As String
        Private Property MyFirDetails As Database.FirDetails

        Private addInfoForm As veldevel.FrmAddInfo
        Private selectedFirRow As DataGridViewRow
        Private selectedRowIndex As Integer
        Private SelectedRowuploadid As Integer
        Private iddsadded As Integer
        Private _comboBox As ComboBox


        Private Shared _Rows As Object

        Public Shared Property Rows() As Object
            Get
                Return _Rows
            End Get
            Private Set(ByVal value As Object)
                _Rows = value
            End Set
        End Property


        Private _SelectedRow As DataGridViewRow

        Public Property SelectedRow() As DataGridViewRow
            Get
                Return _SelectedRow
            End Get
            Set(ByVal value As DataGridViewRow)
                _SelectedRow = value
            End Set
        End Property
        Private occurrenceTexts As New List(Of String)()
        Private averageturnovers As New List(Of String)()
        Private loanAmounts As New List(Of String)()
        Private originalfonts As New Font(StringTable.GetString0(), 10.0F)
        Private stringFormat2 As New StringFormat(StringFormatFlags.DirectionRightToLeft)
        Private validation As String = StringTable.CachedString1061()
        Private currentzoomFactor As Single = 1.0F

        Private Const LinkVideoHelpDragUI As String = "https://youtu.be/EXAMPLEHELP"
        Private Const ZoomFactorIncrease As Single = 1.1F
        Private Const ZoomFactorDecrease As Single = 0.9F
        Private Const MaxZoomFactor As Single = 1.5F
        Private Const FormResizeFactor As Single = 1.2F
        Private Const LineScroll As Integer = 522
        Private Const WM_VSCROLL As Integer = &H115
        Private Const SB_PAGEUP As Integer = 2
        Private Const SB_PAGEDOWN As Integer = 3
        <DllImport("user32.dll", EntryPoint:="SendMessage", CharSet:=CharSet.Auto)>
        Private Shared Function SendMessage(ByVal hWnd As IntPtr, ByVal msg As Integer, ByVal wParam As IntPtr, ByVal lParam As IntPtr) As IntPtr
        End Function

        Public Sub New(ByVal s As DataGridViewRow, ByVal addInfo As veldevel.FrmAddInfo, ByVal sectionName As String)
            InitializeComponent()
            AddHandler Me.Load, AddressOf Form1_Load
            Me.KeyPreview = True
            Database.StyleFeedbackButtons(Me, New Button() {cancel})
            Database.StylePrimaryButtons(Me, New Button() {next1})
            addInfoForm = addInfo
            selectedFirRow = s
            Me.SelectedRow = s
            maintext = sectionName

            AddHandler ComboBox2.SelectedIndexChanged, Sub(sender As Object, e As EventArgs) UpdateFirDetails(sender, e, sectionName)
            If maintext = StringTable.GetString306() Then
                PopulateTextBoxDetailsByCombo(sectionName)
            End If
            ConfigureButtons()
            RemoveHandler Print.Click, AddressOf Print_Click
            AddHandler Print.Click, AddressOf Print_Click
            RemoveHandler TextPrint.Click, AddressOf TextPrint_Click
            AddHandler TextPrint.Click, AddressOf TextPrint_Click
            AddHandler Gheader.Click, AddressOf Gheader_Click
            AddHandler Button10.Click, AddressOf ResetZoom_Click
            AddHandler cancel.Click, AddressOf cancel_Click
            AddHandler next1.Click, AddressOf WordExport_Click
            AddHandler clickexit.Click, AddressOf clickexit_Click
            AddHandler logs.Click, AddressOf ToggleDragging2_Click

            If Me.SelectedRow Is Nothing Then

                selectedRowIndex = If(addInfoForm.SelectedRow IsNot Nothing, Convert.ToInt32(addInfoForm.SelectedRow.Cells(StringTable.GetString62()).Value), -1)

            End If
            maintext = sectionName

            TextEditor.WordWrap = True
            TextEditor.ScrollBars = RichTextBoxScrollBars.None


        End Sub

        Private Sub loadrecords()
        End Sub

        Public Sub SetFirDetails(ByVal s As Database.FirDetails)
            MyFirDetails = s
        End Sub

        Private Sub Form1_Load(sender As Object, e As EventArgs)
            Me.Text = StringTable.GetCachedText669()

            ApplyZoom(1.2F)
            CenterContent()

            clickexit.Image = Database.ImageLoader.LoadImage(StringTable.GetString72())
            logs.Image = Database.ImageLoader.LoadImage(StringTable.GetString1661())
            Button10.Image = Database.ImageLoader.LoadImage(StringTable.CachedString1064())
            Print.Image = Database.ImageLoader.LoadImage(StringTable.GetString74())
            TextPrint.Image = Database.ImageLoader.LoadImage(StringTable.GetString71())
            Gheader.Image = Database.ImageLoader.LoadImage(StringTable.CachedString1065())
            next1.Image = Database.ImageLoader.LoadImage(StringTable.GetString1662())
            Me.Icon = Database.ImageLoader.LoadIcon(StringTable.GetString73())

            MyFirDetails = Database.GetFirDetailsById(selectedRowIndex)

            If selectedFirRow Is Nothing Then
                selectedRowIndex = If(addInfoForm.SelectedRow IsNot Nothing, Convert.ToInt32(addInfoForm.SelectedRow.Cells(StringTable.GetString62()).Value), -1)
                Me.SetFirDetails(MyFirDetails)
                AddHandler ComboBox2.TextUpdate, AddressOf ComboBox2_TextUpdate
                If maintext = StringTable.GetString306() Then
                    Me.PopulateTextBoxDetailsByCombo(maintext)
                End If
            End If
            scrollpanel2.AutoScroll = True
            UpdateScrollPanelSize()
            AddHandler TextEditor.TextChanged, AddressOf TextEditor_TextChanged
            AddHandler TextEditor.KeyPress, AddressOf TextEditor_KeyPress
            Database.ConfigureScrolling(Me, New RichTextBox() {TextEditor, RichTextBox16, RichTextBox3})
            AdjustSpecificRichTextBox(RichTextBox12)
            ForceResizeAllControls()
            Dim b As Integer = RichTextBox12.Top
            Dim h As Integer = RichTextBox12.Height
            RichTextBox36.Top = b + h
            Label31.Top = b + h

            ' Get the top and height of the label box
            Dim LabelTop As Integer = RichTextBox36.Top
            Dim LabelHeight As Integer = RichTextBox36.Height

            scrollpanel2.Top = LabelTop + LabelHeight
            RichTextBox16.EnableAutoDragDrop = False
            TextEditor.EnableAutoDragDrop = False
            Database.ConfigureRichTextBox(RichTextBox16)
            Database.ConfigureRichTextBox(TextEditor)
            scrollpanel2.BringToFront()

            ScrollComplaint()


            Application.AddMessageFilter(Me)

            AddHandler Me.FormClosed, AddressOf Form1_FormClosed
            If selectedFirRow Is Nothing AndAlso maintext = StringTable.GetString306() AndAlso ComboBox2 IsNot Nothing Then
                Me.BeginInvoke(New Action(AddressOf InitializeFirUploadData2))
            End If

        End Sub

        Private Sub ScrollComplaint()
            If Not Me.AutoScroll _
              OrElse Panel1 Is Nothing OrElse Me.IsDisposed Then Exit Sub

            Try
                Dim bottom As Integer = 0
                Dim extraBottomSpace As Integer
                Dim requiredcurrent As Integer
                For Each child As Control In Me.Controls
                    If child.Visible Then bottom = Math.Max(bottom, child.Bottom)
                Next

                extraBottomSpace = 40 ' Adjust this value as needed
                requiredcurrent = bottom + extraBottomSpace

                ' Don't update when client covers whole area.
                If requiredcurrent <= Me.ClientSize.Height Then Exit Sub

                If Me.AutoScrollMinSize.Height < requiredcurrent Then
                    Me.AutoScrollMinSize = New Size(Math.Max(Me.AutoScrollMinSize.Width, 1), requiredcurrent)
                End If
            Catch
                ' Handle exception or ignore it
            End Try
        End Sub


        Private Sub Form1_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs)
            ' Remove the message filter when the form is closing
            Try
                Application.RemoveMessageFilter(Me)
            Catch
                ' Handle any exceptions during form closing
            End Try
        End Sub
        Private Sub TextEditor_TextChanged(sender As Object, e As EventArgs)
            UpdateScrollPanelSize()
            TextEditor.ScrollToCaret()
        End Sub
        Private Sub TextEditor_KeyPress(sender As Object, e As KeyPressEventArgs)
            If e.KeyChar = ControlChars.Cr Then
                TextEditor.ScrollToCaret()
            End If
        End Sub
        Private Sub UpdateScrollPanelSize()
            ' Calculate current content height (simple version)
            Dim textHeight As Integer
            Using measureFont As New Font(TextEditor.Font.FontFamily, TextEditor.Font.Size * TextEditor.ZoomFactor, TextEditor.Font.Style)
                textHeight = TextRenderer.MeasureText(TextEditor.Text, measureFont, New Size(TextEditor.Width, Integer.MaxValue)).Height
            End Using
            scrollpanel2.AutoScrollMinSize = New Size(scrollpanel2.Width, textHeight)
        End Sub
        Private Sub Button10_Click(uni As Object, sdc As EventArgs)
            Try
                Me.DialogResult = DialogResult.OK
            Catch ex As Exception
                MessageBox.Show(StringTable.CachedString1071() & ex.Message, StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End Sub
        Private Sub customMessage(sd As Object, dfs As EventArgs)

            Try
                Me.DialogResult = DialogResult.OK
            Catch ex As Exception
                MessageBox.Show(StringTable.CachedString1072() & ex.Message, StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End Sub

        Private Sub Print_Click(ByVal sd As Object, ByVal dfs As EventArgs)

            Try
                SaveMyFir()
            Catch ex As Exception
                MessageBox.Show(StringTable.CachedString1071() & ex.Message, StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End Sub
        Private Sub TextPrint_Click(ByVal sd As Object, ByVal dfs As EventArgs)

            Try
                UpdateMyFir()
            Catch ex As Exception
                MessageBox.Show(StringTable.CachedString1072() & ex.Message, StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End Sub
        Private Sub Gheader_Click(ByVal sd As Object, ByVal dfs As EventArgs)

            Try
                DeleteMyFir()
            Catch ex As Exception
                MessageBox.Show(StringTable.CachedString1073() & ex.Message, StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End Sub

        Private isDragging2 As Boolean


        Private Sub ToggleDragging_Click(sender As Object, e As EventArgs)
            If isDragging2 Then
                ' If dragging is enabled, disable it
                scrollpanel2.Dock = DockStyle.None
            Else
                ' If dragging is disabled, enable it
                scrollpanel2.Dock = DockStyle.Fill
                scrollpanel2.BringToFront()

            End If

            ' Toggle the dragging state

            isDragging2 = Not isDragging2
        End Sub
        Private Sub WordExport_Click(sender As Object, e As EventArgs)
            Database.MessageService.ShowInfo(StringTable.GetCachedString3346() & Database.GetDataFolder())
        End Sub
        Private Sub ToggleDragging2_Click(sender As Object, e As EventArgs)

            Try

                Dim startInfo As New System.Diagnostics.ProcessStartInfo With {
                    .FileName = StringTable.GetCachedString3347(),
                    .UseShellExecute = True
                }
                System.Diagnostics.Process.Start(startInfo)


            Catch ex As Exception
                MessageBox.Show(ex.Message, StringTable.GetString1811(), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End Try

        End Sub
        Private Sub clickexit_Click(sender As Object, e As EventArgs)
            Me.Close()
        End Sub
        Private Sub ResetZoom_Click(sender As Object, e As EventArgs)
            ResetZoom()
        End Sub

        Private Sub ApplyZoom(ByVal s As Single)
            If s <= 0.0F OrElse Not Me.IsHandleCreated OrElse Me.IsDisposed Then
                Return
            End If
            Dim newZoom As Single = currentzoomFactor * s
            If newZoom < ZoomFactorDecrease OrElse newZoom > MaxZoomFactor Then
                Return
            End If
            currentzoomFactor = newZoom
            Me.SuspendLayout()
            Try
                ScaleControls(Me, s)
            Finally
                Me.ResumeLayout(True)
            End Try
            Try
                UpdateScrollPanelSize()
                AdjustSpecificRichTextBox(RichTextBox12)
                ScrollComplaint()
            Catch
            End Try
        End Sub

        Private Sub ResetZoom()
            If Not Me.IsHandleCreated OrElse Me.IsDisposed Then
                Return
            End If
            Dim factor As Single = FormResizeFactor / currentzoomFactor
            If Math.Abs(factor - 1.0F) < 0.001F Then
                CenterContent()
                Return
            End If
            ApplyZoom(factor)
            CenterContent()
        End Sub

        Private Shared Sub ScaleControls(ByVal parent As Control, ByVal factor As Single)
            For Each child As Control In parent.Controls
                Dim box As RichTextBox = TryCast(child, RichTextBox)
                If box IsNot Nothing Then
                    Dim zoom As Single = box.ZoomFactor * factor
                    If zoom < 0.015625F Then
                        zoom = 0.015625F
                    End If
                    If zoom > 64.0F Then
                        zoom = 64.0F
                    End If
                    box.ZoomFactor = zoom
                    box.Width = CInt(Math.Truncate(box.Width * factor))
                    box.Height = CInt(Math.Truncate(box.Height * factor))
                    box.Left = CInt(Math.Truncate(box.Left * factor))
                    box.Top = CInt(Math.Truncate(box.Top * factor))
                Else
                    child.Font = New Font(child.Font.FontFamily, child.Font.Size * factor, child.Font.Style)
                    child.Width = CInt(Math.Truncate(child.Width * factor))
                    child.Height = CInt(Math.Truncate(child.Height * factor))
                    child.Left = CInt(Math.Truncate(child.Left * factor))
                    child.Top = CInt(Math.Truncate(child.Top * factor))
                End If
                If child.HasChildren Then
                    ScaleControls(child, factor)
                End If
            Next
        End Sub

        Private Sub CenterContent()
            If Not Me.IsHandleCreated OrElse Me.IsDisposed OrElse Panel1 Is Nothing Then
                Return
            End If
            Try
                Dim clientWidth As Integer = Me.ClientSize.Width
                If clientWidth <= 0 Then
                    Return
                End If
                Dim formCenter As Integer = clientWidth \ 2
                Dim panelCenter As Integer = Panel1.Left + Panel1.Width \ 2
                Dim offset As Integer = formCenter - panelCenter
                If offset = 0 Then
                    Return
                End If
                Me.SuspendLayout()
                For Each item As Object In Me.Controls
                    DirectCast(item, Control).Left += offset
                Next
            Finally
                Me.ResumeLayout(True)
            End Try
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            If e.Modifiers = Keys.None Then

                If e.KeyCode = Keys.PageUp OrElse e.KeyCode = Keys.PageDown Then
                    ' Page Up (Key code 33) or Page Down (Key code 34)
                    ScrollPage(e.KeyCode = Keys.PageDown)
                    e.Handled = True
                    e.SuppressKeyPress = True
                    Return
                End If
            End If

            MyBase.OnKeyDown(e)
        End Sub

        Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
            ' Handle Ctrl + "+" for Zoom In
            Dim zoomIn As Boolean = (keyData = (Keys.Control Or Keys.Add)) OrElse (keyData = (Keys.Control Or Keys.Oemplus)) OrElse (keyData = (Keys.Control Or Keys.Shift Or Keys.Oemplus))

            ' Handle Ctrl + "-" for Zoom Out
            Dim zoomOut As Boolean = (keyData = (Keys.Control Or Keys.Subtract)) OrElse (keyData = (Keys.Control Or Keys.OemMinus)) OrElse (keyData = (Keys.Control Or Keys.Shift Or Keys.OemMinus))

            If zoomIn Then
                ApplyZoom(ZoomFactorIncrease)
                CenterContent()
                Return True
            End If

            If zoomOut Then
                ResetZoom()
                Return True
            End If


            Return MyBase.ProcessCmdKey(msg, keyData)
        End Function

        Private Sub PopulateTextBoxDetailsByCombo(ByVal s As String)
            Try
                ComboBox2.Items.Clear()
                Using connection As New SQLiteConnection(Database.SpecimenConnectionString)
                    connection.Open()
                    Using command As New SQLiteCommand(StringTable.CachedString1074() & s, connection)
                        Using reader As SQLiteDataReader = command.ExecuteReader()
                            While reader.Read()
                                Dim firNumber As String = reader(StringTable.GetString270()).ToString()
                                ComboBox2.Items.Add(firNumber)
                            End While
                        End Using
                    End Using
                End Using
            Catch ex As Exception
                MessageBox.Show(StringTable.CachedString1075() & ex.Message)
            End Try
        End Sub

        Private Sub ComboBox2_TextUpdate(sender As Object, e As EventArgs)
            Dim firNumbers As New List(Of String)()
            Using connection As New SQLiteConnection(Database.SpecimenConnectionString)
                connection.Open()
                Using command As New SQLiteCommand(StringTable.CachedString1074() & maintext, connection)
                    Using reader As SQLiteDataReader = command.ExecuteReader()
                        While reader.Read()
                            firNumbers.Add(reader(StringTable.GetString270()).ToString())
                        End While
                    End Using
                End Using
            End Using
            ComboBox2.DroppedDown = True
        End Sub

        Private Sub UpdateFirDetails(ByVal s As Object, ByVal e As EventArgs, ByVal sectionName As String)
            Dim selectedOption As String = TryCast(s, ComboBox)?.SelectedItem?.ToString()

            If Not String.IsNullOrEmpty(selectedOption) Then

                ' Call the method with the selected Fir number
                LoadTemplate(sectionName, selectedOption, RichTextBox16, TextEditor)
                Return
            End If
            ' Handle the case where the selected item is not a valid option
            MessageBox.Show(StringTable.CachedString1076(), StringTable.GetString347(), MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Sub
        Private Sub LoadTemplate(ByVal sectionName As String, ByVal templateName As String, ByVal titleBox As RichTextBox, ByVal bodyBox As RichTextBox)
            Try

                Using setupconnection As New SQLiteConnection(Database.SpecimenConnectionString)
                    setupconnection.Open()
                    Using setupcommand As New SQLiteCommand(StringTable.CachedString1077() & sectionName & StringTable.CachedString1078(), setupconnection)
                        setupcommand.Parameters.AddWithValue(StringTable.GetString277(), templateName)
                        ' Execute the command and get a data reader
                        Using setupreader As SQLiteDataReader = setupcommand.ExecuteReader()
                            ' Assuming you only want the first result
                            If setupreader.Read() Then
                                titleBox.Text = If(setupreader(StringTable.GetString271())?.ToString(), String.Empty)
                                bodyBox.Text = If(setupreader(StringTable.GetString272())?.ToString(), String.Empty)
                            Else
                                ' Handle the case where no records are found
                                MessageBox.Show(StringTable.CachedString1079() & sectionName & StringTable.CachedString1080())
                            End If
                            AdjustSpecificRichTextBoxWithChars()
                        End Using
                    End Using
                End Using
            Catch ex As Exception
                MessageBox.Show(StringTable.CachedString1081() & sectionName & StringTable.CachedString1082() & ex.Message)
            End Try
        End Sub
        Private Sub SearchDataInDatabaseX()

            If MyFirDetails Is Nothing OrElse (String.IsNullOrEmpty(TextEditor.Text) AndAlso String.IsNullOrEmpty(RichTextBox36.Text) AndAlso String.IsNullOrEmpty(RichTextBox35.Text)) Then
                MessageBox.Show(StringTable.CachedString1083())
                Exit Sub
            End If

            Database.ResetPlaceholders()
            Database.ReplaceFirPlaceholders(TextEditor, MyFirDetails)
            Database.ReplaceFirPlaceholders(RichTextBox36, MyFirDetails)
            Database.ReplaceFirPlaceholders(RichTextBox35, MyFirDetails)

            ReplaceOccurrenceTextditials()
            ReplaceAccountTextditials()
            ReplaceMoneyTextditials()
            ReplaceVehicleTextditials()
            ReplaceChargesTextditials()
        End Sub
        Private Sub ReplaceOccurrenceTextditials()
            Dim replacements As Dictionary(Of String, String) = GetSecurityTownnameDocuments()
            If replacements.Count > 0 Then
                For Each kvp In replacements
                    Dim placeholder As String = StringTable.CachedString1084() & kvp.Key & StringTable.GetCachedText522()
                    If TextEditor.Text.Contains(placeholder) Then
                        TextEditor.Text = TextEditor.Text.Replace(placeholder, kvp.Value)
                    End If
                Next
            End If
        End Sub
        Private Function GetSecurityTownnameDocuments() As Dictionary(Of String, String)
            Dim result As New Dictionary(Of String, String)()
            Try
                If addInfoForm IsNot Nothing Then
                    Dim hostPanel As Panel = TryCast(addInfoForm.Controls(StringTable.GetString117()), Panel)
                    If hostPanel IsNot Nothing Then
                        Dim grid As DataGridView = TryCast(hostPanel.Controls(StringTable.GetString899()), DataGridView)
                        If grid IsNot Nothing Then
                            For Each row As DataGridViewRow In grid.Rows
                                Dim keyCell As DataGridViewCell = row.Cells(StringTable.GetCachedText395())
                                Dim valueCell As DataGridViewCell = row.Cells(StringTable.GetString900())
                                If keyCell IsNot Nothing AndAlso valueCell IsNot Nothing Then
                                    Dim placeholderKey As String = StringTable.CachedString1085() & keyCell.Value.ToString()
                                    Dim placeholderValue As String = valueCell.Value.ToString()
                                    result(placeholderKey) = placeholderValue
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
        Private Sub ReplaceAccountTextditials()
            Dim replacements As Dictionary(Of String, String) = AddinfociddditialsAccount()
            If replacements.Count > 0 Then
                For Each kvp In replacements
                    Dim placeholder As String = StringTable.CachedString1084() & kvp.Key & StringTable.GetCachedText522()
                    If TextEditor.Text.Contains(placeholder) Then
                        TextEditor.Text = TextEditor.Text.Replace(placeholder, kvp.Value)
                    End If
                Next
            End If
        End Sub
        Private Function AddinfociddditialsAccount() As Dictionary(Of String, String)
            Dim result As New Dictionary(Of String, String)()
            Try
                If addInfoForm IsNot Nothing Then
                    Dim hostPanel As Panel = TryCast(addInfoForm.Controls(StringTable.GetString117()), Panel)
                    If hostPanel IsNot Nothing Then
                        Dim grid As DataGridView = TryCast(hostPanel.Controls(StringTable.GetCachedText657()), DataGridView)
                        If grid IsNot Nothing Then
                            For Each row As DataGridViewRow In grid.Rows
                                Dim keyCell As DataGridViewCell = row.Cells(StringTable.GetCachedText385())
                                Dim valueCell As DataGridViewCell = row.Cells(StringTable.GetString89())
                                Dim secondaryCell As DataGridViewCell = row.Cells(StringTable.GetString90())
                                Dim tertiaryCell As DataGridViewCell = row.Cells(StringTable.GetString91())
                                Dim amountCell As DataGridViewCell = row.Cells(StringTable.GetString93())
                                Dim suffixCell As DataGridViewCell = row.Cells(StringTable.GetString92())
                                If keyCell IsNot Nothing AndAlso valueCell IsNot Nothing Then
                                    Dim placeholderKey As String = String.Concat(StringTable.CachedString1087(), keyCell.Value.ToString())
                                    Dim mainText As String = If(valueCell.Value?.ToString()?.Trim(), String.Empty)
                                    Dim suffixText As String = If(suffixCell?.Value?.ToString()?.Trim(), String.Empty)
                                    Dim combined As String = If(String.IsNullOrWhiteSpace(suffixText), mainText, String.Concat(mainText, StringTable.CachedString1089(), suffixText))
                                    result(placeholderKey) = If(combined, String.Empty)
                                    If amountCell IsNot Nothing Then
                                        Dim amountKey As String = String.Concat(placeholderKey, StringTable.CachedString1090())
                                        Dim amountText As String = amountCell.Value?.ToString()
                                        result(amountKey) = If(amountText, String.Empty)
                                    End If
                                End If
                            Next
                        End If
                    End If
                End If
            Catch ex As Exception
                MessageBox.Show(String.Concat(StringTable.CachedString1086(), ex.Message), StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
            Return result
        End Function
        Private Sub ReplaceVehicleTextditials()
            Dim replacements As Dictionary(Of String, String) = getvehiclefiles()
            If replacements.Count > 0 Then
                For Each kvp In replacements
                    Dim placeholder As String = StringTable.CachedString1084() & kvp.Key & StringTable.GetCachedText522()
                    If TextEditor.Text.Contains(placeholder) Then
                        TextEditor.Text = TextEditor.Text.Replace(placeholder, kvp.Value)
                    End If
                Next
            End If
        End Sub
        Private Function getvehiclefiles() As Dictionary(Of String, String)
            Dim result As New Dictionary(Of String, String)()
            Try
                If addInfoForm IsNot Nothing Then
                    Dim hostPanel As Panel = TryCast(addInfoForm.Controls(StringTable.GetString117()), Panel)
                    If hostPanel IsNot Nothing Then
                        Dim grid As DataGridView = TryCast(hostPanel.Controls(StringTable.GetString934()), DataGridView)
                        If grid IsNot Nothing Then
                            For Each row As DataGridViewRow In grid.Rows
                                Dim keyCell As DataGridViewCell = row.Cells(StringTable.GetCachedText406())
                                Dim valueCell As DataGridViewCell = row.Cells(StringTable.GetString936())
                                If keyCell IsNot Nothing AndAlso valueCell IsNot Nothing Then
                                    Dim placeholderKey As String = StringTable.GetCachedString3348() & keyCell.Value.ToString()
                                    Dim placeholderValue As String = valueCell.Value.ToString()
                                    result(placeholderKey) = placeholderValue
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
        Private Sub ReplaceMoneyTextditials()
            Dim replacements As Dictionary(Of String, String) = AddinfociddditialsMoney()
            If replacements.Count > 0 Then
                For Each kvp In replacements
                    Dim placeholder As String = StringTable.CachedString1084() & kvp.Key & StringTable.GetCachedText522()
                    If TextEditor.Text.Contains(placeholder) Then
                        TextEditor.Text = TextEditor.Text.Replace(placeholder, kvp.Value)
                    End If
                Next
            End If
        End Sub
        Private Function AddinfociddditialsMoney() As Dictionary(Of String, String)
            Dim result As New Dictionary(Of String, String)()
            Try
                If addInfoForm IsNot Nothing Then
                    Dim hostPanel As Panel = TryCast(addInfoForm.Controls(StringTable.GetString117()), Panel)
                    If hostPanel IsNot Nothing Then
                        Dim grid As DataGridView = TryCast(hostPanel.Controls(StringTable.GetString1035()), DataGridView)
                        If grid IsNot Nothing Then
                            For Each row As DataGridViewRow In grid.Rows
                                Dim keyCell As DataGridViewCell = row.Cells(StringTable.GetCachedText363())
                                Dim valueCell As DataGridViewCell = row.Cells(StringTable.GetString1036())
                                If keyCell IsNot Nothing AndAlso valueCell IsNot Nothing Then
                                    Dim placeholderKey As String = StringTable.GetString1670() & keyCell.Value.ToString()
                                    Dim placeholderValue As String = valueCell.Value.ToString()
                                    result(placeholderKey) = placeholderValue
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
        Private Sub ReplaceChargesTextditials()
            Dim replacements As Dictionary(Of String, String) = AddinfociddditialsINVCHARGES()
            If replacements.Count > 0 Then
                For Each kvp In replacements
                    Dim placeholder As String = StringTable.CachedString1084() & kvp.Key & StringTable.GetCachedText522()
                    If TextEditor.Text.Contains(placeholder) Then
                        TextEditor.Text = TextEditor.Text.Replace(placeholder, kvp.Value)
                    End If
                Next
            End If
        End Sub
        Private Function AddinfociddditialsINVCHARGES() As Dictionary(Of String, String)
            Dim result As New Dictionary(Of String, String)()
            Try
                If addInfoForm IsNot Nothing Then
                    Dim hostPanel As Panel = TryCast(addInfoForm.Controls(StringTable.GetString117()), Panel)
                    If hostPanel IsNot Nothing Then
                        Dim grid As DataGridView = TryCast(hostPanel.Controls(StringTable.GetString1043()), DataGridView)
                        If grid IsNot Nothing Then
                            For Each row As DataGridViewRow In grid.Rows
                                Dim keyCell As DataGridViewCell = row.Cells(StringTable.GetString349())
                                Dim valueCell As DataGridViewCell = row.Cells(StringTable.GetString1044())
                                Dim amountCell As DataGridViewCell = row.Cells(StringTable.GetString1045())
                                If keyCell IsNot Nothing AndAlso valueCell IsNot Nothing Then
                                    Dim placeholderKey As String = StringTable.GetString1427() & keyCell.Value.ToString()
                                    Dim placeholderValue As String = If(valueCell.Value?.ToString()?.Trim(), StringTable.GetString246())
                                    result(placeholderKey) = If(placeholderValue, String.Empty)
                                    If amountCell IsNot Nothing Then
                                        Dim amountKey As String = placeholderKey & StringTable.GetString1428()
                                        Dim amountText As String = amountCell.Value?.ToString()
                                        result(amountKey) = If(amountText, String.Empty)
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
        Private Sub ConfigureButtons()
            If selectedFirRow Is Nothing Then

                ComboBox2.Visible = True
                Print.Visible = True
                TextPrint.Visible = True
                Gheader.Visible = True
                cancel.Visible = True
                Return
            End If
            ComboBox2.Visible = False
            Print.Visible = False
            TextPrint.Visible = False
            Gheader.Visible = False
            cancel.Visible = True
            Me.loadrecords()
        End Sub
        Private Sub LoadComboItems(ByVal query As String, ByVal comboBox As ComboBox)
            Try
                Database.OpenConnection()
                Using command As New SQLiteCommand(query, Database.Connection)
                    Using reader As SQLiteDataReader = command.ExecuteReader()
                        While reader.Read()
                            Dim item As String = reader(0).ToString()
                            If Not String.IsNullOrWhiteSpace(item) Then
                                comboBox.Items.Add(item)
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
        Private Sub AlignContentToCenter(ByVal s As RichTextBox)
            ' Apply centralization to the content within the box
            s.SelectAll()
            s.SelectionAlignment = HorizontalAlignment.Center ' Adjust alignment as needed
            s.DeselectAll() ' Clear the selection
        End Sub
        Private Sub AdjustSpecificRichTextBoxWithChars()

            AlignContentToCenter(RichTextBox2)
            AlignContentToCenter(RichTextBox16)
            AlignContentToCenter(RichTextBox3)

        End Sub

        Private Sub AdjustSpecificRichTextBox(ByVal s As RichTextBox)
            If s Is Nothing Then
                Exit Sub
            End If
            Dim newHeight As Integer
            Dim maxAllowedHeight As Integer

            Using measureFont As New Font(s.Font.FontFamily, s.Font.Size * s.ZoomFactor, s.Font.Style)
                newHeight = TextRenderer.MeasureText(s.Text, measureFont, New Size(s.Width, Integer.MaxValue)).Height
            End Using
            maxAllowedHeight = 1000 ' Adjust based on text length or other factors
            s.Height = Math.Min(newHeight, maxAllowedHeight)
        End Sub


        Private Sub ForceResizeAllControls()
            Me.PerformLayout()

            ' Invalidate and update to trigger a repaint
            Me.Invalidate()
            Me.Refresh()
        End Sub

        Private Function customMessage() As String
            Return TextEditor.Text.Replace(StringTable.CachedString1106(), Sender1.Text) _
                   .Replace(StringTable.CachedString1107(), TextBox2.Text) _
                   .Replace(StringTable.GetCachedString3349(), RichTextBox36.Text) _
                   .Replace(StringTable.CachedString1108(), TextBox10.Text) _
                   .Replace(StringTable.GetString2746(), TextBox11.Text) _
                   .Replace(StringTable.CachedString1109(), TextBox8.Text) _
                   .Replace(StringTable.CachedString1110(), RichTextBox15.Text)
        End Function
        Private Sub SaveMyFir()

            Try
                Using setupconnection As New SQLiteConnection(Database.SpecimenConnectionString)
                    setupconnection.Open()

                    Using setupcommand As New SQLiteCommand(StringTable.GetCachedString3350(), setupconnection)
                        setupcommand.Parameters.AddWithValue(StringTable.GetString277(), ComboBox2.Text)
                        setupcommand.Parameters.AddWithValue(StringTable.GetString278(), RichTextBox16.Text)
                        setupcommand.Parameters.AddWithValue(StringTable.GetString279(), TextEditor.Text)
                        setupcommand.ExecuteNonQuery()
                        Database.MessageService.ShowInfo(StringTable.GetCachedString3351())
                        Me.DialogResult = DialogResult.OK
                        Me.Close()
                    End Using
                End Using
            Catch ex As Exception
                If Not Database.ErrorHandler.TryHandle(ex, StringTable.GetString306()) Then
                    MessageBox.Show(StringTable.GetString109() & ex.Message, StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End Try

        End Sub
        Private Sub UpdateMyFir()

            Try
                Using setupconnection As New SQLiteConnection(Database.SpecimenConnectionString)
                    setupconnection.Open()

                    Using setupcommand As New SQLiteCommand(StringTable.GetCachedString3352(), setupconnection)
                        setupcommand.Parameters.AddWithValue(StringTable.GetString277(), ComboBox2.Text)
                        setupcommand.Parameters.AddWithValue(StringTable.GetString278(), RichTextBox16.Text)
                        setupcommand.Parameters.AddWithValue(StringTable.GetString279(), TextEditor.Text)
                        If setupcommand.ExecuteNonQuery() > 0 Then
                            ' Update successful, show a success message
                            Database.MessageService.ShowInfo(StringTable.GetCachedString3353())
                        Else
                            MessageBox.Show(StringTable.CachedString1120(), StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If

                    End Using
                End Using
            Catch ex As Exception
                MessageBox.Show(StringTable.GetString109() & ex.Message, StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End Sub
        Private Sub DeleteMyFir()

            Try

                Using connection As New SQLiteConnection(Database.SpecimenConnectionString)
                    connection.Open()

                    Using deleteCommand As New SQLiteCommand(StringTable.GetCachedString3354(), connection)

                        deleteCommand.Parameters.AddWithValue(StringTable.GetString277(), ComboBox2.Text)
                        If deleteCommand.ExecuteNonQuery() > 0 Then
                            ' Show a success message after deleting the record
                            Database.MessageService.ShowInfo(StringTable.GetCachedString3355())
                            Me.DialogResult = DialogResult.OK
                            Me.Close()
                        Else
                            MessageBox.Show(StringTable.CachedString1123(), StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If

                    End Using
                End Using
            Catch ex As Exception
                MessageBox.Show(StringTable.GetCachedText355() & ex.Message, StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

        End Sub

        Private Sub cancel_Click(sender As Object, e As EventArgs)
            SearchDataInDatabaseX()
        End Sub

        Private Shared Function GetWheelDeltaWParam(ByRef m As Message) As Integer
            Dim value As Integer = CInt((m.WParam.ToInt64() >> 16) And 65535L)
            If value > Short.MaxValue Then
                value -= 65536
            End If
            Return value
        End Function

        Private Sub ScrollPage(ByVal s As Boolean)

            If Not Me.AutoScroll OrElse Not Me.VerticalScroll.Visible OrElse Not Me.IsHandleCreated Then
                Return
            End If
            Dim amount As Integer
            If Not s Then
                amount = SB_PAGEUP
            Else
                amount = SB_PAGEDOWN
            End If

            Dim wparam As New IntPtr(amount)

            SendMessage(Me.Handle, WM_VSCROLL, wparam, IntPtr.Zero)
        End Sub

        Private Sub ScrollByDelta(ByVal s As Integer)


            If Not Me.AutoScroll OrElse Not Me.VerticalScroll.Visible Then
                Return
            End If

            ' Determine how many lines to scroll based on delta
            Dim lines As Integer = SystemInformation.MouseWheelScrollLines
            If lines < 1 Then
                lines = 1
            End If

            ' Calculate the scroll amount in pixels (120 = 1 detent)
            Dim pixelsToScroll As Integer = (s * lines * 24) \ 120 ' 24 typical row height; adjust if needed

            ' If delta is smaller than a single line, scroll at least one line
            If pixelsToScroll = 0 AndAlso s <> 0 Then
                pixelsToScroll = If(s > 0, lines * 8, -lines * 8)
            End If

            ' Calculate new value with bounds checking
            Dim vScrollProps As VScrollProperties = Me.VerticalScroll
            Dim newValue As Integer = vScrollProps.Value - pixelsToScroll

            If newValue < vScrollProps.Minimum Then
                newValue = vScrollProps.Minimum
            End If

            Dim visibleThumb As Integer = Math.Max(1, vScrollProps.LargeChange)
            Dim maxThumbTopValue As Integer = Math.Max(vScrollProps.Minimum, vScrollProps.Maximum - visibleThumb + 1)
            If newValue > maxThumbTopValue Then
                newValue = maxThumbTopValue
            End If

            ' Set the new scroll position once
            vScrollProps.Value = newValue
        End Sub

        Public Function PreFilterMessage(ByRef m As Message) As Boolean Implements IMessageFilter.PreFilterMessage
            ' Handle trackpad/mouse wheel scroll postings that can surface via message loop
            ' (e.g., when focus moves to controls inside the form like comboboxes)
            If m.Msg <> LineScroll Then Return False
            If Form.ActiveForm IsNot Me Then Return False
            If Not IsHandleCreated Then Return False

            Try
                Dim clientScreenPoint As Point = PointToClient(Cursor.Position)

                ' If the mouse is not over this form's client area, ignore
                Dim clientBounds As Rectangle = ClientRectangle
                If Not clientBounds.Contains(clientScreenPoint) Then Return False

                ' Don't hijack when a child combo's popup is open and mouse is over that popup
                If ComboBox2 IsNot Nothing AndAlso ComboBox2.DroppedDown Then
                    If RectangleToClient(ComboBox2.RectangleToScreen(ComboBox2.ClientRectangle)).Contains(clientScreenPoint) Then
                        Return False
                    End If
                End If

                ' Only handle when vertical scrollbar is visible
                If Not Me.VerticalScroll.Visible Then Return False

                ' Translate delta to scroll and consume
                ScrollByDelta(GetWheelDeltaWParam(m))
                Return True
            Catch
                Return False
            End Try
        End Function

        Private Sub ToggleScroll(sender As Object, e As EventArgs)
        End Sub

        Private Sub InitializeFirUploadData2()
            If Me.IsDisposed OrElse ComboBox2 Is Nothing Then
                Return
            End If
            Try
                PopulateTextBoxDetailsByCombo(maintext)
                ComboBox2.Focus()
                ComboBox2.DroppedDown = True
            Catch
            End Try
        End Sub
    End Class
End Namespace
