' Fills a clsPlayer with randomly drawn power-forward shot preferences and ratings, writing
' straight into the player passed in. Most values come from a two-step draw: a 1 to 100 roll into
' temp picks a band by cumulative thresholds, then a second Rnd picks a value inside that band.
' The five shot preferences are written with second argument 1 and rescaled to total 100. Shooting
' percentages and skill ratings are written with second argument 2, and the FGD and FG3 branches
' read the final preferences, so preferences must be set first. The rebound, block, steal and
' passing ratings also scale with m_dEuroSkillBudget, which this method only reads.
Option Strict Off
Option Explicit On
Partial Public Class CEuroGen
	
	'new PFG code
	Public Sub PFGenerator(ByVal oPlayer As clsPlayer)
		
		Dim temp As Short 'temp variable
		Dim sum As Short 'sum
		Dim i As Short
		Dim curPlayer As clsPlayer
		curPlayer = oPlayer
		
		'doesn't currently call on teams, just takes a player class
		
		sum = 0
		
		' Int(Rnd(1) * 100) + 1 gives a whole number from 1 to 100, and each threshold below is
		' cumulative, so the band for temp 36 to 65 (dunk 7 to 10) is taken 30% of the time.
		temp = CShort(Int(Rnd(1) * 100) + 1) 'prevents it from running many times in the loops
		
		'pref dunk
		If curPlayer.Height <= 74 Then 'specialbreak
			' Players at height 74 or under always get a dunk preference of 0; the roll in temp is
			' still drawn and is replaced before its next use.
			curPlayer.SetPrefDunk(0, 1)
		Else
			If temp <= 5 Then
				curPlayer.SetPrefDunk(0, 1)
			ElseIf temp <= 20 Then 
				curPlayer.SetPrefDunk(CShort(Int(Rnd(1) * 3) + 1), 1)
			ElseIf temp <= 35 Then 
				curPlayer.SetPrefDunk(CShort(Int(Rnd(1) * 3) + 4), 1)
			ElseIf temp <= 65 Then 
				curPlayer.SetPrefDunk(CShort(Int(Rnd(1) * 4) + 7), 1)
			ElseIf temp <= 80 Then 
				curPlayer.SetPrefDunk(CShort(Int(Rnd(1) * 5) + 11), 1)
			ElseIf temp <= 93 Then 
				curPlayer.SetPrefDunk(CShort(Int(Rnd(1) * 5) + 16), 1)
			Else
				' The highest band gives 21 to 24, so the dunk preference never exceeds 24, which
				' bounds the post cap below.
				curPlayer.SetPrefDunk(CShort(Int(Rnd(1) * 4) + 21), 1)
			End If
		End If
		
		'pref drive
		temp = CShort(Int(Rnd(1) * 100) + 1)
		If temp <= 10 Then
			curPlayer.SetPrefDrive(CShort(Int(Rnd(1) * 4) + 1), 1)
		ElseIf temp <= 50 Then 
			curPlayer.SetPrefDrive(CShort(Int(Rnd(1) * 2) + 5), 1)
		ElseIf temp <= 65 Then 
			curPlayer.SetPrefDrive(CShort(Int(Rnd(1) * 3) + 7), 1)
		ElseIf temp <= 85 Then 
			curPlayer.SetPrefDrive(CShort(Int(Rnd(1) * 4) + 10), 1)
		ElseIf temp <= 95 Then 
			curPlayer.SetPrefDrive(CShort(Int(Rnd(1) * 7) + 14), 1)
		Else
			curPlayer.SetPrefDrive(CShort(Int(Rnd(1) * 5) + 21), 1)
		End If
		' sum collects the raw drive, post, jumper and perimeter values but never dunk, because
		' dunk stays fixed and only the other four are rescaled into the room that 100 minus dunk
		' leaves.
		sum = CShort(sum + curPlayer.GetPrefDrive(1))
		
		'pref post
		temp = CShort(Int(Rnd(1) * 100) + 1)
		If temp <= 5 Then
			curPlayer.SetPrefPost(CShort(Int(Rnd(1) * 9) + 1), 1)
		ElseIf temp <= 10 Then 
			curPlayer.SetPrefPost(CShort(Int(Rnd(1) * 5) + 10), 1)
		ElseIf temp <= 25 Then 
			curPlayer.SetPrefPost(CShort(Int(Rnd(1) * 6) + 15), 1)
		ElseIf temp <= 35 Then 
			curPlayer.SetPrefPost(CShort(Int(Rnd(1) * 5) + 21), 1)
		ElseIf temp <= 50 Then 
			curPlayer.SetPrefPost(CShort(Int(Rnd(1) * 4) + 26), 1)
		ElseIf temp <= 65 Then 
			curPlayer.SetPrefPost(CShort(Int(Rnd(1) * 6) + 30), 1)
		ElseIf temp <= 75 Then 
			curPlayer.SetPrefPost(CShort(Int(Rnd(1) * 5) + 36), 1)
		ElseIf temp <= 85 Then 
			curPlayer.SetPrefPost(CShort(Int(Rnd(1) * 10) + 41), 1)
		ElseIf temp <= 90 Then 
			curPlayer.SetPrefPost(CShort(Int(Rnd(1) * 10) + 51), 1)
		ElseIf temp <= 95 Then 
			curPlayer.SetPrefPost(CShort(Int(Rnd(1) * 10) + 61), 1)
		Else
			curPlayer.SetPrefPost(CShort(Int(Rnd(1) * 10) + 71), 1)
		End If
		'-------------------------------
		'New code to prevent players from having absurdly high PGDs and invalid PPDs
		'by putting the code in here, the loop ensures that it always reworks the PPD
		If curPlayer.GetPrefDunk(1) >= 20 Then
			' With dunk at 20 or more, post is cut so that post plus dunk is at most 60; for
			' example dunk 22 and post 45 become post 38. Since dunk tops out at 24, a cut post is
			' never below 36.
			If CShort(curPlayer.GetPrefPost(1) + curPlayer.GetPrefDunk(1)) > 60 Then
				curPlayer.SetPrefPost(CShort(60 - curPlayer.GetPrefDunk(1)), 1)
			End If
		End If
		'--------------------------------
		sum = CShort(sum + curPlayer.GetPrefPost(1))
		
		'pref jumper
		temp = CShort(Int(Rnd(1) * 100) + 1)
		If temp <= 10 Then
			' The lowest jumper band starts at 10, so the jumper value and thus sum are always at
			' least 10, which keeps the division by sum during rescaling away from zero.
			curPlayer.SetPrefJumper(CShort(Int(Rnd(1) * 11) + 10), 1)
		ElseIf temp <= 20 Then 
			curPlayer.SetPrefJumper(CShort(Int(Rnd(1) * 10) + 21), 1)
		ElseIf temp <= 30 Then 
			curPlayer.SetPrefJumper(CShort(Int(Rnd(1) * 10) + 31), 1)
		ElseIf temp <= 50 Then 
			curPlayer.SetPrefJumper(CShort(Int(Rnd(1) * 10) + 41), 1)
		ElseIf temp <= 62 Then 
			curPlayer.SetPrefJumper(CShort(Int(Rnd(1) * 3) + 51), 1)
		ElseIf temp <= 73 Then 
			curPlayer.SetPrefJumper(CShort(Int(Rnd(1) * 3) + 54), 1)
		ElseIf temp <= 84 Then 
			curPlayer.SetPrefJumper(CShort(Int(Rnd(1) * 6) + 57), 1)
		ElseIf temp <= 95 Then 
			curPlayer.SetPrefJumper(CShort(Int(Rnd(1) * 8) + 63), 1)
		Else
			curPlayer.SetPrefJumper(CShort(Int(Rnd(1) * 11) + 70), 1)
		End If
		sum = CShort(sum + curPlayer.GetPrefJumper(1))
		
		'pref perim
		temp = CShort(Int(Rnd(1) * 100) + 1)
		If temp <= 50 Then
			curPlayer.SetPrefPerim(0, 1)
		ElseIf temp <= 70 Then 
			curPlayer.SetPrefPerim(CShort(Int(Rnd(1) * 2) + 1), 1)
		ElseIf temp <= 85 Then 
			curPlayer.SetPrefPerim(CShort(Int(Rnd(1) * 8) + 3), 1)
		ElseIf temp <= 90 Then 
			curPlayer.SetPrefPerim(CShort(Int(Rnd(1) * 10) + 11), 1)
		ElseIf temp <= 95 Then 
			curPlayer.SetPrefPerim(CShort(Int(Rnd(1) * 10) + 21), 1)
		Else
			curPlayer.SetPrefPerim(CShort(Int(Rnd(1) * 10) + 31), 1)
		End If
		sum = CShort(sum + curPlayer.GetPrefPerim(1))
		
		'process sum
		curPlayer.SetPrefDrive(CShort(Int(curPlayer.GetPrefDrive(1) / sum * (100 - curPlayer.GetPrefDunk(1))) ), 1)
		' Drive above, and post and perimeter here, are each scaled to their share of sum times
		' 100 minus dunk and truncated by Int. For example dunk 10, drive 5, post 30, jumper 50
		' and perimeter 0 give sum 85, drive Int(5/85*90) = 5 and post Int(30/85*90) = 31.
		curPlayer.SetPrefPost(CShort(Int(curPlayer.GetPrefPost(1) / sum * (100 - curPlayer.GetPrefDunk(1))) ), 1)
		curPlayer.SetPrefPerim(CShort(Int(curPlayer.GetPrefPerim(1) / sum * (100 - curPlayer.GetPrefDunk(1))) ), 1)
		' Jumper takes whatever is left rather than its own scaled share, which absorbs the
		' truncation so the five preferences total exactly 100; in the example above jumper
		' becomes 100 - 10 - 5 - 31 - 0 = 54.
		curPlayer.SetPrefJumper(CShort(100 - curPlayer.GetPrefDunk(1) - curPlayer.GetPrefDrive(1) - curPlayer.GetPrefPost(1) - curPlayer.GetPrefPerim(1)), 1)
		
		'FGD
		If curPlayer.GetPrefDunk(1) > 0 Then
			' This roll is drawn only when the final dunk preference is above 0; it gives FGD 80
			' to 89 with 35% odds and 90 to 98 otherwise.
			temp = CShort(Int(Rnd(1) * 100) + 1)
			If temp <= 35 Then
				curPlayer.SetFGD(CShort(Int(Rnd(1) * 10) + 80), 2)
			Else
				curPlayer.SetFGD(CShort(Int(Rnd(1) * 9) + 90), 2)
			End If
		Else
			' Players with no dunk preference, including every player at height 74 or under, get a
			' flat 70.
			curPlayer.SetFGD(70, 2)
		End If
		
		'FGI
		temp = CShort(Int(Rnd(1) * 100) + 1)
		If temp <= 1 Then
			curPlayer.SetFGI(CShort(Int(Rnd(1) * 5) + 35), 2)
		ElseIf temp <= 6 Then 
			curPlayer.SetFGI(CShort(Int(Rnd(1) * 5) + 40), 2)
		ElseIf temp <= 20 Then 
			curPlayer.SetFGI(CShort(Int(Rnd(1) * 5) + 45), 2)
		ElseIf temp <= 62 Then 
			curPlayer.SetFGI(CShort(Int(Rnd(1) * 5) + 55), 2)
		ElseIf temp <= 86 Then 
			curPlayer.SetFGI(CShort(Int(Rnd(1) * 5) + 57), 2)
		ElseIf temp <= 97 Then 
			curPlayer.SetFGI(CShort(Int(Rnd(1) * 5) + 60), 2)
		Else
			curPlayer.SetFGI(CShort(Int(Rnd(1) * 2) + 65), 2)
		End If
		
		'FGJ
		temp = CShort(Int(Rnd(1) * 100) + 1)
		If temp <= 3 Then
			curPlayer.SetFGJ(CShort(Int(Rnd(1) * 5) + 23), 2)
		ElseIf temp <= 15 Then 
			curPlayer.SetFGJ(CShort(Int(Rnd(1) * 5) + 28), 2)
		ElseIf temp <= 33 Then 
			curPlayer.SetFGJ(CShort(Int(Rnd(1) * 5) + 33), 2)
		ElseIf temp <= 66 Then 
			curPlayer.SetFGJ(CShort(Int(Rnd(1) * 5) + 38), 2)
		ElseIf temp <= 94 Then 
			curPlayer.SetFGJ(CShort(Int(Rnd(1) * 5) + 41), 2)
		Else
			curPlayer.SetFGJ(CShort(Int(Rnd(1) * 3) + 43), 2)
		End If
		
		'FG3
		If curPlayer.GetPrefPerim(1) > 0 Then
			' This test reads the perimeter preference after rescaling, so a small raw value can
			' be truncated to 0 first; raw 1 with sum 100 and dunk 20 gives Int(1/100*80) = 0 and
			' sends the player to the 1 to 3 branch.
			temp = CShort(Int(Rnd(1) * 100) + 1)
			If temp <= 0 Then
				curPlayer.SetFG3(CShort(Int(Rnd(1) * 5) + 1), 2)
			ElseIf temp <= 4 Then 
				curPlayer.SetFG3(CShort(Int(Rnd(1) * 5) + 5), 2)
			ElseIf temp <= 12 Then 
				curPlayer.SetFG3(CShort(Int(Rnd(1) * 5) + 10), 2)
			ElseIf temp <= 24 Then 
				curPlayer.SetFG3(CShort(Int(Rnd(1) * 5) + 15), 2)
			ElseIf temp <= 32 Then 
				curPlayer.SetFG3(CShort(Int(Rnd(1) * 5) + 20), 2)
			ElseIf temp <= 50 Then 
				curPlayer.SetFG3(CShort(Int(Rnd(1) * 5) + 25), 2)
			ElseIf temp <= 82 Then 
				curPlayer.SetFG3(CShort(Int(Rnd(1) * 5) + 30), 2)
			ElseIf temp <= 96 Then 
				curPlayer.SetFG3(CShort(Int(Rnd(1) * 5) + 35), 2)
			Else
				curPlayer.SetFG3(CShort(Int(Rnd(1) * 3) + 37), 2)
			End If
		Else
			curPlayer.SetFG3(CShort(Int(Rnd(1) * 3) + 1), 2)
		End If
		
		'FT
		temp = CShort(Int(Rnd(1) * 100) + 1)
		' FT lands between 40 and 89, and temp 41 to 71, 31% of rolls, gives 70 to 74.
		If temp <= 1 Then
			curPlayer.SetFT(CShort(Int(Rnd(1) * 5) + 40), 2)
		ElseIf temp <= 3 Then 
			curPlayer.SetFT(CShort(Int(Rnd(1) * 5) + 45), 2)
		ElseIf temp <= 6 Then 
			curPlayer.SetFT(CShort(Int(Rnd(1) * 5) + 50), 2)
		ElseIf temp <= 11 Then 
			curPlayer.SetFT(CShort(Int(Rnd(1) * 5) + 55), 2)
		ElseIf temp <= 21 Then 
			curPlayer.SetFT(CShort(Int(Rnd(1) * 5) + 60), 2)
		ElseIf temp <= 40 Then 
			curPlayer.SetFT(CShort(Int(Rnd(1) * 5) + 65), 2)
		ElseIf temp <= 71 Then 
			curPlayer.SetFT(CShort(Int(Rnd(1) * 5) + 70), 2)
		ElseIf temp <= 91 Then 
			curPlayer.SetFT(CShort(Int(Rnd(1) * 5) + 75), 2)
		ElseIf temp <= 96 Then 
			curPlayer.SetFT(CShort(Int(Rnd(1) * 5) + 80), 2)
		Else
			curPlayer.SetFT(CShort(Int(Rnd(1) * 5) + 85), 2)
		End If
		
		' Only indexes 1 to 6 are used: 1 to 5 hold the oreb, dreb, block, steal and passing draws
		' and later their percentage shares, and 6 holds their total.
		Dim qual(6) As Short 'quality array
		
		'determine quality
		
		For i = 1 To 6
			' qual(6) must start at 0 because the loop below adds the five draws into it.
			qual(i) = 0
		Next 
		
		qual(1) = CShort(Int(Rnd(1) * 22) + 10) 'oreb
		qual(2) = CShort(Int(Rnd(1) * 28) + 34) 'dreb
		qual(3) = CShort(Int(Rnd(1) * 20) + 1) 'block
		qual(4) = CShort(Int(Rnd(1) * 11) + 3) 'steal
		qual(5) = CShort(Int(Rnd(1) * 35) + 3) 'passing
		
		' The smallest possible total is 10 + 34 + 1 + 3 + 3 = 51, so the division below never
		' sees zero.
		For i = 1 To 5
			qual(6) = CShort(qual(6) + qual(i))
		Next 
		
		For i = 1 To 5
			' Each draw becomes its truncated percentage of the total, so the five shares add to
			' 100 or a little less; draws 12, 40, 5, 6 and 20 total 83, and oreb becomes
			' Int(12/83*100) = 14.
			qual(i) = CShort(Int(qual(i) / qual(6) * 100))
		Next 
		
		'APPLY m_dEuroSkillBudget
		curPlayer.SetOReb(CShort(Int(qual(1) / 100 * m_dEuroSkillBudget / 4.5 * 70 + 30) ), 2)
		' Each rating is 30 plus up to 70, scaled by the share and by m_dEuroSkillBudget over a per-stat divisor.
		' For example, qual(2) = 40 and m_dEuroSkillBudget = 11 gives 40/100*11/11*70+30 = 58. m_dEuroSkillBudget is not
		' assigned in this method, and with m_dEuroSkillBudget 0 all five ratings are 30.
		curPlayer.SetDReb(CShort(Int(qual(2) / 100 * m_dEuroSkillBudget / 11 * 70 + 30) ), 2)
		' Block and steal use smaller divisors than rebounding and passing, so the same share and
		' budget give a larger rating; share 50 with m_dEuroSkillBudget 7 gives 50/100*7/3.5*70+30
		' = 100 for block.
		curPlayer.SetBlock(CShort(Int(qual(3) / 100 * m_dEuroSkillBudget / 3.5 * 70 + 30) ), 2)
		curPlayer.SetSteal(CShort(Int(qual(4) / 100 * m_dEuroSkillBudget / 3 * 70 + 30) ), 2)
		curPlayer.SetPassing(CShort(Int(qual(5) / 100 * m_dEuroSkillBudget / 11 * 70 + 30) ), 2)
		
		'HANDLING
		temp = CShort(Int(Rnd(1) * 100) + 1)
		' Handling runs 36 to 62, and half of all rolls (temp up to 50) stay at 46 or below.
		If temp <= 5 Then
			curPlayer.SetHandling(CShort(Int(Rnd(1) * 3) + 36), 2)
		ElseIf temp <= 15 Then 
			curPlayer.SetHandling(CShort(Int(Rnd(1) * 2) + 39), 2)
		ElseIf temp <= 20 Then 
			curPlayer.SetHandling(CShort(Int(Rnd(1) * 2) + 41), 2)
		ElseIf temp <= 30 Then 
			curPlayer.SetHandling(CShort(Int(Rnd(1) * 2) + 43), 2)
		ElseIf temp <= 50 Then 
			curPlayer.SetHandling(CShort(Int(Rnd(1) * 2) + 45), 2)
		ElseIf temp <= 65 Then 
			curPlayer.SetHandling(CShort(Int(Rnd(1) * 2) + 47), 2)
		ElseIf temp <= 80 Then 
			curPlayer.SetHandling(CShort(Int(Rnd(1) * 2) + 49), 2)
		ElseIf temp <= 85 Then 
			curPlayer.SetHandling(CShort(Int(Rnd(1) * 3) + 51), 2)
		ElseIf temp <= 90 Then 
			curPlayer.SetHandling(CShort(Int(Rnd(1) * 4) + 54), 2)
		Else
			curPlayer.SetHandling(CShort(Int(Rnd(1) * 5) + 58), 2)
		End If
		
		'DRAWFOUL
		temp = CShort(Int(Rnd(1) * 100) + 1)
		' Draw foul runs 5 to 25, and temp above 91, 9% of rolls, is the only way past 19.
		If temp <= 25 Then
			curPlayer.SetDrawFoul(CShort(Int(Rnd(1) * 5) + 5), 2)
		ElseIf temp <= 60 Then 
			curPlayer.SetDrawFoul(CShort(Int(Rnd(1) * 5) + 10), 2)
		ElseIf temp <= 91 Then 
			curPlayer.SetDrawFoul(CShort(Int(Rnd(1) * 5) + 15), 2)
		Else
			curPlayer.SetDrawFoul(CShort(Int(Rnd(1) * 6) + 20), 2)
		End If
		
		'DISCIPLINE
		temp = CShort(Int(Rnd(1) * 100) + 1)
		' A 3% roll gives the wide range 30 to 99; every other roll gives 50 to 74.
		If temp <= 3 Then
			curPlayer.SetDiscipline(CShort(Int(Rnd(1) * 70) + 30), 2)
		Else
			curPlayer.SetDiscipline(CShort(Int(Rnd(1) * 25) + 50), 2)
		End If
		
		' This clears only the local reference; oPlayer and the caller's object keep every value
		' set above.
		curPlayer = Nothing
		
	End Sub
End Class
