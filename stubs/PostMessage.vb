' Stand-in for user32's PostMessage, which clsDorrelorPrintDrvUI calls on Windows. There is no
' user32 here: this delivers the message to a window of this process only.
Imports System.Reflection
Imports System.Windows.Forms

Namespace user32
Public Module User32Stub

    ''' <summary>
    ''' Queues msg for the window of this process that has the handle hWnd: its WndProc gets it
    ''' after the caller's current message, as a posted message does. With no such window the call
    ''' is only traced.
    ''' </summary>
    Public Function PostMessage(ByVal hWnd As IntPtr, ByVal msg As Integer, ByVal wParam As Integer, ByVal lParam As String) As Boolean
        Dim target As Control = Control.FromHandle(hWnd)
        If target Is Nothing Then
            Trace.WriteLine("PostMessage: no window " & hWnd.ToString() & " for msg=" & msg & " WParam=" & wParam)
            Return False
        End If
        Dim m As Message = Message.Create(hWnd, msg, New IntPtr(wParam), IntPtr.Zero)
        Dim wndProc As MethodInfo = GetType(Control).GetMethod("WndProc", BindingFlags.Instance Or BindingFlags.NonPublic)
        target.BeginInvoke(New Action(Sub() wndProc.Invoke(target, New Object() {m})))
        Return True
    End Function

End Module
End Namespace
