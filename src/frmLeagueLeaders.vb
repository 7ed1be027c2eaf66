' Shows a ranked leaderboard of players or teams for one league and one stat in a grid bound to
' dt, with a side panel for the selected row. Check boxes and two combo boxes set the private g
' fields, then rebuild the stat list or call FillLeadersDispatcher, FillPlayerLeaders or
' FillTeamLeaders. Each fill calls SortPlayerLeaders or SortTeamLeaders, which leave ranked ids in
' tempLeaders from slot 1. The fill then reads those slots back into grid rows and finishes with
' fillPlayerInfo(0). Code that sets check boxes itself turns bLoading False first, because the
' check-box handlers act only while it is True.
Option Strict Off
Option Explicit On

''' <summary>
''' Opened as an MDI child of frmBackground. The handlers and fill methods pass state through the
''' fields below rather than through parameters, so a fill shows whatever state the last handler
''' left.
''' </summary>
Public Class frmLeagueLeaders
    '   #################################################
    '   ##                Private Variables            ##
    '   #################################################
    Private gPlayerOrTeam As Short      '0 = player 1 = team
    ''' <summary>
    ''' Selects between the per-game sort keys such as "PPG" and the total keys such as "Points". It
    ''' also selects decimal or whole-number output in the grid and the matching wording of the stat
    ''' label.
    ''' </summary>
    Private gTotalsOrAverages As Short  '0 = Average 1 = Total
    Private gShotsMade As Short         '0 = Made Comparisons
    ''' <summary>
    ''' Picks the stats list for player rankings. 0 reads CurrentStatsList, or DLeagueStatsList for
    ''' league 2, and 1 reads PlayoffStatsList. Team rankings read TeamStatsList whatever its value.
    ''' </summary>
    Private gWhatTime As Short          '0 = Regular season 1 = Playoffs
    ''' <summary>
    ''' Holds a ValueDescriptionPair value from cmbLeagues: 1 and 2, then 3 to 11 when foreign
    ''' leagues are listed. It fixes the team id range searched: 1 covers teams 1 to League.NumTeams
    ''' and 2 covers 33 to 48. Each higher value covers eight ids starting at 49, so 3 gives 49 to
    ''' 56 and 5 gives 65 to 72.
    ''' </summary>
    Private gWhatLeague As Short        'selected league
    ''' <summary>
    ''' Read by FillPlayerLeaders to choose how many ranked slots to show. 1 fixes the count at 50;
    ''' 0 counts the qualifying players instead.
    ''' </summary>
    Private gTopLeaders As Short        '1 = top 50 only
    ''' <summary>
    ''' Player stats use 0 to 11, matching the cmbStat values. Team stats use 1 to 9, and opponent
    ''' stats 13 to 21 once FillLeadersDispatcher adds 12. The sort keys, grid values and side-panel
    ''' labels all branch on this number.
    ''' </summary>
    Private gStatType As Short          'selected stat

    ''' <summary>
    ''' Filled by the two sort methods with ids as strings, ranked from slot 1; slot 0 is not used.
    ''' The fill methods use a slot as the key into PlayerList or TeamList and treat a slot that
    ''' converts to 0 as empty.
    ''' </summary>
    Private tempLeaders(6000) As String    'ranked ids
    ''' <summary>
    ''' Set True by LoadIndivStatSelections_F. FillPlayerLeaders clears the grid and works out how
    ''' many rows to show only while it is True.
    ''' </summary>
    Private bAlwaysShow As Boolean
    ''' <summary>
    ''' True means the check-box handlers respond. Methods that change check boxes from code set it
    ''' False around those changes so the handlers do not start further reloads, then set it True
    ''' again.
    ''' </summary>
    Private bLoading As Boolean         '   to turn off OnChanged events
    ''' <summary>
    ''' ValueDescriptionPair items bound to cmbLeagues; cleared and refilled when the form loads.
    ''' </summary>
    Private leagues As New ArrayList
    ''' <summary>
    ''' ValueDescriptionPair items bound to cmbStat and rebuilt by each Load*StatSelections method;
    ''' the selected value becomes gStatType.
    ''' </summary>
    Private statTypes As New ArrayList
    ''' <summary>
    ''' Position filter boxes indexed 1 to 5, the same numbers as a player's Position, so
    ''' chkPosition(Position) picks that player's box.
    ''' </summary>
    Private chkPosition As CheckBox()
    ''' <summary>
    ''' Grid source with columns No, Name, Stat and a hidden pid that holds a player or team id. The
    ''' fill methods add rows, and fillPlayerInfo reads them back through StatGrid.
    ''' </summary>
    Private dt As DataTable = New DataTable()

    ''' <summary>
    ''' Makes chk50 and chkAll a pair. It clears chkAll with bLoading off so chkAll's handler
    ''' ignores that change, sets top-50 mode and refills the current list. CheckedChanged fires on
    ''' unchecking too, so unchecking chk50 also lands here and still selects top 50.
    ''' </summary>
    Private Sub chk50_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk50.CheckedChanged
        If bLoading = True Then
            bLoading = False
            chkAll.CheckState = System.Windows.Forms.CheckState.Unchecked
            bLoading = True
            gTopLeaders = 1
            If gPlayerOrTeam = 0 Then FillPlayerLeaders() Else FillTeamLeaders()
        End If
    End Sub

    ''' <summary>
    ''' Mirror of chk50_CheckedChanged: clears chk50 with events held back, selects the counted mode
    ''' (gTopLeaders 0) and refills without rereading cmbStat, so the current stat is kept.
    ''' </summary>
    Private Sub chkAll_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAll.CheckedChanged
        If bLoading = True Then
            bLoading = False
            chk50.CheckState = System.Windows.Forms.CheckState.Unchecked
            bLoading = True
            gTopLeaders = 0
            If gPlayerOrTeam = 0 Then FillPlayerLeaders() Else FillTeamLeaders()
        End If
    End Sub

    ''' <summary>
    ''' Attached to the position boxes in frmLeagueLeaders_Load with AddHandler, since they come
    ''' from a control array rather than a Handles clause. SortPlayerLeaders and the counting loop
    ''' in FillPlayerLeaders read the boxes directly, so a refill is all that is needed.
    ''' </summary>
    Private Sub chkPosition_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If bLoading Then FillLeadersDispatcher()
    End Sub
    ''' <summary>
    ''' The rookie and veteran boxes are read inside SortPlayerLeaders, so changing either only has
    ''' to refill the list.
    ''' </summary>
    Private Sub chkNonrookie_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkNonrookie.CheckedChanged
        If bLoading Then FillLeadersDispatcher()
    End Sub

    Private Sub chkRookie_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkRookie.CheckedChanged
        If bLoading Then FillLeadersDispatcher()
    End Sub

    ''' <summary>
    ''' Not guarded by bLoading, so it also runs when frmLeagueLeaders_Load sets SelectedIndex.
    ''' SelectedValue is converted to Short implicitly, which Option Strict Off allows. gStatType is
    ''' kept, so the same stat is ranked for the new league.
    ''' </summary>
    Private Sub cmbLeagues_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbLeagues.SelectedIndexChanged
        gWhatLeague = cmbLeagues.SelectedValue
        If gPlayerOrTeam = 0 Then FillPlayerLeaders() Else FillTeamLeaders()
    End Sub

    ''' <summary>
    ''' Not guarded by bLoading. Each Load*StatSelections method sets SelectedIndex, and when the
    ''' index changes, this handler is what copies the new value into gStatType.
    ''' </summary>
    Private Sub cmbStat_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbStat.SelectedIndexChanged
        FillLeadersDispatcher()
    End Sub

    ''' <summary>
    ''' Builds the league list, binds and sizes the grid, and sets the default filters. It then
    ''' loads the individual stat choices, which draws the first list. Finally it selects the league
    ''' matching the loaded team, which can draw the list again.
    ''' </summary>
    Private Sub frmLeagueLeaders_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim intIndex As Integer

        Me.MdiParent = frmBackground
        ' Image.FromFile throws if the file is missing, so the form fails to load without this
        ' file under the application directory.
        Me.BackgroundImage = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/leaders.res")

        ' Looks up the check boxes named chkPosition on this form; the loop below hooks elements 1
        ' to 5.
        chkPosition = ControlArrayUtils.getControlArray(Me, "chkPosition", "")

        'hook up the position filters
        For intIndex = 1 To 5
            AddHandler chkPosition(intIndex).Click, AddressOf chkPosition_Click
        Next intIndex

        ' Clearing leagues keeps a second load from listing each league twice.
        leagues.Clear()

        'reset league drop down
        cmbLeagues.DataSource = Nothing
        ' Items can be cleared only once the DataSource above has been dropped, because WinForms
        ' refuses changes to Items while a list is bound.
        cmbLeagues.Items.Clear()

        'add key league info
        For intIndex = 1 To 2
            ' Ids 1 and 2 are the two main leagues, named through League.GetLeagueName; these ids
            ' become gWhatLeague.
            leagues.Add(New ValueDescriptionPair(intIndex, League.GetLeagueName(intIndex)))
        Next
        'for foreign league teams
        If League.IgnoreForeign = False Then
            For intIndex = 3 To 11
                leagues.Add(New ValueDescriptionPair(intIndex, League.GetConfName(intIndex)))
            Next intIndex
        End If

        ' DisplayMember and ValueMember name the Description and Value properties of
        ' ValueDescriptionPair, so the list shows names while SelectedValue gives the id.
        With cmbLeagues
            .DisplayMember = "Description"
            .ValueMember = "Value"
            .DataSource = leagues
        End With

        'build the grid structure
        dt.Columns.Add("No", GetType(String))
        ' Column order fixes the grid indexes used elsewhere: 0 rank text, 1 name, 2 stat text, 3
        ' pid. pid is a Short holding a player id or a team id, depending on gPlayerOrTeam.
        dt.Columns.Add("Name", GetType(String))
        dt.Columns.Add("Stat", GetType(String))
        dt.Columns.Add("pid", GetType(Short))
        ' dt is bound through StatGridSource, and the grid builds its columns from it, so the
        ' widths below are set by the same indexes as dt's columns.
        StatGridSource.DataSource = dt
        StatGrid.DataSource = StatGridSource

        StatGrid.Columns(0).Width = 35
        StatGrid.Columns(1).Width = 175
        StatGrid.Columns(2).Width = 60
        ' pid stays hidden, but fillPlayerInfo and StatGrid_CellDoubleClick still read it as cell
        ' 3.
        StatGrid.Columns(3).Visible = False

        StatGrid.Columns(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        StatGrid.Columns(1).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft

        'defaults
        gPlayerOrTeam = 0       'Player
        gTotalsOrAverages = 0   'Average Stat
        gShotsMade = 0
        gWhatTime = 0           'Regular season
        ' gWhatLeague starts at 1, so the first list drawn by LoadIndivStatSelections_F covers
        ' teams 1 to League.NumTeams until the league is chosen below.
        gWhatLeague = 1
        gTopLeaders = 0
        ' Besides the combo and check boxes, this sets bAlwaysShow True, which FillPlayerLeaders
        ' needs before it will clear the grid and count rows.
        LoadIndivStatSelections_F()        '   resets variables and loads comboboxes

        ' Chooses the starting league from League.TeamLoaded: 20 gives index 0, 40 gives index 1
        ' and 60 gives index 2. When the index changes, cmbLeagues_SelectedIndexChanged runs,
        ' which sets gWhatLeague and refills.
        If League.TeamLoaded <= 32 Then
            cmbLeagues.SelectedIndex = 0
        ElseIf League.TeamLoaded <= 48 Then
            cmbLeagues.SelectedIndex = 1
        Else
            cmbLeagues.SelectedIndex = 2
        End If
        'We set the window position here so that the Designer doesn't monkey with it before we are ready to display.
        Me.Left = 3
        Me.Top = 133
    End Sub

    ''' <summary>
    ''' chkIndiv, chkTeam and chkOppTeam behave as one choice. A change to any of them reloads its
    ''' selection, which re-checks that box and clears the other two with events held back.
    ''' </summary>
    Private Sub chkIndiv_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkIndiv.CheckedChanged
        If bLoading = True Then LoadIndivStatSelections_F()
    End Sub

    ''' <summary>
    ''' chkPlayoffs and chkRegSeason act as a pair. Clicking either re-checks it and clears the
    ''' other, so a second click does not leave both empty. The list drawn here is the player list,
    ''' whatever gPlayerOrTeam holds.
    ''' </summary>
    Private Sub chkPlayoffs_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkPlayoffs.CheckedChanged
        If bLoading = True Then
            bLoading = False
            chkRegSeason.CheckState = System.Windows.Forms.CheckState.Unchecked
            chkPlayoffs.CheckState = System.Windows.Forms.CheckState.Checked
            bLoading = True
            gWhatTime = 1
            FillPlayerLeaders()
        End If
    End Sub

    Private Sub chkOppTeam_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkOppTeam.CheckedChanged
        If bLoading = True Then LoadOppTeamStatSelections_F()
    End Sub

    ''' <summary>
    ''' chkPerGame and chkStatTotal form a pair. Each reload sets both boxes itself, and the stat
    ''' list it builds replaces the one in cmbStat.
    ''' </summary>
    Private Sub chkPerGame_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkPerGame.CheckedChanged
        If bLoading = True Then LoadPerGameStatSelections()
    End Sub

    Private Sub chkRegSeason_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkRegSeason.CheckedChanged
        If bLoading = True Then
            bLoading = False
            chkRegSeason.CheckState = System.Windows.Forms.CheckState.Checked
            chkPlayoffs.CheckState = System.Windows.Forms.CheckState.Unchecked
            bLoading = True
            gWhatTime = 0
            FillPlayerLeaders()
        End If
    End Sub

    Private Sub chkStatTotal_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkStatTotal.CheckedChanged
        If bLoading = True Then LoadTotalStatSelections()
    End Sub

    Private Sub chkTeam_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkTeam.CheckedChanged
        If bLoading = True Then LoadTeamStatSelections_F()
    End Sub

    ''' <summary>
    ''' Copies the chosen stat into gStatType and draws the list. For teams, opponent stats are
    ''' picked from the same values 1 to 9 as team stats and then shifted. For example, Points is 1,
    ''' becomes 13, and sorts by "OppPPG" or "OppPoints". If neither team box is checked, gStatType
    ''' keeps its old value.
    ''' </summary>
    Private Sub FillLeadersDispatcher()
        If gPlayerOrTeam = 0 Then
            gStatType = cmbStat.SelectedValue
            FillPlayerLeaders()
        Else
            'opponent stats are numbered 12 above the team stats
            If chkOppTeam.CheckState = System.Windows.Forms.CheckState.Checked Then
                gStatType = cmbStat.SelectedValue + 12
            ElseIf chkTeam.CheckState = System.Windows.Forms.CheckState.Checked Then
                gStatType = cmbStat.SelectedValue
            End If
            FillTeamLeaders()
        End If
    End Sub

    ''' <summary>
    ''' Switches to individual player rankings. It ticks chkIndiv, rebuilds the stat list and resets
    ''' the filters to per game, regular season and top 50. It then sets the matching fields and
    ''' draws the list.
    ''' </summary>
    Private Sub LoadIndivStatSelections_F()
        'load the proper checkboxes for a individual stats selection
        bLoading = False
        chkIndiv.CheckState = System.Windows.Forms.CheckState.Checked
        chkOppTeam.CheckState = System.Windows.Forms.CheckState.Unchecked
        chkTeam.CheckState = System.Windows.Forms.CheckState.Unchecked
        bLoading = True

        ' Clear, unbind, then clear Items: the list is rebound below, and Items can only be
        ' cleared while unbound.
        statTypes.Clear()
        cmbStat.DataSource = Nothing
        cmbStat.Items.Clear()
        'Add the stats we are interested in...
        'This allows us to pick and choose exactly what and how they are displayed
        If gTotalsOrAverages = 1 Then
            statTypes.Add(New ValueDescriptionPair(0, "Games"))
            statTypes.Add(New ValueDescriptionPair(1, "Points"))
            statTypes.Add(New ValueDescriptionPair(2, "Assists"))
            statTypes.Add(New ValueDescriptionPair(3, "Rebounds"))
            statTypes.Add(New ValueDescriptionPair(4, "Blocks"))
            statTypes.Add(New ValueDescriptionPair(5, "Steals"))
            statTypes.Add(New ValueDescriptionPair(6, "FG Made"))
            statTypes.Add(New ValueDescriptionPair(7, "3P Made"))
            statTypes.Add(New ValueDescriptionPair(8, "FT Made"))
            statTypes.Add(New ValueDescriptionPair(9, "Turnovers"))
            statTypes.Add(New ValueDescriptionPair(10, "Double Doubles"))
            statTypes.Add(New ValueDescriptionPair(11, "Triple Doubles"))
        Else
            statTypes.Add(New ValueDescriptionPair(0, "Minutes Per Game"))
            statTypes.Add(New ValueDescriptionPair(1, "Points Per Game"))
            statTypes.Add(New ValueDescriptionPair(2, "Assists Per Game"))
            statTypes.Add(New ValueDescriptionPair(3, "Rebounds Per Game"))
            statTypes.Add(New ValueDescriptionPair(4, "Blocks Per Game"))
            statTypes.Add(New ValueDescriptionPair(5, "Steals Per Game"))
            statTypes.Add(New ValueDescriptionPair(6, "FG%"))
            statTypes.Add(New ValueDescriptionPair(7, "3P%"))
            statTypes.Add(New ValueDescriptionPair(8, "FT%"))
            statTypes.Add(New ValueDescriptionPair(9, "Turnovers Per Game"))
            statTypes.Add(New ValueDescriptionPair(10, "Double Doubles"))
            statTypes.Add(New ValueDescriptionPair(11, "Triple Doubles"))
        End If

        With cmbStat
            .DisplayMember = "Description"
            .ValueMember = "Value"
            .DataSource = statTypes
        End With

        ' These boxes are set with bLoading off so their handlers do not each start a reload; the
        ' states match the fields set just after.
        bLoading = False
        chkStatTotal.CheckState = System.Windows.Forms.CheckState.Unchecked
        chkPerGame.CheckState = System.Windows.Forms.CheckState.Checked
        chkRegSeason.CheckState = System.Windows.Forms.CheckState.Checked
        chkPlayoffs.CheckState = System.Windows.Forms.CheckState.Unchecked
        chkAll.CheckState = System.Windows.Forms.CheckState.Unchecked
        chk50.CheckState = System.Windows.Forms.CheckState.Checked
        chkAll.Enabled = True
        chk50.Enabled = True
        bLoading = True

        ' The fields are set before SelectedIndex because the change event dispatches on
        ' gPlayerOrTeam, and the fill it starts reads the others.
        gPlayerOrTeam = 0
        gTotalsOrAverages = 0
        gWhatTime = 0
        gTopLeaders = 1

        ' Index 1 is value 1. Changing the index raises cmbStat_SelectedIndexChanged, which stores
        ' 1 in gStatType through FillLeadersDispatcher. The call below then draws the list with
        ' bAlwaysShow set.
        cmbStat.SelectedIndex = 1 'gets PPG

        bAlwaysShow = True
        FillPlayerLeaders()
    End Sub

    ''' <summary>
    ''' Switches to opponent team rankings. Opponent values are listed as 1 to 9, the same as team
    ''' values, and FillLeadersDispatcher turns them into 13 to 21.
    ''' </summary>
    Private Sub LoadOppTeamStatSelections_F()
        'load the proper checkboxes for an opponent team stats selection
        bLoading = False
        chkIndiv.CheckState = System.Windows.Forms.CheckState.Unchecked
        chkOppTeam.CheckState = System.Windows.Forms.CheckState.Checked
        chkTeam.CheckState = System.Windows.Forms.CheckState.Unchecked
        bLoading = True

        statTypes.Clear()
        cmbStat.DataSource = Nothing
        cmbStat.Items.Clear()
        statTypes.Add(New ValueDescriptionPair(1, "Points"))
        statTypes.Add(New ValueDescriptionPair(2, "Assists"))
        statTypes.Add(New ValueDescriptionPair(3, "Rebounds"))
        statTypes.Add(New ValueDescriptionPair(4, "Blocks"))
        statTypes.Add(New ValueDescriptionPair(5, "Steals"))
        statTypes.Add(New ValueDescriptionPair(6, "FG Made"))
        statTypes.Add(New ValueDescriptionPair(7, "3P Made"))
        statTypes.Add(New ValueDescriptionPair(8, "FT Made"))
        statTypes.Add(New ValueDescriptionPair(9, "Turnovers"))

        With cmbStat
            .DisplayMember = "Description"
            .ValueMember = "Value"
            .DataSource = statTypes
        End With

        bLoading = False
        chkStatTotal.CheckState = System.Windows.Forms.CheckState.Unchecked
        chkPerGame.CheckState = System.Windows.Forms.CheckState.Checked
        ' Neither season box is left checked, and the top-50 boxes are disabled. Team lists read
        ' TeamStatsList and show the league's teams rather than a top 50, so those filters do not
        ' apply.
        chkRegSeason.CheckState = System.Windows.Forms.CheckState.Unchecked
        chkPlayoffs.CheckState = System.Windows.Forms.CheckState.Unchecked
        chkAll.Enabled = False
        chk50.Enabled = False
        chkAll.CheckState = System.Windows.Forms.CheckState.Unchecked
        chk50.CheckState = System.Windows.Forms.CheckState.Unchecked
        bLoading = True

        'setup
        gPlayerOrTeam = 1
        gTotalsOrAverages = 0
        gWhatTime = 0
        gTopLeaders = 0

        ' With gPlayerOrTeam now 1, a change event raised here goes to the team branch of
        ' FillLeadersDispatcher.
        cmbStat.SelectedIndex = 0
        ' Goes through FillLeadersDispatcher so gStatType takes the opponent value. Setting
        ' SelectedIndex to an index the combo already has raises no change event.
        FillLeadersDispatcher()
    End Sub

    ''' <summary>
    ''' Switches the stat list to the per-game values 0 to 11 for players and teams alike, selects
    ''' the first entry and refills the current mode. The check-box pair is flipped with bLoading
    ''' off, so chkStatTotal's handler does not run LoadTotalStatSelections in turn.
    ''' </summary>
    Private Sub LoadPerGameStatSelections()
        bLoading = False
        chkStatTotal.CheckState = System.Windows.Forms.CheckState.Unchecked
        chkPerGame.CheckState = System.Windows.Forms.CheckState.Checked
        bLoading = True

        'load the per game stats selection
        gTotalsOrAverages = 0
        statTypes.Clear()
        cmbStat.DataSource = Nothing
        cmbStat.Items.Clear()
        statTypes.Add(New ValueDescriptionPair(0, "Minutes Per Game"))
        statTypes.Add(New ValueDescriptionPair(1, "Points Per Game"))
        statTypes.Add(New ValueDescriptionPair(2, "Assists Per Game"))
        statTypes.Add(New ValueDescriptionPair(3, "Rebounds Per Game"))
        statTypes.Add(New ValueDescriptionPair(4, "Blocks Per Game"))
        statTypes.Add(New ValueDescriptionPair(5, "Steals Per Game"))
        statTypes.Add(New ValueDescriptionPair(6, "FG%"))
        statTypes.Add(New ValueDescriptionPair(7, "3P%"))
        statTypes.Add(New ValueDescriptionPair(8, "FT%"))
        statTypes.Add(New ValueDescriptionPair(9, "Turnovers Per Game"))
        statTypes.Add(New ValueDescriptionPair(10, "Double Doubles"))
        statTypes.Add(New ValueDescriptionPair(11, "Triple Doubles"))

        With cmbStat
            .DisplayMember = "Description"
            .ValueMember = "Value"
            .DataSource = statTypes
        End With

        ' Index 0 is Minutes Per Game. When the index changes, the change event already refills
        ' through FillLeadersDispatcher, and the call below draws the list again whether or not an
        ' event was raised.
        cmbStat.SelectedIndex = 0
        If gPlayerOrTeam = 0 Then
            FillPlayerLeaders()
        Else : FillTeamLeaders()
        End If
    End Sub
    ''' <summary>
    ''' Same steps as LoadPerGameStatSelections, but with the totals list. In FillPlayerLeaders, the
    ''' totals branch stops listing players at the first zero value.
    ''' </summary>
    Private Sub LoadTotalStatSelections()
        bLoading = False
        chkStatTotal.CheckState = System.Windows.Forms.CheckState.Checked
        chkPerGame.CheckState = System.Windows.Forms.CheckState.Unchecked
        bLoading = True

        'load the season totals selection
        gTotalsOrAverages = 1
        statTypes.Clear()
        cmbStat.DataSource = Nothing
        cmbStat.Items.Clear()
        statTypes.Add(New ValueDescriptionPair(0, "Games"))
        statTypes.Add(New ValueDescriptionPair(1, "Points"))
        statTypes.Add(New ValueDescriptionPair(2, "Assists"))
        statTypes.Add(New ValueDescriptionPair(3, "Rebounds"))
        statTypes.Add(New ValueDescriptionPair(4, "Blocks"))
        statTypes.Add(New ValueDescriptionPair(5, "Steals"))
        statTypes.Add(New ValueDescriptionPair(6, "FG Made"))
        statTypes.Add(New ValueDescriptionPair(7, "3P Made"))
        statTypes.Add(New ValueDescriptionPair(8, "FT Made"))
        statTypes.Add(New ValueDescriptionPair(9, "Turnovers"))
        statTypes.Add(New ValueDescriptionPair(10, "Double Doubles"))
        statTypes.Add(New ValueDescriptionPair(11, "Triple Doubles"))

        With cmbStat
            .DisplayMember = "Description"
            .ValueMember = "Value"
            .DataSource = statTypes
        End With

        ' Index 0 is Games; gStatType follows only through the change event, as in
        ' LoadPerGameStatSelections.
        cmbStat.SelectedIndex = 0
        If gPlayerOrTeam = 0 Then
            FillPlayerLeaders()
        Else : FillTeamLeaders()
        End If
    End Sub

    ''' <summary>
    ''' Switches to team rankings with values 1 to 9 and sets the filters as
    ''' LoadOppTeamStatSelections_F does. Unlike that method, it calls FillTeamLeaders directly, so
    ''' gStatType is updated only through the change event raised by SelectedIndex.
    ''' </summary>
    Private Sub LoadTeamStatSelections_F()
        'load the proper checkboxes for a team stats selection
        bLoading = False
        chkIndiv.CheckState = System.Windows.Forms.CheckState.Unchecked
        chkOppTeam.CheckState = System.Windows.Forms.CheckState.Unchecked
        chkTeam.CheckState = System.Windows.Forms.CheckState.Checked
        bLoading = True

        statTypes.Clear()
        cmbStat.DataSource = Nothing
        cmbStat.Items.Clear()
        statTypes.Add(New ValueDescriptionPair(1, "Points"))
        statTypes.Add(New ValueDescriptionPair(2, "Assists"))
        statTypes.Add(New ValueDescriptionPair(3, "Rebounds"))
        statTypes.Add(New ValueDescriptionPair(4, "Blocks"))
        statTypes.Add(New ValueDescriptionPair(5, "Steals"))
        statTypes.Add(New ValueDescriptionPair(6, "FG Made"))
        statTypes.Add(New ValueDescriptionPair(7, "3P Made"))
        statTypes.Add(New ValueDescriptionPair(8, "FT Made"))
        statTypes.Add(New ValueDescriptionPair(9, "Turnovers"))

        With cmbStat
            .DisplayMember = "Description"
            .ValueMember = "Value"
            .DataSource = statTypes
        End With

        bLoading = False
        chkStatTotal.CheckState = System.Windows.Forms.CheckState.Unchecked
        chkPerGame.CheckState = System.Windows.Forms.CheckState.Checked
        chkRegSeason.CheckState = System.Windows.Forms.CheckState.Unchecked
        chkPlayoffs.CheckState = System.Windows.Forms.CheckState.Unchecked
        chkAll.Enabled = False
        chk50.Enabled = False
        chkAll.CheckState = System.Windows.Forms.CheckState.Unchecked
        chk50.CheckState = System.Windows.Forms.CheckState.Unchecked
        bLoading = True

        'setup
        gPlayerOrTeam = 1
        gTotalsOrAverages = 0
        gWhatTime = 0
        gTopLeaders = 0

        cmbStat.SelectedIndex = 0
        FillTeamLeaders()
    End Sub

    ''' <summary>
    ''' Ranks players for the current league, stat, season and filters. It works out how many ranked
    ''' slots to read (count) and has SortPlayerLeaders fill tempLeaders. It then adds a grid row
    ''' per slot with rank, name, team abbreviation and the stat in the chosen format. With
    ''' bAlwaysShow False, count stays 0, so sorting still runs but no rows are written.
    ''' </summary>
    Private Sub FillPlayerLeaders()
        'Fill the leader boards and set the top leader settings...
        Dim bPos As Boolean
        Dim num As Short
        Dim count As Integer
        Dim strOutput As String
        Dim tNum, sNum As String
        Dim upDateDgv As DataGridViewRow

        'If we're Loading the leader screen then clear the current list
        If bAlwaysShow = True Then
            dt.Clear()
            labPlayerName.Text = ""
            labPlayerTeam.Text = ""
            labPlayerInfo.Text = ""
            labStatType.Text = ""
            labPlayerStat.Text = ""
            Me.imgTeamLogo.Image = Nothing
            Me.imgPlayer.Image = Nothing

            'Get the minimum and maximums for the league selected...
            Dim iMin, iMax, iExperience As Short
            ' Id range and experience slot for the league: league 1 uses teams 1 to
            ' League.NumTeams and slot 1, and league 2 uses teams 33 to 48 and slot 2. Other
            ' leagues use eight teams from 49 and slot 3. For example, gWhatLeague 4 gives (4 - 3)
            ' * 8 + 49 = 57 to 64.
            If gWhatLeague = 1 Then
                iMin = 1
                iMax = League.NumTeams
                iExperience = 1
            ElseIf gWhatLeague = 2 Then
                iMin = 33
                iMax = 48
                iExperience = 2
            Else
                iMin = ((gWhatLeague - 3) * 8) + 49
                iMax = iMin + 7
                iExperience = 3
            End If

            'determine if we show the top leaders only or every player that qualifies
            If gTopLeaders = 1 Then
                ' In top-50 mode, 50 ranked slots are read however many players qualify.
                count = 50
            Else
                ' Otherwise, count is the number of players on a team in the league's range whose
                ' position box is checked and who pass the experience test below. PlayerList is
                ' read from 1 to Count, and free agents, with TeamID 0, are left out.
                For num = 1 To PlayerList.Count
                    With PlayerList.Item(num)
                        If .TeamID > 0 Then
                            If .TeamID >= iMin And .TeamID <= iMax Then
                                ' Position must be 1 to 5 to index chkPosition.
                                If chkPosition(.Position).CheckState = System.Windows.Forms.CheckState.Checked Then
                                    If chkAll.CheckState = System.Windows.Forms.CheckState.Checked And .GetExperience(iExperience) > 0 Or chkRookie.CheckState = System.Windows.Forms.CheckState.Checked And .GetExperience(iExperience) = 0 Then
                                        count = count + 1
                                    End If
                                End If
                            End If
                        End If
                    End With
                Next num
            End If
        End If

        'Next sort the player array
        'Passing a parameter to sort the stats that you are going to use
        If (gTotalsOrAverages = 0) Then
            ' Turns gStatType into a SortPlayerLeaders key: per-game keys such as "PPG" or "FG%"
            ' here, totals keys such as "Points" or "FGM" below. 10 and 11 give "DD" and "TD" in
            ' both modes, so double and triple doubles rank the same either way.
            If (gStatType = 0) Then
                SortPlayerLeaders("MPG")
            ElseIf (gStatType = 1) Then
                SortPlayerLeaders("PPG")
            ElseIf (gStatType = 2) Then
                SortPlayerLeaders("APG")
            ElseIf (gStatType = 3) Then
                SortPlayerLeaders("RPG")
            ElseIf (gStatType = 4) Then
                SortPlayerLeaders("BPG")
            ElseIf (gStatType = 5) Then
                SortPlayerLeaders("SPG")
            ElseIf (gStatType = 6) Then
                SortPlayerLeaders("FG%")
            ElseIf (gStatType = 7) Then
                SortPlayerLeaders("3P%")
            ElseIf (gStatType = 8) Then
                SortPlayerLeaders("FT%")
            ElseIf (gStatType = 9) Then
                SortPlayerLeaders("TOPG")
            ElseIf (gStatType = 10) Then
                SortPlayerLeaders("DD")
            ElseIf (gStatType = 11) Then
                SortPlayerLeaders("TD")
            End If
        Else
            If (gStatType = 0) Then
                SortPlayerLeaders("Games")
            ElseIf (gStatType = 1) Then
                SortPlayerLeaders("Points")
            ElseIf (gStatType = 2) Then
                SortPlayerLeaders("Assists")
            ElseIf (gStatType = 3) Then
                SortPlayerLeaders("Rebounds")
            ElseIf (gStatType = 4) Then
                SortPlayerLeaders("Blocks")
            ElseIf (gStatType = 5) Then
                SortPlayerLeaders("Steals")
            ElseIf (gStatType = 6) Then
                SortPlayerLeaders("FGM")
            ElseIf (gStatType = 7) Then
                SortPlayerLeaders("3PM")
            ElseIf (gStatType = 8) Then
                SortPlayerLeaders("FTM")
            ElseIf (gStatType = 9) Then
                SortPlayerLeaders("Turnovers")
            ElseIf (gStatType = 10) Then
                SortPlayerLeaders("DD")
            ElseIf (gStatType = 11) Then
                SortPlayerLeaders("TD")
            End If
        End If

        'Write the top players into the grid

        DummyStatsList = Nothing
        ' Points DummyStatsList at the list SortPlayerLeaders ranked from. For the regular season,
        ' that is DLeagueStatsList when gWhatLeague is 2 and CurrentStatsList otherwise; for the
        ' playoffs it is PlayoffStatsList. It is set back to Nothing once the rows are written.
        If (gWhatTime = 0) Then
            If gWhatLeague = 2 Then
                DummyStatsList = DLeagueStatsList
            Else
                DummyStatsList = CurrentStatsList
            End If
        ElseIf (gWhatTime = 1) Then
            DummyStatsList = PlayoffStatsList
        End If

        ' Rank numbers come from the slot, so slot 3 is written as "3.". A slot whose id converts
        ' to 0 adds no row.
        If (count > 0) Then
            For num = 1 To CShort(count)
                ' With Option Strict Off, the id string is converted to a Double and used as the
                ' condition, so a nonzero id counts as True.
                If CDbl(tempLeaders(num)) Then
                    strOutput = ""
                    tNum = num & "."
                    ' An active player is shown with his own team's abbreviation; an inactive one
                    ' with the abbreviation of the team given by his team's AffilID.
                    If PlayerList.Item(tempLeaders(num)).Inactive = 0 Then
                        sNum = PlayerList.Item(tempLeaders(num)).GetFirstName() & " " & _
                        PlayerList.Item(tempLeaders(num)).GetLastName() & " (" & _
                        TeamList.Item(PlayerList.Item(tempLeaders(num)).TeamID).GetTeamAbbrev & ")"
                    Else
                        sNum = PlayerList.Item(tempLeaders(num)).GetFirstName() & " " & _
                        PlayerList.Item(tempLeaders(num)).GetLastName() & " (" & _
                        TeamList.Item(TeamList.Item(PlayerList.Item(tempLeaders(num)).TeamID).AffilID).GetTeamAbbrev & ")"
                    End If

                    ' The ranked id from tempLeaders is used as the key into the chosen stats
                    ' list.
                    With DummyStatsList.Item(tempLeaders(num))
                        If gTotalsOrAverages = 0 Then
                            ' Rates use one decimal and percentages three, so a PPG of 23.46 shows
                            ' as 23.5 and an FGPct of 0.4567 as 0.457. Double and triple doubles
                            ' are shown as whole counts.
                            If (gStatType = 0) Then
                                strOutput = Format(.MPG, "0.0")
                            End If
                            If (gStatType = 1) Then
                                strOutput = Format(.PPG, "0.0")
                            End If
                            If (gStatType = 2) Then
                                strOutput = Format(.APG, "0.0")
                            End If
                            If (gStatType = 3) Then
                                strOutput = Format(.RPG, "0.0")
                            End If
                            If (gStatType = 4) Then
                                strOutput = Format(.BPG, "0.0")
                            End If
                            If (gStatType = 5) Then
                                strOutput = Format(.SPG, "0.0")
                            End If
                            If (gStatType = 6) Then
                                strOutput = Format(.FGPct, "0.000")
                            End If
                            If (gStatType = 7) Then
                                strOutput = Format(.FG3PPct, "0.000")
                            End If
                            If (gStatType = 8) Then
                                strOutput = Format(.FTPct, "0.000")
                            End If
                            If (gStatType = 9) Then
                                strOutput = Format(.TOPG, "0.0")
                            End If
                            If (gStatType = 10) Then
                                strOutput = .DoubleDoubles
                            End If
                            If (gStatType = 11) Then
                                strOutput = .TripleDoubles
                            End If
                            ' Each row goes to the end of dt, so it appears as the last grid row
                            ' and is fetched with RowCount - 1 to set its colour.
                            dt.Rows.Add(tNum, sNum, strOutput, PlayerList.Item(tempLeaders(num)).PlayerID)
                            upDateDgv = StatGrid.Rows.Item(StatGrid.RowCount - 1)

                            ' The user's team is shown in yellow. A user whose TeamID is 0 gets no
                            ' highlight, nor does the Commissioner's Office (UserLoaded 0), which has
                            ' no entry in NonPlayerList.
                            If UserLoaded > 0 AndAlso (PlayerList.Item(tempLeaders(num)).TeamID = NonPlayerList.Item(UserLoaded).TeamID) Then
                                If (NonPlayerList.Item(UserLoaded).TeamID > 0) Then
                                    upDateDgv.DefaultCellStyle.ForeColor = Color.Yellow
                                Else
                                    upDateDgv.DefaultCellStyle.ForeColor = Color.White
                                End If

                            Else
                                upDateDgv.DefaultCellStyle.ForeColor = Color.White
                            End If
                        Else
                            ' Totals are raw counts; rebounds add offensive and defensive
                            ' rebounds, so 120 + 310 gives 430.
                            If (gStatType = 0) Then
                                strOutput = .G
                            End If
                            If (gStatType = 1) Then
                                strOutput = .Points
                            End If
                            If (gStatType = 2) Then
                                strOutput = .Assists
                            End If
                            If (gStatType = 3) Then
                                strOutput = .ORebs + .DRebs
                            End If
                            If (gStatType = 4) Then
                                strOutput = .Blocks
                            End If
                            If (gStatType = 5) Then
                                strOutput = .Steals
                            End If
                            If (gStatType = 6) Then
                                strOutput = .FGM
                            End If
                            If (gStatType = 7) Then
                                strOutput = .FG3PM
                            End If
                            If (gStatType = 8) Then
                                strOutput = .FTM
                            End If
                            If (gStatType = 9) Then
                                strOutput = .Turnovers
                            End If
                            If (gStatType = 10) Then
                                strOutput = .DoubleDoubles
                            End If
                            If (gStatType = 11) Then
                                strOutput = .TripleDoubles
                            End If
                            ' The totals list stops at the first player whose value is zero or
                            ' less. A blank row carrying that player's id is added, and num is set
                            ' to count so the loop ends. With count 50 and a zero at rank 12,
                            ' ranks 1 to 11 show, then the blank row. strOutput is compared as a
                            ' number here, which Option Strict Off allows.
                            If (strOutput <= 0) Then
                                dt.Rows.Add(" ", " ", " ", PlayerList.Item(tempLeaders(num)).PlayerID)
                                If (num = 1) Then
                                    bPos = True
                                End If
                                num = count
                            Else
                                dt.Rows.Add(tNum, sNum, strOutput, PlayerList.Item(tempLeaders(num)).PlayerID)
                                upDateDgv = StatGrid.Rows.Item(StatGrid.RowCount - 1)
                                If UserLoaded > 0 AndAlso (PlayerList.Item(tempLeaders(num)).TeamID = NonPlayerList.Item(UserLoaded).TeamID) Then
                                    If (NonPlayerList.Item(UserLoaded).TeamID > 0) Then
                                        upDateDgv.DefaultCellStyle.ForeColor = Color.Yellow
                                    Else
                                        upDateDgv.DefaultCellStyle.ForeColor = Color.White
                                    End If
                                Else
                                    upDateDgv.DefaultCellStyle.ForeColor = Color.White

                                End If
                            End If
                        End If
                    End With
                ElseIf num = 1 Then
                    bPos = True
                End If
            Next
        End If

        'Set the stats reference back to nothing
        DummyStatsList = Nothing
        ' DummyStatsList is released first. fillPlayerInfo(0) then fills the side panel from the
        ' first row, if there is one, and the team frame is hidden for the player view.
        fillPlayerInfo(0)
        fraTeam.Visible = False
    End Sub


    ''' <summary>
    ''' Ranks the teams of the selected league by gStatType, using totals or per-game values from
    ''' TeamStatsList. SortTeamLeaders fills tempLeaders, then up to iMax slots are turned into rows
    ''' with team name and value, and the pid column holds the TeamID.
    ''' </summary>
    Private Sub FillTeamLeaders()
        'Fill the leader boards for the teams of the selected league
        Dim bPos As Boolean
        Dim num As Short
        Dim tNum, sNum, iRank As String

        dt.Clear()
        labTeamName.Text = ""
        labTeamStatType.Text = ""
        labTeamStat.Text = ""
        Me.imgTeamLogo2.Image = Nothing

        'Get the number of teams for the league selected...
        Dim iMax As Integer
        ' iMax is the number of slots to read: League.NumTeams for league 1, 16 for the ids 33 to
        ' 48, and 8 for an eight-team block. These are the same ranges SortTeamLeaders searches.
        If gWhatLeague = 1 Then
            iMax = League.NumTeams
        ElseIf gWhatLeague = 2 Then
            iMax = 16
        Else
            iMax = 8
        End If

        'Next sort the teams
        'Passing a parameter to sort the stats that you are going to use
        If gTotalsOrAverages = 0 Then
            ' Team keys cover 1 to 9 and opponent keys 13 to 21, per game here and totals below; a
            ' value outside those ranges calls no sort.
            If gStatType = 1 Then
                SortTeamLeaders("PPG")
            ElseIf gStatType = 2 Then
                SortTeamLeaders("APG")
            ElseIf gStatType = 3 Then
                SortTeamLeaders("RPG")
            ElseIf gStatType = 4 Then
                SortTeamLeaders("BPG")
            ElseIf gStatType = 5 Then
                SortTeamLeaders("SPG")
            ElseIf gStatType = 6 Then
                SortTeamLeaders("FG%")
            ElseIf gStatType = 7 Then
                SortTeamLeaders("3P%")
            ElseIf gStatType = 8 Then
                SortTeamLeaders("FT%")
            ElseIf gStatType = 9 Then
                SortTeamLeaders("TOPG")
            ElseIf gStatType = 13 Then
                SortTeamLeaders("OppPPG")
            ElseIf gStatType = 14 Then
                SortTeamLeaders("OppAPG")
            ElseIf gStatType = 15 Then
                SortTeamLeaders("OppRPG")
            ElseIf gStatType = 16 Then
                SortTeamLeaders("OppBPG")
            ElseIf gStatType = 17 Then
                SortTeamLeaders("OppSPG")
            ElseIf gStatType = 18 Then
                SortTeamLeaders("OppFG%")
            ElseIf gStatType = 19 Then
                SortTeamLeaders("Opp3P%")
            ElseIf gStatType = 20 Then
                SortTeamLeaders("OppFT%")
            ElseIf gStatType = 21 Then
                SortTeamLeaders("OppTOPG")
            End If
        Else
            If gStatType = 1 Then
                SortTeamLeaders("Points")
            ElseIf gStatType = 2 Then
                SortTeamLeaders("Assists")
            ElseIf gStatType = 3 Then
                SortTeamLeaders("Rebounds")
            ElseIf gStatType = 4 Then
                SortTeamLeaders("Blocks")
            ElseIf gStatType = 5 Then
                SortTeamLeaders("Steals")
            ElseIf gStatType = 6 Then
                SortTeamLeaders("FGM")
            ElseIf gStatType = 7 Then
                SortTeamLeaders("3PM")
            ElseIf gStatType = 8 Then
                SortTeamLeaders("FTM")
            ElseIf gStatType = 9 Then
                SortTeamLeaders("Turnovers")
            ElseIf gStatType = 13 Then
                SortTeamLeaders("OppPoints")
            ElseIf gStatType = 14 Then
                SortTeamLeaders("OppAssists")
            ElseIf gStatType = 15 Then
                SortTeamLeaders("OppRebounds")
            ElseIf gStatType = 16 Then
                SortTeamLeaders("OppBlocks")
            ElseIf gStatType = 17 Then
                SortTeamLeaders("OppSteals")
            ElseIf gStatType = 18 Then
                SortTeamLeaders("OppFGM")
            ElseIf gStatType = 19 Then
                SortTeamLeaders("Opp3PM")
            ElseIf gStatType = 20 Then
                SortTeamLeaders("OppFTM")
            ElseIf gStatType = 21 Then
                SortTeamLeaders("OppTurnovers")
            End If
        End If

        'Write the top teams into the grid
        If gStatType > 0 AndAlso iMax > 0 Then
            ' gStatType 0 writes no rows. The loop reads slots 1 to iMax. SortTeamLeaders sets
            ' each slot up to TeamList.Count to "0" before placing the ranked teams, so teams left
            ' out of the ranking leave "0" slots that are skipped.
            For num = 1 To CShort(iMax)
                ' Example: in a league of 16 where 14 teams have played, slots 1 to 14 hold
                ' TeamIDs. Slots 15 and 16 stay "0", fail the CDbl test and add no row.
                If tempLeaders(num) <> "" Then
                    If CDbl(tempLeaders(num)) Then
                        iRank = ""
                        tNum = num & "."
                        sNum = TeamList.Item(tempLeaders(num)).GetTeamName
                        If gTotalsOrAverages = 0 Then
                            Dim TeamGames As Short
                            ' Games are wins plus losses, and per-game values divide the season
                            ' total by that number, so 2,300 points over 25 games shows as 92.0.
                            ' SortTeamLeaders ranked only teams with at least one game.
                            TeamGames = TeamList.Item(tempLeaders(num)).Wins + TeamList.Item(tempLeaders(num)).Losses
                            If (gStatType = 1) Then
                                iRank = Format(TeamStatsList.Item(tempLeaders(num)).TeamPoints / TeamGames, "0.0")
                            End If
                            If (gStatType = 2) Then
                                iRank = Format(TeamStatsList.Item(tempLeaders(num)).TeamAssists / TeamGames, "0.0")
                            End If
                            If (gStatType = 3) Then
                                iRank = Format(TeamStatsList.Item(tempLeaders(num)).TeamRebounds / TeamGames, "0.0")
                            End If
                            If (gStatType = 4) Then
                                iRank = Format(TeamStatsList.Item(tempLeaders(num)).TeamBlocks / TeamGames, "0.0")
                            End If
                            If (gStatType = 5) Then
                                iRank = Format(TeamStatsList.Item(tempLeaders(num)).TeamSteals / TeamGames, "0.0")
                            End If
                            If (gStatType = 6) Then
                                ' A percentage is made over attempts and shown with three
                                ' decimals; with no attempts, the text .000 is shown instead of
                                ' dividing by zero.
                                If TeamStatsList.Item(tempLeaders(num)).TeamFGA > 0 Then
                                    iRank = Format(TeamStatsList.Item(tempLeaders(num)).TeamFGM / TeamStatsList.Item(tempLeaders(num)).TeamFGA, "0.000")
                                Else
                                    iRank = ".000"
                                End If
                            End If
                            If (gStatType = 7) Then
                                If TeamStatsList.Item(tempLeaders(num)).TeamFG3PA > 0 Then
                                    iRank = Format(TeamStatsList.Item(tempLeaders(num)).TeamFG3PM / TeamStatsList.Item(tempLeaders(num)).TeamFG3PA, "0.000")
                                Else
                                    iRank = ".000"
                                End If
                            End If
                            If (gStatType = 8) Then
                                If TeamStatsList.Item(tempLeaders(num)).TeamFTA > 0 Then
                                    iRank = Format(TeamStatsList.Item(tempLeaders(num)).TeamFTM / TeamStatsList.Item(tempLeaders(num)).TeamFTA, "0.000")
                                Else
                                    iRank = ".000"
                                End If
                            End If
                            If (gStatType = 9) Then
                                iRank = Format(TeamStatsList.Item(tempLeaders(num)).TeamTurnovers / TeamGames, "0.0")
                            End If

                            ' Opponent values use the Opponent fields of the same TeamStatsList
                            ' record, divided by the team's own games.
                            If (gStatType = 13) Then
                                iRank = Format(TeamStatsList.Item(tempLeaders(num)).OpponentPoints / TeamGames, "0.0")
                            End If
                            If (gStatType = 14) Then
                                iRank = Format(TeamStatsList.Item(tempLeaders(num)).OpponentAssists / TeamGames, "0.0")
                            End If
                            If (gStatType = 15) Then
                                iRank = Format(TeamStatsList.Item(tempLeaders(num)).OpponentRebounds / TeamGames, "0.0")
                            End If
                            If (gStatType = 16) Then
                                iRank = Format(TeamStatsList.Item(tempLeaders(num)).OpponentBlocks / TeamGames, "0.0")
                            End If
                            If (gStatType = 17) Then
                                iRank = Format(TeamStatsList.Item(tempLeaders(num)).OpponentSteals / TeamGames, "0.0")
                            End If
                            If (gStatType = 18) Then
                                iRank = Format(TeamStatsList.Item(tempLeaders(num)).OpponentFGM / TeamStatsList.Item(tempLeaders(num)).OpponentFGA, "0.000")
                            End If
                            If (gStatType = 19) Then
                                iRank = Format(TeamStatsList.Item(tempLeaders(num)).OpponentFG3PM / TeamStatsList.Item(tempLeaders(num)).OpponentFG3PA, "0.000")
                            End If
                            If (gStatType = 20) Then
                                iRank = Format(TeamStatsList.Item(tempLeaders(num)).OpponentFTM / TeamStatsList.Item(tempLeaders(num)).OpponentFTA, "0.000")
                            End If
                            If (gStatType = 21) Then
                                iRank = Format(TeamStatsList.Item(tempLeaders(num)).OpponentTurnovers / TeamGames, "0.0")
                            End If
                            ' pid holds the TeamID, which fillPlayerInfo uses to look up the team.
                            dt.Rows.Add(tNum, sNum, iRank, TeamList.Item(tempLeaders(num)).TeamID)
                        Else
                            ' Totals are shown as stored counts, with no division.
                            If (gStatType = 1) Then
                                iRank = TeamStatsList.Item(tempLeaders(num)).TeamPoints
                            End If
                            If (gStatType = 2) Then
                                iRank = TeamStatsList.Item(tempLeaders(num)).TeamAssists
                            End If
                            If (gStatType = 3) Then
                                iRank = TeamStatsList.Item(tempLeaders(num)).TeamRebounds
                            End If
                            If (gStatType = 4) Then
                                iRank = TeamStatsList.Item(tempLeaders(num)).TeamBlocks
                            End If
                            If (gStatType = 5) Then
                                iRank = TeamStatsList.Item(tempLeaders(num)).TeamSteals
                            End If
                            If (gStatType = 6) Then
                                iRank = TeamStatsList.Item(tempLeaders(num)).TeamFGM
                            End If
                            If (gStatType = 7) Then
                                iRank = TeamStatsList.Item(tempLeaders(num)).TeamFG3PM
                            End If
                            If (gStatType = 8) Then
                                iRank = TeamStatsList.Item(tempLeaders(num)).TeamFTM
                            End If
                            If (gStatType = 9) Then
                                iRank = TeamStatsList.Item(tempLeaders(num)).TeamTurnovers
                            End If

                            If (gStatType = 13) Then
                                iRank = TeamStatsList.Item(tempLeaders(num)).OpponentPoints
                            End If
                            If (gStatType = 14) Then
                                iRank = TeamStatsList.Item(tempLeaders(num)).OpponentAssists
                            End If
                            If (gStatType = 15) Then
                                iRank = TeamStatsList.Item(tempLeaders(num)).OpponentRebounds
                            End If
                            If (gStatType = 16) Then
                                iRank = TeamStatsList.Item(tempLeaders(num)).OpponentBlocks
                            End If
                            If (gStatType = 17) Then
                                iRank = TeamStatsList.Item(tempLeaders(num)).OpponentSteals
                            End If
                            If (gStatType = 18) Then
                                iRank = TeamStatsList.Item(tempLeaders(num)).OpponentFGM
                            End If
                            If (gStatType = 19) Then
                                iRank = TeamStatsList.Item(tempLeaders(num)).OpponentFG3PM
                            End If
                            If (gStatType = 20) Then
                                iRank = TeamStatsList.Item(tempLeaders(num)).OpponentFTM
                            End If
                            If (gStatType = 21) Then
                                iRank = TeamStatsList.Item(tempLeaders(num)).OpponentTurnovers
                            End If

                            dt.Rows.Add(tNum, sNum, iRank, TeamList.Item(tempLeaders(num)).TeamID)
                        End If
                        If num = 1 Then
                            bPos = True
                        End If
                    End If
                End If
            Next
        End If

        ' The side panel is filled from row 0, and the team frame is shown for the team view.
        fillPlayerInfo(0)
        fraTeam.Visible = True
    End Sub
    ''' <summary>
    ''' Ranks players in the current league for the key sType and writes their ids to tempLeaders,
    ''' highest value first. Players are filtered by league group, position box, rookie boxes and
    ''' games played. Each remaining player is added to a clsSortedList with the id and a formatted
    ''' value, and some keys add a further minimum. sType is matched against the fixed key strings
    ''' FillPlayerLeaders passes.
    ''' </summary>
    Public Sub SortPlayerLeaders(ByRef sType As String)
        Dim i2 As Short
        Dim num1, teamlength As Integer
        Dim num2 As Short
        Dim iWhatTeams, iPositions As Short
        Dim players As New clsSortedList

        'Clear the array before starting.
        Array.Clear(tempLeaders, 0, tempLeaders.Length)

        players.Clear()

        num1 = 1
        ' num2 is the PlayerList index and is also used to index the stats lists, so those lists
        ' are read in step with PlayerList.
        For num2 = 1 To PlayerList.Count
            'First decide which stats to use to populate the leaders

            If (PlayerList.Item(num2).TeamID <> 0) Then 'Skip Free Agents
                ' Players are grouped by TeamID. An active player on teams 1 to 32 is group 1, a
                ' player on 33 to 48 is group 2, and anyone above 48 is group 3. An inactive
                ' player on teams 1 to 32 falls to the second test and is grouped with league 2.
                If (PlayerList.Item(num2).TeamID <= 32) And (PlayerList.Item(num2).Inactive = False) Then  'Use only current teams
                    iWhatTeams = 1
                    iPositions = 1
                    teamlength = 1
                ElseIf PlayerList.Item(num2).TeamID <= 48 Then
                    iWhatTeams = 2
                    iPositions = 2
                    teamlength = 1
                Else
                    iWhatTeams = 3
                    ' For group 3, the value compared with gWhatLeague is GetEuroDivision(TeamID)
                    ' - 9, so a division of 12 matches gWhatLeague 3. Experience is read from slot
                    ' 2.
                    iPositions = GetEuroDivision(PlayerList.Item(num2).TeamID) - 9
                    teamlength = 2
                End If


                'the person we are examining is what we want to see.
                If gWhatLeague = iPositions Then
                    ' A player whose position box is unchecked is skipped. Next comes the
                    ' experience test: with chkNonrookie unchecked, a player with experience above
                    ' 0 is skipped, and with chkRookie unchecked, a player with 0 experience is
                    ' skipped. Those two branches are empty, and only the Else ranks the player.
                    If chkPosition(PlayerList.Item(num2).Position).CheckState <> System.Windows.Forms.CheckState.Unchecked Then
                        'If we are not using veterans, and the player is a veteran, then skip them..
                        If ((chkNonrookie.CheckState = CheckState.Unchecked) And (PlayerList.Item(num2).GetExperience(teamlength) > 0)) Then
                            'or if we are not using rookies and the player is a rookie then skip them too.
                        ElseIf ((chkRookie.CheckState = CheckState.Unchecked) And (PlayerList.Item(num2).GetExperience(teamlength) = 0)) Then

                        Else
                            ' Players with no games in the list being checked are skipped by
                            ' jumping to NextPlayer. For the regular season, groups 1 and 3 check
                            ' CurrentStatsList and group 2 checks DLeagueStatsList; the playoffs
                            ' check PlayoffStatsList.
                            If (gWhatTime = 0) Then
                                If (iWhatTeams = 1) Or (iWhatTeams = 3) Then
                                    If (CurrentStatsList.Item(num2).G <> 0) Then  'Don't process if G == 0
                                    Else
                                        GoTo NextPlayer
                                    End If
                                Else
                                    If (DLeagueStatsList.Item(num2).G = 0) Then 'don't process if G == 0
                                        GoTo NextPlayer
                                    End If
                                End If
                            ElseIf (gWhatTime = 1) Then
                                If (PlayoffStatsList.Item(num2).G = 0) Then
                                    GoTo NextPlayer
                                End If
                            End If

                            'Need to reset the dummystatslist here
                            DummyStatsList = Nothing
                            ' Same list choice as FillPlayerLeaders, so the values sorted here are
                            ' the ones shown there.
                            If (gWhatTime = 0) Then
                                If gWhatLeague = 2 Then
                                    DummyStatsList = DLeagueStatsList
                                Else
                                    DummyStatsList = CurrentStatsList
                                End If
                            ElseIf (gWhatTime = 1) Then
                                DummyStatsList = PlayoffStatsList
                            End If


                            ' Each value is zero-padded to a fixed width so that values compared
                            ' as text keep numeric order: 95 points becomes 0095 and sorts below
                            ' 0120. The width differs by key, four digits for points and three for
                            ' blocks.
                            With DummyStatsList.Item(num2)
                                'Adds name and stat value to the correct variables
                                If sType = "Games" Then
                                    players.Add(.PlayerID, Format(.G, "00"))
                                ElseIf sType = "Points" Then
                                    players.Add(.PlayerID, Format(.Points, "0000"))
                                ElseIf sType = "Assists" Then
                                    players.Add(.PlayerID, Format(.Assists, "0000"))
                                ElseIf sType = "Rebounds" Then
                                    players.Add(.PlayerID, Format(.ORebs + .DRebs, "0000"))
                                ElseIf sType = "Blocks" Then
                                    players.Add(.PlayerID, Format(.Blocks, "000"))
                                ElseIf sType = "Steals" Then
                                    players.Add(.PlayerID, Format(.Steals, "000"))
                                ElseIf sType = "FGM" Then
                                    players.Add(.PlayerID, Format(.FGM, "000"))
                                ElseIf sType = "3PM" Then
                                    players.Add(.PlayerID, Format(.FG3PM, "000"))
                                ElseIf sType = "FTM" Then
                                    players.Add(.PlayerID, Format(.FTM, "000"))
                                ElseIf sType = "Turnovers" Then
                                    ' Turnover totals only include players averaging more than 10
                                    ' minutes.
                                    If (.MPG > 10) Then
                                        players.Add(.PlayerID, Format(.Turnovers, "000"))
                                    End If
                                ElseIf sType = "DD" Then
                                    'get leaders only if num of doubles is at least 1
                                    If .DoubleDoubles > 0 Then
                                        players.Add(.PlayerID, Format(.DoubleDoubles, "00"))
                                    End If
                                ElseIf sType = "TD" Then
                                    'get leaders only if num of triples is at least 1
                                    If .TripleDoubles > 0 Then
                                        players.Add(.PlayerID, Format(.TripleDoubles, "00"))
                                    End If
                                ElseIf sType = "MPG" Then
                                    players.Add(.PlayerID, Format(.MPG, "00.0"))
                                ElseIf sType = "PPG" Then
                                    players.Add(.PlayerID, Format(.PPG, "00.0"))
                                ElseIf sType = "APG" Then
                                    players.Add(.PlayerID, Format(.APG, "00.0"))
                                ElseIf sType = "RPG" Then
                                    players.Add(.PlayerID, Format(.RPG, "00.0"))
                                ElseIf sType = "BPG" Then
                                    players.Add(.PlayerID, Format(.BPG, "00.0"))
                                ElseIf sType = "SPG" Then
                                    players.Add(.PlayerID, Format(.SPG, "00.0"))
                                ElseIf sType = "FG%" Then
                                    'at least 4 made shot per game
                                    If .FGM > 4 * (TeamList.Item(CStr(PlayerList.Item(num2).TeamID)).Wins + TeamList.Item(CStr(PlayerList.Item(num2).TeamID)).Losses) Then
                                        ' Games here are the player's team wins plus losses. A
                                        ' 10-5 team has 15 games, so FGM must exceed 60; the 3P%
                                        ' test below needs more than 15 threes and the FT% test
                                        ' more than 30 free throws.
                                        players.Add(.PlayerID, Format(.FGPct, "0.000"))
                                    End If
                                ElseIf sType = "3P%" Then
                                    'at least 1 made three per game
                                    If .FG3PM > (TeamList.Item(CStr(PlayerList.Item(num2).TeamID)).Wins + TeamList.Item(CStr(PlayerList.Item(num2).TeamID)).Losses) Then
                                        players.Add(.PlayerID, Format(.FG3PPct, "0.000"))
                                    End If
                                ElseIf sType = "FT%" Then
                                    'at least 2 made shots per game
                                    If .FTM > 2 * (TeamList.Item(CStr(PlayerList.Item(num2).TeamID)).Wins + TeamList.Item(CStr(PlayerList.Item(num2).TeamID)).Losses) Then
                                        players.Add(.PlayerID, Format(.FTPct, "0.000"))
                                    End If
                                ElseIf sType = "TOPG" Then
                                    ' As with total turnovers, only players above 10 minutes per
                                    ' game are ranked.
                                    If (.MPG > 10) Then
                                        players.Add(.PlayerID, Format(.TOPG, "00.0"))
                                    End If

                                End If

                            End With
                            num1 = num1 + 1
                        End If
                    End If
                End If
            End If
' Target of the GoTo jumps above; it sits just before Next, so skipped players go straight to the
' next index.
NextPlayer:
        Next

        ' DummyStatsList is module-level state shared with FillPlayerLeaders, which sets it again
        ' before reading.
        DummyStatsList = Nothing    'Drop the reference to the stats


        'Sort the list, then read it from high to low
        System.Windows.Forms.Application.DoEvents()
        ' DoEvents just above lets the window process pending messages before sorting. After Sort,
        ' the list is read from its last item back, so the last item becomes slot 1.
        players.Sort()

        ' i2 starts at the item count, the highest-ranked position.
        i2 = players.Count

        ' Fills slots 1 to 6000, the upper bound of tempLeaders, stepping i2 down by one per slot.
        For num2 = 1 To 6000
            tempLeaders(num2) = players.Item(i2)
            i2 = i2 - 1
        Next

    End Sub

    ''' <summary>
    ''' Ranks the teams of the selected league for sType and writes their TeamIDs to tempLeaders,
    ''' with the direction chosen by gStatType. Teams with no games are left out, and per-game keys
    ''' divide by wins plus losses.
    ''' </summary>
    Public Sub SortTeamLeaders(ByRef sType As String)
        ' Sorts the teams of the selected league by the given stat
        Dim i2 As Short
        Dim num1 As Integer
        Dim num2 As Integer
        Dim min As Short
        Dim max As Short
        Dim iNumberOfGames As Short
        Dim sTeams As New clsSortedList


        'Find out which teams to sort
        If gWhatLeague = 1 Then
            ' Same id ranges as FillPlayerLeaders: league 2 is 33 to 48, and league 6 is (6 - 3) *
            ' 8 + 49 = 73 to 80.
            min = 1
            max = League.NumTeams
        ElseIf gWhatLeague = 2 Then
            min = 33
            max = 48
        Else
            min = (gWhatLeague - 3) * 8 + 49
            max = min + 7
        End If

        Array.Clear(tempLeaders, 0, tempLeaders.Length)

        sTeams.Clear()
        num1 = 1
        For i2 = min To max
            ' A team that has not played is not added, which also keeps the per-game divisions
            ' away from zero.
            iNumberOfGames = TeamList.Item(i2).Wins + TeamList.Item(i2).Losses
            If iNumberOfGames <> 0 Then
                'Adds name and stat value to the correct variables
                With TeamStatsList.Item(i2)
                    If sType = "PPG" Then
                        ' Points per game use a three-digit whole part so that 105.3 and 098.7
                        ' keep the same width; other per-game keys use two digits.
                        sTeams.Add(.TeamID, Format(CDbl(.TeamPoints / iNumberOfGames), "000.0"))
                    ElseIf sType = "APG" Then
                        sTeams.Add(.TeamID, Format(CDbl(.TeamAssists / iNumberOfGames), "00.0"))
                    ElseIf sType = "RPG" Then
                        sTeams.Add(.TeamID, Format(CDbl(.TeamRebounds / iNumberOfGames), "00.0"))
                    ElseIf sType = "BPG" Then
                        sTeams.Add(.TeamID, Format(CDbl(.TeamBlocks / iNumberOfGames), "00.0"))
                    ElseIf sType = "SPG" Then
                        sTeams.Add(.TeamID, Format(CDbl(.TeamSteals / iNumberOfGames), "00.0"))
                    ElseIf sType = "FG%" Then
                        ' With no attempts, the team is added with 0, which places it at the low
                        ' end.
                        If .TeamFGA > 0 Then
                            sTeams.Add(.TeamID, Format(CDbl(.TeamFGM / .TeamFGA), "0.000"))
                        Else
                            sTeams.Add(.TeamID, 0)
                        End If
                    ElseIf sType = "3P%" Then
                        If .TeamFG3PA > 0 Then
                            sTeams.Add(.TeamID, Format(CDbl(.TeamFG3PM / .TeamFG3PA), "0.000"))
                        Else
                            sTeams.Add(.TeamID, 0)
                        End If
                    ElseIf sType = "FT%" Then
                        If .TeamFTA > 0 Then
                            sTeams.Add(.TeamID, Format(CDbl(.TeamFTM / .TeamFTA), "0.000"))
                        Else
                            sTeams.Add(.TeamID, 0)
                        End If
                    ElseIf sType = "TOPG" Then
                        sTeams.Add(.TeamID, Format(CDbl(.TeamTurnovers / iNumberOfGames), "00.0"))
                    ElseIf sType = "OppPPG" Then
                        sTeams.Add(.TeamID, Format(CDbl(.OpponentPoints / iNumberOfGames), "000.0"))
                    ElseIf sType = "OppAPG" Then
                        sTeams.Add(.TeamID, Format(CDbl(.OpponentAssists / iNumberOfGames), "00.0"))
                    ElseIf sType = "OppRPG" Then
                        sTeams.Add(.TeamID, Format(CDbl(.OpponentRebounds / iNumberOfGames), "00.0"))
                    ElseIf sType = "OppBPG" Then
                        sTeams.Add(.TeamID, Format(CDbl(.OpponentBlocks / iNumberOfGames), "00.0"))
                    ElseIf sType = "OppSPG" Then
                        sTeams.Add(.TeamID, Format(CDbl(.OpponentSteals / iNumberOfGames), "00.0"))
                    ElseIf sType = "OppFG%" Then
                        sTeams.Add(.TeamID, Format(CDbl(.OpponentFGM / .OpponentFGA), "0.000"))
                    ElseIf sType = "Opp3P%" Then
                        sTeams.Add(.TeamID, Format(CDbl(.OpponentFG3PM / .OpponentFG3PA), "0.000"))
                    ElseIf sType = "OppFT%" Then
                        sTeams.Add(.TeamID, Format(CDbl(.OpponentFTM / .OpponentFTA), "0.000"))
                    ElseIf sType = "OppTOPG" Then
                        sTeams.Add(.TeamID, Format(CDbl(.OpponentTurnovers / iNumberOfGames), "00.0"))
                    ElseIf sType = "Points" Then
                        ' Totals are padded to five digits so that values compared as text keep
                        ' numeric order.
                        sTeams.Add(.TeamID, Format(.TeamPoints, "00000"))
                    ElseIf sType = "Assists" Then
                        sTeams.Add(.TeamID, Format(.TeamAssists, "00000"))
                    ElseIf sType = "Rebounds" Then
                        sTeams.Add(.TeamID, Format(.TeamRebounds, "00000"))
                    ElseIf sType = "Blocks" Then
                        sTeams.Add(.TeamID, Format(.TeamBlocks, "00000"))
                    ElseIf sType = "Steals" Then
                        sTeams.Add(.TeamID, Format(.TeamSteals, "00000"))
                    ElseIf sType = "FGM" Then
                        sTeams.Add(.TeamID, Format(.TeamFGM, "00000"))
                    ElseIf sType = "3PM" Then
                        sTeams.Add(.TeamID, Format(.TeamFG3PM, "00000"))
                    ElseIf sType = "FTM" Then
                        sTeams.Add(.TeamID, Format(.TeamFTM, "00000"))
                    ElseIf sType = "Turnovers" Then
                        sTeams.Add(.TeamID, Format(.TeamTurnovers, "00000"))
                    ElseIf sType = "OppPoints" Then
                        sTeams.Add(.TeamID, Format(.OpponentPoints, "00000"))
                    ElseIf sType = "OppAssists" Then
                        sTeams.Add(.TeamID, Format(.OpponentAssists, "00000"))
                    ElseIf sType = "OppRebounds" Then
                        sTeams.Add(.TeamID, Format(.OpponentRebounds, "00000"))
                    ElseIf sType = "OppBlocks" Then
                        sTeams.Add(.TeamID, Format(.OpponentBlocks, "00000"))
                    ElseIf sType = "OppSteals" Then
                        sTeams.Add(.TeamID, Format(.OpponentSteals, "00000"))
                    ElseIf sType = "OppFGM" Then
                        sTeams.Add(.TeamID, Format(.OpponentFGM, "00000"))
                    ElseIf sType = "Opp3PM" Then
                        sTeams.Add(.TeamID, Format(.OpponentFG3PM, "00000"))
                    ElseIf sType = "OppFTM" Then
                        sTeams.Add(.TeamID, Format(.OpponentFTM, "00000"))
                    ElseIf sType = "OppTurnovers" Then
                        sTeams.Add(.TeamID, Format(.OpponentTurnovers, "00000"))
                    End If
                End With
                num1 = num1 + 1
            End If
        Next

        ' Pending window messages are processed before the sort.
        System.Windows.Forms.Application.DoEvents()
        sTeams.Sort()

        'by default they equal 0 for every team
        For num2 = 1 To TeamList.Count
            ' Slots 1 to TeamList.Count start as "0", so slots past the ranked teams read as empty
            ' in FillTeamLeaders.
            tempLeaders(num2) = CStr(0)
        Next

        'place the data needed
        If gStatType >= 9 And Not (gStatType = 21) Then
            'lowest value first
            i2 = 1
            ' For gStatType 9 and 13 to 20 (turnovers, and opponent stats other than turnovers),
            ' the first sorted item, the lowest, goes to slot 1. For example, the fewest opponent
            ' points per game ranks first.
            For num2 = 1 To sTeams.Count
                tempLeaders(num2) = sTeams.Item(i2)
                i2 = i2 + 1
            Next
        Else
            'highest value first
            i2 = sTeams.Count
            ' For 1 to 8 and 21, the last sorted item goes first, so the most points, or the most
            ' opponent turnovers, ranks first.
            For num2 = 1 To sTeams.Count
                tempLeaders(num2) = sTeams.Item(i2)
                i2 = i2 - 1
            Next

        End If
    End Sub

    ''' <summary>
    ''' Opens the player card for a double-clicked player row. RowIndex -1 is the header row, team
    ''' rows are ignored, and a pid of 0 or less opens nothing. The card form's txtPID is set before
    ''' FormatCard and ShowCard are called on it.
    ''' </summary>
    Private Sub StatGrid_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles StatGrid.CellDoubleClick
        If e.RowIndex > -1 Then
            If gPlayerOrTeam = 0 Then
                If StatGrid.Item(3, e.RowIndex).Value > 0 Then
                    frmPlayerCard.txtPID.Text = StatGrid.Item(3, e.RowIndex).Value
                    frmPlayerCard.Visible = False
                    frmPlayerCard.FormatCard()
                    frmPlayerCard.ShowCard(0, False)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Keeps the side panel in step with the current row; the RowCount check keeps it from reading
    ''' rows of an empty grid.
    ''' </summary>
    Private Sub StatGrid_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles StatGrid.SelectionChanged
        If StatGrid.RowCount > 0 Then
            fillPlayerInfo(CShort(StatGrid.CurrentRow.Index))
        End If
    End Sub

    ''' <summary>
    ''' Fills the side panel for row iRow from the pid in hidden column 3. For players it shows
    ''' photo, team logo, stat name, value, name, city, jersey number and position; for teams it
    ''' shows logo, stat name, value and city. Nothing happens on an empty grid, and a pid of 0 or
    ''' less blanks the panel.
    ''' </summary>
    Private Sub fillPlayerInfo(ByVal iRow As Short)
        Dim id As Short
        If StatGrid.RowCount > 0 Then
            If gPlayerOrTeam = 0 Then
                ' The pid cell is converted to Short implicitly under Option Strict Off.
                id = StatGrid.Item(3, iRow).Value
                If (id > 0) Then
                    ' The photo is loaded only when its file exists, as with the logo. The images
                    ' shown before are disposed once they have been replaced.
                    Dim oldPhoto As Image = Me.imgPlayer.Image
                    Dim oldLogo As Image = Me.imgTeamLogo.Image
                    ' Photo and logo paths join the folder from League.GetPhotoPath or
                    ' League.GetLogoPath with the file name stored on the player or team.
                    If (fileExists(League.GetPhotoPath() & PlayerList.Item(id).GetPhoto) = True) Then
                        Me.imgPlayer.Image =
                                 Drawing.Image.FromFile(League.GetPhotoPath() & PlayerList.Item(id).GetPhoto)
                    Else
                        Me.imgPlayer.Image = Nothing
                    End If
                    If (fileExists(League.GetLogoPath() & TeamList.Item(PlayerList.Item(id).TeamID).GetLogoPath) = True) Then
                        Me.imgTeamLogo.Image =
                                Drawing.Image.FromFile(League.GetLogoPath() & TeamList.Item(PlayerList.Item(id).TeamID).GetLogoPath)
                    Else
                        Me.imgTeamLogo.Image = Nothing
                    End If
                    If oldPhoto IsNot Nothing Then oldPhoto.Dispose()
                    If oldLogo IsNot Nothing Then oldLogo.Dispose()
                    ' The stat name follows gStatType and gTotalsOrAverages with the same
                    ' numbering as the grid, so it names the value shown in labPlayerStat.
                    If gTotalsOrAverages = 0 Then
                        If gStatType = 0 Then
                            labStatType.Text = "Minutes Per Game"
                        ElseIf gStatType = 1 Then
                            labStatType.Text = "Points Per Game"
                        ElseIf gStatType = 2 Then
                            labStatType.Text = "Assists Per Game"
                        ElseIf gStatType = 3 Then
                            labStatType.Text = "Rebounds Per Game"
                        ElseIf gStatType = 4 Then
                            labStatType.Text = "Blocks Per Game"
                        ElseIf gStatType = 5 Then
                            labStatType.Text = "Steals Per Game"
                        ElseIf gStatType = 6 Then
                            labStatType.Text = "Field Goal Pct."
                        ElseIf gStatType = 7 Then
                            labStatType.Text = "Three Point Pct."
                        ElseIf gStatType = 8 Then
                            labStatType.Text = "Free Throw Pct."
                        ElseIf gStatType = 9 Then
                            labStatType.Text = "Turnovers Per Game"
                        ElseIf gStatType = 10 Then
                            labStatType.Text = "Double Doubles"
                        ElseIf gStatType = 11 Then
                            labStatType.Text = "Triple Doubles"
                        End If
                    Else
                        If gStatType = 0 Then
                            labStatType.Text = "Games"
                        ElseIf gStatType = 1 Then
                            labStatType.Text = "Points"
                        ElseIf gStatType = 2 Then
                            labStatType.Text = "Assists"
                        ElseIf gStatType = 3 Then
                            labStatType.Text = "Rebounds"
                        ElseIf gStatType = 4 Then
                            labStatType.Text = "Blocks"
                        ElseIf gStatType = 5 Then
                            labStatType.Text = "Steals"
                        ElseIf gStatType = 6 Then
                            labStatType.Text = "Field Goals Made"
                        ElseIf gStatType = 7 Then
                            labStatType.Text = "Three Points Made"
                        ElseIf gStatType = 8 Then
                            labStatType.Text = "Free Throws Made"
                        ElseIf gStatType = 9 Then
                            labStatType.Text = "Turnovers"
                        ElseIf gStatType = 10 Then
                            labStatType.Text = "Double Doubles"
                        ElseIf gStatType = 11 Then
                            labStatType.Text = "Triple Doubles"
                        End If
                    End If
                    ' The value shown is the grid's stat text for this row, so it keeps the
                    ' formatting used when the row was added.
                    labPlayerStat.Text = StatGrid.Item(2, iRow).Value
                    labPlayerName.Text = PlayerList.Item(id).GetFirstName & " " & PlayerList.Item(id).GetLastName
                    labPlayerTeam.Text = TeamList.Item(PlayerList.Item(id).TeamID).GetCityName
                    labPlayerInfo.Text = "#" & CStr(PlayerList.Item(id).JerseyNum) & "  " &
                               ConvertFullPosition(PlayerList.Item(id).Position)
                Else
                    ' With a pid of 0 or less, the panel is blanked with single spaces and the
                    ' images dropped.
                    labPlayerName.Text = " "
                    labPlayerTeam.Text = " "
                    labPlayerInfo.Text = " "
                    labPlayerStat.Text = " "
                    Me.imgTeamLogo.Image = Nothing
                    Me.imgPlayer.Image = Nothing
                End If
            Else
                ' Team view: pid is a TeamID and is used directly as the key into TeamList.
                id = StatGrid.Item(3, iRow).Value
                If (id > 0) Then
                    Dim oldLogo2 As Image = Me.imgTeamLogo2.Image
                    If (fileExists(League.GetLogoPath() & TeamList.Item(id).GetLogoPath) = True) Then
                        Me.imgTeamLogo2.Image =
                                Drawing.Image.FromFile(League.GetLogoPath() & TeamList.Item(id).GetLogoPath)
                    Else
                        Me.imgTeamLogo2.Image = Nothing
                    End If
                    If oldLogo2 IsNot Nothing Then oldLogo2.Dispose()
                    ' Opponent labels use 13 to 21, the values FillLeadersDispatcher produces from
                    ' the opponent list.
                    If gTotalsOrAverages = 0 Then
                        If gStatType = 1 Then
                            labTeamStatType.Text = "Points Per Game"
                        ElseIf gStatType = 2 Then
                            labTeamStatType.Text = "Assists Per Game"
                        ElseIf gStatType = 3 Then
                            labTeamStatType.Text = "Rebounds Per Game"
                        ElseIf gStatType = 4 Then
                            labTeamStatType.Text = "Blocks Per Game"
                        ElseIf gStatType = 5 Then
                            labTeamStatType.Text = "Steals Per Game"
                        ElseIf gStatType = 6 Then
                            labTeamStatType.Text = "Field Goal Pct."
                        ElseIf gStatType = 7 Then
                            labTeamStatType.Text = "Three Point Pct."
                        ElseIf gStatType = 8 Then
                            labTeamStatType.Text = "Free Throw Pct."
                        ElseIf gStatType = 9 Then
                            labTeamStatType.Text = "Turnovers Per Game"
                        ElseIf gStatType = 13 Then
                            labTeamStatType.Text = "Opp. Points Per Game"
                        ElseIf gStatType = 14 Then
                            labTeamStatType.Text = "Opp. Assists Per Game"
                        ElseIf gStatType = 15 Then
                            labTeamStatType.Text = "Opp. Rebounds Per Game"
                        ElseIf gStatType = 16 Then
                            labTeamStatType.Text = "Opp. Blocks Per Game"
                        ElseIf gStatType = 17 Then
                            labTeamStatType.Text = "Opp. Steals Per Game"
                        ElseIf gStatType = 18 Then
                            labTeamStatType.Text = "Opp. Field Goal Pct."
                        ElseIf gStatType = 19 Then
                            labTeamStatType.Text = "Opp. Three Point Pct."
                        ElseIf gStatType = 20 Then
                            labTeamStatType.Text = "Opp. Free Throw Pct."
                        ElseIf gStatType = 21 Then
                            labTeamStatType.Text = "Opp. Turnovers Per Game"
                        End If
                    Else

                        If gStatType = 1 Then
                            labTeamStatType.Text = "Points"
                        ElseIf gStatType = 2 Then
                            labTeamStatType.Text = "Assists"
                        ElseIf gStatType = 3 Then
                            labTeamStatType.Text = "Rebounds"
                        ElseIf gStatType = 4 Then
                            labTeamStatType.Text = "Blocks"
                        ElseIf gStatType = 5 Then
                            labTeamStatType.Text = "Steals"
                        ElseIf gStatType = 6 Then
                            labTeamStatType.Text = "Field Goals Made"
                        ElseIf gStatType = 7 Then
                            labTeamStatType.Text = "Three Points Made"
                        ElseIf gStatType = 8 Then
                            labTeamStatType.Text = "Free Throws Made"
                        ElseIf gStatType = 9 Then
                            labTeamStatType.Text = "Turnovers"
                        ElseIf gStatType = 13 Then
                            labTeamStatType.Text = "Opp. Points"
                        ElseIf gStatType = 14 Then
                            labTeamStatType.Text = "Opp. Assists"
                        ElseIf gStatType = 15 Then
                            labTeamStatType.Text = "Opp. Rebounds"
                        ElseIf gStatType = 16 Then
                            labTeamStatType.Text = "Opp. Blocks"
                        ElseIf gStatType = 17 Then
                            labTeamStatType.Text = "Opp. Steals"
                        ElseIf gStatType = 18 Then
                            labTeamStatType.Text = "Opp. Field Goals Made"
                        ElseIf gStatType = 19 Then
                            labTeamStatType.Text = "Opp. Three Points Made"
                        ElseIf gStatType = 20 Then
                            labTeamStatType.Text = "Opp. Free Throws Made"
                        ElseIf gStatType = 21 Then
                            labTeamStatType.Text = "Opp. Turnovers"
                        End If
                    End If
                    ' labTeamName shows the team's city name from TeamList.
                    labTeamStat.Text = StatGrid.Item(2, iRow).Value
                    labTeamName.Text = TeamList.Item(id).GetCityName

                Else
                    labTeamName.Text = " "
                    labTeamStatType.Text = " "
                    labTeamStat.Text = " "
                    Me.imgTeamLogo2.Image = Nothing
                End If
            End If
        End If
    End Sub

End Class
