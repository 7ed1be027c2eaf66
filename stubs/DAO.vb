' Stand-in for the DAO (Jet) COM library: the types and members the program calls.
' SKELETON: the working implementation over SQLite comes next.
Option Strict Off
Option Explicit On

Namespace Global.DAO

    Public Enum SetOptionEnum
        dbMaxLocksPerFile = 62
    End Enum

    Public Enum DatabaseOption
        dbMaxLocksPerFile = 62
    End Enum

    Public Enum UpdateTypeEnum
        dbUpdateRegular = 1
    End Enum

    Public Class DBEngine
        Public Overridable Function OpenDatabase(ByVal Name As String, Optional ByVal Options As Object = Nothing, Optional ByVal [ReadOnly] As Object = Nothing, Optional ByVal Connect As Object = Nothing) As Database
            Throw New NotImplementedException()
        End Function
        Public Sub SetOption(ByVal [Option] As Integer, ByVal Value As Object)
        End Sub
    End Class

    Public Class DBEngineClass
        Inherits DBEngine
    End Class

    Public Class Database
        Public Function OpenRecordset(ByVal Name As String, Optional ByVal Type As Object = Nothing, Optional ByVal Options As Object = Nothing, Optional ByVal LockEdit As Object = Nothing) As Recordset
            Throw New NotImplementedException()
        End Function
        Public Sub Execute(ByVal Query As String, Optional ByVal Options As Object = Nothing)
        End Sub
        Public Function CreateQueryDef(Optional ByVal Name As String = "", Optional ByVal SQLText As String = "") As QueryDef
            Throw New NotImplementedException()
        End Function
        Public ReadOnly Property TableDefs As TableDefs
            Get
                Throw New NotImplementedException()
            End Get
        End Property
        Public Sub Close()
        End Sub
    End Class

    Public Class TableDefs
        Public ReadOnly Property Count As Integer
            Get
                Return 0
            End Get
        End Property
        Default Public ReadOnly Property Item(ByVal Index As Object) As TableDef
            Get
                Return Nothing
            End Get
        End Property
    End Class

    Public Class TableDef
        Public Name As String
    End Class

    Public Class QueryDef
        Public ReadOnly Property Parameters As Parameters
            Get
                Return Nothing
            End Get
        End Property
        Public Function OpenRecordset(Optional ByVal Type As Object = Nothing, Optional ByVal Options As Object = Nothing, Optional ByVal LockEdit As Object = Nothing) As Recordset
            Return Nothing
        End Function
        Public Sub Close()
        End Sub
    End Class

    Public Class Parameters
        Default Public ReadOnly Property Item(ByVal Index As Object) As Parameter
            Get
                Return Nothing
            End Get
        End Property
    End Class

    Public Class Parameter
        Public Property Value As Object
    End Class

    Public Class Recordset
        Public ReadOnly Property Fields As Fields
            Get
                Return Nothing
            End Get
        End Property
        Public ReadOnly Property EOF As Boolean
            Get
                Return True
            End Get
        End Property
        Public ReadOnly Property RecordCount As Integer
            Get
                Return 0
            End Get
        End Property
        Public Sub AddNew()
        End Sub
        Public Sub Edit()
        End Sub
        Public Sub Update(Optional ByVal UpdateType As Integer = 1, Optional ByVal Force As Boolean = False)
        End Sub
        Public Sub Delete()
        End Sub
        Public Sub MoveNext()
        End Sub
        Public Sub MoveLast()
        End Sub
        Public Sub Close()
        End Sub
    End Class

    Public Class Fields
        Default Public ReadOnly Property Item(ByVal Index As Object) As Field
            Get
                Return Nothing
            End Get
        End Property
    End Class

    Public Class Field
        Public Property Value As Object
    End Class

End Namespace
