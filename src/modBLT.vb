''' <summary>
''' Win32 imports for the millisecond tick counter and the GDI bit-block copy, with SRCCOPY as the
''' plain source-copy raster operation.
''' </summary>
Module modBLT

    Declare Function GetTickCount Lib "kernel32" () As Int32
    Declare Function BitBlt Lib "gdi32" (ByVal hDestDC As Int32, ByVal x As Int32, ByVal y As Int32, ByVal nWidth As Int32, ByVal nHeight As Int32, ByVal hSrcDC As Int32, ByVal xSrc As Int32, ByVal ySrc As Int32, ByVal dwRop As Int32) As Int32
    
    Public Const SRCCOPY = &HCC0020
End Module
