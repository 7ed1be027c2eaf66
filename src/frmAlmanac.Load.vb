' Builds the almanac screen and switches between its eight panels. The Load handler gives each
' DataTable its columns, binds it through a binding source to its grid, and fills the league, type
' and category lists. It then reads the earliest season from the working save to build the year
' lists. Only after that does it set the loaded flags and select the first entry of each list, so
' the selection handlers fill the grids. Each button handler shows one panel, hides the other
' seven and hides its own button.
Partial Public Class frmAlmanac
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The three flags stay False while the lists are built. The league handlers test bFormLoaded
    ''' before refilling a grid, so the grids are not filled before the tables and lists exist.
    ''' </summary>
    Private Sub frmAlmanac_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim x As Short
        Dim SeasonIDCounter As Integer
        Dim FirstSeason As Short
        Dim LastSeason As Short
        Dim StandingsYears As New ArrayList
        Dim AwardsYears As New ArrayList
        Dim DraftYears As New ArrayList

        Me.MdiParent = frmBackground
        bFormLoaded = False
        firstLoad_awards = False
        loadedaward = False

        ' The panels are spread across the form at design time; they all share the form's origin.
        fraPlayerRecords.Left = 0 : fraPlayerRecords.Top = 0
        fraCoachRecords.Left = 0 : fraCoachRecords.Top = 0
        fraHOF.Left = 0 : fraHOF.Top = 0
        fraStandings.Left = 0 : fraStandings.Top = 0
        fraChampions.Left = 0 : fraChampions.Top = 0
        fraAwards.Left = 0 : fraAwards.Top = 0
        fraDraft.Left = 0 : fraDraft.Top = 0
        fraPlayerQuery.Left = 0 : fraPlayerQuery.Top = 0

        ' Column order follows the Rows.Add calls that fill each table.
        PlayerDataTable1.Columns.Add("Rank", GetType(String))
        PlayerDataTable1.Columns.Add("Name", GetType(String))
        PlayerDataTable1.Columns.Add("Team", GetType(String))
        PlayerDataTable1.Columns.Add("Stat", GetType(String))
        PlayerDataTable1.Columns.Add("Year", GetType(String))
        PlayerDataTable1.Columns.Add("Opponent", GetType(String))
        PlayerDataTable1.Columns.Add("order", GetType(Short))
        PlayerRecordsGridSource.DataSource = PlayerDataTable1 : PlayerRecordsGrid.DataSource = PlayerRecordsGridSource
        ' Binding the DataSource creates one grid column per table column, in table order. Index 6
        ' is therefore "order", the numeric rank kept beside the text rank label.
        PlayerRecordsGrid.Columns(6).Visible = False

        CoachDataTable1.Columns.Add("Rank", GetType(String))
        CoachDataTable1.Columns.Add("Name", GetType(String))
        CoachDataTable1.Columns.Add("Team", GetType(String))
        CoachDataTable1.Columns.Add("Stat", GetType(String))
        CoachDataTable1.Columns.Add("dStat", GetType(Double))
        CoachRecordsGridSource.DataSource = CoachDataTable1 : CoachRecordsGrid.DataSource = CoachRecordsGridSource
        ' Index 4 is "dStat", a Double copy of the value that stays hidden behind the text "Stat"
        ' column.
        CoachRecordsGrid.Columns(4).Visible = False

        HOFDataTable1.Columns.Add("Player", GetType(String))
        HOFDataTable1.Columns.Add("Season", GetType(Short))
        HOFDataTable1.Columns.Add("G", GetType(Integer))
        HOFDataTable1.Columns.Add("PTS", GetType(Integer))
        HOFDataTable1.Columns.Add("AST", GetType(Integer))
        HOFDataTable1.Columns.Add("REB", GetType(Integer))
        HOFDataTable1.Columns.Add("BLK", GetType(Integer))
        HOFDataTable1.Columns.Add("STL", GetType(Integer))
        HOFGridSource.DataSource = HOFDataTable1 : HOFGrid.DataSource = HOFGridSource

        ' Division headers are rows of their own, so every standings column holds text.
        For Each tableStandings As DataTable In New DataTable() {tableStandings1, tableStandings2}
            tableStandings.Columns.Add("Team", GetType(String))
            tableStandings.Columns.Add("W", GetType(String))
            tableStandings.Columns.Add("L", GetType(String))
            tableStandings.Columns.Add("PCT", GetType(String))
            tableStandings.Columns.Add("GB", GetType(String))
        Next
        Conf1GridSource.DataSource = tableStandings1 : Conf1Grid.DataSource = Conf1GridSource
        Conf2GridSource.DataSource = tableStandings2 : Conf2Grid.DataSource = Conf2GridSource

        tableChamps.Columns.Add("Season", GetType(Short))
        tableChamps.Columns.Add("Champion", GetType(String))
        tableChamps.Columns.Add("Runner-Up", GetType(String))
        ChampsGridSource.DataSource = tableChamps : ChampsGrid.DataSource = ChampsGridSource

        tableAwards.Columns.Add("Award", GetType(String))
        tableAwards.Columns.Add("code", GetType(Short))
        AwardsGridSource.DataSource = tableAwards : AwardsGrid.DataSource = AwardsGridSource
        ' Index 1 is "code", so the grid shows only the award name.
        AwardsGrid.Columns(1).Visible = False

        DraftHistory.Columns.Add("Round", GetType(Short))
        DraftHistory.Columns.Add("Pick", GetType(Short))
        DraftHistory.Columns.Add("Pos", GetType(String))
        DraftHistory.Columns.Add("Player", GetType(String))
        DraftHistory.Columns.Add("Team", GetType(String))
        DraftHistory.Columns.Add("College", GetType(String))
        DraftHistory.Columns.Add("dpick", GetType(Short))
        DraftGridSource.DataSource = DraftHistory : DraftGrid.DataSource = DraftGridSource
        ' Index 6 is "dpick", hidden beside the visible Round and Pick columns.
        DraftGrid.Columns(6).Visible = False

        ' Every column is text, so combined values such as "FGM-A" and formatted percentages fit
        ' without conversion.
        For Each sColumn As String In New String() {"Season", "Team", "G", "GS", "MPG", "FGM-A", "FG%", "FTM-A", "FT%", "3PM-A", "3P%", "PPG", "APG", "RPG", "SPG", "BPG"}
            PlayerRecordsHistory.Columns.Add(sColumn, GetType(String))
        Next
        QueryGridSource.DataSource = PlayerRecordsHistory : QueryGrid.DataSource = QueryGridSource

        ' League lists: position 0 is league 1, position 1 league 2, any other position league 3
        ' (the awards list continues with the conferences, position + 1).
        For Each cmbLeagues As ComboBox In New ComboBox() {cmbStandingsLeagues, cmbChampionsLeagues, cmbPlayerRecordsLeagues, cmbCoachRecordsLeagues, cmbAwardsLeagues}
            ' Clearing before adding means a reload lists each league once rather than appending a
            ' second copy.
            cmbLeagues.DataSource = Nothing : cmbLeagues.Items.Clear()
            cmbLeagues.Items.Add(League.GetLeagueName(1))
            cmbLeagues.Items.Add(League.GetLeagueName(2))
            ' With IgnoreForeign set, each list holds only the first two leagues, so index 2 never
            ' occurs.
            If Not League.IgnoreForeign Then
                If cmbLeagues Is cmbAwardsLeagues Then
                    ' The awards list gets nine conference entries here instead of the third
                    ' league, giving eleven entries in all.
                    For x = 3 To 11
                        cmbLeagues.Items.Add(League.GetConfName(x))
                    Next x
                Else
                    cmbLeagues.Items.Add(League.GetLeagueName(3))
                End If
            End If
        Next

        ' The order sets the indexes fillPlayerRecordsGrid tests: 0 is game records, 1 is season
        ' records and 2 is career records.
        Me.cmbPlayerRecordsType.DataSource = Nothing : Me.cmbPlayerRecordsType.Items.Clear()
        Me.cmbPlayerRecordsType.Items.Add("Single Game")
        Me.cmbPlayerRecordsType.Items.Add("Single Season")
        Me.cmbPlayerRecordsType.Items.Add("Career")

        Me.cmbCoachRecordsCategory.DataSource = Nothing : Me.cmbCoachRecordsCategory.Items.Clear()
        Me.cmbCoachRecordsCategory.Items.Add("Wins")
        Me.cmbCoachRecordsCategory.Items.Add("Losses")
        Me.cmbCoachRecordsCategory.Items.Add("Win Pct.")
        Me.cmbCoachRecordsCategory.Items.Add("Playoffs")
        Me.cmbCoachRecordsCategory.Items.Add("Championships")

        ' Seasons run from the earliest season in SeasonStats; standings and awards exist for the
        ' finished seasons (the current one too after day 363), the draft for every season up to
        ' the current one.
        FirstSeason = League.SeasonID
        db = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", True, True) : rs = db.OpenRecordset("SELECT SeasonID FROM SeasonStats ORDER BY SeasonID")
        While Not rs.EOF
            ' A row can only lower FirstSeason, never raise it. Seasons 2008, 2009 and 2010 with a
            ' current season of 2011 give 2008.
            If rs.Fields("SeasonID").Value < FirstSeason Then FirstSeason = CShort(rs.Fields("SeasonID").Value)
            rs.MoveNext()
        End While
        ' ReleaseComObject drops the COM reference at once instead of leaving it until garbage
        ' collection.
        rs.Close() : System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)
        db.Close() : System.Runtime.InteropServices.Marshal.ReleaseComObject(db)

        ' With SeasonID 2010, a GameDate of 200 gives 2009 as the last finished season, while a
        ' GameDate of 364 includes 2010.
        If League.GameDate <= 363 Then
            LastSeason = League.SeasonID - 1S
        Else
            LastSeason = League.SeasonID
        End If
        ' On the first season with GameDate at or below 363, LastSeason is below FirstSeason. Both
        ' lists then hold a single "N/A" entry with value 0.
        If LastSeason >= FirstSeason Then
            ' The list counts down, so index 0 is always the most recent season.
            For SeasonIDCounter = LastSeason To FirstSeason Step -1
                StandingsYears.Add(New ValueDescriptionPair(SeasonIDCounter, CStr(SeasonIDCounter)))
                AwardsYears.Add(New ValueDescriptionPair(SeasonIDCounter, CStr(SeasonIDCounter)))
            Next SeasonIDCounter
        Else
            StandingsYears.Add(New ValueDescriptionPair(0, "N/A"))
            AwardsYears.Add(New ValueDescriptionPair(0, "N/A"))
        End If
        ' FirstSeason never exceeds League.SeasonID, so the draft list holds at least the current
        ' season.
        For SeasonIDCounter = League.SeasonID To FirstSeason Step -1
            DraftYears.Add(New ValueDescriptionPair(SeasonIDCounter, CStr(SeasonIDCounter)))
        Next SeasonIDCounter

        With Me.cmbStandingsYear
            .DataSource = Nothing : .Items.Clear()
            ' DisplayMember and ValueMember are set before the DataSource, so the combo shows the
            ' season text and SelectedValue returns the number.
            .DisplayMember = "Description" : .ValueMember = "Value"
            .DataSource = StandingsYears
        End With
        With Me.cmbAwardsYear
            .DataSource = Nothing : .Items.Clear()
            .DisplayMember = "Description" : .ValueMember = "Value"
            .DataSource = AwardsYears
        End With
        With Me.cmbDraftHistoryYear
            .DataSource = Nothing : .Items.Clear()
            .DisplayMember = "Description" : .ValueMember = "Value"
            .DataSource = DraftYears
        End With

        ' The lists are filled; from here on a selection fills its grid.
        firstLoad_awards = True
        loadedaward = True
        bFormLoaded = True

        ' These assignments raise SelectedIndexChanged now that the flags are True. The player and
        ' coach league lists both write League.LeagueLoaded, and with both at index 0 it ends as
        ' LIDDSL.
        cmbStandingsLeagues.SelectedIndex = 0
        cmbChampionsLeagues.SelectedIndex = 0
        cmbAwardsLeagues.SelectedIndex = 0
        cmbCoachRecordsLeagues.SelectedIndex = 0
        cmbPlayerRecordsLeagues.SelectedIndex = 0
        ' Selecting a type rebuilds the category list and selects a category, which in turn fills
        ' the player records grid.
        Me.cmbPlayerRecordsType.SelectedIndex = 0
        Me.cmbCoachRecordsCategory.SelectedIndex = 0
        ' Binding the DataSource already selected the first year, and setting SelectedIndex to the
        ' value it already has raises no event.
        cmbStandingsYear.SelectedIndex = 0
        cmbAwardsYear.SelectedIndex = 0
        cmbDraftHistoryYear.SelectedIndex = 0
        ' The draft grid is filled by a direct call, because selecting the draft year above may
        ' not raise an event.
        fillDraftList()

        ' The position is measured within the MDI parent's client area.
        Me.Left = 3 : Me.Top = 133
    End Sub

    ''' <summary>
    ''' This follows the navigation pattern, with the player records panel visible and its button
    ''' hidden.
    ''' </summary>
    Private Sub butPlayerRec_Click(ByVal Sender As Object, ByVal e As System.EventArgs) Handles butPlayerRec.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        butPlayerRec.Visible = False
        butCoachRec.Visible = True
        butHOF.Visible = True
        butHistStand.Visible = True
        butChamp.Visible = True
        butAwards.Visible = True
        butDraft.Visible = True
        butQuery.Visible = True

        ' The panels overlap at the origin, so hiding the other seven is what leaves this one
        ' uncovered.
        fraPlayerRecords.Visible = True

        fraCoachRecords.Visible = False
        fraHOF.Visible = False
        fraStandings.Visible = False
        fraChampions.Visible = False
        fraAwards.Visible = False
        fraDraft.Visible = False
        fraPlayerQuery.Visible = False
    End Sub

    ''' <summary>
    ''' This follows the navigation pattern, with the coach records panel visible and its button
    ''' hidden.
    ''' </summary>
    Private Sub butCoachRec_Click(ByVal Sender As Object, ByVal e As System.EventArgs) Handles butCoachRec.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        butPlayerRec.Visible = True
        butCoachRec.Visible = False
        butHOF.Visible = True
        butHistStand.Visible = True
        butChamp.Visible = True
        butAwards.Visible = True
        butDraft.Visible = True
        butQuery.Visible = True

        ' Hiding the other panels here also keeps player records out of view, because both record
        ' panels sit at the same origin.
        fraCoachRecords.Visible = True

        fraPlayerRecords.Visible = False
        fraHOF.Visible = False
        fraStandings.Visible = False
        fraChampions.Visible = False
        fraAwards.Visible = False
        fraDraft.Visible = False
        fraPlayerQuery.Visible = False
    End Sub

    ''' <summary>
    ''' This follows the navigation pattern, with the hall of fame panel visible and its button
    ''' hidden; the hall of fame is read when the panel opens.
    ''' </summary>
    Private Sub butHOF_Click(ByVal Sender As Object, ByVal e As System.EventArgs) Handles butHOF.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        butPlayerRec.Visible = True
        butCoachRec.Visible = True
        butHOF.Visible = False
        butHistStand.Visible = True
        butChamp.Visible = True
        butAwards.Visible = True
        butDraft.Visible = True
        butQuery.Visible = True

        ' The hall of fame is read before the panel is made visible, so the panel appears with its
        ' grid already filled.
        ChangeHallOfFame()
        fraHOF.Visible = True

        fraPlayerRecords.Visible = False
        fraCoachRecords.Visible = False
        fraStandings.Visible = False
        fraChampions.Visible = False
        fraAwards.Visible = False
        fraDraft.Visible = False
        fraPlayerQuery.Visible = False
    End Sub

End Class
