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
        Return oControl IsNot Nothing AndAlso oControl.IsDisposed
    End Function
End Class
