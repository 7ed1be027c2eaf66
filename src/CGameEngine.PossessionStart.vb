' Runs the opening stages of each basketball possession: the jump ball, per-play resets,
' new-possession setup, the inbound and bringing the ball up, plus the referee's reaction roll to
' a complaint. The methods pass control to each other by setting m_Play.PlayFlag to the name of
' the next step. They share state through m_GameStatus, chiefly IsNewPossession, IsInbounds,
' BallPosition and BasketScored. RunJumpBall, InboundBall and the no-basket path of BringBallUp
' set m_MoveType and enable MoveTimer to start the court animation. Most steps also append text to
' the play-by-play box and scroll it to the end.
Option Strict Off
Option Explicit On

Imports DAO

Partial Public Class CGameEngine


    ''' <summary>
    ''' e picks the branch (0 is home, any other value is visitor) and i is the on-court slot of the
    ''' player reacting. Each call counts one referee contact for that team and rolls k from 1 to
    ''' 100 against the referee's Tolerance.
    ''' </summary>
    Private Sub RollRefereeResponse(ByRef e As Short, ByRef i As Short)

        Dim k As Short
        'CHANGE FOR 24 SECOND GAME
        If GameType = 6 Then Exit Sub
        'END CHANGE

        'This function chooses whether the referee whistles the foul
        'If the foul is not called then still call time off

        'First increase number of Times referee has worked for the team
        If e = 0 Then
            m_Referee.HomeTimesWorked = m_Referee.HomeTimesWorked + 1
            ' Home and visitor keep separate counters but lower the same Tolerance. So every 25
            ' contacts for either team lower the warning threshold for both teams by 5.
            If m_Referee.HomeTimesWorked = 25 Then
                m_Referee.Tolerance = m_Referee.Tolerance - 5
                m_Referee.HomeTimesWorked = 0
            End If

            'Identify how leanient the referee is for each team
            k = Int(100 * Rnd()) + 1
            ' Example with Tolerance 80: k from 81 to 100 gives a warning and favor -1. k below
            ' Int(80/10) = 8, so 1 to 7, gives "listens" and favor +1. k from 8 to 80 only shows
            ' the "ignores" popup. When Tolerance is below 10, Int(Tolerance/10) is 0, so the
            ' "listens" branch can no longer happen.
            If k > m_Referee.Tolerance Then
                'FOUL CALLED
                m_Referee.HomeFavor = m_Referee.HomeFavor - 1
                ' Trim(Mid(FirstName, 1, 1)) takes the first initial, giving text such as "J.
                ' Smith". Enabling PopupTimer makes the popup show.
                frmGameScreen.labPopUp1.Text = m_Teams(e).TeamName & " - The referee warns " & Trim(Mid(m_OnCourt(e, i).FirstName, 1, 1)) & ". " & m_OnCourt(e, i).LastName
                SetLogos(modGlobal.League.GetLogoPath() & m_Teams(e).LogoPath, frmGameScreen.imgPopupLogo)
                frmGameScreen.PopupTimer.Enabled = True
            ElseIf k < Int(m_Referee.Tolerance / 10) Then
                'NO FOUL CALLED EVEN FOUL IS DESERVED
                m_Referee.HomeFavor = m_Referee.HomeFavor + 1
                frmGameScreen.labPopUp1.Text = m_Teams(e).TeamName & " - The referee listens to " & Trim(Mid(m_OnCourt(e, i).FirstName, 1, 1)) & ". " & m_OnCourt(e, i).LastName
                SetLogos(modGlobal.League.GetLogoPath() & m_Teams(e).LogoPath, frmGameScreen.imgPopupLogo)
                frmGameScreen.PopupTimer.Enabled = True
            Else
                'NO FOUL CALLED
                frmGameScreen.labPopUp1.Text = m_Teams(e).TeamName & " - The referee ignores " & Trim(Mid(m_OnCourt(e, i).FirstName, 1, 1)) & ". " & m_OnCourt(e, i).LastName
                SetLogos(modGlobal.League.GetLogoPath() & m_Teams(e).LogoPath, frmGameScreen.imgPopupLogo)
                frmGameScreen.PopupTimer.Enabled = True
            End If

            ' HomeFavor only moves by 1 per call in this method. Once it reaches -10, every later
            ' home call here gives another technical, until "listens" rolls lift it above -10.
            If m_Referee.HomeFavor <= -10 Then
                'TECHNICAL FOUL
                m_GameStatus.HomeTech = True
                ' The technical is counted on the slot-i player's game stats. HomeTech records it
                ' in the game status for use elsewhere.
                m_OnCourtStats(e, i).Techs = m_OnCourtStats(e, i).Techs + 1
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbCrLf & "The referee has called a technical foul on " & m_OnCourt(e, i).PlayerName & "!"
                ' Moving the caret to the end and scrolling keeps the newest play-by-play line
                ' visible.
                frmGameScreenMod.txtPBP.Select(frmGameScreenMod.txtPBP.Text.Length, 0)
                frmGameScreenMod.txtPBP.ScrollToCaret()
                frmGameScreen.labPBP.Text = "Technical Foul - " & m_OnCourt(e, i).PlayerName
                frmGameScreen.imgRef.Image = frmGameScreen.imgRef_tech.Image
                frmGameScreen.imgRef.Visible = True
            End If

        Else
            'SIMILARLY FOR VISITORS
            m_Referee.VisitorTimesWorked = m_Referee.VisitorTimesWorked + 1
            ' Mirrors the home branch, but these lines use the visitor counter and favor. The
            ' Tolerance they lower is still the shared one.
            If m_Referee.VisitorTimesWorked = 25 Then
                m_Referee.Tolerance = m_Referee.Tolerance - 5
                m_Referee.VisitorTimesWorked = 0
            End If

            k = Int(100 * Rnd()) + 1

            If k > m_Referee.Tolerance Then
                'FOUL CALLED
                m_Referee.VisitorFavor = m_Referee.VisitorFavor - 1
                frmGameScreen.labPopUp1.Text = m_Teams(e).TeamName & " - The referee warns " & Trim(Mid(m_OnCourt(e, i).FirstName, 1, 1)) & ". " & m_OnCourt(e, i).LastName
                SetLogos(modGlobal.League.GetLogoPath() & m_Teams(e).LogoPath, frmGameScreen.imgPopupLogo)
                frmGameScreen.PopupTimer.Enabled = True
            ElseIf k < Int(m_Referee.Tolerance / 10) Then
                'NO FOUL CALLED EVEN FOUL IS DESERVED
                m_Referee.VisitorFavor = m_Referee.VisitorFavor + 1
                frmGameScreen.labPopUp1.Text = m_Teams(e).TeamName & " - The referee listens to " & Trim(Mid(m_OnCourt(e, i).FirstName, 1, 1)) & ". " & m_OnCourt(e, i).LastName
                SetLogos(modGlobal.League.GetLogoPath() & m_Teams(e).LogoPath, frmGameScreen.imgPopupLogo)
                frmGameScreen.PopupTimer.Enabled = True
            Else
                'NO FOUL CALLED
                frmGameScreen.labPopUp1.Text = m_Teams(e).TeamName & " - The referee ignores " & Trim(Mid(m_OnCourt(e, i).FirstName, 1, 1)) & ". " & m_OnCourt(e, i).LastName
                SetLogos(modGlobal.League.GetLogoPath() & m_Teams(e).LogoPath, frmGameScreen.imgPopupLogo)
                frmGameScreen.PopupTimer.Enabled = True
            End If

            ' Same -10 threshold as for home. The technical goes to the slot-i player of team e
            ' and sets VisitorTech.
            If m_Referee.VisitorFavor <= -10 Then
                'TECHNICAL FOUL
                m_GameStatus.VisitorTech = True
                m_OnCourtStats(e, i).Techs = m_OnCourtStats(e, i).Techs + 1
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbCrLf & "The referee has called a technical foul on " & m_OnCourt(e, i).PlayerName & "!"
                frmGameScreenMod.txtPBP.Select(frmGameScreenMod.txtPBP.Text.Length, 0)
                frmGameScreenMod.txtPBP.ScrollToCaret()
                frmGameScreen.labPBP.Text = "Technical Foul - " & m_OnCourt(e, i).PlayerName
                frmGameScreen.imgRef.Image = frmGameScreen.imgRef_tech.Image
                frmGameScreen.imgRef.Visible = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Resets the dead-ball flags and awards possession from GetJumpBall(0, 1). It sets the ball in
    ''' play at BallPosition 1, runs the clock and starts the jump-ball animation.
    ''' </summary>
    Private Sub RunJumpBall()

        Dim ShortETime As Short
        Dim JumpBall As Short
        Dim Player As Short

        m_GameStatus.IsNewPossession = True
        m_GameStatus.BasketScored = False
        m_GameStatus.IsInbounds = True
        m_GameStatus.IsDeadball = False
        m_GameStatus.IsTimeout = False
        m_GameStatus.IsStartOfGame = False
        ' The result is used as a team index: 0 is home, and any other value is treated as the
        ' visitor.
        JumpBall = GetJumpBall(0, 1)
        m_GameStatus.Possession = JumpBall
        ' The team that loses the jump defends and gets the next alternating-possession arrow.
        If JumpBall = 0 Then
            m_GameStatus.PossessionArrow = 1
            m_GameStatus.Defenders = 1
        Else
            m_GameStatus.PossessionArrow = 0
            m_GameStatus.Defenders = 0
        End If

        ' Only in the first quarter: slots 1 to 5 of both teams are marked as starters, with
        ' StartingPosition equal to the slot number. ShortETime is borrowed here as the team loop
        ' index.
        If m_GameStatus.Quarter = 1 Then
            For ShortETime = 0 To 1
                For Player = 1 To 5
                    m_OnCourtStats(ShortETime, Player).GamesStarted = 1
                    m_OnCourtStats(ShortETime, Player).StartingPosition = Player
                Next
            Next
        End If

        m_GameStatus.PlayerWithBall = 1
        m_GameStatus.BallPosition = 1

        ' ShortETime is reused again, now for the seconds that GetTimeOffClock(1, 2) returns.
        ShortETime = GetTimeOffClock(1, 2)
        TakeTimeOff(ShortETime)

        m_Play.PlayFlag = "ContinuePossession"
        ' The arrow image shown carries the number of the non-possessing team, which matches
        ' PossessionArrow.
        If m_GameStatus.Possession = 0 Then
            frmGameScreen.imgArrow1.Visible = True
            frmGameScreen.imgArrow0.Visible = False
        Else
            frmGameScreen.imgArrow0.Visible = True
            frmGameScreen.imgArrow1.Visible = False
        End If

        ' Only the team with the ball can get an enabled timeout button. It also needs its control
        ' flag equal to 1 and at least one timeout left. The defending team's button is disabled
        ' in every case.
        Select Case JumpBall
            Case 0
                If HomeControl = 1 Then
                    If m_GameStatus.HomeTimeOuts > 0 Then
                        frmGameScreen.butTimeout0.Enabled = True
                    Else
                        frmGameScreen.butTimeout0.Enabled = False
                    End If
                Else
                    frmGameScreen.butTimeout0.Enabled = False
                End If
                frmGameScreen.butTimeout1.Enabled = False
            Case Else
                If VisitorControl = 1 Then
                    If m_GameStatus.AwayTimeOuts > 0 Then
                        frmGameScreen.butTimeout1.Enabled = True
                    Else
                        frmGameScreen.butTimeout1.Enabled = False
                    End If
                Else
                    frmGameScreen.butTimeout1.Enabled = False
                End If
                frmGameScreen.butTimeout0.Enabled = False
        End Select

        WritePlayByPlay("JumpBall")

        m_MoveType = "JumpBall"

        frmGameScreen.MoveTimer.Enabled = True

    End Sub

    ''' <summary>
    ''' Clears the leftover decision, pass, foul, shooter and timeout fields from the last play. It
    ''' then picks the next PlayFlag from the inbound state and ball position.
    ''' </summary>
    Private Sub ContinuePossession()

        m_Play.PlayerDecision = ""
        m_Play.DesiredLocation = ""
        m_Play.PlayResult = ""
        m_Play.PassTarget = 0
        m_Play.IsShootingFoul = False
        m_Play.FoulShotsLeft = 0
        m_Play.PassesNeeded = 0
        m_Play.NewPlayStarted = True
        m_Play.PassedOffDrive = False
        m_Play.PassedOffDouble = False
        m_Play.MadeRightPass = False
        m_GameStatus.FoulOnPlay = False
        ShootingTeam = 0
        ShootingPlayer = 0
        TimeOutFlag = False
        ' TimeOutTeam -1 means no team is calling a timeout, because team indexes here are 0 and
        ' 1.
        TimeOutTeam = -1


        ' StartNewPossession runs first so a new possession is set up before PlayFlag is chosen from IsInbounds
        ' and BallPosition.
        If m_GameStatus.IsNewPossession = True Then StartNewPossession()

        ' An inbound still owed takes priority over ball position. InboundBall then sends
        ' backcourt balls on to BringBallUp itself.
        If m_GameStatus.IsInbounds = False Then
            m_Play.PlayFlag = "InboundBall"
        ElseIf m_GameStatus.BallPosition = 0 Then
            m_Play.PlayFlag = "BringBallUp"
        Else
            m_Play.PlayFlag = "DetermineAction"
        End If

    End Sub

    ''' <summary>
    ''' Sets up the defense, pressure, pace and offense for the new possession. It writes a score
    ''' header and may run off clock time. It clears IsNewPossession so later plays in the same
    ''' possession skip this step.
    ''' </summary>
    Private Sub StartNewPossession()

        Dim ShortETime As Short

        m_Play.NewPlayStarted = True
        m_GameStatus.IsDeadball = False
        m_Play.DefenseSet = GetDefenseSet()   '0 = Press; 1 = 2-3; 2 = 3 Quarter; 3 = Man In the Back

        ' The five branches differ only in the period label, and any Quarter above 4 is labelled
        ' Overtime. The away team (index 1) is printed before the home team, for example "Team1
        ' 50, Team0 48 - 3:05, 2nd Quarter".
        If m_GameStatus.Quarter = 1 Then
            frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & _
                vbCrLf & vbCrLf & m_Teams(1).TeamName & " " & m_GameStatus.ScoreAway & ", " & m_Teams(0).TeamName & " " & m_GameStatus.ScoreHome & " - " & m_GameStatus.Minutes & ":" & Format(m_GameStatus.Seconds, "00") & ", " & "1st Quarter"
        ElseIf m_GameStatus.Quarter = 2 Then
            frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & _
                vbCrLf & vbCrLf & m_Teams(1).TeamName & " " & m_GameStatus.ScoreAway & ", " & m_Teams(0).TeamName & " " & m_GameStatus.ScoreHome & " - " & m_GameStatus.Minutes & ":" & Format(m_GameStatus.Seconds, "00") & ", " & "2nd Quarter"
        ElseIf m_GameStatus.Quarter = 3 Then
            frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & _
                vbCrLf & vbCrLf & m_Teams(1).TeamName & " " & m_GameStatus.ScoreAway & ", " & m_Teams(0).TeamName & " " & m_GameStatus.ScoreHome & " - " & m_GameStatus.Minutes & ":" & Format(m_GameStatus.Seconds, "00") & ", " & "3rd Quarter"
        ElseIf m_GameStatus.Quarter = 4 Then
            frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & _
                vbCrLf & vbCrLf & m_Teams(1).TeamName & " " & m_GameStatus.ScoreAway & ", " & m_Teams(0).TeamName & " " & m_GameStatus.ScoreHome & " - " & m_GameStatus.Minutes & ":" & Format(m_GameStatus.Seconds, "00") & ", " & "4th Quarter"
        Else
            frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & _
                vbCrLf & vbCrLf & m_Teams(1).TeamName & " " & m_GameStatus.ScoreAway & ", " & m_Teams(0).TeamName & " " & m_GameStatus.ScoreHome & " - " & m_GameStatus.Minutes & ":" & Format(m_GameStatus.Seconds, "00") & ", " & "Overtime"
        End If
        frmGameScreenMod.txtPBP.Select(frmGameScreenMod.txtPBP.Text.Length, 0)
        frmGameScreenMod.txtPBP.ScrollToCaret()

        m_Play.DefensePressure = GetDefensePressure()
        m_Play.OffensePace = GetOffensePace()
        'Check for last possession of game
        If m_GameStatus.Minutes = 0 And m_GameStatus.Seconds < 30 Then
            m_Play.OffensePace = 4
        End If
        m_Play.OffenseSet = GetOffenseSet()    '0 = Motion; 1 = Dribble Drive; 2 = Shuffle

        ' Cleared here so ContinuePossession does not rerun this setup on later plays of the same possession.
        m_GameStatus.IsNewPossession = False

        ' Runoff happens only when at least 15 seconds are left on the shot clock and at least a
        ' minute in the period. Ranges by pace: 1 gives 4 to 7, 2 gives 4 to 6, 3 gives 3 to 6, 4
        ' gives 3 to 4, and other values give 2 to 4. Example: pace 1 with Rnd 0.6 gives Int(2.4)
        ' + 4 = 6.
        If m_GameStatus.ShotClock >= 15 And m_GameStatus.Minutes >= 1 Then
            'TAKE TIME OFF CLOCK BASED ON OFFENSIVE PACE
            If m_Play.OffensePace = 1 Then
                ShortETime = Int(Rnd() * 4) + 4
            ElseIf m_Play.OffensePace = 2 Then
                ShortETime = Int(Rnd() * 3) + 4
            ElseIf m_Play.OffensePace = 3 Then
                ShortETime = Int(Rnd() * 4) + 3
            ElseIf m_Play.OffensePace = 4 Then
                ShortETime = Int(Rnd() * 2) + 3
            Else
                'VERY SLOW PACE
                ShortETime = Int(Rnd() * 3) + 2
            End If
            TakeTimeOff(ShortETime)
        End If

        EndPossessionEnergy()

    End Sub
    'COMPLETE - THIS IS COMPLETE
    Private Sub InboundBall()

        'THIS FUNCTION HANDLES THE INBOUND PLAY; IN ALL UN-TOUCH SITUATIONS THE PLAYER
        'INBOUNDING IS RANDOMIZED; THE BALL POSITION IS SET TO 1 IF THE INBOUND IS FROM
        'THE BACKCOURT; THE BALL POSITION IS SET = 0 IF THE INBOUND IS FROM THE
        'FRONTCOURT

        Dim MaxChoice(2) As Short
        Dim TotalChoice As Short
        Dim Player As Short
        Dim Spot As Short
        Dim C9 As Short
        Dim C As Short

        'TAKE TIME OFF THE CLOCK
        m_GameStatus.PlayerWithBall = 1
