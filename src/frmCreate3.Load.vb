' Collects the league, conference, division and championship names typed on frmCreate and
' frmCreate2 into shared arrays, then fills each dropdown of the team-selection form and sets
' default field values. Every dropdown is filled the same way: its ValueDescriptionPair collection
' is emptied and refilled, then bound as the data source. Countries are read from a setup database
' and bubble-sorted by name, with their ids and flag files moved along. Choosing a league rebuilds
' the team list from TeamList, and choosing a team loads its logo. The rating text boxes are
' clamped to 0 to 100, and each one sizes a bar of up to 75 pixels.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class frmCreate3
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
    Friend WithEvents ResetImages As System.Windows.Forms.ImageList
    Friend WithEvents CancelImages As System.Windows.Forms.ImageList
    Friend WithEvents BackImages As System.Windows.Forms.ImageList
#End Region

    '******************************************************************************
    '*                         TEAM SELECTION FORM
    '******************************************************************************

    Private Sub frmCreate3_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' j is reused as the swap holder for both country names and flag file names during the
        ' sort, and then as the description of each country pair.
        Dim j As String
        Dim intcounter, x As Short
        ' Both arrays are filled from index 1 up to the number of Countries rows, and index 0 is
        ' never used.
        Dim defaultnames(50) As String
        Dim defaultids(50) As Short
        Dim y1, x1, x2 As Short
        MdiParent = frmBackground
        BackgroundImage = System.Drawing.Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/create3.res")

        ' The frame is centred horizontally against the width of frmBackground but vertically
        ' against this form's own height. For example, a background 1024 wide and a frame 600 wide
        ' give Left = 212.
        fraTeams.Left = CInt(frmBackground.Width / 2 - fraTeams.Width / 2)
        fraTeams.Top = CInt(Height / 2 - fraTeams.Height / 2)

        TeamNames(0) = frmCreate.txtSaveName0.Text
        TeamNames(1) = frmCreate.txtSaveName1.Text
        TeamNames(2) = frmCreate.txtSaveName2.Text
        TeamNames(3) = frmCreate.txtSaveName3.Text

        LeagueName(1) = frmCreate.txtLeagueName1.Text
        LeagueName(2) = frmCreate.txtLeagueName2.Text
        LeagueName(3) = frmCreate.txtLeagueName3.Text

        LeagueFilename(1) = frmCreate.txtLeagueLogo1.Text
        LeagueFilename(2) = frmCreate.txtLeagueLogo2.Text
        LeagueFilename(3) = frmCreate.txtLeagueLogo3.Text
        ' Slots 1 and 2 take the conference names and slots 3 to 11 take the nine Euro league
        ' names, so each index is fixed to one text box on frmCreate2.
        IGLeagueName(1) = frmCreate2.txtConf1Name.Text
        IGLeagueName(2) = frmCreate2.txtConf2Name.Text

        IGLeagueName(3) = frmCreate2.txtEuroLg1.Text
        IGLeagueName(4) = frmCreate2.txtEuroLg2.Text
        IGLeagueName(5) = frmCreate2.txtEuroLg3.Text
        IGLeagueName(6) = frmCreate2.txtEuroLg4.Text
        IGLeagueName(7) = frmCreate2.txtEuroLg5.Text
        IGLeagueName(8) = frmCreate2.txtEuroLg6.Text
        IGLeagueName(9) = frmCreate2.txtEuroLg7.Text
        IGLeagueName(10) = frmCreate2.txtEuroLg8.Text
        IGLeagueName(11) = frmCreate2.txtEuroLg9.Text

        ' Slots 1 to 4 hold the divisions of the first conference, 5 to 8 those of the second, and
        ' 9 to 11 the DL divisions.
        DivisionName(1) = frmCreate2.txtDiv1NameC1.Text
        DivisionName(2) = frmCreate2.txtDiv2NameC1.Text
        DivisionName(3) = frmCreate2.txtDiv3NameC1.Text
        DivisionName(4) = frmCreate2.txtDiv4NameC1.Text

        DivisionName(5) = frmCreate2.txtDiv1NameC2.Text
        DivisionName(6) = frmCreate2.txtDiv2NameC2.Text
        DivisionName(7) = frmCreate2.txtDiv3NameC2.Text
        DivisionName(8) = frmCreate2.txtDiv4NameC2.Text

        DivisionName(9) = frmCreate2.txtDLDiv1.Text
        DivisionName(10) = frmCreate2.txtDLDiv2.Text
        DivisionName(11) = frmCreate2.txtDLDiv3.Text

        ChampionshipName(1) = frmCreate2.txtProChamp.Text
        ChampionshipName(2) = frmCreate2.txtDLChamp.Text
        ChampionshipName(3) = frmCreate2.txtEuroChamp1.Text
        ChampionshipName(4) = frmCreate2.txtEuroChamp2.Text

        ' DataSource is cleared before Items.Clear because WinForms refuses to change the Items of
        ' a ComboBox while it is data-bound. DisplayMember and ValueMember are set before
        ' DataSource so the binding uses them from the start.
        colValues.Clear()

        cmbLeagues.DataSource = Nothing
        cmbLeagues.Items.Clear()

        ' The values are the LeagueName indexes. Leagues 1 and 2 are always listed, and league 3
        ' is added only while frmCreate.chkIgnoreForeign is unchecked, so the list holds two or
        ' three entries.
        For x = 1 To 2
            colValues.Add(New ValueDescriptionPair(x, LeagueName(x)))
        Next
        If frmCreate.chkIgnoreForeign.CheckState = CheckState.Unchecked Then
            colValues.Add(New ValueDescriptionPair(3, LeagueName(3)))

        End If
        With cmbLeagues
            .DisplayMember = "Description"
            .ValueMember = "Value"
            .DataSource = colValues
        End With
        ' Selecting the first league raises cmbLeagues_SelectedIndexChanged, which fills cmbTeams
        ' before ClearForm later selects a team.
        cmbLeagues.SelectedIndex = 0

        colValues2.Clear()
        cmbAmbition.DataSource = Nothing
        cmbAmbition.Items.Clear()
        ' The scale runs from 10 down to 1, so list index n carries value 10 - n. For example,
        ' "Average" sits at index 4 with value 6.
        colValues2.Add(New ValueDescriptionPair(10, "Highest"))
        colValues2.Add(New ValueDescriptionPair(9, "Very High"))
        colValues2.Add(New ValueDescriptionPair(8, "High"))
        colValues2.Add(New ValueDescriptionPair(7, "Above Avg"))
        colValues2.Add(New ValueDescriptionPair(6, "Average"))
        colValues2.Add(New ValueDescriptionPair(5, "Mediocre"))
        colValues2.Add(New ValueDescriptionPair(4, "Below Avg"))
        colValues2.Add(New ValueDescriptionPair(3, "Low"))
        colValues2.Add(New ValueDescriptionPair(2, "Very Low"))
        colValues2.Add(New ValueDescriptionPair(1, "Lowest"))
        With cmbAmbition
            .DisplayMember = "Description"
            .ValueMember = "Value"
            .DataSource = colValues2


        End With

        ' Each trait combo gets its own collection even though the contents match. Two combos
        ' bound to one list would share the same selected position.
        colValues3.Clear()
        cmbGreed.DataSource = Nothing
        cmbGreed.Items.Clear()
        colValues3.Add(New ValueDescriptionPair(10, "Highest"))
        colValues3.Add(New ValueDescriptionPair(9, "Very High"))
        colValues3.Add(New ValueDescriptionPair(8, "High"))
        colValues3.Add(New ValueDescriptionPair(7, "Above Avg"))
        colValues3.Add(New ValueDescriptionPair(6, "Average"))
        colValues3.Add(New ValueDescriptionPair(5, "Mediocre"))
        colValues3.Add(New ValueDescriptionPair(4, "Below Avg"))
        colValues3.Add(New ValueDescriptionPair(3, "Low"))
        colValues3.Add(New ValueDescriptionPair(2, "Very Low"))
        colValues3.Add(New ValueDescriptionPair(1, "Lowest"))
        With cmbGreed
            .DisplayMember = "Description"
            .ValueMember = "Value"
            .DataSource = colValues3

        End With
        colValues4.Clear()
        cmbDiscipline.DataSource = Nothing
        cmbDiscipline.Items.Clear()
        colValues4.Add(New ValueDescriptionPair(10, "Highest"))
        colValues4.Add(New ValueDescriptionPair(9, "Very High"))
        colValues4.Add(New ValueDescriptionPair(8, "High"))
        colValues4.Add(New ValueDescriptionPair(7, "Above Avg"))
        colValues4.Add(New ValueDescriptionPair(6, "Average"))
        colValues4.Add(New ValueDescriptionPair(5, "Mediocre"))
        colValues4.Add(New ValueDescriptionPair(4, "Below Avg"))
        colValues4.Add(New ValueDescriptionPair(3, "Low"))
        colValues4.Add(New ValueDescriptionPair(2, "Very Low"))
        colValues4.Add(New ValueDescriptionPair(1, "Lowest"))
        With cmbDiscipline
            .DisplayMember = "Description"
            .ValueMember = "Value"
            .DataSource = colValues4
        End With
        colValues5.Clear()
        cmbIntegrity.DataSource = Nothing
        cmbIntegrity.Items.Clear()
        colValues5.Add(New ValueDescriptionPair(10, "Highest"))
        colValues5.Add(New ValueDescriptionPair(9, "Very High"))
        colValues5.Add(New ValueDescriptionPair(8, "High"))
        colValues5.Add(New ValueDescriptionPair(7, "Above Avg"))
        colValues5.Add(New ValueDescriptionPair(6, "Average"))
        colValues5.Add(New ValueDescriptionPair(5, "Mediocre"))
        colValues5.Add(New ValueDescriptionPair(4, "Below Avg"))
        colValues5.Add(New ValueDescriptionPair(3, "Low"))
        colValues5.Add(New ValueDescriptionPair(2, "Very Low"))
        colValues5.Add(New ValueDescriptionPair(1, "Lowest"))

        With cmbIntegrity
            .DisplayMember = "Description"
            .ValueMember = "Value"
            .DataSource = colValues5
        End With

        colValues6.Clear()
        cmbPersonality.DataSource = Nothing
        cmbPersonality.Items.Clear()
        colValues6.Add(New ValueDescriptionPair(10, "Highest"))
        colValues6.Add(New ValueDescriptionPair(9, "Very High"))
        colValues6.Add(New ValueDescriptionPair(8, "High"))
        colValues6.Add(New ValueDescriptionPair(7, "Above Avg"))
        colValues6.Add(New ValueDescriptionPair(6, "Average"))
        colValues6.Add(New ValueDescriptionPair(5, "Mediocre"))
        colValues6.Add(New ValueDescriptionPair(4, "Below Avg"))
        colValues6.Add(New ValueDescriptionPair(3, "Low"))
        colValues6.Add(New ValueDescriptionPair(2, "Very Low"))
        colValues6.Add(New ValueDescriptionPair(1, "Lowest"))

        With cmbPersonality
            .DisplayMember = "Description"
            .ValueMember = "Value"
            .DataSource = colValues6
        End With
        ' intcounter ends up as the number of Countries rows read, and it bounds both the sort and
        ' the list that follows.
        intcounter = 0
        colValues7.Clear()
        cmbCountry.DataSource = Nothing
        cmbCountry.Items.Clear()
        ' The True, True arguments to DAO's OpenDatabase open the default database exclusively and
        ' read-only.
        DefaultDbPath = My.Application.Info.DirectoryPath & "\setup\default.dat"
        rdsDefault = DAODBEngine_definst.OpenDatabase(DefaultDbPath, True, True)
        ' Rows come back in ID order, and each one gets its row position (1, 2, 3 and so on) as
        ' its value rather than the ID column itself.
        rdoDefault = rdsDefault.OpenRecordset("SELECT * FROM Countries ORDER BY ID")
        Do Until rdoDefault.EOF
            intcounter = intcounter + 1
            defaultnames(intcounter) = rdoDefault.Fields("Country").Value
            defaultids(intcounter) = intcounter
            ' sFlagFiles is filled at the same position as the name, so it stays aligned with
            ' defaultnames through the sort below.
            sFlagFiles(intcounter) = rdoDefault.Fields("logo").Value

            rdoDefault.MoveNext()
        Loop
        ' The recordset is closed and its COM object released before the database that owns it.
        rdoDefault.Close()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(rdoDefault)
        rdsDefault.Close()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(rdsDefault)
        ' This bubble sort makes intcounter passes, each comparing neighbours 1 to intcounter - 1.
        ' Names, ids and flag files swap together, so ["Spain", "Canada"] with ids [1, 2] becomes
        ' ["Canada", "Spain"] with ids [2, 1]. Afterwards sFlagFiles(k) belongs to the k-th name
        ' alphabetically.
        For x1 = 1 To intcounter
            For y1 = 1 To intcounter - 1
                If defaultnames(y1) > defaultnames(y1 + 1) Then
                    j = defaultnames(y1)
                    defaultnames(y1) = defaultnames(y1 + 1)
                    defaultnames(y1 + 1) = j
                    x2 = defaultids(y1)
                    defaultids(y1) = defaultids(y1 + 1)
                    defaultids(y1 + 1) = x2
                    j = sFlagFiles(y1)
                    sFlagFiles(y1) = sFlagFiles(y1 + 1)
                    sFlagFiles(1 + y1) = j
                End If

            Next y1

        Next x1
        ' Pairs are added in alphabetical order but keep their pre-sort position as the value, so
        ' the combo's value is not its index.
        For x = 1 To intcounter
            j = defaultnames(x)
            colValues7.Add(New ValueDescriptionPair(defaultids(x), j))
        Next x
        With cmbCountry
            .DisplayMember = "Description"
            .ValueMember = "Value"
            .DataSource = colValues7
        End With

        colValues8.Clear()
        cmbDifficulty.DataSource = Nothing
        cmbDifficulty.Items.Clear()
        ' Difficulty values equal their list index, so ClearForm's SelectedIndex = 2 selects
        ' "Professional" with value 2.
        colValues8.Add(New ValueDescriptionPair(0, "Rookie"))
        colValues8.Add(New ValueDescriptionPair(1, "Semi-Pro"))
        colValues8.Add(New ValueDescriptionPair(2, "Professional"))
        colValues8.Add(New ValueDescriptionPair(3, "Veteran"))
        colValues8.Add(New ValueDescriptionPair(4, "All-Star"))
        colValues8.Add(New ValueDescriptionPair(5, "MVP"))
        With cmbDifficulty
            .DisplayMember = "Description"
            .ValueMember = "Value"
            .DataSource = colValues8
        End With
        ' This runs last because ClearForm selects entries in cmbCountry, cmbTeams and
        ' cmbDifficulty, which must already be bound.
        SetDefaultValues()

        ' Fixed coordinates inside the MDI parent are set at the end of Load.
        Top = 133
        Left = 3
    End Sub
    ''' <summary>
    ''' A fresh clsNonPlayer replaces whatever oNewNonPlayer held before. It has to exist before
    ''' ClearForm calls SetNonPlayerPhoto on it.
    ''' </summary>
    Private Sub SetDefaultValues()
        oNewNonPlayer = New clsNonPlayer
        ClearForm()
    End Sub
    Private Sub ClearForm()
        txtFirstName.Text = "Firstname"
        txtLastName.Text = "Lastname"
        txtPassword.Text = "password"
        ' The password box can be edited only while frmCreate.chkMP is checked. Otherwise the
        ' placeholder text stays disabled.
        If frmCreate.chkMP.CheckState = CheckState.Checked Then

            txtPassword.Enabled = True

        Else
            txtPassword.Enabled = False


        End If


        txtAge.Text = "30"
        oNewNonPlayer.SetNonPlayerPhoto("default.jpg")
        imgUser.Image = Nothing
        ' The defaults are GM checked and coach unchecked. When frmCreate2.chkGlobal is checked,
        ' both boxes are locked, so these defaults cannot be changed.
        chkGM.CheckState = System.Windows.Forms.CheckState.Checked
        chkCoach.CheckState = System.Windows.Forms.CheckState.Unchecked
        If frmCreate2.chkGlobal.CheckState = CheckState.Checked Then
            chkCoach.Enabled = False
            chkGM.Enabled = False
        Else
            chkCoach.Enabled = True
            chkGM.Enabled = True
        End If
        ' The loop looks for the country whose value is 1, which is the first row read in ID
        ' order, and selects it. colValues7 and the combo share indexes because the combo is bound
        ' to that collection. If no entry has value 1, the selection is left as it was.
        For jj As Short = 0 To cmbCountry.Items.Count - 1
            If colValues7(jj).value = 1 Then
                cmbCountry.SelectedIndex = jj

            End If
        Next jj
        ' Index 0 is whichever team entry sorted first, which is not necessarily "-NONE-".
        cmbTeams.SelectedIndex = 0
        imgLogo.Image = Nothing
        ' Setting these texts raises the TextChanged handlers below, which resize the bars. A
        ' value of 50 gives a width of 37, and 60 gives 45.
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
        txtOffCrash.Text = "5"
        txtZoneD.Text = "5"
        txtDefIntensity.Text = "5"
        txtOffPace.Text = "5"
        txtPlayerPref.Text = "5"
        txtRotation.Text = "5"
        txtFullCtD.Text = "5"
        cmbDifficulty.SelectedIndex = 2
    End Sub
    ''' <summary>
    ''' numberofteams is read from frmCreate.cmbNumTeams.SelectedItem and converted late-bound,
    ''' which Option Strict Off allows.
    ''' </summary>
    Private Sub cmbLeagues_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbLeagues.SelectedIndexChanged
        Dim swapName As String
        Dim j, x As Short
        Dim y As Short
        Dim s, t As Short
        ' Size 73 covers the largest branch: up to 72 Euro teams plus "-NONE-" right after them.
        Dim defaultnames(73) As String
        Dim defaultids(73) As Short
        Dim numberofteams As Short
        Dim tempstr As String
        numberofteams = frmCreate.cmbNumTeams.SelectedItem

        colValues9.Clear()
        cmbTeams.DataSource = Nothing
        cmbTeams.Items.Clear()
        ' The three branches differ only in the TeamList range they read. Index 0 reads items 1 to
        ' numberofteams, index 1 reads 33 to 48, and any other index reads 49 to 120. The last
        ' branch can only be reached when cmbLeagues has its third entry.
        If cmbLeagues.SelectedIndex = 0 Then
            'pro league teams
            x = 0
            For y = 1 To numberofteams
                ' Human-owned teams are skipped by jumping to the label just before Next, which
                ' acts as a continue. x therefore counts only the kept teams.
                If TeamList.Item(y).HumanOwned = True Then
                    GoTo gthsajd
                End If
                x = x + 1
                defaultnames(x) = TeamList.Item(y).GetCityName & " " & TeamList.Item(y).GetTeamName
                defaultids(x) = TeamList.Item(y).TeamID
