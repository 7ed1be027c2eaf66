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

End Class
