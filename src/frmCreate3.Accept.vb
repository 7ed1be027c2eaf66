' Turns the entries on this creation screen into a new human-controlled non-player record and adds
' it to the shared NonPlayerList. If a team is picked, the record is installed as that team's
' coach or GM. Save shows the team picker, Accept commits the record and enables Next, and Add New
' resets the fields so another record can be entered. Add New is enabled only when frmCreate's
' chkMP box is checked. Cancel drops the shared league lists and closes every creation form, while
' Back closes only this form.
Partial Public Class frmCreate3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Accept fills this object in place and adds this same reference to NonPlayerList, so it must
    ''' already be assigned before Accept runs.
    ''' </summary>
    Private oNewNonPlayer As clsNonPlayer
    ''' <summary>
    ''' The array has 51 slots, 0 through 50. Because of the plus-one offset, slot 0 is read only
    ''' when no country is selected (SelectedIndex -1).
    ''' </summary>
    Private sFlagFiles(50) As String

    Private Sub cmbCountry_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCountry.SelectedIndexChanged
        ' The flag names in sFlagFiles sit one slot after the matching combo entry. A missing file clears
        ' the picture instead of throwing.
        Dim oldFlag As Image = imgFlag.Image
        If fileExists(My.Application.Info.DirectoryPath & "/graphics/flags/small/" & sFlagFiles(cmbCountry.SelectedIndex + 1)) Then
            imgFlag.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/flags/small/" & sFlagFiles(cmbCountry.SelectedIndex + 1))
        Else
            imgFlag.Image = Nothing
        End If
        ' The old image is disposed only after the new one is assigned, so the picture box never
        ' shows a disposed image. Disposing it also releases the lock that Image.FromFile holds on
        ' the flag file.
        If oldFlag IsNot Nothing Then oldFlag.Dispose()
    End Sub

    Private Sub butAccept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butAccept.Click

        '[ Play selection sound ]
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        '[ End of play selection sound ]

        '[ Create variables ]
        Dim iTotal As Integer
        Dim iCounter As Short
        '[ End of variables ]

        With oNewNonPlayer
            '[ Fill in info details. ]
            .Age = Val(txtAge.Text)
            .Ambition = cmbAmbition.SelectedValue
            .Attitude = 100
            .CoachLevel = 1
            .Country = cmbCountry.SelectedValue
            .CrashDefReb = Val(txtDefCrash.Text)
            .CrashOffReb = Val(txtOffCrash.Text)
            .DefIntesity = Val(txtDefIntensity.Text)
            ' Int(Rnd() * 100) + 1 gives 1 through 100: Rnd 0 gives 1, and Rnd 0.999 gives 99 + 1
            ' = 100.
            .Destiny = Int(Rnd() * 100) + 1
            .Discipline = cmbDiscipline.SelectedValue
            .FireRating = 0
            .FullCtD = Val(txtFullCtD.Text)
            .GMPlayoffs = 0
            .GMTitles = 0
            .GMWinSeasons = 0
            .Greed = cmbGreed.SelectedValue
            .Integrity = cmbIntegrity.SelectedValue
            ' The coach and GM boxes count only when a team is selected. Otherwise both flags are
            ' forced to False, and the contract branch below takes its no-team path.
            If cmbTeams.SelectedValue > 0 Then
                If chkCoach.CheckState = CheckState.Checked Then
                    .IsCoach = True
                Else
                    .IsCoach = False
                End If

                If chkGM.CheckState = CheckState.Checked Then
                    .IsGM = True
                Else
                    .IsGM = False
                End If
            Else
                .IsCoach = False
                .IsGM = False
            End If

            .IsHuman = True
            ' The ID is the list count plus one, computed before the Add at the end of this
            ' handler. With 40 records, the new one gets 41. The lookups below index NonPlayerList
            ' by these IDs.
            .NonPlayerID = CShort(NonPlayerList.Count() + 1)
            .OffPace = Val(txtOffPace.Text)
            .Personality = cmbPersonality.SelectedValue
            .PlayerPref = Val(txtPlayerPref.Text)
            .Rotation = Val(txtRotation.Text)
            ' Each paired Set call stores the plain field in slot 1 and the matching _POT field in
            ' slot 2. The contract sum below reads only slot 1.
            .SetDevPlayer(Val(txtDevPlayers.Text), 1)
            .SetDevPlayer(Val(txtDevPlayers_POT.Text), 2)
            .SetEvalDef(Val(txtEvalDef.Text), 1)
            .SetEvalDef(Val(txtEvalDef_POT.Text), 2)
            .SetEvalOff(Val(txtEvalOff.Text), 1)
            .SetEvalOff(Val(txtEvalOff_POT.Text), 2)
            .SetEvalPot(Val(txtEvalPot.Text), 1)
            .SetEvalPot(Val(txtEvalPot_POT.Text), 2)
            .SetFirstName(txtFirstName.Text)
            .SetLastName(txtLastName.Text)
            .SetStrategy(Val(txtStrategy.Text), 1)
            .SetStrategy(Val(txtStrategy_POT.Text), 2)
            .TeamID = cmbTeams.SelectedValue
            .UniqueNPID = .NonPlayerID
            .ZoneD = Val(txtZoneD.Text)
            .SetNPPassword(txtPassword.Text)
            '[ End of details ]

            '[ Loop through and set stats ]
            For iCounter = 1 To 3
                .SetExperience(0, iCounter)
                .SetLosses(0, iCounter)
                .SetPlayoffs(0, iCounter)
                .SetTitles(0, iCounter)
                .SetWins(0, iCounter)
            Next
            For iCounter = 1 To 120
                .SetChancesLeft(0, iCounter)
                .SetCurrentDemand(0, iCounter)
                .SetMinimumAccepting(0, iCounter)
                .SetMinimumYears(0, iCounter)
                .SetYearsDemand(0, iCounter)
            Next
            '[ End of stats ]

            '[ Handle any control stuff ]
            If .TeamID > 0 Then
                ' Coach is checked first, so if both boxes are ticked only the coach branch runs,
                ' even though IsGM stays True.
                If .IsCoach Then
                    '[ Calculate coach's contract ]
                    iTotal = 0
                    ' Strategy is weighted 75,000 per 100 points and the other four ratings
                    ' 400,000 each. With all five at 50 the sum is 37,500 + 4 × 200,000 = 837,500.
                    ' The Double results are rounded when stored in the Integer total.
                    iTotal = iTotal + (CLng(.GetStrategy(1)) / 100 * 75000)
                    iTotal = iTotal + (CLng(.GetEvalOff(1)) / 100 * 400000)
                    iTotal = iTotal + (CLng(.GetEvalDef(1)) / 100 * 400000)
                    iTotal = iTotal + (CLng(.GetEvalPot(1)) / 100 * 400000)
                    iTotal = iTotal + (CLng(.GetDevPlayer(1)) / 100 * 400000)

                    ' TeamID bands: below 33 keeps the full sum with a 500,000 floor. From 33 to
                    ' 48 takes 5% clamped to 25,000 to 100,000. Above 48 takes 15% clamped to
                    ' 50,000 to 1,000,000. For 837,500 these give 837,500, 41,875 and 125,625.
                    If .TeamID < 33 Then
                        iTotal = iTotal * 1
                        If iTotal <= 500000 Then iTotal = 500000
                    ElseIf .TeamID <= 48 Then
                        iTotal = Int(iTotal * 0.05)
                        If iTotal >= 100000 Then
                            iTotal = 100000
                        ElseIf iTotal <= 25000 Then
                            iTotal = 25000
                        End If
                    Else
                        iTotal = Int(iTotal * 0.15)
                        If iTotal >= 1000000 Then
                            iTotal = 1000000
                        ElseIf iTotal <= 50000 Then
                            iTotal = 50000
                        End If
                    End If

                    ' The coach already in slot 1 is released first. Their team is cleared, and
                    ' their year count and all seven contract-year slots are zeroed before the new
                    ' ID is written.
                    If TeamList.Item(.TeamID).GetCoachID(1) > 0 Then
                        NonPlayerList.Item(TeamList.Item(.TeamID).GetCoachID(1)).TeamID = 0
                        NonPlayerList.Item(TeamList.Item(.TeamID).GetCoachID(1)).ContractYears = 0
                        For iCounter = 1 To 7
                            NonPlayerList.Item(TeamList.Item(.TeamID).GetCoachID(1)).SetContractYear(0, iCounter)
                        Next iCounter
                    End If

                    TeamList.Item(.TeamID).SetCoachID(.NonPlayerID, 1)
                    ' All seven slots are zeroed, then the first 3 or 4 (Int(Rnd() * 2) + 3) get
                    ' the yearly amount, so no stale values remain past the term.
                    For iCounter = 1 To 7
                        .SetContractYear(0, iCounter)
                    Next iCounter
                    .ContractYears = Int(Rnd() * 2) + 3

                    For iCounter = 1 To .ContractYears
                        .SetContractYear(iTotal, iCounter)
                    Next iCounter

                    TeamList.Item(.TeamID).HumanOwned = True
                ElseIf .IsGM Then
                    ' Unlike the coach path, the displaced GM only has TeamID cleared; their
                    ' contract fields are left as they were.
                    If TeamList.Item(.TeamID).GMID > 0 Then NonPlayerList.Item(TeamList.Item(.TeamID).GMID).TeamID = 0
                    TeamList.Item(.TeamID).GMID = .NonPlayerID
                    ' A human GM gets no contract: the year count and all seven slots are zero.
                    .ContractYears = 0
                    For iCounter = 1 To 7
                        .SetContractYear(0, iCounter)
                    Next iCounter
                    TeamList.Item(.TeamID).HumanOwned = True
                End If
            Else
                ' Without a team, the record carries an empty contract.
                .ContractYears = 0
                For iCounter = 1 To 7
                    .SetContractYear(0, iCounter)
                Next iCounter
            End If
            '[ End of control stuff ]
        End With

        '[ Save player and clear variables ]
        NonPlayerList.Add(oNewNonPlayer)

        ' Add New is offered only when frmCreate's chkMP box is checked.
        If frmCreate.chkMP.CheckState = CheckState.Checked Then
            butAddNew.Enabled = True
        Else
            butAddNew.Enabled = False
        End If

        ' After Accept, Next becomes usable and the team picker is hidden until Save shows it
        ' again.
        butNext.Enabled = True
        butNext.Image = NextImages.Images(0)
        fraTeams.Visible = False
        '[ End of save player and clear variables ]
    End Sub

    'set up the buttons
    Private Sub butSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butSave.Click
        'play the select sound
        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        ' Setting SelectedIndex to its current value raises no change event. Stepping to 1 and
        ' back to 0 makes any cmbLeagues handler run again for index 0, which needs at least two
        ' entries in the list.
        If cmbLeagues.SelectedIndex = 0 Then
            cmbLeagues.SelectedIndex = 1
            cmbLeagues.SelectedIndex = 0
        Else
            cmbLeagues.SelectedIndex = 0
        End If
        fraTeams.Visible = True
        ' Save stays disabled until Add New enables it again.
        butSave.Enabled = False
    End Sub

    Private Sub butAddNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butAddNew.Click
        'play the select sound
        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        butAddNew.Enabled = False
        ' Add New swaps the enabled states, so Save and Add New alternate between records.
        butSave.Enabled = True

        'add new player
        SetDefaultValues()
    End Sub

    'cancel/back button mouse down and mouse up
    Private Sub butCancel_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles butCancel.MouseDown
        'play the select sound
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        ' MouseDown shows the pressed image (index 1) and MouseUp restores index 0. The same
        ' pattern is used for Back.
        butCancel.Image = CancelImages.Images(1)

        'reset variables
        TeamList = Nothing
        ' Setting these shared lists and League to Nothing drops the partly built league before
        ' the creation forms close.
        SummerTeamList = Nothing
        NonPlayerList = Nothing
        CityList = Nothing
        League = Nothing

        'unload any other forms loaded but this one
        frmCreate.Close()
        frmCreate2.Close()
        Me.Close()
    End Sub

    Private Sub butCancel_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles butCancel.MouseUp
        butCancel.Image = CancelImages.Images(0)
    End Sub

    Private Sub butBack_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles butBack.MouseDown
        'play the select sound
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        butBack.Image = BackImages.Images(1)
        ' Back closes only this form and leaves the shared lists and earlier forms as they are.
        Me.Close()
    End Sub

    Private Sub butBack_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles butBack.MouseUp
        butBack.Image = BackImages.Images(0)
    End Sub

End Class
