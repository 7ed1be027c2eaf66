' Resolves a basketball shot attempt and maps court spots to screen coordinates for the game
' engine. GetShotResult reads the shooter's, passer's and defenders' ratings through the private
' wrapper properties. It builds a make percentage in White from the shot spot, team defense,
' energy, the passer, scorer balance, two block rolls and a possible foul, then compares it with a
' random roll. It writes the outcome back into the game status and the current play. It also
' stores the ball defender and help defender it looked up in the fields behind CheckPlayerLocation
' and CheckPlayerLocation2, so those fields still hold the last shot's defenders after it returns.
' The three coordinate lookups only read their arguments and return a table value keyed by half,
' spot 1 to 16, possession (and team, for players), or 0 for a spot outside 1 to 16.
Partial Public Class CGameEngine

    ''' <summary>
    ''' Reads and writes go straight through to m_BallDefender. GetShotResult sets it to the
    ''' defending slot assigned to the ball's spot, with 0 meaning nobody guards that spot.
    ''' </summary>
    Private Property CheckPlayerLocation As Short
        Get
            Return m_BallDefender
        End Get
        Set(ByVal value As Short)
            m_BallDefender = value
        End Set
    End Property
    ''' <summary>
    ''' Same pass-through for m_HelpDefender, filled from DefenseLocation2 for the ball's spot,
    ''' again with 0 when nobody is there.
    ''' </summary>
    Private Property CheckPlayerLocation2 As Short
        Get
            Return m_HelpDefender
        End Get
        Set(ByVal value As Short)
            m_HelpDefender = value
        End Set
    End Property
    ''' <summary>
    ''' Indexed as (team, slot). The team index is Current.Possession or Current.Defenders, and the
    ''' slot is the on-court position; the scorer scan below walks slots 1 to 5.
    ''' </summary>
    Private ReadOnly Property PlayerRatings As g_UPlayerBox(,)
        Get
            Return m_OnCourt
        End Get
    End Property
    ''' <summary>
    ''' Indexed by team number; every use in this file passes Current.Defenders to read that side's
    ''' TeamDefense.
    ''' </summary>
    Private ReadOnly Property TeamRatings As g_UTeamGameInfo()
        Get
            Return m_Teams
        End Get
    End Property
    ''' <summary>
    ''' A second name for the same m_OnCourt array as PlayerRatings; GetShotResult uses it only to
    ''' read the passer's Rating_Passing.
    ''' </summary>
    Private ReadOnly Property PlayerRatings2 As g_UPlayerBox(,)
        Get
            Return m_OnCourt
        End Get
    End Property
    ''' <summary>
    ''' Every game-status read and write in GetShotResult, including the score, ball position,
    ''' defense assignments, shot clock and foul flag, goes through this getter.
    ''' </summary>
    Private ReadOnly Property Current As g_UGameStatus
        Get
            Return m_GameStatus
        End Get
    End Property
    ''' <summary>
    ''' GetShotResult writes IsShootingFoul and FoulShotsLeft through this getter only when a
    ''' shooting foul is called.
    ''' </summary>
    Private ReadOnly Property PlayInProgress As g_UGame
        Get
            Return m_Play
        End Get
    End Property

    ''' <summary>
    ''' Returns "3 Points", "2 Points", "Miss", "Block" or "Block2". White accumulates the make
    ''' percentage step by step and Green is the random roll; the shot goes in only when Green &lt;=
    ''' White. Because Green is at least 1, any adjustment that leaves White at zero or below
    ''' guarantees a miss. Side effects are SecondsOff, FoulOnPlay, BasketScored and IsInbounds on
    ''' Current, a shot-clock reset on a make, and on a foul the play's foul fields plus
    ''' ShootingPlayer and ShootingTeam.
    ''' </summary>
    Public Function GetShotResult() As String

        Dim BlockedByNum As Boolean
        Dim ShotResult As String
        Dim x As Short
        Dim c As Short
        Dim High As Short
        Dim HighD As Short
        Dim Green As Short
        Dim White As Short
        ' ShotDec holds the block rolls. Block, Block2, Block3 and BlockX each take several
        ' meanings over the method, explained where each is set; Block first carries the energy
        ' penalty and is overwritten before the block step.
        Dim ShotDec As Short
        Dim Block As Short
        Dim Block2 As Short
        Dim Block3 As Short
        Dim BlockX As Short

        'Reset the seconds counter
        Current.SecondsOff = Current.ShotClock


        ' A BallPosition above 16 matches no branch below, so White stays 0 and only the small
        ' additive bonuses further down (energy, passer) can lift it.
        White = 0
        Green = 0

        '********************************************************************************
        ' Chance shot goes in
        '********************************************************************************
        If Current.BallPosition <= 5 Then
            ' Spots 5 and under, including 0 or negative values, are treated as three-point
            ' attempts both here and when the result string is chosen.
            White = PlayerRatings(Current.Possession, Current.PlayerWithBall).Rating_3PT

        ElseIf (Current.BallPosition < 12 Or Current.BallPosition = 14) Then
            ' Spots 6 to 11 and spot 14 use the jump-shot rating; spots 12, 13 and 15 fall through
            ' to Rating_FGI in the next branch.
            White = PlayerRatings(Current.Possession, Current.PlayerWithBall).Rating_FGJ

        ElseIf Current.BallPosition < 16 Then
            White = PlayerRatings(Current.Possession, Current.PlayerWithBall).Rating_FGI

            '********************************************************************************
            ' From under basket
            '********************************************************************************
        ElseIf Current.BallPosition = 16 Then

            ' At spot 16 a shooter with any positive dunk preference uses Rating_FGD. The same
            ' test later scales the block chance at this spot down to 5%.
            If PlayerRatings(Current.Possession, Current.PlayerWithBall).Rating_PrefDunk > 0 Then
                White = PlayerRatings(Current.Possession, Current.PlayerWithBall).Rating_FGD
            Else
                White = PlayerRatings(Current.Possession, Current.PlayerWithBall).Rating_FGI
            End If

        End If

        ' Green is the roll that White must meet: 1 to 100 normally, or 1 to 90 when GameType is
        ' 6. For example, White 45 goes in 45% of the time normally, but 50% of the time (45 of
        ' 90) in type 6.
        If GameType <> 6 Then
            '********************************************************************************
            ' Chance shot misses
            '********************************************************************************
            Green = (Int(100 * Rnd()) + 1)
        Else
            Green = (Int(90 * Rnd()) + 1)
        End If

        '********************************************************************************
        ' Team defense
        '********************************************************************************
        If GameType <> 6 Then
            ' This is the blowout branch, taken when side 0 is defending and ScoreHome exceeds
            ' ScoreAway by 20 or more (the next branch mirrors it for side 1). Its factors run
            ' from 1.0 up to 1.25, so weaker defenses give up even more. Example: White 50 against
            ' TeamDefense 58 gives Int(50 * 1.15) = 57.
            If Current.Defenders = 0 And (Current.ScoreHome - Current.ScoreAway) >= 20 Then
                If TeamRatings(Current.Defenders).TeamDefense >= 85 Then
                    White = Int(White * 1)

                ElseIf TeamRatings(Current.Defenders).TeamDefense >= 80 Then
                    White = Int(White * 1.02)

                ElseIf TeamRatings(Current.Defenders).TeamDefense >= 75 Then
                    White = Int(White * 1.04)

                ElseIf TeamRatings(Current.Defenders).TeamDefense >= 70 Then
                    White = Int(White * 1.06)

                ElseIf TeamRatings(Current.Defenders).TeamDefense >= 65 Then
                    White = Int(White * 1.08)

                ElseIf TeamRatings(Current.Defenders).TeamDefense >= 60 Then
                    White = Int(White * 1.1)

                ElseIf TeamRatings(Current.Defenders).TeamDefense >= 55 Then
                    White = Int(White * 1.15)

                Else
                    White = Int(White * 1.25)
                End If

            ElseIf Current.Defenders = 1 And (Current.ScoreAway - Current.ScoreHome) >= 20 Then
                If TeamRatings(Current.Defenders).TeamDefense >= 85 Then
                    White = Int(White * 1)

                ElseIf TeamRatings(Current.Defenders).TeamDefense >= 80 Then
                    White = Int(White * 1.02)

                ElseIf TeamRatings(Current.Defenders).TeamDefense >= 75 Then
                    White = Int(White * 1.04)

                ElseIf TeamRatings(Current.Defenders).TeamDefense >= 70 Then
                    White = Int(White * 1.06)

                ElseIf TeamRatings(Current.Defenders).TeamDefense >= 65 Then
                    White = Int(White * 1.08)

                ElseIf TeamRatings(Current.Defenders).TeamDefense >= 60 Then
                    White = Int(White * 1.1)

                ElseIf TeamRatings(Current.Defenders).TeamDefense >= 55 Then
                    White = Int(White * 1.15)

                Else
                    White = Int(White * 1.25)
                End If

            Else
                ' Normal case: a defense of 85 or more trims White by 5%, a defense of 70 to 74
                ' leaves it unchanged, and the factor rises to 1.2 below 55. Example: White 45
                ' against TeamDefense 62 gives Int(45 * 1.075) = Int(48.375) = 48.
                If TeamRatings(Current.Defenders).TeamDefense >= 85 Then
                    White = Int(White * 0.95)

                ElseIf TeamRatings(Current.Defenders).TeamDefense >= 80 Then
                    White = Int(White * 0.97)

                ElseIf TeamRatings(Current.Defenders).TeamDefense >= 75 Then
                    White = Int(White * 0.99)

                ElseIf TeamRatings(Current.Defenders).TeamDefense >= 70 Then
                    White = Int(White * 1)

                ElseIf TeamRatings(Current.Defenders).TeamDefense >= 65 Then
                    White = Int(White * 1.025)

                ElseIf TeamRatings(Current.Defenders).TeamDefense >= 60 Then
                    White = Int(White * 1.075)

                ElseIf TeamRatings(Current.Defenders).TeamDefense >= 55 Then
                    White = Int(White * 1.1)

                Else
                    White = Int(White * 1.2)
                End If
            End If
        Else
            ' GameType 6 skips the team-defense table and the score test entirely and applies a
            ' flat 10% boost.
            White = Int(White * 1.1)
        End If


        '********************************************************************************
        ' Energy of the shooter
        '********************************************************************************
        Block = Int(((90 - PlayerRatings(Current.Possession, Current.PlayerWithBall).Rating_CurrentEnergy) / 10))
        ' Block holds the energy penalty Int((90 - energy) / 10), and Int floors toward negative
        ' infinity. Energy 65 gives 2.5, floored to 2, so White loses 2. Energy 95 gives -0.5,
        ' floored to -1, so a shooter above 90 energy gains a point.
        White = White - Block

        '********************************************************************************
        ' Check if passer will cause unlikely shot (+- 1%)
        '********************************************************************************
        If Current.PotentialAssistBy <> 0 Then

            ' Counted only when PotentialAssistBy is non-zero. A passer rated 46 to 89 leaves
            ' White unchanged; 90 or more adds 1 and 45 or less takes 1.
            If PlayerRatings2(Current.Possession, Current.PotentialAssistBy).Rating_Passing >= 90 Then
                White = White + 1

            ElseIf PlayerRatings2(Current.Possession, Current.PotentialAssistBy).Rating_Passing <= 45 Then
                White = White - 1
            End If

        End If
        '********************************************************************************
        ' Check the best scorers of both teams on the floor
        '********************************************************************************
        High = 0
        HighD = 0

        ' Finds the highest Rating_Scoring among slots 1 to 5 of the shooting side (High) and of
        ' the defending side (HighD). Both maxima start at 0, so all-zero ratings leave them at 0.
        For x = 1 To 5

            If PlayerRatings(Current.Possession, x).Rating_Scoring > High Then
                High = PlayerRatings(Current.Possession, x).Rating_Scoring
            End If

            If PlayerRatings(Current.Defenders, x).Rating_Scoring > HighD Then
                HighD = PlayerRatings(Current.Defenders, x).Rating_Scoring
            End If

        Next x

        ' The penalty applies only when the offense has no scorer rated 70 or more and the defense
        ' does. c = 70 - High, capped at 15, and White is scaled to (100 - c)%. Example: High 62
        ' gives c = 8, so White 48 becomes Int(48 * 0.92) = 44; High 50 would give 20, capped at c
        ' = 15.
        If High < 70 And HighD >= 70 Then
            c = 0

            c = Int(70 - High)

            If c > 15 Then
                c = 15
            End If

            White = Int(White * ((100 - c) / 100))
        End If
        '***************************************************************************************************************************
        'check to see if they play defends with a player
        '***************************************************************************************************************************
        CheckPlayerLocation = Current.DefenseLocation(Current.BallPosition)
        ' DefenseLocation maps the ball's spot to the guarding slot. A 0 there zeroes both block
        ' values and also skips the shooting-foul check further down.
        If CheckPlayerLocation = 0 Then
            Block = 0
            Block2 = 0
        Else

            ' Block becomes the steady close-range penalty Int((rating - 75) / 6), e.g. a rating
            ' of 87 gives 2 and a rating of 60 gives Int(-2.5) = -3; negatives are floored at 0
            ' later. Block2 is the percent chance of an outright block, Int((rating - 30) * 0.65),
            ' e.g. 87 gives Int(37.05) = 37. A rating below 30 makes Block2 negative.
            Block = Int(((PlayerRatings(Current.Defenders, CheckPlayerLocation).Rating_Block - 75) / 6))
            Block2 = Int(((PlayerRatings(Current.Defenders, CheckPlayerLocation).Rating_Block - 30)) * 0.65)

            ' A dunker at spot 16 keeps only 5% of Block2. Otherwise the chance shrinks to 35% for
            ' spots 5 and under and grows toward the basket: 1.15 for 6 to 9, 1.2 for 10 to 14,
            ' and 1.35 for 15 and up. Example: Block2 37 at spot 12 becomes Int(37 * 1.2) = 44.
            If Current.BallPosition = 16 And PlayerRatings(Current.Possession, Current.PlayerWithBall).Rating_PrefDunk > 0 Then
                Block2 = Int(Block2 * 0.05)
            Else


                If Current.BallPosition <= 5 Then
                    Block2 = Int(Block2 * 0.35)

                ElseIf Current.BallPosition >= 15 Then
                    Block2 = Int(Block2 * 1.35)

                ElseIf Current.BallPosition >= 10 Then
                    Block2 = Int(Block2 * 1.2)

                ElseIf Current.BallPosition > 5 Then
                    Block2 = Int(Block2 * 1.15)
                End If
            End If
        End If


        ' The help defender from DefenseLocation2 is rated with the same two formulas and spot
        ' factors, into Block3 (steady penalty) and BlockX (block chance). The help defender has
        ' no foul check of its own.
        CheckPlayerLocation2 = Current.DefenseLocation2(Current.BallPosition)
        If CheckPlayerLocation2 = 0 Then
            Block3 = 0
            BlockX = 0
        Else
            Block3 = Int(((PlayerRatings(Current.Defenders, CheckPlayerLocation2).Rating_Block - 75) / 6))
            BlockX = Int(((PlayerRatings(Current.Defenders, CheckPlayerLocation2).Rating_Block - 30)) * 0.65)

            If Current.BallPosition = 16 And PlayerRatings(Current.Possession, Current.PlayerWithBall).Rating_PrefDunk > 0 Then
                BlockX = Int(BlockX * 0.05)
            Else

                If Current.BallPosition <= 5 Then
                    BlockX = Int(BlockX * 0.35)

                ElseIf Current.BallPosition >= 15 Then
                    BlockX = Int(BlockX * 1.35)

                ElseIf Current.BallPosition >= 10 Then
                    BlockX = Int(BlockX * 1.2)

                ElseIf Current.BallPosition > 5 Then
                    BlockX = Int(BlockX * 1.15)
                End If

            End If
        End If

        ' Set only when one of the two block rolls succeeds. It decides how Block and Block3 are
        ' finalized and whether a miss is relabeled as a block.
        BlockedByNum = False

        ' The ball defender's block is tried first against a fresh 1 to 100 roll. A chance of 0 or
        ' less can never succeed, because the roll is at least 1. A successful roll turns the
        ' chance into the marker value 1000; a failed roll zeroes it.
        ShotDec = Int(Rnd() * 100) + 1
        'big block
        If ShotDec <= Block2 Then
            Block2 = 1000
            ' Zeroing BlockX here keeps Block3 at 0 in the final step, so only Block carries the
            ' 1000 marker and the result reads "Block".
            BlockX = 0
            BlockedByNum = True 'for shots from inside block
        Else
            Block2 = 0
            ' The help defender gets its own new roll, reached only when the ball defender's roll
            ' failed, so at most one block happens per shot.
            ShotDec = Int(Rnd() * 100) + 1
            'small block
            If ShotDec <= BlockX Then
                BlockX = 1000
                BlockedByNum = True
            Else
                BlockX = 0
            End If
        End If
        ' normal values
        If Not BlockedByNum Then
            ' Without a block, the steady penalties apply only at spots 12, 13, 15, and 16 or
            ' higher, each floored at 0. Block2 and BlockX are both 0 on this path, so adding them
            ' leaves the penalties as rated. Three-pointers and jump-shot spots, including 14,
            ' take no defender penalty.
            If Current.BallPosition >= 12 And Current.BallPosition <> 14 Then

                Block = Block + Block2
                Block3 = Block3 + BlockX
                If Block < 0 Then
                    'smallest block
                    Block = 0
                End If
                If Block3 < 0 Then
                    'smallest block
                    Block3 = 0
                End If
            Else
                Block = 0
                Block3 = 0
            End If
        Else
            ' After a block, the 1000 marker replaces the penalties on the blocker's side and the
            ' other side is 0. This drops White by 1000, so any White below 1000 cannot reach a
            ' roll of at least 1, and the shot misses even after the foul scaling.
            Block = Block2
            Block3 = BlockX
        End If
        ' Subtracts the ball defender's and the help defender's penalties, or the 1000 block
        ' marker, from the make chance.
        White = White - Block - Block3
        '********************************************************************************
        ' Check for shooting foul.  Chance is the same as reg foul
        '********************************************************************************
        If CheckPlayerLocation > 0 Then
            ' Only a primary defender can foul, and CheckForFoul's result is stored in
            ' Current.FoulOnPlay. When CheckPlayerLocation is 0, FoulOnPlay is not assigned here,
            ' so the later checks read whatever it already holds.
            Current.FoulOnPlay = CheckForFoul()

            If Current.FoulOnPlay = True Then
                ' A foul cuts the make chance to a fifth, floored, e.g. White 44 becomes Int(8.8)
                ' = 8. A negative White from a block stays negative.
                White = Int(White * 0.2)
            End If
        End If
        '********************************************************************************
        ' Which shot is attempted?
        '********************************************************************************
        If Current.BallPosition <= 5 Then
            ' Spots 5 and under score 3 points and all others score 2. A make resets the shot
            ' clock, sets BasketScored and clears IsInbounds; a miss leaves the ball live with
            ' IsInbounds True.
            If Green <= White Then
                ResetShotClock()
                ShotResult = "3 Points"
                Current.BasketScored = True
                Current.IsInbounds = False
            Else
                ShotResult = "Miss"
                Current.BasketScored = False
                Current.IsInbounds = True
            End If
        Else
            If Green <= White Then
                ResetShotClock()
                ShotResult = "2 Points"
                Current.BasketScored = True
                Current.IsInbounds = False
            Else
                ShotResult = "Miss"
                Current.BasketScored = False
                Current.IsInbounds = True
            End If
        End If
        '********************************************************************************
        ' Is this shot blocked?
        '********************************************************************************
        If ShotResult = "Miss" And Current.FoulOnPlay = False Then

            ' A miss is relabeled only when no foul was called. Whichever of Block or Block3 still
            ' holds the 1000 marker tells which defender blocked: the ball defender gives "Block"
            ' and the help defender gives "Block2".
            If BlockedByNum = True And Block >= 1000 Then
                ShotResult = "Block"

            ElseIf BlockedByNum = True And Block3 >= 1000 Then
                ShotResult = "Block2"

            Else
                ShotResult = "Miss"
            End If
        End If

        '********************************************************************************
        ' Shooting foul?
        '********************************************************************************
        If Current.FoulOnPlay = True Then
            ' Free throws are 3 for a missed or blocked attempt from spots 5 and under, 2 for one
            ' from above 5, and 1 when the fouled shot went in. The shooter and the shooting side
            ' are then stored in the engine's ShootingPlayer and ShootingTeam.
            PlayInProgress.IsShootingFoul = True
            If Current.BallPosition <= 5 And (ShotResult = "Miss" Or ShotResult = "Block" Or ShotResult = "Block2") Then
                PlayInProgress.FoulShotsLeft = 3
            ElseIf Current.BallPosition > 5 And (ShotResult = "Miss" Or ShotResult = "Block" Or ShotResult = "Block2") Then
                PlayInProgress.FoulShotsLeft = 2
            Else
                PlayInProgress.FoulShotsLeft = 1
            End If

            Me.ShootingPlayer = Current.PlayerWithBall
            Me.ShootingTeam = Current.Possession
        End If

        Return ShotResult

    End Function


    ''' <summary>
    ''' Returns the ball's left coordinate for spots 1 to 16, or 0 for any other spot. Two tables
    ''' are used and swap at the half. Half 2 with Possession 0, or any other Half with a non-zero
    ''' Possession, reads the table starting 612; the other two cases read the table starting 399.
    ''' Entries for the same spot always sum to 1011 (612 + 399, 654 + 357, 866 + 145), so each
    ''' table is the other mirrored horizontally. No return type is declared, so the result comes
    ''' back as an Object, and the ByRef parameters are never written.
    ''' </summary>
    Public Function GetLeftBallCord(ByRef Half As Short, ByRef spot As Short, ByRef Possession As Short)
        GetLeftBallCord = 0
        '
        'physical ball
        '
        If Half = 2 Then
            If Possession = 0 Then
                If spot = 1 Then
                    GetLeftBallCord = 612
                ElseIf spot = 2 Then
                    GetLeftBallCord = 654
                ElseIf spot = 3 Then
                    GetLeftBallCord = 651
                ElseIf spot = 4 Then
                    GetLeftBallCord = 842
                ElseIf spot = 5 Then
                    GetLeftBallCord = 826
                ElseIf spot = 6 Then
                    GetLeftBallCord = 768
                ElseIf spot = 7 Then
                    GetLeftBallCord = 758
                ElseIf spot = 8 Then
                    GetLeftBallCord = 880
                ElseIf spot = 9 Then
                    GetLeftBallCord = 874
                ElseIf spot = 10 Then
                    GetLeftBallCord = 732
                ElseIf spot = 11 Then
                    GetLeftBallCord = 736
                ElseIf spot = 12 Then
                    GetLeftBallCord = 846
                ElseIf spot = 13 Then
                    GetLeftBallCord = 842
                ElseIf spot = 14 Then
                    GetLeftBallCord = 718
                ElseIf spot = 15 Then
                    GetLeftBallCord = 795
                ElseIf spot = 16 Then
                    GetLeftBallCord = 866
                End If
            Else
                If spot = 1 Then
                    GetLeftBallCord = 399
                ElseIf spot = 2 Then
                    GetLeftBallCord = 357
                ElseIf spot = 3 Then
                    GetLeftBallCord = 360
                ElseIf spot = 4 Then
                    GetLeftBallCord = 169
                ElseIf spot = 5 Then
                    GetLeftBallCord = 185
                ElseIf spot = 6 Then
                    GetLeftBallCord = 243
                ElseIf spot = 7 Then
                    GetLeftBallCord = 253
                ElseIf spot = 8 Then
                    GetLeftBallCord = 131
                ElseIf spot = 9 Then
                    GetLeftBallCord = 137
                ElseIf spot = 10 Then
                    GetLeftBallCord = 279
                ElseIf spot = 11 Then
                    GetLeftBallCord = 275
                ElseIf spot = 12 Then
                    GetLeftBallCord = 165
                ElseIf spot = 13 Then
                    GetLeftBallCord = 169
                ElseIf spot = 14 Then
                    GetLeftBallCord = 293
                ElseIf spot = 15 Then
                    GetLeftBallCord = 216
                ElseIf spot = 16 Then
                    GetLeftBallCord = 145
                End If
            End If
        Else
            ' Any Half other than 2 lands here, including 0 or 3, with the two tables reversed
            ' relative to the Half 2 branch.
            If Possession = 0 Then
                If spot = 1 Then
                    GetLeftBallCord = 399
                ElseIf spot = 2 Then
                    GetLeftBallCord = 357
                ElseIf spot = 3 Then
                    GetLeftBallCord = 360
                ElseIf spot = 4 Then
                    GetLeftBallCord = 169
                ElseIf spot = 5 Then
                    GetLeftBallCord = 185
                ElseIf spot = 6 Then
                    GetLeftBallCord = 243
                ElseIf spot = 7 Then
                    GetLeftBallCord = 253
                ElseIf spot = 8 Then
                    GetLeftBallCord = 131
                ElseIf spot = 9 Then
                    GetLeftBallCord = 137
                ElseIf spot = 10 Then
                    GetLeftBallCord = 279
                ElseIf spot = 11 Then
                    GetLeftBallCord = 275
                ElseIf spot = 12 Then
                    GetLeftBallCord = 165
                ElseIf spot = 13 Then
                    GetLeftBallCord = 169
                ElseIf spot = 14 Then
                    GetLeftBallCord = 293
                ElseIf spot = 15 Then
                    GetLeftBallCord = 216
                ElseIf spot = 16 Then
                    GetLeftBallCord = 145
                End If
            Else
                If spot = 1 Then
                    GetLeftBallCord = 612
                ElseIf spot = 2 Then
                    GetLeftBallCord = 654
                ElseIf spot = 3 Then
                    GetLeftBallCord = 651
                ElseIf spot = 4 Then
                    GetLeftBallCord = 842
                ElseIf spot = 5 Then
                    GetLeftBallCord = 826
                ElseIf spot = 6 Then
                    GetLeftBallCord = 768
                ElseIf spot = 7 Then
                    GetLeftBallCord = 758
                ElseIf spot = 8 Then
                    GetLeftBallCord = 880
                ElseIf spot = 9 Then
                    GetLeftBallCord = 874
                ElseIf spot = 10 Then
                    GetLeftBallCord = 732
                ElseIf spot = 11 Then
                    GetLeftBallCord = 736
                ElseIf spot = 12 Then
                    GetLeftBallCord = 846
                ElseIf spot = 13 Then
                    GetLeftBallCord = 842
                ElseIf spot = 14 Then
                    GetLeftBallCord = 718
                ElseIf spot = 15 Then
                    GetLeftBallCord = 795
                ElseIf spot = 16 Then
                    GetLeftBallCord = 866
                End If
            End If
        End If

    End Function

    ''' <summary>
    ''' Returns the ball's top coordinate with the same selection as GetLeftBallCord. Half 2 with
    ''' Possession 0, or any other Half with a non-zero Possession, reads the table starting 300;
    ''' the rest read the table starting 320. Spots outside 1 to 16 return 0.
    ''' </summary>
    Public Function GetTopBallCord(ByRef Half As Short, ByRef spot As Short, ByRef Possession As Short)
        GetTopBallCord = 0

        ' Matching entries always sum to 620 (300 + 320, 484 + 136, 70 + 550), a vertical mirror,
        ' and spots 14 and 16 sit at 310 in both tables. Since GetLeftBallCord flips under the
        ' same condition, a spot's point is turned half a circle about (505.5, 310) when the half
        ' or possession changes.
        If Half = 2 Then
            If Possession = 0 Then
                If spot = 1 Then
                    GetTopBallCord = 300
                ElseIf spot = 2 Then
                    GetTopBallCord = 484
                ElseIf spot = 3 Then
                    GetTopBallCord = 136
                ElseIf spot = 4 Then
                    GetTopBallCord = 544
                ElseIf spot = 5 Then
                    GetTopBallCord = 70
                ElseIf spot = 6 Then
                    GetTopBallCord = 460
                ElseIf spot = 7 Then
                    GetTopBallCord = 148
                ElseIf spot = 8 Then
                    GetTopBallCord = 462
                ElseIf spot = 9 Then
                    GetTopBallCord = 142
                ElseIf spot = 10 Then
                    GetTopBallCord = 380
                ElseIf spot = 11 Then
                    GetTopBallCord = 224
                ElseIf spot = 12 Then
                    GetTopBallCord = 398
                ElseIf spot = 13 Then
                    GetTopBallCord = 208
                ElseIf spot = 14 Then
                    GetTopBallCord = 310
                ElseIf spot = 15 Then
                    GetTopBallCord = 308
                ElseIf spot = 16 Then
                    GetTopBallCord = 310
                End If
            Else
                If spot = 1 Then
                    GetTopBallCord = 320
                ElseIf spot = 2 Then
                    GetTopBallCord = 136
                ElseIf spot = 3 Then
                    GetTopBallCord = 484
                ElseIf spot = 4 Then
                    GetTopBallCord = 76
                ElseIf spot = 5 Then
                    GetTopBallCord = 550
                ElseIf spot = 6 Then
                    GetTopBallCord = 160
                ElseIf spot = 7 Then
                    GetTopBallCord = 472
                ElseIf spot = 8 Then
                    GetTopBallCord = 158
                ElseIf spot = 9 Then
                    GetTopBallCord = 478
                ElseIf spot = 10 Then
                    GetTopBallCord = 240
                ElseIf spot = 11 Then
                    GetTopBallCord = 396
                ElseIf spot = 12 Then
                    GetTopBallCord = 222
                ElseIf spot = 13 Then
                    GetTopBallCord = 412
                ElseIf spot = 14 Then
                    GetTopBallCord = 310
                ElseIf spot = 15 Then
                    GetTopBallCord = 312
                ElseIf spot = 16 Then
                    GetTopBallCord = 310
                End If
            End If
        Else
            If Possession = 0 Then
                If spot = 1 Then
                    GetTopBallCord = 320
                ElseIf spot = 2 Then
                    GetTopBallCord = 136
                ElseIf spot = 3 Then
                    GetTopBallCord = 484
                ElseIf spot = 4 Then
                    GetTopBallCord = 76
                ElseIf spot = 5 Then
                    GetTopBallCord = 550
                ElseIf spot = 6 Then
                    GetTopBallCord = 160
                ElseIf spot = 7 Then
                    GetTopBallCord = 472
                ElseIf spot = 8 Then
                    GetTopBallCord = 158
                ElseIf spot = 9 Then
                    GetTopBallCord = 478
                ElseIf spot = 10 Then
                    GetTopBallCord = 240
                ElseIf spot = 11 Then
                    GetTopBallCord = 396
                ElseIf spot = 12 Then
                    GetTopBallCord = 222
                ElseIf spot = 13 Then
                    GetTopBallCord = 412
                ElseIf spot = 14 Then
                    GetTopBallCord = 310
                ElseIf spot = 15 Then
                    GetTopBallCord = 312
                ElseIf spot = 16 Then
                    GetTopBallCord = 310
                End If

            Else
                If spot = 1 Then
                    GetTopBallCord = 300
                ElseIf spot = 2 Then
                    GetTopBallCord = 484
                ElseIf spot = 3 Then
                    GetTopBallCord = 136
                ElseIf spot = 4 Then
                    GetTopBallCord = 544
                ElseIf spot = 5 Then
                    GetTopBallCord = 70
                ElseIf spot = 6 Then
                    GetTopBallCord = 460
                ElseIf spot = 7 Then
                    GetTopBallCord = 148
                ElseIf spot = 8 Then
                    GetTopBallCord = 462
                ElseIf spot = 9 Then
                    GetTopBallCord = 142
                ElseIf spot = 10 Then
                    GetTopBallCord = 380
                ElseIf spot = 11 Then
                    GetTopBallCord = 224
                ElseIf spot = 12 Then
                    GetTopBallCord = 398
                ElseIf spot = 13 Then
                    GetTopBallCord = 208
                ElseIf spot = 14 Then
                    GetTopBallCord = 310
                ElseIf spot = 15 Then
                    GetTopBallCord = 308
                ElseIf spot = 16 Then
                    GetTopBallCord = 310
                End If
            End If
        End If

    End Function

    ''' <summary>
    ''' Returns a player's left coordinate for spots 1 to 16, given the half, the player's Team and
    ''' Possession, or 0 for any other spot. It draws on four tables, starting 630, 339, 369 and
    ''' 660. The 630 table equals GetLeftBallCord's 612 table plus 18, and the 369 table equals its
    ''' 399 table minus 30. Spot by spot, the 630 and 369 tables sum to 999, as do the 339 and 660
    ''' tables, so each is the other's horizontal mirror.
    ''' </summary>
    Public Function GetLeftCord(ByRef Half As Short, ByRef spot As Short, ByRef Team As Short, ByRef Possession As Short)
        GetLeftCord = 0

        ' In Half 1, Team 0 reads the 630 table when Possession is 0 and the 339 table otherwise.
        ' Team 1 reads the 369 table when Possession is 1 and the 660 table otherwise. Any other
        ' Team value gets 0.
        If Half = 1 Then

            If Team = 0 Then

                If Possession = 0 Then
                    ' Example: Half 1, Team 0, Possession 0, spot 5 gives 844. The mirrored case
                    ' (Half 1, Team 1, Possession 1, spot 5) gives 155 = 999 - 844.
                    If spot = 1 Then
                        GetLeftCord = 630
                    ElseIf spot = 2 Then
                        GetLeftCord = 672
                    ElseIf spot = 3 Then
                        GetLeftCord = 669
                    ElseIf spot = 4 Then
                        GetLeftCord = 860
                    ElseIf spot = 5 Then
                        GetLeftCord = 844
                    ElseIf spot = 6 Then
                        GetLeftCord = 786
                    ElseIf spot = 7 Then
                        GetLeftCord = 776
                    ElseIf spot = 8 Then
                        GetLeftCord = 898
                    ElseIf spot = 9 Then
                        GetLeftCord = 892
                    ElseIf spot = 10 Then
                        GetLeftCord = 750
                    ElseIf spot = 11 Then
                        GetLeftCord = 754
                    ElseIf spot = 12 Then
                        GetLeftCord = 864
                    ElseIf spot = 13 Then
                        GetLeftCord = 860
                    ElseIf spot = 14 Then
                        GetLeftCord = 736
                    ElseIf spot = 15 Then
                        GetLeftCord = 813
                    ElseIf spot = 16 Then
                        GetLeftCord = 884
                    End If
                Else
                    If spot = 1 Then
                        GetLeftCord = 339
                    ElseIf spot = 2 Then
                        GetLeftCord = 293
                    ElseIf spot = 3 Then
                        GetLeftCord = 301
                    ElseIf spot = 4 Then
                        GetLeftCord = 133
                    ElseIf spot = 5 Then
                        GetLeftCord = 163
                    ElseIf spot = 6 Then
                        GetLeftCord = 183
                    ElseIf spot = 7 Then
                        GetLeftCord = 197
                    ElseIf spot = 8 Then
                        GetLeftCord = 97
                    ElseIf spot = 9 Then
                        GetLeftCord = 107
                    ElseIf spot = 10 Then
                        GetLeftCord = 221
                    ElseIf spot = 11 Then
                        GetLeftCord = 217
                    ElseIf spot = 12 Then
                        GetLeftCord = 115
                    ElseIf spot = 13 Then
                        GetLeftCord = 115
                    ElseIf spot = 14 Then
                        GetLeftCord = 233
                    ElseIf spot = 15 Then
                        GetLeftCord = 157
                    ElseIf spot = 16 Then
                        GetLeftCord = 89
                    End If
                End If

            ElseIf Team = 1 Then
                ' Team 1 holding the ball reads the 369 table, the same values the other branch of
                ' Half 1 returns for Team 0 when the possession flips.
                If Possession = 1 Then

                    If spot = 1 Then
                        GetLeftCord = 369
                    ElseIf spot = 2 Then
                        GetLeftCord = 327
                    ElseIf spot = 3 Then
                        GetLeftCord = 330
                    ElseIf spot = 4 Then
                        GetLeftCord = 139
                    ElseIf spot = 5 Then
                        GetLeftCord = 155
                    ElseIf spot = 6 Then
                        GetLeftCord = 213
                    ElseIf spot = 7 Then
                        GetLeftCord = 223
                    ElseIf spot = 8 Then
                        GetLeftCord = 101
                    ElseIf spot = 9 Then
                        GetLeftCord = 107
                    ElseIf spot = 10 Then
                        GetLeftCord = 249
                    ElseIf spot = 11 Then
                        GetLeftCord = 245
                    ElseIf spot = 12 Then
                        GetLeftCord = 135
                    ElseIf spot = 13 Then
                        GetLeftCord = 139
                    ElseIf spot = 14 Then
                        GetLeftCord = 263
                    ElseIf spot = 15 Then
                        GetLeftCord = 186
                    ElseIf spot = 16 Then
                        GetLeftCord = 115
                    End If
                Else
                    If spot = 1 Then
                        GetLeftCord = 660
                    ElseIf spot = 2 Then
                        GetLeftCord = 706
                    ElseIf spot = 3 Then
                        GetLeftCord = 698
                    ElseIf spot = 4 Then
                        GetLeftCord = 866
                    ElseIf spot = 5 Then
                        GetLeftCord = 836
                    ElseIf spot = 6 Then
                        GetLeftCord = 816
                    ElseIf spot = 7 Then
                        GetLeftCord = 802
                    ElseIf spot = 8 Then
                        GetLeftCord = 902
                    ElseIf spot = 9 Then
                        GetLeftCord = 892
                    ElseIf spot = 10 Then
                        GetLeftCord = 778
                    ElseIf spot = 11 Then
                        GetLeftCord = 782
                    ElseIf spot = 12 Then
                        GetLeftCord = 884
                    ElseIf spot = 13 Then
                        GetLeftCord = 884
                    ElseIf spot = 14 Then
                        GetLeftCord = 766
                    ElseIf spot = 15 Then
                        GetLeftCord = 842
                    ElseIf spot = 16 Then
                        GetLeftCord = 910
                    End If
                End If
            End If

        Else

            ' For any Half other than 1, the same tables are reused with the team roles swapped:
            ' Team 1 with Possession 1 reads the 630 table, and Team 1 otherwise reads the 339
            ' table. Team 0, and any Team value besides 1, falls to the Possession test below.
            ' Unlike in Half 1, an unexpected Team value here still gets a coordinate.
            If Team = 1 Then

                If Possession = 1 Then
                    If spot = 1 Then
                        GetLeftCord = 630
                    ElseIf spot = 2 Then
                        GetLeftCord = 672
                    ElseIf spot = 3 Then
                        GetLeftCord = 669
                    ElseIf spot = 4 Then
                        GetLeftCord = 860
                    ElseIf spot = 5 Then
                        GetLeftCord = 844
                    ElseIf spot = 6 Then
                        GetLeftCord = 786
                    ElseIf spot = 7 Then
                        GetLeftCord = 776
                    ElseIf spot = 8 Then
                        GetLeftCord = 898
                    ElseIf spot = 9 Then
                        GetLeftCord = 892
                    ElseIf spot = 10 Then
                        GetLeftCord = 750
                    ElseIf spot = 11 Then
                        GetLeftCord = 754
                    ElseIf spot = 12 Then
                        GetLeftCord = 864
                    ElseIf spot = 13 Then
                        GetLeftCord = 860
                    ElseIf spot = 14 Then
                        GetLeftCord = 736
                    ElseIf spot = 15 Then
                        GetLeftCord = 813
                    ElseIf spot = 16 Then
                        GetLeftCord = 884
                    End If
                Else
                    If spot = 1 Then
                        GetLeftCord = 339
                    ElseIf spot = 2 Then
                        GetLeftCord = 293
                    ElseIf spot = 3 Then
                        GetLeftCord = 301
                    ElseIf spot = 4 Then
                        GetLeftCord = 133
                    ElseIf spot = 5 Then
                        GetLeftCord = 163
                    ElseIf spot = 6 Then
                        GetLeftCord = 183
                    ElseIf spot = 7 Then
                        GetLeftCord = 197
                    ElseIf spot = 8 Then
                        GetLeftCord = 97
                    ElseIf spot = 9 Then
                        GetLeftCord = 107
                    ElseIf spot = 10 Then
                        GetLeftCord = 221
                    ElseIf spot = 11 Then
                        GetLeftCord = 217
                    ElseIf spot = 12 Then
                        GetLeftCord = 115
                    ElseIf spot = 13 Then
                        GetLeftCord = 115
                    ElseIf spot = 14 Then
                        GetLeftCord = 233
                    ElseIf spot = 15 Then
                        GetLeftCord = 157
                    ElseIf spot = 16 Then
                        GetLeftCord = 89
                    End If
                End If

            ElseIf Possession = 0 Then

                ' A Team other than 1 with Possession 0 reads the 369 table here; with any other
                ' Possession it reads the 660 table in the Else branch.
                If spot = 1 Then
                    GetLeftCord = 369
                ElseIf spot = 2 Then
                    GetLeftCord = 327
                ElseIf spot = 3 Then
                    GetLeftCord = 330
                ElseIf spot = 4 Then
                    GetLeftCord = 139
                ElseIf spot = 5 Then
                    GetLeftCord = 155
                ElseIf spot = 6 Then
                    GetLeftCord = 213
                ElseIf spot = 7 Then
                    GetLeftCord = 223
                ElseIf spot = 8 Then
                    GetLeftCord = 101
                ElseIf spot = 9 Then
                    GetLeftCord = 107
                ElseIf spot = 10 Then
                    GetLeftCord = 249
                ElseIf spot = 11 Then
                    GetLeftCord = 245
                ElseIf spot = 12 Then
                    GetLeftCord = 135
                ElseIf spot = 13 Then
                    GetLeftCord = 139
                ElseIf spot = 14 Then
                    GetLeftCord = 263
                ElseIf spot = 15 Then
                    GetLeftCord = 186
                ElseIf spot = 16 Then
                    GetLeftCord = 115
                End If

            Else
                If spot = 1 Then
                    GetLeftCord = 660
                ElseIf spot = 2 Then
                    GetLeftCord = 706
                ElseIf spot = 3 Then
                    GetLeftCord = 698
                ElseIf spot = 4 Then
                    GetLeftCord = 866
                ElseIf spot = 5 Then
                    GetLeftCord = 836
                ElseIf spot = 6 Then
                    GetLeftCord = 816
                ElseIf spot = 7 Then
                    GetLeftCord = 802
                ElseIf spot = 8 Then
                    GetLeftCord = 902
                ElseIf spot = 9 Then
                    GetLeftCord = 892
                ElseIf spot = 10 Then
                    GetLeftCord = 778
                ElseIf spot = 11 Then
                    GetLeftCord = 782
                ElseIf spot = 12 Then
                    GetLeftCord = 884
                ElseIf spot = 13 Then
                    GetLeftCord = 884
                ElseIf spot = 14 Then
                    GetLeftCord = 766
                ElseIf spot = 15 Then
                    GetLeftCord = 842
                ElseIf spot = 16 Then
                    GetLeftCord = 910
                End If


            End If

        End If

    End Function

End Class
