' Fills a staff screen for the loaded team: a general manager panel and four coach slots, each
' with a photo, labels and fifteen rating bars, plus per-slot hire, fire and reorder buttons.
' ShowGM reads the team from TeamList and each person from NonPlayerList, and HiredCoach simply
' reruns it. The level check boxes rebuild CoachTable with unemployed computer coaches. Picking a
' grid row sets SelectedCoachID, ContractDemand and ContractYears for the chosen position.
' RatingBars is shared as one flat array: slot s uses indices 15*s to 15*s+14, with slot 0 being
' the GM.
Imports TORMETIX.modGlobal
Imports TORMETIX.modAudio
Partial Public Class frmStaff
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Yearly salary asked by the coach picked in CoachGrid, set by CoachGrid_SelectionChanged; 0
    ''' when nothing can be hired.
    ''' </summary>
    Dim ContractDemand As Integer
    ''' <summary>
    ''' Contract length paired with ContractDemand, set by the same handler.
    ''' </summary>
    Dim ContractYears As Short
    ''' <summary>
    ''' NonPlayerID of the grid row, read from grid column 8.
    ''' </summary>
    Dim SelectedCoachID As Short
    ''' <summary>
    ''' Fifteen bars per slot, slots 0 (GM) to 4 (coaches), so ShowGM touches indices 0 through 74.
    ''' </summary>
    Dim RatingBars() As PictureBox
    ''' <summary>
    ''' Button arrays are indexed 0 to 3 for coach slots 1 to 4, one lower than the label and image
    ''' arrays.
    ''' </summary>
    Dim butMoveDown() As Button, butMoveUp() As Button, butFire() As Button
    ''' <summary>
    ''' imgStaff and chkCoachLevel are indexed from 1 for coach slots or levels.
    ''' </summary>
    Dim butHireCoach() As Button, chkCoachLevel() As CheckBox, imgStaff() As PictureBox
    ''' <summary>
    ''' Label arrays use index 0 for the GM and 1 to 4 for coaches, matching the slot numbers in
    ''' labName_DoubleClick.
    ''' </summary>
    Dim labName() As Label, labAge() As Label, labContract() As Label, labSalary() As Label
    ''' <summary>
    ''' Rows hold name, age, experience, five ratings, NonPlayerID at position 8 and last name, in
    ''' the order ListUnemployedCoaches adds them.
    ''' </summary>
    Dim CoachTable As New DataTable

    ''' <summary>
    ''' Redraws the whole panel from the team data, so any change to GM or coach IDs is shown by
    ''' calling it again.
    ''' </summary>
    Private Sub ShowGM()
        ' The old image is disposed before it is replaced, because Image.FromFile keeps the file
        ' open for as long as the image lives.
        If imgTeamLogo.Image IsNot Nothing Then imgTeamLogo.Image.Dispose()
        If fileExists(League.GetLogoPath & TeamList.Item(League.TeamLoaded).GetLogoPath) Then
            imgTeamLogo.Image = Image.FromFile(League.GetLogoPath & TeamList.Item(League.TeamLoaded).GetLogoPath)
        Else
            imgTeamLogo.Image = Nothing
        End If

        If imgStaff0.Image IsNot Nothing Then imgStaff0.Image.Dispose()
        ' A GMID of 0 means no GM, and the Else branch blanks the panel.
        If TeamList.Item(League.TeamLoaded).GMID > 0 Then
            With NonPlayerList.Item(TeamList.Item(League.TeamLoaded).GMID)
                If fileExists(League.GetNonPlayerPhotoPath & .GetNonPlayerPhoto) Then
                    imgStaff0.Image = Image.FromFile(League.GetNonPlayerPhotoPath & .GetNonPlayerPhoto)
                Else
                    imgStaff0.Image = Nothing
                End If
                labName0.Text = .GetFirstName & " " & .GetLastName
                labAge0.Text = .Age
                labGMWinSeasons.Text = .GMWinSeasons
                labGMPlayoffs.Text = .GMPlayoffs
                labGMChampionships.Text = .GMTitles

                ' Bars are at most 75 pixels wide; 0 to 10 traits divide by 10 and 0 to 100
                ' ratings by 100, e.g. Personality 6 gives Int(75*0.6)=45 and an offensive rating
                ' of 80 gives 60.
                RatingBars(0).Width = Int(75 * (.Personality / 10))
                RatingBars(1).Width = Int(75 * (.Greed / 10))
                RatingBars(2).Width = Int(75 * (.GetEvalOff(1) / 100))
                RatingBars(3).Width = Int(75 * (.GetEvalDef(1) / 100))
                RatingBars(4).Width = Int(75 * (.GetEvalPot(1) / 100))
                RatingBars(5).Width = Int(75 * (.GetDevPlayer(1) / 100))
                RatingBars(6).Width = Int(75 * (.GetStrategy(1) / 100))
                RatingBars(7).Width = Int(75 * (.Rotation / 10))
                RatingBars(8).Width = Int(75 * (.PlayerPref / 10))
                RatingBars(9).Width = Int(75 * (.DefIntesity / 10))
                RatingBars(10).Width = Int(75 * (.CrashDefReb / 10))
                RatingBars(11).Width = Int(75 * (.FullCtD / 10))
                RatingBars(12).Width = Int(75 * (.ZoneD / 10))
                RatingBars(13).Width = Int(75 * (.CrashOffReb / 10))
                RatingBars(14).Width = Int(75 * (.OffPace / 10))

                ' Offered only in local mode when the GM is the loaded user and the head coach
                ' slot (1) is empty.
                If League.LocalMode = True And .NonPlayerID = UserLoaded And TeamList.Item(League.TeamLoaded).GetCoachID(1) = 0 Then
                    butBecomeCoach.Enabled = True
                Else
                    butBecomeCoach.Enabled = False
                End If

            End With
        Else
            imgStaff0.Image = Nothing
            labName0.Text = ""
            labAge0.Text = ""
            labGMWinSeasons.Text = ""
            labGMPlayoffs.Text = ""
            labGMChampionships.Text = ""
            Dim CC As Short
            ' Zero width hides the GM's fifteen bars.
            For CC = 0 To 14
                RatingBars(CC).Width = 0
            Next
            butBecomeCoach.Enabled = False
        End If

        'Coach Stuff
        Dim CoachCount As Short

        ' Slots 1 to 4 are filled the same way as the GM, with contract and salary added.
        For CoachCount = 1 To 4
            If imgStaff(CoachCount).Image IsNot Nothing Then imgStaff(CoachCount).Image.Dispose()
            If TeamList.Item(League.TeamLoaded).GetCoachID(CoachCount) > 0 Then
                With NonPlayerList.Item(TeamList.Item(League.TeamLoaded).GetCoachID(CoachCount))
                    If fileExists(League.GetNonPlayerPhotoPath & .GetNonPlayerPhoto) Then
                        imgStaff(CoachCount).Image = Image.FromFile(League.GetNonPlayerPhotoPath & .GetNonPlayerPhoto)
                    Else
                        imgStaff(CoachCount).Image = Nothing
                    End If
                    labName(CoachCount).Text = .GetFirstName & " " & .GetLastName
                    labAge(CoachCount).Text = .Age
                    labContract(CoachCount).Text = .ContractYears & " yrs"
                    ' Salary uses the first contract year; the format groups thousands, so 75000
                    ' shows as 75,000.
                    labSalary(CoachCount).Text = "$" & Format(.GetContractYear(1), "0,000")

                    ' Only the head coach gets the record labels; the stat set is chosen by the
                    ' coach's TeamID band.
                    If CoachCount = 1 Then
                        ' TeamID 1 to 32 reads set 1, 33 to 48 set 2, and higher IDs set 3; e.g.
                        ' TeamID 40 reads set 2.
                        If .TeamID <= 32 Then
                            labCoachExp.Text = .GetExperience(1)
                            labCoachRecord.Text = .GetWins(1) & "-" & .GetLosses(1)
                            labCoachPlayoffs.Text = .GetPlayoffs(1)
                            labCoachChampionships.Text = .GetTitles(1)
                        ElseIf .TeamID <= 48 Then
                            labCoachExp.Text = .GetExperience(2)
                            labCoachRecord.Text = .GetWins(2) & "-" & .GetLosses(2)
                            labCoachPlayoffs.Text = .GetPlayoffs(2)
                            labCoachChampionships.Text = .GetTitles(2)
                        Else
                            labCoachExp.Text = .GetExperience(3)
                            labCoachRecord.Text = .GetWins(3) & "-" & .GetLosses(3)
                            labCoachPlayoffs.Text = .GetPlayoffs(3)
                            labCoachChampionships.Text = .GetTitles(3)
                        End If
                    End If

                    ' Same scaling as the GM bars, shifted by 15 per slot; slot 2 fills bars 30 to
                    ' 44.
                    RatingBars(15 * CoachCount + 0).Width = Int(75 * (.Personality / 10))
                    RatingBars(15 * CoachCount + 1).Width = Int(75 * (.Greed / 10))
                    RatingBars(15 * CoachCount + 2).Width = Int(75 * (.GetEvalOff(1) / 100))
                    RatingBars(15 * CoachCount + 3).Width = Int(75 * (.GetEvalDef(1) / 100))
                    RatingBars(15 * CoachCount + 4).Width = Int(75 * (.GetEvalPot(1) / 100))
                    RatingBars(15 * CoachCount + 5).Width = Int(75 * (.GetDevPlayer(1) / 100))
                    RatingBars(15 * CoachCount + 6).Width = Int(75 * (.GetStrategy(1) / 100))
                    RatingBars(15 * CoachCount + 7).Width = Int(75 * (.Rotation / 10))
                    RatingBars(15 * CoachCount + 8).Width = Int(75 * (.PlayerPref / 10))
                    RatingBars(15 * CoachCount + 9).Width = Int(75 * (.DefIntesity / 10))
                    RatingBars(15 * CoachCount + 10).Width = Int(75 * (.CrashDefReb / 10))
                    RatingBars(15 * CoachCount + 11).Width = Int(75 * (.FullCtD / 10))
                    RatingBars(15 * CoachCount + 12).Width = Int(75 * (.ZoneD / 10))
                    RatingBars(15 * CoachCount + 13).Width = Int(75 * (.CrashOffReb / 10))
                    RatingBars(15 * CoachCount + 14).Width = Int(75 * (.OffPace / 10))

                End With

                'fix buttons
                If CoachCount = 1 Then
                    ' The Tag tells the shared hire button whether the slot is filled ("Extend
                    ' Coach") or empty ("Hire Coach").
                    butHireCoach(CoachCount - 1).Tag = "Extend Coach"
                    butHireCoach(CoachCount - 1).Enabled = True
                    butFire(CoachCount - 1).Enabled = True
                    butMoveUp(CoachCount - 1).Enabled = False
                    If TeamList.Item(League.TeamLoaded).GetCoachID(2) > 0 Then
                        butMoveDown(CoachCount - 1).Enabled = False
                    Else
                        butMoveDown(CoachCount - 1).Enabled = True
                    End If
                ElseIf CoachCount = 2 Then
                    butHireCoach(CoachCount - 1).Tag = "Extend Coach"
                    butHireCoach(CoachCount - 1).Enabled = True
                    butFire(CoachCount - 1).Enabled = True
                    If TeamList.Item(League.TeamLoaded).GetCoachID(1) > 0 Then
                        butMoveUp(CoachCount - 1).Enabled = False
                    Else
                        butMoveUp(CoachCount - 1).Enabled = True
                    End If
                    If TeamList.Item(League.TeamLoaded).GetCoachID(3) > 0 Then
                        butMoveDown(CoachCount - 1).Enabled = False
                    Else
                        butMoveDown(CoachCount - 1).Enabled = True
                    End If
                ElseIf CoachCount = 3 Then
                    butHireCoach(CoachCount - 1).Tag = "Extend Coach"
                    butHireCoach(CoachCount - 1).Enabled = True
                    butFire(CoachCount - 1).Enabled = True
                    If TeamList.Item(League.TeamLoaded).GetCoachID(2) > 0 Then
                        butMoveUp(CoachCount - 1).Enabled = False
                    Else
                        butMoveUp(CoachCount - 1).Enabled = True
                    End If
                    If TeamList.Item(League.TeamLoaded).GetCoachID(4) > 0 Then
                        butMoveDown(CoachCount - 1).Enabled = False
                    Else
                        butMoveDown(CoachCount - 1).Enabled = True
                    End If
                ElseIf CoachCount = 4 Then
                    butHireCoach(CoachCount - 1).Tag = "Extend Coach"
                    butHireCoach(CoachCount - 1).Enabled = True
                    butFire(CoachCount - 1).Enabled = True
                    If TeamList.Item(League.TeamLoaded).GetCoachID(3) > 0 Then
                        butMoveUp(CoachCount - 1).Enabled = False
                    Else
                        butMoveUp(CoachCount - 1).Enabled = True
                    End If
                    butMoveDown(CoachCount - 1).Enabled = False
                End If

            Else
                ' For an empty slot only hiring stays possible; fire and both moves are turned
                ' off.
                imgStaff(CoachCount).Image = Nothing
                labName(CoachCount).Text = ""
                labAge(CoachCount).Text = ""
                labContract(CoachCount).Text = ""
                labSalary(CoachCount).Text = ""
                If CoachCount = 1 Then
                    labCoachExp.Text = ""
                    labCoachRecord.Text = ""
                    labCoachPlayoffs.Text = ""
                    labCoachChampionships.Text = ""
                End If
                Dim CC As Short
                For CC = 0 To 14
                    RatingBars(15 * CoachCount + CC).Width = 0
                Next

                butHireCoach(CoachCount - 1).Tag = "Hire Coach"
                butHireCoach(CoachCount - 1).Enabled = True
                butFire(CoachCount - 1).Enabled = False
                butMoveUp(CoachCount - 1).Enabled = False
                butMoveDown(CoachCount - 1).Enabled = False

            End If
        Next CoachCount

        ' When a user is loaded who is not this team's GM, every staff button and the coach list
        ' are locked. With UserLoaded at 0, the settings made above stay.
        If UserLoaded <> TeamList.Item(League.TeamLoaded).GMID And UserLoaded > 0 Then
            For CoachCount = 0 To 3
                butHireCoach(CoachCount).Enabled = False
                butFire(CoachCount).Enabled = False
                butMoveUp(CoachCount).Enabled = False
                butMoveDown(CoachCount).Enabled = False
            Next
            butViewCoaches.Enabled = False
        Else
            butViewCoaches.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Public hook for other forms to refresh the panel after a hire.
    ''' </summary>
    Public Sub HiredCoach()
        ShowGM()
    End Sub

    ''' <summary>
    ''' Rebuilds CoachTable from scratch, keeping coaches with no team (TeamID 0) who are not human.
    ''' </summary>
    Private Sub ListUnemployedCoaches()
        CoachTable.Clear()

        Dim CoachCount As Short
        Dim X As Short
        For CoachCount = 1 To NonPlayerList.Count
            If NonPlayerList.Item(CoachCount).TeamID = 0 And NonPlayerList.Item(CoachCount).IsCoach = True And NonPlayerList.Item(CoachCount).IsHuman = False Then
                Dim add As Boolean
                add = False
                ' A coach qualifies if his CoachLevel is at least any checked level, so in effect
                ' at least the lowest checked one; with boxes 3 and 4 checked, levels 3 and 4
                ' qualify and level 2 does not. With no box checked nobody is listed.
                For X = 1 To 4
                    If chkCoachLevel(X).CheckState = CheckState.Checked Then
                        If NonPlayerList.Item(CoachCount).CoachLevel >= X Then
                            add = True
                        End If
                    End If
                Next
                If add = True Then
                    With NonPlayerList.Item(CoachCount)
                        Dim ck As Short
                        ' Experience column uses set 1 for league 1, set 2 for league 2, set 3
                        ' above that; for a LeagueLoaded below 1 ck keeps its default 0.
                        If League.LeagueLoaded = 1 Then
                            ck = 1
                        ElseIf League.LeagueLoaded = 2 Then
                            ck = 2
                        ElseIf League.LeagueLoaded > 2 Then
                            ck = 3
                        End If
                        CoachTable.Rows.Add(.GetFirstName & " " & .GetLastName, .Age, .GetExperience(ck), .GetEvalOff(1), .GetEvalDef(1), .GetEvalPot(1), .GetDevPlayer(1), .GetStrategy(1), .NonPlayerID, .GetLastName)
                    End With
                End If
            End If
        Next CoachCount

    End Sub

    ''' <summary>
    ''' Any level box change reruns the whole filter.
    ''' </summary>
    Private Sub chkCoachLevel_Click(ByVal Sender As Object, ByVal e As System.EventArgs)
        ListUnemployedCoaches()
    End Sub

    ''' <summary>
    ''' Opens the person card for the GM or coach whose name label was double-clicked.
    ''' </summary>
    Private Sub labName_DoubleClick(ByVal Sender As Object, ByVal e As System.EventArgs)
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        'open up the right coach
        Dim coachnum As Short

        Dim CoachCount As Short
        ' The sender is matched by control name over labels 0 to 4; with no match coachnum stays 0
        ' and the GM is opened.
        For CoachCount = 0 To 4
            If labName(CoachCount).Name = Sender.name Then
                coachnum = CoachCount
            End If
        Next CoachCount

        If coachnum = 0 Then
            If TeamList.Item(League.TeamLoaded).GMID > 0 Then
                ' The ID goes into the card's text box before FormatCard and ShowCard run, and the
                ' card is hidden first while it is rebuilt.
                frmNonPlayerCard.txtNPID.Text = TeamList.Item(League.TeamLoaded).GMID
                frmNonPlayerCard.Visible = False
                frmNonPlayerCard.FormatCard()
                frmNonPlayerCard.ShowCard(0, False)
            End If
        Else
            ' Empty coach slots (ID 0) open nothing.
            If TeamList.Item(League.TeamLoaded).GetCoachID(coachnum) > 0 Then
                frmNonPlayerCard.txtNPID.Text = TeamList.Item(League.TeamLoaded).GetCoachID(coachnum)
                frmNonPlayerCard.Visible = False
                frmNonPlayerCard.FormatCard()
                frmNonPlayerCard.ShowCard(0, False)
            End If
        End If
    End Sub


    ''' <summary>
    ''' Prices the selected coach for the position in cmbPosition and turns the hire button on or
    ''' off.
    ''' </summary>
    Private Sub CoachGrid_SelectionChanged(ByVal Sender As Object, ByVal e As System.EventArgs) Handles CoachGrid.SelectionChanged
        ' Only runs while a position can be chosen and the grid has rows; otherwise the selection
        ' is cleared.
        If cmbPosition.Enabled = True And CoachGrid.RowCount > 0 Then
            SelectedCoachID = CoachGrid.Item(8, CoachGrid.CurrentRow.Index).Value
            If SelectedCoachID > 0 Then
                ' A coach whose level is below the position value refuses, with no demand.
                If NonPlayerList.Item(SelectedCoachID).CoachLevel < cmbPosition.SelectedValue Then
                    butHire.Enabled = False
                    ContractDemand = 0
                    ContractYears = 0
                    labReqSalary.Text = "Not Interested"
                Else
                    butHire.Enabled = True
                    ' Teams within League.NumTeams use the coach's own demand for this team; for
                    ' higher team numbers a fixed one-year price applies.
                    If League.TeamLoaded <= League.NumTeams Then
                        ContractDemand = NonPlayerList.Item(SelectedCoachID).GetCurrentDemand(League.TeamLoaded)
                        ContractYears = NonPlayerList.Item(SelectedCoachID).GetYearsDemand(League.TeamLoaded)
                        labReqSalary.Text = "$" & Format(ContractDemand, "0,000") & " per year / " & ContractYears & " years"
                    Else
                        ' Fixed price falls 20,000 per position step, e.g. position 2 gives 100000
                        ' - 40000 = 60,000 for 1 year.
                        ContractDemand = 100000 - cmbPosition.SelectedValue * 20000
                        ContractYears = 1
                        labReqSalary.Text = "$" & Format(ContractDemand, "0,000") & " per year / " & ContractYears & " years"
                    End If
                End If
            Else
                ' A row whose ID is not positive cannot be hired.
                ContractDemand = 0
                ContractYears = 0
                labReqSalary.Text = " "
                butHire.Enabled = False
            End If
        Else
            SelectedCoachID = 0
            ContractDemand = 0
            labReqSalary.Text = " "
            butHire.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Clicking the first column header sorts by the column named lname, ascending, instead of by
    ''' the full name string.
    ''' </summary>
    Private Sub CoachGrid_ColumnHeaderMouseClick(ByVal Sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles CoachGrid.ColumnHeaderMouseClick
        If e.ColumnIndex = 0 Then
            CoachGrid.Sort(CoachGrid.Columns("lname"), System.ComponentModel.ListSortDirection.Ascending)
        End If
    End Sub
End Class
