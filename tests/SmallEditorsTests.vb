Imports System.Reflection
Imports App.Strings
Imports veldevel

''' <summary>
''' FrmWitness, FrmHamrahi, FrmMobileIMEI and FrmInkishaf as the hub opens them: Add with no row, Edit with the first
''' row of the editor's grid. Their SQL is hidden, so every save fails inside its own Catch.
''' </summary>
Public Class SmallEditorsTests
    Implements IDisposable

    ''' <summary>
    ''' Seed gives FIR 1 one row in each editor's table, so Edit mode opens on a real first row; the
    ''' expected Edit-mode texts come from here, e.g. 'Lahore' for FrmWitness, 'Kamran' for
    ''' FrmHamrahi and '3556' for FrmMobileIMEI.
    ''' </summary>
    Private Const Seed As String =
        "INSERT INTO Firdetails (Id, FIRNO, PS) VALUES (1, '101/2026', 'Saddar');" &
        "INSERT INTO FrmWitness (FirId, GetString913, GetCachedText398, GetString900, GetString902, GetString905, GetString906, GetString907, GetString909, GetString911) VALUES (1, 1, 5, 'Ahmed', 'Bashir', '35202', '0300', 'Street', 'Punjab', 'Lahore');" &
        "INSERT INTO FrmHamrahi (FirId, GetString1038, GetCachedText366, GetString1036) VALUES (1, 1, 3, 'Kamran');" &
        "INSERT INTO FrmMobileIMEI (FirId, GetString62, GetString344, GetString1044, GetString1045) VALUES (1, 1, 3, '0301', '3556');" &
        "INSERT INTO FrmInkishaf (FirId, GetString935, GetCachedText409, GetString936) VALUES (1, 1, 3, 'Disclosure');"

    Private ReadOnly _hub As FrmAddInfo

    Public Sub New()
        ' The database is rebuilt before the hub opens, so each test's hub reads only the seeded
        ' rows and nothing carries over from an earlier test.
        FreshDatabase(Seed)
        _hub = HubTests.OpenHub()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Forms still open after this are disposed by FreshDatabase when the next test is
        ' constructed.
        _hub.Owner.Close()
    End Sub

    ''' <summary>Creates and shows the editor as the hub's Add (edit False) or Edit (edit True) button does.</summary>
    Private Function Open(editor As String, edit As Boolean) As Form
        ' The dictionary maps each editor's type name to the StringTable text that HubGrid uses to
        ' pick that editor's grid; an editor name not in it throws KeyNotFoundException.
        Dim grid = HubTests.HubGrid(_hub, New Dictionary(Of String, String) From {{"FrmWitness", StringTable.GetString899()},
            {"FrmHamrahi", StringTable.GetString1035()}, {"FrmMobileIMEI", StringTable.GetString1043()}, {"FrmInkishaf", StringTable.GetString934()}}(editor))
        Dim f As Form = Nothing
        ' Construction and Show run inside Answer, so a message box raised while the editor loads
        ' is closed instead of blocking the test.
        Answer(Sub()
                   ' The type is found by name in the application's assembly and built with (row,
                   ' hub); Add mode passes Nothing for the row.
                   f = CType(Activator.CreateInstance(GetType(FrmAddInfo).Assembly.GetType("veldevel." & editor), If(edit, grid.Rows(0), Nothing), _hub), Form)
                   f.Show(_hub)
               End Sub)
        Return f
    End Function

    Private Shared Function Boxes(c As Control) As IEnumerable(Of Control)
        ' Searches containers recursively but yields only ComboBox and TextBoxBase controls; the
        ' children of a yielded control are not visited.
        Return c.Controls.Cast(Of Control)().SelectMany(Function(x) If(TypeOf x Is ComboBox OrElse TypeOf x Is TextBoxBase, {x}, Boxes(x)))
    End Function

    ''' <summary>
    ''' Each row gives the editor, its comma-separated Add-mode buttons, its update button, and a
    ''' control whose Edit-mode text must equal the seeded value; FrmInkishaf passes Nothing, so
    ''' only button visibility is checked.
    ''' </summary>
    <Theory>
    <InlineData("FrmWitness", "BtnEdit,BtnContinue", "CmdMinimize", "_cmbCity", "Lahore")>
    <InlineData("FrmHamrahi", "btnAdd", "btnOk", "_firstComboBox", "Kamran")>
    <InlineData("FrmMobileIMEI", "CmdSave", "CmdCancel", "_secondaryTextBox", "3556")>
    <InlineData("FrmInkishaf", "btnAdd", "btnEdit", Nothing, Nothing)>
    Public Sub AddModeShowsTheAddButtonsAndEditModeTheUpdateButtonAndTheRowsValues(editor As String, add As String, update As String, box As String, value As String)
        Dim f = Open(editor, False)
        Assert.All(add.Split(","c), Sub(b) Assert.True(Field(Of Button)(f, b).Visible))
        Assert.False(Field(Of Button)(f, update).Visible)
        f.Close()
        ' Edit mode opens on grid row 0 and must reverse the Add-mode visibility.
        f = Open(editor, True)
        Assert.All(add.Split(","c), Sub(b) Assert.False(Field(Of Button)(f, b).Visible))
        Assert.True(Field(Of Button)(f, update).Visible)
        If box IsNot Nothing Then Assert.Equal(value, Field(Of Control)(f, box).Text)
    End Sub

    <Theory>
    <InlineData("FrmWitness", "BtnCancel")>
    <InlineData("FrmHamrahi", "btnExit")>
    <InlineData("FrmMobileIMEI", "CmdNew")>
    <InlineData("FrmInkishaf", "btnCancel")>
    Public Sub TheCloseButtonClosesTheEditor(editor As String, button As String)
        Dim f = Open(editor, True)
        ' Click answers any box the close raises with OK; the form must end hidden.
        Click(f, button)
        Assert.False(f.Visible)
    End Sub

    ''' <summary>Every save whose hidden query fails shows its own error and stays open with the input.</summary>
    <Theory>
    <InlineData("FrmWitness", False, "BtnEdit", "GetString109")>
    <InlineData("FrmWitness", False, "BtnContinue", "GetString109")>
    <InlineData("FrmWitness", True, "CmdMinimize", "GetString113")>
    <InlineData("FrmHamrahi", False, "btnAdd", "GetString109")>
    <InlineData("FrmHamrahi", False, "btnCancel", "GetString109")>
    <InlineData("FrmHamrahi", True, "btnOk", "GetString113")>
    <InlineData("FrmMobileIMEI", False, "CmdSave", "GetString109")>
    <InlineData("FrmMobileIMEI", True, "CmdCancel", "GetString113")>
    <InlineData("FrmInkishaf", False, "btnAdd", "GetString109")>
    <InlineData("FrmInkishaf", True, "btnEdit", "GetString113")>
    Public Sub AFailedSaveShowsItsError(editor As String, edit As Boolean, button As String, message As String)
        Dim f = Open(editor, edit)
        ' Every box gets text, so no required-field check stops the save before its query runs.
        For Each b In Boxes(f)
            b.Text = "Typed"
        Next
        Click(f, button)
        ' The captured text must hold both the given message name and the database's "syntax
        ' error", showing the failure was caught and reported.
        Assert.Contains(Messages, Function(m) m.Contains(message) AndAlso m.Contains("syntax error"))
        Assert.Equal(DialogResult.None, f.DialogResult)
        Assert.True(f.Visible)
        Assert.All(Boxes(f), Sub(b) Assert.Equal("Typed", b.Text))
    End Sub

    <Theory>
    <InlineData("FrmWitness", False, "BtnEdit", "GetCachedString3317")>
    <InlineData("FrmWitness", True, "CmdMinimize", "GetCachedString3317")>
    <InlineData("FrmInkishaf", False, "btnAdd", "GetEmptyTextWarning")>
    <InlineData("FrmInkishaf", True, "btnEdit", "GetEmptyTextWarning")>
    Public Sub ASaveWithARequiredFieldBlankWarnsAndKeepsTheFormOpen(editor As String, edit As Boolean, button As String, warning As String)
        Dim f = Open(editor, edit)
        For Each b In Boxes(f)
            b.Text = ""
        Next
        Click(f, button)
        ' Answer joins the box's caption, its child texts and its message with spaces, so exactly
        ' one box is expected: the GetString110 caption, then "OK", then the warning.
        Assert.Equal({StringTable.GetString110() & " OK " & warning}, Messages)
        Assert.Equal(DialogResult.None, f.DialogResult)
        Assert.True(f.Visible)
    End Sub

    ''' <summary>Opens FrmWitness in add mode holding these rows (Id, FIR id, name, CNIC, mobile) and builds its name list.</summary>
    Private Function WitnessHolding(ParamArray rows As Object()()) As Form
        Dim f = Open("FrmWitness", False)
        ' WitnessRecord is a private nested type, so it is created and filled by reflection.
        Dim t = GetType(FrmWitness).GetNestedType("WitnessRecord", BindingFlags.NonPublic)
        For Each r In rows
            Dim w = Activator.CreateInstance(t)
            For i = 0 To 4
                ' Row values pair with property names by index, e.g. {1, 1, "Ali", "111", "0300"}
                ' sets Id 1, FirId 1, Wname "Ali", Cnic "111", Wmobile "0300".
                t.GetProperty({"Id", "FirId", "Wname", "Cnic", "Wmobile"}(i)).SetValue(w, r(i))
            Next
            Field(Of IList)(f, "mWitnessRows").Add(w)
        Next
        ' Runs after the list is filled so the name list is built from these rows.
        GetType(FrmWitness).GetMethod("AutofilsingleData", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f, Nothing)
        Return f
    End Function

    Private Shared Sub Leave(c As Control)
        ' OnLeave is protected, so reflection raises Leave without moving focus.
        GetType(Control).GetMethod("OnLeave", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub ALeftWitnessNameListsItsCnicsAndMobilesAndFillsThoseOfThisFir()
        Dim f = WitnessHolding({1, 1, "Ali", "111", "0300"}, {2, 2, "ALI", "222", "0311"}, {3, 2, "Bano", "333", "0322"})
        Dim name = Field(Of ComboBox)(f, "_cmbName"), cnic = Field(Of ComboBox)(f, "_cmbCnic"), mobile = Field(Of ComboBox)(f, "_cmbMobile")
        ' "ALI" is missing because it repeats "Ali" ignoring case; the first spelling seen is
        ' kept.
        Assert.Equal({"Ali", "Bano"}, name.Items.Cast(Of String)())
        name.Text = "ali"
        ' "ali" matches both Ali and ALI ignoring case, so the lists get both records' CNICs and
        ' mobiles.
        Leave(name)
        Assert.Equal({"111", "222"}, cnic.Items.Cast(Of String)())
        Assert.Equal({"0300", "0311"}, mobile.Items.Cast(Of String)())
        ' The texts come from record 1, the only match whose FirId is 1, the seeded FIR.
        Assert.Equal("111", cnic.Text)
        Assert.Equal("0300", mobile.Text)
    End Sub

    <Fact>
    Public Sub ALeftWitnessCnicFillsTheMobileOfThatRecord()
        Dim f = WitnessHolding({1, 1, "Ali", "111", "0300"}, {2, 2, "Ali", "222", "0311"})
        Field(Of ComboBox)(f, "_cmbName").Text = "Ali"
        Field(Of ComboBox)(f, "_cmbCnic").Text = "222"
        ' Both records share the name, so the CNIC picks the record: "222" selects record 2 and
        ' its mobile "0311", although record 1 belongs to FIR 1.
        Leave(Field(Of ComboBox)(f, "_cmbCnic"))
        Assert.Equal("0311", Field(Of ComboBox)(f, "_cmbMobile").Text)
    End Sub
End Class
