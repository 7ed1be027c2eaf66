' Removes a player from a team, in one of two ways. ArchiveRelease handles a release: it logs a
' transaction in TransactionList and a row in the Transactions table of the working save file,
' then clears the player from the team's depth chart, roster and sub grid. It also moves his
' remaining contract into cut salary according to League.FinanceModel, and may move him to the
' affiliate on a one-year deal. AIArchiveRelease strips the player from both the team and its
' affiliate and sets a cap hold, then builds a clsFA entry and adds it to FAList. That entry holds
' a willingness score for each team plus salary and years demands. AIFAOffers picks the offer
' routine by finance model. All three work only through the shared PlayerList, TeamList,
' NonPlayerList, League, TransactionList and FAList state, and Player is an index into PlayerList.
Partial Module modProcesses

    'Added in v0043
    'modified in v2040

#Region "Processing Archived/Released Players"

    'This functions is used when a player is archived/released
    Private Sub ArchiveRelease(ByVal Player As Short)

        ' DAO objects for the working save file; each is closed and released with ReleaseComObject
        ' once the Transactions row is written, so no COM reference is left holding the file.
        Dim WorkDatabase As DAO.Database
        Dim WorkRecordset As DAO.Recordset
        ' ActionString is the short text shown in the in-memory transaction log, while the longer
        ' "Released by the ..." text goes to the database row.
        Dim ActionString As String
        ' PlayerTeam keeps the team the player is leaving, because TeamID is overwritten near the
        ' end and every roster and salary step before that needs the original team.
        Dim PlayerTeam As Short
        Dim TransObj As New clsTransaction
        Dim PositionString As String

        'get some info about this
        PlayerTeam = PlayerList.Item(Player).TeamID

        ActionString = ""
        PositionString = ""

        ' Positions 1 to 5 map to PG, SG, SF, PF and C; any other value leaves PositionString
        ' empty, so the action text then ends with "release " and no name.
        If PlayerList.Item(Player).Position = 1 Then
            PositionString = "PG " & PlayerList.Item(Player).GetFirstName & " " & PlayerList.Item(Player).GetLastName
        ElseIf PlayerList.Item(Player).Position = 2 Then
            PositionString = "SG " & PlayerList.Item(Player).GetFirstName & " " & PlayerList.Item(Player).GetLastName
        ElseIf PlayerList.Item(Player).Position = 3 Then
            PositionString = "SF " & PlayerList.Item(Player).GetFirstName & " " & PlayerList.Item(Player).GetLastName
        ElseIf PlayerList.Item(Player).Position = 4 Then
            PositionString = "PF " & PlayerList.Item(Player).GetFirstName & " " & PlayerList.Item(Player).GetLastName
        ElseIf PlayerList.Item(Player).Position = 5 Then
            PositionString = "C " & PlayerList.Item(Player).GetFirstName & " " & PlayerList.Item(Player).GetLastName
        End If

        ' For example, a team named Hawks releasing a center gives "Hawks release C" followed by
        ' the player's first and last name.
        ActionString = TeamList.Item(PlayerTeam).GetTeamName & " release " & PositionString
    
        'Create transaction
        TransObj.GameDate = League.GameDate
        ' The transaction is stamped with League.TeamLoaded rather than PlayerTeam, so its team
        ' field is the loaded team even if the released player belonged to another team.
        TransObj.TeamID = League.TeamLoaded
        TransObj.Season = League.SeasonID
        TransObj.SetAction(ActionString)
        TransactionList.Add(TransObj)
        TransObj = Nothing

        'Make sure that there are at least 15 seconds to open database
        '(bug in DB engine causes it to crash when exactly 10 seconds
        ' trying to commit a db update)
        DAODBEngine_definst.SetOption(62, 15000)

            'Create working database
            WorkDatabase = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", True, False)

            ' The row is written straight into the Transactions table of saves\working.pbb under
            ' the application folder; OpenDatabase is called with exclusive True and read-only
            ' False.
            WorkRecordset = WorkDatabase.OpenRecordset("Transactions")

            'Create New New Records
            WorkRecordset.AddNew()
            ' The database row stores UniqueID, whereas every roster, depth chart and sub grid
            ' check below compares against PlayerID.
            WorkRecordset.Fields("PlayerID").Value = PlayerList.Item(Player).UniqueID
            WorkRecordset.Fields("PlayerName").Value = PlayerList.Item(Player).GetFirstName & " " & PlayerList.Item(Player).GetLastName
            WorkRecordset.Fields("Day").Value = League.GameDate
            WorkRecordset.Fields("Season").Value = League.SeasonID
            ' ConvertDate turns the numeric game date into text for the message, while the Day
            ' field keeps the raw League.GameDate value.
            WorkRecordset.Fields("Transaction").Value = "Released by the " & TeamList.Item(PlayerTeam).GetTeamName & " (" & ConvertDate(League.GameDate) & ")"
            WorkRecordset.Fields("TeamID").Value = PlayerTeam

            ' Update commits the AddNew buffer; the recordset must be closed before the database
            ' that owns it.
            WorkRecordset.Update(DAO.UpdateTypeEnum.dbUpdateRegular, False)
            WorkRecordset.Close()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(WorkRecordset)
            WorkDatabase.Close()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(WorkDatabase)

        Dim i, j As Short
        For i = 1 To 15
            ' The 15 depth chart slots are cleared in place with 0 and are not shifted, so gaps
            ' are left where the player stood.
            If TeamList.Item(PlayerTeam).GetDepthChart(i) = PlayerList.Item(Player).PlayerID Then
                TeamList.Item(PlayerTeam).SetDepthChart(0, i)
            End If
        Next i

        'remove from depth chart
        For i = 1 To 20
            ' The 20-slot current player list is kept packed; for example, if the player sits in
            ' slot 5, slots 6 to 20 move down to 5 to 19 and slot 20 becomes 0. Setting i to 20
            ' ends the outer loop after the first match.
            If TeamList.Item(PlayerTeam).GetCurrentPlayers(i) = PlayerList.Item(Player).PlayerID Then
                'remove from depth chart, then reorder depth chart
                'to unhighlight that position
                For j = i To 19
                    TeamList.Item(PlayerTeam).SetCurrentPlayers(TeamList.Item(PlayerTeam).GetCurrentPlayers(j + 1), j)
                Next j
                'now completely wipe out last element in depth chart
                TeamList.Item(PlayerTeam).SetCurrentPlayers(0, 20)
                'exit the patient loop early
                i = 20
            End If
        Next i

        'adjust number of players on that team
        TeamList.Item(PlayerTeam).NumPlayers = TeamList.Item(PlayerTeam).NumPlayers - 1
        ' This runs before Inactive is reset to False near the end; otherwise the team's inactive
        ' count would not be lowered.
        If PlayerList.Item(Player).Inactive = True Then
            TeamList.Item(PlayerTeam).NumInactive = TeamList.Item(PlayerTeam).NumInactive - 1
        End If

        'move remaining salary to cut salary
        For i = 1 To 7
            ' Under finance model 0, every one of the 7 contract years is added in full to
            ' TotalCutSalary and to the matching year of the cut salary table, and the player's
            ' contract year and option type are zeroed.
            If League.FinanceModel = 0 Then
                TeamList.Item(PlayerTeam).TotalCutSalary = TeamList.Item(PlayerTeam).TotalCutSalary + PlayerList.Item(Player).GetContractYear(i)
                TeamList.Item(PlayerTeam).SetCutSalary(TeamList.Item(PlayerTeam).GetCutSalary(i) + PlayerList.Item(Player).GetContractYear(i), i)
                PlayerList.Item(Player).SetContractYear(0, i)
                PlayerList.Item(Player).SetOptionType(0, i)
            ElseIf League.FinanceModel = 1 Then
                If i > 1 Then
                    ' Under finance model 1, years 2 to 7 are half charged as cut salary, rounded
                    ' down by Int; for example, 1,000,001 in year 3 adds 500,000 to both
                    ' TotalCutSalary and cut salary year 3. For any other model this loop changes
                    ' nothing and the contract years stay as they are.
                    TeamList.Item(PlayerTeam).TotalCutSalary = TeamList.Item(PlayerTeam).TotalCutSalary + Int(PlayerList.Item(Player).GetContractYear(i) / 2)
                    TeamList.Item(PlayerTeam).SetCutSalary(TeamList.Item(PlayerTeam).GetCutSalary(i) + Int(PlayerList.Item(Player).GetContractYear(i) / 2), i)
                Else
                    'subtract this year's salary from team salary
                    TeamList.Item(PlayerTeam).TeamSalary = TeamList.Item(PlayerTeam).TeamSalary - PlayerList.Item(Player).GetContractYear(1)
                    ' Year 1 under model 1 is not cut salary: it leaves TeamSalary, and CapStatus
                    ' is recomputed as the league cap minus the new team salary. For example, a
                    ' cap of 50,000,000 and a salary of 48,000,000 after the drop gives 2,000,000.
                    TeamList.Item(PlayerTeam).CapStatus = League.SalaryCap - TeamList.Item(PlayerTeam).TeamSalary
                End If
                'erase player year information if this player will be gone
                PlayerList.Item(Player).SetContractYear(0, i)
                ' Model 1 zeroes each year, including year 1, only after that year's amount has
                ' been charged above, because the charge reads GetContractYear before the reset.
                PlayerList.Item(Player).SetOptionType(0, i)
            End If
        Next i

        'remove from sub grid
        For i = 1 To 5
            ' The sub grid is 5 rows by 26 columns; each cell holding this PlayerID is set to 0 in
            ' place.
            For j = 1 To 26
                If TeamList.Item(PlayerTeam).GetSubMatrix(i, j) = PlayerList.Item(Player).PlayerID Then
                    TeamList.Item(PlayerTeam).SetSubMatrix(0, i, j)
                End If
            Next j
        Next i

        'adjust info
        PlayerList.Item(Player).TeamID = 0
        ' With TeamID already 0 here, the player is a free agent unless the affiliate check below
        ' reassigns him.
        PlayerList.Item(Player).ContractValue = 0
        PlayerList.Item(Player).ContractYears = 0
        PlayerList.Item(Player).ContractYearsLeft = 0
        ' This applies only to teams 1 to 32. If the player's PlayerID is found in the 20-slot
        ' list of the team's affiliate (AffilID), he joins that affiliate on a one-year 35,000
        ' contract, with year 1 set to match.
        If PlayerTeam <= 32 Then
            For i = 1 To 20
                ' The affiliate was not touched by the roster removal above, so a player listed on
                ' both keeps his affiliate spot here.
                If TeamList.Item(TeamList.Item(PlayerTeam).AffilID).GetCurrentPlayers(i) = PlayerList.Item(Player).PlayerID Then
                    PlayerList.Item(Player).TeamID = TeamList.Item(PlayerTeam).AffilID
                    'D-league players make 35k
                    PlayerList.Item(Player).ContractValue = 35000
                    PlayerList.Item(Player).ContractYears = 1
                    PlayerList.Item(Player).ContractYearsLeft = 1
                    PlayerList.Item(Player).SetContractYear(35000, 1)
                End If
            Next i
        End If
        ' These resets come last, after the inactive count and contract steps above have read the
        ' old values.
        PlayerList.Item(Player).Inactive = False
        PlayerList.Item(Player).Exception = False
        PlayerList.Item(Player).BirdYears = 0
        ' LastTeamID keeps the team the player left, even when he has just been placed on the
        ' affiliate.
        PlayerList.Item(Player).LastTeamID = PlayerTeam

    End Sub

