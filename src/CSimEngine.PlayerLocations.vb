Option Strict Off
Option Explicit On

Partial Public Class CSimEngine
	
	''' <summary>
	''' Places the five offensive players on court spots 1 to 16 by play stage and set, finds the
	''' ball spot, then fills the defensive spots man-to-man (DefenseSet 1) or as a zone (DefenseSet
	''' 2). OffenseLocation is indexed by spot and holds a lineup number 1 to 5, with 0 meaning
	''' empty.
	''' </summary>
	Private Sub SetPlayerLocations()
		
		Dim TestIt As Boolean
		Dim x, y As Short
		
		Dim aa, I, j, i4 As Short
		Dim SwitchPlayer(16) As Short
		Dim RelocateIt(16) As Short
		
		'Determine What Stage Of The Play We Are In (Initial Setup, Offensive Patterns, Defensive Patterns)
		If m_Play.OffenseSet > 4 Then
			' Sets above 4 are playbook plays indexed by OffenseSet - 4. Once PlayStage reaches
			' the play's TotalStages, the team falls back to set 0 and gets a fresh formation
			' below.
			If m_Play.PlayStage >= PlayList.Item(m_Teams(m_GameStatus.Possession).PlayIDs(m_Play.OffenseSet - 4)).TotalStages Then
				m_Play.OffenseSet = 0
			Else
				I = Int(Rnd * 15) + 2
				If I < m_Teams(m_GameStatus.Possession).PlaybookUse(m_Play.OffenseSet - 4) Then m_Play.OffenseSet = 0
			End If
		End If
		
		'Save Old Offense & Defense Positions As New Offense Positions Have Been Determined
		For x = 1 To 16
			SwitchPlayer(x) = m_GameStatus.DefenseLocation(x)
			
			'If We're Still Using The Same Offense Set From The Last Time An Offense Set Was Used By Our Team
			If (m_Play.OffenseSet > 1 And m_Play.OffenseSet <= 4) And m_Play.PlayStage = 2 Then
				'Set Old Location Rates To: Old Location Rates
				m_GameStatus.OffenseLocation(x) = m_GameStatus.OffenseLocation(x)
				' At stage 2, sets 2 to 4 leave all location arrays as they were. The later
				' "PlayStage <> 2" checks and the man-to-man check rely on this to keep the
				' previous formation and matchups.
				m_GameStatus.DefenseLocation(x) = m_GameStatus.DefenseLocation(x)
				m_GameStatus.DefenseLocation2(x) = m_GameStatus.DefenseLocation2(x)
				
				'If We're Starting A New Position Set Up - Setting Initial Formations Or Finished Running A Play
			ElseIf m_Play.OffenseSet = 0 And m_Play.PlayStage >= 2 Then 
				'Save The Old Offensive Set Location
				RelocateIt(x) = m_GameStatus.OffenseLocation(x)
				'Set New Location Rates To: No One On Court
				m_GameStatus.OffenseLocation(x) = 0
				m_GameStatus.DefenseLocation(x) = 0
				m_GameStatus.DefenseLocation2(x) = 0
			Else
				'Set New Location Rates To: No One On Court
				m_GameStatus.OffenseLocation(x) = 0
				' Clearing here means every other set starts from an empty court, so the set code
				' below only fills spots.
				m_GameStatus.DefenseLocation(x) = 0
				m_GameStatus.DefenseLocation2(x) = 0
			End If
		Next x
		
		'Setting Initial Formations After A Run Or Reset
		If m_Play.OffenseSet = 0 Then
			'If We Are Setting Up The Initial Offense
			If m_Play.PlayStage = 1 Then
				'Position Team Members Randomly (No Logic - This Is Just To Initially Set Up A Formation)
				m_GameStatus.OffenseLocation(1) = m_GameStatus.PlayerWithBall
				For I = 1 To 5
					If I <> m_GameStatus.PlayerWithBall Then
						' y runs 1 to 100 against running totals of the shot preferences. With
						' Post 20, Dunk 10, Jumper 30 and Drive 15, a y of 30 or less takes the
						' first group, 31 to 60 spots 6 to 11, 61 to 75 spots 2 to 9, and the rest
						' spots 1 to 5.
						y = Int(Rnd * 100) + 1
						TestIt = False
						
						'Along The Three Point Line
						If y <= m_OnCourt(m_GameStatus.Possession, I).Rating_PrefPost + m_OnCourt(m_GameStatus.Possession, I).Rating_PrefDunk Then
							
							' Spot 1 holds the carrier and at most three teammates are placed
							' before the last one, so one of these five spots is always free and
							' the loop ends.
							j = 0
							Do Until TestIt = True
								j = j + 1
								If j = 1 Then
									If m_GameStatus.OffenseLocation(12) = 0 Then
										m_GameStatus.OffenseLocation(12) = I
										TestIt = True
									End If
								ElseIf j = 2 Then 
									If m_GameStatus.OffenseLocation(13) = 0 Then
										m_GameStatus.OffenseLocation(13) = I
										TestIt = True
									End If
								ElseIf j = 3 Then 
									If m_GameStatus.OffenseLocation(15) = 0 Then
										m_GameStatus.OffenseLocation(15) = I
										TestIt = True
									End If
								ElseIf j = 4 Then 
									If m_GameStatus.OffenseLocation(8) = 0 Then
										m_GameStatus.OffenseLocation(8) = I
										TestIt = True
									End If
								ElseIf j = 5 Then 
									If m_GameStatus.OffenseLocation(9) = 0 Then
										m_GameStatus.OffenseLocation(9) = I
										TestIt = True
									End If
								End If
							Loop 
							
							'In The Paint
						ElseIf y <= m_OnCourt(m_GameStatus.Possession, I).Rating_PrefPost + m_OnCourt(m_GameStatus.Possession, I).Rating_PrefDunk + m_OnCourt(m_GameStatus.Possession, I).Rating_PrefJumper Then 
							
							Do Until TestIt = True
								' Int(6 * Rnd) + 6 gives 6 to 11. Draws repeat until an empty spot
								' turns up.
								j = Int(6 * Rnd) + 6
								If m_GameStatus.OffenseLocation(j) = 0 Then
									m_GameStatus.OffenseLocation(j) = I
									TestIt = True
								End If
							Loop 
							
							'Midrange
						ElseIf y <= m_OnCourt(m_GameStatus.Possession, I).Rating_PrefPost + m_OnCourt(m_GameStatus.Possession, I).Rating_PrefDunk + m_OnCourt(m_GameStatus.Possession, I).Rating_PrefJumper + m_OnCourt(m_GameStatus.Possession, I).Rating_PrefDrive Then 
							
							Do Until TestIt = True
								' Int(8 * Rnd) + 2 gives 2 to 9.
								j = Int(8 * Rnd) + 2
								If m_GameStatus.OffenseLocation(j) = 0 Then
									m_GameStatus.OffenseLocation(j) = I
									TestIt = True
								End If
							Loop 
						Else
							Do Until TestIt = True
								' Int(5 * Rnd) + 1 gives 1 to 5. Spot 1 is the carrier's, so only
								' 2 to 5 can be taken.
								j = Int(5 * Rnd) + 1
								If m_GameStatus.OffenseLocation(j) = 0 Then
									m_GameStatus.OffenseLocation(j) = I
									TestIt = True
								End If
							Loop 
						End If
					End If
				Next I
				
				'If We're Not Setting Up The Initial Formations - We're Switching Positions After A Play
			Else
				'Keep The Ball Carrier At The Ball Position
				m_GameStatus.OffenseLocation(m_GameStatus.BallPosition) = m_GameStatus.PlayerWithBall
				
				'Do We Need To Clear Any Old Position Numbers Due To The Changes We Just Made Above:
				For x = 1 To 16
					'Getting Rid Of Ball Carrier's Old Record
					If RelocateIt(x) = m_GameStatus.PlayerWithBall Then RelocateIt(x) = 0
				Next x
				
				'Randomly Assign Players To The Rest Of The Formation
				For I = 1 To 5
					If I <> m_GameStatus.PlayerWithBall Then
						y = Int(Rnd * 100) + 1
						TestIt = False
						
						'Along The Three Point Line
						If y <= m_OnCourt(m_GameStatus.Possession, I).Rating_PrefPost + m_OnCourt(m_GameStatus.Possession, I).Rating_PrefDunk Then
							
							For aa = 1 To 16
								' Only the first saved spot of each player is used. A player with
								' no saved spot gets no place in this pass.
								If RelocateIt(aa) = I Then 'We Know We Have A Player To Reposition - Location Matters
									' A player who stays put keeps his RelocateIt entry, which
									' goes on reserving that spot against the others.
									If aa = 8 Or aa = 9 Or aa = 12 Or aa = 13 Or aa = 15 Then 'The Original Player Is Still In The Same Position - Let Him Stay There
										m_GameStatus.OffenseLocation(aa) = I
									Else 'They'll Have To Switch Positions Many Times - Let's Reassign Them
										j = 0
										Do Until TestIt = True
											j = j + 1
											If j = 1 Then
												' A spot must also have RelocateIt(j) = 0, so a spot
												' still held from the old formation by a teammate
												' not yet handled is not taken. Clearing the
												' player's entries afterwards frees his old spot for
												' later teammates.
												If m_GameStatus.OffenseLocation(12) = 0 And RelocateIt(12) = 0 Then
													m_GameStatus.OffenseLocation(12) = I
													For i4 = 1 To 16
														'Remove This Player From The Rest Of The List Of Player To Be Moved
														If RelocateIt(i4) = I Then RelocateIt(i4) = 0
													Next i4
													TestIt = True
												End If
											ElseIf j = 2 Then 
												If m_GameStatus.OffenseLocation(13) = 0 And RelocateIt(13) = 0 Then
													m_GameStatus.OffenseLocation(13) = I
													For i4 = 1 To 16
														'Remove This Player From The Rest Of The List Of Player To Be Moved
														If RelocateIt(i4) = I Then RelocateIt(i4) = 0
													Next i4
													TestIt = True
												End If
											ElseIf j = 3 Then 
												If m_GameStatus.OffenseLocation(15) = 0 And RelocateIt(15) = 0 Then
													m_GameStatus.OffenseLocation(15) = I
													For i4 = 1 To 16
														'Remove This Player From The Rest Of The List Of Player To Be Moved
														If RelocateIt(i4) = I Then RelocateIt(i4) = 0
													Next i4
													TestIt = True
												End If
											ElseIf j = 4 Then 
												If m_GameStatus.OffenseLocation(8) = 0 And RelocateIt(8) = 0 Then
													m_GameStatus.OffenseLocation(8) = I
													For i4 = 1 To 16
														'Remove This Player From The Rest Of The List Of Player To Be Moved
														If RelocateIt(i4) = I Then RelocateIt(i4) = 0
													Next i4
													TestIt = True
												End If
											ElseIf j = 5 Then 
												If m_GameStatus.OffenseLocation(9) = 0 And RelocateIt(9) = 0 Then
													m_GameStatus.OffenseLocation(9) = I
													For i4 = 1 To 16
														'Remove This Player From The Rest Of The List Of Player To Be Moved
														If RelocateIt(i4) = I Then RelocateIt(i4) = 0
													Next i4
													TestIt = True
												End If
											End If
										Loop 
									End If
									' Setting aa to 16 ends the For loop after the first match,
									' since Next then moves it past 16.
									aa = 16
								End If
							Next aa
							
							'In The Paint
						ElseIf y <= m_OnCourt(m_GameStatus.Possession, I).Rating_PrefPost + m_OnCourt(m_GameStatus.Possession, I).Rating_PrefDunk + m_OnCourt(m_GameStatus.Possession, I).Rating_PrefJumper Then 
							
							For aa = 1 To 16
								If RelocateIt(aa) = I Then 'We Know We Have A Player To Reposition - Location Matters
									If aa >= 6 And aa <= 11 Then 'The Original Player Is Still In The Same Position - Let Him Stay
										m_GameStatus.OffenseLocation(aa) = I
									Else
										Do Until TestIt = True
											j = Int(6 * Rnd) + 6
											If m_GameStatus.OffenseLocation(j) = 0 And RelocateIt(j) = 0 Then
												m_GameStatus.OffenseLocation(j) = I
												For i4 = 1 To 16
													'Remove This Player From The Rest Of The List Of Player To Be Moved
													If RelocateIt(i4) = I Then RelocateIt(i4) = 0
												Next i4
												TestIt = True
											End If
										Loop 
									End If
									aa = 16
								End If
							Next aa
							
							'Midrange
						ElseIf y <= m_OnCourt(m_GameStatus.Possession, I).Rating_PrefPost + m_OnCourt(m_GameStatus.Possession, I).Rating_PrefDunk + m_OnCourt(m_GameStatus.Possession, I).Rating_PrefJumper + m_OnCourt(m_GameStatus.Possession, I).Rating_PrefDrive Then 
							
							For aa = 1 To 16
								If RelocateIt(aa) = I Then 'We Know We Have A Player To Reposition - Location Matters
									If aa >= 2 And aa <= 9 Then 'The Original Player Is Still In The Same Position - Let Him Stay
										m_GameStatus.OffenseLocation(aa) = I
									Else
										Do Until TestIt = True
											j = Int(8 * Rnd) + 2
											If m_GameStatus.OffenseLocation(j) = 0 And RelocateIt(j) = 0 Then
												m_GameStatus.OffenseLocation(j) = I
												For i4 = 1 To 16
													'Remove This Player From The Rest Of The List Of Player To Be Moved
													If RelocateIt(i4) = I Then RelocateIt(i4) = 0
												Next i4
												TestIt = True
											End If
										Loop 
									End If
									aa = 16
								End If
							Next aa
						Else
							For aa = 1 To 16
								If RelocateIt(aa) = I Then 'We Know We Have A Player To Reposition - Location Matters
									If aa >= 1 And aa <= 5 Then 'The Original Player Is Still In The Same Position - Let Him Stay
										m_GameStatus.OffenseLocation(aa) = I
									Else
										Do Until TestIt = True
											j = Int(5 * Rnd) + 1
											If m_GameStatus.OffenseLocation(j) = 0 And RelocateIt(j) = 0 Then
												m_GameStatus.OffenseLocation(j) = I
												For i4 = 1 To 16
													'Remove This Player From The Rest Of The List Of Player To Be Moved
													If RelocateIt(i4) = I Then RelocateIt(i4) = 0
												Next i4
												TestIt = True
											End If
										Loop 
									End If
									aa = 16
								End If
							Next aa
						End If
					End If
				Next I
			End If
			
			'If We're Using The 5 Out Offense
		ElseIf m_Play.OffenseSet = 1 Then 
			y = Int(Rnd * 100) + 1
			' In these tables the index is the court spot and the value the lineup number 1 to 5.
			' Each table is chosen by BallPosition alone, and the real ball spot is found again
			' after placement.
			If m_Play.PlayVersion = 1 Or m_Play.PlayVersion = 2 Then
				If m_GameStatus.BallPosition = 1 Then
					m_GameStatus.OffenseLocation(1) = 1
					m_GameStatus.OffenseLocation(2) = 2
					m_GameStatus.OffenseLocation(3) = 3
					m_GameStatus.OffenseLocation(13) = 4
					m_GameStatus.OffenseLocation(14) = 5
				ElseIf m_GameStatus.BallPosition = 2 Then 
					m_GameStatus.OffenseLocation(1) = 1
					m_GameStatus.OffenseLocation(2) = 2
					m_GameStatus.OffenseLocation(7) = 3
					' y is drawn once per call and only player 4 uses it. With Rating_PrefPerim 60
					' he takes spot 4 60 times in 100, otherwise spot 8.
					If y <= m_OnCourt(m_GameStatus.Possession, 4).Rating_PrefPerim Then
						m_GameStatus.OffenseLocation(4) = 4
					Else
						m_GameStatus.OffenseLocation(8) = 4
					End If
					m_GameStatus.OffenseLocation(10) = 5
				ElseIf m_GameStatus.BallPosition = 3 Then 
					m_GameStatus.OffenseLocation(1) = 1
					m_GameStatus.OffenseLocation(6) = 2
					m_GameStatus.OffenseLocation(3) = 3
					If y <= m_OnCourt(m_GameStatus.Possession, 4).Rating_PrefPerim Then
						m_GameStatus.OffenseLocation(5) = 4
					Else
						m_GameStatus.OffenseLocation(9) = 4
					End If
					m_GameStatus.OffenseLocation(11) = 5
				ElseIf m_GameStatus.BallPosition = 4 Or m_GameStatus.BallPosition = 12 Then 
					m_GameStatus.OffenseLocation(1) = 1
					m_GameStatus.OffenseLocation(2) = 2
					m_GameStatus.OffenseLocation(10) = 3
					m_GameStatus.OffenseLocation(4) = 4
					m_GameStatus.OffenseLocation(12) = 5
				ElseIf m_GameStatus.BallPosition = 5 Then 
					m_GameStatus.OffenseLocation(1) = 1
					m_GameStatus.OffenseLocation(11) = 2
					m_GameStatus.OffenseLocation(3) = 3
					m_GameStatus.OffenseLocation(5) = 4
					m_GameStatus.OffenseLocation(13) = 5
				ElseIf m_GameStatus.BallPosition = 6 Or m_GameStatus.BallPosition = 9 Then 
					m_GameStatus.OffenseLocation(1) = 1
					m_GameStatus.OffenseLocation(6) = 2
					m_GameStatus.OffenseLocation(3) = 3
					m_GameStatus.OffenseLocation(9) = 4
					m_GameStatus.OffenseLocation(11) = 5
				ElseIf m_GameStatus.BallPosition = 7 Or m_GameStatus.BallPosition = 8 Then 
					m_GameStatus.OffenseLocation(1) = 1
					m_GameStatus.OffenseLocation(2) = 2
					m_GameStatus.OffenseLocation(7) = 3
					m_GameStatus.OffenseLocation(8) = 4
					m_GameStatus.OffenseLocation(10) = 5
					
					'Ball In The Low Post Position
				ElseIf m_GameStatus.BallPosition = 10 Then 
					If m_GameStatus.PlayerWithBall = 3 Then
						m_GameStatus.OffenseLocation(1) = 1
						m_GameStatus.OffenseLocation(2) = 2
						m_GameStatus.OffenseLocation(10) = 3
						m_GameStatus.OffenseLocation(4) = 4
						m_GameStatus.OffenseLocation(12) = 5
					Else
						m_GameStatus.OffenseLocation(1) = 1
						m_GameStatus.OffenseLocation(2) = 2
						m_GameStatus.OffenseLocation(7) = 3
						m_GameStatus.OffenseLocation(8) = 4
						m_GameStatus.OffenseLocation(10) = 5
					End If
					
					'Ball In The Low Post Position
				ElseIf m_GameStatus.BallPosition = 11 Then 
					If m_GameStatus.PlayerWithBall = 2 Then
						m_GameStatus.OffenseLocation(1) = 1
						m_GameStatus.OffenseLocation(11) = 2
						m_GameStatus.OffenseLocation(3) = 3
						m_GameStatus.OffenseLocation(5) = 4
						m_GameStatus.OffenseLocation(13) = 5
					Else
						m_GameStatus.OffenseLocation(1) = 1
						m_GameStatus.OffenseLocation(6) = 2
						m_GameStatus.OffenseLocation(3) = 3
						m_GameStatus.OffenseLocation(9) = 4
						m_GameStatus.OffenseLocation(11) = 5
					End If
					
					'Ball In The Low Post Position
				ElseIf m_GameStatus.BallPosition = 13 Then 
					If m_GameStatus.PlayerWithBall = 4 Then
						m_GameStatus.OffenseLocation(1) = 1
						m_GameStatus.OffenseLocation(2) = 2
						m_GameStatus.OffenseLocation(3) = 3
						m_GameStatus.OffenseLocation(13) = 4
						m_GameStatus.OffenseLocation(14) = 5
					Else
						m_GameStatus.OffenseLocation(1) = 1
						m_GameStatus.OffenseLocation(11) = 2
						m_GameStatus.OffenseLocation(3) = 3
						m_GameStatus.OffenseLocation(5) = 4
						m_GameStatus.OffenseLocation(13) = 5
					End If
				ElseIf m_GameStatus.BallPosition = 14 Then 
					m_GameStatus.OffenseLocation(1) = 1
					m_GameStatus.OffenseLocation(2) = 2
					m_GameStatus.OffenseLocation(3) = 3
					m_GameStatus.OffenseLocation(13) = 4
					m_GameStatus.OffenseLocation(14) = 5
				Else
					' Any other BallPosition puts the carrier on his spot and the others on spots
					' 1, 2, 3, 13 and 14 by lineup number.
					m_GameStatus.OffenseLocation(m_GameStatus.BallPosition) = m_GameStatus.PlayerWithBall
					For I = 1 To 5
						If m_GameStatus.PlayerWithBall <> I Then
							If I = 1 Then
								m_GameStatus.OffenseLocation(1) = I
							ElseIf I = 2 Then 
								m_GameStatus.OffenseLocation(2) = I
							ElseIf I = 3 Then 
								m_GameStatus.OffenseLocation(3) = I
							ElseIf I = 4 Then 
								m_GameStatus.OffenseLocation(13) = I
							ElseIf I = 5 Then 
								m_GameStatus.OffenseLocation(14) = I
							End If
						End If
					Next I
				End If
			ElseIf m_Play.PlayVersion = 3 Or m_Play.PlayVersion = 4 Then 
				If m_GameStatus.BallPosition = 1 Or m_GameStatus.BallPosition = 12 Or m_GameStatus.BallPosition = 13 Then
					m_GameStatus.OffenseLocation(1) = 1
					m_GameStatus.OffenseLocation(2) = 2
					m_GameStatus.OffenseLocation(3) = 3
					m_GameStatus.OffenseLocation(13) = 4
					m_GameStatus.OffenseLocation(14) = 5
				ElseIf m_GameStatus.BallPosition = 2 Then 
					m_GameStatus.OffenseLocation(1) = 1
					m_GameStatus.OffenseLocation(2) = 2
					m_GameStatus.OffenseLocation(14) = 3
					m_GameStatus.OffenseLocation(13) = 4
					m_GameStatus.OffenseLocation(12) = 5
				ElseIf m_GameStatus.BallPosition = 3 Then 
					m_GameStatus.OffenseLocation(1) = 1
					m_GameStatus.OffenseLocation(14) = 2
					m_GameStatus.OffenseLocation(3) = 3
					m_GameStatus.OffenseLocation(13) = 4
					m_GameStatus.OffenseLocation(12) = 5
				ElseIf m_GameStatus.BallPosition = 14 Then 
					m_GameStatus.OffenseLocation(1) = 1
					If m_GameStatus.PlayerWithBall = 2 Then
						m_GameStatus.OffenseLocation(14) = 2
						m_GameStatus.OffenseLocation(3) = 3
						m_GameStatus.OffenseLocation(12) = 5
					ElseIf m_GameStatus.PlayerWithBall = 3 Then 
						m_GameStatus.OffenseLocation(2) = 2
						m_GameStatus.OffenseLocation(14) = 3
						m_GameStatus.OffenseLocation(12) = 5
					Else
						m_GameStatus.OffenseLocation(2) = 2
						m_GameStatus.OffenseLocation(3) = 3
						m_GameStatus.OffenseLocation(14) = 5
					End If
					m_GameStatus.OffenseLocation(13) = 4
				Else
					m_GameStatus.OffenseLocation(m_GameStatus.BallPosition) = m_GameStatus.PlayerWithBall
					For I = 1 To 5
						If m_GameStatus.PlayerWithBall <> I Then
							If I = 1 Then
								m_GameStatus.OffenseLocation(1) = I
							ElseIf I = 2 Then 
								m_GameStatus.OffenseLocation(2) = I
							ElseIf I = 3 Then 
								m_GameStatus.OffenseLocation(3) = I
							ElseIf I = 4 Then 
								m_GameStatus.OffenseLocation(13) = I
							ElseIf I = 5 Then 
								m_GameStatus.OffenseLocation(14) = I
							End If
						End If
					Next I
				End If
			End If
			
			'If We're Using The 5 Low Offense
		ElseIf m_Play.OffenseSet = 2 Then 
			'Always Position The Shooter First
			If m_Play.PlayStage <> 2 Then
				' Stage 2 is skipped because the earlier branch kept the last formation.
				' PlayerCalled(1) goes to spot 1 before anyone else is placed, so the screener
				' always finds a free spot.
				For I = 1 To 5
					If m_OnCourt(m_GameStatus.Possession, I).PlayerID = m_Teams(m_GameStatus.Possession).PlayerCalled(1) Then m_GameStatus.OffenseLocation(1) = I
				Next I
				
				'Now The Screener
				For I = 1 To 5
					If m_OnCourt(m_GameStatus.Possession, I).PlayerID = m_Teams(m_GameStatus.Possession).PlayerCalled(2) Then
						y = Int(Rnd * 100) + 1
						TestIt = False
						
						'In The Paint
						If y <= m_OnCourt(m_GameStatus.Possession, I).Rating_PrefPost + m_OnCourt(m_GameStatus.Possession, I).Rating_PrefDunk Then
							
							Do Until TestIt = True
								j = Int(5 * Rnd) + 1
								If j = 1 Then
									j = 8
								ElseIf j = 2 Then 
									j = 9
								ElseIf j = 3 Then 
									j = 12
								ElseIf j = 4 Then 
									j = 13
								ElseIf j = 5 Then 
									j = 15
								End If
								
								If m_GameStatus.OffenseLocation(j) = 0 Then
									m_GameStatus.OffenseLocation(j) = I
									TestIt = True
								End If
							Loop 
							
							'Midrange
						ElseIf y <= m_OnCourt(m_GameStatus.Possession, I).Rating_PrefPost + m_OnCourt(m_GameStatus.Possession, I).Rating_PrefDunk + m_OnCourt(m_GameStatus.Possession, I).Rating_PrefJumper + m_OnCourt(m_GameStatus.Possession, I).Rating_PrefDrive Then 
							
							' A draw above Post + Dunk but within Jumper lands here too, since
							' this test adds Jumper and Drive together.
							Do Until TestIt = True
								j = Int(5 * Rnd) + 1
								If j = 1 Then
									j = 6
								ElseIf j = 2 Then 
									j = 7
								ElseIf j = 3 Then 
									j = 10
								ElseIf j = 4 Then 
									j = 11
								ElseIf j = 5 Then 
									j = 14
								End If
								
								If m_GameStatus.OffenseLocation(j) = 0 Then
									m_GameStatus.OffenseLocation(j) = I
									TestIt = True
								End If
							Loop 
						Else
							Do Until TestIt = True
								' Int(4 * Rnd) + 2 gives spots 2 to 5.
								j = Int(4 * Rnd) + 2
								If m_GameStatus.OffenseLocation(j) = 0 Then
									m_GameStatus.OffenseLocation(j) = I
									TestIt = True
								End If
							Loop 
						End If
					End If
				Next I
				
				'Then Everybody Else
				For I = 1 To 5
					If m_OnCourt(m_GameStatus.Possession, I).PlayerID <> m_Teams(m_GameStatus.Possession).PlayerCalled(1) And m_OnCourt(m_GameStatus.Possession, I).PlayerID <> m_Teams(m_GameStatus.Possession).PlayerCalled(2) Then
						y = Int(Rnd * 100) + 1
						TestIt = False
						
						'Paint Area 8-14
						If y <= m_OnCourt(m_GameStatus.Possession, I).Rating_PrefPost + m_OnCourt(m_GameStatus.Possession, I).Rating_PrefDunk Then
							
							Do Until TestIt = True
								' Int(7 * Rnd) + 8 gives spots 8 to 14.
								j = Int(7 * Rnd) + 8
								
								If m_GameStatus.OffenseLocation(j) = 0 Then
									m_GameStatus.OffenseLocation(j) = I
									TestIt = True
								End If
							Loop 
							
							'Midrange
						ElseIf y <= m_OnCourt(m_GameStatus.Possession, I).Rating_PrefPost + m_OnCourt(m_GameStatus.Possession, I).Rating_PrefDunk + m_OnCourt(m_GameStatus.Possession, I).Rating_PrefJumper + m_OnCourt(m_GameStatus.Possession, I).Rating_PrefDrive Then 
							
							Do Until TestIt = True
								j = Int(8 * Rnd) + 2
								
								If m_GameStatus.OffenseLocation(j) = 0 Then
									m_GameStatus.OffenseLocation(j) = I
									TestIt = True
								End If
							Loop 
						Else 'Perimeter
							Do Until TestIt = True
								' Spot 1 is taken, so at most four players can want these four
								' spots and the last one always finds one free.
								j = Int(4 * Rnd) + 2
								
								If m_GameStatus.OffenseLocation(j) = 0 Then
									m_GameStatus.OffenseLocation(j) = I
									TestIt = True
								End If
							Loop 
						End If
					End If
				Next I
			End If
			
			'If We're Using The 3 Out - 2 In Offense
		ElseIf m_Play.OffenseSet = 3 Then 
			If m_Play.PlayStage <> 2 Then
				For I = 1 To 5
					If m_OnCourt(m_GameStatus.Possession, I).PlayerID = m_Teams(m_GameStatus.Possession).PlayerCalled(1) Then
						m_GameStatus.OffenseLocation(6) = I
						' This BallPosition is provisional. The scan after all sets recomputes it
						' from where PlayerWithBall stands.
						m_GameStatus.BallPosition = 6
					End If
					
					If m_OnCourt(m_GameStatus.Possession, I).PlayerID = m_Teams(m_GameStatus.Possession).PlayerCalled(2) Then
						m_GameStatus.OffenseLocation(10) = I
					End If
				Next I
				
				'Everybody Else
				For I = 1 To 5
					If m_OnCourt(m_GameStatus.Possession, I).PlayerID <> m_Teams(m_GameStatus.Possession).PlayerCalled(1) And m_OnCourt(m_GameStatus.Possession, I).PlayerID <> m_Teams(m_GameStatus.Possession).PlayerCalled(2) Then
						' The fixed spots 3, 5, 7, 11 and 13 by lineup number never clash with
						' spots 6 and 10 used by the called players.
						If I = 1 Then
							m_GameStatus.OffenseLocation(3) = 1
						ElseIf I = 2 Then 
							m_GameStatus.OffenseLocation(5) = 2
						ElseIf I = 3 Then 
							m_GameStatus.OffenseLocation(7) = 3
						ElseIf I = 4 Then 
							m_GameStatus.OffenseLocation(11) = 4
						ElseIf I = 5 Then 
							m_GameStatus.OffenseLocation(13) = 5
						End If
					End If
				Next I
			End If
			
			'If We're Using The Big Offense
		ElseIf m_Play.OffenseSet = 4 Then 
			If m_Play.PlayStage <> 2 Then
				For I = 1 To 5
					
					If m_OnCourt(m_GameStatus.Possession, I).PlayerID = m_Teams(m_GameStatus.Possession).PlayerCalled(1) Then m_GameStatus.OffenseLocation(1) = I
					
					If m_OnCourt(m_GameStatus.Possession, I).PlayerID = m_Teams(m_GameStatus.Possession).PlayerCalled(2) Then
						' Int(2 * Rnd) + 2 puts the second called player on spot 2 or 3 with equal
						' odds. The others' spots 4, 5, 7, 13 and 14 never clash with 1, 2 or 3.
						j = Int(2 * Rnd) + 2
						m_GameStatus.OffenseLocation(j) = I
					End If
				Next I
				
				'Everybody Else
				For I = 1 To 5
					If m_OnCourt(m_GameStatus.Possession, I).PlayerID <> m_Teams(m_GameStatus.Possession).PlayerCalled(1) And m_OnCourt(m_GameStatus.Possession, I).PlayerID <> m_Teams(m_GameStatus.Possession).PlayerCalled(2) Then
						
						If I = 1 Then
							m_GameStatus.OffenseLocation(4) = 1
						ElseIf I = 2 Then 
							m_GameStatus.OffenseLocation(5) = 2
						ElseIf I = 3 Then 
							m_GameStatus.OffenseLocation(7) = 3
						ElseIf I = 4 Then 
							m_GameStatus.OffenseLocation(14) = 4
						ElseIf I = 5 Then 
							m_GameStatus.OffenseLocation(13) = 5
						End If
					End If
				Next I
			End If
			
		End If
		
		' The last spot holding the carrier wins. If he was placed nowhere, BallPosition keeps its
		' old value.
		For x = 1 To 16
			If m_GameStatus.PlayerWithBall = m_GameStatus.OffenseLocation(x) Then m_GameStatus.BallPosition = x
		Next x
		
		If m_Play.DefenseSet = 1 Then
			' Man-to-man matchups are rebuilt in every case except sets 2 to 4 at stage 2, where
			' the offense kept its formation and the defense arrays were left as they were.
			If m_Play.OffenseSet <= 1 Or m_Play.OffenseSet > 4 Or (m_Play.OffenseSet > 1 And Not (m_Play.PlayStage = 2)) Then
				For x = 1 To 16
					If m_GameStatus.OffenseLocation(x) > 0 Then
						' Each defender takes the spot of the offensive player he guards, read
						' from that player's DefendedBy.
						m_GameStatus.DefenseLocation(x) = m_OnCourt(m_GameStatus.Possession, m_GameStatus.OffenseLocation(x)).DefendedBy
					End If
				Next x
				
				' HandleTrap runs only after the man-to-man spots are filled.
				HandleTrap()
			End If
			
		ElseIf m_Play.DefenseSet = 2 Then 
			' The zone is always rebuilt from scratch, and DefenseLocation2 stays empty in a zone.
			For x = 1 To 16
				m_GameStatus.DefenseLocation(x) = 0
				m_GameStatus.DefenseLocation2(x) = 0
			Next x
			
			If m_GameStatus.BallPosition = 1 Then
				m_GameStatus.DefenseLocation(11) = 1
				m_GameStatus.DefenseLocation(10) = 2
				m_GameStatus.DefenseLocation(13) = 3
				m_GameStatus.DefenseLocation(12) = 4
				m_GameStatus.DefenseLocation(15) = 5
			ElseIf m_GameStatus.BallPosition = 2 Then 
				m_GameStatus.DefenseLocation(10) = 1
				m_GameStatus.DefenseLocation(2) = 2
				m_GameStatus.DefenseLocation(15) = 3
				m_GameStatus.DefenseLocation(8) = 4
				m_GameStatus.DefenseLocation(12) = 5
			ElseIf m_GameStatus.BallPosition = 3 Then 
				m_GameStatus.DefenseLocation(3) = 1
				m_GameStatus.DefenseLocation(11) = 2
				m_GameStatus.DefenseLocation(9) = 3
				m_GameStatus.DefenseLocation(15) = 4
				m_GameStatus.DefenseLocation(13) = 5
			ElseIf m_GameStatus.BallPosition = 4 Then 
				m_GameStatus.DefenseLocation(10) = 1
				m_GameStatus.DefenseLocation(6) = 2
				m_GameStatus.DefenseLocation(15) = 3
				m_GameStatus.DefenseLocation(4) = 4
				m_GameStatus.DefenseLocation(12) = 5
			ElseIf m_GameStatus.BallPosition = 5 Then 
				m_GameStatus.DefenseLocation(7) = 1
				m_GameStatus.DefenseLocation(11) = 2
				m_GameStatus.DefenseLocation(5) = 3
				m_GameStatus.DefenseLocation(15) = 4
				m_GameStatus.DefenseLocation(13) = 5
			Else
				
				' Ball spots above 5 use one of two tables by parity. Spot 10 takes the even table
				' and 11 the odd one, and a BallPosition of 0 also takes the even table.
				If m_GameStatus.BallPosition Mod 2 <> 1 Then
					m_GameStatus.DefenseLocation(14) = 1
					m_GameStatus.DefenseLocation(6) = 2
					m_GameStatus.DefenseLocation(15) = 3
					m_GameStatus.DefenseLocation(8) = 4
					m_GameStatus.DefenseLocation(12) = 5
				Else
					m_GameStatus.DefenseLocation(7) = 1
					m_GameStatus.DefenseLocation(14) = 2
					m_GameStatus.DefenseLocation(9) = 3
					m_GameStatus.DefenseLocation(15) = 4
					m_GameStatus.DefenseLocation(13) = 5
				End If
			End If
		End If
	End Sub
End Class
