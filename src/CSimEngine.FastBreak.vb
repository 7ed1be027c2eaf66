' Simulates the end of a fast break. FastBreakShot picks the lone defender, may hand the ball to a
' teammate, and rebuilds the court location slots around basket position 16. HandleBasketScored
' then rolls for an offensive foul, a drawn shooting foul, a make, a miss or a block. The result
' updates box-score stats, team fouls, score and on/off-floor counters, and sets m_Play.PlayFlag
' so the next step is a rebound, free throws or the other team's possession. m_FastBreakDefender
' and PotentialAssistBy are set by FastBreakShot and read by HandleBasketScored, while
' TakeTimeOff, RestartShotClock and MoveToNewBasket keep the clocks and possession state
' consistent.
Partial Public Class CSimEngine

    Private Sub HandleBasketScored()
        Dim intPlayerTurn As Short
        Dim intPlayerIndex As Short
        Dim strResult As String
        Dim rndNum As Short

        ' TakeTimeOff takes the seconds by reference and may lower them when the quarter runs out,
        ' so intFoulType ends up holding the seconds actually run off.
        Dim intFoulType As Short = GetTimeOffClock(3, 5)
        TakeTimeOff(intFoulType)

        'determine blocked shot condition
        Dim blockreason As Short = Int(Rnd() * 10) + 1
        ' The roll is 1 to 10, so 5 to 10 (six chances in ten), or m_FastBreakDefender above 1, leads to the
        ' offensive-foul check. Otherwise no offensive foul is called.
        If blockreason >= 5 Or m_FastBreakDefender > 1 Then
            ' CheckForOffFoul's answer is stored in FoulOnPlay, which decides below whether the
            ' play becomes a turnover.
            m_GameStatus.FoulOnPlay = CheckForOffFoul()
        Else
            m_GameStatus.FoulOnPlay = False
        End If

        Dim intSwingThePlayers As Short
        intSwingThePlayers = 0
        ' HandleTurnOver must run before MoveToNewBasket. It reads FoulOnPlay to choose the charge
        ' branch and reads Possession/Defenders to pick who is charged, and MoveToNewBasket swaps
        ' both teams and clears FoulOnPlay.
        If m_GameStatus.FoulOnPlay = True Then
            HandleTurnOver()
            MoveToNewBasket()
            CheckForSubs()
            m_Play.PlayFlag = "ContinuePossession"
        Else

            rndNum = Int(100 * Rnd()) + 1
            ' The draw-foul rating acts as a percent chance against a 1 to 100 roll. No foul is
            ' drawn once the defender has five or more fouls in m_RosterStats.
            If rndNum <= m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Rating_DrawFoul And m_OnCourtStats(m_GameStatus.Defenders, m_FastBreakDefender).Fouls < 5 Then

                ' A drawn foul stops play. The shot clock is reset from the remaining game time,
                ' and the flags mark a dead ball that starts a new play.
                m_GameStatus.FoulOnPlay = True
                RestartShotClock()
                m_GameStatus.IsDeadball = True
                m_GameStatus.IsInbounds = False
                m_GameStatus.IsTimeout = False
                m_GameStatus.IsNewPossession = True
                m_Play.NewPlayStarted = True
                With m_OnCourtStats(m_GameStatus.Defenders, m_FastBreakDefender)
                    .Fouls = .Fouls + 1
                End With

                ' Defenders = 0 means the home team committed the foul, so the home count rises
                ' and the away team gets the bonus. The count is capped at 5, so it never goes
                ' past the bonus threshold.
                If m_GameStatus.Defenders = 0 Then
                    m_GameStatus.TeamFoulsHome = m_GameStatus.TeamFoulsHome + 1
                    If m_GameStatus.TeamFoulsHome > 5 Then m_GameStatus.TeamFoulsHome = 5
                    If m_GameStatus.TeamFoulsHome >= 5 Then
                        m_GameStatus.BonusAway = True
                        ShootingPlayer = m_GameStatus.PlayerWithBall
                        ShootingTeam = m_GameStatus.Possession
                    End If
                Else
                    m_GameStatus.TeamFoulsAway = m_GameStatus.TeamFoulsAway + 1
                    If m_GameStatus.TeamFoulsAway > 5 Then m_GameStatus.TeamFoulsAway = 5
                    If m_GameStatus.TeamFoulsAway >= 5 Then
                        m_GameStatus.BonusHome = True
                        ShootingPlayer = m_GameStatus.PlayerWithBall
                        ShootingTeam = m_GameStatus.Possession
                    End If
                End If

                ' The roll is 1 to 100, so 1 to 25 (a quarter of drawn fouls) is an and-one make.
                ' The rest are misses that earn two free throws.
                rndNum = Int(100 * Rnd()) + 1
                If rndNum <= 25 Then          'make it and get foul shot

                    m_GameStatus.BasketScored = True

                    With m_OnCourtStats(m_GameStatus.Possession, m_GameStatus.PlayerWithBall)
                        .FGA = .FGA + 1
                        .FGM = .FGM + 1
                        .FGIA = .FGIA + 1
                        .FGIM = .FGIM + 1
                        .Points = .Points + 2
                        If m_GameStatus.Possession = 0 Then
                            m_GameStatus.ScoreHome = m_GameStatus.ScoreHome + 2
                        Else
                            m_GameStatus.ScoreAway = m_GameStatus.ScoreAway + 2
                        End If
                    End With

                    ' The same two points go to the team's fast-break total and to
                    ' Increment_Score, alongside the direct ScoreHome/ScoreAway update above.
                    m_Teams(m_GameStatus.Possession).FastBreakPoints = m_Teams(m_GameStatus.Possession).FastBreakPoints + 2
                    Increment_Score(2)

                    strResult = "FBMake"
                    ' A value of 2 makes the on/off-floor loop below shift every affected player's
                    ' counter by the two points scored.
                    intSwingThePlayers = 2


                Else                        'miss it and get foul shot

                    With m_OnCourtStats(m_GameStatus.Possession, m_GameStatus.PlayerWithBall)
                        .FGA = .FGA + 1
                        .FGIA = .FGIA + 1
                    End With

                    ' IsInbounds is set False on a fouled miss. FoulOnPlay stays True, so the play
                    ' goes to free throws, not a rebound.
                    m_GameStatus.BasketScored = False
                    m_GameStatus.IsInbounds = False
                    strResult = "FBMiss"

                End If

            Else
                m_GameStatus.FoulOnPlay = False
                rndNum = Int(100 * Rnd()) + 1
                ' The block chance in percent is (Rating_Block - 25) / 10, floored by Int. For
                ' example, a rating of 75 gives 5, which is a 5% block chance. A rating of 25 or
                ' lower gives 0 or less, and no roll of 1 to 100 can meet that.
                Dim defenderBlock As Short = Int((m_OnCourt(m_GameStatus.Defenders, m_FastBreakDefender).Rating_Block - 25) * 0.1)
                Dim defenderBlockAttempt As Short = Int(Rnd() * 100) + 1
                If defenderBlockAttempt <= defenderBlock Then
                    ' 500 is above both thresholds below, so a successful block always reaches the
                    ' Blocked branch whatever the shot roll was.
                    rndNum = 500
                End If
                ' Without a block, rolls 1 to 95 make the layup and 96 to 100 miss it.
                If rndNum <= 95 Then              'made the FB
                    m_GameStatus.BasketScored = True
                    m_GameStatus.IsInbounds = False
                    With m_OnCourtStats(m_GameStatus.Possession, m_GameStatus.PlayerWithBall)
                        .FGA = .FGA + 1
                        .FGM = .FGM + 1
                        .FGIA = .FGIA + 1
                        .FGIM = .FGIM + 1
                        .Points = .Points + 2
                        If m_GameStatus.Possession = 0 Then
                            m_GameStatus.ScoreHome = m_GameStatus.ScoreHome + 2
                        Else
                            m_GameStatus.ScoreAway = m_GameStatus.ScoreAway + 2
                        End If
                    End With

                    m_Teams(m_GameStatus.Possession).FastBreakPoints = m_Teams(m_GameStatus.Possession).FastBreakPoints + 2
                    Increment_Score(2)

                    strResult = "FBMake"
                    intSwingThePlayers = 2
                Else
                    ' Any unblocked roll is at most 100, so only the forced 500 reaches the Else
                    ' branch.
                    If rndNum <= 100 Then
                        With m_OnCourtStats(m_GameStatus.Possession, m_GameStatus.PlayerWithBall)
                            .FGA = .FGA + 1
                            .FGIA = .FGIA + 1
                        End With
                        m_GameStatus.BasketScored = False
                        ' A live-ball miss or a block leaves the ball in play, and the end of the
                        ' method routes it to a rebound.
                        m_GameStatus.IsInbounds = True
                        strResult = "FBMiss"
                    Else
                        With m_OnCourtStats(m_GameStatus.Possession, m_GameStatus.PlayerWithBall)
                            .FGA = .FGA + 1
                            .FGIA = .FGIA + 1
                        End With
                        ' The block goes to the same defender that FastBreakShot chose and that
                        ' the drawn-foul check used.
                        With m_OnCourtStats(m_GameStatus.Defenders, m_FastBreakDefender)
                            .Blocks = .Blocks + 1
                        End With
                        m_GameStatus.BasketScored = False
                        m_GameStatus.IsInbounds = True
                        ' The blocker is stored in m_BallDefender, the defender HandleTurnOver credits.
                        m_BallDefender = m_FastBreakDefender
                        strResult = "Blocked"
                    End If
                End If
            End If

            ' PotentialAssistBy is nonzero only when FastBreakShot handed the ball to a teammate.
            ' The passer gets an assist only on a made basket, and the result name gets a "wPass"
            ' suffix whether or not the shot fell.
            If m_GameStatus.PotentialAssistBy > 0 Then           'there was a set screen
                If m_GameStatus.BasketScored Then
                    With m_OnCourtStats(m_GameStatus.Possession, m_GameStatus.PotentialAssistBy)
                        .Assists = .Assists + 1
                    End With
                End If
                If strResult = "FBMiss" Then
                    strResult = "FBMisswPass"
                ElseIf strResult = "FBMake" Then
                    strResult = "FBMakewPass"
                End If
            End If          'potentialassistby check

            ' WaitAFew keeps the ball at position 16 for all four fast-break results. "Blocked"
            ' matches none of its cases.
            WaitAFew(strResult)
            ' The five scorers gain intSwingThePlayers on OnFloor and the five defenders lose it.
            ' This only happens on made baskets, since only those set the swing to 2.
            If intSwingThePlayers > 0 Then
                For intPlayerTurn = 1 To 5
                    m_OnCourtStats(m_GameStatus.Possession, intPlayerTurn).OnFloor = m_OnCourtStats(m_GameStatus.Possession, intPlayerTurn).OnFloor + intSwingThePlayers
                    m_OnCourtStats(m_GameStatus.Defenders, intPlayerTurn).OnFloor = m_OnCourtStats(m_GameStatus.Defenders, intPlayerTurn).OnFloor - intSwingThePlayers
                Next intPlayerTurn

                'Check if subs need to know about the possession
                For intPlayerTurn = 1 To 12
                    ' Each of the 12 roster slots on each side is matched against the five
                    ' on-court PlayerIDs. Anyone not on the floor has OffFloor shifted the same
                    ' way: up for the scoring team's bench, down for the defending team's bench.
                    Dim blnSUB_FOUND As Boolean = False
                    For intPlayerIndex = 1 To 5
                        If m_Roster(m_GameStatus.Possession, intPlayerTurn).PlayerID = m_OnCourt(m_GameStatus.Possession, intPlayerIndex).PlayerID Then blnSUB_FOUND = True
                    Next
                    If blnSUB_FOUND = False Then
                        m_RosterStats(m_GameStatus.Possession, intPlayerTurn).OffFloor = m_RosterStats(m_GameStatus.Possession, intPlayerTurn).OffFloor + intSwingThePlayers
                    End If
                    blnSUB_FOUND = False

                    For intPlayerIndex = 1 To 5
                        If m_Roster(m_GameStatus.Defenders, intPlayerTurn).PlayerID = m_OnCourt(m_GameStatus.Defenders, intPlayerIndex).PlayerID Then blnSUB_FOUND = True
                    Next
                    If blnSUB_FOUND = False Then
                        m_RosterStats(m_GameStatus.Defenders, intPlayerTurn).OffFloor = m_RosterStats(m_GameStatus.Defenders, intPlayerTurn).OffFloor - intSwingThePlayers
                    End If
                Next intPlayerTurn


            End If


            ' A miss with no foul (a plain miss or a block) goes to a rebound. Otherwise the play
            ' is either fouled or a clean make.
            If m_GameStatus.BasketScored = False And m_GameStatus.FoulOnPlay = False Then          'shot is missed, let a rebound be attempted
                m_Play.PlayFlag = "ReboundBall"
            Else                            'not a missed shot     
                If m_GameStatus.FoulOnPlay = True Then
                    ' The shooter is set here whether or not the bonus was reached, because every
                    ' drawn foul on this play is a shooting foul.
                    ShootingPlayer = m_GameStatus.PlayerWithBall
                    ShootingTeam = m_GameStatus.Possession
                    CheckForSubs()
                    If m_GameStatus.BasketScored Then
                        m_Play.IsShootingFoul = True
                        ' A made basket with a foul earns one free throw. A fouled miss earns two.
                        m_Play.FoulShotsLeft = 1            'make 1
                        m_Play.PlayFlag = "ShootFreeThrow"
                    Else
                        m_Play.IsShootingFoul = True
                        m_Play.FoulShotsLeft = 2            'get two shots 
                        m_Play.PlayFlag = "ShootFreeThrow"
                    End If
                Else
                    ' A clean make hands the ball to the other team. MoveToNewBasket sees
                    ' BasketScored and clears IsInbounds.
                    MoveToNewBasket()
                    m_Play.PlayResult = "2 Points"
                    m_Play.PlayFlag = "ContinuePossession"
                End If          'foul on play false check
            End If              'foul on play check

        End If

    End Sub

    Private Sub FastBreakShot()
        Dim rndNum As Short
        Dim shtPlayerIndex As Short
        Dim shtPossessingPlayer As Short
        Dim availDefToCover As Short
        Dim shtTeam As Short
        Dim offenders As Short
        Dim sFB() As Short = New Short(4) {}
        Dim arrBasket As Short() = New Short(4) {}
        Dim assignedDefense As Boolean()
        assignedDefense = New Boolean(5) {}
        ' Both values are reset so a pass or defender from an earlier play cannot carry into this
        ' one.
        m_GameStatus.PotentialAssistBy = 0
        m_FastBreakDefender = 0

        ' m_FastBreakDefender becomes the first nonzero OffenseLocation value in slots 1 to 16, or 1 when all are
        ' zero.
        For shtPlayerIndex = 1 To 16
            If m_GameStatus.OffenseLocation(shtPlayerIndex) > 0 Then
                If m_FastBreakDefender = 0 Then
                    m_FastBreakDefender = m_GameStatus.OffenseLocation(shtPlayerIndex)
                End If
            End If
        Next

        ' If all location slots are empty, the defender falls back to 1 so the later array lookups
        ' always use a player slot of 1 or more.
        If m_FastBreakDefender = 0 Then m_FastBreakDefender = 1

        ' 16 is the basket slot where HandleBasketScored and WaitAFew place the fast-break shot.
        m_GameStatus.BallPosition = 16
        m_Play.PlayFlag = "FastBreakShot"

        rndNum = Int(100 * Rnd()) + 1
        ' The roll is 1 to 100, so 1 to 84 (84 in 100) hands the ball to a teammate. The old ball
        ' handler becomes the potential assister.
        If rndNum < 85 Then                 'potential set screen
            Dim bln_OK As Boolean = False
            ' The loop draws players 1 to 5 again until it picks one who is not the current ball
            ' handler. With five slots, one draw succeeds at least four times in five.
            While Not bln_OK
                shtPossessingPlayer = Int(5 * Rnd()) + 1
                If shtPossessingPlayer <> m_GameStatus.PlayerWithBall Then
                    bln_OK = True
                End If
            End While
            m_GameStatus.PotentialAssistBy = m_GameStatus.PlayerWithBall
            m_GameStatus.PlayerWithBall = shtPossessingPlayer
            With m_OnCourtStats(m_GameStatus.Possession, m_GameStatus.PlayerWithBall)
                .Touches = .Touches + 1
            End With
        End If

        ' Slot 0 of each array is never used. Entries 1 to 4 are cleared so any slot the
        ' collection loop leaves unfilled stays 0.
        For shtPossessingPlayer = 1 To 4        'reset defender/offender positions
            sFB(shtPossessingPlayer) = 0
            arrBasket(shtPossessingPlayer) = 0
        Next shtPossessingPlayer

        ' Only one branch runs for each team. Distinct OffenseLocation values other than m_FastBreakDefender fill
        ' arrBasket, and distinct DefenseLocation values other than the ball handler fill sFB.
        ' Values must be 1 to 5 to index assignedDefense, and with one value excluded at most four
        ' remain, which fits slots 1 to 4.
        For shtTeam = 0 To 1
            For offenders = 1 To 5
                assignedDefense(offenders) = False
            Next offenders
            availDefToCover = 0
            For shtPlayerIndex = 1 To 15
                If m_GameStatus.Defenders = shtTeam Then

                    If m_GameStatus.OffenseLocation(shtPlayerIndex) > 0 And m_GameStatus.OffenseLocation(shtPlayerIndex) <> m_FastBreakDefender Then
                        If assignedDefense(m_GameStatus.OffenseLocation(shtPlayerIndex)) = False Then
                            assignedDefense(m_GameStatus.OffenseLocation(shtPlayerIndex)) = True
                            availDefToCover = availDefToCover + 1
                            arrBasket(availDefToCover) = m_GameStatus.OffenseLocation(shtPlayerIndex)
                        End If
                    End If
                Else            'attacking team
                    If m_GameStatus.DefenseLocation(shtPlayerIndex) > 0 And m_GameStatus.DefenseLocation(shtPlayerIndex) <> m_GameStatus.PlayerWithBall Then
                        If assignedDefense(m_GameStatus.DefenseLocation(shtPlayerIndex)) = False Then
                            assignedDefense(m_GameStatus.DefenseLocation(shtPlayerIndex)) = True
                            availDefToCover = availDefToCover + 1
                            sFB(availDefToCover) = m_GameStatus.DefenseLocation(shtPlayerIndex)
                        End If
                    End If
                End If
            Next shtPlayerIndex

        Next shtTeam

        ' All sixteen slots on both location arrays and DefenseLocation2 are cleared before the
        ' new layout is written, so no player stays in an old spot.
        For shtPlayerIndex = 1 To 16
            m_GameStatus.OffenseLocation(shtPlayerIndex) = 0
            m_GameStatus.DefenseLocation(shtPlayerIndex) = 0
            m_GameStatus.DefenseLocation2(shtPlayerIndex) = 0
        Next shtPlayerIndex

        ' The ball handler and the chosen defender both sit at basket slot 16. The collected
        ' players are then placed at slots 15, 6, 11 and 1 in the order they were found, and any
        ' slot with nobody gives 0.
        m_GameStatus.OffenseLocation(16) = m_GameStatus.PlayerWithBall

        m_GameStatus.DefenseLocation(16) = m_FastBreakDefender
        m_GameStatus.OffenseLocation(15) = sFB(1)
        m_GameStatus.OffenseLocation(6) = sFB(2)
        m_GameStatus.OffenseLocation(11) = sFB(3)
        m_GameStatus.OffenseLocation(1) = sFB(4)
        m_GameStatus.DefenseLocation(15) = arrBasket(1)
        m_GameStatus.DefenseLocation(6) = arrBasket(2)
        m_GameStatus.DefenseLocation(11) = arrBasket(3)
        m_GameStatus.DefenseLocation(1) = arrBasket(4)


    End Sub

    ''' <summary>
    ''' Only stats and the new-possession flag change here. Swapping the teams is left to the
    ''' caller, as in HandleBasketScored, which calls MoveToNewBasket right after.
    ''' </summary>
    Private Sub HandleTurnOver()
        ' Without a foul, a turnover after a pass is charged to PotentialAssistBy, and otherwise
        ' to the ball handler. In both cases m_BallDefender gets the forced turnover and a touch.
        If m_GameStatus.FoulOnPlay = False Then                 'let a new possession start and give the D a touch
            If m_Play.PlayerDecision = "Pass" Then
                With m_OnCourtStats(m_GameStatus.Possession, m_GameStatus.PotentialAssistBy)
                    .Turnovers = .Turnovers + 1
                End With
                With m_OnCourtStats(m_GameStatus.Defenders, m_BallDefender)
                    .TOForced = .TOForced + 1
                    .Touches = .Touches + 1
                End With
            Else
                With m_OnCourtStats(m_GameStatus.Possession, m_GameStatus.PlayerWithBall)
                    .Turnovers = .Turnovers + 1
                End With
                With m_OnCourtStats(m_GameStatus.Defenders, m_BallDefender)
                    .TOForced = .TOForced + 1
                    .Touches = .Touches + 1
                End With
            End If
            ' Both branches mark a new possession, so the next play starts fresh whichever kind of
            ' turnover happened.
            m_GameStatus.IsNewPossession = True
        Else                                'charging foul on Offense
            ' A charge costs the ball handler a turnover and credits m_BallDefender with a forced turnover
            ' and a charge.
            With m_OnCourtStats(m_GameStatus.Possession, m_GameStatus.PlayerWithBall)
                .Turnovers = .Turnovers + 1
            End With
            With m_OnCourtStats(m_GameStatus.Defenders, m_BallDefender)
                .TOForced = .TOForced + 1
                .Charges = .Charges + 1
            End With
            m_GameStatus.IsNewPossession = True
        End If

    End Sub

    ''' <summary>
    ''' Order matters. ClearAll_OffenseDefenseLocs and RestartShotClock run before the swap, and
    ''' IsInbounds is cleared only when BasketScored is still True from the play just finished.
    ''' </summary>
    Private Sub MoveToNewBasket()
        Dim intTeam As Short

        ClearAll_OffenseDefenseLocs()
        m_GameStatus.BallPosition = 0
        m_GameStatus.PotentialAssistBy = 0

        RestartShotClock()

        intTeam = m_GameStatus.Possession

        ' Possession and Defenders trade values through intTeam. If the two held the same team,
        ' both would end up equal.
        m_GameStatus.Possession = m_GameStatus.Defenders
        m_GameStatus.Defenders = intTeam
        m_GameStatus.IsNewPossession = True
        m_GameStatus.TimeOffClock = 0
        ' After a miss or turnover IsInbounds keeps its value. Only a made basket forces it to
        ' False.
        If m_GameStatus.BasketScored Then m_GameStatus.IsInbounds = False

        m_Play.PlayerDecision = ""
        m_Play.DesiredLocation = ""
        m_Play.PlayResult = ""
        m_Play.PassTarget = 0
        m_Play.IsShootingFoul = False
        m_Play.FoulShotsLeft = 0
        m_Play.PassesNeeded = 0
        m_Play.NewPlayStarted = True
        m_Play.PassedOffDrive = False
        m_Play.PassedOffDouble = False
        m_Play.SecondChance = False
        m_Play.MadeRightPass = False
        m_GameStatus.FoulOnPlay = False
        ' Assigning Nothing resets these to their type's default, so no shooter stays recorded
        ' into the next possession.
        ShootingTeam = Nothing
        ShootingPlayer = Nothing
        TimeOutFlag = False
        ' -1 marks that no team has a timeout pending.
        TimeOutTeam = -1
    End Sub

    ''' <summary>
    ''' Both clocks drop by the full amount first. Only QSeconds is then clamped, and the seconds
    ''' that fit in the quarter are what reach TimeOffClock and each player's SecondsPlayed.
    ''' </summary>
    Public Sub TakeTimeOff(ByRef intSecs As Short)
        Dim shtPossessingPlayer As Short
        Dim shtPlayerIndex As Short
        With m_GameStatus
            .QSeconds = .QSeconds - intSecs
            .ShotClock = .ShotClock - intSecs
            If .QSeconds < 0 Then
                ' For example, QSeconds 3 with intSecs 5 gives QSeconds -2, so intSecs becomes 3
                ' and QSeconds 0. The caller's variable then also reads 3.
                intSecs = intSecs + .QSeconds
                .QSeconds = 0
            End If
            ' Minutes and seconds are derived from QSeconds. For example, 125 gives 2 minutes and
            ' 5 seconds.
            .Seconds = .QSeconds Mod 60
            .Minutes = Int(.QSeconds / 60)
            If .Seconds <= 0 And .Minutes <= 0 Then
                .Seconds = 0
                .Minutes = 0
            End If
            .TimeOffClock = .TimeOffClock + intSecs
            ' All ten on-court players (slots 1 to 5 of teams 0 and 1) are credited the same
            ' seconds.
            For shtPossessingPlayer = 0 To 1
                For shtPlayerIndex = 1 To 5
                    m_OnCourtStats(shtPossessingPlayer, shtPlayerIndex).SecondsPlayed = m_OnCourtStats(shtPossessingPlayer, shtPlayerIndex).SecondsPlayed + intSecs
                Next shtPlayerIndex
            Next shtPossessingPlayer
        End With
    End Sub
    ''' <summary>
    ''' The shot clock resets to 24 unless fewer than 24 game seconds remain. For example, with 0:17
    ''' left it becomes 17, so it never outlasts the quarter. This relies on Minutes and Seconds
    ''' having been refreshed by TakeTimeOff.
    ''' </summary>
    Private Sub RestartShotClock()
        With m_GameStatus
            If .Minutes > 0 Then            'enough time left for 24 second clock
                .ShotClock = 24
            Else
                If .Seconds >= 24 Then
                    .ShotClock = 24
                Else
                    .ShotClock = .Seconds
                End If
            End If
        End With
    End Sub

    Private Sub WaitAFew(ByRef strPlayResult As String)
        Dim RandomNumber As Short

        ' Regular shot results draw 1 to 20 and every other result draws 1 to 5.
        If strPlayResult = "Made2" Or strPlayResult = "Made3" Or strPlayResult = "Missed" Then
            RandomNumber = Int(20 * Rnd()) + 1
        Else
            RandomNumber = Int(5 * Rnd()) + 1
        End If


        ' All four fast-break results put the ball back at basket slot 16.
        If strPlayResult = "FBMake" Then
            m_GameStatus.BallPosition = 16
        ElseIf strPlayResult = "FBMiss" Then
            m_GameStatus.BallPosition = 16

        ElseIf strPlayResult = "FBMakewPass" Then
            m_GameStatus.BallPosition = 16
        ElseIf strPlayResult = "FBMisswPass" Then
            m_GameStatus.BallPosition = 16

        ElseIf strPlayResult = "PassStop" Then
            ' For a "PassStop" at these court positions, a shot clock below 14 is raised to 14,
            ' capped by the game seconds left. For example, ShotClock 9 with 0:11 remaining
            ' becomes 11. A clock already at 14 or more is left alone.
            If m_GameStatus.BallPosition = 1 Or m_GameStatus.BallPosition = 6 Or m_GameStatus.BallPosition = 7 Or m_GameStatus.BallPosition = 10 Or m_GameStatus.BallPosition = 11 Or m_GameStatus.BallPosition = 14 Or m_GameStatus.BallPosition = 15 Then
                If m_GameStatus.ShotClock < 14 Then
                    If m_GameStatus.Minutes > 0 Then            'enough time left for 24 second clock
                        m_GameStatus.ShotClock = 14
                    Else
                        If m_GameStatus.Seconds >= 14 Then
                            m_GameStatus.ShotClock = 14
                        Else
                            m_GameStatus.ShotClock = m_GameStatus.Seconds
                        End If
                    End If
                End If
            End If
        End If
    End Sub

End Class
