''' <summary>
''' Holds clsTeam objects in a Collection keyed by TeamID, so callers can fetch or remove teams by
''' position or by that key.
''' </summary>
Public Class clsTeamList

    Private colTeams As New Collection

    Default Public ReadOnly Property Item(ByVal Index As Object) As clsTeam
        Get
        ' A missing key or out-of-range index returns Nothing instead of raising an error.
        On Error GoTo L0
        Item = colTeams.Item(Index)
Fin:
        Exit Property
L0:
        Item = Nothing
        GoTo Fin
        End Get
    End Property

    Public Sub Add(ByVal oTeam As clsTeam)

        ' Adding a second team with the same TeamID raises an error, because Collection keys must
        ' be unique.
        colTeams.Add(oTeam, oTeam.TeamID)

    End Sub

    Public Function Count() As Short
        Count = colTeams.Count
    End Function

    Public Sub Delete(ByVal Index As Object)
        colTeams.Remove(Index)
    End Sub

End Class
