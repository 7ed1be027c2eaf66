' Fills and shows a basketball box score for one scheduled game inside the frmBackground window.
' ShowBox is the entry point. It finds the game by GameNo in the day's schedule and fills the
' header, logos and quarter lines. It also records the game's index and whether it is a summer
' game in form fields, then calls PopulateStatGrid, which reads those fields. InitializeGrid
' builds the two DataTables and binds them to the grids through HomeGridSource and AwayGridSource
' once per form, so later showings only clear and refill rows. PopulateStatGrid gathers every
' player's stats for the game plus a totals row, orders them through a hidden posid column, and
' double-clicking a player row opens frmPlayerCard with the hidden id.
Imports System.Media

Public Class frmBoxScore

    ''' <summary>
    ''' 1-based position of the shown game within ScheduleList(Day), set only by ShowBox's search
    ''' loop; PopulateStatGrid reads the POTG, Home and Visitor ids through this index, so ShowBox
    ''' must set it before calling that method.
    ''' </summary>
    Dim SelectedGameIndex As Integer
    Dim SelectedDay As Short
    Dim SelectedSeason As Short
    ''' <summary>
    ''' True when the shown game's home id is 500 or more; it decides whether names and logos come
    ''' from SummerTeamList and whether PopulateStatGrid matches players by TeamID + 468 instead of
    ''' TeamID.
    ''' </summary>
    Dim bolSummer As Boolean
    ''' <summary>
    ''' Backing tables for the two grids; they live as long as the form, so InitializeGrid adds
    ''' their columns once and each showing only clears and refills rows.
    ''' </summary>
    Dim dtHome As New System.Data.DataTable
    Dim dtAway As New System.Data.DataTable

    Public Sub New()
        ' calling New() automatically calls InitializeComponent()
        InitializeComponent()
        ' Under Mono a bound grid remakes its columns when its window is made; the grids get their
        ' windows here, before InitializeGrid sets their widths and hides the id columns.
        For Each oGrid As DataGridView In New DataGridView() {HomeStatsGrid, AwayStatsGrid}
            Dim hWnd As IntPtr = oGrid.Handle
        Next

    End Sub

    ''' <summary>
    ''' Loads the game whose GameNo equals GameID from the schedule of Day and shows its box. GameID
    ''' must match a game on that day, because PopulateStatGrid reads the game at SelectedGameIndex,
    ''' which only the search below sets.
    ''' </summary>
    Public Sub ShowBox(ByVal Day As Short, ByVal GameID As String)

        ' The form stays hidden while it fills and joins frmBackground as an MDI child; it becomes
        ' visible again only after both grids are filled.
        Me.Visible = False
        Me.MdiParent = frmBackground

        ' Image.FromFile keeps its file open until the image is disposed, so the previous
        ' background is disposed before the next one is read from the application folder; the same
        ' pattern is used for both team logos below.
        If Me.BackgroundImage IsNot Nothing Then Me.BackgroundImage.Dispose() : Me.BackgroundImage = Nothing
        Me.BackgroundImage = System.Drawing.Image.FromFile(My.Application.Info.DirectoryPath & "/graphics" & "/resource/boxscore.res")
        ' On the first call this builds and binds the grid columns; on later calls its guard makes
        ' it do nothing, and only the rows are replaced in PopulateStatGrid.
        InitializeGrid()


        ' Scans every game of the day with a 1-based index; the body runs only for the game whose
        ' GameNo equals GameID. The loop goes on after a match, so if two games shared a GameNo
        ' the last one would fill the labels and SelectedGameIndex.
        For i As Short = 1 To ScheduleList(Day).Count

            If ScheduleList(Day).Item(CShort(i)).GameNo = GameID Then

                SelectedGameIndex = i

                labDate.Text = ConvertFullDate(Day)

                ' Old logos are released before the branch below loads new ones, so a missing logo
                ' file leaves the box empty instead of showing the previous team's logo.
                If imgHome.Image IsNot Nothing Then imgHome.Image.Dispose() : imgHome.Image = Nothing
                If imgVisitor.Image IsNot Nothing Then imgVisitor.Image.Dispose() : imgVisitor.Image = Nothing
                ' Team ids under 500 index TeamList directly; higher ids are summer teams, found
                ' in SummerTeamList at the id minus 468, so a home id of 512 reads SummerTeamList
                ' item 44.
                If ScheduleList(Day).Item(CShort(i)).Home < 500 Then
                    bolSummer = False
                    labArena.Text = UCase(TeamList.Item(ScheduleList(Day).Item(CShort(i)).Home).GetArena)
                    ' The "0,000" pattern groups thousands and pads to four digits: 18250 shows as
                    ' 18,250 and 850 as 0,850.
                    labAttendance.Text = Format(ScheduleList(Day).Item(i).Attendance, "0,000")
                    labHomeTeam.Text = "HOME : " & TeamList.Item(ScheduleList(Day).Item(CShort(i)).Home).GetCityName & " " & TeamList.Item(ScheduleList(Day).Item(CShort(i)).Home).GetTeamName
                    labAwayTeam.Text = "VISITORS : " & TeamList.Item(ScheduleList(Day).Item(CShort(i)).Visitor).GetCityName & " " & TeamList.Item(ScheduleList(Day).Item(CShort(i)).Visitor).GetTeamName

                    lblTeamHome.Text = UCase(TeamList.Item(ScheduleList(Day).Item(CShort(i)).Home).GetTeamAbbrev)
                    lblTeamAway.Text = UCase(TeamList.Item(ScheduleList(Day).Item(CShort(i)).Visitor).GetTeamAbbrev)

                    ' A logo is loaded only when the file built from the league logo folder and
                    ' the team's logo name exists; otherwise the picture box stays empty instead
                    ' of the load failing.
                    If fileExists(League.GetLogoPath & TeamList.Item(ScheduleList(Day).Item(CShort(i)).Home).GetLogoPath) = True Then
                        imgHome.Image = Image.FromFile(League.GetLogoPath & TeamList.Item(ScheduleList(Day).Item(CShort(i)).Home).GetLogoPath)
                    Else
                        imgHome.Image = Nothing
                    End If

                    If fileExists(League.GetLogoPath & TeamList.Item(ScheduleList(Day).Item(CShort(i)).Visitor).GetLogoPath) = True Then
                        imgVisitor.Image = Image.FromFile(League.GetLogoPath & TeamList.Item(ScheduleList(Day).Item(CShort(i)).Visitor).GetLogoPath)
                    Else
                        imgVisitor.Image = Nothing
                    End If
                Else

                    'Summer Team List
                    bolSummer = True
                    ' Summer games carry no arena or attendance, so these labels are blanked
                    ' rather than keeping a previous game's values.
                    labArena.Text = ""
                    labAttendance.Text = ""
                    labHomeTeam.Text = "HOME : " & SummerTeamList.Item(ScheduleList(Day).Item(CShort(i)).Home - 468).GetCityName & " " & SummerTeamList.Item(ScheduleList(Day).Item(CShort(i)).Home - 468).GetTeamName
                    labAwayTeam.Text = "VISITORS : " & SummerTeamList.Item(ScheduleList(Day).Item(CShort(i)).Visitor - 468).GetCityName & " " & SummerTeamList.Item(ScheduleList(Day).Item(CShort(i)).Visitor - 468).GetTeamName

                    lblTeamHome.Text = UCase(SummerTeamList.Item(ScheduleList(Day).Item(CShort(i)).Home - 468).GetTeamAbbrev)
                    lblTeamAway.Text = UCase(SummerTeamList.Item(ScheduleList(Day).Item(CShort(i)).Visitor - 468).GetTeamAbbrev)

                    If fileExists(League.GetLogoPath & SummerTeamList.Item(ScheduleList(Day).Item(CShort(i)).Home - 468).GetLogoPath) = True Then
                        imgHome.Image = Image.FromFile(League.GetLogoPath & SummerTeamList.Item(ScheduleList(Day).Item(CShort(i)).Home - 468).GetLogoPath)
                    Else
                        imgHome.Image = Nothing
                    End If

                    If fileExists(League.GetLogoPath & SummerTeamList.Item(ScheduleList(Day).Item(CShort(i)).Visitor - 468).GetLogoPath) = True Then
                        imgVisitor.Image = Image.FromFile(League.GetLogoPath & SummerTeamList.Item(ScheduleList(Day).Item(CShort(i)).Visitor - 468).GetLogoPath)
                    Else
                        imgVisitor.Image = Nothing
                    End If
                End If

                ' The schedule stores running totals at the end of each quarter, so each quarter
                ' label shows the difference from the previous one: totals of 25, 52, 80 and 104
                ' give 25, 27, 28 and 24 points by quarter.
                labVQ1.Text = ScheduleList(Day).Item(i).VisitorQ1
                labVQ2.Text = ScheduleList(Day).Item(CShort(i)).VisitorQ2 - ScheduleList(Day).Item(i).VisitorQ1
                labVQ3.Text = ScheduleList(Day).Item(CShort(i)).VisitorQ3 - ScheduleList(Day).Item(i).VisitorQ2
                labVQ4.Text = ScheduleList(Day).Item(CShort(i)).VisitorQ4 - ScheduleList(Day).Item(i).VisitorQ3

                ' A zero overtime total shows "-"; otherwise overtime points are the overtime
                ' total minus the fourth-quarter total, so 104 after four quarters and 112 after
                ' overtime show 8.
                If ScheduleList(Day).Item(CShort(i)).VisitorQOT = 0 Then
                    labVQOT.Text = "-"
                Else
                    labVQOT.Text = ScheduleList(Day).Item(CShort(i)).VisitorQOT - ScheduleList(Day).Item(i).VisitorQ4
                End If

                ' The final score is read from its own field, not summed from the quarter labels
                ' above.
                labVFinal.Text = ScheduleList(Day).Item(CShort(i)).VisitorScore

                ' Home lines use the same running-total subtraction as the visitor lines above.
                labHQ1.Text = ScheduleList(Day).Item(CShort(i)).HomeQ1
                labHQ2.Text = ScheduleList(Day).Item(CShort(i)).HomeQ2 - ScheduleList(Day).Item(CShort(i)).HomeQ1
                labHQ3.Text = ScheduleList(Day).Item(CShort(i)).HomeQ3 - ScheduleList(Day).Item(CShort(i)).HomeQ2
                labHQ4.Text = ScheduleList(Day).Item(CShort(i)).HomeQ4 - ScheduleList(Day).Item(CShort(i)).HomeQ3

                If ScheduleList(Day).Item(CShort(i)).HomeQOT = 0 Then
                    labHQOT.Text = "-"
                Else
                    labHQOT.Text = ScheduleList(Day).Item(CShort(i)).HomeQOT - ScheduleList(Day).Item(CShort(i)).HomeQ4
                End If

                labHFinal.Text = ScheduleList(Day).Item(CShort(i)).HomeScore

                labLeadChanges.Text = ScheduleList(Day).Item(CShort(i)).LeadChanges
                labTies.Text = ScheduleList(Day).Item(CShort(i)).Ties

                ' Labels ending in 0 hold home team numbers and those ending in 1 hold visitor
                ' numbers.
                labPointsInPaint0.Text = ScheduleList(Day).Item(CShort(i)).HomePointsInPaint
                labSecondChance0.Text = ScheduleList(Day).Item(CShort(i)).HomeSecondChancePoints
                labFastBreak0.Text = ScheduleList(Day).Item(CShort(i)).HomeFastBreakPoints
                labBiggestLead0.Text = ScheduleList(Day).Item(CShort(i)).HomeBiggestLead

                labPointsInPaint1.Text = ScheduleList(Day).Item(CShort(i)).VisitorPointsInPaint
                labSecondChance1.Text = ScheduleList(Day).Item(CShort(i)).VisitorSecondChancePoints
                labFastBreak1.Text = ScheduleList(Day).Item(CShort(i)).VisitorFastBreakPoints
                labBiggestLead1.Text = ScheduleList(Day).Item(CShort(i)).VisitorBiggestLead

                'Correct the display order
                labVisitorScore.Text = ScheduleList(Day).Item(CShort(i)).VisitorScore
                labHomeScore.Text = ScheduleList(Day).Item(CShort(i)).HomeScore

            End If

        Next

        ' Adds one to iIncrements and calls frmPopup.MoveBar; with the step in InitializeGrid and
        ' the one at the end of PopulateStatGrid, a first showing makes three increments and later
        ' showings make two.
        iIncrements += 1
        frmPopup.MoveBar()
        ' Must follow the search loop, since it relies on SelectedGameIndex and bolSummer set
        ' there; Day widens from Short to the Integer parameter.
        PopulateStatGrid(Day, GameID)

        ' Fixed position in pixels within the MDI parent set above.
        Me.Left = 3
        Me.Top = 133

        Me.Visible = True
        ' Mono places a grid's scroll bar only while the grid is shown; the rows came in hidden.
        HomeStatsGrid.PerformLayout()
        AwayStatsGrid.PerformLayout()
        ' frmPopup is closed only after the box is visible and its grids laid out, so it stays up
        ' for the whole fill.
        frmPopup.Close()

    End Sub

    ''' <summary>
    ''' Creates the nineteen visible stat columns plus the hidden id and posid columns for both
    ''' tables and binds each table through its BindingSource to its grid. The guard tests only
    ''' dtHome, because both tables are built together, so the body runs once per form instance.
    ''' </summary>
    Private Sub InitializeGrid()

        ' setup datatable columns to hold attribute values
        If (dtHome.Columns.Count <= 0) Then
            ' Column order matters: the grid generates its columns in this order, so grid index 19
            ' is id and 20 is posid, and the width code, the hide code and the double-click
            ' handlers use those numbers. Num and MIN are strings because MIN can hold "DNP" and
            ' the totals row puts a blank in both; the stat columns are Short so PTS and posid
            ' sort by value, not as text.
            dtHome.Columns.Add("Num", GetType(String))
            dtHome.Columns.Add("Name", GetType(String))
            dtHome.Columns.Add("Pos", GetType(String))
            dtHome.Columns.Add("MIN", GetType(String))
            dtHome.Columns.Add("FG", GetType(Short))
            dtHome.Columns.Add("FGA", GetType(Short))
            dtHome.Columns.Add("3P", GetType(Short))
            dtHome.Columns.Add("3PA", GetType(Short))
            dtHome.Columns.Add("FT", GetType(Short))
            dtHome.Columns.Add("FTA", GetType(Short))
            dtHome.Columns.Add("OR", GetType(Short))
            dtHome.Columns.Add("DR", GetType(Short))
            dtHome.Columns.Add("REB", GetType(Short))
            dtHome.Columns.Add("A", GetType(Short))
            dtHome.Columns.Add("PF", GetType(Short))
            dtHome.Columns.Add("STL", GetType(Short))
            dtHome.Columns.Add("TO", GetType(Short))
            dtHome.Columns.Add("BK", GetType(Short))
            dtHome.Columns.Add("PTS", GetType(Short))
            dtHome.Columns.Add("id", GetType(Integer))
            dtHome.Columns.Add("posid", GetType(Short))

            HomeGridSource.DataSource = dtHome
            ' Binding generates the grid columns from dtHome, which is why the widths below can be
            ' set by index right after this line.
            HomeStatsGrid.DataSource = HomeGridSource

            ' DataGridView settings that I have settled on
            HomeStatsGrid.Columns(0).Width = 25 'NUM
            ' Visible widths add up to 643 pixels: 25 for Num, 113 for Name, 35 each for Pos and
            ' PTS, and 29 for each of the fifteen columns from MIN to BK.
            HomeStatsGrid.Columns(1).Width = 113 'NAME
            HomeStatsGrid.Columns(2).Width = 35 'POS
            HomeStatsGrid.Columns(3).Width = 29 'MIN
            HomeStatsGrid.Columns(4).Width = 29 'FG
            HomeStatsGrid.Columns(5).Width = 29 'FGA
            HomeStatsGrid.Columns(6).Width = 29 '3P
            HomeStatsGrid.Columns(7).Width = 29 '3PA
            HomeStatsGrid.Columns(8).Width = 29 'FT
            HomeStatsGrid.Columns(9).Width = 29 'FTA
            HomeStatsGrid.Columns(10).Width = 29 'OR
            HomeStatsGrid.Columns(11).Width = 29 'DR
            HomeStatsGrid.Columns(12).Width = 29 'REB
            HomeStatsGrid.Columns(13).Width = 29 'A
            HomeStatsGrid.Columns(14).Width = 29 'PF
            HomeStatsGrid.Columns(15).Width = 29 'STL
            HomeStatsGrid.Columns(16).Width = 29 'TO
            HomeStatsGrid.Columns(17).Width = 29 'BK
            HomeStatsGrid.Columns(18).Width = 35 'PTS

            HomeStatsGrid.Columns(19).Visible = False 'hide id
            HomeStatsGrid.Columns(20).Visible = False 'hide posid

            ' Only the Name column is realigned, in both its header and its cell template, so
            ' names read from the left edge.
            HomeStatsGrid.Columns(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            HomeStatsGrid.Columns(1).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft


            ' setup datatable columns to hold attribute values
            dtAway.Columns.Add("Num", GetType(String))
            ' The away table repeats the home layout column for column, so the same indexes (19
            ' for id, 20 for posid) hold for both grids.
            dtAway.Columns.Add("Name", GetType(String))
            dtAway.Columns.Add("Pos", GetType(String))
            dtAway.Columns.Add("MIN", GetType(String))
            dtAway.Columns.Add("FG", GetType(Short))
            dtAway.Columns.Add("FGA", GetType(Short))
            dtAway.Columns.Add("3P", GetType(Short))
            dtAway.Columns.Add("3PA", GetType(Short))
            dtAway.Columns.Add("FT", GetType(Short))
            dtAway.Columns.Add("FTA", GetType(Short))
            dtAway.Columns.Add("OR", GetType(Short))
            dtAway.Columns.Add("DR", GetType(Short))
            dtAway.Columns.Add("REB", GetType(Short))
            dtAway.Columns.Add("A", GetType(Short))
            dtAway.Columns.Add("PF", GetType(Short))
            dtAway.Columns.Add("STL", GetType(Short))
            dtAway.Columns.Add("TO", GetType(Short))
            dtAway.Columns.Add("BK", GetType(Short))
            dtAway.Columns.Add("PTS", GetType(Short))
            dtAway.Columns.Add("id", GetType(Integer))
            dtAway.Columns.Add("posid", GetType(Short))

            AwayGridSource.DataSource = dtAway
            AwayStatsGrid.DataSource = AwayGridSource

            ' DataGridView settings that I have settled on
            AwayStatsGrid.Columns(0).Width = 25 'NUM
            AwayStatsGrid.Columns(1).Width = 113 'NAME
            AwayStatsGrid.Columns(2).Width = 35 'POS
            AwayStatsGrid.Columns(3).Width = 29 'MIN
            AwayStatsGrid.Columns(4).Width = 29 'FG
            AwayStatsGrid.Columns(5).Width = 29 'FGA
            AwayStatsGrid.Columns(6).Width = 29 '3P
            AwayStatsGrid.Columns(7).Width = 29 '3PA
            AwayStatsGrid.Columns(8).Width = 29 'FT
            AwayStatsGrid.Columns(9).Width = 29 'FTA
            AwayStatsGrid.Columns(10).Width = 29 'OR
            AwayStatsGrid.Columns(11).Width = 29 'DR
            AwayStatsGrid.Columns(12).Width = 29 'REB
            AwayStatsGrid.Columns(13).Width = 29 'A
            AwayStatsGrid.Columns(14).Width = 29 'PF
            AwayStatsGrid.Columns(15).Width = 29 'STL
            AwayStatsGrid.Columns(16).Width = 29 'TO
            AwayStatsGrid.Columns(17).Width = 29 'BK
            AwayStatsGrid.Columns(18).Width = 35 'PTS

            AwayStatsGrid.Columns(19).Visible = False 'hide id
            AwayStatsGrid.Columns(20).Visible = False 'hide posid

            AwayStatsGrid.Columns(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            AwayStatsGrid.Columns(1).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft

            ' This counted step happens only on the call that builds the columns.
            iIncrements += 1
            frmPopup.MoveBar()
        End If

    End Sub

    ''' <summary>
    ''' Fills both grids and the player-of-the-game panel for GameID. It reads SelectedGameIndex and
    ''' bolSummer as ShowBox left them, so it must run only after ShowBox's search. Rows are rebuilt
    ''' from scratch on each call: the tables are cleared, every player is scanned for stats under
    ''' GameID, and each team total is summed from the same player rows it sits under.
    ''' </summary>
    Private Sub PopulateStatGrid(ByVal Day As Integer, ByVal GameID As String)

        ' Clear removes rows but keeps the columns InitializeGrid added, so the grid bindings and
        ' widths survive between showings.
        dtHome.Clear()
        dtAway.Clear()

        ' Team accumulators are locals and start at zero on each call, so totals never carry over
        ' from a previously shown game.
        Dim iHomeFGM, iHomeFGA, iAwayFGM, iAwayFGA As Short
        Dim iHome3PM, iHome3PA, iAway3PM, iAway3PA As Short
        Dim iHomeFTM, iHomeFTA, iAwayFTM, iAwayFTA As Short
        Dim iHomeOR, iHomeDR, iAwayOR, iAwayDR As Short
        Dim iHomeAst, iHomePF, iHomeStl, iHomeTO, iHomeBlk, iHomePts As Short
        Dim iAwayAst, iAwayPF, iAwayStl, iAwayTO, iAwayBlk, iAwayPts As Short
        Dim Count, iPOTGID As Short

        Dim PlayerGame As clsPlayer
        Dim strMinutes As String
        Dim strPos As String
        Dim iTemp As Short

        ' The player of the game is read from the schedule entry and used as a PlayerList key;
        ' that player's stats under GameID must exist, since the labels below read them with no
        ' Nothing check.
        iPOTGID = ScheduleList(Day).Item(SelectedGameIndex).POTG

        ' The photo is loaded only when its file exists under the league photo folder; otherwise
        ' the picture box is cleared.
        If fileExists(League.GetPhotoPath & PlayerList.Item(iPOTGID).GetPhoto) = True Then
            imgPOTG.Image = Image.FromFile(League.GetPhotoPath & PlayerList.Item(iPOTGID).GetPhoto)
        Else
            imgPOTG.Image = Nothing
        End If

        labPOTGFirst.Text = PlayerList.Item(iPOTGID).GetFirstName
        labPOTGLast.Text = PlayerList.Item(iPOTGID).GetLastName

        ' Regular games look up the POTG team in TeamList; summer games use the stats' TeamID
        ' directly as the SummerTeamList index, which matches the schedule's summer ids minus 468
        ' used in ShowBox.
        If bolSummer = False Then
            labPOTGTeam.Text = TeamList.Item(PlayerList.Item(iPOTGID).clsGameStatsList.Item(GameID).TeamID).GetCityName & " " & TeamList.Item(PlayerList.Item(iPOTGID).clsGameStatsList.Item(GameID).TeamID).GetTeamName

            If fileExists(League.GetLogoPath & TeamList.Item(PlayerList.Item(iPOTGID).clsGameStatsList.Item(GameID).TeamID).GetLogoPath) = True Then
                imgPOTGTeam.Image = Image.FromFile(League.GetLogoPath & TeamList.Item(PlayerList.Item(iPOTGID).clsGameStatsList.Item(GameID).TeamID).GetLogoPath)
            Else
                imgPOTGTeam.Image = Nothing
            End If
        Else
            labPOTGTeam.Text = SummerTeamList.Item(PlayerList.Item(iPOTGID).clsGameStatsList.Item(GameID).TeamID).GetCityName & " " & SummerTeamList.Item(PlayerList.Item(iPOTGID).clsGameStatsList.Item(GameID).TeamID).GetTeamName

            If fileExists(League.GetLogoPath & SummerTeamList.Item(PlayerList.Item(iPOTGID).clsGameStatsList.Item(GameID).TeamID).GetLogoPath) = True Then
                imgPOTGTeam.Image = Image.FromFile(League.GetLogoPath & SummerTeamList.Item(PlayerList.Item(iPOTGID).clsGameStatsList.Item(GameID).TeamID).GetLogoPath)
            Else
                imgPOTGTeam.Image = Nothing
            End If
        End If

        ' Positions 1 to 5 map to a name; any other value leaves the label with the text it had
        ' before.
        If PlayerList.Item(iPOTGID).Position = 1 Then
            labPOTGPosition.Text = "Point Guard"
        ElseIf PlayerList.Item(iPOTGID).Position = 2 Then
            labPOTGPosition.Text = "Shooting Guard"
        ElseIf PlayerList.Item(iPOTGID).Position = 3 Then
            labPOTGPosition.Text = "Small Forward"
        ElseIf PlayerList.Item(iPOTGID).Position = 4 Then
            labPOTGPosition.Text = "Power Forward"
        ElseIf PlayerList.Item(iPOTGID).Position = 5 Then
            labPOTGPosition.Text = "Center"
        End If

        labPts1.Text = CStr(PlayerList.Item(iPOTGID).clsGameStatsList.Item(GameID).Points)
        labAst1.Text = CStr(PlayerList.Item(iPOTGID).clsGameStatsList.Item(GameID).Assists)
        ' Rebounds are the sum of defensive and offensive rebounds; no total rebound field is
        ' read.
        labReb1.Text = CStr(PlayerList.Item(iPOTGID).clsGameStatsList.Item(GameID).DRebs + PlayerList.Item(iPOTGID).clsGameStatsList.Item(GameID).ORebs)
        labBlk1.Text = CStr(PlayerList.Item(iPOTGID).clsGameStatsList.Item(GameID).Blocks)
        labStl1.Text = CStr(PlayerList.Item(iPOTGID).clsGameStatsList.Item(GameID).Steals)

        Count = 1

        ' The four loops below differ only in target table and team test: regular games compare
        ' the stats' TeamID with the schedule's Home or Visitor id, while summer games compare
        ' TeamID + 468, so summer team 44 matches a schedule id of 512.
        If bolSummer = False Then

            ' Every player in PlayerList is scanned; those with no stats under GameID are skipped
            ' by the Nothing test, so a team's rows are exactly the players whose entry for this
            ' game names that team.
            For j As Short = 1 To PlayerList.Count

                PlayerGame = PlayerList.Item(j)

                If PlayerGame.clsGameStatsList.Item(GameID) IsNot Nothing Then

                    If PlayerGame.clsGameStatsList.Item(GameID).TeamID = ScheduleList(Day).Item(SelectedGameIndex).Home Then

                        ' Zero minutes becomes "DNP", which also decides the bench sort key below.
                        If PlayerGame.clsGameStatsList.Item(GameID).Minutes = 0 Then
                            strMinutes = "DNP"
                        Else
                            strMinutes = CStr(PlayerGame.clsGameStatsList.Item(GameID).Minutes)
                        End If

                        strPos = ""

                        ' The posid value (iTemp) sets row order after the final sort: starting
                        ' positions 3, 4, 5, 2 and 1 get 1 to 5, so starters list forwards, then
                        ' center, then guards. Bench players who played get 10 with a blank Pos,
                        ' players who did not play get 100, and the totals row uses 20000 to stay
                        ' last.
                        If PlayerGame.clsGameStatsList.Item(GameID).StartingPosition = 1 Then
                            iTemp = 5 : strPos = "G"
                        ElseIf PlayerGame.clsGameStatsList.Item(GameID).StartingPosition = 2 Then
                            iTemp = 4 : strPos = "G"
                        ElseIf PlayerGame.clsGameStatsList.Item(GameID).StartingPosition = 3 Then
                            iTemp = 1 : strPos = "F"
                        ElseIf PlayerGame.clsGameStatsList.Item(GameID).StartingPosition = 4 Then
                            iTemp = 2 : strPos = "F"
                        ElseIf PlayerGame.clsGameStatsList.Item(GameID).StartingPosition = 5 Then
                            iTemp = 3 : strPos = "C"
                        ElseIf strMinutes <> "DNP" Then
                            iTemp = 10
                        Else
                            iTemp = 100
                        End If

                        'Num, Name, Pos, Min, FG, FGA, 3P, 3PA, FT, FTA, OR, DR, REB, A, PF, STL, TO, BK, PTS
                        dtHome.Rows.Add(PlayerList.Item(PlayerGame.clsGameStatsList.Item(GameID).PlayerID).JerseyNum, PlayerList.Item(PlayerGame.clsGameStatsList.Item(GameID).PlayerID).GetFirstName & " " & PlayerList.Item(PlayerGame.clsGameStatsList.Item(GameID).PlayerID).GetLastName, strPos, strMinutes, PlayerGame.clsGameStatsList.Item(GameID).FGM, PlayerGame.clsGameStatsList.Item(GameID).FGA, PlayerGame.clsGameStatsList.Item(GameID).FG3PM, PlayerGame.clsGameStatsList.Item(GameID).FG3PA, PlayerGame.clsGameStatsList.Item(GameID).FTM, PlayerGame.clsGameStatsList.Item(GameID).FTA, PlayerGame.clsGameStatsList.Item(GameID).ORebs, PlayerGame.clsGameStatsList.Item(GameID).DRebs, CShort(PlayerGame.clsGameStatsList.Item(GameID).ORebs + PlayerGame.clsGameStatsList.Item(GameID).DRebs), PlayerGame.clsGameStatsList.Item(GameID).Assists, PlayerGame.clsGameStatsList.Item(GameID).Fouls, PlayerGame.clsGameStatsList.Item(GameID).Steals, PlayerGame.clsGameStatsList.Item(GameID).Turnovers, PlayerGame.clsGameStatsList.Item(GameID).Blocks, PlayerGame.clsGameStatsList.Item(GameID).Points, PlayerGame.clsGameStatsList.Item(GameID).PlayerID, iTemp)

                        ' The row added just above reads jersey and name through the stats'
                        ' PlayerID, not the loop index, and stores that id in the hidden id column
                        ' for the double-click handlers. Each stat is also added to the team total
                        ' here, so the totals row equals the sum of the player rows; CShort throws
                        ' an OverflowException if a sum passes 32767.
                        iHomeFGM = CShort(iHomeFGM + PlayerGame.clsGameStatsList.Item(GameID).FGM)
                        iHomeFGA = CShort(iHomeFGA + PlayerGame.clsGameStatsList.Item(GameID).FGA)
                        iHome3PM = CShort(iHome3PM + PlayerGame.clsGameStatsList.Item(GameID).FG3PM)
                        iHome3PA = CShort(iHome3PA + PlayerGame.clsGameStatsList.Item(GameID).FG3PA)
                        iHomeFTM = CShort(iHomeFTM + PlayerGame.clsGameStatsList.Item(GameID).FTM)
                        iHomeFTA = CShort(iHomeFTA + PlayerGame.clsGameStatsList.Item(GameID).FTA)
                        iHomeOR = CShort(iHomeOR + PlayerGame.clsGameStatsList.Item(GameID).ORebs)
                        iHomeDR = CShort(iHomeDR + PlayerGame.clsGameStatsList.Item(GameID).DRebs)
                        iHomeAst = CShort(iHomeAst + PlayerGame.clsGameStatsList.Item(GameID).Assists)
                        iHomePF = CShort(iHomePF + PlayerGame.clsGameStatsList.Item(GameID).Fouls)
                        iHomeStl = CShort(iHomeStl + PlayerGame.clsGameStatsList.Item(GameID).Steals)
                        iHomeTO = CShort(iHomeTO + PlayerGame.clsGameStatsList.Item(GameID).Turnovers)
                        iHomeBlk = CShort(iHomeBlk + PlayerGame.clsGameStatsList.Item(GameID).Blocks)
                        iHomePts = CShort(iHomePts + PlayerGame.clsGameStatsList.Item(GameID).Points)
                        Count = CShort(Count + 1)
                    End If

                End If

                PlayerGame = Nothing
            Next

            ' The grid is made visible once its rows are in; the form itself stays hidden until
            ' ShowBox finishes.
            HomeStatsGrid.Visible = True
            Count = 1

            ' Same scan as above, now collecting the visitor's players into dtAway with a fresh
            ' Count.
            For j As Short = 1 To PlayerList.Count

                PlayerGame = PlayerList.Item(j)

                If PlayerGame.clsGameStatsList.Item(GameID) IsNot Nothing Then

                    If PlayerGame.clsGameStatsList.Item(GameID).TeamID = ScheduleList(Day).Item(SelectedGameIndex).Visitor Then

                        If PlayerGame.clsGameStatsList.Item(GameID).Minutes = 0 Then
                            strMinutes = "DNP"
                        Else
                            strMinutes = CStr(PlayerGame.clsGameStatsList.Item(GameID).Minutes)
                        End If

                        strPos = ""

                        If PlayerGame.clsGameStatsList.Item(GameID).StartingPosition = 1 Then
                            iTemp = 5 : strPos = "G"
                        ElseIf PlayerGame.clsGameStatsList.Item(GameID).StartingPosition = 2 Then
                            iTemp = 4 : strPos = "G"
                        ElseIf PlayerGame.clsGameStatsList.Item(GameID).StartingPosition = 3 Then
                            iTemp = 1 : strPos = "F"
                        ElseIf PlayerGame.clsGameStatsList.Item(GameID).StartingPosition = 4 Then
                            iTemp = 2 : strPos = "F"
                        ElseIf PlayerGame.clsGameStatsList.Item(GameID).StartingPosition = 5 Then
                            iTemp = 3 : strPos = "C"
                        ElseIf strMinutes <> "DNP" Then
                            iTemp = 10
                        Else
                            iTemp = 100
                        End If

                        'Num, Name, Pos, Min, FG, FGA, 3P, 3PA, FT, FTA, OR, DR, REB, A, PF, STL, TO, BK, PTS
                        dtAway.Rows.Add(PlayerList.Item(PlayerGame.clsGameStatsList.Item(GameID).PlayerID).JerseyNum, PlayerList.Item(PlayerGame.clsGameStatsList.Item(GameID).PlayerID).GetFirstName & " " & PlayerList.Item(PlayerGame.clsGameStatsList.Item(GameID).PlayerID).GetLastName, strPos, strMinutes, PlayerGame.clsGameStatsList.Item(GameID).FGM, PlayerGame.clsGameStatsList.Item(GameID).FGA, PlayerGame.clsGameStatsList.Item(GameID).FG3PM, PlayerGame.clsGameStatsList.Item(GameID).FG3PA, PlayerGame.clsGameStatsList.Item(GameID).FTM, PlayerGame.clsGameStatsList.Item(GameID).FTA, PlayerGame.clsGameStatsList.Item(GameID).ORebs, PlayerGame.clsGameStatsList.Item(GameID).DRebs, CShort(PlayerGame.clsGameStatsList.Item(GameID).ORebs + PlayerGame.clsGameStatsList.Item(GameID).DRebs), PlayerGame.clsGameStatsList.Item(GameID).Assists, PlayerGame.clsGameStatsList.Item(GameID).Fouls, PlayerGame.clsGameStatsList.Item(GameID).Steals, PlayerGame.clsGameStatsList.Item(GameID).Turnovers, PlayerGame.clsGameStatsList.Item(GameID).Blocks, PlayerGame.clsGameStatsList.Item(GameID).Points, PlayerGame.clsGameStatsList.Item(GameID).PlayerID, iTemp)

                        iAwayFGM = CShort(iAwayFGM + PlayerGame.clsGameStatsList.Item(GameID).FGM)
                        iAwayFGA = CShort(iAwayFGA + PlayerGame.clsGameStatsList.Item(GameID).FGA)
                        iAway3PM = CShort(iAway3PM + PlayerGame.clsGameStatsList.Item(GameID).FG3PM)
                        iAway3PA = CShort(iAway3PA + PlayerGame.clsGameStatsList.Item(GameID).FG3PA)
                        iAwayFTM = CShort(iAwayFTM + PlayerGame.clsGameStatsList.Item(GameID).FTM)
                        iAwayFTA = CShort(iAwayFTA + PlayerGame.clsGameStatsList.Item(GameID).FTA)
                        iAwayOR = CShort(iAwayOR + PlayerGame.clsGameStatsList.Item(GameID).ORebs)
                        iAwayDR = CShort(iAwayDR + PlayerGame.clsGameStatsList.Item(GameID).DRebs)
                        iAwayAst = CShort(iAwayAst + PlayerGame.clsGameStatsList.Item(GameID).Assists)
                        iAwayPF = CShort(iAwayPF + PlayerGame.clsGameStatsList.Item(GameID).Fouls)
                        iAwayStl = CShort(iAwayStl + PlayerGame.clsGameStatsList.Item(GameID).Steals)
                        iAwayTO = CShort(iAwayTO + PlayerGame.clsGameStatsList.Item(GameID).Turnovers)
                        iAwayBlk = CShort(iAwayBlk + PlayerGame.clsGameStatsList.Item(GameID).Blocks)
                        iAwayPts = CShort(iAwayPts + PlayerGame.clsGameStatsList.Item(GameID).Points)
                        Count = CShort(Count + 1)
                    End If

                End If

                PlayerGame = Nothing
            Next

            AwayStatsGrid.Visible = True

        Else

            ' Summer branch: the same four steps as the regular loops, with only the team match
            ' changed.
            For j As Short = 1 To PlayerList.Count

                PlayerGame = PlayerList.Item(j)

                If PlayerGame.clsGameStatsList.Item(GameID) IsNot Nothing Then

                    ' Summer stats keep the SummerTeamList index as TeamID, so 468 is added before
                    ' comparing it with the schedule's Home id.
                    If PlayerGame.clsGameStatsList.Item(GameID).TeamID + 468 = ScheduleList(Day).Item(SelectedGameIndex).Home Then

                        If PlayerGame.clsGameStatsList.Item(GameID).Minutes = 0 Then
                            strMinutes = "DNP"
                        Else
                            strMinutes = CStr(PlayerGame.clsGameStatsList.Item(GameID).Minutes)
                        End If

                        strPos = ""

                        If PlayerGame.clsGameStatsList.Item(GameID).StartingPosition = 1 Then
                            iTemp = 5 : strPos = "G"
                        ElseIf PlayerGame.clsGameStatsList.Item(GameID).StartingPosition = 2 Then
                            iTemp = 4 : strPos = "G"
                        ElseIf PlayerGame.clsGameStatsList.Item(GameID).StartingPosition = 3 Then
                            iTemp = 1 : strPos = "F"
                        ElseIf PlayerGame.clsGameStatsList.Item(GameID).StartingPosition = 4 Then
                            iTemp = 2 : strPos = "F"
                        ElseIf PlayerGame.clsGameStatsList.Item(GameID).StartingPosition = 5 Then
                            iTemp = 3 : strPos = "C"
                        ElseIf strMinutes <> "DNP" Then
                            iTemp = 10
                        Else
                            iTemp = 100
                        End If

                        'Num, Name, Pos, Min, FG, FGA, 3P, 3PA, FT, FTA, OR, DR, REB, A, PF, STL, TO, BK, PTS
                        dtHome.Rows.Add(PlayerList.Item(PlayerGame.clsGameStatsList.Item(GameID).PlayerID).JerseyNum, PlayerList.Item(PlayerGame.clsGameStatsList.Item(GameID).PlayerID).GetFirstName & " " & PlayerList.Item(PlayerGame.clsGameStatsList.Item(GameID).PlayerID).GetLastName, strPos, strMinutes, PlayerGame.clsGameStatsList.Item(GameID).FGM, PlayerGame.clsGameStatsList.Item(GameID).FGA, PlayerGame.clsGameStatsList.Item(GameID).FG3PM, PlayerGame.clsGameStatsList.Item(GameID).FG3PA, PlayerGame.clsGameStatsList.Item(GameID).FTM, PlayerGame.clsGameStatsList.Item(GameID).FTA, PlayerGame.clsGameStatsList.Item(GameID).ORebs, PlayerGame.clsGameStatsList.Item(GameID).DRebs, CShort(PlayerGame.clsGameStatsList.Item(GameID).ORebs + PlayerGame.clsGameStatsList.Item(GameID).DRebs), PlayerGame.clsGameStatsList.Item(GameID).Assists, PlayerGame.clsGameStatsList.Item(GameID).Fouls, PlayerGame.clsGameStatsList.Item(GameID).Steals, PlayerGame.clsGameStatsList.Item(GameID).Turnovers, PlayerGame.clsGameStatsList.Item(GameID).Blocks, PlayerGame.clsGameStatsList.Item(GameID).Points, PlayerGame.clsGameStatsList.Item(GameID).PlayerID, iTemp)

                        iHomeFGM = CShort(iHomeFGM + PlayerGame.clsGameStatsList.Item(GameID).FGM)
                        iHomeFGA = CShort(iHomeFGA + PlayerGame.clsGameStatsList.Item(GameID).FGA)
                        iHome3PM = CShort(iHome3PM + PlayerGame.clsGameStatsList.Item(GameID).FG3PM)
                        iHome3PA = CShort(iHome3PA + PlayerGame.clsGameStatsList.Item(GameID).FG3PA)
                        iHomeFTM = CShort(iHomeFTM + PlayerGame.clsGameStatsList.Item(GameID).FTM)
                        iHomeFTA = CShort(iHomeFTA + PlayerGame.clsGameStatsList.Item(GameID).FTA)
                        iHomeOR = CShort(iHomeOR + PlayerGame.clsGameStatsList.Item(GameID).ORebs)
                        iHomeDR = CShort(iHomeDR + PlayerGame.clsGameStatsList.Item(GameID).DRebs)
                        iHomeAst = CShort(iHomeAst + PlayerGame.clsGameStatsList.Item(GameID).Assists)
                        iHomePF = CShort(iHomePF + PlayerGame.clsGameStatsList.Item(GameID).Fouls)
                        iHomeStl = CShort(iHomeStl + PlayerGame.clsGameStatsList.Item(GameID).Steals)
                        iHomeTO = CShort(iHomeTO + PlayerGame.clsGameStatsList.Item(GameID).Turnovers)
                        iHomeBlk = CShort(iHomeBlk + PlayerGame.clsGameStatsList.Item(GameID).Blocks)
                        iHomePts = CShort(iHomePts + PlayerGame.clsGameStatsList.Item(GameID).Points)
                        Count = CShort(Count + 1)
                    End If

                End If

                PlayerGame = Nothing
            Next

            HomeStatsGrid.Visible = True
            Count = 1

            For j As Short = 1 To PlayerList.Count

                PlayerGame = PlayerList.Item(j)

                If PlayerGame.clsGameStatsList.Item(GameID) IsNot Nothing Then

                    ' The same + 468 match, this time against the schedule's Visitor id.
                    If PlayerGame.clsGameStatsList.Item(GameID).TeamID + 468 = ScheduleList(Day).Item(SelectedGameIndex).Visitor Then

                        If PlayerGame.clsGameStatsList.Item(GameID).Minutes = 0 Then
                            strMinutes = "DNP"
                        Else
                            strMinutes = CStr(PlayerGame.clsGameStatsList.Item(GameID).Minutes)
                        End If

                        strPos = ""

                        If PlayerGame.clsGameStatsList.Item(GameID).StartingPosition = 1 Then
                            iTemp = 5 : strPos = "G"
                        ElseIf PlayerGame.clsGameStatsList.Item(GameID).StartingPosition = 2 Then
                            iTemp = 4 : strPos = "G"
                        ElseIf PlayerGame.clsGameStatsList.Item(GameID).StartingPosition = 3 Then
                            iTemp = 1 : strPos = "F"
                        ElseIf PlayerGame.clsGameStatsList.Item(GameID).StartingPosition = 4 Then
                            iTemp = 2 : strPos = "F"
                        ElseIf PlayerGame.clsGameStatsList.Item(GameID).StartingPosition = 5 Then
                            iTemp = 3 : strPos = "C"
                        ElseIf strMinutes <> "DNP" Then
                            iTemp = 10
                        Else
                            iTemp = 100
                        End If

                        'Num, Name, Pos, Min, FG, FGA, 3P, 3PA, FT, FTA, OR, DR, REB, A, PF, STL, TO, BK, PTS
                        dtAway.Rows.Add(PlayerList.Item(PlayerGame.clsGameStatsList.Item(GameID).PlayerID).JerseyNum, PlayerList.Item(PlayerGame.clsGameStatsList.Item(GameID).PlayerID).GetFirstName & " " & PlayerList.Item(PlayerGame.clsGameStatsList.Item(GameID).PlayerID).GetLastName, strPos, strMinutes, PlayerGame.clsGameStatsList.Item(GameID).FGM, PlayerGame.clsGameStatsList.Item(GameID).FGA, PlayerGame.clsGameStatsList.Item(GameID).FG3PM, PlayerGame.clsGameStatsList.Item(GameID).FG3PA, PlayerGame.clsGameStatsList.Item(GameID).FTM, PlayerGame.clsGameStatsList.Item(GameID).FTA, PlayerGame.clsGameStatsList.Item(GameID).ORebs, PlayerGame.clsGameStatsList.Item(GameID).DRebs, CShort(PlayerGame.clsGameStatsList.Item(GameID).ORebs + PlayerGame.clsGameStatsList.Item(GameID).DRebs), PlayerGame.clsGameStatsList.Item(GameID).Assists, PlayerGame.clsGameStatsList.Item(GameID).Fouls, PlayerGame.clsGameStatsList.Item(GameID).Steals, PlayerGame.clsGameStatsList.Item(GameID).Turnovers, PlayerGame.clsGameStatsList.Item(GameID).Blocks, PlayerGame.clsGameStatsList.Item(GameID).Points, PlayerGame.clsGameStatsList.Item(GameID).PlayerID, iTemp)

                        iAwayFGM = CShort(iAwayFGM + PlayerGame.clsGameStatsList.Item(GameID).FGM)
                        iAwayFGA = CShort(iAwayFGA + PlayerGame.clsGameStatsList.Item(GameID).FGA)
                        iAway3PM = CShort(iAway3PM + PlayerGame.clsGameStatsList.Item(GameID).FG3PM)
                        iAway3PA = CShort(iAway3PA + PlayerGame.clsGameStatsList.Item(GameID).FG3PA)
                        iAwayFTM = CShort(iAwayFTM + PlayerGame.clsGameStatsList.Item(GameID).FTM)
                        iAwayFTA = CShort(iAwayFTA + PlayerGame.clsGameStatsList.Item(GameID).FTA)
                        iAwayOR = CShort(iAwayOR + PlayerGame.clsGameStatsList.Item(GameID).ORebs)
                        iAwayDR = CShort(iAwayDR + PlayerGame.clsGameStatsList.Item(GameID).DRebs)
                        iAwayAst = CShort(iAwayAst + PlayerGame.clsGameStatsList.Item(GameID).Assists)
                        iAwayPF = CShort(iAwayPF + PlayerGame.clsGameStatsList.Item(GameID).Fouls)
                        iAwayStl = CShort(iAwayStl + PlayerGame.clsGameStatsList.Item(GameID).Steals)
                        iAwayTO = CShort(iAwayTO + PlayerGame.clsGameStatsList.Item(GameID).Turnovers)
                        iAwayBlk = CShort(iAwayBlk + PlayerGame.clsGameStatsList.Item(GameID).Blocks)
                        iAwayPts = CShort(iAwayPts + PlayerGame.clsGameStatsList.Item(GameID).Points)
                        Count = CShort(Count + 1)
                    End If

                End If

                PlayerGame = Nothing
            Next

            AwayStatsGrid.Visible = True

        End If

        'Add the Totals

        'Num, Name, Pos, Min, FG, FGA, 3P, 3PA, FT, FTA, OR, DR, REB, A, PF, STL, TO, BK, PTS
        dtHome.Rows.Add(" ", "TOTALS", " ", " ", iHomeFGM, iHomeFGA, iHome3PM, iHome3PA, iHomeFTM, iHomeFTA, iHomeOR, iHomeDR, CShort(iHomeOR + iHomeDR), iHomeAst, iHomePF, iHomeStl, iHomeTO, iHomeBlk, iHomePts, 0, 20000)

        ' The totals row added just above has id 0 and posid 20000, so it sorts after every player
        ' and the double-click handlers ignore it. A shooting percentage shows "-" when there were
        ' no attempts, because 0 / 0 yields NaN; otherwise Format pads to two integer digits and
        ' one decimal, so 38 of 85 gives 44.7, 3 of 40 gives 07.5 and 5 of 5 gives 100.0.
        If iHomeFGA = 0 Then
            labHFG.Text = "-"
        Else
            labHFG.Text = Format(iHomeFGM / iHomeFGA * 100, "00.0")
        End If

        If iHome3PA = 0 Then
            labH3P.Text = "-"
        Else
            labH3P.Text = Format(iHome3PM / iHome3PA * 100, "00.0")
        End If

        If iHomeFTA = 0 Then
            labHFT.Text = "-"
        Else
            labHFT.Text = Format(iHomeFTM / iHomeFTA * 100, "00.0")
        End If

        'Num, Name, Pos, Min, FG, FGA, 3P, 3PA, FT, FTA, OR, DR, REB, A, PF, STL, TO, BK, PTS
        dtAway.Rows.Add(" ", "TOTALS", " ", " ", iAwayFGM, iAwayFGA, iAway3PM, iAway3PA, iAwayFTM, iAwayFTA, iAwayOR, iAwayDR, CShort(iAwayOR + iAwayDR), iAwayAst, iAwayPF, iAwayStl, iAwayTO, iAwayBlk, iAwayPts, 0, 20000)

        ' Visitor percentages follow the same rules as the home ones, including "-" for zero
        ' attempts.
        If iAwayFGA = 0 Then
            labVFG.Text = "-"
        Else
            labVFG.Text = Format(iAwayFGM / iAwayFGA * 100, "00.0")
        End If

        If iAway3PA = 0 Then
            labV3P.Text = "-"
        Else
            labV3P.Text = Format(iAway3PM / iAway3PA * 100, "00.0")
        End If

        If iAwayFTA = 0 Then
            labVFT.Text = "-"
        Else
            labVFT.Text = Format(iAwayFTM / iAwayFTA * 100, "00.0")
        End If

        '############################################################
        ' NOTE the table MUST be sorted by PTS before the posid
        '############################################################

        Me.HomeStatsGrid.Sort(Me.HomeStatsGrid.Columns.Item("PTS"), System.ComponentModel.ListSortDirection.Descending)
        Me.AwayStatsGrid.Sort(Me.AwayStatsGrid.Columns.Item("PTS"), System.ComponentModel.ListSortDirection.Descending)

        ' Assigning Sort replaces the sort the grid calls above put on each BindingSource, so the
        ' shown order is posid first, then points. For example, starters with posid 1 to 5 come
        ' first, then bench players with posid 10 from most to fewest points, then DNP players at
        ' 100, and the totals row at 20000 last.
        HomeGridSource.Sort = "posid ASC, PTS DESC"
        AwayGridSource.Sort = "posid ASC, PTS DESC"

        ' The last counted step of a showing, made after both grids are sorted.
        iIncrements += 1
        frmPopup.MoveBar()

    End Sub

    ''' <summary>
    ''' Handles only the close button; the form closes after the sound call returns.
    ''' </summary>
    Private Sub ButtonPress(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butClose.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        Me.Close()
    End Sub

    Private Sub AwayStatsGrid_CellDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles AwayStatsGrid.CellDoubleClick

        ' RowIndex is -1 for the column header row, which is ignored. Column 19 is the hidden id,
        ' and the totals row stores 0 there, so only player rows open a card.
        If e.RowIndex > -1 Then
            If AwayStatsGrid.Item(19, e.RowIndex).Value > 0 Then
                ' The id is passed through frmPlayerCard's txtPID text box, and the card is hidden
                ' before FormatCard and ShowCard(0, False) run in that order.
                frmPlayerCard.txtPID.Text = AwayStatsGrid.Item(19, e.RowIndex).Value
                frmPlayerCard.Visible = False
                frmPlayerCard.FormatCard()
                frmPlayerCard.ShowCard(0, False)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same steps as the away handler, reading the id from the home grid.
    ''' </summary>
    Private Sub HomeStatsGrid_CellDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles HomeStatsGrid.CellDoubleClick

        If e.RowIndex > -1 Then
            If HomeStatsGrid.Item(19, e.RowIndex).Value > 0 Then
                frmPlayerCard.txtPID.Text = HomeStatsGrid.Item(19, e.RowIndex).Value
                frmPlayerCard.Visible = False
                frmPlayerCard.FormatCard()
                frmPlayerCard.ShowCard(0, False)
            End If
        End If

    End Sub
End Class
