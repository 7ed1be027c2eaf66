''' <summary>
''' Shows one team's history from the working save file in eight panels that overlap: player
''' records, coach records, head-to-head wins and losses, player season stats, season recaps,
''' awards, draft picks and transactions. Load builds each DataTable's columns and binds it to its
''' grid, fills the league, record-type and season combo boxes, and only then sets FormLoaded.
''' Picking a league fills the team combo, and picking a team writes League.TeamLoaded and refills
''' the tables through the Update and Populate methods, which all read that shared value. Every
''' database read goes through the shared HistoryRS field, so one read has to finish before the next
''' starts. The player history panel fills only when its Go button is clicked.
''' </summary>
Public Class frmTeamHistory

#Region "DOMAIN"
    ''' <summary>
    ''' Stays False while Load fills the combo boxes, so cmbTeams_SelectedIndexChanged does not
    ''' overwrite League.TeamLoaded or refill the record tables during setup. Load sets it True only
    ''' after every combo is bound.
    ''' </summary>
    Private FormLoaded As Boolean

    ''' <summary>
    ''' Shared by Load, butGoPH_Click and the Update...Model methods. Each of them opens the save
    ''' file, reads its rows, then closes and releases the object before returning.
    ''' </summary>
    Private HistoryDB As DAO.Database 'initialize database object to allow opening of database file
    ''' <summary>
    ''' Also used by PopulateCoachRecords, which opens its own database object but reads through
    ''' this same recordset field.
    ''' </summary>
    Private HistoryRS As DAO.Recordset 'initialize recordset object to store selected records

    ''' <summary>
    ''' Holds ValueDescriptionPair items bound to cmbLeagues. Value is the number stored in
    ''' League.LeagueLoaded, and Description is the text shown.
    ''' </summary>
    Private LeagueItems As New ArrayList
    ''' <summary>
    ''' Rebuilt by cmbLeagues_SelectedIndexChanged on every league change. It holds that league's
    ''' teams sorted by name, with each TeamID as the value.
    ''' </summary>
    Private TeamItems As New ArrayList
    ''' <summary>
    ''' Filled once in Load, newest season first, and bound to both cmbPHStart and cmbPHEnd. Each
    ''' value is a SeasonID that butGoPH_Click puts into its query.
    ''' </summary>
    Private SeasonItems As New ArrayList

    ''' <summary>
    ''' Load defines its columns. The hidden "order" column keeps the rank as a number so the grid
    ''' can be put back in rank order.
    ''' </summary>
    Private PlayerRecordsTable As New DataTable 'temp table for storing player records
    Private CoachRecordsTable As New DataTable 'temp table for storing coach records
    ''' <summary>
    ''' Only butGoPH_Click fills this table. Team changes leave it as it was.
    ''' </summary>
    Private PlayerHistoryTable As New DataTable 'temp table for storing player history
    ''' <summary>
    ''' Wins and Losses are Short columns, so the grid sorts them as numbers and not as text.
    ''' </summary>
    Private WLTable As New DataTable 'temp table for storing w/l records
    Private RecapTable As New DataTable 'temp table for storing recap records
    Private AwardTable As New DataTable 'temp table for storing award winners
    Private DraftTable As New DataTable 'temp table for storing draft data
    Private TransactionsTable As New DataTable 'temp table for storing transactions
#End Region
#Region "FORM MANIPULATION"
    ''' <summary>
    ''' The order of steps matters. Tables are bound to their grids before any combo gets items,
    ''' because selecting a combo item raises handlers that fill those tables. The league combo is
    ''' set before the record-type and coach combos, so League.TeamLoaded is settled before the
    ''' records are first built.
    ''' </summary>
    Private Sub frmTeamHistory_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim x As Integer
        Dim y As Short
        Dim SeasonIDCounter As Integer
        Dim SeasonYear As Short
        Me.MdiParent = frmBackground
        ' Each image is read from a path relative to the application folder. Image.FromFile throws
        ' if a file is missing, which would stop Load at that point.
        Me.BackgroundImage = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/teamhistory.res")
        FormLoaded = False

        ' All eight tab buttons start visible, so no panel is marked as current until a tab is
        ' clicked.
        butPlayerRec.Visible = True
        butCoachRec.Visible = True
        butHistStand.Visible = True
        butPlayerHistory.Visible = True
        butSeasons.Visible = True
        butAwards.Visible = True
        butDraft.Visible = True
        butTransactions.Visible = True

        ' Every panel is placed at the same origin. The panels overlap, and the tab click handlers
        ' choose which one shows by setting Visible alone.
        With Me.fraPlayerRecords
            .Left = 0 : .Top = 0
            .BackgroundImage = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/th_precords.res")
        End With

        With Me.fraCoachRecords
            .Left = 0 : .Top = 0
            .BackgroundImage = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/th_crecords.res")
        End With

        With Me.fraWL
            .Left = 0 : .Top = 0
            .BackgroundImage = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/th_wl.res")
        End With

        With Me.fraPlayerHistory
            .Left = 0 : .Top = 0
            .BackgroundImage = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/th_phistory.res")
        End With

        With Me.fraRecap
            .Left = 0 : .Top = 0
            .BackgroundImage = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/th_recaps.res")
        End With

        With Me.fraAwardWinners
            .Left = 0 : .Top = 0
            .BackgroundImage = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/th_awards.res")
        End With

        With Me.fraDraft
            .Left = 0 : .Top = 0
            .BackgroundImage = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/th_draft.res")
        End With

        With Me.fraTransactions
            .Left = 0 : .Top = 0
            .BackgroundImage = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/th_transactions.res")
        End With

        ' The grid makes its columns from the table when DataSource is set. The Columns(n) calls
        ' below therefore depend on the columns existing first and on the order in which they were
        ' added.
        PlayerRecordsTable.Columns.Add("Rank", GetType(String))
        PlayerRecordsTable.Columns.Add("Name", GetType(String))
        PlayerRecordsTable.Columns.Add("Team", GetType(String))
        PlayerRecordsTable.Columns.Add("Stat", GetType(String))
        PlayerRecordsTable.Columns.Add("Year", GetType(String))
        PlayerRecordsTable.Columns.Add("Opponent", GetType(String))
        ' Holds the rank as a Short. It is sorted by PlayerRecordsGrid_ColumnHeaderMouseClick,
        ' because sorting the text in "Rank" would put "  10." before "  2.".
        PlayerRecordsTable.Columns.Add("order", GetType(Short))
        PlayerRecordsGridSource.DataSource = PlayerRecordsTable
        PlayerRecordsGrid.DataSource = PlayerRecordsGridSource
        PlayerRecordsGrid.Columns(0).Width = 70
        PlayerRecordsGrid.Columns(1).Width = 215
        PlayerRecordsGrid.Columns(2).Width = 190
        PlayerRecordsGrid.Columns(3).Width = 72
        PlayerRecordsGrid.Columns(4).Width = 70
        PlayerRecordsGrid.Columns(5).Width = 175
        ' Index 6 is the seventh column added, "order", so the numeric sort key is not shown.
        PlayerRecordsGrid.Columns(6).Visible = False
        PlayerRecordsGrid.Columns(6).Visible = False
        ' The alignment is set on each column's cell template after binding. This aligns the Rank,
        ' Name and Team text to the left.
        PlayerRecordsGrid.Columns(0).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        PlayerRecordsGrid.Columns(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        PlayerRecordsGrid.Columns(1).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        PlayerRecordsGrid.Columns(2).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        PlayerRecordsGrid.Columns(2).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft

        ' Four columns and no hidden key. PopulateCoachRecords adds the rank, coach, team name and
        ' the chosen stat in this order.
        CoachRecordsTable.Columns.Add("Rank", GetType(String))
        CoachRecordsTable.Columns.Add("Name", GetType(String))
        CoachRecordsTable.Columns.Add("Team", GetType(String))
        CoachRecordsTable.Columns.Add("Stat", GetType(String))
        CoachRecordsGridSource.DataSource = CoachRecordsTable
        CoachRecordsGrid.DataSource = CoachRecordsGridSource
        CoachRecordsGrid.Columns(0).Width = 105
        CoachRecordsGrid.Columns(1).Width = 255
        CoachRecordsGrid.Columns(2).Width = 295
        CoachRecordsGrid.Columns(3).Width = 146
        CoachRecordsGrid.Columns(0).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        CoachRecordsGrid.Columns(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        CoachRecordsGrid.Columns(1).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        CoachRecordsGrid.Columns(2).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        CoachRecordsGrid.Columns(2).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft

        ' Sixteen text columns. butGoPH_Click adds its values by position in this exact order, so
        ' any column added or moved here needs the same change there.
        PlayerHistoryTable.Columns.Add("Season", GetType(String))
        PlayerHistoryTable.Columns.Add("Player", GetType(String))
        PlayerHistoryTable.Columns.Add("G", GetType(String))
        PlayerHistoryTable.Columns.Add("GS", GetType(String))
        PlayerHistoryTable.Columns.Add("MPG", GetType(String))
        PlayerHistoryTable.Columns.Add("FGM-A", GetType(String))
        PlayerHistoryTable.Columns.Add("FG%", GetType(String))
        PlayerHistoryTable.Columns.Add("FTM-A", GetType(String))
        PlayerHistoryTable.Columns.Add("FT%", GetType(String))
        PlayerHistoryTable.Columns.Add("3PM-A", GetType(String))
        PlayerHistoryTable.Columns.Add("3P%", GetType(String))
        PlayerHistoryTable.Columns.Add("PPG", GetType(String))
        PlayerHistoryTable.Columns.Add("APG", GetType(String))
        PlayerHistoryTable.Columns.Add("RPG", GetType(String))
        PlayerHistoryTable.Columns.Add("SPG", GetType(String))
        PlayerHistoryTable.Columns.Add("BPG", GetType(String))
        PlayerHistoryGridSource.DataSource = PlayerHistoryTable : PlayerHistoryGrid.DataSource = PlayerHistoryGridSource
        PlayerHistoryGrid.Columns(0).Width = 45
        PlayerHistoryGrid.Columns(1).Width = 111
        PlayerHistoryGrid.Columns(2).Width = 40
        PlayerHistoryGrid.Columns(3).Width = 40
        PlayerHistoryGrid.Columns(4).Width = 45
        PlayerHistoryGrid.Columns(5).Width = 60
        PlayerHistoryGrid.Columns(6).Width = 45
        PlayerHistoryGrid.Columns(7).Width = 50
        PlayerHistoryGrid.Columns(8).Width = 45
        PlayerHistoryGrid.Columns(9).Width = 50
        PlayerHistoryGrid.Columns(10).Width = 45
        PlayerHistoryGrid.Columns(11).Width = 45
        PlayerHistoryGrid.Columns(12).Width = 45
        PlayerHistoryGrid.Columns(13).Width = 45
        PlayerHistoryGrid.Columns(14).Width = 45
        PlayerHistoryGrid.Columns(15).Width = 45

        ' WLTable has one row for each opponent. UpdateWLModel passes the team name, then the wins
        ' and losses against that team.
        WLTable.Columns.Add("Team", GetType(String))
        WLTable.Columns.Add("Wins", GetType(Short))
        WLTable.Columns.Add("Losses", GetType(Short))
        WLGridSource.DataSource = WLTable : WLGrid.DataSource = WLGridSource
        WLGrid.Columns(0).Width = 335
        WLGrid.Columns(1).Width = 115
        WLGrid.Columns(2).Width = 351
        WLGrid.Columns(0).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        WLGrid.Columns(0).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft

        RecapTable.Columns.Add("Season", GetType(String))
        RecapTable.Columns.Add("Coach", GetType(String))
        RecapTable.Columns.Add("Record", GetType(String))
        RecapTable.Columns.Add("Postseason", GetType(String))
        ' coachid keeps each recap row's coach id with the row, but the column is hidden from
        ' view.
        RecapTable.Columns.Add("coachid", GetType(Short))
        RecapGridSource.DataSource = RecapTable : RecapGrid.DataSource = RecapGridSource
        RecapGrid.Columns(0).Width = 75
        RecapGrid.Columns(1).Width = 242
        RecapGrid.Columns(2).Width = 284
        RecapGrid.Columns(3).Width = 200
        RecapGrid.Columns(4).Visible = False
        RecapGrid.Columns(4).Visible = False
        RecapGrid.Columns(0).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        RecapGrid.Columns(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        RecapGrid.Columns(1).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        RecapGrid.Columns(2).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        RecapGrid.Columns(2).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        RecapGrid.Columns(3).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        RecapGrid.Columns(3).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft

        AwardTable.Columns.Add("Season", GetType(String))
        AwardTable.Columns.Add("Award", GetType(String))
        AwardTable.Columns.Add("Winner", GetType(String))
        ' playerid travels with each award row and is hidden, like the id columns of the draft and
        ' transaction tables.
        AwardTable.Columns.Add("playerid", GetType(Short))
        AwardGridSource.DataSource = AwardTable : AwardGrid.DataSource = AwardGridSource
        AwardGrid.Columns(0).Width = 75
        AwardGrid.Columns(1).Width = 300
        AwardGrid.Columns(2).Width = 426
        AwardGrid.Columns(3).Visible = False
        AwardGrid.Columns(3).Visible = False
        AwardGrid.Columns(0).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        AwardGrid.Columns(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        AwardGrid.Columns(1).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        AwardGrid.Columns(2).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        AwardGrid.Columns(2).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft

        ' The Pick column holds text such as "2-15" (round, then pick), which UpdateDraftModel
        ' builds. It is not a number.
        DraftTable.Columns.Add("Season", GetType(String))
        DraftTable.Columns.Add("Pick", GetType(String))
        DraftTable.Columns.Add("Player", GetType(String))
        DraftTable.Columns.Add("From", GetType(String))
        DraftTable.Columns.Add("playerid", GetType(Short))
        DraftGridSource.DataSource = DraftTable : DraftGrid.DataSource = DraftGridSource
        DraftGrid.Columns(0).Width = 75
        DraftGrid.Columns(1).Width = 100
        DraftGrid.Columns(2).Width = 326
        DraftGrid.Columns(3).Width = 300
        DraftGrid.Columns(4).Visible = False
        DraftGrid.Columns(4).Visible = False
        ' Only the Player and From columns are set to left alignment here. Season and Pick keep
        ' the grid's default.
        DraftGrid.Columns(2).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        DraftGrid.Columns(2).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        DraftGrid.Columns(3).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        DraftGrid.Columns(3).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft

        ' Transactions show no season or day column. Those fields only set the row order in
        ' UpdateTransactionsModel.
        TransactionsTable.Columns.Add("Player", GetType(String))
        TransactionsTable.Columns.Add("Transaction", GetType(String))
        TransactionsTable.Columns.Add("playerid", GetType(Short))
        TransactionsGridSource.DataSource = TransactionsTable : TransactionsGrid.DataSource = TransactionsGridSource
        TransactionsGrid.Columns(0).Width = 300
        TransactionsGrid.Columns(1).Width = 501
        TransactionsGrid.Columns(2).Visible = False
        TransactionsGrid.Columns(2).Visible = False
        TransactionsGrid.Columns(0).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        TransactionsGrid.Columns(0).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        TransactionsGrid.Columns(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        TransactionsGrid.Columns(1).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft

        'Populate comboboxes
        LeagueItems.Clear()
        ' The old binding and items are removed before LeagueItems is bound again.
        Me.cmbLeagues.DataSource = Nothing : Me.cmbLeagues.Items.Clear()
        ' The first two entries get the values 1 and 2, the values UpdateWLModel tests for in
        ' League.LeagueLoaded.
        For x = 1 To 2
            LeagueItems.Add(New ValueDescriptionPair(x, League.GetLeagueName(CShort(x))))
        Next x

        ' When IgnoreForeign is set, the combo holds only those two entries.
        If Not League.IgnoreForeign Then
            ' Conferences 3 to 11 get the values 12 to 20 (y + 9). For example, conference 3
            ' becomes 12, and cmbLeagues_SelectedIndexChanged turns that value into the first team
            ' of an eight-team block.
            For y = 3 To 11
                LeagueItems.Add(New ValueDescriptionPair(y + 9, League.GetConfName(CShort(y))))
            Next y
        End If

        ' Binding the DataSource selects the first item and raises
        ' cmbLeagues_SelectedIndexChanged, which fills cmbTeams.
        With Me.cmbLeagues
            .DisplayMember = "Description" : .ValueMember = "Value"
            .DataSource = LeagueItems
        End With

        ' The loaded team id picks the league entry: ids up to 32 give index 0 and ids 33 to 48
        ' give index 1. Higher ids go to their conference's entry, so team 40 selects index 1.
        If League.TeamLoaded <= 32 Then
            Me.cmbLeagues.SelectedIndex = 0
        ElseIf League.TeamLoaded <= 48 Then
            Me.cmbLeagues.SelectedIndex = 1
        Else
            Me.cmbLeagues.SelectedIndex = GetEuroDivision(League.TeamLoaded) - 10 'Conferences 12 to 20 are at combo indexes 2 to 10
        End If

        'Update comboboxes
        Me.cmbPlayerRecordsType.DataSource = Nothing : Me.cmbPlayerRecordsType.Items.Clear()
        ' The three entries line up with cases 0, 1 and 2 in UpdatePlayerRecords.
        Me.cmbPlayerRecordsType.Items.Add("Single Game")
        Me.cmbPlayerRecordsType.Items.Add("Single Season")
        Me.cmbPlayerRecordsType.Items.Add("Career")
        ' Selecting index 0 raises cmbPlayerRecordsType_SelectedIndexChanged. That handler builds
        ' the category list and selects a category, which triggers the first UpdatePlayerRecords
        ' for the team chosen above.
        Me.cmbPlayerRecordsType.SelectedIndex = 0

        Me.cmbCoachRecordsCategory.DataSource = Nothing : Me.cmbCoachRecordsCategory.Items.Clear()
        ' The positions 0 to 4 are the cases PopulateCoachRecords tests, so this order must match
        ' that method.
        Me.cmbCoachRecordsCategory.Items.Add("Wins")
        Me.cmbCoachRecordsCategory.Items.Add("Losses")
        Me.cmbCoachRecordsCategory.Items.Add("Win Pct.")
        Me.cmbCoachRecordsCategory.Items.Add("Playoffs")
        Me.cmbCoachRecordsCategory.Items.Add("Championships")
        ' This raises cmbCoachRecordsCategory_SelectedIndexChanged, so the coach records are built
        ' here even though FormLoaded is still False.
        Me.cmbCoachRecordsCategory.SelectedIndex = 0

        ' SeasonYear starts at the current season and can only move down. It ends as the earliest
        ' SeasonID in SeasonStats, or stays at the current season when no earlier row exists.
        SeasonYear = League.SeasonID
        ' The query is sorted by SeasonID, but the loop still compares every row, so the result
        ' does not depend on that sort.
        HistoryDB = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", True, True) : HistoryRS = HistoryDB.OpenRecordset("SELECT SeasonID FROM SeasonStats ORDER BY SeasonID")
        While Not HistoryRS.EOF
            If HistoryRS.Fields.Item("SeasonID").Value < SeasonYear Then SeasonYear = CShort(HistoryRS.Fields.Item("SeasonID").Value)
            HistoryRS.MoveNext()
        End While
        ' Closing and releasing both COM objects lets go of the save file before the other methods
        ' open it again.
        HistoryRS.Close() : System.Runtime.InteropServices.Marshal.ReleaseComObject(HistoryRS)
        HistoryDB.Close() : System.Runtime.InteropServices.Marshal.ReleaseComObject(HistoryDB)

        ' Seasons are listed newest first. With GameDate at most 363 the current season is left
        ' out: SeasonID 5 with an earliest season of 3 gives 4, 3. Above 363 the list starts one
        ' higher and gives 5, 4, 3.
        If League.GameDate <= 363 Then
            y = -1
            ' With no earlier season, a single "N/A" entry with value 0 is added so both season
            ' combos still have an index 0. A query with that value asks for SeasonID 0 through 0.
            If SeasonYear <> League.SeasonID Then
                For SeasonIDCounter = League.SeasonID - SeasonYear To 1 Step -1
                    y = y + 1S
                    SeasonItems.Add(New ValueDescriptionPair(SeasonYear + SeasonIDCounter - 1, CStr(SeasonYear + SeasonIDCounter - 1)))
                Next SeasonIDCounter
            Else
                SeasonItems.Add(New ValueDescriptionPair(0, "N/A"))
            End If
        Else
            y = -1
            ' SeasonYear is at most SeasonID here, so this loop runs at least once. When there are
            ' no earlier stats it lists just the current season.
            If SeasonYear <> League.SeasonID + 1 Then
                For SeasonIDCounter = (League.SeasonID + 1) - SeasonYear To 1 Step -1
                    y = y + 1S
                    SeasonItems.Add(New ValueDescriptionPair(SeasonYear + SeasonIDCounter - 1, CStr(SeasonYear + SeasonIDCounter - 1)))
                Next SeasonIDCounter
            Else
                SeasonItems.Add(New ValueDescriptionPair(0, "N/A"))
            End If
        End If

        ' Both season combos are bound to the same SeasonItems list and start on index 0, the
        ' newest season.
        Me.cmbPHStart.DataSource = Nothing : Me.cmbPHStart.Items.Clear()
        With Me.cmbPHStart
            .DisplayMember = "Description" : .ValueMember = "Value"
            .DataSource = SeasonItems
        End With : Me.cmbPHStart.SelectedIndex = 0

        Me.cmbPHEnd.DataSource = Nothing : Me.cmbPHEnd.Items.Clear()
        With Me.cmbPHEnd
            .DisplayMember = "Description" : .ValueMember = "Value"
            .DataSource = (SeasonItems)
        End With : Me.cmbPHEnd.SelectedIndex = 0

        ' From here on, team changes write League.TeamLoaded and rebuild the coach and player
        ' record tables.
        FormLoaded = True

        'Update form position
        Me.Left = 3 : Me.Top = 133

    End Sub
#End Region
#Region "OBJECT MANIPULATION"
    ''' <summary>
    ''' Rebuilds cmbTeams for the chosen league. It copies each team's city and name, with its
    ''' TeamID, into parallel arrays starting at index 1, then bubble-sorts them by name with the
    ''' ids swapped alongside. It then binds the sorted list and reselects League.TeamLoaded if that
    ''' team is in it.
    ''' </summary>
    Private Sub cmbLeagues_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbLeagues.SelectedIndexChanged
        Dim I, x, y, z As Short
        ' The arrays have indexes 0 to 32 and are filled from 1, so a league can hold at most 32
        ' teams here.
        Dim TestArray(32) As String, TestArray2(32) As Short, tempString As String, tempYear As Short
        ' Stores the chosen value (1, 2 or 12 to 20). UpdateWLModel later reads it to pick the
        ' range of opponents.
        League.LeagueLoaded = CShort(cmbLeagues.SelectedValue)
        ' The old binding is cleared so the list can be rebuilt. Setting DataSource below raises
        ' cmbTeams_SelectedIndexChanged.
        TeamItems.Clear() : cmbTeams.DataSource = Nothing : cmbTeams.Items.Clear()
        If cmbLeagues.SelectedIndex = 0 Then
            'NBA TEAMS
            For I = 1 To (League.NumTeams)
                ' TeamList is indexed by the same number held in TeamID and TeamLoaded. The other
                ' methods depend on this when they call TeamList.Item(League.TeamLoaded).
                TestArray(I) = TeamList.Item(I).GetCityName & " " & TeamList.Item(I).GetTeamName
                TestArray2(I) = TeamList.Item(I).TeamID
            Next I
            ' Running the adjacent-swap pass NumTeams times is enough to finish the sort. Each
            ' pass moves the largest remaining name to its final place, so ["Denver", "Boston",
            ' "Atlanta"] is in order after two passes.
            For z = 1 To (League.NumTeams)
                'Sort team array
                For x = 1 To (League.NumTeams - 1)
                    ' Names are compared as strings. TestArray2 is swapped with TestArray so each
                    ' id stays with its name.
                    If TestArray(x) > TestArray(x + 1) Then
                        tempString = TestArray(x)
                        TestArray(x) = TestArray(x + 1)
                        TestArray(x + 1) = tempString
                        tempYear = TestArray2(x)
                        TestArray2(x) = TestArray2(x + 1)
                        TestArray2(x + 1) = tempYear
                    End If
                Next x
            Next z
            For I = 1 To (League.NumTeams)
                tempString = TestArray(I)
                TeamItems.Add(New ValueDescriptionPair(TestArray2(I), tempString))
            Next I
            With cmbTeams
                .DisplayMember = "Description"
                .ValueMember = "Value"
                .DataSource = TeamItems
            End With
            ' Selects the entry whose value equals TeamLoaded. If none matches, the combo keeps
            ' the selection the binding gave it.
            For x = 0 To (League.NumTeams - 1)
                If TeamItems(x).value = League.TeamLoaded Then cmbTeams.SelectedIndex = x
            Next x
        ElseIf cmbLeagues.SelectedIndex = 1 Then
            'DRAFT TEAMS
            For I = 33 To 48
                ' Teams 33 to 48 go into array positions 1 to 16 (I - 32), so the sorting code
                ' works the same as for the first league.
                TestArray(I - 32) = TeamList.Item(I).GetCityName & " " & TeamList.Item(I).GetTeamName
                TestArray2(I - 32) = TeamList.Item(I).TeamID
            Next I
            ' Sixteen passes over 15 adjacent pairs fully sort the 16 teams.
            For z = 1 To 16
                'Sort team array
                For x = 1 To (15)
                    If TestArray(x) > TestArray(x + 1) Then
                        tempString = TestArray(x)
                        TestArray(x) = TestArray(x + 1)
                        TestArray(x + 1) = tempString
                        tempYear = TestArray2(x)
                        TestArray2(x) = TestArray2(x + 1)
                        TestArray2(x + 1) = tempYear
                    End If
                Next x
            Next z
            For I = 1 To 16
                tempString = TestArray(I)
                TeamItems.Add(New ValueDescriptionPair(TestArray2(I), tempString))
            Next I
            With cmbTeams
                .DisplayMember = "Description"
                .ValueMember = "Value"
                .DataSource = TeamItems
            End With
            For x = 0 To (15)
                If TeamItems(x).value = League.TeamLoaded Then cmbTeams.SelectedIndex = x
            Next x
        Else
            'EUROLEAGUE TEAMS
            y = 0
            ' 16 * 2 + 17 is 49, the first entry after the two blocks that end at 48. Each step in
            ' the conference value from 12 moves the start by 8 entries.
            z = (League.LeagueLoaded - 12) * 8 + (16 * 2 + 17) 'Start order is first team listed in the database
            ' For example, League.LeagueLoaded 13 gives z = 8 + 49 = 57, so teams 57 to 64 are
            ' read into positions 1 to 8.
            For I = z To (z + 7) 'Displays teams in database order
                y = y + 1
                TestArray(y) = TeamList.Item(I).GetCityName & " " & TeamList.Item(I).GetTeamName
                TestArray2(y) = TeamList.Item(I).TeamID
            Next I
            ' z is reused as the pass counter once the start index is no longer needed.
            For z = 1 To 8
                'Sort team array
                For x = 1 To 7
                    If TestArray(x) > TestArray(x + 1) Then
                        tempString = TestArray(x)
                        TestArray(x) = TestArray(x + 1)
                        TestArray(x + 1) = tempString
                        tempYear = TestArray2(x)
                        TestArray2(x) = TestArray2(x + 1)
                        TestArray2(x + 1) = tempYear
                    End If
                Next x
            Next z
            For I = 1 To 8
                tempString = TestArray(I)
                TeamItems.Add(New ValueDescriptionPair(TestArray2(I), tempString))
            Next I
            With cmbTeams
                .DisplayMember = "Description"
                .ValueMember = "Value"
                .DataSource = TeamItems
            End With
            ' Only the eight entries of this conference are checked for League.TeamLoaded.
            For x = 0 To 7
                If TeamItems(x).value = League.TeamLoaded Then cmbTeams.SelectedIndex = x
            Next x
        End If
    End Sub
    ''' <summary>
    ''' Keeps the team panels in step with the chosen team. Before Load finishes, only the five
    ''' model tables are refilled, using whatever TeamLoaded already holds. After Load, the
    ''' selection is written to League.TeamLoaded first, because the logo, coach, player-record and
    ''' model methods all read it. The player history table is not refreshed here.
    ''' </summary>
    Private Sub cmbTeams_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbTeams.SelectedIndexChanged

        If FormLoaded Then
            ' SelectedValue is the TeamID taken from the chosen ValueDescriptionPair.
            League.TeamLoaded = CShort(cmbTeams.SelectedValue)
            TeamHistPicUpdate()
            PopulateCoachRecords()
            UpdatePlayerRecords()
        End If

        'Update models
        UpdateWLModel()
        UpdateRecapModel()
        UpdateAwardModel()
        UpdateDraftModel()
        UpdateTransactionsModel()

    End Sub
    ''' <summary>
    ''' The logo path is League.GetLogoPath joined to the team's own path. If that file does not
    ''' exist the picture is cleared, and with TeamLoaded at 0 or below the current image is left as
    ''' it is.
    ''' </summary>
    Private Sub TeamHistPicUpdate()
        'Update team image
        If League.TeamLoaded > 0 Then
            If fileExists(League.GetLogoPath & TeamList.Item(League.TeamLoaded).GetLogoPath) Then
                imgTeamLogo.Image = Image.FromFile(League.GetLogoPath & TeamList.Item(League.TeamLoaded).GetLogoPath)
            Else
                imgTeamLogo.Image = Nothing
            End If
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the category list for the chosen record type and tries to keep the previous
    ''' category. Season and career records offer 17 categories, while single game offers the first
    ''' 14. Going from Games (16) in career to single game falls back to 0, Field Goals Made.
    ''' </summary>
    Private Sub cmbPlayerRecordsType_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbPlayerRecordsType.SelectedIndexChanged
        ' The index is read before the list is cleared, because clearing resets the selection.
        Dim lTemp As Short = CShort(cmbPlayerRecordsCategory.SelectedIndex)

        Me.cmbPlayerRecordsCategory.DataSource = Nothing : Me.cmbPlayerRecordsCategory.Items.Clear()

        If cmbPlayerRecordsType.SelectedIndex > 0 Then
            ' This order must match ConvertSeasonRecordIndex, which receives this index plus one:
            ' Field Goals Made is 0 here and case 1 there.
            Me.cmbPlayerRecordsCategory.Items.Add("Field Goals Made")
            Me.cmbPlayerRecordsCategory.Items.Add("Field Goals Attempted")
            Me.cmbPlayerRecordsCategory.Items.Add("Free Throws Made")
            Me.cmbPlayerRecordsCategory.Items.Add("Free Throws Attempted")
            Me.cmbPlayerRecordsCategory.Items.Add("3 Pointers Made")
            Me.cmbPlayerRecordsCategory.Items.Add("3 Pointers Attempted")
            Me.cmbPlayerRecordsCategory.Items.Add("Field Goal Pct.")
            Me.cmbPlayerRecordsCategory.Items.Add("Free Throw Pct.")
            Me.cmbPlayerRecordsCategory.Items.Add("3 Point Pct.")
            Me.cmbPlayerRecordsCategory.Items.Add("Points")
            Me.cmbPlayerRecordsCategory.Items.Add("Assists")
            Me.cmbPlayerRecordsCategory.Items.Add("Rebounds")
            Me.cmbPlayerRecordsCategory.Items.Add("Steals")
            Me.cmbPlayerRecordsCategory.Items.Add("Blocks")
            Me.cmbPlayerRecordsCategory.Items.Add("Double Doubles")
            Me.cmbPlayerRecordsCategory.Items.Add("Triple Doubles")
            Me.cmbPlayerRecordsCategory.Items.Add("Games")
            ' On the first call nothing was selected (index -1), so the first category is chosen.
            ' Either selection raises the category handler, which rebuilds the records.
            If lTemp <= 0 Then
                Me.cmbPlayerRecordsCategory.SelectedIndex = 0
            Else
                Me.cmbPlayerRecordsCategory.SelectedIndex = lTemp
            End If
        Else
            Me.cmbPlayerRecordsCategory.Items.Add("Field Goals Made")
            Me.cmbPlayerRecordsCategory.Items.Add("Field Goals Attempted")
            Me.cmbPlayerRecordsCategory.Items.Add("Free Throws Made")
            Me.cmbPlayerRecordsCategory.Items.Add("Free Throws Attempted")
            Me.cmbPlayerRecordsCategory.Items.Add("3 Pointers Made")
            Me.cmbPlayerRecordsCategory.Items.Add("3 Pointers Attempted")
            Me.cmbPlayerRecordsCategory.Items.Add("Field Goal Pct.")
            Me.cmbPlayerRecordsCategory.Items.Add("Free Throw Pct.")
            Me.cmbPlayerRecordsCategory.Items.Add("3 Point Pct.")
            Me.cmbPlayerRecordsCategory.Items.Add("Points")
            Me.cmbPlayerRecordsCategory.Items.Add("Assists")
            Me.cmbPlayerRecordsCategory.Items.Add("Rebounds")
            Me.cmbPlayerRecordsCategory.Items.Add("Steals")
            Me.cmbPlayerRecordsCategory.Items.Add("Blocks")
            ' Indexes 14 to 16 exist only in the longer list, so they reset to 0 here.
            If lTemp <= 0 Or lTemp >= 14 Then
                Me.cmbPlayerRecordsCategory.SelectedIndex = 0
            Else : Me.cmbPlayerRecordsCategory.SelectedIndex = lTemp
            End If
        End If

    End Sub
    ''' <summary>
    ''' Any category change, including the one made while the type list is rebuilt, rebuilds the
    ''' whole player records table.
    ''' </summary>
    Private Sub cmbPlayerRecordsCategory_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbPlayerRecordsCategory.SelectedIndexChanged
        UpdatePlayerRecords()
    End Sub
    ''' <summary>
    ''' Each change reruns the full CoachHistory read, because totals are not kept between calls.
    ''' </summary>
    Private Sub cmbCoachRecordsCategory_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbCoachRecordsCategory.SelectedIndexChanged
        PopulateCoachRecords()
    End Sub
