' Builds contract offers from league teams to the current free agents, then passes the results to
' PlayerDecisions. A team takes part unless a human runs it, and every league team takes part when
' League.AutoOffseason is on. It first works out each team's remaining cap space, net of offers
' already made. It then sorts the free-agent list by Credits from highest to lowest and finds each
' team's weakest starter. Four rounds then walk the sorted list for each team: at most one upgrade
' over the weakest starter or a high-Credits player, fill-ins at thin positions, at most one
' re-signing of a former player, and depth signings until a roster limit set by owner spending is
' met. All rounds share the cap-space, per-position and found counters, so each round sees the
' offers and counts left by the rounds before it.
Partial Module modProcesses
    ''' <summary>
    ''' Reads and writes shared module state rather than taking arguments: FAList, PlayerList,
    ''' TeamList, NonPlayerList, CurrentStatsList and League. It writes offers through each free
    ''' agent's SetSalaryOffer, SetOptionOffer, SetSalaryYears and SetTotalSalary. Team numbers 1 to
    ''' League.NumTeams are the league, and 49 to 120 are the foreign range, which is read only when
    ''' League.IgnoreForeign is False. New offers are written only for league teams.
    ''' </summary>
    Private Sub CPUSignFreeAgents()
        Dim x As Short
        Dim y As Short
        Dim z As Short
        Dim w As Short

        Dim PlayerDayLeast As Short
        Dim ContractExp As Short
        Dim GoodPlayer As Boolean
        ' FAIDList holds FAList positions, not PlayerIDs, and FACashList holds the matching
        ' Credits. After the sort, slot 1 is the free agent with the most Credits. Both arrays
        ' have slots 0 to 2000, and the code uses slots 1 to FAList.Count.
        Dim FAIDList(2000) As Short
        Dim FACashList(2000) As Short
        ' BottomPlayer(t) is the GetScore value of team t's weakest depth-chart starter, or 0 when
        ' a starting slot is empty. BottomPlayerStars(t) is that depth-chart slot number, which
        ' round 1 compares with a player's Position.
        Dim BottomPlayer(120) As Short
        Dim BottomPlayerStars(120) As Short

        Dim GoodTeam As Boolean
        Dim ThisPlayer As clsPlayer

        Dim StarTempCash As Integer
        ' PlayersAtPos(team, position) counts offers made or found during this run for positions 1
        ' to 5. Rounds 2, 3 and 4 limit new offers by it, with limits of below 2, below 3 and
        ' below 3.
        Dim PlayersAtPos(120, 5) As Short

        Dim ReturnRaise As Integer

        ' FreeAgentsFound(t) counts offers for team t. Round 2 also adds the team's NumPlayers, so
        ' from then on it is roster size plus offers, which rounds 2 and 4 compare with their stop
        ' limits.
        Dim FreeAgentsFound(120) As Short
        ' TeamCapSpace(t) is the money team t still has for new offers. Every new year-1 offer is
        ' subtracted from it, so later players and later rounds see less room.
        Dim TeamCapSpace(120) As Integer
        Dim YearDelta As Short
        Dim SalaryMulti As Double
        Dim ReturnLength As Short
        Dim TeamSalary As Integer
        Dim TempList As Short
        Dim Counter As Integer
        ' x and y bound only the weakest-starter pass below. With foreign teams included, that
        ' pass covers 1 to NumTeams and then 49 to 120. Both names are reused as loop counters by
        ' the rounds that follow.
        If League.IgnoreForeign = True Then
            x = 1
            y = League.NumTeams
        Else
            x = 1
            y = 120
        End If
        For z = 1 To League.NumTeams
            ' League teams start from their CapStatus as the room for new offers.
            TeamCapSpace(z) = TeamList.Item(z).CapStatus
        Next z
        If League.IgnoreForeign = False Then
            For z = 49 To 120
                ' Foreign teams get their room from cash instead: Cash minus TeamSalary minus
                ' GetCutSalary(1). For example, Cash of 30,000,000, TeamSalary of 24,000,000 and a
                ' cut salary of 1,000,000 leave 5,000,000.
                TeamCapSpace(z) = TeamList.Item(z).Cash - TeamList.Item(z).TeamSalary - TeamList.Item(z).GetCutSalary(1)
            Next z
        End If
        ' Takes each free agent's standing year-1 offers off the matching team's room, so the
        ' rounds below do not spend money that is already promised.
        For z = 1 To FAList.Count
            For w = 1 To League.NumTeams
                ' For the team the player last played for, only the rise over his current year-1
                ' contract is charged. An offer of 5,000,000 against a 3,000,000 contract takes
                ' 2,000,000 off the room. If that team has made no offer, its room is left
                ' unchanged.
                If PlayerList.Item(FAList.Item(z).PlayerID).LastTeamID = w Then
                    If FAList.Item(z).GetSalaryOffer(w, 1) > 0 Then
                        TeamCapSpace(w) = TeamCapSpace(w) - FAList.Item(z).GetSalaryOffer(w, 1) + PlayerList.Item(FAList.Item(z).PlayerID).GetContractYear(1)
                    End If
                Else
                    ' Any other league team loses its full year-1 offer. An offer of 0 leaves the
                    ' room as it is.
                    TeamCapSpace(w) = TeamCapSpace(w) - FAList.Item(z).GetSalaryOffer(w, 1)
                End If
            Next w
            If League.IgnoreForeign = False Then
                For w = 49 To 120
                    ' Foreign teams are charged the full year-1 offer, with no former-team
                    ' adjustment.
                    TeamCapSpace(w) = TeamCapSpace(w) - FAList.Item(z).GetSalaryOffer(w, 1)
                Next w
            End If
        Next
        'set the sort up
        For z = 1 To 2000
            FAIDList(z) = 0
            FACashList(z) = 0
        Next z
        For z = 1 To FAList.Count
            ' The list starts in FAList order, with FAIDList(z) = z paired with that player's
            ' Credits.
            FAIDList(z) = z
            FACashList(z) = PlayerList.Item(FAList.Item(z).PlayerID).Credits
        Next z
        ' Bubble sort by Credits, highest first, that moves IDs and Credits together. FAList.Count
        ' passes over neighbours 1 to Count-1 is enough for any starting order. The test is
        ' strictly less-than, so players with equal Credits keep their list order. Example:
        ' Credits of 900, 2000 and 1500 at positions 1, 2 and 3 end as 2000, 1500 and 900, with
        ' FAIDList 2, 3, 1. A list with zero or one entry makes no swaps.
        For z = 1 To FAList.Count
            For w = 1 To FAList.Count - 1
                If FACashList(w) < FACashList(w + 1) Then
                    TempList = FAIDList(w)
                    FAIDList(w) = FAIDList(w + 1)
                    FAIDList(w + 1) = TempList
                    ' Counter is borrowed here as the swap temporary for Credits. It is set back
                    ' to 0 before each later use as a salary total.
                    Counter = FACashList(w)
                    FACashList(w) = FACashList(w + 1)
                    FACashList(w + 1) = Counter
                End If
            Next w
        Next z
        ' Clears the per-team counters for teams 1 to 120 so every round starts from zero offers
        ' found.
        For z = 1 To 120
            For w = 1 To 5
                PlayersAtPos(z, w) = 0
            Next w
            FreeAgentsFound(z) = 0
            BottomPlayerStars(z) = 0
            BottomPlayer(z) = 0
        Next z

        'get the weakest starter on each team and his score
        For z = x To y
            ' Assigning the For variable steers the loop: after the last league team it jumps to
            ' 49, which skips NumTeams+1 to 48. With NumTeams of 30, the pass visits 1 to 30 and
            ' then 49 to 120. When foreign teams are ignored, y is NumTeams and this test is never
            ' true.
            If z = League.NumTeams + 1 Then
                z = 49
            End If

            ' Slot 5 is the starting guess. The other slots are then checked in the order 4, 2, 1,
            ' 3.
            BottomPlayerStars(z) = 5

            ' An empty slot counts as a score of 0.
            If TeamList.Item(z).GetDepthChart(5) = 0 Then
                BottomPlayer(z) = 0
            Else
                BottomPlayer(z) = modCPUTradeAI.GetScore(PlayerList.Item(TeamList.Item(z).GetDepthChart(5)).PlayerID)
            End If


            ' An empty slot takes over only while the current lowest score is above 0. So the
            ' first empty slot in check order is kept, and later empty slots do not replace it.
            If TeamList.Item(z).GetDepthChart(4) = 0 Then
                If BottomPlayer(z) > 0 Then
                    BottomPlayerStars(z) = 4
                    BottomPlayer(z) = 0
                End If
            Else

                ' A filled slot replaces the current choice only when its score is strictly lower,
                ' so on a tie the slot checked earlier stays.
                If modCPUTradeAI.GetScore(PlayerList.Item(TeamList.Item(z).GetDepthChart(4)).PlayerID) < BottomPlayer(z) = True Then
                    BottomPlayerStars(z) = 4
                    BottomPlayer(z) = modCPUTradeAI.GetScore(PlayerList.Item(TeamList.Item(z).GetDepthChart(4)).PlayerID)
                End If
            End If


            If TeamList.Item(z).GetDepthChart(2) = 0 Then
                If BottomPlayer(z) > 0 Then
                    BottomPlayerStars(z) = 2
                    BottomPlayer(z) = 0
                End If
            Else

                If modCPUTradeAI.GetScore(PlayerList.Item(TeamList.Item(z).GetDepthChart(2)).PlayerID) < BottomPlayer(z) = True Then
                    BottomPlayerStars(z) = 2
                    BottomPlayer(z) = modCPUTradeAI.GetScore(PlayerList.Item(TeamList.Item(z).GetDepthChart(2)).PlayerID)
                End If
            End If


            If TeamList.Item(z).GetDepthChart(1) = 0 Then
                If BottomPlayer(z) > 0 Then
                    BottomPlayerStars(z) = 1
                    BottomPlayer(z) = 0
                End If
            Else

                If modCPUTradeAI.GetScore(PlayerList.Item(TeamList.Item(z).GetDepthChart(1)).PlayerID) < BottomPlayer(z) = True Then
                    BottomPlayerStars(z) = 1
                    BottomPlayer(z) = modCPUTradeAI.GetScore(PlayerList.Item(TeamList.Item(z).GetDepthChart(1)).PlayerID)
                End If
            End If


            ' Worked example: scores of 60, 55, 70, 55 and 50 in slots 5, 4, 2, 1 and 3 first move
            ' the choice to slot 4 at 55. Slot 2 is higher and slot 1 only ties, so slot 4 stays
            ' until slot 3 takes it with 50.
            If TeamList.Item(z).GetDepthChart(3) = 0 Then
                If BottomPlayer(z) > 0 Then
                    BottomPlayerStars(z) = 3
                    BottomPlayer(z) = 0
                End If
            Else

                If modCPUTradeAI.GetScore(PlayerList.Item(TeamList.Item(z).GetDepthChart(3)).PlayerID) < BottomPlayer(z) = True Then
                    BottomPlayerStars(z) = 3
                    BottomPlayer(z) = modCPUTradeAI.GetScore(PlayerList.Item(TeamList.Item(z).GetDepthChart(3)).PlayerID)
                End If
            End If

        Next z

        'start round 1 make em signed
        For z = 1 To League.NumTeams
            ' GoodTeam is True for a human-run team. A team with a GMID of 0 or less counts as
            ' computer-run.
            If TeamList.Item(z).GMID > 0 Then
                GoodTeam = NonPlayerList.Item(TeamList.Item(z).GMID).IsHuman
            Else
                GoodTeam = False
            End If

            ' Human teams are skipped unless League.AutoOffseason is on, in which case every
            ' league team gets this round.
            If GoodTeam = False Or League.AutoOffseason = True Then

                ' x now walks the sorted list, so eligible players with the most Credits are tried
                ' first. It no longer holds the start of the team range.
                For x = 1 To FAList.Count
                    'set a flag on if this player is eligible for this team
                    ThisPlayer = PlayerList.Item(FAList.Item(FAIDList(x)).PlayerID)
                    ' A player is a round-1 target when he plays the team's weakest position and
                    ' outscores that starter, or has at least 1950 Credits. In both cases he must
                    ' also have RFADaysLeft of 0, CanTeamAffordPlayer True and RightsHeld of 0.
                    GoodPlayer = CanTeamAffordPlayer(z, ThisPlayer.PlayerID)
                    'we can use the held flag here 
                    If ((ThisPlayer.Position = BottomPlayerStars(z) And GetScore(ThisPlayer.PlayerID) > BottomPlayer(z)) Or ThisPlayer.Credits >= 1950) And FAList.Item(FAIDList(x)).RFADaysLeft = 0 And GoodPlayer = True And ThisPlayer.RightsHeld = 0 Then

                        ' If the team already has a year-1 offer out to this target, that offer is
                        ' counted and round 1 ends for the team without a new offer.
                        If FAList.Item(FAIDList(x)).GetSalaryOffer(z, 1) > 0 Then
                            PlayersAtPos(z, ThisPlayer.Position) = PlayersAtPos(z, ThisPlayer.Position) + 1
                            FreeAgentsFound(z) = FreeAgentsFound(z) + 1
                            ' Setting x to FAList.Count makes Next end the loop. This is how each
                            ' team is held to one round-1 result.
                            x = FAList.Count
                        Else
                            ' GetTeamRank gets the FAList position and the team number. Its result
                            ' must be within the days allowance on the next test before a new
                            ' offer is made.
                            PlayerDayLeast = GetTeamRank(FAIDList(x), z)
                            ' The days allowance grows with GameDate and with each round:
                            ' (GameDate - 25) times 2, 3, 4 and 5 for rounds 1 to 4. At GameDate
                            ' 30 that is 10, 15, 20 and 25. At GameDate 25 or earlier it is 0 or
                            ' negative. GetTeamRank is passed the FAList index, not the
                            ' PlayerID. A team's own former player with Credits of at least 1950
                            ' skips the days test.
                            If (PlayerDayLeast <= (League.GameDate - 25) * 2 And ThisPlayer.Credits >= 930) Or (ThisPlayer.LastTeamID = z And ThisPlayer.Credits >= 1950) Then

                                'decide how much money band, salary,and years this guy can take
                                If TeamCapSpace(z) > League.GetLeagueMin(ThisPlayer.GetExperience(1)) Then

                                    ' Sets the money band. With room above the league minimum for
                                    ' the player's experience, the ceiling is the room capped at
                                    ' the league maximum, and contracts may run 5 years. Example:
                                    ' room of 8,000,000 with a maximum of 15,000,000 gives a
                                    ' ceiling of 8,000,000, while room of 20,000,000 gives
                                    ' 15,000,000.
                                    If TeamCapSpace(z) > League.GetLeagueMax(ThisPlayer.GetExperience(1)) Then
                                        ReturnRaise = League.GetLeagueMax(ThisPlayer.GetExperience(1))
                                    Else
                                        ReturnRaise = TeamCapSpace(z)
                                    End If
                                    ' SalaryMulti is 8 in every branch of every round, which makes
                                    ' an 8 percent yearly raise.
                                    SalaryMulti = 8
                                    ReturnLength = 5
                                Else
                                    ' A team at or below the minimum can still offer the minimum,
                                    ' for at most 2 years. Its room then goes negative once the
                                    ' offer is charged.
                                    ReturnRaise = League.GetLeagueMin(ThisPlayer.GetExperience(1))
                                    SalaryMulti = 8
                                    ReturnLength = 2
                                End If

                                'now lets feel them out
                                If (ReturnRaise / FAList.Item(FAIDList(x)).SalaryDemand) >= 0.5 Then
                                    'lets get an offer to him
                                    'get his base salary, putting his rating and projection into account
                                    StarTempCash = Int(CurrentStatsList.Item(FAList.Item(FAIDList(x)).PlayerID).PPG * 395000 + CurrentStatsList.Item(FAList.Item(FAIDList(x)).PlayerID).RPG * 200000 + CurrentStatsList.Item(FAList.Item(FAIDList(x)).PlayerID).BPG * 200000 + CurrentStatsList.Item(FAList.Item(FAIDList(x)).PlayerID).APG * 135000 + CurrentStatsList.Item(FAList.Item(FAIDList(x)).PlayerID).SPG * 135000)
                                    ' The offer goes ahead only if the ceiling is at least half
                                    ' the player's SalaryDemand: a 4,000,000 ceiling against an
                                    ' 8,000,000 demand passes at exactly 0.5. The line above
                                    ' weights per-game stats: PPG 20, RPG 5, BPG 1, APG 4 and SPG
                                    ' 1 give 7,900,000 + 1,000,000 + 200,000 + 540,000 + 135,000 =
                                    ' 9,775,000. This line adds Credits times 6400, scales the sum
                                    ' by SalaryCap over 58,680,000, halves it and truncates it to
                                    ' a multiple of 100,000.
                                    StarTempCash = Int((StarTempCash + ThisPlayer.Credits * 6400) * (League.SalaryCap / 58680000) / 2 / 100000) * 100000
                                    ' Continuing the example with 2000 Credits and a SalaryCap of
                                    ' 58,680,000: 9,775,000 + 12,800,000 = 22,575,000, which
                                    ' halves to 11,287,500 and truncates to 11,200,000. A
                                    ' Popularity of 85 then adds 500,000, for 11,700,000.
                                    If ThisPlayer.Popularity >= 90 Then
                                        StarTempCash = StarTempCash + 1000000
                                    ElseIf ThisPlayer.Popularity >= 80 Then
                                        StarTempCash = StarTempCash + 500000
                                    End If
                                    ' The cap ratio is applied a second time, now also to the
                                    ' popularity bonus, so the stat part is scaled by it twice. At
                                    ' the example's cap the ratio is 1, and the figure stays
                                    ' 11,700,000.
                                    StarTempCash = Int(StarTempCash * (League.SalaryCap / 58680000))

                                    ' Owner spending levels 1 to 5 scale the figure in three
                                    ' Credits tiers: 2140, 1950 and 1250. Any other OwnerSpend
                                    ' value, and any player under 1250 Credits, keeps the figure
                                    ' unchanged. The example's 2000 Credits at OwnerSpend 5 gives
                                    ' Int(11,700,000 * 1.15) = 13,455,000.
                                    If ThisPlayer.Credits >= 2140 Then
                                        If TeamList.Item(z).OwnerSpend = 1 Then
                                            StarTempCash = Int(StarTempCash * 0.95)
                                        ElseIf TeamList.Item(z).OwnerSpend = 2 Then
                                            StarTempCash = Int(StarTempCash * 1)
                                        ElseIf TeamList.Item(z).OwnerSpend = 3 Then
                                            StarTempCash = Int(StarTempCash * 1)
                                        ElseIf TeamList.Item(z).OwnerSpend = 4 Then
                                            StarTempCash = Int(StarTempCash * 1.05)
                                        ElseIf TeamList.Item(z).OwnerSpend = 5 Then
                                            StarTempCash = Int(StarTempCash * 1.2)
                                        End If
                                    ElseIf ThisPlayer.Credits >= 1950 Then
                                        If TeamList.Item(z).OwnerSpend = 1 Then
                                            StarTempCash = Int(StarTempCash * 0.9)
                                        ElseIf TeamList.Item(z).OwnerSpend = 2 Then
                                            StarTempCash = Int(StarTempCash * 0.95)
                                        ElseIf TeamList.Item(z).OwnerSpend = 3 Then
                                            StarTempCash = Int(StarTempCash * 1)
                                        ElseIf TeamList.Item(z).OwnerSpend = 4 Then
                                            StarTempCash = Int(StarTempCash * 1.05)
                                        ElseIf TeamList.Item(z).OwnerSpend = 5 Then
                                            StarTempCash = Int(StarTempCash * 1.15)
                                        End If
                                    ElseIf ThisPlayer.Credits >= 1250 Then
                                        If TeamList.Item(z).OwnerSpend = 1 Then
                                            StarTempCash = Int(StarTempCash * 0.9)
                                        ElseIf TeamList.Item(z).OwnerSpend = 2 Then
                                            StarTempCash = Int(StarTempCash * 0.95)
                                        ElseIf TeamList.Item(z).OwnerSpend = 3 Then
                                            StarTempCash = Int(StarTempCash * 0.95)
                                        ElseIf TeamList.Item(z).OwnerSpend = 4 Then
                                            StarTempCash = Int(StarTempCash * 1)
                                        ElseIf TeamList.Item(z).OwnerSpend = 5 Then
                                            StarTempCash = Int(StarTempCash * 1.05)
                                        End If
                                    Else
                                        StarTempCash = Int(StarTempCash * 1)
                                    End If

                                    ' The offer is held between the ceiling and the league
                                    ' minimum, and the ceiling test runs first. With a ceiling of
                                    ' 8,000,000, the example's 13,455,000 becomes 8,000,000.
                                    If StarTempCash > ReturnRaise Then
                                        StarTempCash = ReturnRaise
                                    ElseIf StarTempCash < League.GetLeagueMin(ThisPlayer.GetExperience(1)) Then
                                        StarTempCash = League.GetLeagueMin(ThisPlayer.GetExperience(1))
                                    End If

                                    ' Year 1 is written with no option and a contract length of 1.
                                    ' The steps below lengthen it.
                                    FAList.Item(FAIDList(x)).SetSalaryOffer(StarTempCash, z, 1)
                                    FAList.Item(FAIDList(x)).SetOptionOffer(0, z, 1)
                                    FAList.Item(FAIDList(x)).SetSalaryYears(1, z)
                                    ' Charging the team now is what stops later offers, in this
                                    ' round and the next ones, from spending the same room.
                                    TeamCapSpace(z) = TeamCapSpace(z) - StarTempCash

                                    ' YearDelta is the length this team wants to offer, longer for
                                    ' more Credits. 2000 Credits gives 5 years, 1000 gives 2, and
                                    ' under 930 gives 1.
                                    If ThisPlayer.Credits >= 2140 Then
                                        YearDelta = 6
                                    ElseIf ThisPlayer.Credits >= 1950 Then
                                        YearDelta = 5
                                    ElseIf ThisPlayer.Credits >= 1600 Then
                                        YearDelta = 4
                                    ElseIf ThisPlayer.Credits >= 1250 Then
                                        YearDelta = 3
                                    ElseIf ThisPlayer.Credits >= 930 Then
                                        YearDelta = 2
                                    Else
                                        YearDelta = 1
                                    End If


                                    ' The yearly raise is a fixed 8 percent of year 1 and is not
                                    ' compounded. For year 1 at 8,000,000 the raise is 640,000, so
                                    ' years 2 and 3 are 8,640,000 and 9,280,000.
                                    TeamSalary = Int(FAList.Item(FAIDList(x)).GetSalaryOffer(z, 1) * (SalaryMulti / 100))

                                    'Fill in the years after the first one

                                    If FAList.Item(FAIDList(x)).YearsDemand <= ReturnLength Then

                                        ' Sets the contract length. When the player's YearsDemand
                                        ' fits within ReturnLength, the contract runs to the
                                        ' shorter of YearDelta and YearsDemand, and this branch
                                        ' and the next agree when the two are equal. When
                                        ' YearsDemand is longer than ReturnLength, the contract
                                        ' runs exactly ReturnLength years, whatever YearDelta is.
                                        ' Example: ReturnLength 5, YearsDemand 3 and YearDelta 5
                                        ' give 3 years, while YearsDemand 6 gives 5 years.
                                        If FAList.Item(FAIDList(x)).YearsDemand = YearDelta Then 'if the number of years equals

                                            For w = 2 To FAList.Item(FAIDList(x)).YearsDemand
                                                ' Each year is the previous year's stored offer plus
                                                ' the fixed raise, so the years must be filled in
                                                ' order from 2 upward.
                                                StarTempCash = Int(FAList.Item(FAIDList(x)).GetSalaryOffer(z, w - 1) + TeamSalary)
                                                FAList.Item(FAIDList(x)).SetSalaryOffer(StarTempCash, z, w)
                                                FAList.Item(FAIDList(x)).SetOptionOffer(0, z, w)
                                                FAList.Item(FAIDList(x)).SetSalaryYears(w, z)
                                            Next w

                                        Else
                                            ' Cuts the length to what the player asked for when he
                                            ' asked for less than YearDelta. When YearsDemand is
                                            ' longer, YearDelta stays, and the contract is shorter
                                            ' than his demand.
                                            If YearDelta > FAList.Item(FAIDList(x)).YearsDemand Then 'if they want less years than we want to offer
                                                YearDelta = FAList.Item(FAIDList(x)).YearsDemand
                                            End If
                                            For w = 2 To YearDelta
                                                StarTempCash = Int(FAList.Item(FAIDList(x)).GetSalaryOffer(z, w - 1) + TeamSalary)
                                                FAList.Item(FAIDList(x)).SetSalaryOffer(StarTempCash, z, w)
                                                FAList.Item(FAIDList(x)).SetOptionOffer(0, z, w)
                                                FAList.Item(FAIDList(x)).SetSalaryYears(w, z)
                                            Next w
                                        End If

                                    Else

                                        ' YearDelta plays no part here. Even a player with
                                        ' YearDelta 1 gets years up to ReturnLength.
                                        For w = 2 To ReturnLength
                                            StarTempCash = Int(FAList.Item(FAIDList(x)).GetSalaryOffer(z, w - 1) + TeamSalary)
                                            FAList.Item(FAIDList(x)).SetSalaryOffer(StarTempCash, z, w)
                                            FAList.Item(FAIDList(x)).SetOptionOffer(0, z, w)
                                            FAList.Item(FAIDList(x)).SetSalaryYears(w, z)
                                        Next w

                                    End If

                                    ' The new offer counts toward the team's found total and its
                                    ' position total, which the caps in later rounds read.
                                    FreeAgentsFound(z) = FreeAgentsFound(z) + 1
                                    PlayersAtPos(z, ThisPlayer.Position) = PlayersAtPos(z, ThisPlayer.Position) + 1

                                    ' The total salary sums slots 1 to 7 for this team, so it
                                    ' covers every year up to the seventh.
                                    Counter = 0
                                    For w = 1 To 7
                                        Counter = Counter + FAList.Item(FAIDList(x)).GetSalaryOffer(z, w)
                                    Next w
                                    FAList.Item(FAIDList(x)).SetTotalSalary(Counter, z)

                                    ' The loop ends as soon as an offer is made. A player who
                                    ' fails the half-of-demand check is skipped, and the search
                                    ' goes on to the next player.
                                    x = FAList.Count
                                End If

                            End If

                        End If
                    End If


                Next x
            End If
        Next z

        'round 2 fill the needed positions
        For x = 1 To League.NumTeams
            ' Uses the same human and AutoOffseason test as round 1, now with x as the team.
            If TeamList.Item(x).GMID > 0 Then
                GoodTeam = NonPlayerList.Item(TeamList.Item(x).GMID).IsHuman
            Else
                GoodTeam = False
            End If
            If GoodTeam = False Or League.AutoOffseason = True Then
                ' Adding the current NumPlayers makes FreeAgentsFound a roster count plus offers.
                ' A team with 8 players and one round-1 offer starts round 2 at 9, and the next
                ' offer counted takes it to the limit of 10.
                FreeAgentsFound(x) = FreeAgentsFound(x) + TeamList.Item(x).NumPlayers
                ' y now walks the sorted free agents for team x.
                For y = 1 To FAList.Count

                    'set a flag on if this player is eligible for this team
                    ThisPlayer = PlayerList.Item(FAList.Item(FAIDList(y)).PlayerID)
                    GoodPlayer = CanTeamAffordPlayer(x, ThisPlayer.PlayerID)
                    ' Existing offers are counted at their position and the loop goes on. New
                    ' offers go only to players at positions with fewer than 2 counted, with
                    ' RFADaysLeft of 0, CanTeamAffordPlayer True, RightsHeld of 0 and at least 630
                    ' Credits. Unlike round 1, a team can make many offers here.
                    If FAList.Item(FAIDList(y)).GetSalaryOffer(x, 1) > 0 Then
                        ' An existing offer, including one made in round 1, is counted again here
                        ' at its position and in the found total, and the search goes on.
                        PlayersAtPos(x, ThisPlayer.Position) = PlayersAtPos(x, ThisPlayer.Position) + 1
                        FreeAgentsFound(x) = FreeAgentsFound(x) + 1

                    Else  'find the other free agents for this team
                        'we can use the held flag here 
                        If PlayersAtPos(x, ThisPlayer.Position) < 2 And FAList.Item(FAIDList(y)).RFADaysLeft = 0 And GoodPlayer = True And ThisPlayer.RightsHeld = 0 Then

                            ' Makes the same GetTeamRank call as round 1, with the allowance
                            ' widened to three times (GameDate - 25).
                            PlayerDayLeast = GetTeamRank(FAIDList(y), x)

                            ' At GameDate 30 the allowance is 15. At GameDate 25 it is 0, so only
                            ' results of 0 or less pass. The Credits floor drops from round 1's
                            ' 930 to 630, and a former player gets no exception here.
                            If PlayerDayLeast <= (League.GameDate - 25) * 3 And ThisPlayer.Credits >= 630 Then
                                If TeamCapSpace(x) > League.GetLeagueMin(ThisPlayer.GetExperience(1)) Then

                                    ' Uses the same money band as round 1: the room capped at the
                                    ' league maximum with up to 5 years, or the league minimum
                                    ' with up to 2 years when room is short.
                                    If TeamCapSpace(x) > League.GetLeagueMax(ThisPlayer.GetExperience(1)) Then
                                        ReturnRaise = League.GetLeagueMax(ThisPlayer.GetExperience(1))
                                    Else
                                        ReturnRaise = TeamCapSpace(x)
                                    End If
                                    SalaryMulti = 8
                                    ReturnLength = 5
                                Else
                                    ReturnRaise = League.GetLeagueMin(ThisPlayer.GetExperience(1))
                                    SalaryMulti = 8
                                    ReturnLength = 2
                                End If

                                'now lets feel them out
                                If (ReturnRaise / FAList.Item(FAIDList(y)).SalaryDemand) >= 0.5 Then

                                    'lets get an offer to him
                                    'get his base salary, putting his rating and projection into account
                                    StarTempCash = Int(CurrentStatsList.Item(FAList.Item(FAIDList(y)).PlayerID).PPG * 395000 + CurrentStatsList.Item(FAList.Item(FAIDList(y)).PlayerID).RPG * 200000 + CurrentStatsList.Item(FAList.Item(FAIDList(y)).PlayerID).BPG * 200000 + CurrentStatsList.Item(FAList.Item(FAIDList(y)).PlayerID).APG * 135000 + CurrentStatsList.Item(FAList.Item(FAIDList(y)).PlayerID).SPG * 135000)
                                    ' Uses the same base formula as round 1. Only the
                                    ' owner-spending tiers that follow differ.
                                    StarTempCash = Int((StarTempCash + ThisPlayer.Credits * 6400) * (League.SalaryCap / 58680000) / 2 / 100000) * 100000
                                    If ThisPlayer.Popularity >= 90 Then
                                        StarTempCash = StarTempCash + 1000000
                                    ElseIf ThisPlayer.Popularity >= 80 Then
                                        StarTempCash = StarTempCash + 500000
                                    End If
                                    StarTempCash = Int(StarTempCash * (League.SalaryCap / 58680000))
                                    ' Round 2's tiers are 2300, 1950 and 1250 Credits, with lower
                                    ' factors than round 1 for spending levels 1 to 3. A
                                    ' 1500-Credits player at OwnerSpend 1 gets 70 percent of the
                                    ' figure here, against 90 percent in round 1.
                                    If ThisPlayer.Credits >= 2300 Then
                                        If TeamList.Item(x).OwnerSpend = 1 Then
                                            StarTempCash = Int(StarTempCash * 0.85)
                                        ElseIf TeamList.Item(x).OwnerSpend = 2 Then
                                            StarTempCash = Int(StarTempCash * 0.95)
                                        ElseIf TeamList.Item(x).OwnerSpend = 3 Then
                                            StarTempCash = Int(StarTempCash * 1)
                                        ElseIf TeamList.Item(x).OwnerSpend = 4 Then
                                            StarTempCash = Int(StarTempCash * 1.05)
                                        ElseIf TeamList.Item(x).OwnerSpend = 5 Then
                                            StarTempCash = Int(StarTempCash * 1.2)
                                        End If
                                    ElseIf ThisPlayer.Credits >= 1950 Then
                                        If TeamList.Item(x).OwnerSpend = 1 Then
                                            StarTempCash = Int(StarTempCash * 0.8)
                                        ElseIf TeamList.Item(x).OwnerSpend = 2 Then
                                            StarTempCash = Int(StarTempCash * 0.9)
                                        ElseIf TeamList.Item(x).OwnerSpend = 3 Then
                                            StarTempCash = Int(StarTempCash * 0.95)
                                        ElseIf TeamList.Item(x).OwnerSpend = 4 Then
                                            StarTempCash = Int(StarTempCash * 1)
                                        ElseIf TeamList.Item(x).OwnerSpend = 5 Then
                                            StarTempCash = Int(StarTempCash * 1.1)
                                        End If
                                    ElseIf ThisPlayer.Credits >= 1250 Then
                                        If TeamList.Item(x).OwnerSpend = 1 Then
                                            StarTempCash = Int(StarTempCash * 0.7)
                                        ElseIf TeamList.Item(x).OwnerSpend = 2 Then
                                            StarTempCash = Int(StarTempCash * 0.8)
                                        ElseIf TeamList.Item(x).OwnerSpend = 3 Then
                                            StarTempCash = Int(StarTempCash * 0.9)
                                        ElseIf TeamList.Item(x).OwnerSpend = 4 Then
                                            StarTempCash = Int(StarTempCash * 1)
                                        ElseIf TeamList.Item(x).OwnerSpend = 5 Then
                                            StarTempCash = Int(StarTempCash * 1.05)
                                        End If
                                    Else
                                        StarTempCash = Int(StarTempCash * 1)
                                    End If

                                    If StarTempCash > ReturnRaise Then
                                        StarTempCash = ReturnRaise
                                    ElseIf StarTempCash < League.GetLeagueMin(ThisPlayer.GetExperience(1)) Then
                                        StarTempCash = League.GetLeagueMin(ThisPlayer.GetExperience(1))
                                    End If

                                    ' In this round year 1 is written without a SetOptionOffer
                                    ' call. Years 2 and later still get option 0 below.
                                    FAList.Item(FAIDList(y)).SetSalaryOffer(StarTempCash, x, 1)
                                    FAList.Item(FAIDList(y)).SetSalaryYears(1, x)
                                    ' Room is charged as in round 1, so each offer leaves less for
                                    ' later players and for rounds 3 and 4.
                                    TeamCapSpace(x) = TeamCapSpace(x) - StarTempCash


                                    ' Uses the same Credits-to-years scale as round 1.
                                    If ThisPlayer.Credits >= 2140 Then
                                        YearDelta = 6
                                    ElseIf ThisPlayer.Credits >= 1950 Then
                                        YearDelta = 5
                                    ElseIf ThisPlayer.Credits >= 1600 Then
                                        YearDelta = 4
                                    ElseIf ThisPlayer.Credits >= 1250 Then
                                        YearDelta = 3
                                    ElseIf ThisPlayer.Credits >= 930 Then
                                        YearDelta = 2
                                    Else
                                        YearDelta = 1
                                    End If

                                    ' The 8 percent raise and the length rule that follow match
                                    ' round 1.
                                    TeamSalary = Int(FAList.Item(FAIDList(y)).GetSalaryOffer(x, 1) * (SalaryMulti / 100))

                                    'Fill in the years after the first one

                                    If FAList.Item(FAIDList(y)).YearsDemand <= ReturnLength Then

                                        If FAList.Item(FAIDList(y)).YearsDemand = YearDelta Then 'if the number of years equals

                                            For w = 2 To FAList.Item(FAIDList(y)).YearsDemand
                                                StarTempCash = Int(FAList.Item(FAIDList(y)).GetSalaryOffer(x, w - 1) + TeamSalary)
                                                FAList.Item(FAIDList(y)).SetSalaryOffer(StarTempCash, x, w)
                                                FAList.Item(FAIDList(y)).SetOptionOffer(0, x, w)
                                                FAList.Item(FAIDList(y)).SetSalaryYears(w, x)
                                            Next w

                                        Else
                                            If YearDelta > FAList.Item(FAIDList(y)).YearsDemand Then 'if they want less years than we want to offer
                                                YearDelta = FAList.Item(FAIDList(y)).YearsDemand
                                            End If
                                            For w = 2 To YearDelta
                                                StarTempCash = Int(FAList.Item(FAIDList(y)).GetSalaryOffer(x, w - 1) + TeamSalary)
                                                FAList.Item(FAIDList(y)).SetSalaryOffer(StarTempCash, x, w)
                                                FAList.Item(FAIDList(y)).SetOptionOffer(0, x, w)
                                                FAList.Item(FAIDList(y)).SetSalaryYears(w, x)
                                            Next w
                                        End If

                                    Else

                                        For w = 2 To ReturnLength
                                            StarTempCash = Int(FAList.Item(FAIDList(y)).GetSalaryOffer(x, w - 1) + TeamSalary)
                                            FAList.Item(FAIDList(y)).SetSalaryOffer(StarTempCash, x, w)
                                            FAList.Item(FAIDList(y)).SetOptionOffer(0, x, w)
                                            FAList.Item(FAIDList(y)).SetSalaryYears(w, x)
                                        Next w

                                    End If

                                    ' Unlike round 1, the loop does not end after an offer. It
                                    ' goes on until the found limit below is reached.
                                    FreeAgentsFound(x) = FreeAgentsFound(x) + 1
                                    PlayersAtPos(x, ThisPlayer.Position) = PlayersAtPos(x, ThisPlayer.Position) + 1

                                    Counter = 0
                                    For w = 1 To 7
                                        Counter = Counter + FAList.Item(FAIDList(y)).GetSalaryOffer(x, w)
                                    Next w
                                    FAList.Item(FAIDList(y)).SetTotalSalary(Counter, x)

                                End If
                            End If
                        End If

                    End If
                    'if we have the reqired number of players
                    If FreeAgentsFound(x) >= 10 Then
                        ' Ten is round 2's limit on roster plus offers, and reaching it ends the
                        ' search for this team. The test runs after every player, including those
                        ' counted for an existing offer.
                        y = FAList.Count
                    End If
                Next y
            End If
        Next x

        'round 3 bring back our own free agents
        If League.GameDate <= 31 Then
            ' The Credits floor for bringing back a former player falls as GameDate grows. It is
            ' 1950 up to GameDate 31, 1600 up to 34, 1250 up to 37, 1085 up to 42, 930 up to 44
            ' and 630 after that. At GameDate 36 a former player needs 1250 Credits.
            ContractExp = 1950
        ElseIf League.GameDate <= 34 Then
            ContractExp = 1600
        ElseIf League.GameDate <= 37 Then
            ContractExp = 1250
        ElseIf League.GameDate <= 42 Then
            ContractExp = 1085
        ElseIf League.GameDate <= 44 Then
            ContractExp = 930
        Else
            ContractExp = 630

        End If

        ' Uses the same team selection as rounds 1 and 2.
        For x = 1 To League.NumTeams
            If TeamList.Item(x).GMID > 0 Then
                GoodTeam = NonPlayerList.Item(TeamList.Item(x).GMID).IsHuman
            Else
                GoodTeam = False
            End If

            If GoodTeam = False Or League.AutoOffseason = True Then
                'round three return our teammates
                For y = 1 To FAList.Count

                    'set a flag on if this player is eligible for this team
                    ThisPlayer = PlayerList.Item(FAList.Item(FAIDList(y)).PlayerID)
                    ' In this round CanTeamAffordPlayer must be True even to count an existing
                    ' offer, because it is part of the outer test.
                    GoodPlayer = CanTeamAffordPlayer(x, ThisPlayer.PlayerID)
                    ' Only the team's own former players at or above the floor are considered.
                    ' RightsHeld and RFADaysLeft are not checked in this round.
                    If ThisPlayer.LastTeamID = x And ThisPlayer.Credits >= ContractExp And GoodPlayer = True Then
                        'see if you are already signed
                        If FAList.Item(FAIDList(y)).GetSalaryOffer(x, 1) > 0 Then
                            ' An existing offer is counted and the search goes on, and it does not
                            ' end the round for this team.
                            PlayersAtPos(x, ThisPlayer.Position) = PlayersAtPos(x, ThisPlayer.Position) + 1
                            FreeAgentsFound(x) = FreeAgentsFound(x) + 1

                        Else
                            'if you arent bring ur ass back
                            If PlayersAtPos(x, ThisPlayer.Position) < 3 Or ThisPlayer.Credits >= 1250 Then
                                'make sure hes not a bannana peel
                                PlayerDayLeast = GetTeamRank(FAIDList(y), x)
                                ' A new offer needs fewer than 3 counted at his position, or 1250
                                ' or more Credits. It also needs a rank within four times
                                ' (GameDate - 25), which is 20 at GameDate 30, and at least 630
                                ' Credits.
                                If PlayerDayLeast <= (League.GameDate - 25) * 4 And ThisPlayer.Credits >= 630 Then

                                    ' The ceiling here is the player's current year-1 salary, with
                                    ' up to 5 years. A player already paid at or above the league
                                    ' maximum gets the maximum as his ceiling, but only up to 2
                                    ' years. Team cap space is not read when setting this ceiling.
                                    If ThisPlayer.GetContractYear(1) < League.GetLeagueMax(ThisPlayer.GetExperience(1)) Then
                                        ReturnRaise = Int(ThisPlayer.GetContractYear(1))
                                        SalaryMulti = 8
                                        ReturnLength = 5
                                    Else
                                        ReturnRaise = League.GetLeagueMax(ThisPlayer.GetExperience(1))
                                        SalaryMulti = 8
                                        ReturnLength = 2
                                    End If
                                    'make sure someone isnt trying too hard to bid him up
                                    If (ReturnRaise / FAList.Item(FAIDList(y)).SalaryDemand) >= 0.5 Then

                                        StarTempCash = Int(CurrentStatsList.Item(FAList.Item(FAIDList(y)).PlayerID).PPG * 395000 + CurrentStatsList.Item(FAList.Item(FAIDList(y)).PlayerID).RPG * 200000 + CurrentStatsList.Item(FAList.Item(FAIDList(y)).PlayerID).BPG * 200000 + CurrentStatsList.Item(FAList.Item(FAIDList(y)).PlayerID).APG * 135000 + CurrentStatsList.Item(FAList.Item(FAIDList(y)).PlayerID).SPG * 135000)
                                        ' Uses the same base formula as the earlier rounds,
                                        ' including rounding to 100,000 and the popularity bonus.
                                        StarTempCash = Int((StarTempCash + ThisPlayer.Credits * 6400) * (League.SalaryCap / 58680000) / 2 / 100000) * 100000
                                        If ThisPlayer.Popularity >= 90 Then
                                            StarTempCash = StarTempCash + 1000000
                                        ElseIf ThisPlayer.Popularity >= 80 Then
                                            StarTempCash = StarTempCash + 500000
                                        End If
                                        StarTempCash = Int(StarTempCash * (League.SalaryCap / 58680000))


                                        ' Round 3's tiers are 2140, 1950 and 1250 Credits. The
                                        ' 1950 tier matches round 2. For spending levels 1 and 2,
                                        ' the 1250 tier sits between rounds 1 and 2, at 0.75 and
                                        ' 0.85.
                                        If ThisPlayer.Credits >= 2140 Then
                                            If TeamList.Item(x).OwnerSpend = 1 Then
                                                StarTempCash = Int(StarTempCash * 0.9)
                                            ElseIf TeamList.Item(x).OwnerSpend = 2 Then
                                                StarTempCash = Int(StarTempCash * 0.95)
                                            ElseIf TeamList.Item(x).OwnerSpend = 3 Then
                                                StarTempCash = Int(StarTempCash * 1)
                                            ElseIf TeamList.Item(x).OwnerSpend = 4 Then
                                                StarTempCash = Int(StarTempCash * 1.05)
                                            ElseIf TeamList.Item(x).OwnerSpend = 5 Then
                                                StarTempCash = Int(StarTempCash * 1.2)
                                            End If
                                        ElseIf ThisPlayer.Credits >= 1950 Then
                                            If TeamList.Item(x).OwnerSpend = 1 Then
                                                StarTempCash = Int(StarTempCash * 0.8)
                                            ElseIf TeamList.Item(x).OwnerSpend = 2 Then
                                                StarTempCash = Int(StarTempCash * 0.9)
                                            ElseIf TeamList.Item(x).OwnerSpend = 3 Then
                                                StarTempCash = Int(StarTempCash * 0.95)
                                            ElseIf TeamList.Item(x).OwnerSpend = 4 Then
                                                StarTempCash = Int(StarTempCash * 1)
                                            ElseIf TeamList.Item(x).OwnerSpend = 5 Then
                                                StarTempCash = Int(StarTempCash * 1.1)
                                            End If
                                        ElseIf ThisPlayer.Credits >= 1250 Then
                                            If TeamList.Item(x).OwnerSpend = 1 Then
                                                StarTempCash = Int(StarTempCash * 0.75)
                                            ElseIf TeamList.Item(x).OwnerSpend = 2 Then
                                                StarTempCash = Int(StarTempCash * 0.85)
                                            ElseIf TeamList.Item(x).OwnerSpend = 3 Then
                                                StarTempCash = Int(StarTempCash * 0.9)
                                            ElseIf TeamList.Item(x).OwnerSpend = 4 Then
                                                StarTempCash = Int(StarTempCash * 1)
                                            ElseIf TeamList.Item(x).OwnerSpend = 5 Then
                                                StarTempCash = Int(StarTempCash * 1.05)
                                            End If
                                        Else
                                            StarTempCash = Int(StarTempCash * 1)
                                        End If

                                        If StarTempCash > ReturnRaise Then
                                            StarTempCash = ReturnRaise
                                        ElseIf StarTempCash < League.GetLeagueMin(ThisPlayer.GetExperience(1)) Then
                                            StarTempCash = League.GetLeagueMin(ThisPlayer.GetExperience(1))
                                        End If

                                        FAList.Item(FAIDList(y)).SetSalaryOffer(StarTempCash, x, 1)
                                        FAList.Item(FAIDList(y)).SetSalaryYears(1, x)
                                        ' The re-signing is charged to room like any other offer,
                                        ' even though room did not cap it.
                                        TeamCapSpace(x) = TeamCapSpace(x) - StarTempCash

                                        If ThisPlayer.Credits >= 2140 Then
                                            YearDelta = 6
                                        ElseIf ThisPlayer.Credits >= 1950 Then
                                            YearDelta = 5
                                        ElseIf ThisPlayer.Credits >= 1600 Then
                                            YearDelta = 4
                                        ElseIf ThisPlayer.Credits >= 1250 Then
                                            YearDelta = 3
                                        ElseIf ThisPlayer.Credits >= 930 Then
                                            YearDelta = 2
                                        Else
                                            YearDelta = 1
                                        End If

                                        TeamSalary = Int(FAList.Item(FAIDList(y)).GetSalaryOffer(x, 1) * (SalaryMulti / 100))

                                        'Fill in the years after the first one

                                        If FAList.Item(FAIDList(y)).YearsDemand <= ReturnLength Then

                                            If FAList.Item(FAIDList(y)).YearsDemand = YearDelta Then 'if the number of years equals

                                                For w = 2 To FAList.Item(FAIDList(y)).YearsDemand
                                                    StarTempCash = Int(FAList.Item(FAIDList(y)).GetSalaryOffer(x, w - 1) + TeamSalary)
                                                    FAList.Item(FAIDList(y)).SetSalaryOffer(StarTempCash, x, w)
                                                    FAList.Item(FAIDList(y)).SetOptionOffer(0, x, w)
                                                    FAList.Item(FAIDList(y)).SetSalaryYears(w, x)
                                                Next w

                                            Else
                                                If YearDelta > FAList.Item(FAIDList(y)).YearsDemand Then 'if they want less years than we want to offer
                                                    YearDelta = FAList.Item(FAIDList(y)).YearsDemand
                                                End If
                                                For w = 2 To YearDelta
                                                    StarTempCash = Int(FAList.Item(FAIDList(y)).GetSalaryOffer(x, w - 1) + TeamSalary)
                                                    FAList.Item(FAIDList(y)).SetSalaryOffer(StarTempCash, x, w)
                                                    FAList.Item(FAIDList(y)).SetOptionOffer(0, x, w)
                                                    FAList.Item(FAIDList(y)).SetSalaryYears(w, x)
                                                Next w
                                            End If

                                        Else

                                            For w = 2 To ReturnLength
                                                StarTempCash = Int(FAList.Item(FAIDList(y)).GetSalaryOffer(x, w - 1) + TeamSalary)
                                                FAList.Item(FAIDList(y)).SetSalaryOffer(StarTempCash, x, w)
                                                FAList.Item(FAIDList(y)).SetOptionOffer(0, x, w)
                                                FAList.Item(FAIDList(y)).SetSalaryYears(w, x)
                                            Next w

                                        End If

                                        FreeAgentsFound(x) = FreeAgentsFound(x) + 1
                                        PlayersAtPos(x, ThisPlayer.Position) = PlayersAtPos(x, ThisPlayer.Position) + 1

                                        Counter = 0
                                        For w = 1 To 7
                                            Counter = Counter + FAList.Item(FAIDList(y)).GetSalaryOffer(x, w)
                                        Next w
                                        FAList.Item(FAIDList(y)).SetTotalSalary(Counter, x)

                                        ' The search ends after the first new offer, so each team
                                        ' re-signs at most one player here. Existing offers found
                                        ' before that do not end it.
                                        y = FAList.Count

                                    End If
                                End If
                            End If
                        End If
                    End If

                Next y
            End If
        Next x

        'round 4 sign depth players
        For x = 1 To League.NumTeams

            ' Uses the same team selection as the earlier rounds.
            If TeamList.Item(x).GMID > 0 Then
                GoodTeam = NonPlayerList.Item(TeamList.Item(x).GMID).IsHuman
            Else
                GoodTeam = False
            End If


            If GoodTeam = False Or League.AutoOffseason = True Then
                For y = 1 To FAList.Count
                    'set a flag on if this player is eligible for this team

                    ThisPlayer = PlayerList.Item(FAList.Item(FAIDList(y)).PlayerID)
                    ' Computed for every player, but in this round it matters only for new offers.
                    ' An existing offer is counted whatever it returns.
                    GoodPlayer = CanTeamAffordPlayer(x, ThisPlayer.PlayerID)

                    ' New offers go only to players at positions with fewer than 3 counted, with
                    ' CanTeamAffordPlayer True, RightsHeld of 0 and at least 370 Credits. RFADaysLeft is
                    ' not checked in this round.
                    If FAList.Item(FAIDList(y)).GetSalaryOffer(x, 1) > 0 Then
                        ' Existing offers are counted again, as in round 2, which moves the team
                        ' toward its stop limit below.
                        PlayersAtPos(x, ThisPlayer.Position) = PlayersAtPos(x, ThisPlayer.Position) + 1
                        FreeAgentsFound(x) = FreeAgentsFound(x) + 1

                    Else
                        'X is the team number, Y is the freeagent number
                        If PlayersAtPos(x, ThisPlayer.Position) < 3 And GoodPlayer = True And ThisPlayer.RightsHeld = 0 Then

                            ' The position limit here is 3, one more than in round 2. The rank
                            ' allowance is five times (GameDate - 25), which is 25 at GameDate 30.
                            PlayerDayLeast = GetTeamRank(FAIDList(y), x)
                            ' 370 Credits is the lowest floor of any round.
                            If PlayerDayLeast <= (League.GameDate - 25) * 5 And ThisPlayer.Credits >= 370 Then

                                'decide how much money band, salary,and years this guy can take
                                If TeamCapSpace(x) > League.GetLeagueMin(ThisPlayer.GetExperience(1)) Then

                                    If TeamCapSpace(x) > League.GetLeagueMax(ThisPlayer.GetExperience(1)) Then
                                        ReturnRaise = League.GetLeagueMax(ThisPlayer.GetExperience(1))
                                    Else
                                        ReturnRaise = TeamCapSpace(x)
                                    End If
                                    SalaryMulti = 8
                                    ReturnLength = 5
                                Else
                                    ReturnRaise = League.GetLeagueMin(ThisPlayer.GetExperience(1))
                                    SalaryMulti = 8
                                    ReturnLength = 2
                                End If


                                ' Uses the same half-of-demand check as the other rounds, after
                                ' the same money band.
                                If (ReturnRaise / FAList.Item(FAIDList(y)).SalaryDemand) >= 0.5 Then

                                    'lets throw an offer to him

                                    'get his base salary, putting his rating and projection into account
                                    StarTempCash = Int(CurrentStatsList.Item(FAList.Item(FAIDList(y)).PlayerID).PPG * 395000 + CurrentStatsList.Item(FAList.Item(FAIDList(y)).PlayerID).RPG * 200000 + CurrentStatsList.Item(FAList.Item(FAIDList(y)).PlayerID).BPG * 200000 + CurrentStatsList.Item(FAList.Item(FAIDList(y)).PlayerID).APG * 135000 + CurrentStatsList.Item(FAList.Item(FAIDList(y)).PlayerID).SPG * 135000)
                                    StarTempCash = Int((StarTempCash + ThisPlayer.Credits * 6400) * (League.SalaryCap / 58680000) / 2 / 100000) * 100000
                                    If ThisPlayer.Popularity >= 90 Then
                                        StarTempCash = StarTempCash + 1000000
                                    ElseIf ThisPlayer.Popularity >= 80 Then
                                        StarTempCash = StarTempCash + 500000
                                    End If
                                    StarTempCash = Int(StarTempCash * (League.SalaryCap / 58680000))

                                    ' Uses the same base formula and the same owner-spending tiers
                                    ' as round 2.
                                    If ThisPlayer.Credits >= 2300 Then
                                        If TeamList.Item(x).OwnerSpend = 1 Then
                                            StarTempCash = Int(StarTempCash * 0.85)
                                        ElseIf TeamList.Item(x).OwnerSpend = 2 Then
                                            StarTempCash = Int(StarTempCash * 0.95)
                                        ElseIf TeamList.Item(x).OwnerSpend = 3 Then
                                            StarTempCash = Int(StarTempCash * 1)
                                        ElseIf TeamList.Item(x).OwnerSpend = 4 Then
                                            StarTempCash = Int(StarTempCash * 1.05)
                                        ElseIf TeamList.Item(x).OwnerSpend = 5 Then
                                            StarTempCash = Int(StarTempCash * 1.2)
                                        End If
                                    ElseIf ThisPlayer.Credits >= 1950 Then
                                        If TeamList.Item(x).OwnerSpend = 1 Then
                                            StarTempCash = Int(StarTempCash * 0.8)
                                        ElseIf TeamList.Item(x).OwnerSpend = 2 Then
                                            StarTempCash = Int(StarTempCash * 0.9)
                                        ElseIf TeamList.Item(x).OwnerSpend = 3 Then
                                            StarTempCash = Int(StarTempCash * 0.95)
                                        ElseIf TeamList.Item(x).OwnerSpend = 4 Then
                                            StarTempCash = Int(StarTempCash * 1)
                                        ElseIf TeamList.Item(x).OwnerSpend = 5 Then
                                            StarTempCash = Int(StarTempCash * 1.1)
                                        End If
                                    ElseIf ThisPlayer.Credits >= 1250 Then
                                        If TeamList.Item(x).OwnerSpend = 1 Then
                                            StarTempCash = Int(StarTempCash * 0.7)
                                        ElseIf TeamList.Item(x).OwnerSpend = 2 Then
                                            StarTempCash = Int(StarTempCash * 0.8)
                                        ElseIf TeamList.Item(x).OwnerSpend = 3 Then
                                            StarTempCash = Int(StarTempCash * 0.9)
                                        ElseIf TeamList.Item(x).OwnerSpend = 4 Then
                                            StarTempCash = Int(StarTempCash * 1)
                                        ElseIf TeamList.Item(x).OwnerSpend = 5 Then
                                            StarTempCash = Int(StarTempCash * 1.05)
                                        End If
                                    Else
                                        StarTempCash = Int(StarTempCash * 1)
                                    End If

                                    If StarTempCash > ReturnRaise Then
                                        StarTempCash = ReturnRaise
                                    ElseIf StarTempCash < League.GetLeagueMin(ThisPlayer.GetExperience(1)) Then
                                        StarTempCash = League.GetLeagueMin(ThisPlayer.GetExperience(1))
                                    End If

                                    FAList.Item(FAIDList(y)).SetSalaryOffer(StarTempCash, x, 1)
                                    FAList.Item(FAIDList(y)).SetSalaryYears(1, x)
                                    TeamCapSpace(x) = TeamCapSpace(x) - StarTempCash

                                    If ThisPlayer.Credits >= 2140 Then
                                        YearDelta = 6
                                    ElseIf ThisPlayer.Credits >= 1950 Then
                                        YearDelta = 5
                                    ElseIf ThisPlayer.Credits >= 1600 Then
                                        YearDelta = 4
                                    ElseIf ThisPlayer.Credits >= 1250 Then
                                        YearDelta = 3
                                    ElseIf ThisPlayer.Credits >= 930 Then
                                        YearDelta = 2
                                    Else
                                        YearDelta = 1
                                    End If

                                    TeamSalary = Int(FAList.Item(FAIDList(y)).GetSalaryOffer(x, 1) * (SalaryMulti / 100))

                                    'Fill in the years after the first one

                                    If FAList.Item(FAIDList(y)).YearsDemand <= ReturnLength Then

                                        ' Round 4 uses only the shorter-of rule: when the demand
                                        ' fits within ReturnLength, the contract runs to the
                                        ' smaller of YearDelta and YearsDemand.
                                        If YearDelta > FAList.Item(FAIDList(y)).YearsDemand Then 'if they want less years than we want to offer
                                            YearDelta = FAList.Item(FAIDList(y)).YearsDemand
                                        End If
                                        For w = 2 To YearDelta
                                            StarTempCash = Int(FAList.Item(FAIDList(y)).GetSalaryOffer(x, w - 1) + TeamSalary)
                                            FAList.Item(FAIDList(y)).SetSalaryOffer(StarTempCash, x, w)
                                            FAList.Item(FAIDList(y)).SetOptionOffer(0, x, w)
                                            FAList.Item(FAIDList(y)).SetSalaryYears(w, x)
                                        Next w

                                    Else

                                        ' A demand longer than ReturnLength gets exactly
                                        ' ReturnLength years.
                                        For w = 2 To ReturnLength
                                            StarTempCash = Int(FAList.Item(FAIDList(y)).GetSalaryOffer(x, w - 1) + TeamSalary)
                                            FAList.Item(FAIDList(y)).SetSalaryOffer(StarTempCash, x, w)
                                            FAList.Item(FAIDList(y)).SetOptionOffer(0, x, w)
                                            FAList.Item(FAIDList(y)).SetSalaryYears(w, x)
                                        Next w

                                    End If

                                    ' These counts feed the stop test that runs after every
                                    ' player.
                                    FreeAgentsFound(x) = FreeAgentsFound(x) + 1
                                    PlayersAtPos(x, ThisPlayer.Position) = PlayersAtPos(x, ThisPlayer.Position) + 1

                                    Counter = 0
                                    For w = 1 To 7
                                        Counter = Counter + FAList.Item(FAIDList(y)).GetSalaryOffer(x, w)
                                    Next w
                                    FAList.Item(FAIDList(y)).SetTotalSalary(Counter, x)
                                End If
                            End If
                        End If

                    End If
                    ' The stop limit on roster plus offers grows with owner spending: 12 for
                    ' levels up to 2, then 13, 14 and 15. A team with OwnerSpend above 5 meets no
                    ' limit and scans the whole list.
                    If TeamList.Item(x).OwnerSpend <= 2 And FreeAgentsFound(x) >= 12 Then
                        y = FAList.Count
                    ElseIf TeamList.Item(x).OwnerSpend = 3 And FreeAgentsFound(x) >= 13 Then
                        y = FAList.Count
                    ElseIf TeamList.Item(x).OwnerSpend = 4 And FreeAgentsFound(x) >= 14 Then
                        y = FAList.Count
                    ElseIf TeamList.Item(x).OwnerSpend = 5 And FreeAgentsFound(x) >= 15 Then
                        y = FAList.Count
                    End If
                Next y
            End If
        Next x

        'now let em decide on choices
        PlayerDecisions()
    End Sub
End Module
