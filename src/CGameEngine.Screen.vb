Option Strict Off
Option Explicit On

Partial Public Class CGameEngine

    ''' <summary>
    ''' The stage actions of a playbook play, as the play editor stores them (cmbAction index).
    ''' </summary>
    Private Enum enumPlay As Short
        Pass = 0
        Dribble = 1
    End Enum

    ''' <summary>
    ''' Points the engine's control arrays at the controls of frmGameScreen and frmGameScreenMod.
    ''' It runs before Initialize, which already draws on them; each array is indexed by the number
    ''' in the control name (team 0 or 1, court slot 1 to 5, board slot 1 to 10).
    ''' </summary>
    Public Sub InitializeScreen()
        'players on the court, their jersey numbers and energy bars
        gvf = getControlArray(frmGameScreen, "imgHome", "")
        B7AAA = getControlArray(frmGameScreen, "imgAway", "")
        m_labHomeNumber = getControlArray(frmGameScreen, "labHomeNumber", "")
        m_labAwayNumber = getControlArray(frmGameScreen, "labAwayNumber", "")
        m_imgHomeEN = getControlArray(frmGameScreen, "imgHomeEN", "")
        m_imgAwayEN = getControlArray(frmGameScreen, "imgAwayEN", "")
        HomePlayerGrid = gvf
        AwayPlayerGrid = B7AAA
        imgLabA = gvf
        imgLabB = B7AAA
        HomePlayerJersey = m_labHomeNumber
        AwayPlayerJersey = m_labAwayNumber
        HomeEnergyBar = m_imgHomeEN
        AwayEnergyBar = m_imgAwayEN

        'team totals on the stats window
        PlayerTeamROReb = getControlArray(frmGameScreenMod, "labOffRebs", "")
        PlayerTeamDRReb = getControlArray(frmGameScreenMod, "labRebs", "")
        PlayerTeamBlkLabel = getControlArray(frmGameScreenMod, "labBlocks", "")
        PlayerTeamStlLabel = getControlArray(frmGameScreenMod, "labSteals", "")
        PlayerTeamTurnLabel = getControlArray(frmGameScreenMod, "labTurnovers", "")
        PlayerTeamFGLabel = getControlArray(frmGameScreenMod, "labFG", "")
        PlayerTeamPercLabel = getControlArray(frmGameScreenMod, "labFGPct", "")
        PlayerTeamFTLabel = getControlArray(frmGameScreenMod, "labFT", "")
        PlayerTeamFTPercLabel = getControlArray(frmGameScreenMod, "labFTPct", "")
        PlayerTeam3FGLabel = getControlArray(frmGameScreenMod, "lab3P", "")
        PlayerTeam3FGPercLabel = getControlArray(frmGameScreenMod, "lab3PPct", "")
        ' The five players on the floor fill rows 0 to 4 and columns 0 to 11 (UpdateScoreboard).
        frmGameScreenMod.HomeStatsGrid.ColumnCount = 12
        frmGameScreenMod.HomeStatsGrid.RowCount = 5
        frmGameScreenMod.AwayStatsGrid.ColumnCount = 12
        frmGameScreenMod.AwayStatsGrid.RowCount = 5

        'strategy page: team settings (0 home, 1 visitor)
        m_chkFoul = getControlArray(frmGameScreen, "chkFoul", "")
        m_chkShootThrees = getControlArray(frmGameScreen, "chkShootThrees", "")
        m_chk2For1 = getControlArray(frmGameScreen, "chk2For1", "")
        m_chkLastShot = getControlArray(frmGameScreen, "chkLastShot", "")
        chkCheckFoul = m_chkFoul
        chkInOutIntFoul = m_chkFoul
        chkInOutShootThrees = m_chkShootThrees
        chkInOutTwoForOne = m_chk2For1
        chkLastShot = m_chkLastShot
        m_txtOffPace = getControlArray(frmGameScreen, "txtOffPace", "")
        m_txtCrashOffReb = getControlArray(frmGameScreen, "txtCrashOffReb", "")
        m_txtCrashDefReb = getControlArray(frmGameScreen, "txtCrashDefReb", "")
        m_txtZoneD = getControlArray(frmGameScreen, "txtZoneD", "")
        m_txtFullCtD = getControlArray(frmGameScreen, "txtFullCtD", "")
        m_txtDefIntensity = getControlArray(frmGameScreen, "txtDefIntensity", "")
        txtOffPace = m_txtOffPace
        txtCrashOffReb = m_txtCrashOffReb
        txtCrashDefReb = m_txtCrashDefReb
        txtZoneDef = m_txtZoneD
        txtFullCtDef = m_txtFullCtD
        txtDefIntensity = m_txtDefIntensity
        picTeamStats0 = getControlArray(frmGameScreen, "imgHSlider", "")
        picTeamStats1 = getControlArray(frmGameScreen, "imgVSlider", "")

        'strategy page: matchups (slot 1 to 5) and the coach board (1 to 5 home, 6 to 10 visitor)
        With frmGameScreen
            lblHomeGuard = getControlArrayTwoPanel(frmGameScreen, .fraStrategy0, .fraStrategy1, "labOppPlayer", "")
            cmbHomePerimDef = getControlArrayPanel(frmGameScreen, .fraStrategy0, "cmbHomeDefender", "")
            chkHomePerimDouble = getControlArrayPanel(frmGameScreen, .fraStrategy0, "chkHomeDouble", "")
            cmbHomeInteriorDef = getControlArrayPanel(frmGameScreen, .fraStrategy1, "cmbAwayDefender", "")
            chkHomeInteriorDouble = getControlArrayPanel(frmGameScreen, .fraStrategy1, "chkAwayDouble", "")
            imgSubPlayer = getControlArrayTwoPanel(frmGameScreen, .fraStrategy0, .fraStrategy1, "imgPlayer", "")
            labSubPlayerName = getControlArrayTwoPanel(frmGameScreen, .fraStrategy0, .fraStrategy1, "labPlayerName", "")
            labSubFouls = getControlArrayTwoPanel(frmGameScreen, .fraStrategy0, .fraStrategy1, "labPFs", "")
            imgSubEnergy = getControlArrayTwoPanel(frmGameScreen, .fraStrategy0, .fraStrategy1, "imgEN", "")
        End With
    End Sub

    ''' <summary>
    ''' A number key calls a play for each side under the user's control, with the values of the
    ''' strategy page's play list (0 no play, 1 isolation, 2 pick and roll, 3 three pointer).
    ''' GetOffenseSet uses it on that side's next possession.
    ''' </summary>
    Public Sub CallPlay(ByVal PlayNumber As Short)
        If PlayNumber > 3 Then Exit Sub
        If HomeControl = 1 Then m_Teams(0).PlayCalled = PlayNumber
        If VisitorControl = 1 Then m_Teams(1).PlayCalled = PlayNumber
    End Sub

    ''' <summary>
    ''' Puts the lineup of the coach board (frmGameScreen's home and away lineups) on the court for
    ''' each side under the user's control. A player coming in takes the slot's matchup, as in
    ''' CheckForSubs.
    ''' </summary>
    Public Sub UpdateFromSubPage()
        Dim t, s, r As Short
        Dim iPlayer As Short
        Dim iDefendedBy As Short

        For t = 0 To 1
            If (t = 0 And HomeControl = 1) Or (t = 1 And VisitorControl = 1) Then
                ' the players on the court go back to the roster first, with their game so far
                For r = 1 To 12
                    For s = 1 To 5
                        If m_Roster(t, r).PlayerID = m_OnCourt(t, s).PlayerID Then
                            m_Roster(t, r) = m_OnCourt(t, s)
                            m_RosterStats(t, r) = m_OnCourtStats(t, s)
                        End If
                    Next s
                Next r
                For s = 1 To 5
                    If t = 0 Then
                        iPlayer = frmGameScreen.GetHomeLineup(s)
                    Else
                        iPlayer = frmGameScreen.GetAwayLineup(s)
                    End If
                    If iPlayer > 0 And iPlayer <> m_OnCourt(t, s).PlayerID Then
                        For r = 1 To 12
                            If m_Roster(t, r).PlayerID = iPlayer Then
                                iDefendedBy = m_OnCourt(t, s).DefendedBy
                                m_OnCourt(t, s) = m_Roster(t, r)
                                m_OnCourtStats(t, s) = m_RosterStats(t, r)
                                m_OnCourt(t, s).DefendedBy = iDefendedBy
                            End If
                        Next r
                    End If
                Next s
            End If
        Next t
    End Sub

    ''' <summary>
    ''' Fills the sub page from the game: the coach board and frmGameScreen's lineups from the
    ''' players on the court, the ratings and box-score grids of both teams (the box-score tables
    ''' m_HomeBoxTable and m_AwayBoxTable are also the post-game grids) and the team totals m_HomePoints to m_AwayFouls.
    ''' </summary>
    Public Sub UpdateToSubPage()
        Dim t, s, r, k As Short
        Dim tRoster As DataTable
        Dim tBox As DataTable
        Dim iTotal(1, 13) As Short
        Dim sPct, sPct3 As String

        ' refresh the roster from the players currently on the court, as CheckForSubs does
        For t = 0 To 1
            For r = 1 To 12
                For s = 1 To 5
                    If m_Roster(t, r).PlayerID = m_OnCourt(t, s).PlayerID Then
                        m_Roster(t, r) = m_OnCourt(t, s)
                        m_RosterStats(t, r) = m_OnCourtStats(t, s)
                    End If
                Next s
            Next r
        Next t

        'coach board
        For t = 0 To 1
            For s = 1 To 5
                k = s + 5 * t
                If t = 0 Then
                    frmGameScreen.SetHomeLineup(m_OnCourt(t, s).PlayerID, s)
                Else
                    frmGameScreen.SetAwayLineup(m_OnCourt(t, s).PlayerID, s)
                End If
                If fileExists(League.GetPhotoPath & m_OnCourt(t, s).Photo) Then
                    imgSubPlayer(k).Image = System.Drawing.Image.FromFile(League.GetPhotoPath & m_OnCourt(t, s).Photo)
                Else
                    imgSubPlayer(k).Image = Nothing
                End If
                labSubPlayerName(k).Text = m_OnCourt(t, s).PlayerName
                labSubFouls(k).Text = CStr(m_OnCourtStats(t, s).Fouls)
                If m_OnCourt(t, s).Rating_CurrentEnergy > 0 Then
                    imgSubEnergy(k).Width = Int(m_OnCourt(t, s).Rating_CurrentEnergy / 100 * 100)
                Else
                    imgSubEnergy(k).Width = 0
                End If
            Next s
        Next t

        'ratings and box-score grids, one row per roster player
        For t = 0 To 1
            tRoster = New DataTable
            For Each sColumn As String In New String() {"#", "ID", "Pos", "Name", "Age", "Ht", "Wt", "FGD", "FGI", "FGJ", "FT", "3PT", "SCO", "PAS", "HAN", "ORB", "DRB", "BLK", "STL", "DEF", "DIS", "IQ", "EN"}
                If sColumn = "#" Or sColumn = "Pos" Or sColumn = "Name" Or sColumn = "Ht" Then
                    tRoster.Columns.Add(sColumn, GetType(String))
                Else
                    tRoster.Columns.Add(sColumn, GetType(Short))
                End If
            Next
            tBox = New DataTable
            For Each sColumn As String In New String() {"#", "ID", "Name", "Pos", "MIN", "PTS", "FG", "FG%", "3P", "3P%", "FT", "OR", "REB", "AST", "STL", "BLK", "TO", "PF", "+/-", "FGM", "FGA", "3PM", "3PA", "FTM", "FTA"}
                If sColumn = "#" Or sColumn = "Name" Or sColumn = "Pos" Or sColumn = "FG" Or sColumn = "FG%" Or sColumn = "3P" Or sColumn = "3P%" Or sColumn = "FT" Then
                    tBox.Columns.Add(sColumn, GetType(String))
                Else
                    tBox.Columns.Add(sColumn, GetType(Short))
                End If
            Next
            For r = 1 To 12
                If m_Roster(t, r).PlayerID > 0 Then
                    With m_Roster(t, r)
                        tRoster.Rows.Add(CStr(.JerseyNumber), .PlayerID, Choose(.Position, "PG", "SG", "SF", "PF", "C"), .PlayerName, .Age, .DisplayHeight, .Weight, _
                            .Rating_FGD, .Rating_FGI, .Rating_FGJ, .Rating_FT, .Rating_3PT, .Rating_Scoring, .Rating_Passing, .Rating_Handling, _
                            .Rating_OReb, .Rating_DReb, .Rating_Block, .Rating_Steal, .Rating_Defender, .Rating_Discipline, .Rating_IQ, Int(.Rating_CurrentEnergy))
                    End With
                    With m_RosterStats(t, r)
                        sPct = ".000"
                        If .FGA > 0 Then sPct = Format(.FGM / .FGA, ".000")
                        sPct3 = ".000"
                        If .FGA3 > 0 Then sPct3 = Format(.FGM3 / .FGA3, ".000")
                        tBox.Rows.Add(CStr(m_Roster(t, r).JerseyNumber), m_Roster(t, r).PlayerID, m_Roster(t, r).PlayerName, Choose(m_Roster(t, r).Position, "PG", "SG", "SF", "PF", "C"), _
                            Int(.SecondsPlayed / 60), .Points, .FGM & "-" & .FGA, sPct, .FGM3 & "-" & .FGA3, sPct3, .FTM & "-" & .FTA, _
                            .ORebs, .ORebs + .DRebs, .Assists, .Steals, .Blocks, .Turnovers, .Fouls, .OnFloor, .FGM, .FGA, .FGM3, .FGA3, .FTM, .FTA)
                        iTotal(t, 0) = iTotal(t, 0) + .Points
                        iTotal(t, 1) = iTotal(t, 1) + .FGM
                        iTotal(t, 2) = iTotal(t, 2) + .FGA
                        iTotal(t, 3) = iTotal(t, 3) + .FGM3
                        iTotal(t, 4) = iTotal(t, 4) + .FGA3
                        iTotal(t, 5) = iTotal(t, 5) + .FTM
                        iTotal(t, 6) = iTotal(t, 6) + .FTA
                        iTotal(t, 7) = iTotal(t, 7) + .Assists
                        iTotal(t, 8) = iTotal(t, 8) + .ORebs
                        iTotal(t, 9) = iTotal(t, 9) + .DRebs
                        iTotal(t, 10) = iTotal(t, 10) + .Steals
                        iTotal(t, 11) = iTotal(t, 11) + .Blocks
                        iTotal(t, 12) = iTotal(t, 12) + .Turnovers
                        iTotal(t, 13) = iTotal(t, 13) + .Fouls
                    End With
                End If
            Next r
            If t = 0 Then
                m_HomeBoxTable = tBox
                frmGameScreen.HomeRosterSource.DataSource = tRoster
                frmGameScreen.HomeRosterGrid.DataSource = frmGameScreen.HomeRosterSource
                frmGameScreen.HomeStatsSource.DataSource = m_HomeBoxTable
                frmGameScreen.HomeStatsGrid.DataSource = frmGameScreen.HomeStatsSource
            Else
                m_AwayBoxTable = tBox
                frmGameScreen.AwayRosterSource.DataSource = tRoster
                frmGameScreen.VisitorRosterGrid.DataSource = frmGameScreen.AwayRosterSource
                frmGameScreen.AwayStatsSource.DataSource = m_AwayBoxTable
                frmGameScreen.VisitorStatsGrid.DataSource = frmGameScreen.AwayStatsSource
            End If
        Next t

        'team totals: points, FG, 3P, FT made and attempted, assists, offensive and defensive
        'rebounds, steals, blocks, turnovers and fouls (home m_HomePoints to m_HomeFouls, visitor m_AwayPoints to m_AwayFouls)
        m_HomePoints = iTotal(0, 0) : m_HomeFGM = iTotal(0, 1) : m_HomeFGA = iTotal(0, 2) : m_HomeFGM3 = iTotal(0, 3) : m_HomeFGA3 = iTotal(0, 4)
        m_HomeFTM = iTotal(0, 5) : m_HomeFTA = iTotal(0, 6) : m_HomeAssists = iTotal(0, 7) : m_HomeORebs = iTotal(0, 8) : m_HomeDRebs = iTotal(0, 9)
        m_HomeSteals = iTotal(0, 10) : m_HomeBlocks = iTotal(0, 11) : m_HomeTurnovers = iTotal(0, 12) : m_HomeFouls = iTotal(0, 13)
        m_AwayPoints = iTotal(1, 0) : m_AwayFGM = iTotal(1, 1) : m_AwayFGA = iTotal(1, 2) : m_AwayFGM3 = iTotal(1, 3) : m_AwayFGA3 = iTotal(1, 4)
        m_AwayFTM = iTotal(1, 5) : m_AwayFTA = iTotal(1, 6) : m_AwayAssists = iTotal(1, 7) : m_AwayORebs = iTotal(1, 8) : m_AwayDRebs = iTotal(1, 9)
        m_AwaySteals = iTotal(1, 10) : m_AwayBlocks = iTotal(1, 11) : m_AwayTurnovers = iTotal(1, 12) : m_AwayFouls = iTotal(1, 13)
    End Sub

End Class
