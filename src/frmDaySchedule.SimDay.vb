' Simulates the days chosen in the schedule form and then closes out each day's league business.
' PlaySimDay works on the day held in avs: it first runs each unplayed game not marked PlayWatch
' through a CSimEngine, then hands the first unplayed PlayWatch game to frmLeagueGame, and after
' each game it waits in a PSDoevents loop until g_iProgress turns nonzero. It ends by calling
' FinishSimDay, which moves the date on only when every game of the current GameDate has a visitor
' score, and then runs the daily injury, attitude, trade, roster setup and playoff steps.
' g_iStartSim marks a run in progress so the progress total is counted once per run, and DaysToSim
' counts down the days still to go.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Math
Partial Public Class frmDaySchedule
    Inherits System.Windows.Forms.Form

    '9-23-05
    Private Sub PlaySimDay()
        ' In demo mode the simulation refuses to start from GameDate 242 on. It zeroes DaysToSim
        ' so no further days run and shows the demo form instead.
        If IsDemo = True AndAlso League.GameDate >= 242 Then
            DaysToSim = 0
            CA0A1 = True
            frmDemo.Visible = True
            Exit Sub
        End If
        Dim bCheck, bTest As Boolean
        Dim sLoop, sLoop2, sGame, rr, tt, x, y, z, ub, lb As Short
        Dim lTotal As Short
        Dim sDays As Short
        Dim oldLogo As Image

        ' The total game count is computed only on the first day of a run, by summing the
        ' ScheduleList entries from avs over the DaysToSim days. Later calls keep adding to
        ' iIncrements2 against that same total. For example, three days with 6, 7 and 5 games give
        ' iProgress2 = 18.
        If g_iStartSim = 0 Then
            iProgress2 = 0
            imgProgressBar.Width = 0
            iIncrements2 = 0 'this counts the number of simmed games, which is supposed to relate ro the progress
            sDays = DaysToSim
            lTotal = 0
            For lb = avs To avs + sDays - 1
                If ScheduleList(lb) Is Nothing = False Then
                    lTotal = lTotal + ScheduleList(lb).Count()
                End If
            Next
            ' A floor of 2 keeps the divisor in the progress-bar width calculation away from zero
            ' when the days hold no games.
            If lTotal > 1 Then iProgress2 = lTotal Else iProgress2 = 2
            g_iStartSim = 1
        End If ' its starting the simulation
        ' Navigation, the day pickers and the sim button stay disabled for the whole run;
        ' FinishSimDay re-enables them once DaysToSim reaches zero.
        frmPowerBar.Timer1.Enabled = False
        butNext.Enabled = False
        butPrev.Enabled = False
        butPlaySimButton.Enabled = False
        fraDunk.Visible = False
        fraThree.Visible = False
        butStopSim.Enabled = True
        PSDoevents() '9-4-06
        cmbPickDay.Enabled = False
        cmbDaysToSim.Enabled = False
        ' First pass: each game that is neither PlayWatch nor already scored (VisitorScore 0
        ' counts as unplayed) is simulated. sGame becomes the game index, or -1 on a roster error,
        ' -2 for a PlayWatch game and -3 for a game already played.
        For sLoop = 1 To ScheduleList(avs).Count()
            If ScheduleList(avs).Item(sLoop).PlayWatch = False And ScheduleList(avs).Item(sLoop).VisitorScore = 0 Then
                bCheck = HasValidRosters(sLoop)
                If bCheck = True Then
                    sGame = sLoop
                Else
                    sGame = -1
                    MsgBox(sRosterError)
                    ' Forcing sLoop to Count ends the loop after the message. With sGame = -1 on
                    ' the last index, the branch below then calls NullDisplay.
                    sLoop = ScheduleList(avs).Count()
                End If
            ElseIf ScheduleList(avs).Item(sLoop).PlayWatch Then
                sGame = -2
            Else
                sGame = -3
            End If
            iIncrements2 = iIncrements2 + 1
            ' Every game visited moves the bar, whether it is played or not; with iProgress2 = 18
            ' and iIncrements2 = 9 the width is 0.5 * 234 = 117.
            imgProgressBar.Width = (iIncrements2 / iProgress2) * 234
            If sGame >= 0 Then
                ' Home IDs under 500 index TeamList directly; the else branch handles higher IDs
                ' through SummerTeamList at the ID minus 468.
                If ScheduleList(avs).Item(sGame).Home < 500 Then
                    g_iProgress = 0
                    ' The old logo is detached and disposed before a new one is loaded, because an
                    ' image from Image.FromFile keeps its file open and holds unmanaged resources
                    ' until it is disposed.
                    oldLogo = imgAwayLogo.Image
                    imgAwayLogo.Image = Nothing
                    If oldLogo IsNot Nothing Then oldLogo.Dispose()
                    If fileExists(League.GetLogoPath & TeamList.Item(ScheduleList(avs).Item(sGame).Visitor).GetLogoPath()) Then
                        imgAwayLogo.Image = Image.FromFile((League.GetLogoPath & TeamList.Item(ScheduleList(avs).Item(sGame).Visitor).GetLogoPath()))
                    Else
                        imgAwayLogo.Image = Nothing
                    End If
                    oldLogo = imgHomeLogo.Image
                    imgHomeLogo.Image = Nothing
                    If oldLogo IsNot Nothing Then oldLogo.Dispose()
                    If fileExists(League.GetLogoPath & TeamList.Item(ScheduleList(avs).Item(sGame).Home).GetLogoPath()) Then
                        imgHomeLogo.Image = Image.FromFile((League.GetLogoPath & TeamList.Item(ScheduleList(avs).Item(sGame).Home).GetLogoPath()))
                    Else
                        imgHomeLogo.Image = Nothing
                    End If
                    labHomeScore.Text = " "
                    labAwayScore.Text = " "
                    labHomeColor.BackColor = ColorTranslator.FromOle(TeamList.Item(ScheduleList(avs).Item(sGame).Home).PrimeColor)
                    labAwayColor.BackColor = ColorTranslator.FromOle(TeamList.Item(ScheduleList(avs).Item(sGame).Visitor).PrimeColor)
                    labHomeTeam.Text = TeamList.Item(ScheduleList(avs).Item(sGame).Home).GetCityName()
                    labAwayTeam.Text = TeamList.Item(ScheduleList(avs).Item(sGame).Visitor).GetCityName()
                    labHomeScore.ForeColor = Color.White
                    labAwayScore.ForeColor = Color.White
                    labHomeTeam.ForeColor = Color.White
                    labAwayTeam.ForeColor = Color.White
                    butStopSim.Visible = True
                    imgProgressBar.Visible = True
                    fraSimming.Visible = True
                    SimGame = New CSimEngine
                    ' GamePosition and GamePlayedID are set before Initialize runs, so they hold
                    ' this game's index and number while the engine plays it.
                    GamePosition = sGame
                    GamePlayedID = CStr(ScheduleList(avs).Item(sGame).GameNo)
                    SimGame.HomeID = CShort(ScheduleList(avs).Item(sGame).Home)
                    SimGame.VisitorID = CShort(ScheduleList(avs).Item(sGame).Visitor)
                    ' GameType comes from the home ID and the date. For a HomeID up to 48 it is 5
                    ' through day 26, 3 before day 306 and 4 after that. For other teams rr is
                    ' GameDate modulo 7: on day 40, tt = 5 and rr = 5, so the type is 10; on day
                    ' 38, rr = 3 gives 11; from day 335 on it is 12.
                    With SimGame
                        If .HomeID <= 48 Then
                            If League.GameDate <= 26 Then
                                .GameType = 5
                            ElseIf League.GameDate < 306 Then
                                .GameType = 3
                            Else
                                .GameType = 4
                            End If
                        Else
                            tt = CShort(Int(League.GameDate / 7))
                            rr = CShort(League.GameDate - (7 * tt))
                            If League.GameDate < 335 Then
                                If rr < 5 Then
                                    .GameType = 11
                                Else
                                    .GameType = 10
                                End If
                            Else
                                .GameType = 12
                            End If
                        End If
                    End With
                    SimGame.Initialize()
                    ' This loop pumps messages until g_iProgress is set nonzero, so the next game
                    ' starts only after the current one reports back.
                    While g_iProgress = 0
                        PSDoevents()
                    End While
                    SimGame = Nothing
                Else
                    g_iProgress = 0
                    oldLogo = imgAwayLogo.Image
                    imgAwayLogo.Image = Nothing
                    If oldLogo IsNot Nothing Then oldLogo.Dispose()
                    If fileExists(League.GetLogoPath & SummerTeamList.Item(ScheduleList(avs).Item(sGame).Visitor - 468).GetLogoPath()) Then
                        imgAwayLogo.Image = Image.FromFile(League.GetLogoPath & SummerTeamList.Item(ScheduleList(avs).Item(sGame).Visitor - 468).GetLogoPath())
                    Else
                        imgAwayLogo.Image = Nothing
                    End If
                    oldLogo = imgHomeLogo.Image
                    imgHomeLogo.Image = Nothing
                    If oldLogo IsNot Nothing Then oldLogo.Dispose()
                    If fileExists(League.GetLogoPath & SummerTeamList.Item(ScheduleList(avs).Item(sGame).Home - 468).GetLogoPath()) Then
                        imgHomeLogo.Image = Image.FromFile(League.GetLogoPath & SummerTeamList.Item(ScheduleList(avs).Item(sGame).Home - 468).GetLogoPath())
                    Else
                        imgHomeLogo.Image = Nothing
                    End If
                    labHomeScore.Text = " "
                    labAwayScore.Text = " "
                    labHomeColor.BackColor = ColorTranslator.FromOle(SummerTeamList.Item(ScheduleList(avs).Item(sGame).Home - 468).PrimeColor)
                    labAwayColor.BackColor = ColorTranslator.FromOle(SummerTeamList.Item(ScheduleList(avs).Item(sGame).Visitor - 468).PrimeColor)
                    labHomeTeam.Text = SummerTeamList.Item(ScheduleList(avs).Item(sGame).Home - 468).GetCityName()
                    labAwayTeam.Text = SummerTeamList.Item(ScheduleList(avs).Item(sGame).Visitor - 468).GetCityName()
                    labHomeScore.ForeColor = Color.White
                    labAwayScore.ForeColor = Color.White
                    labHomeTeam.ForeColor = Color.White
                    labAwayTeam.ForeColor = Color.White
                    butStopSim.Visible = True
                    imgProgressBar.Visible = True
                    fraSimming.Visible = True
                    SimGame = New CSimEngine
                    GamePosition = sGame
                    GamePlayedID = CStr(ScheduleList(avs).Item(sGame).GameNo)
                    ' Summer IDs are rebased by 468 here too, so the engine receives
                    ' SummerTeamList indices rather than schedule IDs.
                    SimGame.HomeID = CShort(ScheduleList(avs).Item(sGame).Home - 468)
                    SimGame.VisitorID = CShort(ScheduleList(avs).Item(sGame).Visitor - 468)
                    With SimGame
                        .GameType = 6
                    End With
                    SimGame.Initialize()
                    While g_iProgress = 0
                        PSDoevents()
                    End While
                    SimGame = Nothing
                End If
            ElseIf sGame = -1 And sLoop = ScheduleList(avs).Count() Then
                NullDisplay()
            End If
        Next
        ' Second pass: only games marked PlayWatch are played interactively, with the same -1
        ' handling for bad rosters. Every other game sets sGame to -1 and is skipped.
        For sLoop = 1 To ScheduleList(avs).Count()
            If ScheduleList(avs).Item(sLoop).PlayWatch And ScheduleList(avs).Item(sLoop).VisitorScore = 0 Then
                bCheck = HasValidRosters(sLoop)
                If bCheck = True Then
                    sGame = sLoop
                Else
                    sGame = -1
                    MsgBox(sRosterError)
                End If
                ' Only the first unplayed PlayWatch game is handled on each call, because the form
                ' hands control to frmLeagueGame. Setting sLoop to Count ends the loop, and FinishSimDay
                ' then holds the date until all of them are played.
                sLoop = ScheduleList(avs).Count()
            Else
                sGame = -1
            End If
            If sGame >= 0 Then
                If ScheduleList(avs).Item(sGame).Home < 500 Then
                    g_iProgress = 0
                    PlayGame = New CGameEngine
                    GamePosition = sGame
                    GamePlayedID = CStr(ScheduleList(avs).Item(sGame).GameNo)
                    PlayGame.HomeID = CShort(ScheduleList(avs).Item(sGame).Home)
                    PlayGame.VisitorID = CShort(ScheduleList(avs).Item(sGame).Visitor)
                    ' Interactive games use types 1 and 2 where the simulated path uses 3 and 4,
                    ' and 8, 7 and 9 in place of 11, 10 and 12, with the same date and weekday
                    ' thresholds. Summer games use 6 in both paths.
                    With PlayGame
                        If .HomeID <= 48 Then
                            If League.GameDate <= 26 Then
                                .GameType = 5
                            ElseIf League.GameDate < 306 Then
                                .GameType = 1
                            Else
                                .GameType = 2
                            End If
                        Else
                            tt = CShort(Int(League.GameDate / 7))
                            rr = CShort(League.GameDate - (7 * tt))
                            If League.GameDate < 335 Then
                                If rr < 5 Then
                                    .GameType = 8
                                Else
                                    .GameType = 7
                                End If
                            Else
                                .GameType = 9
                            End If
                        End If
                    End With
                    ' The schedule form hides while frmLeagueGame shows the match. The wait loop
                    ' below keeps this method paused until the game sets g_iProgress.
                    frmLeagueGame.DisplayTeams()
                    frmLeagueGame.Visible = True
                    Me.Visible = False
                    fraSimming.Visible = False
                    butStopSim.Visible = False
                    imgProgressBar.Visible = False
                    While g_iProgress = 0
                        PSDoevents()
                    End While
                Else
                    g_iProgress = 0
                    PlayGame = New CGameEngine
                    GamePosition = sGame
                    GamePlayedID = CStr(ScheduleList(avs).Item(sGame).GameNo)
                    PlayGame.HomeID = CShort(ScheduleList(avs).Item(sGame).Home - 468)
                    PlayGame.VisitorID = CShort(ScheduleList(avs).Item(sGame).Visitor - 468)
                    With PlayGame
                        .GameType = 6
                    End With
                    Me.Visible = False
                    frmLeagueGame.DisplayTeams()
                    frmLeagueGame.Visible = True
                    fraSimming.Visible = False
                    butStopSim.Visible = False
                    imgProgressBar.Visible = False
                    While g_iProgress = 0
                        PSDoevents()
                    End While
                End If
            ElseIf sGame = -1 And sLoop = ScheduleList(avs).Count() Then
                NullDisplay()
            End If
        Next
        ' gotoDunkResults and gotoThreesResults run after the day's games, and each is followed by
        ' PSDoevents so the form can repaint between them.
        If avs = 242 Then
            gotoDunkResults()
            PSDoevents()
            gotoThreesResults()
            PSDoevents()
        End If
        ' FinishSimDay is always reached, even when a roster error stopped a game. In that case
        ' the game's VisitorScore stays 0, so the date does not advance.
        FinishSimDay()
    End Sub
    '8-8-05
    Private Sub FinishSimDay()
        Dim sLoop, sLoop2, rr, tt, x, dd, sDayPlayed, ub, lb As Short
        Dim MyDB As DAO.Database
        Dim MyRS As DAO.Recordset
        Dim bCheck, bCompleted, [continue] As Boolean
        Dim dSalaryCap As Double
        Dim PlayOffMaker As New CPlayoffScheduleMaker
        Dim ASMaker As New CAllStarSetup
        Dim sSearch As String
        Dim avv As Double
        Dim avd(120) As Double
        ' Keep the date from before any change. The later day checks, ProcessAging, and the day picker all
        ' rely on this value, not on the shifting GameDate.
        sDayPlayed = League.GameDate
        dSalaryCap = League.SalaryCap / 58680000.0#
        ' The day counts as complete only when every game on sDayPlayed has a nonzero
        ' VisitorScore. One unplayed game skips all the daily processing and leaves GameDate where
        ' it is.
        bCompleted = True
        PSDoevents()
        For sLoop = 1 To ScheduleList(sDayPlayed).Count()
            If ScheduleList(sDayPlayed).Item(sLoop).VisitorScore = 0 Then
                bCompleted = False
            End If
        Next
        If bCompleted = True Then
            frmTopBar.UpdateTeam()
            ' GameDate is lowered by one right after AdvanceDate(1), so the daily steps below see
            ' a value one lower than AdvanceDate left. It is raised again just before the
            ' DaysToSim check.
            DaysToSim = DaysToSim - 1
            AdvanceDate(1)
            League.GameDate = League.GameDate - 1
            ' Daily events start at GameDate 134. Attitudes update through day 303, and random
            ' injuries are rolled every day from day 134 on.
            If League.GameDate >= 134 Then
                If League.GameDate <= 303 Then
                    UpdateAttitudes()
                End If
                RollDailyInjuries()
                ' x is GameDate modulo 7. For example, day 152 gives tt = 21 and x = 5, so SetPOY
                ' runs, as it does every seventh day up to 299.
                tt = CShort(Int(League.GameDate / 7))
                x = CShort(League.GameDate - (7 * tt))
                If x = 5 And League.GameDate <= 299 Then
                    SetPOY()
                End If
                If League.GameDate = 164 Or League.GameDate = 195 Or League.GameDate = 226 Or League.GameDate = 254 Or League.GameDate = 285 Or League.GameDate = 303 Then SetROY()
                ' AI trades run on days up to 248, and on day 250 every player's TradeBlock flag
                ' is cleared. Day 249 and days after 250 do neither.
                If sDayPlayed <= 248 Then
                    DoTradeAI()
                ElseIf sDayPlayed = 250 Then
                    For sLoop = 1 To PlayerList.Count()
                        PlayerList.Item(sLoop).TradeBlock = False
                    Next
                End If
                labNewInjury.Visible = False
                ' With the injury stop checked, any player on a human-owned team who was injured
                ' today for more than 7 sets DaysToSim to 0, so the run ends after this day, and
                ' the new-injury label is shown.
                If chkInjuryStop.CheckState = System.Windows.Forms.CheckState.Checked Then
                    For sLoop = 1 To TeamList.Count()
                        If TeamList.Item(sLoop).HumanOwned = True Then
                            For sLoop2 = 1 To TeamList.Item(sLoop).NumPlayers
                                If (PlayerList.Item(TeamList.Item(sLoop).GetCurrentPlayers(sLoop2)).DayInjured = League.GameDate And PlayerList.Item(TeamList.Item(sLoop).GetCurrentPlayers(sLoop2)).TimeInjured > 7) Then
                                    DaysToSim = 0
                                    labNewInjury.Visible = True
                                End If
                            Next
                        End If
                    Next
                End If
                sSearch = ""
                ' With the email stop checked, each human-owned team's save file is opened as a
                ' DAO database and its Emails table is scanned for that team's rows. The file is
                ' named after the human GM or, failing that, the human head coach.
                If chkEmailStop.CheckState = System.Windows.Forms.CheckState.Checked Then
                    For sLoop = 1 To TeamList.Count()
                        If TeamList.Item(sLoop).HumanOwned = True Then
                            If NonPlayerList.Item(TeamList.Item(sLoop).GMID).IsHuman = True Then
                                sSearch = My.Application.Info.DirectoryPath & "\saves\" & NonPlayerList.Item(TeamList.Item(sLoop).GMID).GetFirstName() & "_" & NonPlayerList.Item(TeamList.Item(sLoop).GMID).GetLastName() & ".coa"
                            ElseIf NonPlayerList.Item(TeamList.Item(sLoop).GetCoachID(1)).IsHuman = True Then
                                sSearch = My.Application.Info.DirectoryPath & "\saves\" & NonPlayerList.Item(TeamList.Item(sLoop).GetCoachID(1)).GetFirstName() & "_" & NonPlayerList.Item(TeamList.Item(sLoop).GetCoachID(1)).GetLastName() & ".coa"
                            End If
                            DAODBEngine_definst.SetOption(DAO.SetOptionEnum.dbMaxLocksPerFile, 15000)
                            MyDB = DAODBEngine_definst.OpenDatabase(sSearch, True, False, ";pwd=DB_PASSWORD")
                            MyRS = MyDB.OpenRecordset("Emails")
                            Do Until MyRS.EOF
                                If MyRS.Fields("TeamID").Value = TeamList.Item(sLoop).TeamID Then
                                    ' An email that needs action and has not been answered stops
                                    ' the run if it is dated today. One dated earlier is marked as
                                    ' taken, so it no longer blocks later days.
                                    If MyRS.Fields("ActionNeeded").Value = 1 And MyRS.Fields("ActionTaken").Value = 0 And MyRS.Fields("Day").Value = League.GameDate Then
                                        DaysToSim = 0
                                    ElseIf MyRS.Fields("ActionNeeded").Value = 1 And MyRS.Fields("ActionTaken").Value = 0 And MyRS.Fields("Day").Value < League.GameDate Then
                                        MyRS.Edit()
                                        MyRS.Fields("ActionTaken").Value = 1
                                        MyRS.Update()
                                    End If
                                End If
                                MyRS.MoveNext()
                            Loop
                            ' Both DAO objects are closed and their COM references released before
                            ' the next team's file is opened.
                            MyRS.Close()
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(MyRS)
                            MyDB.Close()
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(MyDB)
                        End If
                    Next
                End If
            End If
            ' Aging runs only on days 203 and 273, tested against sDayPlayed.
            If sDayPlayed = 203 Or sDayPlayed = 273 Then
                ProcessAging()
            End If
            Dim names As Short
            ' names sets the upper team index for the second setup pass: 48 when IgnoreForeign is
            ' set and 120 otherwise.
            If League.IgnoreForeign = True Then
                names = 48
            Else
                names = 120
            End If

            ' Roster setup runs for teams whose GM (or head coach in local mode) is not human, and
            ' for every team when AutoDepth is on. The first pass covers indices 1 to NumTeams and
            ' the second covers 33 through names.
            For sLoop = 1 To League.NumTeams
                If (League.LocalMode = False And NonPlayerList.Item(TeamList.Item(sLoop).GMID).IsHuman = False) Or (League.LocalMode = True And NonPlayerList.Item((TeamList.Item(sLoop).GetCoachID(1))).IsHuman = False) Or League.AutoDepth = True Then
                    RunRosterSetup(TeamList.Item(sLoop).TeamID)
                End If
            Next
            For sLoop = 33 To names
                If (League.LocalMode = False And NonPlayerList.Item(TeamList.Item(sLoop).GMID).IsHuman = False) Or (League.LocalMode = True And NonPlayerList.Item((TeamList.Item(sLoop).GetCoachID(1))).IsHuman = False) Or League.AutoDepth = True Then
                    RunRosterSetup(TeamList.Item(sLoop).TeamID)
                End If
            Next
            ' From day 305, playoff schedules 1 and 2 are rebuilt each day. Schedule 3 is added
            ' from day 334 unless IgnoreForeign is set, and UpdateCup runs on day 316. Before day
            ' 305, day 241 runs the all-star setup and six listed days run UpdateCup.
            If League.GameDate >= 305 Then
                For sLoop = 1 To 2
                    PlayOffMaker.Initialize(sLoop)
                Next
                If League.GameDate >= 334 And League.IgnoreForeign = False Then
                    PlayOffMaker.Initialize(3)
                End If
                If League.GameDate = 316 And League.IgnoreForeign = False Then
                    PlayOffMaker.UpdateCup()
                End If
            Else
                If League.GameDate = 241 Then
                    ASMaker.Initialize()
                Else
                    If (League.GameDate = 206 Or League.GameDate = 262 Or League.GameDate = 282 Or League.GameDate = 287 Or League.GameDate = 289 Or League.GameDate = 290) And League.IgnoreForeign = False Then
                        PlayOffMaker.UpdateCup()
                    End If
                End If
            End If
            ' This restores the lowered date. Reaching day 353 ends the run regardless of
            ' DaysToSim.
            League.GameDate = League.GameDate + 1
            If League.GameDate = 353 Then DaysToSim = 0
            ' When no days remain, the controls disabled in PlaySimDay come back and g_iStartSim
            ' returns to 0, so the next run recounts its progress total. The day picker moves to
            ' sDayPlayed, whose zero-based index is sDayPlayed - 1.
            If DaysToSim <= 0 Then
                [continue] = True
                frmPowerBar.Timer1.Enabled = True
                butNext.Enabled = True
                butPrev.Enabled = True
                cmbPickDay.Enabled = True
                cmbDaysToSim.Enabled = True
                CA0A1 = True
            Else
                [continue] = False
            End If
            If [continue] = True Then
                fraSimming.Visible = False
                imgProgressBar.Visible = False
                butStopSim.Visible = False
                g_iStartSim = 0 'its not running any more :(
                NullDisplay()
                cmbPickDay.SelectedIndex = sDayPlayed - 1
            Else
                NullDisplay()
            End If
        Else
            ' An incomplete day only sets CA0A1; DaysToSim and GameDate stay as they are.
            CA0A1 = True
        End If
    End Sub

    ''' <summary>
    ''' Each call creates a new CRosterSetup and has it set up the team given by tt, passing False
    ''' as the second argument.
    ''' </summary>
    Private Sub RunRosterSetup(ByRef tt As Short)
        Dim lineupExpert As New CRosterSetup
        lineupExpert.Initialize(tt, False)
        lineupExpert = Nothing
    End Sub
    ''' <summary>
    ''' Gives each eligible player a 1-in-500 chance of a new injury and recomputes Motivation for
    ''' every player.
    ''' </summary>
    Private Sub RollDailyInjuries()
        Dim sLoop, lb, rr, tt, ub As Short
        Dim canInjure As Boolean
        For sLoop = 1 To PlayerList.Count
            With PlayerList.Item(sLoop)
                ' Only uninjured players with a TeamID from 1 to 999 can be hurt. Teams up to 48
                ' stop getting injuries after day 303, and other teams after day 328.
                If .InjuryID = 0 And .TeamID > 0 And .TeamID < 1000 Then
                    canInjure = True
                    If .TeamID <= 48 And League.GameDate > 303 Then
                        canInjure = False
                    ElseIf .TeamID > 48 And League.GameDate > 328 Then
                        canInjure = False
                    End If
                    If canInjure = True Then
                        ' ub runs from 1 to 500, so an injury happens only when it equals 1. The
                        ' injury ID falls in 29 to 33 and the length in 1 to 4, and the length is
                        ' stored in both TimeInjured and InjuryLength.
                        ub = CShort(Int(CSng(Rnd() * 500)) + 1)
                        If ub = 1 Then
                            lb = CShort(Int(CSng(Rnd() * 5)) + 29)
                            rr = CShort(Int(CSng(Rnd() * 4)) + 1)
                            .TimeInjured = rr
                            .InjuryLength = rr
                            .DayInjured = League.GameDate
                            .InjuryID = lb
                        End If
                    End If
                End If
                ' Players on teams 0, 500 or 1000 are fixed at 100. The rest start from a base set
                ' by their latest contract year with a positive value, and keep their previous
                ' Motivation if none of years 1 to 7 is positive.
                If .TeamID = 0 Or .TeamID = 500 Or .TeamID = 1000 Then '9-14-05
                    .Motivation = 100
                Else
                    If .GetContractYear(7) > 0 Then
                        .Motivation = 80
                    ElseIf .GetContractYear(6) > 0 Then
                        .Motivation = 85
                    ElseIf .GetContractYear(5) > 0 Then
                        .Motivation = 90
                    ElseIf .GetContractYear(4) > 0 Then
                        .Motivation = 90
                    ElseIf .GetContractYear(3) > 0 Then
                        .Motivation = 95
                    ElseIf .GetContractYear(2) > 0 Then
                        .Motivation = 95
                    ElseIf .GetContractYear(1) > 0 Then
                        .Motivation = 100
                    End If
                    ' Example: a player whose last positive contract year is 3 starts at 95, gains
                    ' 5 for a coach Personality of 7 or more, loses 5 for an attitude of 15 and
                    ' ends at 95. The cap at 100 is applied only after these steps.
                    If NonPlayerList.Item(TeamList.Item(CShort(.TeamID)).GetCoachID(1)).Personality >= 7 Then
                        .Motivation = .Motivation + 5.0#
                    End If
                    '8-24-05
                    If .AttitudeC < 10 Or .AttitudeT < 10 Or .AttitudeO < 10 Then
                        .Motivation = .Motivation - 10.0#
                    ElseIf .AttitudeC < 20 Or .AttitudeT < 20 Or .AttitudeO < 20 Then
                        .Motivation = .Motivation - 5.0#
                    End If
                    If .Motivation > 100 Then .Motivation = 100
                End If
            End With
        Next
    End Sub

End Class
