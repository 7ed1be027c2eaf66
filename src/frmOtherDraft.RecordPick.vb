' Records draft picks on a draft form and handles the grid, suggestion labels and team-order
' labels around them. A single grid click puts a prospect's PID in txtSelectedPlayer.
' MakeDraftPick then reads it, fills the picked-name and college tables, sets salary, jersey and
' roster slot for the picking team, advances iPickInRound and rebuilds the list and board. A
' double-click on a grid row or on a suggestion label fills PlayerOrder and opens the player card
' at that position. Two clicks on team-order labels swap those entries in iPickOrder, with
' txtTeamsPicked, txtTeam1 and txtTeam2 holding the state between clicks.
Partial Public Class frmOtherDraft
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' labSuggested_Click reads slots 1 to 5, skips a slot holding 0 or less, and copies all five
    ''' into PlayerOrder so the card can step through them.
    ''' </summary>
    Private iTopFivePIDs(5) As Short

    'positions 1-5 will be top five

    Private Sub MakeDraftPick()

        Dim jersey As Integer
        Dim newplayer As String = ""

        ' A "No" here leaves the method before any sound, pick or change to iPickInRound.
        If txtIsDraftGoing.Text = "No" Then Exit Sub

        If bCPUFinishing = False Then
            PlayNonLoopSound(True, "\audio\interface\beep.wav")
        End If

        Dim DraftingPast As Boolean = False
        ' The picking team's record at index +32 is used whenever GameDate is not 0. At GameDate
        ' 108, a team there with 15 or more players records nothing, but the pick still advances
        ' below.
        If League.GameDate = 108 AndAlso TeamList(iPickOrder(iPickInRound) + 32).NumPlayers >= 15 Then
            DraftingPast = True
        End If

        ' A selected PID of 0 means nothing was chosen, so the pick passes. Both branches advance
        ' iPickInRound and clear the selection before refreshing.
        If txtSelectedPlayer.Text <> 0 Then
            'assign player to place here
            If DraftingPast = False Then
                ' A linear search of pool slots 1 to iPoolSize for the PID held in the text box,
                ' compared as a Double.
                For j As Integer = 1 To iPoolSize
                    If tDraftPool(j).PID = CDbl(txtSelectedPlayer.Text) Then

                        newplayer = tDraftPool(j).FirstName & " " & tDraftPool(j).LastName

                        ' If first and last name together run past 16 characters, the display name
                        ' becomes the first initial, a period, a space and the last name. For
                        ' example, lengths 10 and 8 give 18.
                        If Len(tDraftPool(j).FirstName) + Len(tDraftPool(j).LastName) > 16 Then
                            newplayer = Trim(Mid$(tDraftPool(j).FirstName, 1, 1)) & ". " & tDraftPool(j).LastName
                        End If

                        ' Both tables are indexed by team (the value from iPickOrder) and by
                        ' round, so each team has one cell per round.
                        sPickedNames(iPickOrder(iPickInRound), iCurrentRound) = tDraftPool(j).Position & " " & newplayer
                        sPickedColleges(iPickOrder(iPickInRound), iCurrentRound) = tDraftPool(j).College
                        tDraftPool(j).Drafted = True
                        tDraftPool(j).Team = iPickOrder(iPickInRound)

                        ' At GameDate 0 the prospect's own Contract is added to the team and cap
                        ' room is measured against League.SalaryCap. Otherwise a flat 35000 is
                        ' charged against 420000. For example, salary 300000 becomes 335000 and
                        ' CapStatus becomes 85000.
                        If League.GameDate = 0 Then
                            TeamList(iPickOrder(iPickInRound)).TeamSalary = TeamList(iPickOrder(iPickInRound)).TeamSalary + tDraftPool(j).Contract
                            TeamList(iPickOrder(iPickInRound)).CapStatus = League.SalaryCap - TeamList(iPickOrder(iPickInRound)).TeamSalary
                        Else
                            TeamList(iPickOrder(iPickInRound) + 32).TeamSalary = TeamList(iPickOrder(iPickInRound) + 32).TeamSalary + 35000
                            TeamList(iPickOrder(iPickInRound) + 32).CapStatus = 420000 - TeamList(iPickOrder(iPickInRound) + 32).TeamSalary
                            ' The player is given a one-year 35000 deal and moved to the +32 team
                            ' record, matching the salary charged above.
                            PlayerList(tDraftPool(j).PID).SetContractYear(35000, 1)

                            PlayerList(tDraftPool(j).PID).ContractYears = 1
                            PlayerList(tDraftPool(j).PID).ContractYearsLeft = 1
                            PlayerList(tDraftPool(j).PID).ContractValue = 35000

                            PlayerList(tDraftPool(j).PID).TeamID = iPickOrder(iPickInRound) + 32
                        End If

                        'jersey
                        Dim okay As Boolean = JerseyCheck(iPickOrder(iPickInRound) + iTeamIDOffset, tDraftPool(j).JerseyNum)

                        ' A requested jersey that passes JerseyCheck is kept as is. Otherwise the
                        ' loop below draws random numbers until one passes.
                        If okay = True Then
                            jersey = tDraftPool(j).JerseyNum
                        End If

                        Do While okay = False
                            ' Ranges by PositionNumber: 1 and 2 give 1 to 25, 3 gives 15 to 44, 4
                            ' gives 30 to 54, and 5 gives 40 to 54, since Int(n*Rnd()) runs from 0
                            ' to n-1.
                            If tDraftPool(j).PositionNumber = 1 Then
                                jersey = CInt(Int(25 * Rnd()) + 1)
                            ElseIf tDraftPool(j).PositionNumber = 2 Then
                                jersey = CInt(Int(25 * Rnd()) + 1)
                            ElseIf tDraftPool(j).PositionNumber = 3 Then
                                jersey = CInt(Int(30 * Rnd()) + 15)
                            ElseIf tDraftPool(j).PositionNumber = 4 Then
                                jersey = CInt(Int(25 * Rnd()) + 30)
                            ElseIf tDraftPool(j).PositionNumber = 5 Then
                                jersey = CInt(Int(15 * Rnd()) + 40)
                            End If

                            okay = JerseyCheck(iPickOrder(iPickInRound) + iTeamIDOffset, jersey)
                        Loop

                        ' The jersey actually assigned is written back to the pool entry.
                        tDraftPool(j).JerseyNum = jersey

                        If League.GameDate = 0 Then
                            ' In this branch the roster slot equals the round number iCurrentRound, so
                            ' NumPlayers is set to iCurrentRound rather than incremented.
                            TeamList(iPickOrder(iPickInRound)).NumPlayers = iCurrentRound
                            TeamList(iPickOrder(iPickInRound)).SetCurrentPlayers(tDraftPool(j).PID, iCurrentRound)
                            ' The ticker slot is NumTeams*(iCurrentRound-1)+iPickInRound+1, and the label shows one
                            ' less. For example, with 30 teams, round 2 and iPickInRound 4, the slot is 35
                            ' and the text starts "34.".
                            TickerList2(League.NumTeams * (iCurrentRound - 1) + iPickInRound + 1) = CStr(League.NumTeams * (iCurrentRound - 1) + iPickInRound) & ". " & UCase(TeamList(iPickOrder(iPickInRound)).GetCityName & " - " & tDraftPool(j).Position & " " & tDraftPool(j).FirstName & " " & tDraftPool(j).LastName & " - " & tDraftPool(j).College)
                        Else
                            ' The player is appended after the team's current last roster slot,
                            ' which is the new NumPlayers value.
                            TeamList(iPickOrder(iPickInRound) + 32).NumPlayers = TeamList(iPickOrder(iPickInRound) + 32).NumPlayers + 1
                            TeamList(iPickOrder(iPickInRound) + 32).SetCurrentPlayers(tDraftPool(j).PID, TeamList(iPickOrder(iPickInRound) + 32).NumPlayers)
                        End If

                        ' Setting j to iPoolSize ends the loop after the first prospect whose PID
                        ' matches.
                        j = iPoolSize

                    End If
                Next j
            End If

            'player drafted, let's move on
            iPickInRound = iPickInRound + 1
            ' Resetting the selection to 0 means the next call passes unless a new row is clicked
            ' first.
            txtSelectedPlayer.Text = 0
            txtLastColumn.Text = 0
            ' The list is rebuilt after each pick, so the chosen prospect shows as drafted.
            DraftListMake()
            ShowDraftBoard()
        Else
            ' A pass still moves to the next pick, with the same reset and refresh as a made pick.
            iPickInRound = iPickInRound + 1
            txtSelectedPlayer.Text = 0
            txtLastColumn.Text = 0
            DraftListMake()
            ShowDraftBoard()
        End If
    End Sub

    ''' <summary>
    ''' Opens the player card for the double-clicked row, with every visible row loaded so the card
    ''' can page through the grid in its current sort order.
    ''' </summary>
    Private Sub DraftGrid_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DraftGrid.CellDoubleClick

        ' Header clicks arrive with RowIndex -1.
        If e.RowIndex <= -1 Then Exit Sub

        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        ' Column 22 holds the PID. A value of 0 or less means the row has no player.
        If DraftGrid.Item(22, e.RowIndex).Value <= 0 Then Exit Sub

        Dim j As Short
        ' PlayerOrder is cleared over 1 to 1800 so entries from a longer earlier list do not
        ' remain.
        For j = 1 To 1800
            PlayerOrder(j) = 0
        Next j

        For j = 0 To DraftGrid.RowCount - 1
            PlayerOrder(j + 1) = CShort(DraftGrid.Item(22, j).Value)
        Next j

        ' Card positions are 1-based: row 0 maps to position 1 and PlayerOrder(1).
        Dim iCardPosition As Short = e.RowIndex + 1
        frmPlayerCard.txtPID.Text = DraftGrid.Item(22, e.RowIndex).Value
        frmPlayerCard.Visible = False
        frmPlayerCard.FormatCard()
        frmPlayerCard.ShowCard(iCardPosition, True)


    End Sub

    ''' <summary>
    ''' Columns 0 to 2 sort ascending by their named columns. Column 5 sorts descending by the "dht"
    ''' column. Any other column sorts descending by itself, so ratings show highest first.
    ''' </summary>
    Private Sub DraftGrid_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DraftGrid.ColumnHeaderMouseClick
        If e.ColumnIndex = 0 Then
            DraftGrid.Sort(DraftGrid.Columns.Item("posid"), System.ComponentModel.ListSortDirection.Ascending)
        ElseIf e.ColumnIndex = 1 Then
            DraftGrid.Sort(DraftGrid.Columns.Item("lname"), System.ComponentModel.ListSortDirection.Ascending)
        ElseIf e.ColumnIndex = 2 Then
            DraftGrid.Sort(DraftGrid.Columns.Item("college"), System.ComponentModel.ListSortDirection.Ascending)
        ElseIf e.ColumnIndex = 5 Then
            DraftGrid.Sort(DraftGrid.Columns.Item("dht"), System.ComponentModel.ListSortDirection.Descending)
        Else
            DraftGrid.Sort(DraftGrid.Columns.Item(e.ColumnIndex), System.ComponentModel.ListSortDirection.Descending)
        End If
    End Sub

    ''' <summary>
    ''' Only stores the PID. MakeDraftPick is what turns it into a pick.
    ''' </summary>
    Private Sub DraftGrid_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DraftGrid.CellClick
        If e.RowIndex > -1 Then
            txtSelectedPlayer.Text = DraftGrid.Item(22, e.RowIndex).Value
        End If
    End Sub

    ''' <summary>
    ''' Finds which of labSuggestions 1 to 5 was clicked by comparing the late-bound sender.Name,
    ''' then opens that prospect's card at position j.
    ''' </summary>
    Private Sub labSuggested_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        For j As Short = 1 To 5
            If labSuggestions(j).Name = sender.Name Then

                If iTopFivePIDs(j) > 0 Then
                    For jz As Short = 1 To 1800
                        PlayerOrder(jz) = 0
                    Next jz

                    For jz As Short = 1 To 5
                        PlayerOrder(jz) = iTopFivePIDs(jz)
                    Next jz

                    frmPlayerCard.txtPID.Text = CStr(iTopFivePIDs(j))
                    frmPlayerCard.Visible = False
                    frmPlayerCard.FormatCard()
                    frmPlayerCard.ShowCard(j, True)
                End If
            End If
        Next j

    End Sub

    ''' <summary>
    ''' Rebuilds the draft list whenever the check box is clicked.
    ''' </summary>
    Private Sub chkPosition_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        DraftListMake()
    End Sub

    ''' <summary>
    ''' The first label clicked is stored in txtTeam1. On the second click, iPickOrder entries
    ''' txtTeam1 and txtTeam2 are swapped. For example, clicking label 3 and then label 7 exchanges
    ''' iPickOrder(3) and iPickOrder(7), then the counters and colors reset.
    ''' </summary>
    Private Sub labTeamOrder_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        For j As Short = 1 To 32
            If labTeamOrders(j).Name = sender.Name Then
                labTeamOrders(j).ForeColor = Color.Orange
                ' Counts clicks since the last swap. Only values 1 and 2 occur, because the count
                ' resets to 0 after each swap.
                txtTeamsPicked.Text = Val(txtTeamsPicked.Text) + 1

                If Val(txtTeamsPicked.Text) = 1 Then
                    txtTeam1.Text = CStr(j)
                Else
                    txtTeam2.Text = CStr(j)

                    Dim iHeldTeam As Short = iPickOrder(CInt(Val(txtTeam1.Text)))
                    iPickOrder(CInt(Val(txtTeam1.Text))) = iPickOrder(CInt(Val(txtTeam2.Text)))
                    iPickOrder(CInt(Val(txtTeam2.Text))) = iHeldTeam

                    txtTeamsPicked.Text = 0
                    txtTeam1.Text = 0
                    txtTeam2.Text = 0

                    'change colors back
                    For k As Short = 1 To iNumDraftTeams
                        ' Restores gray on labels 1 to iNumDraftTeams, undoing the orange set on
                        ' both clicked labels.
                        labTeamOrders(k).ForeColor = Color.Gray
                    Next k

                    ' Redraws the order after the swap.
                    PlaceInOrder()
                End If
            End If
        Next j

    End Sub

    ''' <summary>
    ''' Patience and Spend are text fields. DPressure is a Short.
    ''' </summary>
    Private Structure teTeamTraits
        Public Patience As String
        Public Spend As String
        Public DPressure As Short
    End Structure

    ''' <summary>
    ''' Holds one prospect: identity, position with per-position depth flags, physical data,
    ''' ratings, contract and credit amounts, plus Drafted and Team for the outcome of a pick.
    ''' </summary>
    Private Structure teDraftee
        Public PID As Short
        Public FirstName As String
        Public LastName As String
        Public Position As String
        Public PositionNumber As Short
        Public DepthPG As Boolean
        Public DepthSG As Boolean
        Public DepthSF As Boolean
        Public DepthPF As Boolean
        Public DepthC As Boolean
        Public Age As Short
        Public Experience As Short
        Public JerseyNum As Short
        Public DisplayHeight As String
        Public Height As Short
        Public Weight As Short
        Public College As String
        Public FGI As Short
        Public FGJ As Short
        Public FT As Short
        Public FG3 As Short
        Public Scoring As Short
        Public Passing As Short
        Public Handling As Short
        Public OReb As Short
        Public DReb As Short
        Public Block As Short
        Public Steal As Short
        Public Defender As Short
        Public Discipline As Short
        Public DrawFoul As Short
        Public IQ As Short
        Public Contract As Integer
        Public Credits As Integer
        Public CoachCredits As Integer
        Public Drafted As Boolean
        Public Team As Short
    End Structure

End Class
