''' <summary>
''' Runs an expansion draft in which one or two new teams take players exposed by the other teams.
''' Initialize sets the pick order and round count and lists the human-owned teams, whose owners
''' protect up to eight players each in the protect panel. butFinalize_Click copies each team's
''' unprotected players into myBoard; after the last one, CPUProtectPlayers exposes players for the
''' computer teams and shows the board. Picks then flow from CPUPick or the buttons into MakePick,
''' which moves the player and calls NextPick and RefreshBoard, while Timer1 drives automatic picks.
''' CurrentRound, CurrentPick and the text boxes txtSelectedPlayer, txtCPUFinish and txtIsDraftGoing
''' carry state between handlers.
''' </summary>
Public Class frmExpansionDraft

#Region "Module Level Variables"

    ''' <summary>
    ''' Copy of one exposed player, taken when he goes on the board, so the grid shows these values
    ''' rather than live ones. Team keeps the exposing team even after a pick. Available turns False
    ''' once the player is taken or once his old team has lost someone. GetPick means the team that
    ''' takes him also receives slot 2 of the old team's draft picks.
    ''' </summary>
    Private Structure ExpansionPlayer
        Dim PID As Short
        Dim FirstName As String
        Dim LastName As String
        Dim Position As String
        Dim PositionNumber As Short
        Dim DepthPG As Boolean
        Dim DepthSG As Boolean
        Dim DepthSF As Boolean
        Dim DepthPF As Boolean
        Dim DepthC As Boolean
        Dim Age As Short
        Dim Experience As Short
        Dim JerseyNum As Short
        Dim DisplayHeight As String
        Dim Height As Short
        Dim Weight As Short
        Dim College As String
        ''' <summary>
        ''' Ratings from FGI through IQ hold each getter's value for argument 3, or zero when
        ''' League.NoRatings is on; the grid shows all of them except IQ.
        ''' </summary>
        Dim FGI As Short
        Dim FGJ As Short
        Dim FT As Short
        Dim FG3 As Short
        Dim Scoring As Short
        Dim Passing As Short
        Dim Handling As Short
        Dim OReb As Short
        Dim DReb As Short
        Dim Block As Short
        Dim Steal As Short
        Dim Defender As Short
        Dim Discipline As Short
        Dim DrawFoul As Short
        Dim IQ As Short
        Dim Contract As Integer
        ''' <summary>
        ''' CPUProtectPlayers and CPUPick rank and judge players by these credits.
        ''' </summary>
        Dim Credits As Integer
        Dim Available As Boolean
        Dim GetPick As Boolean
        Dim Team As Short
    End Structure

    ''' <summary>
    ''' Set in Initialize to half the non-drafting teams, rounded down, and capped at 14.
    ''' </summary>
    Dim NumRounds As Short
    ''' <summary>
    ''' Runs from 1 to NumRounds; NumRounds + 1 means the draft is over.
    ''' </summary>
    Dim CurrentRound As Short
    ''' <summary>
    ''' Index into DraftingOrder, from 1 to NumDraftingTeams; NextPick wraps it back to 1 and
    ''' advances the round.
    ''' </summary>
    Dim CurrentPick As Short
    ''' <summary>
    ''' Kept False while Initialize rebinds cmbProtectTeam, so the SelectedIndexChanged events
    ''' raised by the binding do not load a roster.
    ''' </summary>
    Dim bLoaded As Boolean
    'HOLDS BOARD ELEMENTS
    Dim myBoard(450) As ExpansionPlayer
    'THE ORDER OF THE TEAMS' PICK
    Dim DraftingOrder(2) As Short
    ''' <summary>
    ''' Entry 1 belongs to the first team passed to Initialize and entry 2 to the second. Each entry
    ''' is filled from that team's GM IsHuman flag. A False entry makes Timer1_Tick pick
    ''' automatically, and butCPUFinish_Click sets both entries to False.
    ''' </summary>
    Dim isCPU(2) As Boolean
    'NUM OF TEAMS DRAFTING
    Dim NumDraftingTeams As Short
    ''' <summary>
    ''' Holds the teams passed to Initialize; entry 2 is 0 when only one team drafts, and NextPick
    ''' checks for that before listing a second roster.
    ''' </summary>
    Dim ExpansionTeams(2) As Short
    ''' <summary>
    ''' Count of used myBoard entries. The board fills from index 1 (index 0 stays unused) and holds
    ''' up to 450. Human and computer exposures are appended to the same board.
    ''' </summary>
    Dim NumOnBoard As Short
    ''' <summary>
    ''' True while the AI finishes the draft; MakePick skips its sound when it is set.
    ''' </summary>
    Dim bCPUFinish As Boolean

    'ARRAYS FOR ALL PROTECT OPTIONS
    Dim arrLabPlayer() As Label
    ''' <summary>
    ''' Roster labels for the two expansion teams, rewritten by NextPick after every pick, up to 15
    ''' per team.
    ''' </summary>
    Dim arrLabPlayer1t() As Label
    Dim arrLabPlayer2t() As Label
    ''' <summary>
    ''' Protect panel rows are used at indexes 1 to 15. Each row has a label, a protect check box
    ''' and a give-pick check box, and row i stands for GetCurrentPlayers(i) of the selected team.
    ''' </summary>
    Dim arrChkPlayer() As CheckBox
    Dim arrChkGivePick() As CheckBox
    ''' <summary>
    ''' Backs cmbProtectTeam. It starts with a SELECT TEAM entry of value 0, followed by the
    ''' human-owned teams still to protect; each team is removed once it is finalized.
    ''' </summary>
    Dim ProtectTeamList As New ArrayList
    ''' <summary>
    ''' Holds one row per available board player; its column order fixes the grid column indexes
    ''' that CPUPick and the click handlers read.
    ''' </summary>
    Dim DraftTable As New DataTable

#End Region

    'PURPOSE: Set up form load event
    Private Sub frmExpansionDraft_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Loaded from the application folder on every load; Image.FromFile throws if the file is
        ' missing.
        Me.BackgroundImage = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/expansiondraft.res")

        ' The protect controls come from the fraProtect panel and the roster labels from the form
        ' itself; the code reads indexes 1 to 15 of each array.
        arrLabPlayer = CType(ControlArrayUtils.getControlArrayPanel(Me, fraProtect, "labPlayer", ""), Label())
        arrChkPlayer = CType(ControlArrayUtils.getControlArrayPanel(Me, fraProtect, "chkPlayer", ""), CheckBox())
        arrChkGivePick = CType(ControlArrayUtils.getControlArrayPanel(Me, fraProtect, "chkGivePick", ""), CheckBox())
        arrLabPlayer1t = CType(ControlArrayUtils.getControlArray(Me, "labPlayer1t", ""), Label())
        arrLabPlayer2t = CType(ControlArrayUtils.getControlArray(Me, "labPlayer2t", ""), Label())

        Dim i As Integer
        ' Every protect label opens a player card on double-click; the check boxes need no handler
        ' because Finalize reads their states directly.
        For i = 1 To 15
            AddHandler arrLabPlayer(i).DoubleClick, AddressOf labPlayer_DoubleClick
        Next

        ' Columns 0 to 20 are shown. posid, id, cred, lname and dht (columns 21 to 25) hold the
        ' position number, player ID, credits, last name and height for code to read. New columns
        ' must be appended after them, or every hard-coded index must change.
        DraftTable.Columns.Add("Pos", GetType(String))
        DraftTable.Columns.Add("Name", GetType(String))
        DraftTable.Columns.Add("Team", GetType(String))
        DraftTable.Columns.Add("Age", GetType(Short))
        DraftTable.Columns.Add("Exp", GetType(Short))
        DraftTable.Columns.Add("HT", GetType(String))
        DraftTable.Columns.Add("WT", GetType(Short))
        DraftTable.Columns.Add("FGI", GetType(Short))
        DraftTable.Columns.Add("FGJ", GetType(Short))
        DraftTable.Columns.Add("FT", GetType(Short))
        DraftTable.Columns.Add("SCR", GetType(Short))
        DraftTable.Columns.Add("PAS", GetType(Short))
        DraftTable.Columns.Add("HDL", GetType(Short))
        DraftTable.Columns.Add("ORB", GetType(Short))
        DraftTable.Columns.Add("DRB", GetType(Short))
        DraftTable.Columns.Add("DEF", GetType(Short))
        DraftTable.Columns.Add("BLK", GetType(Short))
        DraftTable.Columns.Add("STL", GetType(Short))
        DraftTable.Columns.Add("DRFL", GetType(Short))
        DraftTable.Columns.Add("DI", GetType(Short))
        DraftTable.Columns.Add("Contract", GetType(String))
        DraftTable.Columns.Add("posid", GetType(Short))
        DraftTable.Columns.Add("id", GetType(Integer))
        DraftTable.Columns.Add("cred", GetType(Short))
        DraftTable.Columns.Add("lname", GetType(String))
        DraftTable.Columns.Add("dht", GetType(Short))

        ' The grid generates its columns from this table, so the width and visibility settings
        ' below only work after this binding.
        DraftGridSource.DataSource = DraftTable
        DraftGrid.DataSource = DraftGridSource

        DraftGrid.Columns(0).Width = 28
        DraftGrid.Columns(1).Width = 116
        DraftGrid.Columns(2).Width = 40
        DraftGrid.Columns(3).Width = 28
        DraftGrid.Columns(4).Width = 28
        DraftGrid.Columns(5).Width = 30
        Dim j As Integer
        For j = 6 To 17
            DraftGrid.Columns(j).Width = 28
        Next
        DraftGrid.Columns(18).Width = 32
        DraftGrid.Columns(19).Width = 23
        DraftGrid.Columns(20).Width = 96
        Dim k As Integer
        ' Hides the five helper columns; CPUPick reads posid (21), id (22) and cred (23), and both
        ' grid click handlers read id.
        For k = 21 To 25
            DraftGrid.Columns(k).Visible = False
        Next

        ' These styles are set before any rows exist, so every board row takes the left-aligned
        ' name and right-aligned contract text.
        DraftGrid.Columns(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        DraftGrid.Columns(1).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        DraftGrid.Columns(20).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleRight

        Me.Top = 26
        Me.Left = 3
    End Sub

    'PURPOSE: initialize form elements and populate teams for protected team
    Public Sub Initialize(ByVal iTeam1 As Short, ByVal iTeam2 As Short)
        ' Resets the board, pick counters and protect list, so a new call starts a fresh draft; an
        ' iTeam2 of 0 means only one expansion team.
        Dim iRandom As Short
        Dim iCount As Short
        Dim i As Integer
        Dim TeamIDs() As Integer
        Dim iTempID, j As Integer
        Dim sTemp As String
        Dim TeamNames(32) As String
        TeamIDs = New Integer(32) {}

        ' Stays off during setup and is turned back on just before the first team is selected, so
        ' only that selection fills the protect panel.
        bLoaded = False

        ' Stores the IsHuman flag of team 1's GM; see isCPU for how this steers automatic picks.
        isCPU(1) = NonPlayerList.Item(TeamList.Item(iTeam1).GMID).IsHuman
        If fileExists(League.GetLogoPath() & TeamList.Item(iTeam1).GetLogoPath()) Then
            imgTeamLogo1.Image = Image.FromFile(League.GetLogoPath() & TeamList.Item(iTeam1).GetLogoPath())
        Else
            imgTeamLogo1.Image = Nothing
        End If

        If iTeam2 > 0 Then
            isCPU(2) = NonPlayerList.Item(TeamList.Item(iTeam2).GMID).IsHuman
            If fileExists(League.GetLogoPath() & TeamList.Item(iTeam2).GetLogoPath()) Then
                imgTeamLogo2.Image = Image.FromFile(League.GetLogoPath() & TeamList.Item(iTeam2).GetLogoPath())
            Else
                imgTeamLogo2.Image = Nothing
            End If
            NumDraftingTeams = 2
            ' iRandom runs from 1 to 100, so each team has a 50 percent chance to pick first;
            ' DraftingOrder then holds that order for every round.
            iRandom = CShort(Int(Rnd() * 100) + 1)
            If iRandom <= 50 Then
                DraftingOrder(1) = iTeam1
                DraftingOrder(2) = iTeam2
            Else
                DraftingOrder(1) = iTeam2
                DraftingOrder(2) = iTeam1
            End If
        Else
            imgTeamLogo2.Image = Nothing
            ' With one team, DraftingOrder(2) is never used, because NextPick wraps after pick 1.
            NumDraftingTeams = 1
            DraftingOrder(1) = iTeam1
        End If

        ExpansionTeams(1) = iTeam1
        ExpansionTeams(2) = iTeam2

        ' Clears all board slots, so nothing from an earlier draft survives a second call.
        Array.Clear(myBoard, 0, myBoard.Length)
        NumOnBoard = 0
        CurrentRound = 1
        CurrentPick = 1
        bCPUFinish = False

        ' For example, 30 teams with two drafting gives Int(28 / 2) = 14 rounds, and 25 teams with
        ' one drafting gives 12. With 31 teams and one drafting the result is 15, which is capped
        ' to 14.
        NumRounds = CShort(Int((League.NumTeams - NumDraftingTeams) / 2))
        If NumRounds > 14 Then
            NumRounds = 14
        End If

        ' Collects the human-owned teams other than the drafting ones; TeamNames and TeamIDs are
        ' sized for 32 and filled from index 1.
        iCount = 0
        For i = 1 To League.NumTeams
            If Not (TeamList.Item(i).TeamID = iTeam1) And Not (TeamList.Item(i).TeamID = iTeam2) And TeamList.Item(i).HumanOwned Then
                iCount = iCount + 1
                TeamNames(iCount) = TeamList.Item(i).GetCityName() & " " & TeamList.Item(i).GetTeamName()
                TeamIDs(iCount) = TeamList.Item(i).TeamID
            End If
        Next

        ' Bubble sort by display name that swaps TeamIDs alongside TeamNames, so each name stays
        ' paired with its team ID.
        For i = 1 To iCount
            For j = 1 To iCount - 1
                If TeamNames(j) > TeamNames(j + 1) Then
                    sTemp = TeamNames(j)
                    TeamNames(j) = TeamNames(j + 1)
                    TeamNames(j + 1) = sTemp
                    iTempID = TeamIDs(j)
                    TeamIDs(j) = TeamIDs(j + 1)
                    TeamIDs(j + 1) = iTempID
                End If
            Next
        Next

        ' DataSource is cleared first because Items cannot be cleared while the combo is bound;
        ' the list is then rebound with the placeholder at index 0.
        ProtectTeamList.Clear()
        cmbProtectTeam.DataSource = Nothing
        cmbProtectTeam.Items.Clear()
        ProtectTeamList.Add(New ValueDescriptionPair(0, "SELECT TEAM"))
        For i = 1 To iCount
            ProtectTeamList.Add(New ValueDescriptionPair(TeamIDs(i), TeamNames(i)))
        Next
        With cmbProtectTeam
            .DisplayMember = "Description"
            .ValueMember = "Value"
            .DataSource = ProtectTeamList
        End With

        bLoaded = True

        ' Selecting index 1 raises SelectedIndexChanged and fills the panel for the first team.
        ' With no human teams, the computer protection runs at once and the board is shown.
        If iCount > 0 Then
            cmbProtectTeam.SelectedIndex = 1
        Else
            CPUProtectPlayers()
        End If
    End Sub

    'PURPOSE : load players on roster
    Private Sub cmbProtectTeam_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbProtectTeam.SelectedIndexChanged
        ' Index 0 is the placeholder and is ignored, as are events raised while bLoaded is False.
        If bLoaded And cmbProtectTeam.SelectedIndex > 0 Then
            If fileExists(League.GetLogoPath() & TeamList.Item(cmbProtectTeam.SelectedValue).GetLogoPath()) Then
                imgTeamLogo.Image = Image.FromFile(League.GetLogoPath() & TeamList.Item(cmbProtectTeam.SelectedValue).GetLogoPath())
            Else
                imgTeamLogo.Image = Nothing
            End If

            Dim iCount As Short = 0
            Dim i As Short
            Dim Player As clsPlayer
            ' Fills one row per rostered player in roster order, so row i matches
            ' GetCurrentPlayers(i) when Finalize reads the boxes back; every box starts
            ' unprotected.
            For i = 1 To TeamList.Item(cmbProtectTeam.SelectedValue).NumPlayers
                Player = PlayerList.Item(TeamList.Item(cmbProtectTeam.SelectedValue).GetCurrentPlayers(i))
                iCount = iCount + 1
                arrLabPlayer(i).Text = ConvertPosition(Player.Position) & " " & Player.GetFirstName() & " " & Player.GetLastName() & " $" & Format(Player.GetContractYear(1), "0,000") & " - " & CStr(Player.ContractYearsLeft) & " years left"
                arrChkPlayer(i).CheckState = CheckState.Unchecked
                arrLabPlayer(i).Visible = True
                arrChkPlayer(i).Visible = True
                arrChkGivePick(i).CheckState = CheckState.Unchecked
                arrChkGivePick(i).Visible = False
                ' The give-pick box is hidden. It is enabled only if the team still holds its own
                ' slot-2 draft pick, which is the case when GetDraftPicks(2) equals the team's own
                ' ID.
                If TeamList.Item(cmbProtectTeam.SelectedValue).GetDraftPicks(2) <> cmbProtectTeam.SelectedValue Then
                    arrChkGivePick(i).Enabled = False
                Else
                    arrChkGivePick(i).Enabled = True
                End If
                Player = Nothing
            Next

            ' Rows beyond the roster are blanked and hidden; ValidateProtection and Finalize skip
            ' hidden rows.
            For i = iCount + 1 To 15
                arrLabPlayer(i).Text = " "
                arrChkPlayer(i).CheckState = CheckState.Unchecked
                arrLabPlayer(i).Visible = False
                arrChkPlayer(i).Visible = False
                arrChkGivePick(i).CheckState = CheckState.Unchecked
                arrChkGivePick(i).Visible = False
            Next
        End If
    End Sub

    'PURPOSE : finalize rosters
    Private Sub butFinalize_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butFinalize.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        Dim bValid As Boolean
        ' Nothing is saved unless a real team is selected and ValidateProtection passes.
        If cmbProtectTeam.SelectedValue > 0 Then
            bValid = ValidateProtection()
        Else
            bValid = False
        End If

        If bValid Then
            Dim i As Integer
            Dim Player As clsPlayer
            ' Each visible unchecked row adds one board entry, copied from the matching roster
            ' slot; this relies on the panel rows still being in roster order.
            For i = 1 To 15
                If arrChkPlayer(i).CheckState = CheckState.Unchecked And arrChkPlayer(i).Visible Then
                    NumOnBoard = NumOnBoard + 1
                    Player = PlayerList.Item(TeamList.Item(cmbProtectTeam.SelectedValue).GetCurrentPlayers(CShort(i)))
                    myBoard(NumOnBoard).PID = Player.PlayerID
                    myBoard(NumOnBoard).FirstName = Player.GetFirstName()
                    myBoard(NumOnBoard).LastName = Player.GetLastName()
                    myBoard(NumOnBoard).PositionNumber = Player.Position
                    myBoard(NumOnBoard).College = Player.GetCollege()
                    ' Position codes 1 to 5 map to PG, SG, SF, PF and C; any other code leaves
                    ' Position empty.
                    If Player.Position = 1 Then
                        myBoard(NumOnBoard).Position = "PG"
                    ElseIf Player.Position = 2 Then
                        myBoard(NumOnBoard).Position = "SG"
                    ElseIf Player.Position = 3 Then
                        myBoard(NumOnBoard).Position = "SF"
                    ElseIf Player.Position = 4 Then
                        myBoard(NumOnBoard).Position = "PF"
                    ElseIf Player.Position = 5 Then
                        myBoard(NumOnBoard).Position = "C"
                    End If
                    myBoard(NumOnBoard).DepthPG = Player.DepthPG
                    myBoard(NumOnBoard).DepthSG = Player.DepthSG
                    myBoard(NumOnBoard).DepthSF = Player.DepthSF
                    myBoard(NumOnBoard).DepthPF = Player.DepthPF
                    myBoard(NumOnBoard).DepthC = Player.DepthC
                    myBoard(NumOnBoard).Age = Player.Age
                    myBoard(NumOnBoard).Experience = CShort(Player.GetExperience(1))
                    myBoard(NumOnBoard).JerseyNum = Player.JerseyNum
                    myBoard(NumOnBoard).DisplayHeight = Player.GetDisplayHeight()
                    myBoard(NumOnBoard).Height = Player.Height
                    myBoard(NumOnBoard).Weight = Player.Weight
                    ' With League.NoRatings the fourteen ratings are zeroed, so the board reveals
                    ' none; otherwise each getter is read with argument 3, as CPUProtectPlayers
                    ' also does.
                    If League.NoRatings Then
                        myBoard(NumOnBoard).FGI = 0
                        myBoard(NumOnBoard).FT = 0
                        myBoard(NumOnBoard).FGJ = 0
                        myBoard(NumOnBoard).Scoring = 0
                        myBoard(NumOnBoard).Passing = 0
                        myBoard(NumOnBoard).Handling = 0
                        myBoard(NumOnBoard).OReb = 0
                        myBoard(NumOnBoard).DReb = 0
                        myBoard(NumOnBoard).Block = 0
                        myBoard(NumOnBoard).Steal = 0
                        myBoard(NumOnBoard).Defender = 0
                        myBoard(NumOnBoard).DrawFoul = 0
                        myBoard(NumOnBoard).Discipline = 0
                        myBoard(NumOnBoard).IQ = 0
                    Else
                        myBoard(NumOnBoard).FGI = Player.GetFGI(3)
                        myBoard(NumOnBoard).FT = Player.GetFT(3)
                        myBoard(NumOnBoard).FGJ = Player.GetFGJ(3)
                        myBoard(NumOnBoard).Scoring = Player.GetScoring(3)
                        myBoard(NumOnBoard).Passing = Player.GetPassing(3)
                        myBoard(NumOnBoard).Handling = Player.GetHandling(3)
                        myBoard(NumOnBoard).OReb = Player.GetOReb(3)
                        myBoard(NumOnBoard).DReb = Player.GetDReb(3)
                        myBoard(NumOnBoard).Block = Player.GetBlock(3)
                        myBoard(NumOnBoard).Steal = Player.GetSteal(3)
                        myBoard(NumOnBoard).Defender = Player.GetDefender(3)
                        myBoard(NumOnBoard).DrawFoul = Player.GetDrawFoul(3)
                        myBoard(NumOnBoard).Discipline = Player.GetDiscipline(3)
                        myBoard(NumOnBoard).IQ = Player.GetBballIQ(3)
                    End If
                    myBoard(NumOnBoard).Contract = Player.GetContractYear(1)
                    myBoard(NumOnBoard).Credits = Player.Credits
                    myBoard(NumOnBoard).Available = True
                    ' A checked give-pick box marks the entry, so whoever takes this player also
                    ' receives this team's slot-2 pick in MakePick.
                    If arrChkGivePick(i).CheckState = CheckState.Checked Then
                        myBoard(NumOnBoard).GetPick = True
                    Else
                        myBoard(NumOnBoard).GetPick = False
                    End If
                    myBoard(NumOnBoard).Team = Player.TeamID
                    Player = Nothing
                End If
            Next

            ' A count of two means the placeholder plus the team just finalized, so every human
            ' team is done and the computer teams decide next. Otherwise this team is dropped from
            ' the list and the next one is loaded.
            If cmbProtectTeam.Items.Count = 2 Then
                CPUProtectPlayers()
            Else
                ProtectTeamList.RemoveAt(cmbProtectTeam.SelectedIndex)
                cmbProtectTeam.DataSource = Nothing
                cmbProtectTeam.Items.Clear()
                With cmbProtectTeam
                    .DisplayMember = "Description"
                    .ValueMember = "Value"
                    .DataSource = ProtectTeamList
                End With
                ' Rebinding leaves index 0 selected, which the handler ignores; choosing index 1
                ' loads the next team.
                cmbProtectTeam.SelectedIndex = 1
            End If
        End If
    End Sub

    ''' <summary>
    ''' Decides protection for each computer-owned team that is not drafting and appends its exposed
    ''' players to myBoard. It then sorts the whole board and shows it. Players are judged from most
    ''' to fewest credits, so the best-credited players claim the eight protected spots first.
    ''' </summary>
    Private Sub CPUProtectPlayers()
        Dim bGivePick As Boolean
        Dim bProtect As Boolean
        Dim PlayerCredits() As Short
        Dim i, j, k, NumExposed As Short
        Dim PlayerIDs(15) As Short
        PlayerCredits = New Short(15) {}
        Dim NumProtected, iTemp As Short
        Dim iValue As Integer
        Dim TempPlayer As ExpansionPlayer
        Dim Player As clsPlayer
        Dim CurPlayer As clsPlayer

        ' Progress popup: iProgress is the total number of steps and iIncrements the steps done,
        ' advanced through MoveBar. DoEvents lets the popup paint before the long loop starts.
        With My.Forms.frmPopup
            .Show()
            .imgProgressBar.Width = 0
            .imgProgressBar.Visible = True
            iProgress = League.NumTeams
            iIncrements = 0
            .labMessage.Text = "Making Player Protection Decisions"
            Application.DoEvents()
        End With

        For i = 1 To League.NumTeams
            If Not (TeamList.Item(i).TeamID = ExpansionTeams(1)) And Not (TeamList.Item(i).TeamID = ExpansionTeams(2)) And Not TeamList.Item(i).HumanOwned Then
                NumExposed = 0
                NumProtected = 0
                ' Clears the 15-slot work arrays, so a smaller roster leaves no IDs from the
                ' previous team.
                For j = 1 To 15
                    PlayerIDs(j) = 0
                    PlayerCredits(j) = 0
                Next

                For j = 1 To TeamList.Item(i).NumPlayers
                    Player = PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j))
                    PlayerIDs(j) = Player.PlayerID
                    PlayerCredits(j) = CShort(Player.Credits)
                    Player = Nothing
                Next

                ' Bubble sort into descending credit order that moves the IDs with their credits;
                ' for example, credits 900, 1400, 700 become 1400, 900, 700.
                For j = 1 To TeamList.Item(i).NumPlayers
                    For k = 1 To TeamList.Item(i).NumPlayers - 1
                        If PlayerCredits(k) < PlayerCredits(k + 1) Then
                            iTemp = PlayerCredits(k)
                            PlayerCredits(k) = PlayerCredits(k + 1)
                            PlayerCredits(k + 1) = iTemp
                            iTemp = PlayerIDs(k)
                            PlayerIDs(k) = PlayerIDs(k + 1)
                            PlayerIDs(k + 1) = iTemp
                        End If
                    Next
                Next

                For j = 1 To TeamList.Item(i).NumPlayers
                    CurPlayer = PlayerList.Item(PlayerIDs(j))
                    bProtect = True
                    ' Stars with 1250 credits or more, and players in their last contract year,
                    ' are protected while fewer than eight are protected. Every protect branch
                    ' needs NumProtected below 8, so once eight are protected, any later player
                    ' falls through and is exposed.
                    If (CurPlayer.Credits >= 1250 Or CurPlayer.ContractYearsLeft = 1) And NumProtected < 8 Then
                        bProtect = True
                    ElseIf CurPlayer.Credits < 630 And CurPlayer.GetExperience(1) > 2 Then
                        bProtect = False
                        bGivePick = False
                    Else
                        ' The value is year-1 salary per credit. For example, 4,200,000 / 700 =
                        ' 6000, so this player is protected while fewer than eight are. Credits
                        ' below 1 count as 1, their floor elsewhere.
                        iValue = CInt(Int(CurPlayer.GetContractYear(1) / Math.Max(CurPlayer.Credits, 1)))
                        ' A value of 6000 or less is protected outright; a value up to 7000 is
                        ' protected only with two or fewer years left.
                        If iValue <= 6000 And NumProtected < 8 Then
                            bProtect = True
                        ElseIf iValue <= 7000 And NumProtected < 8 And CurPlayer.ContractYearsLeft <= 2 Then
                            bProtect = True
                        ElseIf iValue <= 8000 Then
                            bProtect = False
                            If CurPlayer.ContractYearsLeft > 3 Then
                                bGivePick = True
                            Else
                                bGivePick = False
                            End If
                        ElseIf iValue <= 9500 Then
                            bProtect = False
                            If CurPlayer.ContractYearsLeft > 2 Then
                                bGivePick = True
                            Else
                                bGivePick = False
                            End If
                        Else
                            bProtect = False
                            bGivePick = True
                        End If
                    End If

                    ' A team that has exposed no one by its last player must expose him, so every
                    ' computer team adds at least one player to the board.
                    If bProtect And j = TeamList.Item(i).NumPlayers And NumExposed = 0 Then
                        bProtect = False
                    End If

                    ' The pick is offered only while the team still holds its own slot-2 pick.
                    If bGivePick AndAlso TeamList.Item(i).GetDraftPicks(2) <> TeamList.Item(i).TeamID Then
                        bGivePick = False
                    End If

                    ' Protected players stay on their team. Exposed ones get a board entry built
                    ' the same way as in butFinalize_Click, with the pick flag taken from the
                    ' rules above.
                    If bProtect Then
                        NumProtected = NumProtected + 1
                    Else
                        NumExposed = NumExposed + 1
                        NumOnBoard = NumOnBoard + 1
                        myBoard(NumOnBoard).PID = CurPlayer.PlayerID
                        myBoard(NumOnBoard).FirstName = CurPlayer.GetFirstName()
                        myBoard(NumOnBoard).LastName = CurPlayer.GetLastName()
                        myBoard(NumOnBoard).PositionNumber = CurPlayer.Position
                        myBoard(NumOnBoard).College = CurPlayer.GetCollege()
                        If CurPlayer.Position = 1 Then
                            myBoard(NumOnBoard).Position = "PG"
                        ElseIf CurPlayer.Position = 2 Then
                            myBoard(NumOnBoard).Position = "SG"
                        ElseIf CurPlayer.Position = 3 Then
                            myBoard(NumOnBoard).Position = "SF"
                        ElseIf CurPlayer.Position = 4 Then
                            myBoard(NumOnBoard).Position = "PF"
                        ElseIf CurPlayer.Position = 5 Then
                            myBoard(NumOnBoard).Position = "C"
                        End If
                        myBoard(NumOnBoard).DepthPG = CurPlayer.DepthPG
                        myBoard(NumOnBoard).DepthSG = CurPlayer.DepthSG
                        myBoard(NumOnBoard).DepthSF = CurPlayer.DepthSF
                        myBoard(NumOnBoard).DepthPF = CurPlayer.DepthPF
                        myBoard(NumOnBoard).DepthC = CurPlayer.DepthC
                        myBoard(NumOnBoard).Age = CurPlayer.Age
                        myBoard(NumOnBoard).Experience = CShort(CurPlayer.GetExperience(1))
                        myBoard(NumOnBoard).JerseyNum = CurPlayer.JerseyNum
                        myBoard(NumOnBoard).DisplayHeight = CurPlayer.GetDisplayHeight()
                        myBoard(NumOnBoard).Height = CurPlayer.Height
                        myBoard(NumOnBoard).Weight = CurPlayer.Weight
                        If League.NoRatings Then
                            myBoard(NumOnBoard).FGI = 0
                            myBoard(NumOnBoard).FT = 0
                            myBoard(NumOnBoard).FGJ = 0
                            myBoard(NumOnBoard).Scoring = 0
                            myBoard(NumOnBoard).Passing = 0
                            myBoard(NumOnBoard).Handling = 0
                            myBoard(NumOnBoard).OReb = 0
                            myBoard(NumOnBoard).DReb = 0
                            myBoard(NumOnBoard).Block = 0
                            myBoard(NumOnBoard).Steal = 0
                            myBoard(NumOnBoard).Defender = 0
                            myBoard(NumOnBoard).DrawFoul = 0
                            myBoard(NumOnBoard).Discipline = 0
                            myBoard(NumOnBoard).IQ = 0
                        Else
                            myBoard(NumOnBoard).FGI = CurPlayer.GetFGI(3)
                            myBoard(NumOnBoard).FT = CurPlayer.GetFT(3)
                            myBoard(NumOnBoard).FGJ = CurPlayer.GetFGJ(3)
                            myBoard(NumOnBoard).Scoring = CurPlayer.GetScoring(3)
                            myBoard(NumOnBoard).Passing = CurPlayer.GetPassing(3)
                            myBoard(NumOnBoard).Handling = CurPlayer.GetHandling(3)
                            myBoard(NumOnBoard).OReb = CurPlayer.GetOReb(3)
                            myBoard(NumOnBoard).DReb = CurPlayer.GetDReb(3)
                            myBoard(NumOnBoard).Block = CurPlayer.GetBlock(3)
                            myBoard(NumOnBoard).Steal = CurPlayer.GetSteal(3)
                            myBoard(NumOnBoard).Defender = CurPlayer.GetDefender(3)
                            myBoard(NumOnBoard).DrawFoul = CurPlayer.GetDrawFoul(3)
                            myBoard(NumOnBoard).Discipline = CurPlayer.GetDiscipline(3)
                            myBoard(NumOnBoard).IQ = CurPlayer.GetBballIQ(3)
                        End If
                        myBoard(NumOnBoard).Contract = CurPlayer.GetContractYear(1)
                        myBoard(NumOnBoard).Credits = CurPlayer.Credits
                        myBoard(NumOnBoard).Available = True
                        myBoard(NumOnBoard).GetPick = bGivePick
                        myBoard(NumOnBoard).Team = CurPlayer.TeamID
                    End If
                    CurPlayer = Nothing
                Next
            End If
            ' Counted for every league team, whether or not it was skipped, so the bar reaches
            ' iProgress.
            iIncrements = iIncrements + 1
            My.Forms.frmPopup.MoveBar()
        Next

        fraProtect.Visible = False

        ' Bubble sort on last name across the whole board, human and computer exposures together,
        ' so the grid lists players alphabetically while Team still records who exposed each one.
        For i = 1 To NumOnBoard
            For j = 1 To NumOnBoard - 1
                If myBoard(j).LastName > myBoard(j + 1).LastName Then
                    TempPlayer = myBoard(j)
                    myBoard(j) = myBoard(j + 1)
                    myBoard(j + 1) = TempPlayer
                End If
            Next
        Next

        ' RefreshBoard relies on DraftingOrder, which Initialize has already set by the time this
        ' runs.
        RefreshBoard()
        My.Forms.frmPopup.Close()
    End Sub

    ''' <summary>
    ''' Shows the logo of the team on the clock and the rounds remaining, then rebuilds the grid.
    ''' CurrentPick must already be wrapped by NextPick, because DraftingOrder only goes to index 2.
    ''' Example: with 14 rounds, round 14 shows 1 rounds left and round 15 shows Draft Complete.
    ''' </summary>
    Private Sub RefreshBoard()
        If fileExists(League.GetLogoPath() & TeamList.Item(DraftingOrder(CurrentPick)).GetLogoPath()) Then
            imgOnTheClock.Image = Image.FromFile(League.GetLogoPath() & TeamList.Item(DraftingOrder(CurrentPick)).GetLogoPath())
        Else
            imgOnTheClock.Image = Nothing
        End If
        If NumRounds + 1 - CurrentRound > 0 Then
            labRoundsToGo.Text = CStr(NumRounds + 1 - CurrentRound) & " rounds left"
        Else
            labRoundsToGo.Text = "Draft Complete"
        End If
        DraftTable.Clear()
        LoadDraftGrid()
    End Sub

    'PURPOSE: draws draft grid
    Private Sub LoadDraftGrid()
        Dim i As Integer
        Dim sName As String
        For i = 1 To NumOnBoard
            ' Rows are rebuilt only from available entries, so taken players and teammates of a
            ' taken player drop off the grid here.
            If myBoard(i).Available Then
                sName = myBoard(i).FirstName & " " & myBoard(i).LastName
                ' An asterisk marks players who bring a draft pick with them.
                If myBoard(i).GetPick Then
                    sName = "*" & sName
                End If
                ' The values must follow the column order set up at form load. The contract text
                ' reads years left live from PlayerList, while the salary comes from the board
                ' copy.
                DraftTable.Rows.Add(New Object() {
                    myBoard(i).Position,
                    sName,
                    TeamList.Item(myBoard(i).Team).GetTeamAbbrev(),
                    myBoard(i).Age,
                    myBoard(i).Experience,
                    myBoard(i).DisplayHeight,
                    myBoard(i).Weight,
                    myBoard(i).FGI,
                    myBoard(i).FGJ,
                    myBoard(i).FT,
                    myBoard(i).Scoring,
                    myBoard(i).Passing,
                    myBoard(i).Handling,
                    myBoard(i).OReb,
                    myBoard(i).DReb,
                    myBoard(i).Defender,
                    myBoard(i).Block,
                    myBoard(i).Steal,
                    myBoard(i).DrawFoul,
                    myBoard(i).Discipline,
                    Format(myBoard(i).Contract, "0,000") & " / " & CStr(PlayerList.Item(myBoard(i).PID).ContractYearsLeft) & " yrs",
                    myBoard(i).PositionNumber,
                    myBoard(i).PID,
                    myBoard(i).Credits,
                    myBoard(i).LastName,
                    myBoard(i).Height})
            End If
        Next
    End Sub

    ''' <summary>
    ''' Finds which protect row was double-clicked by matching control names, then opens the card
    ''' for the player in that roster slot of the selected team. ShowCard gets 0 and False here,
    ''' while the grid double-click passes a row and a browsing order.
    ''' </summary>
    Private Sub labPlayer_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim iIndex As Short
        Dim i As Short
        For i = 1 To 15
            If arrLabPlayer(i).Name = sender.name Then
                iIndex = i
            End If
        Next

        ' Opens a card only when the slot holds a player ID.
        If TeamList.Item(cmbProtectTeam.SelectedValue).GetCurrentPlayers(iIndex) > 0 Then
            My.Forms.frmPlayerCard.txtPID.Text = CStr(TeamList.Item(cmbProtectTeam.SelectedValue).GetCurrentPlayers(iIndex))
            My.Forms.frmPlayerCard.Visible = False
            My.Forms.frmPlayerCard.FormatCard()
            My.Forms.frmPlayerCard.ShowCard(0, False)
        End If
    End Sub

    ''' <summary>
    ''' Checks the protect panel: at most eight boxes may be checked, and at least one visible row
    ''' must stay unchecked. Hidden rows count as neither. Both messages can appear for one click,
    ''' and either failure returns False.
    ''' </summary>
    Private Function ValidateProtection() As Boolean
        Dim bUnprotected As Boolean = False
        Dim bValid As Boolean
        Dim iProtected As Short = 0
        Dim i As Short
        For i = 1 To 15
            If arrChkPlayer(i).CheckState = CheckState.Checked Then
                iProtected = iProtected + 1
            ElseIf arrChkPlayer(i).CheckState = CheckState.Unchecked And arrChkPlayer(i).Visible Then
                bUnprotected = True
            End If
        Next

        If iProtected <= 8 Then
            bValid = True
        Else
            MsgBox("You can only protect up to eight players", MsgBoxStyle.OkOnly)
            bValid = False
        End If

        If Not bUnprotected Then
            MsgBox("You must leave at least one player unprotected!", MsgBoxStyle.OkOnly)
            bValid = False
        End If

        Return bValid
    End Function

    'PURPOSE: Event for 'AI Pick' button to let the AI make the pick
    Private Sub butCPUPick_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butCPUPick.Click
        CPUPick()
    End Sub

    'PURPOSE: Event for 'AI Finish Draft' button to end the draft and have the AI choose the best player left on the board each pick
    Private Sub butCPUFinish_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butCPUFinish.Click
        ' Both isCPU entries become False, so Timer1_Tick treats every remaining pick as
        ' automatic. The timer then keeps itself running through MakePick, NextPick and
        ' SetPickButtons.
        bCPUFinish = True
        txtCPUFinish.Text = "Yes"
        butCPUFinish.Enabled = False
        Dim i As Integer
        For i = 1 To 2
            isCPU(i) = False
        Next
        butCPUPick.Enabled = False
        Timer1.Enabled = True
    End Sub

    'PURPOSE: Event for 'Select Player - Keep' button to select a player to keep from the player card
    Private Sub butSelectPlayer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butSelectPlayer.Click
        ' Uses the player ID stored by the last grid click; if none was chosen, MakePick only
        ' advances to the next pick. The timer is restarted so an automatic pick can follow.
        MakePick(True)
        Timer1.Enabled = True
    End Sub

    'PURPOSE: Event for 'Select Player - Cut' button to select a player to cut from the player card
    Private Sub butCutPlayer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butCutPlayer.Click
        ' Cutting still takes the player from his old team and passes any pick he carries to the
        ' drafting team; only the player himself is released.
        MakePick(False)
        Timer1.Enabled = True
    End Sub

    'PURPOSE: Event for timer tick to deal with buttons once the draft begins
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The index maps the team on the clock to its isCPU entry by team ID. With 30 teams and
        ' two drafting, IDs 29 and 30 give entries 1 and 2, which assumes the expansion teams hold
        ' the highest IDs. A False entry picks at once; MakePick then reaches SetPickButtons,
        ' which turns the timer back on.
        If Not isCPU(DraftingOrder(CurrentPick) - League.NumTeams + NumDraftingTeams) Then
            Timer1.Enabled = False
            CPUPick()
        Else
            ' The team on the clock waits for the user, so the auto-finish state is cleared and
            ' the AI Finish button is offered again.
            bCPUFinish = False
            txtIsDraftGoing.Text = "Yes"
            txtCPUFinish.Text = "No"
            butCPUFinish.Enabled = True
            Timer1.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Chooses a player from the rows currently in the grid, then keeps or cuts him through
    ''' MakePick. For each position it finds the available player with the most credits. The round
    ''' then limits which positions count before the best of those is taken.
    ''' </summary>
    Private Sub CPUPick()
        Dim bAllPositions As Boolean
        Dim iPick As Short
        Dim iBest As Integer
        Dim BestCredits() As Integer
        Dim i As Short
        Dim PosCount() As Short
        Dim BestPID(5) As Short
        PosCount = New Short(5) {}
        BestCredits = New Integer(5) {}

        iPick = 0
        For i = 1 To 5
            BestCredits(i) = 0
            BestPID(i) = 0
            PosCount(i) = 0
        Next

        Dim iPos As Short = 1
        ' On ties the first grid row wins. A position with no row above zero credits keeps
        ' BestCredits at 0 and is never chosen.
        For iPos = 1 To 5
            For i = 0 To DraftGrid.RowCount - 1
                If DraftGrid(21, i).Value = iPos And DraftGrid(23, i).Value > BestCredits(iPos) Then
                    BestCredits(iPos) = CInt(DraftGrid(23, i).Value)
                    BestPID(iPos) = CShort(DraftGrid(22, i).Value)
                End If
            Next
        Next

        ' True only when every position still has a candidate with credits above zero. The
        ' positions-needed rule in rounds 2 to 5 and the two-per-position cap in rounds 7 to 10
        ' apply only then, so a pick always finds a player.
        bAllPositions = True
        For i = 1 To 5
            If BestCredits(i) = 0 Then
                bAllPositions = False
            End If
        Next

        ' Round 1, round 6, every round from 11 on, and any round where some position has no
        ' candidate all take the best available player regardless of position.
        If CurrentRound = 1 Then
            iBest = 0
            For i = 1 To 5
                If BestCredits(i) > iBest Then
                    iBest = BestCredits(i)
                    iPick = BestPID(i)
                End If
            Next
        ElseIf CurrentRound > 1 And CurrentRound < 6 And bAllPositions Then
            iBest = 0
            ' A player the drafting team has kept carries its TeamID, while myBoard(i).Team still
            ' names the team that exposed him.
            For i = 1 To NumOnBoard
                ' Positions the team has already filled from the board are zeroed, so in rounds 2
                ' to 5 it takes the best player at a position it still lacks.
                If PlayerList.Item(myBoard(i).PID).TeamID = DraftingOrder(CurrentPick) Then
                    If myBoard(i).PositionNumber = 1 Then
                        BestCredits(1) = 0
                    ElseIf myBoard(i).PositionNumber = 2 Then
                        BestCredits(2) = 0
                    ElseIf myBoard(i).PositionNumber = 3 Then
                        BestCredits(3) = 0
                    ElseIf myBoard(i).PositionNumber = 4 Then
                        BestCredits(4) = 0
                    ElseIf myBoard(i).PositionNumber = 5 Then
                        BestCredits(5) = 0
                    End If
                End If
            Next
            For i = 1 To 5
                If BestCredits(i) > iBest Then
                    iBest = BestCredits(i)
                    iPick = BestPID(i)
                End If
            Next
        ElseIf CurrentRound = 6 Then
            iBest = 0
            For i = 1 To 5
                If BestCredits(i) > iBest Then
                    iBest = BestCredits(i)
                    iPick = BestPID(i)
                End If
            Next
        ElseIf CurrentRound > 6 And CurrentRound < 11 And bAllPositions Then
            iBest = 0
            For i = 1 To NumOnBoard
                ' Counts the board players the team on the clock has kept, per position; a
                ' position with exactly two is excluded in rounds 7 to 10.
                If PlayerList.Item(myBoard(i).PID).TeamID = DraftingOrder(CurrentPick) Then
                    If myBoard(i).PositionNumber = 1 Then
                        PosCount(1) = PosCount(1) + 1
                    ElseIf myBoard(i).PositionNumber = 2 Then
                        PosCount(2) = PosCount(2) + 1
                    ElseIf myBoard(i).PositionNumber = 3 Then
                        PosCount(3) = PosCount(3) + 1
                    ElseIf myBoard(i).PositionNumber = 4 Then
                        PosCount(4) = PosCount(4) + 1
                    ElseIf myBoard(i).PositionNumber = 5 Then
                        PosCount(5) = PosCount(5) + 1
                    End If
                End If
            Next
            If PosCount(1) = 2 Then
                BestCredits(1) = 0
            End If
            If PosCount(2) = 2 Then
                BestCredits(2) = 0
            End If
            If PosCount(3) = 2 Then
                BestCredits(3) = 0
            End If
            If PosCount(4) = 2 Then
                BestCredits(4) = 0
            End If
            If PosCount(5) = 2 Then
                BestCredits(5) = 0
            End If
            For i = 1 To 5
                If BestCredits(i) > iBest Then
                    iBest = BestCredits(i)
                    iPick = BestPID(i)
                End If
            Next
        Else
            iBest = 0
            For i = 1 To 5
                If BestCredits(i) > iBest Then
                    iBest = BestCredits(i)
                    iPick = BestPID(i)
                End If
            Next
        End If

        ' The choice reaches MakePick through txtSelectedPlayer, the same box that a grid click
        ' fills.
        txtSelectedPlayer.Text = CStr(iPick)

        For i = 1 To NumOnBoard
            If myBoard(i).PID = CDbl(txtSelectedPlayer.Text) Then
                ' A player carrying a pick is cut unless he has 1085 credits or more, so the team
                ' gains the pick without his contract. Any other player under 630 credits is cut,
                ' and the rest are kept. For example, 900 credits with a pick is cut, while 900
                ' credits without one is kept.
                If myBoard(i).GetPick And myBoard(i).Credits < 1085 Then
                    MakePick(False)
                ElseIf myBoard(i).Credits < 630 Then
                    MakePick(False)
                Else
                    MakePick(True)
                End If
                ' Setting i to NumOnBoard ends the loop after the one match.
                i = NumOnBoard
            End If
        Next
    End Sub

    ''' <summary>
    ''' Applies the pick stored in txtSelectedPlayer for the team on the clock. With a player ID, it
    ''' takes him off his old team and either adds him to the drafting team (bKeep) or releases him;
    ''' with 0, the team passes. Either way the pick counter advances, then NextPick and
    ''' RefreshBoard update the round, the rosters and the board.
    ''' </summary>
    Private Sub MakePick(ByVal bKeep As Boolean)
        Dim bDone As Boolean
        Dim iJersey As Integer

        If Not bCPUFinish Then
            PlayNonLoopSound(True, "\audio\interface\beep.wav")
        End If

        ' A stored ID of 0 means no player is selected, and the team passes.
        If CDbl(txtSelectedPlayer.Text) <> 0 Then
            If Not bDone Then
                Dim bJerseyOK As Boolean
                Dim i, j, k, iOldTeam As Short
                For i = 1 To NumOnBoard
                    If myBoard(i).PID = CDbl(txtSelectedPlayer.Text) Then
                        labLastPick.Text = myBoard(i).FirstName & " " & myBoard(i).LastName & " (" & TeamList.Item(myBoard(i).Team).GetTeamAbbrev() & ")"
                        iOldTeam = myBoard(i).Team
                        ' Setting Available to False removes him from the next grid rebuild.
                        myBoard(i).Available = False

                        ' Any of the old team's 15 depth chart slots holding him are set to 0.
                        For j = 1 To 15
                            If TeamList.Item(myBoard(i).Team).GetDepthChart(j) = myBoard(i).PID Then
                                TeamList.Item(myBoard(i).Team).SetDepthChart(0, j)
                            End If
                        Next

                        ' His roster slot among 20 is closed by shifting later IDs down one and
                        ' zeroing slot 20. This keeps filled slots contiguous from 1, so loops up
                        ' to NumPlayers still work. NumInactive also falls if he was inactive, and
                        ' setting j to 20 stops the search.
                        For j = 1 To 20
                            If TeamList.Item(myBoard(i).Team).GetCurrentPlayers(j) = myBoard(i).PID Then
                                TeamList.Item(myBoard(i).Team).NumPlayers = TeamList.Item(myBoard(i).Team).NumPlayers - 1
                                If PlayerList.Item(TeamList.Item(myBoard(i).Team).GetCurrentPlayers(j)).Inactive Then
                                    TeamList.Item(myBoard(i).Team).NumInactive = TeamList.Item(myBoard(i).Team).NumInactive - 1
                                End If
                                For k = j To 19
                                    TeamList.Item(myBoard(i).Team).SetCurrentPlayers(TeamList.Item(myBoard(i).Team).GetCurrentPlayers(CShort(k + 1)), k)
                                Next
                                TeamList.Item(myBoard(i).Team).SetCurrentPlayers(0, 20)
                                j = 20
                            End If
                        Next

                        ' Clears him from every cell of the old team's 5 by 26 substitution
                        ' matrix.
                        For j = 1 To 5
                            For k = 1 To 26
                                If TeamList.Item(myBoard(i).Team).GetSubMatrix(j, k) = myBoard(i).PID Then
                                    TeamList.Item(myBoard(i).Team).SetSubMatrix(0, j, k)
                                End If
                            Next
                        Next

                        ' His year-1 salary leaves the old team's payroll, and CapStatus is
                        ' recomputed as cap minus salary, so room under the cap is positive.
                        TeamList.Item(myBoard(i).Team).TeamSalary = TeamList.Item(myBoard(i).Team).TeamSalary - PlayerList.Item(myBoard(i).PID).GetContractYear(1)
                        TeamList.Item(myBoard(i).Team).CapStatus = League.SalaryCap - TeamList.Item(myBoard(i).Team).TeamSalary

                        ' A kept player goes into the first empty roster slot of the drafting
                        ' team, whose player count, payroll and cap room change by his year-1
                        ' salary.
                        If bKeep Then
                            PlayerList.Item(myBoard(i).PID).TeamID = DraftingOrder(CurrentPick)
                            For j = 1 To 20
                                If TeamList.Item(DraftingOrder(CurrentPick)).GetCurrentPlayers(j) = 0 Then
                                    TeamList.Item(DraftingOrder(CurrentPick)).SetCurrentPlayers(myBoard(i).PID, j)
                                    j = 20
                                End If
                            Next
                            TeamList.Item(DraftingOrder(CurrentPick)).NumPlayers = TeamList.Item(DraftingOrder(CurrentPick)).NumPlayers + 1
                            TeamList.Item(DraftingOrder(CurrentPick)).TeamSalary = TeamList.Item(DraftingOrder(CurrentPick)).TeamSalary + PlayerList.Item(myBoard(i).PID).GetContractYear(1)
                            TeamList.Item(DraftingOrder(CurrentPick)).CapStatus = League.SalaryCap - TeamList.Item(DraftingOrder(CurrentPick)).TeamSalary
                        Else
                            ' A cut player becomes a free agent: team 0, all seven contract and
                            ' option years zeroed, no Bird years and no last team.
                            PlayerList.Item(myBoard(i).PID).TeamID = 0
                            For j = 1 To 7
                                PlayerList.Item(myBoard(i).PID).SetContractYear(0, j)
                                PlayerList.Item(myBoard(i).PID).SetOptionType(0, j)
                            Next
                            PlayerList.Item(myBoard(i).PID).BirdYears = 0
                            PlayerList.Item(myBoard(i).PID).LastTeamID = 0
                        End If

                        ' The drafting team becomes holder of the old team's slot-2 pick, whether
                        ' the player was kept or cut.
                        If myBoard(i).GetPick Then
                            TeamList.Item(myBoard(i).Team).SetDraftPicks(DraftingOrder(CurrentPick), 2)
                        End If

                        ' Every other board entry from the same old team is made unavailable, so
                        ' each exposing team loses at most one player in the draft.
                        For j = 1 To NumOnBoard
                            If myBoard(j).Team = iOldTeam Then
                                myBoard(j).Available = False
                            End If
                        Next

                        ' The player keeps his number if JerseyCheck accepts it for the drafting
                        ' team. Otherwise random numbers are drawn by position until one passes: 1
                        ' to 25 for positions 1 and 2, 15 to 44 for 3, 30 to 54 for 4, and 40 to
                        ' 54 for 5.
                        bJerseyOK = JerseyCheck(DraftingOrder(CurrentPick), myBoard(i).JerseyNum)
                        If bJerseyOK Then
                            iJersey = myBoard(i).JerseyNum
                        End If
                        Do While Not bJerseyOK
                            If myBoard(i).PositionNumber = 1 Then
                                iJersey = CInt(Int(25 * Rnd()) + 1)
                            ElseIf myBoard(i).PositionNumber = 2 Then
                                iJersey = CInt(Int(25 * Rnd()) + 1)
                            ElseIf myBoard(i).PositionNumber = 3 Then
                                iJersey = CInt(Int(30 * Rnd()) + 15)
                            ElseIf myBoard(i).PositionNumber = 4 Then
                                iJersey = CInt(Int(25 * Rnd()) + 30)
                            ElseIf myBoard(i).PositionNumber = 5 Then
                                iJersey = CInt(Int(15 * Rnd()) + 40)
                            End If
                            bJerseyOK = JerseyCheck(DraftingOrder(CurrentPick), CShort(iJersey))
                        Loop
                        PlayerList.Item(myBoard(i).PID).JerseyNum = CShort(iJersey)

                        ' Ends the board search after the first match.
                        i = NumOnBoard
                    End If
                Next
            End If

            ' The pick advances before NextPick, which wraps it and the round; RefreshBoard comes
            ' after, so its DraftingOrder lookup sees a valid index. The text boxes are reset so
            ' the next pick starts with nothing selected.
            CurrentPick = CurrentPick + 1
            txtSelectedPlayer.Text = CStr(0)
            txtLastColumn.Text = CStr(0)
            NextPick()
            RefreshBoard()
        Else
            ' Passing still uses up the pick, in the same order of steps.
            CurrentPick = CurrentPick + 1
            txtSelectedPlayer.Text = CStr(0)
            txtLastColumn.Text = CStr(0)
            NextPick()
            RefreshBoard()
        End If
    End Sub

    ''' <summary>
    ''' Moves to the next round once every drafting team has picked. After the last round it
    ''' disables the grid and the pick buttons, stops auto-finish and enables butDraftControl, which
    ''' by then reads Exit Draft.
    ''' </summary>
    Private Sub NextPick()
        If CurrentPick > NumDraftingTeams Then
            CurrentPick = 1
            CurrentRound = CurrentRound + 1
            If CurrentRound > NumRounds Then
                DraftGrid.Enabled = False
                butSelectPlayer.Enabled = False
                butCutPlayer.Enabled = False
                butCPUPick.Enabled = False
                butCPUFinish.Enabled = False
                If txtCPUFinish.Text = "Yes" Then
                    txtCPUFinish.Text = "No"
                    Timer1.Enabled = False
                End If
                txtIsDraftGoing.Text = "No"
                butDraftControl.Enabled = True
            End If
        End If

        ' Rewrites the expansion rosters shown beside the board, up to 15 rows each, and hides the
        ' unused labels.
        If CurrentRound <= NumRounds Then
            Dim i As Short
            For i = 1 To TeamList.Item(ExpansionTeams(1)).NumPlayers
                arrLabPlayer1t(i).Visible = True
                arrLabPlayer1t(i).Text = CStr(i) & ". " & ConvertPosition(PlayerList.Item(TeamList.Item(ExpansionTeams(1)).GetCurrentPlayers(i)).Position) & " " & PlayerList.Item(TeamList.Item(ExpansionTeams(1)).GetCurrentPlayers(i)).GetFirstName() & " " & PlayerList.Item(TeamList.Item(ExpansionTeams(1)).GetCurrentPlayers(i)).GetLastName()
            Next
            For i = TeamList.Item(ExpansionTeams(1)).NumPlayers + 1 To 15
                arrLabPlayer1t(i).Visible = False
            Next

            If ExpansionTeams(2) > 0 Then
                For i = 1 To TeamList.Item(ExpansionTeams(2)).NumPlayers
                    arrLabPlayer2t(i).Visible = True
                    arrLabPlayer2t(i).Text = CStr(i) & ". " & ConvertPosition(PlayerList.Item(TeamList.Item(ExpansionTeams(2)).GetCurrentPlayers(i)).Position) & " " & PlayerList.Item(TeamList.Item(ExpansionTeams(2)).GetCurrentPlayers(i)).GetFirstName() & " " & PlayerList.Item(TeamList.Item(ExpansionTeams(2)).GetCurrentPlayers(i)).GetLastName()
                Next
                For i = TeamList.Item(ExpansionTeams(2)).NumPlayers + 1 To 15
                    arrLabPlayer2t(i).Visible = False
                Next
            End If
        End If

        ' Buttons are set and the timer restarted only while the draft runs, so once it ends the
        ' automatic chain stops here.
        If txtIsDraftGoing.Text = "Yes" Then
            SetPickButtons()
        End If
    End Sub

    ''' <summary>
    ''' Sets the buttons for the team now on the clock and restarts Timer1, whose next tick either
    ''' picks automatically or stops to wait. It uses the same index mapping as Timer1_Tick. A False
    ''' isCPU entry leaves only AI Pick enabled, or nothing during auto-finish; a True entry enables
    ''' Select, Cut and AI Pick.
    ''' </summary>
    Private Sub SetPickButtons()
        If Not isCPU(DraftingOrder(CurrentPick) - League.NumTeams + NumDraftingTeams) And txtCPUFinish.Text = "No" Then
            butSelectPlayer.Enabled = False
            butCutPlayer.Enabled = False
            butCPUPick.Enabled = True
        ElseIf Not isCPU(DraftingOrder(CurrentPick) - League.NumTeams + NumDraftingTeams) And txtCPUFinish.Text = "Yes" Then
            butSelectPlayer.Enabled = False
            butCutPlayer.Enabled = False
            butCPUPick.Enabled = False
        Else
            butSelectPlayer.Enabled = True
            butCutPlayer.Enabled = True
            butCPUPick.Enabled = True
        End If

        ' After the last round, all pick buttons stay off whatever the entry says.
        If CurrentRound > NumRounds Then
            butCPUPick.Enabled = False
            butSelectPlayer.Enabled = False
            butCutPlayer.Enabled = False
        End If

        Timer1.Enabled = True
    End Sub

    Private Sub DraftGrid_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DraftGrid.CellClick
        ' Header clicks have RowIndex -1 and are ignored; a row click stores that row's player ID
        ' from column 22 for MakePick.
        If e.RowIndex > -1 Then
            txtSelectedPlayer.Text = CStr(DraftGrid(22, e.RowIndex).Value)
        End If
    End Sub

    'PURPOSE: Event for 'Start Draft' button to begin the draft
    Private Sub butDraftControl_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butDraftControl.Click
        ' The caption itself is the state, so renaming either caption breaks this check. Start
        ' Draft enables the pick buttons, relabels this button Exit Draft and disables it until
        ' NextPick ends the draft; the timer then handles the first pick.
        If butDraftControl.Text = "Start Draft" Then
            butCPUPick.Enabled = True
            butCPUFinish.Enabled = True
            butSelectPlayer.Enabled = True
            butCutPlayer.Enabled = True
            butDraftControl.Text = "Exit Draft"
            butDraftControl.Enabled = False
            txtIsDraftGoing.Text = "Yes"
            Timer1.Enabled = True
        ElseIf butDraftControl.Text = "Exit Draft" Then
            Me.Close()
        End If
    End Sub

    'PURPOSE: Double clicking on a row in the DraftGrid to view a player card
    Private Sub DraftGrid_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DraftGrid.CellDoubleClick
        If e.RowIndex > -1 Then
            PlayNonLoopSound(True, "\audio\interface\beep.wav")
            ' Copies the grid's current row order into the shared PlayerOrder array, first cleared
            ' over 1800 slots, so the player card can step through board players. iRow is the
            ' clicked row counted from 1.
            If DraftGrid(22, e.RowIndex).Value > 0 Then
                Dim i As Short
                For i = 1 To 1800
                    PlayerOrder(i) = 0
                Next
                Dim iRow As Short
                For i = 0 To DraftGrid.RowCount - 1
                    PlayerOrder(i + 1) = CShort(DraftGrid(22, i).Value)
                Next
                iRow = CShort(e.RowIndex + 1)
                My.Forms.frmPlayerCard.txtPID.Text = CStr(DraftGrid(22, e.RowIndex).Value)
                My.Forms.frmPlayerCard.Visible = False
                My.Forms.frmPlayerCard.FormatCard()
                My.Forms.frmPlayerCard.ShowCard(iRow, True)
            End If
        End If
    End Sub

End Class
