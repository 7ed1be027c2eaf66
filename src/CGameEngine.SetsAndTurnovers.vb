' Turns per-team textbox values, player ratings and VBMath.Rnd rolls into possession choices and
' turnover checks for the game engine. The Get functions read values with Val from textbox arrays
' indexed by m_GameStatus.Defenders or Possession. They map those values to percentage tables and
' roll to pick a defense set, pressure, pace or offense set. GetDefenseSet and GetOffenseSet also
' write team state (LastDefense, PlaybookUse, PlayCalled) that later calls read. The Check
' functions compare an offense total of rating plus roll against a defense total, credit
' DrivesFaced, DrivesStopped or Steals, set m_BallDefender and call WritePlayByPlay on a turnover.
' Every check except CheckForEightSeconds reads m_Play.DefensePressure, so pressure must be set
' before they run.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Windows.Forms

Partial Public Class CGameEngine
	''' <summary>
	''' Per-team textbox arrays indexed by m_GameStatus.Possession or Defenders; their Text goes
	''' through Val and is matched against 1 to 10 to choose a percentage row.
	''' </summary>
	Private m_txtOffPace() As TextBox
	Private m_txtZoneD() As TextBox
	Private m_txtFullCtD() As TextBox
	Private m_txtDefIntensity() As TextBox

	''' <summary>
	''' Compares the heights at slot 5 of each side. A gap over 6 gives the taller side the ball
	''' outright, a gap over 3 up to 6 gives it two chances in three, and anything closer is a plain
	''' random pick.
	''' </summary>
	Public Function GetJumpBall(ByVal low As Short, ByVal high As Short) As Short
		Dim chosenplayer As Short
		If m_OnCourt(0, 5).Height - m_OnCourt(1, 5).Height > 6 Then
			chosenplayer = 0
		ElseIf m_OnCourt(1, 5).Height - m_OnCourt(0, 5).Height > 6 Then 
			chosenplayer = 1
		ElseIf (m_OnCourt(0, 5).Height - m_OnCourt(1, 5).Height > 3 And m_OnCourt(0, 5).Height - m_OnCourt(1, 5).Height <= 6) Then 
			' Roll is 0, 1 or 2 and only 2 goes to the shorter side; e.g. heights 80 and 75 differ
			' by 5, so team 0 wins on rolls 0 and 1.
			chosenplayer = VB.Int(3 * VBMath.Rnd)
			If chosenplayer = 2 Then
				chosenplayer = 1
			Else
				chosenplayer = 0
			End If
		ElseIf (m_OnCourt(1, 5).Height - m_OnCourt(0, 5).Height > 3 And m_OnCourt(1, 5).Height - m_OnCourt(0, 5).Height <= 6) Then 
			chosenplayer = VB.Int(3 * VBMath.Rnd)
			If chosenplayer = 2 Then
				chosenplayer = 0
			Else
				chosenplayer = 1
			End If
			
		Else
			' Result is Int((high - low + 1) * Rnd), from 0 to high - low; low is not added back,
			' so low 0 and high 1 give each side an even chance.
			chosenplayer = VB.Int(((high - low) + 1) * VBMath.Rnd)
		End If
		GetJumpBall = chosenplayer
	End Function
	''' <summary>
	''' Returns a uniform whole number from low to high inclusive, boxed as Object; e.g. low 5 and
	''' high 8 give Int(4 * Rnd) + 5, one of 5 to 8. The ByRef arguments are not changed.
	''' </summary>
	Public Function GetTimeOffClock(ByRef low As Short, ByRef high As Short) As Object
		Dim chosenamount As Object
		chosenamount = VB.Int(((high - low) + 1) * VBMath.Rnd) + low
		GetTimeOffClock = chosenamount
	End Function
	
	''' <summary>
	''' Returns 1, 2 or 3 and stores it in the defending team's LastDefense. A single 1-100 roll is
	''' tested first against the full-court threshold and then reused against the zone threshold, so
	''' set 2 needs a roll above temppressure but at most tempzone.
	''' </summary>
	Public Function GetDefenseSet() As Short
		Dim useset As Boolean = True
		Dim tempdefenseset As Short
		Dim tempchance As Short
		Dim temproll As Short
		Dim tempsteal As Short
		Dim temppressure As Short
		Dim tempzone As Short
		If useset Then
			' Full-court pressure only counts in the backcourt outside an inbound; otherwise
			' temppressure is 0 and the roll cannot give set 3. Values above 10 or fractional
			' values match no branch and leave 0.
			If m_GameStatus.BallPosition = 0 And Not m_GameStatus.IsInbounds Then
				If Val(m_txtFullCtD(m_GameStatus.Defenders).Text) = 10 Then
					temppressure = 90
				ElseIf Val(m_txtFullCtD(m_GameStatus.Defenders).Text) = 9 Then
					temppressure = 75
				ElseIf Val(m_txtFullCtD(m_GameStatus.Defenders).Text) = 8 Then
					temppressure = 50
				ElseIf Val(m_txtFullCtD(m_GameStatus.Defenders).Text) = 7 Then
					temppressure = 30
				ElseIf Val(m_txtFullCtD(m_GameStatus.Defenders).Text) = 6 Then
					temppressure = 20
				ElseIf Val(m_txtFullCtD(m_GameStatus.Defenders).Text) = 5 Then
					temppressure = 15
				ElseIf Val(m_txtFullCtD(m_GameStatus.Defenders).Text) = 4 Then
					temppressure = 10
				ElseIf Val(m_txtFullCtD(m_GameStatus.Defenders).Text) = 3 Then
					temppressure = 5
				ElseIf Val(m_txtFullCtD(m_GameStatus.Defenders).Text) = 2 Then
					temppressure = 3
				ElseIf Val(m_txtFullCtD(m_GameStatus.Defenders).Text) <= 1 Then
					temppressure = 0
				End If
			Else
				temppressure = 0
			End If
			If Val(m_txtZoneD(m_GameStatus.Defenders).Text) = 10 Then
				tempzone = 90
			ElseIf Val(m_txtZoneD(m_GameStatus.Defenders).Text) = 9 Then
				tempzone = 75
			ElseIf Val(m_txtZoneD(m_GameStatus.Defenders).Text) = 8 Then
				tempzone = 60
			ElseIf Val(m_txtZoneD(m_GameStatus.Defenders).Text) = 7 Then
				tempzone = 50
			ElseIf Val(m_txtZoneD(m_GameStatus.Defenders).Text) = 6 Then
				tempzone = 35
			ElseIf Val(m_txtZoneD(m_GameStatus.Defenders).Text) = 5 Then
				tempzone = 25
			ElseIf Val(m_txtZoneD(m_GameStatus.Defenders).Text) = 4 Then
				tempzone = 15
			ElseIf Val(m_txtZoneD(m_GameStatus.Defenders).Text) = 3 Then
				tempzone = 10
			ElseIf Val(m_txtZoneD(m_GameStatus.Defenders).Text) = 2 Then
				tempzone = 5
			ElseIf Val(m_txtZoneD(m_GameStatus.Defenders).Text) <= 1 Then
				tempzone = 0
			End If
			' Example: half court (pressure 0) with zone value 6 gives tempzone 35, so a roll of
			' 30 yields set 2 when a new pick is made. With full-court 8 (50) and zone 6 (35), set
			' 2 can never come from the roll.
			tempsteal = VB.Int(100 * Rnd) + 1
			If tempsteal <= temppressure Then
				tempdefenseset = 3
			Else
				' And binds before Or, so each team index is paired with its own control flag; a
				' flag of 1 re-picks 80% of the time, otherwise 20%.
				If m_GameStatus.Defenders = 0 And HomeControl = 1 Or m_GameStatus.Defenders = 1 And VisitorControl = 1 Then
					tempchance = 80
				Else
					tempchance = 20
				End If
				temproll = VB.Int(100 * Rnd) + 1
				' A LastDefense of 0 forces a new pick; otherwise a previous set 3 drops to 1 and
				' sets 1 or 2 carry over unchanged.
				If temproll <= tempchance Or m_Teams(m_GameStatus.Defenders).LastDefense = 0 Then
					If tempsteal <= tempzone Then
						tempdefenseset = 2
					Else
						tempdefenseset = 1
					End If
				ElseIf m_Teams(m_GameStatus.Defenders).LastDefense = 3 Then
					tempdefenseset = 1
				Else
					tempdefenseset = m_Teams(m_GameStatus.Defenders).LastDefense
				End If
			End If
		End If
		' In the same backcourt, non-inbound state, a team with IntFoul 1 and control flag 0 is
		' forced into set 3 whatever the roll chose.
		If tempdefenseset < 3 AndAlso (m_Teams(m_GameStatus.Defenders).IntFoul = 1 And m_GameStatus.BallPosition = 0 And Not m_GameStatus.IsInbounds) Then
			If m_GameStatus.Defenders = 0 And HomeControl = 0 Then
				tempdefenseset = 3
			ElseIf m_GameStatus.Defenders = 1 And VisitorControl = 0 Then
				tempdefenseset = 3
			End If
		End If
		' Written on every call, so the next call's carry-over reads this result.
		m_Teams(m_GameStatus.Defenders).LastDefense = tempdefenseset
		GetDefenseSet = tempdefenseset
	End Function

	''' <summary>
	''' Returns 2, 3 or 4 from a 1-100 roll split into low, mid and full bands for the defending
	''' team's intensity. Every row sums to 100; e.g. intensity 5 gives 25/55/20, so rolls 1-25
	''' return 2, 26-80 return 3 and 81-100 return 4.
	''' </summary>
	Public Function GetDefensePressure() As Short
		Dim useset As Boolean = True
		Dim temppressure As Short
		Dim temproll As Short
		Dim tempfull As Short
		Dim templow As Short
		Dim tempmid As Short
		If useset Then
			If Val(m_txtDefIntensity(m_GameStatus.Defenders).Text) <= 1 Then
				templow = 80
				tempmid = 20
				tempfull = 0
			ElseIf Val(m_txtDefIntensity(m_GameStatus.Defenders).Text) = 2 Then
				templow = 60
				tempmid = 30
				tempfull = 10
			ElseIf Val(m_txtDefIntensity(m_GameStatus.Defenders).Text) = 3 Then
				templow = 40
				tempmid = 40
				tempfull = 20
			ElseIf Val(m_txtDefIntensity(m_GameStatus.Defenders).Text) = 4 Then
				templow = 30
				tempmid = 50
				tempfull = 20
			ElseIf Val(m_txtDefIntensity(m_GameStatus.Defenders).Text) = 5 Then
				templow = 25
				tempmid = 55
				tempfull = 20
			ElseIf Val(m_txtDefIntensity(m_GameStatus.Defenders).Text) = 6 Then
				templow = 20
				tempmid = 55
				tempfull = 25
			ElseIf Val(m_txtDefIntensity(m_GameStatus.Defenders).Text) = 7 Then
				templow = 20
				tempmid = 40
				tempfull = 40
			ElseIf Val(m_txtDefIntensity(m_GameStatus.Defenders).Text) = 8 Then
				templow = 20
				tempmid = 50
				tempfull = 30
			ElseIf Val(m_txtDefIntensity(m_GameStatus.Defenders).Text) = 9 Then
				templow = 10
				tempmid = 30
				tempfull = 60
			ElseIf Val(m_txtDefIntensity(m_GameStatus.Defenders).Text) <= 10 Then
				templow = 0
				tempmid = 20
				tempfull = 80
			End If
			temproll = VB.Int(100 * Rnd) + 1
			If temproll <= templow Then
				temppressure = 2
			ElseIf temproll > templow And temproll <= templow + tempmid Then
				temppressure = 3
			Else
				temppressure = 4
			End If
		End If
		GetDefensePressure = temppressure
	End Function

	''' <summary>
	''' Returns pace 1 to 5 from a 1-100 roll against cumulative bands for the team in possession;
	''' each row of chances sums to 100.
	''' </summary>
	Public Function GetOffensePace() As Short
		Dim useset As Boolean = True
		Dim temppace As Short
		Dim temproll As Short
		Dim chance1 As Short
		Dim chance5 As Short
		Dim chance3 As Short
		Dim chance2 As Short
		Dim chance4 As Short
		If useset Then
			If Val(m_txtOffPace(m_GameStatus.Possession).Text) <= 1 Then
				chance1 = 60
				chance2 = 35
				chance3 = 5
				chance4 = 0
				chance5 = 0
			ElseIf Val(m_txtOffPace(m_GameStatus.Possession).Text) = 2 Then
				chance1 = 50
				chance2 = 35
				chance3 = 10
				chance4 = 5
				chance5 = 0
			ElseIf Val(m_txtOffPace(m_GameStatus.Possession).Text) = 3 Then
				chance1 = 40
				chance2 = 35
				chance3 = 15
				chance4 = 5
				chance5 = 5
			ElseIf Val(m_txtOffPace(m_GameStatus.Possession).Text) = 4 Then
				chance1 = 35
				chance2 = 30
				chance3 = 20
				chance4 = 10
				chance5 = 5
			ElseIf Val(m_txtOffPace(m_GameStatus.Possession).Text) = 5 Then
				chance1 = 30
				chance2 = 30
				chance3 = 20
				chance4 = 10
				chance5 = 10
			ElseIf Val(m_txtOffPace(m_GameStatus.Possession).Text) = 6 Then
				chance1 = 25
				chance2 = 25
				chance3 = 20
				chance4 = 15
				chance5 = 15
			ElseIf Val(m_txtOffPace(m_GameStatus.Possession).Text) = 7 Then
				chance1 = 20
				chance2 = 25
				chance3 = 15
				chance4 = 15
				chance5 = 25
			ElseIf Val(m_txtOffPace(m_GameStatus.Possession).Text) = 8 Then
				chance1 = 15
				chance2 = 20
				chance3 = 15
				chance4 = 15
				chance5 = 35
			ElseIf Val(m_txtOffPace(m_GameStatus.Possession).Text) = 9 Then
				chance1 = 10
				chance2 = 15
				chance3 = 15
				chance4 = 20
				chance5 = 40
			ElseIf m_Coaches(m_GameStatus.Possession).OffPace >= 10 Then
				chance1 = 5
				chance2 = 10
				chance3 = 15
				chance4 = 20
				chance5 = 50
			End If
			' Example: value 4 gives bands 1-35 for pace 1, 36-65 for 2, 66-85 for 3, 86-95 for 4
			' and 96-100 for 5.
			temproll = VB.Int(100 * Rnd) + 1
			If temproll <= chance1 Then
				temppace = 1
			ElseIf temproll > chance1 And temproll <= chance1 + chance2 Then
				temppace = 2
			ElseIf temproll > chance1 + chance2 And temproll <= chance1 + chance2 + chance3 Then
				temppace = 3
			ElseIf temproll > chance1 + chance2 + chance3 And temproll <= chance1 + chance2 + chance3 + chance4 Then
				temppace = 4
			Else
				temppace = 5
			End If
		End If
		' When GameType is 6, pace is raised to at least 4 after the roll.
		If GameType = 6 AndAlso temppace < 4 Then
			temppace = 4
		End If
		GetOffensePace = temppace
	End Function

	''' <summary>
	''' Returns 0, 1 or a playbook set: play number + 4 from a random pick, or PlayCalled + 1 for a
	''' called play. It also sets SpecificPlay, MatchedPlay, PlayStage and PlayVersion, and clears
	''' both teams' PlayCalled so a called play is used once.
	''' </summary>
	Public Function GetOffenseSet() As Short
		Dim useset As Boolean = True
		Dim tempset As Short
		If useset Then
			' Against defense set 2 the start is set 1. Otherwise a team with plays and control
			' flag 0 runs a random playbook play on rolls up to 15; e.g. NumPlays 6 picks play
			' 1-6, returns 5-10 and counts the use in PlaybookUse.
			If m_Play.DefenseSet <> 2 Then
				If m_Teams(m_GameStatus.Possession).NumPlays > 0 And (m_GameStatus.Possession = 0 And HomeControl = 0 Or m_GameStatus.Possession = 1 And VisitorControl = 0) Then
					Dim tempplay As Short = VB.Int(Rnd * 100) + 1
					If tempplay <= 15 Then
						tempplay = VB.Int(Rnd * m_Teams(m_GameStatus.Possession).NumPlays) + 1
						tempset = tempplay + 4
						m_Teams(m_GameStatus.Possession).PlaybookUse(tempplay) = m_Teams(m_GameStatus.Possession).PlaybookUse(tempplay) + 1
					Else
						tempset = 0
					End If
				Else
					tempset = 0
				End If
			Else
				tempset = 1
			End If
		End If
		' During an inbound with PlayerWithBall above 1, set 1 drops to 0; playbook sets are kept.
		If m_GameStatus.PlayerWithBall > 1 And m_GameStatus.IsInbounds And tempset <= 1 Then
			tempset = 0
		End If
		If m_Teams(m_GameStatus.Possession).PlayCalled > 0 Then
			m_Play.SpecificPlay = True
		Else
			m_Play.SpecificPlay = False
		End If
		' Requires both teams' PlayCalled and PlayerCalled(2) to be equal, so two PlayCalled
		' values of 0 with equal PlayerCalled(2) also count as matched.
		If m_Teams(m_GameStatus.Possession).PlayCalled = m_Teams(m_GameStatus.Defenders).PlayCalled And m_Teams(m_GameStatus.Possession).PlayerCalled(2) = m_Teams(m_GameStatus.Defenders).PlayerCalled(2) Then
			m_Play.MatchedPlay = True
		Else
			m_Play.MatchedPlay = False
		End If
		' A called play overrides everything above (PlayCalled 3 returns set 4), and it must be
		' read before both PlayCalled values are cleared.
		If m_Teams(m_GameStatus.Possession).PlayCalled > 0 Then
			tempset = m_Teams(m_GameStatus.Possession).PlayCalled + 1
		End If
		m_Teams(m_GameStatus.Possession).PlayCalled = 0
		m_Teams(m_GameStatus.Defenders).PlayCalled = 0
		m_Play.PlayStage = 1
		' Only set 1 gets a PlayVersion, from 1 to 4.
		If tempset = 1 Then
			m_Play.PlayVersion = VB.Int(4 * Rnd) + 1
		Else
			m_Play.PlayVersion = 0
		End If
		GetOffenseSet = tempset
	End Function

	''' <summary>
	''' Offense total is the ball handler's Handling plus 1-10. Defense total is half Steal plus
	''' half Defender of the man on the ball plus 1-45, shifted by pressure (5: +15, 4: +5, 2: -5,
	''' 1: -15). Ties go to the offense. Example: Handling 70 and roll 6 give 76, while Steal 60,
	''' Defender 80 and roll 20 give 90, pressure 4 makes 95, and the defense wins.
	''' </summary>
	Public Function CheckOneonOne() As String
		Dim tempresult As String
		Dim tempdefense As Short
		Dim temproll As Short = VB.Int(10 * Rnd) + 1
		Dim tempoffense As Short = m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Rating_Handling + temproll
		temproll = VB.Int(45 * Rnd) + 1
		tempdefense = VB.Int(m_OnCourt(m_GameStatus.Defenders, m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).DefendedBy).Rating_Steal / 2) + VB.Int(m_OnCourt(m_GameStatus.Defenders, m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).DefendedBy).Rating_Defender / 2) + temproll
		If m_Play.DefensePressure = 5 Then
			tempdefense = tempdefense + 15
		ElseIf m_Play.DefensePressure = 4 Then
			tempdefense = tempdefense + 5
		ElseIf m_Play.DefensePressure = 2 Then
			tempdefense = tempdefense - 5
		ElseIf m_Play.DefensePressure = 1 Then
			tempdefense = tempdefense - 15
		End If
		' A defender more than 40 heavier than the handler loses 60, which nearly always hands the
		' drive to the offense.
		If m_OnCourt(m_GameStatus.Defenders, m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).DefendedBy).Weight - m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Weight > 40 Then
			tempdefense = tempdefense - 60
		End If
		' Every call counts a drive faced; only a defense win adds DrivesStopped.
		m_OnCourtStats(m_GameStatus.Defenders, m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).DefendedBy).DrivesFaced = m_OnCourtStats(m_GameStatus.Defenders, m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).DefendedBy).DrivesFaced + 1
		If tempoffense >= tempdefense Then
			tempresult = "Offense"
		Else
			tempresult = "Defense"
			m_OnCourtStats(m_GameStatus.Defenders, m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).DefendedBy).DrivesStopped = m_OnCourtStats(m_GameStatus.Defenders, m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).DefendedBy).DrivesStopped + 1
		End If
		CheckOneonOne = tempresult
	End Function

	''' <summary>
	''' In the backcourt the defender is the handler's DefendedBy, otherwise whoever DefenseLocation
	''' puts at BallPosition. With nobody there, the -1000 base leaves no chance of a steal.
	''' </summary>
	Public Function CheckForStolenDribble() As Boolean
		Dim tempstolen As Boolean
		Dim tempdefense As Short
		If m_GameStatus.BallPosition = 0 Then
			tempdefense = m_OnCourt(m_GameStatus.Defenders, m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).DefendedBy).Rating_Steal
			' m_BallDefender holds the defender who gets the Steals credit below.
			m_BallDefender = m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).DefendedBy
		ElseIf m_GameStatus.DefenseLocation(m_GameStatus.BallPosition) > 0 Then
			tempdefense = m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(m_GameStatus.BallPosition)).Rating_Steal
			m_BallDefender = m_GameStatus.DefenseLocation(m_GameStatus.BallPosition)
		Else
			tempdefense = -1000
			m_BallDefender = 0
		End If
		Dim tempenergy As Short
		Dim tempoffense As Short = m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Rating_Handling
		' Steal is scaled to 55%, then pressure moves it by 5 and each side loses one point per 10
		' missing energy; e.g. energy 75 costs Int(2.5) = 2.
		tempdefense = VB.Int(tempdefense * 0.55)
		If m_Play.DefensePressure <= 2 Then
			tempdefense = tempdefense - 5
		ElseIf m_Play.DefensePressure >= 4 Then
			tempdefense = tempdefense + 5
		End If
		tempenergy = VB.Int((100 - m_OnCourt(m_GameStatus.Defenders, m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).DefendedBy).Rating_CurrentEnergy) / 10)
		tempdefense = tempdefense - tempenergy
		tempenergy = VB.Int((100 - m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Rating_CurrentEnergy) / 10)
		tempoffense = tempoffense - tempenergy
		' Defense adds 1-60 and offense 1-180. Example: Steal 80 gives 44, pressure 4 makes 49,
		' energy 90 makes 48 and roll 50 makes 98; Handling 60 at full energy with roll 30 gives
		' 90, so the dribble is stolen.
		Dim temproll As Short = VB.Int(60 * Rnd) + 1
		tempdefense = tempdefense + temproll
		temproll = VB.Int(180 * Rnd) + 1
		tempoffense = tempoffense + temproll
		' Under defense set 2 the defense total is 0 and no foul is checked.
		If m_Play.DefenseSet = 2 Then
			tempdefense = 0
		End If
		If tempdefense > tempoffense Then
			tempstolen = True
		Else
			tempstolen = False
		End If
		' CheckForFoul runs on every call outside set 2, steal or not, and a foul cancels both the
		' steal and its credit.
		If m_Play.DefenseSet = 2 Then
			m_GameStatus.FoulOnPlay = False
		Else
			m_GameStatus.FoulOnPlay = CheckForFoul()
		End If
		If m_GameStatus.FoulOnPlay Then
			tempstolen = False
		ElseIf tempstolen And Not m_GameStatus.FoulOnPlay Then
			m_OnCourtStats(m_GameStatus.Defenders, m_BallDefender).Steals = m_OnCourtStats(m_GameStatus.Defenders, m_BallDefender).Steals + 1
			m_GameStatus.BasketScored = False
			WritePlayByPlay("DribbleStolen")
		End If
		CheckForStolenDribble = tempstolen
	End Function

	''' <summary>
	''' Defense base is 30% of Steal + 39 for the ball handler's DefendedBy, or under set 2, 25% +
	''' 39 for whoever DefenseLocation puts at BallPosition. Offense base is 40 plus a quarter of
	''' PotentialAssistBy's Handling.
	''' </summary>
	Public Function CheckForStolenPass() As Boolean
		Dim tempstolen As Boolean
		Dim tempdefense As Short
		If m_Play.DefenseSet <> 2 Then
			tempdefense = m_OnCourt(m_GameStatus.Defenders, m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).DefendedBy).Rating_Steal * 0.3 + 39
			m_BallDefender = m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).DefendedBy
		Else
			m_BallDefender = m_GameStatus.DefenseLocation(m_GameStatus.BallPosition)
			If m_BallDefender > 0 Then
				tempdefense = m_OnCourt(m_GameStatus.Defenders, m_BallDefender).Rating_Steal * 0.25 + 39
			Else
				' -100 keeps the defense total far below normal offense totals. m_BallDefender 0 only fills
				' the stat index.
				tempdefense = -100
				m_BallDefender = 0
			End If
		End If
		Dim tempenergy As Short
		Dim tempoffense As Short = 40 + VB.Int(0.25 * m_OnCourt(m_GameStatus.Possession, m_GameStatus.PotentialAssistBy).Rating_Handling)
		' The defense base grows with BallPosition: 61% up to 5, 63% up to 9 and 65% beyond.
		' Pressure then moves it by 2, and set 2 shifts both totals by 2 toward the defense.
		If m_GameStatus.BallPosition <= 5 Then
			tempdefense = VB.Int(tempdefense * 0.61)
		ElseIf m_GameStatus.BallPosition <= 9 Then
			tempdefense = VB.Int(tempdefense * 0.63)
		Else
			tempdefense = VB.Int(tempdefense * 0.65)
		End If
		If m_Play.DefensePressure <= 2 Then
			tempdefense = tempdefense - 2
		ElseIf m_Play.DefensePressure >= 4 Then
			tempdefense = tempdefense + 2
		End If
		If m_Play.DefenseSet = 2 Then
			tempdefense = tempdefense + 2
			tempoffense = tempoffense - 2
		End If
		' A defending team leading by 20 or more has its total halved before the rolls; team 0
		' compares ScoreHome and team 1 ScoreAway.
		If m_GameStatus.Defenders = 0 And m_GameStatus.ScoreHome - m_GameStatus.ScoreAway >= 20 Then
			tempdefense = VB.Int(tempdefense * 0.5)
		ElseIf m_GameStatus.Defenders = 1 And m_GameStatus.ScoreAway - m_GameStatus.ScoreHome >= 20 Then
			tempdefense = VB.Int(tempdefense * 0.5)
		End If
		tempenergy = VB.Int((100 - m_OnCourt(m_GameStatus.Defenders, m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).DefendedBy).Rating_CurrentEnergy) / 10)
		tempdefense = tempdefense - tempenergy
		tempenergy = VB.Int((100 - m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Rating_CurrentEnergy) / 10)
		tempoffense = tempoffense - tempenergy
		' Offense rolls 15-194 against the defense's 1-60. Example: Steal 70 gives 60, at position
		' 7 Int(37.8) = 37, and roll 55 makes 92; Handling 60 gives 55 and roll 30 makes 85, so
		' the pass is stolen.
		Dim temproll As Short = VB.Int(60 * Rnd) + 1
		tempdefense = tempdefense + temproll
		temproll = VB.Int(180 * Rnd) + 15
		tempoffense = tempoffense + temproll
		If tempdefense > tempoffense Then
			tempstolen = True
		Else
			tempstolen = False
		End If
		' Unlike the dribble check, no foul is checked before the steal is credited.
		If tempstolen Then
			m_OnCourtStats(m_GameStatus.Defenders, m_BallDefender).Steals = m_OnCourtStats(m_GameStatus.Defenders, m_BallDefender).Steals + 1
			m_GameStatus.BasketScored = False
			Dim tempplayer As Short = m_GameStatus.PlayerWithBall
			' The ball goes to the stealing defender's index before WritePlayByPlay runs.
			m_GameStatus.PlayerWithBall = m_BallDefender
			WritePlayByPlay("PassStolen")
		End If
		CheckForStolenPass = tempstolen
	End Function

	''' <summary>
	''' Rolls 1-100 and calls the violation only above 99, a 1% chance. It becomes 11% when the
	''' on-ball defender has Defender 90 or more, since rolls 90-100 then pass.
	''' </summary>
	Public Function CheckForEightSeconds() As Boolean
		Dim tempeight As Boolean
		Dim temproll As Short = 0
		temproll = VB.Int(100 * Rnd) + 1
		If m_OnCourt(m_GameStatus.Defenders, m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).DefendedBy).Rating_Defender >= 90 Then
			temproll = temproll + 10
		End If
		If temproll > 99 Then
			tempeight = True
			WritePlayByPlay("EightSeconds")
		Else
			tempeight = False
		End If
		CheckForEightSeconds = tempeight
	End Function

	''' <summary>
	''' Chance is out of 1000 and comes from missing Handling: half of it for the shooter on Shot,
	''' 40% of PotentialAssistBy's on Pass, otherwise 45%. Pressure moves it by 2 and the handler's
	''' energy adds up to 10. Example: Pass with Handling 70 gives 12, pressure 4 makes 14, energy
	''' 80 makes 16, so rolls 1-16 are mistakes.
	''' </summary>
	Public Function CheckForOffenseMistake() As Boolean
		Dim tempmistake As Boolean
		Dim tempenergy As Short
		Dim tempchance As Short = 0
		Dim temproll As Short = VB.Int(1000 * Rnd) + 1
		If m_Play.PlayerDecision = "Shot" Then
			tempchance = VB.Int((100 - m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Rating_Handling) * 0.5)
		ElseIf m_Play.PlayerDecision = "Pass" Then
			tempchance = VB.Int((100 - m_OnCourt(m_GameStatus.Possession, m_GameStatus.PotentialAssistBy).Rating_Handling) * 0.4)
		Else
			tempchance = VB.Int((100 - m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Rating_Handling) * 0.45)
		End If
		If m_Play.DefensePressure <= 2 Then
			tempchance = tempchance - 2
		ElseIf m_Play.DefensePressure >= 4 Then
			tempchance = tempchance + 2
		End If
		tempenergy = VB.Int((100 - m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Rating_CurrentEnergy) / 10)
		tempchance = tempchance + tempenergy
		If tempchance >= temproll Then
			tempmistake = True
			' The dead ball state is set before ResetShotClock and WritePlayByPlay run.
			m_GameStatus.IsDeadball = True
			m_GameStatus.IsInbounds = False
			m_GameStatus.IsTimeout = False
			ResetShotClock()
			If m_Play.PlayerDecision = "Shot" Then
				WritePlayByPlay("BadShotDribble")
			ElseIf m_Play.PlayerDecision = "Pass" Then
				WritePlayByPlay("BadPass")
			Else
				WritePlayByPlay("BadDribble")
			End If
			' m_BallDefender is set only after WritePlayByPlay has run, to the ball handler's
			' DefendedBy.
			m_BallDefender = m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).DefendedBy
		Else
			tempmistake = False
		End If
		CheckForOffenseMistake = tempmistake
	End Function
End Class
