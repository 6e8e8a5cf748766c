' Creates the main form's controls, then styles the form through Database.ControlStyler.
Imports FirEditing

Namespace veldevel
Public Class MainForm
    Sub New()
        Me.InitializeComponent()
        Database.ControlStyler.ApplyStyle(Me)
    End Sub
End Class
End Namespace
