' Drives the pick-by-pick flow of a two-round draft screen. MakePick records the selected prospect
' for the team on the clock in the form's arrays, in the shared player, team, college and country
' lists and in the working.pbb database. It then advances iOverallPick, resets the clock and calls
' FillDraftGrid, runTickerTape and UpdateDraftBoard in that order. FillDraftGrid rescores the
' remaining prospects for the team now on the clock, and UpdateDraftBoard redraws the board, moves
' to round 2 or ends the draft, then calls SetPickButtons and ChooseCPUPick while bDraftRunning is
' set. SortTeams fills sTeamsInDraftOrder separately.
Partial Public Class frmCollegeDraft
    Inherits System.Windows.Forms.Form
    Dim iAnnounceTicks As Short
    Dim iCommentTicks As Short
    Dim iSpeaker As Short
    Dim iHostQuestion As Short
    Dim iLastPickPID As Short
    Dim iBestOnBoardPID As Short
    Dim iCPUPickTime As Short
    Dim iCPUPickPID As Short
    ''' <summary>
    ''' Rounds 1 and 2 are the live rounds; UpdateDraftBoard sets 3 once both are done, and 3 means
    ''' the draft is over.
    ''' </summary>
    Dim iCurrentDraftRound As Short
    ''' <summary>
    ''' One-based pick number counted across both rounds, so in round 2 it runs from NumTeams + 1
    ''' upward; intOrder(iOverallPick) gives the team on the clock.
    ''' </summary>
    Dim iOverallPick As Short
    ''' <summary>
    ''' Number of prospects that pass FillDraftGrid's first filter; FillDraftGrid then copies that
    ''' many PIDs out of DraftGrid.
    ''' </summary>
    Dim up As Short
    Dim iPicksPerRound As Short
    Dim iSecondsLeft As Short
    Dim iClockSeconds As Short
    Dim iClockMinutes As Short
    Dim iNumProspects As Short
    ''' <summary>
    ''' Indexed by the team number that intOrder returns; a logo is loaded only when fileExists
    ''' finds the file.
    ''' </summary>
    Dim sTeamLogoFiles(33) As String
    ''' <summary>
    ''' These pick arrays are indexed by (pick within the round, round), so the second index is 1 or
    ''' 2 and round-2 picks are stored under iOverallPick - NumTeams.
    ''' </summary>
    Dim iPickPIDs(33, 2) As Short
    Dim sPickShortNames(33, 2) As String
    Dim sPickFullNames(33, 2) As String
    Dim sPickColleges(33, 2) As String
    ''' <summary>
    ''' Indexed by overall pick, unlike the per-round arrays above.
    ''' </summary>
    Dim sDraftedNames(64) As String
    Dim bHumanTeam(33) As Boolean
    Dim tTeamNeeds(33) As teNeed
    ''' <summary>
    ''' Filled from index 1 to iNumProspects; the loops in this class never read index 0.
    ''' </summary>
    Dim tProspects(1000) As teRookies
    Dim tTeamStyles(33) As teValue
    Dim sTeamsInDraftOrder(32) As String
    Dim bDraftRunning As Boolean
    Dim bCPUFinishing As Boolean
    Dim bSkippingPicks As Boolean
    ''' <summary>
    ''' Zero means no selection; MakePick does nothing past hiding the commentary when it is 0, and
    ''' sets it back to 0 after a recorded pick.
    ''' </summary>
    Dim iSelectedPID As Short
    Dim vl As Boolean
    ''' <summary>
    ''' imgPickLogos and labPicks are zero-based by pick within the round; UpdateDraftBoard touches
    ''' indexes up to 31.
    ''' </summary>
    Dim imgPickLogos() As PictureBox
    Dim labPicks() As Label
    ''' <summary>
    ''' Indexed 1 to 5 by a prospect's PositionNumber; a prospect appears in the grid only while its
    ''' position box is checked.
    ''' </summary>
    Dim chkPositions() As System.Windows.Forms.CheckBox
    Dim dtDraftPool As DataTable
