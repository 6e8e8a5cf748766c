' Declares three internal attributes: one marker, tagged with itself, that tags the other two; one
' carrying a byte array; and one carrying a single byte code. Neither data attribute may be
' applied twice to one target or inherited.
Namespace FirEditing
    <Marker>
    Friend NotInheritable Class MarkerAttribute
        Inherits Attribute

        Public Sub New()
        End Sub
    End Class

    <Marker>
    <AttributeUsage(AttributeTargets.Class Or
                    AttributeTargets.Property Or
                    AttributeTargets.Field Or
                    AttributeTargets.Event Or
                    AttributeTargets.Parameter Or
                    AttributeTargets.ReturnValue Or
                    AttributeTargets.GenericParameter, AllowMultiple:=False, Inherited:=False)>
    Friend NotInheritable Class ByteDataAttribute
        Inherits Attribute
        Public ReadOnly Bytes() As Byte
        ''' <summary>
        ''' Wraps the single byte in a one-element array so Bytes is an array for both overloads; 7
        ''' gives {7}.
        ''' </summary>
        Public Sub New(ByVal value As Byte)
            Bytes = New Byte() {value}
        End Sub
        Public Sub New(ByVal value() As Byte)
            ' Keeps the caller's array reference; ReadOnly fixes the reference, not the elements.
            Bytes = value
        End Sub
    End Class

    <Marker>
    <AttributeUsage(AttributeTargets.Class Or
                    AttributeTargets.Struct Or
                    AttributeTargets.Method Or
                    AttributeTargets.Interface Or
                    AttributeTargets.Delegate, AllowMultiple:=False, Inherited:=False)>
    Friend NotInheritable Class CodeAttribute
        Inherits Attribute
        Public ReadOnly Code As Byte
        Public Sub New(ByVal value As Byte)
            Code = value
        End Sub
    End Class
End Namespace
