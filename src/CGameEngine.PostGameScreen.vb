Partial Public Class CGameEngine


    '---value and counter variables
    Private m_HomePoints As Short
    ''' <summary>
    ''' Team totals are Short, so each count is bounded by 32767. FillPostGame only reads these, and
    ''' shows the made/attempted pairs as "M-A" and their ratios as ".000" fractions.
    ''' </summary>
    Private m_HomeFGM As Short
    Private m_HomeFGA As Short
    Private m_HomeFGM3 As Short
    Private m_HomeFGA3 As Short
    Private m_HomeFTM As Short
    Private m_HomeFTA As Short
    Private m_HomeAssists As Short
    Private m_HomeORebs As Short
    Private m_HomeDRebs As Short
    Private m_HomeSteals As Short
    Private m_HomeBlocks As Short
    Private m_HomeTurnovers As Short
    Private m_HomeFouls As Short
    '---------------
    Private m_AwayPoints As Short
    Private m_AwayFGM As Short
    Private m_AwayFGA As Short
    Private m_AwayFGM3 As Short
    Private m_AwayFGA3 As Short
    Private m_AwayFTM As Short
    Private m_AwayFTA As Short
    Private m_AwayAssists As Short
    Private m_AwayORebs As Short
    Private m_AwayDRebs As Short
    Private m_AwaySteals As Short
    Private m_AwayBlocks As Short
    Private m_AwayTurnovers As Short
    Private m_AwayFouls As Short
    '---player arrays
    '---a game object that summarizes the game 
    '---box scores

    '---public game variables


    '---shortcuts to the picture boxes
    Private m_imgHomeEN() As PictureBox
    ''' <summary>
    ''' Both image arrays are read at indexes 1 to 5 by setupsubs, so each must have at least six
    ''' slots.
    ''' </summary>
    Private m_imgAwayEN() As PictureBox


    ''' <summary>
    ''' Each box table is bound to its grid by FillPostGame, which then reads columns by position,
    ''' so the table needs at least 25 columns in the expected order.
    ''' </summary>
    Private m_HomeBoxTable As DataTable
    Private m_AwayBoxTable As DataTable

    ''' <summary>
    ''' Game type 6 draws team names and logos from SummerTeamList and every other type from
    ''' TeamList. The player-of-the-game section shows one player per team while the game is not
    ''' over, and one player from the winning side plus the quarter line once it is over.
    ''' </summary>
    Private Sub FillPostGame()
        Dim I As Short
        Dim POTPlayer(2) As Short

        Dim MaxGMSC As Short

        Dim GMSC As Short

        Dim BestPlayer As Short

        With frmPostGame
            .labArena.Text = m_Teams(0).Arena
            '---get the away logo and team name here
            If GameType <> 6 Then
                .labAwayTeam0.Text = UCase(TeamList(VisitorID).GetCityName())
                .labAwayTeam1.Text = UCase(TeamList(VisitorID).GetCityName())
                ' When the file is missing, SetLogos receives Nothing, which clears all three
                ' boxes and disposes their old images.
                If modGlobal.fileExists(League.GetLogoPath & TeamList(VisitorID).GetLogoPath) = True Then
                    ' The controls share one image loaded once from the file.
                    SetLogos(League.GetLogoPath & TeamList(VisitorID).GetLogoPath, .imgAwayLogo0, .imgAwayLogo1, .imgAwayLogo2)

                Else
                    SetLogos(Nothing, .imgAwayLogo0, .imgAwayLogo1, .imgAwayLogo2)
                End If
                .labAwayMascot.Text = TeamList(VisitorID).GetTeamName

            Else
                .labAwayTeam0.Text = UCase(SummerTeamList(VisitorID).GetCityName())
                .labAwayTeam1.Text = UCase(SummerTeamList(VisitorID).GetCityName())
                If modGlobal.fileExists(League.GetLogoPath & SummerTeamList(VisitorID).GetLogoPath) = True Then
                    SetLogos(League.GetLogoPath & SummerTeamList(VisitorID).GetLogoPath, .imgAwayLogo0, .imgAwayLogo1, .imgAwayLogo2)
                Else
                    SetLogos(Nothing, .imgAwayLogo0, .imgAwayLogo1, .imgAwayLogo2)
                End If

                .labAwayMascot.Text = SummerTeamList(VisitorID).GetTeamName
            End If
            '---get the final score of the away team
            .labAwayScore.Text = CStr(m_GameStatus.ScoreAway)

            '---get the home logo and team name here
            If GameType <> 6 Then
                .labHomeTeam0.Text = UCase(TeamList(HomeID).GetCityName())
                .labHomeTeam1.Text = UCase(TeamList(HomeID).GetCityName())
                If modGlobal.fileExists(League.GetLogoPath & TeamList(HomeID).GetLogoPath) = True Then
                    SetLogos(League.GetLogoPath & TeamList(HomeID).GetLogoPath, .imgHomeLogo0, .imgHomeLogo1, .imgHomeLogo2)

                Else
                    SetLogos(Nothing, .imgHomeLogo0, .imgHomeLogo1, .imgHomeLogo2)
                End If
                .labHomeMascot.Text = TeamList(HomeID).GetTeamName
            Else
                .labHomeTeam0.Text = UCase(SummerTeamList(HomeID).GetCityName())
                .labHomeTeam1.Text = UCase(SummerTeamList(HomeID).GetCityName())
                If modGlobal.fileExists(League.GetLogoPath & SummerTeamList(HomeID).GetLogoPath) = True Then
                    SetLogos(League.GetLogoPath & SummerTeamList(HomeID).GetLogoPath, .imgHomeLogo0, .imgHomeLogo1, .imgHomeLogo2)
                Else
                    SetLogos(Nothing, .imgHomeLogo0, .imgHomeLogo1, .imgHomeLogo2)
                End If

                .labHomeMascot.Text = SummerTeamList(HomeID).GetTeamName
            End If
            '---get the final score of the home team
            .labHomeScore.Text = CStr(m_GameStatus.ScoreHome)

            UpdateToSubPage()

            ' Labels 0 to 18 belong to the away side (m_Teams(1), AwayTimeOuts). Labels 19 to 37
            ' belong to the home side (m_Teams(0), HomeTimeOuts).
            .labTeamStat0.Text = CStr(m_AwayPoints)
            .labTeamStat1.Text = CStr(m_AwayFouls)

            .labTeamStat2.Text = CStr(m_GameStatus.AwayTimeOuts)

            .labTeamStat3.Text = CStr(m_AwayORebs)
            ' Total rebounds is offensive plus defensive, so 4 offensive and 30 defensive rebounds
            ' show as 34.
            .labTeamStat4.Text = CStr(m_AwayORebs + m_AwayDRebs)

            .labTeamStat5.Text = CStr(m_AwayBlocks)
            .labTeamStat6.Text = CStr(m_AwaySteals)
            .labTeamStat7.Text = CStr(m_AwayAssists)
            .labTeamStat8.Text = CStr(m_AwayTurnovers)
            .labTeamStat9.Text = CStr(m_AwayFGM) & "-" & CStr(m_AwayFGA)
            ' Format gives a three-place fraction with no leading zero. For example, 30 made of 70
            ' attempted shows ".429".
            .labTeamStat10.Text = Format(m_AwayFGM / m_AwayFGA, ".000")
            .labTeamStat11.Text = CStr(m_AwayFGM3) & "-" & CStr(m_AwayFGA3)

            ' Teams can end with no three-point or free-throw attempts, so the ratio is replaced
            ' by ".000" when attempts are zero.
            If m_AwayFGA3 > 0 Then
                .labTeamStat12.Text = Format(m_AwayFGM3 / m_AwayFGA3, ".000")
            Else
                .labTeamStat12.Text = ".000"
            End If
            .labTeamStat13.Text = CStr(m_AwayFTM) & "-" & CStr(m_AwayFTA)
            If m_AwayFTA > 0 Then
                .labTeamStat14.Text = Format(m_AwayFTM / m_AwayFTA, ".000")
            Else
                .labTeamStat14.Text = ".000"
            End If
            .labTeamStat15.Text = CStr(m_Teams(1).PointsInPaint)
            .labTeamStat16.Text = CStr(m_Teams(1).SecondChancePoints)
            .labTeamStat17.Text = CStr(m_Teams(1).FastBreakPoints)
            .labTeamStat18.Text = CStr(m_Teams(1).BiggestLead)

            .labTeamStat19.Text = CStr(m_HomePoints)
            .labTeamStat20.Text = CStr(m_HomeFouls)

            .labTeamStat21.Text = CStr(m_GameStatus.HomeTimeOuts)

            .labTeamStat22.Text = CStr(m_HomeORebs)
            .labTeamStat23.Text = CStr(m_HomeORebs + m_HomeDRebs)
            .labTeamStat24.Text = CStr(m_HomeBlocks)
            .labTeamStat25.Text = CStr(m_HomeSteals)
            .labTeamStat26.Text = CStr(m_HomeAssists)
            .labTeamStat27.Text = CStr(m_HomeTurnovers)
            .labTeamStat28.Text = CStr(m_HomeFGM) & "-" & CStr(m_HomeFGA)
            .labTeamStat29.Text = Format(m_HomeFGM / m_HomeFGA, ".000")
            .labTeamStat30.Text = CStr(m_HomeFGM3) & "-" & CStr(m_HomeFGA3)

            If m_HomeFGA3 > 0 Then
                .labTeamStat31.Text = Format(m_HomeFGM3 / m_HomeFGA3, ".000")
            Else
                .labTeamStat31.Text = ".000"
            End If

            .labTeamStat32.Text = CStr(m_HomeFTM) & "-" & CStr(m_HomeFTA)

            If m_HomeFTA > 0 Then
                .labTeamStat33.Text = Format(m_HomeFTM / m_HomeFTA, ".000")
            Else
                .labTeamStat33.Text = ".000"
            End If
            .labTeamStat34.Text = CStr(m_Teams(0).PointsInPaint)
            .labTeamStat35.Text = CStr(m_Teams(0).SecondChancePoints)
            .labTeamStat36.Text = CStr(m_Teams(0).FastBreakPoints)
            .labTeamStat37.Text = CStr(m_Teams(0).BiggestLead)


            ' Each grid goes through its binding source, so the column settings below apply to the
            ' columns generated from the box table.
            .HomeSource.DataSource = m_HomeBoxTable
            .HomeStatsGrid.DataSource = .HomeSource

            .AwaySource.DataSource = m_AwayBoxTable
            .AwayStatsGrid.DataSource = .AwaySource

            Dim J As Short
            ' Column 2 gets the wide slot and is left-aligned below. Columns 6, 8 and 10 get 59,
            ' and the rest get 35. Column 18 is sized here but hidden by the next loop.
            For J = 0 To 18
                If J = 2 Then
                    .HomeStatsGrid.Columns(J).Width = 127
                ElseIf J = 6 Or J = 8 Or J = 10 Then
                    .HomeStatsGrid.Columns(J).Width = 59
                Else
                    .HomeStatsGrid.Columns(J).Width = 35
                End If

            Next
            ' Columns 1 and 18 to 24 stay in the table but are hidden from view.
            .HomeStatsGrid.Columns(1).Visible = False
            For J = 18 To 24
                .HomeStatsGrid.Columns(J).Visible = False
            Next
            .HomeStatsGrid.Columns(2).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .HomeStatsGrid.Columns(2).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            ' Sorting is turned off on every column so that the rows keep the order of the box
            ' table.
            For J = 0 To .HomeStatsGrid.Columns.Count - 1
                .HomeStatsGrid.Columns(J).SortMode = DataGridViewColumnSortMode.NotSortable
            Next
            For J = 0 To 18
                If J = 2 Then
                    .AwayStatsGrid.Columns(J).Width = 127
                ElseIf J = 6 Or J = 8 Or J = 10 Then
                    .AwayStatsGrid.Columns(J).Width = 59
                Else
                    .AwayStatsGrid.Columns(J).Width = 35
                End If
            Next
            .AwayStatsGrid.Columns(1).Visible = False
            For J = 18 To 24
                .AwayStatsGrid.Columns(J).Visible = False
            Next
            .AwayStatsGrid.Columns(2).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .AwayStatsGrid.Columns(2).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            For J = 0 To .AwayStatsGrid.Columns.Count - 1
                .AwayStatsGrid.Columns(J).SortMode = DataGridViewColumnSortMode.NotSortable
            Next

            '---determine the POTG
            '---take whoever has the best game score
            For I = 0 To 1
                ' MaxGMSC restarts at 0 for each side, so a player needs a positive score to be
                ' picked.
                MaxGMSC = 0

                ' Only roster slots 1 to 12 are scored. Slot 0 is never picked.
                For J = 1 To 12
                    'get the total game score
                    'weight points, steals and blocks heavier
                    GMSC = m_RosterStats(I, J).Points * 2 + m_RosterStats(I, J).ORebs + _
                       m_RosterStats(I, J).DRebs + m_RosterStats(I, J).Assists + m_RosterStats(I, J).Steals * 2 + m_RosterStats(I, J).Blocks * 2

                    ' The comparison is strict, so on a tied score the earlier slot (lower J)
                    ' stays as the pick.
                    If GMSC > MaxGMSC Then
                        BestPlayer = J
                        MaxGMSC = GMSC
                    End If
                Next J
                ' POTPlayer(0) holds the home pick and POTPlayer(1) holds the away pick.
                ' POTPlayer(2) then records which side won.
                POTPlayer(I) = BestPlayer

            Next I

            'determine POTG
            If m_GameStatus.ScoreHome > m_GameStatus.ScoreAway Then
                POTPlayer(2) = 0
            Else
                POTPlayer(2) = 1
            End If


            '---you can change how to determine who is player of the game here by using the box score
            If m_GameStatus.IsEndOfGame = False Then
                ' Photos and logos here are loaded with Image.FromFile straight into the boxes,
                ' unlike the SetLogos path above.
                If modGlobal.fileExists(League.GetLogoPath() & m_Teams(0).LogoPath) Then .imgPOTHlogo0.Image = System.Drawing.Image.FromFile(League.GetLogoPath() & m_Teams(0).LogoPath) Else .imgPOTHlogo0.Image = Nothing
                If modGlobal.fileExists(League.GetPhotoPath() & m_Roster(0, POTPlayer(0)).Photo) Then .imgPlayer0.Image = System.Drawing.Image.FromFile(League.GetPhotoPath() & m_Roster(0, POTPlayer(0)).Photo) Else .imgPlayer0.Image = Nothing
                .labPlayer0.Text = UCase(m_Roster(0, POTPlayer(0)).PlayerName)
                .labPoints0.Text = CStr(m_RosterStats(0, POTPlayer(0)).Points)
                .labRebs0.Text = CStr(m_RosterStats(0, POTPlayer(0)).ORebs + m_RosterStats(0, POTPlayer(0)).DRebs)
                .labBlocks0.Text = CStr(m_RosterStats(0, POTPlayer(0)).Blocks)
                .labSteals0.Text = CStr(m_RosterStats(0, POTPlayer(0)).Steals)
                .labAssists0.Text = CStr(m_RosterStats(0, POTPlayer(0)).Assists)

                If modGlobal.fileExists(League.GetLogoPath() & m_Teams(1).LogoPath) Then .imgPOTHlogo1.Image = System.Drawing.Image.FromFile(League.GetLogoPath() & m_Teams(1).LogoPath) Else .imgPOTHlogo1.Image = Nothing
                If modGlobal.fileExists(League.GetPhotoPath() & m_Roster(1, POTPlayer(1)).Photo) Then .imgPlayer1.Image = System.Drawing.Image.FromFile(League.GetPhotoPath() & m_Roster(1, POTPlayer(1)).Photo) Else .imgPlayer1.Image = Nothing
                .labPlayer1.Text = UCase(m_Roster(1, POTPlayer(1)).PlayerName)
                .labPoints1.Text = CStr(m_RosterStats(1, POTPlayer(1)).Points)
                .labRebs1.Text = CStr(m_RosterStats(1, POTPlayer(1)).ORebs + m_RosterStats(1, POTPlayer(1)).DRebs)
                .labBlocks1.Text = CStr(m_RosterStats(1, POTPlayer(1)).Blocks)
                .labSteals1.Text = CStr(m_RosterStats(1, POTPlayer(1)).Steals)
                .labAssists1.Text = CStr(m_RosterStats(1, POTPlayer(1)).Assists)
            Else
                ' POTWinner is 0 or 1 and indexes both the side and that side's pick in POTPlayer.
                Dim POTWinner As Short = POTPlayer(2)
                If modGlobal.fileExists(League.GetLogoPath() & m_Teams(POTWinner).LogoPath) Then .imgPOTGlogo.Image = System.Drawing.Image.FromFile(League.GetLogoPath() & m_Teams(POTWinner).LogoPath) Else .imgPOTGlogo.Image = Nothing
                If modGlobal.fileExists(League.GetPhotoPath() & m_Roster(POTWinner, POTPlayer(POTWinner)).Photo) Then .imgPlayer2.Image = System.Drawing.Image.FromFile(League.GetPhotoPath() & m_Roster(POTWinner, POTPlayer(POTWinner)).Photo) Else .imgPlayer2.Image = Nothing
                .labPlayer2.Text = UCase(m_Roster(POTWinner, POTPlayer(POTWinner)).PlayerName)
                .labPoints2.Text = CStr(m_RosterStats(POTWinner, POTPlayer(POTWinner)).Points)
                .labRebs2.Text = CStr(m_RosterStats(POTWinner, POTPlayer(POTWinner)).ORebs + _
                                    m_RosterStats(POTWinner, POTPlayer(POTWinner)).DRebs)
                .labBlocks2.Text = CStr(m_RosterStats(POTWinner, POTPlayer(POTWinner)).Blocks)
                .labSteals2.Text = CStr(m_RosterStats(POTWinner, POTPlayer(POTWinner)).Steals)
                .labAssists2.Text = CStr(m_RosterStats(POTWinner, POTPlayer(POTWinner)).Assists)


                .labAway.Text = m_Teams(1).TeamAbbrev
                ' VisitorScore holds running totals at indexes 4, 8, 12 and 16, so each quarter is
                ' a difference. For example, totals of 25, 50, 71 and 98 give quarters of 25, 25,
                ' 21 and 27.
                .labA1.Text = CStr(m_GameStatus.VisitorScore(4))
                .labA2.Text = CStr(m_GameStatus.VisitorScore(8) - m_GameStatus.VisitorScore(4))
                .labA3.Text = CStr(m_GameStatus.VisitorScore(12) - m_GameStatus.VisitorScore(8))
                .labA4.Text = CStr(m_GameStatus.VisitorScore(16) - m_GameStatus.VisitorScore(12))
                ' If Quarter is still 4, no overtime was played. Otherwise the highest index from
                ' 17 to 20 with a positive total wins, and the overtime column shows that total
                ' minus the regulation total at index 16.
                If m_GameStatus.Quarter = 4 Then
                    .labAOT.Text = "-"
                Else
                    For I = 17 To 20
                        If m_GameStatus.VisitorScore(I) > 0 Then
                            ' For example, 98 after regulation and 109 at index 17, with 18 to 20
                            ' at zero, shows 11.
                            .labAOT.Text = CStr(m_GameStatus.VisitorScore(I) - m_GameStatus.VisitorScore(16))
                        End If
                    Next I
                End If
                .labAF.Text = CStr(m_GameStatus.ScoreAway)

                .labHome.Text = m_Teams(0).TeamAbbrev
                ' The home quarter line is built the same way, from the HomeScore running totals.
                .labH1.Text = CStr(m_GameStatus.HomeScore(4))
                .labH2.Text = CStr(m_GameStatus.HomeScore(8) - m_GameStatus.HomeScore(4))
                .labH3.Text = CStr(m_GameStatus.HomeScore(12) - m_GameStatus.HomeScore(8))
                .labH4.Text = CStr(m_GameStatus.HomeScore(16) - m_GameStatus.HomeScore(12))
                If m_GameStatus.Quarter = 4 Then
                    .labHOT.Text = "-"
                Else
                    For I = 17 To 20
                        If m_GameStatus.HomeScore(I) > 0 Then
                            .labHOT.Text = CStr(m_GameStatus.HomeScore(I) - m_GameStatus.HomeScore(16))
                        End If
                    Next I
                End If
                .labHF.Text = CStr(m_GameStatus.ScoreHome)

                .labLC.Text = CStr(m_GameStatus.LeadChanges)
                .labTie.Text = CStr(m_GameStatus.Ties)
            End If
        End With
        ' When the game was paused for halftime, clearing the pause box on the game screen lets
        ' play resume after the summary is shown.
        If m_bPausedForHalftime Then
            frmGameScreen.chkPause.CheckState = CheckState.Unchecked
        End If
    End Sub

    ''' <summary>
    ''' The file is read once and copied into a new Bitmap, so the file handle is released when the
    ''' Using block ends. That one copy is then shared by every box passed in. Passing Nothing sets
    ''' every box to no image.
    ''' </summary>
    Private Shared Sub SetLogos(ByVal path As String, ByVal ParamArray boxes() As PictureBox)
        Dim logo As System.Drawing.Image = Nothing
        If path IsNot Nothing Then
            Using img As System.Drawing.Image = System.Drawing.Image.FromFile(path)
                logo = New System.Drawing.Bitmap(img)
            End Using
        End If
        For Each box As PictureBox In boxes
            Dim old As System.Drawing.Image = box.Image
            box.Image = logo
            ' An old image is disposed only when it differs from the new one, so the shared logo
            ' is not disposed while it is still shown.
            If old IsNot Nothing AndAlso old IsNot logo Then old.Dispose()
        Next
    End Sub

    ''' <summary>
    ''' Each of the five image pairs is placed 8 pixels right of and 68 pixels below its matching
    ''' control in gvf or B7AAA. Home images follow gvf and away images follow B7AAA.
    ''' </summary>
    Private Sub setupsubs()
        Dim Index As Short

        'Visitors Subs
        For Index = 1 To 5
            m_imgHomeEN(Index).Left = gvf(Index).Left + 8
            m_imgHomeEN(Index).Top = gvf(Index).Top + 68

            m_imgAwayEN(Index).Left = B7AAA(Index).Left + 8
            m_imgAwayEN(Index).Top = B7AAA(Index).Top + 68
        Next Index


    End Sub

    ''' <summary>
    ''' The passer is m_OnCourt at the current Possession side and the PotentialAssistBy slot, so
    ''' both must be valid indexes on entry. PassType is only read here, even though it is passed
    ''' ByRef.
    ''' </summary>
    Private Sub CheckIfPass(ByRef PassType As Short)
        Dim RateOnChance As Short
        Dim RandomSpeed As Short

        ' PassType 1 uses a table from 5 to 40 percent, and any other value uses a table from 10
        ' to 32 percent. Better passing gives a lower chance in both. A rating of exactly 90 falls
        ' in the top band.
        If PassType = 1 Then
            If m_OnCourt(m_GameStatus.Possession, m_GameStatus.PotentialAssistBy).Rating_Passing >= 90 Then
                RateOnChance = 5
            ElseIf m_OnCourt(m_GameStatus.Possession, m_GameStatus.PotentialAssistBy).Rating_Passing >= 80 Then
                RateOnChance = 15
            ElseIf m_OnCourt(m_GameStatus.Possession, m_GameStatus.PotentialAssistBy).Rating_Passing >= 70 Then
                RateOnChance = 20
            ElseIf m_OnCourt(m_GameStatus.Possession, m_GameStatus.PotentialAssistBy).Rating_Passing >= 60 Then
                RateOnChance = 25
            ElseIf m_OnCourt(m_GameStatus.Possession, m_GameStatus.PotentialAssistBy).Rating_Passing >= 50 Then
                RateOnChance = 30
            ElseIf m_OnCourt(m_GameStatus.Possession, m_GameStatus.PotentialAssistBy).Rating_Passing >= 40 Then
                RateOnChance = 35
            Else
                RateOnChance = 40
            End If
        Else
            If m_OnCourt(m_GameStatus.Possession, m_GameStatus.PotentialAssistBy).Rating_Passing >= 90 Then
                RateOnChance = 10
            ElseIf m_OnCourt(m_GameStatus.Possession, m_GameStatus.PotentialAssistBy).Rating_Passing >= 80 Then
                RateOnChance = 16
            ElseIf m_OnCourt(m_GameStatus.Possession, m_GameStatus.PotentialAssistBy).Rating_Passing >= 70 Then
                RateOnChance = 20
            ElseIf m_OnCourt(m_GameStatus.Possession, m_GameStatus.PotentialAssistBy).Rating_Passing >= 60 Then
                RateOnChance = 24
            ElseIf m_OnCourt(m_GameStatus.Possession, m_GameStatus.PotentialAssistBy).Rating_Passing >= 50 Then
                RateOnChance = 27
            ElseIf m_OnCourt(m_GameStatus.Possession, m_GameStatus.PotentialAssistBy).Rating_Passing >= 40 Then
                RateOnChance = 30
            Else
                RateOnChance = 32
            End If

        End If
        ' Rnd returns a value in [0, 1), so RandomSpeed runs from 1 to 100, and a roll at or under
        ' RateOnChance happens in RateOnChance percent of cases. For example, a passer rated 75
        ' with PassType 1 gets 20, so rolls 1 to 20 clear the assist.
        RandomSpeed = Int(Rnd() * 100) + 1
        If RandomSpeed <= RateOnChance Then
            ' Setting the slot to 0 leaves no passer to credit, so any later assist credit that
            ' reads PotentialAssistBy for this play sees none.
            m_GameStatus.PotentialAssistBy = 0
        End If

    End Sub
End Class
