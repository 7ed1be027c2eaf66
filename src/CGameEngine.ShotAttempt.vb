' Resolves one shot attempt by the team with the ball. TakeShot first asks CheckForOffenseMistake
' whether the offense lost the ball, and if so runs the turnover path. Otherwise GetShotResult
' returns an outcome string, the clock is run by ball position, and that string drives the
' box-score stats, the score, the OnFloor/OffFloor totals, the popups and the play-by-play. Last,
' PlayFlag, m_MoveType and MoveTimer pick the next step: a rebound, free throws or a continued
' possession.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Public Class CGameEngine
	
	''' <summary>
	''' Defending on-court slot credited with the block when the outcome is "Block2"; this file only
	''' reads it.
	''' </summary>
	Private m_HelpDefender As Short
	

	Private Sub TakeShot()
		
		Dim fGoals As Boolean
		Dim lFound As Boolean
		Dim lAmount As Short
		Dim lCounter As Short
		Dim lCounter2 As Short
		Dim lSecondsOffClock As Short
		Dim player As String
		
		' This method never sets FoulOnPlay to True, so any True read below comes from the calls
		' made in between.
		m_GameStatus.FoulOnPlay = False
		
		' True sends control to the turnover branch at the bottom, skipping the shot entirely.
		fGoals = CheckForOffenseMistake
		If Not fGoals Then
			
			' Holds the shot outcome, not a player. It is compared only against the literals "2
			' Points", "3 Points", "Miss", "Block" and "Block2".
			player = GetShotResult
			
			' Positions 12, 13 and 15 and up use the range (1, 2); positions below 6 use (2, 3);
			' positions 6 to 11 and 14 use (1, 3).
			If (m_GameStatus.BallPosition >= 12) And (m_GameStatus.BallPosition <> 14) Then
				lSecondsOffClock = GetTimeOffClock(1, 2)
			ElseIf m_GameStatus.BallPosition < 6 Then 
				lSecondsOffClock = GetTimeOffClock(2, 3)
			Else
				lSecondsOffClock = GetTimeOffClock(1, 3)
			End If
			
			Call TakeTimeOff(lSecondsOffClock)
			
			'If FoulOnPlay remains FALSE then there is a shot
			If (Not m_GameStatus.FoulOnPlay) Or (m_GameStatus.FoulOnPlay And (player = "2 Points" Or player = "3 Points")) Then
				' An attempt is counted when there is no foul, or when the shooter is fouled and
				' still scores. A fouled miss adds no FGA.
				m_OnCourtStats(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).FGA = m_OnCourtStats(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).FGA + 1
				' Positions 12, 13 and 15 and up count as inside attempts and 6 to 11 and 14 as
				' jumpers; 0 to 5 count as neither and are tracked as threes below.
				If ((m_GameStatus.BallPosition = 12) Or (m_GameStatus.BallPosition = 13) Or (m_GameStatus.BallPosition >= 15)) Then
					m_OnCourtStats(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).FGIA = m_OnCourtStats(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).FGIA + 1
				ElseIf (m_GameStatus.BallPosition > 5) And (m_GameStatus.BallPosition <> 16) Then 
					m_OnCourtStats(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).FGJA = m_OnCourtStats(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).FGJA + 1
				End If
				' A zero m_BallDefender means no defender is charged with the shot.
				If m_BallDefender > 0 Then
					m_OnCourtStats(m_GameStatus.Defenders, m_BallDefender).ShotsFaced = m_OnCourtStats(m_GameStatus.Defenders, m_BallDefender).ShotsFaced + 1
				End If
			End If
			
			If player = "2 Points" Then
				
				m_OnCourtStats(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).FGM = m_OnCourtStats(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).FGM + 1
				m_OnCourtStats(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Points = m_OnCourtStats(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Points + 2
				' The assist goes to whatever slot PotentialAssistBy holds, on every make.
				m_OnCourtStats(m_GameStatus.Possession, m_GameStatus.PotentialAssistBy).Assists = m_OnCourtStats(m_GameStatus.Possession, m_GameStatus.PotentialAssistBy).Assists + 1
				' Possession 0 adds to ScoreHome and 1 to ScoreAway; any other value changes
				' neither score.
				If m_GameStatus.Possession = 0 Then
					m_GameStatus.ScoreHome = m_GameStatus.ScoreHome + 2
				ElseIf m_GameStatus.Possession = 1 Then 
					m_GameStatus.ScoreAway = m_GameStatus.ScoreAway + 2
				End If
				
				' When SecondsOff is 19 or more, the basket also counts toward the team's
				' FastBreakPoints.
				If m_GameStatus.SecondsOff >= 19 Then
					m_Teams(m_GameStatus.Possession).FastBreakPoints = m_Teams(m_GameStatus.Possession).FastBreakPoints + 2
				End If
				Call Increment_Score(2)
				'ShowPopUpStats
				frmGameScreen.labPopUp1.Text = m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).PlayerName & " (" & m_Teams(m_GameStatus.Possession).TeamAbbrev & ") - " & CStr(m_OnCourtStats(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Points) & " PTS - " & CStr(m_OnCourtStats(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).FGM) & "/" & CStr(m_OnCourtStats(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).FGA) & " FG"
				' The popup label and logo are filled before PopupTimer is enabled.
				SetLogos(League.GetLogoPath & m_Teams(m_GameStatus.Possession).LogoPath, frmGameScreen.imgPopupLogo)
				frmGameScreen.PopupTimer.Enabled = True
				
			ElseIf player = "3 Points" Then 
				m_OnCourtStats(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).FGM = m_OnCourtStats(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).FGM + 1
				' A made "3 Points" counts FGA3 here whatever the ball position.
				m_OnCourtStats(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).FGA3 = m_OnCourtStats(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).FGA3 + 1
				m_OnCourtStats(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).FGM3 = m_OnCourtStats(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).FGM3 + 1
				m_OnCourtStats(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Points = m_OnCourtStats(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Points + 3
				m_OnCourtStats(m_GameStatus.Possession, m_GameStatus.PotentialAssistBy).Assists = m_OnCourtStats(m_GameStatus.Possession, m_GameStatus.PotentialAssistBy).Assists + 1
				If m_GameStatus.Possession = 0 Then
					m_GameStatus.ScoreHome = m_GameStatus.ScoreHome + 3
				ElseIf m_GameStatus.Possession = 1 Then 
					m_GameStatus.ScoreAway = m_GameStatus.ScoreAway + 3
				End If
				
				If m_GameStatus.SecondsOff >= 19 Then
					m_Teams(m_GameStatus.Possession).FastBreakPoints = m_Teams(m_GameStatus.Possession).FastBreakPoints + 3
				End If
				Call Increment_Score(3)
				'ShowPopUpStats
				frmGameScreen.labPopUp1.Text = m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).PlayerName & " (" & m_Teams(m_GameStatus.Possession).TeamAbbrev & ") - " & CStr(m_OnCourtStats(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Points) & " PTS - " & CStr(m_OnCourtStats(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).FGM3) & "/" & CStr(m_OnCourtStats(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).FGA3) & " 3P"
				SetLogos(League.GetLogoPath & m_Teams(m_GameStatus.Possession).LogoPath, frmGameScreen.imgPopupLogo)
				frmGameScreen.PopupTimer.Enabled = True
				
			ElseIf (player = "Miss" Or player = "Block" Or player = "Block2") And (m_GameStatus.BallPosition <= 5) And (Not m_GameStatus.FoulOnPlay) Then 
				' Missed or blocked threes count only from positions 0 to 5 with no foul.
				m_OnCourtStats(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).FGA3 = m_OnCourtStats(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).FGA3 + 1
			End If
			
			'Assign points for made baskets
			lAmount = 0
			If (player = "2 Points") Or (player = "3 Points") Then
				If player = "2 Points" Then
					lAmount = 2
				Else
					lAmount = 3
				End If
				' Made shots use the same position classes as the attempt counters above, so FGIM
				' and FGJM track FGIA and FGJA.
				If (m_GameStatus.BallPosition = 12) Or (m_GameStatus.BallPosition = 13) Or (m_GameStatus.BallPosition >= 15) Then
					m_OnCourtStats(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).FGIM = m_OnCourtStats(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).FGIM + 1
				ElseIf (m_GameStatus.BallPosition > 5) And (m_GameStatus.BallPosition <> 16) Then 
					m_OnCourtStats(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).FGJM = m_OnCourtStats(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).FGJM + 1
				End If
				If m_BallDefender > 0 Then
					m_OnCourtStats(m_GameStatus.Defenders, m_BallDefender).PointsAllowed = m_OnCourtStats(m_GameStatus.Defenders, m_BallDefender).PointsAllowed + lAmount
				End If
			End If
			
			' Plus-minus style totals: a made 3 adds 3 to each of the five scoring on-court slots
			' and subtracts 3 from each of the five defending slots.
			If lAmount > 0 Then
				'Add the points to the floor stat of all on floor for scoring team
				For lCounter = 1 To 5
					m_OnCourtStats(m_GameStatus.Possession, lCounter).OnFloor = m_OnCourtStats(m_GameStatus.Possession, lCounter).OnFloor + lAmount
					'And take away [points,oncourt] for opp team
					m_OnCourtStats(m_GameStatus.Defenders, lCounter).OnFloor = m_OnCourtStats(m_GameStatus.Defenders, lCounter).OnFloor - lAmount
				Next 
				
				' Each of the 12 roster slots is checked by PlayerID against the five on-court
				' players; only those not on court get OffFloor, with the scoring side gaining
				' lAmount and the defending side losing it.
				For lCounter = 1 To 12 'guPlayersPerBench
					lFound = False
					'Add the points to the off floor stat of the scoring team
					For lCounter2 = 1 To 5
						If m_Roster(m_GameStatus.Possession, lCounter).PlayerID = m_OnCourt(m_GameStatus.Possession, lCounter2).PlayerID Then
							lFound = True
						End If
					Next 
					If Not lFound Then
						m_RosterStats(m_GameStatus.Possession, lCounter).OffFloor = m_RosterStats(m_GameStatus.Possession, lCounter).OffFloor + lAmount
					End If
					
					lFound = False
					'Take away the points from the off floor stat of the opp team
					For lCounter2 = 1 To 5
						If m_Roster(m_GameStatus.Defenders, lCounter).PlayerID = m_OnCourt(m_GameStatus.Defenders, lCounter2).PlayerID Then
							lFound = True
						End If
					Next 
					If Not lFound Then
						m_RosterStats(m_GameStatus.Defenders, lCounter).OffFloor = m_RosterStats(m_GameStatus.Defenders, lCounter).OffFloor - lAmount
					End If
				Next 
				
			End If
			
			'add blocks
			If (player = "Block") And (Not m_GameStatus.FoulOnPlay) Then
				' A "Block" credits the on-ball defender and a "Block2" credits m_HelpDefender. No
				' block is credited when the play had a foul.
				m_OnCourtStats(m_GameStatus.Defenders, m_BallDefender).Blocks = m_OnCourtStats(m_GameStatus.Defenders, m_BallDefender).Blocks + 1
				frmGameScreen.labPopUp1.Text = m_OnCourt(m_GameStatus.Defenders, m_BallDefender).PlayerName & " (" & m_Teams(m_GameStatus.Defenders).TeamAbbrev & ") - " & CStr(m_OnCourtStats(m_GameStatus.Defenders, m_BallDefender).Blocks) & " BLKS"
				SetLogos(League.GetLogoPath & m_Teams(m_GameStatus.Defenders).LogoPath, frmGameScreen.imgPopupLogo)
				frmGameScreen.PopupTimer.Enabled = True
			ElseIf (player = "Block2") And (Not m_GameStatus.FoulOnPlay) Then 
				m_OnCourtStats(m_GameStatus.Defenders, m_HelpDefender).Blocks = m_OnCourtStats(m_GameStatus.Defenders, m_HelpDefender).Blocks + 1
				frmGameScreen.labPopUp1.Text = m_OnCourt(m_GameStatus.Defenders, m_HelpDefender).PlayerName & " (" & m_Teams(m_GameStatus.Defenders).TeamAbbrev & ") - " & CStr(m_OnCourtStats(m_GameStatus.Defenders, m_HelpDefender).Blocks) & " BLKS"
				SetLogos(League.GetLogoPath & m_Teams(m_GameStatus.Defenders).LogoPath, frmGameScreen.imgPopupLogo)
				frmGameScreen.PopupTimer.Enabled = True
			End If
			
			' The raw outcome string is kept on the play record.
			m_Play.PlayResult = player
			
			If player = "2 Points" Then
				Call WritePlayByPlay("Made2")
			ElseIf player = "3 Points" Then 
				Call WritePlayByPlay("Made3")
			ElseIf player = "Miss" Then 
				Call WritePlayByPlay("Missed")
			ElseIf player = "Block" Then 
				Call WritePlayByPlay("Blocked")
			ElseIf player = "Block2" Then
				Call WritePlayByPlay("Blocked2")
			End If
			
			' PlayStage advances for every shot outcome but not on the turnover path.
			m_Play.PlayStage = m_Play.PlayStage + 1
			' Only a plain Miss starts MoveTimer; blocked shots go to the rebound without setting
			' m_MoveType.
			If ((player = "Block") Or (player = "Block2") Or (player = "Miss")) And (Not m_GameStatus.FoulOnPlay) Then
				m_Play.PlayFlag = "ReboundBall"
				If player = "Miss" Then
					m_MoveType = "ShotMiss"
					frmGameScreen.MoveTimer.Enabled = True
				End If
			ElseIf m_GameStatus.FoulOnPlay Then 
				' On a foul, substitutions are checked before free throws. A fouled make animates
				' as "ShotMake2" and a fouled miss as "ShotMiss".
				CheckForSubs() '3-7-02
				m_Play.PlayFlag = "ShootFreeThrow"
				If player = "Miss" Then
					m_MoveType = "ShotMiss"
					frmGameScreen.MoveTimer.Enabled = True
				ElseIf (player = "2 Points") Or (player = "3 Points") Then 
					m_MoveType = "ShotMake2"
					frmGameScreen.MoveTimer.Enabled = True
				End If
			Else 'Scored basket, ContinuePossession
				' BasketScored is set before StatusEndPlay runs.
				m_GameStatus.BasketScored = True
				Call StatusEndPlay()
				m_Play.PlayFlag = "ContinuePossession"
				m_MoveType = "ShotMake"
				frmGameScreen.MoveTimer.Enabled = True
			End If
			
		Else 'Turnover because of offense mistake
			
			' The turnover path takes no time off the clock and starts no MoveTimer. It resets the
			' ball to position 0 out of bounds before checking substitutions.
			Call HandleTurnOver()
			Call StatusEndPlay()
			m_GameStatus.IsInbounds = False
			m_GameStatus.BallPosition = 0
			Call CheckForSubs()
			m_Play.PlayFlag = "ContinuePossession"
		End If
		
	End Sub
End Class
