Option Strict Off
Option Explicit On

' The top bar with a league loaded (demo, commissioner's office of a default league): saving and
' loading the league, leaving it for the main menu and loading it there, deleting it, and the
' screens its buttons open.
Public Class TopBarTests

    ' The league in memory, field by field: the league, players, staff, teams and the lists the
    ' save file holds. Values of primitive fields, strings and arrays (references to other objects
    ' are left out).
    Private Shared Function LeagueState() As Dictionary(Of String, String)
        Dim oState As New Dictionary(Of String, String)
        Describe("League", TORMETIX.modGlobal.League, oState)
        Describe("Config", TORMETIX.modGlobal.Config, oState)
        For Each sList As String In New String() {"PlayerList", "NonPlayerList", "TeamList", "SummerTeamList", "RookieList", "FAList", "CurrentStatsList", "TeamStatsList", "TransactionList", "SuggestionList", "InjuryList", "AwardList", "CityList", "CollegeList", "CountryList", "TeamSeasonRecordList", "LeagueSeasonRecordList"}
            Dim oList As Object = GetType(TORMETIX.modGlobal).GetField(sList).GetValue(Nothing)
            For i As Integer = 1 To oList.Count
                Describe(sList & "(" & i & ")", oList.Item(i), oState)
            Next
        Next
        For iDay As Integer = 1 To 365
            For i As Integer = 1 To TORMETIX.modGlobal.ScheduleList(iDay).Count
                Describe("ScheduleList(" & iDay & ")(" & i & ")", TORMETIX.modGlobal.ScheduleList(iDay).Item(i), oState)
            Next
        Next
        Return oState
    End Function

    Private Shared Sub Describe(ByVal sName As String, ByVal oItem As Object, ByVal oState As Dictionary(Of String, String))
        For Each oField In oItem.GetType().GetFields(Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            Dim oType As Type = oField.FieldType
            Dim oValue As Object = oField.GetValue(oItem)
            If oType.IsArray AndAlso oValue IsNot Nothing Then
                oState(sName & "." & oField.Name) = String.Join(",", CType(oValue, Array).Cast(Of Object)().Select(Function(o) If(o, "").ToString()))
            ElseIf oType.IsPrimitive OrElse oType Is GetType(String) OrElse oType Is GetType(Date) OrElse oType Is GetType(Decimal) Then
                oState(sName & "." & oField.Name) = If(oValue, "").ToString()
            End If
        Next
    End Sub

    Private Shared Sub AssertSameState(ByVal oExpected As Dictionary(Of String, String), ByVal oActual As Dictionary(Of String, String))
        Dim oDiffs As New List(Of String)
        For Each sKey As String In oExpected.Keys
            If Not oActual.ContainsKey(sKey) Then
                oDiffs.Add(sKey & " is missing")
            ElseIf oActual(sKey) <> oExpected(sKey) Then
                oDiffs.Add(sKey & ": " & oExpected(sKey) & " -> " & oActual(sKey))
            End If
        Next
        oDiffs.AddRange(oActual.Keys.Where(Function(k) Not oExpected.ContainsKey(k)).Select(Function(k) k & " is new"))
        Assert.True(oDiffs.Count = 0, oDiffs.Count & " differences, e.g. " & String.Join(" | ", oDiffs.Take(10)))
    End Sub

    Private Shared Function SameFile(ByVal sFile1 As String, ByVal sFile2 As String) As Boolean
        Return IO.File.ReadAllBytes(UiDriver.SavesPath(sFile1)).SequenceEqual(IO.File.ReadAllBytes(UiDriver.SavesPath(sFile2)))
    End Function

    ' Save writes the league under its name; after the league moves on, Load brings back what was
    ' saved: the same league, players, staff, teams, schedule and date, and the office's e-mail.
    <Fact>
    Public Sub SavedLeagueComesBackWhenLoaded()
        UiDriver.Run(Sub(oUI)
                         Dim F = TORMETIX.My.MyProject.Forms
                         oUI.CreateLeague()
                         oUI.LoadUser()
                         ' The commissioner's Advance on days 2-5 may skip the coaching stage (to day 6).
                         oUI.AdvanceTo(3)
                         Dim iSaved As Integer = TORMETIX.modGlobal.League.GameDate
                         Dim sName As String = TORMETIX.modGlobal.League.GetSaveName(0)

                         oUI.PressAndChooseFile(F.frmTopBar.butSave, UiDriver.SavesPath(sName & ".pbb"))
                         Assert.Contains(oUI.Messages, Function(m) m.Contains("Your league was successfully saved!"))
                         ' The league's folder gets the working database and the office files.
                         Assert.True(SameFile(sName & "/career.pbb", "working.pbb"))
                         Assert.True(SameFile(sName & "/commish.coa", "commish.coa"))
                         Dim oSaved = LeagueState()

                         oUI.AdvanceTo(iSaved + 1)
                         oUI.PressAndChooseFile(F.frmTopBar.butLoad, UiDriver.SavesPath(sName & ".pbb"))
                         oUI.LoadUser()
                         Assert.Equal(iSaved, CInt(TORMETIX.modGlobal.League.GameDate))
                         AssertSameState(oSaved, LeagueState())
                         Assert.True(SameFile(sName & "/career.pbb", "working.pbb"))
                         Assert.True(SameFile(sName & "/commish.coa", "commish.coa"))
                         Assert.Equal("Commissioner's Office", F.frmTopBar.cmbUser.Text)
                     End Sub)
    End Sub

    ' Main Menu closes the league (its working files go, the top bar loses the league's buttons);
    ' the main menu's Load lists the saved league's users in frmLoadLeague and brings it back.
    <Fact>
    Public Sub MainMenuLoadsTheLeagueLeftForIt()
        UiDriver.Run(Sub(oUI)
                         Dim F = TORMETIX.My.MyProject.Forms
                         oUI.CreateLeague()
                         oUI.LoadUser()
                         Dim sName As String = TORMETIX.modGlobal.League.GetSaveName(0)
                         Dim iPlayers As Integer = TORMETIX.modGlobal.PlayerList.Count

                         oUI.Press(F.frmTopBar.butMain)
                         oUI.WaitFor(Function() F.frmExitLeague.Visible)
                         oUI.Press(F.frmExitLeague.butContinue)
                         oUI.WaitFor(Function() F.frmMainMenu.Visible)
                         Assert.False(F.frmCommishOffice.Visible)
                         Assert.False(F.frmTopBar.butAdvance.Visible)
                         Assert.False(F.frmTopBar.butSave.Enabled)
                         Assert.False(IO.File.Exists(UiDriver.SavesPath("working.pbb")))
                         Assert.False(IO.File.Exists(UiDriver.SavesPath("commish.coa")))

                         oUI.PressAndChooseFile(F.frmMainMenu.butLoad, UiDriver.SavesPath(sName & ".pbb"))
                         oUI.WaitFor(Function() F.frmLoadLeague.Visible)
                         Assert.Equal(New String() {"Commissioner's Office"}, F.frmLoadLeague.cmbUsers.Items.Cast(Of Object)().Select(Function(o) F.frmLoadLeague.cmbUsers.GetItemText(o)).ToArray())
                         oUI.LoadUser()
                         Assert.Equal(sName, TORMETIX.modGlobal.League.GetSaveName(0))
                         Assert.Equal(1, CInt(TORMETIX.modGlobal.League.GameDate))
                         Assert.Equal(iPlayers, TORMETIX.modGlobal.PlayerList.Count)
                         Assert.True(F.frmCommishOffice.Visible)
                         Assert.True(F.frmTopBar.butSave.Enabled)
                         Assert.True(IO.File.Exists(UiDriver.SavesPath("working.pbb")))
                     End Sub)
    End Sub

    ' The demo loads only leagues of its own season: a league saved in another season is refused
    ' in frmLoadLeague. Saving over the working database is refused too.
    <Fact>
    Public Sub DemoRefusesALeagueOfAnotherSeason()
        UiDriver.Run(Sub(oUI)
                         Dim F = TORMETIX.My.MyProject.Forms
                         oUI.CreateLeague()
                         oUI.LoadUser()
                         Dim sName As String = TORMETIX.modGlobal.League.GetSaveName(0)

                         oUI.PressAndChooseFile(F.frmTopBar.butSave, UiDriver.SavesPath("working.pbb"))
                         Assert.Contains(oUI.Messages, Function(m) m.Contains("You cannot overwrite the working.pbb file!"))

                         TORMETIX.modGlobal.League.SeasonID = 2011
                         oUI.PressAndChooseFile(F.frmTopBar.butSave, UiDriver.SavesPath(sName & ".pbb"))
                         oUI.PressAndChooseFile(F.frmTopBar.butLoad, UiDriver.SavesPath(sName & ".pbb"))
                         oUI.WaitFor(Function() F.frmLoadLeague.Visible)
                         oUI.Press(F.frmLoadLeague.butContinue)
                         Assert.Contains(oUI.Messages, Function(m) m.Contains("You cannot load a non-demo league with the demo"))
                         Assert.True(F.frmLoadLeague.Visible)
                         F.frmLoadLeague.Close() ' no login screen left for the next test
                     End Sub)
    End Sub

    ' Delete removes the league's save and closes the league for the main menu.
    <Fact>
    Public Sub DeleteRemovesTheLeaguesSave()
        UiDriver.Run(Sub(oUI)
                         Dim F = TORMETIX.My.MyProject.Forms
                         oUI.CreateLeague()
                         oUI.LoadUser()
                         Dim sName As String = TORMETIX.modGlobal.League.GetSaveName(0)
                         Assert.True(IO.File.Exists(UiDriver.SavesPath(sName & ".pbb")))

                         oUI.Press(F.frmTopBar.butDelete)
                         oUI.WaitFor(Function() F.frmDeleteLeague.Visible)
                         oUI.Press(F.frmDeleteLeague.butContinue)
                         oUI.WaitFor(Function() F.frmMainMenu.Visible AndAlso Not F.frmDeleteLeague.Visible)
                         Assert.False(IO.File.Exists(UiDriver.SavesPath(sName & ".pbb")))
                         Assert.False(IO.File.Exists(UiDriver.SavesPath("working.pbb")))
                         Assert.False(F.frmTopBar.butAdvance.Visible)
                     End Sub)
    End Sub

    ' The top bar's screens open from their buttons and close back: the league screens when the user
    ' goes back to the office, the small ones with their own close button; the exit screen's Cancel
    ' keeps the program and the league. New closes the league for a new one.
    <Fact>
    Public Sub TopBarScreensOpenAndCloseBack()
        UiDriver.Run(Sub(oUI)
                         Dim F = TORMETIX.My.MyProject.Forms
                         oUI.CreateLeague()
                         oUI.LoadUser()
                         Dim oTop = F.frmTopBar
                         Dim oScreens As New List(Of KeyValuePair(Of Button, Func(Of Form))) From {
                             New KeyValuePair(Of Button, Func(Of Form))(oTop.butStandings, Function() F.frmStandings),
                             New KeyValuePair(Of Button, Func(Of Form))(oTop.butSchedule, Function() F.frmSchedule),
                             New KeyValuePair(Of Button, Func(Of Form))(oTop.butLeaders, Function() F.frmLeagueLeaders),
                             New KeyValuePair(Of Button, Func(Of Form))(oTop.butLeagueFinances, Function() F.frmLeagueFinances),
                             New KeyValuePair(Of Button, Func(Of Form))(oTop.butAlmanac, Function() F.frmAlmanac)}
                         For Each oScreen In oScreens
                             oUI.Press(oScreen.Key)
                             Dim oForm As Form = oScreen.Value.Invoke()
                             oUI.WaitFor(Function() oForm.Visible, 10)
                             oUI.Press(oTop.butOffice)
                             oUI.WaitFor(Function() oForm.IsDisposed AndAlso F.frmCommishOffice.Visible, 10)
                         Next

                         ' A team of the second conference, chosen on Team Info, opens the standings at its
                         ' conference; the second league, of one entry, then opens at that entry.
                         oUI.Press(oTop.butTeamInfo)
                         oUI.WaitFor(Function() F.frmTeamInfo.Visible, 10)
                         Dim oTeams = TORMETIX.modGlobal.TeamList
                         F.frmTeamInfo.cmbTeams.SelectedValue = Enumerable.Range(1, TORMETIX.modGlobal.League.NumTeams).Select(Function(t) CShort(t)).First(Function(t) oTeams.Item(t).ConferenceID = 2)
                         oUI.Press(oTop.butStandings)
                         Dim S = F.frmStandings
                         oUI.WaitFor(Function() S.Visible, 10)
                         Assert.Equal(1, S.cmbConference.SelectedIndex)
                         S.cmbLeagues.SelectedIndex = 1
                         Assert.Equal(0, S.cmbConference.SelectedIndex)
                         oUI.Press(oTop.butOffice)
                         oUI.WaitFor(Function() S.IsDisposed AndAlso F.frmCommishOffice.Visible, 10)

                         oUI.Press(oTop.butSearch)
                         Dim oSearch = F.frmSearch
                         oUI.WaitFor(Function() oSearch.Visible, 10)
                         ' A search that finds nobody shows its placeholder row, which a double click leaves alone.
                         oSearch.txtLastName.Text = "Nobody"
                         CType(oSearch.Controls.Find("chkItem1", True)(0), CheckBox).Checked = True
                         oUI.Press(oSearch.butGo)
                         Assert.Equal("No Matches Were Found", CStr(oSearch.SearchGrid.Item(0, 0).Value))
                         oUI.ClickCell(oSearch.SearchGrid, 0, 0, True)
                         oUI.Press(oSearch.butClose)
                         Assert.True(oSearch.IsDisposed)
                         oUI.Press(oTop.butOptions)
                         Dim oOptions = F.frmOptions
                         oUI.WaitFor(Function() oOptions.Visible, 10)
                         oUI.Press(oOptions.butClose)
                         Assert.True(oOptions.IsDisposed)
                         oUI.Press(oTop.butCredits)
                         Dim oCredits = F.frmCredits
                         oUI.WaitFor(Function() oCredits.Visible, 10)
                         oUI.Press(oCredits.butClose)
                         Assert.True(oCredits.IsDisposed)

                         oUI.Press(F.frmBackground.butExit)
                         Dim oExit = F.frmExitApp
                         oUI.WaitFor(Function() oExit.Visible, 10)
                         oUI.Press(oExit.butCancel)
                         Assert.True(oExit.IsDisposed)

                         oUI.WaitFor(Function() True)
                         Assert.True(F.frmBackground.Visible)
                         Assert.True(oTop.Visible)
                         Assert.True(F.frmCommishOffice.Visible)
                         Assert.True(IO.File.Exists(UiDriver.SavesPath("working.pbb")))

                         ' New leaves the league (its working files go) for the creation's first step.
                         oUI.Press(oTop.butCreate)
                         oUI.WaitFor(Function() F.frmCreateNew.Visible, 10)
                         oUI.Press(F.frmCreateNew.butContinue)
                         oUI.WaitFor(Function() F.frmCreate.Visible, 10)
                         Assert.False(F.frmCommishOffice.Visible)
                         Assert.False(IO.File.Exists(UiDriver.SavesPath("working.pbb")))
                         oUI.Press(F.frmCreate.butCancel)
                         Assert.True(F.frmMainMenu.Visible)
                     End Sub)
    End Sub

    ' A manager's notes: what he writes is stored in his office file when the notes close, and the
    ' notes show it again when opened from the top bar.
    <Fact>
    Public Sub ManagersNotesAreKeptWhenClosedAndOpenedAgain()
        UiDriver.Run(Sub(oUI)
                         Dim F = TORMETIX.My.MyProject.Forms
                         oUI.CreateLeagueWithManager()
                         oUI.Press(F.frmTopBar.butClipboard)
                         oUI.WaitFor(Function() F.frmNotes.Visible)
                         Assert.Equal("none", F.frmNotes.txtNotes.Text)
                         Dim oNotes = F.frmNotes
                         oNotes.txtNotes.Text = "Trade for a center"
                         oNotes.Close()
                         Assert.True(oNotes.IsDisposed)

                         oUI.Press(F.frmTopBar.butClipboard)
                         oUI.WaitFor(Function() F.frmNotes.Visible)
                         Assert.Equal("Trade for a center", F.frmNotes.txtNotes.Text)
                         F.frmNotes.Close()
                     End Sub)
    End Sub

    ' The main menu's Exhibition loads a saved league and opens the exhibition screen with its teams.
    <Fact>
    Public Sub MainMenuExhibitionOpensWithASavedLeague()
        UiDriver.Run(Sub(oUI)
                         Dim F = TORMETIX.My.MyProject.Forms
                         oUI.CreateLeague()
                         oUI.LoadUser()
                         Dim sName As String = TORMETIX.modGlobal.League.GetSaveName(0)
                         oUI.Press(F.frmTopBar.butMain)
                         oUI.WaitFor(Function() F.frmExitLeague.Visible)
                         oUI.Press(F.frmExitLeague.butContinue)
                         oUI.WaitFor(Function() F.frmMainMenu.Visible)

                         oUI.PressAndChooseFile(F.frmMainMenu.butExhibition, UiDriver.SavesPath(sName & ".pbb"))
                         oUI.WaitFor(Function() F.frmExhibitionGame.Visible, 20)
                         Assert.True(F.frmExhibitionGame.cmbHomeTeam.Items.Count >= TORMETIX.modGlobal.League.NumTeams)
                     End Sub)
    End Sub

    ' The licence panel's Webstore, the top bar's Web and Help and the Credits' site link hand their
    ' address or file to the system's opener (here a logging xdg-open put first on the PATH); a bare
    ' www. address goes as an http:// address.
    <Fact>
    Public Sub AddressesAndFilesGoToTheOpener()
        UiDriver.Run(Sub(oUI)
                         Dim F = TORMETIX.My.MyProject.Forms
                         oUI.StartDemo()
                         Dim sDir As String = IO.Path.Combine(IO.Path.GetTempPath(), "opener-" & Process.GetCurrentProcess().Id)
                         IO.Directory.CreateDirectory(sDir)
                         Dim sLog As String = IO.Path.Combine(sDir, "log")
                         IO.File.WriteAllText(IO.Path.Combine(sDir, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$*"" >> """ & sLog & """" & vbLf)
                         Process.Start("chmod", "+x """ & IO.Path.Combine(sDir, "xdg-open") & """").WaitForExit()
                         Dim sPath As String = Environment.GetEnvironmentVariable("PATH")
                         Environment.SetEnvironmentVariable("PATH", sDir & ":" & sPath)
                         Try
                             Dim oOpened = Function() If(IO.File.Exists(sLog), IO.File.ReadAllLines(sLog), New String() {})
                             ' The splash stays behind the main menu with its licence panel as the start left it.
                             F.frmSplash.Visible = True
                             oUI.Press(F.frmSplash.butStore)
                             F.frmSplash.Visible = False
                             oUI.WaitFor(Function() oOpened().Length = 1, 10)
                             oUI.Press(F.frmTopBar.butWeb)
                             oUI.WaitFor(Function() oOpened().Length = 2, 10)
                             oUI.Press(F.frmTopBar.butHelp)
                             oUI.WaitFor(Function() oOpened().Length = 3, 10)
                             oUI.Press(F.frmTopBar.butCredits)
                             oUI.WaitFor(Function() F.frmCredits.Visible, 10)
                             oUI.Press(F.frmCredits.labWS)
                             oUI.WaitFor(Function() oOpened().Length = 4, 10)
                             oUI.Press(F.frmCredits.butClose)
                             Dim sOpened() As String = oOpened()
                             Assert.Equal(New String() {"http://store.eSellerate.net/s.aspx?s=STORE_ID", "http://www.gamesite.example", "http://www.gamepublisher.example"}, {sOpened(0), sOpened(1), sOpened(3)})
                             ' Help opens the manual in the help folder beside the program, and it is there as a PDF.
                             Assert.Matches("^" & Text.RegularExpressions.Regex.Escape(My.Application.Info.DirectoryPath & "/help/") & "[^/]+\.pdf$", sOpened(2))
                             Assert.StartsWith("%PDF", IO.File.ReadAllText(sOpened(2)))
                         Finally
                             Environment.SetEnvironmentVariable("PATH", sPath)
                             IO.Directory.Delete(sDir, True)
                         End Try
                     End Sub)
    End Sub

    ' A team whose one game in the schedule is played (its other entry a bye, with no opponent) gets
    ' one row, and that game shows as its last one.
    <Fact>
    Public Sub ScheduleShowsTheOnlyPlayedGameAsTheLast()
        UiDriver.Run(Sub(oUI)
                         Dim F = TORMETIX.My.MyProject.Forms
                         oUI.CreateLeague()
                         oUI.LoadUser()
                         Dim L = TORMETIX.modGlobal.ScheduleList
                         Dim iTeam As Short = TORMETIX.modGlobal.League.TeamLoaded
                         For d As Integer = 14 To 365
                             For g As Integer = L(d).Count To 1 Step -1
                                 If L(d).Item(g).Home = iTeam Or L(d).Item(g).Visitor = iTeam Then L(d).Delete(g)
                             Next
                         Next
                         L(200).Add(New TORMETIX.clsSchedule With {.GameDate = 200, .GameNo = 30001, .Home = iTeam, .Visitor = iTeam Mod 32 + 1, .HomeScore = 101, .VisitorScore = 99})
                         L(308).Add(New TORMETIX.clsSchedule With {.GameDate = 308, .GameNo = 30002, .Home = iTeam, .Visitor = 0})
                         oUI.Press(F.frmTopBar.butSchedule)
                         oUI.WaitFor(Function() F.frmSchedule.Visible, 10)
                         Assert.Equal(1, F.frmSchedule.ScheduleGrid.RowCount)
                         Assert.Equal("W 101-99", F.frmSchedule.labLastResult1.Text)
                         oUI.Press(F.frmTopBar.butOffice)
                     End Sub)
    End Sub

    ' In a league with the foreign conferences, Team History lists the eight teams of the conference
    ' chosen (the second: teams 57 to 64), and with one of them loaded it opens at that conference.
    <Fact>
    Public Sub TeamHistoryListsTheChosenConferencesTeams()
        UiDriver.Run(Sub(oUI)
                         Dim F = TORMETIX.My.MyProject.Forms
                         oUI.StartDemo()
                         oUI.OpenCreation()
                         F.frmCreate.chkIgnoreForeign.Checked = False
                         oUI.Press(F.frmCreate.butNext)
                         oUI.WaitFor(Function() F.frmCreate2.Visible)
                         oUI.Press(F.frmCreate2.butNext)
                         oUI.WaitFor(Function() F.frmCreate3.Visible)
                         oUI.Press(F.frmCreate3.butNext)
                         oUI.WaitFor(Function() F.frmLoadLeague.Visible, 600)
                         oUI.LoadUser()
                         oUI.Press(F.frmTopBar.butTeamHistory)
                         oUI.WaitFor(Function() F.frmTeamHistory.Visible, 10)
                         F.frmTeamHistory.cmbLeagues.SelectedIndex = 3
                         Dim iTeams = F.frmTeamHistory.cmbTeams.Items.Cast(Of TORMETIX.ValueDescriptionPair)().Select(Function(p) CInt(p.Value)).OrderBy(Function(t) t).ToArray()
                         Assert.Equal(Enumerable.Range(57, 8).ToArray(), iTeams)
                         F.frmTeamHistory.cmbTeams.SelectedIndex = 0
                         Dim H As Form = F.frmTeamHistory
                         oUI.Press(F.frmTopBar.butOffice)
                         oUI.WaitFor(Function() H.IsDisposed AndAlso F.frmCommishOffice.Visible, 10)
                         oUI.Press(F.frmTopBar.butTeamHistory)
                         oUI.WaitFor(Function() F.frmTeamHistory.Visible, 10)
                         Assert.Equal(3, F.frmTeamHistory.cmbLeagues.SelectedIndex)
                         oUI.Press(F.frmTopBar.butOffice)
                     End Sub)
    End Sub

End Class
