' Scores and lists the undrafted players for the team on the clock and keeps the draft board, pick
' order and news ticker in step as picks advance. ListAvailablePlayers scores each undrafted
' player into CoachCredits, adds one row per player to dtAvailable, and copies the grid's PID
' column into PlayerOrder. MakeRandomOrder fills the empty slots of iPickOrder, and PlaceInOrder
' labels them. ShowDraftBoard refreshes the pick slots and, once iPickInRound has passed the last
' team, resets it to 1, moves iCurrentRound on, ends the draft or extends the ticker, and reverses
' the order for snake drafts. iPickOrder maps pick position to team number, and League.GameDate (0
' or 108) chooses the team-id offsets and the round limit (12 or 10).
Option Strict Off
Option Explicit On
Partial Public Class frmOtherDraft
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Number of undrafted pool entries that pass the current team's filter, set by
    ''' ListAvailablePlayers. It bounds how many grid rows are copied into PlayerOrder, so it has to
    ''' be recounted before each copy.
    ''' </summary>
    Private iNumListed As Short

    ''' <summary>
    ''' Rebuilds the list of available players for the team on the clock, iPickOrder(iPickInRound). It scores
    ''' each player into CoachCredits and refills PlayerOrder from the grid. When bPicksByHand is set for
    ''' that team, only players whose position checkbox is checked are listed, and the score is the
    ''' plain SCOUTPlayer value. Otherwise the round, patience, defense, spend and cap rules below adjust
    ''' it.
    ''' </summary>
    Private Sub ListAvailablePlayers()

        Dim TempInt As Integer
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer

        ' PlayerOrder below reads iNumListed grid rows, so this count must not exceed the number of rows
        ' the listing loops add.
        iNumListed = 0
        ' The count pass mirrors the listing pass below. In hand mode a player counts only if the
        ' checkbox at his PositionNumber is checked, so chkPositions needs an entry for every
        ' PositionNumber in the pool. Entries with PID 0 are not counted.
        If bPicksByHand(iPickOrder(iPickInRound)) Then
            For i = 1 To iPoolSize
                If tDraftPool(i).PID > 0 And tDraftPool(i).Drafted = False And chkPositions(tDraftPool(i).PositionNumber).CheckState = System.Windows.Forms.CheckState.Checked Then
                    iNumListed = iNumListed + 1
                End If
            Next i
        Else
            For i = 1 To iPoolSize
                If tDraftPool(i).PID > 0 And tDraftPool(i).Drafted = False Then
                    iNumListed = iNumListed + 1
                End If
            Next i
        End If
        ' With nothing counted, no score is recomputed and no row is added, and the PlayerOrder
        ' copy at the end runs zero times.
        If iNumListed > 0 Then

            TempInt = 0
            ' Same test as the count pass, so the branch taken here matches the one that set
            ' iNumListed.
            If bPicksByHand(iPickOrder(iPickInRound)) = True Then

                For i = 1 To iPoolSize
                    j = i
                    ' Hand mode skips every trait rule, so CoachCredits carries no round,
                    ' patience, defense, spend or cap adjustment.
                    If tDraftPool(j).Drafted = False And tDraftPool(j).FirstName <> "" And chkPositions(tDraftPool(j).PositionNumber).CheckState = System.Windows.Forms.CheckState.Checked Then

                        TempInt = TempInt + 1
                        ' When GameDate is nonzero, the team id passed to SCOUTPlayer is offset by iTeamIDOffset.
                        If League.GameDate = 0 Then
                            tDraftPool(j).CoachCredits = SCOUTPlayer(tDraftPool(j).PID, iPickOrder(iPickInRound))
                        Else
                            tDraftPool(j).CoachCredits = SCOUTPlayer(tDraftPool(j).PID, iPickOrder(iPickInRound) + iTeamIDOffset)
                        End If

                        ' Row values are added by position, so their order has to match
                        ' dtAvailable's column order. The 23rd value (index 22) is PID, which the
                        ' PlayerOrder copy at the end reads back from DraftGrid column 22, and the
                        ' 24th is the score just computed.
                        dtAvailable.Rows.Add(tDraftPool(j).Position, tDraftPool(j).FirstName & " " & tDraftPool(j).LastName, tDraftPool(j).College, tDraftPool(j).Age, tDraftPool(j).Experience, tDraftPool(j).DisplayHeight, tDraftPool(j).Weight, tDraftPool(j).FGI, tDraftPool(j).FGJ, tDraftPool(j).FT, tDraftPool(j).Scoring, tDraftPool(j).Passing, tDraftPool(j).Handling, tDraftPool(j).OReb, tDraftPool(j).DReb, tDraftPool(j).Defender, tDraftPool(j).Block, tDraftPool(j).Steal, tDraftPool(j).DrawFoul, tDraftPool(j).Discipline, tDraftPool(j).IQ, tDraftPool(j).PositionNumber, tDraftPool(j).PID, tDraftPool(j).CoachCredits, tDraftPool(j).LastName, tDraftPool(j).Height)
                    End If
                Next i

            Else

                For i = 1 To iPoolSize

                    k = i
                    ' Computer mode lists every undrafted named player, whatever the position
                    ' checkboxes say. The score passes through up to four stages in order:
                    ' SCOUTPlayer, then patience, which can replace it, then defense and spend,
                    ' each of which can cut it to a tenth, then the cap test, which can zero it.
                    If tDraftPool(k).Drafted = False And tDraftPool(k).FirstName <> "" Then

                        TempInt = TempInt + 1
                        If League.GameDate = 0 Then
                            tDraftPool(k).CoachCredits = SCOUTPlayer(tDraftPool(k).PID, iPickOrder(iPickInRound))
                        Else
                            tDraftPool(k).CoachCredits = SCOUTPlayer(tDraftPool(k).PID, iPickOrder(iPickInRound) + iTeamIDOffset)
                        End If

                        ' Patience tiers are rounds 1-4, 5-8, and 9 and later, and only players
                        ' aged 25 or under are affected. A branch that fires sets the score from
                        ' Credits plus or minus the bonus, so the SCOUTPlayer value above is replaced for
                        ' that player. For example, Credits 300 with "very high" patience in round
                        ' 6 gives 400. "normal" patience changes nothing before round 9.
                        If iCurrentRound <= 4 Then

                            ' Patience is compared as exact lowercase strings, so any other
                            ' spelling matches no branch and leaves the SCOUTPlayer score. In
                            ' rounds 1 to 4 only "very high" (+75) and "high" (+25) act, and lower
                            ' patience carries no penalty yet.
                            If tTeamTraits(iPickOrder(iPickInRound)).Patience = "very high" Then
                                If tDraftPool(k).Age <= 25 Then
                                    tDraftPool(k).CoachCredits = tDraftPool(k).Credits + 75
                                End If
                            ElseIf tTeamTraits(iPickOrder(iPickInRound)).Patience = "high" Then
                                If tDraftPool(k).Age <= 25 Then
                                    tDraftPool(k).CoachCredits = tDraftPool(k).Credits + 25
                                End If
                            End If

                        ElseIf iCurrentRound > 4 And iCurrentRound <= 8 Then

                            ' Rounds 5 to 8 widen the spread: +100 and +50 for very high and high,
                            ' -25 and -50 for low and very low. Example: Credits 200, low
                            ' patience, age 23 gives 175. At age 26 the player keeps the
                            ' SCOUTPlayer score.
                            If tTeamTraits(iPickOrder(iPickInRound)).Patience = "very high" Then
                                If tDraftPool(k).Age <= 25 Then
                                    tDraftPool(k).CoachCredits = tDraftPool(k).Credits + 100
                                End If
                            ElseIf tTeamTraits(iPickOrder(iPickInRound)).Patience = "high" Then
                                If tDraftPool(k).Age <= 25 Then
                                    tDraftPool(k).CoachCredits = tDraftPool(k).Credits + 50
                                End If
                            ElseIf tTeamTraits(iPickOrder(iPickInRound)).Patience = "low" Then
                                If tDraftPool(k).Age <= 25 Then
                                    tDraftPool(k).CoachCredits = tDraftPool(k).Credits - 25
                                End If
                            ElseIf tTeamTraits(iPickOrder(iPickInRound)).Patience = "very low" Then
                                If tDraftPool(k).Age <= 25 Then
                                    tDraftPool(k).CoachCredits = tDraftPool(k).Credits - 50
                                End If
                            End If

                        ElseIf iCurrentRound > 8 Then

                            ' From round 9 on every tier acts, "normal" included: +150, +100, +50,
                            ' -50 and -100. A negative score is possible when Credits is below the
                            ' penalty. For example, Credits 60 with very low patience gives -40.
                            If tTeamTraits(iPickOrder(iPickInRound)).Patience = "very high" Then
                                If tDraftPool(k).Age <= 25 Then
                                    tDraftPool(k).CoachCredits = tDraftPool(k).Credits + 150
                                End If
                            ElseIf tTeamTraits(iPickOrder(iPickInRound)).Patience = "high" Then
                                If tDraftPool(k).Age <= 25 Then
                                    tDraftPool(k).CoachCredits = tDraftPool(k).Credits + 100
                                End If
                            ElseIf tTeamTraits(iPickOrder(iPickInRound)).Patience = "normal" Then
                                If tDraftPool(k).Age <= 25 Then
                                    tDraftPool(k).CoachCredits = tDraftPool(k).Credits + 50
                                End If
                            ElseIf tTeamTraits(iPickOrder(iPickInRound)).Patience = "low" Then
                                If tDraftPool(k).Age <= 25 Then
                                    tDraftPool(k).CoachCredits = tDraftPool(k).Credits - 50
                                End If
                            ElseIf tTeamTraits(iPickOrder(iPickInRound)).Patience = "very low" Then
                                If tDraftPool(k).Age <= 25 Then
                                    tDraftPool(k).CoachCredits = tDraftPool(k).Credits - 100
                                End If
                            End If

                        End If

                        ' Defense rule: for a team with DPressure 3, 4 or 5, a player whose
                        ' Defender rating is under the round's threshold keeps a tenth of his
                        ' score. It runs after patience, so it scales the patience-adjusted value:
                        ' Credits 300 + 100 = 400 becomes 40. DPressure values outside 3 to 5
                        ' change nothing.
                        If iCurrentRound <= 4 Then

                            If tTeamTraits(iPickOrder(iPickInRound)).DPressure = 5 Then
                                If tDraftPool(k).Defender < 80 Then
                                    ' Int rounds toward negative infinity, so negative scores move
                                    ' away from zero. For example, -40 becomes -4, but -25 becomes
                                    ' -3 (from -2.5).
                                    tDraftPool(k).CoachCredits = Int(tDraftPool(k).CoachCredits * 0.1R)
                                End If
                            ElseIf tTeamTraits(iPickOrder(iPickInRound)).DPressure = 4 Then
                                If tDraftPool(k).Defender < 70 Then
                                    tDraftPool(k).CoachCredits = Int(tDraftPool(k).CoachCredits * 0.1R)
                                End If
                            ElseIf tTeamTraits(iPickOrder(iPickInRound)).DPressure = 3 Then
                                If tDraftPool(k).Defender < 60 Then
                                    tDraftPool(k).CoachCredits = Int(tDraftPool(k).CoachCredits * 0.1R)
                                End If
                            End If

                        ElseIf iCurrentRound > 4 And iCurrentRound <= 8 Then

                            ' Thresholds fall as the rounds pass, so later picks accept weaker
                            ' defenders. DPressure 5 needs 80, then 75, then 65, and DPressure 4
                            ' needs 70, then 65, then 55.
                            If tTeamTraits(iPickOrder(iPickInRound)).DPressure = 5 Then
                                If tDraftPool(k).Defender < 75 Then
                                    tDraftPool(k).CoachCredits = Int(tDraftPool(k).CoachCredits * 0.1R)
                                End If
                            ElseIf tTeamTraits(iPickOrder(iPickInRound)).DPressure = 4 Then
                                If tDraftPool(k).Defender < 65 Then
                                    tDraftPool(k).CoachCredits = Int(tDraftPool(k).CoachCredits * 0.1R)
                                End If
                            ElseIf tTeamTraits(iPickOrder(iPickInRound)).DPressure = 3 Then
                                If tDraftPool(k).Defender < 55 Then
                                    tDraftPool(k).CoachCredits = Int(tDraftPool(k).CoachCredits * 0.1R)
                                End If
                            End If

                        ElseIf iCurrentRound > 8 Then

                            ' After round 8 DPressure 3 has no threshold, so only teams at 4 or 5
                            ' still filter.
                            If tTeamTraits(iPickOrder(iPickInRound)).DPressure = 5 Then
                                If tDraftPool(k).Defender < 65 Then
                                    tDraftPool(k).CoachCredits = Int(tDraftPool(k).CoachCredits * 0.1R)
                                End If
                            ElseIf tTeamTraits(iPickOrder(iPickInRound)).DPressure = 4 Then
                                If tDraftPool(k).Defender < 55 Then
                                    tDraftPool(k).CoachCredits = Int(tDraftPool(k).CoachCredits * 0.1R)
                                End If
                            End If

                        End If

                        ' The spend and cap rules apply only when GameDate is 0. For any other
                        ' GameDate, the score after the defense rule is final.
                        If League.GameDate = 0 Then

                            ' Spend rule: each round has a Contract ceiling per Spend level, and a
                            ' player strictly above it keeps a tenth of his score. The ceilings
                            ' fall round by round and reach more levels later: "low" and "very
                            ' low" from round 1, "normal" from round 4, "high" from round 6, and
                            ' "very high" never. Example: round 2, "very low", Contract 8,000,000
                            ' is above 7,000,000, so 250 becomes 25. A Contract equal to the
                            ' ceiling is kept.
                            If iCurrentRound = 1 Then
                                If tTeamTraits(iPickOrder(iPickInRound)).Spend = "low" Then
                                    If tDraftPool(k).Contract > 15000000 Then
                                        tDraftPool(k).CoachCredits = Int(tDraftPool(k).CoachCredits * 0.1R)
                                    End If
                                ElseIf tTeamTraits(iPickOrder(iPickInRound)).Spend = "very low" Then
                                    If tDraftPool(k).Contract > 10000000 Then
                                        tDraftPool(k).CoachCredits = Int(tDraftPool(k).CoachCredits * 0.1R)
                                    End If
                                End If
                            ElseIf iCurrentRound = 2 Then
                                If tTeamTraits(iPickOrder(iPickInRound)).Spend = "low" Then
                                    If tDraftPool(k).Contract > 12000000 Then
                                        tDraftPool(k).CoachCredits = Int(tDraftPool(k).CoachCredits * 0.1R)
                                    End If
                                ElseIf tTeamTraits(iPickOrder(iPickInRound)).Spend = "very low" Then
                                    If tDraftPool(k).Contract > 7000000 Then
                                        tDraftPool(k).CoachCredits = Int(tDraftPool(k).CoachCredits * 0.1R)
                                    End If
                                End If
                            ElseIf iCurrentRound = 3 Then
                                If tTeamTraits(iPickOrder(iPickInRound)).Spend = "low" Then
                                    If tDraftPool(k).Contract > 9000000 Then
                                        tDraftPool(k).CoachCredits = Int(tDraftPool(k).CoachCredits * 0.1R)
                                    End If
                                ElseIf tTeamTraits(iPickOrder(iPickInRound)).Spend = "very low" Then
                                    If tDraftPool(k).Contract > 5000000 Then
                                        tDraftPool(k).CoachCredits = Int(tDraftPool(k).CoachCredits * 0.1R)
                                    End If
                                End If
                            ElseIf iCurrentRound = 4 Then
                                If tTeamTraits(iPickOrder(iPickInRound)).Spend = "normal" Then
                                    If tDraftPool(k).Contract > 10000000 Then
                                        tDraftPool(k).CoachCredits = Int(tDraftPool(k).CoachCredits * 0.1R)
                                    End If
                                ElseIf tTeamTraits(iPickOrder(iPickInRound)).Spend = "low" Then
                                    If tDraftPool(k).Contract > 7000000 Then
                                        tDraftPool(k).CoachCredits = Int(tDraftPool(k).CoachCredits * 0.1R)
                                    End If
                                ElseIf tTeamTraits(iPickOrder(iPickInRound)).Spend = "very low" Then
                                    If tDraftPool(k).Contract > 4000000 Then
                                        tDraftPool(k).CoachCredits = Int(tDraftPool(k).CoachCredits * 0.1R)
                                    End If
                                End If
                            ElseIf iCurrentRound = 5 Then
                                If tTeamTraits(iPickOrder(iPickInRound)).Spend = "normal" Then
                                    If tDraftPool(k).Contract > 8000000 Then
                                        tDraftPool(k).CoachCredits = Int(tDraftPool(k).CoachCredits * 0.1R)
                                    End If
                                ElseIf tTeamTraits(iPickOrder(iPickInRound)).Spend = "low" Then
                                    If tDraftPool(k).Contract > 5000000 Then
                                        tDraftPool(k).CoachCredits = Int(tDraftPool(k).CoachCredits * 0.1R)
                                    End If
                                ElseIf tTeamTraits(iPickOrder(iPickInRound)).Spend = "very low" Then
                                    If tDraftPool(k).Contract > 3000000 Then
                                        tDraftPool(k).CoachCredits = Int(tDraftPool(k).CoachCredits * 0.1R)
                                    End If
                                End If
                            ElseIf iCurrentRound = 6 Then
                                If tTeamTraits(iPickOrder(iPickInRound)).Spend = "high" Then
                                    If tDraftPool(k).Contract > 10000000 Then
                                        tDraftPool(k).CoachCredits = Int(tDraftPool(k).CoachCredits * 0.1R)
                                    End If
                                ElseIf tTeamTraits(iPickOrder(iPickInRound)).Spend = "normal" Then
                                    If tDraftPool(k).Contract > 6000000 Then
                                        tDraftPool(k).CoachCredits = Int(tDraftPool(k).CoachCredits * 0.1R)
                                    End If
                                ElseIf tTeamTraits(iPickOrder(iPickInRound)).Spend = "low" Then
                                    If tDraftPool(k).Contract > 4000000 Then
                                        tDraftPool(k).CoachCredits = Int(tDraftPool(k).CoachCredits * 0.1R)
                                    End If
                                ElseIf tTeamTraits(iPickOrder(iPickInRound)).Spend = "very low" Then
                                    If tDraftPool(k).Contract > 2000000 Then
                                        tDraftPool(k).CoachCredits = Int(tDraftPool(k).CoachCredits * 0.1R)
                                    End If
                                End If
                            ElseIf iCurrentRound = 7 Then
                                If tTeamTraits(iPickOrder(iPickInRound)).Spend = "high" Then
                                    If tDraftPool(k).Contract > 8000000 Then
                                        tDraftPool(k).CoachCredits = Int(tDraftPool(k).CoachCredits * 0.1R)
                                    End If
                                ElseIf tTeamTraits(iPickOrder(iPickInRound)).Spend = "normal" Then
                                    If tDraftPool(k).Contract > 5000000 Then
                                        tDraftPool(k).CoachCredits = Int(tDraftPool(k).CoachCredits * 0.1R)
                                    End If
                                ElseIf tTeamTraits(iPickOrder(iPickInRound)).Spend = "low" Then
                                    If tDraftPool(k).Contract > 3000000 Then
                                        tDraftPool(k).CoachCredits = Int(tDraftPool(k).CoachCredits * 0.1R)
                                    End If
                                ElseIf tTeamTraits(iPickOrder(iPickInRound)).Spend = "very low" Then
                                    If tDraftPool(k).Contract > 1000000 Then
                                        tDraftPool(k).CoachCredits = Int(tDraftPool(k).CoachCredits * 0.1R)
                                    End If
                                End If
                            ElseIf iCurrentRound = 8 Then
                                If tTeamTraits(iPickOrder(iPickInRound)).Spend = "high" Then
                                    If tDraftPool(k).Contract > 6000000 Then
                                        tDraftPool(k).CoachCredits = Int(tDraftPool(k).CoachCredits * 0.1R)
                                    End If
                                ElseIf tTeamTraits(iPickOrder(iPickInRound)).Spend = "normal" Then
                                    If tDraftPool(k).Contract > 4000000 Then
                                        tDraftPool(k).CoachCredits = Int(tDraftPool(k).CoachCredits * 0.1R)
                                    End If
                                ElseIf tTeamTraits(iPickOrder(iPickInRound)).Spend = "low" Then
                                    If tDraftPool(k).Contract > 2000000 Then
                                        tDraftPool(k).CoachCredits = Int(tDraftPool(k).CoachCredits * 0.1R)
                                    End If
                                ElseIf tTeamTraits(iPickOrder(iPickInRound)).Spend = "very low" Then
                                    If tDraftPool(k).Contract > 750000 Then
                                        tDraftPool(k).CoachCredits = Int(tDraftPool(k).CoachCredits * 0.1R)
                                    End If
                                End If
                            ElseIf iCurrentRound > 8 Then
                                ' Rounds 9 and later share one set of ceilings, from 4,000,000 for
                                ' "high" down to 500,000 for "very low".
                                If tTeamTraits(iPickOrder(iPickInRound)).Spend = "high" Then
                                    If tDraftPool(k).Contract > 4000000 Then
                                        tDraftPool(k).CoachCredits = Int(tDraftPool(k).CoachCredits * 0.1R)
                                    End If
                                ElseIf tTeamTraits(iPickOrder(iPickInRound)).Spend = "normal" Then
                                    If tDraftPool(k).Contract > 3000000 Then
                                        tDraftPool(k).CoachCredits = Int(tDraftPool(k).CoachCredits * 0.1R)
                                    End If
                                ElseIf tTeamTraits(iPickOrder(iPickInRound)).Spend = "low" Then
                                    If tDraftPool(k).Contract > 1000000 Then
                                        tDraftPool(k).CoachCredits = Int(tDraftPool(k).CoachCredits * 0.1R)
                                    End If
                                ElseIf tTeamTraits(iPickOrder(iPickInRound)).Spend = "very low" Then
                                    If tDraftPool(k).Contract > 500000 Then
                                        tDraftPool(k).CoachCredits = Int(tDraftPool(k).CoachCredits * 0.1R)
                                    End If
                                End If
                            End If

                            ' Cap rule, only under FinanceModel 1 with iPickInRound above 0. It
                            ' zeroes the score instead of scaling it, so it overrides every
                            ' earlier stage. A Contract above CapStatus is zeroed in every round,
                            ' so a CapStatus at or below zero zeroes every positive Contract.
                            ' Rounds 3, 4 and 5 also cap at a quarter, a fifth and
                            ' three-twentieths of CapStatus, and rounds 6 on cap at a seventh.
                            If League.FinanceModel = 1 And iPickInRound > 0 Then
                                If tDraftPool(k).Contract > TeamList.Item(iPickOrder(iPickInRound)).CapStatus Then
                                    tDraftPool(k).CoachCredits = 0
                                ElseIf iCurrentRound >= 3 And iCurrentRound <= 5 Then
                                    If iCurrentRound = 3 Then
                                        ' Int truncates the limit before the strict comparison.
                                        ' Example: CapStatus 10,000,002 in round 3 gives
                                        ' Int(2,500,000.5) = 2,500,000, so a Contract of 2,500,001
                                        ' is zeroed and one of 2,500,000 is kept.
                                        If tDraftPool(k).Contract > Int(TeamList.Item(iPickOrder(iPickInRound)).CapStatus * 0.25R) Then
                                            tDraftPool(k).CoachCredits = 0
                                        End If
                                    ElseIf iCurrentRound = 4 Then
                                        If tDraftPool(k).Contract > Int(TeamList.Item(iPickOrder(iPickInRound)).CapStatus * 0.2R) Then
                                            tDraftPool(k).CoachCredits = 0
                                        End If
                                    ElseIf iCurrentRound = 5 Then
                                        If tDraftPool(k).Contract > Int(TeamList.Item(iPickOrder(iPickInRound)).CapStatus * 0.15R) Then
                                            tDraftPool(k).CoachCredits = 0
                                        End If
                                    End If
                                ElseIf iCurrentRound >= 6 Then
                                    ' Example: CapStatus 7,000,000 gives a limit of 1,000,000, so
                                    ' from round 6 on any larger Contract scores 0.
                                    If tDraftPool(k).Contract > Int(TeamList.Item(iPickOrder(iPickInRound)).CapStatus / 7) Then
                                        tDraftPool(k).CoachCredits = 0
                                    End If
                                End If
                            End If

                        End If

                        ' Same column layout as the hand-mode row. CoachCredits here is the final
                        ' adjusted score, and the player's pool entry keeps it after the call.
                        dtAvailable.Rows.Add(tDraftPool(k).Position, tDraftPool(k).FirstName & " " & tDraftPool(k).LastName, tDraftPool(k).College, tDraftPool(k).Age, tDraftPool(k).Experience, tDraftPool(k).DisplayHeight, tDraftPool(k).Weight, tDraftPool(k).FGI, tDraftPool(k).FGJ, tDraftPool(k).FT, tDraftPool(k).Scoring, tDraftPool(k).Passing, tDraftPool(k).Handling, tDraftPool(k).OReb, tDraftPool(k).DReb, tDraftPool(k).Defender, tDraftPool(k).Block, tDraftPool(k).Steal, tDraftPool(k).DrawFoul, tDraftPool(k).Discipline, tDraftPool(k).IQ, tDraftPool(k).PositionNumber, tDraftPool(k).PID, tDraftPool(k).CoachCredits, tDraftPool(k).LastName, tDraftPool(k).Height)

                    End If

                Next i
            End If

        End If

        ' Only indexes 1 to 1800 are cleared, so index 0 keeps its old value unless iNumListed is above
        ' zero. Entries follow the grid's current row order, so a sorted grid gives a ranked list
        ' starting at index 0.
        For i = 1 To 1800
            PlayerOrder(i) = 0
        Next i
        For i = 0 To iNumListed - 1
            ' CShort requires every PID to fit in a Short, that is, 32767 or less. DraftGrid must
            ' have at least iNumListed rows, or Item throws for the missing row index.
            PlayerOrder(i) = CShort(DraftGrid.Item(22, i).Value)
        Next i

    End Sub

    ''' <summary>
    ''' Fills every empty slot of iPickOrder(1..iNumDraftTeams) with a random team number from 1 to iNumDraftTeams that is
    ''' not already used, redrawing until a free value comes up. Slots that are already nonzero are
    ''' kept. The loop always ends because empty slots never outnumber unused values, though the
    ''' last slots may take many draws. The order labels are then rewritten.
    ''' </summary>
    Private Sub MakeRandomOrder()

        Dim i As Integer
        Dim j As Short
        Dim TempShort As Short
        Dim DoContinue As Boolean

        ' Slots are filled in index order. Each empty slot keeps drawing until it gets a value not
        ' already in any slot from 1 to iNumDraftTeams. Example with 4 teams and 3,0,0,0: slot 2
        ' rejects any draw of 3, and the slots end as a permutation of 1 to 4.
        For i = 1 To iNumDraftTeams
            Do While iPickOrder(i) = 0
                DoContinue = True
                ' Rnd returns a value in [0, 1), so Int(n * Rnd()) + 1 lies in 1 to n. With 30
                ' teams, a draw of 0.999 gives Int(29.97) + 1 = 30.
                TempShort = CShort(Int(iNumDraftTeams * Rnd()) + 1)
                ' The scan also covers the slot being filled, which is still 0 and so never
                ' matches a draw of 1 or more.
                For j = 1 To iNumDraftTeams
                    If TempShort = iPickOrder(j) Then
                        DoContinue = False
                    End If
                Next j
                If DoContinue = True Then
                    iPickOrder(i) = TempShort
                End If
            Loop
        Next i

        ' Labels are rewritten once, after the whole order is filled, so PlaceInOrder sees no
        ' empty slot up to iNumDraftTeams.
        PlaceInOrder()

    End Sub

    ''' <summary>
    ''' Writes "n. name" into the 32 order labels and hides those with no team. A label hidden
    ''' here is not shown again by this method. iPickOrder and labTeamOrders must reach index 32.
    ''' </summary>
    Private Sub PlaceInOrder()

        Dim i As Integer

        ' sTeamNames is indexed by team number, not by slot, so it needs a name for every value
        ' iPickOrder can hold. Example: iPickOrder(3) = 17 writes "3. " followed by
        ' sTeamNames(17).
        For i = 1 To 32
            If iPickOrder(i) = 0 Then
                labTeamOrders(i).Visible = False
            Else
                labTeamOrders(i).Text = i & ". " & sTeamNames(iPickOrder(i))
            End If
        Next i

    End Sub

    ''' <summary>
    ''' Extends the news ticker with the current round, but only when GameDate is 0. Entry 1 is
    ''' the welcome line. Round iCurrentRound fills entries NumTeams*(iCurrentRound-1)+2 through NumTeams*iCurrentRound+1, and the
    ''' closing line sits at TickerCount. For example, 30 teams in round 2 gives entries 32 to 61,
    ''' numbered 31 to 60, with TickerCount 62. Earlier rounds' entries stay, and the previous
    ''' closing line is overwritten by this round's first pick.
    ''' </summary>
    Private Sub AddRoundToTicker()

        If League.GameDate = 0 Then
            ' Set first because the closing line below is written at this index, one past the
            ' round's last pick entry. The ticker arrays must hold at least NumTeams times the
            ' number of rounds plus 2 entries.
            TickerCount = CShort(League.NumTeams * iCurrentRound + 2)
            TickerList1(1) = " "
            ' Entry 1 is rewritten on every call, so it always shows the current SeasonID and
            ' league name.
            TickerList2(1) = UCase("Welcome to the " & League.SeasonID & " " & League.GetLeagueName(1) & " Fantasy Draft!")
            TickerList3(1) = " "
            TickerList4(1) = " "
            Dim j As Short
            ' Both bounds pass through CShort, so NumTeams * iCurrentRound + 1 has to stay within
            ' a Short. In round 1 with 30 teams, j runs from 2 to 31.
            For j = CShort(League.NumTeams * (iCurrentRound - 1) + 2) To CShort(League.NumTeams * iCurrentRound + 1)
                TickerList1(j) = "ROUND " & iCurrentRound & ": "
                ' j - NumTeams*(iCurrentRound-1) - 1 runs from 1 to NumTeams, so iPickOrder is indexed by pick
                ' within the round. NumTeams must not exceed the size of iPickOrder.
                TickerList2(j) = (j - 1) & ". " & UCase(TeamList.Item(iPickOrder(j - League.NumTeams * (iCurrentRound - 1) - 1)).GetCityName & " " & TeamList.Item(iPickOrder(j - League.NumTeams * (iCurrentRound - 1) - 1)).GetTeamName)
                TickerList3(j) = " "
                TickerList4(j) = " "
            Next j
            TickerList1(TickerCount) = " "
            TickerList2(TickerCount) = UCase("For more info log onto www.fantasydraft.example")
            TickerList3(TickerCount) = " "
            TickerList4(TickerCount) = " "
        End If

    End Sub

    ''' <summary>
    ''' Refreshes the pick slots. Once iPickInRound has passed the last team, it starts the next round
    ''' or ends the draft. It then shows the team on the clock and calls SortPlayers.
    ''' </summary>
    Private Sub ShowDraftBoard()

        Dim i As Integer
        Dim j As Integer
        Dim k As Short
        ' Indexes 0 to 32. It only holds the reversed order while snaking, so iNumDraftTeams must
        ' not exceed 32.
        Dim TempShortArray(32) As Short

        ' Each of the 32 slots shows the team at that pick position. Empty positions hide all
        ' three controls, and filled ones make them visible again.
        For i = 1 To 32
            If iPickOrder(i) = 0 Then
                imgPickLogos(i).Visible = False
                labPickNames(i).Visible = False
                labPickColleges(i).Visible = False
            Else
                imgPickLogos(i).Visible = True
                labPickNames(i).Visible = True
                labPickColleges(i).Visible = True
                ' And binds tighter than Or, so this reads (round up to 12 with GameDate 0) or
                ' (round up to 10 with GameDate 108). For any other GameDate neither holds, and
                ' slot text and logos stay as they were. sPickedNames and sPickedColleges are
                ' indexed by team number and round.
                If iCurrentRound <= 12 And League.GameDate = 0 Or iCurrentRound <= 10 And League.GameDate = 108 Then
                    labPickNames(i).Text = sPickedNames(iPickOrder(i), iCurrentRound)
                    labPickColleges(i).Text = sPickedColleges(iPickOrder(i), iCurrentRound)
                    ' The old image is captured before the new one is set and disposed only
                    ' afterwards, so the PictureBox never holds a disposed image. Image.FromFile
                    ' keeps its file open until that image is disposed.
                    Dim OldSlotImage As System.Drawing.Image = imgPickLogos(i).Image
                    If fileExists(League.GetLogoPath() & sTeamLogoFiles(iPickOrder(i))) Then
                        imgPickLogos(i).Image = System.Drawing.Image.FromFile(League.GetLogoPath() & sTeamLogoFiles(iPickOrder(i)))
                    Else
                        imgPickLogos(i).Image = Nothing
                    End If
                    If OldSlotImage IsNot Nothing Then OldSlotImage.Dispose()
                End If
            End If
        Next i

        ' iPickInRound past iNumDraftTeams means the last pick of the round has been made.
        If iPickInRound > iNumDraftTeams Then
            PSDoevents()
            ' The reset and the advance happen before the limit test, so the test sees the new
            ' round. With GameDate 0, finishing round 12 gives round 13 and ends the draft.
            iPickInRound = 1
            iCurrentRound = iCurrentRound + 1
            If iCurrentRound > 12 And League.GameDate = 0 Or iCurrentRound > 10 And League.GameDate = 108 Then
                ' At the end of the draft every pick control is disabled, butDraftControl is
                ' enabled, and both text boxes are set to "No".
                DraftGrid.Enabled = False
                butSelectPlayer.Enabled = False
                butSuggest.Enabled = False
                butCPUPick.Enabled = False
                butSkipPick.Enabled = False
                butCPUFinish.Enabled = False
                butDraftControl.Enabled = True
                txtCPUFinish.Text = "No"
                txtIsDraftGoing.Text = "No"
            Else
                ' Only a new round within the limit adds ticker entries, and AddRoundToTicker
                ' itself does nothing unless GameDate is 0.
                AddRoundToTicker()
            End If
            ' Snake order reverses iPickOrder(1..iNumDraftTeams) after every round, so the team that picked last
            ' picks first next round. This also runs after the final round.
            If chkSnaked.CheckState = System.Windows.Forms.CheckState.Checked Then
                ' Copies slot n-j+1 into slot j through the temporary array, so no value is
                ' overwritten partway through the reversal. For example, 4,7,2,9 becomes 9,2,7,4.
                ' Slots above iNumDraftTeams are untouched.
                For j = 1 To iNumDraftTeams
                    k = CShort(iNumDraftTeams - j + 1)
                    TempShortArray(j) = iPickOrder(k)
                Next j
                For j = 1 To iNumDraftTeams
                    iPickOrder(j) = TempShortArray(j)
                Next j
            End If
        End If

        ' Skipped once the round limit is passed, which leaves the last team on display and avoids
        ' further iPickOrder(iPickInRound) lookups.
        If iCurrentRound <= 12 And League.GameDate = 0 Or iCurrentRound <= 10 And League.GameDate = 108 Then
            ' Same capture-then-dispose order as the slot logos.
            Dim OldCurrentImage As System.Drawing.Image = imgCurrentLogo.Image
            ' iPickInRound may have just been reset to 1, so after a round ends this shows the
            ' first team of the new, possibly reversed, order.
            If fileExists(League.GetLogoPath() & sTeamLogoFiles(iPickOrder(iPickInRound))) Then
                imgCurrentLogo.Image = System.Drawing.Image.FromFile(League.GetLogoPath() & sTeamLogoFiles(iPickOrder(iPickInRound)))
            Else
                imgCurrentLogo.Image = Nothing
            End If
            If OldCurrentImage IsNot Nothing Then OldCurrentImage.Dispose()
            ' At GameDate 0, TeamList is indexed by the team number directly.
            If League.GameDate = 0 Then
                lblCurrentTeam.Text = TeamList.Item(iPickOrder(iPickInRound)).GetCityName & " " & TeamList.Item(iPickOrder(iPickInRound)).GetTeamName
            Else
                ' Outside GameDate 0, the team list index is iPickOrder's value plus 32.
                lblCurrentTeam.Text = TeamList.Item(iPickOrder(iPickInRound) + 32).GetCityName & " " & TeamList.Item(iPickOrder(iPickInRound) + 32).GetTeamName
            End If
            ' Example: the fifth pick of round 3 shows "Round #3 - Pick #5".
            labCurrPickLabel.Text = "Round #" & iCurrentRound & " - Pick #" & iPickInRound
        End If
        ' Runs on every call, including the call in which the draft ends.
        SortPlayers()

    End Sub

End Class
