Imports App.Strings

Namespace veldevel
Friend Module Program
    ''' <summary>
    '''  The main entry point for the application.
    ''' </summary>
    <STAThread>
    Friend Sub Main(s As String())
        ' The switch matches in any position and any letter case; export runs before any window
        ' setup, and ExportAndExit ends the process.
        If s IsNot Nothing AndAlso s.Length > 0 AndAlso Array.Exists(s, Function(v) String.Equals(v, StringTable.GetString4133(), StringComparison.OrdinalIgnoreCase)) Then
            FirEditing.RegistrationExport.ExportAndExit()
            Exit Sub
        End If

        ' To customize application configuration such as set high DPI settings or default font,
        ' see https://aka.ms/applicationconfiguration.
        Application.EnableVisualStyles()
        Application.SetCompatibleTextRenderingDefault(false)
        Application.Run(new FrmLogin())
    End Sub
End Module
End Namespace
