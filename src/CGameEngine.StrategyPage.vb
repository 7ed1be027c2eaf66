' Moves the engine's in-game state onto the game screen's strategy page and back, and adds one
' game's box score into the season team totals. The read-only properties are short aliases for the
' engine's on-court, coach, status, roster-stat, team and play fields, so both page routines read
' and write the same arrays. UpdateToStrategyPage fills the page's check boxes, combo boxes,
' labels, text boxes and bars from that state. UpdateFromStrategyPage writes the user's choices
' back, may pick new offense or defense sets for human-controlled teams, and then refreshes the
' scoreboard. UpdateGameStats sums each team's roster slots 1 to 12 into modGlobal.TeamStatsList,
' crediting each total both to the team and, as allowed, to its opponent.
Partial Public Class CGameEngine
    ''' <summary>
    ''' FloorPlayers and BoxScore are indexed by team first (0 home, 1 visitor), then by roster slot
    ''' starting at 1.
    ''' </summary>
    Private ReadOnly Property FloorPlayers As g_UPlayerBox(,)
        Get
            Return m_OnCourt
        End Get
    End Property
    ''' <summary>
    ''' Indexed by team, 0 home and 1 visitor; its numeric tendencies are shown as text and as bar
    ''' widths, and are read back from the text boxes.
    ''' </summary>
    Private ReadOnly Property TeamStrategy As g_UCoach()
        Get
            Return m_Coaches
        End Get
    End Property
    ''' <summary>
    ''' Supplies IsTimeout, Possession and Defenders, which decide which covers are shown and which
    ''' sets are recomputed.
    ''' </summary>
    Private ReadOnly Property GameSituation As g_UGameStatus
        Get
            Return m_GameStatus
        End Get
    End Property
    Private ReadOnly Property BoxScore As g_UPlayerGameLog(,)
        Get
            Return m_RosterStats
        End Get
    End Property
    ''' <summary>
    ''' Indexed 0 home and 1 visitor; TeamID picks the entry in modGlobal.TeamStatsList, and the
    ''' same records carry the in/out flags and the play calls.
    ''' </summary>
    Private ReadOnly Property TeamStats As g_UTeamGameInfo()
        Get
            Return m_Teams
        End Get
    End Property
    ''' <summary>
    ''' OffenseSet and DefenseSet here are the only fields rewritten at the end of
    ''' UpdateFromStrategyPage.
    ''' </summary>
    Private ReadOnly Property GameSets As g_UGame
        Get
            Return m_Play
        End Get
    End Property

    'Strategy Screen Items
    Private picTeamStats0() As PictureBox
    ''' <summary>
    ''' picTeamStats0 holds the home bars and picTeamStats1 the visitor bars, both used at slots 1
    ''' to 6 in the order offensive crash, defensive crash, pace, zone, full court, intensity.
    ''' </summary>
    Private picTeamStats1() As PictureBox

    ''' <summary>
    ''' These four check-box arrays and the six text-box arrays below are indexed by team, 0 home
    ''' and 1 visitor.
    ''' </summary>
    Private chkInOutIntFoul() As CheckBox
    Private chkInOutShootThrees() As CheckBox
    Private chkInOutTwoForOne() As CheckBox
    Private chkLastShot() As CheckBox
    Private txtOffPace() As TextBox
    Private txtCrashOffReb() As TextBox
    Private txtCrashDefReb() As TextBox
    Private txtZoneDef() As TextBox
    Private txtFullCtDef() As TextBox
    Private txtDefIntensity() As TextBox
    ''' <summary>
    ''' Slots 1 to 5 show visitor names beside the perimeter combos; slots 6 to 10 show home names
    ''' beside the interior combos.
    ''' </summary>
    Private lblHomeGuard() As Label
    ''' <summary>
    ''' Row x of cmbHomePerimDef picks which home player guards visitor slot x; row x of
    ''' cmbHomeInteriorDef picks which visitor guards home slot x; rows run 1 to 5.
    ''' </summary>
    Private cmbHomePerimDef() As ComboBox
    Private cmbHomeInteriorDef() As ComboBox
    ''' <summary>
    ''' Each double check box belongs to the same row as its combo and mirrors the Doubled flag of
    ''' the player in that row.
    ''' </summary>
    Private chkHomePerimDouble() As CheckBox
    Private chkHomeInteriorDouble() As CheckBox


    ''' <summary>
    ''' Each offensive player combo gets its own list, because combos bound to one list object share
    ''' a selection position through the form's BindingContext, so picking in one would move the
    ''' other.
    ''' </summary>
    Dim cmbPlayer10Collection As New ArrayList
    Dim cmbPlayer20Collection As New ArrayList
    Dim cmbPlayer11Collection As New ArrayList
    Dim cmbPlayer21Collection As New ArrayList
    ''' <summary>
    ''' These lists are not bound to the combos; they keep the same order as the combo items, so
    ''' list index y-1 is floor slot y. The perimeter list holds home players and the interior list
    ''' holds visitors.
    ''' </summary>
    Dim cmbHomePerimDefCollection As New ArrayList
    Dim cmbHomeInteriorDefCollection As New ArrayList

    ''' <summary>
    ''' Adds the current box score into the season totals. It only adds, so each call counts the
    ''' game again; running it twice for one game doubles that game's numbers.
    ''' </summary>
    Private Sub UpdateGameStats()
        Dim x As Short
        Dim TotalPoints As Integer
        Dim TotalFGA As Integer
        Dim TotalFGM As Integer
        Dim TotalFTA As Integer
        Dim TotalFTM As Integer
        Dim TotalFG3PA As Integer
        Dim TotalFG3PM As Integer
        Dim TotalAssists As Integer
        Dim TotalRebounds As Integer
        Dim TotalBlocks As Integer
        Dim TotalSteals As Integer
        Dim TotalTurnovers As Integer

        'First update all tallies for game stats for the 2 teams

        'the gee-whiz stuff
        modGlobal.TeamStatsList.Item(TeamStats(0).TeamID).SetTeamName(TeamStats(0).TeamName)
        modGlobal.TeamStatsList.Item(TeamStats(1).TeamID).SetTeamName(TeamStats(1).TeamName)

        'increment number of games
        modGlobal.TeamStatsList.Item(TeamStats(0).TeamID).TeamG = modGlobal.TeamStatsList.Item(TeamStats(0).TeamID).TeamG + 1
        ' TeamG grows by one for both teams on every call, whatever the score.
        modGlobal.TeamStatsList.Item(TeamStats(1).TeamID).TeamG = modGlobal.TeamStatsList.Item(TeamStats(1).TeamID).TeamG + 1

        'set variables to zero
        'This initialization is necessary, so that totals for a team won't be added to the wrong team
        TotalPoints = 0
        TotalFGA = 0
        TotalFGM = 0
        TotalFTA = 0
        TotalFTM = 0
        TotalFG3PA = 0
        TotalFG3PM = 0
        TotalAssists = 0
        TotalRebounds = 0
        TotalBlocks = 0
        TotalSteals = 0
        TotalTurnovers = 0

        'add totals for home team
        For x = 1 To 12 Step 1
            TotalPoints = TotalPoints + BoxScore(0, x).Points
            TotalFGA = TotalFGA + BoxScore(0, x).FGA
            TotalFGM = TotalFGM + BoxScore(0, x).FGM
            TotalFTA = TotalFTA + BoxScore(0, x).FTA
            TotalFTM = TotalFTM + BoxScore(0, x).FTM
            TotalFG3PA = TotalFG3PA + BoxScore(0, x).FGA3
            TotalFG3PM = TotalFG3PM + BoxScore(0, x).FGM3
            TotalAssists = TotalAssists + BoxScore(0, x).Assists
            ' Rebounds are stored as one total, e.g. 3 offensive plus 5 defensive adds 8.
            TotalRebounds = TotalRebounds + BoxScore(0, x).ORebs + BoxScore(0, x).DRebs
            TotalBlocks = TotalBlocks + BoxScore(0, x).Blocks
            TotalSteals = TotalSteals + BoxScore(0, x).Steals
            TotalTurnovers = TotalTurnovers + BoxScore(0, x).Turnovers
        Next x

        'what home team did
        modGlobal.TeamStatsList.Item(TeamStats(0).TeamID).TeamPoints = modGlobal.TeamStatsList.Item(TeamStats(0).TeamID).TeamPoints + TotalPoints
        modGlobal.TeamStatsList.Item(TeamStats(0).TeamID).TeamFGA = modGlobal.TeamStatsList.Item(TeamStats(0).TeamID).TeamFGA + TotalFGA
        modGlobal.TeamStatsList.Item(TeamStats(0).TeamID).TeamFGM = modGlobal.TeamStatsList.Item(TeamStats(0).TeamID).TeamFGM + TotalFGM
        modGlobal.TeamStatsList.Item(TeamStats(0).TeamID).TeamFTA = modGlobal.TeamStatsList.Item(TeamStats(0).TeamID).TeamFTA + TotalFTA
        modGlobal.TeamStatsList.Item(TeamStats(0).TeamID).TeamFTM = modGlobal.TeamStatsList.Item(TeamStats(0).TeamID).TeamFTM + TotalFTM
        modGlobal.TeamStatsList.Item(TeamStats(0).TeamID).TeamFG3PA = modGlobal.TeamStatsList.Item(TeamStats(0).TeamID).TeamFG3PA + TotalFG3PA
        modGlobal.TeamStatsList.Item(TeamStats(0).TeamID).TeamFG3PM = modGlobal.TeamStatsList.Item(TeamStats(0).TeamID).TeamFG3PM + TotalFG3PM
        modGlobal.TeamStatsList.Item(TeamStats(0).TeamID).TeamAssists = modGlobal.TeamStatsList.Item(TeamStats(0).TeamID).TeamAssists + TotalAssists
        modGlobal.TeamStatsList.Item(TeamStats(0).TeamID).TeamRebounds = modGlobal.TeamStatsList.Item(TeamStats(0).TeamID).TeamRebounds + TotalRebounds
        modGlobal.TeamStatsList.Item(TeamStats(0).TeamID).TeamBlocks = modGlobal.TeamStatsList.Item(TeamStats(0).TeamID).TeamBlocks + TotalBlocks
        modGlobal.TeamStatsList.Item(TeamStats(0).TeamID).TeamSteals = modGlobal.TeamStatsList.Item(TeamStats(0).TeamID).TeamSteals + TotalSteals
        modGlobal.TeamStatsList.Item(TeamStats(0).TeamID).TeamTurnovers = modGlobal.TeamStatsList.Item(TeamStats(0).TeamID).TeamTurnovers + TotalTurnovers

        'what home team allowed
        modGlobal.TeamStatsList.Item(TeamStats(1).TeamID).OpponentPoints = modGlobal.TeamStatsList.Item(TeamStats(1).TeamID).OpponentPoints + TotalPoints
        ' These same home totals go into the visitor's Opponent fields, so after each call one
        ' team's Team figures grow by exactly what the other team's Opponent figures grow.
        modGlobal.TeamStatsList.Item(TeamStats(1).TeamID).OpponentFGA = modGlobal.TeamStatsList.Item(TeamStats(1).TeamID).OpponentFGA + TotalFGA
        modGlobal.TeamStatsList.Item(TeamStats(1).TeamID).OpponentFGM = modGlobal.TeamStatsList.Item(TeamStats(1).TeamID).OpponentFGM + TotalFGM
        modGlobal.TeamStatsList.Item(TeamStats(1).TeamID).OpponentFTA = modGlobal.TeamStatsList.Item(TeamStats(1).TeamID).OpponentFTA + TotalFTA
        modGlobal.TeamStatsList.Item(TeamStats(1).TeamID).OpponentFTM = modGlobal.TeamStatsList.Item(TeamStats(1).TeamID).OpponentFTM + TotalFTM
        modGlobal.TeamStatsList.Item(TeamStats(1).TeamID).OpponentFG3PA = modGlobal.TeamStatsList.Item(TeamStats(1).TeamID).OpponentFG3PA + TotalFG3PA
        modGlobal.TeamStatsList.Item(TeamStats(1).TeamID).OpponentFG3PM = modGlobal.TeamStatsList.Item(TeamStats(1).TeamID).OpponentFG3PM + TotalFG3PM
        modGlobal.TeamStatsList.Item(TeamStats(1).TeamID).OpponentAssists = modGlobal.TeamStatsList.Item(TeamStats(1).TeamID).OpponentAssists + TotalAssists
        modGlobal.TeamStatsList.Item(TeamStats(1).TeamID).OpponentRebounds = modGlobal.TeamStatsList.Item(TeamStats(1).TeamID).OpponentRebounds + TotalRebounds
        modGlobal.TeamStatsList.Item(TeamStats(1).TeamID).OpponentBlocks = modGlobal.TeamStatsList.Item(TeamStats(1).TeamID).OpponentBlocks + TotalBlocks
        modGlobal.TeamStatsList.Item(TeamStats(1).TeamID).OpponentSteals = modGlobal.TeamStatsList.Item(TeamStats(1).TeamID).OpponentSteals + TotalSteals
        modGlobal.TeamStatsList.Item(TeamStats(1).TeamID).OpponentTurnovers = modGlobal.TeamStatsList.Item(TeamStats(1).TeamID).OpponentTurnovers + TotalTurnovers

        'Set variables to zero again for visitors
        'This initialization is necessary, so that totals for a team won't be added to the wrong team
        TotalPoints = 0
        TotalFGA = 0
        TotalFGM = 0
        TotalFTA = 0
        TotalFTM = 0
        TotalFG3PA = 0
        TotalFG3PM = 0
        TotalAssists = 0
        TotalRebounds = 0
        TotalBlocks = 0
        TotalSteals = 0
        TotalTurnovers = 0


        'add totals for visitor team
        For x = 1 To 12 Step 1
            ' Same twelve-slot sum for the visitor, starting from the zeroed totals.
            TotalPoints = TotalPoints + BoxScore(1, x).Points
            TotalFGA = TotalFGA + BoxScore(1, x).FGA
            TotalFGM = TotalFGM + BoxScore(1, x).FGM
            TotalFTA = TotalFTA + BoxScore(1, x).FTA
            TotalFTM = TotalFTM + BoxScore(1, x).FTM
            TotalFG3PA = TotalFG3PA + BoxScore(1, x).FGA3
            TotalFG3PM = TotalFG3PM + BoxScore(1, x).FGM3
            TotalAssists = TotalAssists + BoxScore(1, x).Assists
            TotalRebounds = TotalRebounds + BoxScore(1, x).ORebs + BoxScore(1, x).DRebs
            TotalBlocks = TotalBlocks + BoxScore(1, x).Blocks
            TotalSteals = TotalSteals + BoxScore(1, x).Steals
            TotalTurnovers = TotalTurnovers + BoxScore(1, x).Turnovers
        Next

        'what visitor team did
        modGlobal.TeamStatsList.Item(TeamStats(1).TeamID).TeamPoints = modGlobal.TeamStatsList.Item(TeamStats(1).TeamID).TeamPoints + TotalPoints
        modGlobal.TeamStatsList.Item(TeamStats(1).TeamID).TeamFGA = modGlobal.TeamStatsList.Item(TeamStats(1).TeamID).TeamFGA + TotalFGA
        modGlobal.TeamStatsList.Item(TeamStats(1).TeamID).TeamFGM = modGlobal.TeamStatsList.Item(TeamStats(1).TeamID).TeamFGM + TotalFGM
        modGlobal.TeamStatsList.Item(TeamStats(1).TeamID).TeamFTA = modGlobal.TeamStatsList.Item(TeamStats(1).TeamID).TeamFTA + TotalFTA
        modGlobal.TeamStatsList.Item(TeamStats(1).TeamID).TeamFTM = modGlobal.TeamStatsList.Item(TeamStats(1).TeamID).TeamFTM + TotalFTM
        modGlobal.TeamStatsList.Item(TeamStats(1).TeamID).TeamFG3PA = modGlobal.TeamStatsList.Item(TeamStats(1).TeamID).TeamFG3PA + TotalFG3PA
        modGlobal.TeamStatsList.Item(TeamStats(1).TeamID).TeamFG3PM = modGlobal.TeamStatsList.Item(TeamStats(1).TeamID).TeamFG3PM + TotalFG3PM
        modGlobal.TeamStatsList.Item(TeamStats(1).TeamID).TeamAssists = modGlobal.TeamStatsList.Item(TeamStats(1).TeamID).TeamAssists + TotalAssists
        modGlobal.TeamStatsList.Item(TeamStats(1).TeamID).TeamRebounds = modGlobal.TeamStatsList.Item(TeamStats(1).TeamID).TeamRebounds + TotalRebounds
        modGlobal.TeamStatsList.Item(TeamStats(1).TeamID).TeamBlocks = modGlobal.TeamStatsList.Item(TeamStats(1).TeamID).TeamBlocks + TotalBlocks
        modGlobal.TeamStatsList.Item(TeamStats(1).TeamID).TeamSteals = modGlobal.TeamStatsList.Item(TeamStats(1).TeamID).TeamSteals + TotalSteals
        modGlobal.TeamStatsList.Item(TeamStats(1).TeamID).TeamTurnovers = modGlobal.TeamStatsList.Item(TeamStats(1).TeamID).TeamTurnovers + TotalTurnovers

        'what visitor team allowed
        modGlobal.TeamStatsList.Item(TeamStats(0).TeamID).OpponentPoints = modGlobal.TeamStatsList.Item(TeamStats(0).TeamID).OpponentPoints + TotalPoints
        modGlobal.TeamStatsList.Item(TeamStats(0).TeamID).OpponentFGA = modGlobal.TeamStatsList.Item(TeamStats(0).TeamID).OpponentFGA + TotalFGA
        modGlobal.TeamStatsList.Item(TeamStats(0).TeamID).OpponentFGM = modGlobal.TeamStatsList.Item(TeamStats(0).TeamID).OpponentFGM + TotalFGM
        modGlobal.TeamStatsList.Item(TeamStats(0).TeamID).OpponentFTA = modGlobal.TeamStatsList.Item(TeamStats(0).TeamID).OpponentFTA + TotalFTA
        modGlobal.TeamStatsList.Item(TeamStats(0).TeamID).OpponentFTM = modGlobal.TeamStatsList.Item(TeamStats(0).TeamID).OpponentFTM + TotalFTM
        modGlobal.TeamStatsList.Item(TeamStats(0).TeamID).OpponentFG3PA = modGlobal.TeamStatsList.Item(TeamStats(0).TeamID).OpponentFG3PA + TotalFG3PA
        modGlobal.TeamStatsList.Item(TeamStats(0).TeamID).OpponentFG3PM = modGlobal.TeamStatsList.Item(TeamStats(0).TeamID).OpponentFG3PM + TotalFG3PM
        modGlobal.TeamStatsList.Item(TeamStats(0).TeamID).OpponentAssists = modGlobal.TeamStatsList.Item(TeamStats(0).TeamID).OpponentAssists + TotalAssists
        modGlobal.TeamStatsList.Item(TeamStats(0).TeamID).OpponentRebounds = modGlobal.TeamStatsList.Item(TeamStats(0).TeamID).OpponentRebounds + TotalRebounds
        modGlobal.TeamStatsList.Item(TeamStats(0).TeamID).OpponentBlocks = modGlobal.TeamStatsList.Item(TeamStats(0).TeamID).OpponentBlocks + TotalBlocks
        modGlobal.TeamStatsList.Item(TeamStats(0).TeamID).OpponentSteals = modGlobal.TeamStatsList.Item(TeamStats(0).TeamID).OpponentSteals + TotalSteals
        modGlobal.TeamStatsList.Item(TeamStats(0).TeamID).OpponentTurnovers = modGlobal.TeamStatsList.Item(TeamStats(0).TeamID).OpponentTurnovers + TotalTurnovers

    End Sub


    ''' <summary>
    ''' Fills every strategy control from current state. The defense combos are filled with plain
    ''' names and set by index, while the offensive combos are data-bound to ValueDescriptionPair
    ''' lists so SelectedValue yields a PlayerID.
    ''' </summary>
    Public Sub UpdateToStrategyPage()
        Dim x As Short
        Dim y As Short

        'frmGameScreen
        Dim gameScreen As frmGameScreen
        ' My.Forms returns the default instance of the form, creating it if needed.
        gameScreen = DirectCast(My.Forms.frmGameScreen, frmGameScreen)

        'clear combobox items (1 to 5)
        cmbHomePerimDefCollection.Clear()
        cmbHomeInteriorDefCollection.Clear()

        ' DataSource is cleared before Items.Clear, because a combo's Items cannot be changed
        ' while a DataSource is set.
        For x = 1 To 5 Step 1
            cmbHomePerimDef(x).DataSource = Nothing
            cmbHomeInteriorDef(x).DataSource = Nothing
            cmbHomePerimDef(x).Items.Clear()
            cmbHomeInteriorDef(x).Items.Clear()
        Next

        'Fill DefenseSelectionCombo() names and values arrays with names and playerids from FloorPlayers() (1 to 5)
        For x = 1 To 5
            ' The perimeter list takes home slots 1 to 5 and the interior list takes visitor slots
            ' 1 to 5, in slot order.
            cmbHomePerimDefCollection.Add(New ValueDescriptionPair(FloorPlayers(0, x).PlayerID, FloorPlayers(0, x).PlayerName))
            cmbHomeInteriorDefCollection.Add(New ValueDescriptionPair(FloorPlayers(1, x).PlayerID, FloorPlayers(1, x).PlayerName))
        Next x

        'Fill comboboxes (1 to 5) with names from FloorPlayers() (1 to 5) for each boxscore
        For x = 1 To 5
            ' The items added below are plain name strings, so the combo shows them as they are,
            ' and the choice is carried only by SelectedIndex.
            cmbHomePerimDef(x).DisplayMember = "Description"
            cmbHomePerimDef(x).ValueMember = "Value"
            For y = 1 To 5
                cmbHomePerimDef(x).Items.Add(FloorPlayers(0, y).PlayerName)
            Next y

            cmbHomeInteriorDef(x).DisplayMember = "Description"
            cmbHomeInteriorDef(x).ValueMember = "Value"
            For y = 1 To 5
                cmbHomeInteriorDef(x).Items.Add(FloorPlayers(1, y).PlayerName)
            Next y
        Next x

        'Set index in defenseselectioncombo() for playerid for each boxscore(1 to 5)
        For x = 1 To 5
            For y = 1 To 5
                ' DefendedBy holds the home defender's floor slot. Its PlayerID is looked up and
                ' searched for in the list, e.g. visitor slot 2 with DefendedBy 4 matches at y = 4
                ' and selects index 3. The double box takes the visitor's own Doubled flag.
                If (cmbHomePerimDefCollection.Item(y - 1).value = FloorPlayers(0, FloorPlayers(1, x).DefendedBy).PlayerID) Then
                    cmbHomePerimDef(x).SelectedIndex = y - 1
                    chkHomePerimDouble(x).CheckState = FloorPlayers(1, x).Doubled
                    ' Setting y to 5 ends the search, since Next moves it to 6. With no match the
                    ' combo keeps no selection, because its items were just cleared, and the
                    ' double box keeps its old state.
                    y = 5
                End If
            Next y

            For y = 1 To 5
                ' Mirror of the search above: home slot x's defender is looked up among visitors,
                ' and the double box reads the home player's Doubled flag.
                If (cmbHomeInteriorDefCollection.Item(y - 1).value = FloorPlayers(1, FloorPlayers(0, x).DefendedBy).PlayerID) Then
                    cmbHomeInteriorDef(x).SelectedIndex = y - 1
                    chkHomeInteriorDouble(x).CheckState = FloorPlayers(0, x).Doubled
                    y = 5
                End If
            Next y
        Next x

        'Now, generate the Team game strategy
        For x = 0 To 1
            ' Any nonzero value checks the box. UpdateFromStrategyPage stores CheckState back as 0
            ' for unchecked and 1 for checked, so the values round-trip.
            If TeamStats(x).ShootThrees = 0 Then
                chkInOutShootThrees(x).CheckState = CheckState.Unchecked
            Else
                chkInOutShootThrees(x).CheckState = CheckState.Checked
            End If
            If TeamStats(x).IntFoul = 0 Then
                chkInOutIntFoul(x).CheckState = CheckState.Unchecked
            Else
                chkInOutIntFoul(x).CheckState = CheckState.Checked
            End If
            If TeamStats(x).TwoForOne = 0 Then
                chkInOutTwoForOne(x).CheckState = CheckState.Unchecked
            Else
                chkInOutTwoForOne(x).CheckState = CheckState.Checked
            End If
            If TeamStats(x).LastShot = 0 Then
                chkLastShot(x).CheckState = CheckState.Unchecked
            Else
                chkLastShot(x).CheckState = CheckState.Checked
            End If
        Next x

        'label combo boxes as Defensive Strategy
        For y = 1 To 5
            ' Label y names the visitor in perimeter row y and label y+5 names the home player in
            ' interior row y, matching which side each combo row describes.
            lblHomeGuard(y).Text = FloorPlayers(1, y).PlayerName
            lblHomeGuard(y + 5).Text = FloorPlayers(0, y).PlayerName
        Next y

        'refresh Player labels on Offensive Strategy page
        cmbPlayer10Collection.Clear()
        cmbPlayer20Collection.Clear()
        cmbPlayer11Collection.Clear()
        cmbPlayer21Collection.Clear()

        'clear existing comboboxitems
        gameScreen.cmbPlayer10.DataSource = Nothing
        gameScreen.cmbPlayer20.DataSource = Nothing
        gameScreen.cmbPlayer11.DataSource = Nothing
        gameScreen.cmbPlayer21.DataSource = Nothing
        gameScreen.cmbPlayer10.Items.Clear()
        gameScreen.cmbPlayer20.Items.Clear()
        gameScreen.cmbPlayer11.Items.Clear()
        gameScreen.cmbPlayer21.Items.Clear()

        ' cmbPlayer10 and cmbPlayer20 list home slots 1 to 5; cmbPlayer11 and cmbPlayer21 list
        ' visitor slots 1 to 5.
        For x = 1 To 5
            cmbPlayer10Collection.Add(New ValueDescriptionPair(FloorPlayers(0, x).PlayerID, FloorPlayers(0, x).PlayerName))
            cmbPlayer20Collection.Add(New ValueDescriptionPair(FloorPlayers(0, x).PlayerID, FloorPlayers(0, x).PlayerName))
            cmbPlayer11Collection.Add(New ValueDescriptionPair(FloorPlayers(1, x).PlayerID, FloorPlayers(1, x).PlayerName))
            cmbPlayer21Collection.Add(New ValueDescriptionPair(FloorPlayers(1, x).PlayerID, FloorPlayers(1, x).PlayerName))
        Next x

        'team 1 cmbPlayers
        gameScreen.cmbPlayer10.DisplayMember = "Description"
        gameScreen.cmbPlayer10.ValueMember = "Value"
        gameScreen.cmbPlayer10.DataSource = cmbPlayer10Collection

        gameScreen.cmbPlayer20.DisplayMember = "Description"
        gameScreen.cmbPlayer20.ValueMember = "Value"
        gameScreen.cmbPlayer20.DataSource = cmbPlayer20Collection

        'team 2 cmbPlayers
        gameScreen.cmbPlayer11.DisplayMember = "Description"
        gameScreen.cmbPlayer11.ValueMember = "Value"
        gameScreen.cmbPlayer11.DataSource = cmbPlayer11Collection

        gameScreen.cmbPlayer21.DisplayMember = "Description"
        gameScreen.cmbPlayer21.ValueMember = "Value"
        gameScreen.cmbPlayer21.DataSource = cmbPlayer21Collection

        'set the starting index, item and the itemdata, in turn, will be set
        gameScreen.cmbPlayer10.SelectedIndex = 0
        gameScreen.cmbPlayer20.SelectedIndex = 1
        gameScreen.cmbPlayer11.SelectedIndex = 0
        gameScreen.cmbPlayer21.SelectedIndex = 1

        ' During a timeout both teams' covers are shown together; otherwise both are hidden.
        If GameSituation.IsTimeout = True Then
            'disable the timeouts
            gameScreen.picTimeOutCover0.Visible = True
            gameScreen.picTimeOutCover1.Visible = True
        Else
            gameScreen.picTimeOutCover0.Visible = False
            gameScreen.picTimeOutCover1.Visible = False
        End If

        'home team ratios
        txtCrashOffReb(0).Text = CStr(TeamStrategy(0).CrashOffReb)
        txtCrashDefReb(0).Text = CStr(TeamStrategy(0).CrashDefReb)
        txtOffPace(0).Text = CStr(TeamStrategy(0).OffPace)
        txtZoneDef(0).Text = CStr(TeamStrategy(0).ZoneD)
        txtFullCtDef(0).Text = CStr(TeamStrategy(0).FullCtD)
        txtDefIntensity(0).Text = CStr(TeamStrategy(0).DefIntensity)
        ' A value of 10 fills 73 pixels and Int truncates, e.g. 5 gives 36.5 and a width of 36,
        ' and 7 gives 51.1 and 51.
        picTeamStats0(1).Width = CInt(Int(TeamStrategy(0).CrashOffReb / 10 * 73))
        picTeamStats0(2).Width = CInt(Int(TeamStrategy(0).CrashDefReb / 10 * 73))
        picTeamStats0(3).Width = CInt(Int(TeamStrategy(0).OffPace / 10 * 73))
        picTeamStats0(4).Width = CInt(Int(TeamStrategy(0).ZoneD / 10 * 73))
        picTeamStats0(5).Width = CInt(Int(TeamStrategy(0).FullCtD / 10 * 73))
        picTeamStats0(6).Width = CInt(Int(TeamStrategy(0).DefIntensity / 10 * 73))

        'visitor team ratios
        txtCrashOffReb(1).Text = CStr(TeamStrategy(1).CrashOffReb)
        txtCrashDefReb(1).Text = CStr(TeamStrategy(1).CrashDefReb)
        txtOffPace(1).Text = CStr(TeamStrategy(1).OffPace)
        txtZoneDef(1).Text = CStr(TeamStrategy(1).ZoneD)
        txtFullCtDef(1).Text = CStr(TeamStrategy(1).FullCtD)
        txtDefIntensity(1).Text = CStr(TeamStrategy(1).DefIntensity)
        picTeamStats1(1).Width = CInt(Int(TeamStrategy(1).CrashOffReb / 10 * 73))
        picTeamStats1(2).Width = CInt(Int(TeamStrategy(1).CrashDefReb / 10 * 73))
        picTeamStats1(3).Width = CInt(Int(TeamStrategy(1).OffPace / 10 * 73))
        picTeamStats1(4).Width = CInt(Int(TeamStrategy(1).ZoneD / 10 * 73))
        picTeamStats1(5).Width = CInt(Int(TeamStrategy(1).FullCtD / 10 * 73))
        picTeamStats1(6).Width = CInt(Int(TeamStrategy(1).DefIntensity / 10 * 73))

        ' Only the local reference is dropped; the default form instance stays open.
        gameScreen = Nothing
    End Sub

    ''' <summary>
    ''' Reads every strategy control back into engine state. The defensive row index becomes a floor
    ''' slot, and for human-controlled teams offense or defense sets may be recomputed before the
    ''' scoreboard is redrawn.
    ''' </summary>
    Public Sub UpdateFromStrategyPage()
        Dim x As Short

        'frmGameScreen
        Dim gameScreen As frmGameScreen
        gameScreen = DirectCast(My.Forms.frmGameScreen, frmGameScreen)

        For x = 0 To 1
            ' CheckState is stored as its number: 0 unchecked, 1 checked, 2 indeterminate.
            TeamStats(x).ShootThrees = chkInOutShootThrees(x).CheckState
            TeamStats(x).IntFoul = chkInOutIntFoul(x).CheckState
            TeamStats(x).TwoForOne = chkInOutTwoForOne(x).CheckState
            TeamStats(x).LastShot = chkLastShot(x).CheckState
        Next x
        'adjust the strategy settings (page 1)
        TeamStats(0).PlayerCalled(1) = gameScreen.cmbPlayer10.SelectedValue
        TeamStats(0).PlayerCalled(2) = gameScreen.cmbPlayer20.SelectedValue
        ' cmbChoosePlay0 and cmbChoosePlay1 are not filled here, so PlayCalled takes whatever
        ' value they are bound to.
        TeamStats(0).PlayCalled = gameScreen.cmbChoosePlay0.SelectedValue

        TeamStats(1).PlayerCalled(1) = gameScreen.cmbPlayer11.SelectedValue
        TeamStats(1).PlayerCalled(2) = gameScreen.cmbPlayer21.SelectedValue
        TeamStats(1).PlayCalled = gameScreen.cmbChoosePlay1.SelectedValue


        'adjust the defense set for each player
        For x = 1 To 5
            ' Adding 1 turns the zero-based row into a floor slot, undoing the lookup in
            ' UpdateToStrategyPage, e.g. index 3 gives slot 4. A combo with no selection reports
            ' -1, which stores 0.
            FloorPlayers(0, x).DefendedBy = cmbHomeInteriorDef(x).SelectedIndex + 1

            FloorPlayers(0, x).Doubled = chkHomeInteriorDouble(x).CheckState
            ' Perimeter row x describes visitor slot x, so the visitor's DefendedBy gets a home
            ' floor slot.
            FloorPlayers(1, x).DefendedBy = cmbHomePerimDef(x).SelectedIndex + 1

            FloorPlayers(1, x).Doubled = chkHomePerimDouble(x).CheckState
        Next x

        'team tendencies
        For x = 0 To 1
            ' Val reads the leading number of the text, so "7.5" gives 7.5, "7x" gives 7 and text
            ' with no leading number gives 0.
            TeamStrategy(x).CrashOffReb = Val(txtCrashOffReb(x).Text)
            TeamStrategy(x).CrashDefReb = Val(txtCrashDefReb(x).Text)
            TeamStrategy(x).OffPace = Val(txtOffPace(x).Text)
            TeamStrategy(x).ZoneD = Val(txtZoneDef(x).Text)
            TeamStrategy(x).FullCtD = Val(txtFullCtDef(x).Text)
            TeamStrategy(x).DefIntensity = Val(txtDefIntensity(x).Text)
        Next x

        gameScreen = Nothing

        'tell it who has control
        If HomeControl = 1 Then '1 = human control
            ' For a human home team, offense is recomputed only when home has the ball and no play
            ' is called (PlayCalled 0). Otherwise, when home is defending, the defense set is
            ' recomputed only while it is 5 or less; higher sets are left as they are.
            If GameSituation.Possession = 0 Then '0=home
                If TeamStats(0).PlayCalled = 0 Then
                    GameSets.OffenseSet = GetOffenseSet()
                End If
            ElseIf GameSituation.Defenders = 0 And GameSets.DefenseSet <= 5 Then
                GameSets.DefenseSet = GetDefenseSet()
            End If
        End If
        ' The visitor block runs after the home block and on its own test, so with both teams
        ' human one block can set offense and the other defense.
        If VisitorControl = 1 Then '1 = human control
            If GameSituation.Possession = 1 Then '1=away
                If TeamStats(1).PlayCalled = 0 Then
                    GameSets.OffenseSet = GetOffenseSet()
                End If
            ElseIf GameSituation.Defenders = 1 And GameSets.DefenseSet <= 5 Then
                GameSets.DefenseSet = GetDefenseSet()
            End If
        End If
        ' Runs last, so the scoreboard reflects all values written above.
        UpdateScoreboard()
    End Sub

End Class
