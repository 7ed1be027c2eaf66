' Stand-in for the COM release call of System.Runtime.InteropServices.Marshal. The program releases
' every DAO object with Marshal.ReleaseComObject; the DAO stand-in's objects are managed, which Mono's
' Marshal refuses with an exception, and they need no release. This class, declared in the program,
' takes the place of the framework's for those calls. The program calls no other member of Marshal.
Option Strict Off
Option Explicit On

Namespace Global.System.Runtime.InteropServices

    Public NotInheritable Class Marshal
        Public Shared Function ReleaseComObject(ByVal o As Object) As Integer
            Return 0
        End Function
    End Class

End Namespace
