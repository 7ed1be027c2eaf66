' Drives the news section of the office screen. Headlines for a chosen day are read from the
' MediaNews table of the working save and paged into two label columns. Side tabs fill injury and
' award tables from the in-memory team, player, injury and award lists. Changing the day in
' cmbNewsDay or toggling chkOtherLg resets both paging windows to the first page before
' DisplayDateNews redraws, while the paging buttons move one window and redraw. The week buttons
' recompute mintFirstDay, which imgCalendarGame_Click adds to the clicked slot to find the day
' whose box score it opens.
Option Strict Off
Option Explicit On
Imports DAO
Partial Public Class frmOffice
    Inherits System.Windows.Forms.Form

    Private currentlink As String
    ''' <summary>
    ''' Reads and writes dco; the week buttons derive it from mintPresDay.
    ''' </summary>
    Private Property mintPresWeek As Short
        Get
            Return dco
        End Get
        Set(ByVal value As Short)
            dco = value
        End Set
    End Property
    ''' <summary>
    ''' Reads and writes BE0AA; imgCalendarGame_Click adds the clicked slot number, minus one, to it
    ''' to get a schedule day.
    ''' </summary>
    Private Property mintFirstDay As Short
        Get
            Return BE0AA
        End Get
        Set(ByVal value As Short)
            BE0AA = value
        End Set
    End Property
    Private Property mintPresDay As Short
        Get
            Return dcp
        End Get
        Set(ByVal value As Short)
            dcp = value
        End Set
    End Property
    ''' <summary>
    ''' Returns the array held in dcq; imgCalendarGame_Click indexes it by slot 1 to 7 to pick that
    ''' day's game entry.
    ''' </summary>
    Private ReadOnly Property schday As Short()
        Get
            Return dcq
        End Get
    End Property
    ''' <summary>
    ''' Holds the day last shown by DisplayDateNews; the previous and next day buttons step the
    ''' combo index from it.
    ''' </summary>
    Private Property NewsCurrentDay As Short
        Get
            Return dcr
        End Get
        Set(ByVal value As Short)
            dcr = value
        End Set
    End Property
    Private ReadOnly Property CurrentLg As Short
        Get
            Return CF0A1
        End Get
    End Property
    'For the dynamic news
    Private NewsStartPoint As Short
    ''' <summary>
    ''' Each column shows the qualifying stories numbered NewsStartPoint to NewsEndPoint, with the D
    ''' fields serving the second column. NewsSetLeft is the page number, starting at 1, from which
    ''' the paging buttons rebuild the window.
    ''' </summary>
    Private NewsEndPoint As Short
    Private NewsStartPointD As Short
    Private NewsEndPointD As Short
    Private NewsSetLeft As Short
    Private NewsSetLeftD As Short
    ''' <summary>
    ''' Rows added to this table carry a text and a number: player rows carry the player key, while
    ''' headings, spacers and messages carry 10000.
    ''' </summary>
    Private ReadOnly Property TableInjuries As DataTable
        Get
            Return ddi
        End Get
    End Property
    Private ReadOnly Property TableAwards As DataTable
        Get
            Return BG0AA
        End Get
    End Property
    ''' <summary>
    ''' Both label arrays are used at indices 1 to 21, one label per headline.
    ''' </summary>
    Private ReadOnly Property labNews As System.Windows.Forms.Label()
        Get
            Return CH0A1
        End Get
    End Property
    Private ReadOnly Property labNewsD As System.Windows.Forms.Label()
        Get
            Return ddt
        End Get
    End Property
    Private ReadOnly Property imgCalendarGame As System.Windows.Forms.PictureBox()
        Get
            Return ddx
        End Get
    End Property

    ''' <summary>
    ''' Opens the box score of the game shown in the clicked calendar slot, after raising a progress
    ''' popup.
    ''' </summary>
    Private Sub imgCalendarGame_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim Index As Short
        Dim i As Short

        ' Matches the sender by control name to get its slot, 1 to 7. If no name matches, Index
        ' stays 0 and the lookup below uses day mintFirstDay - 1 and schday(0).
        For i = 1 To 7
            If imgCalendarGame(i).Name = eventSender.name Then
                Index = i
            End If
        Next i

        With My.Forms.frmPopup
            .Show()
            .imgProgressBar.Width = 0
            .imgProgressBar.Visible = True
            iProgress = 3
            iIncrements = 0
            .labMessage.Text = "Loading Box Score"
            ' Lets the popup paint before the box score loading work starts.
            System.Windows.Forms.Application.DoEvents()
        End With

        ' For mintFirstDay 13 and slot 3 the day is 15, and the game number comes from that day's
        ' schedule entry selected by schday(3).
        My.Forms.frmBoxScore.ShowBox(mintFirstDay + Index - 1, CStr(ScheduleList(mintFirstDay + Index - 1).Item(schday(Index)).GameNo))
        My.Forms.frmBoxScore.Show()
    End Sub

    ''' <summary>
    ''' A new day starts both columns on their first page; the redraw reads the day from the combo.
    ''' </summary>
    Private Sub cmbNewsDay_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbNewsDay.SelectedIndexChanged
        'For the dynamic news
        NewsStartPoint = 0
        NewsEndPoint = 20
        NewsStartPointD = 0
        NewsEndPointD = 20
        NewsSetLeft = 1
        NewsSetLeftD = 1
        DisplayDateNews()
    End Sub

    Private Sub butLastDay_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butLastDay.Click
        butLastDay.Visible = False
        PSDoevents()
        butLastDay.Visible = True
        ' With day d at combo index d - 1 (CarouselLabels selects GameDate - 1 for today), index d
        ' - 2 picks the previous day. The index change fires cmbNewsDay_SelectedIndexChanged,
        ' which resets paging and redraws. DisplayDateNews disables this button on day 1, so the
        ' index cannot go below 0.
        cmbNewsDay.SelectedIndex = NewsCurrentDay - 2
    End Sub

    Private Sub butNextDay_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butNextDay.Click
        butNextDay.Visible = False
        PSDoevents()
        butNextDay.Visible = True
        ' Index d selects day d + 1; the button is disabled once the shown day reaches
        ' League.GameDate.
        cmbNewsDay.SelectedIndex = NewsCurrentDay
    End Sub

    Private Sub butLastL_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butLastL.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        butLastL.Visible = False
        PSDoevents()
        butLastL.Visible = True
        ' Page n covers stories n * 21 - 21 to n * 21 - 1, so page 2 gives 21 to 41 and page 1
        ' gives 0 to 20. The button is hidden on page 1, so the page never drops below 1.
        NewsSetLeft = NewsSetLeft - 1
        NewsEndPoint = (NewsSetLeft * 21) - 1
        NewsStartPoint = NewsEndPoint - 20
        DisplayDateNews()
    End Sub

    Private Sub butLastD_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butLastD.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        butLastD.Visible = False
        PSDoevents()
        butLastD.Visible = True
        ' Uses the same window arithmetic as butLastL_Click, applied to the second column only.
        NewsSetLeftD = NewsSetLeftD - 1
        NewsEndPointD = (NewsSetLeftD * 21) - 1
        NewsStartPointD = NewsEndPointD - 20
        DisplayDateNews()
    End Sub

    Private Sub butNextL_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butNextL.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        butNextL.Visible = False
        PSDoevents()
        butNextL.Visible = True
        ' No upper page limit is kept; a page past the last story leaves the labels blank after
        ' the redraw.
        NewsSetLeft = NewsSetLeft + 1
        NewsEndPoint = (NewsSetLeft * 21) - 1
        NewsStartPoint = NewsEndPoint - 20
        DisplayDateNews()
    End Sub

    Private Sub butNextD_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butNextD.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        butNextD.Visible = False
        PSDoevents()
        butNextD.Visible = True
        ' Advances only the second column's window, with the same arithmetic as butNextL_Click.
        NewsSetLeftD = NewsSetLeftD + 1
        NewsEndPointD = (NewsSetLeftD * 21) - 1
        NewsStartPointD = NewsEndPointD - 20
        DisplayDateNews()
    End Sub

    ''' <summary>
    ''' Rebuilds both headline columns for the day selected in cmbNewsDay using the current paging
    ''' windows, and sets which day and page buttons are usable.
    ''' </summary>
    Private Sub DisplayDateNews()

        ' SelectedValue is converted to Short implicitly, which Option Strict Off allows.
        NewsCurrentDay = cmbNewsDay.SelectedValue

        If NewsCurrentDay = 1 Then
            butLastDay.Enabled = False
        Else
            butLastDay.Enabled = True
        End If

        'The Next Day button can not allow for you to look past today's date.
        If NewsCurrentDay >= League.GameDate Then
            butNextDay.Enabled = False
        Else
            butNextDay.Enabled = True
        End If

        ' The previous page controls appear only past page 1; the next page controls are not
        ' touched here.
        If NewsSetLeftD = 1 Then
            butLastD.Visible = False
            imgLastD.Visible = False
        Else
            butLastD.Visible = True
            imgLastD.Visible = True
        End If

        If NewsSetLeft = 1 Then
            butLastL.Visible = False
            imgLastL.Visible = False
        Else
            butLastL.Visible = True
            imgLastL.Visible = True
        End If

        Dim NewsCounter, NewsCounterE, L, Q, W As Short
        Dim MainDBs As Database
        Dim MainRSs As Recordset
        Dim sqlstmt() As String
        Dim i As Short

        ' All 21 labels of both columns are blanked first, so a short page or an empty day leaves
        ' no stale titles.
        For i = 1 To 21
            labNews(i).Text = ""
        Next i
        For i = 1 To 21
            labNewsD(i).Text = ""
        Next i

        ' W is the division for the second column, and L and Q are the league numbers used when
        ' chkOtherLg is checked. League 1 gives L 2 and Q 3, league 2 gives L 1 and Q 3, and
        ' league 3 gives L 1 and Q 2 with W taken from GetEuroDivision. For any other LeagueLoaded
        ' value all three stay 0.
        If League.LeagueLoaded < 3 Then
            If League.TeamLoaded > 0 Then
                W = TeamList.Item(League.TeamLoaded).DivisionID
            Else
                W = 1
            End If

            If League.LeagueLoaded = 1 Then
                L = 2
                Q = 3
            Else
                L = 1
                Q = 3
            End If
        Else
            If League.LeagueLoaded = 3 Then
                W = GetEuroDivision(League.TeamLoaded)
                L = 1
                Q = 2
            End If
        End If


        ' When unchecked, the first column holds the loaded league's stories and the second holds
        ' the loaded team's division stories. When checked, the columns hold leagues L and Q.
        If chkOtherLg.CheckState = System.Windows.Forms.CheckState.Unchecked Then

            NewsCounter = 0
            NewsCounterE = 0

            ' The working save is opened in exclusive, read-only mode, and it is closed and
            ' released at the end of this branch.
            MainDBs = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\" & "working" & ".pbb", True, True)

            'First putting in all the league news
            sqlstmt = New String((4)) {}
            ' The query is joined from these parts and returns rows highest StoryValue first, so
            ' page 1 holds the top stories.
            sqlstmt(0) = "SELECT * FROM MediaNews WHERE Day = "
            sqlstmt(1) = CStr(NewsCurrentDay)
            sqlstmt(2) = " AND League = "
            sqlstmt(3) = CStr(League.LeagueLoaded)
            sqlstmt(4) = " ORDER BY StoryValue Desc"

            MainRSs = MainDBs.OpenRecordset(Join(sqlstmt, ""))

            Do Until MainRSs.EOF
                ' Only stories with a non-negative StoryValue are numbered. The counter starts at
                ' 1, so page 1 (window 0 to 20) fills labels 1 to 20, and later pages such as 21
                ' to 41 fill all 21. NewsCounterE places each title in the next free label.
                If MainRSs.Fields("StoryValue").Value >= 0 Then
                    NewsCounter = NewsCounter + 1
                    If NewsCounter >= NewsStartPoint And NewsCounter <= NewsEndPoint Then
                        NewsCounterE = NewsCounterE + 1
                        labNews(NewsCounterE).Text = CStr(MainRSs.Fields("Title").Value)
                    End If
                End If
                MainRSs.MoveNext()
            Loop
            MainRSs.Close()
            ' Releasing the COM recordset right after Close frees it now rather than at garbage
            ' collection.
            System.Runtime.InteropServices.Marshal.ReleaseComObject(MainRSs)

            NewsCounter = 0
            NewsCounterE = 0

            ' The division column is filled only when a team is loaded, and unlike the league
            ' column it numbers every story regardless of StoryValue.
            If League.TeamLoaded > 0 Then
                'Then putting in all the division news

                sqlstmt = New String((6)) {}
                sqlstmt(0) = "SELECT * FROM MediaNews WHERE Day = "
                sqlstmt(1) = CStr(NewsCurrentDay)
                sqlstmt(2) = " AND League = "
                sqlstmt(3) = CStr(League.LeagueLoaded)
                sqlstmt(4) = " AND Division = "
                sqlstmt(5) = CStr(W)
                sqlstmt(6) = " ORDER BY StoryValue Desc"

                MainRSs = MainDBs.OpenRecordset(Join(sqlstmt, ""))

                Do Until MainRSs.EOF
                    NewsCounter = NewsCounter + 1
                    If NewsCounter >= NewsStartPointD And NewsCounter <= NewsEndPointD Then
                        NewsCounterE = NewsCounterE + 1
                        labNewsD(NewsCounterE).Text = CStr(MainRSs.Fields("Title").Value)
                    End If
                    MainRSs.MoveNext()
                Loop
                MainRSs.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(MainRSs)
            End If

            MainDBs.Close()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(MainDBs)
        Else
            ' Follows the same flow as the unchecked branch, but league L feeds the first column
            ' and league Q the second.
            NewsCounter = 0
            NewsCounterE = 0

            MainDBs = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\" & "working" & ".pbb", True, True)

            'First putting in all the league news
            sqlstmt = New String((4)) {}
            sqlstmt(0) = "SELECT * FROM MediaNews WHERE Day = "
            sqlstmt(1) = CStr(NewsCurrentDay)
            sqlstmt(2) = " AND League = "
            sqlstmt(3) = CStr(L)
            sqlstmt(4) = " ORDER BY StoryValue Desc"

            MainRSs = MainDBs.OpenRecordset(Join(sqlstmt, ""))

            Do Until MainRSs.EOF
                If MainRSs.Fields("StoryValue").Value >= 0 Then
                    NewsCounter = NewsCounter + 1
                    If NewsCounter >= NewsStartPoint And NewsCounter <= NewsEndPoint Then
                        NewsCounterE = NewsCounterE + 1
                        labNews(NewsCounterE).Text = CStr(MainRSs.Fields("Title").Value)
                    End If
                End If
                MainRSs.MoveNext()
            Loop
            MainRSs.Close()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(MainRSs)

            NewsCounter = 0
            NewsCounterE = 0

            ' The second column is again skipped when no team is loaded, and it numbers every
            ' story without the StoryValue check.
            If League.TeamLoaded > 0 Then
                'Then putting in all the news of the other league

                sqlstmt = New String((4)) {}
                sqlstmt(0) = "SELECT * FROM MediaNews WHERE Day = "
                sqlstmt(1) = CStr(NewsCurrentDay)
                sqlstmt(2) = " AND League = "
                sqlstmt(3) = CStr(Q)
                sqlstmt(4) = " ORDER BY StoryValue Desc"

                MainRSs = MainDBs.OpenRecordset(Join(sqlstmt, ""))

                Do Until MainRSs.EOF
                    NewsCounter = NewsCounter + 1
                    If NewsCounter >= NewsStartPointD And NewsCounter <= NewsEndPointD Then
                        NewsCounterE = NewsCounterE + 1
                        labNewsD(NewsCounterE).Text = CStr(MainRSs.Fields("Title").Value)
                    End If
                    MainRSs.MoveNext()
                Loop
                MainRSs.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(MainRSs)
            End If

            MainDBs.Close()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(MainDBs)
        End If

    End Sub

    ''' <summary>
    ''' Switching between own and other league news restarts both columns on page 1.
    ''' </summary>
    Private Sub chkOtherLg_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkOtherLg.CheckedChanged
        'For the dynamic news
        NewsStartPoint = 0
        NewsEndPoint = 20
        NewsStartPointD = 0
        NewsEndPointD = 20
        NewsSetLeft = 1
        NewsSetLeftD = 1
        DisplayDateNews()
    End Sub

    ''' <summary>
    ''' Each tab handler hides its own off image, shows the other four and hides all four detail
    ''' frames. The news tab stops there, while the other tabs call a routine that fills their
    ''' content; DisplayAwards and DisplayInjuries make their frame visible at the end.
    ''' </summary>
    Private Sub imgNewsTabOff_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imgNewsTabOff.Click
        imgNewsTabOff.Visible = False
        imgAwardsTabOff.Visible = True
        imgInjuriesTabOff.Visible = True
        imgTransactionsTabOff.Visible = True
        imgRankingsTabOff.Visible = True
        fraInjuries.Visible = False
        fraAwards.Visible = False
        fraTransactions.Visible = False
        fraRankings.Visible = False
    End Sub

    Private Sub imgAwardsTabOff_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imgAwardsTabOff.Click
        imgNewsTabOff.Visible = True
        imgAwardsTabOff.Visible = False
        imgInjuriesTabOff.Visible = True
        imgTransactionsTabOff.Visible = True
        imgRankingsTabOff.Visible = True
        fraInjuries.Visible = False
        fraAwards.Visible = False
        fraTransactions.Visible = False
        fraRankings.Visible = False
        DisplayAwards()
    End Sub

    Private Sub imgInjuriesTabOff_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imgInjuriesTabOff.Click
        imgNewsTabOff.Visible = True
        imgAwardsTabOff.Visible = True
        imgInjuriesTabOff.Visible = False
        imgTransactionsTabOff.Visible = True
        imgRankingsTabOff.Visible = True
        fraInjuries.Visible = False
        fraAwards.Visible = False
        fraTransactions.Visible = False
        fraRankings.Visible = False
        DisplayInjuries()
    End Sub

    Private Sub imgTransactionsTabOff_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imgTransactionsTabOff.Click
        imgNewsTabOff.Visible = True
        imgAwardsTabOff.Visible = True
        imgInjuriesTabOff.Visible = True
        imgTransactionsTabOff.Visible = False
        imgRankingsTabOff.Visible = True
        fraInjuries.Visible = False
        fraAwards.Visible = False
        fraTransactions.Visible = False
        fraRankings.Visible = False
        GetTransactions()
    End Sub

    Private Sub imgRankingsTabOff_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imgRankingsTabOff.Click
        imgNewsTabOff.Visible = True
        imgAwardsTabOff.Visible = True
        imgInjuriesTabOff.Visible = True
        imgTransactionsTabOff.Visible = True
        imgRankingsTabOff.Visible = False
        fraInjuries.Visible = False
        fraAwards.Visible = False
        fraTransactions.Visible = False
        fraRankings.Visible = False
        CPUPowerRankings()
    End Sub

    ''' <summary>
    ''' Closing clears the transaction table and calls CheckEmail before clearing currentlink and
    ''' hiding the six office frames.
    ''' </summary>
    Private Sub butCloseNewsFra_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butCloseNewsFra.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        EmptyTransaction() 'Empty transaction structure
        CheckEmail() 'Rewrite Email percent
        currentlink = ""
        fraEmail.Visible = False
        fraPhone.Visible = False
        fraCalendar.Visible = False
        fraMagazine.Visible = False
        fraNews.Visible = False
        fraDates.Visible = False
    End Sub


    Private Sub EmptyTransaction()
        TableTransactions.Clear()
    End Sub

    Private Sub butNextWeek_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butNextWeek.Click
        ' Steps one week and rederives the week and first day. mintPresDay 13 gives week Int(14 /
        ' 7) + 1 = 3 and first day 7 * 2 - 1 = 13, while mintPresDay 5 gives week 1 and first day
        ' -1.
        mintPresDay = mintPresDay + 7
        mintPresWeek = Int((mintPresDay + 1) / 7) + 1
        mintFirstDay = 7 * (mintPresWeek - 1) - 1
        SetupWeek()
        butPrevWeek.Visible = True
        butNextWeek.Visible = True
        ' Both buttons are shown again, then previous is hidden when the first day is below 6 and
        ' next when it is above 362; the two cases exclude each other.
        If mintFirstDay < 6 Then
            butPrevWeek.Visible = False
        ElseIf mintFirstDay > 362 Then
            butNextWeek.Visible = False
        End If
    End Sub

    Private Sub butPrevWeek_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butPrevWeek.Click
        ' Uses the same derivation as butNextWeek_Click, one week back.
        mintPresDay = mintPresDay - 7
        mintPresWeek = Int((mintPresDay + 1) / 7) + 1
        mintFirstDay = 7 * (mintPresWeek - 1) - 1
        SetupWeek()
        butPrevWeek.Visible = True
        butNextWeek.Visible = True
        If mintFirstDay < 6 Then
            butPrevWeek.Visible = False
        ElseIf mintFirstDay > 362 Then
            butNextWeek.Visible = False
        End If
    End Sub


    ''' <summary>
    ''' Selecting today's index fires SelectedIndexChanged when the index changes, which runs
    ''' DisplayDateNews; the first three league headlines are then copied to labNews1 to labNews3.
    ''' If today was already selected, no event fires and the copies take the labels as they stand.
    ''' </summary>
    Private Sub CarouselLabels()
        cmbNewsDay.SelectedIndex = League.GameDate - 1
        labNews1.Text = labNews(1).Text
        labNews2.Text = labNews(2).Text
        labNews3.Text = labNews(3).Text
    End Sub

    Public Sub ShowNews()

        CarouselLabels()

        ' Setting the same index again raises no change event, so the news is not rebuilt a second
        ' time.
        cmbNewsDay.SelectedIndex = League.GameDate - 1

        ' Only the news frame is shown, with the news tab in its selected state and every detail
        ' frame hidden.
        fraEmail.Visible = False
        fraPhone.Visible = False
        fraCalendar.Visible = False
        fraMagazine.Visible = False
        fraNews.Visible = True
        fraDates.Visible = False

        imgNewsTabOff.Visible = False
        imgAwardsTabOff.Visible = True
        imgInjuriesTabOff.Visible = True
        imgTransactionsTabOff.Visible = True
        imgRankingsTabOff.Visible = True

        fraInjuries.Visible = False
        fraAwards.Visible = False
        fraTransactions.Visible = False
        fraRankings.Visible = False

    End Sub

    ''' <summary>
    ''' Lists the injured and suspended players of every team in the current league or conference
    ''' into TableInjuries, with teams sorted by full name, then shows fraInjuries.
    ''' </summary>
    Private Sub DisplayInjuries()

        Dim b, q, r, TeamID1, TeamID2 As Short
        Dim TeamList1() As String
        ' Slots 1 to 72 are used, so the team range can hold at most 72 teams.
        ReDim TeamList1(72)
        Dim TeamList2() As Short
        ReDim TeamList2(72)
        Dim rssrc As InjuredPlayer
        Dim blnShowInjuries As Boolean
        Dim curteam As String
        Dim a As Short

        TableInjuries.Clear()

        ' League 1 spans team IDs 1 to League.NumTeams, and league 2 spans 33 to 48.
        If CurrentLg = 1 Then
            TeamID1 = 1 'West edge
            TeamID2 = League.NumTeams  'East edge
        ElseIf CurrentLg = 2 Then
            TeamID1 = 33 'West edge
            TeamID2 = 48 'East edge
        Else
            ' Conference leagues get eight team IDs: CurrentLg 3 gives 49 to 56, so q
            ' is 8.
            TeamID1 = 41 + (CurrentLg - 2) * 8
            TeamID2 = 48 + (CurrentLg - 2) * 8
        End If

        ' q is the team count, for example 16 for league 2.
        q = (TeamID2 - TeamID1) + 1

        ' TeamList1 holds "City Team" names and TeamList2 the matching IDs in the same slot.
        For r = TeamID1 To TeamID2
            TeamList1(r - TeamID1 + 1) = TeamList.Item((r)).GetCityName() & " " & TeamList.Item((r)).GetTeamName()
            TeamList2(r - TeamID1 + 1) = TeamList.Item((r)).TeamID
        Next r

        ' Bubble sort by name: q passes of q - 1 neighbour comparisons, swapping each ID with its
        ' name so the pairs stay aligned.
        For b = 1 To q
            For r = 1 To (q - 1)
                If TeamList1(r) > TeamList1(r + 1) Then
                    curteam = TeamList1(r)
                    TeamList1(r) = TeamList1(r + 1)
                    TeamList1(r + 1) = curteam
                    a = TeamList2(r)
                    TeamList2(r) = TeamList2(r + 1)
                    TeamList2(r + 1) = a
                End If
            Next r
        Next b

        ' Leagues 1 and 2 use the league name in the heading; higher values use the conference
        ' name.
        If CurrentLg <= 2 Then
            TableInjuries.Rows.Add(League.GetLeagueName(CurrentLg) & " - Injury Report", 10000)
        Else
            TableInjuries.Rows.Add(League.GetConfName(CurrentLg) & " - Injury Report", 10000)
        End If
        TableInjuries.Rows.Add(" ", 10000)

        For b = 1 To q
            TableInjuries.Rows.Add(" ", 10000)
            TableInjuries.Rows.Add(TeamList.Item((TeamList2(b))).GetCityName() & " " & TeamList.Item((TeamList2(b))).GetTeamName() & " Injury Report", 10000)
            TableInjuries.Rows.Add("-----------------------------------------------------------", 10000)

            blnShowInjuries = False

            ' A player is listed when InjuryID is 1 to 55. Values below 55 are injuries named from
            ' InjuryList, 55 is a suspension, and 0 or 56 and up are left out.
            For r = 1 To TeamList.Item((TeamList2(b))).NumPlayers
                If PlayerList.Item((TeamList.Item((TeamList2(b))).GetCurrentPlayers(r))).InjuryID > 0 And PlayerList.Item((TeamList.Item((TeamList2(b))).GetCurrentPlayers(r))).InjuryID < 56 Then
                    blnShowInjuries = True
                    ' Position codes 1 to 5 become PG, SG, SF, PF and C; any other code gives an
                    ' empty label.
                    If PlayerList.Item((TeamList.Item((TeamList2(b))).GetCurrentPlayers(r))).Position = 1 Then
                        rssrc.PositionName = "PG"
                    ElseIf PlayerList.Item((TeamList.Item((TeamList2(b))).GetCurrentPlayers(r))).Position = 2 Then
                        rssrc.PositionName = "SG"
                    ElseIf PlayerList.Item((TeamList.Item((TeamList2(b))).GetCurrentPlayers(r))).Position = 3 Then
                        rssrc.PositionName = "SF"
                    ElseIf PlayerList.Item((TeamList.Item((TeamList2(b))).GetCurrentPlayers(r))).Position = 4 Then
                        rssrc.PositionName = "PF"
                    ElseIf PlayerList.Item((TeamList.Item((TeamList2(b))).GetCurrentPlayers(r))).Position = 5 Then
                        rssrc.PositionName = "C"
                    Else
                        rssrc.PositionName = ""
                    End If
                    ' rssrc is reused across players, and every field is set again before each
                    ' row.
                    rssrc.PlayerName = PlayerList.Item((TeamList.Item((TeamList2(b))).GetCurrentPlayers(r))).GetFirstName() & " " & PlayerList.Item((TeamList.Item((TeamList2(b))).GetCurrentPlayers(r))).GetLastName()
                    rssrc.TimeInjured = PlayerList.Item((TeamList.Item((TeamList2(b))).GetCurrentPlayers(r))).TimeInjured
                    rssrc.InjuryName = InjuryList.Item((PlayerList.Item((TeamList.Item((TeamList2(b))).GetCurrentPlayers(r))).InjuryID)).GetInjuryName()

                    If PlayerList.Item((TeamList.Item((TeamList2(b))).GetCurrentPlayers(r))).InjuryID < 55 Then

                        ' Player rows carry the key returned by GetCurrentPlayers instead of
                        ' 10000.
                        TableInjuries.Rows.Add(rssrc.PositionName & " " & rssrc.PlayerName & " is injured with " & rssrc.InjuryName & " and could miss up to " & CStr(rssrc.TimeInjured) & " days", TeamList.Item((TeamList2(b))).GetCurrentPlayers(r))
                    ElseIf PlayerList.Item((TeamList.Item((TeamList2(b))).GetCurrentPlayers(r))).InjuryID = 55 Then
                        TableInjuries.Rows.Add(rssrc.PositionName & " " & rssrc.PlayerName & " is suspended for " & CStr(rssrc.TimeInjured) & " days", TeamList.Item((TeamList2(b))).GetCurrentPlayers(r))
                    End If
                End If
            Next r

            ' A team with no listed players gets a single message row.
            If blnShowInjuries = False Then
                TableInjuries.Rows.Add("No injuries reported", 10000)
            End If
        Next b

        fraInjuries.Visible = True
    End Sub

    ''' <summary>
    ''' Fills TableAwards with three sections, Player of the Month, Player of the Week and Rookie of
    ''' the Month, each listing the matching awards, then shows fraAwards.
    ''' </summary>
    Private Sub DisplayAwards()

        Dim j As Short
        Dim strLeadCat As String

        TableAwards.Clear()

        ' The award text is matched exactly, so strLeadCat must equal the stored award name. It is
        ' built from the save name for leagues 1 and 2 and from the conference name otherwise.
        If CurrentLg <= 2 Then
            TableAwards.Rows.Add(League.GetSaveName(CurrentLg) & " Player Of The Month Award Winners", 10000)
            strLeadCat = League.GetSaveName(CurrentLg) & " Player of the Month"
        Else
            TableAwards.Rows.Add(League.GetConfName(CurrentLg) & " Player Of The Month Award Winners", 10000)
            strLeadCat = League.GetConfName(CurrentLg) & " Player of the Month"
        End If

        ' Walking from AwardList.Count down to 1 lists the highest indices first. Each winner gets
        ' a spacer, a "Week Ended" line from ConvertDate, a rule and a row carrying the PlayerID.
        For j = AwardList.Count To 1 Step -1
            If AwardList.Item((j)).GetAward() = strLeadCat Then
                TableAwards.Rows.Add(" ", 10000)
                TableAwards.Rows.Add("Week Ended " & ConvertDate(AwardList.Item((j)).Week), 10000)
                TableAwards.Rows.Add("-----------------------------------------------------------", 10000)
                TableAwards.Rows.Add(AwardList.Item((j)).GetPlayerName() & " - " & AwardList.Item((j)).GetTeamName(), AwardList.Item((j)).PlayerID)
            End If
        Next j

        ' Each later section heading is added directly after the previous section's last row, with
        ' no spacer.
        If CurrentLg <= 2 Then
            TableAwards.Rows.Add(League.GetSaveName(CurrentLg) & " Player Of The Week Award Winners", 10000)
            strLeadCat = League.GetSaveName(CurrentLg) & " Player of the Week"
        Else
            TableAwards.Rows.Add(League.GetConfName(CurrentLg) & " Player Of The Week Award Winners", 10000)
            strLeadCat = League.GetConfName(CurrentLg) & " Player of the Week"
        End If

        ' Uses the same reverse walk and row layout as the monthly section.
        For j = AwardList.Count To 1 Step -1
            If AwardList.Item((j)).GetAward() = strLeadCat Then
                TableAwards.Rows.Add(" ", 10000)
                TableAwards.Rows.Add("Week Ended " & ConvertDate(AwardList.Item((j)).Week), 10000)
                TableAwards.Rows.Add("-----------------------------------------------------------", 10000)
                TableAwards.Rows.Add(AwardList.Item((j)).GetPlayerName() & " - " & AwardList.Item((j)).GetTeamName(), AwardList.Item((j)).PlayerID)
            End If
        Next j

        If CurrentLg <= 2 Then
            TableAwards.Rows.Add(League.GetSaveName(CurrentLg) & " Rookie Of The Month Award Winners", 10000)
            strLeadCat = League.GetSaveName(CurrentLg) & " Rookie of the Month"
        Else
            TableAwards.Rows.Add(League.GetConfName(CurrentLg) & " Rookie Of The Month Award Winners", 10000)
            strLeadCat = League.GetConfName(CurrentLg) & " Rookie of the Month"
        End If

        ' Uses the same reverse walk again, matching the rookie award name.
        For j = AwardList.Count To 1 Step -1
            If AwardList.Item((j)).GetAward() = strLeadCat Then
                TableAwards.Rows.Add(" ", 10000)
                TableAwards.Rows.Add("Week Ended " & ConvertDate(AwardList.Item((j)).Week), 10000)
                TableAwards.Rows.Add("-----------------------------------------------------------", 10000)
                TableAwards.Rows.Add(AwardList.Item((j)).GetPlayerName() & " - " & AwardList.Item((j)).GetTeamName(), AwardList.Item((j)).PlayerID)
            End If
        Next j

        fraAwards.Visible = True

    End Sub

End Class
