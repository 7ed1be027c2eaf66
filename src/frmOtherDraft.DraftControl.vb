' Runs a shortened draft that fills rosters from prior-year and other-league pools, then hands the
' league on to the season. The properties give readable names to draft state fields that are
' filled elsewhere in the class. The button handlers start the draft (PlaceInOrder, DraftListMake,
' DraftSetup), let the user edit or reshuffle the pick order, and make picks by hand or by
' computer through MakeDraftPick. They also show suggestions. Pressing the control button again
' afterwards writes results back to PlayerList, sets contracts, reranks teams, fills rosters and
' coaching staffs, advances the date and closes the form. CPUControl and txtIsDraftGoing together
' decide whether the computer-pick loop keeps running.
Partial Public Class frmOtherDraft
    Inherits System.Windows.Forms.Form
    'OTHER DRAFT is a form of frmDraft that is edited to just offer the ability
    'to run prior years and other leagues draft to fill in the rosters, so that
    'your players won't have to roster dump as many players

    ' The readable names of the draft state that Load (frmOtherDraft.Load.vb) fills.
    Private Property DPick As Short
        Get
            Return iPickInRound
        End Get
        Set(ByVal value As Short)
            iPickInRound = value
        End Set
    End Property
    Private ReadOnly Property DTeams As Short
        Get
            Return iNumDraftTeams
        End Get
    End Property
    Private ReadOnly Property DCount As Short
        Get
            Return iPoolSize
        End Get
    End Property
    ''' <summary>
    ''' The value stored at the current pick is used as the index into PickDoneList, so the skip
    ''' loop reads each entry as a team slot.
    ''' </summary>
    Private ReadOnly Property PickList As Short() 'hold player number of pick
        Get
            Return iPickOrder
        End Get
    End Property
    ''' <summary>
    ''' The skip-pick loop stops at any pick whose entry here is True, leaving that pick for the
    ''' user.
    ''' </summary>
    Private ReadOnly Property PickDoneList As Boolean() ' flags if the team's picks are made by hand
        Get
            Return bPicksByHand
        End Get
    End Property
    Private ReadOnly Property DraftList As teDraftee()
        Get
            Return tDraftPool
        End Get
    End Property
    ''' <summary>
    ''' Filled by butSuggest_Click with one PID per position number 1 to 5, or 0 when no player
    ''' qualifies.
    ''' </summary>
    Private ReadOnly Property LastOrder As Short()
        Get
            Return iTopFivePIDs
        End Get
    End Property
    ''' <summary>
    ''' Keeps the skip-pick loop running while True; this handler sets it and clears it when the
    ''' loop reaches a hand-picked team.
    ''' </summary>
    Private CPUControl As Boolean
    Private ReadOnly Property SelectLabels As Label()
        Get
            Return labTeamOrders
        End Get
    End Property
    Private ReadOnly Property LabelCont As Label()
        Get
            Return labSuggestions
        End Get
    End Property
    Private ReadOnly Property Draftee As DataTable
        Get
            Return dtAvailable
        End Get
    End Property

    ''' <summary>
    ''' The button's text picks the branch: "Start Draft" opens the draft, and any other text
    ''' finishes it and closes the form.
    ''' </summary>
    Private Sub butDraftControl_Click(ByVal e As System.Object, ByVal i As System.EventArgs) Handles butDraftControl.Click
        Call modAudio.PlayNonLoopSound(True, "\audio\interface\beep.wav")
        Dim x As Short
        Dim y As Short
        Dim z As Short
        Dim DoSchedule As CScheduleMaker
        Dim DoEnd As CEndSeason
        Dim OrderSetup As New CRosterSetup
        ' Sized NumTeams and used from index 1, so element 0 stays unused.
        Dim HoldRating(League.NumTeams) As Short
        Dim HoldTeam(League.NumTeams) As Short

        DoSchedule = New CScheduleMaker
        DoEnd = New CEndSeason
        ' Both branches start with the computer loop off and the draft marked as going.
        CPUControl = False
        txtIsDraftGoing.Text = "Yes"
        If butDraftControl.Text = "Start Draft" Then
            DPick = 1
            butDraftControl.Text = "Exit Draft"
            butDraftControl.Enabled = False
            butViewOrder.Enabled = False
            butEditOrder.Enabled = False
            butNewRandom.Enabled = False
            butCPUPick.Enabled = True
            butCPUFinish.Enabled = True
            butSelectPlayer.Enabled = True
            butSuggest.Enabled = True
            butSkipPick.Enabled = True
            ' Order matters: the pick order is placed first, then the available-player table is
            ' rebuilt, then the board is shown for pick 1.
            PlaceInOrder()
            DraftListMake()
            DraftSetup()
        Else
            DraftGrid.Visible = False

            ' A GameDate of 0 takes the full hand-off into the season; any other date only sets up
            ' teams 33 to 48 and jumps 25 days.
            If League.GameDate = 0 Then


                ' The date is set before the schedule is built, so the schedule starts from day
                ' 106.
                League.GameDate = 106
                Call DoSchedule.Initialize(False, True)
                ' Every game on schedule days 14 to 26 gets 1000 for both visitor and home,
                ' blanking those days.
                For x = 14 To 26
                    For y = 1 To ScheduleList(x).Count
                        ScheduleList(x).Item(y).Visitor = 1000
                        ScheduleList(x).Item(y).Home = 1000
                    Next y
                Next x

                ' One ticker entry per day-1 game plus one closing entry; with 15 games, entries 1
                ' to 15 list games and 16 is the closing line.
                TickerCount = ScheduleList(1).Count + 1
                For x = 1 To ScheduleList(1).Count
                    TickerList1(x) = "Today's Games: "
                    TickerList2(x) = UCase(TeamList.Item(ScheduleList(1).Item(x).Visitor).GetCityName & " " & TeamList.Item(ScheduleList(1).Item(x).Visitor).GetTeamName & " (" & TeamList.Item(ScheduleList(1).Item(x).Visitor).Wins & "-" & TeamList.Item(ScheduleList(1).Item(x).Visitor).Losses & ") @ " & TeamList.Item(ScheduleList(1).Item(x).Home).GetCityName & " " & TeamList.Item(ScheduleList(1).Item(x).Home).GetTeamName & " (" & TeamList.Item(ScheduleList(1).Item(x).Home).Wins & "-" & TeamList.Item(ScheduleList(1).Item(x).Home).Losses & ")")
                    TickerList3(x) = " "
                    TickerList4(x) = " "
                Next x
                TickerList1(TickerCount) = " "
                TickerList2(TickerCount) = UCase("For more info log onto www.gamestudio.example")
                TickerList3(TickerCount) = " "
                TickerList4(TickerCount) = " "

                'Setup the new list of players per team, before it was based only on contract when setting the draft
                'now since all the contract dates have been removed, we just want to set the team rosters to current leage rosters
                For n As Integer = 1 To DCount
                    ' Copies each draftee's team and jersey back onto the matching player, so the
                    ' league rosters match the draft results.
                    PlayerList.Item(DraftList(n).PID).TeamID = DraftList(n).Team
                    PlayerList.Item(DraftList(n).PID).JerseyNum = DraftList(n).JerseyNum
                Next n

                'Make sure all players have current contracts
                For n As Integer = 1 To PlayerList.Count
                    ' A rostered player whose first contract year is 0 gets a one-year 500000
                    ' deal. Any player with TeamID 0 or less has all seven contract years zeroed.
                    If PlayerList.Item(n).TeamID > 0 Then
                        If PlayerList.Item(n).GetContractYear(1) = 0 Then
                            PlayerList.Item(n).ContractYears = 1
                            PlayerList.Item(n).ContractYearsLeft = 1
                            PlayerList.Item(n).ContractValue = 500000
                            PlayerList.Item(n).SetContractYear(500000, 1)
                        End If
                    Else
                        PlayerList.Item(n).ContractYears = 0
                        PlayerList.Item(n).ContractYearsLeft = 0
                        PlayerList.Item(n).ContractValue = 0
                        For y = 1 To 7
                            PlayerList.Item(n).SetContractYear(0, y)
                        Next
                    End If
                Next

                ' These run after contracts are set, so demands and owner plans are based on the
                ' values just written.
                Call DoEnd.SetNewDemands()
                Call DoEnd.SetOwnerPlans()

                For n As Integer = 1 To PlayerList.Count
                    With PlayerList.Item(n)
                        ' Only teams 1 to 32 with years left are checked. Four- and five-year
                        ' deals become extendable at experience 3, and deals of six or more years
                        ' at experience 4. For example, a 6-year contract at experience 4 sets
                        ' CanBeExtended. The flag is never cleared here.
                        If .TeamID <> 0 AndAlso .TeamID <= 32 Then
                            If .ContractYearsLeft > 0 Then
                                If .ContractYears = 4 Then
                                    If .GetExperience(1) = 3 Then .CanBeExtended = True
                                ElseIf .ContractYears = 5 Then
                                    If .GetExperience(1) = 3 Then .CanBeExtended = True
                                ElseIf .ContractYears = 6 Then
                                    If .GetExperience(1) = 4 Then .CanBeExtended = True
                                ElseIf .ContractYears >= 7 Then
                                    If .GetExperience(1) = 4 Then .CanBeExtended = True
                                End If
                            End If
                        End If
                    End With
                Next

                For n As Integer = 1 To League.NumTeams
                    TeamList.Item(n).NumInactive = 0
                Next

                ' ValueTeam recalculates each team's DraftRank, which is copied with the team id
                ' into parallel arrays for sorting.
                For n As Integer = 1 To League.NumTeams
                    Call modGlobal.ValueTeam(TeamList.Item(n).TeamID)
                    HoldRating(n) = TeamList.Item(n).DraftRank
                    HoldTeam(n) = TeamList.Item(n).TeamID
                Next

                ' Bubble sort, ascending by rating, with team ids swapped alongside and x as the
                ' swap temporary. NumTeams passes are enough to fully sort NumTeams items.
                For n As Integer = 1 To League.NumTeams
                    For y = 1 To League.NumTeams - 1
                        If HoldRating(y) > HoldRating(y + 1) Then
                            x = HoldRating(y)
                            HoldRating(y) = HoldRating(y + 1)
                            HoldRating(y + 1) = x
                            x = HoldTeam(y)
                            HoldTeam(y) = HoldTeam(y + 1)
                            HoldTeam(y + 1) = x
                        End If
                    Next
                Next

                ' Ranks are rewritten as sort positions. With ratings 40, 12 and 25 for teams 1 to
                ' 3, team 2 gets rank 1, team 3 rank 2 and team 1 rank 3. Ties keep the lower team
                ' first, since the swap only happens on strictly greater.
                For n As Integer = 1 To League.NumTeams
                    TeamList.Item(HoldTeam(n)).DraftRank = n
                Next

                'Setup Rosters
                For n As Integer = 1 To DTeams
                    Call OrderSetup.Initialize(n, False)
                Next

                For n As Integer = 1 To DTeams
                    'this is order setup where coach is setup from team not draft order
                    For y = 1 To 4
                        If TeamList.Item(n).GetCoachID(y) = 0 Then
                            For z = 1 To NonPlayerList.Count()
                                If NonPlayerList.Item(z).TeamID = 0 And NonPlayerList.Item(z).CoachLevel = y And NonPlayerList.Item(z).IsCoach = True Then
                                    TeamList.Item(n).SetCoachID(NonPlayerList.Item(z).NonPlayerID, y)
                                    NonPlayerList.Item(z).TeamID = n
                                    NonPlayerList.Item(z).ContractYears = 1
                                    NonPlayerList.Item(z).SetContractYear((5 - y) * 300000, 1)
                                    z = NonPlayerList.Count()
                                End If
                            Next
                        End If
                    Next
                Next

                For n As Integer = 1 To NonPlayerList.Count()
                    ' Ratings are rescouted for every human-controlled non-player after rosters
                    ' and staffs are final.
                    If NonPlayerList.Item(n).IsHuman = True Then Call modGlobal.ScoutRatings(NonPlayerList.Item(n).NonPlayerID, False)
                Next

                Call frmTopBar.SetupRatingDisplay()
                Call modGlobal.AdvanceDate(1)
            Else
                ' On a later date, only teams 33 to 48 get roster setup before the 25-day jump.
                For n As Integer = 33 To 48
                    Call OrderSetup.Initialize(n, False)
                Next
                Call modGlobal.AdvanceDate(25)
            End If
            ' A loaded user gets the office mail check; otherwise the commissioner's office does.
            If UserLoaded > 0 Then
                Call frmOffice.CheckEmail()
            Else
                Call frmCommishOffice.CheckEmail()
            End If
            Me.Close()

        End If

    End Sub
    ''' <summary>
    ''' Order editing turns the team-order labels on and greys them to show that they can be
    ''' swapped. Reshuffling is blocked until the edit is done.
    ''' </summary>
    Private Sub butEditOrder_Click(ByVal e As System.Object, ByVal i As System.EventArgs) Handles butEditOrder.Click
        Dim DoPos As Short

        Call modAudio.PlayNonLoopSound(True, "\audio\interface\beep.wav")
        butEditDone.Enabled = True
        butNewRandom.Enabled = False
        For DoPos = 1 To DTeams
            SelectLabels(DoPos).Enabled = True
            SelectLabels(DoPos).ForeColor = Color.Gray
        Next
        labSwapInfo.Visible = True
    End Sub
    ''' <summary>
    ''' Reverses butEditOrder_Click: the labels are locked and shown in black, and reshuffling is
    ''' allowed again.
    ''' </summary>
    Private Sub butEditDone_Click(ByVal e As System.Object, ByVal i As System.EventArgs) Handles butEditDone.Click
        Dim DoPos As Short
        Call modAudio.PlayNonLoopSound(True, "\audio\interface\beep.wav")
        butNewRandom.Enabled = True
        butEditDone.Enabled = False
        For DoPos = 1 To DTeams
            SelectLabels(DoPos).Enabled = False
            SelectLabels(DoPos).ForeColor = Color.Black
        Next
        labSwapInfo.Visible = False
    End Sub
    Private Sub butNewRandom_Click(ByVal e As System.Object, ByVal i As System.EventArgs) Handles butNewRandom.Click
        Dim DoPos As Integer

        Call modAudio.PlayNonLoopSound(True, "\audio\interface\beep.wav")
        ' Slots 1 to 33 of the pick list are zeroed before a fresh random order is drawn.
        For DoPos = 1 To 33
            PickList(DoPos) = 0
        Next
        Call MakeRandomOrder()
    End Sub
    Private Sub butSelectPlayer_Click(ByVal e As System.Object, ByVal i As System.EventArgs) Handles butSelectPlayer.Click
        Call MakeDraftPick()
    End Sub

    Private Sub butSkipPick_Click(ByVal e As System.Object, ByVal i As System.EventArgs) Handles butSkipPick.Click
        Call modAudio.PlayNonLoopSound(True, "\audio\interface\beep.wav")
        CPUControl = True
        ' Picks are made in a loop until the current pick's PickDoneList entry is True or the
        ' draft is over. If it is already True on entry, the loop only re-enables the buttons.
        Do While CPUControl = True And txtIsDraftGoing.Text = "Yes"
            ' The buttons are disabled on every pass so the user cannot start another pick while
            ' the loop runs. DoEvents then lets the form repaint between picks.
            butCPUFinish.Enabled = False
            butCPUPick.Enabled = False
            butSkipPick.Enabled = False
            If PickDoneList(PickList(DPick)) = False Then
                ' txtCPUFinish reads "Yes" while the computer is making picks and is set back to
                ' "No" when control returns to the user.
                txtCPUFinish.Text = "Yes"
                Call MakeDraftPick()
                System.Windows.Forms.Application.DoEvents()
            Else
                CPUControl = False
                txtCPUFinish.Text = "No"
                butCPUFinish.Enabled = True
                butCPUPick.Enabled = True
                butSkipPick.Enabled = True
            End If
        Loop
    End Sub

    ''' <summary>
    ''' For each position number 1 to 5, picks the undrafted pool player with the highest
    ''' CoachCredits. The comparison is strictly greater, so on a tie the first player found stays,
    ''' and a player with 0 credits is never chosen, which shows as "none".
    ''' </summary>
    Private Sub butSuggest_Click(ByVal e As System.Object, ByVal i As System.EventArgs) Handles butSuggest.Click
        Dim BP, x, BPlayer As Integer
        Dim BestC As Long
        Dim PosName As String

        Call modAudio.PlayNonLoopSound(True, "\audio\interface\beep.wav")
        For x = 1 To 5
            LastOrder(x) = 0
        Next

        For BP = 1 To 5
            BestC = 0
            BPlayer = 0
            For x = 1 To DCount
                If DraftList(x).PositionNumber = BP And DraftList(x).Drafted = False Then
                    If DraftList(x).CoachCredits > BestC Then
                        BestC = DraftList(x).CoachCredits
                        BPlayer = DraftList(x).PID
                    End If
                End If
            Next x
            LastOrder(BP) = BPlayer
        Next BP

        ' Position numbers 1 to 5 map to PG, SG, SF, PF and C for the labels.
        For BP = 1 To 5
            If BP = 1 Then
                PosName = "PG"
            ElseIf BP = 2 Then
                PosName = "SG"
            ElseIf BP = 3 Then
                PosName = "SF"
            ElseIf BP = 4 Then
                PosName = "PF"
            ElseIf BP = 5 Then
                PosName = "C"
            Else
                PosName = ""
            End If
            If LastOrder(BP) > 0 Then
                LabelCont(BP).Text = PosName & " - " & PlayerList.Item(LastOrder(BP)).GetFirstName & " " & PlayerList.Item(LastOrder(BP)).GetLastName & " (" & PlayerList.Item(LastOrder(BP)).GetCollege & ")"
            Else
                LabelCont(BP).Text = PosName & " - none"
            End If
        Next BP
        fraSuggest.Visible = True
    End Sub


    Private Sub butViewOrder_Click(ByVal e As System.Object, ByVal i As System.EventArgs) Handles butViewOrder.Click
        Call modAudio.PlayNonLoopSound(True, "\audio\interface\beep.wav")
        fraDraftInfo.Visible = True
    End Sub
    Private Sub DraftListMake()
        'automatically set draft order based in numdrafted
        Draftee.Clear()
        ListAvailablePlayers()

    End Sub

    ''' <summary>
    ''' Shows the first team on the clock: the round's ticker entries (AddRoundToTicker), then the pick slots,
    ''' the team, its roster and the suggested pick (ShowDraftBoard).
    ''' </summary>
    Private Sub DraftSetup()
        AddRoundToTicker()
        ShowDraftBoard()
    End Sub
End Class
