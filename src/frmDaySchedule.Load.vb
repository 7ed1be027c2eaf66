' Sets up the day-schedule window and lets the user step through the season calendar, open box
' scores and mark games to watch. Load collects the designer controls into control arrays by name,
' fills the date and league combo boxes, wires the 16 box score pictures and play checkboxes to
' shared handlers, then calls NullDisplay. NullDisplay sets curdate from League.GameDate, enables
' the buttons for that day and rebuilds the days-to-sim choices. The Next and Prev buttons then
' move curdate and redraw through DisplayDaysGames. The click handlers map a control back to its
' slot by name and rely on boxgame and curdate matching the day on screen.
Option Strict Off
Option Explicit On

Imports System.Windows.Forms

Partial Public Class frmDaySchedule
    Inherits System.Windows.Forms.Form

    Friend WithEvents labEastR16 As System.Windows.Forms.Label
    Friend WithEvents labEastR13 As System.Windows.Forms.Label
    Friend WithEvents labEastR30 As System.Windows.Forms.Label
    Friend WithEvents labEastR21 As System.Windows.Forms.Label
    Friend WithEvents labEastR15 As System.Windows.Forms.Label
    Friend WithEvents labEastR14 As System.Windows.Forms.Label
    Friend WithEvents labEastR20 As System.Windows.Forms.Label
    Friend WithEvents labEastR18 As System.Windows.Forms.Label
    Friend WithEvents labEastR11 As System.Windows.Forms.Label
    Friend WithEvents labChamp As System.Windows.Forms.Label
    Friend WithEvents labWestR4 As System.Windows.Forms.Label
    Friend WithEvents labWestR31 As System.Windows.Forms.Label
    Friend WithEvents labWestR30 As System.Windows.Forms.Label
    Friend WithEvents labWestR23 As System.Windows.Forms.Label
    Friend WithEvents labWestR22 As System.Windows.Forms.Label
    Friend WithEvents labWestR21 As System.Windows.Forms.Label
    Friend WithEvents labWestR20 As System.Windows.Forms.Label
    Friend WithEvents labWestR17 As System.Windows.Forms.Label
    Friend WithEvents labWestR12 As System.Windows.Forms.Label
    Friend WithEvents labWestR16 As System.Windows.Forms.Label
    Friend WithEvents labWestR13 As System.Windows.Forms.Label
    Friend WithEvents labWestR15 As System.Windows.Forms.Label
    Friend WithEvents labWestR14 As System.Windows.Forms.Label
    Friend WithEvents labWestR18 As System.Windows.Forms.Label
    Friend WithEvents labWestR11 As System.Windows.Forms.Label

    ''' <summary>
    ''' Day shown on screen, on the same 1 to 365 scale as the cmbPickDay values; NullDisplay resets
    ''' it to League.GameDate and the Next and Prev buttons move it by one.
    ''' </summary>
    Dim curdate As Short
    ''' <summary>
    ''' Copy of the day NullDisplay started from.
    ''' </summary>
    Dim seldate As Short
    ''' <summary>
    ''' checkplay_Process saves watch choices only while this equals 1.
    ''' </summary>
    Dim cur_day As Short
    ''' <summary>
    ''' Game number behind each box score slot; it is compared with GameNo in ScheduleList and
    ''' turned into the box score name, and the handlers reach slots 1 to 16.
    ''' </summary>
    Dim boxgame(16) As Short

    ''' <summary>
    ''' Backing lists for the three combo boxes, bound through DataSource.
    ''' </summary>
    Dim cmbLeagueItems As New ArrayList
    Dim cmbDateItems As New ArrayList
    Dim cmbDayItems As New ArrayList

    ''' <summary>
    ''' Filled in Load by control name prefix; the handlers and the handler wiring loop read the
    ''' picture and checkbox arrays at indexes 1 to 16.
    ''' </summary>
    Dim boxscorepic() As PictureBox
    Dim gamenum() As Label
    Dim checkplay() As CheckBox
    Dim labPPG() As Label
    Dim labRPG() As Label
    Dim labAPG() As Label
    Dim labBPG() As Label
    Dim labSPG() As Label
    Dim labShooterScore() As Label
    Dim labShooter() As Label
    Dim labDunkScore() As Label
    Dim labDunkPlayer() As Label
    Dim labEastR1() As Label
    Dim labEastR2() As Label
    Dim labEastR3() As Label
    Dim labWestR1() As Label
    Dim labWestR2() As Label
    Dim labWestR3() As Label

    ''' <summary>
    ''' Runs as the form opens; every control array must be filled before the AddHandler loop and
    ''' NullDisplay, which read them.
    ''' </summary>
    Private Sub frmDailySchedule_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        MdiParent = frmBackground
        ' The background is read from a file beside the executable; if the file is missing,
        ' Image.FromFile throws and the rest of Load does not run.
        BackgroundImage = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/dayschedule.res")


        ' Replaced by League.GameDate when NullDisplay runs at the end of Load.
        curdate = 0
        ' The two stop checkboxes are set to mirror the league flags.
        If League.StopOnEmail Then
            chkEmailStop.CheckState = CheckState.Checked
        Else
            chkEmailStop.CheckState = CheckState.Unchecked
        End If

        If League.StopOnInjury Then
            chkInjuryStop.CheckState = CheckState.Checked
        Else
            chkInjuryStop.CheckState = CheckState.Unchecked
        End If

        ' Centres the dunk and three-point panels on the parent background, then lifts them 107
        ' pixels; e.g. a background 1024 high and a panel 300 high give Top = 512 - 150 - 107 =
        ' 255.
        fraDunk.Left = CInt((frmBackground.Width / 2) - (fraDunk.Width / 2))
        fraDunk.Top = CInt((frmBackground.Height / 2) - (fraDunk.Height / 2) - (107))

        fraThree.Left = CInt((frmBackground.Width / 2) - (fraThree.Width / 2))
        fraThree.Top = CInt((frmBackground.Height / 2) - (fraThree.Height / 2) - (107))

        boxscorepic = ControlArrayUtils.getControlArray(Me, "imgBoxScore", "")
        gamenum = ControlArrayUtils.getControlArray(Me, "labGame", "")
        checkplay = ControlArrayUtils.getControlArray(Me, "chkPlay", "")

        labPPG = ControlArrayUtils.getControlArray(Me, "labPPG", "")
        labRPG = ControlArrayUtils.getControlArray(Me, "labRPG", "")
        labAPG = ControlArrayUtils.getControlArray(Me, "labAPG", "")
        labBPG = ControlArrayUtils.getControlArray(Me, "labBPG", "")
        labSPG = ControlArrayUtils.getControlArray(Me, "labSPG", "")

        ' These labels sit inside panels, so they are collected through the panel variant rather
        ' than from the form.
        labShooterScore = ControlArrayUtils.getControlArrayPanel(Me, fraThree, "labShooterScore", "")
        labShooter = ControlArrayUtils.getControlArrayPanel(Me, fraThree, "labShooter", "")

        labDunkScore = ControlArrayUtils.getControlArrayPanel(Me, fraDunk, "labDunkScore", "")
        labDunkPlayer = ControlArrayUtils.getControlArrayPanel(Me, fraDunk, "labDunkPlayer", "")

        labEastR1 = ControlArrayUtils.getControlArrayPanel(Me, fraPlayoffs, "labEastR1", "")
        labEastR2 = ControlArrayUtils.getControlArrayPanel(Me, fraPlayoffs, "labEastR2", "")
        labEastR3 = ControlArrayUtils.getControlArrayPanel(Me, fraPlayoffs, "labEastR3", "")
        labWestR1 = ControlArrayUtils.getControlArrayPanel(Me, fraPlayoffs, "labWestR1", "")
        labWestR2 = ControlArrayUtils.getControlArrayPanel(Me, fraPlayoffs, "labWestR2", "")
        labWestR3 = ControlArrayUtils.getControlArrayPanel(Me, fraPlayoffs, "labWestR3", "")

        DaysToSim = 0

        cmbDateItems.Clear()        'you can't put items in the combobox directly
        With cmbPickDay         'so use an arraylist container object
            ' Items.Clear is not allowed while a DataSource is bound, so the binding is dropped
            ' first.
            .DataSource = Nothing
            .Items.Clear()
        End With

        Dim arrDay As Integer
        ' One entry per day from 1 to 365, so day d sits at list index d - 1; NullDisplay relies
        ' on this when it selects curdate.
        For arrDay = 1 To 365 Step 1
            cmbDateItems.Add(New ValueDescriptionPair(arrDay, ConvertFullDate(CShort(arrDay))))
        Next arrDay

        ' DisplayMember and ValueMember name the ValueDescriptionPair properties, so the box shows
        ' the date text and SelectedValue returns the day number.
        With cmbPickDay
            .DisplayMember = "Description"
            .ValueMember = "Value"
            .DataSource = cmbDateItems
        End With

        cmbPickDay.Visible = True
        cmbDaysToSim.Visible = True

        g_iStartSim = 0

        Dim arrLoop As Integer

        For arrLoop = 1 To 16 Step 1            'assigns each box score pic the process procedure.
            AddHandler boxscorepic(arrLoop).Click, AddressOf boxscorepic_Process
            AddHandler checkplay(arrLoop).Click, AddressOf checkplay_Process
        Next arrLoop

        cmbLeagueItems.Clear()        'you can't put items in the combobox directly
        With cmbLeague         'so use an arraylist container object
            .DataSource = Nothing
            .Items.Clear()
        End With

        ' The first two entries are the two main leagues, values 1 and 2.
        For arrDay = 1 To 2 Step 1
            cmbLeagueItems.Add(New ValueDescriptionPair(arrDay, League.GetLeagueName(CShort(arrDay))))
        Next arrDay
        ' Conferences 3 to 11 and the value-21 Euro entry are added only when foreign leagues are
        ' not ignored, giving 12 entries instead of 2.
        If Not League.IgnoreForeign Then
            For arrDay = 3 To 11 Step 1
                cmbLeagueItems.Add(New ValueDescriptionPair(arrDay, League.GetConfName(CShort(arrDay))))
            Next arrDay
            cmbLeagueItems.Add(New ValueDescriptionPair(21, "Euro Competitions"))
        End If
        With cmbLeague
            .DisplayMember = "Description"
            .ValueMember = "Value"
            .DataSource = cmbLeagueItems
        End With
        ' The starting selection follows the loaded team number: up to 32 picks the first entry,
        ' 33 to 48 the second, and higher numbers use the Euro division minus 10; e.g. a division
        ' of 13 selects index 3, the fourth entry, which has value 4.
        If League.TeamLoaded <= 32 Then
            cmbLeague.SelectedIndex = 0
        ElseIf League.TeamLoaded <= 48 Then
            cmbLeague.SelectedIndex = 1
        Else
            cmbLeague.SelectedIndex = GetEuroDivision(League.TeamLoaded) - 10
        End If

        ' Must come after the date list is bound, since NullDisplay sets cmbPickDay.SelectedIndex.
        NullDisplay()

        ' Fixed position inside the MDI parent.
        Top = 133
        Left = 3
    End Sub

    ''' <summary>
    ''' Shared Click handler for the 16 box score pictures; on the Slam Dunk Contest day the same
    ''' pictures show the contest winners.
    ''' </summary>
    Private Sub boxscorepic_Process(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        Dim Index As Short
        ' Finds the slot by comparing control names, late-bound under Option Strict Off; if no
        ' name matches, Index stays 0.
        For arrLoop As Short = 1 To 16
            If boxscorepic(arrLoop).Name = eventSender.name Then Index = arrLoop
        Next

        ' The day counts as the contest day when the first game label reads the save name followed
        ' by " Slam Dunk Contest"; picture 1 then shows the dunk result and any other picture
        ' shows the three-point result.
        If gamenum(1).Text = League.GetSaveName(1) & " Slam Dunk Contest" Then
            If Index = 1 Then
                Show_DunkWinner()
            Else
                Show_ThreeWinner()
            End If
        Else
            Dim boxname As String
            boxname = CStr(boxgame(Index))
            frmPopup.Show()
            ' The popup's progress bar is reset, and DoEvents lets the popup paint before loading
            ' the box score blocks the UI thread.
            frmPopup.imgProgressBar.Width = 0
            frmPopup.imgProgressBar.Visible = True
            iProgress = 3
            iIncrements = 0
            frmPopup.labMessage.Text = "Loading Box Score"
            System.Windows.Forms.Application.DoEvents()
            ' Day 353 is passed to ShowBox as 352; every other day is passed unchanged.
            If curdate = 353 Then
                frmBoxScore.ShowBox(352, boxname)
            Else
                frmBoxScore.ShowBox(curdate, boxname)
            End If
            frmBoxScore.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Shared Click handler for the 16 play checkboxes; it copies the checkbox state into the
    ''' PlayWatch flag of the matching scheduled game.
    ''' </summary>
    Private Sub checkplay_Process(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim Index As Short
        For arrLoop As Short = 1 To 16
            If checkplay(arrLoop).Name = eventSender.name Then Index = arrLoop
        Next

        If cur_day = 1 Then
            Dim curgame As Short
            ' Walks the day's games from 1 to Count and updates every game whose GameNo equals the
            ' slot's game number; a day with no games runs no iterations.
            Dim endgame As Short = ScheduleList(curdate).Count
            For curgame = 1 To endgame
                If ScheduleList(curdate).Item(curgame).GameNo = boxgame(Index) Then
                    If checkplay(Index).CheckState = CheckState.Checked Then
                        ScheduleList(curdate).Item(curgame).PlayWatch = True
                    Else
                        ScheduleList(curdate).Item(curgame).PlayWatch = False
                    End If
                End If
            Next
        End If

    End Sub

    ''' <summary>
    ''' Moves forward one day, resets the navigation buttons, then redraws.
    ''' </summary>
    Private Sub butNext_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butNext.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        curdate = curdate + 1

        ' Day 1 blocks going back and day 352 blocks going forward; butPrev_Click and NullDisplay
        ' use the same check.
        If curdate = 1 Then
            butPrev.Enabled = False
            butNext.Enabled = True
        ElseIf curdate = 352 Then
            butNext.Enabled = False
            butPrev.Enabled = True
            ' The Play/Sim button is only switched off here; stepping back from 352 leaves it off
            ' until NullDisplay runs again.
            butPlaySimButton.Enabled = False
        Else
            butNext.Enabled = True
            butPrev.Enabled = True
        End If

        DisplayDaysGames()

    End Sub

    ''' <summary>
    ''' Moves back one day; it matches butNext_Click in everything but the direction.
    ''' </summary>
    Private Sub butPrev_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butPrev.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        curdate = curdate - 1

        If curdate = 1 Then
            butPrev.Enabled = False
            butNext.Enabled = True
        ElseIf curdate = 352 Then
            butNext.Enabled = False
            butPrev.Enabled = True
            butPlaySimButton.Enabled = False
        Else
            butNext.Enabled = True
            butPrev.Enabled = True
        End If

        DisplayDaysGames()

    End Sub

    ''' <summary>
    ''' Resets the view to the league's current day: it enables the buttons for that day and, when
    ''' no sim count is pending, rebuilds the sim choices.
    ''' </summary>
    Private Sub NullDisplay()
        curdate = League.GameDate
        seldate = curdate

        Dim searchvar As Short
        Dim tempvar As Short
        ' searchvar is GameDate mod 7 with 6 turned into -1, so 6 - searchvar counts the days to
        ' the next day whose remainder is 6: day 100 gives 2 and a week of 4 days (to 104), day
        ' 104 gives -1 and 7 days, and day 105 gives 0 and 6 days.
        tempvar = Int(League.GameDate / 7)
        searchvar = League.GameDate - (7 * tempvar)
        If searchvar = 6 Then searchvar = -1

        ' Play/Sim is enabled only on days 14 to 26 and 134 to 352.
        If League.GameDate < 14 Or (League.GameDate > 26 And League.GameDate < 134) Or _
            League.GameDate > 352 Then
            butPlaySimButton.Enabled = False
        Else
            butPlaySimButton.Enabled = True
        End If

        ' In a multiplayer league it is also switched off whenever UserLoaded is above 0.
        If League.IsMPLeague And UserLoaded > 0 Then
            butPlaySimButton.Enabled = False
        End If

        If curdate = 1 Then
            butPrev.Enabled = False
            butNext.Enabled = True
        ElseIf curdate = 352 Then
            butNext.Enabled = False
            butPrev.Enabled = True
        ElseIf curdate = 0 Then
            butNext.Enabled = False
            butPrev.Enabled = False
        Else
            butNext.Enabled = True
            butPrev.Enabled = True
        End If

        ' The sim choices are rebuilt only while DaysToSim is 0, which Load sets before the first
        ' call.
        If DaysToSim = 0 Then
            ' A new list each time: Mono's binding keeps the old list's position, past the end of a shorter list.
            cmbDayItems = New ArrayList        'you can't put items in the combobox directly
            With cmbDaysToSim         'so use an arraylist container object
                .DataSource = Nothing
                .Items.Clear()
                .Visible = True
            End With

            ' Through day 26, days up to 19 also offer a week that ends on day 20, and every day
            ' offers the rest of the summer league up to day 27; e.g. day 15 gives 5 and 12.
            If curdate <= 26 Then
                If curdate <= 19 Then
                    cmbDayItems.Add(New ValueDescriptionPair(1, "Sim Day"))
                    cmbDayItems.Add(New ValueDescriptionPair(20 - curdate, "Sim Week"))
                    ' Sim To Date carries the fixed value 1000 in every branch instead of a count
                    ' worked out from curdate.
                    cmbDayItems.Add(New ValueDescriptionPair(1000, "Sim To Date"))
                    cmbDayItems.Add(New ValueDescriptionPair(27 - curdate, "Sim Summer League"))
                Else
                    cmbDayItems.Add(New ValueDescriptionPair(1, "Sim Day"))
                    cmbDayItems.Add(New ValueDescriptionPair(1000, "Sim To Date"))
                    cmbDayItems.Add(New ValueDescriptionPair(27 - curdate, "Sim Summer League"))
                End If
            ElseIf League.TeamLoaded <= 32 Then
                If curdate < 242 Then
                    cmbDayItems.Add(New ValueDescriptionPair(1, "Sim Day"))
                    cmbDayItems.Add(New ValueDescriptionPair(6 - searchvar, "Sim Week"))
                    cmbDayItems.Add(New ValueDescriptionPair(1000, "Sim To Date"))
                    cmbDayItems.Add(New ValueDescriptionPair(242 - curdate, "Sim To All-Star"))
                    cmbDayItems.Add(New ValueDescriptionPair(304 - curdate, "Sim To Playoffs"))
                    cmbDayItems.Add(New ValueDescriptionPair(353 - curdate, "Sim Entire Season"))
                ElseIf curdate < 303 Then
                    cmbDayItems.Add(New ValueDescriptionPair(1, "Sim Day"))
                    cmbDayItems.Add(New ValueDescriptionPair(6 - searchvar, "Sim Week"))
                    cmbDayItems.Add(New ValueDescriptionPair(1000, "Sim To Date"))
                    cmbDayItems.Add(New ValueDescriptionPair(304 - curdate, "Sim To Playoffs"))
                    ' 352 - curdate + 1 equals the 353 - curdate used in the other branches.
                    cmbDayItems.Add(New ValueDescriptionPair(352 - curdate + 1, "Sim Entire Season"))
                ElseIf curdate < 349 Then
                    cmbDayItems.Add(New ValueDescriptionPair(1, "Sim Day"))
                    cmbDayItems.Add(New ValueDescriptionPair(6 - searchvar, "Sim Week"))
                    cmbDayItems.Add(New ValueDescriptionPair(1000, "Sim To Date"))
                    cmbDayItems.Add(New ValueDescriptionPair(353 - curdate, "Sim Entire Season"))
                Else
                    cmbDayItems.Add(New ValueDescriptionPair(1, "Sim Day"))
                    cmbDayItems.Add(New ValueDescriptionPair(1000, "Sim To Date"))
                    cmbDayItems.Add(New ValueDescriptionPair(353 - curdate, "Sim Entire Season"))
                End If
            ElseIf League.TeamLoaded <= 48 Then
                If curdate < 296 Then
                    cmbDayItems.Add(New ValueDescriptionPair(1, "Sim Day"))
                    cmbDayItems.Add(New ValueDescriptionPair(6 - searchvar, "Sim Week"))
                    cmbDayItems.Add(New ValueDescriptionPair(1000, "Sim To Date"))
                    cmbDayItems.Add(New ValueDescriptionPair(297 - curdate, "Sim To Playoffs"))
                    cmbDayItems.Add(New ValueDescriptionPair(353 - curdate, "Sim Entire Season"))
                ElseIf curdate < 349 Then
                    cmbDayItems.Add(New ValueDescriptionPair(1, "Sim Day"))
                    cmbDayItems.Add(New ValueDescriptionPair(6 - searchvar, "Sim Week"))
                    cmbDayItems.Add(New ValueDescriptionPair(1000, "Sim To Date"))
                    cmbDayItems.Add(New ValueDescriptionPair(353 - curdate, "Sim Entire Season"))
                Else
                    cmbDayItems.Add(New ValueDescriptionPair(1, "Sim Day"))
                    cmbDayItems.Add(New ValueDescriptionPair(1000, "Sim To Date"))
                    cmbDayItems.Add(New ValueDescriptionPair(353 - curdate, "Sim Entire Season"))
                End If
            ElseIf League.TeamLoaded <= 120 Then
                If curdate < 328 Then
                    cmbDayItems.Add(New ValueDescriptionPair(1, "Sim Day"))
                    cmbDayItems.Add(New ValueDescriptionPair(6 - searchvar, "Sim Week"))
                    cmbDayItems.Add(New ValueDescriptionPair(1000, "Sim To Date"))
                    cmbDayItems.Add(New ValueDescriptionPair(329 - curdate, "Sim To Playoffs"))
                    cmbDayItems.Add(New ValueDescriptionPair(353 - curdate, "Sim Entire Season"))
                ElseIf curdate < 349 Then
                    cmbDayItems.Add(New ValueDescriptionPair(1, "Sim Day"))
                    cmbDayItems.Add(New ValueDescriptionPair(6 - searchvar, "Sim Week"))
                    cmbDayItems.Add(New ValueDescriptionPair(1000, "Sim To Date"))
                    cmbDayItems.Add(New ValueDescriptionPair(353 - curdate, "Sim Entire Season"))
                Else
                    cmbDayItems.Add(New ValueDescriptionPair(1, "Sim Day"))
                    cmbDayItems.Add(New ValueDescriptionPair(1000, "Sim To Date"))
                    cmbDayItems.Add(New ValueDescriptionPair(353 - curdate, "Sim Entire Season"))
                End If
            End If

            ' An ArrayList raises no change notices, so the list is filled completely before it is
            ' bound.
            With cmbDaysToSim
                .DisplayMember = "Description"
                .ValueMember = "Value"
                .DataSource = cmbDayItems
            End With

            ' Defaults the choice to Sim Day, the first entry in every branch.
            cmbDaysToSim.SelectedIndex = 0
        End If
        ' Selects the date entry whose value equals curdate; e.g. day 100 is index 99, and day 0
        ' gives -1, which leaves the box with no selection.
        cmbPickDay.SelectedIndex = curdate - 1

    End Sub

End Class
