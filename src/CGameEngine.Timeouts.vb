' Handles the per-possession state of the game engine: it can move one defender onto the ball
' handler's spot for a double team, it drains and restores player energy at the end of a
' possession, and it runs a timeout. ApplyDoubleTeam and EndPossessionEnergy read and write
' m_GameStatus, m_OnCourt and m_Roster directly. TimeOut copies each on-court record into the
' m_Roster entry with the same PlayerID before it applies recovery, so players on the floor end
' with matching energy in both arrays. TimeOut reads the request held in TimeOutTeam and clears
' it, together with TimeOutFlag, at the end. For each team whose control flag is 0, its play
' calling leaves a play number and two player IDs in m_Teams.
Partial Public Class CGameEngine

    ''' <summary>
    ''' Acts only when the ball handler's Doubled flag is exactly 1 and BallPosition is from 2 to
    ''' 15; any other case leaves the defense unchanged. For each ball position it checks a fixed
    ''' list of DefenseLocation slots in order. The first nonzero slot is copied into
    ''' DefenseLocation2 at the ball position and then cleared, so at most one defender moves per
    ''' call. Example: BallPosition 12 with slot 6 empty and slot 8 holding 3 sets
    ''' DefenseLocation2(12) = 3 and DefenseLocation(8) = 0, and slot 15 is left alone.
    ''' </summary>
    Private Sub ApplyDoubleTeam()
        If m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Doubled = 1 Then
            ' Position 1, which TimeOut sets late in the game, and positions 16 and above fall
            ' outside this range, so no defender is moved for them.
            If m_GameStatus.BallPosition > 1 And m_GameStatus.BallPosition < 16 Then
                If m_GameStatus.BallPosition = 2 Then
                    If m_GameStatus.DefenseLocation(1) > 0 Then
                        m_GameStatus.DefenseLocation2(2) = m_GameStatus.DefenseLocation(1)
                        m_GameStatus.DefenseLocation(1) = 0
                    End If
                ElseIf m_GameStatus.BallPosition = 3 Then
                    If m_GameStatus.DefenseLocation(1) > 0 Then
                        m_GameStatus.DefenseLocation2(3) = m_GameStatus.DefenseLocation(1)
                        m_GameStatus.DefenseLocation(1) = 0
                    End If
                ElseIf m_GameStatus.BallPosition = 4 Then
                    If m_GameStatus.DefenseLocation(2) > 0 Then
                        m_GameStatus.DefenseLocation2(4) = m_GameStatus.DefenseLocation(2)
                        m_GameStatus.DefenseLocation(2) = 0
                    End If
                ElseIf m_GameStatus.BallPosition = 5 Then
                    If m_GameStatus.DefenseLocation(3) > 0 Then
                        m_GameStatus.DefenseLocation2(5) = m_GameStatus.DefenseLocation(3)
                        m_GameStatus.DefenseLocation(3) = 0
                    End If
                ElseIf m_GameStatus.BallPosition = 6 Then
                    ' From here on, positions have fallback slots. The ElseIf chain stops at the
                    ' first occupied slot, so the order of the checks decides which defender comes
                    ' over.
                    If m_GameStatus.DefenseLocation(10) > 0 Then
                        m_GameStatus.DefenseLocation2(6) = m_GameStatus.DefenseLocation(10)
                        m_GameStatus.DefenseLocation(10) = 0
                    ElseIf m_GameStatus.DefenseLocation(2) > 0 Then
                        m_GameStatus.DefenseLocation2(6) = m_GameStatus.DefenseLocation(2)
                        m_GameStatus.DefenseLocation(2) = 0
                    End If
                ElseIf m_GameStatus.BallPosition = 7 Then
                    If m_GameStatus.DefenseLocation(11) > 0 Then
                        m_GameStatus.DefenseLocation2(7) = m_GameStatus.DefenseLocation(11)
                        m_GameStatus.DefenseLocation(11) = 0
                    ElseIf m_GameStatus.DefenseLocation(3) > 0 Then
                        m_GameStatus.DefenseLocation2(7) = m_GameStatus.DefenseLocation(3)
                        m_GameStatus.DefenseLocation(3) = 0
                    End If
                ElseIf m_GameStatus.BallPosition = 8 Then
                    If m_GameStatus.DefenseLocation(4) > 0 Then
                        m_GameStatus.DefenseLocation2(8) = m_GameStatus.DefenseLocation(4)
                        m_GameStatus.DefenseLocation(4) = 0
                    ElseIf m_GameStatus.DefenseLocation(6) > 0 Then
                        m_GameStatus.DefenseLocation2(8) = m_GameStatus.DefenseLocation(6)
                        m_GameStatus.DefenseLocation(6) = 0
                    End If
                ElseIf m_GameStatus.BallPosition = 9 Then
                    If m_GameStatus.DefenseLocation(5) > 0 Then
                        m_GameStatus.DefenseLocation2(9) = m_GameStatus.DefenseLocation(5)
                        m_GameStatus.DefenseLocation(5) = 0
                    ElseIf m_GameStatus.DefenseLocation(7) > 0 Then
                        m_GameStatus.DefenseLocation2(9) = m_GameStatus.DefenseLocation(7)
                        m_GameStatus.DefenseLocation(7) = 0
                    End If
                ElseIf m_GameStatus.BallPosition = 10 Then
                    If m_GameStatus.DefenseLocation(14) > 0 Then
                        m_GameStatus.DefenseLocation2(10) = m_GameStatus.DefenseLocation(14)
                        m_GameStatus.DefenseLocation(14) = 0
                    ElseIf m_GameStatus.DefenseLocation(6) > 0 Then
                        m_GameStatus.DefenseLocation2(10) = m_GameStatus.DefenseLocation(6)
                        m_GameStatus.DefenseLocation(6) = 0
                    End If
                ElseIf m_GameStatus.BallPosition = 11 Then
                    If m_GameStatus.DefenseLocation(14) > 0 Then
                        m_GameStatus.DefenseLocation2(11) = m_GameStatus.DefenseLocation(14)
                        m_GameStatus.DefenseLocation(14) = 0
                    ElseIf m_GameStatus.DefenseLocation(7) > 0 Then
                        m_GameStatus.DefenseLocation2(11) = m_GameStatus.DefenseLocation(7)
                        m_GameStatus.DefenseLocation(7) = 0
                    End If
                ElseIf m_GameStatus.BallPosition = 12 Then
                    ' Positions 12 and 13 have three candidates each. Here the order is slot 6,
                    ' then 8, then 15.
                    If m_GameStatus.DefenseLocation(6) > 0 Then
                        m_GameStatus.DefenseLocation2(12) = m_GameStatus.DefenseLocation(6)
                        m_GameStatus.DefenseLocation(6) = 0
                    ElseIf m_GameStatus.DefenseLocation(8) > 0 Then
                        m_GameStatus.DefenseLocation2(12) = m_GameStatus.DefenseLocation(8)
                        m_GameStatus.DefenseLocation(8) = 0
                    ElseIf m_GameStatus.DefenseLocation(15) > 0 Then
                        m_GameStatus.DefenseLocation2(12) = m_GameStatus.DefenseLocation(15)
                        m_GameStatus.DefenseLocation(15) = 0
                    End If
                ElseIf m_GameStatus.BallPosition = 13 Then
                    If m_GameStatus.DefenseLocation(7) > 0 Then
                        m_GameStatus.DefenseLocation2(13) = m_GameStatus.DefenseLocation(7)
                        m_GameStatus.DefenseLocation(7) = 0
                    ElseIf m_GameStatus.DefenseLocation(9) > 0 Then
                        m_GameStatus.DefenseLocation2(13) = m_GameStatus.DefenseLocation(9)
                        m_GameStatus.DefenseLocation(9) = 0
                    ElseIf m_GameStatus.DefenseLocation(15) > 0 Then
                        m_GameStatus.DefenseLocation2(13) = m_GameStatus.DefenseLocation(15)
                        m_GameStatus.DefenseLocation(15) = 0
                    End If
                ElseIf m_GameStatus.BallPosition = 14 Then
                    ' Positions 14 and 15 both try slot 11 first, then slot 10. Because the source
                    ' slot is zeroed, a later call cannot take the same defender from it again.
                    If m_GameStatus.DefenseLocation(11) > 0 Then
                        m_GameStatus.DefenseLocation2(14) = m_GameStatus.DefenseLocation(11)
                        m_GameStatus.DefenseLocation(11) = 0
                    ElseIf m_GameStatus.DefenseLocation(10) > 0 Then
                        m_GameStatus.DefenseLocation2(14) = m_GameStatus.DefenseLocation(10)
                        m_GameStatus.DefenseLocation(10) = 0
                    ElseIf m_GameStatus.DefenseLocation(1) > 0 Then
                        m_GameStatus.DefenseLocation2(14) = m_GameStatus.DefenseLocation(1)
                        m_GameStatus.DefenseLocation(1) = 0
                    End If
                ElseIf m_GameStatus.BallPosition = 15 Then
                    If m_GameStatus.DefenseLocation(11) > 0 Then
                        m_GameStatus.DefenseLocation2(15) = m_GameStatus.DefenseLocation(11)
                        m_GameStatus.DefenseLocation(11) = 0
                    ElseIf m_GameStatus.DefenseLocation(10) > 0 Then
                        m_GameStatus.DefenseLocation2(15) = m_GameStatus.DefenseLocation(10)
                        m_GameStatus.DefenseLocation(10) = 0
                    ElseIf m_GameStatus.DefenseLocation(14) > 0 Then
                        m_GameStatus.DefenseLocation2(15) = m_GameStatus.DefenseLocation(14)
                        m_GameStatus.DefenseLocation(14) = 0
                    End If
                End If
            End If
        End If
    End Sub

    '*****************************
    '****END POSSESSION ENERGY****
    Private Sub EndPossessionEnergy()
        Dim BBB1, AAA1 As Short

        ' Team BBB1 gets the light drain (factor 1.1, or 1.15 for slot 5) when it has the ball or
        ' defends with DefensePressure below 4. It gets the heavy drain (1.6, or 1.65 for slot 5)
        ' when it defends at pressure 4 or more. The drain is 9 * (0.075 - energy * endurance /
        ' 150000) * factor, so higher energy and endurance make it smaller. Example: energy 80 and
        ' endurance 75 give 80*75/150000 = 0.04, then 9*0.035 = 0.315, and times 1.1 that is
        ' 0.3465 lost.
        For BBB1 = 0 To 1
            If m_GameStatus.Possession = BBB1 Or (m_GameStatus.Defenders = BBB1 And m_Play.DefensePressure < 4) Then
                For AAA1 = 1 To 5
                    If AAA1 < 5 Then
                        ' Once energy * endurance passes 11250 the bracket turns negative, and the
                        ' player gains energy instead. Only a floor of 0 is applied to m_OnCourt
                        ' here; there is no upper cap.
                        m_OnCourt(BBB1, AAA1).Rating_CurrentEnergy = m_OnCourt(BBB1, AAA1).Rating_CurrentEnergy - (9 * (0.075 - ((m_OnCourt(BBB1, AAA1).Rating_CurrentEnergy * m_OnCourt(BBB1, AAA1).Rating_Endurance) / 150000)) * 1.1)
                        If m_OnCourt(BBB1, AAA1).Rating_CurrentEnergy < 0 Then
                            m_OnCourt(BBB1, AAA1).Rating_CurrentEnergy = 0
                        End If
                    Else
                        ' Slot 5 always drains a little faster than slots 1 to 4 in the same case:
                        ' 1.15 here against 1.1.
                        m_OnCourt(BBB1, AAA1).Rating_CurrentEnergy = m_OnCourt(BBB1, AAA1).Rating_CurrentEnergy - (9 * (0.075 - ((m_OnCourt(BBB1, AAA1).Rating_CurrentEnergy * m_OnCourt(BBB1, AAA1).Rating_Endurance) / 150000)) * 1.15)
                        If m_OnCourt(BBB1, AAA1).Rating_CurrentEnergy < 0 Then
                            m_OnCourt(BBB1, AAA1).Rating_CurrentEnergy = 0
                        End If
                    End If
                Next AAA1
            Else
                For AAA1 = 1 To 5
                    If AAA1 < 5 Then
                        ' Heavy drain with the same example: 0.315 * 1.6 = 0.504 lost, or 0.5198
                        ' for slot 5 at 1.65.
                        m_OnCourt(BBB1, AAA1).Rating_CurrentEnergy = m_OnCourt(BBB1, AAA1).Rating_CurrentEnergy - (9 * (0.075 - ((m_OnCourt(BBB1, AAA1).Rating_CurrentEnergy * m_OnCourt(BBB1, AAA1).Rating_Endurance) / 150000)) * 1.6)
                        If m_OnCourt(BBB1, AAA1).Rating_CurrentEnergy < 0 Then
                            m_OnCourt(BBB1, AAA1).Rating_CurrentEnergy = 0
                        End If
                    Else
                        m_OnCourt(BBB1, AAA1).Rating_CurrentEnergy = m_OnCourt(BBB1, AAA1).Rating_CurrentEnergy - (9 * (0.075 - ((m_OnCourt(BBB1, AAA1).Rating_CurrentEnergy * m_OnCourt(BBB1, AAA1).Rating_Endurance) / 150000)) * 1.65)
                        If m_OnCourt(BBB1, AAA1).Rating_CurrentEnergy < 0 Then
                            m_OnCourt(BBB1, AAA1).Rating_CurrentEnergy = 0
                        End If
                    End If
                Next AAA1
            End If
        Next BBB1

        ' All 12 entries per team change here, with no check of who is on court. Each gains 1
        ' minus the same bracket times 2.5. Example: energy 80 and endurance 75 give 1 - 0.315*2.5
        ' = 0.2125 gained. At energy 0 the result is 1 - 0.675*2.5 = -0.6875, a loss that the
        ' floor below turns back into 0.
        For BBB1 = 0 To 1
            For AAA1 = 1 To 12
                m_Roster(BBB1, AAA1).Rating_CurrentEnergy = m_Roster(BBB1, AAA1).Rating_CurrentEnergy + (1 - (9 * (0.075 - ((m_Roster(BBB1, AAA1).Rating_CurrentEnergy * m_Roster(BBB1, AAA1).Rating_Endurance) / 150000)) * 2.5))
                ' MaxHealth is capped first and then the value is clamped to 0..100, so the lower
                ' of MaxHealth and 100 is the effective ceiling.
                If m_Roster(BBB1, AAA1).Rating_CurrentEnergy > m_Roster(BBB1, AAA1).Rating_MaxHealth Then
                    m_Roster(BBB1, AAA1).Rating_CurrentEnergy = m_Roster(BBB1, AAA1).Rating_MaxHealth
                End If
                If m_Roster(BBB1, AAA1).Rating_CurrentEnergy > 100 Then
                    m_Roster(BBB1, AAA1).Rating_CurrentEnergy = 100
                ElseIf m_Roster(BBB1, AAA1).Rating_CurrentEnergy < 0 Then
                    m_Roster(BBB1, AAA1).Rating_CurrentEnergy = 0
                End If
            Next AAA1
        Next BBB1

        'check for injury health glitch
        For BBB1 = 0 To 1
            ' This second pass repeats the MaxHealth cap only for entries with InjuryID above 0,
            ' then clamps to 0..100 again.
            For AAA1 = 1 To 12
                If m_Roster(BBB1, AAA1).InjuryID > 0 Then
                    If m_Roster(BBB1, AAA1).Rating_CurrentEnergy > m_Roster(BBB1, AAA1).Rating_MaxHealth Then
                        m_Roster(BBB1, AAA1).Rating_CurrentEnergy = m_Roster(BBB1, AAA1).Rating_MaxHealth
                    End If
                End If
                If m_Roster(BBB1, AAA1).Rating_CurrentEnergy > 100 Then
                    m_Roster(BBB1, AAA1).Rating_CurrentEnergy = 100
                ElseIf m_Roster(BBB1, AAA1).Rating_CurrentEnergy < 0 Then
                    m_Roster(BBB1, AAA1).Rating_CurrentEnergy = 0
                End If
            Next AAA1
        Next BBB1
    End Sub
    '******END POSSESSION ENERGY******
    '*********************************

    Public Sub TimeOut()
        ' Any TimeOutTeam value other than 0 or 1 skips the charge to a team's timeouts, and a
        ' negative one also skips the play calling. The energy sync and recovery still run in
        ' every case.
        Dim BBB1, AAA1, CCC1, complej, PlayerChosen, basesum, PointGuard As Short
        ' Indexed 1 to 5 by court slot; element 0 is not used.
        Dim PlayerWeight(5) As Short
        Dim PlayerPct(5) As Short

        Call SetSoundFile("whistle")
        frmGameScreen.imgRef.Image = frmGameScreen.imgRef_timeout.Image
        frmGameScreen.imgRef.Visible = True
        m_GameStatus.IsNewPossession = True
        ' TimeOutTeam 0 takes one from HomeTimeOuts and 1 takes one from AwayTimeOuts. Both mark
        ' the ball dead and log the calling team's name from m_Teams.
        If TimeOutTeam = 0 Then
            m_GameStatus.HomeTimeOuts = m_GameStatus.HomeTimeOuts - 1
            m_GameStatus.IsDeadball = True
            frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & vbNewLine & "Timeout called by the " & m_Teams(0).TeamName & "."

            ' Moving the caret to the end of the text and scrolling to it keeps the newest
            ' play-by-play line in view.
            frmGameScreenMod.txtPBP.Select(frmGameScreenMod.txtPBP.Text.Length, 0)
            frmGameScreenMod.txtPBP.ScrollToCaret()

        ElseIf TimeOutTeam = 1 Then
            m_GameStatus.AwayTimeOuts = m_GameStatus.AwayTimeOuts - 1
            m_GameStatus.IsDeadball = True
            frmGameScreenMod.txtPBP.Text = frmGameScreenMod.txtPBP.Text & vbNewLine & vbNewLine & "Timeout called by the " & m_Teams(1).TeamName & "."

            frmGameScreenMod.txtPBP.Select(frmGameScreenMod.txtPBP.Text.Length, 0)
            frmGameScreenMod.txtPBP.ScrollToCaret()

        End If
        frmGameScreen.butPlay.Enabled = True
        frmGameScreen.butTimeout0.Enabled = False
        frmGameScreen.butTimeout1.Enabled = False


        'useless timeout at end of game
        If m_GameStatus.Quarter >= 4 And m_GameStatus.Minutes < 2 Then
            ' Position 1 is below the 2 to 15 range that ApplyDoubleTeam works on. Only Minutes is
            ' checked, so any quarter from 4 on with under two minutes left qualifies.
            m_GameStatus.BallPosition = 1
        End If

        'replace player box energies with lineup energies (keeps injured numbers in sync)
        For BBB1 = 0 To 1
            ' Whole records and stats are copied from m_OnCourt into the m_Roster entry with the
            ' same PlayerID. This way the roster picks up the energy drained on court before the
            ' recovery below. Players who are not on court keep their roster values.
            For AAA1 = 1 To 12
                For CCC1 = 1 To 5
                    If m_Roster(BBB1, AAA1).PlayerID = m_OnCourt(BBB1, CCC1).PlayerID Then
                        m_Roster(BBB1, AAA1) = m_OnCourt(BBB1, CCC1)
                        m_RosterStats(BBB1, AAA1) = m_OnCourtStats(BBB1, CCC1)
                    End If
                Next
            Next
        Next

        '3% recovery during timeout, capped at max health
        For BBB1 = 0 To 1
            For AAA1 = 1 To 5
                ' Int truncates, so low whole-number energies gain nothing: 33 * 1.03 = 33.99
                ' stays 33, while 34 becomes 35 and 70 becomes 72.
                m_OnCourt(BBB1, AAA1).Rating_CurrentEnergy = Int(m_OnCourt(BBB1, AAA1).Rating_CurrentEnergy * 1.03)
                If m_OnCourt(BBB1, AAA1).Rating_CurrentEnergy > m_OnCourt(BBB1, AAA1).Rating_MaxHealth Then
                    m_OnCourt(BBB1, AAA1).Rating_CurrentEnergy = m_OnCourt(BBB1, AAA1).Rating_MaxHealth
                End If
            Next AAA1
        Next BBB1
        For BBB1 = 0 To 1
            For AAA1 = 1 To 12
                ' Applies the same 3% to roster entries. For on-court players this starts from the
                ' values just copied, with the same MaxHealth, so both arrays end with the same
                ' energy.
                m_Roster(BBB1, AAA1).Rating_CurrentEnergy = Int(m_Roster(BBB1, AAA1).Rating_CurrentEnergy * 1.03)
                If m_Roster(BBB1, AAA1).Rating_CurrentEnergy > m_Roster(BBB1, AAA1).Rating_MaxHealth Then
                    m_Roster(BBB1, AAA1).Rating_CurrentEnergy = m_Roster(BBB1, AAA1).Rating_MaxHealth
                End If
            Next AAA1
        Next BBB1

        'check for injury health glitch in m_OnCourt and m_Roster     etc. --yes I know its redundant... 
        'its just a patch, be greatful you're getting it!
        For BBB1 = 0 To 1
            For AAA1 = 1 To 5
                If m_OnCourt(BBB1, AAA1).InjuryID > 0 Then
                    If m_OnCourt(BBB1, AAA1).Rating_CurrentEnergy > m_OnCourt(BBB1, AAA1).Rating_MaxHealth Then
                        m_OnCourt(BBB1, AAA1).Rating_CurrentEnergy = m_OnCourt(BBB1, AAA1).Rating_MaxHealth
                    End If
                End If
                ' Clamps roster slots 1 to 5 of m_Roster to 0..100, inside the same loop that caps
                ' injured court players.
                If m_Roster(BBB1, AAA1).Rating_CurrentEnergy > 100 Then
                    m_Roster(BBB1, AAA1).Rating_CurrentEnergy = 100
                ElseIf m_Roster(BBB1, AAA1).Rating_CurrentEnergy < 0 Then
                    m_Roster(BBB1, AAA1).Rating_CurrentEnergy = 0
                End If
            Next
        Next
        For BBB1 = 0 To 1
            For AAA1 = 1 To 12
                If m_Roster(BBB1, AAA1).InjuryID > 0 Then
                    If m_Roster(BBB1, AAA1).Rating_CurrentEnergy > m_Roster(BBB1, AAA1).Rating_MaxHealth Then
                        m_Roster(BBB1, AAA1).Rating_CurrentEnergy = m_Roster(BBB1, AAA1).Rating_MaxHealth
                    End If
                End If
            Next
        Next

        '************OFFENSE START TIMEOUT SCRIPT****************

        If TimeOutTeam >= 0 And m_GameStatus.FoulOnPlay = False Then
            ' PlayerChosen is a roll from 1 to 100 used for the play call. It is rolled again for
            ' the player pick. The visitor block's play call reuses whichever roll was made last,
            ' which is the home block's player-pick roll when that block ran.
            PlayerChosen = Int(100 * Rnd()) + 1

            ' Possession decides which score difference means being behind. With Possession 0 it
            ' is ScoreAway - ScoreHome; otherwise it is ScoreHome - ScoreAway.
            If HomeControl = 0 Then
                If m_GameStatus.Possession = 0 Then
                    ' The final-30-seconds test checks only Minutes = 0, not the quarter, so it
                    ' can fire at the end of any quarter.
                    If m_GameStatus.Minutes = 0 And m_GameStatus.Seconds < 30 Then
                        ' This team's m_chkShootThrees checkbox also forces play 3, but only inside those
                        ' final 30 seconds.
                        If m_GameStatus.ScoreAway - m_GameStatus.ScoreHome = 3 Or m_chkShootThrees(0).CheckState = CheckState.Checked Then
                            'HURRY UP IF DOWN BY 3
                            m_Teams(0).PlayCalled = 3
                        ElseIf m_GameStatus.ScoreAway - m_GameStatus.ScoreHome = 2 Then
                            ' Rolls 51 to 100 choose play 1 and 1 to 50 choose play 2. A 2-point
                            ' deficit is therefore an even split, with no chance of play 3.
                            If PlayerChosen > 50 Then
                                m_Teams(0).PlayCalled = 1
                            Else
                                m_Teams(0).PlayCalled = 2
                            End If
                        ElseIf PlayerChosen > 60 Then
                            m_Teams(0).PlayCalled = 1
                        ElseIf PlayerChosen > 20 Then
                            m_Teams(0).PlayCalled = 2
                        Else
                            m_Teams(0).PlayCalled = 3
                        End If
                    Else
                        ' Default split: rolls 61 to 100 give play 1 (40%), 21 to 60 give play 2
                        ' (40%) and 1 to 20 give play 3 (20%).
                        If PlayerChosen > 60 Then
                            m_Teams(0).PlayCalled = 1
                        ElseIf PlayerChosen > 20 Then
                            m_Teams(0).PlayCalled = 2
                        Else
                            m_Teams(0).PlayCalled = 3
                        End If
                    End If
                Else
                    If m_GameStatus.Minutes = 0 And m_GameStatus.Seconds < 30 Then
                        ' Mirror of the Possession 0 branch, with the score difference reversed.
                        If m_GameStatus.ScoreHome - m_GameStatus.ScoreAway = 3 Or m_chkShootThrees(0).CheckState = CheckState.Checked Then
                            'HURRY UP IF DOWN BY 3
                            m_Teams(0).PlayCalled = 3
                        ElseIf m_GameStatus.ScoreHome - m_GameStatus.ScoreAway = 2 Then
                            If PlayerChosen > 50 Then
                                m_Teams(0).PlayCalled = 1
                            Else
                                m_Teams(0).PlayCalled = 2
                            End If
                        ElseIf PlayerChosen > 60 Then
                            m_Teams(0).PlayCalled = 1
                        ElseIf PlayerChosen > 20 Then
                            m_Teams(0).PlayCalled = 2
                        Else
                            m_Teams(0).PlayCalled = 3
                        End If
                    Else
                        If PlayerChosen > 60 Then
                            m_Teams(0).PlayCalled = 1
                        ElseIf PlayerChosen > 20 Then
                            m_Teams(0).PlayCalled = 2
                        Else
                            m_Teams(0).PlayCalled = 3
                        End If
                    End If
                End If
                '*************CHOOSE PLAYER TO CALL TIMEOUT FOR
                basesum = 0
                PlayerChosen = Int(100 * Rnd()) + 1
                ' Plays 1 and 2 weight players by Rating_Scoring, and play 3 weights them by
                ' Rating_PrefPerim. The weights come from the lineup of whichever team has
                ' possession.
                If m_Teams(0).PlayCalled < 3 Then
                    For AAA1 = 1 To 5
                        PlayerWeight(AAA1) = m_OnCourt(m_GameStatus.Possession, AAA1).Rating_Scoring
                        basesum = basesum + PlayerWeight(AAA1)
                    Next
                Else
                    For AAA1 = 1 To 5
                        PlayerWeight(AAA1) = m_OnCourt(m_GameStatus.Possession, AAA1).Rating_PrefPerim
                        basesum = basesum + PlayerWeight(AAA1)
                    Next
                End If
                ' All-zero weights would cause a division by zero. With basesum set to 1, every
                ' percentage is 0 and every roll falls through to slot 5.
                If basesum = 0 Then
                    basesum = 1
                End If
                For AAA1 = 1 To 5
                    ' Int truncates each share, so the percentages can total less than 100, and
                    ' rolls above their sum land on slot 5. Example: weights 10, 10, 10, 0, 0 give
                    ' 33, 33, 33, 0, 0, so a roll of 100 picks slot 5 even though its weight is
                    ' zero.
                    PlayerPct(AAA1) = Int((PlayerWeight(AAA1) / basesum) * 100)
                Next
                ' The bands are cumulative. Weights 30, 20, 20, 20, 10 give upper bounds of 30,
                ' 50, 70 and 90, so a roll of 55 falls in the third band and picks slot 3.
                ' PlayerCalled(2) holds a slot number at this point.
                If PlayerChosen <= PlayerPct(1) Then
                    m_Teams(0).PlayerCalled(2) = 1
                ElseIf PlayerChosen <= PlayerPct(1) + PlayerPct(2) Then
                    m_Teams(0).PlayerCalled(2) = 2
                ElseIf PlayerChosen <= PlayerPct(1) + PlayerPct(2) + PlayerPct(3) Then
                    m_Teams(0).PlayerCalled(2) = 3
                ElseIf PlayerChosen <= PlayerPct(1) + PlayerPct(2) + PlayerPct(3) + PlayerPct(4) Then
                    m_Teams(0).PlayerCalled(2) = 4
                Else
                    m_Teams(0).PlayerCalled(2) = 5
                End If

                'SELECT POINT GUARD
                complej = 0
                PointGuard = 0
                ' The strict > keeps the first slot on ties and skips the scorer's slot. If no
                ' other slot has Rating_Passing above 0, PointGuard stays 0 and slot 0 is read
                ' below.
                For AAA1 = 1 To 5
                    If m_OnCourt(m_GameStatus.Possession, AAA1).Rating_Passing > complej And AAA1 <> m_Teams(0).PlayerCalled(2) Then
                        complej = m_OnCourt(m_GameStatus.Possession, AAA1).Rating_Passing
                        PointGuard = AAA1
                    End If
                Next
                ' PlayerCalled(2) must still hold the slot number here. The comparison above
                ' needed it, and the next line uses it as a lookup before replacing it with that
                ' player's PlayerID.
                m_Teams(0).PlayerCalled(1) = m_OnCourt(m_GameStatus.Possession, PointGuard).PlayerID
                m_Teams(0).PlayerCalled(2) = m_OnCourt(m_GameStatus.Possession, m_Teams(0).PlayerCalled(2)).PlayerID
            End If

            '**************VISITOR****************
            If VisitorControl = 0 Then
                ' Same rules as the home block, with m_chkShootThrees(1) as this team's checkbox.
                If m_GameStatus.Possession = 0 Then
                    If m_GameStatus.Minutes = 0 And m_GameStatus.Seconds < 30 Then
                        If m_GameStatus.ScoreAway - m_GameStatus.ScoreHome = 3 Or m_chkShootThrees(1).CheckState = CheckState.Checked Then
                            'HURRY UP IF DOWN BY 3
                            m_Teams(1).PlayCalled = 3
                        ElseIf m_GameStatus.ScoreAway - m_GameStatus.ScoreHome = 2 Then
                            If PlayerChosen > 50 Then
                                m_Teams(1).PlayCalled = 1
                            Else
                                m_Teams(1).PlayCalled = 2
                            End If
                        ElseIf PlayerChosen > 60 Then
                            m_Teams(1).PlayCalled = 1
                        ElseIf PlayerChosen > 20 Then
                            m_Teams(1).PlayCalled = 2
                        Else
                            m_Teams(1).PlayCalled = 3
                        End If
                    Else
                        If PlayerChosen > 60 Then
                            m_Teams(1).PlayCalled = 1
                        ElseIf PlayerChosen > 20 Then
                            m_Teams(1).PlayCalled = 2
                        Else
                            m_Teams(1).PlayCalled = 3
                        End If
                    End If
                Else
                    If m_GameStatus.Minutes = 0 And m_GameStatus.Seconds < 30 Then
                        If m_GameStatus.ScoreHome - m_GameStatus.ScoreAway = 3 Or m_chkShootThrees(1).CheckState = CheckState.Checked Then
                            'HURRY UP IF DOWN BY 3
                            m_Teams(1).PlayCalled = 3
                        ElseIf m_GameStatus.ScoreHome - m_GameStatus.ScoreAway = 2 Then
                            If PlayerChosen > 50 Then
                                m_Teams(1).PlayCalled = 1
                            Else
                                m_Teams(1).PlayCalled = 2
                            End If
                        ElseIf PlayerChosen > 60 Then
                            m_Teams(1).PlayCalled = 1
                        ElseIf PlayerChosen > 20 Then
                            m_Teams(1).PlayCalled = 2
                        Else
                            m_Teams(1).PlayCalled = 3
                        End If
                    Else
                        If PlayerChosen > 60 Then
                            m_Teams(1).PlayCalled = 1
                        ElseIf PlayerChosen > 20 Then
                            m_Teams(1).PlayCalled = 2
                        Else
                            m_Teams(1).PlayCalled = 3
                        End If
                    End If
                End If

                '*************CHOOSE PLAYER TO CALL TIMEOUT FOR
                basesum = 0
                ' A fresh roll is made for the visitor's player pick.
                PlayerChosen = Int(100 * Rnd()) + 1
                If m_Teams(1).PlayCalled < 3 Then
                    For AAA1 = 1 To 5
                        ' This reads the same possessing team's lineup as the home block. When
                        ' both blocks run, both teams' picks come from the players on offense.
                        PlayerWeight(AAA1) = m_OnCourt(m_GameStatus.Possession, AAA1).Rating_Scoring
                        basesum = basesum + PlayerWeight(AAA1)
                    Next
                Else
                    For AAA1 = 1 To 5
                        PlayerWeight(AAA1) = m_OnCourt(m_GameStatus.Possession, AAA1).Rating_PrefPerim
                        basesum = basesum + PlayerWeight(AAA1)
                    Next
                End If
                If basesum = 0 Then
                    basesum = 1
                End If
                For AAA1 = 1 To 5
                    PlayerPct(AAA1) = Int((PlayerWeight(AAA1) / basesum) * 100)
                Next
                If PlayerChosen <= PlayerPct(1) Then
                    m_Teams(1).PlayerCalled(2) = 1
                ElseIf PlayerChosen <= PlayerPct(1) + PlayerPct(2) Then
                    m_Teams(1).PlayerCalled(2) = 2
                ElseIf PlayerChosen <= PlayerPct(1) + PlayerPct(2) + PlayerPct(3) Then
                    m_Teams(1).PlayerCalled(2) = 3
                ElseIf PlayerChosen <= PlayerPct(1) + PlayerPct(2) + PlayerPct(3) + PlayerPct(4) Then
                    m_Teams(1).PlayerCalled(2) = 4
                Else
                    m_Teams(1).PlayerCalled(2) = 5
                End If

                'SELECT POINT GUARD
                complej = 0
                PointGuard = 0
                For AAA1 = 1 To 5
                    ' The same tie and exclusion rules apply as in the home block's point guard
                    ' search.
                    If m_OnCourt(m_GameStatus.Possession, AAA1).Rating_Passing > complej And AAA1 <> m_Teams(1).PlayerCalled(2) Then
                        complej = m_OnCourt(m_GameStatus.Possession, AAA1).Rating_Passing
                        PointGuard = AAA1
                    End If
                Next
                m_Teams(1).PlayerCalled(1) = m_OnCourt(m_GameStatus.Possession, PointGuard).PlayerID
                ' Runs after the point guard line for the same reason as in the home block: the
                ' slot number has to survive until this lookup.
                m_Teams(1).PlayerCalled(2) = m_OnCourt(m_GameStatus.Possession, m_Teams(1).PlayerCalled(2)).PlayerID
            End If
        End If
        ' Clearing the request means a repeat call without a new TimeOutTeam value skips the
        ' timeout charge and the play calling.
        TimeOutTeam = -1
        TimeOutFlag = False

    End Sub

End Class
