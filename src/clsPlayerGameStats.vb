''' <summary>
''' Keeps clsGameStat objects in a Collection keyed by each one's GetGameID; Item returns Nothing
''' for an unknown key or position, and Add skips any object whose insertion raises an error, such
''' as a repeated ID.
''' </summary>
Public Class clsPlayerGameStats
    Private Col As Collection

    Public Sub New()
        MyBase.New()
        Col = New Collection

    End Sub

    Public Function Item(ByVal Index) As clsGameStat
        On Error GoTo Err_Renamed

        Return Col.Item(Index)
Err_Renamed:
        Item = Nothing

    End Function

    Public Sub Add(ByVal oGameStat As clsGameStat)
        On Error GoTo Err_Renamed

        Col.Add(oGameStat, oGameStat.GetGameID)
Err_Renamed:

    End Sub

    Public Function Count() As Short
        Count = Col.Count
    End Function

    Public Sub Delete(ByVal Index)
        Col.Remove(Index)
    End Sub

End Class
