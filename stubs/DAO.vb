' Stand-in for the DAO (Jet) COM library, which does not exist here. It holds only the types and
' members the program calls, and does their work over SQLite (Mono.Data.Sqlite): a database file is an
' SQLite file at the same path. Jet SQL the program sends that SQLite would not take (SELECT ... INTO ...
' IN "file", PARAMETERS query definitions, a table name that begins with a digit, the column
' Transaction) is translated here; the program's SQL text stays as it is.
Option Strict Off
Option Explicit On

Imports System.Collections.Generic
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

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
        ' Options (exclusive), ReadOnly and Connect (the Jet password) have no meaning for SQLite.
        Public Function OpenDatabase(ByVal Name As String, Optional ByVal Options As Object = Nothing, Optional ByVal [ReadOnly] As Object = Nothing, Optional ByVal Connect As Object = Nothing) As Database
            Dim sPath As String = Database.LocalPath(Name)
            ' DAO reports a missing file as its own trappable error (a COMException when called
            ' from .NET), not as this FileNotFoundException, so code that catches by exception
            ' type behaves differently here.
            If Not IO.File.Exists(sPath) Then Throw New IO.FileNotFoundException("Could not find file '" & Name & "'.", Name)
            Return New Database(sPath)
        End Function

        ' The program only ever raises the Jet lock limit, which SQLite does not have.
        Public Sub SetOption(ByVal [Option] As Integer, ByVal Value As Object)
        End Sub
    End Class

    Public Class DBEngineClass
        Inherits DBEngine
    End Class

    Public Class Database
        Friend Connection As SqliteConnection

        Friend Sub New(ByVal sPath As String)
            Connection = New SqliteConnection("Data Source=" & sPath & ";Version=3;Pooling=False")
            Connection.Open()
            Run("PRAGMA busy_timeout = 10000")
            Run("PRAGMA synchronous = OFF")
        End Sub

        ' Jet paths use "\" and any letter case; the file system here does not.
        Friend Shared Function LocalPath(ByVal sName As String) As String
            Dim sPath As String = sName.Replace("\"c, "/"c)
            Do While sPath.Contains("//")
                sPath = sPath.Replace("//", "/")
            Loop
            If IO.File.Exists(sPath) OrElse IO.Directory.Exists(sPath) Then Return sPath
            Dim sDir As String = IO.Path.GetDirectoryName(sPath)
            If String.IsNullOrEmpty(sDir) Then Return sPath
            sDir = LocalPath(sDir)
            If IO.Directory.Exists(sDir) Then
                For Each sEntry As String In IO.Directory.GetFileSystemEntries(sDir)
                    If String.Equals(IO.Path.GetFileName(sEntry), IO.Path.GetFileName(sPath), StringComparison.OrdinalIgnoreCase) Then Return sEntry
                Next
            End If
            Return IO.Path.Combine(sDir, IO.Path.GetFileName(sPath))
        End Function

        Friend Function Command(ByVal sSQL As String, ByVal oParameters As Dictionary(Of String, Object)) As SqliteCommand
            Dim oCommand As New SqliteCommand(sSQL, Connection)
            If oParameters IsNot Nothing Then
                For Each oPair As KeyValuePair(Of String, Object) In oParameters
                    oCommand.Parameters.AddWithValue(oPair.Key, If(oPair.Value Is Nothing, DBNull.Value, oPair.Value))
                Next
            End If
            Return oCommand
        End Function

        Friend Function Run(ByVal sSQL As String, Optional ByVal oParameters As Dictionary(Of String, Object) = Nothing) As Integer
            Using oCommand As SqliteCommand = Command(sSQL, oParameters)
                Return oCommand.ExecuteNonQuery()
            End Using
        End Function

        ' A name opens the table; anything that begins with SELECT is a query.
        Public Function OpenRecordset(ByVal Name As String, Optional ByVal Type As Object = Nothing, Optional ByVal Options As Object = Nothing, Optional ByVal LockEdit As Object = Nothing) As Recordset
            Return New Recordset(Me, Name, Nothing)
        End Function

        ' The program executes only Jet's table copy: SELECT [T].* INTO [T2] IN "file" FROM [T].
        ' The copy keeps T's declaration (keys, autonumbers, Yes/No and text collation) under the name T2.
        Public Sub Execute(ByVal Query As String, Optional ByVal Options As Object = Nothing)
            Dim oMatch As Match = Regex.Match(Query, "^\s*SELECT\s*\[?(\w+)\]?\.\*\s*INTO\s*\[?(\w+)\]?\s*IN\s*[""']([^""']+)[""']\s*FROM\s*\[?(\w+)\]?\s*;?\s*$", RegexOptions.IgnoreCase)
            If Not oMatch.Success Then
                Run(Recordset.Translate(Query))
                Exit Sub
            End If
            Dim sTarget As String = oMatch.Groups(2).Value
            Dim sSource As String = oMatch.Groups(4).Value
            Dim sCreate As String
            Using oCommand As SqliteCommand = Command("SELECT sql FROM sqlite_master WHERE type = 'table' AND name = @name COLLATE NOCASE", New Dictionary(Of String, Object) From {{"@name", sSource}})
                sCreate = CStr(oCommand.ExecuteScalar())
            End Using
            If sCreate Is Nothing Then Throw New InvalidOperationException("The table '" & sSource & "' does not exist.")
            sCreate = Regex.Replace(sCreate, "^\s*CREATE\s+TABLE\s+(\[[^\]]+\]|""[^""]+""|\S+?)\s*\(", "CREATE TABLE copyto.[" & sTarget & "] (", RegexOptions.IgnoreCase)
            Run("ATTACH DATABASE @file AS copyto", New Dictionary(Of String, Object) From {{"@file", LocalPath(oMatch.Groups(3).Value)}})
            Try
                Run(sCreate)
                Run("INSERT INTO copyto.[" & sTarget & "] SELECT * FROM main.[" & sSource & "]")
            Finally
                Run("DETACH DATABASE copyto")
            End Try
        End Sub

        Public Function CreateQueryDef(Optional ByVal Name As String = "", Optional ByVal SQLText As String = "") As QueryDef
            ' The Name argument is dropped, so a named query definition is never saved in the
            ' database as DAO would save it; each query definition here lives only in this object.
            Return New QueryDef(Me, SQLText)
        End Function

        Public ReadOnly Property TableDefs As TableDefs
            Get
                Dim colNames As New List(Of String)
                ' Tables named sqlite_ are left out and nothing stands in for Jet's system tables,
                ' whereas DAO's TableDefs also lists the MSys tables, so Count and index positions
                ' differ from a Jet file.
                Using oCommand As SqliteCommand = Command("SELECT name FROM sqlite_master WHERE type = 'table' AND name NOT LIKE 'sqlite_%' ORDER BY rowid", Nothing)
                    Using oReader As SqliteDataReader = oCommand.ExecuteReader()
                        Do While oReader.Read()
                            colNames.Add(oReader.GetString(0))
                        Loop
                    End Using
                End Using
                Return New TableDefs(colNames)
            End Get
        End Property

        Public Sub Close()
            If Connection IsNot Nothing Then
                Connection.Close()
                Connection.Dispose()
                Connection = Nothing
            End If
        End Sub
    End Class

    Public Class TableDefs
        Private colNames As List(Of String)

        Friend Sub New(ByVal colTables As List(Of String))
            colNames = colTables
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return colNames.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal Index As Object) As TableDef
            Get
                ' Only a numeric index works here, because a table name fails in CInt; DAO also
                ' looks a table up by its name.
                Return New TableDef(colNames(CInt(Index)))
            End Get
        End Property
    End Class

    Public Class TableDef
        Public ReadOnly Name As String

        Friend Sub New(ByVal sName As String)
            Name = sName
        End Sub
    End Class

    ' A Jet query definition: "PARAMETERS p1 Type, p2 Type; SELECT ... WHERE x = p1".
    Public Class QueryDef
        Private oDatabase As Database
        Private sQuery As String
        Private oParameters As New Parameters

        Friend Sub New(ByVal oDb As Database, ByVal sSQL As String)
            oDatabase = oDb
            sQuery = sSQL
            Dim oMatch As Match = Regex.Match(sSQL, "^\s*PARAMETERS\s+([^;]*);(.*)$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            If oMatch.Success Then
                sQuery = oMatch.Groups(2).Value
                For Each sDeclaration As String In oMatch.Groups(1).Value.Split(","c)
                    Dim sName As String = sDeclaration.Trim().Split(" "c)(0)
                    oParameters.Add(sName)
                    sQuery = Regex.Replace(sQuery, "(?<![\w@\[])" & Regex.Escape(sName) & "(?![\w\]])", "@" & sName, RegexOptions.IgnoreCase)
                Next
            End If
        End Sub

        Public ReadOnly Property Parameters As Parameters
            Get
                Return oParameters
            End Get
        End Property

        Public Function OpenRecordset(Optional ByVal Type As Object = Nothing, Optional ByVal Options As Object = Nothing, Optional ByVal LockEdit As Object = Nothing) As Recordset
            Dim colValues As New Dictionary(Of String, Object)
            For Each oParameter As Parameter In oParameters.List
                colValues.Add("@" & oParameter.Name, oParameter.Value)
            Next
            Return New Recordset(oDatabase, sQuery, colValues)
        End Function

        Public Sub Close()
        End Sub
    End Class

    Public Class Parameters
        Friend List As New List(Of Parameter)

        Friend Sub Add(ByVal sName As String)
            List.Add(New Parameter(sName))
        End Sub

        Default Public ReadOnly Property Item(ByVal Index As Object) As Parameter
            Get
                If TypeOf Index Is String Then
                    For Each oParameter As Parameter In List
                        If String.Equals(oParameter.Name, CStr(Index), StringComparison.OrdinalIgnoreCase) Then Return oParameter
                    Next
                    Throw New IndexOutOfRangeException("Item not found in this collection: " & CStr(Index))
                End If
                Return List(CInt(Index))
            End Get
        End Property
    End Class

    Public Class Parameter
        Public ReadOnly Name As String
        Public Value As Object

        Friend Sub New(ByVal sName As String)
            Name = sName
        End Sub
    End Class

    ' The rows are read when the recordset opens, so no reader stays open on the file and another
    ' handle can write to it. AddNew, Edit and Delete write through to the table at once by rowid.
    Public Class Recordset
        Private oDatabase As Database
        Private sTable As String
        Private colRows As New List(Of Dictionary(Of String, Object))
        Private iPosition As Integer
        Private colBuffer As Dictionary(Of String, Object)
        Private bAdding As Boolean
        Private oFields As Fields

        Private Const RowIdName As String = "__rowid"

        Friend Sub New(ByVal oDb As Database, ByVal sSource As String, ByVal colParameters As Dictionary(Of String, Object))
            oDatabase = oDb
            oFields = New Fields(Me)
            Dim sSQL As String = sSource.Trim()
            If Not sSQL.StartsWith("SELECT", StringComparison.OrdinalIgnoreCase) Then
                sTable = sSQL.Trim("["c, "]"c)
                sSQL = "SELECT * FROM [" & sTable & "]"
            Else
                sSQL = Translate(sSQL)
                Dim oFrom As Match = Regex.Match(sSQL, "\bFROM\s+(\[[^\]]+\]|\w+)", RegexOptions.IgnoreCase)
                sTable = oFrom.Groups(1).Value.Trim("["c, "]"c)
            End If
            sSQL = Regex.Replace(sSQL, "^SELECT\s", "SELECT [" & sTable & "].rowid AS " & RowIdName & ", ", RegexOptions.IgnoreCase)
            Using oCommand As SqliteCommand = oDatabase.Command(sSQL, colParameters)
                Using oReader As SqliteDataReader = oCommand.ExecuteReader()
                    Do While oReader.Read()
                        Dim colRow As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
                        For i As Integer = 0 To oReader.FieldCount - 1
                            If Not colRow.ContainsKey(oReader.GetName(i)) Then colRow.Add(oReader.GetName(i), ReadValue(oReader, i))
                        Next
                        colRows.Add(colRow)
                    Loop
                End Using
            End Using
        End Sub

        ' Values come back typed by the column's declaration (Yes/No as Boolean), NULL as DBNull.
        Private Shared Function ReadValue(ByVal oReader As SqliteDataReader, ByVal i As Integer) As Object
            If oReader.IsDBNull(i) Then Return DBNull.Value
            Try
                Return oReader.GetValue(i)
            Catch ex As FormatException
                Return oReader.GetString(i)
            Catch ex As InvalidCastException
                Return oReader.GetString(i)
            End Try
        End Function

        ' Jet SQL that SQLite reads otherwise: a table named with a leading digit, the keyword
        ' Transaction as a column name.
        Friend Shared Function Translate(ByVal sSQL As String) As String
            sSQL = Regex.Replace(sSQL, "\b(FROM|INTO|JOIN)\s+(\d\w*)", "$1 [$2]", RegexOptions.IgnoreCase)
            sSQL = Regex.Replace(sSQL, "(?<![\[\w])Transaction(?![\]\w])", "[Transaction]", RegexOptions.IgnoreCase)
            Return sSQL
        End Function

        Public ReadOnly Property Fields As Fields
            Get
                Return oFields
            End Get
        End Property

        Public ReadOnly Property EOF As Boolean
            Get
                Return iPosition >= colRows.Count
            End Get
        End Property

        Public ReadOnly Property RecordCount As Integer
            Get
                ' Every row is read when the recordset opens, so this is the full count at once;
                ' for a dynaset or snapshot, DAO gives only the rows accessed so far until
                ' MoveLast.
                Return colRows.Count
            End Get
        End Property

        Friend Function GetValue(ByVal sName As String) As Object
            If colBuffer IsNot Nothing AndAlso colBuffer.ContainsKey(sName) Then Return colBuffer(sName)
            If bAdding Then Return DBNull.Value
            If EOF Then Throw New InvalidOperationException("No current record.")
            Dim colRow As Dictionary(Of String, Object) = colRows(iPosition)
            If Not colRow.ContainsKey(sName) Then Throw New IndexOutOfRangeException("Item not found in this collection: " & sName)
            Return colRow(sName)
        End Function

        Friend Sub SetValue(ByVal sName As String, ByVal oValue As Object)
            If colBuffer Is Nothing Then Throw New InvalidOperationException("Update or CancelUpdate without AddNew or Edit.")
            If TypeOf oValue Is Field Then oValue = DirectCast(oValue, Field).Value
            colBuffer(sName) = oValue
        End Sub

        Public Sub AddNew()
            colBuffer = New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
            bAdding = True
        End Sub

        Public Sub Edit()
            If EOF Then Throw New InvalidOperationException("No current record.")
            colBuffer = New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
            bAdding = False
        End Sub

        Public Sub Update(Optional ByVal UpdateType As Integer = UpdateTypeEnum.dbUpdateRegular, Optional ByVal Force As Boolean = False)
            If colBuffer Is Nothing Then Throw New InvalidOperationException("Update or CancelUpdate without AddNew or Edit.")
            Dim colParameters As New Dictionary(Of String, Object)
            Dim colNames As New List(Of String)
            Dim i As Integer = 0
            For Each oPair As KeyValuePair(Of String, Object) In colBuffer
                colNames.Add("[" & oPair.Key & "]")
                colParameters.Add("@p" & i, oPair.Value)
                i = i + 1
            Next
            ' A row added here is written to the table but not appended to the rows this recordset
            ' read, so RecordCount stays the same and moving can't reach the new row, unlike a DAO
            ' dynaset, which shows added rows at its end.
            If bAdding Then
                Dim colMarks As New List(Of String)(colParameters.Keys)
                If colNames.Count = 0 Then
                    oDatabase.Run("INSERT INTO [" & sTable & "] DEFAULT VALUES")
                Else
                    oDatabase.Run("INSERT INTO [" & sTable & "] (" & String.Join(", ", colNames) & ") VALUES (" & String.Join(", ", colMarks) & ")", colParameters)
                End If
            ElseIf colNames.Count > 0 Then
                Dim colSets As New List(Of String)
                For i = 0 To colNames.Count - 1
                    colSets.Add(colNames(i) & " = @p" & i)
                Next
                colParameters.Add("@rowid", colRows(iPosition)(RowIdName))
                oDatabase.Run("UPDATE [" & sTable & "] SET " & String.Join(", ", colSets) & " WHERE rowid = @rowid", colParameters)
                For Each oPair As KeyValuePair(Of String, Object) In colBuffer
                    colRows(iPosition)(oPair.Key) = oPair.Value
                Next
            End If
            colBuffer = Nothing
            bAdding = False
        End Sub

        ' The deleted row stays current until MoveNext, as in DAO.
        Public Sub Delete()
            If EOF Then Throw New InvalidOperationException("No current record.")
            ' The row stays in the list, so its fields still read back their old values after the
            ' delete; DAO raises an error on reading a deleted record.
            oDatabase.Run("DELETE FROM [" & sTable & "] WHERE rowid = @rowid", New Dictionary(Of String, Object) From {{"@rowid", colRows(iPosition)(RowIdName)}})
        End Sub

        Public Sub MoveNext()
            If EOF Then Throw New InvalidOperationException("No current record.")
            iPosition = iPosition + 1
        End Sub

        Public Sub MoveLast()
            ' On an empty recordset this only leaves EOF True, where DAO raises a "No current
            ' record" error.
            iPosition = Math.Max(colRows.Count - 1, 0)
        End Sub

        Public Sub Close()
            colRows.Clear()
            colBuffer = Nothing
        End Sub
    End Class

    Public Class Fields
        Private oRecordset As Recordset

        Friend Sub New(ByVal oOwner As Recordset)
            oRecordset = oOwner
        End Sub

        Default Public ReadOnly Property Item(ByVal Index As Object) As Field
            Get
                Return New Field(oRecordset, CStr(Index))
            End Get
        End Property
    End Class

    Public Class Field
        Private oRecordset As Recordset
        Public ReadOnly Name As String

        Friend Sub New(ByVal oOwner As Recordset, ByVal sName As String)
            oRecordset = oOwner
            Name = sName
        End Sub

        Public Property Value As Object
            Get
                Return oRecordset.GetValue(Name)
            End Get
            Set(ByVal oValue As Object)
                oRecordset.SetValue(Name, oValue)
            End Set
        End Property
    End Class

End Namespace