gthsajd:
            Next
            ' "-NONE-" is placed right after the last kept team with id 0.
            ' cmbTeams_SelectedIndexChanged treats 0 as having no logo.
            defaultnames(x + 1) = "-NONE-"
            defaultids(x + 1) = 0
            ' This is the same bubble sort as the countries, run over x + 1 entries with ids moved
            ' alongside the names. For example, ["Miami Sharks", "Boston Bears"] with ids [7, 3]
            ' becomes ["Boston Bears", "Miami Sharks"] with ids [3, 7].
            For s = 1 To x + 1
                For t = 1 To x
                    If defaultnames(t) > defaultnames(t + 1) Then
                        swapName = defaultnames(t)
                        defaultnames(t) = defaultnames(t + 1)
                        defaultnames(t + 1) = swapName
                        j = defaultids(t)
                        defaultids(t) = defaultids(t + 1)
                        defaultids(t + 1) = j
                    End If
                Next
            Next
            For y = 1 To x + 1
                tempstr = defaultnames(y)
                colValues9.Add(New ValueDescriptionPair(defaultids(y), tempstr))

            Next
            With cmbTeams
                .DisplayMember = "Description"
                .ValueMember = "Value"
                .DataSource = colValues9

            End With

        ElseIf cmbLeagues.SelectedIndex = 1 Then
            'elite league teams
            x = 0
            ' This branch reads the 16 TeamList items from 33 to 48, offset by 32.
            For y = 1 To 16
                If TeamList.Item(y + 32).HumanOwned = True Then
                    GoTo gthsajd2
                End If
                x = x + 1
                defaultnames(x) = TeamList.Item(y + 32).GetCityName & " " & TeamList.Item(y + 32).GetTeamName
                defaultids(x) = TeamList.Item(y + 32).TeamID
