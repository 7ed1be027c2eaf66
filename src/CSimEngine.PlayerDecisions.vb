' Decides the ball handler's next move in the simulation: whether an offensive foul or injury
' happens, whether to pass, shoot, drive or dribble, and which player gets an outlet. The methods
' share the engine fields exposed by the read-only properties below. GetPlayerDecision picks a
' base action and, for a shot, calls GetShotDesire, which writes the refined choice into
' PlayState.PlayerDecision. GetPlayerDecision then calls GetPassOption when passing, calls
' WaitAFew with a label naming the action, and collapses labelled variants to the plain action.
' PlayState flags such as NewPlayStarted, PassedOffDrive and MadeRightPass are consumed and
' cleared here, and CheckForOffFoul sets NewPlayStarted again.
Option Strict Off
Option Explicit On

Partial Public Class CSimEngine
    ''' <summary>
    ''' Set by CheckForOffFoul to the value read from DefenseLocation at the ball's position when an
    ''' offensive foul is called.
    ''' </summary>
    Private HoldOffenseLocation As Short
    ''' <summary>
    ''' Read-only aliases over the engine's shared fields. Player and stat arrays are indexed by
    ''' team side (GameState.Possession or GameState.Defenders) and then by court slot 1 to 5.
    ''' </summary>
    Private ReadOnly Property EnginePlayer As PlayerInfo(,)
        Get
            Return m_OnCourt
        End Get
    End Property
    Private ReadOnly Property EnginePlayerStats As BoxscoreStats(,)
        Get
            Return m_OnCourtStats
        End Get
    End Property
    Private ReadOnly Property TeamPlaybook As TeamBasic()
        Get
            Return m_Teams
        End Get
    End Property
    Private ReadOnly Property TeamCoaches As CoachBasic()
        Get
            Return m_Coaches
        End Get
    End Property
    Private ReadOnly Property GameRates As Referee
        Get
            Return m_Referee
        End Get
    End Property
    Private ReadOnly Property GameState As CoreInfo
        Get
            Return m_GameStatus
        End Get
    End Property
    Private ReadOnly Property PlayState As Controls
        Get
            Return m_Play
        End Get
    End Property

