' Runs the per-tick coaching decisions and the end-of-period reset for the game engine. For each
' side whose control flag (HomeControl or VisitorControl) is 0, RunComputerCoach does the
' following: it rolls random referee complaints and calls late-game timeouts; it sets the four
' strategy checkbox groups from the clock and the score margin; it chooses which opposing scorers
' get doubled; and it swaps defensive matchups. It then copies every checkbox state, for both
' sides, into m_Teams, so the checkboxes are the shared channel between the user's choices and the
' engine. EndPeriod stores the period score and resets the per-period state. It also advances the
' clock, clears the checkboxes, and hands off to TimeOut and CheckForSubs.
Option Strict Off
Option Explicit On

Partial Public Class CGameEngine
	
	''' <summary>
	''' Each checkbox array is indexed by side, 0 for home and 1 for visitor, matching
	''' ScoreHome/HomeControl and ScoreAway/VisitorControl below. RunComputerCoach writes a side's
	''' boxes only when that side's control flag is 0, but it reads both sides into m_Teams.
	''' </summary>
	Dim m_chkFoul() As CheckBox
	Dim m_chkShootThrees() As CheckBox
	Dim m_chk2For1() As CheckBox
	Dim m_chkLastShot() As CheckBox
	
	Private Sub RunComputerCoach()
		
		' TEMPRND is reused later as the temporary slot in DefendedBy swaps, and RefCall is reused
		' as a "swap already made" flag that stops the search loops.
		Dim TEMPRND As Short
		Dim RN As Short
		Dim RefCall As Boolean
		Dim I As Short
		Dim S As Short
		Dim J As Short
		
		'ROLL FOR FOUL
		TEMPRND = CInt(Int((500 * Rnd()) + 1))
		If TEMPRND = 1 Then
			S = 0
			' Both sides get their own roll. A Temper of 9 fires only on RN = 1 (1 in 50), a
			' Temper of 10 fires on RN <= 2 (2 in 50), and any other Temper never yells. A side
			' needs fewer than 2 techs and a control flag of 0.
			Do 
				RN = CInt(Int((50 * Rnd()) + 1))
				If (m_Coaches(S).Temper = 9 And RN = 1) Or (m_Coaches(S).Temper = 10 And RN <= 2) Then
					If S = 0 And m_GameStatus.HomeTech < 2 And HomeControl = 0 Then
						YellRef(0)
					ElseIf S = 1 And m_GameStatus.VisitorTech < 2 And VisitorControl = 0 Then 
						YellRef(1)
					End If
				End If
				S = S + 1
			Loop Until S > 1
		ElseIf TEMPRND <= 3 Then 
			S = 0
			' The chance is Temper in 15. For example, Temper 6 fires when RN is 1 to 6, which is
			' 40 percent. A Temper of 15 or more always fires.
			Do 
				RN = CInt(Int((15 * Rnd()) + 1))
				If RN <= m_Coaches(S).Temper Then
					If S = 0 And m_GameStatus.HomeTech < 2 And HomeControl = 0 Then
						WorkRef(0)
					ElseIf S = 1 And m_GameStatus.VisitorTech < 2 And VisitorControl = 0 Then 
						WorkRef(1)
					End If
				End If
				S = S + 1
			Loop Until S > 1
		End If
		
		' The timeout applies in the final minute of quarter 4 or later. The side with the ball
		' must trail by 1 to 9, have timeouts left, have BallPosition 0, have no play called, have
		' OffenseSet at 1 or less, and have no foul on the play. Both branches key on Possession,
		' so at most one side calls it.
		If m_GameStatus.Quarter >= 4 Then
			If m_GameStatus.Minutes = 0 Then
				If HomeControl = 0 And m_GameStatus.Possession = 0 And m_GameStatus.FoulOnPlay = False Then
					If m_GameStatus.ScoreAway - m_GameStatus.ScoreHome > 0 And m_GameStatus.ScoreAway - m_GameStatus.ScoreHome <= 9 Then
						If m_GameStatus.HomeTimeOuts > 0 And m_GameStatus.BallPosition = 0 And m_Teams(m_GameStatus.Possession).PlayCalled = 0 And m_Play.OffenseSet <= 1 Then
							TimeOutFlag = True
							TimeOutTeam = 0
						End If
					End If
				End If
				If VisitorControl = 0 And m_GameStatus.Possession = 1 And m_GameStatus.FoulOnPlay = False Then
					If m_GameStatus.ScoreHome - m_GameStatus.ScoreAway > 0 And m_GameStatus.ScoreHome - m_GameStatus.ScoreAway <= 9 Then
						If m_GameStatus.AwayTimeOuts > 0 And m_GameStatus.BallPosition = 0 And m_Teams(m_GameStatus.Possession).PlayCalled = 0 And m_Play.OffenseSet <= 1 Then
							TimeOutFlag = True
							TimeOutTeam = 1
						End If
					End If
				End If
			End If
		End If
		
		' Both foul boxes are cleared first, so outside the windows below a non-controlled side
		' ends unchecked. With minute 1 and more than 30 seconds, the box also stays cleared.
		If HomeControl = 0 Then m_chkFoul(0).CheckState = System.Windows.Forms.CheckState.Unchecked
		If VisitorControl = 0 Then m_chkFoul(1).CheckState = System.Windows.Forms.CheckState.Unchecked
		If m_GameStatus.Quarter >= 4 Then
			If m_GameStatus.Minutes = 0 Then
				' In the last 30 seconds, a side fouls when trailing by 1 to 6. From 31 to 59
				' seconds it fouls when trailing by 4 to 9. For example, home down 8 with 45
				' seconds left gives 8 > 3 and 8 < 10, so the box is checked.
				If m_GameStatus.Seconds <= 30 Then
					If HomeControl = 0 Then
						If m_GameStatus.ScoreAway - m_GameStatus.ScoreHome > 0 And m_GameStatus.ScoreAway - m_GameStatus.ScoreHome <= 6 Then
							m_chkFoul(0).CheckState = System.Windows.Forms.CheckState.Checked
						Else
							m_chkFoul(0).CheckState = System.Windows.Forms.CheckState.Unchecked
						End If
					End If
					If VisitorControl = 0 Then
						If m_GameStatus.ScoreHome - m_GameStatus.ScoreAway > 0 And m_GameStatus.ScoreHome - m_GameStatus.ScoreAway <= 6 Then
							m_chkFoul(1).CheckState = System.Windows.Forms.CheckState.Checked
						Else
							m_chkFoul(1).CheckState = System.Windows.Forms.CheckState.Unchecked
						End If
					End If
				Else
					If HomeControl = 0 Then
						If m_GameStatus.ScoreAway - m_GameStatus.ScoreHome > 3 And m_GameStatus.ScoreAway - m_GameStatus.ScoreHome < 10 Then
							m_chkFoul(0).CheckState = System.Windows.Forms.CheckState.Checked
						Else
							m_chkFoul(0).CheckState = System.Windows.Forms.CheckState.Unchecked
						End If
					End If
					If VisitorControl = 0 Then
						If m_GameStatus.ScoreHome - m_GameStatus.ScoreAway > 3 And m_GameStatus.ScoreHome - m_GameStatus.ScoreAway < 10 Then
							m_chkFoul(1).CheckState = System.Windows.Forms.CheckState.Checked
						Else
							m_chkFoul(1).CheckState = System.Windows.Forms.CheckState.Unchecked
						End If
					End If
				End If
			ElseIf m_GameStatus.Minutes = 1 Then
				' In minute 1 with 30 seconds or fewer on the seconds field, a side fouls when
				' trailing by 7 to 12.
				If m_GameStatus.Seconds <= 30 Then
					If HomeControl = 0 Then
						If m_GameStatus.ScoreAway - m_GameStatus.ScoreHome > 6 And m_GameStatus.ScoreAway - m_GameStatus.ScoreHome <= 12 Then
							m_chkFoul(0).CheckState = System.Windows.Forms.CheckState.Checked
						Else
							m_chkFoul(0).CheckState = System.Windows.Forms.CheckState.Unchecked
						End If
					End If
					If VisitorControl = 0 Then
						If m_GameStatus.ScoreHome - m_GameStatus.ScoreAway > 6 And m_GameStatus.ScoreHome - m_GameStatus.ScoreAway <= 12 Then
							m_chkFoul(1).CheckState = System.Windows.Forms.CheckState.Checked
						Else
							m_chkFoul(1).CheckState = System.Windows.Forms.CheckState.Unchecked
						End If
					End If
				End If
			End If
		End If
		
		If HomeControl = 0 Then m_chkShootThrees(0).CheckState = System.Windows.Forms.CheckState.Unchecked
		If VisitorControl = 0 Then m_chkShootThrees(1).CheckState = System.Windows.Forms.CheckState.Unchecked
		' The branches are tried in order. In the last 24 seconds a side shoots threes when down 3
		' or more. The next branch catches minute 0 above 24 seconds, with a need of down 8 or
		' more. Otherwise, in quarter 4 only (not overtime) with 6 or fewer minutes, the need is
		' down 15 or more.
		If m_GameStatus.Quarter >= 4 Then
			If m_GameStatus.Minutes = 0 And m_GameStatus.Seconds <= 24 Then
				If m_GameStatus.ScoreAway - m_GameStatus.ScoreHome <= -3 And VisitorControl = 0 Then
					m_chkShootThrees(1).CheckState = System.Windows.Forms.CheckState.Checked
				ElseIf m_GameStatus.ScoreAway - m_GameStatus.ScoreHome > -3 And VisitorControl = 0 Then 
					m_chkShootThrees(1).CheckState = System.Windows.Forms.CheckState.Unchecked
				End If
				If m_GameStatus.ScoreHome - m_GameStatus.ScoreAway <= -3 And HomeControl = 0 Then
					m_chkShootThrees(0).CheckState = System.Windows.Forms.CheckState.Checked
				ElseIf m_GameStatus.ScoreHome - m_GameStatus.ScoreAway > -3 And HomeControl = 0 Then 
					m_chkShootThrees(0).CheckState = System.Windows.Forms.CheckState.Unchecked
				End If
			ElseIf m_GameStatus.Minutes = 0 And m_GameStatus.Seconds <= 75 Then 
				' For example, visitors down 10 with 40 seconds left give ScoreAway - ScoreHome =
				' -10. Since -10 <= -8, the visitor box is checked.
				If m_GameStatus.ScoreAway - m_GameStatus.ScoreHome <= -8 And VisitorControl = 0 Then
					m_chkShootThrees(1).CheckState = System.Windows.Forms.CheckState.Checked
				ElseIf m_GameStatus.ScoreAway - m_GameStatus.ScoreHome > -8 And VisitorControl = 0 Then 
					m_chkShootThrees(1).CheckState = System.Windows.Forms.CheckState.Unchecked
				End If
				If m_GameStatus.ScoreHome - m_GameStatus.ScoreAway <= -8 And HomeControl = 0 Then
					m_chkShootThrees(0).CheckState = System.Windows.Forms.CheckState.Checked
				ElseIf m_GameStatus.ScoreHome - m_GameStatus.ScoreAway > -8 And HomeControl = 0 Then 
					m_chkShootThrees(0).CheckState = System.Windows.Forms.CheckState.Unchecked
				End If
			ElseIf m_GameStatus.Quarter = 4 And m_GameStatus.Minutes <= 6 Then 
				If m_GameStatus.ScoreAway - m_GameStatus.ScoreHome <= -15 And VisitorControl = 0 Then
					m_chkShootThrees(1).CheckState = System.Windows.Forms.CheckState.Checked
				ElseIf m_GameStatus.ScoreAway - m_GameStatus.ScoreHome > -15 And VisitorControl = 0 Then 
					m_chkShootThrees(1).CheckState = System.Windows.Forms.CheckState.Unchecked
				End If
				If m_GameStatus.ScoreHome - m_GameStatus.ScoreAway <= -15 And HomeControl = 0 Then
					m_chkShootThrees(0).CheckState = System.Windows.Forms.CheckState.Checked
				ElseIf m_GameStatus.ScoreHome - m_GameStatus.ScoreAway > -15 And HomeControl = 0 Then 
					m_chkShootThrees(0).CheckState = System.Windows.Forms.CheckState.Unchecked
				End If
			End If
		End If
		
		' No quarter is checked here, so this window of 31 to 50 seconds applies at the end of
		' every period. A side goes two-for-one only when trailing by 4 or more.
		If HomeControl = 0 Then m_chk2For1(0).CheckState = System.Windows.Forms.CheckState.Unchecked
		If VisitorControl = 0 Then m_chk2For1(1).CheckState = System.Windows.Forms.CheckState.Unchecked
		If m_GameStatus.Minutes = 0 And m_GameStatus.Seconds > 30 And m_GameStatus.Seconds <= 50 Then
			If m_GameStatus.ScoreAway - m_GameStatus.ScoreHome < -3 And VisitorControl = 0 Then
				m_chk2For1(1).CheckState = System.Windows.Forms.CheckState.Checked
			ElseIf VisitorControl = 0 Then 
				m_chk2For1(1).CheckState = System.Windows.Forms.CheckState.Unchecked
			End If
			If m_GameStatus.ScoreHome - m_GameStatus.ScoreAway < -3 And HomeControl = 0 Then
				m_chk2For1(0).CheckState = System.Windows.Forms.CheckState.Checked
			ElseIf HomeControl = 0 Then 
				m_chk2For1(0).CheckState = System.Windows.Forms.CheckState.Unchecked
			End If
		End If
		
		' In the last 25 seconds of any period, a side holds for the last shot when leading by any
		' margin. Otherwise, in quarter 4 or later with Minutes at 1 or less, it needs a lead of
		' 10 or more.
		If HomeControl = 0 Then m_chkLastShot(0).CheckState = System.Windows.Forms.CheckState.Unchecked
		If VisitorControl = 0 Then m_chkLastShot(1).CheckState = System.Windows.Forms.CheckState.Unchecked
		If m_GameStatus.Minutes = 0 And m_GameStatus.Seconds <= 25 Then
			If m_GameStatus.ScoreAway - m_GameStatus.ScoreHome > 0 And VisitorControl = 0 Then
				m_chkLastShot(1).CheckState = System.Windows.Forms.CheckState.Checked
			ElseIf VisitorControl = 0 Then 
				m_chkLastShot(1).CheckState = System.Windows.Forms.CheckState.Unchecked
			End If
			If m_GameStatus.ScoreHome - m_GameStatus.ScoreAway > 0 And HomeControl = 0 Then
				m_chkLastShot(0).CheckState = System.Windows.Forms.CheckState.Checked
			ElseIf HomeControl = 0 Then 
				m_chkLastShot(0).CheckState = System.Windows.Forms.CheckState.Unchecked
			End If
		ElseIf m_GameStatus.Minutes <= 1 And m_GameStatus.Quarter >= 4 Then
			If m_GameStatus.ScoreAway - m_GameStatus.ScoreHome > 9 And VisitorControl = 0 Then
				m_chkLastShot(1).CheckState = System.Windows.Forms.CheckState.Checked
			ElseIf VisitorControl = 0 Then 
				m_chkLastShot(1).CheckState = System.Windows.Forms.CheckState.Unchecked
			End If
			If m_GameStatus.ScoreHome - m_GameStatus.ScoreAway > 9 And HomeControl = 0 Then
				m_chkLastShot(0).CheckState = System.Windows.Forms.CheckState.Checked
			ElseIf HomeControl = 0 Then 
				m_chkLastShot(0).CheckState = System.Windows.Forms.CheckState.Unchecked
			End If
		End If
		
		' The home side's choice sets Doubled on the visitor's on-court players (side 1). Every
		' player with Scoring 80 or higher gets a fresh roll each call, and any player under 80 is
		' cleared.
		If HomeControl = 0 Then
			For I = 1 To 5
				If m_OnCourt(1, I).Rating_Scoring >= 80 Then
					RN = CInt(Int((100 * Rnd()) + 1))
					' The chance is 20 in 100 when m_OnCourtStats(0, I) has under 5 fouls and 10 in 100 at
					' exactly 5. Six or more fouls always clears Doubled.
					If RN <= 20 And m_OnCourtStats(0, I).Fouls < 5 Then
						m_OnCourt(1, I).Doubled = 1
					ElseIf RN <= 10 And m_OnCourtStats(0, I).Fouls = 5 Then
						m_OnCourt(1, I).Doubled = 1
					Else
						m_OnCourt(1, I).Doubled = 0
					End If
				Else
					m_OnCourt(1, I).Doubled = 0
				End If
			Next 
		End If
		' This mirrors the block above: the visitor side decides doubling of home players, using
		' m_OnCourtStats(1, I).Fouls for the foul limits.
		If VisitorControl = 0 Then
			For I = 1 To 5
				If m_OnCourt(0, I).Rating_Scoring >= 80 Then
					RN = CInt(Int((100 * Rnd()) + 1))
					If RN <= 20 And m_OnCourtStats(1, I).Fouls < 5 Then
						m_OnCourt(0, I).Doubled = 1
					ElseIf RN <= 10 And m_OnCourtStats(1, I).Fouls = 5 Then
						m_OnCourt(0, I).Doubled = 1
					Else
						m_OnCourt(0, I).Doubled = 0
					End If
				Else
					m_OnCourt(0, I).Doubled = 0
				End If
			Next 
		End If
		
		' For each opposing scorer rated 80 or higher whose current defender has Defender under
		' 85, the code searches for a home player S with Defender 85+ and Scoring under 84. It
		' then takes the visitor J that S guards, and swaps defenders if J's Scoring is under 85.
		' The swap also needs I's defender to be at most 2 shorter than S and at most 20 heavier.
		If HomeControl = 0 Then
			For I = 1 To 5
				If m_OnCourt(1, I).Rating_Scoring >= 80 Then
					If m_OnCourt(0, m_OnCourt(1, I).DefendedBy).Rating_Defender < 85 Then
						RefCall = False
						For S = 1 To 5
							If m_OnCourt(0, S).Rating_Defender >= 85 And m_OnCourt(0, S).Rating_Scoring < 84 Then
								For J = 1 To 5
									If m_OnCourt(1, J).DefendedBy = S Then
										If (m_OnCourt(1, J).Rating_Scoring < 85) And (m_OnCourt(0, m_OnCourt(1, I).DefendedBy).Height - m_OnCourt(0, m_OnCourt(1, J).DefendedBy).Height >= -2) And (m_OnCourt(0, m_OnCourt(1, I).DefendedBy).Weight - m_OnCourt(0, m_OnCourt(1, J).DefendedBy).Weight <= 20) Then
											TEMPRND = m_OnCourt(1, I).DefendedBy
											m_OnCourt(1, I).DefendedBy = m_OnCourt(1, J).DefendedBy
											m_OnCourt(1, J).DefendedBy = TEMPRND
											' Setting the loop variable to its limit ends the For
											' at the next Next. Together with the S = 5 line
											' below, at most one swap is made per scorer I.
											J = 5
											RefCall = True
										End If
									End If
								Next 
							End If
							If RefCall = True Then S = 5
						Next 
					End If
				End If
			Next 
		End If
		
		' This mirrors the block above: visitor defenders (side 1) are reassigned against home
		' scorers (side 0).
		If VisitorControl = 0 Then
			For I = 1 To 5
				If m_OnCourt(0, I).Rating_Scoring >= 80 Then
					If m_OnCourt(1, m_OnCourt(0, I).DefendedBy).Rating_Defender < 85 Then
						RefCall = False
						For S = 1 To 5
							If m_OnCourt(1, S).Rating_Defender >= 85 And m_OnCourt(1, S).Rating_Scoring < 84 Then
								For J = 1 To 5
									If m_OnCourt(0, J).DefendedBy = S Then
										If (m_OnCourt(0, J).Rating_Scoring < 85) And (m_OnCourt(1, m_OnCourt(0, I).DefendedBy).Height - m_OnCourt(1, m_OnCourt(0, J).DefendedBy).Height >= -2) And (m_OnCourt(1, m_OnCourt(0, I).DefendedBy).Weight - m_OnCourt(1, m_OnCourt(0, J).DefendedBy).Weight <= 20) Then
											TEMPRND = m_OnCourt(0, I).DefendedBy
											m_OnCourt(0, I).DefendedBy = m_OnCourt(0, J).DefendedBy
											m_OnCourt(0, J).DefendedBy = TEMPRND
											J = 5
											RefCall = True
										End If
									End If
								Next 
							End If
							If RefCall = True Then S = 5
						Next 
					End If
				End If
			Next 
		End If
		
		' This second swap pass uses the matchups left by the pass above. It acts when the
		' scorer's defender has Credits of 2000 or more and is in foul trouble. The limits are 2
		' fouls in quarter 1, 3 in quarter 2, 4 in quarter 3, and 5 in quarter 4 or later with 5
		' or more minutes left.
		If HomeControl = 0 Then
			For I = 1 To 5
				If m_OnCourt(1, I).Rating_Scoring >= 80 Then
					If PlayerList.Item(m_OnCourt(0, m_OnCourt(1, I).DefendedBy).PlayerID).Credits >= 2000 Then
						If (m_OnCourtStats(0, m_OnCourt(1, I).DefendedBy).Fouls >= 2 And m_GameStatus.Quarter = 1) Or (m_OnCourtStats(0, m_OnCourt(1, I).DefendedBy).Fouls >= 3 And m_GameStatus.Quarter = 2) Or (m_OnCourtStats(0, m_OnCourt(1, I).DefendedBy).Fouls >= 4 And m_GameStatus.Quarter = 3) Or (m_OnCourtStats(0, m_OnCourt(1, I).DefendedBy).Fouls >= 5 And m_GameStatus.Quarter >= 4 And m_GameStatus.Minutes >= 5) Then
							RefCall = False
							For S = 1 To 5
								If (m_OnCourt(0, S).Rating_Defender >= 65) Then
									For J = 1 To 5
										If m_OnCourt(1, J).DefendedBy = S Then ' 'IF SMALLER DOESNT WORK WITH SCORING, THEN WHOEVER HAS ATTACKERFOUL STAYS OPEN AND OTHER DEFENDS HIM WHERE
											' Any defender rated 65+ may take over, provided the
											' player he guards scores less than I; this also rules
											' out J = I. The height and weight limits are the same
											' as in the first pass.
											If (m_OnCourt(1, J).Rating_Scoring < m_OnCourt(1, I).Rating_Scoring) And (m_OnCourt(0, m_OnCourt(1, I).DefendedBy).Height - m_OnCourt(0, m_OnCourt(1, J).DefendedBy).Height >= -2) And (m_OnCourt(0, m_OnCourt(1, I).DefendedBy).Weight - m_OnCourt(0, m_OnCourt(1, J).DefendedBy).Weight <= 20) Then
												TEMPRND = m_OnCourt(1, I).DefendedBy
												m_OnCourt(1, I).DefendedBy = m_OnCourt(1, J).DefendedBy
												m_OnCourt(1, J).DefendedBy = TEMPRND
												J = 5
												RefCall = True
											End If
										End If
									Next 
								End If
								If RefCall = True Then S = 5
							Next 
						End If
					End If
				End If
			Next 
		End If
		
		' This mirrors the foul-trouble pass: visitor defenders are reassigned against home
		' scorers.
		If VisitorControl = 0 Then
			For I = 1 To 5
				If m_OnCourt(0, I).Rating_Scoring >= 80 Then
					If PlayerList.Item(m_OnCourt(1, m_OnCourt(0, I).DefendedBy).PlayerID).Credits >= 2000 Then
						If (m_OnCourtStats(1, m_OnCourt(0, I).DefendedBy).Fouls >= 2 And m_GameStatus.Quarter = 1) Or (m_OnCourtStats(1, m_OnCourt(0, I).DefendedBy).Fouls >= 3 And m_GameStatus.Quarter = 2) Or (m_OnCourtStats(1, m_OnCourt(0, I).DefendedBy).Fouls >= 4 And m_GameStatus.Quarter = 3) Or (m_OnCourtStats(1, m_OnCourt(0, I).DefendedBy).Fouls >= 5 And m_GameStatus.Quarter >= 4 And m_GameStatus.Minutes >= 5) Then
							RefCall = False
							For S = 1 To 5
								If (m_OnCourt(1, S).Rating_Defender >= 65) Then
									For J = 1 To 5
										If m_OnCourt(0, J).DefendedBy = S Then
											If (m_OnCourt(0, J).Rating_Scoring < m_OnCourt(0, I).Rating_Scoring) And (m_OnCourt(1, m_OnCourt(0, I).DefendedBy).Height - m_OnCourt(1, m_OnCourt(0, J).DefendedBy).Height >= -2) And (m_OnCourt(1, m_OnCourt(0, I).DefendedBy).Weight - m_OnCourt(1, m_OnCourt(0, J).DefendedBy).Weight <= 20) Then
												TEMPRND = m_OnCourt(0, I).DefendedBy
												m_OnCourt(0, I).DefendedBy = m_OnCourt(0, J).DefendedBy
												m_OnCourt(0, J).DefendedBy = TEMPRND
												J = 5
												RefCall = True
											End If
										End If
									Next 
								End If
								If RefCall = True Then S = 5
							Next 
						End If
					End If
				End If
			Next 
		End If
		
		With frmGameScreen
			' CheckState converts to 0 for Unchecked and 1 for Checked. Both sides are copied, so
			' boxes the user set for a controlled side reach m_Teams unchanged.
			For S = 0 To 1
				m_Teams(S).ShootThrees = CShort(m_chkShootThrees(S).CheckState)
				m_Teams(S).IntFoul = CShort(m_chkFoul(S).CheckState)
				m_Teams(S).TwoForOne = CShort(m_chk2For1(S).CheckState)
				m_Teams(S).LastShot = CShort(m_chkLastShot(S).CheckState)
			Next 
		End With
	End Sub
	
	''' <summary>
	''' The score snapshot must come before Quarter is incremented, because it indexes by the period
	''' that just ended.
	''' </summary>
	Private Sub EndPeriod()
		
		' Regulation periods store at 4, 8, 12 and 16. Periods 5 to 7 store at 17 to 19, and every
		' later period shares slot 20, each overwriting the last. For example, quarter 2 gives
		' index 8 and period 6 gives 16 - 4 + 6 = 18.
		If m_GameStatus.Quarter <= 4 Then
			m_GameStatus.HomeScore(m_GameStatus.Quarter * 4) = m_GameStatus.ScoreHome
			m_GameStatus.VisitorScore(m_GameStatus.Quarter * 4) = m_GameStatus.ScoreAway
		ElseIf m_GameStatus.Quarter <= 7 Then
			m_GameStatus.HomeScore(m_GameStatus.Quarter - 4 + 16) = m_GameStatus.ScoreHome
			m_GameStatus.VisitorScore(m_GameStatus.Quarter - 4 + 16) = m_GameStatus.ScoreAway
		Else
			m_GameStatus.HomeScore(20) = m_GameStatus.ScoreHome
			m_GameStatus.VisitorScore(20) = m_GameStatus.ScoreAway
		End If
		
		m_GameStatus.IsDeadball = True
		m_GameStatus.IsInbounds = False
		m_GameStatus.IsTimeout = False
		m_GameStatus.BallPosition = 1
		m_GameStatus.BonusHome = False
		m_GameStatus.BonusAway = False
		m_GameStatus.TeamFoulsHome = 0
		m_GameStatus.TeamFoulsAway = 0
		m_GameStatus.ShotClock = 24
		
		' Quarters 2 to 4 get 12 minutes (720 seconds) when GameType is under 7, and 10 minutes
		' (600 seconds) otherwise. Every period from 5 on gets 5 minutes and resets both timeout
		' counts to 3, including each further overtime.
		m_GameStatus.Quarter = m_GameStatus.Quarter + 1
		If m_GameStatus.Quarter < 5 Then
			If GameType < 7 Then
				m_GameStatus.Minutes = 12
				m_GameStatus.Seconds = 0
				m_GameStatus.QSeconds = 720
			Else
				m_GameStatus.Minutes = 10
				m_GameStatus.Seconds = 0
				m_GameStatus.QSeconds = 600
			End If
		Else
			m_GameStatus.Minutes = 5
			m_GameStatus.Seconds = 0
			m_GameStatus.QSeconds = 300
			m_GameStatus.HomeTimeOuts = 3
			m_GameStatus.AwayTimeOuts = 3
		End If
		
		' Possession goes to the arrow's side, and the arrow then flips. Defenders takes the new
		' arrow value, which is the side without the ball. For example, arrow 0 gives home the
		' ball, and both the arrow and Defenders become 1.
		m_GameStatus.Possession = m_GameStatus.PossessionArrow
		If m_GameStatus.PossessionArrow = 0 Then
			m_GameStatus.PossessionArrow = 1
			m_GameStatus.Defenders = 1
		Else
			m_GameStatus.PossessionArrow = 0
			m_GameStatus.Defenders = 0
		End If
		
		Dim I As Short
		Dim S As Short
		' Unlike RunComputerCoach, this clears the boxes of both sides regardless of control.
		For S = 0 To 1
			m_chkShootThrees(S).CheckState = System.Windows.Forms.CheckState.Unchecked
			m_chk2For1(S).CheckState = System.Windows.Forms.CheckState.Unchecked
			m_chkFoul(S).CheckState = System.Windows.Forms.CheckState.Unchecked
			m_chkLastShot(S).CheckState = System.Windows.Forms.CheckState.Unchecked
		Next 
		
		For S = 0 To 1
			For I = 1 To 12
				' The threshold is 6 whole minutes per completed period. For example, after
				' quarter 2 the new Quarter is 3, so the threshold is 12 minutes. A player with
				' 750 seconds has Int(12.5) = 12, so he loses 1 Endurance. Each call takes at most
				' 1 point.
				If Int(m_RosterStats(S, I).SecondsPlayed / 60) >= 6 * (m_GameStatus.Quarter - 1) Then
					m_Roster(S, I).Rating_Endurance = m_Roster(S, I).Rating_Endurance - 1
				End If
			Next 
		Next 
		
		' TimeOutTeam is set to -1, which matches neither side index (0 or 1), before TimeOut
		' runs.
		TimeOutTeam = -1
		TimeOut()
		
		' Entering quarter 3 refills energy to MaxHealth in both m_Roster and m_OnCourt.
		If m_GameStatus.Quarter = 3 Then
			For S = 0 To 1
				For I = 1 To 12
					m_Roster(S, I).Rating_CurrentEnergy = m_Roster(S, I).Rating_MaxHealth
				Next 
			Next 
			For S = 0 To 1
				For I = 1 To 5
					m_OnCourt(S, I).Rating_CurrentEnergy = m_OnCourt(S, I).Rating_MaxHealth
				Next 
			Next 
		End If
		
		' This runs last, so it sees the new quarter, the changed Endurance and any energy refill.
		CheckForSubs()
        
	End Sub
End Class
