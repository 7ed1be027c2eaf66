' Declares the Windows multimedia PlaySound function for managed callers, along with flag
' constants that are combined with Or and passed as dwFlags.
Imports System.Runtime.InteropServices

Module modWAV
    Public Const SND_APPLICATION = &H80
    Public Const SND_ALIAS = &H10000
    ''' <summary>
    ''' SND_ALIAS_ID includes the SND_ALIAS bit, and SND_SYNC is zero, so SND_SYNC adds nothing when
    ''' combined.
    ''' </summary>
    Public Const SND_ALIAS_ID = &H110000
    Public Const SND_ASYNC = &H1
    Public Const SND_FILENAME = &H20000
    Public Const SND_LOOP = &H8
    Public Const SND_MEMORY = &H4
    Public Const SND_NODEFAULT = &H2
    Public Const SND_NOSTOP = &H10
    Public Const SND_NOWAIT = &H2000
    Public Const SND_PURGE = &H40
    Public Const SND_RESOURCE = &H40004
    Public Const SND_SYNC = &H0
    Public Declare Ansi Function PlaySoundA Lib "winmm.dll" (<MarshalAs(UnmanagedType.VBByRefStr)> ByRef lpszName As String, ByVal hModule As Integer, ByVal dwFlags As Integer) As Integer
    ''' <summary>
    ''' Both declarations bind the same ANSI PlaySoundA entry point.
    ''' </summary>
    Public Declare Ansi Function PlaySound Lib "winmm.dll" Alias "PlaySoundA" _
 (<MarshalAs(UnmanagedType.VBByRefStr)> ByRef lpszName As String, _
  ByVal hModule As Integer, ByVal dwFlags As Integer) As Integer
End Module
