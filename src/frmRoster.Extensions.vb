' Drives the roster form's player selection and its contract-extension talks. A click or cell
' entry in StatsGrid2, StatsGrid3 or ContractsGrid stores that row's player ID in MPlayerLoaded.
' ComputeDemands, ShowExtension, ReplyExtension and the renounce button then use that ID as the
' key into PlayerList. ShowExtension fills the extension page and copies the player's demands into
' MOfferAmt, MOfferYears and MOfferRaise. ReplyExtension compares those offer values with the
' demands, adjusts the demands and ChancesLeft, then calls ShowExtension to redraw.
Option Explicit On
Partial Public Class frmRoster
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads and writes the form field iSelectedPID, so both names hold one shared player ID; the
    ''' No buttons and butRenounceOK_Click clear it to 0.
    ''' </summary>
    Private Property MPlayerLoaded As Short
        Get
            Return iSelectedPID
        End Get
        Set(ByVal value As Short)
            iSelectedPID = value
        End Set
    End Property
    ''' <summary>
    ''' Player ID that butRenounceOK_Click copies into MPlayerLoaded before renouncing, so it must
    ''' hold the intended player when that button is clicked.
    ''' </summary>
    Dim MClickedRenounce As Short
    ''' <summary>
    ''' Reads and writes lngOfferAmount; ShowExtension sets it to the player's current demand and
    ''' ReplyExtension treats it as the amount offered.
    ''' </summary>
    Private Property MOfferAmt As Integer
        Get
            Return lngOfferAmount
        End Get
        Set(ByVal value As Integer)
            lngOfferAmount = value
        End Set
    End Property
    ''' <summary>
    ''' Previous offer amount checked by ReplyExtension; it starts at 0, so the first offer can
    ''' never trip the 10% step-up rule.
    ''' </summary>
    Dim MOldOffer As Integer
    ''' <summary>
    ''' Reads and writes iOfferYears, the offered length that ReplyExtension compares with
    ''' YearsDemand.
    ''' </summary>
    Private Property MOfferYears As Short
        Get
            Return iOfferYears
        End Get
        Set(ByVal value As Short)
            iOfferYears = value
        End Set
    End Property
    ''' <summary>
    ''' Reads and writes intRaise, the offered raise that ReplyExtension compares with RaiseDemand.
    ''' </summary>
    Private Property MOfferRaise As Short
        Get
            Return intRaise
        End Get
        Set(ByVal value As Short)
            intRaise = value
        End Set
    End Property
    ''' <summary>
    ''' Exposes the iRosterPIDs array; the grid handlers copy its elements 1 to 20 into PlayerOrder
    ''' and leave element 0 untouched.
    ''' </summary>
    Private ReadOnly Property TempPlayerOrder As Short()
        Get
            Return iRosterPIDs
        End Get
    End Property
    ''' <summary>
    ''' Pixel position of the last mouse-down that did not open a player card; a later press at
    ''' exactly the same point on any of the three grids counts as a repeat click.
    ''' </summary>
    Dim MouseDownX As Short
    Dim MouseDownY As Short
    ''' <summary>
    ''' Backing list for cmbExpense, refilled in place by cmbInstruction_SelectedIndexChanged.
    ''' </summary>
    Dim CDList As New ArrayList
    ''' <summary>
    ''' Exposes the labCurrentInstructions array; cmbPlayer_SelectedIndexChanged writes its indexes
    ''' 0 to 3.
    ''' </summary>
    Private ReadOnly Property InstructionLabels As System.Windows.Forms.Label()
        Get
            Return labCurrentInstructions
        End Get
    End Property

    ''' <summary>
    ''' A press on a data row either opens the player card or selects the player; header hits
    ''' (RowIndex -1) are ignored. A press at the stored MouseDownX/MouseDownY counts as a second
    ''' click. Any other press records the point, selects the row's player through SetPlayerOptions,
    ''' and then opens an editor on right-click or starts a drag. Column 16 holds the player ID in
    ''' this grid.
    ''' </summary>
    Private Sub StatsGrid2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles StatsGrid2.MouseDown
        Dim TempX As Short
        Dim i As Short

        If StatsGrid2.HitTest(e.X, e.Y).RowIndex > -1 Then
            ' The stored point is not reset after a card opens, so further presses at the same
            ' spot keep reopening it until the mouse moves.
            If MouseDownX = e.X And MouseDownY = e.Y Then
                For i = 1 To 20
                    PlayerOrder(i) = TempPlayerOrder(i)

                Next i

                If StatsGrid2.HitTest(e.X, e.Y).RowIndex > -1 Then
                    Call modAudio.PlayNonLoopSound(True, "\audio\interface\beep.wav")

                    ' Rows whose ID column is 0 or less only beep and show no card.
                    If StatsGrid2.Item(16, StatsGrid2.HitTest(e.X, e.Y).RowIndex).Value > 0 Then
                        MPlayerLoaded = StatsGrid2.Item(16, StatsGrid2.HitTest(e.X, e.Y).RowIndex).Value
                        ' ShowCard receives the 1-based row position: grid row 0 is passed as 1.
                        TempX = StatsGrid2.HitTest(e.X, e.Y).RowIndex + 1
                        My.Forms.frmPlayerCard.txtPID.Text = StatsGrid2.Item(16, StatsGrid2.HitTest(e.X, e.Y).RowIndex).Value
                        My.Forms.frmPlayerCard.Visible = False
                        My.Forms.frmPlayerCard.FormatCard()
                        My.Forms.frmPlayerCard.ShowCard(TempX, True)
                    End If
                End If
            Else
                MouseDownX = e.X
                MouseDownY = e.Y
                ' A first press selects the row's player without the above-zero check that guards
                ' the card.
                MPlayerLoaded = StatsGrid2.Item(16, StatsGrid2.HitTest(e.X, e.Y).RowIndex).Value
                SetPlayerOptions(MPlayerLoaded)

                If e.Button = Windows.Forms.MouseButtons.Right Then
                    ' UserLoaded of 0 routes editing to frmEditorCommish and any other value to
                    ' frmEditor; each is hidden before SetupPage receives the player ID.
                    If UserLoaded = 0 Then
                        My.Forms.frmEditorCommish.Visible = False
                        My.Forms.frmEditorCommish.SetupPage(MPlayerLoaded)
                    Else
                        My.Forms.frmEditor.Visible = False
                        My.Forms.frmEditor.SetupPage(MPlayerLoaded)
                    End If
                Else
                    ' The drag data is the row index, with only the Move effect allowed.
                    StatsGrid2.DoDragDrop(StatsGrid2.HitTest(e.X, e.Y).RowIndex, DragDropEffects.Move)
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Keeps the selected player in step as the current cell moves; column 14 holds the player ID
    ''' in this grid.
    ''' </summary>
    Private Sub StatsGrid3_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles StatsGrid3.CellEnter
        If e.RowIndex > -1 Then
            MPlayerLoaded = StatsGrid3.Item(14, e.RowIndex).Value
            SetPlayerOptions(MPlayerLoaded)
        End If
    End Sub

    ''' <summary>
    ''' Same card, editor and drag handling as StatsGrid2_MouseDown, reading the player ID from
    ''' column 14. It shares MouseDownX/MouseDownY with the other grids, so a press here at the
    ''' point last pressed on another grid also counts as a repeat click.
    ''' </summary>
    Private Sub StatsGrid3_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles StatsGrid3.MouseDown
        Dim TempX As Short
        Dim i As Short

        If StatsGrid3.HitTest(e.X, e.Y).RowIndex > -1 Then
            If MouseDownX = e.X And MouseDownY = e.Y Then
                For i = 1 To 20
                    PlayerOrder(i) = TempPlayerOrder(i)

                Next i

                If StatsGrid3.HitTest(e.X, e.Y).RowIndex > -1 Then
                    Call modAudio.PlayNonLoopSound(True, "\audio\interface\beep.wav")

                    If StatsGrid3.Item(14, StatsGrid3.HitTest(e.X, e.Y).RowIndex).Value > 0 Then
                        MPlayerLoaded = StatsGrid3.Item(14, StatsGrid3.HitTest(e.X, e.Y).RowIndex).Value
                        TempX = StatsGrid3.HitTest(e.X, e.Y).RowIndex + 1
                        My.Forms.frmPlayerCard.txtPID.Text = StatsGrid3.Item(14, StatsGrid3.HitTest(e.X, e.Y).RowIndex).Value
                        My.Forms.frmPlayerCard.Visible = False
                        My.Forms.frmPlayerCard.FormatCard()
                        My.Forms.frmPlayerCard.ShowCard(TempX, True)
                    End If
                End If
            Else
                MouseDownX = e.X
                MouseDownY = e.Y
                MPlayerLoaded = StatsGrid3.Item(14, StatsGrid3.HitTest(e.X, e.Y).RowIndex).Value
                SetPlayerOptions(MPlayerLoaded)

                If e.Button = Windows.Forms.MouseButtons.Right Then
                    If UserLoaded = 0 Then
                        My.Forms.frmEditorCommish.Visible = False
                        My.Forms.frmEditorCommish.SetupPage(MPlayerLoaded)
                    Else
                        My.Forms.frmEditor.Visible = False
                        My.Forms.frmEditor.SetupPage(MPlayerLoaded)
                    End If
                Else
                    StatsGrid3.DoDragDrop(StatsGrid3.HitTest(e.X, e.Y).RowIndex, DragDropEffects.Move)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Keeps the selected player in step as the current cell moves; column 9 holds the player ID in
    ''' this grid.
    ''' </summary>
    Private Sub ContractsGrid_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles ContractsGrid.CellEnter
        If e.RowIndex > -1 Then
            MPlayerLoaded = ContractsGrid.Item(9, e.RowIndex).Value
            SetPlayerOptions(MPlayerLoaded)
        End If
    End Sub

    ''' <summary>
    ''' Same card, editor and drag handling as the other grids, reading the player ID from column 9.
    ''' </summary>
    Private Sub ContractsGrid_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ContractsGrid.MouseDown
        Dim TempX As Short
        Dim i As Short

        If ContractsGrid.HitTest(e.X, e.Y).RowIndex > -1 Then
            If MouseDownX = e.X And MouseDownY = e.Y Then
                For i = 1 To 20
                    PlayerOrder(i) = TempPlayerOrder(i)

                Next i

                If ContractsGrid.HitTest(e.X, e.Y).RowIndex > -1 Then
                    Call modAudio.PlayNonLoopSound(True, "\audio\interface\beep.wav")

                    If ContractsGrid.Item(9, ContractsGrid.HitTest(e.X, e.Y).RowIndex).Value > 0 Then
                        MPlayerLoaded = ContractsGrid.Item(9, ContractsGrid.HitTest(e.X, e.Y).RowIndex).Value
                        TempX = ContractsGrid.HitTest(e.X, e.Y).RowIndex + 1
                        My.Forms.frmPlayerCard.txtPID.Text = ContractsGrid.Item(9, ContractsGrid.HitTest(e.X, e.Y).RowIndex).Value
                        My.Forms.frmPlayerCard.Visible = False
                        My.Forms.frmPlayerCard.FormatCard()
                        My.Forms.frmPlayerCard.ShowCard(TempX, True)
                    End If
                End If
            Else
                MouseDownX = e.X
                MouseDownY = e.Y
                MPlayerLoaded = ContractsGrid.Item(9, ContractsGrid.HitTest(e.X, e.Y).RowIndex).Value
                SetPlayerOptions(MPlayerLoaded)

                If e.Button = Windows.Forms.MouseButtons.Right Then
                    If UserLoaded = 0 Then
                        My.Forms.frmEditorCommish.Visible = False
                        My.Forms.frmEditorCommish.SetupPage(MPlayerLoaded)
                    Else
                        My.Forms.frmEditor.Visible = False
                        My.Forms.frmEditor.SetupPage(MPlayerLoaded)
                    End If
                Else
                    ContractsGrid.DoDragDrop(ContractsGrid.HitTest(e.X, e.Y).RowIndex, DragDropEffects.Move)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds cmbExpense's choices. Indexes 0 to 3, and -1 when nothing is selected, get four
    ''' shot types valued 1 to 4. Index 4 gets Passing (5), index 5 gets Shooting (6), and any
    ''' higher index leaves the list empty.
    ''' </summary>
    Private Sub cmbInstruction_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbInstruction.SelectedIndexChanged

        CDList.Clear()
        ' The binding is dropped first because a bound ComboBox refuses Items.Clear; rebinding the
        ' same CDList instance afterward makes the control load the new contents.
        cmbExpense.DataSource = Nothing
        cmbExpense.Items.Clear()

        If cmbInstruction.SelectedIndex <= 3 Then
            CDList.Add(New ValueDescriptionPair(1, "Threes"))
            CDList.Add(New ValueDescriptionPair(2, "Jumpers"))
            CDList.Add(New ValueDescriptionPair(3, "Post Up"))
            CDList.Add(New ValueDescriptionPair(4, "Driving"))

        ElseIf cmbInstruction.SelectedIndex = 4 Then
            CDList.Add(New ValueDescriptionPair(5, "Passing"))
        ElseIf cmbInstruction.SelectedIndex = 5 Then
            CDList.Add(New ValueDescriptionPair(6, "Shooting"))
        End If

        With cmbExpense
            .DisplayMember = "Description"
            .ValueMember = "Value"
            .DataSource = CDList
        End With

        ' Only the one-entry lists get an explicit selection of their first entry; the four-entry
        ' case is left as the binding sets it.
        If cmbInstruction.SelectedIndex <= 3 Then

        ElseIf cmbInstruction.SelectedIndex = 4 Then
            cmbExpense.SelectedIndex = 0
        ElseIf cmbInstruction.SelectedIndex = 5 Then
            cmbExpense.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Shows up to four still-running suggestions for the selected player in the instruction
    ''' labels, after blanking all four.
    ''' </summary>
    Private Sub cmbPlayer_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbPlayer.SelectedIndexChanged
        Dim i As Short
        Dim ItemCount As Short

        For i = 0 To 3
            InstructionLabels(i).Text = ""

        Next i

        ' Starts at -1 so the first match lands in label 0; matches past the fourth are counted
        ' but not shown.
        ItemCount = -1

        For i = 1 To SuggestionList.Count
            ' A suggestion is still running while its Length exceeds TimeExpired; SuggestionList
            ' is walked from 1 to Count.
            If SuggestionList.Item(i).Player = cmbPlayer.SelectedValue And SuggestionList.Item(i).Length > SuggestionList.Item(i).TimeExpired Then
                ItemCount += 1
                If ItemCount <= 3 Then
                    ' The end date is the game date plus the remaining time: with GameDate 100,
                    ' Length 30 and TimeExpired 10, ConvertDate receives 120.
                    InstructionLabels(ItemCount).Text = GetSuggestionName(SuggestionList.Item(i).SuggestionID) & " - ends " & ConvertDate(League.GameDate + SuggestionList.Item(i).Length - SuggestionList.Item(i).TimeExpired)
                End If

            End If
        Next i

    End Sub

    ''' <summary>
    ''' Sets MOfferAmt from the player's latest contract salary times a factor chosen by
    ''' ContractYears or draft pick; Int drops any fraction.
    ''' </summary>
    Private Sub ComputeDemands()
        Dim SalaryYear As Short
        Dim PlayerPick As Short
        Dim LastSalary As Integer

        PlayerPick = PlayerList.Item(MPlayerLoaded).DraftPick

        ' Keeps the salary of the last positive year before the first zero year; setting the loop
        ' variable to 7 makes Next end the loop. Years of 1,000,000, 1,100,000 and then 0 give
        ' 1,100,000. If year 1 is 0, LastSalary stays 0 and the offer becomes 0.
        For SalaryYear = 1 To 7
            If PlayerList.Item(MPlayerLoaded).GetContractYear(SalaryYear) > 0 Then
                LastSalary = PlayerList.Item(MPlayerLoaded).GetContractYear(SalaryYear)
            Else
                SalaryYear = 7
            End If
        Next SalaryYear

        ' ContractYears of 2 overrides the pick table with a 7% raise. Otherwise picks 1 to 32
        ' choose a factor: pick 12 with LastSalary 1,000,000 gives 1,378,000. Any other pick value
        ' leaves MOfferAmt as it was.
        If PlayerList.Item(MPlayerLoaded).ContractYears = 2 Then
            MOfferAmt = Int(LastSalary * 1.07)
        ElseIf PlayerPick = 1 Then
            MOfferAmt = Int(LastSalary * 1.261)
        ElseIf PlayerPick = 2 Then
            MOfferAmt = Int(LastSalary * 1.262)
        ElseIf PlayerPick = 3 Then
            MOfferAmt = Int(LastSalary * 1.264)
        ElseIf PlayerPick = 4 Then
            MOfferAmt = Int(LastSalary * 1.265)
        ElseIf PlayerPick = 5 Then
            MOfferAmt = Int(LastSalary * 1.267)
        ElseIf PlayerPick = 6 Then
            MOfferAmt = Int(LastSalary * 1.268)
        ElseIf PlayerPick = 7 Then
            MOfferAmt = Int(LastSalary * 1.27)
        ElseIf PlayerPick = 8 Then
            MOfferAmt = Int(LastSalary * 1.272)
        ElseIf PlayerPick = 9 Then
            MOfferAmt = Int(LastSalary * 1.274)
        ElseIf PlayerPick = 10 Then
            MOfferAmt = Int(LastSalary * 1.275)
        ElseIf PlayerPick = 11 Then
            MOfferAmt = Int(LastSalary * 1.327)
        ElseIf PlayerPick = 12 Then
            MOfferAmt = Int(LastSalary * 1.378)
        ElseIf PlayerPick = 13 Then
            MOfferAmt = Int(LastSalary * 1.429)
        ElseIf PlayerPick = 14 Then
            MOfferAmt = Int(LastSalary * 1.481)
        ElseIf PlayerPick = 15 Then
            MOfferAmt = Int(LastSalary * 1.533)
        ElseIf PlayerPick = 16 Then
            MOfferAmt = Int(LastSalary * 1.534)
        ElseIf PlayerPick = 17 Then
            MOfferAmt = Int(LastSalary * 1.536)
        ElseIf PlayerPick = 18 Then
            MOfferAmt = Int(LastSalary * 1.538)
        ElseIf PlayerPick = 19 Then
            MOfferAmt = Int(LastSalary * 1.54)
        ElseIf PlayerPick = 20 Then
            MOfferAmt = Int(LastSalary * 1.542)
        ElseIf PlayerPick = 21 Then
            MOfferAmt = Int(LastSalary * 1.593)
        ElseIf PlayerPick = 22 Then
            MOfferAmt = Int(LastSalary * 1.645)
        ElseIf PlayerPick = 23 Then
            MOfferAmt = Int(LastSalary * 1.697)
        ElseIf PlayerPick = 24 Then
            MOfferAmt = Int(LastSalary * 1.749)
        ElseIf PlayerPick = 25 Then
            MOfferAmt = Int(LastSalary * 1.801)
        ElseIf PlayerPick = 26 Then
            MOfferAmt = Int(LastSalary * 1.803)
        ElseIf PlayerPick = 27 Then
            MOfferAmt = Int(LastSalary * 1.804)
        ElseIf PlayerPick = 28 Then
            MOfferAmt = Int(LastSalary * 1.805)
        ElseIf PlayerPick = 29 Then
            MOfferAmt = Int(LastSalary * 1.805)
        ElseIf PlayerPick = 30 Then
            MOfferAmt = Int(LastSalary * 1.806)
        ElseIf PlayerPick = 31 Then
            MOfferAmt = Int(LastSalary * 1.806)
        ElseIf PlayerPick = 32 Then
            MOfferAmt = Int(LastSalary * 1.806)
        End If
    End Sub

    Private Sub ShowExtension()
        Dim PlayerScore As Short
        'Sets up the Contract Extension page and demands
        'for the player selected for the current user

        PlayerScore = 0

        ' PlayerScore measures reluctance to extend. An AttitudeO of 20 or below adds 2, and below
        ' 40 adds 1.
        If PlayerList.Item(MPlayerLoaded).AttitudeO <= 20# Then
            PlayerScore = 2
        ElseIf PlayerList.Item(MPlayerLoaded).AttitudeO < 40# Then
            PlayerScore = 1
        End If

        ' Players who value winning add more as the loaded team's WinPct falls. At 80 or more, a
        ' WinPct of 400 to 499 adds 2 and below 400 adds 3. Lower tiers add less, and a
        ' PlayForWinner below 20 adds nothing.
        If PlayerList.Item(MPlayerLoaded).PlayForWinner >= 80 Then
            If TeamList.Item(League.TeamLoaded).WinPct >= 400 And TeamList.Item(League.TeamLoaded).WinPct < 500 Then
                PlayerScore = PlayerScore + 2
            ElseIf TeamList.Item(League.TeamLoaded).WinPct < 400 Then
                PlayerScore = PlayerScore + 3
            End If
        ElseIf PlayerList.Item(MPlayerLoaded).PlayForWinner >= 60 And PlayerList.Item(MPlayerLoaded).PlayForWinner < 80 Then
            If TeamList.Item(League.TeamLoaded).WinPct >= 400 And TeamList.Item(League.TeamLoaded).WinPct < 500 Then
                PlayerScore = PlayerScore + 1
            ElseIf TeamList.Item(League.TeamLoaded).WinPct < 400 Then
                PlayerScore = PlayerScore + 2
            End If
        ElseIf PlayerList.Item(MPlayerLoaded).PlayForWinner >= 40 And PlayerList.Item(MPlayerLoaded).PlayForWinner < 60 Then
            If TeamList.Item(League.TeamLoaded).WinPct < 400 Then
                PlayerScore = PlayerScore + 1
            End If
        ElseIf PlayerList.Item(MPlayerLoaded).PlayForWinner >= 20 And PlayerList.Item(MPlayerLoaded).PlayForWinner < 40 Then
            If TeamList.Item(League.TeamLoaded).WinPct < 300 Then
                PlayerScore = PlayerScore + 1
            End If
        End If

        ' Healthy players (InjuryID 0) who want playing time but average few minutes per game add
        ' 1 or 2.
        If PlayerList.Item(MPlayerLoaded).PlayingTime >= 80 Then
            If CurrentStatsList.Item(MPlayerLoaded).MPG < 25 And PlayerList.Item(MPlayerLoaded).InjuryID = 0 Then PlayerScore = PlayerScore + 2
        ElseIf PlayerList.Item(MPlayerLoaded).PlayingTime >= 60 And PlayerList.Item(MPlayerLoaded).PlayingTime < 80 Then
            If CurrentStatsList.Item(MPlayerLoaded).MPG < 15 And PlayerList.Item(MPlayerLoaded).InjuryID = 0 Then PlayerScore = PlayerScore + 1
        ElseIf PlayerList.Item(MPlayerLoaded).PlayingTime >= 40 And PlayerList.Item(MPlayerLoaded).PlayingTime < 60 Then
            If CurrentStatsList.Item(MPlayerLoaded).MPG < 10 And PlayerList.Item(MPlayerLoaded).InjuryID = 0 Then PlayerScore = PlayerScore + 1
        End If

        ' A third contract year forces the score to 100, so the refusal branch always follows. As
        ' an example, AttitudeO 15 (2) plus PlayForWinner 85 on a team at WinPct 350 (3) gives 5,
        ' which also refuses.
        If PlayerList.Item(MPlayerLoaded).GetContractYear(3) > 0 Then PlayerScore = 100

        labPlayerSign.Text = PlayerList.Item(MPlayerLoaded).GetFirstName & " " & PlayerList.Item(MPlayerLoaded).GetLastName

        ' A ChancesLeft below 0 matches no branch and leaves labMood unchanged.
        If PlayerList.Item(MPlayerLoaded).ChancesLeft >= 4 Then
            labMood.Text = "excellent"
        ElseIf PlayerList.Item(MPlayerLoaded).ChancesLeft >= 2 Then
            labMood.Text = "fair"
        ElseIf PlayerList.Item(MPlayerLoaded).ChancesLeft = 1 Then
            labMood.Text = "impatient"
        ElseIf PlayerList.Item(MPlayerLoaded).ChancesLeft = 0 Then
            labMood.Text = "angry"
        End If

        ' Only players with Credits of 1950 or more can keep a YearsDemand above 5, which leads to
        ' the free-agency reply below.
        If PlayerList.Item(MPlayerLoaded).YearsDemand > 5 AndAlso PlayerList.Item(MPlayerLoaded).Credits < 1950 Then
            PlayerList.Item(MPlayerLoaded).YearsDemand = 5
        End If

        ' labReply is left alone here, so the reply written by ReplyExtension stays visible after
        ' this redraw.
        If PlayerList.Item(MPlayerLoaded).ChancesLeft > 0 Then
            If PlayerScore <= 4 And PlayerList.Item(MPlayerLoaded).YearsDemand <= 5 Then
                labDemand.Text = "$" & Format(PlayerList.Item(MPlayerLoaded).CurrentDemand, "0,000") & " / " & CInt(PlayerList.Item(MPlayerLoaded).YearsDemand) & " years / " & CInt(PlayerList.Item(MPlayerLoaded).RaiseDemand) & "% raises"
                butOfferExtension.Enabled = True
            Else
                If PlayerList.Item(MPlayerLoaded).YearsDemand > 5 Then
                    labDemand.Text = "I plan on waiting for free agency."
                Else
                    labDemand.Text = "I am not interested in an extension now."
                End If
                butOfferExtension.Enabled = False
            End If

            ' The text boxes are filled from the demands and then parsed back with Val, so the
            ' offer fields start equal to the demand and an unchanged offer matches it exactly.
            txtContract.Text = PlayerList.Item(MPlayerLoaded).CurrentDemand
            txtYears.Text = CInt(PlayerList.Item(MPlayerLoaded).YearsDemand)
            txtRaise.Text = CInt(PlayerList.Item(MPlayerLoaded).RaiseDemand)
            labContract.Text = "$" & Format(Val(txtContract.Text), "0,000")
            MOfferAmt = Val(txtContract.Text)
            labYears.Text = txtYears.Text & " years"
            MOfferYears = Val(txtYears.Text)
            labRaise.Text = txtRaise.Text & "% raises"
            MOfferRaise = Val(txtRaise.Text)
        Else
            ' Reached once ChancesLeft is 0 or less; this message replaces any reply
            ' ReplyExtension just wrote.
            labReply.Text = "Forget it, you had your chance."
            labDemand.Text = " "
            butOfferExtension.Enabled = False
        End If
    End Sub

    Private Sub ReplyExtension()
        Dim DemandChange As Short
        'Checks the input data and returns a reply with proper counter offers
        'in the label

        'DemandChange:
        '-1 = Contract Offer is at or above player's current demand
        '0 = under current demand, but within 10%
        '1 = under current demand, but within 25%
        '2 = under by more than 25%

        DemandChange = 0

        With PlayerList.Item(MPlayerLoaded)
            ' Worked case: demand 1,000,000, MinimumAccepting 800,000 and offer 950,000 first give
            ' a demand of 900,000. Because the offer exceeds that, the demand becomes 997,500.
            ' Offers more than 25% under demand change nothing and score 2.
            If MOfferAmt < .CurrentDemand Then
                If MOfferAmt >= .CurrentDemand * 0.9 Then

                    'reduces player's contract demand by 50% of the difference between his current demand and his minimum amount acceptable
                    .CurrentDemand = Int(.CurrentDemand - (.CurrentDemand - .MinimumAccepting) * 0.5)

                    'if the new demand is less then the offer, then the demand is simply set 5% greater than the offer
                    If MOfferAmt > .CurrentDemand Then .CurrentDemand = Int(MOfferAmt * 1.05)
                ElseIf MOfferAmt >= .CurrentDemand * 0.75 Then
                    DemandChange = 1
                    .CurrentDemand = Int(.CurrentDemand - (.CurrentDemand - .MinimumAccepting) * 0.25)
                    If MOfferAmt > .CurrentDemand Then .CurrentDemand = Int(MOfferAmt * 1.05)
                Else
                    DemandChange = 2
                End If

                ' An offer that is not at least 10% above the previous one scores 2 whatever its
                ' size: after an offer of 900,000, an offer of 950,000 is below 990,000.
                If MOfferAmt < MOldOffer * 1.1 Then DemandChange = 2

                MOldOffer = MOfferAmt
            Else
                ' An offer at or above demand becomes the new demand, so the amount test for
                ' acceptance below then matches.
                .CurrentDemand = MOfferAmt
                DemandChange = -1
            End If

            ' Offering one year short lowers YearsDemand by one, but not below MinimumYears. Two
            ' short adds 1 to DemandChange and lowers the demand only while it stays above
            ' MinimumYears. Three or more short adds 2, so DemandChange can reach 6 once raises
            ' are counted.
            If MOfferYears < .YearsDemand Then
                If MOfferYears - .YearsDemand = -1 Then
                    If .YearsDemand > .MinimumYears Then
                        .YearsDemand = .YearsDemand - 1
                    End If
                ElseIf MOfferYears - .YearsDemand = -2 Then
                    DemandChange = DemandChange + 1
                    If .YearsDemand > .MinimumYears + 1 Then
                        .YearsDemand = .YearsDemand - 1
                    End If
                ElseIf MOfferYears - .YearsDemand <= -3 Then
                    DemandChange = DemandChange + 2
                End If
            End If

            ' Raises follow the same one, two and three-or-more steps, measured against
            ' MinimumRaise.
            If MOfferRaise < .RaiseDemand Then
                If MOfferRaise - .RaiseDemand = -1 Then
                    If .RaiseDemand > .MinimumRaise Then
                        .RaiseDemand = .RaiseDemand - 1
                    End If
                ElseIf MOfferRaise - .RaiseDemand = -2 Then
                    DemandChange = DemandChange + 1
                    If .RaiseDemand > .MinimumRaise + 1 Then
                        .RaiseDemand = .RaiseDemand - 1
                    End If
                ElseIf MOfferRaise - .RaiseDemand <= -3 Then
                    DemandChange = DemandChange + 2
                End If
            End If

            ' A full match with more than one chance left and a raise demand under 10 asks for one
            ' more raise point, so the offer no longer matches and must be made again; otherwise
            ' the player accepts.
            If MOfferAmt = .CurrentDemand And MOfferYears = .YearsDemand And MOfferRaise = .RaiseDemand Then
                If .ChancesLeft > 1 Then
                    If .RaiseDemand + 1 <= 10 Then
                        .RaiseDemand = .RaiseDemand + 1
                        labReply.Text = "I think we're close here"
                    Else
                        labReply.Text = "OK, go ahead and submit the offer. I'll take it."
                    End If
                Else
                    labReply.Text = "OK, go ahead and submit the offer. I'll take it."
                End If
            ' At 4 or more chances, each reply costs one chance, or two for a score above 3. At
            ' exactly 2, only a score above 1 costs one. At 3, or at 1 or less, a score of 2 or 3
            ' costs one and above 3 costs two, which can push ChancesLeft below 0.
            ElseIf .ChancesLeft >= 4 Then
                If DemandChange > 3 Then
                    .ChancesLeft = .ChancesLeft - 2
                    labReply.Text = "That's a pathetic and insulting offer."
                Else
                    .ChancesLeft = .ChancesLeft - 1
                    labReply.Text = "Not bad for a start but how about this?"
                End If
            ElseIf .ChancesLeft = 2 Then
                If DemandChange > 1 Then
                    .ChancesLeft = .ChancesLeft - 1
                    labReply.Text = "No, that's no good, it's not what I'm looking for."
                Else
                    labReply.Text = "Well, not bad but how about more like this?"
                End If
            Else
                If DemandChange = 2 Or DemandChange = 3 Then
                    .ChancesLeft = .ChancesLeft - 1
                    labReply.Text = "No, that's no good, it's not what I'm looking for."
                ElseIf DemandChange > 3 Then
                    .ChancesLeft = .ChancesLeft - 2
                    labReply.Text = "You're wasting time with that garbage offer."
                Else
                    labReply.Text = "Well, not bad but how about more like this?"
                End If
            End If
        End With


        ' Redraws with the adjusted demands, which also resets the offer fields to match them.
        Call ShowExtension()
    End Sub

    ''' <summary>
    ''' Each No button beeps, clears the selected player and hides its frame.
    ''' </summary>
    Private Sub butNoRenounce_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butNoRenounce.Click
        Call PlayNonLoopSound(True, "\audio\interface\beep.wav")
        MPlayerLoaded = 0
        fraRenounce.Visible = False
    End Sub

    Private Sub butNoSignPick_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butNoSignPick.Click
        Call PlayNonLoopSound(True, "\audio\interface\beep.wav")
        MPlayerLoaded = 0
        fraSignPick.Visible = False
    End Sub

    Private Sub butNoOption_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butNoOption.Click
        Call PlayNonLoopSound(True, "\audio\interface\beep.wav")
        MPlayerLoaded = 0
        fraRookieOption.Visible = False
    End Sub
    ''' <summary>
    ''' Renounces the player in MClickedRenounce for the loaded team, logs a transaction, and
    ''' refreshes the salary and cap labels.
    ''' </summary>
    Private Sub butRenounceOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butRenounceOK.Click
        Dim TString As String
        Dim TransactionInfo As clsTransaction = New clsTransaction

        Call PlayNonLoopSound(True, "\audio\interface\beep.wav")
        MPlayerLoaded = MClickedRenounce

        ' The message is built while MPlayerLoaded still points at the player, because it needs
        ' the name and the ID is cleared below.
        TString = "The " & TeamList.Item(League.TeamLoaded).GetTeamName & " have renounced their rights to " & PlayerList.Item(MPlayerLoaded).GetFirstName & " " & PlayerList.Item(MPlayerLoaded).GetLastName

        TransactionInfo = New clsTransaction
        TransactionInfo.GameDate = League.GameDate
        TransactionInfo.TeamID = TeamList.Item(League.TeamLoaded).TeamID
        TransactionInfo.Season = League.SeasonID
        TransactionInfo.SetAction(TString)
        TransactionList.Add(TransactionInfo)

        ' Salary drops by the player's first contract year and cap room is recomputed. A salary of
        ' 60,000,000, a first year of 5,000,000 and a cap of 58,000,000 leave 55,000,000 and
        ' 3,000,000 of room.
        TeamList.Item(League.TeamLoaded).TeamSalary = TeamList.Item(League.TeamLoaded).TeamSalary - PlayerList.Item(MPlayerLoaded).GetContractYear(1)
        TeamList.Item(League.TeamLoaded).CapStatus = League.SalaryCap - TeamList.Item(League.TeamLoaded).TeamSalary
        ' Zeroing BirdYears and LastTeamID removes the player's ties to this team.
        PlayerList.Item(MPlayerLoaded).BirdYears = 0
        PlayerList.Item(MPlayerLoaded).LastTeamID = 0
        MPlayerLoaded = 0

        With TeamList.Item(League.TeamLoaded)
            labSalary.Text = Format(.TeamSalary, "$0,000")

            ' Cap room shows only for teams with TeamID 32 or below, in red when the team is over
            ' the cap.
            If .TeamID <= 32 Then
                If .CapStatus < 0 Then
                    labCapStatus.ForeColor = Color.Red
                Else
                    labCapStatus.ForeColor = Color.White
                End If

                labCapStatus.Text = "$" & Format(.CapStatus, "0,000")
            Else
                labCapStatus.Text = "N/A"
            End If
        End With

        ' The roster options are refreshed before the renounce frame is hidden.
        ShowRosterOption()
        fraRenounce.Visible = False
    End Sub
End Class
