Partial Public Class CSimEngine
    'Class Level Variables

    ''' <summary>
    ''' Resolves the rebound after a miss. Both chance arrays are indexed 1 to 5 by player and slot
    ''' 0 is unused. Whatever the possession, OffReboundChance and OffReb always hold the home team
    ''' and DefReboundChance and DefReb always hold the away team. The Possession = 1 branch fills
    ''' them crosswise to keep this mapping.
    ''' </summary>
    Private Sub ReboundBall()
        Dim i As Short
        Dim x As Short
        Dim OffReboundChance() As Short
        ReDim OffReboundChance(5)
        Dim DefReboundChance() As Short
        ReDim DefReboundChance(5)
        Dim ReboundRandom As Short
        Dim OffReb As Short
        Dim DefReb As Short
        Dim ReboundNumber As Short
        Dim ReboundingTeam As String
        Dim TotalRebounds As Short
        Dim IgnoreTheseGuys As Boolean
        Dim Roll4 As Short
        Dim YesNo As Short
        Dim WhoReb1 As String
        Dim NewRebounderWho As String

        'Reset rebound chances
        For x = 1 To 5
            OffReboundChance(x) = 0
            DefReboundChance(x) = 0
        Next
        TotalRebounds = 0
        ReboundNumber = 0
        'Make sure point flag is reset.
        m_GameStatus.BasketScored = False
        m_GameStatus.PotentialAssistBy = 0

        'Use the player ratings based on the ball location to determine
        'who is eligible to get rebounds.
        ReboundingTeam = ""
        WhoReb1 = ""
        NewRebounderWho = ""
        For x = 1 To 5
            If m_GameStatus.Possession = 0 Then
                '**OFFENSE**
                If m_GameStatus.BallPosition >= 12 And m_GameStatus.BallPosition <> 14 Then
                    For i = 1 To 16
                        ' Setting i to 16 makes this the last pass of the For loop. Only the
                        ' player's first spot counts, and a player found at no spot keeps a chance
                        ' of 0.
                        If m_GameStatus.OffenseLocation(i) = x Then
                            If i = 12 Or i = 13 Or i > 14 Then
                                'Offensive Players can rebound from these positions.
                                OffReboundChance(x) = Int(m_OnCourt(m_GameStatus.Possession, x).Rating_OReb / 2.5)
                            Else
                                'Players not at full court get no offensive rebounds.
                                OffReboundChance(x) = 0
                            End If
                            'break out of 'For i' loop.
                            i = 16
                        End If
                    Next
                    'Defensive Rebounding
                    For i = 1 To 16
                        ' A spot can hold two defenders, so both location arrays are checked.
                        If m_GameStatus.DefenseLocation(i) = x Or m_GameStatus.DefenseLocation2(i) = x Then
                            'Players not in front get to rebound.
                            If (i = 12) Or (i = 13) Or (i > 14) Then
                                DefReboundChance(x) = Int(m_OnCourt(m_GameStatus.Defenders, x).Rating_DReb)
                            Else
                                DefReboundChance(x) = 0
                            End If
                            i = 16
                        End If
                    Next
                ElseIf m_GameStatus.BallPosition >= 10 Then
                    For i = 1 To 16
                        If m_GameStatus.OffenseLocation(i) = x Then
                            If i >= 12 And i <> 14 Then
                                'Offensive Players can rebound from these positions.
                                OffReboundChance(x) = Int(m_OnCourt(m_GameStatus.Possession, x).Rating_OReb / 2.5)
                            Else
                                'Players not at full court get no offensive rebounds.
                                OffReboundChance(x) = 0
                            End If
                            'break out of 'For i' loop.
                            i = 16
                        End If
                    Next
                    'Defensive Rebounding
                    For i = 1 To 16
                        If m_GameStatus.DefenseLocation(i) = x Or m_GameStatus.DefenseLocation2(i) = x Then
                            'Players not in front get to rebound.
                            If i >= 12 Then
                                DefReboundChance(x) = Int(m_OnCourt(m_GameStatus.Defenders, x).Rating_DReb)
                            Else
                                DefReboundChance(x) = 0
                            End If
                            i = 16
                        End If
                    Next
                ElseIf m_GameStatus.BallPosition > 5 Then
                    'Offensive Rebounding
                    For i = 1 To 16
                        If m_GameStatus.OffenseLocation(i) = x Then
                            If i > 5 Then
                                'Offensive Players can rebound from these positions.
                                OffReboundChance(x) = Int(m_OnCourt(m_GameStatus.Possession, x).Rating_OReb / 2.5)

                            Else
                                'Players not at full court get no offensive rebounds.
                                OffReboundChance(x) = 0
                            End If
                            'break out of 'For i' loop.
                            i = 16
                        End If
                    Next
                    'Defensive Rebounding
                    For i = 1 To 16
                        If m_GameStatus.DefenseLocation(i) = x Or m_GameStatus.DefenseLocation2(i) = x Then
                            'Players not in front get to rebound.
                            If i > 5 Then
                                DefReboundChance(x) = Int(m_OnCourt(m_GameStatus.Defenders, x).Rating_DReb)
                            Else
                                DefReboundChance(x) = 0
                            End If

                            i = 16
                        End If
                    Next
                Else
                    'Offensive Rebounding
                    For i = 1 To 16
                        If m_GameStatus.OffenseLocation(i) = x Then
                            If i > 5 Then
                                'Offensive Players can rebound from these positions.
                                OffReboundChance(x) = Int(m_OnCourt(m_GameStatus.Possession, x).Rating_OReb / 2.5)
                            Else
                                'Players not at full court get no offensive rebounds.
                                OffReboundChance(x) = 0
                            End If
                            'break out of 'For i' loop.
                            i = 16
                        End If
                    Next

                    'Defensive Rebounding
                    For i = 1 To 16
                        ' With the ball at spot 5 or below, a defender at any spot can rebound.
                        If m_GameStatus.DefenseLocation(i) = x Or m_GameStatus.DefenseLocation2(i) = x Then
                            'Players not in front get to rebound.
                            DefReboundChance(x) = Int(m_OnCourt(m_GameStatus.Defenders, x).Rating_DReb)
                            i = 16
                        End If
                    Next
                End If
            ElseIf m_GameStatus.Possession = 1 Then
                '*****AWAY TEAM HAS POSSESSION of the BALL!******
                If m_GameStatus.BallPosition >= 12 And m_GameStatus.BallPosition <> 14 Then
                    'Rebounding
                    For i = 1 To 16
                        If m_GameStatus.OffenseLocation(i) = x Then
                            If i = 12 Or i = 13 Or i > 14 Then
                                'Offensive Players can rebound from these positions.
                                DefReboundChance(x) = Int(m_OnCourt(m_GameStatus.Possession, x).Rating_OReb / 2.5)
                            Else
                                'Players not at full court get no offensive rebounds.
                                DefReboundChance(x) = 0
                            End If
                            'break out of 'For i' loop.
                            i = 16
                        End If
                    Next

                    'Defensive Rebounding
                    For i = 1 To 16
                        If m_GameStatus.DefenseLocation(i) = x Or m_GameStatus.DefenseLocation2(i) = x Then
                            'Players not in front get to rebound.
                            If (i = 12) Or (i = 13) Or (i > 14) Then
                                ' The home team is defending here, so its defensive chances go
                                ' into OffReboundChance, which always holds the home team.
                                OffReboundChance(x) = Int(m_OnCourt(m_GameStatus.Defenders, x).Rating_DReb)
                            Else
                                OffReboundChance(x) = 0
                            End If
                            i = 16
                        End If
                    Next
                ElseIf m_GameStatus.BallPosition >= 10 Then
                    'Rebounding
                    For i = 1 To 16
                        If m_GameStatus.OffenseLocation(i) = x Then
                            If i >= 12 And i <> 14 Then
                                'Offensive Players can rebound from these positions.
                                DefReboundChance(x) = Int(m_OnCourt(m_GameStatus.Possession, x).Rating_OReb / 2.5)
                            Else
                                'Players not at full court get no offensive rebounds.
                                DefReboundChance(x) = 0
                            End If
                            'break out of 'For i' loop.
                            i = 16
                        End If
                    Next

                    'Defensive Rebounding
                    For i = 1 To 16
                        If m_GameStatus.DefenseLocation(i) = x Or m_GameStatus.DefenseLocation2(i) = x Then
                            'Players not in front get to rebound.
                            If i >= 12 Then
                                OffReboundChance(x) = Int(m_OnCourt(m_GameStatus.Defenders, x).Rating_DReb)
                            Else
                                OffReboundChance(x) = 0
                            End If
                            i = 16
                        End If
                    Next

                ElseIf m_GameStatus.BallPosition > 5 Then
                    'Rebounding
                    For i = 1 To 16
                        If m_GameStatus.OffenseLocation(i) = x Then
                            If i > 5 Then
                                'Offensive Players can rebound from these positions.
                                DefReboundChance(x) = Int(m_OnCourt(m_GameStatus.Possession, x).Rating_OReb / 2.5)
                            Else
                                'Players not at full court get no offensive rebounds.
                                DefReboundChance(x) = 0
                            End If
                            'break out of 'For i' loop.
                            i = 16
                        End If
                    Next

                    'Defensive Rebounding
                    For i = 1 To 16
                        If m_GameStatus.DefenseLocation(i) = x Or m_GameStatus.DefenseLocation2(i) = x Then
                            'Players not in front get to rebound.
                            If i > 5 Then
                                OffReboundChance(x) = Int(m_OnCourt(m_GameStatus.Defenders, x).Rating_DReb)
                            Else
                                OffReboundChance(x) = 0
                            End If
                            i = 16
                        End If
                    Next
                Else
                    'Rebounding
                    For i = 1 To 16
                        If m_GameStatus.OffenseLocation(i) = x Then
                            If i > 5 Then
                                'Offensive Players can rebound from these positions.
                                DefReboundChance(x) = Int(m_OnCourt(m_GameStatus.Possession, x).Rating_OReb / 2.5)
                            Else
                                'Players not at full court get no offensive rebounds.
                                DefReboundChance(x) = 0
                            End If
                            'break out of 'For i' loop.
                            i = 16
                        End If
                    Next

                    'Defensive Rebounding
                    For i = 1 To 16
                        If m_GameStatus.DefenseLocation(i) = x Or m_GameStatus.DefenseLocation2(i) = x Then
                            'Players not in front get to rebound.
                            OffReboundChance(x) = Int(m_OnCourt(m_GameStatus.Defenders, x).Rating_DReb)
                            i = 16
                        End If
                    Next
                End If
            End If
        Next x
        For x = 1 To 5
            ' OffReb and DefReb are never assigned before this loop, so the sums start from the
            ' zero that VB gives a new local.
            OffReb = OffReb + OffReboundChance(x)
            DefReb = DefReb + DefReboundChance(x)
        Next
        'Here we will add in a modifier , for crash ratings
        If m_GameStatus.Possession = 0 Then
            'Home off v Away def.
            If m_Coaches(1).CrashDefReb > m_Coaches(0).CrashOffReb Then
                'Away crashing too much
                DefReb = DefReb + Int((DefReb * (((m_Coaches(1).CrashDefReb - m_Coaches(0).CrashOffReb)) / 100)))
            ElseIf (m_Coaches(0).CrashOffReb > m_Coaches(1).CrashDefReb) Then
                'Home Crashing
                OffReb = OffReb + Int((OffReb * (((m_Coaches(0).CrashOffReb - m_Coaches(1).CrashDefReb)) / 60)))
            End If
        Else
            'Away off v Home def.
            If m_Coaches(0).CrashDefReb > m_Coaches(1).CrashOffReb Then
                ' Home is defending here, and OffReb is the home total, so the home defensive
                ' crash bonus goes to OffReb.
                OffReb = OffReb + Int((OffReb * (((m_Coaches(0).CrashDefReb - m_Coaches(1).CrashOffReb)) / 100)))
            ElseIf (m_Coaches(1).CrashOffReb > m_Coaches(0).CrashDefReb) Then
                'Away off crashing the boards.
                DefReb = DefReb + Int((DefReb * (((m_Coaches(1).CrashOffReb - m_Coaches(0).CrashDefReb)) / 60)))
            End If
        End If

        TotalRebounds = OffReb + DefReb

        ' Rnd returns a value in [0,1), so the draw runs from 1 to TotalRebounds. When every
        ' chance is zero the draw is 1, which exceeds OffReb, so the away team gets the ball and
        ' player 5 takes it through the Else branch.
        ReboundNumber = Int(TotalRebounds * Rnd()) + 1
        ' OffReb is the home total, so a draw in 1..OffReb gives the ball to the home side.
        ' WhoReb1 then depends on which side was shooting.
        If ReboundNumber <= OffReb Then
            ReboundingTeam = "Home"
            If m_GameStatus.Possession = 0 Then
                WhoReb1 = "Offensive"
            Else
                WhoReb1 = "Defensive"
            End If
        ElseIf ReboundNumber > OffReb Then
            ReboundingTeam = "Away"
            If m_GameStatus.Possession = 1 Then
                WhoReb1 = "Offensive"
            Else
                WhoReb1 = "Defensive"
            End If
        End If

        'Now get the rebounders
        If ReboundingTeam = "Home" Then
            ' Cumulative ranges pick the rebounder. For chances 10, 20, 0, 15, 5, draws 1-10 go to
            ' player 1, 11-30 to player 2, 31-45 to player 4 and the rest to player 5. A player
            ' with chance 0 can never be picked except as player 5.
            ReboundRandom = Int(OffReb * Rnd()) + 1
            If ReboundRandom <= OffReboundChance(1) Then
                m_GameStatus.PlayerWithBall = 1
            ElseIf ReboundRandom > OffReboundChance(1) And ReboundRandom <= (OffReboundChance(1) + OffReboundChance(2)) Then
                m_GameStatus.PlayerWithBall = 2
            ElseIf ReboundRandom > (OffReboundChance(1) + OffReboundChance(2)) And ReboundRandom <= (OffReboundChance(1) + OffReboundChance(2) + OffReboundChance(3)) Then
                m_GameStatus.PlayerWithBall = 3
            ElseIf ReboundRandom > (OffReboundChance(1) + OffReboundChance(2) + OffReboundChance(3)) And ReboundRandom <= (OffReboundChance(1) + OffReboundChance(2) + OffReboundChance(3) + OffReboundChance(4)) Then
                m_GameStatus.PlayerWithBall = 4
            Else
                m_GameStatus.PlayerWithBall = 5
            End If
        ElseIf ReboundingTeam = "Away" Then
            ReboundRandom = Int(DefReb * Rnd()) + 1
            If ReboundRandom <= DefReboundChance(1) Then
                m_GameStatus.PlayerWithBall = 1
            ElseIf ReboundRandom > DefReboundChance(1) And ReboundRandom <= (DefReboundChance(1) + DefReboundChance(2)) Then
                m_GameStatus.PlayerWithBall = 2
            ElseIf ReboundRandom > (DefReboundChance(1) + DefReboundChance(2)) And ReboundRandom <= (DefReboundChance(1) + DefReboundChance(2) + DefReboundChance(3)) Then
                m_GameStatus.PlayerWithBall = 3
            ElseIf ReboundRandom > (DefReboundChance(1) + DefReboundChance(2) + DefReboundChance(3)) And ReboundRandom <= (DefReboundChance(1) + DefReboundChance(2) + DefReboundChance(3) + DefReboundChance(4)) Then
                m_GameStatus.PlayerWithBall = 4
            Else
                m_GameStatus.PlayerWithBall = 5
            End If
        End If
        'Move the ball to the rebounder's location.
        For x = 1 To 16
            If WhoReb1 = "Offensive" Then
                If m_GameStatus.OffenseLocation(x) = m_GameStatus.PlayerWithBall Then
                    m_GameStatus.BallPosition = x
                End If
            Else
                If m_GameStatus.DefenseLocation(x) = m_GameStatus.PlayerWithBall Or m_GameStatus.DefenseLocation2(x) = m_GameStatus.PlayerWithBall Then
                    m_GameStatus.BallPosition = x
                End If
            End If
        Next
        IgnoreTheseGuys = False
        'Flag for possible cross-court reb 
        If WhoReb1 = "Defensive" And m_GameStatus.BallPosition >= 12 And m_GameStatus.BallPosition <> 14 Then
            Roll4 = Int(Rnd() * 100) + 1
            If Roll4 <= 15 Then
                IgnoreTheseGuys = True
                NewRebounderWho = "TeamReb1"
            End If
        ElseIf WhoReb1 = "Defensive" Then
            Roll4 = Int(Rnd() * 100) + 1
            If Roll4 <= 2 Then
                IgnoreTheseGuys = True
                NewRebounderWho = "TeamReb2"
            End If
        ElseIf WhoReb1 = "Offensive" And m_GameStatus.BallPosition >= 12 And m_GameStatus.BallPosition <> 14 Then
            Roll4 = Int(Rnd() * 100) + 1
            If Roll4 <= 15 Then
                IgnoreTheseGuys = True
                NewRebounderWho = "TeamReb3"

            End If

        End If
        'Take time off the clock for the rebound.
        TakeTimeOff(GetTimeOffClock(2, 3))
        'Record the rebound.
        If IgnoreTheseGuys = False Then
            ' A rebound is credited only when no foul was flagged, or when the play was a missed
            ' free throw. FoulOnPlay must still be set at this point, because it is cleared just
            ' below.
            If m_GameStatus.FoulOnPlay = False Or (m_Play.PlayResult = "FT Miss" And m_GameStatus.FoulOnPlay = True) Then
                If (ReboundingTeam = "Home" And WhoReb1 = "Defensive") Then
                    m_OnCourtStats(0, m_GameStatus.PlayerWithBall).DRebs = m_OnCourtStats(0, m_GameStatus.PlayerWithBall).DRebs + 1
                ElseIf (ReboundingTeam = "Home" And WhoReb1 = "Offensive") Then
                    m_OnCourtStats(0, m_GameStatus.PlayerWithBall).ORebs = m_OnCourtStats(0, m_GameStatus.PlayerWithBall).ORebs + 1
                ElseIf (ReboundingTeam = "Away" And WhoReb1 = "Defensive") Then
                    m_OnCourtStats(1, m_GameStatus.PlayerWithBall).DRebs = m_OnCourtStats(1, m_GameStatus.PlayerWithBall).DRebs + 1
                ElseIf (ReboundingTeam = "Away" And WhoReb1 = "Offensive") Then
                    m_OnCourtStats(1, m_GameStatus.PlayerWithBall).ORebs = m_OnCourtStats(1, m_GameStatus.PlayerWithBall).ORebs + 1
                End If
            End If
            ' After a block, RestartShotClock runs only on a defensive rebound. Otherwise it runs on every
            ' player rebound.
            If (hcg = "Block" Or hcg = "Block2") Then
                If WhoReb1 = "Defensive" Then
                    RestartShotClock()
                End If
            Else
                RestartShotClock()
            End If
            'Reset the foul flag.
            m_GameStatus.FoulOnPlay = False
            If WhoReb1 = "Defensive" Then
                Call MoveToNewBasket()
                m_Play.PlayFlag = "ContinuePossession"
                Call WaitAFew("DefRebound")
            Else
                'Switch the defenders.
                If m_Play.DefenseSet = 1 Then
                    'Set Defensive Locations if team is on defense
                    For i = 1 To 16
                        If m_GameStatus.OffenseLocation(i) > 0 Then
                            m_GameStatus.DefenseLocation(i) = m_OnCourt(m_GameStatus.Possession, m_GameStatus.OffenseLocation(i)).DefendedBy
                        End If
                    Next i
                    'defense didn't switch off of an offensive rebound.
                    For i = 1 To 16
                        ' The second defender slot is cleared so that no switch carries over past
                        ' the offensive rebound.
                        m_GameStatus.DefenseLocation2(i) = 0
                    Next
                    If m_GameStatus.BallPosition >= 10 Then
                        ' Spots are walked from 9 down to 2. A player moved from i to i+4 lands on
                        ' a spot the loop has already passed, so each player moves at most once
                        ' per rebound. Spots 14 and 15 lie outside 2..9 and are never walked
                        ' again.
                        For i = 9 To 2 Step -1
                            If m_GameStatus.OffenseLocation(i) > 0 Then
                                If m_GameStatus.OffenseLocation(i + 4) = 0 Then
                                    Roll4 = Int(Rnd() * 10) + 1
                                    ' Roll4 runs from 1 to 10, so the chance to crash is
                                    ' CrashOffReb in 10. For example, 3 gives 30%, 0 never crashes
                                    ' and 10 always does.
                                    If Roll4 <= m_Coaches(m_GameStatus.Possession).CrashOffReb Then
                                        'Try to crash the boards
                                        'reassign the offense again
                                        m_GameStatus.OffenseLocation(i + 4) = m_GameStatus.OffenseLocation(i)
                                        m_GameStatus.OffenseLocation(i) = 0
                                    End If
                                ElseIf m_GameStatus.OffenseLocation(15) = 0 Then
                                    Roll4 = Int(Rnd() * 10) + 1
                                    If Roll4 <= m_Coaches(m_GameStatus.Possession).CrashOffReb Then
                                        'Try to crash the boards
                                        'reassign the offense again
                                        m_GameStatus.OffenseLocation(15) = m_GameStatus.OffenseLocation(i)
                                        m_GameStatus.OffenseLocation(i) = 0
                                    End If
                                ElseIf m_GameStatus.OffenseLocation(14) = 0 Then
                                    Roll4 = Int(Rnd() * 10) + 1
                                    If Roll4 <= m_Coaches(m_GameStatus.Possession).CrashOffReb Then
                                        'Try to crash the boards
                                        'reassign the offense again
                                        m_GameStatus.OffenseLocation(14) = m_GameStatus.OffenseLocation(i)
                                        m_GameStatus.OffenseLocation(i) = 0
                                    End If
                                End If
                            End If
                            ' Defenders crash on the same rule as the offense, using the defending
                            ' team's CrashDefReb against a 1-10 roll.
                            If m_GameStatus.DefenseLocation(i) > 0 Then
                                If m_GameStatus.DefenseLocation(i + 4) = 0 Then
                                    Roll4 = Int(Rnd() * 10) + 1
                                    If Roll4 <= m_Coaches(m_GameStatus.Defenders).CrashDefReb Then
                                        'Try to crash the boards
                                        'reassign the defense again
                                        m_GameStatus.DefenseLocation(i + 4) = m_GameStatus.DefenseLocation(i)
                                        m_GameStatus.DefenseLocation(i) = 0
                                    End If
                                ElseIf m_GameStatus.DefenseLocation(15) = 0 Then
                                    Roll4 = Int(Rnd() * 10) + 1
                                    If Roll4 <= m_Coaches(m_GameStatus.Defenders).CrashDefReb Then
                                        'Try to crash the boards
                                        'reassign the defense again
                                        m_GameStatus.DefenseLocation(15) = m_GameStatus.DefenseLocation(i)
                                        m_GameStatus.DefenseLocation(i) = 0
                                    End If
                                ElseIf m_GameStatus.DefenseLocation(14) = 0 Then
                                    Roll4 = Int(Rnd() * 10) + 1
                                    If Roll4 <= m_Coaches(m_GameStatus.Defenders).CrashDefReb Then
                                        'Try to crash the boards
                                        'reassign the defense again
                                        m_GameStatus.DefenseLocation(14) = m_GameStatus.DefenseLocation(i)
                                        m_GameStatus.DefenseLocation(i) = 0
                                    End If
                                End If
                            End If
                        Next i
                    End If
                End If
                ' A putback is possible only from spots 12, 13, 15 and 16. YesNo of 10 or more,
                ' which is 91 values out of 100, sends the play straight to a shot.
                If m_GameStatus.BallPosition = 12 Or m_GameStatus.BallPosition = 13 Or m_GameStatus.BallPosition >= 15 Then
                    YesNo = Int(100 * Rnd()) + 1
                    If YesNo >= 10 Then
                        'Figure out which shot to go to next.
                        m_Play.PlayerDecision = "Shot"
                        m_Play.PlayFlag = "CarryOutAction"
                    Else
                        m_Play.PlayFlag = "ContinuePossession"
                    End If
                Else
                    m_Play.PlayFlag = "ContinuePossession"
                End If
                m_Play.SecondChance = True
                ' Possession does not change on an offensive rebound, so the touch is credited to
                ' the shooting team.
                m_OnCourtStats(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Touches = m_OnCourtStats(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Touches + 1
                Call WaitAFew("OffRebound")
            End If
        Else
            ' The offensive team rebound puts the ball at spot 1 and calls neither RestartShotClock nor
            ' MoveToNewBasket. The defensive team rebounds below call both and put the ball at 0.
            If NewRebounderWho = "TeamReb3" Then
                m_GameStatus.FoulOnPlay = False
                m_GameStatus.IsDeadball = True
                m_GameStatus.BallPosition = 1
                WaitAFew(NewRebounderWho)
                m_GameStatus.IsInbounds = False
                ' The dead ball comes before CheckForSubs, so substitutions can happen before the
                ' inbound.
                CheckForSubs()
                m_Play.PlayFlag = "ContinuePossession"
            Else
                RestartShotClock()
                'Reset the foul flag.
                m_GameStatus.FoulOnPlay = False
                m_GameStatus.IsDeadball = True
                Call MoveToNewBasket()
                m_GameStatus.BallPosition = 0
                WaitAFew(NewRebounderWho)
                m_GameStatus.IsInbounds = False
                CheckForSubs()
                m_Play.PlayFlag = "ContinuePossession"
            End If
        End If
    End Sub

End Class
