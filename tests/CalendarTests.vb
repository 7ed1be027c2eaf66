Option Strict Off
Option Explicit On

' The league calendar from the start of a default league (commissioner's office, demo): Advance
' moves the date day by day, the days that wait for something are passed the program's way (the
' college draft, the scheduling e-mail's default, the summer league, the d-league draft, the draft
' class e-mail's default) and the season's Play/Sim opens on day 134.
Public Class CalendarTests

    <Fact>
    Public Sub CalendarReachesTheSeasonWithAScheduleEvenForEveryTeam()
        UiDriver.Run(Sub(oUI)
                         Dim F = TORMETIX.My.MyProject.Forms
                         oUI.CreateLeague()
                         oUI.LoadUser()
                         Dim League = TORMETIX.modGlobal.League
                         Assert.Equal(1, CInt(League.GameDate))

                         ' Day 12 waits for the schedule: Advance is closed and the season has no games yet.
                         oUI.AdvanceTo(12)
                         Assert.Equal("scheduling", F.frmTopBar.butAction.Text)
                         Assert.False(F.frmTopBar.butAdvance.Enabled)
                         For iDay As Integer = 134 To 352
                             Assert.Equal(0, TORMETIX.modGlobal.ScheduleList(iDay).Count)
                         Next

                         oUI.AdvanceTo(134)
                         Assert.Equal(134, CInt(League.GameDate))
                         Assert.True(F.frmTopBar.butPlaySim.Enabled)
                         Assert.False(F.frmTopBar.butAdvance.Enabled)

                         ' The schedule the default built gives every team of the league the same number of games.
                         Dim iGames(League.NumTeams) As Integer
                         For iDay As Integer = 134 To 352
                             For i As Integer = 1 To TORMETIX.modGlobal.ScheduleList(iDay).Count
                                 Dim oGame = TORMETIX.modGlobal.ScheduleList(iDay).Item(i)
                                 If oGame.Visitor >= 1 And oGame.Visitor <= League.NumTeams Then iGames(oGame.Visitor) += 1
                                 If oGame.Home >= 1 And oGame.Home <= League.NumTeams Then iGames(oGame.Home) += 1
                             Next
                         Next
                         Assert.True(iGames(1) > 0)
                         For t As Integer = 2 To League.NumTeams
                             Assert.True(iGames(t) = iGames(1), TORMETIX.modGlobal.TeamList.Item(t).GetTeamName & " has " & iGames(t) & " games, " & TORMETIX.modGlobal.TeamList.Item(1).GetTeamName & " " & iGames(1))
                         Next
                     End Sub)
    End Sub

End Class
