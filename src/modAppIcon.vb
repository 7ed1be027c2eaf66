' Holds Win32 window-message and icon constants plus the ANSI LoadIcon import from user32 for
' window icons.
Option Strict Off
Option Explicit On

Module modAppIcon

    Public Const GWL_HWNDPARENT As Integer = (-8)
    Public Const WM_GETICON As Integer = &H7F
    Public Const WM_SETICON As Integer = &H80
    Public Const ICON_SMALL As Integer = 0
    Public Const ICON_BIG As Integer = 1

    Declare Function LoadIcon Lib "user32" Alias "LoadIconA" (ByVal hInstance As Integer, ByVal lpIconName As Integer) As Integer
End Module
