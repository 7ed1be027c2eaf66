' Runs the top toolbar of the league screen: a user picker plus buttons that open the other league
' forms, advance the calendar, and load or save leagues. LoadUser fills the picker from the human
' entries in NonPlayerList. Picking an entry sets League.TeamLoaded, League.LeagueLoaded and
' UserLoaded, opens the matching office through ShowOffice, and rebuilds the displayed ratings in
' SetupRatingDisplay. Advance_Click runs the jobs for the current League.GameDate before moving
' the date, then refreshes whichever office is open. Most navigation buttons share one hover
' scheme in which imgBox holds the button's image while the pointer is over it. UpdateTeam and
' DivisionSort share the div* arrays to show the loaded team's record and games back.
Imports System.IO
Imports System.Runtime.InteropServices

Public Class frmTopBar

    ''' <summary>
    ''' Kept False while LoadUser rebinds cmbUser, so the SelectedIndexChanged events raised by
    ''' clearing and rebinding return early instead of switching users. It is set True just before
    ''' the saved user is reselected, so that one selection does open an office.
    ''' </summary>
    Private bUserListReady As Boolean
    ''' <summary>
    ''' Binding source for cmbUser: one ValueDescriptionPair per human user, sorted by name, then a
    ''' last entry with value 0 for the commissioner's office. LoadUser replaces it with a new list
    ''' on every call.
    ''' </summary>
    Private userItems As New ArrayList

    ''' <summary>
    ''' Attaches the bar to frmBackground as an MDI child, loads its backdrop from the graphics
    ''' resource folder under the install directory, and pins it at a fixed spot near the parent's
    ''' top-left corner.
    ''' </summary>
    Private Sub Form_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Me.MdiParent = frmBackground
        Me.BackgroundImage = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/topbar.res")
        Me.Left = 3
        Me.Top = 26
    End Sub

    ''' <summary>
    ''' Rebuilds the user picker and shows the bar. Human entries are copied into 1-based arrays
    ''' (slot 0 unused), sorted by full name, and bound with the commissioner entry appended. The
    ''' entry whose value equals UserLoaded is then reselected, which opens that office through
    ''' cmbUser_SelectedIndexChanged. Example: humans Lee Ann (ID 4) and Kim Bo (ID 2) give the list
    ''' Kim Bo(2), Lee Ann(4), Commissioner's Office(0); with UserLoaded = 4, index 1 is selected.
    ''' </summary>
    Public Sub LoadUser()
        Dim x As Short
        Dim i, j As Short
        Dim intTeam(NonPlayerList.Count) As Short
        Dim VarHoldString As String
        Dim strList(NonPlayerList.Count) As String
        Dim j2, k As Short

        ' Set before any change to cmbUser so the selection events raised while unbinding and
        ' rebinding are ignored.
        bUserListReady = False

        'Get the total number of users first.
        j = 0
        ' j counts the humans found and doubles as the top used index in strList and intTeam.
        ' intTeam holds the NonPlayerID rather than a team ID, and that ID becomes the entry's
        ' value in the picker.
        For x = 1 To NonPlayerList.Count()
            If NonPlayerList.Item(x).IsHuman Then
                j = j + 1
                strList(j) = NonPlayerList.Item(x).GetFirstName & " " & NonPlayerList.Item(x).GetLastName
                intTeam(j) = NonPlayerList.Item(x).NonPlayerID
            End If
        Next x


        ' Bubble sort by display name that moves each ID together with its name so the two stay
        ' paired. j passes of j - 1 comparisons each are enough to finish. Equal names are not
        ' swapped, so they keep their order from NonPlayerList; with one or no human the inner
        ' loop does not run.
        For i = 1 To j
            For k = 1 To j - 1
                If strList(k) > strList(k + 1) Then
                    VarHoldString = strList(k)
                    strList(k) = strList(k + 1)
                    strList(k + 1) = VarHoldString
                    j2 = intTeam(k)
                    intTeam(k) = intTeam(k + 1)
                    intTeam(k + 1) = j2
                End If
            Next k
        Next i

        ' A new list each time: the binding keeps its place per list, and with the last user's place
        ' kept, clearing the selection below moved it to the first entry (Mono), so selecting
        ' that entry raised no change and opened no office.
        userItems = New ArrayList

        ' The data source is cleared before Items.Clear, because a ComboBox does not allow its
        ' Items to be changed while DataSource is set.
        cmbUser.DataSource = Nothing
        cmbUser.Items.Clear()

        'Put each user in the list.
        For i = 1 To j
            userItems.Add(New ValueDescriptionPair(intTeam(i), strList(i)))
        Next i

        'Add in the commish office.
        userItems.Add(New ValueDescriptionPair(0, "Commissioner's Office"))

        'Now add in the teams FYI...
        With cmbUser
            ' DisplayMember and ValueMember are set before DataSource, so the binding uses
            ' Description for the text and Value (the NonPlayerID, or 0 for the commissioner) for
            ' SelectedValue.
            .DisplayMember = "Description"
            .ValueMember = "Value"
            .DataSource = userItems
        End With

        ' Clearing the selection while the guard is still down means no office opens here; an
        ' entry is picked only by the loop below.
        cmbUser.SelectedIndex = -1

        ' Raised before the reselect loop on purpose: the SelectedIndex assignment there is what
        ' fires the handler that loads the office.
        bUserListReady = True

        'Get the last one selected (or go to the last loaded)
        For x = 0 To j
            ' x runs from 0 to j, covering the j users and the commissioner entry at index j, so
            ' UserLoaded = 0 reselects the commissioner. If UserLoaded matches no entry, the index
            ' stays -1 and no office is opened.
            If userItems.Item(x).value = UserLoaded Then cmbUser.SelectedIndex = x
        Next

        ' The power bar is shown together with this bar each time the user list is rebuilt.
        Me.Visible = True
        cmbUser.Visible = True
        frmPowerBar.Visible = True
        ShowDate()

    End Sub

    ''' <summary>
    ''' Chooses between the two creation forms by comparing this form's Name property with
    ''' frmMainMenu.
    ''' </summary>
    Private Sub Create_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butCreate.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        If Me.Name = "frmMainMenu" Then
            frmCreate.Show()
        Else
            frmCreateNew.Show()
        End If

    End Sub

    ''' <summary>
    ''' Toggles sound by the button caption. When it reads Sound On, g_iSound becomes 0 and the
    ''' caption flips to Sound Off; otherwise g_iSound becomes 1 and the caption reads Sound On. The
    ''' caption is the only state kept here, so it must start in step with g_iSound. The beep plays
    ''' before the switch, so turning sound off still beeps once.
    ''' </summary>
    Private Sub Sound_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butSound.Click
        Dim SoundSwitch As Short

        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        If butSound.Text = "Sound On" Then
            SoundSwitch = 0
            butSound.Text = "Sound Off"
            g_iSound = SoundSwitch
        Else
            SoundSwitch = 1
            butSound.Text = "Sound On"
            g_iSound = SoundSwitch
        End If
    End Sub

    Private Sub Credits_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butCredits.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        frmCredits.Show()
    End Sub


    Private Sub Web_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butWeb.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        ' ShellExecute with a null verb runs the default action for the target, here the system
        ' handler for a web address; the last argument is the show-normal window flag.
        ShellExecute(0, Nothing, "www.gamesite.example", Nothing, Nothing, 1) ' SW_SHOWNORMAL
    End Sub

    Private Sub Help_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butHelp.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        ' The help PDF under the install directory's help folder is opened through its file
        ' association, outside the game.
        ShellExecute(0, Nothing, My.Application.Info.DirectoryPath & "/help/DDSPB2Help.pdf", Nothing, Nothing, 1) ' SW_SHOWNORMAL
    End Sub

    Private Sub Options_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butOptions.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        frmOptions.Show()
    End Sub

    ''' <summary>
    ''' Advances the league one step. The Select runs the jobs bound to the current League.GameDate
    ''' first, then the date is moved, and last the open office is refreshed so it shows the new
    ''' day. The advance and action buttons are both disabled at the start, and this handler does
    ''' not enable them again.
    ''' </summary>
    Private Sub Advance_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butAdvance.Click

        Dim rsSummerRoster As New CRosterSummerSetup
        Dim EndSeason As New CEndSeason
        Dim tmpEuroDraft As Integer
        Dim clsEuroGen As New CEuroGen
        Dim i As Short
        Dim x As Integer

        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        ' Puts back the image that MouseEnter moved into imgBox; the button was left blank while
        ' hovered.
        butAdvance.Image = imgBox.Image
        'disable it so it doesn't pop up with the tooltip
        butAdvance.Enabled = False
        butAction.Enabled = False

        imgAdvanceDisabled.Visible = True

        If frmOffice.fraEmail.Visible Then frmOffice.fraEmail.Visible = False

        ' Each Case is a value of League.GameDate with its own batch of league jobs, and days not
        ' listed only advance. A range such as 2 To 8 repeats its jobs on every day in the range.
        Select Case League.GameDate
            Case 107
                FixRosters()
                AIDLAssign()
            Case 364
                OwnerChange()
            Case 365
                AIFrontOfficeMoves()
                ' SeasonID is raised before the new demands, contracts and owner plans are set, so
                ' those three calls run against the new season.
                League.SeasonID = League.SeasonID + 1
                EndSeason.SetNewDemands()
                EndSeason.UpdateContracts()
                EndSeason.SetOwnerPlans()

                If Not League.IgnoreForeign Then

                    With frmPopup
                        .Show()
                        .imgProgressBar.Width = 0
                        .imgProgressBar.Visible = True
                        ' iProgress is set to 72, the number of steps in the loop below: 49 To 120
                        ' gives 120 - 49 + 1 = 72 calls, and each adds 1 to iIncrements before
                        ' MoveBar redraws the bar.
                        iProgress = 72
                        iIncrements = 0
                        .labMessage.Text = "Creating Foreign Rookies"
                        ' DoEvents lets the popup paint before the long loop holds the UI thread.
                        System.Windows.Forms.Application.DoEvents()
                    End With

                    ' MakeEuroRookies is called once for each value from 49 to 120, the same range
                    ' of team IDs that SetupRatingDisplay treats as the foreign block.
                    For tmpEuroDraft = 49 To 120
                        clsEuroGen.MakeEuroRookies(tmpEuroDraft)
                        iIncrements += 1
                        frmPopup.MoveBar()
                    Next tmpEuroDraft

                    frmPopup.Close()
                End If

            Case 2 To 8
                Call AICoachOffers()
                ' Workouts run only on day 7, after that day's coach offers.
                If League.GameDate = 7 Then
                    WorkoutPlayers()
                End If
            Case 11
                ContractDecisions()

            Case 13
                SummerTeamSetup()

                SignSummerLeague(True, True)

                ' Every team's summer roster is initialized here, after SummerTeamSetup has filled
                ' the empty human rosters and SignSummerLeague has run.
                For x = 1 To League.NumTeams
                    rsSummerRoster.Initialize(x, False)
                Next x
                SetupSummerStats()

            Case 27 To 46
                AIFAOffers()

            Case 103
                RookieOptionDecisions()
            Case 106
                RunTC()

        End Select

        ' Day 0 with InitialDraft set does not advance at all. Day 103 passes 3 to AdvanceDate,
        ' and every other day passes 1.
        If League.GameDate = 0 Then
            If League.InitialDraft Then

            Else
                AdvanceDate(1)
            End If
        ElseIf League.GameDate = 103 Then
            AdvanceDate(3)

        Else
            AdvanceDate(1)

        End If

        ' Walks the open forms from the last to the first. At the first office found it refreshes
        ' that office and sets i to 0, and the Step -1 then takes i to -1 and ends the loop, so at
        ' most one office is refreshed. i - 1 turns the count-based counter into the collection's
        ' zero-based index.
        For i = My.Application.OpenForms.Count To 1 Step -1
            If My.Application.OpenForms(i - 1).Name = "frmOffice" Then
                frmOffice.DisplayUser()
                i = 0
            ElseIf (My.Application.OpenForms(i - 1).Name = "frmCommishOffice") Then
                frmCommishOffice.CheckEmail()
                i = 0
            End If
        Next i

    End Sub

    ''' <summary>
    ''' Hover scheme shared by the navigation buttons: the button's image moves into imgBox and the
    ''' button goes blank while the pointer is over it. MouseLeave, or the button's click handler,
    ''' copies it back. imgBox holds a single image, so it reflects the last button entered.
    ''' </summary>
    Private Sub Advance_MouseEnter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butAdvance.MouseEnter
        imgBox.Image = butAdvance.Image
        butAdvance.Image = Nothing
        ToolTip1.SetToolTip(butAdvance, "Advance")
    End Sub

    ''' <summary>
    ''' Restores the image that MouseEnter stored in imgBox.
    ''' </summary>
    Private Sub Advance_MouseLeave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butAdvance.MouseLeave
        butAdvance.Image = imgBox.Image
    End Sub

    Private Sub PlaySim_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butPlaySim.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        butPlaySim.Image = imgBox.Image
        ' A TeamLoaded of 0 or below (the commissioner, or a user with no team) is forced to team
        ' 1 so the schedule form has a team to show.
        If League.TeamLoaded <= 0 Then League.TeamLoaded = 1
        frmDaySchedule.Show()
        ' UnloadActiveForms is passed the name of the form just shown; most navigation clicks here
        ' follow this show-then-unload order.
        UnloadActiveForms("frmDaySchedule")
    End Sub

    Private Sub PlaySim_MouseEnter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butPlaySim.MouseEnter
        imgBox.Image = butPlaySim.Image
        butPlaySim.Image = Nothing
        ToolTip1.SetToolTip(butPlaySim, "Play/Sim Games")
    End Sub

    Private Sub PlaySim_MouseLeave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butPlaySim.MouseLeave
        butPlaySim.Image = imgBox.Image
    End Sub

    ''' <summary>
    ''' Switches the active user. SelectedValue is the NonPlayerID, or 0 for the commissioner entry.
    ''' The handler sets TeamLoaded, LeagueLoaded and UserLoaded, may divert to frmLoadLeague in a
    ''' multiplayer league, and otherwise opens the office and then rebuilds ratings. That order
    ''' matters because SetupRatingDisplay reads UserLoaded.
    ''' </summary>
    Private Sub cmbUser_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbUser.SelectedIndexChanged

        ' Ignores the events that LoadUser raises while rebinding the list.
        If bUserListReady = False Then
            Exit Sub
        End If

        'Load up all the user's teams.
        If cmbUser.SelectedValue > 0 Then
            ' A user whose TeamID is 0 or less has no team, and TeamLoaded -1 marks that case,
            ' distinct from the 0 used for the commissioner below.
            If NonPlayerList.Item(cmbUser.SelectedValue).TeamID > 0 Then

                League.TeamLoaded = NonPlayerList.Item(cmbUser.SelectedValue).TeamID

                ' Team IDs map to league numbers by range: 1 to 32 is league 1, 33 to 48 is league
                ' 2, and anything above 48 is league 3. Example: TeamID 40 sets LeagueLoaded to 2.
                If NonPlayerList.Item(cmbUser.SelectedValue).TeamID <= 32 Then
                    League.LeagueLoaded = 1
                ElseIf NonPlayerList.Item(cmbUser.SelectedValue).TeamID <= 48 Then
                    League.LeagueLoaded = 2
                Else
                    League.LeagueLoaded = 3
                End If

            Else
                League.TeamLoaded = -1
                League.LeagueLoaded = 1
            End If

            UserLoaded = cmbUser.SelectedValue

        Else
            League.TeamLoaded = 0
            League.LeagueLoaded = 1
            UserLoaded = cmbUser.SelectedValue
        End If

        'If we are in a MP league, show the plyr list when the user switches...
        If League.IsMPLeague Then
            ' In a multiplayer league, the first change sets g_iPopUpState to 1 and opens the
            ' office as usual. A later change while the flag is 1 instead opens frmLoadLeague on
            ' the same entry, closes frmOffice, clears the flag and returns without opening an
            ' office or rebuilding ratings.
            If g_iPopUpState = 1 Then
                frmLoadLeague.Show()
                frmLoadLeague.cmbUsers.SelectedIndex = cmbUser.SelectedIndex
                frmOffice.Close()
                g_iPopUpState = 0
                Exit Sub
            End If

            g_iPopUpState = 1
        End If

        ' ShowOffice repeats the team mapping above with different fallbacks. After this call,
        ' TeamLoaded is 1 rather than -1 or 0 for a user without a team and for the commissioner.
        Call ShowOffice()

        'Set the right spot and eval... 
        Call SetupRatingDisplay()


    End Sub

    ''' <summary>
    ''' Applies the selected entry to League.TeamLoaded and League.LeagueLoaded, then opens either
    ''' the commissioner's office (UserLoaded 0) or the user's office with the team panel refreshed.
    ''' Unlike the selection handler, entries with no team fall back to team 1 in league 1, so
    ''' TeamLoaded is positive once this returns. Called from the selection handler and from the
    ''' News and Office buttons.
    ''' </summary>
    Public Sub ShowOffice()

        If cmbUser.SelectedValue > 0 Then
            If NonPlayerList.Item(cmbUser.SelectedValue).TeamID > 0 Then

                League.TeamLoaded = NonPlayerList.Item(cmbUser.SelectedValue).TeamID

                If NonPlayerList.Item(cmbUser.SelectedValue).TeamID <= 32 Then
                    League.LeagueLoaded = 1
                ElseIf NonPlayerList.Item(cmbUser.SelectedValue).TeamID <= 48 Then
                    League.LeagueLoaded = 2
                Else
                    League.LeagueLoaded = 3
                End If
            Else
                League.TeamLoaded = 1
                League.LeagueLoaded = 1
            End If
        Else
            League.TeamLoaded = 1
            League.LeagueLoaded = 1
        End If

        ' Both offices close first, as when the main menu loads a league, so the office shown is
        ' loaded anew for this user and sits on top.
        UnloadActiveForms("frmMainMenu")

        ' Branches on UserLoaded rather than on the combo, so UserLoaded must be set before this
        ' runs; the selection handler sets it first. For the commissioner, the team panel is
        ' blanked and the old logo is disposed before its reference is dropped.
        If UserLoaded = 0 Then
            Me.labPlace.Text = ""
            Me.labRecord.Text = ""
            If Me.imgSmallLogo.Image IsNot Nothing Then Me.imgSmallLogo.Image.Dispose()
            Me.imgSmallLogo.Image = Nothing
            frmCommishOffice.Show()
            frmCommishOffice.Visible = True
            UnloadActiveForms("frmCommishOffice")
        Else
            ' UpdateTeam runs before the office is shown so the record, logo and games-back labels
            ' match the team just loaded.
            UpdateTeam()

            frmOffice.Show()
            frmOffice.Visible = True
            UnloadActiveForms("frmOffice")
        End If
    End Sub

    ''' <summary>
    ''' Fills rating slots 3 and 4 of every player, which are display copies of base slots 1 and 2:
    ''' slot 3 pairs with 1, and slot 4 with 2. A human user gets the values stored in their own
    ''' .coa file. The commissioner gets the base ratings, with FGJ and FGI rebuilt from shot
    ''' preferences. A last pass rescales slots 3 and 4 to the scale chosen by League.DisplayMode.
    ''' </summary>
    Public Sub SetupRatingDisplay()
        Dim RecordSet As DAO.Recordset
        Dim LeagueDBase As DAO.Database
        Dim SaveName As String
        Dim i, j As Short
        Dim objPlayer As clsPlayer

        If UserLoaded > 0 Then
            ' Each user's ratings are kept in a file named First_Last.coa directly in the saves
            ' folder. Load_Click deletes the *.coa files in that folder before loading another
            ' league.
            SaveName = My.Application.Info.DirectoryPath & "\saves\" & NonPlayerList.Item(UserLoaded).GetFirstName & "_" & NonPlayerList.Item(UserLoaded).GetLastName & ".coa"
            LeagueDBase = DAODBEngine_definst.OpenDatabase(SaveName, True, True, ";pwd=YOUR_DB_PASSWORD")
            ' Rows are ordered by PlayerID, and each row's PlayerID is used directly as the
            ' PlayerList key.
            RecordSet = LeagueDBase.OpenRecordset("SELECT * FROM Ratings ORDER BY PlayerID")

            ' The plain columns go to slot 3, and the matching _POT columns go to slot 4.
            While Not (RecordSet.EOF)
                objPlayer = PlayerList.Item(RecordSet.Fields("PlayerID").Value)
                objPlayer.SetFGJ(RecordSet.Fields("FGJ").Value, 3)
                objPlayer.SetFT(RecordSet.Fields("FT").Value, 3)
                objPlayer.SetFGI(RecordSet.Fields("FGI").Value, 3)
                objPlayer.SetFGD(RecordSet.Fields("FGD").Value, 3)
                objPlayer.SetFG3(RecordSet.Fields("FG3").Value, 3)
                objPlayer.SetScoring(RecordSet.Fields("Scoring").Value, 3)
                objPlayer.SetPassing(RecordSet.Fields("Passing").Value, 3)
                objPlayer.SetHandling(RecordSet.Fields("Handling").Value, 3)
                objPlayer.SetOReb(RecordSet.Fields("OReb").Value, 3)
                objPlayer.SetDReb(RecordSet.Fields("DReb").Value, 3)
                objPlayer.SetBlock(RecordSet.Fields("Block").Value, 3)
                objPlayer.SetSteal(RecordSet.Fields("Steal").Value, 3)
                objPlayer.SetDefender(RecordSet.Fields("Defender").Value, 3)
                objPlayer.SetDiscipline(RecordSet.Fields("Discipline").Value, 3)
                objPlayer.SetDrawFoul(RecordSet.Fields("DrawFoul").Value, 3)
                objPlayer.SetBballIQ(RecordSet.Fields("BballIQ").Value, 3)

                objPlayer.SetFGJ(RecordSet.Fields("FGJ_POT").Value, 4)
                objPlayer.SetFT(RecordSet.Fields("FT_POT").Value, 4)
                objPlayer.SetFGI(RecordSet.Fields("FGI_POT").Value, 4)
                objPlayer.SetFGD(RecordSet.Fields("FGD_POT").Value, 4)
                objPlayer.SetFG3(RecordSet.Fields("FG3_POT").Value, 4)
                objPlayer.SetScoring(RecordSet.Fields("Scoring_POT").Value, 4)
                objPlayer.SetPassing(RecordSet.Fields("Passing_POT").Value, 4)
                objPlayer.SetHandling(RecordSet.Fields("Handling_POT").Value, 4)
                objPlayer.SetOReb(RecordSet.Fields("OReb_POT").Value, 4)
                objPlayer.SetDReb(RecordSet.Fields("DReb_POT").Value, 4)
                objPlayer.SetBlock(RecordSet.Fields("Block_POT").Value, 4)
                objPlayer.SetSteal(RecordSet.Fields("Steal_POT").Value, 4)
                objPlayer.SetDefender(RecordSet.Fields("Defender_POT").Value, 4)
                objPlayer.SetDiscipline(RecordSet.Fields("Discipline_POT").Value, 4)
                objPlayer.SetDrawFoul(RecordSet.Fields("DrawFoul_POT").Value, 4)
                objPlayer.SetBballIQ(RecordSet.Fields("BballIQ_POT").Value, 4)

                objPlayer = Nothing
                RecordSet.MoveNext()
            End While
            RecordSet.Close()
            ' The recordset and database are closed first and then their COM wrappers are released
            ' at once, rather than left for the garbage collector.
            Marshal.ReleaseComObject(RecordSet)
            LeagueDBase.Close()
            Marshal.ReleaseComObject(LeagueDBase)

            ' With foreign play on, players on teams 49 to 120 have the values just read replaced
            ' by base values. Most ratings are multiplied by 1.25, while the shooting ratings and
            ' DrawFoul are copied unchanged. Example: base Passing 60 becomes 75 in slot 3. The
            ' products are passed to the setters unrounded.
            If League.UseForeign Then
                For i = 1 To PlayerList.Count
                    If PlayerList.Item(i).TeamID > 48 And PlayerList.Item(i).TeamID <= 120 Then
                        With PlayerList.Item(i)
                            .SetFGJ(.GetFGJ(1), 3)
                            .SetFT(.GetFT(1), 3)
                            .SetFGI(.GetFGI(1), 3)
                            .SetFGD(.GetFGD(1), 3)
                            .SetFG3(.GetFG3(1), 3)
                            .SetScoring(.GetScoring(1) * 1.25, 3)
                            .SetPassing(.GetPassing(1) * 1.25, 3)
                            .SetHandling(.GetHandling(1) * 1.25, 3)
                            .SetOReb(.GetOReb(1) * 1.25, 3)
                            .SetDReb(.GetDReb(1) * 1.25, 3)
                            .SetBlock(.GetBlock(1) * 1.25, 3)
                            .SetSteal(.GetSteal(1) * 1.25, 3)
                            .SetDefender(.GetDefender(1) * 1.25, 3)
                            .SetDiscipline(.GetDiscipline(1) * 1.25, 3)
                            .SetDrawFoul(.GetDrawFoul(1), 3)
                            .SetBballIQ(.GetBballIQ(1) * 1.25, 3)

                            .SetFGJ(.GetFGJ(2), 4)
                            .SetFT(.GetFT(2), 4)
                            .SetFGI(.GetFGI(2), 4)
                            .SetFGD(.GetFGD(2), 4)
                            .SetFG3(.GetFG3(2), 4)
                            .SetScoring(.GetScoring(2) * 1.25, 4)
                            .SetPassing(.GetPassing(2) * 1.25, 4)
                            .SetHandling(.GetHandling(2) * 1.25, 4)
                            .SetOReb(.GetOReb(2) * 1.25, 4)
                            .SetDReb(.GetDReb(2) * 1.25, 4)
                            .SetBlock(.GetBlock(2) * 1.25, 4)
                            .SetSteal(.GetSteal(2) * 1.25, 4)
                            .SetDefender(.GetDefender(2) * 1.25, 4)
                            .SetDiscipline(.GetDiscipline(2) * 1.25, 4)
                            .SetDrawFoul(.GetDrawFoul(2), 4)
                            .SetBballIQ(.GetBballIQ(2) * 1.25, 4)
                        End With
                    End If
                Next i
            End If
        Else
            ' Commissioner branch: every player's slots 3 and 4 are copied from base slots 1 and
            ' 2. Each call therefore starts from base values rather than compounding the rescale
            ' below.
            For i = 1 To PlayerList.Count
                With PlayerList.Item(i)
                    .SetFGJ(.GetFGJ(1), 3)
                    .SetFT(.GetFT(1), 3)
                    .SetFGI(.GetFGI(1), 3)
                    .SetFGD(.GetFGD(1), 3)
                    .SetFG3(.GetFG3(1), 3)
                    .SetScoring(.GetScoring(1), 3)
                    .SetPassing(.GetPassing(1), 3)
                    .SetHandling(.GetHandling(1), 3)
                    .SetOReb(.GetOReb(1), 3)
                    .SetDReb(.GetDReb(1), 3)
                    .SetBlock(.GetBlock(1), 3)
                    .SetSteal(.GetSteal(1), 3)
                    .SetDefender(.GetDefender(1), 3)
                    .SetDiscipline(.GetDiscipline(1), 3)
                    .SetDrawFoul(.GetDrawFoul(1), 3)
                    .SetBballIQ(.GetBballIQ(1), 3)

                    ' FGJ is then rebuilt from base values weighted by shot preference:
                    ' PrefJumper% of FGJ, plus PrefPerim% of FG3, plus half of PrefDrive% of FGJ.
                    ' Example: PrefJumper 50, FGJ 60, PrefPerim 20, FG3 40 and PrefDrive 30 give
                    ' 30 + 8 + 9 = 47. The formula reads GetFGJ(1), the base value, so the copy
                    ' just made does not feed into it.
                    .SetFGJ(Int((.GetPrefJumper(1) * .GetFGJ(1)) / 100 + (.GetPrefPerim(1) * .GetFG3(1)) / 100 + .GetPrefDrive(1) / 2 * .GetFGJ(1) / 100), 3)
                    ' FGI is rebuilt the same way: (PrefDunk + PrefPost + PrefDrive/2)% of
                    ' Scoring, plus PrefPost% of (FGI - 45), plus a tenth of Scoring, truncated by
                    ' Int. Example: PrefDunk 10, PrefPost 20, PrefDrive 30, Scoring 70 and FGI 55
                    ' give 31.5 + 2 + 7 = 40.5, stored as 40.
                    .SetFGI(Int(((.GetPrefDunk(1) + .GetPrefPost(1)) + .GetPrefDrive(1) / 2) * .GetScoring(1) / 100 + .GetPrefPost(1) * (.GetFGI(1) - 45) / 100 + .GetScoring(1) / 10), 3)

                    .SetFGJ(.GetFGJ(2), 4)
                    .SetFT(.GetFT(2), 4)
                    .SetFGI(.GetFGI(2), 4)
                    .SetFGD(.GetFGD(2), 4)
                    .SetFG3(.GetFG3(2), 4)
                    .SetScoring(.GetScoring(2), 4)
                    .SetPassing(.GetPassing(2), 4)
                    .SetHandling(.GetHandling(2), 4)
                    .SetOReb(.GetOReb(2), 4)
                    .SetDReb(.GetDReb(2), 4)
                    .SetBlock(.GetBlock(2), 4)
                    .SetSteal(.GetSteal(2), 4)
                    .SetDefender(.GetDefender(2), 4)
                    .SetDiscipline(.GetDiscipline(2), 4)
                    .SetDrawFoul(.GetDrawFoul(2), 4)
                    .SetBballIQ(.GetBballIQ(2), 4)

                    ' The same two formulas are applied to slot 2, with the results written to
                    ' slot 4.
                    .SetFGJ(Int((.GetPrefJumper(2) * .GetFGJ(2)) / 100 + (.GetPrefPerim(2) * .GetFG3(2)) / 100 + .GetPrefDrive(2) / 2 * .GetFGJ(2) / 100), 4)
                    .SetFGI(Int(((.GetPrefDunk(2) + .GetPrefPost(2)) + .GetPrefDrive(2) / 2) * .GetScoring(2) / 100 + .GetPrefPost(2) * (.GetFGI(2) - 45) / 100 + .GetScoring(2) / 10), 4)
                End With
            Next i
        End If

        ' Rescales slots 3 and 4 for display. It always follows one of the branches above, so it
        ' works on values set fresh in this call.
        For i = 1 To PlayerList.Count
            With PlayerList.Item(i)
                ' DisplayMode 0 maps ratings to 1 to 10 using FGI/6, FGJ/4.2, (FT - 40)/5.5,
                ' DrawFoul/2.5, and (x - 20)/7.3 for the rest, each truncated by Int. Examples:
                ' FGI 45 gives 7; FGJ 50 gives 11.9, then 11, clamped to 10; FT 85 gives 8;
                ' Passing 15 gives -0.68, which Int rounds down to -1 and the clamp raises to 1.
                If League.DisplayMode = 0 Then
                    For j = 3 To 4
                        .SetFGI(Int(.GetFGI(j) / 6), j)
                        .SetFGJ(Int(.GetFGJ(j) / 4.2), j)
                        .SetFT(Int((.GetFT(j) - 40) / 5.5), j)
                        If .GetFGI(j) > 10 Then
                            .SetFGI(10, j)
                        ElseIf .GetFGI(j) < 1 Then
                            .SetFGI(1, j)
                        End If

                        If .GetFGJ(j) > 10 Then
                            .SetFGJ(10, j)
                        ElseIf .GetFGJ(j) < 1 Then
                            .SetFGJ(1, j)
                        End If

                        If .GetFT(j) > 10 Then
                            .SetFT(10, j)
                        ElseIf .GetFT(j) < 1 Then
                            .SetFT(1, j)
                        End If

                        .SetScoring(Int((.GetScoring(j) - 20) / 7.3), j)
                        .SetPassing(Int((.GetPassing(j) - 20) / 7.3), j)
                        .SetHandling(Int((.GetHandling(j) - 20) / 7.3), j)
                        .SetOReb(Int((.GetOReb(j) - 20) / 7.3), j)
                        .SetDReb(Int((.GetDReb(j) - 20) / 7.3), j)
                        .SetBlock(Int((.GetBlock(j) - 20) / 7.3), j)
                        .SetSteal(Int((.GetSteal(j) - 20) / 7.3), j)
                        .SetDefender(Int((.GetDefender(j) - 20) / 7.3), j)
                        .SetDiscipline(Int((.GetDiscipline(j) - 20) / 7.3), j)
                        .SetDrawFoul(Int(.GetDrawFoul(j) / 25 * 10), j)
                        .SetBballIQ(Int((.GetBballIQ(j) - 20) / 7.3), j)

                        If .GetScoring(j) > 10 Then
                            .SetScoring(10, j)
                        ElseIf .GetScoring(j) < 1 Then
                            .SetScoring(1, j)
                        End If

                        If .GetPassing(j) > 10 Then
                            .SetPassing(10, j)
                        ElseIf .GetPassing(j) < 1 Then
                            .SetPassing(1, j)
                        End If

                        If .GetHandling(j) > 10 Then
                            .SetHandling(10, j)
                        ElseIf .GetHandling(j) < 1 Then
                            .SetHandling(1, j)
                        End If

                        If .GetOReb(j) > 10 Then
                            .SetOReb(10, j)
                        ElseIf .GetOReb(j) < 1 Then
                            .SetOReb(1, j)
                        End If

                        If .GetDReb(j) > 10 Then
                            .SetDReb(10, j)
                        ElseIf .GetDReb(j) < 1 Then
                            .SetDReb(1, j)
                        End If

                        If .GetBlock(j) > 10 Then
                            .SetBlock(10, j)
                        ElseIf .GetBlock(j) < 1 Then
                            .SetBlock(1, j)
                        End If

                        If .GetSteal(j) > 10 Then
                            .SetSteal(10, j)
                        ElseIf .GetSteal(j) < 1 Then
                            .SetSteal(1, j)
                        End If

                        If .GetDefender(j) > 10 Then
                            .SetDefender(10, j)
                        ElseIf .GetDefender(j) < 1 Then
                            .SetDefender(1, j)
                        End If

                        If .GetDiscipline(j) > 10 Then
                            .SetDiscipline(10, j)
                        ElseIf .GetDiscipline(j) < 1 Then
                            .SetDiscipline(1, j)
                        End If

                        If .GetBballIQ(j) > 10 Then
                            .SetBballIQ(10, j)
                        ElseIf .GetBballIQ(j) < 1 Then
                            .SetBballIQ(1, j)
                        End If
                    Next j
                Else
                    ' Other modes use a 10 to 100 scale. FGI, FGJ, FT and DrawFoul are stretched
                    ' by ten times the mode-0 factor (FGI 45 gives 75), while the other ratings
                    ' keep their values and are only clamped to 10 to 100. BballIQ's floor here is
                    ' 1.
                    For j = 3 To 4
                        .SetFGI(Int(.GetFGI(j) / 6 * 10), j)
                        .SetFGJ(Int(.GetFGJ(j) / 4.2 * 10), j)
                        .SetFT(Int((.GetFT(j) - 40) / 5.5 * 10), j)
                        .SetDrawFoul(Int(.GetDrawFoul(j) / 2.5 * 10), j)

                        If .GetFGI(j) > 100 Then
                            .SetFGI(100, j)
                        ElseIf .GetFGI(j) < 10 Then
                            .SetFGI(10, j)
                        End If

                        If .GetFGJ(j) > 100 Then
                            .SetFGJ(100, j)
                        ElseIf .GetFGJ(j) < 10 Then
                            .SetFGJ(10, j)
                        End If

                        If .GetFT(j) > 100 Then
                            .SetFT(100, j)
                        ElseIf .GetFT(j) < 10 Then
                            .SetFT(10, j)
                        End If

                        If .GetScoring(j) > 100 Then
                            .SetScoring(100, j)
                        ElseIf .GetScoring(j) < 10 Then
                            .SetScoring(10, j)
                        End If

                        If .GetPassing(j) > 100 Then
                            .SetPassing(100, j)
                        ElseIf .GetPassing(j) < 10 Then
                            .SetPassing(10, j)
                        End If

                        If .GetHandling(j) > 100 Then
                            .SetHandling(100, j)
                        ElseIf .GetHandling(j) < 10 Then
                            .SetHandling(10, j)
                        End If

                        If .GetOReb(j) > 100 Then
                            .SetOReb(100, j)
                        ElseIf .GetOReb(j) < 10 Then
                            .SetOReb(10, j)
                        End If

                        If .GetDReb(j) > 100 Then
                            .SetDReb(100, j)
                        ElseIf .GetDReb(j) < 10 Then
                            .SetDReb(10, j)
                        End If

                        If .GetBlock(j) > 100 Then
                            .SetBlock(100, j)
                        ElseIf .GetBlock(j) < 10 Then
                            .SetBlock(10, j)
                        End If

                        If .GetSteal(j) > 100 Then
                            .SetSteal(100, j)
                        ElseIf .GetSteal(j) < 10 Then
                            .SetSteal(10, j)
                        End If

                        If .GetDefender(j) > 100 Then
                            .SetDefender(100, j)
                        ElseIf .GetDefender(j) < 10 Then
                            .SetDefender(10, j)
                        End If

                        If .GetDiscipline(j) > 100 Then
                            .SetDiscipline(100, j)
                        ElseIf .GetDiscipline(j) < 10 Then
                            .SetDiscipline(10, j)
                        End If

                        If .GetDrawFoul(j) > 100 Then
                            .SetDrawFoul(100, j)
                        ElseIf .GetDrawFoul(j) < 10 Then
                            .SetDrawFoul(10, j)
                        End If

                        If .GetBballIQ(j) > 100 Then
                            .SetBballIQ(100, j)
                        ElseIf .GetBballIQ(j) < 1 Then
                            .SetBballIQ(1, j)
                        End If
                    Next j
                End If
            End With
        Next i
    End Sub

    ''' <summary>
    ''' Runs the step named by the action button's caption; the caption itself carries the state,
    ''' and a caption not listed does nothing. An open e-mail frame on whichever office is visible
    ''' is hidden first, so it does not sit over the form being opened.
    ''' </summary>
    Private Sub Action_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles butAction.Click

        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        If frmOffice.Visible Then
            If frmOffice.fraEmail.Visible Then
                frmOffice.fraEmail.Visible = False
            End If
        ElseIf frmCommishOffice.Visible Then
            If frmCommishOffice.fraEmail.Visible Then
                frmCommishOffice.fraEmail.Visible = False
            End If
        End If

        If butAction.Text = "d-league assign" Then
            frmRoster.Show()
            UnloadActiveForms("frmRoster")

        ElseIf butAction.Text = "d-league draft" Then
            frmOtherDraft.Show()
        ElseIf butAction.Text = "fantasy draft" Then
            frmOtherDraft.Show()
        ElseIf butAction.Text = "start lottery" Then
            frmLottery.Show()
        ElseIf butAction.Text = "view awards" Then
            frmAwards.Show()
        ElseIf butAction.Text = "coach hire" Then
            frmCoachHireFA.Show()
        ElseIf butAction.Text = "workouts" Then
            frmWorkouts.Show()

        ElseIf butAction.Text = "start draft" Then
            ' Both draft captions are blocked until every team has all four coaching slots filled.
            If Not CheckCoachingSpots() Then
                Call MsgBox("One or more teams does not have a full coaching staff! You will not be able to proceed to the draft until each team has all its coaching spots filled.")
            Else
                frmCollegeDraft.Show()
            End If

        ElseIf butAction.Text = "watch draft" Then
            If Not CheckCoachingSpots() Then
                Call MsgBox("One or more teams does not have a full coaching staff! You will not be able to proceed to the draft until each team has all its coaching spots filled.")

            Else
                frmCollegeDraft.Show()
            End If

        ElseIf butAction.Text = "contract decisions" Or butAction.Text = "rookie options" Then
            ' Both captions open the roster on view 4. The form is shown and the others unloaded
            ' before the option is set and ShowRosterOption is called, so the view is applied to a
            ' loaded form.
            frmRoster.Show()
            UnloadActiveForms("frmRoster")
            frmRoster.txtRosterOption.Text = "4"
            frmRoster.butRoster.Visible = True
            frmRoster.butContracts.Visible = False
            frmRoster.ShowRosterOption()
        ElseIf butAction.Text = "invite players" Then
            ' Inviting other players is blocked until every human-owned team has at least one
            ' player on its summer roster.
            If CheckSummerTeamCount() Then
                frmInvites.Show()
            Else
                Call MsgBox("One or more human teams have not assigned their own players to their summer league team. You will not be able to proceed to inviting non-roster players until each team has invited its own players first.")
            End If

        ElseIf butAction.Text = "free agents" Then
            frmFreeAgentsOffseason.Show()
        ElseIf butAction.Text = "training camp" Then
            frmTrainingCamp.Show()
        End If

    End Sub

    ''' <summary>
    ''' Replaces the league in memory with one read from a chosen save. All global lists are set to
    ''' Nothing before reading. The working file and the loose .coa rating files are then deleted,
    ''' so ratings from the previous league are not read back. CleanStructure and LoadGameBinary run
    ''' before frmLoadLeague is shown.
    ''' </summary>
    Private Sub Load_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butLoad.Click

        Dim dialog As System.Windows.Forms.OpenFileDialog
        Dim ShowDlg As Integer
        Dim i As Integer
        Dim SaveName As String

        dialog = New System.Windows.Forms.OpenFileDialog
        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        'Show the Open dialog box.
        dialog.InitialDirectory = My.Application.Info.DirectoryPath & "\saves"
        dialog.Title = "Available Saved Games"
        dialog.Filter = "DDS:PB2 Saves|*.pbb"

        ShowDlg = dialog.ShowDialog

        ' 2 is DialogResult.Cancel, so any other way of closing the dialog goes on to load.
        If ShowDlg <> 2 Then

            Config = Nothing
            PlayerList = Nothing
            NonPlayerList = Nothing
            TeamList = Nothing
            SummerTeamList = Nothing
            CurrentStatsList = Nothing
            DLeagueStatsList = Nothing
            PlayoffStatsList = Nothing
            InjuryList = Nothing
            ' ScheduleList is indexed by day from 1 to 365, and each slot is cleared separately.
            For i = 1 To 365
                ScheduleList(i) = Nothing
            Next i
            League = Nothing
            TeamStatsList = Nothing
            TransactionList = Nothing
            CityList = Nothing
            CollegeList = Nothing
            CountryList = Nothing
            SuggestionList = Nothing
            PlayList = Nothing
            AwardList = Nothing
            RookieList = Nothing
            FAList = Nothing
            TeamGameRecordList = Nothing
            TeamSeasonRecordList = Nothing
            TeamCareerRecordList = Nothing
            LeagueGameRecordList = Nothing
            LeagueSeasonRecordList = Nothing
            LeagueCareerRecordList = Nothing

            ' Kill accepts wildcards, so the second call removes every .coa file directly in the
            ' saves folder but none in its subfolders.
            If fileExists(My.Application.Info.DirectoryPath & "\saves\working.pbb") Then Kill(My.Application.Info.DirectoryPath & "\saves\working.pbb")
            If fileExists(My.Application.Info.DirectoryPath & "\saves\*.coa") Then Kill(My.Application.Info.DirectoryPath & "\saves\*.coa")

            SaveName = dialog.FileName

            CleanStructure()
            LoadGameBinary(SaveName)

            ' Clearing the flag means the first user picked after loading opens an office directly
            ' instead of returning to frmLoadLeague.
            g_iPopUpState = 0 'Just to keep things sane FYI...
            frmLoadLeague.Show()

        End If

    End Sub

    ''' <summary>
    ''' Saves the league under a chosen name and keeps one backup per league name. It first refuses
    ''' working.pbb. It then backs up the current save, its career.pbb and its .coa files into
    ''' saves\backups\&lt;current name&gt;. If the chosen name has no folder yet, the folder is
    ''' created and filled with the current .coa files and career.pbb. Example: saving league Alpha
    ''' as Beta.pbb backs up Alpha's files, creates saves\Beta with Alpha's .coa files and
    ''' career.pbb, sets the save name to Beta and writes Beta.pbb.
    ''' </summary>
    Private Sub Save_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butSave.Click

        Dim dialog As System.Windows.Forms.SaveFileDialog
        Dim ShowDlg As Integer
        Dim SaveName As String
        Dim StrDir As String

        dialog = New System.Windows.Forms.SaveFileDialog
        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        'Show the Save dialog box.
        dialog.InitialDirectory = My.Application.Info.DirectoryPath & "\saves"
        dialog.Title = "Available Saved Games"
        dialog.DefaultExt = "*.pbb"
        dialog.Filter = "DDS:PB2 Saves|*.pbb"
        ' Defaults to the league's current save name, so keeping that name overwrites the current
        ' save after it has been backed up.
        dialog.FileName = League.GetSaveName(0) & ".pbb"

        ShowDlg = dialog.ShowDialog

        ' 2 is DialogResult.Cancel.
        If ShowDlg <> 2 Then
            'MS 2151: Program crashes when you try to save over working.pbb
            If Path.GetFileName(dialog.FileName) = "working.pbb" Then
                Call MsgBox("You cannot overwrite the working.pbb file!")
            Else
                If frmNotes.Visible Then frmNotes.Close()

                ' Dir with FileAttribute.Directory returns the folder name when the folder exists
                ' and an empty string when it does not. These checks therefore create missing
                ' folders one level at a time: backups first, then the per-league folder inside
                ' it.
                StrDir = Dir(My.Application.Info.DirectoryPath & "\saves\backups", FileAttribute.Directory)
                If StrDir = "" Then
                    MkDir(My.Application.Info.DirectoryPath & "\saves\backups")
                End If

                StrDir = Dir(My.Application.Info.DirectoryPath & "\saves\backups\" & League.GetSaveName(0), FileAttribute.Directory)
                If StrDir = "" Then
                    MkDir(My.Application.Info.DirectoryPath & "\saves\backups\" & League.GetSaveName(0))
                Else
                    ' An existing backup folder is first emptied of its .coa and .pbb files, so
                    ' afterwards it holds only the files copied below.
                    If fileExists(My.Application.Info.DirectoryPath & "\saves\backups\" & League.GetSaveName(0) & "\*.coa") Then Kill(My.Application.Info.DirectoryPath & "\saves\backups\" & League.GetSaveName(0) & "\*.coa")
                    If fileExists(My.Application.Info.DirectoryPath & "\saves\backups\" & League.GetSaveName(0) & "\*.pbb") Then Kill(My.Application.Info.DirectoryPath & "\saves\backups\" & League.GetSaveName(0) & "\*.pbb")
                End If

                'Make a backup of the present file before overwriting it.
                FileCopy(My.Application.Info.DirectoryPath & "\saves\" & League.GetSaveName(0) & ".pbb", My.Application.Info.DirectoryPath & "\saves\backups\" & League.GetSaveName(0) & "\" & League.GetSaveName(0) & ".pbb")
                ' These copies need saves\<name>.pbb and saves\<name>\career.pbb to exist, because
                ' FileCopy raises an error when its source file is missing.
                FileCopy(My.Application.Info.DirectoryPath & "\saves\" & League.GetSaveName(0) & "\career.pbb", My.Application.Info.DirectoryPath & "\saves\backups\" & League.GetSaveName(0) & "\career.pbb")

                Dim fileName As String = "*.coa"
                Dim strPath As String = My.Application.Info.DirectoryPath & "\saves\" & League.GetSaveName(0) & "\"
                Dim resultString As String

                ' Dir with a pattern returns the first match, and each later call to Dir() with no
                ' argument returns the next one, ending with an empty string. The loop therefore
                ' copies every .coa file in the league's folder.
                resultString = Dir(strPath & fileName, FileAttribute.Normal)

                Do Until resultString = ""
                    FileCopy(strPath & resultString, My.Application.Info.DirectoryPath & "\saves\backups\" & League.GetSaveName(0) & "\" & resultString)
                    resultString = Dir()
                Loop

                'Now save the new game (finally)
                SaveName = dialog.FileName

                StrDir = Dir(My.Application.Info.DirectoryPath & "\saves", FileAttribute.Directory)
                If StrDir = "" Then
                    MkDir(My.Application.Info.DirectoryPath & "\saves\")
                End If

                ' The new folder is filled only when it is created here. Saving again under an
                ' existing name leaves that folder's files as they are.
                StrDir = Dir(My.Application.Info.DirectoryPath & "\saves\" & Path.GetFileNameWithoutExtension(dialog.FileName), FileAttribute.Directory)
                If StrDir = "" Then
                    MkDir(My.Application.Info.DirectoryPath & "\saves\" & Path.GetFileNameWithoutExtension(dialog.FileName))

                    fileName = "*.coa"
                    strPath = My.Application.Info.DirectoryPath & "\saves\" & League.GetSaveName(0) & "\"

                    resultString = Dir(strPath & fileName, FileAttribute.Normal)

                    Do Until resultString = ""
                        FileCopy(strPath & resultString, My.Application.Info.DirectoryPath & "\saves\" & Path.GetFileNameWithoutExtension(dialog.FileName) & "\" & resultString)
                        resultString = Dir()
                    Loop

                    FileCopy(My.Application.Info.DirectoryPath & "\saves\" & League.GetSaveName(0) & "\career.pbb", My.Application.Info.DirectoryPath & "\saves\" & Path.GetFileNameWithoutExtension(dialog.FileName) & "\career.pbb")
                End If

                ' The save name changes only after the copies, because they read from the folders
                ' under the old name.
                League.SetSaveName(Path.GetFileNameWithoutExtension(dialog.FileName), 0)

                StoreBinary(SaveName)
                MsgBox("Your league was successfully saved!")
            End If
        End If
    End Sub


    Private Sub DeleteSave_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butDelete.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        frmDeleteLeague.Show()
    End Sub


    Private Sub Main_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butMain.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        frmExitLeague.Show()
    End Sub

    Private Sub Exit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        frmExitApp.Show()

    End Sub

    Private Sub Standings_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butStandings.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        butStandings.Image = imgBox.Image
        frmStandings.Show()
        UnloadActiveForms("frmStandings")
    End Sub

    Private Sub Standings_MouseEnter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butStandings.MouseEnter
        imgBox.Image = butStandings.Image
        butStandings.Image = Nothing
        ToolTip1.SetToolTip(butStandings, "Standings")
    End Sub

    Private Sub Standings_MouseLeave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butStandings.MouseLeave
        butStandings.Image = imgBox.Image
    End Sub

    Private Sub Leaders_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butLeaders.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        butLeaders.Image = imgBox.Image
        frmLeagueLeaders.Show()
        UnloadActiveForms("frmLeagueLeaders")
    End Sub

    Private Sub Leaders_MouseEnter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butLeaders.MouseEnter
        imgBox.Image = butLeaders.Image
        butLeaders.Image = Nothing
        ToolTip1.SetToolTip(butLeaders, "League Leaders")
    End Sub

    Private Sub Leaders_MouseLeave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butLeaders.MouseLeave
        butLeaders.Image = imgBox.Image
    End Sub

    Private Sub News_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butNews.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        butNews.Image = imgBox.Image
        ' News belongs to a user's office, so for the commissioner the click only restores the
        ' button image.
        If UserLoaded > 0 Then
            ' ShowOffice runs first so that frmOffice is loaded for the current user before
            ' ShowNews.
            ShowOffice()
            frmOffice.ShowNews()
        End If

    End Sub

    Private Sub News_MouseEnter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butNews.MouseEnter
        imgBox.Image = butNews.Image
        butNews.Image = Nothing
        ToolTip1.SetToolTip(butNews, "League News")
    End Sub

    Private Sub News_MouseLeave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butNews.MouseLeave
        butNews.Image = imgBox.Image
    End Sub

    Private Sub Finances_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butLeagueFinances.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        butLeagueFinances.Image = imgBox.Image
        frmLeagueFinances.Show()
        UnloadActiveForms("frmLeagueFinances")
    End Sub

    Private Sub Finances_MouseEnter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butLeagueFinances.MouseEnter
        imgBox.Image = butLeagueFinances.Image
        butLeagueFinances.Image = Nothing
        ToolTip1.SetToolTip(butLeagueFinances, "League Finances")
    End Sub

    Private Sub Finances_MouseLeave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butLeagueFinances.MouseLeave
        butLeagueFinances.Image = imgBox.Image

    End Sub

    Private Sub Almanac_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butAlmanac.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        butAlmanac.Image = imgBox.Image
        frmAlmanac.Show()
        UnloadActiveForms("frmAlmanac")
    End Sub

    Private Sub Almanac_MouseEnter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butAlmanac.MouseEnter
        imgBox.Image = butAlmanac.Image
        butAlmanac.Image = Nothing
        ToolTip1.SetToolTip(butAlmanac, "Almanac")
    End Sub

    Private Sub Almanac_MouseLeave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butAlmanac.MouseLeave
        butAlmanac.Image = imgBox.Image

    End Sub

    Private Sub Search_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butSearch.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        butSearch.Image = imgBox.Image
        frmSearch.Show()

    End Sub

    Private Sub Search_MouseEnter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butSearch.MouseEnter
        imgBox.Image = butSearch.Image
        butSearch.Image = Nothing
        ToolTip1.SetToolTip(butSearch, "Search")
    End Sub

    Private Sub Search_MouseLeave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butSearch.MouseLeave
        butSearch.Image = imgBox.Image
    End Sub

    Private Sub Office_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butOffice.Click

        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        ' DaysToSim is reset to 0 each time the office is reopened from here.
        DaysToSim = 0
        butOffice.Image = imgBox.Image
        ' The commissioner gets frmCommishOffice directly. A user goes through ShowOffice, and
        ' FillForm then repopulates the office.
        If UserLoaded = 0 Then
            frmCommishOffice.Show()
            UnloadActiveForms("frmCommishOffice")
        Else
            ShowOffice()
            frmOffice.FillForm()
            UnloadActiveForms("frmOffice")
        End If

    End Sub

    Private Sub Office_MouseEnter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butOffice.MouseEnter
        imgBox.Image = butOffice.Image
        butOffice.Image = Nothing
        ToolTip1.SetToolTip(butOffice, "Office")
    End Sub

    Private Sub Office_MouseLeave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butOffice.MouseLeave
        butOffice.Image = imgBox.Image

    End Sub

    Private Sub Staff_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butStaff.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        butStaff.Image = imgBox.Image
        frmStaff.Show()
        UnloadActiveForms("frmStaff")
    End Sub

    Private Sub Staff_MouseEnter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butStaff.MouseEnter
        imgBox.Image = butStaff.Image
        butStaff.Image = Nothing
        ToolTip1.SetToolTip(butStaff, "Staff")
    End Sub

    Private Sub Staff_MouseLeave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butStaff.MouseLeave
        butStaff.Image = imgBox.Image

    End Sub

    Private Sub Roster_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butRoster.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        ' Same fallback as the play/sim button: with no team loaded, team 1 is used.
        If League.TeamLoaded <= 0 Then
            League.TeamLoaded = 1
        End If

        butRoster.Image = imgBox.Image
        frmRoster.Show()
        UnloadActiveForms("frmRoster")
    End Sub

    Private Sub Roster_MouseEnter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butRoster.MouseEnter
        imgBox.Image = butRoster.Image
        butRoster.Image = Nothing
        ToolTip1.SetToolTip(butRoster, "Roster")
    End Sub

    Private Sub Roster_MouseLeave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butRoster.MouseLeave
        butRoster.Image = imgBox.Image

    End Sub

    Private Sub Schedule_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butSchedule.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        butSchedule.Image = imgBox.Image
        frmSchedule.Show()
        UnloadActiveForms("frmSchedule")
    End Sub

    Private Sub Schedule_MouseEnter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butSchedule.MouseEnter
        imgBox.Image = butSchedule.Image
        butSchedule.Image = Nothing
        ToolTip1.SetToolTip(butSchedule, "Team Schedule")
    End Sub

    Private Sub Schedule_MouseLeave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butSchedule.MouseLeave
        butSchedule.Image = imgBox.Image

    End Sub

    Private Sub TeamInfo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butTeamInfo.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        butTeamInfo.Image = imgBox.Image
        frmTeamInfo.Show()
        UnloadActiveForms("frmTeamInfo")
    End Sub

    Private Sub TeamInfo_MouseEnter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butTeamInfo.MouseEnter
        imgBox.Image = butTeamInfo.Image
        butTeamInfo.Image = Nothing
        ToolTip1.SetToolTip(butTeamInfo, "Team Info")
    End Sub

    Private Sub TeamInfo_MouseLeave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butTeamInfo.MouseLeave
        butTeamInfo.Image = imgBox.Image

    End Sub

    Private Sub TeamHistory_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butTeamHistory.Click

        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        ' Same fallback to team 1, so team history always has a team to show.
        If League.TeamLoaded <= 0 Then
            League.TeamLoaded = 1
        End If

        butTeamHistory.Image = imgBox.Image
        frmTeamHistory.Show()
        UnloadActiveForms("frmTeamHistory")

    End Sub

    Private Sub TeamHistory_MouseEnter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butTeamHistory.MouseEnter
        Me.imgBox.Image = Me.butTeamHistory.Image
        Me.butTeamHistory.Image = Nothing
        Me.ToolTip1.SetToolTip(Me.butTeamHistory, "Team History")
    End Sub

    Private Sub TeamHistory_MouseLeave(eventSender As Object, eventArgs As EventArgs) Handles butTeamHistory.MouseLeave
        Me.butTeamHistory.Image = Me.imgBox.Image
    End Sub


    Private Sub Notes_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butClipboard.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        butClipboard.Image = imgBox.Image
        ' Notes belong to a user, so the commissioner gets none.
        If UserLoaded > 0 Then
            frmNotes.ShowNotes()
        End If
    End Sub

    Private Sub Notes_MouseEnter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butClipboard.MouseEnter
        imgBox.Image = butClipboard.Image
        butClipboard.Image = Nothing
    End Sub

    Private Sub Notes_MouseLeave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butClipboard.MouseLeave
        butClipboard.Image = imgBox.Image
    End Sub

    ''' <summary>
    ''' True only when every team from 1 to NumTeams has a nonzero coach ID in all four coaching
    ''' slots. It scans every slot without stopping at the first gap, and with NumTeams 0 it returns
    ''' True.
    ''' </summary>
    Private Function CheckCoachingSpots() As Boolean

        Dim i, j As Short

        CheckCoachingSpots = True

        For i = 1 To League.NumTeams
            For j = 1 To 4
                If TeamList.Item(i).GetCoachID(j) = 0 Then CheckCoachingSpots = False
            Next j
        Next i

    End Function

    ''' <summary>
    ''' True when no human-owned team has an empty summer roster; computer-owned teams are not
    ''' checked.
    ''' </summary>
    Private Function CheckSummerTeamCount() As Boolean

        Dim i As Short

        CheckSummerTeamCount = True

        For i = 1 To League.NumTeams
            If TeamList.Item(i).HumanOwned Then
                If SummerTeamList.Item(i).NumPlayers = 0 Then CheckSummerTeamCount = False
            End If
        Next i

    End Function

    ''' <summary>
    ''' Auto-fills the summer roster of each human-owned team whose summer roster is still empty;
    ''' all other teams are left for the advance step to initialize. For each such team, the four
    ''' coach IDs are copied over, qualifying players from the 20 roster slots are appended, and the
    ''' summer roster is initialized.
    ''' </summary>
    Private Sub SummerTeamSetup()

        Dim bValidateTeam As Boolean
        Dim x As Short
        Dim i As Short
        Dim tmpPlayer As Short

        Dim rsSummerRoster As New CRosterSetup

        For x = 1 To League.NumTeams

            'Make sure they have players first. Otherwise, leave it alone.
            bValidateTeam = True
            If TeamList.Item(x).HumanOwned Then
                If SummerTeamList.Item(x).NumPlayers = 0 Then bValidateTeam = False
            End If

            If bValidateTeam = False Then

                'Copy the coaches
                For i = 1 To 4
                    SummerTeamList.Item(x).SetCoachID(TeamList.Item(x).GetCoachID(i), i)
                Next i

                'Get any players who should be on the summer team
                For i = 1 To 20
                    ' Roster slots holding 0 are empty and are skipped.
                    tmpPlayer = TeamList.Item(x).GetCurrentPlayers(i)
                    If tmpPlayer > 0 Then
                        'If they are 27 or less and have 3 or fewer years of experience and either
                        'account for fewer than 1420 credits or have no experience, then 
                        'auto assign them and let the user modify.
                        If PlayerList.Item(tmpPlayer).Age <= 27 And PlayerList.Item(tmpPlayer).GetExperience(1) <= 3 And (PlayerList.Item(tmpPlayer).Credits < 1420 Or PlayerList.Item(tmpPlayer).GetExperience(1) = 0) Then
                            ' Examples for the test above: age 22 with no experience qualifies
                            ' whatever the credits; age 25 with 2 years and 1500 credits does not;
                            ' age 28 never does. NumPlayers is raised first and then used as the
                            ' slot index, so the slots fill from 1.
                            SummerTeamList.Item(x).NumPlayers = SummerTeamList.Item(x).NumPlayers + 1
                            SummerTeamList.Item(x).SetCurrentPlayers(tmpPlayer, SummerTeamList.Item(x).NumPlayers)
                        End If
                    End If
                Next i

                rsSummerRoster.Initialize(x, False)
            End If
        Next x
    End Sub

    ''' <summary>
    ''' Refreshes the record, logo and games-back labels for League.TeamLoaded, or blanks them when
    ''' it is 0 or less. The number of teams in the loaded team's division is worked out first and
    ''' passed to DivisionSort, which fills the shared div* arrays.
    ''' </summary>
    Public Sub UpdateTeam()

        Dim tmpTeam As clsTeam
        Dim i, j As Integer
        Dim tmpPlace As Short

        If League.TeamLoaded > 0 Then

            tmpTeam = TeamList.Item(League.TeamLoaded)

            labRecord.Text = CStr(tmpTeam.Wins) & "-" & CStr(tmpTeam.Losses)

            ' The old logo is disposed only after the new image is in place, so the picture box is
            ' never left holding a disposed image.
            Dim oldLogo As Image = imgSmallLogo.Image
            If fileExists(League.GetLogoPath & tmpTeam.GetLogoPath) Then
                imgSmallLogo.Image = Image.FromFile(League.GetLogoPath & tmpTeam.GetLogoPath)
            Else
                imgSmallLogo.Image = Nothing
            End If
            If oldLogo IsNot Nothing Then oldLogo.Dispose()

            ' tmpPlace starts at 1 for the team itself and adds every other team in its division,
            ' giving the division size rather than a standing. League-1 teams are counted over 1
            ' to NumTeams and league-2 teams over 33 to 48; higher IDs are taken as 8 teams.
            tmpPlace = 1

            If tmpTeam.TeamID <= 32 Then
                For i = 1 To League.NumTeams
                    If TeamList.Item(i).TeamID <> tmpTeam.TeamID And TeamList.Item(i).DivisionID = tmpTeam.DivisionID Then
                        tmpPlace = tmpPlace + 1
                    End If
                Next i
            ElseIf tmpTeam.TeamID <= 48 Then
                For j = 33 To 48
                    If TeamList.Item(j).TeamID <> tmpTeam.TeamID And TeamList.Item(j).DivisionID = tmpTeam.DivisionID Then
                        tmpPlace = tmpPlace + 1
                    End If
                Next j
            Else
                tmpPlace = 8
            End If

            DivisionSort(tmpPlace, tmpTeam.DivisionID)

            ' Finds the loaded team in the sorted arrays and shows its games back, such as 5 GB;
            ' the leader shows 0 GB.
            For i = 1 To tmpPlace
                If tmpTeam.TeamID = divTeamIDs(i) Then
                    labPlace.Text = divGamesBack(i) & " GB"
                End If
            Next i
            tmpTeam = Nothing

        Else

            labPlace.Text = ""
            labRecord.Text = ""
            If imgSmallLogo.Image IsNot Nothing Then imgSmallLogo.Image.Dispose()
            imgSmallLogo.Image = Nothing

        End If
    End Sub

    ''' <summary>
    ''' Working arrays shared by UpdateTeam and DivisionSort, used from index 1. Slot 31 is the swap
    ''' temporary in the sort, so a division needs at most 30 teams to keep its entries intact.
    ''' </summary>
    Private divTeamIDs(32) As Short
    Private divWins(32) As Short
    Private divLosses(32) As Short
    Private divWinPct(32) As Short
    Private divGamesBack(32) As Double
    ''' <summary>
    ''' Collects the teams of pDivision within the league given by League.LeagueLoaded, orders them
    ''' by games back, and leaves the results in the div* arrays. pTeams must equal the number of
    ''' teams collected, or the sort and GB loops run over cleared rows.
    ''' </summary>
    Private Sub DivisionSort(ByRef pTeams As Short, ByRef pDivision As Short)

        Dim i2, j2, i, j As Short

        For i = 1 To 32
            divTeamIDs(i) = 0
            divWins(i) = 0
            divLosses(i) = 0
            divWinPct(i) = 0
            divGamesBack(i) = 0
        Next i

        ' LeagueLoaded must be 1, 2 or 3; any other value collects nothing.
        If League.LeagueLoaded = 1 Then
            For i = 1 To League.NumTeams
                If TeamList.Item(i).DivisionID = pDivision Then
                    j = j + 1
                    divTeamIDs(j) = TeamList.Item(i).TeamID
                    divWins(j) = TeamList.Item(i).Wins
                    divLosses(j) = TeamList.Item(i).Losses
                    divWinPct(j) = TeamList.Item(i).WinPct
                End If
            Next i
        ElseIf League.LeagueLoaded = 2 Then
            For i = 33 To 48
                If TeamList.Item(i).DivisionID = pDivision Then
                    j = j + 1
                    divTeamIDs(j) = TeamList.Item(i).TeamID
                    divWins(j) = TeamList.Item(i).Wins
                    divLosses(j) = TeamList.Item(i).Losses
                    divWinPct(j) = TeamList.Item(i).WinPct
                End If
            Next i
        ElseIf League.LeagueLoaded = 3 Then

            ' League-3 divisions are blocks of 8 consecutive team IDs starting at (division - 12)
            ' * 8 + 49. For example, a result of 13 from GetEuroDivision scans teams 57 to 64.
            i2 = (GetEuroDivision(League.TeamLoaded) - 12) * 8 + 49
            For i = i2 To (i2 + 7)
                If TeamList.Item(i).DivisionID = pDivision Then
                    j = j + 1
                    divTeamIDs(j) = TeamList.Item(i).TeamID
                    divWins(j) = TeamList.Item(i).Wins
                    divLosses(j) = TeamList.Item(i).Losses
                    divWinPct(j) = TeamList.Item(i).WinPct
                End If
            Next i
        End If

        ' The first team collected is the reference point, so its GB is 0 by definition.
        divGamesBack(1) = 0

        'Calculate GB for each team
        For i = 2 To pTeams
            ' Games back relative to the first team collected: half the win gap plus half the loss
            ' gap. Example: first team 30-10 and another 25-15 give (5 + 5) / 2 = 5. A team better
            ' than the first gets a negative value, but every value is offset by the same amount,
            ' so the sort below still gives the true order.
            divGamesBack(i) = ((divWins(1) - divWins(i)) / 2) + ((divLosses(i) - divLosses(1)) / 2)
        Next i

        'Sort the teams
        For j = 1 To pTeams
            ' Bubble sort, ascending by games back. Ties go first to the higher WinPct, then, when
            ' WinPct is also equal, to more wins, then to fewer losses. Each swap moves all five
            ' arrays together through slot 31.
            For i = 1 To pTeams - 1
                If divGamesBack(i) > divGamesBack(i + 1) Then
                    divGamesBack(31) = divGamesBack(i)
                    divGamesBack(i) = divGamesBack(i + 1)
                    divGamesBack(i + 1) = divGamesBack(31)

                    divWinPct(31) = divWinPct(i)
                    divWinPct(i) = divWinPct(i + 1)
                    divWinPct(i + 1) = divWinPct(31)

                    divTeamIDs(31) = divTeamIDs(i)
                    divTeamIDs(i) = divTeamIDs(i + 1)
                    divTeamIDs(i + 1) = divTeamIDs(31)

                    divLosses(31) = divLosses(i)
                    divLosses(i) = divLosses(i + 1)
                    divLosses(i + 1) = divLosses(31)

                    divWins(31) = divWins(i)
                    divWins(i) = divWins(i + 1)
                    divWins(i + 1) = divWins(31)
                ElseIf divGamesBack(i) = divGamesBack(i + 1) Then
                    If divWinPct(i) < divWinPct(i + 1) Then
                        divGamesBack(31) = divGamesBack(i)
                        divGamesBack(i) = divGamesBack(i + 1)
                        divGamesBack(i + 1) = divGamesBack(31)

                        divWinPct(31) = divWinPct(i)
                        divWinPct(i) = divWinPct(i + 1)
                        divWinPct(i + 1) = divWinPct(31)

                        divTeamIDs(31) = divTeamIDs(i)
                        divTeamIDs(i) = divTeamIDs(i + 1)
                        divTeamIDs(i + 1) = divTeamIDs(31)

                        divLosses(31) = divLosses(i)
                        divLosses(i) = divLosses(i + 1)
                        divLosses(i + 1) = divLosses(31)

                        divWins(31) = divWins(i)
                        divWins(i) = divWins(i + 1)
                        divWins(i + 1) = divWins(31)
                    End If
                End If

                ' These two tie checks look at the pair as it stands after any swap made above in
                ' the same step.
                If divGamesBack(i) = divGamesBack(i + 1) And divWinPct(i) = divWinPct(i + 1) Then
                    If divWins(i) < divWins(i + 1) Then
                        divGamesBack(31) = divGamesBack(i)
                        divGamesBack(i) = divGamesBack(i + 1)
                        divGamesBack(i + 1) = divGamesBack(31)

                        divWinPct(31) = divWinPct(i)
                        divWinPct(i) = divWinPct(i + 1)
                        divWinPct(i + 1) = divWinPct(31)

                        divTeamIDs(31) = divTeamIDs(i)
                        divTeamIDs(i) = divTeamIDs(i + 1)
                        divTeamIDs(i + 1) = divTeamIDs(31)

                        divLosses(31) = divLosses(i)
                        divLosses(i) = divLosses(i + 1)
                        divLosses(i + 1) = divLosses(31)

                        divWins(31) = divWins(i)
                        divWins(i) = divWins(i + 1)
                        divWins(i + 1) = divWins(31)
                    End If
                End If

                If divGamesBack(i) = divGamesBack(i + 1) And divWinPct(i) = divWinPct(i + 1) Then
                    If divLosses(i) > divLosses(i + 1) Then
                        divGamesBack(31) = divGamesBack(i)
                        divGamesBack(i) = divGamesBack(i + 1)
                        divGamesBack(i + 1) = divGamesBack(31)

                        divWinPct(31) = divWinPct(i)
                        divWinPct(i) = divWinPct(i + 1)
                        divWinPct(i + 1) = divWinPct(31)

                        divTeamIDs(31) = divTeamIDs(i)
                        divTeamIDs(i) = divTeamIDs(i + 1)
                        divTeamIDs(i + 1) = divTeamIDs(31)

                        divLosses(31) = divLosses(i)
                        divLosses(i) = divLosses(i + 1)
                        divLosses(i + 1) = divLosses(31)

                        divWins(31) = divWins(i)
                        divWins(i) = divWins(i + 1)
                        divWins(i + 1) = divWins(31)
                    End If
                End If
            Next i
        Next j

        divGamesBack(1) = 0

        'Calculate GB for each team
        For j = 1 To pTeams
            ' GB is recomputed against the new first place, so the leader reads 0 and the rest are
            ' zero or positive. Example: if the first team collected was 25-15 and the leader
            ' 30-10, the leader sorted in at -5 and now reads 0, while the other team reads 5.
            divGamesBack(j) = ((divWins(1) - divWins(j)) / 2) + ((divLosses(j) - divLosses(1)) / 2)
        Next j

    End Sub


End Class
