Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Data.OleDb
Partial Public Class CSimEngine

    Private ReadOnly Property TeamData As TeamBasic()
        Get
            Return m_Teams
        End Get
    End Property
    Private ReadOnly Property GameEngineObj As CoreInfo
        Get
            Return m_GameStatus
        End Get
    End Property

    Private ReadOnly Property GameSituationData As Controls
        Get
            Return m_Play
        End Get
    End Property

    Private Sub DribbleForward()

        Dim PlayStage As Short = GetTimeOffClock(1, 2)

        TakeTimeOff(PlayStage)

        ' When the target equals the current ball position nothing moves; only the flag and stage
        ' below still change.
        If PlayList(TeamData(GameEngineObj.Possession).PlayIDs(GameSituationData.OffenseSet - 4)).GetTarget(GameSituationData.PlayStage) <> GameEngineObj.BallPosition Then
            'Changes the location of the other team to their initial spot
            GameEngineObj.OffenseLocation(GameEngineObj.BallPosition) = 0
            'Changes the location of the team with the ball to the active Ball Position with receiver considerations
            GameEngineObj.OffenseLocation(PlayList(TeamData(GameEngineObj.Possession).PlayIDs(GameSituationData.OffenseSet - 4)).GetTarget(GameSituationData.PlayStage)) = GameEngineObj.PlayerWithBall
            'Because the guys are running all over the place we have to change the location of the defense
            'They used to just get backed up a column but no longer due to movement
            If GameEngineObj.DefenseLocation(GameEngineObj.BallPosition) > 0 Then
                ' Copy the defender to the target before clearing the old spot; swapping these two
                ' lines would lose the defender.
                GameEngineObj.DefenseLocation(PlayList(TeamData(GameEngineObj.Possession).PlayIDs(GameSituationData.OffenseSet - 4)).GetTarget(GameSituationData.PlayStage)) = GameEngineObj.DefenseLocation(GameEngineObj.BallPosition)
                GameEngineObj.DefenseLocation(GameEngineObj.BallPosition) = 0

            End If

            'Current Ball Position is Changed to the active Ball Position with receiver considerations
            GameEngineObj.BallPosition = PlayList(TeamData(GameEngineObj.Possession).PlayIDs(GameSituationData.OffenseSet - 4)).GetTarget(GameSituationData.PlayStage)
        End If

        GameSituationData.PlayFlag = "ContinuePossession"
        ' Advanced last, so every target lookup above used the stage before this increment.
        GameSituationData.PlayStage = GameSituationData.PlayStage + 1

    End Sub
End Class
