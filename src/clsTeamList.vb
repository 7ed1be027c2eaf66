Public Class clsTeamList

    Private gmv As New Collection

    Default Public ReadOnly Property Item(ByVal Index As Object) As clsTeam
        Get
        ' Positions start at 1; an absent key or position yields Nothing, not an error.
        On Error GoTo L0
        Item = gmv.Item(Index)
Fin:
        Exit Property
L0:
        Item = Nothing
        GoTo Fin
        End Get
    End Property

    Public Sub Add(ByVal oTeam As clsTeam)

        ' Adding a duplicate TeamID raises an error.
        gmv.Add(oTeam, oTeam.TeamID)

    End Sub

    Public Function Count() As Short
        Count = gmv.Count
    End Function

    Public Sub Delete(ByVal Index As Object)
        gmv.Remove(Index)
    End Sub

End Class