#If True Then
        ' Before the clock runs, the inbounder defaults to slot 1. It changes only if a called
        ' play or the branch below picks someone else.
        C = GetTimeOffClock(1, 1)
        TakeTimeOff(C)
#End If
        m_GameStatus.IsInbounds = True
        m_GameStatus.IsDeadball = False

#If True Then
        ' For a called play, the five slots of the possessing team are scanned for the player
        ' whose ID matches PlayerCalled(1). If none matches, slot 1 keeps the ball.
        If m_Play.SpecificPlay = True Then
            For C9 = 1 To 5
                If m_OnCourt(m_GameStatus.Possession, C9).PlayerID = m_Teams(m_GameStatus.Possession).PlayerCalled(1) Then m_GameStatus.PlayerWithBall = C9
            Next C9
        End If
#End If

        'DETERMINE WHICHEVER TEAM RECOVERES THE LOOSE BALL AFTER A MADE BASKET
        m_OnCourtStats(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Touches = m_OnCourtStats(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Touches + 1
        ' The touch above goes to the holder chosen so far, and a reassignment in the branch below
        ' adds no touch. BallPosition 0 goes through SetBackcourtInboundLayout to BringBallUp. Any other value is set to
        ' 1 and goes through SetFrontcourtInboundLayout to DetermineAction.
        If m_GameStatus.BallPosition = 0 Then
            'THUS THE PLAY STARTED WITH THE BALL IN THE FRONT COURT
            If m_Play.DefenseSet = 3 Then     'MAN IN THE BACK
                'THE BALL GOAL TENDING DEFENSE
                '1) REVERSE THE BASKET SCORED
                '2) REPERFORM THE INBOUND
                m_GameStatus.BasketScored = True

                'DETERMINE WHICHEVER PLAYER WILL INBOUND AFTER A GOAL TENDING/BASKET INTERFERENCE 
                Spot = 0
                ' Chooses between slots 1 and 2, with slot 1's handling counted double. Example:
                ' handling 60 and 40 gives 120 and 40, so Spot is 160 and slot 1 gets Int(75) = 75
                ' percent. A roll of 1 to 75 picks slot 1. If both ratings are 0, Spot becomes 1,
                ' MaxChoice(1) is 0 and slot 2 is always picked. BasketScored, set just above,
                ' sends BringBallUp into its press path.
                MaxChoice(1) = m_OnCourt(m_GameStatus.Possession, 1).Rating_Handling * 2
                MaxChoice(2) = m_OnCourt(m_GameStatus.Possession, 2).Rating_Handling
                Spot = MaxChoice(1) + MaxChoice(2)
                If Spot <= 0 Then Spot = 1
                MaxChoice(1) = Int(MaxChoice(1) / Spot * 100)
                MaxChoice(2) = 100 - MaxChoice(1)

                'DETERMINE WHICHEVER PLAYER WILL INBOUND
                Player = Int(Rnd() * 100) + 1
                If Player <= MaxChoice(1) Then
                    m_GameStatus.PlayerWithBall = 1
                Else
                    m_GameStatus.PlayerWithBall = 2
                End If

            End If
            SetBackcourtInboundLayout()
            m_Play.PlayFlag = "BringBallUp"
        Else
            'THUS THE PLAY STARTED WITH THE BALL IN THE BACK COURT
            m_GameStatus.BallPosition = 1
            SetFrontcourtInboundLayout()
            m_Play.PlayFlag = "DetermineAction"
        End If

        ' The inbound play-by-play line is written after the layout and flag are set. The inbound
        ' is then animated as a pass.
        WritePlayByPlay("Inbound")

        m_MoveType = "Pass"

        frmGameScreen.MoveTimer.Enabled = True

    End Sub
    'COMPLETE
    Private Sub BringBallUp()

        Dim Outlet As Short
        Dim C28 As Short
        Dim C2 As Short

        'decision to fast break handled here so actions do not concurrent
        If m_GameStatus.BasketScored = False Then
            ' This path is taken when no basket was just scored. The ball moves straight to
            ' position 1 and the clock runs before GetOutlet picks who receives it.
            m_GameStatus.BallPosition = 1

            C28 = GetTimeOffClock(2, 4)   'FAST BREAK LAYUP;  MOTION
            TakeTimeOff(C28)

            Outlet = GetOutlet()
            If m_GameStatus.PlayerWithBall = Outlet Then
                WritePlayByPlay("BallUp")
            Else
                ' PotentialAssistBy holds the passer only while the "Outlet" line is written, then
                ' is reset to 0. So the outlet pass itself leaves no assist pending.
                m_GameStatus.PotentialAssistBy = m_GameStatus.PlayerWithBall
                m_GameStatus.PlayerWithBall = Outlet
                WritePlayByPlay("Outlet")
                m_GameStatus.PotentialAssistBy = 0
                ' A new holder after an outlet makes the offense set get picked again.
                m_Play.OffenseSet = GetOffenseSet() '0=Motion;1=Dribble Drive;2=Shuffle
                ' The ball image offset flips sides at halftime. In quarters 1 and 2, possession 1
                ' places it 18 left of the B7AAA control and possession 0 places it 30 right of
                ' the gvf control. Later quarters swap these: possession 0 is 18 left of gvf and
                ' possession 1 is 30 right of B7AAA.
                If m_GameStatus.Quarter <= 2 Then
                    If m_GameStatus.Possession = 1 Then
                        frmGameScreen.imgBall.Left = B7AAA(m_GameStatus.PlayerWithBall).Left - 18
                        frmGameScreen.imgBall.Top = B7AAA(m_GameStatus.PlayerWithBall).Top + 8
                    Else
                        frmGameScreen.imgBall.Left = gvf(m_GameStatus.PlayerWithBall).Left + 30
                        frmGameScreen.imgBall.Top = gvf(m_GameStatus.PlayerWithBall).Top + 8
                    End If
                Else
                    If m_GameStatus.Possession = 0 Then
                        frmGameScreen.imgBall.Left = gvf(m_GameStatus.PlayerWithBall).Left - 18
                        frmGameScreen.imgBall.Top = gvf(m_GameStatus.PlayerWithBall).Top + 8
                    Else
                        frmGameScreen.imgBall.Left = B7AAA(m_GameStatus.PlayerWithBall).Left + 30
                        frmGameScreen.imgBall.Top = B7AAA(m_GameStatus.PlayerWithBall).Top + 8
                    End If
                End If
            End If
            m_Play.PlayFlag = "ContinuePossession"
            ' The touch goes to whoever holds the ball after the outlet decision, so an outlet
            ' receiver gets a touch here.
            m_OnCourtStats(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Touches = m_OnCourtStats(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Touches + 1
        Else
            ' BasketScored is cleared first so the next call takes the normal path. If
            ' BallPosition is not 0 here, nothing else in this branch runs and PlayFlag keeps its
            ' earlier value.
            m_GameStatus.BasketScored = False
            If m_GameStatus.BallPosition = 0 Then
                ' DefenseSet 3 (Man In the Back in the list in StartNewPossession) skips the runoff and ball-up
                ' and hands over to CheckBasicPlayStarters at PressStage 1.
                If m_Play.DefenseSet < 3 Then     'NOT MAN IN THE BACK
                    ' After a made basket, defense sets 0 to 2 let the offense walk the ball up.
                    ' Clock runs via GetTimeOffClock(2, 5), then play goes on to DetermineAction
                    ' with a ball-up animation.
                    m_GameStatus.BallPosition = 1
                    C2 = GetTimeOffClock(2, 5)
                    TakeTimeOff(C2)
                    WritePlayByPlay("BallUp")
                    m_Play.PlayFlag = "DetermineAction"

                    m_MoveType = "BallUp"
                    frmGameScreen.MoveTimer.Enabled = True
                Else
                    ' Man In the Back sets no PlayFlag, starts no animation and runs no clock
                    ' here. Control passes to CheckBasicPlayStarters at press stage 1.
                    m_Play.PressStage = 1
                    CheckBasicPlayStarters()
                End If
            End If
        End If

    End Sub

End Class
