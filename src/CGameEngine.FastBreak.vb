' Simulates the shot at the end of a fast break and the bookkeeping that ends a possession.
' FastBreakShot runs first: it picks the defender into m_FastBreakDefender, may pass the ball to a
' new holder and record the passer as PotentialAssistBy, then repacks the court-location arrays
' around slot 16 and starts MoveTimer. FastBreakResult then uses m_FastBreakDefender and
' PotentialAssistBy to roll one outcome: offensive foul, shooting foul, make, miss or block. It
' updates box scores, scores and plus/minus, then sets PlayFlag and strMoveType for the next step.
' HandleTurnOver, StatusEndPlay, TakeTimeOff and ResetShotClock share the GameStatus clock and
' possession fields. StatusEndPlay swaps Possession and Defenders, so any stat written with those
' indices must come before it.
Partial Public Class CGameEngine

    ''' <summary>
    ''' Alias for m_BallDefender. It holds the defending court slot credited with a block here, and
    ''' HandleTurnOver reads it to credit forced turnovers and charges.
    ''' </summary>
    Private Property intBlockedBy As Short
        Get
            Return m_BallDefender
        End Get
        Set(ByVal value As Short)
            m_BallDefender = value
        End Set
    End Property
    ''' <summary>
    ''' Court slot (1 to 5) of the defender contesting the fast break. FastBreakShot sets it and
    ''' FastBreakResult reads it, so FastBreakShot must run first for the current play.
    ''' </summary>
    Private m_FastBreakDefender As Int16
    ''' <summary>
    ''' Wraps m_MoveType; each path below sets it just before enabling frmGameScreen.MoveTimer.
    ''' </summary>
    Private Property strMoveType As String
        Get
            Return m_MoveType
        End Get
        Set(ByVal value As String)
            m_MoveType = value
        End Set
    End Property
    ''' <summary>
    ''' Read-only aliases for the engine's arrays. GamePlayers and GameBoxScore are indexed (team,
    ''' court slot 1 to 5); TeamRoster and RosterBoxScore are indexed (team, roster slot 1 to 12).
    ''' Team 0 is home and 1 away, as the score updates show. An array is returned by reference, so
    ''' element writes through these reach the underlying arrays.
    ''' </summary>
    Private ReadOnly Property GamePlayers As g_UPlayerBox(,)
        Get
            Return m_OnCourt
        End Get
    End Property
    Private ReadOnly Property GameBoxScore As g_UPlayerGameLog(,)
        Get
            Return m_OnCourtStats
        End Get
    End Property
    Private ReadOnly Property gsmTeamList As g_UTeamGameInfo()
        Get
            Return m_Teams
        End Get
    End Property
    Private ReadOnly Property TeamRoster As g_UPlayerBox(,)
        Get
            Return m_Roster
        End Get
    End Property
    Private ReadOnly Property RosterBoxScore As g_UPlayerGameLog(,)
        Get
            Return m_RosterStats
        End Get
    End Property
    ''' <summary>
    ''' The play-command record. PlayFlag, set at the end of each path here, selects what follows.
    ''' </summary>
    Private ReadOnly Property CoachDecision As g_UGame
        Get
            Return m_Play
        End Get
    End Property

    '**************************************************************************
    'NAME: FastBreakResult()
    '
    'Modification History
    '2005.11.26: Converted to VB.NET, all options declarations added.
    '
    '**************************************************************************
    Private Sub FastBreakResult()

        ' Resolves the shot set up by FastBreakShot. The clock runs first, then an offensive-foul
        ' check. Without a charge it rolls a shooting foul, and failing that an open shot with a
        ' possible block. The outcome then feeds the assist credit, play-by-play, plus/minus and
        ' finally PlayFlag and strMoveType. intTimeOnFloor stays 0 unless a basket was made, which
        ' gates the plus/minus update.
        Dim blnFound As Boolean
        Dim intBlockChance As Int16
        Dim intBlockRoll As Int16
        Dim intRoll As Int16
        Dim intPlayer As Int16
        Dim intTimeOnFloor As Int16
        Dim intSecs As Int16
        Dim intRosterCounter As Int16
        Dim intFoulRoll As Int16
        Dim strPlayText As String

        'Take Time Off
        intSecs = GetTimeOffClock(3, 5)
        ' TakeTimeOff takes intSecs ByRef and may shrink it to the time left in the quarter; the
        ' value is not used again here.
        Call TakeTimeOff(intSecs)

        'Check for an offensive foul
        intFoulRoll = CShort(Int(Rnd() * 10) + 1)
        ' The roll is 1 to 10, so 5 or more is 6 chances in 10; any defender slot above 1 also
        ' forces the CheckForOffFoul call.
        If intFoulRoll >= 5 Or m_FastBreakDefender > 1 Then
            GameStatus.FoulOnPlay = CheckForOffFoul()
        Else
            GameStatus.FoulOnPlay = False
        End If

        intTimeOnFloor = 0

        ' An offensive foul ends the possession. HandleTurnOver charges the turnover while
        ' Possession still names the offense, then StatusEndPlay swaps sides, so these two calls
        ' cannot be reordered.
        If GameStatus.FoulOnPlay = True Then
            Call HandleTurnOver()
            Call StatusEndPlay()
            Call CheckForSubs()
            CoachDecision.PlayFlag = "ContinuePossession"
        Else
            ' A 1 to 100 roll at or under the shooter's Rating_DrawFoul draws a shooting foul; a
            ' rating of 12 gives 12%. The defender must have fewer than 5 fouls on the roster line
            ' found by GetRosterSlot, while the new foul below is added to the court-slot line.
            intRoll = CShort(Int(100 * Rnd()) + 1)
            If intRoll <= GamePlayers(GameStatus.Possession, GameStatus.PlayerWithBall).Rating_DrawFoul And RosterBoxScore(GameStatus.Defenders, GetRosterSlot(GameStatus.Defenders, m_FastBreakDefender)).Fouls < 5 Then
                'Defensive foul on the shot
                GameStatus.FoulOnPlay = True
                ' A foul stops play, so the shot clock resets and the flags for a fresh possession
                ' are set.
                Call ResetShotClock()
                GameStatus.IsDeadball = True
                GameStatus.IsInbounds = False
                GameStatus.IsTimeout = False
                GameStatus.IsNewPossession = True
                CoachDecision.NewPlayStarted = True
                GameBoxScore(GameStatus.Defenders, m_FastBreakDefender).Fouls = GameBoxScore(GameStatus.Defenders, m_FastBreakDefender).Fouls + 1
                ' Defenders 0 is the home team, so its foul goes to TeamFoulsHome and the away
                ' side gets the bonus.
                If GameStatus.Defenders = 0 Then
                    GameStatus.TeamFoulsHome = GameStatus.TeamFoulsHome + 1
                    ' Team fouls are capped at 5: a sixth foul takes the count to 6 and straight
                    ' back to 5, so the bonus test stays true from the fifth foul on.
                    If GameStatus.TeamFoulsHome > 5 Then
                        GameStatus.TeamFoulsHome = 5
                    End If
                    If GameStatus.TeamFoulsHome >= 5 Then
                        GameStatus.BonusAway = True
                        ShootingPlayer = GameStatus.PlayerWithBall
                        ShootingTeam = GameStatus.Possession
                    End If
                Else
                    GameStatus.TeamFoulsAway = GameStatus.TeamFoulsAway + 1
                    If GameStatus.TeamFoulsAway > 5 Then
                        GameStatus.TeamFoulsAway = 5
                    End If
                    If GameStatus.TeamFoulsAway >= 5 Then
                        GameStatus.BonusHome = True
                        ShootingPlayer = GameStatus.PlayerWithBall
                        ShootingTeam = GameStatus.Possession
                    End If
                End If

                ' And-one roll: 1 to 25 of 100 means the fouled shot still goes in, a 25% chance.
                intRoll = CShort(Int(100 * Rnd()) + 1)
                If intRoll <= 25 Then
                    GameStatus.BasketScored = True
                    ' A make counts as FGA, FGM, FGIA and FGIM for the shooter; points, team
                    ' score, FastBreakPoints and Increment_Score all get the same 2.
                    GameBoxScore(GameStatus.Possession, GameStatus.PlayerWithBall).FGA = GameBoxScore(GameStatus.Possession, GameStatus.PlayerWithBall).FGA + 1
                    GameBoxScore(GameStatus.Possession, GameStatus.PlayerWithBall).FGM = GameBoxScore(GameStatus.Possession, GameStatus.PlayerWithBall).FGM + 1
                    GameBoxScore(GameStatus.Possession, GameStatus.PlayerWithBall).FGIA = GameBoxScore(GameStatus.Possession, GameStatus.PlayerWithBall).FGIA + 1
                    GameBoxScore(GameStatus.Possession, GameStatus.PlayerWithBall).FGIM = GameBoxScore(GameStatus.Possession, GameStatus.PlayerWithBall).FGIM + 1
                    GameBoxScore(GameStatus.Possession, GameStatus.PlayerWithBall).Points = GameBoxScore(GameStatus.Possession, GameStatus.PlayerWithBall).Points + 2
                    If GameStatus.Possession = 0 Then
                        GameStatus.ScoreHome = GameStatus.ScoreHome + 2
                    Else
                        GameStatus.ScoreAway = GameStatus.ScoreAway + 2
                    End If
                    gsmTeamList(GameStatus.Possession).FastBreakPoints = gsmTeamList(GameStatus.Possession).FastBreakPoints + 2
                    Call Increment_Score(2)
                    strPlayText = "FBMake"
                    ' A nonzero value turns on the plus/minus update further down; only made
                    ' baskets set it.
                    intTimeOnFloor = 2
                    'Creates Popup
                    frmGameScreen.labPopUp1.Text = GamePlayers(GameStatus.Possession, GameStatus.PlayerWithBall).PlayerName & " (" & gsmTeamList(GameStatus.Possession).TeamAbbrev & ") - " & GameBoxScore(GameStatus.Possession, GameStatus.PlayerWithBall).Points & " PTS - " & GameBoxScore(GameStatus.Possession, GameStatus.PlayerWithBall).FGM & "/" & GameBoxScore(GameStatus.Possession, GameStatus.PlayerWithBall).FGA & " FG"
                    SetLogos(League.GetLogoPath() & gsmTeamList(GameStatus.Possession).LogoPath, frmGameScreen.imgPopupLogo)
                    frmGameScreen.PopupTimer.Enabled = True
                Else
                    ' A missed fouled shot only adds attempts; IsInbounds is False here, unlike
                    ' the unfouled miss below.
                    GameBoxScore(GameStatus.Possession, GameStatus.PlayerWithBall).FGA = GameBoxScore(GameStatus.Possession, GameStatus.PlayerWithBall).FGA + 1
                    GameBoxScore(GameStatus.Possession, GameStatus.PlayerWithBall).FGIA = GameBoxScore(GameStatus.Possession, GameStatus.PlayerWithBall).FGIA + 1
                    GameStatus.BasketScored = False
                    GameStatus.IsInbounds = False
                    strPlayText = "FBMiss"
                End If
            Else
                GameStatus.FoulOnPlay = False
                intRoll = CShort(Int(100 * Rnd()) + 1)

                'Check for a block
                intBlockChance = Int((GamePlayers(GameStatus.Defenders, m_FastBreakDefender).Rating_Block - 25) * 0.1)
                intBlockRoll = CShort(Int(Rnd() * 100) + 1)
                If intBlockRoll <= intBlockChance Then
                    ' 500 is past every make and miss threshold, so a block overrides the shot
                    ' roll and lands in the final Else branch.
                    intRoll = 500
                End If

                ' Unblocked shot: 1 to 95 makes (95%), 96 to 100 misses.
                If intRoll <= 95 Then
                    GameStatus.BasketScored = True
                    GameStatus.IsInbounds = False
                    GameBoxScore(GameStatus.Possession, GameStatus.PlayerWithBall).FGA = GameBoxScore(GameStatus.Possession, GameStatus.PlayerWithBall).FGA + 1
                    GameBoxScore(GameStatus.Possession, GameStatus.PlayerWithBall).FGM = GameBoxScore(GameStatus.Possession, GameStatus.PlayerWithBall).FGM + 1
                    GameBoxScore(GameStatus.Possession, GameStatus.PlayerWithBall).FGIA = GameBoxScore(GameStatus.Possession, GameStatus.PlayerWithBall).FGIA + 1
                    GameBoxScore(GameStatus.Possession, GameStatus.PlayerWithBall).FGIM = GameBoxScore(GameStatus.Possession, GameStatus.PlayerWithBall).FGIM + 1
                    GameBoxScore(GameStatus.Possession, GameStatus.PlayerWithBall).Points = GameBoxScore(GameStatus.Possession, GameStatus.PlayerWithBall).Points + 2
                    If GameStatus.Possession = 0 Then
                        GameStatus.ScoreHome = GameStatus.ScoreHome + 2
                    Else
                        GameStatus.ScoreAway = GameStatus.ScoreAway + 2
                    End If
                    gsmTeamList(GameStatus.Possession).FastBreakPoints = gsmTeamList(GameStatus.Possession).FastBreakPoints + 2
                    Call Increment_Score(2)
                    strPlayText = "FBMake"
                    intTimeOnFloor = 2
                    'Creates Popup
                    frmGameScreen.labPopUp1.Text = GamePlayers(GameStatus.Possession, GameStatus.PlayerWithBall).PlayerName & " (" & gsmTeamList(GameStatus.Possession).TeamAbbrev & ") - " & GameBoxScore(GameStatus.Possession, GameStatus.PlayerWithBall).Points & " PTS - " & GameBoxScore(GameStatus.Possession, GameStatus.PlayerWithBall).FGM & "/" & GameBoxScore(GameStatus.Possession, GameStatus.PlayerWithBall).FGA & " FG"
                    SetLogos(League.GetLogoPath() & gsmTeamList(GameStatus.Possession).LogoPath, frmGameScreen.imgPopupLogo)
                    frmGameScreen.PopupTimer.Enabled = True
                ElseIf intRoll <= 100 Then
                    GameBoxScore(GameStatus.Possession, GameStatus.PlayerWithBall).FGA = GameBoxScore(GameStatus.Possession, GameStatus.PlayerWithBall).FGA + 1
                    GameBoxScore(GameStatus.Possession, GameStatus.PlayerWithBall).FGIA = GameBoxScore(GameStatus.Possession, GameStatus.PlayerWithBall).FGIA + 1
                    GameStatus.BasketScored = False
                    ' A plain miss leaves the ball live, IsInbounds True, for the rebound.
                    GameStatus.IsInbounds = True
                    strPlayText = "FBMiss"
                Else
                    GameBoxScore(GameStatus.Possession, GameStatus.PlayerWithBall).FGA = GameBoxScore(GameStatus.Possession, GameStatus.PlayerWithBall).FGA + 1
                    GameBoxScore(GameStatus.Possession, GameStatus.PlayerWithBall).FGIA = GameBoxScore(GameStatus.Possession, GameStatus.PlayerWithBall).FGIA + 1
                    ' The block goes to the fast break defender, who is also stored in
                    ' intBlockedBy, which HandleTurnOver reads.
                    GameBoxScore(GameStatus.Defenders, m_FastBreakDefender).Blocks = GameBoxScore(GameStatus.Defenders, m_FastBreakDefender).Blocks + 1
                    GameStatus.BasketScored = False
                    GameStatus.IsInbounds = True
                    intBlockedBy = m_FastBreakDefender
                    strPlayText = "Blocked"
                    'Creates Popup
                    frmGameScreen.labPopUp1.Text = GamePlayers(GameStatus.Defenders, m_FastBreakDefender).PlayerName & " (" & gsmTeamList(GameStatus.Defenders).TeamAbbrev & ") - " & GameBoxScore(GameStatus.Defenders, m_FastBreakDefender).Blocks & " BLKS"
                    SetLogos(League.GetLogoPath() & gsmTeamList(GameStatus.Defenders).LogoPath, frmGameScreen.imgPopupLogo)
                    frmGameScreen.PopupTimer.Enabled = True
                End If
            End If

            'Credit assist
            If GameStatus.PotentialAssistBy > 0 Then
                If GameStatus.BasketScored = True Then
                    GameBoxScore(GameStatus.Possession, GameStatus.PotentialAssistBy).Assists = GameBoxScore(GameStatus.Possession, GameStatus.PotentialAssistBy).Assists + 1
                End If
                If strPlayText = "FBMiss" Then
                    strPlayText = "FBMisswPass"
                ElseIf strPlayText = "FBMake" Then
                    strPlayText = "FBMakewPass"
                End If
            End If

            ' The play-by-play gets the final text, after any wPass suffix.
            Call WritePlayByPlay(strPlayText)

            'Adjust plus/minus for players on and off the floor
            If intTimeOnFloor > 0 Then
                For intPlayer = 1 To 5
                    GameBoxScore(GameStatus.Possession, intPlayer).OnFloor = GameBoxScore(GameStatus.Possession, intPlayer).OnFloor + intTimeOnFloor
                    GameBoxScore(GameStatus.Defenders, intPlayer).OnFloor = GameBoxScore(GameStatus.Defenders, intPlayer).OnFloor - intTimeOnFloor
                Next intPlayer
                ' Bench players are roster slots 1 to 12 whose PlayerID matches none of the five
                ' on court. They get the same +2 or -2 in OffFloor, stored by roster slot in
                ' RosterBoxScore rather than by court slot.
                For intPlayer = 1 To 12
                    blnFound = False
                    For intRosterCounter = 1 To 5
                        If TeamRoster(GameStatus.Possession, intPlayer).PlayerID = GamePlayers(GameStatus.Possession, intRosterCounter).PlayerID Then
                            blnFound = True
                        End If
                    Next intRosterCounter
                    If blnFound = False Then
                        RosterBoxScore(GameStatus.Possession, intPlayer).OffFloor = RosterBoxScore(GameStatus.Possession, intPlayer).OffFloor + intTimeOnFloor
                    End If
                    blnFound = False
                    For intRosterCounter = 1 To 5
                        If TeamRoster(GameStatus.Defenders, intPlayer).PlayerID = GamePlayers(GameStatus.Defenders, intRosterCounter).PlayerID Then
                            blnFound = True
                        End If
                    Next intRosterCounter
                    If blnFound = False Then
                        RosterBoxScore(GameStatus.Defenders, intPlayer).OffFloor = RosterBoxScore(GameStatus.Defenders, intPlayer).OffFloor - intTimeOnFloor
                    End If
                Next intPlayer
            End If

            'Set next play
            If Not GameStatus.BasketScored And Not GameStatus.FoulOnPlay Then
                CoachDecision.PlayFlag = "ReboundBall"
                strMoveType = "ShotMiss"
                frmGameScreen.MoveTimer.Enabled = True
            ElseIf GameStatus.FoulOnPlay = True Then
                ' ShootingPlayer and ShootingTeam are set for every foul here, not only in the
                ' bonus case above, before CheckForSubs runs.
                ShootingPlayer = GameStatus.PlayerWithBall
                ShootingTeam = GameStatus.Possession
                Call CheckForSubs()
                ' BasketScored here means an and-one, worth one free throw; a missed fouled shot
                ' gets two.
                If GameStatus.BasketScored = True Then
                    CoachDecision.IsShootingFoul = True
                    CoachDecision.FoulShotsLeft = 1
                    CoachDecision.PlayFlag = "ShootFreeThrow"
                    strMoveType = "ShotMake2"
                    frmGameScreen.MoveTimer.Enabled = True
                Else
                    CoachDecision.IsShootingFoul = True
                    CoachDecision.FoulShotsLeft = 2
                    CoachDecision.PlayFlag = "ShootFreeThrow"
                    strMoveType = "ShotMiss"
                    frmGameScreen.MoveTimer.Enabled = True
                End If
            Else
                CoachDecision.PlayResult = "2 Points"
                Call StatusEndPlay()
                CoachDecision.PlayFlag = "ContinuePossession"
                strMoveType = "ShotMake"
                frmGameScreen.MoveTimer.Enabled = True
            End If
        End If

    End Sub

    '**************************************************************************
    'NAME: FastBreakShot()
    '
    'Modification History
    '2005.11.26: Converted to VB.NET, all options declarations added.
    '
    '**************************************************************************
    Private Sub FastBreakShot()

        ' Sets up the shot at the rim: finds the defender, may pass the ball once, then rebuilds
        ' the location arrays. The ball holder and defender end up at slot 16 and the others at
        ' slots 15, 6, 11 and 1. FastBreakResult reads the m_FastBreakDefender and
        ' PotentialAssistBy values set here.
        Dim intRoll As Int16
        Dim TotalBallPositions As Int16
        Dim intSwitch As Boolean
        Dim intNewPlayerWithBall As Int16
        Dim IntArray(4) As Int16
        Dim IntArray2(4) As Int16
        Dim boolArray(5) As Boolean
        Dim intEmptyArrayCounter As Int16
        Dim IntArraySize As Int16

        'Clear Potential Assist By ID (Only valid on made shots)
        GameStatus.PotentialAssistBy = 0

        'Find the defender on the play
        m_FastBreakDefender = 0
        ' The defender is the first nonzero value in OffenseLocation slots 1 to 16, read before
        ' those arrays are cleared below; if all are 0 it falls back to slot 1.
        TotalBallPositions = 1
        Do
            If GameStatus.OffenseLocation(TotalBallPositions) > 0 Then
                If m_FastBreakDefender = 0 Then
                    m_FastBreakDefender = GameStatus.OffenseLocation(TotalBallPositions)
                End If
            End If
            TotalBallPositions = TotalBallPositions + 1
        Loop While (TotalBallPositions <= 16)
        If m_FastBreakDefender = 0 Then m_FastBreakDefender = 1

        'Set Status Variables to Rim Position
        GameStatus.BallPosition = 16

        'Set PlayFlag
        CoachDecision.PlayFlag = "FastBreakShot"

        'roll die to determine if pass occured
        intRoll = CShort(Int(100 * Rnd()) + 1)

        'if pass occured, adjust players with ball
        If intRoll < 85 Then
            'passing occured
            intSwitch = False
            ' A roll of 1 to 84 out of 100 is a pass, an 84% chance. The loop redraws 1 to 5 until
            ' a slot other than the current holder comes up.
            Do While intSwitch = False
                'get a random number (on Basketball Engine) from 1 to 5 representing a player
                intNewPlayerWithBall = CShort(Int(5 * Rnd()) + 1)
                If intNewPlayerWithBall <> GameStatus.PlayerWithBall Then
                    intSwitch = True
                End If
            Loop
            'set potential assist player and current player with ball
            GameStatus.PotentialAssistBy = GameStatus.PlayerWithBall
            GameStatus.PlayerWithBall = intNewPlayerWithBall
            GameBoxScore(GameStatus.Possession, GameStatus.PlayerWithBall).Touches = GameBoxScore(GameStatus.Possession, GameStatus.PlayerWithBall).Touches + 1
        End If

        ' Only indices 1 to 4 are used; index 0 is left alone.
        For TotalBallPositions = 1 To 4
            IntArray(TotalBallPositions) = 0
            IntArray2(TotalBallPositions) = 0
        Next TotalBallPositions

        ' One pass per team index. When the index equals Defenders, distinct OffenseLocation
        ' entries other than the fast break defender fill IntArray2. On the other pass, distinct
        ' DefenseLocation entries other than the ball holder fill IntArray. boolArray drops
        ' repeats, slot 16 is not scanned, and with court slots 1 to 5 less one excluded player at
        ' most four are collected.
        For TotalBallPositions = 0 To 1
            For intEmptyArrayCounter = 1 To 5
                boolArray(intEmptyArrayCounter) = False
            Next intEmptyArrayCounter

            IntArraySize = 0

            For intEmptyArrayCounter = 1 To 15
                If GameStatus.Defenders = TotalBallPositions Then
                    If GameStatus.OffenseLocation(intEmptyArrayCounter) > 0 And GameStatus.OffenseLocation(intEmptyArrayCounter) <> m_FastBreakDefender Then
                        If boolArray(GameStatus.OffenseLocation(intEmptyArrayCounter)) = False Then
                            boolArray(GameStatus.OffenseLocation(intEmptyArrayCounter)) = True
                            IntArraySize = IntArraySize + 1
                            IntArray2(IntArraySize) = GameStatus.OffenseLocation(intEmptyArrayCounter)
                        End If
                    End If
                Else
                    If GameStatus.DefenseLocation(intEmptyArrayCounter) > 0 And GameStatus.DefenseLocation(intEmptyArrayCounter) <> GameStatus.PlayerWithBall Then
                        If boolArray(GameStatus.DefenseLocation(intEmptyArrayCounter)) = False Then
                            boolArray(GameStatus.DefenseLocation(intEmptyArrayCounter)) = True
                            IntArraySize = IntArraySize + 1
                            IntArray(IntArraySize) = GameStatus.DefenseLocation(intEmptyArrayCounter)
                        End If
                    End If
                End If
            Next intEmptyArrayCounter
        Next TotalBallPositions

        'Clear out FB Locations
        For TotalBallPositions = 1 To 16
            ' All three location arrays are wiped so only the slots written below are nonzero;
            ' DefenseLocation2 is left all zero.
            GameStatus.OffenseLocation(TotalBallPositions) = 0
            GameStatus.DefenseLocation(TotalBallPositions) = 0
            GameStatus.DefenseLocation2(TotalBallPositions) = 0
        Next TotalBallPositions

        ' IntArray's players go into OffenseLocation and IntArray2's into DefenseLocation, at
        ' slots 15, 6, 11 and 1 in that order. Entries never filled stay 0, so with fewer players
        ' the later slots are simply empty.
        GameStatus.OffenseLocation(16) = GameStatus.PlayerWithBall
        GameStatus.DefenseLocation(16) = m_FastBreakDefender
        GameStatus.OffenseLocation(15) = IntArray(1)
        GameStatus.OffenseLocation(6) = IntArray(2)
        GameStatus.OffenseLocation(11) = IntArray(3)
        GameStatus.OffenseLocation(1) = IntArray(4)
        GameStatus.DefenseLocation(15) = IntArray2(1)
        GameStatus.DefenseLocation(6) = IntArray2(2)
        GameStatus.DefenseLocation(11) = IntArray2(3)
        GameStatus.DefenseLocation(1) = IntArray2(4)
        ' HCFB when no pass happened (roll 85 to 100), HC after a pass.
        If intRoll >= 85 Then
            strMoveType = "HCFB"
        Else
            strMoveType = "HC"
        End If
        frmGameScreen.MoveTimer.Enabled = True

    End Sub

    '**************************************************************************
    'NAME: HandleTurnOver()
    '
    'Modification History
    '2005.11.26: Converted to VB.NET, all options declarations added.
    '
    '**************************************************************************
    Private Sub HandleTurnOver()

        'If Charge, adjust stats and outcome
        If GameStatus.FoulOnPlay = True Then
            ' Records turnover stats without changing possession; FastBreakResult follows it with
            ' StatusEndPlay. On a charge (FoulOnPlay), the ball holder gets the turnover and the
            ' intBlockedBy defender gets TOForced and Charges, so intBlockedBy must already name
            ' that defender.
            GameBoxScore(GameStatus.Possession, GameStatus.PlayerWithBall).Turnovers = GameBoxScore(GameStatus.Possession, GameStatus.PlayerWithBall).Turnovers + 1
            GameBoxScore(GameStatus.Defenders, intBlockedBy).TOForced = GameBoxScore(GameStatus.Defenders, intBlockedBy).TOForced + 1
            GameBoxScore(GameStatus.Defenders, intBlockedBy).Charges = GameBoxScore(GameStatus.Defenders, intBlockedBy).Charges + 1
            GameStatus.IsNewPossession = True
        Else
            'If TurnOver Adjust Stats and Outcome
            If CoachDecision.PlayerDecision = "Pass" Then
                ' On a pass, the turnover goes to PotentialAssistBy, the passer. The intBlockedBy
                ' defender gets TOForced and a touch, and the popup names the passer.
                GameBoxScore(GameStatus.Possession, GameStatus.PotentialAssistBy).Turnovers = GameBoxScore(GameStatus.Possession, GameStatus.PotentialAssistBy).Turnovers + 1
                GameBoxScore(GameStatus.Defenders, intBlockedBy).TOForced = GameBoxScore(GameStatus.Defenders, intBlockedBy).TOForced + 1
                GameBoxScore(GameStatus.Defenders, intBlockedBy).Touches = GameBoxScore(GameStatus.Defenders, intBlockedBy).Touches + 1
                'Creates Popup
                frmGameScreen.labPopUp1.Text = GamePlayers(GameStatus.Possession, GameStatus.PotentialAssistBy).PlayerName & " (" & gsmTeamList(GameStatus.Possession).TeamAbbrev & ") - " & GameBoxScore(GameStatus.Possession, GameStatus.PotentialAssistBy).Turnovers & " TOs"
                SetLogos(League.GetLogoPath() & gsmTeamList(GameStatus.Possession).LogoPath, frmGameScreen.imgPopupLogo)
                frmGameScreen.PopupTimer.Enabled = True

            Else
                ' Any other decision charges the ball holder instead.
                GameBoxScore(GameStatus.Possession, GameStatus.PlayerWithBall).Turnovers = GameBoxScore(GameStatus.Possession, GameStatus.PlayerWithBall).Turnovers + 1
                GameBoxScore(GameStatus.Defenders, intBlockedBy).TOForced = GameBoxScore(GameStatus.Defenders, intBlockedBy).TOForced + 1
                GameBoxScore(GameStatus.Defenders, intBlockedBy).Touches = GameBoxScore(GameStatus.Defenders, intBlockedBy).Touches + 1
                'Creates Popup
                frmGameScreen.labPopUp1.Text = GamePlayers(GameStatus.Possession, GameStatus.PlayerWithBall).PlayerName & " (" & gsmTeamList(GameStatus.Possession).TeamAbbrev & ") - " & GameBoxScore(GameStatus.Possession, GameStatus.PlayerWithBall).Turnovers & " TOs"
                SetLogos(League.GetLogoPath() & gsmTeamList(GameStatus.Possession).LogoPath, frmGameScreen.imgPopupLogo)
                frmGameScreen.PopupTimer.Enabled = True

            End If
            GameStatus.IsNewPossession = True
        End If
    End Sub

    '**************************************************************************
    'NAME: StatusEndPlay()
    '
    'Modification History
    '2005.11.26: Converted to VB.NET, all options declarations added.
    '
    '**************************************************************************
    Private Sub StatusEndPlay()

        ' Ends a possession. The scoreboard updates before anything resets or swaps. Then play
        ' state, shot clock and possession change, and the command record and foul and timeout
        ' state are cleared for the new offense. PlayFlag is not touched, so callers set it
        ' afterwards.
        Call UpdateScoreboard()

        'Status - End of Play
        'Reset play status variables
        GameStatus.BallPosition = 0
        GameStatus.PotentialAssistBy = 0

        'Reset Shot Clock
        Call ResetShotClock()

        'Change Possession
        Dim swpPossession As Int16
        ' After the swap, Possession names the team that was defending, so stats for the finished
        ' play must be written before this call.
        swpPossession = GameStatus.Possession
        GameStatus.Possession = GameStatus.Defenders
        GameStatus.Defenders = swpPossession

        'Reset Shot Clock
        GameStatus.IsNewPossession = True
        ' TimeOffClock restarts for the new possession; TakeTimeOff adds to it.
        GameStatus.TimeOffClock = 0

        'If made basket - end of possession
        If GameStatus.BasketScored = True Then
            'got a basket
            GameStatus.IsInbounds = False
        End If

        '--- Prep Command Pattern for a New Possession -------------------------
        CoachDecision.PlayerDecision = ""
        CoachDecision.DesiredLocation = ""
        CoachDecision.PlayResult = ""
        CoachDecision.PassTarget = 0
        CoachDecision.IsShootingFoul = False
        CoachDecision.FoulShotsLeft = 0
        CoachDecision.PassesNeeded = 0
        CoachDecision.NewPlayStarted = True
        CoachDecision.PassedOffDrive = False
        CoachDecision.PassedOffDouble = False
        CoachDecision.SecondChance = False
        CoachDecision.MadeRightPass = False
        GameStatus.FoulOnPlay = False

        '--- Prep New Possession -----------------------------------------------
        'Reset Shooting/Fouling Information
        ShootingTeam = 0
        ShootingPlayer = 0

        'Reset Time Out Flags
        TimeOutFlag = False
        ' -1 matches neither team index 0 nor 1.
        TimeOutTeam = -1

        'Enable Time Out Button
        If HomeControl = 1 And GameStatus.Possession = 0 Then
            ' The home timeout button is enabled only when HomeControl is 1, team 0 has the ball
            ' after the swap, and it has timeouts left. The away button below follows the same
            ' rule with VisitorControl and team 1.
            If GameStatus.HomeTimeOuts > 0 Then
                frmGameScreen.butTimeout0.Enabled = True
            Else
                frmGameScreen.butTimeout0.Enabled = False
            End If
        Else
            frmGameScreen.butTimeout0.Enabled = False
        End If

        'Enable Time Out Button
        If VisitorControl = 1 And GameStatus.Possession = 1 Then
            If GameStatus.AwayTimeOuts > 0 Then
                frmGameScreen.butTimeout1.Enabled = True
            Else
                frmGameScreen.butTimeout1.Enabled = False
            End If
        Else
            frmGameScreen.butTimeout1.Enabled = False
        End If

    End Sub

    '**************************************************************************
    'NAME: TakeTimeOff()
    '
    '**************************************************************************
    Public Sub TakeTimeOff(ByRef intSecs As Int16)

        ' Runs intSecs off the game clock and shot clock and credits them to the ten players on
        ' court. intSecs is ByRef and is cut to the time actually left in the quarter, so the
        ' caller sees the seconds really used.
        Dim intTeam As Int16
        Dim intPlayer As Int16

        GameStatus.QSeconds = GameStatus.QSeconds - intSecs
        GameStatus.ShotClock = GameStatus.ShotClock - intSecs
        ' If fewer seconds remain than asked, intSecs is cut by the overshoot. With 3 left and 5
        ' asked, QSeconds becomes -2, intSecs becomes 5 + -2 = 3, and QSeconds is set to 0.
        ' ShotClock has already taken the full 5.
        If GameStatus.QSeconds < 0 Then
            intSecs = intSecs + GameStatus.QSeconds
            GameStatus.QSeconds = 0
        End If
        ' Minutes and Seconds are rebuilt from QSeconds: 125 gives 2 minutes and 5 seconds.
        GameStatus.Seconds = GameStatus.QSeconds Mod 60
        GameStatus.Minutes = Int(GameStatus.QSeconds / 60)
        If GameStatus.Seconds <= 0 And GameStatus.Minutes <= 0 Then
            GameStatus.Seconds = 0
            GameStatus.Minutes = 0
        End If
        ' TimeOffClock and SecondsPlayed both use the clamped intSecs.
        GameStatus.TimeOffClock = GameStatus.TimeOffClock + intSecs

        'Add playing time to players on the floor
        For intTeam = 0 To 1
            ' Court slots 1 to 5 of both teams.
            For intPlayer = 1 To 5
                GameBoxScore(intTeam, intPlayer).SecondsPlayed = GameBoxScore(intTeam, intPlayer).SecondsPlayed + intSecs
            Next intPlayer
        Next intTeam

    End Sub

    '**************************************************************************
    'NAME: ResetShotClock()
    '
    '**************************************************************************
    Private Sub ResetShotClock()

        ' The shot clock is 24 unless under 24 seconds of game clock remain, in which case it
        ' matches the game clock: 0:15 left gives 15. It reads Minutes and Seconds, which
        ' TakeTimeOff keeps current.
        If GameStatus.Minutes > 0 Then
            GameStatus.ShotClock = 24
        ElseIf GameStatus.Seconds >= 24 Then
            GameStatus.ShotClock = 24
        Else
            GameStatus.ShotClock = GameStatus.Seconds
        End If

    End Sub

    ''' <summary>
    ''' Maps a court slot to the roster slot (1 to 12) with the same PlayerID and returns the first
    ''' match. If nothing matches, the court slot itself is returned. FastBreakResult uses it to
    ''' read the defender's roster foul total.
    ''' </summary>
    Private Function GetRosterSlot(ByVal intTeam As Int16, ByVal intSlot As Int16) As Int16
        Dim intRosterCounter As Int16
        For intRosterCounter = 1 To 12
            If TeamRoster(intTeam, intRosterCounter).PlayerID = GamePlayers(intTeam, intSlot).PlayerID Then
                Return intRosterCounter
            End If
        Next intRosterCounter
        Return intSlot
    End Function

End Class
