' Tests the roster screen by driving it through UiDriver. Each test builds a league with a
' manager, sometimes sets the game date, records or finance fields on the shared modGlobal lists,
' and opens frmRoster. It then presses buttons and checks both what the grids and labels show and
' what changed in the shared team, player and transaction lists. Forms are reached through the F
' property, so the test reads the same default form instances that UiDriver presses on. Players
' are found by id through roster slots 1 to 20 and through a fixed id column in each grid: column
' 8 in the general grid, 17 in the ratings grid and 9 in the contracts grid.
Option Strict Off
Option Explicit On

' The roster screen of a human general manager, and what it leads to: cutting a player, signing a free
' agent, the depth chart, trades with a computer-run team, and the player card. Each test makes its own
' league with the manager on team 1 and opens the roster from the top bar.
Public Class RosterTests

    ''' <summary>
    ''' Shortens the My.Forms path. Each form property on it returns the default instance, so a form
    ''' opened by a button press in UiDriver is the one read here.
    ''' </summary>
    Private Shared ReadOnly Property F As TORMETIX.My.MyProject.MyForms
        Get
            Return TORMETIX.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>
    ''' Checks whether any of roster slots 1 to 20 of the team holds the player id. Slots past
    ''' NumPlayers are scanned too, so an id left behind in an unused slot would still count as on
    ''' the roster.
    ''' </summary>
    Private Shared Function OnRoster(ByVal iTeam As Short, ByVal iPlayer As Short) As Boolean
        For i As Short = 1 To 20
            If TORMETIX.modGlobal.TeamList.Item(iTeam).GetCurrentPlayers(i) = iPlayer Then Return True
        Next
        Return False
    End Function

    <Fact>
    Public Sub RosterShowsTheManagersPlayersWithTheirRatingsStatsAndContracts()
        UiDriver.Run(Sub(oUI)
                         oUI.CreateLeagueWithManager(1)
                         ' Level on win percentage with a division rival (10-5 against 8-4, the others 5-10): the
                         ' team with more wins leads the division, half a game ahead.
                         Dim TL = TORMETIX.modGlobal.TeamList
                         ' Range(2, NumTeams - 1) gives team ids 2 through NumTeams (with 30
                         ' teams, 2 to 30), which are then filtered to team 1's division.
                         ' oDivision(0) is the lowest-numbered rival, and the test needs at least
                         ' one to exist.
                         Dim oDivision = Enumerable.Range(2, TORMETIX.modGlobal.League.NumTeams - 1).Select(Function(i) TL.Item(i)).Where(Function(t) t.DivisionID = TL.Item(1).DivisionID).ToList()
                         For Each oOther In oDivision
                             ' WinPct is held in thousandths: 5-10 is .333, stored as 333.
                             oOther.Wins = 5 : oOther.Losses = 10 : oOther.WinPct = 333
                         Next
                         TL.Item(1).Wins = 10 : TL.Item(1).Losses = 5 : TL.Item(1).WinPct = 666
                         oDivision(0).Wins = 8 : oDivision(0).Losses = 4 : oDivision(0).WinPct = 666
                         oUI.OpenRoster()
                         Dim R = F.frmRoster
                         ' The rival is ((10 - 8) + (4 - 5)) / 2 = 0.5 games back, so team 1 leads
                         ' its division and its own label reads 0 GB.
                         Assert.Equal("0 GB", R.labDivision.Text)
                         Dim oTeam = TORMETIX.modGlobal.TeamList.Item(1)
                         ' The row count must equal NumPlayers exactly, so the grid may hold no
                         ' row beyond the roster.
                         Assert.Equal(CInt(oTeam.NumPlayers), R.GeneralGrid.Rows.Count)
                         For i As Short = 1 To oTeam.NumPlayers
                             ' RowOf searches the given column for the id and returns -1 when no
                             ' row holds it, so >= 0 means the player is listed.
                             Assert.True(oUI.RowOf(R.GeneralGrid, 8, oTeam.GetCurrentPlayers(i)) >= 0)
                         Next
                         ' The grids keep the columns their set-up hides (player ids) hidden.
                         Assert.False(R.GeneralGrid.Columns("id").Visible)

                         ' The first rostered player is followed through the ratings view and then
                         ' the contracts view.
                         Dim oPlayer = TORMETIX.modGlobal.PlayerList.Item(oTeam.GetCurrentPlayers(1))
                         oUI.Press(R.butRatings)
                         Assert.True(R.RatingsGrid.Visible)
                         Dim iRow As Integer = oUI.RowOf(R.RatingsGrid, 17, oPlayer.PlayerID)
                         ' Values are compared as strings so the cell's stored type does not
                         ' matter. Index 3 is the same rating index the player-card test compares
                         ' with its current-rating labels.
                         Assert.Equal(CStr(oPlayer.GetFGI(3)), CStr(R.RatingsGrid.Item("FGI", iRow).Value))
                         Assert.Equal(CStr(oPlayer.GetBballIQ(3)), CStr(R.RatingsGrid.Item("IQ", iRow).Value))

                         oUI.Press(R.butStats)
                         Assert.True(R.StatsGrid1.Visible)
                         Assert.Equal(CInt(oTeam.NumPlayers), R.StatsGrid1.Rows.Count)

                         oUI.Press(R.butContracts)
                         Assert.True(R.ContractsGrid.Visible)
                         iRow = oUI.RowOf(R.ContractsGrid, 9, oPlayer.PlayerID)
                         ' Cell 3 holds the first-year salary, then a space and more text; Split
                         ' keeps only the money part. For example, 1250000 formats as $1,250,000.
                         Assert.Equal("$" & Format(oPlayer.GetContractYear(1), "0,000"), CStr(R.ContractsGrid.Item(3, iRow).Value).Split(" "c)(0))
                     End Sub)
    End Sub

    <Fact>
    Public Sub ACutPlayerLeavesTheRosterAndTheReleaseIsRecorded()
        UiDriver.Run(Sub(oUI)
                         oUI.CreateLeagueWithManager(1)
                         ' The first day of the season: releases are open from day 9 to day 304.
                         TORMETIX.modGlobal.League.GameDate = 134
                         oUI.OpenRoster()
                         Dim R = F.frmRoster
                         Dim oTeam = TORMETIX.modGlobal.TeamList.Item(1)
                         Dim iPlayers As Short = oTeam.NumPlayers
                         Dim iPlayer As Short = oTeam.GetCurrentPlayers(3)
                         Dim oPlayer = TORMETIX.modGlobal.PlayerList.Item(iPlayer)
                         Dim lContract As Long = 0
                         ' All seven contract years are summed because the cut must add this whole
                         ' sum to TotalCutSalary, as the last assertion checks.
                         For y As Short = 1 To 7
                             lContract += oPlayer.GetContractYear(y)
                         Next
                         Dim lCutBefore As Long = oTeam.TotalCutSalary
                         ' The release must add exactly one entry to TransactionList.
                         Dim iTransactions As Integer = TORMETIX.modGlobal.TransactionList.Count

                         ' Chosen in the ratings view: the warning shows over that view's grid.
                         oUI.Press(R.butRatings)
                         ' The player is picked through the ratings grid's id column (17), so the
                         ' cut runs from that view.
                         oUI.SelectRow(R.RatingsGrid, oUI.RowOf(R.RatingsGrid, 17, iPlayer))
                         Assert.True(R.butCutPlayer.Enabled)
                         oUI.Press(R.butCutPlayer)
                         Assert.True(R.fraCutWarning.Visible)
                         ' The confirm button sits in the warning frame shown over the grid, and
                         ' is pressed with PressOnTop like the other buttons in such frames.
                         oUI.PressOnTop(R.butCut)

                         Assert.False(OnRoster(1, iPlayer))
                         Assert.Equal(iPlayers - 1, CInt(oTeam.NumPlayers))
                         ' TeamID 0 marks an unsigned player; the signing test checks the same
                         ' value before signing.
                         Assert.Equal(0, CInt(oPlayer.TeamID))
                         ' The ratings grid is rebuilt after the cut, so no row may still hold his
                         ' id.
                         Assert.Equal(-1, oUI.RowOf(R.RatingsGrid, 17, iPlayer))
                         Assert.Equal(iTransactions + 1, TORMETIX.modGlobal.TransactionList.Count)
                         ' The row is matched on the player's UniqueID. Transaction is bracketed
                         ' because it is a reserved word in the database's SQL.
                         Assert.Equal(1, oUI.CountRows("SELECT * FROM Transactions WHERE PlayerID = " & oPlayer.UniqueID & " AND [Transaction] LIKE 'Released by%'"))
                         ' The default finance model keeps the whole contract on the team's books as cut salary.
                         Assert.Equal(0, CInt(TORMETIX.modGlobal.League.FinanceModel))
                         ' Example: a contract of 2,000,000 and 2,100,000, with 500,000 already in
                         ' cut salary, must leave 4,600,000.
                         Assert.Equal(lCutBefore + lContract, CLng(oTeam.TotalCutSalary))
                     End Sub)
    End Sub

    <Fact>
    Public Sub SigningAFreeAgentPutsHimOnTheRoster()
        UiDriver.Run(Sub(oUI)
                         oUI.CreateLeagueWithManager(1)
                         ' Free agents can be signed in the season (days 134 to 304).
                         TORMETIX.modGlobal.League.GameDate = 134
                         oUI.OpenRoster()
                         Dim oTeam = TORMETIX.modGlobal.TeamList.Item(1)
                         Dim iPlayers As Short = oTeam.NumPlayers
                         oUI.Press(F.frmRoster.butSignFA)
                         ' The free-agent form opens from the press, so the test waits for it to
                         ' be visible before reading its grid.
                         oUI.WaitFor(Function() F.frmFreeAgents.Visible, 20)
                         Dim FA = F.frmFreeAgents
                         ' The top row's pid cell names the player to sign; with Option Strict
                         ' Off, the cell's Object value converts to Short.
                         Dim iPlayer As Short = FA.PlayersGrid.Item("pid", 0).Value
                         Dim oPlayer = TORMETIX.modGlobal.PlayerList.Item(iPlayer)
                         ' He must start unsigned, so the TeamID of 1 checked afterwards can only
                         ' have come from this signing.
                         Assert.Equal(0, CInt(oPlayer.TeamID))

                         oUI.ClickCell(FA.PlayersGrid, 0)
                         oUI.Press(FA.butSignPlayer)
                         Assert.True(FA.fraSignFA.Visible)
                         oUI.Press(FA.butSignFA)

                         Assert.Equal(1, CInt(oPlayer.TeamID))
                         Assert.True(OnRoster(1, iPlayer))
                         Assert.Equal(iPlayers + 1, CInt(oTeam.NumPlayers))
                         ' A signing from this screen pays the league minimum for the player's
                         ' experience, read through GetExperience(1).
                         Assert.Equal(TORMETIX.modGlobal.League.GetLeagueMin(oPlayer.GetExperience(1)), oPlayer.GetContractYear(1))
                         Assert.True(oUI.RowOf(F.frmRoster.GeneralGrid, 8, iPlayer) >= 0)
                         Assert.Equal(1, oUI.CountRows("SELECT * FROM Transactions WHERE PlayerID = " & oPlayer.UniqueID & " AND [Transaction] LIKE 'Signed by%'"))

                         ' A listed player on a D-League roster (teams 33 to 48, 45 as well) leaves it when signed.
                         oUI.Press(F.frmRoster.butSignFA)
                         oUI.WaitFor(Function() F.frmFreeAgents.Visible, 20)
                         Dim iRow As Integer = 0
                         ' The top row's player is put on team 45 by hand. The count is raised
                         ' first, then his id is written into the new last slot and his TeamID is
                         ' set, so the roster and the player agree before the signing.
                         Dim oDPlayer = TORMETIX.modGlobal.PlayerList.Item(F.frmFreeAgents.PlayersGrid.Item("pid", iRow).Value)
                         Dim oDTeam = TORMETIX.modGlobal.TeamList.Item(45)
                         oDTeam.NumPlayers += 1
                         oDTeam.SetCurrentPlayers(oDPlayer.PlayerID, oDTeam.NumPlayers)
                         oDPlayer.TeamID = 45
                         oUI.ClickCell(F.frmFreeAgents.PlayersGrid, iRow)
                         oUI.Press(F.frmFreeAgents.butSignPlayer)
                         oUI.Press(F.frmFreeAgents.butSignFA)
                         Assert.Equal(1, CInt(oDPlayer.TeamID))
                         ' The signing must remove his id from every roster slot of team 45, not
                         ' only change his TeamID.
                         Assert.False(OnRoster(oDTeam.TeamID, oDPlayer.PlayerID))
                     End Sub)
    End Sub

    <Fact>
    Public Sub ADepthChartChangeSticks()
        UiDriver.Run(Sub(oUI)
                         oUI.CreateLeagueWithManager(1)
                         oUI.OpenRoster()
                         Dim oTeam = TORMETIX.modGlobal.TeamList.Item(1)
                         ' Slot 1 is shown in labPlayer1, and slot 8 holds a bench player.
                         Dim iStarter As Short = oTeam.GetDepthChart(1)
                         Dim iBench As Short = oTeam.GetDepthChart(8)
                         ' If either slot were 0, the swap checked below would prove nothing.
                         Assert.True(iStarter > 0 And iBench > 0)
                         oUI.Press(F.frmRoster.butDepthChart)
                         Assert.True(F.frmRoster.fraDepthChart.Visible)

                         ' The bench player is dragged from the roster onto the first slot of the depth chart.
                         Dim iRow As Integer = oUI.RowOf(F.frmRoster.GeneralGrid, 8, iBench)
                         oUI.SelectRow(F.frmRoster.GeneralGrid, iRow)
                         ' Dropping the selected row onto labPlayer1 puts that row's player in
                         ' slot 1 and moves the player who was there to slot 8, a swap, as the
                         ' next two assertions show.
                         oUI.Drop(F.frmRoster.fraDepthChart.Controls("labPlayer1"), iRow)

                         Assert.Equal(iBench, oTeam.GetDepthChart(1))
                         Assert.Equal(iStarter, oTeam.GetDepthChart(8))
                         Dim sBench As String = TORMETIX.modGlobal.PlayerList.Item(iBench).GetFirstName & " " & TORMETIX.modGlobal.PlayerList.Item(iBench).GetLastName
                         Assert.Equal(sBench, F.frmRoster.fraDepthChart.Controls("labPlayer1").Text)

                         ' Away to the office and back: the roster shows the changed chart.
                         oUI.OpenOffice()
                         oUI.OpenRoster()
                         oUI.Press(F.frmRoster.butDepthChart)
                         Assert.Equal(sBench, F.frmRoster.fraDepthChart.Controls("labPlayer1").Text)
                         Assert.Equal(iBench, oTeam.GetDepthChart(1))
                     End Sub)
    End Sub

    <Fact>
    Public Sub DoubleClickingAPlayerOpensHisCardWithHisRatings()
        UiDriver.Run(Sub(oUI)
                         oUI.CreateLeagueWithManager(1)
                         oUI.OpenRoster()
                         ' The player in depth slot 1 is the one shown in labPlayer1, which is
                         ' double-clicked below.
                         Dim oPlayer = TORMETIX.modGlobal.PlayerList.Item(TORMETIX.modGlobal.TeamList.Item(1).GetDepthChart(1))
                         oUI.Press(F.frmRoster.butDepthChart)
                         oUI.DoubleClick(F.frmRoster.fraDepthChart.Controls("labPlayer1"))
                         oUI.WaitFor(Function() F.frmPlayerCard.Visible, 10)
                         Dim C = F.frmPlayerCard
                         Assert.Equal(oPlayer.GetFirstName & " " & oPlayer.GetLastName, C.labPlayerName.Text)
                         ' Fourteen ratings, all at index 3, in the order of the labels
                         ' labCurrentRating0 to labCurrentRating13.
                         Dim iRatings As Short() = {oPlayer.GetFGI(3), oPlayer.GetFGJ(3), oPlayer.GetFT(3), oPlayer.GetScoring(3), oPlayer.GetPassing(3), oPlayer.GetHandling(3), oPlayer.GetOReb(3), oPlayer.GetDReb(3), oPlayer.GetDefender(3), oPlayer.GetBlock(3), oPlayer.GetSteal(3), oPlayer.GetDrawFoul(3), oPlayer.GetDiscipline(3), oPlayer.GetBballIQ(3)}
                         For i As Integer = 0 To iRatings.Length - 1
                             ' Find with True searches nested containers; (0) takes the first
                             ' match and throws if there is none.
                             Assert.Equal(CStr(iRatings(i)), C.Controls.Find("labCurrentRating" & i, True)(0).Text)
                         Next
                         ' The playoff view late in the season holds one row of this season's playoffs, his league's.
                         TORMETIX.modGlobal.League.GameDate = 134
                         oUI.Press(C.butPostSeason)
                         ' Keeps the rows whose first cell is the current SeasonID and reads their
                         ' second cell. Exactly one row is expected, naming the league by
                         ' GetSaveName(1) followed by " Season".
                         Dim sSeason = C.StatsGrid.Rows.Cast(Of DataGridViewRow)().Where(Function(r) CStr(r.Cells(0).Value) = CStr(TORMETIX.modGlobal.League.SeasonID)).Select(Function(r) CStr(r.Cells(1).Value)).ToArray()
                         Assert.Equal(New String() {TORMETIX.modGlobal.League.GetSaveName(1) & " Season"}, sSeason)
                     End Sub)
    End Sub

    <Fact>
    Public Sub RightsToAReleasedPlayerCanBeRenouncedFromTheContractsView()
        UiDriver.Run(Sub(oUI)
                         oUI.CreateLeagueWithManager(1)
                         ' Day 11, contract decisions: the team decides on the players whose rights it holds.
                         TORMETIX.modGlobal.League.GameDate = 11
                         oUI.OpenRoster()
                         Dim R = F.frmRoster
                         Dim iPlayer As Short = TORMETIX.modGlobal.TeamList.Item(1).GetCurrentPlayers(3)
                         Dim oPlayer = TORMETIX.modGlobal.PlayerList.Item(iPlayer)
                         ' This time the player is picked in the general grid, and the cut is
                         ' confirmed with a plain Press.
                         oUI.SelectRow(R.GeneralGrid, oUI.RowOf(R.GeneralGrid, 8, iPlayer))
                         oUI.Press(R.butCutPlayer)
                         oUI.Press(R.butCut)
                         ' LastTeamID stays 1 after the release, so team 1 still holds his rights,
                         ' which is why the contracts view can list him.
                         Assert.Equal(1, CInt(oPlayer.LastTeamID))

                         ' The contracts view lists him after the roster, and renouncing him gives up his rights.
                         oUI.Press(R.butContracts)
                         Dim iRow As Integer = oUI.RowOf(R.ContractsGrid, 9, iPlayer)
                         Assert.True(iRow >= 0)
                         oUI.SelectRow(R.ContractsGrid, iRow)
                         Assert.True(R.butRenounce.Enabled)
                         oUI.Press(R.butRenounce)
                         Assert.True(R.fraRenounce.Visible)
                         oUI.PressOnTop(R.butRenounceOK)
                         Assert.Equal(0, CInt(oPlayer.LastTeamID))
                         ' Renouncing clears both LastTeamID and BirdYears.
                         Assert.Equal(0, CInt(oPlayer.BirdYears))
                         Assert.Equal(-1, oUI.RowOf(R.ContractsGrid, 9, iPlayer))
                         ' TransactionList is indexed from 1, so Item(Count) is the newest entry.
                         Assert.EndsWith("renounced their rights to " & oPlayer.GetFirstName & " " & oPlayer.GetLastName, TORMETIX.modGlobal.TransactionList.Item(TORMETIX.modGlobal.TransactionList.Count).GetAction())
                     End Sub)
    End Sub

    <Fact>
    Public Sub NoFreeAgentIsSignedOnceTheRosterHoldsFifteen()
        UiDriver.Run(Sub(oUI)
                         oUI.CreateLeagueWithManager(1)
                         TORMETIX.modGlobal.League.GameDate = 134
                         oUI.OpenRoster()
                         Dim oTeam = TORMETIX.modGlobal.TeamList.Item(1)
                         Dim iPlayer As Short
                         ' Signs the top free agent each pass. The loop stops at 15 players, or as
                         ' soon as a signing leaves the player off team 1, so a refused signing
                         ' cannot make it run forever. The assertion after the loop then requires
                         ' that 15 was actually reached.
                         Do
                             oUI.Press(F.frmRoster.butSignFA)
                             oUI.WaitFor(Function() F.frmFreeAgents.Visible, 20)
                             iPlayer = F.frmFreeAgents.PlayersGrid.Item("pid", 0).Value
                             oUI.ClickCell(F.frmFreeAgents.PlayersGrid, 0)
                             oUI.Press(F.frmFreeAgents.butSignPlayer)
                             oUI.Press(F.frmFreeAgents.butSignFA)
                         Loop While oTeam.NumPlayers < 15 And TORMETIX.modGlobal.PlayerList.Item(iPlayer).TeamID = 1
                         Assert.Equal(15, CInt(oTeam.NumPlayers))

                         ' Messages are cleared so the refusal found below can only come from this
                         ' attempt.
                         oUI.Messages.Clear()
                         oUI.Press(F.frmRoster.butSignFA)
                         oUI.WaitFor(Function() F.frmFreeAgents.Visible, 20)
                         iPlayer = F.frmFreeAgents.PlayersGrid.Item("pid", 0).Value
                         oUI.ClickCell(F.frmFreeAgents.PlayersGrid, 0)
                         oUI.Press(F.frmFreeAgents.butSignPlayer)
                         oUI.Press(F.frmFreeAgents.butSignFA)
                         ' The text is matched exactly as the program shows it, including "Your".
                         Assert.Contains(oUI.Messages, Function(m) m.EndsWith("Your cannot have more than 15 players on your roster!"))
                         Assert.Equal(15, CInt(oTeam.NumPlayers))
                         ' After the refusal, the roster stays at 15 and the player stays at
                         ' TeamID 0.
                         Assert.Equal(0, CInt(TORMETIX.modGlobal.PlayerList.Item(iPlayer).TeamID))
                     End Sub)
    End Sub

    <Fact>
    Public Sub TheInjuryReportOverTheRatingsClosesByItsButton()
        UiDriver.Run(Sub(oUI)
                         oUI.CreateLeagueWithManager(1)
                         oUI.OpenRoster()
                         Dim R = F.frmRoster
                         oUI.Press(R.butRatings)
                         oUI.Press(R.butInjury)
                         Assert.True(R.fraInjuryReport.Visible)
                         ' The close button sits in the report frame shown over the ratings grid.
                         oUI.PressOnTop(R.butClose)
                         Assert.False(R.fraInjuryReport.Visible)
                     End Sub)
    End Sub

    <Fact>
    Public Sub AnExtensionOfferedFromTheContractsViewIsAccepted()
        UiDriver.Run(Sub(oUI)
                         ' The manager runs team 2 here, so team 2 is used for everything that
                         ' follows.
                         oUI.CreateLeagueWithManager(2)
                         oUI.OpenRoster()
                         Dim R = F.frmRoster
                         Dim oTeam = TORMETIX.modGlobal.TeamList.Item(2)
                         ' A player of at most 4 years in the league: his offer is held to the league maximum only.
                         Dim oPlayer = Enumerable.Range(1, oTeam.NumPlayers).Select(Function(i) TORMETIX.modGlobal.PlayerList.Item(oTeam.GetCurrentPlayers(i))).First(Function(p) p.CanBeExtended And p.GetExperience(1) <= 4)
                         Dim iYearsLeft As Integer = oPlayer.ContractYearsLeft
                         oUI.Press(R.butContracts)
                         oUI.SelectRow(R.ContractsGrid, oUI.RowOf(R.ContractsGrid, 9, oPlayer.PlayerID))
                         oUI.Press(R.butExtension)
                         Assert.True(R.fraExtension.Visible)
                         ' The panel fills in his demand; offered as it stands, it is accepted.
                         Dim iYears As Integer = CInt(R.txtYears.Text)
                         oUI.PressOnTop(R.butOfferExtension)
                         Assert.Equal("I accept your offer!", R.labReply.Text)
                         Assert.Equal(iYearsLeft + iYears, CInt(oPlayer.ContractYearsLeft))
                     End Sub)
    End Sub

    <Fact>
    Public Sub OnContractDecisionsDayTheSecondRounderIsSignedAndTheFirstRoundersOptionTaken()
        UiDriver.Run(Sub(oUI)
                         oUI.CreateLeagueWithManager(1)
                         ' Through the college draft to day 11, whose action opens the roster on its contracts view.
                         oUI.AdvanceTo(11)
                         oUI.PressAction()
                         Dim R = F.frmRoster
                         oUI.WaitFor(Function() R.Visible AndAlso R.ContractsGrid.Visible)
                         Dim PL = TORMETIX.modGlobal.PlayerList
                         ' This season's picks are team 1's players whose DraftYear equals
                         ' SeasonID. Each First below throws if no pick of that round exists.
                         Dim oPicks = Enumerable.Range(1, PL.Count).Select(Function(i) PL.Item(i)).Where(Function(p) p.TeamID = 1 And p.DraftYear = TORMETIX.modGlobal.League.SeasonID).ToList()

                         Dim oSecond = oPicks.First(Function(p) p.DraftRound = 2)
                         oUI.SelectRow(R.ContractsGrid, oUI.RowOf(R.ContractsGrid, 9, oSecond.PlayerID))
                         ' The button's caption follows the selected row: Sign Rookie for the
                         ' second-round pick, Rookie Option for the first-round one.
                         Assert.Equal("Sign Rookie", R.butSignDraftPick.Text)
                         oUI.Press(R.butSignDraftPick)
                         oUI.PressOnTop(R.butSignPick)
                         ' GetLeagueMin(0) is the minimum salary for zero years of experience.
                         Assert.Equal(TORMETIX.modGlobal.League.GetLeagueMin(0), oSecond.GetContractYear(1))

                         Dim oFirst = oPicks.First(Function(p) p.DraftRound = 1)
                         oUI.SelectRow(R.ContractsGrid, oUI.RowOf(R.ContractsGrid, 9, oFirst.PlayerID))
                         Assert.Equal("Rookie Option", R.butRookieOption.Text)
                         oUI.Press(R.butRookieOption)
                         oUI.PressOnTop(R.butSignOption)
                         ' Taking the option must leave three contract years, with a non-zero
                         ' salary in the third.
                         Assert.Equal(3, CInt(oFirst.ContractYearsLeft))
                         Assert.True(oFirst.GetContractYear(3) > 0)
                     End Sub)
    End Sub

    ' Contract decisions under the cash model, for a team short of cash whose every player was drafted
    ' this season: none of them may be dumped, so the day ends with the roster as it was.
    <Fact>
    Public Sub ContractDecisionsKeepATeamOfThisSeasonsDraftees()
        UiDriver.Run(Sub(oUI)
                         oUI.CreateLeagueWithManager(1)
                         Dim League = TORMETIX.modGlobal.League
                         Dim oTeam = TORMETIX.modGlobal.TeamList.Item(2)
                         ' Team 2 is computer-run here, since the manager is on team 1, and
                         ' FinanceModel 1 switches the league away from the default model the cut
                         ' test relies on.
                         League.FinanceModel = 1
                         oTeam.CapStatus = -1
                         For s As Short = 1 To oTeam.NumPlayers
                             ' Every rostered player gets the current SeasonID as his DraftYear.
                             TORMETIX.modGlobal.PlayerList.Item(oTeam.GetCurrentPlayers(s)).DraftYear = League.SeasonID
                         Next
                         Dim iPlayers As Integer = oTeam.NumPlayers
                         ' ContractDecisions is called directly rather than through the interface,
                         ' and only the roster count is compared afterwards.
                         TORMETIX.modProcesses.ContractDecisions()
                         Assert.Equal(iPlayers, CInt(oTeam.NumPlayers))
                     End Sub)
    End Sub

End Class
