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
                         oUI.CreateLeagueWithManager(True)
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
                             Dim oRoster = oUI.RosterOf(t)
                             Assert.Equal(12, oRoster.Count)
                             Assert.Equal(12, CInt(TL.Item(t).NumPlayers))
                             Assert.Equal(oRoster.OrderBy(Function(x) x), Enumerable.Range(1, 12).Select(Function(s) CInt(TL.Item(t).GetCurrentPlayers(s))).OrderBy(Function(x) x))
                             Assert.All(oRoster, Sub(x) Assert.True(PL.Item(x).GetContractYear(1) > 0))
                         Next
                         Assert.Equal(oUI.ManagerTeam, PL.Item(iPicked).TeamID)
                         Assert.Equal(12 * League.NumTeams, oPool.Where(Function(x) PL.Item(x).TeamID > 0).Count())
                         Assert.All(oPool.Where(Function(x) PL.Item(x).TeamID > 0), Sub(x) Assert.InRange(CInt(PL.Item(x).TeamID), 1, CInt(League.NumTeams)))
                         Assert.Empty(oUI.OtherLoopFaults)
                     End Sub)
    End Sub

End Class
