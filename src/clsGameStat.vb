''' <summary>
''' Holds one player's box-score line for a single game: shot attempts and makes, points, assists,
''' rebounds split into offensive and defensive, steals, blocks, turnovers and fouls. It also holds
''' IDs for the player, the player's team, the opponent and the home and visiting sides. Numeric
''' fields are public Short values. Team name, opponent name and game ID are private strings reached
''' through Get and Set pairs.
''' </summary>
Public Class clsGameStat
    Public GameDate As Short
    Private m_sTeam As String
    Private m_sOpponent As String
    Private m_sGameID As String
    Public PlayerID As Short
    Public TeamID As Short
    Public OpponentID As Short
    Public HomeID As Short
    Public VisitorID As Short
    Public Minutes As Short
    Public FGA As Short
    Public FGM As Short
    Public FTA As Short
    Public FTM As Short
    Public FG3PA As Short
    Public FG3PM As Short
    Public Points As Short
    Public Assists As Short
    Public ORebs As Short
    Public DRebs As Short
    Public Steals As Short
    Public Blocks As Short
    Public Turnovers As Short
    Public Fouls As Short
    Public Position As Short
    Public Starter As Boolean
    Public Rookie As Boolean
    Public StartingPosition As Short

    Public Function GetTeam() As String
        GetTeam = m_sTeam
    End Function
    Public Sub SetTeam(ByVal sTeam As String)
        m_sTeam = sTeam
    End Sub
    Public Function GetOpponent() As String
        GetOpponent = m_sOpponent
    End Function
    Public Sub SetOpponent(ByVal sOpponent As String)
        m_sOpponent = sOpponent
    End Sub
    Public Function GetGameID() As String
        GetGameID = m_sGameID
    End Function
    Public Sub SetGameID(ByVal sGameID As String)
        m_sGameID = sGameID
    End Sub

End Class
