' Handles the second team's side of the trade screen: it moves the row picked in Team2Grid
' (through iSelectedRow) into the trade table or onto the trading block, removes it again, and
' judges the resulting deal. Each add or remove on the trade side re-sums the salary column into
' labTeam2Salary and then calls SalaryCheck. SalaryCheck sets the YES/NO label and always ends by
' calling ShowCashOnHand, which totals trade values and sets the balance arrows. Rows are copied
' by index from dtTeam2 into dtTeam2Trade or dtTeam2Block and removed by the same index, so each
' grid must list its table's rows in table order. butTradePlayers_Click passes both trade lists to
' CompleteTrade and then reloads both teams.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports ESELLERATECONTROL365Lib
Partial Public Class frmTrades
    Inherits System.Windows.Forms.Form

    Private Sub butTeam2AddTrade_Click() Handles butTeam2AddTrade.Click
        ' Returns at once when the button is disabled, so nothing below runs, not even the
        ' txtCPUOffer reset.
        If butTeam2AddTrade.Enabled = False Then
            Exit Sub
        End If

        ' Marks the offer as not a CPU one before any check, so this still holds when a later
        ' check rejects the add.
        txtCPUOffer.Text = "N"

        Team2SelRow = iSelectedRow

        ' Column 4 holding "Y" blocks the row before any other rule is tried.
        If Team2Grid(4, Team2SelRow).Value = "Y" Then
            MsgBox("This player is not currently eligible to be traded.")
            Exit Sub
        End If

        Dim i2, j2 As Short
        Dim bFound As Boolean
        Dim bFoundPrev, bFoundNext As Boolean
        Dim k1, k2 As Short
        Dim consecutivePick As Boolean

        ' The consecutive-pick rule runs only when bConsecutivePicksRule is True, the ID is above 10000, and
        ' column 1 starts with 1.
        If Me.bConsecutivePicksRule = True And Team2Grid(3, Team2SelRow).Value > 10000 Then
            ' With Option Strict Off the first character is compared to the number 1, so a column
            ' 1 value starting with "1" enters the check and one starting with "2" does not.
            If Microsoft.VisualBasic.Mid(Team2Grid(1, Team2SelRow).Value, 1, 1) = 1 Then

                'check for existing pick
                consecutivePick = False
                ' Looks for a row already in the trade whose column 0 is one above or one below
                ' the selected row's and whose column 1 text matches. For example, a selected row
                ' with column 0 of 6 clashes with a traded row holding 5 or 7. Rows with an empty
                ' column 0 or an ID of 0 are skipped.
                For j2 = 0 To Team2TradeGrid.RowCount - 1
                    If (Team2TradeGrid(0, j2).Value <> "" And Team2TradeGrid(3, j2).Value <> 0) Then
                        If Team2TradeGrid(3, j2).Value > 10000 Then
                            If Team2TradeGrid(0, j2).Value = Team2Grid(0, Team2SelRow).Value - 1 Or Team2TradeGrid(0, j2).Value = Team2Grid(0, Team2SelRow).Value + 1 Then
                                ' Mid with only a start of 1 returns the whole string, so this
                                ' compares the full trimmed column 1 text, not just its first
                                ' character.
                                If Trim(Microsoft.VisualBasic.Mid(Team2TradeGrid(1, j2).Value, 1)) = Trim(Microsoft.VisualBasic.Mid(Team2Grid(1, Team2SelRow).Value, 1)) Then
                                    consecutivePick = True
                                End If
                            End If
                        End If
                    End If
                Next j2

                If consecutivePick = True Then
                    'see if pick first or last of the year
                    bFoundPrev = False
                    bFoundNext = False
                    ' Scans the team's own list for rows one below and one above the selected
                    ' column 0 value with the same column 1 text. A neighbour counts only if its
                    ' ID is not already in the trade grid.
                    For j2 = 0 To Team2Grid.RowCount - 1
                        If j2 <> Team2SelRow And Team2Grid(3, j2).Value > 10000 Then

                            If Team2Grid(0, j2).Value = Team2Grid(0, Team2SelRow).Value - 1 Then
                                If Trim(Microsoft.VisualBasic.Mid(Team2Grid(1, j2).Value, 1)) = Trim(Microsoft.VisualBasic.Mid(Team2Grid(1, Team2SelRow).Value, 1)) Then
                                    bFoundPrev = True
                                    ' A later matching neighbour row can set bFoundPrev back to
                                    ' True, because the outer loop keeps going after a match.
                                    For k1 = 0 To Team2TradeGrid.RowCount - 1
                                        If Team2TradeGrid(3, k1).Value = Team2Grid(3, j2).Value Then
                                            bFoundPrev = False
                                        End If
                                    Next k1
                                End If
                            End If

                            If Team2Grid(0, j2).Value = Team2Grid(0, Team2SelRow).Value + 1 Then
                                If Trim(Microsoft.VisualBasic.Mid(Team2Grid(1, j2).Value, 1)) = Trim(Microsoft.VisualBasic.Mid(Team2Grid(1, Team2SelRow).Value, 1)) Then
                                    bFoundNext = True
                                    For k2 = 0 To Team2TradeGrid.RowCount - 1
                                        If Team2TradeGrid(3, k2).Value = Team2Grid(3, j2).Value Then
                                            bFoundNext = False
                                        End If
                                    Next k2
                                End If
                            End If

                        End If
                    Next j2
                    ' The consecutive-pick block is lifted only when both bFoundPrev and bFoundNext are True.
                    If bFoundPrev = True And bFoundNext = True Then
                        consecutivePick = False
                    End If
                End If

                ' Reached only when an adjacent pick is already in the trade and the lift above
                ' did not apply; nothing is added and the salary is not recomputed.
                If consecutivePick = True Then
                    MsgBox("You cannot trade consecutive years 1st round draft picks.")
                    Exit Sub
                End If

            End If
        End If

        'this checks for double player adds
        bFound = False
        ' A row with an ID above 10000 counts as a duplicate only when column 4 also matches. Any
        ' other row, including an ID of exactly 10000, is a duplicate on ID alone.
        For i2 = 0 To Team2TradeGrid.RowCount - 1
            If Team2TradeGrid(3, i2).Value = Team2Grid(3, Team2SelRow).Value Then
                If Team2Grid(3, Team2SelRow).Value > 10000 Then
                    If Team2TradeGrid(4, i2).Value = Team2Grid(4, Team2SelRow).Value Then
                        bFound = True
                    End If
                Else
                    bFound = True
                End If

            End If
        Next i2

        'add the player to the trade grid
        If bFound = False Then
            ' The trade side holds at most five rows, and a sixth add is dropped without a
            ' message, which keeps the list within the five slots butTradePlayers_Click copies
            ' into L2.
            If Team2TradeGrid.RowCount < 5 Then
                ' Val turns the counter text into a number (0 when blank), and the sum is written
                ' back as text through implicit conversion.
                txtTeam2NumTrade.Text = Val(txtTeam2NumTrade.Text) + 1
                ' Team2SelRow indexes both Team2Grid and dtTeam2.Rows, so the grid rows must stay in the same
                ' order as the table rows.
                dtTeam2Trade.ImportRow(dtTeam2.Rows(Team2SelRow))
            End If
        End If

        'adjust team salary
        Dim team2Sal As Integer = 0
        ' The total is rebuilt from every trade row rather than adjusted by the added row, so it
        ' stays right even when the add was refused as a duplicate or over the limit. Blank salary
        ' cells add nothing.
        For i2 = 0 To Me.Team2TradeGrid.RowCount - 1
            If Me.Team2TradeGrid(2, i2).Value <> "" Then
                team2Sal = team2Sal + Me.Team2TradeGrid(2, i2).Value
            Else
                team2Sal = team2Sal + 0
            End If
        Next i2

        ' For example, 1234567 is shown as "1,234,567"; SalaryCheck reads this text back as a
        ' number.
        labTeam2Salary.Text = Format(team2Sal, "0,000")
        SalaryCheck()

    End Sub

    Private Sub butTeam2AddTradeBlock_Click() Handles butTeam2AddBlock.Click

        Team2SelRow = iSelectedRow
        If Team2Grid(4, Team2SelRow).Value = "Y" Then
            MsgBox("This player is not currently eligible to be traded.")
            Exit Sub
        End If

        'this makes sure you cant add a coach to the block
        If Team2Grid(3, Team2SelRow).Value >= 10000 Then
            MsgBox("Only players can be placed on the trading block.")
            Exit Sub
        End If

        'this checks for double player adds

        Dim bFound As Boolean = False

        For i2 As Short = 0 To Team2TradeBlock.RowCount - 1
            If Team2TradeBlock(3, i2).Value = Team2Grid(3, Team2SelRow).Value Then

                If Team2Grid(3, Team2SelRow).Value > 10000 Then
                    If Team2TradeBlock(4, i2).Value = Team2Grid(4, Team2SelRow).Value Then
                        bFound = True
                    End If
                Else
                    bFound = True
                End If

            End If
        Next i2

        'add the player to the trade block
        If bFound = False Then

            dtTeam2Block.ImportRow(dtTeam2.Rows(Team2SelRow))
            ' PlayerList is keyed by the column 3 ID; butTeam2RemoveTradeBlock_Click clears the
            ' same flag.
            PlayerList.Item(Team2Grid(3, Team2SelRow).Value).TradeBlock = True

        End If

    End Sub

    Private Sub butTeam2RemoveTrade_Click() Handles butTeam2RemoveTrade.Click

        ' Here iSelectedRow is read as a row of Team2TradeGrid; a negative value means no
        ' selection and leaves only the salary refresh.
        Team2TradeSelRow = iSelectedRow

        If Team2TradeSelRow >= 0 Then
            'adjust number traded
            If Team2TradeGrid(3, Team2TradeSelRow).Value <> 0 Then
                txtTeam2NumTrade.Text = Val(txtTeam2NumTrade.Text) - 1
            End If
            ' Removing by the grid index relies on Team2TradeGrid listing dtTeam2Trade's rows in
            ' table order.
            dtTeam2Trade.Rows.RemoveAt(Team2TradeSelRow)
        End If

        Dim i2 As Short

        'adjust team salary
        Dim team2Sal As Integer = 0
        For i2 = 0 To Me.Team2TradeGrid.RowCount - 1
            If Me.Team2TradeGrid(2, i2).Value <> "" Then
                team2Sal = team2Sal + Me.Team2TradeGrid(2, i2).Value
            Else
                team2Sal = team2Sal + 0
            End If
        Next i2

        labTeam2Salary.Text = Format(team2Sal, "0,000")
        SalaryCheck()

    End Sub

    Private Sub butTeam2RemoveTradeBlock_Click() Handles butTeam2RemoveBlock.Click

        Team2TradeSelRow = iSelectedRow

        'removes item from trade block
        If Team2TradeSelRow >= 0 Then
            ' The ID is read before RemoveAt, because afterwards that index points at the next row
            ' or past the end.
            PlayerList.Item(Team2TradeBlock(3, Team2TradeSelRow).Value).TradeBlock = False
            dtTeam2Block.Rows.RemoveAt(Team2TradeSelRow)
        End If

    End Sub

    ''' <summary>
    ''' Decides whether the salaries on the two trade sides fit the league's rules and shows YES or
    ''' NO in labSalaryCheck. The labels' text is used directly in arithmetic through Option Strict
    ''' Off conversion, and team2Sal serves only as a scratch threshold. Any FinanceModel other than
    ''' 0 or 1 leaves the answer YES.
    ''' </summary>
    Sub SalaryCheck()
        Dim team2Sal As Integer

        team2Sal = 0
        Dim p1 As Boolean

        p1 = True

        If League.FinanceModel = 0 Then
            ' The "-----" placeholder is replaced by 0 so the comparisons below can convert the
            ' text.
            If labTeam1Salary.Text = "-----" Then
                labTeam1Salary.Text = 0
            End If
            If labTeam2Salary.Text = "-----" Then
                labTeam2Salary.Text = 0
            End If

            'team 1 salary check
            If labTeam1Cap.Text <= 0 Then
                team2Sal = 1.25 * labTeam1Salary.Text + 100000
                If labTeam2Salary.Text > team2Sal Then
                    p1 = False
                End If
            Else
                team2Sal = labTeam1Cap.Text + 100000 + labTeam1Salary.Text
                If labTeam2Salary.Text > team2Sal Then
                    p1 = False
                End If
            End If

            'team 2 salary check
            If labTeam2Cap.Text <= 0 Then
                team2Sal = 1.25 * labTeam2Salary.Text + 100000
                If labTeam1Salary.Text > team2Sal Then
                    p1 = False
                End If
            Else
                team2Sal = labTeam2Cap.Text + 100000 + labTeam2Salary.Text
                If labTeam1Salary.Text > team2Sal Then
                    p1 = False
                End If
            End If

        ElseIf League.FinanceModel = 1 Then


            'team 1 salary check
            If labTeam1Salary.Text = "-----" Then
                labTeam1Salary.Text = 0
            End If
            If labTeam2Salary.Text = "-----" Then
                labTeam2Salary.Text = 0
            End If
            ' Each team's cap after the trade must stay at or above zero. A cap of 500,000 that
            ' receives 900,000 while sending 300,000 leaves -100,000 and gives NO.
            If labTeam1Cap.Text - labTeam2Salary.Text + labTeam1Salary.Text < 0 Then
                p1 = False
            End If

            'team 2 salary check
            If labTeam2Cap.Text - labTeam1Salary.Text + labTeam2Salary.Text < 0 Then
                p1 = False
            End If

        End If


        If p1 = True Then
            labSalaryCheck.Text = "YES"
        Else
            labSalaryCheck.Text = "NO"
        End If

        ' Runs on every call, so the value totals and arrows refresh with each salary check.
        ShowCashOnHand()

    End Sub


    ''' <summary>
    ''' Totals column 5 of each trade grid into txtTeam1Value and txtTeam2Value. For IDs below 10000
    ''' it also writes into column 4 a contract-year count taken from GetContractYear. It then shows
    ''' arrows or a diamond from the ratio of the two totals.
    ''' </summary>
    Private Sub ShowCashOnHand()

        Dim j As Integer
        Dim k As Short
        Dim playerValue As Integer
        Dim m As Short

        'This subroutine acts as a tool to convert the player salaries into contract years
        CCAA1 = League.GameDate
        j = 0
        ' Rows with an ID of 10000 or more still add their column 5 value but keep their column 4
        ' unchanged.
        For k = 0 To Team1TradeGrid.RowCount - 1
            If Team1TradeGrid(3, k).Value < 10000 Then
                playerValue = Team1TradeGrid(5, k).Value
                j = j + playerValue
                ' Picks the highest index from 7 down to 2 whose GetContractYear is positive. A
                ' player with years 2 and 3 positive and years 4 to 7 zero gets 3, and one with
                ' none of 2 to 7 positive gets 1.
                If PlayerList.Item(Team1TradeGrid(3, k).Value).GetContractYear(7) > 0 Then
                    Team1TradeGrid(4, k).Value = 7
                ElseIf (PlayerList.Item(Team1TradeGrid(3, k).Value).GetContractYear(6) > 0) And (PlayerList.Item(Team1TradeGrid(3, k).Value).GetContractYear(7) = 0) Then
                    Team1TradeGrid(4, k).Value = 6
                ElseIf (PlayerList.Item(Team1TradeGrid(3, k).Value).GetContractYear(5) > 0) And (PlayerList.Item(Team1TradeGrid(3, k).Value).GetContractYear(6) = 0) Then
                    Team1TradeGrid(4, k).Value = 5
                ElseIf (PlayerList.Item(Team1TradeGrid(3, k).Value).GetContractYear(4) > 0) And (PlayerList.Item(Team1TradeGrid(3, k).Value).GetContractYear(5) = 0) Then
                    Team1TradeGrid(4, k).Value = 4
                ElseIf (PlayerList.Item(Team1TradeGrid(3, k).Value).GetContractYear(3) > 0) And (PlayerList.Item(Team1TradeGrid(3, k).Value).GetContractYear(4) = 0) Then
                    Team1TradeGrid(4, k).Value = 3
                ElseIf (PlayerList.Item(Team1TradeGrid(3, k).Value).GetContractYear(2) > 0) And (PlayerList.Item(Team1TradeGrid(3, k).Value).GetContractYear(3) = 0) Then
                    Team1TradeGrid(4, k).Value = 2
                Else
                    Team1TradeGrid(4, k).Value = 1
                End If
            Else
                playerValue = Team1TradeGrid(5, k).Value
                j = j + playerValue
            End If
        Next k

        txtTeam1Value.Text = j

        'This subroutine acts as a tool to convert the player salaries into contract years
        j = 0
        ' The same pass as above for the second team's trade rows.
        For m = 0 To Team2TradeGrid.RowCount - 1
            If Team2TradeGrid(3, m).Value < 10000 Then
                playerValue = Team2TradeGrid(5, m).Value
                j = j + playerValue
                If PlayerList.Item(Team2TradeGrid(3, m).Value).GetContractYear(7) > 0 Then
                    Team2TradeGrid(4, m).Value = 7
                ElseIf (PlayerList.Item(Team2TradeGrid(3, m).Value).GetContractYear(6) > 0) And (PlayerList.Item(Team2TradeGrid(3, m).Value).GetContractYear(7) = 0) Then
                    Team2TradeGrid(4, m).Value = 6
                ElseIf (PlayerList.Item(Team2TradeGrid(3, m).Value).GetContractYear(5) > 0) And (PlayerList.Item(Team2TradeGrid(3, m).Value).GetContractYear(6) = 0) Then
                    Team2TradeGrid(4, m).Value = 5
                ElseIf (PlayerList.Item(Team2TradeGrid(3, m).Value).GetContractYear(4) > 0) And (PlayerList.Item(Team2TradeGrid(3, m).Value).GetContractYear(5) = 0) Then
                    Team2TradeGrid(4, m).Value = 4
                ElseIf (PlayerList.Item(Team2TradeGrid(3, m).Value).GetContractYear(3) > 0) And (PlayerList.Item(Team2TradeGrid(3, m).Value).GetContractYear(4) = 0) Then
                    Team2TradeGrid(4, m).Value = 3
                ElseIf (PlayerList.Item(Team2TradeGrid(3, m).Value).GetContractYear(2) > 0) And (PlayerList.Item(Team2TradeGrid(3, m).Value).GetContractYear(3) = 0) Then
                    Team2TradeGrid(4, m).Value = 2
                Else
                    Team2TradeGrid(4, m).Value = 1
                End If
            Else
                playerValue = Team2TradeGrid(5, m).Value
                j = j + playerValue
            End If
        Next m

        txtTeam2Value.Text = j

        ' The ratio of team 1's total to team 2's decides the display: above 1.25 shows two right
        ' arrows, above 1.15 one right arrow, above 0.85 the green diamond, above 0.75 one left
        ' arrow, and anything lower two left arrows. For example, 1200 over 1000 is 1.2 and shows
        ' one right arrow. Val returns Double, so a positive total over 0 gives Infinity and two
        ' right arrows, while 0 over 0 gives NaN, which fails every test and shows two left
        ' arrows.
        If Val(txtTeam1Value.Text) / Val(txtTeam2Value.Text) > 1.25 Then
            imgGreenDiamond.Visible = False
            imgRightArrow1.Visible = True
            imgRightArrow2.Visible = True
            imgLeftArrow1.Visible = False
            imgLeftArrow2.Visible = False

        ElseIf Val(txtTeam1Value.Text) / Val(txtTeam2Value.Text) > 1.15 Then
            imgGreenDiamond.Visible = False
            imgRightArrow1.Visible = True
            imgRightArrow2.Visible = False
            imgLeftArrow1.Visible = False
            imgLeftArrow2.Visible = False

        ElseIf Val(txtTeam1Value.Text) / Val(txtTeam2Value.Text) > 0.85 Then
            imgGreenDiamond.Visible = True
            imgRightArrow1.Visible = False
            imgRightArrow2.Visible = False
            imgLeftArrow1.Visible = False
            imgLeftArrow2.Visible = False


        ElseIf Val(txtTeam1Value.Text) / Val(txtTeam2Value.Text) > 0.75 Then
            imgGreenDiamond.Visible = False
            imgRightArrow1.Visible = False
            imgRightArrow2.Visible = False
            imgLeftArrow1.Visible = True
            imgLeftArrow2.Visible = False

        Else
            imgGreenDiamond.Visible = False
            imgRightArrow1.Visible = False
            imgRightArrow2.Visible = False
            imgLeftArrow1.Visible = True
            imgLeftArrow2.Visible = True

        End If


    End Sub

    ''' <summary>
    ''' Copies the column 3 IDs of each trade grid into L and L2 starting at index 1, leaving index
    ''' 0 at 0. Indices 1 to RowCount are filled, so a grid of up to five rows fits the arrays'
    ''' upper bound of 5.
    ''' </summary>
    Private Sub butTradePlayers_Click()

        Dim i As Short
        Dim L(5) As Short
        Dim L2(5) As Short

        For i = 0 To Me.Team1TradeGrid.RowCount - 1
            L(i + 1) = Me.Team1TradeGrid(3, i).Value
        Next i

        For i = 0 To Me.Team2TradeGrid.RowCount - 1
            L2(i + 1) = Me.Team2TradeGrid(3, i).Value
        Next i

        ' Both team locations are read before CompleteTrade so they can be put back into the combo
        ' boxes afterwards.
        Dim t1Loc As Short = Me.cmbTeam1.SelectedValue
        Dim t2Loc As Short = Me.cmbTeam2.SelectedValue

        CompleteTrade(t1Loc, t2Loc, L, L2, True)
        Me.cmbTeam2.SelectedValue = t2Loc
        Me.cmbTeam1.SelectedValue = t1Loc

        ' When txtWord holds "draft", the college draft form's order is rebuilt and its trade
        ' offer frame is hidden.
        If txtWord.Text = "draft" Then
            frmCollegeDraft.UpdateDraftOrder()
            frmCollegeDraft.fraTradeOffer.Visible = False
        End If

        ' The selection handlers are called by hand after the teams are restored, so whatever they
        ' load reflects the completed trade.
        cmbTeam1_SelectedIndexChanged(cmbTeam1, New System.EventArgs())
        cmbTeam2_SelectedIndexChanged(cmbTeam2, New System.EventArgs())

    End Sub

End Class
