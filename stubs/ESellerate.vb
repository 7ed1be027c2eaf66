' Stand-in for the eSellerate licensing COM control (ProgId "eSellerateControl.365") and its licence
' server, which can't be had here. The server always refuses: no serial number validates, activates or
' deactivates, so the program's licence check stays in force and the way in is its demo button.
' Only the members the program calls are here.
Option Strict Off
Option Explicit On

Namespace Global.ESELLERATECONTROL365Lib

    Public Interface eSeller
        Function StandardizeSerialNumber(ByVal SerialNumber As Object) As Object
        Function ValidateSerialNumber(ByVal SerialNumber As Object, ByVal Name As Object, ByVal Company As Object, ByVal ValidationKey As Object) As Integer
        Function ValidateActivation(ByVal PublisherID As Object, ByVal ActivationID As Object, ByVal SerialNumber As Object) As Integer
        Function ActivateSerialNumber(ByVal PublisherID As Object, ByVal ActivationID As Object, ByVal SerialNumber As Object, ByVal AskUser As Object) As Integer
        Function DeactivateSerialNumber(ByVal PublisherID As Object, ByVal ActivationID As Object, ByVal SerialNumber As Object, ByRef Options As Object) As Integer
        Function DateActivation(ByVal PublisherID As Object, ByVal ActivationID As Object, ByVal SerialNumber As Object) As Double
        Function Today() As Double
    End Interface

    <Runtime.InteropServices.ProgId("eSellerateControl.365")>
    Public Class eSellerClass
        Implements eSeller

        ' The server's refusal code (any code but 0 is a failure to the program).
        Private Const Refused As Integer = -25000

        Public Function StandardizeSerialNumber(ByVal SerialNumber As Object) As Object Implements eSeller.StandardizeSerialNumber
            Return CStr(SerialNumber).Trim().ToUpperInvariant()
        End Function

        ' 0: the serial number is not valid.
        Public Function ValidateSerialNumber(ByVal SerialNumber As Object, ByVal Name As Object, ByVal Company As Object, ByVal ValidationKey As Object) As Integer Implements eSeller.ValidateSerialNumber
            Return 0
        End Function

        Public Function ValidateActivation(ByVal PublisherID As Object, ByVal ActivationID As Object, ByVal SerialNumber As Object) As Integer Implements eSeller.ValidateActivation
            Return Refused
        End Function

        Public Function ActivateSerialNumber(ByVal PublisherID As Object, ByVal ActivationID As Object, ByVal SerialNumber As Object, ByVal AskUser As Object) As Integer Implements eSeller.ActivateSerialNumber
            Return Refused
        End Function

        Public Function DeactivateSerialNumber(ByVal PublisherID As Object, ByVal ActivationID As Object, ByVal SerialNumber As Object, ByRef Options As Object) As Integer Implements eSeller.DeactivateSerialNumber
            Return Refused
        End Function

        ' Never activated.
        Public Function DateActivation(ByVal PublisherID As Object, ByVal ActivationID As Object, ByVal SerialNumber As Object) As Double Implements eSeller.DateActivation
            Return 0
        End Function

        Public Function Today() As Double Implements eSeller.Today
            Return DateTime.Today.ToOADate()
        End Function
    End Class

End Namespace

Namespace Global.Interop.ESELLERATECONTROL365Lib
End Namespace
