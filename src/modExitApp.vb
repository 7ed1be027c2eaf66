''' <summary>
''' Ends the Windows Forms application, ignoring any error raised.
''' </summary>
Module modExitApp
    Public Function ExitApp()
        On Error Resume Next

        System.Windows.Forms.Application.Exit()
    End Function
End Module
