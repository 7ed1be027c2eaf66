' Builds a complete new league save, in one long handler, from the choices made on the earlier
' creation forms. It copies a template save into a league folder and a working file, then imports
' history tables from the chosen roster database. Next it fills the global League, PlayerList,
' TeamList and lookup lists from the roster and from the setup database, and sets rosters, owners,
' contracts, demands, stats and blank record books. It writes everything with StoreBinary and
' creates a coach file for each human coach plus a commissioner file. It then releases the
' globals, reloads the save with LoadGameBinary and either runs the post-draft setup or advances
' one day before saving again. The order matters: team IDs are remapped before rosters are
' counted, rosters exist before payrolls are summed, and the reload works only on what StoreBinary
' wrote.
Partial Public Class frmCreate3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The build runs on MouseDown, so it starts as soon as the button is pressed. The three
    ''' navigation buttons are disabled before any work so further presses are ignored while it
    ''' runs.
    ''' </summary>
    Private Sub butNext_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles butNext.MouseDown
        Dim frmPop As frmPopup
        ' x serves as a found or retry flag for several loops below. y carries the post-draft
        ' choice, which selects the final branch at the end of the method.
        Dim x, y As Boolean
        Dim cESE As New CEndSeason
        Dim iTempDate As Short
        Dim CDM As New CRosterSetup
        Dim CSM As New CScheduleMaker
        Dim CEG As New CEuroGen
        Dim i As Short
        Dim lowLimit As Short
        Dim MaxPlayers As Integer
        Dim rs As DAO.Recordset, rs2 As DAO.Recordset
        Dim DB As DAO.Database
        Dim SourceName As String
        Dim TempLast, TempFirst As String
        Dim Coll As New clsCollege
        Dim Inj As New clsInjury
        Dim Player As clsPlayer
        Dim SearchID As Short
        Dim SaveName As String
        Dim RosterName As String
        Dim TotalMem As Integer
        Dim Play As New clsPlay
        Dim TeamC, TeamP As Short
        Dim PlayStage As String
        Dim BirdLeverage As Short
        Dim TeamR As New clsTeamRecord
        Dim Message As String
        Dim Temp As String
        Dim TotalASG, TotalAm, TotalStart As Short
        Dim InjID As Short
        Dim m As Boolean
        Dim j, k As Short
        Dim Rand1 As Single
        Dim z As String
        Dim CurrentPool As Short
        Dim CR2 As clsTeamRecord
        Dim Temp2 As Integer
        Dim dds As DAO.Database
        Dim Directory As String
        Dim Info As Integer
        Dim o As Short
        Dim tempMax As Integer
        Dim DraftCap As Integer
        Dim SummerOwner As Boolean
        Dim tLS2 As clsStat
        Dim Player5 As clsPlayer
        Dim iLow As Short
        Dim add As Short
        Dim AddedPlayers As Short
        Dim iCapsule As Short
        Dim TempID As Short

        'Disable the Next, Back, and Cancel Buttons
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        ' Image index 2 of each ImageList is the disabled look. None of the buttons is re-enabled
        ' in this handler, because the form closes once the build ends.
        butNext.Enabled = False
        butNext.Image = NextImages.Images.Item(2)
        butCancel.Enabled = False
        butCancel.Image = CancelImages.Images.Item(2)
        butBack.Enabled = False
        butBack.Image = BackImages.Images.Item(2)

        'Show the new boring little progress bar
        frmPop = frmPopup
        ' frmPopup is the default form instance and frmPop only holds a reference to it. Setting
        ' frmPop to Nothing below leaves the popup open, and the later frmPopup.MoveBar calls
        ' still reach it.
        frmPop.Show()
        frmPop.imgProgressBar.Width = 0
        frmPop.imgProgressBar.Visible = True
        ' iProgress holds the step total and iIncrements the steps done. Each stage below adds one
        ' and calls MoveBar, and the last stage sets iIncrements equal to iProgress.
        iProgress = 20
        iIncrements = 0
        frmPop.labMessage.Text = "Creating League"
        ' Lets the popup paint before the long synchronous work below occupies the UI thread.
        Application.DoEvents()
        frmPop = Nothing

        'Set each value to blank
        TempFirst = ""
        TempLast = ""
        y = False
        ' No user is loaded while the league is built: the day events run below (AdvanceDate,
        ' ShowDate) would otherwise look up the last league's user in the new league's list.
        UserLoaded = 0

        'Create the save name before pulling everything from the BDB into it..
        RosterName = frmCreate.txtRosterSource.Text
        ' The league folder is named after the save-name text box. MkDir runs only when Dir finds
        ' no directory of that name, so reusing a name keeps the existing folder and its contents.
        If Dir(My.Application.Info.DirectoryPath & "\saves\" & frmCreate.txtSaveName0.Text, FileAttribute.Directory) = "" Then
            MkDir(My.Application.Info.DirectoryPath & "\saves\" & frmCreate.txtSaveName0.Text)
        End If
        ' career.dat is the template. One copy becomes career.pbb in the league folder, and that
        ' copy is copied again to saves\working.pbb, which is the file opened and filled below.
        ' FileCopy replaces any working.pbb left by an earlier build.
        FileCopy(My.Application.Info.DirectoryPath & "\career.dat", My.Application.Info.DirectoryPath & "\saves\" & frmCreate.txtSaveName0.Text & "\career.pbb")
        FileCopy(My.Application.Info.DirectoryPath & "\saves\" & frmCreate.txtSaveName0.Text & "\career.pbb", My.Application.Info.DirectoryPath & "\saves\working.pbb")

        'Open up the same working save again...
        iIncrements += 1
        frmPopup.MoveBar()
        SourceName = My.Application.Info.DirectoryPath & "\saves\working.pbb"
        ' Opened exclusive and writable, because tables are created in it and Draft rows are then
        ' deleted from it.
        dbCurrent = daodbengine_definst.OpenDatabase(SourceName, True, False)

        'Import
        'Open rosters file as a backup
        If frmCreate.chkHistorical.Checked = True Then
            ' Historical rosters need a connect string with a password, while other roster files
            ' open without one. In this step the roster is only read from.
            dbRosterImport = daodbengine_definst.OpenDatabase(RosterName, True, False, ";pwd=YOUR_ROSTER_DB_PASSWORD")
        Else
            dbRosterImport = daodbengine_definst.OpenDatabase(RosterName, True, False)
        End If

        'Import tables
        dbRosterImport.Execute("SELECT [Awards].*INTO[Awards]IN """ & SourceName & """" & " FROM [Awards]")
        dbRosterImport.Execute("SELECT [CoachHistory].*INTO[CoachHistory]IN """ & SourceName & """" & " FROM [CoachHistory]")
        dbRosterImport.Execute("SELECT [Champions].*INTO[Champions]IN """ & SourceName & """" & " FROM [Champions]")
        dbRosterImport.Execute("SELECT [Draft].*INTO[Draft]IN """ & SourceName & """" & " FROM [Draft]")
        dbRosterImport.Execute("SELECT [HallOfFame].*INTO[HallOfFame]IN """ & SourceName & """" & " FROM [HallOfFame]")
        ' Media is copied twice, into MediaNews and MediaMag, so both tables start with the same
        ' rows.
        dbRosterImport.Execute("SELECT [Media].*INTO[MediaNews]IN """ & SourceName & """" & " FROM [Media]")
        dbRosterImport.Execute("SELECT [Media].*INTO[MediaMag]IN """ & SourceName & """" & " FROM [Media]")
        dbRosterImport.Execute("SELECT [PastStandings].*INTO[PastStandings]IN """ & SourceName & """" & " FROM [PastStandings]")
        dbRosterImport.Execute("SELECT [SeasonStats].*INTO[SeasonStats]IN """ & SourceName & """" & " FROM [SeasonStats]")
        dbRosterImport.Execute("SELECT [PlayoffRounds].*INTO[PlayoffRounds]IN """ & SourceName & """" & " FROM [PlayoffRounds]")
        dbRosterImport.Execute("SELECT [PlayoffStats].*INTO[PlayoffStats]IN """ & SourceName & """" & " FROM [PlayoffStats]")
        dbRosterImport.Execute("SELECT [RetiredCoaches].*INTO[RetiredCoaches]IN """ & SourceName & """" & " FROM [RetiredCoaches]")
        dbRosterImport.Execute("SELECT [RetiredJerseys].*INTO[RetiredJerseys]IN """ & SourceName & """" & " FROM [RetiredJerseys]")
        dbRosterImport.Execute("SELECT [Transactions].*INTO[Transactions]IN """ & SourceName & """" & " FROM [Transactions]")
        ' Close followed by ReleaseComObject drops the COM reference to the DAO object at once
        ' instead of at garbage collection. The same pair follows every recordset and database
        ' used in this method.
        dbRosterImport.Close()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(dbRosterImport)


        'Roll up and delete the players not in the rs
        If frmCreate.chkDefault.CheckState = CheckState.Checked Or frmCreate.chkHistorical.CheckState = CheckState.Checked Then
            ' Default and historical rosters keep draft history only up to the start season. If
            ' txtStartYear holds S, the pre-draft option deletes SeasonID S and above, while the
            ' post-draft option keeps S and deletes S+1 and above.
            rs = dbCurrent.OpenRecordset("Draft")
            Do While rs.EOF = False
                If frmCreate.chkPreDraft.Checked = True Then
                    If rs.Fields("SeasonID").Value >= Val(frmCreate.txtStartYear.Text) Then
                        ' After Delete the current row is gone, and MoveNext steps to the
                        ' following row, so each row is tested exactly once.
                        rs.Delete()
                    End If
                    rs.MoveNext()
                Else
                    If rs.Fields("SeasonID").Value > Val(frmCreate.txtStartYear.Text) Then
                        rs.Delete()
                    End If
                    rs.MoveNext()
                End If
            Loop

            rs.Close()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)
        ElseIf frmCreate.chkNewRoster.CheckState = CheckState.Checked Then
            'Clear the draft table
            rs = dbCurrent.OpenRecordset("Draft")
            ' A new fictional roster starts with no draft history, so every Draft row is deleted.
            ' The import option leaves the table as copied.
            Do While rs.EOF = False
                rs.Delete()
                rs.MoveNext()
            Loop

            rs.Close()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)
        ElseIf frmCreate.chkImport.CheckState = CheckState.Checked Then
        End If

        'Close the dbCurrent
        dbCurrent.Close()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(dbCurrent)

        'Open the working save one more time, back into the dbCurrent
        'Make changes to the League setting table
        iIncrements = iIncrements + 1
        frmPopup.MoveBar()
        ' From here dbCurrent holds the roster file, opened exclusive and read-only, not the working
        ' save. The player and team map tables below are read from it.
        If frmCreate.chkHistorical.Checked = True Then
            dbCurrent = daodbengine_definst.OpenDatabase(RosterName, True, True, ";pwd=YOUR_ROSTER_DB_PASSWORD")
        Else
            dbCurrent = daodbengine_definst.OpenDatabase(RosterName, True, True)
        End If

        ' League is the global settings object. It is filled before any player loads because later
        ' steps read IgnoreForeign, FinanceModel, NumTeams, InitialDraft and the salary tables
        ' from it.
        With League
            .ASGDone = False
            .AutoDepth = False
            .AutoManage = False
            .AutoOffseason = False
            .AutoSave = True
            If frmCreate2.chkAllowFire.CheckState = CheckState.Checked Then
                .CanBeFired = True
            Else
                .CanBeFired = False
            End If
            ' The four trade rules follow the checked state of chkNoTradeRestriction exactly as it
            ' stands: unchecked turns all four off, checked turns all four on.
            If frmCreate2.chkNoTradeRestriction.CheckState = CheckState.Unchecked Then
                .ConsecutivePicksRule = False
                .NinetyDayRule = False
                .SixtyDayRule = False
                .ThirtyDayRule = False
            Else
                .ConsecutivePicksRule = True
                .NinetyDayRule = True
                .SixtyDayRule = True
                .ThirtyDayRule = True
            End If
            ' Choosing the initial draft also ticks the post-draft box. As a result y becomes True
            ' further down, and the post-draft branch at the end runs and sets GameDate to -1 for
            ' this case.
            If frmCreate2.chkInitialDraft.CheckState = CheckState.Checked Then
                .GameDate = 0
                .InitialDraft = True
                frmCreate.chkPostDraft.Checked = True
            Else
                .InitialDraft = False
            End If
            .DisplayMode = 0
            .DunkDone = False
            ' With the box unchecked, FinanceModel is 1, and the player loop strips the first
            ' option year from every loaded contract. FinanceModel 0 keeps contracts exactly as
            ' read.
            If frmCreate.chkFullFinance.CheckState = CheckState.Checked Then
                .FinanceModel = 0
            Else
                .FinanceModel = 1
            End If
            If frmCreate.chkIgnoreForeign.CheckState = CheckState.Checked Then
                .IgnoreForeign = True
            Else
                .IgnoreForeign = False
            End If
            If frmCreate.chkMP.CheckState = CheckState.Checked Then
                .IsMPLeague = True
            Else
                .IsMPLeague = False
            End If
            .LastHTML = 0
            .LeagueLoaded = 0
            If frmCreate2.chkLocal.CheckState = CheckState.Checked Then
                .LocalMode = True
            Else
                .LocalMode = False
            End If
            .LuxuryCap = Val(frmCreate.txtLuxuryCap.Text)
            .OutputPBP = False
            ' NumTeams sets the division count and which DivisionName entries fill the slots. Up
            ' to 16 teams gives 2 divisions from entries 1 and 5, 17 to 29 gives 4 (1, 2, 5, 6),
            ' 30 gives 6 and 32 gives all 8. Only 12 teams uses the shorter "7-7" playoff string.
            .NumTeams = frmCreate.cmbNumTeams.SelectedItem
            If .NumTeams <= 16 Then
                .NumDivisions = 2
                If .NumTeams = 12 Then
                    .SetPlayoffType("7-7")
                Else
                    .SetPlayoffType("7-7-7")
                End If
                .SetDivName(DivisionName(1), 1)
                .SetDivName(DivisionName(5), 2)
            ElseIf .NumTeams < 30 Then
                .NumDivisions = 4
                .SetPlayoffType("7-7-7-7")
                .SetDivName(DivisionName(1), 1)
                .SetDivName(DivisionName(2), 2)
                .SetDivName(DivisionName(5), 3)
                .SetDivName(DivisionName(6), 4)
            ElseIf .NumTeams = 30 Then
                .NumDivisions = 6
                .SetPlayoffType("7-7-7-7")
                .SetDivName(DivisionName(1), 1)
                .SetDivName(DivisionName(2), 2)
                .SetDivName(DivisionName(3), 3)
                .SetDivName(DivisionName(5), 4)
                .SetDivName(DivisionName(6), 5)
                .SetDivName(DivisionName(7), 6)
            ElseIf .NumTeams = 32 Then
                .NumDivisions = 8
                .SetPlayoffType("7-7-7-7")
                .SetDivName(DivisionName(1), 1)
                .SetDivName(DivisionName(2), 2)
                .SetDivName(DivisionName(3), 3)
                .SetDivName(DivisionName(4), 4)
                .SetDivName(DivisionName(5), 5)
                .SetDivName(DivisionName(6), 6)
                .SetDivName(DivisionName(7), 7)
                .SetDivName(DivisionName(8), 8)
            End If
            ' Division slots 9 to 11 and conference slots 1 to 11 are filled for every team count,
            ' regardless of which branch ran above.
            .SetDivName(DivisionName(9), 9)
            .SetDivName(DivisionName(10), 10)
            .SetDivName(DivisionName(11), 11)
            For i = 1 To 11
                .SetConfName(IGLeagueName(i), i)
            Next i
            .SetDDSCBPath(frmCreate2.txtDDSCB.Text)
            If frmCreate2.chkNoRatings.CheckState = CheckState.Checked Then
                .NoRatings = True
            Else
                .NoRatings = False
            End If
            .RookieGameDone = False
            .SalaryCap = Val(frmCreate.txtSalCap.Text)
            .SeasonID = Val(frmCreate.txtStartYear.Text)
            .SetLeagueLogoPath(LeagueFilename(1), 1)
            .SetLeagueLogoPath(LeagueFilename(2), 2)
            .SetLeagueLogoPath(LeagueFilename(3), 3)
            .SetLeagueName(LeagueName(1), 1)
            .SetLeagueName(LeagueName(2), 2)
            .SetLeagueName(LeagueName(3), 3)
            .SetLeaguePassword(frmCreate.txtPassword.Text)
            ' Save name 0 comes from TeamNames(0). It is read back through GetSaveName(0) for the
            ' league folder, the .pbb file and the coach files later in this method.
            .SetSaveName(TeamNames(0), 0)
            .SetSaveName(TeamNames(1), 1)
            .SetSaveName(TeamNames(2), 2)
            .SetSaveName(TeamNames(3), 3)
            ' The maximum-salary table has eleven entries, indexes 0 to 10. The demand step reads
            ' it at pro experience plus one, so 0 to 5 seasons read 13,758,000, 7 seasons read
            ' index 8 (16,509,600) and 9 seasons read index 10 (19,261,200).
            For i = 0 To 6
                .SetLeagueMax(13758000, i)
            Next i
            For i = 7 To 9
                .SetLeagueMax(16509600, i)
            Next i
            .SetLeagueMax(19261200, 10)
            ' Minimum salaries use the same index range, 0 to 10, and rise at every index, from
            ' 442,114 to 1,262,275.
            .SetLeagueMin(442114, 0)
            .SetLeagueMin(711517, 1)
            .SetLeagueMin(797581, 2)
            .SetLeagueMin(826629, 3)
            .SetLeagueMin(854957, 4)
            .SetLeagueMin(926678, 5)
            .SetLeagueMin(998398, 6)
            .SetLeagueMin(1070118, 7)
            .SetLeagueMin(1141838, 8)
            .SetLeagueMin(1147533, 9)
            .SetLeagueMin(1262275, 10)
            ' Rookie scale by pick, 1 to 32, falling from 4,019,000 at pick 1 to 780,200 at pick
            ' 32.
            .SetRookie(4019000, 1)
            .SetRookie(3595800, 2)
            .SetRookie(3229200, 3)
            .SetRookie(2911400, 4)
            .SetRookie(2636400, 5)
            .SetRookie(2394600, 6)
            .SetRookie(2186000, 7)
            .SetRookie(2002600, 8)
            .SetRookie(1840800, 9)
            .SetRookie(1748800, 10)
            .SetRookie(1661300, 11)
            .SetRookie(1578200, 12)
            .SetRookie(1499300, 13)
            .SetRookie(1424400, 14)
            .SetRookie(1353100, 15)
            .SetRookie(1285500, 16)
            .SetRookie(1221200, 17)
            .SetRookie(1160200, 18)
            .SetRookie(1107900, 19)
            .SetRookie(1063600, 20)
            .SetRookie(1021000, 21)
            .SetRookie(980200, 22)
            .SetRookie(941100, 23)
            .SetRookie(903400, 24)
            .SetRookie(867200, 25)
            .SetRookie(838500, 26)
            .SetRookie(814300, 27)
            .SetRookie(809300, 28)
            .SetRookie(803400, 29)
            .SetRookie(797600, 30)
            .SetRookie(788000, 31)
            .SetRookie(780200, 32)
            For i = 1 To 4
                .SetChampName(ChampionshipName(i), i)
            Next i
            .SetFTPPassword("none")
            .SetFTPSite("none")
            .SetFTPUser("none")
            ' All graphics folders sit under the application folder and are written with forward
            ' slashes.
            .SetBannerPath(My.Application.Info.DirectoryPath & "/graphics/banners/")
            .SetCourtPath(My.Application.Info.DirectoryPath & "/graphics/courts/")
            .SetLogoPath(My.Application.Info.DirectoryPath & "/graphics/logos/")
            .SetPhotoPath(My.Application.Info.DirectoryPath & "/graphics/players/")
            .SetJerseyPath(My.Application.Info.DirectoryPath & "/graphics/jerseys/")
            .SetNonPlayerPhotoPath(My.Application.Info.DirectoryPath & "/graphics/nonplayers/")
            .SetOwnerPhotoPath(My.Application.Info.DirectoryPath & "/graphics/owners/")
            .SimReminder = True
            .StopOnEmail = True
            .StopOnInjury = True
            .TeamLoaded = 0
            .ThreePointDone = False
            ' TotalOIDs takes the size of NonPlayerList, which is already filled when this handler
            ' runs. TotalPIDs starts at 0 and is set again once players are loaded.
            .TotalOIDs = NonPlayerList.Count
            .TotalPIDs = 0
            .TotalGames = 0
            ' UseForeign follows the checked state of chkNoForeign directly: checked gives True,
            ' unchecked gives False.
            If frmCreate2.chkNoForeign.CheckState = CheckState.Unchecked Then
                .UseForeign = False
            Else
                .UseForeign = True
            End If
            If frmCreate2.chkAllowHS.CheckState = CheckState.Checked Then
                .UseHighSchool = True
            Else
                .UseHighSchool = False
            End If
            If frmCreate2.chkOutsideRookies.CheckState = CheckState.Checked Then
                .UseOutsideRookies = True
            Else
                .UseOutsideRookies = False
            End If
        End With

        'Establish the highest country id
        iIncrements += 1
        frmPopup.MoveBar()
        ' iLow is the highest team index covered by the loops that include foreign teams. 120
        ' takes in the foreign slots 49 to 120, while 48 stops at the CPU slots, so loops written
        ' "49 To iLow" then run zero times.
        If Not League.IgnoreForeign Then
            iLow = 120
        Else
            iLow = 48
        End If

        'Fill the playerlist and puid structures
        PlayerList = New clsPlayerList
        ' Pre-draft and post-draft rosters are separate tables in the roster file. Both are read
        ' in PlayerID order, the same order the default-roster stats step reads at the end.
        If frmCreate.chkPreDraft.CheckState = CheckState.Checked Then
            rs = dbCurrent.OpenRecordset("SELECT * FROM Players_Pre ORDER BY PlayerID")
        Else
            rs = dbCurrent.OpenRecordset("SELECT * FROM Players_Post ORDER BY PlayerID")
        End If

        ' Builds one clsPlayer per roster row. Values the roster does not supply, such as awards,
        ' highs, scouting, training and trade restrictions, start at zero or False.
        Do While rs.EOF = False
            'Add a new player
            Player = New clsPlayer
            With Player
                .Age = rs.Fields("Age").Value
                .AllStarReserve = False
                .AllStarStarter = False
                ' The single Attitude column seeds all three attitude values.
                .AttitudeC = rs.Fields("Attitude").Value
                .AttitudeO = rs.Fields("Attitude").Value
                .AttitudeT = rs.Fields("Attitude").Value
                .BirdYears = rs.Fields("BirdYears").Value
                .BreakdownAge = 0
                ' Only players with at most two pro and at most two foreign seasons can get a boom
                ' or bust year. Rand1 runs 1 to 100: 1 to 9 marks a boom, 92 to 100 a bust and 10
                ' to 91 neither, so each outcome has 9 chances in 100.
                If rs.Fields("ProExperience").Value <= 2 And rs.Fields("ForeignExperience").Value <= 2 Then
                    Rand1 = Int((Rnd() * 100) + 1)
                    If Rand1 <= 9 Then
                        .BoomYear = 1
                        .BustYear = 0
                    ElseIf Rand1 > 91 Then
                        .BoomYear = 0
                        .BustYear = 1
                    Else
                        .BoomYear = 0
                        .BustYear = 0
                    End If
                Else
                    .BoomYear = 0
                    .BustYear = 0
                End If
                .CanBeExtended = rs.Fields("CanBeExtended").Value
                .Consistency = rs.Fields("Consistency").Value
                .ContractYears = rs.Fields("ContractYears").Value
                .Country = rs.Fields("Country").Value
                .Credits = 0
                .DayInjured = 0
                .DaysLeftUntilTradeable = 0
                .DepthC = rs.Fields("DepthC").Value
                .DepthPF = rs.Fields("DepthPF").Value
                .DepthSF = rs.Fields("DepthSF").Value
                .DepthSG = rs.Fields("DepthSG").Value
                .DepthPG = rs.Fields("DepthPG").Value
                ' Destiny is a fresh random value from 1 to 100 for every player.
                .Destiny = Int((Rnd() * 100) + 1)
                .DraftPick = rs.Fields("DraftPick").Value
                .DraftRound = rs.Fields("DraftRound").Value
                .DraftYear = 0
                .DunkContestant = False
                .DunkScore1 = 0
                .DunkScore2 = 0
                .Durability = rs.Fields("Durability").Value
                .Endurance = rs.Fields("Endurance").Value
                .EnduranceMax = 100
                .Exception = rs.Fields("Exception").Value
                .SetExperience(rs.Fields("ProExperience").Value, 1)
                .SetExperience(rs.Fields("ForeignExperience").Value, 2)
                .Greed = rs.Fields("Greed").Value
                .Height = rs.Fields("Height").Value
                .HighAssists = 0
                .HighBlocks = 0
                .HighPoints = 0
                .HighRebounds = 0
                .HighSteals = 0
                .InjuryID = rs.Fields("InjuryID").Value
                .IsRFA = False
                .Inactive = False
                .JerseyNum = rs.Fields("JerseyNum").Value
                .LastTeamID = 0
                .Loyalty = rs.Fields("Loyalty").Value
                .Motivation = rs.Fields("Motivation").Value
                .NinetyDayNoTrade = False
                .NotTradeable = False
                .Personality = rs.Fields("Personality").Value
                .PlayerID = rs.Fields("PlayerID").Value
                .PlayerOfGame = 0
                .PlayerOfMonth = 0
                .PlayerOfWeek = 0
                .PlayForWinner = rs.Fields("PlayForWinner").Value
                .PlayingTime = rs.Fields("PlayingTime").Value
                .Popularity = rs.Fields("Popularity").Value
                .Position = rs.Fields("Position").Value
                ' Both preference slots start with the same roster value.
                For i = 1 To 2
                    .SetPrefDunk(rs.Fields("Dunk").Value, i)
                    .SetPrefDrive(rs.Fields("Drive").Value, i)
                    .SetPrefJumper(rs.Fields("Jumper").Value, i)
                    .SetPrefPerim(rs.Fields("Three").Value, i)
                    .SetPrefPost(rs.Fields("Post").Value, i)
                Next i
                .Rhythm = 0
                .RightsHeld = rs.Fields("RightsHeld").Value
                .RookieOfMonth = 0
                .RookieOptionAvailable = rs.Fields("RookieOptionAvailable").Value
                .RookieOptionTaken = False
                .RookieReserve = False
                .RookieStarter = False
                ' The ratings setters take index 1 for the current rating and index 2 for the
                ' matching _POT column.
                .SetBballIQ(rs.Fields("BBallIQ").Value, 1)
                .SetBballIQ(rs.Fields("BBallIQ_POT").Value, 2)
                .SetBlock(rs.Fields("Block").Value, 1)
                .SetBlock(rs.Fields("Block_POT").Value, 2)
                .SetCollege(rs.Fields("College").Value)
                .SetContractYear(rs.Fields("ContractYear1").Value, 1)
                .SetContractYear(rs.Fields("ContractYear2").Value, 2)
                .SetContractYear(rs.Fields("ContractYear3").Value, 3)
                .SetContractYear(rs.Fields("ContractYear4").Value, 4)
                .SetContractYear(rs.Fields("ContractYear5").Value, 5)
                .SetContractYear(rs.Fields("ContractYear6").Value, 6)
                .SetContractYear(rs.Fields("ContractYear7").Value, 7)
                .SetOptionType(rs.Fields("OptionYear1").Value, 1)
                .SetOptionType(rs.Fields("OptionYear2").Value, 2)
                .SetOptionType(rs.Fields("OptionYear3").Value, 3)
                .SetOptionType(rs.Fields("OptionYear4").Value, 4)
                .SetOptionType(rs.Fields("OptionYear5").Value, 5)
                .SetOptionType(rs.Fields("OptionYear6").Value, 6)
                .SetOptionType(rs.Fields("OptionYear7").Value, 7)
                .ContractValue = 0
                ' Counts the leading paid years. The first zero year i sets ContractYearsLeft to i
                ' - 1, then i is set to 7 so Next ends the loop. If all seven years are paid, the
                ' i = 7 check sets 7. For example, years 1 to 3 paid and year 4 zero give 3, and
                ' year 1 zero gives 0.
                For i = 1 To 7
                    If .GetContractYear(i) = 0 Then
                        .ContractYearsLeft = i - 1
                        i = 7
                    End If
                    If i = 7 Then
                        If .GetContractYear(7) > 0 Then
                            .ContractYearsLeft = 7
                        End If
                    End If
                Next i

                'If necessary, reset the weirdness from the draft files
                If League.FinanceModel = 1 Then
                    '*******************************************************************
                    'Salary Cap modification
                    '*******************************************************************
                    For i = 1 To 7
                        ' Finds the first year that carries an option, clears its option and
                        ' salary, takes one year off ContractYearsLeft and stops. Only that first
                        ' option year is changed. For example, four paid years with an option on
                        ' year 4 end as three paid years with ContractYearsLeft 3.
                        If .GetOptionType(i) > 0 Then
                            .SetOptionType(0, i)
                            .SetContractYear(0, i)
                            .ContractYearsLeft -= 1
                            i = 7
                        End If
                    Next i
                End If
                .SetDefender(rs.Fields("Defender").Value, 1)
                .SetDefender(rs.Fields("Defender_POT").Value, 2)
                .SetDiscipline(rs.Fields("Discipline").Value, 1)
                .SetDiscipline(rs.Fields("Discipline_POT").Value, 2)
                .SetDisplayHeight(rs.Fields("DisplayHeight").Value)
                .SetDReb(rs.Fields("DReb").Value, 1)
                .SetDReb(rs.Fields("DReb_POT").Value, 2)
                .SetDrawFoul(rs.Fields("DrawFoul").Value, 1)
                .SetDrawFoul(rs.Fields("DrawFoul_POT").Value, 2)
                .SetFGD(rs.Fields("FGD").Value, 1)
                .SetFGD(rs.Fields("FGD_POT").Value, 2)
                .SetFGI(rs.Fields("FGI").Value, 1)
                .SetFGI(rs.Fields("FGI_POT").Value, 2)
                .SetFGJ(rs.Fields("FGJ").Value, 1)
                .SetFGJ(rs.Fields("FGJ_POT").Value, 2)
                .SetFG3(rs.Fields("FG3").Value, 1)
                .SetFG3(rs.Fields("FG3_POT").Value, 2)
                .SetFT(rs.Fields("FT").Value, 1)
                .SetFT(rs.Fields("FT_POT").Value, 2)
                .SetFirstName(rs.Fields("FirstName").Value)
                .SetHandling(rs.Fields("Handling").Value, 1)
                .SetHandling(rs.Fields("Handling_POT").Value, 2)
                .SetLastName(rs.Fields("LastName").Value)
                .SetOReb(rs.Fields("OReb").Value, 1)
                .SetOReb(rs.Fields("OReb_POT").Value, 2)
                .SetPassing(rs.Fields("Passing").Value, 1)
                .SetPassing(rs.Fields("Passing_POT").Value, 2)
                ' The photo file name is the lower-cased first and last name joined by an
                ' underscore, in the form first_last.jpg.
                .SetPhoto(LCase(rs.Fields("FirstName").Value) & "_" & LCase(rs.Fields("LastName").Value) & ".jpg")
                .SetScoring(rs.Fields("Scoring").Value, 1)
                .SetScoring(rs.Fields("Scoring_POT").Value, 2)
                For i = 1 To 4
                    .SetScoutedCredits(0, i)
                    .SetScoutedPotential(0, i)
                Next i
                .SetSteal(rs.Fields("Steal").Value, 1)
                .SetSteal(rs.Fields("Steal_POT").Value, 2)
                .SixtyDayNoTrade = False
                .SophReserve = False
                .SophStarter = False
                .SubOut = 85
                .TC_3PT = 0
                .TC_Agility = 0
                .TC_FGD = 0
                .TC_FGI = 0
                .TC_FGJ = 0
                .TC_FreeTime = 0
                .TC_FT = 0
                .TC_WeightTrain = 0
                .DoubleDoubles = 0
                .TripleDoubles = 0

                'Bring in the team id for the player
                If rs.Fields("TeamID").Value > 0 And rs.Fields("TeamID").Value <= 32 Then
                    'Setup an x and set it to x, we'll change it to true if the player is placed on their original team
                    x = False

                    'Depending on the amount of teams, read the table, find out if the players team is still in the list
                    If frmCreate.cmbNumTeams.SelectedItem = 32 Then
                        ' Team IDs 1 to 32 are remapped through the TeamsNN table for the chosen
                        ' team count. Each row pairs an original team (OrigID) with its slot in
                        ' the chosen league (TeamID). The table is opened again for every player
                        ' with such an ID.
                        rs2 = dbCurrent.OpenRecordset("SELECT TeamID, OrigID FROM Teams32 ORDER BY OrigID")
                    ElseIf frmCreate.cmbNumTeams.SelectedItem = 30 Then
                        rs2 = dbCurrent.OpenRecordset("SELECT TeamID, OrigID FROM Teams30 ORDER BY OrigID")
                    ElseIf frmCreate.cmbNumTeams.SelectedItem = 29 Then
                        rs2 = dbCurrent.OpenRecordset("SELECT TeamID, OrigID FROM Teams29 ORDER BY OrigID")
                    ElseIf frmCreate.cmbNumTeams.SelectedItem = 27 Then
                        rs2 = dbCurrent.OpenRecordset("SELECT TeamID, OrigID FROM Teams27 ORDER BY OrigID")
                    ElseIf frmCreate.cmbNumTeams.SelectedItem = 25 Then
                        rs2 = dbCurrent.OpenRecordset("SELECT TeamID, OrigID FROM Teams25 ORDER BY OrigID")
                    ElseIf frmCreate.cmbNumTeams.SelectedItem = 23 Then
                        rs2 = dbCurrent.OpenRecordset("SELECT TeamID, OrigID FROM Teams23 ORDER BY OrigID")
                    ElseIf frmCreate.cmbNumTeams.SelectedItem = 22 Then
                        rs2 = dbCurrent.OpenRecordset("SELECT TeamID, OrigID FROM Teams22 ORDER BY OrigID")
                    ElseIf frmCreate.cmbNumTeams.SelectedItem = 16 Then
                        rs2 = dbCurrent.OpenRecordset("SELECT TeamID, OrigID FROM Teams16 ORDER BY OrigID")
                    ElseIf frmCreate.cmbNumTeams.SelectedItem = 12 Then
                        rs2 = dbCurrent.OpenRecordset("SELECT TeamID, OrigID FROM Teams12 ORDER BY OrigID")
                    End If

                    'Loop through the appropriate team id, roll up to find out if the person is on their original team
                    Do While rs2.EOF = False
                        ' The loop does not stop at a match, so if two rows share an OrigID, the
                        ' last one read sets the TeamID. x records whether any row matched.
                        If rs2.Fields("OrigID").Value = rs.Fields("TeamID").Value Then
                            'The person is on their original team
                            x = True
                            .TeamID = rs2.Fields("TeamID").Value
                        End If
                        rs2.MoveNext()
                    Loop

                    rs2.Close()
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(rs2)

                    'If x is false, we need some clean up work
                    If x = False Then
                        'If it's a new roster setup, set to Fictional rookie
                        If frmCreate.chkNewRoster.CheckState = CheckState.Checked Then
                            ' A player whose original team has no slot in this league size becomes
                            ' team 1000, named rookie rookie, for a new roster, and team 0
                            ' otherwise. In both cases the contract and rights below are wiped.
                            .TeamID = 1000
                            .SetFirstName("rookie")
                            .SetLastName("rookie")
                        Else
                            .TeamID = 0
                        End If
                        .ContractValue = 0
                        .ContractYears = 0
                        .ContractYearsLeft = 0
                        For i = 1 To 7
                            .SetContractYear(0, i)
                            .SetOptionType(0, i)
                        Next
                        .Exception = False
                        .BirdYears = 0
                        .CanBeExtended = False
                        .RookieOptionAvailable = False
                    End If

                ElseIf rs.Fields("TeamID").Value > 48 And rs.Fields("TeamID").Value <= 120 And League.IgnoreForeign = True Then
                    'Place them on the fictional team
                    .TeamID = 0
                    ' With foreign leagues ignored, players on foreign teams (IDs 49 to 120) go to
                    ' team 0 and lose their contract, exception, Bird years and options.
                    .ContractValue = 0
                    .ContractYears = 0
                    .ContractYearsLeft = 0
                    For i = 1 To 7
                        .SetContractYear(0, i)
                        .SetOptionType(0, i)
                    Next
                    .Exception = False
                    .BirdYears = 0
                    .CanBeExtended = False
                    .RookieOptionAvailable = False
                Else
                    ' Any other ID is kept as read. That covers 0, the CPU slots 33 to 48, foreign
                    ' IDs when foreign leagues are used, and values above 120 such as 500.
                    .TeamID = rs.Fields("TeamID").Value

                    '*******************************************************************
                    'Are they a foreign player and we're using them?  Put them in
                    '*******************************************************************
                    If .TeamID > 48 And .TeamID <= 120 Then
                        ' Foreign rosters are filled during loading, by raising NumPlayers and
                        ' writing the PlayerID into that slot. League and CPU rosters are built
                        ' later from the final TeamIDs.
                        TeamList.Item(.TeamID).NumPlayers += 1
                        TeamList.Item(.TeamID).SetCurrentPlayers(.PlayerID, TeamList.Item(.TeamID).NumPlayers)
                    End If
                End If
                .ThirtyDayNoTrade = False
                .ThreeContestant = False
                .ThreeScore1 = 0
                .ThreeScore2 = 0
                .TimeInjured = rs.Fields("TimeInjured").Value
                .TitlesWon = 0
                .TradeBlock = False
                ' UniqueID starts equal to PlayerID.
                .UniqueID = .PlayerID
                .Weight = rs.Fields("Weight").Value
                .WorkEthic = rs.Fields("WorkEthic").Value
                .OwnedBy = 0
                .MonthG = 0
                .MonthScore = 0
                .WeekG = 0
                .WeekScore = 0
            End With
            'Add the player to the list
            PlayerList.Add(Player)

            'Go to next record
            rs.MoveNext()
        Loop

        rs.Close()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)

        'Setup the TotalPIDs
        League.TotalPIDs = PlayerList.Count

        'If this is a rookie draft, re-randomize the attributes
        If frmCreate.chkNewRoster.CheckState = CheckState.Checked Then
            FictionalPlayers()
        End If

        'End of the rookies

        'Close the ADB
        j = 0
        ' From here on, dbCurrent no longer refers to the roster file. It is reopened on other
        ' files below.
        dbCurrent.Close()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(dbCurrent)

        'Set the team finances
        If League.IgnoreForeign = False Then
            For i = 49 To 120
                ' Foreign team cash is 150,000 per point of Overall, scaled by OwnerSpend: 5 gives
                ' 2.75 times, 4 twice, 3 1.25 times, 2 unchanged and 1 three quarters. Other
                ' values leave the base amount. For example, Overall 60 with OwnerSpend 5 gives
                ' 9,000,000 x 2.75 = 24,750,000. This uses the OwnerSpend the team holds now,
                ' before the owner values below are drawn.
                TeamList.Item(i).Cash = 150000 * TeamList.Item(i).Overall
                If TeamList.Item(i).OwnerSpend = 5 Then
                    TeamList.Item(i).Cash = Int(TeamList.Item(i).Cash * 2.75)
                ElseIf TeamList.Item(i).OwnerSpend = 4 Then
                    TeamList.Item(i).Cash = Int(TeamList.Item(i).Cash * 2)
                ElseIf TeamList.Item(i).OwnerSpend = 3 Then
                    TeamList.Item(i).Cash = Int(TeamList.Item(i).Cash * 1.25)
                ElseIf TeamList.Item(i).OwnerSpend = 2 Then
                    TeamList.Item(i).Cash = Int(TeamList.Item(i).Cash * 1)
                ElseIf TeamList.Item(i).OwnerSpend = 1 Then
                    TeamList.Item(i).Cash = Int(TeamList.Item(i).Cash * 0.75)
                End If
            Next i
        End If


        'Fictional Euro Player Generation
        'Should be easy.. b/c of the clsEuroGen class
        'Salary generation next

        If League.IgnoreForeign = False And frmCreate.chkImport.Checked = False Then


        ' Fictional foreign players, coaches and their salaries are generated only when foreign
        ' leagues are used and the roster is not an import. The owner names and traits below sit
        ' inside the same condition.
        CEG.FictionalEuroPlayers(True)
        CEG.FictionalEuroCoaches(True)
        CEG.CreateSalaries()

        'Open up the original database to work with the country information
        dbCurrent = daodbengine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\setup\default.dat", True, True)

        'Loop through each country, set up the name, photo, financial situation for the owner
        For i = 49 To iLow
            'Establish the name of the country
            rs = dbCurrent.OpenRecordset("SELECT * FROM Countries WHERE Id = " & TeamList.Item(i).Country)
            ' Temp holds the team's country name, and the name tables below are filtered by it.
            Temp = rs.Fields("Country").Value
            rs.Close()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)

            'Setup the first name
            x = False
            ' The table's RecordCount sets the draw range 1 to count. Each draw opens the row with
            ' that Id and keeps it only if its Country equals Temp; otherwise the loop draws
            ' again.
            rs = dbCurrent.OpenRecordset("NonUSFirstName")
            lowLimit = rs.RecordCount
            rs.Close()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)
            Do While x = False
                ' Int(count x Rnd() + 1) gives 1 to count. With 500 names, a Rnd of 0.123 gives
                ' 62.5, which truncates to Id 62.
                MaxPlayers = Int((lowLimit * Rnd()) + 1)
                rs = dbCurrent.OpenRecordset("SELECT FirstName, Country FROM NonUSFirstName WHERE Id = " & MaxPlayers)
                If rs.Fields("Country").Value = Temp Then
                    TempFirst = rs.Fields("FirstName").Value
                    x = True
                End If
                rs.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)
            Loop

            'Setup the last name
            x = False
            ' The last name uses the same draw-until-the-country-matches rule on NonUSLastName.
            rs = dbCurrent.OpenRecordset("NonUSLastName")
            lowLimit = rs.RecordCount
            rs.Close()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)
            Do While x = False
                MaxPlayers = Int((lowLimit * Rnd()) + 1)
                rs = dbCurrent.OpenRecordset("SELECT LastName, Country FROM NonUSLastName WHERE Id = " & MaxPlayers)
                If rs.Fields("Country").Value = Temp Then
                    TempLast = rs.Fields("LastName").Value
                    x = True
                End If
                rs.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)
            Loop

            'Set the owner's name
            TeamList.Item(i).SetOwnerName(TempFirst & " " & TempLast)

            'Set the owner's photo
            TeamList.Item(i).SetOwnerPhoto(LCase(TempFirst) & LCase(TempLast) & ".jpg")

            'Set the amount the owner spends
            MaxPlayers = (Rnd() * 100) + 1
            ' MaxPlayers is an Integer, so the Single from 1 to 101 is rounded rather than
            ' truncated. The tiers are: up to 10 gives 1, 11 to 30 gives 2, 31 to 70 gives 3, 71
            ' to 90 gives 4 and above 90 gives 5. That is close to 10, 20, 40, 20 and 10 in 100.
            ' For example, Rnd 0.354 gives 36.4, stored as 36, which is tier 3.
            If MaxPlayers <= 10 Then
                TeamList.Item(i).OwnerSpend = 1
            ElseIf MaxPlayers > 10 And MaxPlayers <= 30 Then
                TeamList.Item(i).OwnerSpend = 2
            ElseIf MaxPlayers > 30 And MaxPlayers <= 70 Then
                TeamList.Item(i).OwnerSpend = 3
            ElseIf MaxPlayers > 70 And MaxPlayers <= 90 Then
                TeamList.Item(i).OwnerSpend = 4
            Else
                TeamList.Item(i).OwnerSpend = 5
            End If

            'Set the amount the owner wins
            MaxPlayers = (Rnd() * 100) + 1
            ' OwnerWin uses a fresh draw with the same five tiers.
            If MaxPlayers <= 10 Then
                TeamList.Item(i).OwnerWin = 1
            ElseIf MaxPlayers > 10 And MaxPlayers <= 30 Then
                TeamList.Item(i).OwnerWin = 2
            ElseIf MaxPlayers > 30 And MaxPlayers <= 70 Then
                TeamList.Item(i).OwnerWin = 3
            ElseIf MaxPlayers > 70 And MaxPlayers <= 90 Then
                TeamList.Item(i).OwnerWin = 4
            Else
                TeamList.Item(i).OwnerWin = 5
            End If


            'Set the amount the owner requires patience
            MaxPlayers = (Rnd() * 100) + 1
            ' OwnerPatience uses a third fresh draw with the same five tiers.
            If MaxPlayers <= 10 Then
                TeamList.Item(i).OwnerPatience = 1
            ElseIf MaxPlayers > 10 And MaxPlayers <= 30 Then
                TeamList.Item(i).OwnerPatience = 2
            ElseIf MaxPlayers > 30 And MaxPlayers <= 70 Then
                TeamList.Item(i).OwnerPatience = 3
            ElseIf MaxPlayers > 70 And MaxPlayers <= 90 Then
                TeamList.Item(i).OwnerPatience = 4
            Else
                TeamList.Item(i).OwnerPatience = 5
            End If


        Next i

        ' The default.dat connection stays open for all the foreign teams and is closed once here.
        dbCurrent.Close()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(dbCurrent)

        End If 'End of Foreign country stuff

        'Set y to the post draft answer
        If frmCreate.chkPostDraft.CheckState = CheckState.Checked Then
            ' y selects the last stage: True takes the post-draft path and False advances the
            ' calendar by one day.
            y = True
        Else
            y = False
        End If

        'Setup the players injuries, the coaches demands and everything that goes along withi it.
        'Lastly, set all the new owners and their finances
        iIncrements += 1
        frmPopup.MoveBar()

        ' Each coach gets 3 or 4 chances for every team index from 1 to 120, drawn as Int(Rnd x 2
        ' + 3).
        For i = 1 To NonPlayerList.Count
            For j = 1 To 120
                With NonPlayerList.Item(i)
                    'Set the amount of chances for each coach for each country
                    .SetChancesLeft(Int((Rnd() * 2) + 3), j)
                End With
            Next j
        Next i

        ' Without the initial draft, a pre-draft start rebuilds contracts through UpdateContracts,
        ' while a post-draft start keeps contracts and only marks extensions. With the initial
        ' draft both are skipped, because rosters are emptied further down.
        If League.InitialDraft = False And y = False Then

            'Set up the coaches demands
            cESE.SetNewDemands()

            'Setup the player's contract years
            cESE.UpdateContracts()

            'Setup each of the coaches plans
            cESE.SetOwnerPlans()

            iIncrements += 1
            frmPopup.MoveBar()

        ElseIf League.InitialDraft = False And y = True Then

            'Adjust the coach demands
            cESE.SetNewDemands()

            'Setup each of the coaches plans
            cESE.SetOwnerPlans()

            'Run through the players contracts, determine if they can be extended or not
            For i = 1 To PlayerList.Count
                ' Only league players (TeamID 1 to 32) with years left are checked. 4- or 5-year
                ' deals become extendable at 3 pro seasons, and 6-year or longer deals at 4. The
                ' flag is only set to True here and never cleared, so a value read from the roster
                ' stays otherwise.
                Player = PlayerList.Item(i)
                If Player.TeamID <> 0 And Player.TeamID <= 32 Then
                    If Player.ContractYearsLeft > 0 Then
                        If Player.ContractYears = 4 Then
                            If Player.GetExperience(1) = 3 Then
                                Player.CanBeExtended = True
                            End If
                        ElseIf Player.ContractYears = 5 Then
                            If Player.GetExperience(1) = 3 Then
                                Player.CanBeExtended = True
                            End If
                        ElseIf Player.ContractYears = 6 Then
                            If Player.GetExperience(1) = 4 Then
                                Player.CanBeExtended = True
                            End If
                        ElseIf Player.ContractYears >= 7 Then
                            If Player.GetExperience(1) = 4 Then
                                Player.CanBeExtended = True
                            End If
                        End If
                    End If
                End If
                Player = Nothing
            Next i
        End If


        ' default.dat is the setup database and is opened read-only. Injuries, colleges, countries
        ' and name pools are all read from it.
        SaveName = My.Application.Info.DirectoryPath & "\setup\default.dat"
        dbCurrent = daodbengine_definst.OpenDatabase(SaveName, True, True)

        'Setup the injuryList
        InjuryList = New clsinjuryList
        With Inj
            ' InjuryList entries are added in InjuryID order, one clsInjury per row.
            rs = dbCurrent.OpenRecordset("SELECT * FROM Injuries ORDER BY InjuryID")
            Do While rs.EOF = False
                Inj = New clsInjury
                Inj.InjuryID = rs.Fields("InjuryID").Value
                Inj.SetInjuryName(rs.Fields("InjuryName").Value)
                Inj.InjuryCode = rs.Fields("InjuryCode").Value
                Inj.MaxTime = rs.Fields("MaxTime").Value
                Inj.EffBlocking = rs.Fields("EffBlocking").Value
                Inj.EffDefense = rs.Fields("EffDefense").Value
                Inj.EffEndurance = rs.Fields("EffEndurance").Value
                Inj.EffHandling = rs.Fields("EffHandling").Value
                Inj.EffPassing = rs.Fields("EffPassing").Value
                Inj.EffRebounding = rs.Fields("EffRebounding").Value
                Inj.EffScoring = rs.Fields("EffScoring").Value
                Inj.EffShooting = rs.Fields("EffShooting").Value
                Inj.EffStealing = rs.Fields("EffStealing").Value
                InjuryList.Add(Inj)
                'Proceed with the next member
                rs.MoveNext()
            Loop
            rs.Close()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)
        End With

        iIncrements += 1
        frmPopup.MoveBar()

        'Setup the CollegeList
        CollegeList = New clsCollegeList
        With Coll
            ' Colleges are added in Prestige order, so a college's list position does not follow
            ' its CollegeID.
            rs = dbCurrent.OpenRecordset("SELECT * FROM Colleges ORDER BY Prestige")
            Do While rs.EOF = False
                Coll = New clsCollege
                Coll.CollegeID = rs.Fields("Id").Value
                Coll.SetCollegeName(rs.Fields("SchoolName").Value)
                Coll.SetNickName(rs.Fields("NickName").Value)
                Coll.SetAbbrev(rs.Fields("Abbreviation").Value)
                Coll.Prestige = rs.Fields("Prestige").Value
                Coll.SetCollegeLogo(rs.Fields("Logo").Value)
                Coll.NumDrafted = rs.Fields("NumDrafted").Value
                Coll.HighestDrafted = rs.Fields("HighestDrafted").Value
                Coll.NumFirstPicks = rs.Fields("NumOne").Value
                Coll.NumTopFivePicks = rs.Fields("TopFive").Value
                CollegeList.Add(Coll)
                'Proceed with the next member
                rs.MoveNext()
            Loop
            rs.Close()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)

            'Add in a "none Member"
            'Schoolless players will be loaded to this member of the database
            Coll = New clsCollege
            ' The extra "none" entry takes the next number after the count. For example, 300
            ' colleges give it ID 301.
            Coll.CollegeID = CollegeList.Count + 1
            Coll.SetCollegeName("none")
            Coll.SetNickName(" ")
            Coll.SetAbbrev("N/A")
            Coll.Prestige = 0
            Coll.SetCollegeLogo("default.jpg")
            CollegeList.Add(Coll)
        End With

        iIncrements += 1
        frmPopup.MoveBar()

        'Setup the CountryList
        CountryList = New clsCollegeList
        With Coll
            ' Countries reuse clsCollege. The country name goes into the college name, and
            ' Prestige carries the GenDraftPlayers flag as 1 or 0.
            rs = dbCurrent.OpenRecordset("SELECT * FROM Countries ORDER BY Id")
            Do While rs.EOF = False
                Coll = New clsCollege
                Coll.CollegeID = rs.Fields("Id").Value
                Coll.SetCollegeName(rs.Fields("Country").Value)
                Coll.SetNickName(" ")
                Coll.SetAbbrev(rs.Fields("Abbreviation").Value)
                If rs.Fields("GenDraftPlayers").Value = True Then
                    Coll.Prestige = 1
                Else
                    Coll.Prestige = 0
                End If
                Coll.SetCollegeLogo(rs.Fields("Logo").Value)
                Coll.NumDrafted = rs.Fields("NumDrafted").Value
                Coll.HighestDrafted = rs.Fields("HighestDrafted").Value
                Coll.NumFirstPicks = rs.Fields("NumOne").Value
                Coll.NumTopFivePicks = rs.Fields("TopFive").Value
                CountryList.Add(Coll)
                'Proceed with the next member
                rs.MoveNext()
            Loop
            rs.Close()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)
        End With

        iIncrements += 1
        frmPopup.MoveBar()
        dbCurrent.Close()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(dbCurrent)

        'Give out the owner names here and do the default owners
        If frmCreate2.chkRandomOwner.CheckState = CheckState.Checked Then
            ' With random owners, every league team gets a US first and last name, each drawn by
            ' Id from 1 to RecordCount, plus the same five-tier spend, win and patience draws.
            ' default.dat is opened and closed once per team. With the box unchecked, owners keep
            ' the values they already hold.
            For iCapsule = 1 To League.NumTeams
                'Open US names database
                dbCurrent = daodbengine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\setup\default.dat", True, True)
                rs = dbCurrent.OpenRecordset("USFirstName")
                lowLimit = rs.RecordCount
                rs.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)
                MaxPlayers = Int((lowLimit * Rnd()) + 1)
                rs = dbCurrent.OpenRecordset("SELECT FirstName FROM USFirstName WHERE Id = " & MaxPlayers)
                TempFirst = rs.Fields("FirstName").Value
                rs.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)
                rs = dbCurrent.OpenRecordset("USLastName")
                lowLimit = rs.RecordCount
                rs.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)
                MaxPlayers = Int((lowLimit * Rnd()) + 1)
                rs = dbCurrent.OpenRecordset("SELECT LastName FROM USLastName WHERE Id = " & MaxPlayers)
                TempLast = rs.Fields("LastName").Value
                rs.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)
                dbCurrent.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(dbCurrent)

                'Set the owner's name
                TeamList.Item(iCapsule).SetOwnerName(TempFirst & " " & TempLast)

                'Set the owner's photo
                TeamList.Item(iCapsule).SetOwnerPhoto(LCase(TempFirst) & LCase(TempLast) & ".jpg")

                'Set the amount the owner spends
                MaxPlayers = (Rnd() * 100) + 1
                ' Same rounding and tier bounds as the foreign owners above.
                If MaxPlayers <= 10 Then
                    TeamList.Item(iCapsule).OwnerSpend = 1
                ElseIf MaxPlayers > 10 And MaxPlayers <= 30 Then
                    TeamList.Item(iCapsule).OwnerSpend = 2
                ElseIf MaxPlayers > 30 And MaxPlayers <= 70 Then
                    TeamList.Item(iCapsule).OwnerSpend = 3
                ElseIf MaxPlayers > 70 And MaxPlayers <= 90 Then
                    TeamList.Item(iCapsule).OwnerSpend = 4
                Else
                    TeamList.Item(iCapsule).OwnerSpend = 5
                End If

                'Set the amount the owner wins
                MaxPlayers = (Rnd() * 100) + 1
                If MaxPlayers <= 10 Then
                    TeamList.Item(iCapsule).OwnerWin = 1
                ElseIf MaxPlayers > 10 And MaxPlayers <= 30 Then
                    TeamList.Item(iCapsule).OwnerWin = 2
                ElseIf MaxPlayers > 30 And MaxPlayers <= 70 Then
                    TeamList.Item(iCapsule).OwnerWin = 3
                ElseIf MaxPlayers > 70 And MaxPlayers <= 90 Then
                    TeamList.Item(iCapsule).OwnerWin = 4
                Else
                    TeamList.Item(iCapsule).OwnerWin = 5
                End If

                'Set the amount the owner requires patience
                MaxPlayers = (Rnd() * 100) + 1
                If MaxPlayers <= 10 Then
                    TeamList.Item(iCapsule).OwnerPatience = 1
                ElseIf MaxPlayers > 10 And MaxPlayers <= 30 Then
                    TeamList.Item(iCapsule).OwnerPatience = 2
                ElseIf MaxPlayers > 30 And MaxPlayers <= 70 Then
                    TeamList.Item(iCapsule).OwnerPatience = 3
                ElseIf MaxPlayers > 70 And MaxPlayers <= 90 Then
                    TeamList.Item(iCapsule).OwnerPatience = 4
                Else
                    TeamList.Item(iCapsule).OwnerPatience = 5
                End If
            Next iCapsule

            'Open US names database
            For iCapsule = 33 To 48
                ' CPU slots 33 to 48 get random US owners and traits the same way as the league
                ' teams.
                dbCurrent = daodbengine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\setup\default.dat", True, True)
                rs = dbCurrent.OpenRecordset("USFirstName")
                lowLimit = rs.RecordCount
                rs.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)
                MaxPlayers = Int((lowLimit * Rnd()) + 1)
                rs = dbCurrent.OpenRecordset("SELECT FirstName FROM USFirstName WHERE Id = " & MaxPlayers)
                TempFirst = rs.Fields("FirstName").Value
                rs.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)
                rs = dbCurrent.OpenRecordset("USLastName")
                lowLimit = rs.RecordCount
                rs.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)
                MaxPlayers = Int((lowLimit * Rnd()) + 1)
                rs = dbCurrent.OpenRecordset("SELECT LastName FROM USLastName WHERE Id = " & MaxPlayers)
                TempLast = rs.Fields("LastName").Value
                rs.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)
                dbCurrent.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(dbCurrent)

                'Set the owner's name
                TeamList.Item(iCapsule).SetOwnerName(TempFirst & " " & TempLast)

                'Set the owner's photo
                TeamList.Item(iCapsule).SetOwnerPhoto(LCase(TempFirst) & LCase(TempLast) & ".jpg")

                'Set the amount the owner spends
                MaxPlayers = (Rnd() * 100) + 1
                If MaxPlayers <= 10 Then
                    TeamList.Item(iCapsule).OwnerSpend = 1
                ElseIf MaxPlayers > 10 And MaxPlayers <= 30 Then
                    TeamList.Item(iCapsule).OwnerSpend = 2
                ElseIf MaxPlayers > 30 And MaxPlayers <= 70 Then
                    TeamList.Item(iCapsule).OwnerSpend = 3
                ElseIf MaxPlayers > 70 And MaxPlayers <= 90 Then
                    TeamList.Item(iCapsule).OwnerSpend = 4
                Else
                    TeamList.Item(iCapsule).OwnerSpend = 5
                End If

                'Set the amount the owner wins
                MaxPlayers = (Rnd() * 100) + 1
                If MaxPlayers <= 10 Then
                    TeamList.Item(iCapsule).OwnerWin = 1
                ElseIf MaxPlayers > 10 And MaxPlayers <= 30 Then
                    TeamList.Item(iCapsule).OwnerWin = 2
                ElseIf MaxPlayers > 30 And MaxPlayers <= 70 Then
                    TeamList.Item(iCapsule).OwnerWin = 3
                ElseIf MaxPlayers > 70 And MaxPlayers <= 90 Then
                    TeamList.Item(iCapsule).OwnerWin = 4
                Else
                    TeamList.Item(iCapsule).OwnerWin = 5
                End If

                'Set the amount the owner requires patience
                MaxPlayers = (Rnd() * 100) + 1
                If MaxPlayers <= 10 Then
                    TeamList.Item(iCapsule).OwnerPatience = 1
                ElseIf MaxPlayers > 10 And MaxPlayers <= 30 Then
                    TeamList.Item(iCapsule).OwnerPatience = 2
                ElseIf MaxPlayers > 30 And MaxPlayers <= 70 Then
                    TeamList.Item(iCapsule).OwnerPatience = 3
                ElseIf MaxPlayers > 70 And MaxPlayers <= 90 Then
                    TeamList.Item(iCapsule).OwnerPatience = 4
                Else
                    TeamList.Item(iCapsule).OwnerPatience = 5
                End If
            Next
        End If


        'Move players onto rosters depending on whether initial draft has been done or not
        iIncrements += 1
        frmPopup.MoveBar()

        ' Under the initial draft, every player not named rookie who sits on a team below 33 (free
        ' agents at 0 included) or on team 500 is moved to free agency, made active and cleared of
        ' injury.
        If frmCreate2.chkInitialDraft.CheckState = CheckState.Checked Then
            For i = 1 To PlayerList.Count
                ' Team-500 players first get a contract based on scoring potential, GetScoring(2).
                ' 65 and above signs 3 years at potential x 40,000, so 70 gives 2,800,000 a year
                ' and 8,400,000 in total. 50 to 64 signs 2 years at potential x 30,000, so 55
                ' gives 1,650,000 a year. Below 50 signs one year at 500,000.
                If (PlayerList.Item(i).TeamID < 33 Or PlayerList.Item(i).TeamID = 500) And PlayerList.Item(i).GetFirstName <> "rookie" Then
                    'Only set non-rookie contracts if they are players currently assigned to an nba team
                    If PlayerList.Item(i).TeamID = 500 Then
                        'Set contract and put them on the team
                        If PlayerList.Item(i).GetScoring(2) >= 65 Then
                            PlayerList.Item(i).ContractYears = 3
                            PlayerList.Item(i).ContractYearsLeft = 3
                            PlayerList.Item(i).ContractValue = PlayerList.Item(i).GetScoring(2) * 40000 * 3
                            PlayerList.Item(i).SetContractYear(PlayerList.Item(i).GetScoring(2) * 40000, 1)
                            PlayerList.Item(i).SetContractYear(PlayerList.Item(i).GetScoring(2) * 40000, 2)
                            PlayerList.Item(i).SetContractYear(PlayerList.Item(i).GetScoring(2) * 40000, 3)
                        ElseIf PlayerList.Item(i).GetScoring(2) >= 50 Then
                            PlayerList.Item(i).ContractYears = 2
                            PlayerList.Item(i).ContractYearsLeft = 2
                            PlayerList.Item(i).ContractValue = PlayerList.Item(i).GetScoring(2) * 30000 * 2
                            PlayerList.Item(i).SetContractYear(PlayerList.Item(i).GetScoring(2) * 30000, 1)
                            PlayerList.Item(i).SetContractYear(PlayerList.Item(i).GetScoring(2) * 30000, 2)
                        Else
                            PlayerList.Item(i).ContractYears = 1
                            PlayerList.Item(i).ContractYearsLeft = 1
                            PlayerList.Item(i).ContractValue = 500000
                            PlayerList.Item(i).SetContractYear(500000, 1)
                        End If
                    End If
                    ' Contracts set above are kept. Only the team, active status and injury are
                    ' reset.
                    PlayerList.Item(i).TeamID = 0
                    PlayerList.Item(i).Inactive = False
                    PlayerList.Item(i).TimeInjured = 0
                    PlayerList.Item(i).InjuryID = 0
                End If
            Next i
            'Clear out the team counts on the teamlist so they don't have extra players
            For i = 1 To League.NumTeams
                ' Roster counts and payroll for the league teams are zeroed because every league
                ' player has left. Rosters are rebuilt from TeamID further down.
                TeamList.Item(i).NumInactive = 0
                TeamList.Item(i).NumPlayers = 0
                TeamList.Item(i).TeamSalary = 0
            Next i
        End If
        'End of the new roster stuff

        iIncrements += 1
        frmPopup.MoveBar()

        'Take care of the coaches dilemma..
        For i = 1 To NonPlayerList.Count
            'Assign each coach to their respective team
            If NonPlayerList.Item(i).TeamID > League.NumTeams And NonPlayerList.Item(i).TeamID < 33 Then
                ' Coaches tied to a slot above NumTeams and below 33 have no team in this league
                ' size and become unattached. IDs of 0, and of 33 and above, are kept.
                NonPlayerList.Item(i).TeamID = 0
            End If
        Next i

        iIncrements += 1
        frmPopup.MoveBar()

        For i = 1 To PlayerList.Count
            Player = PlayerList.Item(i)
            ' Players follow the same rule: IDs above NumTeams and below 33 become free agents.
            ' Every player is also made active here.
            If Player.TeamID > League.NumTeams And Player.TeamID < 33 Then
                Player.TeamID = 0
            End If
            Player.Inactive = False

            'Set the contract value
            tempMax = 0
            ' ContractValue is rebuilt as the sum of all seven salary years, replacing any value
            ' set earlier. For example, three years at 2,800,000 give 8,400,000.
            For j = 1 To 7
                tempMax = tempMax + Player.GetContractYear(j)
            Next j
            Player.ContractValue = tempMax

            'Work on the credits
            TempID = CalcCredits(i)
            ' CalcCredits receives the list position i, not the PlayerID. Its result becomes
            ' Credits, which picks the demand branch below.
            Player.Credits = TempID

            'Setup the default demands
            If Player.Greed >= 80 Then
                ' Rand1 is the percent markup of CurrentDemand over MinimumAccepting. Greed 80 and
                ' up draws 10 to 19, 60 to 79 draws 7 to 16, 40 to 59 draws 5 to 14, and below 40
                ' draws 5 to 9. Only the branch for fewer than 2000 credits uses it.
                Rand1 = Int((Rnd() * 10) + 10)
            ElseIf Player.Greed >= 60 Then
                Rand1 = Int((Rnd() * 10) + 7)
            ElseIf Player.Greed >= 40 Then
                Rand1 = Int((Rnd() * 10) + 5)
            Else
                Rand1 = Int((Rnd() * 5) + 5)
            End If

            ' 2000 credits or more ties the demand to the league maximum at pro experience plus
            ' one. Fewer credits price the player at 3500 per credit, 10 percent lower when greed
            ' is below 40.
            Select Case Player.Credits

                Case Is >= 2000
                    If Player.Greed >= 40 Then
                        ' Greedy stars ask for and accept only the maximum, with raises of 10.
                        ' MinimumYears is 36 minus age, clamped to 1 to 4, and YearsDemand is two
                        ' more, capped at 6. For example, age 34 gives 2 and 4.
                        Player.MinimumAccepting = League.GetLeagueMax(Player.GetExperience(1) + 1)
                        Player.CurrentDemand = Player.MinimumAccepting
                        Player.MinimumRaise = 10
                        Player.RaiseDemand = 10
                        Player.MinimumYears = 36 - Player.Age

                        If Player.MinimumYears > 4 Then
                            Player.MinimumYears = 4
                        ElseIf Player.MinimumYears <= 0 Then
                            Player.MinimumYears = 1
                        End If
                        Player.YearsDemand = Player.MinimumYears + 2
                        If Player.YearsDemand > 6 Then Player.YearsDemand = 6
                    Else
                        ' Less greedy stars accept 95 percent of the maximum but still ask for the
                        ' full amount. In this branch MinimumYears is not derived from age: the
                        ' value the player already holds is clamped to 1 to 4, and YearsDemand is
                        ' one more.
                        Player.MinimumAccepting = Int(League.GetLeagueMax(Player.GetExperience(1) + 1) * 0.95)
                        Player.CurrentDemand = League.GetLeagueMax(Player.GetExperience(1) + 1)
                        Player.MinimumRaise = 8
                        Player.RaiseDemand = 10
                        If Player.MinimumYears > 4 Then
                            Player.MinimumYears = 4
                        ElseIf Player.MinimumYears <= 0 Then
                            Player.MinimumYears = 1
                        End If
                        Player.YearsDemand = Player.MinimumYears + 1
                        If Player.YearsDemand > 6 Then Player.YearsDemand = 6
                    End If
                Case Else
                    If Player.Greed >= 40 Then
                        ' For example, 1000 credits and Rand1 12 give MinimumAccepting 3,500,000,
                        ' CurrentDemand 3,920,000, MinimumRaise Int(1000/300 + 2) = 5 and
                        ' RaiseDemand 7. Age 30 gives 6 years, clamped to 4, so YearsDemand is 6.
                        Player.MinimumAccepting = Int(Player.Credits * 3500)
                        Player.CurrentDemand = Int(Player.MinimumAccepting * (1 + (Rand1 / 100)))
                        Player.MinimumRaise = Int((Player.Credits / 300) + 2)
                        Player.RaiseDemand = Player.MinimumRaise + 2
                        Player.MinimumYears = 36 - Player.Age

                        If Player.MinimumYears > 4 Then
                            Player.MinimumYears = 4
                        ElseIf Player.MinimumYears <= 0 Then
                            Player.MinimumYears = 1
                        End If
                        Player.YearsDemand = Player.MinimumYears + 2
                        If Player.YearsDemand > 6 Then Player.YearsDemand = 6
                    Else
                        ' Below 40 greed the floor is 3150 per credit (3500 x 0.9), so 1000
                        ' credits give 3,150,000. The held MinimumYears is clamped to 1 to 3, and
                        ' YearsDemand is one more.
                        Player.MinimumAccepting = Int(Player.Credits * 3500 * 0.9)
                        Player.CurrentDemand = Int(Player.MinimumAccepting * (1 + (Rand1 / 100)))
                        Player.MinimumRaise = Int((Player.Credits / 300) + 2)
                        Player.RaiseDemand = Player.MinimumRaise + 2
                        If Player.MinimumYears > 3 Then
                            Player.MinimumYears = 3
                        ElseIf Player.MinimumYears <= 0 Then
                            Player.MinimumYears = 1
                        End If
                        Player.YearsDemand = Player.MinimumYears + 1
                        If Player.YearsDemand > 6 Then Player.YearsDemand = 6
                    End If
            End Select

            'Setup the chances per city
            If Player.Loyalty >= 60 Then
                ' ChancesLeft is 3 for loyalty 60 and up, 2 for 40 to 59 and 1 below that. It
                ' gains one more when AttitudeO is 40 or more, so it ranges from 1 to 4.
                Player.ChancesLeft = 3
            ElseIf Player.Loyalty >= 40 Then
                Player.ChancesLeft = 2
            Else
                Player.ChancesLeft = 1
            End If
            If Player.AttitudeO >= 40 Then
                Player.ChancesLeft += 1
            End If

            Player = Nothing
        Next i

        iIncrements += 1
        frmPopup.MoveBar()
        ' Each league team's roster is rebuilt by scanning every player for a matching TeamID.
        ' Matching PlayerIDs go into slots 1, 2, 3 and so on while NumPlayers counts up from the
        ' value it already holds. The cost is teams times players.
        For i = 1 To League.NumTeams
            TempID = 1
            For j = 1 To PlayerList.Count
                If PlayerList.Item(j).TeamID = i Then
                    TeamList.Item(i).SetCurrentPlayers(PlayerList.Item(j).PlayerID, TempID)
                    TeamList.Item(i).NumPlayers += 1
                    TempID += 1
                End If
            Next j

            'Set the owners of the NBA teams
            For j = 1 To NonPlayerList.Count
                ' Coaches are stored by their CoachLevel slot and the GM in GMID. A later match
                ' for the same slot or for GM replaces the earlier one.
                If NonPlayerList.Item(j).TeamID = i Then
                    If NonPlayerList.Item(j).IsCoach = True Then
                        TeamList.Item(i).SetCoachID(NonPlayerList.Item(j).NonPlayerID, NonPlayerList.Item(j).CoachLevel)
                    End If
                    If NonPlayerList.Item(j).IsGM = True Then
                        TeamList.Item(i).GMID = NonPlayerList.Item(j).NonPlayerID
                    End If
                End If
            Next j

            'Establish a new set of sub matrixes
            For j = 1 To 5
                ' All 5 x 24 substitution matrix cells start at 0.
                For k = 1 To 24
                    TeamList.Item(i).SetSubMatrix(0, j, k)
                Next k
            Next j
        Next i

        'Establish new owners for the ASG Teams
        For i = 1 To League.NumTeams
            'Establish the owner photo they'd get int he forend
            x = False
            ' Draws an owner photo number from 1 to 40. It retries while any league team's current
            ' photo equals the fac/-prefixed form of that number. The result is stored as a
            ' three-digit file name such as 007.jpg, which replaces any photo set from a random
            ' owner name above.
            While x = False
                x = True
                Rand1 = Int((Rnd() * 40) + 1)
                For j = 1 To League.NumTeams
                    If "fac/" & Format(Rand1, "000") & ".jpg" = TeamList.Item(j).GetOwnerPhoto Then
                        x = False
                    End If
                Next j
            End While
            TeamList.Item(i).SetOwnerPhoto(Format(Rand1, "000") & ".jpg")
        Next

        'Add the CPUs in
        For i = 33 To 48
            ' CPU slots 33 to 48 get rosters, coaches, GMs and cleared matrices the same way as
            ' the league teams.
            TempID = 1
            For j = 1 To PlayerList.Count
                If PlayerList.Item(j).TeamID = i Then
                    TeamList.Item(i).SetCurrentPlayers(PlayerList.Item(j).PlayerID, TempID)
                    TeamList.Item(i).NumPlayers += 1
                    TempID += 1
                End If
            Next j

            'Set the owners of the NBA teams
            For j = 1 To NonPlayerList.Count
                If NonPlayerList.Item(j).TeamID = i Then
                    If NonPlayerList.Item(j).IsCoach = True Then
                        TeamList.Item(i).SetCoachID(NonPlayerList.Item(j).NonPlayerID, NonPlayerList.Item(j).CoachLevel)
                    End If
                    If NonPlayerList.Item(j).IsGM = True Then
                        TeamList.Item(i).GMID = NonPlayerList.Item(j).NonPlayerID
                    End If
                End If
            Next j

            'Establish a new set of sub matrixes
            For j = 1 To 5
                For k = 1 To 24
                    TeamList.Item(i).SetSubMatrix(0, j, k)
                Next k
            Next j
        Next i

        'Setup the Euro Teams, and submatrix for them
        If League.IgnoreForeign = False Then
            ' Foreign teams always get cleared matrices. Only on an import are their rosters and
            ' staff also filled here from the final TeamIDs.
            For i = 49 To 120
                '*******************************************************************
                'Establish the submatrix
                '*******************************************************************
                For j = 1 To 5
                    For k = 1 To 24
                        TeamList.Item(i).SetSubMatrix(0, j, k)
                    Next k
                Next j

                'If the person imports, re-introduce players as they existed on the roster
                If frmCreate.chkImport.Checked = True Then
                    'Add the players rolled up into the team roster arrays
                    TempID = 1
                    For j = 1 To PlayerList.Count
                        If PlayerList.Item(j).TeamID = i Then
                            TeamList.Item(i).SetCurrentPlayers(PlayerList.Item(j).PlayerID, TempID)
                            TeamList.Item(i).NumPlayers += 1
                            TempID += 1
                        End If
                    Next j

                    'Set the owners of the NBA teams
                    For j = 1 To NonPlayerList.Count
                        If NonPlayerList.Item(j).TeamID = i Then
                            If NonPlayerList.Item(j).IsCoach = True Then
                                TeamList.Item(i).SetCoachID(NonPlayerList.Item(j).NonPlayerID, NonPlayerList.Item(j).CoachLevel)
                            End If
                            If NonPlayerList.Item(j).IsGM = True Then
                                TeamList.Item(i).GMID = NonPlayerList.Item(j).NonPlayerID
                            End If
                        End If
                    Next j
                End If
            Next i
        End If

        'Establish new owners for the ASG Teams
        For i = 33 To 48
            'Establish the owner photo they'd get int he forend
            x = False
            ' CPU owner photos use the same draw, checked only against slots 33 to 48.
            While x = False
                x = True
                Rand1 = Int((Rnd() * 40) + 1)
                For j = 33 To 48
                    If "fac/" & Format(Rand1, "000") & ".jpg" = TeamList.Item(j).GetOwnerPhoto Then
                        x = False
                    End If
                Next j
            End While
            TeamList.Item(i).SetOwnerPhoto(Format(Rand1, "000") & ".jpg")
        Next i

        'Establish new owners for the Euro Teams,
        If League.IgnoreForeign = False Then
            ' Foreign owner photos are drawn with no check, so two foreign teams can share one.
            For i = 49 To iLow
                Rand1 = Int((Rnd() * 40) + 1)
                TeamList.Item(i).SetOwnerPhoto(Format(Rand1, "000") & ".jpg")
            Next i
        End If

        'Calc the team salaries
        'First, get each team to the current salary levels
        iIncrements += 1
        frmPopup.MoveBar()

        ' Payroll counts only the first-year salary of each listed player, using each PlayerID
        ' from the roster directly as the PlayerList index. League teams add this to the
        ' TeamSalary they already hold and set CapStatus = SalaryCap - TeamSalary. A 50,000,000
        ' cap with a 45,000,000 payroll leaves 5,000,000, and a payroll over the cap gives a
        ' negative value.
        For i = 1 To League.NumTeams
            tempMax = 0
            For j = 1 To TeamList.Item(i).NumPlayers
                tempMax = tempMax + PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).GetContractYear(1)
            Next j
            TeamList.Item(i).TeamSalary = TeamList.Item(i).TeamSalary + tempMax
            TeamList.Item(i).CapStatus = League.SalaryCap - TeamList.Item(i).TeamSalary
        Next i

        ' CPU payrolls, and foreign payrolls below, overwrite TeamSalary and set no CapStatus.
        For i = 33 To 48
            tempMax = 0
            For j = 1 To TeamList.Item(i).NumPlayers
                tempMax = tempMax + PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).GetContractYear(1)
            Next j
            TeamList.Item(i).TeamSalary = tempMax
        Next i

        If League.IgnoreForeign = False Then
            For i = 49 To 120
                tempMax = 0
                For j = 1 To TeamList.Item(i).NumPlayers
                    tempMax = tempMax + PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).GetContractYear(1)
                Next j
                TeamList.Item(i).TeamSalary = tempMax
            Next i
        End If

        'Fill the OrigID so the game can function
        For i = 1 To League.NumTeams
            ' OrigID is set to the team's own TeamID for every league team.
            TeamList.Item(i).OrigID = TeamList.Item(i).TeamID
        Next i

        'Set up the summer asg.  First set up the all stars..
        iIncrements += 1
        frmPopup.MoveBar()

        ' Summer teams 33 to 36 are the two conference all-star sides, the rookies and the
        ' sophomores. Each has 12 roster spots, CPU control and coach settings in use. The
        ' all-star abbreviations are AS plus the first letter of the conference name.
        Dim TSL As New clsTeam
        TSL = New clsTeam
        TSL.TeamID = 33
        TSL.SetCityName(League.GetLeagueName(1))
        TSL.SetTeamName(League.GetConfName(1) & " All Stars")
        TSL.SetTeamAbbrev("AS" & Mid(League.GetConfName(1), 1, 1))
        TSL.PrimeColor = 10298385
        TSL.NumPlayers = 12
        TSL.HumanOwned = False
        TSL.UseCoachSetting = True
        TSL.SetLogoPath("conf1logo.gif")
        SummerTeamList.Add(TSL)

        'Set up asg team 2
        TSL = New clsTeam
        TSL.TeamID = 34
        TSL.SetCityName(League.GetLeagueName(1))
        TSL.SetTeamName(League.GetConfName(2) & " All Stars")
        TSL.SetTeamAbbrev("AS" & Mid(League.GetConfName(2), 1, 1))
        TSL.NumPlayers = 12
        TSL.PrimeColor = 136100
        TSL.HumanOwned = False
        TSL.UseCoachSetting = True
        TSL.SetLogoPath("conf2logo.gif")
        SummerTeamList.Add(TSL)

        'Setup the Rookie team
        TSL = New clsTeam
        TSL.TeamID = 35
        TSL.SetCityName(League.GetLeagueName(1))
        TSL.SetTeamName("Rookies")
        TSL.SetTeamAbbrev("ROOK")
        TSL.NumPlayers = 12
        TSL.PrimeColor = 833778
        TSL.HumanOwned = False
        TSL.UseCoachSetting = True
        TSL.SetLogoPath("rookielogo.gif")
        SummerTeamList.Add(TSL)

        'Setup the sophomore team
        TSL = New clsTeam
        TSL.TeamID = 36
        TSL.SetCityName(League.GetLeagueName(1))
        TSL.SetTeamName("Sophomores")
        TSL.SetTeamAbbrev("SOPH")
        TSL.NumPlayers = 12
        TSL.PrimeColor = 1618986
        TSL.HumanOwned = False
        TSL.UseCoachSetting = True
        TSL.SetLogoPath("sophlogo.gif")
        SummerTeamList.Add(TSL)

        ' The three stat lists each get one blank clsStat per player, in PlayerList order, so
        ' position i in each list belongs to PlayerList item i.
        CurrentStatsList = New clsStatsList
        DLeagueStatsList = New clsStatsList
        PlayoffStatsList = New clsStatsList

        iIncrements += 1
        frmPopup.MoveBar()

        'Fill the Current and D League Stats Lists
        Dim Stat As New clsStat
        Stat = New clsStat

        For i = 1 To PlayerList.Count
            Stat = New clsStat
            Stat.PlayerID = PlayerList.Item(i).PlayerID
            CurrentStatsList.Add(Stat)

            Stat = New clsStat
            Stat.PlayerID = PlayerList.Item(i).PlayerID
            DLeagueStatsList.Add(Stat)

            Stat = New clsStat
            Stat.PlayerID = PlayerList.Item(i).PlayerID
            PlayoffStatsList.Add(Stat)

            'Purge the .gamestatlist for the player, as it uses a ton of memory
            PlayerList.Item(i).clsGameStatsList = Nothing
        Next i

        'Add the current rating to the Current Stats List
        If frmCreate.chkDefault.Checked = True Then
            ' For the default roster, last-season averages come from the same roster table read at
            ' the start, again in PlayerID order. Each row updates the CurrentStatsList item at
            ' the index equal to its PlayerID.
            dds = daodbengine_definst.OpenDatabase(frmCreate.txtRosterSource.Text, True, True)

            If frmCreate.chkPreDraft.CheckState = CheckState.Checked Then
                rs = dds.OpenRecordset("SELECT * FROM Players_Pre ORDER BY PlayerID")
            Else
                rs = dds.OpenRecordset("SELECT * FROM Players_Post ORDER BY PlayerID")
            End If

            Do While rs.EOF = False
                With CurrentStatsList.Item(rs.Fields("PlayerID").Value)
                    .PPG = rs.Fields("PPG").Value
                    .APG = rs.Fields("APG").Value
                    .RPG = rs.Fields("RPG").Value
                    .SPG = rs.Fields("SPG").Value
                    .BPG = rs.Fields("BPG").Value
                    .FG3PPct = rs.Fields("FG3PPct").Value
                    .FGPct = rs.Fields("FGPct").Value
                    .FTPct = rs.Fields("FTPct").Value
                    .TOPG = rs.Fields("TOPG").Value
                End With
                'Move to the next member
                rs.MoveNext()
            Loop
            rs.Close()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)

            dds.Close()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(dds)
        Else
            For i = 1 To PlayerList.Count
                If PlayerList.Item(i).TeamID = 500 Then
                    With CurrentStatsList.Item(i)
                        ' Otherwise only team-500 players get made-up averages. TempID is a random
                        ' swing from -5 to 14 percent. Each rating maps 20 to zero and 90 to a
                        ' full value: 39 points, 14.3 assists, 4.55 blocks or 3.25 steals. For
                        ' example, scoring 55 with a +10 swing gives 1.1 x 0.5 x 39 = 21.45 points
                        ' per game.
                        TempID = Int((Rnd() * 20) - 5)
                        .PPG = ((1 + (TempID / 100)) * ((PlayerList.Item(i).GetScoring(1) - 20) / 70) * 39)
                        .APG = ((1 + (TempID / 100)) * ((PlayerList.Item(i).GetPassing(1) - 20) / 70) * 14.3)
                        .RPG = ((1 + (TempID / 100)) * ((((PlayerList.Item(i).GetDReb(1) - 20) / 70) * 14.3) + (((PlayerList.Item(i).GetOReb(1) - 20) / 70) * 5.85)))
                        .BPG = ((1 + (TempID / 100)) * ((PlayerList.Item(i).GetBlock(1) - 20) / 70) * 4.55)
                        .SPG = ((1 + (TempID / 100)) * ((PlayerList.Item(i).GetSteal(1) - 20) / 70) * 3.25)
                        .FG3PPct = PlayerList.Item(i).GetFG3(1)
                        ' FGPct is the mean of the jump and inside shooting ratings. For example,
                        ' 45 and 50 give 47.5.
                        .FGPct = Int(PlayerList.Item(i).GetFGJ(1) + PlayerList.Item(i).GetFGI(1)) / 2
                        .FTPct = PlayerList.Item(i).GetFT(1)
                    End With
                End If
            Next i
        End If

        iIncrements += 1
        frmPopup.MoveBar()

        'TransactionList, award list, suggestion list, watchdog list, playlist, save list
        'powerpoint, schedulelist and Rookielist
        TransactionList = New clsTransactionList
        AwardList = New clsAwardList
        SuggestionList = New clsSuggestionList
        PlayList = New clsPlayList

        'Setup the playlist
        Dim PL As New clsPlay
        ' Every .ply file in the plays folder is a DAO database describing one play. PlayID is the
        ' list count plus one, so plays are numbered in the order Dir returns the files.
        Temp = "*.ply"
        Directory = My.Application.Info.DirectoryPath & "\plays\"
        z = Dir(Directory & Temp, vbNormal)
        Do Until z = ""
            PL = New clsPlay
            'Open up the player .ply file
            SaveName = My.Application.Info.DirectoryPath & "\plays\" & z
            dbCurrent = daodbengine_definst.OpenDatabase(SaveName, True, True)

            'Setup the play name variable
            PL.PlayID = PlayList.Count + 1
            rs = dbCurrent.OpenRecordset("SELECT * FROM PlayInfo")
            PL.SetPlayName(rs.Fields("PlayName").Value)
            PL.TotalStages = rs.Fields("NumStages").Value
            rs.Close()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)

            ' Each stage N is read from table StageN: the locations of the five positions (1 for
            ' PG through 5 for C), the action and the receiver target.
            For TeamC = 1 To PL.TotalStages
                ' z is reused here for the table name. Dir() with no argument continues the file
                ' search from its own saved state, not from z, so the next file is still found.
                z = "Stage" & TeamC
                rs = dbCurrent.OpenRecordset("SELECT * FROM " & z)
                PL.SetLocation(rs.Fields("PGLoc").Value, 1, TeamC)
                PL.SetLocation(rs.Fields("SGLoc").Value, 2, TeamC)
                PL.SetLocation(rs.Fields("SFLoc").Value, 3, TeamC)
                PL.SetLocation(rs.Fields("PFLoc").Value, 4, TeamC)
                PL.SetLocation(rs.Fields("CLoc").Value, 5, TeamC)
                PL.SetAction(rs.Fields("Action").Value, TeamC)
                PL.SetTarget(rs.Fields("Receiver").Value, TeamC)
                rs.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)
            Next TeamC

            dbCurrent.Close()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(dbCurrent)
            PlayList.Add(PL)
            z = Dir()
        Loop

        ' ScheduleList holds one clsScheduleList for each day index from 1 to 365.
        For i = 1 To 365
            ScheduleList(i) = New clsScheduleList
        Next

        RookieList = New clsRookieList

        'All Team Game Record, Season Record and Career Record lists
        TeamGameRecordList = New clsTeamRecordList
        Dim i2 As clsTeamRecordInd
        TeamR = New clsTeamRecord

        ' Creates one record book per team index from 1 to iLow, so 48 or 120. Each book has 30
        ' categories of 17 slots, with names set to a single space and every number to 0. The
        ' season and career lists below are built the same way.
        For i = 1 To iLow
            TeamR = New clsTeamRecord
            For TeamC = 1 To 30
                TeamR.TeamID = i
                With TeamR.Item(TeamC)
                    For TeamP = 1 To 17
                        .BinarySetFName(TeamP, " ")
                        .BinarySetLName(TeamP, " ")
                        .BinarySetValue(TeamP, 0)
                        .BinarySetHome(TeamP, 0)
                        .BinarySetOpp(TeamP, 0)
                        .BinarySetTeam(TeamP, 0)
                        .BinarySetYear(TeamP, 0)
                    Next TeamP
                End With
            Next TeamC
            TeamGameRecordList.Add(TeamR)
        Next i

        ' The league-wide lists hold three records, IDs 1 to 3, with the same blank 30 x 17
        ' layout.
        LeagueGameRecordList = New clsTeamRecordList
        CR2 = New clsTeamRecord
        For i = 1 To 3
            CR2 = New clsTeamRecord
            For TeamC = 1 To 30
                CR2.TeamID = i
                With CR2.Item(TeamC)
                    For TeamP = 1 To 17
                        .BinarySetFName(TeamP, " ")
                        .BinarySetLName(TeamP, " ")
                        .BinarySetValue(TeamP, 0)
                        .BinarySetHome(TeamP, 0)
                        .BinarySetOpp(TeamP, 0)
                        .BinarySetTeam(TeamP, 0)
                        .BinarySetYear(TeamP, 0)
                    Next TeamP
                End With
            Next TeamC
            LeagueGameRecordList.Add(CR2)
        Next i

        TeamSeasonRecordList = New clsTeamRecordList
        For i = 1 To iLow
            TeamR = New clsTeamRecord
            For TeamC = 1 To 30
                TeamR.TeamID = i
                With TeamR.Item(TeamC)
                    For TeamP = 1 To 17
                        .BinarySetFName(TeamP, " ")
                        .BinarySetLName(TeamP, " ")
                        .BinarySetValue(TeamP, 0)
                        .BinarySetHome(TeamP, 0)
                        .BinarySetOpp(TeamP, 0)
                        .BinarySetTeam(TeamP, 0)
                        .BinarySetYear(TeamP, 0)
                    Next TeamP
                End With
            Next TeamC
            TeamSeasonRecordList.Add(TeamR)
        Next i

        LeagueSeasonRecordList = New clsTeamRecordList
        For i = 1 To 3
            CR2 = New clsTeamRecord
            For TeamC = 1 To 30
                CR2.TeamID = i
                With CR2.Item(TeamC)
                    For TeamP = 1 To 17
                        .BinarySetFName(TeamP, " ")
                        .BinarySetLName(TeamP, " ")
                        .BinarySetValue(TeamP, 0)
                        .BinarySetHome(TeamP, 0)
                        .BinarySetOpp(TeamP, 0)
                        .BinarySetTeam(TeamP, 0)
                        .BinarySetYear(TeamP, 0)
                    Next TeamP
                End With
            Next TeamC
            LeagueSeasonRecordList.Add(CR2)
        Next i

        TeamCareerRecordList = New clsTeamRecordList
        For i = 1 To iLow
            TeamR = New clsTeamRecord
            For TeamC = 1 To 30
                TeamR.TeamID = i
                With TeamR.Item(TeamC)
                    For TeamP = 1 To 17
                        .BinarySetFName(TeamP, " ")
                        .BinarySetLName(TeamP, " ")
                        .BinarySetValue(TeamP, 0)
                        .BinarySetHome(TeamP, 0)
                        .BinarySetOpp(TeamP, 0)
                        .BinarySetTeam(TeamP, 0)
                        .BinarySetYear(TeamP, 0)
                    Next TeamP
                End With
            Next TeamC
            TeamCareerRecordList.Add(TeamR)
        Next i

        LeagueCareerRecordList = New clsTeamRecordList
        For i = 1 To 3
            CR2 = New clsTeamRecord
            For TeamC = 1 To 30
                CR2.TeamID = i
                With CR2.Item(TeamC)
                    For TeamP = 1 To 17
                        .BinarySetFName(TeamP, " ")
                        .BinarySetLName(TeamP, " ")
                        .BinarySetValue(TeamP, 0)
                        .BinarySetHome(TeamP, 0)
                        .BinarySetOpp(TeamP, 0)
                        .BinarySetTeam(TeamP, 0)
                        .BinarySetYear(TeamP, 0)
                    Next TeamP
                End With
            Next TeamC
            LeagueCareerRecordList.Add(CR2)
        Next i

        iIncrements += 1
        frmPopup.MoveBar()

        'Setup the free agency list
        FAList = New clsFAList

        'Create the rosters, depending on balance or not
        If League.InitialDraft = False Then
            'Setup the rest of the structures for team management
            For i = 1 To League.NumTeams
                ' Without the initial draft, CRosterSetup.Initialize runs for every league team
                ' and for slots 33 to iLow. It is skipped entirely when InitialDraft is set.
                CDM.Initialize(TeamList.Item(i).TeamID, True)
            Next i

            For i = 33 To iLow
                CDM.Initialize(TeamList.Item(i).TeamID, True)
            Next i
        End If

        ' Jersey numbers are settled per league team. InitialJerseyCheck is asked first about the
        ' roster's own number. When it returns False, new numbers are drawn by position until it
        ' returns True: positions 1 and 2 draw 1 to 25, 3 draws 15 to 44, 4 draws 30 to 54 and 5
        ' draws 40 to 54.
        For i = 1 To League.NumTeams
            For j = 1 To TeamList.Item(i).NumPlayers

                'If there's a numbers match, we get the number immediately.
                'If there's a duplicate, we loop through
                m = InitialJerseyCheck(i, PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).JerseyNum, PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).PlayerID)
                If m = True Then
                    add = PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).JerseyNum
                Else

                    Do
                        If PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).Position = 1 Then
                            add = Int((25 * Rnd()) + 1)
                        ElseIf PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).Position = 2 Then
                            add = Int((25 * Rnd()) + 1)
                        ElseIf PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).Position = 3 Then
                            add = Int((30 * Rnd()) + 15)
                        ElseIf PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).Position = 4 Then
                            add = Int((25 * Rnd()) + 30)
                        ElseIf PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).Position = 5 Then
                            add = Int((15 * Rnd()) + 40)
                        End If
                        m = InitialJerseyCheck(i, add, PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).PlayerID)
                        ' PSDoevents keeps the window responsive while the redraws repeat.
                        PSDoevents()
                    Loop Until m = True

                End If
                PlayerList.Item(TeamList.Item(i).GetCurrentPlayers(j)).JerseyNum = add

            Next j
        Next i

        iIncrements += 1
        frmPopup.MoveBar()
        Dim dx As Integer
        Dim fy As String
        fy = League.GetSaveName(0)

        ' The whole in-memory league is written to saves\<save name>.pbb, beside the folder
        ' created at the start.
        StoreBinary(My.Application.Info.DirectoryPath & "\saves\" & fy & ".pbb")

        AddedPlayers = 0
        ' Each human coach gets a file named First_Last.coa in the league folder, copied from
        ' user.dat. The Emails, CoachNotes, Calls, Ratings and Scouted tables from default.dat are
        ' copied into it with the same SELECT INTO ... IN pattern used for the roster import.
        For i = 1 To NonPlayerList.Count
            If NonPlayerList.Item(i).IsHuman = True Then

                FileCopy(My.Application.Info.DirectoryPath & "\user.dat", My.Application.Info.DirectoryPath & "\saves\" & League.GetSaveName(0) & "\" & NonPlayerList.Item(i).GetFirstName & "_" & NonPlayerList.Item(i).GetLastName & ".coa")

                SaveName = My.Application.Info.DirectoryPath & "\saves\" & League.GetSaveName(0) & "\" & NonPlayerList.Item(i).GetFirstName & "_" & NonPlayerList.Item(i).GetLastName & ".coa"
                dbCurrent = daodbengine_definst.OpenDatabase(SaveName, True, False, ";pwd=YOUR_COACH_DB_PASSWORD")
                dds = daodbengine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\setup\default.dat", True, False)
                'Shoehorn in the Email stuff
                dds.Execute("SELECT [Emails].*INTO[Emails]IN """ & SaveName & """" & " FROM [Emails]")
                dds.Execute("SELECT [CoachNotes].*INTO[CoachNotes]IN """ & SaveName & """" & " FROM [CoachNotes]")
                dds.Execute("SELECT [Calls].*INTO[Calls]IN """ & SaveName & """" & " FROM [Calls]")
                dds.Execute("SELECT [Ratings].*INTO[Ratings]IN """ & SaveName & """" & " FROM [Ratings]")
                dds.Execute("SELECT [Scouted].*INTO[Scouted]IN """ & SaveName & """" & " FROM [Scouted]")
                dds.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(dds)
                dbCurrent.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(dbCurrent)
            End If
        Next i

        ' The commissioner file commish.coa gets the base tables plus the draft and guide tables.
        ' FantasyGuide is copied twice, the second time as EuroGuide, and Rookies twice, the
        ' second time as Players.
        FileCopy(My.Application.Info.DirectoryPath & "\user.dat", My.Application.Info.DirectoryPath & "\saves\" & League.GetSaveName(0) & "\commish.coa")
        Dim before As Short
        ' before fixes the coach count at this point, and the welcome-mail loops below run only up
        ' to that count.
        before = NonPlayerList.Count

        SaveName = My.Application.Info.DirectoryPath & "\saves\" & League.GetSaveName(0) & "\commish.coa"
        dbCurrent = daodbengine_definst.OpenDatabase(SaveName, True, False, ";pwd=YOUR_COACH_DB_PASSWORD")
        dds = daodbengine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\setup\default.dat", True, False)
        'Shoehorn in the Email stuff
        dds.Execute("SELECT [Emails].*INTO[Emails]IN """ & SaveName & """" & " FROM [Emails]")
        dds.Execute("SELECT [CoachNotes].*INTO[CoachNotes]IN """ & SaveName & """" & " FROM [CoachNotes]")
        dds.Execute("SELECT [Ratings].*INTO[Ratings]IN """ & SaveName & """" & " FROM [Ratings]")
        dds.Execute("SELECT [MockDraft].*INTO[MockDraft]IN """ & SaveName & """" & " FROM [MockDraft]")
        dds.Execute("SELECT [FantasyGuide].*INTO[FantasyGuide]IN """ & SaveName & """" & " FROM [FantasyGuide]")
        dds.Execute("SELECT [FantasyGuide].*INTO[EuroGuide]IN """ & SaveName & """" & " FROM [FantasyGuide]")
        dds.Execute("SELECT [TopRookies].*INTO[TopRookies]IN """ & SaveName & """" & " FROM [TopRookies]")
        dds.Execute("SELECT [SeasonPrev].*INTO[SeasonPrev]IN """ & SaveName & """" & " FROM [SeasonPrev]")
        dds.Execute("SELECT [Rookies].*INTO[Rookies]IN """ & SaveName & """" & " FROM [Rookies]")
        dds.Execute("SELECT [Rookies].*INTO[Players]IN """ & SaveName & """" & " FROM [Rookies]")
        dds.Close()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(dds)
        dbCurrent.Close()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(dbCurrent)

        'Set up the emails and coach notes on each save file
        If League.IsMPLeague = True Then
            ' In a multiplayer league the commissioner gets a welcome mail with UserID 0 and
            ' TeamID 0. Each human coach then gets one in their own file, addressed by NonPlayerID
            ' and TeamID.
            SaveName = My.Application.Info.DirectoryPath & "\saves\" & League.GetSaveName(0) & "\commish.coa"
            ' The DAO lock limit per file is raised before each coach file is opened for writing.
            daodbengine_definst.SetOption(DAO.SetOptionEnum.dbMaxLocksPerFile, 15000)
            dbCurrent = daodbengine_definst.OpenDatabase(SaveName, True, False, ";pwd=YOUR_COACH_DB_PASSWORD")
            rs = dbCurrent.OpenRecordset("Emails")
            rs.AddNew()
            rs.Fields("From").Value = "DDS:PB2 Developer"
            rs.Fields("Subject").Value = "Welcome To DDS: Pro Basketball 2!"
            rs.Fields("Message").Value = "Welcome to Draft Day Sports: Pro Basketball 2. This email box is only accessible by you, the league commissioner, and will be used to help advance your league along in certain stages. You will see options in the boxes below. Make sure that your owners are always using the latest file to send in export files." _
            & Environment.NewLine _
            & Environment.NewLine _
            & "Here's to a successful league!" _
            & Environment.NewLine _
            & Environment.NewLine _
            & Environment.NewLine _
            & "Sam Parker" _
            & Environment.NewLine _
            & "Developer of DDS: Pro Basketball 2"
            rs.Fields("Day").Value = 0
            rs.Fields("UserID").Value = 0
            rs.Fields("ActionNeeded").Value = 0
            rs.Fields("ActionTaken").Value = 0
            rs.Fields("Read").Value = 0
            rs.Fields("Player").Value = 0
            rs.Fields("TeamID").Value = 0
            rs.Fields("Type").Value = "welcome"
            ' Update(1) is the regular DAO update type and commits the new row before the
            ' recordset closes.
            rs.Update(1)
            rs.Close()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)
            dbCurrent.Close()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(dbCurrent)
            For i = 1 To before
                If NonPlayerList.Item(i).IsHuman = True Then
                    SaveName = My.Application.Info.DirectoryPath & "\saves\" & League.GetSaveName(0) & "\" & NonPlayerList.Item(i).GetFirstName & "_" & NonPlayerList.Item(i).GetLastName & ".coa"
                    daodbengine_definst.SetOption(DAO.SetOptionEnum.dbMaxLocksPerFile, 15000)
                    dbCurrent = daodbengine_definst.OpenDatabase(SaveName, True, False, ";pwd=YOUR_COACH_DB_PASSWORD")
                    rs = dbCurrent.OpenRecordset("Emails")
                    rs.AddNew()
                    rs.Fields("From").Value = "DDS:PB2 Developer"
                    rs.Fields("Subject").Value = "Welcome To DDS: Pro Basketball 2!"
                    rs.Fields("Message").Value = "Welcome to Draft Day Sports: Pro Basketball 2. This is your home office screen - everything you need to navigate and advance your league can be done from this screen. Be sure to note the items in your office, many of them have specific functions. The computer is used to receive emails, the phone for receiving and making calls and so forth. " _
                    & Environment.NewLine _
                    & Environment.NewLine _
                    & "Take a few minutes to familiarize yourself with your team and owner and good luck to you in your career!" _
                    & Environment.NewLine _
                    & Environment.NewLine _
                    & Environment.NewLine _
                    & "Sam Parker" _
                    & Environment.NewLine _
                    & "Developer of DDS: Pro Basketball 2"
                    rs.Fields("Day").Value = 0
                    rs.Fields("UserID").Value = NonPlayerList.Item(i).NonPlayerID
                    rs.Fields("ActionNeeded").Value = 0
                    rs.Fields("ActionTaken").Value = 0
                    rs.Fields("Read").Value = 0
                    rs.Fields("Player").Value = 0
                    rs.Fields("TeamID").Value = NonPlayerList.Item(i).TeamID
                    rs.Fields("Type").Value = "welcome"
                    rs.Update(1)
                    rs.Close()
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)
                    dbCurrent.Close()
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(dbCurrent)
                End If
            Next i
        Else
            'We can put in the team desc in the amessage.amessage.  It's short enough.
            'Timing on reading the email and scouting reports will occur after the draft is completed.
            For i = 1 To before
                ' Outside multiplayer, only the coaches get mail. The text depends on whether the
                ' coach has a team: TeamID above 0 gets the team version, otherwise the version
                ' saying there is nothing to do today.
                If NonPlayerList.Item(i).IsHuman = True Then
                    SaveName = My.Application.Info.DirectoryPath & "\saves\" & League.GetSaveName(0) & "\" & NonPlayerList.Item(i).GetFirstName & "_" & NonPlayerList.Item(i).GetLastName & ".coa"
                    daodbengine_definst.SetOption(DAO.SetOptionEnum.dbMaxLocksPerFile, 15000)
                    dbCurrent = daodbengine_definst.OpenDatabase(SaveName, True, False, ";pwd=YOUR_COACH_DB_PASSWORD")
                    rs = dbCurrent.OpenRecordset("Emails")
                    rs.AddNew()
                    rs.Fields("From").Value = "DDS:PB2 Developer"
                    rs.Fields("Subject").Value = "Welcome To DDS: Pro Basketball 2!"
                    If NonPlayerList.Item(i).TeamID > 0 Then
                        rs.Fields("Message").Value = "Welcome to Draft Day Sports: Pro Basketball 2. This is your home office screen - everything you need to navigate and advance your league can be done from this screen. Be sure to note the items in your office, many of them have specific functions. The computer is used to receive emails, the phone for receiving and making calls and so forth. " _
                        & Environment.NewLine _
                        & Environment.NewLine _
                        & "You will notice a button meant to advance the league. During some portions of the year when this button is lit, like today, you will need to click it to advance to the next day or event. Other times you will automatically be advanced a day after finishing an activity such as the day's games." _
                        & Environment.NewLine _
                        & Environment.NewLine _
                        & "I suggest you take some time to familiarize yourself with your team and ownership situation here before moving on to the next day. Good luck to you in your career!" _
                        & Environment.NewLine _
                        & Environment.NewLine _
                        & Environment.NewLine _
                        & "Sam Parker" _
                        & Environment.NewLine _
                        & "Developer of DDS: Pro Basketball 2"
                    Else
                        rs.Fields("Message").Value = "Welcome to Draft Day Sports: Pro Basketball 2. This is your home office screen - everything you need to navigate and advance your league can be done from this screen. Be sure to note the items in your office, many of them have specific functions. The computer is used to receive emails, the phone for receiving and making calls and so forth. " _
                        & Environment.NewLine _
                        & Environment.NewLine _
                        & "You will notice a button meant to advance the league. During some portions of the year when this button is lit, like today, you will need to click it to advance to the next day or event. Other times you will automatically be advanced a day after finishing an activity such as the day's games." _
                        & Environment.NewLine _
                        & Environment.NewLine _
                        & "You'll get emails detailing activities to do - there are none for you today so feel free to click the advance button and move to the next day. Good luck to you in your career!" _
                        & Environment.NewLine _
                        & Environment.NewLine _
                        & Environment.NewLine _
                        & "Sam Parker" _
                        & Environment.NewLine _
                        & "Developer of DDS: Pro Basketball 2"
                    End If
                    rs.Fields("Day").Value = 0
                    rs.Fields("UserID").Value = NonPlayerList.Item(i).NonPlayerID
                    rs.Fields("ActionNeeded").Value = 0
                    rs.Fields("ActionTaken").Value = 0
                    rs.Fields("Read").Value = 0
                    rs.Fields("Player").Value = 0
                    rs.Fields("TeamID").Value = NonPlayerList.Item(i).TeamID
                    rs.Fields("Type").Value = "welcome"
                    rs.Update(1)
                    rs.Close()
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)
                    dbCurrent.Close()
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(dbCurrent)
                End If
            Next i
        End If

        ' ScoutRatings runs for each human coach, after that coach's file already holds the
        ' Ratings and Scouted tables copied above.
        For i = 1 To NonPlayerList.Count
            If NonPlayerList.Item(i).IsHuman = True Then
                ScoutRatings(NonPlayerList.Item(i).NonPlayerID, True)
            End If
        Next i


        'Store the profile.sav file into the appropriate saves folder
        iIncrements = iProgress
        frmPopup.MoveBar()
        ' The save name is kept in Temp because League is released below and the reload still
        ' needs the file name.
        Temp = League.GetSaveName(0)

        ' The global lists and League are released so the game is rebuilt only from the stored
        ' file. CleanStructure then runs, and LoadGameBinary loads the .pbb just written, so every
        ' step after this works on the reloaded data.
        Config = Nothing
        PlayerList = Nothing
        NonPlayerList = Nothing
        TeamList = Nothing
        SummerTeamList = Nothing
        CurrentStatsList = Nothing
        DLeagueStatsList = Nothing
        PlayoffStatsList = Nothing
        InjuryList = Nothing
        For i = 1 To 365
            ScheduleList(i) = Nothing
        Next i
        League = Nothing
        TeamStatsList = Nothing
        TransactionList = Nothing
        CityList = Nothing
        CollegeList = Nothing
        CountryList = Nothing
        SuggestionList = Nothing
        PlayList = Nothing
        AwardList = Nothing
        RookieList = Nothing
        FAList = Nothing
        TeamGameRecordList = Nothing
        TeamSeasonRecordList = Nothing
        TeamCareerRecordList = Nothing
        LeagueGameRecordList = Nothing
        LeagueSeasonRecordList = Nothing
        LeagueCareerRecordList = Nothing

        CleanStructure()
        LoadGameBinary(My.Application.Info.DirectoryPath & "\saves\" & Temp & ".pbb")

        'Recreate the CommentList
        InitializeComments()

        ' Post-draft starts, including the initial draft that ticks that box, skip building a
        ' schedule. They begin at GameDate 106, or at -1 after an initial draft.
        If y = True Then
            If League.InitialDraft = True Then
                League.GameDate = -1
            Else
                League.GameDate = 106
            End If
            'If this is an existing league, do a post-draft, don't bother with setting up schedule
            CSM.Initialize(False, True)

            'Minor stat blank update
            For i = 14 To 26
                ' On schedule days 14 to 26, every game's home and visitor are set to 1000.
                For j = 1 To ScheduleList(i).Count
                    ScheduleList(i).Item(j).Visitor = 1000
                    ScheduleList(i).Item(j).Home = 1000
                Next j
            Next i

            ' The adjusted league is saved over the same .pbb file.
            StoreBinary(My.Application.Info.DirectoryPath & "\saves\" & League.GetSaveName(0) & ".pbb")
        Else
            ' Other starts are placed at day 365 and then moved forward one day by AdvanceDate(1).
            League.GameDate = 365
            AdvanceDate(1)
            ' Afterwards every .coa file in the league folder is deleted, and every .coa lying
            ' directly in saves\ is copied in, replacing the coach files written above.
            If fileExists(My.Application.Info.DirectoryPath & "\saves\" & League.GetSaveName(0) & "\*.coa") = True Then
                Kill(My.Application.Info.DirectoryPath & "\saves\" & League.GetSaveName(0) & "\*.coa")
            End If

            Temp = "*.coa"
            Directory = My.Application.Info.DirectoryPath & "\saves\"
            z = Dir(Directory & Temp, vbNormal)
            Do Until z = ""
                FileCopy(Directory & z, My.Application.Info.DirectoryPath & "\saves\" & League.GetSaveName(0) & "\" & z)
                z = Dir()
            Loop

            ' The final state is stored again to the same .pbb file.
            StoreBinary(My.Application.Info.DirectoryPath & "\saves\" & League.GetSaveName(0) & ".pbb")
        End If

        ' The load-league form opens, and the two earlier creation forms and this one close.
        frmLoadLeague.Show()
        frmCreate.Close()
        frmCreate2.Close()

        Me.Close()
    End Sub
End Class
