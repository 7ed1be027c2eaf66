' Drives the game's computer-side decisions and the step-by-step flow of play for the simulation
' engine. RunComputerCoach sets per-team strategy flags and adjusts defensive matchups from the
' clock, the score and the ratings. EndPeriod closes a period, resets the clock and fouls, and
' hands off to TimeOut and CheckForSubs. RunPlayStep handles pending technical fouls and timeouts,
' then runs the routine named by m_Play.PlayFlag. All three share m_GameStatus, m_Teams, m_OnCourt
' and m_Coaches, where index 0 is home and 1 is visitor. Most team-specific logic runs only while
' HomeControl or VisitorControl is 0 for that team.
Option Strict Off
Option Explicit On

Imports ESELLERATECONTROL365Lib
Imports DAO
Partial Public Class CSimEngine

    ''' <summary>
    ''' Recomputes each team's strategy flags from the current clock and score: IntFoul,
    ''' ShootThrees, TwoForOne, LastShot and Doubled. It may also request a timeout, have a coach
    ''' yell at or work the referee, and swap which defender guards which scorer.
    ''' </summary>
    Private Sub RunComputerCoach()

        Dim ALOOP As Short
        Dim CurrentPerson As Short
        Dim Switch1 As Short
        Dim Temper As Short
        Dim Found As Boolean
        Dim HomeSearch, VisitorSearch As Short
        Dim Checked As Short

        ' Rolls 1 to 500. A roll of 1 (1 in 500) tries the yelling path, and a roll of 2 or 3 (2
        ' in 500) tries the referee-working path. Every other roll skips coach behaviour for this
        ' step.
        CurrentPerson = Int(500 * Rnd()) + 1
        If CurrentPerson = 1 Then ' Emotional player bawls out coach
            For ALOOP = 0 To 1
                Temper = Int(50 * Rnd()) + 1
                ' And binds tighter than Or, so this reads as (temper 9 and roll 1) or (temper 10
                ' and roll at most 2). On a 1 to 50 roll that is a 1/50 chance at temper 9, 2/50
                ' at temper 10, and none for any other temper.
                If m_Coaches(ALOOP).Temper = 9 And Temper = 1 Or m_Coaches(ALOOP).Temper = 10 And Temper <= 2 Then
                    ' A coach with two or more technicals on record never yells again. Only the
                    ' side whose control value is 0 is considered.
                    If ALOOP = 0 And m_GameStatus.HomeTech < 2 And HomeControl = 0 Then
                        Call YellRef(0)
                    ElseIf ALOOP = 1 And m_GameStatus.VisitorTech < 2 And VisitorControl = 0 Then
                        Call YellRef(1)
                    End If
                End If
            Next ALOOP
        ElseIf CurrentPerson <= 3 Then ' Workhorse player works the refs
            For ALOOP = 0 To 1
                ' Rolls 1 to 15 against the coach's temper, so a temper-6 coach works the referee
                ' on 6 of 15 rolls and a temper of 15 or more always does.
                Temper = Int(15 * Rnd()) + 1
                If Temper <= m_Coaches(ALOOP).Temper Then
                    If ALOOP = 0 And m_GameStatus.HomeTech < 2 And HomeControl = 0 Then
                        Call WorkRef(0)
                    ElseIf ALOOP = 1 And m_GameStatus.VisitorTech < 2 And VisitorControl = 0 Then
                        Call WorkRef(1)
                    End If
                End If
            Next ALOOP
        End If

        ' Quarter 4 and any later period count. The late-timeout rule needs the final minute
        ' (Minutes 0) with the home team on offense.
        If m_GameStatus.Quarter >= 4 Then
            If m_GameStatus.Minutes = 0 Then
                If HomeControl = 0 And m_GameStatus.Possession = 0 And m_GameStatus.FoulOnPlay = False Then
                    ' The home team trails by 1 to 9 points. For example, at 98 to 104 the gap is
                    ' 6, so a timeout is considered.
                    If m_GameStatus.ScoreAway - m_GameStatus.ScoreHome > 0 And m_GameStatus.ScoreAway - m_GameStatus.ScoreHome <= 9 Then
                        ' Possession is 0 in this branch, so m_Teams(m_GameStatus.Possession) is the home
                        ' entry. The timeout is only called before a play is called and with
                        ' OffenseSet at 1 or less.
                        If m_GameStatus.HomeTimeOuts > 0 And m_GameStatus.BallPosition = 0 And m_Teams(m_GameStatus.Possession).PlayCalled = 0 And m_Play.OffenseSet <= 1 Then
                            ' TimeOutFlag is read by RunPlayStep, which then calls TimeOut instead
                            ' of running the next play.
                            TimeOutFlag = True
                            TimeOutTeam = 0
                        End If
                    End If
                End If
                ' Mirror of the home rule for the visitor: the visitor has the ball, trails by 1
                ' to 9 and has a timeout left.
                If VisitorControl = 0 And m_GameStatus.Possession = 1 And m_GameStatus.FoulOnPlay = False Then
                    If m_GameStatus.ScoreHome - m_GameStatus.ScoreAway > 0 And m_GameStatus.ScoreHome - m_GameStatus.ScoreAway <= 9 Then
                        If m_GameStatus.AwayTimeOuts > 0 And m_GameStatus.BallPosition = 0 And m_Teams(m_GameStatus.Possession).PlayCalled = 0 And m_Play.OffenseSet <= 1 Then
                            TimeOutFlag = True
                            TimeOutTeam = 1
                        End If
                    End If
                End If
            End If
        End If

        ' Both flags are cleared on every call, so IntFoul stays 1 only while the current clock
        ' and score still call for it.
        m_Teams(0).IntFoul = 0
        m_Teams(1).IntFoul = 0
        If m_GameStatus.Quarter >= 4 Then
            If m_GameStatus.Minutes = 0 Then
                If m_GameStatus.Seconds <= 30 Then
                    ' In a single-line If, the Else belongs to the inner If. For a team with
                    ' control value 0 this therefore sets IntFoul to either 1 or 0. With 30
                    ' seconds or less left, a deficit of 1 to 6 triggers fouling: for example,
                    ' down 5 at 0:20 gives 1.
                    If HomeControl = 0 Then If m_GameStatus.ScoreAway - m_GameStatus.ScoreHome > 0 And m_GameStatus.ScoreAway - m_GameStatus.ScoreHome <= 6 Then m_Teams(0).IntFoul = 1 Else m_Teams(0).IntFoul = 0
                    If VisitorControl = 0 Then If m_GameStatus.ScoreHome - m_GameStatus.ScoreAway > 0 And m_GameStatus.ScoreHome - m_GameStatus.ScoreAway <= 6 Then m_Teams(1).IntFoul = 1 Else m_Teams(1).IntFoul = 0
                Else
                    ' With 31 or more seconds in the final minute, only a deficit of 4 to 9
                    ' triggers fouling. A 3-point deficit does not.
                    If HomeControl = 0 Then If m_GameStatus.ScoreAway - m_GameStatus.ScoreHome > 3 And m_GameStatus.ScoreAway - m_GameStatus.ScoreHome < 10 Then m_Teams(0).IntFoul = 1 Else m_Teams(0).IntFoul = 0
                    If VisitorControl = 0 Then If m_GameStatus.ScoreHome - m_GameStatus.ScoreAway > 3 And m_GameStatus.ScoreHome - m_GameStatus.ScoreAway < 10 Then m_Teams(1).IntFoul = 1 Else m_Teams(1).IntFoul = 0
                End If
            ElseIf m_GameStatus.Minutes = 1 Then
                ' With one full minute on the clock and at most 30 seconds over it, a deficit of 7
                ' to 12 triggers fouling. When Seconds is above 30, IntFoul stays at the 0 set
                ' above.
                If m_GameStatus.Seconds <= 30 Then
                    If HomeControl = 0 Then If m_GameStatus.ScoreAway - m_GameStatus.ScoreHome > 6 And m_GameStatus.ScoreAway - m_GameStatus.ScoreHome <= 12 Then m_Teams(0).IntFoul = 1 Else m_Teams(0).IntFoul = 0
                    If VisitorControl = 0 Then If m_GameStatus.ScoreHome - m_GameStatus.ScoreAway > 6 And m_GameStatus.ScoreHome - m_GameStatus.ScoreAway <= 12 Then m_Teams(1).IntFoul = 1 Else m_Teams(1).IntFoul = 0
                End If
            End If
        End If
        ' Both flags are cleared first. Afterwards, only the first window that matches the clock
        ' sets a team's flag, from the tightest window down to the loosest.
        m_Teams(0).ShootThrees = 0
        m_Teams(1).ShootThrees = 0
        If m_GameStatus.Quarter >= 4 Then
            If m_GameStatus.Minutes = 0 And m_GameStatus.Seconds <= 24 Then
                ' ScoreAway minus ScoreHome at -3 or less means the visitor trails by 3 or more.
                ' In the last 24 seconds that is enough for the visitor to look for threes.
                If m_GameStatus.ScoreAway - m_GameStatus.ScoreHome <= -3 And VisitorControl = 0 Then
                    m_Teams(1).ShootThrees = 1
                ElseIf m_GameStatus.ScoreAway - m_GameStatus.ScoreHome > -3 And VisitorControl = 0 Then
                    m_Teams(1).ShootThrees = 0
                End If
                If m_GameStatus.ScoreHome - m_GameStatus.ScoreAway <= -3 And HomeControl = 0 Then
                    m_Teams(0).ShootThrees = 1
                ElseIf m_GameStatus.ScoreHome - m_GameStatus.ScoreAway > -3 And HomeControl = 0 Then
                    m_Teams(0).ShootThrees = 0
                End If
            ElseIf m_GameStatus.Minutes = 0 And m_GameStatus.Seconds <= 75 Then
                If m_GameStatus.ScoreAway - m_GameStatus.ScoreHome <= -8 And VisitorControl = 0 Then
                    m_Teams(1).ShootThrees = 1
                ElseIf m_GameStatus.ScoreAway - m_GameStatus.ScoreHome > -8 And VisitorControl = 0 Then
                    m_Teams(1).ShootThrees = 0
                End If
                If m_GameStatus.ScoreHome - m_GameStatus.ScoreAway <= -8 And HomeControl = 0 Then
                    m_Teams(0).ShootThrees = 1
                ElseIf m_GameStatus.ScoreHome - m_GameStatus.ScoreAway > -8 And HomeControl = 0 Then
                    m_Teams(0).ShootThrees = 0
                End If
            ElseIf m_GameStatus.Quarter = 4 And m_GameStatus.Minutes <= 6 Then
                If m_GameStatus.ScoreAway - m_GameStatus.ScoreHome <= -15 And VisitorControl = 0 Then
                    m_Teams(1).ShootThrees = 1
                ElseIf m_GameStatus.ScoreAway - m_GameStatus.ScoreHome > -15 And VisitorControl = 0 Then
                    m_Teams(1).ShootThrees = 0
                End If
                If m_GameStatus.ScoreHome - m_GameStatus.ScoreAway <= -15 And HomeControl = 0 Then
                    m_Teams(0).ShootThrees = 1
                ElseIf m_GameStatus.ScoreHome - m_GameStatus.ScoreAway > -15 And HomeControl = 0 Then
                    m_Teams(0).ShootThrees = 0
                End If
            End If
        End If
        ' The quarter is not checked, so this applies at the end of every period. With 31 to 50
        ' seconds left, a team trailing by more than 3 gets TwoForOne. For example, the visitor
        ' down 4 at 0:40 gets 1.
        m_Teams(0).TwoForOne = 0
        m_Teams(1).TwoForOne = 0
        If m_GameStatus.Minutes = 0 And m_GameStatus.Seconds > 30 And m_GameStatus.Seconds <= 50 Then
            If m_GameStatus.ScoreAway - m_GameStatus.ScoreHome < -3 And VisitorControl = 0 Then
                m_Teams(1).TwoForOne = 1
            ElseIf VisitorControl = 0 Then
                m_Teams(1).TwoForOne = 0
            End If
            If m_GameStatus.ScoreHome - m_GameStatus.ScoreAway < -3 And HomeControl = 0 Then
                m_Teams(0).TwoForOne = 1
            ElseIf HomeControl = 0 Then
                m_Teams(0).TwoForOne = 0
            End If
        End If
        ' In the last 25 seconds of any period, a team that leads at all gets LastShot. The ElseIf
        ' covers quarter 4 or later with Minutes at most 1 and more than 25 seconds left, and then
        ' needs a lead of 10 or more.
        m_Teams(0).LastShot = 0
        m_Teams(1).LastShot = 0
        If m_GameStatus.Minutes = 0 And m_GameStatus.Seconds <= 25 Then
            If m_GameStatus.ScoreAway - m_GameStatus.ScoreHome > 0 And VisitorControl = 0 Then
                m_Teams(1).LastShot = 1
            ElseIf VisitorControl = 0 Then
                m_Teams(1).LastShot = 0
            End If
            If m_GameStatus.ScoreHome - m_GameStatus.ScoreAway > 0 And HomeControl = 0 Then
                m_Teams(0).LastShot = 1
            ElseIf HomeControl = 0 Then
                m_Teams(0).LastShot = 0
            End If
        ElseIf m_GameStatus.Minutes <= 1 And m_GameStatus.Quarter >= 4 Then
            If m_GameStatus.ScoreAway - m_GameStatus.ScoreHome > 9 And VisitorControl = 0 Then
                m_Teams(1).LastShot = 1
            ElseIf VisitorControl = 0 Then
                m_Teams(1).LastShot = 0
            End If
            If m_GameStatus.ScoreHome - m_GameStatus.ScoreAway > 9 And HomeControl = 0 Then
                m_Teams(0).LastShot = 1
            ElseIf HomeControl = 0 Then
                m_Teams(0).LastShot = 0
            End If
        End If

        'HARD DOUBLE TEAMING RULES FOR COMPUTER AND USER

        If HomeControl = 0 Then
            ' Checks each visitor on the floor who has a scoring rating of 80 or more. It rolls 1
            ' to 100 and marks the scorer Doubled on a roll of 20 or less, but only when the home
            ' player in the same slot number has fewer than 5 fouls.
            For ALOOP = 1 To 5
                If m_OnCourt(1, ALOOP).Rating_Scoring >= 80 Then 'Player is dominant
                    Checked = Int(100 * Rnd()) + 1
                    If Checked <= 20 And m_OnCourtStats(0, ALOOP).Fouls < 5 Then
                        m_OnCourt(1, ALOOP).Doubled = 1
                    ElseIf Checked <= 10 And m_OnCourtStats(0, ALOOP).Fouls = 5 Then
                        m_OnCourt(1, ALOOP).Doubled = 1
                    Else
                        m_OnCourt(1, ALOOP).Doubled = 0
                    End If
                Else
                    m_OnCourt(1, ALOOP).Doubled = 0
                End If
            Next ALOOP
        End If

        ' Mirror of the block above for home scorers. It reads the visitor player's fouls in the
        ' same slot number.
        If VisitorControl = 0 Then
            For ALOOP = 1 To 5
                If m_OnCourt(0, ALOOP).Rating_Scoring >= 80 Then 'Player is dominant
                    Checked = Int(100 * Rnd()) + 1
                    If Checked <= 20 And m_OnCourtStats(1, ALOOP).Fouls < 5 Then
                        m_OnCourt(0, ALOOP).Doubled = 1
                    ElseIf Checked <= 10 And m_OnCourtStats(1, ALOOP).Fouls = 5 Then
                        m_OnCourt(0, ALOOP).Doubled = 1
                    Else
                        m_OnCourt(0, ALOOP).Doubled = 0
                    End If
                Else
                    m_OnCourt(0, ALOOP).Doubled = 0
                End If
            Next ALOOP
        End If

        ' For each visitor scorer rated 80 or more whose current home defender rates below 85 on
        ' defense, this looks for a home stopper to take over the matchup. A stopper is a home
        ' player with defense 85 or more and scoring below 84.
        If HomeControl = 0 Then
            For ALOOP = 1 To 5
                If m_OnCourt(1, ALOOP).Rating_Scoring >= 80 Then
                    If m_OnCourt(0, m_OnCourt(1, ALOOP).DefendedBy).Rating_Defender < 85 Then
                        Found = False
                        For HomeSearch = 1 To 5
                            If m_OnCourt(0, HomeSearch).Rating_Defender >= 85 And m_OnCourt(0, HomeSearch).Rating_Scoring < 84 Then
                                For VisitorSearch = 1 To 5
                                    ' Finds the visitor this stopper currently guards. DefendedBy
                                    ' holds a home slot number from 1 to 5 and is used directly as
                                    ' an index into m_OnCourt.
                                    If m_OnCourt(1, VisitorSearch).DefendedBy = HomeSearch Then
                                        ' Three conditions must hold for the swap. The stopper's
                                        ' man must score below 85. The current weak defender may
                                        ' be at most 2 height units shorter than the stopper. The
                                        ' weak defender may be at most 20 weight units heavier
                                        ' than the stopper.
                                        If m_OnCourt(1, VisitorSearch).Rating_Scoring < 85 And m_OnCourt(0, m_OnCourt(1, ALOOP).DefendedBy).Height - m_OnCourt(0, m_OnCourt(1, VisitorSearch).DefendedBy).Height >= -2 And m_OnCourt(0, m_OnCourt(1, ALOOP).DefendedBy).Weight - m_OnCourt(0, m_OnCourt(1, VisitorSearch).DefendedBy).Weight <= 20 Then
                                            ' Swaps the two assignments. For example, suppose the
                                            ' star is guarded by slot 2 and stopper slot 4 guards
                                            ' visitor 3. After the swap the star is guarded by 4
                                            ' and visitor 3 by 2, and every home defender still
                                            ' has exactly one man.
                                            Switch1 = m_OnCourt(1, ALOOP).DefendedBy
                                            m_OnCourt(1, ALOOP).DefendedBy = m_OnCourt(1, VisitorSearch).DefendedBy
                                            m_OnCourt(1, VisitorSearch).DefendedBy = Switch1
                                            ' Setting the loop variable to its last value makes
                                            ' Next end the inner loop after this pass. The outer
                                            ' loop is then ended through Found, so each star gets
                                            ' at most one swap.
                                            VisitorSearch = 5
                                            Found = True
                                        End If
                                    End If
                                Next VisitorSearch
                            End If
                            If Found = True Then HomeSearch = 5
                        Next HomeSearch
                    End If
                End If
            Next ALOOP
        End If

        ' Mirror of the matchup swap for home scorers guarded by the visitor. In this block
        ' HomeSearch indexes visitor defenders and VisitorSearch indexes home players.
        If VisitorControl = 0 Then
            For ALOOP = 1 To 5
                If m_OnCourt(0, ALOOP).Rating_Scoring >= 80 Then
                    If m_OnCourt(1, m_OnCourt(0, ALOOP).DefendedBy).Rating_Defender < 85 Then
                        Found = False
                        For HomeSearch = 1 To 5
                            If m_OnCourt(1, HomeSearch).Rating_Defender >= 85 And m_OnCourt(1, HomeSearch).Rating_Scoring < 84 Then
                                For VisitorSearch = 1 To 5
                                    If m_OnCourt(0, VisitorSearch).DefendedBy = HomeSearch Then
                                        If m_OnCourt(0, VisitorSearch).Rating_Scoring < 85 And m_OnCourt(1, m_OnCourt(0, ALOOP).DefendedBy).Height - m_OnCourt(1, m_OnCourt(0, VisitorSearch).DefendedBy).Height >= -2 And m_OnCourt(1, m_OnCourt(0, ALOOP).DefendedBy).Weight - m_OnCourt(1, m_OnCourt(0, VisitorSearch).DefendedBy).Weight <= 20 Then
                                            Switch1 = m_OnCourt(0, ALOOP).DefendedBy
                                            m_OnCourt(0, ALOOP).DefendedBy = m_OnCourt(0, VisitorSearch).DefendedBy
                                            m_OnCourt(0, VisitorSearch).DefendedBy = Switch1
                                            VisitorSearch = 5
                                            Found = True
                                        End If
                                    End If
                                Next VisitorSearch
                            End If
                            If Found = True Then HomeSearch = 5
                        Next HomeSearch
                    End If
                End If
            Next ALOOP
        End If

        'USER DOUBLE TEAM RULES

        If HomeControl = 0 Then
            For ALOOP = 1 To 5
                If m_OnCourt(1, ALOOP).Rating_Scoring >= 80 Then
                    ' This swap rule considers a star's defender only when that defender's
                    ' PlayerList entry has Credits of 2000 or more.
                    If PlayerList.Item(m_OnCourt(0, m_OnCourt(1, ALOOP).DefendedBy).PlayerID).Credits >= 2000 Then
                        ' And binds tighter than Or, so the swap needs the defender to be in foul
                        ' trouble for the period. That means 2 or more fouls in quarter 1, 3 or
                        ' more in quarter 2, 4 or more in quarter 3, or 5 or more in quarter 4 or
                        ' later while Minutes is still 5 or more.
                        If m_OnCourtStats(0, m_OnCourt(1, ALOOP).DefendedBy).Fouls >= 2 And m_GameStatus.Quarter = 1 Or m_OnCourtStats(0, m_OnCourt(1, ALOOP).DefendedBy).Fouls >= 3 And m_GameStatus.Quarter = 2 Or m_OnCourtStats(0, m_OnCourt(1, ALOOP).DefendedBy).Fouls >= 4 And m_GameStatus.Quarter = 3 Or m_OnCourtStats(0, m_OnCourt(1, ALOOP).DefendedBy).Fouls >= 5 And m_GameStatus.Quarter >= 4 And m_GameStatus.Minutes >= 5 Then
                            Found = False
                            For HomeSearch = 1 To 5
                                ' The search is looser than the earlier one. Any home defender
                                ' rated 65 or more qualifies if the man he guards scores below the
                                ' star, with the same height and weight limits.
                                If m_OnCourt(0, HomeSearch).Rating_Defender >= 65 Then
                                    For VisitorSearch = 1 To 5
                                        If m_OnCourt(1, VisitorSearch).DefendedBy = HomeSearch Then
                                            If m_OnCourt(1, VisitorSearch).Rating_Scoring < m_OnCourt(1, ALOOP).Rating_Scoring And m_OnCourt(0, m_OnCourt(1, ALOOP).DefendedBy).Height - m_OnCourt(0, m_OnCourt(1, VisitorSearch).DefendedBy).Height >= -2 And m_OnCourt(0, m_OnCourt(1, ALOOP).DefendedBy).Weight - m_OnCourt(0, m_OnCourt(1, VisitorSearch).DefendedBy).Weight <= 20 Then
                                                Switch1 = m_OnCourt(1, ALOOP).DefendedBy
                                                m_OnCourt(1, ALOOP).DefendedBy = m_OnCourt(1, VisitorSearch).DefendedBy
                                                m_OnCourt(1, VisitorSearch).DefendedBy = Switch1
                                                VisitorSearch = 5
                                                Found = True
                                            End If
                                        End If
                                    Next VisitorSearch
                                End If
                                If Found = True Then HomeSearch = 5
                            Next HomeSearch
                        End If
                    End If
                End If
            Next ALOOP
        End If

        ' Mirror of the foul-trouble swap for home stars and their visitor defenders.
        If VisitorControl = 0 Then
            For ALOOP = 1 To 5
                If m_OnCourt(0, ALOOP).Rating_Scoring >= 80 Then
                    If PlayerList.Item(m_OnCourt(1, m_OnCourt(0, ALOOP).DefendedBy).PlayerID).Credits >= 2000 Then
                        If m_OnCourtStats(1, m_OnCourt(0, ALOOP).DefendedBy).Fouls >= 2 And m_GameStatus.Quarter = 1 Or m_OnCourtStats(1, m_OnCourt(0, ALOOP).DefendedBy).Fouls >= 3 And m_GameStatus.Quarter = 2 Or m_OnCourtStats(1, m_OnCourt(0, ALOOP).DefendedBy).Fouls >= 4 And m_GameStatus.Quarter = 3 Or m_OnCourtStats(1, m_OnCourt(0, ALOOP).DefendedBy).Fouls >= 5 And m_GameStatus.Quarter >= 4 And m_GameStatus.Minutes >= 5 Then
                            Found = False
                            For HomeSearch = 1 To 5
                                If m_OnCourt(1, HomeSearch).Rating_Defender >= 65 Then
                                    For VisitorSearch = 1 To 5
                                        If m_OnCourt(0, VisitorSearch).DefendedBy = HomeSearch Then
                                            If m_OnCourt(0, VisitorSearch).Rating_Scoring < m_OnCourt(0, ALOOP).Rating_Scoring And m_OnCourt(1, m_OnCourt(0, ALOOP).DefendedBy).Height - m_OnCourt(1, m_OnCourt(0, VisitorSearch).DefendedBy).Height >= -2 And m_OnCourt(1, m_OnCourt(0, ALOOP).DefendedBy).Weight - m_OnCourt(1, m_OnCourt(0, VisitorSearch).DefendedBy).Weight <= 20 Then
                                                Switch1 = m_OnCourt(0, ALOOP).DefendedBy
                                                m_OnCourt(0, ALOOP).DefendedBy = m_OnCourt(0, VisitorSearch).DefendedBy
                                                m_OnCourt(0, VisitorSearch).DefendedBy = Switch1
                                                VisitorSearch = 5
                                                Found = True
                                            End If
                                        End If
                                    Next VisitorSearch
                                End If
                                If Found = True Then HomeSearch = 5
                            Next HomeSearch
                        End If
                    End If
                End If
            Next ALOOP
        End If

    End Sub

    ''' <summary>
    ''' Closes the period that just ended. It stores the running scores, resets clock and foul state
    ''' for the next period, and applies endurance wear. At halftime it also refills energy, and it
    ''' finishes with the TimeOut and CheckForSubs calls.
    ''' </summary>
    Private Sub EndPeriod()

        ' Saves the cumulative game scores at the end of each period. Quarters 1 to 4 go to slots
        ' 4, 8, 12 and 16, overtime periods 5 to 7 go to slots 17 to 19, and every later period
        ' shares slot 20.
        If m_GameStatus.Quarter <= 4 Then
            m_GameStatus.HomeScore(m_GameStatus.Quarter * 4) = m_GameStatus.ScoreHome
            m_GameStatus.VisitorScore(m_GameStatus.Quarter * 4) = m_GameStatus.ScoreAway
        ElseIf m_GameStatus.Quarter <= 7 Then
            m_GameStatus.HomeScore(m_GameStatus.Quarter - 4 + 16) = m_GameStatus.ScoreHome
            m_GameStatus.VisitorScore(m_GameStatus.Quarter - 4 + 16) = m_GameStatus.ScoreAway
        Else
            m_GameStatus.HomeScore(20) = m_GameStatus.ScoreHome
            m_GameStatus.VisitorScore(20) = m_GameStatus.ScoreAway
        End If

        ' Team fouls and bonus status start fresh each period, and play restarts from a dead ball
        ' with a full 24-second shot clock.
        m_GameStatus.IsDeadball = True
        m_GameStatus.IsInbounds = False
        m_GameStatus.IsTimeout = False
        m_GameStatus.BallPosition = 1
        m_GameStatus.BonusHome = False
        m_GameStatus.BonusAway = False
        m_GameStatus.TeamFoulsHome = 0
        m_GameStatus.TeamFoulsAway = 0
        m_GameStatus.ShotClock = 24
        ' Quarter is advanced first, so the clock values below describe the new period. Periods 2
        ' to 4 get 12 minutes (720 seconds), or 10 minutes (600 seconds) when GameType is 7 or
        ' more.
        m_GameStatus.Quarter += 1
        If m_GameStatus.Quarter < 5 Then
            If GameType < 7 Then
                m_GameStatus.Minutes = 12
                m_GameStatus.Seconds = 0
                m_GameStatus.QSeconds = 720
            Else
                m_GameStatus.Minutes = 10
                m_GameStatus.Seconds = 0
                m_GameStatus.QSeconds = 600
            End If
        Else
            ' Every overtime period is 5 minutes long, and both teams' timeouts are reset to 3 at
            ' its start.
            m_GameStatus.Minutes = 5
            m_GameStatus.Seconds = 0
            m_GameStatus.QSeconds = 300
            m_GameStatus.HomeTimeOuts = 3
            m_GameStatus.AwayTimeOuts = 3
        End If
        ' The possession arrow decides who starts the new period and then flips. Defenders is set
        ' to the team without the ball.
        m_GameStatus.Possession = m_GameStatus.PossessionArrow
        If m_GameStatus.PossessionArrow = 0 Then
            m_GameStatus.PossessionArrow = 1
            m_GameStatus.Defenders = 1
        Else
            m_GameStatus.PossessionArrow = 0
            m_GameStatus.Defenders = 0
        End If

        Dim ALOOP, BLOOP As Short

        For ALOOP = 0 To 1
            m_Teams(ALOOP).TwoForOne = 0
            m_Teams(ALOOP).ShootThrees = 0
            m_Teams(ALOOP).LastShot = 0
            m_Teams(ALOOP).TwoForOne = 0
        Next ALOOP

        ' Quarter has already been advanced, so 6 * (Quarter - 1) is 6 minutes for every completed
        ' period. For example, after the second quarter a player with 750 seconds (12 full
        ' minutes) meets the threshold of 12 and loses 1 endurance. Only m_Roster is changed here.
        For ALOOP = 0 To 1
            For BLOOP = 1 To 12
                If Int(m_RosterStats(ALOOP, BLOOP).SecondsPlayed / 60) >= 6 * (m_GameStatus.Quarter - 1) Then
                    m_Roster(ALOOP, BLOOP).Rating_Endurance -= 1
                End If
            Next BLOOP
        Next ALOOP

        ' The break between periods goes through TimeOut with TimeOutTeam at -1, which is neither
        ' team index.
        TimeOutTeam = -1
        Call TimeOut()

        ' Quarter 3 follows halftime. Energy is refilled to MaxHealth in both m_Roster (1 to 12) and
        ' m_OnCourt (1 to 5), so the two stay equal before CheckForSubs runs.
        If m_GameStatus.Quarter = 3 Then
            For ALOOP = 0 To 1
                For BLOOP = 1 To 12
                    m_Roster(ALOOP, BLOOP).Rating_CurrentEnergy = m_Roster(ALOOP, BLOOP).Rating_MaxHealth
                Next BLOOP
            Next ALOOP
            For ALOOP = 0 To 1
                For BLOOP = 1 To 5
                    m_OnCourt(ALOOP, BLOOP).Rating_CurrentEnergy = m_OnCourt(ALOOP, BLOOP).Rating_MaxHealth
                Next BLOOP
            Next ALOOP
        End If

        ' Substitutions are checked after the rest and energy changes, so they see the refreshed
        ' values.
        Call CheckForSubs()

    End Sub

    ''' <summary>
    ''' Advances the game by one step. It first charges any pending technical and rolls player
    ''' outbursts. It then honours a requested timeout, which ends the step. Otherwise it runs the
    ''' routine matching m_Play.PlayFlag.
    ''' </summary>
    Private Sub RunPlayStep()

        Dim BLOOP, BLOOP2, Temper, DriftedPlayer As Short

        ' HomeTech is tested as a Boolean, so any nonzero value counts. m_PossessionAfterTech keeps the prior
        ' possession before the ball goes to the other team.
        ' A technical already charged before a timeout waits in ShootTech and is not charged again.
        If m_GameStatus.HomeTech And m_Play.PlayFlag <> "ShootTech" Then ' Generate a technical foul against the coach
            m_PossessionAfterTech = m_GameStatus.Possession
            ' A home technical gives the ball to the visitor (1) and makes home (0) the defending
            ' side. It restarts from a dead ball and lowers the referee's HomeFavor.
            m_GameStatus.Possession = 1
            m_GameStatus.Defenders = 0
            m_GameStatus.IsDeadball = True
            m_GameStatus.IsInbounds = False
            m_GameStatus.IsTimeout = False
            m_GameStatus.BallPosition = 1
            m_Referee.HomeTechs += 1
            ' On the second home coach technical, the coach fields are rebuilt from the entry
            ' returned by GetCoachID(2). Temper is 11 minus Personality, so personality 3 gives
            ' temper 8. HomeControl is then set to 0, which turns on the computer logic in
            ' RunComputerCoach for the home side. When HomeTechs is above 2, neither branch runs
            ' and HomeFavor is left unchanged.
            If m_Referee.HomeTechs = 2 Then
                m_Coaches(0).CoachName = NonPlayerList.Item(TeamList.Item(m_Teams(0).TeamID).GetCoachID(2)).GetFirstName() & " " & NonPlayerList.Item(TeamList.Item(m_Teams(0).TeamID).GetCoachID(2)).GetLastName()
                m_Coaches(0).Temper = 11 - NonPlayerList.Item(TeamList.Item(m_Teams(0).TeamID).GetCoachID(2)).Personality
                m_Coaches(0).Strategy = NonPlayerList.Item(TeamList.Item(m_Teams(0).TeamID).GetCoachID(2)).GetStrategy(1)
                ' StrategyAddition is 2 for strategy 90 or more, 1 for 80 to 89, and 0 below 80.
                If m_Coaches(0).Strategy >= 90 Then
                    m_Coaches(0).StrategyAddition = 2
                ElseIf m_Coaches(0).Strategy >= 80 Then
                    m_Coaches(0).StrategyAddition = 1
                Else
                    m_Coaches(0).StrategyAddition = 0
                End If
                m_Coaches(0).CoachPhoto = NonPlayerList.Item(TeamList.Item(m_Teams(0).TeamID).GetCoachID(2)).GetNonPlayerPhoto()
                HomeControl = 0
                m_Referee.HomeFavor = -2
            ElseIf m_Referee.HomeTechs < 2 Then
                m_Referee.HomeFavor = -2
            End If
            ' A single technical free throw is queued. While PlayFlag stays ShootTech, the check
            ' above stops the same technical from being charged again, and the dispatch below
            ' sends the step to FreeThrow2.
            m_TechShotsLeft = 1
            m_Play.PlayFlag = "ShootTech"
        ElseIf m_GameStatus.VisitorTech And m_Play.PlayFlag <> "ShootTech" Then ' Generate a technical foul against the coach
            ' Mirror of the home technical. The ball goes to home (0) and the visitor defends (1).
            m_PossessionAfterTech = m_GameStatus.Possession
            m_GameStatus.Possession = 0
            m_GameStatus.Defenders = 1
            m_GameStatus.IsDeadball = True
            m_GameStatus.IsInbounds = False
            m_GameStatus.IsTimeout = False
            m_GameStatus.BallPosition = 1
            m_Referee.VisitorTechs += 1
            If m_Referee.VisitorTechs = 2 Then
                m_Coaches(1).CoachName = NonPlayerList.Item(TeamList.Item(m_Teams(1).TeamID).GetCoachID(2)).GetFirstName() & " " & NonPlayerList.Item(TeamList.Item(m_Teams(1).TeamID).GetCoachID(2)).GetLastName()
                m_Coaches(1).Temper = 11 - NonPlayerList.Item(TeamList.Item(m_Teams(1).TeamID).GetCoachID(2)).Personality
                m_Coaches(1).Strategy = NonPlayerList.Item(TeamList.Item(m_Teams(1).TeamID).GetCoachID(2)).GetStrategy(1)
                If m_Coaches(1).Strategy >= 90 Then
                    m_Coaches(1).StrategyAddition = 2
                ElseIf m_Coaches(1).Strategy >= 80 Then
                    m_Coaches(1).StrategyAddition = 1
                Else
                    m_Coaches(1).StrategyAddition = 0
                End If
                m_Coaches(1).CoachPhoto = NonPlayerList.Item(TeamList.Item(m_Teams(1).TeamID).GetCoachID(2)).GetNonPlayerPhoto()

                VisitorControl = 0
                m_Referee.VisitorFavor = -2
            ElseIf m_Referee.VisitorTechs < 2 Then
                m_Referee.VisitorFavor = -2
            End If
            m_TechShotsLeft = 1
            m_Play.PlayFlag = "ShootTech"
        End If

        ' Player outbursts are rolled only when no technical is pending for either team.
        If m_GameStatus.HomeTech = 0 And m_GameStatus.VisitorTech = 0 Then
            For BLOOP = 0 To 1
                For BLOOP2 = 1 To 5
                    ' Each of the 10 players on the floor has a 1 in 60 chance to reach the temper
                    ' roll.
                    DriftedPlayer = Int(60 * Rnd()) + 1
                    If BLOOP = 0 And m_GameStatus.HomeTech = True Or BLOOP = 1 And m_GameStatus.VisitorTech = True Then DriftedPlayer = 0
                    If DriftedPlayer = 1 Then
                        Temper = Int(95 * Rnd()) + 1
                        ' Threshold is 55% attitude plus 45% personality. Example: attitude 80 and
                        ' personality 60 give 44 + 27 = 71, so rolls 71 to 95 (25 of 95) call RollRefereeResponse.
                        If Temper >= Int(m_OnCourt(BLOOP, BLOOP2).Attitude * 0.55 + PlayerList.Item(m_OnCourt(BLOOP, BLOOP2).PlayerID).Personality * 0.45) Then
                            Call RollRefereeResponse(BLOOP, BLOOP2)
                        End If
                    End If
                Next BLOOP2
            Next BLOOP
            ' A technical raised by RollRefereeResponse is charged at once with the same
            ' possession and dead-ball changes as a coach technical. This path does not add to
            ' m_Referee.HomeTechs or replace the coach.
            If m_GameStatus.HomeTech Then
                m_PossessionAfterTech = m_GameStatus.Possession
                m_GameStatus.Possession = 1
                m_GameStatus.Defenders = 0
                m_GameStatus.IsDeadball = True
                m_GameStatus.IsInbounds = False
                m_GameStatus.IsTimeout = False
                m_GameStatus.BallPosition = 1
                m_Referee.HomeFavor = -2
                m_TechShotsLeft = 1
                m_Play.PlayFlag = "ShootTech"
            ElseIf m_GameStatus.VisitorTech Then
                m_PossessionAfterTech = m_GameStatus.Possession
                m_GameStatus.Possession = 0
                m_GameStatus.Defenders = 1
                m_GameStatus.IsDeadball = True
                m_GameStatus.IsInbounds = False
                m_GameStatus.IsTimeout = False
                m_GameStatus.BallPosition = 1
                m_Referee.VisitorFavor = -2
                m_TechShotsLeft = 1
                m_Play.PlayFlag = "ShootTech"
            End If
        End If

        ' A pending free throw keeps its flag, and only IsTimeout is set. Any other state becomes
        ' a dead-ball restart through ContinuePossession. In both cases TimeOut runs and no play
        ' happens this step.
        If TimeOutFlag Then
            If m_Play.PlayFlag = "ShootFreeThrow" Or m_Play.PlayFlag = "ShootTech" Then
                m_GameStatus.IsTimeout = True
            Else
                m_GameStatus.IsNewPossession = True
                m_GameStatus.IsInbounds = False
                m_GameStatus.IsDeadball = True
                m_GameStatus.IsTimeout = True
                m_GameStatus.BallPosition = 1
                m_Play.PlayFlag = "ContinuePossession"
            End If
            Call TimeOut()
            Exit Sub
        End If

        ' Exactly one routine runs per step, chosen by the PlayFlag string. A flag not listed here
        ' makes the step do nothing.
        If m_Play.PlayFlag = "JumpBall" Then
            Call RunJumpBall()
        ElseIf m_Play.PlayFlag = "ContinuePossession" Then
            Call ContinuePossession()
        ElseIf m_Play.PlayFlag = "InboundBall" Then
            Call InboundBall()
        ElseIf m_Play.PlayFlag = "RunPress" Then
            Call CheckBasicPlayStarters()
        ElseIf m_Play.PlayFlag = "BringBallUp" Then
            Call BringBallUp()
        ElseIf m_Play.PlayFlag = "DetermineAction" Then
            Call SetBallUpPlayers()
        ElseIf m_Play.PlayFlag = "DetermineAction2" Then
            Call CheckForPlayCompletion()
        ElseIf m_Play.PlayFlag = "CarryOutAction" Then
            Call CarryOutPlay()
        ElseIf m_Play.PlayFlag = "ReboundBall" Then
            Call ReboundBall()
        ElseIf m_Play.PlayFlag = "ReboundBallFT" Then
            Call ReboundDefense()
        ElseIf m_Play.PlayFlag = "ShootFreeThrow" Then
            Call FreeThrowOne()
        ElseIf m_Play.PlayFlag = "ShootTech" Then
            Call FreeThrow2()
        ElseIf m_Play.PlayFlag = "FastBreak" Then
            Call PassToPutback()
        ElseIf m_Play.PlayFlag = "FastBreakShot" Then
            Call HandleBasketScored()
        ElseIf m_Play.PlayFlag = "PassStealFastBreak" Then
            Call FastBreakShot()
        End If

    End Sub
End Class
