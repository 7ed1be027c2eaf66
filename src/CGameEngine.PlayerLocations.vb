' Places the offense and defense on sixteen numbered court spots for the current stage of a play.
' In each offense array a spot holds a player slot from 1 to 5, or 0 when the spot is empty.
' SetPlayerLocations first decides whether a playbook play goes on or falls back to OffenseSet 0.
' It then clears or keeps the arrays and fills the offense from the rule chosen by OffenseSet,
' PlayStage and PlayVersion, weighted by each player's preference ratings. Next it finds
' BallPosition from where PlayerWithBall landed and places the defense man-to-man or in a zone.
' Last it sets m_MoveType and enables the game screen's MoveTimer.
Partial Public Class CGameEngine
    ''' <summary>
    ''' Read-only alias for m_GameStatus; the placement code reaches the location arrays,
    ''' BallPosition, PlayerWithBall and Possession through it.
    ''' </summary>
    Private ReadOnly Property GameState As g_UGameStatus
        Get
            Return m_GameStatus
        End Get
    End Property
    ''' <summary>
    ''' Read-only alias for m_Play, which carries OffenseSet, DefenseSet, PlayStage and PlayVersion
    ''' for the play in progress.
    ''' </summary>
    Private ReadOnly Property RunningPlay As g_UGame
        Get
            Return m_Play
        End Get
    End Property
    ''' <summary>
    ''' Rebuilds OffenseLocation and DefenseLocation, and clears DefenseLocation2, for
    ''' RunningPlay.PlayStage. The arrays are reset before they are filled, except for sets 2 to 4
    ''' at stage 2, and every pick loop looks for a 0 entry. So the order of the steps below
    ''' matters: a player placed earlier blocks that spot for everyone placed later.
    ''' </summary>
    Private Sub SetPlayerLocations()
        Dim tmpLocationData(16) As Short
        ' Used only by OffenseSet 0 past stage 1: BeenHere(spot) keeps the player who stood there
        ' before the reset. A nonzero entry keeps the spot reserved for that player until he is
        ' placed or his entry is zeroed.
        Dim BeenHere(16) As Short
        Dim j As Short
        Dim tf As Boolean
        Dim t1, v, x, y, z As Short
        ' OffenseSet values above 4 select a playbook play; OffenseSet - 4 is the index into the
        ' team's PlayIDs, so 5 reads PlayIDs(1).
        If RunningPlay.OffenseSet > 4 Then
            ' Once the stage reaches the play's TotalStages, the play is over and the offense
            ' drops to OffenseSet 0 for this and later calls.
            If RunningPlay.PlayStage >= PlayList.Item(Teams(GameState.Possession).PlayIDs(RunningPlay.OffenseSet - 4)).TotalStages Then
                RunningPlay.OffenseSet = 0
            Else
                ' x falls in 2 to 16. The play is abandoned when x is below PlaybookUse, so a
                ' larger PlaybookUse drops the play more often; with PlaybookUse 6, the values 2
                ' to 5 (4 of 15) end it. A value of 2 or less never ends it early.
                x = Int(Rnd() * 15) + 2
                If x < Teams(GameState.Possession).PlaybookUse(RunningPlay.OffenseSet - 4) Then RunningPlay.OffenseSet = 0
            End If
        End If
        ' This first pass decides, spot by spot, whether the previous placement survives, is
        ' remembered in BeenHere, or is simply wiped.
        For x = 1 To 16
            tmpLocationData(x) = GameState.DefenseLocation(x)
            ' Sets 2, 3 and 4 at stage 2 keep last stage's spots: these assignments leave the
            ' arrays as they are, and the later blocks for those sets skip stage 2.
            If RunningPlay.OffenseSet > 1 And RunningPlay.OffenseSet <= 4 And RunningPlay.PlayStage = 2 Then
                GameState.OffenseLocation(x) = GameState.OffenseLocation(x)
                GameState.DefenseLocation(x) = GameState.DefenseLocation(x)
                GameState.DefenseLocation2(x) = GameState.DefenseLocation2(x)
            ElseIf RunningPlay.OffenseSet = 0 And RunningPlay.PlayStage >= 2 Then
                ' Only the offense is remembered; DefenseLocation and DefenseLocation2 are rebuilt
                ' later from the new offense.
                BeenHere(x) = GameState.OffenseLocation(x) 'Save player movement position in the BeenHere position for use in location array later
                GameState.OffenseLocation(x) = 0
                GameState.DefenseLocation(x) = 0
                GameState.DefenseLocation2(x) = 0
            Else
                GameState.OffenseLocation(x) = 0
                GameState.DefenseLocation(x) = 0
                GameState.DefenseLocation2(x) = 0
            End If
        Next
        ' OffenseSet 0 places players by rolling against their preference ratings rather than by a
        ' fixed formation.
        If RunningPlay.OffenseSet = 0 Then
            ' At stage 1 nobody has a previous spot, so each player is placed fresh.
            If RunningPlay.PlayStage = 1 Then
                ' The ball handler is placed first at spot 1, so a teammate's perimeter roll of 1
                ' to 5 can never land on him.
                GameState.OffenseLocation(1) = GameState.PlayerWithBall
                For x = 1 To 5
                    If x <> GameState.PlayerWithBall Then
                        ' t1 runs 1 to 100 and is tested against running totals of the ratings.
                        ' With post 20, dunk 10, jumper 30 and drive 25, 1 to 30 goes inside, 31
                        ' to 60 takes a jumper, 61 to 85 drives and 86 to 100 stays on the
                        ' perimeter.
                        t1 = Int(Rnd() * 100) + 1
                        tf = False
                        ' Inside players take the first free spot in the fixed order 12, 13, 15,
                        ' 8, 9 instead of a random one, so the first inside player always gets 12
                        ' when it is empty.
                        If t1 <= (Players(GameState.Possession, x).Rating_PrefPost + Players(GameState.Possession, x).Rating_PrefDunk) Then 'Player is posting up or dunking
                            ' z counts through the five inside spots in turn; tf becomes True once
                            ' one is claimed, ending the loop.
                            z = 0
                            Do While tf = False
                                z = z + 1
                                If z = 1 Then
                                    If GameState.OffenseLocation(12) = 0 Then
                                        GameState.OffenseLocation(12) = x
                                        tf = True
                                    End If
                                ElseIf z = 2 Then
                                    If GameState.OffenseLocation(13) = 0 Then
                                        GameState.OffenseLocation(13) = x
                                        tf = True
                                    End If
                                ElseIf z = 3 Then
                                    If GameState.OffenseLocation(15) = 0 Then
                                        GameState.OffenseLocation(15) = x
                                        tf = True
                                    End If
                                ElseIf z = 4 Then
                                    If GameState.OffenseLocation(8) = 0 Then
                                        GameState.OffenseLocation(8) = x
                                        tf = True
                                    End If
                                ElseIf z = 5 Then
                                    If GameState.OffenseLocation(9) = 0 Then
                                        GameState.OffenseLocation(9) = x
                                        tf = True
                                    End If
                                End If
                            Loop
                        ElseIf t1 <= (Players(GameState.Possession, x).Rating_PrefPost + Players(GameState.Possession, x).Rating_PrefDunk + Players(GameState.Possession, x).Rating_PrefJumper) Then 'Player is taking jumper
                            ' Jumper shooters retry random spots 6 to 11 (Int(6 * Rnd()) + 6)
                            ' until one is empty.
                            Do While tf = False
                                z = Int(6 * Rnd()) + 6
                                If GameState.OffenseLocation(z) = 0 Then
                                    GameState.OffenseLocation(z) = x
                                    tf = True
                                End If
                            Loop
                        ElseIf t1 <= (Players(GameState.Possession, x).Rating_PrefPost + Players(GameState.Possession, x).Rating_PrefDunk + Players(GameState.Possession, x).Rating_PrefJumper + Players(GameState.Possession, x).Rating_PrefDrive) Then 'Player is going around his defender or getting a lay up
                            ' Drivers retry random spots 2 to 9 (Int(8 * Rnd()) + 2) until one is
                            ' empty.
                            Do While tf = False
                                z = Int(8 * Rnd()) + 2
                                If GameState.OffenseLocation(z) = 0 Then
                                    GameState.OffenseLocation(z) = x
                                    tf = True
                                End If
                            Loop
                        Else
                            ' Players whose roll passes every threshold retry random spots 1 to 5
                            ' until one is empty.
                            Do While tf = False
                                z = Int(5 * Rnd()) + 1
                                If GameState.OffenseLocation(z) = 0 Then
                                    GameState.OffenseLocation(z) = x
                                    tf = True
                                End If
                            Loop
                        End If
                    End If
                Next
            Else
                ' After stage 1 the ball handler stays on BallPosition rather than moving.
                GameState.OffenseLocation(GameState.BallPosition) = GameState.PlayerWithBall
                ' Clearing the ball handler's old entries frees his earlier spot for teammates,
                ' since every later pick also needs BeenHere to be 0.
                For x = 1 To 16
                    If BeenHere(x) = GameState.PlayerWithBall Then BeenHere(x) = 0
                Next
                ' Each teammate rolls again, then either keeps his old spot or moves to a new one
                ' in the zone that his roll chose.
                For x = 1 To 5
                    If x <> GameState.PlayerWithBall Then
                        t1 = Int(Rnd() * 100) + 1
                        tf = False
                        ' Same running-total thresholds as stage 1, with a new roll this stage.
                        If t1 <= (Players(GameState.Possession, x).Rating_PrefPost + Players(GameState.Possession, x).Rating_PrefDunk) Then
                            ' The scan finds the spot this player held last stage. A player with
                            ' no entry in BeenHere is not placed by this branch.
                            For y = 1 To 16
                                If BeenHere(y) = x Then
                                    ' If his old spot is already one of the five inside spots he
                                    ' stays there. His BeenHere entry stays set, which keeps the
                                    ' spot from being offered to anyone else.
                                    If y = 8 Or y = 9 Or y = 12 Or y = 13 Or y = 15 Then
                                        GameState.OffenseLocation(y) = x
                                    Else
                                        ' Otherwise he takes the first inside spot in order 12,
                                        ' 13, 15, 8, 9 that is empty now and not still reserved in
                                        ' BeenHere by a teammate placed later.
                                        z = 0
                                        Do While tf = False
                                            z = z + 1
                                            If z = 1 Then
                                                If GameState.OffenseLocation(12) = 0 And BeenHere(12) = 0 Then
                                                    GameState.OffenseLocation(12) = x
                                                    ' Zeroing his own BeenHere entry releases his old
                                                    ' spot, so teammates placed after him may take it.
                                                    For v = 1 To 16
                                                        If BeenHere(v) = x Then BeenHere(v) = 0
                                                    Next
                                                    tf = True
                                                End If
                                            ElseIf z = 2 Then
                                                If GameState.OffenseLocation(13) = 0 And BeenHere(13) = 0 Then
                                                    GameState.OffenseLocation(13) = x
                                                    For v = 1 To 16
                                                        If BeenHere(v) = x Then BeenHere(v) = 0
                                                    Next
                                                    tf = True
                                                End If
                                            ElseIf z = 3 Then
                                                If GameState.OffenseLocation(15) = 0 And BeenHere(15) = 0 Then
                                                    GameState.OffenseLocation(15) = x
                                                    For v = 1 To 16
                                                        If BeenHere(v) = x Then BeenHere(v) = 0
                                                    Next
                                                    tf = True
                                                End If
                                            ElseIf z = 4 Then
                                                If GameState.OffenseLocation(8) = 0 And BeenHere(8) = 0 Then
                                                    GameState.OffenseLocation(8) = x
                                                    For v = 1 To 16
                                                        If BeenHere(v) = x Then BeenHere(v) = 0
                                                    Next
                                                    tf = True
                                                End If
                                            ElseIf z = 5 Then
                                                If GameState.OffenseLocation(9) = 0 And BeenHere(9) = 0 Then
                                                    GameState.OffenseLocation(9) = x
                                                    For v = 1 To 16
                                                        If BeenHere(v) = x Then BeenHere(v) = 0
                                                    Next
                                                    tf = True
                                                End If
                                            End If
                                        Loop
                                    End If
                                    ' Setting the loop variable to 16 ends the For after this
                                    ' pass, so only the first spot found for this player is acted
                                    ' on.
                                    y = 16
                                End If
                            Next
                        ElseIf t1 <= (Players(GameState.Possession, x).Rating_PrefPost + Players(GameState.Possession, x).Rating_PrefDunk + Players(GameState.Possession, x).Rating_PrefJumper) Then
                            For y = 1 To 16
                                If BeenHere(y) = x Then
                                    ' A jumper already standing in 6 to 11 stays; otherwise he
                                    ' retries random spots 6 to 11 that are empty and unreserved.
                                    If y >= 6 And y <= 11 Then
                                        GameState.OffenseLocation(y) = x
                                    Else
                                        Do While tf = False
                                            z = Int(6 * Rnd()) + 6
                                            If GameState.OffenseLocation(z) = 0 And BeenHere(z) = 0 Then
                                                GameState.OffenseLocation(z) = x
                                                For v = 1 To 16
                                                    If BeenHere(v) = x Then BeenHere(v) = 0
                                                Next
                                                tf = True
                                            End If
                                        Loop
                                    End If
                                    ' Ends the scan once this player has been handled, as above.
                                    y = 16
                                End If
                            Next
                        ElseIf t1 <= (Players(GameState.Possession, x).Rating_PrefPost + Players(GameState.Possession, x).Rating_PrefDunk + Players(GameState.Possession, x).Rating_PrefJumper + Players(GameState.Possession, x).Rating_PrefDrive) Then
                            For y = 1 To 16
                                If BeenHere(y) = x Then
                                    ' A driver already in 2 to 9 stays; otherwise he retries
                                    ' random spots 2 to 9 that are empty and unreserved.
                                    If y >= 2 And y <= 9 Then
                                        GameState.OffenseLocation(y) = x
                                    Else
                                        Do While tf = False
                                            z = Int(8 * Rnd()) + 2
                                            If GameState.OffenseLocation(z) = 0 And BeenHere(z) = 0 Then
                                                GameState.OffenseLocation(z) = x
                                                For v = 1 To 16
                                                    If BeenHere(v) = x Then BeenHere(v) = 0
                                                Next
                                                tf = True
                                            End If
                                        Loop
                                    End If
                                    ' Ends the scan once this player has been handled, as above.
                                    y = 16
                                End If
                            Next
                        Else
                            For y = 1 To 16
                                If BeenHere(y) = x Then
                                    ' A perimeter player already in 1 to 5 stays; otherwise he
                                    ' retries random spots 1 to 5 that are empty and unreserved.
                                    If y >= 1 And y <= 5 Then
                                        GameState.OffenseLocation(y) = x
                                    Else
                                        Do While tf = False
                                            z = Int(5 * Rnd()) + 1
                                            If GameState.OffenseLocation(z) = 0 And BeenHere(z) = 0 Then
                                                GameState.OffenseLocation(z) = x
                                                For v = 1 To 16
                                                    If BeenHere(v) = x Then BeenHere(v) = 0
                                                Next
                                                tf = True
                                            End If
                                        Loop
                                    End If
                                    ' Ends the scan once this player has been handled, as above.
                                    y = 16
                                End If
                            Next
                        End If
                    End If
                Next
            End If
        ElseIf RunningPlay.OffenseSet = 1 Then
            ' One roll is made for the whole formation; it only decides whether player 4 stays on
            ' the perimeter when the ball is at 2 or 3.
            t1 = Int(Rnd() * 100) + 1

            ' Versions 1 and 2 pick a fixed formation from the current BallPosition and assign
            ' players by slot, not by preference. A PlayVersion outside 1 to 4 places no offense
            ' in this set.
            If RunningPlay.PlayVersion = 1 Or RunningPlay.PlayVersion = 2 Then
                If GameState.BallPosition = 1 Then
                    GameState.OffenseLocation(1) = 1
                    GameState.OffenseLocation(2) = 2
                    GameState.OffenseLocation(3) = 3
                    GameState.OffenseLocation(13) = 4
                    GameState.OffenseLocation(14) = 5
                ElseIf GameState.BallPosition = 2 Then
                    GameState.OffenseLocation(1) = 1
                    GameState.OffenseLocation(2) = 2
                    GameState.OffenseLocation(7) = 3
                    ' With Rating_PrefPerim 40, a roll of 1 to 40 puts player 4 at spot 4 and 41
                    ' to 100 sends him to spot 8.
                    If t1 <= Players(GameState.Possession, 4).Rating_PrefPerim Then GameState.OffenseLocation(4) = 4 Else GameState.OffenseLocation(8) = 4
                    GameState.OffenseLocation(10) = 5
                ElseIf GameState.BallPosition = 3 Then
                    GameState.OffenseLocation(1) = 1
                    GameState.OffenseLocation(6) = 2
                    GameState.OffenseLocation(3) = 3
                    ' The mirror of the ball-at-2 case: a roll within Rating_PrefPerim puts player
                    ' 4 at 5, otherwise at 9.
                    If t1 <= Players(GameState.Possession, 4).Rating_PrefPerim Then GameState.OffenseLocation(5) = 4 Else GameState.OffenseLocation(9) = 4
                    GameState.OffenseLocation(11) = 5
                ElseIf GameState.BallPosition = 4 Or GameState.BallPosition = 12 Then
                    GameState.OffenseLocation(1) = 1
                    GameState.OffenseLocation(2) = 2
                    GameState.OffenseLocation(10) = 3
                    GameState.OffenseLocation(4) = 4
                    GameState.OffenseLocation(12) = 5
                ElseIf GameState.BallPosition = 5 Then
                    GameState.OffenseLocation(1) = 1
                    GameState.OffenseLocation(11) = 2
                    GameState.OffenseLocation(3) = 3
                    GameState.OffenseLocation(5) = 4
                    GameState.OffenseLocation(13) = 5
                ElseIf GameState.BallPosition = 6 Or GameState.BallPosition = 9 Then
                    GameState.OffenseLocation(1) = 1
                    GameState.OffenseLocation(6) = 2
                    GameState.OffenseLocation(3) = 3
                    GameState.OffenseLocation(9) = 4
                    GameState.OffenseLocation(11) = 5
                ElseIf GameState.BallPosition = 7 Or GameState.BallPosition = 8 Then
                    GameState.OffenseLocation(1) = 1
                    GameState.OffenseLocation(2) = 2
                    GameState.OffenseLocation(7) = 3
                    GameState.OffenseLocation(8) = 4
                    GameState.OffenseLocation(10) = 5
                ElseIf GameState.BallPosition = 10 Then
                    ' At spot 10 the formation depends on who holds the ball: player 3 there gets
                    ' the same layout as ball at 4 or 12, anyone else gets the layout for 7 or 8.
                    If GameState.PlayerWithBall = 3 Then
                        GameState.OffenseLocation(1) = 1
                        GameState.OffenseLocation(2) = 2
                        GameState.OffenseLocation(10) = 3
                        GameState.OffenseLocation(4) = 4
                        GameState.OffenseLocation(12) = 5
                    Else
                        GameState.OffenseLocation(1) = 1
                        GameState.OffenseLocation(2) = 2
                        GameState.OffenseLocation(7) = 3
                        GameState.OffenseLocation(8) = 4
                        GameState.OffenseLocation(10) = 5
                    End If
                ElseIf GameState.BallPosition = 11 Then
                    ' At spot 11, player 2 holding the ball gets the ball-at-5 layout; anyone else
                    ' gets the layout for 6 or 9.
                    If GameState.PlayerWithBall = 2 Then
                        GameState.OffenseLocation(1) = 1
                        GameState.OffenseLocation(11) = 2
                        GameState.OffenseLocation(3) = 3
                        GameState.OffenseLocation(5) = 4
                        GameState.OffenseLocation(13) = 5
                    Else
                        GameState.OffenseLocation(1) = 1
                        GameState.OffenseLocation(6) = 2
                        GameState.OffenseLocation(3) = 3
                        GameState.OffenseLocation(9) = 4
                        GameState.OffenseLocation(11) = 5
                    End If
                ElseIf GameState.BallPosition = 13 Then
                    ' At spot 13, player 4 holding the ball gets the ball-at-1 layout; anyone else
                    ' gets the ball-at-5 layout.
                    If GameState.PlayerWithBall = 4 Then
                        GameState.OffenseLocation(1) = 1
                        GameState.OffenseLocation(2) = 2
                        GameState.OffenseLocation(3) = 3
                        GameState.OffenseLocation(13) = 4
                        GameState.OffenseLocation(14) = 5
                    Else
                        GameState.OffenseLocation(1) = 1
                        GameState.OffenseLocation(11) = 2
                        GameState.OffenseLocation(3) = 3
                        GameState.OffenseLocation(5) = 4
                        GameState.OffenseLocation(13) = 5
                    End If
                ElseIf GameState.BallPosition = 14 Then
                    GameState.OffenseLocation(1) = 1
                    GameState.OffenseLocation(2) = 2
                    GameState.OffenseLocation(3) = 3
                    GameState.OffenseLocation(13) = 4
                    GameState.OffenseLocation(14) = 5
                Else
                    ' For any other ball spot, the ball handler stays where he is and each
                    ' teammate goes to his slot's default spot: 1, 2, 3, 13 or 14.
                    GameState.OffenseLocation(GameState.BallPosition) = GameState.PlayerWithBall
                    For x = 1 To 5
                        If GameState.PlayerWithBall <> x Then
                            If x = 1 Then
                                GameState.OffenseLocation(1) = x
                            ElseIf x = 2 Then
                                GameState.OffenseLocation(2) = x
                            ElseIf x = 3 Then
                                GameState.OffenseLocation(3) = x
                            ElseIf x = 4 Then
                                GameState.OffenseLocation(13) = x
                            ElseIf x = 5 Then
                                GameState.OffenseLocation(14) = x
                            End If
                        End If
                    Next
                End If
            ElseIf RunningPlay.PlayVersion = 3 Or RunningPlay.PlayVersion = 4 Then
                ' Versions 3 and 4 use their own layouts; for ball spots 1, 12 and 13 they share
                ' the default 1, 2, 3, 13, 14 layout.
                If GameState.BallPosition = 1 Or GameState.BallPosition = 12 Or GameState.BallPosition = 13 Then
                    GameState.OffenseLocation(1) = 1
                    GameState.OffenseLocation(2) = 2
                    GameState.OffenseLocation(3) = 3
                    GameState.OffenseLocation(13) = 4
                    GameState.OffenseLocation(14) = 5
                ElseIf GameState.BallPosition = 2 Then
                    GameState.OffenseLocation(1) = 1
                    GameState.OffenseLocation(2) = 2
                    GameState.OffenseLocation(14) = 3
                    GameState.OffenseLocation(13) = 4
                    GameState.OffenseLocation(12) = 5
                ElseIf GameState.BallPosition = 3 Then
                    GameState.OffenseLocation(1) = 1
                    GameState.OffenseLocation(14) = 2
                    GameState.OffenseLocation(3) = 3
                    GameState.OffenseLocation(13) = 4
                    GameState.OffenseLocation(12) = 5
                ElseIf GameState.BallPosition = 14 Then
                    ' Player 1 always stays at 1 and player 4 always ends at 13; whoever of 2 or 3
                    ' holds the ball takes 14, and otherwise player 5 does.
                    GameState.OffenseLocation(1) = 1
                    If GameState.PlayerWithBall = 2 Then
                        GameState.OffenseLocation(14) = 2
                        GameState.OffenseLocation(3) = 3
                        GameState.OffenseLocation(12) = 5
                    ElseIf GameState.PlayerWithBall = 3 Then
                        GameState.OffenseLocation(2) = 2
                        GameState.OffenseLocation(14) = 3
                        GameState.OffenseLocation(12) = 5
                    Else
                        GameState.OffenseLocation(2) = 2
                        GameState.OffenseLocation(3) = 3
                        GameState.OffenseLocation(14) = 5
                    End If
                    GameState.OffenseLocation(13) = 4
                Else
                    ' Same fallback as in versions 1 and 2: ball handler fixed, teammates at 1, 2,
                    ' 3, 13 and 14 by slot.
                    GameState.OffenseLocation(GameState.BallPosition) = GameState.PlayerWithBall
                    For x = 1 To 5
                        If GameState.PlayerWithBall <> x Then
                            If x = 1 Then
                                GameState.OffenseLocation(1) = x
                            ElseIf x = 2 Then
                                GameState.OffenseLocation(2) = x
                            ElseIf x = 3 Then
                                GameState.OffenseLocation(3) = x
                            ElseIf x = 4 Then
                                GameState.OffenseLocation(13) = x
                            ElseIf x = 5 Then
                                GameState.OffenseLocation(14) = x
                            End If
                        End If
                    Next
                End If
            End If
        ElseIf RunningPlay.OffenseSet = 2 Then
            ' Set 2 is placed only off stage 2; at stage 2 the spots kept by the first pass stand.
            If RunningPlay.PlayStage <> 2 Then
                For x = 1 To 5
                    ' The first called player is found by PlayerID and put at spot 1 before anyone
                    ' else.
                    If Players(GameState.Possession, x).PlayerID = Teams(GameState.Possession).PlayerCalled(1) Then GameState.OffenseLocation(1) = x
                Next
                For x = 1 To 5
                    ' The second called player is placed next, so his roll gets first choice of
                    ' the spots left.
                    If Players(GameState.Possession, x).PlayerID = Teams(GameState.Possession).PlayerCalled(2) Then
                        t1 = Int(Rnd() * 100) + 1
                        tf = False
                        ' Inside rolls send him to a random one of five spots, drawn 1 to 5 and
                        ' mapped to 8, 9, 12, 13 or 15.
                        If t1 <= (Players(GameState.Possession, x).Rating_PrefPost + Players(GameState.Possession, x).Rating_PrefDunk) Then
                            Do While tf = False
                                j = Int(5 * Rnd()) + 1
                                If j = 1 Then
                                    j = 8
                                ElseIf j = 2 Then
                                    j = 9
                                ElseIf j = 3 Then
                                    j = 12
                                ElseIf j = 4 Then
                                    j = 13
                                ElseIf j = 5 Then
                                    j = 15
                                End If
                                If GameState.OffenseLocation(j) = 0 Then
                                    GameState.OffenseLocation(j) = x
                                    tf = True
                                End If
                            Loop
                        ElseIf t1 <= (Players(GameState.Possession, x).Rating_PrefPost + Players(GameState.Possession, x).Rating_PrefDunk + Players(GameState.Possession, x).Rating_PrefJumper + Players(GameState.Possession, x).Rating_PrefDrive) Then
                            ' Both jumper and drive rolls use this one branch, mapping a draw of 1
                            ' to 5 onto spots 6, 7, 10, 11 or 14.
                            Do While tf = False
                                j = Int(5 * Rnd()) + 1
                                If j = 1 Then
                                    j = 6
                                ElseIf j = 2 Then
                                    j = 7
                                ElseIf j = 3 Then
                                    j = 10
                                ElseIf j = 4 Then
                                    j = 11
                                ElseIf j = 5 Then
                                    j = 14
                                End If
                                If GameState.OffenseLocation(j) = 0 Then
                                    GameState.OffenseLocation(j) = x
                                    tf = True
                                End If
                            Loop
                        Else
                            ' Any higher roll keeps him on the perimeter at a random spot 2 to 5;
                            ' spot 1 is left to the first called player.
                            Do While tf = False
                                j = Int(4 * Rnd()) + 2
                                If GameState.OffenseLocation(j) = 0 Then
                                    GameState.OffenseLocation(j) = x
                                    tf = True
                                End If
                            Loop
                        End If
                    End If
                Next
                ' The other three players are placed last, with wider random ranges than the
                ' second called player's.
                For x = 1 To 5
                    If Players(GameState.Possession, x).PlayerID <> Teams(GameState.Possession).PlayerCalled(1) And Players(GameState.Possession, x).PlayerID <> Teams(GameState.Possession).PlayerCalled(2) Then
                        t1 = Int(Rnd() * 100) + 1
                        tf = False
                        If t1 <= (Players(GameState.Possession, x).Rating_PrefPost + Players(GameState.Possession, x).Rating_PrefDunk) Then
                            Do While tf = False
                                ' Inside rolls retry spots 8 to 14 (Int(7 * Rnd()) + 8).
                                j = Int(7 * Rnd()) + 8
                                If GameState.OffenseLocation(j) = 0 Then
                                    GameState.OffenseLocation(j) = x
                                    tf = True
                                End If
                            Loop
                        ElseIf t1 <= (Players(GameState.Possession, x).Rating_PrefPost + Players(GameState.Possession, x).Rating_PrefDunk + Players(GameState.Possession, x).Rating_PrefJumper + Players(GameState.Possession, x).Rating_PrefDrive) Then
                            Do While tf = False
                                ' Jumper and drive rolls retry spots 2 to 9.
                                j = Int(8 * Rnd()) + 2
                                If GameState.OffenseLocation(j) = 0 Then
                                    GameState.OffenseLocation(j) = x
                                    tf = True
                                End If
                            Loop
                        Else
                            Do While tf = False
                                ' Higher rolls retry spots 2 to 5.
                                j = Int(4 * Rnd()) + 2
                                If GameState.OffenseLocation(j) = 0 Then
                                    GameState.OffenseLocation(j) = x
                                    tf = True
                                End If
                            Loop
                        End If
                    End If
                Next
            End If
        ElseIf RunningPlay.OffenseSet = 3 Then
            ' Set 3 is a fixed formation placed only off stage 2.
            If RunningPlay.PlayStage <> 2 Then
                For x = 1 To 5
                    If Players(GameState.Possession, x).PlayerID = Teams(GameState.Possession).PlayerCalled(1) Then
                        GameState.OffenseLocation(6) = x
                        ' BallPosition is set to 6 here, but the scan after the formations sets it
                        ' again from wherever PlayerWithBall stands.
                        GameState.BallPosition = 6
                    End If
                    If Players(GameState.Possession, x).PlayerID = Teams(GameState.Possession).PlayerCalled(2) Then
                        GameState.OffenseLocation(10) = x
                    End If
                Next
                For x = 1 To 5
                    ' Players who were not called take a fixed spot by slot: 1 to 3, 2 to 5, 3 to
                    ' 7, 4 to 11, 5 to 13.
                    If Players(GameState.Possession, x).PlayerID <> Teams(GameState.Possession).PlayerCalled(1) And Players(GameState.Possession, x).PlayerID <> Teams(GameState.Possession).PlayerCalled(2) Then
                        If x = 1 Then
                            GameState.OffenseLocation(3) = 1
                        ElseIf x = 2 Then
                            GameState.OffenseLocation(5) = 2
                        ElseIf x = 3 Then
                            GameState.OffenseLocation(7) = 3
                        ElseIf x = 4 Then
                            GameState.OffenseLocation(11) = 4
                        ElseIf x = 5 Then
                            GameState.OffenseLocation(13) = 5
                        End If
                    End If
                Next
            End If
        ElseIf RunningPlay.OffenseSet = 4 Then
            ' Set 4 is likewise placed only off stage 2.
            If RunningPlay.PlayStage <> 2 Then
                For x = 1 To 5
                    If Players(GameState.Possession, x).PlayerID = Teams(GameState.Possession).PlayerCalled(1) Then GameState.OffenseLocation(1) = x
                    If Players(GameState.Possession, x).PlayerID = Teams(GameState.Possession).PlayerCalled(2) Then
                        ' t1 is reused as a spot here: Int(2 * Rnd()) + 2 sends the second called
                        ' player to 2 or 3 with equal odds.
                        t1 = Int(2 * Rnd()) + 2
                        GameState.OffenseLocation(t1) = x
                    End If
                Next
                For x = 1 To 5
                    ' The others take fixed spots by slot: 1 to 4, 2 to 5, 3 to 7, 4 to 14, 5 to
                    ' 13.
                    If Players(GameState.Possession, x).PlayerID <> Teams(GameState.Possession).PlayerCalled(1) And Players(GameState.Possession, x).PlayerID <> Teams(GameState.Possession).PlayerCalled(2) Then
                        If x = 1 Then
                            GameState.OffenseLocation(4) = 1
                        ElseIf x = 2 Then
                            GameState.OffenseLocation(5) = 2
                        ElseIf x = 3 Then
                            GameState.OffenseLocation(7) = 3
                        ElseIf x = 4 Then
                            GameState.OffenseLocation(14) = 4
                        ElseIf x = 5 Then
                            GameState.OffenseLocation(13) = 5
                        End If
                    End If
                Next
            End If
        ElseIf RunningPlay.OffenseSet > 4 Then
            For x = 1 To 5
                ' A playbook play gives each slot its spot for the current stage through the
                ' play's GetLocation, looked up from PlayList by the team's PlayID.
                GameState.OffenseLocation(PlayList.Item(Teams(GameState.Possession).PlayIDs(RunningPlay.OffenseSet - 4)).GetLocation(x, RunningPlay.PlayStage)) = x
            Next
        End If

        ' BallPosition becomes the spot holding PlayerWithBall; if he appears twice the higher
        ' spot wins, and if he is not placed the old value stays.
        For x = 1 To 16
            If GameState.PlayerWithBall = GameState.OffenseLocation(x) Then GameState.BallPosition = x
        Next

        ' DefenseSet 1 marks each offensive player with his own defender; DefenseSet 2 uses a zone
        ' keyed on the ball. Any other value leaves the defense as the first pass left it.
        If RunningPlay.DefenseSet = 1 Then
            ' Only sets 2 to 4 at stage 2 are skipped, matching the case where the first pass kept
            ' last stage's defense.
            If RunningPlay.OffenseSet <= 1 Or RunningPlay.OffenseSet > 4 Or (RunningPlay.OffenseSet > 1 And RunningPlay.PlayStage <> 2) Then
                For x = 1 To 16
                    ' Each occupied spot gets the defender recorded in that offensive player's
                    ' DefendedBy, so the defender shares his man's spot number.
                    If GameState.OffenseLocation(x) > 0 Then GameState.DefenseLocation(x) = Players(GameState.Possession, GameState.OffenseLocation(x)).DefendedBy
                Next
                ' ApplyDoubleTeam runs after all the base matchups are in place.
                ApplyDoubleTeam()
            End If
        ElseIf RunningPlay.DefenseSet = 2 Then
            ' The zone clears both defense arrays even at stage 2, because its layout depends only
            ' on the newly set BallPosition.
            For x = 1 To 16
                GameState.DefenseLocation(x) = 0
                GameState.DefenseLocation2(x) = 0
            Next
            ' Ball spots 1 to 5 each have their own layout of defenders 1 to 5.
            If GameState.BallPosition = 1 Then
                GameState.DefenseLocation(11) = 1
                GameState.DefenseLocation(10) = 2
                GameState.DefenseLocation(13) = 3
                GameState.DefenseLocation(12) = 4
                GameState.DefenseLocation(15) = 5
            ElseIf GameState.BallPosition = 2 Then
                GameState.DefenseLocation(10) = 1
                GameState.DefenseLocation(2) = 2
                GameState.DefenseLocation(15) = 3
                GameState.DefenseLocation(8) = 4
                GameState.DefenseLocation(12) = 5
            ElseIf GameState.BallPosition = 3 Then
                GameState.DefenseLocation(3) = 1
                GameState.DefenseLocation(11) = 2
                GameState.DefenseLocation(9) = 3
                GameState.DefenseLocation(15) = 4
                GameState.DefenseLocation(13) = 5
            ElseIf GameState.BallPosition = 4 Then
                GameState.DefenseLocation(10) = 1
                GameState.DefenseLocation(6) = 2
                GameState.DefenseLocation(15) = 3
                GameState.DefenseLocation(4) = 4
                GameState.DefenseLocation(12) = 5
            ElseIf GameState.BallPosition = 5 Then
                GameState.DefenseLocation(7) = 1
                GameState.DefenseLocation(11) = 2
                GameState.DefenseLocation(5) = 3
                GameState.DefenseLocation(15) = 4
                GameState.DefenseLocation(13) = 5
            Else
                ' Any other ball spot uses one of two layouts by parity: 8 gives the even layout
                ' with defender 1 at 14, while 7 gives the odd one with defender 1 at 7.
                If (GameState.BallPosition Mod 2) <> 1 Then
                    GameState.DefenseLocation(14) = 1
                    GameState.DefenseLocation(6) = 2
                    GameState.DefenseLocation(15) = 3
                    GameState.DefenseLocation(8) = 4
                    GameState.DefenseLocation(12) = 5
                Else
                    GameState.DefenseLocation(7) = 1
                    GameState.DefenseLocation(14) = 2
                    GameState.DefenseLocation(9) = 3
                    GameState.DefenseLocation(15) = 4
                    GameState.DefenseLocation(13) = 5
                End If
            End If
        End If

        ' The move type is set before MoveTimer is enabled, so the type is in place when the timer
        ' fires.
        m_MoveType = "HC"
        frmGameScreen.MoveTimer.Enabled = True
    End Sub
End Class