#Region "Windows Designer Generated Code "
#End Region
    ''' <summary>
    ''' Rebuilds dtDraftPool from scratch on each call and scores every remaining prospect for
    ''' intOrder(iOverallPick), so it has to run after iOverallPick moves for the credits to belong
    ''' to the new team.
    ''' </summary>
    Private Sub FillDraftGrid()
        Dim i As Short

        dtDraftPool.Clear()
        ' The first pass only counts: a prospect counts when its PID is positive, it is undrafted
        ' and its position box is checked. With a count of 0 no rows are added and no PlayerOrder
        ' entries are filled.
        up = 0
        For i = 1 To iNumProspects
            With tProspects(i)
                If .PID > 0 And Not .Drafted And chkPositions(.PositionNumber).CheckState = System.Windows.Forms.CheckState.Checked Then
                    up = up + 1
                End If
            End With
        Next i
        If up > 0 Then
            Dim j As Short

            j = 0
            For i = 1 To iNumProspects
                With tProspects(i)
                    If Not .Drafted And _
                    Not (.FirstName = "") And _
                    chkPositions(.PositionNumber).CheckState = System.Windows.Forms.CheckState.Checked Then
                        j = j + 1
                        ' CreateCHARACTERN's value for this player and the team on the clock is the base. The
                        ' defence and work-ethic factors below are applied in turn, and Int drops
                        ' the fraction after each one. Example: base 100, DPressure 9, Defender 75
                        ' gives Int(90) = 90; WorkEthic 85 then gives Int(94.5) = 94.
                        .CoachCredits = CreateCHARACTERN(.PID, intOrder(iOverallPick))
                        ' The stronger the team's DPressure, the higher the Defender rating needed
                        ' to avoid the 10% cut, and below 4 no cut applies. Example: DPressure 7
                        ' with Defender 65 falls in the second band, 65 < 70, so 100 becomes
                        ' Int(90) = 90.
                        If tTeamStyles(intOrder(iOverallPick)).DPressure >= 9 Then
                            If .Defender < 80 Then
                                .CoachCredits = Int(.CoachCredits * 0.9)
                            End If
                        ElseIf tTeamStyles(intOrder(iOverallPick)).DPressure >= 7 Then
                            If .Defender < 70 Then
                                .CoachCredits = Int(.CoachCredits * 0.9)
                            End If
                        ElseIf tTeamStyles(intOrder(iOverallPick)).DPressure >= 4 Then
                            If .Defender < 60 Then
                                .CoachCredits = Int(.CoachCredits * 0.9)
                            End If
                        End If
                        ' The bands run from +5% at 80 and above down to -5% below 20, and 40 to
                        ' 59 leaves the value unchanged.
                        If .WorkEthic >= 80 Then
                            .CoachCredits = Int(.CoachCredits * 1.05)
                        ElseIf .WorkEthic >= 60 Then
                            .CoachCredits = Int(.CoachCredits * 1.025)
                        ElseIf .WorkEthic >= 40 Then
                            .CoachCredits = Int(.CoachCredits * 1)
                        ElseIf .WorkEthic >= 20 Then
                            .CoachCredits = Int(.CoachCredits * 0.975)
                        Else
                            .CoachCredits = Int(.CoachCredits * 0.95)
                        End If
                        ' The row follows dtDraftPool's column order: the formatted display values
                        ' first, then PID at index 13, then PositionNumber, CoachCredits, and the
                        ' unformatted LastName, Height and per-game numbers.
                        dtDraftPool.Rows.Add(New Object() { .Position, .FirstName & " " & .LastName, .College, _
                            .Age, .DisplayHeight, .Weight, Format(.PPG, "0.0"), Format(.APG, "0.0"), _
                            Format(.RPG, "0.0"), Format(.SPG, "0.0"), Format(.BPG, "0.0"), _
                            .WSSNRank, .TeamRank, .PID, .PositionNumber, _
                            .CoachCredits, .LastName, .Height, _
                            .PPG, .APG, .RPG, _
                            .SPG, .BPG})
                    End If
                End With
            Next i
        End If

        ' Clears PlayerOrder slots 1 to 1800 before refilling; slot 0 is written by the next loop
        ' whenever up > 0.
        For i = 1 To 1800
            PlayerOrder(i) = 0
        Next i

        ' Copies the PIDs of the first up rows of DraftGrid into PlayerOrder from index 0, in the
        ' order the grid presents them; column 13 is where each row above carries its PID.
        For i = 0 To up - 1
            PlayerOrder(i) = DraftGrid.Item(13, i).Value
        Next i
    End Sub
    ''' <summary>
    ''' Records the pick in iSelectedPID for the team on the clock, then always moves on to the next pick.
    ''' With iSelectedPID at 0, or a roster already at 20, no player is recorded but the pick is still used
    ''' up.
    ''' </summary>
    Private Sub MakePick()
        Dim Db As DAO.Database
        Dim j As Short
        Dim k As Boolean
        Dim l As Integer
        Dim m As String
        Dim n As Integer

        ' Commentary is stopped and hidden first, whether or not a player ends up recorded.
        CommentTimer.Enabled = False
        imgExpertComment.Visible = False
        labExpertComment.Visible = False
        imgExPlayerComment.Visible = False
        labExPlayerComment.Visible = False
        imgHostComment.Visible = False
        labHostComment.Visible = False

        iCommentTicks = 0
        iSpeaker = 1
        ' Announcement effects run only for a normal pick; while the CPU finishes the draft or
        ' picks are being skipped, the sound, cover, logo reset, pick timer and label hiding are
        ' all left out.
        If bCPUFinishing = False And bSkippingPicks = False Then
            PlayNonLoopSound(True, "\audio\interface\chime.wav")
            picCurrentCover.Visible = True
            iAnnounceTicks = 0
            ' The old logo is detached before it is disposed, so the PictureBox never holds a
            ' disposed Image.
            Dim oldShowLogo As Image = imgShowTeamLogo.Image
            imgShowTeamLogo.Image = Nothing
            If oldShowLogo IsNot Nothing Then oldShowLogo.Dispose()
            CurrentPickTimer.Enabled = True
            ' labPicks is zero-based and iOverallPick is one-based. In round 2 the slot is iOverallPick minus NumTeams, so
            ' with 30 teams, overall pick 35 hides label 4.
            If iCurrentDraftRound = 1 Then
                labPicks(iOverallPick - 1).Visible = False
            ElseIf iCurrentDraftRound = 2 Then
                labPicks((iOverallPick - League.NumTeams) - 1).Visible = False
            End If
        End If
        ' Recording the player, advancing iOverallPick, the clock reset and the board refresh all
        ' sit inside this test. So with iSelectedPID at 0 the method ends after hiding the
        ' commentary, and nothing advances.
        If iSelectedPID Then
            ' At 20 players the team gets nobody, yet the pick still advances below, because only
            ' the prospect search is inside this test.
            If TeamList.Item(intOrder(iOverallPick)).NumPlayers < 20 Then
                For l = 1 To iNumProspects
                    With tProspects(l)
                        If .PID = iSelectedPID Then
                            ' The short name is the first initial plus the last name, for example
                            ' "A. Jones".
                            m = Trim(Mid(.FirstName, 1, 1)) & ". " & .LastName
                            If iCurrentDraftRound = 1 Then
                                sPickShortNames(iOverallPick, 1) = m
                                sPickColleges(iOverallPick, 1) = .College
                                sPickFullNames(iOverallPick, 1) = .FirstName & " " & .LastName & " " & .Position
                                iPickPIDs(iOverallPick, 1) = .PID
                            Else
                                sPickShortNames(iOverallPick - League.NumTeams, 2) = m
                                sPickColleges(iOverallPick - League.NumTeams, 2) = .College
                                sPickFullNames(iOverallPick - League.NumTeams, 2) = .FirstName & " " & .LastName & " " & .Position
                                iPickPIDs(iOverallPick - League.NumTeams, 2) = .PID
                            End If
                            sDraftedNames(iOverallPick) = .FirstName & " " & .LastName
                            .Drafted = True
                            .Team = intOrder(iOverallPick)
                            ' NumPlayers is raised before SetCurrentPlayers, so the new player
                            ' goes into slot NumPlayers; with 12 players on the roster he lands in
                            ' slot 13.
                            TeamList.Item(intOrder(iOverallPick)).NumPlayers += 1
                            TeamList.Item(intOrder(iOverallPick)).SetCurrentPlayers(.PID, TeamList.Item(intOrder(iOverallPick)).NumPlayers)
                            n = CreateCHARACTERN(.PID, intOrder(iOverallPick))
                            ' Raises the team's credit for this position only when the new
                            ' player's CreateCHARACTERN value is higher than the current one.
                            If n > tTeamNeeds(intOrder(iOverallPick)).OtherPosCred(.PositionNumber) Then
                                tTeamNeeds(intOrder(iOverallPick)).OtherPosCred(.PositionNumber) = n
                            End If
                            tTeamNeeds(intOrder(iOverallPick)).NumAtPos(.PositionNumber) = tTeamNeeds(intOrder(iOverallPick)).NumAtPos(.PositionNumber) + 1
                            PlayerList.Item(iSelectedPID).TeamID = intOrder(iOverallPick)
                            PlayerList.Item(iSelectedPID).LastTeamID = 500
                            If iCurrentDraftRound = 1 Then
                                ' DraftPick holds the round-relative slot. With 30 teams, overall
                                ' pick 35 is stored as round 2, pick 5.
                                PlayerList.Item(iSelectedPID).DraftPick = iOverallPick
                            Else
                                PlayerList.Item(iSelectedPID).DraftPick = iOverallPick - League.NumTeams
                            End If
                            PlayerList.Item(iSelectedPID).DraftRound = iCurrentDraftRound
                            PlayerList.Item(iSelectedPID).DraftYear = League.SeasonID
                            ' vl is set True whenever SetPickButtons enables the selection buttons.
                            PlayerList.Item(iSelectedPID).TradeBlock = vl
                            ' The tallies go to the college list when GetCollege names a college
                            ' and to the country list otherwise; if neither list has the entry, no
                            ' tally is kept.
                            If CollegeList.Item(PlayerList.Item(iSelectedPID).GetCollege) Is Nothing Then
                                If CountryList.Item(PlayerList.Item(iSelectedPID).GetCollege) IsNot Nothing Then
                                    CountryList.Item(PlayerList.Item(iSelectedPID).GetCollege).NumDrafted += 1
                                    ' HighestDrafted and the top-five and first-pick counts use
                                    ' the overall pick iOverallPick. So only round-one picks can reach the
                                    ' top-five and first-pick counts, and a smaller number means a
                                    ' higher pick.
                                    If iOverallPick < CountryList.Item(PlayerList.Item(iSelectedPID).GetCollege).HighestDrafted Then
                                        CountryList.Item(PlayerList.Item(iSelectedPID).GetCollege).HighestDrafted = iOverallPick
                                    End If
                                    If iOverallPick <= 5 Then
                                        CountryList.Item(PlayerList.Item(iSelectedPID).GetCollege).NumTopFivePicks += 1
                                        If iOverallPick = 1 Then
                                            CountryList.Item(PlayerList.Item(iSelectedPID).GetCollege).NumFirstPicks += 1
                                        End If
                                    End If
                                End If
                            Else
                                CollegeList.Item(PlayerList.Item(iSelectedPID).GetCollege).NumDrafted += 1
                                If iOverallPick < CollegeList.Item(PlayerList.Item(iSelectedPID).GetCollege).HighestDrafted Then
                                    CollegeList.Item(PlayerList.Item(iSelectedPID).GetCollege).HighestDrafted = iOverallPick
                                End If
                                If iOverallPick <= 5 Then
                                    CollegeList.Item(PlayerList.Item(iSelectedPID).GetCollege).NumTopFivePicks += 1
                                    If iOverallPick = 1 Then
                                        CollegeList.Item(PlayerList.Item(iSelectedPID).GetCollege).NumFirstPicks += 1
                                    End If
                                End If
                            End If
                            ' Raises the DAO lock limit, then opens working.pbb exclusive and
                            ' writable for each recorded pick. Each recordset and the database are
                            ' closed and their COM wrappers released before the method goes on.
                            DAODBEngine_definst.SetOption(DAO.SetOptionEnum.dbMaxLocksPerFile, 15000)
                            Db = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", True, False)
                            With Db
                                Dim Rs As DAO.Recordset
                                ' The Draft row stores the round-relative pick, the same number
                                ' kept in DraftPick.
                                Rs = .OpenRecordset("Draft")
                                Rs.AddNew()
                                Rs.Fields("SeasonID").Value = League.SeasonID
                                Rs.Fields("PlayerName").Value = PlayerList.Item(iSelectedPID).GetFirstName & " " & PlayerList.Item(iSelectedPID).GetLastName
                                Rs.Fields("Team").Value = TeamList.Item(intOrder(iOverallPick)).GetCityName & " " & TeamList.Item(intOrder(iOverallPick)).GetTeamName
                                Rs.Fields("Round").Value = iCurrentDraftRound
                                If iCurrentDraftRound = 1 Then
                                    Rs.Fields("Pick").Value = iOverallPick

                                Else
                                    Rs.Fields("Pick").Value = iOverallPick - League.NumTeams
                                End If
                                Rs.Fields("College").Value = PlayerList.Item(iSelectedPID).GetCollege
                                ' Position codes 1 to 5 map to PG, SG, SF, PF and C; any other
                                ' value leaves the Position field unset in the new row.
                                If PlayerList.Item(iSelectedPID).Position = 1 Then
                                    Rs.Fields("Position").Value = "PG"
                                ElseIf PlayerList.Item(iSelectedPID).Position = 2 Then
                                    Rs.Fields("Position").Value = "SG"
                                ElseIf PlayerList.Item(iSelectedPID).Position = 3 Then
                                    Rs.Fields("Position").Value = "SF"
                                ElseIf PlayerList.Item(iSelectedPID).Position = 4 Then
                                    Rs.Fields("Position").Value = "PF"
                                ElseIf PlayerList.Item(iSelectedPID).Position = 5 Then
                                    Rs.Fields("Position").Value = "C"
                                End If
                                Rs.Fields("PlayerID").Value = PlayerList.Item(iSelectedPID).UniqueID
                                Rs.Fields("TeamID").Value = TeamList.Item(intOrder(iOverallPick)).TeamID
                                Rs.Update()
                                Rs.Close()
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(Rs)

                                ' The Transactions text uses the round-relative pick too: with 30
                                ' teams, overall pick 35 reads "pick #5 in round 2".
                                Rs = .OpenRecordset("Transactions")
                                Rs.AddNew()
                                Rs.Fields("PlayerID").Value = PlayerList.Item(iSelectedPID).UniqueID
                                Rs.Fields("PlayerName").Value = PlayerList.Item(iSelectedPID).GetFirstName & " " & PlayerList.Item(iSelectedPID).GetLastName
                                Rs.Fields("Day").Value = League.GameDate
                                Rs.Fields("Season").Value = League.SeasonID
                                If iCurrentDraftRound = 1 Then
                                    Rs.Fields("Transaction").Value = "Drafted by the " & TeamList.Item(intOrder(iOverallPick)).GetTeamName & " with pick #" & iOverallPick & " in round " & iCurrentDraftRound & " of the " & League.SeasonID & " draft"
                                Else
                                    Rs.Fields("Transaction").Value = "Drafted by the " & TeamList.Item(intOrder(iOverallPick)).GetTeamName & " with pick #" & iOverallPick - League.NumTeams & " in round " & iCurrentDraftRound & " of the " & League.SeasonID & " draft"
                                End If
                                Rs.Fields("TeamID").Value = TeamList.Item(intOrder(iOverallPick)).TeamID
                                Rs.Update()
                                Rs.Close()
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(Rs)
                                .Close()
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(Db)
                            End With
                            ' Draws a random jersey from a range set by position and retries until
                            ' JerseyCheck accepts it for the drafting team. Because Rnd is in [0,
                            ' 1), the ranges are 1 to 25 for positions 1 and 2, 15 to 44 for 3, 30
                            ' to 54 for 4 and 40 to 54 for 5.
                            k = False
                            Do Until k = True
                                If PlayerList.Item(iSelectedPID).Position = 1 Then
                                    j = Int(25 * Rnd()) + 1
                                ElseIf PlayerList.Item(iSelectedPID).Position = 2 Then
                                    j = Int(25 * Rnd()) + 1
                                ElseIf PlayerList.Item(iSelectedPID).Position = 3 Then
                                    j = Int(30 * Rnd()) + 15
                                ElseIf PlayerList.Item(iSelectedPID).Position = 4 Then
                                    j = Int(25 * Rnd()) + 30
                                ElseIf PlayerList.Item(iSelectedPID).Position = 5 Then
                                    j = Int(15 * Rnd()) + 40
                                End If
                                k = JerseyCheck(intOrder(iOverallPick), j)
                            Loop
                            ' j is stored here before it is reused as the team-loop counter below.
                            PlayerList.Item(iSelectedPID).JerseyNum = j
                            ' Ticker entries are offset by one from the overall pick, so pick 1
                            ' fills TickerList2(2).
                            TickerList2(iOverallPick + 1) = iOverallPick & ". " & UCase(TeamList.Item(intOrder(iOverallPick)).GetCityName & " - " & .Position & " " & .FirstName & " " & .LastName & " - " & .College)
                            ' Marks the pick as used for the team that held it. In round 1 that is
                            ' the team whose iOrigTeamPicks entry equals the overall pick, and in
                            ' round 2 the team whose DraftRank equals the round-relative pick.
                            If iCurrentDraftRound = 1 Then
                                For j = 1 To League.NumTeams
                                    If iOrigTeamPicks(j) = iOverallPick Then
                                        TeamList.Item(j).SetDraftPicks(False, iCurrentDraftRound)
                                    End If
                                Next j
                            Else
                                For j = 1 To League.NumTeams
                                    If TeamList.Item(j).DraftRank = iOverallPick - League.NumTeams Then
                                        TeamList.Item(j).SetDraftPicks(False, iCurrentDraftRound)
                                    End If
                                Next j
                            End If
                            ' Setting the counter to iNumProspects ends the search once the chosen player has
                            ' been handled.
                            l = iNumProspects
                        End If
                    End With
                Next l
            End If
            ' iOverallPick moves before FillDraftGrid, so the new credits are scored for the next
            ' team; iLastPickPID keeps the player just taken.
            iOverallPick = iOverallPick + 1
            iLastPickPID = iSelectedPID
            iSelectedPID = 0
            txtLastColumn.Text = 0
            ' The clock fields must agree: iSecondsLeft = iClockMinutes × 60 + iClockSeconds, so 300 is 5:00 and 120 is 2:00.
            If iCurrentDraftRound = 1 Then
                ' This uses the round as it stood before the increment. If iPicksPerRound is 30,
                ' pick 30 leaves iOverallPick at 31 and sets 5:00 here, then UpdateDraftBoard
                ' switches to round 2 and sets 2:00.
                iSecondsLeft = 300
                iClockMinutes = 5
                iClockSeconds = 0
            Else
                iSecondsLeft = 120
                iClockMinutes = 2
                iClockSeconds = 0
            End If
            ' The grid is rebuilt for the new team before UpdateDraftBoard runs, because
            ' UpdateDraftBoard may go on to call ChooseCPUPick.
            FillDraftGrid()
            runTickerTape()
            UpdateDraftBoard()
        End If
    End Sub
    ''' <summary>
    ''' Redraws the current round's board, handles the round switch and the end of the draft, and
    ''' refreshes the on-the-clock and next-team labels. While the draft runs, it then hands control
    ''' to SetPickButtons and ChooseCPUPick.
    ''' </summary>
    Private Sub UpdateDraftBoard()
        Dim j, k As Integer
        Dim i(30) As Short

        ' Slot k shows pick k + 1 of the current round: the name from the per-round arrays and the
        ' logo of team intOrder(k + 1), or of intOrder(k + 1 + NumTeams) in round 2.
        For k = 0 To League.NumTeams - 1
            If iCurrentDraftRound <= 2 Then
                labPicks(k).Text = sPickShortNames(k + 1, iCurrentDraftRound)
                ' The new image is set before the old one is disposed, so the control never shows
                ' a disposed Image; when the logo file is missing the slot is cleared.
                Dim oldLogo As Image = imgPickLogos(k).Image
                If iCurrentDraftRound = 1 Then
                    If fileExists(sTeamLogoFiles(intOrder(k + 1))) Then
                        imgPickLogos(k).Image = Image.FromFile(sTeamLogoFiles(intOrder(k + 1)))
                    Else
                        imgPickLogos(k).Image = Nothing
                    End If
                Else
                    If fileExists(sTeamLogoFiles(intOrder(k + 1 + League.NumTeams))) Then
                        imgPickLogos(k).Image = Image.FromFile(sTeamLogoFiles(intOrder(k + 1 + League.NumTeams)))
                    Else
                        imgPickLogos(k).Image = Nothing
                    End If
                End If
                If oldLogo IsNot Nothing Then oldLogo.Dispose()
            End If
        Next k
        ' Slots past the league size, up to index 31, are hidden; with 30 teams that hides slots
        ' 30 and 31.
        For k = League.NumTeams To 31
            imgPickLogos(k).Visible = False
            labPicks(k).Visible = False
        Next k
        ' iPicksPerRound + 1 starts round 2, and 2 × iPicksPerRound + 1 means both rounds are done. Round 3 stops the
        ' draft, disables the draft controls and stops Timer1.
        If (iOverallPick = iPicksPerRound + 1 Or iOverallPick = (iPicksPerRound * 2) + 1) Then
            ' Both CPU pick values are zeroed at a round change; assigning False to the Short
            ' stores 0.
            iCPUPickTime = 0
            iCPUPickPID = False
            If iOverallPick = iPicksPerRound + 1 Then
                iCurrentDraftRound = 2
            ElseIf iOverallPick = (iPicksPerRound * 2) + 1 Then
                iCurrentDraftRound = 3
            End If
            If iCurrentDraftRound = 1 Then
                iSecondsLeft = 300
                iClockMinutes = 5
                iClockSeconds = 0
            ElseIf iCurrentDraftRound = 2 Then
                iSecondsLeft = 120
                iClockMinutes = 2
                iClockSeconds = 0
            Else
                ' Round 3 zeroes the clock and shows 0:00 right away.
                iSecondsLeft = 0
                iClockMinutes = 0
                iClockSeconds = 0
                labClock.Text = iClockMinutes & ":" & Format(iClockSeconds, "00")
            End If
            If iCurrentDraftRound > 2 Then
                DraftGrid.Enabled = False
                butSelectPlayer.Enabled = False
                butSuggest.Enabled = False
                butCPUPick.Enabled = False
                butSkipPick.Enabled = False
                butCPUFinish.Enabled = False
                butDraftControl.Enabled = True
                bCPUFinishing = False
                bSkippingPicks = False
                Timer1.Enabled = False
                bDraftRunning = False
            End If
        End If
        ' The on-the-clock panel is refreshed only in rounds 1 and 2, so after the draft ends
        ' intOrder is not read past the last pick.
        If iCurrentDraftRound <= 2 Then
            Dim oldCurrentLogo As Image = imgCurrentLogo.Image
            If fileExists(sTeamLogoFiles(intOrder(iOverallPick))) Then
                imgCurrentLogo.Image = Image.FromFile(sTeamLogoFiles(intOrder(iOverallPick)))
            Else
                imgCurrentLogo.Image = Nothing
            End If
            If oldCurrentLogo IsNot Nothing Then oldCurrentLogo.Dispose()
            labCurrentTeam.Text = UCase(TeamList.Item(intOrder(iOverallPick)).GetTeamAbbrev)
            labCurrentRound.Text = "Round " & iCurrentDraftRound
            labCurrentPick.Text = "Pick #" & iOverallPick
        End If
        ' The next-team labels read intOrder up to iOverallPick + 2. Near the end of round 2 they go blank,
        ' leaving no entry past 2 × NumTeams.
        If iOverallPick <= (League.NumTeams * 2) - 2 Then
            labNext0.Text = TeamList.Item(intOrder(iOverallPick + 1)).GetTeamAbbrev
            labNext1.Text = TeamList.Item(intOrder(iOverallPick + 2)).GetTeamAbbrev
        ElseIf iOverallPick = (League.NumTeams * 2) - 1 Then
            labNext0.Text = TeamList.Item(intOrder(iOverallPick + 1)).GetTeamAbbrev
            labNext1.Text = ""
        ElseIf iOverallPick = (League.NumTeams * 2) Then
            labNext0.Text = ""
            labNext1.Text = ""
        End If
        ' Ending the draft clears bDraftRunning above, so neither SetPickButtons nor ChooseCPUPick
        ' runs after the last pick.
        If bDraftRunning = True Then
            SetPickButtons()
            ChooseCPUPick()
        End If
    End Sub
    ''' <summary>
    ''' Sets the buttons and position filters for whoever is on the clock. There are three cases: a
    ''' CPU team while picks go one at a time, a CPU team while the CPU finishes the draft, and a
    ''' human team, which gets the selection controls whatever bCPUFinishing holds.
    ''' </summary>
    Private Sub SetPickButtons()
        Dim i As Short
        If bHumanTeam(intOrder(iOverallPick)) = False And bCPUFinishing = False Then
            butSelectPlayer.Enabled = False
            butSuggest.Enabled = False
            butCPUPick.Enabled = True
            ' Skipping is offered to CPU teams only in rounds 1 and 2.
            If iCurrentDraftRound <= 2 Then
                butSkipPick.Enabled = True
            Else
                butSkipPick.Enabled = False
            End If
            For i = 1 To 5
                chkPositions(i).Enabled = False
            Next i
        ElseIf bHumanTeam(intOrder(iOverallPick)) = False And bCPUFinishing = True Then
            butSelectPlayer.Enabled = False
            butSuggest.Enabled = False
            butCPUPick.Enabled = False
            butSkipPick.Enabled = False
            For i = 1 To 5
                chkPositions(i).Enabled = False
            Next i
        Else
            butSelectPlayer.Enabled = True
            butSuggest.Enabled = True
            butCPUPick.Enabled = True
            butSkipPick.Enabled = False
            For i = 1 To 5
                chkPositions(i).Enabled = True
            Next i
            vl = True
        End If
        ' Past round 2 the three pick buttons are forced off, whichever case ran above.
        If iCurrentDraftRound > 2 Then
            butCPUPick.Enabled = False
            butSelectPlayer.Enabled = False
            butSuggest.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Builds sTeamsInDraftOrder: teams without a playoff seed first, then seeded teams, each group read from the
    ''' end of its sorted list.
    ''' </summary>
    Sub SortTeams()
        Dim i As Short
        Dim j As Integer
        Dim k As Short
        Dim m As clsSortedList

        m = New clsSortedList
        Array.Clear(sTeamsInDraftOrder, 0, sTeamsInDraftOrder.Length)
        m.Clear()
        j = 1
        ' Unseeded teams are keyed by their loss count as two-digit text, and a team with no games
        ' gets "99". Zero-padding keeps text order in step with the numbers: "09" comes before
        ' "10", whereas "9" would come after "10".
        For i = 1 To League.NumTeams
            If TeamList.Item(i).PlayoffSeed = 0 Then
                If TeamList.Item(i).Losses = 0 And TeamList.Item(i).Wins = 0 Then
                    m.Add(TeamList.Item(i).TeamID, Format(99, "00"))
                Else
                    m.Add(TeamList.Item(i).TeamID, Format(TeamList.Item(i).Losses, "00"))
                End If
                j = j + 1
            End If
        Next i
        ' DoEvents lets the form handle pending window messages before each sort, so UI events can
        ' run in the middle of this method.
        Application.DoEvents()
        m.Sort()
        Dim p As Integer
        ' Each slot from 1 to NumTeams is set to 0, which this String array holds as "0", so a
        ' slot that neither group fills reads "0" rather than Nothing.
        For p = 1 To League.NumTeams
            sTeamsInDraftOrder(p) = 0
        Next p
        ' k keeps the size of the unseeded group, so seeded teams start at slot k + 1. With 30
        ' teams and 14 unseeded, the unseeded teams fill slots 1 to 14 and the seeded teams fill
        ' 15 to 30.
        i = m.Count
        k = m.Count
        ' Reads the list from index Count down to 1 into slots 1 upward, so the last item after
        ' sorting goes first.
        For p = 1 To m.Count
            sTeamsInDraftOrder(p) = m.Item(i)
            i = i - 1
        Next p
        m.Clear()

        j = 1
        For i = 1 To League.NumTeams
            ' Seeded teams use the same two-digit loss key, without the special case for teams
            ' with no games.
            If TeamList.Item(i).PlayoffSeed > 0 Then
                m.Add(TeamList.Item(i).TeamID, Format(TeamList.Item(i).Losses, "00"))
                j = j + 1
            End If
        Next i
        Application.DoEvents()
        m.Sort()
        i = m.Count
        For p = 1 To m.Count
            sTeamsInDraftOrder(k + p) = m.Item(i)
            i = i - 1
        Next p
    End Sub
End Class
