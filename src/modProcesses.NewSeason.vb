' Runs three season-rollover jobs against the shared in-memory league state (League, TeamList,
' PlayerList, NonPlayerList, the stat lists and TransactionList), writing to DAO databases where a
' record must persist. AIDLAssign moves inexperienced active players from computer-run teams to
' their affiliate. Each move is logged both in TransactionList and in the working save's
' Transactions table, and every roster is then rebuilt through CRosterSetup. StartNewSeason adds
' season wins and losses into the team totals before zeroing every per-season counter, and starts
' an empty free-agent list. OwnerChange randomly sells teams, builds each new owner from the setup
' name tables, rolls the owner's traits and cash, and emails a human GM.
Partial Module modProcesses
    ''' <summary>
    ''' For each team, scans the back of the depth chart for low-experience players and assigns them
    ''' to the team at AffilID, within caps on inactive and active counts and on affiliate size,
    ''' then re-runs roster setup for every team it may have touched.
    ''' </summary>
    Public Sub AIDLAssign()
        Dim ros As New CRosterSetup
        Dim i As Short, j As Short
        Dim NonGM As Boolean

        Dim MyTeam As clsTeam
        Dim TempTrans As clsTransaction
        TempTrans = New clsTransaction

        ' Only the league's own teams (1 to NumTeams) are scanned here; the team at AffilID is
        ' reached through its parent.
        For i = 1 To League.NumTeams
            MyTeam = TeamList.Item(i)
            NonGM = False

            ' NonGM ends up True only when the team has a GM record (GMID above 0) flagged
            ' IsHuman, and such teams are left for their human GM; a GMID of 0 or less counts as
            ' computer-run.
            If MyTeam.GMID > 0 Then
                If NonPlayerList.Item(MyTeam.GMID).IsHuman = True Then
                    NonGM = True
                End If
            Else
                NonGM = False
            End If
            If NonGM = False Then
                ' Walks the depth chart from the last slot down to slot 10, so slots 1 to 9 are
                ' never candidates and the lowest entries are tried first.
                For j = MyTeam.NumPlayers To 10 Step -1
                    ' A candidate has GetExperience(1) of 1 or less and is not already inactive;
                    ' anyone failing this is skipped and the scan goes on.
                    If PlayerList.Item(MyTeam.GetDepthChart(j)).GetExperience(1) <= 1 And PlayerList.Item(MyTeam.GetDepthChart(j)).Inactive = False Then
                        ' The team must keep fewer than 2 inactive and more than 12 active
                        ' players. Example: 16 players with 1 inactive gives 15 active, so a move
                        ' is allowed; afterwards NumInactive is 2 and the next candidate falls to
                        ' the Else branch.
                        If MyTeam.NumInactive < 2 And (MyTeam.NumPlayers - MyTeam.NumInactive) > 12 Then
                            ' A full affiliate (15 or more players) only skips this candidate;
                            ' unlike the caps above, it does not end the scan.
                            If TeamList.Item(MyTeam.AffilID).NumPlayers < 15 Then
                                TempTrans = New clsTransaction
                                ' Readable text for TransactionList: converted position, first and
                                ' last name, then the team and affiliate city.
                                Dim TName As String = modGlobal.ConvertPosition(PlayerList.Item(MyTeam.GetDepthChart(j)).Position) & " " & PlayerList.Item(MyTeam.GetDepthChart(j)).GetFirstName & " " & PlayerList.Item(MyTeam.GetDepthChart(j)).GetLastName
                                TName = MyTeam.GetTeamName & " assign " & TName & " to " & TeamList.Item(MyTeam.AffilID).GetCityName & " of the development league."
                                TempTrans.GameDate = League.GameDate
                                TempTrans.TeamID = MyTeam.TeamID
                                TempTrans.Season = League.SeasonID
                                TempTrans.SetAction(TName)
                                TransactionList.Add(TempTrans)
                                TempTrans = Nothing

                                ' The save database is opened and closed once per assignment, and
                                ' ReleaseComObject drops each COM reference at once rather than at
                                ' garbage collection.
                                DAODBEngine_definst.SetOption(62, 15000)
                                ' DAO OpenDatabase with Options True and ReadOnly False opens the
                                ' working save exclusively for writing.
                                Dim DefDB As DAO.Database = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", True, False)

                                Dim rsCTrans As DAO.Recordset
                                rsCTrans = DefDB.OpenRecordset("Transactions")
                                rsCTrans.AddNew()
                                ' The database row keys the move by the player's UniqueID and
                                ' stamps it with the current game date, season and parent team.
                                rsCTrans.Fields("PlayerID").Value = PlayerList.Item(MyTeam.GetDepthChart(j)).UniqueID
                                rsCTrans.Fields("PlayerName").Value = PlayerList.Item(MyTeam.GetDepthChart(j)).GetFirstName & " " & PlayerList.Item(MyTeam.GetDepthChart(j)).GetLastName
                                rsCTrans.Fields("Day").Value = League.GameDate
                                rsCTrans.Fields("Season").Value = League.SeasonID
                                ' ConvertDate formats League.GameDate for the stored description,
                                ' while the Day field keeps the raw value.
                                rsCTrans.Fields("Transaction").Value = "Assigned to " & TeamList.Item(MyTeam.AffilID).GetCityName & " of the development league (" & modGlobal.ConvertDate(League.GameDate) & ")"
                                rsCTrans.Fields("TeamID").Value = MyTeam.TeamID
                                rsCTrans.Update()
                                rsCTrans.Close()
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(rsCTrans)
                                DefDB.Close()
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(DefDB)

                                ' The counters are raised before the next slot is tested, so the
                                ' caps in the conditions above see this move at once.
                                MyTeam.NumInactive = MyTeam.NumInactive + 1
                                TeamList.Item(MyTeam.AffilID).NumPlayers = TeamList.Item(MyTeam.AffilID).NumPlayers + 1

                                ' The affiliate's already-raised NumPlayers is used as the slot.
                                ' Example: an affiliate holding 14 goes to 15 and the player is
                                ' placed in slot 15.
                                PlayerList.Item(MyTeam.GetDepthChart(j)).Inactive = True
                                TeamList.Item(MyTeam.AffilID).SetCurrentPlayers(MyTeam.GetDepthChart(j), TeamList.Item(MyTeam.AffilID).NumPlayers)
                            End If
                        Else
                            ' Setting j to 1 makes Next step it to 0, below the lower bound of 10,
                            ' so the scan of this team stops once either cap is reached.
                            j = 1
                        End If
                    End If
                Next j
            End If
            MyTeam = Nothing
        Next i

        ' After all moves, CRosterSetup.Initialize is called with False for each league team and
        ' for team indices 33 to 48.
        For j = 1 To League.NumTeams
            ros.Initialize(j, False)
        Next j
        For j = 33 To 48
            ros.Initialize(j, False)
        Next
    End Sub
    ''' <summary>
    ''' Resets per-season state for the new season: the three stat records and counters of each
    ''' player, the all-star flags, and the records, settings and team stats of each processed team.
    ''' </summary>
    Public Sub StartNewSeason()
        Dim j As Short, i As Short
        ' One index j serves PlayerList, CurrentStatsList, DLeagueStatsList and PlayoffStatsList,
        ' so all four must be indexed alike and hold at least PlayerList.Count items.
        For j = 1 To PlayerList.Count
            Dim ShifterBase As clsStat
            ' The same field list is zeroed in all three stat records below; a field added to
            ' clsStat has to be reset in each block. SeasonID goes to 0 and SetTeam takes the
            ' string "0".
            ShifterBase = CurrentStatsList.Item(j)
            ShifterBase.APG = 0
            ShifterBase.Assists = 0
            ShifterBase.Blocks = 0
            ShifterBase.BPG = 0
            ShifterBase.DoubleDoubles = 0
            ShifterBase.DQ = 0
            ShifterBase.DRebs = 0
            ShifterBase.DrivesFaced = 0
            ShifterBase.DrivesStopped = 0
            ShifterBase.dRPG = 0
            ShifterBase.Ejections = 0
            ShifterBase.FG3PA = 0
            ShifterBase.FG3PM = 0
            ShifterBase.FG3PPct = 0
            ShifterBase.FGA = 0
            ShifterBase.FGIA = 0
            ShifterBase.FGIM = 0
            ShifterBase.FGJA = 0
            ShifterBase.FGJM = 0
            ShifterBase.FGM = 0
            ShifterBase.FGPct = 0
            ShifterBase.Fouls = 0
            ShifterBase.FTA = 0
            ShifterBase.FTM = 0
            ShifterBase.FTPct = 0
            ShifterBase.G = 0
            ShifterBase.GS = 0
            ShifterBase.Minutes = 0
            ShifterBase.MPG = 0
            ShifterBase.OffFloor = 0
            ShifterBase.OnFloor = 0
            ShifterBase.ORebs = 0
            ShifterBase.ORPG = 0
            ShifterBase.Points = 0
            ShifterBase.PointsAllowed = 0
            ShifterBase.PPG = 0
            ShifterBase.RPG = 0
            ShifterBase.SeasonID = 0
            ShifterBase.ShotsFaced = 0
            ShifterBase.SPG = 0
            ShifterBase.Steals = 0
            ShifterBase.SetTeam("0")
            ShifterBase.Techs = 0
            ShifterBase.TOForced = 0
            ShifterBase.TOPG = 0
            ShifterBase.Touches = 0
            ShifterBase.TripleDoubles = 0
            ShifterBase.Turnovers = 0
            ' Only the local reference is dropped; the zeroed record stays in its list.
            ShifterBase = Nothing

            Dim DLeagueBase As clsStat
            ' Development-league stats for the same player index, reset field for field like the
            ' current-season record.
            DLeagueBase = DLeagueStatsList.Item(j)
            DLeagueBase.APG = 0
            DLeagueBase.Assists = 0
            DLeagueBase.Blocks = 0
            DLeagueBase.BPG = 0
            DLeagueBase.DoubleDoubles = 0
            DLeagueBase.DQ = 0
            DLeagueBase.DRebs = 0
            DLeagueBase.DrivesFaced = 0
            DLeagueBase.DrivesStopped = 0
            DLeagueBase.dRPG = 0
            DLeagueBase.Ejections = 0
            DLeagueBase.FG3PA = 0
            DLeagueBase.FG3PM = 0
            DLeagueBase.FG3PPct = 0
            DLeagueBase.FGA = 0
            DLeagueBase.FGIA = 0
            DLeagueBase.FGIM = 0
            DLeagueBase.FGJA = 0
            DLeagueBase.FGJM = 0
            DLeagueBase.FGM = 0
            DLeagueBase.FGPct = 0
            DLeagueBase.Fouls = 0
            DLeagueBase.FTA = 0
            DLeagueBase.FTM = 0
            DLeagueBase.FTPct = 0
            DLeagueBase.G = 0
            DLeagueBase.GS = 0
            DLeagueBase.Minutes = 0
            DLeagueBase.MPG = 0
            DLeagueBase.OffFloor = 0
            DLeagueBase.OnFloor = 0
            DLeagueBase.ORebs = 0
            DLeagueBase.ORPG = 0
            DLeagueBase.Points = 0
            DLeagueBase.PointsAllowed = 0
            DLeagueBase.PPG = 0
            DLeagueBase.RPG = 0
            DLeagueBase.SeasonID = 0
            DLeagueBase.ShotsFaced = 0
            DLeagueBase.SPG = 0
            DLeagueBase.Steals = 0
            DLeagueBase.SetTeam("0")
            DLeagueBase.Techs = 0
            DLeagueBase.TOForced = 0
            DLeagueBase.TOPG = 0
            DLeagueBase.Touches = 0
            DLeagueBase.TripleDoubles = 0
            DLeagueBase.Turnovers = 0
            DLeagueBase = Nothing

            Dim PlayoffBase As clsStat
            ' Playoff stats for the same player index, reset the same way.
            PlayoffBase = PlayoffStatsList.Item(j)
            PlayoffBase.APG = 0
            PlayoffBase.Assists = 0
            PlayoffBase.Blocks = 0
            PlayoffBase.BPG = 0
            PlayoffBase.DoubleDoubles = 0
            PlayoffBase.DQ = 0
            PlayoffBase.DRebs = 0
            PlayoffBase.DrivesFaced = 0
            PlayoffBase.DrivesStopped = 0
            PlayoffBase.dRPG = 0
            PlayoffBase.Ejections = 0
            PlayoffBase.FG3PA = 0
            PlayoffBase.FG3PM = 0
            PlayoffBase.FG3PPct = 0
            PlayoffBase.FGA = 0
            PlayoffBase.FGIA = 0
            PlayoffBase.FGIM = 0
            PlayoffBase.FGJA = 0
            PlayoffBase.FGJM = 0
            PlayoffBase.FGM = 0
            PlayoffBase.FGPct = 0
            PlayoffBase.Fouls = 0
            PlayoffBase.FTA = 0
            PlayoffBase.FTM = 0
            PlayoffBase.FTPct = 0
            PlayoffBase.G = 0
            PlayoffBase.GS = 0
            PlayoffBase.Minutes = 0
            PlayoffBase.MPG = 0
            PlayoffBase.OffFloor = 0
            PlayoffBase.OnFloor = 0
            PlayoffBase.ORebs = 0
            PlayoffBase.ORPG = 0
            PlayoffBase.Points = 0
            PlayoffBase.PointsAllowed = 0
            PlayoffBase.PPG = 0
            PlayoffBase.RPG = 0
            PlayoffBase.SeasonID = 0
            PlayoffBase.ShotsFaced = 0
            PlayoffBase.SPG = 0
            PlayoffBase.Steals = 0
            PlayoffBase.SetTeam("0")
            PlayoffBase.Techs = 0
            PlayoffBase.TOForced = 0
            PlayoffBase.TOPG = 0
            PlayoffBase.Touches = 0
            PlayoffBase.TripleDoubles = 0
            PlayoffBase.Turnovers = 0
            PlayoffBase = Nothing

            ' Drops the player's game log and clears the month and week game counts and scores.
            PlayerList.Item(j).clsGameStatsList = Nothing

            PlayerList.Item(j).MonthG = 0
            PlayerList.Item(j).MonthScore = 0
            PlayerList.Item(j).WeekG = 0
            PlayerList.Item(j).WeekScore = 0
        Next j
        ' Clears the done flags for the three-point, dunk, rookie and all-star events so the new
        ' season can run them again; LastHTML also goes back to 0.
        League.ThreePointDone = False
        League.DunkDone = False
        League.RookieGameDone = False
        League.ASGDone = False
        League.LastHTML = 0
        For j = 1 To TeamList.Count
            ' Processes indices 1 to NumTeams and everything above 32. Example: with NumTeams 30,
            ' teams 31 and 32 are left untouched while 33 and up are reset.
            If j <= League.NumTeams Or j > 32 Then

                With TeamList.Item(j)
                    ' The team's running totals must take this season's Wins and Losses before the
                    ' two are zeroed below; in the other order they would only gain 0. Playoff
                    ' wins and losses are cleared without being added.
                    .TeamWins = .TeamWins + .Wins
                    .TeamLosses = .TeamLosses + .Losses

                    .AvgAttend = 0
                    .ConfWins = 0
                    .ConfLosses = 0
                    .DivWins = 0
                    .DivLosses = 0
                    .GamesPlayed = 0
                    .Losses = 0
                    .PlayoffLosses = 0
                    .PlayoffWins = 0
                    .TotalAttend = 0
                    .WinPct = 0
                    .Wins = 0
                    .HomeWins = 0
                    .HomeLosses = 0
                    .AwayWins = 0
                    .AwayLosses = 0

                    ' The TC_ team settings and the per-position TC_Pos values for positions 1 to
                    ' 5 are set to 0.
                    .TC_Team_DefSet = 0
                    .TC_Team_Film = 0
                    .TC_Team_OffSet = 0
                    .TC_Team_Running = 0
                    .TC_Team_Scrimmage = 0
                    .TC_Team_Strategy = 0

                    For i = 1 To 5
                        .SetTC_Pos_Def(0, i)
                        .SetTC_Pos_Hdl(0, i)
                        .SetTC_Pos_Off(0, i)
                        .SetTC_Pos_Pass(0, i)
                        .SetTC_Pos_Reb(0, i)
                    Next i
                End With

                ' TeamStatsList is read with the same j as TeamList, so the two lists must line
                ' up.
                With TeamStatsList.Item(j)
                    .OpponentAssists = 0
                    .OpponentBlocks = 0
                    .OpponentFG3PA = 0
                    .OpponentFG3PM = 0
                    .OpponentFGA = 0
                    .OpponentFGM = 0
                    .OpponentFTA = 0
                    .OpponentFTM = 0
                    .OpponentPoints = 0
                    .OpponentRebounds = 0
                    .OpponentSteals = 0
                    .OpponentTurnovers = 0
                    .TeamAssists = 0
                    .TeamBlocks = 0
                    .TeamFG3PA = 0
                    .TeamFG3PM = 0
                    .TeamFGA = 0
                    .TeamFGM = 0
                    .TeamFTA = 0
                    .TeamFTM = 0
                    .TeamG = 0
                    .TeamPoints = 0
                    .TeamRebounds = 0
                    .TeamSteals = 0
                    .TeamTurnovers = 0
                End With
            End If
        Next j
        ' Any remaining free-agent entries are discarded with the old list, and the new season
        ' starts with a new empty clsFAList.
        FAList = Nothing
        FAList = New clsFAList

    End Sub
    ''' <summary>
    ''' For each processed team, sells it with a chance equal to YearsOwned percent, then creates
    ''' the new owner, rolls traits and cash, resets the GM's FireRating, emails a human GM and logs
    ''' the sale for next season.
    ''' </summary>
    Public Sub OwnerChange()
        Dim tempstring As String, tempstring2 As String, tempstring3 As String
        Dim NoDup As Boolean
        Dim randomnum As Short
        Dim Teamsdefault As DAO.Database
        Dim rs2 As DAO.Recordset
        Dim nummale As Integer
        Dim TranTeam As clsTeam
        Dim i As Short, j As Short
        Dim PhotoNum As Short
        Dim TempTrans As clsTransaction = New clsTransaction
        For i = 1 To TeamList.Count
            If i <= League.NumTeams Or i > 32 Then
                ' Int truncation gives a roll of 1 to 100, so the sale chance is YearsOwned
                ' percent. Example: 7 years owned sells on rolls 1 to 7, a 7% chance; 100 or more
                ' years always sells.
                randomnum = CShort((Int(Rnd() * 100) + 1))
                If randomnum <= TeamList.Item(i).YearsOwned Then
                    TranTeam = TeamList.Item(i)
                    ' The old owner's name is captured before SetOwnerName replaces it, so the
                    ' sale message can name both owners.
                    tempstring = TranTeam.GetOwnerName
                    ' The setup database is opened with ReadOnly True; names are read from it and
                    ' nothing is written.
                    Teamsdefault = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\setup\default.dat", True, True)
                    rs2 = Teamsdefault.OpenRecordset("USFirstName")
                    ' The table's RecordCount sets the range for a random Id, so the pick assumes
                    ' Ids run from 1 to that count.
                    nummale = rs2.RecordCount
                    rs2.Close()
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(rs2)
                    ' Int(count * Rnd()) + 1 falls in 1 to count. Example: 500 names and Rnd 0.42
                    ' give Id 211.
                    j = CShort((Int(nummale * Rnd()) + 1))
                    rs2 = Teamsdefault.OpenRecordset("SELECT FirstName FROM USFirstName WHERE Id = " & j)
                    tempstring2 = rs2.Fields("FirstName").Value
                    rs2.Close()
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(rs2)
                    rs2 = Teamsdefault.OpenRecordset("USLastName")
                    nummale = rs2.RecordCount
                    rs2.Close()
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(rs2)
                    ' The last name is drawn the same way from USLastName, reusing nummale for
                    ' that table's count.
                    j = CShort((Int(nummale * Rnd()) + 1))
                    rs2 = Teamsdefault.OpenRecordset("SELECT LastName FROM USLastName WHERE Id = " & j)
                    tempstring3 = rs2.Fields("LastName").Value
                    rs2.Close()
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(rs2)
                    Teamsdefault.Close()
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(Teamsdefault)
                    TranTeam.SetOwnerName(tempstring2 & " " & tempstring3)

                    ' Draws photo numbers 1 to 40 and tries again while any league team's
                    ' GetOwnerPhoto equals the candidate; Format pads the number to three digits,
                    ' so 7 becomes 007.
                    NoDup = False
                    Do While NoDup = False
                        NoDup = True
                        PhotoNum = CShort((Int(Rnd() * 40) + 1))
                        For j = 1 To League.NumTeams
                            If "fac/" & Format(PhotoNum, "000") & ".jpg" = TeamList.Item(j).GetOwnerPhoto Then
                                NoDup = False
                            End If
                        Next j
                    Loop
                    TranTeam.SetOwnerPhoto(Format(PhotoNum, "000") & ".jpg")
                    ' CShort rounds instead of truncating, so this roll runs from 1 to 101. Bands:
                    ' 1-10 gives 1, 11-30 gives 2, 31-70 gives 3, 71-90 gives 4, above 90 gives 5
                    ' (about 10/20/40/20/10 percent).
                    randomnum = CShort((Rnd() * 100) + 1)
                    If randomnum <= 10 Then
                        TranTeam.OwnerSpend = 1
                    ElseIf (randomnum > 10) And (randomnum <= 30) Then
                        TranTeam.OwnerSpend = 2
                    ElseIf (randomnum > 30) And (randomnum <= 70) Then
                        TranTeam.OwnerSpend = 3
                    ElseIf (randomnum > 70) And (randomnum <= 90) Then
                        TranTeam.OwnerSpend = 4
                    Else
                        TranTeam.OwnerSpend = 5
                    End If

                    ' OwnerWin uses the same five bands with a separate roll.
                    randomnum = CShort((Rnd() * 100) + 1)
                    If randomnum <= 10 Then
                        TranTeam.OwnerWin = 1
                    ElseIf (randomnum > 10) And (randomnum <= 30) Then
                        TranTeam.OwnerWin = 2
                    ElseIf (randomnum > 30) And (randomnum <= 70) Then
                        TranTeam.OwnerWin = 3
                    ElseIf (randomnum > 70) And (randomnum <= 90) Then
                        TranTeam.OwnerWin = 4
                    Else
                        TranTeam.OwnerWin = 5
                    End If

                    ' OwnerPatience uses the same five bands again with its own roll.
                    randomnum = CShort((Rnd() * 100) + 1)

                    If randomnum <= 10 Then
                        TranTeam.OwnerPatience = 1
                    ElseIf (randomnum > 10) And (randomnum <= 30) Then
                        TranTeam.OwnerPatience = 2
                    ElseIf (randomnum > 30) And (randomnum <= 70) Then
                        TranTeam.OwnerPatience = 3
                    ElseIf (randomnum > 70) And (randomnum <= 90) Then
                        TranTeam.OwnerPatience = 4
                    Else
                        TranTeam.OwnerPatience = 5
                    End If

                    ' A sale restarts the ownership clock and clears cash; only teams above index
                    ' 32 get new cash, and only when IgnoreForeign is False.
                    TranTeam.YearsOwned = 0
                    TranTeam.Cash = 0
                    If League.IgnoreForeign = False Then
                        If i > 32 Then
                            ' Cash is 150000 times Overall, scaled by OwnerSpend and truncated by
                            ' Int. Example: Overall 60 gives 9,000,000, and OwnerSpend 4 doubles
                            ' it to 18,000,000.
                            TranTeam.Cash = Int(150000 * TranTeam.Overall)
                            If TranTeam.OwnerSpend = 5 Then
                                TranTeam.Cash = Int(TranTeam.Cash * 2.75)
                            ElseIf TranTeam.OwnerSpend = 4 Then
                                TranTeam.Cash = Int(TranTeam.Cash * 2)
                            ElseIf TranTeam.OwnerSpend = 3 Then
                                TranTeam.Cash = Int(TranTeam.Cash * 1.25)
                            ElseIf TranTeam.OwnerSpend = 2 Then
                                TranTeam.Cash = Int(TranTeam.Cash * 1)
                            ElseIf TranTeam.OwnerSpend = 1 Then
                                TranTeam.Cash = Int(TranTeam.Cash * 0.75)
                            End If
                        End If
                    End If
                    ' A team with a GM has that GM's FireRating reset to 0 whether the GM is human
                    ' or not.
                    If TranTeam.GMID > 0 Then

                        NonPlayerList.Item(TranTeam.GMID).FireRating = 0
                        If NonPlayerList.Item(TranTeam.GMID).IsHuman = True Then
                            ' A human GM's save file is named from the GM's first and last names
                            ' joined by an underscore, with a .coa extension, in the saves folder.
                            Dim StringThing As String = My.Application.Info.DirectoryPath & "\saves\" & NonPlayerList.Item(TranTeam.GMID).GetFirstName & "_" & NonPlayerList.Item(TranTeam.GMID).GetLastName & ".coa"

                            DAODBEngine_definst.SetOption(62, 15000)
                            Dim DefDB As DAO.Database = DAODBEngine_definst.OpenDatabase(StringThing, True, False, ";pwd=YOUR_DB_PASSWORD")


                            Dim rsCEmail As DAO.Recordset

                            rsCEmail = DefDB.OpenRecordset("Emails")
                            rsCEmail.AddNew()
                            rsCEmail.Fields("From").Value = TranTeam.GetOwnerName
                            rsCEmail.Fields("Subject").Value = "Welcome From Your New Owner"
                            rsCEmail.Fields("Message").Value = "Hello, I just wanted to send you a quick email to introduce myself to you. I have just purchased the team and look forward to working with you. I will give you a chall shortly to talk about my goals for this team."
                            ' The email's Day is fixed at 365 rather than taken from
                            ' League.GameDate.
                            rsCEmail.Fields("Day").Value = 365
                            rsCEmail.Fields("TeamID").Value = TranTeam.TeamID
                            rsCEmail.Fields("UserID").Value = TranTeam.GMID
                            rsCEmail.Fields("ActionNeeded").Value = 0
                            rsCEmail.Fields("ActionTaken").Value = 0
                            rsCEmail.Fields("Read").Value = 0
                            rsCEmail.Fields("Player").Value = 0
                            rsCEmail.Fields("Type").Value = ""
                            rsCEmail.Update()
                            rsCEmail.Close()
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(rsCEmail)
                            DefDB.Close()
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(DefDB)
                        End If
                    End If
                    ' The message uses the old owner's name captured earlier together with the new
                    ' name now stored on the team.
                    tempstring2 = tempstring & " has sold the " & TranTeam.GetCityName & " " & TranTeam.GetTeamName & " to " & TranTeam.GetOwnerName

                    TempTrans = New clsTransaction
                    TempTrans.GameDate = League.GameDate
                    TempTrans.TeamID = TranTeam.TeamID
                    ' The sale is logged under SeasonID + 1, so it belongs to the season about to
                    ' start.
                    TempTrans.Season = League.SeasonID + 1
                    TempTrans.SetAction(tempstring2)
                    TransactionList.Add(TempTrans)
                End If
            End If
        Next i
    End Sub
End Module
