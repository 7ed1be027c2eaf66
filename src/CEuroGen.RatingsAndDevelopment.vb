' Builds, develops and prices player ratings, then turns those prices into team salaries.
' GetSkillsandAbilities sets one player's position depth flags and derives the slot-1 ratings as a
' random fraction of the slot-2 ratings. It then applies floors and values the player in Credits.
' DevelopPlayer later moves slot 1 toward slot 2 and values the player again with the same
' formula. CreateSalaries reads those Credits for teams 49 to 120 and splits each team's Cash
' among players whose contracts have run out.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Partial Public Class CEuroGen
    ''' <summary>
    ''' Reads slot-2 ratings, Position, Height, Weight and slot-1 shot preferences, and writes depth
    ''' flags, slot-1 ratings, slot-2 preferences and Credits on the player passed in.
    ''' </summary>
    Private Sub GetSkillsandAbilities(ByVal oPlayer As clsPlayer)
        Dim scoreBase As Double
        Dim shotPct As Double
        Dim blockValue As Double
        Dim missedShotValue As Double
        Dim foulValue As Double
        Dim assistValue As Double
        Dim pointsValue As Double
        Dim reboundValue As Double
        Dim stealValue As Double
        Dim turnoverValue As Double
        Dim defenseBonus As Short
        Dim ratio(2) As Double
        Dim roll As Short
        Dim count As Short
        Dim credits As Integer
        Dim ep As Clsplayer

        ep = oPlayer 'just a smaller label to write


        'set positions
        If ep.Position = 1 Or (ep.Position = 2 And ep.GetHandling(2) >= 50) Or ep.GetHandling(2) >= 65 Then
            ep.DepthPG = True
        Else
            ep.DepthPG = False
        End If

        ' The alternative SG route needs handling of 50 or more, a Height from 72 to 80 inclusive
        ' and a slot-1 perimeter preference of at least 5.
        If ep.Position = 2 Or (ep.GetHandling(2) >= 50 And ep.Height > 71 And ep.Height < 81 And ep.GetPrefPerim(1) >= 5) Then
            ep.DepthSG = True
        Else
            ep.DepthSG = False
        End If

        ' Position-1 players can reach SF only through Position = 3, so the alternative route
        ' never applies to them. It needs Height over 75 and either handling of 45 or more or
        ' jumper plus perimeter preference of 45 or more.
        If ep.Position = 3 Or (ep.Height > 75 And (ep.GetHandling(2) >= 45 Or ep.GetPrefJumper(1) + ep.GetPrefPerim(1) >= 45) And ep.Position > 1) Then
            ep.DepthSF = True
        Else
            ep.DepthSF = False
        End If

        ' PF and C alternative routes apply only to positions 3 and above and use height and
        ' weight thresholds. A player can hold several depth flags at once.
        If ep.Position = 4 Or (ep.Height > 79 And ep.Weight >= 215 And ep.Position > 2) Then
            ep.DepthPF = True
        Else
            ep.DepthPF = False
        End If

        If ep.Position = 5 Or (ep.Height > 81 And ep.Weight >= 220 And ep.Position > 2) Then
            ep.DepthC = True
        Else
            ep.DepthC = False
        End If

        'start school


        If ep.GetPassing(2) >= 100 Then
            ep.SetPassing(99, 2)
        End If

        If ep.GetOReb(2) >= 100 Then
            ep.SetOReb(99, 2)
        End If

        If ep.GetDReb(2) >= 100 Then
            ep.SetDReb(99, 2)
        End If

        If ep.GetBlock(2) >= 100 Then
            ep.SetBlock(99, 2)
        End If

        If ep.GetSteal(2) >= 100 Then
            ep.SetSteal(99, 2)
        End If
        If ep.GetHandling(2) >= 100 Then
            ep.SetHandling(99, 2)
        End If

        ' roll runs from 1 to 100, and lower rolls get larger ratios. For example, roll 45 falls
        ' in the 41 to 50 band and gives 0.94 and 0.45.
        roll = CShort(Int(Rnd() * 100) + 1)

        If roll <= 5 Then
            ratio(1) = 0.99
            ratio(2) = 0.75
        ElseIf roll <= 10 Then
            ratio(1) = 0.98
            ratio(2) = 0.7
        ElseIf roll <= 20 Then
            ratio(1) = 0.97
            ratio(2) = 0.65
        ElseIf roll <= 30 Then
            ratio(1) = 0.96
            ratio(2) = 0.6
        ElseIf roll <= 40 Then
            ratio(1) = 0.95
            ratio(2) = 0.55
        ElseIf roll <= 50 Then
            ratio(1) = 0.94
            ratio(2) = 0.45
        ElseIf roll <= 60 Then
            ratio(1) = 0.93
            ratio(2) = 0.35
        ElseIf roll <= 70 Then
            ratio(1) = 0.92
            ratio(2) = 0.25
        ElseIf roll <= 85 Then
            ratio(1) = 0.91
            ratio(2) = 0.15
        Else
            ratio(1) = 0.9
            ratio(2) = 0.1
        End If

        ' Shooting and free-throw ratings keep ratio(1), 90 to 99 percent, of slot 2, truncated.
        ' For example, FGD 60 at 0.94 gives Int(56.4) = 56.
        ep.SetFGD(CShort(Int(ep.GetFGD(2) * ratio(1))), 1)

        ep.SetFGI(CShort(Int(ep.GetFGI(2) * ratio(1))), 1)

        ep.SetFGJ(CShort(Int(ep.GetFGJ(2) * ratio(1))), 1)

        ep.SetFT(Int(ep.GetFT(2) * ratio(1)), 1)

        ep.SetFG3(Int(ep.GetFG3(2) * ratio(1)), 1)

        ' These ratings keep 30 as a base and scale only the excess over 30 by ratio(2). For
        ' example, scoring 80 at 0.45 gives 30 + Int(22.5) = 52.
        ep.SetScoring(CShort(30 + Int((ep.GetScoring(2) - 30) * ratio(2))), 1)

        ep.SetPassing(CShort(30 + Int((ep.GetPassing(2) - 30) * ratio(2))), 1)

        ' Handling and DrawFoul use ratio(1) minus 0.2, which is 70 to 79 percent. Handling 80 at
        ' 0.94 gives Int(59.2) = 59. DrawFoul gets no floor afterward.
        ep.SetHandling(CShort(Int(ep.GetHandling(2) * (ratio(1) - 0.2))), 1)

        If ep.GetHandling(1) < 30 Then ep.SetHandling(30, 1)

        ep.SetOReb(CShort(30 + Int((ep.GetOReb(2) - 30) * ratio(2))), 1)

        ep.SetDReb(CShort(30 + Int((ep.GetDReb(2) - 30) * ratio(2))), 1)

        ep.SetBlock(CShort(30 + Int((ep.GetBlock(2) - 30) * ratio(2))), 1)

        ep.SetSteal(CShort(30 + Int((ep.GetSteal(2) - 30) * ratio(2))), 1)

        ep.SetDefender(CShort(30 + Int((ep.GetDefender(2) - 30) * ratio(2))), 1)

        ep.SetDiscipline(CShort(30 + Int((ep.GetDiscipline(2) - 30) * ratio(2))), 1)

        ep.SetDrawFoul(Int((ep.GetDrawFoul(2) * (ratio(1) - 0.2))), 1)

        ep.SetBballIQ(CShort(30 + Int((ep.GetBballIQ(2) - 30) * ratio(2))), 1)

        ' Raises both slots of these ten ratings to at least 30. Because slot-2 handling ends up
        ' at 30 or more, the turnover divisor below stays positive.
        For count = 1 To 2
            If ep.GetScoring(count) < 30 Then ep.SetScoring(30, count)
            If ep.GetPassing(count) < 30 Then ep.SetPassing(30, count)
            If ep.GetHandling(count) < 30 Then ep.SetHandling(30, count)
            If ep.GetOReb(count) < 30 Then ep.SetOReb(30, count)
            If ep.GetDReb(count) < 30 Then ep.SetDReb(30, count)
            If ep.GetSteal(count) < 30 Then ep.SetSteal(30, count)
            If ep.GetBlock(count) < 30 Then ep.SetBlock(30, count)
            If ep.GetDefender(count) < 30 Then ep.SetDefender(30, count)
            If ep.GetDiscipline(count) < 30 Then ep.SetDiscipline(30, count)
            If ep.GetBballIQ(count) < 30 Then ep.SetBballIQ(30, count)

        Next

        ' Only slot 1 gets these shooting floors. Positions 1 to 3 get FGI 45 and FGJ 35, and
        ' higher positions get FGI 50 and FGJ 33.
        If ep.Position <= 3 Then
            If ep.GetFGI(1) < 45 Then ep.SetFGI(45, 1)
            If ep.GetFGJ(1) < 35 Then ep.SetFGJ(35, 1)
        Else
            If ep.GetFGI(1) < 50 Then ep.SetFGI(50, 1)
            If ep.GetFGJ(1) < 33 Then ep.SetFGJ(33, 1)
        End If

        ' Copies the shot preferences from slot 1 to slot 2 so both slots match.
        ep.SetPrefDrive(ep.GetPrefDrive(1), 2)

        ep.SetPrefDunk(ep.GetPrefDunk(1), 2)

        ep.SetPrefJumper(ep.GetPrefJumper(1), 2)

        ep.SetPrefPerim(ep.GetPrefPerim(1), 2)

        ep.SetPrefPost(ep.GetPrefPost(1), 2)

        'calculate the contract value

        credits = 0
        ' This roll runs from -10 to 9 and later scales Credits by 90 to 109 percent.
        roll = CShort(Int(Rnd() * 20) - 10)

        ' shotPct sums the slot-1 shooting percentages, each weighted by its shot preference, with
        ' the drive preference split evenly between FGI and FGJ. It feeds missedShotValue together
        ' with scoreBase.
        scoreBase = (ep.GetScoring(2) - 20) / 4
        shotPct = ep.GetFGD(1) / 100 * ep.GetPrefDunk(1) + ep.GetFGI(1) / 100 * (ep.GetPrefPost(1) + ep.GetPrefDrive(1) / 2) + ep.GetFGJ(1) / 100 * (ep.GetPrefJumper(1) + ep.GetPrefDrive(1) / 2) + ep.GetFG3(1) / 100 * ep.GetPrefPerim(1)
        ' Each value term maps a slot-2 rating of 30 to 100 linearly onto 0 up to its weight. For
        ' example, scoring 80 gives 50 / 70 * 30, about 21.4.
        pointsValue = (ep.GetScoring(2) - 30) / 70 * 30
        assistValue = (ep.GetPassing(2) - 30) / 70 * 11
        reboundValue = (ep.GetOReb(2) - 30) / 70 * 4.5 + (ep.GetDReb(2) - 30) / 70 * 11
        blockValue = (ep.GetBlock(2) - 30) / 70 * 3.5
        stealValue = (ep.GetSteal(2) - 30) / 70 * 2.5
        ' turnoverValue rises with assistValue and falls as handling rises. Handling of 30 gives
        ' the smallest divisor, 4.5 / 70.
        turnoverValue = assistValue / ((ep.GetHandling(2) - 29) / 70 * 4.5)
        ' foulValue is the missed free-throw share times a foul volume built from scoring and
        ' slot-1 DrawFoul.
        foulValue = (100 - ep.GetFT(1)) / 100 * ((ep.GetScoring(2) - 20) * 0.06 + ep.GetDrawFoul(1) * 0.22)
        missedShotValue = (100 - shotPct) / 100 * scoreBase

        ' The 150 bonus is added after the multiplication by 82, so it is not scaled by it.
        If ep.GetDefender(2) >= 85 Then
            defenseBonus = 150
        Else
            defenseBonus = 0
        End If

        ' The net value is scaled by 82 and truncated. For example, a net of 20 with defender 85
        ' gives 1640 + 150 = 1790, and roll -10 then gives Int(1611) = 1611.
        credits = Int((pointsValue + assistValue + reboundValue + stealValue + blockValue - turnoverValue - foulValue - missedShotValue) * 82) + defenseBonus

        credits = Int(credits * (1 + roll / 100))

        ' Credits never drops below 1, even when the penalties outweigh the values.
        If credits <= 0 Then credits = 1

        ep.Credits = credits

        ' Clears only the local alias; every change stays on the player passed in.
        ep = Nothing

    End Sub

    ''' <summary>
    ''' Moves each current rating toward potential by 0.1 + 0.05 * experience + roll/100 of the gap.
    ''' One roll is shared by all ratings. For example, 50 toward 70 at experience 2 with roll 0
    ''' gives 50 + Int(20 * 0.2) = 54.
    ''' </summary>
    Public Sub DevelopPlayer(ByVal oPlayer As clsPlayer)
        Dim scoreBase As Double
        Dim shotPct As Double
        Dim assistValue As Double
        Dim blockValue As Double
        Dim foulValue As Double
        Dim missedShotValue As Double
        Dim pointsValue As Double
        Dim reboundValue As Double
        Dim stealValue As Double
        Dim turnoverValue As Double
        Dim roll As Short
        Dim credits As Integer
        Dim defenseBonus As Short

        ' Subtracting 10 inside Int still gives a range of -10 to 9. At experience 0 with roll -10
        ' the fraction is 0, so no rating moves.
        roll = CShort(Int(Rnd() * 20 - 10))

        With oPlayer

            ' No floors or caps follow development. If slot 1 is above slot 2, the gap is negative
            ' and Int rounds down, so the rating falls. For example, a gap of -3 at 0.2 gives
            ' Int(-0.6) = -1.
            .SetFGD(CShort(.GetFGD(1) + Int((CShort((.GetFGD(2) - .GetFGD(1))) * (0.1 + 0.05 * .GetExperience(2) + roll / 100)))), 1)

            .SetFGI(CShort(.GetFGI(1) + Int((CShort((.GetFGI(2) - .GetFGI(1))) * (0.1 + 0.05 * .GetExperience(2) + roll / 100)))), 1)

            .SetFGJ(CShort(.GetFGJ(1) + Int((CShort((.GetFGJ(2) - .GetFGJ(1))) * (0.1 + 0.05 * .GetExperience(2) + roll / 100)))), 1)

            .SetFT(CShort(.GetFT(1) + Int((CShort((.GetFT(2) - .GetFT(1))) * (0.1 + 0.05 * .GetExperience(2) + roll / 100)))), 1)

            .SetFG3(CShort(.GetFG3(1) + Int((CShort((.GetFG3(2) - .GetFG3(1))) * (0.1 + 0.05 * .GetExperience(2) + roll / 100)))), 1)

            .SetScoring(CShort(.GetScoring(1) + Int((CShort((.GetScoring(2) - .GetScoring(1))) * (0.1 + 0.05 * .GetExperience(2) + roll / 100)))), 1)

            .SetPassing(CShort(.GetPassing(1) + Int((CShort((.GetPassing(2) - .GetPassing(1))) * (0.1 + 0.05 * .GetExperience(2) + roll / 100)))), 1)

            .SetHandling(CShort(.GetHandling(1) + Int((CShort((.GetHandling(2) - .GetHandling(1))) * (0.1 + 0.05 * .GetExperience(2) + roll / 100)))), 1)

            .SetOReb(CShort(.GetOReb(1) + Int((CShort((.GetOReb(2) - .GetOReb(1))) * (0.1 + 0.05 * .GetExperience(2) + roll / 100)))), 1)

            .SetDReb(CShort(.GetDReb(1) + Int((CShort((.GetDReb(2) - .GetDReb(1))) * (0.1 + 0.05 * .GetExperience(2) + roll / 100)))), 1)

            .SetBlock(CShort(.GetBlock(1) + Int((CShort((.GetBlock(2) - .GetBlock(1))) * (0.1 + 0.05 * .GetExperience(2) + roll / 100)))), 1)

            .SetSteal(CShort(.GetSteal(1) + Int((CShort((.GetSteal(2) - .GetSteal(1))) * (0.1 + 0.05 * .GetExperience(2) + roll / 100)))), 1)

            .SetDefender(CShort(.GetDefender(1) + Int((CShort((.GetDefender(2) - .GetDefender(1))) * (0.1 + 0.05 * .GetExperience(2) + roll / 100)))), 1)

            .SetDiscipline(CShort(.GetDiscipline(1) + Int((CShort((.GetDiscipline(2) - .GetDiscipline(1))) * (0.1 + 0.05 * .GetExperience(2) + roll / 100)))), 1)

            .SetDrawFoul(CShort(.GetDrawFoul(1) + Int((CShort((.GetDrawFoul(2) - .GetDrawFoul(1))) * (0.1 + 0.05 * .GetExperience(2) + roll / 100)))), 1)

            .SetBballIQ(CShort(.GetBballIQ(1) + Int((CShort((.GetBballIQ(2) - .GetBballIQ(1))) * (0.1 + 0.05 * .GetExperience(2) + roll / 100)))), 1)

            'calculate the contract value

            credits = 0
            ' Same valuation as GetSkillsandAbilities, but it runs on the developed current ratings.
            roll = CShort(Int(Rnd() * 20) - 10)

            ' Development leaves the slot-2 ratings and the preferences unchanged. Only the slot-1
            ' shooting, FT and DrawFoul ratings and the fresh roll can move Credits here.
            scoreBase = (.GetScoring(2) - 20) / 4
            shotPct = .GetFGD(1) / 100 * .GetPrefDunk(1) + .GetFGI(1) / 100 * (.GetPrefPost(1) + .GetPrefDrive(1) / 2) + .GetFGJ(1) / 100 * (.GetPrefJumper(1) + .GetPrefDrive(1) / 2) + .GetFG3(1) / 100 * .GetPrefPerim(1)
            pointsValue = (.GetScoring(2) - 30) / 70 * 30
            assistValue = (.GetPassing(2) - 30) / 70 * 11
            reboundValue = (.GetOReb(2) - 30) / 70 * 4.5 + (.GetDReb(2) - 30) / 70 * 11
            blockValue = (.GetBlock(2) - 30) / 70 * 3.5
            stealValue = (.GetSteal(2) - 30) / 70 * 2.5
            turnoverValue = assistValue / ((.GetHandling(2) - 29) / 70 * 4.5)
            foulValue = (100 - .GetFT(1)) / 100 * ((.GetScoring(2) - 20) * 0.06 + .GetDrawFoul(1) * 0.22)
            missedShotValue = (100 - shotPct) / 100 * scoreBase

            If .GetDefender(2) >= 85 Then
                defenseBonus = 150
            Else
                defenseBonus = 0
            End If

            credits = Int((pointsValue + assistValue + reboundValue + stealValue + blockValue - turnoverValue - foulValue - missedShotValue) * 82) + defenseBonus
            ' Uses the same 90 to 109 percent scaling and minimum of 1 as the first valuation.
            credits = Int(credits * (1 + roll / 100))
            If credits <= 0 Then credits = 1

            .Credits = credits
        End With

    End Sub

    ''' <summary>
    ''' Prices new contracts for teams 49 to 120 from each player's share of the team's Credits, and
    ''' adds every rostered player's year-1 pay to TeamSalary.
    ''' </summary>
    Public Sub CreateSalaries()
        Dim count As Short
        Dim i As Short
        Dim j As Short
        Dim Salary As Integer
        Dim TeamCredits As Integer

        For count = 49 To 120
            ' TeamCredits is reset for each team, but TeamSalary is not reset here, so pay is
            ' added to whatever it already holds.
            TeamCredits = 0
            With TeamList.Item(count)
                'List credits
                For i = 1 To .NumPlayers
                    ' Players still under contract count toward TeamCredits. A new signing
                    ' therefore receives only its own share of Cash, not the whole amount.
                    TeamCredits = TeamCredits + PlayerList.Item(TeamList(count).GetCurrentPlayers(i)).Credits
                Next
                'Calculate percent for each player on team and salary
                For i = 1 To .NumPlayers
                    With PlayerList.Item(TeamList(count).GetCurrentPlayers(i))
                        'Only grant salary if the player just came on
                        If .ContractYearsLeft = 0 Then
                            ' For example, 1000 Credits out of a team total of 20000 with Cash
                            ' 5,000,000 gives 250,000. With Cash 500,000 the same share gives
                            ' 25,000, which is raised to the 50,000 minimum.
                            Salary = CInt((.Credits / TeamCredits) * TeamList.Item(count).Cash)
                            If Salary < 50000 Then Salary = 50000
                            .SetContractYear(Salary, 1)
                            ' Contracts last 2 to 5 years. Every year gets the year-1 salary, and
                            ' ContractValue is that salary times the number of years.
                            .ContractYears = CShort(Int(Rnd() * 4) + 2)
                            .ContractYearsLeft = .ContractYears
                            .ContractValue = .GetContractYear(1) * .ContractYears
                            If .ContractYears > 1 Then
                                For j = 2 To .ContractYears
                                    .SetContractYear(.GetContractYear(1), j)
                                Next
                            End If
                        End If
                        'Update team's salary
                        TeamList.Item(count).TeamSalary = TeamList.Item(count).TeamSalary + .GetContractYear(1)
                    End With
                Next
            End With
        Next

    End Sub
End Class
