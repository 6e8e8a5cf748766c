' Turns the form's fields into a printable HTML page and a plain-text export, and gives the form
' its own zoom, page-key and mouse-wheel scrolling. Printing builds the HTML from the current
' field values, writes it to a temporary file and opens that file with the shell; Save As writes
' the plain text to a file the user picks and then closes the form. The constructor wires Load to
' the setup steps and registers the form as an application-wide message filter, which is removed
' on close. Zoom keeps two shared values, the wanted zoom and the zoom the controls are currently
' drawn at, and scales only by their ratio.
Imports System.ComponentModel
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Web
Imports App.Strings
Imports FirEditing

Namespace veldevel
Partial Public Class FrmChalan
    Implements IMessageFilter

    ''' <summary>
    ''' Container the Dispose override releases when the form is disposed.
    ''' </summary>
    Private _components As IContainer
    Private _cityLabel As Label
    Private _cityBox As TextBox
    Private _remarkLabel As Label
    Private _itemLabel As Label
    Private _totalLabel As Label
    Private _noteLabel As Label
    Private _signLabel As Label
    ''' <summary>
    ''' While this combo's list is dropped down, wheel messages over its client area are left to it
    ''' instead of scrolling the form.
    ''' </summary>
    Private _statusCombo As ComboBox
    Private _lineOneBox As RichTextBox
    Private _itemsLabel As Label
    Private _totalsLabel As Label
    Private _extraBox As TextBox
    Private _extraLabel As Label
    Private _signatureLabel As Label

    <DllImport("user32.dll", EntryPoint:="SendMessage", CharSet:=CharSet.Auto)>
    Private Shared Function SendMessage(hWnd As IntPtr, msg As Integer, wParam As IntPtr, lParam As IntPtr) As IntPtr
    End Function

    ''' <summary>
    ''' Each text box value is HTML-encoded before it is spliced between the fixed markup pieces,
    ''' while the item lines go through SanitizeText instead. Where the alternate-fields box is
    ''' checked, the alternate address, contact and code boxes are read, matching what SetupForm
    ''' shows.
    ''' </summary>
    Private Function BuildReportHtml() As String
        ' With no paper size selected, the first option added by LoadOptions is assumed, so the
        ' page-size CSS falls to its second choice.
        Dim layoutName As String = If(_modeCombo?.SelectedItem?.ToString(), StringTable.CachedString1061())
        Dim address As String = If(_useAltFieldsCheck.Checked, _altAddressBox.Text, _addressBox.Text)
        Dim contact As String = If(_useAltFieldsCheck.Checked, _altContactTextBox.Text, _contactTextBox.Text)
        Dim code As String = If(_useAltFieldsCheck.Checked, _altCodeBox.Text, _codeBox.Text)
        Dim userImage As Bitmap = Database.LoadUserLogo(Database.Username)

        ' Splitting only on LF keeps any CR at the end of a line; IsNullOrWhiteSpace below still
        ' treats a line holding only a CR as blank.
        Dim rawLines As String() = _itemsBox.Text.Split(New Char() {ControlChars.Lf}, StringSplitOptions.None)
        Dim encodedLines As String() = rawLines.Select(Function(line) SanitizeText(line)).ToArray()

        Dim lastEncoded As String() = If(encodedLines.Length >= 7, encodedLines.Skip(encodedLines.Length - 7).ToArray(), encodedLines)
        Dim lastRaw As String() = If(rawLines.Length >= 7, rawLines.Skip(rawLines.Length - 7).ToArray(), rawLines)

        ' Uses > rather than >=, so exactly 7 lines all become rows and leadingItems takes the
        ' fixed default text.
        Dim leadingItems As String = If(encodedLines.Length > 7, String.Join(StringTable.GetCachedText634(), encodedLines.Take(encodedLines.Length - 7)), StringTable.GetString246())

        Dim rowLabels As String() = {StringTable.GetString1694(), StringTable.GetString1695(), StringTable.GetString1696(), StringTable.GetString1697(), StringTable.GetString1698(), StringTable.GetString1699(), StringTable.GetString1700()}
        Dim rows As New StringBuilder()
        For i As Integer = 0 To lastEncoded.Length - 1
            Dim isBlank As Boolean = i < lastRaw.Length AndAlso String.IsNullOrWhiteSpace(lastRaw(i))
            ' Labels are counted from the end, so the last line always gets rowLabels(0); with 5
            ' rows, row i=0 gets rowLabels(4). Because lastEncoded holds at most 7 lines,
            ' labelIndex stays below 7.
            Dim labelIndex As Integer = lastEncoded.Length - 1 - i
            ' A blank raw line replaces both its label and its text with fixed strings rather than
            ' showing an empty encoded line.
            Dim rowLabel As String = If(isBlank, StringTable.GetString1701(), If(labelIndex < rowLabels.Length, rowLabels(labelIndex), StringTable.GetString1700()))
            Dim rowText As String = If(isBlank, StringTable.GetString1589(), lastEncoded(i))
            rows.Append($"{StringTable.GetString1702()}{rowLabel}{StringTable.GetString1703()}{rowText}{StringTable.GetCachedText541()}")
        Next

        ' The logo is converted before being disposed; the null-conditional covers a user with no
        ' logo.
        Dim imageBase64 As String = Database.ToBase64(userImage)
        userImage?.Dispose()
        Dim pageSizeCss As String = If(layoutName = StringTable.CachedString1070(), StringTable.CachedString1125(), StringTable.CachedString1124())

        Return StringTable.GetString1778() & pageSizeCss &
            StringTable.GetString1779() & HttpUtility.HtmlEncode(_chalanNoLabel.Text) &
            StringTable.CachedString1130() & HttpUtility.HtmlEncode(_chalanNoBox.Text) &
            StringTable.GetString1706() & imageBase64 &
            StringTable.GetString1707() & HttpUtility.HtmlEncode(_clientLabel.Text) &
            StringTable.GetString1708() & HttpUtility.HtmlEncode(_clientNameLabel.Text) &
            StringTable.GetString1708() & HttpUtility.HtmlEncode(_dateLabel.Text) &
            StringTable.CachedString1130() & HttpUtility.HtmlEncode(_remarksTextBox.Text) &
            StringTable.CachedString1137() & HttpUtility.HtmlEncode(_driverLabel.Text) &
            StringTable.CachedString1130() & HttpUtility.HtmlEncode(_driverTextBox.Text) &
            StringTable.GetString1709() & HttpUtility.HtmlEncode(_addressLabel.Text) &
            StringTable.CachedString1130() & HttpUtility.HtmlEncode(_phoneBox.Text) &
            StringTable.CachedString1136() & HttpUtility.HtmlEncode(_phoneLabel.Text) &
            StringTable.CachedString1130() & HttpUtility.HtmlEncode(_quantityBox.Text) &
            StringTable.CachedString1136() & HttpUtility.HtmlEncode(_addressLabel2.Text) &
            StringTable.CachedString1130() & HttpUtility.HtmlEncode(address) &
            StringTable.CachedString1136() & HttpUtility.HtmlEncode(_dateLabel.Text) &
            StringTable.CachedString1130() & HttpUtility.HtmlEncode(_remarksTextBox.Text) &
            StringTable.GetString1780() & HttpUtility.HtmlEncode(_totalLabel.Text) &
            StringTable.GetString1781() & HttpUtility.HtmlEncode(contact) &
            StringTable.GetString1782() & HttpUtility.HtmlEncode(code) &
            StringTable.GetString1783() & HttpUtility.HtmlEncode(_itemsLabel.Text) &
            StringTable.GetString1784() & HttpUtility.HtmlEncode(_lineFourBox.Text).Replace(StringTable.GetCachedText633(), StringTable.GetCachedText634()) &
            StringTable.GetString1785() & HttpUtility.HtmlEncode(_itemLabel.Text) &
            StringTable.GetString1784() & HttpUtility.HtmlEncode(_lineThreeBox.Text).Replace(StringTable.GetCachedText633(), StringTable.GetCachedText634()) &
            StringTable.GetString1786() & HttpUtility.HtmlEncode(_remarkLabel.Text) &
            StringTable.GetString1784() & HttpUtility.HtmlEncode(_lineTwoBox.Text).Replace(StringTable.GetCachedText633(), StringTable.GetCachedText634()) &
            StringTable.GetString1787() & HttpUtility.HtmlEncode(_signLabel.Text) &
            StringTable.GetString1784() & HttpUtility.HtmlEncode(_commentsBox.Text).Replace(StringTable.GetCachedText633(), StringTable.GetCachedText634()) &
            StringTable.GetString1788() & HttpUtility.HtmlEncode(_noteLabel.Text) &
            StringTable.GetString1789() & HttpUtility.HtmlEncode(_footerBox.Text).Replace(StringTable.GetCachedText633(), StringTable.GetCachedText634()) &
            StringTable.GetString1790() & HttpUtility.HtmlEncode(_lineSixBox.Text).Replace(StringTable.GetCachedText633(), StringTable.GetCachedText634()) &
            StringTable.GetString1791() & HttpUtility.HtmlEncode(_totalsLabel.Text) &
            StringTable.GetString1792() & HttpUtility.HtmlEncode(_signatureLabel.Text) & HttpUtility.HtmlEncode(address) &
            StringTable.GetString1793() & HttpUtility.HtmlEncode(_extraLabel.Text) & HttpUtility.HtmlEncode(_extraBox.Text) &
            StringTable.GetString1794() & HttpUtility.HtmlEncode(_cityLabel.Text) & HttpUtility.HtmlEncode(_cityBox.Text) &
            StringTable.GetString1795() & leadingItems &
            StringTable.GetString1724() & rows.ToString() &
            StringTable.GetString1796()
    End Function

    ''' <summary>
    ''' The temp file name is fixed, so each print overwrites the previous page. Opening uses the
    ''' shell's association for the file, and any failure in building, writing or opening ends in a
    ''' message box rather than an exception.
    ''' </summary>
    Public Sub PrintReport()
        Try
            Dim html As String = BuildReportHtml()
            Dim filePath As String = Path.Combine(Path.GetTempPath(), StringTable.GetString1731())
            File.WriteAllText(filePath, html, Encoding.UTF8)
            Process.Start(New ProcessStartInfo() With {.FileName = filePath, .UseShellExecute = True})
        Catch ex As Exception
            MessageBox.Show(StringTable.CachedString1161() & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' KeyPreview lets OnKeyDown see PageUp and PageDown even while a text box has focus. The
    ''' alternate code box is assigned before the Load handlers run, since SetupForm and
    ''' BuildReportHtml read it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' The designer creates TxtViolNameMrokti where the alternate code box belongs (beside _codeBox).
        _altCodeBox = TxtViolNameMrokti
        KeyPreview = True
        ' Load handlers run in the order added, so the fields are set up before the wheel filter
        ' starts receiving messages.
        AddHandler Load, AddressOf InitializeForm
        ' The wheel filter is registered only while the form is open.
        AddHandler Load, Sub(sender As Object, e As EventArgs) Application.AddMessageFilter(Me)
        AddHandler FormClosed, Sub(sender As Object, e As FormClosedEventArgs) Application.RemoveMessageFilter(Me)
        ' SaveAsClick's message caption is this button's Text (GetCachedText518).
        AddHandler BtnCurrentMonthStatistics.Click, AddressOf SaveAsClick
    End Sub

    ''' <summary>
    ''' SetupForm only sets visibility, and LoadFields clears values afterwards, so the cleared
    ''' boxes stay empty whichever set is shown.
    ''' </summary>
    Private Sub InitializeForm(sender As Object, e As EventArgs)
        SetupForm()
        LoadOptions()
        LoadFields()
    End Sub

    Private Sub SetupForm()
        ' The alternate boxes lie over their partners; the check box decides which set shows.
        Dim useAlt As Boolean = _useAltFieldsCheck.Checked
        _altAddressBox.Visible = useAlt
        _altContactTextBox.Visible = useAlt
        _altCodeBox.Visible = useAlt
        _addressBox.Visible = Not useAlt
        _contactTextBox.Visible = Not useAlt
        _codeBox.Visible = Not useAlt
    End Sub

    Private Sub LoadOptions()
        ' The two paper sizes; the dashboard's choice is selected.
        _modeCombo.Items.Clear()
        _modeCombo.Items.Add(StringTable.CachedString1061())
        _modeCombo.Items.Add(StringTable.CachedString1070())
        ' SelectedIndex must be -1, 0 or 1 here; any other saved index makes the setter throw, and
        ' the Load handler does not catch it.
        _modeCombo.SelectedIndex = FrmDashboard.PrintSettings.PaperSizeIndex
    End Sub

    Private Sub LoadFields()
        ' No record reaches this form, so the read-only boxes a record would fill start empty.
        For Each box As TextBox In New TextBox() {_codeBox, _cityBox, _extraBox, TxtCopyDate, TxtNotSchedNumEng, TxtNotSchedNumMrokti}
            box.Text = String.Empty
        Next
    End Sub

    ''' <summary>
    ''' Only reports the data folder path in an info message; nothing is opened.
    ''' </summary>
    Private Sub OpenFolderClick(sender As Object, e As EventArgs)
        Database.MessageService.ShowInfo(StringTable.GetString1797() & Database.GetDataFolder())
    End Sub

    ''' <summary>
    ''' Cancelling the dialog leaves the form untouched. On success the text is written as UTF-8
    ''' with a byte-order mark and the form closes; on any failure an error box is shown and the
    ''' form stays open.
    ''' </summary>
    Private Sub SaveAsClick(sender As Object, e As EventArgs)
        Try
            Using dialog As New SaveFileDialog()
                dialog.Filter = StringTable.GetString1798()
                dialog.DefaultExt = StringTable.GetString1799()
                dialog.FileName = StringTable.GetString1800()
                If dialog.ShowDialog() <> DialogResult.OK Then
                    Return
                End If
                Dim content As String = BuildPlainText()
                File.WriteAllText(dialog.FileName, content, New UTF8Encoding(True))
                MessageBox.Show(StringTable.GetString1801(), StringTable.GetCachedText518(), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Close()
            End Using
        Catch ex As Exception
            MessageBox.Show(StringTable.GetCachedText528() & ex.Message, StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Each multi-line box is read null-safely and trimmed at the end, so trailing blank lines do
    ''' not add empty entries after encoding. The fixed header lines come first, then each encoded
    ''' section between its opening text and a common closing text, with the items section last
    ''' before the footer lines.
    ''' </summary>
    Private Function BuildPlainText() As String
        Dim items As String = EncodeLines(If(_itemsBox?.Text, String.Empty).TrimEnd())
        Dim lineFour As String = EncodeLines(If(_lineFourBox?.Text, String.Empty).TrimEnd())
        Dim lineThree As String = EncodeLines(If(_lineThreeBox?.Text, String.Empty).TrimEnd())
        Dim lineTwo As String = EncodeLines(If(_lineTwoBox?.Text, String.Empty).TrimEnd())
        Dim footer As String = EncodeLines(If(_footerBox?.Text, String.Empty).TrimEnd())
        Dim lineSix As String = EncodeLines(If(_lineSixBox?.Text, String.Empty).TrimEnd())
        Dim builder As New StringBuilder()
        builder.AppendLine(StringTable.GetCachedText599())
        builder.AppendLine(StringTable.GetCachedText600())
        builder.AppendLine(StringTable.GetCachedText601())
        builder.AppendLine(StringTable.GetCachedText602())
        builder.AppendLine(StringTable.GetString1802())
        builder.AppendLine(StringTable.GetCachedText605())
        builder.AppendLine(StringTable.GetCachedText606())
        builder.AppendLine(StringTable.GetString1803())
        builder.AppendLine(StringTable.GetString1804())
        builder.AppendLine(StringTable.GetCachedText616())
        builder.AppendLine(StringTable.GetCachedText624())
        builder.AppendLine(StringTable.GetCachedText625())
        builder.AppendLine(StringTable.GetCachedText626())
        builder.AppendLine(StringTable.GetString1805()).Append(lineFour).AppendLine(StringTable.GetCachedText544())
        builder.AppendLine(StringTable.GetString1806()).Append(lineThree).AppendLine(StringTable.GetCachedText544())
        builder.AppendLine(StringTable.GetString1807()).Append(lineTwo).AppendLine(StringTable.GetCachedText544())
        builder.AppendLine(StringTable.GetString1808()).Append(footer).AppendLine(StringTable.GetCachedText544())
        builder.AppendLine(StringTable.GetString1809()).Append(lineSix).AppendLine(StringTable.GetCachedText544())
        builder.AppendLine(StringTable.GetString1810()).Append(items).AppendLine(StringTable.GetCachedText544())
        builder.AppendLine(StringTable.GetCachedText629())
        builder.AppendLine(StringTable.GetCachedText630())
        Return builder.ToString()
    End Function

    ''' <summary>
    ''' Splits on three separators with empty parts kept, HTML-encodes each part and rejoins with
    ''' the same joiner the HTML report uses. At each position Split tries the separators in array
    ''' order, so their order matters where one begins with another.
    ''' </summary>
    Private Shared Function EncodeLines(value As String) As String
        If String.IsNullOrEmpty(value) Then
            Return String.Empty
        End If
        Dim parts As String() = value.Split(New String() {StringTable.GetCachedText631(), StringTable.GetCachedText632(), StringTable.GetCachedText633()}, StringSplitOptions.None)
        Dim encoded As String() = New String(parts.Length - 1) {}
        For i As Integer = 0 To parts.Length - 1
            encoded(i) = HttpUtility.HtmlEncode(parts(i))
        Next
        Return String.Join(StringTable.GetCachedText634(), encoded)
    End Function

    ''' <summary>
    ''' Only PageUp and PageDown with no modifier are taken; SuppressKeyPress also stops the
    ''' KeyPress, so a focused text box does not page as well.
    ''' </summary>
    Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
        If e.Modifiers = Keys.None Then
            If e.KeyCode = Keys.PageUp OrElse e.KeyCode = Keys.PageDown Then
                ScrollToEdge(e.KeyCode = Keys.PageDown)
                e.Handled = True
                e.SuppressKeyPress = True
                Return
            End If
        End If
        MyBase.OnKeyDown(e)
    End Sub

    ''' <summary>
    ''' Ctrl with numpad plus, Ctrl with the plus/equals key, and the same with Shift all zoom in;
    ''' the matching minus keys zoom out. Returning True consumes the key so the focused control
    ''' never sees it.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
        Dim zoomIn As Boolean = keyData = (Keys.Control Or Keys.Add) OrElse keyData = (Keys.Control Or Keys.Oemplus) OrElse keyData = (Keys.Control Or Keys.Shift Or Keys.Oemplus)
        Dim zoomOutKey As Boolean = keyData = (Keys.Control Or Keys.Subtract) OrElse keyData = (Keys.Control Or Keys.OemMinus) OrElse keyData = (Keys.Control Or Keys.Shift Or Keys.OemMinus)
        If zoomIn Then
            ZoomBy(1.1F)
            ApplyZoom()
            Return True
        End If
        If zoomOutKey Then
            ZoomOut()
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    ' Zoom of the designed layout (1 = as designed) and the zoom the controls are drawn at.
    Private _zoomFactor As Single = 1.0F
    ''' <summary>
    ''' Differs from _zoomFactor only between ZoomBy and ApplyZoom.
    ''' </summary>
    Private _appliedZoom As Single = 1.0F

    ''' <summary>
    ''' The lower bound rejects any step below the designed size. Repeated 1.1 steps from 1 give
    ''' 1.1, 1.21, 1.331 and 1.4641; the next, about 1.61, is rejected, so the zoom stops at 1.4641.
    ''' </summary>
    Private Sub ZoomBy(factor As Single)
        ' Zooming in stops at 1.5 times the designed size.
        Dim newZoom As Single = _zoomFactor * factor
        If newZoom < 1.0F OrElse newZoom > 1.5F Then
            Return
        End If
        _zoomFactor = newZoom
    End Sub

    ''' <summary>
    ''' Controls are scaled by the ratio of wanted to drawn zoom, since their current sizes already
    ''' include the drawn zoom. Going from 1.4641 back to 1 scales by about 0.683. Ratios within
    ''' 0.001 of 1 are skipped, and layout is suspended so each child change does not trigger its
    ''' own layout pass.
    ''' </summary>
    Private Sub ApplyZoom()
        Dim factor As Single = _zoomFactor / _appliedZoom
        If Math.Abs(factor - 1.0F) < 0.001F Then
            Return
        End If
        SuspendLayout()
        Try
            ScaleControls(Me, factor)
        Finally
            ResumeLayout(True)
        End Try
        _appliedZoom = _zoomFactor
    End Sub

    Private Sub ZoomOut()
        ' As the sister's zoom-out key: back to the designed size.
        _zoomFactor = 1.0F
        ApplyZoom()
    End Sub

    ''' <summary>
    ''' Scales each child's font, size and position relative to its parent, recursing into nested
    ''' controls; the form itself is not resized. Sizes and positions are truncated to whole pixels
    ''' at every step.
    ''' </summary>
    Private Shared Sub ScaleControls(parent As Control, factor As Single)
        For Each child As Control In parent.Controls
            child.Font = New Font(child.Font.FontFamily, child.Font.Size * factor, child.Font.Style)
            child.Width = CInt(Math.Truncate(child.Width * factor))
            child.Height = CInt(Math.Truncate(child.Height * factor))
            child.Left = CInt(Math.Truncate(child.Left * factor))
            child.Top = CInt(Math.Truncate(child.Top * factor))
            If child.HasChildren Then
                ScaleControls(child, factor)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Takes the high 16 bits of WParam and sign-extends them; a high word of 65416 is above 32767,
    ''' so it becomes 65416 - 65536 = -120.
    ''' </summary>
    Private Shared Function GetWheelDelta(ByRef m As Message) As Integer
        Dim delta As Long = (m.WParam.ToInt64() >> 16) And 65535L
        Return CShort(If(delta > Short.MaxValue, delta - 65536L, delta))
    End Function

    ''' <summary>
    ''' Does nothing unless the form auto-scrolls, shows a vertical bar and has a window handle. It
    ''' then sends message 277 to the form's own handle, with command 2 when going up and 3 when
    ''' going down.
    ''' </summary>
    Private Sub ScrollToEdge(toBottom As Boolean)
        If Not AutoScroll OrElse Not VerticalScroll.Visible OrElse Not IsHandleCreated Then
            Return
        End If
        Dim command As Integer
        If Not toBottom Then
            command = 2
        Else
            command = 3
        End If
        SendMessage(Handle, 277, New IntPtr(command), IntPtr.Zero)
    End Sub

    ''' <summary>
    ''' One notch (delta 120) with 3 wheel lines gives 120*3*24\120 = 72 pixels. A small delta such
    ''' as 1 rounds to 0, so 8 pixels per line, here 24, is used instead. A positive delta lowers
    ''' Value and scrolls up. The target is held between Minimum and Maximum - LargeChange + 1; with
    ''' Maximum 1000 and LargeChange 300 the largest value is 701.
    ''' </summary>
    Private Sub ScrollByWheel(delta As Integer)
        If Not AutoScroll OrElse Not VerticalScroll.Visible Then
            Return
        End If
        Dim lines As Integer = SystemInformation.MouseWheelScrollLines
        If lines < 1 Then
            lines = 1
        End If
        Dim pixels As Integer = delta * lines * 24 \ 120
        If pixels = 0 AndAlso delta <> 0 Then
            pixels = If(delta > 0, lines * 8, -lines * 8)
        End If
        Dim scrollInfo As VScrollProperties = VerticalScroll
        Dim target As Integer = scrollInfo.Value - pixels
        If target < scrollInfo.Minimum Then
            target = scrollInfo.Minimum
        End If
        Dim page As Integer = Math.Max(1, scrollInfo.LargeChange)
        Dim maxValue As Integer = Math.Max(scrollInfo.Minimum, scrollInfo.Maximum - page + 1)
        If target > maxValue Then
            target = maxValue
        End If
        scrollInfo.Value = target
    End Sub

    ''' <summary>
    ''' Runs for every message in the application, so it leaves all but message 522 alone. It also
    ''' lets the message through when another form is active, when the cursor is outside this form's
    ''' client area or over the open status list, or when no vertical bar is shown. Returning True
    ''' consumes the message so the control under the cursor does not scroll too, and any exception
    ''' falls back to normal handling.
    ''' </summary>
    Public Function PreFilterMessage(ByRef m As Message) As Boolean Implements IMessageFilter.PreFilterMessage
        If m.Msg <> 522 Then
            Return False
        End If
        If ActiveForm IsNot Me Then
            Return False
        End If
        If Not IsHandleCreated Then
            Return False
        End If
        Try
            Dim cursorPoint As Point = PointToClient(System.Windows.Forms.Cursor.Position)
            Dim clientArea As Rectangle = ClientRectangle
            If Not clientArea.Contains(cursorPoint) Then
                Return False
            End If
            If _statusCombo IsNot Nothing AndAlso _statusCombo.DroppedDown Then
                If RectangleToClient(_statusCombo.RectangleToScreen(_statusCombo.ClientRectangle)).Contains(cursorPoint) Then
                    Return False
                End If
            End If
            If Not VerticalScroll.Visible Then
                Return False
            End If
            ScrollByWheel(GetWheelDelta(m))
            Return True
        Catch
            Return False
        End Try
    End Function

    Private Sub OnEmptyClick(sender As Object, e As EventArgs)
    End Sub

    ''' <summary>
    ''' The help target is opened through the shell; a failure is shown as a warning instead of
    ''' being thrown.
    ''' </summary>
    Private Sub OpenHelpClick(sender As Object, e As EventArgs)
        Try
            Process.Start(New ProcessStartInfo() With {.FileName = StringTable.GetString1811(), .UseShellExecute = True})
        Catch ex As Exception
            MessageBox.Show(ex.Message, StringTable.GetString1812(), MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub OnEmptyEvent(sender As Object, e As EventArgs)
    End Sub

    Private Sub OnPaintPanel(sender As Object, e As PaintEventArgs)
    End Sub

    Private Sub OnIdleEvent(sender As Object, e As EventArgs)
    End Sub

    ''' <summary>
    ''' Releases the component container only when disposing from code, then lets the base form
    ''' release its own resources.
    ''' </summary>
    Protected Overrides Sub Dispose(disposing As Boolean)
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
End Namespace
