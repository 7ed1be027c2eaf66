' Builds the office screen when it loads and fills its weekly calendar. Form_Load gathers the
' designer's numbered controls into arrays and wires their click handlers. It binds the email,
' injury, award, transaction and ranking grids to empty tables and fills the league dropdowns
' before calling DisplayUser and FillForm. FillDayList binds the 365 days and calls SetupDay,
' which selects the current game date in cmbPickDay; that selection runs SelectDay, which derives
' the seven-day window, and then SetupWeek, which writes each day slot and the current matchup
' from ScheduleList. The week fields dco, BE0AA and dcq are shared state that these steps
' recompute in that order.
Partial Public Class frmOffice
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reset to 0 each time the form loads.
    ''' </summary>
    Private iEmailID As Short
    ''' <summary>
    ''' Week number of the shown window, computed as Int((day + 1) / 7) + 1.
    ''' </summary>
    Private dco As Short
    ''' <summary>
    ''' First day number of the shown seven-day window, 7 * (dco - 1) - 1; it is -1 for the first
    ''' week, so it can fall outside 1 to 365.
    ''' </summary>
    Private BE0AA As Short
    ''' <summary>
    ''' Day number, 1 to 365, that is currently chosen in cmbPickDay.
    ''' </summary>
    Private mintPickedDay As Short
    ''' <summary>
    ''' Copy of the game date, used only to decide whether the previous and next week buttons are
    ''' enabled.
    ''' </summary>
    Private dcp As Short
    ''' <summary>
    ''' Slots 1 to 7 hold the game's 1-based position in ScheduleList for that day, or 0 when the
    ''' slot has no game; slot 0 is unused.
    ''' </summary>
    Private dcq(7) As Short 'Stores mapping from DV-DL positions to position on schedule page
    ''' <summary>
    ''' League that was loaded when the form opened.
    ''' </summary>
    Private CF0A1 As Short
    Private TableEmails As DataTable = New DataTable 'Email table
    Private ddi As DataTable = New DataTable 'Injury table
    Private BG0AA As DataTable = New DataTable 'Award table
    Private TableTransactions As DataTable = New DataTable 'Transaction table
    Private TableRankings As DataTable = New DataTable 'Rankings table
    Private InjuryLeaguePairs As ArrayList = New ArrayList 'List of dropdown choices for combobox Injury
    Private AwardLeaguePairs As ArrayList = New ArrayList 'List of dropdown choices for combobox Awards
    Private TransactionLeaguePairs As ArrayList = New ArrayList 'List of dropdown choices for combobox Transactions
    Private RankingLeaguePairs As ArrayList = New ArrayList 'List of dropdown choices for combobox Rankings
    Private DayPairs As ArrayList = New ArrayList 'List of dropdown choices for combobox Day Selection
    ''' <summary>
    ''' Only indexes 1 to 3 are wired to ReplyToEmail.
    ''' </summary>
    Private butEmailAction() As Button 'Button for each button initially visible; used for handling the click event
    Private labRating() As Label 'Label for each critique rating initially visible
    Private BH0AA() As PictureBox 'Used to draw stars for each critique rating initially visible; must be global because of the paint event
    ''' <summary>
    ''' Headline labels from fraNews; indexes 1 to 21 route clicks to LoadNewsItem.
    ''' </summary>
    Private CH0A1() As Label
    ''' <summary>
    ''' Paired headline labels; indexes 1 to 21 route clicks to LoadNewsColumnItem.
    ''' </summary>
    Private ddt() As Label
    Private imgMag() As PictureBox 'Used to draw magazine logo
    Private labMagName() As Label 'Label for magazine name
    Private labMagDesc() As Label 'Label for magazine description
    ''' <summary>
    ''' Indexes 1 to 7 match the calendar day slots; SetupWeek shows a picture only for a game that
    ''' has already been played.
    ''' </summary>
    Private ddx() As PictureBox 'Used to draw game box scores in calendar
    Private labGame() As Label 'Label for game description
    Private labDay() As Label 'Label for Day of Month
    ''' <summary>
    ''' Response labels taken from fraPhone.
    ''' </summary>
    Private dea() As Label 'Label for phone call response
    ''' <summary>
    ''' Indexes 0 to 5 are wired to lstSelection_Click.
    ''' </summary>
    Private deb() As Button 'Button for responding to phone calls

    Private Sub Form_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Docks the form inside the background MDI window, so the Top and Left values set later
        ' are relative to that parent.
        Me.MdiParent = TORMETIX.frmBackground
        fraNewsDisplay.Left = 23
        fraNewsDisplay.Top = 79
        fraRankings.Left = 0
        fraRankings.Top = 79
        fraAwards.Left = 0
        fraAwards.Top = 79
        fraInjuries.Left = 0
        fraInjuries.Top = 79
        fraTransactions.Left = 0
        fraTransactions.Top = 79

        ' Each call gathers the numbered controls with a given name prefix inside one panel into
        ' an array; the handler loops below index these arrays directly, so controls must exist at
        ' those indexes.
        butEmailAction = ControlArrayUtils.getControlArrayPanel(Me, fraEmail, "butAction", "")
        labRating = ControlArrayUtils.getControlArrayPanel(Me, fraBasic, "labRating", "")
        BH0AA = ControlArrayUtils.getControlArrayPanel(Me, fraBasic, "imgRating", "")
        ddt = ControlArrayUtils.getControlArrayPanel(Me, fraNews, "labHeadlineD", "")
        CH0A1 = ControlArrayUtils.getControlArrayPanel(Me, fraNews, "labHeadlineL", "")
        imgMag = ControlArrayUtils.getControlArrayPanel(Me, fraMagazine, "imgMag", "")
        labMagName = ControlArrayUtils.getControlArrayPanel(Me, fraMagazine, "labMagName", "")
        labMagDesc = ControlArrayUtils.getControlArrayPanel(Me, fraMagazine, "labMagDesc", "")

        ddx = ControlArrayUtils.getControlArrayPanel(Me, fraCalendar, "imgBoxScore", "")
        labGame = ControlArrayUtils.getControlArrayPanel(Me, fraCalendar, "labGame", "")
        labDay = ControlArrayUtils.getControlArrayPanel(Me, fraCalendar, "labDay", "")
        dea = ControlArrayUtils.getControlArrayPanel(Me, fraPhone, "labResponse", "")
        deb = ControlArrayUtils.getControlArrayPanel(Me, fraPhone, "butResponse", "")

        For ii As Short = 1 To 3
            AddHandler butEmailAction(ii).Click, AddressOf ReplyToEmail
        Next

        For ii As Short = 0 To 5
            AddHandler deb(ii).Click, AddressOf lstSelection_Click
        Next

        For ii As Short = 1 To 5
            AddHandler imgMag(ii).Click, AddressOf Guide_Click
        Next

        For ii As Short = 1 To 7
            AddHandler ddx(ii).Click, AddressOf imgCalendarGame_Click
        Next

        ' Each of the 21 headline rows has two labels, and each label routes to a different
        ' handler.
        For ii As Short = 1 To 21
            AddHandler ddt(ii).Click, AddressOf LoadNewsColumnItem
            AddHandler CH0A1(ii).Click, AddressOf LoadNewsItem
        Next

        ' Centres the panel horizontally on the background form and raises it 107 pixels above
        ' vertical centre; for example, a 1024-wide background and a 600-wide panel give Left =
        ' 512 - 300 = 212.
        fraDates.Left = (frmBackground.Width / 2) - (fraDates.Width / 2)
        fraDates.Top = (frmBackground.Height / 2) - (fraDates.Height / 2) - 107

        fraEmail.Left = (frmBackground.Width / 2) - (fraEmail.Width / 2)
        fraEmail.Top = (frmBackground.Height / 2) - (fraEmail.Height / 2) - 107

        fraNews.Left = (frmBackground.Width / 2) - (fraNews.Width / 2)
        fraNews.Top = (frmBackground.Height / 2) - (fraNews.Height / 2) - 107

        fraPhilosophy.Left = (frmBackground.Width / 2) - (fraPhilosophy.Width / 2)
        fraPhilosophy.Top = (frmBackground.Height / 2) - (fraPhilosophy.Height / 2) - 107

        fraPhone.Left = 0
        fraPhone.Top = 0

        fraMagazine.Top = 0
        fraMagazine.Left = 0

        fraCalendar.Left = 0
        fraCalendar.Top = 0

        CF0A1 = TORMETIX.League.LeagueLoaded

        ' Runs before the grids and league dropdowns are built; it ends by selecting the current
        ' game date, which fills the calendar week.
        FillDayList()

        iEmailID = 0

        ' The columns are added without names, so the grid columns are addressed by position: four
        ' text columns with fixed widths and a hidden fifth Int16 column.
        TableEmails.Columns.Add("", GetType(System.String))
        TableEmails.Columns.Add("", GetType(System.String))
        TableEmails.Columns.Add("", GetType(System.String))
        TableEmails.Columns.Add("", GetType(System.String))
        TableEmails.Columns.Add("", GetType(System.Int16))
        EmailGridSource.DataSource = TableEmails
        EmailGrid.DataSource = EmailGridSource
        EmailGrid.Columns(0).Width = 75
        EmailGrid.Columns(1).Width = 410
        EmailGrid.Columns(2).Width = 325
        EmailGrid.Columns(3).Width = 30
        EmailGrid.Columns(4).Visible = False
        EmailGrid.Columns(4).Visible = False

        ' The injury, award, transaction and ranking tables all have the same shape: one 815-wide
        ' text column and one hidden Int16 column.
        ddi.Columns.Add("", GetType(System.String))
        ddi.Columns.Add("", GetType(System.Int16))
        InjuryGridSource.DataSource = ddi
        InjuryGrid.DataSource = InjuryGridSource
        InjuryGrid.Columns(0).Width = 815
        InjuryGrid.Columns(1).Visible = False
        InjuryGrid.Columns(1).Visible = False

        BG0AA.Columns.Add("", GetType(System.String))
        BG0AA.Columns.Add("", GetType(System.Int16))
        AwardGridSource.DataSource = BG0AA
        AwardsGrid.DataSource = AwardGridSource
        AwardsGrid.Columns(0).Width = 815
        AwardsGrid.Columns(1).Visible = False
        AwardsGrid.Columns(1).Visible = False

        TableTransactions.Columns.Add("", GetType(System.String))
        TableTransactions.Columns.Add("", GetType(System.Int16))
        TransactionsGridSource.DataSource = TableTransactions
        TransactionsGrid.DataSource = TransactionsGridSource
        TransactionsGrid.Columns(0).Width = 815
        TransactionsGrid.Columns(1).Visible = False
        TransactionsGrid.Columns(1).Visible = False

        TableRankings.Columns.Add("", GetType(System.String))
        TableRankings.Columns.Add("", GetType(System.Int16))
        RankingsGridSource.DataSource = TableRankings
        RankingsGrid.DataSource = RankingsGridSource
        RankingsGrid.Columns(0).Width = 815
        RankingsGrid.Columns(1).Visible = False
        RankingsGrid.Columns(1).Visible = False

        'Dropdowns to choose which league we want to do stuff on

        InjuryLeaguePairs.Clear()
        ' The DataSource is cleared before Items.Clear because a ComboBox does not allow its Items
        ' to be changed while it is data-bound.
        cmbInjuryLg.DataSource = Nothing
        cmbInjuryLg.Items.Clear()

        AwardLeaguePairs.Clear()
        cmbAwardsLg.DataSource = Nothing
        cmbAwardsLg.Items.Clear()

        TransactionLeaguePairs.Clear()
        cmbTransactionsLg.DataSource = Nothing
        cmbTransactionsLg.Items.Clear()

        RankingLeaguePairs.Clear()
        cmbRankingsLg.DataSource = Nothing
        cmbRankingsLg.Items.Clear()

        ' Values 1 and 2 get league names, and values 3 to 11 get conference names unless foreign
        ' leagues are ignored. Each value v sits at list index v - 1, and the SelectedIndex
        ' choices below rely on that.
        For ii As Short = 1 To 2
            InjuryLeaguePairs.Add(New ValueDescriptionPair(ii, League.GetLeagueName(ii)))
            AwardLeaguePairs.Add(New ValueDescriptionPair(ii, League.GetLeagueName(ii)))
            TransactionLeaguePairs.Add(New ValueDescriptionPair(ii, League.GetLeagueName(ii)))
            RankingLeaguePairs.Add(New ValueDescriptionPair(ii, League.GetLeagueName(ii)))
        Next
        If League.IgnoreForeign = False Then
            For ii As Short = 3 To 11
                InjuryLeaguePairs.Add(New ValueDescriptionPair(ii, League.GetConfName(ii)))
                AwardLeaguePairs.Add(New ValueDescriptionPair(ii, League.GetConfName(ii)))
                TransactionLeaguePairs.Add(New ValueDescriptionPair(ii, League.GetConfName(ii)))
                RankingLeaguePairs.Add(New ValueDescriptionPair(ii, League.GetConfName(ii)))
            Next
        End If
        With cmbInjuryLg
            .DisplayMember = "Description"
            .ValueMember = "Value"
            .DataSource = InjuryLeaguePairs
        End With

        With cmbAwardsLg
            .DisplayMember = "Description"
            .ValueMember = "Value"
            .DataSource = AwardLeaguePairs
        End With

        With cmbTransactionsLg
            .DisplayMember = "Description"
            .ValueMember = "Value"
            .DataSource = TransactionLeaguePairs
        End With

        With cmbRankingsLg
            .DisplayMember = "Description"
            .ValueMember = "Value"
            .DataSource = RankingLeaguePairs
        End With

        ' The starting entry depends on the loaded team ID: 1–32 selects the first league, 33–48
        ' the second, and higher IDs select their conference. For example, ConferenceID 5 gives
        ' index 4, whose value is 5. With no team loaded, index 0 is used.
        If TORMETIX.League.TeamLoaded > 0 Then
            If TORMETIX.League.TeamLoaded <= 32 Then
                cmbInjuryLg.SelectedIndex = 0
                cmbAwardsLg.SelectedIndex = 0
                cmbTransactionsLg.SelectedIndex = 0
                cmbRankingsLg.SelectedIndex = 0
            ElseIf TORMETIX.League.TeamLoaded <= 48 Then
                cmbInjuryLg.SelectedIndex = 1
                cmbAwardsLg.SelectedIndex = 1
                cmbTransactionsLg.SelectedIndex = 1
                cmbRankingsLg.SelectedIndex = 1
            Else
                cmbInjuryLg.SelectedIndex = TeamList.Item(League.TeamLoaded).ConferenceID - 1
                cmbAwardsLg.SelectedIndex = TeamList.Item(League.TeamLoaded).ConferenceID - 1
                cmbTransactionsLg.SelectedIndex = TeamList.Item(League.TeamLoaded).ConferenceID - 1
                cmbRankingsLg.SelectedIndex = TeamList.Item(League.TeamLoaded).ConferenceID - 1
            End If
        Else
            cmbInjuryLg.SelectedIndex = 0
            cmbAwardsLg.SelectedIndex = 0
            cmbTransactionsLg.SelectedIndex = 0
            cmbRankingsLg.SelectedIndex = 0
        End If

        ' DisplayUser and FillForm run only after the tables, grids and league selections exist.
        DisplayUser()
        FillForm()

        Me.Top = 133
        Me.Left = 3

        ' Shows the coach and GM profile labels and the five rating labels, which are indexed 1 to
        ' 5.
        imgCoachPhoto.Visible = True
        labCoachExp.Visible = True
        labCoachPlayoffs.Visible = True
        labCoachRecord.Visible = True
        labCoachTitles.Visible = True
        labGMPlayoffs.Visible = True
        labGMTitles.Visible = True
        labGMWinSeasons.Visible = True
        labName.Visible = True
        labJobTitle.Visible = True
        labAge.Visible = True

        For ii As Short = 1 To 5
            labRating(ii).Visible = True
        Next

        imgJobSecurity.Visible = True

    End Sub

    ''' <summary>
    ''' Resets the days-to-simulate count, rebinds both day dropdowns to 365 day entries and
    ''' finishes with SetupDay. Day d is stored at index d - 1, which SetupDay uses to select the
    ''' game date.
    ''' </summary>
    Private Sub FillDayList()
        'Sets up the day stuff

        DaysToSim = 0
        DayPairs.Clear()
        cmbPickDay.DataSource = Nothing
        cmbPickDay.Items.Clear()
        cmbNewsDay.DataSource = Nothing
        cmbNewsDay.Items.Clear()

        For ii As Integer = 1 To 365
            DayPairs.Add(New ValueDescriptionPair(ii, ConvertFullDate(ii)))
        Next

        With cmbPickDay
            .DisplayMember = "Description"
            .ValueMember = "Value"
            .DataSource = DayPairs
        End With

        ' cmbNewsDay is bound to the same DayPairs list as cmbPickDay. Under the form's shared
        ' binding context both dropdowns follow one list position, so changing the selection in
        ' one moves the other.
        With cmbNewsDay
            .DisplayMember = "Description"
            .ValueMember = "Value"
            .DataSource = DayPairs
        End With

        cmbPickDay.Visible = True

        SetupDay()

    End Sub

    ''' <summary>
    ''' Jumps the calendar to the league's current game date. Weeks are fixed seven-day windows that
    ''' start at 7k - 1. For GameDate 10, dco = Int(11 / 7) + 1 = 2 and BE0AA = 6, so days 6 to 12
    ''' are shown; GameDate 5 gives dco = 1 and BE0AA = -1.
    ''' </summary>
    Public Sub SetupDay()
        mintPickedDay = TORMETIX.League.GameDate
        dcp = mintPickedDay
        dco = Int((dcp + 1) / 7) + 1
        BE0AA = (7 * (dco - 1)) - 1

        butPrevWeek.Enabled = True
        butNextWeek.Enabled = True
        ' Days below 6 lie in the first window (-1 to 5), so there is no earlier week; days above
        ' 362 lie in the last window, which starts at 363.
        If dcp < 6 Then
            butPrevWeek.Enabled = False
        ElseIf dcp > 362 Then
            butNextWeek.Enabled = False
        End If
        frmTopBar.butPlaySim.Enabled = True
        Dim dayOfWeek As Short = TORMETIX.League.GameDate - (7 * dco)

        ' Setting SelectedIndex to the value it already has raises no SelectedIndexChanged, so
        ' SelectDay is called directly in that case. Otherwise the assignment raises the event,
        ' and its handler calls SelectDay.
        If cmbPickDay.SelectedIndex = mintPickedDay - 1 Then
            SelectDay()
        Else
            cmbPickDay.SelectedIndex = mintPickedDay - 1
        End If

    End Sub

    Private Sub cmbPickDay_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbPickDay.SelectedIndexChanged
        SelectDay()
    End Sub

    Private Sub SelectDay()
        ' SelectedValue is the day number of the chosen pair, so the week window follows the
        ' picked day rather than the game date.
        mintPickedDay = cmbPickDay.SelectedValue
        dco = Int((mintPickedDay + 1) / 7) + 1
        BE0AA = (7 * (dco - 1)) - 1
        SetupWeek()
    End Sub

    ''' <summary>
    ''' Fills the matchup area for the league's current game date and the seven day slots of the
    ''' window that starts at BE0AA. The user's team ID is 0 when no user is loaded or the user has
    ''' no team, and games are then matched against ID 0.
    ''' </summary>
    Private Sub SetupWeek()
        'Posts correct games for that week

        Dim dd As Short 'Used as counter for the day slots
        Dim jj As Short 'Used as counter
        Dim we As Short 'This is team ID

        If TORMETIX.UserLoaded = 0 Then
            we = 0
        ElseIf NonPlayerList.Item(TORMETIX.UserLoaded).TeamID > 0 Then
            we = NonPlayerList.Item(TORMETIX.UserLoaded).TeamID
        Else
            we = 0
        End If

        ' Disposing the previous logo releases the file that Image.FromFile keeps open before the
        ' picture is replaced or cleared.
        If imgAway.Image IsNot Nothing Then imgAway.Image.Dispose()
        If imgHome.Image IsNot Nothing Then imgHome.Image.Dispose()
        imgAway.Image = Nothing
        imgHome.Image = Nothing
        labAwayRec.Text = ""
        labHomeRec.Text = ""
        ' The matchup area uses the current game date, not the picked day, so browsing to other
        ' weeks leaves it unchanged.
        If TORMETIX.League.GameDate > 0 Then
            For jj = 1 To ScheduleList(TORMETIX.League.GameDate).Count
                If ScheduleList(TORMETIX.League.GameDate).Item(jj).Home = we Or ScheduleList(TORMETIX.League.GameDate).Item(jj).Visitor = we Then
                    If imgAway.Image IsNot Nothing Then imgAway.Image.Dispose()
                    If imgHome.Image IsNot Nothing Then imgHome.Image.Dispose()
                    If fileExists(TORMETIX.League.GetLogoPath & TeamList.Item(ScheduleList(TORMETIX.League.GameDate).Item(jj).Visitor).GetLogoPath) Then
                        imgAway.Image = Image.FromFile(TORMETIX.League.GetLogoPath & TeamList.Item(ScheduleList(TORMETIX.League.GameDate).Item(jj).Visitor).GetLogoPath)
                    Else
                        imgAway.Image = Nothing
                    End If
                    If fileExists(TORMETIX.League.GetLogoPath & TeamList.Item(ScheduleList(TORMETIX.League.GameDate).Item(jj).Home).GetLogoPath) Then
                        imgHome.Image = Image.FromFile(TORMETIX.League.GetLogoPath & TeamList.Item(ScheduleList(TORMETIX.League.GameDate).Item(jj).Home).GetLogoPath)
                    Else
                        imgHome.Image = Nothing
                    End If

                    ' Records show (0-0) before day 134, playoff wins and losses from day 306 on,
                    ' and the regular-season record in between.
                    If TORMETIX.League.GameDate < 134 Then
                        labAwayRec.Text = "(0-0)"
                        labHomeRec.Text = "(0-0)"
                    ElseIf TORMETIX.League.GameDate >= 306 Then
                        labAwayRec.Text = TeamList.Item(ScheduleList(TORMETIX.League.GameDate).Item(jj).Visitor).PlayoffWins & " - " & TeamList.Item(ScheduleList(TORMETIX.League.GameDate).Item(jj).Visitor).PlayoffLosses
                        labHomeRec.Text = TeamList.Item(ScheduleList(TORMETIX.League.GameDate).Item(jj).Home).PlayoffWins & " - " & TeamList.Item(ScheduleList(TORMETIX.League.GameDate).Item(jj).Home).PlayoffLosses
                    Else
                        labAwayRec.Text = TeamList.Item(ScheduleList(TORMETIX.League.GameDate).Item(jj).Visitor).Wins & " - " & TeamList.Item(ScheduleList(TORMETIX.League.GameDate).Item(jj).Visitor).Losses
                        labHomeRec.Text = TeamList.Item(ScheduleList(TORMETIX.League.GameDate).Item(jj).Home).Wins & " - " & TeamList.Item(ScheduleList(TORMETIX.League.GameDate).Item(jj).Home).Losses
                    End If
                ElseIf (TORMETIX.League.GameDate = 243) And (TORMETIX.League.LeagueLoaded = 1) Then
                    imgAway.Image = Image.FromFile(TORMETIX.League.GetLogoPath & "rookielogo.gif")
                    imgHome.Image = Image.FromFile(TORMETIX.League.GetLogoPath & "sophlogo.gif")
                    labAwayRec.Text = ""
                    labHomeRec.Text = ""
                ElseIf (TORMETIX.League.GameDate = 244) And (TORMETIX.League.LeagueLoaded = 1) Then
                    ' An odd season ID puts the conf2 logo on the visitor side; an even one puts
                    ' conf1 there.
                    If TORMETIX.League.SeasonID Mod 2 = 1 Then
                        imgAway.Image = Image.FromFile(TORMETIX.League.GetLogoPath & "conf2logo.gif")
                        imgHome.Image = Image.FromFile(TORMETIX.League.GetLogoPath & "conf1logo.gif")
                    Else
                        imgAway.Image = Image.FromFile(TORMETIX.League.GetLogoPath & "conf1logo.gif")
                        imgHome.Image = Image.FromFile(TORMETIX.League.GetLogoPath & "conf2logo.gif")
                    End If
                    labAwayRec.Text = ""
                    labHomeRec.Text = ""
                End If
            Next jj
        End If

        ' Slot dd runs from 1 to 7 while ii walks the window's seven day numbers. Days outside 1
        ' to 365 stay blank, such as days -1 and 0 of the first window.
        dd = 1
        For ii As Short = BE0AA To BE0AA + 6
            ' The slot is reset so that a day without a matching game maps to 0.
            dcq(dd) = 0
            If ii > 0 And ii <= 365 Then
                labDay(dd).Text = ConvertShortDate(ii)
            Else
                labDay(dd).Text = ""
            End If
            labGame(dd).Text = ""
            ddx(dd).Visible = False
            If ii > 0 And ii <= 365 Then
                For jj = 1 To ScheduleList(ii).Count
                    With ScheduleList(ii).Item(jj)
                        If .Home = we Or .Visitor = we Then 'What happens if we have a game?
                            ' If several games on one day match, the last one's position is kept.
                            dcq(dd) = jj
                            ' Games before the current game date have been played, so they show
                            ' the result and a clickable box-score picture; later games show only
                            ' the opponent.
                            If TORMETIX.League.GameDate > ii Then
                                If .Home = we Then
                                    labGame(dd).Text = "vs. " & TeamList.Item(.Visitor).GetCityName
                                    ' Scores are always written winner first. A home loss 3-5
                                    ' shows "L (5-3)", and an away win 5-3 shows "W (5-3)". Equal
                                    ' scores fall to the else branch, which counts as a loss at
                                    ' home and a win away.
                                    If .HomeScore > .VisitorScore Then
                                        labGame(dd).Text = labGame(dd).Text & " W (" & .HomeScore & "-" & .VisitorScore & ")"
                                    Else
                                        labGame(dd).Text = labGame(dd).Text & " L (" & .VisitorScore & "-" & .HomeScore & ")"
                                    End If
                                Else
                                    labGame(dd).Text = "@ " & TeamList.Item(.Home).GetCityName
                                    If .HomeScore > .VisitorScore Then
                                        labGame(dd).Text = labGame(dd).Text & " L (" & .HomeScore & "-" & .VisitorScore & ")"
                                    Else
                                        labGame(dd).Text = labGame(dd).Text & " W (" & .VisitorScore & "-" & .HomeScore & ")"
                                    End If
                                End If
                                ddx(dd).Visible = True
                            Else
                                If .Home = we Then
                                    labGame(dd).Text = "vs. " & TeamList.Item(.Visitor).GetCityName
                                Else
                                    labGame(dd).Text = "@ " & TeamList.Item(.Home).GetCityName
                                End If
                                ddx(dd).Visible = False
                            End If
                        ElseIf ii = 242 And TORMETIX.League.LeagueLoaded = 1 Then
                            ddx(dd).Visible = False
                            labGame(dd).Text = "ASW Contests"
                        ElseIf ii = 243 And TORMETIX.League.LeagueLoaded = 1 And TORMETIX.League.NumTeams >= 20 Then
                            ' The event's game position is stored for the slot, so the slot maps
                            ' to that game the same way it does for a regular game.
                            dcq(dd) = jj
                            If TORMETIX.League.GameDate > ii Then
                                ddx(dd).Visible = True
                            Else
                                ddx(dd).Visible = False
                            End If
                            labGame(dd).Text = TORMETIX.League.GetSaveName(1) & " Rookie/Soph Game"
                        ElseIf ii = 244 And TORMETIX.League.LeagueLoaded = 1 Then
                            dcq(dd) = jj
                            If TORMETIX.League.GameDate > ii Then
                                ddx(dd).Visible = True
                            Else
                                ddx(dd).Visible = False
                            End If
                            labGame(dd).Text = TORMETIX.League.GetSaveName(1) & " All Star Game"
                        End If
                    End With
                Next
            Else
                labDay(dd).Text = ""
            End If
            dd = dd + 1
        Next
    End Sub


End Class