#End Region
#Region "FUNCTIONS"
    ''' <summary>
    ''' Fills up to 30 ranked rows for the chosen type and category from the team's record lists,
    ''' skipping any rank whose value is 0 or less. The category position plus one goes through
    ''' ConvertSeasonRecordIndex to get the key that every record accessor takes.
    ''' </summary>
    Private Sub UpdatePlayerRecords()
        'This sub uses team record data input to identify single game, single season, and career high records for teams and players
        Dim I As Integer
        ' NVAL holds the stat already formatted as text, because the "Stat" column is a string
        ' column.
        Dim NVAL As String 'stat value

        ' Clear removes the rows but keeps the columns and the grid binding.
        PlayerRecordsTable.Clear()
        If cmbPlayerRecordsType.SelectedIndex = 0 Then
            'SINGLE GAME RECORDS 
            For I = 1 To 30
                ' The record lists are indexed by team id, then by rank from 1 to 30.
                If TeamGameRecordList.Item(League.TeamLoaded).Item(I).GetRecordValue(ConvertSeasonRecordIndex(cmbPlayerRecordsCategory.SelectedIndex + 1)) > 0 Then
                    ' Categories 7 to 9 are the three percentages and are shown with three
                    ' decimals, so 0.456 becomes ".456". The other categories are shown as plain
                    ' numbers.
                    If cmbPlayerRecordsCategory.SelectedIndex + 1 > 6 And cmbPlayerRecordsCategory.SelectedIndex + 1 < 10 Then
                        NVAL = Format(TeamGameRecordList.Item(League.TeamLoaded).Item(I).GetRecordValue(ConvertSeasonRecordIndex(cmbPlayerRecordsCategory.SelectedIndex + 1)), ".000")
                    Else
                        NVAL = CStr(TeamGameRecordList.Item(League.TeamLoaded).Item(I).GetRecordValue(ConvertSeasonRecordIndex(cmbPlayerRecordsCategory.SelectedIndex + 1)))
                    End If
                    PlayerRecordsTable.Rows.Add("  " & CStr(I) & ".", (TeamGameRecordList.Item(League.TeamLoaded).Item(I).GetRecordFullName(ConvertSeasonRecordIndex(cmbPlayerRecordsCategory.SelectedIndex + 1))), TeamList.Item(TeamGameRecordList.Item(League.TeamLoaded).Item(I).GetRecordTeam(ConvertSeasonRecordIndex(cmbPlayerRecordsCategory.SelectedIndex + 1))).GetTeamName, NVAL, TeamGameRecordList.Item(League.TeamLoaded).Item(I).GetRecordYear(ConvertSeasonRecordIndex(cmbPlayerRecordsCategory.SelectedIndex + 1)), TeamList.Item(TeamGameRecordList.Item(League.TeamLoaded).Item(I).GetRecordOpp(ConvertSeasonRecordIndex(cmbPlayerRecordsCategory.SelectedIndex + 1))).GetTeamName, I)
                End If
            Next I
        ElseIf cmbPlayerRecordsType.SelectedIndex = 1 Then
            'SINGLE SEASON RECORDS
            For I = 1 To 30
                If TeamSeasonRecordList.Item(League.TeamLoaded).Item(I).GetRecordValue(ConvertSeasonRecordIndex(cmbPlayerRecordsCategory.SelectedIndex + 1)) > 0 Then
                    If cmbPlayerRecordsCategory.SelectedIndex + 1 > 6 And cmbPlayerRecordsCategory.SelectedIndex + 1 < 10 Then
                        NVAL = Format(TeamSeasonRecordList.Item(League.TeamLoaded).Item(I).GetRecordValue(ConvertSeasonRecordIndex(cmbPlayerRecordsCategory.SelectedIndex + 1)), ".000")
                    Else
                        NVAL = CStr(TeamSeasonRecordList.Item(League.TeamLoaded).Item(I).GetRecordValue(ConvertSeasonRecordIndex(cmbPlayerRecordsCategory.SelectedIndex + 1)))
                    End If
                    ' Season rows put a single space in the Opponent column. Only single-game rows
                    ' name an opponent.
                    PlayerRecordsTable.Rows.Add("  " & CStr(I) & ".", (TeamSeasonRecordList.Item(League.TeamLoaded).Item(I).GetRecordFullName(ConvertSeasonRecordIndex(cmbPlayerRecordsCategory.SelectedIndex + 1))), TeamList.Item(TeamSeasonRecordList.Item(League.TeamLoaded).Item(I).GetRecordTeam(ConvertSeasonRecordIndex(cmbPlayerRecordsCategory.SelectedIndex + 1))).GetTeamName, NVAL, TeamSeasonRecordList.Item(League.TeamLoaded).Item(I).GetRecordYear(ConvertSeasonRecordIndex(cmbPlayerRecordsCategory.SelectedIndex + 1)), " ", I)
                End If
            Next I
        ElseIf cmbPlayerRecordsType.SelectedIndex = 2 Then
            'CAREER RECORDS
            For I = 1 To 30
                If TeamCareerRecordList.Item(League.TeamLoaded).Item(I).GetRecordValue(ConvertSeasonRecordIndex(cmbPlayerRecordsCategory.SelectedIndex + 1)) > 0 Then
                    If cmbPlayerRecordsCategory.SelectedIndex + 1 > 6 And cmbPlayerRecordsCategory.SelectedIndex + 1 < 10 Then
                        NVAL = Format(TeamCareerRecordList.Item(League.TeamLoaded).Item(I).GetRecordValue(ConvertSeasonRecordIndex(cmbPlayerRecordsCategory.SelectedIndex + 1)), ".000")
                    Else
                        NVAL = CStr(TeamCareerRecordList.Item(League.TeamLoaded).Item(I).GetRecordValue(ConvertSeasonRecordIndex(cmbPlayerRecordsCategory.SelectedIndex + 1)))
                    End If
                    ' Career rows use the same category keys as season rows and also leave the
                    ' opponent blank.
                    PlayerRecordsTable.Rows.Add("  " & CStr(I) & ".", (TeamCareerRecordList.Item(League.TeamLoaded).Item(I).GetRecordFullName(ConvertSeasonRecordIndex(cmbPlayerRecordsCategory.SelectedIndex + 1))), TeamList.Item(TeamCareerRecordList.Item(League.TeamLoaded).Item(I).GetRecordTeam(ConvertSeasonRecordIndex(cmbPlayerRecordsCategory.SelectedIndex + 1))).GetTeamName, NVAL, TeamCareerRecordList.Item(League.TeamLoaded).Item(I).GetRecordYear(ConvertSeasonRecordIndex(cmbPlayerRecordsCategory.SelectedIndex + 1)), " ", I)
                End If
            Next I
        End If
    End Sub
    ''' <summary>
    ''' Totals each coach's seasons with this team from CoachHistory and lists one row per coach
    ''' with the chosen statistic. Rows are read in season order, so coaches are numbered by their
    ''' first season, and that number, not the size of the stat, fills the Rank column.
    ''' </summary>
    Private Sub PopulateCoachRecords()
        Dim Found As Boolean
        Dim CoachDB As DAO.Database
        Dim FoundID As Short
        ' Slots 1 to 100 are used and 0 is ignored, so at most 100 different coaches per team fit.
        Dim CoachID(100) As Short
        Dim i, y As Short
        Dim Wins(100) As Short
        Dim Losses(100) As Short
        Dim Playoffs(100) As Short
        Dim Champ(100) As Short
        Dim Coach(100) As String
        Dim tempCoachInfo As String
        Dim lValue As String
        For i = 1 To 100
            CoachID(i) = 0
            Wins(i) = 0
            Losses(i) = 0
            Playoffs(i) = 0
            Champ(i) = 0
            Coach(i) = ""
        Next
        ' y counts the distinct coaches found so far and is the last filled slot in every array.
        y = 0 : CoachRecordsTable.Clear() : lValue = " "

        ' The database object here is the local CoachDB, but rows are read through the shared
        ' HistoryRS.
        CoachDB = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", True, True) : HistoryRS = CoachDB.OpenRecordset("SELECT * FROM CoachHistory WHERE TeamID = " & League.TeamLoaded & " ORDER BY Season")
        While Not HistoryRS.EOF
            tempCoachInfo = CStr(HistoryRS.Fields.Item("Team").Value)
            ' Only rows whose Team value ends in "HC)" are counted. That value must be at least
            ' three characters long, or Substring throws.
            If tempCoachInfo.Substring(tempCoachInfo.Length - 3) = "HC)" Then

                Found = False
                FoundID = 0

                ' This is a linear search of the coach ids stored in CoachID(1) to CoachID(y).
                For i = 1 To y
                    If HistoryRS.Fields.Item("CoachID").Value = CoachID(i) Then
                        Found = True
                        FoundID = i
                    End If
                Next

                ' A new coach takes the first row's values. Any non-empty Postseason counts as one
                ' playoff season, and a value equal to GetSaveName(1) & " Champions" also counts
                ' as a title.
                If Not Found Then
                    y = y + 1S
                    Coach(y) = CStr(HistoryRS.Fields.Item("CoachName").Value)
                    CoachID(y) = CShort(HistoryRS.Fields.Item("CoachID").Value)
                    Wins(y) = CShort(HistoryRS.Fields.Item("Wins").Value)
                    Losses(y) = CShort(HistoryRS.Fields.Item("Losses").Value)
                    If HistoryRS.Fields.Item("Postseason").Value <> "" Then
                        Playoffs(y) = 1
                        If HistoryRS.Fields.Item("Postseason").Value = League.GetSaveName(1) & " Champions" Then Champ(y) = 1
                    End If
                Else
                    ' A coach already seen gets this season added: 40-42 followed by 50-32 gives
                    ' 90-74. The sums pass through CShort, so they must stay within Short's range.
                    Wins(FoundID) = CShort(Wins(FoundID) + HistoryRS.Fields.Item("Wins").Value)
                    Losses(FoundID) = CShort(Losses(FoundID) + HistoryRS.Fields.Item("Losses").Value)
                    If HistoryRS.Fields.Item("Postseason").Value <> "" Then
                        Playoffs(FoundID) = Playoffs(FoundID) + 1S
                        If HistoryRS.Fields.Item("Postseason").Value = League.GetSaveName(1) & " Champions" Then Champ(FoundID) = Champ(FoundID) + 1S
                    End If
                End If

            End If
            HistoryRS.MoveNext()
        End While
        ' Only the database is closed at this point. The rows are already summed into the arrays.
        CoachDB.Close()

        For i = 1 To y
            ' The category position picks the stat: 0 wins, 1 losses, 2 win percentage, 3 playoff
            ' seasons, 4 titles.
            If cmbCoachRecordsCategory.SelectedIndex = 0 Then
                lValue = CStr(Wins(i))
            ElseIf cmbCoachRecordsCategory.SelectedIndex = 1 Then
                lValue = CStr(Losses(i))
            ElseIf cmbCoachRecordsCategory.SelectedIndex = 2 Then
                ' Win percentage is wins over games played: 90 wins and 74 losses gives 90 / 164,
                ' shown as "0.549". A coach with no games gets ".000", so there is no division by
                ' zero.
                If Wins(i) + Losses(i) > 0 Then
                    lValue = Format(CDbl(Wins(i)) / CDbl(Wins(i) + Losses(i)), "0.000")
                Else
                    lValue = ".000"
                End If
            ElseIf cmbCoachRecordsCategory.SelectedIndex = 3 Then
                lValue = CStr(Playoffs(i))
            ElseIf cmbCoachRecordsCategory.SelectedIndex = 4 Then
                lValue = CStr(Champ(i))
            End If
            ' The Team column is always the chosen team's name, because only that team's rows were
            ' read.
            CoachRecordsTable.Rows.Add(CStr(i) & ".", Coach(i), TeamList.Item(League.TeamLoaded).GetTeamName, lValue)
        Next i
    End Sub
    ''' <summary>
    ''' Runs the player history query for the chosen team and season range. The table is cleared
    ''' before the checks, so a missing selection leaves it empty. The range is inclusive and newest
    ''' first: start 3 and end 5 lists season 5, then 4, then 3, and a start later than the end
    ''' returns nothing.
    ''' </summary>
    Private Sub butGoPH_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butGoPH.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        PlayerHistoryTable.Clear()
        If cmbPHStart.SelectedIndex < 0 Or cmbPHEnd.SelectedIndex < 0 Or League.TeamLoaded <= 0 Then Exit Sub
        HistoryDB = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", True, True)
        ' The selected SeasonID values are joined straight into the SQL text as numbers. A value
        ' of 0 from the "N/A" entry matches only SeasonID 0.
        HistoryRS = HistoryDB.OpenRecordset("SELECT * FROM SeasonStats WHERE TeamID = " & League.TeamLoaded & " AND SeasonID >= " & cmbPHStart.SelectedValue & " AND SeasonID <= " & cmbPHEnd.SelectedValue & " ORDER BY SeasonID DESC")
        While Not HistoryRS.EOF
            ' Values are passed in the table's column order. Made and attempted shots become text
            ' such as "45-100", percentages get three decimals and per-game averages get one.
            PlayerHistoryTable.Rows.Add(HistoryRS.Fields.Item("SeasonID").Value, HistoryRS.Fields.Item("PlayerName").Value, HistoryRS.Fields.Item("G").Value, HistoryRS.Fields.Item("GS").Value, Format(HistoryRS.Fields.Item("MPG").Value, "0.0"), HistoryRS.Fields.Item("FGM").Value & "-" & HistoryRS.Fields.Item("FGA").Value, Format(HistoryRS.Fields.Item("FGPct").Value, "0.000"), HistoryRS.Fields.Item("FTM").Value & "-" & HistoryRS.Fields.Item("FTA").Value, Format(HistoryRS.Fields.Item("FTPct").Value, "0.000"), HistoryRS.Fields.Item("FG3PM").Value & "-" & HistoryRS.Fields.Item("FG3PA").Value, Format(HistoryRS.Fields.Item("FG3PPct").Value, "0.000"), Format(HistoryRS.Fields.Item("PPG").Value, "0.0"), Format(HistoryRS.Fields.Item("APG").Value, "0.0"), Format(HistoryRS.Fields.Item("RPG").Value, "0.0"), Format(HistoryRS.Fields.Item("SPG").Value, "0.0"), Format(HistoryRS.Fields.Item("BPG").Value, "0.0"))
            HistoryRS.MoveNext()
        End While
        HistoryRS.Close() : System.Runtime.InteropServices.Marshal.ReleaseComObject(HistoryRS)
        HistoryDB.Close() : System.Runtime.InteropServices.Marshal.ReleaseComObject(HistoryDB)
    End Sub
    ''' <summary>
    ''' Lists the chosen team's wins and losses against every other team in the league picked in
    ''' cmbLeagues. It passes each opponent's TeamID to GetvsTeamW and GetvsTeamL, and the team's
    ''' own row is skipped by comparing TeamIDs.
    ''' </summary>
    Private Sub UpdateWLModel()
        Dim x As Short
        WLTable.Clear()
        ' The values 1 and 2 are the first two league entries. The conference values 12 to 20 all
        ' fall into the third branch.
        If League.LeagueLoaded = 1 Then
            'NBA TOURNAMENT
            For x = 1 To League.NumTeams
                If TeamList.Item(x).TeamID <> League.TeamLoaded Then
                    WLTable.Rows.Add(TeamList.Item(x).GetCityName & " " & TeamList.Item(x).GetTeamName, TeamList.Item(League.TeamLoaded).GetvsTeamW(TeamList.Item(x).TeamID), TeamList.Item(League.TeamLoaded).GetvsTeamL(TeamList.Item(x).TeamID))
                End If
            Next x
        ElseIf League.LeagueLoaded = 2 Then
            'DRAFT TOURNAMENT
            For x = 33 To 48
                If TeamList.Item(x).TeamID <> League.TeamLoaded Then
                    WLTable.Rows.Add(TeamList.Item(x).GetCityName & " " & TeamList.Item(x).GetTeamName, TeamList.Item(League.TeamLoaded).GetvsTeamW(TeamList.Item(x).TeamID), TeamList.Item(League.TeamLoaded).GetvsTeamL(TeamList.Item(x).TeamID))
                End If
            Next x
        ElseIf League.LeagueLoaded >= 3 Then
            'Must go through all teams in the database (including those which may no longer be in leagues).
            For x = 49 To (49 + 71)
                ' x runs from 49 to 120, which is 72 teams, or nine blocks of eight. These are the
                ' same blocks cmbLeagues_SelectedIndexChanged reads for conferences 12 to 20, so
                ' every conference's opponents are listed together.
                If TeamList.Item(x).TeamID <> League.TeamLoaded Then
                    WLTable.Rows.Add(TeamList.Item(x).GetCityName & " " & TeamList.Item(x).GetTeamName, TeamList.Item(League.TeamLoaded).GetvsTeamW(TeamList.Item(x).TeamID), TeamList.Item(League.TeamLoaded).GetvsTeamL(TeamList.Item(x).TeamID))
                End If
            Next x
        End If
    End Sub
    ''' <summary>
    ''' Builds one recap row per season from CoachHistory, newest first, keeping only rows whose
    ''' Team value ends in "HC)". The record is shown as "W-L", so 50 wins and 32 losses gives
    ''' "50-32", and an empty Postseason becomes a single space.
    ''' </summary>
    Private Sub UpdateRecapModel()

        Dim CoachOut As String
        Dim lPostseason As String

        RecapTable.Clear()
        HistoryDB = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", True, True) : HistoryRS = HistoryDB.OpenRecordset("SELECT * FROM CoachHistory WHERE TeamID = " & League.TeamLoaded & " ORDER BY Season DESC")
        While Not HistoryRS.EOF
            CoachOut = CStr(HistoryRS.Fields.Item("Team").Value)
            ' Like PopulateCoachRecords, this needs a Team value at least three characters long
            ' for Substring.
            If CoachOut.Substring(CoachOut.Length - 3) = "HC)" Then
                If HistoryRS.Fields.Item("Postseason").Value <> "" Then
                    lPostseason = CStr(HistoryRS.Fields.Item("Postseason").Value)
                Else : lPostseason = " "
                End If
                RecapTable.Rows.Add(HistoryRS.Fields.Item("Season").Value, HistoryRS.Fields.Item("CoachName").Value, HistoryRS.Fields.Item("Wins").Value & "-" & HistoryRS.Fields.Item("Losses").Value, lPostseason, HistoryRS.Fields.Item("CoachID").Value)
            End If
            HistoryRS.MoveNext()
        End While
        HistoryRS.Close() : System.Runtime.InteropServices.Marshal.ReleaseComObject(HistoryRS)
        HistoryDB.Close() : System.Runtime.InteropServices.Marshal.ReleaseComObject(HistoryDB)

    End Sub
    ''' <summary>
    ''' Lists every award row for the team, newest season first, with no further filter. The player
    ''' id goes into the hidden column.
    ''' </summary>
    Private Sub UpdateAwardModel()
        AwardTable.Clear()
        HistoryDB = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", True, True) : HistoryRS = HistoryDB.OpenRecordset("SELECT * FROM Awards WHERE TeamID = " & League.TeamLoaded & " ORDER BY Season DESC")
        While Not HistoryRS.EOF
            AwardTable.Rows.Add(HistoryRS.Fields.Item("Season").Value, HistoryRS.Fields.Item("AwardName").Value, HistoryRS.Fields.Item("PlayerName").Value, HistoryRS.Fields.Item("PlayerID").Value)
            HistoryRS.MoveNext()
        End While
        HistoryRS.Close() : System.Runtime.InteropServices.Marshal.ReleaseComObject(HistoryRS)
        HistoryDB.Close() : System.Runtime.InteropServices.Marshal.ReleaseComObject(HistoryDB)
    End Sub

    ''' <summary>
    ''' Draft rows come newest season first and, within a season, by round and pick in descending
    ''' order. The Pick column joins the two, so round 2 pick 15 shows as "2-15", and College fills
    ''' the From column.
    ''' </summary>
    Private Sub UpdateDraftModel()
        DraftTable.Clear()
        HistoryDB = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", True, True) : HistoryRS = HistoryDB.OpenRecordset("SELECT * FROM Draft WHERE TeamID = " & League.TeamLoaded & " ORDER BY SeasonID DESC, Round DESC, Pick DESC")
        While Not HistoryRS.EOF
            DraftTable.Rows.Add(HistoryRS.Fields.Item("SeasonID").Value, HistoryRS.Fields.Item("Round").Value & "-" & HistoryRS.Fields.Item("Pick").Value, HistoryRS.Fields.Item("PlayerName").Value, HistoryRS.Fields.Item("College").Value, HistoryRS.Fields.Item("PlayerID").Value)
            HistoryRS.MoveNext()
        End While
        HistoryRS.Close() : System.Runtime.InteropServices.Marshal.ReleaseComObject(HistoryRS)
        HistoryDB.Close() : System.Runtime.InteropServices.Marshal.ReleaseComObject(HistoryDB)
    End Sub

    ''' <summary>
    ''' Transactions come newest season first and the latest day first within a season. Season and
    ''' day only set the order and are not shown.
    ''' </summary>
    Private Sub UpdateTransactionsModel()
        TransactionsTable.Clear()
        HistoryDB = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", True, True) : HistoryRS = HistoryDB.OpenRecordset("SELECT * FROM Transactions WHERE TeamID = " & League.TeamLoaded & " ORDER BY Season DESC, Day DESC")
        While Not HistoryRS.EOF
            TransactionsTable.Rows.Add(HistoryRS.Fields.Item("PlayerName").Value, HistoryRS.Fields.Item("Transaction").Value, HistoryRS.Fields.Item("PlayerID").Value)
            HistoryRS.MoveNext()
        End While
        HistoryRS.Close() : System.Runtime.InteropServices.Marshal.ReleaseComObject(HistoryRS)
        HistoryDB.Close() : System.Runtime.InteropServices.Marshal.ReleaseComObject(HistoryDB)
    End Sub

    ''' <summary>
    ''' Maps a category position from 1 to 17 to the key text that the record list accessors take,
    ''' so 10 gives "Points". Any other value returns an empty string.
    ''' </summary>
    Private Function ConvertSeasonRecordIndex(ByVal Value As Integer) As String
        Dim Out As String = ""
        Select Case Value
            Case 1
                Out = "FGM"
            Case 2
                Out = "FGA"
            Case 3
                Out = "FTM"
            Case 4
                Out = "FTA"
            Case 5
                Out = "3PM"
            Case 6
                Out = "3PA"
            Case 7
                Out = "FG%"
            Case 8
                Out = "FT%"
            Case 9
                Out = "3P%"
            Case 10
                Out = "Points"
            Case 11
                Out = "Assists"
            Case 12
                Out = "Rebounds"
            Case 13
                Out = "Steals"
            Case 14
                Out = "Blocks"
            Case 15
                Out = "DoubleDoubles"
            Case 16
                Out = "TripleDoubles"
            Case 17
                Out = "Games"
        End Select
        ConvertSeasonRecordIndex = Out
    End Function

    ''' <summary>
    ''' Every tab handler works the same way: it beeps, hides its own button, shows its own panel
    ''' and hides the other seven, and keeps the league and team combos visible. This one shows the
    ''' player records panel.
    ''' </summary>
    Private Sub butPlayerRec_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butPlayerRec.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        butPlayerRec.Visible = False
        butCoachRec.Visible = True
        butHistStand.Visible = True
        butPlayerHistory.Visible = True
        butSeasons.Visible = True
        butAwards.Visible = True
        butDraft.Visible = True
        butTransactions.Visible = True

        fraPlayerRecords.Visible = True
        fraCoachRecords.Visible = False
        fraWL.Visible = False
        fraPlayerHistory.Visible = False
        fraRecap.Visible = False
        fraAwardWinners.Visible = False
        fraDraft.Visible = False
        fraTransactions.Visible = False

        cmbLeagues.Visible = True
        cmbTeams.Visible = True
    End Sub

    ''' <summary>
    ''' Shows the coach records panel. PopulateCoachRecords fills that table on team or category
    ''' changes, not here.
    ''' </summary>
    Private Sub butCoachRec_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butCoachRec.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        butPlayerRec.Visible = True
        butCoachRec.Visible = False
        butHistStand.Visible = True
        butPlayerHistory.Visible = True
        butSeasons.Visible = True
        butAwards.Visible = True
        butDraft.Visible = True
        butTransactions.Visible = True

        fraPlayerRecords.Visible = False
        fraCoachRecords.Visible = True
        fraWL.Visible = False
        fraPlayerHistory.Visible = False
        fraRecap.Visible = False
        fraAwardWinners.Visible = False
        fraDraft.Visible = False
        fraTransactions.Visible = False

        cmbLeagues.Visible = True
        cmbTeams.Visible = True
    End Sub

    ''' <summary>
    ''' Shows the player history panel. Rows appear only after butGoPH_Click runs the query for the
    ''' chosen seasons.
    ''' </summary>
    Private Sub butPlayerHistory_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butPlayerHistory.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        butPlayerRec.Visible = True
        butCoachRec.Visible = True
        butHistStand.Visible = True
        butPlayerHistory.Visible = False
        butSeasons.Visible = True
        butAwards.Visible = True
        butDraft.Visible = True
        butTransactions.Visible = True

        fraPlayerRecords.Visible = False
        fraCoachRecords.Visible = False
        fraWL.Visible = False
        fraPlayerHistory.Visible = True
        fraRecap.Visible = False
        fraAwardWinners.Visible = False
        fraDraft.Visible = False
        fraTransactions.Visible = False

        cmbLeagues.Visible = True
        cmbTeams.Visible = True
    End Sub

    ''' <summary>
    ''' Shows the head-to-head panel that UpdateWLModel fills for the current team.
    ''' </summary>
    Private Sub butHistStand_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butHistStand.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        butPlayerRec.Visible = True
        butCoachRec.Visible = True
        butHistStand.Visible = False
        butPlayerHistory.Visible = True
        butSeasons.Visible = True
        butAwards.Visible = True
        butDraft.Visible = True
        butTransactions.Visible = True

        fraPlayerRecords.Visible = False
        fraCoachRecords.Visible = False
        fraWL.Visible = True
        fraPlayerHistory.Visible = False
        fraRecap.Visible = False
        fraAwardWinners.Visible = False
        fraDraft.Visible = False
        fraTransactions.Visible = False

        cmbLeagues.Visible = True
        cmbTeams.Visible = True
    End Sub

    ''' <summary>
    ''' Shows the season recap panel that UpdateRecapModel fills.
    ''' </summary>
    Private Sub butSeasons_Click0(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butSeasons.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        butPlayerRec.Visible = True
        butCoachRec.Visible = True
        butHistStand.Visible = True
        butPlayerHistory.Visible = True
        butSeasons.Visible = False
        butAwards.Visible = True
        butDraft.Visible = True
        butTransactions.Visible = True

        fraPlayerRecords.Visible = False
        fraCoachRecords.Visible = False
        fraWL.Visible = False
        fraPlayerHistory.Visible = False
        fraRecap.Visible = True
        fraAwardWinners.Visible = False
        fraDraft.Visible = False
        fraTransactions.Visible = False

        cmbLeagues.Visible = True
        cmbTeams.Visible = True
    End Sub

    ''' <summary>
    ''' Shows the awards panel that UpdateAwardModel fills.
    ''' </summary>
    Private Sub butAwards_Click0(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butAwards.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        butPlayerRec.Visible = True
        butCoachRec.Visible = True
        butHistStand.Visible = True
        butPlayerHistory.Visible = True
        butSeasons.Visible = True
        butAwards.Visible = False
        butDraft.Visible = True
        butTransactions.Visible = True

        fraPlayerRecords.Visible = False
        fraCoachRecords.Visible = False
        fraWL.Visible = False
        fraPlayerHistory.Visible = False
        fraRecap.Visible = False
        fraAwardWinners.Visible = True
        fraDraft.Visible = False
        fraTransactions.Visible = False

        cmbLeagues.Visible = True
        cmbTeams.Visible = True
    End Sub

    ''' <summary>
    ''' Shows the draft panel that UpdateDraftModel fills.
    ''' </summary>
    Private Sub butDraft_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butDraft.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        butPlayerRec.Visible = True
        butCoachRec.Visible = True
        butHistStand.Visible = True
        butPlayerHistory.Visible = True
        butSeasons.Visible = True
        butAwards.Visible = True
        butDraft.Visible = False
        butTransactions.Visible = True

        fraPlayerRecords.Visible = False
        fraCoachRecords.Visible = False
        fraWL.Visible = False
        fraPlayerHistory.Visible = False
        fraRecap.Visible = False
        fraAwardWinners.Visible = False
        fraDraft.Visible = True
        fraTransactions.Visible = False

        cmbLeagues.Visible = True
        cmbTeams.Visible = True
    End Sub

    ''' <summary>
    ''' Shows the transactions panel that UpdateTransactionsModel fills.
    ''' </summary>
    Private Sub butTransactions_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butTransactions.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        butPlayerRec.Visible = True
        butCoachRec.Visible = True
        butHistStand.Visible = True
        butPlayerHistory.Visible = True
        butSeasons.Visible = True
        butAwards.Visible = True
        butDraft.Visible = True
        butTransactions.Visible = False

        fraPlayerRecords.Visible = False
        fraCoachRecords.Visible = False
        fraWL.Visible = False
        fraPlayerHistory.Visible = False
        fraRecap.Visible = False
        fraAwardWinners.Visible = False
        fraDraft.Visible = False
        fraTransactions.Visible = True

        cmbLeagues.Visible = True
        cmbTeams.Visible = True
    End Sub

#End Region

    ''' <summary>
    ''' A click on the Rank header sorts the rows by the hidden order column in ascending order.
    ''' This puts them back as 1, 2 ... 10 and not in text order, while the other headers keep the
    ''' grid's own sorting.
    ''' </summary>
    Private Sub PlayerRecordsGrid_ColumnHeaderMouseClick(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles PlayerRecordsGrid.ColumnHeaderMouseClick

        If eventArgs.ColumnIndex = 0 Then
            PlayerRecordsGrid.Sort(PlayerRecordsGrid.Columns("order"), System.ComponentModel.ListSortDirection.Ascending)
        End If

    End Sub
End Class
