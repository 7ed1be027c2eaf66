' Decides whether the computer-run team chosen in cmbTeam2 accepts a trade built by the user,
' where Team1TradeGrid holds what that team would receive and Team2TradeGrid what it would give
' up. AcceptOffer runs a fixed chain of vetoes that share the ContOK flag: value ratio, franchise
' players, gap between best assets, key players near the draft cutoff, positional depth, then each
' incoming contract. Most stages run only while ContOK is still True, and each refusal shows a
' "Reply :" message box. CheckMidLevelException can overturn a contract refusal at the last stage.
' On acceptance ResetTrade calls butTradePlayers_Click, which carries out the trade, while an
' offer made by the computer itself skips every check.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Public Class frmTrades
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The grids are read by column: 0 a position code, 1 the name shown in a refusal, 2 an amount
    ''' held as text, 3 a player ID, 4 a number capped per score band, and 5 the score behind every
    ''' value threshold.
    ''' </summary>
    Private Sub AcceptOffer()
        Dim ContOK As Boolean
        Dim FranchiseTrade1, FranchiseTrade2 As Boolean
        Dim z As Short
        Dim TradeIdx As Short
        Dim counter As Short
        Dim DraftLimit As Boolean
        Dim GoodPlayerTrade1, GoodPlayerTrade2 As Boolean
        Dim DepthPos As Short
        Dim DepthOK As Boolean

        ' ContOK starts True, so when the computer's own offer is taken in the outer Else it is
        ' accepted without any test.
        ContOK = True

        ' "N" marks an offer proposed by the user, and only that case is judged; any other value
        ' is the computer's offer being accepted.
        If txtCPUOffer.Text = "N" Then
            ' Both totals must be present and not "0" before a ratio is taken; otherwise the
            ' matching Else refuses without a reply.
            If txtTeam1Value.Text <> "" And txtTeam2Value.Text <> "" And txtTeam1Value.Text <> "0" And txtTeam2Value.Text <> "0" Then
                ' The ratio is what the computer team receives over what it gives, and at 1 or
                ' above no band matches. For example, 85/100 = 0.85 falls in the first band,
                ' 70/100 = 0.70 in the third, and 45/100 in the last.
                If Val(txtTeam1Value.Text) / Val(txtTeam2Value.Text) < 1 And Val(txtTeam1Value.Text) / Val(txtTeam2Value.Text) >= 0.85 Then
                    ContOK = False
                    MsgBox("Reply : That's not quite enough value in the deal.")
                ElseIf Val(txtTeam1Value.Text) / Val(txtTeam2Value.Text) < 0.85 And Val(txtTeam1Value.Text) / Val(txtTeam2Value.Text) >= 0.75 Then
                    ContOK = False
                    MsgBox("Reply : We need considerably more in return.")
                ElseIf Val(txtTeam1Value.Text) / Val(txtTeam2Value.Text) < 0.75 And Val(txtTeam1Value.Text) / Val(txtTeam2Value.Text) >= 0.65 Then
                    ContOK = False
                    MsgBox("Reply : We're very far apart on a deal here.")
                ElseIf Val(txtTeam1Value.Text) / Val(txtTeam2Value.Text) < 0.65 And Val(txtTeam1Value.Text) / Val(txtTeam2Value.Text) >= 0.5 Then
                    ContOK = False
                    MsgBox("Reply : You're kidding, right?.")
                ElseIf Val(txtTeam1Value.Text) / Val(txtTeam2Value.Text) < 0.5 Then
                    ContOK = False
                    MsgBox("Reply : Talk to me when you have a real offer to make.")
                End If
                ' Any row scoring above 130 counts as a franchise player for its side. These scans
                ' are not gated by ContOK, so a second reply can follow a value refusal.
                FranchiseTrade1 = False
                FranchiseTrade2 = False
                For z = 0 To Team1TradeGrid.RowCount - 1
                    If Team1TradeGrid.Item(5, z).Value > 130 Then
                        FranchiseTrade1 = True
                    End If
                Next z
                For z = 0 To Team2TradeGrid.RowCount - 1
                    If Team2TradeGrid.Item(5, z).Value > 130 Then
                        FranchiseTrade2 = True
                    End If
                Next z
                If FranchiseTrade2 = True And FranchiseTrade1 = False Then
                    ' Giving up a franchise player without receiving one passes only when GameDate
                    ' is past 234 and the team's WinPct is below 400; every other case refuses.
                    If League.GameDate > 234 Then
                        If TeamList(cmbTeam2.SelectedValue).WinPct < 400 Then

                        Else
                            ContOK = False
                            MsgBox("Reply : You think we're going to give up a franchise player without getting one in return?")
                        End If
                    Else
                        ContOK = False
                        MsgBox("Reply : You think we're going to give up a franchise player without getting one in return?")
                    End If
                End If
                If ContOK = True Then
                    ' MaxRank1 and MaxRank2 become the highest column 5 score on each side,
                    ' starting from 0, so an empty grid gives 0.
                    Dim MaxRank1, MaxRank2 As Short
                    MaxRank1 = 0
                    MaxRank2 = 0
                    For z = 0 To Team1TradeGrid.RowCount - 1
                        If Team1TradeGrid.Item(5, z).Value > MaxRank1 Then
                            MaxRank1 = Team1TradeGrid.Item(5, z).Value
                        End If
                    Next z
                    For z = 0 To Team2TradeGrid.RowCount - 1
                        If Team2TradeGrid.Item(5, z).Value > MaxRank2 Then
                            MaxRank2 = Team2TradeGrid.Item(5, z).Value
                        End If
                    Next z
                    ' And binds tighter than Or, so the trade is refused when the best outgoing
                    ' score is at least 70 and beats the best incoming by 10 or more, or when the
                    ' gap is 25 or more at any level. For example, 75 against 64 refuses (gap 11),
                    ' 60 against 40 passes (gap 20), and 50 against 20 refuses (gap 30).
                    If MaxRank2 >= 70 And MaxRank2 - MaxRank1 >= 10 Or MaxRank2 - MaxRank1 >= 25 Then
                        ContOK = False
                        MsgBox("Reply : You've at least got to come close to matching the best thing from our side of the deal if you want a trade.")
                    End If
                End If
                If ContOK = True Then
                    DraftLimit = False
                    ' DraftLimit is set from DraftRank. Up to GameDate 194 the cutoff is half the
                    ' league; later it is Int(NumTeams * 0.74). With 30 teams that means rank 15
                    ' or more early, then rank above 22.
                    If League.GameDate <= 194 Then
                        If TeamList(cmbTeam2.SelectedValue).DraftRank >= League.NumTeams / 2 Then DraftLimit = True
                    Else
                        If TeamList(cmbTeam2.SelectedValue).DraftRank > Int(League.NumTeams * 0.74) Then DraftLimit = True
                    End If
                    If DraftLimit = True Then
                        FranchiseTrade1 = False
                        FranchiseTrade2 = False
                        For z = 0 To Team1TradeGrid.RowCount - 1
                            ' Only IDs from 1 to 9999 are looked up in PlayerList, and other
                            ' column 3 values are passed over. Credits of 1950 or more mark a key
                            ' player, reusing the two franchise flags.
                            If Team1TradeGrid.Item(3, z).Value > 0 And Team1TradeGrid.Item(3, z).Value < 10000 Then
                                If PlayerList(Team1TradeGrid.Item(3, z).Value).Credits >= 1950 Then
                                    FranchiseTrade1 = True
                                End If
                            End If
                        Next z
                        For z = 0 To Team2TradeGrid.RowCount - 1
                            If Team2TradeGrid.Item(3, z).Value > 0 And Team2TradeGrid.Item(3, z).Value < 10000 Then
                                If PlayerList(Team2TradeGrid.Item(3, z).Value).Credits >= 1950 Then
                                    FranchiseTrade2 = True
                                End If
                            End If
                        Next z
                        If FranchiseTrade2 = True And FranchiseTrade1 = False Then
                            ContOK = False
                            MsgBox("Reply : Sorry, we like our chances of making a run this season and aren't willing to give up a key player without getting one back.")
                        End If
                    End If
                End If


                ' For each outgoing player, the code checks whether his ID sits in slots 1 to 5 of
                ' GetDepthChart and, if so, demands cover at that slot. DepthPos keeps the last
                ' slot that matched.
                If ContOK = True Then
                    'check depth
                    For z = 0 To Team2TradeGrid.RowCount - 1
                        DepthOK = False
                        ' GoodPlayerTrade1 is reset for each outgoing row and turns True once
                        ' cover is found, either on the remaining roster or among incoming
                        ' players.
                        GoodPlayerTrade1 = False
                        counter = 1
                        Do While counter <= 5
                            If Team2TradeGrid.Item(3, z).Value = TeamList(cmbTeam2.SelectedValue).GetDepthChart(counter) Then
                                DepthOK = True
                                DepthPos = counter
                            End If
                            counter = counter + 1
                        Loop
                        If DepthOK = True Then
                            'loop through team strings this is depthchart for this position.
                            For counter = 1 To TeamList(cmbTeam2.SelectedValue).NumPlayers
                                ' A roster player flagged for the slot's position counts as cover
                                ' only if he is not himself listed in Team2TradeGrid.
                                If PlayerList(TeamList(cmbTeam2.SelectedValue).GetCurrentPlayers(counter)).DepthPG And DepthPos = 1 Or PlayerList(TeamList(cmbTeam2.SelectedValue).GetCurrentPlayers(counter)).DepthSG And DepthPos = 2 Or PlayerList(TeamList(cmbTeam2.SelectedValue).GetCurrentPlayers(counter)).DepthSF And DepthPos = 3 Or PlayerList(TeamList(cmbTeam2.SelectedValue).GetCurrentPlayers(counter)).DepthPF And DepthPos = 4 Or PlayerList(TeamList(cmbTeam2.SelectedValue).GetCurrentPlayers(counter)).DepthC And DepthPos = 5 Then
                                    'check if trading.
                                    GoodPlayerTrade2 = False
                                    For TradeIdx = 0 To Team2TradeGrid.RowCount - 1
                                        If Team2TradeGrid.Item(3, TradeIdx).Value = PlayerList(TeamList(cmbTeam2.SelectedValue).GetCurrentPlayers(counter)).PlayerID Then
                                            GoodPlayerTrade2 = True
                                        End If
                                    Next TradeIdx
                                    If GoodPlayerTrade2 = False Then
                                        Dim PVal As Short
                                        PVal = PlayerList(TeamList(cmbTeam2.SelectedValue).GetCurrentPlayers(counter)).Credits
                                        ' Credits map to Int(Credits^0.75 / 21), and reaching 10
                                        ' takes about 1248 Credits. For example, 1500 gives 241.0
                                        ' / 21 = 11, which is enough, while 1000 gives 177.8 / 21
                                        ' = 8, which is not.
                                        PVal = VB.Int(PVal ^ 0.75 / 21)
                                        If PVal >= 10 Then
                                            GoodPlayerTrade1 = True
                                        End If

                                    End If
                                End If
                            Next counter
                            'ok, so depth is OK. If Depth is OK, check to see if we have a good enough replacement.
                            If DepthPos = 1 Then
                                ' An incoming player at the same position code with a score of 10
                                ' or more also counts as cover. Rows with an empty column 2 are
                                ' ignored.
                                For counter = 0 To Team1TradeGrid.RowCount - 1
                                    'check if trading.
                                    If Team1TradeGrid.Item(2, counter).Value <> "" Then
                                        If Team1TradeGrid.Item(0, counter).Value = "PG" Then
                                            If Team1TradeGrid.Item(5, counter).Value >= 10 Then
                                                GoodPlayerTrade1 = True
                                            End If
                                        End If
                                    End If

                                Next counter
                                ' Without cover from either source the slot's position is named in
                                ' the refusal.
                                If GoodPlayerTrade1 = False Then
                                    ContOK = False
                                    MsgBox("Reply : This trade would make us too weak at PG.")
                                End If
                            ElseIf DepthPos = 2 Then
                                For counter = 0 To Team1TradeGrid.RowCount - 1
                                    'check if trading.
                                    If Team1TradeGrid.Item(2, counter).Value <> "" Then
                                        If Team1TradeGrid.Item(0, counter).Value = "SG" Then
                                            If Team1TradeGrid.Item(5, counter).Value >= 10 Then
                                                GoodPlayerTrade1 = True
                                            End If
                                        End If
                                    End If

                                Next counter
                                If GoodPlayerTrade1 = False Then
                                    ContOK = False
                                    MsgBox("Reply : This trade would make us too weak at SG.")
                                End If
                            ElseIf DepthPos = 3 Then
                                For counter = 0 To Team1TradeGrid.RowCount - 1
                                    'check if trading.
                                    If Team1TradeGrid.Item(2, counter).Value <> "" Then
                                        If Team1TradeGrid.Item(0, counter).Value = "SF" Then
                                            If Team1TradeGrid.Item(5, counter).Value >= 10 Then
                                                GoodPlayerTrade1 = True
                                            End If
                                        End If
                                    End If

                                Next counter
                                If GoodPlayerTrade1 = False Then
                                    ContOK = False
                                    MsgBox("Reply : This trade would make us too weak at SF.")
                                End If
                            ElseIf DepthPos = 4 Then
                                For counter = 0 To Team1TradeGrid.RowCount - 1
                                    'check if trading.
                                    If Team1TradeGrid.Item(2, counter).Value <> "" Then
                                        If Team1TradeGrid.Item(0, counter).Value = "PF" Then
                                            If Team1TradeGrid.Item(5, counter).Value >= 10 Then
                                                GoodPlayerTrade1 = True
                                            End If
                                        End If
                                    End If

                                Next counter
                                If GoodPlayerTrade1 = False Then
                                    ContOK = False
                                    MsgBox("Reply : This trade would make us too weak at PF.")
                                End If
                            ElseIf DepthPos = 5 Then
                                For counter = 0 To Team1TradeGrid.RowCount - 1
                                    'check if trading.
                                    If Team1TradeGrid.Item(2, counter).Value <> "" Then
                                        If Team1TradeGrid.Item(0, counter).Value = "C" Then
                                            If Team1TradeGrid.Item(5, counter).Value >= 10 Then
                                                GoodPlayerTrade1 = True
                                            End If
                                        End If
                                    End If

                                Next counter
                                If GoodPlayerTrade1 = False Then
                                    ContOK = False
                                    MsgBox("Reply : This trade would make us too weak at C.")
                                End If
                            End If
                        End If
                    Next z
                End If

                ' Each incoming row with a column 2 amount and an ID below 10000 has its column 4
                ' number limited by its score band. Scores above 90 match no band and so have no
                ' limit.
                If ContOK = True Then
                    For z = 0 To Team1TradeGrid.RowCount - 1
                        If Team1TradeGrid.Item(2, z).Value <> "" And Team1TradeGrid.Item(3, z).Value < 10000 Then
                            ' Scores from 55 to 90 allow up to 5. Beyond that, only a score of 65
                            ' or more with Age 28 or under passes.
                            If Team1TradeGrid.Item(5, z).Value >= 55 And Team1TradeGrid.Item(5, z).Value <= 90 Then
                                If Team1TradeGrid.Item(4, z).Value > 5 Then
                                    If Team1TradeGrid.Item(5, z).Value >= 65 Then
                                        If PlayerList(Team1TradeGrid.Item(3, z).Value).Age > 28 Then
                                            ContOK = False
                                        End If
                                    Else
                                        ContOK = False
                                    End If
                                End If
                            ElseIf Team1TradeGrid.Item(5, z).Value >= 35 And Team1TradeGrid.Item(5, z).Value <= 54 Then
                                ' Scores from 35 to 54 allow up to 3.
                                If Team1TradeGrid.Item(4, z).Value > 3 Then
                                    ContOK = False
                                End If
                            ElseIf Team1TradeGrid.Item(5, z).Value >= 10 And Team1TradeGrid.Item(5, z).Value <= 34 Then
                                ' While GameDate is 46 or less, a team with CapStatus above 0
                                ' refuses any incoming player scoring below 35. Otherwise, scores
                                ' from 10 to 34 allow up to 2.
                                If League.GameDate <= 46 Then
                                    If TeamList(cmbTeam2.SelectedValue).CapStatus > 0 Then
                                        ContOK = False
                                    Else
                                        If Team1TradeGrid.Item(4, z).Value > 2 Then ContOK = False
                                    End If
                                Else
                                    If Team1TradeGrid.Item(4, z).Value > 2 Then ContOK = False
                                End If
                            ElseIf Team1TradeGrid.Item(5, z).Value < 10 Then
                                If League.GameDate <= 46 Then
                                    If TeamList(cmbTeam2.SelectedValue).CapStatus > 0 Then
                                        ContOK = False
                                    Else
                                        If Team1TradeGrid.Item(4, z).Value > 1 Then
                                            ' Below 10 the limit is 1, but exactly 2 passes when
                                            ' GetOptionType(2) returns 2.
                                            If Team1TradeGrid.Item(4, z).Value = 2 And PlayerList(Team1TradeGrid.Item(3, z).Value).GetOptionType(2) = 2 Then

                                            Else
                                                ContOK = False
                                            End If
                                        End If
                                    End If
                                Else
                                    If Team1TradeGrid.Item(4, z).Value > 1 Then
                                        If Team1TradeGrid.Item(4, z).Value = 2 And PlayerList(Team1TradeGrid.Item(3, z).Value).GetOptionType(2) = 2 Then

                                        Else
                                            ContOK = False
                                        End If
                                    End If
                                End If
                            End If
                            ' A refusal is undone when score × 100000 exceeds the column 2 amount,
                            ' except in the early CapStatus case. For example, a score of 40 with
                            ' an amount of 3500000 gives 4000000 > 3500000, so the player is
                            ' accepted.
                            If ContOK = False Then
                                If League.GameDate <= 46 And TeamList(cmbTeam2.SelectedValue).CapStatus > 0 Then
                                    'kein Fehler, aber nicht wundern
                                Else
                                    If Team1TradeGrid.Item(5, z).Value * 100000 > Int(Team1TradeGrid.Item(2, z).Value) Then
                                        ContOK = True
                                    End If
                                End If
                            End If
                        End If
                        ' A row still refused goes to CheckMidLevelException. If that accepts, the
                        ' loop moves on to the next row; if not, the player's column 1 name is
                        ' shown and the loop stops with ContOK False.
                        If ContOK = False Then
                            ContOK = CheckMidLevelException()
                            If ContOK = False Then
                                MsgBox("Reply : We're not willing to take on the contract of " & Team1TradeGrid.Item(1, z).Value)
                                Exit For
                            End If
                        End If
                    Next z
                End If
            Else
                ' Missing or zero totals refuse with no reply shown.
                ContOK = False
            End If
            ' ResetTrade has to follow acceptance, because it is what carries out the trade and
            ' empties the grids.
            If ContOK = True Then
                MsgBox("Your trade has been accepted!")
                ResetTrade()
            End If
        Else
            If ContOK = True Then
                MsgBox("Thank you for accepting our offer!")
                ResetTrade()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Carries out the accepted trade; butTradePlayers_Click reloads both teams, which empties the
    ''' trade grids.
    ''' </summary>
    Private Sub ResetTrade()
        butTradePlayers_Click()
    End Sub

    ''' <summary>
    ''' A contract the computer team refuses is still taken when the incoming salary fits in its
    ''' mid-level exception, on free agency's terms: neither used nor offered, the finance model 0,
    ''' and 10.11% of the cap rounded down to 100,000.
    ''' </summary>
    Private Function CheckMidLevelException() As Boolean
        CheckMidLevelException = False
        If League.FinanceModel = 0 And TeamList.Item(cmbTeam2.SelectedValue).UsedMidException = False And TeamList.Item(cmbTeam2.SelectedValue).OfferedMidException = False Then
            ' The whole labTeam1Salary total is compared, not one player's amount. For example, a
            ' cap of 58000000 gives 5863800 / 100000 = 58.638, which Int cuts to 58, so the limit
            ' is 5800000.
            If CDbl(labTeam1Salary.Text) <= Int(League.SalaryCap * 0.1011 / 100000.0#) * 100000.0# Then
                CheckMidLevelException = True
            End If
        End If
    End Function

End Class
