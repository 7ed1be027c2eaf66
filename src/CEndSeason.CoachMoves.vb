' Runs the end-of-season staff review for each team slot, updating coach contracts and the job
' security of coaches and general managers. For each playing team it first scores owner
' displeasure in two ways: win percentage against the owner's win goal, and payroll against the
' owner's spending goal. It then ages each coach contract by a year, adjusts the head coach's
' FireRating from a credits-per-win measure, and fires, releases or extends staff. The owner score
' then raises the GM's FireRating, and a rating of 5 or more removes the GM. Each move is appended
' to TransactionList under the next season.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic


Partial Public Class CEndSeason


	''' <summary>
	''' Changes the shared TeamList, NonPlayerList, League and TransactionList in place. Staff IDs
	''' index NonPlayerList, and a coach or GM ID of 0 marks an empty slot, which is why every
	''' access is guarded by a "&gt; 0" check first.
	''' </summary>
	Private Sub Mgr_Coach_moves()
		Dim MgrIndex As Short
		' Becomes True only in credits-per-win bands of 45 or more, where firing the head coach
		' also clears the whole staff.
		Dim FirstCoach As Boolean
		Dim CoachIndex As Short
		Dim CoachIndex2 As Short
		' Set to 0, 1 or 2 by the credits-per-win band, and later subtracted from the GM's
		' FireRating when the head coach is also the GM.
		Dim FireMod As Short
		Dim VoteInd As Short
		Dim MaxIndex As Short
		Dim TeamIndex As Short
		Dim YearIndex As Short
		' The win score plus the spend score, lowered by one when the head coach is fired; a
		' positive value raises the GM's FireRating.
		Dim OwnerMod As Short
		Dim ImpWinScore As Short
		Dim ImpSpendScore As Short
		' Set to 1 when the owner's win goal is met.
		Dim SldMod As Short
		' Set to 1 when payroll is within the owner's spending limit; together with SldMod it
		' lowers the GM's FireRating.
		Dim ExpMod As Short
		' First a credits total, then the average per player, then that average per win.
		Dim PlayerSum As Integer
		' The coach's salary for the season just ending, read before the contract shift; raises
		' are computed from it.
		Dim ContractLeft As Integer
		Dim TransString As String
		Dim tran As New clsTransaction

		' A maximum of 120 reaches the slots above 48 when foreign teams are included; otherwise
		' only the first 48 slots are visited.
		If League.IgnoreForeign = False Then
			MaxIndex = 120
		Else
			MaxIndex = 48
		End If

		For TeamIndex = 1 To MaxIndex
			' The full owner review runs for active league teams and for every slot above 48.
			' Slots 33 to 48 that lie past NumTeams only get contract aging, and slots from
			' NumTeams+1 to 32 are skipped.
			If (TeamIndex <= League.NumTeams) Or (TeamIndex > 48) Then
				' Every modifier is reset so that nothing carries over from the previous team.
				FirstCoach = False
				OwnerMod = 0
				ImpWinScore = 0
				ImpSpendScore = 0
				FireMod = 0
				SldMod = 0
				ExpMod = 0
				' WinPct is held in thousandths, so 375 becomes 0.375. Higher OwnerWin levels
				' demand more, and ImpWinScore grows the further the team falls short.
				If TeamList.Item(TeamIndex).OwnerWin = 1 Then
					If TeamList.Item(TeamIndex).WinPct / 1000 < 0.12 Then
						ImpWinScore = 1
					End If
				ElseIf TeamList.Item(TeamIndex).OwnerWin = 2 Then
					If TeamList.Item(TeamIndex).WinPct / 1000 < 0.25 Then
						ImpWinScore = 1
					End If
				ElseIf TeamList.Item(TeamIndex).OwnerWin = 3 Then
					' At level 3, .250 to under .400 scores 1 and under .250 scores 2. The goal
					' counts as met at .500 or better, and .400 to .499 is neutral.
					If (TeamList.Item(TeamIndex).WinPct / 1000 < 0.4) And (TeamList.Item(TeamIndex).WinPct / 1000 >= 0.25) Then
						ImpWinScore = 1
					ElseIf TeamList.Item(TeamIndex).WinPct / 1000 < 0.25 Then
						ImpWinScore = 2
					ElseIf TeamList.Item(TeamIndex).WinPct / 1000 >= 0.5 Then
						SldMod = 1
					End If
				ElseIf TeamList.Item(TeamIndex).OwnerWin = 4 Then
					' Level 4 demands a playoff spot. Missing it scores 1 to 4 as the win pct
					' falls, and any seed meets the goal.
					If (TeamList.Item(TeamIndex).PlayoffSeed = 0) And (TeamList.Item(TeamIndex).WinPct / 1000 >= 0.4) Then
						ImpWinScore = 1
					ElseIf (TeamList.Item(TeamIndex).PlayoffSeed = 0) And ((TeamList.Item(TeamIndex).WinPct / 1000 < 0.4) And (TeamList.Item(TeamIndex).WinPct / 1000 >= 0.25)) Then
						ImpWinScore = 2
					ElseIf (TeamList.Item(TeamIndex).PlayoffSeed = 0) And ((TeamList.Item(TeamIndex).WinPct / 1000 < 0.25) And (TeamList.Item(TeamIndex).WinPct / 1000 >= 0.12)) Then
						ImpWinScore = 3
					ElseIf (TeamList.Item(TeamIndex).PlayoffSeed = 0) And (TeamList.Item(TeamIndex).WinPct / 1000 < 0.12) Then
						ImpWinScore = 4
					ElseIf TeamList.Item(TeamIndex).PlayoffSeed > 0 Then
						SldMod = 1
					End If
				ElseIf TeamList.Item(TeamIndex).OwnerWin = 5 Then
					' A playoff team without a top-three seed and under .650 scores 1; missing the
					' playoffs scores 2 to 5 as the win pct falls. A top-three seed at .650 or better
					' meets the goal.
					If (TeamList.Item(TeamIndex).PlayoffSeed > 3) And (TeamList.Item(TeamIndex).WinPct / 1000 < 0.65) Then
						ImpWinScore = 1
					ElseIf (TeamList.Item(TeamIndex).PlayoffSeed = 0) And ((TeamList.Item(TeamIndex).WinPct / 1000 < 0.65) And (TeamList.Item(TeamIndex).WinPct / 1000 >= 0.4)) Then
						ImpWinScore = 2
					ElseIf (TeamList.Item(TeamIndex).PlayoffSeed = 0) And ((TeamList.Item(TeamIndex).WinPct / 1000 < 0.4) And (TeamList.Item(TeamIndex).WinPct / 1000 >= 0.25)) Then
						ImpWinScore = 3
					ElseIf (TeamList.Item(TeamIndex).PlayoffSeed = 0) And ((TeamList.Item(TeamIndex).WinPct / 1000 < 0.25) And (TeamList.Item(TeamIndex).WinPct / 1000 >= 0.12)) Then
						ImpWinScore = 4
					ElseIf (TeamList.Item(TeamIndex).PlayoffSeed = 0) And (TeamList.Item(TeamIndex).WinPct / 1000 < 0.12) Then
						ImpWinScore = 5
					ElseIf (TeamList.Item(TeamIndex).PlayoffSeed > 0) And (TeamList.Item(TeamIndex).PlayoffSeed <= 3) And (TeamList.Item(TeamIndex).WinPct / 1000 >= 0.65) Then
						SldMod = 1
					End If
				End If
				' The payroll limit grows with OwnerSpend: 100%, 110%, 130% and 150% of SalaryCap
				' for levels 1 to 4. Going over the limit but staying under LuxuryCap scores 1; at
				' levels 2 to 4 that only happens when winning below that level's threshold. At or
				' over LuxuryCap scores 2, or 1 if winning enough. Example: a cap of 50,000 at
				' level 3 gives a 65,000 limit, so a 70,000 payroll scores 1 at .400 and 0 at
				' .500.
				If TeamList.Item(TeamIndex).OwnerSpend = 1 Then
					If (TeamList.Item(TeamIndex).TeamSalary > League.SalaryCap) And (TeamList.Item(TeamIndex).TeamSalary < League.LuxuryCap) Then
						ImpSpendScore = 1
					ElseIf TeamList.Item(TeamIndex).TeamSalary >= League.LuxuryCap Then
						ImpSpendScore = 2
					ElseIf TeamList.Item(TeamIndex).TeamSalary <= League.SalaryCap Then
						ExpMod = 1
					End If
				ElseIf TeamList.Item(TeamIndex).OwnerSpend = 2 Then
					If (TeamList.Item(TeamIndex).TeamSalary > (League.SalaryCap * 1.1)) And (TeamList.Item(TeamIndex).TeamSalary < League.LuxuryCap) Then
						If TeamList.Item(TeamIndex).WinPct / 1000 < 0.6 Then
							ImpSpendScore = 1
						End If
					ElseIf TeamList.Item(TeamIndex).TeamSalary >= League.LuxuryCap Then
						If TeamList.Item(TeamIndex).WinPct / 1000 < 0.6 Then
							ImpSpendScore = 2
						Else
							ImpSpendScore = 1
						End If
					ElseIf TeamList.Item(TeamIndex).TeamSalary <= (League.SalaryCap * 1.1) Then
						ExpMod = 1
					End If
				ElseIf TeamList.Item(TeamIndex).OwnerSpend = 3 Then
					If (TeamList.Item(TeamIndex).TeamSalary > (League.SalaryCap * 1.3)) And (TeamList.Item(TeamIndex).TeamSalary < League.LuxuryCap) Then
						If TeamList.Item(TeamIndex).WinPct / 1000 < 0.45 Then
							ImpSpendScore = 1
						End If
					ElseIf TeamList.Item(TeamIndex).TeamSalary >= League.LuxuryCap Then
						If TeamList.Item(TeamIndex).WinPct / 1000 < 0.45 Then
							ImpSpendScore = 2
						Else
							ImpSpendScore = 1
						End If
					ElseIf TeamList.Item(TeamIndex).TeamSalary <= (League.SalaryCap * 1.3) Then
						ExpMod = 1
					End If
				ElseIf TeamList.Item(TeamIndex).OwnerSpend = 4 Then
					If (TeamList.Item(TeamIndex).TeamSalary > (League.SalaryCap * 1.5)) And (TeamList.Item(TeamIndex).TeamSalary < League.LuxuryCap) Then
						If TeamList.Item(TeamIndex).WinPct / 1000 < 0.4 Then
							ImpSpendScore = 1
						End If
					ElseIf TeamList.Item(TeamIndex).TeamSalary >= League.LuxuryCap Then
						If TeamList.Item(TeamIndex).WinPct / 1000 < 0.4 Then
							ImpSpendScore = 2
						Else
							ImpSpendScore = 1
						End If
					ElseIf TeamList.Item(TeamIndex).TeamSalary <= (League.SalaryCap * 1.5) Then
						ExpMod = 1
					End If
				ElseIf TeamList.Item(TeamIndex).OwnerSpend = 5 Then
					' Level 5 never sets ExpMod. Luxury payrolls score 1 or 2, and a payroll of at
					' least 110% of the cap scores 1 only below .250.
					If TeamList.Item(TeamIndex).TeamSalary >= League.LuxuryCap Then
						If TeamList.Item(TeamIndex).WinPct / 1000 < 0.4 Then
							ImpSpendScore = 2
						Else
							ImpSpendScore = 1
						End If
					ElseIf TeamList.Item(TeamIndex).TeamSalary >= (League.SalaryCap * 1.1) Then
						If TeamList.Item(TeamIndex).WinPct / 1000 < 0.25 Then
							ImpSpendScore = 1
						End If
					End If
				End If
				' The result ranges from 0 to 7, since the win score reaches at most 5 and the
				' spend score at most 2.
				OwnerMod = CShort(ImpWinScore + ImpSpendScore)
				' Slot 1 is the head coach and slots 2 to 4 are assistants. The head coach is
				' handled first, so assistant decisions see the slot-1 outcome.
				For CoachIndex = 1 To 4
					If CoachIndex = 1 Then
						If TeamList.Item(TeamIndex).GetCoachID(CoachIndex) > 0 Then
							' A human head coach is skipped entirely, so their contract does not
							' age here and their rating does not change.
							If Not NonPlayerList.Item(TeamList.Item(TeamIndex).GetCoachID(CoachIndex)).IsHuman Then
								ContractLeft = NonPlayerList.Item(TeamList.Item(TeamIndex).GetCoachID(CoachIndex)).GetContractYear(1)
								MgrIndex = NonPlayerList.Item(TeamList.Item(TeamIndex).GetCoachID(CoachIndex)).FireRating
								NonPlayerList.Item(TeamList.Item(TeamIndex).GetCoachID(CoachIndex)).ContractYears = NonPlayerList.Item(TeamList.Item(TeamIndex).GetCoachID(CoachIndex)).ContractYears - 1
								' Moves each later year's salary down one place, so next season's
								' amount becomes year 1.
								For YearIndex = 1 To 6
									NonPlayerList.Item(TeamList.Item(TeamIndex).GetCoachID(CoachIndex)).SetContractYear(NonPlayerList.Item(TeamList.Item(TeamIndex).GetCoachID(CoachIndex)).GetContractYear(YearIndex + 1), YearIndex)
								Next YearIndex
								PlayerSum = 0
								' YearIndex is reused here as a roster position.
								For YearIndex = 1 To TeamList.Item(TeamIndex).NumPlayers
									PlayerSum = PlayerSum + PlayerList.Item(TeamList.Item(TeamIndex).GetCurrentPlayers(YearIndex)).Credits
								Next YearIndex
								' Both divisions are guarded against zero. With no players the sum
								' stays 0, and with no wins the per-player average is used as it
								' is.
								If TeamList.Item(TeamIndex).NumPlayers > 0 Then
									PlayerSum = Int(PlayerSum / TeamList.Item(TeamIndex).NumPlayers)
								End If
								If TeamList.Item(TeamIndex).Wins > 0 Then
									PlayerSum = Int(PlayerSum / TeamList.Item(TeamIndex).Wins)
								End If
								' The bands map credits per win to a FireRating change. Example:
								' 12 players totalling 5,760 credits average 480; with 12 wins
								' that is 40, which falls in the band below 45, giving +2 and
								' FireMod 1.
								If PlayerSum < 25 Then
									MgrIndex = MgrIndex - 2
								ElseIf PlayerSum < 30 Then
									MgrIndex = MgrIndex - 1
								ElseIf PlayerSum < 35 Then
									MgrIndex = MgrIndex
								ElseIf PlayerSum < 40 Then
									MgrIndex = MgrIndex + 1
								ElseIf PlayerSum < 45 Then
									MgrIndex = MgrIndex + 2
									FireMod = 1
								ElseIf PlayerSum < 55 Then
									MgrIndex = MgrIndex + 3
									FireMod = 2
									FirstCoach = True
								ElseIf PlayerSum >= 55 Then
									MgrIndex = MgrIndex + 4
									FireMod = 2
									FirstCoach = True
								End If
								' Only the stored rating is clamped at 0. MgrIndex keeps its raw
								' value for the checks below.
								If MgrIndex < 0 Then
									NonPlayerList.Item(TeamList.Item(TeamIndex).GetCoachID(CoachIndex)).FireRating = 0
								Else
									NonPlayerList.Item(TeamList.Item(TeamIndex).GetCoachID(CoachIndex)).FireRating = MgrIndex
								End If
								' While the coach is still under contract, they are only fired
								' when MgrIndex reaches 4; otherwise nothing happens.
								If NonPlayerList.Item(TeamList.Item(TeamIndex).GetCoachID(CoachIndex)).ContractYears > 0 Then
									' Decisions apply only to computer-run teams: those not human
									' owned, or any team when League.AutoManage is on.
									If (Not TeamList.Item(TeamIndex).HumanOwned) Or (League.AutoManage) Then
										If MgrIndex >= 4 Then
											' Firing the coach eases owner pressure on the GM by
											' one point.
											OwnerMod = OwnerMod - 1
											If FirstCoach Then
												TransString = "The " & TeamList.Item(TeamIndex).GetTeamName & " have fired their entire coaching staff!"
												' Each filled slot is cleared, so the later
												' assistant iterations of the outer loop find empty
												' slots and do nothing.
												For CoachIndex2 = 1 To 4
													If TeamList.Item(TeamIndex).GetCoachID(CoachIndex2) > 0 Then
														NonPlayerList.Item(TeamList.Item(TeamIndex).GetCoachID(CoachIndex2)).TeamID = 0
														NonPlayerList.Item(TeamList.Item(TeamIndex).GetCoachID(CoachIndex2)).FireRating = 0
														NonPlayerList.Item(TeamList.Item(TeamIndex).GetCoachID(CoachIndex2)).ContractYears = 0
														NonPlayerList.Item(TeamList.Item(TeamIndex).GetCoachID(CoachIndex2)).SetChancesLeft(-1, TeamList.Item(TeamIndex).TeamID)
														' All seven contract years are zeroed here, while
														' the yearly shift touches only six.
														For YearIndex = 1 To 7
															NonPlayerList.Item(TeamList.Item(TeamIndex).GetCoachID(CoachIndex2)).SetContractYear(0, YearIndex)
														Next YearIndex
														TeamList.Item(TeamIndex).SetCoachID(0, CoachIndex2)
													End If
												Next CoachIndex2
											Else
												TransString = "The " & TeamList.Item(TeamIndex).GetTeamName & " have fired " & NonPlayerList.Item(TeamList.Item(TeamIndex).GetCoachID(1)).GetFirstName & " " & NonPlayerList.Item(TeamList.Item(TeamIndex).GetCoachID(1)).GetLastName & " as their head coach!"
												NonPlayerList.Item(TeamList.Item(TeamIndex).GetCoachID(1)).TeamID = 0
												NonPlayerList.Item(TeamList.Item(TeamIndex).GetCoachID(1)).FireRating = 0
												NonPlayerList.Item(TeamList.Item(TeamIndex).GetCoachID(1)).ContractYears = 0
												NonPlayerList.Item(TeamList.Item(TeamIndex).GetCoachID(1)).SetChancesLeft(-1, TeamList.Item(TeamIndex).TeamID)
												For YearIndex = 1 To 7
													NonPlayerList.Item(TeamList.Item(TeamIndex).GetCoachID(1)).SetContractYear(0, YearIndex)
												Next YearIndex
												TeamList.Item(TeamIndex).SetCoachID(0, 1)
											End If
											' A fresh record is built for each event instead of
											' reusing the previous one.
											tran = New clsTransaction
											tran.GameDate = League.GameDate
											tran.TeamID = TeamList.Item(TeamIndex).TeamID
											' Moves are filed under the coming season.
											tran.Season = League.SeasonID + 1
											tran.SetAction(TransString)
											TransactionList.Add(tran)
										End If
									End If
								Else
									If (Not TeamList.Item(TeamIndex).HumanOwned) Or (League.AutoManage) Then
										' An expired contract with MgrIndex of 4 or more is not
										' renewed; below 4 it is extended.
										If MgrIndex >= 4 Then
											TransString = NonPlayerList.Item(TeamList.Item(TeamIndex).GetCoachID(CoachIndex)).GetFirstName & " " & NonPlayerList.Item(TeamList.Item(TeamIndex).GetCoachID(CoachIndex)).GetLastName & "'s contract has run out"
											NonPlayerList.Item(TeamList.Item(TeamIndex).GetCoachID(CoachIndex)).TeamID = 0
											NonPlayerList.Item(TeamList.Item(TeamIndex).GetCoachID(CoachIndex)).FireRating = 0
											TeamList.Item(TeamIndex).SetCoachID(0, CoachIndex)

											tran = New clsTransaction
											tran.GameDate = League.GameDate
											tran.TeamID = TeamList.Item(TeamIndex).TeamID
											tran.Season = League.SeasonID + 1
											tran.SetAction(TransString)
											TransactionList.Add(tran)
										Else
											TransString = NonPlayerList.Item(TeamList.Item(TeamIndex).GetCoachID(CoachIndex)).GetFirstName & " " & NonPlayerList.Item(TeamList.Item(TeamIndex).GetCoachID(CoachIndex)).GetLastName & "'s contract has been extended by the " & TeamList.Item(TeamIndex).GetTeamName
											' Because MgrIndex is below 4 here, FireRating is 0 to
											' 3 and the extension runs 1 to 4 years. Example:
											' FireRating 1 and ContractLeft 500 give 3 years at
											' 550 each.
											NonPlayerList.Item(TeamList.Item(TeamIndex).GetCoachID(CoachIndex)).ContractYears = 4 - NonPlayerList.Item(TeamList.Item(TeamIndex).GetCoachID(CoachIndex)).FireRating
											For YearIndex = 1 To NonPlayerList.Item(TeamList.Item(TeamIndex).GetCoachID(CoachIndex)).ContractYears
												NonPlayerList.Item(TeamList.Item(TeamIndex).GetCoachID(CoachIndex)).SetContractYear(Int(ContractLeft * 1.1), YearIndex)
											Next YearIndex
											tran = New clsTransaction
											tran.GameDate = League.GameDate
											tran.TeamID = TeamList.Item(TeamIndex).TeamID
											tran.Season = League.SeasonID + 1
											tran.SetAction(TransString)
											TransactionList.Add(tran)
										End If
									Else
										' On a human-run team the head coach simply leaves when
										' the contract ends.
										TransString = NonPlayerList.Item(TeamList.Item(TeamIndex).GetCoachID(CoachIndex)).GetFirstName & " " & NonPlayerList.Item(TeamList.Item(TeamIndex).GetCoachID(CoachIndex)).GetLastName & "'s contract has run out"
										NonPlayerList.Item(TeamList.Item(TeamIndex).GetCoachID(CoachIndex)).TeamID = 0
										NonPlayerList.Item(TeamList.Item(TeamIndex).GetCoachID(CoachIndex)).FireRating = 0
										TeamList.Item(TeamIndex).SetCoachID(0, CoachIndex)
										tran = New clsTransaction
										tran.GameDate = League.GameDate
										tran.TeamID = TeamList.Item(TeamIndex).TeamID
										tran.Season = League.SeasonID + 1
										tran.SetAction(TransString)
										TransactionList.Add(tran)
									End If
								End If
							End If
						End If
					Else
						' Assistants get no IsHuman check but age their contracts in the same way.
						If TeamList.Item(TeamIndex).GetCoachID(CoachIndex) > 0 Then
							ContractLeft = NonPlayerList.Item(TeamList.Item(TeamIndex).GetCoachID(CoachIndex)).GetContractYear(1)
							NonPlayerList.Item(TeamList.Item(TeamIndex).GetCoachID(CoachIndex)).ContractYears = NonPlayerList.Item(TeamList.Item(TeamIndex).GetCoachID(CoachIndex)).ContractYears - 1
							For YearIndex = 1 To 6
								NonPlayerList.Item(TeamList.Item(TeamIndex).GetCoachID(CoachIndex)).SetContractYear(NonPlayerList.Item(TeamList.Item(TeamIndex).GetCoachID(CoachIndex)).GetContractYear(YearIndex + 1), YearIndex)
							Next YearIndex
							' Only a count of exactly 0 triggers a renewal or release.
							If NonPlayerList.Item(TeamList.Item(TeamIndex).GetCoachID(CoachIndex)).ContractYears = 0 Then
								' Renewal needs a head coach still in slot 1 at this point, so
								' removing the head coach earlier in the pass means expiring
								' assistants leave. Example: a salary of 200 renews for one year
								' at 210.
								If ((Not TeamList.Item(TeamIndex).HumanOwned) Or (League.AutoManage)) And (TeamList.Item(TeamIndex).GetCoachID(1) > 0) Then
									TransString = NonPlayerList.Item(TeamList.Item(TeamIndex).GetCoachID(CoachIndex)).GetFirstName & " " & NonPlayerList.Item(TeamList.Item(TeamIndex).GetCoachID(CoachIndex)).GetLastName & "'s contract has been extended for one year"
									NonPlayerList.Item(TeamList.Item(TeamIndex).GetCoachID(CoachIndex)).SetContractYear(Int(ContractLeft * 1.05), 1)
									NonPlayerList.Item(TeamList.Item(TeamIndex).GetCoachID(CoachIndex)).ContractYears = 1
								Else
									TransString = NonPlayerList.Item(TeamList.Item(TeamIndex).GetCoachID(CoachIndex)).GetFirstName & " " & NonPlayerList.Item(TeamList.Item(TeamIndex).GetCoachID(CoachIndex)).GetLastName & "'s contract has run out"
									' Unlike a departing head coach, an assistant's FireRating is
									' not reset here.
									NonPlayerList.Item(TeamList.Item(TeamIndex).GetCoachID(CoachIndex)).TeamID = 0
									TeamList.Item(TeamIndex).SetCoachID(0, CoachIndex)
								End If
								tran = New clsTransaction
								tran.GameDate = League.GameDate
								tran.TeamID = TeamList.Item(TeamIndex).TeamID
								tran.Season = League.SeasonID + 1
								tran.SetAction(TransString)
								TransactionList.Add(tran)
							End If
						End If
					End If
				Next CoachIndex
				' A GM whose team met the win goal while keeping payroll within the limit gains
				' one point of security.
				If (SldMod = 1) And (ExpMod = 1) And (TeamList.Item(TeamIndex).GMID > 0) Then
					If Not NonPlayerList.Item(TeamList.Item(TeamIndex).GMID).IsHuman Then
						NonPlayerList.Item(TeamList.Item(TeamIndex).GMID).FireRating = NonPlayerList.Item(TeamList.Item(TeamIndex).GMID).FireRating - 1
					End If
				End If
				' When the head coach is also the GM, FireMod is taken off the GM's rating.
				' AndAlso ensures NonPlayerList is never indexed with 0. A head coach removed
				' above has already emptied slot 1, so this step is then skipped.
				If (TeamList.Item(TeamIndex).GetCoachID(1) > 0) AndAlso ((Not NonPlayerList.Item(TeamList.Item(TeamIndex).GetCoachID(1)).IsHuman) And (TeamList.Item(TeamIndex).GetCoachID(1) = TeamList.Item(TeamIndex).GMID)) Then
					NonPlayerList.Item(TeamList.Item(TeamIndex).GMID).FireRating = NonPlayerList.Item(TeamList.Item(TeamIndex).GMID).FireRating - FireMod
				End If
				' AndAlso keeps an empty GM slot from being looked up.
				If (TeamList.Item(TeamIndex).GMID > 0) AndAlso Not (NonPlayerList.Item(TeamList.Item(TeamIndex).GMID).IsHuman) Then
					If OwnerMod > 0 Then
						' Rnd returns a value in [0,1), so VoteInd is 1 to 10. OwnerPatience sets
						' the chance of applying the full OwnerMod: 9, 8, 6, 4 or 2 in 10 for
						' levels 1 to 5; otherwise half is applied, truncated. Example: OwnerMod 3
						' adds 3 or 1, and OwnerMod 1 adds 1 or 0. Other patience values add
						' nothing.
						VoteInd = Int(10 * Rnd()) + 1
						If TeamList.Item(TeamIndex).OwnerPatience = 1 Then
							If VoteInd < 10 Then
								NonPlayerList.Item(TeamList.Item(TeamIndex).GMID).FireRating = NonPlayerList.Item(TeamList.Item(TeamIndex).GMID).FireRating + OwnerMod
							Else
								NonPlayerList.Item(TeamList.Item(TeamIndex).GMID).FireRating = NonPlayerList.Item(TeamList.Item(TeamIndex).GMID).FireRating + Int(OwnerMod * 0.5)
							End If
						ElseIf TeamList.Item(TeamIndex).OwnerPatience = 2 Then
							If VoteInd <= 8 Then
								NonPlayerList.Item(TeamList.Item(TeamIndex).GMID).FireRating = NonPlayerList.Item(TeamList.Item(TeamIndex).GMID).FireRating + OwnerMod
							Else
								NonPlayerList.Item(TeamList.Item(TeamIndex).GMID).FireRating = NonPlayerList.Item(TeamList.Item(TeamIndex).GMID).FireRating + Int(OwnerMod * 0.5)
							End If
						ElseIf TeamList.Item(TeamIndex).OwnerPatience = 3 Then
							If VoteInd <= 6 Then
								NonPlayerList.Item(TeamList.Item(TeamIndex).GMID).FireRating = NonPlayerList.Item(TeamList.Item(TeamIndex).GMID).FireRating + OwnerMod
							Else
								NonPlayerList.Item(TeamList.Item(TeamIndex).GMID).FireRating = NonPlayerList.Item(TeamList.Item(TeamIndex).GMID).FireRating + Int(OwnerMod * 0.5)
							End If
						ElseIf TeamList.Item(TeamIndex).OwnerPatience = 4 Then
							If VoteInd <= 4 Then
								NonPlayerList.Item(TeamList.Item(TeamIndex).GMID).FireRating = NonPlayerList.Item(TeamList.Item(TeamIndex).GMID).FireRating + OwnerMod
							Else
								NonPlayerList.Item(TeamList.Item(TeamIndex).GMID).FireRating = NonPlayerList.Item(TeamList.Item(TeamIndex).GMID).FireRating + Int(OwnerMod * 0.5)
							End If
						ElseIf TeamList.Item(TeamIndex).OwnerPatience = 5 Then
							If VoteInd <= 2 Then
								NonPlayerList.Item(TeamList.Item(TeamIndex).GMID).FireRating = NonPlayerList.Item(TeamList.Item(TeamIndex).GMID).FireRating + OwnerMod
							Else
								NonPlayerList.Item(TeamList.Item(TeamIndex).GMID).FireRating = NonPlayerList.Item(TeamList.Item(TeamIndex).GMID).FireRating + Int(OwnerMod * 0.5)
							End If
						End If
					End If
					' This check also runs when OwnerMod is 0, so a rating already at 5 or more
					' still removes the GM.
					If NonPlayerList.Item(TeamList.Item(TeamIndex).GMID).FireRating >= 5 Then
						NonPlayerList.Item(TeamList.Item(TeamIndex).GMID).TeamID = 0
						NonPlayerList.Item(TeamList.Item(TeamIndex).GMID).FireRating = 0
						NonPlayerList.Item(TeamList.Item(TeamIndex).GMID).SetChancesLeft(-1, TeamList.Item(TeamIndex).TeamID)
						TransString = "The " & TeamList.Item(TeamIndex).GetTeamName & " have fired their General Manager!"
						TeamList.Item(TeamIndex).GMID = 0
						' Losing the GM also clears the team's human ownership.
						TeamList.Item(TeamIndex).HumanOwned = False

						tran = New clsTransaction
						tran.GameDate = League.GameDate
						tran.TeamID = TeamList.Item(TeamIndex).TeamID
						tran.Season = League.SeasonID + 1
						tran.SetAction(TransString)
						TransactionList.Add(tran)

					End If
				End If
			ElseIf (TeamIndex >= 33) And (TeamIndex <= 48) Then
				' Slots 33 to 48 past NumTeams get no owner scoring and no FireRating changes;
				' contracts are only settled when they expire.
				For CoachIndex = 1 To 4
					If CoachIndex = 1 Then
						If TeamList.Item(TeamIndex).GetCoachID(CoachIndex) > 0 Then
							If Not NonPlayerList.Item(TeamList.Item(TeamIndex).GetCoachID(CoachIndex)).IsHuman Then
								ContractLeft = NonPlayerList.Item(TeamList.Item(TeamIndex).GetCoachID(CoachIndex)).GetContractYear(1)
								NonPlayerList.Item(TeamList.Item(TeamIndex).GetCoachID(CoachIndex)).ContractYears = NonPlayerList.Item(TeamList.Item(TeamIndex).GetCoachID(CoachIndex)).ContractYears - 1
								For YearIndex = 1 To 6
									NonPlayerList.Item(TeamList.Item(TeamIndex).GetCoachID(CoachIndex)).SetContractYear(NonPlayerList.Item(TeamList.Item(TeamIndex).GetCoachID(CoachIndex)).GetContractYear(YearIndex + 1), YearIndex)
								Next YearIndex
								If NonPlayerList.Item(TeamList.Item(TeamIndex).GetCoachID(CoachIndex)).ContractYears = 0 Then
									If (Not TeamList.Item(TeamIndex).HumanOwned) Or (League.AutoManage) Then
										' A head coach is released when the team lost at least ten
										' more games than it won, as with 20 wins and 30 losses.
										' Otherwise they are re-signed at 110% of the old salary.
										If TeamList.Item(TeamIndex).Losses >= (TeamList.Item(TeamIndex).Wins + 10) Then
											TransString = NonPlayerList.Item(TeamList.Item(TeamIndex).GetCoachID(CoachIndex)).GetFirstName & " " & NonPlayerList.Item(TeamList.Item(TeamIndex).GetCoachID(CoachIndex)).GetLastName & "'s contract has run out"
											NonPlayerList.Item(TeamList.Item(TeamIndex).GetCoachID(CoachIndex)).TeamID = 0
											NonPlayerList.Item(TeamList.Item(TeamIndex).GetCoachID(CoachIndex)).FireRating = 0
											TeamList.Item(TeamIndex).SetCoachID(0, CoachIndex)

											tran = New clsTransaction
											tran.GameDate = League.GameDate
											tran.TeamID = TeamList.Item(TeamIndex).TeamID
											tran.Season = League.SeasonID + 1
											tran.SetAction(TransString)
											TransactionList.Add(tran)

										Else
											TransString = NonPlayerList.Item(TeamList.Item(TeamIndex).GetCoachID(CoachIndex)).GetFirstName & " " & NonPlayerList.Item(TeamList.Item(TeamIndex).GetCoachID(CoachIndex)).GetLastName & "'s contract has been extended by the " & TeamList.Item(TeamIndex).GetTeamName
											' Int(Rnd() * 3) + 1 gives an extension of 1 to 3
											' years.
											NonPlayerList.Item(TeamList.Item(TeamIndex).GetCoachID(CoachIndex)).ContractYears = Int(Rnd() * 3) + 1
											For YearIndex = 1 To NonPlayerList.Item(TeamList.Item(TeamIndex).GetCoachID(CoachIndex)).ContractYears
												NonPlayerList.Item(TeamList.Item(TeamIndex).GetCoachID(CoachIndex)).SetContractYear(Int(ContractLeft * 1.1), YearIndex)
											Next YearIndex
											tran = New clsTransaction
											tran.GameDate = League.GameDate
											tran.TeamID = TeamList.Item(TeamIndex).TeamID
											tran.Season = League.SeasonID + 1
											tran.SetAction(TransString)
											TransactionList.Add(tran)
										End If
									Else
										TransString = NonPlayerList.Item(TeamList.Item(TeamIndex).GetCoachID(CoachIndex)).GetFirstName & " " & NonPlayerList.Item(TeamList.Item(TeamIndex).GetCoachID(CoachIndex)).GetLastName & "'s contract has run out"
										NonPlayerList.Item(TeamList.Item(TeamIndex).GetCoachID(CoachIndex)).TeamID = 0
										NonPlayerList.Item(TeamList.Item(TeamIndex).GetCoachID(CoachIndex)).FireRating = 0
										TeamList.Item(TeamIndex).SetCoachID(0, CoachIndex)

										tran = New clsTransaction
										tran.GameDate = League.GameDate
										tran.TeamID = TeamList.Item(TeamIndex).TeamID
										tran.Season = League.SeasonID + 1
										tran.SetAction(TransString)
										TransactionList.Add(tran)
									End If
								End If
							End If
						End If
					Else
						' Assistants follow the same renewal rules as in the full review above.
						If TeamList.Item(TeamIndex).GetCoachID(CoachIndex) > 0 Then
							ContractLeft = NonPlayerList.Item(TeamList.Item(TeamIndex).GetCoachID(CoachIndex)).GetContractYear(1)
							NonPlayerList.Item(TeamList.Item(TeamIndex).GetCoachID(CoachIndex)).ContractYears = NonPlayerList.Item(TeamList.Item(TeamIndex).GetCoachID(CoachIndex)).ContractYears - 1
							For YearIndex = 1 To 6
								NonPlayerList.Item(TeamList.Item(TeamIndex).GetCoachID(CoachIndex)).SetContractYear(NonPlayerList.Item(TeamList.Item(TeamIndex).GetCoachID(CoachIndex)).GetContractYear(YearIndex + 1), YearIndex)
							Next YearIndex
							If NonPlayerList.Item(TeamList.Item(TeamIndex).GetCoachID(CoachIndex)).ContractYears = 0 Then
								If ((Not TeamList.Item(TeamIndex).HumanOwned) Or (League.AutoManage)) And (TeamList.Item(TeamIndex).GetCoachID(1) > 0) Then
									TransString = NonPlayerList.Item(TeamList.Item(TeamIndex).GetCoachID(CoachIndex)).GetFirstName & " " & NonPlayerList.Item(TeamList.Item(TeamIndex).GetCoachID(CoachIndex)).GetLastName & "'s contract has been extended for one year"
									NonPlayerList.Item(TeamList.Item(TeamIndex).GetCoachID(CoachIndex)).SetContractYear(Int(ContractLeft * 1.05), 1)
									NonPlayerList.Item(TeamList.Item(TeamIndex).GetCoachID(CoachIndex)).ContractYears = 1
								Else
									TransString = NonPlayerList.Item(TeamList.Item(TeamIndex).GetCoachID(CoachIndex)).GetFirstName & " " & NonPlayerList.Item(TeamList.Item(TeamIndex).GetCoachID(CoachIndex)).GetLastName & "'s contract has run out"
									NonPlayerList.Item(TeamList.Item(TeamIndex).GetCoachID(CoachIndex)).TeamID = 0
									TeamList.Item(TeamIndex).SetCoachID(0, CoachIndex)
								End If
								tran = New clsTransaction
								tran.GameDate = League.GameDate
								tran.TeamID = TeamList.Item(TeamIndex).TeamID
								tran.Season = League.SeasonID + 1
								tran.SetAction(TransString)
								TransactionList.Add(tran)
							End If
						End If
					End If
				Next CoachIndex
			End If
		Next TeamIndex
	End Sub

End Class
