''' <summary>
''' Keeps season stat lines in a Visual Basic Collection keyed by player ID. Each clsStat holds one
''' player's counting totals and per-game figures, plus a team name behind a Get/Set pair. Entries
''' can be reached by position or by key through the default property.
''' </summary>
Public Class clsStatsList

    Private mcolStats As New Collection

    ''' <summary>
    ''' Index is untyped, so it can be a 1-based position or a player-ID key string. Any lookup
    ''' error is swallowed, and Nothing is returned instead.
    ''' </summary>
    Default Public ReadOnly Property Item(Index) As clsStat
        Get
On Error GoTo Err_Sub
        Item = mcolStats(Index)
        Exit Property
Err_Sub:
        End Get
    End Property

    Public Sub Add(oStat As clsStat)
        ' Keying by CStr(PlayerID) allows only one entry per player. Adding a second stat with the
        ' same ID throws ArgumentException.
        mcolStats.Add(oStat, CStr(oStat.PlayerID))
    End Sub

    Public Function Count() As Short
        Count = mcolStats.Count
    End Function

    ''' <summary>
    ''' Unlike Item, an unknown key or position here raises an error to the caller.
    ''' </summary>
    Public Sub Delete(Index)
        mcolStats.Remove(Index)
    End Sub


End Class

Public Class clsStat

    Public SeasonID As Short
    Private mTeam As String
    Public PlayerID As Short
    Public G As Integer
    Public GS As Integer
    Public Minutes As Integer
    ''' <summary>
    ''' MPG and the other per-game fields have no declared type, so they are Object and hold
    ''' whatever value is assigned.
    ''' </summary>
    Public MPG
    Public FGA As Integer
    Public FGM As Integer
    Public FGPct
    Public FTA As Integer
    Public FTM As Integer
    Public FTPct
    Public FG3PA As Integer
    Public FG3PM As Integer
    Public FG3PPct
    Public Points As Integer
    Public PPG
    Public Assists As Integer
    Public APG
    Public ORebs As Integer
    Public DRebs As Integer
    Public ORPG
    Public dRPG
    Public RPG
    Public Steals As Integer
    Public SPG
    Public Blocks As Integer
    Public BPG
    Public Turnovers As Integer
    Public TOPG
    Public DQ As Short
    Public DoubleDoubles As Integer
    Public TripleDoubles As Integer
    Public Ejections As Short
    Public Fouls As Integer
    Public FGIA As Integer
    Public FGIM As Integer
    Public FGJA As Integer
    Public FGJM As Integer
    Public Touches As Integer
    Public OnFloor As Integer
    Public OffFloor As Integer
    Public DrivesFaced As Integer
    Public DrivesStopped As Integer
    Public ShotsFaced As Integer
    Public PointsAllowed As Integer
    Public TOForced As Integer
    Public Charges As Integer
    Public Techs As Integer

    Public Function GetTeam() As String
        GetTeam = mTeam
    End Function

    Public Sub SetTeam(sTeam As String)
        mTeam = sTeam
    End Sub

End Class
