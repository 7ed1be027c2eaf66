Option Strict Off
Option Explicit On

' A watched exhibition game: the clock runs, the score and the play-by-play change, a time-out, the
' strategy page and a substitution act, the half-time and post-game screens show, the box score adds
' up, and leaving the game returns to the main menu.
Public Class GameTests

    <Fact>
    Public Sub ExhibitionGameIsPlayedToTheEndAndItsBoxScoreAddsUp()
        UiDriver.Run(Sub(oUI)
                         Dim F = TORMETIX.My.MyProject.Forms
                         oUI.CreateLeague()
                         oUI.StartExhibition()
                         Dim G = F.frmGameScreen
                         Assert.Equal(1, CInt(TORMETIX.modGlobal.PlayGame.HomeControl))
                         Assert.Equal("12:00", G.labClock.Text)

                         ' substitutions by the computer for both sides, top speed
                         oUI.Press(G.butOptions)
                         G.chkAutoSub.Checked = True
                         oUI.Press(G.butClose)
                         Do While G.butFast.Enabled
                             oUI.Press(G.butFast)
                         Loop
                         Assert.Equal("10", G.labSimSpeed.Text)
                         oUI.Press(G.butPlay)

                         ' a time-out of the home side, when it has the ball
                         oUI.WaitFor(Function() G.butTimeout0.Enabled And TORMETIX.modGlobal.PlayGame.Minutes < 11)
                         oUI.Press(G.butTimeout0)
                         oUI.WaitFor(Function() TORMETIX.modGlobal.PlayGame.HomeTimeOuts = 5)
                         Assert.True(TORMETIX.modGlobal.PlayGame.Minutes >= 5, "the time-out is the user's, not the first mandatory one")
                         Assert.NotEqual("12:00", G.labClock.Text)

                         ' the strategy page: the seventh man of the roster goes in for the first slot
                         oUI.WaitFor(Function() TORMETIX.modGlobal.PlayGame.Minutes <= 7)
                         oUI.Press(G.butStrategy0)
                         Assert.True(G.fraStrategy0.Visible)
                         Assert.False(G.Timer1.Enabled)
                         Assert.Equal(12, G.HomeRosterGrid.RowCount)
                         oUI.PressOnTop(G.butStats0)
                         Dim iChosen As Integer = G.HomeStatsGrid.Item(1, 6).Value
                         Dim sJersey As String = G.HomeStatsGrid.Item(0, 6).Value
                         oUI.ClickCell(G.HomeStatsGrid, 1, 6)
                         oUI.Press(G.imgPlayer1)
                         Assert.Equal(iChosen, CInt(G.GetHomeLineup(1)))
                         oUI.Press(G.butCloseStrategy0)
                         Assert.False(G.fraStrategy0.Visible)
                         Assert.Equal(sJersey, G.labHomeNumber1.Text)

                         ' Exit, then No at the abort prompt: the clock runs on
                         oUI.Press(G.butOptions)
                         oUI.WaitFor(Function() G.Timer1.Enabled And Not G.MoveTimer.Enabled)
                         oUI.Answer = "No"
                         oUI.Press(G.butExit)
                         oUI.Answer = ""
                         Assert.True(G.Timer1.Enabled)
                         oUI.Press(G.butClose)

                         ' half-time report, then the second half
                         oUI.WaitFor(Function() F.frmPostGame.Visible, 300)
                         Assert.Equal(G.labScore0.Text, F.frmPostGame.labHomeScore.Text)
                         Assert.True(CInt(G.labScore0.Text) + CInt(G.labScore1.Text) > 0)
                         oUI.Press(F.frmPostGame.butReturn)
                         oUI.Press(G.butPlay)

                         ' the end of the game, the play button goes on to the post-game screen
                         oUI.WaitFor(Function() TORMETIX.modGlobal.PlayGame.IsEndOfGame And G.labPBP.Text.StartsWith("End Of Game"), 600)
                         Assert.True(F.frmGameScreenMod.txtPBP.Text.Contains("The final score is"))
                         ' the game clock ticks once more after the end before the play button leads on
                         Dim dTick As Date = Now.AddSeconds(2)
                         oUI.WaitFor(Function() Now > dTick)
                         oUI.Press(G.butPlay)
                         oUI.WaitFor(Function() F.frmPostGame.Visible And F.frmPostGame.butExit.Visible)
                         Assert.Equal(1, CInt(TORMETIX.modGlobal.g_iProgress))

                         ' each team's points are its made field goals, threes and free throws
                         Dim iScore() As Integer = {CInt(F.frmPostGame.labHomeScore.Text), CInt(F.frmPostGame.labAwayScore.Text)}
                         Assert.NotEqual(iScore(0), iScore(1))
                         Dim oTables() As Object = {F.frmPostGame.HomeSource.DataSource, F.frmPostGame.AwaySource.DataSource}
                         For t As Integer = 0 To 1
                             Dim oTable As System.Data.DataTable = oTables(t)
                             Dim iPoints As Integer = 0, iFromShots As Integer = 0
                             For Each oRow As System.Data.DataRow In oTable.Rows
                                 Assert.Equal(CInt(oRow("PTS")), 2 * CInt(oRow("FGM")) + CInt(oRow("3PM")) + CInt(oRow("FTM")))
                                 iPoints += oRow("PTS")
                                 iFromShots += 2 * oRow("FGM") + oRow("3PM") + oRow("FTM")
                             Next
                             Assert.Equal(iScore(t), iPoints)
                             Assert.Equal(iScore(t), iFromShots)
                         Next

                         ' leaving the game returns to the main menu
                         oUI.Press(F.frmPostGame.butExit)
                         oUI.WaitFor(Function() F.frmMainMenu.Visible)
                         Assert.Null(TORMETIX.modGlobal.PlayGame)
                     End Sub)
    End Sub

End Class
