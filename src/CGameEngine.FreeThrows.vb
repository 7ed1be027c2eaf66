Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class CGameEngine
	
	Private Property MyDefender As Short
	    Get
	        Return m_FastBreakDefender
	    End Get
	    Set(ByVal value As Short)
	        m_FastBreakDefender = value
	    End Set
	End Property
	Private Property NextToBeScored As Short
	    Get
	        Return m_PossessionAfterTech
	    End Get
	    Set(ByVal value As Short)
	        m_PossessionAfterTech = value
	    End Set
	End Property
	Private Property CurrentPlayIs As String
	    Get
	        Return m_MoveType
	    End Get
	    Set(ByVal value As String)
	        m_MoveType = value
	    End Set
	End Property
	Private Property EndGameFoulShots As Short
	    Get
	        Return m_TechShotsLeft
	    End Get
	    Set(ByVal value As Short)
	        m_TechShotsLeft = value
	    End Set
	End Property
	Private ReadOnly Property MyPlayers As g_UPlayerBox(,)
	    Get
	        Return m_OnCourt
	    End Get
	End Property
	Private ReadOnly Property MyPlayerStats As g_UPlayerGameLog(,)
	    Get
	        Return m_OnCourtStats
	    End Get
	End Property
	Private ReadOnly Property MyTeams As g_UTeamGameInfo()
	    Get
	        Return m_Teams
	    End Get
	End Property
	Private ReadOnly Property MyCurrentStarPlayers As g_UPlayerBox(,)
	    Get
	        Return m_Roster
	    End Get
	End Property
	Private ReadOnly Property MyState As g_UGameStatus
	    Get
	        Return m_GameStatus
	    End Get
	End Property
	Private ReadOnly Property MyCurrentStarStats As g_UPlayerGameLog(,)
	    Get
	        Return m_RosterStats
	    End Get
	End Property
	Private ReadOnly Property MyPlayType As g_UGame
	    Get
	        Return m_Play
	    End Get
	End Property
	
	'Holds the stats for the important game variables
	
	''' <summary>
	''' Settles a missed shot: picks the rebounding side and player, credits the stat, runs clock
	''' and fatigue, and starts the next animation.
	''' </summary>
	Private Sub ReboundDefense()
		
		'Determines if a defensive rebound is obtained'
		Dim x As Short
		Dim r As Short
		Dim p As Short
		Dim OrbP(5) As Short
		Dim DrbP(5) As Short
		Dim DefRebSetF As Short
		Dim OtherRebSetF As Short
		Dim TotRebSetF As Short
		Dim RebPlayer As Short
		Dim Reber As Short
		Dim TimeOff As Short
		Dim TeamDesig As String
		Dim OffDef As String
		
		DefRebSetF = 0
		OtherRebSetF = 0
		
		For x = 1 To 5
			OrbP(x) = 0
			DrbP(x) = 0
		Next
		
		TotRebSetF = 0
		Reber = 0
		
		MyState.BasketScored = False
		TeamDesig = ""
		OffDef = ""
		
		'Establish average offensive reb rate for players on the floor'
		
		'This setups the array to determine who on the off/def
		'for both teams gets the rebound'
		
		If MyState.Possession = 0 Then
			' OrbP always collects the home weights and DrbP the away weights, whichever side
			' shot. Here home shot, so home players get half their OReb rating. Slots 1 and 2 and
			' the shooter get 0 and cannot rebound; a shooter in 1..3 zeroes all three. A
			' PlayerWithBall above 5 leaves every home weight at 0.
			If MyState.PlayerWithBall <= 3 Then
				OrbP(1) = 0
				OrbP(2) = 0
				OrbP(3) = 0
				OrbP(4) = VB.Int(MyPlayers(MyState.Possession, 4).Rating_OReb / 2)
				OrbP(5) = VB.Int(MyPlayers(MyState.Possession, 5).Rating_OReb / 2)
			ElseIf MyState.PlayerWithBall = 4 Then 
				OrbP(1) = 0
				OrbP(2) = 0
				OrbP(3) = VB.Int(MyPlayers(MyState.Possession, 3).Rating_OReb / 2)
				OrbP(4) = 0
				OrbP(5) = VB.Int(MyPlayers(MyState.Possession, 5).Rating_OReb / 2)
			ElseIf MyState.PlayerWithBall = 5 Then 
				OrbP(1) = 0
				OrbP(2) = 0
				OrbP(3) = VB.Int(MyPlayers(MyState.Possession, 3).Rating_OReb / 2)
				OrbP(4) = VB.Int(MyPlayers(MyState.Possession, 4).Rating_OReb / 2)
				OrbP(5) = 0
			End If
			
			' Defensive slot 1 is weighted 0, so that player never gets a defensive rebound.
			DrbP(1) = 0
			DrbP(2) = VB.Int(MyPlayers(MyState.Defenders, 2).Rating_DReb)
			DrbP(3) = VB.Int(MyPlayers(MyState.Defenders, 3).Rating_DReb)
			DrbP(4) = VB.Int(MyPlayers(MyState.Defenders, 4).Rating_DReb)
			DrbP(5) = VB.Int(MyPlayers(MyState.Defenders, 5).Rating_DReb)
		Else
			If MyState.PlayerWithBall <= 3 Then
				DrbP(1) = 0
				DrbP(2) = 0
				DrbP(3) = 0
				DrbP(4) = VB.Int(MyPlayers(MyState.Possession, 4).Rating_OReb / 2)
				DrbP(5) = VB.Int(MyPlayers(MyState.Possession, 5).Rating_OReb / 2)
			ElseIf MyState.PlayerWithBall = 4 Then 
				DrbP(1) = 0
				DrbP(2) = 0
				DrbP(3) = VB.Int(MyPlayers(MyState.Possession, 3).Rating_OReb / 2)
				DrbP(4) = 0
				DrbP(5) = VB.Int(MyPlayers(MyState.Possession, 5).Rating_OReb / 2)
			ElseIf MyState.PlayerWithBall = 5 Then 
				DrbP(1) = 0
				DrbP(2) = 0
				DrbP(3) = VB.Int(MyPlayers(MyState.Possession, 3).Rating_OReb / 2)
				DrbP(4) = VB.Int(MyPlayers(MyState.Possession, 4).Rating_OReb / 2)
				DrbP(5) = 0
			End If
			
			' Away shot: the arrays still hold teams, not roles, so OrbP now takes the defending
			' side's full DReb ratings and DrbP the away shooters' halved OReb.
			OrbP(1) = 0
			OrbP(2) = VB.Int(MyPlayers(MyState.Defenders, 2).Rating_DReb)
			OrbP(3) = VB.Int(MyPlayers(MyState.Defenders, 3).Rating_DReb)
			OrbP(4) = VB.Int(MyPlayers(MyState.Defenders, 4).Rating_DReb)
			OrbP(5) = VB.Int(MyPlayers(MyState.Defenders, 5).Rating_DReb)
		End If
		
		'This determines the % chance of DReb for each off and def guy
		For x = 1 To 5
			' DefRebSetF sums OrbP, the home weights, whether or not home is defending; a Reber at
			' or under it means Home.
			DefRebSetF = DefRebSetF + OrbP(x)
			OtherRebSetF = OtherRebSetF + DrbP(x)
		Next 
		
		TotRebSetF = DefRebSetF + OtherRebSetF
		
		' Reber runs 1..TotRebSetF, so each side wins in proportion to its summed weight. Example:
		' home weights 0,0,0,20,25 (45) against away 0,60,55,70,80 (265) give the home side 45
		' chances in 310. If every weight is 0, Reber is 1, the away side wins and the cumulative
		' pick below falls through to slot 5.
		Reber = VB.Int(TotRebSetF * Rnd) + 1
		
		If Reber <= DefRebSetF Then
			TeamDesig = "Home"
			If MyState.Possession = 0 Then
				OffDef = "Offensive"
			Else
				OffDef = "Defensive"
			End If
		ElseIf Reber > DefRebSetF Then 
			TeamDesig = "Away"
			If MyState.Possession = 1 Then
				OffDef = "Offensive"
			Else
				OffDef = "Defensive"
			End If
		End If
		
		'Use TeamDesig to see if ball goes to Home or Away team      '
		'Need to figure out which player rebounded (e.g. positional).'
		'Once determined, set BallPosition and PlayerWithBall values 
		
		If TeamDesig = "Home" Then
			' Cumulative pick. A weight of 0 covers an empty range and is skipped. With
			' 0,0,0,20,25, RebPlayer 1..20 picks slot 4 and 21..45 picks slot 5.
			RebPlayer = VB.Int(DefRebSetF * Rnd) + 1
			
			If RebPlayer <= OrbP(1) Then
				MyState.PlayerWithBall = 1
			ElseIf (RebPlayer > OrbP(1)) And RebPlayer <= OrbP(1) + OrbP(2) Then 
				MyState.PlayerWithBall = 2
			ElseIf (RebPlayer > OrbP(1) + OrbP(2)) And RebPlayer <= OrbP(1) + OrbP(2) + OrbP(3) Then 
				MyState.PlayerWithBall = 3
			ElseIf (RebPlayer > OrbP(1) + OrbP(2) + OrbP(3)) And RebPlayer <= OrbP(1) + OrbP(2) + OrbP(3) + OrbP(4) Then 
				MyState.PlayerWithBall = 4
			Else
				MyState.PlayerWithBall = 5
			End If
		ElseIf TeamDesig = "Away" Then 
			RebPlayer = VB.Int(OtherRebSetF * Rnd) + 1
			
			If RebPlayer <= DrbP(1) Then
				MyState.PlayerWithBall = 1
			ElseIf (RebPlayer > DrbP(1)) And RebPlayer <= DrbP(1) + DrbP(2) Then 
				MyState.PlayerWithBall = 2
			ElseIf (RebPlayer > DrbP(1) + DrbP(2)) And RebPlayer <= DrbP(1) + DrbP(2) + DrbP(3) Then 
				MyState.PlayerWithBall = 3
			ElseIf (RebPlayer > DrbP(1) + DrbP(2) + DrbP(3)) And RebPlayer <= DrbP(1) + DrbP(2) + DrbP(3) + DrbP(4) Then 
				MyState.PlayerWithBall = 4
			Else
				MyState.PlayerWithBall = 5
			End If
		End If
		
		'Establish BallPostion value via OffenseLocation and DefenseLocation array      '
		
		For p = 1 To 16
			' There is no Exit For, so the highest matching location wins. If nothing matches,
			' BallPosition keeps its prior value. A defensive rebounder may match either defensive
			' layer.
			If OffDef = "Offensive" Then
				If MyState.OffenseLocation(p) = MyState.PlayerWithBall Then
					MyState.BallPosition = p
				End If
			Else
				If (MyState.DefenseLocation(p) = MyState.PlayerWithBall) Or (MyState.DefenseLocation2(p) = MyState.PlayerWithBall) Then
					MyState.BallPosition = p
				End If
			End If
		Next 
		
		'    Number for reb obtained '
		'    Same team This possession update rebounds stats'
		'    (ie. block out).         '
		
		If ((MyPlayType.PlayResult <> "Block") And (MyPlayType.PlayResult <> "Block2") And (MyState.FoulOnPlay = False)) Or ((MyPlayType.PlayResult = "FT Miss") And MyState.FoulOnPlay = True) Then
			If (TeamDesig = "Home") And (OffDef = "Defensive") Then
				'Increment def rebound stat for home team player who got rebound '
				MyPlayerStats(0, MyState.PlayerWithBall).DRebs = MyPlayerStats(0, MyState.PlayerWithBall).DRebs + 1
			ElseIf (TeamDesig = "Home") And (OffDef = "Offensive") Then 
				'Increment off rebound stat for home team player who got rebound '
				MyPlayerStats(0, MyState.PlayerWithBall).ORebs = MyPlayerStats(0, MyState.PlayerWithBall).ORebs + 1
			ElseIf (TeamDesig = "Away") And (OffDef = "Defensive") Then 
				'Increment def rebound stat for away team player who got rebound '
				MyPlayerStats(1, MyState.PlayerWithBall).DRebs = MyPlayerStats(1, MyState.PlayerWithBall).DRebs + 1
			ElseIf (TeamDesig = "Away") And (OffDef = "Offensive") Then 
				'Increment off rebound stat for away team player who got rebound '
				MyPlayerStats(1, MyState.PlayerWithBall).ORebs = MyPlayerStats(1, MyState.PlayerWithBall).ORebs + 1
			End If
		End If
		
		'Update logic - Reb obtained, and rebounder team of posession' 
		'1. It has to be Ballposition 1-16 (global var)---------------
		'2. It doesn't have to advance 24 secs '
		'3. It must be found that there is no shot made and a FT'
		'   must be executed (new possession)'
		TimeOff = GetTimeOffClock(2, 3)
		TakeTimeOff(TimeOff)
		
		ResetShotClock()
		
		'Reset Foul on play'
		MyState.FoulOnPlay = False
		
		'Determine Flag and set code to set next frame for animation known by TeamDesig'
		If OffDef = "Defensive" Then
			
			'Set the next frame for animation'
			StatusEndPlay()
			
			'Reset PlayType - Flag'
			MyPlayType.PlayFlag = "ContinuePossession"
			
			'Move played based on the rebound (see RunPlayBallHandler for details)'
			WritePlayByPlay("DefRebound")
			
			'Set speed flag'
			CurrentPlayIs = "DefReb"
			
			'Set speed for after rebound obtained'
			frmGameScreen.MoveTimer.Enabled = True
		Else
			
			If MyState.BallPosition < 10 Then
				MyState.IsNewPossession = True
			End If
			
			'Player shot?'
			If (MyState.BallPosition = 12) Or (MyState.BallPosition = 13) Or (MyState.BallPosition >= 15) Then
				
				'Tip in will occur if > 9'
				r = VB.Int(100 * Rnd) + 1
				
				' r runs 1..100, so an offensive rebound at location 12, 13, 15 or 16 becomes a
				' putback shot 91 times in 100. The rest reset the play.
				If r >= 10 Then
					MyPlayType.PlayerDecision = "Shot"
					MyPlayType.PlayFlag = "CarryOutAction"
				Else
					MyPlayType.PlayFlag = "ContinuePossession"
				End If
			Else
				MyPlayType.PlayFlag = "ContinuePossession"
			End If
			
			'Indicates situation as a second chance possession'
			MyPlayType.SecondChance = True
			
			'Increase touch count for reb obtained player' 
			MyPlayerStats(MyState.Possession, MyState.PlayerWithBall).Touches = MyPlayerStats(MyState.Possession, MyState.PlayerWithBall).Touches + 1
			
			'Move the played based on OR (See run play handler for details)'
			WritePlayByPlay("OffRebound")
			
			'Speed flag'
			CurrentPlayIs = "HC"
			
			'Specify speed for offensive rebound play'
			frmGameScreen.MoveTimer.Enabled = True
			
		End If
		
	End Sub
	
	''' <summary>
	''' One free throw by PlayerWithBall for the side in Possession. FoulShotsLeft must be at least
	''' 1 on entry, since only reaching exactly 0 ends the trip to the line.
	''' </summary>
	Private Sub FreeThrowOne()
		
		'All logic to execute the free throw goes here'
		
		Dim TheShot As Short
		Dim ofav As Short
		Dim PBP As Short
		Dim j As Short
		Dim y As Short
		Dim i As Short
		Dim ThePoints As Short
		Dim FTBonus As Boolean
		
		ThePoints = 0
		
		'This sub holds all logic about Free Throw 1 execution'
		SetFreeThrowLayout()
		
		'Determine ball position for return pass'
		MyState.BallPosition = 14
		'Determine foul shooting percentage based on skill, home/away and energy level'
		'Ball position full court 14 is FT Shot!!! - Global Variable.  Look at top PlayController if needed'
		
		'First Determine the shot by using the rating'
		
		TheShot = 0
		' The roll is 1..97 plus an energy penalty, and it is made when the total is at or under
		' Rating_FT. A rating of 80 at full energy makes 80 in 97, about 82%. A rating of 97 or
		' more at full energy never misses.
		TheShot = VB.Int(97 * Rnd) + 1
		
		'Second, take into consideration the energy level of the player'
		'shooting the lowest the energy level, the lower the shooting '
		'percentage (only done in the home court though)'
		
		ofav = VB.Int(100 - MyPlayers(MyState.Possession, MyState.PlayerWithBall).Rating_CurrentEnergy)
		
		' ofav / 10 is a Double stored in a Short under Option Strict Off, so it rounds half to
		' even: a deficit of 25 gives 2 and 35 gives 4. At energy 50 the penalty is 5, and a
		' rating of 80 makes on rolls 1..75, 75 in 97.
		ofav = ofav / 10
		
		TheShot = TheShot + ofav
		
		'Report stat - FT has been attempted'
		MyPlayerStats(MyState.Possession, MyState.PlayerWithBall).FTA = MyPlayerStats(MyState.Possession, MyState.PlayerWithBall).FTA + 1
		
		'Make the free throw - Update stats - points, fg, FGPCT, 3P, 3PPCT stats, assists(if any), score, possession arrow, foul shooter, etc.'
		If TheShot <= MyPlayers(MyState.Possession, MyState.PlayerWithBall).Rating_FT Then
			
			'Increment FTM and Points for FT made'
			MyPlayerStats(MyState.Possession, MyState.PlayerWithBall).FTM = MyPlayerStats(MyState.Possession, MyState.PlayerWithBall).FTM + 1
			
			MyPlayerStats(MyState.Possession, MyState.PlayerWithBall).Points = MyPlayerStats(MyState.Possession, MyState.PlayerWithBall).Points + 1
			
			'Increase Home Score'
			If MyState.Possession = 0 Then
				MyState.ScoreHome = MyState.ScoreHome + 1
			ElseIf MyState.Possession = 1 Then 
				MyState.ScoreAway = MyState.ScoreAway + 1
			End If
			'Update teams on floor stats and the stars on the floor stats'
			
			Increment_Score(1)
			
			'Report the play'
			ThePoints = 1
			MyState.BasketScored = True
			MyPlayType.PlayResult = "1 Point"
			frmGameScreen.labPopUp1.Text = MyPlayers((MyState.Possession), (MyState.PlayerWithBall)).PlayerName & " (" & MyTeams(MyState.Possession).TeamAbbrev & ") - " & MyPlayerStats(MyState.Possession, (MyState.PlayerWithBall)).Points & " PTS - " & MyPlayerStats(MyState.Possession, (MyState.PlayerWithBall)).FTM & "/" & MyPlayerStats(MyState.Possession, (MyState.PlayerWithBall)).FTA & " FT"
			SetLogos(League.GetLogoPath() & MyTeams(MyState.Possession).LogoPath, frmGameScreen.imgPopupLogo)
		Else
			'foul shot set up '
			MyPlayType.PlayResult = "FT Miss"
			MyState.BasketScored = False
		End If
		
		'Decrement FoulShotsLeft'
		MyPlayType.FoulShotsLeft = MyPlayType.FoulShotsLeft - 1
		
		'Generate a random variable to know which PBP to use'
		PBP = VB.Int(3 * Rnd) + 1
		
		'Write PBP on the side of the page'
		If MyPlayType.PlayResult = "1 Point" Then
			SetSoundFile("make")
			If MyState.Possession = 0 Then
				SetSoundFile("ftmake")
			End If
			If PBP = 1 Then
				frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbCrLf & MyPlayers(MyState.Possession, MyState.PlayerWithBall).LastName & " hits the free throw"
			ElseIf PBP = 2 Then 
				frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbCrLf & MyPlayers(MyState.Possession, MyState.PlayerWithBall).PlayerName & " drops one in from the line"
			Else
				frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbCrLf & MyPlayers(MyState.Possession, MyState.PlayerWithBall).LastName & " sinks one from the charity stripe"
			End If
			
			frmGameScreen.labPBP.Text = MyPlayers(MyState.Possession, (MyState.PlayerWithBall)).LastName & " makes the free throw"
		Else
			SetSoundFile("miss")
			If MyState.Possession = 1 Then
				SetSoundFile("ftmiss")
			End If
			If PBP = 1 Then
				frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbCrLf & MyPlayers(MyState.Possession, MyState.PlayerWithBall).LastName & " misses the free throw"
			ElseIf PBP = 2 Then 
				frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbCrLf & MyPlayers(MyState.Possession, MyState.PlayerWithBall).PlayerName & " throws up a brick from the line"
			Else
				frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbCrLf & MyPlayers(MyState.Possession, MyState.PlayerWithBall).LastName & " bounces the free throw off the rim"
			End If
			frmGameScreen.labPBP.Text = MyPlayers(MyState.Possession, (MyState.PlayerWithBall)).LastName & " misses the free throw"
		End If
		
		'Monitor foul shots for updating on court current star players. New algo 10/27'
		If ThePoints > 0 Then
			
			' Plus/minus: each of the five on the shooting side gains the points, and each
			' defender loses them.
			For i = 1 To 5
				MyPlayerStats(MyState.Possession, i).OnFloor = MyPlayerStats(MyState.Possession, i).OnFloor + ThePoints
				MyPlayerStats(MyState.Defenders, i).OnFloor = MyPlayerStats(MyState.Defenders, i).OnFloor - ThePoints
			Next 
			
			' Roster slots 1..12 not matched by PlayerID among the five on the floor get the
			' points in OffFloor, plus for the shooting side and minus for the defenders. Players
			' on the floor are skipped because OnFloor already counted them.
			For j = 1 To 12
				
				FTBonus = False
				For y = 1 To 5
					If MyCurrentStarPlayers(MyState.Possession, j).PlayerID = MyPlayers(MyState.Possession, y).PlayerID Then
						'This was a true current star player, therefore do nothing'
						FTBonus = True
					End If
				Next 
				
				If FTBonus = False Then
					MyCurrentStarStats(MyState.Possession, j).OffFloor = MyCurrentStarStats(MyState.Possession, j).OffFloor + ThePoints
				End If
				
				FTBonus = False
				For y = 1 To 5
					If MyCurrentStarPlayers(MyState.Defenders, j).PlayerID = MyPlayers(MyState.Defenders, y).PlayerID Then
						'This was a true current star player, therefore do nothing'
						FTBonus = True
					End If
				Next 
				
				If FTBonus = False Then
					MyCurrentStarStats(MyState.Defenders, j).OffFloor = MyCurrentStarStats(MyState.Defenders, j).OffFloor - ThePoints
				End If
				
			Next 
			
		End If
		
		'Determine logic for second free throw or possession change'
		If MyPlayType.FoulShotsLeft = 0 Then
			'Reset foulshooter to the free thrower'
			ShootingPlayer = 0
			ShootingTeam = 0
			' On a missed last shot the ball stays live for a rebound. On a make, substitutions
			' are checked before play resumes.
			If MyState.BasketScored = False Then
				MyState.IsInbounds = True
				MyState.IsDeadball = False
				MyPlayType.PlayFlag = "ReboundBallFT"
			Else
				CheckForSubs()
				MyState.IsInbounds = False
				StatusEndPlay()
				MyPlayType.PlayFlag = "ContinuePossession"
			End If
		End If
		
		'Determine the PBP speed'
		If ThePoints > 0 Then
			
			If MyPlayType.FoulShotsLeft = 0 Then
				CurrentPlayIs = "ShotMake"
			Else
				' ShotMake2 marks a make with shots still to come.
				CurrentPlayIs = "ShotMake2"
			End If
			frmGameScreen.MoveTimer.Enabled = True
		Else
			CurrentPlayIs = "ShotMiss"
			frmGameScreen.MoveTimer.Enabled = True
		End If
		
	End Sub
	
	''' <summary>
	''' One end-of-game free throw by the best free-throw shooter on the floor. Possession then goes
	''' to NextToBeScored whether it is made or missed.
	''' </summary>
	Private Sub FreeThrow2()
		
		'Used solely for and end of the game free throws, caused by fouls'
		Dim TempP As Short
		Dim ThePoints As Short
		Dim TheShot As Short
		Dim ofav As Short
		Dim PBP As Short
		Dim j As Short
		Dim OrigP As Short
		
		'Set the deadball so that info in trapstartplay into the PBP suffices'
		MyState.IsDeadball = True
		MyState.IsInbounds = False
		MyState.HomeTech = False
		MyState.VisitorTech = False
		
		'Determine FTShooter'
		Dim thehighest As Object
		Dim highest As Short
		thehighest = 1
		ThePoints = 0
		highest = 0
		For j = 1 To 5
			' Strict > keeps the lowest slot on a tie. If all five ratings are 0, PlayerWithBall
			' is not reassigned while thehighest stays 1.
			If MyPlayers(MyState.Possession, j).Rating_FT > highest Then
				thehighest = j
				MyState.PlayerWithBall = thehighest
				highest = MyPlayers(MyState.Possession, j).Rating_FT
			End If
		Next 
		
		SetFreeThrow2Layout()
		
		'Determine ball position for return pass'
		MyState.BallPosition = 14
		'Determine foul shooting percentage based on skill, home/away and energy level'
		'Ball position full court 14 is FT Shot!!! - Global Variable.  Look at top PlayController if needed'
		
		'First Determine the shot by using the rating'
		
		TheShot = VB.Int(100 * Rnd) + 1
		
		'Second, take into consideration the energy level of the player'
		'shooting the lowest the energy level, the lower the shooting '
		'percentage (only done in the home court though)'
		
		ofav = VB.Int(100 - MyPlayers(MyState.Possession, thehighest).Rating_CurrentEnergy) * 5
		
		' Half the energy deficit is added: energy 70 gives 30 * 5 / 10 = 15, so a rating of 85
		' makes on rolls 1..70, 70 in 100. The roll here is 1..100, not 1..97 as in FreeThrowOne.
		ofav = ofav / 10
		
		TheShot = TheShot + ofav
		
		'Report stat - FT has been attempted'
		MyPlayerStats(MyState.Possession, thehighest).FTA = MyPlayerStats(MyState.Possession, thehighest).FTA + 1
		
		'Generate a random variable to know which PBP to use'
		PBP = VB.Int(3 * Rnd) + 1
		
		'Make the free throw - Update stats - points, fg, FGPCT, 3P, 3PPCT stats, assists(if any), score, possession arrow, foul shooter, etc.'
		If TheShot <= MyPlayers(MyState.Possession, MyState.PlayerWithBall).Rating_FT Then
			
			'Increment FTM and Points for FT made'
			MyPlayerStats(MyState.Possession, (thehighest)).FTM = MyPlayerStats(MyState.Possession, (thehighest)).FTM + 1
			
			MyPlayerStats(MyState.Possession, (thehighest)).Points = MyPlayerStats(MyState.Possession, (thehighest)).Points + 1
			
			'Increase Home Score'
			If MyState.Possession = 0 Then
				MyState.ScoreHome = MyState.ScoreHome + 1
			ElseIf MyState.Possession = 1 Then 
				MyState.ScoreAway = MyState.ScoreAway + 1
			End If
			'Update teams on floor stats and the stars on the floor stats'
			
			Increment_Score(1)
			
			'Report the play'
			ThePoints = 1
			' The move is drawn for TempP: on a make, as after any made basket, for the other side
			' (ShotMake mirrors ShotMiss); on a miss, for the shooter's side.
			TempP = MyState.Defenders
			frmGameScreen.labPopUp1.Text = MyPlayers((MyState.Possession), (MyState.PlayerWithBall)).PlayerName & " (" & MyTeams(MyState.Possession).TeamAbbrev & ") - " & MyPlayerStats(MyState.Possession, (MyState.PlayerWithBall)).Points & " PTS - " & MyPlayerStats(MyState.Possession, (MyState.PlayerWithBall)).FTM & "/" & MyPlayerStats(MyState.Possession, (MyState.PlayerWithBall)).FTA & " FT"
			SetLogos(League.GetLogoPath() & MyTeams(MyState.Possession).LogoPath, frmGameScreen.imgPopupLogo)
			
			'Write PBP on the side of the page'
			SetSoundFile("make")
			If MyState.Possession = 0 Then
				SetSoundFile("ftmake")
			End If
			If PBP = 1 Then
				frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbCrLf & MyPlayers(MyState.Possession, MyState.PlayerWithBall).LastName & " hits the free throw"
			ElseIf PBP = 2 Then 
				frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbCrLf & MyPlayers(MyState.Possession, MyState.PlayerWithBall).PlayerName & " drops one in from the line"
			Else
				frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbCrLf & MyPlayers(MyState.Possession, MyState.PlayerWithBall).LastName & " sinks one from the charity stripe"
			End If
			
			frmGameScreen.labPBP.Text = MyPlayers(MyState.Possession, (MyState.PlayerWithBall)).LastName & " makes the free throw"
		Else
			TempP = MyState.Possession
			SetSoundFile("miss")
			If MyState.Possession = 1 Then
				SetSoundFile("ftmiss")
			End If
			If PBP = 1 Then
				frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbCrLf & MyPlayers(MyState.Possession, MyState.PlayerWithBall).LastName & " misses the free throw"
			ElseIf PBP = 2 Then 
				frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbCrLf & MyPlayers(MyState.Possession, MyState.PlayerWithBall).PlayerName & " throws up a brick from the line"
			Else
				frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbCrLf & MyPlayers(MyState.Possession, MyState.PlayerWithBall).LastName & " bounces the free throw off the rim"
			End If
			frmGameScreen.labPBP.Text = MyPlayers(MyState.Possession, (MyState.PlayerWithBall)).LastName & " misses the free throw"
		End If
		
		' Counts end-of-game shots only. FoulShotsLeft is not touched here.
		EndGameFoulShots = EndGameFoulShots - 1
		
		'Reverse possession'
		MyState.Possession = NextToBeScored
		If MyState.Possession = 0 Then
			MyState.Defenders = 1
		Else
			MyState.Defenders = 0
		End If
		' Cleared after use, so the next call hands the ball to side 0 unless it is set again
		' first.
		NextToBeScored = 0
		
		CheckForSubs()
		
		MyState.IsInbounds = False
		MyState.BallPosition = 1
		MyState.IsNewPossession = True
		MyPlayType.PlayFlag = "ContinuePossession"
		
		'Determine the PBP speed'
		OrigP = MyState.Possession
		MyState.Possession = TempP
		If ThePoints > 0 Then
			CurrentPlayIs = "ShotMake"
			frmGameScreen.MoveTimer.Enabled = True
			' Blocks here, pumping Windows messages, until MoveTimer is disabled. The method
			' returns only after the animation ends, and other form events can run meanwhile.
			While frmGameScreen.MoveTimer.Enabled = True
				System.Windows.Forms.Application.DoEvents()
			End While
		Else
			CurrentPlayIs = "ShotMiss"
			frmGameScreen.MoveTimer.Enabled = True
			While frmGameScreen.MoveTimer.Enabled = True
				System.Windows.Forms.Application.DoEvents()
			End While
		End If
		MyState.Possession = OrigP
		
	End Sub
	
	''' <summary>
	''' Rebuilds the court for a putback from location 16. The rebounder and MyDefender go to 16,
	''' and up to four others per layer go to 15, 6, 11 and 1.
	''' </summary>
	Private Sub PassToPutback()
		
		Dim MyPlayersUsed() As Boolean
		Dim i As Short
		Dim p As Short
		Dim TotalDef As Short
		Dim AwayTeamDef() As Short
		Dim HomeTeamDef() As Short
		
		ReDim HomeTeamDef(5)
		ReDim AwayTeamDef(5)
		ReDim MyPlayersUsed(5)
		
		' No assist can be credited on this play.
		MyState.PotentialAssistBy = 0
		
		'Defender is the first occupied offensive location'
		'Otherwise the player defending the ball handler'
		If MyPlayType.DefenseSet <= 2 Then
			MyDefender = 0
			For i = 1 To 16
				If (MyState.OffenseLocation(i) > 0) AndAlso (MyDefender = 0) Then
					MyDefender = MyState.OffenseLocation(i)
				End If
			Next 
		Else
			For i = 1 To 5
				If MyPlayers(MyState.Defenders, i).DefendedBy = MyState.PlayerWithBall Then
					MyDefender = i
				End If
			Next 
		End If
		
		'Make sure MyDefender gets defined if the calculations above fell short'
		If MyDefender = 0 Then
			MyDefender = 1
		End If
		
		For i = 1 To 4
			HomeTeamDef(i) = 0
			AwayTeamDef(i) = 0
		Next 
		
		For i = 1 To 5
			MyPlayersUsed(i) = False
		Next 
		
		'This sets up an array that takes priority locations in
		For p = 0 To 1
			' Scans locations 1..15 only. On the pass where p equals Defenders, it gathers
			' offensive-layer players except MyDefender, in location order, duplicates kept. The
			' other pass gathers distinct defensive-layer players except the ball handler. Only
			' the first four of each are placed.
			TotalDef = 0
			For i = 1 To 15
				If MyState.Defenders = p Then
					'This is the away team that has to be doubleteamed'
					If (MyState.OffenseLocation(i) > 0) And (MyState.OffenseLocation(i) <> MyDefender) Then
						TotalDef = TotalDef + 1
						AwayTeamDef(TotalDef) = MyState.OffenseLocation(i)
					End If
				ElseIf (MyState.DefenseLocation(i) > 0) And (MyState.DefenseLocation(i) <> MyState.PlayerWithBall) AndAlso (MyPlayersUsed(MyState.DefenseLocation(i)) = False) Then 
					'This is the home team that is closest to the ball
					MyPlayersUsed(MyState.DefenseLocation(i)) = True
					TotalDef = TotalDef + 1
					HomeTeamDef(TotalDef) = MyState.DefenseLocation(i)
				End If
			Next 
		Next 
		
		'Set all locations for players to 0'
		For i = 1 To 16
			' Everything is cleared first, so only the players gathered above reappear.
			MyState.OffenseLocation(i) = 0
			MyState.DefenseLocation(i) = 0
			MyState.DefenseLocation2(i) = 0
		Next 
		
		' Players gathered from DefenseLocation are placed in OffenseLocation, and the reverse.
		' The first found goes to 15, then 6, 11 and 1. With fewer than four, the remaining spots
		' get 0 and stay empty.
		MyState.BallPosition = 16
		'Set possession player at ball location'
		MyState.OffenseLocation(16) = MyState.PlayerWithBall
		MyState.DefenseLocation(16) = MyDefender
		
		'By default, throw the ball to the Power Forward if possible'
		MyState.OffenseLocation(15) = HomeTeamDef(1)
		MyState.OffenseLocation(6) = HomeTeamDef(2)
		MyState.OffenseLocation(11) = HomeTeamDef(3)
		MyState.OffenseLocation(1) = HomeTeamDef(4)
		
		MyState.DefenseLocation(15) = AwayTeamDef(1)
		MyState.DefenseLocation(6) = AwayTeamDef(2)
		MyState.DefenseLocation(11) = AwayTeamDef(3)
		MyState.DefenseLocation(1) = AwayTeamDef(4)
		
		MyPlayType.PlayFlag = "FastBreakShot"
		
		CurrentPlayIs = "HCFB"
		
		frmGameScreen.MoveTimer.Enabled = True
		
	End Sub
	
End Class
