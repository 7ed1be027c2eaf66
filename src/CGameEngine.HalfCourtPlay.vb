' Runs the half-court stage of a possession as a state machine keyed on the Play.PlayFlag string.
' Each method reads the shared Game and Play state, rolls random outcomes, and writes the next
' PlayFlag value. CheckBasicPlayStarters opens a possession: it runs a press, or decides between a
' steal, a mistake, an eight-second call, a foul and a ball-up. CheckForPlayCompletion takes the
' handler's decision and screens it for fouls and shot-clock violations before setting
' CarryOutAction, and CarryOutPlay then dispatches to PassBall, DribbleForward and the other
' action methods. Visible movement is requested by storing a move name in tmAction and enabling
' the game screen's MoveTimer.
Partial Public Class CGameEngine

    ''' <summary>
    ''' Holds the defender of the ball handler. CheckForPlayCompletion fills it from the handler's
    ''' DefendedBy before a shot-clock turnover is handled.
    ''' </summary>
    Private Property BallHandlerDefender As Short
        Get
            Return m_BallDefender
        End Get
        Set(ByVal value As Short)
            m_BallDefender = value
        End Set
    End Property
    ''' <summary>
    ''' Name of the screen move to animate, such as HalfUp, BallUp, Pass, PassOB or HC. Each method
    ''' sets it just before enabling frmGameScreen.MoveTimer.
    ''' </summary>
    Private Property tmAction As String
        Get
            Return m_MoveType
        End Get
        Set(ByVal value As String)
            m_MoveType = value
        End Set
    End Property
    ''' <summary>
    ''' On-court player boxes, indexed (team, player). The code reads it with Game.Possession as the
    ''' team and Game.PlayerWithBall as the player.
    ''' </summary>
    Private ReadOnly Property PlayerCard As g_UPlayerBox(,)
        Get
            Return m_OnCourt
        End Get
    End Property
    Private ReadOnly Property Teams As g_UTeamGameInfo()
        Get
            Return m_Teams
        End Get
    End Property
    Private ReadOnly Property Game As g_UGameStatus
        Get
            Return m_GameStatus
        End Get
    End Property
    Private ReadOnly Property Play As g_UGame
        Get
            Return m_Play
        End Get
    End Property
    ''' <summary>
    ''' Player sprites for the two teams, indexed by player number. The ball image is drawn beside
    ''' the sprite of Game.PlayerWithBall.
    ''' </summary>
    Private imgLabA() As PictureBox
    Private imgLabB() As PictureBox
    ''' <summary>
    ''' One check box per team, indexed by Game.Defenders. When a team's box is checked, its defense
    ''' is tested for fouls at the start of a play and on plain passes.
    ''' </summary>
    Private chkCheckFoul() As CheckBox

    'PLAY STARTERS
    Private Sub CheckBasicPlayStarters()
        Dim Stolen, MadeMiss As Boolean
        Dim BallUp As Boolean = False
        Dim EightSeconds As Boolean

        'DO CHECK FOR OB FOUL (DOUBLE), IF DEFENSE IS SET TO CHECK
        If chkCheckFoul(Game.Defenders).CheckState = CheckState.Checked Then
            Game.FoulOnPlay = CheckForFoul()
        Else
            Game.FoulOnPlay = False
        End If

        If Game.FoulOnPlay = False Then
            ' A press in stage 1 skips the whole half-court check and only advances to stage 2.
            ' RunPress and the HalfUp move take over from there.
            If Play.PressStage = 1 Then
                Game.FoulOnPlay = False
                Stolen = False
                MadeMiss = False
                Play.PlayFlag = "RunPress"
                Play.PressStage = 2
                tmAction = "HalfUp"
                frmGameScreen.MoveTimer.Enabled = True
            Else
                ' Every non-press start costs GetTimeOffClock(5, 7) of game clock before any
                ' outcome is decided.
                TakeTimeOff(GetTimeOffClock(5, 7))
                ' An "Offense" result brings the ball up at once with the HalfUp move. It skips
                ' the steal, mistake and eight-second checks.
                Select Case CheckOneonOne()
                    Case "Offense"
                        Game.BallPosition = 1
                        Play.PlayFlag = "DetermineAction"
                        BallUp = True
                        WritePlayByPlay("BallUp")
                        tmAction = "HalfUp"
                        frmGameScreen.MoveTimer.Enabled = True

                    Case Else
                        ' The checks run in a fixed order: steal, then offensive mistake, then
                        ' eight seconds. Each later check runs only if the earlier ones came back
                        ' false, so at most one of the three turnovers is flagged.
                        Stolen = CheckForStolenDribble()
                        Play.PlayerDecision = "Drive"

                        If Stolen = False And Game.FoulOnPlay = False Then
                            MadeMiss = CheckForOffenseMistake()
                            If MadeMiss = False Then EightSeconds = CheckForEightSeconds()
                        End If

                        If Stolen = True And Game.FoulOnPlay = False Then
                            HandleTurnOver()
                            ' The roll gives 1 to 100. A roll of 1–10 (10%) keeps the ball in
                            ' half-court play at position 1, and 11–100 (90%) starts a fast break.
                            Select Case Int(100 * Rnd()) + 1
                                Case Is <= 10
                                    Game.BallPosition = 1
                                    Play.PlayFlag = "ContinuePossession"
                                Case Else
                                    Play.PlayFlag = "FastBreak"
                            End Select
                            ' The ball is drawn 18 pixels left or 30 pixels right of the sprite.
                            ' Which side depends on the team with the ball, and the pairing flips
                            ' after the second quarter.
                            If Game.Quarter <= 2 Then
                                If Game.Possession = 0 Then
                                    frmGameScreen.imgBall.Left = imgLabA(Game.PlayerWithBall).Left - 18
                                    frmGameScreen.imgBall.Top = imgLabA(Game.PlayerWithBall).Top + 8
                                Else
                                    frmGameScreen.imgBall.Left = imgLabB(Game.PlayerWithBall).Left + 30
                                    frmGameScreen.imgBall.Top = imgLabB(Game.PlayerWithBall).Top + 8
                                End If
                            Else
                                If Game.Possession = 1 Then
                                    frmGameScreen.imgBall.Left = imgLabB(Game.PlayerWithBall).Left - 18
                                    frmGameScreen.imgBall.Top = imgLabB(Game.PlayerWithBall).Top + 8
                                Else
                                    frmGameScreen.imgBall.Left = imgLabA(Game.PlayerWithBall).Left + 30
                                    frmGameScreen.imgBall.Top = imgLabA(Game.PlayerWithBall).Top + 8
                                End If
                            End If
                            StatusEndPlay()
                        ElseIf Stolen = False And MadeMiss = True And Game.FoulOnPlay = False Then
                            HandleTurnOver()
                            StatusEndPlay()
                            Game.BallPosition = 1
                            Play.PlayFlag = "ContinuePossession"
                        ElseIf Stolen = False And EightSeconds = True And Game.FoulOnPlay = False Then
                            HandleTurnOver()
                            StatusEndPlay()
                            Game.BallPosition = 1
                            Play.PlayFlag = "ContinuePossession"
                        ElseIf Stolen = False And MadeMiss = False And EightSeconds = False And Game.FoulOnPlay = False Then
                            Game.BallPosition = 1
                            Play.PlayFlag = "DetermineAction"
                            WritePlayByPlay("BallUp")
                            BallUp = True
                            tmAction = "BallUp"
                            frmGameScreen.MoveTimer.Enabled = True
                        ElseIf Game.FoulOnPlay = True Then
                            'THERE WAS A FOUL ON THE PLAY
                            If Game.Defenders = 0 And Game.TeamFoulsHome >= 5 Then
                                ' This branch is reached only if FoulOnPlay became true during the
                                ' steal, mistake or eight-second checks, because the outer test
                                ' required it to be false. Defenders 0 is checked against
                                ' TeamFoulsHome and 1 against TeamFoulsAway. For example,
                                ' Defenders = 0 with TeamFoulsHome = 5 gives two free throws,
                                ' while 4 gives ContinuePossession.
                                Play.IsShootingFoul = True
                                Play.FoulShotsLeft = 2
                                Play.PlayFlag = "ShootFreeThrow"
                            ElseIf Game.Defenders = 0 And Game.TeamFoulsHome < 5 Then
                                Play.PlayFlag = "ContinuePossession"
                            End If

                            If Game.Defenders = 1 And Game.TeamFoulsAway >= 5 Then
                                Play.IsShootingFoul = True
                                Play.FoulShotsLeft = 2
                                Play.PlayFlag = "ShootFreeThrow"
                            ElseIf Game.Defenders = 1 And Game.TeamFoulsAway < 5 Then
                                Play.PlayFlag = "ContinuePossession"
                            End If
                        End If
                End Select
            End If
            ' The sets are chosen only after a ball-up. A handler above player 1 with offense set
            ' 0 or 1 resets to set 0 at stage 1. Otherwise a new offense set is drawn when the
            ' defense is above 1, or when both sets are 1, and any other case keeps the current
            ' offense set.
            If BallUp = True Then
                Play.DefenseSet = GetDefenseSet()
                If Game.PlayerWithBall > 1 And Play.OffenseSet <= 1 Then
                    Play.OffenseSet = 0
                    Play.PlayStage = 1
                ElseIf Play.DefenseSet > 1 Then
                    Play.OffenseSet = GetOffenseSet()
                ElseIf Play.OffenseSet = 1 And Play.DefenseSet = 1 Then
                    Play.OffenseSet = GetOffenseSet()
                End If
            End If
        Else
            ' A foul found by the opening check stops the ball. Only GetTimeOffClock(1, 2) comes
            ' off the clock, and substitutions are offered during the dead ball.
            TakeTimeOff(GetTimeOffClock(1, 2))
            Game.IsDeadball = True
            CheckForSubs()
            ' Uses the same team-foul threshold as the in-play foul branch above: five or more
            ' team fouls by the defense means two free throws.
            If Game.Defenders = 0 And Game.TeamFoulsHome >= 5 Then
                Play.IsShootingFoul = True
                Play.FoulShotsLeft = 2
                Play.PlayFlag = "ShootFreeThrow"
            ElseIf Game.Defenders = 0 And Game.TeamFoulsHome < 5 Then
                Play.PlayFlag = "ContinuePossession"
            End If
            If Game.Defenders = 1 And Game.TeamFoulsAway >= 5 Then
                Play.IsShootingFoul = True
                Play.FoulShotsLeft = 2
                Play.PlayFlag = "ShootFreeThrow"
            ElseIf Game.Defenders = 1 And Game.TeamFoulsAway < 5 Then
                Play.PlayFlag = "ContinuePossession"
            End If
        End If
    End Sub

    Private Sub SetBallUpPlayers()
        ' Players are repositioned only when the ball holds a court position. A position of 0,
        ' which turnovers and stopped passes set, leaves them where they are.
        If Game.BallPosition > 0 Then SetPlayerLocations()

        Play.PlayFlag = "DetermineAction2"
    End Sub

    'PLAY COMPLETION TYPE
    Private Sub CheckForPlayCompletion()
        ' The decision is fixed here and later executed by CarryOutPlay.
        Play.PlayerDecision = GetPlayerDecision()

        'CHECK FOR OFFENSIVE FOULS
        If Play.PlayerDecision = "Pass" Then Game.FoulOnPlay = CheckForFoul()

        ' A new foul test runs only on a Pass. For other decisions FoulOnPlay keeps whatever value
        ' earlier steps of the play left in it.
        If Game.FoulOnPlay = True Then
            Game.IsDeadball = True
            CheckForSubs()
            ' Here the free-throw rule uses the bonus flags instead of team-foul counts: Defenders
            ' 0 is checked against BonusAway and 1 against BonusHome.
            If Game.Defenders = 0 And Game.BonusAway = True Then
                Play.IsShootingFoul = True
                Play.FoulShotsLeft = 2
                Play.PlayFlag = "ShootFreeThrow"
            ElseIf Game.Defenders = 1 And Game.BonusHome = True Then
                Play.IsShootingFoul = True
                Play.FoulShotsLeft = 2
                Play.PlayFlag = "ShootFreeThrow"
            Else
                Play.IsShootingFoul = False
                Play.FoulShotsLeft = 0
                Play.PlayFlag = "ContinuePossession"
                ' A foul with no free throws due restarts the shot clock.
                ResetShotClock()
            End If
        Else
            ' A Shot is still allowed once the shot clock reaches zero. Any other decision at zero
            ' or below is a violation.
            If Game.ShotClock <= 0 And Play.PlayerDecision <> "Shot" Then
                SetSoundFile("horn")
                ' The violation is appended to the play-by-play log, and the caret is moved to the
                ' end so the newest line scrolls into view.
                frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbCrLf & "The ref blows the whistle...a shot-clock violation has been called!"
                frmGameScreenMod.txtPBP.Select(frmGameScreenMod.txtPBP.Text.Length, 0)
                frmGameScreenMod.txtPBP.ScrollToCaret()
                frmGameScreen.labPBP.Text = "Shot Clock violation"
                ' The defender is read from the handler's on-court box before HandleTurnOver and
                ' StatusEndPlay run.
                BallHandlerDefender = PlayerCard(Game.Possession, Game.PlayerWithBall).DefendedBy
                ' The decision is overwritten with Dribble before the turnover is handled, so the
                ' pass or drive that was chosen is not processed as such.
                Play.PlayerDecision = "Dribble"
                HandleTurnOver()
                StatusEndPlay()
                Game.BasketScored = False
                Game.IsDeadball = True
                Game.IsInbounds = False
                Game.IsTimeout = False
                ' A position of 0 marks a dead ball with no court spot. SetBallUpPlayers will then
                ' leave player locations untouched.
                Game.BallPosition = 0
                Play.PlayFlag = "ContinuePossession"
                Game.IsNewPossession = True
                Play.NewPlayStarted = True
                CheckForSubs()
            Else
                Play.PlayFlag = "CarryOutAction"
            End If
        End If
    End Sub

    Private Sub CarryOutPlay()
        ' A decision not listed here does nothing, and PlayFlag stays at CarryOutAction.
        Select Case Play.PlayerDecision
            Case "Pass"
                PassBall()

            Case "Drive"
                ExecuteDrive()

            Case "Dribble"
                DribbleForward()

            Case "Shot"
                TakeShot()
        End Select
    End Sub

    'PASSED THE BALL
    Private Sub PassBall()
        Dim PassStolen As Boolean
        Dim Mistake As Boolean
        Dim PassRoll As Short
        Game.FoulOnPlay = False
        PassStolen = False
        Mistake = False
        TakeTimeOff(GetTimeOffClock(1, 2))
        ' The passer is kept as the potential assister before the receiver becomes the ball
        ' handler.
        Game.PotentialAssistBy = Game.PlayerWithBall
        Game.PlayerWithBall = Play.PassTarget

        'UPDATE NEW BALLPOSITION
        '----------------------------
        For I As Short = 1 To 16
            ' Finds the court slot (1 to 16) that holds the receiver. If several slots match, the
            ' last one wins, and if none does, BallPosition keeps its old value.
            If Game.PlayerWithBall = Game.OffenseLocation(I) Then Game.BallPosition = I
        Next I


        'CHECK FOR STOLEN PASS...DRIVES AND DOUBLES CANNOT BE STOLEN...DOESN'T HAVE TO CHECK FOR FOUL...ALREADY DID AT BEGGINING OF PLAY
        If Play.PassedOffDrive = False And Play.PassedOffDouble = False Then PassStolen = CheckForStolenPass()

        'IF NO STEAL, CHECK FOR OB MISTAKE
        If PassStolen = False Then Mistake = CheckForOffenseMistake()

        ' Only a plain pass can be stolen, because passes off a drive or a double skip the steal
        ' check above. A mistake is checked only when there was no steal.
        If PassStolen = True Then
            'PASS WAS STOLEN...DEADBALL BEFORE SO SET A FEW THINGS
            HandleTurnOver()
            StatusEndPlay()
            Play.PlayResult = "PassStolen"

            ' A roll of 55–100 (46 of the 100 values) gives a fast break. A roll of 1–54 resets
            ' the ball position to 0 and continues the possession.
            Select Case Int(100 * Rnd()) + 1
                Case Is >= 55
                    Play.PlayFlag = "PassStealFastBreak"
                Case Else
                    Game.BallPosition = 0
                    Play.PlayFlag = "ContinuePossession"
            End Select

            tmAction = "Pass"
            frmGameScreen.MoveTimer.Enabled = True

        ElseIf PassStolen = False And Mistake = True Then

            'A MISTAKE WAS MADE...SET A FEW THINGS
            HandleTurnOver()
            StatusEndPlay()
            Game.IsInbounds = False
            ' The receiver stays in the OffenseLocation slots, but the ball leaves the court
            ' positions (0) and the PassOB move shows it going out.
            Game.BallPosition = 0
            CheckForSubs()
            Play.PlayFlag = "ContinuePossession"
            tmAction = "PassOB"
            frmGameScreen.MoveTimer.Enabled = True

        ElseIf PassStolen = False And Mistake = False Then

            ' Foul checking is on for this defense, so the completed pass is tested for a
            ' defensive foul before the plain, drive or double outcome is chosen.
            If chkCheckFoul(Game.Defenders).CheckState = CheckState.Checked And PassStolen = False Then
                Game.FoulOnPlay = CheckForFoul()
                If Game.FoulOnPlay = True Then
                    Game.IsDeadball = True
                    CheckForSubs()
                    If Game.Defenders = 0 And Game.BonusAway = True Then
                        Play.IsShootingFoul = True
                        Play.FoulShotsLeft = 2
                        Play.PlayFlag = "ShootFreeThrow"
                    ElseIf Game.Defenders = 1 And Game.BonusHome = True Then
                        Play.IsShootingFoul = True
                        Play.FoulShotsLeft = 2
                        Play.PlayFlag = "ShootFreeThrow"
                    Else
                        Play.IsShootingFoul = False
                        Play.FoulShotsLeft = 0
                        Play.PlayFlag = "ContinuePossession"
                        ' As in CheckForPlayCompletion, the shot clock restarts when no free throws
                        ' are due.
                        ResetShotClock()
                    End If
                ElseIf Play.PassedOffDrive = False And Play.PassedOffDouble = False Then
                    ' Roll 1 to 100 for a plain pass. With foul checking on, 3–100 (98%) arrive
                    ' and 1–2 are stopped into a dead ball.
                    PassRoll = Int(100 * Rnd()) + 1
                    ' Defense set 2 forces a roll of 100, so a plain pass is never stopped against
                    ' that set.
                    If Play.DefenseSet = 2 Then PassRoll = 100
                    Select Case PassRoll
                        Case Is > 2
                            ' A completed plain pass advances the play one stage, counts a touch
                            ' for the receiver and repositions players. No move is requested in
                            ' this branch.
                            Play.PlayStage = Play.PlayStage + 1
                            WritePlayByPlay("PassOK")
                            Play.PlayResult = "PassOK"
                            Play.PlayFlag = "DetermineAction"
                            m_OnCourtStats(Game.Possession, Game.PlayerWithBall).Touches = m_OnCourtStats(Game.Possession, Game.PlayerWithBall).Touches + 1
                            SetPlayerLocations()
                        Case Else
                            WritePlayByPlay("PassStop")
                            Game.IsDeadball = True
                            Game.IsInbounds = False
                            Game.IsTimeout = False
                            Game.IsNewPossession = True
                            Play.NewPlayStarted = True
                            CheckForSubs()
                            Play.PlayFlag = "ContinuePossession"
                            tmAction = "PassOB"
                            frmGameScreen.MoveTimer.Enabled = True
                    End Select
                ElseIf Play.PassedOffDrive = True Then
                    ' A pass off a drive does not advance PlayStage. It is logged as a help pass
                    ' and animated as a Pass.
                    For I As Short = 1 To 16
                        If Game.PlayerWithBall = Game.OffenseLocation(I) Then Game.BallPosition = I
                    Next I
                    WritePlayByPlay("PassHelp")
                    Play.PlayResult = "PassOK"
                    Play.PlayFlag = "DetermineAction"
                    m_OnCourtStats(Game.Possession, Game.PlayerWithBall).Touches = m_OnCourtStats(Game.Possession, Game.PlayerWithBall).Touches + 1
                    tmAction = "Pass"
                    frmGameScreen.MoveTimer.Enabled = True
                ElseIf Play.PassedOffDouble = True Then
                    For I As Short = 1 To 16
                        If Game.PlayerWithBall = Game.OffenseLocation(I) Then Game.BallPosition = I
                    Next I
                    WritePlayByPlay("PassOK")
                    Play.PlayResult = "PassOK"
                    Play.PlayFlag = "DetermineAction"
                    m_OnCourtStats(Game.Possession, Game.PlayerWithBall).Touches = m_OnCourtStats(Game.Possession, Game.PlayerWithBall).Touches + 1
                End If
                ' The fouled pass and the passes off a drive or a double are drawn as a pass here; an
                ' ordinary pass keeps its own move (HC when it arrives, PassOB when it is stopped).
                If Game.FoulOnPlay Or Play.PassedOffDrive Or Play.PassedOffDouble Then
                    tmAction = "Pass"
                    frmGameScreen.MoveTimer.Enabled = True
                End If
            ElseIf Play.PassedOffDrive = False And Play.PassedOffDouble = False Then
                'IF DEFENSE IS NOT CHECKING FOR FOULS ON OFF DRIVES OR DOUBLES...THE DRIVE OR DOUBLE STILL CAN GET STEALS, AND
                '                                                                                 OFFENSIVELY DRIVING FOULS WHICH ARE
                '                                                                                 OFFENSIVE MISTAKES (HANDLED ABOVE)
                PassRoll = Int(100 * Rnd()) + 1
                ' Without foul checking the stop chance is slightly higher: rolls 4–100 (97%)
                ' arrive and 1–3 are stopped. For example, a roll of 3 gives PassStop here but a
                ' completed pass in the checked branch. Defense set 2 again forces 100.
                If Play.DefenseSet = 2 Then PassRoll = 100
                Select Case PassRoll
                    Case Is > 3
                        'PASS WAS OK
                        Play.PlayStage = Play.PlayStage + 1
                        WritePlayByPlay("PassOK")
                        Play.PlayResult = "PassOK"
                        Play.PlayFlag = "DetermineAction"
                        m_OnCourtStats(Game.Possession, Game.PlayerWithBall).Touches = m_OnCourtStats(Game.Possession, Game.PlayerWithBall).Touches + 1
                        SetPlayerLocations()
                    Case Else
                        'PASS WAS COMPLETED...IT RESULTED IN A TURNOVER... SET IT UP FOR A TURNOVER
                        WritePlayByPlay("PassStop")
                        ' A stopped pass ends the possession as a dead ball out of bounds with a
                        ' new possession flagged. Substitutions are offered before play continues.
                        Game.IsDeadball = True
                        Game.IsInbounds = False
                        Game.IsTimeout = False
                        Game.IsNewPossession = True
                        Play.NewPlayStarted = True
                        CheckForSubs()
                        Play.PlayFlag = "ContinuePossession"
                        tmAction = "PassOB"
                        frmGameScreen.MoveTimer.Enabled = True
                End Select
            ElseIf Play.PassedOffDrive = True Then
                For I As Short = 1 To 16
                    If Game.PlayerWithBall = Game.OffenseLocation(I) Then Game.BallPosition = I
                Next I
                WritePlayByPlay("PassHelp")
                Play.PlayResult = "PassOK"
                Play.PlayFlag = "DetermineAction"
                m_OnCourtStats(Game.Possession, Game.PlayerWithBall).Touches = m_OnCourtStats(Game.Possession, Game.PlayerWithBall).Touches + 1
                tmAction = "Pass"
                frmGameScreen.MoveTimer.Enabled = True
            ElseIf Play.PassedOffDouble = True Then
                For I As Short = 1 To 16
                    If Game.PlayerWithBall = Game.OffenseLocation(I) Then Game.BallPosition = I
                Next I
                WritePlayByPlay("PassOK")
                Play.PlayResult = "PassOK"
                Play.PlayFlag = "DetermineAction"
                m_OnCourtStats(Game.Possession, Game.PlayerWithBall).Touches = m_OnCourtStats(Game.Possession, Game.PlayerWithBall).Touches + 1
                tmAction = "Pass"
                frmGameScreen.MoveTimer.Enabled = True
            End If
        End If
    End Sub

    'DRIBBLED FORWARD
    Private Sub DribbleForward()

        TakeTimeOff(GetTimeOffClock(1, 2))
        'DRIBBLED FORWARD
        If PlayList.Item(Teams(Game.Possession).PlayIDs(Play.OffenseSet - 4)).GetTarget(Play.PlayStage) <> Game.BallPosition Then
            'DEFENDERS MOVE WITH THE DRIBBLER
            Game.OffenseLocation(Game.BallPosition) = 0 'HE WAS PREVIOUSLY THERE
            ' The target spot comes from the team's current play: OffenseSet minus 4 indexes
            ' PlayIDs, so offense set 5 uses PlayIDs(1). GetTarget(PlayStage) gives the court
            ' position for this stage. The handler's old slot is cleared before he is placed at
            ' the target.
            Game.OffenseLocation(PlayList.Item(Teams(Game.Possession).PlayIDs(Play.OffenseSet - 4)).GetTarget(Play.PlayStage)) = Game.PlayerWithBall 'NOW HE IS THERE
            ' The defender guarding the old spot, if any, moves with the dribbler. The copy must
            ' run before the old spot is zeroed.
            If Game.DefenseLocation(Game.BallPosition) > 0 Then
                Game.DefenseLocation((PlayList.Item(Teams(Game.Possession).PlayIDs(Play.OffenseSet - 4)).GetTarget(Play.PlayStage))) = Game.DefenseLocation(Game.BallPosition)
                Game.DefenseLocation(Game.BallPosition) = 0
            End If
            ' BallPosition is updated last because the lines above still use it as the old
            ' position.
            Game.BallPosition = PlayList.Item(Teams(Game.Possession).PlayIDs(Play.OffenseSet - 4)).GetTarget(Play.PlayStage)
        End If

        Play.PlayFlag = "ContinuePossession"
        ' The stage advances even when the handler was already at the target, so the next pass of
        ' DribbleForward reads the next target of the play.
        Play.PlayStage = Play.PlayStage + 1
        tmAction = "HC"
        frmGameScreen.MoveTimer.Enabled = True
    End Sub
End Class
