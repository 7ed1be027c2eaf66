Option Strict Off
Option Explicit On

' The drafts reached from the top bar's action button: the day-0 fantasy draft of a league created with
' frmCreate2's initial draft (frmOtherDraft), the day-9 college draft (frmCollegeDraft) and the day-108
' D-League draft (frmOtherDraft again), each run by the manager's pick and the computer's.
Public Class DraftTests

    ' The fantasy draft fills every roster with 12 players, round after round in one fixed order (the
    ' order is regular on day 0, not snaked); the manager's player joins his team; every player on a
    ' team ends with a contract and the rest of the pool is left without a team.
    <Fact>
    Public Sub FantasyDraftFillsEveryRosterInOneOrder()
        UiDriver.Run(Sub(oUI)
                         Dim F = TORMETIX.My.MyProject.Forms
                         oUI.CreateDraftLeague(True)
                         Dim League = TORMETIX.modGlobal.League
                         Dim PL = TORMETIX.modGlobal.PlayerList
                         Dim TL = TORMETIX.modGlobal.TeamList
                         Assert.Equal("fantasy draft", F.frmTopBar.butAction.Text)
                         Dim oPool As New List(Of Integer)
                         For p As Integer = 1 To PL.Count
                             If PL.Item(p).TeamID <= 32 Then oPool.Add(PL.Item(p).PlayerID)
                         Next
                         Assert.Empty(oPool.Where(Function(x) PL.Item(x).TeamID > 0))
                         Dim iPicked As Integer = oUI.RunFantasyDraft()

                         ' The ticker holds every pick, "n. CITY - POS NAME - COLLEGE", round after round.
                         Dim oCities As New Dictionary(Of String, Integer)
                         For t As Integer = 1 To League.NumTeams
                             oCities.Add(UCase(TL.Item(t).GetCityName), t)
                         Next
                         Dim oFirst As New List(Of Integer)
                         For r As Integer = 1 To 12
                             Dim oRound As New List(Of Integer)
                             For p As Integer = 1 To League.NumTeams
                                 Dim sLine As String = TORMETIX.modGlobal.TickerList2(League.NumTeams * (r - 1) + p + 1)
                                 Assert.StartsWith((League.NumTeams * (r - 1) + p) & ". ", sLine)
                                 oRound.Add(oCities(sLine.Substring(sLine.IndexOf(" ") + 1, sLine.IndexOf(" - ") - sLine.IndexOf(" ") - 1)))
                             Next
                             If r = 1 Then oFirst = oRound
                             Assert.Equal(oFirst, oRound)
                         Next
                         Assert.Equal(Enumerable.Range(1, League.NumTeams), oFirst.OrderBy(Function(x) x))

                         oUI.Press(F.frmOtherDraft.butDraftControl)
                         oUI.WaitFor(Function() Not F.frmOtherDraft.Visible)
                         For t As Short = 1 To League.NumTeams
                             Dim oRoster = oUI.PlayerIdsOfTeam(t)
                             Assert.Equal(12, oRoster.Count)
                             Assert.Equal(12, CInt(TL.Item(t).NumPlayers))
                             Assert.Equal(oRoster.OrderBy(Function(x) x), Enumerable.Range(1, 12).Select(Function(s) CInt(TL.Item(t).GetCurrentPlayers(s))).OrderBy(Function(x) x))
                             Assert.All(oRoster, Sub(x) Assert.True(PL.Item(x).GetContractYear(1) > 0))
                         Next
                         Assert.Equal(oUI.DraftManagerTeam, PL.Item(iPicked).TeamID)
                         Assert.Equal(12 * League.NumTeams, oPool.Where(Function(x) PL.Item(x).TeamID > 0).Count())
                         Assert.All(oPool.Where(Function(x) PL.Item(x).TeamID > 0), Sub(x) Assert.InRange(CInt(PL.Item(x).TeamID), 1, CInt(League.NumTeams)))
                         Assert.Empty(oUI.DraftOtherLoopFaults)
                     End Sub)
    End Sub

End Class

