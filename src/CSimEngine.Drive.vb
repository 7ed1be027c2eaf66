' Simulates one drive to the basket by the ball handler, reading and rewriting the shared
' m_GameStatus court arrays and m_Play state. A steal roll runs first, then a mistake roll. If
' neither ends the play, the driver moves by one of three routes: a one-on-one contest, an
' uncontested random reposition, or a straight move to spot 16. When a qualifying help defender
' rotates over, the driver may pass to the teammate left open at the helper's old spot.
' OffenseLocation and DefenseLocation are indexed by court spot and hold player slots, with 0
' meaning the spot is free, and outcomes are reported through m_Play.PlayFlag and, for a
' continuing play, PlayerDecision.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Public Class CSimEngine

	Private Sub ExecuteDrive()
		Dim bStolen, bMistake As Boolean
		Dim bHelpDefense As Boolean = False
		bMistake = False
		Dim bPlaced As Boolean
		' Option Strict Off lets the floating results of VB.Int and division narrow into these
		' Short locals implicitly. HelpFrom starts at 0 and keeps that value unless a help
		' defender actually moves.
		Dim FastBreakRand, DrivePct, DunkPct, HelpFrom, DriveRand, SpotRand As Short
		' The dunk and drive preferences are summed so the two can be turned into complementary
		' percentages below.
		Dim PrefTotal As Short = m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Rating_PrefDrive + m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Rating_PrefDunk

		' A zero total would divide by zero, so it falls to DrivePct 0, which makes DunkPct 100
		' and sends every winning drive straight to 16.
		If PrefTotal > 0 Then
			' Example: PrefDrive 30 and PrefDunk 70 give Int(30 / 100 * 100) = 30, so DunkPct
			' becomes 70.
			DrivePct = VB.Int(m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Rating_PrefDrive / PrefTotal * 100)
		Else
			DrivePct = 0
		End If
		DunkPct = 100 - DrivePct
		' DriveRand is uniform over 1..100, so the test DriveRand <= DunkPct picks spot 16 with
		' exactly DunkPct percent chance.
		DriveRand = VB.Int(100 * VB.Rnd()) + 1

		' The steal roll comes first. The mistake roll runs only when there was no steal and no
		' foul, so in those cases bMistake stays False.
		bStolen = CheckForStolenDribble()
		If Not bStolen And Not m_GameStatus.FoulOnPlay Then
			bMistake = CheckForOffenseMistake()
		End If

		' The drive itself is simulated only with no foul and no mistake. A steal in this branch
		' is handled at the bottom as a turnover with a fast-break chance.
		If Not m_GameStatus.FoulOnPlay And Not bMistake Then
			If Not bStolen Then
				' Spots below 12 and spot 14 start a full drive. From 12, 13, 15, 16 or higher the
				' Else branch sends the handler straight to 16.
				If m_GameStatus.BallPosition < 12 Or m_GameStatus.BallPosition = 14 Then
					' A DefenseSet of 2 skips the contest entirely: no DrivesFaced count, no help
					' rotation and no offensive-foul check, only a random reposition of the
					' driver.
					If m_Play.DefenseSet <> 2 Then
						Dim OneOnOneResult As String = CheckOneonOne()
						' DrivesFaced is counted before the result is known, so each contested
						' drive counts once whether it is won or stopped; stops also add to
						' DrivesStopped.
						If m_BallDefender > 0 Then
							m_OnCourtStats(m_GameStatus.Defenders, m_BallDefender).DrivesFaced = m_OnCourtStats(m_GameStatus.Defenders, m_BallDefender).DrivesFaced + 1
						End If
						' Only the exact string "Offense" counts as the driver winning; any other
						' result is treated as a stopped drive.
						If OneOnOneResult = "Offense" Then
							' Odd starting spots aim for 13 and then 15, even spots (14 included)
							' for 12 and then 15, with 16 as the fallback when both are taken.
							' Example: DunkPct 40 and DriveRand 65 from spot 7, with 13 filled and
							' 15 free, leaves the driver on 15.
							If m_GameStatus.BallPosition Mod 2 = 1 Then
								m_GameStatus.OffenseLocation(m_GameStatus.BallPosition) = 0
								' Winning the DunkPct roll sends the driver to 16 without looking
								' at the other target spots.
								If DriveRand <= DunkPct Then
									m_GameStatus.OffenseLocation(16) = m_GameStatus.PlayerWithBall
									m_GameStatus.BallPosition = 16
								ElseIf m_GameStatus.OffenseLocation(13) = 0 Then
									m_GameStatus.OffenseLocation(13) = m_GameStatus.PlayerWithBall
									m_GameStatus.BallPosition = 13
								ElseIf m_GameStatus.OffenseLocation(15) = 0 Then
									m_GameStatus.OffenseLocation(15) = m_GameStatus.PlayerWithBall
									m_GameStatus.BallPosition = 15
								Else
									m_GameStatus.OffenseLocation(16) = m_GameStatus.PlayerWithBall
									m_GameStatus.BallPosition = 16
								End If
							Else
								' Even-side version of the same choice, using 12 instead of 13.
								m_GameStatus.OffenseLocation(m_GameStatus.BallPosition) = 0
								If DriveRand <= DunkPct Then
									m_GameStatus.OffenseLocation(16) = m_GameStatus.PlayerWithBall
									m_GameStatus.BallPosition = 16
								ElseIf m_GameStatus.OffenseLocation(12) = 0 Then
									m_GameStatus.OffenseLocation(12) = m_GameStatus.PlayerWithBall
									m_GameStatus.BallPosition = 12
								ElseIf m_GameStatus.OffenseLocation(15) = 0 Then
									m_GameStatus.OffenseLocation(15) = m_GameStatus.PlayerWithBall
									m_GameStatus.BallPosition = 15
								Else
									m_GameStatus.OffenseLocation(16) = m_GameStatus.PlayerWithBall
									m_GameStatus.BallPosition = 16
								End If
							End If
							' Help rotation happens at most once per play, because PassedOffDrive
							' is set when the driver passes out of a help situation.
							If Not m_Play.PassedOffDrive Then
								' The helper moves into DefenseLocation at the driver's new spot
								' and leaves its own spot empty. HelpFrom keeps that vacated spot
								' for the pass decision further down.
								If m_GameStatus.BallPosition = 16 Then
									' And and Or do not short-circuit here, so m_OnCourt is indexed with
									' DefenseLocation(15) even when that spot holds 0, and m_OnCourt
									' needs a player slot 0. A helper qualifies with Block of 60
									' or more or Defender of 70 or more. Spots are checked in the
									' order 15, 12, 13, and only the first match moves.
									If m_GameStatus.DefenseLocation(15) > 0 And (m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(15)).Rating_Block >= 60 Or m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(15)).Rating_Defender >= 70) Then
										m_GameStatus.DefenseLocation(16) = m_GameStatus.DefenseLocation(15)
										m_GameStatus.DefenseLocation(15) = 0
										bHelpDefense = True
										HelpFrom = 15
									ElseIf m_GameStatus.DefenseLocation(12) > 0 And (m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(12)).Rating_Block >= 60 Or m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(12)).Rating_Defender >= 70) Then
										m_GameStatus.DefenseLocation(16) = m_GameStatus.DefenseLocation(12)
										m_GameStatus.DefenseLocation(12) = 0
										bHelpDefense = True
										HelpFrom = 12
									ElseIf m_GameStatus.DefenseLocation(13) > 0 And (m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(13)).Rating_Block >= 60 Or m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(13)).Rating_Defender >= 70) Then
										m_GameStatus.DefenseLocation(16) = m_GameStatus.DefenseLocation(13)
										m_GameStatus.DefenseLocation(13) = 0
										bHelpDefense = True
										HelpFrom = 13
									End If
								ElseIf m_GameStatus.BallPosition = 15 Then
									If m_GameStatus.DefenseLocation(16) > 0 And (m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(16)).Rating_Block >= 60 Or m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(16)).Rating_Defender >= 70) Then
										m_GameStatus.DefenseLocation(15) = m_GameStatus.DefenseLocation(16)
										m_GameStatus.DefenseLocation(16) = 0
										bHelpDefense = True
										HelpFrom = 16
									ElseIf m_GameStatus.DefenseLocation(12) > 0 And (m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(12)).Rating_Block >= 60 Or m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(12)).Rating_Defender >= 70) Then
										m_GameStatus.DefenseLocation(15) = m_GameStatus.DefenseLocation(12)
										m_GameStatus.DefenseLocation(12) = 0
										bHelpDefense = True
										HelpFrom = 12
									ElseIf m_GameStatus.DefenseLocation(13) > 0 And (m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(13)).Rating_Block >= 60 Or m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(13)).Rating_Defender >= 70) Then
										m_GameStatus.DefenseLocation(15) = m_GameStatus.DefenseLocation(13)
										m_GameStatus.DefenseLocation(13) = 0
										bHelpDefense = True
										HelpFrom = 13
									End If
								ElseIf m_GameStatus.BallPosition = 12 Then
									If m_GameStatus.DefenseLocation(15) > 0 And (m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(15)).Rating_Block >= 60 Or m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(15)).Rating_Defender >= 70) Then
										m_GameStatus.DefenseLocation(12) = m_GameStatus.DefenseLocation(15)
										m_GameStatus.DefenseLocation(15) = 0
										bHelpDefense = True
										HelpFrom = 15
									ElseIf m_GameStatus.DefenseLocation(8) > 0 And (m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(8)).Rating_Block >= 60 Or m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(8)).Rating_Defender >= 70) Then
										m_GameStatus.DefenseLocation(12) = m_GameStatus.DefenseLocation(8)
										m_GameStatus.DefenseLocation(8) = 0
										bHelpDefense = True
										HelpFrom = 8
									ElseIf m_GameStatus.DefenseLocation(13) > 0 And (m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(13)).Rating_Block >= 60 Or m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(13)).Rating_Defender >= 70) Then
										m_GameStatus.DefenseLocation(12) = m_GameStatus.DefenseLocation(13)
										m_GameStatus.DefenseLocation(13) = 0
										bHelpDefense = True
										HelpFrom = 13
									End If
								ElseIf m_GameStatus.BallPosition = 13 Then
									If m_GameStatus.DefenseLocation(15) > 0 And (m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(15)).Rating_Block >= 60 Or m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(15)).Rating_Defender >= 70) Then
										m_GameStatus.DefenseLocation(13) = m_GameStatus.DefenseLocation(15)
										m_GameStatus.DefenseLocation(15) = 0
										bHelpDefense = True
										HelpFrom = 15
									ElseIf m_GameStatus.DefenseLocation(9) > 0 And (m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(9)).Rating_Block >= 60 Or m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(9)).Rating_Defender >= 70) Then
										m_GameStatus.DefenseLocation(13) = m_GameStatus.DefenseLocation(9)
										m_GameStatus.DefenseLocation(9) = 0
										bHelpDefense = True
										HelpFrom = 9
									ElseIf m_GameStatus.DefenseLocation(12) > 0 And (m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(12)).Rating_Block >= 60 Or m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(12)).Rating_Defender >= 70) Then
										m_GameStatus.DefenseLocation(13) = m_GameStatus.DefenseLocation(12)
										m_GameStatus.DefenseLocation(12) = 0
										bHelpDefense = True
										HelpFrom = 12
									End If
								End If
								' On a won drive only a help rotation triggers the offensive-foul
								' check. A True result sends the play to the turnover path below
								' instead of a shot or pass.
								If bHelpDefense Then
									m_GameStatus.FoulOnPlay = CheckForOffFoul()
								End If
							End If
						Else
							If m_BallDefender > 0 Then
								' A stopped drive always credits the ball defender and always runs
								' the offensive-foul check, whether or not help arrives.
								m_OnCourtStats(m_GameStatus.Defenders, m_BallDefender).DrivesStopped = m_OnCourtStats(m_GameStatus.Defenders, m_BallDefender).DrivesStopped + 1
							End If
							m_GameStatus.FoulOnPlay = CheckForOffFoul()
							bPlaced = False
							' Driver and defender are both cleared from the old spot and re-placed
							' together, with the driver's DefendedBy taking the matching
							' DefenseLocation slot. From an odd spot each draw picks 7, 11, 9, 13
							' or 15 with 1/5 chance and redraws if the spot is taken, so at least
							' one of them must be free for the loop to exit. Starting on 7, 9 or
							' 11, the just-cleared own spot can be drawn again.
							If m_GameStatus.BallPosition Mod 2 = 1 Then
								m_GameStatus.OffenseLocation(m_GameStatus.BallPosition) = 0
								m_GameStatus.DefenseLocation(m_GameStatus.BallPosition) = 0
								' The loop exits only once a draw lands on a free spot.
								Do While Not bPlaced
									SpotRand = VB.Int(5 * VB.Rnd()) + 1
									If SpotRand = 1 Then
										If m_GameStatus.OffenseLocation(7) = 0 Then
											m_GameStatus.OffenseLocation(7) = m_GameStatus.PlayerWithBall
											m_GameStatus.DefenseLocation(7) = m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).DefendedBy
											m_GameStatus.BallPosition = 7
											bPlaced = True
										End If
									ElseIf SpotRand = 2 Then
										If m_GameStatus.OffenseLocation(11) = 0 Then
											m_GameStatus.OffenseLocation(11) = m_GameStatus.PlayerWithBall
											m_GameStatus.DefenseLocation(11) = m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).DefendedBy
											m_GameStatus.BallPosition = 11
											bPlaced = True
										End If
									ElseIf SpotRand = 3 Then
										If m_GameStatus.OffenseLocation(9) = 0 Then
											m_GameStatus.OffenseLocation(9) = m_GameStatus.PlayerWithBall
											m_GameStatus.DefenseLocation(9) = m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).DefendedBy
											m_GameStatus.BallPosition = 9
											bPlaced = True
										End If
									ElseIf SpotRand = 4 Then
										If m_GameStatus.OffenseLocation(13) = 0 Then
											m_GameStatus.OffenseLocation(13) = m_GameStatus.PlayerWithBall
											m_GameStatus.DefenseLocation(13) = m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).DefendedBy
											m_GameStatus.BallPosition = 13
											bPlaced = True
										End If
									ElseIf SpotRand = 5 AndAlso m_GameStatus.OffenseLocation(15) = 0 Then
										m_GameStatus.OffenseLocation(15) = m_GameStatus.PlayerWithBall
										m_GameStatus.DefenseLocation(15) = m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).DefendedBy
										m_GameStatus.BallPosition = 15
										bPlaced = True
									End If
								Loop
							Else
								' Even-side version: the candidates are 6, 10, 8, 12 and 15, under
								' the same redraw rule.
								m_GameStatus.OffenseLocation(m_GameStatus.BallPosition) = 0
								m_GameStatus.DefenseLocation(m_GameStatus.BallPosition) = 0
								Do While Not bPlaced
									SpotRand = VB.Int(5 * VB.Rnd()) + 1
									If SpotRand = 1 Then
										If m_GameStatus.OffenseLocation(6) = 0 Then
											m_GameStatus.OffenseLocation(6) = m_GameStatus.PlayerWithBall
											m_GameStatus.DefenseLocation(6) = m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).DefendedBy
											m_GameStatus.BallPosition = 6
											bPlaced = True
										End If
									ElseIf SpotRand = 2 Then
										If m_GameStatus.OffenseLocation(10) = 0 Then
											m_GameStatus.OffenseLocation(10) = m_GameStatus.PlayerWithBall
											m_GameStatus.DefenseLocation(10) = m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).DefendedBy
											m_GameStatus.BallPosition = 10
											bPlaced = True
										End If
									ElseIf SpotRand = 3 Then
										If m_GameStatus.OffenseLocation(8) = 0 Then
											m_GameStatus.OffenseLocation(8) = m_GameStatus.PlayerWithBall
											m_GameStatus.DefenseLocation(8) = m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).DefendedBy
											m_GameStatus.BallPosition = 8
											bPlaced = True
										End If
									ElseIf SpotRand = 4 Then
										If m_GameStatus.OffenseLocation(12) = 0 Then
											m_GameStatus.OffenseLocation(12) = m_GameStatus.PlayerWithBall
											m_GameStatus.DefenseLocation(12) = m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).DefendedBy
											m_GameStatus.BallPosition = 12
											bPlaced = True
										End If
									ElseIf SpotRand = 5 AndAlso m_GameStatus.OffenseLocation(15) = 0 Then
										m_GameStatus.OffenseLocation(15) = m_GameStatus.PlayerWithBall
										m_GameStatus.DefenseLocation(15) = m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).DefendedBy
										m_GameStatus.BallPosition = 15
										bPlaced = True
									End If
								Loop
							End If
								' After a stop the helper is written into DefenseLocation2 at the
								' ball's spot, where DefenseLocation already holds the driver's
								' own defender, while the helper's origin is still cleared in
								' DefenseLocation. The search orders match the won-drive case. No
								' foul check follows, since FoulOnPlay was already set by the
								' stop.
								If Not m_Play.PassedOffDrive Then
									If m_GameStatus.BallPosition = 16 Then
										If m_GameStatus.DefenseLocation(15) > 0 And (m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(15)).Rating_Block >= 60 Or m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(15)).Rating_Defender >= 70) Then
											m_GameStatus.DefenseLocation2(16) = m_GameStatus.DefenseLocation(15)
											m_GameStatus.DefenseLocation(15) = 0
											bHelpDefense = True
											HelpFrom = 15
										ElseIf m_GameStatus.DefenseLocation(12) > 0 And (m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(12)).Rating_Block >= 60 Or m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(12)).Rating_Defender >= 70) Then
											m_GameStatus.DefenseLocation2(16) = m_GameStatus.DefenseLocation(12)
											m_GameStatus.DefenseLocation(12) = 0
											bHelpDefense = True
											HelpFrom = 12
										ElseIf m_GameStatus.DefenseLocation(13) > 0 And (m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(13)).Rating_Block >= 60 Or m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(13)).Rating_Defender >= 70) Then
											m_GameStatus.DefenseLocation2(16) = m_GameStatus.DefenseLocation(13)
											m_GameStatus.DefenseLocation(13) = 0
											bHelpDefense = True
											HelpFrom = 13
										End If
									ElseIf m_GameStatus.BallPosition = 15 Then
										If m_GameStatus.DefenseLocation(16) > 0 And (m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(16)).Rating_Block >= 60 Or m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(16)).Rating_Defender >= 70) Then
											m_GameStatus.DefenseLocation2(15) = m_GameStatus.DefenseLocation(16)
											m_GameStatus.DefenseLocation(16) = 0
											bHelpDefense = True
											HelpFrom = 16
										ElseIf m_GameStatus.DefenseLocation(12) > 0 And (m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(12)).Rating_Block >= 60 Or m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(12)).Rating_Defender >= 70) Then
											m_GameStatus.DefenseLocation2(15) = m_GameStatus.DefenseLocation(12)
											m_GameStatus.DefenseLocation(12) = 0
											bHelpDefense = True
											HelpFrom = 12
										ElseIf m_GameStatus.DefenseLocation(13) > 0 And (m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(13)).Rating_Block >= 60 Or m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(13)).Rating_Defender >= 70) Then
											m_GameStatus.DefenseLocation2(15) = m_GameStatus.DefenseLocation(13)
											m_GameStatus.DefenseLocation(13) = 0
											bHelpDefense = True
											HelpFrom = 13
										End If
									ElseIf m_GameStatus.BallPosition = 12 Then
										If m_GameStatus.DefenseLocation(15) > 0 And (m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(15)).Rating_Block >= 60 Or m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(15)).Rating_Defender >= 70) Then
											m_GameStatus.DefenseLocation2(12) = m_GameStatus.DefenseLocation(15)
											m_GameStatus.DefenseLocation(15) = 0
											bHelpDefense = True
											HelpFrom = 15
										ElseIf m_GameStatus.DefenseLocation(8) > 0 And (m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(8)).Rating_Block >= 60 Or m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(8)).Rating_Defender >= 70) Then
											m_GameStatus.DefenseLocation2(12) = m_GameStatus.DefenseLocation(8)
											m_GameStatus.DefenseLocation(8) = 0
											bHelpDefense = True
											HelpFrom = 8
										ElseIf m_GameStatus.DefenseLocation(13) > 0 And (m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(13)).Rating_Block >= 60 Or m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(13)).Rating_Defender >= 70) Then
											m_GameStatus.DefenseLocation2(12) = m_GameStatus.DefenseLocation(13)
											m_GameStatus.DefenseLocation(13) = 0
											bHelpDefense = True
											HelpFrom = 13
										End If
									ElseIf m_GameStatus.BallPosition = 13 Then
										If m_GameStatus.DefenseLocation(15) > 0 And (m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(15)).Rating_Block >= 60 Or m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(15)).Rating_Defender >= 70) Then
											m_GameStatus.DefenseLocation2(13) = m_GameStatus.DefenseLocation(15)
											m_GameStatus.DefenseLocation(15) = 0
											bHelpDefense = True
											HelpFrom = 15
										ElseIf m_GameStatus.DefenseLocation(9) > 0 And (m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(9)).Rating_Block >= 60 Or m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(9)).Rating_Defender >= 70) Then
											m_GameStatus.DefenseLocation2(13) = m_GameStatus.DefenseLocation(9)
											m_GameStatus.DefenseLocation(9) = 0
											bHelpDefense = True
											HelpFrom = 9
										ElseIf m_GameStatus.DefenseLocation(12) > 0 And (m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(12)).Rating_Block >= 60 Or m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(12)).Rating_Defender >= 70) Then
											m_GameStatus.DefenseLocation2(13) = m_GameStatus.DefenseLocation(12)
											m_GameStatus.DefenseLocation(12) = 0
											bHelpDefense = True
											HelpFrom = 12
										End If
									End If
								End If
						End If
					Else
						' With DefenseSet 2 only the offense moves, and DefenseLocation is left as
						' it was. From spot 1 the five candidates are 10, 11, 6, 7 and 14, each
						' drawn with 1/5 chance until a free one comes up.
						bPlaced = False
						If m_GameStatus.BallPosition = 1 Then
							m_GameStatus.OffenseLocation(m_GameStatus.BallPosition) = 0
							Do While Not bPlaced
								SpotRand = VB.Int(5 * VB.Rnd()) + 1
								If SpotRand = 1 Then
									If m_GameStatus.OffenseLocation(10) = 0 Then
										m_GameStatus.OffenseLocation(10) = m_GameStatus.PlayerWithBall
										m_GameStatus.BallPosition = 10
										bPlaced = True
									End If
								ElseIf SpotRand = 2 Then
									If m_GameStatus.OffenseLocation(11) = 0 Then
										m_GameStatus.OffenseLocation(11) = m_GameStatus.PlayerWithBall
										m_GameStatus.BallPosition = 11
										bPlaced = True
									End If
								ElseIf SpotRand = 3 Then
									If m_GameStatus.OffenseLocation(6) = 0 Then
										m_GameStatus.OffenseLocation(6) = m_GameStatus.PlayerWithBall
										m_GameStatus.BallPosition = 6
										bPlaced = True
									End If
								ElseIf SpotRand = 4 Then
									If m_GameStatus.OffenseLocation(7) = 0 Then
										m_GameStatus.OffenseLocation(7) = m_GameStatus.PlayerWithBall
										m_GameStatus.BallPosition = 7
										bPlaced = True
									End If
								ElseIf SpotRand = 5 AndAlso m_GameStatus.OffenseLocation(14) = 0 Then
									m_GameStatus.OffenseLocation(14) = m_GameStatus.PlayerWithBall
									m_GameStatus.BallPosition = 14
									bPlaced = True
								End If
							Loop
						ElseIf m_GameStatus.BallPosition Mod 2 = 1 Then
							m_GameStatus.OffenseLocation(m_GameStatus.BallPosition) = 0
							Do While Not bPlaced
								SpotRand = VB.Int(4 * VB.Rnd()) + 1
								If SpotRand = 1 Then
									If m_GameStatus.OffenseLocation(7) = 0 Then
										m_GameStatus.OffenseLocation(7) = m_GameStatus.PlayerWithBall
										m_GameStatus.BallPosition = 7
										bPlaced = True
									End If
								ElseIf SpotRand = 2 Then
									If m_GameStatus.OffenseLocation(11) = 0 Then
										m_GameStatus.OffenseLocation(11) = m_GameStatus.PlayerWithBall
										m_GameStatus.BallPosition = 11
										bPlaced = True
									End If
								ElseIf SpotRand = 3 Then
									If m_GameStatus.OffenseLocation(9) = 0 Then
										m_GameStatus.OffenseLocation(9) = m_GameStatus.PlayerWithBall
										m_GameStatus.BallPosition = 9
										bPlaced = True
									End If
								ElseIf SpotRand = 4 AndAlso m_GameStatus.OffenseLocation(14) = 0 Then
									m_GameStatus.OffenseLocation(14) = m_GameStatus.PlayerWithBall
									m_GameStatus.BallPosition = 14
									bPlaced = True
								End If
							Loop
						Else
							' Even spots draw from 6, 10, 8 and 14. From 14 the player can land
							' back on 14, since that slot was just cleared.
							m_GameStatus.OffenseLocation(m_GameStatus.BallPosition) = 0
							Do While Not bPlaced
								SpotRand = VB.Int(4 * VB.Rnd()) + 1
								If SpotRand = 1 Then
									If m_GameStatus.OffenseLocation(6) = 0 Then
										m_GameStatus.OffenseLocation(6) = m_GameStatus.PlayerWithBall
										m_GameStatus.BallPosition = 6
										bPlaced = True
									End If
								ElseIf SpotRand = 2 Then
									If m_GameStatus.OffenseLocation(10) = 0 Then
										m_GameStatus.OffenseLocation(10) = m_GameStatus.PlayerWithBall
										m_GameStatus.BallPosition = 10
										bPlaced = True
									End If
								ElseIf SpotRand = 3 Then
									If m_GameStatus.OffenseLocation(8) = 0 Then
										m_GameStatus.OffenseLocation(8) = m_GameStatus.PlayerWithBall
										m_GameStatus.BallPosition = 8
										bPlaced = True
									End If
								ElseIf SpotRand = 4 AndAlso m_GameStatus.OffenseLocation(14) = 0 Then
									m_GameStatus.OffenseLocation(14) = m_GameStatus.PlayerWithBall
									m_GameStatus.BallPosition = 14
									bPlaced = True
								End If
							Loop
						End If
					End If
				Else
					' From close range the ball defender follows to 16 with (Rating_Defender − 10)
					' percent chance. For example, Defender 75 follows on SpotRand 1..65, a 65%
					' chance, and a rating of 10 or less never follows.
					If m_Play.DefenseSet <> 2 AndAlso m_BallDefender > 0 Then
						SpotRand = VB.Int(VB.Rnd() * 100) + 1
						If SpotRand <= m_OnCourt(m_GameStatus.Defenders, m_BallDefender).Rating_Defender - 10 Then
							m_GameStatus.DefenseLocation(m_GameStatus.BallPosition) = 0
							m_GameStatus.DefenseLocation(16) = m_BallDefender
							If Not m_Play.PassedOffDrive Then
								' Slot 16 in DefenseLocation was just given to the ball defender,
								' so a helper is recorded in DefenseLocation2(16). The search runs
								' over 15, 12 and 13 in that order.
								If m_GameStatus.DefenseLocation(15) > 0 And (m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(15)).Rating_Block >= 60 Or m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(15)).Rating_Defender >= 70) Then
									m_GameStatus.DefenseLocation2(16) = m_GameStatus.DefenseLocation(15)
									m_GameStatus.DefenseLocation(15) = 0
									bHelpDefense = True
									HelpFrom = 15
								ElseIf m_GameStatus.DefenseLocation(12) > 0 And (m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(12)).Rating_Block >= 60 Or m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(12)).Rating_Defender >= 70) Then
									m_GameStatus.DefenseLocation2(16) = m_GameStatus.DefenseLocation(12)
									m_GameStatus.DefenseLocation(12) = 0
									bHelpDefense = True
									HelpFrom = 12
								ElseIf m_GameStatus.DefenseLocation(13) > 0 And (m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(13)).Rating_Block >= 60 Or m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(13)).Rating_Defender >= 70) Then
									m_GameStatus.DefenseLocation2(16) = m_GameStatus.DefenseLocation(13)
									m_GameStatus.DefenseLocation(13) = 0
									bHelpDefense = True
									HelpFrom = 13
								End If
							End If
						ElseIf Not m_Play.PassedOffDrive Then
							If m_GameStatus.DefenseLocation(15) > 0 And (m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(15)).Rating_Block >= 60 Or m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(15)).Rating_Defender >= 70) And m_GameStatus.BallPosition <> 15 Then
								m_GameStatus.DefenseLocation(16) = m_GameStatus.DefenseLocation(15)
								m_GameStatus.DefenseLocation(15) = 0
								bHelpDefense = True
								HelpFrom = 15
							ElseIf m_GameStatus.DefenseLocation(12) > 0 And (m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(12)).Rating_Block >= 60 Or m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(12)).Rating_Defender >= 70) And m_GameStatus.BallPosition <> 12 Then
								m_GameStatus.DefenseLocation(16) = m_GameStatus.DefenseLocation(12)
								m_GameStatus.DefenseLocation(12) = 0
								bHelpDefense = True
								HelpFrom = 12
							ElseIf m_GameStatus.DefenseLocation(13) > 0 And (m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(13)).Rating_Block >= 60 Or m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(13)).Rating_Defender >= 70) And m_GameStatus.BallPosition <> 13 Then
								m_GameStatus.DefenseLocation(16) = m_GameStatus.DefenseLocation(13)
								m_GameStatus.DefenseLocation(13) = 0
								bHelpDefense = True
								HelpFrom = 13
							End If
						End If
					End If
					' On every close-range path the driver ends on 16, whatever the defense did.
					m_GameStatus.OffenseLocation(m_GameStatus.BallPosition) = 0
					m_GameStatus.OffenseLocation(16) = m_GameStatus.PlayerWithBall
					m_GameStatus.BallPosition = 16
				End If

				If Not m_GameStatus.FoulOnPlay Then
					' The driver shoots unless help came, Passing is 85 or more, a teammate stands
					' at HelpFrom, and the shot clock is at least 5. Or evaluates every operand,
					' so OffenseLocation(HelpFrom) is read with HelpFrom 0 when no help moved, and
					' that array needs a slot 0.
					If Not bHelpDefense Or m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Rating_Passing < 85 Or m_GameStatus.OffenseLocation(HelpFrom) = 0 Or m_GameStatus.ShotClock < 5 Then
						AddPotentialAssistEffect(1)
						m_Play.PlayerDecision = "Shot"
						m_Play.PlayFlag = "CarryOutAction"
					Else
						' Pass chance is Passing / (Passing + Scoring), truncated to a percent.
						' Example: Passing 90 and Scoring 60 give Int(60) = 60, so SpotRand 1..60
						' passes, a 60% chance. The sum cannot be zero here, because Passing is at
						' least 85.
						SpotRand = VB.Int(100 * VB.Rnd()) + 1
						If SpotRand <= VB.Int(m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Rating_Passing / (m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Rating_Passing + m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Rating_Scoring) * 100) Then
							' Setting PassedOffDrive blocks help rotation on a later drive in the
							' same play. The pass goes to the teammate on the spot the helper
							' vacated.
							m_Play.PassedOffDrive = True
							m_Play.PassTarget = m_GameStatus.OffenseLocation(HelpFrom)
							m_Play.PlayerDecision = "Pass"
							m_Play.PlayFlag = "CarryOutAction"
						Else
							AddPotentialAssistEffect(1)
							m_Play.PlayerDecision = "Shot"
							m_Play.PlayFlag = "CarryOutAction"
						End If
					End If
				Else
					' FoulOnPlay can only be True here through CheckForOffFoul on this drive, so
					' it is handled as a turnover, a change of basket and a substitution check.
					HandleTurnOver()
					MoveToNewBasket()
					CheckForSubs()
					m_Play.PlayFlag = "ContinuePossession"
				End If
			Else
				HandleTurnOver()
				MoveToNewBasket()
				' After a steal, FastBreakRand of 20..100 (81 of the 100 values) plus a
				' BallPosition of 3 or less, 6 or 7 after MoveToNewBasket starts a fast break.
				' Otherwise the ball is reset to spot 1. This path runs no substitution check.
				FastBreakRand = VB.Int(100 * VB.Rnd()) + 1
				If FastBreakRand >= 20 And (m_GameStatus.BallPosition <= 3 Or m_GameStatus.BallPosition = 6 Or m_GameStatus.BallPosition = 7) Then
					m_Play.PlayFlag = "FastBreak"
				Else
					m_GameStatus.BallPosition = 1
					m_Play.PlayFlag = "ContinuePossession"
				End If
			End If
		ElseIf Not m_GameStatus.FoulOnPlay And bMistake Then
			' A mistake gives the other team a dead-ball inbound, marked by IsInbounds False and
			' BallPosition 0.
			HandleTurnOver()
			MoveToNewBasket()
			m_GameStatus.IsInbounds = False
			m_GameStatus.BallPosition = 0
			CheckForSubs()
			m_Play.PlayFlag = "ContinuePossession"
		ElseIf m_GameStatus.FoulOnPlay And Not bMistake Then
			' Reached when FoulOnPlay is already True at this point; no drive is simulated and
			' bStolen is not consulted.
			m_GameStatus.IsDeadball = True
			CheckForSubs()
			' Defenders 0 is checked against the home team-foul count and Defenders 1 against the
			' away count. At 5 or more team fouls two free throws are awarded; below that the
			' possession continues, for example Defenders 1 with TeamFoulsAway 4 gives
			' ContinuePossession.
			If m_GameStatus.Defenders = 0 And m_GameStatus.TeamFoulsHome >= 5 Then
				m_Play.IsShootingFoul = True
				m_Play.FoulShotsLeft = 2
				m_Play.PlayFlag = "ShootFreeThrow"
			ElseIf m_GameStatus.Defenders = 0 And m_GameStatus.TeamFoulsHome < 5 Then
				m_Play.PlayFlag = "ContinuePossession"
			End If
			If m_GameStatus.Defenders = 1 And m_GameStatus.TeamFoulsAway >= 5 Then
				m_Play.IsShootingFoul = True
				m_Play.FoulShotsLeft = 2
				m_Play.PlayFlag = "ShootFreeThrow"
			ElseIf m_GameStatus.Defenders = 1 And m_GameStatus.TeamFoulsAway < 5 Then
				m_Play.PlayFlag = "ContinuePossession"
			End If
		End If
	End Sub

End Class
