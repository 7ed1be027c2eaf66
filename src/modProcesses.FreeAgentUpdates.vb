' Lowers each free agent's salary and years demands once League.GameDate passes set thresholds,
' then scores each eligible team for that player and stores the score with SetWillPlayFor.
' UpdateFA first builds two per-team tables from rosters, owner values and GM and coach records,
' then reuses them for every free agent. GetTeamRank reads those stored scores back and returns a
' team's place among them. LastRookieCheck signs or releases second-round picks from the current
' draft who have no first-year salary, and clears the contracts of players without a team. It
' keeps each team's TeamSalary and CapStatus in step with these changes. All state lives in the
' shared League, TeamList, PlayerList, FAList and NonPlayerList collections.
Partial Module modProcesses

    Public Sub UpdateFA()
        Dim x, y As Short
        Dim tmpForeign() As Short
        Dim tmpCallingRights() As Short
        Dim lngFullTaxCap, lngRestTaxCap, lngLastTier As Integer
        Dim tmpPlayer, tmpCredits, tmpPOTCredits, tmpDP, tmpNoPlayer, tmpMoney, tmpYears As Short
        Dim tmpPlayForWinner() As Short
        Dim i, j, k, l, TempNum As Short
        Dim tmpOption() As Short
        Dim NumTeams As Short

        ReDim tmpForeign(120)
        ReDim tmpPlayForWinner(120)
        ReDim tmpOption(2)
        ReDim tmpCallingRights(7)

        ' Both exception amounts are a share of the salary cap, rounded down to a multiple of
        ' 100000. For example, a cap of 50,000,000 gives 5,600,000 here and 1,825,000, rounded to
        ' 1,800,000, on the next line.
        lngFullTaxCap = Int(League.SalaryCap * 0.112 / 100000) * 100000
        lngRestTaxCap = Int(League.SalaryCap * 0.0365 / 100000) * 100000

        ' The team loops stop at League.NumTeams when foreign teams are ignored. Otherwise they
        ' cover all 120 team slots.
        If League.IgnoreForeign Then
            NumTeams = League.NumTeams
        Else
            NumTeams = 120
        End If

        'set some base numbers before starting
        For i = 1 To NumTeams
            ' Each team's total grows by a tier amount for every rostered player, from 3 to 20
            ' points. A high potential score (CalcPOTCredits) can lift a player into the 10, 5 or
            ' 3 tiers even when the current score (CalcCredits) is lower. The total is later
            ' weighted by the free agent's PlayForWinner.
            tmpForeign(i) = 0
            tmpPlayForWinner(i) = 0
            For j = 1 To TeamList.Item(i).NumPlayers
                If TeamList.Item(i).GetCurrentPlayers(j) > 0 Then
                    tmpCredits = CalcCredits(TeamList.Item(i).GetCurrentPlayers(j))
                    tmpPOTCredits = CalcPOTCredits(TeamList.Item(i).GetCurrentPlayers(j))
                    If tmpCredits >= 2340 Then
                        tmpForeign(i) = tmpForeign(i) + 20
                    ElseIf tmpCredits >= 2140 Then
                        tmpForeign(i) = tmpForeign(i) + 15
                    ElseIf tmpCredits >= 1950 Or tmpPOTCredits >= 2340 Then
                        tmpForeign(i) = tmpForeign(i) + 10
                    ElseIf tmpCredits >= 1600 Or tmpPOTCredits >= 2140 Then
                        tmpForeign(i) = tmpForeign(i) + 5
                    ElseIf tmpCredits >= 1250 Or tmpPOTCredits >= 1950 Then
                        tmpForeign(i) = tmpForeign(i) + 3
                    End If
                End If
            Next
            ' Starts from the mean of the owner's spend and win values. For example, 60 and 80
            ' give 70. A GM with 10 playoffs and 2 titles then adds Int(10/5 + 2) = 4.
            tmpPlayForWinner(i) = Int(TeamList.Item(i).OwnerSpend / 2 + TeamList.Item(i).OwnerWin / 2)
            ' League teams add their coach's record at index 1. Other teams use index 3. The GM
            ' term is the same in both branches.
            If i <= League.NumTeams Then
                If TeamList.Item(i).GMID > 0 Then
                    tmpPlayForWinner(i) = tmpPlayForWinner(i) + Int((NonPlayerList.Item(TeamList.Item(i).GMID).GMPlayoffs / 5) + NonPlayerList.Item(TeamList.Item(i).GMID).GMTitles)
                End If
                If TeamList.Item(i).GetCoachID(1) > 0 Then
                    tmpPlayForWinner(i) = tmpPlayForWinner(i) + Int(NonPlayerList.Item(TeamList.Item(i).GetCoachID(1)).GetPlayoffs(1) / 5 + NonPlayerList.Item(TeamList.Item(i).GetCoachID(1)).GetTitles(1))
                End If
            Else
                If TeamList.Item(i).GMID > 0 Then
                    tmpPlayForWinner(i) = tmpPlayForWinner(i) + Int((NonPlayerList.Item(TeamList.Item(i).GMID).GMPlayoffs / 5) + NonPlayerList.Item(TeamList.Item(i).GMID).GMTitles)
                End If
                If TeamList.Item(i).GetCoachID(1) > 0 Then
                    tmpPlayForWinner(i) = tmpPlayForWinner(i) + Int(NonPlayerList.Item(TeamList.Item(i).GetCoachID(1)).GetPlayoffs(3) / 5 + NonPlayerList.Item(TeamList.Item(i).GetCoachID(1)).GetTitles(3))
                End If
            End If
        Next

        'Run through each free agent and make their demands
        For x = 1 To FAList.Count
            tmpCredits = CalcCredits(FAList.Item(x).PlayerID)
            tmpPOTCredits = CalcPOTCredits(FAList.Item(x).PlayerID)

            'tmpOption(1) should be 25 higher, tmpOption(2) should be 25 lower
            'unless this goes over 1 or 100
            If PlayerList.Item(FAList.Item(x).PlayerID).Destiny + 25 <= 100 Then
                tmpOption(1) = PlayerList.Item(FAList.Item(x).PlayerID).Destiny + 25
            Else
                tmpOption(1) = PlayerList.Item(FAList.Item(x).PlayerID).Destiny + 25 - 100
            End If
            If PlayerList.Item(FAList.Item(x).PlayerID).Destiny - 25 > 0 Then
                tmpOption(2) = PlayerList.Item(FAList.Item(x).PlayerID).Destiny - 25
            Else
                tmpOption(2) = PlayerList.Item(FAList.Item(x).PlayerID).Destiny - 25 + 100
            End If

            ' Each call cuts the stored demand again once the date threshold for the player's tier
            ' is reached, so repeated calls compound. Each result is rounded down to 100000. For
            ' example, 3,456,789 at 0.95 becomes 3,200,000. The top tier uses a factor of 1, so
            ' only the rounding applies to it.
            If PlayerList.Item(FAList.Item(x).PlayerID).Credits >= 2140 Then
                If League.GameDate >= 43 Then
                    FAList.Item(x).SalaryDemand = Int(FAList.Item(x).SalaryDemand * 1 / 100000) * 100000
                End If
            ElseIf PlayerList.Item(FAList.Item(x).PlayerID).Credits >= 1950 Then
                If League.GameDate >= 41 Then
                    FAList.Item(x).SalaryDemand = Int(FAList.Item(x).SalaryDemand * 0.99 / 100000) * 100000
                End If
            ElseIf PlayerList.Item(FAList.Item(x).PlayerID).Credits >= 1770 Then
                If League.GameDate >= 39 Then
                    FAList.Item(x).SalaryDemand = Int(FAList.Item(x).SalaryDemand * 0.98 / 100000) * 100000
                End If
            ElseIf PlayerList.Item(FAList.Item(x).PlayerID).Credits >= 1600 Then
                If League.GameDate >= 37 Then
                    FAList.Item(x).SalaryDemand = Int(FAList.Item(x).SalaryDemand * 0.95 / 100000) * 100000
                End If
            ElseIf PlayerList.Item(FAList.Item(x).PlayerID).Credits >= 1420 Then
                If League.GameDate >= 35 Then
                    FAList.Item(x).SalaryDemand = Int(FAList.Item(x).SalaryDemand * 0.93 / 100000) * 100000
                End If
            Else
                ' The lowest tier is the only one with two steps: 7% from date 33, then 10% from
                ' date 41.
                If League.GameDate >= 33 And League.GameDate < 41 Then
                    FAList.Item(x).SalaryDemand = Int(FAList.Item(x).SalaryDemand * 0.93 / 100000) * 100000
                ElseIf League.GameDate >= 41 Then
                    FAList.Item(x).SalaryDemand = Int(FAList.Item(x).SalaryDemand * 0.9 / 100000) * 100000
                End If
            End If

            ' A one-year demand is never changed here. Longer demands drop by one year on the
            ' listed dates and fall straight to 1 from date 45.
            If FAList.Item(x).YearsDemand > 1 Then
                If PlayerList.Item(FAList.Item(x).PlayerID).Credits >= 1950 Then
                    If League.GameDate >= 45 Then
                        FAList.Item(x).YearsDemand = 1
                    End If
                ElseIf PlayerList.Item(FAList.Item(x).PlayerID).Credits >= 1600 Then
                    If League.GameDate = 43 Then
                        FAList.Item(x).YearsDemand = FAList.Item(x).YearsDemand - 1
                    ElseIf League.GameDate >= 45 Then
                        FAList.Item(x).YearsDemand = 1
                    End If
                ElseIf PlayerList.Item(FAList.Item(x).PlayerID).Credits >= 1250 Then
                    If League.GameDate = 38 Then
                        FAList.Item(x).YearsDemand = FAList.Item(x).YearsDemand - 1
                    ElseIf League.GameDate = 42 Then
                        FAList.Item(x).YearsDemand = FAList.Item(x).YearsDemand - 1
                    ElseIf League.GameDate >= 45 Then
                        FAList.Item(x).YearsDemand = 1
                    End If
                Else
                    If League.GameDate = 35 Then
                        FAList.Item(x).YearsDemand = FAList.Item(x).YearsDemand - 1
                    ElseIf League.GameDate = 39 Then
                        FAList.Item(x).YearsDemand = FAList.Item(x).YearsDemand - 1
                    ElseIf League.GameDate = 43 Then
                        FAList.Item(x).YearsDemand = FAList.Item(x).YearsDemand - 1
                    ElseIf League.GameDate >= 45 Then
                        FAList.Item(x).YearsDemand = 1
                    End If
                End If

                ' Before date 44 the demand may not reach one year. For example, 2 years cut to 1
                ' on date 38 goes back to 2, so a one-year demand can only appear from date 44 or
                ' later.
                If FAList.Item(x).YearsDemand = 1 And League.GameDate <= 43 Then
                    FAList.Item(x).YearsDemand = 2
                End If
            End If

            'everyone makes league minimum at least
            If FAList.Item(x).SalaryDemand < League.GetLeagueMin(PlayerList.Item(FAList.Item(x).PlayerID).GetExperience(1)) Then
                FAList.Item(x).SalaryDemand = League.GetLeagueMin(PlayerList.Item(FAList.Item(x).PlayerID).GetExperience(1))
            End If

            'have to ask for at least 1 year
            If FAList.Item(x).YearsDemand < 1 Then FAList.Item(x).YearsDemand = 1

            ' Teams are scored one at a time. The score is built in stages: salary and years,
            ' depth chart, team strength and money, loyalty, personality, team record and a random
            ' part.
            For i = 1 To NumTeams
                'this first loop will go through and do the main teams, no draft rights for others
                If i = League.NumTeams + 1 Then i = 49
                ' The seven breakdown slots are reset for each team. Each slot holds one stage's
                ' gain, found by subtracting the earlier slots from the running total.
                For j = 1 To 7
                    tmpCallingRights(j) = 0
                Next j
                ' A stored score of -100 or lower excludes the team. Continue For leaves that
                ' stored value unchanged.
                If FAList.Item(x).GetWillPlayFor(i) > -100 Then

                    tmpDP = 0

                    ' The experience value is capped at 10 and only set for league teams. It is
                    ' read only in the league-minimum case further down, which is also limited to
                    ' league teams.
                    If i <= League.NumTeams Then
                        If PlayerList.Item(FAList.Item(x).PlayerID).GetExperience(1) > 10 Then
                            TempNum = 10
                        Else
                            TempNum = PlayerList.Item(FAList.Item(x).PlayerID).GetExperience(1)
                        End If
                    End If

                    ' An actual offer is scored as salary ratio × 50 plus years ratio × 20, both
                    ' scaled by Greed%. For example, 4,000,000 against a demand of 5,000,000 with
                    ' Greed 80 gives 32, and 3 of 4 years gives 12, for 44 in total.
                    If FAList.Item(x).GetSalaryOffer(i, 1) > 0 Then
                        tmpDP = tmpDP + Int((FAList.Item(x).GetSalaryOffer(i, 1) / FAList.Item(x).SalaryDemand) * 50 * (PlayerList.Item(FAList.Item(x).PlayerID).Greed / 100))
                        tmpDP = tmpDP + Int((FAList.Item(x).GetSalaryYears(i) / FAList.Item(x).YearsDemand) * 20 * (PlayerList.Item(FAList.Item(x).PlayerID).Greed / 100))
                    ElseIf i <= League.NumTeams Then
                        ' With no offer, the team's old club gets the full 50 + 15 (scaled by
                        ' Greed) after at least 3 BirdYears. Other league teams are judged on what
                        ' they could pay.
                        If PlayerList.Item(FAList.Item(x).PlayerID).LastTeamID = i And PlayerList.Item(FAList.Item(x).PlayerID).BirdYears >= 3 Then
                            tmpDP = tmpDP + Int(50 * (PlayerList.Item(FAList.Item(x).PlayerID).Greed / 100))
                            tmpDP = tmpDP + Int(15 * (PlayerList.Item(FAList.Item(x).PlayerID).Greed / 100))
                        Else
                            ' Cap room above the demand earns the full 50. Smaller room earns its
                            ' share of the demand. A team with no room falls back to the larger
                            ' exception, then the smaller one, then the league minimum.
                            If TeamList.Item(i).CapStatus > 0 Then
                                If TeamList.Item(i).CapStatus > FAList.Item(x).SalaryDemand Then
                                    tmpDP = tmpDP + Int(50 * (PlayerList.Item(FAList.Item(x).PlayerID).Greed / 100))
                                Else
                                    tmpDP = tmpDP + Int((TeamList.Item(i).CapStatus / FAList.Item(x).SalaryDemand) * 50 * (PlayerList.Item(FAList.Item(x).PlayerID).Greed / 100))
                                End If
                            ElseIf TeamList.Item(i).UsedMidException = False Then
                                tmpDP = tmpDP + Int((lngFullTaxCap / FAList.Item(x).SalaryDemand) * 50 * (PlayerList.Item(FAList.Item(x).PlayerID).Greed / 100))
                            ElseIf TeamList.Item(i).UsedLowException = False Then
                                tmpDP = tmpDP + Int((lngRestTaxCap / FAList.Item(x).SalaryDemand) * 50 * (PlayerList.Item(FAList.Item(x).PlayerID).Greed / 100))
                            Else
                                tmpDP = tmpDP + Int((League.GetLeagueMin(TempNum) / FAList.Item(x).SalaryDemand) * 50 * (PlayerList.Item(FAList.Item(x).PlayerID).Greed / 100))
                            End If

                            ' Demands over five years earn part of the 15 points. For example, 7
                            ' years gives 5/7 × 15 before the Greed scaling.
                            If FAList.Item(x).YearsDemand > 5 Then
                                tmpDP = tmpDP + Int((5 / FAList.Item(x).YearsDemand) * 15 * (PlayerList.Item(FAList.Item(x).PlayerID).Greed / 100))
                            Else
                                tmpDP = tmpDP + Int(15 * (PlayerList.Item(FAList.Item(x).PlayerID).Greed / 100))
                            End If
                        End If
                    Else
                        ' A non-league team with no offer scores only its cap room against the
                        ' demand. There is no cap at 50 here and no years part.
                        If TeamList.Item(i).CapStatus > 0 Then
                            tmpDP = tmpDP + Int((TeamList.Item(i).CapStatus / FAList.Item(x).SalaryDemand) * 50 * (PlayerList.Item(FAList.Item(x).PlayerID).Greed / 100))
                        Else
                            tmpDP = tmpDP + 0
                        End If
                    End If

                    'rest of demand is based on: Calling Rights
                    tmpCallingRights(1) = tmpDP

                    'depth chart
                    If TeamList.Item(i).GetDepthChart(PlayerList.Item(FAList.Item(x).PlayerID).Position) = 0 Then
                        tmpDP = tmpDP + Int(15 * (PlayerList.Item(FAList.Item(x).PlayerID).PlayingTime / 100))
                    Else
                        tmpNoPlayer = CalcCredits(TeamList.Item(i).GetDepthChart(PlayerList.Item(FAList.Item(x).PlayerID).Position))
                        If tmpCredits > tmpNoPlayer Then
                            tmpDP = tmpDP + Int(15 * (PlayerList.Item(FAList.Item(x).PlayerID).PlayingTime / 100))
                        Else
                            If TeamList.Item(i).GetDepthChart(6) = 0 Then
                                tmpDP = tmpDP + Int(10 * (PlayerList.Item(FAList.Item(x).PlayerID).PlayingTime / 100))
                            Else
                                tmpNoPlayer = CalcCredits(TeamList.Item(i).GetDepthChart(6))
                                If tmpCredits > tmpNoPlayer Then
                                    tmpDP = tmpDP + Int(10 * (PlayerList.Item(FAList.Item(x).PlayerID).PlayingTime / 100))
                                Else
                                    If TeamList.Item(i).GetDepthChart(8) = 0 Then
                                        tmpDP = tmpDP + Int(5 * (PlayerList.Item(FAList.Item(x).PlayerID).PlayingTime / 100))
                                    Else
                                        tmpNoPlayer = CalcCredits(TeamList.Item(i).GetDepthChart(8))
                                        If tmpCredits > tmpNoPlayer Then
                                            tmpDP = tmpDP + Int(5 * (PlayerList.Item(FAList.Item(x).PlayerID).PlayingTime / 100))
                                        Else
                                            tmpDP = tmpDP + 0
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If

                    'depth chart
                    tmpCallingRights(2) = tmpDP - tmpCallingRights(1)

                    'OK, time for money as a factor
                    tmpDP = tmpDP + Int(tmpForeign(i) * (PlayerList.Item(FAList.Item(x).PlayerID).PlayForWinner / 100))
                    tmpDP = tmpDP + Int(5 * TeamList.Item(i).WinPct / 1000 * (PlayerList.Item(FAList.Item(x).PlayerID).PlayForWinner / 100))

                    'add money to demand - whether $5m or more under offer gets bonus
                    If TeamList.Item(i).CapStatus - FAList.Item(x).SalaryDemand >= 5000000 Then
                        tmpDP = tmpDP + Int(((TeamList.Item(i).CapStatus - FAList.Item(x).SalaryDemand) / 1000000) * (PlayerList.Item(FAList.Item(x).PlayerID).PlayForWinner / 100))
                    End If

                    'money
                    tmpCallingRights(3) = tmpDP - tmpCallingRights(1) - tmpCallingRights(2)

                    'did the player play for team last year
                    'loyalty factor
                    If PlayerList.Item(FAList.Item(x).PlayerID).LastTeamID = i Then
                        tmpDP = tmpDP + Int(30 * (PlayerList.Item(FAList.Item(x).PlayerID).Loyalty / 100))
                        If PlayerList.Item(FAList.Item(x).PlayerID).AttitudeO < 30 Or PlayerList.Item(FAList.Item(x).PlayerID).AttitudeC < 20 Or PlayerList.Item(FAList.Item(x).PlayerID).AttitudeT < 20 Then
                            tmpDP = -100
                        End If
                    End If

                    'loyalty
                    tmpCallingRights(4) = tmpDP - tmpCallingRights(1) - tmpCallingRights(2) - tmpCallingRights(3)

                    ' Each rostered teammate whose Destiny equals one of the two wrapped values
                    ' adds 5 points.
                    For j = 1 To TeamList.Item(i).NumPlayers
                        If TeamList.Item(i).GetCurrentPlayers(j) > 0 Then
                            If PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).Destiny = tmpOption(1) Or PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).Destiny = tmpOption(2) Then tmpDP = tmpDP + 5
                        End If
                    Next

                    'personality
                    tmpCallingRights(5) = tmpDP - tmpCallingRights(1) - tmpCallingRights(2) - tmpCallingRights(3) - tmpCallingRights(4)

                    ' Adds the per-team value built in the setup loop from the owner, GM and
                    ' coach.
                    tmpDP = tmpDP + tmpPlayForWinner(i)

                    tmpCallingRights(6) = tmpDP - tmpCallingRights(1) - tmpCallingRights(2) - tmpCallingRights(3) - tmpCallingRights(4) - tmpCallingRights(5)

                    ' Rnd() is in [0,1), so this adds a random 1 to 10 points.
                    tmpMoney = Int(Rnd() * 10) + 1
                    tmpDP = tmpDP + tmpMoney
                    tmpCallingRights(7) = tmpDP - tmpCallingRights(1) - tmpCallingRights(2) - tmpCallingRights(3) - tmpCallingRights(4) - tmpCallingRights(5) - tmpCallingRights(6)
                Else
                    Continue For
                End If

                ' For team slots above 32, a player with Country 1 has the final score cut to a
                ' quarter, rounded down.
                If i > 32 AndAlso PlayerList.Item(FAList.Item(x).PlayerID).Country = 1 Then tmpDP = Int(tmpDP / 4)
                FAList.Item(x).SetWillPlayFor(tmpDP, i)

            Next
        Next

    End Sub

    ''' <summary>
    ''' Sorts every team with a positive stored score for this FAList entry in descending order,
    ''' then returns the given team's 1-based place. It returns 1000 when the team's score is zero
    ''' or below.
    ''' </summary>
    Private Function GetTeamRank(ByVal TempPlayer As Short, ByVal TempTeam As Short) As Short
        Dim TeamNum As Short
        Dim Slot As Short
        Dim ShiftSlot As Short
        Dim tmpM(), tmpA() As Short
        Dim tmpBest As Short

        tmpBest = 1000

        Dim tmpFA As clsFA
        tmpFA = FAList.Item(TempPlayer)

        ReDim tmpM(120)
        ReDim tmpA(120)
        For TeamNum = 1 To 120
            tmpM(TeamNum) = 0
            tmpA(TeamNum) = 0
        Next

        For TeamNum = 1 To 120
            For Slot = 1 To 120
                ' The insertion uses a strict greater-than, so a team with a tied score lands
                ' after the teams already placed. Scores of zero or below never beat the
                ' zero-filled slots and are left out.
                If tmpFA.GetWillPlayFor(TeamNum) > tmpA(Slot) Then
                    ' Shifts the lower entries down one place to open the slot. Whatever was in
                    ' slot 120 drops off, which cannot be a placed team since at most 120 are
                    ' placed.
                    For ShiftSlot = 120 To Slot + 1 Step -1
                        tmpM(ShiftSlot) = tmpM(ShiftSlot - 1)
                        tmpA(ShiftSlot) = tmpA(ShiftSlot - 1)
                    Next
                    tmpM(Slot) = TeamNum
                    tmpA(Slot) = tmpFA.GetWillPlayFor(TeamNum)
                    ' Setting Slot to 120 ends the inner loop after one insertion, so each team is
                    ' placed only once.
                    Slot = 120
                End If
            Next
        Next

        tmpFA = Nothing

        For TeamNum = 1 To 120
            ' Setting TeamNum to 120 stops the search at the first match. That match is the team's
            ' only entry in the list.
            If tmpM(TeamNum) = TempTeam Then
                tmpBest = TeamNum
                TeamNum = 120
            End If
        Next

        GetTeamRank = tmpBest

    End Function

    ''' <summary>
    ''' Goes through every player once. A second-round pick from this season with no first-year
    ''' salary on a team in slots 1 to 32 is either signed or released. A player with no team has
    ''' contract data cleared and any first-year salary taken off the last team's payroll.
    ''' </summary>
    Public Sub LastRookieCheck()
        Dim i, j, k, TempNum As Short
        Dim TempBln As Boolean
        Dim tmpHuman As Boolean

        For i = 1 To PlayerList.Count
            With PlayerList.Item(i)
                If .DraftRound = 2 And .DraftYear = League.SeasonID And .GetContractYear(1) = 0 And .TeamID > 0 And .TeamID <= 32 Then
                    If TeamList.Item(.TeamID).GMID > 0 Then
                        tmpHuman = NonPlayerList.Item(TeamList.Item(.TeamID).GMID).IsHuman
                    Else
                        tmpHuman = False
                    End If
                    ' A human GM's pick is signed automatically only when League.AutoOffseason is
                    ' set. In every case the player needs at least 370 credits and the roster must
                    ' have fewer than 15 players.
                    If (tmpHuman = False Or League.AutoOffseason = True) And .Credits >= 370 And TeamList.Item(.TeamID).NumPlayers < 15 Then
                        .ContractYears = 2
                        .ContractYearsLeft = 2
                        .SetContractYear(League.GetLeagueMin(0), 1)
                        ' The second year is 1.536 times the minimum, rounded down. For example, a
                        ' minimum of 500,000 gives 768,000 and a ContractValue of 1,268,000.
                        .SetContractYear(Int(League.GetLeagueMin(0) * 1.536), 2)
                        .ContractValue = .GetContractYear(1) + .GetContractYear(2)
                        TeamList.Item(.TeamID).TeamSalary = TeamList.Item(.TeamID).TeamSalary + .GetContractYear(1)
                        ' CapStatus is always recomputed as cap minus payroll, so the two stay
                        ' consistent.
                        TeamList.Item(.TeamID).CapStatus = League.SalaryCap - TeamList.Item(.TeamID).TeamSalary
                    Else
                        'make sure depth chart out
                        For k = 1 To 15
                            ' Release path: the player is removed from the depth chart, roster and
                            ' sub matrix before NumPlayers is lowered. Each step uses .TeamID,
                            ' which must stay set until the end of the path.
                            If TeamList.Item(.TeamID).GetDepthChart(k) = .PlayerID Then TeamList.Item(.TeamID).SetDepthChart(0, k)
                        Next k
                        For k = 1 To 20
                            ' Later roster entries shift left one place and slot 20 is cleared.
                            ' This keeps the roster compact, which the refill loop relies on when
                            ' it reads slots 1..NumPlayers.
                            If TeamList.Item(.TeamID).GetCurrentPlayers(k) = .PlayerID Then
                                For j = k To 19
                                    TeamList.Item(.TeamID).SetCurrentPlayers(TeamList.Item(.TeamID).GetCurrentPlayers(j + 1), j)
                                Next
                                TeamList.Item(.TeamID).SetCurrentPlayers(0, 20)
                                k = 20
                            End If
                        Next k
                        For j = 1 To 5
                            For k = 1 To 26
                                If TeamList.Item(.TeamID).GetSubMatrix(j, k) = .PlayerID Then TeamList.Item(.TeamID).SetSubMatrix(0, j, k)
                            Next
                        Next j
                        TeamList.Item(.TeamID).NumPlayers = TeamList.Item(.TeamID).NumPlayers - 1
                        '------------------------------------------------------------------------------
                        ' check to see if the player was inactive - if so, deal with it
                        If .Inactive = True Then
                            .Inactive = False
                            TeamList.Item(.TeamID).NumInactive = TeamList.Item(.TeamID).NumInactive - 1
                        End If
                        '------------------------------------------------------------------------------
                        For k = 1 To 15
                            ' Each empty depth-chart slot is filled with the first active rostered
                            ' player not already on the chart. Setting j to NumPlayers stops the
                            ' search after one player is placed.
                            If TeamList.Item(.TeamID).GetDepthChart(k) = 0 Then
                                For j = 1 To TeamList.Item(.TeamID).NumPlayers
                                    If PlayerList.Item(TeamList.Item(.TeamID).GetCurrentPlayers(j)).Inactive = False Then
                                        TempBln = True
                                        For TempNum = 1 To 15
                                            If TeamList.Item(.TeamID).GetCurrentPlayers(j) = TeamList.Item(.TeamID).GetDepthChart(TempNum) Then
                                                TempBln = False
                                            End If
                                        Next
                                        If TempBln = True Then
                                            TeamList.Item(.TeamID).SetDepthChart(TeamList.Item(.TeamID).GetCurrentPlayers(j), k)
                                            j = TeamList.Item(.TeamID).NumPlayers
                                        End If
                                    End If
                                Next j
                            End If
                        Next k
                        ' Clearing TeamID comes last because every step above indexes TeamList
                        ' through it.
                        .LastTeamID = .TeamID
                        .TeamID = 0
                        .BirdYears = 0
                    End If
                ' Only a player without a team reaches this branch in this pass. A rookie released
                ' above is skipped until the next call.
                ElseIf .TeamID = 0 Then
                    ' Only league teams hold payroll here, so salary is refunded only when the
                    ' last team is within League.NumTeams and a first-year amount exists.
                    If .LastTeamID > 0 And .LastTeamID <= League.NumTeams And .GetContractYear(1) > 0 Then
                        TeamList.Item(.LastTeamID).TeamSalary = TeamList.Item(.LastTeamID).TeamSalary - .GetContractYear(1)
                        TeamList.Item(.LastTeamID).CapStatus = League.SalaryCap - TeamList.Item(.LastTeamID).TeamSalary
                    End If
                    ' Clears all seven contract years and option types, so a later signing starts
                    ' from an empty contract.
                    For TempNum = 1 To 7
                        .SetContractYear(0, TempNum)
                        .SetOptionType(0, TempNum)
                    Next
                    .LastTeamID = 0
                    .BirdYears = 0
                End If
            End With
        Next
    End Sub


End Module
