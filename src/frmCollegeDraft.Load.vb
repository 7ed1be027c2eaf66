' Prepares the college draft screen before any pick is made, working on draft state that lives in
' fields shared by the form's other partial files and reaching it through the properties declared
' here. The Load handler places the panels, gathers the control arrays, and clears the pick, trade
' and name tables. It then works out each team's positional counts and best credit values, and
' copies every player whose TeamID is 500 into the prospect array, which it ranks and then sorts
' by last name. Next it defines the three DataTables behind the grids, binds them, and sorts the
' team abbreviations for the team picker. Last, setup_draft builds the two-round pick order and
' the ticker lines, starts the power bar timer, and the ticker is loaded.
Imports DAO
Imports System.Threading
Imports System.Data.OleDb


Partial Public Class frmCollegeDraft
    Inherits System.Windows.Forms.Form

    Dim TickerTimer As System.Windows.Forms.Timer
    ''' <summary>
    ''' Reads and writes iShowTeam; Load starts it at 1.
    ''' </summary>
    Private Property ShowTeamIndex As Int16
        Get
            Return iShowTeam
        End Get
        Set(ByVal value As Int16)
            iShowTeam = value
        End Set
    End Property
    ''' <summary>
    ''' Reads and writes iShowStep; Load resets it to 0.
    ''' </summary>
    Private Property CurTeam As Int16
        Get
            Return iShowStep
        End Get
        Set(ByVal value As Int16)
            iShowStep = value
        End Set
    End Property

    ''' <summary>
    ''' Swap temporaries for the parallel abbreviation/ID sort in Load, so a string and its team ID
    ''' always move together.
    ''' </summary>
    Dim strHoldString As String
    Dim intHoldNum As Int16

    'ChangeVersion 2.16.03
    ' The Load names of the draft state kept in the fields of frmCollegeDraft.Picks.vb/.Timers.vb/.Trades.vb.
    Private Property currRound As Int16
        Get
            Return iCurrentDraftRound
        End Get
        Set(ByVal value As Int16)
            iCurrentDraftRound = value
        End Set
    End Property
    ''' <summary>
    ''' Unlike the other draft counters, this is a field of its own rather than a property over
    ''' shared state; Load starts it at 0.
    ''' </summary>
    Dim currPick As Int16
    ''' <summary>
    ''' Load sets this to League.NumTeams, giving one pick per team in each round.
    ''' </summary>
    Private Property intPicksPerRound As Int16
        Get
            Return iPicksPerRound
        End Get
        Set(ByVal value As Int16)
            iPicksPerRound = value
        End Set
    End Property
    ''' <summary>
    ''' Seconds left on the pick clock; Load seeds it with 300.
    ''' </summary>
    Private Property intTimeLeft As Int16
        Get
            Return iSecondsLeft
        End Get
        Set(ByVal value As Int16)
            iSecondsLeft = value
        End Set
    End Property
    Private Property overallPick As Int16
        Get
            Return iOverallPick
        End Get
        Set(ByVal value As Int16)
            iOverallPick = value
        End Set
    End Property
    ''' <summary>
    ''' Backs iClockMinutes; Load seeds it with 5.
    ''' </summary>
    Private Property intTimeStep As Int16
        Get
            Return iClockMinutes
        End Get
        Set(ByVal value As Int16)
            iClockMinutes = value
        End Set
    End Property
    Private Property ProspectCount As Int16
        Get
            Return iNumProspects
        End Get
        Set(ByVal value As Int16)
            iNumProspects = value
        End Set
    End Property

    ''' <summary>
    ''' Bounds 0..33; Load fills slots 1..NumTeams with "City TeamName" display strings.
    ''' </summary>
    Dim strEmptyArray(33) As Object
    ''' <summary>
    ''' These read-only properties hand back the shared arrays themselves, so Load's element writes
    ''' such as strTeamLogos(teamcnt) = ... change the shared data. Only replacing a whole array
    ''' would need a setter.
    ''' </summary>
    Private ReadOnly Property strTeamLogos As String()
        Get
            Return sTeamLogoFiles
        End Get
    End Property

    Private ReadOnly Property intPickPIDs As Short(,)
        Get
            Return iPickPIDs
        End Get
    End Property
    Private ReadOnly Property strNames As String(,)
        Get
            Return sPickShortNames
        End Get
    End Property
    Private ReadOnly Property strPickFullNames As String(,)
        Get
            Return sPickFullNames
        End Get
    End Property
    Private ReadOnly Property strTradeQuote As String()
        Get
            Return sDraftedNames
        End Get
    End Property
    Private ReadOnly Property bIsHuman As Boolean() 'is team human controlled?
        Get
            Return bHumanTeam
        End Get
    End Property
    ''' <summary>
    ''' Because this returns the array, member writes like tmCredits(teamcnt).NumAtPos(...) act on
    ''' the stored element in place.
    ''' </summary>
    Private ReadOnly Property tmCredits As teNeed() 'credits given to each position
        Get
            Return tTeamNeeds
        End Get
    End Property
    Private ReadOnly Property FAList As teRookies() 'array of free agents to be drafted
        Get
            Return tProspects
        End Get
    End Property
    Private ReadOnly Property tmStyles As teValue()
        Get
            Return tTeamStyles
        End Get
    End Property
    Private ReadOnly Property Trades As teTradePool()
        Get
            Return PickTrade
        End Get
    End Property

    ''' <summary>
    ''' The control array properties have setters because Load swaps in arrays built by
    ''' ControlArrayUtils.
    ''' </summary>
    Private Property ImgPick As PictureBox() 'pick logo images array
        Get
            Return imgPickLogos
        End Get
        Set(ByVal value As PictureBox())
            imgPickLogos = value
        End Set
    End Property
    Private Property labPick As Label() 'pick label array to refresh with each pick
        Get
            Return labPicks
        End Get
        Set(ByVal value As Label())
            labPicks = value
        End Set
    End Property
    Private Property SugLabel As Label() 'suggested label array
        Get
            Return labSuggestions
        End Get
        Set(ByVal value As Label())
            labSuggestions = value
        End Set
    End Property
    Private Property PosChk As CheckBox() 'position checkbox array
        Get
            Return chkPositions
        End Get
        Set(ByVal value As CheckBox())
            chkPositions = value
        End Set
    End Property

    Private ReadOnly Property vwFA As DataTable
        Get
            Return dtDraftPool
        End Get
    End Property
    Private ReadOnly Property vwRoster As DataTable
        Get
            Return dtMediaGuideRoster
        End Get
    End Property
    Private ReadOnly Property vwTradeOffer As DataTable
        Get
            Return TradeOfferDT
        End Get
    End Property

    ''' <summary>
    ''' Runs once when the form loads. The order of steps matters: FAList must be filled before it
    ''' is ranked, the columns must exist before the grids are sized, and intOrder must be zeroed
    ''' before setup_draft writes the pick order.
    ''' </summary>
    Private Sub frmCollegeDraft_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim teamcnt As Int16
        Dim pickcnt As Int16
        Dim playercnt As Int16
        Dim counter As Int16
        Dim temp As Integer
        Dim temp2 As Int16
        Dim tempSrt As teRookies


        Me.MdiParent = frmBackground
        ' Both background images are read from files under the application's graphics/resource
        ' folder.
        Me.BackgroundImage = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/collegedraft.res")
        fraWarRoom.BackgroundImage = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/warroom.res")

        ' Centers fraSuggest inside fraWarRoom. For example, a 400-wide war room and a 200-wide
        ' panel give Left = 100; CInt rounds halves to even.
        fraSuggest.Left = CInt(fraWarRoom.Width / 2 - fraSuggest.Width / 2)
        fraSuggest.Top = CInt(fraWarRoom.Height / 2 - fraSuggest.Height / 2)

        fraRoster.Left = 65
        fraRoster.Top = 10

        ' fraTradeOffer, fraTrade and fraCard share one origin, so they occupy the same spot on
        ' the form.
        fraTradeOffer.Left = 209
        fraTradeOffer.Top = 98
        fraTrade.Left = 209
        fraTrade.Top = 98
        fraCard.Left = 209
        fraCard.Top = 98

        fraWarRoom.Left = 171
        fraWarRoom.Top = 29

        ' Sets the power bar timer to 800 ms; setup_draft enables it at the end.
        frmPowerBar.Timer1.Interval = 800

        ' The league logo is shown only when its file exists; otherwise the picture box is left
        ' empty.
        If fileExists(League.GetLogoPath & League.GetLeagueLogoPath(1)) = True Then
            imgLeagueLogo.Image = Image.FromFile(League.GetLogoPath & League.GetLeagueLogoPath(1))
        Else : imgLeagueLogo.Image = Nothing
        End If

        ' The arrays come from ControlArrayUtils using the names passed in. The suggestion labels
        ' and position checkboxes are looked up with the panel that holds them.
        ImgPick = ControlArrayUtils.getControlArray(Me, "imgPickLogo", "")
        labPick = ControlArrayUtils.getControlArray(Me, "labPick", "")
        SugLabel = ControlArrayUtils.getControlArrayPanel(Me, fraSuggest, "labSuggested", "")
        PosChk = ControlArrayUtils.getControlArrayPanel(Me, fraWarRoom, "chkPosition", "")


        ' Click handlers are wired only for elements 1 through 5, so both arrays must reach index
        ' 5; element 0, if present, gets no handler here.
        For counter = 1 To 5
            AddHandler SugLabel(counter).Click, AddressOf labSuggested_Click
            AddHandler PosChk(counter).Click, AddressOf chkPosition_Click
        Next


        ' Both arrays get one slot past NumTeams so the extra "JPs" entry fits after the sorted
        ' teams. intOrder holds two rounds, using slots 1..2*NumTeams.
        ReDim sShowTeams(League.NumTeams + 1)
        ReDim iShowTeamIDs(League.NumTeams + 1)
        ReDim intOrder(League.NumTeams * 2 + 1)

        ' These resets use fixed bounds (100, 32, 64, 33) rather than League.NumTeams, so the
        ' backing arrays must be at least that large.
        For counter = 1 To 100
            Trades(counter).iTeam = 0
            Trades(counter).sTrade = ""
        Next

        For counter = 1 To 32
            bIsHuman(counter) = False
        Next

        ' Slots 1..64 cover two rounds for up to 32 teams.
        For counter = 1 To 64
            PickValue(counter) = 0
            strTradeQuote(counter) = ""
        Next

        ' Clears columns 1 and 2 of the short-name, full-name and PID tables for rows 1..33.
        For counter = 1 To 33
            strNames(counter, 1) = ""
            strPickFullNames(counter, 1) = ""
            strNames(counter, 2) = ""
            strPickFullNames(counter, 2) = ""
            intPickPIDs(counter, 1) = 0
            intPickPIDs(counter, 2) = 0
        Next

        intPicksPerRound = League.NumTeams

        'changeVersion 2.16.03

        'count # of players
        ProspectCount = 0
        For pickcnt = 1 To PlayerList.Count
            ' This test matches the one that fills FAList, so ProspectCount ends up equal to the
            ' number of prospects loaded there.
            If PlayerList.Item(pickcnt).TeamID = 500 Then ProspectCount = ProspectCount + 1
        Next pickcnt

        'set names of each team
        For teamcnt = 1 To League.NumTeams
            ' Defensive pressure comes from the team's first coach slot when it holds an ID; with
            ' no coach it defaults to 5.
            If TeamList.Item(teamcnt).GetCoachID(1) > 0 Then
                tmStyles(teamcnt).DPressure = NonPlayerList.Item(TeamList.Item(teamcnt).GetCoachID(1)).DefIntesity
            Else : tmStyles(teamcnt).DPressure = 5
            End If
            ' The joined city and team name goes into strEmptyArray, and the logo path is built
            ' from the league logo folder.
            strEmptyArray(teamcnt) = TeamList.Item(teamcnt).GetCityName & " " & TeamList.Item(teamcnt).GetTeamName
            strTeamLogos(teamcnt) = League.GetLogoPath & TeamList.Item(teamcnt).GetLogoPath
            ' A team is human-run only when it has a GM, that GM is human, and AutoOffseason is
            ' off. With AutoOffseason on, every team is run by the computer.
            If TeamList.Item(teamcnt).GMID > 0 Then
                If NonPlayerList.Item(TeamList.Item(teamcnt).GMID).IsHuman = False Or League.AutoOffseason = True Then
                    bIsHuman(teamcnt) = False
                Else : bIsHuman(teamcnt) = True
                End If
            Else : bIsHuman(teamcnt) = False
            End If
        Next teamcnt

        'set positional need and credit values for each team
        For teamcnt = 1 To League.NumTeams
            ' Each of the five positions starts with a floor of 370 for its best credit and a
            ' count of 0.
            tmCredits(teamcnt).Initialize()
            For counter = 1 To 5
                tmCredits(teamcnt).OtherPosCred(counter) = 370
                tmCredits(teamcnt).NumAtPos(counter) = 0
            Next
            'get # of players at each position
            For counter = 1 To TeamList.Item(teamcnt).NumPlayers
                ' For each rostered player, the count for his position goes up by one, and the
                ' best value is raised if his CreateCHARACTERN result is higher. For example, PGs
                ' valued 300 and 450 give NumAtPos(1) = 2 and OtherPosCred(1) = 450. Two PGs both
                ' below 370 leave the value at 370. A position outside 1..5 is skipped.
                temp = CreateCHARACTERN(PlayerList.Item(TeamList.Item(teamcnt).GetCurrentPlayers(counter)).PlayerID, TeamList.Item(teamcnt).TeamID)
                If PlayerList.Item(TeamList.Item(teamcnt).GetCurrentPlayers(counter)).Position = 1 Then
                    tmCredits(teamcnt).NumAtPos(1) = tmCredits(teamcnt).NumAtPos(1) + 1
                    If temp > tmCredits(teamcnt).OtherPosCred(1) Then tmCredits(teamcnt).OtherPosCred(1) = temp
                ElseIf PlayerList.Item(TeamList.Item(teamcnt).GetCurrentPlayers(counter)).Position = 2 Then
                    tmCredits(teamcnt).NumAtPos(2) = tmCredits(teamcnt).NumAtPos(2) + 1
                    If temp > tmCredits(teamcnt).OtherPosCred(2) Then tmCredits(teamcnt).OtherPosCred(2) = temp
                ElseIf PlayerList.Item(TeamList.Item(teamcnt).GetCurrentPlayers(counter)).Position = 3 Then
                    tmCredits(teamcnt).NumAtPos(3) = tmCredits(teamcnt).NumAtPos(3) + 1
                    If temp > tmCredits(teamcnt).OtherPosCred(3) Then tmCredits(teamcnt).OtherPosCred(3) = temp
                ElseIf PlayerList.Item(TeamList.Item(teamcnt).GetCurrentPlayers(counter)).Position = 4 Then
                    tmCredits(teamcnt).NumAtPos(4) = tmCredits(teamcnt).NumAtPos(4) + 1
                    If temp > tmCredits(teamcnt).OtherPosCred(4) Then tmCredits(teamcnt).OtherPosCred(4) = temp
                ElseIf PlayerList.Item(TeamList.Item(teamcnt).GetCurrentPlayers(counter)).Position = 5 Then
                    tmCredits(teamcnt).NumAtPos(5) = tmCredits(teamcnt).NumAtPos(5) + 1
                    If temp > tmCredits(teamcnt).OtherPosCred(5) Then tmCredits(teamcnt).OtherPosCred(5) = temp
                End If
            Next
            ' Also counts unsigned players (TeamID 0) whose LastTeamID equals this loop index and
            ' who have AttitudeO and Loyalty of at least 40 and Credits of at least 1420. Here
            ' Position is used directly as the array index, so it must lie within the array's
            ' bounds.
            For counter = 1 To PlayerList.Count
                If PlayerList.Item(counter).TeamID = 0 And PlayerList.Item(counter).LastTeamID = teamcnt And _
                        PlayerList.Item(counter).AttitudeO >= 40 AndAlso (PlayerList.Item(counter).Loyalty >= 40 And _
                        PlayerList.Item(counter).Credits >= 1420) Then
                    tmCredits(teamcnt).NumAtPos(PlayerList.Item(counter).Position) = tmCredits(teamcnt).NumAtPos(PlayerList.Item(counter).Position) + 1
                    temp = CreateCHARACTERN(PlayerList.Item(counter).PlayerID, TeamList.Item(teamcnt).TeamID)
                    If temp > tmCredits(teamcnt).OtherPosCred(PlayerList.Item(counter).Position) Then tmCredits(teamcnt).OtherPosCred(PlayerList.Item(counter).Position) = temp
                End If
            Next
        Next teamcnt

        'set player array
        temp2 = 1
        ' temp2 is the next free FAList slot, starting at 1. After the loop, temp2 - 1 is the
        ' number of prospects loaded.
        For pickcnt = 1 To PlayerList.Count
            If PlayerList.Item(pickcnt).TeamID = 500 Then
                FAList(temp2).PID = PlayerList.Item(pickcnt).PlayerID
                FAList(temp2).FirstName = PlayerList.Item(pickcnt).GetFirstName
                FAList(temp2).LastName = PlayerList.Item(pickcnt).GetLastName
                FAList(temp2).PositionNumber = PlayerList.Item(pickcnt).Position
                FAList(temp2).College = PlayerList.Item(pickcnt).GetCollege
                ' Positions 1..5 map to PG, SG, SF, PF and C; any other number leaves Position
                ' unset.
                If PlayerList.Item(pickcnt).Position = 1 Then
                    FAList(temp2).Position = "PG"
                ElseIf PlayerList.Item(pickcnt).Position = 2 Then
                    FAList(temp2).Position = "SG"
                ElseIf PlayerList.Item(pickcnt).Position = 3 Then
                    FAList(temp2).Position = "SF"
                ElseIf PlayerList.Item(pickcnt).Position = 4 Then
                    FAList(temp2).Position = "PF"
                ElseIf PlayerList.Item(pickcnt).Position = 5 Then
                    FAList(temp2).Position = "C"
                End If
                FAList(temp2).DepthPG = PlayerList.Item(pickcnt).DepthPG
                FAList(temp2).DepthSG = PlayerList.Item(pickcnt).DepthSG
                FAList(temp2).DepthSF = PlayerList.Item(pickcnt).DepthSF
                FAList(temp2).DepthPF = PlayerList.Item(pickcnt).DepthPF
                FAList(temp2).DepthC = PlayerList.Item(pickcnt).DepthC
                FAList(temp2).Age = PlayerList.Item(pickcnt).Age
                FAList(temp2).DisplayHeight = PlayerList.Item(pickcnt).GetDisplayHeight
                FAList(temp2).Weight = PlayerList.Item(pickcnt).Weight
                FAList(temp2).Height = PlayerList.Item(pickcnt).Height
                FAList(temp2).WorkEthic = PlayerList.Item(pickcnt).WorkEthic
                FAList(temp2).Defender = PlayerList.Item(pickcnt).GetDefender(1)
                FAList(temp2).PrefDrive = PlayerList.Item(pickcnt).GetPrefDrive(1)
                FAList(temp2).PrefPerim = PlayerList.Item(pickcnt).GetPrefPerim(1)
                FAList(temp2).PrefPost = PlayerList.Item(pickcnt).GetPrefPost(1)
                FAList(temp2).Credits = PlayerList.Item(pickcnt).Credits
                ' Credits are floored at 1, so a stored 0 or a negative value becomes 1.
                If FAList(temp2).Credits < 1 Then FAList(temp2).Credits = 1
                ' CoachCredits is computed with team 0, unlike the per-team values above.
                FAList(temp2).CoachCredits = CreateCHARACTERN(PlayerList.Item(pickcnt).PlayerID, 0)
                FAList(temp2).Drafted = False
                FAList(temp2).Team = 0
                ' Stats are read from CurrentStatsList at the same index as PlayerList, so the two
                ' lists must line up entry for entry.
                FAList(temp2).PPG = CurrentStatsList.Item(pickcnt).PPG
                FAList(temp2).APG = CurrentStatsList.Item(pickcnt).APG
                FAList(temp2).RPG = CurrentStatsList.Item(pickcnt).RPG
                FAList(temp2).SPG = CurrentStatsList.Item(pickcnt).SPG
                FAList(temp2).BPG = CurrentStatsList.Item(pickcnt).BPG
                ' Both ranks come from GetDraftCredit, with 1 for the WSSN rank and 2 for the team
                ' rank.
                FAList(temp2).WSSNRank = GetDraftCredit(PlayerList.Item(pickcnt).PlayerID, 1)
                FAList(temp2).TeamRank = GetDraftCredit(PlayerList.Item(pickcnt).PlayerID, 2)
                temp2 = temp2 + 1
            End If
        Next pickcnt

        ' These calls run while FAList is still in PlayerList order, before the last-name sort
        ' below reorders it. RankRookiesByCredits is given the prospect count.
        setupGrids()
        RankRookiesByCredits(temp2 - 1)
        FillBestAvailable()

        'bubble sort by lastname
        For playercnt = 1 To temp2 - 1
            For counter = 1 To temp2 - 2
                If FAList(counter).LastName > FAList(counter + 1).LastName Then
                    tempSrt = FAList(counter)
                    FAList(counter) = FAList(counter + 1)
                    FAList(counter + 1) = tempSrt
                End If
            Next counter
        Next playercnt

        ' Columns 0-12 are shown. Columns 13-22 (id, posid, cred, lname, dht and the numeric
        ' stats) hold raw values and are hidden below; the grid column indices follow this order.
        vwFA.Columns.Add("Pos", GetType(System.String))
        vwFA.Columns.Add("Name", GetType(System.String))
        vwFA.Columns.Add("College", GetType(System.String))
        vwFA.Columns.Add("Age", GetType(Int16))
        vwFA.Columns.Add("HT", GetType(System.String))
        vwFA.Columns.Add("WT", GetType(Int16))
        vwFA.Columns.Add("PPG", GetType(System.String))
        vwFA.Columns.Add("APG", GetType(System.String))
        vwFA.Columns.Add("RPG", GetType(System.String))
        vwFA.Columns.Add("SPG", GetType(System.String))
        vwFA.Columns.Add("BPG", GetType(System.String))
        vwFA.Columns.Add("WSSN Rk", GetType(Int16))
        vwFA.Columns.Add("Team Rk", GetType(Int16))
        vwFA.Columns.Add("id", GetType(Int32))
        vwFA.Columns.Add("posid", GetType(Int16))
        vwFA.Columns.Add("cred", GetType(Int16))
        vwFA.Columns.Add("lname", GetType(System.String))
        vwFA.Columns.Add("dht", GetType(Int16))
        vwFA.Columns.Add("dPPG", GetType(Double))
        vwFA.Columns.Add("dAPG", GetType(Double))
        vwFA.Columns.Add("dRPG", GetType(Double))
        vwFA.Columns.Add("dSPG", GetType(Double))
        vwFA.Columns.Add("dBPG", GetType(Double))

        ' The grid is bound through a BindingSource; its columns are generated from vwFA, which is
        ' why the width settings come after this.
        DraftGridSource.DataSource = vwFA
        DraftGrid.DataSource = DraftGridSource

        DraftGrid.Columns(0).Width = 25
        DraftGrid.Columns(1).Width = 120
        DraftGrid.Columns(2).Width = 90
        DraftGrid.Columns(3).Width = 20
        DraftGrid.Columns(4).Width = 30
        DraftGrid.Columns(5).Width = 33
        DraftGrid.Columns(6).Width = 37
        DraftGrid.Columns(7).Width = 31
        DraftGrid.Columns(8).Width = 39
        DraftGrid.Columns(9).Width = 35
        DraftGrid.Columns(10).Width = 55
        DraftGrid.Columns(11).Width = 65
        DraftGrid.Columns(12).Width = 30
        ' Hides the helper columns 13 through 22.
        For counter = 13 To 22
            DraftGrid.Columns(counter).Visible = False
            DraftGrid.Columns(counter).Visible = False
        Next counter

        DraftGrid.Columns(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        DraftGrid.Columns(2).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        DraftGrid.Columns(1).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        DraftGrid.Columns(2).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft

        ' Roster columns 0-7 are shown and columns 8-11 (id, posid, dht, dwt) are hidden.
        vwRoster.Columns.Add("Num", GetType(Int16))
        vwRoster.Columns.Add("Pos", GetType(System.String))
        vwRoster.Columns.Add("Name", GetType(System.String))
        vwRoster.Columns.Add("HT", GetType(System.String))
        vwRoster.Columns.Add("WT", GetType(System.String))
        vwRoster.Columns.Add("Age", GetType(Int16))
        vwRoster.Columns.Add("College", GetType(System.String))
        vwRoster.Columns.Add("Exp", GetType(Int16))
        vwRoster.Columns.Add("id", GetType(Int32))
        vwRoster.Columns.Add("posid", GetType(Int16))
        vwRoster.Columns.Add("dht", GetType(Int16))
        vwRoster.Columns.Add("dwt", GetType(Int16))

        GeneralGridSource.DataSource = vwRoster
        GeneralGrid.DataSource = GeneralGridSource

        GeneralGrid.Columns(0).Width = 40
        GeneralGrid.Columns(1).Width = 40
        GeneralGrid.Columns(2).Width = 180
        GeneralGrid.Columns(3).Width = 40
        GeneralGrid.Columns(4).Width = 60
        GeneralGrid.Columns(5).Width = 40
        GeneralGrid.Columns(6).Width = 160
        GeneralGrid.Columns(7).Width = 40
        For counter = 8 To 11
            GeneralGrid.Columns(counter).Visible = False
            GeneralGrid.Columns(counter).Visible = False
        Next counter

        GeneralGrid.Columns(2).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        GeneralGrid.Columns(6).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        GeneralGrid.Columns(2).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        GeneralGrid.Columns(6).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft

        ' Only the Offers text column is shown. Columns 1-12 hold each side's team and five traded
        ' items, and are hidden below.
        vwTradeOffer.Columns.Add("Offers", GetType(System.String))
        vwTradeOffer.Columns.Add("team1", GetType(Int16))
        vwTradeOffer.Columns.Add("wetrade1", GetType(Int16))
        vwTradeOffer.Columns.Add("wetrade2", GetType(Int16))
        vwTradeOffer.Columns.Add("wetrade3", GetType(Int16))
        vwTradeOffer.Columns.Add("wetrade4", GetType(Int16))
        vwTradeOffer.Columns.Add("wetrade5", GetType(Int16))
        vwTradeOffer.Columns.Add("team2", GetType(Int16))
        vwTradeOffer.Columns.Add("theytrade1", GetType(Int16))
        vwTradeOffer.Columns.Add("theytrade2", GetType(Int16))
        vwTradeOffer.Columns.Add("theytrade3", GetType(Int16))
        vwTradeOffer.Columns.Add("theytrade4", GetType(Int16))
        vwTradeOffer.Columns.Add("theytrade5", GetType(Int16))

        TradeOfferGridSource.DataSource = vwTradeOffer
        TradeOfferGrid.DataSource = TradeOfferGridSource

        TradeOfferGrid.Columns(0).Width = 620
        For counter = 1 To 12
            TradeOfferGrid.Columns(counter).Visible = False
            TradeOfferGrid.Columns(counter).Visible = False
        Next counter

        TradeOfferGrid.Columns(0).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        TradeOfferGrid.Columns(0).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft

        'end 2.16.03

        ShowTeamIndex = 1
        CurTeam = 0

        ' Fills the abbreviations and team IDs in TeamList order before sorting them.
        For teamcnt = 1 To League.NumTeams
            sShowTeams(teamcnt) = TeamList.Item(teamcnt).GetTeamAbbrev
            iShowTeamIDs(teamcnt) = TeamList.Item(teamcnt).TeamID
        Next teamcnt

        'sort team abbreviations
        For teamcnt = 1 To League.NumTeams
            For counter = 1 To League.NumTeams - 1
                If sShowTeams(counter) > sShowTeams(counter + 1) Then
                    strHoldString = sShowTeams(counter)
                    sShowTeams(counter) = sShowTeams(counter + 1)
                    sShowTeams(counter + 1) = strHoldString
                    intHoldNum = iShowTeamIDs(counter)
                    iShowTeamIDs(counter) = iShowTeamIDs(counter + 1)
                    iShowTeamIDs(counter + 1) = intHoldNum
                End If
            Next counter
        Next teamcnt

        ' This slot lies outside the sorted range, so it always stays after the teams; its ID is
        ' 0.
        sShowTeams(League.NumTeams + 1) = "JPs"
        iShowTeamIDs(League.NumTeams + 1) = 0

        labShowTeam0.Text = ""
        labShowTeam1.Text = ""
        labShowTeam2.Text = ""
        labShowRound.Text = ""
        labShowPick.Text = ""
        labShowPlayer.Text = ""
        labShowComment.Text = ""
        labNext0.Text = ""
        labNext1.Text = ""

        ' Initial draft state: round 1, pick 0, 300 seconds, a clock step of 5, and overall pick
        ' 0.
        currRound = 1
        currPick = 0
        intTimeLeft = 300
        intTimeStep = 5
        overallPick = 0

        ' Clears slots 1..2*NumTeams so that pick slots setup_draft does not fill stay 0.
        For counter = 1 To League.NumTeams * 2
            intOrder(counter) = 0
        Next counter

        ' Pick labels 0 through 31 must exist. Each gets a single space instead of being left
        ' empty.
        For counter = 0 To 31
            labPick(counter).Text = " "
        Next counter
        ' The war room is offered when no user is loaded, or when the loaded user is a GM with a
        ' TeamID from 1 to 32. Otherwise the button is also hidden.
        butWarRoom.Enabled = False

        If UserLoaded = 0 Then
            butWarRoom.Enabled = True
        ElseIf NonPlayerList.Item(UserLoaded).IsGM = True AndAlso (NonPlayerList.Item(UserLoaded).TeamID > 0 And NonPlayerList.Item(UserLoaded).TeamID <= 32) Then
            butWarRoom.Enabled = True
        End If
        If butWarRoom.Enabled = False Then butWarRoom.Visible = False

        ' setup_draft runs before the ticker so that the ticker lists are already filled.
        setup_draft()
        runTickerTape()
        Me.Top = 26
        Me.Left = 3
    End Sub

#Region "Draft Functions"

    ''' <summary>
    ''' Builds the two-round pick order in intOrder, fills the ticker lines, and starts the power
    ''' bar timer.
    ''' </summary>
    Private Sub setup_draft()
        ' sets values at beginning of draft

        Dim teamcnt As Int16
        Dim temp As Int16

        'set pick order
        For teamcnt = 1 To League.NumTeams
            ' Round 1 writes the holder of each team's first-round pick into the slot given by the
            ' team's current DraftRank, and records that rank in iOrigTeamPicks under the TeamID.
            ' Teams without a positive pick leave their slot at 0.
            If TeamList.Item(teamcnt).GetDraftPicks(1) > 0 Then
                intOrder(TeamList.Item(teamcnt).DraftRank) = TeamList.Item(teamcnt).GetDraftPicks(1)
                iOrigTeamPicks(TeamList.Item(teamcnt).TeamID) = TeamList.Item(teamcnt).DraftRank
            End If
        Next teamcnt

        SortTeams() 'sort teams by draft position (DraftRank)

        ' Renumbers DraftRank 1 to NumTeams in sTeamsInDraftOrder order. Round 1 was filled above with
        ' the old ranks, and round 2 below uses the new ones.
        For teamcnt = 1 To League.NumTeams
            TeamList.Item(sTeamsInDraftOrder(teamcnt)).DraftRank = teamcnt
        Next teamcnt

        For teamcnt = 1 To League.NumTeams
            ' Round 2 uses the renumbered ranks, offset by NumTeams. With 30 teams, a team ranked
            ' 4th fills intOrder(34).
            If TeamList.Item(teamcnt).GetDraftPicks(2) > 0 Then
                intOrder(League.NumTeams + TeamList.Item(teamcnt).DraftRank) = TeamList.Item(teamcnt).GetDraftPicks(2)
            End If
        Next teamcnt


        ' Ticker layout: entry 1 is the welcome, entries 2..NumTeams+1 are round 1, entries
        ' NumTeams+2..2*NumTeams+1 are round 2, and the last entry is the closing line. With 30
        ' teams that gives 62 entries.
        TickerCount = League.NumTeams * 2 + 2

        TickerList1(1) = " "
        TickerList2(1) = UCase("Welcome to the " & League.SeasonID & " " & League.GetLeagueName(1) & " Draft!")
        TickerList3(1) = " "
        TickerList4(1) = " "

        ' Entry temp shows pick temp - 1, and each intOrder value is used here as a TeamList
        ' index.
        For temp = 2 To League.NumTeams + 1
            TickerList1(temp) = "ROUND 1: "
            TickerList2(temp) = CStr(temp - 1) & ". " & UCase(TeamList.Item(intOrder(temp - 1)).GetCityName & " " & TeamList.Item(intOrder(temp - 1)).GetTeamName)
            TickerList3(temp) = " "
            TickerList4(temp) = " "
        Next

        ' Numbering continues across rounds, so with 30 teams the first round-2 line reads "31.".
        For temp = League.NumTeams + 2 To League.NumTeams * 2 + 1
            TickerList1(temp) = "ROUND 2: "
            TickerList2(temp) = CStr(temp - 1) & ". " & UCase(TeamList.Item(intOrder(temp - 1)).GetCityName & " " & TeamList.Item(intOrder(temp - 1)).GetTeamName)
            TickerList3(temp) = " "
            TickerList4(temp) = " "
        Next


        ' The final entry holds a fixed closing message.
        TickerList1(TickerCount) = " "
        TickerList2(TickerCount) = UCase("For more info log onto www.gamestudio.example")
        TickerList3(TickerCount) = " "
        TickerList4(TickerCount) = " "

        ' Starts the timer whose 800 ms interval was set in Load.
        frmPowerBar.Timer1.Enabled = True

    End Sub

    ''' <summary>
    ''' Called by Load after setup_draft, once the ticker lists and TickerCount are set.
    ''' </summary>
    Private Sub runTickerTape()
        'Load ticker tape
        TickerTape()
    End Sub

#End Region


End Class
