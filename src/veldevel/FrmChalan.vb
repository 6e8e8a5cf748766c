' Turns the challan form's current field values into a printable HTML page, writes it to a
' temporary file and opens that file with the shell's default handler. There are two export paths.
' ExportPagedReport first asks for a number through PromptFontSize and passes it to
' BuildPagedHtml. BuildPagedHtml turns the last seven item lines into labelled rows and splits the
' earlier lines, in chunks, between a first-page block and a remainder block. ExportPlainText
' calls BuildHtmlDocument, which renders every item line through RenderItems. Both builders read
' the same controls, and both use the alternate-fields checkbox and the mode combo to choose
' values and styles.
Imports System.Runtime.InteropServices
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Web
Imports App.Strings
Imports FirEditing

Namespace veldevel
Partial Public Class FrmChalan

    ''' <summary>
    ''' Form controls whose Text the HTML builders read directly at export time. Neither builder
    ''' checks them for Nothing, except for _modeCombo.
    ''' </summary>
    Private _chalanNoLabel As Label
    Private _codeBox As TextBox
    Private _quantityBox As TextBox
    Private _addressLabel As Label
    Private _phoneLabel As Label
    Private _addressLabel2 As Label
    Private _addressBox As TextBox
    Private _phoneBox As TextBox
    Private _driverTextBox As TextBox
    Private _contactTextBox As TextBox
    Private _remarksTextBox As TextBox
    Private _dateLabel As Label
    Private _driverLabel As Label
    Private _clientLabel As Label
    Private _clientNameLabel As Label
    Private _chalanNoBox As TextBox
    Private _lineTwoBox As RichTextBox
    Private _lineThreeBox As RichTextBox
    Private _itemsBox As RichTextBox
    Private _lineSixBox As RichTextBox
    Private _footerBox As RichTextBox
    Private _lineFourBox As RichTextBox
    Private _commentsBox As RichTextBox
    ''' <summary>
    ''' Read through null-conditional access, so a missing combo or an empty selection falls back to
    ''' StringTable.CachedString1061() as the mode.
    ''' </summary>
    Private _modeCombo As ComboBox
    ''' <summary>
    ''' When checked, the address, contact and code come from the _alt* boxes, and the alternate
    ''' marker string is added to the output.
    ''' </summary>
    Private _useAltFieldsCheck As CheckBox
    Private _altAddressBox As TextBox
    Private _altCodeBox As TextBox
    Private _altContactTextBox As TextBox
    Private Panel1 As Panel
    Private Panel2 As Panel
    Private Panel4 As Panel
    Private Panel5 As Panel
    Private Panel7 As Panel
    Private Panel8 As Panel
    Private Panel9 As Panel
    Private Panel10 As Panel
    Private TxtViolNameMrokti As TextBox
    Private TxtCopyDate As TextBox
    Private TxtNotSchedNumEng As TextBox
    Private TxtNotSchedNumMrokti As TextBox
    Private TxtViolName As TextBox
    Private txtTargetChalanNo As TextBox
    Private LblTnkhaahSummaryValue As Label
    Private LblCopyDateEng As Label
    Private LblDriver As Label
    Private LblPaidYes As Label
    Private LblPaidNo As Label
    Private LblPaidMatbuaa As Label
    Private LblIsPaid As Label
    Private LblTamzehcopy As Label
    Private BtnSearchByChassis As Button
    Private BtnSearchByEngine As Button
    Private BtnSearchByChassEng As Button
    Private BtnPrevChalan As Button
    Private BtnNextChalan As Button
    Private BtnDescNo As Button
    Private BtnAscNo As Button
    Private BtnFirstChalan As Button
    Private BtnLastChalan As Button
    Private BtnClearNewViolChal As Button
    Private BtnDraftedViols As Button
    Private BtnNewViolationChan As Button
    Private BtnCurrentMonthStatistics As Button
    Private BtnPartiescomPay As Button
    Private BtnShowDetails As Button
    Private CmEngPubnote As ContextMenuStrip
    Private PrintPreviewDialog1 As PrintPreviewDialog
    Private PrintDocument1 As Printing.PrintDocument

	''' <summary>
	''' Builds the paged HTML. firstPageCount is the number of sanitized chunks placed in the
	''' first-page block, and any further chunks go into the remainder block. The last seven item
	''' lines are never chunked. They become the labelled summary rows at the end of the page.
	''' </summary>
	Private Function BuildPagedHtml(ByVal firstPageCount As Integer) As String
		Dim mode As String = If(_modeCombo?.SelectedItem?.ToString(), StringTable.CachedString1061())
		Dim address As String = If(_useAltFieldsCheck.Checked, _altAddressBox.Text, _addressBox.Text)
		Dim contact As String = If(_useAltFieldsCheck.Checked, _altContactTextBox.Text, _contactTextBox.Text)
		Dim code As String = If(_useAltFieldsCheck.Checked, _altCodeBox.Text, _codeBox.Text)
		Dim altMarker As String = If(_useAltFieldsCheck.Checked, StringTable.CachedString1062(), String.Empty)
		' The logo is loaded again on every call. It is disposed once it has been converted to
		' base64.
		Dim logo As Bitmap = Database.LoadUserLogo(Database.Username)
		' Splitting on LF alone leaves any CR at the end of each line. IsNullOrWhiteSpace still
		' treats a line holding only a CR as blank.
		Dim lines As String() = _itemsBox.Text.Split(New Char() {ControlChars.Lf}, StringSplitOptions.None)
		Dim sanitized As String() = lines.Select(AddressOf SanitizeText).ToArray()
		Dim lastLines As String() = If(sanitized.Length >= 7, sanitized.Skip(sanitized.Length - 7).ToArray(), sanitized)
		Dim lastRaw As String() = If(lines.Length >= 7, lines.Skip(lines.Length - 7).ToArray(), lines)
		' Only lines before the last seven are chunked, so a box with seven lines or fewer yields
		' no chunks. Each chunk is sanitized after ChunkLines has run, not before.
		Dim chunks As String() = ChunkLines(If(lines.Length > 7, lines.Take(lines.Length - 7).ToArray(), Array.Empty(Of String)()), 55).ToArray().Select(AddressOf SanitizeText).ToArray()
		' With no chunks, both blocks get StringTable.GetString246(). For example, 5 chunks with
		' firstPageCount 3 put chunks 0 to 2 here and chunks 3 and 4 into restPages.
		Dim firstPage As String = If(chunks.Length <> 0, JoinParagraphs(chunks.Take(firstPageCount)), StringTable.GetString246())
		Dim restPages As String = If(chunks.Length > firstPageCount, JoinParagraphs(chunks.Skip(firstPageCount)), StringTable.GetString246())
		' Labels are indexed from the end of the summary: the final line uses labels(0) and the
		' seventh-from-last uses labels(6).
		Dim labels As String() = New String() {StringTable.GetString1694(), StringTable.GetString1695(), StringTable.GetString1696(), StringTable.GetString1697(), StringTable.GetString1698(), StringTable.GetString1699(), StringTable.GetString1700()}
		Dim rows As New StringBuilder
		Dim index As Integer = 0
		Do While index < lastLines.Length
			' Blankness is tested on the raw line, not the sanitized one, so what SanitizeText
			' returns cannot change which rows count as blank.
			Dim isBlank As Boolean = index < lastRaw.Length AndAlso String.IsNullOrWhiteSpace(lastRaw(index))
			' For a seven-line summary, index 0 gives fromEnd 6 and index 6 gives fromEnd 0.
			Dim fromEnd As Integer = lastLines.Length - 1 - index
			' A blank line takes the StringTable.GetString1701() label and the
			' StringTable.GetString1589() value in place of its own text.
			Dim rowLabel As String = If(isBlank, StringTable.GetString1701(), If(fromEnd < labels.Length, labels(fromEnd), StringTable.GetString1700()))
			Dim rowValue As String = If(isBlank, StringTable.GetString1589(), lastLines(index))
			rows.Append(StringTable.GetString1702() & rowLabel & StringTable.GetString1703() & rowValue & StringTable.GetCachedText541())
			index += 1
		Loop
		Dim logoBase64 As String = Database.ToBase64(logo)
		logo?.Dispose()
		' Only the page-size CSS depends on the mode. A mode equal to
		' StringTable.CachedString1070() selects CachedString1125(), and any other mode selects
		' CachedString1124().
		Dim pageSizeCss As String = If(mode = StringTable.CachedString1070(), StringTable.CachedString1125(), StringTable.CachedString1124())
		' Plain form text is HTML-encoded here. Rich-text contents are encoded and then have
		' GetCachedText633() replaced with GetCachedText634(). The marker, logo, page blocks and
		' rows are inserted as they are, because they are either table strings or were already
		' encoded by SanitizeText. Every value is tied to the template fragment before it, so
		' reordering the values shifts them into the wrong places.
		Return StringTable.GetString1704() & pageSizeCss &
			StringTable.GetString1705() & System.Web.HttpUtility.HtmlEncode(_chalanNoLabel.Text) &
			StringTable.CachedString1130() & System.Web.HttpUtility.HtmlEncode(_chalanNoBox.Text) &
			StringTable.GetString1706() & logoBase64 &
			StringTable.GetString1707() & System.Web.HttpUtility.HtmlEncode(_clientLabel.Text) &
			StringTable.GetString1708() & System.Web.HttpUtility.HtmlEncode(_clientNameLabel.Text) &
			StringTable.GetString1708() & System.Web.HttpUtility.HtmlEncode(_dateLabel.Text) &
			StringTable.CachedString1130() & System.Web.HttpUtility.HtmlEncode(_remarksTextBox.Text) &
			StringTable.CachedString1137() & System.Web.HttpUtility.HtmlEncode(_driverLabel.Text) &
			StringTable.CachedString1130() & System.Web.HttpUtility.HtmlEncode(_driverTextBox.Text) &
			StringTable.GetString1709() & System.Web.HttpUtility.HtmlEncode(_addressLabel.Text) &
			StringTable.CachedString1130() & System.Web.HttpUtility.HtmlEncode(_phoneBox.Text) &
			StringTable.CachedString1136() & System.Web.HttpUtility.HtmlEncode(_phoneLabel.Text) &
			StringTable.CachedString1130() & System.Web.HttpUtility.HtmlEncode(_quantityBox.Text) &
			StringTable.CachedString1136() & System.Web.HttpUtility.HtmlEncode(_addressLabel2.Text) &
			StringTable.CachedString1130() & System.Web.HttpUtility.HtmlEncode(address) &
			StringTable.CachedString1136() & System.Web.HttpUtility.HtmlEncode(_dateLabel.Text) &
			StringTable.CachedString1130() & System.Web.HttpUtility.HtmlEncode(_remarksTextBox.Text) &
			StringTable.GetString1710() & altMarker &
			StringTable.GetString1711() & altMarker &
			StringTable.GetString1712() & altMarker &
			StringTable.GetString1713() & altMarker &
			StringTable.GetString1714() & altMarker &
			StringTable.GetString1715() & altMarker &
			StringTable.GetString1716() & altMarker &
			StringTable.GetString1717() & System.Web.HttpUtility.HtmlEncode(address) &
			StringTable.GetString1718() & System.Web.HttpUtility.HtmlEncode(contact) &
			StringTable.CachedString1089() & System.Web.HttpUtility.HtmlEncode(code) &
			StringTable.GetString1719() & System.Web.HttpUtility.HtmlEncode(_lineFourBox.Text).Replace(StringTable.GetCachedText633(), StringTable.GetCachedText634()) &
			StringTable.GetString1719() & System.Web.HttpUtility.HtmlEncode(_lineThreeBox.Text).Replace(StringTable.GetCachedText633(), StringTable.GetCachedText634()) &
			StringTable.GetString1719() & System.Web.HttpUtility.HtmlEncode(_lineTwoBox.Text).Replace(StringTable.GetCachedText633(), StringTable.GetCachedText634()) &
			StringTable.GetString1719() & System.Web.HttpUtility.HtmlEncode(_commentsBox.Text).Replace(StringTable.GetCachedText633(), StringTable.GetCachedText634()) &
			StringTable.GetString1720() & System.Web.HttpUtility.HtmlEncode(_lineSixBox.Text).Replace(StringTable.GetCachedText633(), StringTable.GetCachedText634()) &
			StringTable.GetString1721() & System.Web.HttpUtility.HtmlEncode(_footerBox.Text).Replace(StringTable.GetCachedText633(), StringTable.GetCachedText634()) &
			StringTable.GetString1722() & firstPage &
			StringTable.GetString1723() & restPages &
			StringTable.GetString1724() & rows.ToString() &
			StringTable.GetString1725()
	End Function

	''' <summary>
	''' Returns an empty string for Nothing or empty input. Otherwise it applies two regex
	''' replacements to the raw text, then HTML-encodes it, then applies four literal replacements.
	''' Because those last four run on encoded text, their search strings must match the encoded
	''' form.
	''' </summary>
	Private Function SanitizeText(ByVal value As String) As String
		If String.IsNullOrEmpty(value) Then Return String.Empty
		Return HttpUtility.HtmlEncode(Regex.Replace(Regex.Replace(value, StringTable.CachedString1148(), StringTable.CachedString1149()), StringTable.CachedString1150(), StringTable.CachedString1151())).Replace(StringTable.CachedString1152(), StringTable.CachedString1153()).Replace(StringTable.CachedString1154(), StringTable.CachedString1155()).Replace(StringTable.CachedString1156(), StringTable.CachedString1157()).Replace(StringTable.CachedString1158(), StringTable.CachedString1159())
	End Function

	''' <summary>
	''' Groups consecutive non-blank lines into paragraphs. Each line is trimmed, the lines are
	''' joined with GetString1728(), and the paragraph is wrapped in GetString1727() and
	''' GetString1729(). For example, ["a", " ", "b", "c"] gives paragraph [a], one spacer, and then
	''' paragraph [b, c].
	''' </summary>
	Private Shared Function JoinParagraphs(ByVal lines As IEnumerable(Of String)) As String
		Dim builder As New StringBuilder()
		Dim hasContent As Boolean = False
		builder.Append(StringTable.GetString1726())
		Dim paragraph As List(Of String) = New List(Of String)
		For Each line As String In lines
			' A blank line closes any open paragraph and then always adds one spacer, so
			' consecutive blank lines add consecutive spacers.
			If String.IsNullOrWhiteSpace(line) Then
				If paragraph.Count > 0 Then
					hasContent = True
					builder.Append(StringTable.GetString1727())
					builder.Append(String.Join(StringTable.GetString1728(), paragraph))
					builder.Append(StringTable.GetString1729())
					paragraph.Clear()
				End If
				builder.Append(StringTable.GetString1730())
			Else
				paragraph.Add(line.Trim())
			End If
		Next
		' Closes the last paragraph when the input does not end with a blank line.
		If paragraph.Count > 0 Then
			hasContent = True
			builder.Append(StringTable.GetString1727())
			builder.Append(String.Join(StringTable.GetString1728(), paragraph))
			builder.Append(StringTable.GetString1729())
		End If
		builder.Append(StringTable.GetCachedText541())
		' Input with only blank lines, or with no lines at all, returns an empty string, and its
		' spacer markup is discarded.
		If Not hasContent Then
			Return String.Empty
		End If
		Return builder.ToString()
	End Function

	''' <summary>
	''' Cancelling the prompt ends the export without writing anything. The temp file name is fixed,
	''' so each export overwrites the previous file. Any failure in building, writing or opening the
	''' file is shown as a message containing the exception text.
	''' </summary>
	Public Sub ExportPagedReport()
		Try
			' 26 is preselected in the dialog, and the chosen value becomes the first-page chunk
			' count.
			Dim pageCount As Integer? = PromptFontSize(26)
			If Not pageCount.HasValue Then Return
			Dim html As String = BuildPagedHtml(pageCount.Value)
			Dim filePath As String = IO.Path.Combine(IO.Path.GetTempPath(), StringTable.GetString1731())
			IO.File.WriteAllText(filePath, html, Encoding.UTF8)
			Process.Start(New ProcessStartInfo With {.FileName = filePath, .UseShellExecute = True})
		Catch ex As Exception
			MessageBox.Show(StringTable.CachedString1161() & ex.Message)
		End Try
	End Sub

	''' <summary>
	''' Shows a modal dialog for picking one value from a fixed list. It returns Nothing if the
	''' dialog is not confirmed with OK or if the selection is not an Integer. The Using block
	''' disposes the dialog and the controls added to it.
	''' </summary>
	Private Function PromptFontSize(ByVal currentValue As Integer) As Integer?
		Const dialogWidth As Integer = 530
		Const dialogHeight As Integer = 320
		Using dialog As New Form
			' Enlarges the dialog's inherited font by 1.3 times, and its child controls inherit
			' the larger font.
			dialog.Font = New Font(dialog.Font.FontFamily, dialog.Font.Size * 1.3F, dialog.Font.Style)
			dialog.Width = dialogWidth
			dialog.Height = dialogHeight
			dialog.Text = StringTable.GetString1732()
			dialog.StartPosition = FormStartPosition.CenterParent
			dialog.FormBorderStyle = FormBorderStyle.FixedDialog
			dialog.MaximizeBox = False
			dialog.MinimizeBox = False
			dialog.ShowInTaskbar = False
			Dim promptLabel As New Label With {.Left = 36, .Top = 42, .Width = 400, .Text = StringTable.GetString1733()}
			Dim sizeCombo As New ComboBox With {.Left = 100, .Top = 135, .Width = 120, .DropDownStyle = ComboBoxStyle.DropDownList}
			' The list holds the even numbers from 8 to 44, which is 19 values.
			Dim sizes() As Integer = {8, 10, 12, 14, 16, 18, 20, 22, 24, 26, 28, 30, 32, 34, 36, 38, 40, 42, 44}
			For Each size As Integer In sizes
				sizeCombo.Items.Add(size)
			Next
			Dim selectedIndex As Integer = Array.IndexOf(sizes, currentValue)
			' A currentValue that is not in the list, such as 25, selects the first entry, 8.
			sizeCombo.SelectedIndex = If(selectedIndex >= 0, selectedIndex, 0)
			Dim okButton As New Button With {.Text = StringTable.GetString1734(), .Left = 210, .Width = 80, .Height = 40, .Top = 210, .DialogResult = DialogResult.OK}
			Dim cancelButton As New Button With {.Text = StringTable.GetString1735(), .Left = 300, .Width = 80, .Height = 40, .Top = 210, .DialogResult = DialogResult.Cancel}
			dialog.Controls.Add(promptLabel)
			dialog.Controls.Add(sizeCombo)
			dialog.Controls.Add(okButton)
			dialog.Controls.Add(cancelButton)
			' Enter triggers OK and Esc triggers Cancel, and each button's DialogResult closes the
			' dialog with its result.
			dialog.AcceptButton = okButton
			dialog.CancelButton = cancelButton
			If dialog.ShowDialog(Me) <> DialogResult.OK Then Return Nothing
			Dim selected As Object = sizeCombo.SelectedItem
			If TypeOf selected IsNot Integer Then
				MessageBox.Show(StringTable.GetString1736(), StringTable.GetString1737(), MessageBoxButtons.OK, MessageBoxIcon.Warning)
				Return Nothing
			End If
			Return CInt(selected)
		End Using
	End Function

	''' <summary>
	''' Builds the single-flow HTML, in which every item line is rendered by RenderItems using
	''' SanitizeHtmlStrict. The header and field sequence matches BuildPagedHtml except for the
	''' opening fragment and GetString1756(), so a field change must be made in both builders.
	''' </summary>
	Private Function BuildHtmlDocument() As String
		Dim mode As String = If(_modeCombo?.SelectedItem?.ToString(), StringTable.CachedString1061())
		' Four style strings depend on the mode: page, cell, header and document. Each one is
		' inserted at several places in the template below.
		Dim pageStyle As String = If(mode = StringTable.CachedString1070(), StringTable.GetString1739(), StringTable.GetString1738())
		Dim cellStyle As String = If(mode = StringTable.CachedString1070(), StringTable.GetString1741(), StringTable.GetString1740())
		Dim address As String = If(_useAltFieldsCheck.Checked, _altAddressBox.Text, _addressBox.Text)
		Dim contact As String = If(_useAltFieldsCheck.Checked, _altContactTextBox.Text, _contactTextBox.Text)
		Dim code As String = If(_useAltFieldsCheck.Checked, _altCodeBox.Text, _codeBox.Text)
		Dim altMarker As String = If(_useAltFieldsCheck.Checked, StringTable.CachedString1062(), String.Empty)
		Dim logo As Bitmap = Database.LoadUserLogo(Database.Username)
		' String.Split always returns at least one element, so RenderItems always receives a line
		' here and never returns an empty string for this call.
		Dim itemsHtml As String = RenderItems(_itemsBox.Text.Split(New Char() {ControlChars.Lf}, StringSplitOptions.None), AddressOf SanitizeHtmlStrict)
		Dim logoBase64 As String = Database.ToBase64(logo)
		logo?.Dispose()
		Dim headerStyle As String = If(mode = StringTable.CachedString1070(), StringTable.GetString1743(), StringTable.GetString1742())
		Dim docStyle As String = If(mode = StringTable.CachedString1070(), StringTable.GetString1744(), StringTable.CachedString1124())
		Dim html As String = StringTable.GetString1745() & docStyle &
			StringTable.GetString1746() & docStyle &
			StringTable.GetString1747() & headerStyle &
			StringTable.GetString1748() & headerStyle &
			StringTable.GetString1749() & pageStyle &
			StringTable.GetString1750() & pageStyle &
			StringTable.GetString1751() & cellStyle &
			StringTable.GetString1750() & cellStyle &
			StringTable.GetString1752() & cellStyle &
			StringTable.GetString1750() & cellStyle &
			StringTable.GetString1753() & cellStyle &
			StringTable.GetString1754() & cellStyle &
			StringTable.GetString1755() & System.Web.HttpUtility.HtmlEncode(_chalanNoLabel.Text) &
			StringTable.CachedString1130() & System.Web.HttpUtility.HtmlEncode(_chalanNoBox.Text) &
			StringTable.GetString1706() & logoBase64 &
			StringTable.GetString1707() & System.Web.HttpUtility.HtmlEncode(_clientLabel.Text) &
			StringTable.GetString1708() & System.Web.HttpUtility.HtmlEncode(_clientNameLabel.Text) &
			StringTable.GetString1708() & System.Web.HttpUtility.HtmlEncode(_dateLabel.Text) &
			StringTable.CachedString1130() & System.Web.HttpUtility.HtmlEncode(_remarksTextBox.Text) &
			StringTable.CachedString1137() & System.Web.HttpUtility.HtmlEncode(_driverLabel.Text) &
			StringTable.CachedString1130() & System.Web.HttpUtility.HtmlEncode(_driverTextBox.Text) &
			StringTable.GetString1709() & System.Web.HttpUtility.HtmlEncode(_addressLabel.Text) &
			StringTable.CachedString1130() & System.Web.HttpUtility.HtmlEncode(_phoneBox.Text) &
			StringTable.CachedString1136() & System.Web.HttpUtility.HtmlEncode(_phoneLabel.Text) &
			StringTable.CachedString1130() & System.Web.HttpUtility.HtmlEncode(_quantityBox.Text) &
			StringTable.CachedString1136() & System.Web.HttpUtility.HtmlEncode(_addressLabel2.Text) &
			StringTable.CachedString1130() & System.Web.HttpUtility.HtmlEncode(address) &
			StringTable.CachedString1136() & System.Web.HttpUtility.HtmlEncode(_dateLabel.Text) &
			StringTable.CachedString1130() & System.Web.HttpUtility.HtmlEncode(_remarksTextBox.Text) &
			StringTable.GetString1710() & altMarker &
			StringTable.GetString1756() & altMarker &
			StringTable.GetString1712() & altMarker &
			StringTable.GetString1713() & altMarker &
			StringTable.GetString1714() & altMarker &
			StringTable.GetString1715() & altMarker &
			StringTable.GetString1716() & altMarker &
			StringTable.GetString1717() & System.Web.HttpUtility.HtmlEncode(address) &
			StringTable.GetString1718() & System.Web.HttpUtility.HtmlEncode(contact) &
			StringTable.CachedString1089() & System.Web.HttpUtility.HtmlEncode(code) &
			StringTable.GetString1719() & System.Web.HttpUtility.HtmlEncode(_lineFourBox.Text).Replace(StringTable.GetCachedText633(), StringTable.GetCachedText634()) &
			StringTable.GetString1719() & System.Web.HttpUtility.HtmlEncode(_lineThreeBox.Text).Replace(StringTable.GetCachedText633(), StringTable.GetCachedText634()) &
			StringTable.GetString1719() & System.Web.HttpUtility.HtmlEncode(_lineTwoBox.Text).Replace(StringTable.GetCachedText633(), StringTable.GetCachedText634()) &
			StringTable.GetString1719() & System.Web.HttpUtility.HtmlEncode(_commentsBox.Text).Replace(StringTable.GetCachedText633(), StringTable.GetCachedText634()) &
			StringTable.GetString1720() & System.Web.HttpUtility.HtmlEncode(_lineSixBox.Text).Replace(StringTable.GetCachedText633(), StringTable.GetCachedText634()) &
			StringTable.GetString1721() & System.Web.HttpUtility.HtmlEncode(_footerBox.Text).Replace(StringTable.GetCachedText633(), StringTable.GetCachedText634()) &
			StringTable.GetString1757() & itemsHtml &
			StringTable.GetString1758()
		Return html
	End Function

	''' <summary>
	''' Produces JSON array text from lines. A blank line flushes the buffered plain lines and adds
	''' the GetString1759() segment. An indented or tab-containing line flushes the buffer and adds
	''' one object holding its transformed, JSON-escaped text. A plain line is only buffered here,
	''' and FlushBuffer decides how it is emitted.
	''' </summary>
	Private Shared Function ToJsonArray(ByVal lines As String(), ByVal transform As Func(Of String, String)) As String
		' The state carries the transform, the output builder, the first-segment flag and the
		' pending plain lines between FlushBuffer and AppendSegment.
		Dim state As JsonBuilderState = Nothing
		state.Transform = transform
		state.Builder = New StringBuilder()
		state.Builder.Append("["c)
		state.IsFirst = True
		state.Items = New List(Of String)
		' A Nothing array is treated as empty, and a Nothing element is treated as an empty
		' string.
		For Each rawLine As String In If(lines, Array.Empty(Of String)())
			Dim line As String = If(rawLine, String.Empty).Replace(StringTable.GetCachedText632(), StringTable.GetString246())
			If String.IsNullOrWhiteSpace(line) Then
				FlushBuffer(state)
				AppendSegment(StringTable.GetString1759(), state)
			ElseIf line.Contains(vbTab) OrElse line.Length <> line.TrimStart().Length Then
				FlushBuffer(state)
				Dim transformed As String = If(state.Transform IsNot Nothing, state.Transform(line), line)
				Dim paraSb As New StringBuilder()
				paraSb.Append(StringTable.GetString1761())
				AppendJsonString(paraSb, transformed)
				paraSb.Append("}"c)
				AppendSegment(paraSb.ToString(), state)
			Else
				state.Items.Add(line)
			End If
		Next
		' The final flush emits plain lines still buffered after the last blank or indented line,
		' before the array is closed.
		FlushBuffer(state)
		state.Builder.Append("]"c)
		Return state.Builder.ToString()
	End Function

	''' <summary>
	''' Writes value as a quoted JSON string, treating Nothing as empty. Backslash, double quote,
	''' LF, CR and tab get table escapes, and so do &lt;, &gt; and &amp;. Any other character below
	''' a space is formatted with GetString1770() and its code, so U+0001 passes 1 to the format.
	''' All remaining characters are copied as they are.
	''' </summary>
	Private Shared Sub AppendJsonString(ByVal builder As StringBuilder, ByVal value As String)
		builder.Append(""""c)
		Dim source As String = If(value, String.Empty)
		For idx As Integer = 0 To source.Length - 1
			Dim ch As Char = source(idx)
			Select Case ch
				Case "\"c
					builder.Append(StringTable.GetString1762())
					Continue For
				Case """"c
					builder.Append(StringTable.GetString1763())
					Continue For
				Case ControlChars.Lf
					builder.Append(StringTable.GetString1764())
					Continue For
				Case ControlChars.Cr
					builder.Append(StringTable.GetString1765())
					Continue For
				Case ControlChars.Tab
					builder.Append(StringTable.GetString1766())
					Continue For
				Case "<"c
					builder.Append(StringTable.GetString1767())
					Continue For
				Case ">"c
					builder.Append(StringTable.GetString1768())
					Continue For
				Case "&"c
					builder.Append(StringTable.GetString1769())
					Continue For
			End Select
			' This is reached only by characters the Select did not handle, so tab, LF and CR
			' never use the numeric format.
			If ch < " "c Then
				builder.AppendFormat(StringTable.GetString1770(), CObj(AscW(ch)))
			Else
				builder.Append(ch)
			End If
		Next
		builder.Append(""""c)
	End Sub

    ''' <summary>
    ''' Runs the same five steps as SanitizeText and then one more literal replacement at the end.
    ''' The two sanitizers differ only in that final step.
    ''' </summary>
    Private Function SanitizeHtmlStrict(ByVal value As String) As String
        If String.IsNullOrEmpty(value) Then Return String.Empty
        Return System.Web.HttpUtility.HtmlEncode(Regex.Replace(Regex.Replace(value, StringTable.CachedString1148(), StringTable.CachedString1149()), StringTable.CachedString1150(), StringTable.CachedString1151())).Replace(StringTable.CachedString1152(), StringTable.CachedString1153()).Replace(StringTable.CachedString1154(), StringTable.CachedString1155()).Replace(StringTable.CachedString1156(), StringTable.CachedString1157()).Replace(StringTable.CachedString1158(), StringTable.CachedString1159()).Replace(StringTable.GetString1771(), StringTable.GetString1772())
    End Function

    ''' <summary>
    ''' Emits the blank-line markup for a blank or Nothing line. Every other line becomes an element
    ''' whose class depends on IsPlainLine and whose text is passed through transform. Any line,
    ''' even a blank one, sets hasContent, so only an empty sequence returns an empty string.
    ''' </summary>
    Private Shared Function RenderItems(ByVal lines As IEnumerable(Of String), ByVal transform As Func(Of String, String)) As String
        Dim builder As New StringBuilder()
        Dim hasContent As Boolean = False
        builder.Append(StringTable.GetString1773())
        For Each item As String In lines
            Dim line As String = If(item, String.Empty)
            If String.IsNullOrWhiteSpace(line) Then
                hasContent = True
                builder.Append(StringTable.GetString1774())
            Else
                hasContent = True
                ' Plain lines get GetString1776() and indented or tab-containing lines get
                ' GetString1775(). This is the same split ToJsonArray uses.
                Dim cssClass As String = If(IsPlainLine(line), StringTable.GetString1776(), StringTable.GetString1775())
                builder.Append(StringTable.GetString1777())
                builder.Append(cssClass)
                builder.Append(StringTable.GetString1703())
                builder.Append(transform(line))
                builder.Append(StringTable.GetCachedText541())
            End If
        Next
        builder.Append(StringTable.GetCachedText541())
        If Not hasContent Then Return String.Empty
        Return builder.ToString()
    End Function

    ''' <summary>
    ''' Returns True when the line has no tab and no leading whitespace, while trailing whitespace
    ''' is allowed. For example, "x " is plain, and both "  x" and "x\ty" are not.
    ''' </summary>
    Private Shared Function IsPlainLine(ByVal line As String) As Boolean
        Return Not line.Contains(vbTab) AndAlso line.Length = line.TrimStart().Length
    End Function

    ''' <summary>
    ''' Writes the HTML from BuildHtmlDocument to the same temp file name ExportPagedReport uses, so
    ''' each export replaces the other's output. Errors are reported the same way.
    ''' </summary>
    Public Sub ExportPlainText()
        Try
            Dim html As String = BuildHtmlDocument()
            Dim filePath As String = IO.Path.Combine(IO.Path.GetTempPath(), StringTable.GetString1731())
            IO.File.WriteAllText(filePath, html, System.Text.Encoding.UTF8)
            Process.Start(New ProcessStartInfo With {.FileName = filePath, .UseShellExecute = True})
        Catch ex As Exception
            MessageBox.Show(StringTable.CachedString1161() & ex.Message)
        End Try
    End Sub
End Class
End Namespace
