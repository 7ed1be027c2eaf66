Partial Public Class frmTrades
    Inherits System.Windows.Forms.Form

    ' Trade Variables 

    ' Used for ComboBox DataSource
    ' Trading Datatables


    ' Initialize Trades Form

    Private Sub GetGrids()

        ' ggy is built together with the other five tables, so its column count guards the whole
        ' method; a second run would add duplicate column names, which DataTable rejects.
        If ggy.Columns.Count > 0 Then Exit Sub
        ' Code elsewhere reads cells by index: 0 Pos, 1 Name, 2 Salary, 3 pid, 4 elig. Reordering
        ' these columns breaks every trade check.
        ggy.Columns.Add("Pos", GetType(String))
        ggy.Columns.Add("Name", GetType(String))
        ggy.Columns.Add("Salary", GetType(String))
        ggy.Columns.Add("pid", GetType(Short))
        ggy.Columns.Add("elig", GetType(String))
        ggy.Columns.Add("score", GetType(Short))
        Team1GridSource.DataSource = ggy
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

        ' All six tables share one schema so ImportRow can copy rows between them by column name.
        ggz.Columns.Add("Pos", GetType(String))
        ggz.Columns.Add("Name", GetType(String))
        ggz.Columns.Add("Salary", GetType(String))
        ggz.Columns.Add("pid", GetType(Short))
        ggz.Columns.Add("elig", GetType(String))
        ggz.Columns.Add("score", GetType(Short))
        Team1TradeBlockSource.DataSource = ggz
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

        gha.Columns.Add("Pos", GetType(String))
        gha.Columns.Add("Name", GetType(String))
        gha.Columns.Add("Salary", GetType(String))
        gha.Columns.Add("pid", GetType(Short))
        gha.Columns.Add("elig", GetType(String))
        gha.Columns.Add("score", GetType(Short))
        Team1TradeGridSource.DataSource = gha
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

        ghb.Columns.Add("Pos", GetType(String))
        ghb.Columns.Add("Name", GetType(String))
        ghb.Columns.Add("Salary", GetType(String))
        ghb.Columns.Add("pid", GetType(Short))
        ghb.Columns.Add("elig", GetType(String))
        ghb.Columns.Add("score", GetType(Short))
        Team2GridSource.DataSource = ghb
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

        ghc.Columns.Add("Pos", GetType(String))
        ghc.Columns.Add("Name", GetType(String))
        ghc.Columns.Add("Salary", GetType(String))
        ghc.Columns.Add("pid", GetType(Short))
        ghc.Columns.Add("elig", GetType(String))
        ghc.Columns.Add("score", GetType(Short))
        Team2TradeBlockSource.DataSource = ghc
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

        ghd.Columns.Add("Pos", GetType(String))
        ghd.Columns.Add("Name", GetType(String))
        ghd.Columns.Add("Salary", GetType(String))
        ghd.Columns.Add("pid", GetType(Short))
        ghd.Columns.Add("elig", GetType(String))
        ghd.Columns.Add("score", GetType(Short))
        Team2TradeGridSource.DataSource = ghd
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

        Dim GFFF As Short

        ggt = "Roster"
        txtCPUOffer.Text = "N"

        If txtWord.Text = "roster" Then
            For GFFF = 0 To cmbTeam1.Items.Count - 1
                If League.TeamLoaded = CDAA1.Item(GFFF).value Then
                    cmbTeam1.SelectedIndex = GFFF
                    GFFF = League.NumTeams - 1
                End If
            Next
            ' If no combo entry matches the loaded team, the first team is selected.
            If cmbTeam1.SelectedIndex = -1 Then
                cmbTeam1.SelectedIndex = 0
            End If
        ElseIf txtWord.Text = "draft" Then
            For GFFF = 0 To cmbTeam1.Items.Count - 1
                If League.TeamLoaded = CDAA1.Item(GFFF).value Then
                    cmbTeam1.SelectedIndex = GFFF
                    GFFF = League.NumTeams - 1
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

    ''' <summary>
    ''' Checks salaries and roster size, then either executes the trade, asks both human owners to
    ''' agree, or offers it to a computer-owned team.
    ''' </summary>
    Private Sub MakeTrade(ByVal BAA As Object, ByVal e As System.EventArgs) Handles butMakeTrade.Click


        Dim Sure As DialogResult
        Dim ManyPlayers As Boolean
        Dim iTradeO As Short
        Dim iTradeT As Short

        Dim Temp1 As Short
        Dim Temp2 As Short

        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        Temp1 = cmbTeam1.SelectedValue
        Temp2 = cmbTeam2.SelectedValue
        iTradeO = 0
        iTradeT = 0

        iTradeO = Team1TradeGrid.RowCount
        iTradeT = Team2TradeGrid.RowCount
        ggi = TeamList.Item(Temp1).HumanOwned
        ggj = TeamList.Item(Temp2).HumanOwned

        ' Only the exact text "YES" in labSalaryCheck lets the trade continue; any other text
        ' stops it.
        If labSalaryCheck.Text = "YES" Then
            ManyPlayers = False
            ' Roster after the trade is current players plus incoming minus outgoing, capped at
            ' 20; for example 18 + 3 - 1 = 20 passes and 18 + 4 - 1 = 21 is blocked.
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
                If ggi = True And ggj = True Then
                    Sure = MsgBox("Both teams are human owned. Do both teams agree to this trade?", _
                            MsgBoxStyle.OkCancel)
                    If Sure = DialogResult.OK Then
                        butTradePlayers_Click()
                    End If

                    ' Can't offer trades for CPU owned teams
                ElseIf ggi = False Then
                    MsgBox("You cannot propose trades for a computer owned team.")

                    ' A user has to agree to offer a trade
                ElseIf ggi = True And ggj = False Then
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
    ''' Adds row ggr of Team1Grid to the trade after the eligibility and draft-pick checks, then
    ''' updates the salary total.
    ''' </summary>
    Private Sub AddToTrade() Handles butTeam1AddTrade.Click

        Dim BAE As Boolean
        Dim BAF As Boolean
        Dim BAH As Boolean
        Dim BAG As Integer
        Dim BBD As Short
        Dim BAI As Short

        txtCPUOffer.Text = "N"
        ' ggr holds the row index the action applies to.
        gge = ggr

        ' Trading a player you don't want to. 
        If Team1Grid.Item(4, gge).Value = "Y" Then
            MsgBox("This player is not currently eligible to be traded.")
            Exit Sub
        End If

        ' Is the player in question a 1st round draft pick and trading a consecutive
        ' year first round draft pick?
        If BCAAA And Team1Grid.Item(3, gge).Value > 10000 AndAlso _
        Mid((Team1Grid.Item(1, gge).Value), 1, 1) = 1 Then
            BAF = False
            ' Now look at each draft pick in the trade and compare years. If there is a draft pick 
            ' of n-1 or n+1, set the check variable to true
            For BBD = 0 To Team1TradeGrid.RowCount - 1
                ' Rows with a blank Pos or a pid of 0 are skipped, so empty rows never count as
                ' picks.
                If Team1TradeGrid.Item(0, BBD).Value <> "" And Team1TradeGrid.Item(3, BBD).Value <> 0 Then
                    ' For picks, the Pos column holds the year, so a pick one year before or after
                    ' the selected one counts as consecutive.
                    If Team1TradeGrid.Item(3, BBD).Value > 10000 AndAlso _
                    ((Team1TradeGrid.Item(0, BBD).Value = Team1Grid.Item(0, gge).Value - 1) _
                    Or (Team1TradeGrid.Item(0, BBD).Value = Team1Grid.Item(0, gge).Value + 1)) _
                    AndAlso Trim$(Mid$(Team1TradeGrid.Item(1, BBD).Value, 1)) = Trim$(Mid$(Team1Grid.Item(1, gge).Value, 1)) Then
                        BAF = True
                    End If

                End If
            Next

            If BAF Then
                ' Now make sure the draft pick to be added is not n-1 or n+1
                BAE = False
                BAH = False
                For BBD = 0 To Team1Grid.RowCount - 1
                    If Not BBD = gge And Team1Grid.Item(3, BBD).Value > 10000 Then
                        If Team1Grid.Item(0, BBD).Value = Team1Grid.Item(0, gge).Value - 1 AndAlso _
                        Trim$(Mid$(Team1Grid.Item(1, BBD).Value, 1)) = Trim$(Mid$(Team1Grid.Item(1, gge).Value, 1)) Then

                            BAE = True
                            For BAI = 0 To Team1TradeGrid.RowCount - 1
                                If Team1TradeGrid.Item(3, BAI).Value = Team1Grid.Item(3, BBD).Value Then
                                    BAE = False
                                End If

                            Next

                        End If

                        If Team1Grid.Item(0, BBD).Value = Team1Grid.Item(0, gge).Value + 1 AndAlso _
                        Trim$(Mid$(Team1Grid.Item(1, BBD).Value, 1)) = Trim$(Mid$(Team1Grid.Item(1, gge).Value, 1)) Then

                            BAH = True
                            For BAI = 0 To Team1TradeGrid.RowCount - 1
                                If Team1TradeGrid.Item(3, BAI).Value = Team1Grid.Item(3, BBD).Value Then
                                    BAH = False
                                End If
                            Next

                        End If


                    End If
                Next
                ' The ban is lifted only when both BAE and BAH end True; one flag alone leaves BAF
                ' set.
                If BAE And BAH Then
                    BAF = False
                End If
            End If

            If BAF Then
                MsgBox("You cannot trade consecutive years 1st round draft picks.")
                Exit Sub
            End If

        End If

        ' Draft picks can share a pid, so a pick counts as already in the trade only if its elig
        ' value matches too; for a player a pid match is enough.
        BAE = False
        For BBD = 0 To Team1TradeGrid.RowCount - 1
            If Team1TradeGrid.Item(3, BBD).Value = Team1Grid.Item(3, gge).Value Then
                If Team1Grid.Item(3, gge).Value > 10000 Then
                    If Team1TradeGrid.Item(4, BBD).Value = Team1Grid.Item(4, gge).Value Then
                        BAE = True
                    End If
                Else
                    BAE = True
                End If
            End If
        Next
        If BAE = False Then
            ' The Team 1 trade grid takes at most 5 rows.
            If Team1TradeGrid.RowCount < 5 Then
                gha.ImportRow(ggy.Rows(gge))
                txtTeam1NumTrade.Text = Val(txtTeam1NumTrade.Text) + 1
            End If
        End If


        ' Calculate Salary
        BAG = 0
        ' Salary is a String column and is summed through implicit conversion, with blanks counted
        ' as 0; "1500" + "2500" gives 4000, shown as "4,000", and 500 shows as "0,500".
        For BBD = 0 To Team1TradeGrid.RowCount - 1
            If Team1TradeGrid.Item(2, BBD).Value <> "" Then
                BAG = BAG + Team1TradeGrid.Item(2, BBD).Value
            Else
                BAG = BAG + 0
            End If
        Next
        labTeam1Salary.Text = Format$(BAG, "0,000")
        ' SalaryCheck runs after every change to the trade list so the result matches the current
        ' total.
        SalaryCheck()

    End Sub


    ''' <summary>
    ''' Puts row ggr of Team1Grid on the trading block if it is an eligible player not already
    ''' listed.
    ''' </summary>
    Private Sub BAAAA() Handles butTeam1AddBlock.Click

        Dim BAE As Boolean
        Dim BAD As Short

        gge = ggr
        ' Trading a player you don't want to. 
        If Team1Grid.Item(4, gge).Value = "Y" Then
            MsgBox("This player is not currently eligible to be traded.")
            Exit Sub
        End If

        ' Only players can be added to the trading block
        If Team1Grid.Item(3, gge).Value >= 10000 Then
            MsgBox("Only players can be placed on the trading block.")
            Exit Sub
        End If

        BAE = False
        For BAD = 0 To Team1TradeBlock.RowCount - 1
            ' Can't add players that are already on the trading block
            If Team1TradeBlock.Item(3, BAD).Value = Team1Grid.Item(3, gge).Value Then
                If Team1Grid.Item(3, gge).Value > 10000 Then
                    If Team1TradeBlock.Item(4, BAD).Value = Team1Grid.Item(4, gge).Value Then
                        BAE = True
                    End If
                Else
                    BAE = True
                End If
            End If
        Next

        If BAE = False Then
            ggz.ImportRow(ggy.Rows(gge))
            ' PlayerList is keyed by pid, and the flag is set only when a new row was added.
            PlayerList.Item(Team1Grid.Item(3, gge).Value).TradeBlock = True
        End If

    End Sub

    ''' <summary>
    ''' Removes row ggr from the Team 1 trade list and recalculates the salary.
    ''' </summary>
    Private Sub CAAA1() Handles butTeam1RemoveTrade.Click

        Dim BAD As Short
        Dim BAE As Integer


        ggg = ggr

        ' Only rows with a nonzero pid were counted when added, so only those lower the count.
        If ggg >= 0 AndAlso Team1TradeGrid.Item(3, ggg).Value <> 0 Then
            txtTeam1NumTrade.Text = Val(txtTeam1NumTrade.Text) - 1
        End If

        If ggg >= 0 Then
            ' Removing from gha also updates Team1TradeGrid through its BindingSource, so the
            ' salary loop below no longer sees the row.
            gha.Rows.RemoveAt(ggg)
        End If

        ' Calculate Salary
        BAE = 0
        For BAD = 0 To Team1TradeGrid.RowCount - 1
            If Team1TradeGrid.Item(2, BAD).Value <> "" Then
                BAE = BAE + Team1TradeGrid.Item(2, BAD).Value
            Else
                BAE = BAE + 0
            End If
        Next
        labTeam1Salary.Text = Format$(BAE, "0,000")
        SalaryCheck()

    End Sub

    Private Sub RemoveFromTradeBlock() Handles butTeam1RemoveBlock.Click

        ggg = ggr
        If ggg >= 0 Then
            ' The flag is cleared before the row is removed because the pid is read from that row.
            PlayerList.Item(Team1TradeBlock.Item(3, ggg).Value).TradeBlock = False
            ggz.Rows.RemoveAt(ggg)
        End If
    End Sub

End Class
