' Runs the step-by-step flow of a simulated basketball possession, plus a referee mood model that
' can award technicals. The play steps hand control along by writing the next step's name into
' m_Play.PlayFlag. RunJumpBall and BringBallUp lead to ContinuePossession, which clears per-play
' state and routes to InboundBall, BringBallUp or DetermineAction. CheckForPlayCompletion ends a
' play on a foul or an expired shot clock, or else sets CarryOutAction; CarryOutPlay then
' dispatches on the decision string. State is shared through m_GameStatus (possession, ball
' position, clocks, fouls, dead-ball and inbound flags) and m_Play (sets, decision, pass target,
' stages), and the three referee routines share per-team Favor and TimesWorked counters and one
' Tolerance.
Option Strict Off
Option Explicit On

Imports System.Math

Partial Public Class CSimEngine

    ''' <summary>
    ''' intTeam 0 is the home team and any other value is the visitor. Each call nudges that team's
    ''' favor up or down from one random roll and may raise the team's technical flag in
    ''' m_GameStatus.
    ''' </summary>
    Public Sub WorkRef(ByRef intTeam As Short)

        If GameType = 6 Then Exit Sub
        'UPGRADED
        'Used when no whistle is blown....Just allows for
        'favorable calls to be made by ref
        Dim intRoll As Short

        ' The home and visitor branches are identical except that the visitor roll runs 1 to 130
        ' instead of 1 to 100, so visitor rolls exceed Tolerance more often and lose favor faster.
        If intTeam = 0 Then
            m_Referee.HomeTimesWorked = m_Referee.HomeTimesWorked + 1
            ' Every 20th call lowers the shared Tolerance by 5, making later losses of favor more
            ' likely. The test is for exactly 20, and RollRefereeResponse increments the same
            ' counter but resets it at 25. The cut therefore fires only when this call is the one
            ' that lands on 20.
            If m_Referee.HomeTimesWorked = 20 Then
                m_Referee.Tolerance = m_Referee.Tolerance - 5
                m_Referee.HomeTimesWorked = 0
            End If

            intRoll = Int(100 * Rnd()) + 1

            ' Example with Tolerance 70: rolls 71 to 100 cost one point of favor, rolls 1 to 9
            ' (below Int(70 / 7) = 10) gain one, and anything between leaves favor unchanged.
            If intRoll > m_Referee.Tolerance Then
                m_Referee.HomeFavor = m_Referee.HomeFavor - 1
            ElseIf intRoll < Int(m_Referee.Tolerance / 7) Then
                m_Referee.HomeFavor = m_Referee.HomeFavor + 1
            End If

            ' A technical is flagged only once favor has sunk to -8 and the team has at most 2
            ' technicals recorded. The flag is only set here; clearing it is left to other code.
            If m_Referee.HomeFavor <= -8 And m_Referee.HomeTechs <= 2 Then
                m_GameStatus.HomeTech = True
            End If

        Else

            m_Referee.VisitorTimesWorked = m_Referee.VisitorTimesWorked + 1
            If m_Referee.VisitorTimesWorked = 20 Then
                m_Referee.Tolerance = m_Referee.Tolerance - 5
                m_Referee.VisitorTimesWorked = 0
            End If

            intRoll = Int(130 * Rnd()) + 1

            If intRoll > m_Referee.Tolerance Then
                m_Referee.VisitorFavor = m_Referee.VisitorFavor - 1
            ElseIf intRoll < Int(m_Referee.Tolerance / 7) Then
                m_Referee.VisitorFavor = m_Referee.VisitorFavor + 1
            End If

            If m_Referee.VisitorFavor <= -8 And m_Referee.VisitorTechs <= 2 Then
                m_GameStatus.VisitorTech = True
            End If

        End If

    End Sub

    ''' <summary>
    ''' Unlike WorkRef, the technical here does not depend on accumulated favor. Most rolls award
    ''' one outright, and favor only shifts as a side effect.
    ''' </summary>
    Public Sub YellRef(ByRef intTeam As Short)

        If GameType = 6 Then Exit Sub

        'UPGRADED
        'Used when charge is taken and defensive foul was about
        'to be called.  Takes option away to blow whistle and can
        'be nasty if roll is in excused band!

        Dim blnTech As Boolean
        Dim intRoll As Short

        If intTeam = 0 Then

            ' Adding 10 means two calls reach the 20 threshold, and the >= test still fires if
            ' WorkRef already raised the counter, so this cuts Tolerance at least every second
            ' call.
            m_Referee.HomeTimesWorked = m_Referee.HomeTimesWorked + 10
            If m_Referee.HomeTimesWorked >= 20 Then
                m_Referee.Tolerance = m_Referee.Tolerance - 5
                m_Referee.HomeTimesWorked = 0
            End If

            intRoll = Int(100 * Rnd()) + 1

            ' Example with Tolerance 70: rolls 1 to 34 (below 35) cost 2 favor with no technical.
            ' Rolls 35 to 98 shift favor by a random -3 to +3 and award a technical. Rolls of 99
            ' or more award nothing.
            If intRoll < Int(m_Referee.Tolerance / 2) Then
                m_Referee.HomeFavor = m_Referee.HomeFavor - 2
                blnTech = False
            ElseIf intRoll < 99 Then
                m_Referee.HomeFavor = m_Referee.HomeFavor + (Int(Rnd() * 7) - 3)
                blnTech = True
            Else
                blnTech = False
            End If

            If blnTech = True And m_Referee.HomeTechs <= 2 Then
                m_GameStatus.HomeTech = True
            End If

        Else

            m_Referee.VisitorTimesWorked = m_Referee.VisitorTimesWorked + 10
            If m_Referee.VisitorTimesWorked >= 20 Then
                m_Referee.Tolerance = m_Referee.Tolerance - 5
                m_Referee.VisitorTimesWorked = 0
            End If

            ' With the visitor roll running to 130, rolls 99 to 130 fall into the no-technical
            ' band, so the visitor escapes a technical more often than the home team.
            intRoll = Int(130 * Rnd()) + 1

            If intRoll < Int(m_Referee.Tolerance / 2) Then
                m_Referee.VisitorFavor = m_Referee.VisitorFavor - 2
                blnTech = False
            ElseIf intRoll < 99 Then
                m_Referee.VisitorFavor = m_Referee.VisitorFavor + (Int(Rnd() * 7) - 3)
                blnTech = True
            Else
                blnTech = False
            End If

            If blnTech = True And m_Referee.VisitorTechs <= 2 Then
                m_GameStatus.VisitorTech = True
            End If

        End If

    End Sub

    ''' <summary>
    ''' Like WorkRef, but with a gentler drift. The counter cuts Tolerance at 25 instead of 20, the
    ''' favor gain band is Tolerance / 10, and both teams roll 1 to 100. A technical here also
    ''' charges intPlayer's stat line.
    ''' </summary>
    Private Sub RollRefereeResponse(ByRef intTeam As Short, ByRef intPlayer As Short)

        If GameType = 6 Then Exit Sub
        'UPGRADED
        'Used when no whistle is blown....Just allows for
        'favorable calls to be made by ref
        Dim intRoll As Short

        If intTeam = 0 Then

            m_Referee.HomeTimesWorked = m_Referee.HomeTimesWorked + 1
            If m_Referee.HomeTimesWorked = 25 Then
                m_Referee.Tolerance = m_Referee.Tolerance - 5
                m_Referee.HomeTimesWorked = 0
            End If

            intRoll = Int(100 * Rnd()) + 1

            If intRoll > m_Referee.Tolerance Then
                m_Referee.HomeFavor = m_Referee.HomeFavor - 1
            ElseIf intRoll < Int(m_Referee.Tolerance / 10) Then
                m_Referee.HomeFavor = m_Referee.HomeFavor + 1
            End If

            ' The threshold is -10, and there is no cap on technicals already recorded. Once favor
            ' stays at or below -10, every later call flags another technical and adds one more to
            ' the player's Techs count.
            If m_Referee.HomeFavor <= -10 Then
                m_GameStatus.HomeTech = True
                m_OnCourtStats(intTeam, intPlayer).Techs = m_OnCourtStats(intTeam, intPlayer).Techs + 1
            End If

        Else

            m_Referee.VisitorTimesWorked = m_Referee.VisitorTimesWorked + 1
            If m_Referee.VisitorTimesWorked = 25 Then
                m_Referee.Tolerance = m_Referee.Tolerance - 5
                m_Referee.VisitorTimesWorked = 0
            End If

            intRoll = Int(100 * Rnd()) + 1

            If intRoll > m_Referee.Tolerance Then
                m_Referee.VisitorFavor = m_Referee.VisitorFavor - 1
            ElseIf intRoll < Int(m_Referee.Tolerance / 10) Then
                m_Referee.VisitorFavor = m_Referee.VisitorFavor + 1
            End If

            If m_Referee.VisitorFavor <= -10 Then
                m_GameStatus.VisitorTech = True
                m_OnCourtStats(intTeam, intPlayer).Techs = m_OnCourtStats(intTeam, intPlayer).Techs + 1
            End If

        End If

    End Sub

    ''' <summary>
    ''' Starts play from a jump ball: the winner gets possession, and the loser becomes the defense
    ''' and is given the possession arrow.
    ''' </summary>
    Private Sub RunJumpBall()

        Dim i As Short

        ' IsInbounds is set True so ContinuePossession goes straight to play rather than to an inbound.
        m_GameStatus.IsNewPossession = True
        m_GameStatus.BasketScored = False
        m_GameStatus.IsInbounds = True
        m_GameStatus.IsDeadball = False
        m_GameStatus.IsTimeout = False
        m_GameStatus.IsStartOfGame = False

        ' GetJumpBall returns the winning team as 0 or 1, and that value directly indexes the
        ' possession and defender fields.
        i = GetJumpBall(0, 1)
        m_GameStatus.Possession = i
        If i = 0 Then
            m_GameStatus.PossessionArrow = 1
            m_GameStatus.Defenders = 1
        Else
            m_GameStatus.PossessionArrow = 0
            m_GameStatus.Defenders = 0
        End If

        ' In the first quarter the ten players on court are marked as starters, with their
        ' on-court slot 1 to 5 recorded as their starting position.
        If m_GameStatus.Quarter = 1 Then
            Dim intTeam As Short
            Dim intPlayer As Short

            For intTeam = 0 To 1
                For intPlayer = 1 To 5
                    m_OnCourtStats(intTeam, intPlayer).GamesStarted = 1
                    m_OnCourtStats(intTeam, intPlayer).StartingPosition = intPlayer
                Next
            Next
        End If

        ' The ball goes to slot 1 at BallPosition 1, past the backcourt position 0. With
        ' IsInbounds True, ContinuePossession runs StartNewPossession and then routes straight to
        ' DetermineAction.
        m_GameStatus.PlayerWithBall = 1
        m_GameStatus.BallPosition = 1

        Dim j As Short

        j = Me.GetTimeOffClock(1, 2)
        TakeTimeOff(j)
        m_Play.PlayFlag = "ContinuePossession"
        Me.WaitAFew("JumpBall")

    End Sub

    ''' <summary>
    ''' Entry point for each new play within a possession. It clears every per-play field, so values
    ''' from the previous play cannot leak into the next decision, shot or foul.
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
        Me.ShootingTeam = 0
        Me.ShootingPlayer = 0
        Me.TimeOutFlag = False
        ' TimeOutTeam -1 stands for no team, since 0 and 1 are the real team indexes.
        Me.TimeOutTeam = -1

        ' StartNewPossession runs before the routing below because it may use up clock and resets the defensive
        ' and offensive sets for the new possession.
        If m_GameStatus.IsNewPossession = True Then
            StartNewPossession()
        End If

        ' Routing order matters: a ball not yet inbounded always goes to InboundBall first. Only
        ' after that is position 0 (backcourt) sent to BringBallUp, and any frontcourt position
        ' goes to DetermineAction.
        If m_GameStatus.IsInbounds = False Then
            m_Play.PlayFlag = "InboundBall"
        ElseIf m_GameStatus.BallPosition = 0 Then
            m_Play.PlayFlag = "BringBallUp"
        Else
            m_Play.PlayFlag = "DetermineAction"
        End If

    End Sub

    ''' <summary>
    ''' Chooses the defensive set, pressure, offensive pace and offensive set for the possession. It
    ''' then runs some clock for setting up, when there is time for it, and applies endurance.
    ''' </summary>
    Private Sub StartNewPossession()

        Dim intRoll As Short

        m_Play.NewPlayStarted = True

        m_GameStatus.IsDeadball = False
        m_Play.DefenseSet = GetDefenseSet()
        m_Play.DefensePressure = GetDefensePressure()
        m_Play.OffensePace = GetOffensePace()
        ' In the final 30 seconds of a period the pace is forced to 4 before the offensive set is
        ' chosen.
        If m_GameStatus.Minutes = 0 And m_GameStatus.Seconds < 30 Then m_Play.OffensePace = 4
        m_Play.OffenseSet = GetOffenseSet()

        ' Cleared before any time is taken, so ContinuePossession does not start the same possession twice.
        m_GameStatus.IsNewPossession = False

        'UPGRADED
        If m_GameStatus.ShotClock >= 15 And m_GameStatus.Minutes >= 1 Then

            ' Set-up seconds by pace: 1 gives 4 to 7, 2 gives 4 to 6, 3 gives 3 to 6, 4 gives 3 to
            ' 4, and any other pace gives 2 to 4.
            If m_Play.OffensePace = 1 Then
                intRoll = Int(Rnd() * 4) + 4
            ElseIf m_Play.OffensePace = 2 Then
                intRoll = Int(Rnd() * 3) + 4
            ElseIf m_Play.OffensePace = 3 Then
                intRoll = Int(Rnd() * 4) + 3
            ElseIf m_Play.OffensePace = 4 Then
                intRoll = Int(Rnd() * 2) + 3
            Else
                intRoll = Int(Rnd() * 3) + 2
            End If

            TakeTimeOff(intRoll)

        End If

        AddEndurance()

    End Sub

    ''' <summary>
    ''' Puts the ball in play from out of bounds. It normally goes to slot 1, or to the called
    ''' player when a specific play is on, and is then sent upcourt or straight into the half-court
    ''' offense.
    ''' </summary>
    Private Sub InboundBall()

        Dim intPct(2) As Short
        Dim intRoll As Short
        Dim i As Short
        Dim t As Short
        Dim intTotal As Short
        Dim f As Short

        m_GameStatus.PlayerWithBall = 1
        t = Me.GetTimeOffClock(1, 1)
        TakeTimeOff(t)
        m_GameStatus.IsInbounds = True
        m_GameStatus.IsDeadball = False

        ' When several slots match the called player the last match wins, and when none match the
        ' ball stays with slot 1.
        If m_Play.SpecificPlay = True Then
            For i = 1 To 5
                If m_OnCourt(m_GameStatus.Possession, i).PlayerID = m_Teams(m_GameStatus.Possession).PlayerCalled(1) Then
                    m_GameStatus.PlayerWithBall = i
                End If
            Next i
        End If

        ' The touch is credited before the press logic below, so if the ball is then reassigned to
        ' slot 2 the touch stays with the earlier holder.
        m_OnCourtStats(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Touches = m_OnCourtStats(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Touches + 1

        If m_GameStatus.BallPosition = 0 Then
            If m_Play.DefenseSet = 3 Then
                ' Setting BasketScored sends BringBallUp down the press path against this full-court
                ' defense.
                m_GameStatus.BasketScored = True
                ' Against the press the ball goes to slot 1 or 2, weighted by handling with slot
                ' 1's rating doubled. Example: handling 60 and 80 gives weights 120 and 80, so
                ' slot 1 gets Int(120 / 200 * 100) = 60%. Rolls 1 to 60 choose slot 1.
                intTotal = 0
                intPct(1) = m_OnCourt(m_GameStatus.Possession, 1).Rating_Handling * 2
                intPct(2) = m_OnCourt(m_GameStatus.Possession, 2).Rating_Handling
                intTotal = intPct(1) + intPct(2)
                ' Guards against dividing by zero. With both ratings 0, slot 1's share is 0 and
                ' every roll picks slot 2.
                If intTotal <= 0 Then
                    intTotal = 1
                End If
                intPct(1) = Int(intPct(1) / intTotal * 100)
                intPct(2) = 100 - intPct(1)
                intRoll = Int(Rnd() * 100) + 1
                If intRoll <= intPct(1) Then
                    m_GameStatus.PlayerWithBall = 1
                Else : m_GameStatus.PlayerWithBall = 2
                End If
            End If
            m_Play.PlayFlag = "BringBallUp"
        Else
            f = 1               'Reset ball position after inbounding ball after halfcourt
            m_GameStatus.BallPosition = f   'shoot by defense
            m_Play.PlayFlag = "DetermineAction"
        End If
        Me.WaitAFew("Inbound")

    End Sub

    ''' <summary>
    ''' Moves the ball from the backcourt. BasketScored picks the path: False is an ordinary advance
    ''' with an outlet pass, and True is the after-score or press path set up by InboundBall.
    ''' </summary>
    Private Sub BringBallUp()

        Dim intOutlet As Short
        Dim t As Short

        If m_GameStatus.BasketScored = False Then
            m_GameStatus.BallPosition = 1
            t = Me.GetTimeOffClock(2, 4)
            TakeTimeOff(t)
            ' GetOutlet names the slot that should carry the ball up, which may be the current
            ' holder.
            intOutlet = GetOutlet()
            ' If the holder is already the outlet, nothing changes hands. Otherwise the passer is
            ' a potential assister only for the WaitAFew call, and the set is re-picked for the new
            ' handler.
            If m_GameStatus.PlayerWithBall = intOutlet Then
                Me.WaitAFew("BallUp")
            Else
                m_GameStatus.PotentialAssistBy = m_GameStatus.PlayerWithBall
                m_GameStatus.PlayerWithBall = intOutlet
                Me.WaitAFew("Outlet")
                m_GameStatus.PotentialAssistBy = 0
                m_Play.OffenseSet = GetOffenseSet()
            End If
            m_Play.PlayFlag = "ContinuePossession"
            m_OnCourtStats(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Touches = m_OnCourtStats(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Touches + 1
        Else
            ' The flag is consumed here, so a later pass through BringBallUp takes the ordinary
            ' path.
            m_GameStatus.BasketScored = False
            ' When BasketScored was True but the ball is not in the backcourt, this branch changes
            ' nothing and PlayFlag keeps its current value.
            If m_GameStatus.BallPosition = 0 Then
                ' A defensive set below 3 lets the ball walk up unpressured. A set of 3 or higher
                ' starts the press sequence at stage 1 through CheckBasicPlayStarters.
                If m_Play.DefenseSet < 3 Then
                    m_GameStatus.BallPosition = 1
                    t = Me.GetTimeOffClock(2, 5)
                    TakeTimeOff(t)
                    Me.WaitAFew("BallUp")
                    m_Play.PlayFlag = "DetermineAction"
                Else
                    m_Play.PressStage = 1
                    Call CheckBasicPlayStarters()
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Resolves the backcourt press. At PressStage 1 it only hands off to RunPress and moves to
    ''' stage 2. At later stages it plays out the press: one-on-one, steal, mistake, eight seconds,
    ''' or a foul.
    ''' </summary>
    Private Sub CheckBasicPlayStarters()

        Dim blnStolen As Boolean
        Dim blnMistake As Boolean = False
        Dim blnBallUp As Boolean = False
        Dim blnEightSeconds As Boolean = False
        Dim intRoll As Short
        Dim t As Short
        Dim strResult As String

        ' A foul is only checked for when the defenders' IntFoul setting is 1.
        If m_Teams(m_GameStatus.Defenders).IntFoul = 1 Then
            m_GameStatus.FoulOnPlay = CheckForFoul()
        Else
            m_GameStatus.FoulOnPlay = False
        End If

        If m_GameStatus.FoulOnPlay = False Then

            If m_Play.PressStage = 1 Then
                m_GameStatus.FoulOnPlay = False
                blnStolen = False
                blnMistake = False
                m_Play.PlayFlag = "RunPress"
                m_Play.PressStage = 2
            Else
                t = Me.GetTimeOffClock(5, 7)
                TakeTimeOff(t)
                ' If CheckOneonOne returns "Offense", the handler beats the press at once and the
                ' turnover checks are skipped.
                strResult = CheckOneonOne()
                If strResult = "Offense" Then
                    m_GameStatus.BallPosition = 1
                    m_Play.PlayFlag = "DetermineAction"
                    blnBallUp = True
                    Me.WaitAFew("BallUp")
                Else
                    ' The checks are tried in turn, and each later one runs only if the earlier
                    ' ones failed: a stolen dribble, then an offensive mistake, then an
                    ' eight-second violation. FoulOnPlay is read again in the branches below after
                    ' the steal check.
                    blnStolen = CheckForStolenDribble()
                    m_Play.PlayerDecision = "Drive"
                    If blnStolen = False And m_GameStatus.FoulOnPlay = False Then
                        blnMistake = CheckForOffenseMistake()
                        If blnMistake = False Then
                            blnEightSeconds = CheckForEightSeconds()
                        End If
                    End If

                    If blnStolen = True And m_GameStatus.FoulOnPlay = False Then
                        HandleTurnOver()
                        intRoll = Int(100 * Rnd()) + 1
                        ' A stolen dribble leads to a fast break on rolls 11 to 100 (90%).
                        ' Otherwise the new offense starts at position 1.
                        If intRoll > 10 Then
                            m_Play.PlayFlag = "FastBreak"
                        Else
                            m_GameStatus.BallPosition = 1
                            m_Play.PlayFlag = "ContinuePossession"
                        End If
                        MoveToNewBasket()
                    ElseIf blnStolen = False And blnMistake = True And m_GameStatus.FoulOnPlay = False Then
                        HandleTurnOver()
                        MoveToNewBasket()
                        m_GameStatus.BallPosition = 1
                        m_Play.PlayFlag = "ContinuePossession"
                    ElseIf blnStolen = False And blnEightSeconds = True And m_GameStatus.FoulOnPlay = False Then
                        HandleTurnOver()
                        MoveToNewBasket()
                        m_GameStatus.BallPosition = 1
                        m_Play.PlayFlag = "ContinuePossession"
                    ElseIf blnStolen = False And blnMistake = False And blnEightSeconds = False And m_GameStatus.FoulOnPlay = False Then
                        m_GameStatus.BallPosition = 1
                        m_Play.PlayFlag = "DetermineAction"
                        Me.WaitAFew("BallUp")
                        blnBallUp = True
                    ElseIf m_GameStatus.FoulOnPlay = True Then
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
                End If
            End If

            ' Only after the press is beaten are the sets re-chosen for the half court. If someone
            ' other than slot 1 brought it up and the offensive set was 0 or 1, the offense drops
            ' to set 0 at stage 1.
            If blnBallUp = True Then
                m_Play.DefenseSet = GetDefenseSet()
                If m_GameStatus.PlayerWithBall > 1 And m_Play.OffenseSet <= 1 Then
                    m_Play.OffenseSet = 0
                    m_Play.PlayStage = 1
                ElseIf m_Play.DefenseSet > 1 Then
                    m_Play.OffenseSet = GetOffenseSet()
                ElseIf m_Play.OffenseSet = 1 And m_Play.DefenseSet = 1 Then
                    m_Play.OffenseSet = GetOffenseSet()
                End If
            End If

        Else

            ' A foul outside the press stage 1 hand-off stops play and gives a chance to
            ' substitute. It then awards shots by the same team-foul rule as above.
            t = Me.GetTimeOffClock(1, 2)
            TakeTimeOff(t)
            m_GameStatus.IsDeadball = True
            CheckForSubs()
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

    Private Sub SetBallUpPlayers()

        ' Position 0 is the backcourt, so SetPlayerLocations is skipped until the ball is past it.
        If m_GameStatus.BallPosition > 0 Then
            SetPlayerLocations()
        End If
        m_Play.PlayFlag = "DetermineAction2"

    End Sub

    ''' <summary>
    ''' Gets the handler's decision and decides whether the play ends here: on a foul during a pass
    ''' or on an expired shot clock. Otherwise it passes on to CarryOutAction.
    ''' </summary>
    Private Sub CheckForPlayCompletion()

        m_Play.PlayerDecision = GetPlayerDecision()
        ' Only a pass gets a fresh foul check. Other decisions keep whatever FoulOnPlay already
        ' holds, and ContinuePossession clears it at the start of each play.
        If m_Play.PlayerDecision = "Pass" Then
            m_GameStatus.FoulOnPlay = CheckForFoul()
        End If

        If m_GameStatus.FoulOnPlay = True Then
            m_GameStatus.IsDeadball = True
            CheckForSubs()
            ' The bonus flags decide the shots here, not the team-foul counts that CheckBasicPlayStarters uses.
            If m_GameStatus.Defenders = 0 And m_GameStatus.BonusAway = True Then
                m_Play.IsShootingFoul = True
                m_Play.FoulShotsLeft = 2
                m_Play.PlayFlag = "ShootFreeThrow"
                Exit Sub
            ElseIf m_GameStatus.Defenders = 1 And m_GameStatus.BonusHome = True Then
                m_Play.IsShootingFoul = True
                m_Play.FoulShotsLeft = 2
                m_Play.PlayFlag = "ShootFreeThrow"
                Exit Sub
            Else
                m_Play.IsShootingFoul = False
                m_Play.FoulShotsLeft = 0
                m_Play.PlayFlag = "ContinuePossession"
                RestartShotClock()
                Exit Sub
            End If
        ElseIf m_GameStatus.ShotClock <= 0 And m_Play.PlayerDecision <> "Shot" Then
            ' m_BallDefender is set to the handler's defender before HandleTurnOver and MoveToNewBasket run.
            m_BallDefender = m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).DefendedBy
            m_Play.PlayerDecision = "Dribble"
            HandleTurnOver()
            MoveToNewBasket()
            m_GameStatus.BasketScored = False
            m_GameStatus.IsDeadball = True
            m_GameStatus.IsInbounds = False
            m_GameStatus.IsTimeout = False
            m_GameStatus.BallPosition = 0
            m_Play.PlayFlag = "ContinuePossession"
            m_GameStatus.IsNewPossession = True
            m_Play.NewPlayStarted = True
            CheckForSubs()
            Exit Sub
        End If

        m_Play.PlayFlag = "CarryOutAction"

    End Sub

    ''' <summary>
    ''' Decision strings other than Pass, Drive, Dribble and Shot, including the empty string, leave
    ''' everything unchanged.
    ''' </summary>
    Private Sub CarryOutPlay()

        If m_Play.PlayerDecision = "Pass" Then
            PassBall()
        ElseIf m_Play.PlayerDecision = "Drive" Then
            ExecuteDrive()
        ElseIf m_Play.PlayerDecision = "Dribble" Then
            DribbleForward()
        ElseIf m_Play.PlayerDecision = "Shot" Then
            TakeShot()
        End If

    End Sub

    ''' <summary>
    ''' Completes a pass to m_Play.PassTarget and then resolves a steal, an offensive mistake, a
    ''' defensive foul, a rare dead-ball stop, or a clean catch.
    ''' </summary>
    Private Sub PassBall()

        Dim intRoll As Short
        Dim intCheck As Short
        Dim howThisPlayEnded As String
        Dim i As Short
        Dim t As Short

        m_GameStatus.FoulOnPlay = False
        Dim Stolen As Boolean = False
        Dim Mistake As Boolean

        Mistake = False
        t = Me.GetTimeOffClock(1, 2)
        TakeTimeOff(t)
        ' The passer is kept as the potential assister, and the receiver becomes the handler.
        m_GameStatus.PotentialAssistBy = m_GameStatus.PlayerWithBall
        m_GameStatus.PlayerWithBall = m_Play.PassTarget
        ' BallPosition becomes the last of the 16 offensive locations holding the receiver, and
        ' stays unchanged if none do.
        For i = 1 To 16
            If m_GameStatus.PlayerWithBall = m_GameStatus.OffenseLocation(i) Then
                m_GameStatus.BallPosition = i
            End If
        Next i

        ' Passes out of a drive or a double team cannot be stolen, but they can still be lost to a
        ' mistake.
        If m_Play.PassedOffDrive = False And m_Play.PassedOffDouble = False Then
            Stolen = CheckForStolenPass()
        End If

        If Stolen = False Then Mistake = CheckForOffenseMistake()

        If Stolen = True Then
            HandleTurnOver()
            MoveToNewBasket()
            m_Play.PlayResult = "PassStolen"
            intRoll = Int(100 * Rnd()) + 1
            ' A stolen pass becomes a fast break on rolls 55 to 100 (46%). Otherwise the new
            ' offense brings the ball up from the backcourt.
            If intRoll >= 55 Then
                m_Play.PlayFlag = "PassStealFastBreak"
            Else
                m_GameStatus.BallPosition = 0
                m_Play.PlayFlag = "ContinuePossession"
            End If
        ElseIf Stolen = False And Mistake = True Then
            HandleTurnOver()
            MoveToNewBasket()
            ' A mistake gives the other team an inbound from the backcourt, after a chance to
            ' substitute.
            m_GameStatus.IsInbounds = False
            m_GameStatus.BallPosition = 0
            CheckForSubs()
            m_Play.PlayFlag = "ContinuePossession"
        Else

            If m_Teams(m_GameStatus.Defenders).IntFoul = 1 And Stolen = False Then
                m_GameStatus.FoulOnPlay = CheckForFoul()
                If m_GameStatus.FoulOnPlay = True Then
                    m_GameStatus.IsDeadball = True
                    CheckForSubs()
                    If m_GameStatus.Defenders = 0 And m_GameStatus.BonusAway = True Then
                        m_Play.IsShootingFoul = True
                        m_Play.FoulShotsLeft = 2
                        m_Play.PlayFlag = "ShootFreeThrow"
                    ElseIf m_GameStatus.Defenders = 1 And m_GameStatus.BonusHome = True Then
                        m_Play.IsShootingFoul = True
                        m_Play.FoulShotsLeft = 2
                        m_Play.PlayFlag = "ShootFreeThrow"
                    Else
                        m_Play.IsShootingFoul = False
                        m_Play.FoulShotsLeft = 0
                        m_Play.PlayFlag = "ContinuePossession"
                        RestartShotClock()
                    End If
                Else
                    If m_Play.PassedOffDrive = False And m_Play.PassedOffDouble = False Then
                        ' An ordinary pass is stopped dead on a roll of 1 or 2 here, against 1 to
                        ' 3 in the branch without a foul check. Defensive set 2 forces the roll to
                        ' 100, so that set never stops a pass.
                        intCheck = Int(100 * Rnd()) + 1
                        If m_Play.DefenseSet = 2 Then intCheck = 100
                        If intCheck > 2 Then
                            ' A clean ordinary pass advances PlayStage and re-spreads the players
                            ' with SetPlayerLocations. Passes off a drive or double team below do
                            ' neither.
                            m_Play.PlayStage = m_Play.PlayStage + 1
                            howThisPlayEnded = "PassOK"
                            Me.WaitAFew(howThisPlayEnded)
                            m_Play.PlayResult = "PassOK"
                            m_Play.PlayFlag = "DetermineAction"
                            m_OnCourtStats(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Touches = m_OnCourtStats(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Touches + 1
                            SetPlayerLocations()
                        Else
                            howThisPlayEnded = "PassStop"
                            Me.WaitAFew(howThisPlayEnded)
                            ' The stop leaves possession unchanged, so the same offense inbounds
                            ' and StartNewPossession re-chooses the sets.
                            m_GameStatus.IsDeadball = True
                            m_GameStatus.IsInbounds = False
                            m_GameStatus.IsTimeout = False
                            m_GameStatus.IsNewPossession = True
                            m_Play.NewPlayStarted = True
                            CheckForSubs()
                            m_Play.PlayFlag = "ContinuePossession"
                        End If
                    ElseIf m_Play.PassedOffDrive = True Then
                        For i = 1 To 16
                            If m_GameStatus.PlayerWithBall = m_GameStatus.OffenseLocation(i) Then
                                m_GameStatus.BallPosition = i
                            End If
                        Next i
                        ' A pass out of a drive waits with the "PassHelp" tag, while a pass out of
                        ' a double team uses "PassOK".
                        Me.WaitAFew("PassHelp")
                        m_Play.PlayResult = "PassOK"
                        m_Play.PlayFlag = "DetermineAction"
                        m_OnCourtStats(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Touches = m_OnCourtStats(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Touches + 1
                    ElseIf m_Play.PassedOffDouble = True Then
                        For i = 1 To 16
                            If m_GameStatus.PlayerWithBall = m_GameStatus.OffenseLocation(i) Then
                                m_GameStatus.BallPosition = i
                            End If
                        Next i
                        Me.WaitAFew("PassOK")
                        m_Play.PlayResult = "PassOK"
                        m_Play.PlayFlag = "DetermineAction"
                        m_OnCourtStats(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Touches = m_OnCourtStats(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Touches + 1
                    End If
                End If
            Else
                ' When the defense is not set to foul, the same outcomes follow as above, except
                ' that the random stop is slightly more likely.
                If m_Play.PassedOffDrive = False And m_Play.PassedOffDouble = False Then
                    intCheck = Int(100 * Rnd()) + 1
                    If m_Play.DefenseSet = 2 Then intCheck = 100
                    If intCheck > 3 Then
                        m_Play.PlayStage = m_Play.PlayStage + 1
                        howThisPlayEnded = "PassOK"
                        Me.WaitAFew(howThisPlayEnded)
                        m_Play.PlayResult = "PassOK"
                        m_Play.PlayFlag = "DetermineAction"
                        m_OnCourtStats(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Touches = m_OnCourtStats(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Touches + 1
                        SetPlayerLocations()
                    Else
                        howThisPlayEnded = "PassStop"
                        Me.WaitAFew(howThisPlayEnded)
                        m_GameStatus.IsDeadball = True
                        m_GameStatus.IsInbounds = False
                        m_GameStatus.IsTimeout = False
                        m_GameStatus.IsNewPossession = True
                        m_Play.NewPlayStarted = True
                        CheckForSubs()
                        m_Play.PlayFlag = "ContinuePossession"
                    End If
                ElseIf m_Play.PassedOffDrive = True Then
                    For i = 1 To 16
                        If m_GameStatus.PlayerWithBall = m_GameStatus.OffenseLocation(i) Then
                            m_GameStatus.BallPosition = i
                        End If
                    Next i
                    Me.WaitAFew("PassHelp")
                    m_Play.PlayResult = "PassOK"
                    m_Play.PlayFlag = "DetermineAction"
                    m_OnCourtStats(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Touches = m_OnCourtStats(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Touches + 1
                ElseIf m_Play.PassedOffDouble = True Then
                    For i = 1 To 16
                        If m_GameStatus.PlayerWithBall = m_GameStatus.OffenseLocation(i) Then
                            m_GameStatus.BallPosition = i
                        End If
                    Next i
                    Me.WaitAFew("PassOK")
                    m_Play.PlayResult = "PassOK"
                    m_Play.PlayFlag = "DetermineAction"
                    m_OnCourtStats(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Touches = m_OnCourtStats(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Touches + 1
                End If
            End If
        End If

    End Sub

End Class
