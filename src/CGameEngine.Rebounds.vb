' Decides who gains the loose ball on a rebound. Each on-court player gets a weight from his
' rebound rating, but only when his court spot lies in the zone the ball position makes eligible.
' The team crash settings tilt the team totals, and weighted random rolls then pick the team and
' then the player. The rebounder's spot becomes BallPosition, a further roll can turn the play
' into a team rebound, and game-clock time is taken off in every case. Player rebounds update
' stats, the shot clock and the popup, then pass control to the form's MoveTimer through
' m_MoveType. All state is shared through m_GameStatus, m_Play, m_OnCourt and m_OnCourtStats,
' where row 0 is home and row 1 is away.
Option Strict Off
Option Explicit On

Imports DAO
Partial Public Class CGameEngine
	
	''' <summary>
	''' Compared here only against "Block" and "Block2". "Block" also hides the rebound popup for
	''' both rebound kinds, while "Block2" still shows it.
	''' </summary>
	Dim gtw As String
	
	''' <summary>
	''' Crash settings for each team, indexed by the same team slot as Possession. Their Text is
	''' read with Val, both to tilt the rebound totals and as a 1 to 10 threshold for moving players
	''' toward the basket.
	''' </summary>
	Dim m_txtCrashOffReb() As System.Windows.Forms.TextBox
	''' <summary>
	''' Defensive counterpart. It is indexed by Defenders when players crash, and by the slot
	''' opposite Possession when the totals are tilted.
	''' </summary>
	Dim m_txtCrashDefReb() As System.Windows.Forms.TextBox

    ''' <summary>
    ''' A team wins the ball with probability proportional to its weight total, then a player within
    ''' it wins in proportion to his own weight. Possession selects the offensive row of m_OnCourt
    ''' and Defenders the defensive row, so both must be valid team slots.
    ''' </summary>
    Private Sub ReboundBall()
        Dim pick As Short
        Dim homeReb() As Short
        Dim awayReb() As Short
        Dim loc As Short
        ' ReDim(5) gives indices 0 to 5, but only 1 to 5, the on-court slots, are used. Home
        ' weights always go in homeReb and away weights in awayReb, whoever has the ball.
        ReDim homeReb(5)
        ReDim awayReb(5)
        Dim idx As Short
        Dim homeTotal As Short
        Dim roll As Short
        Dim total As Short
        Dim chance As Short
        Dim awayTotal As Short
        Dim teamRebound As Boolean
        Dim shotRoll As Short
        Dim timeOff As Short
        homeTotal = 0
        awayTotal = 0
        ' Zeroing matters: a slot not found in any location array keeps weight 0, so the
        ' running-sum pick below gives it an empty range.
        For idx = 1 To 5
            homeReb(idx) = 0
            awayReb(idx) = 0
        Next idx
        total = 0
        roll = 0
        ' Both are cleared at entry on every path, whatever the rebound outcome turns out to be.
        m_GameStatus.BasketScored = False
        m_GameStatus.PotentialAssistBy = 0
        Dim rebTeam As String
        rebTeam = ""
        Dim rebType As String
        rebType = ""
        Dim teamRebPlay As String
        teamRebPlay = ""
        ' Possession 0 puts home on offense, so offensive weights go to homeReb and defensive ones
        ' to awayReb, and Possession 1 mirrors this. Any other value leaves every weight at 0.
        For idx = 1 To 5
            If m_GameStatus.Possession = 0 Then
                ' With the ball at 12, 13, 15 or 16, only players standing on those same spots can
                ' rebound. Spot 14 is excluded for both sides.
                If (m_GameStatus.BallPosition >= 12) And (m_GameStatus.BallPosition <> 14) Then
                    ' Each scan stops at the player's first matching spot, because setting loc to
                    ' 16 lets Next push it past the limit.
                    For loc = 1 To 16
                        If m_GameStatus.OffenseLocation(loc) = idx Then
                            If (loc = 12) Or (loc = 13) Or (loc > 14) Then
                                ' Offensive weight is the rating divided by 2.5 and truncated, so
                                ' an OReb of 70 gives 28. Defenders use their full DReb, which
                                ' tilts rebounds strongly toward the defense.
                                homeReb(idx) = CShort(Int(m_OnCourt(m_GameStatus.Possession, idx).Rating_OReb / 2.5))
                            Else
                                homeReb(idx) = 0
                            End If
                            loc = 16
                        End If
                    Next loc
                    For loc = 1 To 16
                        ' A defender counts if his slot appears in either DefenseLocation or
                        ' DefenseLocation2, whichever is found first.
                        If (m_GameStatus.DefenseLocation(loc) = idx) Or (m_GameStatus.DefenseLocation2(loc) = idx) Then
                            If (loc = 12) Or (loc = 13) Or (loc > 14) Then
                                ' Int returns a Double, and storing it in a Short relies on Option
                                ' Strict Off allowing the implicit narrowing.
                                awayReb(idx) = Int(m_OnCourt(m_GameStatus.Defenders, idx).Rating_DReb)
                            Else
                                awayReb(idx) = 0
                            End If
                            loc = 16
                        End If
                    Next loc
                Else
                    ' With the ball at 10, 11 or 14, the offense may rebound from 12, 13, 15 or
                    ' 16, while the defense may also rebound from 14.
                    If m_GameStatus.BallPosition >= 10 Then
                        For loc = 1 To 16
                            If m_GameStatus.OffenseLocation(loc) = idx Then
                                If (loc >= 12) And (loc <> 14) Then
                                    homeReb(idx) = CShort(Int(m_OnCourt(m_GameStatus.Possession, idx).Rating_OReb / 2.5))
                                Else
                                    homeReb(idx) = 0
                                End If
                                loc = 16
                            End If
                        Next loc
                        For loc = 1 To 16
                            If (m_GameStatus.DefenseLocation(loc) = idx) Or (m_GameStatus.DefenseLocation2(loc) = idx) Then
                                If loc >= 12 Then
                                    awayReb(idx) = Int(m_OnCourt(m_GameStatus.Defenders, idx).Rating_DReb)
                                Else
                                    awayReb(idx) = 0
                                End If
                                loc = 16
                            End If
                        Next loc
                    Else
                        ' With the ball at 6 to 9, any player on a spot above 5 is eligible, on
                        ' either side.
                        If m_GameStatus.BallPosition > 5 Then
                            For loc = 1 To 16
                                If m_GameStatus.OffenseLocation(loc) = idx Then
                                    If loc > 5 Then
                                        homeReb(idx) = CShort(Int(m_OnCourt(m_GameStatus.Possession, idx).Rating_OReb / 2.5))
                                    Else
                                        homeReb(idx) = 0
                                    End If
                                    loc = 16
                                End If
                            Next loc
                            For loc = 1 To 16
                                If (m_GameStatus.DefenseLocation(loc) = idx) Or (m_GameStatus.DefenseLocation2(loc) = idx) Then
                                    If loc > 5 Then
                                        awayReb(idx) = Int(m_OnCourt(m_GameStatus.Defenders, idx).Rating_DReb)
                                    Else
                                        awayReb(idx) = 0
                                    End If
                                    loc = 16
                                End If
                            Next loc
                        Else
                            ' With the ball at 5 or below, offensive players still need a spot
                            ' above 5. Every defender found anywhere gets his full DReb, with no
                            ' zone test.
                            For loc = 1 To 16
                                If m_GameStatus.OffenseLocation(loc) = idx Then
                                    If loc > 5 Then
                                        homeReb(idx) = CShort(Int(m_OnCourt(m_GameStatus.Possession, idx).Rating_OReb / 2.5))
                                    Else
                                        homeReb(idx) = 0
                                    End If
                                    loc = 16
                                End If
                            Next loc
                            For loc = 1 To 16
                                If (m_GameStatus.DefenseLocation(loc) = idx) Or (m_GameStatus.DefenseLocation2(loc) = idx) Then
                                    awayReb(idx) = Int(m_OnCourt(m_GameStatus.Defenders, idx).Rating_DReb)
                                    loc = 16
                                End If
                            Next loc
                        End If
                    End If
                End If
            ElseIf m_GameStatus.Possession = 1 Then
                ' These are the same zone rules with the away team on offense, so the OReb/2.5
                ' weights land in awayReb and the DReb weights in homeReb.
                If (m_GameStatus.BallPosition >= 12) And (m_GameStatus.BallPosition <> 14) Then
                    For loc = 1 To 16
                        If m_GameStatus.OffenseLocation(loc) = idx Then
                            If (loc = 12) Or (loc = 13) Or (loc > 14) Then
                                awayReb(idx) = CShort(Int(m_OnCourt(m_GameStatus.Possession, idx).Rating_OReb / 2.5))
                            Else
                                awayReb(idx) = 0
                            End If
                            loc = 16
                        End If
                    Next loc
                    For loc = 1 To 16
                        If (m_GameStatus.DefenseLocation(loc) = idx) Or (m_GameStatus.DefenseLocation2(loc) = idx) Then
                            If (loc = 12) Or (loc = 13) Or (loc > 14) Then
                                homeReb(idx) = Int(m_OnCourt(m_GameStatus.Defenders, idx).Rating_DReb)
                            Else
                                homeReb(idx) = 0
                            End If
                            loc = 16
                        End If
                    Next loc
                Else
                    If m_GameStatus.BallPosition >= 10 Then
                        For loc = 1 To 16
                            If m_GameStatus.OffenseLocation(loc) = idx Then
                                If (loc >= 12) And (loc <> 14) Then
                                    awayReb(idx) = CShort(Int(m_OnCourt(m_GameStatus.Possession, idx).Rating_OReb / 2.5))
                                Else
                                    awayReb(idx) = 0
                                End If
                                loc = 16
                            End If
                        Next loc
                        For loc = 1 To 16
                            If (m_GameStatus.DefenseLocation(loc) = idx) Or (m_GameStatus.DefenseLocation2(loc) = idx) Then
                                If loc >= 12 Then
                                    homeReb(idx) = Int(m_OnCourt(m_GameStatus.Defenders, idx).Rating_DReb)
                                Else
                                    homeReb(idx) = 0
                                End If
                                loc = 16
                            End If
                        Next loc
                    Else
                        If m_GameStatus.BallPosition > 5 Then
                            For loc = 1 To 16
                                If m_GameStatus.OffenseLocation(loc) = idx Then
                                    If loc > 5 Then
                                        awayReb(idx) = CShort(Int(m_OnCourt(m_GameStatus.Possession, idx).Rating_OReb / 2.5))
                                    Else
                                        awayReb(idx) = 0
                                    End If
                                    loc = 16
                                End If
                            Next loc
                            For loc = 1 To 16
                                If (m_GameStatus.DefenseLocation(loc) = idx) Or (m_GameStatus.DefenseLocation2(loc) = idx) Then
                                    If loc > 5 Then
                                        homeReb(idx) = Int(m_OnCourt(m_GameStatus.Defenders, idx).Rating_DReb)
                                    Else
                                        homeReb(idx) = 0
                                    End If
                                    loc = 16
                                End If
                            Next loc
                        Else
                            For loc = 1 To 16
                                If m_GameStatus.OffenseLocation(loc) = idx Then
                                    If loc > 5 Then
                                        awayReb(idx) = CShort(Int(m_OnCourt(m_GameStatus.Possession, idx).Rating_OReb / 2.5))
                                    Else
                                        awayReb(idx) = 0
                                    End If
                                    loc = 16
                                End If
                            Next loc
                            For loc = 1 To 16
                                If (m_GameStatus.DefenseLocation(loc) = idx) Or (m_GameStatus.DefenseLocation2(loc) = idx) Then
                                    homeReb(idx) = Int(m_OnCourt(m_GameStatus.Defenders, idx).Rating_DReb)
                                    loc = 16
                                End If
                            Next loc
                        End If
                    End If
                End If
            End If
        Next idx
        ' These are the raw team totals. For example, home weights 10, 20, 0, 15 and 5 sum to 50.
        For idx = 1 To 5
            homeTotal = CShort(homeTotal + homeReb(idx))
            awayTotal = CShort(awayTotal + awayReb(idx))
        Next idx
        ' Team text values from m_txtCrashOffReb and m_txtCrashDefReb tilt the totals. A defensive edge adds diff/100 of the
        ' defense total, and an offensive edge adds diff/60 of the offense total. Defense total
        ' 200 with edge 3 becomes 206; offense total 80 with edge 3 becomes 84. Non-numeric text
        ' reads as 0 through Val.
        If m_GameStatus.Possession = 0 Then
            If Val(m_txtCrashDefReb(1).Text) > Val(m_txtCrashOffReb(0).Text) Then
                ' Int truncates the bonus before it is added, so a defense total of 50 with an
                ' edge of 1 gains Int(0.5), which is 0, and stays at 50.
                awayTotal = CShort(System.Math.Round(awayTotal + Int(awayTotal * ((Val(m_txtCrashDefReb(1).Text) - Val(m_txtCrashOffReb(0).Text)) / 100))))
            ElseIf Val(m_txtCrashOffReb(0).Text) > Val(m_txtCrashDefReb(1).Text) Then
                ' An offense total of 50 with an edge of 1 gains Int(0.83), which is 0. An edge of
                ' 2 gives Int(1.67), which is 1, making 51.
                homeTotal = CShort(System.Math.Round(homeTotal + Int(homeTotal * ((Val(m_txtCrashOffReb(0).Text) - Val(m_txtCrashDefReb(1).Text)) / 60))))
            End If
        Else
            If Val(m_txtCrashDefReb(0).Text) > Val(m_txtCrashOffReb(1).Text) Then
                homeTotal = CShort(System.Math.Round(homeTotal + Int(homeTotal * ((Val(m_txtCrashDefReb(0).Text) - Val(m_txtCrashOffReb(1).Text)) / 100))))
            ElseIf Val(m_txtCrashOffReb(1).Text) > Val(m_txtCrashDefReb(0).Text) Then
                awayTotal = CShort(System.Math.Round(awayTotal + Int(awayTotal * ((Val(m_txtCrashOffReb(1).Text) - Val(m_txtCrashDefReb(0).Text)) / 60))))
            End If
        End If
        ' At most one side was raised above its raw sum; the other side keeps its plain total.
        total = CShort(homeTotal + awayTotal)
        ' Rnd returns a value from 0 up to but not including 1, so roll runs from 1 to total
        ' inclusive, and Math.Round on a whole number changes nothing. With home at 50 and away at
        ' 150, rolls 1 to 50 go home, a 25 percent chance.
        roll = CShort(System.Math.Round(Int(total * Rnd()) + 1))
        ' If both totals are 0, roll is 1 and fails roll <= 0, so the away side gets the ball.
        If roll <= homeTotal Then
            rebTeam = "Home"
            ' The type is judged against who had the ball: a home rebound while Possession is 0 is
            ' offensive, and otherwise it is defensive.
            If m_GameStatus.Possession = 0 Then
                rebType = "Offensive"
            Else
                rebType = "Defensive"
            End If
        ElseIf roll > homeTotal Then
            rebTeam = "Away"
            If m_GameStatus.Possession = 1 Then
                rebType = "Offensive"
            Else
                rebType = "Defensive"
            End If
        End If
        If rebTeam = "Home" Then
            ' pick runs from 1 to homeTotal and is matched against running sums of the slot
            ' weights. With weights 10, 20, 0, 15 and 5, pick 31 exceeds 30 and is at most 45, so
            ' slot 4 gets the ball.
            pick = CShort(System.Math.Round(Int(homeTotal * Rnd()) + 1))
            If pick <= homeReb(1) Then
                m_GameStatus.PlayerWithBall = 1
            ElseIf (pick > homeReb(1)) And (pick <= homeReb(1) + homeReb(2)) Then
                m_GameStatus.PlayerWithBall = 2
            ElseIf (pick > homeReb(1) + homeReb(2)) And (pick <= homeReb(1) + homeReb(2) + homeReb(3)) Then
                m_GameStatus.PlayerWithBall = 3
            ElseIf (pick > homeReb(1) + homeReb(2) + homeReb(3)) And (pick <= homeReb(1) + homeReb(2) + homeReb(3) + homeReb(4)) Then
                m_GameStatus.PlayerWithBall = 4
            Else
                ' Any pick above the first four sums lands here, including the extra range the
                ' crash tilt added to the total, so slot 5 takes all of it.
                m_GameStatus.PlayerWithBall = 5
            End If
        ElseIf rebTeam = "Away" Then
            ' This is the same running-sum pick over the away weights, bounded by awayTotal after
            ' its possible tilt.
            pick = CShort(System.Math.Round(Int(awayTotal * Rnd()) + 1))
            If pick <= awayReb(1) Then
                m_GameStatus.PlayerWithBall = 1
            ElseIf (pick > awayReb(1)) And (pick <= awayReb(1) + awayReb(2)) Then
                m_GameStatus.PlayerWithBall = 2
            ElseIf (pick > awayReb(1) + awayReb(2)) And (pick <= awayReb(1) + awayReb(2) + awayReb(3)) Then
                m_GameStatus.PlayerWithBall = 3
            ElseIf (pick > awayReb(1) + awayReb(2) + awayReb(3)) And (pick <= awayReb(1) + awayReb(2) + awayReb(3) + awayReb(4)) Then
                m_GameStatus.PlayerWithBall = 4
            Else
                m_GameStatus.PlayerWithBall = 5
            End If
        End If
        ' BallPosition moves to the rebounder's spot on the rebounding side. The scan does not
        ' stop early, so if the slot appears on several spots the highest one wins. If it appears
        ' on none, BallPosition keeps its earlier value.
        For idx = 1 To 16
            If rebType = "Offensive" Then
                If m_GameStatus.OffenseLocation(idx) = m_GameStatus.PlayerWithBall Then m_GameStatus.BallPosition = idx
            Else
                If (m_GameStatus.DefenseLocation(idx) = m_GameStatus.PlayerWithBall) Or (m_GameStatus.DefenseLocation2(idx) = m_GameStatus.PlayerWithBall) Then m_GameStatus.BallPosition = idx
            End If
        Next idx
        teamRebound = False
        ' Team rebound chances are 15 percent for either rebound type at 12, 13, 15 or 16, and 2
        ' percent for a defensive rebound elsewhere. An offensive rebound elsewhere is never a
        ' team rebound. The chosen PlayerWithBall stays set but is credited with nothing.
        If rebType = "Defensive" And m_GameStatus.BallPosition >= 12 And (m_GameStatus.BallPosition <> 14) Then
            ' Int(Rnd*100)+1 gives 1 to 100, so a threshold of 15 covers exactly 15 of the 100
            ' outcomes.
            chance = CShort(System.Math.Round(Int(Rnd() * 100) + 1))
            If chance <= 15 Then
                teamRebound = True
                teamRebPlay = "TeamReb1"
            End If
        ElseIf rebType = "Defensive" Then
            chance = CShort(System.Math.Round(Int(Rnd() * 100) + 1))
            If chance <= 2 Then
                teamRebound = True
                teamRebPlay = "TeamReb2"
            End If
        ElseIf rebType = "Offensive" And m_GameStatus.BallPosition >= 12 And (m_GameStatus.BallPosition <> 14) Then
            chance = CShort(System.Math.Round(Int(Rnd() * 100) + 1))
            If chance <= 15 Then
                teamRebound = True
                teamRebPlay = "TeamReb3"
            End If
        End If
        ' Clock time comes off before the branches, so player and team rebounds alike consume it.
        timeOff = GetTimeOffClock(2, 3)
        TakeTimeOff(timeOff)
        If teamRebound = False Then
            ' Stats are credited when there was no foul, or when a foul came with a play result of
            ' "FT Miss".
            If m_GameStatus.FoulOnPlay = False Or (m_Play.PlayResult = "FT Miss" And m_GameStatus.FoulOnPlay = True) Then
                If rebTeam = "Home" And rebType = "Defensive" Then
                    ' The row follows rebTeam, where 0 is home and 1 is away, not Possession. So
                    ' the same slot number means a different player depending on the side.
                    m_OnCourtStats(0, m_GameStatus.PlayerWithBall).DRebs = CShort(m_OnCourtStats(0, m_GameStatus.PlayerWithBall).DRebs + 1)
                ElseIf rebTeam = "Home" And rebType = "Offensive" Then
                    m_OnCourtStats(0, m_GameStatus.PlayerWithBall).ORebs = CShort(m_OnCourtStats(0, m_GameStatus.PlayerWithBall).ORebs + 1)
                ElseIf rebTeam = "Away" And rebType = "Defensive" Then
                    m_OnCourtStats(1, m_GameStatus.PlayerWithBall).DRebs = CShort(m_OnCourtStats(1, m_GameStatus.PlayerWithBall).DRebs + 1)
                ElseIf rebTeam = "Away" And rebType = "Offensive" Then
                    m_OnCourtStats(1, m_GameStatus.PlayerWithBall).ORebs = CShort(m_OnCourtStats(1, m_GameStatus.PlayerWithBall).ORebs + 1)
                End If
            End If
            ' After a block ("Block" or "Block2"), ResetShotClock runs only when the defense recovers.
            ' Otherwise it runs on every player rebound.
            If (gtw = "Block") Or (gtw = "Block2") Then
                If rebType = "Defensive" Then
                    ResetShotClock()
                End If
            Else
                ResetShotClock()
            End If
            ' This is cleared for every player rebound, and only after the stat check above has
            ' read it.
            m_GameStatus.FoulOnPlay = False
            If rebType = "Defensive" Then
                ' StatusEndPlay runs before WritePlayByPlay and the popup, both of which read m_GameStatus.Possession. Keep
                ' this order.
                StatusEndPlay()
                ' ContinuePossession is set after StatusEndPlay, so it applies to the state that
                ' StatusEndPlay leaves behind.
                m_Play.PlayFlag = "ContinuePossession"
                WritePlayByPlay("DefRebound")
                If gtw <> "Block" Then
                    ' The popup shows the rebounder's total rebounds, DRebs plus ORebs, including
                    ' the one just credited unless a foul blocked the stat above.
                    frmGameScreen.labPopUp1.Text = m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).PlayerName & " (" & m_Teams(m_GameStatus.Possession).TeamAbbrev & ") - " & m_OnCourtStats(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).DRebs + m_OnCourtStats(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).ORebs & " REB"
                    ' The logo file is the league logo folder joined with the team's own LogoPath.
                    SetLogos(League.GetLogoPath() & m_Teams(m_GameStatus.Possession).LogoPath, frmGameScreen.imgPopupLogo)
                    frmGameScreen.PopupTimer.Enabled = True
                End If
                m_MoveType = "DefReb"
                ' m_MoveType is set before MoveTimer is enabled so the move step sees the new state.
                frmGameScreen.MoveTimer.Enabled = True
            Else
                ' With DefenseSet 1, each spot holding an offensive player gets that player's
                ' DefendedBy as its defender. Spots without an offensive player keep their earlier
                ' DefenseLocation value, while DefenseLocation2 is wiped completely.
                If m_Play.DefenseSet = 1 Then
                    For idx = 1 To 16
                        If m_GameStatus.OffenseLocation(idx) > 0 Then
                            m_GameStatus.DefenseLocation(idx) = m_OnCourt(m_GameStatus.Possession, m_GameStatus.OffenseLocation(idx)).DefendedBy
                        End If
                    Next idx
                    For idx = 1 To 16
                        m_GameStatus.DefenseLocation2(idx) = 0
                    Next idx
                    ' Crashing happens only when the ball is at 10 or beyond; with the ball at 9
                    ' or below, nobody moves.
                    If m_GameStatus.BallPosition >= 10 Then
                        ' Runs from 9 down to 2 so a player pushed forward to idx+4 is not moved a
                        ' second time in the same pass. Each occupied spot tries idx+4, then 15,
                        ' then 14, taking the first free one. The move happens when a 1 to 10 roll
                        ' is at or below the team's m_txtCrashOffReb (offense) or m_txtCrashDefReb (defense) value.
                        For idx = 9 To 2 Step -1
                            ' Offense and defense at the same idx are handled in the same pass,
                            ' offense first, each with its own roll. A crash value of 4 moves a
                            ' player on rolls 1 to 4, which is 40 percent. A value of 0 or
                            ' non-numeric text never moves anyone, and 10 or more always does.
                            If m_GameStatus.OffenseLocation(idx) > 0 Then
                                If m_GameStatus.OffenseLocation(idx + 4) = 0 Then
                                    chance = CShort(System.Math.Round(Int(Rnd() * 10) + 1))
                                    If chance <= Val(m_txtCrashOffReb(m_GameStatus.Possession).Text) Then
                                        m_GameStatus.OffenseLocation(idx + 4) = m_GameStatus.OffenseLocation(idx)
                                        m_GameStatus.OffenseLocation(idx) = 0
                                    End If
                                Else
                                    If m_GameStatus.OffenseLocation(15) = 0 Then
                                        chance = CShort(System.Math.Round(Int(Rnd() * 10) + 1))
                                        If chance <= Val(m_txtCrashOffReb(m_GameStatus.Possession).Text) Then
                                            m_GameStatus.OffenseLocation(15) = m_GameStatus.OffenseLocation(idx)
                                            m_GameStatus.OffenseLocation(idx) = 0
                                        End If
                                    Else
                                        If m_GameStatus.OffenseLocation(14) = 0 Then
                                            chance = CShort(System.Math.Round(Int(Rnd() * 10) + 1))
                                            If chance <= Val(m_txtCrashOffReb(m_GameStatus.Possession).Text) Then
                                                m_GameStatus.OffenseLocation(14) = m_GameStatus.OffenseLocation(idx)
                                                m_GameStatus.OffenseLocation(idx) = 0
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                            ' Defensive moves read the defenders' own crash setting through
                            ' Defenders, not through Possession.
                            If m_GameStatus.DefenseLocation(idx) > 0 Then
                                If m_GameStatus.DefenseLocation(idx + 4) = 0 Then
                                    chance = CShort(System.Math.Round(Int(Rnd() * 10) + 1))
                                    If chance <= Val(m_txtCrashDefReb(m_GameStatus.Defenders).Text) Then
                                        m_GameStatus.DefenseLocation(idx + 4) = m_GameStatus.DefenseLocation(idx)
                                        m_GameStatus.DefenseLocation(idx) = 0
                                    End If
                                Else
                                    If m_GameStatus.DefenseLocation(15) = 0 Then
                                        chance = CShort(System.Math.Round(Int(Rnd() * 10) + 1))
                                        If chance <= Val(m_txtCrashDefReb(m_GameStatus.Defenders).Text) Then
                                            m_GameStatus.DefenseLocation(15) = m_GameStatus.DefenseLocation(idx)
                                            m_GameStatus.DefenseLocation(idx) = 0
                                        End If
                                    Else
                                        If m_GameStatus.DefenseLocation(14) = 0 Then
                                            chance = CShort(System.Math.Round(Int(Rnd() * 10) + 1))
                                            If chance <= Val(m_txtCrashDefReb(m_GameStatus.Defenders).Text) Then
                                                m_GameStatus.DefenseLocation(14) = m_GameStatus.DefenseLocation(idx)
                                                m_GameStatus.DefenseLocation(idx) = 0
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        Next idx
                    End If
                End If
                ' If the rebounder's spot is 12, 13, 15 or 16, a roll of 10 to 100, which is 91
                ' percent, sets up an immediate shot by him. Rolls 1 to 9 just continue the
                ' possession.
                If m_GameStatus.BallPosition = 12 Or m_GameStatus.BallPosition = 13 Or m_GameStatus.BallPosition >= 15 Then
                    shotRoll = CShort(System.Math.Round(Int(100 * Rnd()) + 1))
                    If shotRoll >= 10 Then
                        m_Play.PlayerDecision = "Shot"
                        m_Play.PlayFlag = "CarryOutAction"
                    Else
                        m_Play.PlayFlag = "ContinuePossession"
                    End If
                Else
                    m_Play.PlayFlag = "ContinuePossession"
                End If
                ' SecondChance is set on every offensive player rebound, whether or not a shot
                ' follows.
                m_Play.SecondChance = True
                ' Possession does not change on an offensive rebound, so this row is the
                ' rebounder's own team.
                m_OnCourtStats(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Touches = CShort(m_OnCourtStats(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Touches + 1)
                WritePlayByPlay("OffRebound")
                ' As on the defensive side, only the exact value "Block" skips the popup.
                If gtw <> "Block" Then
                    frmGameScreen.labPopUp1.Text = m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).PlayerName & " (" & m_Teams(m_GameStatus.Possession).TeamAbbrev & ") - " & m_OnCourtStats(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).DRebs + m_OnCourtStats(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).ORebs & " REB"
                    SetLogos(League.GetLogoPath() & m_Teams(m_GameStatus.Possession).LogoPath, frmGameScreen.imgPopupLogo)
                    frmGameScreen.PopupTimer.Enabled = True
                End If
                ' The offensive path ends with move type "HC", unlike "DefReb" on the defensive
                ' side. The shot-or-continue choice above is left in m_Play for the next step.
                m_MoveType = "HC"
                frmGameScreen.MoveTimer.Enabled = True
            End If
        Else
            ' TeamReb3 is an offensive team rebound. The ball is restarted at spot 1 without ResetShotClock
            ' or StatusEndPlay.
            If teamRebPlay = "TeamReb3" Then
                m_GameStatus.FoulOnPlay = False
                ' The ball is marked dead and not inbounded before CheckForSubs runs, and
                ' BallPosition is fixed at 1 whatever spot the rebound came from.
                m_GameStatus.IsDeadball = True
                m_GameStatus.BallPosition = 1
                ' WritePlayByPlay receives the team rebound label itself, here "TeamReb3".
                WritePlayByPlay(teamRebPlay)
                m_GameStatus.IsInbounds = False
                CheckForSubs()
                m_Play.PlayFlag = "ContinuePossession"
                m_MoveType = "ShotOB"
                frmGameScreen.MoveTimer.Enabled = True
            Else
                ' Defensive team rebounds, from TeamReb1 or TeamReb2, run ResetShotClock and StatusEndPlay and
                ' restart the ball at spot 0.
                ResetShotClock()
                m_GameStatus.FoulOnPlay = False
                m_GameStatus.IsDeadball = True
                ' StatusEndPlay runs before BallPosition is set to 0 and before the play-by-play
                ' line, the same order as in the player defensive rebound branch.
                StatusEndPlay()
                m_GameStatus.BallPosition = 0
                ' The label passed is "TeamReb1" or "TeamReb2", depending on which roll produced
                ' the team rebound.
                WritePlayByPlay(teamRebPlay)
                m_GameStatus.IsInbounds = False
                CheckForSubs()
                m_Play.PlayFlag = "ContinuePossession"
                ' Both team-rebound paths end with the same "ShotOB" move type and
                ' ContinuePossession flag, and no player stat is credited on either.
                m_MoveType = "ShotOB"
                frmGameScreen.MoveTimer.Enabled = True
            End If
        End If
    End Sub
End Class
