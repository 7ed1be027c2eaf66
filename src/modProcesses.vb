' Makes hiring offers for vacant coaching slots on teams the AI controls, then calls
' CoachDecisions. AICoachOffers chooses the team range by league date and sets a salary ceiling
' from the team's tier and owner spending. For each empty slot it scans every non-player and keeps
' a candidate who fits the budget and is not already held by a better offer. Offers are stored per
' slot on the team, and later teams in the same pass read earlier teams' offers, so team order
' matters.
Partial Module modProcesses

    Public Sub AICoachOffers()

        Dim n As Integer, Offer As Integer
        Dim Accept As Boolean, Human As Boolean
        Dim NPPosition As Short
        Dim MinSalary As Integer
        Dim OfferYears As Short
        Dim MaxSpend(5) As Integer
        Dim MinTeam, MaxTeam As Short

        ' Up to game date 5 every team is processed. After that, only teams from 33 upward are
        ' processed, ending at 48 when foreign leagues are ignored and at 120 otherwise.
        If League.GameDate <= 5 Then
            MinTeam = 1
            MaxTeam = League.NumTeams
        Else
            MinTeam = 33
            If Not League.IgnoreForeign Then
                MaxTeam = 120
            Else
                MaxTeam = 48
            End If
        End If

        For x As Short = MinTeam To MaxTeam

            If TeamList.Item(x).GMID > 0 Then
                Human = NonPlayerList.Item(TeamList.Item(x).GMID).IsHuman
            Else
                Human = False
            End If

            ' Ceilings depend on the team's index tier (1-32, 33-48, 49-120), and OwnerSpend 1-5
            ' then picks one entry.
            If x <= 32 Then    'set relative max offer
                MaxSpend(1) = 1500000
                MaxSpend(2) = 3500000
                MaxSpend(3) = 6000000
                MaxSpend(4) = 8000000
                MaxSpend(5) = 20000000
            ElseIf x <= 48 Then
                MaxSpend(1) = 30000
                MaxSpend(2) = 40000
                MaxSpend(3) = 50000
                MaxSpend(4) = 60000
                MaxSpend(5) = 70000
            ElseIf x <= 120 Then
                MaxSpend(1) = 50000
                MaxSpend(2) = 100000
                MaxSpend(3) = 500000
                MaxSpend(4) = 1000000
                MaxSpend(5) = 2000000
            End If

            For y As Short = 1 To 4

                ' A slot gets an offer only when it is empty and the team is not human-run, unless
                ' AutoOffseason lets the AI act for humans too.
                If (Not Human Or League.AutoOffseason) And TeamList.Item(x).GetCoachID(y) = 0 Then
                    If TeamList.Item(x).OwnerSpend = 1 Then
                        ' Higher slots get a smaller share: with OwnerSpend 3 on team 10, slot 2
                        ' is offered 6,000,000 / 2 = 3,000,000.
                        Offer = Int(MaxSpend(1) / y)
                    ElseIf TeamList.Item(x).OwnerSpend = 2 Then
                        Offer = Int(MaxSpend(2) / y)
                    ElseIf TeamList.Item(x).OwnerSpend = 3 Then
                        Offer = Int(MaxSpend(3) / y)
                    ElseIf TeamList.Item(x).OwnerSpend = 4 Then
                        Offer = Int(MaxSpend(4) / y)
                    ElseIf TeamList.Item(x).OwnerSpend = 5 Then
                        Offer = Int(MaxSpend(5) / y)
                    End If

                    If TeamList.Item(x).OwnerPatience = 1 Then
                        OfferYears = 2
                    ElseIf TeamList.Item(x).OwnerPatience = 2 Then
                        OfferYears = 3
                    ElseIf TeamList.Item(x).OwnerPatience = 3 Then
                        OfferYears = 4
                    ElseIf TeamList.Item(x).OwnerPatience = 4 Then
                        OfferYears = 5
                    ElseIf TeamList.Item(x).OwnerPatience = 5 Then
                        OfferYears = 5
                    End If


                    ' Reset for each slot; MinSalary holds the recorded salary of the current
                    ' pick.
                    NPPosition = 0
                    MinSalary = 0


                    For z As Short = 1 To NonPlayerList.Count
                        Accept = IsProperExperienced(z, y, TeamList.Item(x).TeamID)

                        If Accept Then
                            ' The asking salary is 10-99% of the way from the minimum to current
                            ' demand, plus 1: a minimum of 100,000, demand of 200,000 and a roll
                            ' of 50 give 160,001.
                            n = Int(NonPlayerList.Item(z).GetMinimumAccepting(x) + ((NonPlayerList.Item(z).GetCurrentDemand(x) - NonPlayerList.Item(z).GetMinimumAccepting(x)) * ((Int(Rnd() * 90) + 10) / 100))) + 1

                            ' A candidate passes if affordable or, after date 5, if a level-4
                            ' coach has no experience in category 1 (team IDs up to 48) or
                            ' category 3 (higher IDs). The candidate must also ask more than the
                            ' current pick, so a later qualifier replaces an earlier one.
                            If (n <= Offer Or (League.GameDate > 5 And ((NonPlayerList.Item(z).GetExperience(1) = 0 And TeamList.Item(x).TeamID <= 48) Or (NonPlayerList.Item(z).GetExperience(3) = 0 And TeamList.Item(x).TeamID > 48)) And NonPlayerList.Item(z).CoachLevel = 4)) AndAlso n > MinSalary Then
                                Accept = True
                                For zz As Short = MinTeam To MaxTeam
                                    If TeamList.Item(zz).TeamID <> TeamList.Item(x).TeamID Then
                                        If TeamList.Item(zz).GetCoachOffering(y) = NonPlayerList.Item(z).NonPlayerID Then
                                            ' An offer's value is its salary, with ours floored at
                                            ' 25,000, plus WinPct × 500 per contract year. If ours
                                            ' does not beat a rival team's offer for the same
                                            ' coach and slot, ties included, the candidate is
                                            ' dropped.
                                            If Math.Max(If(n <= Offer, n, Offer), 25000) + TeamList.Item(x).WinPct * 500000 / 1000 * OfferYears <= TeamList.Item(zz).GetCoachOfferSalary(y) + TeamList.Item(zz).WinPct * 500000 / 1000 * TeamList.Item(zz).GetCoachOfferYears(y) Then
                                                Accept = False
                                            End If
                                        End If
                                    End If
                                Next
                                If Accept Then

                                    ' An over-budget exception is recorded at Offer rather than
                                    ' its ask.
                                    If n <= Offer Then
                                        MinSalary = n
                                    Else
                                        MinSalary = Offer
                                    End If

                                    NPPosition = NonPlayerList.Item(z).NonPlayerID

                                End If
                            End If
                        End If
                    Next

                    If NPPosition > 0 Then
                        TeamList.Item(x).SetCoachOffering(NPPosition, y)
                        ' The stored salary is never below 25,000.
                        If MinSalary < 25000 Then
                            TeamList.Item(x).SetCoachOfferSalary(25000, y)
                        Else
                            TeamList.Item(x).SetCoachOfferSalary(MinSalary, y)
                        End If
                        TeamList.Item(x).SetCoachOfferYears(OfferYears, y)

                    End If
                End If
            Next

        Next

        ' Runs once, after every team in range has posted its offers.
        CoachDecisions()

    End Sub
End Module
