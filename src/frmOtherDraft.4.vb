Option Strict Off
Option Explicit On
Partial Public Class frmOtherDraft
    Inherits System.Windows.Forms.Form
    Private dof As Short

    ''' <summary>
    ''' Rebuilds the list of available players for the team on the clock, doi(doe). It scores
    ''' each player into CoachCredits and refills PlayerOrder from the grid. When dol is set for
    ''' that team, only players whose position checkbox is checked are listed, and the score is the
    ''' plain SCOUTPlayer value. Otherwise the round, patience, defense, spend and cap rules below adjust
    ''' it.
    ''' </summary>
    Private Sub ListAvailablePlayers()

        Dim TempInt As Integer
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer

        ' PlayerOrder below reads dof grid rows, so this count must not exceed the number of rows
        ' the listing loops add.
        dof = 0
        If dol(doi(doe)) Then
            For i = 1 To doh
                If dom(i).PID > 0 And dom(i).Drafted = False And dov(dom(i).PositionNumber).CheckState = System.Windows.Forms.CheckState.Checked Then
                    dof = dof + 1
                End If
            Next i
        Else
            For i = 1 To doh
                If dom(i).PID > 0 And dom(i).Drafted = False Then
                    dof = dof + 1
                End If
            Next i
        End If
        If dof > 0 Then

            TempInt = 0
            If dol(doi(doe)) = True Then

                For i = 1 To doh
                    j = i
                    If dom(j).Drafted = False And dom(j).FirstName <> "" And dov(dom(j).PositionNumber).CheckState = System.Windows.Forms.CheckState.Checked Then

                        TempInt = TempInt + 1
                        ' When GameDate is nonzero, the team id passed to SCOUTPlayer is offset by doq.
                        If League.GameDate = 0 Then
                            dom(j).CoachCredits = SCOUTPlayer(dom(j).PID, doi(doe))
                        Else
                            dom(j).CoachCredits = SCOUTPlayer(dom(j).PID, CShort(doi(doe) + doq))
                        End If

                        dow.Rows.Add(dom(j).Position, dom(j).FirstName & " " & dom(j).LastName, dom(j).College, dom(j).Age, dom(j).Experience, dom(j).DisplayHeight, dom(j).Weight, dom(j).FGI, dom(j).FGJ, dom(j).FT, dom(j).Scoring, dom(j).Passing, dom(j).Handling, dom(j).OReb, dom(j).DReb, dom(j).Defender, dom(j).Block, dom(j).Steal, dom(j).DrawFoul, dom(j).Discipline, dom(j).IQ, dom(j).PositionNumber, dom(j).PID, dom(j).CoachCredits, dom(j).LastName, dom(j).Height)
                    End If
                Next i

            Else

                For i = 1 To doh

                    k = i
                    If dom(k).Drafted = False And dom(k).FirstName <> "" Then

                        TempInt = TempInt + 1
                        If League.GameDate = 0 Then
                            dom(k).CoachCredits = SCOUTPlayer(dom(k).PID, doi(doe))
                        Else
                            dom(k).CoachCredits = SCOUTPlayer(dom(k).PID, CShort(doi(doe) + doq))
                        End If

                        ' Patience tiers are rounds 1-4, 5-8, and 9 and later, and only players
                        ' aged 25 or under are affected. A branch that fires sets the score from
                        ' Credits plus or minus the bonus, so the SCOUTPlayer value above is replaced for
                        ' that player. For example, Credits 300 with "very high" patience in round
                        ' 6 gives 400. "normal" patience changes nothing before round 9.
                        If dod <= 4 Then

                            If don(doi(doe)).Patience = "very high" Then
                                If dom(k).Age <= 25 Then
                                    dom(k).CoachCredits = dom(k).Credits + 75
                                End If
                            ElseIf don(doi(doe)).Patience = "high" Then
                                If dom(k).Age <= 25 Then
                                    dom(k).CoachCredits = dom(k).Credits + 25
                                End If
                            End If

                        ElseIf dod > 4 And dod <= 8 Then

                            If don(doi(doe)).Patience = "very high" Then
                                If dom(k).Age <= 25 Then
                                    dom(k).CoachCredits = dom(k).Credits + 100
                                End If
                            ElseIf don(doi(doe)).Patience = "high" Then
                                If dom(k).Age <= 25 Then
                                    dom(k).CoachCredits = dom(k).Credits + 50
                                End If
                            ElseIf don(doi(doe)).Patience = "low" Then
                                If dom(k).Age <= 25 Then
                                    dom(k).CoachCredits = dom(k).Credits - 25
                                End If
                            ElseIf don(doi(doe)).Patience = "very low" Then
                                If dom(k).Age <= 25 Then
                                    dom(k).CoachCredits = dom(k).Credits - 50
                                End If
                            End If

                        ElseIf dod > 8 Then

                            If don(doi(doe)).Patience = "very high" Then
                                If dom(k).Age <= 25 Then
                                    dom(k).CoachCredits = dom(k).Credits + 150
                                End If
                            ElseIf don(doi(doe)).Patience = "high" Then
                                If dom(k).Age <= 25 Then
                                    dom(k).CoachCredits = dom(k).Credits + 100
                                End If
                            ElseIf don(doi(doe)).Patience = "normal" Then
                                If dom(k).Age <= 25 Then
                                    dom(k).CoachCredits = dom(k).Credits + 50
                                End If
                            ElseIf don(doi(doe)).Patience = "low" Then
                                If dom(k).Age <= 25 Then
                                    dom(k).CoachCredits = dom(k).Credits - 50
                                End If
                            ElseIf don(doi(doe)).Patience = "very low" Then
                                If dom(k).Age <= 25 Then
                                    dom(k).CoachCredits = dom(k).Credits - 100
                                End If
                            End If

                        End If

                        ' A player whose Defender rating is below the threshold for the team's
                        ' DPressure keeps a tenth of his score, truncated by Int. For example, 437
                        ' becomes 43, and any score under 10 becomes 0. Thresholds fall by round.
                        ' DPressure 3 has no effect from round 9, and values below 3 never cut.
                        If dod <= 4 Then

                            If don(doi(doe)).DPressure = 5 Then
                                If dom(k).Defender < 80 Then
                                    dom(k).CoachCredits = Int(dom(k).CoachCredits * 0.1R)
                                End If
                            ElseIf don(doi(doe)).DPressure = 4 Then
                                If dom(k).Defender < 70 Then
                                    dom(k).CoachCredits = Int(dom(k).CoachCredits * 0.1R)
                                End If
                            ElseIf don(doi(doe)).DPressure = 3 Then
                                If dom(k).Defender < 60 Then
                                    dom(k).CoachCredits = Int(dom(k).CoachCredits * 0.1R)
                                End If
                            End If

                        ElseIf dod > 4 And dod <= 8 Then

                            If don(doi(doe)).DPressure = 5 Then
                                If dom(k).Defender < 75 Then
                                    dom(k).CoachCredits = Int(dom(k).CoachCredits * 0.1R)
                                End If
                            ElseIf don(doi(doe)).DPressure = 4 Then
                                If dom(k).Defender < 65 Then
                                    dom(k).CoachCredits = Int(dom(k).CoachCredits * 0.1R)
                                End If
                            ElseIf don(doi(doe)).DPressure = 3 Then
                                If dom(k).Defender < 55 Then
                                    dom(k).CoachCredits = Int(dom(k).CoachCredits * 0.1R)
                                End If
                            End If

                        ElseIf dod > 8 Then

                            If don(doi(doe)).DPressure = 5 Then
                                If dom(k).Defender < 65 Then
                                    dom(k).CoachCredits = Int(dom(k).CoachCredits * 0.1R)
                                End If
                            ElseIf don(doi(doe)).DPressure = 4 Then
                                If dom(k).Defender < 55 Then
                                    dom(k).CoachCredits = Int(dom(k).CoachCredits * 0.1R)
                                End If
                            End If

                        End If

                        ' Spend and cap rules apply only while GameDate is 0. Each round has a
                        ' contract ceiling per Spend level, and the ceilings shrink as rounds go
                        ' on. "normal" is first limited in round 4 and "high" in round 6. This cut
                        ' stacks with the defense cut, so a player hit by both keeps roughly a
                        ' hundredth.
                        If League.GameDate = 0 Then

                            If dod = 1 Then
                                If don(doi(doe)).Spend = "low" Then
                                    If dom(k).Contract > 15000000 Then
                                        dom(k).CoachCredits = Int(dom(k).CoachCredits * 0.1R)
                                    End If
                                ElseIf don(doi(doe)).Spend = "very low" Then
                                    If dom(k).Contract > 10000000 Then
                                        dom(k).CoachCredits = Int(dom(k).CoachCredits * 0.1R)
                                    End If
                                End If
                            ElseIf dod = 2 Then
                                If don(doi(doe)).Spend = "low" Then
                                    If dom(k).Contract > 12000000 Then
                                        dom(k).CoachCredits = Int(dom(k).CoachCredits * 0.1R)
                                    End If
                                ElseIf don(doi(doe)).Spend = "very low" Then
                                    If dom(k).Contract > 7000000 Then
                                        dom(k).CoachCredits = Int(dom(k).CoachCredits * 0.1R)
                                    End If
                                End If
                            ElseIf dod = 3 Then
                                If don(doi(doe)).Spend = "low" Then
                                    If dom(k).Contract > 9000000 Then
                                        dom(k).CoachCredits = Int(dom(k).CoachCredits * 0.1R)
                                    End If
                                ElseIf don(doi(doe)).Spend = "very low" Then
                                    If dom(k).Contract > 5000000 Then
                                        dom(k).CoachCredits = Int(dom(k).CoachCredits * 0.1R)
                                    End If
                                End If
                            ElseIf dod = 4 Then
                                If don(doi(doe)).Spend = "normal" Then
                                    If dom(k).Contract > 10000000 Then
                                        dom(k).CoachCredits = Int(dom(k).CoachCredits * 0.1R)
                                    End If
                                ElseIf don(doi(doe)).Spend = "low" Then
                                    If dom(k).Contract > 7000000 Then
                                        dom(k).CoachCredits = Int(dom(k).CoachCredits * 0.1R)
                                    End If
                                ElseIf don(doi(doe)).Spend = "very low" Then
                                    If dom(k).Contract > 4000000 Then
                                        dom(k).CoachCredits = Int(dom(k).CoachCredits * 0.1R)
                                    End If
                                End If
                            ElseIf dod = 5 Then
                                If don(doi(doe)).Spend = "normal" Then
                                    If dom(k).Contract > 8000000 Then
                                        dom(k).CoachCredits = Int(dom(k).CoachCredits * 0.1R)
                                    End If
                                ElseIf don(doi(doe)).Spend = "low" Then
                                    If dom(k).Contract > 5000000 Then
                                        dom(k).CoachCredits = Int(dom(k).CoachCredits * 0.1R)
                                    End If
                                ElseIf don(doi(doe)).Spend = "very low" Then
                                    If dom(k).Contract > 3000000 Then
                                        dom(k).CoachCredits = Int(dom(k).CoachCredits * 0.1R)
                                    End If
                                End If
                            ElseIf dod = 6 Then
                                If don(doi(doe)).Spend = "high" Then
                                    If dom(k).Contract > 10000000 Then
                                        dom(k).CoachCredits = Int(dom(k).CoachCredits * 0.1R)
                                    End If
                                ElseIf don(doi(doe)).Spend = "normal" Then
                                    If dom(k).Contract > 6000000 Then
                                        dom(k).CoachCredits = Int(dom(k).CoachCredits * 0.1R)
                                    End If
                                ElseIf don(doi(doe)).Spend = "low" Then
                                    If dom(k).Contract > 4000000 Then
                                        dom(k).CoachCredits = Int(dom(k).CoachCredits * 0.1R)
                                    End If
                                ElseIf don(doi(doe)).Spend = "very low" Then
                                    If dom(k).Contract > 2000000 Then
                                        dom(k).CoachCredits = Int(dom(k).CoachCredits * 0.1R)
                                    End If
                                End If
                            ElseIf dod = 7 Then
                                If don(doi(doe)).Spend = "high" Then
                                    If dom(k).Contract > 8000000 Then
                                        dom(k).CoachCredits = Int(dom(k).CoachCredits * 0.1R)
                                    End If
                                ElseIf don(doi(doe)).Spend = "normal" Then
                                    If dom(k).Contract > 5000000 Then
                                        dom(k).CoachCredits = Int(dom(k).CoachCredits * 0.1R)
                                    End If
                                ElseIf don(doi(doe)).Spend = "low" Then
                                    If dom(k).Contract > 3000000 Then
                                        dom(k).CoachCredits = Int(dom(k).CoachCredits * 0.1R)
                                    End If
                                ElseIf don(doi(doe)).Spend = "very low" Then
                                    If dom(k).Contract > 1000000 Then
                                        dom(k).CoachCredits = Int(dom(k).CoachCredits * 0.1R)
                                    End If
                                End If
                            ElseIf dod = 8 Then
                                If don(doi(doe)).Spend = "high" Then
                                    If dom(k).Contract > 6000000 Then
                                        dom(k).CoachCredits = Int(dom(k).CoachCredits * 0.1R)
                                    End If
                                ElseIf don(doi(doe)).Spend = "normal" Then
                                    If dom(k).Contract > 4000000 Then
                                        dom(k).CoachCredits = Int(dom(k).CoachCredits * 0.1R)
                                    End If
                                ElseIf don(doi(doe)).Spend = "low" Then
                                    If dom(k).Contract > 2000000 Then
                                        dom(k).CoachCredits = Int(dom(k).CoachCredits * 0.1R)
                                    End If
                                ElseIf don(doi(doe)).Spend = "very low" Then
                                    If dom(k).Contract > 750000 Then
                                        dom(k).CoachCredits = Int(dom(k).CoachCredits * 0.1R)
                                    End If
                                End If
                            ElseIf dod > 8 Then
                                If don(doi(doe)).Spend = "high" Then
                                    If dom(k).Contract > 4000000 Then
                                        dom(k).CoachCredits = Int(dom(k).CoachCredits * 0.1R)
                                    End If
                                ElseIf don(doi(doe)).Spend = "normal" Then
                                    If dom(k).Contract > 3000000 Then
                                        dom(k).CoachCredits = Int(dom(k).CoachCredits * 0.1R)
                                    End If
                                ElseIf don(doi(doe)).Spend = "low" Then
                                    If dom(k).Contract > 1000000 Then
                                        dom(k).CoachCredits = Int(dom(k).CoachCredits * 0.1R)
                                    End If
                                ElseIf don(doi(doe)).Spend = "very low" Then
                                    If dom(k).Contract > 500000 Then
                                        dom(k).CoachCredits = Int(dom(k).CoachCredits * 0.1R)
                                    End If
                                End If
                            End If

                            ' The cap room check runs only when FinanceModel is 1. A contract
                            ' above the whole CapStatus zeroes the score in any round. Rounds 3, 4
                            ' and 5 also zero contracts above 25%, 20% and 15% of CapStatus. From
                            ' round 6 the limit is a seventh; for example, CapStatus 21,000,000
                            ' allows 3,000,000. Rounds 1 and 2 use only the full-cap test.
                            If League.FinanceModel = 1 And doe > 0 Then
                                If dom(k).Contract > TeamList.Item(doi(doe)).CapStatus Then
                                    dom(k).CoachCredits = 0
                                ElseIf dod >= 3 And dod <= 5 Then
                                    If dod = 3 Then
                                        If dom(k).Contract > Int(TeamList.Item(doi(doe)).CapStatus * 0.25R) Then
                                            dom(k).CoachCredits = 0
                                        End If
                                    ElseIf dod = 4 Then
                                        If dom(k).Contract > Int(TeamList.Item(doi(doe)).CapStatus * 0.2R) Then
                                            dom(k).CoachCredits = 0
                                        End If
                                    ElseIf dod = 5 Then
                                        If dom(k).Contract > Int(TeamList.Item(doi(doe)).CapStatus * 0.15R) Then
                                            dom(k).CoachCredits = 0
                                        End If
                                    End If
                                ElseIf dod >= 6 Then
                                    If dom(k).Contract > Int(TeamList.Item(doi(doe)).CapStatus / 7) Then
                                        dom(k).CoachCredits = 0
                                    End If
                                End If
                            End If

                        End If

                        ' Column order matters. PlayerOrder below reads column 22, which is PID in
                        ' this row layout, and column 23 carries the score.
                        dow.Rows.Add(dom(k).Position, dom(k).FirstName & " " & dom(k).LastName, dom(k).College, dom(k).Age, dom(k).Experience, dom(k).DisplayHeight, dom(k).Weight, dom(k).FGI, dom(k).FGJ, dom(k).FT, dom(k).Scoring, dom(k).Passing, dom(k).Handling, dom(k).OReb, dom(k).DReb, dom(k).Defender, dom(k).Block, dom(k).Steal, dom(k).DrawFoul, dom(k).Discipline, dom(k).IQ, dom(k).PositionNumber, dom(k).PID, dom(k).CoachCredits, dom(k).LastName, dom(k).Height)

                    End If

                Next i
            End If

        End If

        ' Only indexes 1 to 1800 are cleared, so index 0 keeps its old value unless dof is above
        ' zero. Entries follow the grid's current row order, so a sorted grid gives a ranked list
        ' starting at index 0.
        For i = 1 To 1800
            PlayerOrder(i) = 0
        Next i
        For i = 0 To dof - 1
            PlayerOrder(i) = CShort(DraftGrid.Item(22, i).Value)
        Next i

    End Sub

    ''' <summary>
    ''' Fills every empty slot of doi(1..dog) with a random team number from 1 to dog that is
    ''' not already used, redrawing until a free value comes up. Slots that are already nonzero are
    ''' kept. The loop always ends because empty slots never outnumber unused values, though the
    ''' last slots may take many draws. The order labels are then rewritten.
    ''' </summary>
    Private Sub MakeRandomOrder()

        Dim i As Integer
        Dim j As Short
        Dim TempShort As Short
        Dim DoContinue As Boolean

        For i = 1 To dog
            Do While doi(i) = 0
                DoContinue = True
                TempShort = CShort(Int(dog * Rnd()) + 1)
                For j = 1 To dog
                    If TempShort = doi(j) Then
                        DoContinue = False
                    End If
                Next j
                If DoContinue = True Then
                    doi(i) = TempShort
                End If
            Loop
        Next i

        PlaceInOrder()

    End Sub

    ''' <summary>
    ''' Writes "n. name" into the 32 order labels and hides those with no team. A label hidden
    ''' here is not shown again by this method. doi and dou must reach index 32.
    ''' </summary>
    Private Sub PlaceInOrder()

        Dim i As Integer

        For i = 1 To 32
            If doi(i) = 0 Then
                dou(i).Visible = False
            Else
                dou(i).Text = i & ". " & doj(doi(i))
            End If
        Next i

    End Sub

    ''' <summary>
    ''' Extends the news ticker with the current round, but only when GameDate is 0. Entry 1 is
    ''' the welcome line. Round dod fills entries NumTeams*(dod-1)+2 through NumTeams*dod+1, and the
    ''' closing line sits at TickerCount. For example, 30 teams in round 2 gives entries 32 to 61,
    ''' numbered 31 to 60, with TickerCount 62. Earlier rounds' entries stay, and the previous
    ''' closing line is overwritten by this round's first pick.
    ''' </summary>
    Private Sub AddRoundToTicker()

        If League.GameDate = 0 Then
            TickerCount = CShort(League.NumTeams * dod + 2)
            TickerList1(1) = " "
            TickerList2(1) = UCase("Welcome to the " & League.SeasonID & " " & League.GetLeagueName(1) & " Fantasy Draft!")
            TickerList3(1) = " "
            TickerList4(1) = " "
            Dim j As Short
            For j = CShort(League.NumTeams * (dod - 1) + 2) To CShort(League.NumTeams * dod + 1)
                TickerList1(j) = "ROUND " & dod & ": "
                ' j - NumTeams*(dod-1) - 1 runs from 1 to NumTeams, so doi is indexed by pick
                ' within the round. NumTeams must not exceed the size of doi.
                TickerList2(j) = (j - 1) & ". " & UCase(TeamList.Item(doi(j - League.NumTeams * (dod - 1) - 1)).GetCityName & " " & TeamList.Item(doi(j - League.NumTeams * (dod - 1) - 1)).GetTeamName)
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
    ''' Refreshes the pick slots. Once doe has passed the last team, it starts the next round
    ''' or ends the draft. It then shows the team on the clock and calls SortPlayers.
    ''' </summary>
    Private Sub ShowDraftBoard()

        Dim i As Integer
        Dim j As Integer
        Dim k As Short
        Dim TempShortArray(32) As Short

        For i = 1 To 32
            If doi(i) = 0 Then
                dor(i).Visible = False
                dos(i).Visible = False
                dot(i).Visible = False
            Else
                dor(i).Visible = True
                dos(i).Visible = True
                dot(i).Visible = True
                ' And binds tighter than Or, so this is true for rounds up to 12 when GameDate is
                ' 0, up to 10 when it is 108, and false for any other GameDate. The slots are
                ' filled before the round advances below, so on the call that closes a round they
                ' still show that round.
                If dod <= 12 And League.GameDate = 0 Or dod <= 10 And League.GameDate = 108 Then
                    dos(i).Text = BA0AA(doi(i), dod)
                    dot(i).Text = CA0A1(doi(i), dod)
                    Dim OldSlotImage As System.Drawing.Image = dor(i).Image
                    If fileExists(League.GetLogoPath() & dok(doi(i))) Then
                        dor(i).Image = System.Drawing.Image.FromFile(League.GetLogoPath() & dok(doi(i)))
                    Else
                        dor(i).Image = Nothing
                    End If
                    If OldSlotImage IsNot Nothing Then OldSlotImage.Dispose()
                End If
            End If
        Next i

        ' doe past dog means the last pick of the round has been made.
        If doe > dog Then
            PSDoevents()
            doe = 1
            dod = dod + 1
            If dod > 12 And League.GameDate = 0 Or dod > 10 And League.GameDate = 108 Then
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
                AddRoundToTicker()
            End If
            ' Snake order reverses doi(1..dog) after every round, so the team that picked last
            ' picks first next round. This also runs after the final round.
            If chkSnaked.CheckState = System.Windows.Forms.CheckState.Checked Then
                For j = 1 To dog
                    k = CShort(dog - j + 1)
                    TempShortArray(j) = doi(k)
                Next j
                For j = 1 To dog
                    doi(j) = TempShortArray(j)
                Next j
            End If
        End If

        ' Skipped once the round limit is passed, which leaves the last team on display and avoids
        ' further doi(doe) lookups.
        If dod <= 12 And League.GameDate = 0 Or dod <= 10 And League.GameDate = 108 Then
            Dim OldCurrentImage As System.Drawing.Image = imgCurrentLogo.Image
            If fileExists(League.GetLogoPath() & dok(doi(doe))) Then
                imgCurrentLogo.Image = System.Drawing.Image.FromFile(League.GetLogoPath() & dok(doi(doe)))
            Else
                imgCurrentLogo.Image = Nothing
            End If
            If OldCurrentImage IsNot Nothing Then OldCurrentImage.Dispose()
            If League.GameDate = 0 Then
                lblCurrentTeam.Text = TeamList.Item(doi(doe)).GetCityName & " " & TeamList.Item(doi(doe)).GetTeamName
            Else
                ' Outside GameDate 0, the team list index is doi's value plus 32.
                lblCurrentTeam.Text = TeamList.Item(doi(doe) + 32).GetCityName & " " & TeamList.Item(doi(doe) + 32).GetTeamName
            End If
            labCurrPickLabel.Text = "Round #" & dod & " - Pick #" & doe
        End If
        SortPlayers()

    End Sub

End Class
