' Runs the team side of the offseason free-agent screen. Choosing a league fills the team combo
' box, sorted by name, and choosing a team sets TempTeamLoaded and rebuilds the roster grid
' through ShowTeam. The offer button fills the offer panel for the player in CurrentPlayer.
' BuildGrids must run before ShowTeam fills dtRoster, because rows are added by column position.
' The chkItem and chkPosition checkboxes refresh both grids unless bSettingChecks marks a bulk
' change.
Option Strict Off
Option Explicit On

Partial Public Class frmFreeAgentsOffseason
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' butOffer_Click sets btq and btr together. Both are False only for an offer made up to
    ''' GameDate 46 while viewing a team numbered at most League.NumTeams; every other path sets
    ''' both True.
    ''' </summary>
    Dim btq As Boolean
    Dim btr As Boolean
    ''' <summary>
    ''' Holds the roster of the team in TempTeamLoaded and is bound to RosterGrid through
    ''' RosterGridSource. BuildGrids adds its columns once, and each ShowTeam clears and refills its
    ''' rows.
    ''' </summary>
    Dim dtRoster As New DataTable
    ''' <summary>
    ''' Holds ValueDescriptionPair items bound as the data source of cmbTeams, with the team ID as
    ''' Value and "City Name" as Description. Every league change rebuilds it.
    ''' </summary>
    Dim cmbTeamsItems As New ArrayList

#Region "Load"

