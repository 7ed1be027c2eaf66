' Decides what the ball handler of the team in possession does next and who gets the ball, reading
' the game state in m_GameStatus, the on-court players in m_OnCourt, team options in m_Teams and
' the current play in m_Play. GetShotDesire compares a 1–100 roll with a shot preference built
' from court position, defence, clock and team settings. It returns True for a shot or drive and
' False for a pass, and writes the reason to m_Play.PlayerDecision. GetOutlet picks a receiver by
' weighted chance over the passing ratings of capable handlers. GetPassOption picks a pass target
' by weighted chance, from scripted set plays, from the called player or from a play list, and its
' final check ensures the result differs from PlayerWithBall.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic

Partial Public Class CGameEngine


    ' player information private to each team

    ' team information private to each team

    ' general game information the same for both teams
    ' controller information to coordinate activity
    Public Function GetShotDesire() As Boolean
        ' Returns True when the ball handler shoots or drives and False when he passes, and writes
        ' the chosen action to m_Play.PlayerDecision. A roll TempDesire is compared with ShotPref,
        ' and the player does not shoot when the roll exceeds it, so a higher ShotPref means more
        ' shots.
        Dim WeightAdj As Short, HeightAdj As Short
        Dim Desire As Boolean
        Dim DefenderAdj As Short
        Dim WillShoot As Boolean
        Dim TempDesire As Short
        Dim IsEndGame As Boolean
        Dim ShotPref As Short
        Dim OpenAdj As Short
        IsEndGame = False
        HeightAdj = 0
        DefenderAdj = 0
        WeightAdj = 0
        TempDesire = 0

        ' This roll in 1–100 is reused by every later check on the shot path; only the
        ' drive-or-pass decision rolls again.
        TempDesire = VB.Int(Rnd() * 100) + 1

        WillShoot = True

        ' modified on 1/29/99 to not include playstage
        ' if post ball then NOT jumper shot
        If m_GameStatus.BallPosition < 6 Then
            ' Ball positions below 6 use the perimeter preference, 6 to 11 and 14 use the jumper
            ' preference, and 12, 13 and 15 upward use the post preference.
            ShotPref = m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Rating_PrefPerim
        ElseIf (m_GameStatus.BallPosition >= 6 And m_GameStatus.BallPosition < 12) Or m_GameStatus.BallPosition = 14 Then
            ShotPref = m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Rating_PrefJumper
        Else
            ShotPref = m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Rating_PrefPost
        End If

        ' adjust preference based on whether they have room
        If m_Play.DefenseSet <> 2 Then
            ' Outside a zone (DefenseSet 2), OpenAdj is added to ShotPref near the end of the shot
            ' path. An unguarded spot adds the whole base preference, while a guarded spot with
            ' DefenseLocation2 set subtracts a quarter of it. Int floors toward minus infinity, so
            ' a preference of 50 gives Int(-12.5) = -13. In every other case OpenAdj keeps its
            ' default of 0.
            If m_GameStatus.DefenseLocation(m_GameStatus.BallPosition) = 0 Then
                OpenAdj = ShotPref
            Else
                ' if I have a defender but someone else open (add 1/28/99)
                If m_GameStatus.DefenseLocation2(m_GameStatus.BallPosition) > 0 Then
                    OpenAdj = VB.Int(ShotPref * -0.25)
                End If
            End If
        Else
            ' adjust for zone defense lanes
            If m_GameStatus.BallPosition >= 12 Then
                ' In a zone the preference falls 10% at positions 12 and above and rises 30%
                ' elsewhere, so 50 becomes 45 or 65.
                ShotPref = VB.Int(ShotPref * 0.9)
            Else
                ShotPref = VB.Int(ShotPref * 1.3)
            End If
        End If

        ' if threes only on then may shoot as much as they want
        ' from jumper and zero out
        If m_GameStatus.BallPosition < 6 Then
            ' With threes-only set, the perimeter preference is tripled, or multiplied by 10 once
            ' Minutes is 0 or less, which puts it far above most 1–100 rolls.
            If m_Teams(m_GameStatus.Possession).ShootThrees = 1 Then
                If m_GameStatus.Minutes <= 0 Then
                    ShotPref = ShotPref * 10
                    ' force late game
                Else
                    ShotPref = ShotPref * 3
                End If
            End If
        Else
            ' Away from the perimeter, threes-only cuts the preference to a tenth, and to zero
            ' once Minutes is 1 or less, so only a forced shot or the later adjustments can still
            ' produce a shot.
            If m_Teams(m_GameStatus.Possession).ShootThrees = 1 Then
                If m_GameStatus.Minutes <= 1 Then
                    ShotPref = 0
                Else
                    ShotPref = VB.Int(ShotPref * 0.1)
                End If
            End If
        End If

        ' double for two for one shot at tail end of quarter
        If m_GameStatus.Minutes = 0 And m_GameStatus.Seconds <= 45 And m_GameStatus.Seconds >= 30 Then
            ' Two-for-one doubles the preference only while the clock reads 0:30 to 0:45
            ' inclusive, so 40 becomes 80.
            If m_Teams(m_GameStatus.Possession).TwoForOne = 1 Then
                ShotPref = ShotPref * 2
            End If
        End If

        ' my last shot
        ' 1.0.0 check to see if less than a certain time on clock
        If m_GameStatus.Minutes = 0 And m_GameStatus.Seconds <= 24 And m_GameStatus.ShotClock <= m_GameStatus.Seconds Then
            ' The last-shot option applies in the final 24 seconds when the shot clock runs out no
            ' later than the game clock. Above 5 seconds it cuts the preference to a tenth, which
            ' makes a shot unlikely. At 5 seconds or less the preference is left as it is.
            If m_Teams(m_GameStatus.Possession).LastShot = 1 Then
                If m_GameStatus.Seconds > 5 Then
                    ShotPref = VB.Int(ShotPref * 0.1)
                    ' 2.01.O2 added logic so there is enough time to show foul message
                    IsEndGame = True
                End If
            End If
        End If

        ' if roll exceeds preference then does not shoot
        If TempDesire > ShotPref Then WillShoot = False
        ' if shot clock expired
        If m_GameStatus.Minutes = 0 And m_GameStatus.Seconds <= 2 Or m_GameStatus.ShotClock <= 2 Then
            ' And binds tighter than Or, so this forced shot happens in the last two seconds of
            ' the period or whenever the shot clock shows 2 or less. Setting TempDesire to 0 makes
            ' each later "roll exceeds preference" check fail unless ShotPref drops below 0.
            ShotPref = ShotPref + 50
            Desire = True
            WillShoot = True
            TempDesire = 0
        Else
            ' Desire only mirrors the first roll at this point; both branches below assign it
            ' again before it is returned.
            Desire = WillShoot
        End If

        ' DefenderAdj comes from the rating of the defender in this player's DefendedBy slot. A
        ' rating of 45 or less gives +10, up to 60 gives +5, up to 70 gives 0, up to 85 gives -5
        ' and up to 100 gives -10. Above 100 it stays 0. It later scales ShotPref to (100 +
        ' DefenderAdj) percent.
        If m_OnCourt(m_GameStatus.Defenders, m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).DefendedBy).Rating_Defender <= 45 Then
            DefenderAdj = 10
        ElseIf m_OnCourt(m_GameStatus.Defenders, m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).DefendedBy).Rating_Defender <= 60 Then
            DefenderAdj = 5
        ElseIf m_OnCourt(m_GameStatus.Defenders, m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).DefendedBy).Rating_Defender <= 70 Then
            DefenderAdj = 0
        ElseIf m_OnCourt(m_GameStatus.Defenders, m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).DefendedBy).Rating_Defender <= 85 Then
            DefenderAdj = -5
        ElseIf m_OnCourt(m_GameStatus.Defenders, m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).DefendedBy).Rating_Defender <= 100 Then
            DefenderAdj = -10
        End If

        ' for perimeter shots adjust for height
        ' adjust shooting desire based on height of defender
        ' if I am taller, shoot more often, else shoot less often
        If m_GameStatus.BallPosition >= 12 And m_GameStatus.BallPosition <> 14 Then
            ' Height and weight count only at positions 12, 13 and 15 upward. Being 4 or more
            ' taller gives +3 and being 4 or more shorter gives -3, with 0 between. Weight works
            ' the same way with a margin of 30.
            If m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Height _
                    - m_OnCourt(m_GameStatus.Defenders, m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).DefendedBy).Height >= 4 Then
                HeightAdj = 3
            ElseIf m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Height _
                    - m_OnCourt(m_GameStatus.Defenders, m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).DefendedBy).Height <= -4 Then
                HeightAdj = -3
            End If
            If m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Weight _
                    - m_OnCourt(m_GameStatus.Defenders, m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).DefendedBy).Weight >= 30 Then
                WeightAdj = 3
            ElseIf m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Weight _
                     - m_OnCourt(m_GameStatus.Defenders, m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).DefendedBy).Weight <= -30 Then
                WeightAdj = -3
            End If
        End If

        ' When the first roll already favours a shot, the four adjustments are applied in turn.
        ' Each one can only turn the shot into a pass and records why. Each step scales the
        ' already adjusted ShotPref, so the factors compound. Example: ShotPref 60, roll 58 and
        ' DefenderAdj -5 give Int(60 * 0.95) = 57, and 58 > 57 yields PassDef.
        If WillShoot = True Then
            m_Play.PlayerDecision = "Shot"
            ' determine if I will pass instead
            ' 12.3.01 changed adjustment to double
            ShotPref = VB.Int(ShotPref * ((100 + DefenderAdj) / 100))
            ' based on being defended
            If TempDesire > ShotPref Then
                WillShoot = False
                m_Play.PlayerDecision = "PassDef"
            End If
            ' based on player height
            If WillShoot Then
                ShotPref = VB.Int(ShotPref * ((100 + HeightAdj) / 100))
                If TempDesire > ShotPref Then
                    WillShoot = False
                    m_Play.PlayerDecision = "PassHt"
                End If
            End If
            ' based on player weight
            If WillShoot Then
                ShotPref = VB.Int(ShotPref * ((100 + WeightAdj) / 100))
                If TempDesire > ShotPref Then
                    WillShoot = False
                    m_Play.PlayerDecision = "PassWt"
                End If
            End If
            ' based on open man
            If WillShoot Then
                ' OpenAdj is added rather than scaled, so an unguarded spot raises the bar by the
                ' whole base preference and a doubled one lowers it.
                ShotPref = ShotPref + OpenAdj
                If TempDesire > ShotPref Then
                    WillShoot = False
                    m_Play.PlayerDecision = "PassDoubled"
                End If
            End If
            ' determine ultimate action
            ' shot based on desire
            Desire = WillShoot
        Else
            ' determine if I will shoot instead
            ' 12.3.01 changed adjustment to double
            ShotPref = VB.Int(ShotPref * ((100 + DefenderAdj) / 100))
            ' based on being defended
            If TempDesire <= ShotPref Then
                ' In the pass branch the same compounded adjustments give the player chances to
                ' shoot after all. The first step whose adjusted ShotPref reaches the roll flips
                ' the decision, and the later steps are skipped.
                WillShoot = True
                m_Play.PlayerDecision = "ShotDef"
            End If
            ' based on player height
            If WillShoot = False Then
                ShotPref = VB.Int(ShotPref * ((100 + HeightAdj) / 100))
                If TempDesire <= ShotPref Then
                    WillShoot = True
                    m_Play.PlayerDecision = "ShotHt"
                End If
            End If
            ' based on player weight
            If WillShoot = False Then
                ShotPref = VB.Int(ShotPref * ((100 + WeightAdj) / 100))
                If TempDesire <= ShotPref Then
                    WillShoot = True
                    m_Play.PlayerDecision = "ShotWt"
                End If
            End If
            ' based on open man
            If WillShoot = False Then
                ShotPref = ShotPref + OpenAdj
                If TempDesire <= ShotPref Then
                    WillShoot = True
                    m_Play.PlayerDecision = "ShotOpen"
                End If
            End If
            ' determine ultimate action
            ' pass based on desire
            If WillShoot Then
                Desire = WillShoot
                ' Any reversal ends as a plain Shot decision and replaces the ShotDef, ShotHt,
                ' ShotWt or ShotOpen label just set.
                m_Play.PlayerDecision = "Shot"
                ' shot based on desire not to pass
            Else
                ' A fresh roll for drive versus pass runs from 1 to 100 - ShotPref, using the
                ' final adjusted shot preference. For example, 40 gives a roll of 1 to 60, so a
                ' lower shot preference widens the range.
                TempDesire = VB.Int((100 - ShotPref) * Rnd()) + 1
                ' determine if I should hold the ball if can shoot but
                ' don't have room. instead go into offense later.

                WillShoot = True

                ' if I am on the wing or in the paint, drive hard.
                ' otherwise dunk
                If m_GameStatus.BallPosition < 12 Or m_GameStatus.BallPosition = 14 Then
                    ' Division binds before addition, so this is the drive preference plus half
                    ' the dunk preference. With Option Strict Off the result is rounded into the
                    ' Short, so 50 + 35 / 2 = 67.5 becomes 68.
                    ShotPref = m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Rating_PrefDrive + m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Rating_PrefDunk / 2
                Else
                    ShotPref = m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Rating_PrefDunk
                End If

                ' if threes only on then will never drive hard
                If m_Teams(m_GameStatus.Possession).ShootThrees = 1 Then
                    ' The threes-only, two-for-one, last-shot and defender factors repeat the shot
                    ' path's rules on the drive preference. Height, weight and open-man
                    ' adjustments are not applied here.
                    ShotPref = VB.Int(ShotPref * 0.1)
                End If

                ' double for two for one drive at tail end of quarter
                If m_GameStatus.Minutes = 0 And m_GameStatus.Seconds <= 45 And m_GameStatus.Seconds >= 30 Then
                    If m_Teams(m_GameStatus.Possession).TwoForOne = 1 Then
                        ShotPref = ShotPref * 2
                    End If
                End If

                ' my last drive
                ' 1.0.0 check to see if less than a certain time on clock
                If m_GameStatus.Minutes = 0 And m_GameStatus.Seconds <= 24 And m_GameStatus.ShotClock <= m_GameStatus.Seconds Then
                    If m_Teams(m_GameStatus.Possession).LastShot = 1 Then
                        If m_GameStatus.Seconds > 5 Then
                            ShotPref = VB.Int(ShotPref * 0.1)
                            ' 2.01.O2 added logic so there is enough time to show foul message
                            IsEndGame = True
                        End If
                    End If
                End If

                ShotPref = VB.Int(ShotPref * ((100 + DefenderAdj) / 100))

                ' A roll above the drive preference means a pass. True returned from this branch
                ' stands for a drive, as PlayerDecision shows.
                If TempDesire > ShotPref Then
                    WillShoot = False
                    m_Play.PlayerDecision = "Pass"
                Else
                    m_Play.PlayerDecision = "Drive"
                End If
                ' A second defender at the ball's spot overrides the roll and forces a pass.
                If m_GameStatus.DefenseLocation2(m_GameStatus.BallPosition) > 0 Then
                    m_Play.PlayerDecision = "Pass"
                    WillShoot = False
                End If
                Desire = WillShoot

            End If
        End If

        ' True covers both Shot and Drive, so only m_Play.PlayerDecision tells them apart.
        Return Desire

    End Function
    ''' <summary>
    ''' Chooses the outlet receiver as an on-court slot 1–5 of the team in possession. The choice is
    ''' a weighted chance over the passing ratings of players who pass at 45 or better and handle
    ''' above 50.
    ''' </summary>
    Public Function GetOutlet() As Short
        ' javascript function to return the number of the player who is the
        ' outlet player
        Dim PassTotal As Short
        Dim Random_Renamed As Short
        Dim outletPlayer As Short, PlayerNum As Short
        ' The arrays run from 0 to 5 so they can be indexed by player slot 1–5; index 0 is not
        ' used.
        Dim sumArray(5) As Short
        Dim htArray(5) As Short
        Dim SomePlayer As Boolean

        SomePlayer = False
        ' PassTotal sums only the qualifying ratings. If it stays 0, the weight step is skipped,
        ' so no division by zero occurs, and slot 1 is returned.
        PassTotal = 0
        PlayerNum = 1
        Do While PlayerNum <= 5
            sumArray(5) = 0
            htArray(5) = 0
            PlayerNum = PlayerNum + 1
        Loop
        ' get sum of passing skill
        For PlayerNum = 1 To 5
            ' Players who do not qualify keep a weight of 0, so they can be drawn only through the
            ' final fallback.
            If m_OnCourt(m_GameStatus.Possession, PlayerNum).Rating_Passing >= 45 And m_OnCourt(m_GameStatus.Possession, PlayerNum).Rating_Handling > 50 Then
                SomePlayer = True
                sumArray(PlayerNum) = m_OnCourt(m_GameStatus.Possession, PlayerNum).Rating_Passing
                PassTotal = PassTotal + sumArray(PlayerNum)
            End If
        Next PlayerNum
        If PassTotal > 0 Then
            ' Each weight is the player's truncated percentage of PassTotal. Example: qualifying
            ' ratings of 60, 50 and 70 for slots 1, 2 and 4 give a total of 180 and weights 33,
            ' 27, 0, 38 and 0.
            For PlayerNum = 1 To 5
                ' pass weight
                htArray(PlayerNum) = VB.Int((sumArray(PlayerNum) / PassTotal) * 100)
            Next PlayerNum
        End If
        ' if no player qualifies then the first player is the outlet
        If Not SomePlayer Then
            outletPlayer = 1
        Else
            ' The 1–100 roll walks the running sums of the weights. With the weights above, 1–33
            ' picks slot 1, 34–60 picks 2 and 61–98 picks 4. Truncation leaves the sum below 100,
            ' and the Else sends rolls of 99 or 100 to slot 5.
            Random_Renamed = VB.Int(Rnd() * 100) + 1
            If Random_Renamed <= htArray(1) Then
                outletPlayer = 1
            ElseIf Random_Renamed > htArray(1) And Random_Renamed <= htArray(1) + htArray(2) Then
                outletPlayer = 2
            ElseIf Random_Renamed > htArray(1) + htArray(2) And Random_Renamed <= htArray(1) + htArray(2) + htArray(3) Then
                outletPlayer = 3
            ElseIf Random_Renamed > htArray(1) + htArray(2) + htArray(3) And Random_Renamed <= htArray(1) + htArray(2) + htArray(3) + htArray(4) Then
                outletPlayer = 4
            Else
                outletPlayer = 5
            End If
        End If
        Return outletPlayer
    End Function
    ''' <summary>
    ''' Chooses the slot 1–5 the ball handler passes to, based on m_Play.OffenseSet. The options are
    ''' the stock weighted choice, scripted targets for set 1 by PlayVersion, the team's second
    ''' called player for sets 2–4, and, for sets above 4, the target of play-list entry OffenseSet
    ''' - 4 at the current PlayStage.
    ''' </summary>
    Public Function GetPassOption() As Short
        ' javascript function to return the number of the player who is the
        ' Pass Option best to pass
        Dim Random_Renamed As Short
        Dim PassOption As Short, PlayerNum As Short, sumArray(5) As Short, PrefTotal As Short
        Dim htArray(5) As Short
        Dim staySet As Boolean ' if set stay with what i called because may pass one for advantage
        Dim Spot As Short
        Dim ValidTarget As Boolean

        ' reset totals
        PrefTotal = 0

        ' DDSP Stock Offense
        If m_Play.OffenseSet = 0 Or m_Play.OffenseSet <= 4 And m_Play.PlayStage >= 4 Then
            ' And binds tighter than Or, so the stock choice runs when OffenseSet is 0, or when it
            ' is at most 4 and PlayStage has reached 4. In that case it takes priority over the
            ' set-specific branches below.
            For PlayerNum = 1 To 5
                ' assign preference totals for current location by directions set
                ' current setting assigns starting point as shooting prefs
                If m_GameStatus.PlayerWithBall = PlayerNum Then
                    ' The ball holder gets a weight of 0. Every other player gets (Scoring × 3.6 +
                    ' Passing × 0.4) / 4, truncated, so Scoring 70 and Passing 50 give Int(272 /
                    ' 4) = 68.
                    sumArray(PlayerNum) = 0
                Else
                    ' 3.6 is weighting on passing prefs
                    sumArray(PlayerNum) = VB.Int(((m_OnCourt(m_GameStatus.Possession, PlayerNum).Rating_Scoring * 3.6) + (m_OnCourt(m_GameStatus.Possession, PlayerNum).Rating_Passing * 0.4)) / 4)
                End If
                ' see if the person is defended
                If m_Play.DefenseSet = 1 Then
                    ' adjust for location of open man
                    For Spot = 1 To 16
                        ' Against DefenseSet 1, a receiver's weight changes with the spot he
                        ' stands on. At spot 12 or above it drops to 75% when the passer's passing
                        ' rating is below 65 and to 95% otherwise. Below spot 6 it rises 5%, and
                        ' an unguarded spot adds another 10%.
                        If m_GameStatus.OffenseLocation(Spot) = PlayerNum Then
                            ' execute same set adjustments for open man considerations
                            If Spot >= 12 Then
                                If m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Rating_Passing < 65 Then
                                    sumArray(PlayerNum) = VB.Int(sumArray(PlayerNum) * 0.75)
                                Else
                                    sumArray(PlayerNum) = VB.Int(sumArray(PlayerNum) * 0.95)
                                End If
                            ElseIf Spot < 6 Then
                                'was commented out until 7/10/00
                                sumArray(PlayerNum) = VB.Int(sumArray(PlayerNum) * 1.05)
                            End If
                            ' adjust passing desire for defended people in zone defense
                            If m_GameStatus.DefenseLocation(Spot) = 0 Then
                                sumArray(PlayerNum) = VB.Int(sumArray(PlayerNum) * 1.1)
                            End If
                        End If
                    Next Spot
                Else
                    For Spot = 1 To 16
                        ' Against any other defence, spots 12 and up cut the weight to 80% and
                        ' spots below 6 raise it 15%. Spots 6 to 11 leave it unchanged.
                        If m_GameStatus.OffenseLocation(Spot) = PlayerNum Then
                            If Spot >= 12 Then
                                sumArray(PlayerNum) = VB.Int(sumArray(PlayerNum) * 0.8)
                            ElseIf Spot < 6 Then
                                ' was commented out until 7/10/00
                                sumArray(PlayerNum) = VB.Int(sumArray(PlayerNum) * 1.15)
                            End If   ' other end is midperimeter
                        End If
                    Next Spot
                End If   ' defenders
                ' accumulate totals
                PrefTotal = PrefTotal + sumArray(PlayerNum)
            Next PlayerNum
            For PlayerNum = 1 To 5
                ' The weights become truncated percentages of PrefTotal, and a 1–100 roll walks
                ' their running sums. The remainder lost to truncation falls to slot 5.
                htArray(PlayerNum) = VB.Int((sumArray(PlayerNum) / PrefTotal) * 100)
            Next PlayerNum
            Random_Renamed = VB.Int(Rnd() * 100) + 1
            If Random_Renamed <= htArray(1) Then
                PassOption = 1
            ElseIf Random_Renamed > htArray(1) And Random_Renamed <= htArray(1) + htArray(2) Then
                PassOption = 2
            ElseIf Random_Renamed > htArray(1) + htArray(2) And Random_Renamed <= htArray(1) + htArray(2) + htArray(3) Then
                PassOption = 3
            ElseIf Random_Renamed > htArray(1) + htArray(2) + htArray(3) And Random_Renamed <= htArray(1) + htArray(2) + htArray(3) + htArray(4) Then
                PassOption = 4
            Else
                PassOption = 5
            End If ' random player selector
            ' circumvent pass to self
            If PassOption = m_GameStatus.PlayerWithBall Then
                ' The holder's weight is 0, so he can be drawn only through the slot 5 fallback.
                ' He is then shifted to the previous slot, or to slot 2 from slot 1. Example: with
                ' the holder in slot 5, a roll of 100 becomes a pass to 4.
                If PassOption = 1 Then
                    PassOption = 2
                Else
                    PassOption = PassOption - 1
                End If
            End If

        ElseIf m_Play.OffenseSet = 1 Then  ' if ball is being passed
            ' Scripted set 1 picks a target from the holder's slot, the ball position and staySet,
            ' with fixed odds. In versions 1 and 2 without staySet, slot 1 passes to 2 or 3
            ' evenly. Slots 2 and 3 split evenly between 1 and 4 at their own positions 2 and 3,
            ' and otherwise pass to 1.
            If m_Play.PlayVersion = 1 Or m_Play.PlayVersion = 2 Then
                If m_GameStatus.PlayerWithBall = 1 Then
                    If staySet Then
                        PassOption = 5
                    Else
                        Random_Renamed = VB.Int(Rnd() * 100) + 1
                        If Random_Renamed <= 50 Then
                            PassOption = 2
                        Else
                            PassOption = 3
                        End If
                    End If
                ElseIf m_GameStatus.PlayerWithBall = 2 Then
                    If staySet Then
                        PassOption = 5
                    Else
                        If m_GameStatus.BallPosition = 2 Then
                            Random_Renamed = VB.Int(Rnd() * 100) + 1
                            If Random_Renamed <= 50 Then
                                PassOption = 1
                            Else
                                PassOption = 4
                            End If
                        Else
                            PassOption = 1
                        End If
                    End If
                ElseIf m_GameStatus.PlayerWithBall = 3 Then
                    If staySet Then
                        PassOption = 5
                    Else
                        If m_GameStatus.BallPosition = 3 Then
                            Random_Renamed = VB.Int(Rnd() * 100) + 1
                            If Random_Renamed <= 50 Then
                                PassOption = 1
                            Else
                                PassOption = 4
                            End If
                        Else
                            PassOption = 1
                        End If
                    End If
                ElseIf m_GameStatus.PlayerWithBall = 4 Then
                    ' only the wing or 2 man get to shoot
                    If m_GameStatus.BallPosition = 4 Or m_GameStatus.BallPosition = 8 Then
                        ' Slot 4 at position 4 or 8 sends 85% to slot 2 and 15% to slot 1 when
                        ' staySet is off. At other positions the same split favours slot 3 over
                        ' slot 1.
                        If staySet Then
                            Random_Renamed = VB.Int(Rnd() * 100) + 1
                            If Random_Renamed <= 50 Then
                                PassOption = 5
                            Else
                                PassOption = 3
                            End If
                        Else
                            Random_Renamed = VB.Int(Rnd() * 100) + 1
                            If Random_Renamed <= 85 Then
                                PassOption = 2
                            Else
                                PassOption = 1
                            End If
                        End If
                    ElseIf staySet Then   ' all other ball positions excluding dunk
                        Random_Renamed = VB.Int(Rnd() * 100) + 1
                        If Random_Renamed <= 50 Then
                            PassOption = 5
                        Else
                            PassOption = 2
                        End If
                    Else
                        Random_Renamed = VB.Int(Rnd() * 100) + 1
                        If Random_Renamed <= 85 Then
                            PassOption = 3
                        Else
                            PassOption = 1
                        End If
                    End If
                ElseIf m_GameStatus.PlayerWithBall = 5 Then
                    ' Slot 5 at position 14 splits 40/40/20 among slots 3, 2 and 1. From 12 it
                    ' favours 2 and 4, from 13 it favours 3 and 4, and elsewhere it splits
                    ' 30/30/20/20 among slots 1 to 4. Each ElseIf tests the same roll against a
                    ' rising bound, so a roll of 65 at position 12 picks 4.
                    If m_GameStatus.BallPosition = 14 Then
                        If staySet Then  ' dunks
                            PassOption = 4
                        Else
                            Random_Renamed = VB.Int(Rnd() * 100) + 1
                            If Random_Renamed <= 40 Then
                                PassOption = 3
                            ElseIf Random_Renamed <= 80 Then
                                PassOption = 2
                            Else
                                PassOption = 1
                            End If
                        End If
                    ElseIf staySet Then  ' reset pass location after pass then goes
                        PassOption = 3
                    ElseIf m_GameStatus.BallPosition = 12 Then   ' passed from right corner
                        Random_Renamed = VB.Int(Rnd() * 100) + 1
                        If Random_Renamed <= 40 Then
                            PassOption = 2
                        ElseIf Random_Renamed <= 80 Then
                            PassOption = 4
                        Else
                            PassOption = 1
                        End If
                    ElseIf m_GameStatus.BallPosition = 13 Then  ' ball pass from left corner
                        Random_Renamed = VB.Int(Rnd() * 100) + 1
                        If Random_Renamed <= 40 Then
                            PassOption = 3
                        ElseIf Random_Renamed <= 80 Then
                            PassOption = 4
                        Else
                            PassOption = 1
                        End If
                    Else
                        Random_Renamed = VB.Int(Rnd() * 100) + 1
                        If Random_Renamed <= 30 Then
                            PassOption = 1
                        ElseIf Random_Renamed <= 60 Then
                            PassOption = 2
                        ElseIf Random_Renamed <= 80 Then
                            PassOption = 3
                        Else
                            PassOption = 4
                        End If
                    End If
                End If
            ElseIf m_Play.PlayVersion = 3 Or m_Play.PlayVersion = 4 Then
                ' Versions 3 and 4 without staySet use other fixed odds. Slot 1 goes to 2 or 3
                ' evenly, slots 2 and 3 pass back to 1, and slot 4 goes to 3 or 1 evenly. Slot 5
                ' at position 14 splits 40/40/20 among 3, 2 and 1, and elsewhere goes to 2 or 1
                ' evenly.
                If m_GameStatus.PlayerWithBall = 1 Then
                    If staySet Then
                        PassOption = 5
                    Else
                        Random_Renamed = VB.Int(Rnd() * 100) + 1
                        If Random_Renamed <= 50 Then
                            PassOption = 2
                        Else
                            PassOption = 3
                        End If
                    End If
                ElseIf m_GameStatus.PlayerWithBall = 2 Then
                    If staySet Then
                        Random_Renamed = VB.Int(Rnd() * 100) + 1
                        If Random_Renamed <= 80 Then
                            PassOption = 3
                        Else
                            PassOption = 5
                        End If
                    Else
                        PassOption = 1
                    End If
                ElseIf m_GameStatus.PlayerWithBall = 3 Then
                    If staySet Then
                        Random_Renamed = VB.Int(Rnd() * 100) + 1
                        If Random_Renamed <= 80 Then
                            PassOption = 2
                        Else
                            PassOption = 4
                        End If
                    Else
                        PassOption = 1
                    End If
                ElseIf m_GameStatus.PlayerWithBall = 4 Then
                    If staySet Then
                        PassOption = 2
                    Else
                        Random_Renamed = VB.Int(Rnd() * 100) + 1
                        If Random_Renamed <= 50 Then
                            PassOption = 3
                        Else
                            PassOption = 1
                        End If
                    End If
                ElseIf m_GameStatus.PlayerWithBall = 5 Then
                    If m_GameStatus.BallPosition = 14 Then
                        If staySet = False Then
                            Random_Renamed = VB.Int(Rnd() * 100) + 1
                            If Random_Renamed <= 40 Then
                                PassOption = 3
                            ElseIf Random_Renamed <= 80 Then
                                PassOption = 2
                            Else
                                PassOption = 1
                            End If
                        Else
                            PassOption = 4
                        End If
                    ElseIf staySet Then
                        ' pass back
                        PassOption = 3
                    Else
                        Random_Renamed = VB.Int(Rnd() * 100) + 1
                        If Random_Renamed <= 50 Then
                            PassOption = 2
                        Else
                            PassOption = 1
                        End If
                    End If ' ball position
                End If
            End If
        ElseIf m_Play.OffenseSet = 2 Then
            ' pnr: first guard screens for ball
            For PlayerNum = 1 To 5
                ' Sets 2, 3 and 4 look up the on-court slot whose PlayerID equals the team's
                ' PlayerCalled(2). If none matches, PassOption keeps its default of 0.
                If m_OnCourt(m_GameStatus.Possession, PlayerNum).PlayerID = m_Teams(m_GameStatus.Possession).PlayerCalled(2) Then PassOption = PlayerNum
            Next PlayerNum
        ElseIf m_Play.OffenseSet = 3 Then ' 3 PLAY
            For PlayerNum = 1 To 5
                If m_OnCourt(m_GameStatus.Possession, PlayerNum).PlayerID = m_Teams(m_GameStatus.Possession).PlayerCalled(2) Then PassOption = PlayerNum
            Next PlayerNum
        ElseIf m_Play.OffenseSet = 4 Then
            For PlayerNum = 1 To 5
                If m_OnCourt(m_GameStatus.Possession, PlayerNum).PlayerID = m_Teams(m_GameStatus.Possession).PlayerCalled(2) Then PassOption = PlayerNum
            Next PlayerNum
        ElseIf m_Play.OffenseSet > 4 Then    ' playlist
            ' play that player has called 2nd is option to pass to
            PassOption = PlayList.Item(m_Teams(m_GameStatus.Possession).PlayIDs(m_Play.OffenseSet - 4)).GetTarget((m_Play.PlayStage))
        End If


        ' check to make sure not passing to self

        If PassOption = m_GameStatus.PlayerWithBall Then
            ' A target equal to the holder is redrawn uniformly from 1–5 until it differs. With
            ' the holder in 1–5, each draw succeeds four times in five, so this takes 1.25 draws
            ' on average. A 0 left by a branch that assigned nothing differs from any such holder
            ' and is returned unchanged.
            ValidTarget = False
            While ValidTarget = False
                PassOption = VB.Int(Rnd() * 5) + 1
                If PassOption <> m_GameStatus.PlayerWithBall Then ValidTarget = True
            End While
        End If

        ' return the random number to the activate pass routine
        Return PassOption

    End Function
End Class
