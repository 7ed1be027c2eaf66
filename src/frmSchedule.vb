' Shows one team's season schedule inside the MDI background window, with league and team pickers,
' a grid of games, a next-game panel and up to three recent results. Load builds the grid's table
' and fills the league combo. Picking a league rebuilds the team combo; picking a team stores it
' in League.TeamLoaded and calls FillInformation. FillInformation rebuilds the grid rows from
' ScheduleList and then reads those rows back to fill the side panels. The AllowEvents flag keeps
' team-combo changes from refreshing the schedule until Load has finished, and double-clicking a
' row opens that game's box score through frmBoxScore.
Imports System.Windows.Forms

Imports System.Drawing

Public Class frmSchedule
    ''' <summary>
    ''' Gate for cmbTeams_SelectedIndexChanged. It is False while Load binds the combos, so
    ''' selection changes raised during setup neither set League.TeamLoaded nor rebuild the
    ''' schedule. It is set True just before Load's single explicit FillInformation call.
    ''' </summary>
    Private AllowEvents As Boolean
    ''' <summary>
    ''' ValueDescriptionPair items bound to cmbLeagues. Value is the league number (1 and 2, then 3
    ''' to 11 when foreign leagues are included) and is copied into League.LeagueLoaded on
    ''' selection.
    ''' </summary>
    Private leagueArray As New ArrayList
    ''' <summary>
    ''' ValueDescriptionPair items bound to cmbTeams, holding team IDs sorted by their "City Team"
    ''' text; rebuilt each time the league selection changes.
    ''' </summary>
    Private teamArray As New ArrayList
    ''' <summary>
    ''' Backing table for ScheduleGrid. FillInformation clears and refills it, then reads grid cells
    ''' back by column index, so the column order set in Load (0 Date, 1 Opponent, 2 Attend, 3
    ''' Result, 4 gameid, 5 gameday, 6 oppid) must not change.
    ''' </summary>
    Private ScheduleData As New DataTable

    Private Sub frmSchedule_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Me.MdiParent = frmBackground
        ' Background art is read from a file under the application folder; Image.FromFile throws
        ' if that file is missing.
        Me.BackgroundImage = System.Drawing.Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/teamschedule.res")


        ' Held False through the combo binding below; see the AllowEvents field.
        AllowEvents = False

        ' Four display columns come first, then three hidden key columns; the rest of the form
        ' addresses them by position, not by name.
        ScheduleData.Columns.Add("Date", GetType(String))
        ScheduleData.Columns.Add("Opponent", GetType(String))
        ScheduleData.Columns.Add("Attend", GetType(String))
        ScheduleData.Columns.Add("Result", GetType(String))
        ScheduleData.Columns.Add("gameid", GetType(Short))
        ScheduleData.Columns.Add("gameday", GetType(Short))
        ScheduleData.Columns.Add("oppid", GetType(Short))

        ' The grid is bound through ScheduleGridSource, and the width and visibility settings
        ' below index the columns this binding produces, so they must come after it.
        ScheduleGridSource.DataSource = ScheduleData
        ScheduleGrid.DataSource = ScheduleGridSource

        ScheduleGrid.Columns(0).Width = 125
        ScheduleGrid.Columns(1).Width = 118
        ScheduleGrid.Columns(2).Width = 74
        ScheduleGrid.Columns(3).Width = 74
        ' gameid, gameday and oppid stay hidden but are read back from the grid to find the next
        ' game, fill the last-game slots and open box scores.
        ScheduleGrid.Columns(4).Visible = False
        ScheduleGrid.Columns(5).Visible = False
        ScheduleGrid.Columns(6).Visible = False

        ScheduleGrid.Columns(0).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        ScheduleGrid.Columns(0).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        ScheduleGrid.Columns(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        ScheduleGrid.Columns(1).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft


        'League Name Combo
        leagueArray.Clear()
        Dim cmbLeaguesSource As System.Windows.Forms.ComboBox
        cmbLeaguesSource = cmbLeagues
        ' The DataSource is cleared before Items.Clear, since a bound ComboBox does not allow its
        ' Items collection to be changed.
        cmbLeaguesSource.DataSource = Nothing
        cmbLeaguesSource.Items.Clear()

        Dim sindex As Integer
        ' Entries 1 and 2 use league names and entries 3 to 11 use conference names. The combo
        ' index is therefore the value minus one, which the selection below and the team-list
        ' branches rely on.
        For sindex = 1 To 2
            leagueArray.Add(New ValueDescriptionPair(sindex, (League.GetLeagueName(sindex))))
        Next sindex

        ' When foreign leagues are ignored, the combo holds only the two league entries.
        If League.IgnoreForeign = False Then
            For sindex = 3 To 11
                leagueArray.Add(New ValueDescriptionPair(sindex, (League.GetConfName(sindex))))
            Next sindex
        End If

        With cmbLeaguesSource
            .DisplayMember = "Description"
            .ValueMember = "Value"
            .DataSource = leagueArray
        End With 'cmbLeaguesSource
        cmbLeaguesSource = Nothing

        ' Selects the entry whose team-ID range contains League.TeamLoaded: up to 32 for index 0,
        ' 33 to 48 for index 1, otherwise a foreign entry derived from GetEuroDivision. A changed
        ' index runs cboLeagues_SelectedIndexChanged, which builds the team combo.
        If League.TeamLoaded <= 32 Then
            cmbLeagues.SelectedIndex = 0
        ElseIf League.TeamLoaded <= 48 Then
            cmbLeagues.SelectedIndex = 1
        Else 'international
            cmbLeagues.SelectedIndex = GetEuroDivision(League.TeamLoaded) - 10
        End If

        ' Team-combo changes may now refresh the schedule; FillInformation is then called once
        ' directly for the team already in League.TeamLoaded.
        AllowEvents = True

        FillInformation()

        Me.Left = 3
        Me.Top = 133

    End Sub

    ''' <summary>
    ''' Rebuilds the team combo for the chosen league and stores the league number in
    ''' League.LeagueLoaded. Each branch copies "City Team" names and IDs into parallel arrays from
    ''' slot 1, sorts them, binds them, then reselects League.TeamLoaded if it is in the list. Slot
    ''' 0 is unused, and the 33-slot arrays cap a branch at 32 teams. This handler is not gated by
    ''' AllowEvents, so it also runs during Load.
    ''' </summary>
    Private Sub cboLeagues_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbLeagues.SelectedIndexChanged
        Dim lTeam As Short
        Dim itemp As Short
        Dim strTemp(32) As String
        Dim lTempTeam(32) As Short
        Dim m, n As Short
        Dim lTempTeamID As Short
        Dim strTempTeam As String
        Dim sCurrentTeamID As Short
        Dim StartTeamid, EndTeamid As Short

        League.LeagueLoaded = CType(cmbLeagues.SelectedValue, Short)

        teamArray.Clear()
        Dim cmbTeamsSource As System.Windows.Forms.ComboBox
        cmbTeamsSource = cmbTeams
        cmbTeamsSource.DataSource = Nothing
        cmbTeamsSource.Items.Clear()
        ' Index 0 lists teams 1 to League.NumTeams, which must not exceed 32 for the arrays above.
        If cmbLeagues.SelectedIndex = 0 Then

            For lTeam = 1 To League.NumTeams
                strTemp(lTeam) = TeamList.Item(lTeam).GetCityName & " " & TeamList.Item(lTeam).GetTeamName
                lTempTeam(lTeam) = TeamList.Item(lTeam).TeamID
            Next lTeam

            'Put in alphabetical order'
            For lTeam = 1 To League.NumTeams
                ' Bubble sort: each inner pass swaps out-of-order neighbours, and repeating it
                ' NumTeams times leaves the list sorted. Names are compared with VB's string >
                ' (per Option Compare), and each ID is swapped together with its name so the pairs
                ' stay aligned. Example: "Denver A","Austin B" become "Austin B","Denver A" with
                ' their IDs.
                For itemp = 1 To League.NumTeams - 1
                    If strTemp(itemp) > strTemp(itemp + 1) Then
                        strTempTeam = strTemp(itemp)
                        strTemp(itemp) = strTemp(itemp + 1)
                        strTemp(itemp + 1) = strTempTeam

                        lTempTeamID = lTempTeam(itemp)
                        lTempTeam(itemp) = lTempTeam(itemp + 1)
                        lTempTeam(itemp + 1) = lTempTeamID
                    End If
                Next itemp
            Next lTeam

            For lTeam = 1 To League.NumTeams
                strTempTeam = strTemp(lTeam)
                teamArray.Add(New ValueDescriptionPair(lTempTeam(lTeam), (strTempTeam)))
            Next lTeam

            With cmbTeamsSource
                .DisplayMember = "Description"
                .ValueMember = "Value"
                .DataSource = teamArray
            End With 'cmbTeamsSource
            cmbTeamsSource = Nothing

            ' Selects the entry whose ID equals League.TeamLoaded; if the loaded team is not in
            ' this league, no index is set here.
            For itemp = 0 To (League.NumTeams - 1)
                If teamArray(itemp).value = League.TeamLoaded Then cmbTeams.SelectedIndex = itemp
            Next itemp
        ElseIf cmbLeagues.SelectedIndex = 1 Then
            ' Index 1 lists the 16 teams with IDs 33 to 48, stored in slots 1 to 16 (ID minus 32).
            For lTeam = 33 To 48
                strTemp(lTeam - 32) = TeamList.Item(lTeam).GetCityName & " " & TeamList.Item(lTeam).GetTeamName
                lTempTeam(lTeam - 32) = TeamList.Item(lTeam).TeamID
            Next lTeam

            'Put in alphabetical order'
            For m = 1 To 16
                ' Same bubble sort as above, fixed at 16 entries.
                For n = 1 To 15
                    If strTemp(n) > strTemp(n + 1) Then
                        strTempTeam = strTemp(n)
                        strTemp(n) = strTemp(n + 1)
                        strTemp(n + 1) = strTempTeam

                        lTempTeamID = lTempTeam(n)
                        lTempTeam(n) = lTempTeam(n + 1)
                        lTempTeam(n + 1) = lTempTeamID
                    End If
                Next n
            Next m

            For lTeam = 1 To 16
                strTempTeam = strTemp(lTeam)
                teamArray.Add(New ValueDescriptionPair(lTempTeam(lTeam), (strTempTeam)))
            Next lTeam


            With cmbTeamsSource
                .DisplayMember = "Description"
                .ValueMember = "Value"
                .DataSource = teamArray
            End With 'cmbTeamsSource
            cmbTeamsSource = Nothing

            For itemp = 0 To 15
                If teamArray(itemp).value = League.TeamLoaded Then cmbTeams.SelectedIndex = itemp
            Next itemp

        Else
            'international
            sCurrentTeamID = 0

            ' Each foreign entry covers eight consecutive IDs from 49: value 3 gives 49-56, value
            ' 4 gives 57-64, and value 11 gives 113-120.
            StartTeamid = ((League.LeagueLoaded - 3) * 8) + 49
            EndTeamid = StartTeamid + 7
            For lTeam = StartTeamid To EndTeamid
                sCurrentTeamID = sCurrentTeamID + 1
                strTemp(sCurrentTeamID) = TeamList.Item(lTeam).GetCityName & " " & TeamList.Item(lTeam).GetTeamName
                lTempTeam(sCurrentTeamID) = TeamList.Item(lTeam).TeamID
            Next lTeam

            'Put in alphabetical order'
            For m = 1 To 8
                ' Same bubble sort, over the eight foreign teams.
                For n = 1 To 7
                    If strTemp(n) > strTemp(n + 1) Then
                        strTempTeam = strTemp(n)
                        strTemp(n) = strTemp(n + 1)
                        strTemp(n + 1) = strTempTeam

                        lTempTeamID = lTempTeam(n)
                        lTempTeam(n) = lTempTeam(n + 1)
                        lTempTeam(n + 1) = lTempTeamID
                    End If
                Next n
            Next m

            For lTeam = 1 To 8
                strTempTeam = strTemp(lTeam)
                teamArray.Add(New ValueDescriptionPair(lTempTeam(lTeam), (strTempTeam)))
            Next lTeam

            With cmbTeamsSource
                .DisplayMember = "Description"
                .ValueMember = "Value"
                .DataSource = teamArray
            End With 'cmbTeamsSource
            cmbTeamsSource = Nothing

            For itemp = 0 To 7
                If teamArray(itemp).value = League.TeamLoaded Then cmbTeams.SelectedIndex = itemp
            Next itemp

        End If

    End Sub
    ''' <summary>
    ''' Runs on user picks and on programmatic selection alike. The guard skips it during Load and
    ''' when the combo has no value; otherwise the chosen ID becomes League.TeamLoaded and the
    ''' schedule is rebuilt.
    ''' </summary>
    Private Sub cmbTeams_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbTeams.SelectedIndexChanged
        If AllowEvents = True And cmbTeams.SelectedValue <> Nothing Then
            League.TeamLoaded = cmbTeams.SelectedValue
            FillInformation()
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds ScheduleData for League.TeamLoaded, then fills the side panels by reading the bound
    ''' grid back row by row. The first row whose Result is "-" becomes the next game. Up to three
    ''' rows before it, or the last three rows when there is none, fill the recent-results slots.
    ''' Reading through ScheduleGrid assumes its rows stay in the order they were added to the
    ''' table.
    ''' </summary>
    Private Sub FillInformation()

        Dim nextGame As Short = 0
        Dim lastGame As Short = 0
        Dim gameCount As Short

        Dim oppid As Short
        Dim sEuro As Short

        'label
        labTeamName.Text = TeamList.Item(League.TeamLoaded).GetCityName & " " & TeamList.Item(League.TeamLoaded).GetTeamName & " " & CType(League.SeasonID, String) & " Team Schedule"

        ' sEuro is the team's own foreign division, set only for IDs above 48, and is used below
        ' to tell division games from other competitions.
        If League.TeamLoaded > 48 Then
            sEuro = GetEuroDivision(League.TeamLoaded)
        End If

        'wipe out grid
        ScheduleData.Clear()

        ' Until day 107 the range starts at day 14; from day 107 on, only days 107 to 365 are
        ' listed. ScheduleList is indexed by day, each day holding games 1 to Count.
        Dim StartDay, EndDay As Short
        Dim Text, Score As String

        'Build grid
        If League.GameDate < 107 Then
            StartDay = 14
            EndDay = 365
        Else
            StartDay = 107
            EndDay = 365
        End If

        Dim indx As Short
        Dim index As Short

        ' This first pass only counts the team's games in the day range that have an opponent,
        ' the rows the grid gets below. A count of zero sends control to the branch that blanks
        ' every panel.
        gameCount = 0
        For indx = StartDay To EndDay
            For index = 1 To ScheduleList(indx).Count
                If (ScheduleList(indx).Item(index).Home = League.TeamLoaded And ScheduleList(indx).Item(index).Visitor > 0) Or (ScheduleList(indx).Item(index).Visitor = League.TeamLoaded And ScheduleList(indx).Item(index).Home > 0) Then
                    gameCount = gameCount + 1
                End If
            Next index
        Next indx

        ' The second pass repeats the same filter, so the rows added equal gameCount, which the
        ' next-game search below uses as its row limit.
        If gameCount > 0 Then
            For indx = StartDay To EndDay
                For index = 1 To ScheduleList(indx).Count
                    If (ScheduleList(indx).Item(index).Home = League.TeamLoaded And ScheduleList(indx).Item(index).Visitor > 0) Or (ScheduleList(indx).Item(index).Visitor = League.TeamLoaded And ScheduleList(indx).Item(index).Home > 0) Then
                        ' A HomeScore above zero is what marks a game as played here.
                        If ScheduleList(indx).Item(index).HomeScore > 0 Then
                            'game played
                            If ScheduleList(indx).Item(index).Home = League.TeamLoaded Then
                                ' Home games show the opponent's city in upper case, while away
                                ' games prefix "@ ". oppid keeps the opponent's ID for the
                                ' last-games logos.
                                Text = UCase(TeamList.Item(ScheduleList(indx).Item(index).Visitor).GetCityName)
                                oppid = ScheduleList(indx).Item(index).Visitor
                            Else
                                Text = "@ " & TeamList.Item(ScheduleList(indx).Item(index).Home).GetCityName
                                oppid = ScheduleList(indx).Item(index).Home
                            End If

                            ' Scores are written from the loaded team's side first. Example: home
                            ' 98, visitor 101 gives "L 98-101", while the same game seen as
                            ' visitor gives "W 101-98". Equal scores fall to the L branch.
                            If ScheduleList(indx).Item(index).Home = League.TeamLoaded Then
                                If ScheduleList(indx).Item(index).HomeScore > ScheduleList(indx).Item(index).VisitorScore Then
                                    Score = "W " & ScheduleList(indx).Item(index).HomeScore & "-" & ScheduleList(indx).Item(index).VisitorScore
                                Else
                                    Score = "L " & ScheduleList(indx).Item(index).HomeScore & "-" & ScheduleList(indx).Item(index).VisitorScore
                                End If
                            Else
                                If ScheduleList(indx).Item(index).VisitorScore > ScheduleList(indx).Item(index).HomeScore Then
                                    Score = "W " & ScheduleList(indx).Item(index).VisitorScore & "-" & ScheduleList(indx).Item(index).HomeScore
                                Else
                                    Score = "L " & ScheduleList(indx).Item(index).VisitorScore & "-" & ScheduleList(indx).Item(index).HomeScore
                                End If
                            End If

                            ' A value above zero in either side's QOT field appends " OT".
                            If ScheduleList(indx).Item(index).HomeQOT > 0 Or ScheduleList(indx).Item(index).VisitorQOT > 0 Then
                                Score = Score & " OT"
                            End If

                        Else
                            'Game not played yet
                            Score = "-"
                            ' Unplayed games show "-" unless the loaded team is foreign (ID over
                            ' 48) and the opponent is in another division. Then the Result is "#"
                            ' or "^" (by EuroComp) followed by the team's EuroGroup. Only "-" is
                            ' searched for below, so such games are never picked as the next game.
                            If ScheduleList(indx).Item(index).Home = League.TeamLoaded Then
                                Text = UCase(TeamList.Item(ScheduleList(indx).Item(index).Visitor).GetCityName)
                                oppid = ScheduleList(indx).Item(index).Visitor
                                If League.TeamLoaded > 48 Then
                                    If GetEuroDivision(ScheduleList(indx).Item(index).Visitor) <> sEuro Then
                                        If TeamList.Item(League.TeamLoaded).EuroComp = 1 Then
                                            Score = "#" & TeamList.Item(League.TeamLoaded).EuroGroup
                                        Else
                                            Score = "^" & TeamList.Item(League.TeamLoaded).EuroGroup
                                        End If
                                    End If
                                End If
                            Else
                                Text = "@ " & TeamList.Item(ScheduleList(indx).Item(index).Home).GetCityName
                                oppid = ScheduleList(indx).Item(index).Home
                                If League.TeamLoaded > 48 Then
                                    If GetEuroDivision(ScheduleList(indx).Item(index).Home) <> sEuro Then
                                        If TeamList.Item(League.TeamLoaded).EuroComp = 1 Then
                                            Score = "#" & TeamList.Item(League.TeamLoaded).EuroGroup
                                        Else
                                            Score = "^" & TeamList.Item(League.TeamLoaded).EuroGroup
                                        End If
                                    End If
                                End If
                            End If

                        End If


                        'Attendance
                        Dim cAttend As String
                        ' Format "0,000" inserts a thousands separator (12345 becomes "12,345"); a
                        ' trailing * marks attendance at or above the loaded team's Capacity.
                        cAttend = Format(ScheduleList(indx).Item(index).Attendance, "0,000")
                        If ScheduleList(indx).Item(index).Attendance >= TeamList.Item(League.TeamLoaded).Capacity Then
                            cAttend &= "*"
                        End If

                        ' Values follow the column order set in Load; GameNo and GameDate fill the
                        ' hidden gameid and gameday columns used to find the game again.
                        ScheduleData.Rows.Add(ConvertFullDate(ScheduleList(indx).Item(index).GameDate), Text, cAttend, Score, ScheduleList(indx).Item(index).GameNo, ScheduleList(indx).Item(index).GameDate, oppid)

                    End If
                Next index
            Next indx

            'find next game'
            index = 1

            ' Found ends the loop in one of two ways: a "-" row is matched back to its
            ' ScheduleList entry, or the rows run out and the panel is blanked. A "-" row whose
            ' GameNo is not found on its day leaves Found False, so a later "-" row replaces
            ' nextGame.
            Dim Found As Boolean = False
            Do Until Found = True

                If index <= gameCount Then

                    'Found first game that is not played yet'
                    If ScheduleGrid.Item(3, index - 1).Value = "-" Then
                        nextGame = index
                        'match on record'
                        For x As Short = 1 To ScheduleList(ScheduleGrid.Item(5, index - 1).Value).Count
                            ' Looks the game up again on its day (hidden gameday column) by GameNo
                            ' (hidden gameid column) to get both teams.
                            If ScheduleList(ScheduleGrid.Item(5, index - 1).Value).Item(x).GameNo = ScheduleGrid.Item(4, index - 1).Value Then
                                'valid game, get a logo
                                If fileExists(League.GetLogoPath & TeamList.Item(ScheduleList(ScheduleGrid.Item(5, index - 1).Value).Item(x).Home).GetLogoPath) Then
                                    ' A logo is loaded only when its file exists under
                                    ' League.GetLogoPath; otherwise the picture is cleared.
                                    imgNextHome.Image = System.Drawing.Image.FromFile(League.GetLogoPath & TeamList.Item(ScheduleList(ScheduleGrid.Item(5, index - 1).Value).Item(x).Home).GetLogoPath)
                                Else
                                    imgNextHome.Image = Nothing
                                End If
                                labNextHome.Text = TeamList.Item(ScheduleList(ScheduleGrid.Item(5, index - 1).Value).Item(x).Home).GetCityName

                                ' Before day 134, records show "(0-0)" whatever Wins and Losses
                                ' hold.
                                If League.GameDate < 134 Then labNextHomeRec.Text = "(0-0)" Else labNextHomeRec.Text = "(" & TeamList.Item(ScheduleList(ScheduleGrid.Item(5, index - 1).Value).Item(x).Home).Wins & "-" & TeamList.Item(ScheduleList(ScheduleGrid.Item(5, index - 1).Value).Item(x).Home).Losses & ")"

                                If fileExists(League.GetLogoPath & TeamList.Item(ScheduleList(ScheduleGrid.Item(5, index - 1).Value).Item(x).Visitor).GetLogoPath) Then
                                    imgNextAway.Image = System.Drawing.Image.FromFile(League.GetLogoPath & TeamList.Item(ScheduleList(ScheduleGrid.Item(5, index - 1).Value).Item(x).Visitor).GetLogoPath)
                                Else
                                    imgNextAway.Image = Nothing
                                End If
                                labNextAway.Text = TeamList.Item(ScheduleList(ScheduleGrid.Item(5, index - 1).Value).Item(x).Visitor).GetCityName
                                If League.GameDate < 134 Then labNextAwayRec.Text = "(0-0)" Else labNextAwayRec.Text = "(" & TeamList.Item(ScheduleList(ScheduleGrid.Item(5, index - 1).Value).Item(x).Visitor).Wins & "-" & TeamList.Item(ScheduleList(ScheduleGrid.Item(5, index - 1).Value).Item(x).Visitor).Losses & ")"
                                labDate.Text = ConvertDate(ScheduleList(ScheduleGrid.Item(5, index - 1).Value).Item(x).GameDate)
                                Found = True
                            End If
                        Next x

                    End If

                    index = index + 1
                Else
                    'no more games
                    imgNextHome.Image = Nothing
                    labNextHome.Text = " "
                    labNextHomeRec.Text = " "
                    imgNextAway.Image = Nothing
                    labNextAway.Text = " "
                    labNextAwayRec.Text = " "
                    labDate.Text = " "
                    Found = True
                End If
            Loop

            'reset datagrid vars
            imgLast1.Image = Nothing
            ' Slots are blanked first because the loop below may fill fewer than three.
            labLastDate1.Text = " "
            labLastResult1.Text = " "
            imgLast2.Image = Nothing
            labLastDate2.Text = " "
            labLastResult2.Text = " "
            imgLast3.Image = Nothing
            labLastDate3.Text = " "
            labLastResult3.Text = " "

            'Last games
            Dim upto As Short
            Dim startat As Short

            ' Worked cases: nextGame 5 reads rows 4 down to 2, and nextGame 3 reads rows 2 and 1.
            ' With nextGame 1, upto is 0 and startat is 1, so the Step -1 loop does not run and
            ' the three slots stay blank. nextGame 0 means no unplayed row was found, and the last
            ' three counted rows (or all of them, when fewer) are used.
            If nextGame = 0 Then
                'Then no next game, find the last 3 played
                nextGame = gameCount
                upto = nextGame
                If nextGame > 2 Then startat = nextGame - 2 Else startat = 1
            ElseIf nextGame > 3 Then
                'else find games before first unplayed game
                upto = nextGame - 1
                startat = nextGame - 3
            Else
                upto = nextGame - 1
                startat = 1
            End If

            lastGame = 0
            ' Walks backward from upto, so slot 1 gets the most recent game. The ranges above
            ' never span more than three rows, so the final Else only fills slot 3. Rows before
            ' the next game are used whatever their Result text holds.
            For x As Short = upto To startat Step -1
                ' Only rows with a nonzero opponent ID count toward the three slots.
                If ScheduleGrid.Item(6, x - 1).Value <> 0 Then
                    lastGame = lastGame + 1
                    If lastGame = 1 Then
                        ' The logo is the opponent's, taken from the hidden oppid column; date and
                        ' result come from the gameday and Result columns.
                        If fileExists(League.GetLogoPath & TeamList.Item(ScheduleGrid(6, x - 1).Value).GetLogoPath) Then
                            imgLast1.Image = System.Drawing.Image.FromFile(League.GetLogoPath & TeamList.Item(ScheduleGrid(6, x - 1).Value).GetLogoPath)
                        Else
                            imgLast1.Image = Nothing
                        End If
                        labLastDate1.Text = ConvertFullDate(ScheduleGrid(5, x - 1).Value)
                        labLastResult1.Text = ScheduleGrid(3, x - 1).Value
                    ElseIf lastGame = 2 Then
                        If fileExists(League.GetLogoPath & TeamList.Item(ScheduleGrid(6, x - 1).Value).GetLogoPath) Then
                            imgLast2.Image = System.Drawing.Image.FromFile(League.GetLogoPath & TeamList.Item(ScheduleGrid(6, x - 1).Value).GetLogoPath)
                        Else
                            imgLast2.Image = Nothing
                        End If
                        labLastDate2.Text = ConvertFullDate(ScheduleGrid(5, x - 1).Value)
                        labLastResult2.Text = ScheduleGrid(3, x - 1).Value
                    Else
                        If fileExists(League.GetLogoPath & TeamList.Item(ScheduleGrid(6, x - 1).Value).GetLogoPath) Then
                            imgLast3.Image = System.Drawing.Image.FromFile(League.GetLogoPath & TeamList.Item(ScheduleGrid(6, x - 1).Value).GetLogoPath)
                        Else
                            imgLast3.Image = Nothing
                        End If
                        labLastDate3.Text = ConvertFullDate(ScheduleGrid(5, x - 1).Value)
                        labLastResult3.Text = ScheduleGrid(3, x - 1).Value
                    End If
                End If
            Next x
        Else
            'no games
            imgNextHome.Image = Nothing
            ' No counted games: every next-game and last-game control is blanked.
            labNextHome.Text = " "
            labNextHomeRec.Text = " "
            imgNextAway.Image = Nothing
            labNextAway.Text = " "
            labNextAwayRec.Text = " "
            labDate.Text = " "

            imgLast1.Image = Nothing
            labLastDate1.Text = " "
            labLastResult1.Text = " "
            imgLast2.Image = Nothing
            labLastDate2.Text = " "
            labLastResult2.Text = " "
            imgLast3.Image = Nothing
            labLastDate3.Text = " "
            labLastResult3.Text = " "
        End If


    End Sub
    ''' <summary>
    ''' Opens the box score for a double-clicked row, taking its gameid and gameday from the hidden
    ''' columns. Only games on a day before League.GameDate qualify, and once the date reaches 134,
    ''' games from earlier days are refused as summer league. The popup is shown, and
    ''' Application.DoEvents lets it paint before frmBoxScore.ShowBox(day, game number) runs.
    ''' </summary>
    Private Sub ScheduleGrid_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles ScheduleGrid.CellDoubleClick

        Dim lName As Integer
        Dim lNameId As String

        lNameId = ScheduleGrid.Item(4, e.RowIndex).Value
        lName = ScheduleGrid.Item(5, e.RowIndex).Value

        If League.GameDate > lName Then
            If League.GameDate >= 134 And lName < 134 Then
                MsgBox("Box scores for the summer league games are no longer available")
            Else
                frmPopup.Show()
                With frmPopup
                    .imgProgressBar.Width = 0
                    .imgProgressBar.Visible = True
                    iProgress = 3
                    iIncrements = 0
                    .labMessage.Text = "Loading Box Score"

                    Application.DoEvents()
                End With

                frmBoxScore.ShowBox(lName, lNameId)
                frmBoxScore.Visible = True
            End If
        End If

    End Sub

    Private Sub labLastResult1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles labLastResult1.Click

    End Sub

    Private Sub labLastResult2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles labLastResult2.Click

    End Sub

    Private Sub labLastResult3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles labLastResult3.Click

    End Sub

    Private Sub labDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles labDate.Click

    End Sub

    Private Sub labNextAwayRec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles labNextAwayRec.Click

    End Sub

    Private Sub labNextHomeRec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles labNextHomeRec.Click

    End Sub

End Class