#End Region

#Region "Archiving/Releasing AI Players"

    'This function adds players to the FA list that AI Teams are going to release

    Private Sub AIArchiveRelease(ByVal Player As Short)

        ' TeamCounter builds the willingness score of one team at a time, and j and k serve as the
        ' inner index and the random roll.
        Dim i, j, k, TeamCounter As Short
        Dim TeamMaker As New clsFA
        Dim TempMaxCutoff As Short

        ' TempMaxCutoff is the last team index scored below: 120 when foreign teams count,
        ' otherwise League.NumTeams. With the smaller cutoff the loop ends before it ever reaches
        ' the jump to index 49.
        If League.IgnoreForeign = False Then
            TempMaxCutoff = 120
        Else
            TempMaxCutoff = League.NumTeams
        End If

        'update depth chart
        For i = 1 To 15
            ' Unlike ArchiveRelease, this clears the player from both his team's and its
            ' affiliate's depth charts in the same pass. The affiliate is found through the
            ' player's TeamID, which is still set at this point.
            If TeamList.Item(PlayerList.Item(Player).TeamID).GetDepthChart(i) = PlayerList.Item(Player).PlayerID Then
                TeamList.Item(PlayerList.Item(Player).TeamID).SetDepthChart(0, i)
            End If
            If TeamList.Item(TeamList.Item(PlayerList.Item(Player).TeamID).AffilID).GetDepthChart(i) = PlayerList.Item(Player).PlayerID Then
                TeamList.Item(TeamList.Item(PlayerList.Item(Player).TeamID).AffilID).SetDepthChart(0, i)
            End If
        Next i

        'remove from depth chart
        For i = 1 To 20
            ' The count drops only when the player is actually found in the 20-slot list, and the
            ' list is packed as in ArchiveRelease.
            If TeamList.Item(PlayerList.Item(Player).TeamID).GetCurrentPlayers(i) = PlayerList.Item(Player).PlayerID Then
                'remove from depth chart, then reorder depth chart
                'to unhighlight that position
                'adjust number of players on that team
                TeamList.Item(PlayerList.Item(Player).TeamID).NumPlayers = TeamList.Item(PlayerList.Item(Player).TeamID).NumPlayers - 1
                If PlayerList.Item(Player).Inactive = True Then
                    TeamList.Item(PlayerList.Item(Player).TeamID).NumInactive = TeamList.Item(PlayerList.Item(Player).TeamID).NumInactive - 1
                End If
                For j = i To 19
                    TeamList.Item(PlayerList.Item(Player).TeamID).SetCurrentPlayers(TeamList.Item(PlayerList.Item(Player).TeamID).GetCurrentPlayers(j + 1), j)
                Next j
                'now completely wipe out last element in depth chart
                TeamList.Item(PlayerList.Item(Player).TeamID).SetCurrentPlayers(0, 20)
                'exit the patient loop early
                i = 20
            End If
        Next i
        'remove from depth chart
        For i = 1 To 20
            ' For the affiliate only NumPlayers is lowered; its NumInactive is left unchanged.
            If TeamList.Item(TeamList.Item(PlayerList.Item(Player).TeamID).AffilID).GetCurrentPlayers(i) = PlayerList.Item(Player).PlayerID Then
                'remove from depth chart, then reorder depth chart
                'to unhighlight that position
                TeamList.Item(TeamList.Item(PlayerList.Item(Player).TeamID).AffilID).NumPlayers = TeamList.Item(TeamList.Item(PlayerList.Item(Player).TeamID).AffilID).NumPlayers - 1
                For j = i To 19
                    TeamList.Item(TeamList.Item(PlayerList.Item(Player).TeamID).AffilID).SetCurrentPlayers(TeamList.Item(TeamList.Item(PlayerList.Item(Player).TeamID).AffilID).GetCurrentPlayers(j + 1), j)
                Next j
                'now completely wipe out last element in depth chart
                TeamList.Item(TeamList.Item(PlayerList.Item(Player).TeamID).AffilID).SetCurrentPlayers(0, 20)
                'exit the patient loop early
                i = 20
            End If
        Next i

        'remove from sub grid
        For i = 1 To 5
            For j = 1 To 26
                ' Both the team's and the affiliate's 5 by 26 sub grids are cleared in one pass.
                If TeamList.Item(PlayerList.Item(Player).TeamID).GetSubMatrix(i, j) = PlayerList.Item(Player).PlayerID Then
                    TeamList.Item(PlayerList.Item(Player).TeamID).SetSubMatrix(0, i, j)
                End If
                If TeamList.Item(TeamList.Item(PlayerList.Item(Player).TeamID).AffilID).GetSubMatrix(i, j) = PlayerList.Item(Player).PlayerID Then
                    TeamList.Item(TeamList.Item(PlayerList.Item(Player).TeamID).AffilID).SetSubMatrix(0, i, j)
                End If
            Next j
        Next i

        'adjust info
        'Carry cap hold if the player will be back at end of training camp
        TeamList.Item(PlayerList.Item(Player).TeamID).TeamSalary = TeamList.Item(PlayerList.Item(Player).TeamID).TeamSalary - PlayerList.Item(Player).GetContractYear(1)

        ' The year-1 salary has just been removed from the team, and LastTeamID must be copied
        ' before TeamID becomes 0. The cap hold added back below, and the loyalty checks in the
        ' scoring loop, all use LastTeamID.
        PlayerList.Item(Player).LastTeamID = PlayerList.Item(Player).TeamID
        PlayerList.Item(Player).TeamID = 0
        PlayerList.Item(Player).CanBeExtended = False

        ' Under model 0, year 1 becomes a cap hold scaled by Bird years: 120% below 2 years, 130%
        ' at 2, and 150% at 3 or more. For example, 2,000,000 becomes 3,000,000 at 150%, and that
        ' figure is then added back to the last team's salary. Under any other model year 1 is 0,
        ' so the team only loses the old amount.
        If League.FinanceModel = 0 Then
            If PlayerList.Item(Player).BirdYears >= 3 Then
                ' The 250% hold needs all three conditions: exactly 4 Bird years, the rookie
                ' option taken, and GetExperience(1) equal to 4. For example, 1,000,000 becomes
                ' 2,500,000.
                If PlayerList.Item(Player).BirdYears = 4 And PlayerList.Item(Player).RookieOptionTaken = True And PlayerList.Item(Player).GetExperience(1) = 4 Then
                    'set contract year to a full 250%
                    PlayerList.Item(Player).SetContractYear(Int(PlayerList.Item(Player).GetContractYear(1) * 2.5), 1)
                    PlayerList.Item(Player).SetOptionType(0, 1)
                Else
                    'set contract year to a full 150%
                    PlayerList.Item(Player).SetContractYear(Int(PlayerList.Item(Player).GetContractYear(1) * 1.5), 1)
                    PlayerList.Item(Player).SetOptionType(0, 1)
                End If
            ElseIf PlayerList.Item(Player).BirdYears = 2 Then
                'set contract year to a full 130%
                PlayerList.Item(Player).SetContractYear(Int(PlayerList.Item(Player).GetContractYear(1) * 1.3), 1)
                PlayerList.Item(Player).SetOptionType(0, 1)
            Else
                'set contract year to a full 120%
                PlayerList.Item(Player).SetContractYear(Int(PlayerList.Item(Player).GetContractYear(1) * 1.2), 1)
                PlayerList.Item(Player).SetOptionType(0, 1)
            End If
        Else
            'set contract year to 0
            PlayerList.Item(Player).SetContractYear(0, 1)
            PlayerList.Item(Player).SetOptionType(0, 1)
        End If

        'give last team the salary
        TeamList.Item(PlayerList.Item(Player).LastTeamID).TeamSalary = TeamList.Item(PlayerList.Item(Player).LastTeamID).TeamSalary + PlayerList.Item(Player).GetContractYear(1)

        ' TeamMaker is the free agent record that is filled in below and then added to FAList;
        ' BestOffer starts at 0.
        TeamMaker = New clsFA
        TeamMaker.PlayerID = PlayerList.Item(Player).PlayerID
        TeamMaker.BestOffer = 0

        'determine views on each team
        For i = 1 To TempMaxCutoff
            'skip to national teams
            If i = League.NumTeams + 1 Then
                ' When foreign teams count, indices just past NumTeams jump to 49. For example,
                ' with 30 teams, scoring runs over 1 to 30 and then 49 to 120.
                i = 49
            End If
            ' The score is rebuilt from 0 for each team, and that team's salary, years, total, 7
            ' yearly offers, option offers and exception flag are cleared before scoring.
            TeamCounter = 0

            'determine views
            TeamMaker.SetAvgSalary(0, i)
            TeamMaker.SetSalaryYears(0, i)
            TeamMaker.SetTotalSalary(0, i)
            For j = 1 To 7
                TeamMaker.SetSalaryOffer(0, i, j)
                TeamMaker.SetOptionOffer(0, i, j)
            Next j
            TeamMaker.SetException(False, i)

            'GM Personality starts in here

            'determine viewpoints
            k = Int(Rnd() * 100) + 1

            'first determine GM personality effects
            If TeamList.Item(i).GMID = 0 Then
            ElseIf NonPlayerList.Item(TeamList.Item(i).GMID).Personality >= 9 Then
                'loose GM
                If k <= 5 Then
                    ' k is a roll from 1 to 100, so a GM with personality 9 or more gives +2 in 5
                    ' of 100 cases and +1 otherwise. A team with GMID 0 gets no personality
                    ' effect.
                    TeamCounter = 2
                Else
                    TeamCounter = 1
                End If
            ElseIf NonPlayerList.Item(TeamList.Item(i).GMID).Personality >= 7 Then
                'likes risks, sign young guys
                TeamCounter = 1
            ElseIf NonPlayerList.Item(TeamList.Item(i).GMID).Personality >= 4 Then
                'neutral
                TeamCounter = 0
            ElseIf NonPlayerList.Item(TeamList.Item(i).GMID).Personality >= 2 Then
                '-1 to willplay
                TeamCounter = -1
            ElseIf NonPlayerList.Item(TeamList.Item(i).GMID).Personality = 1 Then
                '-1 or -2 to willplay
                If k <= 5 Then
                    ' Personality exactly 1 mirrors the loose GM: -2 in 5 of 100 rolls and -1
                    ' otherwise; personality 4 to 6 is neutral.
                    TeamCounter = -2
                Else
                    TeamCounter = -1
                End If
            End If

            'check for bird years
            If PlayerList.Item(Player).LastTeamID = i Then
                'determine team loyalty
                If PlayerList.Item(Player).Loyalty >= 80 Then
                    'loyal to this system
                    TeamCounter = TeamCounter + 2
                ElseIf PlayerList.Item(Player).Loyalty >= 60 Then
                    'mildly loyal
                    TeamCounter = TeamCounter + 1
                End If

                'check for greed
                If PlayerList.Item(Player).Greed >= 80 Then
                    'considered very greedy
                    If PlayerList.Item(Player).BirdYears >= 3 Then
                        'always try to max out
                        TeamCounter = TeamCounter + 3
                    ElseIf TeamList.Item(i).CapStatus >= League.GetLeagueMax(PlayerList.Item(Player).GetExperience(1)) * 0.9 Then
                        'tries to max
                        TeamCounter = TeamCounter + 3
                    Else
                        'not enough cap space to max
                        TeamCounter = TeamCounter - 3
                    End If
                ElseIf PlayerList.Item(Player).Greed >= 60 Then
                    'greedy
                    If PlayerList.Item(Player).BirdYears >= 3 Then
                        'still try to max out
                        TeamCounter = TeamCounter + 2
                    ElseIf TeamList.Item(i).CapStatus >= League.GetLeagueMax(PlayerList.Item(Player).GetExperience(1)) * 0.8 Then
                        'tries to max out
                        TeamCounter = TeamCounter + 2
                    Else
                        'not enough cap space to max
                        TeamCounter = TeamCounter - 2
                    End If
                ElseIf PlayerList.Item(Player).Greed >= 40 Then
                    'thinks of the team more
                    If PlayerList.Item(Player).BirdYears >= 3 Then
                        'always try to max out
                        TeamCounter = TeamCounter + 1
                    ElseIf TeamList.Item(i).CapStatus >= League.GetLeagueMax(PlayerList.Item(Player).GetExperience(1)) * 0.7 Then
                        'tries to max
                        TeamCounter = TeamCounter + 1
                    Else
                        'not enough cap space to max
                        TeamCounter = TeamCounter - 1
                    End If
                Else
                    'considers his team the most
                    TeamCounter = TeamCounter + 1
                End If

                'adjust based on attitude
                If PlayerList.Item(Player).AttitudeC < 10 Or PlayerList.Item(Player).AttitudeT < 10 Or PlayerList.Item(Player).AttitudeO < 10 Then
                    ' For the team he just left, the player's loyalty (+2 at 80 or more, +1 at 60
                    ' to 79) and greed both count. A low attitude on any of the three axes
                    ' overwrites the whole score with -10. For other teams, the Else branch uses
                    ' the same cap fractions, but an unused mid-level exception, and at the lowest
                    ' greed band a low exception, can stand in for cap room.
                    TeamCounter = -10
                End If
            Else
                'personality effects for other teams
                'check for greed
                If PlayerList.Item(Player).Greed >= 80 Then
                    'considered very greedy
                    If TeamList.Item(i).CapStatus >= League.GetLeagueMax(PlayerList.Item(Player).GetExperience(1)) * 0.9 Then
                        'tries to max
                        TeamCounter = TeamCounter + 3
                    Else
                        'not enough cap space
                        If TeamList.Item(i).UsedMidException = False Then
                            'can use MLE to sign
                            TeamCounter = TeamCounter + 2
                        Else
                            'can't sign two year guy
                            TeamCounter = TeamCounter - 2
                        End If
                    End If
                ElseIf PlayerList.Item(Player).Greed >= 60 Then
                    'greedy
                    If TeamList.Item(i).CapStatus >= League.GetLeagueMax(PlayerList.Item(Player).GetExperience(1)) * 0.8 Or TeamList.Item(i).UsedMidException = False Then
                        'will try for this guy
                        TeamCounter = TeamCounter + 2
                    Else
                        'cant try for this guy
                        TeamCounter = TeamCounter - 2
                    End If
                ElseIf PlayerList.Item(Player).Greed >= 40 Then
                    'thinks of the team more
                    If TeamList.Item(i).CapStatus >= League.GetLeagueMax(PlayerList.Item(Player).GetExperience(1)) * 0.7 Or TeamList.Item(i).UsedMidException = False Then
                        'tries to max
                        TeamCounter = TeamCounter + 1
                    Else
                        'not enough cap space to max
                        TeamCounter = TeamCounter - 1
                    End If
                ElseIf PlayerList.Item(Player).Greed >= 20 Then
                    'T he most
                    If TeamList.Item(i).CapStatus >= League.GetLeagueMax(PlayerList.Item(Player).GetExperience(1)) * 0.6 Or TeamList.Item(i).UsedMidException = False Or TeamList.Item(i).UsedLowException = False Then
                        'tries to max
                        TeamCounter = TeamCounter + 1
                    Else
                        'not enough cap space to max
                        TeamCounter = TeamCounter - 1
                    End If
                Else
                    'no effect
                    TeamCounter = TeamCounter + 1
                End If
            End If

            'check for winning
            If PlayerList.Item(Player).PlayForWinner >= 80 Then
                'heavy effect
                If TeamList.Item(i).WinPct >= 600 Then
                    ' With PlayForWinner at 80 or more, a team's WinPct scores +2 at 600 or above,
                    ' +1 from 500 to 599, -1 from 400 to 499, and -2 below 400.
                    TeamCounter = TeamCounter + 2
                ElseIf TeamList.Item(i).WinPct >= 500 Then
                    TeamCounter = TeamCounter + 1
                ElseIf TeamList.Item(i).WinPct >= 400 Then
                    TeamCounter = TeamCounter - 1
                ElseIf TeamList.Item(i).WinPct < 400 Then
                    TeamCounter = TeamCounter - 2
                End If
            ElseIf PlayerList.Item(Player).PlayForWinner >= 60 Then
                'mod effect
                If TeamList.Item(i).WinPct >= 600 Then
                    TeamCounter = TeamCounter + 1
                ElseIf TeamList.Item(i).WinPct >= 500 Then
                    TeamCounter = TeamCounter + 0
                ElseIf TeamList.Item(i).WinPct >= 400 Then
                    TeamCounter = TeamCounter - 0
                ElseIf TeamList.Item(i).WinPct < 400 Then
                    ' The 60 to 79 band moves only the extremes: +1 at 600 or above and -1 below
                    ' 400, while the +0 and -0 branches leave the score unchanged.
                    TeamCounter = TeamCounter - 1
                End If
            ElseIf PlayerList.Item(Player).PlayForWinner >= 40 Then
                'small effect
                If TeamList.Item(i).WinPct >= 600 Then
                    TeamCounter = TeamCounter + 1
                ElseIf TeamList.Item(i).WinPct >= 500 Then
                    TeamCounter = TeamCounter + 0
                ElseIf TeamList.Item(i).WinPct >= 400 Then
                    TeamCounter = TeamCounter - 0
                ElseIf TeamList.Item(i).WinPct < 300 Then
                    ' In the 40 to 59 band the penalty needs WinPct below 300, so WinPct from 300
                    ' to 399 matches no branch and gives no change.
                    TeamCounter = TeamCounter - 1
                End If
            ElseIf PlayerList.Item(Player).PlayForWinner >= 20 Then
                'very small effect
                If TeamList.Item(i).WinPct >= 600 Then
                    TeamCounter = TeamCounter + 1
                ElseIf TeamList.Item(i).WinPct < 200 Then
                    ' The 20 to 39 band reacts only at the ends, above 599 or below 200, and
                    ' players under 20 add 1 to every team.
                    TeamCounter = TeamCounter - 1
                End If
            Else
                'no effect
                TeamCounter = TeamCounter + 1
            End If

            'check for playing time
            If PlayerList.Item(Player).PlayingTime >= 80 Then
                'very important
                If PlayerList.Item(Player).Credits >= TeamList.Item(i).GetDepthChart(PlayerList.Item(Player).Position) Then
                    ' The player's Credits are compared with the value in the team's depth chart
                    ' slot indexed by his Position. Meeting or beating it adds 2 when PlayingTime
                    ' is 80 or more; falling short takes 2 away.
                    TeamCounter = TeamCounter + 2
                Else
                    'not enough playing time
                    TeamCounter = TeamCounter - 2
                End If
            ElseIf PlayerList.Item(Player).PlayingTime >= 60 Then
                'somewhat important
                If PlayerList.Item(Player).Credits >= TeamList.Item(i).GetDepthChart(PlayerList.Item(Player).Position) Then
                    TeamCounter = TeamCounter + 1
                Else
                    'not enough playing time
                    TeamCounter = TeamCounter - 1
                End If
            ElseIf PlayerList.Item(Player).PlayingTime >= 40 Then
                'somewhat important
                If PlayerList.Item(Player).Credits >= TeamList.Item(i).GetDepthChart(PlayerList.Item(Player).Position) Then
                    ' In the 40 to 59 band only a gain is possible, and below 40 every team gets
                    ' +1.
                    TeamCounter = TeamCounter + 1
                End If
            Else
                TeamCounter = TeamCounter + 1
            End If

            If TeamCounter < 0 Then
                ' Negative scores are floored at 0 here, and this includes the -10 set by a low
                ' attitude, since it was applied earlier. Only the -10 set by the country checks
                ' below survives as a negative score.
                TeamCounter = 0
            End If


            'check for foreign
            If i <= 32 Then
                'shift for foreign
                If PlayerList.Item(Player).Country > 1 And PlayerList.Item(Player).GetExperience(1) = 0 And PlayerList.Item(Player).DraftRound = 0 Then
                    ' Teams 1 to 32 are closed to a foreign player (Country above 1) who has 0
                    ' experience and was never drafted (DraftRound 0).
                    TeamCounter = -10
                End If
            Else
                'nat teams
                If PlayerList.Item(Player).Country <> 1 And PlayerList.Item(Player).Country <> TeamList.Item(i).Country Then
                    ' National teams shut out a player from another foreign country. A player with
                    ' Country 1 keeps half his score, rounded down; for example, 5 becomes
                    ' Int(2.5), which is 2.
                    TeamCounter = -10
                ElseIf PlayerList.Item(Player).Country = 1 Then
                    TeamCounter = Int(TeamCounter / 2)
                End If
            End If

            ' The finished score is stored per team index, so skipped indices keep whatever clsFA
            ' holds by default.
            TeamMaker.SetWillPlayFor(TeamCounter, i)
        Next i

        ' Salary demand is set by Credits tier. At 1950 or more it is the league max for the
        ' player's experience, and at 1770 or more and 1600 or more it is 95% and 90% of that max,
        ' rounded down to the nearest hundred.
        If PlayerList.Item(Player).Credits >= 1950 Then
            'great player
            TeamMaker.SalaryDemand = League.GetLeagueMax(PlayerList.Item(Player).GetExperience(1))
        ElseIf PlayerList.Item(Player).Credits >= 1770 Then
            'good player
            TeamMaker.SalaryDemand = Int(League.GetLeagueMax(PlayerList.Item(Player).GetExperience(1)) * 0.95 / 100) * 100
        ElseIf PlayerList.Item(Player).Credits >= 1600 Then
            'all-star
            TeamMaker.SalaryDemand = Int(League.GetLeagueMax(PlayerList.Item(Player).GetExperience(1)) * 0.9 / 100) * 100
        ElseIf PlayerList.Item(Player).Credits >= 1250 Then
            'good starter
            If PlayerList.Item(Player).Greed >= 80 Then
                ' Starters of 1250 or more ask Credits times a rate set by greed, from 11,000 down
                ' to 9,000. For example, 1300 Credits with greed 85 gives 14,300,000 before the
                ' league bounds below.
                TeamMaker.SalaryDemand = Int(PlayerList.Item(Player).Credits * 11000)
            ElseIf PlayerList.Item(Player).Greed >= 60 And PlayerList.Item(Player).Greed < 80 Then
                TeamMaker.SalaryDemand = Int(PlayerList.Item(Player).Credits * 10500)
            ElseIf PlayerList.Item(Player).Greed >= 40 And PlayerList.Item(Player).Greed < 60 Then
                TeamMaker.SalaryDemand = Int(PlayerList.Item(Player).Credits * 10000)
            ElseIf PlayerList.Item(Player).Greed >= 20 And PlayerList.Item(Player).Greed < 40 Then
                TeamMaker.SalaryDemand = Int(PlayerList.Item(Player).Credits * 9500)
            ElseIf PlayerList.Item(Player).Greed < 20 Then
                TeamMaker.SalaryDemand = Int(PlayerList.Item(Player).Credits * 9000)
            End If
        ElseIf PlayerList.Item(Player).Credits >= 1085 Then
            'mediocre starter
            If PlayerList.Item(Player).Greed >= 80 Then
                ' Starters of 1085 to 1249 use rates of 8,000 down to 6,000 per Credit. For
                ' example, 1100 Credits with greed 45 gives 7,700,000.
                TeamMaker.SalaryDemand = Int(PlayerList.Item(Player).Credits * 8000)
            ElseIf PlayerList.Item(Player).Greed >= 60 And PlayerList.Item(Player).Greed < 80 Then
                TeamMaker.SalaryDemand = Int(PlayerList.Item(Player).Credits * 7500)
            ElseIf PlayerList.Item(Player).Greed >= 40 And PlayerList.Item(Player).Greed < 60 Then
                TeamMaker.SalaryDemand = Int(PlayerList.Item(Player).Credits * 7000)
            ElseIf PlayerList.Item(Player).Greed >= 20 And PlayerList.Item(Player).Greed < 40 Then
                TeamMaker.SalaryDemand = Int(PlayerList.Item(Player).Credits * 6500)
            ElseIf PlayerList.Item(Player).Greed < 20 Then
                TeamMaker.SalaryDemand = Int(PlayerList.Item(Player).Credits * 6000)
            End If
        ElseIf PlayerList.Item(Player).Credits >= 630 Then
            'Real good bench
            If PlayerList.Item(Player).Greed >= 80 Then
                ' Bench players of 630 to 1084 use rates of 6,000 down to 4,000. For example, 700
                ' Credits with greed 10 gives 2,800,000.
                TeamMaker.SalaryDemand = Int(PlayerList.Item(Player).Credits * 6000)
            ElseIf PlayerList.Item(Player).Greed >= 60 And PlayerList.Item(Player).Greed < 80 Then
                TeamMaker.SalaryDemand = Int(PlayerList.Item(Player).Credits * 5500)
            ElseIf PlayerList.Item(Player).Greed >= 40 And PlayerList.Item(Player).Greed < 60 Then
                TeamMaker.SalaryDemand = Int(PlayerList.Item(Player).Credits * 5000)
            ElseIf PlayerList.Item(Player).Greed >= 20 And PlayerList.Item(Player).Greed < 40 Then
                TeamMaker.SalaryDemand = Int(PlayerList.Item(Player).Credits * 4500)
            ElseIf PlayerList.Item(Player).Greed < 20 Then
                TeamMaker.SalaryDemand = Int(PlayerList.Item(Player).Credits * 4000)
            End If
        ElseIf PlayerList.Item(Player).Credits >= 370 Then
            'mediocre bench
            If PlayerList.Item(Player).Greed >= 80 Then
                ' Players of 370 to 629 use rates of 3,000 down to 2,000, and anything lower asks
                ' 110% of the league minimum, rounded down to the nearest hundred.
                TeamMaker.SalaryDemand = Int(PlayerList.Item(Player).Credits * 3000)
            ElseIf PlayerList.Item(Player).Greed >= 60 And PlayerList.Item(Player).Greed < 80 Then
                TeamMaker.SalaryDemand = Int(PlayerList.Item(Player).Credits * 2750)
            ElseIf PlayerList.Item(Player).Greed >= 40 And PlayerList.Item(Player).Greed < 60 Then
                TeamMaker.SalaryDemand = Int(PlayerList.Item(Player).Credits * 2500)
            ElseIf PlayerList.Item(Player).Greed >= 20 And PlayerList.Item(Player).Greed < 40 Then
                TeamMaker.SalaryDemand = Int(PlayerList.Item(Player).Credits * 2250)
            ElseIf PlayerList.Item(Player).Greed < 20 Then
                TeamMaker.SalaryDemand = Int(PlayerList.Item(Player).Credits * 2000)
            End If
        Else
            'end of bench
            TeamMaker.SalaryDemand = Int(League.GetLeagueMin(PlayerList.Item(Player).GetExperience(1)) * 1.1 / 100) * 100
        End If
        'make sure that we aren't out of the league bounds
        If TeamMaker.SalaryDemand > League.GetLeagueMax(PlayerList.Item(Player).GetExperience(1)) Then
            ' Every demand is then clamped into the league min and max for the player's
            ' experience. For example, a 14,300,000 ask against a 12,000,000 max becomes
            ' 12,000,000.
            TeamMaker.SalaryDemand = League.GetLeagueMax(PlayerList.Item(Player).GetExperience(1))
        ElseIf TeamMaker.SalaryDemand < League.GetLeagueMin(PlayerList.Item(Player).GetExperience(1)) Then
            ' This floor also lifts low products, such as 400 Credits times 2,000, which gives
            ' 800,000, up to the minimum whenever the minimum is higher.
            TeamMaker.SalaryDemand = League.GetLeagueMin(PlayerList.Item(Player).GetExperience(1))
        End If


        'determine years demand
        If PlayerList.Item(Player).Credits >= 2140 Then
            'insanely important
            TeamMaker.YearsDemand = 36 - PlayerList.Item(Player).Age
            ' Years demanded is 36 minus age, clamped to at least 1 and to a cap set by Credits.
            ' For example, a 24-year-old at 1700 Credits gives 12, capped to 6, and a 35-year-old
            ' gives 1.
            If TeamMaker.YearsDemand > 6 Then
                TeamMaker.YearsDemand = 6
            ElseIf TeamMaker.YearsDemand < 1 Then
                TeamMaker.YearsDemand = 1
            End If
        ElseIf PlayerList.Item(Player).Credits >= 1600 Then
            'all-star
            TeamMaker.YearsDemand = 36 - PlayerList.Item(Player).Age
            If TeamMaker.YearsDemand > 6 Then
                TeamMaker.YearsDemand = 6
            ElseIf TeamMaker.YearsDemand < 1 Then
                TeamMaker.YearsDemand = 1
            End If
        ElseIf PlayerList.Item(Player).Credits >= 1250 Then
            'better than average
            TeamMaker.YearsDemand = 36 - PlayerList.Item(Player).Age
            If TeamMaker.YearsDemand > 5 Then
                TeamMaker.YearsDemand = 5
            ElseIf TeamMaker.YearsDemand < 1 Then
                TeamMaker.YearsDemand = 1
            End If
        ElseIf PlayerList.Item(Player).Credits >= 930 Then
            'good starter
            TeamMaker.YearsDemand = 36 - PlayerList.Item(Player).Age
            ' The years cap falls by tier: 5 from 1250, 4 from 930, 3 from 630, and 2 below 630.
            ' The floor of 1 holds at every tier, even for players over 35.
            If TeamMaker.YearsDemand > 4 Then
                TeamMaker.YearsDemand = 4
            ElseIf TeamMaker.YearsDemand < 1 Then
                TeamMaker.YearsDemand = 1
            End If
        ElseIf PlayerList.Item(Player).Credits >= 630 Then
            'mediocre starter
            TeamMaker.YearsDemand = 36 - PlayerList.Item(Player).Age
            If TeamMaker.YearsDemand > 3 Then
                TeamMaker.YearsDemand = 3
            ElseIf TeamMaker.YearsDemand < 1 Then
                TeamMaker.YearsDemand = 1
            End If
        Else
            'bench player
            TeamMaker.YearsDemand = 36 - PlayerList.Item(Player).Age
            If TeamMaker.YearsDemand > 2 Then
                TeamMaker.YearsDemand = 2
            ElseIf TeamMaker.YearsDemand < 1 Then
                TeamMaker.YearsDemand = 1
            End If
        End If

        ' The record enters FAList only after every team score and both demands are set; the offer
        ' routines chosen in AIFAOffers then work from this list.
        FAList.Add(TeamMaker)

    End Sub

#End Region

    ''' <summary>
    ''' Picks the offer routine by finance model. Model 0 uses CPUSignFreeAgentsFullFinance (Bird years and exceptions) and
    ''' any other model uses CPUSignFreeAgents.
    ''' </summary>
    Public Sub AIFAOffers()

        'modified in v2040 to avoid repeating code

        If League.FinanceModel = 0 Then
            ' Model 0 is the same FinanceModel value that turns on Bird-year cap holds and full
            ' cut salary in the two routines above.
            CPUSignFreeAgentsFullFinance()
        Else
            CPUSignFreeAgents()
        End If


    End Sub

End Module
