Option Strict Off
Option Explicit On

Public Class frmMetrics
    Inherits System.Windows.Forms.Form

    Public Sub ShowGuide()
        MdiParent = frmBackground
        StartPosition = FormStartPosition.Manual
        Left = 3
        Top = 133
        Show()
    End Sub
End Class
