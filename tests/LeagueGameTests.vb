' Plays one watched league game through its screens and checks that its result is kept. The day's
' first game is marked to be watched. A 200 ms timer, started before Sim Day, then presses
' whichever button moves the visible screen on and logs a step name for it. The asserts check the
' order of those steps, the one-day date advance and the stored scores.
Option Strict Off
Option Explicit On

' A league game watched from Play/Sim: the game marked to be played opens the league game screen,
' the starting line-ups and the game screen; its end goes back to the day schedule with the result.
Public Class LeagueGameTests

    <Fact>
    Public Sub AMarkedGameIsPlayedOnTheGameScreenAndItsResultStored()
        UiDriver.Run(Sub(oUI)
                         Dim F = TORMETIX.My.MyProject.Forms
                         oUI.SeasonLeague()
                         ' Season attendance totals past 32767 (two sold-out home games) still let the day's games start.
                         For t As Short = 1 To 48
                             TORMETIX.modGlobal.TeamList.Item(t).TotalAttend = 40000
                         Next
                         ' Read before playing, so the checks below find this day's games and
                         ' compare the date after it.
                         Dim iDay As Integer = TORMETIX.modGlobal.League.GameDate
                         oUI.Press(F.frmTopBar.butPlaySim)
                         oUI.WaitFor(Function() F.frmDaySchedule.Visible)
                         ' Find also searches child controls, and (0) takes the first match;
                         ' ticking it is what sets PlayWatch, checked below.
                         oUI.Press(F.frmDaySchedule.Controls.Find("chkPlay1", True)(0))
                         Dim oGame = TORMETIX.modGlobal.ScheduleList(iDay).Item(1)
                         Assert.True(oGame.PlayWatch)
                         oUI.Settle()

                         ' Play/Sim waits in its day routine while the game is watched, so the user's
                         ' steps on the game's screens come from a timer.
                         Dim oSteps As New List(Of String)
                         Dim oTimer As New Timer With {.Interval = 200}
                         Dim dEnd As Date = Date.MinValue
                         AddHandler oTimer.Tick, Sub()
                                                     ' Stopping first keeps a new tick from firing while
                                                     ' this one is still pressing buttons; the Start at
                                                     ' the end resumes polling.
                                                     oTimer.Stop()
                                                     Dim G = F.frmGameScreen
                                                     ' Each branch excludes the screens that may be open
                                                     ' over its own, so a tick answers only the screen in
                                                     ' front.
                                                     If F.frmLeagueGame.Visible And Not F.frmStartingLineups.Visible And Not G.Visible Then
                                                         oSteps.Add("league game")
                                                         oUI.Press(F.frmLeagueGame.butNext)
                                                     ElseIf F.frmStartingLineups.Visible And Not G.Visible Then
                                                         oSteps.Add("line-ups")
                                                         oUI.Press(F.frmStartingLineups.butTipOff)
                                                     ElseIf G.Visible And G.labClock.Text = "12:00" And Not G.Timer1.Enabled And Not F.frmPostGame.Visible Then
                                                         oSteps.Add("tip-off")
                                                         Do While G.butFast.Enabled
                                                             oUI.Press(G.butFast)
                                                         Loop
                                                         oUI.Press(G.butPlay)
                                                     ElseIf F.frmPostGame.Visible And F.frmPostGame.butReturn.Visible Then
                                                         oSteps.Add("half-time")
                                                         oUI.Press(F.frmPostGame.butReturn)
                                                         oUI.Press(G.butPlay)
                                                     ElseIf F.frmPostGame.Visible And F.frmPostGame.butExit.Visible Then
                                                         oSteps.Add("post-game")
                                                         oUI.Press(F.frmPostGame.butExit)
                                                         ' Returning here skips the restart below, so the
                                                         ' timer stays stopped once the game is over.
                                                         Exit Sub
                                                     ElseIf G.Visible AndAlso TORMETIX.modGlobal.PlayGame IsNot Nothing AndAlso TORMETIX.modGlobal.PlayGame.IsEndOfGame Then
                                                         ' The first tick that sees the end sets a deadline
                                                         ' two seconds on; e.g. if the end is seen at 10 s,
                                                         ' Play is pressed on the first tick after 12 s.
                                                         If dEnd = Date.MinValue Then dEnd = Now.AddSeconds(2)
                                                         If Now > dEnd Then
                                                             oSteps.Add("end")
                                                             oUI.Press(G.butPlay)
                                                         End If
                                                     End If
                                                     oTimer.Start()
                                                 End Sub
                         oTimer.Start()
                         oUI.PlaySim("Sim Day")
                         ' The game's end stores its result and the day goes on; the post-game screen is left after.
                         oUI.WaitFor(Function() oSteps.Contains("post-game") And F.frmDaySchedule.Visible, 120)
                         oTimer.Stop()
                         ' Steps repeat across ticks ("end" is logged on every tick until the
                         ' screen changes), so Distinct leaves each step's first appearance to
                         ' compare in order.
                         Assert.Equal(New String() {"league game", "line-ups", "tip-off", "half-time", "end", "post-game"}, oSteps.Distinct().ToArray())
                         Assert.Equal(iDay + 1, CInt(TORMETIX.modGlobal.League.GameDate))
                         Assert.True(F.frmDaySchedule.Visible)
                         ' Both teams scored and the game did not end level.
                         Assert.True(oGame.HomeScore > 0 And oGame.VisitorScore > 0 And oGame.HomeScore <> oGame.VisitorScore)
                         Assert.True(UiDriver.GamesOf(iDay).All(Function(g) g(1) > 0 And g(3) > 0))
                     End Sub)
    End Sub

End Class
