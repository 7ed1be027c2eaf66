' Fills the day-schedule form for one chosen day and one chosen league, and drives the sim from
' it. The combo box handlers set LeagueIsSelected, SelectedDay or DaysToSim and then call
' DisplayDaysGames. DisplayDaysGames first collects the day's matching game numbers into
' GameNumber slots 1 to 16, then walks the same ScheduleList day again to fill the check box,
' label and picture for each slot. The play button calls PlaySimDay in a loop while DaysToSim
' stays above zero and TimeToStop is False, and the stop button zeroes DaysToSim. The wrapper
' properties give readable names to fields and arrays such as curdate, seldate, cur_day and
' boxgame, which all the handlers share.
Option Strict Off
Option Explicit On
Partial Public Class frmDaySchedule
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Day whose games are shown. It reads and writes curdate, so a change here changes what every
    ''' later DisplayDaysGames call shows.
    ''' </summary>
    Private Property SelectedDay() As Short
        Get
            Return curdate
        End Get
        Set(ByVal Value As Short)
            curdate = Value
        End Set
    End Property
    ''' <summary>
    ''' Read-only view of seldate. DisplayDaysGames compares SelectedDay with it and only lets the
    ''' play controls show when the two match.
    ''' </summary>
    Private ReadOnly Property CurrentDay() As Short
        Get
            Return seldate
        End Get
    End Property
    ''' <summary>
    ''' Reads and writes cur_day. DisplayDaysGames sets it to 0 while it clears the play check boxes
    ''' and back to 1 afterwards.
    ''' </summary>
    Private Property DoNotStopSim() As Short
        Get
            Return cur_day
        End Get
        Set(ByVal Value As Short)
            cur_day = Value
        End Set
    End Property
    ''' <summary>
    ''' Returns the boxgame array itself, so writes through GameNumber(i) land in boxgame.
    ''' DisplayDaysGames uses slots 1 to 16.
    ''' </summary>
    Private ReadOnly Property GameNumber() As Short()
        Get
            Return boxgame
        End Get
    End Property
    ''' <summary>
    ''' League filter from cmbLeague. Values 1 and 2 pick games by home TeamID range and 21 picks
    ''' European competition games. Any other value is matched against GetEuroDivision minus 9 for
    ''' both teams.
    ''' </summary>
    Private LeagueIsSelected As Short
    ''' <summary>
    ''' True only when the Days to Sim choice is Sim Entire Season.
    ''' </summary>
    Private SimIsDone As Boolean
    ''' <summary>
    ''' Cleared at the start of each play click; the sim loop ends as soon as it becomes True.
    ''' </summary>
    Private TimeToStop As Boolean
    ''' <summary>
    ''' The control-array properties below return the form's arrays as they stand. DisplayDaysGames
    ''' indexes slots 1 to 16 of the game arrays, and 1 to 10 or 1 to 5 of the leader label arrays.
    ''' </summary>
    Private ReadOnly Property imgGameInfo() As System.Windows.Forms.PictureBox()
        Get
            Return boxscorepic
        End Get
    End Property
    Private ReadOnly Property labGameInfo() As System.Windows.Forms.Label()
        Get
            Return gamenum
        End Get
    End Property
    Private ReadOnly Property chkPlayGame() As System.Windows.Forms.CheckBox()
        Get
            Return checkplay
        End Get
    End Property
    Private ReadOnly Property labLeagueLeadHeader() As System.Windows.Forms.Label()
        Get
            Return labPPG
        End Get
    End Property
    Private ReadOnly Property labLeagueLeadScoring() As System.Windows.Forms.Label()
        Get
            Return labRPG
        End Get
    End Property
    Private ReadOnly Property labLeagueLeadAssists() As System.Windows.Forms.Label()
        Get
            Return labAPG
        End Get
    End Property
    Private ReadOnly Property labLeagueLeadRebounds() As System.Windows.Forms.Label()
        Get
            Return labBPG
        End Get
    End Property
    Private ReadOnly Property labLeagueLeadSteals() As System.Windows.Forms.Label()
        Get
            Return labSPG
        End Get
    End Property

    ''' <summary>
    ''' Redraws the whole day in two passes over ScheduleList(SelectedDay). The first pass stores
    ''' matching game numbers in schedule order, and the second fills slots as it meets those
    ''' numbers again; then the play controls and leader labels are set. Days outside 1 to 352 hide
    ''' all 16 slots.
    ''' </summary>
    Public Sub DisplayDaysGames()
        ' Set once any shown game has a nonzero VisitorScore; it decides at the end whether the
        ' leaders are loaded or cleared.
        Dim HasScores As Boolean
        Dim index As Short
        Dim x As Short
        Dim TempDate As Short
        Dim y As Short
        Dim r As Short
        ' Counts filled slots plus one; every slot from this value up to 16 is hidden after the
        ' fill.
        Dim SelectedColumn As Short

        HasScores = False
        index = 0
        ' Zeroing all 16 slots keeps numbers from an earlier day or league from being matched
        ' again.
        For TempDate = 1 To 16
            GameNumber(TempDate) = 0
        Next

        If SelectedDay >= 1 And SelectedDay <= 352 Then

            'put the gamenumbers in order by team division and priority
            For x = 1 To ScheduleList(SelectedDay).Count
                ' Both teams must be valid TeamList indexes to reach the league filters. Games
                ' whose teams both lie past TeamList.Count go to the Else branch and show only
                ' under league 1.
                If ScheduleList(SelectedDay).Item(x).Home > 0 And ScheduleList(SelectedDay).Item(x).Visitor > 0 And ScheduleList(SelectedDay).Item(x).Home <= TeamList.Count And ScheduleList(SelectedDay).Item(x).Visitor <= TeamList.Count Then
                    If LeagueIsSelected = 1 Then
                        If TeamList.Item(ScheduleList(SelectedDay).Item(x).Home).TeamID <= 32 Then
                            index = index + 1
                            GameNumber(index) = ScheduleList(SelectedDay).Item(x).GameNo
                        End If
                    ElseIf LeagueIsSelected = 2 Then
                        ' League 2 takes home TeamIDs 33 to 48, while league 1 took 1 to 32. A
                        ' TeamID above 48 only shows under the other league values.
                        If TeamList.Item(ScheduleList(SelectedDay).Item(x).Home).TeamID > 32 And TeamList.Item(ScheduleList(SelectedDay).Item(x).Home).TeamID <= 48 Then
                            index = index + 1
                            GameNumber(index) = ScheduleList(SelectedDay).Item(x).GameNo
                        End If
                    ElseIf LeagueIsSelected = 21 Then
                        If TeamList.Item(ScheduleList(SelectedDay).Item(x).Home).TeamID > 48 And TeamList.Item(ScheduleList(SelectedDay).Item(x).Home).EuroComp > 0 Then
                            ' Int floors the quotient, so r is SelectedDay mod 7. For example, day
                            ' 36 gives y = 5 and r = 1, so a competition game that day is listed,
                            ' while one on day 40 (r = 5) or on any day from 335 on is not.
                            y = Int(SelectedDay / 7)
                            r = SelectedDay - (7 * y)
                            If r < 5 And SelectedDay < 335 Then
                                index = index + 1
                                GameNumber(index) = ScheduleList(SelectedDay).Item(x).GameNo
                            End If
                        End If
                    Else
                        If TeamList.Item(ScheduleList(SelectedDay).Item(x).Home).TeamID > 48 Then
                            y = Int(SelectedDay / 7)
                            r = SelectedDay - (7 * y)
                            ' A division league shows only games with both teams in it. It shows
                            ' them only on days where r is 5 or 6, or from day 335 on, which are
                            ' exactly the days league 21 leaves out.
                            If GetEuroDivision(ScheduleList(SelectedDay).Item(x).Home) - 9 = LeagueIsSelected And GetEuroDivision(ScheduleList(SelectedDay).Item(x).Visitor) - 9 = LeagueIsSelected Then
                                If r >= 5 Or SelectedDay >= 335 Then
                                    index = index + 1
                                    GameNumber(index) = ScheduleList(SelectedDay).Item(x).GameNo
                                End If
                            End If
                        End If
                    End If
                Else
                    ' Teams past TeamList.Count appear only when both teams are past it, and such
                    ' games are listed under league 1 only.
                    If ScheduleList(SelectedDay).Item(x).Home > TeamList.Count And ScheduleList(SelectedDay).Item(x).Visitor > TeamList.Count Then
                        If LeagueIsSelected = 1 Then
                            index = index + 1
                            GameNumber(index) = ScheduleList(SelectedDay).Item(x).GameNo
                        End If
                    End If
                End If

            Next
        End If

        'Uncheck the box
        DoNotStopSim = 0
        ' DoNotStopSim is 0 only while these 16 boxes are being cleared, and is set back to 1 once
        ' they are.
        For TempDate = 1 To 16
            chkPlayGame(TempDate).CheckState = System.Windows.Forms.CheckState.Unchecked
        Next
        DoNotStopSim = 1

        ' ConvertFullDate fills the day label for any SelectedDay, even one outside 1 to 352.
        labDay.Text = ConvertFullDate(SelectedDay)

        'Find the gameNumbers in the schedulelist is thank we got above
        'display them in order of priority
        If SelectedDay >= 1 And SelectedDay <= 352 Then
            index = 1
            SelectedColumn = 1
            For x = 1 To ScheduleList(SelectedDay).Count
                ' A single forward scan works because the first pass stored game numbers in this
                ' same schedule order. Once index is past the last stored number,
                ' GameNumber(index) is 0.
                If ScheduleList(SelectedDay).Item(x).GameNo = GameNumber(index) Then
                    chkPlayGame(index).Visible = True

                    ' PlayWatch restores each game's saved check state after the reset above.
                    If ScheduleList(SelectedDay).Item(x).PlayWatch Then
                        chkPlayGame(index).CheckState = System.Windows.Forms.CheckState.Checked
                    Else
                        chkPlayGame(index).CheckState = System.Windows.Forms.CheckState.Unchecked
                    End If
                    labGameInfo(index).Visible = True
                    imgGameInfo(index).Visible = True
                    ' A VisitorScore of 0 is taken as not yet played: the picture is hidden and
                    ' the label shows the matchup instead of a score.
                    If ScheduleList(SelectedDay).Item(x).VisitorScore = 0 Then
                        imgGameInfo(index).Visible = False


                        If LeagueIsSelected <= 2 Then
                            ' Home numbers from 500 up are read from SummerTeamList, offset by
                            ' 468. For example, Home 500 reads SummerTeamList item 32.
                            If ScheduleList(SelectedDay).Item(x).Home < 500 Then
                                ' The label detail depends on the day: names only before 134, the
                                ' win-loss record from 134 to 305, and the PlayoffWins count from
                                ' 306 on.
                                If SelectedDay < 134 Then
                                    labGameInfo(index).Text = TeamList.Item(ScheduleList(SelectedDay).Item(x).Visitor).GetCityName & " " & TeamList.Item(ScheduleList(SelectedDay).Item(x).Visitor).GetTeamName & "  @  "
                                    labGameInfo(index).Text = labGameInfo(index).Text & TeamList.Item(ScheduleList(SelectedDay).Item(x).Home).GetCityName & " " & TeamList.Item(ScheduleList(SelectedDay).Item(x).Home).GetTeamName
                                ElseIf SelectedDay < 306 Then
                                    labGameInfo(index).Text = TeamList.Item(ScheduleList(SelectedDay).Item(x).Visitor).GetCityName & " " & TeamList.Item(ScheduleList(SelectedDay).Item(x).Visitor).GetTeamName & " (" & TeamList.Item(ScheduleList(SelectedDay).Item(x).Visitor).Wins & "-" & TeamList.Item(ScheduleList(SelectedDay).Item(x).Visitor).Losses & ")  @  "
                                    labGameInfo(index).Text = labGameInfo(index).Text & TeamList.Item(ScheduleList(SelectedDay).Item(x).Home).GetCityName & " " & TeamList.Item(ScheduleList(SelectedDay).Item(x).Home).GetTeamName & " (" & TeamList.Item(ScheduleList(SelectedDay).Item(x).Home).Wins & "-" & TeamList.Item(ScheduleList(SelectedDay).Item(x).Home).Losses & ")"
                                Else
                                    labGameInfo(index).Text = TeamList.Item(ScheduleList(SelectedDay).Item(x).Visitor).GetCityName & " " & TeamList.Item(ScheduleList(SelectedDay).Item(x).Visitor).GetTeamName & " (" & TeamList.Item(ScheduleList(SelectedDay).Item(x).Visitor).PlayoffWins & ")  @  "
                                    labGameInfo(index).Text = labGameInfo(index).Text & TeamList.Item(ScheduleList(SelectedDay).Item(x).Home).GetCityName & " " & TeamList.Item(ScheduleList(SelectedDay).Item(x).Home).GetTeamName & " (" & TeamList.Item(ScheduleList(SelectedDay).Item(x).Home).PlayoffWins & ")"
                                End If
                            Else
                                labGameInfo(index).Text = SummerTeamList.Item(ScheduleList(SelectedDay).Item(x).Visitor - 468).GetCityName & " " & SummerTeamList.Item(ScheduleList(SelectedDay).Item(x).Visitor - 468).GetTeamName & "  @  "
                                labGameInfo(index).Text = labGameInfo(index).Text & SummerTeamList.Item(ScheduleList(SelectedDay).Item(x).Home - 468).GetCityName & " " & SummerTeamList.Item(ScheduleList(SelectedDay).Item(x).Home - 468).GetTeamName
                            End If
                        Else
                            y = Int(SelectedDay / 7)
                            ' Here r is SelectedDay mod 7, as in the filter. For example, day 40
                            ' gives r = 5, so division records are shown.
                            r = SelectedDay - (7 * y)
                            ' For the European views, days with r of 5 or 6 before 335 show
                            ' division records, days from 335 on show PlayoffWins, and all other
                            ' days show conference records.
                            If r >= 5 Or SelectedDay >= 335 Then
                                If SelectedDay < 335 Then
                                    labGameInfo(index).Text = TeamList.Item(ScheduleList(SelectedDay).Item(x).Visitor).GetCityName & " (" & TeamList.Item(ScheduleList(SelectedDay).Item(x).Visitor).DivWins & "-" & TeamList.Item(ScheduleList(SelectedDay).Item(x).Visitor).DivLosses & ")  @  "
                                    labGameInfo(index).Text = labGameInfo(index).Text & TeamList.Item(ScheduleList(SelectedDay).Item(x).Home).GetCityName & " (" & TeamList.Item(ScheduleList(SelectedDay).Item(x).Home).DivWins & "-" & TeamList.Item(ScheduleList(SelectedDay).Item(x).Home).DivLosses & ")"
                                Else
                                    labGameInfo(index).Text = TeamList.Item(ScheduleList(SelectedDay).Item(x).Visitor).GetCityName & " (" & TeamList.Item(ScheduleList(SelectedDay).Item(x).Visitor).PlayoffWins & ")  @  "
                                    labGameInfo(index).Text = labGameInfo(index).Text & TeamList.Item(ScheduleList(SelectedDay).Item(x).Home).GetCityName & " (" & TeamList.Item(ScheduleList(SelectedDay).Item(x).Home).PlayoffWins & ")"
                                End If
                            Else
                                labGameInfo(index).Text = TeamList.Item(ScheduleList(SelectedDay).Item(x).Visitor).GetCityName & " (" & TeamList.Item(ScheduleList(SelectedDay).Item(x).Visitor).ConfWins & "-" & TeamList.Item(ScheduleList(SelectedDay).Item(x).Visitor).ConfLosses & ")  @  "
                                labGameInfo(index).Text = labGameInfo(index).Text & TeamList.Item(ScheduleList(SelectedDay).Item(x).Home).GetCityName & " (" & TeamList.Item(ScheduleList(SelectedDay).Item(x).Home).ConfWins & "-" & TeamList.Item(ScheduleList(SelectedDay).Item(x).Home).ConfLosses & ")"
                            End If
                        End If
                    Else
                        ' One played game is enough to load the leaders at the end.
                        HasScores = True

                        If LeagueIsSelected <= 2 Then
                            If ScheduleList(SelectedDay).Item(x).Home < 500 Then
                                labGameInfo(index).Text = TeamList.Item(ScheduleList(SelectedDay).Item(x).Visitor).GetTeamName & " " & ScheduleList(SelectedDay).Item(x).VisitorScore & "  @  "
                                labGameInfo(index).Text = labGameInfo(index).Text & TeamList.Item(ScheduleList(SelectedDay).Item(x).Home).GetTeamName & " " & ScheduleList(SelectedDay).Item(x).HomeScore
                            Else
                                labGameInfo(index).Text = SummerTeamList.Item(ScheduleList(SelectedDay).Item(x).Visitor - 468).GetTeamName & " " & ScheduleList(SelectedDay).Item(x).VisitorScore & "  @  "
                                labGameInfo(index).Text = labGameInfo(index).Text & SummerTeamList.Item(ScheduleList(SelectedDay).Item(x).Home - 468).GetTeamName & " " & ScheduleList(SelectedDay).Item(x).HomeScore
                            End If
                        Else
                            ' European views label teams by city rather than by team name.
                            labGameInfo(index).Text = TeamList.Item(ScheduleList(SelectedDay).Item(x).Visitor).GetCityName & " " & ScheduleList(SelectedDay).Item(x).VisitorScore & "  @  "
                            labGameInfo(index).Text = labGameInfo(index).Text & TeamList.Item(ScheduleList(SelectedDay).Item(x).Home).GetCityName & " " & ScheduleList(SelectedDay).Item(x).HomeScore
                        End If
                        ' OT is added when either side has a nonzero HomeQOT or VisitorQOT.
                        If ScheduleList(SelectedDay).Item(x).HomeQOT > 0 Or ScheduleList(SelectedDay).Item(x).VisitorQOT > 0 Then
                            labGameInfo(index).Text = labGameInfo(index).Text & " OT"
                        End If
                    End If
                    'highlight human owned
                    If ScheduleList(SelectedDay).Item(x).Home <= TeamList.Count Then
                        ' Orange marks a game where either side is HumanOwned. Games with a Home
                        ' past TeamList.Count stay white without any TeamList lookup.
                        If TeamList.Item(ScheduleList(SelectedDay).Item(x).Visitor).HumanOwned Or TeamList.Item(ScheduleList(SelectedDay).Item(x).Home).HumanOwned Then
                            labGameInfo(index).ForeColor = System.Drawing.Color.Orange
                        Else
                            labGameInfo(index).ForeColor = System.Drawing.Color.White
                        End If
                    Else
                        labGameInfo(index).ForeColor = System.Drawing.Color.White
                    End If
                    index = index + 1
                    SelectedColumn = SelectedColumn + 1
                    ' Capping at 16 keeps index inside the 16 slots. SelectedColumn keeps
                    ' counting, so with 16 or more shown games the hide loop below does nothing.
                    If index >= 17 Then index = 16
                End If
            Next

            ' Under league 1, once League.GameDate has passed 242, day 242 shows two fixed event
            ' labels in slots 1 and 2. Setting SelectedColumn to 3 then hides every slot after
            ' them.
            If LeagueIsSelected = 1 And League.GameDate > 242 Then
                If SelectedDay = 242 Then
                    labGameInfo(1).Text = League.GetSaveName(1) & " Slam Dunk Contest"
                    labGameInfo(2).Text = League.GetSaveName(1) & " Long Distance Shootout"
                    labGameInfo(1).Visible = True
                    labGameInfo(2).Visible = True
                    imgGameInfo(1).Visible = True
                    imgGameInfo(2).Visible = True
                    SelectedColumn = 3
                End If
            End If

            'hide any unused game slots
            For index = SelectedColumn To 16
                chkPlayGame(index).Visible = False
                labGameInfo(index).Visible = False
                imgGameInfo(index).Visible = False
            Next
        Else
            ' No schedule entry is read for days outside 1 to 352, so all slots are hidden.
            For index = 1 To 16
                chkPlayGame(index).Visible = False
                labGameInfo(index).Visible = False
                imgGameInfo(index).Visible = False
            Next
        End If

        'only display the botton if tis is the date
        If SelectedDay <> CurrentDay Or SelectedDay > 352 Or SelectedDay < 14 Or (SelectedDay > 26 And SelectedDay < 134) Then
            ' The play controls need the shown day to equal CurrentDay and to lie in 14 to 26 or
            ' 134 to 352. For example, day 100 falls in the 27 to 133 gap, so the boxes are hidden
            ' and the button disabled even when it is the current day.
            For index = 1 To 16
                chkPlayGame(index).Visible = False
            Next
            butPlaySimButton.Enabled = False
        ElseIf SelectedDay = 352 Then
            'in the playoffs is there a gamenumber 1
            'is the finals over
            If ScheduleList(SelectedDay).Count > 0 Then
                ' On the last day only the first game decides: the button stays enabled until that
                ' game has a visitor score, and also when the day has no games at all.
                If ScheduleList(SelectedDay).Item(1).VisitorScore = 0 Then
                    butPlaySimButton.Enabled = True
                Else
                    butPlaySimButton.Enabled = False
                End If
            Else
                butPlaySimButton.Enabled = True
            End If
        Else
            ' Repeats the matching of the display pass but shows a box only for a game without a
            ' score, so boxes stay hidden for games already played.
            index = 1

            For x = 1 To ScheduleList(SelectedDay).Count
                If ScheduleList(SelectedDay).Item(x).GameNo = GameNumber(index) Then
                    If ScheduleList(SelectedDay).Item(x).VisitorScore = 0 Then
                        chkPlayGame(index).Visible = True
                    Else
                        chkPlayGame(index).Visible = False
                    End If
                    ' Stops index at 16, the number of slots.
                    If index <= 15 Then index = index + 1
                End If
            Next
            butPlaySimButton.Enabled = True
        End If
        'dont let a person sim an MP Leagueif they are loaded into it
        If League.IsMPLeague And UserLoaded > 0 Then
            ' This comes after every branch above, so in this case the button ends up disabled
            ' whatever the day.
            butPlaySimButton.Enabled = False
        End If

        If fraPlayoffs.Visible Then Set1Arrays()

        'If no scores yet, clear the league leader labels
        If HasScores = False Then
            ' With no scores, the ten header labels and the five rows of each of the other four
            ' leader arrays are blanked instead of loading leaders.
            For index = 1 To 10
                labLeagueLeadHeader(index).Text = ""
            Next
            For index = 1 To 5
                labLeagueLeadScoring(index).Text = ""
                labLeagueLeadAssists(index).Text = ""
                labLeagueLeadRebounds(index).Text = ""
                labLeagueLeadSteals(index).Text = ""
            Next
        Else
            LoadGameSwishLeaders()
        End If
    End Sub

    ''' <summary>
    ''' Zeroing DaysToSim fails the DaysToSim &gt; 0 test of the loop in butPlaySimButton_Click.
    ''' That loop then ends at its next check, unless DaysToSim is raised again first.
    ''' </summary>
    Private Sub butStopSim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butStopSim.Click
        modAudio.PlayNonLoopSound(True, "\audio\interface\beep.wav") 'play sound if activated
        DaysToSim = 0
    End Sub

    ''' <summary>
    ''' Switches the league view, swaps the logo and redraws the day.
    ''' </summary>
    Private Sub cmbLeague_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbLeague.SelectedIndexChanged
        'Only runs if a human has selected a league
        LeagueIsSelected = CType(cmbLeague.SelectedValue, Short)
        ' The old image is kept so it is disposed only after the picture box holds its
        ' replacement. This frees what Image.FromFile loaded without ever leaving a disposed image
        ' on show.
        Dim OldLogo As System.Drawing.Image = imgLeagueLogo.Image
        If LeagueIsSelected <= 2 Then
            If (fileExists(League.GetLogoPath() & "assn/" & League.GetLeagueLogoPath(LeagueIsSelected))) Then
                imgLeagueLogo.Image = System.Drawing.Image.FromFile(League.GetLogoPath() & "assn/" & League.GetLeagueLogoPath(LeagueIsSelected))
            Else
                imgLeagueLogo.Image = Nothing
            End If
        Else
            ' Every league value above 2 shares the logo at GetLeagueLogoPath(3).
            If (fileExists(League.GetLogoPath() & "assn/" & League.GetLeagueLogoPath(3))) Then
                imgLeagueLogo.Image = System.Drawing.Image.FromFile(League.GetLogoPath() & "assn/" & League.GetLeagueLogoPath(3))
            Else
                imgLeagueLogo.Image = Nothing
            End If
        End If
        If OldLogo IsNot Nothing Then OldLogo.Dispose()

        DisplayDaysGames()
        If fraPlayoffs.Visible Then Set1Arrays()
    End Sub

    ''' <summary>
    ''' Only SelectedDay moves here; CurrentDay and League.GameDate stay as they are, so the play
    ''' controls follow the rules in DisplayDaysGames.
    ''' </summary>
    Private Sub cmbPickDay_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPickDay.SelectedIndexChanged
        'Only runs if a human has selected a scheduled day
        SelectedDay = CType(cmbPickDay.SelectedValue, Short)

        DisplayDaysGames()
    End Sub

    'Sets the number of days to sim from the Days to Sim combobox
    Private Sub cmbDaysToSim_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDaysToSim.SelectedIndexChanged
        ' Sim To Date counts the days from League.GameDate up to the picked day and moves the view
        ' back to GameDate; a picked day before GameDate gives zero or a negative count. Up to day
        ' 26 the count is capped so the sim ends at day 27: with GameDate 20 and picked day 50, 30
        ' days becomes 27 - 20 = 7.
        If cmbDaysToSim.Text = "Sim To Date" Then
            DaysToSim = SelectedDay - League.GameDate
            SelectedDay = League.GameDate
            If League.GameDate <= 26 Then
                If DaysToSim > 27 - League.GameDate Then
                    DaysToSim = 27 - League.GameDate
                End If
            End If
            DisplayDaysGames()
        Else
            ' With Option Strict Off, the Object SelectedValue converts implicitly into DaysToSim.
            DaysToSim = cmbDaysToSim.SelectedValue
        End If

        ' This check runs for every choice, so SimIsDone is also cleared when Sim To Date or a day
        ' count is picked.
        If cmbDaysToSim.Text = "Sim Entire Season" Then
            SimIsDone = True
        Else
            SimIsDone = False
        End If
    End Sub

    ''' <summary>
    ''' PlaySimDay is called once before any check, so each click makes at least one call even when
    ''' DaysToSim is 0 or less. Further calls need DaysToSim above 0 and TimeToStop still False, and
    ''' this handler changes neither inside the loop.
    ''' </summary>
    Private Sub butPlaySimButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butPlaySimButton.Click
        ' Clearing TimeToStop first keeps a stop left over from an earlier run from ending this
        ' one at once.
        TimeToStop = False
        PlaySimDay()
        Do While DaysToSim > 0 And TimeToStop = False
            PlaySimDay()
        Loop
    End Sub

End Class
