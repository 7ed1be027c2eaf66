''' <summary>
''' Lets the user pick a team, one of that team's vacant coaching slots and an unemployed coach from
''' a filtered grid, and then record or withdraw a contract offer for that slot or export it. Load
''' fills the team combo: every team sorted by name in commissioner mode, or only the user's own
''' team otherwise. It then builds the grid once through LoadCoachGrid. A team change runs PrepTeam,
''' which rebuilds the vacant-slot list and clears the candidate panel. ShowCoaches refills the grid
''' from CanShowCoach after each filter click. The fields selectedTeamID, selectedPosition and
''' selectedCoachID carry the current choice between the handlers and the team's offer slots.
''' </summary>
Public Class frmCoachHireFA
    Private gridLoading As Boolean
    Private spareShort As Short
    ''' <summary>
    ''' NonPlayerID of the coach shown as candidate, 0 when none; set from grid column 15 or from
    ''' the team's existing offer, cleared by PrepTeam and LoadCoachGrid.
    ''' </summary>
    Private selectedCoachID As Short
    ''' <summary>
    ''' Coach slot 1 to 4 taken from cmbPosition; it is the index used for every offer getter and
    ''' setter.
    ''' </summary>
    Private selectedPosition As Short
    ''' <summary>
    ''' TeamID from cmbTeams; ShowCoaches and CanShowCoach branch on its range (up to 32, 33 to 48,
    ''' 49 to 120).
    ''' </summary>
    Private selectedTeamID As Short
    ''' <summary>
    ''' Pixel width that stands for a philosophy value of 10 in ShowCandidate.
    ''' </summary>
    Private barWidth As Short
    Private spareFlag As Boolean
    ''' <summary>
    ''' Which stat set (1, 2 or 3) is passed to GetWins, GetLosses, GetExperience and the like;
    ''' ShowCoaches recomputes it from selectedTeamID.
    ''' </summary>
    Private statLevel As Short
    ''' <summary>
    ''' The four control arrays are filled in Load by name prefix; the bars, philosophy checkboxes
    ''' and value boxes share indices 0 to 7 in the same trait order, and position checkboxes are
    ''' read at indices 1 to 4 by CoachLevel.
    ''' </summary>
    Private philosophyBars() As System.Windows.Forms.PictureBox
    Private positionFilters() As System.Windows.Forms.CheckBox
    Private philosophyFilters() As System.Windows.Forms.CheckBox
    Private philosophyValues() As System.Windows.Forms.TextBox 'Coach Filter Values

    ''' <summary>
    ''' ValueDescriptionPair items bound to cmbTeams, with Value holding the TeamID.
    ''' </summary>
    Private teamItems As New ArrayList
    ''' <summary>
    ''' ValueDescriptionPair items for the vacant slots only, bound to cmbPosition.
    ''' </summary>
    Private positionItems As New ArrayList
    ''' <summary>
    ''' Rows behind CoachGrid; the column order is fixed by LoadCoachGrid and must match the
    ''' argument order of Rows.Add in ShowCoaches.
    ''' </summary>
    Private coachTable As New DataTable

    Public Sub New()
        InitializeComponent()
        ' Under Mono a bound grid remakes its columns when its window is made; the grid gets its
        ' window here, before LoadCoachGrid sets the widths and hides columns 15 to 24.
        Dim hWnd As IntPtr = CoachGrid.Handle
    End Sub

    ''' <summary>
    ''' Binding cmbTeams below raises cmbTeams_SelectedIndexChanged and so PrepTeam. At that point
    ''' coachTable has no columns yet, so the grid fill is skipped there and done by LoadCoachGrid
    ''' at the end.
    ''' </summary>
    Private Sub frmCoachHireFA_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.MdiParent = frmBackground
        Me.BackgroundImage = Image.FromFile(My.Application.Info.DirectoryPath & ("/graphics/resource/coachhirefa.res"))

        ' The loops below read philosophyFilters 0 to 7 and positionFilters 1 to 4, so the
        ' returned arrays must hold those indices.
        philosophyBars = ControlArrayUtils.getControlArray(Me, "imgCoachPhilosophy", "")
        positionFilters = ControlArrayUtils.getControlArray(Me, "chkPosition", "")
        philosophyFilters = ControlArrayUtils.getControlArray(Me, "chkFilter", "")
        philosophyValues = ControlArrayUtils.getControlArray(Me, "txtPhilosophy", "")

        Dim i As Short
        Dim n As Short
        Dim maxlim As Short
        Dim m As Short
        ' Only checkbox clicks refill the grid; a threshold typed in a philosophyValues box takes
        ' effect at the next refill.
        For n = 0 To 7
            AddHandler philosophyFilters(n).Click, AddressOf FilterChanged
        Next n
        For n = 1 To 4
            AddHandler positionFilters(n).Click, AddressOf PositionChanged
        Next n
        barWidth = 70 'full width of the philosophy bars

        If UserLoaded = 0 Then 'commissioner version 
            If Not League.IgnoreForeign Then
                ' For a 32-team league, maxlim is 120 with foreign leagues or 48 without. The two
                ' loops then fill slots 1 to 32 and 33 to maxlim exactly.
                maxlim = League.NumTeams + 88 'going up to the last team for foreign leagues
            Else
                maxlim = League.NumTeams + 16
            End If
            Dim teamNames(maxlim) As String
            Dim teamIDs(maxlim) As Short
            i = 0
            ' Slot 0 of both arrays stays unused; the list is 1-based up to maxlim.
            For n = 1 To League.NumTeams
                i = i + 1
                teamNames(i) = TeamList.Item(n).GetCityName & " " & TeamList.Item(n).GetTeamName
                teamIDs(i) = TeamList.Item(n).TeamID
            Next n
            ' Team IDs from 33 upward are the non-league teams, appended after the league's own.
            For n = 33 To maxlim
                i = i + 1
                teamNames(i) = TeamList.Item(n).GetCityName & " " & TeamList.Item(n).GetTeamName
                teamIDs(i) = TeamList.Item(n).TeamID
            Next n
            'sort the arrays
            For n = 1 To maxlim
                For m = 1 To maxlim - 1
                    If teamNames(m) > teamNames(m + 1) Then
                        Dim tempName As String
                        tempName = teamNames(m)
                        teamNames(m) = teamNames(m + 1)
                        teamNames(m + 1) = tempName
                        Dim tempID As Short
                        tempID = teamIDs(m)
                        teamIDs(m) = teamIDs(m + 1)
                        teamIDs(m + 1) = tempID
                    End If
                Next m
            Next n
            'load arraylist and asign display and value
            teamItems.Clear()

            cmbTeams.DataSource = Nothing
            cmbTeams.Items.Clear()

            ' After this loop i is maxlim + 1, which the selection loop below relies on.
            For i = 1 To maxlim
                Dim teamName As String = teamNames(i)

                teamItems.Add(New ValueDescriptionPair(teamIDs(i), teamName))
            Next i

            With cmbTeams
                .DisplayMember = "Description"
                .ValueMember = "Value"
                .DataSource = teamItems
            End With

            ' i - 2 equals maxlim - 1, the last index of the 0-based teamItems. For example,
            ' maxlim 120 gives indices 0 to 119, covering all 120 items.
            For n = 0 To i - 2
                If teamItems.Item(n).Value = League.TeamLoaded Then cmbTeams.SelectedIndex = n
            Next
        Else
            'single player, GM mode, just load the team
            Dim userTeamID As Short
            ' The user's team is the TeamID stored on the non-player record numbered UserLoaded.
            userTeamID = NonPlayerList.Item(UserLoaded).TeamID
            'load arraylist and asign display and value
            teamItems.Clear()

            cmbTeams.DataSource = Nothing
            cmbTeams.Items.Clear()

            teamItems.Add(New ValueDescriptionPair(userTeamID, TeamList.Item(userTeamID).GetCityName & " " & TeamList.Item(userTeamID).GetTeamName))

            With cmbTeams
                .DisplayMember = "Description"
                .ValueMember = "Value"
                .DataSource = teamItems
            End With
            cmbTeams.SelectedIndex = 0
            ' The combo is locked, so in this mode offers can only be made for the user's own
            ' team.
            cmbTeams.Enabled = False
        End If

        'initialize grid
        Call LoadCoachGrid()
        Me.Top = 133
        Me.Left = 3
    End Sub

    ''' <summary>
    ''' Withdraws the team's offer for the current slot only when it names the coach on display.
    ''' Otherwise only the two text boxes are reset.
    ''' </summary>
    Private Sub butCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butCancel.Click
        Call PlayNonLoopSound(True, "\audio\interface\beep.wav")
        txtContract.Text = 0
        txtYears.Text = 0
        If TeamList.Item(selectedTeamID).GetCoachOffering(selectedPosition) = selectedCoachID Then
            ' Zeroing the coach ID is what makes ShowCurrentOffer treat the slot as having no
            ' offer.
            TeamList.Item(selectedTeamID).SetCoachOffering(0, selectedPosition)
            TeamList.Item(selectedTeamID).SetCoachOfferSalary(0, selectedPosition)
            TeamList.Item(selectedTeamID).SetCoachOfferYears(0, selectedPosition)
            Call ShowOfferingTeams()
            Call ShowCurrentOffer()
        End If
    End Sub

    Private Sub butExportCoach_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butExportCoach.Click
        Call PlayNonLoopSound(True, "\audio\interface\beep.wav")
        ' Export runs only in a multiplayer league when the logged-in user is the GM of the loaded
        ' team.
        If League.IsMPLeague = True And NonPlayerList.Item(UserLoaded).TeamID = League.TeamLoaded And NonPlayerList.Item(UserLoaded).IsGM = True Then
            Call CreateMPBinary()
        End If
    End Sub

    ''' <summary>
    ''' The checks run in order: a coach must be chosen, the salary must be nonzero, and the years
    ''' must be from 1 to 7. For example, 8 years is rejected and 7 is accepted. The first failing
    ''' check shows its message and stops.
    ''' </summary>
    Private Sub butOffer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butOffer.Click
        Call PlayNonLoopSound(True, "\audio\interface\beep.wav")
        If selectedCoachID <= 0 Then
            MsgBox("You must choose a coach first!")
            Exit Sub
        ElseIf txtContract.Text = 0 Then
            MsgBox("You must enter an amount larger than $0!")
            Exit Sub
        ElseIf txtYears.Text = 0 Then
            MsgBox("You must enter an amount larger than 0 years!")
            Exit Sub
        ElseIf txtYears.Text > 7 Then
            MsgBox("You cannot offer more than 7 years")
            Exit Sub
        End If

        ' Each slot holds one coach ID, salary and year count per team, so a new offer overwrites
        ' whatever this team had offered for the slot.
        TeamList.Item(selectedTeamID).SetCoachOffering(selectedCoachID, selectedPosition)
        TeamList.Item(selectedTeamID).SetCoachOfferSalary(Val(txtContract.Text), selectedPosition)
        TeamList.Item(selectedTeamID).SetCoachOfferYears(Val(txtYears.Text), selectedPosition)

        ' ShowCurrentOffer must come after ShowOfferingTeams because it prepends the team's own
        ' offer line to the text that ShowOfferingTeams wrote.
        Call ShowCandidate()
        Call ShowOfferingTeams()
        Call ShowCurrentOffer()
    End Sub

    Private Sub cmbPosition_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbPosition.SelectedIndexChanged
        'must force the selected value as short.. overcome broken combo box
        selectedPosition = cmbPosition.SelectedValue

        ' The background picture marks which assistant slot is chosen; the head coach slot has
        ' none.
        If selectedPosition = 1 Then	'Head Coach
            imgCoachBG.Image = Nothing
        ElseIf selectedPosition = 2 Then	'1st Assistant
            imgCoachBG.Image = Image.FromFile(My.Application.Info.DirectoryPath & ("/graphics/resource/coach1.res"))
        ElseIf selectedPosition = 3 Then	'2nd Assistant
            imgCoachBG.Image = Image.FromFile(My.Application.Info.DirectoryPath & ("/graphics/resource/coach2.res"))
        ElseIf selectedPosition = 4 Then	'3rd Assistant
            imgCoachBG.Image = Image.FromFile(My.Application.Info.DirectoryPath & ("/graphics/resource/coach3.res"))
        End If

        ' ShowCurrentOffer may switch the candidate to the coach this team already offers for the
        ' new slot.
        txtOfferingTeams.Text = ""
        Call ShowOfferingTeams()
        Call ShowCurrentOffer()
    End Sub

    ''' <summary>
    ''' Resets the offer boxes and slot for the new team. PrepTeam then rebuilds the slot list and
    ''' clears the candidate.
    ''' </summary>
    Private Sub cmbTeams_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbTeams.SelectedIndexChanged
        ' SelectedValue is the Value of the bound ValueDescriptionPair, the TeamID.
        selectedTeamID = cmbTeams.SelectedValue
        txtContract.Text = 0
        txtYears.Text = 0
        selectedPosition = 0
        Call PrepTeam()
        ' The grid is refiltered for the new team once LoadCoachGrid has built its columns.
        If coachTable.Columns.Count > 0 Then Call ShowCoaches()
    End Sub

    ''' <summary>
    ''' Lists only slots where GetCoachID(pos) is 0. For example, a team with a head coach and a 1st
    ''' assistant gets 2nd and 3rd Assistant, and index 0 makes slot 3 current through
    ''' cmbPosition_SelectedIndexChanged. With no vacancy the combo and all three buttons are
    ''' disabled.
    ''' </summary>
    Public Sub PrepTeam()
        Dim hasOpening As Boolean
        Dim openCount As Short
        Dim pos As Short

        hasOpening = False
        openCount = 0

        ' Mono keeps the place in a bound list when the same list is bound again, so each
        ' rebinding takes a new list.
        positionItems = New ArrayList

        cmbPosition.DataSource = Nothing
        cmbPosition.Items.Clear()

        For pos = 1 To 4
            If TeamList.Item(selectedTeamID).GetCoachID(pos) = 0 Then
                openCount = openCount + 1
                If pos = 1 Then
                    positionItems.Add(New ValueDescriptionPair(1, "Head Coach"))
                ElseIf pos = 2 Then
                    positionItems.Add(New ValueDescriptionPair(2, "1st Assistant"))
                ElseIf pos = 3 Then
                    positionItems.Add(New ValueDescriptionPair(3, "2nd Assistant"))
                ElseIf pos = 4 Then
                    positionItems.Add(New ValueDescriptionPair(4, "3rd Assistant"))
                End If
                hasOpening = True
            End If
        Next
        With cmbPosition
            .DisplayMember = "Description"
            .ValueMember = "Value"
            .DataSource = positionItems
        End With
        If hasOpening = True Then
            cmbPosition.Enabled = True
            cmbPosition.SelectedIndex = 0
            butOffer.Enabled = True
            butCancel.Enabled = True
            butExportCoach.Enabled = True
        Else
            cmbPosition.Enabled = False
            butOffer.Enabled = False
            butCancel.Enabled = False
            butExportCoach.Enabled = False
        End If

        ' The logo path is the league logo folder joined with the team's own logo file; a missing
        ' file leaves the box empty.
        If fileExists(League.GetLogoPath & TeamList.Item(selectedTeamID).GetLogoPath) = True Then
            imgLogo.Image = Image.FromFile(League.GetLogoPath & TeamList.Item(selectedTeamID).GetLogoPath)
        Else
            imgLogo.Image = Nothing
        End If
        ' The candidate panel is cleared after the slot selection above, so a team change starts
        ' with no coach shown.
        selectedCoachID = 0
        imgCoach.Image = Nothing
        labCoachToHire.Text = ""
        labExperience.Text = ""
        labAge.Text = ""

        ' Zero width hides every bar until ShowCandidate sizes them.
        For pos = 0 To 7
            philosophyBars(pos).Width = 0
        Next
        txtOfferingTeams.Text = ""
    End Sub

    ''' <summary>
    ''' Column 15 is the hidden id column. A header click (row -1) keeps the earlier selection,
    ''' which is then shown again if it is nonzero.
    ''' </summary>
    Private Sub CoachGrid_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles CoachGrid.CellClick
        If e.RowIndex > -1 Then
            selectedCoachID = CoachGrid.Item(15, e.RowIndex).Value
        End If

        If selectedCoachID > 0 Then
            Call ShowCandidate()
            Call ShowOfferingTeams()
        End If
    End Sub

    ''' <summary>
    ''' Opens the non-player card for the double-clicked coach, passing the ID through the card's
    ''' txtNPID box.
    ''' </summary>
    Private Sub CoachGrid_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles CoachGrid.CellDoubleClick
        If e.RowIndex > -1 Then
            If CoachGrid.Item(15, e.RowIndex).Value > 0 Then
                frmNonPlayerCard.txtNPID.Text = CoachGrid.Item(15, e.RowIndex).Value
                frmNonPlayerCard.Visible = False
                frmNonPlayerCard.FormatCard()
                frmNonPlayerCard.ShowCard(0, False)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds the table columns and binds the grid only once. Widths and hidden columns are set by
    ''' index, so they follow the column order added here.
    ''' </summary>
    Private Sub LoadCoachGrid()
        Dim c As Short

        'fill up the coach grid with coaches
        selectedCoachID = 0

        ' Later calls only reset selectedCoachID; refills go through ShowCoaches.
        If coachTable.Columns.Count > 0 Then
            'if columns already exist, do not create them again
            Exit Sub
        End If

        'create the columns of the datatable that the grid is bound to
        coachTable.Columns.Add("Name", GetType(System.String))
        coachTable.Columns.Add("Age", GetType(System.Int16))
        coachTable.Columns.Add("Exp", GetType(System.Int16))
        coachTable.Columns.Add("W", GetType(System.Int16))
        coachTable.Columns.Add("L", GetType(System.Int16))
        coachTable.Columns.Add("Pct", GetType(System.String))
        coachTable.Columns.Add("Playoff", GetType(System.Int16))
        coachTable.Columns.Add("Titles", GetType(System.Int16))
        coachTable.Columns.Add("Eval Off", GetType(System.String))
        coachTable.Columns.Add("Eval Def", GetType(System.String))
        coachTable.Columns.Add("Eval Pot", GetType(System.String))
        coachTable.Columns.Add("Player Dev", GetType(System.String))
        coachTable.Columns.Add("Strategy", GetType(System.String))
        coachTable.Columns.Add("Personality", GetType(System.String))
        coachTable.Columns.Add("Greed", GetType(System.String))
        ' Column 15, read by the click and selection handlers to get the coach's NonPlayerID.
        coachTable.Columns.Add("id", GetType(System.Int16))
        ' Columns 16 to 22 hold the raw ratings behind the word columns 8 to 14. The header sort
        ' uses them, because the words would sort alphabetically, for example "average" before
        ' "excellent".
        coachTable.Columns.Add("evaloffn", GetType(System.Int16))
        coachTable.Columns.Add("evaldefn", GetType(System.Int16))
        coachTable.Columns.Add("evalpotn", GetType(System.Int16))
        coachTable.Columns.Add("playerdevn", GetType(System.Int16))
        coachTable.Columns.Add("strategyn", GetType(System.Int16))
        coachTable.Columns.Add("personalityn", GetType(System.Int16))
        coachTable.Columns.Add("greedn", GetType(System.Int16))
        ' Last name and numeric percentage give the Name and Pct headers their sort keys.
        coachTable.Columns.Add("lname", GetType(System.String))
        coachTable.Columns.Add("dpct", GetType(System.Double))

        'bind the datatable to the grid through the binding source
        CoachGridSource.DataSource = coachTable
        CoachGrid.DataSource = CoachGridSource

        CoachGrid.Columns.Item(0).Width = 120
        CoachGrid.Columns.Item(1).Width = 30
        CoachGrid.Columns.Item(2).Width = 30
        For c = 3 To 5
            CoachGrid.Columns.Item(c).Width = 40
        Next
        CoachGrid.Columns.Item(6).Width = 37
        CoachGrid.Columns.Item(7).Width = 30
        For c = 8 To 10
            CoachGrid.Columns.Item(c).Width = 80
        Next
        CoachGrid.Columns.Item(11).Width = 85
        CoachGrid.Columns.Item(12).Width = 80
        For c = 13 To 14
            CoachGrid.Columns.Item(c).Width = 70
        Next
        ' Hides columns 15 to 24, the ten key columns, leaving columns 0 to 14 visible.
        For c = 15 To 24
            CoachGrid.Columns.Item(c).Visible = False
            CoachGrid.Columns.Item(c).Visible = False
        Next

        CoachGrid.Columns.Item(0).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        CoachGrid.Columns.Item(0).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        Call ShowCoaches() 'fill in the grid
        CoachGrid.Visible = True
        gridLoading = False
    End Sub

    ''' <summary>
    ''' CanShowCoach reads every checkbox on each call, so one full refill covers any filter change.
    ''' </summary>
    Private Sub FilterChanged()
        'update the grid so that it only shows coaches with qualities greater than the coach filter
        Call ShowCoaches()
    End Sub

    Private Sub PositionChanged()
        'update the grid so that it only shows coaches of the checked positions
        Call ShowCoaches()
    End Sub

    ''' <summary>
    ''' Rebuilds every row, calling CanShowCoach twice per non-player: once to count and once to
    ''' add.
    ''' </summary>
    Public Sub ShowCoaches()
        '***************************************************
        '* This code repopulates the grid
        '***************************************************
        Dim j As Short 'loop counters etc
        Dim oCoach As clsNonPlayer 'temp object declaration
        Dim isCoach As Boolean 'flag to see if this guy is eligible to be a coach
        Dim pctValue As Double
        Dim pct As String
        Dim coachCount As Short

        ' Team ID picks the stat set. For example, team 20 gives 1, team 40 gives 2, team 100
        ' gives 3 and team 130 gives 1.
        If selectedTeamID <= 32 Then
            statLevel = 1
        ElseIf selectedTeamID <= 48 Then
            statLevel = 2
        ElseIf selectedTeamID <= 120 Then
            statLevel = 3
        Else
            statLevel = 1
        End If
        ' Clear drops the rows but keeps the columns, so the widths and hidden columns set by
        ' LoadCoachGrid stay in place.
        coachTable.Clear()
        coachCount = 0
        For j = 1 To NonPlayerList.Count
            'count the coaches that pass the test
            isCoach = CanShowCoach(j)
            If isCoach = True Then coachCount = coachCount + 1
        Next
        ' With no eligible coach the grid is left empty.
        If coachCount <= 0 Then Exit Sub
        For j = 1 To NonPlayerList.Count
            'if this guy passes the test, add him to the grid
            isCoach = CanShowCoach(j)
            If isCoach = True Then
                oCoach = NonPlayerList.Item(j) 'This is the only time that the object is assigned, NOT CHANGED
                ' Example: 30 wins and 10 losses give ".750" and 0.75. With no games the
                ' percentage is fixed at ".000" and 0, which avoids dividing by zero.
                If oCoach.GetLosses(statLevel) + oCoach.GetWins(statLevel) > 0 Then
                    pct = Format(oCoach.GetWins(statLevel) / (oCoach.GetWins(statLevel) + oCoach.GetLosses(statLevel)), ".000")
                    pctValue = oCoach.GetWins(statLevel) / (oCoach.GetWins(statLevel) + oCoach.GetLosses(statLevel))
                Else
                    pct = ".000"
                    pctValue = 0
                End If
                'Evaluation
                'offensive eval
                Dim sEvalOff As String
                Dim sEvalDef As String
                Dim sPersonality As String
                Dim sPlayerDev As String
                Dim sGreed As String
                Dim sStrategy As String
                Dim sEvalPot As String
                ' Ratings are banded by the level-1 values whatever statLevel is: 90 and up
                ' excellent, 75 to 89 very good, 55 to 74 good, 40 to 54 average, below 40 poor.
                ' For example, 74 reads "good". The bands leave no gap, so each string is set.
                If oCoach.GetEvalOff(1) >= 90 Then sEvalOff = "excellent"
                If oCoach.GetEvalOff(1) < 90 And oCoach.GetEvalOff(1) >= 75 Then sEvalOff = "very good"
                If oCoach.GetEvalOff(1) < 75 And oCoach.GetEvalOff(1) >= 55 Then sEvalOff = "good"
                If oCoach.GetEvalOff(1) < 55 And oCoach.GetEvalOff(1) >= 40 Then sEvalOff = "average"
                If oCoach.GetEvalOff(1) < 40 Then sEvalOff = "poor"
                'defensive eval
                If oCoach.GetEvalDef(1) >= 90 Then sEvalDef = "excellent"
                If oCoach.GetEvalDef(1) < 90 And oCoach.GetEvalDef(1) >= 75 Then sEvalDef = "very good"
                If oCoach.GetEvalDef(1) < 75 And oCoach.GetEvalDef(1) >= 55 Then sEvalDef = "good"
                If oCoach.GetEvalDef(1) < 55 And oCoach.GetEvalDef(1) >= 40 Then sEvalDef = "average"
                If oCoach.GetEvalDef(1) < 40 Then sEvalDef = "poor"
                'potential eval
                If oCoach.GetEvalPot(1) >= 90 Then sEvalPot = "excellent"
                If oCoach.GetEvalPot(1) < 90 And oCoach.GetEvalPot(1) >= 75 Then sEvalPot = "very good"
                If oCoach.GetEvalPot(1) < 75 And oCoach.GetEvalPot(1) >= 55 Then sEvalPot = "good"
                If oCoach.GetEvalPot(1) < 55 And oCoach.GetEvalPot(1) >= 40 Then sEvalPot = "average"
                If oCoach.GetEvalPot(1) < 40 Then sEvalPot = "poor"
                'player dev
                If oCoach.GetDevPlayer(1) >= 90 Then sPlayerDev = "excellent"
                If oCoach.GetDevPlayer(1) < 90 And oCoach.GetDevPlayer(1) >= 75 Then sPlayerDev = "very good"
                If oCoach.GetDevPlayer(1) < 75 And oCoach.GetDevPlayer(1) >= 55 Then sPlayerDev = "good"
                If oCoach.GetDevPlayer(1) < 55 And oCoach.GetDevPlayer(1) >= 40 Then sPlayerDev = "average"
                If oCoach.GetDevPlayer(1) < 40 Then sPlayerDev = "poor"
                'strategy
                If oCoach.GetStrategy(1) >= 90 Then sStrategy = "excellent"
                If oCoach.GetStrategy(1) < 90 And oCoach.GetStrategy(1) >= 75 Then sStrategy = "very good"
                If oCoach.GetStrategy(1) < 75 And oCoach.GetStrategy(1) >= 55 Then sStrategy = "good"
                If oCoach.GetStrategy(1) < 55 And oCoach.GetStrategy(1) >= 40 Then sStrategy = "average"
                If oCoach.GetStrategy(1) < 40 Then sStrategy = "poor"
                'personality
                If oCoach.Personality >= 8 Then sPersonality = "very high"
                If oCoach.Personality < 8 And oCoach.Personality >= 6 Then sPersonality = "high"
                If oCoach.Personality < 6 And oCoach.Personality >= 4 Then sPersonality = "average"
                If oCoach.Personality < 4 And oCoach.Personality >= 2 Then sPersonality = "low"
                If oCoach.Personality < 2 Then sPersonality = "very low"
                'greed
                If oCoach.Greed >= 8 Then sGreed = "very high"
                If oCoach.Greed < 8 And oCoach.Greed >= 6 Then sGreed = "high"
                If oCoach.Greed < 6 And oCoach.Greed >= 4 Then sGreed = "average"
                If oCoach.Greed < 4 And oCoach.Greed >= 2 Then sGreed = "low"
                If oCoach.Greed < 2 Then sGreed = "very low"

                With coachTable.Rows
                    ' The argument order matches the columns of LoadCoachGrid, so NonPlayerID, the
                    ' 16th value, lands in column 15.
                    .Add(oCoach.GetFirstName & " " & oCoach.GetLastName, oCoach.Age, oCoach.GetExperience(statLevel), oCoach.GetWins(statLevel), oCoach.GetLosses(statLevel), pct, oCoach.GetPlayoffs(statLevel), oCoach.GetTitles(statLevel), sEvalOff, sEvalDef, sEvalPot, sPlayerDev, sStrategy, sPersonality, sGreed, oCoach.NonPlayerID, oCoach.GetEvalOff(1), oCoach.GetEvalDef(1), oCoach.GetEvalPot(1), oCoach.GetDevPlayer(1), oCoach.GetStrategy(1), oCoach.Personality, oCoach.Greed, oCoach.GetLastName(), pctValue)
                End With
                oCoach = Nothing
            End If
        Next

    End Sub

    ''' <summary>
    ''' Callers only reach this with selectedCoachID above 0. The old images are disposed after they
    ''' are replaced, which releases files held open by Image.FromFile.
    ''' </summary>
    Private Sub ShowCandidate()
        'shows the current candidate to hire
        Dim coach As clsNonPlayer
        coach = NonPlayerList.Item(selectedCoachID)
        Dim oldPhoto As Image = imgCoach.Image
        If fileExists(League.GetNonPlayerPhotoPath & coach.GetNonPlayerPhoto) = True Then
            imgCoach.Image = Image.FromFile(League.GetNonPlayerPhotoPath & coach.GetNonPlayerPhoto)
        Else
            imgCoach.Image = Nothing
        End If
        If oldPhoto IsNot Nothing Then oldPhoto.Dispose()
        labCoachToHire.Text = coach.GetFirstName & " " & coach.GetLastName
        labExperience.Text = coach.GetExperience(statLevel)
        labAge.Text = coach.Age

        Dim oldFlag As Image = imgFlag.Image
        ' The small flag file name comes from the coach's country entry through GetCollegeLogo.
        If fileExists(My.Application.Info.DirectoryPath & "/graphics/flags/small/" & CountryList.Item(coach.Country).GetCollegeLogo) Then
            imgFlag.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/flags/small/" & CountryList.Item(coach.Country).GetCollegeLogo)
        Else
            imgFlag.Image = Nothing
        End If
        If oldFlag IsNot Nothing Then oldFlag.Dispose()

        ' Each trait on a 0 to 10 scale becomes a share of barWidth. For example, a value of 5
        ' gives Int(70 * 0.5) = 35 pixels, and 10 gives the full 70.
        philosophyBars(0).Width = Int(barWidth * (coach.Rotation / 10))
        philosophyBars(1).Width = Int(barWidth * (coach.PlayerPref / 10))
        philosophyBars(2).Width = Int(barWidth * (coach.DefIntesity / 10))
        philosophyBars(3).Width = Int(barWidth * (coach.CrashDefReb / 10))
        philosophyBars(4).Width = Int(barWidth * (coach.FullCtD / 10))
        philosophyBars(5).Width = Int(barWidth * (coach.ZoneD / 10))
        philosophyBars(6).Width = Int(barWidth * (coach.CrashOffReb / 10))
        philosophyBars(7).Width = Int(barWidth * (coach.OffPace / 10))
        coach = Nothing
    End Sub

    ''' <summary>
    ''' Lists every team whose offer for the current slot names selectedCoachID. The text starts as
    ''' a single space, so each team name follows on its own line.
    ''' </summary>
    Private Sub ShowOfferingTeams()
        'shows the list of teams that are offering the current coach
        Dim i As Short
        txtOfferingTeams.Text = " "
        For i = 1 To TeamList.Count
            If TeamList.Item(i).GetCoachOffering(selectedPosition) = selectedCoachID Then
                txtOfferingTeams.Text = _
                txtOfferingTeams.Text & vbCrLf & _
                TeamList.Item(i).GetCityName & " " & _
                TeamList.Item(i).GetTeamName
            End If
        Next i
    End Sub

    ''' <summary>
    ''' When this team has an offer in the slot, its line ("First Last N yrs. / $salary") is
    ''' prepended to the offering list, and that coach becomes the candidate. For example, a salary
    ''' of 1500000 formats as $1,500,000.
    ''' </summary>
    Private Sub ShowCurrentOffer()
        If TeamList.Item(selectedTeamID).GetCoachOffering(selectedPosition) > 0 Then
            txtOfferingTeams.Text = _
                NonPlayerList.Item(TeamList.Item(selectedTeamID).GetCoachOffering(selectedPosition)).GetFirstName & " " & _
                NonPlayerList.Item(TeamList.Item(selectedTeamID).GetCoachOffering(selectedPosition)).GetLastName & " " & _
                TeamList.Item(selectedTeamID).GetCoachOfferYears(selectedPosition) & " yrs. / " & _
                "$" & Format(TeamList.Item(selectedTeamID).GetCoachOfferSalary(selectedPosition), "0,000") & vbCrLf & _
                txtOfferingTeams.Text
            selectedCoachID = TeamList.Item(selectedTeamID).GetCoachOffering(selectedPosition)
            ShowCandidate()
        End If
    End Sub

    ''' <summary>
    ''' Starts as True; the position rule may set it back to True, and every later rule can only set
    ''' it to False.
    ''' </summary>
    Private Function CanShowCoach(ByRef index As Short) As Boolean
        'Checks to see if a coach in the nonplayer list can be shown on the grid
        CanShowCoach = True
        Dim j As Short
        Dim oCoach As clsNonPlayer
        oCoach = NonPlayerList.Item(index)

        ' A coach whose own level is unchecked is still shown if any higher slot (lower number) is
        ' checked. For example, a level-3 coach with box 3 unchecked and box 1 checked is shown;
        ' with boxes 1 to 3 all unchecked he is hidden. Level 0 skips this rule.
        If oCoach.CoachLevel > 0 Then
            'If position is filtered out
            If positionFilters(oCoach.CoachLevel).CheckState = CheckState.Unchecked Then
                CanShowCoach = False
                For j = 1 To oCoach.CoachLevel - 1
                    'still show if higher positions are filtered
                    If positionFilters(j).CheckState = CheckState.Checked Then CanShowCoach = True
                Next
            End If
        End If

        ' Any TeamID means the coach is already employed.
        If oCoach.TeamID > 0 Then CanShowCoach = False
        If Not oCoach.IsCoach Then CanShowCoach = False
        ' For teams 33 to 48 this hides coaches of level 1 as well as level 2.
        If selectedTeamID > 32 And selectedTeamID <= 48 Then
            If oCoach.CoachLevel <= 2 Then CanShowCoach = False 'don't show 1st assts for college
        End If
        If oCoach.IsHuman Then CanShowCoach = False 'otherwise gm's could make themselves an assistant coach and hire themselves
        'foreign teams cannot get US coaches
        If oCoach.Country = 1 And TeamList.Item(selectedTeamID).Country > 1 Then
            CanShowCoach = False
        ElseIf oCoach.Country > 1 And TeamList.Item(selectedTeamID).Country = 1 Then
            'US teams cannot get foreign coaches
            CanShowCoach = False
        End If

        'Apply Filters to the list. 
        If philosophyFilters(0).CheckState = CheckState.Checked Then
            If oCoach.Rotation < Val(philosophyValues(0).Text) Then
                CanShowCoach = False
            End If
        End If
        If philosophyFilters(1).CheckState = CheckState.Checked Then
            If oCoach.PlayerPref < Val(philosophyValues(1).Text) Then
                CanShowCoach = False
            End If
        End If
        If philosophyFilters(2).CheckState = CheckState.Checked Then
            If oCoach.DefIntesity < Val(philosophyValues(2).Text) Then
                CanShowCoach = False
            End If
        End If
        If philosophyFilters(3).CheckState = CheckState.Checked Then
            If oCoach.CrashDefReb < Val(philosophyValues(3).Text) Then
                CanShowCoach = False
            End If
        End If
        If philosophyFilters(4).CheckState = CheckState.Checked Then
            If oCoach.FullCtD < Val(philosophyValues(4).Text) Then
                CanShowCoach = False
            End If
        End If
        If philosophyFilters(5).CheckState = CheckState.Checked Then
            If oCoach.ZoneD < Val(philosophyValues(5).Text) Then
                CanShowCoach = False
            End If
        End If
        If philosophyFilters(6).CheckState = CheckState.Checked Then
            If oCoach.CrashOffReb < Val(philosophyValues(6).Text) Then
                CanShowCoach = False
            End If
        End If
        If philosophyFilters(7).CheckState = CheckState.Checked Then
            If oCoach.OffPace < Val(philosophyValues(7).Text) Then
                CanShowCoach = False
            End If
        End If
        oCoach = Nothing
    End Function

    ''' <summary>
    ''' Word columns sort by their hidden numeric columns, best first. The Name header sorts by last
    ''' name ascending and Pct by dpct descending. Other headers are not handled here.
    ''' </summary>
    Private Sub CoachGrid_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs) Handles CoachGrid.ColumnHeaderMouseClick
        'sort the grid by the column that was clicked
        If e.ColumnIndex = 0 Then
            CoachGrid.Sort(CoachGrid.Columns("lname"), System.ComponentModel.ListSortDirection.Ascending)
        ElseIf e.ColumnIndex = 5 Then
            CoachGrid.Sort(CoachGrid.Columns("dpct"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf e.ColumnIndex = 8 Then
            CoachGrid.Sort(CoachGrid.Columns("evaloffn"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf e.ColumnIndex = 9 Then
            CoachGrid.Sort(CoachGrid.Columns("evaldefn"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf e.ColumnIndex = 10 Then
            CoachGrid.Sort(CoachGrid.Columns("evalpotn"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf e.ColumnIndex = 11 Then
            CoachGrid.Sort(CoachGrid.Columns("playerdevn"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf e.ColumnIndex = 12 Then
            CoachGrid.Sort(CoachGrid.Columns("strategyn"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf e.ColumnIndex = 13 Then
            CoachGrid.Sort(CoachGrid.Columns("personalityn"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf e.ColumnIndex = 14 Then
            CoachGrid.Sort(CoachGrid.Columns("greedn"), System.ComponentModel.ListSortDirection.Descending)
        End If
    End Sub

    ''' <summary>
    ''' Keeps the candidate in step with keyboard moves as well as clicks, reading the same column
    ''' 15 as CellClick.
    ''' </summary>
    Private Sub CoachGrid_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CoachGrid.SelectionChanged

        ' Mono raises this while ShowCoaches refills the shown grid, before any row is current.
        If CoachGrid.RowCount > 0 And CoachGrid.CurrentRow IsNot Nothing Then
            If CoachGrid.CurrentRow.Index > -1 Then
                selectedCoachID = CoachGrid.Item(15, CoachGrid.CurrentRow.Index).Value
            End If

            If selectedCoachID > 0 Then
                Call ShowCandidate()
                Call ShowOfferingTeams()
            End If
        End If

    End Sub

End Class
