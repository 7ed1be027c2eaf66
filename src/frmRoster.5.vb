Partial Public Class frmRoster
    Inherits System.Windows.Forms.Form

    Dim esx As New DataTable
    Dim esy As New DataTable
    Dim esz As New DataTable
    Dim eta As New DataTable
    Dim etb As New DataTable
    Dim B11AA As New DataTable
    Dim C11A1 As New DataTable


    Dim etc() As Label, etd() As Label, ete() As Label, etf() As Label, etg() As Label, eth() As Label, eti() As Label, etj() As Label, etk() As Label, etl() As Label
    Dim B21AA() As Label
    Dim C21A1() As CheckBox 'the "Primary" That Can Play PG Checkbox
    Dim etm() As CheckBox
    Dim etn() As CheckBox
    Dim eto() As CheckBox
    Dim etp() As CheckBox
    Dim etq() As TextBox
    Dim etr() As Label


    ''' <summary>
    ''' This method builds the control arrays for the substitution matrix, depth chart and strategy
    ''' panel, wires their events, and creates the columns of all seven roster tables and grids.
    ''' Every index in this method depends on the order in which the columns are added.
    ''' </summary>
    Public Sub SetupPage()
        REM Create Label Control Arrays
        Dim i As Short
        ' The loops below use indexes 1 to 6 for the matrix arrays and 1 to 15 for the depth chart
        ' arrays, and never touch index 0. Each array therefore needs at least 7 or 16 elements.
        etc = ControlArrayUtils.getControlArrayPanel(Me, fraSubMatrix, "labPGNum", "")
        etd = ControlArrayUtils.getControlArrayPanel(Me, fraSubMatrix, "labPGName", "")
        ete = ControlArrayUtils.getControlArrayPanel(Me, fraSubMatrix, "labSGNum", "")
        etf = ControlArrayUtils.getControlArrayPanel(Me, fraSubMatrix, "labSGName", "")
        etg = ControlArrayUtils.getControlArrayPanel(Me, fraSubMatrix, "labSFNum", "")
        eth = ControlArrayUtils.getControlArrayPanel(Me, fraSubMatrix, "labSFName", "")
        eti = ControlArrayUtils.getControlArrayPanel(Me, fraSubMatrix, "labPFNum", "")
        etj = ControlArrayUtils.getControlArrayPanel(Me, fraSubMatrix, "labPFName", "")
        etk = ControlArrayUtils.getControlArrayPanel(Me, fraSubMatrix, "labCNum", "")
        etl = ControlArrayUtils.getControlArrayPanel(Me, fraSubMatrix, "labCName", "")
        B21AA = ControlArrayUtils.getControlArrayPanel(Me, fraDepthChart, "labPlayer", "")
        C21A1 = ControlArrayUtils.getControlArrayPanel(Me, fraDepthChart, "chkPG", "")
        etm = ControlArrayUtils.getControlArrayPanel(Me, fraDepthChart, "chkSG", "")
        etn = ControlArrayUtils.getControlArrayPanel(Me, fraDepthChart, "chkSF", "")
        eto = ControlArrayUtils.getControlArrayPanel(Me, fraDepthChart, "chkPF", "")
        etp = ControlArrayUtils.getControlArrayPanel(Me, fraDepthChart, "chkC", "")
        etq = ControlArrayUtils.getControlArrayPanel(Me, fraDepthChart, "txtSubOut", "")
        etr = ControlArrayUtils.getControlArrayPanel(Me, fraStrategies, "labCurrentInstruction", "")


        REM Change Locations of Label Arrays
        REM The loop is changing the labels from Panel to Form coordinants
        For i = 1 To 6
            ' The Location is assigned before the Parent, so after the move the same numbers are
            ' read relative to fraSubMatrix's client area. Only the "Num" labels (etc, ete, etg,
            ' eti, etk) are given fraSubMatrix as their parent here; the "Name" labels keep the
            ' parent they already have.
            etc(i).Location = Me.PointToClient(Me.PointToScreen(etc(i).Location))
            etc(i).Parent = Me.fraSubMatrix
            ete(i).Location = Me.PointToClient(Me.PointToScreen(ete(i).Location))
            ete(i).Parent = Me.fraSubMatrix
            etg(i).Location = Me.PointToClient(Me.PointToScreen(etg(i).Location))
            etg(i).Parent = Me.fraSubMatrix
            eti(i).Location = Me.PointToClient(Me.PointToScreen(eti(i).Location))
            eti(i).Parent = Me.fraSubMatrix
            etk(i).Location = Me.PointToClient(Me.PointToScreen(etk(i).Location))
            etk(i).Parent = Me.fraSubMatrix
        Next

        REM Add Drag_Over and Drag_Drop Events to the Play Locators
        REM These events allow players to be dragged from the CurrentRosterGrid to the depth matrix
        REM and switched between play locations
        For i = 1 To 6
            ' Only the five "Num" label arrays receive drag handlers. Each position has its own
            ' DragOver and DragDrop handler, and all six slots of that position share them.
            AddHandler etc(i).DragOver, AddressOf lblC1_DragOver
            AddHandler ete(i).DragOver, AddressOf lblI1_DragOver
            AddHandler etg(i).DragOver, AddressOf lblR1_DragOver
            AddHandler eti(i).DragOver, AddressOf lblO1_DragOver
            AddHandler etk(i).DragOver, AddressOf lblW1_DragOver
            AddHandler etc(i).DragDrop, AddressOf lblC1_MouseDown
            AddHandler ete(i).DragDrop, AddressOf lblI1_MouseDown
            AddHandler etg(i).DragDrop, AddressOf lblR1_MouseDown
            AddHandler eti(i).DragDrop, AddressOf lblO1_MouseDown
            AddHandler etk(i).DragDrop, AddressOf lblW1_MouseDown

        Next

        'Add Event Subs to Depth Chart Locater Labels So We Can Move Players Back and Forth Between
        'The Sub and the Depth Chart
        For i = 1 To 15
            ' All 15 depth chart slots share one handler per event. The handler has to work out
            ' which slot raised the event from its sender.
            AddHandler B21AA(i).DoubleClick, AddressOf labPlayer_DoubleClick
            AddHandler B21AA(i).DragOver, AddressOf labPlayer_DragOver
            AddHandler B21AA(i).DragDrop, AddressOf labPlayer_DragDrop

            ' TextChanged also fires when Text is set from code, so filling these boxes runs txtSubOut_TextChanged
            ' for each one.
            AddHandler etq(i).TextChanged, AddressOf txtSubOut_TextChanged

            ' CheckedChanged also fires when Checked is set from code, so loading a depth chart
            ' runs these handlers as well.
            AddHandler C21A1(i).CheckedChanged, AddressOf chkPG_CheckedChanged
            AddHandler etm(i).CheckedChanged, AddressOf chkSG_CheckedChanged
            AddHandler etn(i).CheckedChanged, AddressOf chkSF_CheckedChanged
            AddHandler eto(i).CheckedChanged, AddressOf chkPF_CheckedChanged

            AddHandler etp(i).CheckedChanged, AddressOf chkC_CheckedChanged

        Next


        ' Every Columns.Add below throws if its table is still Nothing, so esx, esy, esz, eta,
        ' etb, B11AA and C11A1 must already hold DataTables. Adding a name the table already has
        ' throws DuplicateNameException, so this setup can run only once per set of tables.
        esx.Columns.Add("Num", GetType(Int16)) 'columnnumber 0
        esx.Columns.Add("Pos", GetType(String)) 'columnnumber 1
        esx.Columns.Add("Name", GetType(String)) 'columnnumber 2
        esx.Columns.Add("HT", GetType(String)) 'columnnumber 3
        esx.Columns.Add("WT", GetType(String)) 'columnnumber 4
        esx.Columns.Add("Age", GetType(Int16))
        esx.Columns.Add("Exp", GetType(Int16))
        esx.Columns.Add("College", GetType(String))
        esx.Columns.Add("id", GetType(Int32))
        esx.Columns.Add("posid", GetType(Int16))
        esx.Columns.Add("dht", GetType(Int16))
        esx.Columns.Add("dwt", GetType(Int16))
        esx.Columns.Add("lname", GetType(String))

        ' The grids generate their columns from the bound table, so Columns(n) follows the order
        ' of the Add calls above. Inserting or reordering an Add shifts every width, visibility
        ' and alignment index that follows.
        GeneralGridSource.DataSource = esx
        GeneralGrid.DataSource = GeneralGridSource
        ' Indexes 0 to 7 are Num, Pos, Name, HT, WT, Age, Exp and College.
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
            GeneralGrid.Columns(i).Visible = False
        Next

        GeneralGrid.Columns(2).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        ' A CellTemplate style only reaches cells created after it is set. The table has no rows
        ' yet, so every row added later picks up this alignment.
        GeneralGrid.Columns(2).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        GeneralGrid.Columns(6).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        GeneralGrid.Columns(6).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft

        REM Now the Ratings Grid (Namely the Stats)
        esy.Columns.Add("Pos", GetType(String))
        esy.Columns.Add("Name", GetType(String))
        esy.Columns.Add("FGI", GetType(Int16))
        esy.Columns.Add("FGJ", GetType(Int16))
        esy.Columns.Add("FT", GetType(Int16))
        esy.Columns.Add("SCR", GetType(Int16))
        esy.Columns.Add("PAS", GetType(Int16))
        esy.Columns.Add("HDL", GetType(Int16))
        esy.Columns.Add("ORB", GetType(Int16))
        esy.Columns.Add("DRB", GetType(Int16))
        esy.Columns.Add("DEF", GetType(Int16))
        esy.Columns.Add("BLK", GetType(Int16))
        esy.Columns.Add("STL", GetType(Int16))
        esy.Columns.Add("DRFL", GetType(Int16))
        esy.Columns.Add("DI", GetType(Int16))
        esy.Columns.Add("IQ", GetType(Int16))
        esy.Columns.Add("EN", GetType(Int16))
        esy.Columns.Add("pid", GetType(Int16))
        esy.Columns.Add("posid", GetType(Int16))
        esy.Columns.Add("lname", GetType(String))
        esy.Columns.Add("OVR", GetType(String))
        esy.Columns.Add("rating", GetType(Int16))

        RatingsGridSource.DataSource = esy
        RatingsGrid.DataSource = RatingsGridSource
        RatingsGrid.Columns(0).Width = 25
        RatingsGrid.Columns(1).Width = 110
        RatingsGrid.Columns(2).Width = 34
        RatingsGrid.Columns(3).Width = 34

        ' Indexes 4 to 16 run from FT through EN in esy's column order.
        For i = 4 To 16
            RatingsGrid.Columns(i).Width = 32
        Next
        ' Indexes 17, 18, 19 and 21 are pid, posid, lname and rating, which are hidden below.
        ' Index 20, OVR, stays visible at 93 wide.
        RatingsGrid.Columns(20).Width = 93

        RatingsGrid.Columns(17).Visible = False
        RatingsGrid.Columns(18).Visible = False
        RatingsGrid.Columns(19).Visible = False
        RatingsGrid.Columns(21).Visible = False

        RatingsGrid.Columns(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        RatingsGrid.Columns(1).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        RatingsGrid.Columns(20).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        RatingsGrid.Columns(20).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft


        REM StatsGrid 1 (esz) THE "GAME BY GAME" STATS
        esz.Columns.Add("Name", GetType(String))
        esz.Columns.Add("GP", GetType(Int16))
        esz.Columns.Add("GS", GetType(Int16))
        esz.Columns.Add("MIN", GetType(String))
        esz.Columns.Add("PTS", GetType(String))
        esz.Columns.Add("ORB", GetType(String))
        esz.Columns.Add("DRB", GetType(String))
        esz.Columns.Add("TOT", GetType(String))
        esz.Columns.Add("AST", GetType(String))
        esz.Columns.Add("STL", GetType(String))
        esz.Columns.Add("BLK", GetType(String))
        esz.Columns.Add("TO", GetType(String))
        esz.Columns.Add("A/TO", GetType(String))
        esz.Columns.Add("PF", GetType(String))
        esz.Columns.Add("CHRG", GetType(String))
        esz.Columns.Add("TECH", GetType(String))
        esz.Columns.Add("pid", GetType(Int16))
        ' Each String display column from MIN to TECH has a Double partner of the same name with a
        ' "d" prefix, in the same order. Keep the two lists aligned when adding a stat.
        esz.Columns.Add("dMIN", GetType(Double))
        esz.Columns.Add("dPTS", GetType(Double))
        esz.Columns.Add("dORB", GetType(Double))
        esz.Columns.Add("dDRB", GetType(Double))
        esz.Columns.Add("dTOT", GetType(Double))
        esz.Columns.Add("dAST", GetType(Double))
        esz.Columns.Add("dSTL", GetType(Double))
        esz.Columns.Add("dBLK", GetType(Double))
        esz.Columns.Add("dTO", GetType(Double))
        esz.Columns.Add("dA/TO", GetType(Double))
        esz.Columns.Add("dPF", GetType(Double))
        esz.Columns.Add("dCHRG", GetType(Double))
        esz.Columns.Add("dTECH", GetType(Double))
        esz.Columns.Add("lname", GetType(String))

        StatsGrid1Source.DataSource = esz
        StatsGrid1.DataSource = StatsGrid1Source

        ' Indexes 0 to 15 are Name, then GP through TECH. TECH, the last visible column, is
        ' left-aligned below along with Name.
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
            StatsGrid1.Columns(i).Visible = False
        Next

        StatsGrid1.Columns(0).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        StatsGrid1.Columns(0).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        StatsGrid1.Columns(15).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        StatsGrid1.Columns(15).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft


        REM StatsGrid 2 (eta) FIELD GOAL STATS
        eta.Columns.Add("Name", GetType(String))
        eta.Columns.Add("FGM", GetType(String))
        eta.Columns.Add("FGA", GetType(String))
        eta.Columns.Add("FG%", GetType(String))
        eta.Columns.Add("3PM", GetType(String))
        eta.Columns.Add("3PA", GetType(String))
        eta.Columns.Add("3P%", GetType(String))
        eta.Columns.Add("FTM", GetType(String))
        eta.Columns.Add("FTA", GetType(String))
        eta.Columns.Add("FT%", GetType(String))

        eta.Columns.Add("FGIM", GetType(String))
        eta.Columns.Add("FGIA", GetType(String))
        eta.Columns.Add("FGI%", GetType(String))
        eta.Columns.Add("FGJM", GetType(String))
        eta.Columns.Add("FGJA", GetType(String))
        eta.Columns.Add("FGJ%", GetType(String))

        eta.Columns.Add("pid", GetType(Int16))

        ' The d-prefixed Doubles repeat the fifteen String columns from FGM to FGJ% in the same
        ' order.
        eta.Columns.Add("dFGM", GetType(Double))
        eta.Columns.Add("dFGA", GetType(Double))
        eta.Columns.Add("dFG%", GetType(Double))
        eta.Columns.Add("d3PM", GetType(Double))
        eta.Columns.Add("d3PA", GetType(Double))
        eta.Columns.Add("d3P%", GetType(Double))
        eta.Columns.Add("dFTM", GetType(Double))
        eta.Columns.Add("dFTA", GetType(Double))
        eta.Columns.Add("dFT%", GetType(Double))
        eta.Columns.Add("dFGIM", GetType(Double))
        eta.Columns.Add("dFGIA", GetType(Double))
        eta.Columns.Add("dFGI%", GetType(Double))
        eta.Columns.Add("dFGJM", GetType(Double))
        eta.Columns.Add("dFGJA", GetType(Double))
        eta.Columns.Add("dFGJ%", GetType(Double))
        eta.Columns.Add("lname", GetType(String))

        StatsGrid2Source.DataSource = eta
        StatsGrid2.DataSource = StatsGrid2Source

        ' Indexes 0 to 15 are Name, then FGM through FGJ%.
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
            StatsGrid2.Columns(i).Visible = False
        Next

        StatsGrid2.Columns(0).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        StatsGrid2.Columns(0).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        StatsGrid2.Columns(15).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        StatsGrid2.Columns(15).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft


        REM StatsGrid 3 (etb) ADVANCED STATISTICS
        etb.Columns.Add("Name", GetType(String))
        etb.Columns.Add("ON", GetType(String))
        etb.Columns.Add("OFF", GetType(String))
        etb.Columns.Add("NET", GetType(String))
        etb.Columns.Add("DRVS", GetType(String))
        etb.Columns.Add("DRVF", GetType(String))
        etb.Columns.Add("STP%", GetType(String))
        etb.Columns.Add("TOFC", GetType(String))
        etb.Columns.Add("PTAL", GetType(String))
        etb.Columns.Add("SHTF", GetType(String))
        etb.Columns.Add("PA/SF", GetType(String))
        etb.Columns.Add("TCHS", GetType(String))
        etb.Columns.Add("TO/TCH", GetType(String))
        etb.Columns.Add("A/TCH", GetType(String))
        etb.Columns.Add("pid", GetType(Int16))
        etb.Columns.Add("dON", GetType(Double))
        etb.Columns.Add("dOFF", GetType(Double))
        etb.Columns.Add("dNET", GetType(Double))
        etb.Columns.Add("dDRVS", GetType(Double))
        etb.Columns.Add("dDRVF", GetType(Double))
        etb.Columns.Add("dSTP%", GetType(Double))
        etb.Columns.Add("dTOFC", GetType(Double))
        etb.Columns.Add("dPTAL", GetType(Double))
        etb.Columns.Add("dSHTF", GetType(Double))
        etb.Columns.Add("dPA/SF", GetType(Double))
        etb.Columns.Add("dTCHS", GetType(Double))
        etb.Columns.Add("dTO/TCH", GetType(Double))
        etb.Columns.Add("dA/TCH", GetType(Double))
        etb.Columns.Add("lname", GetType(String))

        StatsGrid3Source.DataSource = etb
        StatsGrid3.DataSource = StatsGrid3Source

        ' Indexes 0 to 13 are Name, then ON through A/TCH.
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
            StatsGrid3.Columns(i).Visible = False
        Next

        StatsGrid3.Columns(0).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        StatsGrid3.Columns(0).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        StatsGrid3.Columns(13).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        StatsGrid3.Columns(13).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft


        REM ******CONTRACT GRID STUFF
        Dim yr(4) As String
        ' yr(0) is never used. The four headers are the current SeasonID and the next three; for
        ' example, SeasonID 5 gives columns "5", "6", "7" and "8".
        yr(1) = CStr(League.SeasonID)
        yr(2) = CStr(League.SeasonID + 1)
        yr(3) = CStr(League.SeasonID + 2)
        yr(4) = CStr(League.SeasonID + 3)

        B11AA.Columns.Add("Pos", GetType(String))
        B11AA.Columns.Add("Name", GetType(String))
        B11AA.Columns.Add("FAYR", GetType(String))
        ' These four column names are built at run time, so code elsewhere that looks up a
        ' contract column by name has to build the name from SeasonID the same way.
        B11AA.Columns.Add(yr(1), GetType(String))
        B11AA.Columns.Add(yr(2), GetType(String))
        B11AA.Columns.Add(yr(3), GetType(String))
        B11AA.Columns.Add(yr(4), GetType(String))
        B11AA.Columns.Add("Total Value", GetType(String))
        B11AA.Columns.Add("Bird", GetType(String))
        B11AA.Columns.Add("pid", GetType(Int16))
        B11AA.Columns.Add("posid", GetType(Int16))
        B11AA.Columns.Add("lname", GetType(String))

        ContractsGridSource.DataSource = B11AA
        ContractsGrid.DataSource = ContractsGridSource

        ' Indexes 3 to 6 are the four season columns and index 7 is "Total Value", all 88 wide.
        ContractsGrid.Columns(0).Width = 23
        ContractsGrid.Columns(1).Width = 130
        ContractsGrid.Columns(2).Width = 40
        ContractsGrid.Columns(3).Width = 88
        ContractsGrid.Columns(4).Width = 88
        ContractsGrid.Columns(5).Width = 88
        ContractsGrid.Columns(6).Width = 88
        ContractsGrid.Columns(7).Width = 88
        ContractsGrid.Columns(8).Width = 50
        ' Indexes 9 to 11 are pid, posid and lname.

        ContractsGrid.Columns(9).Visible = False
        ContractsGrid.Columns(10).Visible = False
        ContractsGrid.Columns(11).Visible = False


        ContractsGrid.Columns(0).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        ContractsGrid.Columns(0).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        ContractsGrid.Columns(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        ContractsGrid.Columns(1).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        Dim z As Short
        ' This loop reads the live column count, so it also covers the hidden pid, posid and lname
        ' columns and any column added to B11AA later.
        For z = 0 To ContractsGrid.Columns.Count - 1
            ContractsGrid.Columns(z).SortMode = DataGridViewColumnSortMode.NotSortable
        Next z

        REM *****TEAM STATS GRID STUFF
        C11A1.Columns.Add("Team", GetType(String))
        C11A1.Columns.Add("PPG", GetType(String))
        C11A1.Columns.Add("FGM", GetType(String))
        C11A1.Columns.Add("FGA", GetType(String))
        C11A1.Columns.Add("FG%", GetType(String))
        C11A1.Columns.Add("3PM", GetType(String))
        C11A1.Columns.Add("3PA", GetType(String))
        C11A1.Columns.Add("3P%", GetType(String))
        C11A1.Columns.Add("FTM", GetType(String))
        C11A1.Columns.Add("FTA", GetType(String))
        C11A1.Columns.Add("FT%", GetType(String))
        C11A1.Columns.Add("APG", GetType(String))
        C11A1.Columns.Add("RPG", GetType(String))
        C11A1.Columns.Add("BPG", GetType(String))
        C11A1.Columns.Add("SPG", GetType(String))
        C11A1.Columns.Add("TOPG", GetType(String))
        C11A1.Columns.Add("PTS/100 POSS", GetType(String))

        ' The d-prefixed Doubles repeat the sixteen String stat columns from PPG to "PTS/100 POSS"
        ' in the same order.
        C11A1.Columns.Add("dPPG", GetType(Double))
        C11A1.Columns.Add("dFGM", GetType(Double))
        C11A1.Columns.Add("dFGA", GetType(Double))
        C11A1.Columns.Add("dFG%", GetType(Double))
        C11A1.Columns.Add("d3PM", GetType(Double))
        C11A1.Columns.Add("d3PA", GetType(Double))
        C11A1.Columns.Add("d3P%", GetType(Double))
        C11A1.Columns.Add("dFTM", GetType(Double))
        C11A1.Columns.Add("dFTA", GetType(Double))
        C11A1.Columns.Add("dFT%", GetType(Double))
        C11A1.Columns.Add("dAPG", GetType(Double))
        C11A1.Columns.Add("dRPG", GetType(Double))
        C11A1.Columns.Add("dBPG", GetType(Double))
        C11A1.Columns.Add("dSPG", GetType(Double))
        C11A1.Columns.Add("dTOPG", GetType(Double))
        C11A1.Columns.Add("dPTS/100 POSS", GetType(Double))

        TeamStatsGridSource.DataSource = C11A1
        TeamStatsGrid.DataSource = TeamStatsGridSource

        ' Indexes 0 to 16 are Team, then PPG through "PTS/100 POSS".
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
            TeamStatsGrid.Columns(i).Visible = False
        Next

        TeamStatsGrid.Columns(0).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        TeamStatsGrid.Columns(0).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft

    End Sub


End Class
