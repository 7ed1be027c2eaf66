' Runs the year-end rollover for a saved league: it ages every player and non-player, clears their
' per-season flags, credits experience and coach ratings, and writes cup champions and coach
' history into the working database. It then empties news, email, draft, rookie and preview tables
' in the shared .coa file and in each human coach's own .coa file, and hands off to the stat,
' standings, retirement, coach-move and rookie routines. The shared lists TeamList, PlayerList,
' NonPlayerList and ScheduleList and the League settings are read and changed in place. Each
' database is opened, used and closed before the next one is opened, and a popup progress bar
' moves forward after each stage.
Option Strict Off
Option Explicit On

Imports DAO

Partial Public Class CEndSeason

    ''' <summary>
    ''' All reads of this season's stats, schedule and Champions rows happen before the year-end
    ''' steps near the end. Those steps save records, stats and standings before the lists are
    ''' reset, and retire players before the rookies fill the freed slots.
    ''' </summary>
    Public Sub Initialize()

        Dim Database As DAO.Database
        Dim Recordset As DAO.Recordset
        Dim QueryString As String
        Dim x As Short, y As Short
        Dim gRookieGen As New CRookieGen

        ' Demo leagues leave here before the popup is shown or any list or file is touched, so
        ' nothing rolls over.
        If IsDemo Then Exit Sub

        With frmPopup
            .Show()
            .imgProgressBar.Width = 0
            .imgProgressBar.Visible = True
            ' Resets the progress counters that frmPopup.MoveBar reads. iIncrements goes up by one
            ' just before each MoveBar call further down.
            iProgress = 12
            iIncrements = 0
            .labMessage.Text = "Year End Processing"
            System.Windows.Forms.Application.DoEvents()
        End With

        ' A DDSCB path of "none", a single space or an empty string skips InitDDSCB. Any other
        ' value prepares gRookieGen before the rookie step.
        If League.GetDDSCBPath = "none" Or League.GetDDSCBPath = " " Or League.GetDDSCBPath = "" Then
            'do nothing
        Else
            gRookieGen.InitDDSCB()
        End If
        ' Raises the DAO lock limit per file so the many row inserts and deletes below can run in
        ' one database. The same call is made again before each later OpenDatabase.
        DAODBEngine_definst.SetOption(DAO.SetOptionEnum.dbMaxLocksPerFile, 15000)
        ' Opens the working save exclusively and not read-only. It stays open through the player
        ' loop, the Champions inserts, the coach loop and the media clears, and is closed once the
        ' MediaNews table is empty.
        Database = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", True, False)

        'add year to years owned for each team
        For x = 1 To TeamList.Count
            TeamList.Item(x).YearsOwned = TeamList.Item(x).YearsOwned + 1
        Next

        ' Every player goes through this loop. The loop calls DoEvents on each pass and inside
        ' each stats query so the popup keeps repainting during a long roster.
        For y = 1 To PlayerList.Count
            System.Windows.Forms.Application.DoEvents()
            With PlayerList.Item(y)
                Dim bFound As Boolean
                bFound = False
                '.Age goes up by 1
                .Age = .Age + 1
                'we want to reduce the offensive load for older players because they can't handle it...
                'if 32 years old or out and playing time is 5 plus, we reduce his PT by 5
                'this will help in general because the 33 yr old star won't suddenly be young replacement again
                If (.Age >= 32) And (.PlayingTime > 5) Then
                    .PlayingTime = .PlayingTime - 5
                End If
                'add clearing of All-Star and Rookie/Soph team stuff
                .AllStarStarter = False
                .AllStarReserve = False
                .RookieStarter = False
                .RookieReserve = False
                .SophStarter = False
                .SophReserve = False
                'Add clearing of 3pt and Dunk contest
                .ThreeContestant = False
                .DunkContestant = False
                .ThreeScore1 = False
                .ThreeScore2 = False
                .DunkScore1 = False
                .DunkScore2 = False
                ' Clears OwnedBy together with the all-star, rookie/soph and contest flags, so
                ' every player starts the new season unowned.
                .OwnedBy = 0
                'set all practice schedules to 0 (don't change TC_Teammate)~R-723~
                .TC_3PT = 0
                .TC_Agility = 0
                .TC_FGD = 0
                .TC_FGI = 0
                .TC_FGJ = 0
                .TC_FreeTime = 0
                .TC_WeightTrain = 0
                .TC_FT = 0
                'CORE - Rhythm - START
                .Rhythm = 0
                'CORE - Rhythm - END

                'First check if he played in a regular season NBA game. If so, add a year of experience to Experience(1)
                If (.TeamID > 0) And (.TeamID <= 32) Then
                    bFound = True
                Else
                    QueryString = "SELECT PlayerName FROM SeasonStats " _
                    & "WHERE PlayerID = " & .UniqueID & " AND SeasonID = " & League.SeasonID & " AND LeagueID = 1"
                    Recordset = Database.OpenRecordset(QueryString)

                    Do While Recordset.EOF = False
                        ' A stats row counts only if its stored PlayerName equals the player's
                        ' current "First Last". A row under the same ID but a different name is
                        ' ignored.
                        If (Recordset.Fields("PlayerName").Value = .GetFirstName & " " & .GetLastName) Then
                            bFound = True
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        Recordset.MoveNext()
                    Loop

                    Recordset.Close()
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(Recordset)
                End If
                If bFound Then
                    ' Experience slot 1 goes up by at most one per season, however many matching
                    ' stats rows exist.
                    .SetExperience((.GetExperience(1) + 1), 1)
                End If

                'Now check if he played in a foreign game this year. If so, add a year of experience to Experience(2)
                '. . . but ONLY if league is not set to ignore foreign league years~R-651~
                If Not League.IgnoreForeign Then
                    bFound = False
                    ' TeamIDs 49 to 120 count as a foreign season directly. Otherwise any
                    ' SeasonStats row with LeagueID 3 or higher for this season qualifies, under
                    ' the same name match as above.
                    If (.TeamID > 48) And (.TeamID <= 120) Then
                        bFound = True
                    Else
                        QueryString = "SELECT PlayerName FROM SeasonStats " _
                        & "WHERE PlayerID = " & .UniqueID & " AND SeasonID = " & League.SeasonID & " AND LeagueID >= 3"
                        Recordset = Database.OpenRecordset(QueryString)

                        Do While Recordset.EOF = False
                            If (Recordset.Fields("PlayerName").Value = .GetFirstName & " " & .GetLastName) Then
                                bFound = True
                            End If
                            System.Windows.Forms.Application.DoEvents()
                            Recordset.MoveNext()
                        Loop

                        Recordset.Close()
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(Recordset)
                    End If
                    If bFound Then
                        .SetExperience((.GetExperience(2) + 1), 2)
                    End If
                End If
            End With
        Next

        iIncrements = iIncrements + 1
        frmPopup.MoveBar()

        'Enter Champions table records if foreign leagues are not ignored
        If Not League.IgnoreForeign Then
            Recordset = Database.OpenRecordset("Champions")
            Recordset.AddNew()
            Recordset.Fields("SeasonID").Value = League.SeasonID
            Recordset.Fields("LeagueID").Value = 3
            ' Takes the last game stored on schedule day 296 as the deciding game. Its Home and
            ' Visitor values are used directly as TeamList indexes.
            With ScheduleList(296).Item(ScheduleList(296).Count - 1)
                ' The higher score wins. A tie falls to the else branch and names the visitor as
                ' champion. Example: home 3, visitor 1 stores the home team with ChampWins 3 and
                ' LoserWins 1.
                If .HomeScore > .VisitorScore Then
                    Recordset.Fields("ChampID").Value = TeamList.Item(.Home).TeamID
                    ' The Champs text is "City Team" followed by the name from
                    ' League.GetChampName(4) in parentheses. The loser text has no suffix.
                    Recordset.Fields("Champs").Value = TeamList.Item(.Home).GetCityName & " " & TeamList.Item(.Home).GetTeamName & " (" & League.GetChampName(4) & ")"
                    Recordset.Fields("Loser").Value = TeamList.Item(.Visitor).GetCityName & " " & TeamList.Item(.Visitor).GetTeamName
                    Recordset.Fields("ChampWins").Value = .HomeScore
                    Recordset.Fields("LoserWins").Value = .VisitorScore
                Else
                    Recordset.Fields("ChampID").Value = TeamList.Item(.Visitor).TeamID
                    Recordset.Fields("Champs").Value = TeamList.Item(.Visitor).GetCityName & " " & TeamList.Item(.Visitor).GetTeamName & " (" & League.GetChampName(4) & ")"
                    Recordset.Fields("Loser").Value = TeamList.Item(.Home).GetCityName & " " & TeamList.Item(.Home).GetTeamName
                    Recordset.Fields("ChampWins").Value = .VisitorScore
                    Recordset.Fields("LoserWins").Value = .HomeScore
                End If
            End With
            Recordset.Update()
            Recordset.Close()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(Recordset)

            ' A second LeagueID 3 row is built the same way from the last game of schedule day
            ' 318. Its name suffix comes from GetChampName(3).
            Recordset = Database.OpenRecordset("Champions")
            Recordset.AddNew()
            Recordset.Fields("SeasonID").Value = League.SeasonID
            Recordset.Fields("LeagueID").Value = 3

            With ScheduleList(318).Item(ScheduleList(318).Count - 1)
                If .HomeScore > .VisitorScore Then
                    Recordset.Fields("ChampID").Value = TeamList.Item(.Home).TeamID
                    Recordset.Fields("Champs").Value = TeamList.Item(.Home).GetCityName & " " & TeamList.Item(.Home).GetTeamName & " (" & League.GetChampName(3) & ")"
                    Recordset.Fields("Loser").Value = TeamList.Item(.Visitor).GetCityName & " " & TeamList.Item(.Visitor).GetTeamName
                    Recordset.Fields("ChampWins").Value = .HomeScore
                    Recordset.Fields("LoserWins").Value = .VisitorScore
                Else
                    Recordset.Fields("ChampID").Value = TeamList.Item(.Visitor).TeamID
                    Recordset.Fields("Champs").Value = TeamList.Item(.Visitor).GetCityName & " " & TeamList.Item(.Visitor).GetTeamName & " (" & League.GetChampName(3) & ")"
                    Recordset.Fields("Loser").Value = TeamList.Item(.Home).GetCityName & " " & TeamList.Item(.Home).GetTeamName
                    Recordset.Fields("ChampWins").Value = .VisitorScore
                    Recordset.Fields("LoserWins").Value = .HomeScore
                End If
            End With
            Recordset.Update()
            Recordset.Close()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(Recordset)
        End If

        ' Every non-player ages by one. Only those with a TeamID above 0 reach the history,
        ' experience, GM and rating updates. The coach level at the end is recomputed for
        ' everyone.
        For y = 1 To NonPlayerList.Count
            Dim notUse As Short
            With NonPlayerList.Item(y)
                .Age = .Age + 1
                If .TeamID > 0 Then 'active coaches and GM's only
                    ' A CoachHistory row is written only if this person is still one of the team's
                    ' four coach slots or its GM. Someone who carries a TeamID but holds none of
                    ' those posts skips the row but still gets the rating gains below.
                    If (TeamList.Item(.TeamID).GetCoachID(1) = .NonPlayerID) Or (TeamList.Item(.TeamID).GetCoachID(2) = .NonPlayerID) Or (TeamList.Item(.TeamID).GetCoachID(3) = .NonPlayerID) Or (TeamList.Item(.TeamID).GetCoachID(4) = .NonPlayerID) Or (TeamList.Item(.TeamID).GMID = .NonPlayerID) Then
                        'Create coach record in CoachHistory table. This is essentially taken care of below.

                        Recordset = Database.OpenRecordset("CoachHistory")
                        Recordset.AddNew()
                        Recordset.Fields("Season").Value = League.SeasonID
                        Recordset.Fields("TeamID").Value = .TeamID
                        ' Sets the role label by priority: head coach who is also GM gives
                        ' "GM/HC", then HC, 1st, 2nd and 3rd assistant. Only the GM-only case
                        ' reaches the final "GM" label.
                        If (TeamList.Item(.TeamID).GetCoachID(1) = .NonPlayerID) And (TeamList.Item(.TeamID).GMID = .NonPlayerID) Then
                            Recordset.Fields("Team").Value = TeamList.Item(.TeamID).GetTeamName & " (GM/HC)"
                        ElseIf TeamList.Item(.TeamID).GetCoachID(1) = .NonPlayerID Then
                            Recordset.Fields("Team").Value = TeamList.Item(.TeamID).GetTeamName & " (HC)"
                        ElseIf TeamList.Item(.TeamID).GetCoachID(2) = .NonPlayerID Then
                            Recordset.Fields("Team").Value = TeamList.Item(.TeamID).GetTeamName & " (1st Asst)"
                        ElseIf TeamList.Item(.TeamID).GetCoachID(3) = .NonPlayerID Then
                            Recordset.Fields("Team").Value = TeamList.Item(.TeamID).GetTeamName & " (2nd Asst)"
                        ElseIf TeamList.Item(.TeamID).GetCoachID(4) = .NonPlayerID Then
                            Recordset.Fields("Team").Value = TeamList.Item(.TeamID).GetTeamName & " (3rd Asst)"
                        Else
                            Recordset.Fields("Team").Value = TeamList.Item(.TeamID).GetTeamName & " (GM)"
                        End If
                        Recordset.Fields("CoachName").Value = .GetFirstName & " " & .GetLastName
                        Recordset.Fields("CoachID").Value = .UniqueNPID
                        ' Wins and Losses are the team's totals and are copied onto every staff
                        ' member's row alike.
                        Recordset.Fields("Wins").Value = TeamList.Item(.TeamID).Wins
                        Recordset.Fields("Losses").Value = TeamList.Item(.TeamID).Losses
                        If True Then
                            'workarea for comparing playoff rounds
                            Dim sWork As String
                            sWork = "" 'this is the text reference for what round
                            Dim xWork As Short 'this is the actual playoff round for comparison
                            Dim x2 As Short, x3 As Short 'for loops
                            xWork = 0
                            ' Scans schedule days 306 to 352 in order and keeps the last day on
                            ' which the team played in any game. xWork stays 0 if the team played
                            ' on none of them.
                            For x2 = 306 To 352
                                For x3 = 1 To ScheduleList(x2).Count
                                    If (ScheduleList(x2).Item(x3).Home = .TeamID) Or (ScheduleList(x2).Item(x3).Visitor = .TeamID) Then 'check if team is playing in that game
                                        xWork = x2
                                    End If
                                Next
                            Next
                            If .TeamID <= 32 Then 'NBA
                                ' Maps the last playoff day to a round label, scaled by
                                ' League.NumTeams. Example: last game on day 335 gives "Conf.
                                ' Finals" with more than 16 teams, or "Finals" with 16 or fewer. A
                                ' last game on day 306 or earlier gives no playoff label.
                                If xWork > 306 Then 'playoffs NBA
                                    If xWork > 342 Then '1
                                        sWork = League.GetSaveName(1) & " Finals"
                                    ElseIf xWork > 330 Then '2 or 3
                                        If League.NumTeams > 16 Then
                                            sWork = League.GetSaveName(1) & " Conf. Finals"
                                        Else
                                            sWork = League.GetSaveName(1) & " Finals"
                                        End If
                                    ElseIf xWork > 318 Then '4-7
                                        If League.NumTeams > 16 Then
                                            sWork = "2nd round"
                                        ElseIf League.NumTeams = 16 Then
                                            sWork = League.GetSaveName(1) & " Conf. Finals"
                                        Else
                                            sWork = League.GetSaveName(1) & " Finals"
                                        End If
                                    Else '8-15
                                        If League.NumTeams > 12 Then
                                            sWork = "1st round"
                                        Else
                                            sWork = League.GetSaveName(1) & " Conf. Finals"
                                        End If
                                    End If
                                    'now see if we won
                                    Dim RRR As DAO.Recordset
                                    ' Reads only the first LeagueID 1 Champions row for this
                                    ' season. If the team matches it, the round label becomes
                                    ' "Champions".
                                    RRR = Database.OpenRecordset("SELECT ChampID FROM Champions WHERE LeagueID = 1 and SeasonID = " & League.SeasonID)
                                    If RRR.Fields("ChampID").Value = .TeamID Then
                                        sWork = League.GetSaveName(1) & " Champions"
                                    End If
                                    RRR.Close()
                                    System.Runtime.InteropServices.Marshal.ReleaseComObject(RRR)
                                End If
                            ElseIf .TeamID <= 48 Then 'ABA
                                ' Uses the same last-day scan for teams 33 to 48. Day 313 or later
                                ' gives the championship and exactly day 308 gives the conference
                                ' championship. Any other day above 305 gives "1st round".
                                If xWork > 305 Then
                                    If xWork >= 313 Then
                                        sWork = League.GetSaveName(2) & " Championship"
                                    ElseIf xWork = 308 Then
                                        sWork = League.GetSaveName(2) & " Conf. Championship"
                                    Else
                                        sWork = "1st round"
                                    End If
                                    'see if our team won
                                    Dim RRR As DAO.Recordset
                                    RRR = Database.OpenRecordset("SELECT ChampID FROM Champions WHERE LeagueID = 2 and SeasonID = " & League.SeasonID)
                                    If RRR.Fields("ChampID").Value = .TeamID Then
                                        sWork = League.GetSaveName(2) & " Champions"
                                    End If
                                    RRR.Close()
                                    System.Runtime.InteropServices.Marshal.ReleaseComObject(RRR)
                                End If
                            ElseIf .TeamID <= 120 Then 'EURO
                                Dim xWork1 As Short 'conference
                                ' The conference index for GetConfName is the team's
                                ' GetEuroDivision value minus 9.
                                xWork1 = GetEuroDivision(.TeamID) - 9
                                ' Foreign teams get a label only if their last game came after day
                                ' 335. Day 342 or later reads as the championship, and 336 to 341
                                ' as the semi-finals.
                                If xWork > 335 Then
                                    If xWork >= 342 Then
                                        sWork = League.GetConfName(xWork1) & " Championship"
                                    Else
                                        sWork = League.GetConfName(xWork1) & " Semi-finals"
                                    End If
                                    'see if our team won
                                    Dim RRR As DAO.Recordset
                                    RRR = Database.OpenRecordset("SELECT ChampID FROM Champions WHERE LeagueID = 3 and SeasonID = " & League.SeasonID)
                                    ' Checks every LeagueID 3 row for the season, including the
                                    ' two written above, so either cup winner is labelled
                                    ' "Champions".
                                    Do While Not RRR.EOF
                                        If RRR.Fields("ChampID").Value = .TeamID Then
                                            sWork = League.GetConfName(xWork1) & " Champions"
                                        End If
                                        RRR.MoveNext()
                                    Loop
                                    RRR.Close()
                                    System.Runtime.InteropServices.Marshal.ReleaseComObject(RRR)
                                End If
                            End If
                            'check length of sWork
                            If Not Len(sWork) > 50 Then
                                Recordset.Fields("Postseason").Value = sWork
                            Else
                                Recordset.Fields("Postseason").Value = Trim(Mid(sWork, 1, 50))
                            End If
                        End If
                        Recordset.Update()
                        Recordset.Close()
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(Recordset)
                    End If

                    'Now they have lost the coaching job, increment their retired coach experience
                    If TeamList.Item(.TeamID).GetCoachID(1) = .NonPlayerID Then 'Are you the gosh darn head coach?
                        'Yes
                        If .TeamID <= 32 Then
                            .SetExperience((.GetExperience(1) + 1), 1)
                        ElseIf .TeamID <= 48 Then
                            .SetExperience((.GetExperience(2) + 1), 2)
                        ElseIf .TeamID <= 120 Then
                            .SetExperience((.GetExperience(3) + 1), 3)
                        End If
                    End If

                    'now check if he was the GM and increment his stats(if he's a GM)
                    If TeamList.Item(.TeamID).GMID = .NonPlayerID Then
                        'He was the GM
                        If TeamList.Item(.TeamID).WinPct > 500 Then
                            .GMWinSeasons = .GMWinSeasons + 1
                        End If
                        If TeamList.Item(.TeamID).PlayoffSeed > 0 Then
                            .GMPlayoffs = .GMPlayoffs + 1
                        End If
                    End If

                    'Finally, increase the evaluation ratings off summer. Increase them somewhere between 5% and 45% of the difference
                    'between their rating and 500(maximum of 500).
                    notUse = Int(Rnd() * 40) + 5
                    ' Example: slot 1 is 300, slot 2 is 500 and the draw is 20, so the new value
                    ' is 300 + Int(200 * 0.2) = 340. If slot 2 is below slot 1, the rating falls
                    ' instead.
                    .SetEvalDef(.GetEvalDef(1) + Int((.GetEvalDef(2) - .GetEvalDef(1)) * (notUse / 100)), 1)

                    ' Each of the five ratings gets its own random draw, so they can improve by
                    ' different shares in the same season.
                    notUse = Int(Rnd() * 40) + 5
                    .SetEvalOff(.GetEvalOff(1) + Int((.GetEvalOff(2) - .GetEvalOff(1)) * (notUse / 100)), 1)

                    notUse = Int(Rnd() * 40) + 5
                    .SetEvalPot(.GetEvalPot(1) + Int((.GetEvalPot(2) - .GetEvalPot(1)) * (notUse / 100)), 1)

                    notUse = Int(Rnd() * 40) + 5
                    .SetDevPlayer(.GetDevPlayer(1) + Int((.GetDevPlayer(2) - .GetDevPlayer(1)) * (notUse / 100)), 1)

                    notUse = Int(Rnd() * 40) + 5
                    .SetStrategy(.GetStrategy(1) + Int((.GetStrategy(2) - .GetStrategy(1)) * (notUse / 100)), 1)
                End If

                'Finally finally, determine level of coach.
                Dim xTotal As Short
                xTotal = 0
                ' Sums the five slot 1 ratings after this season's gains. Example: 80 + 90 + 100 +
                ' 95 + 90 = 455, which reaches level 1.
                xTotal = xTotal + .GetEvalOff(1) + .GetEvalDef(1) + .GetEvalPot(1) + .GetDevPlayer(1) + .GetStrategy(1)
                ' Two or more seasons in experience slot 1 or slot 3 give level 1 whatever the
                ' ratings. Below that, the thresholds 450, 395 and 300 give levels 1, 2 and 3, and
                ' anything lower gives level 4.
                If (.GetExperience(1) >= 2) Or (xTotal >= 450) Or (.GetExperience(3) >= 2) Then
                    .CoachLevel = 1
                ElseIf xTotal >= 395 Then
                    .CoachLevel = 2
                ElseIf xTotal >= 300 Then
                    .CoachLevel = 3
                Else
                    .CoachLevel = 4
                End If
            End With
        Next

        iIncrements = iIncrements + 1
        frmPopup.MoveBar()

        ' Empties MediaMag and then MediaNews by deleting the current row and moving on until EOF.
        ' The table definitions stay, with no rows left.
        Recordset = Database.OpenRecordset("MediaMag")
        Do Until Recordset.EOF
            Recordset.Delete()
            Recordset.MoveNext()
        Loop
        Recordset.Close()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(Recordset)


        Recordset = Database.OpenRecordset("MediaNews")
        Do Until Recordset.EOF
            Recordset.Delete()
            Recordset.MoveNext()
        Loop
        Recordset.Close()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(Recordset)

        ' The working save must be closed and released before the shared commish.coa file is
        ' opened with the same Database variable.
        Database.Close()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(Database)


        DAODBEngine_definst.SetOption(DAO.SetOptionEnum.dbMaxLocksPerFile, 15000)
        ' Opens the shared .coa file exclusively, read-write, with the connect string that carries
        ' its password.
        Database = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\commish.coa", True, False, ";pwd=YOUR_DB_PASSWORD")

        ' Clears Emails, Ratings, MockDraft, FantasyGuide, Rookies, TopRookies and SeasonPrev so
        ' the new season starts with these lists empty.
        Recordset = Database.OpenRecordset("Emails")
        Do Until Recordset.EOF
            Recordset.Delete()
            Recordset.MoveNext()
        Loop
        Recordset.Close()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(Recordset)


        Recordset = Database.OpenRecordset("Ratings")
        Do Until Recordset.EOF
            Recordset.Delete()
            Recordset.MoveNext()
        Loop
        Recordset.Close()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(Recordset)
        'reset mock draft~2.3.3~
        Recordset = Database.OpenRecordset("MockDraft")
        Do Until Recordset.EOF
            Recordset.Delete()
            Recordset.MoveNext()
        Loop
        Recordset.Close()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(Recordset)
        'reset fantasy guide~2.4.2~
        Recordset = Database.OpenRecordset("FantasyGuide")
        Do Until Recordset.EOF
            Recordset.Delete()
            Recordset.MoveNext()
        Loop

        Recordset.Close()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(Recordset)


        Recordset = Database.OpenRecordset("Rookies")
        Do Until Recordset.EOF
            Recordset.Delete()
            Recordset.MoveNext()
        Loop
        Recordset.Close()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(Recordset)


        Recordset = Database.OpenRecordset("TopRookies")
        Do Until Recordset.EOF
            Recordset.Delete()
            Recordset.MoveNext()
        Loop
        Recordset.Close()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(Recordset)


        Recordset = Database.OpenRecordset("SeasonPrev")
        Do Until Recordset.EOF
            Recordset.Delete()
            Recordset.MoveNext()
        Loop
        Recordset.Close()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(Recordset)

        Database.Close()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(Database)

        'delete extra bbg files from previous season
        If fileExists(My.Application.Info.DirectoryPath & "\saves\" & League.GetSaveName(0) & "\logs\*.bbg") Then
            Kill(My.Application.Info.DirectoryPath & "\saves\" & League.GetSaveName(0) & "\logs\*.bbg")
        End If

        iIncrements = iIncrements + 1
        frmPopup.MoveBar()

        'User coach rosters to reset~R-701~
        For x = 1 To NonPlayerList.Count
            ' Each human-controlled non-player has a .coa file named First_Last in the saves
            ' folder. Its Emails, Calls and Scouted tables are emptied, and the file is closed
            ' before the next human is handled.
            If NonPlayerList.Item(x).IsHuman Then
                DAODBEngine_definst.SetOption(DAO.SetOptionEnum.dbMaxLocksPerFile, 15000)
                ' The file name is built from the current first and last name, so a renamed human
                ' coach maps to a different file.
                Database = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\" & NonPlayerList.Item(x).GetFirstName & "_" & NonPlayerList.Item(x).GetLastName & ".coa", True, False, ";pwd=YOUR_DB_PASSWORD")

                Recordset = Database.OpenRecordset("Emails")
                Do Until Recordset.EOF
                    Recordset.Delete()
                    Recordset.MoveNext()
                Loop
                Recordset.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(Recordset)

                Recordset = Database.OpenRecordset("Calls")
                Do Until Recordset.EOF
                    Recordset.Delete()
                    Recordset.MoveNext()
                Loop
                Recordset.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(Recordset)


                Recordset = Database.OpenRecordset("Scouted")
                Do Until Recordset.EOF
                    Recordset.Delete()
                    Recordset.MoveNext()
                Loop
                Recordset.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(Recordset)

                Database.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(Database)

            End If
        Next

        'season records, stats, standings and aging
        sbEndSeasonStats()
        ' One progress step follows each year-end step.
        iIncrements = iIncrements + 1
        frmPopup.MoveBar()
        SaveStats()
        iIncrements = iIncrements + 1
        frmPopup.MoveBar()
        ISaveNewStandings()
        iIncrements = iIncrements + 1
        frmPopup.MoveBar()
        IAdjustAgeBasedSkillSets()
        iIncrements = iIncrements + 1
        frmPopup.MoveBar()
        'reset TransactionList
        TransactionList = Nothing
        TransactionList = New clsTransactionList
        AwardList = Nothing
        AwardList = New clsAwardList
        'reset SuggestionList~R-704~
        SuggestionList = Nothing
        SuggestionList = New clsSuggestionList

        ' Retirements run before coach moves and rookie generation. Slots freed by retiring
        ' players are then open when ProcessRookies adds the new class.
        ProcessRetirements()
        iIncrements = iIncrements + 1
        frmPopup.MoveBar()
        Mgr_Coach_moves()
        iIncrements = iIncrements + 1
        frmPopup.MoveBar()
        ProcessRookies()
        iIncrements = iIncrements + 1
        frmPopup.MoveBar()
        'foreign cup places and budgets
        If Not League.IgnoreForeign Then SetCupQualifiersAndBudgets()

        ' This step counts even when the foreign step does not run.
        iIncrements = iIncrements + 1
        frmPopup.MoveBar()

        ' The popup is closed only after every step has run, including the optional foreign step.
        frmPopup.Close()

    End Sub

End Class
