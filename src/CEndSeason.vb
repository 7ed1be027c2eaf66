' Sets next-season contract demands for coaches and for every player, then sets each team's owner
' spending and winning plans. For coaches, SetNewDemands builds one salary figure from record,
' experience, titles, playoffs and ratings. It scales that figure by coach level and writes it,
' with a greed-based markup, into all 120 per-slot demand entries. For players, it picks a salary
' tier from CalcCredits and greed, then clamps the demand to the league minimum and maximum for
' the player's experience. SetOwnerPlans first stores each team's power rank in Overall, then maps
' each team's standing against the others to a PlanWin from 0 to 5.
Option Strict Off
Option Explicit On

Partial Public Class CEndSeason
	Private gqc As Short
	Private gqd As Integer
	Private gqe As Short
	Private gqf As Short
	Private gqg As Short

	Public Sub SetNewDemands()
		Dim lRank As Integer
		Dim intTemp As Integer
		Dim i As Short
		Dim j As Short

		'preload the non-player's personal demands so they dont
		'start the season asking for a million
		For j = 1 To NonPlayerList.Count()
			If NonPlayerList.Item(j).IsCoach = True Then
				
				intTemp = 0
				
				With NonPlayerList.Item(j)
					
					If .Country = 1 Then
						'international only
						intTemp = (CLng(.GetWins(1)) - CLng(.GetLosses(1))) * 10000
						If intTemp > 2000000 Then
							intTemp = 2000000
						ElseIf intTemp < -2000000 Then 
							intTemp = -2000000
						End If
						intTemp = intTemp + CLng(.GetExperience(1)) * 50000
						intTemp = intTemp + CLng(.GetTitles(1)) * 250000
						intTemp = intTemp + CLng(.GetPlayoffs(1)) * 10000
						' Each rating is taken as a fraction of 100 times a weight, so a strategy
						' of 80 adds 600,000; the Double result is converted back to Integer on
						' assignment.
						intTemp = intTemp + CLng(.GetStrategy(1)) / 100 * 750000
						intTemp = intTemp + CLng(.GetEvalOff(1)) / 100 * 400000
						intTemp = intTemp + CLng(.GetEvalDef(1)) / 100 * 400000
						intTemp = intTemp + CLng(.GetEvalPot(1)) / 100 * 400000
						intTemp = intTemp + CLng(.GetDevPlayer(1)) / 100 * 400000
						
					Else
						'usa only
						intTemp = (CLng(.GetWins(3)) - CLng(.GetLosses(3))) * 10000
						If intTemp > 2000000 Then
							intTemp = 2000000
						ElseIf intTemp < -2000000 Then 
							intTemp = -2000000
						End If
						intTemp = intTemp + CLng(.GetExperience(3)) * 50000
						intTemp = intTemp + CLng(.GetTitles(3)) * 250000
						intTemp = intTemp + CLng(.GetPlayoffs(3)) * 10000
						intTemp = intTemp + CLng(.GetStrategy(1)) / 100 * 750000
						intTemp = intTemp + CLng(.GetEvalOff(1)) / 100 * 400000
						intTemp = intTemp + CLng(.GetEvalDef(1)) / 100 * 400000
						intTemp = intTemp + CLng(.GetEvalPot(1)) / 100 * 400000
						intTemp = intTemp + CLng(.GetDevPlayer(1)) / 100 * 400000
					End If
					' The 100,000 floor is applied before the level scaling; a level outside 1 to
					' 4 keeps the unscaled value.
					If intTemp < 100000 Then intTemp = 100000
					
					' Each level scales the figure down and then applies its own floor: 1,000,000
					' becomes 350,000 at level 3 and 250,000 at level 4.
					If .CoachLevel = 1 Then
						intTemp = intTemp * 1
						If intTemp <= 500000 Then intTemp = 500000
					ElseIf .CoachLevel = 2 Then 
						intTemp = Int(intTemp * 0.5)
						If intTemp <= 350000 Then intTemp = 350000
					ElseIf .CoachLevel = 3 Then 
						intTemp = Int(intTemp * 0.35)
						If intTemp <= 175000 Then intTemp = 175000
					ElseIf .CoachLevel = 4 Then 
						intTemp = Int(intTemp * 0.25)
						If intTemp <= 75000 Then intTemp = 75000
					End If
					
					' The markup percentage is 10 to 14 when greed is 70 or more, otherwise 5 to
					' 14.
					If .Greed >= 70 Then
						lRank = Int(Rnd() * 5) + 10
					Else
						lRank = Int(Rnd() * 10) + 5
					End If
					
					' The same amounts go into every slot. The current demand carries the markup
					' and the minimum does not, so 350,000 with a markup of 10 asks 385,000.
					For i = 1 To 120
						'set the values for the rest of the seasons
						
						.SetCurrentDemand(Int(intTemp * (1 + lRank / 100)), i)
						.SetMinimumAccepting(intTemp, i)
						
						'if you have less than 5 years experience or the total
						'is less than 5 years, then they need 2 years minimum
						'to prove themselves and possibly move up some
						'otherwise they let you keep them for 3 minimum, so
						'they can try something else
						
						If .GetExperience(1) < 5 Or .GetExperience(3) < 5 Then
							.SetMinimumYears(2, i)
						Else
							.SetMinimumYears(3, i)
						End If
						If .Greed >= 60 Then
							.SetYearsDemand(CShort(.GetMinimumYears(i) + 2), i)'2 years with me or everyone else
						Else
							.SetYearsDemand(CShort(.GetMinimumYears(i) + 1), i)'1 year with me or everyone else
						End If
						' Chances grow by one in each slot per call and stop at 4.
						.SetChancesLeft(CShort(.GetChancesLeft(i) + 1), i)
						If .GetChancesLeft(i) > 4 Then .SetChancesLeft(4, i)
					Next 
				End With
			End If
		Next 
		
		
		For j = 1 To PlayerList.Count()
			With PlayerList.Item(j)
				' Credits are computed first because every tier below is chosen from them.
				.Credits = CalcCredits(j)
				
				' The markup range widens with greed: 10 to 19, 7 to 16, 5 to 14, or 5 to 9.
				If .Greed >= 80 Then
					lRank = Int(Rnd() * 10) + 10
				ElseIf .Greed >= 60 Then 
					lRank = Int(Rnd() * 10) + 7
				ElseIf .Greed >= 40 Then 
					lRank = Int(Rnd() * 10) + 5
				Else
					lRank = Int(Rnd() * 5) + 5
				End If
				
				' A 30-year-old starts at 6 years, which the tier branches then clamp or
				' overwrite.
				.MinimumYears = 36 - .Age
				
				' Top tier: players with greed of 40 or more ask the league maximum for one more
				' year of experience and accept nothing less. Others accept 95% of that maximum.
				If .Credits >= 1950 Then
					If .Greed >= 40 Then
						.MinimumAccepting = League.GetLeagueMax(CShort(.GetExperience(1) + 1))
						.CurrentDemand = .MinimumAccepting
						.MinimumRaise = 10
						.RaiseDemand = 10
						If .MinimumYears > 4 Then
							.MinimumYears = 4
						ElseIf .MinimumYears <= 0 Then 
							.MinimumYears = 1
						End If
						.YearsDemand = .MinimumYears + 2
						If .YearsDemand > 6 Then .YearsDemand = 6
					Else
						.MinimumAccepting = Int(League.GetLeagueMax(CShort(.GetExperience(1) + 1)) * 0.95)
						.CurrentDemand = League.GetLeagueMax(CShort(.GetExperience(1) + 1))
						.MinimumRaise = 8
						.RaiseDemand = 10
						If .MinimumYears > 4 Then
							.MinimumYears = 4
						ElseIf .MinimumYears <= 0 Then 
							.MinimumYears = 1
						End If
						.YearsDemand = .MinimumYears + 1
						If .YearsDemand > 6 Then .YearsDemand = 6
					End If
				ElseIf .Credits >= 1770 Then 
					If .Greed >= 40 Then
						' Dividing by 100, truncating and multiplying back rounds down to
						' hundreds, so a maximum of 1,234,567 times 0.95 gives 1,172,800.
						.MinimumAccepting = Int(League.GetLeagueMax(CShort(.GetExperience(1))) * 0.95 / 100) * 100
						.CurrentDemand = .MinimumAccepting
						.MinimumRaise = 10
						.RaiseDemand = 10
						If .MinimumYears > 4 Then
							.MinimumYears = 4
						ElseIf .MinimumYears <= 0 Then 
							.MinimumYears = 1
						End If
						.YearsDemand = .MinimumYears + 2
						If .YearsDemand > 6 Then .YearsDemand = 6
					Else
						.MinimumAccepting = Int(League.GetLeagueMax(CShort(.GetExperience(1))) * 0.9 / 100) * 100
						.CurrentDemand = League.GetLeagueMax(CShort(.GetExperience(1) + 1))
						.MinimumRaise = 8
						.RaiseDemand = 10
						If .MinimumYears > 4 Then
							.MinimumYears = 4
						ElseIf .MinimumYears <= 0 Then 
							.MinimumYears = 1
						End If
						.YearsDemand = .MinimumYears + 1
						If .YearsDemand > 6 Then .YearsDemand = 6
					End If
				ElseIf .Credits >= 1600 Then 
					If .Greed >= 40 Then
						.MinimumAccepting = Int(League.GetLeagueMax(CShort(.GetExperience(1))) * 0.9 / 100) * 100
						.CurrentDemand = .MinimumAccepting
						.MinimumRaise = 10
						.RaiseDemand = 10
						If .MinimumYears > 4 Then
							.MinimumYears = 4
						ElseIf .MinimumYears <= 0 Then 
							.MinimumYears = 1
						End If
						.YearsDemand = .MinimumYears + 2
						If .YearsDemand > 6 Then .YearsDemand = 6
					Else
						.MinimumAccepting = Int(League.GetLeagueMax(CShort(.GetExperience(1))) * 0.85 / 100) * 100
						.CurrentDemand = League.GetLeagueMax(CShort(.GetExperience(1) + 1))
						.MinimumRaise = 8
						.RaiseDemand = 10
						If .MinimumYears > 4 Then
							.MinimumYears = 4
						ElseIf .MinimumYears <= 0 Then 
							.MinimumYears = 1
						End If
						.YearsDemand = .MinimumYears + 1
						If .YearsDemand > 6 Then .YearsDemand = 6
					End If
				' This mid tier prices per credit. With 1300 credits and greed 50, the demand is
				' 13,000,000 and the minimum is 4,550,000, before the final clamp.
				ElseIf .Credits >= 1250 Then 
					If .Greed >= 80 Then
						.CurrentDemand = Int(.Credits * 11000)
					ElseIf .Greed >= 60 And .Greed < 80 Then 
						.CurrentDemand = Int(.Credits * 10500)
					ElseIf .Greed >= 40 And .Greed < 60 Then 
						.CurrentDemand = Int(.Credits * 10000)
					ElseIf .Greed >= 20 And .Greed < 40 Then 
						.CurrentDemand = Int(.Credits * 9500)
					ElseIf .Greed < 20 Then 
						.CurrentDemand = Int(.Credits * 9000)
					End If
					
					If .Greed >= 40 Then
						.MinimumAccepting = Int(.Credits * 3500)
						' With 1300 credits this gives Int(6.33) = 6, so the raise demand is 8.
						.MinimumRaise = Int((.Credits / 300) + 2)
						.RaiseDemand = .MinimumRaise + 2
						If .MinimumYears > 2 Then
							.MinimumYears = 2
						ElseIf .MinimumYears <= 0 Then 
							.MinimumYears = 1
						End If
						.YearsDemand = .MinimumYears + 2
						If .YearsDemand > 4 Then .YearsDemand = 4
					Else
						.MinimumAccepting = Int(.Credits * 3500 * 0.9)
						.MinimumRaise = Int((.Credits / 300) + 2)
						.RaiseDemand = .MinimumRaise + 2
						If .MinimumYears > 2 Then
							.MinimumYears = 2
						ElseIf .MinimumYears <= 0 Then 
							.MinimumYears = 1
						End If
						.YearsDemand = .MinimumYears + 1
						If .YearsDemand > 4 Then .YearsDemand = 4
					End If
					If .Credits >= 1600 Then
						.MinimumAccepting = .MinimumAccepting + Int(.Credits * 1000)
						.CurrentDemand = Int(.MinimumAccepting * (1 + lRank / 100))
						.MinimumYears = .MinimumYears + 1
						.YearsDemand = .YearsDemand + 1
					End If
					
				Else
					' In the lower tiers the per-credit rate falls with credits. Below 370 credits
					' the demand is 110% of the league minimum, rounded down to hundreds.
					If .Credits >= 1085 Then
						If .Greed >= 80 Then
							.CurrentDemand = Int(.Credits * 8000)
						ElseIf .Greed >= 60 And .Greed < 80 Then 
							.CurrentDemand = Int(.Credits * 7500)
						ElseIf .Greed >= 40 And .Greed < 60 Then 
							.CurrentDemand = Int(.Credits * 7000)
						ElseIf .Greed >= 20 And .Greed < 40 Then 
							.CurrentDemand = Int(.Credits * 6500)
						ElseIf .Greed < 20 Then 
							.CurrentDemand = Int(.Credits * 6000)
						End If
					ElseIf .Credits >= 630 Then 
						If .Greed >= 80 Then
							.CurrentDemand = Int(.Credits * 6000)
						ElseIf .Greed >= 60 And .Greed < 80 Then 
							.CurrentDemand = Int(.Credits * 5500)
						ElseIf .Greed >= 40 And .Greed < 60 Then 
							.CurrentDemand = Int(.Credits * 5000)
						ElseIf .Greed >= 20 And .Greed < 40 Then 
							.CurrentDemand = Int(.Credits * 4500)
						ElseIf .Greed < 20 Then 
							.CurrentDemand = Int(.Credits * 4000)
						End If
					ElseIf .Credits >= 370 Then 
						If .Greed >= 80 Then
							.CurrentDemand = Int(.Credits * 3000)
						ElseIf .Greed >= 60 And .Greed < 80 Then 
							.CurrentDemand = Int(.Credits * 2750)
						ElseIf .Greed >= 40 And .Greed < 60 Then 
							.CurrentDemand = Int(.Credits * 2500)
						ElseIf .Greed >= 20 And .Greed < 40 Then 
							.CurrentDemand = Int(.Credits * 2250)
						ElseIf .Greed < 20 Then 
							.CurrentDemand = Int(.Credits * 2000)
						End If
					Else
						.CurrentDemand = Int(League.GetLeagueMin(CShort(.GetExperience(1))) * 1.1 / 100) * 100
					End If
					' The lower tiers use fixed contract years and a flat 1750 per credit for the
					' minimum, cut to 90% for players with greed under 40.
					If .Greed >= 40 Then
						.MinimumAccepting = Int(.Credits * 1750)
						.MinimumRaise = Int((.Credits / 300) + 2)
						.RaiseDemand = .MinimumRaise + 1
						.MinimumYears = 2
						.YearsDemand = 3
					Else
						.MinimumAccepting = Int(.Credits * 1750 * 0.9)
						.MinimumRaise = Int((.Credits / 300) + 2)
						.RaiseDemand = .MinimumRaise + 1
						.MinimumYears = 1
						.YearsDemand = 2
					End If
				End If
				' The clamp uses the current experience, not experience plus one, so a top-tier
				' demand above this maximum is cut back. MinimumAccepting is not clamped.
				If .CurrentDemand > League.GetLeagueMax(CShort(.GetExperience(1))) Then
					.CurrentDemand = League.GetLeagueMax(CShort(.GetExperience(1)))
				ElseIf .CurrentDemand < League.GetLeagueMin(CShort(.GetExperience(1))) Then 
					.CurrentDemand = League.GetLeagueMin(CShort(.GetExperience(1)))
				End If
				' Chances go up by one and never stay below 1.
				.ChancesLeft = .ChancesLeft + 1
				If .ChancesLeft <= 0 Then .ChancesLeft = 1
			End With
		Next 
		
	End Sub
	
	Public Sub SetOwnerPlans()
		
		Dim i As Short
		Dim j As Short
		Dim lTeam As Short
		
		' Overall must be filled for every team before the comparison loop reads it.
		For i = 1 To League.NumTeams
			TeamList.Item(i).Overall = CShort(PowerRankTeam(i))
		Next 
		For i = 1 To League.NumTeams
			lTeam = 0
			' A team counts each other team whose Overall is at or below its own, so tied teams
			' count each other.
			For j = 1 To League.NumTeams
				If i <> j Then
					If TeamList.Item(i).Overall >= TeamList.Item(j).Overall Then
						lTeam = lTeam + 1
					End If
				End If
			Next 
			
			TeamList.Item(i).PlanSpend = TeamList.Item(i).OwnerSpend
			' The count is divided by the total including the team itself. With 32 teams, a count
			' of 30 gives 0.9375 and PlanWin 5, and 28 gives 0.875 and PlanWin 4.
			If lTeam / League.NumTeams >= 0.93 Then
				TeamList.Item(i).PlanWin = 5
			ElseIf lTeam / League.NumTeams >= 0.86 Then 
				TeamList.Item(i).PlanWin = 4
			ElseIf lTeam / League.NumTeams >= 0.8 Then 
				TeamList.Item(i).PlanWin = 3
			ElseIf lTeam / League.NumTeams >= 0.5 Then 
				TeamList.Item(i).PlanWin = 2
			ElseIf lTeam / League.NumTeams >= 0.26 Then 
				TeamList.Item(i).PlanWin = 1
			Else
				TeamList.Item(i).PlanWin = 0
			End If
		Next 
		
		'MLE
		For i = 33 To 48
			TeamList.Item(i).PlanSpend = 5
			TeamList.Item(i).PlanWin = TeamList.Item(i).OwnerWin - 1
		Next 
		
		'inter
		For i = 49 To TeamList.Count()
			TeamList.Item(i).PlanSpend = 5
			TeamList.Item(i).PlanWin = Int((TeamList.Item(i).Overall - 40) / 10)
		Next 
	End Sub
End Class
