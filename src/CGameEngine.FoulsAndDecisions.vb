' Decides fouls, injuries and the ball handler's next action for each step of a simulated
' basketball possession. It does this by reading and changing the engine's shared game status,
' current-play record and team-indexed player arrays, where team 0 is home and team 1 is away.
' CheckForFoul and CheckForOffFoul build a percentage-like score from ratings, fatigue, referee
' tendencies and game context, then compare it with a random roll or a threshold. A called foul
' makes the ball dead, resets the shot clock and flags a new possession. CheckForFoul calls
' CheckForInjury on the fouled ball handler, and GetPlayerDecision may call GetShotDesire and
' GetPassOption before it writes play-by-play and returns a narrowed decision.
Partial Public Class CGameEngine

    ''' <summary>
    ''' Read-only aliases over the engine's backing fields. Player arrays are indexed (team, slot),
    ''' and the team-foul bookkeeping below shows that team 0 is home. Roster slots run 1 to 12 and
    ''' on-court slots run 1 to 5 in the loops here.
    ''' </summary>
    Private ReadOnly Property _PlayersUsed As g_UPlayerBox(,)
        Get
            Return m_Roster
        End Get
    End Property
    Private ReadOnly Property _PlayersOnFloor As g_UPlayerBox(,)
        Get
            Return m_OnCourt
        End Get
    End Property
    ''' <summary>
    ''' Per-game stats for the five players on the floor. They share slot numbers with
    ''' _PlayersOnFloor, so the stats in on-court slot b belong to _PlayersOnFloor(team, b).
    ''' </summary>
    Private ReadOnly Property _PlayerStatistics As g_UPlayerGameLog(,)
        Get
            Return m_OnCourtStats
        End Get
    End Property
    ''' <summary>
    ''' Stats kept per roster slot. The free-throw totals in CheckForFoul read these only for
    ''' players not currently on the floor.
    ''' </summary>
    Private ReadOnly Property _PlayerStatisticsBackup As g_UPlayerGameLog(,)
        Get
            Return m_RosterStats
        End Get
    End Property
    Private ReadOnly Property _TeamInfo As g_UTeamGameInfo()
        Get
            Return m_Teams
        End Get
    End Property
    Private ReadOnly Property _CoachingSkills As g_UCoach()
        Get
            Return m_Coaches
        End Get
    End Property
    Private ReadOnly Property _Officials As g_UReferee
        Get
            Return m_Referee
        End Get
    End Property
    Private ReadOnly Property _GameState As g_UGameStatus
        Get
            Return m_GameStatus
        End Get
    End Property
    Private ReadOnly Property _CurrentAction As g_UGame
        Get
            Return m_Play
        End Get
    End Property

    ''' <summary>
    ''' Writable defender number. Both foul checks store the defender involved here just before they
    ''' write the play-by-play entry.
    ''' </summary>
    Private Property _CheckingPlayer As Short
        Get
            Return m_BallDefender
        End Get
        Set(ByVal value As Short)
            m_BallDefender = value
        End Set
    End Property


    ''' <summary>
    ''' Returns True when the defense fouls on the current action. A pass uses a small additive
    ''' chance against a 1-100 roll. Every other action starts from a 1-102 roll that is scaled and
    ''' shifted, and it fouls when the result reaches 101 minus the ball handler's draw-foul rating.
    ''' In both cases the defender chosen as x is charged in the bookkeeping at the end.
    ''' </summary>
    Public Function CheckForFoul() As Boolean

        Dim x As Short
        Dim FoulChance As Short

        ' Cleared first so that a flag left from the previous action cannot carry over; each
        ' branch below sets it again.
        _GameState.FoulOnPlay = False

        ' The decision comes from the current action, not from a parameter, so
        ' _CurrentAction.PlayerDecision must be set before this is called.
        If _CurrentAction.PlayerDecision = "Pass" Then

            ' Pass fouls are counted in whole percentage points, starting from a base of 5.
            ' Example: discipline 75 gives 4, ball position 8 adds 1, so rolls of 1 to 5 foul, a
            ' 5% chance.
            FoulChance = 5
            ' DefenseLocation maps a court position to the on-court slot of the defender standing
            ' there; 0 means nobody guards that spot.
            x = _GameState.DefenseLocation(_GameState.BallPosition)
            If _GameState.DefenseLocation(_GameState.BallPosition) = 0 Then x = 0

            If x > 0 Then

                ' Discipline bands run from 90 and up (-3) to below 40 (+3), so the chance is 2 to
                ' 8 before the later tweaks.
                If _PlayersOnFloor(_GameState.Defenders, x).Rating_Discipline >= 90 Then
                    FoulChance = FoulChance - 3
                ElseIf _PlayersOnFloor(_GameState.Defenders, x).Rating_Discipline >= 80 And _PlayersOnFloor(_GameState.Defenders, x).Rating_Discipline < 90 Then
                    FoulChance = FoulChance - 2
                ElseIf _PlayersOnFloor(_GameState.Defenders, x).Rating_Discipline >= 70 And _PlayersOnFloor(_GameState.Defenders, x).Rating_Discipline < 80 Then
                    FoulChance = FoulChance - 1
                ElseIf _PlayersOnFloor(_GameState.Defenders, x).Rating_Discipline >= 60 And _PlayersOnFloor(_GameState.Defenders, x).Rating_Discipline < 70 Then
                    FoulChance = FoulChance - 0
                ElseIf _PlayersOnFloor(_GameState.Defenders, x).Rating_Discipline >= 50 And _PlayersOnFloor(_GameState.Defenders, x).Rating_Discipline < 60 Then
                    FoulChance = FoulChance + 1
                ElseIf _PlayersOnFloor(_GameState.Defenders, x).Rating_Discipline >= 40 And _PlayersOnFloor(_GameState.Defenders, x).Rating_Discipline < 50 Then
                    FoulChance = FoulChance + 2
                Else
                    FoulChance = FoulChance + 3
                End If

            Else
                ' With no defender at the ball the chance is zero, and the x > 0 check below
                ' reports no foul.
                FoulChance = 0
            End If

            If x > 0 Then

                ' IntFoul = 1 on the defending team replaces the chance with 100. The tweaks that
                ' follow can still move it by a point or two, and the final-seconds rule sets it
                ' to zero.
                If _TeamInfo(_GameState.Defenders).IntFoul = 1 Then
                    FoulChance = 100
                End If

                ' A disciplined defender (65 or more) who already carries the quarter's allowance
                ' of fouls (1, 2 or 3, then 5 from the fourth quarter on) becomes one point less
                ' likely to foul.
                If _PlayersOnFloor(_GameState.Defenders, x).Rating_Discipline >= 65 Then

                    If _GameState.Quarter = 1 Then
                        If _PlayerStatistics(_GameState.Defenders, x).Fouls >= 1 Then FoulChance = FoulChance - 1
                    ElseIf _GameState.Quarter = 2 Then
                        If _PlayerStatistics(_GameState.Defenders, x).Fouls >= 2 Then FoulChance = FoulChance - 1
                    ElseIf _GameState.Quarter = 3 Then
                        If _PlayerStatistics(_GameState.Defenders, x).Fouls >= 3 Then FoulChance = FoulChance - 1
                    ElseIf _GameState.Quarter >= 4 Then
                        If _PlayerStatistics(_GameState.Defenders, x).Fouls >= 5 Then FoulChance = FoulChance - 1
                    End If

                End If

                ' Ball position bands: 5 or below gives -1, 12 and up except 14 gives +2, and
                ' anything else gives +1.
                If _GameState.BallPosition <= 5 Then
                    FoulChance = FoulChance - 1
                ElseIf _GameState.BallPosition >= 12 And _GameState.BallPosition <> 14 Then
                    FoulChance = FoulChance + 2
                Else
                    FoulChance = FoulChance + 1
                End If

                ' In the last five seconds of a period the chance becomes 0, and since the roll is
                ' at least 1, no pass foul can be called.
                If _GameState.Minutes = 0 And _GameState.Seconds < 5 Then
                    FoulChance = 0
                End If

                Dim dice As Short = CShort(Int((Rnd() * 100)) + 1)

                If dice <= FoulChance Then

                    ' A called foul ends the live ball: the shot clock is reset, the ball is dead,
                    ' no inbound or timeout is pending, and the new-possession and new-play flags
                    ' are set for the next step.
                    CheckForFoul = True
                    _GameState.FoulOnPlay = True
                    ResetShotClock()
                    _GameState.IsDeadball = True
                    _GameState.IsInbounds = False
                    _GameState.IsTimeout = False
                    _GameState.IsNewPossession = True
                    _CurrentAction.NewPlayStarted = True

                Else

                    CheckForFoul = False
                    _GameState.FoulOnPlay = False

                End If

            Else

                CheckForFoul = False
                _GameState.FoulOnPlay = False

            End If

        Else

            ' Non-pass actions start from a random base of 1 to 102. Multipliers and additive
            ' terms then change it, and the final test compares it with the draw-foul threshold
            ' rather than drawing a second roll.
            FoulChance = CShort(Int((102 * Rnd())) + 1)

            Dim FTAH As Short = 0
            Dim FTAA As Short = 0
            Dim a As Short
            Dim b As Short
            Dim alreadydone As Boolean

            ' Sums home free-throw attempts over the 12 roster slots. A player found on the floor
            ' adds his on-court stats instead of his roster copy, so each player is counted once.
            For a = 1 To 12
                alreadydone = False
                For b = 1 To 5
                    If _PlayersUsed(0, a).PlayerID = _PlayersOnFloor(0, b).PlayerID Then
                        alreadydone = True
                        FTAH = FTAH + _PlayerStatistics(0, b).FTA
                    End If
                Next
                If alreadydone = False Then FTAH = FTAH + _PlayerStatisticsBackup(0, a).FTA
            Next

            ' The same total for the away team.
            For a = 1 To 12
                alreadydone = False
                For b = 1 To 5
                    If _PlayersUsed(1, a).PlayerID = _PlayersOnFloor(1, b).PlayerID Then
                        alreadydone = True
                        FTAA = FTAA + _PlayerStatistics(1, b).FTA
                    End If
                Next
                If alreadydone = False Then FTAA = FTAA + _PlayerStatisticsBackup(1, a).FTA
            Next

            ' After at least 10 free throws, a lopsided split is evened out. If the offense has at
            ' least twice the defense's attempts the base drops to 10%, and if the defense has
            ' twice the offense's it rises by 25%. Example: home on offense, 12 attempts to 4,
            ' turns a base of 60 into 6.
            If FTAH + FTAA >= 10 Then
                If _GameState.Possession = 0 Then
                    If FTAH >= (FTAA * 2) Then
                        FoulChance = CShort(Int((FoulChance * 0.1)))
                    ElseIf FTAA >= (FTAH * 2) Then
                        FoulChance = CShort(Int((FoulChance * 1.25)))
                    End If
                Else
                    If FTAH >= (FTAA * 2) Then
                        FoulChance = CShort(Int((FoulChance * 1.25)))
                    ElseIf FTAA >= (FTAH * 2) Then
                        FoulChance = CShort(Int((FoulChance * 0.1)))
                    End If
                End If
            End If

            ' Picks the defender to charge: the one at the ball's position. When that position is
            ' 0, the ball handler's assigned man is used, but only under DefenseSet 3; otherwise
            ' nobody is charged.
            If _GameState.BallPosition > 0 Then
                x = _GameState.DefenseLocation(_GameState.BallPosition)

                If _GameState.DefenseLocation(_GameState.BallPosition) = 0 Then x = 0
            Else
                If _CurrentAction.DefenseSet = 3 Then
                    x = _PlayersOnFloor(_GameState.Possession, _GameState.PlayerWithBall).DefendedBy
                Else
                    x = 0
                End If
            End If

            If x > 0 Then

                ' Discipline multiplier from 0.95 (85 and up) to 1.05 (below 45). Int truncates
                ' after each multiplication, so small values lose their fractions.
                If _PlayersOnFloor(_GameState.Defenders, x).Rating_Discipline >= 85 Then
                    FoulChance = CShort(Int((FoulChance * 0.95)))
                ElseIf _PlayersOnFloor(_GameState.Defenders, x).Rating_Discipline >= 70 And _PlayersOnFloor(_GameState.Defenders, x).Rating_Discipline < 85 Then
                    FoulChance = CShort(Int((FoulChance * 0.975)))
                ElseIf _PlayersOnFloor(_GameState.Defenders, x).Rating_Discipline >= 60 And _PlayersOnFloor(_GameState.Defenders, x).Rating_Discipline < 70 Then
                    FoulChance = CShort(Int((FoulChance * 1)))
                ElseIf _PlayersOnFloor(_GameState.Defenders, x).Rating_Discipline >= 45 And _PlayersOnFloor(_GameState.Defenders, x).Rating_Discipline < 60 Then
                    FoulChance = CShort(Int((FoulChance * 1.025)))
                Else
                    FoulChance = CShort(Int((FoulChance * 1.05)))
                End If

            Else

                ' -1000 ensures no foul, and the x > 0 guards below skip all further work.
                FoulChance = -1000

            End If

            If x > 0 Then

                ' Defensive pressure 5 adds 3 and pressure 4 adds 1; pressure 3 changes nothing,
                ' and pressure 2 or lower removes 3.
                If _CurrentAction.DefensePressure = 5 Then
                    FoulChance = FoulChance + 3
                ElseIf _CurrentAction.DefensePressure = 4 Then
                    FoulChance = FoulChance + 1
                ElseIf _CurrentAction.DefensePressure <= 2 Then
                    FoulChance = FoulChance - 3
                End If

                ' DefenseSet 2 with the ball at position 12 or lower takes a flat 20 off before
                ' the position scaling.
                If _CurrentAction.DefenseSet = 2 And _GameState.BallPosition <= 12 Then FoulChance = FoulChance - 20

                ' Position scaling uses the same bands as the pass branch: 0.3 at 5 or below, 1.08
                ' at 12 and up except 14, and 1.03 elsewhere.
                If _GameState.BallPosition <= 5 Then
                    FoulChance = CShort(Int((FoulChance * 0.3)))
                ElseIf _GameState.BallPosition >= 12 And _GameState.BallPosition <> 14 Then
                    FoulChance = CShort(Int((FoulChance * 1.08)))
                Else
                    FoulChance = CShort(Int((FoulChance * 1.03)))
                End If

                Dim FitnessEffect As Short
                ' Fatigue adds about one point for every 10 energy below 100: (100 - energy) * 5 /
                ' 50, with CShort rounding the division. Example: energy 73 gives 135 / 50 = 2.7,
                ' which rounds to 3.
                FitnessEffect = CShort(Int((100 - _PlayersOnFloor(_GameState.Defenders, x).Rating_CurrentEnergy)) * 5)
                FitnessEffect = CShort(FitnessEffect / 50)
                FoulChance = FoulChance + FitnessEffect

                ' The referee's foul rate shifts the chance by 0.35 for each point away from 10,
                ' and Int floors the sum. A rate of 20 adds 3, while a rate of 0 subtracts 4
                ' because Int rounds the .5 down.
                FoulChance = CShort(Int(FoulChance + ((_Officials.FoulRate - 10) * 0.35)))

                ' Referee favor toward the team with the ball raises the chance by the favor
                ' difference, capped at +5. A difference that favors the defense lowers it, with
                ' no cap.
                If _GameState.Possession = 0 Then
                    If _Officials.HomeFavor - _Officials.VisitorFavor > 5 Then
                        FoulChance = FoulChance + 5
                    Else
                        FoulChance = FoulChance + _Officials.HomeFavor - _Officials.VisitorFavor
                    End If
                Else
                    If _Officials.VisitorFavor - _Officials.HomeFavor > 5 Then
                        FoulChance = FoulChance + 5
                    Else
                        FoulChance = FoulChance + _Officials.VisitorFavor - _Officials.HomeFavor
                    End If
                End If

                ' IntFoul = 1 sets the chance to 100. Unlike the pass branch, the multipliers
                ' after it and the draw-foul threshold still decide whether a foul is called.
                If _TeamInfo(_GameState.Defenders).IntFoul = 1 Then
                    FoulChance = 100
                End If

                ' A defender with 5 or more fouls, and a defender with a scoring rating of 85 or
                ' more, each cut the chance by 10%; together they give 0.81.
                If _PlayerStatistics(_GameState.Defenders, x).Fouls >= 5 Then FoulChance = CShort(Int(FoulChance * 0.9))
                If _PlayersOnFloor(_GameState.Defenders, x).Rating_Scoring >= 85 Then FoulChance = CShort(Int(FoulChance * 0.9))

                ' The ball handler's scoring rating scales the chance: 1.25 at 95 and up, stepping
                ' down to 1.1 at 80-84. Ratings from 50 to 79 leave it unchanged, and below 50 it
                ' is multiplied by 0.85.
                If _PlayersOnFloor(_GameState.Possession, _GameState.PlayerWithBall).Rating_Scoring >= 95 Then
                    FoulChance = CShort(Int((FoulChance * 1.25)))
                ElseIf _PlayersOnFloor(_GameState.Possession, _GameState.PlayerWithBall).Rating_Scoring >= 90 Then
                    FoulChance = CShort(Int((FoulChance * 1.2)))
                ElseIf _PlayersOnFloor(_GameState.Possession, _GameState.PlayerWithBall).Rating_Scoring >= 85 Then
                    FoulChance = CShort(Int((FoulChance * 1.15)))
                ElseIf _PlayersOnFloor(_GameState.Possession, _GameState.PlayerWithBall).Rating_Scoring >= 80 Then
                    FoulChance = CShort(Int((FoulChance * 1.1)))
                ElseIf _PlayersOnFloor(_GameState.Possession, _GameState.PlayerWithBall).Rating_Scoring < 50 Then
                    FoulChance = CShort(Int((FoulChance * 0.85)))
                End If

                ' Set to zero in the last five seconds. With the threshold below, a foul would
                ' then need a draw-foul rating of at least 101.
                If _GameState.Minutes = 0 And _GameState.Seconds < 5 Then
                    FoulChance = 0
                End If

                ' A foul is called when the chance reaches 101 minus the ball handler's draw-foul
                ' rating. Example: draw-foul 25 needs 76 or more, so a value of 70 scaled by 1.1
                ' to 77 is a foul.
                If FoulChance >= (101 - _PlayersOnFloor(_GameState.Possession, _GameState.PlayerWithBall).Rating_DrawFoul) Then
                    CheckForFoul = True
                    ' The fouled ball handler may be hurt. An injured handler is marked out of the
                    ' game, and his current energy and endurance are set to zero.
                    _PlayersOnFloor(_GameState.Possession, _GameState.PlayerWithBall).IsOutOfGame = CheckForInjury()

                    If _PlayersOnFloor(_GameState.Possession, _GameState.PlayerWithBall).IsOutOfGame = True Then
                        _PlayersOnFloor(_GameState.Possession, _GameState.PlayerWithBall).Rating_CurrentEnergy = 0
                        _PlayersOnFloor(_GameState.Possession, _GameState.PlayerWithBall).Rating_Endurance = 0
                    End If

                    _GameState.FoulOnPlay = True
                    ResetShotClock()
                    _GameState.IsDeadball = True
                    _GameState.IsInbounds = False
                    _GameState.IsTimeout = False
                    _GameState.IsNewPossession = True
                    _CurrentAction.NewPlayStarted = True

                Else
                    CheckForFoul = False
                    _GameState.FoulOnPlay = False
                End If

            Else

                CheckForFoul = False
                _GameState.FoulOnPlay = False

            End If

        End If

        ' Bookkeeping for any called defensive foul, using the x chosen in whichever branch ran.
        If CheckForFoul Then

            ' Under GameType 5 a player's personal fouls stop at 5; other game types keep
            ' counting.
            If GameType = 5 Then
                If _PlayerStatistics(_GameState.Defenders, x).Fouls < 5 Then
                    _PlayerStatistics(_GameState.Defenders, x).Fouls = _PlayerStatistics(_GameState.Defenders, x).Fouls + 1
                End If
            Else
                _PlayerStatistics(_GameState.Defenders, x).Fouls = _PlayerStatistics(_GameState.Defenders, x).Fouls + 1
            End If

            ' Defenders 0 is the home team, so a home foul adds to TeamFoulsHome and may give the
            ' away team the bonus. The count is capped at 5. Reaching 5 sets the bonus flag and
            ' records the fouled ball handler and his team as the shooters.
            If _GameState.Defenders = 0 Then
                _GameState.TeamFoulsHome = _GameState.TeamFoulsHome + 1
                If _GameState.TeamFoulsHome > 5 Then _GameState.TeamFoulsHome = 5
                If _GameState.TeamFoulsHome >= 5 Then

                    _GameState.BonusAway = True
                    ShootingPlayer = _GameState.PlayerWithBall
                    ShootingTeam = _GameState.Possession

                End If
            Else
                _GameState.TeamFoulsAway = _GameState.TeamFoulsAway + 1
                If _GameState.TeamFoulsAway > 5 Then _GameState.TeamFoulsAway = 5
                If _GameState.TeamFoulsAway >= 5 Then

                    _GameState.BonusHome = True
                    ShootingPlayer = _GameState.PlayerWithBall
                    ShootingTeam = _GameState.Possession

                End If

            End If

            ' Stores the fouling defender before the play-by-play call.
            _CheckingPlayer = x
            WritePlayByPlay("Foul")

        End If

    End Function

    ''' <summary>
    ''' Decides whether the ball handler commits an offensive foul against the defender at the
    ''' ball's position. The base roll is 1 to 90, adjusted much like the defensive check but from
    ''' the ball handler's ratings. A foul needs the chance to reach 100 minus one sixth of that
    ''' defender's defense rating. Only the ball handler's personal fouls are charged; team fouls
    ''' and the bonus are left as they are.
    ''' </summary>
    Public Function CheckForOffFoul() As Boolean

        _GameState.FoulOnPlay = False

        Dim DefGuy As Short
        Dim FoulChance As Short = CShort(Int((90 * Rnd())) + 1)
        ' A value of 0 means no defender at the ball's spot, so there is no one to draw the
        ' charge.
        DefGuy = _GameState.DefenseLocation(_GameState.BallPosition)

        If DefGuy > 0 Then

            ' The ball handler's discipline scales the chance from 0.85 (85 and up) to 1.05 (below
            ' 45).
            If _PlayersOnFloor(_GameState.Possession, _GameState.PlayerWithBall).Rating_Discipline >= 85 Then
                FoulChance = CShort(Int((FoulChance * 0.85)))
            ElseIf _PlayersOnFloor(_GameState.Possession, _GameState.PlayerWithBall).Rating_Discipline >= 70 And _PlayersOnFloor(_GameState.Possession, _GameState.PlayerWithBall).Rating_Discipline < 85 Then
                FoulChance = CShort(Int((FoulChance * 0.9)))
            ElseIf _PlayersOnFloor(_GameState.Possession, _GameState.PlayerWithBall).Rating_Discipline >= 60 And _PlayersOnFloor(_GameState.Possession, _GameState.PlayerWithBall).Rating_Discipline < 70 Then
                FoulChance = CShort(Int((FoulChance * 1)))
            ElseIf _PlayersOnFloor(_GameState.Possession, _GameState.PlayerWithBall).Rating_Discipline >= 45 And _PlayersOnFloor(_GameState.Possession, _GameState.PlayerWithBall).Rating_Discipline < 60 Then
                FoulChance = CShort(Int((FoulChance * 1.025)))
            Else
                FoulChance = CShort(Int((FoulChance * 1.05)))
            End If
        Else
            ' -1000 keeps the chance far below any threshold, even after the later additions.
            FoulChance = -1000
        End If

        Dim FitnessEffect As Short
        ' The same fatigue term as the defensive check, taken from the ball handler. Example:
        ' energy 60 gives 200 / 50 = 4.
        FitnessEffect = CShort(Int((100 - _PlayersOnFloor(_GameState.Possession, _GameState.PlayerWithBall).Rating_CurrentEnergy)) * 5)
        FitnessEffect = CShort(FitnessEffect / 50)
        FoulChance = FoulChance + FitnessEffect

        ' The referee term is floored before it is added here, not after as in CheckForFoul; it is
        ' still 0.35 per point away from 10.
        FoulChance = CShort(FoulChance + Int((_Officials.FoulRate - 10) * 0.35))
        ' Favor toward the team with the ball is added here without the +5 cap used for defensive
        ' fouls.
        If _GameState.Possession = 0 Then
            FoulChance = FoulChance + _Officials.HomeFavor - _Officials.VisitorFavor
        Else
            FoulChance = FoulChance + _Officials.VisitorFavor - _Officials.HomeFavor
        End If

        ' Exactly 5 fouls, not 5 or more, cuts the chance by 35%, and a scorer rated 85 or more
        ' takes a further 15% off.
        If _PlayerStatistics(_GameState.Possession, _GameState.PlayerWithBall).Fouls = 5 Then FoulChance = CShort(Int(FoulChance * 0.65))
        If _PlayersOnFloor(_GameState.Possession, _GameState.PlayerWithBall).Rating_Scoring >= 85 Then FoulChance = CShort(Int(FoulChance * 0.85))

        If _GameState.Minutes = 0 And _GameState.Seconds < 5 Then
            FoulChance = 0
        End If

        ' The threshold falls as the defender's rating rises: rating 60 needs 90, and rating 90
        ' needs 85. Rating_Defender / 6 is floating-point division, so the threshold need not be a
        ' whole number.
        If FoulChance >= (100 - (_PlayersOnFloor(_GameState.Defenders, DefGuy).Rating_Defender / 6)) Then

            ' The same dead-ball and new-possession setup as a defensive foul.
            CheckForOffFoul = True
            _GameState.FoulOnPlay = True
            ResetShotClock()
            _GameState.IsDeadball = True
            _GameState.IsInbounds = False
            _GameState.IsTimeout = False
            _GameState.IsNewPossession = True
            _CurrentAction.NewPlayStarted = True

        Else

            CheckForOffFoul = False
            _GameState.FoulOnPlay = False

        End If

        If CheckForOffFoul Then

            ' Charges the ball handler, capped at 5 under GameType 5 as in CheckForFoul.
            If GameType = 5 Then
                If _PlayerStatistics(_GameState.Possession, _GameState.PlayerWithBall).Fouls < 5 Then
                    _PlayerStatistics(_GameState.Possession, _GameState.PlayerWithBall).Fouls = _PlayerStatistics(_GameState.Possession, _GameState.PlayerWithBall).Fouls + 1
                End If
            Else
                _PlayerStatistics(_GameState.Possession, _GameState.PlayerWithBall).Fouls = _PlayerStatistics(_GameState.Possession, _GameState.PlayerWithBall).Fouls + 1
            End If

            ' Records the defender who drew the foul before writing the entry.
            _CheckingPlayer = DefGuy
            WritePlayByPlay("OffFoul")

        End If

    End Function

    ''' <summary>
    ''' Rolls for an injury to the ball handler. Lower durability means a smaller range, and so
    ''' better odds of rolling 1. The odds run from 1 in 650 at durability 80 and up to 1 in 80
    ''' below 20. On an injury this writes its own play-by-play entry, and the caller applies the
    ''' effects.
    ''' </summary>
    Public Function CheckForInjury() As Boolean

        Dim InjuryNumber As Short

        If _PlayersOnFloor(_GameState.Possession, _GameState.PlayerWithBall).Durability >= 80 Then
            InjuryNumber = 650
        ElseIf _PlayersOnFloor(_GameState.Possession, _GameState.PlayerWithBall).Durability >= 60 And _PlayersOnFloor(_GameState.Possession, _GameState.PlayerWithBall).Durability < 80 Then
            InjuryNumber = 450
        ElseIf _PlayersOnFloor(_GameState.Possession, _GameState.PlayerWithBall).Durability >= 40 And _PlayersOnFloor(_GameState.Possession, _GameState.PlayerWithBall).Durability < 60 Then
            InjuryNumber = 300
        ElseIf _PlayersOnFloor(_GameState.Possession, _GameState.PlayerWithBall).Durability >= 20 And _PlayersOnFloor(_GameState.Possession, _GameState.PlayerWithBall).Durability < 40 Then
            InjuryNumber = 180
        Else
            InjuryNumber = 80
        End If

        ' Rolls 1 to InjuryNumber; only an exact 1 means an injury.
        InjuryNumber = CShort(Int(InjuryNumber * Rnd()) + 1)

        If InjuryNumber = 1 Then
            CheckForInjury = True
            WritePlayByPlay("Injury")
        Else
            CheckForInjury = False
        End If

    End Function

    ''' <summary>
    ''' Chooses what the ball handler does next, writes the matching play-by-play, and narrows
    ''' detailed variants to Pass, Shot, Drive or Dribble. One 1-100 roll, dice, is drawn once and
    ''' reused for abandoning a set play, for the stage-one choice in set 3, and for the
    ''' shot-or-pass test.
    ''' </summary>
    Public Function GetPlayerDecision() As String

        Dim dice As Short
        Dim PlayerDecision As String = ""

        Dim x As Short
        Dim y As Short = 0
        Dim a As Short
        Dim PtsH(5) As Short
        Dim PtsP(5) As Short
        Dim PtsT As Short
        Dim PercentA As Short = 0
        Dim LookToShoot As Boolean
        Dim AssistBy As Short

        dice = CShort(Int(Rnd() * 100) + 1)

        ' After stage 1, a set play continues only while dice stays within the coach's Strategy,
        ' or within Strategy minus 5 when MatchedPlay is set. Example: Strategy 80 keeps an
        ' unmatched play 80% of the time and a matched one 75%. Abandoning sets OffenseSet to 0,
        ' so the free-play logic below runs.
        If _CurrentAction.SpecificPlay = True And _CurrentAction.PlayStage > 1 Then
            If _CurrentAction.MatchedPlay = True Then
                If dice > _CoachingSkills(_GameState.Possession).Strategy - 5 Then
                    _CurrentAction.SpecificPlay = False
                    _CurrentAction.OffenseSet = 0
                End If
            Else
                If dice > _CoachingSkills(_GameState.Possession).Strategy Then
                    _CurrentAction.SpecificPlay = False
                    _CurrentAction.OffenseSet = 0
                End If
            End If
        End If

        If _CurrentAction.SpecificPlay = True Then

            ' Sets 2 and 4 pass on stage 1 and shoot afterward; set 3 mixes its options on stage
            ' 1.
            If _CurrentAction.OffenseSet = 2 Then
                If _CurrentAction.PlayStage = 1 Then
                    PlayerDecision = "Pass"
                Else
                    PlayerDecision = "Shot"
                End If
            ElseIf _CurrentAction.OffenseSet = 3 Then
                ' Stage-one split for set 3: rolls 1-35 drive, 36-50 shoot and 51-100 pass.
                If _CurrentAction.PlayStage = 1 Then

                    If dice <= 35 Then
                        PlayerDecision = "Drive"
                    ElseIf dice <= 50 Then
                        PlayerDecision = "Shot"
                    Else
                        PlayerDecision = "Pass"
                    End If

                Else
                    PlayerDecision = "Shot"
                End If

            ElseIf _CurrentAction.OffenseSet = 4 Then
                If _CurrentAction.PlayStage = 1 Then
                    PlayerDecision = "Pass"
                Else
                    PlayerDecision = "Shot"
                End If
            End If

        Else

            LookToShoot = False
            PtsT = 0

            ' Works out each on-court player's share of the five players' combined scoring rating,
            ' truncated to a whole percent. Example: ratings 90, 80, 70, 60 and 50 total 350, so
            ' slot 1 holds 25.
            For a = 1 To 5
                PtsH(a) = _PlayersOnFloor(_GameState.Possession, a).Rating_Scoring
                PtsT = PtsT + PtsH(a)
            Next

            For a = 1 To 5
                PtsP(a) = CShort(Int(PtsH(a) / PtsT * 100))
            Next

            ' Without a set, the ball handler looks to shoot with a chance of 40% of his own
            ' share. In any set the chance is 20% of slot 1's share, whoever has the ball; in the
            ' example above that gives 5%.
            If _CurrentAction.OffenseSet = 0 Then
                x = CShort(Int(Rnd() * 100) + 1)
                If x <= PtsP(_GameState.PlayerWithBall) * 0.4 Then LookToShoot = True
            Else
                x = CShort(Int(Rnd() * 100) + 1)
                If x <= PtsP(1) * 0.2 Then LookToShoot = True
            End If

            ' At the start of a new play the handler passes, unless he looks to shoot or no more
            ' than five seconds remain in the period.
            If _CurrentAction.NewPlayStarted = True And LookToShoot = False And (_GameState.Minutes > 0 Or (_GameState.Minutes = 0 And _GameState.Seconds > 5)) Then
                PlayerDecision = "Pass"
            Else

                ' The base shot chance comes from offensive pace, from 75 at pace 1 up to 100 at
                ' pace 5; any other pace leaves it at 0.
                If _CurrentAction.OffensePace = 5 Then
                    PercentA = 100
                ElseIf _CurrentAction.OffensePace = 4 Then
                    PercentA = 97
                ElseIf _CurrentAction.OffensePace = 3 Then
                    PercentA = 95
                ElseIf _CurrentAction.OffensePace = 2 Then
                    PercentA = 88
                ElseIf _CurrentAction.OffensePace = 1 Then
                    PercentA = 75
                End If

                ' Set 1 at stage 2 shoots 40% less often.
                If _CurrentAction.OffenseSet = 1 And _CurrentAction.PlayStage = 2 Then PercentA = CShort(Int(PercentA * 0.6))

                ' The ball handler's scoring rating scales the chance from 1.3 at 95 and up down
                ' to 0.7 below 45; a result above 100 makes the shot certain. Example: pace 3
                ' gives 95, a rating of 72 scales it to 88, so rolls 1-88 shoot.
                If _PlayersOnFloor(_GameState.Possession, _GameState.PlayerWithBall).Rating_Scoring >= 95 Then
                    PercentA = CShort(Int((PercentA * 1.3)))
                ElseIf _PlayersOnFloor(_GameState.Possession, _GameState.PlayerWithBall).Rating_Scoring >= 90 Then
                    PercentA = CShort(Int((PercentA * 1.15)))
                ElseIf _PlayersOnFloor(_GameState.Possession, _GameState.PlayerWithBall).Rating_Scoring >= 80 Then
                    PercentA = CShort(Int((PercentA * 1.03)))
                ElseIf _PlayersOnFloor(_GameState.Possession, _GameState.PlayerWithBall).Rating_Scoring >= 75 Then
                    PercentA = CShort(Int((PercentA * 1)))
                ElseIf _PlayersOnFloor(_GameState.Possession, _GameState.PlayerWithBall).Rating_Scoring >= 70 Then
                    PercentA = CShort(Int((PercentA * 0.93)))
                ElseIf _PlayersOnFloor(_GameState.Possession, _GameState.PlayerWithBall).Rating_Scoring >= 65 Then
                    PercentA = CShort(Int((PercentA * 0.88)))
                ElseIf _PlayersOnFloor(_GameState.Possession, _GameState.PlayerWithBall).Rating_Scoring >= 55 Then
                    PercentA = CShort(Int((PercentA * 0.83)))
                ElseIf _PlayersOnFloor(_GameState.Possession, _GameState.PlayerWithBall).Rating_Scoring >= 45 Then
                    PercentA = CShort(Int((PercentA * 0.75)))
                Else
                    PercentA = CShort(Int((PercentA * 0.7)))
                End If

                If dice <= PercentA Then
                    PlayerDecision = "Shot"
                Else
                    PlayerDecision = "Pass"
                End If

                ' A game clock of 3 seconds or less, or a shot clock of 3 or less, forces a shot.
                If (_GameState.Minutes = 0 And _GameState.Seconds <= 3) Or _GameState.ShotClock <= 3 Then PlayerDecision = "Shot"

                ' A pass out of a drive must be shot; the flag is cleared so it applies only once.
                If _CurrentAction.PassedOffDrive Then
                    PlayerDecision = "Shot"
                    _CurrentAction.PassedOffDrive = False
                End If

                If _CurrentAction.PassedOffDouble Then
                    _CurrentAction.PassedOffDouble = False
                End If

                ' GetShotDesire refines the shot into a variant stored on the current action, and
                ' that variant replaces the local decision.
                If PlayerDecision = "Shot" Then
                    GetShotDesire()
                    PlayerDecision = _CurrentAction.PlayerDecision
                End If

                ' MadeRightPass forces a plain Shot over any variant and is then cleared.
                If _CurrentAction.MadeRightPass Then
                    _CurrentAction.PlayerDecision = "Shot"
                    PlayerDecision = _CurrentAction.PlayerDecision
                    _CurrentAction.MadeRightPass = False
                End If

            End If

        End If

        ' The last-three-seconds rule is repeated here so that it also covers set plays.
        If _GameState.Minutes = 0 And _GameState.Seconds <= 3 Then PlayerDecision = "Shot"

        ' From the fourth quarter on, with 10 seconds or less left, an offense trailing by 3 or
        ' more shoots from positions 5 and below. Possession 0 is home, so the home side checks
        ' ScoreAway - ScoreHome.
        If _GameState.Quarter >= 4 And _GameState.Minutes = 0 And _GameState.Seconds <= 10 Then
            If _GameState.Possession = 0 Then
                If _GameState.ScoreAway - _GameState.ScoreHome >= 3 Then
                    If _GameState.BallPosition <= 5 Then
                        PlayerDecision = "Shot"
                    End If
                End If
            Else
                If _GameState.ScoreHome - _GameState.ScoreAway >= 3 Then
                    If _GameState.BallPosition <= 5 Then
                        PlayerDecision = "Shot"
                    End If
                End If
            End If
        End If

        ' Cleared on every call, so the pass-first rule above applies only to the first decision
        ' of a play.
        _CurrentAction.NewPlayStarted = False

        ' A pending assist candidate is checked through CheckIfPass(2), unless MadeRightPass is
        ' still set.
        If _GameState.PotentialAssistBy > 0 Then
            If _CurrentAction.MadeRightPass = False Then
                CheckIfPass(2)
            Else
                AssistBy = 0
            End If
        End If


        ' Custom sets numbered above 4 map to the team's PlayIDs(OffenseSet - 4). That play's
        ' action for this stage turns any pass variant into Pass or Dribble; shots and drives are
        ' left alone.
        If _CurrentAction.OffenseSet > 4 And (PlayerDecision = "Pass" Or PlayerDecision = "PassDef" Or PlayerDecision = "PassHt" Or PlayerDecision = "PassWt" Or PlayerDecision = "PassDoubled") Then
            If PlayList.Item(_TeamInfo(_GameState.Possession).PlayIDs(_CurrentAction.OffenseSet - 4)).GetAction(_CurrentAction.PlayStage) = enumPlay.Pass Then
                PlayerDecision = "Pass"
            ElseIf PlayList.Item(_TeamInfo(_GameState.Possession).PlayIDs(_CurrentAction.OffenseSet - 4)).GetAction(_CurrentAction.PlayStage) = enumPlay.Dribble Then
                PlayerDecision = "Dribble"
            End If
        End If

        ' Pass variants choose a target, store it in PassTarget, write their own play-by-play text
        ' and become Pass. Shot variants write their text and become Shot, so callers only compare
        ' the base words.
        If PlayerDecision = "Pass" Then
            dice = GetPassOption()
            _CurrentAction.PassTarget = dice
            WritePlayByPlay("PassNormal")
        ElseIf PlayerDecision = "PassDef" Then
            dice = GetPassOption()
            _CurrentAction.PassTarget = dice
            WritePlayByPlay("PassDef")
            PlayerDecision = "Pass"
        ElseIf PlayerDecision = "PassHt" Then
            dice = GetPassOption()
            _CurrentAction.PassTarget = dice
            WritePlayByPlay("PassHt")
            PlayerDecision = "Pass"
        ElseIf PlayerDecision = "PassWt" Then
            dice = GetPassOption()
            _CurrentAction.PassTarget = dice
            WritePlayByPlay("PassWt")
            PlayerDecision = "Pass"
        ElseIf PlayerDecision = "PassDoubled" Then
            dice = GetPassOption()
            _CurrentAction.PassTarget = dice
            WritePlayByPlay("PassDoubled")
            PlayerDecision = "Pass"
        ElseIf PlayerDecision = "Shot" Then
            WritePlayByPlay("ShotNormal")
        ElseIf PlayerDecision = "ShotDef" Then
            WritePlayByPlay("ShotDef")
            PlayerDecision = "Shot"
        ElseIf PlayerDecision = "ShotHt" Then
            WritePlayByPlay("ShotHt")
            PlayerDecision = "Shot"
        ElseIf PlayerDecision = "ShotWt" Then
            WritePlayByPlay("ShotWt")
            PlayerDecision = "Shot"
        ElseIf PlayerDecision = "ShotOpen" Then
            WritePlayByPlay("ShotOpen")
            PlayerDecision = "Shot"
        ElseIf PlayerDecision = "Drive" Then
            WritePlayByPlay("DriveNormal")
        ElseIf PlayerDecision = "Dribble" Then
            WritePlayByPlay("Dribble")
        End If


        ' Returns the narrowed decision; a value not matched above is returned as it is.
        GetPlayerDecision = PlayerDecision

    End Function

End Class
