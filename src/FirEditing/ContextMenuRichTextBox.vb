' Makes a RichTextBox show its ContextMenuStrip when the right button is released, and swallows
' WM_CONTEXTMENU whenever a strip is assigned. The same handling runs either in the control's own
' WndProc or, once _state holds a ContextMenuWindow, in that NativeWindow's WndProc, while the
' control's WndProc just passes messages to the base. The hook is set up after the handle is
' created and released before it is destroyed.
Imports System.Runtime.InteropServices
Imports System.Text

Namespace FirEditing
Partial Public Class ContextMenuRichTextBox
    Inherits RichTextBox

    Private Const WM_CONTEXTMENU As Integer = &H7B
    Private Const WM_RBUTTONUP As Integer = &H205

    ''' <summary>
    ''' GetWindow commands: 2 steps to the next sibling window and 5 to the first child.
    ''' </summary>
    Private Const GW_HWNDNEXT As UInteger = 2
    Private Const GW_CHILD As UInteger = 5

    <DllImport("user32.dll", EntryPoint:="GetWindow", ExactSpelling:=True)>
    Private Shared Function GetWindow(ByVal hWnd As IntPtr, ByVal uCmd As UInteger) As IntPtr
    End Function

    <DllImport("user32.dll", EntryPoint:="GetClassName", CharSet:=CharSet.Unicode)>
    Private Shared Function GetClassName(ByVal hWnd As IntPtr, ByVal lpClassName As StringBuilder, ByVal nMaxCount As Integer) As Integer
    End Function

    ''' <summary>
    ''' Applies the same right-click rules as SetupHookWndProc to the native window it is attached
    ''' to, but focuses and places the menu relative to the owning control.
    ''' </summary>
    Private NotInheritable Class ContextMenuWindow
        Inherits NativeWindow
        Private ReadOnly _owner As ContextMenuRichTextBox

        Public Sub New(ByVal owner As ContextMenuRichTextBox)
            Me._owner = owner
        End Sub

        Protected Overrides Sub WndProc(ByRef m As Message)
            If m.Msg = WM_CONTEXTMENU AndAlso _owner.ContextMenuStrip IsNot Nothing Then
                ' Returning zero without calling the base stops the default menu handling for this
                ' message.
                m.Result = IntPtr.Zero
            Else
                MyBase.WndProc(m)
                If m.Msg = WM_RBUTTONUP AndAlso _owner.ContextMenuStrip IsNot Nothing Then
                    Dim lValue As Long = m.LParam.ToInt64()
                    ' lParam packs X in its low 16 bits and Y in the next 16, and the shift pair
                    ' sign-extends each one: 0x00320064 gives X=100, Y=50, and a low word of
                    ' 0xFFFF gives X=-1.
                    Dim iX As Integer = CInt((lValue << 48) >> 48)
                    Dim iY As Integer = CInt((lValue << 32) >> 48)
                    _owner.Focus()
                    _owner.ContextMenuStrip.Show(_owner, New Point(iX, iY))
                End If
            End If
        End Sub
    End Class

    ''' <summary>
    ''' Set while the hook is attached, and WndProc uses it to choose between plain base handling
    ''' and SetupHookWndProc.
    ''' </summary>
    Private _state As ContextMenuWindow

    Protected Overrides Sub OnHandleCreated(ByVal e As EventArgs)
        MyBase.OnHandleCreated(e)
        Me.SetupHook()
    End Sub

    Protected Overrides Sub OnHandleDestroyed(ByVal e As EventArgs)
        ' Detaches the hook before the base teardown runs.
        Me.ReleaseHook()
        MyBase.OnHandleDestroyed(e)
    End Sub

    Private Sub ReleaseHook()
        If _state IsNot Nothing Then
            _state.ReleaseHandle()
            _state = Nothing
        End If
    End Sub

    Protected Overrides Sub WndProc(ByRef m As Message)
        If _state IsNot Nothing Then
            MyBase.WndProc(m)
        Else
            Me.SetupHookWndProc(m)
        End If
    End Sub

    Private Sub SetupHookWndProc(ByRef m As Message)
        If m.Msg = WM_CONTEXTMENU AndAlso Me.ContextMenuStrip IsNot Nothing Then
            m.Result = IntPtr.Zero
        Else
            ' The base runs first, so the RichTextBox finishes its own button-up processing before
            ' the menu opens.
            MyBase.WndProc(m)
            If m.Msg = WM_RBUTTONUP AndAlso Me.ContextMenuStrip IsNot Nothing Then
                Dim lValue As Long = m.LParam.ToInt64()
                Dim iX As Integer = CInt((lValue << 48) >> 48)
                Dim iY As Integer = CInt((lValue << 32) >> 48)
                MyBase.Focus()
                Me.ContextMenuStrip.Show(Me, New Point(iX, iY))
            End If
        End If
    End Sub
End Class
End Namespace
