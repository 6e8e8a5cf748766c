Imports System.Security.Cryptography
Imports System.Text

Namespace FirEditing
''' <summary>
''' The user mark printed in exported pages, and the licence key for the registration export.
''' </summary>
Public Module AppHelpers
    ''' <summary>SHA-256 of the text, as lower-case hex.</summary>
    Public Function ComputeSHA256(s As String) As String
        Using sha As SHA256 = SHA256.Create()
            Return String.Concat(sha.ComputeHash(Encoding.UTF8.GetBytes(If(s, ""))).Select(Function(b) b.ToString("x2")))
        End Using
    End Function

    ''' <summary>The text in Base64, which is safe to write into HTML as is.</summary>
    Public Function Encrypt256(s As String) As String
        Return Convert.ToBase64String(Encoding.UTF8.GetBytes(If(s, "")))
    End Function

    ''' <summary>The licence key stored for this installation; Nothing when there is none.</summary>
    Public Function GetLicenseKey() As String
        Return Database.GetSetting("LicenseKey")
    End Function
End Module
End Namespace
