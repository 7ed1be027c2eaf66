Option Strict Off
Option Explicit On

''' <summary>
''' Under Mono, a form that makes itself an MDI child in its Load (Load runs while its first window is
''' being made) is left with a second window that still gets messages (paint, mouse) after the form is
''' closed. A closed form throws on them, and Mono then ends the program. Those messages are dropped.
''' </summary>
Friend Class ClosedFormMessageFilter
    Implements IMessageFilter

    Public Function PreFilterMessage(ByRef m As Message) As Boolean Implements IMessageFilter.PreFilterMessage
        Dim oControl As Control = Control.FromHandle(m.HWnd)
        If oControl Is Nothing OrElse Not oControl.IsDisposed Then Return False
        ' The default handling takes the message: a paint left unhandled stays pending and comes back at
        ' once, so Application.DoEvents would never return.
        Call New NativeWindow().DefWndProc(m)
        Return True
    End Function
End Class
