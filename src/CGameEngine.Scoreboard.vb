' Refreshes the game screen from the engine's state and keeps a few running game-level statistics.
' UpdateScoreboard copies the score, clock, quarter, bonus, possession arrow and team fouls onto
' frmGameScreen and frmGameScreenMod. For the five players on court per team it then resizes their
' court sprites, fills the per-player stats grids and sizes the energy bars. Next it rebuilds team
' totals, taking on-court players' figures from m_OnCourtStats and every other roster player's
' from m_RosterStats, and enables the coaching buttons only for a side whose control flag is 1.
' Increment_Score expects the score to already include the new points when it updates paint,
' second-chance, biggest-lead, lead-change and tie counts. CheckForTimeOut calls TimeOut at set
' clock points, depending on how many timeouts each team still holds, and the read-only properties
' hand out the engine's shared arrays, so element writes through them change engine state.
Partial Public Class CGameEngine
#Region "Private Variables"
    ''' <summary>
    ''' Indexed as (team 0 or 1, court slot 1 to 5) and matched to roster entries by PlayerID in the
    ''' loops below.
    ''' </summary>
    Private ReadOnly Property PlayerControl As g_UPlayerBox(,)
        Get
            Return m_OnCourt
        End Get
    End Property
    Private ReadOnly Property TeamTmpStats As g_UTeamGameInfo()
        Get
            Return m_Teams
        End Get
    End Property
    ''' <summary>
    ''' Indexed as (team 0 or 1, roster slot 1 to 12); supplies weight, height, jersey and names for
    ''' display.
    ''' </summary>
    Private ReadOnly Property PlayerStats As g_UPlayerBox(,)
        Get
            Return m_Roster
        End Get
    End Property
    Private ReadOnly Property GameStatus As g_UGameStatus
        Get
            Return m_GameStatus
        End Get
    End Property
    ''' <summary>
    ''' Accumulated per-roster-slot totals, used for team sums only when that player is not
    ''' currently on court.
    ''' </summary>
    Private ReadOnly Property PlayerStatsTot As g_UPlayerGameLog(,)
        Get
            Return m_RosterStats
        End Get
    End Property
    Private ReadOnly Property PlayTracking As g_UGame
        Get
            Return m_Play
        End Get
    End Property
#End Region
#Region "Public Variables"
    ' *************************************************************************************************************
    ' ************************* P U B L I C  V A R I A B L E S ****************************************************
    ' *************************************************************************************************************

#End Region

