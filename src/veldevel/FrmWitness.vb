' Shows a witness entry form that adds a new witness or edits an existing one, using SQLite
' through the shared Database connection. The constructor picks the mode from the grid row passed
' in: with a row it pre-fills the fields and reads the record keyed by FirId, and without one it
' offers add-and-close and add-and-continue buttons. On Load the combo boxes are filled with
' distinct values from the database, and the witness records are cached in mWitnessRows. Choosing
' or leaving the name or CNIC combo looks that cache up to fill the CNIC and mobile fields. A
' successful save sets DialogResult to OK and asks the owning FrmAddInfo to reload through
' LoadDaglini.
Imports System.Data.SQLite
Imports App.Strings
Imports FirEditing
Namespace veldevel
Partial Public Class FrmWitness
    Private AddInfoForm As FrmAddInfo
    ''' <summary>
    ''' Nothing means add mode and a row means edit mode; btneditdisable and LoadWitnessDataForEdit
    ''' both branch on this.
    ''' </summary>
    Private ReadOnly AssociatedDataGridViewRow As DataGridViewRow
    ''' <summary>
    ''' Read from the edited row, or from the parent form's selected row, or -1 when neither exists;
    ''' it is passed to the insert query and used by GetPreferredWitness to prefer records whose
    ''' FirId equals it.
    ''' </summary>
    Private ReadOnly WitnessId As Integer
    ''' <summary>
    ''' Assigned only when a row is passed in, so it stays 0 in add mode; it keys
    ''' LoadWitnessRowsById and is the update key read again in EditWitness.
    ''' </summary>
    Private ReadOnly FirId As Integer
    ''' <summary>
    ''' Set while the code writes combo text itself, so the autofill handlers exit early instead of
    ''' overwriting fields in the middle of a fill.
    ''' </summary>
    Private mSuppressAutoFill As Boolean = False
    Public Property SelectedRow As DataGridViewRow
    ''' <summary>
    ''' In-memory copy of the witness rows, rebuilt by LoadWitnessNameData, that drives the name
    ''' list and every autofill lookup.
    ''' </summary>
    Private ReadOnly mWitnessRows As New List(Of WitnessRecord)()

    ''' <summary>
    ''' The loader stores trimmed values and an empty string for NULL columns, so the
    ''' case-insensitive comparisons in the lookups match on the text alone.
    ''' </summary>
    Private NotInheritable Class WitnessRecord
        Public Property Id As Integer
        Public Property FirId As Integer

        Public Property Wname As String
            Get
                Return mWName
            End Get
            Set(value As String)
                mWName = value
            End Set
        End Property

        Public Property Cnic As String
            Get
                Return mWCnic
            End Get
            Set(value As String)
                mWCnic = value
            End Set
        End Property

        Public Property Wmobile As String
            Get
                Return mWmobile
            End Get
            Set(value As String)
                mWmobile = value
            End Set
        End Property
        Private mWName As String = String.Empty
        Private mWCnic As String = String.Empty
        Private mWmobile As String = String.Empty
    End Class

    ''' <summary>
    ''' The order matters: btneditdisable runs before WitnessId and FirId are assigned and fills the
    ''' fields straight from the row cells. LoadWitnessRowsById then overwrites them from the
    ''' database using the FirId read from the same row.
    ''' </summary>
    Public Sub New(row As DataGridViewRow, addInfo As FrmAddInfo)
        InitializeComponent()
        Database.StylePrimaryButtons(Me, New Button() {BtnEdit, CmdMinimize})
        Database.ControlStyler.ApplyStyle(Me)
        Me.SelectedRow = row
        AssociatedDataGridViewRow = row
        AddInfoForm = addInfo
        btneditdisable()
        ' Removing each handler before adding it leaves these three click handlers attached
        ' exactly once, even if they were already attached.
        RemoveHandler BtnEdit.Click, AddressOf BtnEdit_Click
        AddHandler BtnEdit.Click, AddressOf BtnEdit_Click
        RemoveHandler BtnContinue.Click, AddressOf BtnContinue_Click
        AddHandler BtnContinue.Click, AddressOf BtnContinue_Click
        RemoveHandler CmdMinimize.Click, AddressOf CmdMinimize_Click
        AddHandler CmdMinimize.Click, AddressOf CmdMinimize_Click
        AddHandler BtnCancel.Click, AddressOf BtnCancel_Click
        AddHandler Load, AddressOf spdata_sub
        AddHandler _cmbName.SelectionChangeCommitted, AddressOf CmbName_SelectionChangeCommitted
        AddHandler _cmbName.Leave, AddressOf CmbName_Leave
        AddHandler _cmbCnic.SelectionChangeCommitted, AddressOf CmbCnic_SelectionChangeCommitted
        AddHandler _cmbCnic.Leave, AddressOf CmbCnic_Leave
        If SelectedRow IsNot Nothing Then
            WitnessId = Convert.ToInt32(SelectedRow.Cells(StringTable.GetString913()).Value)
            FirId = Convert.ToInt32(SelectedRow.Cells(StringTable.GetCachedText398()).Value)
            LoadWitnessRowsById()
            Return
        End If
        ' In add mode the id comes from the parent's current selection, with -1 when nothing is
        ' selected; FirId is not set on this path.
        WitnessId = If(AddInfoForm.SelectedRow IsNot Nothing, Convert.ToInt32(AddInfoForm.SelectedRow.Cells(StringTable.GetString62()).Value), -1)
    End Sub
    ''' <summary>
    ''' Runs on Load. CleanSelectDetail empties the lists first so that no stale entries survive,
    ''' and LoadWitnessNameData must run before AutofilsingleData because that method reads
    ''' mWitnessRows.
    ''' </summary>
    Private Sub spdata_sub(sender As Object, e As EventArgs)
        Text = StringTable.GetCachedString3308()
        BtnEdit.Image = Database.ImageLoader.LoadImage(StringTable.GetString70())
        CmdMinimize.Image = Database.ImageLoader.LoadImage(StringTable.GetString71())
        BtnCancel.Image = Database.ImageLoader.LoadImage(StringTable.GetString72())
        Icon = Database.ImageLoader.LoadIcon(StringTable.GetString73())
        BtnContinue.Image = Database.ImageLoader.LoadImage(StringTable.GetString74())
        CleanSelectDetail()
        LoadWitnessNameData()
        AutofilsingleData()
        LoadFatherItems()
        LoadCnicItems()
        LoadMobileItems()
        LoadAddressItems()
        LoadRegionItems()
        LoadCityItems()
        Console.WriteLine(StringTable.GetString77())
    End Sub

    Private Sub CleanSelectDetail()
        _cmbName.Items.Clear()
        _cmbFather.Items.Clear()
        _cmbMobile.Items.Clear()
        _cmbCnic.Items.Clear()
        _cmbAddress.Items.Clear()
        _cmbRegion.Items.Clear()
        _cmbCity.Items.Clear()
        Console.WriteLine(StringTable.GetString80())
    End Sub
    ''' <summary>
    ''' Any exception is caught without a message, so mWitnessRows keeps whatever rows were read
    ''' before the failure. The connection is closed in Finally either way.
    ''' </summary>
    Private Sub LoadWitnessNameData()

        mWitnessRows.Clear()
        Try
            Database.OpenConnection()
            Using cmd As New SQLiteCommand(StringTable.GetCachedString3309(), Database.Connection)
                Using sdReader = cmd.ExecuteReader()
                    While sdReader.Read()
                        ' A NULL FirId column becomes -1, so such records never win the FirId
                        ' preference in GetPreferredWitness, which only applies when WitnessId is
                        ' positive.
                        mWitnessRows.Add(New WitnessRecord With {
                             .Id = Convert.ToInt32(sdReader(StringTable.GetString344())),
                              .FirId = If(sdReader(StringTable.GetString62()) IsNot DBNull.Value, Convert.ToInt32(sdReader(StringTable.GetString62())), -1),
                              .Wname = If(sdReader(StringTable.GetString900())?.ToString()?.Trim(), String.Empty),
                              .Cnic = If(sdReader(StringTable.GetString905())?.ToString()?.Trim(), String.Empty),
                             .Wmobile = If(sdReader(StringTable.GetString906())?.ToString()?.Trim(), String.Empty)
                                               })
                    End While
                End Using
            End Using
        Catch
        Finally
            If Database.Connection IsNot Nothing AndAlso Database.Connection.State = ConnectionState.Open Then Database.Connection.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Adds each cached name once, skipping blanks and ignoring case, so "Ali" and "ALI " both
    ''' appear as whichever spelling comes first in query order.
    ''' </summary>
    Private Sub AutofilsingleData()
        For Each witnessname In mWitnessRows.
            Select(Function(u) u.Wname).
            Where(Function(v) Not String.IsNullOrWhiteSpace(v)).
            Distinct(StringComparer.OrdinalIgnoreCase)

            If Not _cmbName.Items.Contains(witnessname) Then _cmbName.Items.Add(witnessname)
        Next
    End Sub
    ''' <summary>
    ''' Each of the six loaders passes its own query to the shared filler, which uses only the first
    ''' column of the result.
    ''' </summary>
    Private Sub LoadFatherItems()
        Load_FillCnicMobieFromWitnessName(StringTable.GetCachedString3310(), _cmbFather)
        Console.WriteLine(StringTable.GetString82())
    End Sub
    Private Sub LoadCnicItems()
        Load_FillCnicMobieFromWitnessName(StringTable.GetCachedString3311(), _cmbCnic)
        Console.WriteLine(StringTable.GetString82())
    End Sub
    Private Sub LoadMobileItems()
        Load_FillCnicMobieFromWitnessName(StringTable.GetCachedString3312(), _cmbMobile)
        Console.WriteLine(StringTable.GetString82())
    End Sub
    Private Sub LoadAddressItems()
        Load_FillCnicMobieFromWitnessName(StringTable.GetCachedString3313(), _cmbAddress)
        Console.WriteLine(StringTable.GetString82())
    End Sub
    Private Sub LoadRegionItems()
        Load_FillCnicMobieFromWitnessName(StringTable.GetCachedString3314(), _cmbRegion)
        Console.WriteLine(StringTable.GetString82())
    End Sub
    Private Sub LoadCityItems()
        Load_FillCnicMobieFromWitnessName(StringTable.GetCachedString3315(), _cmbCity)
        Console.WriteLine(StringTable.GetString82())
    End Sub

    Public Sub ReservedHook()

    End Sub

    ''' <summary>
    ''' Switches the buttons between the two modes. Without a row, BtnEdit (save and close) and
    ''' BtnContinue (save and clear) are shown; with a row, only CmdMinimize (update) is shown and
    ''' the fields are pre-filled.
    ''' </summary>
    Private Sub btneditdisable()
        If AssociatedDataGridViewRow Is Nothing Then
            BtnEdit.Visible = True
            CmdMinimize.Visible = False
            BtnContinue.Visible = True
            Exit Sub
        End If
        BtnEdit.Visible = False
        CmdMinimize.Visible = True
        BtnContinue.Visible = False
        LoadWitnessDataForEdit()
    End Sub
    ''' <summary>
    ''' Adds the first column of every row to the combo, skipping blank values and values already
    ''' present. Items.Contains uses the string's own equality, so values that differ only in case
    ''' are both kept. Errors are shown in a message box, and the connection is closed in Finally.
    ''' </summary>
    Private Sub Load_FillCnicMobieFromWitnessName(query As String, combo As ComboBox)
        Try
            Database.OpenConnection()
            Using cmd As New SQLiteCommand(query, Database.Connection)
                Using sdReader = cmd.ExecuteReader()
                    While sdReader.Read()
                        Dim value As String = sdReader(0).ToString()
                        If Not String.IsNullOrWhiteSpace(value) AndAlso Not combo.Items.Contains(value) Then
                            combo.Items.Add(value)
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
    Private Sub CmbName_SelectionChangeCommitted(sender As Object, e As EventArgs)
        AutoFillWitnessInfo()
    End Sub
    Private Sub CmbName_Leave(sender As Object, e As EventArgs)
        AutoFillWitnessInfo()
    End Sub

    Private Sub CmbCnic_SelectionChangeCommitted(sender As Object, e As EventArgs)
        AutoFillWitnessAddressInfo()
    End Sub

    Private Sub CmbCnic_Leave(sender As Object, e As EventArgs)
        AutoFillWitnessAddressInfo()
    End Sub
    ''' <summary>
    ''' Needs a non-blank name that is either selected from the list or typed to match a list entry
    ''' ignoring case; a free-typed new name leaves the other fields untouched. The CNIC and mobile
    ''' lists are rebuilt first, and then the preferred record's values are written into them.
    ''' </summary>
    Private Sub AutoFillWitnessInfo()
        If mSuppressAutoFill Then Exit Sub
        Dim witnessName As String = _cmbName.Text?.Trim()
        If String.IsNullOrWhiteSpace(witnessName) Then Exit Sub
        If _cmbName.SelectedIndex < 0 AndAlso Not WitnessExistsInList(witnessName) Then Exit Sub
        ApplyNameToOtherFields(witnessName)
        ApplyWitnessAutofill(witnessName, Nothing)
    End Sub
    ''' <summary>
    ''' Runs when the CNIC is chosen or left. Passing the CNIC lets GetPreferredWitness pick the
    ''' record with that exact CNIC, and the mobile field follows that record.
    ''' </summary>
    Private Sub AutoFillWitnessAddressInfo()
        If mSuppressAutoFill Then Exit Sub
        Dim witnessName As String = _cmbName.Text?.Trim()
        Dim witnessCnic As String = _cmbCnic.Text?.Trim()
        If String.IsNullOrWhiteSpace(witnessName) OrElse String.IsNullOrWhiteSpace(witnessCnic) Then Exit Sub
        ApplyWitnessAutofill(witnessName, witnessCnic)
    End Sub
    Private Function WitnessExistsInList(witnessName As String) As Boolean
        For Each item In _cmbName.Items
            If String.Equals(item?.ToString()?.Trim(), witnessName, StringComparison.OrdinalIgnoreCase) Then Return True
        Next

        Return False
    End Function
    ''' <summary>
    ''' Case-insensitive exact name matches, newest first by Id; the order lets later FirstOrDefault
    ''' calls return the highest Id.
    ''' </summary>
    Private Function GetWitnessNameMatches(witnessName As String) As List(Of WitnessRecord)
        Return mWitnessRows.
            Where(Function(u) String.Equals(u.Wname, witnessName, StringComparison.OrdinalIgnoreCase)).
            OrderByDescending(Function(u) u.Id).
            ToList()
    End Function
    ''' <summary>
    ''' Tries three rules in order. First comes a CNIC match, which is the highest-Id match because
    ''' the list is sorted descending. Next comes the highest-Id record whose FirId equals
    ''' WitnessId, and last the highest Id overall. Example: records Id 5 (FirId 2, CNIC "a1") and
    ''' Id 9 (FirId 3). With WitnessId 2 and no CNIC it returns Id 5. With WitnessId -1 it returns
    ''' Id 9. With CNIC "A1" it returns Id 5.
    ''' </summary>
    Private Function GetPreferredWitness(witnessInformation As List(Of WitnessRecord), Optional witnessCnic As String = Nothing) As WitnessRecord
        If witnessInformation Is Nothing OrElse witnessInformation.Count = 0 Then Return Nothing
        If Not String.IsNullOrWhiteSpace(witnessCnic) Then
            Dim cnicMatch = witnessInformation.FirstOrDefault(Function(u) String.Equals(u.Cnic, witnessCnic, StringComparison.OrdinalIgnoreCase))
            If cnicMatch IsNot Nothing Then Return cnicMatch
        End If
        If WitnessId > 0 Then
            Dim firMatch = witnessInformation.
                Where(Function(u) u.FirId = WitnessId).
                OrderByDescending(Function(u) u.Id).
                FirstOrDefault()
            If firMatch IsNot Nothing Then Return firMatch
        End If

        Return witnessInformation.OrderByDescending(Function(u) u.Id).FirstOrDefault()
    End Function
    ''' <summary>
    ''' Replaces the CNIC and mobile suggestions with only the values recorded for this name. It
    ''' returns without clearing when the name has no cached records.
    ''' </summary>
    Private Sub ApplyNameToOtherFields(witnessName As String)
        Dim witnessInformation As List(Of WitnessRecord) = GetWitnessNameMatches(witnessName)
        If witnessInformation.Count = 0 Then Exit Sub
        mSuppressAutoFill = True
        Try
            _cmbCnic.Items.Clear()
            _cmbMobile.Items.Clear()
            For Each ordinary In witnessInformation
                AddUniqueComboItem(_cmbCnic, ordinary.Cnic)
                AddUniqueComboItem(_cmbMobile, ordinary.Wmobile)
            Next

        Finally
            mSuppressAutoFill = False
        End Try
    End Sub
    ''' <summary>
    ''' Skips blanks and any entry equal to the value after trimming and ignoring case; "ABC "
    ''' already in the list blocks "abc".
    ''' </summary>
    Private Shared Sub AddUniqueComboItem(combo As ComboBox, value As String)
        If String.IsNullOrWhiteSpace(value) Then Exit Sub
        For Each item In combo.Items

            If String.Equals(item?.ToString()?.Trim(), value, StringComparison.OrdinalIgnoreCase) Then Exit Sub
        Next

        combo.Items.Add(value)
    End Sub
    ''' <summary>
    ''' Writes the record's stored CNIC and mobile over whatever was typed. The flag is reset in
    ''' Finally, so an exception cannot leave autofill disabled.
    ''' </summary>
    Private Sub ApplyWitnessAutofill(witnessName As String, witnessCnic As String)
        Dim witnessInformation As List(Of WitnessRecord) = GetWitnessNameMatches(witnessName)
        Dim preferred As WitnessRecord = GetPreferredWitness(witnessInformation, witnessCnic)
        If preferred Is Nothing Then Exit Sub
        mSuppressAutoFill = True

        Try
            _cmbCnic.Text = preferred.Cnic
            _cmbMobile.Text = preferred.Wmobile
        Finally

            mSuppressAutoFill = False
        End Try
    End Sub
    ''' <summary>
    ''' Copies the grid row's cells into the fields under the suppression flag. The cells must hold
    ''' non-null values, because ToString is called on each one directly.
    ''' </summary>
    Private Sub LoadWitnessDataForEdit()
        If Not AssociatedDataGridViewRow Is Nothing Then
            mSuppressAutoFill = True
            _cmbName.Text = AssociatedDataGridViewRow.Cells(StringTable.GetString900()).Value.ToString()

            _cmbFather.Text = AssociatedDataGridViewRow.Cells(StringTable.GetString902()).Value.ToString()
            _cmbCnic.Text = AssociatedDataGridViewRow.Cells(StringTable.GetString905()).Value.ToString()
            _cmbMobile.Text = AssociatedDataGridViewRow.Cells(StringTable.GetString906()).Value.ToString()
            _cmbAddress.Text = AssociatedDataGridViewRow.Cells(StringTable.GetString907()).Value.ToString()
            _cmbRegion.Text = AssociatedDataGridViewRow.Cells(StringTable.GetString909()).Value.ToString()
            _cmbCity.Text = AssociatedDataGridViewRow.Cells(StringTable.GetString911()).Value.ToString()
            mSuppressAutoFill = False
        End If
    End Sub
    ''' <summary>
    ''' In add mode this saves and then closes only when InsertWitness reported success through
    ''' DialogResult.
    ''' </summary>
    Private Sub BtnEdit_Click(sender As Object, e As EventArgs)
        InsertWitness()
        If Me.DialogResult = DialogResult.OK Then
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' Resets the texts, then reloads mWitnessRows from the database before rebuilding the lists,
    ''' so the witness just saved shows up in the suggestions for the next entry.
    ''' </summary>
    Private Sub ClearWitnessForm()
        _cmbName.Text = StringTable.GetString246()
        _cmbFather.Text = StringTable.GetString246()
        _cmbCnic.Text = StringTable.GetString96()
        _cmbMobile.Text = StringTable.GetString96()
        _cmbAddress.Text = StringTable.GetString246()
        _cmbRegion.Text = StringTable.GetString246()
        _cmbCity.Text = StringTable.GetString246()
        LoadWitnessNameData()
        CleanSelectDetail()
        AutofilsingleData()
        LoadFatherItems()
        LoadCnicItems()
        LoadMobileItems()
        LoadAddressItems()
        LoadRegionItems()
        LoadCityItems()
        _cmbName.Focus()

    End Sub
    ''' <summary>
    ''' Saves without closing. Putting DialogResult back to None before the handler returns keeps a
    ''' modal dialog open for the next witness.
    ''' </summary>
    Private Sub BtnContinue_Click(sender As Object, e As EventArgs)
        InsertWitness()
        If Me.DialogResult = DialogResult.OK Then
            Me.DialogResult = DialogResult.None
            ClearWitnessForm()
        End If
    End Sub

    ''' <summary>
    ''' Runs the update in edit mode and closes only if it succeeded.
    ''' </summary>
    Private Sub CmdMinimize_Click(sender As Object, e As EventArgs)
        EditWitness()
        If Me.DialogResult = DialogResult.OK Then Me.Close()
    End Sub
    ''' <summary>
    ''' Uses the parameterised FirId to fill the fields from the first matching row only. When no
    ''' row matches, the item lists are cleared instead.
    ''' </summary>
    Private Sub LoadWitnessRowsById()
        mSuppressAutoFill = True
        Try

            Database.OpenConnection()
            Using cmd As New SQLiteCommand(StringTable.GetCachedString3316(), Database.Connection)
                cmd.Parameters.AddWithValue(StringTable.GetString98(), FirId)
                Using sdReader = cmd.ExecuteReader()
                    If sdReader.Read Then
                        _cmbName.Text = sdReader(StringTable.GetString900()).ToString
                        _cmbFather.Text = sdReader(StringTable.GetString902()).ToString
                        _cmbCnic.Text = sdReader(StringTable.GetString905()).ToString
                        _cmbMobile.Text = sdReader(StringTable.GetString906()).ToString
                        _cmbAddress.Text = sdReader(StringTable.GetString907()).ToString
                        _cmbRegion.Text = sdReader(StringTable.GetString909()).ToString
                        _cmbCity.Text = sdReader(StringTable.GetString911()).ToString
                    Else
                        _cmbName.Items.Clear()
                        _cmbFather.Items.Clear()
                        _cmbCnic.Items.Clear()
                        _cmbMobile.Items.Clear()
                        _cmbAddress.Items.Clear()
                        _cmbRegion.Items.Clear()
                        _cmbCity.Items.Clear()
                    End If
                End Using
            End Using
        Catch ex As Exception
            MessageBox.Show(StringTable.GetString87() & ex.Message, StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            mSuppressAutoFill = False
            If Database.Connection IsNot Nothing AndAlso Database.Connection.State = ConnectionState.Open Then Database.Connection.Close()

        End Try
    End Sub
    ''' <summary>
    ''' BtnEdit stays disabled while the save runs and is re-enabled on every exit path. Name,
    ''' father, CNIC and mobile are required, while address, region and city may be blank.
    ''' </summary>
    Private Sub InsertWitness()
        BtnEdit.Enabled = False
        Dim WitnessSaved As Boolean = False
        Try
            If String.IsNullOrWhiteSpace(_cmbName.Text) OrElse String.IsNullOrWhiteSpace(_cmbFather.Text) OrElse String.IsNullOrWhiteSpace(_cmbCnic.Text) OrElse String.IsNullOrWhiteSpace(_cmbMobile.Text) Then

                Call Database.MessageService.ShowWarning(StringTable.GetCachedString3317())

                BtnEdit.Enabled = True

                Exit Sub

            End If

            Database.OpenConnection()

            ' All seven field values and WitnessId are passed as parameters; WitnessSaved is set
            ' only after ExecuteNonQuery returns without an exception.
            Using cmd As New SQLiteCommand(StringTable.GetCachedString3318(), Database.Connection)
                cmd.Parameters.AddWithValue(StringTable.GetCachedString3319(), _cmbName.Text)
                cmd.Parameters.AddWithValue(StringTable.GetCachedString3320(), _cmbFather.Text)
                cmd.Parameters.AddWithValue(StringTable.GetCachedString3321(), _cmbCnic.Text)
                cmd.Parameters.AddWithValue(StringTable.GetCachedString3322(), _cmbMobile.Text)
                cmd.Parameters.AddWithValue(StringTable.GetCachedString3323(), _cmbAddress.Text)
                cmd.Parameters.AddWithValue(StringTable.GetCachedString3324(), _cmbRegion.Text)
                cmd.Parameters.AddWithValue(StringTable.GetCachedString3325(), _cmbCity.Text)
                cmd.Parameters.AddWithValue(StringTable.GetString108(), WitnessId)
                cmd.ExecuteNonQuery()
                WitnessSaved = True
            End Using
            ' On success the parent form reloads its data, so its grid reflects the new row.
            If WitnessSaved Then
                Me.DialogResult = DialogResult.OK
                AddInfoForm.LoadDaglini()
            End If
        Catch ex As Exception
            MessageBox.Show(StringTable.GetString109() & ex.Message, StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            BtnEdit.Enabled = True

            If Database.Connection IsNot Nothing AndAlso Database.Connection.State = ConnectionState.Open Then Database.Connection.Close()
            ' Any failure, including an exception thrown by the parent's reload, forces
            ' DialogResult back to None, so callers that check for OK do not close the form.
            If Not WitnessSaved Then Me.DialogResult = DialogResult.None
        End Try
    End Sub
    ''' <summary>
    ''' Takes the same required fields as InsertWitness, but updates the record keyed by the FirId
    ''' cell of SelectedRow. It is reachable only in edit mode, where SelectedRow is set.
    ''' </summary>
    Private Sub EditWitness()

        Dim WitnessEdit As Boolean = False

        Try

            If String.IsNullOrWhiteSpace(_cmbName.Text) OrElse String.IsNullOrWhiteSpace(_cmbFather.Text) OrElse String.IsNullOrWhiteSpace(_cmbCnic.Text) OrElse String.IsNullOrWhiteSpace(_cmbMobile.Text) Then
                Call Database.MessageService.ShowWarning(StringTable.GetCachedString3317())
                CmdMinimize.Enabled = True
                Exit Sub
            End If

            Database.OpenConnection()

            ' This local re-reads the key from the row at save time and hides the field of the
            ' same name inside this method.
            Dim FirId As Integer = Convert.ToInt32(SelectedRow.Cells(StringTable.GetCachedText398()).Value)

            Using cmd As New SQLiteCommand(StringTable.GetCachedString3326(), Database.Connection)

                cmd.Parameters.AddWithValue(StringTable.GetCachedString3319(), _cmbName.Text)
                cmd.Parameters.AddWithValue(StringTable.GetCachedString3320(), _cmbFather.Text)
                cmd.Parameters.AddWithValue(StringTable.GetCachedString3321(), _cmbCnic.Text)
                cmd.Parameters.AddWithValue(StringTable.GetCachedString3322(), _cmbMobile.Text)
                cmd.Parameters.AddWithValue(StringTable.GetCachedString3323(), _cmbAddress.Text)
                cmd.Parameters.AddWithValue(StringTable.GetCachedString3324(), _cmbRegion.Text)
                cmd.Parameters.AddWithValue(StringTable.GetCachedString3325(), _cmbCity.Text)
                cmd.Parameters.AddWithValue(StringTable.GetString98(), FirId)
                cmd.ExecuteNonQuery()
                WitnessEdit = True
            End Using

            If WitnessEdit Then
                Me.DialogResult = DialogResult.OK
                AddInfoForm.LoadDaglini()
            End If

        Catch ex As Exception

            Console.WriteLine(StringTable.GetString112() & ex.Message)

            MessageBox.Show(StringTable.GetString113() & ex.Message, StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)

        Finally

            If Database.Connection IsNot Nothing AndAlso Database.Connection.State = ConnectionState.Open Then Database.Connection.Close()

            ' As in InsertWitness, a failed update leaves the form open.
            If Not WitnessEdit Then Me.DialogResult = DialogResult.None

        End Try
    End Sub

    ''' <summary>
    ''' Closes without saving; no DialogResult is set here.
    ''' </summary>
    Private Sub BtnCancel_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Private Sub LblType_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub PnlWitnessData_Paint(sender As Object, e As PaintEventArgs)

    End Sub
End Class
End Namespace
