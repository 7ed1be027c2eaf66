' Shows a card for one non-player, a GM or coach whose key is held in txtNPID.Text. ShowCard fills
' the name, team, position, contract, trait words, images, rating bars, a season-by-season history
' grid read from the working save, and per-league career totals. FormatCard must run before the
' first ShowCard, because ShowCardCareerHistory adds four-value rows to dtHistoryDataTable and
' only FormatCard creates its columns. Next and previous navigation, by button or by the period
' and comma keys, rewrites txtNPID.Text and calls ShowCard again. The intStart and bOrder fields,
' which ShowCard stores, decide whether navigation cycles through one team's staff or walks the
' PlayerOrder list.
Imports DAO
Public Class frmNonPlayerCard

    ''' <summary>
    ''' DAO connection to the working save, opened and released within each ShowCardCareerHistory
    ''' call.
    ''' </summary>
    Private conn As DAO.Database
    Private rs As DAO.Recordset
    Private DBPath As String
    ''' <summary>
    ''' Position in PlayerOrder used when bOrder is True; it runs from 1 to 1800 and wraps at either
    ''' end.
    ''' </summary>
    Private intStart As Short
    ''' <summary>
    ''' False browses one team's GM and coach slots 1 to 4; True browses the PlayerOrder list.
    ''' </summary>
    Private bOrder As Boolean
    ''' <summary>
    ''' Backs HistoryGrid through HistoryGridSource; FormatCard adds its four columns and
    ''' ShowCardCareerHistory refills its rows.
    ''' </summary>
    Private dtHistoryDataTable As New DataTable

    Private Sub butClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butClose.Click
        modAudio.PlayNonLoopSound(True, "\audio\interface\beep.wav")
        Me.Close()
    End Sub

    ''' <summary>
    ''' Period moves to the next card and comma to the previous one, but only while the matching
    ''' button is enabled; X closes the form. The normal image is restored here because a key press
    ''' brings no MouseUp to restore it.
    ''' </summary>
    Private Sub frmNonPlayerCard_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.OemPeriod And butNextPlayer.Enabled Then
            butNextPlayer.Image = NextImages.Images.Item(1)
            PSDoevents()
            butNextPlayer.Image = NextImages.Images.Item(0)
            ShowNextCard()
        ElseIf e.KeyCode = Keys.Oemcomma And butPrevPlayer.Enabled Then
            butPrevPlayer.Image = BackImages.Images.Item(1)
            PSDoevents()
            butPrevPlayer.Image = BackImages.Images.Item(0)
            ShowPreviousCard()
        ElseIf e.KeyCode = Keys.X Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Places the card inside frmBackground at a fixed spot and keeps it hidden; ShowCard makes it
    ''' visible once every field is filled.
    ''' </summary>
    Private Sub frmNonPlayerCard_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.MdiParent = frmBackground
        Me.BackgroundImage = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/nonplayercard.res")
        Me.Left = 3
        Me.Top = 133
        Me.Visible = False
    End Sub

    ''' <summary>
    ''' A table that already has columns returns at once, so the setup runs only once. Widths are
    ''' set by index, so they depend on the columns being added in this order: Season, Team, Record,
    ''' Postseason.
    ''' </summary>
    Public Sub FormatCard()

        'Make sure grid is not already formated
        If dtHistoryDataTable.Columns.Count > 0 Then Exit Sub

        'First, add columns
        dtHistoryDataTable.Columns.Add("Season", GetType(System.String))
        dtHistoryDataTable.Columns.Add("Team", GetType(System.String))
        dtHistoryDataTable.Columns.Add("Record", GetType(System.String))
        dtHistoryDataTable.Columns.Add("Postseason", GetType(System.String))

        'Attach the table to the binding source
        Me.HistoryGridSource.DataSource = dtHistoryDataTable

        'Format the grid
        Me.HistoryGrid.DataSource = Me.HistoryGridSource
        Me.HistoryGrid.Columns(0).Width = 45
        Me.HistoryGrid.Columns(1).Width = 200
        Me.HistoryGrid.Columns(2).Width = 150
        Me.HistoryGrid.Columns(3).Width = 228


    End Sub

    ''' <summary>
    ''' Callers set txtNPID.Text to the non-player's key before calling. The parameters are stored
    ''' in the fields so that later next and previous steps keep the same mode and list position.
    ''' </summary>
    Public Sub ShowCard(ByVal intStart As Short, ByVal bOrder As Boolean)
        Me.intStart = intStart
        Me.bOrder = bOrder
        ' Zero or less means no team; both the position and the contract branches show N/A in that
        ' case.
        Dim intTeam As Short = NonPlayerList.Item(txtNPID.Text).TeamID
        With NonPlayerList.Item(txtNPID.Text)

            'Name
            labName.Text = .GetFirstName & " " & .GetLastName

            'Position AND labTeamName.Text
            If intTeam > 0 Then

                'Position
                If .IsGM And .IsCoach Then
                    labPosition.Text = "GM / Coach"
                ElseIf .IsGM Then
                    labPosition.Text = "General Mgr."
                ElseIf TeamList.Item(intTeam).GetCoachID(1) = .NonPlayerID Then
                    labPosition.Text = "Head Coach"
                ElseIf TeamList.Item(intTeam).GetCoachID(2) = .NonPlayerID Then
                    labPosition.Text = "1st Asst."
                ElseIf TeamList.Item(intTeam).GetCoachID(3) = .NonPlayerID Then
                    labPosition.Text = "2nd Asst."
                ElseIf TeamList.Item(intTeam).GetCoachID(4) = .NonPlayerID Then
                    labPosition.Text = "3rd Asst."
                End If

                'Team
                labTeamName.Text = TeamList.Item(intTeam).GetCityName & " " & TeamList.Item(intTeam).GetTeamName

            Else

                'Position AND LabTeamname
                labPosition.Text = "N/A"
                labTeamName.Text = "N/A"

            End If

            'Age
            labAge.Text = .Age

            'Experience
            labExp.Text = .GetExperience(1) + .GetExperience(2) + .GetExperience(3)

            'Contract
            If intTeam > 0 Then
                ' Only the first contract year's amount is shown, with thousands separators, so
                ' 1250000 becomes $1,250,000.
                labContract.Text = "$" & Format(.GetContractYear(1), "0,000")
                labContractYears.Text = .ContractYears
            Else
                labContract.Text = "N/A"
                labContractYears.Text = "N/A"
            End If

            'Personality
            If .Personality >= 9 Then
                labPersonality.Text = "very high"
            ElseIf .Personality >= 7 Then
                labPersonality.Text = "high"
            ElseIf .Personality >= 5 Then
                labPersonality.Text = "average"
            ElseIf .Personality >= 3 Then
                labPersonality.Text = "low"
            Else
                labPersonality.Text = "very low"
            End If

            'Greed
            If .Greed = 5 Then
                labGreed.Text = "very high"
            ElseIf .Greed = 4 Then
                labGreed.Text = "high"
            ElseIf .Greed = 3 Then
                labGreed.Text = "average"
            ElseIf .Greed = 2 Then
                labGreed.Text = "low"
            Else
                labGreed.Text = "very low"
            End If

            'Ambition
            If .Ambition = 5 Then
                labAmbition.Text = "very high"
            ElseIf .Ambition = 4 Then
                labAmbition.Text = "high"
            ElseIf .Ambition = 3 Then
                labAmbition.Text = "average"
            ElseIf .Ambition = 2 Then
                labAmbition.Text = "low"
            Else
                labAmbition.Text = "very low"
            End If

            'Discipline
            If .Discipline = 5 Then
                labDiscipline.Text = "very high"
            ElseIf .Discipline = 4 Then
                labDiscipline.Text = "high"
            ElseIf .Discipline = 3 Then
                labDiscipline.Text = "average"
            ElseIf .Discipline = 2 Then
                labDiscipline.Text = "low"
            Else
                labDiscipline.Text = "very low"
            End If

            'Integrity
            If .Integrity = 5 Then
                labIntegrity.Text = "very high"
            ElseIf .Integrity = 4 Then
                labIntegrity.Text = "high"
            ElseIf .Integrity = 3 Then
                labIntegrity.Text = "average"
            ElseIf .Integrity = 2 Then
                labIntegrity.Text = "low"
            Else
                labIntegrity.Text = "very low"
            End If

            'Logo
            If imgLogo.Image IsNot Nothing Then imgLogo.Image.Dispose()
            ' Staff with a team get the team logo. Others get league logo 1 when Country is 1 and
            ' league logo 3 otherwise. A missing file leaves the box empty.
            If .TeamID > 0 Then
                If fileExists(League.GetLogoPath & TeamList.Item(.TeamID).GetLogoPath) Then
                    imgLogo.Image = Image.FromFile(League.GetLogoPath & TeamList.Item(.TeamID).GetLogoPath)
                Else
                    imgLogo.Image = Nothing
                End If
            ElseIf .Country = 1 Then
                If fileExists(League.GetLogoPath & League.GetLeagueLogoPath(1)) Then
                    imgLogo.Image = Image.FromFile(League.GetLogoPath & League.GetLeagueLogoPath(1))
                Else
                    imgLogo.Image = Nothing
                End If
            Else
                If fileExists(League.GetLogoPath & League.GetLeagueLogoPath(3)) Then
                    imgLogo.Image = Image.FromFile(League.GetLogoPath & League.GetLeagueLogoPath(3))
                Else
                    imgLogo.Image = Nothing
                End If
            End If

            'Photo
            If imgPhoto.Image IsNot Nothing Then imgPhoto.Image.Dispose()
            ' Unlike the logo and the flag, a missing photo falls back to the bundled default
            ' picture instead of an empty box.
            If fileExists(League.GetNonPlayerPhotoPath & .GetNonPlayerPhoto) Then
                imgPhoto.Image = Image.FromFile(League.GetNonPlayerPhotoPath & .GetNonPlayerPhoto)
            Else
                imgPhoto.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/nonplayers/default.jpg")
            End If

            'Flag
            If imgFlag.Image IsNot Nothing Then imgFlag.Image.Dispose()
            ' The flag's file name comes from the country record's GetCollegeLogo value.
            If fileExists(My.Application.Info.DirectoryPath & "/graphics/flags/small/" & CountryList.Item(.Country).GetCollegeLogo) Then
                imgFlag.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/flags/small/" & CountryList.Item(.Country).GetCollegeLogo)
            Else
                imgFlag.Image = Nothing
            End If

            'Record, Playoffs, Titles
            labWins.Text = .GetWins(1) + .GetWins(2) + .GetWins(3)
            labLosses.Text = .GetLosses(1) + .GetLosses(2) + .GetLosses(3)
            labPlayoffs.Text = .GetPlayoffs(1) + .GetPlayoffs(2) + .GetPlayoffs(3)
            labTitles.Text = .GetTitles(1) + .GetTitles(2) + .GetTitles(3)

        End With

        ' The ratings, history and stats all read the same txtNPID.Text key; the form becomes
        ' visible only after all three finish.
        ShowCardRatings()
        ShowCardCareerHistory()
        ShowCardCareerStats()
        Me.Visible = True
    End Sub

    ''' <summary>
    ''' Each bar is at most 75 pixels wide and scaled from its value: the five evaluation ratings
    ''' are out of 100 and the eight strategy settings out of 10. Int rounds down, so an offense
    ''' rating of 80 gives 60 pixels and a pace of 7 gives Int(52.5) = 52.
    ''' </summary>
    Private Sub ShowCardRatings()

        With NonPlayerList.Item(txtNPID.Text)

            'AII off rating
            imgRating1.Width = Int(75 * (.GetEvalOff(1) / 100))

            'AII def rating
            imgRating2.Width = Int(75 * (.GetEvalDef(1) / 100))

            'All pot rating
            imgRating3.Width = Int(75 * (.GetEvalPot(1) / 100))

            'dev rating
            imgRating4.Width = Int(75 * (.GetDevPlayer(1) / 100))

            'strategy rating
            imgRating5.Width = Int(75 * (.GetStrategy(1) / 100))

            'rotation rating
            imgRating6.Width = Int(75 * (.Rotation / 10))

            'player pref rating
            imgRating7.Width = Int(75 * (.PlayerPref / 10))

            'def intensity rating
            imgRating8.Width = Int(75 * (.DefIntesity / 10))

            'Def reb rating
            imgRating9.Width = Int(75 * (.CrashDefReb / 10))

            'Full Ct D rating
            imgRating10.Width = Int(75 * (.FullCtD / 10))

            'Zone D rating
            imgRating11.Width = Int(75 * (.ZoneD / 10))

            'Wing clash rating
            imgRating12.Width = Int(75 * (.CrashOffReb / 10))

            'Pace rating
            imgRating13.Width = Int(75 * (.OffPace / 10))

            'Label Ratings
            labRating1.Text = .GetEvalOff(1)
            labRating2.Text = .GetEvalDef(1)
            labRating3.Text = .GetEvalPot(1)
            labRating4.Text = .GetDevPlayer(1)
            labRating5.Text = .GetStrategy(1)
        End With

    End Sub

    ''' <summary>
    ''' Rebuilds the grid from the CoachHistory table of the working save. Every row is read, newest
    ''' season first, and kept only when its CoachID equals the card's UniqueNPID, not the
    ''' txtNPID.Text key, so one coach's seasons with every team appear together.
    ''' </summary>
    Private Sub ShowCardCareerHistory()
        'Clear Datatable
        dtHistoryDataTable.Clear()

        'Store the current working save path
        DBPath = My.Application.Info.DirectoryPath & "\saves\working.pbb"

        'Open the database
        conn = DAODBEngine_definst.OpenDatabase(DBPath, True, True)

        'Open History Table
        rs = conn.OpenRecordset("SELECT * FROM CoachHistory ORDER BY Season DESC")
        ' The Finally block closes and releases the recordset and the database even when reading a
        ' row throws.
        Try

        'Traverse the table
        Do While Not rs.EOF
            'Find all rows that belong to this coach, whichever teams he worked for
            If rs.Fields("CoachID").Value = NonPlayerList.Item(txtNPID.Text).UniqueNPID Then

                'Add row to table
                Dim strRecord As String
                Dim strPostseason As String
                Dim intGamePlayed As Integer

                'Calculate record result
                strRecord = rs.Fields("Wins").Value & "-" & rs.Fields("Losses").Value

                'Calculate win percentage
                If rs.Fields("Wins").Value + rs.Fields("Losses").Value > 0 Then
                    intGamePlayed = rs.Fields("Wins").Value + rs.Fields("Losses").Value
                    strRecord = strRecord & " (" & Format(rs.Fields("Wins").Value / intGamePlayed, ".000") & ")"
                Else
                    strRecord = strRecord & "(.000)"
                End If

                'Calculate playoff result
                If rs.Fields("Postseason").Value <> "" Then
                    strPostseason = rs.Fields("Postseason").Value
                Else
                    strPostseason = " "
                End If

                'Add result to grid
                dtHistoryDataTable.Rows.Add(rs.Fields("Season").Value, rs.Fields("Team").Value, strRecord, strPostseason)

            End If

            'Move to next record in table
            rs.MoveNext()
        Loop
        Finally

        'Close the recordset
        rs.Close()
        ' ReleaseComObject drops the runtime wrapper's hold on the DAO object now rather than at
        ' garbage collection.
        Runtime.InteropServices.Marshal.ReleaseComObject(rs)

        'Close the connection
        conn.Close()

        Runtime.InteropServices.Marshal.ReleaseComObject(conn)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the GM totals, then for each of the three leagues named by League.GetSaveName the
    ''' coaching experience, the record with win percentage, playoffs and titles.
    ''' </summary>
    Private Sub ShowCardCareerStats()
        labLeague1.Text = League.GetSaveName(1)
        labLeague2.Text = League.GetSaveName(2)
        labLeague3.Text = League.GetSaveName(3)

        Dim intTempGames As Short
        With NonPlayerList.Item(txtNPID.Text)

            'GM
            labGMWinSeasons.Text = .GMWinSeasons
            labGMPlayoffs.Text = .GMPlayoffs
            labGMTitles.Text = .GMTitles

            'Coach 1
            labCoachExp1.Text = .GetExperience(1)

            ' The games total guards the division, so a 0-0 record shows (.000); 45 wins and 37
            ' losses show 45-37 (.549).
            intTempGames = .GetWins(1) + .GetLosses(1)
            If intTempGames > 0 Then
                labCoachRecord1.Text = .GetWins(1) & "-" & .GetLosses(1) & " (" & Format(.GetWins(1) / intTempGames, ".000") & ")"
            Else
                labCoachRecord1.Text = .GetWins(1) & "-" & .GetLosses(1) & " (.000)"
            End If

            labCoachPlayoffs1.Text = .GetPlayoffs(1)
            labCoachTitles1.Text = .GetTitles(1)

            'Coach 2
            labCoachExp2.Text = .GetExperience(2)

            intTempGames = .GetWins(2) + .GetLosses(2)
            If intTempGames > 0 Then
                labCoachRecord2.Text = .GetWins(2) & "-" & .GetLosses(2) & " (" & Format(.GetWins(2) / intTempGames, ".000") & ")"
            Else
                labCoachRecord2.Text = .GetWins(2) & "-" & .GetLosses(2) & " (.000)"
            End If

            labCoachPlayoffs2.Text = .GetPlayoffs(2)
            labCoachTitles2.Text = .GetTitles(2)

            'Coach 3
            labCoachExp3.Text = .GetExperience(3)

            intTempGames = .GetWins(3) + .GetLosses(3)
            If intTempGames > 0 Then
                labCoachRecord3.Text = .GetWins(3) & "-" & .GetLosses(3) & " (" & Format(.GetWins(3) / intTempGames, ".000") & ")"
            Else
                labCoachRecord3.Text = .GetWins(3) & "-" & .GetLosses(3) & " (.000)"
            End If

            labCoachPlayoffs3.Text = .GetPlayoffs(3)
            labCoachTitles3.Text = .GetTitles(3)
        End With


    End Sub

    ''' <summary>
    ''' Pressing shows the pressed image and moves to the next card at once; MouseUp restores the
    ''' normal image.
    ''' </summary>
    Private Sub butNextPlayer_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles butNextPlayer.MouseDown
        modAudio.PlayNonLoopSound(True, "\audio\interface\beep.wav")
        butNextPlayer.Image = NextImages.Images.Item(1)
        PSDoevents()
        ShowNextCard()
    End Sub

    Private Sub butNextPlayer_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles butNextPlayer.MouseUp
        butNextPlayer.Image = NextImages.Images.Item(0)
    End Sub

    Private Sub butPrevPlayer_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles butPrevPlayer.MouseDown
        modAudio.PlayNonLoopSound(True, "\audio\interface\beep.wav")
        butPrevPlayer.Image = BackImages.Images.Item(1)
        PSDoevents()
        ShowPreviousCard()
    End Sub

    Private Sub butPrevPlayer_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles butPrevPlayer.MouseUp
        butPrevPlayer.Image = BackImages.Images.Item(0)
    End Sub

    ''' <summary>
    ''' Team mode cycles GM, coach 1, 2, 3, 4 and back to the GM, so coach 4 leads to the GM. Staff
    ''' with no team stay on the same card. List mode steps through PlayerOrder, where the first 0
    ''' entry or index 1800 marks the end, and wraps to entry 1.
    ''' </summary>
    Private Sub ShowNextCard()

        'play sound
        modAudio.PlayNonLoopSound(True, "\audio\interface\beep.wav")

        'Get Team id of current GM
        Dim teamid As Short = NonPlayerList.Item(txtNPID.Text).TeamID

        'if browser is set to Team navigation
        If bOrder = False Then
            'Check whether GM selected
            If NonPlayerList.Item(txtNPID.Text).TeamID > 0 Then

                'if current GM is getting displayed
                If CDbl(txtNPID.Text) = TeamList.Item(teamid).GMID Then
                    txtNPID.Text = TeamList.Item(teamid).GetCoachID(1)
                Else
                    ' After a match, i is set to 4 so the loop ends; otherwise the next pass would
                    ' match the ID just written to txtNPID.Text and move again.
                    For i As Short = 1 To 4
                        'Show not GM, find its position and show next one
                        If CDbl(txtNPID.Text) = TeamList.Item(teamid).GetCoachID(i) Then
                            'if this is last coach - show GM
                            If i = 4 Then
                                txtNPID.Text = TeamList.Item(teamid).GMID
                            Else
                                txtNPID.Text = TeamList.Item(teamid).GetCoachID(i + 1)

                            End If

                            'Exit loop
                            i = 4
                        End If
                    Next i
                End If

            End If
        ElseIf intStart < 1800 Then
            'Player List Order Browser

            If PlayerOrder(intStart + 1) > 0 Then
                ' A 0 in the next entry means the list has ended, so browsing wraps to entry 1.
                ' The intStart < 1800 check keeps intStart + 1 within the 1800 entries.
                intStart = intStart + 1
            Else
                intStart = 1
            End If
            txtNPID.Text = PlayerOrder(intStart)
        Else
            'Reset back to 1 and show first
            intStart = 1
            txtNPID.Text = PlayerOrder(intStart)
        End If

        'Game Card
        ShowCard(intStart, bOrder)

    End Sub

    ''' <summary>
    ''' Mirror of ShowNextCard: in team mode the GM leads to coach 4 and coach 1 leads to the GM; in
    ''' list mode it steps back and, from entry 1, wraps to the last filled entry.
    ''' </summary>
    Private Sub ShowPreviousCard()

        'play sound
        modAudio.PlayNonLoopSound(True, "\audio\interface\beep.wav")

        'Get Team id of current GM
        Dim teamid As Short = NonPlayerList.Item(txtNPID.Text).TeamID

        'if browser is set to Team navigation
        If bOrder = False Then
            'Check whether GM selected
            If NonPlayerList.Item(txtNPID.Text).TeamID > 0 Then

                'if current GM is getting displayed
                If CDbl(txtNPID.Text) = TeamList.Item(teamid).GMID Then
                    txtNPID.Text = TeamList.Item(teamid).GetCoachID(4)
                Else
                    ' As in ShowNextCard, i is set to 4 after a match, so each call moves only one
                    ' slot.
                    For i As Short = 1 To 4
                        'Show not GM, find its position and show previous one
                        If CDbl(txtNPID.Text) = TeamList.Item(teamid).GetCoachID(i) Then
                            'if this is first coach - show GM
                            If i = 1 Then
                                txtNPID.Text = TeamList.Item(teamid).GMID
                            Else
                                txtNPID.Text = TeamList.Item(teamid).GetCoachID(i - 1)
                            End If

                            'Exit loop
                            i = 4
                        End If
                    Next i
                End If

            End If
        ElseIf intStart > 1 Then
            'Player List Order Browser
            intStart = intStart - 1
            txtNPID.Text = PlayerOrder(intStart)
        Else
            'Reset back to last player and show
            For i As Short = 1 To 1800

                ' The first 0 marks the end of the list, so the entry before it is the last one; a
                ' list with no 0 ends at 1800.
                If PlayerOrder(i) = 0 Then
                    'We found the end
                    intStart = i - 1
                    ' Setting i to 1800 ends the scan. With entries 1 to 25 filled and entry 26 at
                    ' zero, intStart becomes 25.
                    i = 1800
                ElseIf i = 1800 Then
                    'Reset all the way to the back
                    intStart = 1800
                End If
            Next i
            txtNPID.Text = PlayerOrder(intStart)
        End If

        'PlayerCard
        ShowCard(intStart, bOrder)

    End Sub
End Class
