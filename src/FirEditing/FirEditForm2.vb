' Loads one FIR record and its accused, charge and incident rows from SQLite into a dialog, lets
' the user edit a single rich-text body, writes it back, and exports the shown fields as an HTML
' page. The constructor picks the mode: with a grid row it shows Update and takes both ids from
' that row; without one it shows Save and takes the record id from the main form's selected row.
' Load then scales every control, fills the header and two sets of three aligned boxes, sizes and
' stacks them, and selects the paper size. Save and update write through Database.Connection,
' close it in Finally, make the main form reload its grid and close this dialog. Print builds the
' HTML string, writes it to a temp file and opens it through the shell.
Imports System.Data.SQLite
Imports System.Text
Imports System.Web
Imports App.Strings
Imports veldevel

Namespace FirEditing
Partial Public Class FirEditForm2
	Inherits Form
	''' <summary>
	''' Backing field of MyFirDetails; Load fills it from Database.GetFirDetailsById and
	''' ShowFirDetails overwrites it.
	''' </summary>
	Private firDet As Database.FirDetails
	''' <summary>
	''' Owning form; its SelectedRow supplies the record id when no row is passed, and it is told to
	''' reload its grid after every successful write.
	''' </summary>
	Private fmain As FrmAddInfo

	Public Property MyFirDetails() As Database.FirDetails
		Get
			Return firDet
		End Get
		Set(ByVal value As Database.FirDetails)
			firDet = value
		End Set
	End Property

	''' <summary>
	''' Row passed to the constructor; btnUpdate_Click reads the crime id from it, so update depends
	''' on it being set.
	''' </summary>
	Private _selectedRow As DataGridViewRow
	Public Property SelectedRow() As DataGridViewRow
		Get
			Return _selectedRow
		End Get
		Set(ByVal value As DataGridViewRow)
			_selectedRow = value
		End Set
	End Property

	''' <summary>
	''' Record id used for the details lookup, both fetch queries and the save and update
	''' parameters; -1 when neither this row nor the main form's row exists.
	''' </summary>
	Private rowIndexFromMainForm As Integer
	Private crimeIdFromMainForm As Integer
	Private rowCount As Integer
	Private frmType As Integer
	Private scaleFactor As Single = 1.0F
	Private removeEvent As Boolean
	Dim fontTime As New Font(StringTable.GetString0(), 13)
	Dim fontTimeSmall As New Font(StringTable.GetString0(), 11)
	Private rtlStringFormat As New StringFormat(StringFormatFlags.DirectionRightToLeft)
	Private notEditableControls As Dictionary(Of Control, Boolean) = New Dictionary(Of Control, Boolean)
	''' <summary>
	''' The same constructor row; whether it is Nothing decides the visible button and which branch
	''' Load takes.
	''' </summary>
	Private btnOpenThroughMainForm As DataGridViewRow
	Private currentId As String = StringTable.CachedString1061()

	Public Sub New(ByVal row As DataGridViewRow, ByVal frmMain As FrmAddInfo)

		' This call is required by the designer.
		InitializeComponent()
		Database.StyleSecondaryButtons(Me, New Button() {btnPrint})
		Database.StylePrimaryButtons(Me, New Button() {btnSave, btnUPdate})

		' Add any initialization after the InitializeComponent() call.
		Me.fmain = frmMain
		Me.btnOpenThroughMainForm = row
		Me.SelectedRow = row

		' AdaptFormForFrmType must follow the assignment of btnOpenThroughMainForm above, because
		' it tests that field.
		AddHandler Me.Load, AddressOf FirEditForm2_Load
		AdaptFormForFrmType()

		' Removing before adding keeps one subscription per button, so a single click cannot save
		' or update twice.
		RemoveHandler btnSave.Click, AddressOf btnSave_Click
		AddHandler btnSave.Click, AddressOf btnSave_Click
		RemoveHandler btnUPdate.Click, AddressOf btnUpdate_Click
		AddHandler btnUPdate.Click, AddressOf btnUpdate_Click
		AddHandler btnPrint.Click, AddressOf btnPrintPreview_Click
		AddHandler btnNext.Click, AddressOf btnNext_Click

		' With a row, both ids come from its cells and the body text is read at once; without one,
		' fmain must not be Nothing because its SelectedRow is read.
		If Me.SelectedRow IsNot Nothing Then
			rowIndexFromMainForm = Convert.ToInt32(Me.SelectedRow.Cells.Item(StringTable.GetString805()).Value)
			crimeIdFromMainForm = Convert.ToInt32(Me.SelectedRow.Cells.Item(StringTable.GetCachedText442()).Value)
			PopulateExtraFields(crimeIdFromMainForm)
		Else
			rowIndexFromMainForm = If(fmain.SelectedRow IsNot Nothing, Convert.ToInt32(fmain.SelectedRow.Cells(StringTable.GetString62()).Value), -1)
		End If
	End Sub

	Private Sub ChangeIdLabel()
		If Me.SelectedRow IsNot Nothing Then
		End If
	End Sub

	''' <summary>
	''' Copies each header field into its box; when details is Nothing the boxes keep whatever text
	''' they already had.
	''' </summary>
	Private Sub ShowFirDetails(ByVal details As Database.FirDetails)
		Me.MyFirDetails = details
		If Me.MyFirDetails IsNot Nothing Then
			txt_FIRNO.Text = MyFirDetails.FIRNO
			txt_PS.Text = MyFirDetails.PS
			IO_NAME.Text = MyFirDetails.iofficer
			txt_FIRDATE.Text = MyFirDetails.FIRDATE
			txt_IDATE.Text = MyFirDetails.IDATE
			txt_OFFENCE.Text = MyFirDetails.Offence
			txt_MUDAI.Text = MyFirDetails.MUDAI
			ACUSD_MOBILE.Text = MyFirDetails.FIRMobile
			txt_DISTRICT.Text = MyFirDetails.DISTRICT
			Txt_PS_Address.Text = MyFirDetails.[Property]
			Txt_IO_MOBILE.Text = MyFirDetails.iomobile
		End If
	End Sub

	Private Sub FirEditForm2_Load(ByVal sender As Object, ByVal e As EventArgs)
		' This local shadows the scaleFactor field, so every control grows by 10%: a 200x30 box at
		' (50,40) becomes 220x33 at (55,44).
		Dim scaleFactor As Single = 1.1F
		ScaleControls(Me, scaleFactor)
		Me.Text = StringTable.GetString807()
		btnSave.Image = Database.ImageLoader.LoadImage(StringTable.GetString70())
		btnUPdate.Image = Database.ImageLoader.LoadImage(StringTable.GetString71())
		btnNext.Image = Database.ImageLoader.LoadImage(StringTable.GetString72())
		btnPrint.Image = Database.ImageLoader.LoadImage(StringTable.CachedString1063())
		Me.Icon = Database.ImageLoader.LoadIcon(StringTable.GetString73())
		' The lookup uses the id the constructor computed; both branches below recompute it from
		' the same source before fetching the rows.
		Me.MyFirDetails = Database.GetFirDetailsById(rowIndexFromMainForm)
		If Me.btnOpenThroughMainForm IsNot Nothing Then
			Me.rowIndexFromMainForm = Convert.ToInt32(btnOpenThroughMainForm.Cells(StringTable.GetString805()).Value)
			Me.crimeIdFromMainForm = Convert.ToInt32(btnOpenThroughMainForm.Cells(StringTable.GetCachedText442()).Value)
			PopulateExtraFields(Me.crimeIdFromMainForm)

			ShowFirDetails(Me.MyFirDetails)

			' The query is a stored prefix with the numeric id appended; the first result fills
			' the three main boxes and the second the three _Extra boxes.
			Dim query As String = $"{StringTable.GetCachedString2347()}{Me.rowIndexFromMainForm}"
			FetchControlData(query, txt_ACCUSED_NAME, Txt_CHARGE_SECTIon, txt_INCIDENT)

			Dim query2 As String = $"{StringTable.GetCachedString2348()}{Me.rowIndexFromMainForm}"
			FetchControlData2(query2, Txt_ACCUSED_NAME_Extra, Txt_CHARGE_SECTIon_Extra, Txt_INCIDENT_Extra)
		Else
			Me.rowIndexFromMainForm = If(fmain.SelectedRow IsNot Nothing, Convert.ToInt32(fmain.SelectedRow.Cells.Item(StringTable.GetString62()).Value), -1)
			ShowFirDetails(Me.MyFirDetails)
			Dim query As String = $"{StringTable.GetCachedString2347()}{Me.rowIndexFromMainForm}"
			FetchControlData(query, txt_ACCUSED_NAME, Txt_CHARGE_SECTIon, txt_INCIDENT)

			Dim query2 As String = $"{StringTable.GetCachedString2348()}{Me.rowIndexFromMainForm}"
			FetchControlData2(query2, Txt_ACCUSED_NAME_Extra, Txt_CHARGE_SECTIon_Extra, Txt_INCIDENT_Extra)
		End If


		' Heights are set only after the boxes are filled, because they are measured from their
		' text.
		SetMaxHeight(txt_ACCUSED_NAME, Txt_CHARGE_SECTIon, txt_INCIDENT)
		SetMaxHeightgrid(Txt_ACCUSED_NAME_Extra, Txt_CHARGE_SECTIon_Extra, Txt_INCIDENT_Extra)

		Dim currentTop As Integer = txt_ACCUSED_NAME.Top
		Dim currentHeight As Integer = txt_ACCUSED_NAME.Height
		Lbl_Description.Top = currentTop + currentHeight + 5

		Dim currentTop2 As Integer = Txt_CHARGE_SECTIon.Top
		Dim currentHeight2 As Integer = Txt_CHARGE_SECTIon.Height

		Lbl_Description.Top = currentTop2 + currentHeight2 + 10


		' The label's final top is 10 pixels below txt_INCIDENT; a top of 300 and height of 120
		' put it at 430.
		Dim currentTop4 As Integer = txt_INCIDENT.Top
		Dim currentHeight4 As Integer = txt_INCIDENT.Height

		Lbl_Description.Top = currentTop4 + currentHeight4 + 10
		Dim currentTop5 As Integer = Lbl_Description.Top
		Dim currentHeight5 As Integer = Lbl_Description.Height

		' All three _Extra boxes share one top directly under the label so they read as one row,
		' and the panel below is placed from the first box's height alone.
		Txt_ACCUSED_NAME_Extra.Top = currentTop5 + currentHeight5
		Txt_CHARGE_SECTIon_Extra.Top = currentTop5 + currentHeight5
		Txt_INCIDENT_Extra.Top = currentTop5 + currentHeight5

		Dim currentTop6 As Integer = Txt_ACCUSED_NAME_Extra.Top
		Dim currentHeight6 As Integer = Txt_ACCUSED_NAME_Extra.Height

		pnl_ACCUSED_FATHER.Top = currentTop6 + currentHeight6 + 10

		AddContextMenu(txt_TRUTH)
		' Both entries must exist before ApplyPaperSize, since setting SelectedIndex on an empty
		' list throws.
		cmb_PaperSize.Items.Add(StringTable.CachedString1061())
		cmb_PaperSize.Items.Add(StringTable.CachedString1070())

		ApplyPaperSize()
	End Sub
	''' <summary>
	''' Maps the dashboard's stored index 0 or 1 to the combo; any other value leaves nothing
	''' selected, and BuildPrintAi then uses the same text as the first entry.
	''' </summary>
	Public Sub ApplyPaperSize()
		If FrmDashboard.PrintSettings.PaperSizeIndex = 0 Then
			cmb_PaperSize.SelectedIndex = 0
		ElseIf FrmDashboard.PrintSettings.PaperSizeIndex = 1 Then
			cmb_PaperSize.SelectedIndex = 1
		End If
	End Sub
	''' <summary>
	''' Each menu item's lambda captures the given box, so the menu acts only on that control.
	''' </summary>
	Private Sub AddContextMenu(controll As RichTextBox)
		Dim menuStrip As New ContextMenuStrip()
		menuStrip.Items.Add(StringTable.CachedString1209(), Nothing, Sub(sender, e) controll.Cut())
		menuStrip.Items.Add(StringTable.CachedString1210(), Nothing, Sub(sender, e) controll.Copy())
		menuStrip.Items.Add(StringTable.CachedString1211(), Nothing, Sub(sender, e) controll.Paste())
		controll.ContextMenuStrip = menuStrip
	End Sub

	''' <summary>
	''' Outer handler that reports, in a message box, any exception escaping the parameterless
	''' overload.
	''' </summary>
	Private Sub btnSave_Click(ByVal sender As Object, ByVal e As EventArgs)
		Try
			btnSave_Click()
		Catch ex As Exception
			MessageBox.Show(StringTable.CachedString1071() & ex.Message,
						StringTable.GetString88(),
						MessageBoxButtons.OK,
						MessageBoxIcon.Error)
		End Try
	End Sub

	Private Sub btnUpdate_Click(ByVal sender As Object, ByVal e As EventArgs)
		Try
			btnUpdate_Click()
		Catch ex As Exception
			MessageBox.Show(StringTable.CachedString1072() & ex.Message,
						StringTable.GetString88(),
						MessageBoxButtons.OK,
						MessageBoxIcon.Error)
		End Try
	End Sub

	''' <summary>
	''' Closes the dialog without writing anything.
	''' </summary>
	Private Sub btnNext_Click(ByVal sender As Object, ByVal e As EventArgs)
		Me.Close()
	End Sub

	''' <summary>
	''' Recurses into children after resizing the parent. Each control's own Left and Top are scaled
	''' in its parent's coordinates, so nested controls keep their relative place; every call
	''' creates a new Font for each control.
	''' </summary>
	Private Sub ScaleControls(ByVal parent As Control, ByVal scaleFactor As Single)
		For Each ctrl As Control In parent.Controls
			ctrl.Font = New Font(ctrl.Font.FontFamily, ctrl.Font.Size * scaleFactor)
			ctrl.Width = CInt(Math.Truncate(ctrl.Width * scaleFactor))
			ctrl.Height = CInt(Math.Truncate(ctrl.Height * scaleFactor))
			ctrl.Left = CInt(Math.Truncate(ctrl.Left * scaleFactor))
			ctrl.Top = CInt(Math.Truncate(ctrl.Top * scaleFactor))
			If ctrl.HasChildren Then
				ScaleControls(ctrl, scaleFactor)
			End If
		Next
	End Sub
	Public Sub DoNothing()
	End Sub

	''' <summary>
	''' With no row only Save is visible; with a row only Update is, so each write path is reachable
	''' only in its own mode.
	''' </summary>
	Private Sub AdaptFormForFrmType()
		If btnOpenThroughMainForm Is Nothing Then
			btnSave.Visible = True
			btnUPdate.Visible = False
		Else
			btnSave.Visible = False
			btnUPdate.Visible = True
			ChangeIdLabel()

		End If
	End Sub

	''' <summary>
	''' Runs the query and reads the first three columns of each row, trimmed. Rows whose three
	''' values are all blank are skipped, and kept rows are numbered from 1 with no gaps. Every kept
	''' row adds a line break to all three builders, even for empty values, so line i of each box
	''' belongs to the same row. Example: rows (A,302,x), ( ,,Nothing), (B,,y) give box one two
	''' numbered lines for A and B, box two "302" then an empty line, and box three "x" then "y".
	''' </summary>
	Private Sub FetchControlData(ByVal query As String, ByVal textBox1 As RichTextBox, ByVal textBox2 As RichTextBox, ByVal textBox3 As RichTextBox)
		Try
			Database.OpenConnection()
			' Clearing happens once the connection opens, so a failing query leaves the boxes
			' empty rather than showing old rows.
			textBox1.Clear()
			textBox2.Clear()
			textBox3.Clear()
			Using cmd As New SQLiteCommand(query, Database.Connection)
				Using reader As SQLiteDataReader = cmd.ExecuteReader()
					Dim col1 As New StringBuilder()
					Dim col2 As New StringBuilder()
					Dim col3 As New StringBuilder()
					Dim rowCounter As Integer = 0
					While reader.Read()
						Dim value1 As String = reader(0)?.ToString()?.Trim()
						Dim value2 As String = reader(1)?.ToString()?.Trim()
						Dim value3 As String = reader(2)?.ToString()?.Trim()

						If Not String.IsNullOrWhiteSpace(value1) OrElse Not String.IsNullOrWhiteSpace(value2) OrElse
						   Not String.IsNullOrWhiteSpace(value3) Then
							rowCounter += 1
							If rowCounter > 1 Then
								col1.AppendLine()
								col2.AppendLine()
								col3.AppendLine()
							End If

							col1.Append($"{rowCounter}{StringTable.GetString345()}{value1}")
							col2.Append(value2)
							col3.Append(value3)
						End If
					End While

					textBox1.Text = col1.ToString()
					textBox2.Text = col2.ToString()
					textBox3.Text = col3.ToString()
				End Using
			End Using
		Catch ex As Exception
			MessageBox.Show(StringTable.CachedString1092() & ex.Message,
						StringTable.GetString88(),
						MessageBoxButtons.OK,
						MessageBoxIcon.Error)
		End Try
	End Sub

	''' <summary>
	''' Same row-joining logic as FetchControlData, with its own error prefix; Load uses it for the
	''' _Extra boxes.
	''' </summary>
	Private Sub FetchControlData2(ByVal query As String, ByVal textBox1 As RichTextBox, ByVal textBox2 As RichTextBox, ByVal textBox3 As RichTextBox)
		Try
			Database.OpenConnection()
			textBox1.Clear()
			textBox2.Clear()
			textBox3.Clear()
			Using cmd As New SQLiteCommand(query, Database.Connection)
				Using reader As SQLiteDataReader = cmd.ExecuteReader()
					Dim col1 As New StringBuilder()
					Dim col2 As New StringBuilder()
					Dim col3 As New StringBuilder()
					Dim rowCounter As Integer = 0
					While reader.Read()
						Dim value1 As String = reader(0)?.ToString()?.Trim()
						Dim value2 As String = reader(1)?.ToString()?.Trim()
						Dim value3 As String = reader(2)?.ToString()?.Trim()

						If Not String.IsNullOrWhiteSpace(value1) OrElse Not String.IsNullOrWhiteSpace(value2) OrElse
						   Not String.IsNullOrWhiteSpace(value3) Then
							rowCounter += 1
							If rowCounter > 1 Then
								col1.AppendLine()
								col2.AppendLine()
								col3.AppendLine()
							End If

							col1.Append($"{rowCounter}{StringTable.GetString345()}{value1}")
							col2.Append(value2)
							col3.Append(value3)
						End If
					End While

					textBox1.Text = col1.ToString()
					textBox2.Text = col2.ToString()
					textBox3.Text = col3.ToString()
				End Using
			End Using
		Catch ex As Exception
			MessageBox.Show(StringTable.GetCachedString2349() & ex.Message,
						StringTable.GetString88(),
						MessageBoxButtons.OK,
						MessageBoxIcon.Error)
		End Try
	End Sub

	''' <summary>
	''' Centers every paragraph by selecting all text, then deselects so no highlighted selection is
	''' left behind.
	''' </summary>
	Private Sub JustifyTextBoxText(ByVal rtb As RichTextBox)
		rtb.SelectAll()
		rtb.SelectionAlignment = HorizontalAlignment.Center
		rtb.DeselectAll()
	End Sub

	Private Sub PrintDialogJustfiyText()
		JustifyTextBoxText(txt_TRUTH)
	End Sub

	''' <summary>
	''' Measures the wrapped text at the box's current width with unlimited height and caps the
	''' result at 1200: a measured 1500 gives 1200 and 90 gives 90. An empty string measures as
	''' zero, so an empty box collapses.
	''' </summary>
	Private Sub SetMaxHeight(ByVal rtb1 As RichTextBox, ByVal rtb2 As RichTextBox, ByVal rtb3 As RichTextBox)
		If rtb1 Is Nothing Then Exit Sub
		Dim textSize As Size = TextRenderer.MeasureText(rtb1.Text, rtb1.Font, New Size(rtb1.Width, Integer.MaxValue))
		Dim defaultRTBHeight As Integer = 1200
		rtb1.Height = Math.Min(textSize.Height, defaultRTBHeight)
		If rtb2 IsNot Nothing Then
			textSize = TextRenderer.MeasureText(rtb2.Text, rtb2.Font, New Size(rtb2.Width, Integer.MaxValue))
			rtb2.Height = Math.Min(textSize.Height, defaultRTBHeight)
		End If
		If rtb3 IsNot Nothing Then
			textSize = TextRenderer.MeasureText(rtb3.Text, rtb3.Font, New Size(rtb3.Width, Integer.MaxValue))
			rtb3.Height = Math.Min(textSize.Height, defaultRTBHeight)
		End If
	End Sub

	''' <summary>
	''' Same measuring as SetMaxHeight but capped at 1000, for the _Extra boxes.
	''' </summary>
	Private Sub SetMaxHeightgrid(ByVal rtb1 As RichTextBox, ByVal rtb2 As RichTextBox, ByVal rtb3 As RichTextBox)
		If txt_ACCUSED_NAME Is Nothing Then Exit Sub

		Dim textSize As Size = TextRenderer.MeasureText(rtb1.Text, rtb1.Font, New Size(rtb1.Width, Integer.MaxValue))
		Dim defaultRTBHeight As Integer = 1000
		rtb1.Height = Math.Min(textSize.Height, defaultRTBHeight)
		If rtb2 IsNot Nothing Then
			textSize = TextRenderer.MeasureText(rtb2.Text, rtb2.Font, New Size(rtb2.Width, Integer.MaxValue))
			rtb2.Height = Math.Min(textSize.Height, defaultRTBHeight)
		End If
		If rtb3 IsNot Nothing Then
			textSize = TextRenderer.MeasureText(rtb3.Text, rtb3.Font, New Size(rtb3.Width, Integer.MaxValue))
			rtb3.Height = Math.Min(textSize.Height, defaultRTBHeight)
		End If
	End Sub

	''' <summary>
	''' Forces a layout pass, marks the form dirty and repaints it synchronously.
	''' </summary>
	Private Sub ReloadAutoBound()
		Me.PerformLayout()
		Me.Invalidate()
		Me.Refresh()
	End Sub

	''' <summary>
	''' Reads the body text for the given id with a parameterized query and centers it. When no row
	''' matches, it warns with the id, clears the main fields and returns, and Finally still closes
	''' the connection. The later FetchControlData calls in Load call Database.OpenConnection before
	''' using it.
	''' </summary>
	Private Sub PopulateExtraFields(ByVal materialIdAiMaddaId As Integer)
		Try
			Database.OpenConnection()
			Using cmd As New SQLiteCommand(StringTable.GetCachedString2350(), Database.Connection)
				cmd.Parameters.AddWithValue(StringTable.GetString98(), materialIdAiMaddaId)
				Using reader As SQLiteDataReader = cmd.ExecuteReader()
					If reader.Read() Then
						' A DBNull column turns into an empty string through ToString, and a
						' Nothing value is replaced by String.Empty.
						txt_TRUTH.Text = If(reader(StringTable.GetString272())?.ToString(), String.Empty)
					Else
						MessageBox.Show($"{StringTable.CachedString1094()}{materialIdAiMaddaId}", StringTable.CachedString1095(), MessageBoxButtons.OK, MessageBoxIcon.Warning)
						ClearFields()
						Return
					End If
					PrintDialogJustfiyText()
				End Using
			End Using
		Catch ex As Exception
			MessageBox.Show(StringTable.GetString87() & ex.Message, StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
		Finally
			If Database.Connection IsNot Nothing AndAlso Database.Connection.State = ConnectionState.Open Then Database.Connection.Close()
		End Try
	End Sub

	Private Sub ClearFields()
		_notesBox.Text = String.Empty
		txt_TRUTH.Text = String.Empty
		txt_ACCUSED_NAME.Text = String.Empty
		Txt_CHARGE_SECTIon.Text = String.Empty
		txt_INCIDENT.Text = String.Empty
	End Sub

	''' <summary>
	''' Disables Save during the write so repeated clicks are ignored. On success it sets OK,
	''' reloads the main grid and closes; on failure the dialog stays open with a message. Finally
	''' re-enables the button and closes the connection in both cases.
	''' </summary>
	Private Sub btnSave_Click()
		btnSave.Enabled = False
		Try
			Database.OpenConnection()
			Dim finalText As String = BuildFinalText()
			Using cmd = New SQLiteCommand(StringTable.GetCachedString2351(), Database.Connection)
				cmd.Parameters.AddWithValue(StringTable.GetString279(), finalText)
				cmd.Parameters.AddWithValue(StringTable.GetString108(), rowIndexFromMainForm)
				cmd.ExecuteNonQuery()
			End Using
			Me.DialogResult = DialogResult.OK
			fmain.ReloadDataGridView()
			Me.Close()
		Catch ex As Exception
			MessageBox.Show(StringTable.GetString109() & ex.Message, StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
		Finally
			btnSave.Enabled = True
			If Database.Connection IsNot Nothing AndAlso Database.Connection.State = ConnectionState.Open Then Database.Connection.Close()
		End Try
	End Sub

	''' <summary>
	''' Replaces five markers in the body with the current header boxes, in a fixed order. Every
	''' occurrence of a marker is replaced, and if an inserted value contains a marker handled later
	''' in the chain, that later Replace substitutes it too.
	''' </summary>
	Private Function BuildFinalText() As String
		Return txt_TRUTH.Text.Replace(StringTable.CachedString1106(),
									txt_FIRNO.Text).Replace(StringTable.CachedString1107(),
															txt_PS.Text).Replace(StringTable.CachedString1108(),
																				 txt_FIRDATE.Text).Replace(StringTable.CachedString1109(),
																										   txt_MUDAI.Text).Replace(StringTable.CachedString1110(), txt_DISTRICT.Text)
	End Function

	''' <summary>
	''' Writes the body exactly as typed, without marker substitution, keyed by both the record id
	''' and the crime id taken from SelectedRow. Errors go to the console and a message box, and the
	''' dialog then stays open.
	''' </summary>
	Private Sub btnUpdate_Click()
		Try
			Database.OpenConnection()
			' Throws when SelectedRow is Nothing; the exception is caught below and shown, and
			' Update is only visible when a row was passed.
			Dim wadiGardanIds As Integer = Convert.ToInt32(SelectedRow.Cells(StringTable.GetCachedText442()).Value)
			Using cmd = New SQLiteCommand(StringTable.GetCachedString2352(), Database.Connection)
				cmd.Parameters.AddWithValue(StringTable.GetString279(), txt_TRUTH.Text)
				cmd.Parameters.AddWithValue(StringTable.GetString108(), rowIndexFromMainForm)
				cmd.Parameters.AddWithValue(StringTable.GetString98(), wadiGardanIds)
				cmd.ExecuteNonQuery()
			End Using
			Me.DialogResult = DialogResult.OK
			fmain.ReloadDataGridView()
			Me.Close()
		Catch exp As Exception
			Console.WriteLine(StringTable.GetString112() & exp.Message)
			MessageBox.Show(StringTable.GetString113() & exp.Message, StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
		Finally
			If Database.Connection IsNot Nothing AndAlso Database.Connection.State = ConnectionState.Open Then Database.Connection.Close()
		End Try
	End Sub

	Private Sub pnl_Report_Paint(ByVal sender As Object, ByVal e As PaintEventArgs)

	End Sub

	''' <summary>
	''' Builds the whole page by joining stored fragments with field values in a fixed order. Every
	''' text-box value is HTML-encoded. The divider rows arrive already encoded, and the user value
	''' is the result of two AppHelpers calls, not Database.Username itself.
	''' </summary>
	Private Function BuildPrintAi() As String
		' With nothing selected, the text of the first paper entry is used, so every later
		' comparison picks the first size.
		Dim selectedPaperSize As String = If(cmb_PaperSize?.SelectedItem?.ToString(), StringTable.CachedString1061())
		Dim hashedUsername As String = AppHelpers.Encrypt256(AppHelpers.ComputeSHA256(Database.Username))
		' The font size, page CSS and paper text each switch on the second paper size and default
		' to the first.
		Dim fontSize As String = If(selectedPaperSize = StringTable.CachedString1070(), StringTable.GetCachedString2354(), StringTable.GetCachedString2353())
		Dim pageSizeCss As String = If(selectedPaperSize = StringTable.CachedString1070(), StringTable.CachedString1125(), StringTable.CachedString1124())
		Dim textPaper As String = If(selectedPaperSize = StringTable.CachedString1070(), StringTable.GetCachedString2356(), StringTable.GetCachedString2355())
		Return StringTable.GetCachedString2357() &
			If(selectedPaperSize = StringTable.CachedString1070(), StringTable.CachedString1127(), StringTable.CachedString1061()) &
			StringTable.GetCachedString2358() & pageSizeCss &
			StringTable.GetCachedString2359() & fontSize &
			StringTable.GetCachedString2360() & fontSize &
			StringTable.GetCachedString2361() & textPaper &
			StringTable.GetCachedString2362() & HttpUtility.HtmlEncode(txt_PS.Text) &
			StringTable.GetCachedString2363() & HttpUtility.HtmlEncode(txt_DISTRICT.Text) &
			StringTable.GetCachedString2364() & hashedUsername &
			StringTable.GetCachedString2365() & HttpUtility.HtmlEncode(txt_FIRNO.Text) &
			StringTable.GetCachedString2366() & HttpUtility.HtmlEncode(txt_FIRDATE.Text) &
			StringTable.GetCachedString2366() & HttpUtility.HtmlEncode(txt_IDATE.Text) &
			StringTable.GetCachedString2366() & HttpUtility.HtmlEncode(txt_OFFENCE.Text) &
			StringTable.GetCachedString2366() & HttpUtility.HtmlEncode(txt_TRUTH.Text) &
			StringTable.GetCachedString2366() & HttpUtility.HtmlEncode(Txt_PS_Address.Text) &
			StringTable.GetCachedString2367() & HttpUtility.HtmlEncode(txt_MUDAI.Text) &
			StringTable.GetCachedString2368() & HttpUtility.HtmlEncode(ACUSD_MOBILE.Text) &
			StringTable.GetCachedString2369() & GetDividerData() &
			StringTable.GetCachedString2370() & HttpUtility.HtmlEncode(IO_NAME.Text) &
			StringTable.GetCachedString2371() & HttpUtility.HtmlEncode(Txt_IO_MOBILE.Text) &
			StringTable.GetCachedString2372()
	End Function

	''' <summary>
	''' Pairs the lines of the three main boxes by index into table rows. The count is the longest
	''' box, and positions past a shorter box get a stored filler value. Example: 3, 1 and 2 lines
	''' give three rows, with filler in box two for rows 2 and 3 and in box three for row 3. Because
	''' FetchControlData kept the boxes aligned line by line, each row matches one database row.
	''' </summary>
	Private Function GetDividerData() As String
		Dim rowsBuilder As StringBuilder = New StringBuilder()
		' Get the lines of text from the RichTextBoxes
		Dim lines1() As String = txt_ACCUSED_NAME.Lines
		Dim lines2() As String = Txt_CHARGE_SECTIon.Lines
		Dim lines3() As String = txt_INCIDENT.Lines
		' Determine the maximum number of lines to loop over
		Dim maxLines As Integer = Math.Max(lines1.Length, Math.Max(lines2.Length, lines3.Length))

		For i As Integer = 0 To maxLines - 1
			Dim cell1 As String = If(i < lines1.Length, HttpUtility.HtmlEncode(lines1(i).Trim()), StringTable.GetString246())
			Dim cell2 As String = If(i < lines2.Length, HttpUtility.HtmlEncode(lines2(i).Trim()), StringTable.GetString246())
			Dim cell3 As String = If(i < lines3.Length, HttpUtility.HtmlEncode(lines3(i).Trim()), StringTable.GetString246())
			' Check if any of the lines have content
			If Not String.IsNullOrWhiteSpace(cell1) OrElse Not String.IsNullOrWhiteSpace(cell2) OrElse Not String.IsNullOrWhiteSpace(cell3) Then
				' One line of markup per kept index; the first cell already carries the number
				' added in FetchControlData.
				rowsBuilder.AppendLine($"{StringTable.GetCachedString2373()}{cell1}{StringTable.CachedString1146()}{cell2}{StringTable.GetCachedString2374()}{cell3}{StringTable.GetCachedString2375()}")
			End If
		Next
		Return rowsBuilder.ToString()
	End Function

	''' <summary>
	''' Same pairing as GetDividerData, over the three _Extra boxes, with its own wrapping
	''' fragments.
	''' </summary>
	Private Function GetDividerDataExtra() As String
		Dim rowsBuilder As StringBuilder = New StringBuilder()
		' Get the lines of text from the RichTextBoxes
		Dim lines1() As String = Txt_ACCUSED_NAME_Extra.Lines
		Dim lines2() As String = Txt_CHARGE_SECTIon_Extra.Lines
		Dim lines3() As String = Txt_INCIDENT_Extra.Lines
		' Determine the maximum number of lines to loop over
		Dim maxLines As Integer = Math.Max(lines1.Length, Math.Max(lines2.Length, lines3.Length))

		For i As Integer = 0 To maxLines - 1
			Dim cell1 As String = If(i < lines1.Length, HttpUtility.HtmlEncode(lines1(i).Trim()), StringTable.GetString246())
			Dim cell2 As String = If(i < lines2.Length, HttpUtility.HtmlEncode(lines2(i).Trim()), StringTable.GetString246())
			Dim cell3 As String = If(i < lines3.Length, HttpUtility.HtmlEncode(lines3(i).Trim()), StringTable.GetString246())
			' Check if any of the lines have content
			If Not String.IsNullOrWhiteSpace(cell1) OrElse Not String.IsNullOrWhiteSpace(cell2) OrElse Not String.IsNullOrWhiteSpace(cell3) Then
				rowsBuilder.AppendLine($"{StringTable.GetCachedString2376()}{cell1}{StringTable.GetCachedString2377()}{cell2}{StringTable.GetCachedString2378()}{cell3}{StringTable.GetCachedString2375()}")
			End If
		Next
		Return rowsBuilder.ToString()
	End Function

	''' <summary>
	''' Writes the page as UTF-8 to a fixed name in the temp folder, replacing the previous export.
	''' It then opens it with UseShellExecute so the system's default handler for that file opens
	''' it; any failure is shown in a message box.
	''' </summary>
	Public Sub ExportReport()
		Try
			Dim htemPrinted As String = BuildPrintAi()
			Dim tempPath As String = IO.Path.Combine(IO.Path.GetTempPath(), StringTable.GetCachedString2379())
			IO.File.WriteAllText(tempPath, htemPrinted, Encoding.UTF8)
			Process.Start(New ProcessStartInfo() With {
			   .FileName = tempPath,
			   .UseShellExecute = True
		   })
		Catch ex As Exception
			MessageBox.Show(StringTable.CachedString1161() & ex.Message)
		End Try
	End Sub

	Private Sub Lbl_Description_Click(sender As Object, e As EventArgs)

	End Sub

	Private Sub Form26_Paint(ByVal sender As Object, ByVal e As PaintEventArgs)
	End Sub

	''' <summary>
	''' The print button does not print directly; it exports the page and opens it.
	''' </summary>
	Private Sub btnPrintPreview_Click(sender As Object, e As EventArgs)
		ExportReport()
	End Sub
End Class
End Namespace
