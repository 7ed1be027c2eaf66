' Handles the game engine's housekeeping around a called timeout and around each possession,
' working on shared state: m_GameStatus, the five on-court entries per side in m_OnCourt, the
' twelve roster slots per side in m_Roster and the per-side calls in m_Teams. TimeOut charges the
' calling side a timeout, copies on-court entries into the roster, restores energy in both copies,
' and then, for each side whose control flag is 0, picks a play, a target player and a passer.
' HandleTrap moves one defender into the slot at the ball when the ball handler is doubled.
' AddEndurance drains energy on the court and restores it on the roster. AddPotentialAssistEffect
' may cancel a pending assist credit.
Option Strict Off
Option Explicit On

Partial Public Class CSimEngine

#Region "Private Classes and Data Members"

#End Region

#Region "Properties"

#End Region 'Properties

#Region "Methods"

#Region "Public Methods"

    ''' <summary>
    ''' Expects TimeOutTeam to hold the calling side before the call: 0 takes one from HomeTimeOuts,
    ''' 1 from AwayTimeOuts, and any other value charges nobody. A negative value also skips play
    ''' calling. On exit TimeOutTeam is -1 and TimeOutFlag is False, so every timeout has to be set
    ''' up again by the caller.
    ''' </summary>
    Public Sub TimeOut()
        Dim Shotroll2 As Short
        Dim i As Short
        Dim CalcArray(5) As Short
        Dim CalcArray2(5) As Short
        Dim TempTotal2 As Short
        Dim BestPass As Short
        Dim BestPass2 As Short

        Dim y As Short
        Dim x As Short

        ' This is set whichever side called the timeout, and even when nobody did.
        m_GameStatus.IsNewPossession = True

        If TimeOutTeam = 0 Then
            m_GameStatus.HomeTimeOuts = m_GameStatus.HomeTimeOuts - 1
            m_GameStatus.IsDeadball = True
        ElseIf TimeOutTeam = 1 Then
            m_GameStatus.AwayTimeOuts = m_GameStatus.AwayTimeOuts - 1
            m_GameStatus.IsDeadball = True
        End If
        ' Only from Quarter 4 on, with under two minutes showing, is the ball moved to position 1.
        ' Otherwise BallPosition stays where it was.
        If m_GameStatus.Quarter >= 4 And m_GameStatus.Minutes < 2 Then m_GameStatus.BallPosition = 1
        ' Copies each on-court entry and its m_OnCourtStats record into the m_Roster and m_RosterStats slot with the same
        ' PlayerID. This runs before the energy boost, so both copies start the boost from the
        ' same value. Slots with no on-court match are left unchanged.
        For y = 0 To 1
            For x = 1 To 12
                For i = 1 To 5
                    If m_Roster(y, x).PlayerID = m_OnCourt(y, i).PlayerID Then
                        m_Roster(y, x) = m_OnCourt(y, i)
                        m_RosterStats(y, x) = m_OnCourtStats(y, i)
                    End If
                Next
            Next
        Next
        'Replenish some energy
        For y = 0 To 1
            For x = 1 To 5
                ' Int truncates the 3% gain, so low energy can gain nothing. At 30 energy, 30 *
                ' 1.03 = 30.9 stays 30. At 50 it gives 51.5, which becomes 51. The result is then
                ' capped at the player's own Rating_MaxHealth.
                m_OnCourt(y, x).Rating_CurrentEnergy = Int(m_OnCourt(y, x).Rating_CurrentEnergy * 1.03)
                If m_OnCourt(y, x).Rating_CurrentEnergy > m_OnCourt(y, x).Rating_MaxHealth Then m_OnCourt(y, x).Rating_CurrentEnergy = m_OnCourt(y, x).Rating_MaxHealth
            Next
        Next
        ' The roster copies of on-court players were refreshed just before this, so each copy gets
        ' one 3% gain from the same starting value. All twelve slots are boosted, bench players
        ' included.
        For y = 0 To 1
            For x = 1 To 12
                m_Roster(y, x).Rating_CurrentEnergy = Int(m_Roster(y, x).Rating_CurrentEnergy * 1.03)
                If m_Roster(y, x).Rating_CurrentEnergy > m_Roster(y, x).Rating_MaxHealth Then m_Roster(y, x).Rating_CurrentEnergy = m_Roster(y, x).Rating_MaxHealth
            Next
        Next
        ' For injured on-court players the MaxHealth cap is applied a second time. On-court energy
        ' gets no 0-100 clamp in this loop.
        For y = 0 To 1
            For x = 1 To 5
                If m_OnCourt(y, x).InjuryID > 0 Then
                    If m_OnCourt(y, x).Rating_CurrentEnergy > m_OnCourt(y, x).Rating_MaxHealth Then m_OnCourt(y, x).Rating_CurrentEnergy = m_OnCourt(y, x).Rating_MaxHealth
                End If
                ' Only m_Roster slots 1-5 are clamped to 0-100 in this loop.
                If m_Roster(y, x).Rating_CurrentEnergy > 100 Then
                    m_Roster(y, x).Rating_CurrentEnergy = 100
                ElseIf m_Roster(y, x).Rating_CurrentEnergy < 0 Then
                    m_Roster(y, x).Rating_CurrentEnergy = 0
                End If
            Next
        Next
        ' Every roster slot of an injured player is capped at MaxHealth again, including slots
        ' 6-12, which the 0-100 clamp above did not reach.
        For y = 0 To 1
            For x = 1 To 12
                If m_Roster(y, x).InjuryID > 0 Then
                    If m_Roster(y, x).Rating_CurrentEnergy > m_Roster(y, x).Rating_MaxHealth Then m_Roster(y, x).Rating_CurrentEnergy = m_Roster(y, x).Rating_MaxHealth
                End If
            Next
        Next

        ' Play calling needs a real calling side and no foul flagged on the play. Shotroll2 is a
        ' whole number from 1 to 100.
        If TimeOutTeam >= 0 And m_GameStatus.FoulOnPlay = False Then
            Shotroll2 = Int(100 * Rnd()) + 1
            ' With HomeControl = 0 the engine fills m_Teams(0)'s call. With any other value
            ' m_Teams(0) keeps its previous PlayCalled and PlayerCalled.
            If HomeControl = 0 Then
                ' Branching follows m_GameStatus.Possession, not the team being set, so the margin is
                ' always taken from the side with the ball: away minus home when Possession is 0,
                ' home minus away otherwise. In the last 30 seconds of any quarter, a 3-point
                ' deficit or ShootThrees = 1 forces play 3. A 2-point deficit splits plays 1 and 2
                ' evenly, and anything else uses the normal odds.
                If m_GameStatus.Possession = 0 Then
                    If m_GameStatus.Minutes = 0 And m_GameStatus.Seconds < 30 Then
                        If m_GameStatus.ScoreAway - m_GameStatus.ScoreHome = 3 Or m_Teams(0).ShootThrees = 1 Then
                            m_Teams(0).PlayCalled = 3
                        ElseIf m_GameStatus.ScoreAway - m_GameStatus.ScoreHome = 2 Then
                            If Shotroll2 > 50 Then
                                m_Teams(0).PlayCalled = 1
                            Else
                                m_Teams(0).PlayCalled = 2
                            End If
                        Else
                            ' These are the normal odds. Rolls 61-100 give play 1 (40%), 21-60
                            ' give play 2 (40%) and 1-20 give play 3 (20%). For example, a roll of
                            ' 45 falls to play 2.
                            If Shotroll2 > 60 Then
                                m_Teams(0).PlayCalled = 1
                            ElseIf Shotroll2 > 20 Then
                                m_Teams(0).PlayCalled = 2
                            Else
                                m_Teams(0).PlayCalled = 3
                            End If
                        End If
                    Else
                        If Shotroll2 > 60 Then
                            m_Teams(0).PlayCalled = 1
                        ElseIf Shotroll2 > 20 Then
                            m_Teams(0).PlayCalled = 2
                        Else
                            m_Teams(0).PlayCalled = 3
                        End If
                    End If
                ElseIf m_GameStatus.Minutes = 0 And m_GameStatus.Seconds < 30 Then
                    ' This branch mirrors the one above for the other possession value, using the
                    ' same thresholds with the margin reversed.
                    If m_GameStatus.ScoreHome - m_GameStatus.ScoreAway = 3 Or m_Teams(0).ShootThrees = 1 Then
                        m_Teams(0).PlayCalled = 3
                    ElseIf m_GameStatus.ScoreHome - m_GameStatus.ScoreAway = 2 Then
                        If Shotroll2 > 50 Then
                            m_Teams(0).PlayCalled = 1
                        Else
                            m_Teams(0).PlayCalled = 2
                        End If
                    Else
                        If Shotroll2 > 60 Then
                            m_Teams(0).PlayCalled = 1
                        ElseIf Shotroll2 > 20 Then
                            m_Teams(0).PlayCalled = 2
                        Else
                            m_Teams(0).PlayCalled = 3
                        End If
                    End If
                Else
                    ' Outside the final 30 seconds both possession values use the normal 40/40/20
                    ' odds.
                    If Shotroll2 > 60 Then
                        m_Teams(0).PlayCalled = 1
                    ElseIf Shotroll2 > 20 Then
                        m_Teams(0).PlayCalled = 2
                    Else
                        m_Teams(0).PlayCalled = 3
                    End If
                End If

                ' A second roll chooses the target player. It is weighted by Rating_Scoring for
                ' plays 1 and 2, or by Rating_PrefPerim for play 3, taken from the five on-court
                ' players of the side with the ball.
                TempTotal2 = 0
                Shotroll2 = Int(100 * Rnd()) + 1
                If m_Teams(0).PlayCalled < 3 Then
                    For i = 1 To 5
                        CalcArray(i) = m_OnCourt(m_GameStatus.Possession, i).Rating_Scoring
                        TempTotal2 = TempTotal2 + CalcArray(i)
                    Next

                Else
                    For i = 1 To 5
                        CalcArray(i) = m_OnCourt(m_GameStatus.Possession, i).Rating_PrefPerim
                        TempTotal2 = TempTotal2 + CalcArray(i)
                    Next
                End If
                ' If all five weights are 0, the total is forced to 1 so the division below cannot
                ' fail. Every share then becomes 0 and any roll falls through to slot 5.
                If TempTotal2 = 0 Then TempTotal2 = 1
                For i = 1 To 5
                    ' Each share is truncated to a whole percent, so the shares can add up to less
                    ' than 100, and slot 5 takes every roll above the first four. For example,
                    ' weights 60, 50, 40, 30, 20 (total 200) give shares 30, 25, 20, 15 and 10.
                    CalcArray2(i) = Int(CalcArray(i) / TempTotal2 * 100)
                Next
                ' The thresholds are cumulative. With the shares 30, 25, 20, 15, a roll of 58
                ' passes 30 and 55 but is within 75, so slot 3 is picked. Until the conversion
                ' below, PlayerCalled(2) holds a court slot from 1 to 5, not a PlayerID.
                If Shotroll2 <= CalcArray2(1) Then
                    m_Teams(0).PlayerCalled(2) = 1
                ElseIf Shotroll2 <= CalcArray2(1) + CalcArray2(2) Then
                    m_Teams(0).PlayerCalled(2) = 2
                ElseIf Shotroll2 <= CalcArray2(1) + CalcArray2(2) + CalcArray2(3) Then
                    m_Teams(0).PlayerCalled(2) = 3
                ElseIf Shotroll2 <= CalcArray2(1) + CalcArray2(2) + CalcArray2(3) + CalcArray2(4) Then
                    m_Teams(0).PlayerCalled(2) = 4
                Else
                    m_Teams(0).PlayerCalled(2) = 5
                End If
                ' The passer is the highest Rating_Passing among the four slots other than the
                ' target. Because the test is a strict greater-than, a tie keeps the lower slot.
                ' BestPass2 stays 0 only when no other slot has a rating above 0.
                BestPass = 0
                BestPass2 = 0
                For i = 1 To 5
                    If m_OnCourt(m_GameStatus.Possession, i).Rating_Passing > BestPass And i <> m_Teams(0).PlayerCalled(2) Then
                        BestPass = m_OnCourt(m_GameStatus.Possession, i).Rating_Passing
                        BestPass2 = i
                    End If
                Next
                ' Both calls end up stored as PlayerIDs, the passer in PlayerCalled(1) and the
                ' target in PlayerCalled(2). The target must be converted after the passer loop,
                ' because that loop compares slot numbers against PlayerCalled(2).
                m_Teams(0).PlayerCalled(1) = m_OnCourt(m_GameStatus.Possession, BestPass2).PlayerID
                m_Teams(0).PlayerCalled(2) = m_OnCourt(m_GameStatus.Possession, m_Teams(0).PlayerCalled(2)).PlayerID
            End If
            ' With VisitorControl = 0 the engine fills m_Teams(1)'s call the same way. Shotroll2
            ' is not re-rolled first, so this play choice uses whatever value the code above left
            ' in it. That is the player-pick roll if m_Teams(0) was filled, or the first roll if
            ' it was not.
            If VisitorControl = 0 Then
                If m_GameStatus.Possession = 0 Then
                    ' The final-30-second rules match m_Teams(0)'s, except that ShootThrees is
                    ' read from m_Teams(1).
                    If m_GameStatus.Minutes = 0 And m_GameStatus.Seconds < 30 Then
                        If m_GameStatus.ScoreAway - m_GameStatus.ScoreHome = 3 Or m_Teams(1).ShootThrees = 1 Then
                            m_Teams(1).PlayCalled = 3
                        ElseIf m_GameStatus.ScoreAway - m_GameStatus.ScoreHome = 2 Then
                            If Shotroll2 > 50 Then
                                m_Teams(1).PlayCalled = 1
                            Else
                                m_Teams(1).PlayCalled = 2
                            End If
                        Else
                            If Shotroll2 > 60 Then
                                m_Teams(1).PlayCalled = 1
                            ElseIf Shotroll2 > 20 Then
                                m_Teams(1).PlayCalled = 2
                            Else
                                m_Teams(1).PlayCalled = 3
                            End If
                        End If
                    Else
                        If Shotroll2 > 60 Then
                            m_Teams(1).PlayCalled = 1
                        ElseIf Shotroll2 > 20 Then
                            m_Teams(1).PlayCalled = 2
                        Else
                            m_Teams(1).PlayCalled = 3
                        End If
                    End If
                ElseIf m_GameStatus.Minutes = 0 And m_GameStatus.Seconds < 30 Then
                    If m_GameStatus.ScoreHome - m_GameStatus.ScoreAway = 3 Or m_Teams(1).ShootThrees = 1 Then
                        m_Teams(1).PlayCalled = 3
                    ElseIf m_GameStatus.ScoreHome - m_GameStatus.ScoreAway = 2 Then
                        If Shotroll2 > 50 Then
                            m_Teams(1).PlayCalled = 1
                        Else
                            m_Teams(1).PlayCalled = 2
                        End If
                    Else
                        If Shotroll2 > 60 Then
                            m_Teams(1).PlayCalled = 1
                        ElseIf Shotroll2 > 20 Then
                            m_Teams(1).PlayCalled = 2
                        Else
                            m_Teams(1).PlayCalled = 3
                        End If
                    End If
                Else
                    ' Outside the final 30 seconds this uses the same 40/40/20 odds: play 1 above
                    ' 60, play 2 above 20, otherwise play 3.
                    If Shotroll2 > 60 Then
                        m_Teams(1).PlayCalled = 1
                    ElseIf Shotroll2 > 20 Then
                        m_Teams(1).PlayCalled = 2
                    Else
                        m_Teams(1).PlayCalled = 3
                    End If
                End If

                TempTotal2 = 0
                ' A fresh roll is drawn for m_Teams(1)'s target pick, so it does not depend on the
                ' play roll.
                Shotroll2 = Int(100 * Rnd()) + 1
                If m_Teams(1).PlayCalled < 3 Then
                    For i = 1 To 5
                        ' Players come from m_OnCourt(m_GameStatus.Possession, ...), the side with the ball, even
                        ' while filling m_Teams(1).
                        CalcArray(i) = m_OnCourt(m_GameStatus.Possession, i).Rating_Scoring
                        TempTotal2 = TempTotal2 + CalcArray(i)
                    Next
                Else
                    For i = 1 To 5
                        CalcArray(i) = m_OnCourt(m_GameStatus.Possession, i).Rating_PrefPerim
                        TempTotal2 = TempTotal2 + CalcArray(i)
                    Next
                End If
                ' As above, a zero total is forced to 1, which sends every roll to slot 5.
                If TempTotal2 = 0 Then TempTotal2 = 1
                For i = 1 To 5
                    CalcArray2(i) = Int(CalcArray(i) / TempTotal2 * 100)
                Next
                ' The cumulative share thresholds pick a court slot from 1 to 5. Truncation
                ' leftovers go to slot 5.
                If Shotroll2 <= CalcArray2(1) Then
                    m_Teams(1).PlayerCalled(2) = 1
                ElseIf Shotroll2 <= CalcArray2(1) + CalcArray2(2) Then
                    m_Teams(1).PlayerCalled(2) = 2
                ElseIf Shotroll2 <= CalcArray2(1) + CalcArray2(2) + CalcArray2(3) Then
                    m_Teams(1).PlayerCalled(2) = 3
                ElseIf Shotroll2 <= CalcArray2(1) + CalcArray2(2) + CalcArray2(3) + CalcArray2(4) Then
                    m_Teams(1).PlayerCalled(2) = 4
                Else
                    m_Teams(1).PlayerCalled(2) = 5
                End If
                ' The passer is again the best Rating_Passing among the non-target slots, with the
                ' lowest slot winning a tie.
                BestPass = 0
                BestPass2 = 0
                For i = 1 To 5
                    If m_OnCourt(m_GameStatus.Possession, i).Rating_Passing > BestPass And i <> m_Teams(1).PlayerCalled(2) Then
                        BestPass = m_OnCourt(m_GameStatus.Possession, i).Rating_Passing
                        BestPass2 = i
                    End If
                Next
                ' The slot numbers are turned into PlayerIDs: the passer first, then the target,
                ' whose slot number the passer loop needed.
                m_Teams(1).PlayerCalled(1) = m_OnCourt(m_GameStatus.Possession, BestPass2).PlayerID
                m_Teams(1).PlayerCalled(2) = m_OnCourt(m_GameStatus.Possession, m_Teams(1).PlayerCalled(2)).PlayerID
            End If
        End If
        ' The clear happens even when no play was called, so a repeated call without a new setup
        ' charges nobody and calls no plays.
        TimeOutTeam = -1
        TimeOutFlag = False
    End Sub

