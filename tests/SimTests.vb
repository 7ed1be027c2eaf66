Option Strict Off
Option Explicit On

' Play/Sim (frmDaySchedule through CSimEngine), the playoffs (CPlayoffScheduleMaker) and the season's end
' (CEndSeason), on a default league brought to day 134 the calendar's way (UiDriver.SeasonLeague).
Public Class SimTests

    Private Shared Function G() As TORMETIX.My.MyProject.MyForms
        Return TORMETIX.My.MyProject.Forms
    End Function

    ' The standings' wins and losses of the league's teams (1-48: the league and its minor league).
    Private Shared Function Totals() As Integer()
        Dim iWins, iLosses As Integer
        For t As Short = 1 To 48
            iWins += TORMETIX.modGlobal.TeamList.Item(t).Wins
            iLosses += TORMETIX.modGlobal.TeamList.Item(t).Losses
        Next
        Return New Integer() {iWins, iLosses}
    End Function

    ' A finished regular season's standings, set in the teams' records: every team of the league and of
    ' the minor league has its own number of wins (no ties for the tie-breakers).
    Private Shared Sub SetStandings()
        For t As Short = 1 To 48
            With TORMETIX.modGlobal.TeamList.Item(t)
                .Wins = If(t <= 15, 70 - t, If(t <= 30, 40 + t, 60 - t))
                .Losses = 82 - .Wins
            End With
        Next
    End Sub

    ' Sim Day on the season's first day plays every game of the day through CSimEngine: each has a
    ' score with a winner, the standings count one win and one loss per game, the players who played
    ' have their game in the season stats, the screen shows the day's results, the date moves on and the
    ' Leaders screen lists the day's leaders.
    <Fact>
    Public Sub SimDayPlaysEveryGameOfTheDay()
        UiDriver.Run(Sub(oUI)
                         oUI.SeasonLeague()
                         Dim iGames As Integer = TORMETIX.modGlobal.ScheduleList(134).Count
                         Assert.True(iGames > 0)
                         Assert.Equal(New Integer() {0, 0}, Totals())

                         oUI.PlaySim("Sim Day")

                         Assert.Equal(135, CInt(TORMETIX.modGlobal.League.GameDate))
                         For Each oGame In UiDriver.GamesOf(134)
                             Assert.True(oGame(1) > 0 And oGame(3) > 0 And oGame(1) <> oGame(3), String.Join(",", oGame))
                             Dim oWinner = TORMETIX.modGlobal.TeamList.Item(If(oGame(1) > oGame(3), oGame(0), oGame(2)))
                             Dim oLoser = TORMETIX.modGlobal.TeamList.Item(If(oGame(1) > oGame(3), oGame(2), oGame(0)))
                             Assert.Equal(1, CInt(oWinner.Wins))
                             Assert.Equal(1, CInt(oLoser.Losses))
                         Next
                         Assert.Equal(New Integer() {iGames, iGames}, Totals())
                         ' Each game's story has the news value of its own player of the game's line (points
                         ' twice, assists, rebounds, blocks and steals twice): 4 from 80, 3 for a triple
                         ' double, 2 from 60, else 0; an earlier game's value is not carried over.
                         Dim oStories = UiDriver.ReadRows(UiDriver.SavesFile("working.pbb"), "SELECT * FROM MediaNews WHERE StoryType = 5 AND Day = 135", "RefID", "StoryValue")
                         Assert.NotEmpty(oStories)
                         For Each oStory In oStories
                             Dim iPOTG As Short = TORMETIX.modGlobal.ScheduleList(134).Item(CStr(oStory("RefID"))).POTG
                             With TORMETIX.modGlobal.PlayerList.Item(iPOTG).clsGameStatsList.Item(CStr(oStory("RefID")))
                                 Dim iLine As Integer = .Points * 2 + .Assists + .ORebs + .DRebs + .Blocks * 2 + .Steals * 2
                                 Dim iDoubles As Integer = New Integer() {.Points, .ORebs + .DRebs, .Assists, .Steals, .Blocks}.Count(Function(n) n >= 10)
                                 Assert.Equal(If(iLine >= 80, 4, If(iDoubles >= 3, 3, If(iLine >= 60, 2, 0))), CInt(oStory("StoryValue")))
                             End With
                         Next
                         ' Every player of a team that played has his game (or none) in the season stats,
                         ' with the shots his defence blocked (a few a game).
                         Dim iPlayed As Integer = 0, iBlocks As Integer = 0, iMostBlocks As Integer = 0
                         For p As Integer = 1 To TORMETIX.modGlobal.PlayerList.Count
                             Dim oPlayer = TORMETIX.modGlobal.PlayerList.Item(p)
                             If oPlayer.TeamID >= 1 And oPlayer.TeamID <= 32 Then
                                 Dim iG As Integer = TORMETIX.modGlobal.CurrentStatsList.Item(oPlayer.PlayerID).G
                                 Assert.InRange(iG, 0, 1)
                                 iPlayed += iG
                                 iBlocks += TORMETIX.modGlobal.CurrentStatsList.Item(oPlayer.PlayerID).Blocks
                                 iMostBlocks = Math.Max(iMostBlocks, TORMETIX.modGlobal.CurrentStatsList.Item(oPlayer.PlayerID).Blocks)
                             End If
                         Next
                         Assert.True(iPlayed >= 10 * iGames, iPlayed & " players played in " & iGames & " games")
                         Assert.True(iBlocks >= 2 * iGames, iBlocks & " blocks in " & iGames & " games")
                         ' The screen shows the day just played with its scores and its leaders.
                         With G().frmDaySchedule
                             Assert.Equal(133, .cmbPickDay.SelectedIndex)
                             Assert.False(.butPlaySimButton.Enabled)
                             Assert.NotEqual("", .labPPG1.Text)
                         End With
                         ' The top bar's Leaders lists the league's leaders of the day: the blocks leader first.
                         oUI.Press(G().frmTopBar.butLeaders)
                         Dim oLeaders = G().frmLeagueLeaders
                         oUI.WaitFor(Function() oLeaders.Visible)
                         oLeaders.cmbStat.SelectedIndex = oLeaders.cmbStat.FindStringExact("Blocks Per Game")
                         Assert.Equal(Format(iMostBlocks, "0.0"), oLeaders.StatGrid.Rows(0).Cells(2).Value)
                         oUI.Press(G().frmTopBar.butOffice)
                         oUI.WaitFor(Function() oLeaders.IsDisposed)
                     End Sub)
    End Sub

    ' A simmed game's box score opens from Play/Sim's results and from the team schedule: the points
    ' column is shown, and each side's players' points add up to its final score.
    <Fact>
    Public Sub BoxScoreOfASimmedGameAddsUpToItsScore()
        UiDriver.Run(Sub(oUI)
                         oUI.SeasonLeague()
                         oUI.PlaySim("Sim Day")
                         Dim oGame = TORMETIX.modGlobal.ScheduleList(134).Item(1)
                         For Each sFrom As String In New String() {"Play/Sim", "team schedule"}
                             If sFrom = "Play/Sim" Then
                                 oUI.Press(G().frmDaySchedule.Controls.Find("imgBoxScore1", True)(0))
                             Else
                                 oUI.Press(G().frmTopBar.butSchedule)
                                 oUI.WaitFor(Function() G().frmSchedule.Visible)
                                 G().frmSchedule.cmbTeams.SelectedValue = oGame.Home
                                 Dim oGrid As DataGridView = G().frmSchedule.ScheduleGrid
                                 Dim iRow As Integer = Enumerable.Range(0, oGrid.RowCount).First(Function(r) CInt(oGrid.Item(5, r).Value) = 134)
                                 Assert.Matches("^[WL] ", CStr(oGrid.Item("Result", iRow).Value))
                                 oUI.ClickCell(oGrid, 0, iRow, True)
                             End If
                             oUI.WaitFor(Function() G().frmBoxScore.Visible)
                             Dim B = G().frmBoxScore
                             Assert.Equal(CStr(oGame.HomeScore), B.labHFinal.Text)
                             Assert.Equal(CStr(oGame.VisitorScore), B.labVFinal.Text)
                             For Each oSide In {New With {.Grid = B.HomeStatsGrid, .Score = oGame.HomeScore}, New With {.Grid = B.AwayStatsGrid, .Score = oGame.VisitorScore}}
                                 Assert.Equal(35, oSide.Grid.Columns("PTS").Width)
                                 Dim iPoints As Integer = 0
                                 For r As Integer = 0 To oSide.Grid.RowCount - 1
                                     If CStr(oSide.Grid.Item("Name", r).Value) <> "TOTALS" Then iPoints += CInt(oSide.Grid.Item("PTS", r).Value)
                                 Next
                                 Assert.Equal(CInt(oSide.Score), iPoints)
                             Next
                             oUI.Press(B.butClose)
                         Next
                     End Sub)
    End Sub

    ' Sim Week sims the days to the week's end in a row (134 is the second day of its week: 5 days).
    <Fact>
    Public Sub SimWeekPlaysTheDaysInARow()
        UiDriver.Run(Sub(oUI)
                         oUI.SeasonLeague()
                         oUI.PlaySim("Sim Week")
                         Assert.Equal(139, CInt(TORMETIX.modGlobal.League.GameDate))
                         Dim iGames As Integer = 0
                         For iDay As Integer = 134 To 138
                             For Each oGame In UiDriver.GamesOf(iDay)
                                 Assert.True(oGame(1) > 0 And oGame(3) > 0 And oGame(1) <> oGame(3), iDay & ": " & String.Join(",", oGame))
                                 iGames += 1
                             Next
                         Next
                         Assert.All(UiDriver.GamesOf(139), Sub(oGame) Assert.Equal(0, oGame(1)))
                         Assert.Equal(New Integer() {iGames, iGames}, Totals())
                     End Sub)
    End Sub

    ' The demo sims no further than the all-star break: on day 242 Play/Sim shows the demo screen
    ' and plays nothing.
    <Fact>
    Public Sub DemoSimStopsAtTheAllStarBreak()
        UiDriver.Run(Sub(oUI)
                         oUI.SeasonLeague()
                         Assert.True(TORMETIX.modGlobal.IsDemo)
                         TORMETIX.modGlobal.League.GameDate = 242
                         oUI.PlaySim("Sim Day")
                         Assert.True(G().frmDemo.Visible)
                         Assert.Equal(242, CInt(TORMETIX.modGlobal.League.GameDate))
                         Assert.All(UiDriver.GamesOf(242), Sub(oGame) Assert.Equal(0, oGame(1)))
                         G().frmDemo.Close()
                     End Sub)
    End Sub

    ' On day 305 the sim builds the bracket from the standings: per conference the eight teams with
    ' most wins, in wins order, except that (six divisions) the best team of each division is seeded
    ' within the top four; the first round pairs 1-8, 2-7, 3-6, 4-5, the team with more wins at home.
    <Fact>
    Public Sub PlayoffBracketIsSeededFromTheStandings()
        UiDriver.Run(Sub(oUI)
                         oUI.SeasonLeague()
                         Dim League = TORMETIX.modGlobal.League
                         Assert.Equal(6, CInt(League.NumDivisions))
                         Assert.Equal("7-7-7-7", League.GetPlayoffType)
                         ' Conference 1 is divisions 1 (teams 1-5), 2 (6-10) and 3 (11-15); division 1
                         ' has the five best records, division 3 the worst. Conference 2 (16-30) in
                         ' reverse team order. The minor league (33-48) gets distinct records too.
                         For t As Short = 1 To 30
                             Assert.Equal(If(t <= 15, 1, 2), CInt(TORMETIX.modGlobal.TeamList.Item(t).ConferenceID))
                         Next
                         SetStandings()
                         TORMETIX.modGlobal.IsDemo = False
                         Try
                             League.GameDate = 305
                             oUI.PlaySim("Sim Day")
                         Finally
                             TORMETIX.modGlobal.IsDemo = True
                         End Try
                         Assert.Equal(306, CInt(League.GameDate))
                         ' Conference 1: wins order 1,2,3,4,5 (division 1), 6,7,8 (division 2); the best
                         ' of divisions 2 and 3 (teams 6 and 11) move into the top four.
                         Dim oExpected1 As Short() = {1, 2, 6, 11, 3, 4, 5, 7}
                         ' Conference 2: wins order 30..23 (divisions 6 and 5), best of division 4 is 20.
                         Dim oExpected2 As Short() = {30, 29, 25, 20, 28, 27, 26, 24}
                         For t As Short = 1 To 30
                             Dim iSeed As Integer = Array.IndexOf(If(t <= 15, oExpected1, oExpected2), t) + 1
                             Assert.True(iSeed = TORMETIX.modGlobal.TeamList.Item(t).PlayoffSeed, "team " & t & " seeded " & TORMETIX.modGlobal.TeamList.Item(t).PlayoffSeed & ", expected " & iSeed)
                             Assert.Equal(iSeed > 0, TORMETIX.modGlobal.TeamList.Item(t).StillInPlayoffs)
                         Next
                         ' First round, game 1 (day 306): the better record hosts.
                         Dim oPairs As New List(Of String)
                         For Each oGame In UiDriver.GamesOf(306)
                             If oGame(2) <= 30 Then oPairs.Add(oGame(0) & "@" & oGame(2))
                         Next
                         For Each oSeeds In New List(Of Short())({oExpected1, oExpected2})
                             For s As Integer = 0 To 3
                                 Dim iHigh As Short = oSeeds(s), iLow As Short = oSeeds(7 - s)
                                 Dim iHome As Short = If(TORMETIX.modGlobal.TeamList.Item(iLow).Wins > TORMETIX.modGlobal.TeamList.Item(iHigh).Wins, iLow, iHigh)
                                 Assert.Contains(If(iHome = iHigh, iLow, iHigh) & "@" & iHome, oPairs)
                             Next
                         Next
                         Assert.Equal(8, oPairs.Count)
                     End Sub)
    End Sub

    ' The season's end (not in the demo): the playoffs play to a champion; the lottery and the awards
    ' lead to day 364, where CEndSeason stores one regular-season stats row per player who played,
    ' the champion and the awards, and ages the players; Advance then starts the next season.
    <Fact>
    Public Sub EndOfSeasonStoresTheSeasonAndTheNextOneBegins()
        UiDriver.Run(Sub(oUI)
                         Dim F = G()
                         oUI.SeasonLeague()
                         Dim League = TORMETIX.modGlobal.League
                         TORMETIX.modGlobal.IsDemo = False
                         Try
                             oUI.PlaySim("Sim Day")
                             ' The rest of the regular season is left unplayed, its standings set: the last
                             ' day, then the playoffs.
                             SetStandings()
                             League.GameDate = 304
                             F.frmDaySchedule.Close()
                             oUI.Settle()
                             oUI.PlaySim("Sim Entire Season")
                             Assert.Equal(353, CInt(League.GameDate))

                             ' The final: the last league game of the playoffs; its winner has four wins in it.
                             Dim oFinal As Integer() = Nothing
                             For iDay As Integer = 342 To 352
                                 For Each oGame In UiDriver.GamesOf(iDay)
                                     If oGame(2) <= 32 Then oFinal = oGame
                                 Next
                             Next
                             Assert.NotNull(oFinal)
                             Dim iChamp As Integer = If(oFinal(1) > oFinal(3), oFinal(0), oFinal(2))
                             Dim iWins As Integer = 0
                             For iDay As Integer = 342 To 352
                                 For Each oGame In UiDriver.GamesOf(iDay)
                                     If (oGame(0) = oFinal(0) And oGame(2) = oFinal(2)) Or (oGame(0) = oFinal(2) And oGame(2) = oFinal(0)) Then
                                         If If(oGame(1) > oGame(3), oGame(0), oGame(2)) = iChamp Then iWins += 1
                                     End If
                                 Next
                             Next
                             Assert.Equal(4, iWins)

                             Dim iSeason As Integer = League.SeasonID
                             Dim oPlayed As New Dictionary(Of Integer, Integer)
                             Dim oAges As New Dictionary(Of Integer, Integer)
                             For p As Integer = 1 To TORMETIX.modGlobal.PlayerList.Count
                                 With TORMETIX.modGlobal.PlayerList.Item(p)
                                     If .TeamID >= 1 And .TeamID <= 32 AndAlso TORMETIX.modGlobal.CurrentStatsList.Item(.PlayerID).G > 0 Then oPlayed(.UniqueID) = TORMETIX.modGlobal.CurrentStatsList.Item(.PlayerID).G
                                     oAges(.UniqueID) = .Age
                                 End With
                             Next
                             Assert.NotEmpty(oPlayed)

                             ' A team whose GM has left (GM ID 0) goes through the season's end as well.
                             TORMETIX.modGlobal.NonPlayerList.Item(TORMETIX.modGlobal.TeamList.Item(2).GMID).TeamID = 0
                             TORMETIX.modGlobal.TeamList.Item(2).GMID = 0

                             ' Day 353: the lottery; its Continue moves to day 363.
                             oUI.PressAction()
                             oUI.WaitFor(Function() F.frmLottery.Visible)
                             oUI.Press(F.frmLottery.butStart)
                             For k As Integer = 1 To 40
                                 If F.frmLottery.butContinue.Enabled Then Exit For
                                 oUI.Press(F.frmLottery.butNext)
                                 oUI.Settle()
                             Next
                             oUI.Press(F.frmLottery.butContinue)
                             Assert.Equal(363, CInt(League.GameDate))
                             ' Day 363: the awards; Continue stores them and moves to day 364: the season's end.
                             oUI.PressAction()
                             oUI.WaitFor(Function() F.frmAwards.Visible)
                             oUI.Press(F.frmAwards.butContinue)
                             Assert.Equal(364, CInt(League.GameDate))

                             Dim oDb = TORMETIX.modGlobal.DAODBEngine_definst.OpenDatabase(UiDriver.SavesPath("working.pbb"), False, True)
                             Dim oRows As New Dictionary(Of Integer, Integer)
                             Dim oRs = oDb.OpenRecordset("SELECT PlayerID, G FROM SeasonStats WHERE LeagueID = 1 AND SeasonID = " & iSeason)
                             Do Until oRs.EOF
                                 Dim iPlayer As Integer = oRs.Fields("PlayerID").Value
                                 Assert.False(oRows.ContainsKey(iPlayer) AndAlso oPlayed.ContainsKey(iPlayer), "two rows for player " & iPlayer)
                                 oRows(iPlayer) = oRs.Fields("G").Value
                                 oRs.MoveNext()
                             Loop
                             oRs.Close()
                             For Each oPlayer In oPlayed
                                 Assert.True(oRows.ContainsKey(oPlayer.Key), "no stats row for player " & oPlayer.Key)
                                 Assert.Equal(oPlayer.Value, oRows(oPlayer.Key))
                             Next
                             oRs = oDb.OpenRecordset("SELECT ChampID FROM Champions WHERE LeagueID = 1 AND SeasonID = " & iSeason)
                             Assert.False(oRs.EOF)
                             Assert.Equal(iChamp, CInt(oRs.Fields("ChampID").Value))
                             oRs.Close()
                             oRs = oDb.OpenRecordset("SELECT AwardName FROM Awards WHERE Season = " & iSeason)
                             Assert.False(oRs.EOF)
                             oRs.Close()
                             oDb.Close()
                             For p As Integer = 1 To TORMETIX.modGlobal.PlayerList.Count
                                 With TORMETIX.modGlobal.PlayerList.Item(p)
                                     If oAges.ContainsKey(.UniqueID) Then Assert.Equal(oAges(.UniqueID) + 1, CInt(.Age))
                                 End With
                             Next

                             ' Advance on 364 and 365 starts the next season.
                             oUI.Settle()
                             oUI.AdvanceTo(365)
                             Assert.Equal(iSeason, CInt(League.SeasonID))
                             oUI.Press(F.frmTopBar.butAdvance)
                             Assert.Equal(1, CInt(League.GameDate))
                             Assert.Equal(iSeason + 1, CInt(League.SeasonID))
                         Finally
                             TORMETIX.modGlobal.IsDemo = True
                         End Try
                     End Sub)
    End Sub

    ' The day-305 seeding directly, on the standings set: the seeds of teams 1-30 as given.
    Private Shared Sub AssertSeeds(ByVal oExpected1 As Short(), ByVal oExpected2 As Short())
        Dim iLg As Short = 1
        TORMETIX.modGlobal.League.GameDate = 305
        Call New TORMETIX.CPlayoffScheduleMaker().Initialize(iLg)
        For t As Short = 1 To 30
            Dim iSeed As Integer = Array.IndexOf(If(t <= 15, oExpected1, oExpected2), t) + 1
            Assert.True(iSeed = TORMETIX.modGlobal.TeamList.Item(t).PlayoffSeed, "team " & t & " seeded " & TORMETIX.modGlobal.TeamList.Item(t).PlayoffSeed & ", expected " & iSeed)
        Next
    End Sub

    ' Teams tied on wins are ordered by conference wins (three-team ties in both conferences); the team
    ' after a tied group, with fewer wins, stays behind it whatever its conference wins.
    <Fact>
    Public Sub PlayoffTiesAreBrokenByConferenceWins()
        UiDriver.Run(Sub(oUI)
                         oUI.SeasonLeague()
                         SetStandings()
                         For Each t As Short In New Short() {2, 3, 4, 5, 26, 27, 28}
                             With TORMETIX.modGlobal.TeamList.Item(t)
                                 If t <> 5 Then .Wins = 67
                                 .ConfWins = If(t <= 5, 10 * t, t - 20)
                             End With
                         Next
                         AssertSeeds(New Short() {1, 4, 6, 11, 3, 2, 5, 7}, New Short() {30, 29, 25, 20, 28, 27, 26, 24})
                     End Sub)
    End Sub

    ' With four divisions the best team outside the first seed's division is seeded second, the
    ' others follow in wins order.
    <Fact>
    Public Sub FourDivisionsSeedAnotherDivisionSecond()
        UiDriver.Run(Sub(oUI)
                         oUI.SeasonLeague()
                         SetStandings()
                         TORMETIX.modGlobal.League.NumDivisions = 4
                         For t As Short = 1 To 30
                             TORMETIX.modGlobal.TeamList.Item(t).DivisionID = If(t <= 5, 1, If(t <= 15, 2, If(t <= 25, 3, 4)))
                         Next
                         AssertSeeds(New Short() {1, 6, 2, 3, 4, 5, 7, 8}, New Short() {30, 25, 29, 28, 27, 26, 24, 23})
                     End Sub)
    End Sub

    ' A missed last free throw goes to a rebounder: with every rating 0 the home shooter's miss is
    ' taken by the visitors' fifth man, who is credited with a defensive rebound and gets the ball.
    <Fact>
    Public Sub AMissedFreeThrowIsReboundedByTheDefence()
        Dim oFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        Dim oSim As New TORMETIX.CSimEngine
        Dim oStatus As Object = GetType(TORMETIX.CSimEngine).GetField("m_GameStatus", oFlags).GetValue(oSim)
        oStatus.Initialize()
        oStatus.Defenders = 1
        oStatus.PlayerWithBall = 1
        GetType(TORMETIX.CSimEngine).GetMethod("ReboundDefense", oFlags).Invoke(oSim, Nothing)
        Dim oStats As Array = GetType(TORMETIX.CSimEngine).GetField("m_OnCourtStats", oFlags).GetValue(oSim)
        Assert.Equal(1, CInt(oStats.GetValue(1, 5).DRebs))
        Assert.Equal(1, CInt(oStatus.Possession))
        Assert.Equal(5, CInt(oStatus.PlayerWithBall))
    End Sub

    ' A tied team with no conference wins is still placed by them, behind the tied teams that have
    ' some (in both conferences).
    <Fact>
    Public Sub PlayoffTiesPlaceATeamWithNoConferenceWins()
        UiDriver.Run(Sub(oUI)
                         oUI.SeasonLeague()
                         SetStandings()
                         For Each t As Short In New Short() {2, 3, 4, 26, 27, 28}
                             With TORMETIX.modGlobal.TeamList.Item(t)
                                 .Wins = 67
                                 .ConfWins = If(t = 4 Or t = 26, 0, If(t <= 4, 10 * t, t - 20))
                             End With
                         Next
                         AssertSeeds(New Short() {1, 3, 6, 11, 2, 4, 5, 7}, New Short() {30, 29, 25, 20, 28, 27, 26, 24})
                     End Sub)
    End Sub

End Class
