Option Strict Off
Option Explicit On

' League creation from the main menu: the three steps with the default settings make a league whose
' teams have their staff and rosters.
Public Class CreateTests

    <Fact>
    Public Sub DefaultLeagueHasItsTeamsStaffAndRosters()
        UiDriver.Run(Sub(oUI)
                         oUI.CreateLeague()
                         Dim League = TORMETIX.modGlobal.League
                         Assert.Equal(30, CInt(League.NumTeams))
                         For t As Short = 1 To League.NumTeams
                             Dim oTeam = TORMETIX.modGlobal.TeamList.Item(t)
                             Dim iPlayers As Integer = 0
                             For p As Integer = 1 To TORMETIX.modGlobal.PlayerList.Count
                                 If TORMETIX.modGlobal.PlayerList.Item(p).TeamID = t Then iPlayers += 1
                             Next
                             Assert.True(iPlayers >= 8, oTeam.GetTeamName & " has " & iPlayers & " players")
                             Assert.Equal(t, TORMETIX.modGlobal.NonPlayerList.Item(oTeam.GMID).TeamID)
                             For c As Short = 1 To 4
                                 Assert.Equal(t, TORMETIX.modGlobal.NonPlayerList.Item(oTeam.GetCoachID(c)).TeamID)
                             Next
                         Next
                         Assert.True(IO.File.Exists(IO.Path.Combine(My.Application.Info.DirectoryPath, "saves/working.pbb")))
                     End Sub)
    End Sub

End Class
