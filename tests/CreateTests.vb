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
                         ' The history tables were copied into the league's database, and the pre-draft
                         ' start dropped the draft rows of its own season.
                         Dim oDb = TORMETIX.modGlobal.DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", True, True)
                         Dim oRows = oDb.OpenRecordset("SELECT * FROM Draft ORDER BY SeasonID DESC")
                         Assert.False(oRows.EOF)
                         Assert.True(oRows.Fields("SeasonID").Value < League.SeasonID)
                         oDb.Close()
                         ' The commissioner's file got the e-mail table with its autonumber.
                         oDb = TORMETIX.modGlobal.DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\commish.coa", True, False)
                         oRows = oDb.OpenRecordset("Emails")
                         oRows.AddNew()
                         oRows.Fields("Subject").Value = "test"
                         oRows.Update()
                         oRows = oDb.OpenRecordset("SELECT * FROM Emails WHERE Subject = 'TEST'")
                         Assert.True(oRows.Fields("ID").Value > 0)
                         ' The row has no Type, which the office's CheckEmail reads, so it goes again.
                         oRows.Delete()
                         oDb.Close()
                     End Sub)
    End Sub

    ' The staff photo's dialog of the third step lists the pictures of the photo folder, not the
    ' other files there (a picked text file would be stored as the photo and throw).
    <Fact>
    Public Sub PhotoDialogListsOnlyPictures()
        UiDriver.Run(Sub(oUI)
                         Dim F = TORMETIX.My.MyProject.Forms
                         oUI.StartDemo()
                         oUI.OpenCreation()
                         oUI.Press(F.frmCreate.butNext)
                         oUI.WaitFor(Function() F.frmCreate2.Visible)
                         oUI.Press(F.frmCreate2.butNext)
                         oUI.WaitFor(Function() F.frmCreate3.Visible)
                         Dim oNames As List(Of String) = oUI.PressAndListPhotoFiles(F.frmCreate3.butBrowse)
                         Assert.Contains("face.jpg", oNames)
                         Assert.DoesNotContain("notes.txt", oNames)
                         oUI.Press(F.frmCreate3.butNext)
                         oUI.WaitFor(Function() F.frmLoadLeague.Visible, 600)
                     End Sub)
    End Sub

End Class
