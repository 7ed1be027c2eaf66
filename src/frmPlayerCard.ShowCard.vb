' Shows one player's card inside the background MDI window, reading the player, team, injury,
' country and stats lists for the ID held in txtPID. FormatCard fills the control-array fields on
' every call but builds and binds the season-stats and game-log tables only on its first call.
' ShowCard fills the labels and images, saves its two arguments for later navigation and then
' calls the grid, rating, profile, contract, development and achievement refresh routines. The
' next and previous routines, reached by the arrow buttons or the period and comma keys, rewrite
' txtPID and call ShowCard again. They either cycle through the player's own team roster or step
' through the 1-based PlayerOrder array. The season buttons set bStatRefresh and redraw only the
' stats grid.
Partial Public Class frmPlayerCard
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Position in PlayerOrder, used only when navigation walks that array; ShowCard overwrites it
    ''' on every call.
    ''' </summary>
    Dim intCurrentPlayerNum As Short
    ''' <summary>
    ''' When False and the player's team falls in 1..120, next and previous cycle the team roster
    ''' instead of PlayerOrder.
    ''' </summary>
    Dim bDisplayOrder As Boolean

    Dim intPID As Integer
    ''' <summary>
    ''' Declared Short although named as a flag; this code only ever assigns 0 or 1, in FormatCard
    ''' and the two season buttons.
    ''' </summary>
    Dim bStatRefresh As Short '0=reg season, 1=post season
    ''' <summary>
    ''' Its column count also tells FormatCard whether the grid setup has already been done.
    ''' </summary>
    Dim rsSimStats As New DataTable
    Dim rsSimGameLog As New DataTable

    ''' <summary>
    ''' Filled by FormatCard from the form's controls that match each name.
    ''' </summary>
    Dim imgCurrentRating() As PictureBox
    Dim labCurrentRating() As Label
    Dim imgPotentialRating() As PictureBox
    Dim labPotentialRating() As Label
    Dim imgProfile() As PictureBox

    Private Sub MoveNextPlayer()

        Dim intTempTeam As Short

        ' An inactive player on a team ID up to 32 is range-checked against that team's AffilID,
        ' so the roster path depends on the affiliate's ID, while the loop below still walks the
        ' player's own team.
        If PlayerList.Item(txtPID.Text).TeamID <= 32 And PlayerList.Item(txtPID.Text).Inactive = True Then
            intTempTeam = TeamList.Item(PlayerList.Item(txtPID.Text).TeamID).AffilID
        Else
            intTempTeam = PlayerList.Item(txtPID.Text).TeamID
        End If

        ' Roster mode needs both the flag off and a team in 1..120; a free agent (team 0) or a
        ' higher ID falls through to PlayerOrder.
        If bDisplayOrder = False And intTempTeam > 0 And intTempTeam <= 120 Then

            For PlayerCount As Short = 1 To TeamList.Item(PlayerList.Item(txtPID.Text).TeamID).NumPlayers
                If txtPID.Text = TeamList.Item(PlayerList.Item(txtPID.Text).TeamID).GetCurrentPlayers(PlayerCount) Then
                    ' Wraps around: on a 12-man roster, the player at slot 12 moves to slot 1.
                    If PlayerCount = TeamList.Item(PlayerList.Item(txtPID.Text).TeamID).NumPlayers Then
                        txtPID.Text = TeamList.Item(PlayerList.Item(txtPID.Text).TeamID).GetCurrentPlayers(1)
                        ' Forcing the counter to NumPlayers ends the loop, so the newly chosen
                        ' player is not found again at a later slot and advanced a second time.
                        PlayerCount = TeamList.Item(PlayerList.Item(txtPID.Text).TeamID).NumPlayers
                    Else
                        txtPID.Text = TeamList.Item(PlayerList.Item(txtPID.Text).TeamID).GetCurrentPlayers(PlayerCount + 1)
                        PlayerCount = TeamList.Item(PlayerList.Item(txtPID.Text).TeamID).NumPlayers
                    End If
                End If
            Next PlayerCount


        Else
            ' A zero entry marks the end of the list, and 1800 is the array limit. With entries
            ' 1..250 filled and PlayerOrder(251) = 0, moving next from 250 returns to 1.
            If intCurrentPlayerNum < 1800 Then
                If PlayerOrder(intCurrentPlayerNum + 1) > 0 Then
                    intCurrentPlayerNum = intCurrentPlayerNum + 1
                Else
                    intCurrentPlayerNum = 1
                End If
                txtPID.Text = PlayerOrder(intCurrentPlayerNum)
            Else
                intCurrentPlayerNum = 1
                txtPID.Text = PlayerOrder(intCurrentPlayerNum)
            End If
        End If

        ' Passes the stored values back so ShowCard keeps the same mode; in roster mode
        ' intCurrentPlayerNum is left unchanged.
        ShowCard(intCurrentPlayerNum, bDisplayOrder)

    End Sub

    Private Sub MoveNextPlayer_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles butNextPlayer.MouseDown

        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        ' Shows the pressed image, and PSDoevents lets it paint before the slower card load;
        ' MouseUp restores image 0.
        butNextPlayer.Image = NextImages.Images(1)
        PSDoevents()
        MoveNextPlayer()

    End Sub

    Private Sub MoveNextPlayer_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles butNextPlayer.MouseUp

        butNextPlayer.Image = NextImages.Images(0)

    End Sub

    Private Sub butPostSeason_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butPostSeason.Click

        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        ' Only the stats grid is redrawn; the rest of the card is unchanged by a season switch.
        bStatRefresh = 1

        Call RefreshStatsGrid()

    End Sub

    Private Sub MovePrevPlayer()

        Dim intTempTeam As Short
        Dim intCounter As Short

        If PlayerList.Item(txtPID.Text).TeamID <= 32 And PlayerList.Item(txtPID.Text).Inactive = True Then
            intTempTeam = TeamList.Item(PlayerList.Item(txtPID.Text).TeamID).AffilID
        Else
            intTempTeam = PlayerList.Item(txtPID.Text).TeamID
        End If

        If bDisplayOrder = False And intTempTeam > 0 And intTempTeam <= 120 Then

            For PlayerCount As Short = 1 To TeamList.Item(PlayerList.Item(txtPID.Text).TeamID).NumPlayers

                If txtPID.Text = TeamList.Item(PlayerList.Item(txtPID.Text).TeamID).GetCurrentPlayers(PlayerCount) Then
                    ' Wraps backward: slot 1 moves to the last roster slot. This is the case where
                    ' the loop exit below matters, because the last slot would otherwise be
                    ' matched again and stepped back once more.
                    If PlayerCount = 1 Then
                        'find last player on team
                        txtPID.Text = TeamList.Item(PlayerList.Item(txtPID.Text).TeamID).GetCurrentPlayers(TeamList.Item(PlayerList.Item(txtPID.Text).TeamID).NumPlayers)
                        PlayerCount = TeamList.Item(PlayerList.Item(txtPID.Text).TeamID).NumPlayers
                    Else
                        txtPID.Text = TeamList.Item(PlayerList.Item(txtPID.Text).TeamID).GetCurrentPlayers(PlayerCount - 1)
                        PlayerCount = TeamList.Item(PlayerList.Item(txtPID.Text).TeamID).NumPlayers
                    End If
                End If
            Next PlayerCount

        Else
            If intCurrentPlayerNum > 1 Then
                intCurrentPlayerNum = intCurrentPlayerNum - 1
                txtPID.Text = PlayerOrder(intCurrentPlayerNum)
            Else
                ' From position 1, scans for the first zero entry and takes the index before it as
                ' the last player. With 250 entries, the zero at 251 gives 250; if no zero is
                ' found, 1800 is used.
                For intCounter = 1 To 1800
                    If PlayerOrder(intCounter) = 0 Then
                        intCurrentPlayerNum = intCounter - 1
                        ' Setting the counter to 1800 stops the scan at the first zero.
                        intCounter = 1800
                    Else
                        If intCounter = 1800 Then
                            intCurrentPlayerNum = 1800
                        End If
                    End If
                Next intCounter
                txtPID.Text = PlayerOrder(intCurrentPlayerNum)
            End If
        End If

        ShowCard(intCurrentPlayerNum, bDisplayOrder)

    End Sub

    Private Sub MovePrevPlayer_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles butPrevPlayer.MouseDown

        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        butPrevPlayer.Image = BackImages.Images(1)
        PSDoevents()

        MovePrevPlayer()

    End Sub

    Private Sub MovePrevPlayer_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles butPrevPlayer.MouseUp
        butPrevPlayer.Image = BackImages.Images(0)
    End Sub

    Private Sub butRegSeason_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butRegSeason.Click

        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        bStatRefresh = 0
        Call RefreshStatsGrid()
    End Sub

    Private Sub frmPlayerCard_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' Period moves next and comma moves previous, but only while the matching button is
        ' enabled. The pressed image is flashed and restored before moving, because no MouseUp
        ' follows a key press.
        If eventArgs.KeyCode = System.Windows.Forms.Keys.OemPeriod And butNextPlayer.Enabled = True Then
            butNextPlayer.Image = NextImages.Images(1)
            PSDoevents()
            butNextPlayer.Image = NextImages.Images(0)
            MoveNextPlayer()
        ElseIf eventArgs.KeyCode = System.Windows.Forms.Keys.Oemcomma And butPrevPlayer.Enabled = True Then

            butPrevPlayer.Image = BackImages.Images(1)
            PSDoevents()

            butPrevPlayer.Image = BackImages.Images(0)

            MovePrevPlayer()

        ElseIf eventArgs.KeyCode = System.Windows.Forms.Keys.X Then
            ' X closes the card.
            Me.Close()
        End If

    End Sub

    Private Sub frmPlayerCard_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        'sets frmPlayerCard to be a child of the background window
        Me.MdiParent = frmBackground

        ' The background image is loaded from a file below the application folder, so that file
        ' must be present when the form loads.
        Me.BackgroundImage = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/playercard.res")

        ' Centres both frames on the background window's size and then lifts them 107 pixels. For
        ' example, a width of 1024 and a frame width of 600 give Left = 212.
        fraGameLogs.Left = (frmBackground.Width / 2) - (fraGameLogs.Width / 2)
        fraGameLogs.Top = (frmBackground.Height / 2) - (fraGameLogs.Height / 2) - 107

        fraStats.Left = (frmBackground.Width / 2) - (fraStats.Width / 2)
        fraStats.Top = (frmBackground.Height / 2) - (fraStats.Height / 2) - 107

        ' Fixed position inside the MDI parent.
        Me.Left = 3
        Me.Top = 133

    End Sub

    Public Sub FormatCard()

        Dim ColumnCount As Short

        ' Each FormatCard call resets the card to regular-season stats.
        bStatRefresh = 0

        'this initializes the picture control arrays
        imgCurrentRating = ControlArrayUtils.getControlArray(Me, "imgCurrentRating", "")
        labCurrentRating = ControlArrayUtils.getControlArray(Me, "labCurrentRating", "")
        imgPotentialRating = ControlArrayUtils.getControlArray(Me, "imgPotentialRating", "")
        labPotentialRating = ControlArrayUtils.getControlArray(Me, "labPotentialRating", "")
        imgProfile = ControlArrayUtils.getControlArray(Me, "imgProfile", "")

        'anything below this line only needs to be run one time
        If rsSimStats.Columns.Count > 0 Then Exit Sub

        rsSimStats.Columns.Add("Season", GetType(String))
        rsSimStats.Columns.Add("Team", GetType(String))
        rsSimStats.Columns.Add("G", GetType(String))
        rsSimStats.Columns.Add("GS", GetType(String))
        rsSimStats.Columns.Add("MPG", GetType(String))
        rsSimStats.Columns.Add("PPG", GetType(String))
        rsSimStats.Columns.Add("Points", GetType(String))
        rsSimStats.Columns.Add("FGM", GetType(String))
        rsSimStats.Columns.Add("FGA", GetType(String))
        rsSimStats.Columns.Add("FG%", GetType(String))
        rsSimStats.Columns.Add("FTM", GetType(String))
        rsSimStats.Columns.Add("FTA", GetType(String))
        rsSimStats.Columns.Add("FT%", GetType(String))
        rsSimStats.Columns.Add("3PM", GetType(String))
        rsSimStats.Columns.Add("3PA", GetType(String))
        rsSimStats.Columns.Add("3P%", GetType(String))
        rsSimStats.Columns.Add("APG", GetType(String))
        rsSimStats.Columns.Add("Assists", GetType(String))
        rsSimStats.Columns.Add("RPG", GetType(String))
        rsSimStats.Columns.Add("DRPG", GetType(String))
        rsSimStats.Columns.Add("DRebs", GetType(String))
        rsSimStats.Columns.Add("ORPG", GetType(String))
        rsSimStats.Columns.Add("ORebs", GetType(String))
        rsSimStats.Columns.Add("SPG", GetType(String))
        rsSimStats.Columns.Add("Steals", GetType(String))
        rsSimStats.Columns.Add("BPG", GetType(String))
        rsSimStats.Columns.Add("Blocks", GetType(String))
        rsSimStats.Columns.Add("TOPG", GetType(String))
        rsSimStats.Columns.Add("TOs", GetType(String))
        rsSimStats.Columns.Add("DQ", GetType(String))

        ' The grid binds through a BindingSource, so its columns are generated from the table's 30
        ' columns in the order added above.
        StatsGridSource.DataSource = rsSimStats
        StatsGrid.DataSource = StatsGridSource
        StatsGrid.Columns(0).Width = 65
        StatsGrid.Columns(1).Width = 130

        ' Columns 2..29 cover every stat column after Season and Team. If a column is added, this
        ' bound must change or the new column keeps the default width; if one is removed,
        ' Columns(29) goes out of range.
        For ColumnCount = 2 To 29
            StatsGrid.Columns(ColumnCount).Width = 50
        Next ColumnCount

        StatsGrid.Columns(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        StatsGrid.Columns(1).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft

        'Sets the Game Log Grid

        rsSimGameLog.Columns.Add("TEAM", GetType(String))
        rsSimGameLog.Columns.Add("DATE", GetType(String))
        rsSimGameLog.Columns.Add("OPPONENT", GetType(String))
        rsSimGameLog.Columns.Add("START", GetType(String))
        rsSimGameLog.Columns.Add("MIN", GetType(String))
        rsSimGameLog.Columns.Add("FG", GetType(String))
        rsSimGameLog.Columns.Add("FGA", GetType(String))
        rsSimGameLog.Columns.Add("3P", GetType(String))
        rsSimGameLog.Columns.Add("3PA", GetType(String))
        rsSimGameLog.Columns.Add("FT", GetType(String))
        rsSimGameLog.Columns.Add("FTA", GetType(String))
        rsSimGameLog.Columns.Add("OR", GetType(String))
        rsSimGameLog.Columns.Add("DR", GetType(String))
        rsSimGameLog.Columns.Add("REB", GetType(String))
        rsSimGameLog.Columns.Add("AST", GetType(String))
        rsSimGameLog.Columns.Add("PF", GetType(String))
        rsSimGameLog.Columns.Add("ST", GetType(String))
        rsSimGameLog.Columns.Add("TO", GetType(String))
        rsSimGameLog.Columns.Add("BK", GetType(String))
        rsSimGameLog.Columns.Add("PTS", GetType(String))
        ' The game-log table has 20 columns, indices 0..19, bound the same way as the stats table.
        GameLogGridSource.DataSource = rsSimGameLog
        GameLogGrid.DataSource = GameLogGridSource
        GameLogGrid.Columns(0).Width = 85
        GameLogGrid.Columns(1).Width = 50
        GameLogGrid.Columns(2).Width = 85

        ' Widths cover every column after TEAM, DATE and OPPONENT; this range must track the table
        ' like the stats loop above.
        For ColumnCount = 3 To 19
            GameLogGrid.Columns(ColumnCount).Width = 35
        Next ColumnCount

        GameLogGrid.Columns(0).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        GameLogGrid.Columns(0).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        GameLogGrid.Columns(2).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        GameLogGrid.Columns(2).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft

    End Sub

    Public Sub ShowCard(ByVal intStart As Short, ByVal bOrder As Boolean)

        Dim intTempTeam As Short

        ' Saved so the next and previous routines can continue in the same mode from the same
        ' position.
        intCurrentPlayerNum = intStart
        bDisplayOrder = bOrder

        ' Same affiliate substitution as in navigation. The result chooses the experience index
        ' and the stats list below, while the logos and team name use the player's own TeamID.
        If PlayerList.Item(txtPID.Text).TeamID <= 32 And PlayerList.Item(txtPID.Text).Inactive = True Then
            intTempTeam = TeamList.Item(PlayerList.Item(txtPID.Text).TeamID).AffilID
        Else
            intTempTeam = PlayerList.Item(txtPID.Text).TeamID
        End If

        With PlayerList.Item(txtPID.Text)

            intPID = .UniqueID

            labPlayerName.Text = .GetFirstName & " " & .GetLastName
            labPosNum.Text = ConvertPosition(.Position) & " #" & CStr(.JerseyNum)

            labHT.Text = .GetDisplayHeight()
            labWT.Text = CStr(.Weight) & " lbs"

            labAge.Text = CStr(.Age)

            ' Team IDs up to 48 read experience slot 1, and higher IDs read slot 2; a value of 0
            ' is shown as "R".
            If intTempTeam <= 48 Then
                If .GetExperience(1) = 0 Then
                    labExperience.Text = "R"
                Else
                    labExperience.Text = .GetExperience(1)
                End If
            Else
                If .GetExperience(2) = 0 Then
                    labExperience.Text = "R"
                Else
                    labExperience.Text = .GetExperience(2)
                End If
            End If

            If .DraftRound > 0 Then
                labDraftRound.Text = CStr(.DraftRound)
                labDraftPick.Text = CStr(.DraftPick)
            Else
                labDraftRound.Text = "Undrafted"
                labDraftPick.Text = "N/A"
            End If

            labCollege.Text = .GetCollege

            ' Status shows the injury name, a combined percentage and the TimeInjured days, in
            ' red.
            If .InjuryID > 0 Then

                labStatus.ForeColor = System.Drawing.Color.Red

                ' Uses the injury's full effect values when TimeInjured is at least half of
                ' InjuryLength or above 30. For EnduranceMax 80, EffEndurance 60 and EffScoring
                ' 70, the result is Int(80*0.6/2) + Int(70/2) = 24 + 35, shown as 59%.
                If ((.TimeInjured / .InjuryLength) >= 0.5 Or .TimeInjured > 30) Then
                    labStatus.Text = InjuryList.Item(.InjuryID).GetInjuryName & " (" & Int((.EnduranceMax * (InjuryList.Item(.InjuryID).EffEndurance / 100)) / 2) + Int((InjuryList.Item(.InjuryID).EffScoring) / 2) & "% - " & .TimeInjured & " days)"
                Else

                    Dim shEffEnd As Short
                    Dim shEffScoring As Short

                    ' Otherwise each effect is moved from 100 toward its base value as TimeInjured
                    ' approaches half of InjuryLength. For InjuryLength 20, TimeInjured 5 and
                    ' EffEndurance 60: Int(40*(5/10)) + 60 = 80. For EffScoring 70 the same step
                    ' gives 85, so the label shows Int(80*0.8/2) + Int(85/2) = 32 + 42, or 74%.
                    shEffEnd = Int((100 - InjuryList.Item(.InjuryID).EffEndurance) * (((.InjuryLength / 2) - .TimeInjured) / (.InjuryLength / 2))) + InjuryList.Item(.InjuryID).EffEndurance
                    shEffScoring = Int((100 - InjuryList.Item(.InjuryID).EffScoring) * (((.InjuryLength / 2) - .TimeInjured) / (.InjuryLength / 2))) + InjuryList.Item(.InjuryID).EffScoring

                    labStatus.Text = InjuryList.Item(.InjuryID).GetInjuryName & " (" & Int(.EnduranceMax * (shEffEnd / 100) / 2) + Int(shEffScoring / 2) & "% - " & .TimeInjured & " days)"

                End If
            Else
                labStatus.ForeColor = System.Drawing.Color.White

                labStatus.Text = "OK"

            End If

            If .RightsHeld > 0 Then
                labRightsHeld.Text = "Rights Held by " & TeamList.Item(.RightsHeld).GetCityName
                labRightsHeld.Visible = True
            Else
                labRightsHeld.Visible = False
            End If

            ' The current images are kept so they can be disposed only after the replacements are
            ' assigned, so no PictureBox holds a disposed image. Image.FromFile keeps its file
            ' open until the image is disposed.
            Dim oldLogo0 As Image = imgLogo0.Image
            Dim oldLogo1 As Image = imgLogo1.Image
            Dim oldPhoto As Image = imgPlayer.Image
            Dim oldFlag As Image = imgFlag.Image
            If .TeamID > 0 Then
                If fileExists(League.GetLogoPath & TeamList.Item(.TeamID).GetLogoPath) = True Then
                    ' Each logo box gets its own image from a separate load, because each one is
                    ' disposed on its own on the next call.
                    imgLogo0.Image = Image.FromFile(League.GetLogoPath & TeamList.Item(.TeamID).GetLogoPath)
                    imgLogo1.Image = Image.FromFile(League.GetLogoPath & TeamList.Item(.TeamID).GetLogoPath)
                Else
                    imgLogo0.Image = Nothing
                    imgLogo1.Image = Nothing
                End If
            Else
                ' Players with no team show league logo 1, which is loaded without the existence
                ' check used for team logos.
                imgLogo0.Image = Image.FromFile(League.GetLogoPath & League.GetLeagueLogoPath(1))
                imgLogo1.Image = Image.FromFile(League.GetLogoPath & League.GetLeagueLogoPath(1))
            End If

            If fileExists(League.GetPhotoPath & .GetPhoto) = True Then
                imgPlayer.Image = Image.FromFile(League.GetPhotoPath & .GetPhoto)
            Else
                imgPlayer.Image = Nothing
            End If

            ' The flag file name comes from the country entry's GetCollegeLogo.
            If fileExists(My.Application.Info.DirectoryPath & "/graphics/flags/small/" & CountryList.Item(.Country).GetCollegeLogo) = True Then
                imgFlag.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/flags/small/" & CountryList.Item(.Country).GetCollegeLogo)
            Else
                imgFlag.Image = Nothing
            End If
            If oldLogo0 IsNot Nothing Then oldLogo0.Dispose()
            If oldLogo1 IsNot Nothing Then oldLogo1.Dispose()
            If oldPhoto IsNot Nothing Then oldPhoto.Dispose()
            If oldFlag IsNot Nothing Then oldFlag.Dispose()

            If .TeamID > 0 Then
                labTeamName.Text = TeamList.Item(.TeamID).GetCityName & " " & TeamList.Item(.TeamID).GetTeamName
            Else
                labTeamName.Text = ""
            End If

            ' Team IDs up to 32 and above 48 read CurrentStatsList; IDs 33 to 48 read
            ' DLeagueStatsList. Both lists are keyed by the txtPID text.
            If intTempTeam <= 32 Or intTempTeam > 48 Then
                labPPG.Text = Format(CurrentStatsList.Item(txtPID.Text).PPG, "0.0")
                labAPG.Text = Format(CurrentStatsList.Item(txtPID.Text).APG, "0.0")
                labRPG.Text = Format(CurrentStatsList.Item(txtPID.Text).RPG, "0.0")
                labBPG.Text = Format(CurrentStatsList.Item(txtPID.Text).BPG, "0.0")
                labSPG.Text = Format(CurrentStatsList.Item(txtPID.Text).SPG, "0.0")
            Else
                labPPG.Text = Format(DLeagueStatsList.Item(txtPID.Text).PPG, "0.0")
                labAPG.Text = Format(DLeagueStatsList.Item(txtPID.Text).APG, "0.0")
                labRPG.Text = Format(DLeagueStatsList.Item(txtPID.Text).RPG, "0.0")
                labBPG.Text = Format(DLeagueStatsList.Item(txtPID.Text).BPG, "0.0")
                labSPG.Text = Format(DLeagueStatsList.Item(txtPID.Text).SPG, "0.0")
            End If

        End With

        'now, update the stats grid
        RefreshStatsGrid()

        'now, update the game log grid
        RefreshGameLogGrid()

        ' The form is made visible only after every refresh routine has run.
        UpdateRatLabel()
        RefreshProfile()
        RefreshContract()
        RefreshDevelopment()
        RefreshAchievements()

        Me.Visible = True

    End Sub


End Class
