' Randomly builds a player's shot-selection mix and a set of ratings on the given clsPlayer. Each
' block rolls a percentile from 1 to 100, walks a ladder of cumulative thresholds to pick a tier,
' and then draws uniformly inside that tier. Shot preferences are written with argument 1 and
' ratings with argument 2. Order matters: the shot preferences are rescaled to a 100-point split
' before the FGD and FG3 steps read them back. The rebound, block, steal and passing ratings are
' scaled by the class field m_dEuroSkillBudget.
Option Strict Off
Option Explicit On

Imports ESELLERATECONTROL365Lib

Partial Public Class CEuroGen

	Public Sub SGGenerator(ByVal oPlayer As clsPlayer)
		'Generates Random Skill Group Ratings for Game @ 100
		Dim z As Short
		Dim i As Short
		Dim total As Short
		Dim ByTemp(6) As Short
		Dim p As clsPlayer

		p = oPlayer

		total = 0
		' The Height check comes first, so a player at 74 or under gets dunk 0 whatever the roll
		' is. Otherwise i <= 15 is a 15% chance of 0, i <= 55 is a further 40%, and so on.
		i = CShort(Int(Rnd() * 100) + 1)
		If p.Height <= 74 Then
			Call p.SetPrefDunk(0, 1)
		ElseIf i <= 15 Then
			Call p.SetPrefDunk(0, 1)
		ElseIf i <= 55 Then
			Call p.SetPrefDunk(CShort(Int(Rnd() * 2) + 1), 1)
		ElseIf i <= 81 Then
			Call p.SetPrefDunk(CShort(Int(Rnd() * 3) + 3), 1)
		ElseIf i <= 92 Then
			Call p.SetPrefDunk(CShort(Int(Rnd() * 3) + 6), 1)
		ElseIf i <= 97 Then
			Call p.SetPrefDunk(CShort(Int(Rnd() * 2) + 9), 1)
		Else
			Call p.SetPrefDunk(CShort(Int(Rnd() * 5) + 11), 1)
		End If

		i = CShort(Int(Rnd() * 100) + 1)
		If i <= 5 Then
			Call p.SetPrefDrive(CShort(Int(Rnd() * 5) + 6), 1)
		ElseIf i <= 20 Then
			Call p.SetPrefDrive(CShort(Int(Rnd() * 5) + 10), 1)
		ElseIf i <= 35 Then
			Call p.SetPrefDrive(CShort(Int(Rnd() * 4) + 13), 1)
		ElseIf i <= 45 Then
			Call p.SetPrefDrive(CShort(Int(Rnd() * 3) + 17), 1)
		ElseIf i <= 55 Then
			Call p.SetPrefDrive(CShort(Int(Rnd() * 2) + 20), 1)
		ElseIf i <= 75 Then
			Call p.SetPrefDrive(CShort(Int(Rnd() * 3) + 22), 1)
		ElseIf i <= 90 Then
			Call p.SetPrefDrive(CShort(Int(Rnd() * 3) + 25), 1)
		ElseIf i <= 95 Then
			Call p.SetPrefDrive(CShort(Int(Rnd() * 4) + 29), 1)
		Else
			Call p.SetPrefDrive(CShort(Int(Rnd() * 8) + 33), 1)
		End If
		' Dunk is left out of total and is taken off the top later. Every drive tier starts at 6
		' or more and every jumper tier at 20 or more, so total is at least 26 and the later
		' divisions never divide by zero.
		total = total + p.GetPrefDrive(1)

		i = CShort(Int(Rnd() * 100) + 1)
		If i <= 25 Then
			Call p.SetPrefPost(0, 1)
		ElseIf i <= 60 Then
			Call p.SetPrefPost(CShort(Int(Rnd() * 2) + 1), 1)
		ElseIf i <= 80 Then
			Call p.SetPrefPost(CShort(Int(Rnd() * 2) + 3), 1)
		ElseIf i <= 90 Then
			Call p.SetPrefPost(CShort(Int(Rnd() * 2) + 5), 1)
		ElseIf i <= 95 Then
			Call p.SetPrefPost(CShort(Int(Rnd() * 4) + 7), 1)
		ElseIf i <= 98 Then
			Call p.SetPrefPost(CShort(Int(Rnd() * 4) + 11), 1)
		Else
			Call p.SetPrefPost(CShort(Int(Rnd() * 20) + 16), 1)
		End If
		total = total + p.GetPrefPost(1)

		i = CShort(Int(Rnd() * 100) + 1)
		If i <= 5 Then
			Call p.SetPrefJumper(CShort(Int(Rnd() * 5) + 20), 1)
		ElseIf i <= 10 Then
			Call p.SetPrefJumper(CShort(Int(Rnd() * 5) + 25), 1)
		ElseIf i <= 15 Then
			Call p.SetPrefJumper(CShort(Int(Rnd() * 5) + 30), 1)
		ElseIf i <= 25 Then
			Call p.SetPrefJumper(CShort(Int(Rnd() * 5) + 35), 1)
		ElseIf i <= 40 Then
			Call p.SetPrefJumper(CShort(Int(Rnd() * 6) + 40), 1)
		ElseIf i <= 55 Then
			Call p.SetPrefJumper(CShort(Int(Rnd() * 5) + 46), 1)
		ElseIf i <= 65 Then
			Call p.SetPrefJumper(CShort(Int(Rnd() * 4) + 51), 1)
		ElseIf i <= 75 Then
			Call p.SetPrefJumper(CShort(Int(Rnd() * 5) + 55), 1)
		ElseIf i <= 85 Then
			Call p.SetPrefJumper(CShort(Int(Rnd() * 4) + 60), 1)
		ElseIf i <= 90 Then
			Call p.SetPrefJumper(CShort(Int(Rnd() * 5) + 64), 1)
		ElseIf i <= 95 Then
			Call p.SetPrefJumper(CShort(Int(Rnd() * 3) + 69), 1)
		Else
			Call p.SetPrefJumper(CShort(Int(Rnd() * 4) + 72), 1)
		End If
		total = total + p.GetPrefJumper(1)

		i = CShort(Int(Rnd() * 100) + 1)
		If i <= 5 Then
			Call p.SetPrefPerim(CShort(Int(Rnd() * 5) + 1), 1)
		ElseIf i <= 15 Then
			Call p.SetPrefPerim(CShort(Int(Rnd() * 4) + 6), 1)
		ElseIf i <= 25 Then
			Call p.SetPrefPerim(CShort(Int(Rnd() * 6) + 10), 1)
		ElseIf i <= 35 Then
			Call p.SetPrefPerim(CShort(Int(Rnd() * 5) + 16), 1)
		ElseIf i <= 45 Then
			Call p.SetPrefPerim(CShort(Int(Rnd() * 4) + 21), 1)
		ElseIf i <= 55 Then
			Call p.SetPrefPerim(CShort(Int(Rnd() * 4) + 24), 1)
		ElseIf i <= 65 Then
			Call p.SetPrefPerim(CShort(Int(Rnd() * 3) + 28), 1)
		ElseIf i <= 80 Then
			Call p.SetPrefPerim(CShort(Int(Rnd() * 5) + 31), 1)
		ElseIf i <= 90 Then
			Call p.SetPrefPerim(CShort(Int(Rnd() * 5) + 36), 1)
		Else
			Call p.SetPrefPerim(CShort(Int(Rnd() * 10) + 41), 1)
		End If
		total = total + p.GetPrefPerim(1)

		'Recalibrate According To DunkPct
		Call p.SetPrefDrive(CShort(Int(((p.GetPrefDrive(1) / total) * (100 - p.GetPrefDunk(1))))), 1)
		Call p.SetPrefPost(CShort(Int(((p.GetPrefPost(1) / total) * (100 - p.GetPrefDunk(1))))), 1)
		Call p.SetPrefPerim(CShort(Int(((p.GetPrefPerim(1) / total) * (100 - p.GetPrefDunk(1))))), 1)
		' Jumper takes whatever remains, so the truncation lost in the three Int calls ends up
		' here and the five preferences add up to exactly 100. For example, dunk 10, drive 20,
		' post 5, jumper 50, perim 25 give total 100. Then drive is 18, post Int(4.5) = 4, perim
		' Int(22.5) = 22, and jumper is 100 - 10 - 18 - 4 - 22 = 46.
		Call p.SetPrefJumper((100 - p.GetPrefDunk(1) - p.GetPrefDrive(1) - p.GetPrefPost(1) - p.GetPrefPerim(1)), 1)

		'FG
		If p.GetPrefDunk(1) > 0 Then
			' This reads the dunk preference after recalibration. Any player with a nonzero dunk
			' share gets FGD 80 to 98, and a player with none gets a flat 70.
			i = CShort(Int(Rnd() * 100) + 1)
			If i <= 35 Then
				Call p.SetFGD(CShort(Int(Rnd() * 10) + 80), 2)
			Else
				Call p.SetFGD(CShort(Int(Rnd() * 9) + 90), 2)
			End If
		Else
			Call p.SetFGD(70, 2)
		End If

		' FGI lands between 45 and 66 across the five tiers.
		i = CShort(Int(Rnd() * 100) + 1)
		If i <= 25 Then
			Call p.SetFGI(CShort(Int(Rnd() * 5) + 45), 2)
		ElseIf i <= 52 Then
			Call p.SetFGI(CShort(Int(Rnd() * 5) + 50), 2)
		ElseIf i <= 80 Then
			Call p.SetFGI(CShort(Int(Rnd() * 5) + 55), 2)
		ElseIf i <= 95 Then
			Call p.SetFGI(CShort(Int(Rnd() * 5) + 60), 2)
		Else
			Call p.SetFGI(CShort(Int(Rnd() * 2) + 65), 2)
		End If

		' FGJ ranges from 30 to 47. The top tier, 42 to 47, shares values with the 40 to 44 tier.
		i = CShort(Int(Rnd() * 100) + 1)
		If i <= 2 Then
			Call p.SetFGJ(CShort(Int(Rnd() * 5) + 30), 2)
		ElseIf i <= 38 Then
			Call p.SetFGJ(CShort(Int(Rnd() * 5) + 35), 2)
		ElseIf i <= 92 Then
			Call p.SetFGJ(CShort(Int(Rnd() * 5) + 40), 2)
		Else
			Call p.SetFGJ(CShort(Int(Rnd() * 6) + 42), 2)
		End If

		' Perimeter can be scaled down to 0 even though its raw weight was at least 1. For
		' example, Int(1 / 120 * 90) = 0, and then FG3 falls to 1 to 3.
		If p.GetPrefPerim(1) > 0 Then
			i = CShort(Int(Rnd() * 100) + 1)
			If i <= 2 Then
				Call p.SetFG3(CShort(Int(Rnd() * 5) + 20), 2)
			ElseIf i <= 8 Then
				Call p.SetFG3(CShort(Int(Rnd() * 5) + 25), 2)
			ElseIf i <= 42 Then
				Call p.SetFG3(CShort(Int(Rnd() * 5) + 30), 2)
			ElseIf i <= 92 Then
				Call p.SetFG3(CShort(Int(Rnd() * 5) + 35), 2)
			Else
				Call p.SetFG3(CShort(Int(Rnd() * 5) + 38), 2)
			End If
		Else
			Call p.SetFG3(CShort(Int(Rnd() * 3) + 1), 2)
		End If

		' FT ranges from 60 to 94, and most players fall between 70 and 89.
		i = CShort(Int(Rnd() * 100) + 1)
		If i <= 3 Then
			Call p.SetFT(CShort(Int(Rnd() * 5) + 60), 2)
		ElseIf i <= 6 Then
			Call p.SetFT(CShort(Int(Rnd() * 5) + 65), 2)
		ElseIf i <= 26 Then
			Call p.SetFT(CShort(Int(Rnd() * 5) + 70), 2)
		ElseIf i <= 50 Then
			Call p.SetFT(CShort(Int(Rnd() * 5) + 75), 2)
		ElseIf i <= 83 Then
			Call p.SetFT(CShort(Int(Rnd() * 5) + 80), 2)
		ElseIf i <= 98 Then
			Call p.SetFT(CShort(Int(Rnd() * 5) + 85), 2)
		Else
			Call p.SetFT(CShort(Int(Rnd() * 5) + 90), 2)
		End If

		'initialize
		For z = 1 To 6
			' Index 0 is never used. Slot 6 is the running sum, so it has to start at zero before
			' the accumulation loop.
			ByTemp(z) = 0
		Next z
		' Raw weights for offensive rebounding, defensive rebounding, block, steal and passing, in
		' slots 1 to 5. Their lower bounds add up to 46, so the sum in slot 6 is never zero.
		ByTemp(1) = CShort(Int(Rnd() * 28) + 3)
		ByTemp(2) = CShort(Int(Rnd() * 33) + 23)
		ByTemp(3) = CShort(Int(Rnd() * 15) + 1)
		ByTemp(4) = CShort(Int(Rnd() * 23) + 4)
		ByTemp(5) = CShort(Int(Rnd() * 43) + 15)

		For z = 1 To 5
			ByTemp(6) = CShort(ByTemp(6) + ByTemp(z))
		Next z

		' Turns each weight into a whole-number percentage share. Truncation means the five shares
		' can add up to slightly less than 100.
		For z = 1 To 5
			ByTemp(z) = CShort(Int(((ByTemp(z) / ByTemp(6)) * 100)))
		Next z

		' The rating is share/100 * m_dEuroSkillBudget / divisor * 70 + 30. For example, with a 20% share and m_dEuroSkillBudget
		' 4.5, Int(0.2 * 4.5 / 4.5 * 70 + 30) = 44.
		Call p.SetOReb(CShort(Int(((ByTemp(1) / 100) * m_dEuroSkillBudget / 4.5 * 70 + 30))), 2)
		' Each skill has its own divisor. For example, a 40% defensive rebounding share with
		' budget 4.5 gives Int(0.4 * 4.5 / 11 * 70 + 30) = Int(41.45) = 41. A 0% share always
		' gives the floor of 30.
		Call p.SetDReb(CShort(Int(((ByTemp(2) / 100) * m_dEuroSkillBudget / 11 * 70 + 30))), 2)
		Call p.SetBlock(CShort(Int(((ByTemp(3) / 100) * m_dEuroSkillBudget / 3.5 * 70 + 30))), 2)
		Call p.SetSteal(CShort(Int(((ByTemp(4) / 100) * m_dEuroSkillBudget / 3 * 70 + 30))), 2)
		Call p.SetPassing(CShort(Int(((ByTemp(5) / 100) * m_dEuroSkillBudget / 11 * 70 + 30))), 2)

		' Handling ranges from 44 to 76 across the ten tiers.
		i = CShort(Int(Rnd() * 100) + 1)
		If i <= 5 Then
			Call p.SetHandling(CShort(Int(Rnd() * 3) + 44), 2)
		ElseIf i <= 15 Then
			Call p.SetHandling(CShort(Int(Rnd() * 3) + 47), 2)
		ElseIf i <= 30 Then
			Call p.SetHandling(CShort(Int(Rnd() * 3) + 50), 2)
		ElseIf i <= 40 Then
			Call p.SetHandling(CShort(Int(Rnd() * 4) + 53), 2)
		ElseIf i <= 50 Then
			Call p.SetHandling(CShort(Int(Rnd() * 2) + 57), 2)
		ElseIf i <= 65 Then
			Call p.SetHandling(CShort(Int(Rnd() * 3) + 59), 2)
		ElseIf i <= 75 Then
			Call p.SetHandling(CShort(Int(Rnd() * 4) + 62), 2)
		ElseIf i <= 85 Then
			Call p.SetHandling(CShort(Int(Rnd() * 3) + 66), 2)
		ElseIf i <= 95 Then
			Call p.SetHandling(CShort(Int(Rnd() * 4) + 69), 2)
		Else
			Call p.SetHandling(CShort(Int(Rnd() * 4) + 73), 2)
		End If

		' GetScoring(2) is not set anywhere in this method, so the foul-drawing band depends on
		' the player's existing scoring value. Players at 80 or more get 9 to 15, those at 65 or
		' more get 7 to 15, and the rest get 3 to 11.
		If p.GetScoring(2) >= 80 Then
			Call p.SetDrawFoul(CShort(Int(Rnd() * 7) + 9), 2)
		ElseIf p.GetScoring(2) >= 65 Then
			Call p.SetDrawFoul(CShort(Int(Rnd() * 9) + 7), 2)
		Else
			Call p.SetDrawFoul(CShort(Int(Rnd() * 9) + 3), 2)
		End If

		' 3% of players get a wide discipline draw from 30 to 99. Everyone else gets 70 to 84.
		i = CShort(Int(Rnd() * 100) + 1)
		If i <= 3 Then
			Call p.SetDiscipline(CShort(Int(Rnd() * 70) + 30), 2)
		Else
			Call p.SetDiscipline(CShort(Int(Rnd() * 15) + 70), 2)
		End If

		' Only the local reference is cleared here. The caller's oPlayer still points to the same
		' player, with all the values set above.
		p = Nothing

	End Sub

End Class
