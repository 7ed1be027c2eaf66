' Declares the engine's fields: two-team arrays whose first index runs 0 to 1 with per-player
' slots, single referee, status and control objects created with the instance, and public settings
' and flags.
Option Explicit On

Partial Public Class CSimEngine

    Dim m_BallDefender As Short
    Dim m_HelpDefender As Short
    Dim m_FastBreakDefender As Short
    ''' <summary>
    ''' VB array bounds are inclusive, so (1, 5) gives 2 x 6 slots, indices 0 to 5 for each team;
    ''' m_OnCourt and m_OnCourtStats use the same shape.
    ''' </summary>
    Dim m_Lineup(1, 5) As Short
    Dim m_PossessionAfterTech As Short
    Dim hcd As String
    Dim hce As Boolean
    Dim hcf As Boolean
    Dim hcg As String
    ''' <summary>
    ''' One As Short at the end of a Dim list types every name in that list as Short, not only the
    ''' last.
    ''' </summary>
    Dim m_TechShotsLeft, C3AA1, hch, hci, hcj, hck, hcl, hcm, hcn, hco, hcp, hcq As Short
    Dim B4AAA, C4AA1, hcr, hcs, hct, hcu, hcv, hcw, hcx, hcy, hcz, hda As Short
    Dim B5AAA, C5AA1, hdb, hdc, hdd As Short
    Dim m_OnCourt(1, 5) As PlayerInfo
    Dim m_OnCourtStats(1, 5) As BoxscoreStats
    Dim m_Teams(1) As TeamBasic
    Dim m_Roster(1, 12) As PlayerInfo
    Dim m_Coaches(1) As CoachBasic
    Dim m_Referee As Referee
    Dim m_GameStatus As New CoreInfo
    ''' <summary>
    ''' Same 2 x 13 shape as m_Roster; writing 0 To changes nothing, since arrays start at zero.
    ''' </summary>
    Dim m_RosterStats(0 To 1, 0 To 12) As BoxscoreStats
    Dim m_Play As New Controls
    Public HomeID As Short
    Public VisitorID As Short
    Public HomeJersey As Short
    Public VisitorJersey As Short
    Public RefID As Short
    Public HomeControl As Short
    Public VisitorControl As Short
    Public TeamSelected As Short
    Public ShootingTeam As Short
    Public ShootingPlayer As Short
    Public TimeOutFlag As Boolean
    Public TimeOutTeam As Short
    Public IsPaused As Boolean
    Public GameType As Short
    Public GameSpeed As Short

End Class
