Namespace FirEditing
''' <summary>
''' Plain holder for one theme's colours; it applies nothing itself, so callers assign these values
''' to controls.
''' </summary>
Public NotInheritable Class ThemeColors
    Public Property AppBackColor As Color
    Public Property PanelBackColor As Color
    Public Property TextForeColor As Color
    Public Property ButtonBackColor As Color
    Public Property ButtonForeColor As Color
    Public Property DgvBackColor As Color
    Public Property DgvForeColor As Color
    Public Property DgvHeaderBackColor As Color
    Public Property DgvHeaderForeColor As Color
    Public Property DgvSelectionBackColor As Color
    Public Property DgvSelectionForeColor As Color
End Class
End Namespace
