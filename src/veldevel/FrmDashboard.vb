Imports System.Data.SQLite
Imports App.Strings
Imports FirEditing

Namespace veldevel
''' <summary>
''' The window after login: the FIRs of the case database, and the paper size the editors print on.
''' </summary>
Public Class FrmDashboard
    Inherits Form

    ''' <summary>The paper size the editors read: the index of their two-item paper combo.</summary>
    Public NotInheritable Class PrintSettings
        Public Shared Property PaperSizeIndex As Integer
    End Class

    Friend WithEvents FirGrid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False,
        .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False}
    Friend WithEvents PaperCombo As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Width = 120}
    Friend WithEvents BtnOpen As New Button With {.Text = "Open FIR", .Width = 120}
    Friend WithEvents BtnChalan As New Button With {.Text = "FrmChalan", .Width = 120}
    Friend WithEvents BtnZextmix As New Button With {.Text = "Zextmix", .Width = 120}
    Private ReadOnly _tools As New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 34}

    Public Sub New()
        Text = "Dashboard"
        ClientSize = New Size(900, 500)
        StartPosition = FormStartPosition.CenterScreen
        PaperCombo.Items.AddRange(New Object() {StringTable.CachedString1061(), StringTable.CachedString1070()})
        PaperCombo.SelectedIndex = PrintSettings.PaperSizeIndex
        _tools.Controls.AddRange(New Control() {New Label With {.Text = "Paper", .AutoSize = True, .Margin = New Padding(3, 8, 3, 0)}, PaperCombo, BtnOpen, BtnChalan, BtnZextmix})
        Controls.Add(FirGrid)
        Controls.Add(_tools)
        LoadFirs()
    End Sub

    ''' <summary>Fills the grid with the FIRs; the id column is the one the editors read from the hub's SelectedRow.</summary>
    Public Sub LoadFirs()
        Dim table As New DataTable()
        Using c As New SQLiteConnection(Database.SpecimenConnectionString)
            Using a As New SQLiteDataAdapter("SELECT Id, FIRNO, PS, FIRDATE, Offence, MUDAI, DISTRICT, iofficer, iomobile, NEW3, NEW6 FROM Firdetails ORDER BY Id", c)
                a.Fill(table)
            End Using
        End Using
        table.Columns("Id").ColumnName = StringTable.GetString62()
        FirGrid.DataSource = table
    End Sub

    ''' <summary>Opens the hub for the chosen FIR.</summary>
    Private Sub BtnOpen_Click(sender As Object, e As EventArgs) Handles BtnOpen.Click, FirGrid.CellDoubleClick
        If FirGrid.CurrentRow IsNot Nothing Then
            Dim hub As New FrmAddInfo(FirGrid.CurrentRow)
            hub.Show(Me)
        End If
    End Sub

    Private Sub BtnChalan_Click(sender As Object, e As EventArgs) Handles BtnChalan.Click
        Call New FrmChalan().Show(Me)
    End Sub

    Private Sub BtnZextmix_Click(sender As Object, e As EventArgs) Handles BtnZextmix.Click
        Call New Zextmix().Show(Me)
    End Sub

    Private Sub PaperCombo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles PaperCombo.SelectedIndexChanged
        PrintSettings.PaperSizeIndex = PaperCombo.SelectedIndex
    End Sub
End Class
End Namespace
