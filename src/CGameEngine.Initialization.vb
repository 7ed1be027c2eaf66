' Builds the starting state of one simulated basketball game, with the home side at index 0 and
' the visitor at 1. It resets the clock and game status, rolls a referee, copies team, coach and
' player data from TeamList, SummerTeamList, PlayerList, NonPlayerList and InjuryList into the
' per-game arrays, and adjusts player ratings. GameType picks the source: 6 reads names, rosters
' and logos from SummerTeamList, 5 reads only depth charts and substitution matrices from it, and
' other types use TeamList throughout; jerseys, colors, playbooks and coaches always come from
' TeamList. The rating passes run in a fixed order (load, scoring check, motivation and
' consistency, injury, energy), and only after them are the five starters copied into m_OnCourt.
Option Strict Off
Option Explicit On

Partial Public Class CGameEngine

#Region "Initialize"
    ''' <summary>
    ''' Reads GameType, HomeID, VisitorID, HomeJersey, VisitorJersey, HomeControl and VisitorControl
    ''' from the engine, so these must hold the game's values before the call. TeamList, and
    ''' SummerTeamList for types 5 and 6, must already hold entries for both IDs. The method ends by
    ''' calling CheckForSubs, UpdateScoreboard and UpdateToStrategyPage, so those calls see the
    ''' finished setup.
    ''' </summary>
    Public Sub Initialize()

        ' In VB.NET, Dim x, y As Short makes both variables Short. They are loop counters reused
        ' in every section, and in the starter search x is also forced to 12 to leave its loop
        ' early.
        Dim x, y As Short
        ' Home-court multiplier for the rating pass: 1.0 for the home side and 0.97 for the
        ' visitor.
        Dim TempPercent As Double
        ' InjuryBase first holds a 1 to 100 consistency roll and is then overwritten with the
        ' percentage, 94 to 106, that scales the ratings. InjuryFigure is a 1-or-2 coin that picks
        ' a downward or upward swing. Neither variable is used in the injury section.
        Dim InjuryBase, InjuryFigure As Short
        ' z serves as the inner counter for the substitution-matrix copy and later as the running
        ' sum of the starters' defender ratings.
        Dim z As Short
        ' Set when any of a team's 12 roster slots has a scoring rating of at least 65.
        Dim TopScorer As Boolean

        ' The explicit assignments below follow the status object's own Initialize, so they
        ' override whatever it set for these fields.
        m_GameStatus.Initialize()

        m_GameStatus.Quarter = 1
        ' Game types below 7 play 12-minute quarters and the rest play 10-minute ones. QSeconds is
        ' kept equal to Minutes * 60 + Seconds, which gives 720 or 600.
        If GameType < 7 Then
            m_GameStatus.Minutes = 12
            m_GameStatus.Seconds = 0
            m_GameStatus.QSeconds = 720
        Else
            m_GameStatus.Minutes = 10
            m_GameStatus.Seconds = 0
            m_GameStatus.QSeconds = 600
        End If
        ' The shot clock starts full at 24 seconds, and each side starts with six timeouts, no
        ' team fouls and no bonus.
        m_GameStatus.ShotClock = 24
        m_GameStatus.ScoreHome = 0
        m_GameStatus.ScoreAway = 0
        m_GameStatus.Possession = 0
        m_GameStatus.Defenders = 1

        m_GameStatus.TeamFoulsHome = 0
        m_GameStatus.TeamFoulsAway = 0
        m_GameStatus.HomeTimeOuts = 6
        m_GameStatus.AwayTimeOuts = 6
        m_GameStatus.BonusHome = False
        m_GameStatus.BonusAway = False
        m_GameStatus.IsStartOfGame = True
        m_GameStatus.IsEndOfGame = False
        ' The game opens in a dead-ball state that is flagged as both the start of the game and a
        ' new possession.
        m_GameStatus.IsDeadball = True
        m_GameStatus.IsTimeout = False
        m_GameStatus.PossessionArrow = 0
        m_GameStatus.BallPosition = 1
        m_GameStatus.BasketScored = False
        m_GameStatus.IsNewPossession = True

        m_GameStatus.HomeTech = False
        m_GameStatus.VisitorTech = False

        ' Slots 1 to 20 of both score arrays and slots 1 to 16 of the three location arrays are
        ' cleared. Index 0 of each array is not touched here.
        For x = 1 To 20
            m_GameStatus.HomeScore(x) = 0
            m_GameStatus.VisitorScore(x) = 0
        Next x

        For x = 1 To 16
            m_GameStatus.OffenseLocation(x) = 0
            m_GameStatus.DefenseLocation(x) = 0
            m_GameStatus.DefenseLocation2(x) = 0
        Next x

        m_GameStatus.LeadChanges = 0
        m_GameStatus.Ties = 0

        ' No shooter is selected at the start, so both values are 0.
        ShootingTeam = 0
        ShootingPlayer = 0

        m_Referee.RefID = 0
        m_Referee.RefName = "Referee"
        ' The home side gets a referee favor of 2 when its fan percentage is 90 or more, otherwise
        ' 1. The visitor's favor is always 0.
        If TeamList.Item(HomeID).TeamFansPct >= 90 Then
            m_Referee.HomeFavor = 2
        Else
            m_Referee.HomeFavor = 1
        End If
        m_Referee.VisitorFavor = 0
        ' Int(Rnd() * 20) yields 0 to 19, so Tolerance falls between 70 and 89. Int(Rnd() * 6)
        ' yields 0 to 5, so FoulRate falls between 7 and 12. Both are drawn again each time a game
        ' is set up.
        m_Referee.Tolerance = CShort(Int(Rnd() * 20) + 70)
        m_Referee.FoulRate = CShort(Int(Rnd() * 6) + 7)
        m_Referee.HomeTimesWorked = 0
        m_Referee.VisitorTimesWorked = 0
        m_Referee.HomeTechs = 0
        m_Referee.VisitorTechs = 0
        '-------------- SET UP TEAM VALUES ----------------

        m_Teams(0).TeamID = HomeID
        ' Index 0 is always the home side and index 1 the visitor. The same convention holds for
        ' m_Coaches, m_Roster, m_RosterStats, m_OnCourt and m_OnCourtStats.
        m_Teams(1).TeamID = VisitorID
        ' The three branches cover every GameType. Types below 5 or 7 and up read TeamList, type 5
        ' mixes TeamList with SummerTeamList, and type 6 relies mostly on SummerTeamList. The
        ' roster and starter sections later repeat the same split, so each team's depth chart
        ' comes from one list throughout the method.
        If (GameType < 5) Or (GameType >= 7) Then
            'set values here for non-season games
            For x = 0 To 1
                ' Initialize runs first, so any team field not assigned in this branch keeps the
                ' value it leaves.
                m_Teams(x).Initialize()
                m_Teams(x).CityName = TeamList.Item(m_Teams(x).TeamID).GetCityName
                m_Teams(x).TeamName = TeamList.Item(m_Teams(x).TeamID).GetTeamName
                m_Teams(x).Arena = TeamList.Item(m_Teams(x).TeamID).GetArena
                m_Teams(x).TeamAbbrev = TeamList.Item(m_Teams(x).TeamID).GetTeamAbbrev
                ' CShort raises an OverflowException for values outside the Short range, so these
                ' conversions assume values of at most 32767.
                m_Teams(x).Capacity = CShort(TeamList.Item(m_Teams(x).TeamID).Capacity)
                m_Teams(x).NumSuites = TeamList.Item(m_Teams(x).TeamID).ExecutiveSeats
                m_Teams(x).CityFans = TeamList.Item(m_Teams(x).TeamID).TeamFansPct
                m_Teams(x).GamesPlayed = CShort(TeamList.Item(m_Teams(x).TeamID).GamesPlayed)
                ' TotalAttendance is a Short in the team record, so a larger season total is capped.
                m_Teams(x).TotalAttendance = CShort(Math.Min(TeamList.Item(m_Teams(x).TeamID).TotalAttend, Short.MaxValue))
                m_Teams(x).TeamWins = CShort(TeamList.Item(m_Teams(x).TeamID).TeamWins)
                m_Teams(x).TeamLosses = CShort(TeamList.Item(m_Teams(x).TeamID).TeamLosses)
                m_Teams(x).NumPlayers = TeamList.Item(m_Teams(x).TeamID).NumPlayers
                'the depth chart is set up in the playerlist module.
                m_Teams(x).Depth_C1 = TeamList.Item(m_Teams(x).TeamID).GetDepthChart(5)
                ' Depth chart slots 1 to 5 hold the starters by position, from Depth_PG1 at slot 1
                ' to Depth_C1 at slot 5, and slots 6 to 12 hold the bench. The expression y - 5
                ' maps slot 6 to Depth_Bench(1) and slot 12 to Depth_Bench(7).
                m_Teams(x).Depth_PF1 = TeamList.Item(m_Teams(x).TeamID).GetDepthChart(4)
                m_Teams(x).Depth_SF1 = TeamList.Item(m_Teams(x).TeamID).GetDepthChart(3)
                m_Teams(x).Depth_SG1 = TeamList.Item(m_Teams(x).TeamID).GetDepthChart(2)
                m_Teams(x).Depth_PG1 = TeamList.Item(m_Teams(x).TeamID).GetDepthChart(1)
                For y = 6 To 12
                    m_Teams(x).Depth_Bench(y - 5) = TeamList.Item(m_Teams(x).TeamID).GetDepthChart(y)
                Next y
                ' UseCoachSetting decides, in the coach section below, whether the head coach's or
                ' the general manager's tactical settings are used.
                m_Teams(x).UseCoachSetting = TeamList.Item(m_Teams(x).TeamID).UseCoachSetting
                'assign the correct jerseys to the correct team
                If x = 0 Then
                    ' HomeJersey and VisitorJersey pick the home (0), away (1) or alternate (2)
                    ' set for either side. Any other value leaves JerseyPath and NumberColor as
                    ' m_Teams(x).Initialize left them.
                    If HomeJersey = 0 Then
                        ' The jersey path and number color are always taken as a matching pair
                        ' from the same set.
                        m_Teams(x).JerseyPath = TeamList.Item(m_Teams(x).TeamID).GetHomeJerseyPath
                        m_Teams(x).NumberColor = TeamList.Item(m_Teams(x).TeamID).HomeNoColor
                    ElseIf HomeJersey = 1 Then
                        m_Teams(x).JerseyPath = TeamList.Item(m_Teams(x).TeamID).GetAwayJerseyPath
                        m_Teams(x).NumberColor = TeamList.Item(m_Teams(x).TeamID).AwayNoColor
                    ElseIf HomeJersey = 2 Then
                        m_Teams(x).JerseyPath = TeamList.Item(m_Teams(x).TeamID).GetAltJerseyPath
                        m_Teams(x).NumberColor = TeamList.Item(m_Teams(x).TeamID).AltNoColor
                    End If
                Else
                    ' The visitor's choice is resolved the same way and independently of the home
                    ' choice, so nothing here stops both sides from picking the same set.
                    If VisitorJersey = 0 Then
                        m_Teams(x).JerseyPath = TeamList.Item(m_Teams(x).TeamID).GetHomeJerseyPath
                        m_Teams(x).NumberColor = TeamList.Item(m_Teams(x).TeamID).HomeNoColor
                    ElseIf VisitorJersey = 1 Then
                        m_Teams(x).JerseyPath = TeamList.Item(m_Teams(x).TeamID).GetAwayJerseyPath
                        m_Teams(x).NumberColor = TeamList.Item(m_Teams(x).TeamID).AwayNoColor
                    ElseIf VisitorJersey = 2 Then
                        m_Teams(x).JerseyPath = TeamList.Item(m_Teams(x).TeamID).GetAltJerseyPath
                        m_Teams(x).NumberColor = TeamList.Item(m_Teams(x).TeamID).AltNoColor
                    End If
                End If
                ' Colors and logo come from the team record whatever jersey was chosen.
                m_Teams(x).PrimeColor = TeamList.Item(m_Teams(x).TeamID).PrimeColor
                m_Teams(x).SecondColor = TeamList.Item(m_Teams(x).TeamID).SecondColor
                m_Teams(x).LogoPath = TeamList.Item(m_Teams(x).TeamID).GetLogoPath
                ' Copies the 5 by 26 substitution matrix one element at a time.
                For y = 1 To 5
                    For z = 1 To 26
                        m_Teams(x).SubMatrix(y, z) = TeamList.Item(m_Teams(x).TeamID).GetSubMatrix(y, z)
                    Next z
                Next y
                'team defense is calculated in this sub (per quarter)
                m_Teams(x).TeamDefense = 0
                ' In-game team counters start at zero. TeamDefense is recomputed at the end of
                ' this method from the five starters.
                m_Teams(x).PointsInPaint = 0
                m_Teams(x).SecondChancePoints = 0
                m_Teams(x).FastBreakPoints = 0
                m_Teams(x).BiggestLead = 0
                m_Teams(x).IntFoul = 0
                m_Teams(x).ShootThrees = 0
                m_Teams(x).LastShot = 0
                m_Teams(x).TwoForOne = 0
                m_Teams(x).LastDefense = 0
                'now make up the playbooks to be used for each team
                For y = 1 To 10
                    m_Teams(x).PlaybookUse(y) = 0
                    ' NumPlays ends as the highest slot from 1 to 10 that holds a positive play
                    ' ID, and PlayIDs is written only for such slots. For example, if slots 1, 2
                    ' and 4 are positive and slot 3 is zero, NumPlays = 4 and PlayIDs(3) is not
                    ' written here. If no slot is positive, NumPlays keeps the value the team's
                    ' Initialize set.
                    If TeamList.Item(m_Teams(x).TeamID).GetPlaybook(y) > 0 Then
                        m_Teams(x).NumPlays = y
                        m_Teams(x).PlayIDs(y) = TeamList.Item(m_Teams(x).TeamID).GetPlaybook(y)
                    End If
                Next y
            Next x
        ElseIf GameType = 5 Then
            'set values here for a regular season game
            For x = 0 To 1
                ' Regular-season games (type 5) take names, finances, record and playbook from
                ' TeamList, but the depth chart and substitution matrix from SummerTeamList under
                ' the same team ID.
                m_Teams(x).Initialize()
                m_Teams(x).CityName = TeamList.Item(m_Teams(x).TeamID).GetCityName
                m_Teams(x).TeamName = TeamList.Item(m_Teams(x).TeamID).GetTeamName
                m_Teams(x).TeamAbbrev = TeamList.Item(m_Teams(x).TeamID).GetTeamAbbrev
                m_Teams(x).Arena = TeamList.Item(m_Teams(x).TeamID).GetArena
                m_Teams(x).Capacity = CShort(TeamList.Item(m_Teams(x).TeamID).Capacity)
                m_Teams(x).NumSuites = TeamList.Item(m_Teams(x).TeamID).ExecutiveSeats
                m_Teams(x).CityFans = TeamList.Item(m_Teams(x).TeamID).TeamFansPct
                m_Teams(x).GamesPlayed = CShort(TeamList.Item(m_Teams(x).TeamID).GamesPlayed)
                m_Teams(x).TotalAttendance = CShort(Math.Min(TeamList.Item(m_Teams(x).TeamID).TotalAttend, Short.MaxValue))
                m_Teams(x).TeamWins = CShort(TeamList.Item(m_Teams(x).TeamID).TeamWins)
                m_Teams(x).TeamLosses = CShort(TeamList.Item(m_Teams(x).TeamID).TeamLosses)
                ' NumPlayers still comes from TeamList in this branch, while the depth chart below
                ' comes from SummerTeamList.
                m_Teams(x).NumPlayers = TeamList.Item(m_Teams(x).TeamID).NumPlayers
                'the depth chart is set up in the playerlist module.
                m_Teams(x).Depth_C1 = SummerTeamList.Item(m_Teams(x).TeamID).GetDepthChart(5)
                ' Uses the same slot mapping as above. This depth chart is also the one the roster
                ' loading reads for type 5.
                m_Teams(x).Depth_PF1 = SummerTeamList.Item(m_Teams(x).TeamID).GetDepthChart(4)
                m_Teams(x).Depth_SF1 = SummerTeamList.Item(m_Teams(x).TeamID).GetDepthChart(3)
                m_Teams(x).Depth_SG1 = SummerTeamList.Item(m_Teams(x).TeamID).GetDepthChart(2)
                m_Teams(x).Depth_PG1 = SummerTeamList.Item(m_Teams(x).TeamID).GetDepthChart(1)
                For y = 6 To 12
                    m_Teams(x).Depth_Bench(y - 5) = SummerTeamList.Item(m_Teams(x).TeamID).GetDepthChart(y)
                Next y
                ' The coaching flag still comes from TeamList in this branch.
                m_Teams(x).UseCoachSetting = TeamList.Item(m_Teams(x).TeamID).UseCoachSetting
                'assign the correct jerseys to the correct team
                If x = 0 Then
                    If HomeJersey = 0 Then
                        m_Teams(x).JerseyPath = TeamList.Item(m_Teams(x).TeamID).GetHomeJerseyPath
                        m_Teams(x).NumberColor = TeamList.Item(m_Teams(x).TeamID).HomeNoColor
                    ElseIf HomeJersey = 1 Then
                        m_Teams(x).JerseyPath = TeamList.Item(m_Teams(x).TeamID).GetAwayJerseyPath
                        m_Teams(x).NumberColor = TeamList.Item(m_Teams(x).TeamID).AwayNoColor
                    ElseIf HomeJersey = 2 Then
                        m_Teams(x).JerseyPath = TeamList.Item(m_Teams(x).TeamID).GetAltJerseyPath
                        m_Teams(x).NumberColor = TeamList.Item(m_Teams(x).TeamID).AltNoColor
                    End If
                Else
                    If VisitorJersey = 0 Then
                        m_Teams(x).JerseyPath = TeamList.Item(m_Teams(x).TeamID).GetHomeJerseyPath
                        m_Teams(x).NumberColor = TeamList.Item(m_Teams(x).TeamID).HomeNoColor
                    ElseIf VisitorJersey = 1 Then
                        m_Teams(x).JerseyPath = TeamList.Item(m_Teams(x).TeamID).GetAwayJerseyPath
                        m_Teams(x).NumberColor = TeamList.Item(m_Teams(x).TeamID).AwayNoColor
                    ElseIf VisitorJersey = 2 Then
                        m_Teams(x).JerseyPath = TeamList.Item(m_Teams(x).TeamID).GetAltJerseyPath
                        m_Teams(x).NumberColor = TeamList.Item(m_Teams(x).TeamID).AltNoColor
                    End If
                End If
                m_Teams(x).PrimeColor = TeamList.Item(m_Teams(x).TeamID).PrimeColor
                m_Teams(x).SecondColor = TeamList.Item(m_Teams(x).TeamID).SecondColor
                m_Teams(x).LogoPath = TeamList.Item(m_Teams(x).TeamID).GetLogoPath
                ' Substitution patterns come from SummerTeamList, matching the depth chart loaded
                ' above.
                For y = 1 To 5
                    For z = 1 To 26
                        m_Teams(x).SubMatrix(y, z) = SummerTeamList.Item(m_Teams(x).TeamID).GetSubMatrix(y, z)
                    Next z
                Next y
                'team defense is calculated in this sub (per quarter)
                m_Teams(x).TeamDefense = 0
                m_Teams(x).PointsInPaint = 0
                m_Teams(x).SecondChancePoints = 0
                m_Teams(x).FastBreakPoints = 0
                m_Teams(x).BiggestLead = 0
                m_Teams(x).IntFoul = 0
                m_Teams(x).ShootThrees = 0
                m_Teams(x).LastShot = 0
                m_Teams(x).TwoForOne = 0
                m_Teams(x).LastDefense = 0
                'now make up the playbooks to be used for each team
                For y = 1 To 10
                    m_Teams(x).PlaybookUse(y) = 0
                    If TeamList.Item(m_Teams(x).TeamID).GetPlaybook(y) > 0 Then
                        m_Teams(x).NumPlays = y
                        m_Teams(x).PlayIDs(y) = TeamList.Item(m_Teams(x).TeamID).GetPlaybook(y)
                    End If
                Next y
            Next x
        ElseIf GameType = 6 Then
            'set values here for a summer league game
            For x = 0 To 1
                ' Summer-league games (type 6) take identity, roster size, depth chart, logo and
                ' substitution matrix from SummerTeamList. They set the arena to an empty string
                ' and zero the ticket, suite, attendance and win-loss fields.
                m_Teams(x).Initialize()
                m_Teams(x).CityName = SummerTeamList.Item(m_Teams(x).TeamID).GetCityName
                m_Teams(x).TeamName = SummerTeamList.Item(m_Teams(x).TeamID).GetTeamName
                m_Teams(x).TeamAbbrev = SummerTeamList.Item(m_Teams(x).TeamID).GetTeamAbbrev
                m_Teams(x).Arena = ""
                m_Teams(x).Capacity = 0
                m_Teams(x).TicketPriceFloor = 0
                m_Teams(x).TicketPriceLower = 0
                m_Teams(x).TicketPriceUpper = 0
                m_Teams(x).TicketPriceCheap = 0
                m_Teams(x).NumSuites = 0
                m_Teams(x).SuitePrice = 0
                m_Teams(x).CityFans = 0
                m_Teams(x).GamesPlayed = 0
                m_Teams(x).TotalAttendance = 0
                m_Teams(x).TeamWins = 0
                m_Teams(x).TeamLosses = 0
                m_Teams(x).NumPlayers = SummerTeamList.Item(m_Teams(x).TeamID).NumPlayers
                'the depth chart is set up in the playerlist module.
                m_Teams(x).Depth_C1 = SummerTeamList.Item(m_Teams(x).TeamID).GetDepthChart(5)
                m_Teams(x).Depth_PF1 = SummerTeamList.Item(m_Teams(x).TeamID).GetDepthChart(4)
                m_Teams(x).Depth_SF1 = SummerTeamList.Item(m_Teams(x).TeamID).GetDepthChart(3)
                m_Teams(x).Depth_SG1 = SummerTeamList.Item(m_Teams(x).TeamID).GetDepthChart(2)
                m_Teams(x).Depth_PG1 = SummerTeamList.Item(m_Teams(x).TeamID).GetDepthChart(1)
                For y = 6 To 12
                    m_Teams(x).Depth_Bench(y - 5) = SummerTeamList.Item(m_Teams(x).TeamID).GetDepthChart(y)
                Next y
                ' Summer teams always use the head coach's tactical settings rather than the
                ' general manager's.
                m_Teams(x).UseCoachSetting = True
                'assign the correct jerseys to the correct team
                If x = 0 Then
                    If HomeJersey = 0 Then
                        ' Jerseys, colors and playbooks are still read from TeamList under the
                        ' same team ID.
                        m_Teams(x).JerseyPath = TeamList.Item(m_Teams(x).TeamID).GetHomeJerseyPath
                        m_Teams(x).NumberColor = TeamList.Item(m_Teams(x).TeamID).HomeNoColor
                    ElseIf HomeJersey = 1 Then
                        m_Teams(x).JerseyPath = TeamList.Item(m_Teams(x).TeamID).GetAwayJerseyPath
                        m_Teams(x).NumberColor = TeamList.Item(m_Teams(x).TeamID).AwayNoColor
                    ElseIf HomeJersey = 2 Then
                        m_Teams(x).JerseyPath = TeamList.Item(m_Teams(x).TeamID).GetAltJerseyPath
                        m_Teams(x).NumberColor = TeamList.Item(m_Teams(x).TeamID).AltNoColor
                    End If
                Else
                    If VisitorJersey = 0 Then
                        m_Teams(x).JerseyPath = TeamList.Item(m_Teams(x).TeamID).GetHomeJerseyPath
                        m_Teams(x).NumberColor = TeamList.Item(m_Teams(x).TeamID).HomeNoColor
                    ElseIf VisitorJersey = 1 Then
                        m_Teams(x).JerseyPath = TeamList.Item(m_Teams(x).TeamID).GetAwayJerseyPath
                        m_Teams(x).NumberColor = TeamList.Item(m_Teams(x).TeamID).AwayNoColor
                    ElseIf VisitorJersey = 2 Then
                        m_Teams(x).JerseyPath = TeamList.Item(m_Teams(x).TeamID).GetAltJerseyPath
                        m_Teams(x).NumberColor = TeamList.Item(m_Teams(x).TeamID).AltNoColor
                    End If
                End If
                m_Teams(x).PrimeColor = TeamList.Item(m_Teams(x).TeamID).PrimeColor
                m_Teams(x).SecondColor = TeamList.Item(m_Teams(x).TeamID).SecondColor
                m_Teams(x).LogoPath = SummerTeamList.Item(m_Teams(x).TeamID).GetLogoPath
                For y = 1 To 5
                    For z = 1 To 26
                        m_Teams(x).SubMatrix(y, z) = SummerTeamList.Item(m_Teams(x).TeamID).GetSubMatrix(y, z)
                    Next z
                Next y
                'team defense is calculated in this sub (per quarter)
                m_Teams(x).TeamDefense = 0
                m_Teams(x).PointsInPaint = 0
                m_Teams(x).SecondChancePoints = 0
                m_Teams(x).FastBreakPoints = 0
                m_Teams(x).BiggestLead = 0
                m_Teams(x).IntFoul = 0
                m_Teams(x).ShootThrees = 0
                m_Teams(x).LastShot = 0
                m_Teams(x).TwoForOne = 0
                m_Teams(x).LastDefense = 0
                'now make up the playbooks to be used for each team
                For y = 1 To 10
                    m_Teams(x).PlaybookUse(y) = 0
                    ' Follows the same NumPlays and PlayIDs rule as the other branches.
                    If TeamList.Item(m_Teams(x).TeamID).GetPlaybook(y) > 0 Then
                        m_Teams(x).NumPlays = y
                        m_Teams(x).PlayIDs(y) = TeamList.Item(m_Teams(x).TeamID).GetPlaybook(y)
                    End If
                Next y
            Next x
        End If

        '-------------- SET UP COACH VALUES AND SUB MATRICES ----------------
        m_Coaches(0).TeamID = HomeID
        m_Coaches(1).TeamID = VisitorID
        ' For every game type the coach is the NonPlayerList entry at TeamList's first coach ID
        ' for the team.
        For x = 0 To 1
            'set coach name, strategies and attitude
            m_Coaches(x).CoachName = NonPlayerList.Item(TeamList.Item(m_Teams(x).TeamID).GetCoachID(1)).GetFirstName & " " & _
              NonPlayerList.Item(TeamList.Item(m_Teams(x).TeamID).GetCoachID(1)).GetLastName
            m_Coaches(x).Strategy = NonPlayerList.Item(TeamList.Item(m_Teams(x).TeamID).GetCoachID(1)).GetStrategy(1)
            ' CoachAttitude is Personality - 1 and Temper below is 11 - Personality, so the two
            ' move in opposite directions. For example, Personality 3 gives an attitude of 2 and a
            ' temper of 8.
            m_Coaches(x).CoachAttitude = CShort(NonPlayerList.Item(TeamList.Item(m_Teams(x).TeamID).GetCoachID(1)).Personality - 1)
            ' A strategy of 90 or more adds 2, 80 to 89 adds 1, and anything lower adds 0. For
            ' example, a strategy of 85 gives 1.
            If m_Coaches(x).Strategy >= 90 Then
                m_Coaches(x).StrategyAddition = 2
            ElseIf m_Coaches(x).Strategy >= 80 Then
                m_Coaches(x).StrategyAddition = 1
            Else
                m_Coaches(x).StrategyAddition = 0
            End If
            'coach picture, temper, and sub patterns
            m_Coaches(x).CoachPhoto = NonPlayerList.Item(TeamList.Item(m_Teams(x).TeamID).GetCoachID(1)).GetNonPlayerPhoto
            m_Coaches(x).Temper = CShort(11 - NonPlayerList.Item(TeamList.Item(m_Teams(x).TeamID).GetCoachID(1)).Personality)
            ' With UseCoachSetting, the rebounding, defense intensity, full-court, pace and zone
            ' settings come from the head coach. Otherwise they come from the NonPlayerList entry
            ' at the team's GMID.
            If m_Teams(x).UseCoachSetting = True Then
                m_Coaches(x).CrashDefReb = NonPlayerList.Item(TeamList.Item(m_Teams(x).TeamID).GetCoachID(1)).CrashDefReb
                m_Coaches(x).CrashOffReb = NonPlayerList.Item(TeamList.Item(m_Teams(x).TeamID).GetCoachID(1)).CrashOffReb
                m_Coaches(x).DefIntensity = NonPlayerList.Item(TeamList.Item(m_Teams(x).TeamID).GetCoachID(1)).DefIntesity
                m_Coaches(x).FullCtD = NonPlayerList.Item(TeamList.Item(m_Teams(x).TeamID).GetCoachID(1)).FullCtD
                m_Coaches(x).OffPace = NonPlayerList.Item(TeamList.Item(m_Teams(x).TeamID).GetCoachID(1)).OffPace
                m_Coaches(x).ZoneD = NonPlayerList.Item(TeamList.Item(m_Teams(x).TeamID).GetCoachID(1)).ZoneD
            Else
                m_Coaches(x).CrashDefReb = NonPlayerList.Item(TeamList.Item(m_Teams(x).TeamID).GMID).CrashDefReb
                m_Coaches(x).CrashOffReb = NonPlayerList.Item(TeamList.Item(m_Teams(x).TeamID).GMID).CrashOffReb
                m_Coaches(x).DefIntensity = NonPlayerList.Item(TeamList.Item(m_Teams(x).TeamID).GMID).DefIntesity
                m_Coaches(x).FullCtD = NonPlayerList.Item(TeamList.Item(m_Teams(x).TeamID).GMID).FullCtD
                m_Coaches(x).OffPace = NonPlayerList.Item(TeamList.Item(m_Teams(x).TeamID).GMID).OffPace
                m_Coaches(x).ZoneD = NonPlayerList.Item(TeamList.Item(m_Teams(x).TeamID).GMID).ZoneD
            End If
        Next x

        '-------------- SET UP PLAYER VALUES ----------------
        For x = 0 To 1
            ' y runs over the 12 depth chart slots, so m_Roster(x, y) keeps depth chart order:
            ' slots 1 to 5 hold the listed starters and slots 6 to 12 the bench.
            For y = 1 To 12
                ' TP is reassigned for each filled slot and cleared once its values are copied.
                Dim TP As clsPlayer
                'determine whether we are playing a game with a summer league team
                If (GameType < 5) Or (GameType >= 7) Then
                    'check to see if there is a valid player ID
                    If TeamList.Item(m_Teams(x).TeamID).GetDepthChart(y) > 0 Then
                        ' A depth entry of 0 or less marks an empty slot, which the Else below
                        ' handles.
                        TP = PlayerList.Item(TeamList.Item(m_Teams(x).TeamID).GetDepthChart(y))
                        m_Roster(x, y).PlayerID = TP.PlayerID
                        m_Roster(x, y).FirstName = TP.GetFirstName
                        m_Roster(x, y).LastName = TP.GetLastName
                        m_Roster(x, y).PlayerName = TP.GetFirstName & " " & TP.GetLastName
                        m_Roster(x, y).Age = TP.Age
                        ' Players whose TeamID is 48 or less read experience index 1, and all
                        ' others read index 2.
                        If TP.TeamID <= 48 Then
                            m_Roster(x, y).Experience = CShort(TP.GetExperience(1))
                        Else
                            m_Roster(x, y).Experience = CShort(TP.GetExperience(2))
                        End If
                        m_Roster(x, y).Position = TP.Position
                        m_Roster(x, y).JerseyNumber = TP.JerseyNum
                        m_Roster(x, y).DisplayHeight = TP.GetDisplayHeight
                        m_Roster(x, y).Height = TP.Height
                        m_Roster(x, y).Weight = TP.Weight
                        ' A weighted 65/25/10 mix of three attitude values, floored. For example,
                        ' 80, 60 and 40 give 52 + 15 + 4 = 71.
                        m_Roster(x, y).Attitude = Int((TP.AttitudeT * 0.65) + (TP.AttitudeC * 0.25) + (TP.AttitudeO * 0.1))
                        m_Roster(x, y).Motivation = CShort(TP.Motivation)
                        m_Roster(x, y).Rhythm = TP.Rhythm
                        m_Roster(x, y).Consistency = TP.Consistency
                        m_Roster(x, y).DepthPG = TP.DepthPG
                        m_Roster(x, y).DepthSG = TP.DepthSG
                        m_Roster(x, y).DepthSF = TP.DepthSF
                        m_Roster(x, y).DepthPF = TP.DepthPF
                        m_Roster(x, y).DepthC = TP.DepthC
                        m_Roster(x, y).Durability = TP.Durability
                        ' Shot preferences read index 2, while the skill ratings below read index
                        ' 1.
                        m_Roster(x, y).Rating_PrefDunk = TP.GetPrefDunk(2)
                        m_Roster(x, y).Rating_PrefPerim = TP.GetPrefPerim(2)
                        m_Roster(x, y).Rating_PrefJumper = TP.GetPrefJumper(2)
                        m_Roster(x, y).Rating_PrefDrive = TP.GetPrefDrive(2)
                        m_Roster(x, y).Rating_PrefPost = TP.GetPrefPost(2)
                        m_Roster(x, y).Rating_FGD = TP.GetFGD(1)
                        m_Roster(x, y).Rating_FGI = TP.GetFGI(1)
                        m_Roster(x, y).Rating_FGJ = TP.GetFGJ(1)
                        ' Int(Rnd() * 5) - 2 adds a random -2 to +2 to the free-throw rating, and
                        ' any result of 100 or more is lowered to 99. For example, a base of 98
                        ' plus 2 becomes 99.
                        m_Roster(x, y).Rating_FT = CShort(TP.GetFT(1) + (Int(Rnd() * 5) - 2))
                        If m_Roster(x, y).Rating_FT >= 100 Then m_Roster(x, y).Rating_FT = 99
                        m_Roster(x, y).Rating_3PT = TP.GetFG3(1)
                        m_Roster(x, y).Rating_Scoring = TP.GetScoring(1)
                        m_Roster(x, y).Rating_Passing = TP.GetPassing(1)
                        m_Roster(x, y).Rating_Handling = TP.GetHandling(1)
                        m_Roster(x, y).Rating_OReb = TP.GetOReb(1)
                        m_Roster(x, y).Rating_DReb = TP.GetDReb(1)
                        m_Roster(x, y).Rating_Block = TP.GetBlock(1)
                        m_Roster(x, y).Rating_Steal = TP.GetSteal(1)
                        m_Roster(x, y).Rating_Discipline = TP.GetDiscipline(1)
                        m_Roster(x, y).Rating_DrawFoul = TP.GetDrawFoul(1)
                        m_Roster(x, y).Rating_Endurance = TP.Endurance
                        m_Roster(x, y).Rating_IQ = TP.GetBballIQ(1)
                        m_Roster(x, y).Rating_Defender = TP.GetDefender(1)
                        ' Game type 0 starts every player at 100 energy and 100 max health. Other
                        ' types use the player's EnduranceMax for both, which the injury section
                        ' may lower.
                        If GameType = 0 Then
                            m_Roster(x, y).Rating_CurrentEnergy = 100
                            m_Roster(x, y).Rating_MaxHealth = 100
                        Else
                            m_Roster(x, y).Rating_CurrentEnergy = TP.EnduranceMax
                            m_Roster(x, y).Rating_MaxHealth = TP.EnduranceMax
                        End If
                        ' The injury ID, time, day and length are copied so the injury pass below
                        ' can scale ratings from the roster entry alone.
                        m_Roster(x, y).InjuryID = TP.InjuryID
                        m_Roster(x, y).TimeInjured = TP.TimeInjured
                        m_Roster(x, y).DayInjured = TP.DayInjured
                        m_Roster(x, y).TotalInjury = TP.InjuryLength
                        ' Each player record is stamped with the league's current game date.
                        m_Roster(x, y).Today = League.GameDate
                        ' SubOut is the threshold that the energy section compares an injured
                        ' player's max health against.
                        m_Roster(x, y).SubOut = TP.SubOut
                        m_Roster(x, y).IsOutOfGame = False
                        m_Roster(x, y).Ejected = False
                        m_Roster(x, y).Doubled = 0

                        m_Roster(x, y).Photo = TP.GetPhoto

                        TP = Nothing
                    Else
                        ' For an empty slot, only PlayerID and IsOutOfGame are set. The slot's
                        ' other fields keep whatever m_Roster held before this call, and the later
                        ' rating passes still run over it.
                        m_Roster(x, y).PlayerID = 0
                        m_Roster(x, y).IsOutOfGame = True
                    End If
                Else
                    'check to see if there is a valid player ID
                    If SummerTeamList.Item(m_Teams(x).TeamID).GetDepthChart(y) > 0 Then
                        ' Types 5 and 6 read the depth chart from SummerTeamList but the player
                        ' records from the shared PlayerList.
                        TP = PlayerList.Item(SummerTeamList.Item(m_Teams(x).TeamID).GetDepthChart(y))
                        m_Roster(x, y).PlayerID = TP.PlayerID
                        m_Roster(x, y).FirstName = TP.GetFirstName
                        m_Roster(x, y).LastName = TP.GetLastName
                        m_Roster(x, y).PlayerName = TP.GetFirstName & " " & TP.GetLastName
                        m_Roster(x, y).Age = TP.Age
                        ' In this branch, experience always reads index 1, whatever the player's
                        ' TeamID.
                        m_Roster(x, y).Experience = CShort(TP.GetExperience(1))
                        m_Roster(x, y).Position = TP.Position
                        m_Roster(x, y).JerseyNumber = TP.JerseyNum
                        m_Roster(x, y).DisplayHeight = TP.GetDisplayHeight
                        m_Roster(x, y).Height = TP.Height
                        m_Roster(x, y).Weight = TP.Weight
                        m_Roster(x, y).Motivation = CShort(TP.Motivation)
                        m_Roster(x, y).Rhythm = TP.Rhythm
                        m_Roster(x, y).Consistency = TP.Consistency
                        m_Roster(x, y).DepthPG = TP.DepthPG
                        m_Roster(x, y).DepthSG = TP.DepthSG
                        m_Roster(x, y).DepthSF = TP.DepthSF
                        m_Roster(x, y).DepthPF = TP.DepthPF
                        m_Roster(x, y).DepthC = TP.DepthC
                        m_Roster(x, y).Durability = TP.Durability

                        m_Roster(x, y).Rating_PrefDunk = TP.GetPrefDunk(2)
                        m_Roster(x, y).Rating_PrefPerim = TP.GetPrefPerim(2)
                        m_Roster(x, y).Rating_PrefJumper = TP.GetPrefJumper(2)
                        m_Roster(x, y).Rating_PrefDrive = TP.GetPrefDrive(2)
                        m_Roster(x, y).Rating_PrefPost = TP.GetPrefPost(2)

                        m_Roster(x, y).Rating_FGD = TP.GetFGD(1)
                        m_Roster(x, y).Rating_FGI = TP.GetFGI(1)
                        m_Roster(x, y).Rating_FGJ = TP.GetFGJ(1)
                        ' Applies the same -2 to +2 free-throw jitter and 99 cap as above.
                        m_Roster(x, y).Rating_FT = CShort(TP.GetFT(1) + (Int(Rnd() * 5) - 2))
                        If m_Roster(x, y).Rating_FT >= 100 Then m_Roster(x, y).Rating_FT = 99
                        m_Roster(x, y).Rating_3PT = TP.GetFG3(1)
                        m_Roster(x, y).Rating_Scoring = TP.GetScoring(1)
                        m_Roster(x, y).Rating_Passing = TP.GetPassing(1)
                        m_Roster(x, y).Rating_Handling = TP.GetHandling(1)
                        m_Roster(x, y).Rating_OReb = TP.GetOReb(1)
                        m_Roster(x, y).Rating_DReb = TP.GetDReb(1)
                        m_Roster(x, y).Rating_Block = TP.GetBlock(1)
                        m_Roster(x, y).Rating_Steal = TP.GetSteal(1)
                        m_Roster(x, y).Rating_Discipline = TP.GetDiscipline(1)
                        m_Roster(x, y).Rating_DrawFoul = TP.GetDrawFoul(1)
                        m_Roster(x, y).Rating_Endurance = TP.Endurance
                        m_Roster(x, y).Rating_IQ = TP.GetBballIQ(1)
                        m_Roster(x, y).Rating_Defender = TP.GetDefender(1)
                        ' In this branch, energy and max health both start at EnduranceMax.
                        m_Roster(x, y).Rating_CurrentEnergy = TP.EnduranceMax
                        m_Roster(x, y).Rating_MaxHealth = TP.EnduranceMax
                        m_Roster(x, y).InjuryID = TP.InjuryID
                        m_Roster(x, y).TimeInjured = TP.TimeInjured
                        m_Roster(x, y).DayInjured = TP.DayInjured
                        m_Roster(x, y).TotalInjury = TP.InjuryLength
                        m_Roster(x, y).Today = League.GameDate
                        m_Roster(x, y).SubOut = TP.SubOut
                        m_Roster(x, y).IsOutOfGame = False
                        m_Roster(x, y).Ejected = False
                        m_Roster(x, y).Doubled = 0

                        m_Roster(x, y).Photo = TP.GetPhoto

                        TP = Nothing
                    Else
                        m_Roster(x, y).PlayerID = 0
                        m_Roster(x, y).IsOutOfGame = True
                    End If
                End If

                'now that the "m_Roster" array is filled, so move the data from
                'm_Roster to m_RosterStats
                m_RosterStats(x, y).PlayerID = m_Roster(x, y).PlayerID
                ' Every slot, empty ones included, gets a stats record with the same PlayerID and
                ' all counters at zero. The starters' records are copied into m_OnCourtStats
                ' later.
                m_RosterStats(x, y).SeasonID = 0
                m_RosterStats(x, y).GamesPlayedIn = 0
                m_RosterStats(x, y).GamesStarted = 0
                m_RosterStats(x, y).SecondsPlayed = 0
                m_RosterStats(x, y).FGA = 0
                m_RosterStats(x, y).FGM = 0
                m_RosterStats(x, y).FTA = 0
                m_RosterStats(x, y).FTM = 0
                m_RosterStats(x, y).FGA3 = 0
                m_RosterStats(x, y).FGM3 = 0
                m_RosterStats(x, y).Points = 0
                m_RosterStats(x, y).Assists = 0
                m_RosterStats(x, y).ORebs = 0
                m_RosterStats(x, y).DRebs = 0
                m_RosterStats(x, y).Steals = 0
                m_RosterStats(x, y).Blocks = 0
                m_RosterStats(x, y).Turnovers = 0
                m_RosterStats(x, y).Fouls = 0
                m_RosterStats(x, y).FGIA = 0
                m_RosterStats(x, y).FGIM = 0
                m_RosterStats(x, y).FGJA = 0
                m_RosterStats(x, y).FGJM = 0
                m_RosterStats(x, y).Touches = 0
                m_RosterStats(x, y).OnFloor = 0
                m_RosterStats(x, y).OffFloor = 0
                m_RosterStats(x, y).DrivesFaced = 0
                m_RosterStats(x, y).DrivesStopped = 0
                m_RosterStats(x, y).ShotsFaced = 0
                m_RosterStats(x, y).PointsAllowed = 0
                m_RosterStats(x, y).TOForced = 0
                m_RosterStats(x, y).Charges = 0
                m_RosterStats(x, y).Techs = 0
            Next y
        Next x

        ' Only types below 5 or 7 and up get this check. A team with no slot rated 65 or more in
        ' scoring loses 5 scoring points on every slot, and its jump-shot and three-point ratings
        ' are scaled by 0.9 and floored. For example, FGJ 55 becomes Int(49.5) = 49. The check
        ' runs before the consistency pass, so that pass works from the reduced values.
        If (GameType < 5) Or (GameType >= 7) Then
            For x = 0 To 1
                TopScorer = False
                For y = 1 To 12
                    ' Empty slots are checked too, using whatever scoring rating they hold.
                    If m_Roster(x, y).Rating_Scoring >= 65 Then
                        TopScorer = True
                    End If
                Next y
                If TopScorer = False Then
                    'this team doesn't have anyone with a high enough score ratings, so take points away from everyone
                    For y = 1 To 12
                        m_Roster(x, y).Rating_Scoring = m_Roster(x, y).Rating_Scoring - 5
                        'now adjust FGJ and 3pt FG to take shooting off the two reduced ones
                        m_Roster(x, y).Rating_FGJ = Int(m_Roster(x, y).Rating_FGJ * 0.9)
                        m_Roster(x, y).Rating_3PT = Int(m_Roster(x, y).Rating_3PT * 0.9)
                    Next y
                End If
            Next x
        End If

        For x = 0 To 1
            If x = 0 Then
                ' The visitor's ratings are scaled by 0.97 before rhythm and the consistency roll
                ' are applied.
                TempPercent = 1.0#
            Else
                TempPercent = 0.97
            End If
            For y = 1 To 12
                'refresh the motivation ratings first
                If m_Roster(x, y).Motivation = 100 Then
                    ' Motivation is remapped to a percentage used below. Exactly 100 becomes 102,
                    ' 95 and above becomes 100, 90-94 becomes 99, 85-89 becomes 98, 80-84 becomes
                    ' 96, 75-79 becomes 94, and below 75 becomes 92. The exact-100 test comes
                    ' first so the 95-and-up case does not catch it, and values above 100 fall
                    ' into that case and become 100.
                    m_Roster(x, y).Motivation = 102
                ElseIf m_Roster(x, y).Motivation >= 95 Then
                    m_Roster(x, y).Motivation = 100
                ElseIf m_Roster(x, y).Motivation >= 90 And m_Roster(x, y).Motivation < 95 Then
                    m_Roster(x, y).Motivation = 99
                ElseIf m_Roster(x, y).Motivation >= 85 And m_Roster(x, y).Motivation < 90 Then
                    m_Roster(x, y).Motivation = 98
                ElseIf m_Roster(x, y).Motivation >= 80 And m_Roster(x, y).Motivation < 85 Then
                    m_Roster(x, y).Motivation = 96
                ElseIf m_Roster(x, y).Motivation >= 75 And m_Roster(x, y).Motivation < 80 Then
                    m_Roster(x, y).Motivation = 94
                ElseIf m_Roster(x, y).Motivation < 75 Then
                    m_Roster(x, y).Motivation = 92
                End If

                'now adjust the ratings based on the consistency
                InjuryBase = CShort(Int((100 * Rnd()) + 1))
                ' The roll runs from 1 to 100. A roll at or under Consistency keeps InjuryBase at
                ' 100 and leaves the ratings unscaled, so a player with a consistency of 100 never
                ' swings.
                If InjuryBase <= m_Roster(x, y).Consistency Then
                    InjuryBase = 100
                Else
                    ' Int(2 * Rnd() + 1) gives 1 or 2 with equal odds, and 1 selects the downward
                    ' swing.
                    InjuryFigure = CShort(Int((2 * Rnd()) + 1))
                    ' The gap between the roll and Consistency sets the size of the swing: under
                    ' 10 gives 98 or 102, 10 to 19 gives 96 or 104, and 20 or more gives 94 or
                    ' 106. For example, Consistency 70 with a roll of 85 has a gap of 15 and
                    ' yields 96 or 104.
                    If (InjuryBase - m_Roster(x, y).Consistency) < 10 Then
                        If InjuryFigure = 1 Then
                            InjuryBase = 98
                        Else
                            InjuryBase = 102
                        End If
                    ElseIf (InjuryBase - m_Roster(x, y).Consistency) >= 10 And (InjuryBase - m_Roster(x, y).Consistency) < 20 Then
                        If InjuryFigure = 1 Then
                            InjuryBase = 96
                        Else
                            InjuryBase = 104
                        End If
                    Else
                        If InjuryFigure = 1 Then
                            InjuryBase = 94
                        Else
                            InjuryBase = 106
                        End If
                    End If
                End If
                ' Each rating becomes Int((rating * TempPercent * factor + Rhythm / 10) *
                ' InjuryBase / 100), where factor is 1 for these five shooting ratings. For
                ' example, visitor FGJ 60 with Rhythm 50 and InjuryBase 104: 60 * 0.97 = 58.2,
                ' plus 5 = 63.2, times 1.04 = 65.73, floored to 65.
                m_Roster(x, y).Rating_FGD = Int(((m_Roster(x, y).Rating_FGD * TempPercent * 1) + (m_Roster(x, y).Rhythm / 10)) * InjuryBase / 100)
                m_Roster(x, y).Rating_FGI = Int(((m_Roster(x, y).Rating_FGI * TempPercent * 1) + (m_Roster(x, y).Rhythm / 10)) * InjuryBase / 100)
                m_Roster(x, y).Rating_FGJ = Int(((m_Roster(x, y).Rating_FGJ * TempPercent * 1) + (m_Roster(x, y).Rhythm / 10)) * InjuryBase / 100)
                m_Roster(x, y).Rating_FT = Int(((m_Roster(x, y).Rating_FT * TempPercent * 1) + (m_Roster(x, y).Rhythm / 10)) * InjuryBase / 100)
                m_Roster(x, y).Rating_3PT = Int(((m_Roster(x, y).Rating_3PT * TempPercent * 1) + (m_Roster(x, y).Rhythm / 10)) * InjuryBase / 100)
                ' The remaining ratings also multiply by Motivation / 100 from the remap above.
                ' For example, home Scoring 70 with motivation 98, Rhythm 30 and InjuryBase 100:
                ' 68.6 + 3 = 71.6, floored to 71. Endurance, draw-foul and the preference ratings
                ' are left as loaded.
                m_Roster(x, y).Rating_Scoring = Int(((m_Roster(x, y).Rating_Scoring * TempPercent * (m_Roster(x, y).Motivation / 100)) + (m_Roster(x, y).Rhythm / 10)) * InjuryBase / 100)
                m_Roster(x, y).Rating_Passing = Int(((m_Roster(x, y).Rating_Passing * TempPercent * (m_Roster(x, y).Motivation / 100)) + (m_Roster(x, y).Rhythm / 10)) * InjuryBase / 100)
                m_Roster(x, y).Rating_Handling = Int(((m_Roster(x, y).Rating_Handling * TempPercent * (m_Roster(x, y).Motivation / 100)) + (m_Roster(x, y).Rhythm / 10)) * InjuryBase / 100)
                m_Roster(x, y).Rating_OReb = Int(((m_Roster(x, y).Rating_OReb * TempPercent * (m_Roster(x, y).Motivation / 100)) + (m_Roster(x, y).Rhythm / 10)) * InjuryBase / 100)
                m_Roster(x, y).Rating_DReb = Int(((m_Roster(x, y).Rating_DReb * TempPercent * (m_Roster(x, y).Motivation / 100)) + (m_Roster(x, y).Rhythm / 10)) * InjuryBase / 100)
                m_Roster(x, y).Rating_Block = Int(((m_Roster(x, y).Rating_Block * TempPercent * (m_Roster(x, y).Motivation / 100)) + (m_Roster(x, y).Rhythm / 10)) * InjuryBase / 100)
                m_Roster(x, y).Rating_Steal = Int(((m_Roster(x, y).Rating_Steal * TempPercent * (m_Roster(x, y).Motivation / 100)) + (m_Roster(x, y).Rhythm / 10)) * InjuryBase / 100)
                m_Roster(x, y).Rating_Discipline = Int(((m_Roster(x, y).Rating_Discipline * TempPercent * (m_Roster(x, y).Motivation / 100)) + (m_Roster(x, y).Rhythm / 10)) * InjuryBase / 100)
                m_Roster(x, y).Rating_Defender = Int(((m_Roster(x, y).Rating_Defender * TempPercent * (m_Roster(x, y).Motivation / 100)) + (m_Roster(x, y).Rhythm / 10)) * InjuryBase / 100)
                m_Roster(x, y).Rating_IQ = Int(((m_Roster(x, y).Rating_IQ * TempPercent * (m_Roster(x, y).Motivation / 100)) + (m_Roster(x, y).Rhythm / 10)) * InjuryBase / 100)
            Next y
        Next x

        '------------------- HANDLE INJURIES ------------------------
        For x = 0 To 1
            ' The injury pass runs after the consistency pass, so its percentages scale ratings
            ' that are already adjusted.
            For y = 1 To 12
                'first we look to apply injury penalties to those that have already been hurt
                'as we go through each player, look at their m_Roster().InjuryID to see if anything has happened
                If m_Roster(x, y).InjuryID > 0 Then
                    'now determine if the full penalties should be placed on the player, or if it should be handled gradually
                    If m_Roster(x, y).TimeInjured / m_Roster(x, y).TotalInjury >= 0.5 Then
                        ' InjuryID indexes InjuryList. When the ratio of TimeInjured to
                        ' TotalInjury is 0.5 or more, each rating is multiplied by the injury's
                        ' effect percentage and floored; for example, an effect of 80 turns 70
                        ' into 56. Shooting, free-throw and three-point ratings share EffShooting,
                        ' both rebound ratings share EffRebounding, and endurance and max health
                        ' share EffEndurance. IQ and discipline are not scaled.
                        m_Roster(x, y).Rating_FGD = Int((m_Roster(x, y).Rating_FGD * (InjuryList.Item(m_Roster(x, y).InjuryID).EffShooting / 100)))
                        m_Roster(x, y).Rating_FGI = Int((m_Roster(x, y).Rating_FGI * (InjuryList.Item(m_Roster(x, y).InjuryID).EffShooting / 100)))
                        m_Roster(x, y).Rating_FGJ = Int((m_Roster(x, y).Rating_FGJ * (InjuryList.Item(m_Roster(x, y).InjuryID).EffShooting / 100)))
                        m_Roster(x, y).Rating_FT = Int((m_Roster(x, y).Rating_FT * (InjuryList.Item(m_Roster(x, y).InjuryID).EffShooting / 100)))
                        m_Roster(x, y).Rating_3PT = Int((m_Roster(x, y).Rating_3PT * (InjuryList.Item(m_Roster(x, y).InjuryID).EffShooting / 100)))
                        m_Roster(x, y).Rating_Scoring = Int((m_Roster(x, y).Rating_Scoring * (InjuryList.Item(m_Roster(x, y).InjuryID).EffScoring / 100)))
                        m_Roster(x, y).Rating_Passing = Int((m_Roster(x, y).Rating_Passing * (InjuryList.Item(m_Roster(x, y).InjuryID).EffPassing / 100)))
                        m_Roster(x, y).Rating_Handling = Int((m_Roster(x, y).Rating_Handling * (InjuryList.Item(m_Roster(x, y).InjuryID).EffHandling / 100)))
                        m_Roster(x, y).Rating_OReb = Int((m_Roster(x, y).Rating_OReb * (InjuryList.Item(m_Roster(x, y).InjuryID).EffRebounding / 100)))
                        m_Roster(x, y).Rating_DReb = Int((m_Roster(x, y).Rating_DReb * (InjuryList.Item(m_Roster(x, y).InjuryID).EffRebounding / 100)))
                        m_Roster(x, y).Rating_Block = Int((m_Roster(x, y).Rating_Block * (InjuryList.Item(m_Roster(x, y).InjuryID).EffBlocking / 100)))
                        m_Roster(x, y).Rating_Steal = Int((m_Roster(x, y).Rating_Steal * (InjuryList.Item(m_Roster(x, y).InjuryID).EffStealing / 100)))
                        m_Roster(x, y).Rating_Defender = Int((m_Roster(x, y).Rating_Defender * (InjuryList.Item(m_Roster(x, y).InjuryID).EffDefense / 100)))
                        m_Roster(x, y).Rating_Endurance = Int((m_Roster(x, y).Rating_Endurance * (InjuryList.Item(m_Roster(x, y).InjuryID).EffEndurance / 100)))
                        m_Roster(x, y).Rating_MaxHealth = Int((m_Roster(x, y).Rating_MaxHealth * (InjuryList.Item(m_Roster(x, y).InjuryID).EffEndurance / 100)))
                    Else
                        'we'll apply half penalties right away, in this case because the player is still injured greater than 50%
                        m_Roster(x, y).Rating_FGD = Int((m_Roster(x, y).Rating_FGD * (InjuryList.Item(m_Roster(x, y).InjuryID).EffShooting + ((100 - _
                        InjuryList.Item(m_Roster(x, y).InjuryID).EffShooting) * (((m_Roster(x, y).TotalInjury / 2) - m_Roster(x, y).TimeInjured) / (m_Roster(x, y).TotalInjury / 2))))) / 100)
                        ' Below that ratio the percentage is Eff + (100 - Eff) * (TotalInjury / 2
                        ' - TimeInjured) / (TotalInjury / 2). This is 100 at a TimeInjured of 0
                        ' and falls to Eff at half of TotalInjury. For example, with Eff 80,
                        ' TotalInjury 20 and TimeInjured 5: 80 + 20 * 0.5 = 90, so a rating of 70
                        ' becomes 63.
                        m_Roster(x, y).Rating_FGI = Int((m_Roster(x, y).Rating_FGI * (InjuryList.Item(m_Roster(x, y).InjuryID).EffShooting + ((100 - _
                        InjuryList.Item(m_Roster(x, y).InjuryID).EffShooting) * (((m_Roster(x, y).TotalInjury / 2) - m_Roster(x, y).TimeInjured) / (m_Roster(x, y).TotalInjury / 2))))) / 100)
                        m_Roster(x, y).Rating_FGJ = Int((m_Roster(x, y).Rating_FGJ * (InjuryList.Item(m_Roster(x, y).InjuryID).EffShooting + ((100 - _
                        InjuryList.Item(m_Roster(x, y).InjuryID).EffShooting) * (((m_Roster(x, y).TotalInjury / 2) - m_Roster(x, y).TimeInjured) / (m_Roster(x, y).TotalInjury / 2))))) / 100)
                        m_Roster(x, y).Rating_FT = Int((m_Roster(x, y).Rating_FT * (InjuryList.Item(m_Roster(x, y).InjuryID).EffShooting + ((100 - _
                        InjuryList.Item(m_Roster(x, y).InjuryID).EffShooting) * (((m_Roster(x, y).TotalInjury / 2) - m_Roster(x, y).TimeInjured) / (m_Roster(x, y).TotalInjury / 2))))) / 100)
                        m_Roster(x, y).Rating_3PT = Int((m_Roster(x, y).Rating_3PT * (InjuryList.Item(m_Roster(x, y).InjuryID).EffShooting + ((100 - _
                        InjuryList.Item(m_Roster(x, y).InjuryID).EffShooting) * (((m_Roster(x, y).TotalInjury / 2) - m_Roster(x, y).TimeInjured) / (m_Roster(x, y).TotalInjury / 2))))) / 100)
                        m_Roster(x, y).Rating_Scoring = Int((m_Roster(x, y).Rating_Scoring * (InjuryList.Item(m_Roster(x, y).InjuryID).EffScoring + ((100 - _
                        InjuryList.Item(m_Roster(x, y).InjuryID).EffScoring) * (((m_Roster(x, y).TotalInjury / 2) - m_Roster(x, y).TimeInjured) / (m_Roster(x, y).TotalInjury / 2))))) / 100)
                        m_Roster(x, y).Rating_Passing = Int((m_Roster(x, y).Rating_Passing * (InjuryList.Item(m_Roster(x, y).InjuryID).EffPassing + ((100 - _
                        InjuryList.Item(m_Roster(x, y).InjuryID).EffPassing) * (((m_Roster(x, y).TotalInjury / 2) - m_Roster(x, y).TimeInjured) / (m_Roster(x, y).TotalInjury / 2))))) / 100)
                        m_Roster(x, y).Rating_Handling = Int((m_Roster(x, y).Rating_Handling * (InjuryList.Item(m_Roster(x, y).InjuryID).EffHandling + ((100 - _
                        InjuryList.Item(m_Roster(x, y).InjuryID).EffHandling) * (((m_Roster(x, y).TotalInjury / 2) - m_Roster(x, y).TimeInjured) / (m_Roster(x, y).TotalInjury / 2))))) / 100)
                        m_Roster(x, y).Rating_OReb = Int((m_Roster(x, y).Rating_OReb * (InjuryList.Item(m_Roster(x, y).InjuryID).EffRebounding + ((100 - _
                        InjuryList.Item(m_Roster(x, y).InjuryID).EffRebounding) * (((m_Roster(x, y).TotalInjury / 2) - m_Roster(x, y).TimeInjured) / (m_Roster(x, y).TotalInjury / 2))))) / 100)
                        m_Roster(x, y).Rating_DReb = Int((m_Roster(x, y).Rating_DReb * (InjuryList.Item(m_Roster(x, y).InjuryID).EffRebounding + ((100 - _
                        InjuryList.Item(m_Roster(x, y).InjuryID).EffRebounding) * (((m_Roster(x, y).TotalInjury / 2) - m_Roster(x, y).TimeInjured) / (m_Roster(x, y).TotalInjury / 2))))) / 100)
                        m_Roster(x, y).Rating_Block = Int((m_Roster(x, y).Rating_Block * (InjuryList.Item(m_Roster(x, y).InjuryID).EffBlocking + ((100 - _
                        InjuryList.Item(m_Roster(x, y).InjuryID).EffBlocking) * (((m_Roster(x, y).TotalInjury / 2) - m_Roster(x, y).TimeInjured) / (m_Roster(x, y).TotalInjury / 2))))) / 100)
                        m_Roster(x, y).Rating_Steal = Int((m_Roster(x, y).Rating_Steal * (InjuryList.Item(m_Roster(x, y).InjuryID).EffStealing + ((100 - _
                        InjuryList.Item(m_Roster(x, y).InjuryID).EffStealing) * (((m_Roster(x, y).TotalInjury / 2) - m_Roster(x, y).TimeInjured) / (m_Roster(x, y).TotalInjury / 2))))) / 100)
                        m_Roster(x, y).Rating_Defender = Int((m_Roster(x, y).Rating_Defender * (InjuryList.Item(m_Roster(x, y).InjuryID).EffDefense + ((100 - _
                        InjuryList.Item(m_Roster(x, y).InjuryID).EffDefense) * (((m_Roster(x, y).TotalInjury / 2) - m_Roster(x, y).TimeInjured) / (m_Roster(x, y).TotalInjury / 2))))) / 100)
                        m_Roster(x, y).Rating_Endurance = Int((m_Roster(x, y).Rating_Endurance * (InjuryList.Item(m_Roster(x, y).InjuryID).EffEndurance + ((100 - _
                        InjuryList.Item(m_Roster(x, y).InjuryID).EffEndurance) * (((m_Roster(x, y).TotalInjury / 2) - m_Roster(x, y).TimeInjured) / (m_Roster(x, y).TotalInjury / 2))))) / 100)
                        m_Roster(x, y).Rating_MaxHealth = Int((m_Roster(x, y).Rating_MaxHealth * (InjuryList.Item(m_Roster(x, y).InjuryID).EffEndurance + ((100 - _
                        InjuryList.Item(m_Roster(x, y).InjuryID).EffEndurance) * (((m_Roster(x, y).TotalInjury / 2) - m_Roster(x, y).TimeInjured) / (m_Roster(x, y).TotalInjury / 2))))) / 100)
                    End If
                End If

                'now apply to each player their current energy, which will be based on
                'whether or not they are going to be subbed out of the game
                If m_Roster(x, y).InjuryID <> 0 Then
                    ' An InjuryID of exactly 55 zeroes energy and max health and marks the player
                    ' out of the game. Other nonzero IDs below 55 set energy from max health.
                    ' Players with no injury, or with an ID above 55, keep the energy set at load.
                    If m_Roster(x, y).InjuryID < 55 Then
                        'this player is injured, so check to see if he is going to be benched
                        If m_Roster(x, y).Rating_MaxHealth <= m_Roster(x, y).SubOut + 5 Then
                            'check to see if the player is on the bench or being managed by the computer
                            If (x = 0 And HomeControl = 0) Or (x = 1 And VisitorControl = 0) Then
                                'he is, so we need to adjust his max health and current energy
                                m_Roster(x, y).Rating_MaxHealth = Int(m_Roster(x, y).Rating_MaxHealth * 0.5)
                                ' Applies when max health is at or below the player's SubOut
                                ' threshold plus 5 and that side's control value is 0. Max health
                                ' is then halved and energy starts there; for example, max health
                                ' 60 with SubOut 58 satisfies 60 <= 63 and drops to 30. For a side
                                ' with a nonzero control value, energy simply equals max health.
                                m_Roster(x, y).Rating_CurrentEnergy = m_Roster(x, y).Rating_MaxHealth
                            Else
                                'this isn't an AI team, so we don't need to change the number, just need to set current energy = max health
                                m_Roster(x, y).Rating_CurrentEnergy = m_Roster(x, y).Rating_MaxHealth
                            End If
                        Else
                            ' An injured player above the threshold starts at full max health,
                            ' with the injury penalty already applied.
                            m_Roster(x, y).Rating_CurrentEnergy = m_Roster(x, y).Rating_MaxHealth
                        End If
                    ElseIf m_Roster(x, y).InjuryID = 55 Then
                        'this player has a season ending injury, so we shouldn't let him play
                        m_Roster(x, y).Rating_CurrentEnergy = 0
                        m_Roster(x, y).Rating_MaxHealth = 0
                        m_Roster(x, y).IsOutOfGame = True
                    End If
                End If
            Next y
        Next x

        '--------------------------- SET AND SORT HOME TEAM DEFENSE ---------------------------
        If (GameType < 5) Or (GameType >= 7) Then
            ' Each of the five starting depth slots, 1 (PG) to 5 (C), is matched by PlayerID
            ' against the 12 loaded players. The match is copied with its adjusted ratings into
            ' m_OnCourt and its zeroed stats into m_OnCourtStats, and DefendedBy is set to the slot number.
            ' This has to run after the rating and injury passes so starters carry the final
            ' values.
            z = 0
            ' z restarts at 0 to sum the starters' defender ratings. The inner loop stops at the
            ' first roster slot whose PlayerID matches the depth entry. Because the roster was
            ' loaded in depth chart order from the same list, that slot is normally x = y.
            For y = 1 To 5
                For x = 1 To 12
                    If m_Roster(0, x).PlayerID = TeamList.Item(HomeID).GetDepthChart(y) Then
                        m_OnCourt(0, y) = m_Roster(0, x)
                        m_OnCourt(0, y).DefendedBy = y
                        m_OnCourtStats(0, y) = m_RosterStats(0, x)
                        z = CShort(z + m_OnCourt(0, y).Rating_Defender)
                        ' Setting x to 12 makes Next step it to 13, which ends the inner loop
                        ' after the first match.
                        x = 12
                    End If
                Next x
            Next y
            ' The sum is divided by 5 and floored, whether or not all five slots matched. For
            ' example, defenders of 70, 65, 80, 72 and 60 sum to 347 and give 69.
            m_Teams(0).TeamDefense = CShort(Int(z / 5))
            'and visitor defense
            z = 0
            ' The visitor side repeats the search against VisitorID's depth chart, with z reset so
            ' the two averages stay separate.
            For y = 1 To 5
                For x = 1 To 12
                    If m_Roster(1, x).PlayerID = TeamList.Item(VisitorID).GetDepthChart(y) Then
                        m_OnCourt(1, y) = m_Roster(1, x)
                        m_OnCourt(1, y).DefendedBy = y
                        m_OnCourtStats(1, y) = m_RosterStats(1, x)
                        z = CShort(z + m_OnCourt(1, y).Rating_Defender)
                        x = 12
                    End If
                Next x
            Next y
            ' The visitor average follows the same rule: the sum over 5, floored.
            m_Teams(1).TeamDefense = CShort(Int(z / 5))
        Else
            ' Types 5 and 6 search SummerTeamList's depth charts, the same source their rosters
            ' were loaded from.
            z = 0
            For y = 1 To 5
                For x = 1 To 12
                    If m_Roster(0, x).PlayerID = SummerTeamList.Item(HomeID).GetDepthChart(y) Then
                        m_OnCourt(0, y) = m_Roster(0, x)
                        m_OnCourt(0, y).DefendedBy = y
                        m_OnCourtStats(0, y) = m_RosterStats(0, x)
                        z = CShort(z + m_OnCourt(0, y).Rating_Defender)
                        x = 12
                    End If
                Next x
            Next y
            ' The home average uses the same floor of the sum over 5 as in the other branch.
            m_Teams(0).TeamDefense = CShort(Int(z / 5))
            'and visitor defense
            z = 0
            For y = 1 To 5
                For x = 1 To 12
                    If m_Roster(1, x).PlayerID = SummerTeamList.Item(VisitorID).GetDepthChart(y) Then
                        m_OnCourt(1, y) = m_Roster(1, x)
                        m_OnCourt(1, y).DefendedBy = y
                        m_OnCourtStats(1, y) = m_RosterStats(1, x)
                        z = CShort(z + m_OnCourt(1, y).Rating_Defender)
                        x = 12
                    End If
                Next x
            Next y
            m_Teams(1).TeamDefense = CShort(Int(z / 5))
        End If

        '---------------- FINISH UP AND SET INITIAL VALUES ---------------------
        CheckForSubs()

        ' These calls run only after the status, rosters, ratings, starters and team defense are
        ' final, so they work from the completed setup. CheckForSubs runs first, so whatever it
        ' changes is already in place for the two updates.
        UpdateScoreboard()
        UpdateToStrategyPage()
    End Sub
#End Region

End Class
