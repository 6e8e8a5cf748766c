' Lets the user add a new record or edit an existing one through six combo-box fields and an
' optional picture, stored in SQLite through the shared Database.Connection. The constructor picks
' the mode from whether a grid row was passed. With a row, the fields are filled from that row and
' then from a query by its ID, and only the update button is shown. Without a row, only the save
' button is shown, and the parent form's selected row supplies the ID written with the insert. The
' Load event fills the drop-down lists, and each database step opens the shared connection itself.
' After a successful write the form sets DialogResult to OK, asks the parent to refresh, and
' closes.
Imports System.Data.SQLite
Imports System.IO
Imports App.Strings

Namespace FirEditing
Public Class RecordEditForm
    ''' <summary>
    ''' Owning form; supplies the fallback ID in add mode and is refreshed after every successful
    ''' insert or update.
    ''' </summary>
    Private ParentFrm As veldevel.FrmAddInfo
    ''' <summary>
    ''' Backing field of SelectedRow; the update path re-reads the record ID and the image cell from
    ''' it.
    ''' </summary>
    Private _selectedRow As DataGridViewRow
    ''' <summary>
    ''' Holds the same row as SelectedRow; Nothing means add mode, which SetVisibility and
    ''' MainFrm_Load both test.
    ''' </summary>
    Private globalSelectedRow As DataGridViewRow
    ''' <summary>
    ''' ID bound into the insert command; it is -1 in add mode when the parent has no selected row.
    ''' </summary>
    Private selectedItemId As Integer
    ''' <summary>
    ''' ID used as the query parameter when the existing record is loaded from the database.
    ''' </summary>
    Private globalSelectedID As Integer
    ''' <summary>
    ''' Picture bytes to be written; set from the grid cell, the database or an uploaded file, and
    ''' Nothing when there is no picture.
    ''' </summary>
    Private ImageData As Byte()
    ''' <summary>
    ''' True only after a file is uploaded; the update then writes ImageData instead of copying the
    ''' grid's image cell.
    ''' </summary>
    Private ImageChanged As Boolean

    Public Property SelectedRow As DataGridViewRow
        Get
            Return _selectedRow
        End Get
        Set(ByVal value As DataGridViewRow)
            _selectedRow = value
        End Set
    End Property

    Public Sub New(ByVal row As DataGridViewRow, ByVal addInfo As veldevel.FrmAddInfo)
        InitializeComponent()
        ' Styles the two action buttons together; only one of them is visible at a time.
        Database.StylePrimaryButtons(Me, New Button() {btnFrmSimpan, btnUpdateformact})
        SelectedRow = row
        globalSelectedRow = row

        ParentFrm = addInfo

        ' Draws placeholder text on the picture box while it has no image.
        AddHandler pcbBackground.Paint, AddressOf pcbBackground_Paint

        ' Runs before the ID fields are read. In edit mode it already copies the row's cell values
        ' into the combo boxes.
        Me.SetVisibility()

        ' Removing each handler before adding it keeps one subscription per button, so a click
        ' cannot run a save twice.
        RemoveHandler btnFrmSimpan.Click, AddressOf Me.btnFrmSimpan_Click
        AddHandler btnFrmSimpan.Click, AddressOf Me.btnFrmSimpan_Click
        RemoveHandler btnUpdateformact.Click, AddressOf Me.btnUpdateformact_Click
        AddHandler btnUpdateformact.Click, AddressOf Me.btnUpdateformact_Click
        AddHandler btnFrmBatal.Click, AddressOf Me.CancelForm_Sub

        AddHandler Me.Load, AddressOf Me.MainFrm_Load

        Database.ControlStyler.ApplyStyle(Me)
        ' Edit mode reads both IDs from the row and then reloads the fields from the database.
        ' Those values overwrite what LoadFromSelectedRow put into the text boxes.
        If SelectedRow IsNot Nothing Then
            selectedItemId = Convert.ToInt32(SelectedRow.Cells(StringTable.GetString253()).Value)
            globalSelectedID = Convert.ToInt32(SelectedRow.Cells(StringTable.GetString254()).Value)
            LoadDataFromDatabase_Sub()
        Else
            ' Add mode takes the ID from the parent's selected row, or -1 when the parent has
            ' none.
            selectedItemId = If(ParentFrm.SelectedRow IsNot Nothing, Convert.ToInt32(ParentFrm.SelectedRow.Cells(StringTable.GetString62()).Value), -1)
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the address text from whichever of the six combo boxes have a selection, each with
    ''' its own prefix, joined by one separator. For example, with only category and city chosen,
    ''' the text is the category part, the separator, then the city part. When nothing is selected
    ''' the text becomes empty.
    ''' </summary>
    Private Sub UpdateAddress_Sub(ByVal sender As Object, ByVal e As EventArgs)
        Dim parts As New List(Of String)()
        If _comboBoxCategory.SelectedItem IsNot Nothing Then
            parts.Add(StringTable.GetString63() & _comboBoxCategory.SelectedItem.ToString())
        End If
        If _comboBoxLevel.SelectedItem IsNot Nothing Then
            parts.Add(StringTable.GetString64() & _comboBoxLevel.SelectedItem.ToString())
        End If
        If _comboBoxGrade.SelectedItem IsNot Nothing Then
            parts.Add(StringTable.GetString65() & _comboBoxGrade.SelectedItem.ToString())
        End If
        If _comboBoxCity.SelectedItem IsNot Nothing Then
            parts.Add(StringTable.GetString66() & _comboBoxCity.SelectedItem.ToString())
        End If
        If _comboBoxRegion.SelectedItem IsNot Nothing Then
            parts.Add(StringTable.GetString67() & _comboBoxRegion.SelectedItem.ToString())
        End If
        If _comboBoxZone.SelectedItem IsNot Nothing Then
            parts.Add(StringTable.GetString68() & _comboBoxZone.SelectedItem.ToString())
        End If
        Dim addressText As String = String.Join(StringTable.GetString69(), parts)
        ' Only the Text is set, so the built address does not have to exist in the address list.
        _comboBoxAddress.Text = addressText
    End Sub

    ''' <summary>
    ''' Fills every list from scratch, sets icons and behaviour, then applies add-mode defaults.
    ''' </summary>
    Private Sub MainFrm_Load(ByVal sender As Object, ByVal e As EventArgs)
        ' Clears the lists first, because LoadDataFromRegistry_Sub appends and would otherwise
        ' duplicate entries.
        Clear_Sub()
        LoadCompanyItems_Sub()
        LoadContactItems_Sub()
        LoadBranchItems_Sub()
        LoadTitleItems_Sub()
        ' Must follow LoadTitleItems_Sub so that entries already loaded from the database are not
        ' added again.
        FillTitleFromAutoComplete_Sub()
        LoadAddressItems_Sub()

        btnFrmSimpan.Image = Database.ImageLoader.LoadImage(StringTable.GetString70())
        btnUpdateformact.Image = Database.ImageLoader.LoadImage(StringTable.GetString71())
        btnFrmBatal.Image = Database.ImageLoader.LoadImage(StringTable.GetString72())
        Me.Icon = Database.ImageLoader.LoadIcon(StringTable.GetString73())

        ' All six combo boxes share one handler, so a change to any of them recomputes the whole
        ' address.
        AddHandler _comboBoxCategory.SelectedIndexChanged, AddressOf Me.UpdateAddress_Sub
        AddHandler _comboBoxLevel.SelectedIndexChanged, AddressOf Me.UpdateAddress_Sub
        AddHandler _comboBoxGrade.SelectedIndexChanged, AddressOf Me.UpdateAddress_Sub
        AddHandler _comboBoxCity.SelectedIndexChanged, AddressOf Me.UpdateAddress_Sub
        AddHandler _comboBoxRegion.SelectedIndexChanged, AddressOf Me.UpdateAddress_Sub
        AddHandler _comboBoxZone.SelectedIndexChanged, AddressOf Me.UpdateAddress_Sub

        Me.Text = StringTable.GetString255()

        AddHandler _comboBoxTitle.Enter, AddressOf Me.CboTitle_Enter
        _comboBoxTitle.DropDownStyle = ComboBoxStyle.DropDown
        ' SuggestAppend with ListItems completes typed text from the title list filled above.
        _comboBoxTitle.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        _comboBoxTitle.AutoCompleteSource = AutoCompleteSource.ListItems
        _comboBoxTitle.DropDownWidth = _comboBoxTitle.Width
        _comboBoxTitle.RightToLeft = System.Windows.Forms.RightToLeft.Yes

        ' In add mode, preselects the first title when the list is not empty.
        If globalSelectedRow Is Nothing AndAlso _comboBoxTitle.Items.Count > 0 Then
            _comboBoxTitle.SelectedIndex = 0
        End If

        If globalSelectedRow Is Nothing Then
            ' In add mode, the date field defaults to today's date in a fixed string format.
            _comboBoxDate.Text = DateTime.Today.ToString(StringTable.GetString76())
        End If

        Console.WriteLine(StringTable.GetString77())
    End Sub

    ''' <summary>
    ''' Merges the title box's custom auto-complete entries into its list. Blank entries and exact
    ''' duplicates are skipped.
    ''' </summary>
    Private Sub FillTitleFromAutoComplete_Sub()
        For Each item As String In _comboBoxTitle.AutoCompleteCustomSource
            If Not String.IsNullOrWhiteSpace(item) AndAlso Not _comboBoxTitle.Items.Contains(item) Then
                _comboBoxTitle.Items.Add(item)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Runs on every repaint and draws only while the picture box has no image.
    ''' </summary>
    Private Sub pcbBackground_Paint(ByVal sender As Object, ByVal e As PaintEventArgs)
        Dim pb As PictureBox = CType(sender, PictureBox)
        If pb.Image Is Nothing Then
            Dim Teks As String = StringTable.GetString78()
            Using textFont As New Font(StringTable.GetString79(), 12.0F, FontStyle.Bold), brush As Brush = New SolidBrush(Color.Gray)
                Dim TextSize As SizeF = e.Graphics.MeasureString(Teks, textFont)
                ' Centres the text. For example, a 200×100 box with 80×20 text draws at (60, 40);
                ' text larger than the box gives negative offsets.
                Dim pointf As New PointF((pb.Width - TextSize.Width) / 2.0F, (pb.Height - TextSize.Height) / 2.0F)
                e.Graphics.DrawString(Teks, textFont, brush, pointf)
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Empties the item lists only; text already placed in the boxes is not cleared here.
    ''' </summary>
    Private Sub Clear_Sub()
        _comboBoxCompany.Items.Clear()
        _comboBoxContact.Items.Clear()
        _comboBoxBranch.Items.Clear()
        _comboBoxAddress.Items.Clear()
        _comboBoxTitle.Items.Clear()
        _comboBoxDate.Items.Clear()
        Console.WriteLine(StringTable.GetString80())
    End Sub

    ''' <summary>
    ''' The five loaders below differ only in the query and the target combo box.
    ''' </summary>
    Private Sub LoadCompanyItems_Sub()
        LoadDataFromRegistry_Sub(StringTable.GetString256(), _comboBoxCompany)
        Console.WriteLine(StringTable.GetString82())
    End Sub

    Private Sub LoadContactItems_Sub()
        LoadDataFromRegistry_Sub(StringTable.GetString257(), _comboBoxContact)
        Console.WriteLine(StringTable.GetString82())
    End Sub

    Private Sub LoadBranchItems_Sub()
        LoadDataFromRegistry_Sub(StringTable.GetString258(), _comboBoxBranch)
        Console.WriteLine(StringTable.GetString82())
    End Sub

    Private Sub LoadTitleItems_Sub()
        LoadDataFromRegistry_Sub(StringTable.GetString259(), _comboBoxTitle)
        Console.WriteLine(StringTable.GetString82())
    End Sub

    Private Sub LoadAddressItems_Sub()
        LoadDataFromRegistry_Sub(StringTable.GetString260(), _comboBoxAddress)
        Console.WriteLine(StringTable.GetString82())
    End Sub

    Public Sub ReservedHook()
    End Sub

    ''' <summary>
    ''' Shows only the button that fits the mode. The update path can then rely on SelectedRow being
    ''' set, since its button is hidden in add mode.
    ''' </summary>
    Private Sub SetVisibility()
        If globalSelectedRow Is Nothing Then
            btnFrmSimpan.Visible = True
            btnUpdateformact.Visible = False
        Else
            btnFrmSimpan.Visible = False
            btnUpdateformact.Visible = True
            LoadFromSelectedRow_Sub()
        End If
    End Sub

    ''' <summary>
    ''' Runs the given query and adds the first column of each result row to the combo box, skipping
    ''' blank values. Errors are shown in a message box, and the connection is closed whether or not
    ''' the query succeeds.
    ''' </summary>
    Private Sub LoadDataFromRegistry_Sub(ByVal sqlString As String, ByVal cmbBoxCreateData As ComboBox)
        Try
            Database.OpenConnection()

            ' The SQL comes from the caller unchanged and takes no parameters.
            Using Csql As New SQLiteCommand(sqlString, Database.Connection)
                Using Dsql As SQLiteDataReader = Csql.ExecuteReader()
                    While Dsql.Read()
                        Dim value As String = Dsql(0).ToString()
                        If Not String.IsNullOrWhiteSpace(value) Then
                            cmbBoxCreateData.Items.Add(value)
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
    ''' Copies six cell values and the picture from the grid row into the form. Each listed cell's
    ''' Value must be non-null, because ToString is called on it directly.
    ''' </summary>
    Private Sub LoadFromSelectedRow_Sub()
        If globalSelectedRow IsNot Nothing Then
            _comboBoxCompany.Text = globalSelectedRow.Cells(StringTable.GetString261()).Value.ToString()
            _comboBoxContact.Text = globalSelectedRow.Cells(StringTable.GetString262()).Value.ToString()
            _comboBoxBranch.Text = globalSelectedRow.Cells(StringTable.GetString263()).Value.ToString()
            _comboBoxTitle.Text = globalSelectedRow.Cells(StringTable.GetString264()).Value.ToString()
            _comboBoxDate.Text = globalSelectedRow.Cells(StringTable.GetString265()).Value.ToString()
            _comboBoxAddress.Text = globalSelectedRow.Cells(StringTable.GetString266()).Value.ToString()

            ' Uses the first image column name when the grid has it, otherwise the second. A grid
            ' with neither makes the check below fail and clears the picture.
            Dim columnName As String = If(globalSelectedRow.DataGridView IsNot Nothing AndAlso
                globalSelectedRow.DataGridView.Columns.Contains(StringTable.GetString267()), StringTable.GetString267(), StringTable.GetString268())

            If globalSelectedRow.DataGridView IsNot Nothing AndAlso
                globalSelectedRow.DataGridView.Columns.Contains(columnName) AndAlso
                globalSelectedRow.Cells(columnName).Value IsNot Nothing AndAlso
                globalSelectedRow.Cells(columnName).Value IsNot DBNull.Value Then
                ' The cell must hold a Byte array; any other type makes this cast throw.
                Dim imageBytes As Byte() = CType(globalSelectedRow.Cells(columnName).Value, Byte())
                Using imageStream As New MemoryStream(imageBytes)
                    pcbBackground.Image = Image.FromStream(imageStream)
                    ImageData = imageBytes
                End Using
            Else
                pcbBackground.Image = Nothing
                ImageData = Nothing
            End If
        End If
    End Sub

    ''' <summary>
    ''' Closes the form only when the save set DialogResult to OK. A failed save leaves it at None,
    ''' so the form stays open.
    ''' </summary>
    Private Sub btnFrmSimpan_Click(ByVal sender As Object, ByVal e As EventArgs)
        SaveDataToDatabase_Sub()
        If Me.DialogResult = DialogResult.OK Then
            Me.Close()
        End If
    End Sub

    Private Sub btnUpdateformact_Click(ByVal sender As Object, ByVal e As EventArgs)
        UpdateDataInDatabase_Sub()
        If Me.DialogResult = DialogResult.OK Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Looks up the record by globalSelectedID and fills the fields from the first returned row,
    ''' including the picture when its column is not DBNull. When no row is returned, the lists and
    ''' the picture are cleared instead. Errors are reported in a message box.
    ''' </summary>
    Private Sub LoadDataFromDatabase_Sub()
        Try
            Database.OpenConnection()
            Using Sqlcmd As New SQLiteCommand(StringTable.GetString269(), Database.Connection)
                Sqlcmd.Parameters.AddWithValue(StringTable.GetString98(), globalSelectedID)
                Using reader As SQLiteDataReader = Sqlcmd.ExecuteReader()
                    If reader.Read() Then
                        _comboBoxCompany.Text = reader(StringTable.GetString270()).ToString()
                        _comboBoxContact.Text = reader(StringTable.GetString271()).ToString()
                        _comboBoxBranch.Text = reader(StringTable.GetString272()).ToString()
                        _comboBoxTitle.Text = reader(StringTable.GetString273()).ToString()
                        _comboBoxDate.Text = reader(StringTable.GetString274()).ToString()
                        _comboBoxAddress.Text = reader(StringTable.GetString275()).ToString()
                        If reader(StringTable.GetString268()) IsNot DBNull.Value Then
                            Dim imageBytes As Byte() = CType(reader(StringTable.GetString268()), Byte())
                            Using imageStream As New MemoryStream(imageBytes)
                                pcbBackground.Image = Image.FromStream(imageStream)
                                ImageData = imageBytes
                            End Using
                        Else
                            pcbBackground.Image = Nothing
                            ImageData = Nothing
                        End If
                    Else
                        _comboBoxCompany.Items.Clear()
                        _comboBoxContact.Items.Clear()
                        _comboBoxBranch.Items.Clear()
                        _comboBoxTitle.Items.Clear()
                        _comboBoxDate.Items.Clear()
                        _comboBoxAddress.Items.Clear()
                        pcbBackground.Image = Nothing
                    End If
                End Using
            End Using
        Catch ex As Exception
            MessageBox.Show(StringTable.GetString87() & ex.Message, StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Inserts a new record. The button is disabled for the duration, so repeated clicks cannot run
    ''' a second insert.
    ''' </summary>
    Private Sub SaveDataToDatabase_Sub()
        btnFrmSimpan.Enabled = False
        Dim successSaving As Boolean = False

        Try
            ' Company, contact, branch and title are required; address and date may be blank.
            If String.IsNullOrWhiteSpace(_comboBoxCompany.Text) OrElse
               String.IsNullOrWhiteSpace(_comboBoxContact.Text) OrElse
               String.IsNullOrWhiteSpace(_comboBoxBranch.Text) OrElse
               String.IsNullOrWhiteSpace(_comboBoxTitle.Text) Then
                Database.MessageService.ShowWarning(StringTable.GetString99())
                btnFrmSimpan.Enabled = True
                ' The Finally block below still runs on this early return and resets DialogResult
                ' to None.
                Return
            End If

            Database.OpenConnection()

            Using Sqlcmd As New SQLiteCommand(StringTable.GetString276(), Database.Connection)
                ' Tambahkan parameter
                Sqlcmd.Parameters.AddWithValue(StringTable.GetString277(), _comboBoxCompany.Text)
                Sqlcmd.Parameters.AddWithValue(StringTable.GetString278(), _comboBoxContact.Text)
                Sqlcmd.Parameters.AddWithValue(StringTable.GetString279(), _comboBoxBranch.Text)
                Sqlcmd.Parameters.AddWithValue(StringTable.GetString280(), _comboBoxTitle.Text)
                Sqlcmd.Parameters.AddWithValue(StringTable.GetString281(), _comboBoxAddress.Text)
                Sqlcmd.Parameters.AddWithValue(StringTable.GetString282(), _comboBoxDate.Text)

                ' Penanganan gambar
                If ImageData IsNot Nothing AndAlso ImageData.Length <> 0 Then
                    Sqlcmd.Parameters.AddWithValue(StringTable.GetString283(), ImageData)
                Else
                    Sqlcmd.Parameters.AddWithValue(StringTable.GetString283(), DBNull.Value)
                End If

                ' The ID is -1 when add mode found no selected row in the parent.
                Sqlcmd.Parameters.AddWithValue(StringTable.GetString108(), selectedItemId)
                Sqlcmd.ExecuteNonQuery()

                successSaving = True
            End Using

            If successSaving Then
                ' Closing is left to the click handler, which checks this value.
                Me.DialogResult = DialogResult.OK
                ParentFrm.RefreshAccusedPanel()
            End If

        Catch ex As Exception
            MessageBox.Show(StringTable.GetString109() & ex.Message, StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            btnFrmSimpan.Enabled = True
            If Database.Connection IsNot Nothing AndAlso Database.Connection.State = ConnectionState.Open Then
                Database.Connection.Close()
            End If

            ' Reset on any failure so that a modal caller does not see OK after an error.
            If Not successSaving Then
                Me.DialogResult = DialogResult.None
            End If
        End Try
    End Sub

    Private Sub ShowWarning(ByVal errorMessage As String)
        MessageBox.Show(errorMessage, StringTable.GetString110(), MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Sub

    ''' <summary>
    ''' Updates the existing record with the same validation as the insert. The picture written
    ''' depends on ImageChanged: after an upload the new bytes are used, otherwise the grid row's
    ''' current image value is sent back unchanged.
    ''' </summary>
    Private Sub UpdateDataInDatabase_Sub()
        Dim successSaving As Boolean = False

        Try
            If String.IsNullOrWhiteSpace(_comboBoxCompany.Text) OrElse
               String.IsNullOrWhiteSpace(_comboBoxContact.Text) OrElse
               String.IsNullOrWhiteSpace(_comboBoxBranch.Text) OrElse
               String.IsNullOrWhiteSpace(_comboBoxTitle.Text) Then
                Database.MessageService.ShowWarning(StringTable.GetString99())
                btnUpdateformact.Enabled = True
                Return
            End If

            Database.OpenConnection()
            ' The ID is re-read from the same column as globalSelectedID, so the update targets
            ' the record the form loaded.
            Dim recordId As Integer = Convert.ToInt32(SelectedRow.Cells(StringTable.GetString254()).Value)
            Using SqlCmd As New SQLiteCommand(StringTable.GetString284(), Database.Connection)
                ' Tambahkan parameter
                SqlCmd.Parameters.AddWithValue(StringTable.GetString277(), _comboBoxCompany.Text)
                SqlCmd.Parameters.AddWithValue(StringTable.GetString278(), _comboBoxContact.Text)
                SqlCmd.Parameters.AddWithValue(StringTable.GetString279(), _comboBoxBranch.Text)
                SqlCmd.Parameters.AddWithValue(StringTable.GetString280(), _comboBoxTitle.Text)
                SqlCmd.Parameters.AddWithValue(StringTable.GetString282(), _comboBoxDate.Text)
                SqlCmd.Parameters.AddWithValue(StringTable.GetString281(), _comboBoxAddress.Text)

                If ImageChanged Then
                    ' Penanganan gambar saat ImageChanged adalah True
                    If ImageData IsNot Nothing AndAlso ImageData.Length <> 0 Then
                        SqlCmd.Parameters.AddWithValue(StringTable.GetString283(), ImageData)
                    Else
                        SqlCmd.Parameters.AddWithValue(StringTable.GetString283(), DBNull.Value)
                    End If
                Else
                    ' Penanganan gambar saat ImageChanged adalah False
                    Dim columnName As String = If(SelectedRow.DataGridView IsNot Nothing AndAlso
                      SelectedRow.DataGridView.Columns.Contains(StringTable.GetString268()), StringTable.GetString268(), StringTable.GetString267())

                    Dim ImageValue As Object = DBNull.Value
                    If SelectedRow.DataGridView IsNot Nothing AndAlso
                      SelectedRow.DataGridView.Columns.Contains(columnName) Then
                        ' The binary If turns a Nothing cell value into DBNull, so the parameter
                        ' is never null.
                        ImageValue = If(SelectedRow.Cells(columnName).Value, DBNull.Value)
                    End If
                    SqlCmd.Parameters.AddWithValue(StringTable.GetString283(), ImageValue)
                End If

                SqlCmd.Parameters.AddWithValue(StringTable.GetString98(), recordId)
                SqlCmd.ExecuteNonQuery()
                successSaving = True
            End Using

            If successSaving Then
                Me.DialogResult = DialogResult.OK
                ParentFrm.RefreshAccusedPanel()
            End If

        Catch ex As Exception
            ' Tangani kesalahan
            Console.WriteLine(StringTable.GetString112() & ex.Message)
            MessageBox.Show(StringTable.GetString113() & ex.Message, StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If Database.Connection IsNot Nothing AndAlso Database.Connection.State = ConnectionState.Open Then
                Database.Connection.Close()
            End If

            If Not successSaving Then
                Me.DialogResult = DialogResult.None
            End If
        End Try
    End Sub

    Private Sub CancelForm_Sub(ByVal sender As Object, ByVal e As EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Lets the user pick an image file and shows a copy of it in the picture box. The image is
    ''' then re-encoded as JPEG into ImageData and marked as changed.
    ''' </summary>
    Private Sub UploadImage_Sub(ByVal sender As Object, ByVal e As EventArgs)
        Using openFileDialog As New OpenFileDialog()
            openFileDialog.Filter = StringTable.GetString114()
            openFileDialog.Title = StringTable.GetString115()

            ' Menampilkan dialog "Buka" kepada pengguna untuk memilih file
            If openFileDialog.ShowDialog() = DialogResult.OK Then ' Jika pengguna memilih file, DialogResult.OK akan dikembalikan
                Try
                    ' Menampilkan file yang dipilih di kotak gambar
                    Dim previousImage As Image = pcbBackground.Image
                    Using loadedImage As Image = Image.FromFile(openFileDialog.FileName)
                        ' Copying into a new Bitmap lets the loaded image be disposed at once,
                        ' releasing the file.
                        pcbBackground.Image = New Bitmap(loadedImage)
                    End Using
                    ' The old image is disposed only after the new one is in place, so the box
                    ' never refers to a disposed image.
                    If previousImage IsNot Nothing Then previousImage.Dispose()

                    ' Mengubah gambar menjadi array bita untuk disimpan di database
                    Using imageStream As New MemoryStream()
                        ' ImageData always holds JPEG bytes, whatever the format of the source
                        ' file.
                        pcbBackground.Image.Save(imageStream, System.Drawing.Imaging.ImageFormat.Jpeg)
                        ImageData = imageStream.ToArray()
                    End Using
                    ' Without this flag, UpdateDataInDatabase_Sub would ignore the upload and send
                    ' back the grid cell's image.
                    Me.ImageChanged = True

                Catch ex As Exception
                    ' Jika terjadi kesalahan, tampilkan pesan kesalahan
                    MessageBox.Show(StringTable.GetString116() & ex.Message, StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            End If
        End Using
    End Sub

    Private Sub TextBoxComma_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
    End Sub

    Private Sub DateTimePicker_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
    End Sub

    Private Sub gboImage_Enter(ByVal sender As Object, ByVal e As EventArgs)
    End Sub

    ''' <summary>
    ''' Opens the title list as soon as the box gets focus, but only when there are items to show.
    ''' </summary>
    Private Sub CboTitle_Enter(ByVal sender As Object, ByVal e As EventArgs)
        If _comboBoxTitle.Items.Count > 0 Then
            _comboBoxTitle.DroppedDown = True
        End If
    End Sub
End Class
End Namespace
