' Stand-in for the Windows DLLs the program declares and calls (user32, shell32, winmm). Under Mono
' a Declare into a Windows DLL throws at the call. What .NET can do here is done for real (opening a
' file or an address with the system's handler); the window manager and the sound device are plain
' stand-ins. Only the functions the program calls are here; the Declares of these names were removed
' so the calls reach this module.
Option Strict Off
Option Explicit On

Module WindowsApi

    ' user32: window styles and messages belong to the window manager; nothing to change here.
    Public Function GetWindowLong(ByVal hWnd As Integer, ByVal nIndex As Integer) As Integer
        Return 0
    End Function

    Public Function SetWindowLong(ByVal hWnd As Integer, ByVal nIndex As Integer, ByVal dwNewLong As Integer) As Integer
        Return 0
    End Function

    Public Function SendMessage(ByVal hWnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
        Return 0
    End Function

    Public Function HideCaret(ByVal hWnd As Integer) As Integer
        Return 1
    End Function

    ' winmm: the sound device; the sound counts as played.
    Public Function sndPlaySound(ByVal FileName As String, ByVal Options As Integer) As Integer
        Return 1
    End Function

    ' shell32: opens the file or address with the system's opener, xdg-open (Mono's own shell
    ' execute finds no handler for an address). A bare "www." address is an address to ShellExecute,
    ' so it goes on as one (http://); xdg-open would take it for a file. As ShellExecute does, it
    ' returns a value above 32 on success and an error code (2, file not found) otherwise.
    Public Function ShellExecute(ByVal hWnd As Integer, ByVal lpOperation As String, ByVal lpFile As String, ByVal lpParameters As String, ByVal lpDirectory As String, ByVal nShowCmd As Integer) As Integer
        If lpFile.StartsWith("www.", StringComparison.OrdinalIgnoreCase) Then lpFile = "http://" & lpFile
        Try
            Dim oStart As New ProcessStartInfo("xdg-open", """" & lpFile & """")
            oStart.UseShellExecute = False
            If Not String.IsNullOrEmpty(lpDirectory) Then oStart.WorkingDirectory = lpDirectory
            Process.Start(oStart)
            Return 42
        Catch ex As Exception
            Return 2
        End Try
    End Function

End Module
