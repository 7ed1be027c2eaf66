' Decides who gets a rebound, shoots ordinary and technical free throws, and rebuilds the court
' spots for a putback. Each routine reads and writes the shared m_GameStatus, m_Play, m_OnCourt
' and stats arrays, with side 0 as home and side 1 as away. Each routine ends by setting
' m_Play.PlayFlag to name the next step, except when free throws remain. FreeThrowOne writes
' PlayResult as "1 Point" or "FT Miss", and after a last miss it sets PlayFlag to "ReboundBallFT".
' ReboundDefense reads PlayResult and FoulOnPlay to decide whether to credit a rebound stat, then
' clears FoulOnPlay. All rolls come from Rnd, so results follow the generator's current seed.
Imports Interop.ESELLERATECONTROL365Lib
Imports Microsoft.Win32
Imports VB = Microsoft.VisualBasic
Imports System.Windows.Forms
Imports System.Math
Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports System.Data.OleDb

Partial Public Class CSimEngine


    ''' <summary>
    ''' Picks a rebounder with two weighted rolls: first a side, in proportion to each side's summed
    ''' odds, then a player within that side by cumulative ranges. It then moves BallPosition to
    ''' that player's spot, may credit a rebound stat, runs the clock and sets the next PlayFlag.
    ''' </summary>
    Private Sub ReboundDefense()

        ' Slots 1 to 5 match on-court player numbers, and slot 0 is never read.
        Dim HomeReboundOdds(5) As Short
        Dim AwayReboundOdds(5) As Short

        Dim HomeMaxRoll, V2, V3, AwayMaxRoll, MasterMaxRoll, tempInt0, tempInt1 As Short   '         ENG171008Edit
        HomeMaxRoll = 0
        AwayMaxRoll = 0
        tempInt0 = 1

        'COMMENTS: Code the rebound engine here.
        Do While tempInt0 <= 5
            HomeReboundOdds(tempInt0) = 0
            AwayReboundOdds(tempInt0) = 0
            tempInt0 = tempInt0 + 1
        Loop

        MasterMaxRoll = 0
        tempInt1 = 0
        m_GameStatus.BasketScored = False
        ' Possession 0 means home has the ball, so home takes the offensive odds and away the
        ' defensive ones. The Else branch mirrors this with the sides swapped.
        If m_GameStatus.Possession = 0 Then
            ' The shooter gets no offensive odds. A shooter numbered 3 or below leaves slots 4 and
            ' 5 to crash, while a shooter in 4 or 5 leaves slot 3 and the other of 4 and 5.
            ' Offensive odds are half the OReb rating, truncated by Int, so 25 gives 12. If
            ' PlayerWithBall is above 5, no branch runs and all offensive odds stay 0.
            If m_GameStatus.PlayerWithBall <= 3 Then
                HomeReboundOdds(1) = 0
                HomeReboundOdds(2) = 0
                HomeReboundOdds(3) = 0
                HomeReboundOdds(4) = Int(m_OnCourt(m_GameStatus.Possession, 4).Rating_OReb / 2)
                HomeReboundOdds(5) = Int(m_OnCourt(m_GameStatus.Possession, 5).Rating_OReb / 2)
            ElseIf m_GameStatus.PlayerWithBall = 4 Then
                HomeReboundOdds(1) = 0
                HomeReboundOdds(2) = 0
                HomeReboundOdds(3) = Int(m_OnCourt(m_GameStatus.Possession, 3).Rating_OReb / 2)
                HomeReboundOdds(4) = 0
                HomeReboundOdds(5) = Int(m_OnCourt(m_GameStatus.Possession, 5).Rating_OReb / 2)
            ElseIf m_GameStatus.PlayerWithBall = 5 Then
                HomeReboundOdds(1) = 0
                HomeReboundOdds(2) = 0
                HomeReboundOdds(3) = Int(m_OnCourt(m_GameStatus.Possession, 3).Rating_OReb / 2)
                HomeReboundOdds(4) = Int(m_OnCourt(m_GameStatus.Possession, 4).Rating_OReb / 2)
                HomeReboundOdds(5) = 0
            End If
            ' Defenders get their full DReb rating in slots 2 to 5, and slot 1 never rebounds on
            ' either side.
            AwayReboundOdds(1) = 0
            AwayReboundOdds(2) = Int(m_OnCourt(m_GameStatus.Defenders, 2).Rating_DReb)
            AwayReboundOdds(3) = Int(m_OnCourt(m_GameStatus.Defenders, 3).Rating_DReb)
            AwayReboundOdds(4) = Int(m_OnCourt(m_GameStatus.Defenders, 4).Rating_DReb)
            AwayReboundOdds(5) = Int(m_OnCourt(m_GameStatus.Defenders, 5).Rating_DReb)
        Else
            If m_GameStatus.PlayerWithBall <= 3 Then
                AwayReboundOdds(1) = 0
                AwayReboundOdds(2) = 0
                AwayReboundOdds(3) = 0
                AwayReboundOdds(4) = Int(m_OnCourt(m_GameStatus.Possession, 4).Rating_OReb / 2)
                AwayReboundOdds(5) = Int(m_OnCourt(m_GameStatus.Possession, 5).Rating_OReb / 2)
            ElseIf m_GameStatus.PlayerWithBall = 4 Then
                AwayReboundOdds(1) = 0
                AwayReboundOdds(2) = 0
                AwayReboundOdds(3) = Int(m_OnCourt(m_GameStatus.Possession, 3).Rating_OReb / 2)
                AwayReboundOdds(4) = 0
                AwayReboundOdds(5) = Int(m_OnCourt(m_GameStatus.Possession, 5).Rating_OReb / 2)
            ElseIf m_GameStatus.PlayerWithBall = 5 Then
                AwayReboundOdds(1) = 0
                AwayReboundOdds(2) = 0
                AwayReboundOdds(3) = Int(m_OnCourt(m_GameStatus.Possession, 3).Rating_OReb / 2)
                AwayReboundOdds(4) = Int(m_OnCourt(m_GameStatus.Possession, 4).Rating_OReb / 2)
                AwayReboundOdds(5) = 0
            End If
            HomeReboundOdds(1) = 0
            HomeReboundOdds(2) = Int(m_OnCourt(m_GameStatus.Defenders, 2).Rating_DReb)
            HomeReboundOdds(3) = Int(m_OnCourt(m_GameStatus.Defenders, 3).Rating_DReb)
            HomeReboundOdds(4) = Int(m_OnCourt(m_GameStatus.Defenders, 4).Rating_DReb)
            HomeReboundOdds(5) = Int(m_OnCourt(m_GameStatus.Defenders, 5).Rating_DReb)
        End If
        ' Each side's total is the width of its share of the roll below. For example, home
        ' offensive odds 0,0,0,12,20 and away defensive odds 0,30,35,40,45 give HomeMaxRoll 32,
        ' AwayMaxRoll 150 and MasterMaxRoll 182.
        tempInt0 = 1
        Do While tempInt0 <= 5
            HomeMaxRoll = HomeMaxRoll + HomeReboundOdds(tempInt0)  '         ENG171008Edit
            AwayMaxRoll = AwayMaxRoll + AwayReboundOdds(tempInt0)
            tempInt0 = tempInt0 + 1
        Loop
        MasterMaxRoll = HomeMaxRoll + AwayMaxRoll  '         ENG171008Edit
        ' tempInt1 runs from 1 to MasterMaxRoll, so in that example rolls 1 to 32 (about 18%) go
        ' to home. If every rating is 0, the roll is 1, which exceeds a HomeMaxRoll of 0, so away
        ' is picked.
        tempInt1 = Int(MasterMaxRoll * Rnd()) + 1
        Dim LabelSide, LabelSide2 As String
        ' LabelSide2 records whether the rebounding side was the one in possession. That drives
        ' both the stat column and the branch taken at the end.
        If tempInt1 <= HomeMaxRoll Then
            LabelSide = "Home"
            If m_GameStatus.Possession = 0 Then
                LabelSide2 = "Offensive"
            Else
                LabelSide2 = "Defensive"
            End If
        ElseIf tempInt1 > HomeMaxRoll Then
            LabelSide = "Away"
            If m_GameStatus.Possession = 1 Then
                LabelSide2 = "Offensive"
            Else
                LabelSide2 = "Defensive"
            End If
        End If

        If LabelSide = "Home" Then
            ' V2 falls into cumulative ranges of the odds. With 0,0,0,12,20, rolls 1 to 12 give
            ' player 4 and rolls 13 to 32 give player 5. Any roll past slot 4's range lands on
            ' player 5, including the all-zero case.
            V2 = Int(HomeMaxRoll * Rnd()) + 1
            If V2 <= HomeReboundOdds(1) Then
                m_GameStatus.PlayerWithBall = 1
            ElseIf V2 > HomeReboundOdds(1) And V2 <= HomeReboundOdds(1) + HomeReboundOdds(2) Then
                m_GameStatus.PlayerWithBall = 2
            ElseIf V2 > HomeReboundOdds(1) + HomeReboundOdds(2) And V2 <= HomeReboundOdds(1) + HomeReboundOdds(2) + HomeReboundOdds(3) Then
                m_GameStatus.PlayerWithBall = 3
            ElseIf V2 > HomeReboundOdds(1) + HomeReboundOdds(2) + HomeReboundOdds(3) And V2 <= HomeReboundOdds(1) + HomeReboundOdds(2) + HomeReboundOdds(3) + HomeReboundOdds(4) Then
                m_GameStatus.PlayerWithBall = 4
            Else
                m_GameStatus.PlayerWithBall = 5
            End If
        ElseIf LabelSide = "Away" Then
            V3 = Int(AwayMaxRoll * Rnd()) + 1

            If V3 <= AwayReboundOdds(1) Then
                m_GameStatus.PlayerWithBall = 1
            ElseIf V3 > AwayReboundOdds(1) And V3 <= AwayReboundOdds(1) + AwayReboundOdds(2) Then
                m_GameStatus.PlayerWithBall = 2
            ElseIf V3 > AwayReboundOdds(1) + AwayReboundOdds(2) And V3 <= AwayReboundOdds(1) + AwayReboundOdds(2) + AwayReboundOdds(3) Then
                m_GameStatus.PlayerWithBall = 3
            ElseIf V3 > AwayReboundOdds(1) + AwayReboundOdds(2) + AwayReboundOdds(3) And V3 <= AwayReboundOdds(1) + AwayReboundOdds(2) + AwayReboundOdds(3) + AwayReboundOdds(4) Then
                m_GameStatus.PlayerWithBall = 4
            Else
                m_GameStatus.PlayerWithBall = 5
            End If
        End If
        ' Scans all 16 spots for the rebounder, and for the defense either location array counts.
        ' When several spots match, the last one wins; if none matches, BallPosition keeps its
        ' prior value.
        tempInt0 = 1
        Do While tempInt0 <= 16
            If LabelSide2 = "Offensive" Then
                If m_GameStatus.OffenseLocation(tempInt0) = m_GameStatus.PlayerWithBall Then
                    m_GameStatus.BallPosition = tempInt0
                End If
            Else
                If m_GameStatus.DefenseLocation(tempInt0) = m_GameStatus.PlayerWithBall Or m_GameStatus.DefenseLocation2(tempInt0) = m_GameStatus.PlayerWithBall Then
                    m_GameStatus.BallPosition = tempInt0
                End If
            End If
            tempInt0 = tempInt0 + 1
        Loop
        ' And binds tighter than Or. A rebound is credited either when the play was not a block
        ' and no foul was called, or when a foul led to a missed free throw. Other results still
        ' move the ball but add no ORebs or DRebs.
        If m_Play.PlayResult <> "Block" And m_Play.PlayResult <> "Block2" And m_GameStatus.FoulOnPlay = False Or m_Play.PlayResult = "FT Miss" And m_GameStatus.FoulOnPlay = True Then
            If LabelSide = "Home" And LabelSide2 = "Defensive" Then
                m_OnCourtStats(0, m_GameStatus.PlayerWithBall).DRebs = m_OnCourtStats(0, m_GameStatus.PlayerWithBall).DRebs + 1
            ElseIf LabelSide = "Home" And LabelSide2 = "Offensive" Then
                m_OnCourtStats(0, m_GameStatus.PlayerWithBall).ORebs = m_OnCourtStats(0, m_GameStatus.PlayerWithBall).ORebs + 1
            ElseIf LabelSide = "Away" And LabelSide2 = "Defensive" Then
                m_OnCourtStats(1, m_GameStatus.PlayerWithBall).DRebs = m_OnCourtStats(1, m_GameStatus.PlayerWithBall).DRebs + 1
            ElseIf LabelSide = "Away" And LabelSide2 = "Offensive" Then
                m_OnCourtStats(1, m_GameStatus.PlayerWithBall).ORebs = m_OnCourtStats(1, m_GameStatus.PlayerWithBall).ORebs + 1
            End If
        End If
        Dim BallAttempt As Short
        ' Time comes off and the shot clock restarts on every path through this routine, whether
        ' or not a stat was credited.
        TakeTimeOff(GetTimeOffClock(2, 3))

        RestartShotClock()

        ' FoulOnPlay is reset only after the stat check above has read it, so the next play starts
        ' with no foul pending.
        m_GameStatus.FoulOnPlay = False
        ' A defensive rebound moves play to the other basket. An offensive one keeps the same
        ' basket and marks the play as a second chance.
        If LabelSide2 = "Defensive" Then
            MoveToNewBasket()
            m_Play.PlayFlag = "ContinuePossession"
            WaitAFew("DefRebound")
        Else
            ' Spots below 10 mark the rebound as a new possession. Spots 12, 13, 15 and 16 give an
            ' immediate putback: a BallAttempt of 10 to 100, which is 91 of the 100 rolls, sets a
            ' shot to be carried out at once.
            If m_GameStatus.BallPosition < 10 Then
                m_GameStatus.IsNewPossession = True
            End If
            If m_GameStatus.BallPosition = 12 Or m_GameStatus.BallPosition = 13 Or m_GameStatus.BallPosition >= 15 Then
                BallAttempt = Int(100 * Rnd()) + 1 '<-- random roll 1 - 100
                If BallAttempt >= 10 Then   'TSK130619
                    m_Play.PlayerDecision = "Shot"
                    m_Play.PlayFlag = "CarryOutAction"
                Else
                    m_Play.PlayFlag = "ContinuePossession"
                End If
            Else
                m_Play.PlayFlag = "ContinuePossession"
            End If
            m_Play.SecondChance = True
            ' The touch is logged under the team in possession, which an offensive rebound leaves
            ' unchanged.
            m_OnCourtStats(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Touches = m_OnCourtStats(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Touches + 1
            WaitAFew("OffRebound")
        End If


    End Sub

    ''' <summary>
    ''' Shoots one free throw for PlayerWithBall of the team in possession and decrements
    ''' FoulShotsLeft. PlayFlag is left untouched until that count reaches 0, when the result of the
    ''' last shot chooses between a rebound and a change of ends.
    ''' </summary>
    Private Sub FreeThrowOne()
        Dim V3 As Boolean
        Dim iLooper, Vh1 As Short
        Dim tempInt0, RoleValue, FreeThrowLotto, DeadBallCode As Short    '         ENG171008Edit
        Dim FreeThrowPointsScored As Short
        FreeThrowPointsScored = 0
        m_GameStatus.BallPosition = 14

        FreeThrowLotto = 0
        ' The roll is 1 to 97 plus a fatigue penalty, and the shot is good when the sum is at most
        ' Rating_FT. DeadBallCode is (100 - energy) / 10, rounded to even when stored as Short, so
        ' energy 75 gives 2.5, stored as 2. With Rating_FT 80, the shot then needs a roll of 78 or
        ' less, 78 of the 97 rolls.
        FreeThrowLotto = Int(Rnd() * 97) + 1
        DeadBallCode = Int(100 - m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Rating_CurrentEnergy)
        DeadBallCode = DeadBallCode / 10
        FreeThrowLotto = FreeThrowLotto + DeadBallCode
        ' The attempt is counted before the roll, so FTA rises on makes and misses alike.
        m_OnCourtStats(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).FTA = m_OnCourtStats(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).FTA + 1
        If FreeThrowLotto <= m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Rating_FT Then
            m_OnCourtStats(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).FTM = m_OnCourtStats(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).FTM + 1
            m_OnCourtStats(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Points = m_OnCourtStats(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Points + 1
            If m_GameStatus.Possession = 0 Then
                m_GameStatus.ScoreHome = m_GameStatus.ScoreHome + 1
            ElseIf m_GameStatus.Possession = 1 Then
                m_GameStatus.ScoreAway = m_GameStatus.ScoreAway + 1
            End If
            Increment_Score(1)
            FreeThrowPointsScored = 1
            m_GameStatus.BasketScored = True
            m_Play.PlayResult = "1 Point"
        Else
            ' ReboundDefense looks for this exact "FT Miss" text, together with FoulOnPlay, when
            ' deciding whether to credit the rebound.
            m_Play.PlayResult = "FT Miss"
            m_GameStatus.BasketScored = False
        End If
        m_Play.FoulShotsLeft = m_Play.FoulShotsLeft - 1
        Vh1 = Int(3 * Rnd()) + 1
        ' On a make, each of the five players on court gains the point in OnFloor for the shooting
        ' side and loses it for the defenders.
        If FreeThrowPointsScored > 0 Then
            For tempInt0 = 1 To 5
                m_OnCourtStats(m_GameStatus.Possession, tempInt0).OnFloor = m_OnCourtStats(m_GameStatus.Possession, tempInt0).OnFloor + FreeThrowPointsScored
                m_OnCourtStats(m_GameStatus.Defenders, tempInt0).OnFloor = m_OnCourtStats(m_GameStatus.Defenders, tempInt0).OnFloor - FreeThrowPointsScored
            Next tempInt0
            ' Any of the 12 roster slots per side whose PlayerID matches none of the five on court
            ' has OffFloor moved by the same amount. This keeps bench players' counters in step
            ' with points scored while they sit.
            For tempInt0 = 1 To 12

                'COMMENTS: Check for the main substitutions array.
                V3 = False
                For RoleValue = 1 To 5
                    If m_Roster(m_GameStatus.Possession, tempInt0).PlayerID = m_OnCourt(m_GameStatus.Possession, RoleValue).PlayerID Then
                        V3 = True
                    End If
                Next RoleValue
                If V3 = False Then
                    m_RosterStats(m_GameStatus.Possession, tempInt0).OffFloor = m_RosterStats(m_GameStatus.Possession, tempInt0).OffFloor + FreeThrowPointsScored
                End If
                V3 = False
                For RoleValue = 1 To 5
                    If m_Roster(m_GameStatus.Defenders, tempInt0).PlayerID = m_OnCourt(m_GameStatus.Defenders, RoleValue).PlayerID Then
                        V3 = True
                    End If
                Next RoleValue
                If V3 = False Then
                    m_RosterStats(m_GameStatus.Defenders, tempInt0).OffFloor = m_RosterStats(m_GameStatus.Defenders, tempInt0).OffFloor - FreeThrowPointsScored
                End If
            Next tempInt0
        End If
        ' After the last shot, the shooter markers are cleared. A miss leaves the ball live and in
        ' bounds and sets the "ReboundBallFT" flag. A make runs CheckForSubs, moves play to the
        ' other basket and continues the game.
        If m_Play.FoulShotsLeft = 0 Then
            ShootingPlayer = 0
            ShootingTeam = 0
            If m_GameStatus.BasketScored = False Then
                m_GameStatus.IsInbounds = True
                m_GameStatus.IsDeadball = False  '         SRH180523Add
                m_Play.PlayFlag = "ReboundBallFT"
            Else
                CheckForSubs()
                m_GameStatus.IsInbounds = False
                MoveToNewBasket()
                m_Play.PlayFlag = "ContinuePossession"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shoots a single technical free throw. There is no rebound either way, and possession then
    ''' always goes to the team stored in m_PossessionAfterTech.
    ''' </summary>
    Private Sub FreeThrow2()

        ' Both technical flags are cleared at the start, whichever side drew the technical.
        m_GameStatus.IsDeadball = True
        m_GameStatus.IsInbounds = False
        m_GameStatus.HomeTech = False
        m_GameStatus.VisitorTech = False

        'COMMENTS: Thow the Technical Free Throw here.
        Dim iLooper, Vh1, FreeThrowPointsScored As Short
        Dim TechShooter As Short
        Dim TechShooterRoll As Short
        Dim ShotLotto As Short
        Dim DeadBallCode As Short
        FreeThrowPointsScored = 0
        TechShooterRoll = 0
        ' The shooter is the on-court player with the highest Rating_FT on the side in possession,
        ' and the strict > keeps the lowest slot on a tie. If every rating is 0, TechShooter stays
        ' 0 and PlayerWithBall is not changed.
        For iLooper = 1 To 5
            If m_OnCourt(m_GameStatus.Possession, iLooper).Rating_FT > TechShooterRoll Then
                TechShooter = iLooper
                m_GameStatus.PlayerWithBall = TechShooter
                TechShooterRoll = m_OnCourt(m_GameStatus.Possession, iLooper).Rating_FT
            End If
        Next iLooper

        m_GameStatus.BallPosition = 14
        ' The technical roll is 1 to 100, and its fatigue penalty is half the missing energy.
        ' Energy 75 gives 25*5 = 125, then 12.5, stored as 12, so with Rating_FT 80 the shot needs
        ' a roll of 68 or less.
        ShotLotto = Int(Rnd() * 100) + 1
        DeadBallCode = Int(100 - m_OnCourt(m_GameStatus.Possession, TechShooter).Rating_CurrentEnergy) * 5
        DeadBallCode = DeadBallCode / 10
        ShotLotto = ShotLotto + DeadBallCode
        m_OnCourtStats(m_GameStatus.Possession, TechShooter).FTA = m_OnCourtStats(m_GameStatus.Possession, TechShooter).FTA + 1
        Vh1 = Int(3 * Rnd()) + 1

        ' The make test reads PlayerWithBall, which the loop above set to TechShooter.
        If ShotLotto <= m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Rating_FT Then
            m_OnCourtStats(m_GameStatus.Possession, TechShooter).FTM = m_OnCourtStats(m_GameStatus.Possession, TechShooter).FTM + 1
            m_OnCourtStats(m_GameStatus.Possession, TechShooter).Points = m_OnCourtStats(m_GameStatus.Possession, TechShooter).Points + 1
            If m_GameStatus.Possession = 0 Then
                m_GameStatus.ScoreHome = m_GameStatus.ScoreHome + 1
            ElseIf m_GameStatus.Possession = 1 Then
                m_GameStatus.ScoreAway = m_GameStatus.ScoreAway + 1
            End If
            Increment_Score(1)
            FreeThrowPointsScored = 1
        End If
        ' m_TechShotsLeft goes down on each shot, made or missed.
        m_TechShotsLeft = m_TechShotsLeft - 1

        ' m_PossessionAfterTech must hold 0 or 1 here. Defenders is always set to the other side. m_PossessionAfterTech is cleared to
        ' 0 for the next technical.
        m_GameStatus.Possession = m_PossessionAfterTech
        If m_GameStatus.Possession = 0 Then
            m_GameStatus.Defenders = 1
        Else
            m_GameStatus.Defenders = 0
        End If
        m_PossessionAfterTech = 0

        ' Substitutions are checked only after possession has been reassigned, and the ball then
        ' restarts from spot 1 as a new possession.
        CheckForSubs()

        m_GameStatus.IsInbounds = False
        m_GameStatus.BallPosition = 1
        m_GameStatus.IsNewPossession = True
        m_Play.PlayFlag = "ContinuePossession"

    End Sub

    ''' <summary>
    ''' Rebuilds the court spots for a putback shot. The ball handler goes to spot 16, marked by
    ''' m_FastBreakDefender, and up to four other players per side go to spots 15, 6, 11 and 1
    ''' before the "FastBreakShot" flag is set.
    ''' </summary>
    Private Sub PassToPutback()

        m_GameStatus.PotentialAssistBy = 0   '         ENG171224Add

        Dim PossibleGuys(5) As Short ' Holds the Offensive players bench position.
        Dim AvoidedGuys(5) As Short ' Holds the Offensive players that need to be avoided when the fill, pick and return takes place.
        Dim DontPickAnyMoreGuys(5) As Boolean ' If a defender is picked up to guard on the pick and return it will check if the Defensive player is included here for true/false.

        Dim TempAttackPosition As Short
        Dim FastBreakOffRating As Short
        Dim gm, GuyCount As Short
        ' With DefenseSet at 2 or below, m_FastBreakDefender is the first nonzero player number found in
        ' OffenseLocation. Otherwise it is the defender whose DefendedBy is the ball handler, and
        ' the last match wins. Either way it falls back to 1.
        If m_Play.DefenseSet <= 2 Then
            m_FastBreakDefender = 0
            For gm = 1 To 16
                If m_GameStatus.OffenseLocation(gm) > 0 Then
                    If m_FastBreakDefender = 0 Then
                        m_FastBreakDefender = m_GameStatus.OffenseLocation(gm)
                    End If
                End If
            Next gm
        Else
            For gm = 1 To 5
                If m_OnCourt(m_GameStatus.Defenders, gm).DefendedBy = m_GameStatus.PlayerWithBall Then  '<-- If this defender guards the current ballhandler
                    m_FastBreakDefender = gm
                End If
            Next gm
        End If
        If m_FastBreakDefender = 0 Then
            m_FastBreakDefender = 1
        End If
        ' Entries 1 to 4 are the ones the placement below reads, and any entry left at 0 leaves
        ' its spot empty.
        For gm = 1 To 4 '<-- Resets the AvoidedGuys and PossibleGuys arrays
            AvoidedGuys(gm) = 0
            PossibleGuys(gm) = 0
        Next gm
        For gm = 1 To 5 '<-- Resets the DontPickAnyMoreGuys Array
            DontPickAnyMoreGuys(gm) = False  '<-- Resets the DontPickAnyMoreGuys Array
        Next gm
        ' Of the two passes, the one equal to Defenders collects OffenseLocation entries other
        ' than m_FastBreakDefender. The other pass collects DefenseLocation entries other than the ball handler,
        ' each player only once. Only spots 1 to 15 are read.
        For TempAttackPosition = 0 To 1
            GuyCount = 0
            For FastBreakOffRating = 1 To 15
                If m_GameStatus.Defenders = TempAttackPosition Then  '<-- m_GameStatus.Possession(0=Home,1=Away) '
                    If m_GameStatus.OffenseLocation(FastBreakOffRating) > 0 And m_GameStatus.OffenseLocation(FastBreakOffRating) <> m_FastBreakDefender Then
                        GuyCount = GuyCount + 1
                        PossibleGuys(GuyCount) = m_GameStatus.OffenseLocation(FastBreakOffRating)
                    End If
                Else
                    If m_GameStatus.DefenseLocation(FastBreakOffRating) > 0 And m_GameStatus.DefenseLocation(FastBreakOffRating) <> m_GameStatus.PlayerWithBall Then
                        ' DontPickAnyMoreGuys is indexed by player number, so a player listed at
                        ' two spots in DefenseLocation is added only once.
                        If Not DontPickAnyMoreGuys(m_GameStatus.DefenseLocation(FastBreakOffRating)) Then
                            DontPickAnyMoreGuys(m_GameStatus.DefenseLocation(FastBreakOffRating)) = True
                            GuyCount = GuyCount + 1
                            AvoidedGuys(GuyCount) = m_GameStatus.DefenseLocation(FastBreakOffRating)
                        End If
                    End If
                End If
            Next FastBreakOffRating
        Next TempAttackPosition

        'COMMENTS: Reset all locations for that Possession
        For TempAttackPosition = 1 To 16
            ' The players must be gathered above before this loop runs, because it wipes the
            ' arrays they were read from.
            m_GameStatus.OffenseLocation(TempAttackPosition) = 0
            m_GameStatus.DefenseLocation(TempAttackPosition) = 0
            ' DefenseLocation2 is cleared and not refilled, so afterward each spot has at most one
            ' entry in DefenseLocation.
            m_GameStatus.DefenseLocation2(TempAttackPosition) = 0
        Next TempAttackPosition

        'COMMENTS: Assign the locations for this possession.
        m_GameStatus.BallPosition = 16
        m_GameStatus.OffenseLocation(16) = m_GameStatus.PlayerWithBall
        m_GameStatus.DefenseLocation(16) = m_FastBreakDefender
        ' Players read from DefenseLocation are written into OffenseLocation, and those read from
        ' OffenseLocation go into DefenseLocation, so the two groups trade arrays. They are placed
        ' in spot order 15, 6, 11, 1; for example, defense entries found at spots 3 and 9 end up
        ' at offense spots 15 and 6.
        m_GameStatus.OffenseLocation(15) = AvoidedGuys(1)
        m_GameStatus.OffenseLocation(6) = AvoidedGuys(2)
        m_GameStatus.OffenseLocation(11) = AvoidedGuys(3)
        m_GameStatus.OffenseLocation(1) = AvoidedGuys(4)
        m_GameStatus.DefenseLocation(15) = PossibleGuys(1)
        m_GameStatus.DefenseLocation(6) = PossibleGuys(2)
        m_GameStatus.DefenseLocation(11) = PossibleGuys(3)
        m_GameStatus.DefenseLocation(1) = PossibleGuys(4)

        'COMMENTS: Create the new FastBreakShot holding area here.
        m_Play.PlayFlag = "FastBreakShot"

    End Sub

End Class
