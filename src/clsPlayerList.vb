''' <summary>
''' Keeps players in a Collection keyed by each PlayerID converted to text, and Item looks up by
''' position or key, returning Nothing instead of raising when nothing matches.
''' </summary>
Public Class clsPlayerList
	Dim moPlayers As New Collection
	Default Public ReadOnly Property Item(ByVal Index As Object) As clsPlayer
	    Get
		On Error GoTo RetNothing

		Item = moPlayers.Item(Index)
		Exit Property
RetNothing:
		Item = Nothing
	    End Get
	End Property
	Public Sub Add(ByVal oPlayer As clsPlayer)
		moPlayers.Add(oPlayer, CStr(oPlayer.PlayerID))
	End Sub
	Public Function Count() As Short
		Count = moPlayers.Count()
	End Function
   	Public Sub Delete(ByVal Index As Object)
		moPlayers.Remove(Index)
	End Sub

End Class