gthsajd2:
            Next
            defaultnames(x + 1) = "-NONE-"
            defaultids(x + 1) = 0
            For s = 1 To x + 1
                For t = 1 To x
                    If defaultnames(t) > defaultnames(t + 1) Then
                        swapName = defaultnames(t)
                        defaultnames(t) = defaultnames(t + 1)
                        defaultnames(t + 1) = swapName
                        j = defaultids(t)
                        defaultids(t) = defaultids(t + 1)
                        defaultids(t + 1) = j
                    End If
                Next
            Next
            For y = 1 To x + 1
                tempstr = defaultnames(y)
                colValues9.Add(New ValueDescriptionPair(defaultids(y), tempstr))

            Next
            With cmbTeams
                .DisplayMember = "Description"
                .ValueMember = "Value"
                .DataSource = colValues9

            End With
        Else
            'Euro teams
            x = 0
            ' This branch reads the 72 TeamList items from 49 to 120, offset by 48. It is the case
            ' that sets the 73-slot array size.
            For y = 1 To 72
                If TeamList.Item(y + 48).HumanOwned = True Then
                    GoTo gthsajd3
                End If
                x = x + 1
                defaultnames(x) = TeamList.Item(y + 48).GetCityName & " " & TeamList.Item(y + 48).GetTeamName
                defaultids(x) = TeamList.Item(y + 48).TeamID

