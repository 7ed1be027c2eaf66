' Applies one training-camp pass to every player, then rebuilds the data that depends on player
' ratings. RunTC walks PlayerList once. For players on eligible teams, it uses the player's TC_
' settings and the team's TC_Team_ and per-position settings in TeamList to change attitude,
' weight and endurance. For young, low-experience players, the same settings move a set of skill
' ratings part of the way from their index-1 value toward their index-2 value. Progress is
' reported through frmPopup during the loop, and rosters, scouting, comments and guides are
' rebuilt only after every player is processed, so they all see the final ratings.
Partial Module modProcesses
    ''' <summary>
    ''' Takes no arguments and reads and writes the shared PlayerList, TeamList, NonPlayerList and
    ''' League directly; it closes both frmTrainingCamp and frmPopup before returning.
    ''' </summary>
    Public Sub RunTC()
        Dim i As Short
        Dim lCnt As Short
        Dim lCredits As Integer
        Dim iAmt As Short
        Dim iAmt2 As Short
        Dim iLoad1 As Short
        Dim iAge As Short

        Dim RosterSetup As New CRosterSetup
        Dim tmpPlayer As clsPlayer

        ' a, b, c, d, aa and e are scratch terms of the endurance formula; both branches recompute
        ' all of them, so no value carries over from one player to the next.
        Dim a As Double
        Dim b As Double
        Dim c As Double
        Dim d As Double
        Dim aa As Double
        Dim e As Double

        ' The bar starts at zero width; iProgress holds the total number of steps and iIncrements
        ' is advanced once per player before each MoveBar call. DoEvents lets the popup repaint
        ' before the long loop starts.
        With frmPopup
            .Show()
            .imgProgressBar.Width = 0
            .imgProgressBar.Visible = True

            iProgress = PlayerList.Count
            iIncrements = 0
            .labMessage.Text = "Running Training Camps"
            System.Windows.Forms.Application.DoEvents()

        End With

        ' Players are visited by 1-based index, with the count converted to Short to match the
        ' loop counter.
        For lCnt = 1 To CShort(PlayerList.Count)

            iIncrements = iIncrements + 1
            frmPopup.MoveBar()

            ' Only teams 1 to 32, plus 49 to 120 when League.IgnoreForeign is False, get the
            ' attitude, weight and endurance changes. Any other TeamID, including 0 and 33 to 48,
            ' goes straight to the development block below.
            If (PlayerList.Item(lCnt).TeamID > 0 And PlayerList.Item(lCnt).TeamID <= 32) Or (PlayerList.Item(lCnt).TeamID > 48 And PlayerList.Item(lCnt).TeamID <= 120 And League.IgnoreForeign = False) Then


                ' Players aged 32 or more, or with WorkEthic of 40 or less, gain less and lose
                ' more from free time: 15 or more gives +1 instead of +2, and 10, 5 and 0 give -1,
                ' -3 and -5 instead of +1, 0 and -1. Values between the steps, such as 7, change
                ' nothing.
                If PlayerList.Item(lCnt).Age >= 32 Or PlayerList.Item(lCnt).WorkEthic <= 40 Then
                    ' When AttitudeC is already above 99 this test fails, and since the later
                    ' tests match only 10, 5 and 0, free time of 15 or more then leaves attitude
                    ' as it is.
                    If PlayerList.Item(lCnt).TC_FreeTime >= 15 And PlayerList.Item(lCnt).AttitudeC <= 99 Then
                        PlayerList.Item(lCnt).AttitudeC = PlayerList.Item(lCnt).AttitudeC + 1
                    ElseIf PlayerList.Item(lCnt).TC_FreeTime = 10 Then
                        PlayerList.Item(lCnt).AttitudeC = PlayerList.Item(lCnt).AttitudeC - 1
                    ElseIf PlayerList.Item(lCnt).TC_FreeTime = 5 Then
                        PlayerList.Item(lCnt).AttitudeC = PlayerList.Item(lCnt).AttitudeC - 3
                    ElseIf PlayerList.Item(lCnt).TC_FreeTime = 0 Then
                        PlayerList.Item(lCnt).AttitudeC = PlayerList.Item(lCnt).AttitudeC - 5
                    End If
                Else
                    If PlayerList.Item(lCnt).TC_FreeTime >= 15 And PlayerList.Item(lCnt).AttitudeC <= 99 Then
                        PlayerList.Item(lCnt).AttitudeC = PlayerList.Item(lCnt).AttitudeC + 2
                    ElseIf PlayerList.Item(lCnt).TC_FreeTime = 10 Then
                        PlayerList.Item(lCnt).AttitudeC = PlayerList.Item(lCnt).AttitudeC + 1
                    ElseIf PlayerList.Item(lCnt).TC_FreeTime = 5 Then
                        PlayerList.Item(lCnt).AttitudeC = PlayerList.Item(lCnt).AttitudeC
                    ElseIf PlayerList.Item(lCnt).TC_FreeTime = 0 Then
                        PlayerList.Item(lCnt).AttitudeC = PlayerList.Item(lCnt).AttitudeC - 1
                    End If
                End If

                ' Clamps attitude to 0 to 100 after either branch, so -5 applied to 3 ends at 0.
                If PlayerList.Item(lCnt).AttitudeC > 100 Then
                    PlayerList.Item(lCnt).AttitudeC = 100
                ElseIf PlayerList.Item(lCnt).AttitudeC < 0 Then
                    PlayerList.Item(lCnt).AttitudeC = 0
                End If

                'Influence overall performance
                If PlayerList.Item(lCnt).WorkEthic < 40 Then
                    ' This branch covers WorkEthic below 40, a stricter cutoff than the 40-or-less
                    ' test used for attitude. In all three branches, weight training of 20 or more
                    ' adds a fixed 10, 15 adds 5 and 10 changes nothing. Here, 5 adds 1 to 5 and 0
                    ' adds 1 to 15, because Int(Rnd() * n) + 1 yields a whole number from 1 to n.
                    If PlayerList.Item(lCnt).TC_WeightTrain >= 20 Then
                        PlayerList.Item(lCnt).Weight = PlayerList.Item(lCnt).Weight + 10
                    ElseIf PlayerList.Item(lCnt).TC_WeightTrain = 15 Then
                        PlayerList.Item(lCnt).Weight = PlayerList.Item(lCnt).Weight + 5
                    ElseIf PlayerList.Item(lCnt).TC_WeightTrain = 10 Then
                        PlayerList.Item(lCnt).Weight = PlayerList.Item(lCnt).Weight
                    ElseIf PlayerList.Item(lCnt).TC_WeightTrain = 5 Then
                        PlayerList.Item(lCnt).Weight = PlayerList.Item(lCnt).Weight + Int(Rnd() * 5) + 1
                    ElseIf PlayerList.Item(lCnt).TC_WeightTrain = 0 Then
                        PlayerList.Item(lCnt).Weight = PlayerList.Item(lCnt).Weight + Int(Rnd() * 15) + 1
                    End If
                ElseIf PlayerList.Item(lCnt).WorkEthic >= 40 And PlayerList.Item(lCnt).Weight >= 275 Then
                    If PlayerList.Item(lCnt).TC_WeightTrain >= 20 Then
                        PlayerList.Item(lCnt).Weight = PlayerList.Item(lCnt).Weight + 10
                    ElseIf PlayerList.Item(lCnt).TC_WeightTrain = 15 Then
                        PlayerList.Item(lCnt).Weight = PlayerList.Item(lCnt).Weight + 5
                    ElseIf PlayerList.Item(lCnt).TC_WeightTrain = 10 Then
                        PlayerList.Item(lCnt).Weight = PlayerList.Item(lCnt).Weight
                    ElseIf PlayerList.Item(lCnt).TC_WeightTrain = 5 Then
                        PlayerList.Item(lCnt).Weight = PlayerList.Item(lCnt).Weight
                    ElseIf PlayerList.Item(lCnt).TC_WeightTrain = 0 Then
                        PlayerList.Item(lCnt).Weight = PlayerList.Item(lCnt).Weight + Int(Rnd() * 20) + 1
                    End If
                ElseIf PlayerList.Item(lCnt).WorkEthic >= 40 And PlayerList.Item(lCnt).Weight < 275 Then
                    If PlayerList.Item(lCnt).TC_WeightTrain >= 20 Then
                        PlayerList.Item(lCnt).Weight = PlayerList.Item(lCnt).Weight + 10
                    ElseIf PlayerList.Item(lCnt).TC_WeightTrain = 15 Then
                        PlayerList.Item(lCnt).Weight = PlayerList.Item(lCnt).Weight + 5
                    ElseIf PlayerList.Item(lCnt).TC_WeightTrain = 10 Then
                        PlayerList.Item(lCnt).Weight = PlayerList.Item(lCnt).Weight
                    ElseIf PlayerList.Item(lCnt).TC_WeightTrain = 5 Then
                        PlayerList.Item(lCnt).Weight = PlayerList.Item(lCnt).Weight
                    ElseIf PlayerList.Item(lCnt).TC_WeightTrain = 0 Then
                        PlayerList.Item(lCnt).Weight = PlayerList.Item(lCnt).Weight + Int(Rnd() * 10) + 1
                    End If
                End If

                ' Endurance is recomputed from age and weight, replacing any earlier value rather
                ' than adjusting it. With GetExperience(1) at 1 or less, the real age is used with
                ' weights 11 and 3.5. Example: age 22 and weight 265 give a = 1.854, b = 4.136, c
                ' = 1.350, d = 5.987, aa = 0.506 and e = 0, so Endurance = Int(100 - 8.087 - 5.987
                ' + 0.506) = 86.
                If PlayerList.Item(lCnt).GetExperience(1) <= 1 Then

                    a = ((PlayerList.Item(lCnt).Age - 18) / 18) * (PlayerList.Item(lCnt).Age / 29) * 11
                    b = ((40 - PlayerList.Item(lCnt).Age) / 18) * (26 / PlayerList.Item(lCnt).Age) * 3.5
                    c = (a / 11) + (b / 3.5)
                    d = ((b - 1) * (21 / PlayerList.Item(lCnt).Age)) * 2
                    aa = 3 * (a / 11)
                    ' e takes one point for every 26.5 pounds above 265 and gives one back for
                    ' every 26.5 below, so a weight of 318 costs 2 points.
                    e = ((PlayerList.Item(lCnt).Weight - 265) / 265) * 10

                    PlayerList.Item(lCnt).Endurance = CShort(Int(100 - ((a + b) * c) - d + aa - e))
                Else

                    ' With more experience, the age used is Age plus GetExperience(1), but when
                    ' that sum passes 28 the real age alone is used. Age 24 with 3 gives 27, while
                    ' age 26 with 3 sums to 29 and so falls back to 26.
                    If PlayerList.Item(lCnt).Age + PlayerList.Item(lCnt).GetExperience(1) > 28 Then
                        iAge = PlayerList.Item(lCnt).Age
                    Else
                        iAge = CShort((PlayerList.Item(lCnt).Age + PlayerList.Item(lCnt).GetExperience(1)))
                    End If
                    ' Same shape as the rookie formula, but with weights 12 and 1.5, and the
                    ' divisors in c and aa changed to match.
                    a = ((iAge - 18) / 18) * (iAge / 29) * 12
                    b = ((40 - iAge) / 18) * (26 / iAge) * 1.5
                    c = (a / 12) + (b / 1.5)
                    d = ((b - 1) * (21 / iAge)) * 2
                    aa = 3 * (a / 12)
                    e = ((PlayerList.Item(lCnt).Weight - 265) / 265) * 10

                    PlayerList.Item(lCnt).Endurance = CShort(Int(100 - ((a + b) * c) - d + aa - e))

                End If

                ' The team running setting then shifts the formula result: 15 or more adds 2, 10
                ' adds 1, 5 adds nothing and 0 takes 2; other values leave it as computed. TeamID
                ' indexes TeamList directly.
                If TeamList.Item(PlayerList.Item(lCnt).TeamID).TC_Team_Running >= 15 Then
                    PlayerList.Item(lCnt).Endurance = PlayerList.Item(lCnt).Endurance + 2
                ElseIf TeamList.Item(PlayerList.Item(lCnt).TeamID).TC_Team_Running = 10 Then
                    PlayerList.Item(lCnt).Endurance = PlayerList.Item(lCnt).Endurance + 1
                ElseIf TeamList.Item(PlayerList.Item(lCnt).TeamID).TC_Team_Running = 5 Then
                    PlayerList.Item(lCnt).Endurance = PlayerList.Item(lCnt).Endurance
                ElseIf TeamList.Item(PlayerList.Item(lCnt).TeamID).TC_Team_Running = 0 Then
                    PlayerList.Item(lCnt).Endurance = PlayerList.Item(lCnt).Endurance - 2
                End If

                ' Only an upper cap of 99 is applied to endurance here.
                If PlayerList.Item(lCnt).Endurance > 99 Then
                    PlayerList.Item(lCnt).Endurance = 99
                End If

            End If 'TC_TeamID

            ' The development block runs for every player in the list, outside the team filter
            ' above, and changes the same object through tmpPlayer.
            tmpPlayer = PlayerList(lCnt)
            With tmpPlayer
                'OUTLINE AND GRIND OUT FOR OTHER TEAMS
                If .GetExperience(1) < 5 And .Age < 28 Then 'dont want weird proceses happing for public team
                    iAmt = 0
                    If .TeamID > 0 And .TeamID < 500 Then
                        ' iAmt builds a base development percentage: 30, plus 40 in a boom year or
                        ' minus 30 in a bust year (boom wins if both are 1). An experience term
                        ' then adds 10 at experience 1, 0 at 2 and takes 20 at 4. A first-year
                        ' boom player with neutral ethic and coach therefore starts at 80.
                        iAmt = 30
                        'perma-cuilains
                        If .BoomYear = 1 Then
                            iAmt = iAmt + 40
                        ElseIf .BustYear = 1 Then
                            iAmt = iAmt - 30
                        End If
                        'Veteran growth... less growth
                        iAmt = iAmt - (10 * (.GetExperience(1) - 1)) + 10

                        'player work
                        If .WorkEthic >= 80 Then
                            ' WorkEthic in steps of 20 maps to +5, +3, 0, -3 and -5.
                            iAmt = iAmt + 5
                        ElseIf .WorkEthic >= 60 Then
                            iAmt = iAmt + 3
                        ElseIf .WorkEthic >= 40 Then
                            iAmt = iAmt + 0
                        ElseIf .WorkEthic >= 20 Then
                            iAmt = iAmt - 3
                        Else
                            iAmt = iAmt - 5
                        End If

                        'cOACH DEV
                        If NonPlayerList(TeamList(PlayerList.Item(lCnt).TeamID).GetCoachID(1)).GetDevPlayer(1) >= 90 Then
                            ' The coach is the NonPlayerList entry at the team's GetCoachID(1);
                            ' its GetDevPlayer(1) value, at thresholds 90, 75, 55 and 40, maps to
                            ' +5, +3, 0, -3 and -5.
                            iAmt = iAmt + 5
                        ElseIf NonPlayerList(TeamList(PlayerList.Item(lCnt).TeamID).GetCoachID(1)).GetDevPlayer(1) >= 75 Then
                            iAmt = iAmt + 3
                        ElseIf NonPlayerList(TeamList(PlayerList.Item(lCnt).TeamID).GetCoachID(1)).GetDevPlayer(1) >= 55 Then
                            iAmt = iAmt + 0
                        ElseIf NonPlayerList(TeamList(PlayerList.Item(lCnt).TeamID).GetCoachID(1)).GetDevPlayer(1) >= 40 Then
                            iAmt = iAmt - 3
                        Else
                            iAmt = iAmt - 5
                        End If
                        ' iAmt2 keeps this personal base; the scrimmage load, which maps settings
                        ' of 30 down to 0 to 4, 3, 2, 1, 0, -1 and -3, is added to it, and each
                        ' skill below restarts from iAmt2 so one skill's training does not affect
                        ' another.
                        iAmt2 = iAmt

                        'scrimage
                        If TeamList.Item(.TeamID).TC_Team_Scrimmage >= 30 Then
                            iLoad1 = 4
                        ElseIf TeamList.Item(.TeamID).TC_Team_Scrimmage = 25 Then
                            iLoad1 = 3
                        ElseIf TeamList.Item(.TeamID).TC_Team_Scrimmage = 20 Then
                            iLoad1 = 2
                        ElseIf TeamList.Item(.TeamID).TC_Team_Scrimmage = 15 Then
                            iLoad1 = 1
                        ElseIf TeamList.Item(.TeamID).TC_Team_Scrimmage = 10 Then
                            iLoad1 = 0
                        ElseIf TeamList.Item(.TeamID).TC_Team_Scrimmage = 5 Then
                            iLoad1 = -1
                        ElseIf TeamList.Item(.TeamID).TC_Team_Scrimmage = 0 Then
                            iLoad1 = -3
                        End If
                        iAmt2 = iAmt2 + iLoad1

                        'ALL 4 Fundamentals
                        iAmt = iAmt2
                        ' Each skill adds a term from its training value t. A value of 35 or more
                        ' gives +10. From 10 to 34 it gives (t - 10) / 5 * 2, so 20 gives +4.
                        ' Below 10 it gives 2t - 20, so 5 gives -10 and 0 gives -20. The middle
                        ' step can be fractional, and storing the sum in the Short iAmt rounds it
                        ' to a whole number.
                        If .TC_FGI >= 35 Then
                            iAmt = iAmt + 10
                        ElseIf .TC_FGI >= 10 Then
                            iAmt = iAmt + (.TC_FGI - 10) / 5 * 2
                        Else
                            iAmt = iAmt + (-20 + .TC_FGI * 2)
                        End If
                        ' Nothing changes when the total is 0 or less; otherwise it is capped at
                        ' 100, and slot 1 of the rating moves a third of iAmt percent of the way
                        ' toward slot 2. Example: 60 and 90 with iAmt 50 give Int(30 * 0.5 / 3) =
                        ' 5, so 65. If slot 2 is below slot 1, the gap is negative and Int rounds
                        ' down, so the rating falls.
                        If iAmt > 0 Then
                            If iAmt > 100 Then iAmt = 100
                            ' FGD and FGI share the one training value TC_FGI and so move by the
                            ' same percentage.
                            .SetFGD(CShort(.GetFGD(1) + (Int(((.GetFGD(2) - .GetFGD(1)) * (iAmt / 100)) / 3))), 1)
                            .SetFGI(CShort(.GetFGI(1) + (Int(((.GetFGI(2) - .GetFGI(1)) * (iAmt / 100)) / 3))), 1)
                        End If

                        iAmt = iAmt2
                        If .TC_FGJ >= 35 Then
                            iAmt = iAmt + 10
                        ElseIf .TC_FGJ >= 10 Then
                            iAmt = iAmt + (.TC_FGJ - 10) / 5 * 2
                        Else
                            iAmt = iAmt + (-20 + .TC_FGJ * 2)
                        End If
                        If iAmt > 0 Then
                            If iAmt > 100 Then iAmt = 100
                            .SetFGJ(CShort(.GetFGJ(1) + (Int(((.GetFGJ(2) - .GetFGJ(1)) * (iAmt / 100)) / 3))), 1)
                        End If

                        iAmt = iAmt2
                        If .TC_3PT >= 35 Then
                            iAmt = iAmt + 10
                        ElseIf .TC_3PT >= 10 Then
                            iAmt = iAmt + (.TC_3PT - 10) / 5 * 2
                        Else
                            iAmt = iAmt + (-20 + .TC_3PT * 2)
                        End If
                        If iAmt > 0 Then
                            If iAmt > 100 Then iAmt = 100
                            .SetFG3(CShort(.GetFG3(1) + (Int(((.GetFG3(2) - .GetFG3(1)) * (iAmt / 100)) / 3))), 1)
                        End If

                        iAmt = iAmt2
                        If .TC_FT >= 35 Then
                            iAmt = iAmt + 10
                        ElseIf .TC_FT >= 10 Then
                            iAmt = iAmt + (.TC_FT - 10) / 5 * 2
                        Else
                            iAmt = iAmt + (-20 + .TC_FT * 2)
                        End If
                        If iAmt > 0 Then
                            If iAmt > 100 Then iAmt = 100
                            .SetFT(CShort(.GetFT(1) + (Int(((.GetFT(2) - .GetFT(1)) * (iAmt / 100)) / 3))), 1)
                        End If

                        'MINOR SKILL
                        iAmt = iAmt2
                        If .TC_Agility >= 35 Then
                            iAmt = iAmt + 10
                        ElseIf .TC_Agility >= 10 Then
                            iAmt = iAmt + (.TC_Agility - 10) / 5 * 2
                        Else
                            iAmt = iAmt + (-20 + .TC_Agility * 2)
                        End If
                        If iAmt > 0 Then
                            If iAmt > 100 Then iAmt = 100
                            ' Agility training drives both block and steal by the same percentage.
                            .SetBlock(CShort(.GetBlock(1) + (Int(((.GetBlock(2) - .GetBlock(1)) * (iAmt / 100)) / 3))), 1)
                            .SetSteal(CShort(.GetSteal(1) + (Int(((.GetSteal(2) - .GetSteal(1)) * (iAmt / 100)) / 3))), 1)
                        End If

                        iAmt = iAmt2
                        ' Handling, passing and rebounding use the team's per-position settings
                        ' for the player's Position rather than the player's own TC_ values, with
                        ' the same curve.
                        If TeamList.Item(.TeamID).GetTC_Pos_Hdl(.Position) >= 35 Then
                            iAmt = iAmt + 10
                        ElseIf TeamList.Item(.TeamID).GetTC_Pos_Hdl(.Position) >= 10 Then
                            iAmt = iAmt + (TeamList.Item(.TeamID).GetTC_Pos_Hdl(.Position) - 10) / 5 * 2
                        Else
                            iAmt = iAmt + (-20 + TeamList.Item(.TeamID).GetTC_Pos_Hdl(.Position) * 2)
                        End If
                        If iAmt > 0 Then
                            If iAmt > 100 Then iAmt = 100
                            .SetHandling(CShort(.GetHandling(1) + (Int(((.GetHandling(2) - .GetHandling(1)) * (iAmt / 100)) / 3))), 1)
                        End If

                        iAmt = iAmt2
                        If TeamList.Item(.TeamID).GetTC_Pos_Pass(.Position) >= 35 Then
                            iAmt = iAmt + 10
                        ElseIf TeamList.Item(.TeamID).GetTC_Pos_Pass(.Position) >= 10 Then
                            iAmt = iAmt + (TeamList.Item(.TeamID).GetTC_Pos_Pass(.Position) - 10) / 5 * 2
                        Else
                            iAmt = iAmt + (-20 + TeamList.Item(.TeamID).GetTC_Pos_Pass(.Position) * 2)
                        End If
                        If iAmt > 0 Then
                            If iAmt > 100 Then iAmt = 100
                            .SetPassing(CShort(.GetPassing(1) + (Int(((.GetPassing(2) - .GetPassing(1)) * (iAmt / 100)) / 3))), 1)
                        End If

                        iAmt = iAmt2
                        If TeamList.Item(.TeamID).GetTC_Pos_Reb(.Position) >= 35 Then
                            iAmt = iAmt + 10
                        ElseIf TeamList.Item(.TeamID).GetTC_Pos_Reb(.Position) >= 10 Then
                            iAmt = iAmt + (TeamList.Item(.TeamID).GetTC_Pos_Reb(.Position) - 10) / 5 * 2
                        Else
                            iAmt = iAmt + (-20 + TeamList.Item(.TeamID).GetTC_Pos_Reb(.Position) * 2)
                        End If
                        If iAmt > 0 Then
                            If iAmt > 100 Then iAmt = 100
                            ' One rebounding setting moves both offensive and defensive
                            ' rebounding.
                            .SetOReb(CShort(.GetOReb(1) + (Int(((.GetOReb(2) - .GetOReb(1)) * (iAmt / 100)) / 3))), 1)
                            .SetDReb(CShort(.GetDReb(1) + (Int(((.GetDReb(2) - .GetDReb(1)) * (iAmt / 100)) / 3))), 1)
                        End If

                        'SCORING
                        iAmt = iAmt2
                        If TeamList.Item(.TeamID).GetTC_Pos_Off(.Position) >= 35 Then
                            iAmt = iAmt + 10
                        ElseIf TeamList.Item(.TeamID).GetTC_Pos_Off(.Position) >= 10 Then
                            iAmt = iAmt + (TeamList.Item(.TeamID).GetTC_Pos_Off(.Position) - 10) / 5 * 2
                        Else
                            iAmt = iAmt + (-20 + TeamList.Item(.TeamID).GetTC_Pos_Off(.Position) * 2)
                        End If
                        If TeamList.Item(.TeamID).TC_Team_OffSet >= 35 Then
                            iAmt = iAmt + 10
                        ElseIf TeamList.Item(.TeamID).TC_Team_OffSet >= 10 Then
                            iAmt = iAmt + (TeamList.Item(.TeamID).TC_Team_OffSet - 10) / 5 * 2
                        Else
                            iAmt = iAmt + (-20 + TeamList.Item(.TeamID).TC_Team_OffSet * 2)
                        End If
                        ' Scoring adds two curve terms to iAmt2, the positional offense and the
                        ' team offensive set, then halves the total, so the base is halved as
                        ' well. Example: iAmt2 of 40 with settings 20 and 35 gives 40 + 4 + 10 =
                        ' 54, then 27.
                        iAmt = Int(iAmt / 2)
                        If iAmt > 0 Then
                            If iAmt > 100 Then iAmt = 100
                            .SetScoring(CShort(.GetScoring(1) + (Int(((.GetScoring(2) - .GetScoring(1)) * (iAmt / 100)) / 3))), 1)
                        End If

                        'DEFENSE
                        iAmt = iAmt2
                        ' Defense is built the same way as scoring, from the positional defense
                        ' setting and the team defensive set, then halved.
                        If TeamList.Item(.TeamID).GetTC_Pos_Def(.Position) >= 35 Then
                            iAmt = iAmt + 10
                        ElseIf TeamList.Item(.TeamID).GetTC_Pos_Def(.Position) >= 10 Then
                            iAmt = iAmt + (TeamList.Item(.TeamID).GetTC_Pos_Def(.Position) - 10) / 5 * 2
                        Else
                            iAmt = iAmt + (-20 + TeamList.Item(.TeamID).GetTC_Pos_Def(.Position) * 2)
                        End If
                        If TeamList.Item(.TeamID).TC_Team_DefSet >= 35 Then
                            iAmt = iAmt + 10
                        ElseIf TeamList.Item(.TeamID).TC_Team_DefSet >= 10 Then
                            iAmt = iAmt + (TeamList.Item(.TeamID).TC_Team_DefSet - 10) / 5 * 2
                        Else
                            iAmt = iAmt + (-20 + TeamList.Item(.TeamID).TC_Team_DefSet * 2)
                        End If
                        iAmt = Int(iAmt / 2)
                        If iAmt > 0 Then
                            If iAmt > 100 Then iAmt = 100
                            .SetDefender(CShort(.GetDefender(1) + (Int(((.GetDefender(2) - .GetDefender(1)) * (iAmt / 100)) / 3))), 1)
                        End If

                        'Smarts
                        iAmt = iAmt2
                        ' Film sessions drive BballIQ alone, through the same curve without
                        ' halving.
                        If TeamList.Item(.TeamID).TC_Team_Film >= 35 Then
                            iAmt = iAmt + 10
                        ElseIf TeamList.Item(.TeamID).TC_Team_Film >= 10 Then
                            iAmt = iAmt + (TeamList.Item(.TeamID).TC_Team_Film - 10) / 5 * 2
                        Else
                            iAmt = iAmt + (-20 + TeamList.Item(.TeamID).TC_Team_Film * 2)
                        End If
                        If iAmt > 0 Then
                            If iAmt > 100 Then iAmt = 100
                            .SetBballIQ(CShort(.GetBballIQ(1) + (Int(((.GetBballIQ(2) - .GetBballIQ(1)) * (iAmt / 100)) / 3))), 1)
                        End If

                        iAmt = iAmt2
                        If TeamList.Item(.TeamID).TC_Team_Strategy >= 35 Then
                            iAmt = iAmt + 10
                        ElseIf TeamList.Item(.TeamID).TC_Team_Strategy >= 10 Then
                            iAmt = iAmt + (TeamList.Item(.TeamID).TC_Team_Strategy - 10) / 5 * 2
                        Else
                            iAmt = iAmt + (-20 + TeamList.Item(.TeamID).TC_Team_Strategy * 2)
                        End If
                        If iAmt > 0 Then
                            If iAmt > 100 Then iAmt = 100
                            ' The strategy setting moves both discipline and drawing fouls by the
                            ' same percentage.
                            .SetDiscipline(CShort(.GetDiscipline(1) + (Int(((.GetDiscipline(2) - .GetDiscipline(1)) * (iAmt / 100)) / 3))), 1)
                            .SetDrawFoul(CShort(.GetDrawFoul(1) + (Int(((.GetDrawFoul(2) - .GetDrawFoul(1)) * (iAmt / 100)) / 3))), 1)
                        End If


                        ' CalcCredits is called with the list index once for each player that went
                        ' through the development block, after all of that player's ratings are
                        ' set.
                        lCredits = CalcCredits(lCnt)

                    End If
                End If
            End With

        Next lCnt

        ' Every team's roster setup is rebuilt only after the loop, so it sees the final ratings
        ' of all players.
        For i = 1 To CShort(TeamList.Count)
            Call RosterSetup.Initialize(i, True)
        Next i

        For i = 1 To CShort(NonPlayerList.Count)
            ' Scouted ratings are refreshed only for non-players flagged IsHuman, passing their
            ' NonPlayerID and False.
            If NonPlayerList.Item(i).IsHuman = True Then
                Call ScoutRatings(NonPlayerList.Item(i).NonPlayerID, False)
            End If
        Next i

        ' The remaining refreshes also run after all changes; the training-camp form and the
        ' progress popup are closed before the fantasy guide is rebuilt.
        Call InitializeComments()

        frmTopBar.SetupRatingDisplay()
        frmTrainingCamp.Close()
        frmPopup.Close()

        InitializeFantasyGuide()

        ' The foreign guide is rebuilt only when foreign teams are included, matching the
        ' IgnoreForeign test in the team filter above.
        If League.IgnoreForeign = False Then InitializeEuroGuide()
    End Sub


End Module
