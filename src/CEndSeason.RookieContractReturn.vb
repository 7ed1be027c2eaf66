' Scores a player against their current team, and turns that score into a new contract demand. The
' score grows with low attitude ratings, a losing team and few minutes played. The method reads
' the player and team indexes from the shared fields PlayerNum and TeamNum, which must be set
' before it runs. It leaves its answer in NewDemand.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Partial Public Class CEndSeason
	
	''' <summary>
	''' Holds the method's result; 100000000 is stored whenever no amount within the range is
	''' chosen.
	''' </summary>
	Dim NewDemand As Integer
	''' <summary>
	''' Indexes both PlayerList and CurrentStatsList, so those two lists must line up by position.
	''' </summary>
	Dim PlayerNum As Short
	Dim TeamNum As Short
	
	Private Sub DecideOnRookieContractReturningPlayer()
		
		' Stays 0 when no attitude threshold is met; the later additions can raise it to at most
		' 7.
		Dim Interest As Short
		
		
		'Order Of Things
		'1. Find out Interest Level this off-season for
		'   current team based on ATT/PFW
		'4. Determine $ - between min amt accepted and current demands
		
		'Attitude sets the starting interest level
		If PlayerList.Item(PlayerNum).AttitudeC <= 10 Or PlayerList.Item(PlayerNum).AttitudeT <= 10 Or PlayerList.Item(PlayerNum).AttitudeO <= 20 Then
			' Any single low rating is enough, since the checks are joined with Or and the
			' stricter band is tested first.
			Interest = 2 'Not Very Good
		ElseIf PlayerList.Item(PlayerNum).AttitudeC <= 20 Or PlayerList.Item(PlayerNum).AttitudeT <= 20 Or PlayerList.Item(PlayerNum).AttitudeO <= 40 Then 
			Interest = 1 'Not So Good
		End If
		
		'Interest Determine
		'Player for Winner
		If PlayerList.Item(PlayerNum).PlayForWinner >= 80 Then
			If TeamList.Item(TeamNum).WinPct >= 400 And TeamList.Item(TeamNum).WinPct < 500 Then
				Interest = Interest + 2
			ElseIf TeamList.Item(TeamNum).WinPct < 400 Then 
				Interest = Interest + 3
			End If
		ElseIf PlayerList.Item(PlayerNum).PlayForWinner >= 60 And PlayerList.Item(PlayerNum).PlayForWinner < 80 Then 
			If TeamList.Item(TeamNum).WinPct >= 400 And TeamList.Item(TeamNum).WinPct < 500 Then
				Interest = Interest + 1
			ElseIf TeamList.Item(TeamNum).WinPct < 400 Then 
				Interest = Interest + 2
			End If
		ElseIf PlayerList.Item(PlayerNum).PlayForWinner >= 40 And PlayerList.Item(PlayerNum).PlayForWinner < 60 Then 
			If TeamList.Item(TeamNum).WinPct < 400 Then
				Interest = Interest + 1
			End If
		ElseIf PlayerList.Item(PlayerNum).PlayForWinner >= 20 And PlayerList.Item(PlayerNum).PlayForWinner < 40 Then 
			If TeamList.Item(TeamNum).WinPct < 300 Then
				Interest = Interest + 1
			End If
		End If
		'Playing Time
		If PlayerList.Item(PlayerNum).PlayingTime >= 80 Then
			' Points are added only when InjuryID is 0, so few minutes while injured add nothing.
			If CurrentStatsList.Item(PlayerNum).MPG < 25 And PlayerList.Item(PlayerNum).InjuryID = 0 Then
				Interest = Interest + 2
			End If
		ElseIf PlayerList.Item(PlayerNum).PlayingTime >= 60 And PlayerList.Item(PlayerNum).PlayingTime < 80 Then
			If CurrentStatsList.Item(PlayerNum).MPG < 15 And PlayerList.Item(PlayerNum).InjuryID = 0 Then
				Interest = Interest + 1
			End If
		ElseIf PlayerList.Item(PlayerNum).PlayingTime >= 40 And PlayerList.Item(PlayerNum).PlayingTime < 60 Then 
			If CurrentStatsList.Item(PlayerNum).MPG < 10 And PlayerList.Item(PlayerNum).InjuryID = 0 Then
				Interest = Interest + 1
			End If
		End If
		
		'4. Now decide on a $ to offer them
		If PlayerList.Item(PlayerNum).ChancesLeft > 0 Then
			If Interest <= 4 Then
				' The multiplier runs from 0.10 to 0.99; with a minimum of 1,000,000, a demand of
				' 2,000,000 and Int(Rnd*90) giving 45, the result is 1,550,000.
				NewDemand = PlayerList.Item(PlayerNum).MinimumAccepting + (PlayerList.Item(PlayerNum).CurrentDemand - PlayerList.Item(PlayerNum).MinimumAccepting) * ((VB.Int(Rnd() * 90) + 10) / 100)
			Else 
				NewDemand = 100000000
			End If
		Else 
			NewDemand = 100000000
		End If
		
	End Sub
	
	
	
End Class