gthsajd3:
            Next
            defaultnames(x + 1) = "-NONE-"
            defaultids(x + 1) = 0
            For s = 1 To x + 1
                For t = 1 To x
                    If defaultnames(t) > defaultnames(t + 1) Then
                        swapName = defaultnames(t)
                        defaultnames(t) = defaultnames(t + 1)
                        defaultnames(t + 1) = swapName
                        j = defaultids(t)
                        defaultids(t) = defaultids(t + 1)
                        defaultids(t + 1) = j
                    End If
                Next
            Next
            For y = 1 To x + 1
                tempstr = defaultnames(y)
                colValues9.Add(New ValueDescriptionPair(defaultids(y), tempstr))

            Next
            With cmbTeams
                .DisplayMember = "Description"
                .ValueMember = "Value"
                .DataSource = colValues9

            End With
        End If
    End Sub
    ''' <summary>
    ''' The previous image is kept so it can be disposed after the replacement is set.
    ''' Image.FromFile keeps its file open until the image is disposed.
    ''' </summary>
    Private Sub cmbTeams_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbTeams.SelectedIndexChanged
        Dim oldLogo As System.Drawing.Image = imgLogo.Image
        ' SelectedValue is a TeamID used as the TeamList key. "-NONE-" has value 0, which clears
        ' the logo.
        If cmbTeams.SelectedValue > 0 Then
            ' If the team's logo file is not found under graphics\logos, the picture is cleared
            ' instead of loaded.
            If fileExists(My.Application.Info.DirectoryPath & "\graphics\logos\" & TeamList.Item(cmbTeams.SelectedValue).GetLogoPath) Then
                imgLogo.Image = System.Drawing.Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/logos/" & TeamList.Item(cmbTeams.SelectedValue).GetLogoPath)
            Else
                imgLogo.Image = Nothing
            End If
        Else
            imgLogo.Image = Nothing
        End If
        If oldLogo IsNot Nothing Then oldLogo.Dispose()
    End Sub
    ''' <summary>
    ''' Val reads the leading number of the text, so "abc" gives 0 and "85x" gives 85. Writing the
    ''' clamped value back raises this handler once more, and that second pass finds the value in
    ''' range.
    ''' </summary>
    Private Sub txtEvalOff_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtEvalOff.TextChanged
        If VB.Val(txtEvalOff.Text) > 100 Then
            txtEvalOff.Text = CStr(100)
        ElseIf VB.Val(txtEvalOff.Text) < 0 Then
            txtEvalOff.Text = CStr(0)
        End If
        ' The bar width scales 0 to 100 onto 0 to 75 pixels, truncated. For example, 80 gives
        ' Int(75 * 0.8) = 60, and 150 is first clamped to "100" and gives 75.
        imgEvalOff.Width = VB.Int(75 * (VB.Val(txtEvalOff.Text) / 100))
    End Sub
    ''' <summary>
    ''' This handler uses the same clamp-and-scale rule for the defensive evaluation bar.
    ''' </summary>
    Private Sub txtEvalDef_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtEvalDef.TextChanged
        If VB.Val(txtEvalDef.Text) > 100 Then
            txtEvalDef.Text = CStr(100)
        ElseIf VB.Val(txtEvalDef.Text) < 0 Then
            txtEvalDef.Text = CStr(0)
        End If
        imgEvalDef.Width = VB.Int(75 * (VB.Val(txtEvalDef.Text) / 100))
    End Sub
    ''' <summary>
    ''' This handler uses the same clamp-and-scale rule for the strategy bar. For example, 33 gives
    ''' Int(24.75) = 24.
    ''' </summary>
    Private Sub txtStrategy_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtStrategy.TextChanged
        If VB.Val(txtStrategy.Text) > 100 Then
            txtStrategy.Text = CStr(100)
        ElseIf VB.Val(txtStrategy.Text) < 0 Then
            txtStrategy.Text = CStr(0)
        End If
        imgStrategy.Width = VB.Int(75 * (VB.Val(txtStrategy.Text) / 100))
    End Sub
    ''' <summary>
    ''' This handler uses the same clamp-and-scale rule for the potential evaluation bar.
    ''' </summary>
    Private Sub txtEvalPot_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtEvalPot.TextChanged
        If VB.Val(txtEvalPot.Text) > 100 Then
            txtEvalPot.Text = CStr(100)
        ElseIf VB.Val(txtEvalPot.Text) < 0 Then
            txtEvalPot.Text = CStr(0)
        End If
        imgEvalPot.Width = VB.Int(75 * (VB.Val(txtEvalPot.Text) / 100))
    End Sub
    ''' <summary>
    ''' This handler uses the same clamp-and-scale rule for the player development bar.
    ''' </summary>
    Private Sub txtDevPlayers_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDevPlayers.TextChanged
        If VB.Val(txtDevPlayers.Text) > 100 Then
            txtDevPlayers.Text = CStr(100)
        ElseIf VB.Val(txtDevPlayers.Text) < 0 Then
            txtDevPlayers.Text = CStr(0)
        End If

        imgDevPlayers.Width = VB.Int(75 * (VB.Val(txtDevPlayers.Text) / 100))
    End Sub
    ''' <summary>
    ''' The _POT handlers apply the same 0 to 100 clamp and 75-pixel scale to their own bars.
    ''' ClearForm's default of 60 gives a width of 45.
    ''' </summary>
    Private Sub txtEvalOff_POT_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtEvalOff_POT.TextChanged
        If VB.Val(txtEvalOff_POT.Text) > 100 Then
            txtEvalOff_POT.Text = CStr(100)
        ElseIf VB.Val(txtEvalOff_POT.Text) < 0 Then
            txtEvalOff_POT.Text = CStr(0)
        End If
        imgEvalOff_POT.Width = VB.Int(75 * (VB.Val(txtEvalOff_POT.Text) / 100))
    End Sub
    ''' <summary>
    ''' This handler uses the same clamp-and-scale rule for the defensive _POT bar.
    ''' </summary>
    Private Sub txtEvalDef_POT_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtEvalDef_POT.TextChanged
        If VB.Val(txtEvalDef_POT.Text) > 100 Then
            txtEvalDef_POT.Text = CStr(100)
        ElseIf VB.Val(txtEvalDef_POT.Text) < 0 Then
            txtEvalDef_POT.Text = CStr(0)
        End If
        imgEvalDef_POT.Width = VB.Int(75 * (VB.Val(txtEvalDef_POT.Text) / 100))
    End Sub
    ''' <summary>
    ''' This handler uses the same clamp-and-scale rule for the strategy _POT bar. Text such as "-3"
    ''' is rewritten to "0" and gives a width of 0.
    ''' </summary>
    Private Sub txtStrategy_POT_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtStrategy_POT.TextChanged
        If VB.Val(txtStrategy_POT.Text) > 100 Then
            txtStrategy_POT.Text = CStr(100)
        ElseIf VB.Val(txtStrategy_POT.Text) < 0 Then
            txtStrategy_POT.Text = CStr(0)
        End If
        imgStrategy_POT.Width = VB.Int(75 * (VB.Val(txtStrategy_POT.Text) / 100))
    End Sub

End Class
