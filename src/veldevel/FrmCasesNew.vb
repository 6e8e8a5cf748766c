Imports FirEditing

Namespace veldevel
Public Class FrmCasesNew
    ''' <summary>The stored trial dates, read from the case database.</summary>
    Public NotInheritable Class LicenseInfo
        ''' <summary>
        ''' A missing setting gives Date.MinValue; a stored value is a string that CDate parses with
        ''' the current culture.
        ''' </summary>
        Public Shared ReadOnly Property TrialStartDate As Date
            Get
                Return CDate(If(Database.GetSetting("TrialStartDate"), Date.MinValue))
            End Get
        End Property

        ''' <summary>
        ''' Read the same way as TrialStartDate, from its own setting.
        ''' </summary>
        Public Shared ReadOnly Property TrialExpirationDate As Date
            Get
                Return CDate(If(Database.GetSetting("TrialExpirationDate"), Date.MinValue))
            End Get
        End Property
    End Class
End Class
End Namespace
