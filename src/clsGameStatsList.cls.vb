' Keeps clsGameStat objects in a Collection keyed by each one's PlayerID as a string, so a player
' can appear only once.
Option Explicit On

Public Class clsGameStatsList
    Private colGameStats As New Collection

    Public Function Item(ByVal Index As Object) As clsGameStat
        On Error GoTo ErrHandler

        Item = CType(colGameStats.Item(Index), clsGameStat)

        On Error GoTo 0
        Exit Function

ErrHandler:
        Item = Nothing
    End Function

    Public Sub Add(ByVal oGameStat As clsGameStat)
        ' A second object with the same PlayerID makes Add raise rather than replace the first.
        colGameStats.Add(oGameStat, CStr(oGameStat.PlayerID))
    End Sub

    Public Function Count() As Short
        Count = CShort(colGameStats.Count)
    End Function

    Public Sub Delete(ByVal Index As Object)
        colGameStats.Remove(Index)
    End Sub

End Class
