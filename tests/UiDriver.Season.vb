Option Strict Off
Option Explicit On

' Steps for a season: league creation with its options, a human manager, and the screens
' a manager opens from the top bar and the calendar.
Partial Public Class UiDriver

    ' A new league made through the three creation steps, with the options the first step offers:
    ' the number of teams (one of the sizes the list offers), the New Roster source (fictional
    ' players), the post-draft start, and a human manager ("First Last", GM of team iTeam) added
    ' in step 3. Ends at frmLoadLeague.
    Public Sub CreateLeague(ByVal sTeams As String, Optional ByVal bNewRoster As Boolean = False, Optional ByVal bPostDraft As Boolean = False, Optional ByVal sManager As String = "", Optional ByVal iTeam As Short = 1)
        Dim F = TORMETIX.My.MyProject.Forms
        StartDemo()
        LeaveLeague()
        If IO.Directory.Exists(IO.Path.Combine(My.Application.Info.DirectoryPath, "saves")) Then IO.Directory.Delete(IO.Path.Combine(My.Application.Info.DirectoryPath, "saves"), True)
        IO.Directory.CreateDirectory(IO.Path.Combine(My.Application.Info.DirectoryPath, "saves"))
        Press(F.frmMainMenu.butCreateNew)
        WaitFor(Function() F.frmCreate.Visible)
        F.frmCreate.cmbNumTeams.SelectedItem = sTeams
        If bNewRoster Then F.frmCreate.chkNewRoster.Checked = True
        If bPostDraft Then F.frmCreate.chkPostDraft.Checked = True
        Press(F.frmCreate.butNext)
        WaitFor(Function() F.frmCreate2.Visible)
        Press(F.frmCreate2.butNext)
        WaitFor(Function() F.frmCreate3.Visible)
        If sManager <> "" Then
            Press(F.frmCreate3.butSave)
            F.frmCreate3.txtFirstName.Text = sManager.Split(" "c)(0)
            F.frmCreate3.txtLastName.Text = sManager.Split(" "c)(1)
            F.frmCreate3.cmbTeams.SelectedValue = iTeam
            Press(F.frmCreate3.butAccept)
        End If
        Press(F.frmCreate3.butNext)
        WaitFor(Function() F.frmLoadLeague.Visible, 600)
    End Sub

    ' Back to the main menu from a league another step left open: frmLoadLeague is continued, and
    ' the top bar's main-menu button closes the league.
    Public Sub LeaveLeague()
        Dim F = TORMETIX.My.MyProject.Forms
        If F.frmLoadLeague.Visible Then LoadUser()
        If Not F.frmTopBar.butStaff.Visible Then Exit Sub
        Press(F.frmTopBar.butMain)
        WaitFor(Function() F.frmExitLeague.Visible)
        Press(F.frmExitLeague.butContinue)
        WaitFor(Function() F.frmMainMenu.Visible)
    End Sub

    ' A new 30-team league (post-draft start, day 107) with the human GM sManager of team 1, entered as him;
    ' ends in his office.
    Public Sub ManagerLeague(Optional ByVal sManager As String = "Pat Season")
        CreateLeague("30", False, True, sManager, 1)
        LoadUser(sManager)
    End Sub

    ' The top bar's Staff button: the staff screen of the loaded team.
    Public Sub OpenStaff()
        Dim F = TORMETIX.My.MyProject.Forms
        Press(F.frmTopBar.butStaff)
        WaitFor(Function() F.frmStaff.Visible)
    End Sub

    ' A pre-draft league with the human GM sManager of team 1, entered as him and brought to the first
    ' day of off-season free agency: the free-agent list the college draft's end makes (frmCollegeDraft
    ' BuildFreeAgentList, as its finish runs it), then the calendar's arrival on day 27 (its demands and interest).
    ' Ends with the top bar's action button open on frmFreeAgentsOffseason.
    Public Sub FreeAgencyLeague(Optional ByVal sManager As String = "Pat Season")
        Dim F = TORMETIX.My.MyProject.Forms
        CreateLeague("30", False, False, sManager, 1)
        LoadUser(sManager)
        TORMETIX.modGlobal.League.GameDate = 26
        GetType(TORMETIX.frmCollegeDraft).GetMethod("BuildFreeAgentList", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(F.frmCollegeDraft, Nothing)
        TORMETIX.modGlobal.AdvanceDate(1)
        Press(F.frmTopBar.butAction)
        WaitFor(Function() F.frmFreeAgentsOffseason.Visible)
    End Sub

    ' A played season as the game engines leave it: every rostered player of the pro league (teams 1 to
    ' NumTeams) and of the development league (33 to 48) has his season line (games, starts, minutes,
    ' shots, points, rebounds, assists, steals, blocks, turnovers, defence, per-game averages) in the
    ' league's stats list, from his ratings; each team has its record and win percentage.
    Public Shared Sub PlaySeasonStats()
        Dim League = TORMETIX.modGlobal.League
        For t As Short = 1 To 48
            If t > League.NumTeams And t < 33 Then Continue For
            Dim oTeam = TORMETIX.modGlobal.TeamList.Item(t)
            oTeam.Wins = 20 + (t * 7) Mod 43
            oTeam.Losses = 82 - oTeam.Wins
            oTeam.WinPct = (oTeam.Wins / (oTeam.Wins + oTeam.Losses)) * 1000
            For j As Short = 1 To oTeam.NumPlayers
                Dim iPlayer As Short = oTeam.GetCurrentPlayers(j)
                Dim oPlayer = TORMETIX.modGlobal.PlayerList.Item(iPlayer)
                Dim oLine = If(t <= 32, TORMETIX.modGlobal.CurrentStatsList.Item(iPlayer), TORMETIX.modGlobal.DLeagueStatsList.Item(iPlayer))
                With oLine
                    .G = 82
                    .GS = If(j <= 5, 82, 0)
                    .Minutes = 82 * (36 - j * 2)
                    .FGA = 82 * (6 + oPlayer.GetScoring(1) \ 8)
                    .FGM = .FGA * (40 + oPlayer.GetFGJ(1) \ 10) \ 100
                    .FTA = 82 * 3
                    .FTM = .FTA * (60 + oPlayer.GetFT(1) \ 5) \ 100
                    .Points = .FGM * 2 + .FTM
                    .Assists = 82 * (1 + oPlayer.GetPassing(1) \ 15)
                    .ORebs = 82 * (oPlayer.GetOReb(1) \ 30)
                    .DRebs = 82 * (1 + oPlayer.GetDReb(1) \ 15)
                    .Steals = 41 * (1 + oPlayer.GetSteal(1) \ 30)
                    .Blocks = 41 * (oPlayer.GetBlock(1) \ 25)
                    .Turnovers = 82 * 2
                    .ShotsFaced = 600
                    .PointsAllowed = 500 + j * 10
                    .TOForced = 40 + oPlayer.GetDefender(1)
                    .MPG = .Minutes / .G
                    .PPG = .Points / .G
                    .APG = .Assists / .G
                    .ORPG = .ORebs / .G
                    .dRPG = .DRebs / .G
                    .RPG = (.ORebs + .DRebs) / .G
                    .SPG = .Steals / .G
                    .BPG = .Blocks / .G
                    .TOPG = .Turnovers / .G
                End With
            Next
        Next
    End Sub

    ' A click on a grid's row (the cell-click handlers read the row from the event).
    Public Sub ClickRow(ByVal oGrid As DataGridView, ByVal iRow As Integer)
        GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(oGrid, New Object() {New DataGridViewCellEventArgs(0, iRow)})
        Application.DoEvents()
    End Sub

    ' The number of rows of a table of the league's working database (saves/working.pbb) that meet sWhere.
    Public Shared Function CountWorkingRows(ByVal sTable As String, ByVal sWhere As String) As Integer
        Dim oDB As DAO.Database = TORMETIX.modGlobal.DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", False, True)
        Dim oRS As DAO.Recordset = oDB.OpenRecordset("SELECT * FROM " & sTable & " WHERE " & sWhere)
        Dim iRows As Integer = 0
        Do Until oRS.EOF
            iRows += 1
            oRS.MoveNext()
        Loop
        oRS.Close()
        oDB.Close()
        Return iRows
    End Function

    ' The players on a team's roster (in the program's player list).
    Public Shared Function RosterCount(ByVal iTeam As Integer) As Integer
        Dim iPlayers As Integer = 0
        For p As Integer = 1 To TORMETIX.modGlobal.PlayerList.Count
            If TORMETIX.modGlobal.PlayerList.Item(p).TeamID = iTeam Then iPlayers += 1
        Next
        Return iPlayers
    End Function

End Class
