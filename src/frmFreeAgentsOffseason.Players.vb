' Lists offseason free agents in a grid, shows the selected free agent's offer details, and
' recalculates each team's cap room as offers change. UpdateCap refills FAPlayerID so that slot x
' holds the PlayerID of FAList item x. ShowPlayers reads players and stats through that array, so
' UpdateCap must run after FAList changes and before the grid is rebuilt. ShowPlayers rebuilds the
' PlayerGrid table from the position, target and column checkboxes, then sorts again by SortByCol.
' ShowPlayer and the contract text boxes both end by setting offer limits, and most behaviour
' branches on TempTeamLoaded: up to 32, 33 to 48, and above 48.
Partial Public Class frmFreeAgentsOffseason
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only ShowPlayer's branch for teams 33 to 48 assigns CurrentSal and CurrentOption here,
    ''' setting them to 0 and 1 when it fixes the offer range.
    ''' </summary>
    Dim CurrentSal As Double
    Dim CurrentOption As Short
    ''' <summary>
    ''' One-based map from a position in FAList to that free agent's PlayerID, filled by UpdateCap;
    ''' slot 0 is never written, and ShowPlayers uses it to look up CurrentStatsList and PlayerList.
    ''' </summary>
    Private FAPlayerID(3000) As Short
    ''' <summary>
    ''' Column passed to InitialSort so a reload keeps the user's sort.
    ''' </summary>
    Dim SortByCol As Integer
    ''' <summary>
    ''' Rows are added with a fixed value order (display columns first, then raw values), so a new
    ''' column must be added at the same position in both Rows.Add calls.
    ''' </summary>
    Dim PlayerGrid As New System.Data.DataTable

    ''' <summary>
    ''' Builds one row per free agent in one of two modes, all free agents or only the loaded team's
    ''' targets, then sets column visibility and sorts again; posQty ends as the number of rows
    ''' added.
    ''' </summary>
    Sub ShowPlayers()
        ' Populates the grid with the list of free agents.
        Dim posQty As Short, x As Short, i As Short, cc As Short
        Dim a1 As String, p As String
        Dim stats(12) As Double
        Dim playerstats(12) As String
        Dim ExpP As Short
        Dim CurrentPlayer As clsPlayer
        Dim CurrentPlayerStats As clsStat
        Dim pot1 As Short, str1 As String, rat As Short
        Dim KnownAbout As Boolean
        ' Clearing first makes each call a full rebuild, so a player who drops out of the filters
        ' disappears instead of staying from the last call.
        PlayerGrid.Clear()

        If Not chkShowTargets.Checked Then
            posQty = 0
            ' Pre-pass: if no free agent's position box is checked, nothing is added and column
            ' visibility and sorting are left as they were.
            For x = 1 To FAList.Count
                If chkPosition(PlayerList.Item(FAList.Item(x).PlayerID).Position).Checked Then
                    posQty = posQty + 1
                End If
            Next
            If posQty > 0 Then
                ' Reset so the second pass counts rows actually added, which the scroll step at
                ' the end relies on.
                posQty = 0
                For x = 1 To FAList.Count
                    ' The row pass does not test position itself; HasFAAvailable alone decides
                    ' which players are listed.
                    KnownAbout = HasFAAvailable(x)
                    If KnownAbout Then
                        posQty = posQty + 1
                        CurrentPlayerStats = CurrentStatsList.Item(FAPlayerID(x))
                        ' playerstats holds the display text and stats holds the raw numbers; both
                        ' go into the same row.
                        playerstats(1) = CurrentPlayerStats.G
                        playerstats(2) = CurrentPlayerStats.GS
                        stats(1) = CurrentPlayerStats.G
                        stats(2) = CurrentPlayerStats.GS
                        'If stats are from last year, and player's experience is zero, zero out the stats
                        If CurrentPlayerStats.PPG > 0 And PlayerList.Item(CurrentPlayerStats.PlayerID).GetExperience(1) = 0 Then
                            ' A player with a positive scoring average but no experience in season
                            ' 1 gets zeroed display and raw averages, so the row shows no stats
                            ' for him.
                            playerstats(3) = "0.0"
                            playerstats(4) = "0.0"
                            playerstats(5) = "0.0"
                            playerstats(6) = "0.0"
                            playerstats(7) = "0.0"
                            playerstats(8) = "0.0"
                            playerstats(9) = "0.0"
                            playerstats(10) = ".000"
                            playerstats(11) = ".000"
                            playerstats(12) = ".000"
                            For i = 3 To 12
                                stats(i) = 0
                            Next
                        Else
                            playerstats(3) = Format(CurrentPlayerStats.MPG, "0.0")
                            playerstats(4) = Format(CurrentPlayerStats.PPG, "0.0")
                            playerstats(5) = Format(CurrentPlayerStats.APG, "0.0")
                            playerstats(6) = Format(CurrentPlayerStats.RPG, "0.0")
                            playerstats(7) = Format(CurrentPlayerStats.BPG, "0.0")
                            playerstats(8) = Format(CurrentPlayerStats.SPG, "0.0")
                            playerstats(9) = Format(CurrentPlayerStats.TOPG, "0.0")
                            playerstats(10) = Format(CurrentPlayerStats.FGPct, ".000")
                            playerstats(11) = Format(CurrentPlayerStats.FG3PPct, ".000")
                            playerstats(12) = Format(CurrentPlayerStats.FTPct, ".000")
                            stats(3) = CurrentPlayerStats.MPG
                            stats(4) = CurrentPlayerStats.PPG
                            stats(5) = CurrentPlayerStats.APG
                            stats(6) = CurrentPlayerStats.RPG
                            stats(7) = CurrentPlayerStats.BPG
                            stats(8) = CurrentPlayerStats.SPG
                            stats(9) = CurrentPlayerStats.TOPG
                            stats(10) = CurrentPlayerStats.FGPct
                            stats(11) = CurrentPlayerStats.FG3PPct
                            stats(12) = CurrentPlayerStats.FTPct
                        End If
                        CurrentPlayerStats = Nothing
                        CurrentPlayer = PlayerList.Item(FAPlayerID(x))

                        ' The experience column reads season slot 1 for teams up to 48 and slot 2
                        ' for higher-numbered teams.
                        If TempTeamLoaded <= 48 Then
                            ExpP = CurrentPlayer.GetExperience(1)
                        Else
                            ExpP = CurrentPlayer.GetExperience(2)
                        End If
                        ' Only team IDs 1 to 499 are looked up; 0, negatives and 500 or more show
                        ' "N/A".
                        If CurrentPlayer.LastTeamID > 0 And CurrentPlayer.LastTeamID < 500 Then
                            str1 = TeamList.Item(CurrentPlayer.LastTeamID).GetTeamAbbrev()
                        Else
                            str1 = "N/A"
                        End If
                        a1 = CurrentPlayer.GetFirstName() & " " & CurrentPlayer.GetLastName()
                        ' A trailing asterisk marks restricted free agents in the name column.
                        If CurrentPlayer.IsRFA Then a1 = a1 & "*"
                        rat = GetRating(CurrentPlayer.PlayerID)
                        pot1 = GetRatingPot(CurrentPlayer.PlayerID)
                        ' Both ratings are halved to one decimal; for example rat 13 and pot1 16
                        ' give "6.5/8.0".
                        p = Format(rat / 2, "0.0") & "/" & Format(pot1 / 2, "0.0")

                        ' Order: six profile values, fourteen ratings taken at index 3, twelve
                        ' stat strings, last team, then ID, raw position, raw height, credits and
                        ' last name, ten raw stats, the rating text and the raw rating.
                        PlayerGrid.Rows.Add(ConvertPosition(CurrentPlayer.Position), a1, CurrentPlayer.GetDisplayHeight, CurrentPlayer.Weight, CurrentPlayer.Age, ExpP, CurrentPlayer.GetFGI(3), _
                                                    CurrentPlayer.GetFGJ(3), CurrentPlayer.GetFT(3), CurrentPlayer.GetScoring(3), CurrentPlayer.GetPassing(3), _
                                                    CurrentPlayer.GetHandling(3), CurrentPlayer.GetOReb(3), CurrentPlayer.GetDReb(3), CurrentPlayer.GetDefender(3), _
                                                    CurrentPlayer.GetBlock(3), CurrentPlayer.GetSteal(3), CurrentPlayer.GetDrawFoul(3), CurrentPlayer.GetDiscipline(3), _
                                                    CurrentPlayer.GetBballIQ(3), playerstats(1), playerstats(2), playerstats(3), playerstats(4), playerstats(5), playerstats(6), playerstats(7), _
                                                    playerstats(8), playerstats(9), playerstats(10), playerstats(11), playerstats(12), str1, CurrentPlayer.PlayerID, _
                                                    CurrentPlayer.Position, CurrentPlayer.Height, CurrentPlayer.Credits, CurrentPlayer.GetLastName, stats(3), stats(4), _
                                                    stats(5), stats(6), stats(7), stats(8), stats(9), stats(10), stats(11), stats(12), p, rat)
                        CurrentPlayer = Nothing
                    End If
                Next

                'now show the visible columns depending on user's selection
                For x = 3 To 32
                    ' Checkbox x controls grid column x - 1, so boxes 3 to 32 map to columns 2 to
                    ' 31; columns 0 and 1 are never hidden here.
                    If chkItem(x).Checked Then
                        PlayersGrid.Columns(x - 1).Visible = True
                    Else
                        PlayersGrid.Columns(x - 1).Visible = False
                    End If
                Next

                ' Sorting again with the saved column keeps the user's order after the rebuild.
                InitialSort(SortByCol)
            End If
        Else        'checking for targets only
            'getting targets
            posQty = 0
            ' Target mode scans 50 target slots of League.TeamLoaded; a slot value of 0 means
            ' empty.
            For x = 1 To 50
                If TeamList.Item(League.TeamLoaded).GetTargets(x) > 0 Then
                    For cc = 1 To FAList.Count
                        If FAList.Item(cc).PlayerID = TeamList.Item(League.TeamLoaded).GetTargets(x) Then
                            posQty = posQty + 1
                        End If
                    Next
                End If
            Next
            ' The counting pass ignores RFADaysLeft, so it can be positive while the row pass
            ' below adds nothing.
            If posQty > 0 Then
                posQty = 0
                For x = 1 To 50
                    If TeamList.Item(League.TeamLoaded).GetTargets(x) > 0 Then
                        For cc = 1 To FAList.Count
                            ' Only targets with no restricted-free-agent days left are listed; a
                            ' PlayerID stored in two target slots produces two rows.
                            If FAList.Item(cc).PlayerID = TeamList.Item(League.TeamLoaded).GetTargets(x) And FAList.Item(cc).RFADaysLeft = 0 Then
                                posQty = posQty + 1
                                ' Here the FAList position is cc, not x, so FAPlayerID must be
                                ' indexed by cc.
                                CurrentPlayerStats = CurrentStatsList.Item(FAPlayerID(cc))
                                playerstats(1) = CurrentPlayerStats.G
                                playerstats(2) = CurrentPlayerStats.GS
                                stats(1) = CurrentPlayerStats.G
                                stats(2) = CurrentPlayerStats.GS
                                'If stats are from last year, and player's experience is zero, zero out the stats
                                If CurrentPlayerStats.PPG > 0 And PlayerList.Item(CurrentPlayerStats.PlayerID).GetExperience(1) = 0 Then
                                    playerstats(3) = "0.0"
                                    playerstats(4) = "0.0"
                                    playerstats(5) = "0.0"
                                    playerstats(6) = "0.0"
                                    playerstats(7) = "0.0"
                                    playerstats(8) = "0.0"
                                    playerstats(9) = "0.0"
                                    playerstats(10) = ".000"
                                    playerstats(11) = ".000"
                                    playerstats(12) = ".000"
                                    For i = 3 To 12
                                        stats(i) = 0
                                    Next
                                Else
                                    playerstats(3) = Format(CurrentPlayerStats.MPG, "0.0")
                                    playerstats(4) = Format(CurrentPlayerStats.PPG, "0.0")
                                    playerstats(5) = Format(CurrentPlayerStats.APG, "0.0")
                                    playerstats(6) = Format(CurrentPlayerStats.RPG, "0.0")
                                    playerstats(7) = Format(CurrentPlayerStats.BPG, "0.0")
                                    playerstats(8) = Format(CurrentPlayerStats.SPG, "0.0")
                                    playerstats(9) = Format(CurrentPlayerStats.TOPG, "0.0")
                                    playerstats(10) = Format(CurrentPlayerStats.FGPct, ".000")
                                    playerstats(11) = Format(CurrentPlayerStats.FG3PPct, ".000")
                                    playerstats(12) = Format(CurrentPlayerStats.FTPct, ".000")
                                    stats(3) = CurrentPlayerStats.MPG
                                    stats(4) = CurrentPlayerStats.PPG
                                    stats(5) = CurrentPlayerStats.APG
                                    stats(6) = CurrentPlayerStats.RPG
                                    stats(7) = CurrentPlayerStats.BPG
                                    stats(8) = CurrentPlayerStats.SPG
                                    stats(9) = CurrentPlayerStats.TOPG
                                    stats(10) = CurrentPlayerStats.FGPct
                                    stats(11) = CurrentPlayerStats.FG3PPct
                                    stats(12) = CurrentPlayerStats.FTPct
                                End If
                                CurrentPlayerStats = Nothing
                                CurrentPlayer = PlayerList.Item(FAPlayerID(cc))
                                If TempTeamLoaded <= 48 Then
                                    ExpP = CurrentPlayer.GetExperience(1)
                                Else
                                    ExpP = CurrentPlayer.GetExperience(2)
                                End If
                                If CurrentPlayer.LastTeamID > 0 And CurrentPlayer.LastTeamID < 500 Then
                                    str1 = TeamList.Item(CurrentPlayer.LastTeamID).GetTeamAbbrev()
                                Else
                                    str1 = "N/A"
                                End If
                                a1 = CurrentPlayer.GetFirstName() & " " & CurrentPlayer.GetLastName()
                                If CurrentPlayer.IsRFA Then a1 = a1 & "*"

                                rat = GetRating(CurrentPlayer.PlayerID)
                                pot1 = GetRatingPot(CurrentPlayer.PlayerID)
                                p = Format(rat / 2, "0.0") & "/" & Format(pot1 / 2, "0.0")

                                PlayerGrid.Rows.Add(ConvertPosition(CurrentPlayer.Position), a1, CurrentPlayer.GetDisplayHeight, CurrentPlayer.Weight, CurrentPlayer.Age, ExpP, _
                                                    CurrentPlayer.GetFGI(3), CurrentPlayer.GetFGJ(3), CurrentPlayer.GetFT(3), CurrentPlayer.GetScoring(3), _
                                                    CurrentPlayer.GetPassing(3), CurrentPlayer.GetHandling(3), CurrentPlayer.GetOReb(3), CurrentPlayer.GetDReb(3), _
                                                    CurrentPlayer.GetDefender(3), CurrentPlayer.GetBlock(3), CurrentPlayer.GetSteal(3), CurrentPlayer.GetDrawFoul(3), _
                                                    CurrentPlayer.GetDiscipline(3), CurrentPlayer.GetBballIQ(3), playerstats(1), playerstats(2), playerstats(3), playerstats(4), playerstats(5), playerstats(6), playerstats(7), _
                                                    playerstats(8), playerstats(9), playerstats(10), playerstats(11), playerstats(12), str1, CurrentPlayer.PlayerID, _
                                                    CurrentPlayer.Position, CurrentPlayer.Height, CurrentPlayer.Credits, CurrentPlayer.GetLastName, stats(3), stats(4), _
                                                    stats(5), stats(6), stats(7), stats(8), stats(9), stats(10), stats(11), stats(12), p, rat)
                                CurrentPlayer = Nothing
                            End If
                        Next
                    End If
                Next

                'now show the visible columns depending on user's selection
                For x = 3 To 32
                    If chkItem(x).Checked Then
                        PlayersGrid.Columns(x - 1).Visible = True
                    Else
                        PlayersGrid.Columns(x - 1).Visible = False
                    End If
                Next

                InitialSort(SortByCol)
            End If
        End If
        ' posQty comes from the last pass that ran, so the grid scrolls to its first row only when
        ' at least one row was added.
        If posQty > 0 Then PlayersGrid.FirstDisplayedScrollingRowIndex = 0
    End Sub

    ''' <summary>
    ''' Rebuilds the pending-offers text for TempTeamLoaded, listing each free agent who has a
    ''' first-year offer from that team.
    ''' </summary>
    Private Sub UpdateNetCap()
        Dim m As Short
        'list the team's pending offers
        txtTeamOffers.Text = " "
        For m = 1 To FAList.Count
            If FAList.Item(m).GetSalaryOffer(TempTeamLoaded, 1) > 0 Then
                ' Each entry adds two line breaks, the name, a line break and then years and
                ' total; for example 3 years totalling 4500000 gives "  3yrs. / $4,500,000".
                txtTeamOffers.Text = txtTeamOffers.Text + vbCrLf + vbCrLf + _
                        PlayerList.Item(FAList.Item(m).PlayerID).GetFirstName() + " " + _
                        PlayerList.Item(FAList.Item(m).PlayerID).GetLastName() + vbCrLf + _
                        "  " & FAList.Item(m).GetSalaryYears(TempTeamLoaded) & "yrs. / $" & Format(FAList.Item(m).GetTotalSalary(TempTeamLoaded), "0,000")
            End If
        Next
    End Sub

    ''' <summary>
    ''' Refreshes FAPlayerID from FAList and, up to game date 46, recomputes CapTakenThisYear for
    ''' each team from its CapStatus minus its pending first-year offers.
    ''' </summary>
    Sub UpdateCap()
        'calculate how much money each team still has left under the cap
        Dim i As Short, j As Short, tm As Short

        ' Clearing stale IDs first means a shorter FAList leaves zeros, not old players, past its
        ' end, up to slot 2000.
        For i = 1 To 2000
            FAPlayerID(i) = 0
        Next
        For i = 1 To FAList.Count
            FAPlayerID(i) = FAList.Item(i).PlayerID
        Next

        ' With foreign leagues included the loops cover a fixed 120 teams; otherwise they stop at
        ' League.NumTeams.
        If League.IgnoreForeign Then
            j = League.NumTeams
        Else
            j = 120
        End If

        'preseason through roster cut
        If League.GameDate <= 46 Then
            For i = 1 To j
                ' Each team starts from its CapStatus before offers are taken off, so calling this
                ' again does not subtract the same offers twice.
                CapTakenThisYear(i) = TeamList.Item(i).CapStatus
            Next

            For i = 1 To FAList.Count
                For tm = 1 To j
                    If PlayerList.Item(FAList.Item(i).PlayerID).LastTeamID = tm Then
                        If FAList.Item(i).GetSalaryOffer(tm, 1) > 0 Then
                            ' For the player's last team only the rise over his current first-year
                            ' contract counts; for example a 6,000,000 offer against a 5,000,000
                            ' contract lowers the team's value by 1,000,000, and an offer at or
                            ' below the contract changes nothing.
                            If FAList.Item(i).GetSalaryOffer(tm, 1) > PlayerList.Item(FAList.Item(i).PlayerID).GetContractYear(1) Then
                                CapTakenThisYear(tm) = CapTakenThisYear(tm) - FAList.Item(i).GetSalaryOffer(tm, 1) + PlayerList.Item(FAList.Item(i).PlayerID).GetContractYear(1)
                            End If
                        End If
                    Else
                        ' Any other team's first-year offer is subtracted in full; with no offer
                        ' the value is 0 and nothing changes.
                        CapTakenThisYear(tm) = CapTakenThisYear(tm) - FAList.Item(i).GetSalaryOffer(tm, 1)
                    End If
                Next
            Next
        End If

    End Sub


    ''' <summary>
    ''' Fills the offer panel for the selected player (CurrentPlayer, a PlayerID) in one of three
    ''' layouts chosen by TempTeamLoaded, then enables or disables the make-offer button.
    ''' </summary>
    Private Sub ShowPlayer()
        Dim CPlayer As Short
        Dim x As Short, y As Short, ind As Short
        ' From the given list of players, add player offers
        'Added next few lines to avoid problem of selecting fa directly on player page & resulting crash
        For x = 1 To FAList.Count
            ' Finds the player's position in FAList; setting x to Count ends the loop after the
            ' first match, and with no match CPlayer stays 0.
            If FAList.Item(x).PlayerID = CurrentPlayer Then
                CPlayer = x
                x = FAList.Count
            End If
        Next

        'determining which cell is selected
        y = 0   'if y > 0 then found
        ' Teams 1 to 32 get the full panel: six contract years, option choice, exceptions,
        ' best-team and personality bars.
        If TempTeamLoaded <= 32 Then
            For x = 1 To 6
                txtContract(x).Enabled = True    'enable save offer boxes
                txtContract(x).Text = Format(FAList.Item(CPlayer).GetSalaryOffer(TempTeamLoaded, x), "0")
                ' y ends as the last contract year with a positive offer, and that year's option
                ' selects the combo entry.
                If FAList.Item(CPlayer).GetSalaryOffer(TempTeamLoaded, x) > 0 Then
                    y = x
                End If
            Next

            cmbOption.Enabled = True
            If y > 0 Then   'if player has pending offer for the current team, show the option selection
                cmbOption.SelectedIndex = FAList.Item(CPlayer).GetOptionOffer(TempTeamLoaded, y)

            Else
                cmbOption.SelectedIndex = 0
            End If

            ' An exception button stays off once that exception has been used or offered, or under
            ' finance model 1.
            If TeamList.Item(TempTeamLoaded).UsedLowException Or TeamList.Item(TempTeamLoaded).OfferedLowException Or League.FinanceModel = 1 Then
                butLow.Enabled = False
            Else
                butLow.Enabled = True   'if low hasn't been given, then enable
            End If

            If TeamList.Item(TempTeamLoaded).UsedMidException Or TeamList.Item(TempTeamLoaded).OfferedMidException Or League.FinanceModel = 1 Then
                butMid.Enabled = False
            Else
                butMid.Enabled = True   'if mid hasn't been given, then enable
            End If

            ' Finance model 1 overrides the choices above: both exceptions and the option list are
            ' forced off.
            If League.FinanceModel = 1 Then

                butLow.Enabled = False
                butMid.Enabled = False
                cmbOption.SelectedIndex = 0
                cmbOption.Enabled = False
            End If

            ' The photo path is the league photo folder joined directly to the player's photo
            ' name.
            imgPhoto.Image = Image.FromFile(League.GetPhotoPath & PlayerList.Item(CurrentPlayer).GetPhoto())
            labDemand.Text = "$" & Format(FAList.Item(CPlayer).SalaryDemand, "0,000") & " yr/" & FAList.Item(CPlayer).YearsDemand & " yrs"

            'need to find out which team offers the most compensation for players first choice and show this in 'labBestTeam'
            ind = 0
            y = 0
            ' The team with the highest willingness value wins; strict > keeps the lowest team
            ' number on a tie, and all zeros leave the label blank.
            For x = 1 To 120
                If FAList.Item(CPlayer).GetWillPlayFor(x) > y Then
                    y = FAList.Item(CPlayer).GetWillPlayFor(x)
                    ind = x
                End If
            Next
            If ind > 0 Then
                labBestTeam.Text = TeamList.Item(ind).GetCityName()
            Else : labBestTeam.Text = " "
            End If

            'display the playing time player is demanding (take player.greed/2 divde by 50% and multiply by full width (75)
            imgGreed.Width = Int(75 * ((PlayerList.Item(CurrentPlayer).Greed) / 100))
            ' Each trait bar is 75 pixels times the trait over 100, truncated by Int; for example
            ' 33 gives 24.75 and so 24.
            imgLoyalty.Width = Int(75 * ((PlayerList.Item(CurrentPlayer).Loyalty) / 100))
            imgPlayForWinner.Width = Int(75 * ((PlayerList.Item(CurrentPlayer).PlayForWinner) / 100))
            imgPlayingTime.Width = Int(75 * ((PlayerList.Item(CurrentPlayer).PlayingTime) / 100))
            ' Interest fills the bar at 5, so 3 gives 75 * 3 / 5 = 45, and anything above 5 is
            ' capped at 75.
            If FAList.Item(CPlayer).GetWillPlayFor(TempTeamLoaded) > 5 Then
                imgInterest.Width = 75
            Else
                imgInterest.Width = Int(75 * ((FAList.Item(CPlayer).GetWillPlayFor(TempTeamLoaded)) / 5))
            End If

            SetOfferLimits()
        ElseIf TempTeamLoaded <= 48 Then
            'here display max for magic nos; all else good
            txtContract(1).Enabled = True    'enable save offer boxes
            ' Teams 33 to 48 may edit only the first year; the other five boxes are cleared and
            ' locked.
            txtContract(1).Text = Format(FAList.Item(CPlayer).GetSalaryOffer(TempTeamLoaded, 1), "0")
            For x = 2 To 6
                txtContract(x).Enabled = False
                txtContract(x).Text = ""
            Next

            cmbOption.SelectedIndex = 0
            cmbOption.Enabled = False

            imgPhoto.Image = Image.FromFile(League.GetPhotoPath & PlayerList.Item(CurrentPlayer).GetPhoto())
            labDemand.Text = ""
            labBestTeam.Text = " "

            imgGreed.Width = 0
            imgLoyalty.Width = 0
            imgPlayForWinner.Width = 0
            imgPlayingTime.Width = 0
            imgInterest.Width = 0

            ' The first-year range is fixed at 35,000 for both low and high, with the other years
            ' set to 0, and SetOfferLimits is not called in this branch.
            labLow(1).Text = "35,000"
            NewSalary(1) = 35000
            For x = 1 To 5
                labLow(x + 1).Text = ""
                NewSalary(x + 1) = 0
            Next
            labHigh(1).Text = "35,000"
            MaxSalary(1) = 35000

            For x = 1 To 5
                labHigh(x + 1).Text = ""
                MaxSalary(x + 1) = 0
            Next

            CurrentSal = 0
            CurrentOption = 1
        Else
            ' Teams above 48 keep all six years but lose exceptions and options; y starts from its
            ' earlier value of 0.
            For x = 1 To 6
                txtContract(x).Enabled = True    'enable save offer boxes
                txtContract(x).Text = Format(FAList.Item(CPlayer).GetSalaryOffer(TempTeamLoaded, x), "0")
                If FAList.Item(CPlayer).GetSalaryOffer(TempTeamLoaded, x) > 0 Then
                    y = x
                End If
            Next

            'disable the exceptions
            butLow.Enabled = False
            butMid.Enabled = False
            cmbOption.SelectedIndex = 0
            cmbOption.Enabled = False
            imgPhoto.Image = Image.FromFile(League.GetPhotoPath & PlayerList.Item(CurrentPlayer).GetPhoto())
            labDemand.Text = "$" & Format(FAList.Item(CPlayer).SalaryDemand, "0,000") & " yr/" & FAList.Item(CPlayer).YearsDemand & " yrs"

            'display the team that offers the highest salary to the player
            If FAList.Item(CPlayer).BestOffer > 0 Then
                ' BestOffer is used directly as a team index, and 0 leaves the label blank.
                labBestTeam.Text = TeamList.Item(FAList.Item(CPlayer).BestOffer).GetCityName()
            Else : labBestTeam.Text = " "
            End If

            'display the playing time player is demanding (take player.greed/2 divde by 50% and multiply by full width (75)
            imgGreed.Width = Int(75 * ((PlayerList.Item(CurrentPlayer).Greed) / 100))
            imgLoyalty.Width = Int(75 * ((PlayerList.Item(CurrentPlayer).Loyalty) / 100))
            imgPlayForWinner.Width = Int(75 * ((PlayerList.Item(CurrentPlayer).PlayForWinner) / 100))
            imgPlayingTime.Width = Int(75 * ((PlayerList.Item(CurrentPlayer).PlayingTime) / 100))
            If FAList.Item(CPlayer).GetWillPlayFor(TempTeamLoaded) > 5 Then
                imgInterest.Width = 75
            Else
                imgInterest.Width = Int(75 * ((FAList.Item(CPlayer).GetWillPlayFor(TempTeamLoaded)) / 5))
            End If

            SetOfferLimits()   'display balances
        End If

        'here we need to disable the make offer button if the player is under contract
        If TempTeamLoaded <= 48 And PlayerList.Item(FAList.Item(CPlayer).PlayerID).RightsHeld > 0 Then
            butMakeOffer.Enabled = False  'disable; cant make offers when player is resigning
        Else
            butMakeOffer.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Shared change handler for the six contract boxes: it finds which box raised the event,
    ''' replaces an empty value with "0" and recalculates the limits.
    ''' </summary>
    Private Sub txtContract_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        'this sub takes care of click events of the value texts
        Dim x As Short
        For x = 1 To 6
            ' The sender is matched by its Name through a late-bound call, so each box needs a
            ' distinct name.
            If txtContract(x).Name = sender.name Then
                ' Check bounds
                If txtContract(x).Text = "" Or txtContract(x).Text = " " Then
                    txtContract(x).Text = "0"
                End If
                SetOfferLimits()
            End If
        Next
    End Sub

End Class