Public Class DLeagueDraftTests

    ' Day 108's D-League draft, where the fantasy draft leaves a new league: the 16 D-League teams
    ' (33 to 48) draft from the free agents, by the computer, until their rosters hold 15; a drafted
    ' player joins the team with a one-year 35,000 contract; the date then moves to day 133.
    <Fact>
    Public Sub DLeagueDraftFillsTheDLeagueRostersFromTheFreeAgents()
        UiDriver.Run(Sub(oUI)
                         Dim F = TORMETIX.My.MyProject.Forms
                         oUI.CreateDraftLeague(True)
                         oUI.RunFantasyDraft()
                         oUI.Press(F.frmOtherDraft.butDraftControl)
                         oUI.WaitFor(Function() Not F.frmOtherDraft.Visible)
                         Dim League = TORMETIX.modGlobal.League
                         Dim PL = TORMETIX.modGlobal.PlayerList
                         Dim TL = TORMETIX.modGlobal.TeamList
                         Assert.Equal(108, CInt(League.GameDate))
                         Assert.Equal("d-league draft", F.frmTopBar.butAction.Text)
                         Dim oBefore As New Dictionary(Of Integer, List(Of Integer))
                         For t As Integer = 33 To 48
                             oBefore(t) = oUI.PlayerIdsOfTeam(t)
                         Next
                         Dim oFree As New List(Of Integer)
                         For i As Integer = 1 To TORMETIX.modGlobal.FAList.Count
                             oFree.Add(TORMETIX.modGlobal.FAList.Item(i).PlayerID)
                         Next
                         oUI.Press(F.frmTopBar.butAction)
                         oUI.WaitFor(Function() F.frmOtherDraft.Visible)
                         Dim D = F.frmOtherDraft
                         oUI.Press(D.butDraftControl)
                         oUI.Press(D.butCPUPick)
                         oUI.Press(D.butCPUFinish)
                         Assert.Equal("No", D.txtIsDraftGoing.Text)
                         oUI.Press(D.butDraftControl)
                         oUI.WaitFor(Function() Not D.Visible)

                         Assert.Equal(133, CInt(League.GameDate))
                         For t As Integer = 33 To 48
                             Dim oRoster = oUI.PlayerIdsOfTeam(t)
                             Assert.Equal(Math.Min(15, oBefore(t).Count + 10), oRoster.Count)
                             Assert.Equal(oRoster.Count, CInt(TL.Item(t).NumPlayers))
                             Dim oTeam = TL.Item(t)
                             Assert.Equal(oRoster.OrderBy(Function(x) x), Enumerable.Range(1, oTeam.NumPlayers).Select(Function(s) CInt(oTeam.GetCurrentPlayers(s))).OrderBy(Function(x) x))
                             For Each x As Integer In oRoster.Except(oBefore(t))
                                 Assert.Contains(x, oFree)
                                 Assert.Equal(35000, PL.Item(x).GetContractYear(1))
                                 Assert.Equal(1, CInt(PL.Item(x).ContractYears))
                             Next
                         Next
                         Assert.Empty(oUI.DraftOtherLoopFaults)
                     End Sub)
    End Sub

End Class

