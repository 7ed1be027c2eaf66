' Loads a recorded game from the playback file and builds the engine's in-memory game state from
' it. InitializePlayback reads a game-log record, seeds the random generator from its key, then
' reads one referee record, two team records, two coach records and 24 player records, in that
' fixed order, into the class-level arrays below. It resets the scoreboard state, randomly adjusts
' referee values and player ratings, applies injury effects, and places each team's five
' depth-chart starters on court. Because the generator is seeded from the log, the same file gives
' the same adjustments on every run. It ends by calling the substitution, scoreboard and
' strategy-page updates.
Partial Public Class CGameEngine
    ''' <summary>
    ''' Players currently on court: first index is the team (0 home, 1 visitor), second is the
    ''' lineup slot 1 to 5. Index 0 of the slot dimension is not filled by this code.
    ''' </summary>
    Private m_OnCourt(1, 5) As g_UPlayerBox
    ''' <summary>
    ''' Game-log counters for the on-court players, indexed the same way as m_OnCourt.
    ''' </summary>
    Private m_OnCourtStats(1, 5) As g_UPlayerGameLog
    Private m_Teams(1) As g_UTeamGameInfo
    ''' <summary>
    ''' Full roster per team in slots 1 to 12, filled straight from the file and then adjusted in
    ''' place.
    ''' </summary>
    Private m_Roster(1, 12) As g_UPlayerBox
    Private m_Coaches(1) As g_UCoach
    Private m_Referee As g_UReferee
    Private m_GameStatus As New g_UGameStatus
    ''' <summary>
    ''' Per-game stat lines for each roster slot, zeroed here and linked to the player by PlayerID.
    ''' </summary>
    Private m_RosterStats(1, 12) As g_UPlayerGameLog

    Public Sub InitializePlayback()
        Dim dblPenalty As Double
        Dim Depth As g_UCoach
        Dim GameLog As GameLog_Input
        Dim Player As g_UPlayerBox
        Dim GameValues As g_UReferee

        GameValues = New g_UReferee : Depth = New g_UCoach
        Dim Team As g_UTeamGameInfo
        Team = New g_UTeamGameInfo : Player = New g_UPlayerBox

        ' File number 1 is held until the Finally block closes it, so no other code may use that
        ' number while this method runs.
        FileOpen(1, PlaybackFile, OpenMode.Binary, OpenAccess.Read)
        Try
        ' Records must be read in the exact order they were written. Any change to the read
        ' sequence below shifts every later record.
        FileGet(1, GameLog)
        ' Rnd with a negative argument resets the generator, and Randomize with a fixed seed then
        ' gives a repeatable sequence. Every Rnd call below therefore depends on GameKey and on
        ' the number of earlier calls, so adding or reordering Rnd calls changes the replay.
        Rnd(-1) : Randomize(GameLog.GameKey)

        With m_GameStatus
            .Initialize()
            .Quarter = 1
            .Minutes = 12
            .Seconds = 0
            ' 720 seconds is the 12-minute quarter set just above.
            .QSeconds = 720
            .ShotClock = 24
            .ScoreHome = 0
            .ScoreAway = 0
            .Possession = 0
            .Defenders = 1
            .TeamFoulsHome = 0
            .TeamFoulsAway = 0
            .HomeTimeOuts = 6
            .AwayTimeOuts = 6
            .BonusHome = False
            .BonusAway = False
            .IsStartOfGame = True
            .IsEndOfGame = False
            .IsDeadball = True
            .IsTimeout = False
            .PossessionArrow = 0
            .BallPosition = 1
            .BasketScored = False
            .IsNewPossession = True
            .HomeTech = False
            .VisitorTech = False
        End With

        ' Score arrays are cleared from index 1 to 20, and the location arrays below from 1 to 16.
        ' Index 0 is left untouched.
        For intCounter As Short = 1 To 20
            m_GameStatus.HomeScore(intCounter) = 0
            m_GameStatus.VisitorScore(intCounter) = 0
        Next intCounter
        For intCounter As Short = 1 To 16
            m_GameStatus.OffenseLocation(intCounter) = 0
            m_GameStatus.DefenseLocation(intCounter) = 0
            m_GameStatus.DefenseLocation2(intCounter) = 0
        Next intCounter
        m_GameStatus.LeadChanges = 0
        m_GameStatus.Ties = 0

        ShootingTeam = 0
        ShootingPlayer = 0

        FileGet(1, GameValues)
        m_Referee = GameValues

        ' TeamID is set before the file read, but the read on the next loop replaces the whole
        ' team entry.
        m_Teams(0).Initialize()
        m_Teams(1).Initialize()
        m_Teams(0).TeamID = HomeID
        m_Teams(1).TeamID = VisitorID

        For intCounter As Short = 0 To 1
            FileGet(1, Team)
            m_Teams(intCounter) = Team
        Next intCounter

        m_Coaches(0).TeamID = HomeID
        m_Coaches(1).TeamID = VisitorID

        For intCounter As Short = 0 To 1
            FileGet(1, Depth)
            m_Coaches(intCounter) = Depth
        Next intCounter

        ' Each team's 12 player records follow the coach records in the file: all home players
        ' first, then all visitors.
        For intCounter As Short = 0 To 1
            For intCounter2 As Short = 1 To 12
                FileGet(1, Player)
                m_Roster(intCounter, intCounter2) = Player
                With m_RosterStats(intCounter, intCounter2)
                    .PlayerID = m_Roster(intCounter, intCounter2).PlayerID
                    .SeasonID = 0
                    .GamesPlayedIn = 0
                    .GamesStarted = 0
                    .SecondsPlayed = 0
                    .FGA = 0
                    .FGM = 0
                    .FTA = 0
                    .FTM = 0
                    .FGA3 = 0
                    .FGM3 = 0
                    .Points = 0
                    .Assists = 0
                    .ORebs = 0
                    .DRebs = 0
                    .Steals = 0
                    .Blocks = 0
                    .Turnovers = 0
                    .Fouls = 0
                    .FGIA = 0
                    .FGIM = 0
                    .FGJA = 0
                    .FGJM = 0
                    .Touches = 0
                    .OnFloor = 0
                    .OffFloor = 0
                    .DrivesFaced = 0
                    .DrivesStopped = 0
                    .ShotsFaced = 0
                    .PointsAllowed = 0
                    .TOForced = 0
                    .Charges = 0
                    .Techs = 0
                End With
            Next intCounter2
        Next intCounter

        'new code to generate team values
        m_Referee.Tolerance = Int(Rnd() * 20) + 70
        m_Referee.FoulRate = Int(Rnd() * 6) + 7

        'new code to physically alter FT skills: -2 to +2
        For intCounter As Short = 0 To 1
            For intCounter2 As Short = 1 To 12
                ' Int(Rnd()*5)-2 gives a change of -2 to +2. For example, 99 plus 2 gives 101,
                ' which the next check caps at 99. This cap runs before the scaling further down,
                ' which can raise the value again.
                m_Roster(intCounter, intCounter2).Rating_FT = m_Roster(intCounter, intCounter2).Rating_FT + Int(Rnd() * 5) - 2
                If m_Roster(intCounter, intCounter2).Rating_FT >= 100 Then
                    m_Roster(intCounter, intCounter2).Rating_FT = 99
                End If
            Next intCounter2
        Next intCounter

        For intCounter As Short = 0 To 1
            If intCounter = 0 Then
                ' Home players keep full ratings, while visitor ratings are multiplied by 0.985.
                dblPenalty = 1
            Else : dblPenalty = 0.985
            End If
            For intCounter2 As Short = 1 To 12
                'motivation level
                With m_Roster(intCounter, intCounter2)
                    ' Raw motivation becomes a percentage multiplier: 100 maps to 102, 95 to 99
                    ' map to 100, 90 to 94 map to 99, and so on down to 92 for anything under 75.
                    ' The multiplier is applied only to the non-shooting ratings below.
                    If .Motivation = 100 Then
                        .Motivation = 102
                    ElseIf .Motivation >= 95 Then
                        .Motivation = 100
                    ElseIf .Motivation >= 90 And .Motivation < 95 Then
                        .Motivation = 99
                    ElseIf .Motivation >= 85 And .Motivation < 90 Then
                        .Motivation = 98
                    ElseIf .Motivation >= 80 And .Motivation < 85 Then
                        .Motivation = 96
                    ElseIf .Motivation >= 75 And .Motivation < 80 Then
                        .Motivation = 94
                    ElseIf .Motivation < 75 Then
                        .Motivation = 92
                    End If
                End With

                ' A roll of 1 to 100 at or below Consistency leaves the factor at 100, meaning no
                ' change. Otherwise the gap above Consistency picks the swing size, and a coin
                ' flip picks its direction. For example, with Consistency 80, a roll of 87 (gap 7)
                ' gives 98 or 102, a roll of 95 (gap 15) gives 96 or 104, and a gap of 20 or more
                ' gives 94 or 106.
                Dim intROLL As Short = Int(100 * Rnd()) + 1
                If intROLL <= m_Roster(intCounter, intCounter2).Consistency Then
                    intROLL = 100
                Else
                    Dim intPosNeg As Short = Int(2 * Rnd()) + 1
                    If intROLL - m_Roster(intCounter, intCounter2).Consistency < 10 Then
                        If intPosNeg = 1 Then
                            intROLL = 98
                        Else : intROLL = 102
                        End If
                    ElseIf intROLL - m_Roster(intCounter, intCounter2).Consistency >= 10 And intROLL - m_Roster(intCounter, intCounter2).Consistency < 20 Then
                        If intPosNeg = 1 Then
                            intROLL = 96
                        Else : intROLL = 104
                        End If
                    Else
                        If intPosNeg = 1 Then
                            intROLL = 94
                        Else : intROLL = 106
                        End If
                    End If
                End If

                With m_Roster(intCounter, intCounter2)
                    ' Each rating is scaled by the team penalty, adds Rhythm/10, then is scaled by
                    ' the roll and truncated. For example, a visitor with FGJ 60, Rhythm 50 and
                    ' roll 104: 60*0.985 = 59.1, plus 5 gives 64.1, times 1.04 gives 66.66,
                    ' truncated to 66. Shooting ratings use a fixed 1 in place of Motivation.
                    .Rating_FGD = Int((.Rating_FGD * dblPenalty * 1 + (.Rhythm / 10)) * intROLL / 100)
                    .Rating_FGI = Int((.Rating_FGI * dblPenalty * 1 + (.Rhythm / 10)) * intROLL / 100)
                    .Rating_FGJ = Int((.Rating_FGJ * dblPenalty * 1 + (.Rhythm / 10)) * intROLL / 100)
                    .Rating_FT = Int((.Rating_FT * dblPenalty * 1 + (.Rhythm / 10)) * intROLL / 100)
                    .Rating_3PT = Int((.Rating_3PT * dblPenalty * 1 + (.Rhythm / 10)) * intROLL / 100)
                    ' These ratings also scale by Motivation/100. For example, Scoring 60 for the
                    ' home team with Motivation 98, Rhythm 50 and roll 100: 60*0.98 = 58.8, plus 5
                    ' gives 63.8, truncated to 63.
                    .Rating_Scoring = Int((.Rating_Scoring * dblPenalty * (.Motivation / 100) + (.Rhythm / 10)) * intROLL / 100)
                    .Rating_Passing = Int((.Rating_Passing * dblPenalty * (.Motivation / 100) + (.Rhythm / 10)) * intROLL / 100)
                    .Rating_Handling = Int((.Rating_Handling * dblPenalty * (.Motivation / 100) + (.Rhythm / 10)) * intROLL / 100)
                    .Rating_OReb = Int((.Rating_OReb * dblPenalty * (.Motivation / 100) + (.Rhythm / 10)) * intROLL / 100)
                    .Rating_DReb = Int((.Rating_DReb * dblPenalty * (.Motivation / 100) + (.Rhythm / 10)) * intROLL / 100)
                    .Rating_Block = Int((.Rating_Block * dblPenalty * (.Motivation / 100) + (.Rhythm / 10)) * intROLL / 100)
                    .Rating_Steal = Int((.Rating_Steal * dblPenalty * (.Motivation / 100) + (.Rhythm / 10)) * intROLL / 100)
                    .Rating_Discipline = Int((.Rating_Discipline * dblPenalty * (.Motivation / 100) + (.Rhythm / 10)) * intROLL / 100)
                    .Rating_Defender = Int((.Rating_Defender * dblPenalty * (.Motivation / 100) + (.Rhythm / 10)) * intROLL / 100)
                    .Rating_IQ = Int((.Rating_IQ * dblPenalty * (.Motivation / 100) + (.Rhythm / 10)) * intROLL / 100)
                End With
            Next intCounter2
        Next intCounter

        'new code to calculate injured players' pre-game ratings
        For intCounter As Short = 0 To 1
            For intCounter2 As Short = 1 To 12
                ' Injury effects are percentages applied on top of the adjustments above. For
                ' example, EffShooting 80 turns a shooting rating of 70 into 56. Discipline and IQ
                ' are not reduced here, and MaxHealth shares the endurance factor.
                If m_Roster(intCounter, intCounter2).InjuryID > 0 Then
                    With m_Roster(intCounter, intCounter2)
                        ' InjuryList is looked up by InjuryID, so every positive ID on a roster
                        ' must exist in that list or this lookup fails inside the Try.
                        .Rating_FGD = Int(.Rating_FGD * (InjuryList.Item(m_Roster(intCounter, intCounter2).InjuryID).EffShooting / 100))
                        .Rating_FGI = Int(.Rating_FGI * (InjuryList.Item(m_Roster(intCounter, intCounter2).InjuryID).EffShooting / 100))
                        .Rating_FGJ = Int(.Rating_FGJ * (InjuryList.Item(m_Roster(intCounter, intCounter2).InjuryID).EffShooting / 100))
                        .Rating_FT = Int(.Rating_FT * (InjuryList.Item(m_Roster(intCounter, intCounter2).InjuryID).EffShooting / 100))
                        .Rating_3PT = Int(.Rating_3PT * (InjuryList.Item(m_Roster(intCounter, intCounter2).InjuryID).EffShooting / 100))
                        .Rating_Scoring = Int(.Rating_Scoring * (InjuryList.Item(m_Roster(intCounter, intCounter2).InjuryID).EffScoring / 100))
                        .Rating_Passing = Int(.Rating_Passing * (InjuryList.Item(m_Roster(intCounter, intCounter2).InjuryID).EffPassing / 100))
                        .Rating_Handling = Int(.Rating_Handling * (InjuryList.Item(m_Roster(intCounter, intCounter2).InjuryID).EffHandling / 100))
                        .Rating_OReb = Int(.Rating_OReb * (InjuryList.Item(m_Roster(intCounter, intCounter2).InjuryID).EffRebounding / 100))
                        .Rating_DReb = Int(.Rating_DReb * (InjuryList.Item(m_Roster(intCounter, intCounter2).InjuryID).EffRebounding / 100))
                        .Rating_Block = Int(.Rating_Block * (InjuryList.Item(m_Roster(intCounter, intCounter2).InjuryID).EffBlocking / 100))
                        .Rating_Steal = Int(.Rating_Steal * (InjuryList.Item(m_Roster(intCounter, intCounter2).InjuryID).EffStealing / 100))
                        .Rating_Defender = Int(.Rating_Defender * (InjuryList.Item(m_Roster(intCounter, intCounter2).InjuryID).EffDefense / 100))
                        .Rating_Endurance = Int(.Rating_Endurance * (InjuryList.Item(m_Roster(intCounter, intCounter2).InjuryID).EffEndurance / 100))
                        .Rating_MaxHealth = Int(.Rating_MaxHealth * (InjuryList.Item(m_Roster(intCounter, intCounter2).InjuryID).EffEndurance / 100))
                    End With
                End If

                ' Uninjured players skip this block and keep whatever CurrentEnergy the file held.
                ' Injured players start with energy equal to their (possibly reduced) MaxHealth.
                If m_Roster(intCounter, intCounter2).InjuryID <> 0 Then
                    If m_Roster(intCounter, intCounter2).InjuryID < 55 Then
                        ' A player whose MaxHealth sits within 5 of their SubOut value has
                        ' MaxHealth halved, but only for a team whose control flag is 0. For
                        ' example, MaxHealth 40 with SubOut 38 gives 40 ≤ 43, so MaxHealth becomes
                        ' 20.
                        If m_Roster(intCounter, intCounter2).Rating_MaxHealth <= m_Roster(intCounter, intCounter2).SubOut + 5 Then
                            ' And binds tighter than Or, so this reads as (home and HomeControl =
                            ' 0) or (visitor and VisitorControl = 0).
                            If intCounter = 0 And HomeControl = 0 Or intCounter = 1 And VisitorControl = 0 Then
                                m_Roster(intCounter, intCounter2).Rating_MaxHealth = Int(m_Roster(intCounter, intCounter2).Rating_MaxHealth * 0.5)
                                m_Roster(intCounter, intCounter2).Rating_CurrentEnergy = m_Roster(intCounter, intCounter2).Rating_MaxHealth
                            Else : m_Roster(intCounter, intCounter2).Rating_CurrentEnergy = m_Roster(intCounter, intCounter2).Rating_MaxHealth
                            End If
                        Else : m_Roster(intCounter, intCounter2).Rating_CurrentEnergy = m_Roster(intCounter, intCounter2).Rating_MaxHealth
                        End If
                    ElseIf m_Roster(intCounter, intCounter2).InjuryID = 55 Then
                        ' InjuryID 55 zeroes energy and health and marks the player out of the
                        ' game. IDs above 55 leave both values unchanged.
                        m_Roster(intCounter, intCounter2).Rating_CurrentEnergy = 0
                        m_Roster(intCounter, intCounter2).Rating_MaxHealth = 0
                        m_Roster(intCounter, intCounter2).IsOutOfGame = True
                    End If
                End If
            Next intCounter2
        Next intCounter

        Dim intDefTally As Short
        'get team defense
        intDefTally = 0
        ' Each roster player whose PlayerID matches a first-string depth entry is placed in that
        ' position's slot. Because the checks are ElseIf, a player listed at two positions fills
        ' only the first that matches.
        For intCounter As Short = 1 To 12
            If m_Roster(0, intCounter).PlayerID = m_Teams(0).Depth_PG1 Then
                m_OnCourt(0, 1) = m_Roster(0, intCounter)
                ' Each starter's DefendedBy is set to their own slot number, so the opening
                ' matchups pair players at the same position.
                m_OnCourt(0, 1).DefendedBy = 1
                m_OnCourtStats(0, 1) = m_RosterStats(0, intCounter)
                intDefTally = intDefTally + m_OnCourt(0, 1).Rating_Defender
            ElseIf m_Roster(0, intCounter).PlayerID = m_Teams(0).Depth_SG1 Then
                m_OnCourt(0, 2) = m_Roster(0, intCounter)
                m_OnCourt(0, 2).DefendedBy = 2
                m_OnCourtStats(0, 2) = m_RosterStats(0, intCounter)
                intDefTally = intDefTally + m_OnCourt(0, 2).Rating_Defender
            ElseIf m_Roster(0, intCounter).PlayerID = m_Teams(0).Depth_SF1 Then
                m_OnCourt(0, 3) = m_Roster(0, intCounter)
                m_OnCourt(0, 3).DefendedBy = 3
                m_OnCourtStats(0, 3) = m_RosterStats(0, intCounter)
                intDefTally = intDefTally + m_OnCourt(0, 3).Rating_Defender
            ElseIf m_Roster(0, intCounter).PlayerID = m_Teams(0).Depth_PF1 Then
                m_OnCourt(0, 4) = m_Roster(0, intCounter)
                m_OnCourt(0, 4).DefendedBy = 4
                m_OnCourtStats(0, 4) = m_RosterStats(0, intCounter)
                intDefTally = intDefTally + m_OnCourt(0, 4).Rating_Defender
            ElseIf m_Roster(0, intCounter).PlayerID = m_Teams(0).Depth_C1 Then
                m_OnCourt(0, 5) = m_Roster(0, intCounter)
                m_OnCourt(0, 5).DefendedBy = 5
                m_OnCourtStats(0, 5) = m_RosterStats(0, intCounter)
                intDefTally = intDefTally + m_OnCourt(0, 5).Rating_Defender
            End If
        Next intCounter
        ' The sum of the five starters' Defender ratings is averaged and truncated. For example,
        ' 70+65+72+68+75 = 350 gives 70. The divisor stays 5 even if fewer slots were matched.
        m_Teams(0).TeamDefense = Int(intDefTally / 5)

        'get team defense
        intDefTally = 0
        ' Same starter placement and defense average for the visiting team, index 1.
        For intCounter As Short = 1 To 12
            If m_Roster(1, intCounter).PlayerID = m_Teams(1).Depth_PG1 Then
                m_OnCourt(1, 1) = m_Roster(1, intCounter)
                m_OnCourt(1, 1).DefendedBy = 1
                m_OnCourtStats(1, 1) = m_RosterStats(1, intCounter)
                intDefTally = intDefTally + m_OnCourt(1, 1).Rating_Defender
            ElseIf m_Roster(1, intCounter).PlayerID = m_Teams(1).Depth_SG1 Then
                m_OnCourt(1, 2) = m_Roster(1, intCounter)
                m_OnCourt(1, 2).DefendedBy = 2
                m_OnCourtStats(1, 2) = m_RosterStats(1, intCounter)
                intDefTally = intDefTally + m_OnCourt(1, 2).Rating_Defender
            ElseIf m_Roster(1, intCounter).PlayerID = m_Teams(1).Depth_SF1 Then
                m_OnCourt(1, 3) = m_Roster(1, intCounter)
                m_OnCourt(1, 3).DefendedBy = 3
                m_OnCourtStats(1, 3) = m_RosterStats(1, intCounter)
                intDefTally = intDefTally + m_OnCourt(1, 3).Rating_Defender
            ElseIf m_Roster(1, intCounter).PlayerID = m_Teams(1).Depth_PF1 Then
                m_OnCourt(1, 4) = m_Roster(1, intCounter)
                m_OnCourt(1, 4).DefendedBy = 4
                m_OnCourtStats(1, 4) = m_RosterStats(1, intCounter)
                intDefTally = intDefTally + m_OnCourt(1, 4).Rating_Defender
            ElseIf m_Roster(1, intCounter).PlayerID = m_Teams(1).Depth_C1 Then
                m_OnCourt(1, 5) = m_Roster(1, intCounter)
                m_OnCourt(1, 5).DefendedBy = 5
                m_OnCourtStats(1, 5) = m_RosterStats(1, intCounter)
                intDefTally = intDefTally + m_OnCourt(1, 5).Rating_Defender
            End If
        Next intCounter
        m_Teams(1).TeamDefense = Int(intDefTally / 5)

        Finally
            ' Closing here runs even when a read throws. In that case the exception still
            ' propagates and the three calls after the Try block are skipped.
            FileClose(1)
        End Try

        ' These run only after the rosters and starting lineups are fully built, since they work
        ' from the state set up above.
        CheckForSubs()
        UpdateScoreboard()
        UpdateToStrategyPage()
    End Sub

End Class
