' Sets up the roster form's runtime structure in one pass. SetupPage gathers the designer's
' numbered labels, check boxes and text boxes into arrays and moves the five "Num" label arrays
' onto fraSubMatrix. It then attaches shared drag, double-click, text and check handlers to the
' substitution slots and depth chart rows. Last, it defines the columns of seven DataTables, binds
' each one through its BindingSource to a grid, and sets widths, hidden columns, alignment and
' sorting by column index. Those indexes only line up because each table gets all its columns
' before it is bound, so the Columns.Add order decides every index used afterwards.
Partial Public Class frmRoster
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Backing table for GeneralGrid, reached through GeneralGridSource; it has no columns until
    ''' SetupPage adds them, and the grid's column indexes follow the order in which they are added.
    ''' </summary>
    Dim dtGeneral As New DataTable
    Dim dtRatings As New DataTable
    Dim dtStats1 As New DataTable
    Dim dtStats2 As New DataTable
    Dim dtStats3 As New DataTable
    Dim dtContracts As New DataTable
    Dim dtTeamStats As New DataTable


    ''' <summary>
    ''' Filled by SetupPage from controls inside fraSubMatrix; each is read at indexes 1 to 6, one
    ''' slot per row of a position column. The Name arrays are collected but not touched again in
    ''' SetupPage.
    ''' </summary>
    Dim labPGNums() As Label, labPGNames() As Label, labSGNums() As Label, labSGNames() As Label, labSFNums() As Label, labSFNames() As Label, labPFNums() As Label, labPFNames() As Label, labCNums() As Label, labCNames() As Label
    ''' <summary>
    ''' One label per depth chart row, read at indexes 1 to 15 together with the matching check
    ''' boxes and text box of the same index.
    ''' </summary>
    Dim labDepthPlayers() As Label
    Dim chkPGs() As CheckBox 'the "Primary" That Can Play PG Checkbox
    Dim chkSGs() As CheckBox
    Dim chkSFs() As CheckBox
    Dim chkPFs() As CheckBox
    Dim chkCs() As CheckBox
    ''' <summary>
    ''' Read at indexes 1 to 15, one box per depth chart row; all share txtSubOut_TextChanged.
    ''' </summary>
    Dim txtSubOuts() As TextBox
    ''' <summary>
    ''' Collected from fraStrategies; SetupPage fills this array but does not read it.
    ''' </summary>
    Dim labCurrentInstructions() As Label


    ''' <summary>
    ''' Must run before anything reads the control arrays or the grid columns. Its order matters:
    ''' arrays first, because the loops index them; then, for each table, Columns.Add, then binding,
    ''' then setting columns by index.
    ''' </summary>
    Public Sub SetupPage()
        REM Create Label Control Arrays
        Dim i As Short
        ' The loops below read Num arrays at 1 to 6, so each must reach at least index 6 or an
        ' IndexOutOfRangeException stops setup before any table columns are added.
        labPGNums = ControlArrayUtils.getControlArrayPanel(Me, fraSubMatrix, "labPGNum", "")
        labPGNames = ControlArrayUtils.getControlArrayPanel(Me, fraSubMatrix, "labPGName", "")
        labSGNums = ControlArrayUtils.getControlArrayPanel(Me, fraSubMatrix, "labSGNum", "")
        labSGNames = ControlArrayUtils.getControlArrayPanel(Me, fraSubMatrix, "labSGName", "")
        labSFNums = ControlArrayUtils.getControlArrayPanel(Me, fraSubMatrix, "labSFNum", "")
        labSFNames = ControlArrayUtils.getControlArrayPanel(Me, fraSubMatrix, "labSFName", "")
        labPFNums = ControlArrayUtils.getControlArrayPanel(Me, fraSubMatrix, "labPFNum", "")
        labPFNames = ControlArrayUtils.getControlArrayPanel(Me, fraSubMatrix, "labPFName", "")
        labCNums = ControlArrayUtils.getControlArrayPanel(Me, fraSubMatrix, "labCNum", "")
        labCNames = ControlArrayUtils.getControlArrayPanel(Me, fraSubMatrix, "labCName", "")
        ' labDepthPlayers, the five check box arrays and txtSubOuts are read at indexes 1 to 15
        ' below, so each needs at least index 15.
        labDepthPlayers = ControlArrayUtils.getControlArrayPanel(Me, fraDepthChart, "labPlayer", "")
        chkPGs = ControlArrayUtils.getControlArrayPanel(Me, fraDepthChart, "chkPG", "")
        chkSGs = ControlArrayUtils.getControlArrayPanel(Me, fraDepthChart, "chkSG", "")
        chkSFs = ControlArrayUtils.getControlArrayPanel(Me, fraDepthChart, "chkSF", "")
        chkPFs = ControlArrayUtils.getControlArrayPanel(Me, fraDepthChart, "chkPF", "")
        chkCs = ControlArrayUtils.getControlArrayPanel(Me, fraDepthChart, "chkC", "")
        txtSubOuts = ControlArrayUtils.getControlArrayPanel(Me, fraDepthChart, "txtSubOut", "")
        ' labCurrentInstructions is the only array taken from fraStrategies; no loop in this
        ' method uses it.
        labCurrentInstructions = ControlArrayUtils.getControlArrayPanel(Me, fraStrategies, "labCurrentInstruction", "")


        REM Change Locations of Label Arrays
        REM The loop is changing the labels from Panel to Form coordinants
        For i = 1 To 6
            ' The Location is assigned before the Parent, so after the move the same numbers are
            ' read relative to fraSubMatrix's client area. Only the "Num" labels (labPGNums, labSGNums, labSFNums,
            ' labPFNums, labCNums) are given fraSubMatrix as their parent here; the "Name" labels keep the
            ' parent they already have.
            labPGNums(i).Location = Me.PointToClient(Me.PointToScreen(labPGNums(i).Location))
            ' Setting Parent removes the label from its old parent's Controls collection and adds
            ' it to fraSubMatrix's, so it now draws and clips inside that panel.
            labPGNums(i).Parent = Me.fraSubMatrix
            labSGNums(i).Location = Me.PointToClient(Me.PointToScreen(labSGNums(i).Location))
            labSGNums(i).Parent = Me.fraSubMatrix
            labSFNums(i).Location = Me.PointToClient(Me.PointToScreen(labSFNums(i).Location))
            labSFNums(i).Parent = Me.fraSubMatrix
            labPFNums(i).Location = Me.PointToClient(Me.PointToScreen(labPFNums(i).Location))
            labPFNums(i).Parent = Me.fraSubMatrix
            labCNums(i).Location = Me.PointToClient(Me.PointToScreen(labCNums(i).Location))
            labCNums(i).Parent = Me.fraSubMatrix
        Next

        REM Add Drag_Over and Drag_Drop Events to the Play Locators
        REM These events allow players to be dragged from the CurrentRosterGrid to the depth matrix
        REM and switched between play locations
        For i = 1 To 6
            ' Slots map to handlers by position: PG to lblC1, SG to lblI1, SF to lblR1, PF to
            ' lblO1 and C to lblW1. All six slots of a position share one delegate, so only the
            ' sender argument tells the handler which slot raised the event.
            AddHandler labPGNums(i).DragOver, AddressOf lblC1_DragOver
            AddHandler labSGNums(i).DragOver, AddressOf lblI1_DragOver
            AddHandler labSFNums(i).DragOver, AddressOf lblR1_DragOver
            AddHandler labPFNums(i).DragOver, AddressOf lblO1_DragOver
            AddHandler labCNums(i).DragOver, AddressOf lblW1_DragOver
            ' DragDrop on each slot runs the handler named lblC1_MouseDown and its counterparts,
            ' as the names stand. AddHandler adds another subscription on every call, so a second
            ' SetupPage call would attach each handler again before the first Columns.Add throws.
            AddHandler labPGNums(i).DragDrop, AddressOf lblC1_MouseDown
            AddHandler labSGNums(i).DragDrop, AddressOf lblI1_MouseDown
            AddHandler labSFNums(i).DragDrop, AddressOf lblR1_MouseDown
            AddHandler labPFNums(i).DragDrop, AddressOf lblO1_MouseDown
            AddHandler labCNums(i).DragDrop, AddressOf lblW1_MouseDown

        Next

        'Add Event Subs to Depth Chart Locater Labels So We Can Move Players Back and Forth Between
        'The Sub and the Depth Chart
        For i = 1 To 15
            ' All 15 depth labels share these three handlers; the sender gives the row.
            AddHandler labDepthPlayers(i).DoubleClick, AddressOf labPlayer_DoubleClick
            AddHandler labDepthPlayers(i).DragOver, AddressOf labPlayer_DragOver
            AddHandler labDepthPlayers(i).DragDrop, AddressOf labPlayer_DragDrop

            ' TextChanged also fires when Text is set from code, so filling these boxes runs txtSubOut_TextChanged
            ' for each one.
            AddHandler txtSubOuts(i).TextChanged, AddressOf txtSubOut_TextChanged

            ' CheckedChanged fires whenever Checked changes, from code as well as from a click.
            ' Setting these boxes from code therefore runs the handlers too.
            AddHandler chkPGs(i).CheckedChanged, AddressOf chkPG_CheckedChanged
            AddHandler chkSGs(i).CheckedChanged, AddressOf chkSG_CheckedChanged
            AddHandler chkSFs(i).CheckedChanged, AddressOf chkSF_CheckedChanged
            AddHandler chkPFs(i).CheckedChanged, AddressOf chkPF_CheckedChanged

            ' Centre boxes get their own handler, like the other four positions.
            AddHandler chkCs(i).CheckedChanged, AddressOf chkC_CheckedChanged

        Next


        ' Every Columns.Add below throws if its table is still Nothing, so dtGeneral, dtRatings, dtStats1, dtStats2,
        ' dtStats3, dtContracts and dtTeamStats must already hold DataTables. Adding a name the table already has
        ' throws DuplicateNameException, so this setup can run only once per set of tables.
        dtGeneral.Columns.Add("Num", GetType(Int16)) 'columnnumber 0
        ' Pos, Name, HT and WT are stored as text. The hidden dht and dwt columns further down
        ' hold Int16 values, and posid holds a numeric position next to Pos.
        dtGeneral.Columns.Add("Pos", GetType(String)) 'columnnumber 1
        dtGeneral.Columns.Add("Name", GetType(String)) 'columnnumber 2
        dtGeneral.Columns.Add("HT", GetType(String)) 'columnnumber 3
        dtGeneral.Columns.Add("WT", GetType(String)) 'columnnumber 4
        ' Age and Exp are Int16, so the grid compares them as numbers when sorting, unlike the
        ' String columns.
        dtGeneral.Columns.Add("Age", GetType(Int16))
        dtGeneral.Columns.Add("Exp", GetType(Int16))
        dtGeneral.Columns.Add("College", GetType(String))
        dtGeneral.Columns.Add("id", GetType(Int32))
        dtGeneral.Columns.Add("posid", GetType(Int16))
        dtGeneral.Columns.Add("dht", GetType(Int16))
        dtGeneral.Columns.Add("dwt", GetType(Int16))
        dtGeneral.Columns.Add("lname", GetType(String))

        ' Binding comes after every Columns.Add. With the grid generating its columns from the
        ' table, grid column n is the nth column added. Example: Columns(2) is Name and gets width
        ' 243, and Columns(7) is College at 172. Reordering the Adds would move every width, hide
        ' and alignment below to a different column.
        GeneralGridSource.DataSource = dtGeneral
        GeneralGrid.DataSource = GeneralGridSource
        ' Widths cover the eight visible columns 0 to 7, Num through College.
        GeneralGrid.Columns(0).Width = 30
        GeneralGrid.Columns(1).Width = 30
        GeneralGrid.Columns(2).Width = 243
        GeneralGrid.Columns(3).Width = 50
        GeneralGrid.Columns(4).Width = 55
        GeneralGrid.Columns(5).Width = 80
        GeneralGrid.Columns(6).Width = 25
        GeneralGrid.Columns(7).Width = 172

        'AUTOMATICALLY MAKE THE STATS COLUMNS INVISIBLE BECAUSE THE SCREEN IS NARROW
        For i = 8 To 12
            ' Indexes 8 to 12 are id, posid, dht, dwt and lname, everything after College. These
            ' stay in the table for code to read while the narrow grid shows only the first eight.
            GeneralGrid.Columns(i).Visible = False
        Next

        ' Left alignment goes to column 2 (Name) and column 6 (Exp). Setting it on CellTemplate
        ' affects cells built from the template, which includes the rows added after this setup.
        GeneralGrid.Columns(2).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        GeneralGrid.Columns(2).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        GeneralGrid.Columns(6).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        GeneralGrid.Columns(6).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft

        REM Now the Ratings Grid (Namely the Stats)
        dtRatings.Columns.Add("Pos", GetType(String))
        dtRatings.Columns.Add("Name", GetType(String))
        dtRatings.Columns.Add("FGI", GetType(Int16))
        dtRatings.Columns.Add("FGJ", GetType(Int16))
        dtRatings.Columns.Add("FT", GetType(Int16))
        dtRatings.Columns.Add("SCR", GetType(Int16))
        dtRatings.Columns.Add("PAS", GetType(Int16))
        dtRatings.Columns.Add("HDL", GetType(Int16))
        dtRatings.Columns.Add("ORB", GetType(Int16))
        dtRatings.Columns.Add("DRB", GetType(Int16))
        dtRatings.Columns.Add("DEF", GetType(Int16))
        dtRatings.Columns.Add("BLK", GetType(Int16))
        dtRatings.Columns.Add("STL", GetType(Int16))
        dtRatings.Columns.Add("DRFL", GetType(Int16))
        dtRatings.Columns.Add("DI", GetType(Int16))
        dtRatings.Columns.Add("IQ", GetType(Int16))
        dtRatings.Columns.Add("EN", GetType(Int16))
        ' pid, posid and lname sit at indexes 17 to 19, between EN (16) and OVR (20), so hiding
        ' them takes single indexes rather than one loop.
        dtRatings.Columns.Add("pid", GetType(Int16))
        dtRatings.Columns.Add("posid", GetType(Int16))
        dtRatings.Columns.Add("lname", GetType(String))
        ' OVR is a String at index 20, and rating, an Int16, comes last at 21.
        dtRatings.Columns.Add("OVR", GetType(String))
        dtRatings.Columns.Add("rating", GetType(Int16))

        RatingsGridSource.DataSource = dtRatings
        RatingsGrid.DataSource = RatingsGridSource
        ' Pos gets 25 and Name 110. The two shooting ratings FGI and FGJ at indexes 2 and 3 get
        ' 34, slightly wider than the 32 given to the rest.
        RatingsGrid.Columns(0).Width = 25
        RatingsGrid.Columns(1).Width = 110
        RatingsGrid.Columns(2).Width = 34
        RatingsGrid.Columns(3).Width = 34

        ' Indexes 4 to 16 run from FT through EN in dtRatings's column order.
        For i = 4 To 16
            RatingsGrid.Columns(i).Width = 32
        Next
        ' Index 20 is OVR, the only visible column after EN.
        RatingsGrid.Columns(20).Width = 93

        ' Hides pid, posid, lname and rating (17, 18, 19 and 21), leaving OVR as the last visible
        ' column.
        RatingsGrid.Columns(17).Visible = False
        RatingsGrid.Columns(18).Visible = False
        RatingsGrid.Columns(19).Visible = False
        RatingsGrid.Columns(21).Visible = False

        ' Name (1) and OVR (20) are left aligned; the numeric ratings keep the default.
        RatingsGrid.Columns(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        RatingsGrid.Columns(1).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        RatingsGrid.Columns(20).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        RatingsGrid.Columns(20).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft


        REM StatsGrid 1 (dtStats1) THE "GAME BY GAME" STATS
        dtStats1.Columns.Add("Name", GetType(String))
        dtStats1.Columns.Add("GP", GetType(Int16))
        dtStats1.Columns.Add("GS", GetType(Int16))
        dtStats1.Columns.Add("MIN", GetType(String))
        dtStats1.Columns.Add("PTS", GetType(String))
        dtStats1.Columns.Add("ORB", GetType(String))
        dtStats1.Columns.Add("DRB", GetType(String))
        dtStats1.Columns.Add("TOT", GetType(String))
        dtStats1.Columns.Add("AST", GetType(String))
        dtStats1.Columns.Add("STL", GetType(String))
        dtStats1.Columns.Add("BLK", GetType(String))
        dtStats1.Columns.Add("TO", GetType(String))
        dtStats1.Columns.Add("A/TO", GetType(String))
        dtStats1.Columns.Add("PF", GetType(String))
        dtStats1.Columns.Add("CHRG", GetType(String))
        dtStats1.Columns.Add("TECH", GetType(String))
        ' pid at index 16 is the first hidden column; everything from here to lname is hidden
        ' below.
        dtStats1.Columns.Add("pid", GetType(Int16))
        dtStats1.Columns.Add("dMIN", GetType(Double))
        dtStats1.Columns.Add("dPTS", GetType(Double))
        dtStats1.Columns.Add("dORB", GetType(Double))
        dtStats1.Columns.Add("dDRB", GetType(Double))
        dtStats1.Columns.Add("dTOT", GetType(Double))
        dtStats1.Columns.Add("dAST", GetType(Double))
        dtStats1.Columns.Add("dSTL", GetType(Double))
        dtStats1.Columns.Add("dBLK", GetType(Double))
        dtStats1.Columns.Add("dTO", GetType(Double))
        dtStats1.Columns.Add("dA/TO", GetType(Double))
        dtStats1.Columns.Add("dPF", GetType(Double))
        dtStats1.Columns.Add("dCHRG", GetType(Double))
        dtStats1.Columns.Add("dTECH", GetType(Double))
        dtStats1.Columns.Add("lname", GetType(String))

        StatsGrid1Source.DataSource = dtStats1
        StatsGrid1.DataSource = StatsGrid1Source

        ' Widths cover the 16 visible columns 0 to 15, Name through TECH.
        StatsGrid1.Columns(0).Width = 135
        StatsGrid1.Columns(1).Width = 35
        StatsGrid1.Columns(2).Width = 37
        StatsGrid1.Columns(3).Width = 43
        StatsGrid1.Columns(4).Width = 36
        StatsGrid1.Columns(5).Width = 36
        StatsGrid1.Columns(6).Width = 35
        StatsGrid1.Columns(7).Width = 35
        StatsGrid1.Columns(8).Width = 35
        StatsGrid1.Columns(9).Width = 37
        StatsGrid1.Columns(10).Width = 35
        StatsGrid1.Columns(11).Width = 34
        StatsGrid1.Columns(12).Width = 42
        StatsGrid1.Columns(13).Width = 33
        StatsGrid1.Columns(14).Width = 40
        StatsGrid1.Columns(15).Width = 40

        'AUTOMATICALLY MAKE THE HIDDEN COLUMNS INVISIBLE
        For i = 16 To 30
            ' Indexes 16 to 30 are pid, the 13 Double columns and lname; 30 is the last of the 31
            ' columns, so nothing after TECH shows.
            StatsGrid1.Columns(i).Visible = False
        Next

        StatsGrid1.Columns(0).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        StatsGrid1.Columns(0).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        ' Index 15 is TECH, the last visible column.
        StatsGrid1.Columns(15).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        StatsGrid1.Columns(15).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft


        REM StatsGrid 2 (dtStats2) FIELD GOAL STATS
        dtStats2.Columns.Add("Name", GetType(String))
        dtStats2.Columns.Add("FGM", GetType(String))
        dtStats2.Columns.Add("FGA", GetType(String))
        dtStats2.Columns.Add("FG%", GetType(String))
        dtStats2.Columns.Add("3PM", GetType(String))
        dtStats2.Columns.Add("3PA", GetType(String))
        dtStats2.Columns.Add("3P%", GetType(String))
        dtStats2.Columns.Add("FTM", GetType(String))
        dtStats2.Columns.Add("FTA", GetType(String))
        dtStats2.Columns.Add("FT%", GetType(String))

        ' FGIM through FGJ% split field goals into two kinds matching the FGI and FGJ ratings,
        ' each with made, attempted and percentage columns.
        dtStats2.Columns.Add("FGIM", GetType(String))
        dtStats2.Columns.Add("FGIA", GetType(String))
        dtStats2.Columns.Add("FGI%", GetType(String))
        dtStats2.Columns.Add("FGJM", GetType(String))
        dtStats2.Columns.Add("FGJA", GetType(String))
        dtStats2.Columns.Add("FGJ%", GetType(String))

        dtStats2.Columns.Add("pid", GetType(Int16))

        dtStats2.Columns.Add("dFGM", GetType(Double))
        dtStats2.Columns.Add("dFGA", GetType(Double))
        dtStats2.Columns.Add("dFG%", GetType(Double))
        dtStats2.Columns.Add("d3PM", GetType(Double))
        dtStats2.Columns.Add("d3PA", GetType(Double))
        dtStats2.Columns.Add("d3P%", GetType(Double))
        dtStats2.Columns.Add("dFTM", GetType(Double))
        dtStats2.Columns.Add("dFTA", GetType(Double))
        dtStats2.Columns.Add("dFT%", GetType(Double))
        dtStats2.Columns.Add("dFGIM", GetType(Double))
        dtStats2.Columns.Add("dFGIA", GetType(Double))
        dtStats2.Columns.Add("dFGI%", GetType(Double))
        dtStats2.Columns.Add("dFGJM", GetType(Double))
        dtStats2.Columns.Add("dFGJA", GetType(Double))
        dtStats2.Columns.Add("dFGJ%", GetType(Double))
        dtStats2.Columns.Add("lname", GetType(String))

        StatsGrid2Source.DataSource = dtStats2
        StatsGrid2.DataSource = StatsGrid2Source

        ' Widths cover Name through FGJ% (0 to 15); FGJ% gets 45.
        StatsGrid2.Columns(0).Width = 135
        StatsGrid2.Columns(1).Width = 35
        StatsGrid2.Columns(2).Width = 37
        StatsGrid2.Columns(3).Width = 35
        StatsGrid2.Columns(4).Width = 38
        StatsGrid2.Columns(5).Width = 38
        StatsGrid2.Columns(6).Width = 35
        StatsGrid2.Columns(7).Width = 35
        StatsGrid2.Columns(8).Width = 35
        StatsGrid2.Columns(9).Width = 37
        StatsGrid2.Columns(10).Width = 37
        StatsGrid2.Columns(11).Width = 35
        StatsGrid2.Columns(12).Width = 38
        StatsGrid2.Columns(13).Width = 37
        StatsGrid2.Columns(14).Width = 37
        StatsGrid2.Columns(15).Width = 45

        'AUTOMATICALLY MAKE THE HIDDEN COLUMNS INVISIBLE
        For i = 16 To 32
            ' Indexes 16 to 32 are pid, the 15 Double columns and lname, everything after FGJ%.
            StatsGrid2.Columns(i).Visible = False
        Next

        StatsGrid2.Columns(0).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        StatsGrid2.Columns(0).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        ' Index 15 is FGJ%, the last visible column.
        StatsGrid2.Columns(15).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        StatsGrid2.Columns(15).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft


        REM StatsGrid 3 (dtStats3) ADVANCED STATISTICS
        dtStats3.Columns.Add("Name", GetType(String))
        dtStats3.Columns.Add("ON", GetType(String))
        dtStats3.Columns.Add("OFF", GetType(String))
        dtStats3.Columns.Add("NET", GetType(String))
        dtStats3.Columns.Add("DRVS", GetType(String))
        dtStats3.Columns.Add("DRVF", GetType(String))
        dtStats3.Columns.Add("STP%", GetType(String))
        dtStats3.Columns.Add("TOFC", GetType(String))
        dtStats3.Columns.Add("PTAL", GetType(String))
        dtStats3.Columns.Add("SHTF", GetType(String))
        dtStats3.Columns.Add("PA/SF", GetType(String))
        dtStats3.Columns.Add("TCHS", GetType(String))
        dtStats3.Columns.Add("TO/TCH", GetType(String))
        dtStats3.Columns.Add("A/TCH", GetType(String))
        dtStats3.Columns.Add("pid", GetType(Int16))
        dtStats3.Columns.Add("dON", GetType(Double))
        dtStats3.Columns.Add("dOFF", GetType(Double))
        dtStats3.Columns.Add("dNET", GetType(Double))
        dtStats3.Columns.Add("dDRVS", GetType(Double))
        dtStats3.Columns.Add("dDRVF", GetType(Double))
        dtStats3.Columns.Add("dSTP%", GetType(Double))
        dtStats3.Columns.Add("dTOFC", GetType(Double))
        dtStats3.Columns.Add("dPTAL", GetType(Double))
        dtStats3.Columns.Add("dSHTF", GetType(Double))
        dtStats3.Columns.Add("dPA/SF", GetType(Double))
        dtStats3.Columns.Add("dTCHS", GetType(Double))
        dtStats3.Columns.Add("dTO/TCH", GetType(Double))
        dtStats3.Columns.Add("dA/TCH", GetType(Double))
        dtStats3.Columns.Add("lname", GetType(String))

        StatsGrid3Source.DataSource = dtStats3
        StatsGrid3.DataSource = StatsGrid3Source

        ' Widths cover Name through A/TCH (0 to 13).
        StatsGrid3.Columns(0).Width = 135
        StatsGrid3.Columns(1).Width = 38
        StatsGrid3.Columns(2).Width = 42
        StatsGrid3.Columns(3).Width = 42
        StatsGrid3.Columns(4).Width = 42
        StatsGrid3.Columns(5).Width = 46
        StatsGrid3.Columns(6).Width = 48
        StatsGrid3.Columns(7).Width = 41
        StatsGrid3.Columns(8).Width = 41
        StatsGrid3.Columns(9).Width = 41
        StatsGrid3.Columns(10).Width = 36
        StatsGrid3.Columns(11).Width = 40
        StatsGrid3.Columns(12).Width = 43
        StatsGrid3.Columns(13).Width = 51

        'AUTOMATICALLY MAKE THE HIDDEN COLUMNS INVISIBLE
        For i = 14 To 28
            ' Indexes 14 to 28 are pid, the 13 Doubles and lname; 28 is the last column.
            StatsGrid3.Columns(i).Visible = False
        Next

        StatsGrid3.Columns(0).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        StatsGrid3.Columns(0).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        ' Index 13 is A/TCH, the last visible column.
        StatsGrid3.Columns(13).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        StatsGrid3.Columns(13).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft


        REM ******CONTRACT GRID STUFF
        Dim yr(4) As String
        ' The four season columns are named after consecutive seasons from League.SeasonID at
        ' setup time. Example: SeasonID 7 gives column names "7", "8", "9" and "10".
        yr(1) = CStr(League.SeasonID)
        yr(2) = CStr(League.SeasonID + 1)
        yr(3) = CStr(League.SeasonID + 2)
        yr(4) = CStr(League.SeasonID + 3)

        dtContracts.Columns.Add("Pos", GetType(String))
        dtContracts.Columns.Add("Name", GetType(String))
        dtContracts.Columns.Add("FAYR", GetType(String))
        ' Because these headers come from SeasonID, a lookup by column name only matches if it
        ' builds the name from the same SeasonID. Lookups by index 3 to 6 do not depend on the
        ' season.
        dtContracts.Columns.Add(yr(1), GetType(String))
        dtContracts.Columns.Add(yr(2), GetType(String))
        dtContracts.Columns.Add(yr(3), GetType(String))
        dtContracts.Columns.Add(yr(4), GetType(String))
        dtContracts.Columns.Add("Total Value", GetType(String))
        dtContracts.Columns.Add("Bird", GetType(String))
        dtContracts.Columns.Add("pid", GetType(Int16))
        dtContracts.Columns.Add("posid", GetType(Int16))
        dtContracts.Columns.Add("lname", GetType(String))

        ContractsGridSource.DataSource = dtContracts
        ContractsGrid.DataSource = ContractsGridSource

        ' Index 2 is FAYR. Indexes 3 to 7 are the four seasons and Total Value, each 88 wide, and
        ' index 8 is Bird at 50.
        ContractsGrid.Columns(0).Width = 23
        ContractsGrid.Columns(1).Width = 130
        ContractsGrid.Columns(2).Width = 40
        ContractsGrid.Columns(3).Width = 88
        ContractsGrid.Columns(4).Width = 88
        ContractsGrid.Columns(5).Width = 88
        ContractsGrid.Columns(6).Width = 88
        ContractsGrid.Columns(7).Width = 88
        ContractsGrid.Columns(8).Width = 50

        ' Hides pid, posid and lname (9 to 11), the only columns after Bird.
        ContractsGrid.Columns(9).Visible = False
        ContractsGrid.Columns(10).Visible = False
        ContractsGrid.Columns(11).Visible = False


        ' Pos (0) and Name (1) are left aligned; the season amounts keep the default.
        ContractsGrid.Columns(0).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        ContractsGrid.Columns(0).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        ContractsGrid.Columns(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        ContractsGrid.Columns(1).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        Dim z As Short
        ' This loop reads the live column count, so it also covers the hidden pid, posid and lname
        ' columns and any column added to dtContracts later.
        For z = 0 To ContractsGrid.Columns.Count - 1
            ' NotSortable stops clicks on the headers from reordering rows, so the grid keeps the
            ' order in which rows are added to dtContracts.
            ContractsGrid.Columns(z).SortMode = DataGridViewColumnSortMode.NotSortable
        Next z

        REM *****TEAM STATS GRID STUFF
        dtTeamStats.Columns.Add("Team", GetType(String))
        dtTeamStats.Columns.Add("PPG", GetType(String))
        dtTeamStats.Columns.Add("FGM", GetType(String))
        dtTeamStats.Columns.Add("FGA", GetType(String))
        dtTeamStats.Columns.Add("FG%", GetType(String))
        dtTeamStats.Columns.Add("3PM", GetType(String))
        dtTeamStats.Columns.Add("3PA", GetType(String))
        dtTeamStats.Columns.Add("3P%", GetType(String))
        dtTeamStats.Columns.Add("FTM", GetType(String))
        dtTeamStats.Columns.Add("FTA", GetType(String))
        dtTeamStats.Columns.Add("FT%", GetType(String))
        dtTeamStats.Columns.Add("APG", GetType(String))
        dtTeamStats.Columns.Add("RPG", GetType(String))
        dtTeamStats.Columns.Add("BPG", GetType(String))
        dtTeamStats.Columns.Add("SPG", GetType(String))
        dtTeamStats.Columns.Add("TOPG", GetType(String))
        dtTeamStats.Columns.Add("PTS/100 POSS", GetType(String))

        dtTeamStats.Columns.Add("dPPG", GetType(Double))
        dtTeamStats.Columns.Add("dFGM", GetType(Double))
        dtTeamStats.Columns.Add("dFGA", GetType(Double))
        dtTeamStats.Columns.Add("dFG%", GetType(Double))
        dtTeamStats.Columns.Add("d3PM", GetType(Double))
        dtTeamStats.Columns.Add("d3PA", GetType(Double))
        dtTeamStats.Columns.Add("d3P%", GetType(Double))
        dtTeamStats.Columns.Add("dFTM", GetType(Double))
        dtTeamStats.Columns.Add("dFTA", GetType(Double))
        dtTeamStats.Columns.Add("dFT%", GetType(Double))
        dtTeamStats.Columns.Add("dAPG", GetType(Double))
        dtTeamStats.Columns.Add("dRPG", GetType(Double))
        dtTeamStats.Columns.Add("dBPG", GetType(Double))
        dtTeamStats.Columns.Add("dSPG", GetType(Double))
        dtTeamStats.Columns.Add("dTOPG", GetType(Double))
        dtTeamStats.Columns.Add("dPTS/100 POSS", GetType(Double))

        TeamStatsGridSource.DataSource = dtTeamStats
        TeamStatsGrid.DataSource = TeamStatsGridSource

        ' Widths cover Team through PTS/100 POSS (0 to 16); the long header at 16 gets 70.
        TeamStatsGrid.Columns(0).Width = 72
        TeamStatsGrid.Columns(1).Width = 37
        TeamStatsGrid.Columns(2).Width = 37
        TeamStatsGrid.Columns(3).Width = 33
        TeamStatsGrid.Columns(4).Width = 38
        TeamStatsGrid.Columns(5).Width = 36
        TeamStatsGrid.Columns(6).Width = 35
        TeamStatsGrid.Columns(7).Width = 37
        TeamStatsGrid.Columns(8).Width = 35
        TeamStatsGrid.Columns(9).Width = 36
        TeamStatsGrid.Columns(10).Width = 37
        TeamStatsGrid.Columns(11).Width = 37
        TeamStatsGrid.Columns(12).Width = 37
        TeamStatsGrid.Columns(13).Width = 35
        TeamStatsGrid.Columns(14).Width = 35
        TeamStatsGrid.Columns(15).Width = 41
        TeamStatsGrid.Columns(16).Width = 70
        'AUTOMATICALLY MAKE THE HIDDEN COLUMNS INVISIBLE
        For i = 17 To 32
            ' Indexes 17 to 32 are exactly the 16 Double columns, dPPG through dPTS/100 POSS.
            TeamStatsGrid.Columns(i).Visible = False
        Next

        ' Only the Team column is left aligned here; the stat columns keep the grid's default
        ' alignment.
        TeamStatsGrid.Columns(0).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        TeamStatsGrid.Columns(0).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft

    End Sub


End Class
