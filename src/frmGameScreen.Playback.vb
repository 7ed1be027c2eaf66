' Plays back a simulated basketball game on screen. Form_Load places the panels, gathers the
' control arrays, wires their events and binds the play and offense lists. Timer1 is the main
' clock: each tick runs one possession through PlayGame, then decides whether to keep running
' based on dead balls, the pause box and six-foul players. MoveTimer and PopupTimer take their
' intervals from Timer1, which the speed buttons set from labSimSpeed. The m_bEndGame string links
' AnimateAdvance, which sets it to "Yes" once the game is over, and ContinueGame, which then shows
' the postgame or halts on "End".
Partial Public Class frmGameScreen
    Inherits System.Windows.Forms.Form

    Friend WithEvents labAwayPlay8 As System.Windows.Forms.Label
    Friend WithEvents labAwayPlay7 As System.Windows.Forms.Label
    Friend WithEvents labAwayPlay6 As System.Windows.Forms.Label
    Friend WithEvents labAwayPlay5 As System.Windows.Forms.Label
    Friend WithEvents labAwayPlay4 As System.Windows.Forms.Label
    Friend WithEvents labAwayPlay3 As System.Windows.Forms.Label
    Friend WithEvents labAwayPlay2 As System.Windows.Forms.Label
    Friend WithEvents labAwayPlay1 As System.Windows.Forms.Label
    Friend WithEvents labAwayPlay0 As System.Windows.Forms.Label
    Friend WithEvents picTimeOutCover1 As System.Windows.Forms.Panel
    Friend WithEvents cmbChoosePlay1 As System.Windows.Forms.ComboBox
    Friend WithEvents butCloseStrategy1 As System.Windows.Forms.Button
    Friend WithEvents butCloseStrategy0 As System.Windows.Forms.Button
    Friend WithEvents picTimeOutCover0 As System.Windows.Forms.Panel
    Friend WithEvents cmbPlayer20 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbPlayer10 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbChoosePlay0 As System.Windows.Forms.ComboBox
    Friend WithEvents imgRef_8sec As System.Windows.Forms.PictureBox
    Friend WithEvents imgRef_dead As System.Windows.Forms.PictureBox
    Friend WithEvents imgRef_deffoul As System.Windows.Forms.PictureBox
    Friend WithEvents imgRef_kicked As System.Windows.Forms.PictureBox
    Friend WithEvents imgRef_tech As System.Windows.Forms.PictureBox
    Friend WithEvents imgRef_offfoul As System.Windows.Forms.PictureBox
    Friend WithEvents imgRef_timeout As System.Windows.Forms.PictureBox
    Friend WithEvents imgRef_travel As System.Windows.Forms.PictureBox

    Private Sub Form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MdiParent = CType(frmBackground, Form)
        ' Bitmap.FromFile throws if the resource file is missing under the application folder, so
        ' the form cannot load without it.
        BackgroundImage = Bitmap.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/" & "gamescreen.res")

        ' Centers the options panel over the background form, e.g. a background 800 wide and a
        ' panel 300 wide gives Left = 250.
        fraOptions.Left = (frmBackground.Width / 2) - (fraOptions.Width / 2)
        fraOptions.Top = (frmBackground.Height / 2) - (fraOptions.Height / 2)

        ' Both strategy panels are placed at the same spot, so they overlap exactly.
        fraStrategy0.Left = 7
        fraStrategy0.Top = 23
        fraStrategy1.Left = 7
        fraStrategy1.Top = 23

        ' The loop below indexes these arrays from 1 to 5, so each returned array must hold those
        ' indexes.
        cmbAwayDefender = getControlArrayPanel(Me, fraStrategy1, "cmbAwayDefender", "")
        cmbHomeDefender = getControlArrayPanel(Me, fraStrategy0, "cmbHomeDefender", "")

        ' These arrays span both strategy panels and are indexed 1 to 10 below.
        imgPlayer = getControlArrayTwoPanel(Me, fraStrategy0, fraStrategy1, "imgPlayer", "")
        labPlayerName = getControlArrayTwoPanel(Me, fraStrategy0, fraStrategy1, "labPlayerName", "")

        imgEN = getControlArrayTwoPanel(Me, fraStrategy0, fraStrategy1, "imgEN", "")
        labPFs = getControlArrayTwoPanel(Me, fraStrategy0, fraStrategy1, "labPFs", "")

        ' All five defender combos on a side share one handler, so that handler has to use the
        ' sender to tell them apart.
        For j As Integer = 1 To 5

            AddHandler cmbAwayDefender(j).SelectedIndexChanged, AddressOf Handles_cboAssign1a_SelectedIndexChanged
            AddHandler cmbHomeDefender(j).SelectedIndexChanged, AddressOf Handles_cboAssign0a_SelectedIndexChanged
        Next j

        ' A click on either a player's picture or name goes to the same handler.
        For h As Integer = 1 To 10

            AddHandler imgPlayer(h).Click, AddressOf Handles_cboSub0Out_Click
            AddHandler labPlayerName(h).Click, AddressOf Handles_cboSub0Out_Click
        Next h

        ' Resetting to "No" makes ContinueGame resume play instead of taking an end-of-game branch
        ' left over from a previous game.
        m_bEndGame = "No"
        m_iTickerCount = 0
        ' The ticker runs only for game types above zero; otherwise the day label is blanked.
        If PlayGame.GameType > 0 Then
            TickerTimer.Enabled = True
        Else
            labDay.Text = ""
        End If
        Call ClearComboBoxes()
        Top = 26
        Left = 3
    End Sub

    Private Sub butFast_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butFast.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        ' Val parses the label, so a new speed is one step above the shown value.
        labSimSpeed.Text = Val(labSimSpeed.Text) + 1
        ' Interval falls 150 ms per speed step: speed 1 gives 1360 ms, speed 5 gives 760 ms, and
        ' speed 10 gives 10 ms. MoveTimer and PopupTimer pick up the new value on their next tick.
        Timer1.Interval = (1500 - (Val(labSimSpeed.Text) * 150)) + 10
        ' The button at the reached limit is disabled; any speed between 2 and 9 enables both.
        If Val(labSimSpeed.Text) = 10 Then
            butFast.Enabled = False
        ElseIf Val(labSimSpeed.Text) = 1 Then
            butSlow.Enabled = False
        Else
            butFast.Enabled = True
            butSlow.Enabled = True
        End If

    End Sub

    Private Sub butOptions_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butOptions.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        ' Hides all ten energy images before showing the options panel.
        imgAwayEN1.Visible = False
        imgAwayEN2.Visible = False
        imgAwayEN3.Visible = False
        imgAwayEN4.Visible = False
        imgAwayEN5.Visible = False
        imgHomeEN1.Visible = False
        imgHomeEN2.Visible = False
        imgHomeEN3.Visible = False
        imgHomeEN4.Visible = False
        imgHomeEN5.Visible = False

        fraOptions.Visible = True
    End Sub

    Private Sub butPause_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butPause.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        ' The ambience loop is stopped only when sound is on (g_iSound = 1).
        If g_iSound = 1 Then
            StopLoopSound()
        End If

        PlayGame.IsPaused = True

        ' Turning off Timer1 stops new possessions; the other timers are left as they are.
        Timer1.Enabled = False
    End Sub

    Private Sub butPlay_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butPlay.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        If g_iSound = 1 Then
            PlayLoopSound(True, "\audio\ingame\ambience.wav")
        End If
        PlayGame.IsPaused = False
        ' ContinueGame decides whether Timer1 actually restarts, so Play can still be blocked by a
        ' fouled-out player or the end of the game.
        Call ContinueGame()
    End Sub

    Private Sub butSlow_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butSlow.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        ' Uses the same interval formula and limit checks as butFast_Click, one step lower.
        labSimSpeed.Text = Val(labSimSpeed.Text) - 1
        Timer1.Interval = (1500 - (Val(labSimSpeed.Text) * 150)) + 10
        If Val(labSimSpeed.Text) = 10 Then
            butFast.Enabled = False
        ElseIf Val(labSimSpeed.Text) = 1 Then
            butSlow.Enabled = False
        Else
            butFast.Enabled = True
            butSlow.Enabled = True
        End If
    End Sub

    Private Sub butMod_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butMod.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        ' On screens wider than 1024 the stats window goes to the right of the background form;
        ' otherwise it sits 10 pixels inside the background's left edge.
        If Screen.PrimaryScreen.Bounds.Width > 1024 Then
            frmGameScreenMod.Left = frmBackground.Left + frmBackground.Width + 10
        Else
            frmGameScreenMod.Left = frmBackground.Left + 10
        End If

        frmGameScreenMod.Top = frmBackground.Top + 10

        ' Each click toggles the stats window's visibility.
        If frmGameScreenMod.Visible = True Then
            frmGameScreenMod.Visible = False
        Else
            frmGameScreenMod.Visible = True
        End If

    End Sub
    Private Sub frmGameScreen_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim KeyCode As Short = e.KeyCode
        Dim Shift As Short = e.KeyData \ &H10000
        ' Top-row digit keys (codes 48 to 57) call play 0 to 9.
        If (KeyCode >= Asc("0") And KeyCode <= Asc("9")) Then
            PlayGame.CallPlay(KeyCode - Asc("0"))
        ElseIf (KeyCode >= 96 And KeyCode <= 105) Then
            PlayGame.CallPlay(KeyCode - 96)
        End If

    End Sub
    Private Sub ClearComboBoxes()
        ' The backing lists are emptied first so that repeated calls do not add the entries twice.
        cmbAwayPossibilities.Clear()
        cmbHomePossibilities.Clear()
        cmbOffSet0Possibilities.Clear()
        cmbOffSet1Possibilities.Clear()
        cmbOffSet0.Items.Clear()
        cmbChoosePlay0.Items.Clear()
        cmbOffSet1.Items.Clear()
        cmbChoosePlay1.Items.Clear()

        ' In both offense lists, value 0 means man and value 1 means zone.
        cmbOffSet0Possibilities.Add(New ValueDescriptionPair(0, "man offense"))
        cmbOffSet0Possibilities.Add(New ValueDescriptionPair(1, "zone offense"))
        cmbOffSet1Possibilities.Add(New ValueDescriptionPair(0, "man offense"))
        cmbOffSet1Possibilities.Add(New ValueDescriptionPair(1, "zone offense"))

        'Away team plays
        cmbAwayPossibilities.Add(New ValueDescriptionPair(0, "No Play"))
        cmbAwayPossibilities.Add(New ValueDescriptionPair(1, "Isolation"))
        cmbAwayPossibilities.Add(New ValueDescriptionPair(2, "Pick and Roll"))
        cmbAwayPossibilities.Add(New ValueDescriptionPair(3, "Three Pointer"))

        'Home team plays
        cmbHomePossibilities.Add(New ValueDescriptionPair(0, "No Play"))
        cmbHomePossibilities.Add(New ValueDescriptionPair(1, "Isolation"))
        cmbHomePossibilities.Add(New ValueDescriptionPair(2, "Pick and Roll"))
        cmbHomePossibilities.Add(New ValueDescriptionPair(3, "Three Pointer"))

        ' Each combo shows Description and returns Value as its SelectedValue, so code reads the
        ' numeric play or offense code.
        cmbOffSet0.DisplayMember = "Description"
        cmbOffSet0.ValueMember = "Value"
        cmbOffSet0.DataSource = cmbOffSet0Possibilities

        cmbOffSet1.DisplayMember = "Description"
        cmbOffSet1.ValueMember = "Value"
        cmbOffSet1.DataSource = cmbOffSet1Possibilities

        cmbChoosePlay0.DisplayMember = "Description"
        cmbChoosePlay0.ValueMember = "Value"
        ' cmbChoosePlay0 is bound to the away list and cmbChoosePlay1 to the home list.
        cmbChoosePlay0.DataSource = cmbAwayPossibilities

        cmbChoosePlay1.DisplayMember = "Description"
        cmbChoosePlay1.ValueMember = "Value"
        cmbChoosePlay1.DataSource = cmbHomePossibilities
    End Sub

    Private Sub HalfTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles HalfTimer.Tick
        ' Halftime appears on the fifth tick. The timer then disables itself and resets its
        ' counter so it can be used again.
        m_bWithinHalfSecs = m_bWithinHalfSecs + 1
        If m_bWithinHalfSecs = 5 Then
            PlayGame.ShowHalftime()
            HalfTimer.Enabled = False
            m_bWithinHalfSecs = 0
        End If
    End Sub
    Private Sub MoveTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MoveTimer.Tick
        ' Runs ten times as often as Timer1, truncated by Int, e.g. 760 ms becomes 76 ms.
        MoveTimer.Interval = Int(Timer1.Interval / 10)
        ' The counter is passed to MovePlayers as the movement step. It wraps after (11 - speed) *
        ' 2 steps, e.g. speed 5 runs steps 1 to 12 and speed 10 runs only 1 and 2.
        m_bWithinMS = m_bWithinMS + 1
        PlayGame.MovePlayers((m_bWithinMS))
        If m_bWithinMS >= ((11 - Val(labSimSpeed.Text)) * 2) Then
            m_bWithinMS = 0
        End If

    End Sub

    Private Sub PopupTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PopupTimer.Tick
        ' Uses four Timer1 intervals. The first tick shows the popup and the next tick hides it,
        ' so the popup stays up for one interval.
        PopupTimer.Interval = Timer1.Interval * 4
        If imgPopUp.Visible = False Then
            labPopUp1.Visible = True
            imgPopUp.Visible = True
            imgPopupLogo.Visible = True
        Else
            labPopUp1.Visible = False
            imgPopUp.Visible = False
            imgPopupLogo.Visible = False
            ' On hiding, the timer also stops itself and clears the green and red boxes.
            PopupTimer.Enabled = False
            imgGreenBox.Visible = False
            imgRedBox.Visible = False
        End If

    End Sub

    Private Sub TickerTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TickerTimer.Tick
        Dim GameTime As String
        Dim GameMin As Short

        ' Cycles one game at a time through the games scheduled on the current date, wrapping back
        ' to the first after the last.
        m_iTickerCount = m_iTickerCount + 1
        If m_iTickerCount > ScheduleList(CInt(League.GameDate)).Count() Then
            m_iTickerCount = 1
        End If

        ' Maps the quarter and the minutes left to a segment from 1 to 16, four per quarter in
        ' 3-minute bands, e.g. quarter 3 with 4 minutes left gives segment 11.
        Select Case PlayGame.Quarter
            Case 1
                GameTime = "1st Quarter"
                If PlayGame.Minutes >= 9 Then
                    GameMin = 1
                ElseIf PlayGame.Minutes >= 6 Then
                    GameMin = 2
                ElseIf PlayGame.Minutes >= 3 Then
                    GameMin = 3
                Else
                    GameMin = 4
                End If
            Case 2
                GameTime = "2nd Quarter"
                If PlayGame.Minutes >= 9 Then
                    GameMin = 5
                ElseIf PlayGame.Minutes >= 6 Then
                    GameMin = 6
                ElseIf PlayGame.Minutes >= 3 Then
                    GameMin = 7
                Else
                    GameMin = 8
                    ' Under 3 minutes in the 2nd quarter the label reads "Half", and under 3
                    ' minutes in the 4th it reads "Final". Quarters above 4 also fall to "Final"
                    ' with segment 16.
                    GameTime = "Half"
                End If
            Case 3
                GameTime = "3rd Quarter"
                If PlayGame.Minutes >= 9 Then
                    GameMin = 9
                ElseIf PlayGame.Minutes >= 6 Then
                    GameMin = 10
                ElseIf PlayGame.Minutes >= 3 Then
                    GameMin = 11
                Else
                    GameMin = 12
                End If
            Case 4
                GameTime = "4th Quarter"
                If PlayGame.Minutes >= 9 Then
                    GameMin = 13
                ElseIf PlayGame.Minutes >= 6 Then
                    GameMin = 14
                ElseIf PlayGame.Minutes >= 3 Then
                    GameMin = 15
                Else
                    GameMin = 16
                    GameTime = "Final"
                End If
            Case Else
                GameTime = "Final"
                GameMin = 16
        End Select


        ' The ticker text is updated only while g_iProgress is 0.
        If g_iProgress = 0 Then
            With ScheduleList((League.GameDate)).Item(m_iTickerCount)
                ' When the home value at segment 16 is zero, the matchup is shown without scores.
                If .GetHomeInc(16) = 0 Then
                    ' Dates up to 26 show team names only; later dates add each team's wins-losses
                    ' record.
                    If League.GameDate <= 26 Then
                        labGame.Text = TeamList.Item(.Visitor).GetTeamName & _
                                                    " @ " & TeamList.Item(.Home).GetTeamName()
                    Else
                        ' Team ids below 500 come from TeamList; others index SummerTeamList
                        ' offset by 468, e.g. id 501 reads item 33.
                        If .Home < 500 Then
                            labGame.Text = TeamList.Item(.Visitor).GetTeamName & " (" & _
                (TeamList.Item(.Visitor).Wins) & "-" & (TeamList.Item(.Visitor).Losses) & ")" & _
                " @ " & TeamList.Item(.Home).GetTeamName() & " (" & _
                (TeamList.Item(.Home).Wins) & "-" & (TeamList.Item(.Home).Losses) & ")"
                        Else
                            labGame.Text = SummerTeamList.Item((CInt(.Visitor) - 468)).GetTeamName & " (" & _
                (SummerTeamList.Item(CInt(.Visitor) - 468).Wins) & "-" & (SummerTeamList.Item(CInt(.Visitor) - 468).Losses) & ")" & _
                " @ " & SummerTeamList.Item(CInt(.Home) - 468).GetTeamName() & " (" & _
                (SummerTeamList.Item(CInt(.Home) - 468).Wins) & "-" & (SummerTeamList.Item(CInt(.Home) - 468).Losses) & ")"
                        End If
                    End If

                Else
                    ' Otherwise both teams' values at the current segment are shown with the
                    ' period label.
                    If .Home < 500 Then
                        labGame.Text = TeamList.Item(.Visitor).GetTeamName() & " - " & .GetVisitorInc(GameMin) & _
                  "   @   " & TeamList.Item(.Home).GetTeamName() & " - " & .GetHomeInc(GameMin) & _
                  "     " & GameTime
                    Else
                        labGame.Text = SummerTeamList.Item((CInt(.Visitor) - 468)).GetTeamName() & " - " & .GetVisitorInc(GameMin) & _
                  "   @   " & SummerTeamList.Item((CInt(.Home) - 468)).GetTeamName() & " - " & .GetHomeInc(GameMin) & _
                  "     " & GameTime
                    End If

                End If
            End With

        End If
    End Sub
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The possession is run before the dead-ball check, so the pause and foul tests apply to
        ' the state it leaves behind.
        Call AnimateAdvance()
        If PlayGame.IsDeadball = True Then
            ' With the pause box checked, play halts at every dead ball until Play is pressed.
            If chkPause.CheckState = System.Windows.Forms.CheckState.Checked Then
                Timer1.Enabled = False
            Else
                Dim bPF As Boolean = False
                For i As Short = 1 To 5
                    ' A value of 6 in column 9 of any of the first five rows of either stats grid
                    ' counts as fouled out and stops the clock.
                    If frmGameScreenMod.HomeStatsGrid.Item(9, i - 1).Value = 6 Then
                        bPF = True
                    End If
                    If frmGameScreenMod.AwayStatsGrid.Item(9, i - 1).Value = 6 Then
                        bPF = True
                    End If
                Next i
                If bPF = True Then
                    Timer1.Enabled = False
                    MsgBox("ATTENTION: A player has fouled out and must be replaced before continuing.")
                Else
                    Timer1.Enabled = True
                End If
            End If
        Else
            If PlayGame.IsDeadball = False Then
                Timer1.Enabled = True
            End If
        End If
    End Sub
    Private Sub AnimateAdvance()
        With PlayGame
            ' Once the game is over, no more possessions run; the "Yes" flag makes the next
            ' ContinueGame call show the postgame.
            If (.IsEndOfGame = False) Then
                .RunPossession()
            Else
                m_bEndGame = "Yes"
            End If
        End With
    End Sub

    Public Sub ContinueGame()
        Dim bPF As Boolean = False

        ' For any state other than "Yes" or "End", the same six-foul check as in Timer1_Tick runs
        ' before the clock restarts.
        If m_bEndGame <> "Yes" And m_bEndGame <> "End" Then
            For i As Short = 1 To 5
                If frmGameScreenMod.HomeStatsGrid.Item(9, i - 1).Value = 6 Then
                    bPF = True
                End If
                If frmGameScreenMod.AwayStatsGrid.Item(9, i - 1).Value = 6 Then
                    bPF = True
                End If
            Next i

            If bPF = True Then
                MsgBox("ATTENTION: A player has fouled out and must be replaced before continuing.")
            Else
                Timer1.Enabled = True
                ' The play-by-play box is reset to a single space when play resumes.
                frmGameScreenMod.txtPBP.Text = " "
            End If
        ElseIf m_bEndGame = "Yes" Then
            If g_iSound = 1 Then
                StopLoopSound()
            End If
            TickerTimer.Enabled = False
            PlayGame.ShowPostGame()
            Me.Visible = False
        Else
            If g_iSound = 1 Then
                StopLoopSound()
            End If
            m_bEndGame = "Yes"
            Timer1.Enabled = False
            chkPause.CheckState = System.Windows.Forms.CheckState.Checked
        End If
    End Sub


End Class
