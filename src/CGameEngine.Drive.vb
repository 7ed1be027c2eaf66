' Resolves one drive to the basket by the player holding the ball, moving offense and defense
' entries around the numbered court slots kept in m_GameStatus.OffenseLocation, DefenseLocation
' and DefenseLocation2. ExecuteDrive first rolls a distance from the driver's drive and dunk
' preferences. It then calls CheckForStolenDribble, CheckForOffenseMistake and CheckOneonOne in
' that order, and each result narrows the next branch. A drive that survives relocates the ball,
' may pull one help defender next to it, and ends in a shot or in a pass to the slot that helper
' left. Other outcomes hand off to HandleTurnOver, StatusEndPlay and CheckForSubs, and the
' module-level m_BallDefender is read but never assigned here.
Option Strict Off
Option Explicit On

Partial Public Class CGameEngine

    ''' <summary>
    ''' Read as m_OnCourt(m_GameStatus.Defenders, m_BallDefender) and as the matching m_OnCourtStats
    ''' entry. ExecuteDrive never assigns it, so it must already hold the right defender when the
    ''' drive starts. A value of zero or below skips the DrivesFaced and DrivesStopped counters and
    ''' also skips the recovery roll on the lane side of the court.
    ''' </summary>
    Private m_BallDefender As Short  '// holds defensive player in a fast break situation
    ''' <summary>
    ''' Set to "HC" on each of the three shot or pass exits of ExecuteDrive, just before MoveTimer
    ''' is enabled. No other value is written to it in this method.
    ''' </summary>
    Private m_MoveType As String '//fast break flag

