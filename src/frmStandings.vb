''' <summary>
''' Builds the standings window by filling four DataTables with team rows, one for each of four
''' grids, and showing one grid while hiding the rest. The league selected in cmbLeagues and the
''' entry selected in cmbConference decide which teams appear. The league handler rebuilds the
''' conference list and picks an entry. It then calls fillGrid11, which builds division or group
''' standings ordered by sortDivision. Next comes fillGrid12, which builds seeded conference lists
''' from seedplayoffs and fourteamscenario, and last fillGrid34, which picks the grid and caption.
''' These methods share form-level scratch and seed arrays, each rebuilt from TeamList before use,
''' while cmNum and current decide which grid is on screen.
''' </summary>
Public Class frmStandings
    ''' <summary>
    ''' Selects which conference grid is shown. A value of 1 picks Conf1Grid or Playoff1Grid, and 2
    ''' picks the second pair. The conference handler sets it, and it is 1 for every league except
    ''' the first.
    ''' </summary>
    Dim cmNum As Short
    ''' <summary>
    ''' Records which view is up: 0 for division standings, set by fillGrid34, or 1 for the seeded
    ''' view, set by butPlayoffs_Click. The conference handler reads it so that a conference change
    ''' keeps the same view.
    ''' </summary>
    Dim current As Short

    ''' <summary>
    ''' Scratch arrays for one group at a time. Slots 1 to leader hold each team's ID, wins, losses,
    ''' rounded percentage and games behind. sortDivision swaps through slot 19, so a group may hold
    ''' at most 18 teams. fillGrid12 reuses teamrec, teamloss and tber for the seeded lists.
    ''' </summary>
    Dim teamid(19) As Short
    Dim teamrec(19) As Short
    Dim teamloss(19) As Short
    ''' <summary>
    ''' Declared as Short, so the Double percentage is rounded to a whole number before it serves as
    ''' a tie-break. For example, 2 wins and 1 loss gives 66.67, which is stored as 67.
    ''' </summary>
    Dim teampct(19) As Short
    Dim tber(19) As Double

    ''' <summary>
    ''' Per-seed arrays for the first conference, filled by seedplayoffs with team ID, wins and
    ''' wins-over-losses ratio for seeds 1 to 16. IDs are 0 after the conference's last team. The
    ''' 2-suffixed arrays hold the second conference, and slot 16 doubles as the swap slot when
    ''' teams are moved up.
    ''' </summary>
    Dim playoffleader(16) As Short
    Dim playoffwinner(16) As Short
    Dim playoffbr(16) As Double
    Dim playoffleader2(16) As Short
    Dim playoffwinner2(16) As Short
    Dim playoffbr2(16) As Double

    ''' <summary>
    ''' Gathering arrays for one conference inside seedplayoffs. Once its selection sort picks a
    ''' team, that team's wins and ratio are set to -1.
    ''' </summary>
    Dim confteamid(16) As Short
    Dim confwins(16) As Short
    Dim confratio(16) As Double

    ''' <summary>
    ''' Chooses a branch in seedplayoffs that lifts teams from other divisions up the seed list.
    ''' Only 6 and 4 have a branch; any other value leaves the ratio order as it is.
    ''' </summary>
    Dim playoffteams As Short

    ''' <summary>
    ''' Final seed order per conference as team IDs, copied from playoffleader and playoffleader2 at
    ''' the end of seedplayoffs. fillGrid12 reads these and treats the first 0 as the end of the
    ''' list.
    ''' </summary>
    Dim rfirst1(16) As Short
    Dim rfirst2(16) As Short

    ''' <summary>
    ''' All four tables share the same eleven columns. Header and blank separator rows carry 0 in
    ''' onoff and tid, while team rows carry 1 and the team's ID.
    ''' </summary>
    Dim conf1Table As New DataTable
    Dim conf2Table As New DataTable
    Dim playoff1Table As New DataTable
    Dim playoff2Table As New DataTable

    Private Sub frmStandings_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        MdiParent = frmBackground

        ' Image.FromFile reads the image by its content, so the file extension does not matter. It
        ' throws if the file is missing under the application folder.
        BackgroundImage = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/standings.res")

        'Conference 1
        conf1Table.Columns.Add("Team", GetType(String))
        conf1Table.Columns.Add("W", GetType(String))
        conf1Table.Columns.Add("L", GetType(String))
        conf1Table.Columns.Add("PCT", GetType(String))
        conf1Table.Columns.Add("GB", GetType(String))
        conf1Table.Columns.Add("onoff", GetType(Short))
        conf1Table.Columns.Add("Conf", GetType(String))
        conf1Table.Columns.Add("Div", GetType(String))
        conf1Table.Columns.Add("Home", GetType(String))
        conf1Table.Columns.Add("Away", GetType(String))
        conf1Table.Columns.Add("tid", GetType(Short))

        ' The grid builds one column per table column in the same order. The numeric column
        ' indexes used below depend on that order, running from 0 for Team to 10 for tid.
        Conf1GridSource.DataSource = conf1Table
        Conf1Grid.DataSource = Conf1GridSource

        ' Widths in pixels for the visible columns. Column 5 (onoff) and column 10 (tid) are
        ' hidden rather than sized, so these indexes must follow any change to the column list.
        Conf1Grid.Columns(0).Width() = 162
        Conf1Grid.Columns(1).Width() = 40
        Conf1Grid.Columns(2).Width() = 40
        Conf1Grid.Columns(3).Width() = 70
        Conf1Grid.Columns(4).Width() = 40
        ' Visible = False keeps onoff and tid out of sight while the rows still carry them.
        Conf1Grid.Columns(5).Visible = False
        Conf1Grid.Columns(6).Width() = 76
        Conf1Grid.Columns(7).Width() = 76
        Conf1Grid.Columns(8).Width() = 76
        Conf1Grid.Columns(9).Width() = 76
        Conf1Grid.Columns(10).Visible = False
        Conf1Grid.Columns(5).Visible = False
        ' Only the Team column is set to left alignment; the other columns keep the grid's
        ' default.
        Conf1Grid.Columns(0).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        Conf1Grid.Columns(0).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        Conf1Grid.Columns(10).Visible = False

        'Conference 2
        conf2Table.Columns.Add("Team", GetType(String))
        conf2Table.Columns.Add("W", GetType(String))
        conf2Table.Columns.Add("L", GetType(String))
        conf2Table.Columns.Add("PCT", GetType(String))
        conf2Table.Columns.Add("GB", GetType(String))
        conf2Table.Columns.Add("onoff", GetType(Short))
        conf2Table.Columns.Add("Conf", GetType(String))
        conf2Table.Columns.Add("Div", GetType(String))
        conf2Table.Columns.Add("Home", GetType(String))
        conf2Table.Columns.Add("Away", GetType(String))
        conf2Table.Columns.Add("tid", GetType(Short))

        ' Uses the same layout as the first conference grid, so the two can sit in the same place
        ' and be swapped by toggling Visible.
        Conf2GridSource.DataSource = conf2Table
        Conf2Grid.DataSource = Conf2GridSource

        Conf2Grid.Columns(0).Width() = 162
        Conf2Grid.Columns(1).Width() = 40
        Conf2Grid.Columns(2).Width() = 40
        Conf2Grid.Columns(3).Width() = 70
        Conf2Grid.Columns(4).Width() = 40
        Conf2Grid.Columns(5).Visible = False
        Conf2Grid.Columns(6).Width() = 76
        Conf2Grid.Columns(7).Width() = 76
        Conf2Grid.Columns(8).Width() = 76
        Conf2Grid.Columns(9).Width() = 76
        Conf2Grid.Columns(10).Visible = False
        Conf2Grid.Columns(5).Visible = False
        Conf2Grid.Columns(0).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        Conf2Grid.Columns(0).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        Conf2Grid.Columns(10).Visible = False

        'Playoff with seeds
        playoff1Table.Columns.Add("Team", GetType(String))
        playoff1Table.Columns.Add("W", GetType(String))
        playoff1Table.Columns.Add("L", GetType(String))
        playoff1Table.Columns.Add("PCT", GetType(String))
        playoff1Table.Columns.Add("GB", GetType(String))
        playoff1Table.Columns.Add("onoff", GetType(Short))
        playoff1Table.Columns.Add("Conf", GetType(String))
        playoff1Table.Columns.Add("Div", GetType(String))
        playoff1Table.Columns.Add("Home", GetType(String))
        playoff1Table.Columns.Add("Away", GetType(String))
        playoff1Table.Columns.Add("tid", GetType(Short))

        ' This grid shows the first conference's seeded list, which fillGrid12 fills only once
        ' League.GameDate is above 134.
        Playoff1GridSource.DataSource = playoff1Table
        Playoff1Grid.DataSource = Playoff1GridSource

        Playoff1Grid.Columns(0).Width() = 162
        Playoff1Grid.Columns(1).Width() = 40
        Playoff1Grid.Columns(2).Width() = 40
        Playoff1Grid.Columns(3).Width() = 70
        Playoff1Grid.Columns(4).Width() = 40
        Playoff1Grid.Columns(5).Visible = False
        Playoff1Grid.Columns(6).Width() = 76
        Playoff1Grid.Columns(7).Width() = 76
        Playoff1Grid.Columns(8).Width() = 76
        Playoff1Grid.Columns(9).Width() = 76
        Playoff1Grid.Columns(10).Visible = False
        Playoff1Grid.Columns(5).Visible = False
        Playoff1Grid.Columns(0).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        Playoff1Grid.Columns(0).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        Playoff1Grid.Columns(10).Visible = False

        'Playoff with seeds
        playoff2Table.Columns.Add("Team", GetType(String))
        playoff2Table.Columns.Add("W", GetType(String))
        playoff2Table.Columns.Add("L", GetType(String))
        playoff2Table.Columns.Add("PCT", GetType(String))
        playoff2Table.Columns.Add("GB", GetType(String))
        playoff2Table.Columns.Add("onoff", GetType(Short))
        playoff2Table.Columns.Add("Conf", GetType(String))
        playoff2Table.Columns.Add("Div", GetType(String))
        playoff2Table.Columns.Add("Home", GetType(String))
        playoff2Table.Columns.Add("Away", GetType(String))
        playoff2Table.Columns.Add("tid", GetType(Short))

        ' This grid shows the second conference's seeded list, with the same columns and widths as
        ' the first.
        Playoff2GridSource.DataSource = playoff2Table
        Playoff2Grid.DataSource = Playoff2GridSource

        Playoff2Grid.Columns(0).Width() = 162
        Playoff2Grid.Columns(1).Width() = 40
        Playoff2Grid.Columns(2).Width() = 40
        Playoff2Grid.Columns(3).Width() = 70
        Playoff2Grid.Columns(4).Width() = 40
        Playoff2Grid.Columns(5).Visible = False
        Playoff2Grid.Columns(6).Width() = 76
        Playoff2Grid.Columns(7).Width() = 76
        Playoff2Grid.Columns(8).Width() = 76
        Playoff2Grid.Columns(9).Width() = 76
        Playoff2Grid.Columns(10).Visible = False
        Playoff2Grid.Columns(5).Visible = False
        Playoff2Grid.Columns(0).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        Playoff2Grid.Columns(0).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        Playoff2Grid.Columns(10).Visible = False

        ' The league list has two entries, or three unless League.IgnoreForeign is set. Its
        ' indexes 0, 1 and 2 become LeagueLoaded 1, 2 and 3 in cmbLeagues_SelectedIndexChanged.
        cmbLeagues.Items.Clear()
        cmbLeagues.Items.Add(League.GetLeagueName(1))
        cmbLeagues.Items.Add(League.GetLeagueName(2))
        If Not League.IgnoreForeign Then cmbLeagues.Items.Add(League.GetLeagueName(3))

        ' Starts on the league that holds the loaded team, judged by its ID: up to 32 is the first
        ' league, 33 to 48 the second, and above 48 the third. Setting SelectedIndex raises
        ' cmbLeagues_SelectedIndexChanged, which fills the conference list and all tables before
        ' the next line runs.
        If League.TeamLoaded <= 32 Then
            cmbLeagues.SelectedIndex = 0
        ElseIf League.TeamLoaded <= 48 Then
            cmbLeagues.SelectedIndex = 1
        Else
            cmbLeagues.SelectedIndex = 2
            ' For the third league, the entry is chosen in blocks of eight IDs starting at 49. For
            ' example, ID 60 gives Int(11 / 8) = 1, the second entry. This replaces the entry 0
            ' that the league handler just picked and raises the conference handler, which refills
            ' the tables.
            cmbConference.SelectedIndex = CInt(Int((CInt(League.TeamLoaded) - 49) / 8))
        End If

        Left = 3
        Top = 133
    End Sub

    ''' <summary>
    ''' Handles a new conference entry by setting cmNum and the league logo, then showing the grid
    ''' that matches cmNum and current. Only the third league refills the tables here, because each
    ''' of its entries lists different teams. In the first league both conference tables are already
    ''' filled, so switching only changes which grid is visible.
    ''' </summary>
    Private Sub cmbConference_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbConference.SelectedIndexChanged
        ' The old logo is held so it can be disposed once the new one is in place.
        Dim oldLogo As Image = imgLogo.Image
        If League.LeagueLoaded = 1 Then
            ' Entry 0 is the first conference, and any other entry is the second.
            If cmbConference.SelectedIndex = 0 Then
                cmNum = 1
            Else
                cmNum = 2
            End If

            ' A missing logo file leaves the picture empty instead of letting Image.FromFile
            ' throw.
            If fileExists(League.GetLogoPath & League.GetLeagueLogoPath(1)) Then
                imgLogo.Image = Image.FromFile(League.GetLogoPath & League.GetLeagueLogoPath(1))
            Else
                imgLogo.Image = Nothing
            End If
        ElseIf League.LeagueLoaded = 2 Then
            cmNum = 1

            If fileExists(League.GetLogoPath & League.GetLeagueLogoPath(2)) Then
                imgLogo.Image = Image.FromFile(League.GetLogoPath & League.GetLeagueLogoPath(2))
            Else
                imgLogo.Image = Nothing
            End If
        Else
            cmNum = 1

            If fileExists(League.GetLogoPath & League.GetLeagueLogoPath(3)) Then
                imgLogo.Image = Image.FromFile(League.GetLogoPath & League.GetLeagueLogoPath(3))
            Else
                imgLogo.Image = Nothing
            End If

            ' The first two leagues do not refill here; they rely on
            ' cmbLeagues_SelectedIndexChanged calling these fills after it sets the entry. Because
            ' fillGrid34 runs last, it also resets current to 0 and shows the standings grid.
            fillGrid11()
            fillGrid12()
            fillGrid34()
        End If
        ' The image is disposed only when it has been replaced. This frees the image and the file
        ' that Image.FromFile keeps open, and ensures the picture box never holds a disposed
        ' image.
        If oldLogo IsNot Nothing AndAlso oldLogo IsNot imgLogo.Image Then oldLogo.Dispose()

        ' Keeps the user on the same view: with current 0 the standings grid for cmNum is shown,
        ' and with 1 the seeded grid.
        If current = 0 Then
            Playoff1Grid.Visible = False
            Playoff2Grid.Visible = False
            If cmNum = 1 Then
                Conf1Grid.Visible = True
                Conf2Grid.Visible = False
            Else
                Conf1Grid.Visible = False
                Conf2Grid.Visible = True
            End If
        ElseIf current = 1 Then
            Conf1Grid.Visible = False
            Conf2Grid.Visible = False
            If cmNum = 1 Then
                Playoff1Grid.Visible = True
                Playoff2Grid.Visible = False
            Else
                Playoff1Grid.Visible = False
                Playoff2Grid.Visible = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the conference list for the chosen league and records the league in
    ''' League.LeagueLoaded. It enables the seeding button only for the first league, then picks an
    ''' entry and refills every table. The entry must be picked before the fills, because that
    ''' raises cmbConference_SelectedIndexChanged, which sets the cmNum that fillGrid34 reads.
    ''' </summary>
    Private Sub cmbLeagues_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbLeagues.SelectedIndexChanged
        ' Clearing the items drops the current selection, so the SelectedIndex assignment below
        ' counts as a change and raises the conference handler.
        cmbConference.Items.Clear()
        If cmbLeagues.SelectedIndex = 0 Then
            League.LeagueLoaded = 1
            cmbConference.Items.Add(League.GetConfName(1))
            cmbConference.Items.Add(League.GetConfName(2))
            butPlayoffs.Enabled = True
        ElseIf cmbLeagues.SelectedIndex = 1 Then
            League.LeagueLoaded = 2
            cmbConference.Items.Add(League.GetLeagueName(2))
            butPlayoffs.Enabled = False
        ElseIf cmbLeagues.SelectedIndex = 2 Then
            League.LeagueLoaded = 3
            ' The third league offers nine entries using conference names 3 to 11, followed by two
            ' more at indexes 9 and 10. fillGrid11 treats those two as group tables, and
            ' fillGrid34 captions them with GetChampName 3 and 4.
            For z As Short = 3 To 11
                cmbConference.Items.Add(League.GetConfName(z))
            Next
            cmbConference.Items.Add(League.GetChampName(3))
            cmbConference.Items.Add(League.GetChampName(4))
            butPlayoffs.Enabled = False
        End If
        ' In the first league, the entry follows the loaded team's conference; every other case
        ' starts on entry 0. TeamList.Item is read here only when the team ID is 32 or lower.
        If League.TeamLoaded <= 32 AndAlso cmbLeagues.SelectedIndex = 0 Then
            If TeamList.Item(League.TeamLoaded).ConferenceID = 1 Then
                cmbConference.SelectedIndex = 0
            Else
                cmbConference.SelectedIndex = 1
            End If
        Else
            cmbConference.SelectedIndex = 0
        End If
        ' The fills run after the entry is chosen. fillGrid34 comes last because it sets current
        ' to 0 and shows the standings grid for the cmNum just set.
        fillGrid11()
        fillGrid12()
        fillGrid34()
    End Sub

    ''' <summary>
    ''' Returns to the division standings without refilling, since the tables already hold their
    ''' rows.
    ''' </summary>
    Private Sub butStandings_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butStandings.Click
        'Standings Button
        fillGrid34()
    End Sub

    ''' <summary>
    ''' Shows the standings view: sets current to 0, hides both seeded grids, shows the conference
    ''' grid for cmNum and writes the caption. It builds no rows, so fillGrid11 must already have
    ''' filled the tables.
    ''' </summary>
    Private Sub fillGrid34()
        current = 0
        Playoff1Grid.Visible = False
        Playoff2Grid.Visible = False

        If cmNum = 1 Then
            Conf1Grid.Visible = True
            Conf2Grid.Visible = False
        Else
            Conf1Grid.Visible = False
            Conf2Grid.Visible = True
        End If

        If League.LeagueLoaded = 1 Then
            labLeague.Text = League.GetSaveName(1) & " " & League.GetConfName(cmNum) & " Conference"
        ElseIf League.LeagueLoaded = 2 Then
            labLeague.Text = League.GetLeagueName(2)
        Else
            ' The caption follows the entry layout built by the league handler. Indexes 0 to 8 use
            ' conference names 3 to 11, while 9 and 10 map to GetChampName 3 and 4; for example,
            ' 10 - 6 = 4.
            If cmbConference.SelectedIndex <= 8 Then
                labLeague.Text = League.GetSaveName(3) & " " & League.GetConfName(CShort(cmbConference.SelectedIndex + 3))
            Else
                labLeague.Text = League.GetChampName(CShort(cmbConference.SelectedIndex - 6))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Switches to the seeded view, but only for the first league. The league handler disables this
    ''' button for the others, so it has nothing to do there.
    ''' </summary>
    Private Sub butPlayoffs_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butPlayoffs.Click
        'Playoff Seeding Button

        If League.LeagueLoaded = 1 Then
            current = 1
            Conf1Grid.Visible = False
            Conf2Grid.Visible = False

            ' fillGrid12 leaves both seeded tables empty while League.GameDate is 134 or less, so
            ' the grid shown here can be empty.
            If cmNum = 1 Then
                Playoff1Grid.Visible = True
                Playoff2Grid.Visible = False
            Else
                Playoff1Grid.Visible = False
                Playoff2Grid.Visible = True
            End If

            labLeague.Text = CStr(League.SeasonID) & " " & League.GetSaveName(League.LeagueLoaded) & " Conference Standings"
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds conf1Table and conf2Table for League.LeagueLoaded. Each group goes through the same
    ''' steps: a header row, then collecting its teams from TeamList into the scratch arrays.
    ''' sortDivision then orders them and computes games behind, and one row per team is added, read
    ''' back through teamid. The first league splits its divisions between the two tables; the
    ''' others write only conf1Table, with the league and entry deciding which record fields serve
    ''' as W and L.
    ''' </summary>
    Private Sub fillGrid11()
        ' Clear removes the rows but keeps the columns added at load.
        conf1Table.Clear()
        conf2Table.Clear()
        Dim leader As Short
        Dim counter As Short
        Dim ratio2 As String

        If League.LeagueLoaded = 1 Then
            'NBA LEAGUE

            leader = 0
            'Count Number of Teams in Each Conference

            'conference 1 table
            For z As Short = 1 To League.NumTeams
                If TeamList.Item(z).ConferenceID = 1 Then
                    leader = leader + 1
                End If
            Next
            'conference 2 table
            leader = 0
            For z As Short = 1 To League.NumTeams
                If TeamList.Item(z).ConferenceID = 2 Then
                    leader = leader + 1
                End If
            Next
            counter = 0

            ' The first half of the divisions go to conf1Table and the rest to conf2Table; for
            ' example, 6 divisions give 1 to 3 and 4 to 6. A team's DivisionID decides its group.
            For f As Short = 1 To CShort(League.NumDivisions / 2)
                'Counters
                counter = counter + 1

                'Clear the placeholder
                leader = 0

                ' counter is already 1 for the first division, so the blank separator appears only
                ' before the second and later groups. counter also grows with each team row, but
                ' it is only compared against 1.
                If counter > 1 Then
                    ' Add blank line in between divisions
                    conf1Table.Rows.Add(" ", " ", " ", " ", " ", 0, " ", " ", " ", " ", 0)
                End If

                'Add Division Header
                conf1Table.Rows.Add(UCase(League.GetDivName(f)), "W", "L", "PCT", "GB", 0, "CONF", "DIV", "HOME", "AWAY", 0)
                ' Scans team IDs 1 to League.NumTeams and places matches in slots 1 to leader, in
                ' TeamList order.
                For q As Short = 1 To League.NumTeams 'each team if.....
                    'Filter out only the desired division
                    If TeamList.Item(q).DivisionID = f Then
                        'Increase Placeholder
                        leader = leader + 1
                        'Assign to array the teamid, wins, losses, pct
                        teamid(leader) = TeamList.Item(q).TeamID
                        teamrec(leader) = TeamList.Item(q).Wins
                        teamloss(leader) = TeamList.Item(q).Losses

                        ' A team with no games gets 0 instead of dividing by zero. Otherwise, for
                        ' example, 30 wins and 10 losses store 75.
                        If teamrec(leader) + teamloss(leader) > 0 Then
                            teampct(leader) = teamrec(leader) / (teamrec(leader) + teamloss(leader)) * 100
                        Else
                            teampct(leader) = 0
                        End If
                    End If
                Next

                'Sort each division
                sortDivision(leader, 1)

                'Assign Each Team a Row in the Table
                For q As Short = 1 To leader
                    ' After sorting, teamid(q) is the team at position q. The row reads current
                    ' values from TeamList, while tber(q) supplies the games behind computed by
                    ' sortDivision.
                    counter = counter + 1
                    'Assign teams to grids
                    Dim teamtemp As clsTeam = TeamList.Item(teamid(q))

                    If teamtemp.Wins + teamtemp.Losses > 0 Then
                        ' PCT is the win fraction to three places; for example, 45 wins and 37
                        ' losses give 0.549. A team with no games shows .000.
                        ratio2 = Format(teamtemp.Wins / (teamtemp.Wins + teamtemp.Losses), "0.000")
                    Else
                        ratio2 = ".000"
                    End If

                    'Insert the row
                    conf1Table.Rows.Add(teamtemp.GetCityName & " " & teamtemp.GetTeamName, teamtemp.Wins, teamtemp.Losses, ratio2, tber(q), 1, teamtemp.ConfWins & "-" & teamtemp.ConfLosses, teamtemp.DivWins & "-" & teamtemp.DivLosses, teamtemp.HomeWins & "-" & teamtemp.HomeLosses, teamtemp.AwayWins & "-" & teamtemp.AwayLosses, teamtemp.TeamID)

                    'Free resources
                    teamtemp = Nothing
                Next
            Next

            ' The second half of the divisions goes through the same steps into conf2Table.
            ' counter restarts, so this table also has no blank row before its first division.
            counter = 0
            For f As Short = CShort(League.NumDivisions / 2 + 1) To League.NumDivisions
                'Counters
                counter = counter + 1

                'Clear the placeholder
                leader = 0

                If counter > 1 Then
                    ' Add blank line in between divisions
                    conf2Table.Rows.Add(" ", " ", " ", " ", " ", 0, " ", " ", " ", " ", 0)
                End If

                'Add Division Header
                conf2Table.Rows.Add(UCase(League.GetDivName(f)), "W", "L", "PCT", "GB", 0, "CONF", "DIV", "HOME", "AWAY", 0)

                For q As Short = 1 To League.NumTeams 'each team if.....
                    'Filter out only the desired division
                    If TeamList.Item(q).DivisionID = f Then
                        'Increase Placeholder
                        leader = leader + 1

                        'Assign to array the teamid, wins, losses, pct
                        teamid(leader) = TeamList.Item(q).TeamID
                        teamrec(leader) = TeamList.Item(q).Wins
                        teamloss(leader) = TeamList.Item(q).Losses

                        If teamrec(leader) + teamloss(leader) > 0 Then
                            teampct(leader) = teamrec(leader) / (teamrec(leader) + teamloss(leader)) * 100.0#
                        Else
                            teampct(leader) = 0
                        End If
                    End If
                Next
                'Sort each division
                sortDivision(leader, 1)

                'Assign Each Team a Row in the Table
                For q As Short = 1 To leader
                    counter = counter + 1
                    'Assign teams to grids
                    Dim teamtemp As clsTeam = TeamList.Item(teamid(q))

                    If teamtemp.Wins + teamtemp.Losses > 0 Then
                        ratio2 = Format(teamtemp.Wins / (teamtemp.Wins + teamtemp.Losses), "0.000")
                    Else
                        ratio2 = ".000"
                    End If

                    'Insert the row
                    conf2Table.Rows.Add(teamtemp.GetCityName & " " & teamtemp.GetTeamName, teamtemp.Wins, teamtemp.Losses, ratio2, tber(q), 1, teamtemp.ConfWins & "-" & teamtemp.ConfLosses, teamtemp.DivWins & "-" & teamtemp.DivLosses, teamtemp.HomeWins & "-" & teamtemp.HomeLosses, teamtemp.AwayWins & "-" & teamtemp.AwayLosses, teamtemp.TeamID)

                    'Free Resources
                    teamtemp = Nothing
                Next
            Next

        ElseIf League.LeagueLoaded = 2 Then
            'WNBA LEAGUE

            leader = 0
            ' The second league has three groups, headed by division names 9 to 11. They are
            ' filled from team IDs 33 to 48 whose ConferenceID is 1, 2 or 3, and all three go into
            ' conf1Table.
            counter = 0

            For i As Short = 1 To 3
                'Counters
                counter = counter + 1

                'Clear the placeholder
                leader = 0

                If counter > 1 Then
                    ' Add blank line in between divisions
                    conf1Table.Rows.Add(" ", " ", " ", " ", " ", 0, " ", " ", " ", " ", 0)
                End If

                'Add Division Header
                conf1Table.Rows.Add(UCase(League.GetDivName(CShort(8 + i))), "W", "L", "PCT", "GB", 0, "CONF", "DIV", "HOME", "AWAY", 0)

                ' Only IDs 33 to 48 are scanned, so the ConferenceID filter sees this league's
                ' teams alone.
                For q As Short = 33 To 48 'each team if.....
                    'Filter out only the desired division
                    If TeamList.Item(q).ConferenceID = i Then
                        'Increase Placeholder
                        leader = leader + 1

                        'Assign to array the teamid, wins, losses, pct
                        teamid(leader) = TeamList.Item(q).TeamID
                        teamrec(leader) = TeamList.Item(q).Wins
                        teamloss(leader) = TeamList.Item(q).Losses

                        If teamrec(leader) + teamloss(leader) > 0 Then
                            teampct(leader) = teamrec(leader) / (teamrec(leader) + teamloss(leader)) * 100.0#
                        Else
                            teampct(leader) = 0
                        End If
                    End If
                Next

                'Sort each division
                sortDivision(leader, 1)

                'Assign Each Team a Row in the Table
                For q As Short = 1 To leader
                    counter = counter + 1
                    'Assign teams to grids
                    Dim teamtemp As clsTeam = TeamList.Item(teamid(q))

                    If teamtemp.Wins + teamtemp.Losses > 0 Then
                        ratio2 = Format((teamtemp.Wins) / (teamtemp.Wins + teamtemp.Losses), "0.000")
                    Else
                        ratio2 = ".000"
                    End If

                    'Insert the row
                    conf1Table.Rows.Add(teamtemp.GetCityName & " " & teamtemp.GetTeamName, teamtemp.Wins, teamtemp.Losses, ratio2, tber(q), 1, teamtemp.ConfWins & "-" & teamtemp.ConfLosses, teamtemp.DivWins & "-" & teamtemp.DivLosses, teamtemp.HomeWins & "-" & teamtemp.HomeLosses, teamtemp.AwayWins & "-" & teamtemp.AwayLosses, teamtemp.TeamID)

                    'Free Resources
                    teamtemp = Nothing
                Next
            Next
        Else
            'ABA

            'only one conference first
            If cmbConference.SelectedIndex <= 8 Then
                ' Entries 0 to 8 show one conference as a single group. The header uses conference
                ' name SelectedIndex + 3, while the filter keeps teams 49 to 120 with ConferenceID
                ' SelectedIndex + 1; for example, entry 0 shows name 3 and lists ConferenceID 1.
                leader = 0
                counter = 0

                'Counters
                counter = counter + 1
                'Clear the placeholder
                leader = 0

                ' counter has just been set to 1, so no blank row is added for this single group.
                If counter > 1 Then
                    ' Add blank line in between divisions
                    conf1Table.Rows.Add(" ", " ", " ", " ", " ", 0, " ", " ", " ", " ", 0)
                End If

                'Add Division Header
                conf1Table.Rows.Add(UCase(League.GetConfName(CShort(cmbConference.SelectedIndex + 3))), "W", "L", "PCT", "GB", 0, "", "OVERALL", "HOME", "AWAY", 0)

                For q As Short = 49 To 120 'each team if.....
                    'Filter out only the desired division
                    If TeamList.Item(q).ConferenceID = cmbConference.SelectedIndex + 1 Then
                        'Increase Placeholder
                        leader = leader + 1
                        'Assign to array the teamid, wins, losses, pct
                        teamid(leader) = TeamList.Item(q).TeamID
                        ' Here W and L come from the DivWins and DivLosses fields, and
                        ' sortDivision ranks on them as well.
                        teamrec(leader) = TeamList.Item(q).DivWins
                        teamloss(leader) = TeamList.Item(q).DivLosses

                        If teamrec(leader) + teamloss(leader) > 0 Then
                            teampct(leader) = teamrec(leader) / (teamrec(leader) + teamloss(leader)) * 100.0#
                        Else
                            teampct(leader) = 0
                        End If
                    End If
                Next

                'Sort each division
                sortDivision(leader, 1)

                'Assign Each Team a Row in the Table
                For q As Short = 1 To leader
                    counter = counter + 1
                    'Assign teams to grids
                    Dim teamtemp As clsTeam = TeamList.Item(teamid(q))

                    ' The OVERALL column adds the Conf and Div fields together. Because + binds
                    ' tighter than &, records of 10-5 and 8-2 show as 18-7. The CONF column is
                    ' left blank, and the name is the city alone.
                    If teamtemp.DivWins + teamtemp.DivLosses > 0 Then
                        ratio2 = Format((teamtemp.DivWins) / (teamtemp.DivWins + teamtemp.DivLosses), "0.000")
                    Else
                        ratio2 = ".000"
                    End If

                    'Insert the row
                    conf1Table.Rows.Add(teamtemp.GetCityName(), teamtemp.DivWins, teamtemp.DivLosses, ratio2, tber(q), 1, " ", teamtemp.ConfWins + teamtemp.DivWins & "-" & teamtemp.ConfLosses + teamtemp.DivLosses, teamtemp.HomeWins & "-" & teamtemp.HomeLosses, teamtemp.AwayWins & "-" & teamtemp.AwayLosses, teamtemp.TeamID)

                    'Free Resources
                    teamtemp = Nothing
                Next

            ElseIf cmbConference.SelectedIndex = 9 Then
                ' Entry 9 lists teams with EuroComp 1 in lettered groups, ranked by the ConfWins
                ' and ConfLosses fields.
                leader = 0
                counter = 0

                ' Groups E to H are added, ahead of A to D, only once League.GameDate passes 206.
                ' Until then the table holds A to D alone.
                If League.GameDate > 206 Then 'If first round has a winner then display it
                    For i As Short = 1 To 4
                        Dim group As String
                        If i = 1 Then
                            group = "E"
                        ElseIf i = 2 Then
                            group = "F"
                        ElseIf i = 3 Then
                            group = "G"
                        Else
                            group = "H"
                        End If

                        'Counters
                        counter = counter + 1

                        'Clear the placeholder
                        leader = 0

                        If counter > 1 Then
                            ' Add blank
                            conf1Table.Rows.Add(" ", " ", " ", " ", " ", 0, " ", " ", " ", " ", 0)
                        End If

                        'Add Division Header
                        conf1Table.Rows.Add("GROUP " & group, "W", "L", "PCT", "GB", 0, "", "OVERALL", "HOME", "AWAY", 0)

                        ' The filter uses And, which in VB evaluates both fields for every team. A
                        ' team lands in a group only when its EuroComp and EuroGroup both match.
                        For q As Short = 49 To 120 'each team if.....
                            'Filter out only the desired group
                            If TeamList.Item(q).EuroComp = 1 And TeamList.Item(q).EuroGroup = group Then
                                'Increase Placeholder
                                leader = leader + 1
                                'Assign to array the teamid, wins, losses, pct
                                teamid(leader) = TeamList.Item(q).TeamID
                                ' Group tables rank by the ConfWins and ConfLosses fields, which
                                ' the row also shows as W and L.
                                teamrec(leader) = TeamList.Item(q).ConfWins
                                teamloss(leader) = TeamList.Item(q).ConfLosses

                                If teamrec(leader) + teamloss(leader) > 0 Then
                                    teampct(leader) = teamrec(leader) / (teamrec(leader) + teamloss(leader)) * 100
                                Else
                                    teampct(leader) = 0
                                End If
                            End If
                        Next
                        'Sort each group
                        sortDivision(leader, 1)
                        'Assign Each Team a Row in the Table
                        For q As Short = 1 To leader
                            counter = counter + 1
                            'Assign teams to grids
                            Dim teamtemp As clsTeam = TeamList.Item(teamid(q))

                            'Insert the row
                            If teamtemp.ConfWins + teamtemp.ConfLosses > 0 Then
                                ratio2 = Format((teamtemp.ConfWins) / (teamtemp.ConfWins + teamtemp.ConfLosses), "0.000")
                            Else
                                ratio2 = ".000"
                            End If

                            ' As in the conference tables, OVERALL sums the Conf and Div fields
                            ' into one record.
                            conf1Table.Rows.Add(teamtemp.GetCityName(), teamtemp.ConfWins, teamtemp.ConfLosses, ratio2, tber(q), 1, " ", teamtemp.ConfWins + teamtemp.DivWins & "-" & teamtemp.ConfLosses + teamtemp.DivLosses, teamtemp.HomeWins & "-" & teamtemp.HomeLosses, teamtemp.AwayWins & "-" & teamtemp.AwayLosses, teamtemp.TeamID)

                            'Free Resources
                            teamtemp = Nothing
                        Next
                    Next
                End If

                ' Groups A to D are always added. counter carries over from E to H, so a blank row
                ' separates the two sets when both appear.
                For i As Short = 1 To 4
                    Dim group As String
                    If i = 1 Then
                        group = "A"
                    ElseIf i = 2 Then
                        group = "B"
                    ElseIf i = 3 Then
                        group = "C"
                    Else
                        group = "D"
                    End If

                    'Counters
                    counter = counter + 1

                    'Clear the placeholder
                    leader = 0

                    If counter > 1 Then
                        ' Add blank line in between groups
                        conf1Table.Rows.Add(" ", " ", " ", " ", " ", 0, " ", " ", " ", " ", 0)
                    End If

                    'Add Group Header
                    conf1Table.Rows.Add("GROUP " & group, "W", "L", "PCT", "GB", 0, "", "OVERALL", "HOME", "AWAY", 0)

                    For q As Short = 49 To 120 'each team if.....
                        'Filter out only the desired group
                        If TeamList.Item(q).EuroComp = 1 And TeamList.Item(q).EuroGroup = group Then
                            'Increase Placeholder
                            leader = leader + 1
                            'Assign to array the teamid, wins, losses, pct
                            teamid(leader) = TeamList.Item(q).TeamID
                            teamrec(leader) = TeamList.Item(q).ConfWins
                            teamloss(leader) = TeamList.Item(q).ConfLosses

                            If teamrec(leader) + teamloss(leader) > 0 Then
                                teampct(leader) = teamrec(leader) / (teamrec(leader) + teamloss(leader)) * 100
                            Else
                                teampct(leader) = 0
                            End If
                        End If
                    Next

                    'Sort each group
                    sortDivision(leader, 1)

                    'Assign Each Team a Row in the Table
                    For q As Short = 1 To leader
                        counter = counter + 1
                        'Assign teams to grids
                        Dim tempteam As clsTeam = TeamList.Item(teamid(q))

                        'Insert the row
                        If tempteam.ConfWins + tempteam.ConfLosses > 0 Then
                            ratio2 = Format((tempteam.ConfWins) / (tempteam.ConfWins + tempteam.ConfLosses), "0.000")
                        Else
                            ratio2 = ".000"
                        End If

                        conf1Table.Rows.Add(tempteam.GetCityName(), tempteam.ConfWins, tempteam.ConfLosses, ratio2, tber(q), 1, " ", tempteam.ConfWins + tempteam.DivWins & "-" & tempteam.ConfLosses + tempteam.DivLosses, tempteam.HomeWins & "-" & tempteam.HomeLosses, tempteam.AwayWins & "-" & tempteam.AwayLosses, tempteam.TeamID)

                        'Free resources
                        tempteam = Nothing
                    Next
                Next
            ElseIf cmbConference.SelectedIndex = 10 Then
                leader = 0
                counter = 0

                If League.GameDate > 198 Then 'If first round has a winner then display it
                    For i As Short = 1 To 4
                        Dim group As String
                        If i = 1 Then
                            group = "I"
                        ElseIf i = 2 Then
                            group = "J"
                        ElseIf i = 3 Then
                            group = "K"
                        Else
                            group = "L"
                        End If

                        'Counters
                        counter = counter + 1

                        'Clear the placeholder
                        leader = 0

                        If counter > 1 Then
                            ' Add blank
                            conf1Table.Rows.Add(" ", " ", " ", " ", " ", 0, " ", " ", " ", " ", 0)
                        End If

                        'Add Group Header
                        conf1Table.Rows.Add("GROUP " & group, "W", "L", "PCT", "GB", 0, "", "OVERALL", "HOME", "AWAY", 0)

                        For q As Short = 49 To 120 'each team if.....
                            'Filter out only the desired group
                            If TeamList.Item(q).EuroComp = 2 And TeamList.Item(q).EuroGroup = group Then
                                'Increase Placeholder
                                leader = leader + 1
                                'Assign to array the teamid, wins, losses, pct
                                teamid(leader) = TeamList.Item(q).TeamID
                                teamrec(leader) = TeamList.Item(q).ConfWins
                                teamloss(leader) = TeamList.Item(q).ConfLosses

                                If teamrec(leader) + teamloss(leader) > 0 Then
                                    teampct(leader) = teamrec(leader) / (teamrec(leader) + teamloss(leader)) * 100
                                Else
                                    teampct(leader) = 0
                                End If
                            End If
                        Next
                        'Sort each group
                        sortDivision(leader, 1)
                        'Assign Each Team a Row in the Table
                        For q As Short = 1 To leader
                            counter = counter + 1
                            'Assign teams to grids
                            Dim tempteam As clsTeam
                            tempteam = TeamList.Item(teamid(q))

                            'Insert the row
                            If tempteam.ConfWins + tempteam.ConfLosses > 0 Then
                                ratio2 = Format((tempteam.ConfWins) / (tempteam.ConfWins + tempteam.ConfLosses), "0.000")
                            Else
                                ratio2 = ".000"
                            End If

                            conf1Table.Rows.Add(tempteam.GetCityName(), tempteam.ConfWins, tempteam.ConfLosses, ratio2, tber(q), 1, " ", tempteam.ConfWins + tempteam.DivWins & "-" & tempteam.ConfLosses + tempteam.DivLosses, tempteam.HomeWins & "-" & tempteam.HomeLosses, tempteam.AwayWins & "-" & tempteam.AwayLosses, tempteam.TeamID)

                            'Free resources
                            tempteam = Nothing
                        Next
                    Next
                End If

                ' group starts as an empty string so it holds a value on every path through the If
                ' chain. With i running 1 to 8, each pass sets a letter.
                For i As Short = 1 To 8
                    Dim group As String = ""
                    If i = 1 Then
                        group = "A"
                    ElseIf i = 2 Then
                        group = "B"
                    ElseIf i = 3 Then
                        group = "C"
                    ElseIf i = 4 Then
                        group = "D"
                    ElseIf i = 5 Then
                        group = "E"
                    ElseIf i = 6 Then
                        group = "F"
                    ElseIf i = 7 Then
                        group = "G"
                    ElseIf i = 8 Then
                        group = "H"
                    End If

                    'Counters
                    counter = counter + 1

                    'Clear the placeholder
                    leader = 0

                    If counter > 1 Then
                        ' Add blank line in between groups
                        conf1Table.Rows.Add(" ", " ", " ", " ", " ", 0, " ", " ", " ", " ", 0)
                    End If

                    'Add Group Header
                    conf1Table.Rows.Add("GROUP " & group, "W", "L", "PCT", "GB", 0, "", "OVERALL", "HOME", "AWAY", 0)

                    For q As Short = 49 To 120 'each team if.....
                        'Filter out only the desired group
                        If TeamList.Item(q).EuroComp = 2 And TeamList.Item(q).EuroGroup = group Then
                            'Increase Placeholder
                            leader = leader + 1
                            'Assign to array the teamid, wins, losses, pct
                            teamid(leader) = TeamList.Item(q).TeamID
                            teamrec(leader) = TeamList.Item(q).ConfWins
                            teamloss(leader) = TeamList.Item(q).ConfLosses

                            If teamrec(leader) + teamloss(leader) > 0 Then
                                teampct(leader) = teamrec(leader) / (teamrec(leader) + teamloss(leader)) * 100
                            Else
                                teampct(leader) = 0
                            End If
                        End If
                    Next

                    'Sort each group
                    sortDivision(leader, 1)

                    'Assign Each Team a Row in the Table
                    For q As Short = 1 To leader
                        counter = counter + 1
                        'Assign teams to grids
                        Dim tempteam As clsTeam
                        tempteam = TeamList.Item(teamid(q))

                        'Insert the row
                        If tempteam.ConfWins + tempteam.ConfLosses > 0 Then
                            ratio2 = Format((tempteam.ConfWins) / (tempteam.ConfWins + tempteam.ConfLosses), "0.000")
                        Else
                            ratio2 = ".000"
                        End If

                        conf1Table.Rows.Add(tempteam.GetCityName(), tempteam.ConfWins, tempteam.ConfLosses, ratio2, tber(q), 1, " ", tempteam.ConfWins + tempteam.DivWins & "-" & tempteam.ConfLosses + tempteam.DivLosses, tempteam.HomeWins & "-" & tempteam.HomeLosses, tempteam.AwayWins & "-" & tempteam.AwayLosses, tempteam.TeamID)

                        'Free resources
                        tempteam = Nothing
                    Next
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds the two seeded tables from the orders that seedplayoffs leaves in rfirst1 and
    ''' rfirst2. Each table gets a header row, then one row per seed with its games behind seed 1,
    ''' and a blank row after seed divchamp. It reuses teamrec, teamloss and tber, which is possible
    ''' because fillGrid11 has already copied those values into its rows.
    ''' </summary>
    Private Sub fillGrid12()
        'Clear the playoff teams tables
        playoff1Table.Clear()
        ' Both tables are cleared first, so they stay empty while League.GameDate is 134 or less.
        playoff2Table.Clear()

        'Playoffs season only
        If League.GameDate <= 134 Then
            Exit Sub
        End If
        seedplayoffs()

        'perform playoff sort
        Dim divchamp As Short

        ' The blank separator goes after seed divchamp: 2 for 12 teams, 4 for 16, and 8 for any
        ' other count.
        If League.NumTeams = 12 Then
            divchamp = 2
        ElseIf League.NumTeams = 16 Then
            divchamp = 4
        Else
            divchamp = 8
        End If

        Dim playoffcount As Short
        Dim ratio2 As String

        playoff1Table.Rows.Add(UCase(League.GetConfName(1)) & " CONFERENCE", "W", "L", "PCT", "GB", 0, "CONF", "DIV", "HOME", "AWAY", 0)

        ' The first 0 in rfirst1 marks the seed count, and setting team to 16 makes that the last
        ' pass. When all 16 seeds are filled, playoffcount stays 16.
        playoffcount = 16
        For team As Short = 1 To 16
            If rfirst1(team) = 0 Then
                playoffcount = CShort(team - 1)
                team = 16
            Else
                teamrec(team) = TeamList.Item(rfirst1(team)).Wins
                teamloss(team) = TeamList.Item(rfirst1(team)).Losses
            End If
        Next
        ' Games behind seed 1; for example, seed 1 at 50-20 and another at 46-24 gives (50 - 46) /
        ' 2 + (24 - 20) / 2 = 4. Slots past playoffcount keep older values, but only filled seeds
        ' get rows.
        tber(1) = 0
        For team2 As Integer = 2 To playoffcount
            tber(team2) = (teamrec(1) - teamrec(team2)) / 2 + (teamloss(team2) - teamloss(1)) / 2
        Next

        For team As Short = 1 To 16
            ' Empty seeds get no row, and rows appear in seed order.
            If rfirst1(team) > 0 Then
                Dim teamtemp As clsTeam = TeamList.Item(rfirst1(team))

                If teamtemp.Wins + teamtemp.Losses > 0 Then
                    ratio2 = Format(teamtemp.Wins / (teamtemp.Wins + teamtemp.Losses), "0.000")
                Else
                    ratio2 = ".000"
                End If

                playoff1Table.Rows.Add(teamtemp.GetCityName & " " & teamtemp.GetTeamName, teamtemp.Wins, teamtemp.Losses, ratio2, tber(team), 1, teamtemp.ConfWins & "-" & teamtemp.ConfLosses, teamtemp.DivWins & "-" & teamtemp.DivLosses, teamtemp.HomeWins & "-" & teamtemp.HomeLosses, teamtemp.AwayWins & "-" & teamtemp.AwayLosses, teamtemp.TeamID)
                teamtemp = Nothing

                ' The separator is added only when seed divchamp holds a team.
                If team = divchamp Then
                    playoff1Table.Rows.Add(" ", " ", " ", " ", " ", 0, " ", " ", " ", " ", 0)
                End If
            End If
        Next

        playoff2Table.Rows.Add(UCase(League.GetConfName(2)) & " CONFERENCE", "W", "L", "PCT", "GB", 0, "CONF", "DIV", "HOME", "AWAY", 0)

        ' The second conference goes through the same count, games-behind and row steps, using
        ' rfirst2 and playoff2Table.
        playoffcount = 16
        For team As Short = 1 To 16
            If rfirst2(team) = 0 Then
                playoffcount = CShort(team - 1)
                team = 16
            Else
                teamrec(team) = TeamList.Item(rfirst2(team)).Wins
                teamloss(team) = TeamList.Item(rfirst2(team)).Losses
            End If
        Next

        tber(1) = 0
        For team2 As Integer = 2 To playoffcount
            tber(team2) = (teamrec(1) - teamrec(team2)) / 2 + (teamloss(team2) - teamloss(1)) / 2
        Next

        For team As Short = 1 To 16
            If rfirst2(team) > 0 Then
                Dim teamtemp As clsTeam = TeamList.Item(rfirst2(team))

                If teamtemp.Wins + teamtemp.Losses > 0 Then
                    ratio2 = Format(teamtemp.Wins / (teamtemp.Wins + teamtemp.Losses), "0.000")
                Else
                    ratio2 = ".000"
                End If

                playoff2Table.Rows.Add(teamtemp.GetCityName & " " & teamtemp.GetTeamName, teamtemp.Wins, teamtemp.Losses, ratio2, tber(team), 1, teamtemp.ConfWins & "-" & teamtemp.ConfLosses, teamtemp.DivWins & "-" & teamtemp.DivLosses, teamtemp.HomeWins & "-" & teamtemp.HomeLosses, teamtemp.AwayWins & "-" & teamtemp.AwayLosses, teamtemp.TeamID)
                teamtemp = Nothing

                If team = divchamp Then
                    playoff2Table.Rows.Add(" ", " ", " ", " ", " ", 0, " ", " ", " ", " ", 0)
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Orders slots team to team + leader - 1 of the scratch arrays and fills tber with games
    ''' behind; callers pass team = 1. Games behind works out to half the drop in wins-minus-losses
    ''' from the first slot, so ascending tber puts the best margin first. It runs leader passes of
    ''' an adjacent-pair bubble sort, swapping all five arrays together so each team's values stay
    ''' aligned.
    ''' </summary>
    Private Sub sortDivision(ByVal leader As Short, ByVal team As Short)
        'team is the first position of the group in the arrays
        'Games behind
        tber(team) = 0

        For team2 As Short = CShort(team + 1) To CShort(team + leader - 1)
            tber(team2) = (teamrec(team) - teamrec(team2)) / 2 + (teamloss(team2) - teamloss(team)) / 2
        Next

        'Sort Each Group of Teams
        For team2 As Short = 1 To leader 'iterations
            For e As Short = team To CShort(team + leader - 2)
                ' Fewer games behind ranks first. Equal games behind goes to the higher rounded
                ' percentage; for example, 10-5 and 5-0 both have a margin of 5, but 100 beats 67.
                If tber(e) > tber(e + 1) Then
                    ' Slot 19 is the swap slot, which is why teams may occupy only slots 1 to 18.
                    tber(19) = tber(e)
                    tber(e) = tber(e + 1)
                    tber(e + 1) = tber(19)
                    teampct(19) = teampct(e)
                    teampct(e) = teampct(e + 1)
                    teampct(e + 1) = teampct(19)
                    teamid(19) = teamid(e)
                    teamid(e) = teamid(e + 1)
                    teamid(e + 1) = teamid(19)
                    teamloss(19) = teamloss(e)
                    teamloss(e) = teamloss(e + 1)
                    teamloss(e + 1) = teamloss(19)
                    teamrec(19) = teamrec(e)
                    teamrec(e) = teamrec(e + 1)
                    teamrec(e + 1) = teamrec(19)
                ElseIf tber(e) = tber(e + 1) AndAlso teampct(e) < teampct(e + 1) Then
                    tber(19) = tber(e)
                    tber(e) = tber(e + 1)
                    tber(e + 1) = tber(19)
                    teampct(19) = teampct(e)
                    teampct(e) = teampct(e + 1)
                    teampct(e + 1) = teampct(19)
                    teamid(19) = teamid(e)
                    teamid(e) = teamid(e + 1)
                    teamid(e + 1) = teamid(19)
                    teamloss(19) = teamloss(e)
                    teamloss(e) = teamloss(e + 1)
                    teamloss(e + 1) = teamloss(19)
                    teamrec(19) = teamrec(e)
                    teamrec(e) = teamrec(e + 1)
                    teamrec(e + 1) = teamrec(19)
                End If

                ' A separate check runs on the same pair after the first two: with equal rounded
                ' percentages, the larger wins-minus-losses moves up. For example, 2-1 and 4-2
                ' both round to 67, but a margin of 2 beats 1.
                If teampct(e) = teampct(e + 1) AndAlso teamrec(e) - teamloss(e) < teamrec(e + 1) - teamloss(e + 1) Then
                    tber(19) = tber(e)
                    tber(e) = tber(e + 1)
                    tber(e + 1) = tber(19)
                    teampct(19) = teampct(e)
                    teampct(e) = teampct(e + 1)
                    teampct(e + 1) = teampct(19)
                    teamid(19) = teamid(e)
                    teamid(e) = teamid(e + 1)
                    teamid(e + 1) = teamid(19)
                    teamloss(19) = teamloss(e)
                    teamloss(e) = teamloss(e + 1)
                    teamloss(e + 1) = teamloss(19)
                    teamrec(19) = teamrec(e)
                    teamrec(e) = teamrec(e + 1)
                    teamrec(e + 1) = teamrec(19)
                End If
            Next
        Next
        'Games behind
        tber(team) = 0

        ' Recomputed after sorting, so the first slot shows 0 and every other team its games
        ' behind the sorted leader. fillGrid11 reads these values through tber(q).
        For team2 As Short = CShort(team + 1) To CShort(team + leader - 1)
            tber(team2) = (teamrec(team) - teamrec(team2)) / 2 + (teamloss(team2) - teamloss(team)) / 2
        Next
    End Sub

    ''' <summary>
    ''' Orders each conference's teams for the seeded tables. It gathers each conference into
    ''' confteamid, confwins and confratio, then selection-sorts them by wins over losses into
    ''' playoffleader or playoffleader2. It calls fourteamscenario for equal records among the top
    ''' seeds and, when playoffteams is 6 or 4, lifts teams from other divisions. Finally it copies
    ''' both orders into rfirst1 and rfirst2.
    ''' </summary>
    Private Sub seedplayoffs()
        'Declare counters
        Dim leaderchk As Boolean
        Dim spairnum As Short
        Dim interleader As Short
        Dim divmax As Short

        'Declare variables
        Dim interteam As Short
        Dim intername As Short
        Dim interwin As Short
        Dim interratio As Double

        Dim interlead3 As Short
        Dim interlead4 As Short
        Dim interlead5 As Short
        Dim interlead6 As Short

        ' Every seed array is zeroed so teams from an earlier call cannot remain past this
        ' conference's last team.
        For x As Short = 1 To 16
            playoffleader(x) = 0
            playoffwinner(x) = 0
            playoffbr(x) = 0
            playoffleader2(x) = 0
            playoffwinner2(x) = 0
            playoffbr2(x) = 0
        Next

        For x As Short = 1 To 16
            confteamid(x) = 0
            confwins(x) = 0
            confratio(x) = 0
        Next

        'First conference
        spairnum = 0

        ' Collects ConferenceID 1 teams from IDs 1 to League.NumTeams into slots 1 to spairnum.
        ' Later slots stay 0 from the reset above.
        For x As Short = 1 To League.NumTeams 'each team if.....
            'Filter out only the desired conference
            If TeamList.Item(x).ConferenceID = 1 Then
                'Increase Placeholder
                spairnum = spairnum + 1
                'Assign to array the teamid, wins, ratio
                confteamid(spairnum) = TeamList.Item(x).TeamID
                confwins(spairnum) = TeamList.Item(x).Wins

                ' The ratio is wins divided by losses, not a percentage; for example, 30-10 gives
                ' 3.0. A winless team gets 0.
                If TeamList.Item(x).Wins > 0 Then
                    confratio(spairnum) = TeamList.Item(x).Wins / TeamList.Item(x).Losses
                Else
                    confratio(spairnum) = 0
                End If
            End If
        Next
        'Sort teams in descending order
        For x As Short = 1 To 16
            ' Each pass picks the highest ratio not yet picked, and the strict > keeps the lowest
            ' slot on ties. As a result, real teams with ratio 0 come before the empty slots,
            ' which fill the tail of playoffleader with 0 IDs. Picked entries become -1, which
            ' never beats the starting -1.
            interratio = -1

            For y As Short = 1 To 16
                If confratio(y) > interratio Then
                    interratio = confratio(y)
                    interwin = confwins(y)
                    interteam = confteamid(y)
                    intername = y
                End If
            Next

            ' playoffbr keeps the ratio so that the tie check below can compare both wins and
            ' ratio.
            playoffleader(x) = interteam
            playoffwinner(x) = interwin
            playoffbr(x) = interratio
            confwins(intername) = -1
            confratio(intername) = -1
        Next

        ' Reset again so second-conference slots beyond its team count stay empty.
        For x As Short = 1 To 16
            confteamid(x) = 0
            confwins(x) = 0
            confratio(x) = 0
        Next

        'Second conference
        spairnum = 0

        For x As Short = 1 To League.NumTeams 'each team if.....
            'Filter out only the desired conference
            If TeamList.Item(x).ConferenceID = 2 Then
                'Increase Placeholder
                spairnum = spairnum + 1
                'Assign to array the teamid, wins, ratio
                confteamid(spairnum) = TeamList.Item(x).TeamID
                confwins(spairnum) = TeamList.Item(x).Wins

                If TeamList.Item(x).Wins > 0 Then
                    confratio(spairnum) = TeamList.Item(x).Wins / TeamList.Item(x).Losses
                Else
                    confratio(spairnum) = 0
                End If
            End If
        Next
        'Sort teams in descending order
        For x As Short = 1 To 16
            interratio = -1

            For y As Short = 1 To 16
                If confratio(y) > interratio Then
                    interratio = confratio(y)
                    interwin = confwins(y)
                    interteam = confteamid(y)
                    intername = y
                End If
            Next

            playoffleader2(x) = interteam
            playoffwinner2(x) = interwin
            playoffbr2(x) = interratio
            confwins(intername) = -1
            confratio(intername) = -1
        Next

        'Break ties between teams with the same record
        'First Conference
        For x As Short = 1 To 8
            ' A tie needs equal wins, equal ratio and at least one win, checked for seeds 1 to 8
            ' against the next seed. fourteamscenario may then reorder seeds starting at x.
            If playoffleader(x) <> 0 AndAlso (playoffwinner(x) = playoffwinner(x + 1) And playoffwinner(x) > 0 And playoffbr(x) = playoffbr(x + 1)) Then
                fourteamscenario(1, x)
            End If
        Next
        'Second Conference
        For x As Short = 1 To 8
            If playoffleader2(x) <> 0 AndAlso (playoffwinner2(x) = playoffwinner2(x + 1) And playoffwinner2(x) > 0 And playoffbr2(x) = playoffbr2(x + 1)) Then
                fourteamscenario(2, x)
            End If
        Next

        'Move the division leaders to the top seeds
        If playoffteams = 6 Then
            interlead3 = 0
            interlead4 = 0
            interlead5 = 0
            interlead6 = 0

            ' Six-team branch: finds the first seed after seed 1 from another division
            ' (interlead5, in division interlead4). It then finds the first seed from 3 onward in
            ' a third division (interlead6). Every seed before interlead5 shares seed 1's
            ' division, so interlead6 always lies past interlead5 and the first move leaves it in
            ' place.
            interlead3 = TeamList.Item(playoffleader(1)).DivisionID

            For z As Short = 2 To CShort(League.NumTeams / 2)
                If TeamList.Item(playoffleader(z)).DivisionID <> interlead3 Then
                    interlead5 = z
                    interlead4 = TeamList.Item(playoffleader(z)).DivisionID
                    ' Setting z to the loop's end value makes this the last pass, so the first
                    ' match is kept.
                    z = CShort(League.NumTeams / 2)
                End If
            Next
            For z As Short = 3 To CShort(League.NumTeams / 2)
                If TeamList.Item(playoffleader(z)).DivisionID <> interlead3 And _
                    TeamList.Item(playoffleader(z)).DivisionID <> interlead4 Then
                    interlead6 = z
                    z = CShort(League.NumTeams / 2)
                End If
            Next

            ' Moves the team at interlead5 up to seed 2 by adjacent swaps through slot 16,
            ' shifting seeds 2 to interlead5 - 1 down by one. For example, interlead5 = 4 swaps 3
            ' with 4, then 2 with 3.
            If interlead5 > 2 Then
                For z As Short = CShort(interlead5 - 1) To 2 Step -1
                    playoffleader(16) = playoffleader(z)
                    playoffleader(z) = playoffleader(z + 1)
                    playoffleader(z + 1) = playoffleader(16)
                    playoffwinner(16) = playoffwinner(z)
                    playoffwinner(z) = playoffwinner(z + 1)
                    playoffwinner(z + 1) = playoffwinner(16)
                Next
            End If

            ' The same move lifts the team at interlead6 into seed 3.
            If interlead6 > 3 Then
                For z As Short = CShort(interlead6 - 1) To 3 Step -1
                    playoffleader(16) = playoffleader(z)
                    playoffleader(z) = playoffleader(z + 1)
                    playoffleader(z + 1) = playoffleader(16)
                    playoffwinner(16) = playoffwinner(z)
                    playoffwinner(z) = playoffwinner(z + 1)
                    playoffwinner(z + 1) = playoffwinner(16)
                Next
            End If

            ' Four passes of adjacent swaps leave seeds 1 to 4 in descending wins, so a lifted
            ' team ends above a top-four seed only if it has more wins. divmax is reused here as
            ' the pass counter.
            For divmax = 1 To 4
                For z As Short = 1 To 3
                    If playoffwinner(z) < playoffwinner(z + 1) Then
                        playoffleader(16) = playoffleader(z)
                        playoffleader(z) = playoffleader(z + 1)
                        playoffleader(z + 1) = playoffleader(16)
                        playoffwinner(16) = playoffwinner(z)
                        playoffwinner(z) = playoffwinner(z + 1)
                        playoffwinner(z + 1) = playoffwinner(16)
                    End If
                Next
            Next

            ' The second conference goes through the same steps; setting z to League.NumTeams also
            ' ends those loops.
            interlead3 = TeamList.Item(playoffleader2(1)).DivisionID

            For z As Short = 2 To CShort(League.NumTeams / 2)
                If TeamList.Item(playoffleader2(z)).DivisionID <> interlead3 Then
                    interlead5 = z
                    interlead4 = TeamList.Item(playoffleader2(z)).DivisionID
                    z = League.NumTeams
                End If
            Next
            For z As Short = 3 To CShort(League.NumTeams / 2)
                If TeamList.Item(playoffleader2(z)).DivisionID <> interlead3 And _
                    TeamList.Item(playoffleader2(z)).DivisionID <> interlead4 Then
                    interlead6 = z
                    z = League.NumTeams
                End If
            Next

            If interlead5 > 2 Then
                For z As Short = CShort(interlead5 - 1) To 2 Step -1
                    playoffleader2(16) = playoffleader2(z)
                    playoffleader2(z) = playoffleader2(z + 1)
                    playoffleader2(z + 1) = playoffleader2(16)
                    playoffwinner2(16) = playoffwinner2(z)
                    playoffwinner2(z) = playoffwinner2(z + 1)
                    playoffwinner2(z + 1) = playoffwinner2(16)
                Next
            End If
            If interlead6 > 3 Then
                For z As Short = CShort(interlead6 - 1) To 3 Step -1
                    playoffleader2(16) = playoffleader2(z)
                    playoffleader2(z) = playoffleader2(z + 1)
                    playoffleader2(z + 1) = playoffleader2(16)
                    playoffwinner2(16) = playoffwinner2(z)
                    playoffwinner2(z) = playoffwinner2(z + 1)
                    playoffwinner2(z + 1) = playoffwinner2(16)
                Next
            End If
            For divmax = 1 To 4
                For z As Short = 1 To 3
                    If playoffwinner2(z) < playoffwinner2(z + 1) Then
                        playoffleader2(16) = playoffleader2(z)
                        playoffleader2(z) = playoffleader2(z + 1)
                        playoffleader2(z + 1) = playoffleader2(16)
                        playoffwinner2(16) = playoffwinner2(z)
                        playoffwinner2(z) = playoffwinner2(z + 1)
                        playoffwinner2(z + 1) = playoffwinner2(16)
                    End If
                Next
            Next
        ElseIf playoffteams = 4 Then
            ' Four-team branch: steps from seed 2 until it meets a seed whose division differs
            ' from seed 1's, and the loop ends only once such a seed is found. If that seed is 2,
            ' nothing moves. If it is later, rfirst1 gets that team at 2 and the seeds it passed
            ' at 3 onward.
            leaderchk = False
            interlead3 = TeamList.Item(playoffleader(1)).DivisionID
            interleader = 2

            Do While leaderchk = False
                If TeamList.Item(playoffleader(interleader)).DivisionID <> interlead3 And _
                         interleader = 2 Then
                    leaderchk = True
                ElseIf TeamList.Item(playoffleader(interleader)).DivisionID = interlead3 Then
                    leaderchk = False
                ElseIf TeamList.Item(playoffleader(interleader)).DivisionID <> interlead3 And _
                    interleader > 2 Then
                    leaderchk = True
                    rfirst1(2) = playoffleader(interleader)

                    ' rfirst1(z) takes playoffleader(z - 1); for example, a find at seed 4 fills
                    ' rfirst1 2 to 4 with seeds 4, 2 and 3.
                    For z As Short = 3 To interleader
                        rfirst1(z) = playoffleader(z - 1)
                    Next
                End If
                ' interleader advances after each test, so the next pass looks one seed further
                ' down.
                interleader = interleader + 1
            Loop
            leaderchk = False
            interlead3 = TeamList.Item(playoffleader2(1)).DivisionID
            interleader = 2

            Do While leaderchk = False
                If TeamList.Item(playoffleader2(interleader)).DivisionID <> interlead3 And _
                         interleader = 2 Then
                    leaderchk = True
                ElseIf TeamList.Item(playoffleader2(interleader)).DivisionID = interlead3 Then
                    leaderchk = False
                ElseIf TeamList.Item(playoffleader2(interleader)).DivisionID <> interlead3 And _
                    interleader > 2 Then
                    leaderchk = True
                    rfirst2(2) = playoffleader2(interleader)
                    For z As Short = 3 To interleader
                        rfirst2(z) = playoffleader2(z - 1)
                    Next
                End If
                interleader = interleader + 1
            Loop

        End If

        ' Copies each conference's final playoffleader order into rfirst1 and rfirst2, the arrays
        ' that fillGrid12 reads.
        For z As Short = 1 To 16
            rfirst1(z) = playoffleader(z)
            rfirst2(z) = playoffleader2(z)
        Next
    End Sub

    ''' <summary>
    ''' Reorders tied consecutive seeds in place, starting at seed innerloop of one conference's
    ''' order; conference 1 uses playoffleader, and any other value uses playoffleader2. It counts
    ''' the seeds among the first half of League.NumTeams with the same wins as seed innerloop.
    ''' Exactly two tied teams are first compared head to head. If that settles nothing, or three to
    ''' eight are tied, it tries conference wins, then division wins, then a schedule score,
    ''' stopping at the first step that ranks every tied team apart.
    ''' </summary>
    Private Sub fourteamscenario(ByVal conference As Short, ByVal innerloop As Short)
        'Break a tie between teams with the same record
        Dim leaderchk As Boolean
        Dim randominput As Boolean
        Dim innerloop2 As Short
        Dim bestwins As Short
        Dim interleader As Short
        Dim seedend As Short
        Dim divmax As Short
        Dim cmInteger As Short
        Dim cmFrom As Short
        Dim cmTo As Short
        Dim randomtie(16) As Short
        Dim randomrank(16) As Short
        Dim leader As Short
        Dim leader2 As Short
        Dim cmInteger2 As Short

        randominput = False
        divmax = 1
        cmFrom = 0
        cmTo = 0
        Dim teamcount As Short = League.NumTeams
        'Determine Current Game Date
        If League.GameDate > 303 Then
            innerloop2 = 303
        Else
            innerloop2 = CShort(League.GameDate - 1)
        End If

        If conference = 1 Then
            'Count the teams tied in wins
            For leader = 1 To CShort(teamcount / 2)
                If playoffwinner(leader) = playoffwinner(innerloop) And _
                    innerloop <> leader Then
                    divmax = CShort(divmax + 1)
                End If
            Next

            'If two teams are tied, compare their games against each other
            If divmax = 2 Then
                ' cmFrom counts head-to-head games won by seed innerloop, and cmTo those won by
                ' seed innerloop + 1. A game counts for the home side only when HomeScore is
                ' higher, so an equal score goes to the visitor.
                For leader2 = 134 To innerloop2
                    For leader = 1 To ScheduleList(leader2).Count
                        If ScheduleList(leader2).Item(leader).Home = playoffleader(innerloop) And _
                        ScheduleList(leader2).Item(leader).Visitor = playoffleader(innerloop + 1) Then
                            If ScheduleList(leader2).Item(leader).HomeScore > _
                            ScheduleList(leader2).Item(leader).VisitorScore Then
                                cmFrom = CShort(cmFrom + 1)
                            Else
                                cmTo = CShort(cmTo + 1)
                            End If
                        ElseIf ScheduleList(leader2).Item(leader).Home = playoffleader(innerloop + 1) And _
                        ScheduleList(leader2).Item(leader).Visitor = playoffleader(innerloop) Then
                            If ScheduleList(leader2).Item(leader).HomeScore > _
                            ScheduleList(leader2).Item(leader).VisitorScore Then
                                cmTo = CShort(cmTo + 1)
                            Else
                                cmFrom = CShort(cmFrom + 1)
                            End If
                        End If
                    Next
                Next
                ' More head-to-head wins for the upper seed keeps the order, and more for the
                ' lower seed swaps them. An even split leaves randominput False, so the
                ' conference-wins step below runs.
                If cmFrom > cmTo Then
                    randominput = True
                ElseIf cmFrom < cmTo Then
                    randominput = True

                    cmInteger = playoffleader(innerloop)
                    playoffleader(innerloop) = playoffleader(innerloop + 1)
                    playoffleader(innerloop + 1) = cmInteger
                Else
                    randominput = False
                End If
            End If

            ' The later steps run for three to eight tied teams, or for two that split head to
            ' head. Nine or more tied teams stay in their sorted order.
            If (divmax > 2 Or randominput = False) And divmax < 9 Then
                'Compare conference wins
                randominput = True
                ' randomtie(1 to divmax) takes each tied seed's ConfWins, and randomrank collects
                ' the chosen order as team IDs.
                For leader = 0 To CShort(divmax - 1)
                    If playoffleader(innerloop + leader) > 0 Then
                        randomtie(leader + 1) = TeamList.Item(playoffleader(innerloop + leader)).ConfWins
                    End If
                Next

                ' Each pass picks the unranked team with the most wins, checking randomrank slots
                ' 1 to 10 to skip teams already placed. A value equal to the best so far means
                ' this step cannot separate the teams. randominput then turns False, and both
                ' loops end by setting their counters to divmax. A team with 0 wins matches the
                ' starting bestwins of 0 and ends the step the same way.
                For leader = 1 To divmax 'iterations
                    bestwins = 0
                    interleader = 0

                    For cmInteger2 = 1 To divmax 'iterations
                        leaderchk = True
                        If randomtie(cmInteger2) > bestwins Then
                            For leader2 = 1 To 10
                                If playoffleader(innerloop + (cmInteger2 - 1)) = randomrank(leader2) Then
                                    leaderchk = False
                                End If
                            Next
                            If leaderchk Then
                                bestwins = randomtie(cmInteger2)
                                interleader = cmInteger2
                            End If
                        ElseIf randomtie(cmInteger2) = bestwins Then
                            randominput = False
                            cmInteger2 = divmax
                            leader = divmax
                        End If
                    Next
                    ' After the scan, interleader is the chosen team's offset from innerloop plus
                    ' one; for example, 2 means seed innerloop + 1.
                    randomrank(leader) = playoffleader(innerloop + (interleader - 1))
                Next
                ' Only a complete ranking without ties is written back over the seeds from
                ' innerloop onward; otherwise the next step runs.
                If randominput Then
                    For leader = 0 To CShort(divmax - 1)
                        playoffleader(innerloop + leader) = randomrank(leader + 1)
                    Next
                Else
                    'Compare division wins
                    randominput = True
                    ' randomrank is cleared so that teams placed by the failed step do not count
                    ' as already ranked in this one.
                    Array.Clear(randomrank, 0, randomrank.Length)
                    For leader = 0 To CShort(divmax - 1)
                        If playoffleader(innerloop + leader) > 0 Then
                            randomtie(leader + 1) = TeamList.Item(playoffleader(innerloop + leader)).DivWins
                        End If
                    Next

                    For leader = 1 To divmax 'iterations
                        bestwins = 0
                        interleader = 0

                        For cmInteger2 = 1 To divmax 'iterations
                            leaderchk = True

                            If randomtie(cmInteger2) > bestwins Then
                                For leader2 = 1 To 10
                                    If playoffleader(innerloop + (cmInteger2 - 1)) = randomrank(leader2) Then
                                        leaderchk = False
                                    End If
                                Next
                                If leaderchk Then
                                    bestwins = randomtie(cmInteger2)
                                    interleader = cmInteger2
                                End If
                            ElseIf randomtie(cmInteger2) = bestwins Then
                                randominput = False
                                cmInteger2 = divmax
                                leader = divmax
                            End If
                        Next
                        randomrank(leader) = playoffleader(innerloop + (interleader - 1))
                    Next

                    If randominput Then
                        For leader = 0 To CShort(divmax - 1)
                            playoffleader(innerloop + leader) = randomrank(leader + 1)
                        Next
                    Else
                        'Compare game scores
                        randominput = True
                        Array.Clear(randomrank, 0, randomrank.Length)
                        ' Score step: randomtie takes the team's score from the last matching game
                        ' in the searched days, since each later match overwrites it. A team with
                        ' no game in that range keeps 0.
                        For leader = 0 To CShort(divmax - 1)
                            randomtie(leader + 1) = 0

                            For cmInteger2 = 134 To innerloop2 'iterations
                                For leader2 = 1 To ScheduleList(cmInteger2).Count
                                    If ScheduleList(cmInteger2).Item(leader2).Home = playoffleader(innerloop + leader) Then
                                        randomtie(leader + 1) = ScheduleList(cmInteger2).Item(leader2).HomeScore
                                    ElseIf ScheduleList(cmInteger2).Item(leader2).Visitor = playoffleader(innerloop + leader) Then
                                        randomtie(leader + 1) = ScheduleList(cmInteger2).Item(leader2).VisitorScore
                                    End If
                                Next
                            Next
                        Next

                        For leader = 1 To divmax 'iterations
                            bestwins = 0
                            interleader = 0

                            For cmInteger2 = 1 To divmax 'iterations
                                leaderchk = True

                                If randomtie(cmInteger2) > bestwins Then
                                    For leader2 = 1 To 10
                                        If playoffleader(innerloop + (cmInteger2 - 1)) = randomrank(leader2) Then
                                            leaderchk = False
                                        End If
                                    Next

                                    If leaderchk Then
                                        bestwins = randomtie(cmInteger2)
                                        interleader = cmInteger2
                                    End If
                                ElseIf randomtie(cmInteger2) = bestwins Then
                                    randominput = False
                                    cmInteger2 = divmax
                                    leader = divmax
                                End If
                            Next
                            randomrank(leader) = playoffleader(innerloop + (interleader - 1))
                        Next

                        ' If the scores also tie, the seeds keep the order seedplayoffs gave them.
                        If randominput Then
                            For leader = 0 To CShort(divmax - 1)
                                playoffleader(innerloop + leader) = randomrank(leader + 1)
                            Next
                        End If
                    End If
                End If
            End If
        Else
            'Count the teams tied in wins
            For leader = 1 To CShort(teamcount / 2)
                If playoffwinner2(leader) = playoffwinner2(innerloop) And _
                    innerloop <> leader Then
                    divmax = CShort(divmax + 1)
                End If
            Next

            'If two teams are tied, compare their games against each other
            If divmax = 2 Then
                For leader2 = 134 To innerloop2
                    For leader = 1 To ScheduleList(leader2).Count
                        If ScheduleList(leader2).Item(leader).Home = playoffleader2(innerloop) And _
                        ScheduleList(leader2).Item(leader).Visitor = playoffleader2(innerloop + 1) Then
                            If ScheduleList(leader2).Item(leader).HomeScore > _
                            ScheduleList(leader2).Item(leader).VisitorScore Then
                                cmFrom = CShort(cmFrom + 1)
                            Else
                                cmTo = CShort(cmTo + 1)
                            End If
                        ElseIf ScheduleList(leader2).Item(leader).Home = playoffleader2(innerloop + 1) And _
                        ScheduleList(leader2).Item(leader).Visitor = playoffleader2(innerloop) Then
                            If ScheduleList(leader2).Item(leader).HomeScore > _
                            ScheduleList(leader2).Item(leader).VisitorScore Then
                                cmTo = CShort(cmTo + 1)
                            Else
                                cmFrom = CShort(cmFrom + 1)
                            End If
                        End If
                    Next
                Next
                ' cmFrom favors seed innerloop. The swap below puts seed innerloop + 1 ahead only
                ' when it won more of their meetings.
                If cmFrom > cmTo Then
                    randominput = True
                ElseIf cmFrom < cmTo Then
                    randominput = True

                    cmInteger = playoffleader2(innerloop)
                    playoffleader2(innerloop) = playoffleader2(innerloop + 1)
                    playoffleader2(innerloop + 1) = cmInteger
                Else
                    randominput = False
                End If
            End If

            ' Nine or more tied teams skip these steps, as in the first conference.
            If (divmax > 2 Or randominput = False) And divmax < 9 Then
                'Compare conference wins
                randominput = True
                For leader = 0 To CShort(divmax - 1)
                    If playoffleader2(innerloop + leader) > 0 Then
                        randomtie(leader + 1) = TeamList.Item(playoffleader2(innerloop + leader)).ConfWins
                    End If
                Next

                For leader = 1 To divmax 'iterations
                    bestwins = 0
                    interleader = 0

                    For cmInteger2 = 1 To divmax 'iterations
                        leaderchk = True
                        If randomtie(cmInteger2) > bestwins Then
                            For leader2 = 1 To 10
                                If playoffleader2(innerloop + (cmInteger2 - 1)) = randomrank(leader2) Then
                                    leaderchk = False
                                End If
                            Next
                            If leaderchk Then
                                bestwins = randomtie(cmInteger2)
                                interleader = cmInteger2
                            End If
                        ElseIf randomtie(cmInteger2) = bestwins Then
                            randominput = False
                            cmInteger2 = divmax
                            leader = divmax
                        End If
                    Next
                    randomrank(leader) = playoffleader2(innerloop + (interleader - 1))
                Next
                If randominput Then
                    For leader = 0 To CShort(divmax - 1)
                        playoffleader2(innerloop + leader) = randomrank(leader + 1)
                    Next
                Else
                    'Compare division wins
                    randominput = True
                    ' Cleared between steps so that the already-ranked check sees only picks from
                    ' the current step.
                    Array.Clear(randomrank, 0, randomrank.Length)
                    For leader = 0 To CShort(divmax - 1)
                        If playoffleader2(innerloop + leader) > 0 Then
                            randomtie(leader + 1) = TeamList.Item(playoffleader2(innerloop + leader)).DivWins
                        End If
                    Next

                    For leader = 1 To divmax 'iterations
                        bestwins = 0
                        interleader = 0

                        For cmInteger2 = 1 To divmax 'iterations
                            leaderchk = True

                            If randomtie(cmInteger2) > bestwins Then
                                For leader2 = 1 To 10
                                    If playoffleader2(innerloop + (cmInteger2 - 1)) = randomrank(leader2) Then
                                        leaderchk = False
                                    End If
                                Next

                                If leaderchk Then
                                    bestwins = randomtie(cmInteger2)
                                    interleader = cmInteger2
                                End If
                            ElseIf randomtie(cmInteger2) = bestwins Then
                                randominput = False
                                cmInteger2 = divmax
                                leader = divmax
                            End If
                        Next
                        randomrank(leader) = playoffleader2(innerloop + (interleader - 1))
                    Next

                    If randominput Then
                        For leader = 0 To CShort(divmax - 1)
                            playoffleader2(innerloop + leader) = randomrank(leader + 1)
                        Next
                    Else
                        'Compare game scores
                        randominput = True
                        ' Cleared again before the score step, for the same reason as the earlier
                        ' clears.
                        Array.Clear(randomrank, 0, randomrank.Length)
                        For leader = 0 To CShort(divmax - 1)
                            randomtie(leader + 1) = 0

                            For cmInteger2 = 134 To innerloop2 'iterations
                                For leader2 = 1 To ScheduleList(cmInteger2).Count
                                    If ScheduleList(cmInteger2).Item(leader2).Home = playoffleader2(innerloop + leader) Then
                                        randomtie(leader + 1) = ScheduleList(cmInteger2).Item(leader2).HomeScore
                                    ElseIf ScheduleList(cmInteger2).Item(leader2).Visitor = playoffleader2(innerloop + leader) Then
                                        randomtie(leader + 1) = ScheduleList(cmInteger2).Item(leader2).VisitorScore
                                    End If
                                Next
                            Next
                        Next

                        For leader = 1 To divmax 'iterations
                            bestwins = 0
                            interleader = 0

                            For cmInteger2 = 1 To divmax 'iterations
                                leaderchk = True

                                If randomtie(cmInteger2) > bestwins Then
                                    For leader2 = 1 To 10
                                        If playoffleader2(innerloop + (cmInteger2 - 1)) = randomrank(leader2) Then
                                            leaderchk = False
                                        End If
                                    Next

                                    If leaderchk Then
                                        bestwins = randomtie(cmInteger2)
                                        interleader = cmInteger2
                                    End If
                                ElseIf randomtie(cmInteger2) = bestwins Then
                                    randominput = False
                                    cmInteger2 = divmax
                                    leader = divmax
                                End If
                            Next
                            randomrank(leader) = playoffleader2(innerloop + (interleader - 1))
                        Next

                        If randominput Then
                            For leader = 0 To CShort(divmax - 1)
                                playoffleader2(innerloop + leader) = randomrank(leader + 1)
                            Next
                        End If
                    End If
                End If
            End If
        End If

        seedend = CShort((seedend + divmax) - 1)
    End Sub
End Class
