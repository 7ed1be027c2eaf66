' Resolves the coaching offers that teams have made to non-human coaches who have no team, then
' moves the coaching stage forward. League.GameDate picks both the team range (teams 1 to NumTeams
' up to date 5, teams from 33 upward after it) and one of three rule sets: a pass up to date 3
' that also weighs coaches still named on a team's staff, a pass on dates 4 and 5 that signs at
' the coach's minimums, and a foreign pass that only checks a fixed salary floor. For each coach,
' offers that break the rules are withdrawn and the best remaining offer is weighed slot by slot
' from head coach down. A signing updates the coach, the team's slot, the transaction log and the
' results box; in the first two passes an unsigned coach lowers demands toward the offers.
' Afterwards, an empty slot on date 5 or 8 rolls the date back one step, the hire form or
' SkipStage decides whether to advance and start the next round of computer offers, and all
' pending offers are wiped when a stage closes.
Partial Module modProcesses
    ''' <summary>
    ''' Takes no arguments; it reads and changes only globals (League, TeamList, NonPlayerList,
    ''' TransactionList, SkipStage) and form default instances. Throughout, a TeamID is passed
    ''' straight to TeamList.Item and a coach ID to NonPlayerList.Item, so IDs must match list
    ''' positions.
    ''' </summary>
    Public Sub CoachDecisions()
        Dim iCount As Short
        Dim tmpString As String
        ' i flags that the coach is still listed in some team's coach slot in the early pass, and
        ' is later reused to flag that the coach hiring form is open.
        Dim i As Boolean
        Dim o As Short
        Dim j As Short
        Dim k As Short
        Dim l As Short
        Dim m As Short
        Dim tmpTeams As Short
        Dim tmpOldTeam As Short
        Dim tmpTrans As New clsTransaction
        Dim tmpText As String
        Dim tmpCoachID As Short
        ' tmpSlot and tmpOldTeam hold the slot and team where that listing was found; tmpSlot is
        ' later reused as a loop counter when offers are cleared.
        Dim tmpSlot As Short
        Dim tmpCoach As Short
        Dim tmpSalary As Integer
        ' tmpTotal is salary times years for one offer and tmpSalary the largest total seen in the
        ' current slot, so offers compete on contract value, not yearly pay: 40000 for 3 years
        ' (120000) beats 50000 for 2 years (100000).
        Dim tmpTotal As Integer
        Dim tmpYears As Short
        ' frm only aliases the default frmPopup instance; setting it to Nothing below leaves the
        ' form open, and later calls reach it through frmPopup directly.
        Dim frm As frmPopup = frmPopup

        frm.Show()
        frm.imgProgressBar.Width = 0
        frm.imgProgressBar.Visible = True
        ' The bar's total is one step per non-player, matching the single iIncrements bump at the
        ' top of each k loop, whether or not that non-player is a coach.
        iProgress = NonPlayerList.Count()
        iIncrements = 0
        frm.labMessage.Text = "Processing Offers"
        System.Windows.Forms.Application.DoEvents()
        frm = Nothing

        ' m to l is the team index range used by every offer loop below: dates up to 5 use teams 1
        ' to League.NumTeams, later dates use 33 to 120, or only 33 to 48 when
        ' League.IgnoreForeign is set. m = 1 also selects the first two branches.
        If League.GameDate <= 5 Then
            m = 1
            l = League.NumTeams
        Else
            m = 33
            If League.IgnoreForeign = False Then
                l = 120
            Else
                l = 48
            End If
        End If

        ' Results are rebuilt on each call; every signing message is appended followed by a blank
        ' line.
        frmResults.txtResults.Text = ""

        If m = 1 Then
            'college and free agency
            If League.GameDate <= 3 Then
                For k = 1 To NonPlayerList.Count()
                    iIncrements = iIncrements + 1
                    frmPopup.MoveBar()
                    ' Only non-human coaches with TeamID 0 take part; every other non-player just
                    ' advances the progress bar.
                    If NonPlayerList.Item(k).TeamID = 0 And NonPlayerList.Item(k).IsHuman = False And NonPlayerList.Item(k).IsCoach = True Then
                        i = False
                        ' Scans every team's four coach slots for this coach's ID; if several
                        ' match, the last team and slot found win, and i stays False when none
                        ' match.
                        For j = m To l
                            For tmpCoach = 1 To 4
                                If TeamList.Item(j).GetCoachID(tmpCoach) = NonPlayerList.Item(k).NonPlayerID Then
                                    i = True
                                    tmpSlot = tmpCoach
                                    tmpOldTeam = TeamList.Item(j).TeamID
                                End If
                            Next tmpCoach
                        Next j
                        ' Withdrawing an offer zeroes the team's offered coach ID, salary and
                        ' years for that slot together, so a zero offering ID marks an empty offer
                        ' in every loop below. Each withdrawal also takes one chance from that
                        ' team, stopping once ChancesLeft reaches -1.
                        For tmpCoach = 1 To 4
                            'change all instances of the player's id to 0 and the players chances to -1 unless,
                            'the offer is >= the old one to that team or the offering team already signed the player
                            For j = m To l
                                If TeamList.Item(j).GetCoachOffering(tmpCoach) = NonPlayerList.Item(k).NonPlayerID Then
                                    ' Slots run from 1 (head coach) to 4 (3rd assistant), so an
                                    ' offer for a slot numbered above CoachLevel is withdrawn:
                                    ' with CoachLevel 2 only head coach and 1st assistant offers
                                    ' remain.
                                    If tmpCoach > NonPlayerList.Item(k).CoachLevel Then
                                        TeamList.Item(j).SetCoachOffering(0, tmpCoach)
                                        TeamList.Item(j).SetCoachOfferSalary(0, tmpCoach)
                                        TeamList.Item(j).SetCoachOfferYears(0, tmpCoach)
                                        If NonPlayerList.Item(k).GetChancesLeft(j) > -1 Then
                                            NonPlayerList.Item(k).SetChancesLeft(NonPlayerList.Item(k).GetChancesLeft(j) - 1, j)
                                        End If
                                    End If
                                    ' Minimum salary and years are kept per team index, so the
                                    ' same terms can survive for one team and be withdrawn for
                                    ' another.
                                    If TeamList.Item(j).GetCoachOfferSalary(tmpCoach) < NonPlayerList.Item(k).GetMinimumAccepting(j) Then
                                        TeamList.Item(j).SetCoachOffering(0, tmpCoach)
                                        TeamList.Item(j).SetCoachOfferSalary(0, tmpCoach)
                                        TeamList.Item(j).SetCoachOfferYears(0, tmpCoach)
                                        If NonPlayerList.Item(k).GetChancesLeft(j) > -1 Then
                                            NonPlayerList.Item(k).SetChancesLeft(NonPlayerList.Item(k).GetChancesLeft(j) - 1, j)
                                        End If
                                    End If
                                    If TeamList.Item(j).GetCoachOfferYears(tmpCoach) < NonPlayerList.Item(k).GetMinimumYears(j) Then
                                        TeamList.Item(j).SetCoachOffering(0, tmpCoach)
                                        TeamList.Item(j).SetCoachOfferSalary(0, tmpCoach)
                                        TeamList.Item(j).SetCoachOfferYears(0, tmpCoach)
                                        If NonPlayerList.Item(k).GetChancesLeft(j) > -1 Then
                                            NonPlayerList.Item(k).SetChancesLeft(NonPlayerList.Item(k).GetChancesLeft(j) - 1, j)
                                        End If
                                    End If
                                End If
                            Next j
                        Next tmpCoach
                        'workout the new highest offer.
                        tmpTeams = 0
                        ' Slots are tried from 1 up to CoachLevel and the first slot whose best
                        ' offer meets the demands wins, so a qualifying head coach offer beats any
                        ' richer assistant offer.
                        For tmpCoach = 1 To NonPlayerList.Item(k).CoachLevel
                            ' A coach still listed by a team is weighed only for slots ranked
                            ' above the one held (lower numbers); if the held slot is 1, no offer
                            ' is weighed at all.
                            If i = False Or (i = True And tmpCoach < tmpSlot) Then
                                tmpSalary = 0
                                tmpTeams = 0
                                tmpYears = 0
                                tmpCoachID = 0
                                For j = m To l
                                    tmpTotal = 0
                                    ' Only offers for this exact slot count; on equal totals the
                                    ' team found first keeps the lead because the test is strictly
                                    ' greater.
                                    If TeamList.Item(j).GetCoachOffering(tmpCoach) = NonPlayerList.Item(k).NonPlayerID Then
                                        tmpTotal = TeamList.Item(j).GetCoachOfferSalary(tmpCoach) * TeamList.Item(j).GetCoachOfferYears(tmpCoach)
                                        If tmpTotal > tmpSalary Then
                                            tmpSalary = tmpTotal
                                            ' tmpTeams keeps the TeamID rather than the loop index
                                            ' j, and that ID then drives TeamList lookups and the
                                            ' per-team demand getters below.
                                            tmpTeams = TeamList.Item(j).TeamID
                                            tmpYears = TeamList.Item(j).GetCoachOfferYears(tmpCoach)
                                            tmpCoachID = tmpCoach
                                        End If
                                    End If
                                Next j
                                If tmpTeams > 0 Then
                                    ' tmpSalary is the whole contract total here, so it is that
                                    ' total that must reach GetCurrentDemand: 50000 a year for 3
                                    ' years gives 150000 and passes a demand of 140000. Years must
                                    ' also reach the years demand.
                                    If tmpSalary >= NonPlayerList.Item(k).GetCurrentDemand(tmpTeams) And tmpYears >= NonPlayerList.Item(k).GetYearsDemand(tmpTeams) Then
                                        ' When another team wins a higher slot, the slot the coach
                                        ' held on the old team is emptied so the coach is not left
                                        ' on two staffs.
                                        If i = True And tmpOldTeam <> tmpTeams Then
                                            TeamList.Item(tmpOldTeam).SetCoachID(0, tmpSlot)
                                        End If
                                        ' A signing sets the team, contract length and a
                                        ' FireRating of 0, and pays the offered yearly salary in
                                        ' each contract year from 1 to tmpYears.
                                        NonPlayerList.Item(k).TeamID = tmpTeams
                                        NonPlayerList.Item(k).ContractYears = tmpYears
                                        NonPlayerList.Item(k).FireRating = 0
                                        For iCount = 1 To tmpYears
                                            NonPlayerList.Item(k).SetContractYear(TeamList.Item(tmpTeams).GetCoachOfferSalary(tmpCoachID), iCount)
                                        Next iCount
                                        ' The team's slot takes the coach's ID, which is what the
                                        ' empty-slot checks near the end look for.
                                        TeamList.Item(tmpTeams).SetCoachID(NonPlayerList.Item(k).NonPlayerID, tmpCoachID)
                                        tmpText = ""
                                        ' The slot number becomes the job title in the transaction
                                        ' text; any other value leaves it blank.
                                        If tmpCoachID = 1 Then
                                            tmpText = "head coach"
                                        ElseIf tmpCoachID = 2 Then
                                            tmpText = "1st assistant coach"
                                        ElseIf tmpCoachID = 3 Then
                                            tmpText = "2nd assistant coach"
                                        ElseIf tmpCoachID = 4 Then
                                            tmpText = "3rd assistant coach"
                                        End If
                                        ' Format with "$0,000" prints the yearly salary with
                                        ' thousands grouping, for example 45000 as $45,000.
                                        tmpString = TeamList.Item(tmpTeams).GetCityName & " " & TeamList.Item(tmpTeams).GetTeamName & " sign " & NonPlayerList.Item(k).GetFirstName & " " & NonPlayerList.Item(k).GetLastName & " to a " & tmpYears & " year contract worth " & Format(TeamList.Item(tmpTeams).GetCoachOfferSalary(tmpCoachID), "$0,000") & " per year for the job of " & tmpText & "."
                                        ' A new clsTransaction is created for each entry so
                                        ' TransactionList holds separate objects.
                                        tmpTrans = New clsTransaction
                                        With tmpTrans
                                            .GameDate = League.GameDate
                                            .TeamID = tmpTeams
                                            .Season = League.SeasonID
                                            .SetAction(tmpString)
                                        End With
                                        TransactionList.Add(tmpTrans)
                                        frmResults.txtResults.Text = frmResults.txtResults.Text & tmpString & vbNewLine & vbNewLine
                                        'change all instances of the player's id to 0
                                        For j = m To l
                                            For tmpSlot = 1 To 4
                                                If TeamList.Item(j).GetCoachOffering(tmpSlot) = NonPlayerList.Item(k).NonPlayerID Then
                                                    TeamList.Item(j).SetCoachOffering(0, tmpSlot)
                                                    TeamList.Item(j).SetCoachOfferSalary(0, tmpSlot)
                                                    TeamList.Item(j).SetCoachOfferYears(0, tmpSlot)
                                                End If
                                            Next tmpSlot
                                        Next j
                                        ' Setting the counter to its upper bound makes Next step
                                        ' past it and ends the slot search; tmpTeams stays
                                        ' nonzero, which is how the code below knows a signing
                                        ' happened.
                                        tmpCoach = NonPlayerList.Item(k).CoachLevel
                                    Else
                                        ' Every path that does not sign leaves tmpTeams at 0 when
                                        ' the slot loop ends, since it starts at 0 and each
                                        ' weighed slot resets it.
                                        tmpTeams = 0
                                    End If
                                End If
                            End If
                        Next tmpCoach
                        ' On date 3 a coach still listed by a team and not signed elsewhere stays
                        ' with that team if it has a head coach; without one, tmpTeams goes back
                        ' to 0 and the coach negotiates like any other.
                        If League.GameDate = 3 And i = True And tmpTeams = 0 Then
                            tmpTeams = tmpOldTeam
                            If TeamList.Item(tmpTeams).GetCoachID(1) > 0 Then
                                NonPlayerList.Item(k).TeamID = tmpTeams
                                ' The contract length is copied from the team's head coach, whose
                                ' ID in slot 1 is used as a NonPlayerList position.
                                NonPlayerList.Item(k).ContractYears = NonPlayerList.Item(TeamList.Item(tmpTeams).GetCoachID(1)).ContractYears
                                NonPlayerList.Item(k).FireRating = 0
                                For iCount = 1 To NonPlayerList.Item(k).ContractYears
                                    ' Each extended year pays the amount stored in contract year
                                    ' 0.
                                    NonPlayerList.Item(k).SetContractYear(NonPlayerList.Item(k).GetContractYear(0), iCount)
                                Next
                                ' The extension is logged as a transaction but not added to the
                                ' results box.
                                tmpString = NonPlayerList.Item(k).GetFirstName & " " & NonPlayerList.Item(k).GetLastName & "'s contract has been extended by the " & TeamList.Item(tmpTeams).GetTeamName
                                tmpTrans = New clsTransaction
                                With tmpTrans
                                    .GameDate = League.GameDate
                                    .TeamID = TeamList.Item(tmpTeams).TeamID
                                    .Season = League.SeasonID
                                    .SetAction(tmpString)
                                End With
                                TransactionList.Add(tmpTrans)
                            Else
                                tmpTeams = 0
                            End If
                        End If

                        ' Each surviving offer to an unsigned coach moves demand toward it,
                        ' comparing yearly salary (not total) with current demand: at 90% or more,
                        ' demand moves halfway to the minimum; at 75% or more, a quarter of the
                        ' way; below that the team loses a chance. Example: demand 100000, minimum
                        ' 60000, an offer of 92000 gives 80000 and one of 80000 gives 90000.
                        If tmpTeams = 0 Then
                            For tmpCoach = 1 To 4
                                For j = m To l
                                    If TeamList.Item(j).GetCoachOffering(tmpCoach) = NonPlayerList.Item(k).NonPlayerID Then
                                        If TeamList.Item(j).GetCoachOfferSalary(tmpCoach) >= NonPlayerList.Item(k).GetCurrentDemand(j) * 0.9 Then
                                            ' Int drops any fraction from the new demand, for
                                            ' example 80000.5 becomes 80000.
                                            NonPlayerList.Item(k).SetCurrentDemand(Int(NonPlayerList.Item(k).GetCurrentDemand(j) - (NonPlayerList.Item(k).GetCurrentDemand(j) - NonPlayerList.Item(k).GetMinimumAccepting(j)) * 0.5), j)
                                        ElseIf TeamList.Item(j).GetCoachOfferSalary(tmpCoach) >= NonPlayerList.Item(k).GetCurrentDemand(j) * 0.75 Then
                                            NonPlayerList.Item(k).SetCurrentDemand(Int(NonPlayerList.Item(k).GetCurrentDemand(j) - (NonPlayerList.Item(k).GetCurrentDemand(j) - NonPlayerList.Item(k).GetMinimumAccepting(j)) * 0.25), j)
                                        Else
                                            If NonPlayerList.Item(k).GetChancesLeft(j) > -1 Then
                                                NonPlayerList.Item(k).SetChancesLeft(NonPlayerList.Item(k).GetChancesLeft(j) - 1, j)
                                            End If
                                        End If
                                        ' The years demand drops by one when an offer is one year
                                        ' short and the demand is above the minimum, or two years
                                        ' short and the demand is above the minimum plus one. With
                                        ' demand 4 and minimum 3, a 3-year offer lowers it to 3,
                                        ' while a 2-year offer leaves it at 4. Each offer applies
                                        ' its own cut, so several offers can lower the demand more
                                        ' than once in one call.
                                        If TeamList.Item(j).GetCoachOfferYears(tmpCoach) - NonPlayerList.Item(k).GetYearsDemand(j) = -1 Then
                                            If NonPlayerList.Item(k).GetYearsDemand(j) > NonPlayerList.Item(k).GetMinimumYears(j) Then
                                                NonPlayerList.Item(k).SetYearsDemand(NonPlayerList.Item(k).GetYearsDemand(j) - 1, j)
                                            End If
                                        ElseIf TeamList.Item(j).GetCoachOfferYears(tmpCoach) - NonPlayerList.Item(k).GetYearsDemand(j) = -2 Then
                                            If NonPlayerList.Item(k).GetYearsDemand(j) > NonPlayerList.Item(k).GetMinimumYears(j) + 1 Then
                                                NonPlayerList.Item(k).SetYearsDemand(NonPlayerList.Item(k).GetYearsDemand(j) - 1, j)
                                            End If
                                        End If
                                    End If
                                Next j
                            Next tmpCoach
                        End If
                    End If
                Next k
            Else
                'free agency only
                For k = 1 To NonPlayerList.Count()
                    ' Dates 4 and 5 repeat the withdrawal and negotiation rules, but without the
                    ' check for coaches still listed by a team and without the date 3 extension.
                    iIncrements = iIncrements + 1
                    frmPopup.MoveBar()
                    If NonPlayerList.Item(k).TeamID = 0 And NonPlayerList.Item(k).IsHuman = False And NonPlayerList.Item(k).IsCoach = True Then
                        'change all instances of the player's id to 0 and the players chances to -1 unless,
                        'the offer is >= the old one to that team or the offering team already signed the player
                        For tmpCoach = 1 To 4
                            For j = m To l
                                If TeamList.Item(j).GetCoachOffering(tmpCoach) = NonPlayerList.Item(k).NonPlayerID Then
                                    If tmpCoach > NonPlayerList.Item(k).CoachLevel Then
                                        TeamList.Item(j).SetCoachOffering(0, tmpCoach)
                                        TeamList.Item(j).SetCoachOfferSalary(0, tmpCoach)
                                        TeamList.Item(j).SetCoachOfferYears(0, tmpCoach)
                                        If NonPlayerList.Item(k).GetChancesLeft(j) > -1 Then
                                            NonPlayerList.Item(k).SetChancesLeft(NonPlayerList.Item(k).GetChancesLeft(j) - 1, j)
                                        End If
                                    End If
                                    If TeamList.Item(j).GetCoachOfferSalary(tmpCoach) < NonPlayerList.Item(k).GetMinimumAccepting(j) Then
                                        TeamList.Item(j).SetCoachOffering(0, tmpCoach)
                                        TeamList.Item(j).SetCoachOfferSalary(0, tmpCoach)
                                        TeamList.Item(j).SetCoachOfferYears(0, tmpCoach)
                                        If NonPlayerList.Item(k).GetChancesLeft(j) > -1 Then
                                            NonPlayerList.Item(k).SetChancesLeft(NonPlayerList.Item(k).GetChancesLeft(j) - 1, j)
                                        End If
                                    End If
                                    If TeamList.Item(j).GetCoachOfferYears(tmpCoach) < NonPlayerList.Item(k).GetMinimumYears(j) Then
                                        TeamList.Item(j).SetCoachOffering(0, tmpCoach)
                                        TeamList.Item(j).SetCoachOfferSalary(0, tmpCoach)
                                        TeamList.Item(j).SetCoachOfferYears(0, tmpCoach)
                                        If NonPlayerList.Item(k).GetChancesLeft(j) > -1 Then
                                            NonPlayerList.Item(k).SetChancesLeft(NonPlayerList.Item(k).GetChancesLeft(j) - 1, j)
                                        End If
                                    End If
                                End If
                            Next j
                        Next tmpCoach
                        'workout the new highest offer.
                        For tmpCoach = 1 To NonPlayerList.Item(k).CoachLevel
                            ' Each slot starts a fresh search, so the best total is compared only
                            ' among teams offering the same slot.
                            tmpSalary = 0
                            tmpTeams = 0
                            tmpYears = 0
                            tmpCoachID = 0
                            For j = m To l
                                tmpTotal = 0
                                If TeamList.Item(j).GetCoachOffering(tmpCoach) = NonPlayerList.Item(k).NonPlayerID Then
                                    tmpTotal = TeamList.Item(j).GetCoachOfferSalary(tmpCoach) * TeamList.Item(j).GetCoachOfferYears(tmpCoach)
                                    If tmpTotal > tmpSalary Then
                                        tmpSalary = tmpTotal
                                        tmpTeams = TeamList.Item(j).TeamID
                                        tmpYears = TeamList.Item(j).GetCoachOfferYears(tmpCoach)
                                        tmpCoachID = tmpCoach
                                    End If
                                End If
                            Next j
                            If tmpTeams > 0 Then
                                ' Here the total must reach GetMinimumAccepting and the years
                                ' GetMinimumYears. Any offer that survived withdrawal already pays
                                ' at least the minimum each year for at least the minimum years,
                                ' so with IDs matching positions the best surviving offer in a
                                ' slot signs.
                                If tmpSalary >= NonPlayerList.Item(k).GetMinimumAccepting(tmpTeams) And tmpYears >= NonPlayerList.Item(k).GetMinimumYears(tmpTeams) Then
                                    NonPlayerList.Item(k).TeamID = tmpTeams
                                    NonPlayerList.Item(k).ContractYears = tmpYears
                                    NonPlayerList.Item(k).FireRating = 0
                                    For iCount = 1 To tmpYears
                                        NonPlayerList.Item(k).SetContractYear(TeamList.Item(tmpTeams).GetCoachOfferSalary(tmpCoachID), iCount)
                                    Next iCount
                                    TeamList.Item(tmpTeams).SetCoachID(NonPlayerList.Item(k).NonPlayerID, tmpCoachID)
                                    tmpText = ""
                                    If tmpCoachID = 1 Then
                                        tmpText = "head coach"
                                    ElseIf tmpCoachID = 2 Then
                                        tmpText = "1st assistant coach"
                                    ElseIf tmpCoachID = 3 Then
                                        tmpText = "2nd assistant coach"
                                    ElseIf tmpCoachID = 4 Then
                                        tmpText = "3rd assistant coach"
                                    End If
                                    tmpString = TeamList.Item(tmpTeams).GetCityName & " " & TeamList.Item(tmpTeams).GetTeamName & " sign " & NonPlayerList.Item(k).GetFirstName & " " & NonPlayerList.Item(k).GetLastName & " to a " & tmpYears & " year contract worth " & Format(TeamList.Item(tmpTeams).GetCoachOfferSalary(tmpCoachID), "$0,000") & " per year for the job of " & tmpText & "."
                                    tmpTrans = New clsTransaction
                                    With tmpTrans
                                        .GameDate = League.GameDate
                                        .TeamID = tmpTeams
                                        .Season = League.SeasonID
                                        .SetAction(tmpString)
                                    End With
                                    TransactionList.Add(tmpTrans)
                                    frmResults.txtResults.Text = frmResults.txtResults.Text & tmpString & vbNewLine & vbNewLine
                                    'change all instances of the player's id to 0
                                    For j = m To l
                                        For tmpSlot = 1 To 4
                                            If TeamList.Item(j).GetCoachOffering(tmpSlot) = NonPlayerList.Item(k).NonPlayerID Then
                                                TeamList.Item(j).SetCoachOffering(0, tmpSlot)
                                                TeamList.Item(j).SetCoachOfferSalary(0, tmpSlot)
                                                TeamList.Item(j).SetCoachOfferYears(0, tmpSlot)
                                            End If
                                        Next tmpSlot
                                    Next j
                                    ' As in the earlier pass, this ends the slot loop with
                                    ' tmpTeams still holding the signing team.
                                    tmpCoach = NonPlayerList.Item(k).CoachLevel
                                Else
                                    tmpTeams = 0
                                End If
                            End If
                        Next tmpCoach

                        ' An unsigned coach negotiates under the same percentage and years rules
                        ' as in the early pass.
                        If tmpTeams = 0 Then
                            For tmpCoach = 1 To 4
                                For j = m To l
                                    If TeamList.Item(j).GetCoachOffering(tmpCoach) = NonPlayerList.Item(k).NonPlayerID Then
                                        If TeamList.Item(j).GetCoachOfferSalary(tmpCoach) >= NonPlayerList.Item(k).GetCurrentDemand(j) * 0.9 Then
                                            NonPlayerList.Item(k).SetCurrentDemand(Int(NonPlayerList.Item(k).GetCurrentDemand(j) - (NonPlayerList.Item(k).GetCurrentDemand(j) - NonPlayerList.Item(k).GetMinimumAccepting(j)) * 0.5), j)
                                        ElseIf TeamList.Item(j).GetCoachOfferSalary(tmpCoach) >= NonPlayerList.Item(k).GetCurrentDemand(j) * 0.75 Then
                                            NonPlayerList.Item(k).SetCurrentDemand(Int(NonPlayerList.Item(k).GetCurrentDemand(j) - (NonPlayerList.Item(k).GetCurrentDemand(j) - NonPlayerList.Item(k).GetMinimumAccepting(j)) * 0.25), j)
                                        Else
                                            If NonPlayerList.Item(k).GetChancesLeft(j) > -1 Then
                                                NonPlayerList.Item(k).SetChancesLeft(NonPlayerList.Item(k).GetChancesLeft(j) - 1, j)
                                            End If
                                        End If
                                        If TeamList.Item(j).GetCoachOfferYears(tmpCoach) - NonPlayerList.Item(k).GetYearsDemand(j) = -1 Then
                                            If NonPlayerList.Item(k).GetYearsDemand(j) > NonPlayerList.Item(k).GetMinimumYears(j) Then
                                                NonPlayerList.Item(k).SetYearsDemand(NonPlayerList.Item(k).GetYearsDemand(j) - 1, j)
                                            End If
                                        ElseIf TeamList.Item(j).GetCoachOfferYears(tmpCoach) - NonPlayerList.Item(k).GetYearsDemand(j) = -2 Then
                                            If NonPlayerList.Item(k).GetYearsDemand(j) > NonPlayerList.Item(k).GetMinimumYears(j) + 1 Then
                                                NonPlayerList.Item(k).SetYearsDemand(NonPlayerList.Item(k).GetYearsDemand(j) - 1, j)
                                            End If
                                        End If
                                    End If
                                Next j
                            Next tmpCoach
                        End If
                    End If
                Next k
            End If
        Else
            'foreign coaches
            For k = 1 To NonPlayerList.Count()
                iIncrements = iIncrements + 1
                frmPopup.MoveBar()
                ' Foreign pass, dates after 5: only the teams from 33 upward make offers here.
                If NonPlayerList.Item(k).TeamID = 0 And NonPlayerList.Item(k).IsHuman = False And NonPlayerList.Item(k).IsCoach = True Then
                    For tmpCoach = 1 To 4
                        'drop every offer to this coach below the minimum salary
                        For j = m To l
                            If TeamList.Item(j).GetCoachOffering(tmpCoach) = NonPlayerList.Item(k).NonPlayerID Then
                                ' A fixed yearly floor of 25000 is the only withdrawal rule; the
                                ' coach's own minimums and CoachLevel are not checked at this
                                ' step.
                                If TeamList.Item(j).GetCoachOfferSalary(tmpCoach) < 25000 Then
                                    TeamList.Item(j).SetCoachOffering(0, tmpCoach)
                                    TeamList.Item(j).SetCoachOfferSalary(0, tmpCoach)
                                    TeamList.Item(j).SetCoachOfferYears(0, tmpCoach)
                                    If NonPlayerList.Item(k).GetChancesLeft(j) > -1 Then
                                        NonPlayerList.Item(k).SetChancesLeft(NonPlayerList.Item(k).GetChancesLeft(j) - 1, j)
                                    End If
                                End If
                            End If
                        Next j
                    Next tmpCoach
                    'workout the new highest offer.
                    For tmpCoach = 1 To NonPlayerList.Item(k).CoachLevel
                        tmpSalary = 0
                        tmpTeams = 0
                        tmpYears = 0
                        tmpCoachID = 0
                        For j = m To l
                            tmpTotal = 0
                            If TeamList.Item(j).GetCoachOffering(tmpCoach) = NonPlayerList.Item(k).NonPlayerID Then
                                ' The total is weighted by 5 minus the slot, from 4 for head coach
                                ' down to 1 for 3rd assistant: 30000 for 2 years in slot 2 gives
                                ' 180000.
                                tmpTotal = TeamList.Item(j).GetCoachOfferSalary(tmpCoach) * TeamList.Item(j).GetCoachOfferYears(tmpCoach) * (5 - tmpCoach)
                                If tmpTotal > tmpSalary Then
                                    tmpSalary = tmpTotal
                                    tmpTeams = TeamList.Item(j).TeamID
                                    tmpYears = TeamList.Item(j).GetCoachOfferYears(tmpCoach)
                                    tmpCoachID = tmpCoach
                                End If
                            End If
                        Next j
                        ' There is no demand test, so any surviving offer in a slot up to
                        ' CoachLevel signs the coach, and no demands are changed in this pass.
                        If tmpTeams > 0 Then
                            NonPlayerList.Item(k).TeamID = tmpTeams
                            NonPlayerList.Item(k).ContractYears = tmpYears
                            NonPlayerList.Item(k).FireRating = 0
                            For iCount = 1 To tmpYears
                                NonPlayerList.Item(k).SetContractYear(TeamList.Item(tmpTeams).GetCoachOfferSalary(tmpCoachID), iCount)
                            Next iCount
                            TeamList.Item(tmpTeams).SetCoachID(NonPlayerList.Item(k).NonPlayerID, tmpCoachID)
                            tmpText = ""
                            If tmpCoachID = 1 Then
                                tmpText = "head coach"
                            ElseIf tmpCoachID = 2 Then
                                tmpText = "1st assistant coach"
                            ElseIf tmpCoachID = 3 Then
                                tmpText = "2nd assistant coach"
                            ElseIf tmpCoachID = 4 Then
                                tmpText = "3rd assistant coach"
                            End If
                            tmpString = TeamList.Item(tmpTeams).GetCityName & " " & TeamList.Item(tmpTeams).GetTeamName & " sign " & NonPlayerList.Item(k).GetFirstName & " " & NonPlayerList.Item(k).GetLastName & " to a " & tmpYears & " year contract worth " & Format(TeamList.Item(tmpTeams).GetCoachOfferSalary(tmpCoachID), "$0,000") & " per year for the job of " & tmpText & "."
                            tmpTrans = New clsTransaction
                            With tmpTrans
                                .GameDate = League.GameDate
                                .TeamID = tmpTeams
                                .Season = League.SeasonID
                                .SetAction(tmpString)
                            End With
                            TransactionList.Add(tmpTrans)
                            ' Foreign signings are also appended to the results box, like signings
                            ' in the other passes.
                            frmResults.txtResults.Text = frmResults.txtResults.Text & tmpString & vbNewLine & vbNewLine
                            'change all instances of the player's id to 0
                            For j = m To l
                                For tmpSlot = 1 To 4
                                    If TeamList.Item(j).GetCoachOffering(tmpSlot) = NonPlayerList.Item(k).NonPlayerID Then
                                        TeamList.Item(j).SetCoachOffering(0, tmpSlot)
                                        TeamList.Item(j).SetCoachOfferSalary(0, tmpSlot)
                                        TeamList.Item(j).SetCoachOfferYears(0, tmpSlot)
                                    End If
                                Next tmpSlot
                            Next j
                            ' Ends the slot search after the first signing, as in the other
                            ' passes.
                            tmpCoach = NonPlayerList.Item(k).CoachLevel
                        End If
                    Next tmpCoach
                End If
            Next k
        End If

        frmPopup.Close()

        'check for teams that need a coach
        i = False
        ' Walks OpenForms backwards to see whether frmCoachHireFA is open; OpenForms is
        ' zero-based, hence j - 1, and setting j to 0 makes Next step below 1 and stop.
        For j = My.Application.OpenForms.Count To 1 Step -1
            If My.Application.OpenForms.Item(j - 1).Name = "frmCoachHireFA" Then
                i = True
                j = 0
            End If
        Next j

        ' On date 5 (teams 1 to NumTeams) or 8 (teams from 33), each empty coach slot moves the
        ' date back one step and shows one message, so a team with two empty slots sees two.
        If League.GameDate = 5 Then
            ' m and o are reused here as team and slot counters; the m to l offer range is no
            ' longer needed.
            For m = 1 To League.NumTeams
                For o = 1 To 4
                    If TeamList.Item(m).GetCoachID(o) = 0 Then
                        League.GameDate = 4
                        MsgBox("The " & TeamList.Item(m).GetTeamName() & " need to hire a coach")
                        If i = True Then
                            ' Unchecking sim-all keeps the automatic advance below from running
                            ' after a rollback.
                            frmCoachHireFA.chkSimAll.CheckState = CheckState.Unchecked
                        End If
                    End If
                Next o
            Next m
        ElseIf League.GameDate = 8 Then
            If League.IgnoreForeign = False Then
                For m = 33 To 120
                    For o = 1 To 4
                        If TeamList.Item(m).GetCoachID(o) = 0 Then
                            League.GameDate = 7
                            MsgBox("The " & TeamList.Item(m).GetTeamName() & " need to hire a coach")
                            If i = True Then
                                frmCoachHireFA.chkSimAll.CheckState = CheckState.Unchecked
                            End If
                        End If
                    Next o
                Next m
            Else
                For m = 33 To 48
                    For o = 1 To 4
                        If TeamList.Item(m).GetCoachID(o) = 0 Then
                            League.GameDate = 7
                            MsgBox("The " & TeamList.Item(m).GetTeamName() & " need to hire a coach")
                            If i = True Then
                                frmCoachHireFA.chkSimAll.CheckState = CheckState.Unchecked
                            End If
                        End If
                    Next o
                Next m
            End If
        End If

        ' With the hire form open, the form is refreshed and the results shown. With sim-all
        ' checked and the date not 5 or 8, it makes 1000 PSDoevents calls, advances the date by
        ' one, runs WorkoutPlayers when the new date is 7, and starts AICoachOffers.
        If i = True Then
            frmCoachHireFA.ShowCoaches()
            frmCoachHireFA.PrepTeam()
            frmResults.Show()
            frmResults.Activate()
            ' After a rollback the date is no longer 5 or 8, but sim-all was unchecked above, so
            ' neither branch runs and the form stays open.
            If frmCoachHireFA.chkSimAll.CheckState = CheckState.Checked And League.GameDate <> 5 And League.GameDate <> 8 Then
                For m = 1 To 1000
                    PSDoevents()
                Next m
                AdvanceDate(1)
                If League.GameDate = 7 Then
                    WorkoutPlayers()
                End If
                AICoachOffers()
            ElseIf League.GameDate = 5 Or League.GameDate = 8 Then
                ' On a closing date the offer, cancel and export buttons are disabled before the
                ' form closes.
                frmCoachHireFA.butOffer.Enabled = False
                frmCoachHireFA.butCancel.Enabled = False
                frmCoachHireFA.butExportCoach.Enabled = False
                frmCoachHireFA.Close()
            End If
        Else
            ' Without the form, SkipStage takes the place of sim-all; on date 5 or 8 it is reset
            ' to False.
            If SkipStage = True And League.GameDate <> 5 And League.GameDate <> 8 Then
                For m = 1 To 1000
                    PSDoevents()
                Next m
                AdvanceDate(1)
                If League.GameDate = 7 Then
                    WorkoutPlayers()
                End If
                AICoachOffers()
            ElseIf League.GameDate = 5 Or League.GameDate = 8 Then
                SkipStage = False
            End If
        End If

        ' On date 5 or 8 all four offers are wiped for every team in TeamList, not only the m to l
        ' range, so no offer carries into the next stage.
        If League.GameDate = 5 Or League.GameDate = 8 Then
            For m = 1 To TeamList.Count()
                For o = 1 To 4
                    TeamList.Item(m).SetCoachOffering(0, o)
                    TeamList.Item(m).SetCoachOfferSalary(0, o)
                    TeamList.Item(m).SetCoachOfferYears(0, o)
                Next
            Next
        End If

    End Sub
End Module