#Region "Control Events"

    ''' <summary>
    ''' Fills the offer panel for CurrentPlayer, labelling RFA status and rights. It sets the info
    ''' labels, the exception buttons and both flags from GameDate and the viewed team, then calls
    ''' ShowPlayer before fraOffer becomes visible.
    ''' </summary>
    Private Sub butOffer_Click(ByVal e As Object, ByVal i As System.EventArgs) Handles butOffer.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        ' Only acts when a player is selected; CurrentPlayer 0 means none is.
        If CurrentPlayer > 0 Then
            With PlayerList.Item(CurrentPlayer)
                labPlayer.Text = .GetFirstName & " " & .GetLastName

                If .IsRFA = True Then
                    labPlayer.Text = labPlayer.Text & "  (RFA - " & TeamList.Item(.LastTeamID).GetTeamAbbrev & ")"
                End If

                ' A nonzero RightsHeld is used directly as a TeamList index.
                If .RightsHeld > 0 Then
                    labRightsHeld.Text = "Rights Held by " & TeamList.Item(.RightsHeld).GetCityName
                    labRightsHeld.Visible = True
                Else
                    labRightsHeld.Visible = False
                End If

                labPosition.Text = ConvertPosition(.Position)

                ' Up to GameDate 46, the viewed team's number picks the branch. After that date,
                ' both exception buttons are disabled and both flags are set True for any team.
                If League.GameDate <= 46 Then
                    ' Teams numbered up to League.NumTeams show BirdYears and experience kind 1.
                    ' Higher-numbered teams get experience kind 2, a blank third label and no
                    ' exceptions.
                    If TempTeamLoaded <= League.NumTeams Then
                        labInfo0.Text = .Age
                        labInfo1.Text = .GetExperience(1)
                        labInfo2.Text = .BirdYears
                        btq = False
                        btr = False

                        ' Each exception button needs three things: the team has neither used nor
                        ' offered that exception, and FinanceModel is 0. For example,
                        ' UsedMidException False with OfferedMidException True leaves butMid
                        ' disabled.
                        If TeamList.Item(TempTeamLoaded).UsedMidException = False And TeamList.Item(TempTeamLoaded).OfferedMidException = False And League.FinanceModel = 0 Then
                            butMid.Enabled = True
                        Else
                            butMid.Enabled = False
                        End If

                        If TeamList.Item(TempTeamLoaded).UsedLowException = False And TeamList.Item(TempTeamLoaded).OfferedLowException = False And League.FinanceModel = 0 Then
                            butLow.Enabled = True
                        Else
                            butLow.Enabled = False
                        End If
                    Else
                        labInfo0.Text = .Age
                        labInfo1.Text = .GetExperience(2)
                        labInfo2.Text = ""
                        butMid.Enabled = False
                        butLow.Enabled = False
                        btq = True
                        btr = True
                    End If
                Else
                    ' In this branch the split is the fixed team number 48 rather than
                    ' League.NumTeams, matching the experience choice in ShowTeam.
                    If TempTeamLoaded <= 48 Then
                        labInfo0.Text = .Age
                        labInfo1.Text = .GetExperience(1)
                        labInfo2.Text = ""
                    Else
                        labInfo0.Text = .Age
                        labInfo1.Text = .GetExperience(2)
                        labInfo2.Text = ""
                    End If

                    butMid.Enabled = False
                    butLow.Enabled = False
                    btq = True
                    btr = True
                End If

                ShowPlayer()
                fraOffer.Visible = True
            End With
        End If
    End Sub
    ''' <summary>
    ''' Works on League.TeamLoaded, not the team being viewed, so it edits the user's target list
    ''' even while another team is shown. ShowPlayers runs even when no player is selected.
    ''' </summary>
    Private Sub butRemoveTarget_Click(ByVal e As Object, ByVal i As System.EventArgs) Handles butRemoveTarget.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        Dim q As Short
        Dim Found As Boolean
        If CurrentPlayer > 0 Then
            With TeamList.Item(League.TeamLoaded)
                Found = False
                q = 1
                ' Scans the 50 target slots and zeroes the first slot holding CurrentPlayer.
                ' Setting q to 50 makes the increment reach 51, which ends the loop, so a second
                ' copy of the same ID would stay in the list.
                Do While q <= 50
                    If .GetTargets(q) = CurrentPlayer Then
                        .SetTargets(0, q)
                        q = 50
                    End If
                    q = q + 1
                Loop
            End With
        End If
        ShowPlayers()
    End Sub
    Private Sub butSelectAll_Click(ByVal e As Object, ByVal i As System.EventArgs) Handles butSelectAll.Click
        ' While bSettingChecks is True, the checkbox handlers skip their refresh, so the grids are rebuilt
        ' once at the end and not once per checkbox.
        bSettingChecks = True
        Dim q As Short
        ' Disabled boxes are skipped. When League.NoRatings is set, BuildGrids disables boxes 7 to
        ' 20, so the rating columns stay hidden after Select All.
        For q = 3 To 32
            If chkItem(q).Enabled = True Then
                chkItem(q).Checked = True
            End If
        Next q
        ' Only the five position boxes are checked here. No box is ever cleared, so this only adds
        ' to the current selection.
        For q = 1 To 5
            chkPosition(q).Checked = True
        Next q
        bSettingChecks = False
        ShowPlayers()
        ShowTeam()
    End Sub
    ''' <summary>
    ''' Skips the refresh while a bulk checkbox change has bSettingChecks set.
    ''' </summary>
    Private Sub chkPosition_Click(ByVal e As Object, ByVal i As System.EventArgs)
        If bSettingChecks = False Then
            ShowPlayers()
            ShowTeam()
        End If
    End Sub
    ''' <summary>
    ''' Skips the refresh while a bulk checkbox change has bSettingChecks set.
    ''' </summary>
    Private Sub chkItem_Click(ByVal e As Object, ByVal i As System.EventArgs)
        If bSettingChecks = False Then
            ShowPlayers()
            ShowTeam()
        End If
    End Sub

    ''' <summary>
    ''' Fills cmbTeams in one of three ways. Index 0 takes teams 1 to League.NumTeams, index 1 takes
    ''' teams 33 to 48, and any other index takes a block of 8 teams. Each list is sorted by display
    ''' name, and the user's team is reselected if it appears.
    ''' </summary>
    Private Sub cmbLeagues_SelectedIndexChanged(ByVal e As Object, ByVal i As System.EventArgs) Handles cmbLeagues.SelectedIndexChanged
        Dim q As Short
        ' Slots 1 to 32 are used, so the first branch relies on League.NumTeams being at most 32.
        Dim Temp(32) As String
        Dim City(32) As Short
        Dim strtemp As String
        Dim stemp As String
        Dim ctemp As Short
        Dim d As Short
        Dim j As Short
        ' LeagueLoaded must be set before the branches, because the 8-team block below is computed
        ' from it rather than from SelectedIndex.
        League.LeagueLoaded = cmbLeagues.SelectedValue

        cmbTeamsItems.Clear()

        ' The binding is removed first, because a ComboBox does not allow its Items collection to
        ' be changed while DataSource is set.
        cmbTeams.DataSource = Nothing
        cmbTeams.Items.Clear()

        If cmbLeagues.SelectedIndex = 0 Then

            For q = 1 To League.NumTeams
                Temp(q) = TeamList.Item(q).GetCityName & " " & TeamList.Item(q).GetTeamName
                City(q) = TeamList.Item(q).TeamID
            Next

            ' This bubble sort compares the "City Name" strings and swaps City in step, so each
            ' team ID stays paired with its name. Under the default binary compare, the ordering
            ' is case-sensitive.
            For q = 1 To League.NumTeams
                For j = 1 To League.NumTeams - 1
                    If Temp(j) > Temp(j + 1) Then
                        stemp = Temp(j)
                        Temp(j) = Temp(j + 1)
                        Temp(j + 1) = stemp
                        ctemp = City(j)
                        City(j) = City(j + 1)
                        City(j + 1) = ctemp
                    End If
                Next
            Next

            For q = 1 To League.NumTeams
                strtemp = Temp(q)
                cmbTeamsItems.Add(New ValueDescriptionPair(City(q), strtemp))
            Next

            With cmbTeams
                .DisplayMember = "Description"
                .ValueMember = "Value"
                .DataSource = cmbTeamsItems
            End With

            ' Reselects League.TeamLoaded if it is in this league. If it is not, the selection
            ' stays wherever binding left it.
            For q = 0 To League.NumTeams - 1
                ' The ArrayList items are Object, so .value is resolved late-bound, which Option
                ' Strict Off allows.
                If cmbTeamsItems.Item(q).value = League.TeamLoaded Then
                    cmbTeams.SelectedIndex = q
                End If
            Next
        ElseIf cmbLeagues.SelectedIndex = 1 Then
            For q = 33 To 48
                Temp(q - 32) = TeamList.Item(q).GetCityName & " " & TeamList.Item(q).GetTeamName
                City(q - 32) = TeamList.Item(q).TeamID
            Next

            For q = 1 To 16
                For j = 1 To 15
                    If Temp(j) > Temp(j + 1) Then
                        stemp = Temp(j)
                        Temp(j) = Temp(j + 1)
                        Temp(j + 1) = stemp
                        ctemp = City(j)
                        City(j) = City(j + 1)
                        City(j + 1) = ctemp
                    End If
                Next
            Next

            For q = 1 To 16
                strtemp = Temp(q)
                cmbTeamsItems.Add(New ValueDescriptionPair(City(q), strtemp))
            Next
            With cmbTeams
                .DisplayMember = "Description"
                .ValueMember = "Value"
                .DataSource = cmbTeamsItems
            End With

            For q = 0 To 15
                If cmbTeamsItems.Item(q).value = League.TeamLoaded Then
                    cmbTeams.SelectedIndex = q
                End If
            Next
        Else
            d = 0
            ' Each league from the third on maps to 8 consecutive team numbers starting at 49. For
            ' example, LeagueLoaded 3 gives teams 49 to 56, and LeagueLoaded 4 gives teams 57 to
            ' 64.
            j = (League.LeagueLoaded - 3) * 8 + 49
            For q = j To j + 7
                d = d + 1
                Temp(d) = TeamList.Item(q).GetCityName & " " & TeamList.Item(q).GetTeamName
                City(d) = TeamList.Item(q).TeamID
            Next

            ' The same name sort as above, run over the 8 teams in the block.
            For q = 1 To 8
                For j = 1 To 7
                    If Temp(j) > Temp(j + 1) Then
                        stemp = Temp(j)
                        Temp(j) = Temp(j + 1)
                        Temp(j + 1) = stemp
                        ctemp = City(j)
                        City(j) = City(j + 1)
                        City(j + 1) = ctemp
                    End If
                Next j
            Next q

            For q = 1 To 8
                strtemp = Temp(q)
                cmbTeamsItems.Add(New ValueDescriptionPair(City(q), strtemp))
            Next

            With cmbTeams
                .DisplayMember = "Description"
                .ValueMember = "Value"
                .DataSource = cmbTeamsItems
            End With

            For q = 0 To 7
                If cmbTeamsItems.Item(q).value = League.TeamLoaded Then
                    cmbTeams.SelectedIndex = q
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Selection changes count only while IsLoading is True and a value is selected. Otherwise
    ''' TempTeamLoaded keeps its previous team and the roster is not rebuilt.
    ''' </summary>
    Private Sub cmbTeams_SelectedIndexChanged(ByVal e As Object, ByVal i As System.EventArgs) Handles cmbTeams.SelectedIndexChanged
        'shows what is needed for selecting a team
        If IsLoading = True And cmbTeams.SelectedValue <> Nothing Then
            TempTeamLoaded = cmbTeams.SelectedValue
            ShowTeam()
        End If
    End Sub

    ''' <summary>
    ''' Toggling this box refreshes only the free-agent list, not the roster.
    ''' </summary>
    Private Sub chkShowTargets_CheckedChanged(ByVal e As Object, ByVal i As System.EventArgs) Handles chkShowTargets.CheckedChanged
        ShowPlayers()
    End Sub

#End Region

#Region "Load Controls"

    ''' <summary>
    ''' Builds both grid tables once. Later calls only reset the selected player, because PlayerGrid
    ''' already has columns.
    ''' </summary>
    Private Sub BuildGrids()
        Dim i As Short

        ' This reset happens before the early exit, so every call clears the selected player, even
        ' when the grids already exist.
        CurrentPlayer = 0

        If PlayerGrid.Columns.Count > 0 Then Exit Sub

        ' Column order matters: the width and visibility code below and the row adds elsewhere
        ' address columns by position. PlayerGrid gets 50 columns, numbered 0 to 49.
        PlayerGrid.Columns.Add("Pos", GetType(String))
        PlayerGrid.Columns.Add("Player", GetType(String))
        PlayerGrid.Columns.Add("HT", GetType(String))
        PlayerGrid.Columns.Add("WT", GetType(Short))
        PlayerGrid.Columns.Add("Age", GetType(Short))
        PlayerGrid.Columns.Add("Exp", GetType(Short))
        PlayerGrid.Columns.Add("FGI", GetType(Short))
        PlayerGrid.Columns.Add("FGJ", GetType(Short))
        PlayerGrid.Columns.Add("FT", GetType(Short))
        PlayerGrid.Columns.Add("SCR", GetType(Short))
        PlayerGrid.Columns.Add("PAS", GetType(Short))
        PlayerGrid.Columns.Add("HDL", GetType(Short))
        PlayerGrid.Columns.Add("ORB", GetType(Short))
        PlayerGrid.Columns.Add("DRB", GetType(Short))
        PlayerGrid.Columns.Add("DEF", GetType(Short))
        PlayerGrid.Columns.Add("BLK", GetType(Short))
        PlayerGrid.Columns.Add("STL", GetType(Short))
        PlayerGrid.Columns.Add("DRFL", GetType(Short))
        PlayerGrid.Columns.Add("DI", GetType(Short))
        PlayerGrid.Columns.Add("IQ", GetType(Short))
        PlayerGrid.Columns.Add("G", GetType(Short))
        PlayerGrid.Columns.Add("GS", GetType(Short))
        PlayerGrid.Columns.Add("MPG", GetType(String))
        PlayerGrid.Columns.Add("PPG", GetType(String))
        PlayerGrid.Columns.Add("APG", GetType(String))
        PlayerGrid.Columns.Add("RPG", GetType(String))
        PlayerGrid.Columns.Add("BPG", GetType(String))
        PlayerGrid.Columns.Add("SPG", GetType(String))
        PlayerGrid.Columns.Add("TOPG", GetType(String))
        PlayerGrid.Columns.Add("FG%", GetType(String))
        PlayerGrid.Columns.Add("3P%", GetType(String))
        PlayerGrid.Columns.Add("FT%", GetType(String))
        PlayerGrid.Columns.Add("LAST", GetType(String))
        PlayerGrid.Columns.Add("pid", GetType(Short))
        PlayerGrid.Columns.Add("dpos", GetType(Short))
        PlayerGrid.Columns.Add("dht", GetType(Short))
        PlayerGrid.Columns.Add("cred", GetType(Short))
        PlayerGrid.Columns.Add("lname", GetType(String))
        PlayerGrid.Columns.Add("dMPG", GetType(Double))
        PlayerGrid.Columns.Add("dPPG", GetType(Double))
        PlayerGrid.Columns.Add("dAPG", GetType(Double))
        PlayerGrid.Columns.Add("dRPG", GetType(Double))
        PlayerGrid.Columns.Add("dBPG", GetType(Double))
        PlayerGrid.Columns.Add("dSPG", GetType(Double))
        PlayerGrid.Columns.Add("dTOPG", GetType(Double))
        PlayerGrid.Columns.Add("dFG%", GetType(Double))
        PlayerGrid.Columns.Add("d3P%", GetType(Double))
        PlayerGrid.Columns.Add("dFT%", GetType(Double))
        PlayerGrid.Columns.Add("OVR", GetType(String))
        PlayerGrid.Columns.Add("rating", GetType(Short))

        PlayersGridSource.DataSource = PlayerGrid
        PlayersGrid.DataSource = PlayersGridSource

        ' Column positions are Pos 0, Player 1, HT 2 and WT 3. Age through FT% are columns 4 to 31
        ' and get width 40, and LAST is column 32.
        PlayersGrid.Columns(0).Width = 40
        PlayersGrid.Columns(1).Width = 150
        PlayersGrid.Columns(2).Width = 50
        PlayersGrid.Columns(3).Width = 50

        For i = 4 To 31
            PlayersGrid.Columns(i).Width = 40
        Next

        PlayersGrid.Columns(32).Width = 45

        ' Columns 33 to 47 are pid, dpos, dht, cred, lname and the nine Double d-columns, and all
        ' are hidden. OVR is column 48 and rating is column 49.
        For i = 33 To 47
            PlayersGrid.Columns(i).Visible = False
            PlayersGrid.Columns(i).Visible = False
        Next

        PlayersGrid.Columns(48).Width = 93
        PlayersGrid.Columns(49).Visible = False
        PlayersGrid.Columns(49).Visible = False

        ' Player, LAST and OVR are left-aligned, and the other columns keep the grid's default
        ' alignment.
        PlayersGrid.Columns(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        PlayersGrid.Columns(1).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft

        PlayersGrid.Columns(32).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        PlayersGrid.Columns(32).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft

        PlayersGrid.Columns(48).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        PlayersGrid.Columns(48).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft

        ' These are added without a guard and rely on the PlayerGrid check above, so both tables must
        ' always be built together.
        dtRoster.Columns.Add("Pos", GetType(String))
        dtRoster.Columns.Add("Player", GetType(String))
        dtRoster.Columns.Add("HT", GetType(String))
        dtRoster.Columns.Add("WT", GetType(Short))
        dtRoster.Columns.Add("Age", GetType(Short))
        dtRoster.Columns.Add("Exp", GetType(Short))
        dtRoster.Columns.Add("FGI", GetType(Short))
        dtRoster.Columns.Add("FGJ", GetType(Short))
        dtRoster.Columns.Add("FT", GetType(Short))
        dtRoster.Columns.Add("SCR", GetType(Short))
        dtRoster.Columns.Add("PAS", GetType(Short))
        dtRoster.Columns.Add("HDL", GetType(Short))
        dtRoster.Columns.Add("ORB", GetType(Short))
        dtRoster.Columns.Add("DRB", GetType(Short))
        dtRoster.Columns.Add("DEF", GetType(Short))
        dtRoster.Columns.Add("BLK", GetType(Short))
        dtRoster.Columns.Add("STL", GetType(Short))
        dtRoster.Columns.Add("DRFL", GetType(Short))
        dtRoster.Columns.Add("DI", GetType(Short))
        dtRoster.Columns.Add("IQ", GetType(Short))
        dtRoster.Columns.Add("G", GetType(Short))
        dtRoster.Columns.Add("GS", GetType(Short))
        dtRoster.Columns.Add("MPG", GetType(String))
        dtRoster.Columns.Add("PPG", GetType(String))
        dtRoster.Columns.Add("APG", GetType(String))
        dtRoster.Columns.Add("RPG", GetType(String))
        dtRoster.Columns.Add("BPG", GetType(String))
        dtRoster.Columns.Add("SPG", GetType(String))
        dtRoster.Columns.Add("TOPG", GetType(String))
        dtRoster.Columns.Add("FG%", GetType(String))
        dtRoster.Columns.Add("3P%", GetType(String))
        dtRoster.Columns.Add("FT%", GetType(String))
        dtRoster.Columns.Add("LAST", GetType(String))
        dtRoster.Columns.Add("pid", GetType(Short))
        dtRoster.Columns.Add("dpos", GetType(Short))
        dtRoster.Columns.Add("dht", GetType(Short))
        dtRoster.Columns.Add("cred", GetType(Short))
        dtRoster.Columns.Add("OVR", GetType(String))
        dtRoster.Columns.Add("rating", GetType(Short))

        RosterGridSource.DataSource = dtRoster
        RosterGrid.DataSource = RosterGridSource

        RosterGrid.Columns(0).Width = 40
        RosterGrid.Columns(1).Width = 150
        RosterGrid.Columns(2).Width = 50
        RosterGrid.Columns(3).Width = 50

        For i = 4 To 31
            RosterGrid.Columns(i).Width = 40
        Next

        RosterGrid.Columns(32).Width = 45

        For i = 33 To 36
            RosterGrid.Columns(i).Visible = False
            RosterGrid.Columns(i).Visible = False
        Next

        RosterGrid.Columns(37).Width = 93
        RosterGrid.Columns(38).Visible = False
        RosterGrid.Columns(38).Visible = False

        RosterGrid.Columns(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        RosterGrid.Columns(1).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft

        RosterGrid.Columns(32).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        RosterGrid.Columns(32).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft

        RosterGrid.Columns(37).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        RosterGrid.Columns(37).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft

        ' Boxes 7 to 20 drive roster columns 6 to 19, which are FGI through IQ. With NoRatings
        ' they are unchecked and disabled, so ShowTeam hides those columns; bSettingChecks stops a
        ' refresh after each change.
        bSettingChecks = True
        If League.NoRatings = False Then
            For i = 7 To 20
                chkItem(i).Checked = True
                chkItem(i).Enabled = True
            Next i
        Else
            For i = 7 To 20
                chkItem(i).Checked = False
                chkItem(i).Enabled = False
            Next i
        End If

        bSettingChecks = False

        ' Runs only on the first build, because later calls exit early. The entries "None",
        ' "Player", "Team" and "ETO" take indexes 0 to 3.
        cmbOption.Items.Clear()
        cmbOption.Items.Add("None")
        cmbOption.Items.Add("Player")
        cmbOption.Items.Add("Team")
        cmbOption.Items.Add("ETO")
    End Sub

    ''' <summary>
    ''' Rebuilds the roster view for TempTeamLoaded: the logo, the players sorted by position, the
    ''' column visibility, the cap labels, the offer button and the net-cap or offers text.
    ''' </summary>
    Public Sub ShowTeam()
        Dim a As Short
        Dim z As Short
        Dim b As Short
        Dim i As Short
        ' Slots 1 to 20 are used, so the team's NumPlayers must not exceed 20.
        Dim UsePlayer(20) As Short
        Dim tempPos(20) As Short
        Dim Temp As Short, ptemp As Short, ftemp As Short, ctemp As String
        Dim stats(12) As String
        Dim cstats As clsStat
        If fileExists(League.GetLogoPath & TeamList.Item(TempTeamLoaded).GetLogoPath) Then
            imgLogo.Image = Image.FromFile(League.GetLogoPath & TeamList.Item(TempTeamLoaded).GetLogoPath)
        Else
            imgLogo.Image = Nothing
        End If

        dtRoster.Clear()

        For z = 1 To TeamList.Item(TempTeamLoaded).NumPlayers
            UsePlayer(z) = TeamList.Item(TempTeamLoaded).GetCurrentPlayers(z)
            tempPos(z) = PlayerList.Item(UsePlayer(z)).Position
        Next
        ' Empty slots get player ID 0 and position 100, so the sort pushes them after every real
        ' player.
        If TeamList.Item(TempTeamLoaded).NumPlayers < 20 Then
            For z = TeamList.Item(TempTeamLoaded).NumPlayers + 1 To 20
                UsePlayer(z) = 0
                tempPos(z) = 100
            Next
        End If
        ' This bubble sort orders by position number and swaps player IDs along with positions.
        ' Only a strictly greater value swaps, so players at the same position keep their roster
        ' order. For example, positions 3, 1, 100 become 1, 3, 100.
        For b = 1 To 20
            For a = 1 To 19
                If tempPos(a) > tempPos(a + 1) Then
                    Temp = tempPos(a)
                    tempPos(a) = tempPos(a + 1)
                    tempPos(a + 1) = Temp

                    Temp = UsePlayer(a)
                    UsePlayer(a) = UsePlayer(a + 1)
                    UsePlayer(a + 1) = Temp
                End If
            Next
        Next

        a = 0
        For z = 1 To TeamList.Item(TempTeamLoaded).NumPlayers
            a = a + 1

            ' Season stats are looked up by player ID, the same key used for PlayerList.
            cstats = CurrentStatsList.Item(UsePlayer(z))

            stats(1) = cstats.G
            stats(2) = cstats.GS
            ' A player with PPG above 0 but experience kind 1 equal to 0 shows all averages and
            ' percentages as zero. G and GS still come from the stats.
            If cstats.PPG > 0 And PlayerList.Item(cstats.PlayerID).GetExperience(1) = 0 Then
                stats(3) = "0.0"
                stats(4) = "0.0"
                stats(5) = "0.0"
                stats(6) = "0.0"
                stats(7) = "0.0"
                stats(8) = "0.0"
                stats(9) = "0.0"
                stats(10) = ".000"
                stats(11) = ".000"
                stats(12) = ".000"
            Else
                stats(3) = Format(cstats.MPG, "0.0")
                stats(4) = Format(cstats.PPG, "0.0")
                stats(5) = Format(cstats.APG, "0.0")
                stats(6) = Format(cstats.RPG, "0.0")
                stats(7) = Format(cstats.BPG, "0.0")
                stats(8) = Format(cstats.SPG, "0.0")
                stats(9) = Format(cstats.TOPG, "0.0")
                stats(10) = Format(cstats.FGPct, ".000")
                stats(11) = Format(cstats.FG3PPct, ".000")
                stats(12) = Format(cstats.FTPct, ".000")
            End If

            With PlayerList.Item(UsePlayer(z))
                ' Teams numbered up to 48 use experience kind 1 and higher numbers use kind 2, the
                ' same split butOffer_Click uses after GameDate 46.
                If TempTeamLoaded <= 48 Then
                    i = .GetExperience(1)
                Else
                    i = .GetExperience(2)
                End If

                ptemp = GetRating(.PlayerID)
                ftemp = GetRatingPot(.PlayerID)

                ' Both ratings are halved to one decimal. For example, ptemp 130 and ftemp 145
                ' give "65.0/72.5", and the raw ptemp goes into the hidden rating column.
                ctemp = Format(ptemp / 2, "0.0") & "/" & Format(ftemp / 2, "0.0")

                ' Argument order must match the dtRoster columns built in BuildGrids, ending with the
                ' blank LAST text, then pid, dpos, dht, cred, OVR and rating.
                dtRoster.Rows.Add(ConvertPosition(.Position), .GetFirstName & " " & .GetLastName, .GetDisplayHeight, .Weight, .Age, i, .GetFGI(3), .GetFGJ(3), .GetFT(3), .GetScoring(3), .GetPassing(3), .GetHandling(3), .GetOReb(3), .GetDReb(3), .GetDefender(3), .GetBlock(3), .GetSteal(3), .GetDrawFoul(3), .GetDiscipline(3), .GetBballIQ(3), stats(1), stats(2), stats(3), stats(4), stats(5), stats(6), stats(7), stats(8), stats(9), stats(10), stats(11), stats(12), " ", .PlayerID, .Position, .Height, .Credits, ctemp, ptemp)
            End With
        Next z

        ' Checkbox chkItem(i) drives roster column i - 1, so boxes 3 to 32 map to HT through FT%. Pos,
        ' Player and LAST are never hidden by them.
        For i = 3 To 32
            If chkItem(i).Checked = True Then
                RosterGrid.Columns(i - 1).Visible = True
            Else
                RosterGrid.Columns(i - 1).Visible = False
            End If
        Next i

        ' Cap room is shown for teams 1 to 32 and 49 and above, and hidden for teams 33 to 48;
        ' CapTakenThisYear must have an entry for every team number shown here.
        If TempTeamLoaded <= 32 Then
            ' Zero is written as "0" because the pattern "0,000" pads to four digits and would
            ' show "0,000". A value like 2500000 shows as "2,500,000" in both labels.
            If CapTakenThisYear(TempTeamLoaded) = 0 Then
                labCap0.Text = "0"
                labCap1.Text = "0"
            Else
                labCap0.Text = Format(CapTakenThisYear(TempTeamLoaded), "0,000")
                labCap1.Text = Format(CapTakenThisYear(TempTeamLoaded), "0,000")
            End If

            labCap0.Visible = True
            labCap1.Visible = True
        ElseIf TempTeamLoaded <= 48 Then
            labCap0.Visible = False
            labCap1.Visible = False
        Else
            If CapTakenThisYear(TempTeamLoaded) = 0 Then
                labCap0.Text = "0"
                labCap1.Text = "0"
            Else
                labCap0.Text = Format(CapTakenThisYear(TempTeamLoaded), "0,000")
                labCap1.Text = Format(CapTakenThisYear(TempTeamLoaded), "0,000")
            End If

            labCap0.Visible = True
            labCap1.Visible = True
        End If

        ' Offers can be made only from the user's own team, and only when UserLoaded is nonzero.
        If TempTeamLoaded = League.TeamLoaded And UserLoaded <> 0 Then
            butOffer.Enabled = True
        Else
            butOffer.Enabled = False
        End If

        ' With UserLoaded 0, UpdateNetCap runs for any team viewed even though the offer button
        ' stays disabled. A user viewing another team gets an empty offers box instead.
        If TempTeamLoaded = League.TeamLoaded Or UserLoaded = 0 Then
            UpdateNetCap()
        Else
            txtTeamOffers.Text = ""
        End If
    End Sub

#End Region

#End Region

End Class
