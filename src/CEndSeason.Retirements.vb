' Decides which players and computer-controlled staff retire at season end and applies every
' consequence to the in-memory league lists and the saved database. A single procedure walks
' PlayerList, rolls retirement from age, credits, loyalty and contract, and for each retiree may
' spawn a new coach, strips the player from team rosters and salary, scores the career from
' SeasonStats and Awards, and records retired jerseys, Hall of Fame entries and transaction
' messages. It then retires aged non-players, logs coaches with experience to the setup database,
' and reuses each vacated slot for a freshly generated person. Finally it clears inactive counts,
' wipes the rosters of teams 33 to 48, and resets every player's Inactive flag.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Public Class CEndSeason
    Private Sub ProcessRetirements()
        Dim FirstName As String
        Dim LastName As String
        Dim Country As String
        ' Serves first as the Hall of Fame decision for the current retiree and later as the stop
        ' flag of the name-drawing loops for non-US staff.
        Dim hall As Boolean
        Dim X, i, k, Count, v As Short
        Dim Num, TotalEval, GameEval As Double
        Dim tr As clsTransaction
        Dim temp As Integer
        Dim temp2, temp3 As Short
        ' Career totals (games, points, assists, rebounds, blocks, steals) summed over the
        ' retiree's SeasonStats rows and later written to the HallOfFame table.
        Dim g, p, a, reb, bk, s As Integer
        Dim c As clsNonPlayer
        Dim bRetire As Boolean
        Dim db As DAO.Database
        Dim rs As DAO.Recordset
        tr = New clsTransaction
        c = New clsNonPlayer
        ' Indexed by team ID 0..32; for the current retiree it counts how many SeasonStats rows
        ' fall on each team, so the team with the most rows receives the retired jersey.
        Dim TempNum(32) As Short

        ' Each pass sets bRetire from an age band, then applies overrides in a fixed order:
        ' protection for young or short-career rostered players, a forced retirement for weak
        ' inexperienced players, and a final skip for slots already vacated.
        For X = 1 To PlayerList.Count
            bRetire = False
            ' At 40 and over, fewer than 1950 credits always retires; otherwise the 1..10 roll
            ' must reach 45 minus age, so a 42-year-old retires on 3..10 (80%) and anyone 45 or
            ' older always retires.
            If PlayerList.Item(X).Age >= 40 Then
                If PlayerList.Item(X).Credits < 1950 Then
                    bRetire = True
                Else
                    ' Rnd is in [0,1), so Int(10 * Rnd) + 1 gives an integer from 1 to 10; each
                    ' band compares this roll against a threshold that falls as age rises.
                    Num = VB.Int(10 * VBMath.Rnd) + 1
                    If Num >= 45 - PlayerList.Item(X).Age Then
                        bRetire = True
                    End If
                End If
            ElseIf PlayerList.Item(X).Age < 40 And PlayerList.Item(X).Age >= 36 Then
                If PlayerList.Item(X).Credits < 630 Then
                    bRetire = True
                ElseIf PlayerList.Item(X).Credits >= 630 And PlayerList.Item(X).Credits < 930 Then
                    Num = VB.Int(10 * VBMath.Rnd) + 1
                    If Num >= 43 - PlayerList.Item(X).Age Then
                        bRetire = True
                    End If
                End If
                ' A loyalty of 80 or more together with a nonzero second contract year cancels any
                ' retirement chosen above in this band.
                If PlayerList.Item(X).Loyalty >= 80 And PlayerList.Item(X).GetContractYear(2) > 0 Then
                    bRetire = False
                End If
            ElseIf PlayerList.Item(X).Age < 36 And PlayerList.Item(X).Age >= 30 Then
                If PlayerList.Item(X).Credits < 450 Then
                    bRetire = True
                ElseIf PlayerList.Item(X).Credits >= 450 And PlayerList.Item(X).Credits < 630 Then
                    Num = VB.Int(10 * VBMath.Rnd) + 1
                    If Num >= 40 - PlayerList.Item(X).Age Then
                        bRetire = True
                    End If
                End If
                ' Loyalty 60 or more, or a team ID above 48, keeps the player when a second
                ' contract year is still owed.
                If (PlayerList.Item(X).Loyalty >= 60 Or PlayerList.Item(X).TeamID > 48) And PlayerList.Item(X).GetContractYear(2) > 0 Then
                    bRetire = False
                End If
            ElseIf PlayerList.Item(X).Age < 30 And PlayerList.Item(X).Age >= 27 Then
                If PlayerList.Item(X).Credits < 370 Then
                    bRetire = True
                ElseIf PlayerList.Item(X).Credits >= 370 And PlayerList.Item(X).Credits < 450 Then
                    Num = VB.Int(10 * VBMath.Rnd) + 1
                    If Num >= 37 - PlayerList.Item(X).Age Then
                        bRetire = True
                    End If
                End If
                If (PlayerList.Item(X).Loyalty >= 60 Or PlayerList.Item(X).TeamID > 48) And PlayerList.Item(X).GetContractYear(2) > 0 Then
                    bRetire = False
                End If
            ElseIf PlayerList.Item(X).Age = 26 Then
                If PlayerList.Item(X).Credits <= 150 And PlayerList.Item(X).TeamID = 0 And PlayerList.Item(X).LastTeamID = 0 Then
                    bRetire = True
                End If
            End If
            ' VB's And binds tighter than Or, so the team test reads (TeamID 1..44) Or LastTeamID
            ' > 0; a player aged 30 or under, or under 40 with at most 5 years of experience, who
            ' is on one of those teams or has had a team, is kept.
            If bRetire = True And (PlayerList.Item(X).Age <= 30 Or (PlayerList.Item(X).GetExperience(1) <= 5 And PlayerList.Item(X).Age < 40)) And (PlayerList.Item(X).TeamID > 0 And PlayerList.Item(X).TeamID <= 44 Or PlayerList.Item(X).LastTeamID > 0) Then
                bRetire = False
            End If
            ' This forced retirement comes after the protection above, so a country-1 player with
            ' no experience and both scoring values low retires whatever his age or team.
            If PlayerList.Item(X).GetExperience(1) = 0 And PlayerList.Item(X).GetScoring(1) <= 30 And PlayerList.Item(X).GetScoring(2) <= 37 And PlayerList.Item(X).Country = 1 Then
                bRetire = True
            End If
            ' Retired slots are renamed "rookie" / "rookie" further down, so this check keeps an
            ' already vacated slot from being retired and processed a second time.
            If PlayerList.Item(X).GetFirstName = "rookie" And PlayerList.Item(X).GetLastName = "rookie" Then
                bRetire = False
            End If
            If bRetire = True Then
                ' Only a retiree with more than 5 years of experience in either count, basketball
                ' IQ of 80 or more, personality of 65 or more and work ethic of 75 or more becomes
                ' a computer-controlled coach.
                If PlayerList.Item(X).GetExperience(1) > 5 Or PlayerList.Item(X).GetExperience(2) > 5 Then
                    If PlayerList.Item(X).GetBballIQ(2) >= 80 Then
                        If PlayerList.Item(X).Personality >= 65 Then
                            If PlayerList.Item(X).WorkEthic >= 75 Then
                                c = New clsNonPlayer
                                ' League.TotalOIDs is a running counter; incrementing it first
                                ' gives the new coach a UniqueNPID no earlier person holds.
                                League.TotalOIDs = League.TotalOIDs + 1
                                With c
                                    .Age = PlayerList.Item(X).Age
                                    .Attitude = 100
                                    .CoachLevel = 4
                                    .ContractYears = 0
                                    .Country = PlayerList.Item(X).Country
                                    .CrashDefReb = VB.Int(VBMath.Rnd * 8) + 2
                                    .CrashOffReb = VB.Int(VBMath.Rnd * 8) + 2
                                    .DefIntesity = VB.Int(VBMath.Rnd * 10) + 1
                                    .Destiny = VB.Int(VBMath.Rnd * 100) + 1
                                    .FireRating = 0
                                    .FullCtD = VB.Int(VBMath.Rnd * 5) + 1
                                    .GMPlayoffs = 0
                                    .GMTitles = 0
                                    .GMWinSeasons = 0
                                    ' Player ratings on a 0..100 scale become 0..10 here by
                                    ' integer division, e.g. greed 87 gives 8.
                                    .Greed = VB.Int(PlayerList.Item(X).Greed / 10) 'cappeing at 10
                                    ' The converted player is always a coach; an IQ of 90 or more
                                    ' also makes him a GM.
                                    If PlayerList.Item(X).GetBballIQ(2) < 90 Then
                                        .IsCoach = True
                                        .IsGM = False
                                    Else
                                        .IsCoach = True
                                        .IsGM = True
                                    End If
                                    .IsHuman = False
                                    ' NonPlayerID is the position the record takes once added at
                                    ' the end of NonPlayerList, which the coach-clearing loops
                                    ' below match against team coach slots.
                                    .NonPlayerID = NonPlayerList.Count() + 1
                                    .OffPace = VB.Int(VBMath.Rnd * 8) + 2
                                    .Personality = VB.Int(PlayerList.Item(X).Personality / 10) 'caping at 10
                                    .PlayerPref = VB.Int(VBMath.Rnd * 8) + 2
                                    .Rotation = VB.Int(VBMath.Rnd * 8) + 2
                                    For k = 1 To 120
                                        .SetChancesLeft(0, k)
                                        .SetCurrentDemand(0, k)
                                        .SetMinimumAccepting(0, k)
                                        .SetYearsDemand(0, k)
                                        .SetMinimumYears(0, k)
                                    Next k
                                    For k = 1 To 7
                                        .SetContractYear(0, k)
                                    Next k
                                    For k = 1 To 3
                                        .SetExperience(0, k)
                                        .SetWins(0, k)
                                        .SetLosses(0, k)
                                        .SetPlayoffs(0, k)
                                        .SetTitles(0, k)
                                    Next k
                                    ' Level-2 evaluations roll 50..99; the level-1 values below
                                    ' are 60% of them rounded down, e.g. 80 becomes 48.
                                    .SetEvalOff(VB.Int(VBMath.Rnd * 50) + 50, 2)
                                    .SetEvalDef(VB.Int(VBMath.Rnd * 50) + 50, 2)
                                    .SetEvalPot(VB.Int(VBMath.Rnd * 50) + 50, 2)
                                    .SetDevPlayer(VB.Int(VBMath.Rnd * 50) + 50, 2)
                                    .SetStrategy(VB.Int(VBMath.Rnd * 50) + 50, 2)
                                    .SetEvalOff(VB.Int(.GetEvalOff(2) * 0.6), 1)
                                    .SetEvalDef(VB.Int(.GetEvalDef(2) * 0.6), 1)
                                    .SetEvalPot(VB.Int(.GetEvalPot(2) * 0.6), 1)
                                    .SetDevPlayer(VB.Int(.GetDevPlayer(2) * 0.6), 1)
                                    .SetStrategy(VB.Int(.GetStrategy(2) * 0.6), 1)
                                    .SetFirstName(PlayerList.Item(X).GetFirstName)
                                    .SetLastName(PlayerList.Item(X).GetLastName)
                                    ' The player's photo is copied into the non-player photo
                                    ' folder under a lowercase first_last.jpg name, and the coach
                                    ' record points at that copy.
                                    Dim strPath1 As String = League.GetPhotoPath & PlayerList.Item(X).GetPhoto
                                    FileCopy(strPath1, League.GetNonPlayerPhotoPath & VB.LCase(.GetFirstName) & "_" & VB.LCase(.GetLastName) & ".jpg")
                                    .SetNonPlayerPhoto(VB.LCase(.GetFirstName) & "_" & VB.LCase(.GetLastName) & ".jpg")
                                    .SetNPPassword("password")
                                    .TeamID = 0
                                    .UniqueNPID = League.TotalOIDs
                                    .ZoneD = VB.Int(VBMath.Rnd * 5) + 1
                                End With
                                NonPlayerList.Add(c)
                            End If
                        End If
                    End If
                End If

                ' Roster and salary cleanup only runs for a player on a team with ID 1..499; free
                ' agents and vacated slots (team 1000) skip straight to the career scoring.
                If PlayerList.Item(X).TeamID > 0 And PlayerList.Item(X).TeamID < 500 Then
                    LastName = ""

                    ' LastName is reused as the message buffer; positions outside 1..5 leave the
                    ' prefix empty.
                    If PlayerList.Item(X).Position = 1 Then 'pg
                        LastName = "PG " & PlayerList.Item(X).GetFirstName & " " & PlayerList.Item(X).GetLastName
                    ElseIf PlayerList.Item(X).Position = 2 Then 'sg
                        LastName = "SG " & PlayerList.Item(X).GetFirstName & " " & PlayerList.Item(X).GetLastName
                    ElseIf PlayerList.Item(X).Position = 3 Then 'sf
                        LastName = "SF " & PlayerList.Item(X).GetFirstName & " " & PlayerList.Item(X).GetLastName
                    ElseIf PlayerList.Item(X).Position = 4 Then 'pf
                        LastName = "PF " & PlayerList.Item(X).GetFirstName & " " & PlayerList.Item(X).GetLastName
                    ElseIf PlayerList.Item(X).Position = 5 Then 'c
                        LastName = "C " & PlayerList.Item(X).GetFirstName & " " & PlayerList.Item(X).GetLastName
                    End If

                    ' Team IDs up to 48 report the first experience count and higher IDs the
                    ' second, matching the separate experience counters the player keeps.
                    If PlayerList.Item(X).TeamID <= 48 Then    'does wnba/nba retirement
                        LastName = LastName & " has retired after " & PlayerList.Item(X).GetExperience(1) & " years in the league"
                    Else    'does retired from euro teams
                        LastName = LastName & " has retired after " & PlayerList.Item(X).GetExperience(2) & " years in the league"
                    End If

                    ' The transaction is stamped with the next season so it appears in the coming
                    ' season's log under the player's team.
                    tr = New clsTransaction
                    tr.GameDate = League.GameDate
                    tr.TeamID = PlayerList.Item(X).TeamID
                    tr.Season = League.SeasonID + 1
                    tr.SetAction((LastName))
                    TransactionList.Add((tr))

                    ' Any depth-chart slot holding this player is zeroed so lineups never
                    ' reference a retired player.
                    For i = 1 To 15
                        If TeamList.Item(PlayerList.Item(X).TeamID).GetDepthChart(i) = PlayerList.Item(X).PlayerID Then
                            TeamList.Item(PlayerList.Item(X).TeamID).SetDepthChart(0, i)
                        End If
                    Next i 'check to make sure not on depth chart

                    ' When the player is found in slot i, slots i+1..20 shift up one place and
                    ' slot 20 is cleared, e.g. a player in slot 3 is overwritten by slot 4 and the
                    ' list stays packed from the front.
                    For i = 1 To 20
                        If TeamList.Item(PlayerList.Item(X).TeamID).GetCurrentPlayers(i) = PlayerList.Item(X).PlayerID Then
                            For k = i To 19    'get in right list
                                TeamList.Item(PlayerList.Item(X).TeamID).SetCurrentPlayers(TeamList.Item(PlayerList.Item(X).TeamID).GetCurrentPlayers(k + 1), k) 'move players
                            Next k
                            TeamList.Item(PlayerList.Item(X).TeamID).SetCurrentPlayers(0, 20)
                            ' Setting i to 19 makes Next advance to 20, so the scan ends after one
                            ' more check of the now-empty last slot.
                            i = 19
                        End If
                    Next i 'make sure not on team

                    ' The 5 by 26 substitution matrix is scanned in full because the player can
                    ' appear in several cells.
                    For i = 1 To 5
                        For k = 1 To 26
                            If TeamList.Item(PlayerList.Item(X).TeamID).GetSubMatrix(i, k) = PlayerList.Item(X).PlayerID Then
                                TeamList.Item(PlayerList.Item(X).TeamID).SetSubMatrix(0, i, k)
                            End If
                        Next k
                    Next i 'make sure not in submatrix

                    ' The roster count is decremented once, matching the single removal from the
                    ' current-players list above.
                    TeamList.Item(PlayerList.Item(X).TeamID).NumPlayers = TeamList.Item(PlayerList.Item(X).TeamID).NumPlayers - 1 'drop count off

                    ' An inactive player is also removed from the affiliate team's roster and
                    ' substitution matrix; the affiliate's player count and the parent team's
                    ' inactive count are each lowered by one.
                    If PlayerList.Item(X).Inactive = True Then
                        For i = 1 To 20
                            If TeamList.Item(TeamList.Item(PlayerList.Item(X).TeamID).AffilID).GetCurrentPlayers(i) = PlayerList.Item(X).PlayerID Then
                                For k = i To 19    'get in right list
                                    TeamList.Item(TeamList.Item(PlayerList.Item(X).TeamID).AffilID).SetCurrentPlayers(TeamList.Item(TeamList.Item(PlayerList.Item(X).TeamID).AffilID).GetCurrentPlayers(k + 1), k) 'move players
                                Next k
                                TeamList.Item(TeamList.Item(PlayerList.Item(X).TeamID).AffilID).SetCurrentPlayers(0, 20)
                                i = 19
                            End If
                        Next i
                        For i = 1 To 5
                            For k = 1 To 26
                                If TeamList.Item(TeamList.Item(PlayerList.Item(X).TeamID).AffilID).GetSubMatrix(i, k) = PlayerList.Item(X).PlayerID Then
                                    TeamList.Item(TeamList.Item(PlayerList.Item(X).TeamID).AffilID).SetSubMatrix(0, i, k)
                                End If
                            Next k
                        Next i
                        ' These counters must be adjusted here because Inactive flags are only
                        ' reset at the end of the whole procedure.
                        TeamList.Item(TeamList.Item(PlayerList.Item(X).TeamID).AffilID).NumPlayers = TeamList.Item(TeamList.Item(PlayerList.Item(X).TeamID).AffilID).NumPlayers - 1
                        TeamList.Item(PlayerList.Item(X).TeamID).NumInactive = TeamList.Item(PlayerList.Item(X).TeamID).NumInactive - 1
                    End If

                    ' All seven contract years are added to the team's total cut salary, and for
                    ' team IDs 1..32 also to the matching per-year cut salary, so the remaining
                    ' money still counts against the team.
                    For i = 1 To 7
                        TeamList.Item(PlayerList.Item(X).TeamID).TotalCutSalary = TeamList.Item(PlayerList.Item(X).TeamID).TotalCutSalary + PlayerList.Item(X).GetContractYear(i)
                        If PlayerList.Item(X).TeamID > 0 And PlayerList.Item(X).TeamID <= 32 Then
                            TeamList.Item(PlayerList.Item(X).TeamID).SetCutSalary(TeamList.Item(PlayerList.Item(X).TeamID).GetCutSalary(i) + PlayerList.Item(X).GetContractYear(i), i)
                        End If

                        ' Zeroing the contract and option years afterward keeps the retired
                        ' player's salary from being charged again.
                        PlayerList.Item(X).SetContractYear(0, i)
                        PlayerList.Item(X).SetOptionType(0, i)
                    Next i
                End If

                ' The save database is opened with DAO's exclusive and read-only options set,
                ' which is enough for the career-stat query.
                db = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", True, True)
                ' SeasonStats rows are matched on the player's UniqueID rather than the list
                ' position used by the team lists.
                rs = db.OpenRecordset("SELECT * FROM SeasonStats WHERE PlayerID = " & PlayerList.Item(X).UniqueID & " AND LeagueID = 1")

                ' The per-team counters are reset for each retiree because the array is shared
                ' across loop passes.
                For i = 1 To 32
                    TempNum(i) = 0
                Next i

                Num = 0
                hall = False
                TotalEval = 0
                GameEval = 0
                g = 0
                p = 0
                a = 0
                reb = 0
                bk = 0
                s = 0

                ' One pass over the stat rows builds both the career total and the per-game
                ' figure, plus the raw totals stored if the player enters the Hall of Fame.
                Do Until rs.EOF = True
                    ' Each row adds points, rebounds, assists, blocks and steals and subtracts
                    ' missed field goals, missed free throws and turnovers.
                    TotalEval = TotalEval + rs.Fields("Points").Value + rs.Fields("ORebs").Value + rs.Fields("DRebs").Value + rs.Fields("Assists").Value + rs.Fields("Blocks").Value + rs.Fields("Steals").Value - (rs.Fields("FGA").Value - rs.Fields("FGM").Value) - (rs.Fields("FTA").Value - rs.Fields("FTM").Value) - rs.Fields("Turnovers").Value
                    g = g + rs.Fields("G").Value
                    p = p + rs.Fields("Points").Value
                    a = a + rs.Fields("Assists").Value
                    reb = reb + rs.Fields("ORebs").Value + rs.Fields("DRebs").Value
                    bk = bk + rs.Fields("Blocks").Value
                    s = s + rs.Fields("Steals").Value
                    ' GameEval sums the same per-row efficiency as TotalEval; only the division by
                    ' games below makes it a per-game value.
                    GameEval = GameEval + (rs.Fields("Points").Value + rs.Fields("ORebs").Value + rs.Fields("DRebs").Value + rs.Fields("Assists").Value + rs.Fields("Blocks").Value + rs.Fields("Steals").Value) - ((rs.Fields("FGA").Value - rs.Fields("FGM").Value) + (rs.Fields("FTA").Value - rs.Fields("FTM").Value) + rs.Fields("Turnovers").Value)
                    ' Counts rows per team ID so the team where the player spent most seasons can
                    ' be found after the loop.
                    TempNum(rs.Fields("TeamID").Value) = TempNum(rs.Fields("TeamID").Value) + 1
                    rs.MoveNext()
                Loop

                ' With no games the per-game figure is forced to 0, avoiding a division by zero
                ' for players who never played.
                If g > 0 Then
                    GameEval = GameEval / g  'for each game average a player's eval
                Else
                    GameEval = 0
                End If
                ' The 3/4 power damps long careers before scaling, e.g. a career total of 20000
                ' becomes about 1682 / 21, roughly 80; a total of 0 or less is left unchanged.
                If TotalEval > 0 Then
                    TotalEval = (TotalEval ^ (3 / 4)) / 21
                End If
                ' The per-game figure weighs 2.5 times, so 20 per game adds 50; with the example
                ' above the score is about 130 before awards and titles.
                Num = TotalEval + (2.5 * GameEval)

                rs.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)
                db.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(db)

                ' Called after the stat query has been closed and before the award lookup.
                EndPlayerCareerRecords(PlayerList.Item(X).PlayerID)

                ' Awards are stored by display name, so the full name is the lookup key.
                LastName = PlayerList.Item(X).GetFirstName & " " & PlayerList.Item(X).GetLastName

                db = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", True, True)
                ' Apostrophes are doubled so names like O'Neal stay valid inside the quoted SQL
                ' literal.
                rs = db.OpenRecordset("SELECT AwardName FROM Awards Where PlayerName = '" & Replace(LastName, "'", "''") & "'")

                Do Until rs.EOF = True
                    ' Award names are prefixed with the league's save name; each MVP adds 75 and
                    ' each All-League 1st Team adds 15, counting every matching row.
                    If rs.Fields("AwardName").Value = League.GetSaveName(1) & " Most Valuable Player" Then
                        Num = Num + 75
                    ElseIf rs.Fields("AwardName").Value = League.GetSaveName(1) & " All-League 1st Team" Then
                        Num = Num + 15
                    End If
                    rs.MoveNext()
                Loop

                rs.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)
                db.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(db)

                ' Each title adds 3.5, e.g. 4 titles add 14.
                Num = Num + PlayerList.Item(X).TitlesWon * 3.5

                ' Position 5 loses 20 and positions 3 and 4 lose 15; positions 1 and 2 keep the
                ' full score.
                If PlayerList.Item(X).Position = 5 Then
                    Num = Num - 20
                ElseIf PlayerList.Item(X).Position > 2 Then
                    Num = Num - 15
                End If

                temp2 = 0
                temp3 = 0

                ' The strict comparison keeps the lowest team ID on ties; if no stat rows exist
                ' temp2 stays 0.
                For i = 1 To 32 'find teamID where player played most games
                    If TempNum(i) > temp3 Then
                        temp2 = i
                        temp3 = TempNum(i)
                    End If
                Next i

                ' A score of 160 or more with at least 500 career games guarantees the Hall of
                ' Fame and retires the jersey with the team he played for most.
                If Num >= 160 And g >= 500 Then
                    hall = True

                    DAODBEngine_definst.SetOption(62, 15000)
                    db = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", True, False)
                    rs = db.OpenRecordset("RetiredJerseys")
                    rs.AddNew()
                    rs.Fields("TeamID").Value = temp2
                    rs.Fields("JerseyNumber").Value = PlayerList.Item(X).JerseyNum
                    rs.Fields("Player").Value = PlayerList.Item(X).GetFirstName & " " & PlayerList.Item(X).GetLastName
                    rs.Fields("YearRetired").Value = League.SeasonID + 1
                    rs.Update(DAO.UpdateTypeEnum.dbUpdateRegular, False)
                    rs.Close()
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)
                    db.Close()
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(db)


                ElseIf Num >= 135 And g >= 500 Then
                    ' Rnd * 100 + 1 lies in [1, 101) and CInt rounds it, so roughly 85 in 100
                    ' players in the 135..159 band are inducted; the jersey is retired either way.
                    temp = CInt(VBMath.Rnd * 100 + 1)
                    If temp <= 85 Then
                        hall = True
                    End If
                    ' Writes reopen the save database with read-only set to False.
                    DAODBEngine_definst.SetOption(62, 15000)
                    db = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", True, False)
                    rs = db.OpenRecordset("RetiredJerseys")
                    rs.AddNew()
                    rs.Fields("TeamID").Value = temp2
                    rs.Fields("JerseyNumber").Value = PlayerList.Item(X).JerseyNum
                    rs.Fields("Player").Value = PlayerList.Item(X).GetFirstName & " " & PlayerList.Item(X).GetLastName
                    rs.Fields("YearRetired").Value = League.SeasonID + 1
                    rs.Update(DAO.UpdateTypeEnum.dbUpdateRegular, False)
                    rs.Close()
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)
                    db.Close()
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(db)

                End If

                ' Scores under 135, or fewer than 500 games, never reach this step.
                If hall = True Then

                    DAODBEngine_definst.SetOption(62, 15000)
                    db = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", True, False)
                    rs = db.OpenRecordset("HallOfFame")
                    rs.AddNew()
                    ' The Hall of Fame row uses the current season ID, while the jersey and
                    ' transaction use the next season.
                    rs.Fields("SeasonID").Value = League.SeasonID
                    rs.Fields("PlayerName").Value = LastName
                    rs.Fields("G").Value = g
                    rs.Fields("Points").Value = p
                    rs.Fields("Assists").Value = a
                    rs.Fields("Rebounds").Value = reb
                    rs.Fields("Steals").Value = s
                    rs.Fields("Blocks").Value = bk
                    rs.Fields("HOF").Value = True
                    rs.Update(DAO.UpdateTypeEnum.dbUpdateRegular, False)
                    rs.Close()
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)
                    db.Close()
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(db)

                    ' The induction message is logged under the team the player was on when he
                    ' retired, or 0 for a free agent.
                    LastName = LastName & " has been inducted to the Hall Of Fame!!!"
                    tr = New clsTransaction
                    tr.GameDate = League.GameDate
                    tr.TeamID = PlayerList.Item(X).TeamID
                    tr.Season = League.SeasonID + 1
                    tr.SetAction((LastName))
                    TransactionList.Add((tr))
                End If

                ' Team 1000 and the "rookie" names mark the slot as vacated; the "rookie" check
                ' near the top of the loop relies on these names.
                With PlayerList.Item(X)
                    .TeamID = 1000
                    .RightsHeld = 0
                    .SetFirstName("rookie")
                    .SetLastName("rookie")
                End With

                'delete from stats
                With CurrentStatsList.Item(X)
                    .APG = 0
                    .Assists = 0
                    .Blocks = 0
                    .BPG = 0
                    .DoubleDoubles = 0
                    .DQ = 0
                    .DRebs = 0
                    .dRPG = 0
                    .Ejections = 0
                    .FG3PA = 0
                    .FG3PM = 0
                    .FG3PPct = 0
                    .FGA = 0
                    .FGIA = 0
                    .FGIM = 0
                    .FGJA = 0
                    .FGJM = 0
                    .FGM = 0
                    .FGPct = 0
                    .Fouls = 0
                    .FTA = 0
                    .FTM = 0
                    .FTPct = 0
                    .G = 0
                    .GS = 0
                    .Minutes = 0
                    .MPG = 0
                    .OffFloor = 0
                    .OnFloor = 0
                    .ORebs = 0
                    .ORPG = 0
                    ' CurrentStatsList and DLeagueStatsList are indexed by the same X as
                    ' PlayerList, so each player's stat lines sit at his list position and keep
                    ' their PlayerID after being zeroed.
                    .PlayerID = PlayerList.Item(X).PlayerID
                    .Points = 0
                    .PointsAllowed = 0
                    .PPG = 0
                    .RPG = 0
                    .SeasonID = 0
                    .ShotsFaced = 0
                    .SPG = 0
                    .Steals = 0
                    .SetTeam(CStr(0))
                    .Techs = 0
                    .TOForced = 0
                    .TOPG = 0
                    .Touches = 0
                    .TripleDoubles = 0
                    .Turnovers = 0
                End With

                ' The second stat list is cleared the same way so no season totals survive for the
                ' vacated slot.
                With DLeagueStatsList.Item(X)
                    .APG = 0
                    .Assists = 0
                    .Blocks = 0
                    .BPG = 0
                    .DoubleDoubles = 0
                    .DQ = 0
                    .DRebs = 0
                    .dRPG = 0
                    .Ejections = 0
                    .FG3PA = 0
                    .FG3PM = 0
                    .FG3PPct = 0
                    .FGA = 0
                    .FGIA = 0
                    .FGIM = 0
                    .FGJA = 0
                    .FGJM = 0
                    .FGM = 0
                    .FGPct = 0
                    .Fouls = 0
                    .FTA = 0
                    .FTM = 0
                    .FTPct = 0
                    .G = 0
                    .GS = 0
                    .Minutes = 0
                    .MPG = 0
                    .OffFloor = 0
                    .OnFloor = 0
                    .ORebs = 0
                    .ORPG = 0
                    .PlayerID = PlayerList.Item(X).PlayerID
                    .Points = 0
                    .PointsAllowed = 0
                    .PPG = 0
                    .RPG = 0
                    .SeasonID = 0
                    .ShotsFaced = 0
                    .SPG = 0
                    .Steals = 0
                    .SetTeam(CStr(0))
                    .Techs = 0
                    .TOForced = 0
                    .TOPG = 0
                    .Touches = 0
                    .TripleDoubles = 0
                    .Turnovers = 0
                End With
            End If
        Next X

        ' Human-controlled staff are never retired.
        For X = 1 To NonPlayerList.Count
            If NonPlayerList.Item(X).IsHuman = False Then
                With NonPlayerList.Item(X)
                    bRetire = False
                    ' Unemployed staff retire at 70, or over 60 with fewer than 5 years of
                    ' first-count experience; anyone 75 or older retires even while on a team.
                    If .Age >= 70 And .TeamID = 0 Then
                        bRetire = True
                    ElseIf .Age > 60 And .TeamID = 0 And .GetExperience(1) < 5 Then
                        bRetire = True
                    ElseIf .Age >= 75 Then
                        bRetire = True
                    End If

                    If bRetire = True Then
                        ' Only coaches with at least one year in any of the three experience
                        ' counts are archived, and to the setup database rather than the save
                        ' file.
                        If .GetExperience(1) + .GetExperience(2) + .GetExperience(3) > 0 And .IsCoach = True Then
                            DAODBEngine_definst.SetOption(62, 15000)
                            db = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\setup\default.dat", True, False)
                            rs = db.OpenRecordset("RetiredCoaches")
                            rs.AddNew()
                            rs.Fields("CoachID").Value = .UniqueNPID
                            rs.Fields("FirstName").Value = .GetFirstName
                            rs.Fields("LastName").Value = .GetLastName
                            rs.Fields("Wins1").Value = .GetWins(1)
                            rs.Fields("Losses1").Value = .GetLosses(1)
                            rs.Fields("Playoffs1").Value = .GetPlayoffs(1)
                            rs.Fields("Titles1").Value = .GetTitles(1)
                            rs.Fields("Wins2").Value = .GetWins(2)
                            rs.Fields("Losses2").Value = .GetLosses(2)
                            rs.Fields("Playoffs2").Value = .GetPlayoffs(2)
                            rs.Fields("Titles2").Value = .GetTitles(2)
                            rs.Fields("Wins3").Value = .GetWins(3)
                            rs.Fields("Losses3").Value = .GetLosses(3)
                            rs.Fields("Playoffs3").Value = .GetPlayoffs(3)
                            rs.Fields("Titles3").Value = .GetTitles(3)
                            rs.Update(DAO.UpdateTypeEnum.dbUpdateRegular, False)
                            rs.Close()
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)
                            db.Close()
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(db)
                        End If

                        ' Every team's four coach slots holding this NonPlayerID are cleared;
                        ' teams 1..NumTeams and 33 onward are both scanned.
                        For k = 1 To League.NumTeams
                            For Count = 1 To 4
                                If TeamList.Item(k).GetCoachID(Count) = .NonPlayerID Then
                                    TeamList.Item(k).SetCoachID(0, Count)
                                End If
                            Next Count
                        Next k
                        For k = 33 To TeamList.Count
                            For Count = 1 To 4
                                If TeamList.Item(k).GetCoachID(Count) = .NonPlayerID Then
                                    TeamList.Item(k).SetCoachID(0, Count)
                                End If
                            Next Count
                        Next k

                        ' The message is built and logged before TeamID is reset so the
                        ' transaction carries the old team.
                        LastName = .GetFirstName & " " & .GetLastName & " has retired"

                        tr = New clsTransaction
                        tr.GameDate = League.GameDate
                        tr.TeamID = .TeamID
                        tr.Season = League.SeasonID + 1
                        tr.SetAction((LastName))
                        TransactionList.Add((tr))

                        ' The retiree's slot is then reused in place for a newly generated staff
                        ' member with a fresh unique ID.
                        .TeamID = 0

                        ' Incrementing the counter gives the replacement a UniqueNPID distinct
                        ' from the retired person's.
                        League.TotalOIDs = League.TotalOIDs + 1

                        FirstName = ""
                        LastName = ""
                        db = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\setup\default.dat", True, True)
                        ' Country 1 draws from the US name tables; any other country draws from
                        ' the non-US tables filtered by country name.
                        If .Country = 1 Then
                            rs = db.OpenRecordset("USFirstName")
                            temp = rs.RecordCount
                            rs.Close()
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)

                            ' Rnd gives 1..RecordCount, which assumes the table's Id values run
                            ' without gaps from 1.
                            temp2 = VB.Int(temp * VBMath.Rnd) + 1
                            rs = db.OpenRecordset("SELECT FirstName FROM USFirstName WHERE Id = " & CStr(temp2))
                            FirstName = rs.Fields("FirstName").Value
                            rs.Close()
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)

                            rs = db.OpenRecordset("USLastName")
                            temp = rs.RecordCount
                            rs.Close()
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)

                            temp2 = VB.Int(temp * VBMath.Rnd) + 1
                            rs = db.OpenRecordset("SELECT LastName FROM USLastName WHERE Id = " & CStr(temp2))
                            LastName = rs.Fields("LastName").Value
                            rs.Close()
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)
                        Else
                            ' The country ID is turned into the country name stored in the non-US
                            ' name tables so rows can be compared.
                            rs = db.OpenRecordset("SELECT * FROM Countries WHERE Id = " & CStr(.Country))
                            Country = rs.Fields("Country").Value
                            rs.Close()
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)

                            hall = False
                            ' Rows are drawn at random until one belongs to the wanted country, so
                            ' the draw repeats as often as needed.
                            Do Until hall = True
                                rs = db.OpenRecordset("NonUSFirstName")
                                temp = rs.RecordCount
                                rs.Close()
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)

                                temp2 = VB.Int(temp * VBMath.Rnd) + 1
                                rs = db.OpenRecordset("SELECT FirstName, Country FROM NonUSFirstName WHERE Id = " & CStr(temp2))
                                ' hall is reused as the stop flag; it becomes True only when the
                                ' drawn row's country matches.
                                If rs.Fields("Country").Value = Country Then
                                    FirstName = rs.Fields("FirstName").Value
                                    hall = True
                                End If
                                rs.Close()
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)
                            Loop

                            hall = False
                            Do Until hall = True
                                rs = db.OpenRecordset("NonUSLastName")
                                temp = rs.RecordCount
                                rs.Close()
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)

                                temp2 = VB.Int(temp * VBMath.Rnd) + 1
                                rs = db.OpenRecordset("SELECT LastName, Country FROM NonUSLastName WHERE Id = " & CStr(temp2))
                                If rs.Fields("Country").Value = Country Then
                                    LastName = rs.Fields("LastName").Value
                                    hall = True
                                End If

                                rs.Close()
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)
                            Loop
                        End If
                        db.Close()
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(db)

                        .SetFirstName(FirstName)
                        .SetLastName(LastName)
                        ' The replacement starts at 35..49 with zeroed history and the same
                        ' randomized coaching traits used for converted players.
                        .Age = VB.Int(VBMath.Rnd * 15) + 35
                        .Attitude = 100
                        .CoachLevel = 4
                        .ContractYears = 0
                        .CrashDefReb = VB.Int(VBMath.Rnd * 8) + 2
                        .CrashOffReb = VB.Int(VBMath.Rnd * 8) + 2
                        .DefIntesity = VB.Int(VBMath.Rnd * 10) + 1
                        .Destiny = VB.Int(VBMath.Rnd * 100) + 1
                        .FireRating = 0
                        .FullCtD = VB.Int(VBMath.Rnd * 5) + 1
                        .GMPlayoffs = 0
                        .GMTitles = 0
                        .GMWinSeasons = 0
                        .Greed = VB.Int(VBMath.Rnd * 10) + 1
                        .IsHuman = False
                        ' NonPlayerID is kept, so the replacement stays at the same list position
                        ' that team coach slots would reference.
                        .NonPlayerID = .NonPlayerID
                        .OffPace = VB.Int(VBMath.Rnd * 8) + 2
                        .Personality = VB.Int(VBMath.Rnd * 10) + 1
                        .PlayerPref = VB.Int(VBMath.Rnd * 8) + 2
                        .Rotation = VB.Int(VBMath.Rnd * 8) + 2
                        For k = 1 To 120
                            .SetChancesLeft(0, k)
                            .SetCurrentDemand(0, k)
                            .SetMinimumAccepting(0, k)
                            .SetYearsDemand(0, k)
                            .SetMinimumYears(0, k)
                        Next k
                        For k = 1 To 7
                            .SetContractYear(0, k)
                        Next k
                        For k = 1 To 3
                            .SetExperience(0, k)
                            .SetWins(0, k)
                            .SetLosses(0, k)
                            .SetPlayoffs(0, k)
                            .SetTitles(0, k)
                        Next k
                        .SetEvalOff(VB.Int(VBMath.Rnd * 50) + 50, 2)
                        .SetEvalDef(VB.Int(VBMath.Rnd * 50) + 50, 2)
                        .SetEvalPot(VB.Int(VBMath.Rnd * 50) + 50, 2)
                        .SetDevPlayer(VB.Int(VBMath.Rnd * 50) + 50, 2)
                        .SetStrategy(VB.Int(VBMath.Rnd * 50) + 50, 2)
                        .SetEvalOff(VB.Int(.GetEvalOff(2) * 0.6), 1)
                        .SetEvalDef(VB.Int(.GetEvalDef(2) * 0.6), 1)
                        .SetEvalPot(VB.Int(.GetEvalPot(2) * 0.6), 1)
                        .SetDevPlayer(VB.Int(.GetDevPlayer(2) * 0.6), 1)
                        .SetStrategy(VB.Int(.GetStrategy(2) * 0.6), 1)
                        ' The photo is one of 120 stock images, named 1.jpg to 120.jpg.
                        temp = VB.Int(VBMath.Rnd * 120) + 1
                        .SetNonPlayerPhoto(CStr(temp) & ".jpg")
                        .SetNPPassword("password")
                        .TeamID = 0
                        .UniqueNPID = League.TotalOIDs
                        .ZoneD = VB.Int(VBMath.Rnd * 5) + 1
                    End If
                End With
            End If
        Next X

        ' Every inactive count is reset because all Inactive flags are cleared below.
        For X = 1 To League.NumTeams
            TeamList.Item(X).NumInactive = 0
        Next X

        ' Teams 33 to 48 have their rosters, depth charts and substitution matrices emptied
        ' entirely, whether or not their players retired.
        For X = 33 To 48
            TeamList.Item(X).NumPlayers = 0
            For k = 1 To 20
                TeamList.Item(X).SetCurrentPlayers(0, k)
            Next k
            For k = 1 To 15
                TeamList.Item(X).SetDepthChart(0, k)
            Next k
            For k = 1 To 5
                For v = 1 To 26
                    TeamList.Item(X).SetSubMatrix(0, k, v)
                Next v
            Next k
        Next X

        ' Inactive flags are cleared last because the retirement pass reads them to decide whether
        ' affiliate rosters need cleanup.
        For X = 1 To PlayerList.Count
            PlayerList.Item(X).Inactive = False
        Next X
    End Sub
End Class
