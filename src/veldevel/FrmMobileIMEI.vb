' Dialog that either inserts or edits a pair of text values in the SQLite database for a parent
' FrmAddInfo form. The constructor picks the mode from whether a grid row is passed. With a row,
' it fills the two text boxes from that row, reloads them from the database by the row's count id,
' and shows only CmdCancel, which runs the update. Without a row, only CmdSave is shown, and it
' inserts under the parent's selected id. Both write paths use the shared Database connection,
' close it afterward, refresh the parent through UpdateRecords and then close the dialog.
Imports System.Data.SQLite
Imports App.Strings
Imports FirEditing

Namespace veldevel
Public Class FrmMobileIMEI
    Public Property SelectedRow As DataGridViewRow
    Private frm1 As FrmAddInfo
    Private newrow As DataGridViewRow
    ''' <summary>
    ''' currentid is the parent id bound into inserts, and is -1 when neither a row nor the parent's
    ''' selection supplies one. Mcountid is the key used to reload an existing record.
    ''' </summary>
    Private currentid As Integer, Mcountid As Integer

    Public Sub New(s As DataGridViewRow, ByVal addInfo As FrmAddInfo)
        Me.InitializeComponent()
        Database.StylePrimaryButtons(Me, {CmdSave, CmdCancel})
        Text = StringTable.GetString2728()
        SelectedRow = s
        newrow = s
        frm1 = addInfo
        RowInsert()
        ' Removing before adding keeps each click handler attached once, because RemoveHandler on
        ' a handler that is not attached does nothing.
        RemoveHandler CmdSave.Click, AddressOf CmdSave_Click
        AddHandler CmdSave.Click, AddressOf CmdSave_Click
        RemoveHandler CmdCancel.Click, AddressOf CmdCancel_Click
        AddHandler CmdCancel.Click, AddressOf CmdCancel_Click
        AddHandler CmdNew.Click, AddressOf Closebtn
        CmdSave.Image = Database.ImageLoader.LoadImage(StringTable.GetString70())
        CmdCancel.Image = Database.ImageLoader.LoadImage(StringTable.GetString71())
        CmdNew.Image = Database.ImageLoader.LoadImage(StringTable.GetString72())
        Icon = Database.ImageLoader.LoadIcon(StringTable.GetString73())
        ' In edit mode the ids come from the passed row, and the database reload then overwrites
        ' the values FillFromRow copied from the grid.
        If SelectedRow IsNot Nothing Then
            currentid = Convert.ToInt32(SelectedRow.Cells(StringTable.GetString62()).Value)
            Mcountid = Convert.ToInt32(SelectedRow.Cells(StringTable.GetString344()).Value)
            MobileIMEIRecords()
        Else
            currentid = If(frm1.SelectedRow IsNot Nothing, Convert.ToInt32(frm1.SelectedRow.Cells(StringTable.GetString62()).Value), -1)
        End If
    End Sub

    Private Sub LoadRecords1(s As Object, e As EventArgs)
        Text = StringTable.GetString2728()
    End Sub

    ''' <summary>
    ''' Only one of the two action buttons is visible, so the choice made here decides whether the
    ''' dialog can insert or update.
    ''' </summary>
    Private Sub RowInsert()
        If newrow Is Nothing Then
            CmdSave.Visible = True
            CmdCancel.Visible = False
        Else
            CmdSave.Visible = False
            CmdCancel.Visible = True
            FillFromRow()
        End If
    End Sub

    Private Sub FillFromRow()
        If newrow IsNot Nothing Then
            _primaryTextBox.Text = newrow.Cells(StringTable.GetString1044()).Value.ToString()
            _secondaryTextBox.Text = newrow.Cells(StringTable.GetString1045()).Value.ToString()
        End If
    End Sub

    Private Sub CmdSave_Click(s As Object, e As EventArgs)
        InsertRecord()
    End Sub

    Private Sub CmdCancel_Click(s As Object, e As EventArgs)
        UpdateRecord()
    End Sub

    Private Sub MobileIMEIRecords()
        Try
            Database.OpenConnection()
            Using command As New SQLiteCommand(StringTable.GetString2729(), Database.Connection)
                command.Parameters.AddWithValue(StringTable.GetString98(), Mcountid)

                Using reader As SQLiteDataReader = command.ExecuteReader()
                    ' Only the first matching row is used. If none exists, both boxes are emptied
                    ' instead of keeping the grid values.
                    If reader.Read() Then
                        _primaryTextBox.Text = reader(StringTable.GetString1044()).ToString()
                        _secondaryTextBox.Text = reader(StringTable.GetString1045()).ToString()
                    Else
                        _primaryTextBox.Clear()
                        _secondaryTextBox.Clear()
                    End If
                End Using
            End Using
        Catch ex As Exception
            MessageBox.Show(StringTable.GetString87() & ex.Message, StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub InsertRecord()
        ' Disabling the button while the command runs stops a second click from inserting a
        ' duplicate. The Finally block re-enables it whether the insert succeeds or fails.
        CmdSave.Enabled = False
        Try
            Database.OpenConnection()
            Using cmd As SQLiteCommand = New SQLiteCommand(StringTable.GetString2730(), Database.Connection)
                cmd.Parameters.AddWithValue(StringTable.GetString2731(), _primaryTextBox.Text)
                cmd.Parameters.AddWithValue(StringTable.GetString2732(), _secondaryTextBox.Text)
                cmd.Parameters.AddWithValue(StringTable.GetString108(), currentid)
                Console.WriteLine(StringTable.GetString2733() & cmd.CommandText)
                cmd.ExecuteNonQuery()
            End Using

            ' The parent refresh and close run only after the command succeeds, so a failed write
            ' leaves the dialog open with the entered text.
            DialogResult = DialogResult.OK
            frm1.UpdateRecords()
            Close()
        Catch ex As Exception
            MessageBox.Show(StringTable.GetString109() & ex.Message, StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            CmdSave.Enabled = True

            If Database.Connection IsNot Nothing AndAlso Database.Connection.State = ConnectionState.Open Then
                Database.Connection.Close()
            End If
        End Try
    End Sub

    Private Sub UpdateRecord()
        Try
            Database.OpenConnection()
            ' The key is read inside Try, so a missing or non-numeric cell ends in the error
            ' message rather than an unhandled exception. The button that leads here is shown only
            ' when a row was passed.
            Dim rowCountId As Integer = Convert.ToInt32(SelectedRow.Cells(StringTable.GetString344()).Value)
            Using cmd As SQLiteCommand = New SQLiteCommand(StringTable.GetString2734(), Database.Connection)
                cmd.Parameters.AddWithValue(StringTable.GetString2731(), _primaryTextBox.Text)
                cmd.Parameters.AddWithValue(StringTable.GetString2732(), _secondaryTextBox.Text)
                cmd.Parameters.AddWithValue(StringTable.GetString98(), rowCountId)
                cmd.ExecuteNonQuery()
            End Using

            DialogResult = DialogResult.OK
            frm1.UpdateRecords()
            Close()
        Catch ex As Exception
            Console.WriteLine(StringTable.GetString112() & ex.Message)
            MessageBox.Show(StringTable.GetString113() & ex.Message, StringTable.GetString88(), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally

            ' The connection is shared through Database and is closed here on every outcome.
            If Database.Connection IsNot Nothing AndAlso Database.Connection.State = ConnectionState.Open Then

                Database.Connection.Close()
            End If

        End Try
    End Sub

    ''' <summary>
    ''' Wired to CmdNew, this closes the dialog without writing anything.
    ''' </summary>
    Private Sub Closebtn(sender As Object, e As EventArgs)
        Close()
    End Sub

End Class
End Namespace
