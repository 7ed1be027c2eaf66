' Runs once a game has ended and turns its results into league records. It first merges the five
' on-court entries per side back into the 12-slot rosters, then picks a player of the game, fills
' the day's schedule entry with the box score and attendance, appends a game log per player and
' rolls post-game injuries. Side 0 of m_Roster, m_RosterStats and m_Teams is the home team and
' side 1 the visitor throughout. GameType then decides which stat list (season, minor-league or
' playoff) absorbs the game and which team, coach and title counters change. Every step reads
' m_RosterStats, so the roster merge must come first, and EndGameCalled is only set once all
' updates are done.
Partial Public Class CGameEngine
    ''' <summary>
    ''' Post-game bookkeeping for the game in m_GameStatus, m_Roster, m_RosterStats and m_Teams. It runs at most once per game,
    ''' guarded by EndGameCalled.
    ''' </summary>
    Private Sub CompleteGame()

        ' Receives the result of each player's PostGameInjury roll and is reset to False before
        ' each roster slot is checked.
        Dim updateattendance As Boolean
        Dim ctr2 As Short
        ' These are visitor-side roster slot numbers, not stat values, and are typed Object, so
        ' they go through CInt before being used as array indexes.
        Dim highpointsplayer, highreboundsplayer, highassistsplayer As Object
        ' highpoints, highrebounds and highassists hold home roster slot numbers (1 to 12) of the
        ' leaders; tempscore is a scratch value reused by every leader search and by the
        ' star-power score.
        Dim highpoints, highrebounds, highassists, tempscore As Short
        ' Attendance is worked out in temp2 as a percentage of arena capacity, capped at 100
        ' before the final remap.
        Dim temp2 As Double
        ' Becomes True when any current player of the home team in TeamList has popularity 90 or
        ' higher; it is only computed for GameType below 5.
        Dim updatepopularity As Boolean
        Dim temptempscore As Short
        ' These DAO objects are only opened in the GameType 6 branch and are closed and released
        ' there.
        Dim db As DAO.Database
        Dim rs As DAO.Recordset

        Dim capmod As Double = League.SalaryCap / 44000000

        ' With Playback set, GameType is 0, so no GameType branch below matches: only the roster
        ' merge, the player-of-the-game pick and the final quarter-score slot run before
        ' EndGameCalled is set, and no story is made.
        If Playback Then GameType = 0

        Dim gamestat As New clsGameStat

        ' Elements 0 to 2. First used per side to count stat categories of 10 or more, then reused
        ' in the playoff branch as round number (0) and home and visitor team IDs (1 and 2).
        Dim temp(2) As Short

        ' Everything up to the flag assignment sits inside this guard, so a second call for the
        ' same game changes nothing.
        If Not m_GameStatus.EndGameCalled Then

            Dim ctr, ctr3 As Short


            ' The day-schedule form's score labels are only touched for real games, never in
            ' playback.
            If GameType > 0 Then
                PSDoevents()

                frmDaySchedule.labAwayScore.Text = m_GameStatus.ScoreAway
                frmDaySchedule.labHomeScore.Text = m_GameStatus.ScoreHome
                ' The winning side's score and team name are coloured; equal scores fall to the
                ' Else branch and colour the away labels.
                If m_GameStatus.ScoreHome > m_GameStatus.ScoreAway Then
                    frmDaySchedule.labHomeScore.ForeColor = ColorTranslator.FromOle(60415)
                    frmDaySchedule.labHomeTeam.ForeColor = ColorTranslator.FromOle(60415)
                Else
                    frmDaySchedule.labAwayScore.ForeColor = ColorTranslator.FromOle(60415)
                    frmDaySchedule.labAwayTeam.ForeColor = ColorTranslator.FromOle(60415)
                End If
            End If
            ' Marking a dead ball stops play from resuming on a finished game.
            m_GameStatus.IsDeadball = True

            'update players stats
            For ctr = 0 To 1
                For ctr2 = 1 To 12
                    For ctr3 = 1 To 5
                        If m_Roster(ctr, ctr2).PlayerID = m_OnCourt(ctr, ctr3).PlayerID Then
                            m_Roster(ctr, ctr2) = m_OnCourt(ctr, ctr3)
                            m_RosterStats(ctr, ctr2) = m_OnCourtStats(ctr, ctr3)
                        End If
                    Next
                Next
            Next

            ' hplayer1 is the roster slot and hplayer2 the side of the player of the game;
            ' starpower holds the best score found so far and starts at 0.
            Dim hplayer1, hplayer2 As Short
            Dim starpower As Short

            ' The winning side is scanned first with a plain "greater than" test; a player on the
            ' losing side only takes over by beating twice the current best. Home wins only on a
            ' strictly higher score, so a tie scans the visitor side first.
            If m_GameStatus.ScoreHome > m_GameStatus.ScoreAway Then

                For ctr = 0 To 0
                    For ctr2 = 1 To 12
                        tempscore = 0
                        ' Star power = points×2 + offensive and defensive rebounds + assists +
                        ' steals×2 + blocks×2. Example: 25 pts, 8 reb, 5 ast, 2 stl, 1 blk gives
                        ' 50+8+5+4+2 = 69. Ties keep the earlier slot because the test is strict.
                        tempscore = m_RosterStats(ctr, ctr2).Points * 2 + m_RosterStats(ctr, ctr2).ORebs + m_RosterStats(ctr, ctr2).DRebs + m_RosterStats(ctr, ctr2).Assists + m_RosterStats(ctr, ctr2).Steals * 2 + m_RosterStats(ctr, ctr2).Blocks * 2
                        If tempscore > starpower Then
                            hplayer2 = ctr
                            hplayer1 = ctr2
                            starpower = tempscore
                        End If
                    Next
                Next
                For ctr = 1 To 1
                    For ctr2 = 1 To 12
                        tempscore = 0
                        tempscore = m_RosterStats(ctr, ctr2).Points * 2 + m_RosterStats(ctr, ctr2).ORebs + m_RosterStats(ctr, ctr2).DRebs + m_RosterStats(ctr, ctr2).Assists + m_RosterStats(ctr, ctr2).Steals * 2 + m_RosterStats(ctr, ctr2).Blocks * 2
                        ' starpower is replaced whenever a loser qualifies, so the bar rises.
                        ' Example: winner's best is 40; a loser with 90 beats 80 and sets
                        ' starpower to 90, and a later loser would then need more than 180.
                        If tempscore > starpower * 2 Then
                            hplayer2 = ctr
                            hplayer1 = ctr2
                            starpower = tempscore
                        End If
                    Next
                Next
            Else
                ' Mirror of the branch above with the visitor side treated as the winner, scanned
                ' first, and the home side needing double.
                For ctr = 1 To 1
                    For ctr2 = 1 To 12
                        tempscore = 0
                        tempscore = m_RosterStats(ctr, ctr2).Points * 2 + m_RosterStats(ctr, ctr2).ORebs + m_RosterStats(ctr, ctr2).DRebs + m_RosterStats(ctr, ctr2).Assists + m_RosterStats(ctr, ctr2).Steals * 2 + m_RosterStats(ctr, ctr2).Blocks * 2
                        If tempscore > starpower Then
                            hplayer2 = ctr
                            hplayer1 = ctr2
                            starpower = tempscore
                        End If
                    Next
                Next
                For ctr = 0 To 0
                    For ctr2 = 1 To 12
                        tempscore = 0
                        tempscore = m_RosterStats(ctr, ctr2).Points * 2 + m_RosterStats(ctr, ctr2).ORebs + m_RosterStats(ctr, ctr2).DRebs + m_RosterStats(ctr, ctr2).Assists + m_RosterStats(ctr, ctr2).Steals * 2 + m_RosterStats(ctr, ctr2).Blocks * 2
                        ' If no player on either side scores above 0, both indexes stay at 0 and
                        ' the pick below reads roster slot (0, 0).
                        If tempscore > starpower * 2 Then
                            hplayer2 = ctr
                            hplayer1 = ctr2
                            starpower = tempscore
                        End If
                    Next
                Next
            End If

            Dim tempplayer As Short

            ' tempplayer is a PlayerID and is the PlayerList key for the award row, the schedule's
            ' POTG field and the PlayerOfGame counter below.
            tempplayer = m_Roster(hplayer2, hplayer1).PlayerID

            'save playoff mvp
            If GameType = 6 Then
                DAODBEngine_definst.SetOption(62, 15000)
                ' The award row is written directly into the working save file under the
                ' application's saves folder.
                db = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", True, False)
                rs = db.OpenRecordset("Awards")

                ' One Awards row is appended per GameType 6 game, holding the player's unique ID,
                ' full name and the current season.
                rs.AddNew()
                rs.Fields("PlayerID").Value = PlayerList.Item(tempplayer).UniqueID
                rs.Fields("PlayerName").Value = PlayerList.Item(tempplayer).GetFirstName & " " & PlayerList.Item(tempplayer).GetLastName
                rs.Fields("Season").Value = League.SeasonID
                ' The award name depends only on the home team ID: 33 or 34 gives one award, 35 or
                ' 36 the other, and any other ID leaves AwardName unassigned before Update.
                If m_Teams(0).TeamID = 33 Or m_Teams(0).TeamID = 34 Then
                    rs.Fields("AwardName").Value = "All-Star Game MVP"
                ElseIf m_Teams(0).TeamID = 35 Or m_Teams(0).TeamID = 36 Then
                    rs.Fields("AwardName").Value = "Rookie/Sophmore Game MVP"
                End If
                ' The recordset is closed before the database, and each COM object is released
                ' after it is closed.
                rs.Update()
                rs.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)
                db.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(db)
            End If

            'tally scores
            If m_GameStatus.Quarter <= 4 Then
                m_GameStatus.HomeScore(m_GameStatus.Quarter * 4) = m_GameStatus.ScoreHome
                m_GameStatus.VisitorScore(m_GameStatus.Quarter * 4) = m_GameStatus.ScoreAway
            ElseIf m_GameStatus.Quarter <= 7 Then
                m_GameStatus.HomeScore(m_GameStatus.Quarter - 4 + 16) = m_GameStatus.ScoreHome
                m_GameStatus.VisitorScore(m_GameStatus.Quarter - 4 + 16) = m_GameStatus.ScoreAway
            Else
                m_GameStatus.HomeScore(20) = m_GameStatus.ScoreHome
                m_GameStatus.VisitorScore(20) = m_GameStatus.ScoreAway
            End If

            ' Everything from here to the end of the injury rolls, including box score,
            ' attendance, game logs and injuries, runs only for real games, never for GameType 0.
            If GameType > 0 Then
                ' Single-game bests on the player record are raised only when this game beats
                ' them, and only for GameTypes other than 5 and 6.
                If GameType < 5 Or GameType >= 7 Then
                    For ctr = 0 To 1
                        For ctr2 = 1 To 12
                            If m_RosterStats(ctr, ctr2).Points > PlayerList.Item(m_Roster(ctr, ctr2).PlayerID).HighPoints Then
                                PlayerList.Item(m_Roster(ctr, ctr2).PlayerID).HighPoints = m_RosterStats(ctr, ctr2).Points
                            End If
                            ' Rebounds are always offensive plus defensive, both here and in every
                            ' leader and double-double check below.
                            If m_RosterStats(ctr, ctr2).ORebs + m_RosterStats(ctr, ctr2).DRebs > PlayerList.Item(m_Roster(ctr, ctr2).PlayerID).HighRebounds Then
                                PlayerList.Item(m_Roster(ctr, ctr2).PlayerID).HighRebounds = m_RosterStats(ctr, ctr2).ORebs + m_RosterStats(ctr, ctr2).DRebs
                            End If
                            If m_RosterStats(ctr, ctr2).Assists > PlayerList.Item(m_Roster(ctr, ctr2).PlayerID).HighAssists Then
                                PlayerList.Item(m_Roster(ctr, ctr2).PlayerID).HighAssists = m_RosterStats(ctr, ctr2).Assists
                            End If
                            If m_RosterStats(ctr, ctr2).Steals > PlayerList.Item(m_Roster(ctr, ctr2).PlayerID).HighSteals Then
                                PlayerList.Item(m_Roster(ctr, ctr2).PlayerID).HighSteals = m_RosterStats(ctr, ctr2).Steals
                            End If
                            If m_RosterStats(ctr, ctr2).Blocks > PlayerList.Item(m_Roster(ctr, ctr2).PlayerID).HighBlocks Then
                                PlayerList.Item(m_Roster(ctr, ctr2).PlayerID).HighBlocks = m_RosterStats(ctr, ctr2).Blocks
                            End If
                        Next
                    Next
                End If

                ' Leader searches store slot numbers; each starts from 0, so a side where nobody
                ' records the stat leaves the slot at 0.
                tempscore = 0
                highpoints = 0
                highrebounds = 0
                highassists = 0
                highpointsplayer = 0
                highreboundsplayer = 0
                highassistsplayer = 0

                'player of the day feature
                For ctr = 1 To 12
                    If m_RosterStats(0, ctr).Points > tempscore Then
                        tempscore = m_RosterStats(0, ctr).Points
                        highpoints = ctr
                    End If
                Next
                tempscore = 0
                For ctr = 1 To 12
                    If m_RosterStats(0, ctr).Assists > tempscore Then
                        tempscore = m_RosterStats(0, ctr).Assists
                        highassists = ctr
                    End If
                Next
                tempscore = 0
                For ctr = 1 To 12
                    If m_RosterStats(0, ctr).ORebs + m_RosterStats(0, ctr).DRebs > tempscore Then
                        tempscore = m_RosterStats(0, ctr).ORebs + m_RosterStats(0, ctr).DRebs
                        highrebounds = ctr
                    End If
                Next
                'away
                tempscore = 0
                ' Visitor side (index 1) leaders, stored in the Object-typed variables.
                For ctr = 1 To 12
                    If m_RosterStats(1, ctr).Points > tempscore Then
                        tempscore = m_RosterStats(1, ctr).Points
                        highpointsplayer = ctr
                    End If
                Next
                tempscore = 0
                For ctr = 1 To 12
                    If m_RosterStats(1, ctr).Assists > tempscore Then
                        tempscore = m_RosterStats(1, ctr).Assists
                        highassistsplayer = ctr
                    End If
                Next
                tempscore = 0
                For ctr = 1 To 12
                    If m_RosterStats(1, ctr).ORebs + m_RosterStats(1, ctr).DRebs > tempscore Then
                        tempscore = m_RosterStats(1, ctr).ORebs + m_RosterStats(1, ctr).DRebs
                        highreboundsplayer = ctr
                    End If
                Next

                ' Finds today's schedule entry for this game: either the exact home/visitor pair,
                ' or any entry with a Home value above 500 when the home team ID is above 32.
                ' Setting ctr to Count at the end of the match ends the loop, so only the first
                ' matching entry is filled.
                For ctr = 1 To ScheduleList(League.GameDate).Count
                    If (ScheduleList(League.GameDate).Item(ctr).Home = m_Teams(0).TeamID And ScheduleList(League.GameDate).Item(ctr).Visitor = m_Teams(1).TeamID) Or (ScheduleList(League.GameDate).Item(ctr).Home > 500 And m_Teams(0).TeamID > 32) Then
                        'add boxscore here
                        ScheduleList(League.GameDate).Item(ctr).HomeScore = m_GameStatus.ScoreHome
                        ScheduleList(League.GameDate).Item(ctr).VisitorScore = m_GameStatus.ScoreAway

                        ' Attendance is modelled only for GameTypes other than 5 and 6; those two
                        ' get a flat 100 percent.
                        If GameType < 5 Or GameType >= 7 Then
                            'calculate fan attendance and whether popular players are playing
                            If League.GameDate < 147 Then
                                temp2 = m_Teams(0).CityFans
                                temp2 = temp2 + Int(Rnd() * 20) - 10
                            Else

                                ' WinPct is stored per thousand (see the win-percentage update
                                ' below). Example: CityFans 60 with WinPct 620 uses the 1.1 step,
                                ' giving 66.
                                If TeamList.Item(m_Teams(0).TeamID).WinPct >= 700 Then
                                    temp2 = m_Teams(0).CityFans * 1.2
                                ElseIf TeamList.Item(m_Teams(0).TeamID).WinPct >= 650 Then
                                    temp2 = m_Teams(0).CityFans * 1.15
                                ElseIf TeamList.Item(m_Teams(0).TeamID).WinPct >= 600 Then
                                    temp2 = m_Teams(0).CityFans * 1.1
                                ElseIf TeamList.Item(m_Teams(0).TeamID).WinPct >= 550 Then
                                    temp2 = m_Teams(0).CityFans * 1.05
                                ElseIf TeamList.Item(m_Teams(0).TeamID).WinPct >= 450 Then
                                    temp2 = m_Teams(0).CityFans
                                ElseIf TeamList.Item(m_Teams(0).TeamID).WinPct >= 400 Then
                                    temp2 = m_Teams(0).CityFans * 0.9
                                ElseIf TeamList.Item(m_Teams(0).TeamID).WinPct >= 350 Then
                                    temp2 = m_Teams(0).CityFans * 0.8
                                ElseIf TeamList.Item(m_Teams(0).TeamID).WinPct >= 300 Then
                                    temp2 = m_Teams(0).CityFans * 0.7
                                ElseIf TeamList.Item(m_Teams(0).TeamID).WinPct >= 250 Then
                                    temp2 = m_Teams(0).CityFans * 0.6
                                ElseIf TeamList.Item(m_Teams(0).TeamID).WinPct >= 200 Then
                                    temp2 = m_Teams(0).CityFans * 0.5
                                Else
                                    temp2 = m_Teams(0).CityFans * 0.4
                                End If
                                
                                ' Opponent quality adds (opponent WinPct / 1000 + 0.1) × 10, from
                                ' 1 for a winless opponent to 11 for an unbeaten one; an opponent
                                ' at 500 adds 6.
                                temp2 = temp2 + ((TeamList.Item(m_Teams(1).TeamID).WinPct / 1000) + 0.1) * 10

                            End If

                            ' Dates after 305 get a flat +10, on top of either branch above.
                            If League.GameDate > 305 Then
                                temp2 = temp2 + 10
                            End If

                            ' Promotion codes 1 to 7 each add a fixed boost; any other code adds
                            ' nothing.
                            If ScheduleList(League.GameDate).Item(ctr).Promotion = 1 Then
                                temp2 = temp2 + 40
                            ElseIf ScheduleList(League.GameDate).Item(ctr).Promotion = 2 Then
                                temp2 = temp2 + 10
                            ElseIf ScheduleList(League.GameDate).Item(ctr).Promotion = 3 Then
                                temp2 = temp2 + 15
                            ElseIf ScheduleList(League.GameDate).Item(ctr).Promotion = 4 Then
                                temp2 = temp2 + 20
                            ElseIf ScheduleList(League.GameDate).Item(ctr).Promotion = 5 Then
                                temp2 = temp2 + 25
                            ElseIf ScheduleList(League.GameDate).Item(ctr).Promotion = 6 Then
                                temp2 = temp2 + 30
                            ElseIf ScheduleList(League.GameDate).Item(ctr).Promotion = 7 Then
                                temp2 = temp2 + 50
                            End If

                            ' Each side adds 5 once if any of its 12 roster players has popularity
                            ' 90 or more; setting ctr3 to 12 ends that side's scan at the first
                            ' such player, so the total boost is at most 10.
                            For ctr2 = 0 To 1
                                For ctr3 = 1 To 12
                                    If PlayerList.Item(m_Roster(ctr2, ctr3).PlayerID).Popularity >= 90 Then
                                        temp2 = temp2 + 5
                                        ctr3 = 12
                                    End If
                                Next
                            Next

                            ' A final random swing of −5 to +5 is applied before the cap. Only the
                            ' upper bound of 100 is enforced.
                            temp2 = temp2 + (Rnd() * 10) - 5
                            If temp2 > 100 Then temp2 = 100

                            ' Remaps demand onto a floor of Int(CityFans × 0.8). Example: CityFans
                            ' 60 gives floor 48; demand 70 gives 48 + Int(52 × 0.70) = 48 + 36 =
                            ' 84 percent.
                            temp2 = Int(m_Teams(0).CityFans * 0.8) + Int((100 - Int(m_Teams(0).CityFans * 0.8)) * (temp2 / 100))
                        Else
                            temp2 = 100
                        End If

                        ' Attendance = Int(capacity × percent / 100); for example 20000 seats at
                        ' 84 percent gives 16800.
                        ScheduleList(League.GameDate).Item(ctr).Attendance = Int(m_Teams(0).Capacity * (temp2 / 100))

                        If GameType < 5 Then
                            updatepopularity = False
                            ' This scans the home team's current TeamList players, not the game
                            ' roster.
                            For ctr2 = 1 To TeamList.Item(m_Teams(0).TeamID).NumPlayers
                                If PlayerList.Item(TeamList.Item(m_Teams(0).TeamID).GetCurrentPlayers(ctr2)).Popularity >= 90 Then updatepopularity = True
                            Next
                        End If


                        ScheduleList(League.GameDate).Item(ctr).POTG = tempplayer

                        ' Visitor leaders are written from the slot numbers found above, using the
                        ' same slot for the player ID and the stat value.
                        ScheduleList(League.GameDate).Item(ctr).VisitorHighPointsPlayer = m_Roster(1, CInt(highpointsplayer)).PlayerID
                        ScheduleList(League.GameDate).Item(ctr).VisitorHighPoints = m_RosterStats(1, CInt(highpointsplayer)).Points
                        ScheduleList(League.GameDate).Item(ctr).VisitorHighReboundsPlayer = m_Roster(1, CInt(highreboundsplayer)).PlayerID
                        ScheduleList(League.GameDate).Item(ctr).VisitorHighRebounds = m_RosterStats(1, CInt(highreboundsplayer)).ORebs + m_RosterStats(1, CInt(highreboundsplayer)).DRebs
                        ScheduleList(League.GameDate).Item(ctr).VisitorHighAssistsPlayer = m_Roster(1, CInt(highassistsplayer)).PlayerID
                        ScheduleList(League.GameDate).Item(ctr).VisitorHighAssists = m_RosterStats(1, CInt(highassistsplayer)).Assists

                        ScheduleList(League.GameDate).Item(ctr).HomeHighPointsPlayer = m_Roster(0, highpoints).PlayerID
                        ScheduleList(League.GameDate).Item(ctr).HomeHighPoints = m_RosterStats(0, highpoints).Points
                        ScheduleList(League.GameDate).Item(ctr).HomeHighReboundsPlayer = m_Roster(0, highrebounds).PlayerID
                        ScheduleList(League.GameDate).Item(ctr).HomeHighRebounds = m_RosterStats(0, highrebounds).ORebs + m_RosterStats(0, highrebounds).DRebs
                        ScheduleList(League.GameDate).Item(ctr).HomeHighAssistsPlayer = m_Roster(0, highassists).PlayerID
                        ScheduleList(League.GameDate).Item(ctr).HomeHighAssists = m_RosterStats(0, highassists).Assists

                        ' Quarter scores come from slots 4, 8, 12 and 16, which hold running
                        ' totals, not points scored in each quarter.
                        ScheduleList(League.GameDate).Item(ctr).VisitorQ1 = m_GameStatus.VisitorScore(4)
                        ScheduleList(League.GameDate).Item(ctr).VisitorQ2 = m_GameStatus.VisitorScore(8)
                        ScheduleList(League.GameDate).Item(ctr).VisitorQ3 = m_GameStatus.VisitorScore(12)
                        ScheduleList(League.GameDate).Item(ctr).VisitorQ4 = m_GameStatus.VisitorScore(16)
                        ' When slot 17 is nonzero the game went to overtime: the scan finds the
                        ' first empty slot from 17 to 20 and takes the slot before it. Example: 17
                        ' = 110, 18 = 118, 19 = 0 gives 118. If slots 17 to 20 are all nonzero,
                        ' the OT field is left as it was.
                        If m_GameStatus.VisitorScore(17) <> 0 Then
                            For ctr2 = 17 To 20
                                If m_GameStatus.VisitorScore(ctr2) = 0 Then
                                    ScheduleList(League.GameDate).Item(ctr).VisitorQOT = m_GameStatus.VisitorScore(ctr2 - 1)
                                    Exit For
                                End If
                            Next
                        End If
                        ScheduleList(League.GameDate).Item(ctr).HomeQ1 = m_GameStatus.HomeScore(4)
                        ScheduleList(League.GameDate).Item(ctr).HomeQ2 = m_GameStatus.HomeScore(8)
                        ScheduleList(League.GameDate).Item(ctr).HomeQ3 = m_GameStatus.HomeScore(12)
                        ScheduleList(League.GameDate).Item(ctr).HomeQ4 = m_GameStatus.HomeScore(16)
                        If m_GameStatus.HomeScore(17) <> 0 Then
                            For ctr2 = 17 To 20
                                If m_GameStatus.VisitorScore(ctr2) = 0 Then
                                    ScheduleList(League.GameDate).Item(ctr).HomeQOT = m_GameStatus.HomeScore(ctr2 - 1)
                                    Exit For
                                End If
                            Next
                        End If
                        ' Scoring slots 1 to 15 are copied as they are, and slot 16 is filled with
                        ' the final totals rather than the period-16 value, so the last increment
                        ' always matches the final score.
                        For ctr2 = 1 To 15
                            ScheduleList(League.GameDate).Item(ctr).SetHomeInc(m_GameStatus.HomeScore(ctr2), ctr2)
                            ScheduleList(League.GameDate).Item(ctr).SetVisitorInc(m_GameStatus.VisitorScore(ctr2), ctr2)
                        Next
                        ScheduleList(League.GameDate).Item(ctr).SetHomeInc(m_GameStatus.ScoreHome, 16)
                        ScheduleList(League.GameDate).Item(ctr).SetVisitorInc(m_GameStatus.ScoreAway, 16)

                        ' Lead changes, ties and the team summary figures are copied from the game
                        ' state as they stood at the end.
                        ScheduleList(League.GameDate).Item(ctr).LeadChanges = m_GameStatus.LeadChanges
                        ScheduleList(League.GameDate).Item(ctr).Ties = m_GameStatus.Ties

                        ScheduleList(League.GameDate).Item(ctr).HomePointsInPaint = m_Teams(0).PointsInPaint
                        ScheduleList(League.GameDate).Item(ctr).HomeSecondChancePoints = m_Teams(0).SecondChancePoints
                        ScheduleList(League.GameDate).Item(ctr).HomeFastBreakPoints = m_Teams(0).FastBreakPoints
                        ScheduleList(League.GameDate).Item(ctr).HomeBiggestLead = m_Teams(0).BiggestLead

                        ScheduleList(League.GameDate).Item(ctr).VisitorPointsInPaint = m_Teams(1).PointsInPaint
                        ScheduleList(League.GameDate).Item(ctr).VisitorSecondChancePoints = m_Teams(1).SecondChancePoints
                        ScheduleList(League.GameDate).Item(ctr).VisitorFastBreakPoints = m_Teams(1).FastBreakPoints
                        ScheduleList(League.GameDate).Item(ctr).VisitorBiggestLead = m_Teams(1).BiggestLead

                        ' Forces the For loop to end after this iteration once the game's entry
                        ' has been filled.
                        ctr = ScheduleList(League.GameDate).Count
                    End If
                Next

                'add stats to players game stats list
                For ctr = 0 To 1

                    For ctr2 = 1 To 12
                        If m_Roster(ctr, ctr2).PlayerID > 0 Then
                            gamestat = New clsGameStat
                            gamestat.PlayerID = m_Roster(ctr, ctr2).PlayerID
                            gamestat.GameDate = League.GameDate
                            ' GamePlayedID ties the log to this game; MakeGameStory is later given
                            ' the same ID.
                            gamestat.SetGameID(GamePlayedID)
                            gamestat.SetTeam(m_Teams(ctr).TeamName)
                            gamestat.TeamID = m_Teams(ctr).TeamID
                            ' The opponent is always the other side, while HomeID and VisitorID
                            ' record who hosted.
                            If ctr = 0 Then
                                gamestat.SetOpponent(m_Teams(1).TeamName)
                                gamestat.OpponentID = m_Teams(1).TeamID
                            Else
                                gamestat.SetOpponent(m_Teams(0).TeamName)
                                gamestat.OpponentID = m_Teams(0).TeamID
                            End If
                            gamestat.HomeID = m_Teams(0).TeamID
                            gamestat.VisitorID = m_Teams(1).TeamID
                            ' Minutes are rounded to the nearest whole minute above 60 seconds,
                            ' any time from 1 to 60 seconds counts as 1 minute, and zero seconds
                            ' counts as 0. Example: 1530 s gives 25 minutes with a 30 s remainder,
                            ' so 26; 45 s gives 1.
                            If m_RosterStats(ctr, ctr2).SecondsPlayed > 60 Then
                                gamestat.Minutes = Int(m_RosterStats(ctr, ctr2).SecondsPlayed / 60)
                                If m_RosterStats(ctr, ctr2).SecondsPlayed - (gamestat.Minutes * 60) >= 30 Then
                                    gamestat.Minutes = gamestat.Minutes + 1
                                End If
                            ElseIf m_RosterStats(ctr, ctr2).SecondsPlayed > 0 Then
                                gamestat.Minutes = 1
                            Else
                                gamestat.Minutes = 0
                            End If
                            gamestat.FGA = m_RosterStats(ctr, ctr2).FGA
                            gamestat.FGM = m_RosterStats(ctr, ctr2).FGM
                            gamestat.FTA = m_RosterStats(ctr, ctr2).FTA
                            gamestat.FTM = m_RosterStats(ctr, ctr2).FTM
                            gamestat.FG3PA = m_RosterStats(ctr, ctr2).FGA3
                            gamestat.FG3PM = m_RosterStats(ctr, ctr2).FGM3
                            gamestat.Points = m_RosterStats(ctr, ctr2).Points
                            gamestat.ORebs = m_RosterStats(ctr, ctr2).ORebs
                            gamestat.DRebs = m_RosterStats(ctr, ctr2).DRebs
                            gamestat.Assists = m_RosterStats(ctr, ctr2).Assists
                            gamestat.Steals = m_RosterStats(ctr, ctr2).Steals
                            gamestat.Blocks = m_RosterStats(ctr, ctr2).Blocks
                            gamestat.Turnovers = m_RosterStats(ctr, ctr2).Turnovers
                            gamestat.Fouls = m_RosterStats(ctr, ctr2).Fouls
                            gamestat.Position = m_Roster(ctr, ctr2).Position
                            ' Starter is only set when GamesStarted is exactly 1; otherwise the
                            ' log keeps its default.
                            If m_RosterStats(ctr, ctr2).GamesStarted = 1 Then
                                gamestat.Starter = True
                            End If
                            If m_Roster(ctr, ctr2).Experience = 0 Then gamestat.Rookie = True
                            gamestat.StartingPosition = m_RosterStats(ctr, ctr2).StartingPosition
                            PlayerList.Item(m_Roster(ctr, ctr2).PlayerID).clsGameStatsList.Add(gamestat)

                            ' Playing lowers the player's maximum endurance by Int(minutes / 10) +
                            ' 1: 26 minutes costs 3, 5 minutes costs 1, and players who did not
                            ' play lose nothing.
                            If gamestat.Minutes > 0 Then PlayerList.Item(m_Roster(ctr, ctr2).PlayerID).EnduranceMax -= (Int(gamestat.Minutes / 10) + 1)

                        End If
                    Next
                Next

                ' Injury rolls come after the game logs are added and after the roster merge, so
                ' the endurance rating checked is the end-of-game value.
                For ctr = 0 To 1
                    For ctr2 = 1 To 12
                        If m_Roster(ctr, ctr2).PlayerID > 0 Then
                            updateattendance = False

                            ' Players at zero endurance with InjuryID below 51 who logged more
                            ' than a minute go to DetermineInjury. Otherwise, only players with TimeInjured 0
                            ' get a PostGameInjury roll, and DetermineGMInjury runs only when that roll returns
                            ' True.
                            If m_Roster(ctr, ctr2).Rating_Endurance = 0 And m_Roster(ctr, ctr2).InjuryID < 51 And m_RosterStats(ctr, ctr2).SecondsPlayed > 60 Then
                                DetermineInjury(ctr, ctr2)
                            ElseIf PlayerList.Item(m_Roster(ctr, ctr2).PlayerID).TimeInjured = 0 Then
                                updateattendance = PostGameInjury(ctr, ctr2)
                                If updateattendance Then
                                    DetermineGMInjury(ctr, ctr2)
                                End If
                            End If
                        End If
                    Next
                Next
            End If

            'update team stats and players stats
            If GameType = 1 Or GameType = 3 Or GameType = 5 Or GameType = 7 Or GameType = 8 Or GameType = 10 Or GameType = 11 Then
                ' GameType 5 does not count a player-of-the-game award and does not run
                ' ProcessAttitude.
                If GameType <> 5 Then
                    PlayerList.Item(tempplayer).PlayerOfGame += 1
                    temptempscore = League.SeasonID
                    ProcessAttitude()
                End If

                ' Season stats go to CurrentStatsList unless GameType is 5 or HomeID is from 33 to
                ' 48; those games go to DLeagueStatsList instead.
                If GameType <> 5 And (HomeID <= 32 Or HomeID > 48) Then
                    'add regular season player stats
                    For ctr = 0 To 1
                        For ctr2 = 1 To 12
                            ' Each player's running season line is fetched by PlayerID and updated
                            ' field by field.
                            Dim tempstat As clsStat = CurrentStatsList.Item(m_Roster(ctr, ctr2).PlayerID)

                            ' temp(ctr) counts how many of points, rebounds, assists, steals and
                            ' blocks reached 10 for this one player and is reset for each slot.
                            temp(ctr) = 0
                            ' GamesPlayedIn is set to 1 only for players with playing time, and
                            ' the game counters on the player record move only in that case.
                            ' Minutes use the same rounding as the game log, with 1 to 60 seconds
                            ' counting as one minute.
                            If m_RosterStats(ctr, ctr2).SecondsPlayed > 0 Then
                                m_RosterStats(ctr, ctr2).GamesPlayedIn = 1
                                If m_RosterStats(ctr, ctr2).SecondsPlayed > 60 Then
                                    tempstat.Minutes = tempstat.Minutes + Int(m_RosterStats(ctr, ctr2).SecondsPlayed / 60)
                                    If m_RosterStats(ctr, ctr2).SecondsPlayed - Int(m_RosterStats(ctr, ctr2).SecondsPlayed / 60) * 60 >= 30 Then
                                        tempstat.Minutes = tempstat.Minutes + 1
                                    End If
                                Else
                                    tempstat.Minutes = tempstat.Minutes + 1
                                End If

                                PlayerList.Item(m_Roster(ctr, ctr2).PlayerID).WeekG += 1
                                PlayerList.Item(m_Roster(ctr, ctr2).PlayerID).MonthG += 1
                            End If
                            tempstat.G = tempstat.G + m_RosterStats(ctr, ctr2).GamesPlayedIn
                            tempstat.GS = tempstat.GS + m_RosterStats(ctr, ctr2).GamesStarted
                            tempstat.FGA = tempstat.FGA + m_RosterStats(ctr, ctr2).FGA
                            tempstat.FGM = tempstat.FGM + m_RosterStats(ctr, ctr2).FGM
                            ' Shooting percentages are recomputed from the running totals after
                            ' each game, and only when attempts are above zero, which avoids
                            ' dividing by zero.
                            If tempstat.FGA > 0 Then tempstat.FGPct = CType(tempstat.FGM, Double) / CType(tempstat.FGA, Double)
                            tempstat.FTA = tempstat.FTA + m_RosterStats(ctr, ctr2).FTA
                            tempstat.FTM = tempstat.FTM + m_RosterStats(ctr, ctr2).FTM
                            If tempstat.FTA > 0 Then tempstat.FTPct = CType(tempstat.FTM, Double) / CType(tempstat.FTA, Double)
                            tempstat.FG3PA = tempstat.FG3PA + m_RosterStats(ctr, ctr2).FGA3
                            tempstat.FG3PM = tempstat.FG3PM + m_RosterStats(ctr, ctr2).FGM3
                            If tempstat.FG3PA > 0 Then tempstat.FG3PPct = CType(tempstat.FG3PM, Double) / CType(tempstat.FG3PA, Double)
                            tempstat.Points = tempstat.Points + m_RosterStats(ctr, ctr2).Points
                            tempstat.Assists = tempstat.Assists + m_RosterStats(ctr, ctr2).Assists
                            tempstat.ORebs = tempstat.ORebs + m_RosterStats(ctr, ctr2).ORebs
                            tempstat.DRebs = tempstat.DRebs + m_RosterStats(ctr, ctr2).DRebs
                            tempstat.Steals = tempstat.Steals + m_RosterStats(ctr, ctr2).Steals
                            tempstat.Blocks = tempstat.Blocks + m_RosterStats(ctr, ctr2).Blocks
                            tempstat.Turnovers = tempstat.Turnovers + m_RosterStats(ctr, ctr2).Turnovers
                            tempstat.Fouls = tempstat.Fouls + m_RosterStats(ctr, ctr2).Fouls
                            ' Per-game averages are recomputed from totals, and only once the
                            ' player has at least one game.
                            If tempstat.G > 0 Then
                                tempstat.MPG = CType(tempstat.Minutes, Double) / CType(tempstat.G, Double)
                                tempstat.PPG = CType(tempstat.Points, Double) / CType(tempstat.G, Double)
                                tempstat.APG = CType(tempstat.Assists, Double) / CType(tempstat.G, Double)
                                tempstat.ORPG = CType(tempstat.ORebs, Double) / CType(tempstat.G, Double)
                                tempstat.dRPG = CType(tempstat.DRebs, Double) / CType(tempstat.G, Double)
                                tempstat.RPG = CType(tempstat.ORebs + tempstat.DRebs, Double) / CType(tempstat.G, Double)
                                tempstat.SPG = CType(tempstat.Steals, Double) / CType(tempstat.G, Double)
                                tempstat.BPG = CType(tempstat.Blocks, Double) / CType(tempstat.G, Double)
                                tempstat.TOPG = CType(tempstat.Turnovers, Double) / CType(tempstat.G, Double)
                            End If
                            ' A disqualification is counted only when fouls equal exactly 6.
                            If m_RosterStats(ctr, ctr2).Fouls = 6 Then tempstat.DQ += 1
                            If m_RosterStats(ctr, ctr2).Points >= 10 Then temp(ctr) += 1
                            If m_RosterStats(ctr, ctr2).ORebs + m_RosterStats(ctr, ctr2).DRebs >= 10 Then temp(ctr) += 1
                            If m_RosterStats(ctr, ctr2).Assists >= 10 Then temp(ctr) += 1
                            If m_RosterStats(ctr, ctr2).Steals >= 10 Then temp(ctr) += 1
                            If m_RosterStats(ctr, ctr2).Blocks >= 10 Then temp(ctr) += 1
                            ' Two categories at 10 or more count a double-double; three or more
                            ' count both a double-double and a triple-double. Example: 12 pts, 11
                            ' reb, 10 ast gives 3, so both counters rise on the season line and on
                            ' the player record.
                            If temp(ctr) = 2 Then
                                tempstat.DoubleDoubles += 1
                                PlayerList.Item(m_Roster(ctr, ctr2).PlayerID).DoubleDoubles += 1
                            ElseIf temp(ctr) >= 3 Then
                                tempstat.DoubleDoubles += 1
                                tempstat.TripleDoubles += 1
                                PlayerList.Item(m_Roster(ctr, ctr2).PlayerID).DoubleDoubles += 1
                                PlayerList.Item(m_Roster(ctr, ctr2).PlayerID).TripleDoubles += 1
                            End If

                            tempstat.FGIA = tempstat.FGIA + m_RosterStats(ctr, ctr2).FGIA
                            tempstat.FGIM = tempstat.FGIM + m_RosterStats(ctr, ctr2).FGIM
                            tempstat.FGJA = tempstat.FGJA + m_RosterStats(ctr, ctr2).FGJA
                            tempstat.FGJM = tempstat.FGJM + m_RosterStats(ctr, ctr2).FGJM
                            tempstat.Touches = tempstat.Touches + m_RosterStats(ctr, ctr2).Touches
                            tempstat.OnFloor = tempstat.OnFloor + m_RosterStats(ctr, ctr2).OnFloor
                            tempstat.OffFloor = tempstat.OffFloor + m_RosterStats(ctr, ctr2).OffFloor
                            tempstat.DrivesFaced = tempstat.DrivesFaced + m_RosterStats(ctr, ctr2).DrivesFaced
                            tempstat.DrivesStopped = tempstat.DrivesStopped + m_RosterStats(ctr, ctr2).DrivesStopped
                            tempstat.ShotsFaced = tempstat.ShotsFaced + m_RosterStats(ctr, ctr2).ShotsFaced
                            tempstat.PointsAllowed = tempstat.PointsAllowed + m_RosterStats(ctr, ctr2).PointsAllowed
                            tempstat.TOForced = tempstat.TOForced + m_RosterStats(ctr, ctr2).TOForced
                            tempstat.Charges = tempstat.Charges + m_RosterStats(ctr, ctr2).Charges
                            tempstat.Techs = tempstat.Techs + m_RosterStats(ctr, ctr2).Techs

                            ' Weekly and monthly scores use the same weighting as star power above
                            ' (points and defensive plays double, rebounds and assists single).
                            PlayerList.Item(m_Roster(ctr, ctr2).PlayerID).WeekScore = PlayerList.Item(m_Roster(ctr, ctr2).PlayerID).WeekScore + ((m_RosterStats(ctr, ctr2).Points * 2) + m_RosterStats(ctr, ctr2).Assists + m_RosterStats(ctr, ctr2).ORebs + m_RosterStats(ctr, ctr2).DRebs + (m_RosterStats(ctr, ctr2).Steals * 2) + (m_RosterStats(ctr, ctr2).Blocks * 2))
                            PlayerList.Item(m_Roster(ctr, ctr2).PlayerID).MonthScore = PlayerList.Item(m_Roster(ctr, ctr2).PlayerID).MonthScore + ((m_RosterStats(ctr, ctr2).Points * 2) + m_RosterStats(ctr, ctr2).Assists + m_RosterStats(ctr, ctr2).ORebs + m_RosterStats(ctr, ctr2).DRebs + (m_RosterStats(ctr, ctr2).Steals * 2) + (m_RosterStats(ctr, ctr2).Blocks * 2))

                            ' Clearing tempstat only drops this local reference; the changes were
                            ' made through it on the list entry.
                            tempstat = Nothing
                        Next
                    Next
                Else
                    'do d-league stats

                    For ctr = 0 To 1
                        For ctr2 = 1 To 12
                            ' Unlike the regular-season loop, empty slots (PlayerID 0) are skipped
                            ' here.
                            If m_Roster(ctr, ctr2).PlayerID > 0 Then
                                Dim tempstat As clsStat = DLeagueStatsList.Item(m_Roster(ctr, ctr2).PlayerID)

                                temp(ctr) = 0
                                If m_RosterStats(ctr, ctr2).SecondsPlayed > 0 Then
                                    m_RosterStats(ctr, ctr2).GamesPlayedIn = 1
                                    If m_RosterStats(ctr, ctr2).SecondsPlayed > 60 Then
                                        tempstat.Minutes = tempstat.Minutes + Int(m_RosterStats(ctr, ctr2).SecondsPlayed / 60)
                                        If m_RosterStats(ctr, ctr2).SecondsPlayed - Int(m_RosterStats(ctr, ctr2).SecondsPlayed / 60) * 60 >= 30 Then
                                            tempstat.Minutes = tempstat.Minutes + 1
                                        End If
                                    Else
                                        tempstat.Minutes = tempstat.Minutes + 1
                                    End If

                                    PlayerList.Item(m_Roster(ctr, ctr2).PlayerID).WeekG += 1
                                    PlayerList.Item(m_Roster(ctr, ctr2).PlayerID).MonthG += 1
                                End If
                                tempstat.G = tempstat.G + m_RosterStats(ctr, ctr2).GamesPlayedIn
                                tempstat.GS = tempstat.GS + m_RosterStats(ctr, ctr2).GamesStarted
                                tempstat.FGA = tempstat.FGA + m_RosterStats(ctr, ctr2).FGA
                                tempstat.FGM = tempstat.FGM + m_RosterStats(ctr, ctr2).FGM
                                If tempstat.FGA > 0 Then tempstat.FGPct = CType(tempstat.FGM, Double) / CType(tempstat.FGA, Double)
                                tempstat.FTA = tempstat.FTA + m_RosterStats(ctr, ctr2).FTA
                                tempstat.FTM = tempstat.FTM + m_RosterStats(ctr, ctr2).FTM
                                If tempstat.FTA > 0 Then tempstat.FTPct = CType(tempstat.FTM, Double) / CType(tempstat.FTA, Double)
                                tempstat.FG3PA = tempstat.FG3PA + m_RosterStats(ctr, ctr2).FGA3
                                tempstat.FG3PM = tempstat.FG3PM + m_RosterStats(ctr, ctr2).FGM3
                                If tempstat.FG3PA > 0 Then tempstat.FG3PPct = CType(tempstat.FG3PM, Double) / CType(tempstat.FG3PA, Double)
                                tempstat.Points = tempstat.Points + m_RosterStats(ctr, ctr2).Points
                                tempstat.Assists = tempstat.Assists + m_RosterStats(ctr, ctr2).Assists
                                tempstat.ORebs = tempstat.ORebs + m_RosterStats(ctr, ctr2).ORebs
                                tempstat.DRebs = tempstat.DRebs + m_RosterStats(ctr, ctr2).DRebs
                                tempstat.Steals = tempstat.Steals + m_RosterStats(ctr, ctr2).Steals
                                tempstat.Blocks = tempstat.Blocks + m_RosterStats(ctr, ctr2).Blocks
                                tempstat.Turnovers = tempstat.Turnovers + m_RosterStats(ctr, ctr2).Turnovers
                                tempstat.Fouls = tempstat.Fouls + m_RosterStats(ctr, ctr2).Fouls
                                If tempstat.G > 0 Then
                                    tempstat.MPG = CType(tempstat.Minutes, Double) / CType(tempstat.G, Double)
                                    tempstat.PPG = CType(tempstat.Points, Double) / CType(tempstat.G, Double)
                                    tempstat.APG = CType(tempstat.Assists, Double) / CType(tempstat.G, Double)
                                    tempstat.ORPG = CType(tempstat.ORebs, Double) / CType(tempstat.G, Double)
                                    tempstat.dRPG = CType(tempstat.DRebs, Double) / CType(tempstat.G, Double)
                                    tempstat.RPG = CType(tempstat.ORebs + tempstat.DRebs, Double) / CType(tempstat.G, Double)
                                    tempstat.SPG = CType(tempstat.Steals, Double) / CType(tempstat.G, Double)
                                    tempstat.BPG = CType(tempstat.Blocks, Double) / CType(tempstat.G, Double)
                                    tempstat.TOPG = CType(tempstat.Turnovers, Double) / CType(tempstat.G, Double)
                                End If
                                If m_RosterStats(ctr, ctr2).Fouls = 6 Then tempstat.DQ += 1
                                If m_RosterStats(ctr, ctr2).Points >= 10 Then temp(ctr) += 1
                                If m_RosterStats(ctr, ctr2).ORebs + m_RosterStats(ctr, ctr2).DRebs >= 10 Then temp(ctr) += 1
                                If m_RosterStats(ctr, ctr2).Assists >= 10 Then temp(ctr) += 1
                                If m_RosterStats(ctr, ctr2).Steals >= 10 Then temp(ctr) += 1
                                If m_RosterStats(ctr, ctr2).Blocks >= 10 Then temp(ctr) += 1
                                If temp(ctr) = 2 Then
                                    tempstat.DoubleDoubles += 1
                                    PlayerList.Item(m_Roster(ctr, ctr2).PlayerID).DoubleDoubles += 1
                                ElseIf temp(ctr) >= 3 Then
                                    tempstat.DoubleDoubles += 1
                                    tempstat.TripleDoubles += 1
                                    PlayerList.Item(m_Roster(ctr, ctr2).PlayerID).DoubleDoubles += 1
                                    PlayerList.Item(m_Roster(ctr, ctr2).PlayerID).TripleDoubles += 1
                                End If

                                tempstat.FGIA = tempstat.FGIA + m_RosterStats(ctr, ctr2).FGIA
                                tempstat.FGIM = tempstat.FGIM + m_RosterStats(ctr, ctr2).FGIM
                                tempstat.FGJA = tempstat.FGJA + m_RosterStats(ctr, ctr2).FGJA
                                tempstat.FGJM = tempstat.FGJM + m_RosterStats(ctr, ctr2).FGJM
                                tempstat.Touches = tempstat.Touches + m_RosterStats(ctr, ctr2).Touches
                                tempstat.OnFloor = tempstat.OnFloor + m_RosterStats(ctr, ctr2).OnFloor
                                tempstat.OffFloor = tempstat.OffFloor + m_RosterStats(ctr, ctr2).OffFloor
                                tempstat.DrivesFaced = tempstat.DrivesFaced + m_RosterStats(ctr, ctr2).DrivesFaced
                                tempstat.DrivesStopped = tempstat.DrivesStopped + m_RosterStats(ctr, ctr2).DrivesStopped
                                tempstat.ShotsFaced = tempstat.ShotsFaced + m_RosterStats(ctr, ctr2).ShotsFaced
                                tempstat.PointsAllowed = tempstat.PointsAllowed + m_RosterStats(ctr, ctr2).PointsAllowed
                                tempstat.TOForced = tempstat.TOForced + m_RosterStats(ctr, ctr2).TOForced
                                tempstat.Charges = tempstat.Charges + m_RosterStats(ctr, ctr2).Charges
                                tempstat.Techs = tempstat.Techs + m_RosterStats(ctr, ctr2).Techs


                                ' Weekly and monthly scores are only added for players whose own
                                ' TeamID is above 32.
                                If PlayerList.Item(m_Roster(ctr, ctr2).PlayerID).TeamID > 32 Then
                                    PlayerList.Item(m_Roster(ctr, ctr2).PlayerID).WeekScore = PlayerList.Item(m_Roster(ctr, ctr2).PlayerID).WeekScore + ((m_RosterStats(ctr, ctr2).Points * 2) + m_RosterStats(ctr, ctr2).Assists + m_RosterStats(ctr, ctr2).ORebs + m_RosterStats(ctr, ctr2).DRebs + (m_RosterStats(ctr, ctr2).Steals * 2) + (m_RosterStats(ctr, ctr2).Blocks * 2))
                                    PlayerList.Item(m_Roster(ctr, ctr2).PlayerID).MonthScore = PlayerList.Item(m_Roster(ctr, ctr2).PlayerID).MonthScore + ((m_RosterStats(ctr, ctr2).Points * 2) + m_RosterStats(ctr, ctr2).Assists + m_RosterStats(ctr, ctr2).ORebs + m_RosterStats(ctr, ctr2).DRebs + (m_RosterStats(ctr, ctr2).Steals * 2) + (m_RosterStats(ctr, ctr2).Blocks * 2))
                                End If

                                tempstat = Nothing
                            End If
                        Next
                    Next
                End If

                'update coach win-loss
                If GameType <> 5 Then
                    If HomeID <= 32 Then
                        If m_GameStatus.ScoreHome > m_GameStatus.ScoreAway Then
                            NonPlayerList.Item(TeamList.Item(m_Teams(0).TeamID).GetCoachID(1)).SetWins(NonPlayerList.Item(TeamList.Item(m_Teams(0).TeamID).GetCoachID(1)).GetWins(1) + 1, 1)
                            NonPlayerList.Item(TeamList.Item(m_Teams(1).TeamID).GetCoachID(1)).SetLosses(NonPlayerList.Item(TeamList.Item(m_Teams(1).TeamID).GetCoachID(1)).GetLosses(1) + 1, 1)
                        Else
                            NonPlayerList.Item(TeamList.Item(m_Teams(1).TeamID).GetCoachID(1)).SetWins(NonPlayerList.Item(TeamList.Item(m_Teams(1).TeamID).GetCoachID(1)).GetWins(1) + 1, 1)
                            NonPlayerList.Item(TeamList.Item(m_Teams(0).TeamID).GetCoachID(1)).SetLosses(NonPlayerList.Item(TeamList.Item(m_Teams(0).TeamID).GetCoachID(1)).GetLosses(1) + 1, 1)
                        End If
                    ElseIf HomeID <= 48 Then
                        If m_GameStatus.ScoreHome > m_GameStatus.ScoreAway Then
                            NonPlayerList.Item(TeamList.Item(m_Teams(0).TeamID).GetCoachID(1)).SetWins(NonPlayerList.Item(TeamList.Item(m_Teams(0).TeamID).GetCoachID(1)).GetWins(2) + 1, 2)
                            NonPlayerList.Item(TeamList.Item(m_Teams(1).TeamID).GetCoachID(1)).SetLosses(NonPlayerList.Item(TeamList.Item(m_Teams(1).TeamID).GetCoachID(1)).GetLosses(2) + 1, 2)
                        Else
                            NonPlayerList.Item(TeamList.Item(m_Teams(1).TeamID).GetCoachID(1)).SetWins(NonPlayerList.Item(TeamList.Item(m_Teams(1).TeamID).GetCoachID(1)).GetWins(2) + 1, 2)
                            NonPlayerList.Item(TeamList.Item(m_Teams(0).TeamID).GetCoachID(1)).SetLosses(NonPlayerList.Item(TeamList.Item(m_Teams(0).TeamID).GetCoachID(1)).GetLosses(2) + 1, 2)
                        End If
                    Else
                        If m_GameStatus.ScoreHome > m_GameStatus.ScoreAway Then
                            NonPlayerList.Item(TeamList.Item(m_Teams(0).TeamID).GetCoachID(1)).SetWins(NonPlayerList.Item(TeamList.Item(m_Teams(0).TeamID).GetCoachID(1)).GetWins(3) + 1, 3)
                            NonPlayerList.Item(TeamList.Item(m_Teams(1).TeamID).GetCoachID(1)).SetLosses(NonPlayerList.Item(TeamList.Item(m_Teams(1).TeamID).GetCoachID(1)).GetLosses(3) + 1, 3)
                        Else
                            NonPlayerList.Item(TeamList.Item(m_Teams(1).TeamID).GetCoachID(1)).SetWins(NonPlayerList.Item(TeamList.Item(m_Teams(1).TeamID).GetCoachID(1)).GetWins(3) + 1, 3)
                            NonPlayerList.Item(TeamList.Item(m_Teams(0).TeamID).GetCoachID(1)).SetLosses(NonPlayerList.Item(TeamList.Item(m_Teams(0).TeamID).GetCoachID(1)).GetLosses(3) + 1, 3)
                        End If
                    End If

                    ' These two run after the box score, the game logs and the season stats for
                    ' this game are all in place.
                    RecordHighGameStats()
                    UpdateGameStats()

                    'update team wins and losses

                    If m_GameStatus.ScoreHome > m_GameStatus.ScoreAway Then
                        ' Overall, home/away split and head-to-head records are updated;
                        ' head-to-head counts are stored on each team keyed by the opponent's team
                        ' ID.
                        TeamList.Item(m_Teams(0).TeamID).Wins += 1
                        TeamList.Item(m_Teams(1).TeamID).Losses += 1
                        TeamList.Item(m_Teams(0).TeamID).HomeWins += 1
                        TeamList.Item(m_Teams(1).TeamID).AwayLosses += 1
                        TeamList.Item(m_Teams(0).TeamID).SetvsTeamW(TeamList.Item(m_Teams(0).TeamID).GetvsTeamW(m_Teams(1).TeamID) + 1, m_Teams(1).TeamID)
                        TeamList.Item(m_Teams(1).TeamID).SetvsTeamL(TeamList.Item(m_Teams(1).TeamID).GetvsTeamL(m_Teams(0).TeamID) + 1, m_Teams(0).TeamID)
                    Else
                        TeamList.Item(m_Teams(1).TeamID).Wins += 1
                        TeamList.Item(m_Teams(0).TeamID).Losses += 1
                        TeamList.Item(m_Teams(1).TeamID).AwayWins += 1
                        TeamList.Item(m_Teams(0).TeamID).HomeLosses += 1
                        TeamList.Item(m_Teams(1).TeamID).SetvsTeamW(TeamList.Item(m_Teams(1).TeamID).GetvsTeamW(m_Teams(0).TeamID) + 1, m_Teams(0).TeamID)
                        TeamList.Item(m_Teams(0).TeamID).SetvsTeamL(TeamList.Item(m_Teams(0).TeamID).GetvsTeamL(m_Teams(1).TeamID) + 1, m_Teams(1).TeamID)
                    End If
                    ' WinPct is stored per thousand: a 30–20 record gives 30 / 50 × 1000 = 600.
                    ' Wins plus losses is at least 1 here because one of them was just
                    ' incremented. Later attendance figures read this value.
                    TeamList.Item(m_Teams(0).TeamID).WinPct = (TeamList.Item(m_Teams(0).TeamID).Wins / (TeamList.Item(m_Teams(0).TeamID).Wins + TeamList.Item(m_Teams(0).TeamID).Losses)) * 1000
                    TeamList.Item(m_Teams(1).TeamID).WinPct = (TeamList.Item(m_Teams(1).TeamID).Wins / (TeamList.Item(m_Teams(1).TeamID).Wins + TeamList.Item(m_Teams(1).TeamID).Losses)) * 1000
                    TeamList.Item(m_Teams(0).TeamID).GamesPlayed += 1
                    TeamList.Item(m_Teams(1).TeamID).GamesPlayed += 1

                    ' For GameType below 5, conference results count only when both teams share a
                    ' conference, and division results only when they also share a division.
                    If GameType < 5 Then
                        If TeamList.Item(m_Teams(0).TeamID).ConferenceID = TeamList.Item(m_Teams(1).TeamID).ConferenceID Then
                            If m_GameStatus.ScoreHome > m_GameStatus.ScoreAway Then
                                TeamList.Item(m_Teams(0).TeamID).ConfWins += 1
                                TeamList.Item(m_Teams(1).TeamID).ConfLosses += 1
                            Else
                                TeamList.Item(m_Teams(1).TeamID).ConfWins += 1
                                TeamList.Item(m_Teams(0).TeamID).ConfLosses += 1
                            End If

                            If TeamList.Item(m_Teams(0).TeamID).DivisionID = TeamList.Item(m_Teams(1).TeamID).DivisionID Then
                                If m_GameStatus.ScoreHome > m_GameStatus.ScoreAway Then
                                    TeamList.Item(m_Teams(0).TeamID).DivWins += 1
                                    TeamList.Item(m_Teams(1).TeamID).DivLosses += 1
                                Else
                                    TeamList.Item(m_Teams(1).TeamID).DivWins += 1
                                    TeamList.Item(m_Teams(0).TeamID).DivLosses += 1
                                End If
                            End If
                        End If
                    ElseIf GameType = 7 Or GameType = 10 Then
                        If m_GameStatus.ScoreHome > m_GameStatus.ScoreAway Then
                            TeamList.Item(m_Teams(0).TeamID).DivWins += 1
                            TeamList.Item(m_Teams(1).TeamID).DivLosses += 1
                        Else
                            TeamList.Item(m_Teams(1).TeamID).DivWins += 1
                            TeamList.Item(m_Teams(0).TeamID).DivLosses += 1
                        End If
                    ElseIf GameType = 8 Or GameType = 11 Then
                        If m_GameStatus.ScoreHome > m_GameStatus.ScoreAway Then
                            TeamList.Item(m_Teams(0).TeamID).ConfWins += 1
                            TeamList.Item(m_Teams(1).TeamID).ConfLosses += 1
                        Else
                            TeamList.Item(m_Teams(1).TeamID).ConfWins += 1
                            TeamList.Item(m_Teams(0).TeamID).ConfLosses += 1
                        End If
                    End If

                End If
            ElseIf GameType = 2 Or GameType = 4 Or GameType = 9 Or GameType = 12 Then
                ' Playoff games always count the player-of-the-game award, do not run
                ' ProcessAttitude, and add to PlayoffStatsList without touching weekly or monthly
                ' figures.
                PlayerList.Item(tempplayer).PlayerOfGame += 1
                temptempscore = League.SeasonID
                'update playoff stats
                For ctr = 0 To 1
                    For ctr2 = 1 To 12
                        'add stats to player's playoff stats
                        Dim tempstat As clsStat = PlayoffStatsList.Item(m_Roster(ctr, ctr2).PlayerID)

                        temp(ctr) = 0
                        If m_RosterStats(ctr, ctr2).SecondsPlayed > 0 Then
                            m_RosterStats(ctr, ctr2).GamesPlayedIn = 1
                            If m_RosterStats(ctr, ctr2).SecondsPlayed > 60 Then
                                tempstat.Minutes = tempstat.Minutes + Int(m_RosterStats(ctr, ctr2).SecondsPlayed / 60)
                                If m_RosterStats(ctr, ctr2).SecondsPlayed - Int(m_RosterStats(ctr, ctr2).SecondsPlayed / 60) * 60 >= 30 Then
                                    tempstat.Minutes = tempstat.Minutes + 1
                                End If
                            Else
                                tempstat.Minutes = tempstat.Minutes + 1
                            End If
                        End If
                        tempstat.G = tempstat.G + m_RosterStats(ctr, ctr2).GamesPlayedIn
                        tempstat.GS = tempstat.GS + m_RosterStats(ctr, ctr2).GamesStarted
                        tempstat.FGA = tempstat.FGA + m_RosterStats(ctr, ctr2).FGA
                        tempstat.FGM = tempstat.FGM + m_RosterStats(ctr, ctr2).FGM
                        If tempstat.FGA > 0 Then tempstat.FGPct = CType(tempstat.FGM, Double) / CType(tempstat.FGA, Double)
                        tempstat.FTA = tempstat.FTA + m_RosterStats(ctr, ctr2).FTA
                        tempstat.FTM = tempstat.FTM + m_RosterStats(ctr, ctr2).FTM
                        If tempstat.FTA > 0 Then tempstat.FTPct = CType(tempstat.FTM, Double) / CType(tempstat.FTA, Double)
                        tempstat.FG3PA = tempstat.FG3PA + m_RosterStats(ctr, ctr2).FGA3
                        tempstat.FG3PM = tempstat.FG3PM + m_RosterStats(ctr, ctr2).FGM3
                        If tempstat.FG3PA > 0 Then tempstat.FG3PPct = CType(tempstat.FG3PM, Double) / CType(tempstat.FG3PA, Double)
                        tempstat.Points = tempstat.Points + m_RosterStats(ctr, ctr2).Points
                        tempstat.Assists = tempstat.Assists + m_RosterStats(ctr, ctr2).Assists
                        tempstat.ORebs = tempstat.ORebs + m_RosterStats(ctr, ctr2).ORebs
                        tempstat.DRebs = tempstat.DRebs + m_RosterStats(ctr, ctr2).DRebs
                        tempstat.Steals = tempstat.Steals + m_RosterStats(ctr, ctr2).Steals
                        tempstat.Blocks = tempstat.Blocks + m_RosterStats(ctr, ctr2).Blocks
                        tempstat.Turnovers = tempstat.Turnovers + m_RosterStats(ctr, ctr2).Turnovers
                        tempstat.Fouls = tempstat.Fouls + m_RosterStats(ctr, ctr2).Fouls
                        If tempstat.G > 0 Then
                            tempstat.MPG = CType(tempstat.Minutes, Double) / CType(tempstat.G, Double)
                            tempstat.PPG = CType(tempstat.Points, Double) / CType(tempstat.G, Double)
                            tempstat.APG = CType(tempstat.Assists, Double) / CType(tempstat.G, Double)
                            tempstat.ORPG = CType(tempstat.ORebs, Double) / CType(tempstat.G, Double)
                            tempstat.dRPG = CType(tempstat.DRebs, Double) / CType(tempstat.G, Double)
                            tempstat.RPG = CType(tempstat.ORebs + tempstat.DRebs, Double) / CType(tempstat.G, Double)
                            tempstat.SPG = CType(tempstat.Steals, Double) / CType(tempstat.G, Double)
                            tempstat.BPG = CType(tempstat.Blocks, Double) / CType(tempstat.G, Double)
                            tempstat.TOPG = CType(tempstat.Turnovers, Double) / CType(tempstat.G, Double)
                        End If
                        If m_RosterStats(ctr, ctr2).Fouls = 6 Then tempstat.DQ += 1
                        If m_RosterStats(ctr, ctr2).Points >= 10 Then temp(ctr) += 1
                        If m_RosterStats(ctr, ctr2).ORebs + m_RosterStats(ctr, ctr2).DRebs >= 10 Then temp(ctr) += 1
                        If m_RosterStats(ctr, ctr2).Assists >= 10 Then temp(ctr) += 1
                        If m_RosterStats(ctr, ctr2).Steals >= 10 Then temp(ctr) += 1
                        If m_RosterStats(ctr, ctr2).Blocks >= 10 Then temp(ctr) += 1
                        If temp(ctr) = 2 Then
                            tempstat.DoubleDoubles += 1
                            PlayerList.Item(m_Roster(ctr, ctr2).PlayerID).DoubleDoubles += 1
                        ElseIf temp(ctr) >= 3 Then
                            tempstat.DoubleDoubles += 1
                            tempstat.TripleDoubles += 1
                            PlayerList.Item(m_Roster(ctr, ctr2).PlayerID).DoubleDoubles += 1
                            PlayerList.Item(m_Roster(ctr, ctr2).PlayerID).TripleDoubles += 1
                        End If

                        tempstat.FGIA = tempstat.FGIA + m_RosterStats(ctr, ctr2).FGIA
                        tempstat.FGIM = tempstat.FGIM + m_RosterStats(ctr, ctr2).FGIM
                        tempstat.FGJA = tempstat.FGJA + m_RosterStats(ctr, ctr2).FGJA
                        tempstat.FGJM = tempstat.FGJM + m_RosterStats(ctr, ctr2).FGJM
                        tempstat.Touches = tempstat.Touches + m_RosterStats(ctr, ctr2).Touches
                        tempstat.OnFloor = tempstat.OnFloor + m_RosterStats(ctr, ctr2).OnFloor
                        tempstat.OffFloor = tempstat.OffFloor + m_RosterStats(ctr, ctr2).OffFloor
                        tempstat.DrivesFaced = tempstat.DrivesFaced + m_RosterStats(ctr, ctr2).DrivesFaced
                        tempstat.DrivesStopped = tempstat.DrivesStopped + m_RosterStats(ctr, ctr2).DrivesStopped
                        tempstat.ShotsFaced = tempstat.ShotsFaced + m_RosterStats(ctr, ctr2).ShotsFaced
                        tempstat.PointsAllowed = tempstat.PointsAllowed + m_RosterStats(ctr, ctr2).PointsAllowed
                        tempstat.TOForced = tempstat.TOForced + m_RosterStats(ctr, ctr2).TOForced
                        tempstat.Charges = tempstat.Charges + m_RosterStats(ctr, ctr2).Charges
                        tempstat.Techs = tempstat.Techs + m_RosterStats(ctr, ctr2).Techs

                        tempstat = Nothing
                    Next
                Next
                ' Playoff wins and losses accumulate on the team records, and the series checks
                ' below read those counts.
                If m_GameStatus.ScoreHome > m_GameStatus.ScoreAway Then
                    TeamList.Item(m_Teams(0).TeamID).PlayoffWins += 1
                    TeamList.Item(m_Teams(1).TeamID).PlayoffLosses += 1
                Else
                    TeamList.Item(m_Teams(1).TeamID).PlayoffWins += 1
                    TeamList.Item(m_Teams(0).TeamID).PlayoffLosses += 1
                End If

                ' Either side reaching exactly 4 playoff wins saves the playoff round, whatever
                ' tier the teams are in.
                If TeamList.Item(m_Teams(0).TeamID).PlayoffWins = 4 Or TeamList.Item(m_Teams(1).TeamID).PlayoffWins = 4 Then SavePlayoffRounds(m_Teams(0).TeamID, m_Teams(1).TeamID)

                'deal with the championships
                If m_Teams(0).TeamID <= 32 Then
                    If League.GameDate <= 316 Then
                        temp(0) = 1
                    ElseIf League.GameDate > 316 And League.GameDate <= 328 Then
                        temp(0) = 2
                    ElseIf League.GameDate > 328 And League.GameDate <= 340 Then
                        temp(0) = 3
                    ElseIf League.GameDate > 340 Then
                        temp(0) = 4
                    End If

                ElseIf m_Teams(0).TeamID <= 48 Then
                    If League.GameDate <= 306 Then
                        temp(0) = 1
                    ElseIf League.GameDate <= 308 Then
                        temp(0) = 2
                    ElseIf League.GameDate > 308 Then
                        temp(0) = 3
                    End If
                Else
                    If League.GameDate <= 339 Then
                        temp(0) = 1
                    ElseIf League.GameDate > 339 Then
                        temp(0) = 2
                    End If
                End If
                ' temp(1) and temp(2) now hold the home and visitor team IDs, and the champion
                ' checks index TeamList with them.
                temp(1) = m_Teams(0).TeamID
                temp(2) = m_Teams(1).TeamID

                ' The playoff format string sets which round is the final: "7-7" makes round 2 the
                ' final, "7-7-7" round 3, "7-7-7-7" round 4. A team is champion on reaching
                ' exactly 4 playoff wins in that round.
                If temp(1) <= League.NumTeams Then
                    If League.GetPlayoffType = "7-7" Then
                        If temp(0) = 2 Then
                            ' A champion gets a team championship, a title for its first coach in
                            ' the matching tier, a TitlesWon increment for every current player on
                            ' its TeamList roster, and a title for its GM.
                            If TeamList.Item(temp(1)).PlayoffWins = 4 Then
                                TeamList.Item(temp(1)).TeamChampionships += 1
                                If temp(1) <= 32 Then
                                    NonPlayerList.Item(TeamList.Item(temp(1)).GetCoachID(1)).SetTitles(NonPlayerList.Item(TeamList.Item(temp(1)).GetCoachID(1)).GetTitles(1) + 1, 1)
                                ElseIf temp(1) <= 48 Then
                                    NonPlayerList.Item(TeamList.Item(temp(1)).GetCoachID(1)).SetTitles(NonPlayerList.Item(TeamList.Item(temp(1)).GetCoachID(1)).GetTitles(2) + 1, 2)
                                Else
                                    NonPlayerList.Item(TeamList.Item(temp(1)).GetCoachID(1)).SetTitles(NonPlayerList.Item(TeamList.Item(temp(1)).GetCoachID(1)).GetTitles(3) + 1, 3)
                                End If
                                For ctr = 1 To TeamList.Item(temp(1)).NumPlayers
                                    PlayerList.Item(TeamList.Item(temp(1)).GetCurrentPlayers(ctr)).TitlesWon += 1
                                Next
                                NonPlayerList.Item(TeamList.Item(temp(1)).GMID).GMTitles += 1
                                ' SaveChampion takes the winner first and the loser second.
                                SaveChampion(temp(1), temp(2))
                            ElseIf TeamList.Item(temp(2)).PlayoffWins = 4 Then
                                TeamList.Item(temp(2)).TeamChampionships += 1
                                If temp(1) <= 32 Then
                                    NonPlayerList.Item(TeamList.Item(temp(2)).GetCoachID(1)).SetTitles(NonPlayerList.Item(TeamList.Item(temp(2)).GetCoachID(1)).GetTitles(1) + 1, 1)
                                ElseIf temp(1) <= 48 Then
                                    NonPlayerList.Item(TeamList.Item(temp(2)).GetCoachID(1)).SetTitles(NonPlayerList.Item(TeamList.Item(temp(2)).GetCoachID(1)).GetTitles(2) + 1, 2)
                                Else
                                    NonPlayerList.Item(TeamList.Item(temp(2)).GetCoachID(1)).SetTitles(NonPlayerList.Item(TeamList.Item(temp(2)).GetCoachID(1)).GetTitles(3) + 1, 3)
                                End If
                                For ctr = 1 To TeamList.Item(temp(2)).NumPlayers
                                    PlayerList.Item(TeamList.Item(temp(2)).GetCurrentPlayers(ctr)).TitlesWon += 1
                                Next
                                NonPlayerList.Item(TeamList.Item(temp(2)).GMID).GMTitles += 1
                                SaveChampion(temp(2), temp(1))
                            End If
                        End If
                    ElseIf League.GetPlayoffType = "7-7-7" Then
                        If temp(0) = 3 Then
                            If TeamList.Item(temp(1)).PlayoffWins = 4 Then
                                TeamList.Item(temp(1)).TeamChampionships += 1
                                If temp(1) <= 32 Then
                                    NonPlayerList.Item(TeamList.Item(temp(1)).GetCoachID(1)).SetTitles(NonPlayerList.Item(TeamList.Item(temp(1)).GetCoachID(1)).GetTitles(1) + 1, 1)
                                ElseIf temp(1) <= 48 Then
                                    NonPlayerList.Item(TeamList.Item(temp(1)).GetCoachID(1)).SetTitles(NonPlayerList.Item(TeamList.Item(temp(1)).GetCoachID(1)).GetTitles(2) + 1, 2)
                                Else
                                    NonPlayerList.Item(TeamList.Item(temp(1)).GetCoachID(1)).SetTitles(NonPlayerList.Item(TeamList.Item(temp(1)).GetCoachID(1)).GetTitles(3) + 1, 3)
                                End If
                                For ctr = 1 To TeamList.Item(temp(1)).NumPlayers
                                    PlayerList.Item(TeamList.Item(temp(1)).GetCurrentPlayers(ctr)).TitlesWon += 1
                                Next
                                NonPlayerList.Item(TeamList.Item(temp(1)).GMID).GMTitles += 1
                                SaveChampion(temp(1), temp(2))
                            ElseIf TeamList.Item(temp(2)).PlayoffWins = 4 Then
                                TeamList.Item(temp(2)).TeamChampionships += 1
                                If temp(1) <= 32 Then
                                    NonPlayerList.Item(TeamList.Item(temp(2)).GetCoachID(1)).SetTitles(NonPlayerList.Item(TeamList.Item(temp(2)).GetCoachID(1)).GetTitles(1) + 1, 1)
                                ElseIf temp(1) <= 48 Then
                                    NonPlayerList.Item(TeamList.Item(temp(2)).GetCoachID(1)).SetTitles(NonPlayerList.Item(TeamList.Item(temp(2)).GetCoachID(1)).GetTitles(2) + 1, 2)
                                Else
                                    NonPlayerList.Item(TeamList.Item(temp(2)).GetCoachID(1)).SetTitles(NonPlayerList.Item(TeamList.Item(temp(2)).GetCoachID(1)).GetTitles(3) + 1, 3)
                                End If
                                For ctr = 1 To TeamList.Item(temp(2)).NumPlayers
                                    PlayerList.Item(TeamList.Item(temp(2)).GetCurrentPlayers(ctr)).TitlesWon += 1
                                Next
                                NonPlayerList.Item(TeamList.Item(temp(2)).GMID).GMTitles += 1
                                SaveChampion(temp(2), temp(1))
                            End If
                        End If
                    ElseIf League.GetPlayoffType = "7-7-7-7" Then
                        If temp(0) = 4 Then
                            If TeamList.Item(temp(1)).PlayoffWins = 4 Then
                                TeamList.Item(temp(1)).TeamChampionships += 1
                                If temp(1) <= 32 Then
                                    NonPlayerList.Item(TeamList.Item(temp(1)).GetCoachID(1)).SetTitles(NonPlayerList.Item(TeamList.Item(temp(1)).GetCoachID(1)).GetTitles(1) + 1, 1)
                                ElseIf temp(1) <= 48 Then
                                    NonPlayerList.Item(TeamList.Item(temp(1)).GetCoachID(1)).SetTitles(NonPlayerList.Item(TeamList.Item(temp(1)).GetCoachID(1)).GetTitles(2) + 1, 2)
                                Else
                                    NonPlayerList.Item(TeamList.Item(temp(1)).GetCoachID(1)).SetTitles(NonPlayerList.Item(TeamList.Item(temp(1)).GetCoachID(1)).GetTitles(3) + 1, 3)
                                End If
                                For ctr = 1 To TeamList.Item(temp(1)).NumPlayers
                                    PlayerList.Item(TeamList.Item(temp(1)).GetCurrentPlayers(ctr)).TitlesWon += 1
                                Next
                                NonPlayerList.Item(TeamList.Item(temp(1)).GMID).GMTitles += 1
                                SaveChampion(temp(1), temp(2))
                            ElseIf TeamList.Item(temp(2)).PlayoffWins = 4 Then
                                TeamList.Item(temp(2)).TeamChampionships += 1
                                If temp(1) <= 32 Then
                                    NonPlayerList.Item(TeamList.Item(temp(2)).GetCoachID(1)).SetTitles(NonPlayerList.Item(TeamList.Item(temp(2)).GetCoachID(1)).GetTitles(1) + 1, 1)
                                ElseIf temp(1) <= 48 Then
                                    NonPlayerList.Item(TeamList.Item(temp(2)).GetCoachID(1)).SetTitles(NonPlayerList.Item(TeamList.Item(temp(2)).GetCoachID(1)).GetTitles(2) + 1, 2)
                                Else
                                    NonPlayerList.Item(TeamList.Item(temp(2)).GetCoachID(1)).SetTitles(NonPlayerList.Item(TeamList.Item(temp(2)).GetCoachID(1)).GetTitles(3) + 1, 3)
                                End If
                                For ctr = 1 To TeamList.Item(temp(2)).NumPlayers
                                    PlayerList.Item(TeamList.Item(temp(2)).GetCurrentPlayers(ctr)).TitlesWon += 1
                                Next
                                NonPlayerList.Item(TeamList.Item(temp(2)).GMID).GMTitles += 1
                                SaveChampion(temp(2), temp(1))
                            End If
                        End If
                    End If
                ElseIf temp(1) <= 48 Then
                    If temp(0) = 3 Then
                        If TeamList.Item(temp(1)).PlayoffWins = 2 Then
                            TeamList.Item(temp(1)).TeamChampionships += 1
                            NonPlayerList.Item(TeamList.Item(temp(1)).GetCoachID(1)).SetTitles(NonPlayerList.Item(TeamList.Item(temp(1)).GetCoachID(1)).GetTitles(2) + 1, 2)
                            For ctr = 1 To TeamList.Item(temp(1)).NumPlayers
                                PlayerList.Item(TeamList.Item(temp(1)).GetCurrentPlayers(ctr)).TitlesWon += 1
                            Next
                            NonPlayerList.Item(TeamList.Item(temp(1)).GMID).GMTitles += 1
                            SaveChampion(temp(1), temp(2))
                        ElseIf TeamList.Item(temp(2)).PlayoffWins = 2 Then
                            TeamList.Item(temp(2)).TeamChampionships += 1
                            NonPlayerList.Item(TeamList.Item(temp(2)).GetCoachID(1)).SetTitles(NonPlayerList.Item(TeamList.Item(temp(2)).GetCoachID(1)).GetTitles(2) + 1, 2)
                            For ctr = 1 To TeamList.Item(temp(2)).NumPlayers
                                PlayerList.Item(TeamList.Item(temp(2)).GetCurrentPlayers(ctr)).TitlesWon += 1
                            Next
                            NonPlayerList.Item(TeamList.Item(temp(2)).GMID).GMTitles += 1
                            SaveChampion(temp(2), temp(1))
                        End If
                    End If
                Else
                    ' Teams above 48 play a two-round bracket whose final is won at 3 playoff
                    ' wins; titles go to coach tier 3.
                    If temp(0) = 2 Then
                        If TeamList.Item(temp(1)).PlayoffWins = 3 Then
                            TeamList.Item(temp(1)).TeamChampionships += 1
                            NonPlayerList.Item(TeamList.Item(temp(1)).GetCoachID(1)).SetTitles(NonPlayerList.Item(TeamList.Item(temp(1)).GetCoachID(1)).GetTitles(3) + 1, 3)
                            For ctr = 1 To TeamList.Item(temp(1)).NumPlayers
                                PlayerList.Item(TeamList.Item(temp(1)).GetCurrentPlayers(ctr)).TitlesWon += 1
                            Next
                            NonPlayerList.Item(TeamList.Item(temp(1)).GMID).GMTitles += 1
                            SaveChampion(temp(1), temp(2))
                        ElseIf TeamList.Item(temp(2)).PlayoffWins = 3 Then
                            TeamList.Item(temp(2)).TeamChampionships += 1
                            NonPlayerList.Item(TeamList.Item(temp(2)).GetCoachID(1)).SetTitles(NonPlayerList.Item(TeamList.Item(temp(2)).GetCoachID(1)).GetTitles(3) + 1, 3)
                            For ctr = 1 To TeamList.Item(temp(2)).NumPlayers
                                PlayerList.Item(TeamList.Item(temp(2)).GetCurrentPlayers(ctr)).TitlesWon += 1
                            Next
                            NonPlayerList.Item(TeamList.Item(temp(2)).GMID).GMTitles += 1
                            SaveChampion(temp(2), temp(1))
                        End If
                    End If
                End If

            End If

            ' The flag is set only after every update has run, so the guard at the top blocks any
            ' repeat processing of this game.
            m_GameStatus.EndGameCalled = True

            ' And binds tighter than Or, so a story is made for GameTypes 1 to 4 and 7 to 12, but
            ' not for 0, 5 or 6.
            If GameType > 0 And GameType <= 4 Or GameType >= 7 And GameType <= 12 Then MakeGameStory(League.GameDate, GamePlayedID)

            g_iProgress = 1
        End If
    End Sub

End Class
