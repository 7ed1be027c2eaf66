' Runs the strategy panels and in-game controls of the game screen, and ends a game. A strategy
' button stops Timer1, marks PlayGame paused, refreshes both strategy frames through PlayGame and
' shows one frame; its close button hands the frame back to PlayGame and restarts the clock only
' if TempPaused was set when the frame opened. Rating boxes hold their text to 1..10 and size a
' slider image from it. Grid clicks store a player in ChosenStar.PlayerChosen, which a coach-board
' slot click then passes to ReplacePlayer. KillGame restores the top bar, closes the game forms
' and, for a season game outside playback, drops the shared season data and deletes the working
' save files.
Option Strict Off
Option Explicit On

Partial Public Class frmGameScreen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads PlayGame at the top and again before clearing the season data, so PlayGame must be set
    ''' on entry and is set to Nothing only as the last step. The top bar is restored in every case
    ''' except a season game outside playback, which returns to the main menu instead; playback of a
    ''' season game still restores the top bar.
    ''' </summary>
    Public Sub KillGame()
        Dim N As Short
        ' And does not short-circuit, so both GameType and Playback are read; the same test is
        ' repeated further down and must stay in step with this one.
        If PlayGame.GameType = GameType.SEASON And PlayGame.Playback = False Then
            frmMainMenu.Visible = True
        Else

            If PlayGame.Playback = False Then

                g_iProgress = 1

                frmTopBar.butPlaySim.Enabled = True

                frmDaySchedule.Visible = True
            End If

            With frmTopBar
                ' The old image is kept so it can be disposed after the new one is in place;
                ' Image.FromFile keeps its file open until the image is disposed.
                Dim OldTopBarImage As Image = .BackgroundImage
                .BackgroundImage = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/topbar2.res")
                If OldTopBarImage IsNot Nothing Then OldTopBarImage.Dispose()
                .butCreate.Enabled = True
                .butLoad.Enabled = True
                .butSave.Enabled = True
                .butDelete.Enabled = True
                .butOptions.Enabled = True
                .cmbUser.Visible = True
                .butClipboard.Visible = True
                .labCurrentDate.Visible = True
                .butAdvance.Visible = True
                .butAction.Visible = True
                .butPlaySim.Visible = True
                .butOffice.Visible = True
                .butStaff.Visible = True
                .butRoster.Visible = True
                .butSchedule.Visible = True
                .butTeamInfo.Visible = True
                .butTeamHistory.Visible = True
                .butStandings.Visible = True
                .butLeaders.Visible = True
                .butNews.Visible = True
                .butLeagueFinances.Visible = True
                .butAlmanac.Visible = True
                .butSearch.Visible = True
                .imgSmallLogo.Visible = True
                .labRecord.Visible = True
                .labPlace.Visible = True
                .imgAdvanceDisabled.Visible = True


            End With

        End If
        ' Closing a form does not leave this sub, so everything after Me.Close still runs,
        ' including the reads of PlayGame below.
        frmExhibitionGame.Close()
        frmLeagueGame.Close()
        frmReplay.Close()

        frmStartingLineups.Close()

        frmGameScreenMod.Close()

        Me.Close()

        frmPostGame.Close()

        If PlayGame.GameType = GameType.SEASON And PlayGame.Playback = False Then
            Config = Nothing
            PlayerList = Nothing
            NonPlayerList = Nothing
            TeamList = Nothing
            SummerTeamList = Nothing
            CurrentStatsList = Nothing
            DLeagueStatsList = Nothing
            PlayoffStatsList = Nothing
            InjuryList = Nothing
            ' Clears each entry 1..365 one by one; the ScheduleList array itself stays allocated.
            For N = 1 To 365
                ScheduleList(N) = Nothing
            Next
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


            If FileExists(My.Application.Info.DirectoryPath & "\saves\working.pbb") = True Then
                Kill(My.Application.Info.DirectoryPath() & "\saves\working.pbb")
            End If

            ' Kill takes the wildcard, so every .coa file in the saves folder is removed in one
            ' call.
            If FileExists(My.Application.Info.DirectoryPath & "\saves\*.coa") = True Then
                Kill(My.Application.Info.DirectoryPath() & "\saves\*.coa")
            End If

        End If
        ' Dropped last because both GameType tests above read it; moving this line up would make
        ' the second test fail.
        PlayGame = Nothing


    End Sub


    ''' <summary>
    ''' These four accessors read and write HomeLineups and AwayLineups directly, with no range
    ''' check; an index outside the array raises IndexOutOfRangeException. The ByRef parameters are
    ''' never assigned, so the caller's variables are left unchanged.
    ''' </summary>
    Public Function GetHomeLineup(ByRef iIndex As Short) As Short
        Dim HomeLineup As Short
        HomeLineup = HomeLineups(iIndex)
        Return HomeLineup
    End Function
    Public Sub SetHomeLineup(ByRef iHomeLineup As Short, ByRef iIndex As Short)
        HomeLineups(iIndex) = iHomeLineup
    End Sub
    Public Function GetAwayLineup(ByRef iIndex As Short) As Short
        Dim AwayLineup As Short
        AwayLineup = AwayLineups(iIndex)
        Return AwayLineup
    End Function
    Public Sub SetAwayLineup(ByRef iAwayLineup As Short, ByRef iIndex As Short)
        AwayLineups(iIndex) = iAwayLineup
    End Sub

    ''' <summary>
    ''' Hands the home frame back to PlayGame, strategy page first and substitution page second, the
    ''' reverse of the order used when the frame opens. TempPaused is left as it is, so it still
    ''' holds the value set when the frame last opened.
    ''' </summary>
    Private Sub Handles_butCloseStrategy0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butCloseStrategy0.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        PlayGame.UpdateFromStrategyPage()
        PlayGame.UpdateFromSubPage()
        fraStrategy0.Visible = False
        ' When the frame was opened during a dead ball, TempPaused is False, so the clock stays
        ' stopped and IsPaused stays True after closing.
        If TempPaused = True Then
            Timer1.Enabled = True
            PlayGame.IsPaused = False
        End If
    End Sub

    ''' <summary>
    ''' Same steps as the home close button, applied to fraStrategy1.
    ''' </summary>
    Private Sub Handles_butCloseStrategy1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butCloseStrategy1.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        PlayGame.UpdateFromStrategyPage()
        PlayGame.UpdateFromSubPage()

        fraStrategy1.Visible = False
        If TempPaused = True Then
            Timer1.Enabled = True
            PlayGame.IsPaused = False
        End If
    End Sub


    ''' <summary>
    ''' Hiding the options frame brings back the ten EN images, five per side; they stay hidden
    ''' while fraOptions is up.
    ''' </summary>
    Private Sub Handles_butClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butClose.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        fraOptions.Visible = False

        imgAwayEN1.Visible = True
        imgAwayEN2.Visible = True
        imgAwayEN3.Visible = True
        imgAwayEN4.Visible = True
        imgAwayEN5.Visible = True

        imgHomeEN1.Visible = True
        imgHomeEN2.Visible = True
        imgHomeEN3.Visible = True
        imgHomeEN4.Visible = True
        imgHomeEN5.Visible = True
    End Sub

    Private Sub Handles_butExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butExit.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        ' Remembers whether the clock ran, so answering No can start it again.
        Dim bRunning As Boolean = Timer1.Enabled
        If g_iSound = 1 Then
            StopLoopSound()
        End If
        ' MsgBox pumps messages while it waits, so a running timer would keep ticking behind the
        ' prompt; the clock is stopped first.
        Timer1.Enabled = False

        b_MessageChoice = False
        If MsgBox("ATTENTION : Are you sure you want to abort this game?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            ' After KillGame, PlayGame is Nothing, and nothing later in this sub touches it.
            Call KillGame()
        ElseIf bRunning = True Then
            ' No goes back to the running game: the loop sound and the clock start again, as Play
            ' starts them.
            If g_iSound = 1 Then
                PlayLoopSound(True, "\audio\ingame\ambience.wav")
            End If
            Timer1.Enabled = True
        End If


    End Sub

    ''' <summary>
    ''' Moves from fraStrategy0 to fraStrategy1. The covers are worked out again on every switch:
    ''' picStratCover1 is shown when VisitorControl is 0, and picStratCover0 when HomeControl is 0.
    ''' </summary>
    Private Sub Handles_butOtherTeamStrategy0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butOtherTeamStrategy0.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        If PlayGame.VisitorControl = 0 Then
            picStratCover1.Visible = True
        Else
            picStratCover1.Visible = False
        End If

        If PlayGame.HomeControl = 0 Then
            picStratCover0.Visible = True
        Else
            picStratCover0.Visible = False
        End If


        ' Clears the pick made on the previous page, so a later slot click does nothing until a
        ' grid row is clicked again.
        ChosenStar.PlayerChosen = 0

        fraStrategy0.Visible = False
        fraStrategy1.Visible = True
    End Sub

    ''' <summary>
    ''' Mirror of the button above: moves from fraStrategy1 back to fraStrategy0 with the same cover
    ''' rules.
    ''' </summary>
    Private Sub Handles_butOtherTeamStrategy1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butOtherTeamStrategy1.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        If PlayGame.VisitorControl = 0 Then
            picStratCover1.Visible = True
        Else
            picStratCover1.Visible = False
        End If

        If PlayGame.HomeControl = 0 Then
            picStratCover0.Visible = True
        Else
            picStratCover0.Visible = False
        End If

        ChosenStar.PlayerChosen = 0

        fraStrategy1.Visible = False
        fraStrategy0.Visible = True
    End Sub

    ''' <summary>
    ''' Opens the home frame. Both frames are hidden first so that only fraStrategy0 is visible at
    ''' the end, whichever frame was showing before.
    ''' </summary>
    Private Sub Handles_butStrategy0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butStrategy0.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        ' TempPaused records whether play was live, which decides whether closing the frame
        ' restarts the clock. For example, opening during a dead ball leaves TempPaused False, and
        ' the game stays paused after the close button.
        If PlayGame.IsDeadball = False Then
            TempPaused = True
        Else
            TempPaused = False
        End If

        PlayGame.IsPaused = True
        ' Both the timer and PlayGame.IsPaused are set, so the clock stops and PlayGame is flagged
        ' paused while the frame is open.
        Timer1.Enabled = False
        fraStrategy0.Visible = False
        fraStrategy1.Visible = False
        If PlayGame.VisitorControl = 0 Then
            picStratCover1.Visible = True
        Else
            picStratCover1.Visible = False
        End If

        If PlayGame.HomeControl = 0 Then
            picStratCover0.Visible = True
        Else
            picStratCover0.Visible = False
        End If

        ' The two From calls run before the two To calls, so whatever the pages held is passed to
        ' PlayGame before they are refilled; swapping the pairs would refill the pages before
        ' their current values were handed over.
        PlayGame.UpdateFromSubPage()

        PlayGame.UpdateFromStrategyPage()

        PlayGame.UpdateToStrategyPage()
        PlayGame.UpdateToSubPage()

        ChosenStar.PlayerChosen = 0
        fraStrategy0.Visible = True
    End Sub

    ''' <summary>
    ''' Same steps as the home strategy button, ending with fraStrategy1 visible.
    ''' </summary>
    Private Sub Handles_butStrategy1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butStrategy1.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        If PlayGame.IsDeadball = False Then
            TempPaused = True
        Else
            TempPaused = False
        End If
        PlayGame.IsPaused = True
        Timer1.Enabled = False
        fraStrategy0.Visible = False
        fraStrategy1.Visible = False
        If PlayGame.VisitorControl = 0 Then
            picStratCover1.Visible = True
        Else
            picStratCover1.Visible = False
        End If

        If PlayGame.HomeControl = 0 Then
            picStratCover0.Visible = True
        Else
            picStratCover0.Visible = False
        End If

        PlayGame.UpdateFromSubPage()

        PlayGame.UpdateFromStrategyPage()


        PlayGame.UpdateToStrategyPage()
        PlayGame.UpdateToSubPage()

        ChosenStar.PlayerChosen = 0
        fraStrategy1.Visible = True


    End Sub

    ''' <summary>
    ''' Only records the request in PlayGame. Nothing here checks for a pending request, so a click
    ''' from the other side before it is handled overwrites TimeOutTeam.
    ''' </summary>
    Private Sub Handles_butTimeout0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butTimeout0.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        PlayGame.TimeOutFlag = True
        PlayGame.TimeOutTeam = 0
    End Sub

    ''' <summary>
    ''' Same as the home timeout button, with TimeOutTeam set to 1.
    ''' </summary>
    Private Sub Handles_butTimeout1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butTimeout1.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        PlayGame.TimeOutFlag = True
        PlayGame.TimeOutTeam = 1
    End Sub


    ''' <summary>
    ''' Passes team index 0 to PlayGame.WorkRef; the 1-suffixed button passes 1.
    ''' </summary>
    Private Sub Handles_butWorkRef0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butWorkRef0.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        PlayGame.WorkRef(0)
    End Sub

    Private Sub Handles_butWorkRef1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butWorkRef1.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        PlayGame.WorkRef(1)
    End Sub


    ''' <summary>
    ''' Passes team index 0 to PlayGame.YellRef; the 1-suffixed button passes 1.
    ''' </summary>
    Private Sub Handles_butYellRef0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butYellRef0.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        PlayGame.YellRef(0)

    End Sub

    Private Sub Handles_butYellRef1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butYellRef1.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        PlayGame.YellRef(1)
    End Sub


    ''' <summary>
    ''' The ratings and stats buttons switch between the two grids of one side; the 0 buttons act on
    ''' the Home grids and the 1 buttons on the Visitor grids.
    ''' </summary>
    Private Sub Handles_butRatings0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butRatings0.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        HomeRosterGrid.Visible = True
        HomeStatsGrid.Visible = False

    End Sub

    Private Sub Handles_butStats0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butStats0.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        HomeRosterGrid.Visible = False
        HomeStatsGrid.Visible = True

    End Sub

    Private Sub Handles_butRatings1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butRatings1.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        VisitorRosterGrid.Visible = True
        VisitorStatsGrid.Visible = False

    End Sub

    Private Sub Handles_butStats1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butStats1.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        VisitorRosterGrid.Visible = False
        VisitorStatsGrid.Visible = True

    End Sub

    ''' <summary>
    ''' Holds the value in 1..10 and sizes the slider at 73 pixels for 10. Writing Text inside
    ''' TextChanged raises the event once more, and that second pass is in range, so the nesting
    ''' stops there. Examples: "12" becomes 10 and width 73; "", "abc" or "0" become 1 and width
    ''' Int(7.3) = 7; "5" gives Int(36.5) = 36; "7.5" is kept as typed and gives 54. With Option
    ''' Strict Off, the number assigned to Text is turned into its string.
    ''' </summary>
    Private Sub Handles_txtOffPace0_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtOffPace0.TextChanged
        If Val(txtOffPace0.Text) > 10 Then
            txtOffPace0.Text = 10
        ElseIf Val(txtOffPace0.Text) < 1 Or txtOffPace0.Text = "" Or txtOffPace0.Text = " " Then
            txtOffPace0.Text = 1
        End If
        imgHSlider1.Width = Int(73 * (Val(txtOffPace0.Text) / 10))
    End Sub

    ''' <summary>
    ''' Same 1..10 clamp and 73-pixel scaling as txtOffPace0, driving imgHSlider2.
    ''' </summary>
    Private Sub Handles_txtCrashOffReb0_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtCrashOffReb0.TextChanged
        If Val(txtCrashOffReb0.Text) > 10 Then
            txtCrashOffReb0.Text = 10
        ElseIf Val(txtCrashOffReb0.Text) < 1 Or txtCrashOffReb0.Text = "" Or txtCrashOffReb0.Text = " " Then
            txtCrashOffReb0.Text = 1
        End If
        imgHSlider2.Width = Int(73 * (Val(txtCrashOffReb0.Text) / 10))
    End Sub

    ''' <summary>
    ''' Same clamp and scaling, driving imgHSlider3.
    ''' </summary>
    Private Sub Handles_txtCrashDefReb0_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtCrashDefReb0.TextChanged
        If Val(txtCrashDefReb0.Text) > 10 Then
            txtCrashDefReb0.Text = 10
        ElseIf Val(txtCrashDefReb0.Text) < 1 Or txtCrashDefReb0.Text = "" Or txtCrashDefReb0.Text = " " Then
            txtCrashDefReb0.Text = 1
        End If
        imgHSlider3.Width = Int(73 * (Val(txtCrashDefReb0.Text) / 10))
    End Sub

    ''' <summary>
    ''' Same clamp and scaling, driving imgHSlider4.
    ''' </summary>
    Private Sub Handles_txtZoneD0_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtZoneD0.TextChanged
        If Val(txtZoneD0.Text) > 10 Then
            txtZoneD0.Text = 10
        ElseIf Val(txtZoneD0.Text) < 1 Or txtZoneD0.Text = "" Or txtZoneD0.Text = " " Then
            txtZoneD0.Text = 1
        End If
        imgHSlider4.Width = Int(73 * (Val(txtZoneD0.Text) / 10))
    End Sub

    ''' <summary>
    ''' Same clamp and scaling, driving imgHSlider5.
    ''' </summary>
    Private Sub Handles_txtFullCtD0_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtFullCtD0.TextChanged
        If Val(txtFullCtD0.Text) > 10 Then
            txtFullCtD0.Text = 10
        ElseIf Val(txtFullCtD0.Text) < 1 Or txtFullCtD0.Text = "" Or txtFullCtD0.Text = " " Then
            txtFullCtD0.Text = 1
        End If
        imgHSlider5.Width = Int(73 * (Val(txtFullCtD0.Text) / 10))
    End Sub

    ''' <summary>
    ''' Same clamp and scaling, driving imgHSlider6.
    ''' </summary>
    Private Sub Handles_txtDefIntensity0_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDefIntensity0.TextChanged
        If Val(txtDefIntensity0.Text) > 10 Then
            txtDefIntensity0.Text = 10
        ElseIf Val(txtDefIntensity0.Text) < 1 Or txtDefIntensity0.Text = "" Or txtDefIntensity0.Text = " " Then
            txtDefIntensity0.Text = 1
        End If
        imgHSlider6.Width = Int(73 * (Val(txtDefIntensity0.Text) / 10))
    End Sub

    ''' <summary>
    ''' The 1-suffixed boxes use the same clamp and scaling but drive imgVSlider1..6 instead of the
    ''' H sliders.
    ''' </summary>
    Private Sub Handles_txtOffPace1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtOffPace1.TextChanged
        If Val(txtOffPace1.Text) > 10 Then
            txtOffPace1.Text = 10
        ElseIf Val(txtOffPace1.Text) < 1 Or txtOffPace1.Text = "" Or txtOffPace1.Text = " " Then
            txtOffPace1.Text = 1
        End If
        imgVSlider1.Width = Int(73 * (Val(txtOffPace1.Text) / 10))
    End Sub

    Private Sub Handles_txtCrashOffReb1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtCrashOffReb1.TextChanged
        If Val(txtCrashOffReb1.Text) > 10 Then
            txtCrashOffReb1.Text = 10
        ElseIf Val(txtCrashOffReb1.Text) < 1 Or txtCrashOffReb1.Text = "" Or txtCrashOffReb1.Text = " " Then
            txtCrashOffReb1.Text = 1
        End If
        imgVSlider2.Width = Int(73 * (Val(txtCrashOffReb1.Text) / 10))
    End Sub

    Private Sub Handles_txtCrashDefReb1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtCrashDefReb1.TextChanged
        If Val(txtCrashDefReb1.Text) > 10 Then
            txtCrashDefReb1.Text = 10
        ElseIf Val(txtCrashDefReb1.Text) < 1 Or txtCrashDefReb1.Text = "" Or txtCrashDefReb1.Text = " " Then
            txtCrashDefReb1.Text = 1
        End If
        imgVSlider3.Width = Int(73 * (Val(txtCrashDefReb1.Text) / 10))
    End Sub

    Private Sub Handles_txtZoneD1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtZoneD1.TextChanged
        If Val(txtZoneD1.Text) > 10 Then
            txtZoneD1.Text = 10
        ElseIf Val(txtZoneD1.Text) < 1 Or txtZoneD1.Text = "" Or txtZoneD1.Text = " " Then
            txtZoneD1.Text = 1
        End If
        imgVSlider4.Width = Int(73 * (Val(txtZoneD1.Text) / 10))
    End Sub

    Private Sub Handles_txtFullCtD1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtFullCtD1.TextChanged
        If Val(txtFullCtD1.Text) > 10 Then
            txtFullCtD1.Text = 10
        ElseIf Val(txtFullCtD1.Text) < 1 Or txtFullCtD1.Text = "" Or txtFullCtD1.Text = " " Then
            txtFullCtD1.Text = 1
        End If
        imgVSlider5.Width = Int(73 * (Val(txtFullCtD1.Text) / 10))
    End Sub

    Private Sub Handles_txtDefIntensity1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDefIntensity1.TextChanged
        If Val(txtDefIntensity1.Text) > 10 Then
            txtDefIntensity1.Text = 10
        ElseIf Val(txtDefIntensity1.Text) < 1 Or txtDefIntensity1.Text = "" Or txtDefIntensity1.Text = " " Then
            txtDefIntensity1.Text = 1
        End If
        imgVSlider6.Width = Int(73 * (Val(txtDefIntensity1.Text) / 10))
    End Sub

    ''' <summary>
    ''' Keeps the five home defender combos on five different positions. It has no Handles clause,
    ''' so it runs only for controls it has been attached to. Example: indexes 0,1,2,3,4; combo 2 is
    ''' set to 3, giving 0,3,2,3,4; index 1 is now unused, so combo 4 is moved to 1, giving
    ''' 0,3,2,1,4.
    ''' </summary>
    Private Sub Handles_cboAssign0a_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim Good(5) As Boolean
        Dim N As Short
        Dim Found As Short
        Dim J As Short
        Dim NewPos As Short

        Found = 0
        ' Matches by Name through late binding on eventSender, which Option Strict Off allows; a
        ' sender outside cmbHomeDefender leaves Found at 0, and nothing else happens.
        For N = 1 To 5
            If cmbHomeDefender(N).Name = eventSender.name Then
                Found = N
            End If
        Next N

        If Found > 0 Then
            For N = 1 To 5
                Good(N) = False
            Next N

            ' Good(N) marks whether position N-1 is held by some combo; Good(0) is never used.
            For N = 1 To 5
                For J = 1 To 5
                    If cmbHomeDefender(J).SelectedIndex = N - 1 Then
                        Good(N) = True
                    End If
                Next J
            Next N

            ' When several positions are free, the last one wins, so NewPos is the highest unused
            ' index. With none free, NewPos stays 0, but then there is no duplicate to move.
            For N = 1 To 5
                If Good(N) = False Then
                    NewPos = N - 1
                End If
            Next N

            For N = 1 To 5
                If N <> Found Then
                    If cmbHomeDefender(N).SelectedIndex = cmbHomeDefender(Found).SelectedIndex Then
                        ' If this handler is also attached to the combo being changed here, the
                        ' nested call finds all five distinct and changes nothing more.
                        cmbHomeDefender(N).SelectedIndex = NewPos
                    End If
                End If
            Next N
        End If


    End Sub

    ''' <summary>
    ''' Same de-duplication as the home handler, applied to cmbAwayDefender.
    ''' </summary>
    Private Sub Handles_cboAssign1a_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim Good(5) As Boolean
        Dim N As Short
        Dim Found As Short
        Dim J As Short
        Dim NewPos As Short

        Found = 0
        For N = 1 To 5
            If cmbAwayDefender(N).Name = eventSender.name Then
                Found = N
            End If
        Next N

        If Found > 0 Then
            For N = 1 To 5
                Good(N) = False
            Next N

            For N = 1 To 5
                For J = 1 To 5
                    If cmbAwayDefender(J).SelectedIndex = N - 1 Then
                        Good(N) = True
                    End If
                Next J
            Next N

            For N = 1 To 5
                If Good(N) = False Then
                    NewPos = N - 1
                End If
            Next N

            For N = 1 To 5
                If N <> Found Then
                    If cmbAwayDefender(N).SelectedIndex = cmbAwayDefender(Found).SelectedIndex Then
                        cmbAwayDefender(N).SelectedIndex = NewPos
                    End If
                End If
            Next N
        End If
    End Sub

    ''' <summary>
    ''' RowIndex is -1 for a header click, which is ignored. Column 1 of the row is stored as the
    ''' picked player, converted late-bound under Option Strict Off. The other three grids do the
    ''' same.
    ''' </summary>
    Private Sub Handles_HomeRosterGrid_CellClick(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DataGridViewCellEventArgs) Handles HomeRosterGrid.CellClick
        If eventArgs.RowIndex > -1 Then
            ChosenStar.PlayerChosen = HomeRosterGrid.Item(1, eventArgs.RowIndex).Value
        End If
    End Sub

    Private Sub Handles_HomeStatsGrid_CellClick(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DataGridViewCellEventArgs) Handles HomeStatsGrid.CellClick
        If eventArgs.RowIndex > -1 Then
            ChosenStar.PlayerChosen = HomeStatsGrid.Item(1, eventArgs.RowIndex).Value
        End If
    End Sub

    Private Sub Handles_VisitorRosterGrid_CellClick(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DataGridViewCellEventArgs) Handles VisitorRosterGrid.CellClick
        If eventArgs.RowIndex > -1 Then
            ChosenStar.PlayerChosen = VisitorRosterGrid.Item(1, eventArgs.RowIndex).Value
        End If
    End Sub

    Private Sub Handles_VisitorStatsGrid_CellClick(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DataGridViewCellEventArgs) Handles VisitorStatsGrid.CellClick
        If eventArgs.RowIndex > -1 Then
            ChosenStar.PlayerChosen = VisitorStatsGrid.Item(1, eventArgs.RowIndex).Value
        End If
    End Sub

    ''' <summary>
    ''' Finds which of the ten coach-board slots was clicked, matching either its photo or its name
    ''' label, and moves the chosen player there. If nothing matches, Found stays 0.
    ''' </summary>
    Private Sub Handles_cboSub0Out_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim Found As Short
        Dim N As Integer

        Found = 0
        For N = 1 To 10
            ' The loop does not stop at a match, so if names repeat, the highest slot wins.
            If imgPlayer(N).Name = eventSender.name Or labPlayerName(N).Name = eventSender.name Then
                Found = N
            End If
        Next N

        ' PlayerChosen is reset to 0 whenever a strategy frame opens or switches, so a grid row
        ' must be clicked first; Found is passed on as it is.
        If ChosenStar.PlayerChosen > 0 Then
            ReplacePlayer(Found)
        End If
    End Sub

End Class
