Option Strict Off
Option Explicit On
Partial Public Class frmCollegeDraft
    Inherits System.Windows.Forms.Form

    Private ub As Short
    Private uc As Short
    'Timer used for time between picks if desired
    Private vg(5) As Short
    Private vp() As System.Windows.Forms.Label
    Private B30AA As System.Data.DataTable

    Private Sub labMediaGuide_Click(ByVal e As System.Object, ByVal i As System.EventArgs) Handles labMediaGuide.Click
        Dim Y As Short
        Dim ZZ(20) As Short
        fraRoster.Visible = False

        ' The table is cleared first so repeated clicks do not stack duplicate rows.
        B30AA.Clear()

        labMGCity.Text = TeamList.Item(League.TeamLoaded).GetCityName
        labMGTeam.Text = TeamList.Item(League.TeamLoaded).GetTeamName
        Dim tOldLogo0 As System.Drawing.Image = imgMGLogo0.Image
        Dim tOldLogo1 As System.Drawing.Image = imgMGLogo1.Image
        If fileExists(League.GetLogoPath & TeamList.Item(League.TeamLoaded).GetLogoPath) = True Then
            imgMGLogo0.Image = System.Drawing.Image.FromFile(League.GetLogoPath & (TeamList.Item(League.TeamLoaded).GetLogoPath))
            imgMGLogo1.Image = imgMGLogo0.Image
        Else
            imgMGLogo0.Image = Nothing
            imgMGLogo1.Image = Nothing
        End If
        If tOldLogo0 IsNot Nothing Then tOldLogo0.Dispose()
        If tOldLogo1 IsNot Nothing AndAlso tOldLogo1 IsNot tOldLogo0 Then tOldLogo1.Dispose()

        For Y = 1 To TeamList.Item(League.TeamLoaded).NumPlayers
            vm(Y) = TeamList.Item(League.TeamLoaded).GetCurrentPlayers(Y)
            ZZ(Y) = PlayerList.Item(vm(Y)).Position
        Next

        ' Empty slots get position 100 so the sort moves them after real players, and ID 0 so they
        ' are not added as rows.
        If TeamList.Item(League.TeamLoaded).NumPlayers < 15 Then
            For Y = TeamList.Item(League.TeamLoaded).NumPlayers + 1 To 15
                vm(Y) = 0
                ZZ(Y) = 100
            Next
        End If

        Dim X As Short
        Dim Temp As Short
        ' Fifteen passes over the 14 adjacent pairs fully sort 15 entries. vm is swapped with ZZ
        ' so each ID stays with its position.
        For Y = 1 To 15
            For X = 1 To 14
                If ZZ(X) > ZZ(X + 1) Then
                    Temp = ZZ(X)
                    ZZ(X) = ZZ(X + 1)
                    ZZ(X + 1) = Temp
                    Temp = vm(X)
                    vm(X) = vm(X + 1)
                    vm(X + 1) = Temp
                End If
            Next X
        Next Y

        For Y = 1 To 15
            If vm(Y) > 0 Then
                With PlayerList.Item(vm(Y))
                    ' The values must follow the column order of B30AA.
                    B30AA.Rows.Add(.JerseyNum, ConvertPosition(.Position), .GetFirstName & " " & .GetLastName, .GetDisplayHeight, CStr(.Weight) & " lbs", .Age, .GetCollege, .GetExperience(1), .PlayerID, .Position, .Height, .Weight)
                End With
            End If
        Next

        fraRoster.Visible = True

    End Sub
    Private Sub labMediaGuide_MouseEnter(ByVal e As System.Object, ByVal i As System.EventArgs) Handles labMediaGuide.MouseEnter
        imgIcon.Top = labMediaGuide.Top - 10
        imgIcon.Left = labMediaGuide.Left + ((((labMediaGuide.Width / 2)) - 15))
        imgIcon.Visible = True
    End Sub
    ''' <summary>
    ''' Only the countdown stops; ShowTimer keeps the ticker running while paused.
    ''' </summary>
    Private Sub chkPause_CheckedChanged(ByVal e As System.Object, ByVal i As System.EventArgs) Handles chkPause.CheckedChanged
        If chkPause.CheckState = CheckState.Unchecked Then
            Timer1.Enabled = True
        Else
            Timer1.Enabled = False
        End If
    End Sub
    Private Sub labPhone_MouseEnter(ByVal e As System.Object, ByVal i As System.EventArgs) Handles labPhone.MouseEnter
        imgIcon.Top = labPhone.Top - 10
        imgIcon.Left = labPhone.Left + ((((labPhone.Width / 2)) - 15))
        imgIcon.Visible = True
    End Sub
    Private Sub chkPosition_Click()
        FillDraftGrid()
    End Sub
    Private Sub labSuggested_Click(ByVal e As System.Object, ByVal i As System.EventArgs)
        Dim Y As Short
        Dim X As Short

        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        For X = 1 To 5
            ' The clicked label is matched by name against vp. Only slots holding a player (vg >
            ' 0) open a card.
            If vp(X).Name = e.Name AndAlso vg(X) > 0 Then
                ' PlayerOrder is wiped and then loaded with just the five players on show, for the
                ' card view.
                For Y = 1 To 1800
                    PlayerOrder(Y) = 0
                Next Y
                For Y = 1 To 5
                    PlayerOrder(Y) = vg(Y)
                Next Y
                frmRookieCard.txtPID.Text = CStr(vg(X))
                frmRookieCard.Visible = False
                frmRookieCard.ShowCard(X, True)
            End If

        Next X

    End Sub

    Private Sub labRookieGuide_Click(ByVal e As System.Object, ByVal i As System.EventArgs) Handles labRookieGuide.Click
        frmRookieGuide.Visible = False
        frmRookieGuide.ShowGuide()
    End Sub


    Private Sub labRookieGuide_MouseEnter(ByVal e As System.Object, ByVal i As System.EventArgs) Handles labRookieGuide.MouseEnter
        imgIcon.Top = labRookieGuide.Top - 10
        imgIcon.Left = labRookieGuide.Left + ((((labRookieGuide.Width / 2)) - 15))
        imgIcon.Visible = True
    End Sub

    Private Sub ShowTimer_Tick(ByVal e As System.Object, ByVal i As System.EventArgs) Handles ShowTimer.Tick
        Dim tDraftSpot(20) As Short
        Dim X As Short
        Dim Y As Short
        Dim Z As Short
        Dim tDraftPick(5) As Short
        Dim tPlayerCredit(5) As Integer
        uc = uc + 1
        ' ub runs from 1 to NumTeams + 1. The next two labels wrap to 1 and 2, so sShowTeams needs
        ' an entry at NumTeams + 1.
        If ub <= League.NumTeams - 1 Then
            labShowTeam0.Text = sShowTeams(ub)
            labShowTeam1.Text = sShowTeams(ub + 1)
            labShowTeam2.Text = sShowTeams(ub + 2)
        ElseIf ub = League.NumTeams Then
            labShowTeam0.Text = sShowTeams(ub)
            labShowTeam1.Text = sShowTeams(ub + 1)
            labShowTeam2.Text = sShowTeams(1)
        Else
            labShowTeam0.Text = sShowTeams(ub)
            labShowTeam1.Text = sShowTeams(1)
            labShowTeam2.Text = sShowTeams(2)
        End If

        Dim tOldShowLogo As System.Drawing.Image = imgShowTeamLogo.Image
        If ub <= League.NumTeams Then    'If normal team
            If fileExists(League.GetLogoPath & TeamList.Item(iShowTeamIDs(ub)).GetLogoPath) = True Then
                imgShowTeamLogo.Image = System.Drawing.Image.FromFile(League.GetLogoPath & (TeamList.Item(iShowTeamIDs(ub)).GetLogoPath))
            Else
                imgShowTeamLogo.Image = Nothing
            End If

        Else
            If fileExists(League.GetLogoPath & League.GetLeagueLogoPath(1)) = True Then
                imgShowTeamLogo.Image = System.Drawing.Image.FromFile((League.GetLogoPath & League.GetLeagueLogoPath(1)))
            Else
                imgShowTeamLogo.Image = Nothing
            End If

        End If
        If tOldShowLogo IsNot Nothing Then tOldShowLogo.Dispose()

        Y = 0
        Z = 0


        ' Slot NumTeams + 1 of the ticker is the best-available segment. It has five steps, with
        ' uc as position number 1 to 5 matching the comments below. Each tick shows the
        ' highest-credit undrafted player at that position, or a blank if there is none.
        If ub = League.NumTeams + 1 Then 'This is a show for J.P.'s best plays
            Y = 5
            If uc <= Y Then
                tDraftPick(uc) = 0
                tPlayerCredit(uc) = 0
                For X = 1 To iNumProspects
                    If vc(X).Credits > tPlayerCredit(uc) And vc(X).PositionNumber = uc And vc(X).Drafted = False Then
                        tDraftPick(uc) = vc(X).PID
                        tPlayerCredit(uc) = vc(X).Credits
                    End If
                Next X
            End If


        Else

            ' This collects every overall pick this team holds across both rounds. Y is the
            ' segment length, so a team with no picks moves on at once.
            For X = 1 To League.NumTeams * 2
                If intOrder(X) = iShowTeamIDs(ub) Then
                    Y = Y + 1
                    Z = Z + 1
                    tDraftSpot(Z) = X
                End If
            Next X

        End If
        ' Past the last step, move to the next team, wrapping after the best-available slot. uc
        ' resets so the next tick shows step 1.
        If uc > Y Then       'Run through players in each round, last player flush timer
            ub = ub + 1
            If ub > League.NumTeams + 1 Then
                ub = 1
            End If
            uc = 0
        ElseIf ub = League.NumTeams + 1 Then  'This is a show for J.P.'s best plays
            ShowTimer.Interval = 5000
            labShowRound.Text = ""
            labShowPick.Text = ""
            If tDraftPick(uc) > 0 Then
                labShowPlayer.Text = PlayerList.Item(tDraftPick(uc)).GetFirstName & " " & PlayerList.Item(tDraftPick(uc)).GetLastName & " (" & PlayerList.Item(tDraftPick(uc)).GetCollege & ")"
            Else
                labShowPlayer.Text = " "
            End If
            If uc = 1 Then
                labShowComment.Text = "J.P.'s Best Point Guard Available"
            ElseIf uc = 2 Then
                labShowComment.Text = "J.P.'s Best Shooting Guard Available"
            ElseIf uc = 3 Then
                labShowComment.Text = "J.P.'s Best Small Forward Available"
            ElseIf uc = 4 Then
                labShowComment.Text = "J.P.'s Best Power Forward Available"
            ElseIf uc = 5 Then
                labShowComment.Text = "J.P.'s Best Center Available"
            End If

        Else

            ' Spots above NumTeams are round 2 and are stored by round position in column 2.
            ' Example with 30 teams: spot 37 is row 7, round 2.
            If tDraftSpot(uc) <= League.NumTeams Then
                labShowRound.Text = "RD 1"
            Else
                labShowRound.Text = "RD 2"
            End If

            labShowPick.Text = CStr(tDraftSpot(uc))
            ' Spots at or past iOverallPick have not been picked yet, so they show blank and move on after 2
            ' seconds. Made picks stay 5 seconds.
            If tDraftSpot(uc) >= iOverallPick Then   'If There hasn't been time to get this processed, they must have a pick and buch mode coming
                ShowTimer.Interval = 2000
                labShowPlayer.Text = ""
                labShowComment.Text = ""
            ElseIf tDraftSpot(uc) < iOverallPick Then
                ShowTimer.Interval = 5000
                If tDraftSpot(uc) <= League.NumTeams Then

                    labShowPlayer.Text = C10A1(tDraftSpot(uc), 1)
                    labShowPlayer.Text = labShowPlayer.Text & " / " & uy(tDraftSpot(uc), 1)
                    labShowComment.Text = GetDraftFact(iShowTeamIDs(ub), ux(tDraftSpot(uc), 1))


                Else
                    labShowPlayer.Text = C10A1(tDraftSpot(uc) - League.NumTeams, 2)
                    labShowPlayer.Text = labShowPlayer.Text & " / " & uy(tDraftSpot(uc) - League.NumTeams, 2)
                    labShowComment.Text = GetDraftFact(iShowTeamIDs(ub), ux(tDraftSpot(uc) - League.NumTeams, 2))


                End If
            End If
        End If
    End Sub


    Private Sub Timer1_Tick(ByVal e As System.Object, ByVal i As System.EventArgs) Handles Timer1.Tick
        System.Windows.Forms.Application.DoEvents()

        iSecondsLeft = iSecondsLeft - 1

        ' Example: iSecondsLeft = 125 shows 2:05. iSecondsLeft = -5 gives iClockSeconds = -5 and iClockMinutes = Int(-0.08) = -1, so both
        ' are clamped and the clock holds at 0:00.
        iClockSeconds = iSecondsLeft Mod 60
        iClockMinutes = Int(iSecondsLeft / 60)
        If iClockSeconds <= 0 And iClockMinutes <= 0 Then
            iClockSeconds = 0
            iClockMinutes = 0
        End If

        labClock.Text = CStr(iClockMinutes) & ":" & Format(iClockSeconds, "00")
        ' iSecondsLeft drops by exactly 1 per tick, so it equals iCPUPickTime on one tick only; that tick commits the
        ' player ChooseCPUPick stored in iCPUPickPID. With iCPUPickTime = 0 the pick lands when the clock reads 0:00.
        If iSecondsLeft = iCPUPickTime And iCurrentDraftRound <= 2 Then
            'Processes a new pick, changes timer to length setting

            iSelectedPID = iCPUPickPID

            MakePick()
        End If

    End Sub
    Private Sub ChooseCPUPick()
        'Large sub that records the pick of an AI team
        Dim tSelected As Boolean
        Dim HighBidder As Object
        Dim X As Integer
        Dim Z As Object
        Dim tPlayerCredits(5) As Integer
        Dim tPlayerID(5) As Object
        Dim tDraftSpot(5) As Short
        Dim tPositionOrder(5) As Short
        Dim tOtherPositions(5) As Integer


        tSelected = False
        For X = 1 To 5
            tPlayerCredits(X) = 0
            tPlayerID(X) = 0
        Next
        'First find the highest value player for each position
        For Z = 1 To 5
            For X = 1 To iNumProspects
                If vc(X).PID > 0 And vc(X).Drafted = False And vc(X).PositionNumber = Z Then
                    ' CoachCredits is stored on the shared vc entry and recomputed for whichever
                    ' team is picking, so it only reflects the last team evaluated.
                    vc(X).CoachCredits = CreateCHARACTERN(vc(X).PID, intOrder(iOverallPick))
                    'Then make some slight adjustments to restore the luster of the game.
                    If vd((intOrder(iOverallPick))).DPressure >= 9 Then  'If the coach employs a defensive intense style
                        If vc(X).Defender < 80 Then '  But the player is not a great defender reduce their appeal to the coach
                            vc(X).CoachCredits = Int(vc(X).CoachCredits * 0.9)
                        End If
                    ElseIf vd((intOrder(iOverallPick))).DPressure >= 7 Then
                        If vc(X).Defender < 70 Then '  But player  is not a good defender reduce appeal to coach
                            vc(X).CoachCredits = Int(vc(X).CoachCredits * 0.9)
                        End If
                    ElseIf vd((intOrder(iOverallPick))).DPressure >= 4 Then
                        If vc(X).Defender < 60 Then '  But player  is a terrrible defender  reduce appeal to coach
                            vc(X).CoachCredits = Int(vc(X).CoachCredits * 0.9)
                        End If
                    End If
                    'Then adjust based on the work ethic of the player
                    'And work ethic has less of an impact the worse it gets
                    If vc(X).WorkEthic >= 80 Then
                        vc(X).CoachCredits = Int(vc(X).CoachCredits * 1.05)
                    ElseIf vc(X).WorkEthic >= 60 Then
                        vc(X).CoachCredits = Int(vc(X).CoachCredits * 1.025)
                    ElseIf vc(X).WorkEthic >= 40 Then
                        vc(X).CoachCredits = Int(vc(X).CoachCredits * 1)
                    ElseIf vc(X).WorkEthic >= 20 Then
                        vc(X).CoachCredits = Int(vc(X).CoachCredits * 0.975)
                    Else
                        vc(X).CoachCredits = Int(vc(X).CoachCredits * 0.95)
                    End If
                    'Then save the value
                    If vc(X).CoachCredits > tPlayerCredits(Z) Then
                        tPlayerCredits(Z) = vc(X).CoachCredits
                        tPlayerID(Z) = vc(X).PID
                    End If
                End If
            Next X

        Next Z
        'Then run through them and find the highest value player
        Dim PosAt As Short
        Dim HighValue As Integer
        HighValue = 0
        HighBidder = 0

        For X = 1 To 5

            If tPlayerCredits(X) > HighValue Then
                HighValue = tPlayerCredits(X)
                HighBidder = tPlayerID(X)
                PosAt = X
            End If

        Next X
        'Then see if they have a high enough value to forego
        'this decision


        For X = 1 To iNumProspects
            'Next to do is is run through the draft players
            If vc(X).PID = HighBidder Then
                'When we hit the draft player x is at,
                'get his/her value
                If vc(X).CoachCredits >= 2000 Then
                    tSelected = True
                End If

            End If

        Next X
        If tSelected Then
            If iCurrentDraftRound = 1 And iOverallPick = 1 Then
                iCPUPickTime = Int(Rnd() * 30) + 210
            ElseIf iCurrentDraftRound = 1 Then
                iCPUPickTime = Int(Rnd() * 60) + 150
            Else
                iCPUPickTime = Int(Rnd() * 45) + 45
            End If
        End If
        Dim Y As Short
        If tSelected = False Then
            'If we aren't taking a player, see if they have any players they like filling another need
            'If so, select the player in preference to lowest credit


            'First subtract positions value from top pick
            'before selection
            For Z = 1 To 5
                ' Surplus is the best score at a position minus what the team already values
                ' there. The start of -1000 lets a negative surplus win. If every surplus is -1000
                ' or lower, Y stays 1.
                tOtherPositions(Z) = tPlayerCredits(Z) - vb(intOrder(iOverallPick)).OtherPosCred(Z)
            Next Z


            'See if we have any players we like at other positions
            HighValue = -1000
            ' Y starts at 1 so it always indexes a valid position even if no surplus beats the
            ' start value.
            Y = 1
            For Z = 1 To 5
                If tOtherPositions(Z) > HighValue Then
                    HighValue = tOtherPositions(Z)
                    Y = CShort(Z)

                End If
            Next Z
            If tOtherPositions(CShort(Y)) >= 300 Then
                'Then the value of our best player over the next best player
                HighBidder = tPlayerID(Y)
                tSelected = True

                If Y <> PosAt Then 'If it's a different player, perform one more check
                    ' The need-based choice is dropped if it is under 85% of the overall best.
                    ' Example: 1000 / 1200 = 0.83, so the top player is taken.
                    If CDbl(tPlayerCredits(Y)) / CDbl(tPlayerCredits(PosAt)) < 0.85 Then
                        HighBidder = tPlayerID(PosAt)
                    End If
                End If
            End If

        End If
        If tSelected Then
            If iCurrentDraftRound = 1 Then
                'The bottom round needed this change
                iCPUPickTime = Int(Rnd() * 30) + 150
            Else
                iCPUPickTime = Int(Rnd() * 30) + 45
            End If
        End If

        If tSelected = False Then
            HighValue = 0
            'First find top player at other than needed position
            If tSelected = False Then
                For Z = 1 To 5
                    If tPlayerCredits(Z) > vb(intOrder(iOverallPick)).OtherPosCred(Z) And _
                        tPlayerCredits(Z) > HighValue Then
                        'if we like the player better than another player
                        'we already have
                        HighValue = tPlayerCredits(Z)
                        Y = CShort(Z)

                        HighBidder = tPlayerID(Z)
                        tSelected = True
                    End If
                Next Z
            End If

            If tSelected = False Then
                ' vl records that the pick fell through to the fallback choices.
                vl = True
                'Player not found, probably no other players left that they like
                If vb(intOrder(iOverallPick)).NumAtPos(PosAt) < 3 Then
                    'If they need a player at the position period, take the best player there
                    HighBidder = tPlayerID(PosAt)
                    tSelected = True
                Else
                    'Take the best player at a position needed less than 3
                    For Z = 1 To 5
                        If vb(intOrder(iOverallPick)).NumAtPos(Z) < 3 Then
                            If tPlayerID(Z) > 0 Then
                                HighBidder = tPlayerID(Z)
                                tSelected = True
                                ' Setting Z to 5 makes Next step past 5 and leave the loop on the
                                ' first hit.
                                Z = 5
                            End If
                        End If
                    Next Z

                    If tSelected = False Then

                        For Z = 1 To 5
                            If tPlayerID(Z) > 0 Then
                                HighBidder = tPlayerID(Z)
                                tSelected = True
                                Z = 5
                            End If
                        Next Z

                    End If

                End If

            ElseIf Y <> PosAt Then
                'Then a higher passing player was found
                If CDbl(tPlayerCredits(Y)) / CDbl(tPlayerCredits(PosAt)) < 0.75 Then
                    HighBidder = tPlayerID(PosAt)
                End If

            End If

        End If

        ' Whenever a player is selected, this block runs last, so its delay is the one kept. The
        ' delays set at 408 and 453 are always overwritten, because tSelected is still True here.
        If tSelected Then
            If iCurrentDraftRound = 1 Then
                iCPUPickTime = Int(Rnd() * 60) + 60
            Else
                iCPUPickTime = Int(Rnd() * 30) + 30
            End If
        End If

        ' For teams flagged in va the delay is 0, so the pick waits for the clock to run out.
        If va(intOrder(iOverallPick)) = True Then iCPUPickTime = 0

        iCPUPickPID = CShort(HighBidder)
        If tSelected = False Then
            ' With no player chosen, the whole evaluation runs again.
            ChooseCPUPick()
        End If

    End Sub
End Class
