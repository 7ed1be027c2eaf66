' Wraps up a simulated game once play stops. It shows the final score on the day schedule form and
' copies the five saved entries per side back over their roster slots. It then picks a player of
' the game and writes the result into the schedule row, the per-player box scores, injuries,
' season or playoff totals, standings and titles. CompleteGame reaches the roster, stats, on-court
' and team arrays through five read-only properties, and reads shared state such as GameState,
' GameType, HomeID, League, PlayerList, TeamList and the schedule and stats lists. GameType
' decides which stages run. GameState.EndGameCalled keeps the whole sequence from running twice,
' and routines such as ApplyInjury, ProcessAttitude, SaveChampion and MakeGameStory are called at
' fixed points in that order.
Partial Public Class CSimEngine

    ''' <summary>
    ''' Returns the array itself rather than a copy, so writes through GameStats(i, j), such as
    ''' setting GamesPlayedIn later in this file, land in m_RosterStats directly. The first index is
    ''' the side, with 0 for home and 1 for visitor, as every comparison of ScoreHome with ScoreAway
    ''' in this file treats it. The second index is the roster slot, scanned from 1 to 12.
    ''' </summary>
    Private ReadOnly Property GameStats As BoxscoreStats(,)
        Get
            Return m_RosterStats
        End Get
    End Property
    ''' <summary>
    ''' Two entries are read here. Index 0 is the home team and index 1 the visitor. The TeamID of
    ''' each entry is the key into TeamList for standings, win percentage, coaches and titles, and
    ''' the home TeamID also picks the award name and the playoff round ranges.
    ''' </summary>
    Private ReadOnly Property GameTeams As TeamBasic()
        Get
            Return m_Teams
        End Get
    End Property
    ''' <summary>
    ''' Player records per side and roster slot, indexed like GameStats. PlayerID is the key used to
    ''' look players up in PlayerList, CurrentStatsList, DLeagueStatsList and PlayoffStatsList. The
    ''' box score and injury passes treat a PlayerID of 0 as an empty slot and skip it.
    ''' </summary>
    Private ReadOnly Property GamePlayers As PlayerInfo(,)
        Get
            Return m_Roster
        End Get
    End Property
    ''' <summary>
    ''' Read only by the restore loop at the start of CompleteGame. There, entries 1 to 5 for each
    ''' side are matched to roster slots by PlayerID, and a matching entry is copied over that
    ''' roster slot.
    ''' </summary>
    Private ReadOnly Property FSubs As PlayerInfo(,)
        Get
            Return m_OnCourt
        End Get
    End Property
    ''' <summary>
    ''' Paired index for index with FSubs. When FSubs(i, k) matches a roster slot, FSubsStats(i, k)
    ''' becomes that slot's stats, so the record and its stats always move together.
    ''' </summary>
    Private ReadOnly Property FSubsStats As BoxscoreStats(,)
        Get
            Return m_OnCourtStats
        End Get
    End Property

    ''' <summary>
    ''' Runs the end-of-game work once. The order of its stages matters. The roster restore must
    ''' come before the player of the game and every stat write. The period scores must be stored
    ''' before the schedule row copies them. Standings, titles and other updates all finish before
    ''' EndGameCalled is set and the game story is made. It takes no arguments and returns nothing,
    ''' so all input and output pass through class and shared state.
    ''' </summary>
    Private Sub CompleteGame()
        ' Holds the result of PostGameInjury for the current slot. It is reset to False for every
        ' occupied slot before the check, so a True from an earlier player cannot carry over.
        Dim injured As Boolean
        ' Running maximum for the six stat-leader scans. It is set back to 0 before each scan, so
        ' a value from one stat never limits the next.
        Dim best As Short
        ' The database and recordset are only opened for game type 6, and both are closed and
        ' released inside that same block.
        Dim db As DAO.Database
        Dim rs As DAO.Recordset
        ' Roster slot from 1 to 12 of each side's leader in points, assists and rebounds. A value
        ' of 0 means no player on that side had more than zero in that stat.
        Dim homePointsSlot As Short, homeAssistsSlot As Short, homeReboundsSlot As Short
        Dim visitorPointsSlot As Short, visitorAssistsSlot As Short, visitorReboundsSlot As Short
        ' Raw attendance score. It is built from fan rating, form, promotions, popularity and
        ' chance, capped at 100, and then remapped to a percentage of capacity. It is a Double so
        ' that multipliers such as 1.15 keep their fraction until Int truncates the result.
        Dim attendancePct As Double
        ' homeTeamID and visitorTeamID copy the two team IDs for the title checks. potgID is the
        ' player of the game's PlayerList key. playoffRound is only given a value in the playoff
        ' branch and only read there.
        Dim homeTeamID As Short, visitorTeamID As Short, potgID As Short, playoffRound As Short
        ' Shared loop counters. The same i, j and k are reused over different ranges in later
        ' loops, including the schedule row loop that moves i to end early, so every loop sets its
        ' counter afresh.
        Dim i As Short, j As Short, k As Short
        ' A new clsGameStat is made for each saved box score before it is used, so the object
        ' created here is replaced before any of its fields are read.
        Dim gameStat As clsGameStat = New clsGameStat
        ' bestTeam and bestSlot start at 0 because VB sets Short locals to 0. If no player scores
        ' above zero, the player of the game is read from GamePlayers(0, 0).
        Dim score As Short, bestSlot As Short, bestTeam As Short
        ' Counts how many of the five box-score categories reach 10 for the current player. It is
        ' set back to 0 before each player is counted.
        Dim doubleCount As Short

        ' The whole body runs at most once per game because EndGameCalled is only set at the end
        ' of the block. A second call does nothing. If a step throws before the flag is set, the
        ' next call runs every update again from the start.
        If GameState.EndGameCalled = False Then

            frmDaySchedule.DisplayDaysGames()
            ' The final scores are Short values assigned to Text, which relies on VB's implicit
            ' conversion from number to string.
            frmDaySchedule.labAwayScore.Text = GameState.ScoreAway
            frmDaySchedule.labHomeScore.Text = GameState.ScoreHome
            ' The winner's score and name turn yellow. On a tie, the visitor's score and name are
            ' coloured.
            If GameState.ScoreHome > GameState.ScoreAway Then
                frmDaySchedule.labHomeScore.ForeColor = System.Drawing.Color.Yellow
                frmDaySchedule.labHomeTeam.ForeColor = System.Drawing.Color.Yellow
            Else
                frmDaySchedule.labAwayScore.ForeColor = System.Drawing.Color.Yellow
                frmDaySchedule.labAwayTeam.ForeColor = System.Drawing.Color.Yellow
            End If
            PSDoevents()

            'force end the deadball
            GameState.IsDeadball = True

            'reset injured players stats
            For i = 0 To 1
                For j = 1 To 12
                    ' k covers the five FSubs entries for side i, so each of the 12 roster slots
                    ' is compared against all five before the next slot is checked.
                    For k = 1 To 5
                        ' Any roster slot whose player matches one of the five FSubs entries gets
                        ' both its player record and its stats replaced by the FSubs copies. Every
                        ' later step therefore reads the restored values, including the player of
                        ' the game, the box scores and the season totals. If a slot matches more
                        ' than one entry, the last match wins.
                        If GamePlayers(i, j).PlayerID = FSubs(i, k).PlayerID Then
                            ' The record and the stats are replaced in the same step. A slot never
                            ' ends up holding one player's record with another entry's stats.
                            GamePlayers(i, j) = FSubs(i, k)
                            GameStats(i, j) = FSubsStats(i, k)
                        End If
                    Next
                Next
            Next

            ' The player of the game is scored as points times 2, plus offensive and defensive
            ' rebounds, plus assists, plus steals times 2, plus blocks times 2. For example, 20
            ' points, 8 rebounds, 5 assists, 2 steals and 1 block give 40 + 8 + 5 + 4 + 2 = 59.
            ' The winning side is scanned first, and a strict greater-than means the earliest slot
            ' keeps a tie. If every score is zero, bestTeam and bestSlot keep their starting value
            ' of 0.
            Dim bestScore As Short = 0
            ' The final score decides the scan order. On a home win, side 0 is scanned first under
            ' the plain greater-than rule. Otherwise side 1 goes first. A tied score takes the
            ' Else branch, so the visitor is treated as the winner when the award is picked.
            If GameState.ScoreHome > GameState.ScoreAway Then
                i = 0
                For j = 1 To 12
                    score = 0
                    score = GameStats(i, j).Points * 2 + GameStats(i, j).ORebs + GameStats(i, j).DRebs + GameStats(i, j).Assists + GameStats(i, j).Steals * 2 + GameStats(i, j).Blocks * 2
                    If score > bestScore Then
                        bestTeam = i
                        bestSlot = j
                        bestScore = score
                    End If
                Next
                ' If the winner's best is 0, any losing player with a score above 0 beats 0 * 2
                ' and takes the award. The double threshold only holds back the loser once the
                ' winner has a positive score.
                i = 1
                For j = 1 To 12
                    score = 0
                    score = GameStats(i, j).Points * 2 + GameStats(i, j).ORebs + GameStats(i, j).DRebs + GameStats(i, j).Assists + GameStats(i, j).Steals * 2 + GameStats(i, j).Blocks * 2
                    ' A player on the losing side takes the award only with more than double the
                    ' current best. With a winner's best of 59, a loser needs at least 119. Once a
                    ' loser takes it, bestScore becomes that player's score, and later losing
                    ' slots are compared against double the new value.
                    If score > bestScore * 2 Then
                        bestTeam = i
                        bestSlot = j
                        bestScore = score
                    End If
                Next
            Else
                ' Mirror of the branch above with the sides swapped. Side 1 is scanned with a
                ' plain greater-than, and side 0 must then beat double the running best.
                i = 1
                For j = 1 To 12
                    score = 0
                    score = GameStats(i, j).Points * 2 + GameStats(i, j).ORebs + GameStats(i, j).DRebs + GameStats(i, j).Assists + GameStats(i, j).Steals * 2 + GameStats(i, j).Blocks * 2
                    If score > bestScore Then
                        bestTeam = i
                        bestSlot = j
                        bestScore = score
                    End If
                Next
                i = 0
                For j = 1 To 12
                    score = 0
                    score = GameStats(i, j).Points * 2 + GameStats(i, j).ORebs + GameStats(i, j).DRebs + GameStats(i, j).Assists + GameStats(i, j).Steals * 2 + GameStats(i, j).Blocks * 2
                    If score > bestScore * 2 Then
                        bestTeam = i
                        bestSlot = j
                        bestScore = score
                    End If
                Next
            End If

            ' potgID is read after the restore loop, so it names whoever holds the chosen slot in
            ' the restored roster. It is then used as the PlayerList key for the award row, the
            ' schedule row and the PlayerOfGame count.
            potgID = GamePlayers(bestTeam, bestSlot).PlayerID

            ' Game type 6 writes its player of the game to the Awards table. The award name comes
            ' from the home team ID: 33 or 34, or 35 or 36. For any other home team ID, AwardName
            ' is left unset.
            If GameType = 6 Then
                ' The DAO lock limit is raised before the database is opened.
                DAODBEngine_definst.SetOption(DAO.SetOptionEnum.dbMaxLocksPerFile, 15000)
                ' The second argument opens the file exclusively, and the third argument False
                ' opens it for writing.
                db = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", True, False)
                rs = db.OpenRecordset("Awards")
                ' AddNew starts a buffered row in the Awards table. The field values set below are
                ' stored only when Update runs.
                rs.AddNew()
                ' The table stores the player's UniqueID, not the PlayerList key held in potgID.
                rs.Fields("PlayerID").Value = PlayerList.Item(potgID).UniqueID
                ' The stored name is the first name, a single space and the last name, taken from
                ' the same PlayerList entry as the UniqueID.
                rs.Fields("PlayerName").Value = PlayerList.Item(potgID).GetFirstName & " " & PlayerList.Item(potgID).GetLastName
                ' Season records the League's current SeasonID, so one award row is added per type
                ' 6 game.
                rs.Fields("Season").Value = League.SeasonID
                If GameTeams(0).TeamID = 33 Or GameTeams(0).TeamID = 34 Then
                    rs.Fields("AwardName").Value = "All-Star Game MVP"
                ElseIf GameTeams(0).TeamID = 35 Or GameTeams(0).TeamID = 36 Then
                    rs.Fields("AwardName").Value = "Rookie/Sophmore Game MVP"
                End If
                ' Update commits the buffered row. The recordset is then closed before its COM
                ' object is released.
                rs.Update()
                rs.Close()
                ' Releasing each COM object after closing it frees the DAO handle now, instead of
                ' waiting for garbage collection.
                Runtime.InteropServices.Marshal.ReleaseComObject(rs)
                ' The database is closed only after its recordset has been closed and released.
                db.Close()
                Runtime.InteropServices.Marshal.ReleaseComObject(db)
            End If

            'store final score/quarter
            If GameState.Quarter <= 4 Then
                ' Period scores go into fixed slots. Quarters 1 to 4 use slots 4, 8, 12 and 16.
                ' Overtimes 5 to 7 use slots 17 to 19, so for example period 6 writes slot 18. Any
                ' later period shares slot 20. The box score reads the quarter totals back from
                ' slots 4, 8, 12 and 16.
                GameState.HomeScore(GameState.Quarter * 4) = GameState.ScoreHome
                ' The value stored is the running total at the end of play, not the points scored
                ' in that period. For a game that ends in regulation, slot 16 therefore holds the
                ' final score.
                GameState.VisitorScore(GameState.Quarter * 4) = GameState.ScoreAway
            ElseIf GameState.Quarter <= 7 Then
                GameState.HomeScore(GameState.Quarter - 4 + 16) = GameState.ScoreHome
                GameState.VisitorScore(GameState.Quarter - 4 + 16) = GameState.ScoreAway
            Else
                GameState.HomeScore(20) = GameState.ScoreHome
                GameState.VisitorScore(20) = GameState.ScoreAway
            End If

            ' Game type 0 skips career highs, box scores, schedule results and injuries entirely.
            If GameType > 0 Then
                ' Career highs are not updated for types 5 and 6.
                If GameType < 5 Or GameType >= 7 Then
                    ' Career highs compare this game against the stored high in PlayerList. Only a
                    ' strictly higher value replaces it, so matching a high leaves it as it was.
                    For i = 0 To 1
                        For j = 1 To 12
                            If GameStats(i, j).Points > PlayerList.Item(GamePlayers(i, j).PlayerID).HighPoints Then
                                PlayerList.Item(GamePlayers(i, j).PlayerID).HighPoints = GameStats(i, j).Points
                            End If
                            ' Rebounds are compared as offensive plus defensive, the same total
                            ' used for the rebound leaders and the double-double count.
                            If GameStats(i, j).ORebs + GameStats(i, j).DRebs > PlayerList.Item(GamePlayers(i, j).PlayerID).HighRebounds Then
                                PlayerList.Item(GamePlayers(i, j).PlayerID).HighRebounds = GameStats(i, j).ORebs + GameStats(i, j).DRebs
                            End If
                            If GameStats(i, j).Assists > PlayerList.Item(GamePlayers(i, j).PlayerID).HighAssists Then
                                PlayerList.Item(GamePlayers(i, j).PlayerID).HighAssists = GameStats(i, j).Assists
                            End If
                            If GameStats(i, j).Steals > PlayerList.Item(GamePlayers(i, j).PlayerID).HighSteals Then
                                PlayerList.Item(GamePlayers(i, j).PlayerID).HighSteals = GameStats(i, j).Steals
                            End If
                            If GameStats(i, j).Blocks > PlayerList.Item(GamePlayers(i, j).PlayerID).HighBlocks Then
                                PlayerList.Item(GamePlayers(i, j).PlayerID).HighBlocks = GameStats(i, j).Blocks
                            End If
                        Next
                    Next
                End If
                ' For each stat, a strict greater-than keeps the earliest slot on a tie. If no
                ' player has a value above zero, the slot stays 0, and slot 0 is then read when
                ' filling the schedule leaders.
                best = 0
                homePointsSlot = 0
                homeAssistsSlot = 0
                homeReboundsSlot = 0
                visitorPointsSlot = 0
                visitorAssistsSlot = 0
                visitorReboundsSlot = 0
                ' Home points leader, side 0 only. The home assist and rebound scans, and then the
                ' three visitor scans on side 1, follow the same pattern.
                For i = 1 To 12
                    If GameStats(0, i).Points > best Then
                        best = GameStats(0, i).Points
                        homePointsSlot = i
                    End If
                Next
                best = 0
                For i = 1 To 12
                    If GameStats(0, i).Assists > best Then
                        best = GameStats(0, i).Assists
                        homeAssistsSlot = i
                    End If
                Next
                best = 0
                For i = 1 To 12
                    ' The rebound leader uses the combined total. For example, 4 offensive plus 7
                    ' defensive counts as 11 and beats a player with 10 defensive only.
                    If GameStats(0, i).ORebs + GameStats(0, i).DRebs > best Then
                        best = GameStats(0, i).ORebs + GameStats(0, i).DRebs
                        homeReboundsSlot = i
                    End If
                Next
                best = 0
                For i = 1 To 12
                    If GameStats(1, i).Points > best Then
                        best = GameStats(1, i).Points
                        visitorPointsSlot = i
                    End If
                Next
                best = 0
                For i = 1 To 12
                    If GameStats(1, i).Assists > best Then
                        best = GameStats(1, i).Assists
                        visitorAssistsSlot = i
                    End If
                Next
                best = 0
                For i = 1 To 12
                    If GameStats(1, i).ORebs + GameStats(1, i).DRebs > best Then
                        best = GameStats(1, i).ORebs + GameStats(1, i).DRebs
                        visitorReboundsSlot = i
                    End If
                Next
                ' The schedule for the current game date is searched for this game's row. Entries
                ' run from 1 to Count.
                With ScheduleList(League.GameDate)
                    For i = 1 To .Count
                        ' In VB, And binds tighter than Or, so this reads as (Home and Visitor
                        ' both match) Or (schedule Home > 500 And game home team ID > 32). Adding
                        ' parentheses in a different place would change which schedule rows match.
                        If .Item(i).Home = GameTeams(0).TeamID And .Item(i).Visitor = GameTeams(1).TeamID Or .Item(i).Home > 500 And GameTeams(0).TeamID > 32 Then
                            'Game is being played
                            .Item(i).HomeScore = GameState.ScoreHome
                            ' The final scores are written first. Every type that reaches this
                            ' point stores them, whichever attendance path follows.
                            .Item(i).VisitorScore = GameState.ScoreAway
                            ' Types below 5 and from 7 up get the computed attendance. This is the
                            ' same range test that decides whether career highs are updated.
                            If GameType < 5 Or GameType >= 7 Then
                                ' Before day 147, attendance is the city fan rating plus a random
                                ' whole number from -10 to +9. From day 147 on, it scales by the
                                ' home team's win percentage tier and then adds an amount for the
                                ' opponent.
                                If League.GameDate < 147 Then
                                    ' For example, CityFans 70 with a random draw of 0.45 gives
                                    ' Int(9) - 10 = -1, so the raw value is 69 before promotions
                                    ' and popularity are added.
                                    attendancePct = GameTeams(0).CityFans
                                    attendancePct = attendancePct + Int(Rnd() * 20) - 10
                                Else
                                    ' WinPct is stored per thousand (wins / games * 1000, set
                                    ' below), so 700 means a .700 record. The tiers are checked
                                    ' from the top down, and the first one met applies.
                                    If TeamList.Item(GameTeams(0).TeamID).WinPct >= 700 Then
                                        ' For example, a home WinPct of 620 falls in the 600 tier,
                                        ' so CityFans 70 gives 77. An opponent at 500 then adds
                                        ' (0.5 + 0.1) * 10 = 6, which makes 83. Every opponent
                                        ' adds at least 1 and at most 11.
                                        attendancePct = GameTeams(0).CityFans * 1.2
                                    ElseIf TeamList.Item(GameTeams(0).TeamID).WinPct >= 650 Then
                                        attendancePct = GameTeams(0).CityFans * 1.15
                                    ElseIf TeamList.Item(GameTeams(0).TeamID).WinPct >= 600 Then
                                        attendancePct = GameTeams(0).CityFans * 1.1
                                    ElseIf TeamList.Item(GameTeams(0).TeamID).WinPct >= 550 Then
                                        attendancePct = GameTeams(0).CityFans * 1.05
                                    ElseIf TeamList.Item(GameTeams(0).TeamID).WinPct >= 450 Then
                                        attendancePct = GameTeams(0).CityFans
                                    ElseIf TeamList.Item(GameTeams(0).TeamID).WinPct >= 400 Then
                                        attendancePct = GameTeams(0).CityFans * 0.9
                                    ElseIf TeamList.Item(GameTeams(0).TeamID).WinPct >= 350 Then
                                        attendancePct = GameTeams(0).CityFans * 0.8
                                    ElseIf TeamList.Item(GameTeams(0).TeamID).WinPct >= 300 Then
                                        attendancePct = GameTeams(0).CityFans * 0.7
                                    ElseIf TeamList.Item(GameTeams(0).TeamID).WinPct >= 250 Then
                                        attendancePct = GameTeams(0).CityFans * 0.6
                                    ElseIf TeamList.Item(GameTeams(0).TeamID).WinPct >= 200 Then
                                        attendancePct = GameTeams(0).CityFans * 0.5
                                    Else
                                        attendancePct = GameTeams(0).CityFans * 0.4
                                    End If

                                    'adjust for opponent
                                    attendancePct = attendancePct + (((TeamList.Item(GameTeams(1).TeamID).WinPct / 1000) + 0.1) * 10)

                                End If

                                'adjust for promotion
                                If League.GameDate > 305 Then
                                    ' From day 306 on, every game gets 10 extra points before the
                                    ' promotion bonus is added.
                                    attendancePct = attendancePct + 10
                                End If
                                ' Each promotion code adds a fixed number of points. Code 7 adds
                                ' the most, and any code outside 1 to 7 adds nothing.
                                If .Item(i).Promotion = 1 Then
                                    ' The promotion code is read from this game's schedule row, so
                                    ' the same teams can draw differently on different dates.
                                    attendancePct = attendancePct + 40
                                ElseIf .Item(i).Promotion = 2 Then
                                    attendancePct = attendancePct + 10
                                ElseIf .Item(i).Promotion = 3 Then
                                    attendancePct = attendancePct + 15
                                ElseIf .Item(i).Promotion = 4 Then
                                    attendancePct = attendancePct + 20
                                ElseIf .Item(i).Promotion = 5 Then
                                    attendancePct = attendancePct + 25
                                ElseIf .Item(i).Promotion = 6 Then
                                    attendancePct = attendancePct + 30
                                ElseIf .Item(i).Promotion = 7 Then
                                    attendancePct = attendancePct + 50
                                End If

                                'adjust for popularity
                                For j = 0 To 1
                                    For k = 1 To 12
                                        ' Popularity is read from PlayerList for every roster
                                        ' slot, and a value of 90 or more counts. A player scoring
                                        ' exactly 90 qualifies.
                                        If PlayerList.Item(GamePlayers(j, k).PlayerID).Popularity >= 90 Then
                                            attendancePct = attendancePct + 5
                                            ' Setting k to 12 ends the inner loop once the first
                                            ' popular player is found. Each team can add at most
                                            ' 5, so the two teams add at most 10 in total.
                                            k = 12
                                        End If
                                    Next
                                Next

                                'randomness
                                attendancePct = attendancePct + (Rnd() * 10) - 5
                                ' The cap runs before the remap, so the final percentage cannot
                                ' exceed 100. A raw 100 maps to floor + (100 - floor) = 100.
                                If attendancePct > 100 Then
                                    attendancePct = 100
                                End If

                                ' The raw percentage is mapped onto the range from Int(CityFans *
                                ' 0.8) up to 100. For example, CityFans 70 gives a floor of 56,
                                ' and a raw 80 gives 56 + Int(44 * 0.8) = 56 + 35 = 91. There is
                                ' no lower clamp, so a negative raw value lands below the floor.
                                attendancePct = Int(GameTeams(0).CityFans * 0.8) + Int(((100 - Int(GameTeams(0).CityFans * 0.8)) * (attendancePct / 100)))
                            Else
                                attendancePct = 100
                            End If
                            ' Attendance is capacity times the percentage, truncated. For example,
                            ' a capacity of 20000 at 91 gives 18200. Game types 5 and 6 always get
                            ' 100, which means a full house.
                            .Item(i).Attendance = Int((GameTeams(0).Capacity * (attendancePct / 100)))
                            ' POTG stores the same PlayerList key that the player of the game
                            ' count uses later.
                            .Item(i).POTG = potgID
                            ' The visitor leader fields take the player ID from GamePlayers and
                            ' the value from GameStats at the slots found by the scans. Rebound
                            ' values are stored as offensive plus defensive, matching how the
                            ' leader was chosen.
                            .Item(i).VisitorHighPointsPlayer = GamePlayers(1, visitorPointsSlot).PlayerID
                            .Item(i).VisitorHighPoints = GameStats(1, visitorPointsSlot).Points
                            .Item(i).VisitorHighReboundsPlayer = GamePlayers(1, visitorReboundsSlot).PlayerID
                            .Item(i).VisitorHighRebounds = GameStats(1, visitorReboundsSlot).ORebs + GameStats(1, visitorReboundsSlot).DRebs
                            .Item(i).VisitorHighAssistsPlayer = GamePlayers(1, visitorAssistsSlot).PlayerID
                            .Item(i).VisitorHighAssists = GameStats(1, visitorAssistsSlot).Assists
                            .Item(i).HomeHighPointsPlayer = GamePlayers(0, homePointsSlot).PlayerID
                            .Item(i).HomeHighPoints = GameStats(0, homePointsSlot).Points
                            .Item(i).HomeHighReboundsPlayer = GameStats(0, homeReboundsSlot).PlayerID
                            .Item(i).HomeHighRebounds = GameStats(0, homeReboundsSlot).ORebs + GameStats(0, homeReboundsSlot).DRebs
                            .Item(i).HomeHighAssistsPlayer = GamePlayers(0, homeAssistsSlot).PlayerID
                            .Item(i).HomeHighAssists = GameStats(0, homeAssistsSlot).Assists
                            ' Q1 to Q4 read the quarter slots directly, and a zero slot is copied
                            ' as zero.
                            .Item(i).VisitorQ1 = GameState.VisitorScore(4)
                            .Item(i).VisitorQ2 = GameState.VisitorScore(8)
                            .Item(i).VisitorQ3 = GameState.VisitorScore(12)
                            .Item(i).VisitorQ4 = GameState.VisitorScore(16)
                            ' The overtime total is taken from the slot just before the first zero
                            ' in slots 17 to 20. If none of those slots is zero, VisitorQOT is
                            ' left unset.
                            If GameState.VisitorScore(17) <> 0 Then
                                ' For example, if slots 17 and 18 hold values and slot 19 is 0,
                                ' the loop stops at 19 and stores slot 18. A single overtime stops
                                ' at 18 and stores slot 17.
                                For j = 17 To 20
                                    If GameState.VisitorScore(j) = 0 Then
                                        .Item(i).VisitorQOT = GameState.VisitorScore(j - 1)
                                        Exit For
                                    End If
                                Next
                            End If
                            .Item(i).HomeQ1 = GameState.HomeScore(4)
                            .Item(i).HomeQ2 = GameState.HomeScore(8)
                            .Item(i).HomeQ3 = GameState.HomeScore(12)
                            .Item(i).HomeQ4 = GameState.HomeScore(16)
                            If GameState.HomeScore(17) <> 0 Then
                                For j = 17 To 20
                                    If GameState.VisitorScore(j) = 0 Then
                                        .Item(i).HomeQOT = GameState.HomeScore(j - 1)
                                        Exit For
                                    End If
                                Next
                            End If
                            ' Slots 1 to 15 are copied as they are. Slot 16 is then overwritten
                            ' with the final score, so the last entry always equals the final
                            ' result even after overtime.
                            For j = 1 To 15
                                ' SetHomeInc and SetVisitorInc take the value first and the slot
                                ' number second.
                                .Item(i).SetHomeInc(GameState.HomeScore(j), j)
                                .Item(i).SetVisitorInc(GameState.VisitorScore(j), j)
                            Next

                            'store final score too
                            .Item(i).SetHomeInc(GameState.ScoreHome, 16)
                            .Item(i).SetVisitorInc(GameState.ScoreAway, 16)


                            ' Lead changes and ties are copied from the game state counters as
                            ' they stand when the game ends.
                            .Item(i).LeadChanges = GameState.LeadChanges
                            .Item(i).Ties = GameState.Ties

                            ' Team-level totals such as points in the paint and the biggest lead
                            ' come from the GameTeams entries, not from summed player stats.
                            .Item(i).HomePointsInPaint = GameTeams(0).PointsInPaint
                            .Item(i).HomeSecondChancePoints = GameTeams(0).SecondChancePoints
                            .Item(i).HomeFastBreakPoints = GameTeams(0).FastBreakPoints
                            .Item(i).HomeBiggestLead = GameTeams(0).BiggestLead

                            .Item(i).VisitorPointsInPaint = GameTeams(1).PointsInPaint
                            .Item(i).VisitorSecondChancePoints = GameTeams(1).SecondChancePoints
                            .Item(i).VisitorFastBreakPoints = GameTeams(1).FastBreakPoints
                            .Item(i).VisitorBiggestLead = GameTeams(1).BiggestLead

                            ' Setting i to the count ends the For loop after the first matching
                            ' row. The bound was read once at the start, and Next then steps past
                            ' it. Only one schedule entry is written per game.
                            i = .Count
                        End If
                    Next
                End With

                'save game's stats
                For i = 0 To 1
                    For j = 1 To 12
                        ' A PlayerID of 0 marks an empty slot, and no box score is made for it.
                        If GamePlayers(i, j).PlayerID > 0 Then
                            ' Every box score is built from a fresh object. Fields such as Starter
                            ' and Rookie, which are only ever set to True here, therefore start
                            ' from their defaults for each player.
                            gameStat = New clsGameStat
                            gameStat.PlayerID = GamePlayers(i, j).PlayerID
                            gameStat.GameDate = League.GameDate
                            ' GamePlayedID ties each box score to this game. The same ID is passed
                            ' to MakeGameStory at the end.
                            gameStat.SetGameID(GamePlayedID)
                            gameStat.SetTeam(GameTeams(i).TeamName)
                            gameStat.TeamID = GameTeams(i).TeamID
                            ' Side 0 is home, so its opponent is side 1, and the reverse for side
                            ' 1. HomeID and VisitorID are stored the same way for both sides.
                            If i = 0 Then
                                gameStat.SetOpponent(GameTeams(1).TeamName)
                                gameStat.OpponentID = GameTeams(1).TeamID
                            Else
                                gameStat.SetOpponent(GameTeams(0).TeamName)
                                gameStat.OpponentID = GameTeams(0).TeamID
                            End If
                            gameStat.HomeID = GameTeams(0).TeamID
                            gameStat.VisitorID = GameTeams(1).TeamID
                            ' Minutes are rounded to the nearest whole minute, with 30 seconds
                            ' rounding up. For example, 1530 seconds is 25:30, which becomes 26.
                            ' Any playing time from 1 to 60 seconds counts as 1 minute, and only
                            ' zero seconds gives 0.
                            If GameStats(i, j).SecondsPlayed > 60 Then
                                ' At exactly 60 seconds the next branch gives 1. At 61 seconds,
                                ' Int gives 1 and the 1-second remainder does not round up, so the
                                ' result is also 1. At 90 seconds, the 30-second remainder rounds
                                ' up to 2.
                                gameStat.Minutes = Int(GameStats(i, j).SecondsPlayed / 60)
                                If GameStats(i, j).SecondsPlayed - (gameStat.Minutes * 60) >= 30 Then
                                    gameStat.Minutes += 1
                                End If
                            ElseIf GameStats(i, j).SecondsPlayed > 0 Then
                                gameStat.Minutes = 1
                            Else
                                gameStat.Minutes = 0
                            End If
                            gameStat.FGA = GameStats(i, j).FGA
                            gameStat.FGM = GameStats(i, j).FGM
                            gameStat.FTA = GameStats(i, j).FTA
                            gameStat.FTM = GameStats(i, j).FTM
                            gameStat.FG3PA = GameStats(i, j).FGA3
                            gameStat.FG3PM = GameStats(i, j).FGM3
                            gameStat.Points = GameStats(i, j).Points
                            gameStat.ORebs = GameStats(i, j).ORebs
                            gameStat.DRebs = GameStats(i, j).DRebs
                            gameStat.Assists = GameStats(i, j).Assists
                            gameStat.Steals = GameStats(i, j).Steals
                            gameStat.Blocks = GameStats(i, j).Blocks
                            gameStat.Turnovers = GameStats(i, j).Turnovers
                            gameStat.Fouls = GameStats(i, j).Fouls
                            gameStat.Position = GamePlayers(i, j).Position
                            ' Starter is set only when GamesStarted is exactly 1. Otherwise the
                            ' field keeps its default.
                            If GameStats(i, j).GamesStarted = 1 Then
                                gameStat.Starter = True
                            End If
                            ' An Experience of 0 marks the player as a rookie in the box score.
                            If GamePlayers(i, j).Experience = 0 Then
                                gameStat.Rookie = True
                            End If
                            gameStat.StartingPosition = GameStats(i, j).StartingPosition
                            ' The box score is appended to the player's own list in PlayerList,
                            ' keyed by PlayerID, after every field has been filled.
                            PlayerList.Item(GamePlayers(i, j).PlayerID).clsGameStatsList.Add(gameStat)
                            ' EnduranceMax is lowered only when the rounded minutes are above
                            ' zero, so a player who never took the floor loses nothing.
                            If gameStat.Minutes > 0 Then
                                ' Each game played lowers EnduranceMax by Int(minutes / 10) + 1.
                                ' For example, 26 minutes costs 3 and 5 minutes costs 1. No lower
                                ' limit is applied here.
                                PlayerList.Item(GamePlayers(i, j).PlayerID).EnduranceMax = PlayerList.Item(GamePlayers(i, j).PlayerID).EnduranceMax - (Int(gameStat.Minutes / 10) + 1)
                            End If

                        End If
                    Next
                Next

                'see if any injuries happened
                For i = 0 To 1
                    For j = 1 To 12
                        ' The doubled parentheses in the ApplyInjury and ApplyInjury2 calls pass
                        ' copies of i and j. A called routine therefore cannot move these loop
                        ' counters, even if it takes them ByRef.
                        If GamePlayers(i, j).PlayerID > 0 Then
                            injured = False

                            ' A player with zero endurance who played more than a minute takes the
                            ' end-of-schedule injury path, as long as InjuryID is below 51. All
                            ' other players roll for a post-game injury only if they are not
                            ' already injured.
                            If GamePlayers(i, j).Rating_Endurance = 0 And GamePlayers(i, j).InjuryID < 51 And GameStats(i, j).SecondsPlayed > 60 Then
                                'end of schedule injury
                                ApplyInjury((i), (j))
                            Else
                                If PlayerList.Item(GamePlayers(i, j).PlayerID).TimeInjured = 0 Then
                                    ' PostGameInjury only decides and returns whether this slot's
                                    ' player is hurt. The injury is applied afterwards by
                                    ' ApplyInjury2.
                                    injured = PostGameInjury(i, j)
                                    If injured = True Then
                                        ' The injured player is substituted in this same pass,
                                        ' before the next slot is checked.
                                        ApplyInjury2((i), (j))
                                    End If
                                End If
                            End If
                        End If
                    Next
                Next

            End If

            ' These game types count as regular season. Type 5 shares the stat saving but skips
            ' the player of the game, all-time records, coach records and standings.
            If GameType = 1 Or GameType = 3 Or GameType = 5 Or GameType = 7 Or GameType = 8 Or GameType = 10 Or GameType = 11 Then
                'regular season

                If GameType <> 5 Then
                    ' PlayerOfGame is counted for types 1, 3, 7, 8, 10 and 11. Type 5 reaches this
                    ' branch but skips the count.
                    PlayerList.Item(potgID).PlayerOfGame += 1
                    ' ProcessAttitude runs once per game, after the player of the game count and
                    ' before any season totals are added.
                    ProcessAttitude()
                End If

                ' Season totals go to CurrentStatsList when HomeID is 32 or less or above 48. All
                ' other games, and every type 5 game, go to DLeagueStatsList.
                If GameType <> 5 And (HomeID <= 32 Or HomeID > 48) Then
                    For i = 0 To 1
                        For j = 1 To 12
                            With CurrentStatsList.Item(GamePlayers(i, j).PlayerID)
                                doubleCount = 0

                                'save stats
                                If GameStats(i, j).SecondsPlayed > 0 Then
                                    ' GamesPlayedIn becomes 1 only for players who saw the floor,
                                    ' so G counts appearances. GS adds GamesStarted whatever the
                                    ' playing time.
                                    GameStats(i, j).GamesPlayedIn = 1

                                    'save minutes played
                                    If GameStats(i, j).SecondsPlayed > 60 Then
                                        ' Season minutes use the same nearest-minute rounding as
                                        ' the box score. Because this runs only when some time was
                                        ' played, a short stint still adds 1.
                                        .Minutes = .Minutes + Int(GameStats(i, j).SecondsPlayed / 60)
                                        ' For 1500 seconds, Int gives 25 and the remainder is 0,
                                        ' so 25 minutes are added. At 1531 seconds the remainder
                                        ' is 31, so 26 are added.
                                        If GameStats(i, j).SecondsPlayed - (Int(GameStats(i, j).SecondsPlayed / 60) * 60) >= 30 Then
                                            .Minutes = .Minutes + 1
                                        End If
                                    Else
                                        .Minutes = .Minutes + 1
                                    End If
                                    ' WeekG and MonthG rise only for players who got time on the
                                    ' floor. WeekScore and MonthScore below are added for every
                                    ' slot in this loop.
                                    PlayerList.Item(GamePlayers(i, j).PlayerID).WeekG += 1
                                    PlayerList.Item(GamePlayers(i, j).PlayerID).MonthG += 1
                                End If
                                .G += GameStats(i, j).GamesPlayedIn
                                .GS = .GS + GameStats(i, j).GamesStarted
                                .FGA = .FGA + GameStats(i, j).FGA
                                .FGM = .FGM + GameStats(i, j).FGM
                                ' Each shooting percentage is recomputed from the running totals.
                                ' While attempts are still zero it keeps its old value, which
                                ' avoids dividing by zero.
                                If .FGA > 0 Then .FGPct = .FGM / .FGA
                                .FTA = .FTA + GameStats(i, j).FTA
                                .FTM = .FTM + GameStats(i, j).FTM
                                If .FTA > 0 Then .FTPct = .FTM / .FTA
                                .FG3PA = .FG3PA + GameStats(i, j).FGA3
                                .FG3PM = .FG3PM + GameStats(i, j).FGM3
                                If .FG3PA > 0 Then .FG3PPct = .FG3PM / .FG3PA
                                .Points = .Points + GameStats(i, j).Points
                                .Assists = .Assists + GameStats(i, j).Assists
                                .ORebs = .ORebs + GameStats(i, j).ORebs
                                .DRebs = .DRebs + GameStats(i, j).DRebs
                                .Steals = .Steals + GameStats(i, j).Steals
                                .Blocks = .Blocks + GameStats(i, j).Blocks
                                .Turnovers = .Turnovers + GameStats(i, j).Turnovers
                                .Fouls = .Fouls + GameStats(i, j).Fouls
                                ' The per-game averages use the running G. They stay untouched
                                ' until the player has at least one appearance.
                                If .G > 0 Then
                                    ' For example, 120 points over 8 games gives a PPG of 15. RPG
                                    ' divides the sum of both rebound kinds by the same G.
                                    .MPG = .Minutes / .G
                                    .PPG = .Points / .G
                                    .APG = .Assists / .G
                                    .ORPG = .ORebs / .G
                                    .dRPG = .DRebs / .G
                                    .RPG = (.ORebs + .DRebs) / .G
                                    .SPG = .Steals / .G
                                    .BPG = .Blocks / .G
                                    .TOPG = .Turnovers / .G
                                End If
                                ' A disqualification is counted only at exactly 6 fouls.
                                If GameStats(i, j).Fouls = 6 Then
                                    .DQ = .DQ + 1
                                End If
                                ' doubleCount is the number of categories at 10 or more among
                                ' points, rebounds, assists, steals and blocks. A count of 2 is a
                                ' double-double. A count of 3 or more adds both a double-double
                                ' and a triple-double. For example, 12 points, 11 rebounds and 10
                                ' assists adds one of each.
                                If GameStats(i, j).Points >= 10 Then
                                    doubleCount += 1
                                End If
                                If GameStats(i, j).ORebs + GameStats(i, j).DRebs >= 10 Then
                                    doubleCount += 1
                                End If
                                If GameStats(i, j).Assists >= 10 Then
                                    doubleCount += 1
                                End If
                                If GameStats(i, j).Steals >= 10 Then
                                    doubleCount += 1
                                End If
                                If GameStats(i, j).Blocks >= 10 Then
                                    doubleCount += 1
                                End If
                                ' Points are not required for a double-double. For example, 10
                                ' rebounds and 10 assists with 4 points also count.
                                If doubleCount = 2 Then
                                    .DoubleDoubles = .DoubleDoubles + 1
                                    ' The career counts in PlayerList rise together with the
                                    ' season counts, so both grow by the same amount each game.
                                    PlayerList.Item(GamePlayers(i, j).PlayerID).DoubleDoubles = PlayerList.Item(GamePlayers(i, j).PlayerID).DoubleDoubles + 1
                                ElseIf doubleCount >= 3 Then
                                    .DoubleDoubles = .DoubleDoubles + 1
                                    .TripleDoubles = .TripleDoubles + 1
                                    PlayerList.Item(GamePlayers(i, j).PlayerID).DoubleDoubles = PlayerList.Item(GamePlayers(i, j).PlayerID).DoubleDoubles + 1
                                    PlayerList.Item(GamePlayers(i, j).PlayerID).TripleDoubles = PlayerList.Item(GamePlayers(i, j).PlayerID).TripleDoubles + 1
                                End If
                                ' The remaining counters are plain sums. No rate based on them is
                                ' recalculated here.
                                .FGIA = .FGIA + GameStats(i, j).FGIA
                                .FGIM = .FGIM + GameStats(i, j).FGIM
                                .FGJA = .FGJA + GameStats(i, j).FGJA
                                .FGJM = .FGJM + GameStats(i, j).FGJM
                                .Touches = .Touches + GameStats(i, j).Touches
                                .OnFloor = .OnFloor + GameStats(i, j).OnFloor
                                .OffFloor = .OffFloor + GameStats(i, j).OffFloor
                                .DrivesFaced = .DrivesFaced + GameStats(i, j).DrivesFaced
                                .DrivesStopped = .DrivesStopped + GameStats(i, j).DrivesStopped
                                .ShotsFaced = .ShotsFaced + GameStats(i, j).ShotsFaced
                                .PointsAllowed = .PointsAllowed + GameStats(i, j).PointsAllowed
                                .TOForced = .TOForced + GameStats(i, j).TOForced
                                .Charges = .Charges + GameStats(i, j).Charges
                                .Techs = .Techs + GameStats(i, j).Techs

                                ' The week and month scores use the same formula as the player of
                                ' the game, so the three stay comparable.
                                PlayerList.Item(GamePlayers(i, j).PlayerID).WeekScore = PlayerList.Item(GamePlayers(i, j).PlayerID).WeekScore + (GameStats(i, j).Points * 2) + GameStats(i, j).Assists + GameStats(i, j).ORebs + GameStats(i, j).DRebs + (GameStats(i, j).Steals * 2) + (GameStats(i, j).Blocks * 2)
                                ' For example, 10 points and 10 rebounds add 30 to both the week
                                ' and the month score.
                                PlayerList.Item(GamePlayers(i, j).PlayerID).MonthScore = PlayerList.Item(GamePlayers(i, j).PlayerID).MonthScore + (GameStats(i, j).Points * 2) + GameStats(i, j).Assists + GameStats(i, j).ORebs + GameStats(i, j).DRebs + (GameStats(i, j).Steals * 2) + (GameStats(i, j).Blocks * 2)

                            End With
                        Next
                    Next

                Else
                    ' For IWTA
                    For i = 0 To 1
                        For j = 1 To 12
                            ' In this branch, slots with a PlayerID of 0 are skipped before
                            ' DLeagueStatsList is looked up.
                            If GamePlayers(i, j).PlayerID > 0 Then
                                With DLeagueStatsList.Item(GamePlayers(i, j).PlayerID)

                                    'save stats
                                    If GameStats(i, j).SecondsPlayed > 0 Then
                                        GameStats(i, j).GamesPlayedIn = 1

                                        'save minutes played
                                        If GameStats(i, j).SecondsPlayed > 60 Then
                                            .Minutes = .Minutes + Int(GameStats(i, j).SecondsPlayed / 60)
                                            If GameStats(i, j).SecondsPlayed - (Int(GameStats(i, j).SecondsPlayed / 60) * 60) >= 30 Then
                                                .Minutes += 1
                                            End If
                                        Else
                                            .Minutes += 1
                                        End If
                                        PlayerList.Item(GamePlayers(i, j).PlayerID).WeekG += 1
                                        PlayerList.Item(GamePlayers(i, j).PlayerID).MonthG += 1
                                    End If
                                    .G += GameStats(i, j).GamesPlayedIn
                                    .GS = .GS + GameStats(i, j).GamesStarted
                                    .FGA = .FGA + GameStats(i, j).FGA
                                    .FGM = .FGM + GameStats(i, j).FGM
                                    If .FGA > 0 Then .FGPct = .FGM / .FGA
                                    .FTA = .FTA + GameStats(i, j).FTA
                                    .FTM = .FTM + GameStats(i, j).FTM
                                    If .FTA > 0 Then .FTPct = .FTM / .FTA
                                    .FG3PA = .FG3PA + GameStats(i, j).FGA3
                                    .FG3PM = .FG3PM + GameStats(i, j).FGM3
                                    If .FG3PA > 0 Then .FG3PPct = .FG3PM / .FG3PA
                                    .Points = .Points + GameStats(i, j).Points
                                    .Assists = .Assists + GameStats(i, j).Assists
                                    .ORebs = .ORebs + GameStats(i, j).ORebs
                                    .DRebs = .DRebs + GameStats(i, j).DRebs
                                    .Steals = .Steals + GameStats(i, j).Steals
                                    .Blocks = .Blocks + GameStats(i, j).Blocks
                                    .Turnovers = .Turnovers + GameStats(i, j).Turnovers
                                    .Fouls = .Fouls + GameStats(i, j).Fouls
                                    If .G > 0 Then
                                        .MPG = .Minutes / .G
                                        .PPG = .Points / .G
                                        .APG = .Assists / .G
                                        .ORPG = .ORebs / .G
                                        .dRPG = .DRebs / .G
                                        .RPG = (.ORebs + .DRebs) / .G
                                        .SPG = .Steals / .G
                                        .BPG = .Blocks / .G
                                        .TOPG = .Turnovers / .G
                                    End If
                                    If GameStats(i, j).Fouls = 6 Then
                                        .DQ = .DQ + 1
                                    End If
                                    ' The count is reset here, just before the five category
                                    ' checks, and is used only by the double-double test that
                                    ' follows.
                                    doubleCount = 0
                                    If GameStats(i, j).Points >= 10 Then doubleCount += 1
                                    If GameStats(i, j).ORebs + GameStats(i, j).DRebs >= 10 Then doubleCount += 1
                                    If GameStats(i, j).Assists >= 10 Then doubleCount += 1
                                    If GameStats(i, j).Steals >= 10 Then doubleCount += 1
                                    If GameStats(i, j).Blocks >= 10 Then doubleCount += 1
                                    If doubleCount = 2 Then
                                        .DoubleDoubles = .DoubleDoubles + 1
                                        PlayerList.Item(GamePlayers(i, j).PlayerID).DoubleDoubles = PlayerList.Item(GamePlayers(i, j).PlayerID).DoubleDoubles + 1
                                    ElseIf doubleCount >= 3 Then
                                        .DoubleDoubles = .DoubleDoubles + 1
                                        .TripleDoubles = .TripleDoubles + 1
                                        PlayerList.Item(GamePlayers(i, j).PlayerID).DoubleDoubles = PlayerList.Item(GamePlayers(i, j).PlayerID).DoubleDoubles + 1
                                        PlayerList.Item(GamePlayers(i, j).PlayerID).TripleDoubles = PlayerList.Item(GamePlayers(i, j).PlayerID).TripleDoubles + 1
                                    End If
                                    .FGIA = .FGIA + GameStats(i, j).FGIA
                                    .FGIM = .FGIM + GameStats(i, j).FGIM
                                    .FGJA = .FGJA + GameStats(i, j).FGJA
                                    .FGJM = .FGJM + GameStats(i, j).FGJM
                                    .Touches = .Touches + GameStats(i, j).Touches
                                    .OnFloor = .OnFloor + GameStats(i, j).OnFloor
                                    .OffFloor = .OffFloor + GameStats(i, j).OffFloor
                                    .DrivesFaced = .DrivesFaced + GameStats(i, j).DrivesFaced
                                    .DrivesStopped = .DrivesStopped + GameStats(i, j).DrivesStopped
                                    .ShotsFaced = .ShotsFaced + GameStats(i, j).ShotsFaced
                                    .PointsAllowed = .PointsAllowed + GameStats(i, j).PointsAllowed
                                    .TOForced = .TOForced + GameStats(i, j).TOForced
                                    .Charges = .Charges + GameStats(i, j).Charges
                                    .Techs = .Techs + GameStats(i, j).Techs

                                    ' In this branch, only players whose own TeamID is above 32
                                    ' build up week and month scores.
                                    If PlayerList.Item(GamePlayers(i, j).PlayerID).TeamID > 32 Then
                                        PlayerList.Item(GamePlayers(i, j).PlayerID).WeekScore = PlayerList.Item(GamePlayers(i, j).PlayerID).WeekScore + (GameStats(i, j).Points * 2) + GameStats(i, j).Assists + GameStats(i, j).ORebs + GameStats(i, j).DRebs + (GameStats(i, j).Steals * 2) + (GameStats(i, j).Blocks * 2)
                                        PlayerList.Item(GamePlayers(i, j).PlayerID).MonthScore = PlayerList.Item(GamePlayers(i, j).PlayerID).MonthScore + (GameStats(i, j).Points * 2) + GameStats(i, j).Assists + GameStats(i, j).ORebs + GameStats(i, j).DRebs + (GameStats(i, j).Steals * 2) + (GameStats(i, j).Blocks * 2)
                                    End If
                                End With
                            End If
                        Next
                    Next
                End If
                ' The coach records, RecordHighGameStats, MatchStats and standings steps below run
                ' for every type in this branch except 5.
                If GameType <> 5 Then

                    ' Coach wins and losses go into record slot 1 for HomeID 32 or less, slot 2
                    ' for 33 to 48, and slot 3 above that. The coach is always looked up with
                    ' GetCoachID(1).
                    If HomeID <= 32 Then
                        ' A tied score counts as a visitor win here, as in every other winner test
                        ' in this file.
                        If GameState.ScoreHome > GameState.ScoreAway Then
                            ' GetWins, SetWins, GetLosses and SetLosses take the record slot as
                            ' their last argument. Each line reads slot 1, adds one and writes the
                            ' value back.
                            NonPlayerList.Item(TeamList.Item(GameTeams(0).TeamID).GetCoachID(1)).SetWins(NonPlayerList.Item(TeamList.Item(GameTeams(0).TeamID).GetCoachID(1)).GetWins(1) + 1, 1)
                            NonPlayerList.Item(TeamList.Item(GameTeams(1).TeamID).GetCoachID(1)).SetLosses(NonPlayerList.Item(TeamList.Item(GameTeams(1).TeamID).GetCoachID(1)).GetLosses(1) + 1, 1)
                        Else
                            NonPlayerList.Item(TeamList.Item(GameTeams(1).TeamID).GetCoachID(1)).SetWins(NonPlayerList.Item(TeamList.Item(GameTeams(1).TeamID).GetCoachID(1)).GetWins(1) + 1, 1)
                            NonPlayerList.Item(TeamList.Item(GameTeams(0).TeamID).GetCoachID(1)).SetLosses(NonPlayerList.Item(TeamList.Item(GameTeams(0).TeamID).GetCoachID(1)).GetLosses(1) + 1, 1)
                        End If
                    ElseIf HomeID <= 48 Then
                        ' The same read, add and write pattern is used here with record slot 2,
                        ' and the final Else uses slot 3.
                        If GameState.ScoreHome > GameState.ScoreAway Then
                            NonPlayerList.Item(TeamList.Item(GameTeams(0).TeamID).GetCoachID(1)).SetWins(NonPlayerList.Item(TeamList.Item(GameTeams(0).TeamID).GetCoachID(1)).GetWins(2) + 1, 2)
                            NonPlayerList.Item(TeamList.Item(GameTeams(1).TeamID).GetCoachID(1)).SetLosses(NonPlayerList.Item(TeamList.Item(GameTeams(1).TeamID).GetCoachID(1)).GetLosses(2) + 1, 2)
                        Else
                            NonPlayerList.Item(TeamList.Item(GameTeams(1).TeamID).GetCoachID(1)).SetWins(NonPlayerList.Item(TeamList.Item(GameTeams(1).TeamID).GetCoachID(1)).GetWins(2) + 1, 2)
                            NonPlayerList.Item(TeamList.Item(GameTeams(0).TeamID).GetCoachID(1)).SetLosses(NonPlayerList.Item(TeamList.Item(GameTeams(0).TeamID).GetCoachID(1)).GetLosses(2) + 1, 2)
                        End If
                    Else
                        If GameState.ScoreHome > GameState.ScoreAway Then
                            NonPlayerList.Item(TeamList.Item(GameTeams(0).TeamID).GetCoachID(1)).SetWins(NonPlayerList.Item(TeamList.Item(GameTeams(0).TeamID).GetCoachID(1)).GetWins(3) + 1, 3)
                            NonPlayerList.Item(TeamList.Item(GameTeams(1).TeamID).GetCoachID(1)).SetLosses(NonPlayerList.Item(TeamList.Item(GameTeams(1).TeamID).GetCoachID(1)).GetLosses(3) + 1, 3)
                        Else
                            NonPlayerList.Item(TeamList.Item(GameTeams(1).TeamID).GetCoachID(1)).SetWins(NonPlayerList.Item(TeamList.Item(GameTeams(1).TeamID).GetCoachID(1)).GetWins(3) + 1, 3)
                            NonPlayerList.Item(TeamList.Item(GameTeams(0).TeamID).GetCoachID(1)).SetLosses(NonPlayerList.Item(TeamList.Item(GameTeams(0).TeamID).GetCoachID(1)).GetLosses(3) + 1, 3)
                        End If
                    End If
                    ' These two calls run before this game's wins and losses are added below.
                    RecordHighGameStats()
                    MatchStats()
                    If GameState.ScoreHome > GameState.ScoreAway Then
                        ' The overall, home or away, and head-to-head records all change in the
                        ' same step. The head-to-head counters are keyed by the opponent's TeamID.
                        TeamList.Item(GameTeams(0).TeamID).Wins = TeamList.Item(GameTeams(0).TeamID).Wins + 1
                        TeamList.Item(GameTeams(1).TeamID).Losses = TeamList.Item(GameTeams(1).TeamID).Losses + 1
                        TeamList.Item(GameTeams(0).TeamID).HomeWins = TeamList.Item(GameTeams(0).TeamID).HomeWins + 1
                        TeamList.Item(GameTeams(1).TeamID).AwayLosses = TeamList.Item(GameTeams(1).TeamID).AwayLosses + 1
                        ' GetvsTeamW and SetvsTeamW take the opponent ID. Only the winner's count
                        ' against this loser rises, and only the loser's loss count against this
                        ' winner.
                        TeamList.Item(GameTeams(0).TeamID).SetvsTeamW(TeamList.Item(GameTeams(0).TeamID).GetvsTeamW(GameTeams(1).TeamID) + 1, GameTeams(1).TeamID)
                        TeamList.Item(GameTeams(1).TeamID).SetvsTeamL(TeamList.Item(GameTeams(1).TeamID).GetvsTeamL(GameTeams(0).TeamID) + 1, GameTeams(0).TeamID)
                    Else
                        TeamList.Item(GameTeams(1).TeamID).Wins = TeamList.Item(GameTeams(1).TeamID).Wins + 1
                        TeamList.Item(GameTeams(0).TeamID).Losses = TeamList.Item(GameTeams(0).TeamID).Losses + 1
                        TeamList.Item(GameTeams(1).TeamID).AwayWins = TeamList.Item(GameTeams(1).TeamID).AwayWins + 1
                        TeamList.Item(GameTeams(0).TeamID).HomeLosses = TeamList.Item(GameTeams(0).TeamID).HomeLosses + 1
                        TeamList.Item(GameTeams(1).TeamID).SetvsTeamW(TeamList.Item(GameTeams(1).TeamID).GetvsTeamW(GameTeams(0).TeamID) + 1, GameTeams(0).TeamID)
                        TeamList.Item(GameTeams(0).TeamID).SetvsTeamL(TeamList.Item(GameTeams(0).TeamID).GetvsTeamL(GameTeams(1).TeamID) + 1, GameTeams(1).TeamID)
                    End If
                    ' WinPct is stored per thousand. For example, a 30-20 record gives 30 / 50 *
                    ' 1000 = 600. Both teams have just gained a win or a loss, so the divisor is
                    ' at least 1.
                    TeamList.Item(GameTeams(0).TeamID).WinPct = ((TeamList.Item(GameTeams(0).TeamID).Wins / (TeamList.Item(GameTeams(0).TeamID).Wins + TeamList.Item(GameTeams(0).TeamID).Losses)) * 1000)
                    TeamList.Item(GameTeams(1).TeamID).WinPct = ((TeamList.Item(GameTeams(1).TeamID).Wins / (TeamList.Item(GameTeams(1).TeamID).Wins + TeamList.Item(GameTeams(1).TeamID).Losses)) * 1000)
                    ' GamesPlayed rises for both teams whatever the result.
                    TeamList.Item(GameTeams(0).TeamID).GamesPlayed = TeamList.Item(GameTeams(0).TeamID).GamesPlayed + 1
                    TeamList.Item(GameTeams(1).TeamID).GamesPlayed = TeamList.Item(GameTeams(1).TeamID).GamesPlayed + 1
                    ' Type 5 never reaches this point, so the three cases are types 1 and 3, types
                    ' 7 and 10, and types 8 and 11.
                    If GameType < 5 Then
                        ' For game types below 5, conference and division records come from the
                        ' teams' IDs. Division is checked only inside a matching conference.
                        If TeamList.Item(GameTeams(0).TeamID).ConferenceID = TeamList.Item(GameTeams(1).TeamID).ConferenceID Then
                            If GameState.ScoreHome > GameState.ScoreAway Then
                                TeamList.Item(GameTeams(0).TeamID).ConfWins = TeamList.Item(GameTeams(0).TeamID).ConfWins + 1
                                TeamList.Item(GameTeams(1).TeamID).ConfLosses = TeamList.Item(GameTeams(1).TeamID).ConfLosses + 1
                            Else
                                TeamList.Item(GameTeams(1).TeamID).ConfWins = TeamList.Item(GameTeams(1).TeamID).ConfWins + 1
                                TeamList.Item(GameTeams(0).TeamID).ConfLosses = TeamList.Item(GameTeams(0).TeamID).ConfLosses + 1
                            End If
                            ' Division is only compared once the conferences match. Teams in
                            ' different conferences never add a division result, even when their
                            ' DivisionIDs are equal.
                            If TeamList.Item(GameTeams(0).TeamID).DivisionID = TeamList.Item(GameTeams(1).TeamID).DivisionID Then
                                If GameState.ScoreHome > GameState.ScoreAway Then
                                    TeamList.Item(GameTeams(0).TeamID).DivWins = TeamList.Item(GameTeams(0).TeamID).DivWins + 1
                                    TeamList.Item(GameTeams(1).TeamID).DivLosses = TeamList.Item(GameTeams(1).TeamID).DivLosses + 1
                                Else
                                    TeamList.Item(GameTeams(1).TeamID).DivWins = TeamList.Item(GameTeams(1).TeamID).DivWins + 1
                                    TeamList.Item(GameTeams(0).TeamID).DivLosses = TeamList.Item(GameTeams(0).TeamID).DivLosses + 1
                                End If
                            End If
                        End If
                    ElseIf GameType = 7 Or GameType = 10 Then
                        ' Types 7 and 10 count as division games without any ID comparison, and
                        ' they add no conference result.
                        If GameState.ScoreHome > GameState.ScoreAway Then
                            TeamList.Item(GameTeams(0).TeamID).DivWins = TeamList.Item(GameTeams(0).TeamID).DivWins + 1
                            TeamList.Item(GameTeams(1).TeamID).DivLosses = TeamList.Item(GameTeams(1).TeamID).DivLosses + 1
                        Else
                            TeamList.Item(GameTeams(1).TeamID).DivWins = TeamList.Item(GameTeams(1).TeamID).DivWins + 1
                            TeamList.Item(GameTeams(0).TeamID).DivLosses = TeamList.Item(GameTeams(0).TeamID).DivLosses + 1
                        End If
                    ElseIf GameType = 8 Or GameType = 11 Then
                        ' Types 8 and 11 count as conference games without any ID comparison, and
                        ' they never count as division games.
                        If GameState.ScoreHome > GameState.ScoreAway Then
                            TeamList.Item(GameTeams(0).TeamID).ConfWins = TeamList.Item(GameTeams(0).TeamID).ConfWins + 1
                            TeamList.Item(GameTeams(1).TeamID).ConfLosses = TeamList.Item(GameTeams(1).TeamID).ConfLosses + 1
                        Else
                            TeamList.Item(GameTeams(1).TeamID).ConfWins = TeamList.Item(GameTeams(1).TeamID).ConfWins + 1
                            TeamList.Item(GameTeams(0).TeamID).ConfLosses = TeamList.Item(GameTeams(0).TeamID).ConfLosses + 1
                        End If
                    End If
                End If


            ElseIf GameType = 2 Or GameType = 4 Or GameType = 9 Or GameType = 12 Then
                'playoffs


                PlayerList.Item(potgID).PlayerOfGame += 1

                ' Playoff totals go to PlayoffStatsList. Unlike the regular-season branches,
                ' WeekG, MonthG, WeekScore and MonthScore are not changed here.
                For i = 0 To 1
                    For j = 1 To 12
                        With PlayoffStatsList.Item(GamePlayers(i, j).PlayerID)
                            doubleCount = 0
                            'save stats
                            If GameStats(i, j).SecondsPlayed > 0 Then
                                GameStats(i, j).GamesPlayedIn = 1

                                'save minutes played
                                If GameStats(i, j).SecondsPlayed > 60 Then
                                    .Minutes = .Minutes + Int(GameStats(i, j).SecondsPlayed / 60)
                                    If GameStats(i, j).SecondsPlayed - (Int(GameStats(i, j).SecondsPlayed / 60) * 60) >= 30 Then
                                        .Minutes = .Minutes + 1
                                    End If
                                Else
                                    .Minutes = .Minutes + 1
                                End If

                            End If
                            .G += GameStats(i, j).GamesPlayedIn
                            .GS = .GS + GameStats(i, j).GamesStarted
                            .FGA = .FGA + GameStats(i, j).FGA
                            .FGM = .FGM + GameStats(i, j).FGM
                            If .FGA > 0 Then .FGPct = .FGM / .FGA
                            .FTA = .FTA + GameStats(i, j).FTA
                            .FTM = .FTM + GameStats(i, j).FTM
                            If .FTA > 0 Then .FTPct = .FTM / .FTA
                            .FG3PA = .FG3PA + GameStats(i, j).FGA3
                            .FG3PM = .FG3PM + GameStats(i, j).FGM3
                            If .FG3PA > 0 Then .FG3PPct = .FG3PM / .FG3PA
                            .Points = .Points + GameStats(i, j).Points
                            .Assists = .Assists + GameStats(i, j).Assists
                            .ORebs = .ORebs + GameStats(i, j).ORebs
                            .DRebs = .DRebs + GameStats(i, j).DRebs
                            .Steals = .Steals + GameStats(i, j).Steals
                            .Blocks = .Blocks + GameStats(i, j).Blocks
                            .Turnovers = .Turnovers + GameStats(i, j).Turnovers
                            .Fouls = .Fouls + GameStats(i, j).Fouls
                            If .G > 0 Then
                                .MPG = .Minutes / .G
                                .PPG = .Points / .G
                                .APG = .Assists / .G
                                .ORPG = .ORebs / .G
                                .dRPG = .DRebs / .G
                                .RPG = (.ORebs + .DRebs) / .G
                                .SPG = .Steals / .G
                                .BPG = .Blocks / .G
                                .TOPG = .Turnovers / .G
                            End If
                            If GameStats(i, j).Fouls = 6 Then
                                .DQ = .DQ + 1
                            End If
                            If GameStats(i, j).Points >= 10 Then
                                doubleCount += 1
                            End If
                            If GameStats(i, j).ORebs + GameStats(i, j).DRebs >= 10 Then
                                doubleCount += 1
                            End If
                            If GameStats(i, j).Assists >= 10 Then
                                doubleCount += 1
                            End If
                            If GameStats(i, j).Steals >= 10 Then
                                doubleCount += 1
                            End If
                            If GameStats(i, j).Blocks >= 10 Then
                                doubleCount += 1
                            End If
                            If doubleCount = 2 Then
                                .DoubleDoubles = .DoubleDoubles + 1
                                PlayerList.Item(GamePlayers(i, j).PlayerID).DoubleDoubles = PlayerList.Item(GamePlayers(i, j).PlayerID).DoubleDoubles + 1
                            ElseIf doubleCount >= 3 Then
                                .DoubleDoubles = .DoubleDoubles + 1
                                .TripleDoubles = .TripleDoubles + 1
                                PlayerList.Item(GamePlayers(i, j).PlayerID).DoubleDoubles = PlayerList.Item(GamePlayers(i, j).PlayerID).DoubleDoubles + 1
                                PlayerList.Item(GamePlayers(i, j).PlayerID).TripleDoubles = PlayerList.Item(GamePlayers(i, j).PlayerID).TripleDoubles + 1
                            End If
                            .FGIA = .FGIA + GameStats(i, j).FGIA
                            .FGIM = .FGIM + GameStats(i, j).FGIM
                            .FGJA = .FGJA + GameStats(i, j).FGJA
                            .FGJM = .FGJM + GameStats(i, j).FGJM
                            .Touches = .Touches + GameStats(i, j).Touches
                            .OnFloor = .OnFloor + GameStats(i, j).OnFloor
                            .OffFloor = .OffFloor + GameStats(i, j).OffFloor
                            .DrivesFaced = .DrivesFaced + GameStats(i, j).DrivesFaced
                            .DrivesStopped = .DrivesStopped + GameStats(i, j).DrivesStopped
                            .ShotsFaced = .ShotsFaced + GameStats(i, j).ShotsFaced
                            .PointsAllowed = .PointsAllowed + GameStats(i, j).PointsAllowed
                            .TOForced = .TOForced + GameStats(i, j).TOForced
                            .Charges = .Charges + GameStats(i, j).Charges
                            .Techs = .Techs + GameStats(i, j).Techs
                        End With
                    Next
                Next

                ' A tied score counts as a visitor playoff win, as elsewhere in this file.
                If GameState.ScoreHome > GameState.ScoreAway Then
                    TeamList.Item(GameTeams(0).TeamID).PlayoffWins = TeamList.Item(GameTeams(0).TeamID).PlayoffWins + 1
                    TeamList.Item(GameTeams(1).TeamID).PlayoffLosses = TeamList.Item(GameTeams(1).TeamID).PlayoffLosses + 1
                Else
                    TeamList.Item(GameTeams(1).TeamID).PlayoffWins = TeamList.Item(GameTeams(1).TeamID).PlayoffWins + 1
                    TeamList.Item(GameTeams(0).TeamID).PlayoffLosses = TeamList.Item(GameTeams(0).TeamID).PlayoffLosses + 1
                End If
                ' SavePlayoffRounds runs whenever either team's PlayoffWins reaches exactly 4.
                If TeamList.Item(GameTeams(0).TeamID).PlayoffWins = 4 Or TeamList.Item(GameTeams(1).TeamID).PlayoffWins = 4 Then
                    ' The home ID is always passed first and the visitor second, whichever side
                    ' has the 4 wins.
                    SavePlayoffRounds(GameTeams(0).TeamID, GameTeams(1).TeamID)
                End If
                ' The playoff round comes from the game date, and the breakpoints depend on the
                ' home team's ID range. For IDs 32 or less: up to day 316 is round 1, 317 to 328
                ' is round 2, 329 to 340 is round 3, and later is round 4. For IDs 33 to 48: up to
                ' 306 is round 1, 307 to 308 is round 2, and later is round 3. For all others: up
                ' to 339 is round 1, and later is round 2.
                If GameTeams(0).TeamID <= 32 Then
                    ' For example, home ID 10 on day 320 is round 2, and on day 341 it is round 4.
                    If League.GameDate <= 316 Then
                        playoffRound = 1
                    ElseIf League.GameDate > 316 And League.GameDate <= 328 Then
                        playoffRound = 2
                    ElseIf League.GameDate > 328 And League.GameDate <= 340 Then
                        playoffRound = 3
                    ElseIf League.GameDate > 340 Then
                        playoffRound = 4
                    End If
                ElseIf GameTeams(0).TeamID <= 48 Then
                    ' For example, home ID 40 on day 307 or 308 is round 2, and from day 309 on it
                    ' is round 3.
                    If League.GameDate <= 306 Then
                        playoffRound = 1
                    ElseIf League.GameDate <= 308 Then
                        playoffRound = 2
                    ElseIf League.GameDate > 308 Then
                        playoffRound = 3
                    End If
                Else
                    ' For home IDs above 48, day 340 and later is round 2, which the title check
                    ' below treats as the final.
                    If League.GameDate <= 339 Then
                        playoffRound = 1
                    ElseIf League.GameDate > 339 Then
                        playoffRound = 2
                    End If
                End If

                ' The two IDs are copied out once, and every title check below reads these copies.
                homeTeamID = GameTeams(0).TeamID
                visitorTeamID = GameTeams(1).TeamID
                ' A title is awarded only when the round equals the number of rounds in the
                ' playoff type. That is round 2 for "7-7", round 3 for "7-7-7" and round 4 for
                ' "7-7-7-7". The winner is the side that has just reached 4 wins, and the home
                ' team is checked first.
                If homeTeamID <= League.NumTeams Then
                    ' GetPlayoffType is compared as exact text. Any value other than the three
                    ' shown gives no title in this branch.
                    If League.GetPlayoffType = "7-7" Then
                        If playoffRound = 2 Then
                            If TeamList.Item(homeTeamID).PlayoffWins = 4 Then
                                ' Each title step adds a team championship and a coach title, adds
                                ' TitlesWon for every current player, adds GMTitles when a GM is
                                ' set, and then calls SaveChampion with the winner first.
                                TeamList.Item(homeTeamID).TeamChampionships = TeamList.Item(homeTeamID).TeamChampionships + 1
                                ' The coach title slot follows the same ID ranges as coach wins:
                                ' slot 1 up to 32, slot 2 up to 48 and slot 3 above. The coach is
                                ' still read with GetCoachID(1).
                                If homeTeamID <= 32 Then
                                    NonPlayerList.Item(TeamList.Item(homeTeamID).GetCoachID(1)).SetTitles(NonPlayerList.Item(TeamList.Item(homeTeamID).GetCoachID(1)).GetTitles(1) + 1, 1)
                                ElseIf homeTeamID <= 48 Then
                                    NonPlayerList.Item(TeamList.Item(homeTeamID).GetCoachID(1)).SetTitles(NonPlayerList.Item(TeamList.Item(homeTeamID).GetCoachID(1)).GetTitles(2) + 1, 2)
                                Else
                                    NonPlayerList.Item(TeamList.Item(homeTeamID).GetCoachID(1)).SetTitles(NonPlayerList.Item(TeamList.Item(homeTeamID).GetCoachID(1)).GetTitles(3) + 1, 3)
                                End If
                                ' Every player on the champion's current roster gets a title,
                                ' whether or not they played.
                                For j = 1 To TeamList.Item(homeTeamID).NumPlayers
                                    ' GetCurrentPlayers(j) gives the PlayerList key of roster
                                    ' entry j, from 1 to NumPlayers, so only players on the roster
                                    ' now are credited.
                                    PlayerList.Item(TeamList.Item(homeTeamID).GetCurrentPlayers(j)).TitlesWon = PlayerList.Item(TeamList.Item(homeTeamID).GetCurrentPlayers(j)).TitlesWon + 1
                                Next
                                ' A GMID of 0 means no GM is set, and the GM title count is then
                                ' skipped.
                                If TeamList.Item(homeTeamID).GMID > 0 Then NonPlayerList.Item(TeamList.Item(homeTeamID).GMID).GMTitles = NonPlayerList.Item(TeamList.Item(homeTeamID).GMID).GMTitles + 1
                                ' The winner is passed first and the loser second.
                                SaveChampion(homeTeamID, visitorTeamID)
                            ElseIf TeamList.Item(visitorTeamID).PlayoffWins = 4 Then
                                ' The visitor path runs the same steps with the two IDs swapped,
                                ' and it is reached only when the home team does not have 4 wins.
                                TeamList.Item(visitorTeamID).TeamChampionships = TeamList.Item(visitorTeamID).TeamChampionships + 1
                                If visitorTeamID <= 32 Then
                                    NonPlayerList.Item(TeamList.Item(visitorTeamID).GetCoachID(1)).SetTitles(NonPlayerList.Item(TeamList.Item(visitorTeamID).GetCoachID(1)).GetTitles(1) + 1, 1)
                                ElseIf visitorTeamID <= 48 Then
                                    NonPlayerList.Item(TeamList.Item(visitorTeamID).GetCoachID(1)).SetTitles(NonPlayerList.Item(TeamList.Item(visitorTeamID).GetCoachID(1)).GetTitles(2) + 1, 2)
                                Else
                                    NonPlayerList.Item(TeamList.Item(visitorTeamID).GetCoachID(1)).SetTitles(NonPlayerList.Item(TeamList.Item(visitorTeamID).GetCoachID(1)).GetTitles(3) + 1, 3)
                                End If
                                For j = 1 To TeamList.Item(visitorTeamID).NumPlayers
                                    PlayerList.Item(TeamList.Item(visitorTeamID).GetCurrentPlayers(j)).TitlesWon = PlayerList.Item(TeamList.Item(visitorTeamID).GetCurrentPlayers(j)).TitlesWon + 1
                                Next
                                If TeamList.Item(visitorTeamID).GMID > 0 Then NonPlayerList.Item(TeamList.Item(visitorTeamID).GMID).GMTitles = NonPlayerList.Item(TeamList.Item(visitorTeamID).GMID).GMTitles + 1
                                SaveChampion(visitorTeamID, homeTeamID)
                            End If
                        End If
                    ElseIf League.GetPlayoffType = "7-7-7" Then
                        ' For "7-7-7" the final is round 3, and the title steps match those for
                        ' "7-7".
                        If playoffRound = 3 Then
                            If TeamList.Item(homeTeamID).PlayoffWins = 4 Then
                                TeamList.Item(homeTeamID).TeamChampionships = TeamList.Item(homeTeamID).TeamChampionships + 1
                                If homeTeamID <= 32 Then
                                    NonPlayerList.Item(TeamList.Item(homeTeamID).GetCoachID(1)).SetTitles(NonPlayerList.Item(TeamList.Item(homeTeamID).GetCoachID(1)).GetTitles(1) + 1, 1)
                                ElseIf homeTeamID <= 48 Then
                                    NonPlayerList.Item(TeamList.Item(homeTeamID).GetCoachID(1)).SetTitles(NonPlayerList.Item(TeamList.Item(homeTeamID).GetCoachID(1)).GetTitles(2) + 1, 2)
                                Else
                                    NonPlayerList.Item(TeamList.Item(homeTeamID).GetCoachID(1)).SetTitles(NonPlayerList.Item(TeamList.Item(homeTeamID).GetCoachID(1)).GetTitles(3) + 1, 3)
                                End If
                                For j = 1 To TeamList.Item(homeTeamID).NumPlayers
                                    PlayerList.Item(TeamList.Item(homeTeamID).GetCurrentPlayers(j)).TitlesWon = PlayerList.Item(TeamList.Item(homeTeamID).GetCurrentPlayers(j)).TitlesWon + 1
                                Next
                                If TeamList.Item(homeTeamID).GMID > 0 Then NonPlayerList.Item(TeamList.Item(homeTeamID).GMID).GMTitles = NonPlayerList.Item(TeamList.Item(homeTeamID).GMID).GMTitles + 1
                                SaveChampion(homeTeamID, visitorTeamID)
                            ElseIf TeamList.Item(visitorTeamID).PlayoffWins = 4 Then
                                TeamList.Item(visitorTeamID).TeamChampionships = TeamList.Item(visitorTeamID).TeamChampionships + 1
                                If visitorTeamID <= 32 Then
                                    NonPlayerList.Item(TeamList.Item(visitorTeamID).GetCoachID(1)).SetTitles(NonPlayerList.Item(TeamList.Item(visitorTeamID).GetCoachID(1)).GetTitles(1) + 1, 1)
                                ElseIf visitorTeamID <= 48 Then
                                    NonPlayerList.Item(TeamList.Item(visitorTeamID).GetCoachID(1)).SetTitles(NonPlayerList.Item(TeamList.Item(visitorTeamID).GetCoachID(1)).GetTitles(2) + 1, 2)
                                Else
                                    NonPlayerList.Item(TeamList.Item(visitorTeamID).GetCoachID(1)).SetTitles(NonPlayerList.Item(TeamList.Item(visitorTeamID).GetCoachID(1)).GetTitles(3) + 1, 3)
                                End If
                                For j = 1 To TeamList.Item(visitorTeamID).NumPlayers
                                    PlayerList.Item(TeamList.Item(visitorTeamID).GetCurrentPlayers(j)).TitlesWon = PlayerList.Item(TeamList.Item(visitorTeamID).GetCurrentPlayers(j)).TitlesWon + 1
                                Next
                                If TeamList.Item(visitorTeamID).GMID > 0 Then NonPlayerList.Item(TeamList.Item(visitorTeamID).GMID).GMTitles = NonPlayerList.Item(TeamList.Item(visitorTeamID).GMID).GMTitles + 1
                                SaveChampion(visitorTeamID, homeTeamID)
                            End If
                        End If
                    ElseIf League.GetPlayoffType = "7-7-7-7" Then
                        ' For "7-7-7-7" the final is round 4, and the title steps again match
                        ' those above.
                        If playoffRound = 4 Then
                            If TeamList.Item(homeTeamID).PlayoffWins = 4 Then
                                TeamList.Item(homeTeamID).TeamChampionships = TeamList.Item(homeTeamID).TeamChampionships + 1
                                If homeTeamID <= 32 Then
                                    NonPlayerList.Item(TeamList.Item(homeTeamID).GetCoachID(1)).SetTitles(NonPlayerList.Item(TeamList.Item(homeTeamID).GetCoachID(1)).GetTitles(1) + 1, 1)
                                ElseIf homeTeamID <= 48 Then
                                    NonPlayerList.Item(TeamList.Item(homeTeamID).GetCoachID(1)).SetTitles(NonPlayerList.Item(TeamList.Item(homeTeamID).GetCoachID(1)).GetTitles(2) + 1, 2)
                                Else
                                    NonPlayerList.Item(TeamList.Item(homeTeamID).GetCoachID(1)).SetTitles(NonPlayerList.Item(TeamList.Item(homeTeamID).GetCoachID(1)).GetTitles(3) + 1, 3)
                                End If
                                For j = 1 To TeamList.Item(homeTeamID).NumPlayers
                                    PlayerList.Item(TeamList.Item(homeTeamID).GetCurrentPlayers(j)).TitlesWon = PlayerList.Item(TeamList.Item(homeTeamID).GetCurrentPlayers(j)).TitlesWon + 1
                                Next
                                If TeamList.Item(homeTeamID).GMID > 0 Then NonPlayerList.Item(TeamList.Item(homeTeamID).GMID).GMTitles = NonPlayerList.Item(TeamList.Item(homeTeamID).GMID).GMTitles + 1
                                SaveChampion(homeTeamID, visitorTeamID)
                            ElseIf TeamList.Item(visitorTeamID).PlayoffWins = 4 Then
                                TeamList.Item(visitorTeamID).TeamChampionships = TeamList.Item(visitorTeamID).TeamChampionships + 1
                                If visitorTeamID <= 32 Then
                                    NonPlayerList.Item(TeamList.Item(visitorTeamID).GetCoachID(1)).SetTitles(NonPlayerList.Item(TeamList.Item(visitorTeamID).GetCoachID(1)).GetTitles(1) + 1, 1)
                                ElseIf visitorTeamID <= 48 Then
                                    NonPlayerList.Item(TeamList.Item(visitorTeamID).GetCoachID(1)).SetTitles(NonPlayerList.Item(TeamList.Item(visitorTeamID).GetCoachID(1)).GetTitles(2) + 1, 2)
                                Else
                                    NonPlayerList.Item(TeamList.Item(visitorTeamID).GetCoachID(1)).SetTitles(NonPlayerList.Item(TeamList.Item(visitorTeamID).GetCoachID(1)).GetTitles(3) + 1, 3)
                                End If
                                For j = 1 To TeamList.Item(visitorTeamID).NumPlayers
                                    PlayerList.Item(TeamList.Item(visitorTeamID).GetCurrentPlayers(j)).TitlesWon = PlayerList.Item(TeamList.Item(visitorTeamID).GetCurrentPlayers(j)).TitlesWon + 1
                                Next
                                If TeamList.Item(visitorTeamID).GMID > 0 Then NonPlayerList.Item(TeamList.Item(visitorTeamID).GMID).GMTitles = NonPlayerList.Item(TeamList.Item(visitorTeamID).GMID).GMTitles + 1
                                SaveChampion(visitorTeamID, homeTeamID)
                            End If
                        End If
                    End If
                ElseIf homeTeamID <= 48 Then
                    ' For home IDs above NumTeams but at most 48, the final is round 3 and a title
                    ' needs exactly 2 wins. Coach titles go straight to slot 2 without checking
                    ' the ID range.
                    If playoffRound = 3 Then
                        ' For example, home ID 40 playing on day 310 is in round 3, so the side
                        ' reaching its second win takes the title.
                        If TeamList.Item(homeTeamID).PlayoffWins = 2 Then
                            TeamList.Item(homeTeamID).TeamChampionships = TeamList.Item(homeTeamID).TeamChampionships + 1
                            NonPlayerList.Item(TeamList.Item(homeTeamID).GetCoachID(1)).SetTitles(NonPlayerList.Item(TeamList.Item(homeTeamID).GetCoachID(1)).GetTitles(2) + 1, 2)
                            For j = 1 To TeamList.Item(homeTeamID).NumPlayers
                                PlayerList.Item(TeamList.Item(homeTeamID).GetCurrentPlayers(j)).TitlesWon = PlayerList.Item(TeamList.Item(homeTeamID).GetCurrentPlayers(j)).TitlesWon + 1
                            Next
                            If TeamList.Item(homeTeamID).GMID > 0 Then NonPlayerList.Item(TeamList.Item(homeTeamID).GMID).GMTitles = NonPlayerList.Item(TeamList.Item(homeTeamID).GMID).GMTitles + 1
                            SaveChampion(homeTeamID, visitorTeamID)
                        ElseIf TeamList.Item(visitorTeamID).PlayoffWins = 2 Then
                            TeamList.Item(visitorTeamID).TeamChampionships = TeamList.Item(visitorTeamID).TeamChampionships + 1
                            NonPlayerList.Item(TeamList.Item(visitorTeamID).GetCoachID(1)).SetTitles(NonPlayerList.Item(TeamList.Item(visitorTeamID).GetCoachID(1)).GetTitles(2) + 1, 2)
                            For j = 1 To TeamList.Item(visitorTeamID).NumPlayers
                                PlayerList.Item(TeamList.Item(visitorTeamID).GetCurrentPlayers(j)).TitlesWon = PlayerList.Item(TeamList.Item(visitorTeamID).GetCurrentPlayers(j)).TitlesWon + 1
                            Next
                            If TeamList.Item(visitorTeamID).GMID > 0 Then NonPlayerList.Item(TeamList.Item(visitorTeamID).GMID).GMTitles = NonPlayerList.Item(TeamList.Item(visitorTeamID).GMID).GMTitles + 1
                            SaveChampion(visitorTeamID, homeTeamID)
                        End If
                    End If
                Else
                    ' For home team IDs above 48, the final is round 2 and is won at 3 wins.
                    If playoffRound = 2 Then
                        ' A title here needs exactly 3 wins, and coach titles go straight to slot
                        ' 3.
                        If TeamList.Item(homeTeamID).PlayoffWins = 3 Then
                            TeamList.Item(homeTeamID).TeamChampionships = TeamList.Item(homeTeamID).TeamChampionships + 1
                            NonPlayerList.Item(TeamList.Item(homeTeamID).GetCoachID(1)).SetTitles(NonPlayerList.Item(TeamList.Item(homeTeamID).GetCoachID(1)).GetTitles(3) + 1, 3)
                            For j = 1 To TeamList.Item(homeTeamID).NumPlayers
                                PlayerList.Item(TeamList.Item(homeTeamID).GetCurrentPlayers(j)).TitlesWon = PlayerList.Item(TeamList.Item(homeTeamID).GetCurrentPlayers(j)).TitlesWon + 1
                            Next
                            If TeamList.Item(homeTeamID).GMID > 0 Then NonPlayerList.Item(TeamList.Item(homeTeamID).GMID).GMTitles = NonPlayerList.Item(TeamList.Item(homeTeamID).GMID).GMTitles + 1
                            SaveChampion(homeTeamID, visitorTeamID)
                        ElseIf TeamList.Item(visitorTeamID).PlayoffWins = 3 Then
                            TeamList.Item(visitorTeamID).TeamChampionships = TeamList.Item(visitorTeamID).TeamChampionships + 1
                            NonPlayerList.Item(TeamList.Item(visitorTeamID).GetCoachID(1)).SetTitles(NonPlayerList.Item(TeamList.Item(visitorTeamID).GetCoachID(1)).GetTitles(3) + 1, 3)
                            For j = 1 To TeamList.Item(visitorTeamID).NumPlayers
                                PlayerList.Item(TeamList.Item(visitorTeamID).GetCurrentPlayers(j)).TitlesWon = PlayerList.Item(TeamList.Item(visitorTeamID).GetCurrentPlayers(j)).TitlesWon + 1
                            Next
                            If TeamList.Item(visitorTeamID).GMID > 0 Then NonPlayerList.Item(TeamList.Item(visitorTeamID).GMID).GMTitles = NonPlayerList.Item(TeamList.Item(visitorTeamID).GMID).GMTitles + 1
                            SaveChampion(visitorTeamID, homeTeamID)
                        End If
                    End If
                End If


            End If
            ' The flag is set only after every standings and stats update, which closes the guard
            ' at the top.
            GameState.EndGameCalled = True

            ' And binds tighter than Or, so stories are made for types 1 to 4 and 7 to 12, and
            ' never for 5 or 6.
            If GameType > 0 And GameType <= 4 Or GameType >= 7 And GameType <= 12 Then
                ' The parentheses around League.GameDate pass a copy, so MakeGameStory cannot
                ' change the league's game date through this argument.
                MakeGameStory((League.GameDate), GamePlayedID)
            End If
            ' g_iProgress is set to 1 only on the first full run. A repeated call skips the whole
            ' block and leaves it as it was.
            g_iProgress = 1
        End If
    End Sub

End Class
