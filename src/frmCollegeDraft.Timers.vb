Option Strict Off
Option Explicit On
Partial Public Class frmCollegeDraft
    Inherits System.Windows.Forms.Form

    Private iShowTeam As Short
    Private iShowStep As Short
    'Timer used for time between picks if desired
    Private iSuggestedPIDs(5) As Short
    Private labSuggestions() As System.Windows.Forms.Label
    Private dtMediaGuideRoster As System.Data.DataTable

    Private Sub labMediaGuide_Click(ByVal e As System.Object, ByVal i As System.EventArgs) Handles labMediaGuide.Click
        Dim Y As Short
        Dim ZZ(20) As Short
        fraRoster.Visible = False

        ' The table is cleared first so repeated clicks do not stack duplicate rows.
        dtMediaGuideRoster.Clear()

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
            iMediaGuidePIDs(Y) = TeamList.Item(League.TeamLoaded).GetCurrentPlayers(Y)
            ZZ(Y) = PlayerList.Item(iMediaGuidePIDs(Y)).Position
        Next

        ' Empty slots get position 100 so the sort moves them after real players, and ID 0 so they
        ' are not added as rows.
        If TeamList.Item(League.TeamLoaded).NumPlayers < 15 Then
            For Y = TeamList.Item(League.TeamLoaded).NumPlayers + 1 To 15
                iMediaGuidePIDs(Y) = 0
                ZZ(Y) = 100
            Next
        End If

        Dim X As Short
        Dim Temp As Short
        ' Fifteen passes over the 14 adjacent pairs fully sort 15 entries. iMediaGuidePIDs is swapped with ZZ
        ' so each ID stays with its position.
        For Y = 1 To 15
            For X = 1 To 14
                If ZZ(X) > ZZ(X + 1) Then
                    Temp = ZZ(X)
                    ZZ(X) = ZZ(X + 1)
                    ZZ(X + 1) = Temp
                    Temp = iMediaGuidePIDs(X)
                    iMediaGuidePIDs(X) = iMediaGuidePIDs(X + 1)
                    iMediaGuidePIDs(X + 1) = Temp
                End If
            Next X
        Next Y

        For Y = 1 To 15
            If iMediaGuidePIDs(Y) > 0 Then
                With PlayerList.Item(iMediaGuidePIDs(Y))
                    ' The values must follow the column order of dtMediaGuideRoster.
                    dtMediaGuideRoster.Rows.Add(.JerseyNum, ConvertPosition(.Position), .GetFirstName & " " & .GetLastName, .GetDisplayHeight, CStr(.Weight) & " lbs", .Age, .GetCollege, .GetExperience(1), .PlayerID, .Position, .Height, .Weight)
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
            ' The clicked label is matched by name against labSuggestions. Only slots holding a player (iSuggestedPIDs >
            ' 0) open a card.
            If labSuggestions(X).Name = e.Name AndAlso iSuggestedPIDs(X) > 0 Then
                ' PlayerOrder is wiped and then loaded with just the five players on show, for the
                ' card view.
                For Y = 1 To 1800
                    PlayerOrder(Y) = 0
                Next Y
                For Y = 1 To 5
                    PlayerOrder(Y) = iSuggestedPIDs(Y)
                Next Y
                frmRookieCard.txtPID.Text = CStr(iSuggestedPIDs(X))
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
        iShowStep = iShowStep + 1
        ' iShowTeam runs from 1 to NumTeams + 1. The next two labels wrap to 1 and 2, so sShowTeams needs
        ' an entry at NumTeams + 1.
        If iShowTeam <= League.NumTeams - 1 Then
            labShowTeam0.Text = sShowTeams(iShowTeam)
            labShowTeam1.Text = sShowTeams(iShowTeam + 1)
            labShowTeam2.Text = sShowTeams(iShowTeam + 2)
        ElseIf iShowTeam = League.NumTeams Then
            labShowTeam0.Text = sShowTeams(iShowTeam)
            labShowTeam1.Text = sShowTeams(iShowTeam + 1)
            labShowTeam2.Text = sShowTeams(1)
        Else
            labShowTeam0.Text = sShowTeams(iShowTeam)
            labShowTeam1.Text = sShowTeams(1)
            labShowTeam2.Text = sShowTeams(2)
        End If

        Dim tOldShowLogo As System.Drawing.Image = imgShowTeamLogo.Image
        If iShowTeam <= League.NumTeams Then    'If normal team
            If fileExists(League.GetLogoPath & TeamList.Item(iShowTeamIDs(iShowTeam)).GetLogoPath) = True Then
                imgShowTeamLogo.Image = System.Drawing.Image.FromFile(League.GetLogoPath & (TeamList.Item(iShowTeamIDs(iShowTeam)).GetLogoPath))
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
        ' iShowStep as position number 1 to 5 matching the comments below. Each tick shows the
        ' highest-credit undrafted player at that position, or a blank if there is none.
        If iShowTeam = League.NumTeams + 1 Then 'This is a show for J.P.'s best plays
            Y = 5
            If iShowStep <= Y Then
                tDraftPick(iShowStep) = 0
                tPlayerCredit(iShowStep) = 0
                For X = 1 To iNumProspects
                    If tProspects(X).Credits > tPlayerCredit(iShowStep) And tProspects(X).PositionNumber = iShowStep And tProspects(X).Drafted = False Then
                        tDraftPick(iShowStep) = tProspects(X).PID
                        tPlayerCredit(iShowStep) = tProspects(X).Credits
                    End If
                Next X
            End If


        Else

            ' This collects every overall pick this team holds across both rounds. Y is the
            ' segment length, so a team with no picks moves on at once.
            For X = 1 To League.NumTeams * 2
                If intOrder(X) = iShowTeamIDs(iShowTeam) Then
                    Y = Y + 1
                    Z = Z + 1
                    tDraftSpot(Z) = X
                End If
            Next X

        End If
        ' Past the last step, move to the next team, wrapping after the best-available slot. iShowStep
        ' resets so the next tick shows step 1.
        If iShowStep > Y Then       'Run through players in each round, last player flush timer
            iShowTeam = iShowTeam + 1
            If iShowTeam > League.NumTeams + 1 Then
                iShowTeam = 1
            End If
            iShowStep = 0
        ElseIf iShowTeam = League.NumTeams + 1 Then  'This is a show for J.P.'s best plays
            ShowTimer.Interval = 5000
            labShowRound.Text = ""
            labShowPick.Text = ""
            If tDraftPick(iShowStep) > 0 Then
                labShowPlayer.Text = PlayerList.Item(tDraftPick(iShowStep)).GetFirstName & " " & PlayerList.Item(tDraftPick(iShowStep)).GetLastName & " (" & PlayerList.Item(tDraftPick(iShowStep)).GetCollege & ")"
            Else
                labShowPlayer.Text = " "
            End If
            If iShowStep = 1 Then
                labShowComment.Text = "J.P.'s Best Point Guard Available"
            ElseIf iShowStep = 2 Then
                labShowComment.Text = "J.P.'s Best Shooting Guard Available"
            ElseIf iShowStep = 3 Then
                labShowComment.Text = "J.P.'s Best Small Forward Available"
            ElseIf iShowStep = 4 Then
                labShowComment.Text = "J.P.'s Best Power Forward Available"
            ElseIf iShowStep = 5 Then
                labShowComment.Text = "J.P.'s Best Center Available"
            End If

        Else

            ' Spots above NumTeams are round 2 and are stored by round position in column 2.
            ' Example with 30 teams: spot 37 is row 7, round 2.
            If tDraftSpot(iShowStep) <= League.NumTeams Then
                labShowRound.Text = "RD 1"
            Else
                labShowRound.Text = "RD 2"
            End If

            labShowPick.Text = CStr(tDraftSpot(iShowStep))
            ' Spots at or past iOverallPick have not been picked yet, so they show blank and move on after 2
            ' seconds. Made picks stay 5 seconds.
            If tDraftSpot(iShowStep) >= iOverallPick Then   'If There hasn't been time to get this processed, they must have a pick and buch mode coming
                ShowTimer.Interval = 2000
                labShowPlayer.Text = ""
                labShowComment.Text = ""
            ElseIf tDraftSpot(iShowStep) < iOverallPick Then
                ShowTimer.Interval = 5000
                If tDraftSpot(iShowStep) <= League.NumTeams Then

                    labShowPlayer.Text = sPickFullNames(tDraftSpot(iShowStep), 1)
                    labShowPlayer.Text = labShowPlayer.Text & " / " & sPickColleges(tDraftSpot(iShowStep), 1)
                    labShowComment.Text = GetDraftFact(iShowTeamIDs(iShowTeam), iPickPIDs(tDraftSpot(iShowStep), 1))


                Else
                    labShowPlayer.Text = sPickFullNames(tDraftSpot(iShowStep) - League.NumTeams, 2)
                    labShowPlayer.Text = labShowPlayer.Text & " / " & sPickColleges(tDraftSpot(iShowStep) - League.NumTeams, 2)
                    labShowComment.Text = GetDraftFact(iShowTeamIDs(iShowTeam), iPickPIDs(tDraftSpot(iShowStep) - League.NumTeams, 2))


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
                If tProspects(X).PID > 0 And tProspects(X).Drafted = False And tProspects(X).PositionNumber = Z Then
                    ' CoachCredits is stored on the shared tProspects entry and recomputed for whichever
                    ' team is picking, so it only reflects the last team evaluated.
                    tProspects(X).CoachCredits = CreateCHARACTERN(tProspects(X).PID, intOrder(iOverallPick))
                    'Then make some slight adjustments to restore the luster of the game.
                    If tTeamStyles((intOrder(iOverallPick))).DPressure >= 9 Then  'If the coach employs a defensive intense style
                        If tProspects(X).Defender < 80 Then '  But the player is not a great defender reduce their appeal to the coach
                            tProspects(X).CoachCredits = Int(tProspects(X).CoachCredits * 0.9)
                        End If
                    ElseIf tTeamStyles((intOrder(iOverallPick))).DPressure >= 7 Then
                        If tProspects(X).Defender < 70 Then '  But player  is not a good defender reduce appeal to coach
                            tProspects(X).CoachCredits = Int(tProspects(X).CoachCredits * 0.9)
                        End If
                    ElseIf tTeamStyles((intOrder(iOverallPick))).DPressure >= 4 Then
                        If tProspects(X).Defender < 60 Then '  But player  is a terrrible defender  reduce appeal to coach
                            tProspects(X).CoachCredits = Int(tProspects(X).CoachCredits * 0.9)
                        End If
                    End If
                    'Then adjust based on the work ethic of the player
                    'And work ethic has less of an impact the worse it gets
                    If tProspects(X).WorkEthic >= 80 Then
                        tProspects(X).CoachCredits = Int(tProspects(X).CoachCredits * 1.05)
                    ElseIf tProspects(X).WorkEthic >= 60 Then
                        tProspects(X).CoachCredits = Int(tProspects(X).CoachCredits * 1.025)
                    ElseIf tProspects(X).WorkEthic >= 40 Then
                        tProspects(X).CoachCredits = Int(tProspects(X).CoachCredits * 1)
                    ElseIf tProspects(X).WorkEthic >= 20 Then
                        tProspects(X).CoachCredits = Int(tProspects(X).CoachCredits * 0.975)
                    Else
                        tProspects(X).CoachCredits = Int(tProspects(X).CoachCredits * 0.95)
                    End If
                    'Then save the value
                    If tProspects(X).CoachCredits > tPlayerCredits(Z) Then
                        tPlayerCredits(Z) = tProspects(X).CoachCredits
                        tPlayerID(Z) = tProspects(X).PID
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
            If tProspects(X).PID = HighBidder Then
                'When we hit the draft player x is at,
                'get his/her value
                If tProspects(X).CoachCredits >= 2000 Then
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
                tOtherPositions(Z) = tPlayerCredits(Z) - tTeamNeeds(intOrder(iOverallPick)).OtherPosCred(Z)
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
                    If tPlayerCredits(Z) > tTeamNeeds(intOrder(iOverallPick)).OtherPosCred(Z) And _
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
                If tTeamNeeds(intOrder(iOverallPick)).NumAtPos(PosAt) < 3 Then
                    'If they need a player at the position period, take the best player there
                    HighBidder = tPlayerID(PosAt)
                    tSelected = True
                Else
                    'Take the best player at a position needed less than 3
                    For Z = 1 To 5
                        If tTeamNeeds(intOrder(iOverallPick)).NumAtPos(Z) < 3 Then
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

        ' For teams flagged in bHumanTeam the delay is 0, so the pick waits for the clock to run out.
        If bHumanTeam(intOrder(iOverallPick)) = True Then iCPUPickTime = 0

        iCPUPickPID = CShort(HighBidder)
        If tSelected = False Then
            ' With no player chosen, the whole evaluation runs again.
            ChooseCPUPick()
        End If

    End Sub
End Class
