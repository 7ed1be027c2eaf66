' Sets up one game of the basketball simulation and then starts it. Initialize resets the
' scoreboard and clock, rolls a referee, copies both teams, their coaches and up to twelve players
' per side from the league lists into the engine's arrays, and writes that pre-game snapshot to a
' binary log file. The free-throw jitter applied while loading is swapped out for the real rating
' during the write; every other per-game change to ratings (scorer penalty, home/visitor
' weighting, motivation, consistency roll, injuries) comes after the log is closed. The five
' starters per side are then moved onto the court arrays before CheckForSubs, UpdateScoreboard and
' RunPossession run in that order. The read-only properties give this method shorter names for the
' engine's m_ fields.
Option Strict Off
Option Explicit On

Partial Public Class CSimEngine

    ''' <summary>
    ''' Alias for m_GameStatus; every clock, score, foul, timeout and possession reset in Initialize
    ''' is made through this name.
    ''' </summary>
    Private ReadOnly Property game_scores As CoreInfo
        Get
            Return m_GameStatus
        End Get
    End Property
    ''' <summary>
    ''' Alias for m_Teams. Initialize uses index 0 for the home side and index 1 for the visitor,
    ''' matching the HomeID and VisitorID assignments and the ShootingTeam convention.
    ''' </summary>
    Private ReadOnly Property sim_teams As TeamBasic()
        Get
            Return m_Teams
        End Get
    End Property
    ''' <summary>
    ''' Alias for m_Roster, indexed (side, slot) with side 0 home, 1 visitor and slots 1 to 12
    ''' following each team's depth chart order; empty depth entries leave a slot with PlayerID 0
    ''' and IsOutOfGame set.
    ''' </summary>
    Private ReadOnly Property sim_depth As PlayerInfo(,)
        Get
            Return m_Roster
        End Get
    End Property
    ''' <summary>
    ''' Alias for m_RosterStats, a box-score line per (side, slot) with the same shape as sim_depth;
    ''' Initialize zeroes all twelve lines per side and copies them onto the court for the starters.
    ''' </summary>
    Private ReadOnly Property clone_stats As BoxscoreStats(,)
        Get
            Return m_RosterStats
        End Get
    End Property
    ''' <summary>
    ''' Alias for m_Coaches, one entry per side (0 home, 1 visitor), filled from the head coach's
    ''' record plus tendency settings taken from either the coach or the general manager.
    ''' </summary>
    Private ReadOnly Property nba_coaches As CoachBasic()
        Get
            Return m_Coaches
        End Get
    End Property
    ''' <summary>
    ''' Alias for m_OnCourt, indexed (side, court position 1 to 5); Initialize fills it with the
    ''' five starters found by matching depth-chart IDs against sim_depth.
    ''' </summary>
    Private ReadOnly Property DefenseAB As PlayerInfo(,)
        Get
            Return m_OnCourt
        End Get
    End Property
    ''' <summary>
    ''' Alias for m_OnCourtStats, kept parallel to DefenseAB so the stat line at (side, position)
    ''' belongs to the player at the same place on the court.
    ''' </summary>
    Private ReadOnly Property DefenseAB_Stats As BoxscoreStats(,)
        Get
            Return m_OnCourtStats
        End Get
    End Property

	''' <summary>
	''' Runs the whole pre-game pipeline in a fixed order: log folder and file, scoreboard, referee,
	''' teams, coaches, players, log write, rating adjustments, starters, and finally the first
	''' possession. Reads HomeID, VisitorID, GameType, HomeJersey, VisitorJersey, HomeControl and
	''' VisitorControl, which must be set before the call.
	''' </summary>
	Sub Initialize()

        Dim GoTarget As Boolean
        Dim nonlinear1 As Double
        Dim GameData_Coach As CoachBasic
        Dim Temp_GameLog As modUserTypes.GameLog_Input
        Dim GameLogFile As PlayerInfo
        Dim Game_Ref As Referee
        Dim Game_TeamData As TeamBasic
        ' Reused twice per player: first as a 1 to 100 roll against Consistency, then as the
        ' percent multiplier (94 to 106) applied to that player's ratings.
        Dim randNum As Short
        ' Running sum of the five starters' Defender ratings for one side; reset to 0 before each
        ' side so the two TeamDefense averages stay separate.
        Dim PrimeTeamTotal As Short
        Dim GatherTeamData As Short
        ' Random 1 or 2 deciding whether a missed consistency roll pushes the player's ratings
        ' down (1) or up (2).
        Dim noDir As Short
        Dim DepthListing As Short
        Dim i As Short
        Dim J As Short
        ' Holds each player's free-throw rating before the ±2 jitter, indexed (side, slot), so the
        ' log can store the real value while the game keeps the jittered one.
        Dim NonStringFT(1, 12) As Short
        Dim FTARating As Short
        Dim NewGameKey As Integer
        Dim LogFolder As String
        Dim GameFileName As String
        Dim GameFilePath As String

        'make sure the log folder exists
        LogFolder = Dir(My.Application.Info.DirectoryPath & "\saves\" & League.GetSaveName(0) & "\logs", FileAttribute.Directory)
        ' Dir returns an empty string when no directory of that name exists under the save folder,
        ' so the logs folder is created only on the first game logged for this save.
        If LogFolder = "" Then
            MkDir(My.Application.Info.DirectoryPath & "\saves\" & League.GetSaveName(0) & "\logs")
        End If

        ' The log name is built from visitor abbreviation, home abbreviation and the converted
        ' game date, in that order, so the same pairing with the same home side on the same date
        ' maps to the same path.
        GameFileName = modGlobal.TeamList.Item(VisitorID).GetTeamAbbrev & "_" & modGlobal.TeamList.Item(HomeID).GetTeamAbbrev & "_" & modGlobal.ConvertLogDate(League.GameDate)
        GameFilePath = My.Application.Info.DirectoryPath & "\saves\" & League.GetSaveName(0) & "\logs\" & GameFileName & ".bbg"
        ' File number 1 is opened for binary writing; every FilePut below writes to it in
        ' sequence, and it is closed only after the last player record, so number 1 must not
        ' already be open elsewhere when Initialize runs.
        FileOpen(1, GameFilePath, OpenMode.Binary, OpenAccess.Write)

        'force reload of scoreboard
        frmDaySchedule.labAwayScore.Text = " "
        ' Both score labels are blanked before the new game's values arrive, per the existing note
        ' about forcing the scoreboard to reload.
        frmDaySchedule.labHomeScore.Text = " "
        PSDoevents()

        'Set up Scoreboard
        game_scores.Initialize()

        'Clock Vars
        game_scores.Quarter = 1
        ' Quarter length depends only on GameType: below 7 gives 12 minutes (QSeconds 720 = 12 ×
        ' 60), 7 and above gives 10 minutes (600 seconds); both start at zero seconds past the
        ' minute.
        If GameType < 7 Then
            game_scores.Minutes = 12
            game_scores.Seconds = 0
            game_scores.QSeconds = 720
        Else
            game_scores.Minutes = 10
            game_scores.Seconds = 0
            game_scores.QSeconds = 600
        End If

        game_scores.ShotClock = 24 'Not a Factor right now
        game_scores.ScoreHome = 0
        game_scores.ScoreAway = 0
        game_scores.Possession = 0 '0 for game start, alternates later
        ' Starts the defenders setting at 1 alongside the other scoreboard fields so the
        ' possession code sees a known value on the first trip.
        game_scores.Defenders = 1

        'Typical Scoreboard info
        game_scores.TeamFoulsHome = 0
        game_scores.TeamFoulsAway = 0
        ' Each side starts with six timeouts and no bonus; team fouls begin at zero, so the bonus
        ' flags can only turn on once fouls accrue during play.
        game_scores.HomeTimeOuts = 6
        game_scores.AwayTimeOuts = 6
        game_scores.BonusHome = False
        game_scores.BonusAway = False
        ' The start-of-game, dead-ball and new-possession flags all begin true, which puts the
        ' possession code in its opening state rather than mid-play.
        game_scores.IsStartOfGame = True
        game_scores.IsEndOfGame = False
        game_scores.IsDeadball = True
        game_scores.IsTimeout = False
        game_scores.PossessionArrow = 0
        game_scores.BallPosition = 1
        game_scores.BasketScored = False
        game_scores.IsNewPossession = True

        game_scores.HomeTech = False
        game_scores.VisitorTech = False


        'Typical Vars
        For i = 1 To 20
            ' Per-period score slots 1 to 20 are cleared for both sides; index 0 is not touched
            ' here, so period scores are read from index 1 upward.
            game_scores.HomeScore(i) = 0
            game_scores.VisitorScore(i) = 0
        Next i
        For i = 1 To 16
            ' Court location arrays are cleared for slots 1 to 16 so no positions carry over from
            ' a previous game run through this engine.
            game_scores.OffenseLocation(i) = 0
            game_scores.DefenseLocation(i) = 0
            game_scores.DefenseLocation2(i) = 0
        Next i

        game_scores.LeadChanges = 0
        game_scores.Ties = 0
        ' ShootingTeam uses the same 0 = home, 1 = visitor convention as the sim_teams and
        ' sim_depth indexes, so it can be used directly as their first index.
        ShootingTeam = 0 'Home 0 or Visitor 1
        ShootingPlayer = 0 'Used in subsequent functions

        'Setup Referee
        m_Referee.RefID = 0
        m_Referee.RefName = "Referee"

        ' The home team gets a referee favor of 2 when its fan percentage is 90 or more and 1
        ' otherwise; the visitor's favor is fixed at 0, so the home side is favored by at least
        ' one step in every game.
        If modGlobal.TeamList.Item(HomeID).TeamFansPct >= 90 Then
            m_Referee.HomeFavor = 2
        Else
            m_Referee.HomeFavor = 1
        End If
        m_Referee.VisitorFavor = 0
        ' Int(Rnd() * 20) gives 0 to 19, so tolerance falls in 70 to 89; likewise Int(Rnd() * 6)
        ' gives 0 to 5, putting the foul rate in 7 to 12. A roll of Rnd() = 0.5 yields tolerance
        ' 80 and foul rate 10.
        m_Referee.Tolerance = Int(Rnd() * 20) + 70
        m_Referee.FoulRate = Int(Rnd() * 6) + 7
        m_Referee.HomeTimesWorked = 0
        m_Referee.VisitorTimesWorked = 0
        m_Referee.HomeTechs = 0
        m_Referee.VisitorTechs = 0

        'setup team stats for updating to DB and ratings shifting
        sim_teams(0).TeamID = HomeID
        sim_teams(1).TeamID = VisitorID

        ' Three setups by GameType cover every value: below 5 or 7 and above reads everything from
        ' TeamList; 5 reads team details from TeamList but depth chart and substitution matrix
        ' from SummerTeamList; 6 reads names, depth, substitution matrix and logo from
        ' SummerTeamList and zeroes the arena, ticket, fan and record fields. Jersey, colors and
        ' playbook always come from TeamList.
        If GameType < 5 Or GameType >= 7 Then
            For GatherTeamData = 0 To 1
                sim_teams(GatherTeamData).Initialize()
                sim_teams(GatherTeamData).CityName = TeamList.Item(sim_teams(GatherTeamData).TeamID).GetCityName
                sim_teams(GatherTeamData).TeamName = TeamList.Item(sim_teams(GatherTeamData).TeamID).GetTeamName
                sim_teams(GatherTeamData).Arena = TeamList.Item(sim_teams(GatherTeamData).TeamID).GetArena
                sim_teams(GatherTeamData).TeamAbbrev = TeamList.Item(sim_teams(GatherTeamData).TeamID).GetTeamAbbrev
                sim_teams(GatherTeamData).Capacity = TeamList.Item(sim_teams(GatherTeamData).TeamID).Capacity
                sim_teams(GatherTeamData).NumSuites = TeamList.Item(sim_teams(GatherTeamData).TeamID).ExecutiveSeats
                sim_teams(GatherTeamData).CityFans = TeamList.Item(sim_teams(GatherTeamData).TeamID).TeamFansPct
                sim_teams(GatherTeamData).GamesPlayed = TeamList.Item(sim_teams(GatherTeamData).TeamID).GamesPlayed
                ' The league total may exceed what the Short field can hold, so it is capped
                ' first: a total of 850000 becomes 32767 (Short.MaxValue) before the CShort
                ' conversion, which would otherwise overflow.
                sim_teams(GatherTeamData).TotalAttendance = CShort(Math.Min(TeamList.Item(sim_teams(GatherTeamData).TeamID).TotalAttend, Short.MaxValue))
                sim_teams(GatherTeamData).TeamWins = TeamList.Item(sim_teams(GatherTeamData).TeamID).TeamWins
                sim_teams(GatherTeamData).TeamLosses = TeamList.Item(sim_teams(GatherTeamData).TeamID).TeamLosses
                sim_teams(GatherTeamData).NumPlayers = TeamList.Item(sim_teams(GatherTeamData).TeamID).NumPlayers
                ' Depth chart positions 1 to 5 are the starters in PG, SG, SF, PF, C order; the
                ' fields are filled in reverse order but each one takes its own fixed index.
                sim_teams(GatherTeamData).Depth_C1 = TeamList.Item(sim_teams(GatherTeamData).TeamID).GetDepthChart(5)
                sim_teams(GatherTeamData).Depth_PF1 = TeamList.Item(sim_teams(GatherTeamData).TeamID).GetDepthChart(4)
                sim_teams(GatherTeamData).Depth_SF1 = TeamList.Item(sim_teams(GatherTeamData).TeamID).GetDepthChart(3)
                sim_teams(GatherTeamData).Depth_SG1 = TeamList.Item(sim_teams(GatherTeamData).TeamID).GetDepthChart(2)
                sim_teams(GatherTeamData).Depth_PG1 = TeamList.Item(sim_teams(GatherTeamData).TeamID).GetDepthChart(1)

                For DepthListing = 6 To 12
                    ' Depth slots 6 to 12 become bench entries 1 to 7 (slot 6 → Depth_Bench(1),
                    ' slot 12 → Depth_Bench(7)).
                    sim_teams(GatherTeamData).Depth_Bench(DepthListing - 5) = TeamList.Item(sim_teams(GatherTeamData).TeamID).GetDepthChart(DepthListing)
                Next DepthListing

                sim_teams(GatherTeamData).UseCoachSetting = TeamList.Item(sim_teams(GatherTeamData).TeamID).UseCoachSetting
                'get colors now, for food court and changing
                If GatherTeamData = 0 Then
                    ' Jersey choice 0 takes the team's home set, 1 its away set and 2 its
                    ' alternate set, each with the matching number color; any other value assigns
                    ' neither JerseyPath nor NumberColor here.
                    If HomeJersey = 0 Then
                        sim_teams(GatherTeamData).JerseyPath = TeamList.Item(sim_teams(GatherTeamData).TeamID).GetHomeJerseyPath
                        sim_teams(GatherTeamData).NumberColor = TeamList.Item(sim_teams(GatherTeamData).TeamID).HomeNoColor
                    ElseIf HomeJersey = 1 Then
                        sim_teams(GatherTeamData).JerseyPath = TeamList.Item(sim_teams(GatherTeamData).TeamID).GetAwayJerseyPath
                        sim_teams(GatherTeamData).NumberColor = TeamList.Item(sim_teams(GatherTeamData).TeamID).AwayNoColor
                    ElseIf HomeJersey = 2 Then
                        sim_teams(GatherTeamData).JerseyPath = TeamList.Item(sim_teams(GatherTeamData).TeamID).GetAltJerseyPath
                        sim_teams(GatherTeamData).NumberColor = TeamList.Item(sim_teams(GatherTeamData).TeamID).AltNoColor
                    End If
                Else
                    If VisitorJersey = 0 Then
                        sim_teams(GatherTeamData).JerseyPath = TeamList.Item(sim_teams(GatherTeamData).TeamID).GetHomeJerseyPath
                        sim_teams(GatherTeamData).NumberColor = TeamList.Item(sim_teams(GatherTeamData).TeamID).HomeNoColor
                    ElseIf VisitorJersey = 1 Then
                        sim_teams(GatherTeamData).JerseyPath = TeamList.Item(sim_teams(GatherTeamData).TeamID).GetAwayJerseyPath
                        sim_teams(GatherTeamData).NumberColor = TeamList.Item(sim_teams(GatherTeamData).TeamID).AwayNoColor
                    ElseIf VisitorJersey = 2 Then
                        sim_teams(GatherTeamData).JerseyPath = TeamList.Item(sim_teams(GatherTeamData).TeamID).GetAltJerseyPath
                        sim_teams(GatherTeamData).NumberColor = TeamList.Item(sim_teams(GatherTeamData).TeamID).AltNoColor
                    End If
                End If
                sim_teams(GatherTeamData).PrimeColor = TeamList.Item(sim_teams(GatherTeamData).TeamID).PrimeColor
                sim_teams(GatherTeamData).SecondColor = TeamList.Item(sim_teams(GatherTeamData).TeamID).SecondColor
                sim_teams(GatherTeamData).LogoPath = TeamList.Item(sim_teams(GatherTeamData).TeamID).GetLogoPath
                For i = 1 To 5
                    For J = 1 To 26
                        ' Copies the full 5 × 26 substitution matrix, indexes 1-based on both
                        ' dimensions, so the substitution logic works from this game's copy rather
                        ' than the league record.
                        sim_teams(GatherTeamData).SubMatrix(i, J) = TeamList.Item(sim_teams(GatherTeamData).TeamID).GetSubMatrix(i, J)
                    Next J
                Next i
                'Reset some settings for later in game
                sim_teams(GatherTeamData).TeamDefense = 0
                sim_teams(GatherTeamData).PointsInPaint = 0
                sim_teams(GatherTeamData).SecondChancePoints = 0
                sim_teams(GatherTeamData).FastBreakPoints = 0
                sim_teams(GatherTeamData).BiggestLead = 0
                sim_teams(GatherTeamData).IntFoul = 0
                sim_teams(GatherTeamData).ShootThrees = 0
                sim_teams(GatherTeamData).LastShot = 0
                sim_teams(GatherTeamData).TwoForOne = 0
                sim_teams(GatherTeamData).LastDefense = 0

                For i = 1 To 10
                    ' PlaybookUse is cleared for all ten slots, but only positive playbook entries
                    ' are copied; NumPlays ends as the highest slot index holding a play, not a
                    ' count. With plays in slots 1, 2 and 4, NumPlays becomes 4 and PlayIDs(3) is
                    ' not written here.
                    sim_teams(GatherTeamData).PlaybookUse(i) = 0 'these are linked to scouting team playbooks later in a ton of game functions
                    If TeamList.Item(sim_teams(GatherTeamData).TeamID).GetPlaybook(i) > 0 Then
                        sim_teams(GatherTeamData).NumPlays = i
                        sim_teams(GatherTeamData).PlayIDs(i) = TeamList.Item(sim_teams(GatherTeamData).TeamID).GetPlaybook(i)
                    End If
                Next i
            Next GatherTeamData
        ElseIf GameType = 5 Then
            For GatherTeamData = 0 To 1
                sim_teams(GatherTeamData).Initialize()
                sim_teams(GatherTeamData).CityName = TeamList.Item(sim_teams(GatherTeamData).TeamID).GetCityName
                sim_teams(GatherTeamData).TeamName = TeamList.Item(sim_teams(GatherTeamData).TeamID).GetTeamName
                sim_teams(GatherTeamData).Arena = TeamList.Item(sim_teams(GatherTeamData).TeamID).GetArena
                sim_teams(GatherTeamData).TeamAbbrev = TeamList.Item(sim_teams(GatherTeamData).TeamID).GetTeamAbbrev
                sim_teams(GatherTeamData).Capacity = TeamList.Item(sim_teams(GatherTeamData).TeamID).Capacity
                sim_teams(GatherTeamData).NumSuites = TeamList.Item(sim_teams(GatherTeamData).TeamID).ExecutiveSeats
                sim_teams(GatherTeamData).CityFans = TeamList.Item(sim_teams(GatherTeamData).TeamID).TeamFansPct
                sim_teams(GatherTeamData).GamesPlayed = TeamList.Item(sim_teams(GatherTeamData).TeamID).GamesPlayed
                sim_teams(GatherTeamData).TotalAttendance = CShort(Math.Min(TeamList.Item(sim_teams(GatherTeamData).TeamID).TotalAttend, Short.MaxValue))
                sim_teams(GatherTeamData).TeamWins = TeamList.Item(sim_teams(GatherTeamData).TeamID).TeamWins
                sim_teams(GatherTeamData).TeamLosses = TeamList.Item(sim_teams(GatherTeamData).TeamID).TeamLosses
                sim_teams(GatherTeamData).NumPlayers = TeamList.Item(sim_teams(GatherTeamData).TeamID).NumPlayers
                ' In this branch the lineup is taken from SummerTeamList, so the player section
                ' below must also read SummerTeamList for GameType 5, which it does through its
                ' else branch.
                sim_teams(GatherTeamData).Depth_C1 = SummerTeamList.Item(sim_teams(GatherTeamData).TeamID).GetDepthChart(5)
                sim_teams(GatherTeamData).Depth_PF1 = SummerTeamList.Item(sim_teams(GatherTeamData).TeamID).GetDepthChart(4)
                sim_teams(GatherTeamData).Depth_SF1 = SummerTeamList.Item(sim_teams(GatherTeamData).TeamID).GetDepthChart(3)
                sim_teams(GatherTeamData).Depth_SG1 = SummerTeamList.Item(sim_teams(GatherTeamData).TeamID).GetDepthChart(2)
                sim_teams(GatherTeamData).Depth_PG1 = SummerTeamList.Item(sim_teams(GatherTeamData).TeamID).GetDepthChart(1)

                For DepthListing = 6 To 12
                    sim_teams(GatherTeamData).Depth_Bench(DepthListing - 5) = SummerTeamList.Item(sim_teams(GatherTeamData).TeamID).GetDepthChart(DepthListing)
                Next DepthListing

                sim_teams(GatherTeamData).UseCoachSetting = TeamList.Item(sim_teams(GatherTeamData).TeamID).UseCoachSetting
                'get colors now, for food court and changing
                If GatherTeamData = 0 Then
                    If HomeJersey = 0 Then
                        sim_teams(GatherTeamData).JerseyPath = TeamList.Item(sim_teams(GatherTeamData).TeamID).GetHomeJerseyPath
                        sim_teams(GatherTeamData).NumberColor = TeamList.Item(sim_teams(GatherTeamData).TeamID).HomeNoColor
                    ElseIf HomeJersey = 1 Then
                        sim_teams(GatherTeamData).JerseyPath = TeamList.Item(sim_teams(GatherTeamData).TeamID).GetAwayJerseyPath
                        sim_teams(GatherTeamData).NumberColor = TeamList.Item(sim_teams(GatherTeamData).TeamID).AwayNoColor
                    ElseIf HomeJersey = 2 Then
                        sim_teams(GatherTeamData).JerseyPath = TeamList.Item(sim_teams(GatherTeamData).TeamID).GetAltJerseyPath
                        sim_teams(GatherTeamData).NumberColor = TeamList.Item(sim_teams(GatherTeamData).TeamID).AltNoColor
                    End If
                Else
                    If VisitorJersey = 0 Then
                        sim_teams(GatherTeamData).JerseyPath = TeamList.Item(sim_teams(GatherTeamData).TeamID).GetHomeJerseyPath
                        sim_teams(GatherTeamData).NumberColor = TeamList.Item(sim_teams(GatherTeamData).TeamID).HomeNoColor
                    ElseIf VisitorJersey = 1 Then
                        sim_teams(GatherTeamData).JerseyPath = TeamList.Item(sim_teams(GatherTeamData).TeamID).GetAwayJerseyPath
                        sim_teams(GatherTeamData).NumberColor = TeamList.Item(sim_teams(GatherTeamData).TeamID).AwayNoColor
                    ElseIf VisitorJersey = 2 Then
                        sim_teams(GatherTeamData).JerseyPath = TeamList.Item(sim_teams(GatherTeamData).TeamID).GetAltJerseyPath
                        sim_teams(GatherTeamData).NumberColor = TeamList.Item(sim_teams(GatherTeamData).TeamID).AltNoColor
                    End If
                End If
                sim_teams(GatherTeamData).PrimeColor = TeamList.Item(sim_teams(GatherTeamData).TeamID).PrimeColor
                sim_teams(GatherTeamData).SecondColor = TeamList.Item(sim_teams(GatherTeamData).TeamID).SecondColor
                sim_teams(GatherTeamData).LogoPath = TeamList.Item(sim_teams(GatherTeamData).TeamID).GetLogoPath
                For i = 1 To 5
                    For J = 1 To 26
                        sim_teams(GatherTeamData).SubMatrix(i, J) = SummerTeamList.Item(sim_teams(GatherTeamData).TeamID).GetSubMatrix(i, J)
                    Next J
                Next i
                'Reset some settings for later in game
                sim_teams(GatherTeamData).TeamDefense = 0
                sim_teams(GatherTeamData).PointsInPaint = 0
                sim_teams(GatherTeamData).SecondChancePoints = 0
                sim_teams(GatherTeamData).FastBreakPoints = 0
                sim_teams(GatherTeamData).BiggestLead = 0
                sim_teams(GatherTeamData).IntFoul = 0
                sim_teams(GatherTeamData).ShootThrees = 0
                sim_teams(GatherTeamData).LastShot = 0
                sim_teams(GatherTeamData).TwoForOne = 0
                sim_teams(GatherTeamData).LastDefense = 0

                For i = 1 To 10
                    sim_teams(GatherTeamData).PlaybookUse(i) = 0 'these are linked to scouting team playbooks later in a ton of game functions
                    If TeamList.Item(sim_teams(GatherTeamData).TeamID).GetPlaybook(i) > 0 Then
                        sim_teams(GatherTeamData).NumPlays = i
                        sim_teams(GatherTeamData).PlayIDs(i) = TeamList.Item(sim_teams(GatherTeamData).TeamID).GetPlaybook(i)
                    End If
                Next i
            Next GatherTeamData
        ElseIf GameType = 6 Then
            ' GameType 6 takes identity, roster count, depth chart, substitution matrix and logo
            ' from SummerTeamList; arena, capacity, ticket and suite prices, fans, games played,
            ' attendance and record are all set to zero or empty instead of being read.
            For GatherTeamData = 0 To 1
                sim_teams(GatherTeamData).Initialize()
                sim_teams(GatherTeamData).CityName = SummerTeamList.Item(sim_teams(GatherTeamData).TeamID).GetCityName
                sim_teams(GatherTeamData).TeamName = SummerTeamList.Item(sim_teams(GatherTeamData).TeamID).GetTeamName
                sim_teams(GatherTeamData).TeamAbbrev = SummerTeamList.Item(sim_teams(GatherTeamData).TeamID).GetTeamAbbrev
                sim_teams(GatherTeamData).Arena = ""
                sim_teams(GatherTeamData).Capacity = 0
                sim_teams(GatherTeamData).TicketPriceFloor = 0
                sim_teams(GatherTeamData).TicketPriceLower = 0
                sim_teams(GatherTeamData).TicketPriceUpper = 0
                sim_teams(GatherTeamData).TicketPriceCheap = 0
                sim_teams(GatherTeamData).NumSuites = 0
                sim_teams(GatherTeamData).SuitePrice = 0
                sim_teams(GatherTeamData).CityFans = 0
                sim_teams(GatherTeamData).GamesPlayed = 0
                sim_teams(GatherTeamData).TotalAttendance = 0
                sim_teams(GatherTeamData).TeamWins = 0
                sim_teams(GatherTeamData).TeamLosses = 0
                sim_teams(GatherTeamData).NumPlayers = SummerTeamList.Item(sim_teams(GatherTeamData).TeamID).NumPlayers
                sim_teams(GatherTeamData).Depth_C1 = SummerTeamList.Item(sim_teams(GatherTeamData).TeamID).GetDepthChart(5)
                sim_teams(GatherTeamData).Depth_PF1 = SummerTeamList.Item(sim_teams(GatherTeamData).TeamID).GetDepthChart(4)
                sim_teams(GatherTeamData).Depth_SF1 = SummerTeamList.Item(sim_teams(GatherTeamData).TeamID).GetDepthChart(3)
                sim_teams(GatherTeamData).Depth_SG1 = SummerTeamList.Item(sim_teams(GatherTeamData).TeamID).GetDepthChart(2)
                sim_teams(GatherTeamData).Depth_PG1 = SummerTeamList.Item(sim_teams(GatherTeamData).TeamID).GetDepthChart(1)

                For DepthListing = 6 To 12
                    sim_teams(GatherTeamData).Depth_Bench(DepthListing - 5) = SummerTeamList.Item(sim_teams(GatherTeamData).TeamID).GetDepthChart(DepthListing)
                Next DepthListing

                ' Forcing the coach setting on means the coach block below reads tendencies from
                ' the head coach for both sides instead of the general manager.
                sim_teams(GatherTeamData).UseCoachSetting = True
                'get colors now, for food court and changing
                If GatherTeamData = 0 Then
                    If HomeJersey = 0 Then
                        sim_teams(GatherTeamData).JerseyPath = TeamList.Item(sim_teams(GatherTeamData).TeamID).GetHomeJerseyPath
                        sim_teams(GatherTeamData).NumberColor = TeamList.Item(sim_teams(GatherTeamData).TeamID).HomeNoColor
                    ElseIf HomeJersey = 1 Then
                        sim_teams(GatherTeamData).JerseyPath = TeamList.Item(sim_teams(GatherTeamData).TeamID).GetAwayJerseyPath
                        sim_teams(GatherTeamData).NumberColor = TeamList.Item(sim_teams(GatherTeamData).TeamID).AwayNoColor
                    ElseIf HomeJersey = 2 Then
                        sim_teams(GatherTeamData).JerseyPath = TeamList.Item(sim_teams(GatherTeamData).TeamID).GetAltJerseyPath
                        sim_teams(GatherTeamData).NumberColor = TeamList.Item(sim_teams(GatherTeamData).TeamID).AltNoColor
                    End If
                Else
                    If VisitorJersey = 0 Then
                        sim_teams(GatherTeamData).JerseyPath = TeamList.Item(sim_teams(GatherTeamData).TeamID).GetHomeJerseyPath
                        sim_teams(GatherTeamData).NumberColor = TeamList.Item(sim_teams(GatherTeamData).TeamID).HomeNoColor
                    ElseIf VisitorJersey = 1 Then
                        sim_teams(GatherTeamData).JerseyPath = TeamList.Item(sim_teams(GatherTeamData).TeamID).GetAwayJerseyPath
                        sim_teams(GatherTeamData).NumberColor = TeamList.Item(sim_teams(GatherTeamData).TeamID).AwayNoColor
                    ElseIf VisitorJersey = 2 Then
                        sim_teams(GatherTeamData).JerseyPath = TeamList.Item(sim_teams(GatherTeamData).TeamID).GetAltJerseyPath
                        sim_teams(GatherTeamData).NumberColor = TeamList.Item(sim_teams(GatherTeamData).TeamID).AltNoColor
                    End If
                End If
                sim_teams(GatherTeamData).PrimeColor = TeamList.Item(sim_teams(GatherTeamData).TeamID).PrimeColor
                sim_teams(GatherTeamData).SecondColor = TeamList.Item(sim_teams(GatherTeamData).TeamID).SecondColor
                sim_teams(GatherTeamData).LogoPath = SummerTeamList.Item(sim_teams(GatherTeamData).TeamID).GetLogoPath
                For i = 1 To 5
                    For J = 1 To 26
                        sim_teams(GatherTeamData).SubMatrix(i, J) = SummerTeamList.Item(sim_teams(GatherTeamData).TeamID).GetSubMatrix(i, J)
                    Next J
                Next i
                'Reset some settings for later in game
                sim_teams(GatherTeamData).TeamDefense = 0
                sim_teams(GatherTeamData).PointsInPaint = 0
                sim_teams(GatherTeamData).SecondChancePoints = 0
                sim_teams(GatherTeamData).FastBreakPoints = 0
                sim_teams(GatherTeamData).BiggestLead = 0
                sim_teams(GatherTeamData).IntFoul = 0
                sim_teams(GatherTeamData).ShootThrees = 0
                sim_teams(GatherTeamData).LastShot = 0
                sim_teams(GatherTeamData).TwoForOne = 0
                sim_teams(GatherTeamData).LastDefense = 0

                For i = 1 To 10
                    sim_teams(GatherTeamData).PlaybookUse(i) = 0 'these are linked to scouting team playbooks later in a ton of game functions
                    If TeamList.Item(sim_teams(GatherTeamData).TeamID).GetPlaybook(i) > 0 Then
                        sim_teams(GatherTeamData).NumPlays = i
                        sim_teams(GatherTeamData).PlayIDs(i) = TeamList.Item(sim_teams(GatherTeamData).TeamID).GetPlaybook(i)
                    End If
                Next i
            Next GatherTeamData
        End If

        'setup possible pic lists
        nba_coaches(0).TeamID = HomeID
        nba_coaches(1).TeamID = VisitorID
        For GatherTeamData = 0 To 1
            ' The display name is first name, a space, then last name, read from the head coach's
            ' record.
            nba_coaches(GatherTeamData).CoachName = NonPlayerList.Item(TeamList.Item(sim_teams(GatherTeamData).TeamID).GetCoachID(1)).GetFirstName & " " & NonPlayerList.Item(TeamList.Item(sim_teams(GatherTeamData).TeamID).GetCoachID(1)).GetLastName
            nba_coaches(GatherTeamData).Strategy = NonPlayerList.Item(TeamList.Item(sim_teams(GatherTeamData).TeamID).GetCoachID(1)).GetStrategy(1)
            ' Attitude and temper both come from Personality and move in opposite directions:
            ' Personality 4 gives CoachAttitude 3 and Temper 7; Personality 10 gives 9 and 1.
            nba_coaches(GatherTeamData).CoachAttitude = NonPlayerList.Item(TeamList.Item(sim_teams(GatherTeamData).TeamID).GetCoachID(1)).Personality - 1
            ' Strategy maps to a bonus step: 90 or more gives 2, 80 to 89 gives 1, anything lower
            ' gives 0. A strategy of 85 therefore yields StrategyAddition 1.
            If nba_coaches(GatherTeamData).Strategy >= 90 Then
                nba_coaches(GatherTeamData).StrategyAddition = 2
            ElseIf nba_coaches(GatherTeamData).Strategy >= 80 Then
                nba_coaches(GatherTeamData).StrategyAddition = 1
            Else
                nba_coaches(GatherTeamData).StrategyAddition = 0
            End If
            nba_coaches(GatherTeamData).CoachPhoto = NonPlayerList.Item(TeamList.Item(sim_teams(GatherTeamData).TeamID).GetCoachID(1)).GetNonPlayerPhoto
            nba_coaches(GatherTeamData).Temper = 11 - NonPlayerList.Item(TeamList.Item(sim_teams(GatherTeamData).TeamID).GetCoachID(1)).Personality
            ' When UseCoachSetting is true the rebounding, defensive intensity, full-court, pace
            ' and zone tendencies come from the head coach's record; otherwise the same six fields
            ' are read from the team's GMID record in NonPlayerList.
            If sim_teams(GatherTeamData).UseCoachSetting = True Then
                nba_coaches(GatherTeamData).CrashDefReb = NonPlayerList.Item(TeamList.Item(sim_teams(GatherTeamData).TeamID).GetCoachID(1)).CrashDefReb
                nba_coaches(GatherTeamData).CrashOffReb = NonPlayerList.Item(TeamList.Item(sim_teams(GatherTeamData).TeamID).GetCoachID(1)).CrashOffReb
                nba_coaches(GatherTeamData).DefIntensity = NonPlayerList.Item(TeamList.Item(sim_teams(GatherTeamData).TeamID).GetCoachID(1)).DefIntesity
                nba_coaches(GatherTeamData).FullCtD = NonPlayerList.Item(TeamList.Item(sim_teams(GatherTeamData).TeamID).GetCoachID(1)).FullCtD
                nba_coaches(GatherTeamData).OffPace = NonPlayerList.Item(TeamList.Item(sim_teams(GatherTeamData).TeamID).GetCoachID(1)).OffPace
                nba_coaches(GatherTeamData).ZoneD = NonPlayerList.Item(TeamList.Item(sim_teams(GatherTeamData).TeamID).GetCoachID(1)).ZoneD
            Else
                nba_coaches(GatherTeamData).CrashDefReb = NonPlayerList.Item(TeamList.Item(sim_teams(GatherTeamData).TeamID).GMID).CrashDefReb
                nba_coaches(GatherTeamData).CrashOffReb = NonPlayerList.Item(TeamList.Item(sim_teams(GatherTeamData).TeamID).GMID).CrashOffReb
                nba_coaches(GatherTeamData).DefIntensity = NonPlayerList.Item(TeamList.Item(sim_teams(GatherTeamData).TeamID).GMID).DefIntesity
                nba_coaches(GatherTeamData).FullCtD = NonPlayerList.Item(TeamList.Item(sim_teams(GatherTeamData).TeamID).GMID).FullCtD
                nba_coaches(GatherTeamData).OffPace = NonPlayerList.Item(TeamList.Item(sim_teams(GatherTeamData).TeamID).GMID).OffPace
                nba_coaches(GatherTeamData).ZoneD = NonPlayerList.Item(TeamList.Item(sim_teams(GatherTeamData).TeamID).GMID).ZoneD
            End If
        Next GatherTeamData

        ' Holds the clsPlayer looked up for the current depth slot; it is cleared after each
        ' filled slot and reassigned on the next lookup.
        Dim InjuryData As clsPlayer

        'setup player and depth-chart
        For GatherTeamData = 0 To 1
            ' Every side gets all twelve slots processed, filled or not, and each slot also gets
            ' its zeroed box-score line at the end of the loop body.
            For DepthListing = 1 To 12
                'depth chart may be empty, so check
                If GameType < 5 Or GameType >= 7 Then
                    ' A depth entry greater than 0 is a player ID looked up in PlayerList; a zero
                    ' or negative entry leaves the slot empty with PlayerID 0 and IsOutOfGame
                    ' true, and none of the rating fields are written for it.
                    If TeamList.Item(sim_teams(GatherTeamData).TeamID).GetDepthChart(DepthListing) > 0 Then

                        InjuryData = PlayerList.Item(TeamList.Item(sim_teams(GatherTeamData).TeamID).GetDepthChart(DepthListing))

                        sim_depth(GatherTeamData, DepthListing).PlayerID = InjuryData.PlayerID
                        sim_depth(GatherTeamData, DepthListing).FirstName = InjuryData.GetFirstName
                        sim_depth(GatherTeamData, DepthListing).LastName = InjuryData.GetLastName
                        sim_depth(GatherTeamData, DepthListing).PlayerName = InjuryData.GetFirstName & " " & InjuryData.GetLastName
                        sim_depth(GatherTeamData, DepthListing).Age = InjuryData.Age

                        ' Experience is read from index 1 when the player's TeamID is 48 or lower
                        ' and from index 2 otherwise; the summer branch always uses index 1.
                        If InjuryData.TeamID <= 48 Then
                            sim_depth(GatherTeamData, DepthListing).Experience = InjuryData.GetExperience(1)
                        Else
                            sim_depth(GatherTeamData, DepthListing).Experience = InjuryData.GetExperience(2)
                        End If

                        sim_depth(GatherTeamData, DepthListing).Position = InjuryData.Position
                        sim_depth(GatherTeamData, DepthListing).JerseyNumber = InjuryData.JerseyNum
                        sim_depth(GatherTeamData, DepthListing).DisplayHeight = InjuryData.GetDisplayHeight
                        sim_depth(GatherTeamData, DepthListing).Height = InjuryData.Height
                        sim_depth(GatherTeamData, DepthListing).Weight = InjuryData.Weight

                        ' Attitude is a weighted blend, 65% from AttitudeT, 25% from AttitudeC and
                        ' 10% from AttitudeO, truncated by Int. With 80, 60 and 50 that is 52 + 15
                        ' + 5 = 72.
                        sim_depth(GatherTeamData, DepthListing).Attitude = Int((InjuryData.AttitudeT * 0.65) + (InjuryData.AttitudeC * 0.25) + (InjuryData.AttitudeO * 0.1))

                        sim_depth(GatherTeamData, DepthListing).Motivation = InjuryData.Motivation
                        sim_depth(GatherTeamData, DepthListing).Rhythm = InjuryData.Rhythm
                        sim_depth(GatherTeamData, DepthListing).Consistency = InjuryData.Consistency
                        sim_depth(GatherTeamData, DepthListing).DepthPG = InjuryData.DepthPG
                        sim_depth(GatherTeamData, DepthListing).DepthSG = InjuryData.DepthSG
                        sim_depth(GatherTeamData, DepthListing).DepthSF = InjuryData.DepthSF
                        sim_depth(GatherTeamData, DepthListing).DepthPF = InjuryData.DepthPF
                        sim_depth(GatherTeamData, DepthListing).DepthC = InjuryData.DepthC
                        sim_depth(GatherTeamData, DepthListing).Durability = InjuryData.Durability
                        ' Shot-preference ratings are read with index 2 while the skill ratings
                        ' below use index 1; the indexes are kept as the player class expects
                        ' them.
                        sim_depth(GatherTeamData, DepthListing).Rating_PrefDunk = InjuryData.GetPrefDunk(2)
                        sim_depth(GatherTeamData, DepthListing).Rating_PrefPerim = InjuryData.GetPrefPerim(2)
                        sim_depth(GatherTeamData, DepthListing).Rating_PrefJumper = InjuryData.GetPrefJumper(2)
                        sim_depth(GatherTeamData, DepthListing).Rating_PrefDrive = InjuryData.GetPrefDrive(2)
                        sim_depth(GatherTeamData, DepthListing).Rating_PrefPost = InjuryData.GetPrefPost(2)
                        sim_depth(GatherTeamData, DepthListing).Rating_FGD = InjuryData.GetFGD(1)
                        sim_depth(GatherTeamData, DepthListing).Rating_FGI = InjuryData.GetFGI(1)
                        sim_depth(GatherTeamData, DepthListing).Rating_FGJ = InjuryData.GetFGJ(1)
                        ' Int(Rnd() * 5) - 2 adds a whole number from -2 to +2, so a base of 85
                        ' becomes 83 to 87 for this game; anything reaching 100 or more is held at
                        ' 99.
                        sim_depth(GatherTeamData, DepthListing).Rating_FT = InjuryData.GetFT(1) + Int(Rnd() * 5) - 2
                        If sim_depth(GatherTeamData, DepthListing).Rating_FT >= 100 Then sim_depth(GatherTeamData, DepthListing).Rating_FT = 99

                        'store real ft for clone later
                        NonStringFT(GatherTeamData, DepthListing) = InjuryData.GetFT(1)

                        sim_depth(GatherTeamData, DepthListing).Rating_3PT = InjuryData.GetFG3(1)
                        sim_depth(GatherTeamData, DepthListing).Rating_Scoring = InjuryData.GetScoring(1)
                        sim_depth(GatherTeamData, DepthListing).Rating_Passing = InjuryData.GetPassing(1)
                        sim_depth(GatherTeamData, DepthListing).Rating_Handling = InjuryData.GetHandling(1)
                        sim_depth(GatherTeamData, DepthListing).Rating_OReb = InjuryData.GetOReb(1)
                        sim_depth(GatherTeamData, DepthListing).Rating_DReb = InjuryData.GetDReb(1)
                        sim_depth(GatherTeamData, DepthListing).Rating_Block = InjuryData.GetBlock(1)
                        sim_depth(GatherTeamData, DepthListing).Rating_Steal = InjuryData.GetSteal(1)
                        sim_depth(GatherTeamData, DepthListing).Rating_Discipline = InjuryData.GetDiscipline(1)
                        sim_depth(GatherTeamData, DepthListing).Rating_DrawFoul = InjuryData.GetDrawFoul(1)
                        sim_depth(GatherTeamData, DepthListing).Rating_Endurance = InjuryData.Endurance
                        sim_depth(GatherTeamData, DepthListing).Rating_IQ = InjuryData.GetBballIQ(1)
                        sim_depth(GatherTeamData, DepthListing).Rating_Defender = InjuryData.GetDefender(1)
                        ' Current energy and maximum health both start at the player's
                        ' EnduranceMax; the injury passes later in Initialize may lower MaxHealth
                        ' and reset CurrentEnergy from it.
                        sim_depth(GatherTeamData, DepthListing).Rating_CurrentEnergy = InjuryData.EnduranceMax
                        sim_depth(GatherTeamData, DepthListing).Rating_MaxHealth = InjuryData.EnduranceMax

                        'get injury status pre-game
                        sim_depth(GatherTeamData, DepthListing).InjuryID = InjuryData.InjuryID
                        sim_depth(GatherTeamData, DepthListing).TimeInjured = InjuryData.TimeInjured
                        sim_depth(GatherTeamData, DepthListing).DayInjured = InjuryData.DayInjured
                        sim_depth(GatherTeamData, DepthListing).TotalInjury = InjuryData.InjuryLength
                        ' Every filled slot is stamped with the league's current game date.
                        sim_depth(GatherTeamData, DepthListing).Today = League.GameDate
                        sim_depth(GatherTeamData, DepthListing).SubOut = InjuryData.SubOut

                        ' In-game status starts clear for each filled slot: not out, not ejected
                        ' and not doubled; only the suspension case below sets IsOutOfGame back to
                        ' true.
                        sim_depth(GatherTeamData, DepthListing).IsOutOfGame = False

                        sim_depth(GatherTeamData, DepthListing).Ejected = False

                        sim_depth(GatherTeamData, DepthListing).Doubled = 0

                        sim_depth(GatherTeamData, DepthListing).Photo = InjuryData.GetPhoto


                        InjuryData = Nothing
                    Else
                        sim_depth(GatherTeamData, DepthListing).PlayerID = 0
                        sim_depth(GatherTeamData, DepthListing).IsOutOfGame = True
                    End If
                Else 'summer
                    If SummerTeamList.Item(sim_teams(GatherTeamData).TeamID).GetDepthChart(DepthListing) > 0 Then

                        ' Summer lookup: the player ID comes from the SummerTeamList depth chart
                        ' but the player data itself is still read from PlayerList.
                        InjuryData = PlayerList.Item(SummerTeamList.Item(sim_teams(GatherTeamData).TeamID).GetDepthChart(DepthListing))

                        sim_depth(GatherTeamData, DepthListing).PlayerID = InjuryData.PlayerID
                        sim_depth(GatherTeamData, DepthListing).FirstName = InjuryData.GetFirstName
                        sim_depth(GatherTeamData, DepthListing).LastName = InjuryData.GetLastName
                        sim_depth(GatherTeamData, DepthListing).PlayerName = InjuryData.GetFirstName & " " & InjuryData.GetLastName
                        sim_depth(GatherTeamData, DepthListing).Age = InjuryData.Age
                        sim_depth(GatherTeamData, DepthListing).Experience = InjuryData.GetExperience(1)
                        sim_depth(GatherTeamData, DepthListing).Position = InjuryData.Position
                        sim_depth(GatherTeamData, DepthListing).JerseyNumber = InjuryData.JerseyNum
                        sim_depth(GatherTeamData, DepthListing).DisplayHeight = InjuryData.GetDisplayHeight
                        sim_depth(GatherTeamData, DepthListing).Height = InjuryData.Height
                        sim_depth(GatherTeamData, DepthListing).Weight = InjuryData.Weight
                        ' Summer games set attitude to a flat 100 instead of the weighted blend
                        ' used for the other game types.
                        sim_depth(GatherTeamData, DepthListing).Attitude = 100
                        sim_depth(GatherTeamData, DepthListing).Motivation = InjuryData.Motivation
                        sim_depth(GatherTeamData, DepthListing).Rhythm = InjuryData.Rhythm
                        sim_depth(GatherTeamData, DepthListing).Consistency = InjuryData.Consistency
                        sim_depth(GatherTeamData, DepthListing).DepthPG = InjuryData.DepthPG
                        sim_depth(GatherTeamData, DepthListing).DepthSG = InjuryData.DepthSG
                        sim_depth(GatherTeamData, DepthListing).DepthSF = InjuryData.DepthSF
                        sim_depth(GatherTeamData, DepthListing).DepthPF = InjuryData.DepthPF
                        sim_depth(GatherTeamData, DepthListing).DepthC = InjuryData.DepthC
                        sim_depth(GatherTeamData, DepthListing).Durability = InjuryData.Durability
                        sim_depth(GatherTeamData, DepthListing).Rating_PrefDunk = InjuryData.GetPrefDunk(2)
                        sim_depth(GatherTeamData, DepthListing).Rating_PrefPerim = InjuryData.GetPrefPerim(2)
                        sim_depth(GatherTeamData, DepthListing).Rating_PrefJumper = InjuryData.GetPrefJumper(2)
                        sim_depth(GatherTeamData, DepthListing).Rating_PrefDrive = InjuryData.GetPrefDrive(2)
                        sim_depth(GatherTeamData, DepthListing).Rating_PrefPost = InjuryData.GetPrefPost(2)
                        sim_depth(GatherTeamData, DepthListing).Rating_FGD = InjuryData.GetFGD(1)
                        sim_depth(GatherTeamData, DepthListing).Rating_FGI = InjuryData.GetFGI(1)
                        sim_depth(GatherTeamData, DepthListing).Rating_FGJ = InjuryData.GetFGJ(1)
                        ' Same ±2 free-throw jitter and 99 cap as the regular branch, with the
                        ' real value kept in NonStringFT for the log.
                        sim_depth(GatherTeamData, DepthListing).Rating_FT = InjuryData.GetFT(1) + Int(Rnd() * 5) - 2
                        If sim_depth(GatherTeamData, DepthListing).Rating_FT >= 100 Then sim_depth(GatherTeamData, DepthListing).Rating_FT = 99

                        'store real ft for clone later
                        NonStringFT(GatherTeamData, DepthListing) = InjuryData.GetFT(1)

                        sim_depth(GatherTeamData, DepthListing).Rating_3PT = InjuryData.GetFG3(1)
                        sim_depth(GatherTeamData, DepthListing).Rating_Scoring = InjuryData.GetScoring(1)
                        sim_depth(GatherTeamData, DepthListing).Rating_Passing = InjuryData.GetPassing(1)
                        sim_depth(GatherTeamData, DepthListing).Rating_Handling = InjuryData.GetHandling(1)
                        sim_depth(GatherTeamData, DepthListing).Rating_OReb = InjuryData.GetOReb(1)
                        sim_depth(GatherTeamData, DepthListing).Rating_DReb = InjuryData.GetDReb(1)
                        sim_depth(GatherTeamData, DepthListing).Rating_Block = InjuryData.GetBlock(1)
                        sim_depth(GatherTeamData, DepthListing).Rating_Steal = InjuryData.GetSteal(1)
                        sim_depth(GatherTeamData, DepthListing).Rating_Discipline = InjuryData.GetDiscipline(1)
                        sim_depth(GatherTeamData, DepthListing).Rating_DrawFoul = InjuryData.GetDrawFoul(1)
                        sim_depth(GatherTeamData, DepthListing).Rating_Endurance = InjuryData.Endurance
                        sim_depth(GatherTeamData, DepthListing).Rating_IQ = InjuryData.GetBballIQ(1)
                        sim_depth(GatherTeamData, DepthListing).Rating_Defender = InjuryData.GetDefender(1)
                        sim_depth(GatherTeamData, DepthListing).Rating_CurrentEnergy = InjuryData.EnduranceMax
                        sim_depth(GatherTeamData, DepthListing).Rating_MaxHealth = InjuryData.EnduranceMax

                        'get injury status pre-game
                        sim_depth(GatherTeamData, DepthListing).InjuryID = InjuryData.InjuryID
                        sim_depth(GatherTeamData, DepthListing).TimeInjured = InjuryData.TimeInjured
                        sim_depth(GatherTeamData, DepthListing).DayInjured = InjuryData.DayInjured
                        sim_depth(GatherTeamData, DepthListing).TotalInjury = InjuryData.InjuryLength
                        sim_depth(GatherTeamData, DepthListing).Today = League.GameDate
                        sim_depth(GatherTeamData, DepthListing).SubOut = InjuryData.SubOut

                        sim_depth(GatherTeamData, DepthListing).IsOutOfGame = False

                        sim_depth(GatherTeamData, DepthListing).Ejected = False

                        sim_depth(GatherTeamData, DepthListing).Doubled = 0

                        sim_depth(GatherTeamData, DepthListing).Photo = InjuryData.GetPhoto


                        InjuryData = Nothing
                    Else
                        ' An empty summer slot is marked the same way as an empty regular slot,
                        ' PlayerID 0 and out of the game.
                        sim_depth(GatherTeamData, DepthListing).PlayerID = 0
                        sim_depth(GatherTeamData, DepthListing).IsOutOfGame = True
                    End If

                End If

                'create the record
                With clone_stats(GatherTeamData, DepthListing)
                    .PlayerID = sim_depth(GatherTeamData, DepthListing).PlayerID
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
            Next DepthListing
        Next GatherTeamData

        'Write Data to Log File
        Temp_GameLog.Home = sim_teams(0).TeamID
        Temp_GameLog.Visitor = sim_teams(1).TeamID
        Temp_GameLog.GameKey = NewGameKey
        Temp_GameLog.GameType = GameType

        ' Record order in the file is fixed: header, referee, home team, visitor team, home coach,
        ' visitor coach, then twelve player records for home and twelve for visitor; a reader must
        ' follow the same sequence.
        FilePut(1, Temp_GameLog)

        'Ref
        Game_Ref = m_Referee
        ' The referee record is written after its tolerance and foul rate have been rolled, so the
        ' log keeps the values this game actually uses.
        FilePut(1, Game_Ref)

        'Main Team Info
        For i = 0 To 1
            ' Team records are written home then visitor, after every branch of the team setup has
            ' run and before the scorer penalty or any rating change.
            Game_TeamData = sim_teams(i)
            FilePut(1, Game_TeamData)
        Next i

        'Coach Info
        For i = 0 To 1
            ' Coach records follow the teams in the same home-then-visitor order, with strategy
            ' bonus and tendencies already resolved.
            GameData_Coach = nba_coaches(i)
            FilePut(1, GameData_Coach)
        Next i

        'Player Info (Save your actual ft rating without randomization)
        For GatherTeamData = 0 To 1
            For DepthListing = 1 To 12
                ' The jittered FT is saved, the real FT from NonStringFT is put into the slot for
                ' the write, and the jittered value is restored right after, so the log holds true
                ' ratings while the game keeps the ±2 version.
                FTARating = sim_depth(GatherTeamData, DepthListing).Rating_FT
                sim_depth(GatherTeamData, DepthListing).Rating_FT = NonStringFT(GatherTeamData, DepthListing) 'grabs the FT Real value
                GameLogFile = sim_depth(GatherTeamData, DepthListing)
                FilePut(1, GameLogFile)
                sim_depth(GatherTeamData, DepthListing).Rating_FT = FTARating
            Next DepthListing
        Next GatherTeamData
        ' Closing here frees file number 1 before any rating is changed, so the logged player
        ' ratings are the raw ones apart from the restored FT.
        FileClose(1)

        'Teams without a scorer rated 65 or better lose some scoring and shooting
        If GameType < 5 Or GameType >= 7 Then
            For GatherTeamData = 0 To 1
                GoTarget = False
                For DepthListing = 1 To 12
                    If sim_depth(GatherTeamData, DepthListing).Rating_Scoring >= 65 Then
                        GoTarget = True
                    End If
                Next DepthListing

                If Not GoTarget Then
                    For DepthListing = 1 To 12
                        ' For a roster with no 65+ scorer, a player at 62 scoring, 55 jumper and
                        ' 40 three-point drops to 57, Int(49.5) = 49 and Int(36.0) = 36.
                        sim_depth(GatherTeamData, DepthListing).Rating_Scoring -= 5
                        sim_depth(GatherTeamData, DepthListing).Rating_FGJ = Int(sim_depth(GatherTeamData, DepthListing).Rating_FGJ * 0.9)
                        sim_depth(GatherTeamData, DepthListing).Rating_3PT = Int(sim_depth(GatherTeamData, DepthListing).Rating_3PT * 0.9)
                    Next DepthListing
                End If
            Next GatherTeamData
        End If

        'Initialize and get rating modifier if called for
        For GatherTeamData = 0 To 1
            ' The home side's ratings are scaled by 1 and the visitor's by 0.97, so the visitor
            ' loses 3% before rhythm and the consistency roll are applied.
            If GatherTeamData = 0 Then
                nonlinear1 = 1
            Else
                nonlinear1 = 0.97
            End If
            For DepthListing = 1 To 12

                'Set high/low ranges so all player build with slight difference all games as well
                'ghetto bell-curved function
                If sim_depth(GatherTeamData, DepthListing).Motivation = 100 Then
                    sim_depth(GatherTeamData, DepthListing).Motivation = 102
                ElseIf sim_depth(GatherTeamData, DepthListing).Motivation >= 95 Then
                    sim_depth(GatherTeamData, DepthListing).Motivation = 100
                ElseIf sim_depth(GatherTeamData, DepthListing).Motivation >= 90 And sim_depth(GatherTeamData, DepthListing).Motivation < 95 Then
                    sim_depth(GatherTeamData, DepthListing).Motivation = 99
                ElseIf sim_depth(GatherTeamData, DepthListing).Motivation >= 85 And sim_depth(GatherTeamData, DepthListing).Motivation < 90 Then
                    sim_depth(GatherTeamData, DepthListing).Motivation = 98
                ElseIf sim_depth(GatherTeamData, DepthListing).Motivation >= 80 And sim_depth(GatherTeamData, DepthListing).Motivation < 85 Then
                    sim_depth(GatherTeamData, DepthListing).Motivation = 96
                ElseIf sim_depth(GatherTeamData, DepthListing).Motivation >= 75 And sim_depth(GatherTeamData, DepthListing).Motivation < 80 Then
                    sim_depth(GatherTeamData, DepthListing).Motivation = 94
                ElseIf sim_depth(GatherTeamData, DepthListing).Motivation < 75 Then
                    sim_depth(GatherTeamData, DepthListing).Motivation = 92
                End If

                ' A roll of 1 to 100 at or below Consistency leaves the player at 100%. Above it,
                ' the gap picks the size of the swing: under 10 gives 98 or 102, 10 to 19 gives 96
                ' or 104, 20 or more gives 94 or 106. With Consistency 70 and a roll of 85 the gap
                ' is 15, so the multiplier is 96 or 104.
                randNum = Int(100 * Rnd()) + 1
                If randNum <= sim_depth(GatherTeamData, DepthListing).Consistency Then
                    randNum = 100
                Else
                    ' Only one direction roll is made per player, so all of that player's ratings
                    ' move the same way for the whole game.
                    noDir = Int(2 * Rnd()) + 1 'higher or lower, not at all or random difference
                    If randNum - sim_depth(GatherTeamData, DepthListing).Consistency < 10 Then
                        If noDir = 1 Then
                            randNum = 98
                        Else
                            randNum = 102
                        End If
                    ElseIf (randNum - sim_depth(GatherTeamData, DepthListing).Consistency >= 10) And (randNum - sim_depth(GatherTeamData, DepthListing).Consistency < 20) Then
                        If noDir = 1 Then
                            randNum = 96
                        Else
                            randNum = 104
                        End If
                    Else
                        If noDir = 1 Then
                            randNum = 94
                        Else
                            randNum = 106
                        End If
                    End If
                End If


                'Added "Rhythm" ratings to several players to you guys can always check stats on things like free throws and 3pt
                'Using rhythm as another rating allows the game to use a true skill rating and randomize based on that number
                sim_depth(GatherTeamData, DepthListing).Rating_FGD = Int(((sim_depth(GatherTeamData, DepthListing).Rating_FGD * nonlinear1 * 1) + (sim_depth(GatherTeamData, DepthListing).Rhythm / 10)) * randNum / 100)
                ' The shooting ratings (FGD on the line above, FGI, FGJ, FT and 3PT) skip
                ' motivation: (rating × side factor + Rhythm / 10) × multiplier / 100, truncated.
                ' A home FGD of 60 with Rhythm 50 and a 100 roll gives 60 + 5 = 65; as visitor
                ' with a 104 roll, (58.2 + 5) × 1.04 = 65.7, truncated to 65.
                sim_depth(GatherTeamData, DepthListing).Rating_FGI = Int(((sim_depth(GatherTeamData, DepthListing).Rating_FGI * nonlinear1 * 1) + (sim_depth(GatherTeamData, DepthListing).Rhythm / 10)) * randNum / 100)
                sim_depth(GatherTeamData, DepthListing).Rating_FGJ = Int(((sim_depth(GatherTeamData, DepthListing).Rating_FGJ * nonlinear1 * 1) + (sim_depth(GatherTeamData, DepthListing).Rhythm / 10)) * randNum / 100)
                sim_depth(GatherTeamData, DepthListing).Rating_FT = Int(((sim_depth(GatherTeamData, DepthListing).Rating_FT * nonlinear1 * 1) + (sim_depth(GatherTeamData, DepthListing).Rhythm / 10)) * randNum / 100)
                sim_depth(GatherTeamData, DepthListing).Rating_3PT = Int(((sim_depth(GatherTeamData, DepthListing).Rating_3PT * nonlinear1 * 1) + (sim_depth(GatherTeamData, DepthListing).Rhythm / 10)) * randNum / 100)
                ' Non-shooting ratings also multiply by the mapped motivation. Scoring 70 at home
                ' with motivation 87 (mapped to 98), Rhythm 50 and a 100 roll: 70 × 0.98 = 68.6,
                ' plus 5 = 73.6, truncated to 73. Endurance, current energy and max health are not
                ' touched by this pass.
                sim_depth(GatherTeamData, DepthListing).Rating_Scoring = Int(((sim_depth(GatherTeamData, DepthListing).Rating_Scoring * nonlinear1 * (sim_depth(GatherTeamData, DepthListing).Motivation / 100)) + (sim_depth(GatherTeamData, DepthListing).Rhythm / 10)) * randNum / 100)
                sim_depth(GatherTeamData, DepthListing).Rating_Passing = Int(((sim_depth(GatherTeamData, DepthListing).Rating_Passing * nonlinear1 * (sim_depth(GatherTeamData, DepthListing).Motivation / 100)) + (sim_depth(GatherTeamData, DepthListing).Rhythm / 10)) * randNum / 100)
                sim_depth(GatherTeamData, DepthListing).Rating_Handling = Int(((sim_depth(GatherTeamData, DepthListing).Rating_Handling * nonlinear1 * (sim_depth(GatherTeamData, DepthListing).Motivation / 100)) + (sim_depth(GatherTeamData, DepthListing).Rhythm / 10)) * randNum / 100)
                sim_depth(GatherTeamData, DepthListing).Rating_OReb = Int(((sim_depth(GatherTeamData, DepthListing).Rating_OReb * nonlinear1 * (sim_depth(GatherTeamData, DepthListing).Motivation / 100)) + (sim_depth(GatherTeamData, DepthListing).Rhythm / 10)) * randNum / 100)
                sim_depth(GatherTeamData, DepthListing).Rating_DReb = Int(((sim_depth(GatherTeamData, DepthListing).Rating_DReb * nonlinear1 * (sim_depth(GatherTeamData, DepthListing).Motivation / 100)) + (sim_depth(GatherTeamData, DepthListing).Rhythm / 10)) * randNum / 100)
                sim_depth(GatherTeamData, DepthListing).Rating_Block = Int(((sim_depth(GatherTeamData, DepthListing).Rating_Block * nonlinear1 * (sim_depth(GatherTeamData, DepthListing).Motivation / 100)) + (sim_depth(GatherTeamData, DepthListing).Rhythm / 10)) * randNum / 100)
                sim_depth(GatherTeamData, DepthListing).Rating_Steal = Int(((sim_depth(GatherTeamData, DepthListing).Rating_Steal * nonlinear1 * (sim_depth(GatherTeamData, DepthListing).Motivation / 100)) + (sim_depth(GatherTeamData, DepthListing).Rhythm / 10)) * randNum / 100)
                sim_depth(GatherTeamData, DepthListing).Rating_Discipline = Int(((sim_depth(GatherTeamData, DepthListing).Rating_Discipline * nonlinear1 * (sim_depth(GatherTeamData, DepthListing).Motivation / 100)) + (sim_depth(GatherTeamData, DepthListing).Rhythm / 10)) * randNum / 100)
                sim_depth(GatherTeamData, DepthListing).Rating_Defender = Int(((sim_depth(GatherTeamData, DepthListing).Rating_Defender * nonlinear1 * (sim_depth(GatherTeamData, DepthListing).Motivation / 100)) + (sim_depth(GatherTeamData, DepthListing).Rhythm / 10)) * randNum / 100)
                sim_depth(GatherTeamData, DepthListing).Rating_IQ = Int(((sim_depth(GatherTeamData, DepthListing).Rating_IQ * nonlinear1 * (sim_depth(GatherTeamData, DepthListing).Motivation / 100)) + (sim_depth(GatherTeamData, DepthListing).Rhythm / 10)) * randNum / 100)
            Next DepthListing
        Next GatherTeamData

        ' Injury effects run after the weighting pass, so they scale the already-adjusted ratings;
        ' each effect value is a percentage looked up in InjuryList by the player's InjuryID.
        For GatherTeamData = 0 To 1
            For DepthListing = 1 To 12


                ' Only slots with a positive InjuryID are scaled. Once TimeInjured is at least
                ' half of TotalInjury the full effect percentages apply: with EffShooting 80, an
                ' FGD of 65 becomes Int(52.0) = 52.
                If sim_depth(GatherTeamData, DepthListing).InjuryID > 0 Then
                    If sim_depth(GatherTeamData, DepthListing).TimeInjured / sim_depth(GatherTeamData, DepthListing).TotalInjury >= 0.5 Then
                        sim_depth(GatherTeamData, DepthListing).Rating_FGD = Int(sim_depth(GatherTeamData, DepthListing).Rating_FGD * (InjuryList.Item(sim_depth(GatherTeamData, DepthListing).InjuryID).EffShooting / 100))
                        sim_depth(GatherTeamData, DepthListing).Rating_FGI = Int(sim_depth(GatherTeamData, DepthListing).Rating_FGI * (InjuryList.Item(sim_depth(GatherTeamData, DepthListing).InjuryID).EffShooting / 100))
                        sim_depth(GatherTeamData, DepthListing).Rating_FGJ = Int(sim_depth(GatherTeamData, DepthListing).Rating_FGJ * (InjuryList.Item(sim_depth(GatherTeamData, DepthListing).InjuryID).EffShooting / 100))
                        sim_depth(GatherTeamData, DepthListing).Rating_FT = Int(sim_depth(GatherTeamData, DepthListing).Rating_FT * (InjuryList.Item(sim_depth(GatherTeamData, DepthListing).InjuryID).EffShooting / 100))
                        sim_depth(GatherTeamData, DepthListing).Rating_3PT = Int(sim_depth(GatherTeamData, DepthListing).Rating_3PT * (InjuryList.Item(sim_depth(GatherTeamData, DepthListing).InjuryID).EffShooting / 100))
                        sim_depth(GatherTeamData, DepthListing).Rating_Scoring = Int(sim_depth(GatherTeamData, DepthListing).Rating_Scoring * (InjuryList.Item(sim_depth(GatherTeamData, DepthListing).InjuryID).EffScoring / 100))
                        sim_depth(GatherTeamData, DepthListing).Rating_Passing = Int(sim_depth(GatherTeamData, DepthListing).Rating_Passing * (InjuryList.Item(sim_depth(GatherTeamData, DepthListing).InjuryID).EffPassing / 100))
                        sim_depth(GatherTeamData, DepthListing).Rating_Handling = Int(sim_depth(GatherTeamData, DepthListing).Rating_Handling * (InjuryList.Item(sim_depth(GatherTeamData, DepthListing).InjuryID).EffHandling / 100))
                        sim_depth(GatherTeamData, DepthListing).Rating_OReb = Int(sim_depth(GatherTeamData, DepthListing).Rating_OReb * (InjuryList.Item(sim_depth(GatherTeamData, DepthListing).InjuryID).EffRebounding / 100))
                        sim_depth(GatherTeamData, DepthListing).Rating_DReb = Int(sim_depth(GatherTeamData, DepthListing).Rating_DReb * (InjuryList.Item(sim_depth(GatherTeamData, DepthListing).InjuryID).EffRebounding / 100))
                        sim_depth(GatherTeamData, DepthListing).Rating_Block = Int(sim_depth(GatherTeamData, DepthListing).Rating_Block * (InjuryList.Item(sim_depth(GatherTeamData, DepthListing).InjuryID).EffBlocking / 100))
                        sim_depth(GatherTeamData, DepthListing).Rating_Steal = Int(sim_depth(GatherTeamData, DepthListing).Rating_Steal * (InjuryList.Item(sim_depth(GatherTeamData, DepthListing).InjuryID).EffStealing / 100))
                        sim_depth(GatherTeamData, DepthListing).Rating_Defender = Int(sim_depth(GatherTeamData, DepthListing).Rating_Defender * (InjuryList.Item(sim_depth(GatherTeamData, DepthListing).InjuryID).EffDefense / 100))
                        sim_depth(GatherTeamData, DepthListing).Rating_Endurance = Int(sim_depth(GatherTeamData, DepthListing).Rating_Endurance * (InjuryList.Item(sim_depth(GatherTeamData, DepthListing).InjuryID).EffEndurance / 100))
                        sim_depth(GatherTeamData, DepthListing).Rating_MaxHealth = Int(sim_depth(GatherTeamData, DepthListing).Rating_MaxHealth * (InjuryList.Item(sim_depth(GatherTeamData, DepthListing).InjuryID).EffEndurance / 100))
                    Else
                        'This function ramps up effect of injuries on team as players start playing worse with injuries because they are not fully healed
                        'slowly decreases back to max effects over the the first part of the injury time
                        'knock down current health quickly so you feel effects immediately
                        sim_depth(GatherTeamData, DepthListing).Rating_FGD = Int(sim_depth(GatherTeamData, DepthListing).Rating_FGD * (InjuryList.Item(sim_depth(GatherTeamData, DepthListing).InjuryID).EffShooting + (100 - InjuryList.Item(sim_depth(GatherTeamData, DepthListing).InjuryID).EffShooting) * ((sim_depth(GatherTeamData, DepthListing).TotalInjury / 2 - sim_depth(GatherTeamData, DepthListing).TimeInjured) / (sim_depth(GatherTeamData, DepthListing).TotalInjury / 2))) / 100)
                        ' Before the halfway point the effect is blended: Eff + (100 − Eff) ×
                        ' (Total/2 − Time) / (Total/2). With Total 20, Time 4 and EffShooting 80:
                        ' (10 − 4) / 10 = 0.6, 80 + 20 × 0.6 = 92, so an FGD of 65 becomes
                        ' Int(59.8) = 59. At Time 0 the factor is 100 and nothing changes; at Time
                        ' 10 it reaches the full 80.
                        sim_depth(GatherTeamData, DepthListing).Rating_FGI = Int(sim_depth(GatherTeamData, DepthListing).Rating_FGI * (InjuryList.Item(sim_depth(GatherTeamData, DepthListing).InjuryID).EffShooting + (100 - InjuryList.Item(sim_depth(GatherTeamData, DepthListing).InjuryID).EffShooting) * ((sim_depth(GatherTeamData, DepthListing).TotalInjury / 2 - sim_depth(GatherTeamData, DepthListing).TimeInjured) / (sim_depth(GatherTeamData, DepthListing).TotalInjury / 2))) / 100)
                        sim_depth(GatherTeamData, DepthListing).Rating_FGJ = Int(sim_depth(GatherTeamData, DepthListing).Rating_FGJ * (InjuryList.Item(sim_depth(GatherTeamData, DepthListing).InjuryID).EffShooting + (100 - InjuryList.Item(sim_depth(GatherTeamData, DepthListing).InjuryID).EffShooting) * ((sim_depth(GatherTeamData, DepthListing).TotalInjury / 2 - sim_depth(GatherTeamData, DepthListing).TimeInjured) / (sim_depth(GatherTeamData, DepthListing).TotalInjury / 2))) / 100)
                        sim_depth(GatherTeamData, DepthListing).Rating_FT = Int(sim_depth(GatherTeamData, DepthListing).Rating_FT * (InjuryList.Item(sim_depth(GatherTeamData, DepthListing).InjuryID).EffShooting + (100 - InjuryList.Item(sim_depth(GatherTeamData, DepthListing).InjuryID).EffShooting) * ((sim_depth(GatherTeamData, DepthListing).TotalInjury / 2 - sim_depth(GatherTeamData, DepthListing).TimeInjured) / (sim_depth(GatherTeamData, DepthListing).TotalInjury / 2))) / 100)
                        sim_depth(GatherTeamData, DepthListing).Rating_3PT = Int(sim_depth(GatherTeamData, DepthListing).Rating_3PT * (InjuryList.Item(sim_depth(GatherTeamData, DepthListing).InjuryID).EffShooting + (100 - InjuryList.Item(sim_depth(GatherTeamData, DepthListing).InjuryID).EffShooting) * ((sim_depth(GatherTeamData, DepthListing).TotalInjury / 2 - sim_depth(GatherTeamData, DepthListing).TimeInjured) / (sim_depth(GatherTeamData, DepthListing).TotalInjury / 2))) / 100)
                        sim_depth(GatherTeamData, DepthListing).Rating_Scoring = Int(sim_depth(GatherTeamData, DepthListing).Rating_Scoring * (InjuryList.Item(sim_depth(GatherTeamData, DepthListing).InjuryID).EffScoring + (100 - InjuryList.Item(sim_depth(GatherTeamData, DepthListing).InjuryID).EffScoring) * ((sim_depth(GatherTeamData, DepthListing).TotalInjury / 2 - sim_depth(GatherTeamData, DepthListing).TimeInjured) / (sim_depth(GatherTeamData, DepthListing).TotalInjury / 2))) / 100)
                        sim_depth(GatherTeamData, DepthListing).Rating_Passing = Int(sim_depth(GatherTeamData, DepthListing).Rating_Passing * (InjuryList.Item(sim_depth(GatherTeamData, DepthListing).InjuryID).EffPassing + (100 - InjuryList.Item(sim_depth(GatherTeamData, DepthListing).InjuryID).EffPassing) * ((sim_depth(GatherTeamData, DepthListing).TotalInjury / 2 - sim_depth(GatherTeamData, DepthListing).TimeInjured) / (sim_depth(GatherTeamData, DepthListing).TotalInjury / 2))) / 100)
                        sim_depth(GatherTeamData, DepthListing).Rating_Handling = Int(sim_depth(GatherTeamData, DepthListing).Rating_Handling * (InjuryList.Item(sim_depth(GatherTeamData, DepthListing).InjuryID).EffHandling + (100 - InjuryList.Item(sim_depth(GatherTeamData, DepthListing).InjuryID).EffHandling) * ((sim_depth(GatherTeamData, DepthListing).TotalInjury / 2 - sim_depth(GatherTeamData, DepthListing).TimeInjured) / (sim_depth(GatherTeamData, DepthListing).TotalInjury / 2))) / 100)
                        sim_depth(GatherTeamData, DepthListing).Rating_OReb = Int(sim_depth(GatherTeamData, DepthListing).Rating_OReb * (InjuryList.Item(sim_depth(GatherTeamData, DepthListing).InjuryID).EffRebounding + (100 - InjuryList.Item(sim_depth(GatherTeamData, DepthListing).InjuryID).EffRebounding) * ((sim_depth(GatherTeamData, DepthListing).TotalInjury / 2 - sim_depth(GatherTeamData, DepthListing).TimeInjured) / (sim_depth(GatherTeamData, DepthListing).TotalInjury / 2))) / 100)
                        sim_depth(GatherTeamData, DepthListing).Rating_DReb = Int(sim_depth(GatherTeamData, DepthListing).Rating_DReb * (InjuryList.Item(sim_depth(GatherTeamData, DepthListing).InjuryID).EffRebounding + (100 - InjuryList.Item(sim_depth(GatherTeamData, DepthListing).InjuryID).EffRebounding) * ((sim_depth(GatherTeamData, DepthListing).TotalInjury / 2 - sim_depth(GatherTeamData, DepthListing).TimeInjured) / (sim_depth(GatherTeamData, DepthListing).TotalInjury / 2))) / 100)
                        sim_depth(GatherTeamData, DepthListing).Rating_Block = Int(sim_depth(GatherTeamData, DepthListing).Rating_Block * (InjuryList.Item(sim_depth(GatherTeamData, DepthListing).InjuryID).EffBlocking + (100 - InjuryList.Item(sim_depth(GatherTeamData, DepthListing).InjuryID).EffBlocking) * ((sim_depth(GatherTeamData, DepthListing).TotalInjury / 2 - sim_depth(GatherTeamData, DepthListing).TimeInjured) / (sim_depth(GatherTeamData, DepthListing).TotalInjury / 2))) / 100)
                        sim_depth(GatherTeamData, DepthListing).Rating_Steal = Int(sim_depth(GatherTeamData, DepthListing).Rating_Steal * (InjuryList.Item(sim_depth(GatherTeamData, DepthListing).InjuryID).EffStealing + (100 - InjuryList.Item(sim_depth(GatherTeamData, DepthListing).InjuryID).EffStealing) * ((sim_depth(GatherTeamData, DepthListing).TotalInjury / 2 - sim_depth(GatherTeamData, DepthListing).TimeInjured) / (sim_depth(GatherTeamData, DepthListing).TotalInjury / 2))) / 100)
                        sim_depth(GatherTeamData, DepthListing).Rating_Defender = Int(sim_depth(GatherTeamData, DepthListing).Rating_Defender * (InjuryList.Item(sim_depth(GatherTeamData, DepthListing).InjuryID).EffDefense + (100 - InjuryList.Item(sim_depth(GatherTeamData, DepthListing).InjuryID).EffDefense) * ((sim_depth(GatherTeamData, DepthListing).TotalInjury / 2 - sim_depth(GatherTeamData, DepthListing).TimeInjured) / (sim_depth(GatherTeamData, DepthListing).TotalInjury / 2))) / 100)
                        ' Endurance and maximum health use the same blend with the injury's
                        ' endurance effect, so an injured player also starts the game with less
                        ' stamina headroom; current energy is reset from MaxHealth in the step
                        ' below.
                        sim_depth(GatherTeamData, DepthListing).Rating_Endurance = Int(sim_depth(GatherTeamData, DepthListing).Rating_Endurance * (InjuryList.Item(sim_depth(GatherTeamData, DepthListing).InjuryID).EffEndurance + (100 - InjuryList.Item(sim_depth(GatherTeamData, DepthListing).InjuryID).EffEndurance) * ((sim_depth(GatherTeamData, DepthListing).TotalInjury / 2 - sim_depth(GatherTeamData, DepthListing).TimeInjured) / (sim_depth(GatherTeamData, DepthListing).TotalInjury / 2))) / 100)
                        sim_depth(GatherTeamData, DepthListing).Rating_MaxHealth = Int(sim_depth(GatherTeamData, DepthListing).Rating_MaxHealth * (InjuryList.Item(sim_depth(GatherTeamData, DepthListing).InjuryID).EffEndurance + (100 - InjuryList.Item(sim_depth(GatherTeamData, DepthListing).InjuryID).EffEndurance) * ((sim_depth(GatherTeamData, DepthListing).TotalInjury / 2 - sim_depth(GatherTeamData, DepthListing).TimeInjured) / (sim_depth(GatherTeamData, DepthListing).TotalInjury / 2))) / 100)
                    End If
                End If

                'Also alter current rating based on healing rate, reason for re-injuries without this
                If sim_depth(GatherTeamData, DepthListing).InjuryID <> 0 Then
                    ' Injury IDs below 55 reset current energy to max health. When max health is
                    ' within 5 of the player's SubOut level (max 60, SubOut 58 gives 60 ≤ 63), a
                    ' side whose control flag is 0 also has max health halved to 30 before energy
                    ' is set; the other side keeps full health and energy.
                    If sim_depth(GatherTeamData, DepthListing).InjuryID < 55 Then
                        If sim_depth(GatherTeamData, DepthListing).Rating_MaxHealth <= sim_depth(GatherTeamData, DepthListing).SubOut + 5 Then
                            ' The control flag is checked per side: home slots use HomeControl and
                            ' visitor slots use VisitorControl, so the halving can apply to one
                            ' team and not the other in the same game.
                            If (GatherTeamData = 0 And HomeControl = 0) Or (GatherTeamData = 1 And VisitorControl = 0) Then 'team is controlled, use coach setting for this
                                sim_depth(GatherTeamData, DepthListing).Rating_MaxHealth = Int(sim_depth(GatherTeamData, DepthListing).Rating_MaxHealth * 0.5)
                                sim_depth(GatherTeamData, DepthListing).Rating_CurrentEnergy = sim_depth(GatherTeamData, DepthListing).Rating_MaxHealth
                            Else
                                sim_depth(GatherTeamData, DepthListing).Rating_CurrentEnergy = sim_depth(GatherTeamData, DepthListing).Rating_MaxHealth 'Assume he will be resting when most needed by CPU
                            End If
                        Else
                            sim_depth(GatherTeamData, DepthListing).Rating_CurrentEnergy = sim_depth(GatherTeamData, DepthListing).Rating_MaxHealth
                        End If
                    ElseIf sim_depth(GatherTeamData, DepthListing).InjuryID = 55 Then 'this is suspended
                        ' Injury ID 55 is the suspension case per the existing note: energy and
                        ' max health go to 0 and the player is marked out, so this slot cannot be
                        ' picked up as available. IDs above 55 get no change in this step.
                        sim_depth(GatherTeamData, DepthListing).Rating_CurrentEnergy = 0
                        sim_depth(GatherTeamData, DepthListing).Rating_MaxHealth = 0
                        sim_depth(GatherTeamData, DepthListing).IsOutOfGame = True
                    End If
                End If


            Next DepthListing
        Next GatherTeamData


        'Simulation Engine Setup

        'Bring in Starters on Defense
        PrimeTeamTotal = 0
        ' For each court position 1 to 5, the team's depth chart entry at that position is looked
        ' up among the twelve loaded slots; the matching player and his stat line are placed at
        ' that court position and his Defender rating is added to the side total.
        If GameType < 5 Or GameType >= 7 Then
            For GatherTeamData = 1 To 5
                For DepthListing = 1 To 12
                    ' Matching is by PlayerID against the same list the roster was loaded from
                    ' (TeamList here, SummerTeamList in the summer branch), so the starters found
                    ' always come from the loaded slots.
                    If sim_depth(0, DepthListing).PlayerID = TeamList.Item(HomeID).GetDepthChart(GatherTeamData) Then
                        DefenseAB(0, GatherTeamData) = sim_depth(0, DepthListing)
                        ' DefendedBy is set to the court position the player fills, so each
                        ' starter starts out paired with the opponent at the same position number.
                        DefenseAB(0, GatherTeamData).DefendedBy = GatherTeamData
                        DefenseAB_Stats(0, GatherTeamData) = clone_stats(0, DepthListing)
                        PrimeTeamTotal = PrimeTeamTotal + DefenseAB(0, GatherTeamData).Rating_Defender 'Using Defense Because Substitutes arent alignned with position
                        ' Setting the loop counter to 12 ends the slot scan after the first match;
                        ' Next then steps it to 13 and the inner loop exits, moving on to the next
                        ' court position.
                        DepthListing = 12
                    End If
                Next DepthListing
            Next GatherTeamData
            ' Team defense is the starters' Defender sum divided by 5 and truncated, using ratings
            ' already changed by the weighting and injury passes. Starters at 70, 65, 80, 60 and
            ' 75 give 350 / 5 = 70.
            sim_teams(0).TeamDefense = Int(PrimeTeamTotal / 5)

            PrimeTeamTotal = 0
            For GatherTeamData = 1 To 5
                For DepthListing = 1 To 12
                    If sim_depth(1, DepthListing).PlayerID = TeamList.Item(VisitorID).GetDepthChart(GatherTeamData) Then
                        DefenseAB(1, GatherTeamData) = sim_depth(1, DepthListing)
                        DefenseAB(1, GatherTeamData).DefendedBy = GatherTeamData
                        DefenseAB_Stats(1, GatherTeamData) = clone_stats(1, DepthListing)
                        PrimeTeamTotal = PrimeTeamTotal + DefenseAB(1, GatherTeamData).Rating_Defender 'Using Defense Because Substitutes arent alignned with position
                        DepthListing = 12
                    End If
                Next DepthListing
            Next GatherTeamData
            ' The visitor's average is computed the same way after the running total is reset, so
            ' it reflects only the visitor's five starters.
            sim_teams(1).TeamDefense = Int(PrimeTeamTotal / 5)
        Else 'summer league
            ' Summer branch, covering GameType 5 and 6: starters come from the SummerTeamList
            ' depth chart, matching the depth list the player slots were loaded from.
            PrimeTeamTotal = 0
            For GatherTeamData = 1 To 5
                For DepthListing = 1 To 12
                    If sim_depth(0, DepthListing).PlayerID = SummerTeamList.Item(HomeID).GetDepthChart(GatherTeamData) Then
                        DefenseAB(0, GatherTeamData) = sim_depth(0, DepthListing)
                        DefenseAB(0, GatherTeamData).DefendedBy = GatherTeamData
                        DefenseAB_Stats(0, GatherTeamData) = clone_stats(0, DepthListing)
                        PrimeTeamTotal = PrimeTeamTotal + DefenseAB(0, GatherTeamData).Rating_Defender 'Using Defense Because Substitutes arent alignned with position
                        DepthListing = 12
                    End If
                Next DepthListing
            Next GatherTeamData
            ' Same truncated average of five starters' Defender ratings as in the regular branch,
            ' for the home side.
            sim_teams(0).TeamDefense = Int(PrimeTeamTotal / 5)

            PrimeTeamTotal = 0
            For GatherTeamData = 1 To 5
                For DepthListing = 1 To 12
                    If sim_depth(1, DepthListing).PlayerID = SummerTeamList.Item(VisitorID).GetDepthChart(GatherTeamData) Then
                        DefenseAB(1, GatherTeamData) = sim_depth(1, DepthListing)
                        DefenseAB(1, GatherTeamData).DefendedBy = GatherTeamData
                        DefenseAB_Stats(1, GatherTeamData) = clone_stats(1, DepthListing)
                        PrimeTeamTotal = PrimeTeamTotal + DefenseAB(1, GatherTeamData).Rating_Defender 'Using Defense Because Substitutes arent alignned with position
                        DepthListing = 12
                    End If
                Next DepthListing
            Next GatherTeamData
            ' Visitor team defense from its five summer starters, computed after the total was
            ' reset.
            sim_teams(1).TeamDefense = Int(PrimeTeamTotal / 5)
        End If

        'Begin Game
        CheckForSubs()

        ' CheckForSubs, just above, runs only after the court arrays hold the starters and every
        ' rating has been adjusted; the scoreboard is then redrawn and RunPossession starts play,
        ' so Initialize finishes only when RunPossession returns.
        UpdateScoreboard()
        RunPossession()
    End Sub
End Class