#Region "Public Procedure"
    ''' <summary>
    ''' Builds a foul score and compares it with a threshold set by the defender. The score starts
    ''' as a roll of 1 to 90, is scaled by the ball handler's discipline and raised by fatigue,
    ''' referee foul rate and home or visitor favour, and is then damped for five fouls or a scorer
    ''' rated 85 or more. A foul ends the play as a dead ball and new possession, and it adds to the
    ''' ball handler's foul count.
    ''' </summary>
    Public Function CheckForOffFoul() As Boolean
        Dim BaseFoulNumber As Short
        Dim AddedUsage As Short

        GameState.FoulOnPlay = False
        Dim OffensivePlayerID As Short


        ' Roll from 1 to 90. Discipline of 85 or more scales it by 0.85 (a roll of 80 becomes 68),
        ' and discipline under 45 scales it by 1.05.
        BaseFoulNumber = CShort(Int(90 * Rnd()) + 1)

        OffensivePlayerID = GameState.DefenseLocation(GameState.BallPosition)

        If OffensivePlayerID > 0 Then
            If EnginePlayer(GameState.Possession, GameState.PlayerWithBall).Rating_Discipline >= 85 Then
                BaseFoulNumber = CShort(Int(BaseFoulNumber * 0.85))
            ElseIf EnginePlayer(GameState.Possession, GameState.PlayerWithBall).Rating_Discipline >= 70 And EnginePlayer(GameState.Possession, GameState.PlayerWithBall).Rating_Discipline < 85 Then
                BaseFoulNumber = CShort(Int(BaseFoulNumber * 0.9))
            ElseIf EnginePlayer(GameState.Possession, GameState.PlayerWithBall).Rating_Discipline >= 60 And EnginePlayer(GameState.Possession, GameState.PlayerWithBall).Rating_Discipline < 70 Then
                BaseFoulNumber = CShort(Int(BaseFoulNumber * 1))
            ElseIf EnginePlayer(GameState.Possession, GameState.PlayerWithBall).Rating_Discipline >= 45 And EnginePlayer(GameState.Possession, GameState.PlayerWithBall).Rating_Discipline < 60 Then
                BaseFoulNumber = CShort(Int(BaseFoulNumber * 1.025))
            Else
                BaseFoulNumber = CShort(Int(BaseFoulNumber * 1.05))
            End If
        Else
            ' With no entry at the ball's position the score starts at -1000, which pushes it far
            ' below the threshold, so the later adjustments cannot produce a foul.
            BaseFoulNumber = -1000
        End If

        'Low stamina makes the ball handler more likely to commit the foul
        AddedUsage = CShort(Int((100 - (EnginePlayer(GameState.Possession, GameState.PlayerWithBall).Rating_CurrentEnergy))) * 5)
        ' Net effect is (100 - energy) / 10. For example, energy 60 gives 40 * 5 = 200, and 200 /
        ' 50 = 4 points added.
        AddedUsage = CShort(AddedUsage / 50)
        BaseFoulNumber = CShort(BaseFoulNumber + AddedUsage)

        ' A referee foul rate of 10 adds nothing. A rate of 30 adds Int(20 * 0.35) = 7.
        BaseFoulNumber = CShort((BaseFoulNumber + Int((GameRates.FoulRate - 10) * 0.35)))

        If GameState.Possession = 0 Then
            ' Favour is applied toward the offensive side: home favour raises the score when side
            ' 0 has the ball, and visitor favour raises it otherwise.
            BaseFoulNumber = CShort(BaseFoulNumber + GameRates.HomeFavor - GameRates.VisitorFavor)
        Else
            BaseFoulNumber = CShort(BaseFoulNumber + GameRates.VisitorFavor - GameRates.HomeFavor)
        End If

        ' A player already on five fouls is less likely to be called, at 0.65 of the score (for
        ' example 90 becomes 58).
        If EnginePlayerStats(GameState.Possession, GameState.PlayerWithBall).Fouls = 5 Then BaseFoulNumber = CShort(Int(BaseFoulNumber * 0.65))

        If EnginePlayer(GameState.Possession, GameState.PlayerWithBall).Rating_Scoring >= 85 Then
            BaseFoulNumber = CShort(Int(BaseFoulNumber * 0.85))
        End If


        'End of quarter
        If GameState.Minutes = 0 And GameState.Seconds < 5 Then BaseFoulNumber = 0

        'Foul

        If BaseFoulNumber >= (100 - (EnginePlayer(GameState.Defenders, OffensivePlayerID).Rating_Defender / 6)) Then

            ' The threshold is 100 minus a sixth of the defender's rating. A defender rated 60
            ' needs a score of at least 90. The score of 0 forced in the last 5 seconds of a
            ' period can never reach it.
            CheckForOffFoul = True
            GameState.FoulOnPlay = True

            RestartShotClock()

            GameState.IsDeadball = True
            GameState.IsInbounds = False
            GameState.IsTimeout = False
            GameState.IsNewPossession = True


            ' Marks the next call to GetPlayerDecision as a fresh play. That method clears the
            ' flag once it has used it.
            PlayState.NewPlayStarted = True


        Else
            CheckForOffFoul = False
            GameState.FoulOnPlay = False
        End If

        If CheckForOffFoul = True Then
            ' For game type 5 the count is capped at 5. Other game types increment without a cap.
            If GameType = 5 Then
                If EnginePlayerStats(GameState.Possession, GameState.PlayerWithBall).Fouls < 5 Then
                    EnginePlayerStats(GameState.Possession, GameState.PlayerWithBall).Fouls = CShort(EnginePlayerStats(GameState.Possession, GameState.PlayerWithBall).Fouls + 1)
                End If

            Else
                EnginePlayerStats(GameState.Possession, GameState.PlayerWithBall).Fouls = CShort(EnginePlayerStats(GameState.Possession, GameState.PlayerWithBall).Fouls + 1)
            End If

            ' Stored before WaitAFew runs, so it holds this play's location during that call.
            HoldOffenseLocation = OffensivePlayerID


            ' The labelled pause runs only on a foul, after the count is updated and the location
            ' is stored.
            WaitAFew("OffFoul")


            Exit Function


        End If


    End Function

    ''' <summary>
    ''' Gives the ball handler one chance in N of injury on each call, where N rises with
    ''' durability. Only the roll landing on exactly 1 counts as an injury.
    ''' </summary>
    Public Function CheckForInjury() As Boolean
        Dim InjuryRoll, ChecksPerRound As Short


        If EnginePlayer(GameState.Possession, GameState.PlayerWithBall).Durability >= 80 Then
            ' Durability of 80 or more gives a 1 in 650 chance per call. Durability below 20 gives
            ' 1 in 80.
            ChecksPerRound = 650
        ElseIf EnginePlayer(GameState.Possession, GameState.PlayerWithBall).Durability >= 60 And EnginePlayer(GameState.Possession, GameState.PlayerWithBall).Durability < 80 Then
            ChecksPerRound = 450
        ElseIf EnginePlayer(GameState.Possession, GameState.PlayerWithBall).Durability >= 40 And EnginePlayer(GameState.Possession, GameState.PlayerWithBall).Durability < 60 Then
            ChecksPerRound = 300
        ElseIf EnginePlayer(GameState.Possession, GameState.PlayerWithBall).Durability >= 20 And EnginePlayer(GameState.Possession, GameState.PlayerWithBall).Durability < 40 Then
            ChecksPerRound = 180
        Else
            ChecksPerRound = 80
        End If

        'Randomly decide which check the injury takes place on
        InjuryRoll = CShort(Int(ChecksPerRound * Rnd()) + 1)


        If InjuryRoll = 1 Then
            CheckForInjury = True
            ' Only an injury triggers the pause, and the method returns True right after it.
            WaitAFew("Injury")
            Exit Function
        Else : CheckForInjury = False
        End If

    End Function

    ''' <summary>
    ''' Chooses the ball handler's action and starts it. Callers receive "Pass", "Shot", "Drive",
    ''' "Dribble", or an empty string if no branch sets a decision. A running set play decides by
    ''' stage. Otherwise a shot chance is built from pace and scoring rating and then refined by
    ''' GetShotDesire. Clock and score overrides, playbook actions and the dispatch to WaitAFew
    ''' follow.
    ''' </summary>
    Public Function GetPlayerDecision() As String
        Dim FoundDef, ThreeDesire As Boolean
        Dim PassDesire, DesiredDefendLOC, OffenseHolder As Short
        Dim DefTotal As Short
        Dim j As Short
        Dim OffensiveScoringRating(5) As Short
        Dim OffensiveScoreFreq(5) As Short
        Dim SliceThree As Short
        Dim WinnerID As Short


        GetPlayerDecision = ""

        OffenseHolder = 0


        ' One roll of 1 to 100 serves both the test to abandon a set play and, further down, the
        ' shot test against CAM2.
        SliceThree = CShort(Int(100 * Rnd()) + 1)

        If PlayState.SpecificPlay = True And PlayState.PlayStage > 1 Then
            If PlayState.MatchedPlay = True Then
                ' A matched play is kept only when the roll is at most the coach's strategy minus
                ' 5. With strategy 70 that is 65%, against 70% for an unmatched play. Dropping the
                ' play also resets OffenseSet to 0.
                If SliceThree > TeamCoaches(GameState.Possession).Strategy - 5 Then
                    PlayState.SpecificPlay = False
                    PlayState.OffenseSet = 0
                End If
            Else
                If SliceThree > TeamCoaches(GameState.Possession).Strategy Then
                    PlayState.SpecificPlay = False
                    PlayState.OffenseSet = 0
                End If

            End If
        End If

        If PlayState.SpecificPlay = True Then
            'We are linked to the action right now


            If PlayState.OffenseSet = 2 Then
                If PlayState.PlayStage = 1 Then
                    GetPlayerDecision = "Pass"
                Else
                    GetPlayerDecision = "Shot"
                End If

            ElseIf PlayState.OffenseSet = 3 Then
                If PlayState.PlayStage = 1 Then
                    ' At stage 1 of set 3, rolls 1 to 35 drive (35%), rolls 36 to 50 shoot (15%),
                    ' and the rest pass (50%).
                    If SliceThree <= 35 Then
                        GetPlayerDecision = "Drive"
                    ElseIf SliceThree <= 50 Then
                        GetPlayerDecision = "Shot"
                    Else

                        GetPlayerDecision = "Pass"

                    End If
                Else
                    GetPlayerDecision = "Shot"
                End If
            ElseIf PlayState.OffenseSet = 4 Then 'post play if there
                If PlayState.PlayStage = 1 Then
                    GetPlayerDecision = "Pass"
                Else
                    GetPlayerDecision = "Shot"
                End If

            End If
        Else



            FoundDef = False
            DefTotal = 0

            'lets gauge our player against a random # to decide on whether he should shoot the ball

            For j = 1 To 5
                OffensiveScoringRating(j) = EnginePlayer(GameState.Possession, j).Rating_Scoring
                DefTotal = CShort(DefTotal + OffensiveScoringRating(j))
            Next

            For j = 1 To 5
                ' Each player's share of the five scoring ratings, truncated to a whole percent.
                ' Ratings 80, 60, 50, 40 and 70 total 300, so player 1 gets Int(80 / 300 * 100) =
                ' 26.
                OffensiveScoreFreq(j) = CShort(Int((OffensiveScoringRating(j) / DefTotal) * 100))
            Next


            'Change decision if player is supposed to look to shoot

            If PlayState.OffenseSet = 0 Then 'Only applies to no play situations
                DesiredDefendLOC = CShort(Int(100 * Rnd()) + 1)
                ' With no set running, the ball handler gets momentum with a chance of 0.4 times
                ' his share. A share of 26 gives 10.4, so rolls 1 to 10 succeed.
                If DesiredDefendLOC <= (OffensiveScoreFreq(GameState.PlayerWithBall) * 0.4) Then
                    FoundDef = True
                End If
            Else
                DesiredDefendLOC = CShort(Int(100 * Rnd()) + 1)
                ' With a set running, momentum is tested against 0.2 times the share of slot 1,
                ' whoever holds the ball.
                If DesiredDefendLOC <= (OffensiveScoreFreq(1) * 0.2) Then
                    FoundDef = True

                End If


            End If


            ' A fresh play without momentum always passes, unless 5 seconds or fewer remain in the
            ' final minute.
            If PlayState.NewPlayStarted = True And FoundDef = False And (GameState.Minutes > 0 Or (GameState.Minutes = 0 And GameState.Seconds > 5)) Then
                'We just entered this location on the floor and we don't have momentum
                GetPlayerDecision = "Pass"

            Else

                Dim CAM2 As Short

                ' Base shot chance by pace, from 75 at pace 1 to 100 at pace 5. Any other pace
                ' leaves CAM2 at its default of 0, so the roll alone never picks a shot.
                If PlayState.OffensePace = 5 Then
                    CAM2 = 100

                ElseIf PlayState.OffensePace = 4 Then
                    CAM2 = 97

                ElseIf PlayState.OffensePace = 3 Then
                    CAM2 = 95

                ElseIf PlayState.OffensePace = 2 Then
                    CAM2 = 88

                ElseIf PlayState.OffensePace = 1 Then
                    CAM2 = 75

                End If

                ' Stage 2 of set 1 cuts the shot chance to 60%.
                If PlayState.OffenseSet = 1 And PlayState.PlayStage = 2 Then CAM2 = CShort(Int(CAM2 * 0.6))

                ' Scoring rating scales the chance. For example, pace 3 (95) with a rating of 72
                ' gives Int(95 * 0.93) = 88, so rolls up to 88 shoot.
                If EnginePlayer(GameState.Possession, GameState.PlayerWithBall).Rating_Scoring >= 95 Then
                    CAM2 = CShort(Int(CAM2 * 1.3))
                ElseIf EnginePlayer(GameState.Possession, GameState.PlayerWithBall).Rating_Scoring >= 90 Then
                    CAM2 = CShort(Int(CAM2 * 1.15))
                ElseIf EnginePlayer(GameState.Possession, GameState.PlayerWithBall).Rating_Scoring >= 80 Then
                    CAM2 = CShort(Int(CAM2 * 1.03))
                ElseIf EnginePlayer(GameState.Possession, GameState.PlayerWithBall).Rating_Scoring >= 75 Then
                    CAM2 = CShort(Int(CAM2 * 1))
                ElseIf EnginePlayer(GameState.Possession, GameState.PlayerWithBall).Rating_Scoring >= 70 Then
                    CAM2 = CShort(Int(CAM2 * 0.93))
                ElseIf EnginePlayer(GameState.Possession, GameState.PlayerWithBall).Rating_Scoring >= 65 Then
                    CAM2 = CShort(Int(CAM2 * 0.88))
                ElseIf EnginePlayer(GameState.Possession, GameState.PlayerWithBall).Rating_Scoring >= 55 Then
                    CAM2 = CShort(Int(CAM2 * 0.83))
                ElseIf EnginePlayer(GameState.Possession, GameState.PlayerWithBall).Rating_Scoring >= 45 Then
                    CAM2 = CShort(Int(CAM2 * 0.75))
                Else
                    CAM2 = CShort(Int(CAM2 * 0.7))
                End If

                If SliceThree <= CAM2 Then GetPlayerDecision = "Shot" Else GetPlayerDecision = "Pass"

                ' Three seconds or less on the game clock in the final minute, or on the shot
                ' clock, forces a shot.
                If (GameState.Minutes = 0 And GameState.Seconds <= 3) Or GameState.ShotClock <= 3 Then GetPlayerDecision = "Shot"

                ' A pass out of a drive always leads to a shot, and the flag is consumed here.
                If PlayState.PassedOffDrive = True Then
                    GetPlayerDecision = "Shot"
                    PlayState.PassedOffDrive = False
                End If

                If PlayState.PassedOffDouble = True Then

                    PlayState.PassedOffDouble = False


                End If

                If GetPlayerDecision = "Shot" Then
                    ' GetShotDesire records the refined choice in PlayState.PlayerDecision. That
                    ' choice may turn the shot into a labelled pass or a drive, and it replaces
                    ' the decision here.
                    ThreeDesire = GetShotDesire()
                    GetPlayerDecision = PlayState.PlayerDecision

                End If


                ' MadeRightPass overrides the refined choice with a shot and is cleared after use.
                If PlayState.MadeRightPass = True Then
                    PlayState.PlayerDecision = "Shot"

                    GetPlayerDecision = PlayState.PlayerDecision
                    PlayState.MadeRightPass = False
                End If

            End If

        End If


        '********************************************************************************
        If GameState.Minutes = 0 And GameState.Seconds <= 3 Then GetPlayerDecision = "Shot"

        ' From the fourth period on, with 10 seconds or less left, a side trailing by 3 or more
        ' shoots from ball positions 1 to 5. GetShotDesire rates those positions with the
        ' perimeter preference.
        If GameState.Quarter >= 4 And GameState.Minutes = 0 And GameState.Seconds <= 10 Then
            If GameState.Possession = 0 Then
                'We're home and behind
                If GameState.ScoreAway - GameState.ScoreHome >= 3 Then
                    If GameState.BallPosition <= 5 Then
                        GetPlayerDecision = "Shot"
                    End If
                End If
            Else
                'We're away and behind
                If GameState.ScoreHome - GameState.ScoreAway >= 3 Then
                    If GameState.BallPosition <= 5 Then
                        GetPlayerDecision = "Shot"

                    End If
                End If

            End If
        End If

        'Base decision made
        '********************************************************************************
        PlayState.NewPlayStarted = False

        'Block option
        If GameState.PotentialAssistBy > 0 Then
            ' The free-decision branch clears MadeRightPass once it has used it, so a True value
            ' here comes from a path that skipped that reset.
            If PlayState.MadeRightPass = False Then
                AddPotentialAssistEffect(2)
            Else
                PassDesire = 0 'no block desired
            End If
        End If


        ' Sets above 4 refer to playbook plays: set 5 uses PlayIDs(1), and so on. When the
        ' decision is any kind of pass, the play's action for the current stage replaces it.
        ' Action 0 gives a plain pass and action 1 gives a dribble. Any other action keeps the
        ' decision.
        If PlayState.OffenseSet > 4 And (GetPlayerDecision = "Pass" Or GetPlayerDecision = "PassDef" Or GetPlayerDecision = "PassHt" Or GetPlayerDecision = "PassWt" Or GetPlayerDecision = "PassDoubled") Then
            If PlayList.Item(TeamPlaybook(GameState.Possession).PlayIDs(PlayState.OffenseSet - 4)).GetAction(PlayState.PlayStage) = 0 Then
                'Activate play while passing ball
                GetPlayerDecision = "Pass"
            ElseIf PlayList.Item(TeamPlaybook(GameState.Possession).PlayIDs(PlayState.OffenseSet - 4)).GetAction(PlayState.PlayStage) = 1 Then
                'Activate play while dribbling ball
                GetPlayerDecision = "Dribble"
            End If

        End If

        ' Each pass variant picks a target through GetPassOption, stores it in PassTarget, and
        ' runs WaitAFew with its own label. The returned value is then reduced to "Pass", so
        ' callers see only the plain action.
        If GetPlayerDecision = "Pass" Then
            WinnerID = GetPassOption()
            PlayState.PassTarget = WinnerID
            WaitAFew("PassNormal")
        ElseIf GetPlayerDecision = "PassDef" Then
            WinnerID = GetPassOption()
            PlayState.PassTarget = WinnerID
            WaitAFew("PassDef")
            GetPlayerDecision = "Pass"


        ElseIf GetPlayerDecision = "PassHt" Then
            WinnerID = GetPassOption()
            PlayState.PassTarget = WinnerID
            WaitAFew("PassHt")
            GetPlayerDecision = "Pass"


        ElseIf GetPlayerDecision = "PassWt" Then
            WinnerID = GetPassOption()

            PlayState.PassTarget = WinnerID
            WaitAFew("PassWt")
            GetPlayerDecision = "Pass"


        ElseIf GetPlayerDecision = "PassDoubled" Then
            WinnerID = GetPassOption()
            PlayState.PassTarget = WinnerID
            WaitAFew("PassDoubled")
            GetPlayerDecision = "Pass"


        ElseIf GetPlayerDecision = "Shot" Then

            ' Shot variants likewise pass their own label to WaitAFew and are reduced to "Shot".
            WaitAFew("ShotNormal")

        ElseIf GetPlayerDecision = "ShotDef" Then

            WaitAFew("ShotDef")
            GetPlayerDecision = "Shot"
        ElseIf GetPlayerDecision = "ShotHt" Then

            WaitAFew("ShotHt")
            GetPlayerDecision = "Shot"
        ElseIf GetPlayerDecision = "ShotWt" Then

            WaitAFew("ShotWt")
            GetPlayerDecision = "Shot"
        ElseIf GetPlayerDecision = "ShotOpen" Then

            WaitAFew("ShotOpen")
            GetPlayerDecision = "Shot"

        ElseIf GetPlayerDecision = "Drive" Then
            WaitAFew("DriveNormal")

        ElseIf GetPlayerDecision = "Dribble" Then
            WaitAFew("Dribble")


        End If

    End Function
    ''' <summary>
    ''' Returns whether the ball handler shoots and writes the detailed choice into
    ''' PlayState.PlayerDecision. A shot score (LabDri) comes from the preference for the ball's
    ''' zone and is scaled by defence, team tactics and the clock. It is compared with one roll,
    ''' SliceTwo. If that first test passes, defender, height, weight and open-or-doubled
    ''' adjustments are applied in turn, and the first one that fails names the pass. If it fails,
    ''' the same adjustments can rescue the shot. Failing that, a second roll chooses between a
    ''' drive and a pass.
    ''' </summary>
    Public Function GetShotDesire() As Boolean
        Dim TwirlPass As Boolean
        Dim ThreeDefBonus, ThreeHeightBonus, ThreeWeightBonus As Short
        Dim LabDri As Short
        Dim SliceTwo, ShotClockPass As Short
        Dim AdvDec As Boolean

        TwirlPass = False
        ThreeHeightBonus = 0
        ThreeDefBonus = 0
        ThreeWeightBonus = 0

        SliceTwo = CShort(Int(100 * Rnd()) + 1)


        AdvDec = True

        ' Positions 1 to 5 use the perimeter preference, positions 6 to 11 and 14 use the jumper
        ' preference, and the rest use the post preference.
        If GameState.BallPosition < 6 Then
            LabDri = EnginePlayer(GameState.Possession, GameState.PlayerWithBall).Rating_PrefPerim

        ElseIf (GameState.BallPosition >= 6 And GameState.BallPosition < 12) Or GameState.BallPosition = 14 Then
            LabDri = EnginePlayer(GameState.Possession, GameState.PlayerWithBall).Rating_PrefJumper

        Else
            LabDri = EnginePlayer(GameState.Possession, GameState.PlayerWithBall).Rating_PrefPost

        End If


        If PlayState.DefenseSet <> 2 Then


            ' The open or doubled adjustment is kept for the last step of the cascade. With no
            ' defender at the spot it adds the full preference. With a second defender it
            ' subtracts a quarter, for example Int(60 * -0.25) = -15. Otherwise it stays 0.
            If GameState.DefenseLocation(GameState.BallPosition) = 0 Then
                ShotClockPass = LabDri
            ElseIf GameState.DefenseLocation2(GameState.BallPosition) > 0 Then
                ShotClockPass = CShort(Int((LabDri * -0.25)))
            End If

        Else
            'Sounds backwards but it works....
            If GameState.BallPosition >= 12 Then
                LabDri = CShort(Int((LabDri * 0.9)))
            Else
                LabDri = CShort(Int((LabDri * 1.3)))
            End If

        End If

        If GameState.BallPosition < 6 Then
            ' A three-point team multiplies a perimeter preference by 3, or by 10 in the final
            ' minute, so PrefPerim 30 becomes 90 or 300. A score of 100 or more passes every first
            ' roll. Inside the arc the preference drops to a tenth, or to 0 in the last two
            ' minutes.
            If TeamPlaybook(GameState.Possession).ShootThrees = 1 Then
                If GameState.Minutes <= 0 Then
                    LabDri = CShort(LabDri * 10)
                Else
                    LabDri = CShort(LabDri * 3)
                End If
            End If
        Else
            If TeamPlaybook(GameState.Possession).ShootThrees = 1 Then
                If GameState.Minutes <= 1 Then
                    LabDri = 0
                Else
                    LabDri = CShort(Int(LabDri * 0.1))
                End If
            End If
        End If

        'Two for one
        If GameState.Minutes = 0 And (GameState.Seconds <= 45 And GameState.Seconds >= 30) Then
            ' From 30 to 45 seconds left in the final minute, a two-for-one team doubles the
            ' score.
            If TeamPlaybook(GameState.Possession).TwoForOne = 1 Then
                LabDri = CShort(LabDri * 2)
            End If
        End If

        'The Last Shot
        If GameState.Minutes = 0 And (GameState.Seconds <= 24 And GameState.ShotClock <= GameState.Seconds) Then
            ' Holding for the last shot: when the shot clock will expire before the game clock,
            ' within 24 seconds and with more than 5 left, the score drops to a tenth, so the ball
            ' is usually passed.
            If TeamPlaybook(GameState.Possession).LastShot = 1 Then
                If GameState.Seconds > 5 Then
                    LabDri = CShort(Int(LabDri * 0.1))
                    TwirlPass = True
                End If
            End If
        End If

        ' The first decision is a plain roll against the score, for example SliceTwo 65 against
        ' LabDri 70 shoots.
        If SliceTwo > LabDri Then AdvDec = False

        'Stop from charging
        If (GameState.Minutes = 0 And GameState.Seconds <= 2) Or GameState.ShotClock <= 2 Then
            ' With 2 seconds or less on either clock the shot is forced. SliceTwo is zeroed, so
            ' the later "SliceTwo > LabDri" tests fail for any LabDri of zero or more and the shot
            ' holds.
            LabDri = LabDri + 50
            GetShotDesire = True
            AdvDec = True
            SliceTwo = 0
        Else
            GetShotDesire = AdvDec
        End If


        'Define three pointer defense
        If EnginePlayer(GameState.Defenders, EnginePlayer(GameState.Possession, GameState.PlayerWithBall).DefendedBy).Rating_Defender <= 45 Then
            ' The bonus depends on the rating of the player in DefendedBy: weaker defenders add up
            ' to 10% to the score and stronger ones take up to 10% off. Ratings above 100 leave it
            ' at 0.
            ThreeDefBonus = 10

        ElseIf EnginePlayer(GameState.Defenders, EnginePlayer(GameState.Possession, GameState.PlayerWithBall).DefendedBy).Rating_Defender <= 60 Then
            ThreeDefBonus = 5

        ElseIf EnginePlayer(GameState.Defenders, EnginePlayer(GameState.Possession, GameState.PlayerWithBall).DefendedBy).Rating_Defender <= 70 Then
            ThreeDefBonus = 0

        ElseIf EnginePlayer(GameState.Defenders, EnginePlayer(GameState.Possession, GameState.PlayerWithBall).DefendedBy).Rating_Defender <= 85 Then
            ThreeDefBonus = -5

        ElseIf EnginePlayer(GameState.Defenders, EnginePlayer(GameState.Possession, GameState.PlayerWithBall).DefendedBy).Rating_Defender <= 100 Then
            ThreeDefBonus = -10

        End If

        ' Height and weight matter only at positions 12 and above, except 14. A gap of 4 in height
        ' or 30 in weight moves the score by 3% either way.
        If GameState.BallPosition >= 12 And GameState.BallPosition <> 14 Then
            If (EnginePlayer(GameState.Possession, GameState.PlayerWithBall).Height - EnginePlayer(GameState.Defenders, EnginePlayer(GameState.Possession, GameState.PlayerWithBall).DefendedBy).Height) >= 4 Then
                ThreeHeightBonus = 3

            ElseIf (EnginePlayer(GameState.Possession, GameState.PlayerWithBall).Height - EnginePlayer(GameState.Defenders, EnginePlayer(GameState.Possession, GameState.PlayerWithBall).DefendedBy).Height) <= -4 Then
                ThreeHeightBonus = -3

            End If

            If (EnginePlayer(GameState.Possession, GameState.PlayerWithBall).Weight - EnginePlayer(GameState.Defenders, EnginePlayer(GameState.Possession, GameState.PlayerWithBall).DefendedBy).Weight) >= 30 Then
                ThreeWeightBonus = 3

            ElseIf (EnginePlayer(GameState.Possession, GameState.PlayerWithBall).Weight - EnginePlayer(GameState.Defenders, EnginePlayer(GameState.Possession, GameState.PlayerWithBall).DefendedBy).Weight) <= -30 Then
                ThreeWeightBonus = -3

            End If
        End If


        ' The same SliceTwo is tested after each adjustment. For example, LabDri 70 against roll
        ' 65 with a -5 defender gives 66, which still shoots. A -3 height gap then gives Int(66 *
        ' 0.97) = 64, which fails and yields "PassHt". The weight and open-or-doubled steps are
        ' then skipped.
        If AdvDec = True Then
            PlayState.PlayerDecision = "Shot"
            LabDri = CShort(Int(LabDri * ((100 + ThreeDefBonus) / 100)))

            If SliceTwo > LabDri Then
                AdvDec = False
                PlayState.PlayerDecision = "PassDef"
            End If

            If AdvDec = True Then
                LabDri = CShort(Int(LabDri * ((100 + ThreeHeightBonus) / 100)))

                If SliceTwo > LabDri Then
                    AdvDec = False
                    PlayState.PlayerDecision = "PassHt"
                End If
            End If

            If AdvDec = True Then
                LabDri = CShort(Int(LabDri * ((100 + ThreeWeightBonus) / 100)))

                If SliceTwo > LabDri Then
                    AdvDec = False
                    PlayState.PlayerDecision = "PassWt"
                End If
            End If

            If AdvDec = True Then
                LabDri = CShort(LabDri + ShotClockPass)

                If SliceTwo > LabDri Then
                    AdvDec = False
                    PlayState.PlayerDecision = "PassDoubled"

                End If
            End If

            GetShotDesire = AdvDec

        Else

            ' On a failed first roll the same adjustments can rescue the shot in the same order.
            ' Any success is reported as a plain "Shot".
            LabDri = CShort(Int(LabDri * ((100 + ThreeDefBonus) / 100)))

            If SliceTwo <= LabDri Then
                AdvDec = True
                PlayState.PlayerDecision = "ShotDef"

            End If

            If AdvDec = False Then

                LabDri = CShort(Int(LabDri * ((100 + ThreeHeightBonus) / 100)))
                If SliceTwo <= LabDri Then
                    AdvDec = True
                    PlayState.PlayerDecision = "ShotHt"

                End If
            End If

            If AdvDec = False Then
                LabDri = CShort(Int(LabDri * ((100 + ThreeWeightBonus) / 100)))

                If SliceTwo <= LabDri Then
                    AdvDec = True
                    PlayState.PlayerDecision = "ShotWt"

                End If
            End If

            If AdvDec = False Then
                LabDri = CShort(LabDri + ShotClockPass)
                If SliceTwo <= LabDri Then
                    AdvDec = True
                    PlayState.PlayerDecision = "ShotOpen"

                End If
            End If

            If AdvDec = True Then
                GetShotDesire = AdvDec
                PlayState.PlayerDecision = "Shot"
            Else

                ' The second roll spans 1 to 100 minus the final shot score. A score of 55 leaves
                ' rolls of 1 to 45, so a weak shot score makes the drive more likely.
                SliceTwo = CShort(Int((100 - LabDri) * Rnd()) + 1)
                AdvDec = True


                If GameState.BallPosition < 12 Or GameState.BallPosition = 14 Then
                    ' Off the post the drive score is the drive preference plus half the dunk
                    ' preference (60 + 40 / 2 = 80). In the post it is the dunk preference alone.
                    LabDri = CShort(EnginePlayer(GameState.Possession, GameState.PlayerWithBall).Rating_PrefDrive + (EnginePlayer(GameState.Possession, GameState.PlayerWithBall).Rating_PrefDunk / 2))
                Else
                    LabDri = CShort(EnginePlayer(GameState.Possession, GameState.PlayerWithBall).Rating_PrefDunk)

                End If

                ' A three-point team cuts driving to a tenth wherever the ball is, before the same
                ' two-for-one and last-shot scaling used for shots.
                If TeamPlaybook(GameState.Possession).ShootThrees = 1 Then
                    LabDri = CShort(Int(LabDri * 0.1))
                End If

                If (GameState.Minutes = 0 And (GameState.Seconds <= 45 And GameState.Seconds >= 30)) Then
                    If TeamPlaybook(GameState.Possession).TwoForOne = 1 Then
                        LabDri = CShort(LabDri * 2)
                    End If
                End If

                If (GameState.Minutes = 0 And (GameState.Seconds <= 24 And GameState.ShotClock <= GameState.Seconds)) Then
                    If TeamPlaybook(GameState.Possession).LastShot = 1 Then
                        If GameState.Seconds > 5 Then
                            LabDri = CShort(Int(LabDri * 0.1))
                            TwirlPass = True

                        End If
                    End If
                End If

                ' Only the defender bonus adjusts the drive score. Height and weight adjustments
                ' are not applied to it.
                LabDri = CShort(Int(LabDri * ((100 + ThreeDefBonus) / 100)))

                If SliceTwo > LabDri Then
                    AdvDec = False
                    PlayState.PlayerDecision = "Pass"
                Else
                    PlayState.PlayerDecision = "Drive"

                End If

                ' A second defender at the ball's spot always turns a drive into a pass.
                If GameState.DefenseLocation2(GameState.BallPosition) > 0 Then
                    PlayState.PlayerDecision = "Pass"
                    AdvDec = False

                End If
                GetShotDesire = AdvDec
            End If

        End If

    End Function
    ''' <summary>
    ''' Returns the slot, from 1 to 5, that receives an outlet pass. Players with passing of 45 or
    ''' more and handling above 50 are weighted by their passing rating. When no player qualifies,
    ''' slot 1 is returned.
    ''' </summary>
    Public Function GetOutlet() As Short
        Dim SliceTwo, i, SliceThree As Short
        Dim OffensivePassRating(5) As Short
        Dim OffensivePassFrequency(5) As Short
        Dim LeadPass As Boolean


        LeadPass = False


        SliceThree = 0

        For i = 1 To 5
            OffensivePassRating(5) = 0
            OffensivePassFrequency(5) = 0

        Next


        For i = 1 To 5
            ' Players who fail the test keep weight 0, so they can never be chosen.
            If EnginePlayer(GameState.Possession, i).Rating_Passing >= 45 And EnginePlayer(GameState.Possession, i).Rating_Handling > 50 Then
                LeadPass = True
                OffensivePassRating(i) = EnginePlayer(GameState.Possession, i).Rating_Passing
                SliceThree = SliceThree + OffensivePassRating(i)
            End If
        Next

        If SliceThree > 0 Then
            For i = 1 To 5
                ' Weights become truncated percentages. Three qualifiers rated 50 each get 33
                ' apiece, so the roll below spans 1 to 99 rather than 1 to 100.
                OffensivePassFrequency(i) = CShort(Int((OffensivePassRating(i) / SliceThree) * 100))
            Next
        End If

        If LeadPass = False Then
            GetOutlet = 1
            Exit Function

        Else

            ' The roll runs from 1 to the sum of the percentages and is placed on their running
            ' totals. With only slots 2 (70) and 4 (30) qualifying, rolls 1 to 70 pick slot 2, and
            ' rolls 71 to 100 pass the empty ranges of slots 1 and 3 to pick slot 4.
            SliceTwo = CShort(Int((OffensivePassFrequency(1) + OffensivePassFrequency(2) + OffensivePassFrequency(3) + OffensivePassFrequency(4) + OffensivePassFrequency(5)) * Rnd()) + 1)
            'convert certainty to %
            If SliceTwo <= OffensivePassFrequency(1) Then
                GetOutlet = 1
            ElseIf SliceTwo > OffensivePassFrequency(1) And SliceTwo <= OffensivePassFrequency(1) + OffensivePassFrequency(2) Then
                GetOutlet = 2
            ElseIf SliceTwo > OffensivePassFrequency(1) + OffensivePassFrequency(2) And SliceTwo <= OffensivePassFrequency(1) + OffensivePassFrequency(2) + OffensivePassFrequency(3) Then
                GetOutlet = 3
            ElseIf SliceTwo > OffensivePassFrequency(1) + OffensivePassFrequency(2) + OffensivePassFrequency(3) And SliceTwo <= OffensivePassFrequency(1) + OffensivePassFrequency(2) + OffensivePassFrequency(3) + OffensivePassFrequency(4) Then
                GetOutlet = 4
            Else
                ' Any roll past the first four running totals lands here, including every roll
                ' when only slot 5 qualifies.
                GetOutlet = 5
            End If
        End If


    End Function


#End Region

End Class
