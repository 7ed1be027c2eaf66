Option Strict Off
Option Explicit On
Partial Public Class frmRoster
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The list bound to cmbPlayer in the strategy panel.
    ''' </summary>
    Private PlayerItems As New ArrayList

    ''' <summary>
    ''' Roster view of the summer roster. chkSummer has already put the summer players into iRosterPIDs, in
    ''' position order; the list is built like the regular one (FillGeneralGrid) but keeps bShowSummer set.
    ''' </summary>
    Private Sub RulesSummer()
        Dim i As Short
        Dim player As clsPlayer

        dtGeneral.Clear()
        For i = 1 To 20
            If iRosterPIDs(i) > 0 Then
                player = PlayerList.Item(iRosterPIDs(i))
                dtGeneral.Rows.Add(player.JerseyNum, ConvertPosition(player.Position), player.GetFirstName & " " & player.GetLastName, player.GetDisplayHeight(), CStr(player.Weight) & " lbs", player.Age, player.GetExperience(1), player.GetCollege(), player.PlayerID, player.Position, player.Height, player.Weight, player.GetLastName)
                player = Nothing
            End If
        Next i

        RatingsGrid.Visible = False
        StatsGrid1.Visible = False
        StatsGrid2.Visible = False
        StatsGrid3.Visible = False
        ContractsGrid.Visible = False
        TeamStatsGrid.Visible = False
        fraStrategies.Visible = False
        ShowStatsTabs(False)
    End Sub

    ''' <summary>
    ''' Ratings view of the regular roster.
    ''' </summary>
    Private Sub RatingsCheck()
        DisplayRatings()
    End Sub

    ''' <summary>
    ''' Fills dtRatings (RatingsGrid) with the current ratings of the players in iRosterPIDs, in iRosterPIDs order.
    ''' </summary>
    Private Sub DisplayRatings()
        Dim i As Short
        Dim endurance As Short

        dtRatings.Clear()
        For i = 1 To 20
            If iRosterPIDs(i) > 0 Then
                With PlayerList.Item(iRosterPIDs(i))
                    ' Stamina on the 10 scale is shown as on the player card.
                    If League.DisplayMode = 0 Then
                        endurance = Int((.Endurance - 80) / 2)
                        If endurance < 1 Then endurance = 1
                    Else
                        endurance = .Endurance
                    End If
                    dtRatings.Rows.Add(ConvertPosition(.Position), .GetFirstName & " " & .GetLastName, .GetFGI(3), .GetFGJ(3), .GetFT(3), .GetScoring(3), .GetPassing(3), .GetHandling(3), .GetOReb(3), .GetDReb(3), .GetDefender(3), .GetBlock(3), .GetSteal(3), .GetDrawFoul(3), .GetDiscipline(3), .GetBballIQ(3), endurance, .PlayerID, .Position, .GetLastName, Format(GetRating(.PlayerID) / 2, "0.0") & "/" & Format(GetRatingPot(.PlayerID) / 2, "0.0"), GetRating(.PlayerID))
                End With
            End If
        Next i

        RatingsGrid.Visible = True
        StatsGrid1.Visible = False
        StatsGrid2.Visible = False
        StatsGrid3.Visible = False
        ContractsGrid.Visible = False
        TeamStatsGrid.Visible = False
        fraStrategies.Visible = False
        ShowStatsTabs(False)
    End Sub

    ''' <summary>
    ''' Stats view of the regular roster.
    ''' </summary>
    Private Sub StatCheck()
        DisplayStats()
    End Sub

    ''' <summary>
    ''' Fills the three stats tables for the players in iRosterPIDs and shows the grid of statsTab.
    ''' statsType 1 is the season (the development league's list for teams 33 to 48), 2 the
    ''' post-season. statsTypeTab 1 shows per-game figures, 2 totals, 3 figures per 48 minutes.
    ''' </summary>
    Private Sub DisplayStats()
        Dim i As Short
        Dim stats As clsStat
        Dim dFactor As Double
        Dim sFormat As String
        Dim dValues(15) As Double

        dtStats1.Clear()
        dtStats2.Clear()
        dtStats3.Clear()

        If statsType = 2 Then
            DummyStatsList = PlayoffStatsList
        ElseIf League.TeamLoaded > 32 And League.TeamLoaded <= 48 Then
            DummyStatsList = DLeagueStatsList
        Else
            DummyStatsList = CurrentStatsList
        End If

        For i = 1 To 20
            If iRosterPIDs(i) > 0 Then
                ' The lists are keyed by CStr(PlayerID); a player with no line in the list (no
                ' post-season games) shows zeros, so every grid lists the whole roster.
                stats = DummyStatsList.Item(CStr(iRosterPIDs(i)))
                If stats Is Nothing Then stats = New clsStat
                ' Counting stats are divided by dFactor: games, 1 for totals, or minutes / 48.
                If statsTypeTab = 2 Then
                    dFactor = 1
                    sFormat = "0"
                ElseIf statsTypeTab = 3 Then
                    dFactor = stats.Minutes / 48
                    sFormat = "0.0"
                Else
                    dFactor = stats.G
                    sFormat = "0.0"
                End If
                If dFactor = 0 Then dFactor = 1

                With stats
                    ' Game by game stats
                    If statsTypeTab = 2 Then dValues(1) = .Minutes Else dValues(1) = .Minutes / IIf(.G > 0, .G, 1)
                    dValues(2) = .Points / dFactor
                    dValues(3) = .ORebs / dFactor
                    dValues(4) = .DRebs / dFactor
                    dValues(5) = (.ORebs + .DRebs) / dFactor
                    dValues(6) = .Assists / dFactor
                    dValues(7) = .Steals / dFactor
                    dValues(8) = .Blocks / dFactor
                    dValues(9) = .Turnovers / dFactor
                    dValues(10) = .Assists / IIf(.Turnovers > 0, .Turnovers, 1)
                    dValues(11) = .Fouls / dFactor
                    dValues(12) = .Charges / dFactor
                    dValues(13) = .Techs / dFactor
                    dtStats1.Rows.Add(PlayerList.Item(iRosterPIDs(i)).GetFirstName & " " & PlayerList.Item(iRosterPIDs(i)).GetLastName, .G, .GS, Format(dValues(1), sFormat), Format(dValues(2), sFormat), Format(dValues(3), sFormat), Format(dValues(4), sFormat), Format(dValues(5), sFormat), Format(dValues(6), sFormat), Format(dValues(7), sFormat), Format(dValues(8), sFormat), Format(dValues(9), sFormat), Format(dValues(10), "0.00"), Format(dValues(11), sFormat), Format(dValues(12), sFormat), Format(dValues(13), sFormat), iRosterPIDs(i), dValues(1), dValues(2), dValues(3), dValues(4), dValues(5), dValues(6), dValues(7), dValues(8), dValues(9), dValues(10), dValues(11), dValues(12), dValues(13), PlayerList.Item(iRosterPIDs(i)).GetLastName)

                    ' Field goal stats: makes and attempts follow the type, percentages do not.
                    dValues(1) = .FGM / dFactor
                    dValues(2) = .FGA / dFactor
                    dValues(3) = .FGM / IIf(.FGA > 0, .FGA, 1)
                    dValues(4) = .FG3PM / dFactor
                    dValues(5) = .FG3PA / dFactor
                    dValues(6) = .FG3PM / IIf(.FG3PA > 0, .FG3PA, 1)
                    dValues(7) = .FTM / dFactor
                    dValues(8) = .FTA / dFactor
                    dValues(9) = .FTM / IIf(.FTA > 0, .FTA, 1)
                    dValues(10) = .FGIM / dFactor
                    dValues(11) = .FGIA / dFactor
                    dValues(12) = .FGIM / IIf(.FGIA > 0, .FGIA, 1)
                    dValues(13) = .FGJM / dFactor
                    dValues(14) = .FGJA / dFactor
                    dValues(15) = .FGJM / IIf(.FGJA > 0, .FGJA, 1)
                    dtStats2.Rows.Add(PlayerList.Item(iRosterPIDs(i)).GetFirstName & " " & PlayerList.Item(iRosterPIDs(i)).GetLastName, Format(dValues(1), sFormat), Format(dValues(2), sFormat), Format(dValues(3), ".000"), Format(dValues(4), sFormat), Format(dValues(5), sFormat), Format(dValues(6), ".000"), Format(dValues(7), sFormat), Format(dValues(8), sFormat), Format(dValues(9), ".000"), Format(dValues(10), sFormat), Format(dValues(11), sFormat), Format(dValues(12), ".000"), Format(dValues(13), sFormat), Format(dValues(14), sFormat), Format(dValues(15), ".000"), iRosterPIDs(i), dValues(1), dValues(2), dValues(3), dValues(4), dValues(5), dValues(6), dValues(7), dValues(8), dValues(9), dValues(10), dValues(11), dValues(12), dValues(13), dValues(14), dValues(15), PlayerList.Item(iRosterPIDs(i)).GetLastName)

                    ' Advanced stats
                    dValues(1) = .OnFloor / dFactor
                    dValues(2) = .OffFloor / dFactor
                    dValues(3) = (.OnFloor - .OffFloor) / dFactor
                    dValues(4) = .DrivesStopped / dFactor
                    dValues(5) = .DrivesFaced / dFactor
                    dValues(6) = .DrivesStopped / IIf(.DrivesFaced > 0, .DrivesFaced, 1)
                    dValues(7) = .TOForced / dFactor
                    dValues(8) = .PointsAllowed / dFactor
                    dValues(9) = .ShotsFaced / dFactor
                    dValues(10) = .PointsAllowed / IIf(.ShotsFaced > 0, .ShotsFaced, 1)
                    dValues(11) = .Touches / dFactor
                    dValues(12) = .Turnovers / IIf(.Touches > 0, .Touches, 1)
                    dValues(13) = .Assists / IIf(.Touches > 0, .Touches, 1)
                    dtStats3.Rows.Add(PlayerList.Item(iRosterPIDs(i)).GetFirstName & " " & PlayerList.Item(iRosterPIDs(i)).GetLastName, Format(dValues(1), sFormat), Format(dValues(2), sFormat), Format(dValues(3), sFormat), Format(dValues(4), sFormat), Format(dValues(5), sFormat), Format(dValues(6), ".000"), Format(dValues(7), sFormat), Format(dValues(8), sFormat), Format(dValues(9), sFormat), Format(dValues(10), "0.00"), Format(dValues(11), sFormat), Format(dValues(12), ".000"), Format(dValues(13), ".000"), iRosterPIDs(i), dValues(1), dValues(2), dValues(3), dValues(4), dValues(5), dValues(6), dValues(7), dValues(8), dValues(9), dValues(10), dValues(11), dValues(12), dValues(13), PlayerList.Item(iRosterPIDs(i)).GetLastName)
                End With
                stats = Nothing
            End If
        Next i

        RatingsGrid.Visible = False
        StatsGrid1.Visible = (statsTab <> 2 And statsTab <> 3)
        StatsGrid2.Visible = (statsTab = 2)
        StatsGrid3.Visible = (statsTab = 3)
        ContractsGrid.Visible = False
        TeamStatsGrid.Visible = False
        fraStrategies.Visible = False
        ShowStatsTabs(True)
    End Sub

    ''' <summary>
    ''' Shows or hides the stats tab buttons. Shown, each selected tab is in its Tab2 look and the
    ''' others in their Tab1 look, as the tab click handlers leave them.
    ''' </summary>
    Private Sub ShowStatsTabs(ByVal bShow As Boolean)
        imgStats1Tab1.Visible = bShow And statsTab <> 1
        imgStats1Tab2.Visible = bShow And statsTab = 1
        imgStats2Tab1.Visible = bShow And statsTab <> 2
        imgStats2Tab2.Visible = bShow And statsTab = 2
        imgStats3Tab1.Visible = bShow And statsTab <> 3
        imgStats3Tab2.Visible = bShow And statsTab = 3
        imgStatsType1Tab1.Visible = bShow And statsTypeTab <> 1
        imgStatsType1Tab2.Visible = bShow And statsTypeTab = 1
        imgStatsType2Tab1.Visible = bShow And statsTypeTab <> 2
        imgStatsType2Tab2.Visible = bShow And statsTypeTab = 2
        imgStatsType3Tab1.Visible = bShow And statsTypeTab <> 3
        imgStatsType3Tab2.Visible = bShow And statsTypeTab = 3
        imgStatsSeasonTab1.Visible = bShow And statsType = 2
        imgStatsSeasonTab2.Visible = bShow And statsType <> 2
        imgStatsPostSeasonTab1.Visible = bShow And statsType <> 2
        imgStatsPostSeasonTab2.Visible = bShow And statsType = 2
        If bShow Then
            imgStats1Tab1.BringToFront()
            imgStats1Tab2.BringToFront()
            imgStats2Tab1.BringToFront()
            imgStats2Tab2.BringToFront()
            imgStats3Tab1.BringToFront()
            imgStats3Tab2.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' Fills dtContracts (ContractsGrid) with the contracts of the players in iRosterPIDs: free-agent year, the
    ''' four seasons from SeasonID on (option years marked as on the player card), total value and
    ''' Bird years. The players whose rights the team holds (no team, last with this one) follow, so
    ''' their qualifying offer or renouncing can be chosen (SetPlayerOptions).
    ''' </summary>
    Private Sub ContractCheck()
        Dim i As Short
        Dim j As Short
        Dim yr(4) As String
        Dim lTotal As Integer
        Dim oIDs As New List(Of Short)

        For i = 1 To 20
            If iRosterPIDs(i) > 0 Then oIDs.Add(iRosterPIDs(i))
        Next i
        For i = 1 To PlayerList.Count
            If PlayerList.Item(i).TeamID = 0 And PlayerList.Item(i).LastTeamID = League.TeamLoaded Then oIDs.Add(i)
        Next i

        dtContracts.Clear()
        For Each iPlayer As Short In oIDs
            With PlayerList.Item(iPlayer)
                lTotal = 0
                For j = 1 To 7
                    lTotal = lTotal + .GetContractYear(j)
                Next j
                For j = 1 To 4
                    If .GetContractYear(j) > 0 Then
                        yr(j) = "$" & Format(.GetContractYear(j), "0,000")
                        If .GetOptionType(j) = 1 Then
                            yr(j) = yr(j) & " (p)"
                        ElseIf .GetOptionType(j) = 2 Then
                            yr(j) = yr(j) & " (t)"
                        ElseIf .GetOptionType(j) = 3 Then
                            yr(j) = yr(j) & " (x)"
                        End If
                    Else
                        yr(j) = ""
                    End If
                Next j
                dtContracts.Rows.Add(ConvertPosition(.Position), .GetFirstName & " " & .GetLastName, CStr(League.SeasonID + .ContractYearsLeft), yr(1), yr(2), yr(3), yr(4), "$" & Format(lTotal, "0,000"), CStr(.BirdYears), .PlayerID, .Position, .GetLastName)
            End With
        Next

        RatingsGrid.Visible = False
        StatsGrid1.Visible = False
        StatsGrid2.Visible = False
        StatsGrid3.Visible = False
        ContractsGrid.Visible = True
        TeamStatsGrid.Visible = False
        fraStrategies.Visible = False
        ShowStatsTabs(False)
    End Sub

    ''' <summary>
    ''' Opens the strategy panel: the team's players in cmbPlayer (their running instructions show
    ''' through cmbPlayer_SelectedIndexChanged) and the team's use-coach setting in chkUseCoach.
    ''' </summary>
    Private Sub ShowStrategies()
        Dim i As Short

        CDList.Clear()
        cmbExpense.DataSource = Nothing
        cmbExpense.Items.Clear()

        bDataHasBeenLoaded = False
        chkUseCoach.Checked = TeamList.Item(League.TeamLoaded).UseCoachSetting
        bDataHasBeenLoaded = True

        PlayerItems.Clear()
        cmbPlayer.DataSource = Nothing
        cmbPlayer.Items.Clear()
        For i = 1 To 20
            If iRosterPIDs(i) > 0 Then
                PlayerItems.Add(New ValueDescriptionPair(iRosterPIDs(i), PlayerList.Item(iRosterPIDs(i)).GetFirstName & " " & PlayerList.Item(iRosterPIDs(i)).GetLastName))
            End If
        Next i
        With cmbPlayer
            .DisplayMember = "Description"
            .ValueMember = "Value"
            .DataSource = PlayerItems
        End With

        RatingsGrid.Visible = False
        StatsGrid1.Visible = False
        StatsGrid2.Visible = False
        StatsGrid3.Visible = False
        ContractsGrid.Visible = False
        TeamStatsGrid.Visible = False
        ShowStatsTabs(False)
        fraStrategies.Visible = True
    End Sub

    ''' <summary>
    ''' Fills dtTeamStats (TeamStatsGrid) with the per-game team stats of every team in the league that
    ''' cmbLeague shows (the team ranges of cmbLeague_SelectedIndexChanged).
    ''' </summary>
    Private Sub ShowTeams()
        Dim i As Short
        Dim iFirst As Short
        Dim iLast As Short
        Dim g As Double
        Dim dPoss As Double

        If League.LeagueLoaded = 1 Then
            iFirst = 1
            iLast = League.NumTeams
        ElseIf League.LeagueLoaded = 2 Then
            iFirst = 33
            iLast = 48
        Else
            iFirst = (League.LeagueLoaded - 3) * 8 + 49
            iLast = iFirst + 7
        End If

        dtTeamStats.Clear()
        For i = iFirst To iLast
            With TeamStatsList.Item(CStr(i))
                g = .TeamG
                If g = 0 Then g = 1
                ' Possessions are estimated from shots, free throws and turnovers.
                dPoss = .TeamFGA + 0.44 * .TeamFTA + .TeamTurnovers
                If dPoss = 0 Then dPoss = 1
                dtTeamStats.Rows.Add(TeamList.Item(i).GetTeamName, Format(.TeamPoints / g, "0.0"), Format(.TeamFGM / g, "0.0"), Format(.TeamFGA / g, "0.0"), Format(.TeamFGM / IIf(.TeamFGA > 0, .TeamFGA, 1), ".000"), Format(.TeamFG3PM / g, "0.0"), Format(.TeamFG3PA / g, "0.0"), Format(.TeamFG3PM / IIf(.TeamFG3PA > 0, .TeamFG3PA, 1), ".000"), Format(.TeamFTM / g, "0.0"), Format(.TeamFTA / g, "0.0"), Format(.TeamFTM / IIf(.TeamFTA > 0, .TeamFTA, 1), ".000"), Format(.TeamAssists / g, "0.0"), Format(.TeamRebounds / g, "0.0"), Format(.TeamBlocks / g, "0.0"), Format(.TeamSteals / g, "0.0"), Format(.TeamTurnovers / g, "0.0"), Format(.TeamPoints * 100 / dPoss, "0.0"),
                    .TeamPoints / g, .TeamFGM / g, .TeamFGA / g, .TeamFGM / IIf(.TeamFGA > 0, .TeamFGA, 1), .TeamFG3PM / g, .TeamFG3PA / g, .TeamFG3PM / IIf(.TeamFG3PA > 0, .TeamFG3PA, 1), .TeamFTM / g, .TeamFTA / g, .TeamFTM / IIf(.TeamFTA > 0, .TeamFTA, 1), .TeamAssists / g, .TeamRebounds / g, .TeamBlocks / g, .TeamSteals / g, .TeamTurnovers / g, .TeamPoints * 100 / dPoss)
            End With
        Next i

        RatingsGrid.Visible = False
        StatsGrid1.Visible = False
        StatsGrid2.Visible = False
        StatsGrid3.Visible = False
        ContractsGrid.Visible = False
        TeamStatsGrid.Visible = True
        fraStrategies.Visible = False
        ShowStatsTabs(False)
    End Sub

End Class