Public Class CollegeDraftTests

    ' Day 9's college draft: a CPU pick, a skip to the manager's pick, the manager's pick from the war
    ' room, the computer finishing the two rounds, then Exit Draft. Every prospect (team 500) is drafted
    ' or released; each drafted rookie is on the roster of the team that picked him, with a Draft row in
    ' the league's file; the date moves on two days.
    <Fact>
    Public Sub CollegeDraftPutsTheRookiesOnThePickingTeams()
        UiDriver.Run(Sub(oUI)
                         Dim F = TORMETIX.My.MyProject.Forms
                         oUI.CreateDraftLeague(False)
                         oUI.AdvanceToDraftDay(9)
                         Dim League = TORMETIX.modGlobal.League
                         Dim PL = TORMETIX.modGlobal.PlayerList
                         Dim TL = TORMETIX.modGlobal.TeamList
                         Dim oPool = oUI.PlayerIdsOfTeam(500)
                         Assert.True(oPool.Count >= 2 * League.NumTeams)
                         Assert.Equal("start draft", F.frmTopBar.butAction.Text)
                         oUI.Press(F.frmTopBar.butAction)
                         oUI.WaitFor(Function() F.frmCollegeDraft.Visible)
                         Dim D = F.frmCollegeDraft
                         oUI.Press(D.butDraftControl)
                         ' The team on the clock has no logo file: its pick's show still reaches the rookie's card.
                         TL.Item(Enumerable.Range(1, League.NumTeams).First(Function(t) UCase(TL.Item(t).GetTeamAbbrev) = D.labCurrentTeam.Text)).SetLogoPath("nologo.gif")
                         oUI.Press(D.butCPUPick)
                         Assert.Equal("Pick #2", D.labCurrentPick.Text)
                         oUI.WaitFor(Function() D.fraCard.Visible, 30)
                         oUI.Press(D.butSkipPick)
                         Assert.Equal(UCase(TL.Item(oUI.DraftManagerTeam).GetTeamAbbrev), D.labCurrentTeam.Text)
                         oUI.Press(D.butWarRoom)
                         Assert.True(D.fraWarRoom.Visible)
                         ' The war room's position boxes filter the list: without PG no PG is listed.
                         Dim oPG As CheckBox = D.fraWarRoom.Controls.Find("chkPosition1", True).First()
                         oUI.Press(oPG)
                         Assert.False(oPG.Checked)
                         Assert.DoesNotContain("PG", Enumerable.Range(0, D.DraftGrid.RowCount).Select(Function(r) CStr(D.DraftGrid.Item(0, r).Value)))
                         oUI.Press(oPG)
                         Assert.Contains("PG", Enumerable.Range(0, D.DraftGrid.RowCount).Select(Function(r) CStr(D.DraftGrid.Item(0, r).Value)))
                         oUI.ClickDraftGridCell(D.DraftGrid, 1, 0)
                         Dim iPicked As Integer = CInt(D.DraftGrid.Item(13, 0).Value)
                         oUI.Press(D.butSelectPlayer)
                         Assert.False(D.fraWarRoom.Visible)
                         oUI.Press(D.butCPUFinish)
                         Assert.True(D.butDraftControl.Enabled)
                         oUI.Press(D.butDraftControl)
                         oUI.WaitFor(Function() Not D.Visible)

                         Assert.Equal(11, CInt(League.GameDate))
                         Assert.Empty(oUI.PlayerIdsOfTeam(500))
                         Dim oDrafted = oPool.Where(Function(x) PL.Item(x).DraftYear = League.SeasonID).ToList()
                         Assert.Equal(2 * League.NumTeams, oDrafted.Count)
                         Assert.All(oPool.Except(oDrafted), Sub(x) Assert.Equal(0, CInt(PL.Item(x).TeamID)))
                         Assert.Equal(oUI.DraftManagerTeam, PL.Item(iPicked).TeamID)
                         Assert.Contains(iPicked, oDrafted)
                         Dim oRows = oUI.DraftWorkingRows("SELECT * FROM Draft WHERE SeasonID = " & League.SeasonID)
                         Assert.Equal(2 * League.NumTeams, oRows.Count)
                         For Each x As Integer In oDrafted
                             Dim oPlayer = PL.Item(x)
                             Dim oTeam = TL.Item(oPlayer.TeamID)
                             Assert.Contains(CShort(x), Enumerable.Range(1, oTeam.NumPlayers).Select(Function(s) oTeam.GetCurrentPlayers(s)))
                             Assert.Single(oRows.Where(Function(r) CInt(r("PlayerID")) = oPlayer.UniqueID AndAlso CInt(r("TeamID")) = oPlayer.TeamID AndAlso CInt(r("Round")) = oPlayer.DraftRound AndAlso CInt(r("Pick")) = oPlayer.DraftPick))
                         Next
                         ' The manager's scouting after the draft leaves out the foreign free agents his country rule
                         ' hides (fewer than five years in): their ratings in his file are all 0.
                         Dim oForeign = Enumerable.Range(1, PL.Count).Where(Function(p) PL.Item(p).TeamID = 0 And PL.Item(p).Country > 1 And PL.Item(p).GetExperience(1) < 5).Select(Function(p) CInt(PL.Item(p).PlayerID)).ToList()
                         Dim oScouted = UiDriver.ReadRows(UiDriver.SavesFile("Test_Manager.coa"), "SELECT * FROM Ratings", "PlayerID", "Scoring", "Passing").Where(Function(r) oForeign.Contains(CInt(r("PlayerID")))).ToList()
                         Assert.NotEmpty(oForeign)
                         Assert.Equal(oForeign.Count, oScouted.Count)
                         Assert.All(oScouted, Sub(r) Assert.Equal(0, CInt(r("Scoring")) + CInt(r("Passing"))))
                         Assert.Empty(oUI.DraftOtherLoopFaults)
                     End Sub)
    End Sub

    ' The pick order: round 1 follows DraftRank (the lottery's order), each slot going to the team that
    ' holds that pick (a traded pick moves the slot to its holder); round 2 follows the standings in
    ' reverse, teams without a playoff seed first, most losses first.
    <Fact>
    Public Sub PickOrderFollowsDraftRankThenReverseStandings()
        UiDriver.Run(Sub(oUI)
                         Dim F = TORMETIX.My.MyProject.Forms
                         oUI.CreateDraftLeague(False)
                         oUI.AdvanceToDraftDay(9)
                         Dim League = TORMETIX.modGlobal.League
                         Dim PL = TORMETIX.modGlobal.PlayerList
                         Dim TL = TORMETIX.modGlobal.TeamList
                         Dim oRank As New Dictionary(Of Integer, Integer)
                         For t As Integer = 1 To League.NumTeams
                             oRank(CInt(TL.Item(t).DraftRank)) = t
                         Next
                         Assert.Equal(Enumerable.Range(1, League.NumTeams), oRank.Keys.OrderBy(Function(x) x))
                         ' The first pick's team traded its first-rounder to the last pick's team.
                         TL.Item(oRank(1)).SetDraftPicks(oRank(League.NumTeams), 1)
                         Dim oPool = oUI.PlayerIdsOfTeam(500)
                         oUI.Press(F.frmTopBar.butAction)
                         oUI.WaitFor(Function() F.frmCollegeDraft.Visible)
                         oUI.Press(F.frmCollegeDraft.butDraftControl)
                         oUI.Press(F.frmCollegeDraft.butCPUFinish)

                         Dim oRound1(League.NumTeams) As Integer
                         Dim oRound2(League.NumTeams) As Integer
                         For Each x As Integer In oPool.Where(Function(p) PL.Item(p).DraftYear = League.SeasonID)
                             If PL.Item(x).DraftRound = 1 Then oRound1(PL.Item(x).DraftPick) = PL.Item(x).TeamID Else oRound2(PL.Item(x).DraftPick) = PL.Item(x).TeamID
                         Next
                         Assert.Equal(oRank(League.NumTeams), oRound1(1))
                         For k As Integer = 2 To League.NumTeams
                             Assert.Equal(oRank(k), oRound1(k))
                         Next
                         Assert.Equal(Enumerable.Range(1, League.NumTeams), oRound2.Skip(1).OrderBy(Function(x) x))
                         For k As Integer = 1 To League.NumTeams - 1
                             Dim oThis = TL.Item(oRound2(k))
                             Dim oNext = TL.Item(oRound2(k + 1))
                             Assert.True((oThis.PlayoffSeed = 0 And oNext.PlayoffSeed > 0) OrElse ((oThis.PlayoffSeed = 0) = (oNext.PlayoffSeed = 0) And oThis.Losses >= oNext.Losses), "round 2 pick " & k & ": " & oThis.GetTeamName & " (seed " & oThis.PlayoffSeed & ", " & oThis.Losses & " losses) before " & oNext.GetTeamName & " (seed " & oNext.PlayoffSeed & ", " & oNext.Losses & " losses)")
                         Next
                         Assert.Empty(oUI.DraftOtherLoopFaults)
                         ' The draft is left by its exit button, which stops its show's timers; left open,
                         ' they would keep ticking through the tests that follow.
                         oUI.Press(F.frmCollegeDraft.butDraftControl)
                         oUI.WaitFor(Function() Not F.frmCollegeDraft.Visible)
                     End Sub)
    End Sub

End Class
