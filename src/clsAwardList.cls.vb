' Holds one award entry: a player identifier and the season, month and week as public fields, with
' the award text, player name and team name kept private behind get/set pairs.
Option Explicit

Public Class clsAward
    Public PlayerID As Integer
    Public Season As Short
    Public Month As Short
    Public Week As Short

    ''' <summary>
    ''' These strings stay Nothing until their setters run.
    ''' </summary>
    Private mstrPlayerName As String
    Private mstrTeamName As String
    Private mstrAward As String

    Public Function GetAward() As String
        GetAward = mstrAward
    End Function
    Public Sub SetAward(ByVal sAward As String)
        mstrAward = sAward
    End Sub

    Public Function GetPlayerName() As String
        GetPlayerName = mstrPlayerName
    End Function

    Public Sub SetPlayerName(ByVal sPlayerName As String)
        mstrPlayerName = sPlayerName
    End Sub

    Public Function GetTeamName() As String
        GetTeamName = mstrTeamName
    End Function
    Public Sub SetTeamName(ByVal sTeamName As String)
        mstrTeamName = sTeamName
    End Sub
End Class
