' Runs the offseason contract decisions for computer-run teams, then gives first contracts to
' newcomers on teams 49 to 120. Under finance model 0 it extends qualifying offers to eligible
' rookie-scale free agents, renounces rights to weak or aging free agents, settles team options,
' player options and opt-outs, repeats the renounce pass, and resets the mid-level and low-level
' exception flags from each team's cap room. Under finance model 1 it instead releases players
' from teams with negative CapStatus, first those whose rating-based value is far below their
' salary and then those with the lowest POT credits. Each decision is recorded as a clsTransaction
' in TransactionList, and team salary and CapStatus are adjusted when a player's rights are
' renounced. UpdateFA is called last.
Partial Module modProcesses
    ''' <summary>
    ''' Works on the shared lists (PlayerList, TeamList, NonPlayerList, CurrentStatsList,
    ''' TransactionList) and League settings, so its effects are the changed player and team records
    ''' and the added transactions. The finance-model-0 passes treat team IDs 1 to 32 as the
    ''' league's own teams, while the closing block handles IDs 49 to 120.
    ''' </summary>
    Public Sub ContractDecisions()
        Dim bRenounce As Boolean
        Dim bSalaryDump As Boolean
        Dim w As Short
        Dim t As Short
        Dim q As Integer
        Dim u As Short
        Dim v As Short
        Dim iContractYears As Short
        Dim r As Short
        Dim lPlayerValue As Integer
        Dim lOffer As Integer
        Dim st As String
        Dim CurTrans As New clsTransaction

        ' Only finance models 0 and 1 have decision logic here. Any other value goes straight to
        ' the foreign signing block and UpdateFA.
        If League.FinanceModel = 0 Then
            For u = 1 To PlayerList.Count
                With PlayerList.Item(u)
                    ' Candidates are unsigned players whose last team is one of IDs 1 to 32 and
                    ' who are at the end of a rookie deal. That means four Bird years, four
                    ' seasons and drafted in round 1, or two of each and drafted in round 2.
                    If .TeamID = 0 And .LastTeamID > 0 And .LastTeamID <= 32 And ((.BirdYears = 4 And .GetExperience(1) = 4 And .DraftRound = 1) Or (.BirdYears = 2 And .GetExperience(1) = 2 And .DraftRound = 2)) Then
                        ' Human-run teams make their own choice unless League.AutoManage is on.
                        ' The same test gates the renounce passes and team options below.
                        If NonPlayerList.Item(TeamList.Item(.LastTeamID).GMID).IsHuman = False Or League.AutoManage = True Then
                            q = CalcPOTCredits(u)
                            ' Stat-based value: 20 PPG, 5 RPG, 1 BPG, 3 APG and 1 SPG give
                            ' 7,900,000 + 1,000,000 + 200,000 + 405,000 + 135,000 = 9,640,000. An
                            ' offer up to 11,568,000 (120%) then passes the checks below.
                            lPlayerValue = (CurrentStatsList.Item(.PlayerID).PPG * 395000) + (CurrentStatsList.Item(.PlayerID).RPG * 200000) + (CurrentStatsList.Item(.PlayerID).BPG * 200000) + (CurrentStatsList.Item(.PlayerID).APG * 135000) + (CurrentStatsList.Item(.PlayerID).SPG * 135000)
                            ' Players with POT credits of 630 or less get no qualifying offer and
                            ' stay free agents.
                            If q > 630 Then
                                If .BirdYears = 4 Then
                                    ' A first-round player's offer comes from GetQualifyingOffer
                                    ' and ends up as his year-1 salary when the check passes.
                                    lOffer = CInt(GetQualifyingOffer(.PlayerID))
                                    If lOffer <= (lPlayerValue * 1.2) Then
                                        .IsRFA = True
                                        .SetContractYear(Int(.GetContractYear(1) / 2.5), 1)
                                        .SetContractYear(lOffer, 1)
                                    End If
                                ElseIf .BirdYears = 2 Then
                                    ' A second-round player's offer is 96% of his current year-1
                                    ' salary, so 1,000,000 gives 960,000.
                                    lOffer = Int(.GetContractYear(1) * 0.96)
                                    If lOffer <= (lPlayerValue * 1.2) Then
                                        .IsRFA = True
                                        .SetContractYear(lOffer, 1)
                                    End If
                                End If

                                ' The message is written whenever IsRFA is set at this point,
                                ' whichever branch set it.
                                If .IsRFA = True Then
                                    st = "The " & TeamList.Item(.LastTeamID).GetTeamName() & " have extended a qualifying offer to restricted free agent " & .GetFirstName() & " " & .GetLastName()
                                    ' A fresh clsTransaction is created for each entry, so items
                                    ' in TransactionList never share one object. The same pattern
                                    ' is used for every message below.
                                    CurTrans = New clsTransaction
                                    CurTrans.GameDate = League.GameDate
                                    CurTrans.TeamID = .LastTeamID
                                    CurTrans.Season = League.SeasonID
                                    CurTrans.SetAction(st)
                                    TransactionList.Add(CurTrans)
                                End If
                            End If
                        End If
                    End If
                End With
            Next

            For u = 1 To PlayerList.Count
                With PlayerList.Item(u)
                    ' First renounce pass: unsigned players with more than three seasons whose
                    ' last team is 1 to 32 and who are not restricted free agents.
                    If .TeamID = 0 And .LastTeamID > 0 And .LastTeamID <= 32 And .GetExperience(1) > 3 And .IsRFA = False Then
                        If NonPlayerList.Item(TeamList.Item(.LastTeamID).GMID).IsHuman = False Or League.AutoManage = True Then
                            ' A player with exactly four seasons is rated by POT credits, and
                            ' longer-serving players by current credits.
                            If .GetExperience(1) < 5 Then
                                q = CalcPOTCredits(u)
                            Else
                                q = CalcCredits(u)
                            End If

                            bRenounce = False
                            If .IsRFA = False Then
                                ' Thresholds depend on the last team's DraftRank relative to
                                ' league size. With 30 teams, ranks above 18 use the lowest bars,
                                ' ranks 10 to 18 the middle ones, and ranks 1 to 9 the highest.
                                If TeamList.Item(.LastTeamID).DraftRank > (League.NumTeams * 0.6) Then
                                    If (q < 630 Or (q < 930 And .Age >= 32)) Then bRenounce = True
                                ElseIf TeamList.Item(.LastTeamID).DraftRank > (League.NumTeams * 0.3) Then
                                    ' The salary test compares year-1 pay with q * 7500. With q =
                                    ' 1100, a 31-year-old paid more than 8,250,000 is renounced in
                                    ' this tier.
                                    If (q < 930 Or (q < 1085 And .Age >= 30) Or (q < 1250 And .Age > 30 And .GetContractYear(1) > (q * 7500)) Or (q < 1770 And .Age >= 33)) Then bRenounce = True
                                Else
                                    If (q < 1250 Or (q < 1420 And .Age >= 30) Or (q < 1600 And .Age > 30 And .GetContractYear(1) > (q * 7500)) Or (q < 1950 And .Age >= 33)) Then bRenounce = True
                                End If
                            End If

                            If bRenounce = True Then
                                st = "The " & TeamList.Item(.LastTeamID).GetTeamName() & " have renounced their rights to " & .GetFirstName() & " " & .GetLastName()
                                CurTrans = New clsTransaction
                                CurTrans.GameDate = League.GameDate
                                CurTrans.TeamID = .LastTeamID
                                CurTrans.Season = League.SeasonID
                                CurTrans.SetAction(st)
                                TransactionList.Add(CurTrans)

                                ' The player's year-1 salary comes off the old team's payroll, and
                                ' CapStatus is recomputed as cap minus payroll. The cap-room count
                                ' and exception checks below therefore see the freed room.
                                TeamList.Item(.LastTeamID).TeamSalary = TeamList.Item(.LastTeamID).TeamSalary - .GetContractYear(1)
                                TeamList.Item(.LastTeamID).CapStatus = League.SalaryCap - TeamList.Item(.LastTeamID).TeamSalary

                                ' Clearing LastTeamID takes him out of the rights filter, so the
                                ' second renounce pass skips him.
                                .BirdYears = 0
                                .LastTeamID = 0
                            End If
                        End If
                    End If
                End With
            Next

            ' v counts teams with cap room above 12% of the cap (12,000,000 on a 100,000,000 cap).
            ' The player-option logic uses it to judge how many teams could pay a free agent.
            v = 0
            For u = 1 To League.NumTeams
                If TeamList.Item(u).CapStatus > Int(League.SalaryCap * 0.12) Then v = v + 1
            Next

            For u = 1 To PlayerList.Count
                With PlayerList.Item(u)
                    ' Option pass for signed players on teams 1 to 32 whose year-1 contract
                    ' carries an option. Type 2 is handled as a team option, type 1 as a player
                    ' option and type 3 as an opt-out.
                    If .TeamID > 0 And .TeamID <= 32 And .GetOptionType(1) > 0 Then
                        If .GetOptionType(1) = 2 Then
                            If NonPlayerList.Item(TeamList.Item(.TeamID).GMID).IsHuman = False Or League.AutoManage = True Then
                                lPlayerValue = (CurrentStatsList.Item(.PlayerID).PPG * 395000) + (CurrentStatsList.Item(.PlayerID).RPG * 200000) + (CurrentStatsList.Item(.PlayerID).BPG * 200000) + (CurrentStatsList.Item(.PlayerID).APG * 135000) + (CurrentStatsList.Item(.PlayerID).SPG * 135000)
                                ' The team keeps the player when his stat value covers at least
                                ' 90% of year-1 salary, or at least 50% when his credits are 1250
                                ' or more. On a 10,000,000 salary those bars are 9,000,000 and
                                ' 5,000,000.
                                If lPlayerValue >= (.GetContractYear(1) * 0.9) Or (.Credits >= 1250 And lPlayerValue >= (.GetContractYear(1) * 0.5)) Then
                                    st = "The " & TeamList.Item(.TeamID).GetTeamName() & " have picked up the option on " & .GetFirstName() & " " & .GetLastName() & " for the final year of his contract"
                                    CurTrans = New clsTransaction
                                    CurTrans.GameDate = League.GameDate
                                    CurTrans.TeamID = .TeamID
                                    CurTrans.Season = League.SeasonID
                                    CurTrans.SetAction(st)
                                    TransactionList.Add(CurTrans)
                                Else
                                    ' Dropping a year before AIArchiveRelease removes the option
                                    ' year from the deal.
                                    .ContractYearsLeft = .ContractYearsLeft - 1
                                    .ContractYears = .ContractYears - 1
                                    st = "The " & TeamList.Item(.TeamID).GetTeamName() & " declined to pick up the option on " & .GetFirstName() & " " & .GetLastName() & " making him a free agent"
                                    CurTrans = New clsTransaction
                                    CurTrans.GameDate = League.GameDate
                                    CurTrans.TeamID = .TeamID
                                    CurTrans.Season = League.SeasonID
                                    CurTrans.SetAction(st)
                                    TransactionList.Add(CurTrans)
                                    AIArchiveRelease(.PlayerID)
                                End If
                            Else
                                ' A human-run team reaches here only with AutoManage off, and its
                                ' team option is always declined.
                                .ContractYearsLeft = .ContractYearsLeft - 1
                                .ContractYears = .ContractYears - 1
                                st = "The " & TeamList.Item(.TeamID).GetTeamName() & " declined to pick up the option on " & .GetFirstName() & " " & .GetLastName() & " making him a free agent"
                                CurTrans = New clsTransaction
                                CurTrans.GameDate = League.GameDate
                                CurTrans.TeamID = .TeamID
                                CurTrans.Season = League.SeasonID
                                CurTrans.SetAction(st)
                                TransactionList.Add(CurTrans)
                                AIArchiveRelease(.PlayerID)
                            End If
                        ElseIf .GetOptionType(1) = 1 Then
                            ' The player stays when year-1 salary meets his MinimumAccepting and
                            ' all three attitude scores are at least 30. Player options and
                            ' opt-outs have no human-control check.
                            If (.GetContractYear(1) >= .MinimumAccepting And .AttitudeC >= 30 And .AttitudeT >= 30 And .AttitudeO >= 30) Then
                                st = .GetFirstName() & " " & .GetLastName() & " has picked up his player option for the the final year of his contract with the " & TeamList.Item(.TeamID).GetTeamName()
                                CurTrans = New clsTransaction
                                CurTrans.GameDate = League.GameDate
                                CurTrans.TeamID = .TeamID
                                CurTrans.Season = League.SeasonID
                                CurTrans.SetAction(st)
                                TransactionList.Add(CurTrans)
                            Else
                                ' A player asking at least 11.5% of the cap (11,500,000 on
                                ' 100,000,000) stays only if fewer than 10% of teams have room,
                                ' such as v below 3 in a 30-team league. Otherwise he leaves, and
                                ' anyone asking less who failed the test above always leaves.
                                If .MinimumAccepting >= Int(League.SalaryCap * 0.115) Then
                                    If v < Int(League.NumTeams * 0.1) Then
                                        st = .GetFirstName() & " " & .GetLastName() & " has picked up his player option for the the final year of his contract with the " & TeamList.Item(.TeamID).GetTeamName()
                                        CurTrans = New clsTransaction
                                        CurTrans.GameDate = League.GameDate
                                        CurTrans.TeamID = .TeamID
                                        CurTrans.Season = League.SeasonID
                                        CurTrans.SetAction(st)
                                        TransactionList.Add(CurTrans)
                                    Else
                                        .ContractYearsLeft = .ContractYearsLeft - 1
                                        .ContractYears = .ContractYears - 1
                                        st = .GetFirstName() & " " & .GetLastName() & " has declined to pick up his player option with the " & TeamList.Item(.TeamID).GetTeamName() & " making him a free agent"
                                        CurTrans = New clsTransaction
                                        CurTrans.GameDate = League.GameDate
                                        CurTrans.TeamID = .TeamID
                                        CurTrans.Season = League.SeasonID
                                        CurTrans.SetAction(st)
                                        TransactionList.Add(CurTrans)
                                        AIArchiveRelease(.PlayerID)
                                    End If
                                Else
                                    .ContractYearsLeft = .ContractYearsLeft - 1
                                    .ContractYears = .ContractYears - 1
                                    st = .GetFirstName() & " " & .GetLastName() & " has declined to pick up his player option with the " & TeamList.Item(.TeamID).GetTeamName() & " making him a free agent"
                                    CurTrans = New clsTransaction
                                    CurTrans.GameDate = League.GameDate
                                    CurTrans.TeamID = .TeamID
                                    CurTrans.Season = League.SeasonID
                                    CurTrans.SetAction(st)
                                    TransactionList.Add(CurTrans)
                                    AIArchiveRelease(.PlayerID)
                                End If
                            End If
                        ' Because And binds tighter than Or, the test below opts out when year-1
                        ' salary is under 90% of MinimumAccepting with at least two Bird years. It
                        ' also opts out when any attitude score is 20 or lower, whatever the
                        ' salary.
                        ElseIf .GetOptionType(1) = 3 Then
                            'AI decides whether to opt out or not
                            If .GetContractYear(1) < (.MinimumAccepting * 0.9) And .BirdYears >= 2 Or (.AttitudeC <= 20 Or .AttitudeT <= 20 Or .AttitudeO <= 20) Then
                                .ContractYearsLeft = .ContractYearsLeft - 1
                                .ContractYears = .ContractYears - 1
                                st = .GetFirstName() & " " & .GetLastName() & " has decided to opt out of his contract with the " & TeamList.Item(.TeamID).GetTeamName() & " making him a free agent"
                                CurTrans = New clsTransaction
                                CurTrans.GameDate = League.GameDate
                                CurTrans.TeamID = .TeamID
                                CurTrans.Season = League.SeasonID
                                CurTrans.SetAction(st)
                                TransactionList.Add(CurTrans)
                                AIArchiveRelease(.PlayerID)
                            End If
                        End If

                        ' The year-1 option is cleared for every player this pass reached,
                        ' whatever the outcome, so the same option is not decided twice.
                        .SetOptionType(0, 1)
                    End If
                End With
            Next

            ' Second renounce pass with the same rules as the first. It runs after the option
            ' decisions, so it covers any player who meets the filter only now.
            For u = 1 To PlayerList.Count
                With PlayerList.Item(u)
                    If .TeamID = 0 And .LastTeamID > 0 And .LastTeamID <= 32 And .GetExperience(1) > 3 And .IsRFA = False Then
                        If NonPlayerList.Item(TeamList.Item(.LastTeamID).GMID).IsHuman = False Or League.AutoManage = True Then
                            If .GetExperience(1) < 5 Then
                                q = CalcPOTCredits(u)
                            Else
                                q = CalcCredits(u)
                            End If

                            bRenounce = False
                            If .IsRFA = False Then
                                If TeamList.Item(.LastTeamID).DraftRank > (League.NumTeams * 0.6) Then
                                    If (q < 630 Or (q < 930 And .Age >= 32)) Then bRenounce = True
                                ElseIf TeamList.Item(.LastTeamID).DraftRank > (League.NumTeams * 0.3) Then
                                    If (q < 930 Or (q < 1085 And .Age >= 30) Or (q < 1250 And .Age > 30 And .GetContractYear(1) > (q * 7500)) Or (q < 1770 And .Age >= 33)) Then bRenounce = True
                                Else
                                    If (q < 1250 Or (q < 1420 And .Age >= 30) Or (q < 1600 And .Age > 30 And .GetContractYear(1) > (q * 7500)) Or (q < 1950 And .Age >= 33)) Then bRenounce = True
                                End If
                            End If

                            If bRenounce = True Then
                                st = "The " & TeamList.Item(.LastTeamID).GetTeamName() & " have renounced their rights to " & .GetFirstName() & " " & .GetLastName()
                                CurTrans = New clsTransaction
                                CurTrans.GameDate = League.GameDate
                                CurTrans.TeamID = .LastTeamID
                                CurTrans.Season = League.SeasonID
                                CurTrans.SetAction(st)
                                TransactionList.Add(CurTrans)

                                TeamList.Item(.LastTeamID).TeamSalary = TeamList.Item(.LastTeamID).TeamSalary - .GetContractYear(1)
                                TeamList.Item(.LastTeamID).CapStatus = League.SalaryCap - TeamList.Item(.LastTeamID).TeamSalary

                                .BirdYears = 0
                                .LastTeamID = 0
                            End If
                        End If
                    End If
                End With
            Next

            For u = 1 To League.NumTeams
                ' Both thresholds are rounded down to a multiple of 100,000. On a 95,500,000 cap,
                ' 11.2% is 10,696,000 and becomes 10,600,000, while 3.65% is 3,485,750 and becomes
                ' 3,400,000.
                If (League.SalaryCap - TeamList.Item(u).TeamSalary) > (Int((League.SalaryCap * 0.112) / 100000) * 100000) Then
                    TeamList.Item(u).UsedMidException = True 'they automatically have the MLE online--they have the room
                    TeamList.Item(u).OfferedMidException = True 'True = is still on the table
                Else
                    TeamList.Item(u).UsedMidException = False 'reset every team that's above the threshold to have not used their MLE yet
                    TeamList.Item(u).OfferedMidException = False 'reset every team that's above the threshold to have not used their MLE yet
                End If

                ' The low exception is set separately, so a team whose room falls between the two
                ' thresholds has only this one marked.
                If (League.SalaryCap - TeamList.Item(u).TeamSalary) > (Int((League.SalaryCap * 0.0365) / 100000) * 100000) Then
                    TeamList.Item(u).UsedLowException = True 'they automatically have the MLLE online--they have the room
                    TeamList.Item(u).OfferedLowException = True 'True = is still on the table
                Else
                    TeamList.Item(u).UsedLowException = False 'reset every team that's above the threshold to have not used their MLLE yet
                    TeamList.Item(u).OfferedLowException = False 'reset every team that's above the threshold to have not used their MLLE yet
                End If

            Next

        ElseIf League.FinanceModel = 1 Then
            'first let's check for players who are salary dumps first
            For u = 1 To League.NumTeams
                ' Finance model 1 leaves players' rights alone and only trims payroll on teams
                ' whose CapStatus is negative.
                If TeamList.Item(u).CapStatus < 0 Then
                    r = 0
                    ' r limits this to 20 passes, so the loop ends even when releases do not bring
                    ' CapStatus back to zero.
                    Do While TeamList.Item(u).CapStatus < 0 And r < 20
                        r = r + 1
                        For v = 1 To TeamList.Item(u).NumPlayers
                            With PlayerList.Item(TeamList.Item(u).GetCurrentPlayers(v))
                                bSalaryDump = False
                                q = CalcPOTCredits(TeamList.Item(u).GetCurrentPlayers(v))

                                lPlayerValue = 0
                                ' Value comes from ratings at index 2, not stats. Each rating maps
                                ' so that 30 gives 0 and 100 gives the full weight: scoring 65
                                ' gives 0.5 * 30 * 395000 = 5,925,000, and ratings under 30
                                ' subtract value.
                                lPlayerValue = lPlayerValue + ((.GetScoring(2) - 30) / 70) * 30 * 395000
                                lPlayerValue = lPlayerValue + ((.GetPassing(2) - 30) / 70) * 11 * 135000
                                lPlayerValue = lPlayerValue + ((((.GetOReb(2) - 30) / 70) * 4.5) + ((.GetDReb(2) - 30) / 70) * 11) * 200000
                                lPlayerValue = lPlayerValue + ((.GetBlock(2) - 30) / 70) * 3.5 * 200000
                                lPlayerValue = lPlayerValue + ((.GetSteal(2) - 30) / 70) * 2.5 * 135000

                                ' Only players with POT credits under 1420 can be dumped. Under
                                ' 930 the test is salary above 1.5 times value, and from 930 to
                                ' 1419 it is salary above 2.5 times value. With a value of
                                ' 4,000,000, those limits are 6,000,000 and 10,000,000.
                                If q < 930 Then
                                    If (lPlayerValue * 1.5) < .GetContractYear(1) Then
                                        bSalaryDump = True
                                    End If
                                ElseIf q < 1420 Then
                                    If (lPlayerValue * 2.5) < .GetContractYear(1) Then
                                        bSalaryDump = True
                                    End If
                                End If

                                ' Players drafted this season are never released here.
                                If .DraftYear = League.SeasonID Then bSalaryDump = False

                                If bSalaryDump = True Then
                                    ' Setting v to NumPlayers ends the roster loop after this
                                    ' release. At most one player goes per pass, and the loop
                                    ' stops indexing a roster that ArchiveRelease may have
                                    ' changed.
                                    v = TeamList.Item(u).NumPlayers
                                    ArchiveRelease(.PlayerID)
                                End If
                            End With
                        Next
                    Loop
                End If

                ' Fallback when dumps were not enough: players are released by lowest POT credits.
                If TeamList.Item(u).CapStatus < 0 Then
                    Do While TeamList.Item(u).CapStatus < 0
                        ' w starts at 20000, so only a player whose POT credits are below it and
                        ' who was not drafted this season can be chosen. Each pass releases the
                        ' lowest such player until CapStatus is no longer negative or no such
                        ' player is left.
                        w = 20000
                        t = 0

                        For v = 1 To TeamList.Item(u).NumPlayers
                            With PlayerList.Item(TeamList.Item(u).GetCurrentPlayers(v))
                                q = CalcPOTCredits(TeamList.Item(u).GetCurrentPlayers(v))
                                If q < w And .DraftYear <> League.SeasonID Then
                                    t = .PlayerID
                                    w = q
                                End If
                            End With
                        Next

                        ' With no eligible player left, the loop stops even though CapStatus is
                        ' still negative.
                        If t = 0 Then Exit Do
                        ArchiveRelease(t)
                    Loop
                End If
            Next
        End If

        ' Foreign signing runs after either finance branch unless League.IgnoreForeign is set.
        ' Teams 49 to 120 are processed when not human-owned or when League.AutoOffseason is on.
        If League.IgnoreForeign = False Then
            For u = 49 To 120
                If (TeamList.Item(u).HumanOwned = False) Or League.AutoOffseason = True Then
                    For v = 1 To TeamList.Item(u).NumPlayers
                        With PlayerList.Item(TeamList.Item(u).GetCurrentPlayers(v))
                            ' Targets players with no experience at index 2 and no year-1 salary.
                            If .GetExperience(2) = 0 And .GetContractYear(1) = 0 Then
                                ' Salary is Credits times 3000, with a floor of 50,000. Credits of
                                ' 10 would give 30,000, which is raised to 50,000.
                                lOffer = Int(.Credits * 3000)
                                If lOffer < 50000 Then lOffer = 50000 'imagine that! something less than the minimum!
                                q = CalcPOTCredits(TeamList.Item(u).GetCurrentPlayers(v))
                                ' Length depends on how POT value compares with the salary. With
                                ' lOffer of 2,400,000, q * 3000 under 1,920,000 gets 1 year, under
                                ' 2,160,000 gets 2, else 3.
                                If (q * 3000) < (lOffer * 0.8) Then
                                    iContractYears = 1
                                ElseIf (q * 3000) < (lOffer * 0.9) Then
                                    iContractYears = 2
                                Else
                                    iContractYears = 3
                                End If

                                .ContractYears = iContractYears
                                .ContractYearsLeft = iContractYears
                                .SetContractYear(lOffer, 1)

                                ' Each year of the deal carries the same salary.
                                If iContractYears > 1 Then
                                    .SetContractYear(lOffer, 2)
                                    If iContractYears > 2 Then
                                        .SetContractYear(lOffer, 3)
                                    End If
                                End If

                                .ContractValue = .GetContractYear(1) + .GetContractYear(2) + .GetContractYear(3)
                                TeamList.Item(u).TeamSalary = TeamList.Item(u).TeamSalary + .GetContractYear(1)
                                ' For these teams CapStatus is Cash minus payroll, not cap minus
                                ' payroll as in the finance-model-0 passes.
                                TeamList.Item(u).CapStatus = TeamList.Item(u).Cash - TeamList.Item(u).TeamSalary
                            End If
                        End With
                    Next v
                End If
            Next u
        End If

        ' UpdateFA runs once at the end, after all releases, renouncements and signings of this
        ' call.
        UpdateFA()
    End Sub
End Module
