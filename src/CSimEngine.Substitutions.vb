' Holds the game-flow part of the simulation engine: derived scoreboard figures, scoring
' side-stats, automatic timeouts, computer-controlled substitutions and the main possession loop.
' RunPossession repeats one step at a time until IsEndOfGame is set. Each step refreshes team
' defense, runs the computer coach, sets a play flag from the clock, records a score snapshot, and
' then hands off to EndPeriod, CompleteGame or RunPlayStep. CheckForSubs builds a new five for
' each computer-controlled team from its sub matrix, using several fallback passes. It then copies
' the chosen roster records into the on-court arrays, refreshes the scoreboard and checks for a
' timeout. All of these methods read and write the shared m_GameStatus, m_Teams, m_OnCourt,
' m_Roster and m_Lineup state.
Option Strict Off
Option Explicit On
Imports System.Math
Partial Public Class CSimEngine

    ''' <summary>
    ''' Clamps the shot clock at zero. It then sets each team's TeamDefense to the integer part of
    ''' the average Rating_Defender of its five on-court players.
    ''' </summary>
    Public Sub UpdateScoreboard()
        Dim index, total As Short
        'ShotClock bug fix
        If m_GameStatus.ShotClock < 0 Then m_GameStatus.ShotClock = 0
        'Home team
        total = 0
        For index = 1 To 5
            total = total + m_OnCourt(0, index).Rating_Defender
        Next
        ' For example, ratings 60, 70, 80, 75 and 66 total 351, and 351 / 5 = 70.2, which Int
        ' truncates to 70.
        m_Teams(0).TeamDefense = Int(total / 5)

        'Visitor team
        total = 0
        For index = 1 To 5
            total = total + m_OnCourt(1, index).Rating_Defender
        Next
        m_Teams(1).TeamDefense = Int(total / 5)
    End Sub

    ''' <summary>
    ''' Expects the points to be added to ScoreHome or ScoreAway already, because the lead-change
    ''' test subtracts them to recover the score before the basket.
    ''' </summary>
    Private Sub Increment_Score(ByRef points As Short)
        ' Two-pointers count as paint points only when BallPosition is 12 or more.
        If m_GameStatus.BallPosition >= 12 And points = 2 Then
            m_Teams(m_GameStatus.Possession).PointsInPaint = m_Teams(m_GameStatus.Possession).PointsInPaint + points
        End If
        If m_Play.SecondChance = True Then
            m_Teams(m_GameStatus.Possession).SecondChancePoints = m_Teams(m_GameStatus.Possession).SecondChancePoints + points
        End If
        If m_GameStatus.Possession = 0 Then
            If m_GameStatus.ScoreHome > m_GameStatus.ScoreAway Then
                If m_GameStatus.ScoreHome - m_GameStatus.ScoreAway > m_Teams(0).BiggestLead Then m_Teams(0).BiggestLead = m_GameStatus.ScoreHome - m_GameStatus.ScoreAway
                ' A lead change is counted when the scorer was level or behind before the basket.
                ' Going from 48-49 to 50-49 counts, and so does going from 49-49 to 51-49.
                If (m_GameStatus.ScoreHome - points) <= m_GameStatus.ScoreAway Then m_GameStatus.LeadChanges = m_GameStatus.LeadChanges + 1
            End If
        Else
            If m_GameStatus.ScoreAway > m_GameStatus.ScoreHome Then
                If m_GameStatus.ScoreAway - m_GameStatus.ScoreHome > m_Teams(1).BiggestLead Then m_Teams(1).BiggestLead = m_GameStatus.ScoreAway - m_GameStatus.ScoreHome
                If (m_GameStatus.ScoreAway - points) <= m_GameStatus.ScoreHome Then m_GameStatus.LeadChanges = m_GameStatus.LeadChanges + 1
            End If
        End If
        ' A tie is counted whenever the scores are level after a basket, whichever side scored.
        If m_GameStatus.ScoreHome = m_GameStatus.ScoreAway Then m_GameStatus.Ties = m_GameStatus.Ties + 1
    End Sub
    ''' <summary>
    ''' Skipped entirely when GameType is above 4. Each rule matches the quarter, a minutes-left
    ''' limit and the exact number of timeouts each side still holds. The first matching branch
    ''' wins, so at most one timeout is called per call.
    ''' </summary>
    Public Sub CheckForTimeOut()
        If GameType > 4 Then Exit Sub
        ' For example, in the first quarter with 5 or fewer minutes left and both sides still
        ' holding 6, team 0 calls the timeout.
        If m_GameStatus.Quarter = 1 And m_GameStatus.Minutes <= 5 And m_GameStatus.HomeTimeOuts = 6 And m_GameStatus.AwayTimeOuts = 6 Then
            TimeOutTeam = 0
            TimeOut()
        ElseIf m_GameStatus.Quarter = 2 And m_GameStatus.Minutes <= 8 And m_GameStatus.HomeTimeOuts = 5 And m_GameStatus.AwayTimeOuts = 6 Then
            TimeOutTeam = 1
            TimeOut()
        ElseIf m_GameStatus.Quarter = 2 And m_GameStatus.Minutes <= 8 And m_GameStatus.HomeTimeOuts = 6 And m_GameStatus.AwayTimeOuts < 6 Then
            TimeOutTeam = 0
            TimeOut()
        ElseIf m_GameStatus.Quarter = 2 And m_GameStatus.Minutes <= 5 And m_GameStatus.HomeTimeOuts = 5 And m_GameStatus.AwayTimeOuts = 5 Then
            TimeOutTeam = 0 'random
            TimeOut()
        ElseIf m_GameStatus.Quarter = 2 And m_GameStatus.Minutes <= 5 And m_GameStatus.HomeTimeOuts < 5 And m_GameStatus.AwayTimeOuts = 6 Then
            TimeOutTeam = 1
            TimeOut()
        ElseIf m_GameStatus.Quarter = 3 And m_GameStatus.Minutes <= 5 And m_GameStatus.HomeTimeOuts = 4 And m_GameStatus.AwayTimeOuts = 5 Then
            TimeOutTeam = 1
            TimeOut()
        ElseIf m_GameStatus.Quarter = 3 And m_GameStatus.Minutes <= 5 And m_GameStatus.HomeTimeOuts = 5 And m_GameStatus.AwayTimeOuts = 4 Then
            TimeOutTeam = 0
            TimeOut()
        ElseIf m_GameStatus.Quarter = 4 And m_GameStatus.Minutes <= 8 And m_GameStatus.HomeTimeOuts = 3 And m_GameStatus.AwayTimeOuts = 3 Then
            TimeOutTeam = 0 'random
            TimeOut()
        ElseIf m_GameStatus.Quarter = 4 And m_GameStatus.Minutes <= 5 And m_GameStatus.HomeTimeOuts = 2 And m_GameStatus.AwayTimeOuts = 3 Then
            TimeOutTeam = 1
            TimeOut()
        ElseIf m_GameStatus.Quarter = 4 And m_GameStatus.Minutes <= 5 And m_GameStatus.HomeTimeOuts = 3 And m_GameStatus.AwayTimeOuts = 2 Then
            TimeOutTeam = 0
            TimeOut()
        End If
    End Sub

    ''' <summary>
    ''' Only teams whose HomeControl or VisitorControl is 0 get a new lineup. A zero in m_Lineup
    ''' marks an open slot. Each pass below fills only the slots still open, with looser conditions
    ''' than the pass before. The order goes: live-ball player, sub matrix, rested bench, starters,
    ''' any bench player under six fouls, then anyone.
    ''' </summary>
    Public Sub CheckForSubs()
        Dim teamIndex As Short
        Dim slot As Short
        Dim candidate As Short
        Dim isBlowout As Boolean
        ' Index 1 to 5 hold the depth-chart starters in PG, SG, SF, PF, C order. Index 6 to 12
        ' hold Depth_Bench(1) to Depth_Bench(7). Index 0 is unused.
        Dim lineup(1, 12) As Short
        Dim leadingTeam As Short
        Dim fouls As Short
        Dim defendedBy As Short
        Dim sortNeeded As Boolean
        Dim rosterIndex As Short
        Dim isInMatrix As Boolean
        Dim fatiguePeriod As Short
        Dim matrixColumn As Short
        Dim swapTemp As Short

        isBlowout = False

        'Get lineup for both teams
        leadingTeam = 100
        For teamIndex = 0 To 1
            lineup(teamIndex, 1) = m_Teams(teamIndex).Depth_PG1
            lineup(teamIndex, 2) = m_Teams(teamIndex).Depth_SG1
            lineup(teamIndex, 3) = m_Teams(teamIndex).Depth_SF1
            lineup(teamIndex, 4) = m_Teams(teamIndex).Depth_PF1
            lineup(teamIndex, 5) = m_Teams(teamIndex).Depth_C1
            For slot = 6 To 12
                lineup(teamIndex, slot) = m_Teams(teamIndex).Depth_Bench(slot - 5)
            Next
        Next

        'Reset Lineup
        For teamIndex = 0 To 1
            For slot = 1 To 5
                m_Lineup(teamIndex, slot) = 0
            Next
        Next

        'Update stats in depth chart
        For teamIndex = 0 To 1
            For slot = 1 To 12
                For candidate = 1 To 5
                    If m_Roster(teamIndex, slot).PlayerID = m_OnCourt(teamIndex, candidate).PlayerID Then
                        m_Roster(teamIndex, slot) = m_OnCourt(teamIndex, candidate)
                        m_RosterStats(teamIndex, slot) = m_OnCourtStats(teamIndex, candidate)
                    End If
                Next
            Next
        Next

        'Set Fatique by Minute
        If GameType < 7 Then
            If m_GameStatus.Minutes >= 10 Then
                fatiguePeriod = 1
            ElseIf m_GameStatus.Minutes >= 8 Then
                fatiguePeriod = 2
            ElseIf m_GameStatus.Minutes >= 6 Then
                fatiguePeriod = 3
            ElseIf m_GameStatus.Minutes >= 4 Then
                fatiguePeriod = 4
            ElseIf m_GameStatus.Minutes >= 2 Then
                fatiguePeriod = 5
            Else
                fatiguePeriod = 6
            End If
        Else
            If m_GameStatus.Minutes >= 8 Then
                fatiguePeriod = 1
            ElseIf m_GameStatus.Minutes >= 6 Then
                fatiguePeriod = 2
            ElseIf m_GameStatus.Minutes >= 4 Then
                fatiguePeriod = 3
            ElseIf m_GameStatus.Minutes >= 2 Then
                fatiguePeriod = 4
            Else
                fatiguePeriod = 5
            End If
        End If
        matrixColumn = 0

        ' For example, the third quarter with 7 minutes left (GameType below 7) gives column 2 * 6
        ' + 3 = 15. Overtime always uses column 25.
        matrixColumn = ((m_GameStatus.Quarter - 1) * 6) + fatiguePeriod
        If m_GameStatus.Quarter > 4 Then
            matrixColumn = 25
        ElseIf m_GameStatus.Quarter = 4 And m_GameStatus.Minutes <= 4 Then
            ' A 25-point margin late in the fourth quarter switches both teams to column 26,
            ' without using the blowout flag.
            If m_GameStatus.ScoreHome - m_GameStatus.ScoreAway >= 25 Or m_GameStatus.ScoreAway - m_GameStatus.ScoreHome >= 25 Then
                matrixColumn = 26
                isBlowout = False
            End If
        ElseIf m_GameStatus.Quarter = 4 And m_GameStatus.Minutes > 4 Then
            ' A 40-point margin with more than 4 minutes left flags a blowout for the leader only.
            ' The leader later switches to column 26, while the trailing team keeps the regular
            ' column.
            If m_GameStatus.ScoreHome - m_GameStatus.ScoreAway >= 40 Or m_GameStatus.ScoreAway - m_GameStatus.ScoreHome >= 40 Then
                isBlowout = True
                If m_GameStatus.ScoreHome > m_GameStatus.ScoreAway Then leadingTeam = 0 Else leadingTeam = 1
            End If
        ElseIf m_GameStatus.Quarter = 3 Then
            ' In the third quarter the blowout margin is 55 points.
            If m_GameStatus.ScoreHome - m_GameStatus.ScoreAway >= 55 Or m_GameStatus.ScoreAway - m_GameStatus.ScoreHome >= 55 Then
                isBlowout = True
                If m_GameStatus.ScoreHome > m_GameStatus.ScoreAway Then leadingTeam = 0 Else leadingTeam = 1
            End If
        End If

        'Substitute LiveBall player
        If ShootingPlayer > 0 And ((ShootingTeam = 0 And HomeControl = 0) Or (ShootingTeam = 1 And VisitorControl = 0)) Then
            isInMatrix = False
            If isBlowout = True And leadingTeam = ShootingTeam Then
                matrixColumn = 26
            ElseIf isBlowout = True And leadingTeam <> ShootingTeam Then
                matrixColumn = ((m_GameStatus.Quarter - 1) * 6) + fatiguePeriod
            End If
            ' teamIndex is reused here as a slot number from 1 to 5, not as a team.
            For teamIndex = 1 To 5
                If m_Teams(ShootingTeam).SubMatrix(teamIndex, matrixColumn) = m_OnCourt(ShootingTeam, ShootingPlayer).PlayerID Then
                    isInMatrix = True
                    m_Lineup(ShootingTeam, teamIndex) = m_OnCourt(ShootingTeam, ShootingPlayer).PlayerID
                    ShootingPlayer = teamIndex
                    m_GameStatus.PlayerWithBall = ShootingPlayer
                    Exit For
                End If
            Next
            If isInMatrix = False Then
                m_Lineup(ShootingTeam, ShootingPlayer) = m_OnCourt(ShootingTeam, ShootingPlayer).PlayerID
            End If
        End If

        'Substitute Matrix
        For teamIndex = 0 To 1
            'SUB HOME
            If teamIndex = 0 And HomeControl = 0 Or teamIndex = 1 And VisitorControl = 0 Then
                If isBlowout = True And leadingTeam = teamIndex Then
                    matrixColumn = 26
                ElseIf isBlowout = True And leadingTeam <> teamIndex Then
                    matrixColumn = ((m_GameStatus.Quarter - 1) * 6) + fatiguePeriod
                End If

                For slot = 1 To 5
                    If m_Lineup(teamIndex, slot) = 0 Then
                        ' Matrix row N fills slot N, but only if that player is neither in foul
                        ' trouble nor tired.
                        If IsInFoulTrouble(teamIndex, m_Teams(teamIndex).SubMatrix(slot, matrixColumn)) = False Then
                            If IsPlayerTired(teamIndex, m_Teams(teamIndex).SubMatrix(slot, matrixColumn)) = False Then
                                m_Lineup(teamIndex, slot) = m_Teams(teamIndex).SubMatrix(slot, matrixColumn)
                            End If
                        End If
                    End If
                Next
            End If
        Next

        'SUB BENCH
        For teamIndex = 0 To 1
            If teamIndex = 0 And HomeControl = 0 Or teamIndex = 1 And VisitorControl = 0 Then
                If isBlowout = True And leadingTeam = teamIndex Then
                    matrixColumn = 26
                ElseIf isBlowout = True And leadingTeam <> teamIndex Then
                    matrixColumn = ((m_GameStatus.Quarter - 1) * 6) + fatiguePeriod
                End If

                ' Bench players 6 to 12 who can play the slot's position and are not already
                ' chosen, in foul trouble or tired.
                For slot = 1 To 5
                    If m_Lineup(teamIndex, slot) = 0 Then
                        For candidate = 6 To 12
                            If CanPlayPosition(teamIndex, lineup(teamIndex, candidate), slot) = True Then
                                If IsInGameAlready(teamIndex, lineup(teamIndex, candidate)) = False Then
                                    If IsInFoulTrouble(teamIndex, lineup(teamIndex, candidate)) = False Then
                                        If IsPlayerTired(teamIndex, lineup(teamIndex, candidate)) = False Then
                                            m_Lineup(teamIndex, slot) = lineup(teamIndex, candidate)
                                            ' Setting the loop variable to its upper bound ends
                                            ' the For loop after this iteration, so only the first
                                            ' suitable candidate is taken.
                                            candidate = 12
                                        End If
                                    End If
                                End If
                            End If
                        Next
                    End If
                Next
            End If
        Next

        For teamIndex = 0 To 1
            If teamIndex = 0 And HomeControl = 0 Or teamIndex = 1 And VisitorControl = 0 Then
                If isBlowout = True And leadingTeam = teamIndex Then
                    matrixColumn = 26
                ElseIf isBlowout = True And leadingTeam <> teamIndex Then
                    matrixColumn = ((m_GameStatus.Quarter - 1) * 6) + fatiguePeriod
                End If

                ' Falls back to the depth-chart starters by position. Fatigue is ignored here, but
                ' foul trouble still excludes a player.
                For slot = 1 To 5
                    If m_Lineup(teamIndex, slot) = 0 Then
                        For candidate = 1 To 5
                            If CanPlayPosition(teamIndex, lineup(teamIndex, candidate), slot) = True Then
                                If IsInGameAlready(teamIndex, lineup(teamIndex, candidate)) = False Then
                                    If IsInFoulTrouble(teamIndex, lineup(teamIndex, candidate)) = False Then
                                        m_Lineup(teamIndex, slot) = lineup(teamIndex, candidate)
                                        candidate = 5
                                    End If
                                End If
                            End If
                        Next
                    End If
                Next
            End If
        Next

        For teamIndex = 0 To 1
            If teamIndex = 0 And HomeControl = 0 Or teamIndex = 1 And VisitorControl = 0 Then
                If isBlowout = True And leadingTeam = teamIndex Then
                    matrixColumn = 26
                ElseIf isBlowout = True And leadingTeam <> teamIndex Then
                    matrixColumn = ((m_GameStatus.Quarter - 1) * 6) + fatiguePeriod
                End If

                ' Bench players by position, needing only fewer than 6 fouls. A player marked
                ' IsOutOfGame is treated as having 6.
                For slot = 1 To 5
                    If m_Lineup(teamIndex, slot) = 0 Then
                        For candidate = 6 To 12
                            If CanPlayPosition(teamIndex, lineup(teamIndex, candidate), slot) = True Then
                                If IsInGameAlready(teamIndex, lineup(teamIndex, candidate)) = False Then
                                    For rosterIndex = 1 To 12
                                        If m_Roster(teamIndex, rosterIndex).PlayerID = lineup(teamIndex, candidate) Then
                                            fouls = m_RosterStats(teamIndex, rosterIndex).Fouls
                                            If m_Roster(teamIndex, rosterIndex).IsOutOfGame = True Then fouls = 6
                                        End If
                                    Next
                                    If fouls < 6 Then
                                        m_Lineup(teamIndex, slot) = lineup(teamIndex, candidate)
                                        candidate = 12
                                    End If
                                End If
                            End If
                        Next
                    End If
                Next
            End If
        Next

        ' The last resort ignores position and takes any player on the list with fewer than 6
        ' fouls. It flags that the lineup may no longer be in position order.
        For teamIndex = 0 To 1
            If teamIndex = 0 And HomeControl = 0 Or teamIndex = 1 And VisitorControl = 0 Then
                sortNeeded = False
                For slot = 1 To 5
                    If m_Lineup(teamIndex, slot) = 0 Then
                        For candidate = 1 To 12
                            If IsInGameAlready(teamIndex, lineup(teamIndex, candidate)) = False Then
                                For rosterIndex = 1 To 12
                                    If m_Roster(teamIndex, rosterIndex).PlayerID = lineup(teamIndex, candidate) Then
                                        fouls = m_RosterStats(teamIndex, rosterIndex).Fouls
                                        If m_Roster(teamIndex, rosterIndex).IsOutOfGame = True Then fouls = 6
                                    End If
                                Next
                                If fouls < 6 Then
                                    m_Lineup(teamIndex, slot) = lineup(teamIndex, candidate)
                                    candidate = 12
                                    sortNeeded = True
                                End If
                            End If
                        Next
                    End If
                Next

                '<<<sort lineup by position
                If sortNeeded = True Then
                    swapTemp = 0
                    For slot = 1 To 5
                        For candidate = 1 To 4
                            If PlayerList.Item(m_Lineup(teamIndex, candidate)).Position > PlayerList.Item(m_Lineup(teamIndex, candidate + 1)).Position Then
                                '<<<switch array elements
                                swapTemp = m_Lineup(teamIndex, candidate)
                                m_Lineup(teamIndex, candidate) = m_Lineup(teamIndex, candidate + 1)
                                m_Lineup(teamIndex, candidate + 1) = swapTemp
                            End If
                        Next
                    Next
                End If
            End If
        Next

        'Update stats and make sub
        For teamIndex = 0 To 1
            For slot = 1 To 5
                For candidate = 1 To 12
                    If m_Roster(teamIndex, candidate).PlayerID = m_Lineup(teamIndex, slot) Then
                        defendedBy = m_OnCourt(teamIndex, slot).DefendedBy
                        m_OnCourt(teamIndex, slot) = m_Roster(teamIndex, candidate)
                        m_OnCourtStats(teamIndex, slot) = m_RosterStats(teamIndex, candidate)
                        m_OnCourt(teamIndex, slot).DefendedBy = defendedBy
                        candidate = 12
                    End If
                Next
            Next
        Next

        ' At the start of the game the scoreboard is not refreshed from here.
        If m_GameStatus.IsStartOfGame = False Then
            UpdateScoreboard()
        End If

        '--Check if a timeout needs to be called---
        CheckForTimeOut()

    End Sub

    ''' <summary>
    ''' The label and GoTo at the end form the master loop. Each pass through it is one step of
    ''' play, including the coach and scoreboard updates.
    ''' </summary>
    Public Sub RunPossession()
NextStep:
        UpdateScoreboard()
        RunComputerCoach()

        ' A jump ball is flagged at minute 12 of the first quarter, at minute 10 of the first
        ' quarter when GameType is 7 or more, and at minute 5 of any overtime period. Under one
        ' minute the clock is clamped, and at zero seconds the period ends.
        Select Case m_GameStatus.Minutes
            Case 12
                If m_GameStatus.Quarter = 1 Then m_Play.PlayFlag = "JumpBall"
            Case 10
                If m_GameStatus.Quarter = 1 And GameType >= 7 Then m_Play.PlayFlag = "JumpBall"
            Case 5
                If m_GameStatus.Quarter > 4 Then m_Play.PlayFlag = "JumpBall"
            Case Is < 1
                If m_GameStatus.Minutes <= 0 Then m_GameStatus.Minutes = 0
                If m_GameStatus.Seconds <= 0 Then
                    m_GameStatus.Seconds = 0
                    '<<<Check to see if end of game needs to be set by quarter
                    If m_GameStatus.Quarter >= 4 And (m_GameStatus.ScoreAway <> m_GameStatus.ScoreHome) Then m_GameStatus.IsEndOfGame = True

                    If m_GameStatus.IsEndOfGame = False Then
                        m_Play.PlayFlag = "NewQ"
                    Else
                        m_Play.PlayFlag = "EndGame"
                    End If
                End If
        End Select


        '--- New Minutes Section... setting minute wise score---
        Dim scoreSegment As Short
        ' Maps the clock to one of 16 three-minute segments, four per regulation quarter. For
        ' example, the second quarter with 7 minutes left gives segment 6. Overtime gives 0, so
        ' nothing is recorded.
        scoreSegment = 0
        If m_GameStatus.Quarter = 1 Then
            If m_GameStatus.Minutes >= 9 Then
                scoreSegment = 1
            ElseIf m_GameStatus.Minutes >= 6 Then
                scoreSegment = 2
            ElseIf m_GameStatus.Minutes >= 3 Then
                scoreSegment = 3
            Else
                scoreSegment = 4
            End If
        ElseIf m_GameStatus.Quarter = 2 Then
            If m_GameStatus.Minutes >= 9 Then
                scoreSegment = 5
            ElseIf m_GameStatus.Minutes >= 6 Then
                scoreSegment = 6
            ElseIf m_GameStatus.Minutes >= 3 Then
                scoreSegment = 7
            Else
                scoreSegment = 8
            End If
        ElseIf m_GameStatus.Quarter = 3 Then
            If m_GameStatus.Minutes >= 9 Then
                scoreSegment = 9
            ElseIf m_GameStatus.Minutes >= 6 Then
                scoreSegment = 10
            ElseIf m_GameStatus.Minutes >= 3 Then
                scoreSegment = 11
            Else
                scoreSegment = 12
            End If
        ElseIf m_GameStatus.Quarter = 4 Then
            If m_GameStatus.Minutes >= 9 Then
                scoreSegment = 13
            ElseIf m_GameStatus.Minutes >= 6 Then
                scoreSegment = 14
            ElseIf m_GameStatus.Minutes >= 3 Then
                scoreSegment = 15
            Else
                scoreSegment = 16
            End If
        End If
        If scoreSegment > 0 Then
            ' The snapshot is overwritten on every step, so each segment keeps the last score seen
            ' while the clock was in it.
            m_GameStatus.HomeScore(scoreSegment) = m_GameStatus.ScoreHome
            m_GameStatus.VisitorScore(scoreSegment) = m_GameStatus.ScoreAway
        End If

        'Check if it's time for New Quarter
        If m_Play.PlayFlag = "NewQ" Then
            ' After EndPeriod the flag is reset, so the next pass does not end the period again.
            EndPeriod()
            m_Play.PlayFlag = "ContinuePossession"
        ElseIf m_Play.PlayFlag = "EndGame" Then
            CompleteGame()
        Else
            RunPlayStep()
        End If

        '--- Master Loop CODE
        If m_GameStatus.IsEndOfGame = False Then
            ' Runs again, one step at a time, until IsEndOfGame is set.
            GoTo NextStep
        End If
    End Sub
End Class
