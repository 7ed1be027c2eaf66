' Stand-in for the eSellerate licensing COM control (ProgId "eSellerateControl.365").
' SKELETON: the refusing licence-server stand-in comes next.
Option Strict Off
Option Explicit On

Namespace Global.ESELLERATECONTROL365Lib
    Public Interface eSeller
    End Interface
End Namespace

Namespace Global.Interop.ESELLERATECONTROL365Lib
End Namespace
