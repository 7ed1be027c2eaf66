' Handles the manager-setup and league-settings controls of the commissioner office form. The
' GM-philosophy text boxes clamp their own values and draw a matching bar image. butSaveGM reads
' those boxes and the combo boxes into the shared tmpNonPlayer, adds it to NonPlayerList, links it
' to its team in TeamList, and builds the manager's .coa file from user.dat plus tables copied out
' of setup\default.dat. The other handlers store FTP, salary-cap and luxury-cap values on the
' shared League object, download team files, toggle frames, and pick team colours that are kept as
' OLE colour numbers in text boxes.
Option Strict Off
Option Explicit On
Partial Public Class frmCommishOffice
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Clamps the box to 0–100 and sizes its bar to a 75-pixel maximum. Val reads only leading
    ''' digits, so "" or letters give 0 and "150x" gives 150, which clamps to 100. Writing to Text
    ''' raises TextChanged again, and with Option Strict Off the integer becomes "100". The nested
    ''' call finds the value in range and sets the width, so the bar matches the final text. Width
    ''' example: 40 gives 75 × 0.4 = 30; 33 gives 24.75, and Int truncates that to 24.
    ''' </summary>
    Private Sub txtEvalOff_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtEvalOff.TextChanged
        If Val(txtEvalOff.Text) > 100 Then
            txtEvalOff.Text = 100
        ElseIf Val(txtEvalOff.Text) < 0 Then
            txtEvalOff.Text = 0
        End If
        imgEvalOff.Width = Int((75 * (Val(txtEvalOff.Text) / 100)))

    End Sub

    ''' <summary>
    ''' Same 0–100 clamp and 75-pixel bar as txtEvalOff_Change, for the defensive evaluation box.
    ''' </summary>
    Private Sub txtEvalDef_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtEvalDef.TextChanged
        If Val(txtEvalDef.Text) > 100 Then
            txtEvalDef.Text = 100
        ElseIf Val(txtEvalDef.Text) < 0 Then
            txtEvalDef.Text = 0
        End If
        imgEvalDef.Width = Int((75 * (Val(txtEvalDef.Text) / 100)))

    End Sub

    ''' <summary>
    ''' Same clamp and bar rule; the value becomes index 1 of SetStrategy when the manager is saved.
    ''' </summary>
    Private Sub txtStrategy_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtStrategy.TextChanged
        If Val(txtStrategy.Text) > 100 Then
            txtStrategy.Text = 100
        ElseIf Val(txtStrategy.Text) < 0 Then
            txtStrategy.Text = 0
        End If
        imgStrategy.Width = Int((75 * (Val(txtStrategy.Text) / 100)))

    End Sub

    ''' <summary>
    ''' Same clamp and bar rule; the value is passed as index 1 of SetEvalPot in butSaveGM.
    ''' </summary>
    Private Sub txtEvalPot_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtEvalPot.TextChanged
        If Val(txtEvalPot.Text) > 100 Then
            txtEvalPot.Text = 100
        ElseIf Val(txtEvalPot.Text) < 0 Then
            txtEvalPot.Text = 0
        End If
        imgEvalPot.Width = Int((75 * (Val(txtEvalPot.Text) / 100)))

    End Sub

    ''' <summary>
    ''' Same clamp and bar rule; the value is passed as index 1 of SetDevPlayer in butSaveGM.
    ''' </summary>
    Private Sub txtDevPlayers_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDevPlayers.TextChanged
        If Val(txtDevPlayers.Text) > 100 Then
            txtDevPlayers.Text = 100
        ElseIf Val(txtDevPlayers.Text) < 0 Then
            txtDevPlayers.Text = 0
        End If
        imgDevPlayers.Width = Int((75 * (Val(txtDevPlayers.Text) / 100)))

    End Sub

    ''' <summary>
    ''' The _POT boxes repeat the 0–100 clamp and bar. Their values go to index 2 of the same
    ''' setters that the plain boxes fill as index 1.
    ''' </summary>
    Private Sub txtEvalOff_POT_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtEvalOff_POT.TextChanged
        If Val(txtEvalOff_POT.Text) > 100 Then
            txtEvalOff_POT.Text = 100
        ElseIf Val(txtEvalOff_POT.Text) < 0 Then
            txtEvalOff_POT.Text = 0
        End If
        imgEvalOff_POT.Width = Int((75 * (Val(txtEvalOff_POT.Text) / 100)))

    End Sub

    ''' <summary>
    ''' Same rule; feeds SetEvalDef index 2.
    ''' </summary>
    Private Sub txtEvalDef_POT_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtEvalDef_POT.TextChanged
        If Val(txtEvalDef_POT.Text) > 100 Then
            txtEvalDef_POT.Text = 100
        ElseIf Val(txtEvalDef_POT.Text) < 0 Then
            txtEvalDef_POT.Text = 0
        End If
        imgEvalDef_POT.Width = Int((75 * (Val(txtEvalDef_POT.Text) / 100)))

    End Sub

    ''' <summary>
    ''' Same rule; feeds SetStrategy index 2.
    ''' </summary>
    Private Sub txtStrategy_POT_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtStrategy_POT.TextChanged
        If Val(txtStrategy_POT.Text) > 100 Then
            txtStrategy_POT.Text = 100
        ElseIf Val(txtStrategy_POT.Text) < 0 Then
            txtStrategy_POT.Text = 0
        End If
        imgStrategy_POT.Width = Int((75 * (Val(txtStrategy_POT.Text) / 100)))

    End Sub

    ''' <summary>
    ''' Same rule; feeds SetEvalPot index 2.
    ''' </summary>
    Private Sub txtEvalPot_POT_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtEvalPot_POT.TextChanged
        If Val(txtEvalPot_POT.Text) > 100 Then
            txtEvalPot_POT.Text = 100
        ElseIf Val(txtEvalPot_POT.Text) < 0 Then
            txtEvalPot_POT.Text = 0
        End If
        imgEvalPot_POT.Width = Int((75 * (Val(txtEvalPot_POT.Text) / 100)))

    End Sub

    ''' <summary>
    ''' Same rule; feeds SetDevPlayer index 2.
    ''' </summary>
    Private Sub txtDevPlayers_POT_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDevPlayers_POT.TextChanged
        If Val(txtDevPlayers_POT.Text) > 100 Then
            txtDevPlayers_POT.Text = 100
        ElseIf Val(txtDevPlayers_POT.Text) < 0 Then
            txtDevPlayers_POT.Text = 0
        End If
        imgDevPlayers_POT.Width = Int((75 * (Val(txtDevPlayers_POT.Text) / 100)))

    End Sub

    ''' <summary>
    ''' The 1–10 boxes never hold a value below 1, and their bar fills 75 pixels at 10. For example,
    ''' 7 gives 75 × 0.7 = 52.5, truncated to 52, and 1 gives 7.
    ''' </summary>
    Private Sub txtRotation_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtRotation.TextChanged
        ' A cleared box, or one holding a single space, snaps straight back to 1. Other text that
        ' Val reads as below 1, such as letters, is raised to 1 by the ElseIf below.
        If txtRotation.Text = " " Or txtRotation.Text = "" Then
            txtRotation.Text = 1
        End If
        If Val(txtRotation.Text) > 10 Then
            txtRotation.Text = 10
        ElseIf Val(txtRotation.Text) < 1 Then
            txtRotation.Text = 1
        End If
        imgRotation.Width = Int((75 * (Val(txtRotation.Text) / 10)))

    End Sub

    ''' <summary>
    ''' Same 1–10 rule as txtRotation_Change; stored as PlayerPref on save.
    ''' </summary>
    Private Sub txtPlayerPref_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPlayerPref.TextChanged
        If txtPlayerPref.Text = " " Or txtPlayerPref.Text = "" Then
            txtPlayerPref.Text = 1
        End If
        If Val(txtPlayerPref.Text) > 10 Then
            txtPlayerPref.Text = 10
        ElseIf Val(txtPlayerPref.Text) < 1 Then
            txtPlayerPref.Text = 1
        End If
        imgPlayerPref.Width = Int((75 * (Val(txtPlayerPref.Text) / 10)))

    End Sub

    ''' <summary>
    ''' Same 1–10 rule; stored as DefIntesity on save.
    ''' </summary>
    Private Sub txtDefIntensity_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDefIntensity.TextChanged
        If txtDefIntensity.Text = " " Or txtDefIntensity.Text = "" Then
            txtDefIntensity.Text = 1
        End If
        If Val(txtDefIntensity.Text) > 10 Then
            txtDefIntensity.Text = 10
        ElseIf Val(txtDefIntensity.Text) < 1 Then
            txtDefIntensity.Text = 1
        End If
        imgDefIntensity.Width = Int((75 * (Val(txtDefIntensity.Text) / 10)))

    End Sub

    ''' <summary>
    ''' Same 1–10 rule; stored as OffPace on save.
    ''' </summary>
    Private Sub txtOffPace_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtOffPace.TextChanged
        If txtOffPace.Text = " " Or txtOffPace.Text = "" Then
            txtOffPace.Text = 1
        End If
        If Val(txtOffPace.Text) > 10 Then
            txtOffPace.Text = 10
        ElseIf Val(txtOffPace.Text) < 1 Then
            txtOffPace.Text = 1
        End If
        imgOffPace.Width = Int((75 * (Val(txtOffPace.Text) / 10)))

    End Sub

    ''' <summary>
    ''' Same 1–10 rule; stored as CrashOffReb on save.
    ''' </summary>
    Private Sub txtOffCrash_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtOffCrash.TextChanged
        If txtOffCrash.Text = " " Or txtOffCrash.Text = "" Then
            txtOffCrash.Text = 1
        End If
        If Val(txtOffCrash.Text) > 10 Then
            txtOffCrash.Text = 10
        ElseIf Val(txtOffCrash.Text) < 1 Then
            txtOffCrash.Text = 1
        End If
        imgOffCrash.Width = Int((75 * (Val(txtOffCrash.Text) / 10)))

    End Sub

    ''' <summary>
    ''' Same 1–10 rule; stored as CrashDefReb on save.
    ''' </summary>
    Private Sub txtDefCrash_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDefCrash.TextChanged
        If txtDefCrash.Text = " " Or txtDefCrash.Text = "" Then
            txtDefCrash.Text = 1
        End If
        If Val(txtDefCrash.Text) > 10 Then
            txtDefCrash.Text = 10
        ElseIf Val(txtDefCrash.Text) < 1 Then
            txtDefCrash.Text = 1
        End If
        imgDefCrash.Width = Int((75 * (Val(txtDefCrash.Text) / 10)))

    End Sub

    ''' <summary>
    ''' Same 1–10 rule; stored as ZoneD on save.
    ''' </summary>
    Private Sub txtZoneD_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtZoneD.TextChanged
        If txtZoneD.Text = " " Or txtZoneD.Text = "" Then
            txtZoneD.Text = 1
        End If
        If Val(txtZoneD.Text) > 10 Then
            txtZoneD.Text = 10
        ElseIf Val(txtZoneD.Text) < 1 Then
            txtZoneD.Text = 1
        End If
        imgZoneD.Width = Int((75 * (Val(txtZoneD.Text) / 10)))

    End Sub

    ''' <summary>
    ''' Same 1–10 rule; stored as FullCtD on save.
    ''' </summary>
    Private Sub txtFullCtD_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtFullCtD.TextChanged
        If txtFullCtD.Text = " " Or txtFullCtD.Text = "" Then
            txtFullCtD.Text = 1
        End If
        If Val(txtFullCtD.Text) > 10 Then
            txtFullCtD.Text = 10
        ElseIf Val(txtFullCtD.Text) < 1 Then
            txtFullCtD.Text = 1
        End If
        imgFullCtD.Width = Int((75 * (Val(txtFullCtD.Text) / 10)))

    End Sub

    ''' <summary>
    ''' Creates a human GM from the form. It fills tmpNonPlayer, refuses a name whose .coa file
    ''' already exists, attaches the manager to the chosen team, appends it to NonPlayerList, and
    ''' builds its save file in the league folder and in saves\.
    ''' </summary>
    Private Sub butSaveGM_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butSaveGM.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        Dim Salary As Integer
        Dim y As Short
        Dim MyD As DAO.Database
        Dim x As DAO.Database
        Dim cell As String
        With tmpNonPlayer
            .Age = Val(txtAge.Text)
            .Ambition = cmbAmbition.SelectedValue
            .Attitude = 100
            .CoachLevel = 1
            .Country = cmbCountry.SelectedValue
            .CrashDefReb = Val(txtDefCrash.Text)
            .CrashOffReb = Val(txtOffCrash.Text)
            .DefIntesity = Val(txtDefIntensity.Text)
            ' Rnd is in [0,1), so Int(Rnd × 100) is 0–99, and adding 1 gives 1–100.
            .Destiny = (Int((Rnd() * 100)) + 1)
            .Discipline = cmbDiscipline.SelectedValue
            .FireRating = 0
            .FullCtD = Val(txtFullCtD.Text)
            .GMPlayoffs = 0
            .GMTitles = 0
            .GMWinSeasons = 0
            .Greed = cmbGreed.SelectedValue
            .Integrity = cmbIntegrity.SelectedValue
            .IsCoach = False
            .IsGM = True
            .IsHuman = True
            ' Count + 1 is the position the record takes when it is added at the end of the
            ' method. The file-building code then reads the new manager back as
            ' NonPlayerList.Item(NonPlayerList.Count), and UniqueNPID copies this same number.
            .NonPlayerID = NonPlayerList.Count + 1
            .OffPace = Val(txtOffPace.Text)
            .Personality = cmbPersonality.SelectedValue
            .PlayerPref = Val(txtPlayerPref.Text)
            .Rotation = Val(txtRotation.Text)
            ' Each paired setter takes the plain box as index 1 and the matching _POT box as index
            ' 2.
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
            ' A manager is identified on disk by First_Last.coa in the current league's save
            ' folder. On Windows, names that differ only in letter case map to the same file. If
            ' the name is refused, the fields already set stay on tmpNonPlayer, but nothing is
            ' added to the list or written to disk.
            If System.IO.File.Exists(My.Application.Info.DirectoryPath & "\saves\" & League.GetSaveName(0) & "\" & .GetFirstName & "_" & .GetLastName & ".coa") Then
                MsgBox("A manager with this name already exists.")
                Exit Sub
            End If
            .SetStrategy(Val(txtStrategy.Text), 1)
            .SetStrategy(Val(txtStrategy_POT.Text), 2)
            .TeamID = cmbTeams.SelectedValue
            .UniqueNPID = .NonPlayerID
            .ZoneD = Val(txtZoneD.Text)
            .SetNPPassword(txtPassword.Text)
            ' Clears the three record slots that the setters accept here, so no earlier values on
            ' tmpNonPlayer carry over.
            For y = 1 To 3
                .SetExperience(0, y)
                .SetLosses(0, y)
                .SetPlayoffs(0, y)
                .SetTitles(0, y)
                .SetWins(0, y)
            Next y
            ' Zeroes 120 slots of each demand array; 120 is also the highest team file number
            ' fetched by butDownload.
            For y = 1 To 120
                .SetChancesLeft(0, y)
                .SetCurrentDemand(0, y)
                .SetMinimumAccepting(0, y)
                .SetMinimumYears(0, y)
                .SetYearsDemand(0, y)
            Next y
            ' TeamID comes from cmbTeams. A value of 0 takes the Else branch, which leaves the
            ' manager with no team and no contract.
            If .TeamID > 0 Then
                If .IsCoach Then
                    Salary = 0
                    Salary = Salary + ((.GetStrategy(1) / 100) * 75000)
                    Salary = Salary + ((.GetEvalOff(1) / 100) * 400000)
                    Salary = Salary + ((.GetEvalDef(1) / 100) * 400000)
                    Salary = Salary + ((.GetEvalPot(1) / 100) * 400000)
                    Salary = Salary + ((.GetDevPlayer(1) / 100) * 400000)
                    If .TeamID < 33 Then
                        Salary = Salary * 1
                        If Salary <= 500000 Then
                            Salary = 500000
                        End If
                    ElseIf .TeamID <= 48 Then
                        Salary = Int((Salary * 0.05))
                        If Salary >= 100000 Then
                            Salary = 100000
                        ElseIf Salary <= 25000 Then
                            Salary = 25000
                        End If
                    Else
                        Salary = Int((Salary * 0.15))
                        If Salary >= 1000000 Then
                            Salary = 1000000
                        ElseIf Salary <= 50000 Then
                            Salary = 50000
                        End If
                    End If
                    If TeamList.Item(.TeamID).GetCoachID(1) > 0 Then
                        NonPlayerList.Item(TeamList.Item(.TeamID).GetCoachID(1)).TeamID = 0
                        NonPlayerList.Item(TeamList.Item(.TeamID).GetCoachID(1)).ContractYears = 0
                        For y = 1 To 7
                            NonPlayerList.Item(TeamList.Item(.TeamID).GetCoachID(1)).SetContractYear(0, y)
                        Next y
                    End If
                    TeamList.Item((.TeamID)).SetCoachID(.NonPlayerID, 1)

                    For y = 1 To 7
                        .SetContractYear(0, y)
                    Next y
                    .ContractYears = (Int((Rnd() * 2)) + 3)
                    For y = 1 To .ContractYears
                        .SetContractYear(Salary, y)
                    Next y
                    TeamList.Item(.TeamID).HumanOwned = (True)
                ' A GM replaces the team's current GM. The old GM record only loses its TeamID,
                ' while the team's GMID is pointed at the new NonPlayerID.
                ElseIf .IsGM Then
                    If TeamList.Item(.TeamID).GMID > 0 Then
                        NonPlayerList.Item(TeamList.Item(.TeamID).GMID).TeamID = 0
                    End If
                    TeamList.Item((.TeamID)).GMID = .NonPlayerID
                    ' A GM gets no contract: zero years and all seven contract-year slots cleared.
                    .ContractYears = 0
                    For y = 1 To 7
                        .SetContractYear(0, y)
                    Next y
                    ' Marks the team as run by a human once its manager slot points at this
                    ' record.
                    TeamList.Item(.TeamID).HumanOwned = (True)
                End If
            Else
                .ContractYears = 0
                For y = 1 To 7
                    .SetContractYear(0, y)
                Next y
            End If
        End With
        ' Appended only after every field is set, so the Count-based lookups below read the
        ' finished record.
        NonPlayerList.Add(tmpNonPlayer)

        ' The save file is a copy of user.dat named First_Last.coa inside the league's save
        ' folder. A name whose file already exists is refused above, so no manager's file is
        ' replaced here.
        FileCopy(My.Application.Info.DirectoryPath & "\user.dat", My.Application.Info.DirectoryPath & "\saves\" & League.GetSaveName(0) & "\" & NonPlayerList.Item(NonPlayerList.Count).GetFirstName & "_" & NonPlayerList.Item(NonPlayerList.Count).GetLastName & ".coa")

        ' The same path the copy above wrote to; every later step works on this file.
        cell = My.Application.Info.DirectoryPath & "\saves\" & League.GetSaveName(0) & "\" & NonPlayerList.Item(NonPlayerList.Count).GetFirstName & "_" & NonPlayerList.Item(NonPlayerList.Count).GetLastName & ".coa"
        ' DAO's second argument True opens the file exclusively and False leaves it writable. The
        ' connect string supplies the password that the copied user.dat carries.
        MyD = DAODBEngine_definst.OpenDatabase(cell, True, False, ";pwd=DB_PASSWORD_PLACEHOLDER")
        ' The setup template is the source of the tables and is opened without a password.
        x = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\setup\default.dat", True, False)
        ' Each SELECT … INTO … IN query creates a table of the same name in the new .coa file and
        ' fills it with every row of the template table. Five tables are copied this way.
        x.Execute("SELECT [Emails].*INTO[Emails]IN """ & cell & """ FROM [Emails]")
        x.Execute("SELECT [CoachNotes].*INTO[CoachNotes]IN """ & cell & """ FROM [CoachNotes]")
        x.Execute("SELECT [Calls].*INTO[Calls]IN """ & cell & """ FROM [Calls]")
        x.Execute("SELECT [Ratings].*INTO[Ratings]IN """ & cell & """ FROM [Ratings]")
        x.Execute("SELECT [Scouted].*INTO[Scouted]IN """ & cell & """ FROM [Scouted]")
        ' Both databases are closed and their COM references released before the FileCopy below.
        ' This ensures the copy taken to saves\ is no longer held open and already contains the
        ' five tables.
        x.Close()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(x)
        MyD.Close()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(MyD)
        ' The day events and the office open the working copy in saves\, and Save replaces the
        ' league folder's .coa files with the working ones, so the new file is copied to saves\ too.
        FileCopy(cell, My.Application.Info.DirectoryPath & "\saves\" & NonPlayerList.Item(NonPlayerList.Count).GetFirstName & "_" & NonPlayerList.Item(NonPlayerList.Count).GetLastName & ".coa")
        ' The new-GM frame closes only on this success path; a refused name leaves it open for
        ' another try.
        fraNewGM.Visible = False

    End Sub

    ''' <summary>
    ''' Stores the three FTP fields on League exactly as typed, with no checks.
    ''' </summary>
    Private Sub butUpdateFTP_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butUpdateFTP.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        League.SetFTPPassword(txtFTPPassword.Text)
        League.SetFTPSite(txtFTPSite.Text)
        League.SetFTPUser(txtFTPUser.Text)

    End Sub

    Private Sub butDownload_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butDownload.Click
        Dim TN As Short

        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        ' "none" is the site value that disables downloading; in that case nothing is fetched and
        ' no message appears.
        If League.GetFTPSite <> "none" Then
            ' Team files are fetched for IDs 1 to NumTeams, then 33 to 48 always, then 49 to 120
            ' unless League.IgnoreForeign is set.
            For TN = 1 To League.NumTeams
                DownloadFiles("Team" & TN & ".tem")
            Next TN
            For TN = 33 To 48
                DownloadFiles("Team" & TN & ".tem")
            Next TN
            If League.IgnoreForeign = False Then
                For TN = 49 To 120
                    DownloadFiles("Team" & TN & ".tem")
                Next TN
            End If
            MsgBox("Downloads Complete!")
        End If
    End Sub

    Private Sub butCloseEmail_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butCloseEmail.Click

        ' Clearing CurrentEvent together with hiding the frame ends the e-mail event being shown.
        CurrentEvent = ""
        fraEmail.Visible = False

    End Sub

    ''' <summary>
    ''' Sets the cap and recomputes each team's room under it as cap minus payroll. For example, a
    ''' cap of 60,000,000 with a payroll of 55,000,000 gives 5,000,000, and a team over the cap gets
    ''' a negative value.
    ''' </summary>
    Private Sub butUpdateCap_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butUpdateCap.Click
        Dim y As Short

        League.SalaryCap = Val(txtSalCap.Text)
        ' Only teams 1 to NumTeams are recomputed; other team IDs keep their old CapStatus.
        For y = 1 To League.NumTeams
            TeamList.Item(y).CapStatus = (League.SalaryCap - TeamList.Item(y).TeamSalary)
        Next y

    End Sub

    Private Sub butUpdateLux_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butUpdateLux.Click
        ' Only stores the new value; unlike butUpdateCap, nothing derived from it is recalculated
        ' here.
        League.LuxuryCap = Val(txtLuxuryCap.Text)

    End Sub

    Private Sub butOtherTeam_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butOtherTeam.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        ' Each click flips fraCover between shown and hidden.
        If fraCover.Visible = True Then
            fraCover.Visible = False
        Else
            fraCover.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' txtPrimeColor1 holds the colour as an OLE number, which is 0x00BBGGRR, so pure red is 255.
    ''' That number seeds the dialog. On OK, both the label's background and the number are updated;
    ''' on Cancel, neither changes.
    ''' </summary>
    Private Sub labPrimeColor1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles labPrimeColor1.Click
        With ColorDialog1
            .Color = System.Drawing.ColorTranslator.FromOle(txtPrimeColor1.Text)
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                labPrimeColor1.BackColor = .Color
                txtPrimeColor1.Text = System.Drawing.ColorTranslator.ToOle(.Color)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Same OLE-number round trip as labPrimeColor1_Click, for the second team colour held in
    ''' txtPrimeColor2.
    ''' </summary>
    Private Sub labPrimeColor2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles labPrimeColor2.Click
        With ColorDialog1
            .Color = System.Drawing.ColorTranslator.FromOle(txtPrimeColor2.Text)
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                labPrimeColor2.BackColor = .Color
                txtPrimeColor2.Text = System.Drawing.ColorTranslator.ToOle(.Color)
            End If
        End With
    End Sub

End Class
