''' <summary>
''' Second page of a league-creation wizard: it reads the cities, teams and staff for a new league
''' from databases into shared lists and fills in editable default names for conferences, divisions,
''' minor and European leagues and championships. Choices made on frmCreate drive both jobs: its
''' team count picks the team table and the division layout, its roster path and historical flag
''' pick the database, and its foreign and pre-draft boxes pick which rows are loaded. Load runs
''' LoadTeams and then LoadDefaults, and Reset runs LoadDefaults again without reloading any data.
''' Next shows frmCreate3 only after ValidateTextboxes passes. Cancel discards the shared lists and
''' League and closes all three wizard forms, while Back closes only this one.
''' </summary>
Public Class frmCreate2

    ''' <summary>
    ''' Validated is written by ValidateTextboxes and read by butNext_MouseDown. Switching is a
    ''' re-entry guard for the chkGlobal/chkLocal pair, whose handlers each set both boxes and would
    ''' otherwise fire each other again.
    ''' </summary>
    Private Validated, Switching As Boolean

    ''' <summary>
    ''' Makes the form an MDI child of frmBackground and loads its background from a file under the
    ''' application folder, which throws if that file is absent. The data lists are built before the
    ''' default names are filled in.
    ''' </summary>
    Private Sub frmCreate2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.MdiParent = frmBackground
        Me.BackgroundImage = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/create2.res")
        Call LoadTeams()
        Call LoadDefaults()

        ' Fixed offset inside the MDI parent's client area, below the area the parent uses above
        ' it.
        Me.Top = 133
        Me.Left = 3

    End Sub

    ''' <summary>
    ''' Puts every option box and name field back to its starting value, so any edits the user made
    ''' are lost. It is called from Load and from the Reset button. It reads frmCreate for the team
    ''' count, save names and foreign-league flag, so those must be set before this form opens.
    ''' </summary>
    Private Sub LoadDefaults()
        ' When this changes the state, chkGlobal_CheckedChanged fires and unchecks chkLocal, so
        ' the pair always ends on Global.
        chkGlobal.CheckState = CheckState.Checked
        chkAllowFire.CheckState = CheckState.Checked
        chkAllowHS.CheckState = CheckState.Unchecked
        chkInitialDraft.CheckState = CheckState.Unchecked
        chkNoForeign.CheckState = CheckState.Checked
        chkNoRatings.CheckState = CheckState.Unchecked
        chkNoTradeRestriction.CheckState = CheckState.Checked
        chkOutsideRookies.CheckState = CheckState.Unchecked
        chkRandomOwner.CheckState = CheckState.Unchecked

        txtConf1Name.Text = "Eastern"
        txtConf2Name.Text = "Western"

        ' The number of named divisions per conference grows with the team count: 12 or 16 teams
        ' get 1, 22 to 29 get 2, 30 gets 3 and 32 gets 4. Unused slots get "n/a" rather than blank
        ' so ValidateTextboxes accepts them. SelectedItem is an Object and is compared late-bound.
        ' A value that matches no branch leaves the division fields as they were.
        If frmCreate.cmbNumTeams.SelectedItem <= 16 Then
            txtDiv1NameC1.Text = "Atlantic"
            txtDiv2NameC1.Text = "n/a"
            txtDiv3NameC1.Text = "n/a"
            txtDiv4NameC1.Text = "n/a"
            txtDiv1NameC2.Text = "Pacific"
            txtDiv2NameC2.Text = "n/a"
            txtDiv3NameC2.Text = "n/a"
            txtDiv4NameC2.Text = "n/a"
        ElseIf frmCreate.cmbNumTeams.SelectedItem <= 29 Then
            txtDiv1NameC1.Text = "Atlantic"
            txtDiv2NameC1.Text = "Central"
            txtDiv3NameC1.Text = "n/a"
            txtDiv4NameC1.Text = "n/a"
            txtDiv1NameC2.Text = "Midwest"
            txtDiv2NameC2.Text = "Pacific"
            txtDiv3NameC2.Text = "n/a"
            txtDiv4NameC2.Text = "n/a"
        ElseIf frmCreate.cmbNumTeams.SelectedItem = 30 Then
            txtDiv1NameC1.Text = "Atlantic"
            txtDiv2NameC1.Text = "Central"
            txtDiv3NameC1.Text = "Southeast"
            txtDiv4NameC1.Text = "n/a"
            txtDiv1NameC2.Text = "Southwest"
            txtDiv2NameC2.Text = "Northwest"
            txtDiv3NameC2.Text = "Pacific"
            txtDiv4NameC2.Text = "n/a"
        ElseIf frmCreate.cmbNumTeams.SelectedItem = 32 Then
            txtDiv1NameC1.Text = "Northeast"
            txtDiv2NameC1.Text = "Central"
            txtDiv3NameC1.Text = "Southeast"
            txtDiv4NameC1.Text = "Atlantic"
            txtDiv1NameC2.Text = "Southern"
            txtDiv2NameC2.Text = "Northwest"
            txtDiv3NameC2.Text = "Southwest"
            txtDiv4NameC2.Text = "Pacific"
        End If

        ' The three minor-league division names are the same whatever the team count.
        txtDLDiv1.Text = "Central"
        txtDLDiv2.Text = "Southwest"
        txtDLDiv3.Text = "West"

        ' Nine European league names fill txtEuroLg1 to txtEuroLg9 in order.
        txtEuroLg1.Text = "Adriatic League"
        txtEuroLg2.Text = "Aegean League"
        txtEuroLg3.Text = "Baltic League"
        txtEuroLg4.Text = "Central League"
        txtEuroLg5.Text = "French League"
        txtEuroLg6.Text = "Italian League"
        txtEuroLg7.Text = "Mediterranean League"
        txtEuroLg8.Text = "Russian League"
        txtEuroLg9.Text = "Spanish League"

        ' Championship names are built from the save names typed on frmCreate. A save name of
        ' "Metro" gives "Metro Championship". The minor-league title and the first European title
        ' both use txtSaveName2.
        txtProChamp.Text = frmCreate.txtSaveName1.Text & " Championship"
        txtDLChamp.Text = frmCreate.txtSaveName2.Text & " Championship"
        txtEuroChamp1.Text = frmCreate.txtSaveName2.Text & " Championship"
        txtEuroChamp2.Text = "European Cup"

        ' The European fields are filled above even when they are disabled here, so their
        ' non-blank defaults still pass ValidateTextboxes when foreign leagues are ignored.
        If frmCreate.chkIgnoreForeign.CheckState = CheckState.Checked Then
            txtEuroChamp1.Enabled = False
            txtEuroChamp2.Enabled = False
            txtEuroLg1.Enabled = False
            txtEuroLg2.Enabled = False
            txtEuroLg3.Enabled = False
            txtEuroLg4.Enabled = False
            txtEuroLg5.Enabled = False
            txtEuroLg6.Enabled = False
            txtEuroLg7.Enabled = False
            txtEuroLg8.Enabled = False
            txtEuroLg9.Enabled = False
        Else
            txtEuroChamp1.Enabled = True
            txtEuroChamp2.Enabled = True
            txtEuroLg1.Enabled = True
            txtEuroLg2.Enabled = True
            txtEuroLg3.Enabled = True
            txtEuroLg4.Enabled = True
            txtEuroLg5.Enabled = True
            txtEuroLg6.Enabled = True
            txtEuroLg7.Enabled = True
            txtEuroLg8.Enabled = True
            txtEuroLg9.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Starts from Validated = True and clears it for each group of fields that has a blank,
    ''' showing one message per failing group. Two blank groups therefore give two message boxes in
    ''' one call. Championship names are not checked, and disabled European fields are checked like
    ''' the rest.
    ''' </summary>
    Private Sub ValidateTextboxes()
        Validated = True

        If txtConf1Name.Text = "" Or txtConf2Name.Text = "" Then
            Validated = False
            MsgBox("You left a conference name blank!", MsgBoxStyle.OkOnly)
        End If

        If txtDiv1NameC1.Text = "" Or txtDiv2NameC1.Text = "" Or txtDiv3NameC1.Text = "" Or txtDiv4NameC1.Text = "" Or _
            txtDiv1NameC2.Text = "" Or txtDiv2NameC2.Text = "" Or txtDiv3NameC2.Text = "" Or txtDiv4NameC2.Text = "" Then
            Validated = False
            MsgBox("You left a division name blank!", MsgBoxStyle.OkOnly)
        End If

        If txtDLDiv1.Text = "" Or txtDLDiv2.Text = "" Or txtDLDiv3.Text = "" Then
            Validated = False
            MsgBox("You left a d-league division name blank!", MsgBoxStyle.OkOnly)
        End If

        If txtEuroLg1.Text = "" Or txtEuroLg2.Text = "" Or txtEuroLg3.Text = "" Or txtEuroLg4.Text = "" Or _
           txtEuroLg5.Text = "" Or txtEuroLg6.Text = "" Or txtEuroLg7.Text = "" Or txtEuroLg8.Text = "" Or _
           txtEuroLg9.Text = "" Then
            Validated = False
            MsgBox("You left an european division name blank!", MsgBoxStyle.OkOnly)
        End If


    End Sub


    ''' <summary>
    ''' Fills the shared lists for a new league. Cities come from setup\default.dat. Pro teams come
    ''' from the TeamsN table for the chosen count and are padded to ID 32. Minor-league teams get
    ''' IDs 33 to 48, and European teams get 49 to 120 unless foreign leagues are ignored. Staff
    ''' come from the pre- or post-draft table, and those on pro teams are remapped to the new team
    ''' IDs. Every recordset and database is closed and then released.
    ''' </summary>
    Private Sub LoadTeams()
        Dim dbMyData As DAO.Database
        Dim DefaultFileLocation As String
        Dim RS As DAO.Recordset
        Dim RS2 As DAO.Recordset
        Dim MyCity As clsCity
        Dim MyNonPlayer As clsNonPlayer
        Dim MyTeam As clsTeam
        Dim MyTeamStat As clsTeamStat
        Dim generate As Boolean
        Dim q, s As Short

        ' OpenDatabase is called with exclusive and read-only both True, so this run only reads
        ' the file.
        DefaultFileLocation = My.Application.Info.DirectoryPath & "\setup\default.dat"

        dbMyData = DAODBEngine_definst.OpenDatabase(DefaultFileLocation, True, True)

        ' CityList is replaced on every call, so entries from an earlier load are dropped. Rows
        ' are added in CityID order.
        CityList = New clsCityList
        MyCity = New clsCity
        RS = dbMyData.OpenRecordset("SELECT * FROM Cities ORDER BY CityID ")
        Do While RS.EOF = False
            MyCity = New clsCity
            MyCity.CityID = RS.Fields("CityID").Value
            MyCity.CityPop = RS.Fields("CityPop").Value
            MyCity.SetCityName(RS.Fields("CityName").Value)
            CityList.Add(MyCity)
            RS.MoveNext()
        Loop
        RS.Close()
        ' ReleaseComObject frees the DAO COM wrapper immediately after Close instead of waiting
        ' for garbage collection. The same pair appears after every recordset and database below.
        System.Runtime.InteropServices.Marshal.ReleaseComObject(RS)

        dbMyData.Close()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(dbMyData)

        ' The roster database path comes from frmCreate. Historical roster files are opened with a
        ' connect string holding a password, and other files are opened without one.
        DefaultFileLocation = frmCreate.txtRosterSource.Text
        If frmCreate.chkHistorical.Checked = True Then
            dbMyData = DAODBEngine_definst.OpenDatabase(DefaultFileLocation, True, True, ";pwd=YOUR_DB_PASSWORD")
        Else
            dbMyData = DAODBEngine_definst.OpenDatabase(DefaultFileLocation, True, True)
        End If

        ' l counts the pro teams read from the table and is used below to pad the pro block to 32.
        Dim l As Short

        l = 0

        ' TeamList, SummerTeamList and TeamStatsList are shared lists and are rebuilt from scratch
        ' here.
        TeamList = New clsTeamList
        SummerTeamList = New clsTeamList

        MyTeam = New clsTeam
        TeamStatsList = New clsTeamStatsList
        MyTeamStat = New clsTeamStat

        ' Each team count has its own table, limited to TeamID 1 through the count and read in
        ' TeamID order. Team IDs in TeamList therefore come out ascending.
        If frmCreate.cmbNumTeams.SelectedItem = 32 Then
            RS = dbMyData.OpenRecordset("SELECT * FROM Teams32 WHERE TeamID > 0 and TeamID <=32 ORDER BY TeamID")
        ElseIf frmCreate.cmbNumTeams.SelectedItem = 30 Then
            RS = dbMyData.OpenRecordset("SELECT * FROM Teams30 WHERE TeamID > 0 and TeamID <=30 ORDER BY TeamID")
        ElseIf frmCreate.cmbNumTeams.SelectedItem = 29 Then
            RS = dbMyData.OpenRecordset("SELECT * FROM Teams29 WHERE TeamID > 0 and TeamID <=29 ORDER BY TeamID")
        ElseIf frmCreate.cmbNumTeams.SelectedItem = 27 Then
            RS = dbMyData.OpenRecordset("SELECT * FROM Teams27 WHERE TeamID > 0 and TeamID <=27 ORDER BY TeamID")
        ElseIf frmCreate.cmbNumTeams.SelectedItem = 25 Then
            RS = dbMyData.OpenRecordset("SELECT * FROM Teams25 WHERE TeamID > 0 and TeamID <=25 ORDER BY TeamID")
        ElseIf frmCreate.cmbNumTeams.SelectedItem = 23 Then
            RS = dbMyData.OpenRecordset("SELECT * FROM Teams23 WHERE TeamID > 0 and TeamID <=23 ORDER BY TeamID")
        ElseIf frmCreate.cmbNumTeams.SelectedItem = 22 Then
            RS = dbMyData.OpenRecordset("SELECT * FROM Teams22 WHERE TeamID > 0 and TeamID <=22 ORDER BY TeamID")
        ElseIf frmCreate.cmbNumTeams.SelectedItem = 16 Then
            RS = dbMyData.OpenRecordset("SELECT * FROM Teams16 WHERE TeamID > 0 and TeamID <=16 ORDER BY TeamID")
        ElseIf frmCreate.cmbNumTeams.SelectedItem = 12 Then
            RS = dbMyData.OpenRecordset("SELECT * FROM Teams12 WHERE TeamID > 0 and TeamID <=12 ORDER BY TeamID")
        Else
            RS = Nothing
        End If

        ' Each row makes one team and one stat record. Both are added in the same order, so
        ' TeamList and TeamStatsList stay position-aligned.
        Do While RS.EOF = False
            l = l + 1
            MyTeam = New clsTeam
            MyTeamStat = New clsTeamStat


            With MyTeam
                ' Stored and historical values come from the row. Season counters, money,
                ' attendance and flags start at zero or False.
                .AffilID = RS.Fields("Affiliate").Value
                .AltNoColor = RS.Fields("AltNoColor").Value
                .AvgAttend = 0
                .AwayLosses = 0
                .AwayNoColor = RS.Fields("AwayNoColor").Value
                .AwayWins = 0
                .Capacity = RS.Fields("Capacity").Value
                .CapStatus = 0
                .Cash = 0
                .CityID = RS.Fields("CityID").Value
                .ConferenceID = RS.Fields("ConferenceID").Value
                .ConfLosses = 0
                .ConfWins = 0
                ' Every pro team gets Country 1, while European teams read theirs from their row.
                .Country = 1
                .DivisionID = RS.Fields("DivisionID").Value
                .DivLosses = 0
                .DivWins = 0
                .DraftRank = RS.Fields("DraftOrder").Value
                .EuroComp = 0
                .EuroGroup = ""
                .ExecutiveSeats = RS.Fields("ExecutiveSeats").Value
                .GamesPlayed = 0
                .GMID = RS.Fields("GMID").Value
                .HomeLosses = 0
                .HomeNoColor = RS.Fields("HomeNoColor").Value
                .HomeWins = 0
                .HumanOwned = False
                .Losses = RS.Fields("Losses").Value
                .NumInactive = 0
                .NumPlayers = 0
                .OfferedLowException = False
                .OfferedMidException = False
                ' OrigID and TeamID both take the row's TeamID column here.
                .OrigID = RS.Fields("TeamID").Value
                .Overall = RS.Fields("Overall").Value
                .OwnerPatience = RS.Fields("OwnerPatience").Value
                .OwnerSpend = RS.Fields("OwnerSpend").Value
                .OwnerWin = RS.Fields("OwnerWin").Value
                .PlanSpend = 0
                .PlanWin = 0
                .PlayoffLosses = 0
                .PlayoffSeed = RS.Fields("PlayoffSeed").Value
                .PlayoffWins = 0
                .PrimeColor = RS.Fields("PrimeColor").Value
                .SecondColor = RS.Fields("SecondColor").Value
                .SetAltJerseyPath(RS.Fields("AltJerseyPath").Value)
                .SetArena(RS.Fields("Arena").Value)
                .SetAwayJerseyPath(RS.Fields("AwayJerseyPath").Value)
                .SetBannerPath(RS.Fields("BannerPath").Value)
                .SetCityName(RS.Fields("CityName").Value)
                .SetCoachID(RS.Fields("CoachID").Value, 1)
                .SetCoachID(RS.Fields("Coach2ID").Value, 2)
                .SetCoachID(RS.Fields("Coach3ID").Value, 3)
                .SetCoachID(RS.Fields("Coach4ID").Value, 4)
                ' Clears the per-slot arrays: 4 coach-offer slots, 20 roster slots, 7 cut-salary
                ' years, 15 depth-chart places and 10 playbook entries.
                For q = 1 To 4
                    .SetCoachOffering(0, q)
                    .SetCoachOfferSalary(0, q)
                    .SetCoachOfferYears(0, q)
                Next q
                .SetCourtPath(RS.Fields("CourtPath").Value)
                For q = 1 To 20
                    .SetCurrentPlayers(0, q)
                Next q
                For q = 1 To 7
                    .SetCutSalary(0, q)
                Next q
                For q = 1 To 15
                    .SetDepthChart(0, q)
                Next q
                For q = 1 To 10
                    .SetPlaybook(0, q)
                Next q
                ' All six draft-pick slots are set to the team's own ID, so each team starts
                ' holding its own picks.
                For q = 1 To 6
                    .SetDraftPicks(RS.Fields("TeamID").Value, q)
                Next q
                .SetHomeJerseyPath(RS.Fields("HomeJerseyPath").Value)
                .SetJerseyFont("Arial")
                .SetLogoPath(RS.Fields("LogoPath").Value)
                .SetOwnerName(RS.Fields("OwnerName").Value)
                .SetOwnerPhoto("000.jpg")
                .SetRetiredJerseyPath(RS.Fields("RetiredJerseyPath").Value)
                ' Clears the 5 by 26 substitution and locked matrices.
                For q = 1 To 5
                    For s = 1 To 26
                        .SetSubMatrix(0, q, s)
                        .SetLockedMatrix(0, q, s)
                    Next s
                Next q
                For q = 1 To 5
                    .SetTC_Pos_Def(0, q)
                    .SetTC_Pos_Hdl(0, q)
                    .SetTC_Pos_Off(0, q)
                    .SetTC_Pos_Pass(0, q)
                    .SetTC_Pos_Reb(0, q)
                Next q
                .SetTeamAbbrev(RS.Fields("TeamAbbrev").Value)
                .SetTeamName(RS.Fields("TeamName").Value)
                ' The head-to-head win and loss arrays have 120 slots, matching the highest team
                ' ID assigned in this method.
                For q = 1 To 120
                    .SetvsTeamL(0, q)
                    .SetvsTeamW(0, q)
                Next q
                .StillInPlayoffs = False
                .TC_Team_DefSet = 0
                .TC_Team_Film = 0
                .TC_Team_OffSet = 0
                .TC_Team_Running = 0
                .TC_Team_Scrimmage = 0
                .TC_Team_Strategy = 0
                .TeamChampionships = RS.Fields("TeamChampionships").Value
                .TeamFansPct = RS.Fields("TeamFansPct").Value
                .TeamID = RS.Fields("TeamID").Value
                .TeamLosses = RS.Fields("TeamLosses").Value
                .TeamPlayoffs = RS.Fields("TeamPlayoffs").Value
                .TeamSalary = 0
                .TeamWins = RS.Fields("TeamWins").Value
                .TotalAttend = 0
                .TotalCutSalary = 0
                .UseCoachSetting = True
                .UsedLowException = False
                .UsedMidException = False
                .Wins = RS.Fields("Wins").Value
                .YearBuilt = RS.Fields("YearBuilt").Value
                .YearsOwned = 0
                ' WinPct is stored in thousandths and truncated. With 50 wins and 32 losses, 50/82
                ' = 0.6097, which gives 609. A team with no games played gets 0, which avoids
                ' dividing by zero.
                If .Wins + .Losses > 0 Then
                    .WinPct = Int(.Wins / (.Wins + .Losses) * 1000)
                Else
                    .WinPct = 0
                End If

                ' The team and opponent stat totals come from the same row as the team.
                MyTeamStat.TeamID = RS.Fields("TeamID").Value
                MyTeamStat.TeamAssists = RS.Fields("TeamAst").Value
                MyTeamStat.TeamBlocks = RS.Fields("TeamBlk").Value
                MyTeamStat.TeamG = RS.Fields("TeamG").Value
                MyTeamStat.TeamPoints = RS.Fields("TeamPts").Value
                MyTeamStat.TeamRebounds = RS.Fields("TeamReb").Value
                MyTeamStat.TeamSteals = RS.Fields("TeamStl").Value
                MyTeamStat.TeamTurnovers = RS.Fields("TeamTOs").Value
                MyTeamStat.OpponentAssists = RS.Fields("OppAst").Value
                MyTeamStat.OpponentBlocks = RS.Fields("OppBlk").Value
                MyTeamStat.OpponentPoints = RS.Fields("OppPts").Value
                MyTeamStat.OpponentRebounds = RS.Fields("OppReb").Value
                MyTeamStat.OpponentSteals = RS.Fields("OppStl").Value
                MyTeamStat.OpponentTurnovers = RS.Fields("OppTOs").Value

            End With

            ' Pro teams are also added to SummerTeamList. The minor-league and European teams
            ' below are not.
            TeamList.Add(MyTeam)
            TeamStatsList.Add(MyTeamStat)
            SummerTeamList.Add(MyTeam)
            RS.MoveNext()
        Loop

        RS.Close()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(RS)


        ' Fills the pro block up to ID 32 with teams that have only an ID set. With 30 teams read,
        ' IDs 31 and 32 are added, so TeamList always holds 32 pro entries before the minor-league
        ' teams start.
        If l < 32 Then
            For q = l + 1 To 32
                MyTeam = New clsTeam
                MyTeamStat = New clsTeamStat
                MyTeam.TeamID = q
                MyTeamStat.TeamID = q
                TeamList.Add(MyTeam)
                TeamStatsList.Add(MyTeamStat)
                SummerTeamList.Add(MyTeam)
            Next q
        End If
        '****************************************
        RS = dbMyData.OpenRecordset("SELECT * FROM TeamsD WHERE TeamID > 32 and TeamID <= 48 ORDER BY TeamID ")
        ' Minor-league teams with IDs 33 to 48 are loaded the same way as pro teams but with no
        ' affiliate, record, draft rank or seed. Their stat records carry only the TeamID.
        Do While RS.EOF = False
            MyTeam = New clsTeam
            MyTeamStat = New clsTeamStat

            With MyTeam
                .AffilID = 0
                .AltNoColor = RS.Fields("AltNoColor").Value
                .AvgAttend = 0
                .AwayLosses = 0
                .AwayNoColor = RS.Fields("AwayNoColor").Value
                .AwayWins = 0
                .Capacity = RS.Fields("Capacity").Value
                .CapStatus = 0
                .Cash = 0
                .CityID = RS.Fields("CityID").Value
                .ConferenceID = RS.Fields("ConferenceID").Value
                .ConfLosses = 0
                .ConfWins = 0
                .Country = 1
                ' DivisionID is copied from the ConferenceID column.
                .DivisionID = RS.Fields("ConferenceID").Value
                .DivLosses = 0
                .DivWins = 0
                .DraftRank = 0
                .EuroComp = 0
                .EuroGroup = ""
                .ExecutiveSeats = RS.Fields("ExecutiveSeats").Value
                .GamesPlayed = 0
                .GMID = RS.Fields("GMID").Value
                .HomeLosses = 0
                .HomeNoColor = RS.Fields("HomeNoColor").Value
                .HomeWins = 0
                .HumanOwned = False
                .Losses = 0
                .NumInactive = 0
                .NumPlayers = 0
                .OfferedLowException = False
                .OfferedMidException = False
                .OrigID = RS.Fields("TeamID").Value
                .Overall = RS.Fields("Overall").Value
                .OwnerPatience = RS.Fields("OwnerPatience").Value
                .OwnerSpend = RS.Fields("OwnerSpend").Value
                .OwnerWin = RS.Fields("OwnerWin").Value
                .PlanSpend = 0
                .PlanWin = 0
                .PlayoffLosses = 0
                .PlayoffSeed = 0
                .PlayoffWins = 0
                .PrimeColor = RS.Fields("PrimeColor").Value
                .SecondColor = RS.Fields("SecondColor").Value
                .SetAltJerseyPath(RS.Fields("AltJerseyPath").Value)
                .SetArena(RS.Fields("Arena").Value)
                .SetAwayJerseyPath(RS.Fields("AwayJerseyPath").Value)
                .SetBannerPath(RS.Fields("BannerPath").Value)
                .SetCityName(RS.Fields("CityName").Value)
                .SetCoachID(RS.Fields("CoachID").Value, 1)
                .SetCoachID(RS.Fields("Coach2ID").Value, 2)
                .SetCoachID(RS.Fields("Coach3ID").Value, 3)
                .SetCoachID(RS.Fields("Coach4ID").Value, 4)
                For q = 1 To 4
                    .SetCoachOffering(0, q)
                    .SetCoachOfferSalary(0, q)
                    .SetCoachOfferYears(0, q)
                Next q
                .SetCourtPath(RS.Fields("CourtPath").Value)
                For q = 1 To 20
                    .SetCurrentPlayers(0, q)
                Next q
                For q = 1 To 7
                    .SetCutSalary(0, q)
                Next q
                For q = 1 To 15
                    .SetDepthChart(0, q)
                Next q
                For q = 1 To 10
                    .SetPlaybook(0, q)
                Next q
                For q = 1 To 6
                    .SetDraftPicks(RS.Fields("TeamID").Value, q)
                Next q
                .SetHomeJerseyPath(RS.Fields("HomeJerseyPath").Value)
                .SetJerseyFont("Arial")
                .SetLogoPath(RS.Fields("LogoPath").Value)
                .SetOwnerName(RS.Fields("OwnerName").Value)
                .SetOwnerPhoto("000.jpg")
                .SetRetiredJerseyPath(RS.Fields("RetiredJerseyPath").Value)
                For q = 1 To 5
                    For s = 1 To 26
                        .SetSubMatrix(0, q, s)
                        .SetLockedMatrix(0, q, s)
                    Next s
                Next q
                For q = 1 To 5
                    .SetTC_Pos_Def(0, q)
                    .SetTC_Pos_Hdl(0, q)
                    .SetTC_Pos_Off(0, q)
                    .SetTC_Pos_Pass(0, q)
                    .SetTC_Pos_Reb(0, q)
                Next q
                .SetTeamAbbrev(RS.Fields("TeamAbbrev").Value)
                .SetTeamName(RS.Fields("TeamName").Value)
                For q = 1 To 120
                    .SetvsTeamL(0, q)
                    .SetvsTeamW(0, q)
                Next q
                .StillInPlayoffs = False
                .TC_Team_DefSet = 0
                .TC_Team_Film = 0
                .TC_Team_OffSet = 0
                .TC_Team_Running = 0
                .TC_Team_Scrimmage = 0
                .TC_Team_Strategy = 0
                .TeamChampionships = RS.Fields("TeamChampionships").Value
                .TeamFansPct = RS.Fields("TeamFansPct").Value
                .TeamID = RS.Fields("TeamID").Value
                .TeamLosses = RS.Fields("TeamLosses").Value
                .TeamPlayoffs = RS.Fields("TeamPlayoffs").Value
                .TeamSalary = 0
                .TeamWins = RS.Fields("TeamWins").Value
                .TotalAttend = 0
                .TotalCutSalary = 0
                .UseCoachSetting = True
                .UsedLowException = False
                .UsedMidException = False
                .WinPct = 0
                .Wins = 0
                .YearBuilt = RS.Fields("YearBuilt").Value
                .YearsOwned = 0

                MyTeamStat.TeamID = RS.Fields("TeamID").Value


            End With

            ' Added to TeamList and TeamStatsList only, which keeps both lists aligned.
            TeamList.Add(MyTeam)
            TeamStatsList.Add(MyTeamStat)
            RS.MoveNext()

        Loop

        RS.Close()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(RS)


        ' European teams with IDs 49 to 120 are loaded only when foreign leagues are not ignored.
        ' Otherwise TeamList ends after the minor-league block.
        If frmCreate.chkIgnoreForeign.CheckState = CheckState.Unchecked Then
            RS = dbMyData.OpenRecordset("SELECT * FROM TeamsEuro WHERE TeamID > 48 and TeamID <= 120 ORDER BY TeamID ")
            Do While RS.EOF = False
                MyTeam = New clsTeam
                MyTeamStat = New clsTeamStat

                With MyTeam
                    .AffilID = 0
                    .AltNoColor = RS.Fields("AltNoColor").Value
                    .AvgAttend = 0
                    .AwayLosses = 0
                    .AwayNoColor = RS.Fields("AwayNoColor").Value
                    .AwayWins = 0
                    .Capacity = RS.Fields("Capacity").Value
                    .CapStatus = 0
                    .Cash = 0
                    .CityID = RS.Fields("CityID").Value
                    .ConferenceID = RS.Fields("ConferenceID").Value
                    .ConfLosses = 0
                    .ConfWins = 0
                    ' Country and EuroComp come from the row, and DivisionID is 0 because these
                    ' teams are not placed in pro divisions.
                    .Country = RS.Fields("Country").Value
                    .DivisionID = 0
                    .DivLosses = 0
                    .DivWins = 0
                    .DraftRank = 0
                    .EuroComp = RS.Fields("EuroComp").Value
                    .EuroGroup = ""
                    .ExecutiveSeats = RS.Fields("ExecutiveSeats").Value
                    .GamesPlayed = 0
                    .GMID = RS.Fields("GMID").Value
                    .HomeLosses = 0
                    .HomeNoColor = RS.Fields("HomeNoColor").Value
                    .HomeWins = 0
                    .HumanOwned = False
                    .Losses = 0
                    .NumInactive = 0
                    .NumPlayers = 0
                    .OfferedLowException = False
                    .OfferedMidException = False
                    .OrigID = RS.Fields("TeamID").Value
                    .Overall = RS.Fields("Overall").Value
                    .OwnerPatience = RS.Fields("OwnerPatience").Value
                    .OwnerSpend = RS.Fields("OwnerSpend").Value
                    .OwnerWin = RS.Fields("OwnerWin").Value
                    .PlanSpend = 0
                    .PlanWin = 0
                    .PlayoffLosses = 0
                    .PlayoffSeed = 0
                    .PlayoffWins = 0
                    .PrimeColor = RS.Fields("PrimeColor").Value
                    .SecondColor = RS.Fields("SecondColor").Value
                    ' Jersey paths are prefixed with "eurojerseys/" and the logo path with
                    ' "eurologos/". The banner, court and retired-jersey paths are used as stored.
                    .SetAltJerseyPath("eurojerseys/" & RS.Fields("AltJerseyPath").Value)
                    .SetArena(RS.Fields("Arena").Value)
                    .SetAwayJerseyPath("eurojerseys/" & RS.Fields("AwayJerseyPath").Value)
                    .SetBannerPath(RS.Fields("BannerPath").Value)
                    .SetCityName(RS.Fields("CityName").Value)
                    .SetCoachID(RS.Fields("CoachID").Value, 1)
                    .SetCoachID(RS.Fields("Coach2ID").Value, 2)
                    .SetCoachID(RS.Fields("Coach3ID").Value, 3)
                    .SetCoachID(RS.Fields("Coach4ID").Value, 4)
                    For q = 1 To 4
                        .SetCoachOffering(0, q)
                        .SetCoachOfferSalary(0, q)
                        .SetCoachOfferYears(0, q)
                    Next q
                    .SetCourtPath(RS.Fields("CourtPath").Value)
                    For q = 1 To 20
                        .SetCurrentPlayers(0, q)
                    Next q
                    For q = 1 To 7
                        .SetCutSalary(0, q)
                    Next q
                    For q = 1 To 15
                        .SetDepthChart(0, q)
                    Next q
                    For q = 1 To 10
                        .SetPlaybook(0, q)
                    Next q
                    For q = 1 To 6
                        .SetDraftPicks(RS.Fields("TeamID").Value, q)
                    Next q
                    .SetHomeJerseyPath("eurojerseys/" & RS.Fields("HomeJerseyPath").Value)
                    .SetJerseyFont("Arial")
                    .SetLogoPath("eurologos/" & RS.Fields("LogoPath").Value)
                    .SetOwnerName(RS.Fields("OwnerName").Value)
                    .SetOwnerPhoto("000.jpg")
                    .SetRetiredJerseyPath(RS.Fields("RetiredJerseyPath").Value)
                    For q = 1 To 5
                        For s = 1 To 26
                            .SetSubMatrix(0, q, s)
                            .SetLockedMatrix(0, q, s)
                        Next s
                    Next q
                    For q = 1 To 5
                        .SetTC_Pos_Def(0, q)
                        .SetTC_Pos_Hdl(0, q)
                        .SetTC_Pos_Off(0, q)
                        .SetTC_Pos_Pass(0, q)
                        .SetTC_Pos_Reb(0, q)
                    Next q
                    .SetTeamAbbrev(RS.Fields("TeamAbbrev").Value)
                    .SetTeamName(RS.Fields("TeamName").Value)
                    For q = 1 To 120
                        .SetvsTeamL(0, q)
                        .SetvsTeamW(0, q)
                    Next q
                    .StillInPlayoffs = False
                    .TC_Team_DefSet = 0
                    .TC_Team_Film = 0
                    .TC_Team_OffSet = 0
                    .TC_Team_Running = 0
                    .TC_Team_Scrimmage = 0
                    .TC_Team_Strategy = 0
                    .TeamChampionships = RS.Fields("TeamChampionships").Value
                    .TeamFansPct = RS.Fields("TeamFansPct").Value
                    .TeamID = RS.Fields("TeamID").Value
                    .TeamLosses = RS.Fields("TeamLosses").Value
                    .TeamPlayoffs = RS.Fields("TeamPlayoffs").Value
                    .TeamSalary = 0
                    .TeamWins = RS.Fields("TeamWins").Value
                    .TotalAttend = 0
                    .TotalCutSalary = 0
                    .UseCoachSetting = True
                    .UsedLowException = False
                    .UsedMidException = False
                    .WinPct = 0
                    .Wins = 0
                    .YearBuilt = RS.Fields("YearBuilt").Value
                    .YearsOwned = 0

                    MyTeamStat.TeamID = RS.Fields("TeamID").Value


                End With

                TeamList.Add(MyTeam)
                TeamStatsList.Add(MyTeamStat)
                RS.MoveNext()

            Loop

            RS.Close()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(RS)

        End If

        '****************************************

        NonPlayerList = New clsNonPlayerList
        MyNonPlayer = New clsNonPlayer

        ' The pre-draft box picks which staff table is read. Rows are added in NonPlayerID order.
        If frmCreate.chkPreDraft.CheckState = CheckState.Checked Then
            RS = dbMyData.OpenRecordset("SELECT * FROM Nonplayers_Pre ORDER BY NonPlayerID")
        Else
            RS = dbMyData.OpenRecordset("SELECT * FROM Nonplayers_Post ORDER BY NonPlayerID")
        End If
        Do While RS.EOF = False
            MyNonPlayer = New clsNonPlayer

            With MyNonPlayer
                .Age = RS.Fields("Age").Value
                .Ambition = RS.Fields("Ambition").Value
                ' Every staff member starts with Attitude 100.
                .Attitude = 100
                .CoachLevel = RS.Fields("CoachLevel").Value

                .ContractYears = RS.Fields("ContractYears").Value

                .Country = RS.Fields("Country").Value
                .CrashDefReb = RS.Fields("CrashDefReb").Value
                .CrashOffReb = RS.Fields("CrashOffReb").Value
                .DefIntesity = RS.Fields("DefIntensity").Value
                ' Rnd returns a value in [0, 1), so Int(Rnd * 100) gives 0 to 99 and Destiny falls
                ' in 1 to 100.
                .Destiny = Int(Rnd() * 100) + 1
                .Discipline = RS.Fields("Discipline").Value
                .FireRating = 0
                .FullCtD = RS.Fields("FullCtD").Value
                .GMPlayoffs = RS.Fields("GMPlayoffs").Value
                .GMTitles = RS.Fields("GMTitles").Value
                .GMWinSeasons = RS.Fields("GMWinSeasons").Value
                .Greed = RS.Fields("Greed").Value
                .Integrity = RS.Fields("Integrity").Value
                .IsCoach = RS.Fields("Coach").Value
                .IsGM = RS.Fields("GM").Value
                .IsHuman = False
                .NonPlayerID = RS.Fields("NonPlayerID").Value
                .OffPace = RS.Fields("OffPace").Value
                .Personality = RS.Fields("Personality").Value
                .PlayerPref = RS.Fields("PlayerPref").Value
                .Rotation = RS.Fields("Rotation").Value

                ' Clears the five per-team negotiation arrays, one slot for each of the 120 team
                ' IDs.
                For q = 1 To 120
                    .SetChancesLeft(0, q)
                    .SetCurrentDemand(0, q)
                    .SetMinimumAccepting(0, q)
                    .SetMinimumYears(0, q)
                    .SetYearsDemand(0, q)
                Next q

                ' Fills the seven contract years with the yearly amount up to the contract length
                ' and zero after it. ContractYears 3 with ContractPer 500 gives 500, 500, 500, 0,
                ' 0, 0, 0.
                For q = 1 To 7
                    If q <= RS.Fields("ContractYears").Value Then
                        .SetContractYear(RS.Fields("ContractPer").Value, q)
                    Else
                        .SetContractYear(0, q)
                    End If
                Next q

                ' In the two-slot setters, slot 1 takes the plain column and slot 2 the _POT
                ' column. In the three-slot setters, slots 1, 2 and 3 take the Pro, DL and Euro
                ' columns.
                .SetDevPlayer(RS.Fields("DevPlayers").Value, 1)
                .SetDevPlayer(RS.Fields("DevPlayers_POT").Value, 2)
                .SetEvalDef(RS.Fields("EvalDef").Value, 1)
                .SetEvalDef(RS.Fields("EvalDef_POT").Value, 2)
                .SetEvalOff(RS.Fields("EvalOff").Value, 1)
                .SetEvalOff(RS.Fields("EvalOff_POT").Value, 2)
                .SetEvalPot(RS.Fields("EvalPot").Value, 1)
                .SetEvalPot(RS.Fields("EvalPot_POT").Value, 2)
                .SetExperience(RS.Fields("ProCoachExperience").Value, 1)
                .SetExperience(RS.Fields("DLCoachExperience").Value, 2)
                .SetExperience(RS.Fields("EuroCoachExperience").Value, 3)
                .SetFirstName(RS.Fields("FirstName").Value)
                .SetLastName(RS.Fields("LastName").Value)
                .SetLosses(RS.Fields("ProCoachLosses").Value, 1)
                .SetLosses(RS.Fields("DLCoachLosses").Value, 2)
                .SetLosses(RS.Fields("EuroCoachLosses").Value, 3)
                .SetNonPlayerPhoto("000.jpg")
                .SetPlayoffs(RS.Fields("ProCoachPlayoffs").Value, 1)
                .SetPlayoffs(RS.Fields("DLCoachPlayoffs").Value, 2)
                .SetPlayoffs(RS.Fields("EuroCoachPlayoffs").Value, 3)
                .SetStrategy(RS.Fields("Strategy").Value, 1)
                .SetStrategy(RS.Fields("Strategy_POT").Value, 2)
                .SetTitles(RS.Fields("ProCoachTitles").Value, 1)
                .SetTitles(RS.Fields("DLCoachTitles").Value, 2)
                .SetTitles(RS.Fields("EuroCoachTitles").Value, 3)
                .SetWins(RS.Fields("ProCoachWins").Value, 1)
                .SetWins(RS.Fields("DLCoachWins").Value, 2)
                .SetWins(RS.Fields("EuroCoachWins").Value, 3)
                ' Staff tied to pro IDs 1 to 32 are moved to the new team numbering. The table for
                ' the chosen count is scanned, and the row whose OrigID equals the staff member's
                ' TeamID supplies the new TeamID. If a table row with TeamID 12 has OrigID 14,
                ' staff listed on 14 end up on 12. If no row matches, the member becomes
                ' unattached with TeamID 0, ContractYears 0 and all seven contract years zeroed.
                ' The recordset is opened anew for each such member.
                If RS.Fields("TeamID").Value > 0 And RS.Fields("TeamID").Value <= 32 Then
                    generate = False
                    If frmCreate.cmbNumTeams.SelectedItem = 32 Then
                        RS2 = dbMyData.OpenRecordset("SELECT TeamID, OrigID FROM Teams32 ORDER BY OrigID")
                    ElseIf frmCreate.cmbNumTeams.SelectedItem = 30 Then
                        RS2 = dbMyData.OpenRecordset("SELECT TeamID, OrigID FROM Teams30 ORDER BY OrigID")
                    ElseIf frmCreate.cmbNumTeams.SelectedItem = 29 Then
                        RS2 = dbMyData.OpenRecordset("SELECT TeamID, OrigID FROM Teams29 ORDER BY OrigID")
                    ElseIf frmCreate.cmbNumTeams.SelectedItem = 27 Then
                        RS2 = dbMyData.OpenRecordset("SELECT TeamID, OrigID FROM Teams27 ORDER BY OrigID")
                    ElseIf frmCreate.cmbNumTeams.SelectedItem = 25 Then
                        RS2 = dbMyData.OpenRecordset("SELECT TeamID, OrigID FROM Teams25 ORDER BY OrigID")
                    ElseIf frmCreate.cmbNumTeams.SelectedItem = 23 Then
                        RS2 = dbMyData.OpenRecordset("SELECT TeamID, OrigID FROM Teams23 ORDER BY OrigID")
                    ElseIf frmCreate.cmbNumTeams.SelectedItem = 22 Then
                        RS2 = dbMyData.OpenRecordset("SELECT TeamID, OrigID FROM Teams22 ORDER BY OrigID")
                    ElseIf frmCreate.cmbNumTeams.SelectedItem = 16 Then
                        RS2 = dbMyData.OpenRecordset("SELECT TeamID, OrigID FROM Teams16 ORDER BY OrigID")
                    ElseIf frmCreate.cmbNumTeams.SelectedItem = 12 Then
                        RS2 = dbMyData.OpenRecordset("SELECT TeamID, OrigID FROM Teams12 ORDER BY OrigID")
                    Else
                        RS2 = Nothing
                    End If

                    ' The scan runs to the end without stopping, so if several rows share an
                    ' OrigID the last one wins.
                    Do While RS2.EOF = False
                        If RS2.Fields("OrigID").Value = RS.Fields("TeamID").Value Then
                            generate = True
                            .TeamID = RS2.Fields("TeamID").Value
                        End If
                        RS2.MoveNext()
                    Loop

                    RS2.Close()
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(RS2)
                    If generate = False Then
                        .TeamID = 0
                        .ContractYears = 0
                        For q = 1 To 7
                            .SetContractYear(0, q)
                        Next q
                    End If

                Else
                    ' Staff with TeamID 0 or above 32 keep their stored ID unchanged.
                    .TeamID = RS.Fields("TeamID").Value
                End If

                ' UniqueNPID takes the same value as NonPlayerID.
                .UniqueNPID = RS.Fields("NonPlayerID").Value

                .ZoneD = RS.Fields("ZoneD").Value
                .SetNPPassword("password")

            End With

            NonPlayerList.Add(MyNonPlayer)
            RS.MoveNext()

        Loop

        RS.Close()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(RS)

        ' TotalOIDs records how many staff were loaded.
        League.TotalOIDs = NonPlayerList.Count

        dbMyData.Close()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(dbMyData)
    End Sub

    ''' <summary>
    ''' Whichever box the user clicks ends checked and the other unchecked. Clicking the checked box
    ''' to clear it checks it again, so exactly one stays checked. Switching makes the
    ''' CheckedChanged events raised by the two assignments return at once.
    ''' </summary>
    Private Sub chkGlobal_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkGlobal.CheckedChanged
        If Switching = False Then
            Switching = True
            chkLocal.CheckState = CheckState.Unchecked
            chkGlobal.CheckState = CheckState.Checked
            Switching = False
        End If
    End Sub

    ''' <summary>
    ''' Mirror of chkGlobal_CheckedChanged with the roles swapped.
    ''' </summary>
    Private Sub chkLocal_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLocal.CheckedChanged
        If Switching = False Then
            Switching = True
            chkLocal.CheckState = CheckState.Checked
            chkGlobal.CheckState = CheckState.Unchecked
            Switching = False
        End If
    End Sub

    ''' <summary>
    ''' Lets the user pick a .cbb game file. The path is stored without its 4-character extension
    ''' and with a trailing backslash, so "C:\games\league.cbb" becomes "C:\games\league\". Mid is
    ''' 1-based and keeps the first Length - 4 characters.
    ''' </summary>
    Private Sub butDDSCB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butDDSCB.Click
        Dim MyDialog As New OpenFileDialog
        Dim MyAnswer As Integer

        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        MyDialog.InitialDirectory = My.Application.Info.DirectoryPath

        MyDialog.Title = "Available Files"
        MyDialog.Filter = "DDS:CB Game Files|*.cbb"
        MyAnswer = MyDialog.ShowDialog

        If MyAnswer <> Windows.Forms.DialogResult.Cancel Then
            txtDDSCB.Text = Mid(MyDialog.FileName, 1, MyDialog.FileName.Length - 4) & "\"
        End If

    End Sub


    ''' <summary>
    ''' The browse button works only while outside rookies are allowed. When LoadDefaults clears the
    ''' box and that changes its state, this handler disables the button.
    ''' </summary>
    Private Sub chkOutsideRookies_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOutsideRookies.CheckedChanged
        If chkOutsideRookies.CheckState = CheckState.Checked Then
            butDDSCB.Enabled = True
        Else
            butDDSCB.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Shows the editing frame holding the name fields, and butClose_Click hides it again.
    ''' </summary>
    Private Sub butEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butEdit.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        fraEdit.Visible = True
    End Sub

    Private Sub butClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butClose.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        fraEdit.Visible = False
    End Sub

    ''' <summary>
    ''' Acts on mouse-down: it shows the pressed image, validates the names, and opens frmCreate3
    ''' only when every group passed. On failure the form stays open with the messages shown. The
    ''' image is restored on mouse-up.
    ''' </summary>
    Private Sub butNext_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles butNext.MouseDown
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        butNext.Image = NextImages.Images(1)
        Validated = False
        Call ValidateTextboxes()
        If Validated = True Then
            frmCreate3.Show()
        End If

    End Sub

    ''' <summary>
    ''' Restores the normal button image after the press.
    ''' </summary>
    Private Sub butNext_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles butNext.MouseUp
        butNext.Image = NextImages.Images(0)
    End Sub


    ''' <summary>
    ''' Drops the shared team, summer team, staff and city lists and the League object, then closes
    ''' the first page, this form and frmCreate3, ending the wizard.
    ''' </summary>
    Private Sub butCancel_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles butCancel.MouseDown
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        butCancel.Image = CancelImages.Images(1)
        TeamList = Nothing
        SummerTeamList = Nothing
        NonPlayerList = Nothing
        CityList = Nothing
        League = Nothing

        frmCreate.Close()
        Me.Close()
        frmCreate3.Close()

    End Sub

    Private Sub butCancel_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles butCancel.MouseUp
        butCancel.Image = CancelImages.Images(0)
    End Sub

    ''' <summary>
    ''' Closes only this page. frmCreate and the lists loaded here stay as they are.
    ''' </summary>
    Private Sub butBack_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles butBack.MouseDown
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        butBack.Image = BackImages.Images(1)
        Me.Close()
    End Sub

    Private Sub butBack_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles butBack.MouseUp
        butBack.Image = BackImages.Images(0)
    End Sub


#Region "RESET"

    ''' <summary>
    ''' Restores the default names and options by running LoadDefaults only. The loaded team and
    ''' staff lists are not reloaded, and the European fields are enabled or disabled again from
    ''' frmCreate's current foreign-league box.
    ''' </summary>
    Private Sub butReset_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles butReset.MouseDown
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        Call LoadDefaults()
        butReset.Image = ResetImages.Images(1)
    End Sub

    ''' <summary>
    ''' Puts back the normal Reset image when the mouse button is released.
    ''' </summary>
    Private Sub butReset_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles butReset.MouseUp
        butReset.Image = ResetImages.Images(0)
    End Sub



#End Region

End Class