#Region "Update Scoreboard and Team Statics - Modify Interface"

    ''' <summary>
    ''' The sprite, jersey and energy-bar arrays are indexed by court slot 1 to 5, the same index as
    ''' PlayerControl; the PlayerTeam label arrays below are indexed by team 0 or 1.
    ''' </summary>
    Private HomePlayerGrid() As System.Windows.Forms.PictureBox
    Private AwayPlayerGrid() As System.Windows.Forms.PictureBox
    Private HomePlayerJersey() As System.Windows.Forms.Label
    Private AwayPlayerJersey() As System.Windows.Forms.Label
    Private HomeEnergyBar() As System.Windows.Forms.PictureBox
    Private AwayEnergyBar() As System.Windows.Forms.PictureBox
    Private PlayerTeamROReb() As System.Windows.Forms.Label
    Private PlayerTeamDRReb() As System.Windows.Forms.Label
    Private PlayerTeamBlkLabel() As System.Windows.Forms.Label
    Private PlayerTeamStlLabel() As System.Windows.Forms.Label
    Private PlayerTeamTurnLabel() As System.Windows.Forms.Label
    Private PlayerTeamFGLabel() As System.Windows.Forms.Label
    Private PlayerTeamPercLabel() As System.Windows.Forms.Label
    Private PlayerTeamFTLabel() As System.Windows.Forms.Label
    Private PlayerTeamFTPercLabel() As System.Windows.Forms.Label
    Private PlayerTeam3FGLabel() As System.Windows.Forms.Label
    Private PlayerTeam3FGPercLabel() As System.Windows.Forms.Label

    Public Sub UpdateScoreboard()
        With frmGameScreen
            .labScore0.Text = GameStatus.ScoreHome
            .labScore1.Text = GameStatus.ScoreAway
            ' Seconds are padded to two digits, so 7 minutes and 5 seconds shows as "7:05".
            .labClock.Text = GameStatus.Minutes & ":" & Format(GameStatus.Seconds, "00")
            ' A negative shot clock is written back as 0 before display, so the stored value is
            ' clamped as well as the label.
            If GameStatus.ShotClock < 0 Then GameStatus.ShotClock = 0
            .labShotClock.Text = GameStatus.ShotClock
            .butTimeout0.Text = "Timeouts (" & GameStatus.HomeTimeOuts & ")"
            .butTimeout1.Text = "Timeouts (" & GameStatus.AwayTimeOuts & ")"
            ' Any quarter other than 1 to 4 is shown as "OT".
            If GameStatus.Quarter = 1 Then
                .labQuarter.Text = "1st"
            ElseIf GameStatus.Quarter = 2 Then
                .labQuarter.Text = "2nd"
            ElseIf GameStatus.Quarter = 3 Then
                .labQuarter.Text = "3rd"
            ElseIf GameStatus.Quarter = 4 Then
                .labQuarter.Text = "4th"
            Else
                .labQuarter.Text = "OT"
            End If
            If GameStatus.BonusHome Then
                .imgBonus0.Visible = True
            Else
                .imgBonus0.Visible = False
            End If
            If GameStatus.BonusAway Then
                .imgBonus1.Visible = True
            Else
                .imgBonus1.Visible = False
            End If
            ' Values 0 and 1 each show one arrow; any other value hides both.
            If GameStatus.PossessionArrow = 0 Then
                .imgArrow0.Visible = True
            Else
                .imgArrow0.Visible = False
            End If
            If GameStatus.PossessionArrow = 1 Then
                .imgArrow1.Visible = True
            Else
                .imgArrow1.Visible = False
            End If
            .labFouls0.Text = GameStatus.TeamFoulsHome
            .labFouls1.Text = GameStatus.TeamFoulsAway
        End With
        ' The alternate screen only mirrors the team foul counts here; its stats grids are filled
        ' in the player loop below.
        With frmGameScreenMod
            .labFouls0.Text = GameStatus.TeamFoulsHome
            .labFouls1.Text = GameStatus.TeamFoulsAway
        End With

        'Player Score Box
        Dim i As Short
        Dim ii As Short
        Dim TeamCount As Short
        Dim PlayerCount As Short

        ' For every roster slot, scan the five court slots for the same PlayerID; only players
        ' currently on court update the sprites, the grid row (ii - 1, zero-based) and the energy
        ' bar.
        For i = 1 To 12
            For ii = 1 To 5
                If PlayerStats(0, i).PlayerID = PlayerControl(0, ii).PlayerID Then
                    ' Sprite size grows from a 25-pixel base: weight 215 gives 25 + Int(70 *
                    ' 0.147) = 35 wide, and height 78 gives 25 + Int(13 * 1.19) = 40 tall.
                    HomePlayerGrid(ii).Width = 25 + (Int((PlayerStats(0, i).Weight - 145) * 0.147)) 'Adjust Size
                    HomePlayerGrid(ii).Height = 25 + (Int((PlayerStats(0, i).Height - 65) * 1.19)) 'Adjust Size
                    ' The jersey label is placed around the sprite's centre: for a 35 by 40
                    ' sprite, Left = Int(17.5 - 9) = 8 and Top = Int(20 - 3) = 17.
                    HomePlayerJersey(ii).Left = Int(HomePlayerGrid(ii).Width / 2 - 9)
                    HomePlayerJersey(ii).Top = Int(HomePlayerGrid(ii).Height / 2 - 3)
                    With frmGameScreenMod
                        .HomeStatsGrid(0, ii - 1).Value = CStr(PlayerStats(0, i).JerseyNumber)
                        ' Names longer than 14 characters are shortened to the first initial plus
                        ' last name, so "Christopher Smith" (17) becomes "C. Smith".
                        If Len(PlayerStats(0, i).FirstName & " " & PlayerStats(0, i).LastName) > 14 Then
                            .HomeStatsGrid(1, ii - 1).Value = Trim(Mid(PlayerStats(0, i).FirstName, 1, 1)) & ". " & PlayerStats(0, i).LastName
                        Else
                            .HomeStatsGrid(1, ii - 1).Value = PlayerStats(0, i).FirstName & " " & PlayerStats(0, i).LastName
                        End If
                        .HomeStatsGrid(2, ii - 1).Value = CStr(m_OnCourtStats(0, ii).Points)
                        .HomeStatsGrid(3, ii - 1).Value = CStr(m_OnCourtStats(0, ii).Assists)
                        .HomeStatsGrid(4, ii - 1).Value = CStr(m_OnCourtStats(0, ii).ORebs)
                        ' Column 4 shows offensive rebounds only, while column 5 shows offensive
                        ' plus defensive as the total.
                        .HomeStatsGrid(5, ii - 1).Value = CStr(m_OnCourtStats(0, ii).ORebs + m_OnCourtStats(0, ii).DRebs)
                        .HomeStatsGrid(6, ii - 1).Value = CStr(m_OnCourtStats(0, ii).Steals)
                        .HomeStatsGrid(7, ii - 1).Value = CStr(m_OnCourtStats(0, ii).Blocks)
                        .HomeStatsGrid(8, ii - 1).Value = CStr(m_OnCourtStats(0, ii).Turnovers)
                        .HomeStatsGrid(9, ii - 1).Value = CStr(m_OnCourtStats(0, ii).Fouls)
                        .HomeStatsGrid(10, ii - 1).Value = CStr(Int(PlayerControl(0, ii).Rating_CurrentEnergy))
                        .HomeStatsGrid(11, ii - 1).Value = m_OnCourtStats(0, ii).FGM & "-" & m_OnCourtStats(0, ii).FGA
                    End With
                    HomePlayerJersey(ii).Text = PlayerStats(0, i).JerseyNumber
                    ' Energy lost counts double and the result is scaled to a 24-pixel bar: energy
                    ' 100 gives 24, 75 gives Int(50 / 100 * 24) = 12, and 50 gives 0. Below 50 the
                    ' formula goes negative, so the width is held at 0.
                    If Int((100 - (Int((100 - PlayerControl(0, ii).Rating_CurrentEnergy) * 2))) / 100 * 24) >= 0 Then
                        HomeEnergyBar(ii).Width = Int((100 - (Int((100 - PlayerControl(0, ii).Rating_CurrentEnergy) * 2))) / 100 * 24)
                    Else
                        HomeEnergyBar(ii).Width = 0
                    End If

                End If
            Next ii
        Next i

        ' Same layout and sizing as the home loop, using team index 1 and the away controls.
        For i = 1 To 12
            For ii = 1 To 5
                If PlayerStats(1, i).PlayerID = PlayerControl(1, ii).PlayerID Then
                    AwayPlayerGrid(ii).Width = 25 + (Int((PlayerStats(1, i).Weight - 145) * 0.147)) 'Adjust Size
                    AwayPlayerGrid(ii).Height = 25 + (Int((PlayerStats(1, i).Height - 65) * 1.19)) 'Adjust Size
                    AwayPlayerJersey(ii).Left = Int(AwayPlayerGrid(ii).Width / 2 - 9)
                    AwayPlayerJersey(ii).Top = Int(AwayPlayerGrid(ii).Height / 2 - 3)
                    With frmGameScreenMod
                        .AwayStatsGrid(0, ii - 1).Value = CStr(PlayerStats(1, i).JerseyNumber)
                        If Len(PlayerStats(1, i).FirstName & " " & PlayerStats(1, i).LastName) > 14 Then
                            .AwayStatsGrid(1, ii - 1).Value = Trim(Mid(PlayerStats(1, i).FirstName, 1, 1)) & ". " & PlayerStats(1, i).LastName
                        Else
                            .AwayStatsGrid(1, ii - 1).Value = PlayerStats(1, i).FirstName & " " & PlayerStats(1, i).LastName
                        End If
                        .AwayStatsGrid(2, ii - 1).Value = CStr(m_OnCourtStats(1, ii).Points)
                        .AwayStatsGrid(3, ii - 1).Value = CStr(m_OnCourtStats(1, ii).Assists)
                        .AwayStatsGrid(4, ii - 1).Value = CStr(m_OnCourtStats(1, ii).ORebs)
                        .AwayStatsGrid(5, ii - 1).Value = CStr(m_OnCourtStats(1, ii).ORebs + m_OnCourtStats(1, ii).DRebs)
                        .AwayStatsGrid(6, ii - 1).Value = CStr(m_OnCourtStats(1, ii).Steals)
                        .AwayStatsGrid(7, ii - 1).Value = CStr(m_OnCourtStats(1, ii).Blocks)
                        .AwayStatsGrid(8, ii - 1).Value = CStr(m_OnCourtStats(1, ii).Turnovers)
                        .AwayStatsGrid(9, ii - 1).Value = CStr(m_OnCourtStats(1, ii).Fouls)
                        .AwayStatsGrid(10, ii - 1).Value = CStr(Int(PlayerControl(1, ii).Rating_CurrentEnergy))
                        .AwayStatsGrid(11, ii - 1).Value = m_OnCourtStats(1, ii).FGM & "-" & m_OnCourtStats(1, ii).FGA
                    End With
                    AwayPlayerJersey(ii).Text = PlayerStats(1, i).JerseyNumber
                    ' Same energy-to-width mapping as the home bar, with negative results clamped
                    ' to 0.
                    If Int((100 - (Int((100 - PlayerControl(1, ii).Rating_CurrentEnergy) * 2))) / 100 * 24) >= 0 Then
                        AwayEnergyBar(ii).Width = Int((100 - (Int((100 - PlayerControl(1, ii).Rating_CurrentEnergy) * 2))) / 100 * 24)
                    Else
                        AwayEnergyBar(ii).Width = 0
                    End If

                End If
            Next ii
        Next i

        Dim TVar As Short, tempOR As Short, tempDR As Short, tempBLK As Short, TempSTL As Short, tempTO As Short
        Dim tempFGA As Short, tempFGM As Short, bMatch As Boolean

        'Compute Defender Rating Overall
        For TeamCount = 0 To 1
            ' Team defense is the truncated mean of the five on-court Rating_Defender values, so
            ' 60, 70, 65, 55 and 72 sum to 322 and give Int(64.4) = 64.
            TVar = 0
            For PlayerCount = 1 To 5
                TVar = TVar + PlayerControl(TeamCount, PlayerCount).Rating_Defender
            Next PlayerCount
            TeamTmpStats(TeamCount).TeamDefense = Int(TVar / 5)
        Next TeamCount

        'Rebound Box
        For TeamCount = 0 To 1
            ' Each team total sums live figures for on-court players and accumulated figures for
            ' everyone else; bMatch records whether the roster slot was found on court.
            tempOR = 0
            ' Find starters
            For i = 1 To 12
                bMatch = False
                For ii = 1 To 5
                    If PlayerStats(TeamCount, i).PlayerID = PlayerControl(TeamCount, ii).PlayerID Then
                        bMatch = True
                        tempOR = tempOR + m_OnCourtStats(TeamCount, ii).ORebs
                    End If
                Next ii
                If bMatch = False Then tempOR = tempOR + PlayerStatsTot(TeamCount, i).ORebs
            Next i
            PlayerTeamROReb(TeamCount).Text = tempOR
        Next TeamCount

        'Rebound Box
        For TeamCount = 0 To 1
            ' The running sum starts from the offensive total just written to PlayerTeamROReb, so
            ' this label ends up showing offensive plus defensive rebounds. That loop must
            ' therefore run first.
            tempDR = Val(PlayerTeamROReb(TeamCount).Text)
            ' Find starters
            For i = 1 To 12
                bMatch = False
                For ii = 1 To 5
                    If PlayerStats(TeamCount, i).PlayerID = PlayerControl(TeamCount, ii).PlayerID Then
                        bMatch = True
                        tempDR = tempDR + m_OnCourtStats(TeamCount, ii).DRebs
                    End If
                Next ii
                If bMatch = False Then tempDR = tempDR + PlayerStatsTot(TeamCount, i).DRebs
            Next i
            PlayerTeamDRReb(TeamCount).Text = tempDR
        Next TeamCount

        For TeamCount = 0 To 1
            'Blocks Box
            tempBLK = 0
            ' Find starters
            For i = 1 To 12
                bMatch = False
                For ii = 1 To 5
                    If PlayerStats(TeamCount, i).PlayerID = PlayerControl(TeamCount, ii).PlayerID Then
                        bMatch = True
                        tempBLK = tempBLK + m_OnCourtStats(TeamCount, ii).Blocks
                    End If
                Next ii
                If bMatch = False Then tempBLK = tempBLK + PlayerStatsTot(TeamCount, i).Blocks
            Next i
            PlayerTeamBlkLabel(TeamCount).Text = tempBLK
            'Steals Box
            TempSTL = 0
            For i = 1 To 12
                bMatch = False
                For ii = 1 To 5
                    If PlayerStats(TeamCount, i).PlayerID = PlayerControl(TeamCount, ii).PlayerID Then
                        bMatch = True
                        TempSTL = TempSTL + m_OnCourtStats(TeamCount, ii).Steals
                    End If
                Next ii
                If bMatch = False Then TempSTL = TempSTL + PlayerStatsTot(TeamCount, i).Steals
            Next i
            PlayerTeamStlLabel(TeamCount).Text = TempSTL
            'Turnovers Box
            tempTO = 0
            For i = 1 To 12
                bMatch = False
                For ii = 1 To 5
                    If PlayerStats(TeamCount, i).PlayerID = PlayerControl(TeamCount, ii).PlayerID Then
                        bMatch = True
                        tempTO = tempTO + m_OnCourtStats(TeamCount, ii).Turnovers
                    End If
                Next ii
                If bMatch = False Then tempTO = tempTO + PlayerStatsTot(TeamCount, i).Turnovers
            Next i
            PlayerTeamTurnLabel(TeamCount).Text = tempTO
            'Team FG Box
            tempFGA = 0
            tempFGM = 0
            ' Find starters
            For i = 1 To 12
                bMatch = False
                For ii = 1 To 5
                    If PlayerStats(TeamCount, i).PlayerID = PlayerControl(TeamCount, ii).PlayerID Then
                        bMatch = True
                        tempFGA = tempFGA + m_OnCourtStats(TeamCount, ii).FGA
                        tempFGM = tempFGM + m_OnCourtStats(TeamCount, ii).FGM
                    End If
                Next ii
                If bMatch = False Then
                    tempFGA = tempFGA + PlayerStatsTot(TeamCount, i).FGA
                    tempFGM = tempFGM + PlayerStatsTot(TeamCount, i).FGM
                End If
            Next i
            ' Shown as made-attempted, for example "23-50", with the percentage formatted as
            ' ".460".
            PlayerTeamFGLabel(TeamCount).Text = tempFGM & "-" & tempFGA
            ' With zero attempts the division is skipped and ".000" is shown instead.
            If tempFGA > 0 Then
                PlayerTeamPercLabel(TeamCount).Text = Format(tempFGM / tempFGA, ".000")
            Else
                PlayerTeamPercLabel(TeamCount).Text = ".000"
            End If
            ' tempFGA and tempFGM are reset and reused here for free throws, and again below for
            ' three-pointers.
            tempFGA = 0
            tempFGM = 0
            ' Find starters
            For i = 1 To 12
                bMatch = False
                For ii = 1 To 5
                    If PlayerStats(TeamCount, i).PlayerID = PlayerControl(TeamCount, ii).PlayerID Then
                        bMatch = True
                        tempFGA = tempFGA + m_OnCourtStats(TeamCount, ii).FTA
                        tempFGM = tempFGM + m_OnCourtStats(TeamCount, ii).FTM
                    End If
                Next ii
                If bMatch = False Then
                    tempFGA = tempFGA + PlayerStatsTot(TeamCount, i).FTA
                    tempFGM = tempFGM + PlayerStatsTot(TeamCount, i).FTM
                End If
            Next i
            PlayerTeamFTLabel(TeamCount).Text = tempFGM & "-" & tempFGA
            If tempFGA > 0 Then
                PlayerTeamFTPercLabel(TeamCount).Text = Format(tempFGM / tempFGA, ".000")
            Else
                PlayerTeamFTPercLabel(TeamCount).Text = ".000"
            End If
            tempFGA = 0
            tempFGM = 0
            ' Find starters
            For i = 1 To 12
                bMatch = False
                For ii = 1 To 5
                    If PlayerStats(TeamCount, i).PlayerID = PlayerControl(TeamCount, ii).PlayerID Then
                        bMatch = True
                        tempFGA = tempFGA + m_OnCourtStats(TeamCount, ii).FGA3
                        tempFGM = tempFGM + m_OnCourtStats(TeamCount, ii).FGM3
                    End If
                Next ii
                If bMatch = False Then
                    tempFGA = tempFGA + PlayerStatsTot(TeamCount, i).FGA3
                    tempFGM = tempFGM + PlayerStatsTot(TeamCount, i).FGM3
                End If
            Next i
            PlayerTeam3FGLabel(TeamCount).Text = tempFGM & "-" & tempFGA
            If tempFGA > 0 Then
                PlayerTeam3FGPercLabel(TeamCount).Text = Format(tempFGM / tempFGA, ".000")
            Else
                PlayerTeam3FGPercLabel(TeamCount).Text = ".000"
            End If
        Next TeamCount

        ' Home coaching buttons work only when HomeControl is 1. The timeout button also needs
        ' home possession and at least one timeout left, otherwise it is disabled.
        If HomeControl = 1 Then
            frmGameScreen.butWorkRef0.Enabled = True
            frmGameScreen.butYellRef0.Enabled = True
            frmGameScreen.butStrategy0.Enabled = True
            If GameStatus.Possession = 0 Then
                If GameStatus.HomeTimeOuts > 0 Then
                    frmGameScreen.butTimeout0.Enabled = True
                Else
                    frmGameScreen.butTimeout0.Enabled = False
                End If
            Else
                frmGameScreen.butTimeout0.Enabled = False
            End If
        Else
            frmGameScreen.butWorkRef0.Enabled = False
            frmGameScreen.butYellRef0.Enabled = False
            frmGameScreen.butStrategy0.Enabled = False
            frmGameScreen.butTimeout0.Enabled = False
        End If

        'Away Team Control (change command)
        If VisitorControl = 1 Then
            frmGameScreen.butWorkRef1.Enabled = True
            frmGameScreen.butYellRef1.Enabled = True
            frmGameScreen.butStrategy1.Enabled = True
            If GameStatus.Possession = 1 Then
                If GameStatus.AwayTimeOuts > 0 Then
                    frmGameScreen.butTimeout1.Enabled = True
                Else
                    frmGameScreen.butTimeout1.Enabled = False
                End If
            Else
                frmGameScreen.butTimeout1.Enabled = False
            End If
        Else
            frmGameScreen.butWorkRef1.Enabled = False
            frmGameScreen.butYellRef1.Enabled = False
            frmGameScreen.butStrategy1.Enabled = False
            frmGameScreen.butTimeout1.Enabled = False
        End If

    End Sub
    ''' <summary>
    ''' Must run after the points are added to ScoreHome or ScoreAway, because lead changes are
    ''' found by subtracting PointsScored to get the score before the basket. The parameter is only
    ''' read.
    ''' </summary>
    Private Sub Increment_Score(ByRef PointsScored As Short)

        ' Only 2-point baskets count as paint points, and only when BallPosition is 12 or more.
        If GameStatus.BallPosition >= 12 And PointsScored = 2 Then TeamTmpStats(GameStatus.Possession).PointsInPaint = TeamTmpStats(GameStatus.Possession).PointsInPaint + PointsScored
        If PlayTracking.SecondChance Then TeamTmpStats(GameStatus.Possession).SecondChancePoints = TeamTmpStats(GameStatus.Possession).SecondChancePoints + PointsScored

        'MODEL Check Lead Biggest & Changes & TEAM TIES
        If GameStatus.Possession = 0 Then
            If GameStatus.ScoreHome > GameStatus.ScoreAway Then
                If GameStatus.ScoreHome - GameStatus.ScoreAway > TeamTmpStats(0).BiggestLead Then TeamTmpStats(0).BiggestLead = GameStatus.ScoreHome - GameStatus.ScoreAway
                ' A lead change is counted when the scoring team now leads but did not lead before
                ' these points. Home at 50-50 scoring 2 gives 52 > 50 and 52 - 2 <= 50, so moving
                ' out of a tie also counts.
                If GameStatus.ScoreHome - PointsScored <= GameStatus.ScoreAway Then GameStatus.LeadChanges = GameStatus.LeadChanges + 1
            End If
        Else
            If GameStatus.ScoreAway > GameStatus.ScoreHome Then
                If GameStatus.ScoreAway - GameStatus.ScoreHome > TeamTmpStats(1).BiggestLead Then TeamTmpStats(1).BiggestLead = GameStatus.ScoreAway - GameStatus.ScoreHome
                If GameStatus.ScoreAway - PointsScored <= GameStatus.ScoreHome Then GameStatus.LeadChanges = GameStatus.LeadChanges + 1
            End If
        End If
        ' Checked after every score for either side, so each basket that leaves the game level
        ' adds one tie.
        If GameStatus.ScoreHome = GameStatus.ScoreAway Then GameStatus.Ties = GameStatus.Ties + 1

    End Sub

    ''' <summary>
    ''' Runs only for GameType 4 or below. The first matching branch sets TimeOutTeam (0 home, 1
    ''' away) before calling TimeOut, which relies on that value.
    ''' </summary>
    Public Sub CheckForTimeOut()

        If GameType <= 4 Then
            'check league rules
            'timeouts
            If GameStatus.Quarter = 1 And GameStatus.Minutes <= 5 And GameStatus.HomeTimeOuts = 6 And GameStatus.AwayTimeOuts = 6 Then
                TimeOutTeam = 0
                TimeOut()
            ElseIf GameStatus.Quarter = 2 And GameStatus.Minutes <= 8 And GameStatus.HomeTimeOuts = 5 And GameStatus.AwayTimeOuts = 6 Then
                TimeOutTeam = 1
                TimeOut()
            ElseIf GameStatus.Quarter = 2 And GameStatus.Minutes <= 8 And GameStatus.HomeTimeOuts = 6 And GameStatus.AwayTimeOuts < 6 Then
                TimeOutTeam = 0
                TimeOut()
            ElseIf GameStatus.Quarter = 2 And GameStatus.Minutes <= 5 And GameStatus.HomeTimeOuts = 5 And GameStatus.AwayTimeOuts = 5 Then
                TimeOutTeam = 0
                TimeOut()
            ElseIf GameStatus.Quarter = 2 And GameStatus.Minutes <= 5 And GameStatus.HomeTimeOuts < 5 And GameStatus.AwayTimeOuts = 6 Then
                TimeOutTeam = 1
                TimeOut()
            ElseIf GameStatus.Quarter = 3 And GameStatus.Minutes <= 5 And GameStatus.HomeTimeOuts = 4 And GameStatus.AwayTimeOuts = 5 Then
                TimeOutTeam = 1
                TimeOut()
            ElseIf GameStatus.Quarter = 3 And GameStatus.Minutes <= 5 And GameStatus.HomeTimeOuts = 5 And GameStatus.AwayTimeOuts = 4 Then
                TimeOutTeam = 0
                TimeOut()
            ElseIf GameStatus.Quarter = 4 And GameStatus.Minutes <= 8 And GameStatus.HomeTimeOuts = 3 And GameStatus.AwayTimeOuts = 3 Then
                TimeOutTeam = 0
                TimeOut()
            ElseIf GameStatus.Quarter = 4 And GameStatus.Minutes <= 5 And GameStatus.HomeTimeOuts = 2 And GameStatus.AwayTimeOuts = 3 Then
                TimeOutTeam = 1
                TimeOut()
            ElseIf GameStatus.Quarter = 4 And GameStatus.Minutes <= 5 And GameStatus.HomeTimeOuts = 3 And GameStatus.AwayTimeOuts = 2 Then
                TimeOutTeam = 0
                TimeOut()
            End If
        End If
    End Sub

#End Region
End Class
