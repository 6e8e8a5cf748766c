Namespace FirEditing
Partial Public Class ContextMenuRichTextBox
    ''' <summary>
    ''' Attaches a ContextMenuWindow to the box's inner window where there is one. Where user32 is not
    ''' there (Mono), _state stays Nothing and WndProc handles the right-clicks itself.
    ''' </summary>
    Private Sub SetupHook()
        ReleaseHook()
        Try
            Dim child As IntPtr = GetWindow(Me.Handle, GW_CHILD)
            If child = IntPtr.Zero Then Return
            _state = New ContextMenuWindow(Me)
            _state.AssignHandle(child)
        Catch ex As Exception When TypeOf ex Is EntryPointNotFoundException OrElse TypeOf ex Is DllNotFoundException
            _state = Nothing
        End Try
    End Sub
End Class
End Namespace
