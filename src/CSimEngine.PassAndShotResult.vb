' Decides who receives a pass and how a shot attempt ends during a simulated possession, and
' answers yes/no questions about a player's lineup, foul and energy status. Every function reads
' and writes shared state of the partial class (m_GameStatus, m_Play, m_OnCourt, m_Roster,
' m_Teams), so the caller must set the ball handler, ball spot and defensive locations before
' calling. GetShotResult also writes state that later steps read, including the made-basket and
' inbound flags, the foul flag and free-throw count, and the two defenders at the ball. Rolls use
' Rnd as Int(Rnd() * 100) + 1, which gives 1 to 100. With Option Strict Off, the Double results of
' Int are stored straight into Short variables.
Option Strict Off
Option Explicit On
Partial Public Class CSimEngine

    ''' <summary>
    ''' Returns the on-court slot (1 to 5) of the pass target. The offensive set in m_Play picks one
    ''' of several strategies: rating-weighted random choice, scripted routes, a called player, or a
    ''' play's own target.
    ''' </summary>
    Public Function GetPassOption() As Short
        Dim GoToPO As Boolean
        Dim ReturnVal As Short
        Dim RunningScore As Short
        Dim intPlayerPreference(5) As Short
        Dim intPlayerPreferencePct(5) As Short
        Dim intTotalPreference As Short = 0

        Dim P1, i, i2 As Short

        ' And binds tighter than Or, so this reads OffenseSet = 0 Or (OffenseSet <= 4 And
        ' PlayStage >= 4). Sets 1 to 4 therefore use the weighted choice once the play reaches
        ' stage 4.
        If m_Play.OffenseSet = 0 Or m_Play.OffenseSet <= 4 And m_Play.PlayStage >= 4 Then

            For P1 = 1 To 5
                'Set scoring rating (ignoring those with ball)
                If m_GameStatus.PlayerWithBall = P1 Then
                    intPlayerPreference(P1) = 0
                Else
                    ' Weighs scoring nine times as much as passing, then scales to the rating
                    ' range. For example, Scoring 80 and Passing 60 give (288 + 24) / 4 = 78. The
                    ' ball handler gets 0, so that slot's percentage below is 0.
                    intPlayerPreference(P1) = Int((m_OnCourt(m_GameStatus.Possession, P1).Rating_Scoring * 3.6 + m_OnCourt(m_GameStatus.Possession, P1).Rating_Passing * 0.4) / 4)
                End If

                'Adjust pass option chances based on coverage
                If m_Play.DefenseSet = 1 Then
                    ' Scans all 16 court spots and adjusts the weight for each spot this player
                    ' occupies. Spots 12 and up are cut, spots 1 to 5 are raised, and spots 6 to
                    ' 11 are left alone.
                    For i = 1 To 16
                        ' The double negative is the same as OffenseLocation(i) = P1.
                        If Not m_GameStatus.OffenseLocation(i) <> P1 Then
                            If i >= 12 Then
                                ' The cut for a receiver at spot 12 or higher depends on the ball
                                ' handler's passing, not the receiver's. Below 65 it is 25
                                ' percent, otherwise 5 percent.
                                If m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Rating_Passing < 65 Then
                                    intPlayerPreference(P1) = Int(intPlayerPreference(P1) * 0.75)
                                Else
                                    intPlayerPreference(P1) = Int(intPlayerPreference(P1) * 0.95)
                                End If
                            ElseIf i < 6 Then
                                intPlayerPreference(P1) = Int(intPlayerPreference(P1) * 1.05)
                            End If
                            ' An unguarded spot raises the weight by 10 percent. This can stack
                            ' with the spot's own adjustment, for example 78 * 1.05 = 81, then 81
                            ' * 1.1 = 89.
                            If m_GameStatus.DefenseLocation(i) = 0 Then
                                intPlayerPreference(P1) = Int(intPlayerPreference(P1) * 1.1)
                            End If
                        End If
                    Next i
                Else
                    ' Any DefenseSet other than 1 uses fixed spot factors that ignore passing and
                    ' coverage.
                    For i = 1 To 16
                        If Not m_GameStatus.OffenseLocation(i) <> P1 Then
                            If i >= 12 Then
                                intPlayerPreference(P1) = Int(intPlayerPreference(P1) * 0.8)
                            ElseIf i < 6 Then
                                intPlayerPreference(P1) = Int(intPlayerPreference(P1) * 1.15)
                            End If
                        End If
                    Next i
                End If

                ' The total includes the ball handler's 0, so it sums only the four possible
                ' receivers.
                intTotalPreference = intTotalPreference + intPlayerPreference(P1)
            Next P1

            'Calculate percent option
            For P1 = 1 To 5
                ' Int truncates, so the five percentages can sum to less than 100. For example,
                ' weights 0, 20, 20, 20 and 30 give 0, 22, 22, 22 and 33, which sum to 99.
                intPlayerPreferencePct(P1) = Int((intPlayerPreference(P1) / intTotalPreference) * 100)
            Next P1

            ' Rolls 1 to 100 against cumulative bands built from the percentages.
            RunningScore = Int(Rnd() * 100) + 1

            ' Slot 1 owns rolls 1 to pct(1), slot 2 the next pct(2) rolls, and so on. Slot 5 takes
            ' everything above the first four bands, including any remainder lost to truncation
            ' (roll 100 in the 99 example).
            If RunningScore <= intPlayerPreferencePct(1) Then
                ReturnVal = 1
            ElseIf RunningScore > intPlayerPreferencePct(1) And RunningScore <= intPlayerPreferencePct(1) + intPlayerPreferencePct(2) Then
                ReturnVal = 2
            ElseIf RunningScore > intPlayerPreferencePct(1) + intPlayerPreferencePct(2) And RunningScore <= intPlayerPreferencePct(1) + intPlayerPreferencePct(2) + intPlayerPreferencePct(3) Then
                ReturnVal = 3
            ElseIf RunningScore > intPlayerPreferencePct(1) + intPlayerPreferencePct(2) + intPlayerPreferencePct(3) And RunningScore <= intPlayerPreferencePct(1) + intPlayerPreferencePct(2) + intPlayerPreferencePct(3) + intPlayerPreferencePct(4) Then
                ReturnVal = 4
            Else
                ReturnVal = 5
            End If

            ' The catch-all Else can land on the ball handler when that player is slot 5. This
            ' moves the pick to the next lower slot, or to slot 2 when the handler is 1.
            If ReturnVal = m_GameStatus.PlayerWithBall Then
                If ReturnVal = 1 Then
                    ReturnVal = 2
                Else
                    ReturnVal = ReturnVal - 1
                End If
            End If

        ElseIf m_Play.OffenseSet = 1 Then

            ' Scripted routes for set 1. Each ball-handler slot has fixed targets, sometimes split
            ' by the ball's spot and chosen with a roll. For example, holder 1 passes to 2 or 3 at
            ' 50/50.
            If m_Play.PlayVersion = 1 Or m_Play.PlayVersion = 2 Then
                If m_GameStatus.PlayerWithBall = 1 Then
                    If GoToPO = True Then
                        ReturnVal = 5
                    Else
                        i = Int(Rnd() * 100) + 1
                        If i <= 50 Then
                            ReturnVal = 2
                        Else
                            ReturnVal = 3
                        End If
                    End If
                ElseIf m_GameStatus.PlayerWithBall = 2 Then
                    If GoToPO = True Then
                        ReturnVal = 5
                    Else
                        If m_GameStatus.BallPosition = 2 Then
                            i = Int(Rnd() * 100) + 1
                            If i <= 50 Then
                                ReturnVal = 1
                            Else
                                ReturnVal = 4
                            End If
                        Else
                            ReturnVal = 1
                        End If
                    End If
                ElseIf m_GameStatus.PlayerWithBall = 3 Then
                    If GoToPO = True Then
                        ReturnVal = 5
                    Else
                        If m_GameStatus.BallPosition = 3 Then
                            i = Int(Rnd() * 100) + 1
                            If i <= 50 Then
                                ReturnVal = 1
                            Else
                                ReturnVal = 4
                            End If
                        Else
                            ReturnVal = 1
                        End If
                    End If
                ElseIf m_GameStatus.PlayerWithBall = 4 Then
                    ' Holder 4 at spot 4 or 8 favors slot 2 (rolls up to 85) over slot 1. At any
                    ' other spot, the same 85/15 split goes to slot 3 instead.
                    If m_GameStatus.BallPosition = 4 Or m_GameStatus.BallPosition = 8 Then
                        If GoToPO = True Then
                            i = Int(Rnd() * 100) + 1
                            If i <= 50 Then
                                ReturnVal = 5
                            Else
                                ReturnVal = 3
                            End If
                        Else
                            i = Int(Rnd() * 100) + 1
                            If i <= 85 Then
                                ReturnVal = 2
                            Else
                                ReturnVal = 1
                            End If
                        End If
                    Else
                        If GoToPO = True Then
                            i = Int(Rnd() * 100) + 1
                            If i <= 50 Then
                                ReturnVal = 5
                            Else
                                ReturnVal = 2
                            End If
                        Else
                            i = Int(Rnd() * 100) + 1
                            If i <= 85 Then
                                ReturnVal = 3
                            Else
                                ReturnVal = 1
                            End If
                        End If
                    End If
                ElseIf m_GameStatus.PlayerWithBall = 5 Then
                    ' Holder 5 at spot 14 splits 40/40/20 among slots 3, 2 and 1. Spots 12 and 13
                    ' swap in slot 4 for one of those, and other spots spread 30/30/20/20 over
                    ' slots 1 to 4.
                    If m_GameStatus.BallPosition = 14 Then
                        If GoToPO = True Then
                            ReturnVal = 4
                        Else
                            i = Int(Rnd() * 100) + 1
                            If i <= 40 Then
                                ReturnVal = 3
                            ElseIf i <= 80 Then
                                ReturnVal = 2
                            Else
                                ReturnVal = 1
                            End If
                        End If
                    Else
                        If GoToPO = True Then
                            ReturnVal = 3
                        ElseIf m_GameStatus.BallPosition = 12 Then
                            i = Int(Rnd() * 100) + 1
                            If i <= 40 Then
                                ReturnVal = 2
                            ElseIf i <= 80 Then
                                ReturnVal = 4
                            Else
                                ReturnVal = 1
                            End If
                        ElseIf m_GameStatus.BallPosition = 13 Then
                            i = Int(Rnd() * 100) + 1
                            If i <= 40 Then
                                ReturnVal = 3
                            ElseIf i <= 80 Then
                                ReturnVal = 4
                            Else
                                ReturnVal = 1
                            End If
                        Else
                            i = Int(Rnd() * 100) + 1
                            If i <= 30 Then
                                ReturnVal = 1
                            ElseIf i <= 60 Then
                                ReturnVal = 2
                            ElseIf i <= 80 Then
                                ReturnVal = 3
                            Else
                                ReturnVal = 4
                            End If
                        End If
                    End If
                End If
            ElseIf m_Play.PlayVersion = 3 Or m_Play.PlayVersion = 4 Then
                ' Versions 3 and 4 of set 1 use simpler routes. Without the GoToPO branch, holders
                ' 2 and 3 always go to slot 1, and holder 4 splits 50/50 between 3 and 1.
                If m_GameStatus.PlayerWithBall = 1 Then
                    If GoToPO = True Then
                        ReturnVal = 5
                    Else
                        i = Int(Rnd() * 100) + 1
                        If i <= 50 Then
                            ReturnVal = 2
                        Else
                            ReturnVal = 3
                        End If
                    End If
                ElseIf m_GameStatus.PlayerWithBall = 2 Then
                    If GoToPO = True Then
                        i = Int(Rnd() * 100) + 1
                        If i <= 80 Then
                            ReturnVal = 3
                        Else
                            ReturnVal = 5
                        End If
                    Else
                        ReturnVal = 1
                    End If
                ElseIf m_GameStatus.PlayerWithBall = 3 Then
                    If GoToPO = True Then
                        i = Int(Rnd() * 100) + 1
                        If i <= 80 Then
                            ReturnVal = 2
                        Else
                            ReturnVal = 4
                        End If
                    Else
                        ReturnVal = 1
                    End If
                ElseIf m_GameStatus.PlayerWithBall = 4 Then
                    If GoToPO = True Then
                        ReturnVal = 2
                    Else
                        i = Int(Rnd() * 100) + 1
                        If i <= 50 Then
                            ReturnVal = 3
                        Else
                            ReturnVal = 1
                        End If
                    End If
                ElseIf m_GameStatus.PlayerWithBall = 5 Then
                    If m_GameStatus.BallPosition = 14 Then
                        If GoToPO = True Then
                            ReturnVal = 4
                        Else
                            i = Int(Rnd() * 100) + 1
                            If i <= 40 Then
                                ReturnVal = 3
                            ElseIf i <= 80 Then
                                ReturnVal = 2
                            Else
                                ReturnVal = 1
                            End If
                        End If
                    Else
                        If GoToPO = True Then
                            ReturnVal = 3
                        Else
                            i = Int(Rnd() * 100) + 1
                            If i <= 50 Then
                                ReturnVal = 2
                            Else
                                ReturnVal = 1
                            End If
                        End If
                    End If
                End If
            End If

        ElseIf m_Play.OffenseSet = 2 Then

            ' Finds the slot of the called player by PlayerID. The last match wins. If no on-court
            ' player matches, ReturnVal stays 0 and is returned as 0, since 0 never equals a real
            ' ball handler. Sets 3 and 4 below repeat this lookup unchanged.
            For i2 = 1 To 5
                If m_OnCourt(m_GameStatus.Possession, i2).PlayerID = m_Teams(m_GameStatus.Possession).PlayerCalled(2) Then
                    ReturnVal = i2
                End If
            Next i2

        ElseIf m_Play.OffenseSet = 3 Then

            For i2 = 1 To 5
                If m_OnCourt(m_GameStatus.Possession, i2).PlayerID = m_Teams(m_GameStatus.Possession).PlayerCalled(2) Then
                    ReturnVal = i2
                End If
            Next i2

        ElseIf m_Play.OffenseSet = 4 Then

            For i2 = 1 To 5
                If m_OnCourt(m_GameStatus.Possession, i2).PlayerID = m_Teams(m_GameStatus.Possession).PlayerCalled(2) Then
                    ReturnVal = i2
                End If
            Next i2

        ElseIf m_Play.OffenseSet > 4 Then

            ' Custom plays start at OffenseSet 5, so set 5 uses PlayIDs(1), set 6 uses PlayIDs(2),
            ' and so on. The current stage selects the target within that play.
            ReturnVal = PlayList(m_Teams(m_GameStatus.Possession).PlayIDs(m_Play.OffenseSet - 4)).GetTarget(m_Play.PlayStage)

        End If

        ' Final guard for every branch: a target equal to the ball handler is replaced by a
        ' uniform reroll over the other four slots. GoToPO is reused here only as the loop's exit
        ' flag.
        If ReturnVal = m_GameStatus.PlayerWithBall Then
            GoToPO = False
            Do Until GoToPO = True
                ReturnVal = Int(Rnd() * 5) + 1
                If ReturnVal <> m_GameStatus.PlayerWithBall Then
                    GoToPO = True
                End If
            Loop
        End If

        GetPassOption = ReturnVal

    End Function
	
	''' <summary>
	''' Resolves the shot by the current ball handler from the current spot. It returns "3 Points",
	''' "2 Points", "Miss", "Block" or "Block2", and updates the scoring, inbound and foul state.
	''' RunningTotal works as the make percentage, and the shot goes in when the roll MyNumber is at
	''' or below it.
	''' </summary>
	Public Function GetShotResult() As String
		Dim ReturnVal As String
		
		Dim RunningTotal As Short
		Dim OffenseScore As Short
		Dim MyNumber As Short
        Dim checker As Boolean

        ' Records the shot clock as the seconds used before any make restarts the clock.
        m_GameStatus.SecondsOff = m_GameStatus.ShotClock
        RunningTotal = 0
		MyNumber = 0
		
		' Picks the base rating by spot: 1 to 5 use the three-point rating; 6 to 11 and 14 the
		' jumper rating; 12, 13 and 15 the inside rating. Spot 16 uses the dunk rating only for
		' players with a dunk preference above 0. A spot above 16 leaves RunningTotal at 0, so
		' that shot cannot go in.
		If m_GameStatus.BallPosition <= 5 Then
			RunningTotal = m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Rating_3PT
		ElseIf (m_GameStatus.BallPosition < 12 Or m_GameStatus.BallPosition = 14) Then
			RunningTotal = m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Rating_FGJ
		ElseIf m_GameStatus.BallPosition < 16 Then 
			RunningTotal = m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Rating_FGI
		ElseIf m_GameStatus.BallPosition = 16 Then
			If m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Rating_PrefDunk > 0 Then
				RunningTotal = m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Rating_FGD
			Else
				RunningTotal = m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Rating_FGI
			End If
		End If
		
		' GameType 6 rolls only 1 to 90 and, below, skips the defense table for a flat 10 percent
		' boost. Both changes make shots easier in that mode.
		If GameType <> 6 Then
			MyNumber = Int(Rnd() * 100) + 1
		Else
			MyNumber = Int(Rnd() * 90) + 1
		End If
		
		If GameType <> 6 Then
			' With a 20-point margin as tested, weak defense adds up to 25%, and TeamDefense 85+
			' adds nothing. Here m_Teams is indexed by Defenders.
			If m_GameStatus.Defenders = 0 And m_GameStatus.ScoreHome - m_GameStatus.ScoreAway >= 20 Then
				' The blowout table never lowers a shot. For example, a base of 60 against
				' TeamDefense 62 becomes Int(60 * 1.1) = 66.
				If m_Teams(m_GameStatus.Defenders).TeamDefense >= 85 Then
					RunningTotal = Int(RunningTotal * 1)
				ElseIf m_Teams(m_GameStatus.Defenders).TeamDefense >= 80 Then 
					RunningTotal = Int(RunningTotal * 1.02)
				ElseIf m_Teams(m_GameStatus.Defenders).TeamDefense >= 75 Then 
					RunningTotal = Int(RunningTotal * 1.04)
				ElseIf m_Teams(m_GameStatus.Defenders).TeamDefense >= 70 Then 
					RunningTotal = Int(RunningTotal * 1.06)
				ElseIf m_Teams(m_GameStatus.Defenders).TeamDefense >= 65 Then
					RunningTotal = Int(RunningTotal * 1.08)
				ElseIf m_Teams(m_GameStatus.Defenders).TeamDefense >= 60 Then 
					RunningTotal = Int(RunningTotal * 1.1)
				ElseIf m_Teams(m_GameStatus.Defenders).TeamDefense >= 55 Then 
					RunningTotal = Int(RunningTotal * 1.15)
				Else
					RunningTotal = Int(RunningTotal * 1.25)
				End If
			ElseIf m_GameStatus.Defenders = 1 And m_GameStatus.ScoreAway - m_GameStatus.ScoreHome >= 20 Then
				If m_Teams(m_GameStatus.Defenders).TeamDefense >= 85 Then
					RunningTotal = Int(RunningTotal * 1)
				ElseIf m_Teams(m_GameStatus.Defenders).TeamDefense >= 80 Then 
					RunningTotal = Int(RunningTotal * 1.02)
				ElseIf m_Teams(m_GameStatus.Defenders).TeamDefense >= 75 Then 
					RunningTotal = Int(RunningTotal * 1.04)
				ElseIf m_Teams(m_GameStatus.Defenders).TeamDefense >= 70 Then 
					RunningTotal = Int(RunningTotal * 1.06)
				ElseIf m_Teams(m_GameStatus.Defenders).TeamDefense >= 65 Then
					RunningTotal = Int(RunningTotal * 1.08)
				ElseIf m_Teams(m_GameStatus.Defenders).TeamDefense >= 60 Then 
					RunningTotal = Int(RunningTotal * 1.1)
				ElseIf m_Teams(m_GameStatus.Defenders).TeamDefense >= 55 Then 
					RunningTotal = Int(RunningTotal * 1.15)
				Else
					RunningTotal = Int(RunningTotal * 1.25)
				End If
			Else
				' The normal table lowers shots against strong defenses and raises them against
				' weak ones. For example, 60 becomes 57 at TeamDefense 85+ and 72 below 55.
				If m_Teams(m_GameStatus.Defenders).TeamDefense >= 85 Then
					RunningTotal = Int(RunningTotal * .95)
				ElseIf m_Teams(m_GameStatus.Defenders).TeamDefense >= 80 Then 
					RunningTotal = Int(RunningTotal * .97)
				ElseIf m_Teams(m_GameStatus.Defenders).TeamDefense >= 75 Then 
					RunningTotal = Int(RunningTotal * .99)
				ElseIf m_Teams(m_GameStatus.Defenders).TeamDefense >= 70 Then 
					RunningTotal = Int(RunningTotal * 1)
				ElseIf m_Teams(m_GameStatus.Defenders).TeamDefense >= 65 Then
					RunningTotal = Int(RunningTotal * 1.025)
				ElseIf m_Teams(m_GameStatus.Defenders).TeamDefense >= 60 Then 
					RunningTotal = Int(RunningTotal * 1.075)
				ElseIf m_Teams(m_GameStatus.Defenders).TeamDefense >= 55 Then 
					RunningTotal = Int(RunningTotal * 1.1)
				Else
					RunningTotal = Int(RunningTotal * 1.2)
				End If
			End If
		Else
			RunningTotal = Int(RunningTotal * 1.1)
		End If
		
		' Fatigue penalty with Int flooring. Energy 70 costs 2 points and energy 90 costs 0.
		' Energy 95 gives Int(-0.5) = -1, which adds a point.
		OffenseScore = Int((90 - (m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Rating_CurrentEnergy)) / 10)
		RunningTotal = RunningTotal - OffenseScore
		
		' Passer ratings come from m_Roster, not m_OnCourt. A rating of 90+ adds a point, and 45 or less
		' takes one away.
		If m_GameStatus.PotentialAssistBy <> 0 Then
			If m_Roster(m_GameStatus.Possession, m_GameStatus.PotentialAssistBy).Rating_Passing >= 90 Then
				RunningTotal = RunningTotal + 1
			ElseIf m_Roster(m_GameStatus.Possession, m_GameStatus.PotentialAssistBy).Rating_Passing <= 45 Then 
				RunningTotal = RunningTotal - 1
			End If
		End If
		
		Dim OffHighScore, DefHighScore As Short
		Dim TempDiff As Short
        OffHighScore = 0
        DefHighScore = 0

        ' Tracks the highest scoring rating on each side's five on-court players.
        For i As Int16 = 1 To 5
            If m_OnCourt(m_GameStatus.Possession, i).Rating_Scoring > OffHighScore Then
                OffHighScore = m_OnCourt(m_GameStatus.Possession, i).Rating_Scoring
            End If
            If m_OnCourt(m_GameStatus.Defenders, i).Rating_Scoring > DefHighScore Then
                DefHighScore = m_OnCourt(m_GameStatus.Defenders, i).Rating_Scoring
            End If
        Next i

        ' Only when the defense has a scorer rated 70+ and the offense does not, the shot is cut
        ' by the gap below 70 percent, capped at 15. For example, an offensive best of 62 cuts a
        ' 60 to Int(60 * 0.92) = 55. A best of 50 is capped at 15 percent.
        If OffHighScore < 70 And DefHighScore >= 70 Then
            TempDiff = 0
            TempDiff = Int(70 - OffHighScore)
            If TempDiff > 15 Then
                TempDiff = 15
            End If
            RunningTotal = Int(RunningTotal * ((100 - TempDiff) / 100))
        End If

        Dim BlockAmt As Short
        Dim LowerI As Short
        Dim RandomNum As Short
        Dim b2block As Short
        Dim B2LowerI As Short

        ' m_BallDefender is stored on the class and decides below whether a foul check runs. 0
        ' means nobody guards the ball's spot.
        m_BallDefender = m_GameStatus.DefenseLocation(m_GameStatus.BallPosition)

        If m_BallDefender = 0 Then
            BlockAmt = 0
            LowerI = 0
        Else
            ' Flat inside penalty from block rating. Block 87 gives Int(12 / 6) = 2, and block 60
            ' gives Int(-2.5) = -3, which is clamped to 0 later.
            BlockAmt = Int((m_OnCourt(m_GameStatus.Defenders, m_BallDefender).Rating_Block - 75) / 6)

            ' Block chance in percent, scaled by spot. For example, block 80 gives Int(50 * 0.65)
            ' = 32. That becomes 1 on a dunk, 11 from three, 43 at spot 15 or 16, 38 at spots 10
            ' to 14, and 36 at spots 6 to 9.
            LowerI = Int((m_OnCourt(m_GameStatus.Defenders, m_BallDefender).Rating_Block - 30) * 0.65)

            ' The dunk test must come first. Otherwise spot 16 would fall into the 15-and-up case
            ' and get the largest factor instead of the smallest.
            If m_GameStatus.BallPosition = 16 And _
                m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Rating_PrefDunk > 0 Then
                LowerI = Int(LowerI * 0.05)
            ElseIf m_GameStatus.BallPosition <= 5 Then
                LowerI = Int(LowerI * 0.35)
            ElseIf m_GameStatus.BallPosition >= 15 Then
                LowerI = Int(LowerI * 1.35)
            ElseIf m_GameStatus.BallPosition >= 10 Then
                LowerI = Int(LowerI * 1.2)
            Else
                LowerI = Int(LowerI * 1.15)
            End If
        End If

        ' The help defender comes from a second location table and uses the same two formulas, so
        ' a shot can face two separate block chances.
        m_HelpDefender = m_GameStatus.DefenseLocation2(m_GameStatus.BallPosition)

        If m_HelpDefender = 0 Then
            b2block = 0
            B2LowerI = 0
        Else
            b2block = Int((m_OnCourt(m_GameStatus.Defenders, m_HelpDefender).Rating_Block - 75) / 6)

            B2LowerI = Int((m_OnCourt(m_GameStatus.Defenders, m_HelpDefender).Rating_Block - 30) * 0.65)

            If m_GameStatus.BallPosition = 16 And _
              m_OnCourt(m_GameStatus.Possession, m_GameStatus.PlayerWithBall).Rating_PrefDunk > 0 Then
                B2LowerI = Int(B2LowerI * 0.05)
            ElseIf m_GameStatus.BallPosition <= 5 Then
                B2LowerI = Int(B2LowerI * 0.35)
            ElseIf m_GameStatus.BallPosition >= 15 Then
                B2LowerI = Int(B2LowerI * 1.35)
            ElseIf m_GameStatus.BallPosition >= 10 Then
                B2LowerI = Int(B2LowerI * 1.2)
            Else
                B2LowerI = Int(B2LowerI * 1.15)
            End If
        End If

        checker = False

        ' The ball defender's block is rolled first. The help defender gets a roll only if that
        ' one fails. A 0 chance can never hit, because the roll is at least 1.
        RandomNum = Int(Rnd() * 100) + 1
        If RandomNum <= LowerI Then
            ' A block becomes a 1000-point penalty, which pushes RunningTotal far below any roll
            ' and forces a miss, even after the foul multiplier.
            LowerI = 1000
            B2LowerI = 0
            checker = True
        Else
            ' Once a block roll has failed, its chance is zeroed, so the inside penalty below adds
            ' nothing from it.
            LowerI = 0
            RandomNum = Int(Rnd() * 100) + 1
            If RandomNum <= B2LowerI Then
                B2LowerI = 1000
                checker = True
            Else
                B2LowerI = 0
            End If
        End If

        If checker = False Then
            ' Without a block, only spots 12 and up other than 14 keep the flat block penalty from
            ' ratings above 75. Every other spot loses it entirely.
            If m_GameStatus.BallPosition >= 12 And _
                m_GameStatus.BallPosition <> 14 Then
                BlockAmt = BlockAmt + LowerI
                b2block = b2block + B2LowerI
                If BlockAmt < 0 Then BlockAmt = 0
                If b2block < 0 Then b2block = 0
            Else
                BlockAmt = 0
                b2block = 0
            End If
        Else
            BlockAmt = LowerI
            b2block = B2LowerI
        End If

        ' Both defenders' penalties come off together. Either one can be 1000 on a block.
        RunningTotal = RunningTotal - BlockAmt - b2block

        ' CheckForFoul runs only with a defender at the ball's spot. Otherwise m_GameStatus.FoulOnPlay
        ' keeps its prior value and still drives the result below.
        If m_BallDefender > 0 Then
            m_GameStatus.FoulOnPlay = CheckForFoul()

            If m_GameStatus.FoulOnPlay = True Then
                ' A foul keeps only a fifth of the chance. For example, 55 becomes 11, and a
                ' blocked shot stays far below zero.
                RunningTotal = Int(RunningTotal * 0.2)
            End If
        End If

        If m_GameStatus.BallPosition <= 5 Then
            ' RestartShotClock is called only on a make, before the result fields are set.
            If MyNumber <= RunningTotal Then
                Call RestartShotClock()
                ReturnVal = "3 Points"
                m_GameStatus.BasketScored = True
                m_GameStatus.IsInbounds = False
            Else
                ReturnVal = "Miss"
                m_GameStatus.BasketScored = False
                ' A miss leaves the ball live, while a make clears IsInbounds and sets
                ' BasketScored.
                m_GameStatus.IsInbounds = True
            End If
        Else
            ' Every spot above 5 scores two points, including spots beyond 16, which can only
            ' reach this branch as a miss.
            If MyNumber <= RunningTotal Then
                Call RestartShotClock()
                ReturnVal = "2 Points"
                m_GameStatus.BasketScored = True
                m_GameStatus.IsInbounds = False
            Else
                ReturnVal = "Miss"
                m_GameStatus.BasketScored = False
                m_GameStatus.IsInbounds = True
            End If
        End If

        ' Block labels apply only to unfouled misses. The 1000 penalty marks which defender
        ' blocked: "Block" for the ball defender, "Block2" for the help defender.
        If ReturnVal = "Miss" And m_GameStatus.FoulOnPlay = False Then
            If checker = True And BlockAmt >= 1000 Then
                ReturnVal = "Block"
            ElseIf checker = True And b2block >= 1000 Then
                ReturnVal = "Block2"
            Else
                ReturnVal = "Miss"
            End If
        End If


        If m_GameStatus.FoulOnPlay = True Then
            m_Play.IsShootingFoul = True
            ' A missed three earns 3 free throws and any other miss earns 2. A made shot earns the
            ' single and-one throw.
            If m_GameStatus.BallPosition <= 5 And (ReturnVal = "Miss" Or ReturnVal = "Block" Or ReturnVal = "Block2") Then
                'three point
                m_Play.FoulShotsLeft = 3
            ElseIf m_GameStatus.BallPosition > 5 And (ReturnVal = "Miss" Or ReturnVal = "Block" Or ReturnVal = "Block2") Then
                'two point
                m_Play.FoulShotsLeft = 2
            Else
                'and one
                m_Play.FoulShotsLeft = 1
            End If
            ' Saves the shooter and team so the free throws go to the fouled player even if
            ' possession fields change.
            ShootingPlayer = m_GameStatus.PlayerWithBall
            ShootingTeam = m_GameStatus.Possession
        End If

        GetShotResult = ReturnVal

    End Function

    ''' <summary>
    ''' True when intPlayer matches one of the five entries m_Lineup holds for intTeam. The ByRef
    ''' arguments are only read.
    ''' </summary>
    Public Function IsInGameAlready(ByRef intTeam As Short, ByRef intPlayer As Short) As Boolean

        Dim i As Short
        IsInGameAlready = False

        For i = 1 To 5
            ' There is no early exit, but the result only ever goes from False to True, so
            ' duplicate lineup entries do not matter.
            If intPlayer = m_Lineup(intTeam, i) Then
                IsInGameAlready = True
            End If
        Next i

    End Function

    Public Function IsInFoulTrouble(ByRef intTeam As Short, ByRef intPlayer As Short) As Boolean

        Dim intFouls As Short
        Dim i As Short

        ' Matches the player by PlayerID across 12 roster slots. If nobody matches, the count
        ' stays 0. A player out of the game is treated as having 6 fouls.
        For i = 1 To 12
            If m_Roster(intTeam, i).PlayerID = intPlayer Then
                intFouls = m_RosterStats(intTeam, i).Fouls
                If m_Roster(intTeam, i).IsOutOfGame = True Then
                    intFouls = 6
                End If
            End If
        Next i

        ' The allowed fouls rise by quarter: 2 in the first, 3 in the second, 4 in the third, and
        ' 5 in the fourth while more than 6 minutes remain. For example, 3 fouls count as trouble
        ' in the second quarter but not in the third. Late in the fourth, or in any later quarter,
        ' only 6 or more counts, since no branch assigns False.
        If intFouls >= 6 Then
            IsInFoulTrouble = True
        ElseIf m_GameStatus.Quarter = 1 Then
            IsInFoulTrouble = intFouls >= 2
        ElseIf m_GameStatus.Quarter = 2 Then
            IsInFoulTrouble = intFouls >= 3
        ElseIf m_GameStatus.Quarter = 3 Then
            IsInFoulTrouble = intFouls >= 4
        ElseIf m_GameStatus.Quarter = 4 And m_GameStatus.Minutes > 6 Then
            IsInFoulTrouble = intFouls >= 5
        End If


    End Function

    Public Function IsPlayerTired(ByRef intTeam As Short, ByRef intPlayer As Short) As Boolean

        Dim i As Short

        IsPlayerTired = False

        ' A player is tired when current energy is at or below their own SubOut threshold. For
        ' example, energy 40 with SubOut 45 is tired. An unmatched ID returns False.
        For i = 1 To 12
            If m_Roster(intTeam, i).PlayerID = intPlayer Then
                If m_Roster(intTeam, i).Rating_CurrentEnergy <= m_Roster(intTeam, i).SubOut Then
                    IsPlayerTired = True
                End If
            End If
        Next i

    End Function

End Class
