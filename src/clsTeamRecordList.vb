''' <summary>
''' Keeps clsTeamRecord objects in a Collection keyed by TeamID as text; Item returns Nothing when
''' no key or position matches, while Add throws on a repeated TeamID.
''' </summary>
Public Class clsTeamRecordList

    Private Col As Collection

    Public Sub New()
        MyBase.New()
        Col = New Collection

    End Sub

    Default Public ReadOnly Property Item(ByVal Index) As clsTeamRecord
        Get
        On Error GoTo Err_Renamed

        Return Col.Item(Index)
Err_Renamed:
        Item = Nothing

        End Get
    End Property

    Public Sub Add(ByVal oTeams As clsTeamRecord)
        Col.Add(oTeams, CStr(oTeams.TeamID))
    End Sub

    Public Function Count() As Short
        Count = Col.Count
    End Function

    Public Sub Delete(ByVal Index)
        Col.Remove(Index)
    End Sub

End Class
