Namespace FirEditing
    Public Class MainForm
        ''' <summary>
        ''' Styling runs after InitializeComponent, so all thirty buttons already exist.
        ''' </summary>
        Public Sub New()

            ' This call is required by the designer.
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
            Database.ControlStyler.ApplyStyle(Me)
        End Sub

    End Class
End Namespace