#Region " MISC GLOBAL FUNCTIONS "
    ''' <summary>
    ''' Resolves one drive by the ball handler: steal, offensive mistake, one-on-one, help rotation,
    ''' then shot or pass. It leaves m_Play.PlayFlag as CarryOutAction, FastBreak, ContinuePossession
    ''' or ShootFreeThrow.
    ''' </summary>
    Private Sub ExecuteDrive()

        Dim CanMakeOffPass As Boolean       '// can the offense pass if the ball isn't stolen
        Dim IsOffensiveTurnover As Boolean  '// turnover
        ' Despite its name and comment, this holds the result of CheckForStolenDribble. True sends
        ' the method to the steal branch near the end, which places the ball image and may start a
        ' fast break.
        Dim DidOffenseIsoX As Boolean       '// offense beats defense in isolation and X line is lane in vertical pass
        Dim OffenseDistance As Short        '// final distance for the offense
        ' Holds the driver's drive preference as a whole percentage of drive plus dunk preference,
        ' so it runs from 0 to 100 when both ratings are non-negative.
        Dim DefDistPenalty As Short         '// defense penalty to pass avoiding steal and interception
        ' Stays 0 unless a help defender rotates. The final shot-or-pass test reads
        ' OffenseLocation(Lane), so slot 0 is the one consulted when nobody helped.
        Dim Lane As Short                   '// line that X man is in on vertical pass
        Dim Distance As Short               '// distance based on teammate speed and ball travel speed

        ' Both flags start False so the later combined tests see known values even when the branch
        ' that would set them is skipped.
        CanMakeOffPass = False
        IsOffensiveTurnover = False

        '//FIRST CHECK IF DRIVER TRIES A SHOT
        '//THIS LIMITS THE ABILITY TO PASS UNLESS A FOUL LEADS TO A FREE THROW SHOT
        If m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Rating_PrefDrive + m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Rating_PrefDunk > 0 Then
            ' Example: PrefDrive 60 and PrefDunk 40 give Int(60 / 100 * 100) = 60. OffenseDistance
            ' then becomes 40, so a Distance roll of 1 to 40 (40 percent) sends a winning driver
            ' straight to slot 16. The division always produces a fraction, so no integer rounding
            ' happens before Int.
            DefDistPenalty = CShort(Int((m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Rating_PrefDrive / (m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Rating_PrefDrive + m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Rating_PrefDunk)) * 100))
        Else
            ' When the two preferences sum to zero or less, the division is avoided.
            ' OffenseDistance becomes 100, and every Distance roll of 1 to 100 then passes the
            ' later Distance <= OffenseDistance test.
            DefDistPenalty = 0
        End If
        ' The share is inverted here: the more the driver prefers driving over dunking, the lower
        ' the threshold. A won one-on-one then lands less often in slot 16 and more often in 12,
        ' 13 or 15.
        OffenseDistance = CShort(100 - DefDistPenalty)
        ' Rnd() returns a value in [0, 1), so Int(100 * Rnd()) + 1 yields 1 through 100. It is
        ' rolled once, up front, and compared only when the offense wins the one-on-one.
        Distance = CShort(Int(100 * Rnd()) + 1)

        '// CHECK FOR STOLEN DRIBBLE
        DidOffenseIsoX = CheckForStolenDribble()

        '//IF NOT STOLEN CHECK FOR OFFENSIVE MISTAKE
        If DidOffenseIsoX = False And m_GameStatus.FoulOnPlay = False Then
            ' Reached only when the dribble was not stolen and no foul is pending. FoulOnPlay is
            ' read after CheckForStolenDribble, so any value that call leaves there is honoured.
            IsOffensiveTurnover = CheckForOffenseMistake()
        End If

        '// CHECK IF NO FOUL ON THE BALL HANDLER
        If m_GameStatus.FoulOnPlay = False And IsOffensiveTurnover = False Then

            '// CHECK IF NO STEAL CAUGHT DRIBBLE OR INTERCEPT
            If DidOffenseIsoX = False Then

                '//CHECK IF BALL IS IN MIDDLE OF COURT OR ON DEFENCE SIDE OF LANE
                If m_GameStatus.BallPosition < 12 Or m_GameStatus.BallPosition = 14 Then

                    '//CHECK IF DEFENSE IS NOT ON INBOUND, IF SO, ISIX CAN'T BE DONE
                    If m_Play.DefenseSet <> 2 Then

                        '//if Defense isn't on inbounds or time out ... then move on
                        Dim TempStr As String = CheckOneonOne()
                        ' The drive is counted against m_BallDefender only when it is above zero, and before
                        ' the outcome is known.
                        If m_BallDefender > 0 Then
                            ' Within this method DrivesStopped is bumped only in the Else branch
                            ' below. Here DrivesFaced minus DrivesStopped therefore counts the
                            ' drives on which this defender was beaten.
                            m_OnCourtStats(m_GameStatus.Defenders, m_BallDefender).DrivesFaced = CShort(m_OnCourtStats(m_GameStatus.Defenders, m_BallDefender).DrivesFaced + 1)
                        End If
                        ' Any string other than "Offense" from CheckOneonOne, an empty one
                        ' included, is handled as the defense winning the one-on-one.
                        If TempStr = "Offense" Then

                            '//Check if offense won the ISoX
                            If m_GameStatus.BallPosition Mod 2 = 1 Then
                                '//if ball handler is on the left wing, then cover lane 13 or 15
                                m_GameStatus.OffenseLocation(m_GameStatus.BallPosition) = 0
                                ' Left side, offense won: a Distance within OffenseDistance goes
                                ' to 16 outright. Otherwise the driver takes the first empty slot
                                ' of 13, then 15, and falls back to 16 when both are occupied.
                                If Distance <= OffenseDistance Then
                                    'move to lane on ISOX position
                                    m_GameStatus.OffenseLocation(16) = m_GameStatus.PlayerWithBall
                                    ' The driver's old slot was cleared just before this. The new
                                    ' slot is always 12, 13, 15 or 16, never the old one, so
                                    ' OffenseLocation does not list him twice.
                                    m_GameStatus.BallPosition = 16
                                Else
                                    ' Occupancy is tested by comparing the slot with 0, so a
                                    ' player index of 0 would look like an empty slot everywhere
                                    ' in this method.
                                    If m_GameStatus.OffenseLocation(13) = 0 Then
                                        m_GameStatus.OffenseLocation(13) = m_GameStatus.PlayerWithBall
                                        m_GameStatus.BallPosition = 13
                                    ElseIf m_GameStatus.OffenseLocation(15) = 0 Then
                                        m_GameStatus.OffenseLocation(15) = m_GameStatus.PlayerWithBall
                                        m_GameStatus.BallPosition = 15
                                    Else
                                        m_GameStatus.OffenseLocation(16) = m_GameStatus.PlayerWithBall
                                        m_GameStatus.BallPosition = 16
                                    End If
                                End If
                            Else
                                '//if ball handler is on the right wing, then cover lane 12 or 15
                                m_GameStatus.OffenseLocation(m_GameStatus.BallPosition) = 0
                                ' Right side, offense won: the same Distance test as the left
                                ' side. On a miss the fallback order is 12, then 15, then 16.
                                If Distance <= OffenseDistance Then
                                    'move to lane on ISOX position
                                    m_GameStatus.OffenseLocation(16) = m_GameStatus.PlayerWithBall
                                    m_GameStatus.BallPosition = 16
                                Else '// distance > OffenseDistance
                                    If m_GameStatus.OffenseLocation(12) = 0 Then
                                        m_GameStatus.OffenseLocation(12) = m_GameStatus.PlayerWithBall
                                        m_GameStatus.BallPosition = 12
                                    ElseIf m_GameStatus.OffenseLocation(15) = 0 Then
                                        m_GameStatus.OffenseLocation(15) = m_GameStatus.PlayerWithBall
                                        m_GameStatus.BallPosition = 15
                                    Else
                                        m_GameStatus.OffenseLocation(16) = m_GameStatus.PlayerWithBall
                                        m_GameStatus.BallPosition = 16
                                    End If
                                End If
                            End If

                            ' Help defense reacts only while PassedOffDrive is False. Once a pass
                            ' off an earlier drive has set it, the driver skips the search below,
                            ' keeps CanMakeOffPass False, and the final test forces a shot.
                            If m_Play.PassedOffDrive = False Then
                                '//offense moves into low post
                                If m_GameStatus.BallPosition = 16 Then
                                    '//Check if Anyone Can Block At Lane
                                    If m_GameStatus.DefenseLocation(15) > 0 And (m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(15)).Rating_Block >= 60 Or m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(15)).Rating_Defender >= 70) Then
                                        ' A helper qualifies with Block >= 60 or Defender >= 70.
                                        ' The first qualifier in the order 15, 12, 13 leaves his
                                        ' slot and takes slot 16 beside the driver. Lane records
                                        ' the slot he left, which is where the open teammate will
                                        ' be looked for.
                                        m_GameStatus.DefenseLocation(16) = m_GameStatus.DefenseLocation(15)
                                        m_GameStatus.DefenseLocation(15) = 0
                                        ' Only one helper ever moves, because the ElseIf chain
                                        ' stops at the first qualifier. If nobody qualifies,
                                        ' CanMakeOffPass and Lane keep their starting values.
                                        CanMakeOffPass = True
                                        Lane = 15
                                    ElseIf m_GameStatus.DefenseLocation(12) > 0 And (m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(12)).Rating_Block >= 60 Or m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(12)).Rating_Defender >= 70) Then
                                        m_GameStatus.DefenseLocation(16) = m_GameStatus.DefenseLocation(12)
                                        m_GameStatus.DefenseLocation(12) = 0
                                        CanMakeOffPass = True
                                        Lane = 12
                                    ElseIf m_GameStatus.DefenseLocation(13) > 0 And (m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(13)).Rating_Block >= 60 Or m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(13)).Rating_Defender >= 70) Then
                                        m_GameStatus.DefenseLocation(16) = m_GameStatus.DefenseLocation(13)
                                        m_GameStatus.DefenseLocation(13) = 0
                                        CanMakeOffPass = True
                                        Lane = 13
                                    End If
                                ElseIf m_GameStatus.BallPosition = 15 Then
                                    ' With the ball at 15 the search order is 16, 12, 13. The
                                    ' chosen helper moves into DefenseLocation(15).
                                    If m_GameStatus.DefenseLocation(16) > 0 And (m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(16)).Rating_Block >= 60 Or m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(16)).Rating_Defender >= 70) Then
                                        m_GameStatus.DefenseLocation(15) = m_GameStatus.DefenseLocation(16)
                                        m_GameStatus.DefenseLocation(16) = 0
                                        CanMakeOffPass = True
                                        Lane = 16
                                    ElseIf m_GameStatus.DefenseLocation(12) > 0 And (m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(12)).Rating_Block >= 60 Or m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(12)).Rating_Defender >= 70) Then
                                        m_GameStatus.DefenseLocation(15) = m_GameStatus.DefenseLocation(12)
                                        m_GameStatus.DefenseLocation(12) = 0
                                        CanMakeOffPass = True
                                        Lane = 12
                                    ElseIf m_GameStatus.DefenseLocation(13) > 0 And (m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(13)).Rating_Block >= 60 Or m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(13)).Rating_Defender >= 70) Then
                                        m_GameStatus.DefenseLocation(15) = m_GameStatus.DefenseLocation(13)
                                        m_GameStatus.DefenseLocation(13) = 0
                                        CanMakeOffPass = True
                                        Lane = 13
                                    End If
                                ElseIf m_GameStatus.BallPosition = 12 Then
                                    ' With the ball at 12 the order is 15, 8, 13, so a helper can
                                    ' also come from slot 8 outside the lane.
                                    If m_GameStatus.DefenseLocation(15) > 0 And (m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(15)).Rating_Block >= 60 Or m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(15)).Rating_Defender >= 70) Then
                                        m_GameStatus.DefenseLocation(12) = m_GameStatus.DefenseLocation(15)
                                        m_GameStatus.DefenseLocation(15) = 0
                                        CanMakeOffPass = True
                                        Lane = 15
                                    ElseIf m_GameStatus.DefenseLocation(8) > 0 And (m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(8)).Rating_Block >= 60 Or m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(8)).Rating_Defender >= 70) Then
                                        m_GameStatus.DefenseLocation(12) = m_GameStatus.DefenseLocation(8)
                                        m_GameStatus.DefenseLocation(8) = 0
                                        CanMakeOffPass = True
                                        Lane = 8
                                    ElseIf m_GameStatus.DefenseLocation(13) > 0 And (m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(13)).Rating_Block >= 60 Or m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(13)).Rating_Defender >= 70) Then
                                        m_GameStatus.DefenseLocation(12) = m_GameStatus.DefenseLocation(13)
                                        m_GameStatus.DefenseLocation(13) = 0
                                        CanMakeOffPass = True
                                        Lane = 13
                                    End If
                                ElseIf m_GameStatus.BallPosition = 13 Then
                                    ' With the ball at 13 the order is 15, 9, 12, with slot 9 as
                                    ' the outside candidate.
                                    If m_GameStatus.DefenseLocation(15) > 0 And (m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(15)).Rating_Block >= 60 Or m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(15)).Rating_Defender >= 70) Then
                                        m_GameStatus.DefenseLocation(13) = m_GameStatus.DefenseLocation(15)
                                        m_GameStatus.DefenseLocation(15) = 0
                                        CanMakeOffPass = True
                                        Lane = 15
                                    ElseIf m_GameStatus.DefenseLocation(9) > 0 And (m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(9)).Rating_Block >= 60 Or m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(9)).Rating_Defender >= 70) Then
                                        m_GameStatus.DefenseLocation(13) = m_GameStatus.DefenseLocation(9)
                                        m_GameStatus.DefenseLocation(9) = 0
                                        CanMakeOffPass = True
                                        Lane = 9
                                    ElseIf m_GameStatus.DefenseLocation(12) > 0 And (m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(12)).Rating_Block >= 60 Or m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(12)).Rating_Defender >= 70) Then
                                        m_GameStatus.DefenseLocation(13) = m_GameStatus.DefenseLocation(12)
                                        m_GameStatus.DefenseLocation(12) = 0
                                        CanMakeOffPass = True
                                        Lane = 12
                                    End If
                                End If
                                If CanMakeOffPass = True Then
                                    ' The offensive-foul check on a won drive runs only when a
                                    ' helper arrived. Its result replaces FoulOnPlay, and True
                                    ' later routes the drive to HandleTurnOver instead of a shot
                                    ' or pass.
                                    m_GameStatus.FoulOnPlay = CheckForOffFoul()
                                End If
                            End If
                        Else
                            ' Like DrivesFaced, this counter is updated only when m_BallDefender is above zero.
                            If m_BallDefender > 0 Then
                                m_OnCourtStats(m_GameStatus.Defenders, m_BallDefender).DrivesStopped = CShort(m_OnCourtStats(m_GameStatus.Defenders, m_BallDefender).DrivesStopped + 1)
                            End If
                            ' On a lost one-on-one the offensive-foul check always runs, unlike
                            ' the winning path, where it needs a help rotation first.
                            m_GameStatus.FoulOnPlay = CheckForOffFoul()
                            Dim bVal As Boolean = False
                            ' Odd slots are the left side. The driver is pushed back to a random
                            ' free slot among 7, 11, 9, 13 and 15, and his own defender, taken
                            ' from DefendedBy, is written to the same slot. Both entries at the
                            ' old slot are cleared first.
                            If m_GameStatus.BallPosition Mod 2 = 1 Then
                                '//if offense loses one on one , ball goes into middle
                                m_GameStatus.OffenseLocation(m_GameStatus.BallPosition) = 0
                                m_GameStatus.DefenseLocation(m_GameStatus.BallPosition) = 0
                                ' The loop rerolls until it picks an empty slot and has no other
                                ' exit. At least one of the five candidate slots must therefore be
                                ' free whenever this branch runs.
                                While Not bVal
                                    '//get random pass target
                                    Dim BP As Short = CShort(Int(5 * Rnd()) + 1)
                                    ' Example: BP = 3 checks slot 9. If a teammate already stands
                                    ' there, bVal stays False and the loop rolls again with equal
                                    ' odds for all five choices.
                                    If BP = 1 Then
                                        If m_GameStatus.OffenseLocation(7) = 0 Then
                                            m_GameStatus.OffenseLocation(7) = m_GameStatus.PlayerWithBall
                                            ' DefendedBy is looked up from the driver's own
                                            ' m_OnCourt entry, so the defender follows his man
                                            ' rather than staying at the old slot.
                                            m_GameStatus.DefenseLocation(7) = m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).DefendedBy
                                            m_GameStatus.BallPosition = 7
                                            bVal = True
                                        End If
                                    ElseIf BP = 2 Then
                                        If m_GameStatus.OffenseLocation(11) = 0 Then
                                            m_GameStatus.OffenseLocation(11) = m_GameStatus.PlayerWithBall
                                            m_GameStatus.DefenseLocation(11) = m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).DefendedBy
                                            m_GameStatus.BallPosition = 11
                                            bVal = True
                                        End If
                                    ElseIf BP = 3 Then
                                        If m_GameStatus.OffenseLocation(9) = 0 Then
                                            m_GameStatus.OffenseLocation(9) = m_GameStatus.PlayerWithBall
                                            m_GameStatus.DefenseLocation(9) = m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).DefendedBy
                                            m_GameStatus.BallPosition = 9
                                            bVal = True
                                        End If
                                    ElseIf BP = 4 Then
                                        If m_GameStatus.OffenseLocation(13) = 0 Then
                                            m_GameStatus.OffenseLocation(13) = m_GameStatus.PlayerWithBall
                                            m_GameStatus.DefenseLocation(13) = m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).DefendedBy
                                            m_GameStatus.BallPosition = 13
                                            bVal = True
                                        End If
                                    ElseIf BP = 5 Then
                                        If m_GameStatus.OffenseLocation(15) = 0 Then
                                            m_GameStatus.OffenseLocation(15) = m_GameStatus.PlayerWithBall
                                            m_GameStatus.DefenseLocation(15) = m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).DefendedBy
                                            m_GameStatus.BallPosition = 15
                                            bVal = True
                                        End If
                                    End If
                                End While

                            Else
                                '//if offense loses one on one , ball goes into middle
                                m_GameStatus.OffenseLocation(m_GameStatus.BallPosition) = 0
                                ' Right side mirror of the relocation above, with candidates 6,
                                ' 10, 8, 12 and 15. Offense and defense entries at the old slot
                                ' are cleared before the loop.
                                m_GameStatus.DefenseLocation(m_GameStatus.BallPosition) = 0
                                While Not bVal
                                    '//get random pass target
                                    Dim BP As Short = CShort(Int(5 * Rnd()) + 1)
                                    ' Each hit writes the driver into OffenseLocation, his
                                    ' defender into DefenseLocation and the slot into BallPosition
                                    ' together, keeping the three in agreement.
                                    If BP = 1 Then
                                        If m_GameStatus.OffenseLocation(6) = 0 Then
                                            m_GameStatus.OffenseLocation(6) = m_GameStatus.PlayerWithBall
                                            m_GameStatus.DefenseLocation(6) = m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).DefendedBy
                                            m_GameStatus.BallPosition = 6
                                            bVal = True
                                        End If
                                    ElseIf BP = 2 Then
                                        If m_GameStatus.OffenseLocation(10) = 0 Then
                                            m_GameStatus.OffenseLocation(10) = m_GameStatus.PlayerWithBall
                                            m_GameStatus.DefenseLocation(10) = m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).DefendedBy
                                            m_GameStatus.BallPosition = 10
                                            bVal = True
                                        End If
                                    ElseIf BP = 3 Then
                                        If m_GameStatus.OffenseLocation(8) = 0 Then
                                            m_GameStatus.OffenseLocation(8) = m_GameStatus.PlayerWithBall
                                            m_GameStatus.DefenseLocation(8) = m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).DefendedBy
                                            m_GameStatus.BallPosition = 8
                                            bVal = True
                                        End If
                                    ElseIf BP = 4 Then
                                        If m_GameStatus.OffenseLocation(12) = 0 Then
                                            m_GameStatus.OffenseLocation(12) = m_GameStatus.PlayerWithBall
                                            m_GameStatus.DefenseLocation(12) = m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).DefendedBy
                                            m_GameStatus.BallPosition = 12
                                            bVal = True
                                        End If
                                    ElseIf BP = 5 Then
                                        If m_GameStatus.OffenseLocation(15) = 0 Then
                                            m_GameStatus.OffenseLocation(15) = m_GameStatus.PlayerWithBall
                                            m_GameStatus.DefenseLocation(15) = m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).DefendedBy
                                            m_GameStatus.BallPosition = 15
                                            bVal = True
                                        End If
                                    End If
                                End While
                            End If
                                ' Same help search as the winning path, but the helper is recorded
                                ' in DefenseLocation2 at the ball's slot. This leaves untouched
                                ' the DefendedBy entry that the relocation just wrote into
                                ' DefenseLocation there. Search orders per slot match the winning
                                ' path: 15, 12, 13 for 16; 16, 12, 13 for 15; 15, 8, 13 for 12;
                                ' 15, 9, 12 for 13.
                                If m_Play.PassedOffDrive = False Then
                                    '//offense moves into low post
                                    If m_GameStatus.BallPosition = 16 Then
                                        '//Check if Anyone Can Block At Lane
                                        If m_GameStatus.DefenseLocation(15) > 0 And (m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(15)).Rating_Block >= 60 Or m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(15)).Rating_Defender >= 70) Then
                                            ' The helper's old DefenseLocation slot is still
                                            ' cleared, so he appears only in DefenseLocation2
                                            ' after the move.
                                            m_GameStatus.DefenseLocation2(16) = m_GameStatus.DefenseLocation(15)
                                            m_GameStatus.DefenseLocation(15) = 0
                                            CanMakeOffPass = True
                                            Lane = 15
                                        ElseIf m_GameStatus.DefenseLocation(12) > 0 And (m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(12)).Rating_Block >= 60 Or m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(12)).Rating_Defender >= 70) Then
                                            m_GameStatus.DefenseLocation2(16) = m_GameStatus.DefenseLocation(12)
                                            m_GameStatus.DefenseLocation(12) = 0
                                            CanMakeOffPass = True
                                            Lane = 12
                                        ElseIf m_GameStatus.DefenseLocation(13) > 0 And (m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(13)).Rating_Block >= 60 Or m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(13)).Rating_Defender >= 70) Then
                                            m_GameStatus.DefenseLocation2(16) = m_GameStatus.DefenseLocation(13)
                                            m_GameStatus.DefenseLocation(13) = 0
                                            CanMakeOffPass = True
                                            Lane = 13
                                        End If
                                    ElseIf m_GameStatus.BallPosition = 15 Then
                                        If m_GameStatus.DefenseLocation(16) > 0 And (m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(16)).Rating_Block >= 60 Or m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(16)).Rating_Defender >= 70) Then
                                            ' Lane again records the helper's vacated slot, and
                                            ' the final test uses it as the pass target.
                                            m_GameStatus.DefenseLocation2(15) = m_GameStatus.DefenseLocation(16)
                                            m_GameStatus.DefenseLocation(16) = 0
                                            CanMakeOffPass = True
                                            Lane = 16
                                        ElseIf m_GameStatus.DefenseLocation(12) > 0 And (m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(12)).Rating_Block >= 60 Or m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(12)).Rating_Defender >= 70) Then
                                            m_GameStatus.DefenseLocation2(15) = m_GameStatus.DefenseLocation(12)
                                            m_GameStatus.DefenseLocation(12) = 0
                                            CanMakeOffPass = True
                                            Lane = 12
                                        ElseIf m_GameStatus.DefenseLocation(13) > 0 And (m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(13)).Rating_Block >= 60 Or m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(13)).Rating_Defender >= 70) Then
                                            m_GameStatus.DefenseLocation2(15) = m_GameStatus.DefenseLocation(13)
                                            m_GameStatus.DefenseLocation(13) = 0
                                            CanMakeOffPass = True
                                            Lane = 13
                                        End If
                                    ElseIf m_GameStatus.BallPosition = 12 Then
                                        If m_GameStatus.DefenseLocation(15) > 0 And (m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(15)).Rating_Block >= 60 Or m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(15)).Rating_Defender >= 70) Then
                                            m_GameStatus.DefenseLocation2(12) = m_GameStatus.DefenseLocation(15)
                                            m_GameStatus.DefenseLocation(15) = 0
                                            CanMakeOffPass = True
                                            Lane = 15
                                        ElseIf m_GameStatus.DefenseLocation(8) > 0 And (m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(8)).Rating_Block >= 60 Or m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(8)).Rating_Defender >= 70) Then
                                            m_GameStatus.DefenseLocation2(12) = m_GameStatus.DefenseLocation(8)
                                            m_GameStatus.DefenseLocation(8) = 0
                                            CanMakeOffPass = True
                                            Lane = 8
                                        ElseIf m_GameStatus.DefenseLocation(13) > 0 And (m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(13)).Rating_Block >= 60 Or m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(13)).Rating_Defender >= 70) Then
                                            m_GameStatus.DefenseLocation2(12) = m_GameStatus.DefenseLocation(13)
                                            m_GameStatus.DefenseLocation(13) = 0
                                            CanMakeOffPass = True
                                            Lane = 13
                                        End If
                                    ElseIf m_GameStatus.BallPosition = 13 Then
                                        If m_GameStatus.DefenseLocation(15) > 0 And (m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(15)).Rating_Block >= 60 Or m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(15)).Rating_Defender >= 70) Then
                                            m_GameStatus.DefenseLocation2(13) = m_GameStatus.DefenseLocation(15)
                                            m_GameStatus.DefenseLocation(15) = 0
                                            CanMakeOffPass = True
                                            Lane = 15
                                        ElseIf m_GameStatus.DefenseLocation(9) > 0 And (m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(9)).Rating_Block >= 60 Or m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(9)).Rating_Defender >= 70) Then
                                            m_GameStatus.DefenseLocation2(13) = m_GameStatus.DefenseLocation(9)
                                            m_GameStatus.DefenseLocation(9) = 0
                                            CanMakeOffPass = True
                                            Lane = 9
                                        ElseIf m_GameStatus.DefenseLocation(12) > 0 And (m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(12)).Rating_Block >= 60 Or m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(12)).Rating_Defender >= 70) Then
                                            m_GameStatus.DefenseLocation2(13) = m_GameStatus.DefenseLocation(12)
                                            m_GameStatus.DefenseLocation(12) = 0
                                            CanMakeOffPass = True
                                            Lane = 12
                                        End If
                                    End If
                                End If
                        End If '//CHECK IF DEFENSE IS SETTING UP FROM AN IN BOUNDS
                    Else
                        ' With DefenseSet equal to 2 no one-on-one is played and no defender is
                        ' counted or moved. The driver relocates to a random free slot, and only
                        ' OffenseLocation and BallPosition change.
                        Dim bVal As Boolean = False
                        ' From slot 1 five targets are possible: 10, 11, 6, 7 and 14. Other odd
                        ' slots use four (7, 11, 9, 14), and even slots use four (6, 10, 8, 14).
                        ' Each loop rerolls until it hits an empty slot.
                        If m_GameStatus.BallPosition = 1 Then
                            '//If IsInbounds in the pocket then pass to any other pocket spot
                            m_GameStatus.OffenseLocation(m_GameStatus.BallPosition) = 0
                            While bVal = False
                                ' Int(5 * Rnd()) + 1 gives 1 to 5 with equal odds, so each
                                ' candidate has a one-in-five chance per pass of the loop.
                                Dim BP As Short = CShort(Int(5 * Rnd()) + 1)
                                If BP = 1 Then
                                    If m_GameStatus.OffenseLocation(10) = 0 Then
                                        m_GameStatus.OffenseLocation(10) = m_GameStatus.PlayerWithBall
                                        ' Unlike the lost one-on-one path, DefenseLocation is not
                                        ' updated here, so defenders keep their current slots.
                                        m_GameStatus.BallPosition = 10
                                        bVal = True
                                    End If
                                ElseIf BP = 2 Then
                                    If m_GameStatus.OffenseLocation(11) = 0 Then
                                        m_GameStatus.OffenseLocation(11) = m_GameStatus.PlayerWithBall
                                        m_GameStatus.BallPosition = 11
                                        bVal = True
                                    End If
                                ElseIf BP = 3 Then
                                    If m_GameStatus.OffenseLocation(6) = 0 Then
                                        m_GameStatus.OffenseLocation(6) = m_GameStatus.PlayerWithBall
                                        m_GameStatus.BallPosition = 6
                                        bVal = True
                                    End If
                                ElseIf BP = 4 Then
                                    If m_GameStatus.OffenseLocation(7) = 0 Then
                                        m_GameStatus.OffenseLocation(7) = m_GameStatus.PlayerWithBall
                                        m_GameStatus.BallPosition = 7
                                        bVal = True
                                    End If
                                ElseIf BP = 5 Then
                                    If m_GameStatus.OffenseLocation(14) = 0 Then
                                        m_GameStatus.OffenseLocation(14) = m_GameStatus.PlayerWithBall
                                        m_GameStatus.BallPosition = 14
                                        bVal = True
                                    End If
                                End If
                            End While
                        ElseIf m_GameStatus.BallPosition Mod 2 = 1 Then
                            '//If IsInbounds to left side
                            m_GameStatus.OffenseLocation(m_GameStatus.BallPosition) = 0
                            While bVal = False
                                ' Only four targets exist on this side, so the roll is over 1 to
                                ' 4.
                                Dim BP As Short = CShort(Int(4 * Rnd()) + 1)
                                If BP = 1 Then
                                    If m_GameStatus.OffenseLocation(7) = 0 Then
                                        m_GameStatus.OffenseLocation(7) = m_GameStatus.PlayerWithBall
                                        ' As on the other inbound branches, the loop ends only
                                        ' when the chosen slot is empty. At least one of 7, 11, 9
                                        ' and 14 must be free.
                                        m_GameStatus.BallPosition = 7
                                        bVal = True
                                    End If
                                ElseIf BP = 2 Then
                                    If m_GameStatus.OffenseLocation(11) = 0 Then
                                        m_GameStatus.OffenseLocation(11) = m_GameStatus.PlayerWithBall
                                        m_GameStatus.BallPosition = 11
                                        bVal = True
                                    End If
                                ElseIf BP = 3 Then
                                    If m_GameStatus.OffenseLocation(9) = 0 Then
                                        m_GameStatus.OffenseLocation(9) = m_GameStatus.PlayerWithBall
                                        m_GameStatus.BallPosition = 9
                                        bVal = True
                                    End If
                                ElseIf BP = 4 Then
                                    If m_GameStatus.OffenseLocation(14) = 0 Then
                                        m_GameStatus.OffenseLocation(14) = m_GameStatus.PlayerWithBall
                                        m_GameStatus.BallPosition = 14
                                        bVal = True
                                    End If

                                End If
                            End While
                        Else
                            '//If IsInbounds to right side
                            m_GameStatus.OffenseLocation(m_GameStatus.BallPosition) = 0
                            While bVal = False
                                ' Right-side inbound mirror with targets 6, 10, 8 and 14, rolled
                                ' over 1 to 4.
                                Dim BP As Short = CShort(Int(4 * Rnd()) + 1)
                                If BP = 1 Then
                                    If m_GameStatus.OffenseLocation(6) = 0 Then
                                        m_GameStatus.OffenseLocation(6) = m_GameStatus.PlayerWithBall
                                        m_GameStatus.BallPosition = 6
                                        bVal = True
                                    End If
                                ElseIf BP = 2 Then
                                    If m_GameStatus.OffenseLocation(10) = 0 Then
                                        m_GameStatus.OffenseLocation(10) = m_GameStatus.PlayerWithBall
                                        m_GameStatus.BallPosition = 10
                                        bVal = True
                                    End If
                                ElseIf BP = 3 Then
                                    If m_GameStatus.OffenseLocation(8) = 0 Then
                                        m_GameStatus.OffenseLocation(8) = m_GameStatus.PlayerWithBall
                                        m_GameStatus.BallPosition = 8
                                        bVal = True
                                    End If
                                ElseIf BP = 4 Then
                                    If m_GameStatus.OffenseLocation(14) = 0 Then
                                        m_GameStatus.OffenseLocation(14) = m_GameStatus.PlayerWithBall
                                        m_GameStatus.BallPosition = 14
                                        bVal = True
                                    End If

                                End If
                            End While
                        End If
                    End If
                Else
                    '// BALL HANDLER IS ON OFFENCE SIDE OF THE LANE
                    If m_Play.DefenseSet <> 2 Then
                        ' This side takes ball slots 12, 13, 15 and 16, that is anything not below
                        ' 12 other than 14. The recovery roll needs both DefenseSet other than 2
                        ' and a positive m_BallDefender. Without them the driver moves to 16
                        ' unopposed and no helper is searched for.
                        If m_BallDefender > 0 Then
                            '//if Defense isn't on inbounds or time out ... then move on
                            '//if defense recovers in fast break, they check ISOX
                            Dim R As Short = CShort(Int(Rnd() * 100) + 1)
                            ' Example: Rating_Defender 75 gives a threshold of 65, so R of 1 to 65
                            ' (65 percent) lets the defender recover. A rating of 10 or less never
                            ' recovers, because R is at least 1.
                            If R <= m_OnCourt(m_GameStatus.Defenders, m_BallDefender).Rating_Defender - 10 Then
                                '//if on play covered by defense, if defense wins ISOX then covers lane 16
                                m_GameStatus.DefenseLocation(m_GameStatus.BallPosition) = 0
                                ' The ball's slot in DefenseLocation is cleared and m_BallDefender
                                ' is written to 16, where the driver is about to move.
                                m_GameStatus.DefenseLocation(16) = m_BallDefender
                                If m_Play.PassedOffDrive = False Then
                                    ' The helper goes to DefenseLocation2 because
                                    ' DefenseLocation(16) now holds m_BallDefender, and writing there would
                                    ' overwrite him.
                                    If m_GameStatus.DefenseLocation(15) > 0 And (m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(15)).Rating_Block >= 60 Or m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(15)).Rating_Defender >= 70) Then
                                        ' Help candidates are checked in the order 15, 12, 13 with
                                        ' the same rating thresholds, and the first qualifier's
                                        ' slot becomes Lane.
                                        m_GameStatus.DefenseLocation2(16) = m_GameStatus.DefenseLocation(15)
                                        m_GameStatus.DefenseLocation(15) = 0
                                        CanMakeOffPass = True
                                        Lane = 15
                                    ElseIf m_GameStatus.DefenseLocation(12) > 0 And (m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(12)).Rating_Block >= 60 Or m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(12)).Rating_Defender >= 70) Then
                                        m_GameStatus.DefenseLocation2(16) = m_GameStatus.DefenseLocation(12)
                                        m_GameStatus.DefenseLocation(12) = 0
                                        CanMakeOffPass = True
                                        Lane = 12
                                    ElseIf m_GameStatus.DefenseLocation(13) > 0 And (m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(13)).Rating_Block >= 60 Or m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(13)).Rating_Defender >= 70) Then
                                        m_GameStatus.DefenseLocation2(16) = m_GameStatus.DefenseLocation(13)
                                        m_GameStatus.DefenseLocation(13) = 0
                                        CanMakeOffPass = True
                                        Lane = 13
                                    End If
                                End If
                            Else
                                '//defense fast break recovery fails the ISOX roll and ball handler has beaten it
                                If m_Play.PassedOffDrive = False Then
                                    ' With the defender beaten, a helper may move straight into
                                    ' DefenseLocation(16). Each candidate is skipped when it is
                                    ' the ball's own slot, so the defender at the driver's current
                                    ' spot is never chosen as help.
                                    If m_GameStatus.DefenseLocation(15) > 0 And (m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(15)).Rating_Block >= 60 Or m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(15)).Rating_Defender >= 70) And m_GameStatus.BallPosition <> 15 Then
                                        m_GameStatus.DefenseLocation(16) = m_GameStatus.DefenseLocation(15)
                                        m_GameStatus.DefenseLocation(15) = 0
                                        CanMakeOffPass = True
                                        Lane = 15
                                    ElseIf m_GameStatus.DefenseLocation(12) > 0 And (m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(12)).Rating_Block >= 60 Or m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(12)).Rating_Defender >= 70) And m_GameStatus.BallPosition <> 12 Then
                                        m_GameStatus.DefenseLocation(16) = m_GameStatus.DefenseLocation(12)
                                        m_GameStatus.DefenseLocation(12) = 0
                                        CanMakeOffPass = True
                                        Lane = 12
                                    ElseIf m_GameStatus.DefenseLocation(13) > 0 And (m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(13)).Rating_Block >= 60 Or m_OnCourt(m_GameStatus.Defenders, m_GameStatus.DefenseLocation(13)).Rating_Defender >= 70) And m_GameStatus.BallPosition <> 13 Then
                                        m_GameStatus.DefenseLocation(16) = m_GameStatus.DefenseLocation(13)
                                        m_GameStatus.DefenseLocation(13) = 0
                                        CanMakeOffPass = True
                                        Lane = 13
                                    End If
                                End If
                            End If
                        End If
                    End If
                    '// offense moves into low post
                    m_GameStatus.OffenseLocation(m_GameStatus.BallPosition) = 0
                    m_GameStatus.OffenseLocation(16) = m_GameStatus.PlayerWithBall
                    m_GameStatus.BallPosition = 16
                End If

                ' Both court sides meet here. A FoulOnPlay set by CheckForOffFoul turns the drive
                ' into a turnover in the Else branch instead of a shot or pass.
                If m_GameStatus.FoulOnPlay = False Then
                    ' A shot is forced when any of these holds: no helper rotated, Passing under
                    ' 85, no teammate at the Lane slot, or a shot clock under 5. VB's Or does not
                    ' short-circuit, so OffenseLocation(Lane) is read even while Lane is still 0.
                    If CanMakeOffPass = False Or m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Rating_Passing < 85 Or m_GameStatus.OffenseLocation(Lane) = 0 Or m_GameStatus.ShotClock < 5 Then
                        '//MAN IN THE LOW POST SHOOTS AND RECEIVES ASSIST
                        CheckIfPass(1)
                        ' The shot and pass exits set the same PlayFlag, m_MoveType and MoveTimer
                        ' values. Only PlayerDecision and the pass fields differ, so a change to
                        ' one exit usually needs the same change in the other two.
                        m_Play.PlayerDecision = "Shot"
                        m_Play.PlayFlag = "CarryOutAction"
                        m_MoveType = "HC"
                        ' The method returns right after enabling MoveTimer. The chosen action is
                        ' described only by PlayerDecision, PlayFlag and m_MoveType at this point.
                        frmGameScreen.MoveTimer.Enabled = True
                    Else
                        ' Example: Passing 90 and Scoring 60 give Int(90 / 150 * 100) = 60, so R
                        ' of 1 to 60 (60 percent) passes. Any higher roll makes the driver shoot
                        ' anyway.
                        Dim R As Short = CShort(Int(100 * Rnd()) + 1)
                        If R <= Int(m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Rating_Passing / (m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Rating_Passing + m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Rating_Scoring) * 100) Then
                            ' While PassedOffDrive stays True, later calls skip every help search,
                            ' which blocks a second help rotation off a follow-up drive.
                            m_Play.PassedOffDrive = True
                            ' The pass goes to whichever teammate stands in the slot the helper
                            ' left. The earlier test has already ruled out that slot being empty.
                            m_Play.PassTarget = m_GameStatus.OffenseLocation(Lane)
                            m_Play.PlayerDecision = "Pass"
                            m_Play.PlayFlag = "CarryOutAction"
                            m_MoveType = "HC"
                            frmGameScreen.MoveTimer.Enabled = True
                        Else
                            '//MAN IN THE LOW POST SHOOTS AND RECEIVES ASSIST
                            CheckIfPass(1)
                            m_Play.PlayerDecision = "Shot"
                            m_Play.PlayFlag = "CarryOutAction"
                            m_MoveType = "HC"
                            frmGameScreen.MoveTimer.Enabled = True
                        End If
                    End If
                Else
                    ' On an offensive foul the possession ends without any ball-image placement or
                    ' fast-break roll, unlike the stolen-dribble path below.
                    HandleTurnOver()
                    StatusEndPlay()
                    CheckForSubs()
                    m_Play.PlayFlag = "ContinuePossession"
                End If

                '//IF THERE'S A STEAL OR IF INTERCEPT > STEAL DO THIS

            Else
                ' Stolen-dribble path. The image placement below reads Possession and
                ' PlayerWithBall after HandleTurnOver has run, so it uses whatever values that
                ' call leaves.
                Dim x As Short
                HandleTurnOver()

                ' Quarters 1 and 2 and quarters 3 onward are mirror images. The ball image sits 18
                ' units to one side or 30 to the other of the player's control, and 8 below its
                ' top. gvf is used for Possession 0 and B7AAA otherwise.
                If m_GameStatus.Quarter <= 2 Then
                    '// dealing with the basket on the left
                    If m_GameStatus.Possession = 0 Then
                        frmGameScreen.imgBall.Left = gvf(m_GameStatus.PlayerWithBall).Left - 18
                        frmGameScreen.imgBall.Top = gvf(m_GameStatus.PlayerWithBall).Top + 8
                    Else
                        frmGameScreen.imgBall.Left = B7AAA(m_GameStatus.PlayerWithBall).Left + 30
                        frmGameScreen.imgBall.Top = B7AAA(m_GameStatus.PlayerWithBall).Top + 8
                    End If
                Else
                    '// dealing with the basket on the right
                    If m_GameStatus.Possession = 1 Then
                        frmGameScreen.imgBall.Left = B7AAA(m_GameStatus.PlayerWithBall).Left - 18
                        frmGameScreen.imgBall.Top = B7AAA(m_GameStatus.PlayerWithBall).Top + 8
                    Else
                        frmGameScreen.imgBall.Left = gvf(m_GameStatus.PlayerWithBall).Left + 30
                        frmGameScreen.imgBall.Top = gvf(m_GameStatus.PlayerWithBall).Top + 8
                    End If
                End If
                ' After StatusEndPlay, x in 1 to 100 decides the break. FastBreak needs x >= 20
                ' (81 chances in 100) and the ball at slot 3 or lower, or at 6 or 7.
                StatusEndPlay()
                '//create x number to determine if fast break will occur
                x = CShort(Int(100 * Rnd()) + 1)
                '//DETERMINE IF OFFENSE IS ON FAST BREAK
                If x >= 20 And (m_GameStatus.BallPosition <= 3 Or m_GameStatus.BallPosition = 6 Or m_GameStatus.BallPosition = 7) Then
                    '//FAST BREAK
                    m_Play.PlayFlag = "FastBreak"
                Else
                    ' Without a break the ball is reset to slot 1 before play continues, so a
                    ' steal deep in the court still restarts from the same spot.
                    m_GameStatus.BallPosition = 1
                    '//CONTINUE POSSESSION IN 1 VS 1 SITUATION
                    m_Play.PlayFlag = "ContinuePossession"
                End If
            End If
            '// OFFENSE AND DEFENSIVE FOUL
        Else
            ' Offensive mistake without a foul: the turnover also clears IsInbounds and sets
            ' BallPosition to 0 before play continues.
            If m_GameStatus.FoulOnPlay <> True And IsOffensiveTurnover = True Then
                HandleTurnOver()
                ' StatusEndPlay runs before CheckForSubs here, the same order as on the
                ' offensive-foul and steal paths.
                StatusEndPlay()
                m_GameStatus.IsInbounds = False
                m_GameStatus.BallPosition = 0
                CheckForSubs()
                m_Play.PlayFlag = "ContinuePossession"
            ElseIf m_GameStatus.FoulOnPlay = True And IsOffensiveTurnover = False Then
                ' Foul on the play: the ball is marked dead and substitutions are offered first.
                ' The fouling side's team foul count then picks the outcome.
                m_GameStatus.IsDeadball = True
                CheckForSubs()
                ' Defenders 0 is checked against TeamFoulsHome and Defenders 1 against
                ' TeamFoulsAway. At 5 or more team fouls the offense gets two free throws; below 5
                ' it keeps the ball. Example: Defenders = 1 with TeamFoulsAway = 4 gives
                ' ContinuePossession and no shots.
                If m_GameStatus.Defenders = 0 And m_GameStatus.TeamFoulsHome >= 5 Then
                    m_Play.IsShootingFoul = True
                    m_Play.FoulShotsLeft = 2
                    m_Play.PlayFlag = "ShootFreeThrow"
                ElseIf m_GameStatus.Defenders = 0 And m_GameStatus.TeamFoulsHome < 5 Then
                    m_Play.PlayFlag = "ContinuePossession"
                End If
                ' A Defenders value other than 0 or 1 matches none of the four tests, and PlayFlag
                ' keeps whatever value it had before.
                If m_GameStatus.Defenders = 1 And m_GameStatus.TeamFoulsAway >= 5 Then
                    m_Play.IsShootingFoul = True
                    m_Play.FoulShotsLeft = 2
                    m_Play.PlayFlag = "ShootFreeThrow"
                ElseIf m_GameStatus.Defenders = 1 And m_GameStatus.TeamFoulsAway < 5 Then
                    m_Play.PlayFlag = "ContinuePossession"
                End If
            End If
        End If

    End Sub


#End Region

End Class
