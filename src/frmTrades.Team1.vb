' Runs the team 1 side of a two-team trade screen: GetGrids builds six DataTables with one shared
' six-column layout and binds each through a BindingSource to a grid for a team's roster, trading
' block and pending trade. Initialize selects the loaded team in cmbTeam1 and then runs both combo
' selection handlers. The Add and Remove handlers move rows between dtTeam1, dtTeam1Block and
' dtTeam1Trade, taking the row to act on from the shared field iSelectedRow. Each change to the
' trade list re-sums the salaries into labTeam1Salary and calls SalaryCheck, and MakeTrade later
' reads labSalaryCheck and the trade grids' row counts before executing or proposing the trade.
' GetGrids has to run before any handler, because they all address grid cells by column position.
Partial Public Class frmTrades
    Inherits System.Windows.Forms.Form

    ' Trade Variables 

    ' Used for ComboBox DataSource
    ' Trading Datatables


    ' Initialize Trades Form

    Private Sub GetGrids()

        ' dtTeam1 is built together with the other five tables, so its column count guards the whole
        ' method; a second run would add duplicate column names, which DataTable rejects.
        If dtTeam1.Columns.Count > 0 Then Exit Sub
        ' The order of these Add calls fixes the column indexes used everywhere else in the form:
        ' 0 Pos, 1 Name, 2 Salary, 3 pid, 4 elig, 5 score. Salary is kept as a String, so the
        ' salary loops convert it when they add it to an Integer.
        dtTeam1.Columns.Add("Pos", GetType(String))
        dtTeam1.Columns.Add("Name", GetType(String))
        dtTeam1.Columns.Add("Salary", GetType(String))
        dtTeam1.Columns.Add("pid", GetType(Short))
        dtTeam1.Columns.Add("elig", GetType(String))
        dtTeam1.Columns.Add("score", GetType(Short))
        ' The grid builds its columns from the bound table in the table's column order, which is
        ' why the lines below can set widths and visibility by index straight away.
        Team1GridSource.DataSource = dtTeam1
        Team1Grid.DataSource = Team1GridSource
        Team1Grid.Columns(0).Width = 35
        Team1Grid.Columns(1).Width = 110
        Team1Grid.Columns(2).Width = 90
        ' pid, elig and score are hidden (a zero width throws) but still hold the values the trade checks
        ' use.
        Team1Grid.Columns(3).Visible = False
        Team1Grid.Columns(4).Visible = False
        Team1Grid.Columns(5).Visible = False
        Team1Grid.Columns(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        Team1Grid.Columns(1).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        Team1Grid.Columns(2).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        Team1Grid.Columns(2).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft

        ' The block table copies the roster layout exactly, so ImportRow from dtTeam1 puts every
        ' value into the matching column.
        dtTeam1Block.Columns.Add("Pos", GetType(String))
        dtTeam1Block.Columns.Add("Name", GetType(String))
        dtTeam1Block.Columns.Add("Salary", GetType(String))
        dtTeam1Block.Columns.Add("pid", GetType(Short))
        dtTeam1Block.Columns.Add("elig", GetType(String))
        dtTeam1Block.Columns.Add("score", GetType(Short))
        Team1TradeBlockSource.DataSource = dtTeam1Block
        Team1TradeBlock.DataSource = Team1TradeBlockSource
        Team1TradeBlock.Columns(0).Width = 35
        Team1TradeBlock.Columns(1).Width = 110
        Team1TradeBlock.Columns(2).Width = 90
        Team1TradeBlock.Columns(3).Visible = False
        Team1TradeBlock.Columns(4).Visible = False
        Team1TradeBlock.Columns(5).Visible = False
        Team1TradeBlock.Columns(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        Team1TradeBlock.Columns(1).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        Team1TradeBlock.Columns(2).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        Team1TradeBlock.Columns(2).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft

        ' The trade table uses the same layout; AddToTrade caps it at five rows.
        dtTeam1Trade.Columns.Add("Pos", GetType(String))
        dtTeam1Trade.Columns.Add("Name", GetType(String))
        dtTeam1Trade.Columns.Add("Salary", GetType(String))
        dtTeam1Trade.Columns.Add("pid", GetType(Short))
        dtTeam1Trade.Columns.Add("elig", GetType(String))
        dtTeam1Trade.Columns.Add("score", GetType(Short))
        Team1TradeGridSource.DataSource = dtTeam1Trade
        Team1TradeGrid.DataSource = Team1TradeGridSource
        Team1TradeGrid.Columns(0).Width = 35
        Team1TradeGrid.Columns(1).Width = 110
        Team1TradeGrid.Columns(2).Width = 90
        Team1TradeGrid.Columns(3).Visible = False
        Team1TradeGrid.Columns(4).Visible = False
        Team1TradeGrid.Columns(5).Visible = False
        Team1TradeGrid.Columns(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        Team1TradeGrid.Columns(1).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        Team1TradeGrid.Columns(2).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        Team1TradeGrid.Columns(2).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft

        ' The team 2 tables repeat the same six columns and grid settings, so any code that
        ' indexes cells by position works on either side.
        dtTeam2.Columns.Add("Pos", GetType(String))
        dtTeam2.Columns.Add("Name", GetType(String))
        dtTeam2.Columns.Add("Salary", GetType(String))
        dtTeam2.Columns.Add("pid", GetType(Short))
        dtTeam2.Columns.Add("elig", GetType(String))
        dtTeam2.Columns.Add("score", GetType(Short))
        Team2GridSource.DataSource = dtTeam2
        Team2Grid.DataSource = Team2GridSource
        Team2Grid.Columns(0).Width = 35
        Team2Grid.Columns(1).Width = 110
        Team2Grid.Columns(2).Width = 90
        Team2Grid.Columns(3).Visible = False
        Team2Grid.Columns(4).Visible = False
        Team2Grid.Columns(5).Visible = False
        Team2Grid.Columns(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        Team2Grid.Columns(1).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        Team2Grid.Columns(2).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        Team2Grid.Columns(2).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft

        dtTeam2Block.Columns.Add("Pos", GetType(String))
        dtTeam2Block.Columns.Add("Name", GetType(String))
        dtTeam2Block.Columns.Add("Salary", GetType(String))
        dtTeam2Block.Columns.Add("pid", GetType(Short))
        dtTeam2Block.Columns.Add("elig", GetType(String))
        dtTeam2Block.Columns.Add("score", GetType(Short))
        Team2TradeBlockSource.DataSource = dtTeam2Block
        Team2TradeBlock.DataSource = Team2TradeBlockSource
        Team2TradeBlock.Columns(0).Width = 35
        Team2TradeBlock.Columns(1).Width = 110
        Team2TradeBlock.Columns(2).Width = 90
        Team2TradeBlock.Columns(3).Visible = False
        Team2TradeBlock.Columns(4).Visible = False
        Team2TradeBlock.Columns(5).Visible = False
        Team2TradeBlock.Columns(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        Team2TradeBlock.Columns(1).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        Team2TradeBlock.Columns(2).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        Team2TradeBlock.Columns(2).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft

        dtTeam2Trade.Columns.Add("Pos", GetType(String))
        dtTeam2Trade.Columns.Add("Name", GetType(String))
        dtTeam2Trade.Columns.Add("Salary", GetType(String))
        dtTeam2Trade.Columns.Add("pid", GetType(Short))
        dtTeam2Trade.Columns.Add("elig", GetType(String))
        dtTeam2Trade.Columns.Add("score", GetType(Short))
        Team2TradeGridSource.DataSource = dtTeam2Trade
        Team2TradeGrid.DataSource = Team2TradeGridSource
        Team2TradeGrid.Columns(0).Width = 35
        Team2TradeGrid.Columns(1).Width = 110
        Team2TradeGrid.Columns(2).Width = 90
        Team2TradeGrid.Columns(3).Visible = False
        Team2TradeGrid.Columns(4).Visible = False
        Team2TradeGrid.Columns(5).Visible = False
        Team2TradeGrid.Columns(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        Team2TradeGrid.Columns(1).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        Team2TradeGrid.Columns(2).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        Team2TradeGrid.Columns(2).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
    End Sub

    Public Sub Initialize()

        Dim iItem As Short

        ggt = "Roster"
        txtCPUOffer.Text = "N"

        ' Both accepted words run the same search; for any other txtWord value cmbTeam1 keeps
        ' whatever selection it already has.
        If txtWord.Text = "roster" Then
            For iItem = 0 To cmbTeam1.Items.Count - 1
                ' Team1Items is taken to be in the same order as cmbTeam1's items, so a match at
                ' position iItem selects that combo entry. For example, if the loaded team's value
                ' is at position 3, SelectedIndex becomes 3.
                If League.TeamLoaded = Team1Items.Item(iItem).value Then
                    cmbTeam1.SelectedIndex = iItem
                    ' Setting iItem to League.NumTeams - 1 makes Next step past the loop bound
                    ' when the combo holds NumTeams items, so the search stops at the first match.
                    iItem = League.NumTeams - 1
                End If
            Next
            ' If no item matched and nothing was selected before, the first team is used so that
            ' the handlers below have a selection.
            If cmbTeam1.SelectedIndex = -1 Then
                cmbTeam1.SelectedIndex = 0
            End If
        ElseIf txtWord.Text = "draft" Then
            For iItem = 0 To cmbTeam1.Items.Count - 1
                If League.TeamLoaded = Team1Items.Item(iItem).value Then
                    cmbTeam1.SelectedIndex = iItem
                    iItem = League.NumTeams - 1
                End If
            Next
            If cmbTeam1.SelectedIndex = -1 Then
                cmbTeam1.SelectedIndex = 0
            End If
        End If

        ' Both combo handlers are called directly with empty EventArgs once the selection is set, so
        ' team 2's lists are filled even when team 1's same-team check leaves team 2's entry as it is.
        cmbTeam1_SelectedIndexChanged(cmbTeam1, New EventArgs())
        cmbTeam2_SelectedIndexChanged(cmbTeam2, New EventArgs())


    End Sub

    Private Sub MakeTrade(ByVal sender As Object, ByVal e As System.EventArgs) Handles butMakeTrade.Click


        Dim Sure As DialogResult
        Dim ManyPlayers As Boolean
        Dim iTradeO As Short
        Dim iTradeT As Short

        Dim Temp1 As Short
        Dim Temp2 As Short

        ' The beep plays before any check, so every click gets it, even one that is then refused.
        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        ' The selected values act as keys into TeamList for ownership and roster counts.
        Temp1 = cmbTeam1.SelectedValue
        Temp2 = cmbTeam2.SelectedValue
        iTradeO = 0
        iTradeT = 0

        ' Draft-pick rows count in RowCount like players, so they also enter the roster-size
        ' projection below.
        iTradeO = Team1TradeGrid.RowCount
        iTradeT = Team2TradeGrid.RowCount
        bTeam1Human = TeamList.Item(Temp1).HumanOwned
        bTeam2Human = TeamList.Item(Temp2).HumanOwned

        If labSalaryCheck.Text = "YES" Then
            ManyPlayers = False
            ' Team 1 ends with its current players, plus what it receives, minus what it gives.
            ' For example, 19 players + 3 received - 1 given = 21, which is over 20 and blocks the
            ' trade. The same projection is checked for team 2.
            If (TeamList.Item(Temp1).NumPlayers + iTradeT - iTradeO) > 20 Then
                ManyPlayers = True
            End If
            If (TeamList.Item(Temp2).NumPlayers + iTradeO - iTradeT) > 20 Then
                ManyPlayers = True
            End If

            If ManyPlayers = False Then
                ' Commissioner
                If UserLoaded = 0 Then
                    Sure = MsgBox("You are logged in as the commissioner and have the" & _
                    " power to execute this trade. Do you wish to process this trade?", _
                    MsgBoxStyle.OkCancel)
                    If Sure = DialogResult.OK Then
                        butTradePlayers_Click()
                        Exit Sub
                    Else
                        Exit Sub
                    End If
                End If

                ' Is it a two-way human trade
                If bTeam1Human = True And bTeam2Human = True Then
                    Sure = MsgBox("Both teams are human owned. Do both teams agree to this trade?", _
                            MsgBoxStyle.OkCancel)
                    If Sure = DialogResult.OK Then
                        butTradePlayers_Click()
                    End If

                    ' Can't offer trades for CPU owned teams
                ElseIf bTeam1Human = False Then
                    MsgBox("You cannot propose trades for a computer owned team.")

                    ' A user has to agree to offer a trade
                ElseIf bTeam1Human = True And bTeam2Human = False Then
                    Sure = MsgBox("Are you sure you want to propose this trade?", _
                            MsgBoxStyle.OkCancel)
                    If Sure = DialogResult.OK Then
                        AcceptOffer()
                    End If
                End If

            Else
                MsgBox("This trade would cause a team to have more than 15 players on its roster.")
            End If
        Else
            MsgBox("The salaries in this trade are not in accordance with league rules.")

        End If

    End Sub

    ''' <summary>
    ''' Adds row iSelectedRow of Team1Grid to the trade after the eligibility and draft-pick checks, then
    ''' updates the salary total.
    ''' </summary>
    Private Sub AddToTrade() Handles butTeam1AddTrade.Click

        Dim bFound As Boolean
        Dim bConsecutivePick As Boolean
        Dim bFoundNext As Boolean
        Dim team1Sal As Integer
        Dim iRow As Short
        Dim iTradeRow As Short

        ' Changing the trade resets txtCPUOffer to "N", the same value Initialize sets.
        txtCPUOffer.Text = "N"
        ' iSelectedRow holds the row index the action applies to.
        Team1SelRow = iSelectedRow

        ' Trading a player you don't want to. 
        If Team1Grid.Item(4, Team1SelRow).Value = "Y" Then
            MsgBox("This player is not currently eligible to be traded.")
            Exit Sub
        End If

        ' Is the player in question a 1st round draft pick and trading a consecutive
        ' year first round draft pick?
        If bConsecutivePicksRule And Team1Grid.Item(3, Team1SelRow).Value > 10000 AndAlso _
        Mid((Team1Grid.Item(1, Team1SelRow).Value), 1, 1) = 1 Then
            bConsecutivePick = False
            ' Now look at each draft pick in the trade and compare years. If there is a draft pick 
            ' of n-1 or n+1, set the check variable to true
            For iRow = 0 To Team1TradeGrid.RowCount - 1
                ' Rows with an empty Pos or a zero pid are skipped. Mid$ with start 1 and no
                ' length returns the whole string, so the Name test compares full trimmed names.
                ' For example, with the selected pick at Pos 5, a same-named pick at Pos 4 or 6
                ' already in the trade sets the flag.
                If Team1TradeGrid.Item(0, iRow).Value <> "" And Team1TradeGrid.Item(3, iRow).Value <> 0 Then
                    If Team1TradeGrid.Item(3, iRow).Value > 10000 AndAlso _
                    ((Team1TradeGrid.Item(0, iRow).Value = Team1Grid.Item(0, Team1SelRow).Value - 1) _
                    Or (Team1TradeGrid.Item(0, iRow).Value = Team1Grid.Item(0, Team1SelRow).Value + 1)) _
                    AndAlso Trim$(Mid$(Team1TradeGrid.Item(1, iRow).Value, 1)) = Trim$(Mid$(Team1Grid.Item(1, Team1SelRow).Value, 1)) Then
                        bConsecutivePick = True
                    End If

                End If
            Next

            ' The second pass searches team 1's own roster for same-named picks one year before
            ' and one year after the selected pick.
            If bConsecutivePick Then
                ' Now make sure the draft pick to be added is not n-1 or n+1
                bFound = False
                bFoundNext = False
                For iRow = 0 To Team1Grid.RowCount - 1
                    If Not iRow = Team1SelRow And Team1Grid.Item(3, iRow).Value > 10000 Then
                        If Team1Grid.Item(0, iRow).Value = Team1Grid.Item(0, Team1SelRow).Value - 1 AndAlso _
                        Trim$(Mid$(Team1Grid.Item(1, iRow).Value, 1)) = Trim$(Mid$(Team1Grid.Item(1, Team1SelRow).Value, 1)) Then

                            ' bFound means a same-named pick for year n-1 is on the roster and its
                            ' pid is not already in the trade.
                            bFound = True
                            For iTradeRow = 0 To Team1TradeGrid.RowCount - 1
                                If Team1TradeGrid.Item(3, iTradeRow).Value = Team1Grid.Item(3, iRow).Value Then
                                    bFound = False
                                End If

                            Next

                        End If

                        If Team1Grid.Item(0, iRow).Value = Team1Grid.Item(0, Team1SelRow).Value + 1 AndAlso _
                        Trim$(Mid$(Team1Grid.Item(1, iRow).Value, 1)) = Trim$(Mid$(Team1Grid.Item(1, Team1SelRow).Value, 1)) Then

                            ' bFoundNext does the same for year n+1.
                            bFoundNext = True
                            For iTradeRow = 0 To Team1TradeGrid.RowCount - 1
                                If Team1TradeGrid.Item(3, iTradeRow).Value = Team1Grid.Item(3, iRow).Value Then
                                    bFoundNext = False
                                End If
                            Next

                        End If


                    End If
                Next
                ' The ban is lifted only when both bFound and bFoundNext end True; one flag alone leaves bConsecutivePick
                ' set.
                If bFound And bFoundNext Then
                    bConsecutivePick = False
                End If
            End If

            If bConsecutivePick Then
                MsgBox("You cannot trade consecutive years 1st round draft picks.")
                Exit Sub
            End If

        End If

        ' A row counts as a duplicate when its pid is already in the trade. For picks, the elig
        ' value must match as well, so two picks that share a pid but differ in column 4 are
        ' treated as different rows.
        bFound = False
        For iRow = 0 To Team1TradeGrid.RowCount - 1
            If Team1TradeGrid.Item(3, iRow).Value = Team1Grid.Item(3, Team1SelRow).Value Then
                If Team1Grid.Item(3, Team1SelRow).Value > 10000 Then
                    If Team1TradeGrid.Item(4, iRow).Value = Team1Grid.Item(4, Team1SelRow).Value Then
                        bFound = True
                    End If
                Else
                    bFound = True
                End If
            End If
        Next
        If bFound = False Then
            ' A sixth row is ignored without a message, but the salary below is still
            ' recalculated.
            If Team1TradeGrid.RowCount < 5 Then
                ' The grid row index is used directly as the dtTeam1 row index, so the grid's row
                ' order must match the table's.
                dtTeam1Trade.ImportRow(dtTeam1.Rows(Team1SelRow))
                ' Val turns an empty counter into 0, so the first add shows 1.
                txtTeam1NumTrade.Text = Val(txtTeam1NumTrade.Text) + 1
            End If
        End If


        ' Calculate Salary
        team1Sal = 0
        ' Rows with empty Salary text add nothing; the other rows are converted from String. With
        ' rows "500" and "750" the total is 1250, which the "0,000" format shows as "1,250". That
        ' format always shows at least four digits, so a total of 0 shows as "0,000".
        For iRow = 0 To Team1TradeGrid.RowCount - 1
            If Team1TradeGrid.Item(2, iRow).Value <> "" Then
                team1Sal = team1Sal + Team1TradeGrid.Item(2, iRow).Value
            Else
                team1Sal = team1Sal + 0
            End If
        Next
        labTeam1Salary.Text = Format$(team1Sal, "0,000")
        ' SalaryCheck runs after the label is updated, so it sees the new total.
        SalaryCheck()

    End Sub


    ''' <summary>
    ''' Puts row iSelectedRow of Team1Grid on the trading block if it is an eligible player not already
    ''' listed.
    ''' </summary>
    Private Sub AddToTradeBlock() Handles butTeam1AddBlock.Click

        Dim bFound As Boolean
        Dim iRow As Short

        Team1SelRow = iSelectedRow
        ' Trading a player you don't want to. 
        If Team1Grid.Item(4, Team1SelRow).Value = "Y" Then
            MsgBox("This player is not currently eligible to be traded.")
            Exit Sub
        End If

        ' Only players can be added to the trading block
        If Team1Grid.Item(3, Team1SelRow).Value >= 10000 Then
            MsgBox("Only players can be placed on the trading block.")
            Exit Sub
        End If

        bFound = False
        ' Re-adding a player who is already on the block does nothing and shows no message.
        For iRow = 0 To Team1TradeBlock.RowCount - 1
            ' Can't add players that are already on the trading block
            If Team1TradeBlock.Item(3, iRow).Value = Team1Grid.Item(3, Team1SelRow).Value Then
                If Team1Grid.Item(3, Team1SelRow).Value > 10000 Then
                    If Team1TradeBlock.Item(4, iRow).Value = Team1Grid.Item(4, Team1SelRow).Value Then
                        bFound = True
                    End If
                Else
                    bFound = True
                End If
            End If
        Next

        If bFound = False Then
            dtTeam1Block.ImportRow(dtTeam1.Rows(Team1SelRow))
            ' The pid in column 3 is the key into PlayerList, which records block membership apart
            ' from the grid.
            PlayerList.Item(Team1Grid.Item(3, Team1SelRow).Value).TradeBlock = True
        End If

    End Sub

    ''' <summary>
    ''' Removes row iSelectedRow from the Team 1 trade list and recalculates the salary.
    ''' </summary>
    Private Sub RemoveFromTrade() Handles butTeam1RemoveTrade.Click

        Dim iRow As Short
        Dim team1Sal As Integer


        ' iSelectedRow is read here as an index into Team1TradeGrid, not into the roster grid, so
        ' it must refer to a trade-list row when this runs.
        Team1TradeSelRow = iSelectedRow

        ' AndAlso stops the cell read when no row is selected (-1). The counter only drops for
        ' rows with a nonzero pid, which matches AddToTrade's counting only for rows that have
        ' one.
        If Team1TradeSelRow >= 0 AndAlso Team1TradeGrid.Item(3, Team1TradeSelRow).Value <> 0 Then
            txtTeam1NumTrade.Text = Val(txtTeam1NumTrade.Text) - 1
        End If

        If Team1TradeSelRow >= 0 Then
            ' Removing from dtTeam1Trade also updates Team1TradeGrid through its BindingSource, so the
            ' salary loop below no longer sees the row.
            dtTeam1Trade.Rows.RemoveAt(Team1TradeSelRow)
        End If

        ' Calculate Salary
        team1Sal = 0
        ' The total is rebuilt from the remaining rows, the same way as in AddToTrade, so removing
        ' the last row gives "0,000".
        For iRow = 0 To Team1TradeGrid.RowCount - 1
            If Team1TradeGrid.Item(2, iRow).Value <> "" Then
                team1Sal = team1Sal + Team1TradeGrid.Item(2, iRow).Value
            Else
                team1Sal = team1Sal + 0
            End If
        Next
        labTeam1Salary.Text = Format$(team1Sal, "0,000")
        SalaryCheck()

    End Sub

    Private Sub RemoveFromTradeBlock() Handles butTeam1RemoveBlock.Click

        ' Team1TradeSelRow is reused here as a row index into Team1TradeBlock.
        Team1TradeSelRow = iSelectedRow
        If Team1TradeSelRow >= 0 Then
            ' The pid is read before RemoveAt because, once the row is removed, the same index
            ' points to the next row or to none.
            PlayerList.Item(Team1TradeBlock.Item(3, Team1TradeSelRow).Value).TradeBlock = False
            dtTeam1Block.Rows.RemoveAt(Team1TradeSelRow)
        End If
    End Sub

End Class
