Option Strict Off
Option Explicit On

' Trades the user's team offers to a computer-run team from the roster's trade screen: the team's trade
' logic (frmTrades.AcceptOffer, on the players' trade scores from modCPUTradeAI.GetScore) answers, and an
' accepted trade moves the players between the rosters (modCPUTradeAI.CompleteTrade).
Public Class TradeTests

    ' A pair (our player, theirs) whose salaries fit the league's rules and whose trade scores stand in the
    ' given relation; the pair stays in the trade.
    Private Shared Function FindOffer(ByVal oUI As UiDriver, ByVal bOurBestFirst As Boolean, ByVal fFits As Func(Of Short, Short, Boolean)) As KeyValuePair(Of Short, Short)
        Dim T = TORMETIX.My.MyProject.Forms.frmTrades
        Dim oOurs = oUI.TradePlayers(T.Team1Grid).OrderBy(Function(p) If(bOurBestFirst, -p.Value, p.Value)).ToList()
        Dim oTheirs = oUI.TradePlayers(T.Team2Grid).OrderBy(Function(p) If(bOurBestFirst, p.Value, -p.Value)).ToList()
        For Each oOur In oOurs
            For Each oTheir In oTheirs
                If fFits(oOur.Value, oTheir.Value) Then
                    If oUI.PutInTrade(oOur.Key, oTheir.Key) = "YES" Then Return New KeyValuePair(Of Short, Short)(oOur.Key, oTheir.Key)
                    oUI.ClearTrade()
                End If
            Next
        Next
        Throw New Exception("no offer of that kind fits the salary rules")
    End Function

    <Fact>
    Public Sub ALopsidedOfferIsRefused()
        UiDriver.Run(Sub(oUI)
                         oUI.CreateLeagueWithManager(1)
                         ' In the season; trades are open until day 248.
                         TORMETIX.modGlobal.League.GameDate = 134
                         oUI.OpenRoster()
                         oUI.OpenTrades()
                         Dim T = TORMETIX.My.MyProject.Forms.frmTrades
                         Dim iTheirTeam As Short = T.cmbTeam2.SelectedValue
                         Assert.False(TORMETIX.modGlobal.TeamList.Item(iTheirTeam).HumanOwned)
                         ' Our weakest for one of theirs worth more than twice as much.
                         Dim oOffer = FindOffer(oUI, False, Function(iOur, iTheir) iOur * 2 < iTheir)
                         oUI.Messages.Clear()
                         oUI.Press(T.butMakeTrade)

                         Assert.Contains(oUI.Messages, Function(m) m.EndsWith("Reply : Talk to me when you have a real offer to make."))
                         Assert.DoesNotContain(oUI.Messages, Function(m) m.Contains("accepted"))
                         Assert.Equal(1, CInt(TORMETIX.modGlobal.PlayerList.Item(oOffer.Key).TeamID))
                         Assert.Equal(iTheirTeam, TORMETIX.modGlobal.PlayerList.Item(oOffer.Value).TeamID)
                     End Sub)
    End Sub

    <Fact>
    Public Sub AClearlyGoodOfferIsAcceptedAndBothRostersChange()
        UiDriver.Run(Sub(oUI)
                         oUI.CreateLeagueWithManager(1)
                         TORMETIX.modGlobal.League.GameDate = 134
                         oUI.OpenRoster()
                         oUI.OpenTrades()
                         Dim T = TORMETIX.My.MyProject.Forms.frmTrades
                         Dim iTheirTeam As Short = T.cmbTeam2.SelectedValue
                         Dim oUs = TORMETIX.modGlobal.TeamList.Item(1)
                         Dim oThem = TORMETIX.modGlobal.TeamList.Item(iTheirTeam)
                         Dim iOurPlayers As Short = oUs.NumPlayers
                         ' Our best for one of theirs worth less than half as much.
                         Dim oOffer = FindOffer(oUI, True, Function(iOur, iTheir) iOur > iTheir * 2)
                         oUI.Messages.Clear()
                         oUI.Press(T.butMakeTrade)

                         Assert.Contains(oUI.Messages, Function(m) m.EndsWith("Your trade has been accepted!"))
                         Assert.Equal(iTheirTeam, TORMETIX.modGlobal.PlayerList.Item(oOffer.Key).TeamID)
                         Assert.Equal(1, CInt(TORMETIX.modGlobal.PlayerList.Item(oOffer.Value).TeamID))
                         Dim oOurs As New List(Of Short)
                         Dim oTheirs As New List(Of Short)
                         For i As Short = 1 To 20
                             oOurs.Add(oUs.GetCurrentPlayers(i))
                             oTheirs.Add(oThem.GetCurrentPlayers(i))
                         Next
                         Assert.Contains(oOffer.Value, oOurs)
                         Assert.DoesNotContain(oOffer.Key, oOurs)
                         Assert.Contains(oOffer.Key, oTheirs)
                         Assert.DoesNotContain(oOffer.Value, oTheirs)
                         ' (The computer team then sets its roster up again, which may assign or sign players.)
                         Assert.Equal(iOurPlayers, oUs.NumPlayers)
                         ' The trade screen lists the new rosters.
                         Assert.True(oUI.RowOf(T.Team1Grid, 3, oOffer.Value) >= 0)
                         Assert.True(oUI.RowOf(T.Team2Grid, 3, oOffer.Key) >= 0)
                     End Sub)
    End Sub

    <Fact>
    Public Sub AnOfferWhoseSalariesBreakTheRulesIsNotMade()
        UiDriver.Run(Sub(oUI)
                         oUI.CreateLeagueWithManager(1)
                         TORMETIX.modGlobal.League.GameDate = 134
                         oUI.OpenRoster()
                         oUI.OpenTrades()
                         Dim T = TORMETIX.My.MyProject.Forms.frmTrades
                         Dim iTheirTeam As Short = T.cmbTeam2.SelectedValue
                         ' Our cheapest player for their dearest: a team over the cap may take in at most
                         ' 125% of what it sends out (plus 100,000).
                         Dim oOurs = oUI.TradePlayers(T.Team1Grid).OrderBy(Function(p) TORMETIX.modGlobal.PlayerList.Item(p.Key).GetContractYear(1)).First()
                         Dim oTheirs = oUI.TradePlayers(T.Team2Grid).OrderBy(Function(p) -TORMETIX.modGlobal.PlayerList.Item(p.Key).GetContractYear(1)).First()
                         Assert.True(TORMETIX.modGlobal.TeamList.Item(1).CapStatus <= 0)
                         Assert.Equal("NO", oUI.PutInTrade(oOurs.Key, oTheirs.Key))
                         oUI.Messages.Clear()
                         oUI.Press(T.butMakeTrade)

                         Assert.Contains(oUI.Messages, Function(m) m.EndsWith("The salaries in this trade are not in accordance with league rules."))
                         Assert.DoesNotContain(oUI.Messages, Function(m) m.Contains("Reply :") Or m.Contains("accepted"))
                         Assert.Equal(1, CInt(TORMETIX.modGlobal.PlayerList.Item(oOurs.Key).TeamID))
                         Assert.Equal(iTheirTeam, TORMETIX.modGlobal.PlayerList.Item(oTheirs.Key).TeamID)
                     End Sub)
    End Sub

    ' Two computer teams a and b and a player of each that the computer may trade, ours on a and
    ' theirs on b (whom a would take), whose salaries fit and whose trade values leave a short by
    ' iLow to iHigh (negative: a gives more). The team that would add its second-round pick (a when
    ' short, else b) still holds it. Returns {a, b, ours, theirs}.
    Private Shared Function FindComputerDeal(ByVal iLow As Short, ByVal iHigh As Short) As Short()
        Dim Teams = TORMETIX.modGlobal.TeamList
        Dim Players = TORMETIX.modGlobal.PlayerList
        For a As Short = 1 To TORMETIX.modGlobal.League.NumTeams
            For b As Short = 1 To TORMETIX.modGlobal.League.NumTeams
                Dim iGiver As Short = If(iLow > 0, a, b)
                If a = b OrElse Teams.Item(a).HumanOwned OrElse Teams.Item(b).HumanOwned OrElse Teams.Item(iGiver).GetDraftPicks(2) <> iGiver Then Continue For
                For i As Short = 1 To Teams.Item(a).NumPlayers
                    For k As Short = 1 To Teams.Item(b).NumPlayers
                        Dim x() As Short = {0, Teams.Item(a).GetCurrentPlayers(i), 0, 0, 0, 0}
                        Dim y() As Short = {0, Teams.Item(b).GetCurrentPlayers(k), 0, 0, 0, 0}
                        Dim oA = Players.Item(x(1)), oB = Players.Item(y(1))
                        Dim iGap As Short = TORMETIX.modCPUTradeAI.ValueCheckTrade(x, y)
                        If iGap < iLow OrElse iGap > iHigh Then Continue For
                        If TORMETIX.modCPUTradeAI.GetEligible(x(1)) <> 1 OrElse TORMETIX.modCPUTradeAI.AuditContract(x(1)) <> 1 Then Continue For
                        If TORMETIX.modCPUTradeAI.GetEligible(y(1)) <> 1 OrElse TORMETIX.modCPUTradeAI.AuditContract(y(1)) <> 1 Then Continue For
                        If Teams.Item(b).GetDepthChart(7) > 0 AndAlso oA.Credits <= Players.Item(Teams.Item(b).GetDepthChart(7)).Credits Then Continue For
                        If Teams.Item(a).GetDepthChart(oB.Position) > 0 AndAlso oB.Credits <= Players.Item(Teams.Item(a).GetDepthChart(oB.Position)).Credits Then Continue For
                        If TORMETIX.modCPUTradeAI.SalaryCheckTrade(oA.GetContractYear(1), oB.GetContractYear(1), Teams.Item(a).CapStatus, Teams.Item(b).CapStatus) <> 1 Then Continue For
                        Return New Short() {a, b, x(1), y(1)}
                    Next
                Next
            Next
        Next
        Throw New Exception("no such deal between computer teams")
    End Function

    ' Between two computer teams, the one that wants a player and offers one worth a little less
    ' (by 2 to 10) adds its own second-round pick, and the deal is made; when it offers a little
    ' more, the other team adds its pick.
    <Fact>
    Public Sub AComputerTeamCloseToEvenInADealAddsASecondRoundPick()
        UiDriver.Run(Sub(oUI)
                         oUI.CreateLeagueWithManager(1)
                         TORMETIX.modGlobal.League.GameDate = 134
                         Dim Teams = TORMETIX.modGlobal.TeamList
                         Dim Players = TORMETIX.modGlobal.PlayerList
                         For Each iGap As Short() In New Short()() {New Short() {2, 10}, New Short() {-10, -2}}
                             Dim iDeal() As Short = FindComputerDeal(iGap(0), iGap(1))
                             ' Only these two are on the trade block.
                             For p As Short = 1 To Players.Count
                                 Players.Item(p).TradeBlock = (p = iDeal(2) Or p = iDeal(3))
                             Next
                             TORMETIX.modCPUTradeAI.DoCPUTrades(iDeal(0), False)

                             Assert.Equal(iDeal(0), Players.Item(iDeal(3)).TeamID)
                             Assert.Equal(iDeal(1), Players.Item(iDeal(2)).TeamID)
                             If iGap(0) > 0 Then
                                 Assert.Equal(iDeal(1), Teams.Item(iDeal(0)).GetDraftPicks(2))
                             Else
                                 Assert.Equal(iDeal(0), Teams.Item(iDeal(1)).GetDraftPicks(2))
                             End If
                         Next
                     End Sub)
    End Sub

End Class
