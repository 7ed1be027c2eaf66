Partial Public Class CSimEngine

    ' The first and second defender at the ball spot for the last shot (0 = none), as
    ' GetShotResult sets them.
    Private ReadOnly Property ShotDefender As Short
        Get
            Return m_BallDefender
        End Get
    End Property
    Private ReadOnly Property HelpDefender As Short
        Get
            Return m_HelpDefender
        End Get
    End Property
    Private ReadOnly Property Players As PlayerInfo(,)
        Get
            Return m_OnCourt
        End Get
    End Property
    Private ReadOnly Property Statistics As BoxscoreStats(,)
        Get
            Return m_OnCourtStats
        End Get
    End Property
    Private ReadOnly Property Teams As TeamBasic()
        Get
            Return m_Teams
        End Get
    End Property
    Private ReadOnly Property TeamPlayers As PlayerInfo(,)
        Get
            Return m_Roster
        End Get
    End Property
    Private ReadOnly Property GameInfo As CoreInfo
        Get
            Return m_GameStatus
        End Get
    End Property

    Private ReadOnly Property SimBoxScores As BoxscoreStats(,)
        Get
            Return m_RosterStats
        End Get
    End Property
    Private ReadOnly Property PlayProgress As Controls
        Get
            Return m_Play
        End Get
    End Property


    Private Sub TakeShot()

        Dim fouloccured As Boolean = False
        GameInfo.FoulOnPlay = False
        ' FoulOnPlay is cleared before the shot is resolved because every branch below reads it
        ' after GetShotResult runs, so it must start False.
        fouloccured = CheckForOffenseMistake()

        If fouloccured = False Then
            'retrieve shot result
            Dim ar As String
            ar = GetShotResult()

            Dim actionz, Loopie, TimeOffClock, TotalPoints As Short
            Dim FoundIt As Boolean
            'Take some time off the 24
            If GameInfo.BallPosition >= 12 And GameInfo.BallPosition <> 14 Then
                TimeOffClock = GetTimeOffClock(1, 2)
            ElseIf GameInfo.BallPosition < 6 Then
                TimeOffClock = GetTimeOffClock(2, 3)
            Else
                TimeOffClock = GetTimeOffClock(1, 3)
            End If

            TakeTimeOff(TimeOffClock)
            'Record shooting - we are assuming that if the foul occured then it was a 
            'pre-shot foul or there was no shot at all so it could not have been a three pointer.
            '
            'NOTE:  Does not record a shot if the shot was blocked or a miss but the foul call was
            'made by the refs.
            If GameInfo.FoulOnPlay = False Or (GameInfo.FoulOnPlay And (ar = "2 Points" Or ar = "3 Points")) Then
                Statistics(GameInfo.Possession, GameInfo.PlayerWithBall).FGA += 1
                'If the ball is in the post record that
                If GameInfo.BallPosition = 12 Or GameInfo.BallPosition = 13 Or GameInfo.BallPosition >= 15 Then
                    Statistics(GameInfo.Possession, GameInfo.PlayerWithBall).FGIA += 1
                    'If the ball is behind the three pt. line
                ElseIf GameInfo.BallPosition > 5 And GameInfo.BallPosition <> 16 Then
                    Statistics(GameInfo.Possession, GameInfo.PlayerWithBall).FGJA += 1
                End If
                ' A ShotDefender of 0 means nobody contested the shot, so no defender is charged.
                If ShotDefender > 0 Then Statistics(GameInfo.Defenders, ShotDefender).ShotsFaced += 1
            End If

            'Now if shot made we need to update team and player scores
            If ar = "2 Points" Then
                'Credit points and assist
                Statistics(GameInfo.Possession, GameInfo.PlayerWithBall).FGM += 1
                Statistics(GameInfo.Possession, GameInfo.PlayerWithBall).Points += 2
                Statistics(GameInfo.Possession, GameInfo.PotentialAssistBy).Assists += 1
                ' Possession 0 scores for the home team and 1 for the away team.
                If GameInfo.Possession = 0 Then
                    GameInfo.ScoreHome += 2
                ElseIf GameInfo.Possession = 1 Then
                    GameInfo.ScoreAway += 2
                End If

                ' A basket with 19 or more SecondsOff also counts as fast-break points.
                If GameInfo.SecondsOff >= 19 Then
                    Teams(GameInfo.Possession).FastBreakPoints += 2
                End If
                Increment_Score(2)
            ElseIf ar = "3 Points" Then
                'Credit points and assist
                Statistics(GameInfo.Possession, GameInfo.PlayerWithBall).FGM += 1
                Statistics(GameInfo.Possession, GameInfo.PlayerWithBall).FGA3 += 1
                Statistics(GameInfo.Possession, GameInfo.PlayerWithBall).FGM3 += 1
                Statistics(GameInfo.Possession, GameInfo.PlayerWithBall).Points += 3
                Statistics(GameInfo.Possession, GameInfo.PotentialAssistBy).Assists += 1
                If GameInfo.Possession = 0 Then
                    GameInfo.ScoreHome += 3
                ElseIf GameInfo.Possession = 1 Then
                    GameInfo.ScoreAway += 3
                End If
                If GameInfo.SecondsOff >= 19 Then
                    Teams(GameInfo.Possession).FastBreakPoints += 3
                End If

                Increment_Score(3)
            ElseIf (ar = "Miss" Or ar = "Block" Or ar = "Block2") And GameInfo.BallPosition <= 5 And GameInfo.FoulOnPlay = False Then
                Statistics(GameInfo.Possession, GameInfo.PlayerWithBall).FGA3 += 1
            End If

            'Shot result States, determine the number of points that could 
            'be scored.
            TotalPoints = 0
            ' TotalPoints stays 0 on a miss or block, which skips the defender and plus-minus
            ' updates below.
            If ar = "2 Points" Or ar = "3 Points" Then
                If ar = "2 Points" Then
                    TotalPoints = 2
                Else
                    TotalPoints = 3
                End If

                'If the ball is in the post record that
                If GameInfo.BallPosition = 12 Or GameInfo.BallPosition = 13 Or GameInfo.BallPosition >= 15 Then
                    Statistics(GameInfo.Possession, GameInfo.PlayerWithBall).FGIM += 1
                    'If the ball is behind the three pt. line
                ElseIf GameInfo.BallPosition > 5 And GameInfo.BallPosition <> 16 Then
                    Statistics(GameInfo.Possession, GameInfo.PlayerWithBall).FGJM += 1
                End If

                If ShotDefender > 0 Then Statistics(GameInfo.Defenders, ShotDefender).PointsAllowed += TotalPoints
            End If

            'update on floor +/-
            'update offensive team
            If TotalPoints > 0 Then

                ' Slots 1 to 5 are the players on the floor. For a made three, each offensive
                ' player gets +3 OnFloor and each defender gets -3.
                For Loopie = 1 To 5
                    Statistics(GameInfo.Possession, Loopie).OnFloor += TotalPoints
                    Statistics(GameInfo.Defenders, Loopie).OnFloor -= TotalPoints
                Next Loopie

                ' Each of the 12 roster slots is matched by PlayerID against the five on the
                ' floor. Unmatched players get the same swing in OffFloor.
                For Loopie = 1 To 12
                    FoundIt = False
                    actionz = 1
                    'FoundIt = true if player is currently on the floor.
                    Do
                        If TeamPlayers(GameInfo.Possession, Loopie).PlayerID = Players(GameInfo.Possession, actionz).PlayerID Then FoundIt = True
                        actionz += 1
                    Loop Until actionz = 6
                    If FoundIt = False Then SimBoxScores(GameInfo.Possession, Loopie).OffFloor += TotalPoints

                    'defensive player
                    FoundIt = False
                    actionz = 1
                    Do
                        If TeamPlayers(GameInfo.Defenders, Loopie).PlayerID = Players(GameInfo.Defenders, actionz).PlayerID Then FoundIt = True
                        actionz += 1
                    Loop Until actionz = 6
                    If FoundIt = False Then SimBoxScores(GameInfo.Defenders, Loopie).OffFloor -= TotalPoints
                Next Loopie
            End If

            'Adjust the blocks category if a block occured.
            If ar = "Block" And GameInfo.FoulOnPlay = False Then
                ' "Block" credits the shot defender and "Block2" the help defender. Neither counts
                ' when there was a foul.
                Statistics(GameInfo.Defenders, ShotDefender).Blocks += 1
            ElseIf ar = "Block2" And GameInfo.FoulOnPlay = False Then
                Statistics(GameInfo.Defenders, HelpDefender).Blocks += 1
            End If

            ' PlayResult is set before WaitAFew so the recorded outcome matches this shot.
            PlayProgress.PlayResult = ar

            If ar = "2 Points" Then
                WaitAFew("Made2")
            ElseIf ar = "3 Points" Then
                WaitAFew("Made3")
            ElseIf ar = "Miss" Then
                WaitAFew("Missed")
            ElseIf ar = "Block" Then
                WaitAFew("Blocked")
            ElseIf ar = "Block2" Then
                WaitAFew("Blocked2")
            End If

            'increment PlayStage
            PlayProgress.PlayStage += 1

            'Branch the play based on what the result was
            If (ar = "Block" Or ar = "Block2" Or ar = "Miss") And GameInfo.FoulOnPlay = False Then
                PlayProgress.PlayFlag = "ReboundBall"
            Else
                ' A fouled play goes to free throws, even when the basket also counted.
                If GameInfo.FoulOnPlay = True Then
                    'A score could still have occured.
                    CheckForSubs()
                    PlayProgress.PlayFlag = "ShootFreeThrow"
                Else
                    ' BasketScored is set before MoveToNewBasket runs.
                    GameInfo.BasketScored = True
                    Call MoveToNewBasket()
                    PlayProgress.PlayFlag = "ContinuePossession"
                End If
            End If
        Else
            'a mistake occurred before the shot attempt
            HandleTurnOver()
            MoveToNewBasket()

            ' After a mistake before the shot, the ball goes back to position 0 and is not
            ' inbounds.
            GameInfo.IsInbounds = False
            GameInfo.BallPosition = 0

            CheckForSubs()
            PlayProgress.PlayFlag = "ContinuePossession"

        End If

    End Sub

End Class
