' Checks the manager's office (its e-mail, phone, play editor and dates panel) and the team info
' screen, in a league made with a human manager. Each test runs its steps inside UiDriver.Run,
' presses controls through the driver and asserts on both the forms and the program's global
' lists. Where an event belongs to a given day, the test sets GameDate before ContinueAs opens the
' office, and for posted e-mails lets AdvanceDate move one day, so the office shows them. What an
' action stores is read back from the saved files through ReadRows and CoaEmails.
Option Strict Off
Option Explicit On

' The manager's office and the team info screen, from a league created with a human GM: the office
' shows his team, e-mail is read, answered and deleted, the owner's call is answered, a play is made
' in the play editor.
Public Class OfficeTests

    ''' <summary>
    ''' Manager is the name the tests continue as and switch back to; ManagerCoa is that name with
    ''' its space turned into an underscore, the saved file whose Emails and Calls rows are read
    ''' back.
    ''' </summary>
    Private Const Manager As String = "Pat Office"
    Private Const ManagerCoa As String = "Pat_Office.coa"
    ''' <summary>
    ''' Subject of the e-mail PostDay12 posts, matched exactly whenever it is opened or looked up.
    ''' </summary>
    Private Const Scheduling As String = "Scheduling For The Season"

    ' The league's day-12 events (the scheduling e-mail), posted by the program's own day change.
    Private Shared Sub PostDay12()
        ' Starting at 11 and advancing one day, rather than setting 12, makes the day change
        ' itself run and post that day's e-mail.
        TORMETIX.modGlobal.League.GameDate = 11
        TORMETIX.modGlobal.AdvanceDate(1)
    End Sub

    <Fact>
    Public Sub OfficeShowsTheManagersTeamAndItsRoomUnderTheCap()
        UiDriver.Run(Sub(oUI)
                         ' The returned index picks the team whose figures the office labels must
                         ' show.
                         Dim iTeam As Short = oUI.CreateLeagueWithManager()
                         oUI.ContinueAs(Manager)
                         Dim O = TORMETIX.My.MyProject.Forms.frmOffice
                         Dim oTeam = TORMETIX.modGlobal.TeamList.Item(iTeam)
                         ' The payroll is this year's pay of the team's players, of its own free agents (held
                         ' against the cap) and of the players it cut.
                         Dim lPayroll As Long = oTeam.GetCutSalary(1)
                         For p As Integer = 1 To TORMETIX.modGlobal.PlayerList.Count
                             With TORMETIX.modGlobal.PlayerList.Item(p)
                                 ' Or evaluates both sides; a free agent counts only when his last
                                 ' team was this one, so players of other teams and other free
                                 ' agents stay out.
                                 If .TeamID = iTeam Or (.TeamID = 0 And .LastTeamID = iTeam) Then lPayroll += .GetContractYear(1)
                             End With
                         Next
                         Assert.Equal(oTeam.GetCityName & " " & oTeam.GetTeamName, O.labTeamName.Text)
                         ' Format with "0,000" groups thousands and pads to four digits, e.g.
                         ' 52500000 gives "52,500,000" and 500 gives "0,500".
                         Assert.Equal(Format(lPayroll, "0,000"), O.labTeamSalary.Text)
                         ' Cap room is cap minus payroll and may be negative: a 60,000,000 cap and
                         ' a 61,500,000 payroll show "-1,500,000".
                         Assert.Equal(Format(TORMETIX.modGlobal.League.SalaryCap - lPayroll, "0,000"), O.labCapStatus.Text)
                         Assert.Equal("General Manager", O.labJobTitle.Text)
                     End Sub)
    End Sub

    <Fact>
    Public Sub OpeningAnEmailMarksThatEmailRead()
        UiDriver.Run(Sub(oUI)
                         oUI.CreateLeagueWithManager()
                         PostDay12()
                         oUI.ContinueAs(Manager)
                         Dim O = TORMETIX.My.MyProject.Forms.frmOffice
                         ' The welcome e-mail's subject is read from the saved file instead of
                         ' written here; Single also requires exactly one e-mail dated before day
                         ' 12.
                         Dim sWelcome As String = UiDriver.ReadRows(UiDriver.SavesFile(ManagerCoa), "SELECT * FROM Emails WHERE Day < 12", "Subject").Single()("Subject")
                         ' Both are unread, so the office shows the new-mail icon with their count.
                         Assert.True(O.imgNewMail.Visible)
                         Assert.Equal("2", O.labNewEmail.Text)
                         oUI.Press(O.imgNewMail)
                         ' Opening the list leaves the e-mail unread; only selecting it, below,
                         ' turns Read from 0 to 1 in the file.
                         Assert.Equal(0, CInt(UiDriver.CoaEmails(ManagerCoa, sWelcome).Single()("Read")))
                         oUI.SelectEmail(sWelcome)
                         Assert.Equal(sWelcome, O.labSubject.Text)
                         Assert.NotEqual("", O.txtEmail.Text)
                         Assert.Equal(1, CInt(UiDriver.CoaEmails(ManagerCoa, sWelcome).Single()("Read")))
                         ' Read after New Year (day 200), the day-12 e-mail keeps its own date, in the season's first year.
                         TORMETIX.modGlobal.League.GameDate = 200
                         oUI.SelectEmail(Scheduling)
                         ' Right keeps the last two characters of the season number, so the year
                         ' shows as two digits.
                         Assert.Equal("7/1/" & Right(CStr(TORMETIX.modGlobal.League.SeasonID), 2), O.labDate.Text)
                     End Sub)
    End Sub

    <Fact>
    Public Sub DeletingAnEmailRemovesItButOneAwaitingAnAnswerStays()
        UiDriver.Run(Sub(oUI)
                         oUI.CreateLeagueWithManager()
                         PostDay12()
                         oUI.ContinueAs(Manager)
                         Dim O = TORMETIX.My.MyProject.Forms.frmOffice
                         Dim sWelcome As String = UiDriver.ReadRows(UiDriver.SavesFile(ManagerCoa), "SELECT * FROM Emails WHERE Day < 12", "Subject").Single()("Subject")
                         oUI.OpenEmail(sWelcome)
                         oUI.Press(O.butDelete)
                         ' Deleting removes it from the list on screen and from the saved file
                         ' alike.
                         Assert.DoesNotContain(sWelcome, oUI.EmailSubjects())
                         Assert.Empty(UiDriver.CoaEmails(ManagerCoa, sWelcome))

                         oUI.SelectEmail(Scheduling)
                         oUI.Press(O.butDelete)
                         ' An e-mail still waiting for an answer refuses the delete: the message
                         ' is shown and the e-mail stays in both the list and the file.
                         Assert.Contains(oUI.Messages, Function(m) m.Contains("You cannot delete this email until you perform an action!"))
                         Assert.Contains(Scheduling, oUI.EmailSubjects())
                         Assert.Single(UiDriver.CoaEmails(ManagerCoa, Scheduling))

                         ' An answer is wanted only on the e-mail's day and the next: two days on, it can go.
                         TORMETIX.modGlobal.League.GameDate = 14
                         oUI.OpenEmail(Scheduling)
                         ' On day 14 the answer button is disabled, and that is when the delete
                         ' goes through.
                         Assert.False(O.butAction1.Enabled)
                         oUI.Press(O.butDelete)
                         Assert.Empty(UiDriver.CoaEmails(ManagerCoa, Scheduling))
                     End Sub)
    End Sub

    <Fact>
    Public Sub DefaultAnswerToTheScheduleEmailGivesEveryTeamTheSameNumberOfGames()
        UiDriver.Run(Sub(oUI)
                         oUI.CreateLeagueWithManager()
                         PostDay12()
                         oUI.ContinueAs(Manager)
                         Dim O = TORMETIX.My.MyProject.Forms.frmOffice
                         oUI.OpenEmail(Scheduling)
                         ' On day 12 the scheduling e-mail offers "default" as its first answer
                         ' and lets it be pressed.
                         Assert.Equal("default", O.butAction1.Text)
                         Assert.True(O.butAction1.Enabled)
                         oUI.Press(O.butAction1)

                         ' The schedule is made and the league moves on to day 13.
                         Assert.Equal(13, CInt(TORMETIX.modGlobal.League.GameDate))
                         ' Games per team over the whole year: each game adds one for its home
                         ' team and one for its visitor, and a team's first game starts it from 0.
                         ' A team with 41 home and 41 away games ends at 82.
                         Dim dGames As New Dictionary(Of Integer, Integer)
                         For d As Integer = 1 To 365
                             For g As Integer = 1 To TORMETIX.modGlobal.ScheduleList(d).Count
                                 Dim oGame = TORMETIX.modGlobal.ScheduleList(d).Item(g)
                                 ' No team is scheduled against itself.
                                 Assert.NotEqual(oGame.Home, oGame.Visitor)
                                 For Each t As Integer In New Integer() {oGame.Home, oGame.Visitor}
                                     dGames(t) = If(dGames.ContainsKey(t), dGames(t), 0) + 1
                                 Next
                             Next
                         Next
                         ' Team 1's count is the yardstick; dGames(t) throws for a team with no
                         ' game at all, which fails the test as well.
                         Dim iGames As Integer = dGames(1)
                         ' Each team must get at least 82 games and, by the loop below, all the
                         ' same number.
                         Assert.True(iGames >= 82, "team 1 plays " & iGames)
                         For t As Integer = 1 To TORMETIX.modGlobal.League.NumTeams
                             Assert.Equal(iGames, dGames(t))
                         Next

                         ' The answer is recorded: the e-mail no longer waits for one and can go.
                         Assert.Equal(1, CInt(UiDriver.CoaEmails(ManagerCoa, Scheduling).Single()("ActionTaken")))
                         oUI.OpenEmail(Scheduling)
                         ' With the answer recorded, the action button is disabled and the delete
                         ' is no longer refused.
                         Assert.False(O.butAction1.Enabled)
                         oUI.Press(O.butDelete)
                         Assert.Empty(UiDriver.CoaEmails(ManagerCoa, Scheduling))
                     End Sub)
    End Sub

    <Fact>
    Public Sub PraisingAPlayerToTheMediaRaisesHisAttitudeAndFilesTheStory()
        UiDriver.Run(Sub(oUI)
                         Dim iTeam As Short = oUI.CreateLeagueWithManager()
                         oUI.ContinueAs(Manager)
                         Dim F = TORMETIX.My.MyProject.Forms
                         ' GetCurrentPlayers(1) takes the first player on the team's roster.
                         Dim iPlayer As Short = TORMETIX.modGlobal.TeamList.Item(iTeam).GetCurrentPlayers(1)
                         Dim oPlayer = TORMETIX.modGlobal.PlayerList.Item(iPlayer)
                         ' A hot streak during the season: the paper asks his GM for a comment the next day.
                         TORMETIX.modGlobal.League.GameDate = 150
                         ' GenMedia runs on day 150; the date is then set to 151 directly, without
                         ' a day change.
                         TORMETIX.modMedia.GenMedia(iPlayer, 4)
                         TORMETIX.modGlobal.League.GameDate = 151
                         ' The subject must match the generated one exactly, with the names joined
                         ' by one space.
                         Dim sSubject As String = "Comment wanted RE: " & oPlayer.GetFirstName & " " & oPlayer.GetLastName
                         ' Attitude and rhythm are taken before the answer to measure its effect.
                         Dim dAttitude As Double = oPlayer.AttitudeO
                         Dim iRhythm As Integer = oPlayer.Rhythm
                         oUI.OpenEmail(sSubject)
                         Assert.Equal("praise player", F.frmOffice.butAction3.Text)
                         oUI.Press(F.frmOffice.butAction3)

                         ' Praise adds exactly 1 to AttitudeO and takes 1 to 3 from Rhythm;
                         ' InRange is inclusive, so a rhythm of 50 may end at 47, 48 or 49.
                         Assert.Equal(dAttitude + 1, oPlayer.AttitudeO)
                         Assert.InRange(CInt(oPlayer.Rhythm), iRhythm - 3, iRhythm - 1)
                         Assert.True(F.frmFeedback.Visible)
                         Assert.Contains("appreciated your comments", F.frmFeedback.labFeedback.Text)
                         ' Single requires exactly one MediaNews row with this player's id in
                         ' working.pbb; it is dated 152, a day after the answer, carries value 8
                         ' and names the manager's team.
                         Dim oStory = UiDriver.ReadRows(UiDriver.SavesFile("working.pbb"), "SELECT * FROM MediaNews WHERE RefID = " & iPlayer, "Title", "StoryValue", "Day", "MainTeam").Single()
                         Assert.Contains("offers high praise for " & oPlayer.GetLastName, CStr(oStory("Title")))
                         Assert.Equal(8, CInt(oStory("StoryValue")))
                         Assert.Equal(152, CInt(oStory("Day")))
                         Assert.Equal(CInt(iTeam), CInt(oStory("MainTeam")))
                         ' The e-mail is marked as answered in the manager's file.
                         Assert.Equal(1, CInt(UiDriver.CoaEmails(ManagerCoa, sSubject).Single()("ActionTaken")))

                         oUI.Press(F.frmFeedback.butClose)
                         oUI.WaitFor(Function() Not F.frmFeedback.Visible, 5)
                     End Sub)
    End Sub

    <Fact>
    Public Sub ExercisingDraftRightsSignsThePlayerToTheTeam()
        UiDriver.Run(Sub(oUI)
                         Dim iTeam As Short = oUI.CreateLeagueWithManager()
                         Dim Players = TORMETIX.modGlobal.PlayerList
                         Dim oTeam = TORMETIX.modGlobal.TeamList.Item(iTeam)
                         ' A free agent whose rights the team holds: on day 9 the league asks its GM.
                         Dim iPlayer As Short = 0
                         ' The first free agent whose last team was another one is taken; Exit For
                         ' stops at that match.
                         For p As Short = 1 To Players.Count
                             If Players.Item(p).TeamID = 0 And Players.Item(p).LastTeamID <> iTeam Then iPlayer = p : Exit For
                         Next
                         Dim oPlayer = Players.Item(iPlayer)
                         ' The rights are set before the day 8 to 9 change, so the change sees
                         ' them and posts the e-mail.
                         oPlayer.RightsHeld = iTeam
                         TORMETIX.modGlobal.League.GameDate = 8
                         TORMETIX.modGlobal.AdvanceDate(1)
                         oUI.ContinueAs(Manager)
                         Dim O = TORMETIX.My.MyProject.Forms.frmOffice
                         ' Roster size and salary are taken before the answer so the asserts can
                         ' measure what signing adds.
                         Dim iPlayers As Short = oTeam.NumPlayers
                         Dim lSalary As Long = oTeam.TeamSalary
                         oUI.OpenEmail(oPlayer.GetFirstName & " " & oPlayer.GetLastName & " Draft Rights")
                         Assert.Equal("exercise rights", O.butAction1.Text)
                         oUI.Press(O.butAction1)

                         Assert.Equal(CInt(iTeam), CInt(oPlayer.TeamID))
                         Assert.Equal(0, CInt(oPlayer.RightsHeld))
                         Assert.Equal(iPlayers + 1, CInt(oTeam.NumPlayers))
                         ' The signed player goes into the last roster slot.
                         Assert.Equal(CInt(oPlayer.PlayerID), CInt(oTeam.GetCurrentPlayers(oTeam.NumPlayers)))
                         Assert.Equal(2, CInt(oPlayer.ContractYears))
                         ' Team salary grows by exactly the player's first-year pay.
                         Assert.Equal(lSalary + oPlayer.GetContractYear(1), CLng(oTeam.TeamSalary))
                         ' The transaction log in working.pbb gets an entry that starts with the
                         ' rights text and is filed under this team.
                         Assert.Contains(UiDriver.ReadRows(UiDriver.SavesFile("working.pbb"), "SELECT * FROM Transactions", "Transaction", "TeamID"), Function(r) CStr(r("Transaction")).StartsWith("Draft rights exercised by the " & oTeam.GetTeamName) And CInt(r("TeamID")) = iTeam)
                         ' The answer is recorded: opened again, the e-mail offers nothing more to do.
                         Dim sSubject As String = oPlayer.GetFirstName & " " & oPlayer.GetLastName & " Draft Rights"
                         Assert.Equal(1, CInt(UiDriver.CoaEmails(ManagerCoa, sSubject).Single()("ActionTaken")))
                         oUI.OpenEmail(sSubject)
                         Assert.False(O.butAction1.Enabled)
                     End Sub)
    End Sub

    <Fact>
    Public Sub OwnersCallIsAnsweredAndSetsTheTeamsPlans()
        UiDriver.Run(Sub(oUI)
                         Dim iTeam As Short = oUI.CreateLeagueWithManager()
                         oUI.ContinueAs(Manager)
                         Dim O = TORMETIX.My.MyProject.Forms.frmOffice
                         Dim oTeam = TORMETIX.modGlobal.TeamList.Item(iTeam)
                         ' Day 1: the owner is on the line.
                         Dim iCall As Short = TORMETIX.modGlobal.CallLoaded
                         Assert.True(iCall > 0)
                         ' The ringer timer is already running before the phone is pressed.
                         Assert.True(O.RingerTimer.Enabled)
                         oUI.Press(O.butPhone)
                         Assert.True(O.fraPhone.Visible)
                         Assert.Equal(oTeam.GetOwnerName, O.labCaller.Text)
                         Assert.Equal("We'll make a good playoff run", O.labResponse1.Text)
                         ' Each answer shows the next question's choices: the spending choice is
                         ' read only after the win plan is answered.
                         oUI.Press(O.butResponse1)
                         ' The playoff answer sets PlanWin to 4, and the cap answer below sets
                         ' PlanSpend to 0.
                         Assert.Equal(4, CInt(oTeam.PlanWin))
                         Assert.Equal("At least $5 mil under the cap", O.labResponse0.Text)
                         oUI.Press(O.butResponse0)
                         Assert.Equal(0, CInt(oTeam.PlanSpend))

                         ' The call is over: it is marked taken and no other call waits.
                         Assert.True(CBool(UiDriver.ReadRows(UiDriver.SavesFile(ManagerCoa), "SELECT * FROM Calls WHERE Id = " & iCall, "Taken").Single()("Taken")))
                         ' After CheckPhone runs again, CallLoaded is 0: no call remains.
                         TORMETIX.modGlobal.CheckPhone()
                         Assert.Equal(0, CInt(TORMETIX.modGlobal.CallLoaded))
                     End Sub)
    End Sub

    <Fact>
    Public Sub PlayMadeInTheEditorIsSavedLoadedAgainAndRun()
        UiDriver.Run(Sub(oUI)
                         oUI.CreateLeagueWithManager()
                         oUI.ContinueAs(Manager)
                         Dim F = TORMETIX.My.MyProject.Forms
                         oUI.Press(F.frmOffice.butEditor)
                         oUI.WaitFor(Function() F.frmPlayEditor.Visible, 10)
                         Dim E = F.frmPlayEditor
                         ' Index 0 is Nothing so that index p is player p, and the spots array
                         ' below follows the same order.
                         Dim oPlayers() As PictureBox = {Nothing, E.picPlayer1, E.picPlayer2, E.picPlayer3, E.picPlayer4, E.picPlayer5}
                         oUI.Press(E.butNewPlay)
                         ' Stage 1: the five are placed on spots 1, 6, 7, 12 and 13; the point guard passes to the shooting guard.
                         Dim oSpots() As PictureBox = {Nothing, E.imgSpot1, E.imgSpot6, E.imgSpot7, E.imgSpot12, E.imgSpot13}
                         For p As Integer = 1 To 5
                             Assert.True(oPlayers(p).Visible)
                             ' A marker is pressed and then a spot, which places that player on
                             ' it.
                             oUI.Press(oPlayers(p))
                             oUI.Press(oSpots(p))
                         Next
                         oUI.Choose(E.cmbTarget, "Shooting Guard")
                         ' Stage 1's position of the point guard, compared after loading and after
                         ' running.
                         Dim oStage1 As Drawing.Point = E.picPlayer1.Location
                         ' Stage 2: the point guard cuts to the free throw line, the shooting guard dribbles to the corner.
                         oUI.Press(E.butNextStage)
                         oUI.Press(E.picPlayer1)
                         ' In stage 2 only the point guard moves, to spot 14; the others keep
                         ' their stage 1 spots.
                         oUI.Press(E.imgSpot14)
                         oUI.Choose(E.cmbAction, "Dribble")
                         oUI.Choose(E.cmbTarget, "Right Short Corner")
                         Dim oStage2 As Drawing.Point = E.picPlayer1.Location
                         Assert.NotEqual(oStage1, oStage2)
                         E.txtPlayName.Text = "Test Cut"
                         oUI.Press(E.butSavePlay)
                         ' The saved play is a file in the plays folder beside the program, named
                         ' after the play's name.
                         Dim sFile As String = IO.Path.Combine(My.Application.Info.DirectoryPath, "plays", "Test Cut.ply")
                         ' Finally deletes the file even when an assert fails, so no test leaves
                         ' the play behind.
                         Try
                             ' Each stage table holds one row; its seven values are joined with
                             ' spaces and the two stages with "|". The locations read 1 6 7 12 13,
                             ' then 14 6 7 12 13, the spots placed; the last two numbers of each
                             ' row are the stored action and receiver.
                             Assert.Equal("1 6 7 12 13 0 2|14 6 7 12 13 1 8", String.Join("|", From s In {"Stage1", "Stage2"} Select String.Join(" ", UiDriver.ReadRows(sFile, "SELECT * FROM " & s, "PGLoc", "SGLoc", "SFLoc", "PFLoc", "CLoc", "Action", "Receiver").Single().Values)))

                             ' Opened again, the play is loaded from its file and run: the markers go through its stages.
                             oUI.Press(E.butClose)
                             oUI.Press(F.frmOffice.butEditor)
                             oUI.WaitFor(Function() F.frmPlayEditor.Visible, 10)
                             ' E is fetched again because a closed form's default instance may be
                             ' a new one.
                             E = F.frmPlayEditor
                             E.cmbPlays.SelectedItem = "Test Cut.ply"
                             oUI.Press(E.butLoadPlay)
                             ' Loading shows the first stage: stage 1 positions and target.
                             Assert.Equal(oStage1, E.picPlayer1.Location)
                             Assert.Equal("Shooting Guard", E.cmbTarget.Text)
                             oUI.Press(E.butRunPlay)
                             ' Running ends when MoveTimer stops; the markers then stand at the
                             ' last stage.
                             oUI.WaitFor(Function() Not E.MoveTimer.Enabled, 10)
                             Assert.Equal(oStage2, E.picPlayer1.Location)
                             Assert.Equal("Right Short Corner", E.cmbTarget.Text)
                             ' A new play with only the point guard placed: the four unplaced stay where they are as it runs.
                             oUI.Press(E.butNewPlay)
                             oUI.Press(E.picPlayer1)
                             oUI.Press(E.imgSpot1)
                             ' Player 2 was never placed, so his marker's position before running
                             ' is the one that must hold.
                             Dim oUnplaced As Drawing.Point = E.picPlayer2.Location
                             oUI.Press(E.butRunPlay)
                             oUI.WaitFor(Function() Not E.MoveTimer.Enabled, 10)
                             Assert.Equal(oUnplaced, E.picPlayer2.Location)
                             oUI.Press(E.butClose)
                         Finally
                             IO.File.Delete(sFile)
                         End Try
                     End Sub)
    End Sub

    <Fact>
    Public Sub TeamInfoShowsTheChosenTeamAndKeepsItsArenaEdit()
        UiDriver.Run(Sub(oUI)
                         Dim iTeam As Short = oUI.CreateLeagueWithManager()
                         oUI.ContinueAs(Manager)
                         Dim F = TORMETIX.My.MyProject.Forms
                         oUI.Press(F.frmTopBar.butTeamInfo)
                         oUI.WaitFor(Function() F.frmTeamInfo.Visible, 10)
                         Dim T = F.frmTeamInfo
                         Dim oTeam = TORMETIX.modGlobal.TeamList.Item(iTeam)
                         ' SelectedValue holds a team id, converted to Short to compare with the
                         ' manager's team.
                         Assert.Equal(iTeam, CShort(T.cmbTeams.SelectedValue))
                         Assert.Equal(oTeam.GetArena, T.labArenaName.Text)
                         Assert.Equal(Format(oTeam.Capacity, "0,000"), T.labCapacity.Text)

                         ' Another team of the list shows that team's numbers.
                         T.cmbTeams.SelectedIndex = If(T.cmbTeams.SelectedIndex = 0, 1, 0)
                         Dim oOther = TORMETIX.modGlobal.TeamList.Item(CShort(T.cmbTeams.SelectedValue))
                         Assert.NotEqual(iTeam, oOther.TeamID)
                         Assert.Equal(oOther.GetArena, T.labArenaName.Text)
                         ' The record reads wins, hyphen, losses, e.g. "10-5".
                         Assert.Equal(oOther.TeamWins & "-" & oOther.TeamLosses, T.labWLRecord.Text)

                         ' Edit opens the boxes, the second press keeps what was typed.
                         oUI.Press(T.butEdit)
                         Assert.True(T.txtCapacity.Visible)
                         T.txtArenaName.Text = "Harbour Hall"
                         T.txtCapacity.Text = "21000"
                         oUI.Press(T.butEdit)
                         Assert.False(T.txtCapacity.Visible)
                         Assert.Equal("Harbour Hall", oOther.GetArena)
                         Assert.Equal(21000, CInt(oOther.Capacity))
                         ' The capacity label is formatted again with thousands grouped.
                         Assert.Equal("21,000", T.labCapacity.Text)
                     End Sub)
    End Sub

    ' The office in front is the chosen user's: the top bar's user list to the commissioner and
    ' back, and the top bar's Load of the league entered as its other manager.
    <Fact>
    Public Sub OfficeInFrontIsTheChosenUsers()
        UiDriver.Run(Sub(oUI)
                         Dim F = TORMETIX.My.MyProject.Forms
                         Dim iTeam As Short = oUI.CreateLeagueWithManager()
                         oUI.ContinueAs(Manager)
                         ' FrontOffice must return this very form instance, checked with Same.
                         oUI.SwitchUser("Commissioner's Office")
                         Assert.Same(F.frmCommishOffice, oUI.FrontOffice())
                         ' The commissioner gives the league a second manager.
                         Dim C = F.frmCommishOffice
                         oUI.Press(C.butNewGM)
                         C.txtFirstName.Text = "Nora"
                         C.txtLastName.Text = "Newgm"
                         C.txtAge.Text = "52"
                         ' Team 3 if the manager has team 2, else team 2, so the new manager never
                         ' gets his team.
                         C.cmbTeams.SelectedValue = CShort(If(iTeam = 2, 3, 2))
                         ' The team is read from the combo after setting it, to compare after
                         ' loading.
                         Dim oNora = TORMETIX.modGlobal.TeamList.Item(CShort(C.cmbTeams.SelectedValue))
                         oUI.Press(C.butSaveGM)
                         oUI.SwitchUser(Manager)
                         Assert.Same(F.frmOffice, oUI.FrontOffice())
                         ' The name label puts first and last name on two lines.
                         Assert.Equal("Pat" & vbCrLf & "Office", F.frmOffice.labName.Text)

                         ' The league is saved and then loaded again through the same file, so the
                         ' second manager comes from what was just written.
                         Dim sSave As String = UiDriver.SavesPath(TORMETIX.modGlobal.League.GetSaveName(0) & ".pbb")
                         oUI.PressAndChooseFile(F.frmTopBar.butSave, sSave)
                         oUI.PressAndChooseFile(F.frmTopBar.butLoad, sSave)
                         ' Loading as the new manager brings up the same office form, now filled
                         ' with her name, age and team.
                         oUI.LoadUser("Nora Newgm")
                         Assert.Same(F.frmOffice, oUI.FrontOffice())
                         Assert.Equal("Nora" & vbCrLf & "Newgm", F.frmOffice.labName.Text)
                         Assert.Equal("52", F.frmOffice.labAge.Text)
                         Assert.Equal(oNora.GetCityName & " " & oNora.GetTeamName, F.frmOffice.labTeamName.Text)
                     End Sub)
    End Sub

    ' Once the schedule is made (day 13), the office shows the team's next game, and Opponent
    ' opens that team's roster.
    <Fact>
    Public Sub OfficeShowsTheNextGameAndOpponentOpensItsRoster()
        UiDriver.Run(Sub(oUI)
                         Dim F = TORMETIX.My.MyProject.Forms
                         Dim iTeam As Short = oUI.CreateLeagueWithManager()
                         PostDay12()
                         oUI.ContinueAs(Manager)
                         oUI.OpenEmail(Scheduling)
                         oUI.Press(F.frmOffice.butAction1)
                         oUI.OpenOffice()
                         ' The team's first game from today in the schedule.
                         Dim iDay As Integer = TORMETIX.modGlobal.League.GameDate - 1
                         Dim iOpponent As Short = 0
                         Do While iOpponent = 0
                             iDay += 1
                             With TORMETIX.modGlobal.ScheduleList(iDay)
                                 ' Every game of a day is checked; a match on either side gives
                                 ' the other team as the opponent.
                                 For g As Short = 1 To .Count
                                     If .Item(g).Home = iTeam Then iOpponent = .Item(g).Visitor
                                     If .Item(g).Visitor = iTeam Then iOpponent = .Item(g).Home
                                 Next
                             End With
                         Loop
                         ' The label starts with the game's short date and ends with the
                         ' opponent's city.
                         Assert.StartsWith("Next Game : " & TORMETIX.modGlobal.ConvertShortDate(iDay), F.frmOffice.labNextGame.Text)
                         Assert.EndsWith(TORMETIX.modGlobal.TeamList.Item(iOpponent).GetCityName, F.frmOffice.labNextGame.Text)

                         oUI.Press(F.frmOffice.butOpponent)
                         oUI.WaitFor(Function() F.frmRoster.Visible, 10)
                         Assert.Equal(iOpponent, CShort(F.frmRoster.cmbTeams.SelectedValue))
                         oUI.OpenOffice()
                     End Sub)
    End Sub

    ' The GM (who coaches too in a league of the default global mode) dials one of his players during
    ' the season and asks him to shoot more threes and post up less for a week: the instruction is
    ' filed for that player, the call hangs up, and the roster's strategy panel shows it among his
    ' instructions.
    <Fact>
    Public Sub ADialledPlayersInstructionIsFiledAndShownOnTheRoster()
        UiDriver.Run(Sub(oUI)
                         Dim iTeam As Short = oUI.CreateLeagueWithManager()
                         oUI.ContinueAs(Manager)
                         Dim F = TORMETIX.My.MyProject.Forms
                         Dim O = F.frmOffice
                         Dim iPlayer As Short = TORMETIX.modGlobal.TeamList.Item(iTeam).GetCurrentPlayers(1)
                         Dim oPlayer = TORMETIX.modGlobal.PlayerList.Item(iPlayer)
                         ' A day of the season; the owner's day-1 call is left waiting.
                         TORMETIX.modGlobal.League.GameDate = 150
                         ' With CallLoaded at 0, the owner's call is not answered when the phone
                         ' is pressed, and a player can be chosen from the call list.
                         TORMETIX.modGlobal.CallLoaded = 0
                         oUI.Press(O.butPhone)
                         O.cmbCallList.SelectedValue = iPlayer
                         oUI.Press(O.butDial)
                         Assert.Equal(oPlayer.GetFirstName & " " & oPlayer.GetLastName, O.labCaller.Text)
                         ' His playing style: shoot more threes, post up less, for 1 week.
                         For Each oReply As Button In New Button() {O.butResponse0, O.butResponse0, O.butResponse2, O.butResponse0}
                             oUI.Press(oReply)
                         Next
                         ' SuggestionList counts from 1; Single requires exactly one filed
                         ' suggestion.
                         Dim oFiled = Enumerable.Range(1, TORMETIX.modGlobal.SuggestionList.Count).Select(Function(i) TORMETIX.modGlobal.SuggestionList.Item(i)).Single()
                         Assert.Equal(iPlayer, oFiled.Player)
                         Assert.Equal(13, CInt(oFiled.SuggestionID))
                         ' A length of 7 is the one week asked for.
                         Assert.Equal(7, CInt(oFiled.Length))
                         ' A running CallTimer and a disabled butResponse0 are how the hang-up
                         ' shows.
                         Assert.True(O.CallTimer.Enabled)
                         Assert.False(O.butResponse0.Enabled)

                         oUI.OpenRoster()
                         oUI.Press(F.frmRoster.butStrategy)
                         ' The panel shows the instructions of the player picked in cmbPlayer;
                         ' labCurrentInstruction0 is found by name inside fraStrategies and starts
                         ' with the instruction's title, followed by its end date.
                         F.frmRoster.cmbPlayer.SelectedValue = iPlayer
                         Assert.StartsWith("Shoot More Threes / Post Up Less - ends ", F.frmRoster.fraStrategies.Controls.Find("labCurrentInstruction0", True)(0).Text)
                         oUI.OpenOffice()
                     End Sub)
    End Sub

    ' Dates shows the season's key dates, dated for the league's season.
    <Fact>
    Public Sub DatesShowTheSeasonsKeyDates()
        UiDriver.Run(Sub(oUI)
                         Dim F = TORMETIX.My.MyProject.Forms
                         oUI.CreateLeagueWithManager()
                         oUI.ContinueAs(Manager)
                         oUI.Press(F.frmOffice.butDates)
                         Assert.True(F.frmOffice.fraDates.Visible)
                         ' All labels of the dates panel are joined with line breaks, so each key
                         ' date is found by substring.
                         Dim sDates As String = String.Join(vbCrLf, F.frmOffice.fraDates.Controls.OfType(Of Label)().Select(Function(l) l.Text))
                         ' Days 12 and 134 are written through ConvertFullDate, each followed by
                         ' the event's name.
                         Assert.Contains(TORMETIX.modGlobal.ConvertFullDate(12) & " - Scheduling For The Season", sDates)
                         Assert.Contains(TORMETIX.modGlobal.ConvertFullDate(134) & " - Regular Season Begins", sDates)
                         oUI.Press(F.frmOffice.butCloseDates)
                         Assert.False(F.frmOffice.fraDates.Visible)
                     End Sub)
    End Sub

End Class
