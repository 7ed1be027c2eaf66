' Drives the commissioner's office through UiDriver: each test builds a league with a human
' manager, continues as the commissioner, presses the office's controls and then checks the
' program's global state (modGlobal's League, TeamList, NonPlayerList, PlayerList, ScheduleList)
' and the files under the saves folder. The program's state is global, so each test starts by
' creating its own league inside UiDriver.Run before touching any form. The multiplayer test works
' in three copies of one saved league, made by saving the league once and loading it again for
' each participant. It also runs a local file server in a temporary folder that its Finally block
' always stops and removes.
Option Strict Off
Option Explicit On

' The commissioner's office (a league's other user beside its human GM): its e-mail action, a new
' human GM, the editor database and the league settings.
Public Class CommishOfficeTests

    ''' <summary>
    ''' The user name as the load dialog lists it; ContinueAs and FindStringExact match it exactly,
    ''' so a change in the program's wording breaks every test here.
    ''' </summary>
    Private Const Commissioner As String = "Commissioner's Office"
    ''' <summary>
    ''' Subject of the league's scheduling e-mail, used both to open the mail in the office and to
    ''' find its rows in a manager's .coa mailbox through CoaEmails.
    ''' </summary>
    Private Const Scheduling As String = "Scheduling For The Season"

    <Fact>
    Public Sub DefaultAnswerToTheScheduleEmailBuildsTheScheduleAndIsRecorded()
        ' Setting the date to 11 and advancing one day lands on day 12, the day that waits for the
        ' schedule, and that step sends the scheduling e-mail the office then shows.
        UiDriver.Run(Sub(oUI)
                         oUI.CreateLeagueWithManager()
                         TORMETIX.modGlobal.League.GameDate = 11
                         TORMETIX.modGlobal.AdvanceDate(1)
                         oUI.ContinueAs(Commissioner)
                         Dim C = TORMETIX.My.MyProject.Forms.frmCommishOffice
                         oUI.OpenEmail(Scheduling)
                         Assert.Equal("default", C.butAction1.Text)
                         oUI.Press(C.butAction1)

                         ' Day 13 shows that the default answer does more than build the schedule:
                         ' it also lets the calendar pass day 12, which otherwise holds Advance
                         ' closed.
                         Assert.Equal(13, CInt(TORMETIX.modGlobal.League.GameDate))
                         ' Counts each team's appearances as home or visitor over days 1 to 365; a
                         ' team with no game at all has no key, so dGames(t) below throws and the
                         ' test fails for it too.
                         Dim dGames As New Dictionary(Of Integer, Integer)
                         For d As Integer = 1 To 365
                             For g As Integer = 1 To TORMETIX.modGlobal.ScheduleList(d).Count
                                 For Each t As Integer In New Integer() {TORMETIX.modGlobal.ScheduleList(d).Item(g).Home, TORMETIX.modGlobal.ScheduleList(d).Item(g).Visitor}
                                     ' The If gives 0 on a team's first appearance, so every Home
                                     ' and Visitor entry adds exactly one.
                                     dGames(t) = If(dGames.ContainsKey(t), dGames(t), 0) + 1
                                 Next
                             Next
                         Next
                         For t As Integer = 1 To TORMETIX.modGlobal.League.NumTeams
                             Assert.Equal(dGames(1), dGames(t))
                         Next
                         ' Single() fails on zero rows or on several, so this also checks that the
                         ' mail was stored only once; ActionTaken 1 records that it was answered.
                         Assert.Equal(1, CInt(UiDriver.CoaEmails("commish.coa", Scheduling).Single()("ActionTaken")))
                     End Sub)
    End Sub

    <Fact>
    Public Sub NewGMTakesHisTeamAndGetsTheLeaguesMail()
        UiDriver.Run(Sub(oUI)
                         oUI.CreateLeagueWithManager()
                         oUI.ContinueAs(Commissioner)
                         Dim C = TORMETIX.My.MyProject.Forms.frmCommishOffice
                         oUI.Press(C.butNewGM)
                         Assert.True(C.fraNewGM.Visible)
                         ' The photo dialog lists the pictures of the photo folder, not its other files.
                         Dim oNames As List(Of String) = oUI.PressAndListPhotoFiles(C.butBrowse)
                         Assert.Contains("face.jpg", oNames)
                         Assert.DoesNotContain("notes.txt", oNames)
                         C.txtFirstName.Text = "Nora"
                         C.txtLastName.Text = "Newgm"
                         ' Index 1 is the combo's second entry; the team id is read back from
                         ' SelectedValue rather than assumed from the index.
                         C.cmbTeams.SelectedIndex = 1
                         Dim iTeam As Short = C.cmbTeams.SelectedValue
                         ' The team's previous GM is kept so the test can check below that saving
                         ' releases him, leaving him with TeamID 0.
                         Dim iOldGM As Short = TORMETIX.modGlobal.TeamList.Item(iTeam).GMID
                         oUI.Press(C.butSaveGM)

                         ' A new GM is appended to NonPlayerList, so the last entry is the one
                         ' just saved.
                         Dim oGM = TORMETIX.modGlobal.NonPlayerList.Item(TORMETIX.modGlobal.NonPlayerList.Count)
                         Assert.Equal("Nora", oGM.GetFirstName)
                         Assert.True(oGM.IsHuman And oGM.IsGM)
                         Assert.Equal(CInt(iTeam), CInt(oGM.TeamID))
                         Assert.Equal(CInt(oGM.NonPlayerID), CInt(TORMETIX.modGlobal.TeamList.Item(iTeam).GMID))
                         Assert.True(TORMETIX.modGlobal.TeamList.Item(iTeam).HumanOwned)
                         Assert.Equal(0, CInt(TORMETIX.modGlobal.NonPlayerList.Item(iOldGM).TeamID))
                         Assert.False(C.fraNewGM.Visible)
                         ' His mailbox is made in the league's folder and in the working saves folder.
                         Assert.True(IO.File.Exists(UiDriver.SavesFile(IO.Path.Combine(TORMETIX.modGlobal.League.GetSaveName(0), "Nora_Newgm.coa"))))
                         Assert.True(IO.File.Exists(UiDriver.SavesFile("Nora_Newgm.coa")))

                         ' The league's next mail to every manager reaches him.
                         TORMETIX.modGlobal.League.GameDate = 11
                         TORMETIX.modGlobal.AdvanceDate(1)
                         Assert.Single(UiDriver.CoaEmails("Nora_Newgm.coa", Scheduling))
                         ' A second "Nora Newgm" is refused, and her mailbox keeps its mail.
                         oUI.Press(C.butNewGM)
                         C.txtFirstName.Text = "Nora"
                         C.txtLastName.Text = "Newgm"
                         ' Same first and last name as the existing manager; the mailbox file name
                         ' is built from both, so a duplicate would share that file.
                         oUI.Press(C.butSaveGM)
                         Assert.Contains(oUI.Messages, Function(m) m.Contains("A manager with this name already exists."))
                         Assert.Single(UiDriver.CoaEmails("Nora_Newgm.coa", Scheduling))
                     End Sub)
    End Sub

    <Fact>
    Public Sub EditingAManagerCanTakeHimOffTheLeague()
        UiDriver.Run(Sub(oUI)
                         ' CreateLeagueWithManager returns the team id of the human-run team it
                         ' creates.
                         Dim iTeam As Short = oUI.CreateLeagueWithManager()
                         oUI.ContinueAs(Commissioner)
                         Dim C = TORMETIX.My.MyProject.Forms.frmCommishOffice
                         Dim oGM = TORMETIX.modGlobal.NonPlayerList.Item(TORMETIX.modGlobal.TeamList.Item(iTeam).GMID)
                         Assert.True(oGM.IsHuman And TORMETIX.modGlobal.TeamList.Item(iTeam).HumanOwned)
                         ' Selects the league's human manager by his exact display name in the
                         ' managers combo.
                         C.cmbGMs.SelectedIndex = C.cmbGMs.FindStringExact("Pat Office")
                         C.chkRemove.Checked = True
                         oUI.Press(C.butSave)
                         Assert.Contains(oUI.Messages, Function(m) m.Contains("Your changes have been made"))
                         ' The same object read before the save is checked, so the edit must
                         ' change the manager in place in NonPlayerList, not replace him.
                         Assert.False(oGM.IsHuman)
                         Assert.False(TORMETIX.modGlobal.TeamList.Item(iTeam).HumanOwned)
                     End Sub)
    End Sub

    <Fact>
    Public Sub EditorDatabaseExportThenImportKeepsAChangedPlayerValueAndAllOthers()
        UiDriver.Run(Sub(oUI)
                         oUI.CreateLeagueWithManager()
                         oUI.ContinueAs(Commissioner)
                         Dim C = TORMETIX.My.MyProject.Forms.frmCommishOffice
                         Dim Players = TORMETIX.modGlobal.PlayerList
                         ' One comma-joined key per player from a spread of fields (team, name,
                         ' height, depth slot, attitude, ratings, contract years 1 and 7, option
                         ' type, exception, Bird years); comparing keys before and after shows any
                         ' field the export and import lose.
                         Dim fKey As Func(Of Integer, String) = Function(p) String.Join(",", Players.Item(p).TeamID, Players.Item(p).GetLastName, Players.Item(p).Height, Players.Item(p).DepthPG, Players.Item(p).AttitudeO, Players.Item(p).GetScoring(1), Players.Item(p).GetScoring(2), Players.Item(p).GetFG3(2), Players.Item(p).GetContractYear(1), Players.Item(p).GetContractYear(7), Players.Item(p).GetOptionType(2), Players.Item(p).Exception, Players.Item(p).BirdYears)
                         Dim sBefore As New List(Of String)
                         ' Players are 1-based while the list is 0-based, so player p's key sits
                         ' at sBefore(p - 1).
                         For p As Integer = 1 To Players.Count
                             sBefore.Add(fKey(p))
                         Next

                         oUI.Press(C.butExportDB)
                         Dim sSave As String = TORMETIX.modGlobal.League.GetSaveName(0)
                         Dim sFile As String = UiDriver.SavesFile(IO.Path.Combine(sSave, "DB", sSave & "edit.mdb"))
                         Assert.True(IO.File.Exists(sFile))
                         ' ReadRows keys the rows by PlayerID; the export must hold exactly one
                         ' row per player.
                         Assert.Equal(Players.Count, UiDriver.ReadRows(sFile, "SELECT * FROM Players", "PlayerID").Count)

                         ' An editor changes one player's scoring.
                         Dim iPlayer As Short = 5
                         ' Picks a value that surely differs from the current one: 77 becomes 78
                         ' and anything else becomes 77, so the import has a real change to apply.
                         Dim iScoring As Short = If(Players.Item(iPlayer).GetScoring(1) = 77, 78, 77)
                         ' Opens the exported file through the program's own DAO engine,
                         ' exclusively and writable, to edit it as an outside editor would.
                         Dim oDb = TORMETIX.modGlobal.DAODBEngine_definst.OpenDatabase(sFile, True, False)
                         oDb.Execute("UPDATE Players SET Scoring = " & iScoring & " WHERE PlayerID = " & iPlayer)
                         ' Closed before the import so the program can open the file itself.
                         oDb.Close()

                         oUI.Press(C.butImportDB)
                         Assert.Contains(oUI.Messages, Function(m) m.Contains("League data imported!"))
                         Assert.Equal(CInt(iScoring), CInt(Players.Item(iPlayer).GetScoring(1)))
                         For p As Integer = 1 To Players.Count
                             ' The edited player is skipped; every other player must come back
                             ' exactly as before.
                             If p <> iPlayer Then Assert.Equal(sBefore(p - 1), fKey(p))
                         Next
                     End Sub)
    End Sub

    ' A multiplayer league (behind the demo check) whose FTP site is a local server: two managers, each
    ' in his copy of the saved league, upload their team files (a depth chart, a philosophy); the
    ' commissioner, in his copy with no team file folder, downloads and imports them. In the off-season's
    ' free agency an upload the server refuses leaves Pat's file closed, and his file, with the free
    ' agents' offers, is imported after the commissioner raised the cap.
    <Fact>
    Public Sub TeamFilesOfTwoManagersAreDownloadedAndImported()
        UiDriver.Run(Sub(oUI)
                         Dim F = TORMETIX.My.MyProject.Forms
                         ' A fresh temporary folder serves as the server's root, so counting its
                         ' files counts the uploads made.
                         Dim sServer As String = IO.Path.Combine(IO.Path.GetTempPath(), "ftp-" & Guid.NewGuid().ToString("N"))
                         IO.Directory.CreateDirectory(sServer)
                         Dim oServer As Process = Nothing
                         ' StartFtpServer returns the site address and hands back the server
                         ' process through its ByRef argument, which the Finally block stops.
                         Dim sSite As String = oUI.StartFtpServer(sServer, oServer)
                         oUI.StartDemo()
                         ' Multiplayer is behind the demo check, so the flag is cleared for this
                         ' test and set back to True in Finally for the tests after it.
                         TORMETIX.modGlobal.IsDemo = False
                         Try
                             ' NewLeague returns the first manager's team; "pw" becomes the
                             ' password used below for him and for the commissioner.
                             Dim iTeamA As Short = oUI.NewLeague("Pat", "Office", 0, "pw")
                             ' A wrong password is refused and opens nothing of the league.
                             F.frmLoadLeague.cmbUsers.SelectedIndex = F.frmLoadLeague.cmbUsers.FindStringExact(Commissioner)
                             F.frmLoadLeague.txtPassword.Text = "wrong"
                             oUI.Press(F.frmLoadLeague.butContinue)
                             Assert.Contains(oUI.Messages, Function(m) m.Contains("The password entered is incorrect!"))
                             ' The top bar's office button stays hidden, so the refused password
                             ' opened none of the league.
                             Assert.False(F.frmTopBar.butOffice.Visible)
                             oUI.ContinueAs(Commissioner, "pw")
                             Dim C = F.frmCommishOffice
                             oUI.Press(C.butNewGM)
                             C.txtFirstName.Text = "Nora"
                             C.txtLastName.Text = "Newgm"
                             C.cmbTeams.SelectedIndex = 1
                             ' When the combo's second entry is the first manager's team, the
                             ' third is taken, so the two managers always run different teams.
                             If C.cmbTeams.SelectedValue = iTeamA Then C.cmbTeams.SelectedIndex = 2
                             oUI.Press(C.butSaveGM)
                             ' The GM just saved is the last entry, so the list's count is his id.
                             Dim iNora As Short = TORMETIX.modGlobal.NonPlayerList.Count
                             C.txtFTPSite.Text = sSite
                             C.txtFTPUser.Text = "mp"
                             C.txtFTPPassword.Text = "mp"
                             oUI.Press(C.butUpdateFTP)
                             Dim sLeague As String = UiDriver.SavesPath(TORMETIX.modGlobal.League.GetSaveName(0) & ".pbb")
                             ' Saves the league once; each later load of this file starts a
                             ' participant from the same saved state.
                             oUI.PressAndChooseFile(F.frmTopBar.butSave, sLeague)

                             ' Pat, in his copy, puts his bench player first on the depth chart.
                             oUI.PressAndChooseFile(F.frmTopBar.butLoad, sLeague)
                             oUI.ContinueAs("Pat Office", "pw")
                             ' Slot 1 holds the starter and slot 8 the bench player; the swap is
                             ' checked only after the commissioner imports the file.
                             Dim iStarter As Short = TORMETIX.modGlobal.TeamList.Item(iTeamA).GetDepthChart(1)
                             Dim iBench As Short = TORMETIX.modGlobal.TeamList.Item(iTeamA).GetDepthChart(8)
                             oUI.OpenRoster()
                             oUI.Press(F.frmRoster.butDepthChart)
                             Dim iRow As Integer = oUI.RowOf(F.frmRoster.GeneralGrid, 8, iBench)
                             oUI.SelectRow(F.frmRoster.GeneralGrid, iRow)
                             ' Dropping the selected bench row onto the first depth label puts him
                             ' first; the checks below expect the starter to move to slot 8.
                             oUI.Drop(F.frmRoster.fraDepthChart.Controls("labPlayer1"), iRow)
                             oUI.OpenOffice()
                             oUI.Press(F.frmOffice.butUpload)

                             ' Nora, in hers, changes her rotation.
                             oUI.PressAndChooseFile(F.frmTopBar.butLoad, sLeague)
                             oUI.ContinueAs("Nora Newgm", "password")
                             ' A value that surely differs from the current rotation: 9 becomes 3
                             ' and anything else becomes 9.
                             Dim iRotation As Short = If(TORMETIX.modGlobal.NonPlayerList.Item(iNora).Rotation = 9, 3, 9)
                             oUI.Press(F.frmOffice.butChangePhilosophy)
                             F.frmOffice.txtRotation.Text = CStr(iRotation)
                             oUI.Press(F.frmOffice.butSaveChanges)
                             oUI.Press(F.frmOffice.butUpload)
                             ' One file per manager reached the server.
                             Assert.Equal(2, IO.Directory.GetFiles(sServer).Length)

                             ' The commissioner's copy.
                             oUI.PressAndChooseFile(F.frmTopBar.butLoad, sLeague)
                             oUI.ContinueAs(Commissioner, "pw")
                             Dim sFolder As String = IO.Path.Combine(My.Application.Info.DirectoryPath, "Multiplayer")
                             ' Removes the program's Multiplayer folder so the commissioner's
                             ' download starts without it.
                             If IO.Directory.Exists(sFolder) Then IO.Directory.Delete(sFolder, True)
                             ' Before the import the commissioner's copy still has the old
                             ' starter; the upload alone changed nothing here.
                             Assert.Equal(iStarter, TORMETIX.modGlobal.TeamList.Item(iTeamA).GetDepthChart(1))
                             oUI.Press(F.frmCommishOffice.butDownload)
                             Assert.Contains(oUI.Messages, Function(m) m.Contains("Downloads Complete!"))
                             ' The download leaves the server folder empty.
                             Assert.Empty(IO.Directory.GetFiles(sServer))
                             oUI.Press(F.frmCommishOffice.butTeams)
                             Assert.Contains(oUI.Messages, Function(m) m.Contains("Team files have been imported"))
                             Assert.Equal(iBench, TORMETIX.modGlobal.TeamList.Item(iTeamA).GetDepthChart(1))
                             Assert.Equal(iStarter, TORMETIX.modGlobal.TeamList.Item(iTeamA).GetDepthChart(8))
                             Assert.Equal(iRotation, TORMETIX.modGlobal.NonPlayerList.Item(iNora).Rotation)

                             ' In the off-season's free agency (the list the college draft's end makes) Pat's team
                             ' file carries the free agents' offers.
                             TORMETIX.modGlobal.League.GameDate = 26
                             ' Day 26 with BuildFreeAgentList called by reflection (it is a
                             ' private instance method of the draft form) makes the off-season
                             ' free-agent list without running a draft.
                             GetType(TORMETIX.frmCollegeDraft).GetMethod("BuildFreeAgentList", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(F.frmCollegeDraft, Nothing)
                             Assert.NotEqual(0, TORMETIX.modGlobal.FAList.Count)
                             ' Saved and loaded again so the first manager's copy includes the
                             ' free-agent list.
                             oUI.PressAndChooseFile(F.frmTopBar.butSave, sLeague)
                             oUI.PressAndChooseFile(F.frmTopBar.butLoad, sLeague)
                             oUI.ContinueAs("Pat Office", "pw")
                             ' The server refuses his first upload (a folder of the file's name is in the way); the
                             ' team file is still closed: none of the program's open files is it.
                             Dim sInTheWay As String = IO.Path.Combine(sServer, "Team" & iTeamA & ".tem")
                             ' A folder named as the team file makes the server refuse the upload.
                             IO.Directory.CreateDirectory(sInTheWay)
                             oUI.Press(F.frmOffice.butUpload)
                             ' On Linux /proc/<pid>/fd holds one link per open file of this
                             ' process, and ls -l shows each link's target, so the team file's
                             ' name missing from the output means no handle to it is left open.
                             Dim oFiles As Process = Process.Start(New ProcessStartInfo("/bin/ls", "-l /proc/" & Process.GetCurrentProcess().Id & "/fd") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                             Assert.DoesNotContain("Team" & iTeamA & ".tem", oFiles.StandardOutput.ReadToEnd())
                             IO.Directory.Delete(sInTheWay)
                             ' With the folder gone the same upload goes through, which the later
                             ' download relies on.
                             oUI.Press(F.frmOffice.butUpload)
                             ' The commissioner has raised the cap since, so the team's cap status is no longer the
                             ' file's; the file is still read to its end.
                             oUI.PressAndChooseFile(F.frmTopBar.butLoad, sLeague)
                             oUI.ContinueAs(Commissioner, "pw")
                             F.frmCommishOffice.txtSalCap.Text = "70000000"
                             ' The cap is raised in the commissioner's copy after the manager's
                             ' file was uploaded, so the file's cap status no longer matches the
                             ' league.
                             oUI.Press(F.frmCommishOffice.butUpdateCap)
                             Dim oTeamA = TORMETIX.modGlobal.TeamList.Item(iTeamA)
                             ' Team-talk settings of the uploaded team, taken before the import;
                             ' they must come out of the import unchanged.
                             Dim sTeamTalk As String = String.Join(",", oTeamA.TC_Team_Strategy, oTeamA.TC_Team_Film, oTeamA.TC_Team_DefSet, oTeamA.GetTC_Pos_Def(1), oTeamA.GetTC_Pos_Off(5))
                             oUI.Press(F.frmCommishOffice.butDownload)
                             oUI.Press(F.frmCommishOffice.butTeams)
                             Assert.Equal(sTeamTalk, String.Join(",", oTeamA.TC_Team_Strategy, oTeamA.TC_Team_Film, oTeamA.TC_Team_DefSet, oTeamA.GetTC_Pos_Def(1), oTeamA.GetTC_Pos_Off(5)))
                         Finally
                             ' Runs whether or not an assertion failed, so the demo flag, the
                             ' server process and its folder never outlive the test.
                             TORMETIX.modGlobal.IsDemo = True
                             oServer.Kill()
                             IO.Directory.Delete(sServer, True)
                         End Try
                     End Sub)
    End Sub

    <Fact>
    Public Sub LeagueSettingsSetTheCapAndKeepOneRatingScale()
        UiDriver.Run(Sub(oUI)
                         oUI.CreateLeagueWithManager()
                         oUI.ContinueAs(Commissioner)
                         Dim C = TORMETIX.My.MyProject.Forms.frmCommishOffice
                         Dim League = TORMETIX.modGlobal.League
                         C.txtSalCap.Text = "70000000"
                         oUI.Press(C.butUpdateCap)
                         ' Every team's cap status must follow the new cap: cap minus team salary,
                         ' e.g. 70000000 - 65000000 = 5000000.
                         Assert.Equal(70000000, CInt(League.SalaryCap))
                         For t As Short = 1 To League.NumTeams
                             Assert.Equal(CLng(70000000 - TORMETIX.modGlobal.TeamList.Item(t).TeamSalary), CLng(TORMETIX.modGlobal.TeamList.Item(t).CapStatus))
                         Next
                         ' Text that is no number goes back to the default cap.
                         C.txtSalCap.Text = "seventy"
                         Assert.Equal("58680000", C.txtSalCap.Text)

                         ' The two rating scales: checking one clears the other; the checked one can't be cleared.
                         Dim bTen As Boolean = C.chkRatings10.Checked
                         ' Which box is the other one depends on the scale the league starts with.
                         Dim oOther As CheckBox = If(bTen, C.chkRatings100, C.chkRatings10)
                         Dim oCurrent As CheckBox = If(bTen, C.chkRatings10, C.chkRatings100)
                         ' Exactly one of the two scales is checked at the start.
                         Assert.NotEqual(C.chkRatings10.Checked, C.chkRatings100.Checked)
                         oOther.Checked = True
                         Assert.False(oCurrent.Checked)
                         ' DisplayMode follows the checked box: with the 100 scale checked it is
                         ' 1, with the 10 scale it is 0.
                         Assert.Equal(If(bTen, 1, 0), CInt(League.DisplayMode))
                         oOther.Checked = False
                         ' Clearing the only checked box is undone, so one scale always stays
                         ' checked and DisplayMode keeps its value.
                         Assert.True(oOther.Checked)
                         Assert.False(oCurrent.Checked)
                         Assert.Equal(If(bTen, 1, 0), CInt(League.DisplayMode))
                     End Sub)
    End Sub

    ' Expansion on day 1: Finalize Team(s) makes the new teams and opens their draft; the manager
    ' protects his players, the computer protects for the others and picks for the new teams, which
    ' end with players and stand in the standings, and get their four coaches before day 5 ends.
    <Fact>
    Public Sub ExpansionDraftGivesTheNewTeamsPlayersAndAPlaceInTheStandings()
        UiDriver.Run(Sub(oUI)
                         Dim F = TORMETIX.My.MyProject.Forms
                         Dim iTeam As Short = oUI.CreateLeagueWithManager()
                         oUI.ContinueAs(Commissioner)
                         Dim Teams = TORMETIX.modGlobal.TeamList
                         Dim iOldTeams As Short = TORMETIX.modGlobal.League.NumTeams
                         ' The human team's first current player, expected to stay with his team
                         ' through the expansion draft.
                         Dim iKept As Short = Teams.Item(iTeam).GetCurrentPlayers(1)
                         oUI.Press(F.frmCommishOffice.butExpansion)
                         ' A logo picked in another folder, with no namesake among the logos, leaves the logo as it was.
                         Dim sLogo As String = F.frmCommishOffice.txtLogo1.Text
                         oUI.PressAndChooseFile(F.frmCommishOffice.butSelectLogo1, IO.Path.Combine(My.Application.Info.DirectoryPath, "graphics", "nonplayers", "default.jpg"))
                         Assert.Equal(sLogo, F.frmCommishOffice.txtLogo1.Text)
                         oUI.Press(F.frmCommishOffice.butAddTeams)
                         Dim X = F.frmExpansionDraft
                         oUI.WaitFor(Function() X.Visible)
                         ' The protection step opens on the human manager's team.
                         Assert.Equal(CInt(iTeam), CInt(X.cmbProtectTeam.SelectedValue))
                         X.chkPlayer1.Checked = True
                         oUI.Press(X.butFinalize)
                         ' Finalize hides the protection frame, so the draft can start.
                         Assert.False(X.fraProtect.Visible)
                         oUI.Press(X.butDraftControl)
                         ' The draft runs on its own after the press; the wait ends when the label
                         ' reports the draft complete, with 120 as the wait's limit.
                         oUI.WaitFor(Function() X.labRoundsToGo.Text = "Draft Complete", 120)
                         oUI.Press(X.butDraftControl)
                         ' The second press after completion closes and disposes the draft form.
                         Assert.True(X.IsDisposed)

                         ' The player kept in the first check box is still on the human's team.
                         Assert.Equal(CInt(iTeam), CInt(TORMETIX.modGlobal.PlayerList.Item(iKept).TeamID))
                         Dim sNew As New List(Of String)
                         For t As Short = iOldTeams + 1 To TORMETIX.modGlobal.League.NumTeams
                             Assert.True(Teams.Item(t).NumPlayers > 0)
                             Dim iNumbers As New HashSet(Of Short)
                             For p As Short = 1 To Teams.Item(t).NumPlayers
                                 Dim oPlayer = TORMETIX.modGlobal.PlayerList.Item(Teams.Item(t).GetCurrentPlayers(p))
                                 Assert.Equal(CInt(t), CInt(oPlayer.TeamID))
                                 ' HashSet.Add returns False for a number already present, so each
                                 ' new team's jersey numbers must be distinct.
                                 Assert.True(iNumbers.Add(oPlayer.JerseyNum))
                             Next
                             ' City and team name, in the form the standings grids show in their
                             ' first column.
                             sNew.Add(Teams.Item(t).GetCityName() & " " & Teams.Item(t).GetTeamName())
                         Next
                         Assert.NotEmpty(sNew)
                         oUI.Press(F.frmTopBar.butStandings)
                         Dim S = F.frmStandings
                         oUI.WaitFor(Function() S.Visible)
                         Dim sShown As New List(Of String)
                         ' Collects the first-column names of both conference grids; each new team
                         ' must appear in one of them.
                         For Each oGrid As DataGridView In New DataGridView() {S.Conf1Grid, S.Conf2Grid}
                             For r As Integer = 0 To oGrid.RowCount - 1
                                 sShown.Add(CStr(oGrid.Item(0, r).Value))
                             Next
                         Next
                         For Each sName As String In sNew
                             Assert.Contains(sName, sShown)
                         Next
                         oUI.Press(F.frmTopBar.butOffice)
                         ' Opening the office closes the standings, and the wait makes sure it is
                         ' gone before the calendar moves.
                         oUI.WaitFor(Function() S.IsDisposed)

                         ' The computer hires the new teams' coaches on days 2-5 from the free coaches of
                         ' their country, and the league goes on past day 5 with all four jobs filled.
                         Assert.Equal(iOldTeams + 2, CInt(TORMETIX.modGlobal.League.NumTeams))
                         oUI.AdvanceTo(6)
                         Assert.True(TORMETIX.modGlobal.League.GameDate > 5)
                         For t As Short = iOldTeams + 1 To TORMETIX.modGlobal.League.NumTeams
                             For c As Short = 1 To 4
                                 Assert.True(Teams.Item(t).GetCoachID(c) > 0)
                             Next
                         Next
                     End Sub)
    End Sub

    ' A computer team's player with no credits yet (a rookie from an imported draft pool keeps 0
    ' until the season's end) is weighed for protection like the others, and the board is built.
    <Fact>
    Public Sub ExpansionProtectionWeighsAPlayerWithNoCredits()
        UiDriver.Run(Sub(oUI)
                         Dim F = TORMETIX.My.MyProject.Forms
                         Dim iTeam As Short = oUI.CreateLeagueWithManager()
                         oUI.ContinueAs(Commissioner)
                         Dim Teams = TORMETIX.modGlobal.TeamList
                         ' Any team but the human's; the assertion confirms it is computer-run,
                         ' since only those protect automatically.
                         Dim iOther As Short = If(iTeam = 1, 2, 1)
                         Assert.False(Teams.Item(iOther).HumanOwned)
                         Dim oRookie = TORMETIX.modGlobal.PlayerList.Item(Teams.Item(iOther).GetCurrentPlayers(1))
                         ' No credits, no experience and three contract years make this first
                         ' player look like a rookie from a draft pool.
                         oRookie.Credits = 0
                         oRookie.SetExperience(0, 1)
                         oRookie.ContractYearsLeft = 3
                         oUI.Press(F.frmCommishOffice.butExpansion)
                         oUI.Press(F.frmCommishOffice.butAddTeams)
                         Dim X = F.frmExpansionDraft
                         oUI.WaitFor(Function() X.Visible)
                         X.chkPlayer1.Checked = True
                         oUI.Press(X.butFinalize)

                         Assert.False(X.fraProtect.Visible)
                         ' A non-empty draft board shows the protection step finished despite the
                         ' player with no credits.
                         Assert.True(X.DraftGrid.RowCount > 0)
                         oUI.Press(X.butDraftControl)
                         oUI.WaitFor(Function() X.labRoundsToGo.Text = "Draft Complete", 120)
                         oUI.Press(X.butDraftControl)
                     End Sub)
    End Sub

    ' The computer drafts for a new team by need, while every position is on the board: in rounds 2
    ' to 5 only at a position the team has not filled, so after five rounds no two of its players
    ' share one; in rounds 7 to 10 at none where it has two already. (Here the five weakest
    ' players of each computer team play the five positions on two-year deals at 9,000 a credit,
    ' too dear for it to protect, so no position runs out.)
    <Fact>
    Public Sub ExpansionDraftPicksForTheNewTeamsNeeds()
        UiDriver.Run(Sub(oUI)
                         Dim F = TORMETIX.My.MyProject.Forms
                         oUI.CreateLeagueWithManager()
                         oUI.ContinueAs(Commissioner)
                         Dim Teams = TORMETIX.modGlobal.TeamList
                         Dim iOldTeams As Short = TORMETIX.modGlobal.League.NumTeams
                         For t As Short = 1 To iOldTeams
                             Dim oTeam = Teams.Item(t)
                             If oTeam.HumanOwned Then Continue For
                             Dim oRoster = Enumerable.Range(1, oTeam.NumPlayers).Select(Function(p) TORMETIX.modGlobal.PlayerList.Item(oTeam.GetCurrentPlayers(p)))
                             Dim iPos As Short = 0
                             ' ToList fixes the five weakest players before their positions and
                             ' contracts are changed.
                             For Each oPlayer In oRoster.OrderBy(Function(o) o.Credits).Take(5).ToList()
                                 iPos += 1
                                 oPlayer.Position = iPos
                                 oPlayer.ContractYearsLeft = 2
                                 ' Salary of 9000 per credit for the first contract year, e.g. 40
                                 ' credits give 360000.
                                 oPlayer.SetContractYear(oPlayer.Credits * 9000, 1)
                             Next
                         Next
                         oUI.Press(F.frmCommishOffice.butExpansion)
                         oUI.Press(F.frmCommishOffice.butAddTeams)
                         Dim X = F.frmExpansionDraft
                         oUI.WaitFor(Function() X.Visible)
                         X.chkPlayer1.Checked = True
                         oUI.Press(X.butFinalize)
                         ' The label reads "N rounds left"; its first word is the draft's total
                         ' number of rounds.
                         Dim iRounds As Integer = CInt(X.labRoundsToGo.Text.Split(" "c)(0))
                         ' More than ten rounds are needed, or the checks after rounds 5 and 10
                         ' would never run.
                         Assert.True(iRounds > 10)
                         ' Most players at one position on a new team, when the given number of rounds is done.
                         Dim iMost As New Dictionary(Of Integer, Integer)
                         ' Runs on every change of the label; it records the counts only when the
                         ' label shows that 5 or 10 rounds are done, e.g. with 12 rounds at "7
                         ' rounds left" and at "2 rounds left".
                         AddHandler X.labRoundsToGo.TextChanged,
                             Sub()
                                 For Each iDone As Integer In New Integer() {5, 10}
                                     If X.labRoundsToGo.Text = CStr(iRounds - iDone) & " rounds left" Then
                                         iMost(iDone) = 0
                                         For t As Short = iOldTeams + 1 To TORMETIX.modGlobal.League.NumTeams
                                             ' Sized 0 to 5 so positions 1 to 5 index it directly.
                                             Dim iCount(5) As Integer
                                             For p As Short = 1 To Teams.Item(t).NumPlayers
                                                 Dim iPos As Short = TORMETIX.modGlobal.PlayerList.Item(Teams.Item(t).GetCurrentPlayers(p)).Position
                                                 iCount(iPos) += 1
                                                 iMost(iDone) = Math.Max(iMost(iDone), iCount(iPos))
                                             Next
                                         Next
                                     End If
                                 Next
                             End Sub
                         oUI.Press(X.butDraftControl)
                         oUI.WaitFor(Function() X.labRoundsToGo.Text = "Draft Complete", 120)
                         oUI.Press(X.butDraftControl)

                         ' A key the handler never set throws here, so this also checks that the
                         ' label passed through the fifth round's text.
                         Assert.Equal(1, iMost(5))
                         Assert.True(iMost(10) <= 2, iMost(10) & " at one position")
                     End Sub)
    End Sub

End Class
