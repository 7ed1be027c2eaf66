' Simulates the choices and contests inside one basketball possession: how fast the offense plays
' and which set it runs, then whether a drive, dribble or pass is beaten, stolen, fumbled or
' fouled. Each check rolls Rnd(), adds rating, pressure and fatigue terms, and compares a defense
' total to an offense total or a threshold. The checks read and write the shared game state
' through the private alias properties. A steal, mistake or foul stores the involved defender in
' ActiveDefender and passes an event label to WaitAFew. CheckForStolenDribble calls CheckForFoul
' itself, so a foul on the dribble cancels the steal.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports ESELLERATECONTROL365Lib
Imports DAO
Imports System.Math
Partial Public Class CSimEngine
    ''' <summary>
    ''' Court slot of the defender credited with the last steal, foul or mistake. It is set by both
    ''' steal checks, by CheckForOffenseMistake and by CheckForFoul, and is 0 when no defender
    ''' stands at the ball's location.
    ''' </summary>
    Private ActiveDefender As Short

    ''' <summary>
    ''' These properties alias the m_ fields under other names. Arrays are reference types, so
    ''' writing to an element through a property changes the backing field, as GetOffenseSet and
    ''' CheckForFoul do.
    ''' </summary>
    Private ReadOnly Property CourtPlayers As PlayerInfo(,)
        Get
            Return m_OnCourt
        End Get
    End Property
    Private ReadOnly Property PlayBook As TeamBasic()
        Get
            Return m_Teams
        End Get
    End Property
    Private ReadOnly Property TeamLineups As PlayerInfo(,)
        Get
            Return m_Roster
        End Get
    End Property
    Private ReadOnly Property Strategy As CoachBasic()
        Get
            Return m_Coaches
        End Get
    End Property
    Private ReadOnly Property Referees As Referee
        Get
            Return m_Referee
        End Get
    End Property
    Private ReadOnly Property SimGameStatus As CoreInfo
        Get
            Return m_GameStatus
        End Get
    End Property
    Private ReadOnly Property RosterStatLines As BoxscoreStats(,)
        Get
            Return m_RosterStats
        End Get
    End Property
    Private ReadOnly Property GameAction As Controls
        Get
            Return m_Play
        End Get
    End Property

    ''' <summary>
    ''' Maps the coach's OffPace (1 to 10) to a weighted table and rolls a pace from 1 to 5. Every
    ''' table sums to 100, and the weight named none belongs to pace 5. Example: OffPace 3 gives
    ''' cumulative bounds 40, 75, 90, 95, so a roll of 80 returns 3. Values of 1 or less use the
    ''' first table, and 10 or more use the last.
    ''' </summary>
    Public Function GetOffensePace() As Short
        Dim index As Short
        Dim check As Short
        Dim med As Short
        Dim fast As Short
        Dim none As Short
        Dim slow As Short
        Dim superslow As Short

        If True Then
            If Strategy(SimGameStatus.Possession).OffPace <= 1 Then
                superslow = 60
                slow = 35
                med = 5
                fast = 0
                none = 0
            ElseIf Strategy(SimGameStatus.Possession).OffPace = 2 Then
                superslow = 50
                slow = 35
                med = 10
                fast = 5
                none = 0
            ElseIf Strategy(SimGameStatus.Possession).OffPace = 3 Then
                superslow = 40
                slow = 35
                med = 15
                fast = 5
                none = 5
            ElseIf Strategy(SimGameStatus.Possession).OffPace = 4 Then
                superslow = 35
                slow = 30
                med = 20
                fast = 10
                none = 5
            ElseIf Strategy(SimGameStatus.Possession).OffPace = 5 Then
                superslow = 30
                slow = 30
                med = 20
                fast = 10
                none = 10
            ElseIf Strategy(SimGameStatus.Possession).OffPace = 6 Then
                superslow = 25
                slow = 25
                med = 20
                fast = 15
                none = 15
            ElseIf Strategy(SimGameStatus.Possession).OffPace = 7 Then
                superslow = 20
                slow = 25
                med = 15
                fast = 15
                none = 25
            ElseIf Strategy(SimGameStatus.Possession).OffPace = 8 Then
                superslow = 15
                slow = 20
                med = 15
                fast = 15
                none = 35
            ElseIf Strategy(SimGameStatus.Possession).OffPace = 9 Then
                superslow = 10
                slow = 15
                med = 15
                fast = 20
                none = 40
            ElseIf Strategy(SimGameStatus.Possession).OffPace >= 10 Then
                superslow = 5
                slow = 10
                med = 15
                fast = 20
                none = 50
            End If

            ' Int(100*Rnd()) is 0 to 99, so check runs from 1 to 100 inclusive and lines up with
            ' the cumulative percent bounds below.
            check = CShort(Int(100 * Rnd()) + 1)

            If check <= superslow Then
                GetOffensePace = 1
            ElseIf check > superslow And check <= (superslow + slow) Then
                GetOffensePace = 2
            ElseIf check > (superslow + slow) And check <= (superslow + slow + med) Then
                GetOffensePace = 3
            ElseIf check > (superslow + slow + med) And check <= (superslow + slow + med + fast) Then
                GetOffensePace = 4
            Else
                GetOffensePace = 5
            End If
        End If
        ' For GameType 6 the pace is floored at 4, so paces 1 to 3 are never returned there.
        If GameType = 6 Then
            If GetOffensePace < 4 Then GetOffensePace = 4
        End If
    End Function

    ''' <summary>
    ''' Returns a set code. Defense set 2 forces 1. Otherwise, 15% of rolls pick a random playbook
    ''' play, returned as play number plus 4 (play 3 returns 7), but only when the side with the
    ''' ball has plays and its control flag is 0. An explicitly called play then overrides the
    ''' result, and both sides' calls are cleared. Also sets SpecificPlay, MatchedPlay, PlayStage
    ''' and PlayVersion on GameAction.
    ''' </summary>
    Public Function GetOffenseSet() As Short
        Dim check As Short
        Dim number As Short

        If True Then
            If GameAction.DefenseSet <> 2 Then
                If PlayBook(SimGameStatus.Possession).NumPlays > 0 And ((SimGameStatus.Possession = 0 And HomeControl = 0) Or (SimGameStatus.Possession = 1 And VisitorControl = 0)) Then
                    check = CShort(Int(Rnd() * 100) + 1)
                    If check <= 15 Then
                        ' Picks a play from 1 to NumPlays and counts its use, so PlaybookUse must
                        ' have at least NumPlays + 1 slots.
                        check = CShort(Int(Rnd() * PlayBook(SimGameStatus.Possession).NumPlays) + 1)
                        GetOffenseSet = check + 4
                        PlayBook(SimGameStatus.Possession).PlaybookUse(check) = PlayBook(SimGameStatus.Possession).PlaybookUse(check) + 1
                    Else
                        GetOffenseSet = 0
                    End If
                Else
                    GetOffenseSet = 0
                End If
            Else
                GetOffenseSet = 1
            End If
        End If
        ' During an inbound with any player other than slot 1 holding the ball, codes 0 and 1
        ' collapse to 0. Playbook codes of 5 and up are kept.
        If SimGameStatus.PlayerWithBall > 1 And SimGameStatus.IsInbounds Then
            If GetOffenseSet <= 1 Then GetOffenseSet = 0
        End If

        If PlayBook(SimGameStatus.Possession).PlayCalled > 0 Then
            GameAction.SpecificPlay = True
        Else
            GameAction.SpecificPlay = False
        End If

        ' MatchedPlay is true when the defense called the same play and the same PlayerCalled(2)
        ' as the offense. This also holds when neither side called a play and both PlayerCalled(2)
        ' values are equal.
        If PlayBook(SimGameStatus.Possession).PlayCalled = PlayBook(SimGameStatus.Defenders).PlayCalled And _
                PlayBook(SimGameStatus.Possession).PlayerCalled(2) = PlayBook(SimGameStatus.Defenders).PlayerCalled(2) Then
            GameAction.MatchedPlay = True
        Else
            GameAction.MatchedPlay = False
        End If

        ' A called play wins over everything above: PlayCalled 3 returns 4. This comes after the
        ' inbound rule, so a called play is never reduced to 0.
        If PlayBook(SimGameStatus.Possession).PlayCalled > 0 Then
            GetOffenseSet = PlayBook(SimGameStatus.Possession).PlayCalled + 1
        End If

        ' Clearing both calls makes a call last for one set only. The clear must stay after the
        ' comparisons above, which read these values.
        PlayBook(SimGameStatus.Possession).PlayCalled = 0
        PlayBook(SimGameStatus.Defenders).PlayCalled = 0

        GameAction.PlayStage = 1

        ' Only set 1 gets a random variant from 1 to 4. All other sets use version 0.
        If GetOffenseSet = 1 Then
            GameAction.PlayVersion = CShort(Int(4 * Rnd()) + 1)
        Else
            GameAction.PlayVersion = 0
        End If
    End Function

    ''' <summary>
    ''' Resolves a drive. The offense total is the ball handler's Rating_Handling plus 1 to 10. The
    ''' defense total is floor(Steal/2) + floor(Defender/2) + 1 to 45, using the DefendedBy
    ''' defender. A tie goes to the offense. Example: handling 70 + 6 = 76 against 30 + 40 + 10 =
    ''' 80, with pressure 4 making it 85, returns "Defense" and counts a stopped drive.
    ''' </summary>
    Public Function CheckOneonOne() As String
        Dim intChoice As Short
        Dim intDefense As Short
        Dim intOffense As Short
        Dim intDefender As Short

        intChoice = CShort(Int(10 * Rnd()) + 1)
        intOffense = CourtPlayers(SimGameStatus.Possession, SimGameStatus.PlayerWithBall).Rating_Handling + intChoice

        intChoice = CShort(Int(45 * Rnd()) + 1)
        intDefense = CShort(Int(CourtPlayers(SimGameStatus.Defenders, CourtPlayers(SimGameStatus.Possession, SimGameStatus.PlayerWithBall).DefendedBy).Rating_Steal / 2) + _
            Int(CourtPlayers(SimGameStatus.Defenders, CourtPlayers(SimGameStatus.Possession, SimGameStatus.PlayerWithBall).DefendedBy).Rating_Defender / 2) + intChoice)

        ' Pressure 3 or any value not listed leaves the defense total unchanged. The other levels
        ' shift it by 15 or 5 either way.
        If GameAction.DefensePressure = 5 Then
            intDefense = intDefense + 15
        ElseIf GameAction.DefensePressure = 4 Then
            intDefense = intDefense + 5
        ElseIf GameAction.DefensePressure = 2 Then
            intDefense = intDefense - 5
        ElseIf GameAction.DefensePressure = 1 Then
            intDefense = intDefense - 15
        End If

        ' When the defender outweighs the ball handler by more than 40, the defense total drops by
        ' 60, which nearly always hands the drive to the offense.
        If (CourtPlayers(SimGameStatus.Defenders, CourtPlayers(SimGameStatus.Possession, SimGameStatus.PlayerWithBall).DefendedBy).Weight _
                - CourtPlayers(SimGameStatus.Possession, SimGameStatus.PlayerWithBall).Weight) > 40 Then
            intDefense = intDefense - 60
        End If

        ' DrivesFaced is counted on every call, before the outcome is known, so
        ' DrivesStopped/DrivesFaced gives a stop rate.
        Statistics(SimGameStatus.Defenders, CourtPlayers(SimGameStatus.Possession, SimGameStatus.PlayerWithBall).DefendedBy).DrivesFaced _
            = Statistics(SimGameStatus.Defenders, CourtPlayers(SimGameStatus.Possession, SimGameStatus.PlayerWithBall).DefendedBy).DrivesFaced + 1

        If intOffense >= intDefense Then
            CheckOneonOne = "Offense"
        Else
            CheckOneonOne = "Defense"
            Statistics(SimGameStatus.Defenders, CourtPlayers(SimGameStatus.Possession, SimGameStatus.PlayerWithBall).DefendedBy).DrivesStopped _
                = Statistics(SimGameStatus.Defenders, CourtPlayers(SimGameStatus.Possession, SimGameStatus.PlayerWithBall).DefendedBy).DrivesStopped + 1
        End If
    End Function

    ''' <summary>
    ''' Decides whether the dribble is stolen. The steal rating comes from the DefendedBy defender
    ''' when BallPosition is 0, or otherwise from the defender at the ball's DefenseLocation. With
    ''' no defender there, the base of -1000 scales to -550, so the offense wins for any
    ''' non-negative handling rating. A steal needs the defense total to beat the offense total
    ''' strictly.
    ''' </summary>
    Public Function CheckForStolenDribble() As Boolean
        Dim DefenderChoice As Short
        Dim intDefender As Short
        Dim intOffense As Short
        Dim intDefense As Short
        Dim weight As Short
        Dim Number As Short

        If SimGameStatus.BallPosition = 0 Then
            intDefense = CourtPlayers(SimGameStatus.Defenders, CourtPlayers(SimGameStatus.Possession, SimGameStatus.PlayerWithBall).DefendedBy).Rating_Steal
            ActiveDefender = CourtPlayers(SimGameStatus.Possession, SimGameStatus.PlayerWithBall).DefendedBy
        ElseIf SimGameStatus.DefenseLocation(SimGameStatus.BallPosition) > 0 Then
            intDefense = CourtPlayers(SimGameStatus.Defenders, SimGameStatus.DefenseLocation(SimGameStatus.BallPosition)).Rating_Steal
            ActiveDefender = SimGameStatus.DefenseLocation(SimGameStatus.BallPosition)
        Else
            intDefense = -1000
            ActiveDefender = 0
        End If

        intOffense = CourtPlayers(SimGameStatus.Possession, SimGameStatus.PlayerWithBall).Rating_Handling

        ' Example: Rating_Steal 80 scales to Int(44.0) = 44 before the other terms.
        intDefense = CShort(Int(intDefense * 0.55))

        If GameAction.DefensePressure <= 2 Then
            intDefense = intDefense - (5)
        ElseIf GameAction.DefensePressure >= 4 Then
            intDefense = intDefense + (5)
        End If

        ' Fatigue costs one point per 10 missing energy (energy 70 costs 3). The defender's
        ' penalty always comes from the DefendedBy defender, even when ActiveDefender came from
        ' DefenseLocation.
        weight = CShort(Int((100 - CourtPlayers(SimGameStatus.Defenders, CourtPlayers(SimGameStatus.Possession, SimGameStatus.PlayerWithBall).DefendedBy).Rating_CurrentEnergy) / 10))
        intDefense = intDefense - weight
        weight = CShort(Int((100 - CourtPlayers(SimGameStatus.Possession, SimGameStatus.PlayerWithBall).Rating_CurrentEnergy) / 10))
        intOffense = intOffense - weight

        ' The defense adds 1 to 60 but the offense adds 1 to 180, so steals depend mostly on a low
        ' offense roll. Example: a defense of 48 tops out at 108, while handling 60 ranges from 61
        ' to 240.
        Number = CShort(Int(60 * Rnd()) + 1)
        intDefense = intDefense + Number

        Number = CShort(Int(180 * Rnd()) + 1)
        intOffense = intOffense + Number

        ' In set 2 the defense total becomes 0 after its roll, so a steal needs a negative offense
        ' total. No foul is checked in that set.
        If GameAction.DefenseSet = 2 Then
            intDefense = 0
        End If

        If intDefense > intOffense Then
            CheckForStolenDribble = True
        Else
            CheckForStolenDribble = False
        End If

        ' In every other set the foul check runs whatever the steal result. CheckForFoul sets
        ' FoulOnPlay itself, and this assignment stores the same value.
        If GameAction.DefenseSet = 2 Then
            SimGameStatus.FoulOnPlay = False
        Else
            SimGameStatus.FoulOnPlay = CheckForFoul()
        End If

        ' A foul cancels the steal, so Steals is credited only on a clean steal.
        If SimGameStatus.FoulOnPlay Then
            CheckForStolenDribble = False
        ElseIf CheckForStolenDribble = True And SimGameStatus.FoulOnPlay = False Then
            Statistics(SimGameStatus.Defenders, ActiveDefender).Steals = Statistics(SimGameStatus.Defenders, ActiveDefender).Steals + 1
            SimGameStatus.BasketScored = False


            Call WaitAFew("DribbleStolen")
        End If

    End Function

    ''' <summary>
    ''' Decides whether a pass is stolen. Outside set 2 the defense base is 0.3*Steal + 39 of the
    ''' DefendedBy defender. In set 2 it is 0.25*Steal + 39 of the defender at the ball's location,
    ''' or -100 when none is there. The offense base is 40 + Int(0.25 * Rating_Handling of the
    ''' passer in PotentialAssistBy). CShort rounds to the nearest even value instead of truncating:
    ''' Steal 75 gives 61.5, which becomes 62.
    ''' </summary>
    Public Function CheckForStolenPass() As Boolean
        Dim intCheck As Short
        Dim intDefense As Short
        Dim intOffense As Short
        Dim weight As Short

        If GameAction.DefenseSet <> 2 Then
            intDefense = CourtPlayers(SimGameStatus.Defenders, CourtPlayers(SimGameStatus.Possession, SimGameStatus.PlayerWithBall).DefendedBy).Rating_Steal
            intDefense = CShort(intDefense * 0.3 + 39)
            ActiveDefender = CourtPlayers(SimGameStatus.Possession, SimGameStatus.PlayerWithBall).DefendedBy
        Else
            ActiveDefender = SimGameStatus.DefenseLocation(SimGameStatus.BallPosition)
            If ActiveDefender > 0 Then
                intDefense = CShort(CourtPlayers(SimGameStatus.Defenders, ActiveDefender).Rating_Steal * 0.25 + 39)
            Else
                intDefense = -100
                ActiveDefender = 0
            End If
        End If
        intOffense = CShort(40 + Int(0.25 * CourtPlayers(SimGameStatus.Possession, SimGameStatus.PotentialAssistBy).Rating_Handling))

        If True Then

            ' Deeper ball positions scale the defense up slightly. Example: a base of 60 at
            ' position 7 becomes Int(37.8) = 37.
            If SimGameStatus.BallPosition <= 5 Then
                intDefense = CShort(Int(intDefense * 0.61))
            ElseIf SimGameStatus.BallPosition <= 9 Then
                intDefense = CShort(Int(intDefense * 0.63))
            Else
                intDefense = CShort(Int(intDefense * 0.65))
            End If

            If GameAction.DefensePressure <= 2 Then
                intDefense = intDefense - (2)
            ElseIf GameAction.DefensePressure >= 4 Then
                intDefense = intDefense + (2)
            End If

            If GameAction.DefenseSet = 2 Then
                intDefense = intDefense + 2
                intOffense = intOffense - 2
            End If

            ' Team 0 is home, so this halves the defense when the defending side already leads by
            ' 20 or more.
            If SimGameStatus.Defenders = 0 And SimGameStatus.ScoreHome - SimGameStatus.ScoreAway >= 20 Then
                intDefense = CShort(Int(intDefense * 0.5))
            ElseIf SimGameStatus.Defenders = 1 And SimGameStatus.ScoreAway - SimGameStatus.ScoreHome >= 20 Then
                intDefense = CShort(Int(intDefense * 0.5))
            End If

            ' As in the dribble check, the defender's fatigue uses the DefendedBy defender. The
            ' offense's fatigue uses PlayerWithBall rather than the passer whose handling set the
            ' base.
            weight = CShort(Int((100 - CourtPlayers(SimGameStatus.Defenders, CourtPlayers(SimGameStatus.Possession, SimGameStatus.PlayerWithBall).DefendedBy).Rating_CurrentEnergy) / 10))
            intDefense = intDefense - weight
            weight = CShort(Int((100 - CourtPlayers(SimGameStatus.Possession, SimGameStatus.PlayerWithBall).Rating_CurrentEnergy) / 10))
            intOffense = intOffense - weight

            intCheck = CShort(Int(60 * Rnd()) + 1)
            intDefense = intDefense + intCheck

            ' The offense adds 15 to 194 and the defense adds 1 to 60. Example: a defense of 39 +
            ' 60 = 99 beats a base offense of 60 only when the offense roll is at most 38.
            intCheck = CShort(Int(180 * Rnd()) + 15)
            intOffense = intOffense + intCheck
        End If

        If intDefense > intOffense Then
            CheckForStolenPass = True
        Else
            CheckForStolenPass = False
        End If

        If CheckForStolenPass Then
            Statistics(SimGameStatus.Defenders, ActiveDefender).Steals = Statistics(SimGameStatus.Defenders, ActiveDefender).Steals + 1
            SimGameStatus.BasketScored = False

            ' The stolen ball is given to the defender's court slot in PlayerWithBall. Possession
            ' is not switched here.
            intCheck = SimGameStatus.PlayerWithBall
            SimGameStatus.PlayerWithBall = ActiveDefender

            Call WaitAFew("PassStolen")
        End If
    End Function

    ''' <summary>
    ''' Rolls 1 to 100 and calls a violation only above 99, a 1% chance. A DefendedBy defender with
    ''' Rating_Defender of 90 or more adds 10, so rolls of 90 to 100 qualify, which is 11%.
    ''' </summary>
    Public Function CheckForEightSeconds() As Boolean
        Dim Number As Short
        Dim weight As Short


        Number = 0

        Number = CShort(Int(100 * Rnd()) + 1)
        If CourtPlayers(SimGameStatus.Defenders, CourtPlayers(SimGameStatus.Possession, SimGameStatus.PlayerWithBall).DefendedBy).Rating_Defender >= 90 Then
            Number = Number + 10
        End If

        If Number > 99 Then
            CheckForEightSeconds = True
            Call WaitAFew("EightSeconds")
        Else
            CheckForEightSeconds = False
        End If

    End Function

    ''' <summary>
    ''' Rolls 1 to 1000 against a mistake threshold built from missing handling. The factor is 0.5
    ''' for a shot (ball handler), 0.4 for a pass (passer) and 0.45 otherwise. Pressure and fatigue
    ''' then adjust it. Example: passer handling 60 gives Int(16), pressure 5 makes 18, energy 80
    ''' adds 2 for 20, a 2% chance.
    ''' </summary>
    Public Function CheckForOffenseMistake() As Boolean
        Dim check As Short
        Dim mistake As Short
        Dim badpass As Short

        mistake = 0
        badpass = CShort(Int(1000 * Rnd()) + 1)

        If GameAction.PlayerDecision = "Shot" Then
            mistake = CShort(Int((100 - CourtPlayers(SimGameStatus.Possession, SimGameStatus.PlayerWithBall).Rating_Handling) * 0.5))
        ElseIf GameAction.PlayerDecision = "Pass" Then
            mistake = CShort(Int((100 - CourtPlayers(SimGameStatus.Possession, SimGameStatus.PotentialAssistBy).Rating_Handling) * 0.4))
        Else
            mistake = CShort(Int((100 - CourtPlayers(SimGameStatus.Possession, SimGameStatus.PlayerWithBall).Rating_Handling) * 0.45))
        End If

        If GameAction.DefensePressure <= 2 Then
            mistake = mistake - 2
        ElseIf GameAction.DefensePressure >= 4 Then
            mistake = mistake + 2
        End If

        check = CShort(Int((100 - CourtPlayers(SimGameStatus.Possession, SimGameStatus.PlayerWithBall).Rating_CurrentEnergy) / 10))
        mistake = mistake + check

        ' On a mistake the ball goes dead with the inbound and timeout flags cleared and the shot
        ' clock restarted. The decision picks the event label, and the ball handler's DefendedBy
        ' defender is stored in ActiveDefender.
        If mistake >= badpass Then

            CheckForOffenseMistake = True
            SimGameStatus.IsDeadball = True
            SimGameStatus.IsInbounds = False
            SimGameStatus.IsTimeout = False

            Call RestartShotClock()

            If GameAction.PlayerDecision = "Shot" Then
                Call WaitAFew("BadShotDribble")
            ElseIf GameAction.PlayerDecision = "Pass" Then
                Call WaitAFew("BadPass")
            Else
                Call WaitAFew("BadDribble")
            End If

            ActiveDefender = CourtPlayers(SimGameStatus.Possession, SimGameStatus.PlayerWithBall).DefendedBy
        Else
            CheckForOffenseMistake = False

        End If
    End Function

    ''' <summary>
    ''' Decides whether the defense fouls, using one model for passes and another for every other
    ''' decision. Each branch sets FoulOnPlay to match its result. With no defender at the ball's
    ''' location, neither branch calls a foul. On a foul it updates personal and team fouls, bonus
    ''' flags and ActiveDefender, then returns the result.
    ''' </summary>
    Public Function CheckForFoul() As Boolean
        Dim i_Check As Short
        Dim DefenderNum As Short
        Dim DefenseNum As Short
        Dim weight As Short
        Dim NumberofFouls As Short
        Dim v1 As Boolean
        Dim intChoice As Short

        ' Cleared first so that every path that calls no foul leaves FoulOnPlay False.
        SimGameStatus.FoulOnPlay = False

        If GameAction.PlayerDecision = "Pass" Then
            ' Pass fouls are a percent threshold. It starts at 5 and is moved by the location
            ' defender's Rating_Discipline band, from -3 at 90 and above to +3 below 40.
            NumberofFouls = 5

            DefenderNum = SimGameStatus.DefenseLocation(SimGameStatus.BallPosition)
            If SimGameStatus.DefenseLocation(SimGameStatus.BallPosition) = 0 Then DefenderNum = 0

            If DefenderNum > 0 Then
                If CourtPlayers(SimGameStatus.Defenders, DefenderNum).Rating_Discipline >= 90 Then
                    NumberofFouls = NumberofFouls - 3
                ElseIf CourtPlayers(SimGameStatus.Defenders, DefenderNum).Rating_Discipline >= 80 And _
                    CourtPlayers(SimGameStatus.Defenders, DefenderNum).Rating_Discipline < 90 Then
                    NumberofFouls = NumberofFouls - 2
                ElseIf CourtPlayers(SimGameStatus.Defenders, DefenderNum).Rating_Discipline >= 70 And _
                    CourtPlayers(SimGameStatus.Defenders, DefenderNum).Rating_Discipline < 80 Then
                    NumberofFouls = NumberofFouls - 1
                ElseIf CourtPlayers(SimGameStatus.Defenders, DefenderNum).Rating_Discipline >= 60 And _
                    CourtPlayers(SimGameStatus.Defenders, DefenderNum).Rating_Discipline < 70 Then
                    NumberofFouls = NumberofFouls - 0
                ElseIf CourtPlayers(SimGameStatus.Defenders, DefenderNum).Rating_Discipline >= 50 And _
                    CourtPlayers(SimGameStatus.Defenders, DefenderNum).Rating_Discipline < 60 Then
                    NumberofFouls = NumberofFouls + 1
                ElseIf CourtPlayers(SimGameStatus.Defenders, DefenderNum).Rating_Discipline >= 40 And _
                    CourtPlayers(SimGameStatus.Defenders, DefenderNum).Rating_Discipline < 50 Then
                    NumberofFouls = NumberofFouls + 2
                Else
                    NumberofFouls = NumberofFouls + 3
                End If
            Else
                NumberofFouls = 0
            End If

            If DefenderNum > 0 Then
                ' IntFoul = 1 sets the threshold to 100 before the quarter and position
                ' adjustments, so those can still move it by a point or two.
                If PlayBook(SimGameStatus.Defenders).IntFoul = 1 Then NumberofFouls = 100
                ' A disciplined defender (65 or more) who has reached the quarter's foul mark (1,
                ' 2, 3, then 5 from the fourth quarter on) loses one more point.
                If CourtPlayers(SimGameStatus.Defenders, DefenderNum).Rating_Discipline >= 65 Then
                    If SimGameStatus.Quarter = 1 Then
                        If Statistics(SimGameStatus.Defenders, DefenderNum).Fouls >= 1 Then
                            NumberofFouls = NumberofFouls - 1
                        End If
                    ElseIf SimGameStatus.Quarter = 2 Then
                        If Statistics(SimGameStatus.Defenders, DefenderNum).Fouls >= 2 Then
                            NumberofFouls = NumberofFouls - 1
                        End If
                    ElseIf SimGameStatus.Quarter = 3 Then
                        If Statistics(SimGameStatus.Defenders, DefenderNum).Fouls >= 3 Then
                            NumberofFouls = NumberofFouls - 1
                        End If
                    ElseIf SimGameStatus.Quarter >= 4 Then
                        If Statistics(SimGameStatus.Defenders, DefenderNum).Fouls >= 5 Then
                            NumberofFouls = NumberofFouls - 1
                        End If
                    End If
                End If

                If SimGameStatus.BallPosition <= 5 Then
                    NumberofFouls = NumberofFouls - 1
                ElseIf SimGameStatus.BallPosition >= 12 And SimGameStatus.BallPosition <> 14 Then
                    NumberofFouls = NumberofFouls + 2
                Else
                    NumberofFouls = NumberofFouls + 1
                End If

                ' In the final five seconds of a period the threshold is 0, so the 1 to 100 roll
                ' can never produce a foul.
                If SimGameStatus.Minutes = 0 And SimGameStatus.Seconds < 5 Then NumberofFouls = 0

                i_Check = CShort(Int(Rnd() * 100) + 1)

                ' Example: discipline 75 gives 4, a second foul in Q2 makes 3, and position 13
                ' adds 2 for 5, so rolls of 1 to 5 foul.
                If i_Check <= NumberofFouls Then
                    v1 = True
                    SimGameStatus.FoulOnPlay = True
                    Call RestartShotClock()
                    SimGameStatus.IsDeadball = True
                    SimGameStatus.IsInbounds = False
                    SimGameStatus.IsTimeout = False
                    SimGameStatus.IsNewPossession = True
                    GameAction.NewPlayStarted = True
                Else
                    v1 = False
                    SimGameStatus.FoulOnPlay = False

                End If
            Else
                v1 = False
                SimGameStatus.FoulOnPlay = False
            End If
        Else
            ' Non-pass fouls start from a random 1 to 102. Multipliers and additive terms then
            ' reshape it, and it is compared with 101 minus the ball handler's Rating_DrawFoul.
            NumberofFouls = CShort(Int(102 * Rnd()) + 1)

            ' Despite their names, these totals are per team index, team 0 and team 1, not per
            ' current role.
            Dim intDefenseFTs As Short = 0
            Dim intOffenseFTs As Short = 0
            Dim bnCheck As Short
            Dim i As Short
            Dim Player As Boolean

            ' Each of the 12 roster slots contributes its attempts once. For the five players on
            ' the floor the count comes from Statistics, and for everyone else from RosterStatLines.
            For bnCheck = 1 To 12
                Player = False

                For i = 1 To 5
                    If TeamLineups(0, bnCheck).PlayerID = CourtPlayers(0, i).PlayerID Then
                        Player = True
                        intDefenseFTs = intDefenseFTs + Statistics(0, i).FTA
                    End If
                Next

                If Player = False Then
                    intDefenseFTs = intDefenseFTs + RosterStatLines(0, bnCheck).FTA
                End If

            Next

            For bnCheck = 1 To 12
                Player = False

                For i = 1 To 5
                    If TeamLineups(1, bnCheck).PlayerID = CourtPlayers(1, i).PlayerID Then
                        Player = True
                        intOffenseFTs = intOffenseFTs + Statistics(1, i).FTA
                    End If
                Next

                If Player = False Then
                    intOffenseFTs = intOffenseFTs + RosterStatLines(1, bnCheck).FTA
                End If

            Next

            ' Once the teams have 10 or more free-throw attempts between them, this balances who
            ' draws fouls. An offense with at least twice the other team's attempts keeps 10% of
            ' its roll, and one with half or fewer gets 125%. Example: home 12 and away 5 with
            ' home on offense turns a roll of 80 into 8.
            If intDefenseFTs + intOffenseFTs >= 10 Then
                If SimGameStatus.Possession = 0 Then
                    If intDefenseFTs >= (intOffenseFTs * 2) Then
                        NumberofFouls = CShort(Int(NumberofFouls * 0.1))
                    ElseIf intOffenseFTs >= (intDefenseFTs * 2) Then
                        NumberofFouls = CShort(Int(NumberofFouls * 1.25))
                    End If
                Else
                    If intDefenseFTs >= (intOffenseFTs * 2) Then
                        NumberofFouls = CShort(Int(NumberofFouls * 1.25))
                    ElseIf intOffenseFTs >= (intDefenseFTs * 2) Then
                        NumberofFouls = CShort(Int(NumberofFouls * 0.1))
                    End If
                End If
            End If

            ' A defender is found at the ball's location. At BallPosition 0 one is used only in
            ' DefenseSet 3, as the DefendedBy defender. Without one the value is -1000 and the
            ' block below is skipped.
            If SimGameStatus.BallPosition > 0 Then
                DefenderNum = SimGameStatus.DefenseLocation(SimGameStatus.BallPosition)
                If SimGameStatus.DefenseLocation(SimGameStatus.BallPosition) = 0 Then DefenderNum = 0
            Else
                If GameAction.DefenseSet = 3 Then
                    DefenderNum = CourtPlayers(SimGameStatus.Possession, SimGameStatus.PlayerWithBall).DefendedBy
                Else
                    DefenderNum = 0
                End If
            End If

            If DefenderNum > 0 Then
                If CourtPlayers(SimGameStatus.Defenders, DefenderNum).Rating_Discipline >= 85 Then
                    NumberofFouls = CShort(Int(NumberofFouls * 0.95))
                ElseIf CourtPlayers(SimGameStatus.Defenders, DefenderNum).Rating_Discipline >= 70 And _
                    CourtPlayers(SimGameStatus.Defenders, DefenderNum).Rating_Discipline < 85 Then
                    NumberofFouls = CShort(Int(NumberofFouls * 0.975))
                ElseIf CourtPlayers(SimGameStatus.Defenders, DefenderNum).Rating_Discipline >= 60 And _
                    CourtPlayers(SimGameStatus.Defenders, DefenderNum).Rating_Discipline < 70 Then
                    NumberofFouls = CShort(Int(NumberofFouls * 1))
                ElseIf CourtPlayers(SimGameStatus.Defenders, DefenderNum).Rating_Discipline >= 45 And _
                    CourtPlayers(SimGameStatus.Defenders, DefenderNum).Rating_Discipline < 60 Then
                    NumberofFouls = CShort(Int(NumberofFouls * 1.025))
                Else
                    NumberofFouls = CShort(Int(NumberofFouls * 1.05))
                End If
            Else
                NumberofFouls = -1000
            End If

            If DefenderNum > 0 Then
                If GameAction.DefensePressure = 5 Then
                    NumberofFouls = NumberofFouls + 3
                ElseIf GameAction.DefensePressure = 4 Then
                    NumberofFouls = NumberofFouls + 1
                ElseIf GameAction.DefensePressure <= 2 Then
                    NumberofFouls = NumberofFouls - 3
                End If

                ' Set 2 takes 20 points off at positions up to 12, and the position multipliers
                ' run from 0.3 near position 5 or below to 1.08 at 12 and beyond (except 14).
                If GameAction.DefenseSet = 2 And SimGameStatus.BallPosition <= 12 Then NumberofFouls = NumberofFouls - 20

                If SimGameStatus.BallPosition <= 5 Then
                    NumberofFouls = CShort(Int(NumberofFouls * 0.3))
                ElseIf SimGameStatus.BallPosition >= 12 And SimGameStatus.BallPosition <> 14 Then
                    NumberofFouls = CShort(Int(NumberofFouls * 1.08))
                Else
                    NumberofFouls = CShort(Int(NumberofFouls * 1.03))
                End If

                ' Adds about one point per 10 missing energy. Example: energy 73 gives 27*5 = 135,
                ' and CShort(135/50) = CShort(2.7) = 3.
                i_Check = CShort(Int(100 - CourtPlayers(SimGameStatus.Defenders, DefenderNum).Rating_CurrentEnergy) * 5)
                i_Check = CShort(i_Check / 50)
                NumberofFouls = NumberofFouls + i_Check

                ' A FoulRate of 20 adds Int(n + 3.5). Int floors toward negative infinity, so
                ' negative totals move further down.
                NumberofFouls = CShort(Int(NumberofFouls + ((Referees.FoulRate - 10) * 0.35)))

                ' The offense gains its favor margin over the other side, capped at +5 with no
                ' lower cap, so a negative margin subtracts in full.
                If SimGameStatus.Possession = 0 Then
                    If Referees.HomeFavor - Referees.VisitorFavor > 5 Then
                        NumberofFouls = NumberofFouls + 5
                    Else
                        NumberofFouls = NumberofFouls + Referees.HomeFavor - (Referees.VisitorFavor)
                    End If
                Else
                    If Referees.VisitorFavor - Referees.HomeFavor > 5 Then
                        NumberofFouls = NumberofFouls + 5
                    Else
                        NumberofFouls = NumberofFouls + Referees.VisitorFavor - Referees.HomeFavor
                    End If
                End If

                ' IntFoul = 1 sets 100 here as well, but the multipliers that follow still apply,
                ' so 100 can still rise or fall.
                If PlayBook(SimGameStatus.Defenders).IntFoul = 1 Then NumberofFouls = 100

                If Statistics(SimGameStatus.Defenders, DefenderNum).Fouls >= 5 Then
                    NumberofFouls = CShort(Int(NumberofFouls * 0.9))
                End If

                If CourtPlayers(SimGameStatus.Defenders, DefenderNum).Rating_Scoring >= 85 Then
                    NumberofFouls = CShort(Int(NumberofFouls * 0.9))
                End If

                If CourtPlayers(SimGameStatus.Possession, SimGameStatus.PlayerWithBall).Rating_Scoring >= 95 Then
                    NumberofFouls = CShort(Int(NumberofFouls * 1.25))
                ElseIf CourtPlayers(SimGameStatus.Possession, SimGameStatus.PlayerWithBall).Rating_Scoring >= 90 Then
                    NumberofFouls = CShort(Int(NumberofFouls * 1.2))
                ElseIf CourtPlayers(SimGameStatus.Possession, SimGameStatus.PlayerWithBall).Rating_Scoring >= 85 Then
                    NumberofFouls = CShort(Int(NumberofFouls * 1.15))
                ElseIf CourtPlayers(SimGameStatus.Possession, SimGameStatus.PlayerWithBall).Rating_Scoring >= 80 Then
                    NumberofFouls = CShort(Int(NumberofFouls * 1.1))
                ElseIf CourtPlayers(SimGameStatus.Possession, SimGameStatus.PlayerWithBall).Rating_Scoring < 50 Then
                    NumberofFouls = CShort(Int(NumberofFouls * 0.85))
                End If

                If SimGameStatus.Minutes = 0 And SimGameStatus.Seconds < 5 Then NumberofFouls = 0

                ' Example: Rating_DrawFoul 70 needs a total of at least 31. On a foul the fouled
                ' ball handler may be hurt, and CheckForInjury's result zeroes energy and
                ' endurance when it is True.
                If NumberofFouls >= (101 - CourtPlayers(SimGameStatus.Possession, SimGameStatus.PlayerWithBall).Rating_DrawFoul) Then
                    v1 = True
                    CourtPlayers(SimGameStatus.Possession, SimGameStatus.PlayerWithBall).IsOutOfGame = CheckForInjury()
                    If CourtPlayers(SimGameStatus.Possession, SimGameStatus.PlayerWithBall).IsOutOfGame Then
                        CourtPlayers(SimGameStatus.Possession, SimGameStatus.PlayerWithBall).Rating_CurrentEnergy = 0
                        CourtPlayers(SimGameStatus.Possession, SimGameStatus.PlayerWithBall).Rating_Endurance = 0
                    End If
                    SimGameStatus.FoulOnPlay = True
                    Call RestartShotClock()
                    SimGameStatus.IsDeadball = True
                    SimGameStatus.IsInbounds = False
                    SimGameStatus.IsTimeout = False
                    SimGameStatus.IsNewPossession = True
                    GameAction.NewPlayStarted = True
                Else
                    v1 = False
                    SimGameStatus.FoulOnPlay = False

                End If
            Else
                v1 = False
                SimGameStatus.FoulOnPlay = False
            End If
        End If

        ' Charges the foul to DefenderNum. In GameType 5 personal fouls stop at 5. Team fouls are
        ' clamped at 5, and reaching 5 sets the other side's bonus flag and records the fouled
        ' player and team in ShootingPlayer and ShootingTeam.
        If v1 = True Then
            If GameType = 5 Then
                If Statistics(SimGameStatus.Defenders, DefenderNum).Fouls < 5 Then
                    Statistics(SimGameStatus.Defenders, DefenderNum).Fouls = Statistics(SimGameStatus.Defenders, DefenderNum).Fouls + 1
                End If
            Else
                Statistics(SimGameStatus.Defenders, DefenderNum).Fouls = Statistics(SimGameStatus.Defenders, DefenderNum).Fouls + 1
            End If
            If SimGameStatus.Defenders = 0 Then
                SimGameStatus.TeamFoulsHome = SimGameStatus.TeamFoulsHome + 1
                If SimGameStatus.TeamFoulsHome > 5 Then SimGameStatus.TeamFoulsHome = 5
                If SimGameStatus.TeamFoulsHome >= 5 Then
                    SimGameStatus.BonusAway = True
                    ShootingPlayer = SimGameStatus.PlayerWithBall
                    ShootingTeam = SimGameStatus.Possession
                End If
            Else
                SimGameStatus.TeamFoulsAway = SimGameStatus.TeamFoulsAway + 1
                If SimGameStatus.TeamFoulsAway > 5 Then SimGameStatus.TeamFoulsAway = 5
                If SimGameStatus.TeamFoulsAway >= 5 Then
                    SimGameStatus.BonusHome = True
                    ShootingPlayer = SimGameStatus.PlayerWithBall
                    ShootingTeam = SimGameStatus.Possession
                End If
            End If
            ActiveDefender = DefenderNum

            Call WaitAFew("Foul")
        End If

        ' The return value always equals FoulOnPlay as left by the branch above.
        CheckForFoul = v1

    End Function

End Class
