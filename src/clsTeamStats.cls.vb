' Keeps per-team statistic records in a Collection keyed by TeamID as a string; clsTeamStat holds
' a team's totals in public Integer fields alongside matching opponent totals and a privately
' stored team name.
Option Explicit On

Public Class clsTeamStatsList
    Private colTeamStats As New Collection

    ''' <summary>
    ''' DirectCast fails unless the stored object is a clsTeamStat; that, like a missing key or
    ''' out-of-range position, lands in the handler and returns Nothing.
    ''' </summary>
    Public Function Item(ByVal Index As Object) As clsTeamStat
        On Error GoTo ErrHandler

        Item = DirectCast(colTeamStats.Item(Index), clsTeamStat)

        On Error GoTo 0
        Exit Function

ErrHandler:
        Item = Nothing
    End Function

    Public Sub Add(ByVal oTeamStat As clsTeamStat)
        ' A duplicate TeamID makes Collection.Add raise, so each team has one record.
        colTeamStats.Add(oTeamStat, CStr(oTeamStat.TeamID))
    End Sub

    Public Function Count() As Short
        ' CShort raises an overflow if the count ever exceeds 32767.
        Return CShort(colTeamStats.Count)
    End Function

    Public Sub Delete(ByVal Index As Object)
        colTeamStats.Remove(Index)
    End Sub
End Class

Public Class clsTeamStat
    Public TeamID As Short

    'Personal Stuff
    Private mstrTeamName As String

    'Team Stats
    Public TeamG As Integer
    Public TeamFGA As Integer
    Public TeamFGM As Integer
    Public TeamFTA As Integer
    Public TeamFTM As Integer
    Public TeamFG3PA As Integer
    Public TeamFG3PM As Integer
    Public TeamPoints As Integer
    Public TeamAssists As Integer
    Public TeamRebounds As Integer
    Public TeamSteals As Integer
    Public TeamBlocks As Integer
    Public TeamTurnovers As Integer

    'Opponent Stats
    Public OpponentFGA As Integer
    Public OpponentFGM As Integer
    Public OpponentFTA As Integer
    Public OpponentFTM As Integer
    Public OpponentFG3PA As Integer
    Public OpponentFG3PM As Integer
    Public OpponentPoints As Integer
    Public OpponentAssists As Integer
    Public OpponentRebounds As Integer
    Public OpponentSteals As Integer
    Public OpponentBlocks As Integer
    Public OpponentTurnovers As Integer

    Public Function GetTeamName() As String
        Return mstrTeamName
    End Function

    Public Sub SetTeamName(ByVal sTeamName As String)
        mstrTeamName = sTeamName
    End Sub
End Class
