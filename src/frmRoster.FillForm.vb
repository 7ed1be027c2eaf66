' Fills the roster form for the team in League.TeamLoaded and switches its views. FillForm works
' out the user's GM and coach rights, loads both logo boxes, sorts the roster by position, and
' fills the record, standing and cap labels. It then sets which buttons are enabled and redraws
' the current option, the depth chart and the sub matrix. Choosing a league rebuilds the
' name-sorted team combo, and choosing a team there sets League.TeamLoaded and calls FillForm
' again. The menu buttons store an option code from 1 to 6 in txtRosterOption, which
' ShowRosterOption reads to decide what to draw. bFormLoaded stops the combo and option handlers
' from drawing before the form is ready.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class frmRoster
    Inherits System.Windows.Forms.Form

    Private erv As Short
    ''' <summary>
    ''' Slots 1 to 20 hold the roster's player IDs after FillForm sorts them; slot 0 is not used.
    ''' </summary>
    Private iRosterPIDs(20) As Short
    ''' <summary>
    ''' Kept paired slot for slot with iRosterPIDs; an empty roster slot holds 100.
    ''' </summary>
    Private iRosterPositions(20) As Short
    ''' <summary>
    ''' Gate read by cmbTeams_SelectedIndexChanged and ShowRosterOption; while False, neither
    ''' reloads nor draws an option.
    ''' </summary>
    Private bFormLoaded As Boolean
    ''' <summary>
    ''' FillForm reads entries 1 to the division team count and matches them against the loaded
    ''' team's TeamID to find its row.
    ''' </summary>
    Private esi(32) As Short
    ''' <summary>
    ''' Read in the same slot as the matching esi entry and shown with a " GB" suffix in
    ''' labDivision.
    ''' </summary>
    Private esm(32) As Double
    Private bCoachRights As Boolean
    Private bGMRights As Boolean
    ''' <summary>
    ''' When True, the Ratings and Stats options skip their check routines and draw at once, and the
    ''' Contracts option draws nothing.
    ''' </summary>
    Private bShowSummer As Boolean
    ''' <summary>
    ''' Backs cmbTeams as its DataSource; it is cleared and refilled on each league change, and it
    ''' holds the team ID as Value and "City Team" as Description.
    ''' </summary>
    Private alTeamChoices As New System.Collections.ArrayList

    ''' <summary>
    ''' Sets bGMRights and bCoachRights from ownership. With no user loaded (UserLoaded = 0) both are True. The GM
    ''' gets bGMRights, and also bCoachRights unless in local mode, where bCoachRights needs the GM to also be coach 1.
    ''' Anyone else never gets bGMRights, and gets bCoachRights only as coach 1.
    ''' </summary>
    Public Sub FillForm()
        Dim Temp As Short
        'Backup check to ensure proper database ownership.
        If UserLoaded = 0 Then
            bGMRights = True
            bCoachRights = True
        ElseIf TeamList.Item(League.TeamLoaded).GMID = UserLoaded And League.LocalMode = False Then
            bGMRights = True
            bCoachRights = True
        ElseIf TeamList.Item(League.TeamLoaded).GMID = UserLoaded And League.LocalMode = True Then
            bGMRights = True
            If TeamList.Item(League.TeamLoaded).GetCoachID(1) > 0 Then
                If TeamList.Item(League.TeamLoaded).GetCoachID(1) = UserLoaded Then
                    bCoachRights = True
                Else
                    bCoachRights = False
                End If
            Else
                bCoachRights = False
            End If
        Else
            If TeamList.Item(League.TeamLoaded).GetCoachID(1) > 0 Then
                If TeamList.Item(League.TeamLoaded).GetCoachID(1) = UserLoaded Then
                    bGMRights = False
                    bCoachRights = True
                Else
                    bGMRights = False
                    bCoachRights = False
                End If
            Else
                bGMRights = False
                bCoachRights = False
            End If
        End If

        ' The old images are disposed before new ones are assigned, so a loaded logo file is
        ' released rather than held until garbage collection.
        If imgTeamLogo0.Image IsNot Nothing Then imgTeamLogo0.Image.Dispose()
        If imgTeamLogo1.Image IsNot Nothing Then imgTeamLogo1.Image.Dispose()
        If FileExists(League.GetLogoPath & TeamList.Item(League.TeamLoaded).GetLogoPath) = True Then
            ' Each box gets its own Image from a separate FromFile call, so disposing one later
            ' does not affect the other.
            imgTeamLogo0.Image = System.Drawing.Image.FromFile(League.GetLogoPath & TeamList.Item(League.TeamLoaded).GetLogoPath)
            imgTeamLogo1.Image = System.Drawing.Image.FromFile(League.GetLogoPath & TeamList.Item(League.TeamLoaded).GetLogoPath)
        Else
            imgTeamLogo0.Image = Nothing
            imgTeamLogo1.Image = Nothing
        End If

        ' Assumes NumPlayers is at most 20 and that iRosterPIDs/iRosterPositions hold indexes 1 to 20. iRosterPIDs gets player
        ' IDs and iRosterPositions their positions.
        For Temp = 1 To TeamList.Item(League.TeamLoaded).NumPlayers
            iRosterPIDs(Temp) = TeamList.Item(League.TeamLoaded).GetCurrentPlayers(Temp)
            ' PlayerList is indexed by player ID, so each position is looked up through the ID
            ' that was just stored.
            iRosterPositions(Temp) = PlayerList.Item(iRosterPIDs(Temp)).Position
        Next Temp

        If TeamList.Item(League.TeamLoaded).NumPlayers < 20 Then
            For Temp = TeamList.Item(League.TeamLoaded).NumPlayers + 1 To 20
                iRosterPIDs(Temp) = 0
                ' Position 100 pushes empty slots behind every real player in the sort, provided
                ' real positions are below 100.
                iRosterPositions(Temp) = 100
            Next Temp
        End If

        'Sort the roster based on depth position order.
        Dim x As Short
        Dim i As Short
        Dim wrk As Short
        ' Bubble sort of 20 passes over 19 pairs. It only swaps on strict greater-than, so players
        ' at the same position keep their roster order. iRosterPIDs moves with iRosterPositions so each ID stays paired
        ' with its position.
        For x = 1 To 20
            For i = 1 To 19
                If iRosterPositions(i) > iRosterPositions(i + 1) Then
                    wrk = iRosterPositions(i)
                    iRosterPositions(i) = iRosterPositions(i + 1)
                    iRosterPositions(i + 1) = wrk
                    wrk = iRosterPIDs(i)
                    iRosterPIDs(i) = iRosterPIDs(i + 1)
                    iRosterPIDs(i + 1) = wrk
                End If
            Next i
        Next x


        With TeamList.Item(League.TeamLoaded)
            labCityName.Text = .GetCityName()
            labTeamName.Text = .GetTeamName()
            labRecord.Text = .Wins & "-" & .Losses
            ' The control named lab shows the home record, and labAway shows the away record.
            lab.Text = .HomeWins & "-" & .HomeLosses
            labAway.Text = .AwayWins & "-" & .AwayLosses

            '---------------------------------------------------------------------
            'Set Division Standing
            '---------------------------------------------------------------------
            Dim DivisionID As Short
            ' Unlike .DivisionID, this local starts at 1 for the team itself and counts each other
            ' team in the same division, so it ends as the division's team count. For example,
            ' three rivals give 4.
            DivisionID = 1
            If .TeamID <= 32 Then
                ' For TeamIDs up to 32, the scan covers every team from 1 to League.NumTeams.
                ' Teams 33 to 48 scan only that block, and any higher TeamID uses a fixed count of
                ' 8.
                For Temp = 1 To League.NumTeams
                    If TeamList.Item(Temp).TeamID <> .TeamID And TeamList.Item(Temp).DivisionID = .DivisionID Then
                        DivisionID = DivisionID + 1
                    End If
                Next Temp
            ElseIf .TeamID <= 48 Then
                For Temp = 33 To 48
                    If TeamList.Item(Temp).TeamID <> .TeamID And TeamList.Item(Temp).DivisionID = .DivisionID Then
                        DivisionID = DivisionID + 1
                    End If
                Next Temp
            Else
                DivisionID = 8
            End If

            ' Called with the team count and the real division number; the loop below then reads
            ' esi and esm entries 1 to that count.
            GetSeriesScores(DivisionID, .DivisionID)

            For Temp = 1 To DivisionID
                ' If no entry matches the team's ID, labDivision keeps whatever text it had
                ' before.
                If .TeamID = esi(Temp) Then
                    labDivision.Text = esm(Temp) & " GB"
                End If
            Next Temp

            ' The "0,000" format pads to four digits, so 500 shows as $0,500, while 1234567 shows
            ' as $1,234,567.
            labSalary.Text = "$" & Format(.TeamSalary, "0,000")

            ' The ID range picks the money shown. Up to 32 shows CapStatus, 33 to 48 shows "N/A"
            ' and leaves the colour as it was, and higher IDs show Cash minus TeamSalary. The
            ' amount turns red when it is below zero.
            If .TeamID <= 32 Then
                If .CapStatus < 0 Then
                    labCapStatus.ForeColor = System.Drawing.Color.Red
                Else
                    labCapStatus.ForeColor = System.Drawing.Color.White
                End If
                labCapStatus.Text = "$" & Format(.CapStatus, "0,000")
            ElseIf .TeamID <= 48 Then
                labCapStatus.Text = "N/A"
            Else
                If .Cash - .TeamSalary < 0 Then
                    labCapStatus.ForeColor = System.Drawing.Color.Red
                Else
                    labCapStatus.ForeColor = System.Drawing.Color.White
                End If
                ' For example, Cash 1,000,000 and TeamSalary 1,200,000 show $-200,000 in red.
                labCapStatus.Text = "$" & Format(.Cash - .TeamSalary, "0,000")
            End If
        End With

        If bGMRights = True Then
            ' Both ends of the range are inclusive, so GameDate 134 and 304 enable free-agent
            ' signing.
            If League.GameDate >= 134 And League.GameDate <= 304 Then
                butSignFA.Enabled = True
            Else
                butSignFA.Enabled = False
            End If
            ' Trades need all of these: a GameDate above 0, not equal to 9, and either at most 248
            ' or above 363, plus a team index of 32 or less. For example, GameDate 250 disables
            ' trading while GameDate 250 still allows free-agent signing.
            If League.GameDate > 0 And League.GameDate <> 9 And (League.GameDate <= 248 Or League.GameDate > 363) And League.TeamLoaded <= 32 Then
                butTrade.Enabled = True
            Else
                butTrade.Enabled = False
            End If
        Else
            butTrade.Enabled = False
            butSignFA.Enabled = False
        End If


        ' The team info frame is shown and its button hidden, while each hidden frame's button
        ' stays visible so the user can switch to it.
        fraTeamInfo.Visible = True
        fraDepthChart.Visible = False
        fraSubMatrix.Visible = False
        fraKey.Visible = False

        butTeamInfo.Visible = False
        butDepthChart.Visible = True
        butSubMatrix.Visible = True
        butKey.Visible = True

        'Adjust Menu Bars
        Dim RosterOption As Short
        ' The code is read before AdjustMenuButtons and written back after it. An empty box gives
        ' Val 0, so the text becomes "0", which matches no branch in ShowRosterOption.
        RosterOption = Val(txtRosterOption.Text)
        AdjustMenuButtons()
        txtRosterOption.Text = RosterOption
        If RosterOption = 5 Then    'Strategy Option
            ' The strategy buttons are both hidden only when the user is neither GM nor coach 1
            ' and a user is loaded, so the view falls back to option 1.
            If butStrategy.Visible = False And butStrategy2.Visible = False Then
                txtRosterOption.Text = "1"
            End If
        End If
        ' The option view is redrawn before the depth chart (ShowDepthChart) and the sub matrix (ClearSubMatrix).
        ShowRosterOption()

        ShowDepthChart()

        ClearSubMatrix()

    End Sub
    ''' <summary>
    ''' Re-shows every menu button so that a click handler can then hide only the one just chosen.
    ''' It also swaps in the disabled ratings and strategy buttons where they apply.
    ''' </summary>
    Private Sub AdjustMenuButtons()
        'Make all buttons visible
        butRoster.Visible = True
        butStats.Visible = True
        butContracts.Visible = True
        butTeamStats.Visible = True
        butRoster2.Visible = True
        butStats2.Visible = True
        butContracts2.Visible = True
        butTeamStats2.Visible = True

        ' When League.NoRatings is set, both ratings buttons are replaced by the disabled variant
        ' butRatingsDIS.
        If League.NoRatings = False Then
            butRatings.Visible = True
            butRatings2.Visible = True
            butRatingsDIS.Visible = False
        Else
            butRatings.Visible = False
            butRatings2.Visible = False
            butRatingsDIS.Visible = True
        End If

        'Disable certain buttons
        If (TeamList.Item(League.TeamLoaded).GMID = UserLoaded) Or (TeamList.Item(League.TeamLoaded).GetCoachID(1) = UserLoaded) Or UserLoaded = 0 Then
            butStrategy.Visible = True
            butStrategy2.Visible = True
            butStrategyDIS.Visible = False
        Else
            butStrategy.Visible = False
            butStrategy2.Visible = False
            butStrategyDIS.Visible = True
        End If
        'Allow user to set rosters during summer
        If League.TeamLoaded <= 32 And (League.GameDate >= 13 And League.GameDate <= 106) Then
            chkSummer.Visible = True
        Else
            chkSummer.Visible = False
        End If

    End Sub
    Private Sub cmbLeague_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbLeague.SelectedIndexChanged

        ' Indexes 1 to 32 are used, so the first branch depends on League.NumTeams being at most
        ' 32.
        Dim TeamNames(32) As String
        Dim TeamIDs(32) As Short
        Dim Temp, Temp2, LeagueEntry, i, TempID As Short
        Dim tempstr As String

        ' The selected value becomes League.LeagueLoaded, which the last branch uses to find its
        ' block of teams.
        League.LeagueLoaded = (cmbLeague.SelectedValue)
        alTeamChoices.Clear()
        ' The DataSource is set to Nothing before Items.Clear because a bound ComboBox does not
        ' allow direct changes to its Items.
        cmbTeams.DataSource = Nothing
        cmbTeams.Items.Clear()

        If cmbLeague.SelectedIndex = 0 Then
            ' Index 0 lists teams 1 to NumTeams, index 1 lists teams 33 to 48, and any other index
            ' lists a block of 8 teams.
            For Temp = 1 To League.NumTeams
                TeamNames(Temp) = TeamList.Item(Temp).GetCityName() & " " & TeamList.Item(Temp).GetTeamName()
                TeamIDs(Temp) = TeamList.Item(Temp).TeamID
            Next Temp

            For Temp = 1 To League.NumTeams
                For Temp2 = 1 To (League.NumTeams - 1)
                    ' With no Option Compare line, this string comparison is binary, so uppercase
                    ' letters sort before lowercase. The team ID is swapped along with the name to
                    ' keep each pair together.
                    If TeamNames(Temp2) > TeamNames(Temp2 + 1) Then
                        tempstr = TeamNames(Temp2)
                        TeamNames(Temp2) = TeamNames(Temp2 + 1)
                        TeamNames(Temp2 + 1) = tempstr
                        i = TeamIDs(Temp2)
                        TeamIDs(Temp2) = TeamIDs(Temp2 + 1)
                        TeamIDs(Temp2 + 1) = i
                    End If
                Next Temp2
            Next Temp

            For Temp = 1 To League.NumTeams
                tempstr = TeamNames(Temp)
                alTeamChoices.Add(New ValueDescriptionPair(TeamIDs(Temp), tempstr))
            Next Temp

            With cmbTeams
                .DisplayMember = "Description"
                .ValueMember = "Value"
                ' Binding the data source can raise cmbTeams.SelectedIndexChanged, which is
                ' ignored unless bFormLoaded is True.
                .DataSource = alTeamChoices
            End With

            ' alTeamChoices is zero-based while the arrays start at 1. If no entry matches
            ' League.TeamLoaded, the selection stays where binding left it.
            For Temp = 0 To League.NumTeams - 1
                If alTeamChoices.Item(Temp).value = League.TeamLoaded Then
                    cmbTeams.SelectedIndex = Temp
                End If
            Next Temp

        ElseIf cmbLeague.SelectedIndex = 1 Then

            For Temp = 33 To 48
                ' Teams 33 to 48 are stored at array slots 1 to 16, so the same 1-based sort and
                ' fill can follow.
                TeamNames(Temp - 32) = TeamList.Item(Temp).GetCityName() & " " & TeamList.Item(Temp).GetTeamName()
                TeamIDs(Temp - 32) = TeamList.Item(Temp).TeamID
            Next Temp

            For Temp = 1 To 16
                For Temp2 = 1 To 15
                    If TeamNames(Temp2) > TeamNames(Temp2 + 1) Then
                        tempstr = TeamNames(Temp2)
                        TeamNames(Temp2) = TeamNames(Temp2 + 1)
                        TeamNames(Temp2 + 1) = tempstr
                        i = TeamIDs(Temp2)
                        TeamIDs(Temp2) = TeamIDs(Temp2 + 1)
                        TeamIDs(Temp2 + 1) = i
                    End If
                Next Temp2
            Next Temp

            For Temp = 1 To 16
                tempstr = TeamNames(Temp)
                alTeamChoices.Add(New ValueDescriptionPair(TeamIDs(Temp), tempstr))
            Next Temp

            With cmbTeams
                .DisplayMember = "Description"
                .ValueMember = "Value"
                .DataSource = alTeamChoices
            End With

            For Temp = 0 To 15
                If alTeamChoices.Item(Temp).value = League.TeamLoaded Then
                    cmbTeams.SelectedIndex = Temp
                End If
            Next Temp

        Else

            LeagueEntry = 0
            ' Blocks of 8 start at 49 for LeagueLoaded 3. For example, LeagueLoaded 4 gives 57, so
            ' teams 57 to 64 are listed.
            TempID = (League.LeagueLoaded - 3) * 8 + 49
            For Temp = TempID To TempID + 7
                LeagueEntry = LeagueEntry + 1
                TeamNames(LeagueEntry) = TeamList.Item(Temp).GetCityName() & " " & TeamList.Item(Temp).GetTeamName()
                TeamIDs(LeagueEntry) = TeamList.Item(Temp).TeamID
            Next Temp

            For Temp = 1 To 8
                For Temp2 = 1 To 7
                    If TeamNames(Temp2) > TeamNames(Temp2 + 1) Then
                        tempstr = TeamNames(Temp2)
                        TeamNames(Temp2) = TeamNames(Temp2 + 1)
                        TeamNames(Temp2 + 1) = tempstr
                        i = TeamIDs(Temp2)
                        TeamIDs(Temp2) = TeamIDs(Temp2 + 1)
                        TeamIDs(Temp2 + 1) = i
                    End If
                Next Temp2
            Next Temp

            For Temp = 1 To 8
                tempstr = TeamNames(Temp)
                alTeamChoices.Add(New ValueDescriptionPair(TeamIDs(Temp), tempstr))
            Next Temp

            With cmbTeams
                .DisplayMember = "Description"
                .ValueMember = "Value"
                .DataSource = alTeamChoices
            End With


            For Temp = 0 To 7
                If alTeamChoices.Item(Temp).value = League.TeamLoaded Then
                    cmbTeams.SelectedIndex = Temp
                End If
            Next Temp

        End If

    End Sub


    Private Sub cmbTeams_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbTeams.SelectedIndexChanged
        ' Reloads only when bFormLoaded is True and the combo has a value. Neither holds during rebinding.
        If bFormLoaded And (cmbTeams.SelectedValue <> Nothing) Then
            ' The chosen team ID becomes the loaded team, and FillForm rebuilds every panel for
            ' it.
            League.TeamLoaded = (cmbTeams.SelectedValue)
            FillForm()
        End If
    End Sub

    ''' <summary>
    ''' The click handlers share one pattern: set the option code, redraw it, re-show all menu
    ''' buttons, then hide the clicked one. Hiding must come after AdjustMenuButtons, or that call
    ''' would show the button again.
    ''' </summary>
    Private Sub butRoster_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butRoster.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        txtRosterOption.Text = "1"
        ShowRosterOption()
        AdjustMenuButtons()
        butRoster.Visible = False
    End Sub

    Private Sub butRatings_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butRatings.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        ' Code "2" is the value ShowRosterOption matches for the ratings view.
        txtRosterOption.Text = "2"
        ShowRosterOption()
        AdjustMenuButtons()
        butRatings.Visible = False
    End Sub

    Private Sub butStats_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butStats.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        txtRosterOption.Text = "3"
        ShowRosterOption()
        AdjustMenuButtons()
        butStats.Visible = False
    End Sub

    Private Sub butContracts_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butContracts.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        txtRosterOption.Text = "4"
        ShowRosterOption()
        AdjustMenuButtons()
        butContracts.Visible = False
    End Sub

    Private Sub butStrategy_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butStrategy.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        ' Code "5" is also the value FillForm checks when it decides whether to fall back to
        ' option 1.
        txtRosterOption.Text = "5"
        ShowRosterOption()
        AdjustMenuButtons()
        butStrategy.Visible = False
    End Sub

    Private Sub butTeamStats_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butTeamStats.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        txtRosterOption.Text = "6"
        ShowRosterOption()
        AdjustMenuButtons()
        butTeamStats.Visible = False
    End Sub

    Private Sub butLock_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butLock.Click
        Dim Temp, Temp2 As Short
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        ' Copies the current substitution matrix, 5 rows by 26 columns, into the team's locked
        ' copy cell by cell.
        For Temp = 1 To 5
            For Temp2 = 1 To 26
                TeamList.Item(League.TeamLoaded).SetLockedMatrix(TeamList.Item(League.TeamLoaded).GetSubMatrix(Temp, Temp2), Temp, Temp2)
            Next Temp2
        Next Temp
    End Sub

    Private Sub butRestore_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butRestore.Click
        Dim Temp, Temp2 As Short
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        For Temp = 1 To 5
            For Temp2 = 1 To 26
                ' Copies the locked matrix back over the same 5 by 26 cells, then redraws the
                ' matrix with ClearSubMatrix.
                TeamList.Item(League.TeamLoaded).SetSubMatrix(TeamList.Item(League.TeamLoaded).GetLockedMatrix(Temp, Temp2), Temp, Temp2)
            Next Temp2
        Next Temp
        ClearSubMatrix()
    End Sub

    Public Sub ShowRosterOption()
        erv = 0

        ' Every action button is disabled and its caption reset before any option is drawn, so
        ' each draw starts from the same state.
        butCutPlayer.Enabled = False
        butExtension.Enabled = False
        butRenounce.Enabled = False
        butSignDraftPick.Text = "Contract Offer"
        butSignDraftPick.Enabled = False
        butRookieOption.Text = "Excercise Option"
        butRookieOption.Enabled = False
        butRecall.Enabled = False
        butRecall.Enabled = False
        ' When bFormLoaded is False only this reset happens and no option is drawn.
        If bFormLoaded = True Then
            If txtRosterOption.Text = "1" Then
                ' Option 1 draws RulesSummer when the summer box is checked and FillGeneralGrid
                ' when it is not.
                If chkSummer.CheckState = CheckState.Checked Then
                    RulesSummer()
                Else
                    FillGeneralGrid()
                End If

            ElseIf txtRosterOption.Text = "2" Then  'Ratings option
                ' bShowSummer decides whether the check routine runs or the display is drawn straight
                ' away. For Contracts, a True bShowSummer draws nothing here.
                If bShowSummer = False Then
                    RatingsCheck()
                Else
                    DisplayRatings()
                End If

            ElseIf txtRosterOption.Text = "3" Then  'Stats option
                If bShowSummer = False Then
                    StatCheck()
                Else
                    DisplayStats()
                End If
            ElseIf txtRosterOption.Text = "4" Then  'Contracts option
                If bShowSummer = False Then
                    ContractCheck()
                End If
            ElseIf txtRosterOption.Text = "5" Then  'Strategy option
                ShowStrategies()

            ElseIf txtRosterOption.Text = "6" Then  'This is the team stats option
                ShowTeams()
            End If
        End If

        ' When the depth chart frame is showing, nothing more happens. When the sub matrix frame
        ' is showing, the situation handler is run directly to refresh it.
        If fraDepthChart.Visible = True Then
        ElseIf fraSubMatrix.Visible = True Then
            cmbSituation_SelectedIndexChanged(cmbSituation, New System.EventArgs())
        End If

    End Sub
End Class
