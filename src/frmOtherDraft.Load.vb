' Builds the draft screen's working state when the form loads, and handles the buttons that close
' its two panels and make computer picks. Load picks its source by League.GameDate. When it is 0,
' every player whose TeamID is 32 or less enters the pool and all league teams draft. Otherwise
' the players listed in FAList enter the pool, and TeamList entries 33 to 48 draft in slots 1 to
' 16. Team names, logos, owner traits and human flags are stored by draft slot, and the pool is
' sorted by last name. The grid is then bound to dtAvailable before MakeRandomOrder and
' DraftListMake run, and the CPU buttons hand picks to MakeDraftPick.
Option Strict Off
Option Explicit On
Partial Public Class frmOtherDraft
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Load sets this to 1 and iPickInRound to 0, after the players and grid are prepared.
    ''' </summary>
    Private iCurrentRound As Short
    Private iPickInRound As Short
    ''' <summary>
    ''' Set to League.NumTeams when GameDate is 0, otherwise to a fixed 16; the loop that disables
    ''' order labels runs from 1 to this value.
    ''' </summary>
    Private iNumDraftTeams As Short
    ''' <summary>
    ''' Counted before tDraftPool is filled, so it must equal the number of slots the filling loops
    ''' use; those players sit in slots 1 to iPoolSize and slot 0 stays empty.
    ''' </summary>
    Private iPoolSize As Short
    ''' <summary>
    ''' Declared with upper bound 33, so indexes 0 to 33 exist; Load zeroes 1 to 33 before
    ''' MakeRandomOrder runs.
    ''' </summary>
    Private iPickOrder(33) As Short
    ''' <summary>
    ''' Names, logo paths, human flags and traits are all keyed by draft slot, not TeamList index;
    ''' in the free-agent case slot 1 holds team 33.
    ''' </summary>
    Private sTeamNames(33) As String
    Private sTeamLogoFiles(33) As String
    ''' <summary>
    ''' Two-dimensional, 34 by 13 entries; Array.Clear in Load empties every element of this and
    ''' sPickedColleges, whatever the rank.
    ''' </summary>
    Private sPickedNames(33, 12) As String
    Private sPickedColleges(33, 12) As String
    ''' <summary>
    ''' Reset to False for slots 1 to 33 in Load, then set from each team's GM IsHuman;
    ''' butCPUFinish_Click sets slots 1 to 32 back to False.
    ''' </summary>
    Dim bPicksByHand(33) As Boolean
    ''' <summary>
    ''' Upper bound 1500, and filling starts at slot 1, so at most 1500 players fit; a larger
    ''' qualifying pool would run past the array.
    ''' </summary>
    Dim tDraftPool(1500) As teDraftee
    ''' <summary>
    ''' Per slot: Spend and Patience as words from the owner's 1-to-5 settings, and DPressure from
    ''' the head coach's DefIntesity, or 5 when the team has no head coach.
    ''' </summary>
    Dim tTeamTraits(33) As teTeamTraits
    ''' <summary>
    ''' Set True by butCPUFinish_Click; Load does not reset it.
    ''' </summary>
    Dim bCPUFinishing As Boolean
    ''' <summary>
    ''' 0 when league teams draft, 32 when teams 33 to 48 do; adding it to a draft slot gives the
    ''' TeamList index, so slot 5 plus 32 is team 37.
    ''' </summary>
    Private iTeamIDOffset As Short
    ''' <summary>
    ''' Filled in Load by collecting controls by name; the loops in this file index them from 1.
    ''' </summary>
    Dim imgPickLogos() As PictureBox
    Dim labPickNames() As Label
    Dim labPickColleges() As Label
    Dim labTeamOrders() As Label
    Dim labRosterLines() As Label
    Dim labSuggestions() As Label
    Dim chkPositions() As CheckBox
    ''' <summary>
    ''' Backing table for DraftGrid; its 26 columns are added once in Load, and the grid column
    ''' indexes used there follow the order they are added.
    ''' </summary>
    Dim dtAvailable As New DataTable


    ''' <summary>
    ''' Reads League, TeamList, NonPlayerList, PlayerList and FAList, fills the form-level arrays
    ''' and dtAvailable, then hands off to MakeRandomOrder and DraftListMake.
    ''' </summary>
    Private Sub frmOtherDraft_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.MdiParent = frmBackground
        ' Bitmap.FromFile throws if the file is missing or is not an image it can read, which
        ' stops Load here.
        Me.BackgroundImage = Bitmap.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/otherdraft.res")
        ' Centres each panel horizontally on frmBackground and vertically on this form. The
        ' divisions produce a Double, which Option Strict Off rounds into the Integer property: a
        ' 1024-wide parent and a 400-wide panel give Left 312.
        fraDraftInfo.Left = (frmBackground.Width / 2) - (fraDraftInfo.Width / 2)
        fraDraftInfo.Top = (Me.Height / 2) - (fraDraftInfo.Height / 2)
        fraSuggest.Left = (frmBackground.Width / 2) - (fraSuggest.Width / 2)
        fraSuggest.Top = (Me.Height / 2) - (fraSuggest.Height / 2)

        imgPickLogos = CType(ControlArrayUtils.getControlArray(Me, "imgPickLogo", ""), PictureBox())
        labPickNames = CType(ControlArrayUtils.getControlArray(Me, "labPick", ""), Label())
        labPickColleges = CType(ControlArrayUtils.getControlArray(Me, "labPickCollege", ""), Label())
        ' labTeamOrders and labSuggestions are gathered from inside their panels, fraDraftInfo and
        ' fraSuggest, rather than from the form itself.
        labTeamOrders = CType(ControlArrayUtils.getControlArrayPanel(Me, fraDraftInfo, "labTeamOrder", ""), Label())
        labRosterLines = CType(ControlArrayUtils.getControlArray(Me, "labPlayer", ""), Label())
        labSuggestions = CType(ControlArrayUtils.getControlArrayPanel(Me, fraSuggest, "labSuggested", ""), Label())
        chkPositions = CType(ControlArrayUtils.getControlArray(Me, "chkPosition", ""), CheckBox())

        Dim nextSlot As Short
        Dim tempPlayer As teDraftee
        Dim suggestIndex As Integer
        ' Only indexes 1 to 5 are wired, so exactly five suggestion labels and five position check
        ' boxes raise labSuggested_Click and chkPosition_Click.
        For suggestIndex = 1 To 5
            AddHandler labSuggestions(suggestIndex).Click, AddressOf labSuggested_Click
            AddHandler chkPositions(suggestIndex).Click, AddressOf chkPosition_Click
        Next suggestIndex

        Dim orderIndex As Integer
        ' All 32 order labels get a click handler here, even though the first iNumDraftTeams of them are
        ' disabled further down.
        For orderIndex = 1 To 32
            AddHandler labTeamOrders(orderIndex).Click, AddressOf labTeamOrder_Click
        Next orderIndex

        Dim humanIndex As Integer
        ' Every slot starts as computer-controlled; the team loops below overwrite the flag for
        ' each slot in use.
        For humanIndex = 1 To 33
            bPicksByHand(humanIndex) = False
        Next humanIndex

        ' Clearing leaves numbers at 0, Booleans False and strings Nothing, so a player whose
        ' Position is outside 1 to 5 ends with no Position text.
        Array.Clear(tDraftPool, 0, tDraftPool.Length)
        Array.Clear(sPickedNames, 0, sPickedNames.Length)
        Array.Clear(sPickedColleges, 0, sPickedColleges.Length)

        'Used to find how many available players there are.
        iPoolSize = 0
        If League.GameDate = 0 Then
            ' labTeamOrders holds the 32 order labels wired above, so League.NumTeams must not exceed 32 or
            ' the disabling loop below runs past the array.
            iNumDraftTeams = League.NumTeams

            Dim countIndex As Integer
            For countIndex = 1 To PlayerList.Count()
                ' This filter must match the one in the player-loading loop, so that iPoolSize equals
                ' the number of tDraftPool slots actually filled.
                If PlayerList.Item(countIndex).TeamID <= 32 Then iPoolSize = iPoolSize + 1
            Next countIndex
            ' The league branch ticks regular order, clears snaked order and enables butViewOrder;
            ' the free-agent branch does the opposite of all three.
            chkRegular.CheckState = System.Windows.Forms.CheckState.Checked
            chkSnaked.CheckState = System.Windows.Forms.CheckState.Unchecked
            butViewOrder.Enabled = True
            iTeamIDOffset = 0
        Else
            ' Sixteen teams, TeamList 33 to 48, draft from the whole of FAList.
            iNumDraftTeams = 16
            iPoolSize = FAList.Count()
            chkRegular.CheckState = System.Windows.Forms.CheckState.Unchecked
            chkSnaked.CheckState = System.Windows.Forms.CheckState.Checked
            butViewOrder.Enabled = False
            iTeamIDOffset = 32
        End If

        Dim teamOrderIndex As Integer
        ' Disables one order label per drafting team, for example labels 1 to 16 in the free-agent
        ' case, and leaves the labels above that enabled.
        For teamOrderIndex = 1 To iNumDraftTeams
            labTeamOrders(teamOrderIndex).Enabled = False
        Next teamOrderIndex

        If League.GameDate = 0 Then
            Dim teamIndex As Integer
            For teamIndex = 1 To League.NumTeams
                ' A team whose first coach ID is 0 or less gets defaults: DPressure 5 and normal
                ' spend and patience. Otherwise DPressure comes from that coach's DefIntesity.
                If TeamList.Item(teamIndex).GetCoachID(1) > 0 Then
                    tTeamTraits(teamIndex).DPressure = NonPlayerList.Item(TeamList.Item(teamIndex).GetCoachID(1)).DefIntesity
                    sTeamNames(teamIndex) = TeamList.Item(teamIndex).GetCityName & " " & TeamList.Item(teamIndex).GetTeamName
                    sTeamLogoFiles(teamIndex) = TeamList.Item(teamIndex).GetLogoPath
                    bPicksByHand(teamIndex) = NonPlayerList.Item(TeamList.Item(teamIndex).GMID).IsHuman
                    ' OwnerSpend 1 to 5 maps to very low through very high, and OwnerPatience maps
                    ' the same way below; any other value leaves the string as it was.
                    If TeamList.Item(teamIndex).OwnerSpend = 1 Then
                        tTeamTraits(teamIndex).Spend = "very low"
                    ElseIf TeamList.Item(teamIndex).OwnerSpend = 2 Then
                        tTeamTraits(teamIndex).Spend = "low"
                    ElseIf TeamList.Item(teamIndex).OwnerSpend = 3 Then
                        tTeamTraits(teamIndex).Spend = "normal"
                    ElseIf TeamList.Item(teamIndex).OwnerSpend = 4 Then
                        tTeamTraits(teamIndex).Spend = "high"
                    ElseIf TeamList.Item(teamIndex).OwnerSpend = 5 Then
                        tTeamTraits(teamIndex).Spend = "very high"
                    End If
                    If TeamList.Item(teamIndex).OwnerPatience = 1 Then
                        tTeamTraits(teamIndex).Patience = "very low"
                    ElseIf TeamList.Item(teamIndex).OwnerPatience = 2 Then
                        tTeamTraits(teamIndex).Patience = "low"
                    ElseIf TeamList.Item(teamIndex).OwnerPatience = 3 Then
                        tTeamTraits(teamIndex).Patience = "normal"
                    ElseIf TeamList.Item(teamIndex).OwnerPatience = 4 Then
                        tTeamTraits(teamIndex).Patience = "high"
                    ElseIf TeamList.Item(teamIndex).OwnerPatience = 5 Then
                        tTeamTraits(teamIndex).Patience = "very high"
                    End If
                Else
                    tTeamTraits(teamIndex).DPressure = 5
                    sTeamNames(teamIndex) = TeamList.Item(teamIndex).GetCityName & " " & TeamList.Item(teamIndex).GetTeamName
                    sTeamLogoFiles(teamIndex) = TeamList.Item(teamIndex).GetLogoPath
                    bPicksByHand(teamIndex) = NonPlayerList.Item(TeamList.Item(teamIndex).GMID).IsHuman
                    tTeamTraits(teamIndex).Spend = "normal"
                    tTeamTraits(teamIndex).Patience = "normal"
                End If
            Next teamIndex
        Else
            Dim teamIndex As Integer
            ' TeamList entries 33 to 48 are stored in slots 1 to 16 by subtracting 32, matching
            ' iTeamIDOffset; for example team 40 lands in slot 8.
            For teamIndex = 33 To 48
                tTeamTraits(teamIndex - 32).DPressure = NonPlayerList.Item(TeamList.Item(teamIndex).GetCoachID(1)).DefIntesity
                sTeamNames(teamIndex - 32) = TeamList.Item(teamIndex).GetCityName & " " & TeamList.Item(teamIndex).GetTeamName
                sTeamLogoFiles(teamIndex - 32) = TeamList.Item(teamIndex).GetLogoPath
                bPicksByHand(teamIndex - 32) = NonPlayerList.Item(TeamList.Item(teamIndex).GMID).IsHuman
                If TeamList.Item(teamIndex).OwnerSpend = 1 Then
                    tTeamTraits(teamIndex - 32).Spend = "very low"
                ElseIf TeamList.Item(teamIndex).OwnerSpend = 2 Then
                    tTeamTraits(teamIndex - 32).Spend = "low"
                ElseIf TeamList.Item(teamIndex).OwnerSpend = 3 Then
                    tTeamTraits(teamIndex - 32).Spend = "normal"
                ElseIf TeamList.Item(teamIndex).OwnerSpend = 4 Then
                    tTeamTraits(teamIndex - 32).Spend = "high"
                ElseIf TeamList.Item(teamIndex).OwnerSpend = 5 Then
                    tTeamTraits(teamIndex - 32).Spend = "very high"
                End If
                If TeamList.Item(teamIndex).OwnerPatience = 1 Then
                    tTeamTraits(teamIndex - 32).Patience = "very low"
                ElseIf TeamList.Item(teamIndex).OwnerPatience = 2 Then
                    tTeamTraits(teamIndex - 32).Patience = "low"
                ElseIf TeamList.Item(teamIndex).OwnerPatience = 3 Then
                    tTeamTraits(teamIndex - 32).Patience = "normal"
                ElseIf TeamList.Item(teamIndex).OwnerPatience = 4 Then
                    tTeamTraits(teamIndex - 32).Patience = "high"
                ElseIf TeamList.Item(teamIndex).OwnerPatience = 5 Then
                    tTeamTraits(teamIndex - 32).Patience = "very high"
                End If
            Next teamIndex
        End If

        ' nextSlot is the next free pool slot, so after filling, nextSlot - 1 is the number of
        ' players added.
        nextSlot = 1
        If League.GameDate = 0 Then
            Dim playerIndex As Integer
            For playerIndex = 1 To PlayerList.Count()
                If PlayerList.Item(playerIndex).TeamID <= 32 Then
                    tDraftPool(nextSlot).PID = PlayerList.Item(playerIndex).PlayerID
                    tDraftPool(nextSlot).FirstName = PlayerList.Item(playerIndex).GetFirstName
                    tDraftPool(nextSlot).LastName = PlayerList.Item(playerIndex).GetLastName
                    tDraftPool(nextSlot).PositionNumber = PlayerList.Item(playerIndex).Position
                    tDraftPool(nextSlot).College = PlayerList.Item(playerIndex).GetCollege
                    ' Position numbers 1 to 5 become PG, SG, SF, PF and C for display, while
                    ' PositionNumber keeps the raw number.
                    If PlayerList.Item(playerIndex).Position = 1 Then
                        tDraftPool(nextSlot).Position = "PG"
                    ElseIf PlayerList.Item(playerIndex).Position = 2 Then
                        tDraftPool(nextSlot).Position = "SG"
                    ElseIf PlayerList.Item(playerIndex).Position = 3 Then
                        tDraftPool(nextSlot).Position = "SF"
                    ElseIf PlayerList.Item(playerIndex).Position = 4 Then
                        tDraftPool(nextSlot).Position = "PF"
                    ElseIf PlayerList.Item(playerIndex).Position = 5 Then
                        tDraftPool(nextSlot).Position = "C"
                    End If
                    tDraftPool(nextSlot).DepthPG = PlayerList.Item(playerIndex).DepthPG
                    tDraftPool(nextSlot).DepthSG = PlayerList.Item(playerIndex).DepthSG
                    tDraftPool(nextSlot).DepthSF = PlayerList.Item(playerIndex).DepthSF
                    tDraftPool(nextSlot).DepthPF = PlayerList.Item(playerIndex).DepthPF
                    tDraftPool(nextSlot).DepthC = PlayerList.Item(playerIndex).DepthC
                    tDraftPool(nextSlot).Age = PlayerList.Item(playerIndex).Age
                    tDraftPool(nextSlot).Experience = PlayerList.Item(playerIndex).GetExperience(1)
                    tDraftPool(nextSlot).JerseyNum = PlayerList.Item(playerIndex).JerseyNum
                    tDraftPool(nextSlot).DisplayHeight = PlayerList.Item(playerIndex).GetDisplayHeight
                    tDraftPool(nextSlot).Height = PlayerList.Item(playerIndex).Height
                    tDraftPool(nextSlot).Weight = PlayerList.Item(playerIndex).Weight
                    ' Ratings are read with argument 3, while experience and contract year are
                    ' read with 1.
                    tDraftPool(nextSlot).FGI = PlayerList.Item(playerIndex).GetFGI(3)
                    tDraftPool(nextSlot).FT = PlayerList.Item(playerIndex).GetFT(3)
                    tDraftPool(nextSlot).FGJ = PlayerList.Item(playerIndex).GetFGJ(3)
                    tDraftPool(nextSlot).Scoring = PlayerList.Item(playerIndex).GetScoring(3)
                    tDraftPool(nextSlot).Passing = PlayerList.Item(playerIndex).GetPassing(3)
                    tDraftPool(nextSlot).Handling = PlayerList.Item(playerIndex).GetHandling(3)
                    tDraftPool(nextSlot).OReb = PlayerList.Item(playerIndex).GetOReb(3)
                    tDraftPool(nextSlot).DReb = PlayerList.Item(playerIndex).GetDReb(3)
                    tDraftPool(nextSlot).Block = PlayerList.Item(playerIndex).GetBlock(3)
                    tDraftPool(nextSlot).Steal = PlayerList.Item(playerIndex).GetSteal(3)
                    tDraftPool(nextSlot).Defender = PlayerList.Item(playerIndex).GetDefender(3)
                    tDraftPool(nextSlot).DrawFoul = PlayerList.Item(playerIndex).GetDrawFoul(3)
                    tDraftPool(nextSlot).Discipline = PlayerList.Item(playerIndex).GetDiscipline(3)
                    tDraftPool(nextSlot).IQ = PlayerList.Item(playerIndex).GetBballIQ(3)
                    tDraftPool(nextSlot).Contract = PlayerList.Item(playerIndex).GetContractYear(1)
                    tDraftPool(nextSlot).Credits = PlayerList.Item(playerIndex).Credits
                    ' CoachCredits starts as a copy of Credits in both branches.
                    tDraftPool(nextSlot).CoachCredits = PlayerList.Item(playerIndex).Credits
                    tDraftPool(nextSlot).Drafted = False
                    tDraftPool(nextSlot).Team = 0
                    nextSlot = nextSlot + 1
                End If
            Next playerIndex
        Else
            Dim agentIndex As Integer
            For agentIndex = 1 To FAList.Count()
                ' Each free agent's full record is read from PlayerList using the PlayerID stored
                ' in FAList.
                With PlayerList.Item(FAList.Item(agentIndex).PlayerID)
                    tDraftPool(nextSlot).PID = .PlayerID
                    tDraftPool(nextSlot).FirstName = .GetFirstName
                    tDraftPool(nextSlot).LastName = .GetLastName
                    tDraftPool(nextSlot).PositionNumber = .Position
                    tDraftPool(nextSlot).College = .GetCollege
                    If .Position = 1 Then
                        tDraftPool(nextSlot).Position = "PG"
                    ElseIf .Position = 2 Then
                        tDraftPool(nextSlot).Position = "SG"
                    ElseIf .Position = 3 Then
                        tDraftPool(nextSlot).Position = "SF"
                    ElseIf .Position = 4 Then
                        tDraftPool(nextSlot).Position = "PF"
                    ElseIf .Position = 5 Then
                        tDraftPool(nextSlot).Position = "C"
                    End If
                    tDraftPool(nextSlot).DepthPG = .DepthPG
                    tDraftPool(nextSlot).DepthSG = .DepthSG
                    tDraftPool(nextSlot).DepthSF = .DepthSF
                    tDraftPool(nextSlot).DepthPF = .DepthPF
                    tDraftPool(nextSlot).DepthC = .DepthC
                    tDraftPool(nextSlot).Age = .Age
                    tDraftPool(nextSlot).Experience = .GetExperience(1)
                    tDraftPool(nextSlot).JerseyNum = .JerseyNum
                    tDraftPool(nextSlot).DisplayHeight = .GetDisplayHeight
                    tDraftPool(nextSlot).Height = .Height
                    tDraftPool(nextSlot).Weight = .Weight
                    ' With NoRatings set, every free agent enters the pool with all fourteen
                    ' ratings at 0; the league-player branch always copies the real ratings.
                    If League.NoRatings = True Then
                        tDraftPool(nextSlot).FGI = 0
                        tDraftPool(nextSlot).FT = 0
                        tDraftPool(nextSlot).FGJ = 0
                        tDraftPool(nextSlot).Scoring = 0
                        tDraftPool(nextSlot).Passing = 0
                        tDraftPool(nextSlot).Handling = 0
                        tDraftPool(nextSlot).OReb = 0
                        tDraftPool(nextSlot).DReb = 0
                        tDraftPool(nextSlot).Block = 0
                        tDraftPool(nextSlot).Steal = 0
                        tDraftPool(nextSlot).Defender = 0
                        tDraftPool(nextSlot).DrawFoul = 0
                        tDraftPool(nextSlot).Discipline = 0
                        tDraftPool(nextSlot).IQ = 0
                    Else
                        tDraftPool(nextSlot).FGI = .GetFGI(3)
                        tDraftPool(nextSlot).FT = .GetFT(3)
                        tDraftPool(nextSlot).FGJ = .GetFGJ(3)
                        tDraftPool(nextSlot).Scoring = .GetScoring(3)
                        tDraftPool(nextSlot).Passing = .GetPassing(3)
                        tDraftPool(nextSlot).Handling = .GetHandling(3)
                        tDraftPool(nextSlot).OReb = .GetOReb(3)
                        tDraftPool(nextSlot).DReb = .GetDReb(3)
                        tDraftPool(nextSlot).Block = .GetBlock(3)
                        tDraftPool(nextSlot).Steal = .GetSteal(3)
                        tDraftPool(nextSlot).Defender = .GetDefender(3)
                        tDraftPool(nextSlot).DrawFoul = .GetDrawFoul(3)
                        tDraftPool(nextSlot).Discipline = .GetDiscipline(3)
                        tDraftPool(nextSlot).IQ = .GetBballIQ(3)
                    End If
                    ' Free agents enter the pool with Contract 0 instead of a contract year.
                    tDraftPool(nextSlot).Contract = 0
                    tDraftPool(nextSlot).Credits = .Credits
                    tDraftPool(nextSlot).CoachCredits = .Credits
                    tDraftPool(nextSlot).Drafted = False
                    tDraftPool(nextSlot).Team = 0
                    nextSlot = nextSlot + 1
                End With
            Next agentIndex
        End If

        Dim sortPass As Integer
        ' Bubble sort on LastName over slots 1 to nextSlot - 1: each pass swaps out-of-order
        ' neighbours, and nextSlot - 1 passes are enough. With three players, nextSlot is 4,
        ' giving 3 passes that compare pairs 1-2 and 2-3. Equal names are never swapped, so they
        ' keep their order. With an empty pool the outer loop does not run.
        For sortPass = 1 To nextSlot - 1
            Dim sortIndex As Integer
            For sortIndex = 1 To nextSlot - 2
                If tDraftPool(sortIndex).LastName > tDraftPool(sortIndex + 1).LastName Then
                    tempPlayer = tDraftPool(sortIndex)
                    tDraftPool(sortIndex) = tDraftPool(sortIndex + 1)
                    tDraftPool(sortIndex + 1) = tempPlayer
                End If
            Next sortIndex
        Next sortPass

        ' Columns are added in grid order: 0 to 20 are shown, and posid, id, cred, lname and dht
        ' (21 to 25) are hidden below.
        dtAvailable.Columns.Add("Pos", GetType(String))
        dtAvailable.Columns.Add("Name", GetType(String))
        dtAvailable.Columns.Add("College", GetType(String))
        dtAvailable.Columns.Add("Age", GetType(Short))
        dtAvailable.Columns.Add("Exp", GetType(Short))
        dtAvailable.Columns.Add("HT", GetType(String))
        dtAvailable.Columns.Add("WT", GetType(Short))
        dtAvailable.Columns.Add("FGI", GetType(Short))
        dtAvailable.Columns.Add("FGJ", GetType(Short))
        dtAvailable.Columns.Add("FT", GetType(Short))
        dtAvailable.Columns.Add("SCR", GetType(Short))
        dtAvailable.Columns.Add("PAS", GetType(Short))
        dtAvailable.Columns.Add("HDL", GetType(Short))
        dtAvailable.Columns.Add("ORB", GetType(Short))
        dtAvailable.Columns.Add("DRB", GetType(Short))
        dtAvailable.Columns.Add("DEF", GetType(Short))
        dtAvailable.Columns.Add("BLK", GetType(Short))
        dtAvailable.Columns.Add("STL", GetType(Short))
        dtAvailable.Columns.Add("DRFL", GetType(Short))
        dtAvailable.Columns.Add("DI", GetType(Short))
        dtAvailable.Columns.Add("IQ", GetType(Short))
        dtAvailable.Columns.Add("posid", GetType(Short))
        dtAvailable.Columns.Add("id", GetType(Integer))
        dtAvailable.Columns.Add("cred", GetType(Short))
        dtAvailable.Columns.Add("lname", GetType(String))
        dtAvailable.Columns.Add("dht", GetType(Short))

        ' The grid is bound through DraftGridSource; the column indexes below assume one grid
        ' column per table column, in the order added, from 0 Pos to 25 dht.
        DraftGridSource.DataSource = dtAvailable
        DraftGrid.DataSource = DraftGridSource
        DraftGrid.Columns(0).Width = 28
        DraftGrid.Columns(1).Width = 116
        DraftGrid.Columns(2).Width = 113
        DraftGrid.Columns(3).Width = 28
        DraftGrid.Columns(4).Width = 28
        DraftGrid.Columns(5).Width = 30
        Dim columnIndex As Integer
        ' Columns 6 to 17 are WT through STL.
        For columnIndex = 6 To 17
            DraftGrid.Columns(columnIndex).Width = 28
        Next
        ' Column 18 is DRFL, 19 is DI and 20 is IQ.
        DraftGrid.Columns(18).Width = 32
        DraftGrid.Columns(19).Width = 23
        DraftGrid.Columns(20).Width = 23
        For columnIndex = 21 To 25
            DraftGrid.Columns(columnIndex).Visible = False
        Next
        ' Name and College are left-aligned, in both header and cells.
        DraftGrid.Columns(1).HeaderCell.Style.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DraftGrid.Columns(2).HeaderCell.Style.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DraftGrid.Columns(1).CellTemplate.Style.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DraftGrid.Columns(2).CellTemplate.Style.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft


        ' These counters and the iPickOrder table are reset only after the players, teams and grid are
        ' fully set up, just before MakeRandomOrder and DraftListMake run.
        iCurrentRound = 1
        iPickInRound = 0
        Dim pickTeamIndex As Integer
        For pickTeamIndex = 1 To 33
            iPickOrder(pickTeamIndex) = 0
        Next pickTeamIndex
        Dim pickIndex As Integer
        ' All 32 pick labels are blanked with a single space.
        For pickIndex = 1 To 32
            labPickNames(pickIndex).Text = " "
            labPickColleges(pickIndex).Text = " "
        Next pickIndex
        Dim rosterIndex As Integer
        ' Numbers the 15 roster lines as "1." to "15.".
        For rosterIndex = 1 To 15
            labRosterLines(rosterIndex).Text = rosterIndex & "."
        Next rosterIndex

        ' MakeRandomOrder and DraftListMake are called last, after the player list is sorted and the grid columns exist.
        MakeRandomOrder()
        DraftListMake()

        ' The form is moved to its fixed place only after the draft list has been built.
        Me.Top = 26
        Me.Left = 3
    End Sub

    Private Sub butCloseDraftOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butCloseDraftOrder.Click
        modAudio.PlayNonLoopSound(True, "\audio\interface\beep.wav")
        ' Hiding the panel leaves its controls in place, so it can be shown again.
        fraDraftInfo.Visible = False
    End Sub
    Private Sub butCloseSuggest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butCloseSuggest.Click
        modAudio.PlayNonLoopSound(True, "\audio\interface\beep.wav")
        fraSuggest.Visible = False
    End Sub
    ''' <summary>
    ''' Finishes the draft by computer. From this point every team's pick is made by MakeDraftPick, and the
    ''' pick buttons stay disabled for the rest of the draft.
    ''' </summary>
    Private Sub butCPUFinish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butCPUFinish.Click
        modAudio.PlayNonLoopSound(True, "\audio\interface\beep.wav")
        ' The flag and the text box both record that the computer is finishing the draft. Nothing
        ' in this file re-enables the three buttons.
        bCPUFinishing = True
        txtCPUFinish.Text = "Yes"
        butCPUFinish.Enabled = False
        butCPUPick.Enabled = False
        butSkipPick.Enabled = False
        Dim teamIndex As Short
        ' Clears the human flag for slots 1 to 32, which covers the 16 free-agent slots and up to
        ' 32 league teams.
        For teamIndex = 1 To 32
            bPicksByHand(teamIndex) = False
        Next
        ' The loop ends only when txtIsDraftGoing.Text becomes "No". Each pass calls MakeDraftPick once on
        ' the UI thread, so the form does not respond until the loop exits.
        Do Until txtIsDraftGoing.Text = "No"
            ' MakeDraftPick, or code it calls, must eventually set txtIsDraftGoing.Text to "No";
            ' until then the loop keeps calling it.
            MakeDraftPick()
        Loop
    End Sub
    Private Sub butCPUPick_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butCPUPick.Click
        ' Makes a single pick through MakeDraftPick, the same routine the finish loop repeats.
        Call MakeDraftPick()
    End Sub
End Class