#End Region 'Public Methods

#Region "Private Methods"

    ''' <summary>
    ''' When the ball handler's Doubled flag is 1 and BallPosition is from 2 to 15, this moves one
    ''' defender from a nearby DefenseLocation slot into DefenseLocation2 at the ball's position and
    ''' empties the source slot. Candidate slots are tried in a fixed order, and only the first one
    ''' holding a value above 0 moves. If none does, nothing changes. Any value already in
    ''' DefenseLocation2 at that position is overwritten. For example, with the ball at 12,
    ''' DefenseLocation(6) = 0 and DefenseLocation(8) = 3, DefenseLocation2(12) becomes 3 and
    ''' DefenseLocation(8) becomes 0.
    ''' </summary>
    Private Sub HandleTrap()
        If m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Doubled = 1 Then
            ' Ball position 1, and positions 16 and above, never trigger a move.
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
                    ' At positions 6 and 7 a slot numbered 10 or 11 is tried before the
                    ' lower-numbered neighbour.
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
                    ' Positions 12 to 15 each have three candidates. The last candidate is used
                    ' only when both earlier slots are empty.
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

    ''' <summary>
    ''' Runs once per call and changes both energy copies independently. m_OnCourt energy is drained
    ''' and m_Roster energy is changed by a separate formula, with no sync between them here. The
    ''' per-player drain is 9 * (0.075 - Energy * Endurance / 150000) * factor. At 100 energy and 75
    ''' endurance, 100 * 75 / 150000 = 0.05, so with factor 1.1 the drain is 9 * 0.025 * 1.1 =
    ''' 0.2475.
    ''' </summary>
    Private Sub AddEndurance()
        Dim i As Short
        Dim y As Short

        For i = 0 To 1
            For y = 1 To 5
                ' The offence, and the defence when DefensePressure is below 4, use the light
                ' factors: 1.1 for slots 1-4 and 1.15 for slot 5. A defence pressing at 4 or more
                ' uses 1.6 and 1.65. With the example above, factor 1.6 drains 0.36.
                If m_GameStatus.Possession = i Or (m_GameStatus.Defenders = i And m_Play.DefensePressure < 4) Then
                    If y < 5 Then
                        ' Once Energy * Endurance is above 11250 the bracket turns negative, and
                        ' the "drain" then raises energy. No upper cap is applied to on-court
                        ' energy here.
                        m_OnCourt(i, y).Rating_CurrentEnergy = m_OnCourt(i, y).Rating_CurrentEnergy - 9 * (0.075 - m_OnCourt(i, y).Rating_CurrentEnergy * m_OnCourt(i, y).Rating_Endurance / 150000) * 1.1
                        ' Energy is floored at 0 on every branch, so a large drain cannot take it
                        ' negative.
                        If m_OnCourt(i, y).Rating_CurrentEnergy < 0 Then m_OnCourt(i, y).Rating_CurrentEnergy = 0
                    Else
                        m_OnCourt(i, y).Rating_CurrentEnergy = m_OnCourt(i, y).Rating_CurrentEnergy - 9 * (0.075 - m_OnCourt(i, y).Rating_CurrentEnergy * m_OnCourt(i, y).Rating_Endurance / 150000) * 1.15
                        If m_OnCourt(i, y).Rating_CurrentEnergy < 0 Then m_OnCourt(i, y).Rating_CurrentEnergy = 0
                    End If
                Else
                    If y < 5 Then
                        m_OnCourt(i, y).Rating_CurrentEnergy = m_OnCourt(i, y).Rating_CurrentEnergy - 9 * (0.075 - m_OnCourt(i, y).Rating_CurrentEnergy * m_OnCourt(i, y).Rating_Endurance / 150000) * 1.6
                        If m_OnCourt(i, y).Rating_CurrentEnergy < 0 Then m_OnCourt(i, y).Rating_CurrentEnergy = 0
                    Else
                        m_OnCourt(i, y).Rating_CurrentEnergy = m_OnCourt(i, y).Rating_CurrentEnergy - 9 * (0.075 - m_OnCourt(i, y).Rating_CurrentEnergy * m_OnCourt(i, y).Rating_Endurance / 150000) * 1.65
                        If m_OnCourt(i, y).Rating_CurrentEnergy < 0 Then m_OnCourt(i, y).Rating_CurrentEnergy = 0
                    End If
                End If
            Next
        Next

        For i = 0 To 1
            For y = 1 To 12
                ' The roster change is 1 minus the drain at factor 2.5, so it is a gain only when
                ' Energy * Endurance is above about 4583. At 100 energy and 75 endurance the
                ' change is 1 - 0.5625 = 0.4375. At 60 and 50 it is 1 - 1.2375 = -0.2375, a loss.
                m_Roster(i, y).Rating_CurrentEnergy = m_Roster(i, y).Rating_CurrentEnergy + (1 - 9 * (0.075 - m_Roster(i, y).Rating_CurrentEnergy * m_Roster(i, y).Rating_Endurance / 150000) * 2.5)
                ' The order is: cap at MaxHealth, then clamp into 0-100. A MaxHealth above 100
                ' still ends at 100.
                If m_Roster(i, y).Rating_CurrentEnergy > m_Roster(i, y).Rating_MaxHealth Then m_Roster(i, y).Rating_CurrentEnergy = m_Roster(i, y).Rating_MaxHealth
                If m_Roster(i, y).Rating_CurrentEnergy > 100 Then
                    m_Roster(i, y).Rating_CurrentEnergy = 100
                ElseIf m_Roster(i, y).Rating_CurrentEnergy < 0 Then
                    m_Roster(i, y).Rating_CurrentEnergy = 0
                End If
            Next
        Next

        ' Injured players are capped at MaxHealth again and the 0-100 range is reapplied across
        ' all twelve slots of both sides.
        For i = 0 To 1
            For y = 1 To 12
                If m_Roster(i, y).InjuryID > 0 Then
                    If m_Roster(i, y).Rating_CurrentEnergy > m_Roster(i, y).Rating_MaxHealth Then m_Roster(i, y).Rating_CurrentEnergy = m_Roster(i, y).Rating_MaxHealth
                End If
                If m_Roster(i, y).Rating_CurrentEnergy > 100 Then
                    m_Roster(i, y).Rating_CurrentEnergy = 100
                ElseIf m_Roster(i, y).Rating_CurrentEnergy < 0 Then
                    m_Roster(i, y).Rating_CurrentEnergy = 0
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Decides by chance whether the pending assist credit is dropped, by setting PotentialAssistBy
    ''' to 0. The cancel chance falls as the passer's Rating_Passing rises. With z = 1 it ranges
    ''' from 5% (90 and up) to 40% (below 40). Any other z uses a narrower 10% to 32% table.
    ''' PotentialAssistBy is used as a court slot of the side with the ball, so it must hold a
    ''' usable index when this is called. z is only read, never changed.
    ''' </summary>
    Private Sub AddPotentialAssistEffect(ByRef z As Short)
        Dim Shotroll As Short
        Dim PotAsRt As Short

        If z = 1 Then
            ' The bands are checked from the top down, so each rating lands in the first band it
            ' reaches. For example, 65 passing with z = 1 gives 25.
            If m_OnCourt(m_GameStatus.Possession, m_GameStatus.PotentialAssistBy).Rating_Passing >= 90 Then
                PotAsRt = 5
            ElseIf m_OnCourt(m_GameStatus.Possession, m_GameStatus.PotentialAssistBy).Rating_Passing >= 80 Then
                PotAsRt = 15
            ElseIf m_OnCourt(m_GameStatus.Possession, m_GameStatus.PotentialAssistBy).Rating_Passing >= 70 Then
                PotAsRt = 20
            ElseIf m_OnCourt(m_GameStatus.Possession, m_GameStatus.PotentialAssistBy).Rating_Passing >= 60 Then
                PotAsRt = 25
            ElseIf m_OnCourt(m_GameStatus.Possession, m_GameStatus.PotentialAssistBy).Rating_Passing >= 50 Then
                PotAsRt = 30
            ElseIf m_OnCourt(m_GameStatus.Possession, m_GameStatus.PotentialAssistBy).Rating_Passing >= 40 Then
                PotAsRt = 35
            Else
                PotAsRt = 40
            End If
        Else
            ' Outside z = 1 the table is flatter. Top passers carry a higher cancel chance than
            ' with z = 1 (10 vs 5), and weak passers a lower one (32 vs 40).
            If m_OnCourt(m_GameStatus.Possession, m_GameStatus.PotentialAssistBy).Rating_Passing >= 90 Then
                PotAsRt = 10
            ElseIf m_OnCourt(m_GameStatus.Possession, m_GameStatus.PotentialAssistBy).Rating_Passing >= 80 Then
                PotAsRt = 16
            ElseIf m_OnCourt(m_GameStatus.Possession, m_GameStatus.PotentialAssistBy).Rating_Passing >= 70 Then
                PotAsRt = 20
            ElseIf m_OnCourt(m_GameStatus.Possession, m_GameStatus.PotentialAssistBy).Rating_Passing >= 60 Then
                PotAsRt = 24
            ElseIf m_OnCourt(m_GameStatus.Possession, m_GameStatus.PotentialAssistBy).Rating_Passing >= 50 Then
                PotAsRt = 27
            ElseIf m_OnCourt(m_GameStatus.Possession, m_GameStatus.PotentialAssistBy).Rating_Passing >= 40 Then
                PotAsRt = 30
            Else
                PotAsRt = 32
            End If
        End If
        ' The roll runs from 1 to 100, and any roll at or below PotAsRt cancels, so PotAsRt works
        ' as a percentage. With PotAsRt = 25, rolls 1-25 drop the credit and 26-100 keep it.
        Shotroll = Int(Rnd() * 100) + 1
        If Shotroll <= PotAsRt Then m_GameStatus.PotentialAssistBy = 0
    End Sub

#End Region 'Private Methods

#End Region 'Methods

End Class
