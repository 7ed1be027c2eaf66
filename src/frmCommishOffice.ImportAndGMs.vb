' Handles the commissioner office's import, HTML and GM actions. The import reads an edited Access
' database with DAO and writes each row back into the matching entry in PlayerList. The GM panel
' shows and saves passwords for the league or one GM, and can move a GM onto a team and take over
' the outgoing GM's contract. The new-GM panel keeps state between handlers: NewGMDefaults must
' create tmpNonPlayer before butBrowse_Click stores a photo name on it, and butCancelGM_Click
' discards it. The flag preview reads file names from tmpCountryCode.
Imports DAO

Partial Public Class frmCommishOffice
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' GM being built in the new-GM panel; NewGMDefaults replaces it with a fresh object, the
    ''' browse handler sets its photo, and cancel sets it to Nothing.
    ''' </summary>
    Private tmpNonPlayer As clsNonPlayer
    ''' <summary>
    ''' Flag file names for the country list, with slots 0 to 50, indexed by
    ''' cmbCountry.SelectedValue in cmbCountry_SelectedIndexChanged.
    ''' </summary>
    Private tmpCountryCode(50) As String

    ''' <summary>
    ''' The file path is built from the first save name; for a save named "Mine" it is
    ''' &lt;app&gt;\saves\Mine\DB\Mineedit.mdb. With DAO, OpenDatabase(name, True, True) opens the
    ''' file exclusively and read-only, so nothing is written back to it.
    ''' </summary>
    Private Sub butImportDB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butImportDB.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        Dim Rs As Recordset
        Dim X As Database
        If fileExists(My.Application.Info.DirectoryPath & "\saves\" & League.GetSaveName(0) & "\DB\" & League.GetSaveName(0) & "edit.mdb") = True Then
            X = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\" & League.GetSaveName(0) & "\DB\" & League.GetSaveName(0) & "edit.mdb", True, True)
            Try
            ' Rows only update players already in PlayerList, looked up by the row's PlayerID; the
            ' import never adds players. A Null in any column makes its CShort, CBool, CDbl or
            ' CStr throw. That ends the loop part way, leaves the earlier rows applied, and skips
            ' the success message.
            Rs = X.OpenRecordset("SELECT * FROM Players ORDER BY PlayerID")
            While Rs.EOF = False
                ' The With block edits the existing player object in place, so other references to
                ' it see the imported values at once.
                With PlayerList.Item(Rs.Fields("PlayerID").Value)
                    .PlayerID = CShort(Rs.Fields("PlayerID").Value)
                    .TeamID = CShort(Rs.Fields("TeamId").Value)
                    .SetFirstName(CStr(Rs.Fields("FirstName").Value))
                    .SetLastName(CStr(Rs.Fields("LastName").Value))
                    .Position = CShort(Rs.Fields("Position").Value)
                    .DepthPG = CBool(Rs.Fields("DepthPG").Value)
                    .DepthSG = CBool(Rs.Fields("DepthSG").Value)
                    .DepthSF = CBool(Rs.Fields("DepthSF").Value)
                    .DepthPF = CBool(Rs.Fields("DepthPF").Value)
                    .DepthC = CBool(Rs.Fields("DepthC").Value)
                    .Age = CShort(Rs.Fields("Age").Value)
                    ' For the rating setters, the second argument picks the slot: 1 takes the
                    ' plain column here and below, and 2 takes the matching _POT column in the
                    ' later block.
                    .SetExperience(CShort(Rs.Fields("Experience").Value), 1)
                    .JerseyNum = CShort(Rs.Fields("JerseyNum").Value)
                    .Height = CShort(Rs.Fields("Height").Value)
                    .SetDisplayHeight(CStr(Rs.Fields("DisplayHeight").Value))
                    .Weight = CShort(Rs.Fields("Weight").Value)
                    .SetCollege(CStr(Rs.Fields("College").Value))
                    .DraftRound = CShort(Rs.Fields("DraftRound").Value)
                    .DraftPick = CShort(Rs.Fields("DraftPick").Value)
                    .Motivation = CDbl(Rs.Fields("Motivation").Value)
                    .AttitudeC = CDbl(Rs.Fields("AttitudeC").Value)
                    .AttitudeO = CDbl(Rs.Fields("AttitudeO").Value)
                    .AttitudeT = CDbl(Rs.Fields("AttitudeT").Value)
                    .Consistency = CShort(Rs.Fields("Consistency").Value)
                    .Greed = CShort(Rs.Fields("Greed").Value)
                    .Loyalty = CShort(Rs.Fields("Loyalty").Value)
                    .PlayForWinner = CShort(Rs.Fields("PlayForWinner").Value)
                    .PlayingTime = CShort(Rs.Fields("PlayingTime").Value)
                    .Personality = CShort(Rs.Fields("Personality").Value)
                    .Durability = CShort(Rs.Fields("Durability").Value)
                    .WorkEthic = CShort(Rs.Fields("WorkEthic").Value)
                    .Popularity = CShort(Rs.Fields("Popularity").Value)
                    ' The "Three" column feeds the perimeter preference; the other four
                    ' preferences match their column names.
                    .SetPrefDunk(CShort(Rs.Fields("Dunk").Value), 1)
                    .SetPrefPost(CShort(Rs.Fields("Post").Value), 1)
                    .SetPrefDrive(CShort(Rs.Fields("Drive").Value), 1)
                    .SetPrefJumper(CShort(Rs.Fields("Jumper").Value), 1)
                    .SetPrefPerim(CShort(Rs.Fields("Three").Value), 1)
                    .SetFGJ(CShort(Rs.Fields("FGJ").Value), 1)
                    .SetFT(CShort(Rs.Fields("FT").Value), 1)
                    .SetFGI(CShort(Rs.Fields("FGI").Value), 1)
                    .SetFGD(CShort(Rs.Fields("FGD").Value), 1)
                    .SetFG3(CShort(Rs.Fields("FG3").Value), 1)
                    .SetScoring(CShort(Rs.Fields("Scoring").Value), 1)
                    .SetPassing(CShort(Rs.Fields("Passing").Value), 1)
                    .SetHandling(CShort(Rs.Fields("Handling").Value), 1)
                    .SetOReb(CShort(Rs.Fields("OReb").Value), 1)
                    .SetDReb(CShort(Rs.Fields("DReb").Value), 1)
                    .SetBlock(CShort(Rs.Fields("Block").Value), 1)
                    .SetSteal(CShort(Rs.Fields("Steal").Value), 1)
                    .SetDefender(CShort(Rs.Fields("Defender").Value), 1)
                    .SetDiscipline(CShort(Rs.Fields("Discipline").Value), 1)
                    .SetDrawFoul(CShort(Rs.Fields("DrawFoul").Value), 1)
                    .SetBballIQ(CShort(Rs.Fields("BBallIQ").Value), 1)
                    ' Endurance has no _POT column and is assigned directly, between the current
                    ' and potential blocks.
                    .Endurance = CShort(Rs.Fields("Endurance").Value)
                    .SetFGJ(CShort(Rs.Fields("FGJ_POT").Value), 2)
                    .SetFT(CShort(Rs.Fields("FT_POT").Value), 2)
                    .SetFGI(CShort(Rs.Fields("FGI_POT").Value), 2)
                    .SetFGD(CShort(Rs.Fields("FGD_POT").Value), 2)
                    .SetFG3(CShort(Rs.Fields("FG3_POT").Value), 2)
                    .SetScoring(CShort(Rs.Fields("Scoring_POT").Value), 2)
                    .SetPassing(CShort(Rs.Fields("Passing_POT").Value), 2)
                    .SetHandling(CShort(Rs.Fields("Handling_POT").Value), 2)
                    .SetOReb(CShort(Rs.Fields("OReb_POT").Value), 2)
                    .SetDReb(CShort(Rs.Fields("DReb_POT").Value), 2)
                    .SetBlock(CShort(Rs.Fields("Block_POT").Value), 2)
                    .SetSteal(CShort(Rs.Fields("Steal_POT").Value), 2)
                    .SetDefender(CShort(Rs.Fields("Defender_POT").Value), 2)
                    .SetDiscipline(CShort(Rs.Fields("Discipline_POT").Value), 2)
                    .SetDrawFoul(CShort(Rs.Fields("DrawFoul_POT").Value), 2)
                    .SetBballIQ(CShort(Rs.Fields("BBallIQ_POT").Value), 2)
                    .TimeInjured = CShort(Rs.Fields("TimeInjured").Value)
                    .InjuryID = CShort(Rs.Fields("InjuryID").Value)
                    .ContractYears = CShort(Rs.Fields("ContractYears").Value)
                    .ContractYearsLeft = CShort(Rs.Fields("ContractYearsLeft").Value)
                    ' The seven salary columns map to contract years 1 to 7 by index, and the
                    ' seven OptionYear columns map the same way below.
                    .SetContractYear(CInt(Rs.Fields("ContractYear1").Value), 1)
                    .SetContractYear(CInt(Rs.Fields("ContractYear2").Value), 2)
                    .SetContractYear(CInt(Rs.Fields("ContractYear3").Value), 3)
                    .SetContractYear(CInt(Rs.Fields("ContractYear4").Value), 4)
                    .SetContractYear(CInt(Rs.Fields("ContractYear5").Value), 5)
                    .SetContractYear(CInt(Rs.Fields("ContractYear6").Value), 6)
                    .SetContractYear(CInt(Rs.Fields("ContractYear7").Value), 7)
                    .SetOptionType(CShort(Rs.Fields("OptionYear1").Value), 1)
                    .SetOptionType(CShort(Rs.Fields("OptionYear2").Value), 2)
                    .SetOptionType(CShort(Rs.Fields("OptionYear3").Value), 3)
                    .SetOptionType(CShort(Rs.Fields("OptionYear4").Value), 4)
                    .SetOptionType(CShort(Rs.Fields("OptionYear5").Value), 5)
                    .SetOptionType(CShort(Rs.Fields("OptionYear6").Value), 6)
                    .SetOptionType(CShort(Rs.Fields("OptionYear7").Value), 7)
                    .Exception = CBool(Rs.Fields("Exception").Value)
                    .BirdYears = CShort(Rs.Fields("BirdYears").Value)
                End With
                Rs.MoveNext()
            End While
            Finally
            ' Rs is still Nothing if OpenRecordset threw, so the check keeps the Finally block
            ' from failing before it closes the database.
            If Rs IsNot Nothing Then
            Rs.Close()
            ' Releasing both COM objects after Close frees the DAO handles at once, without
            ' waiting for garbage collection.
            System.Runtime.InteropServices.Marshal.ReleaseComObject(Rs)
            End If
            X.Close()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(X)
            End Try
            ' Reached only when the whole loop finished; any exception skips this and leaves the
            ' handler.
            MsgBox("League data imported!")
        Else
            MsgBox("Cannot find the file " & My.Application.Info.DirectoryPath & "\saves\" & League.GetSaveName(0) & "\DB\" & League.GetSaveName(0) & "edit.mdb")
        End If
    End Sub

    ''' <summary>
    ''' Hides the HTML panel without generating anything.
    ''' </summary>
    Private Sub butCloseHTML_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butCloseHTML.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        fraHTML.Visible = False
    End Sub


    ''' <summary>
    ''' The checkbox state is passed straight to CreateWebPages as its only argument.
    ''' </summary>
    Private Sub butMakeHTML_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butMakeHTML.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        Dim tmpIndiv As Boolean
        If chkIndiv.Checked = False Then
            tmpIndiv = False
        Else
            tmpIndiv = True
        End If
        CreateWebPages(tmpIndiv)
        ' LastHTML is stamped with the current game date only after CreateWebPages returns.
        League.LastHTML = League.GameDate
        MsgBox("Your HTML files have been made")
        fraHTML.Visible = False
    End Sub


    Private Sub cmbGMs_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbGMs.SelectedIndexChanged
        ' A selected value above zero is a NonPlayerList key for a GM; zero or less stands for the
        ' league, so the league password is shown instead.
        If cmbGMs.SelectedValue > 0 Then
            txtPassword.Text = NonPlayerList.Item(cmbGMs.SelectedValue).GetNPPassword
        Else
            txtPassword.Text = League.GetLeaguePassword
        End If
        ' The password box is editable only in multiplayer leagues, though the saved value is
        ' still loaded either way.
        If League.IsMPLeague = True Then
            txtPassword.Enabled = True
        Else
            txtPassword.Enabled = False
        End If
    End Sub


    Private Sub butSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butSave.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        ' Same split as the selection handler: a positive value edits that GM, anything else edits
        ' the league password.
        If cmbGMs.SelectedValue > 0 Then
            NonPlayerList.Item(cmbGMs.SelectedValue).SetNPPassword(txtPassword.Text)
            ' A team change needs the box ticked and a team picked; a GM who already has a team is
            ' refused and keeps it.
            If chkChangeTeam.Checked = True And cmbChangeTeams.SelectedIndex >= 0 Then
                Dim tmpTeamID As Short = CShort(cmbChangeTeams.SelectedValue)
                If NonPlayerList.Item(cmbGMs.SelectedValue).TeamID > 0 Then
                    MsgBox(NonPlayerList.Item(cmbGMs.SelectedValue).GetLastName & " is already the GM of the " & TeamList.Item(NonPlayerList.Item(cmbGMs.SelectedValue).TeamID).GetTeamName)
                Else
                    Dim i As Short
                    For i = 1 To 7
                        ' Copies the incumbent GM's salary for years 1 to 7. This and the contract
                        ' length below must run before GMID is overwritten, because both read the
                        ' incumbent through TeamList.Item(tmpTeamID).GMID.
                        NonPlayerList.Item(cmbGMs.SelectedValue).SetContractYear(NonPlayerList.Item(TeamList.Item(tmpTeamID).GMID).GetContractYear(i), i)
                    Next i
                    ' The contract length is read from the same GM
                    ' whose salaries were copied above.
                    NonPlayerList.Item(cmbGMs.SelectedValue).ContractYears = NonPlayerList.Item(TeamList.Item(tmpTeamID).GMID).ContractYears
                    ' Example: team 4 has GM 12, who is also coach 1. GM 12 keeps its team and
                    ' contract, and the new GM gets a copy of that contract. If coach 1 were
                    ' someone else, GM 12's team and all seven salary years would be zeroed.
                    NonPlayerList.Item(cmbGMs.SelectedValue).TeamID = tmpTeamID
                    'if the last GM isn't the head coach then we need to make sure to clear this former GM off the board
                    If TeamList.Item(tmpTeamID).GMID <> TeamList.Item(tmpTeamID).GetCoachID(1) Then
                        'get rid of the old GM contract
                        NonPlayerList.Item(TeamList.Item(tmpTeamID).GMID).TeamID = 0
                        For i = 1 To 7
                            NonPlayerList.Item(TeamList.Item(tmpTeamID).GMID).SetContractYear(0, i)
                        Next i
                        NonPlayerList.Item(TeamList.Item(tmpTeamID).GMID).ContractYears = 0
                    End If
                    ' The team now points at the new GM and counts as human-owned.
                    TeamList.Item(tmpTeamID).GMID = NonPlayerList.Item(cmbGMs.SelectedValue).NonPlayerID
                    TeamList.Item(tmpTeamID).HumanOwned = True
                End If
            End If
            ' Runs after any team change in the same save. Ticking both boxes therefore makes the
            ' newly assigned team not human-owned again, while the GM keeps its TeamID.
            If chkRemove.Checked = True Then
                If NonPlayerList.Item(cmbGMs.SelectedValue).TeamID > 0 Then
                    TeamList.Item(NonPlayerList.Item(cmbGMs.SelectedValue).TeamID).HumanOwned = False
                End If
                NonPlayerList.Item(cmbGMs.SelectedValue).IsHuman = False
                ' Setting FireRating to 0 together with IsHuman = False is the whole removal; the
                ' team link is not cleared.
                NonPlayerList.Item(cmbGMs.SelectedValue).FireRating = 0
            End If
        Else
            League.SetLeaguePassword(txtPassword.Text)
        End If
        ' Shown on every path, including when the team change was refused.
        MsgBox("Your changes have been made")
    End Sub


    ''' <summary>
    ''' Reset comes first so the panel never shows values left from an earlier attempt.
    ''' </summary>
    Private Sub butNewGM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butNewGM.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        NewGMDefaults()
        fraNewGM.Visible = True
    End Sub

    ''' <summary>
    ''' Replaces any unsaved tmpNonPlayer with a new one. Ratings start at 50 with potentials at 60,
    ''' and the eight strategy boxes start at 5. Difficulty index 2 selects the third list entry.
    ''' </summary>
    Private Sub NewGMDefaults()
        tmpNonPlayer = New clsNonPlayer
        txtFirstName.Text = "Firstname"
        txtLastName.Text = "Lastname"
        txtPassword.Text = "password"
        ' Unlike the GM selection handler, this checks the multiplayer box on frmCreate rather
        ' than League.IsMPLeague.
        If frmCreate.chkMP.CheckState = CheckState.Checked Then
            txtPassword.Enabled = True
        Else
            txtPassword.Enabled = False
        End If
        txtAge.Text = "30"
        tmpNonPlayer.SetNonPlayerPhoto("default.jpg")
        imgUser.Image = Nothing
        cmbCountry.SelectedIndex = 0
        cmbTeams.SelectedIndex = 0
        imgLogo.Image = Nothing
        txtEvalOff.Text = "50"
        txtEvalDef.Text = "50"
        txtEvalPot.Text = "50"
        txtDevPlayers.Text = "50"
        txtStrategy.Text = "50"
        txtEvalOff_POT.Text = "60"
        txtEvalDef_POT.Text = "60"
        txtEvalPot_POT.Text = "60"
        txtDevPlayers_POT.Text = "60"
        txtStrategy_POT.Text = "60"
        txtDefCrash.Text = "5"
        txtDefIntensity.Text = "5"
        txtFullCtD.Text = "5"
        txtOffCrash.Text = "5"
        txtOffPace.Text = "5"
        txtPlayerPref.Text = "5"
        txtRotation.Text = "5"
        txtZoneD.Text = "5"
        cmbDifficulty.SelectedIndex = 2
    End Sub

    ''' <summary>
    ''' Dropping tmpNonPlayer means a later browse needs NewGMDefaults to run again first.
    ''' </summary>
    Private Sub butCancelGM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butCancelGM.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        fraNewGM.Visible = False
        tmpNonPlayer = Nothing
    End Sub


    ''' <summary>
    ''' Only SafeFileName, the bare file name, is stored on the GM, so the photo is expected to sit
    ''' in the graphics\nonplayers\fac folder the dialog opens in. The preview loads from the full
    ''' chosen path.
    ''' </summary>
    Private Sub butBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butBrowse.Click
        Dim tmpFileResult As Integer
        Dim tmpImportPicture As New OpenFileDialog
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        tmpImportPicture.InitialDirectory = My.Application.Info.DirectoryPath & "\graphics\nonplayers\fac\"
        tmpImportPicture.Title = "Available Files"
        tmpImportPicture.Filter = "DDS:PB2 Photo Files|*.jpg;*.gif"
        tmpFileResult = tmpImportPicture.ShowDialog()
        ' ShowDialog returns a DialogResult, and any result other than Cancel counts as a choice.
        If tmpFileResult <> DialogResult.Cancel Then
            tmpNonPlayer.SetNonPlayerPhoto(tmpImportPicture.SafeFileName)
            ' The old image is disposed only after the new one is shown. This keeps the PictureBox
            ' from ever holding a disposed image and frees the file lock that Image.FromFile
            ' keeps.
            Dim tmpOldImage As Image = imgUser.Image
            imgUser.Image = Image.FromFile(tmpImportPicture.FileName)
            If tmpOldImage IsNot Nothing Then tmpOldImage.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' The selected value indexes tmpCountryCode, so it must lie between 0 and 50. When the file is
    ''' missing the flag is cleared, and the previous image is disposed after the swap for the same
    ''' reason as the photo preview.
    ''' </summary>
    Private Sub cmbCountry_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCountry.SelectedIndexChanged
        Dim tmpOldFlag As Image = imgFlag.Image
        If fileExists(My.Application.Info.DirectoryPath & "/graphics/flags/small/" & tmpCountryCode(CInt(cmbCountry.SelectedValue))) = True Then
            imgFlag.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/flags/small/" & tmpCountryCode(CInt(cmbCountry.SelectedValue)))
        Else
            imgFlag.Image = Nothing
        End If
        If tmpOldFlag IsNot Nothing Then tmpOldFlag.Dispose()
    End Sub
End Class
