''' <summary>
''' Declares the replay form, which adds no behavior of its own.
''' </summary>
Public Class frmReplay

End Class
