''' <summary>
''' Lets the user choose two teams, their jerseys and whether each side is human- or
''' computer-controlled for a single game, then passes those choices to a new CGameEngine and opens
''' the game screen. On load it builds two identical lists of (team ID, city name) pairs, each group
''' sorted by city and separated by divider rows whose value is -10. In parallel it fills a
''' logo-path array whose positions match the combo indices shifted by one. Picking a team runs
''' GetTeam, which reads both combos, refreshes logos and labels, copies the IDs into the engine and
''' decides whether Next is enabled; the team handler then resets that side's jersey list and
''' picture. Cancel drops the global league data and deletes working save files before closing.
''' </summary>
Public Class frmExhibitionGame
    ''' <summary>
    ''' 1-based and shared by both combos because they list the same rows: entry k+1 holds the logo
    ''' file for combo index k, with "na.gif" at each divider position.
    ''' </summary>
    Dim HomePhoto(122) As String
    ''' <summary>
    ''' -10 means a divider row is selected; 1 is the fallback when a combo has no selection yet.
    ''' </summary>
    Dim HomeTeamID As Integer, VisitorTeamID As Integer
    ''' <summary>
    ''' Jersey indices follow the jersey combo order: 0 Home, 1 Away, 2 Alternate.
    ''' </summary>
    Dim HomeJersey As Integer, VisitorJersey As Integer
    ''' <summary>
    ''' Two lists with the same content so each combo has its own data source; binding both combos
    ''' to one list would share a currency manager and keep their selections in step.
    ''' </summary>
    Dim dspTeam As ArrayList = New ArrayList
    Dim dspTeam2 As ArrayList = New ArrayList

    Private Sub frmExhibitionGame_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i, j, k, n As Integer, tempn(122) As String, tempid(122) As Integer
        Dim ntemp As String, idtemp As Integer, idCount As Integer, tname As String

        ' Every handler below writes its settings into this shared global engine, which is created
        ' afresh on each load.
        PlayGame = New CGameEngine
        PlayGame.GameType = 0
        MdiParent = frmBackground

        'Background and Logos
        BackgroundImage = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/" & "exhibition.res")
        imgHomeLogo.Image = Nothing
        imgAwayLogo.Image = Nothing

        idCount = 0
        'NBA Teams
        For i = 1 To League.NumTeams
            ' Copies the first group's names and IDs into temporary arrays at the same 1-based
            ' positions.
            tempn(i) = TeamList(i).GetCityName
            tempid(i) = TeamList(i).TeamID
        Next
        ' Bubble sort by city name; each swap moves the ID with its name so the two arrays stay
        ' paired. For example, ("Boston", "Atlanta") becomes ("Atlanta", "Boston") in one pass,
        ' and NumTeams passes always suffice.
        For i = 1 To League.NumTeams
            For k = 1 To League.NumTeams - 1
                If tempn(k) > tempn(k + 1) Then
                    ntemp = tempn(k)
                    tempn(k) = tempn(k + 1)
                    tempn(k + 1) = ntemp
                    idtemp = tempid(k)
                    tempid(k) = tempid(k + 1)
                    tempid(k + 1) = idtemp
                End If
            Next k
        Next i
        dspTeam2.Clear()
        dspTeam.Clear()
        ' The data source must be removed before Items.Clear, because a bound combo's item list
        ' cannot be modified directly.
        cmbAwayTeam.DataSource = Nothing
        cmbHomeTeam.DataSource = Nothing
        cmbAwayTeam.Items.Clear()
        cmbHomeTeam.Items.Clear()

        ' Sorted order fixes the combo indices: the n-th sorted team lands at index n-1.
        For n = 1 To League.NumTeams
            tname = tempn(n)
            dspTeam2.Add(New ValueDescriptionPair(tempid(n), tname))
            dspTeam.Add(New ValueDescriptionPair(tempid(n), tname))

            idCount += 1
        Next n
        'NBA Logos
        j = 0
        For i = 1 To League.NumTeams
            j = j + 1
            ' The logo is fetched through the sorted ID, so HomePhoto(j) belongs to the team at
            ' combo index j-1.
            HomePhoto(j) = TeamList(tempid(i)).GetLogoPath()
        Next i

        'Partition
        idCount += 1
        ' Divider rows carry -10, which GetTeam treats as "no team".
        dspTeam2.Add(New ValueDescriptionPair(-10, "--------------------"))
        dspTeam.Add(New ValueDescriptionPair(-10, "--------------------"))

        'Logos
        j = j + 1
        ' Keeps HomePhoto aligned with the divider row just added.
        HomePhoto(j) = "na.gif"

        'WNBA Teams
        For i = 33 To 48
            tempn(i) = TeamList(i).GetCityName
            tempid(i) = TeamList(i).TeamID
        Next
        For i = 33 To 48
            For k = 33 To 48 - 1
                If tempn(k) > tempn(k + 1) Then
                    ntemp = tempn(k)
                    tempn(k) = tempn(k + 1)
                    tempn(k + 1) = ntemp
                    idtemp = tempid(k)
                    tempid(k) = tempid(k + 1)
                    tempid(k + 1) = idtemp
                End If
            Next k
        Next i

        ' Appended after the divider. With 30 teams in the first group, the divider sits at combo
        ' index 30 (HomePhoto(31)), and this group starts at index 31 (HomePhoto(32)).
        For n = 33 To 48
            idCount += 1
            tname = tempn(n)
            dspTeam2.Add(New ValueDescriptionPair(tempid(n), tname))
            dspTeam.Add(New ValueDescriptionPair(tempid(n), tname))
        Next n

        'WNBA Logos
        For i = 33 To 48
            j = j + 1
            HomePhoto(j) = TeamList(tempid(i)).GetLogoPath()
        Next i

        ' The third group, slots 49 to 120 (72 teams), and its divider are added only when
        ' IgnoreForeign is false.
        If Not League.IgnoreForeign Then
            'Partition
            idCount += 1
            dspTeam2.Add(New ValueDescriptionPair(-10, "--------------------"))
            dspTeam.Add(New ValueDescriptionPair(-10, "--------------------"))
            'Logos
            j = j + 1
            HomePhoto(j) = "na.gif"

            'Int'l Teams
            For i = 49 To 120
                tempn(i) = TeamList(i).GetCityName
                tempid(i) = TeamList(i).TeamID
            Next
            For i = 49 To 120
                For k = 49 To 120 - 1
                    If tempn(k) > tempn(k + 1) Then
                        ntemp = tempn(k)
                        tempn(k) = tempn(k + 1)
                        tempn(k + 1) = ntemp
                        idtemp = tempid(k)
                        tempid(k) = tempid(k + 1)
                        tempid(k + 1) = idtemp
                    End If
                Next k
            Next i
            For n = 49 To 120
                idCount += 1
                tname = tempn(n)
                dspTeam2.Add(New ValueDescriptionPair(tempid(n), tname))
                dspTeam.Add(New ValueDescriptionPair(tempid(n), tname))
            Next n

            'Int'l Logos
            For i = 49 To 120
                j = j + 1
                HomePhoto(j) = TeamList(tempid(i)).GetLogoPath()
            Next i
        End If

        ' Bound only after the list is complete; the member names refer to properties of
        ' ValueDescriptionPair, so SelectedValue yields the team ID.
        With cmbAwayTeam
            .DisplayMember = "Description"
            .ValueMember = "Value"
            .DataSource = dspTeam2
        End With

        With cmbHomeTeam
            .DisplayMember = "Description"
            .ValueMember = "Value"
            .DataSource = dspTeam
        End With

        ' The first two rows are chosen so home and away start on different teams; with at least
        ' two teams in the first group, both are real teams and Next can be enabled.
        cmbHomeTeam.SelectedIndex = 0
        cmbAwayTeam.SelectedIndex = 1

        ' Converts the label's form coordinates into coordinates inside the jersey picture before
        ' reparenting, so the label stays at the same screen spot but is now drawn over the
        ' picture.
        labAwayJerseyNum.Location = imgAwayJersey.PointToClient(Me.PointToScreen(labAwayJerseyNum.Location))
        labAwayJerseyNum.Parent = imgAwayJersey

        labHomeJerseyNum.Location = imgHomeJersey.PointToClient(Me.PointToScreen(labHomeJerseyNum.Location))
        labHomeJerseyNum.Parent = imgHomeJersey


        ' Fixed position inside the MDI background.
        Me.Top = 133
        Me.Left = 3
    End Sub

    Private Sub butCancel_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles butCancel.MouseDown
        ' Cancel acts on mouse-down; it releases every globally loaded list and the league before
        ' deleting files.
        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        Config = Nothing
        PlayerList = Nothing
        NonPlayerList = Nothing
        TeamList = Nothing
        SummerTeamList = Nothing
        CurrentStatsList = Nothing
        DLeagueStatsList = Nothing
        PlayoffStatsList = Nothing
        InjuryList = Nothing
        ' The 365 schedule slots are cleared one by one.
        For i As Integer = 1 To 365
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

        If fileExists(My.Application.Info.DirectoryPath & "\saves\" & "working.pbb") Then Kill(My.Application.Info.DirectoryPath & "\saves\" & "working.pbb")
        ' Kill accepts the wildcard, removing every .coa file in the saves folder.
        If fileExists(My.Application.Info.DirectoryPath & "\saves\" & "*.coa") Then Kill(My.Application.Info.DirectoryPath & "\saves\" & "*.coa")

        Me.Close()

    End Sub

    Private Sub butCancel_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles butCancel.MouseUp
        ' Restores the normal button image on release.
        butCancel.Image = CancelImages.Images(0)
    End Sub

    Private Sub butNext_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles butNext.MouseDown
        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        ' Shows the pressed image; MouseUp restores image 0.
        Me.butNext.Image = Me.NextImages.Images(1)

        ' Teams, jerseys and control modes are already in the engine from the handlers; the screen
        ' is initialized before the engine, and the game form is shown only after both.
        PlayGame.InitializeScreen()
        PlayGame.Initialize()
        frmGameScreen.Show()

    End Sub

    Private Sub butNext_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles butNext.MouseUp
        Me.butNext.Image = Me.NextImages.Images(0)

    End Sub

    Private Sub cmbAwayJersey_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAwayJersey.SelectedIndexChanged
        ' The old image is captured before replacement so it can be disposed afterwards;
        ' Image.FromFile keeps the source file locked while the image is alive.
        Dim oldImage As Image = imgAwayJersey.Image
        ' Index 0 uses the home file and colour, 1 the away file, and any other index falls to the
        ' alternate branch; a missing file leaves the picture blank.
        If cmbAwayJersey.SelectedIndex = 0 Then
            If fileExists(League.GetJerseyPath & TeamList(VisitorTeamID).GetHomeJerseyPath()) Then
                imgAwayJersey.Image = Image.FromFile(League.GetJerseyPath & TeamList(VisitorTeamID).GetHomeJerseyPath())
            Else
                imgAwayJersey.Image = Nothing
            End If
            labAwayJerseyNum.ForeColor = ColorTranslator.FromOle(TeamList(VisitorTeamID).HomeNoColor)
        ElseIf cmbAwayJersey.SelectedIndex = 1 Then
            If fileExists(League.GetJerseyPath & TeamList(VisitorTeamID).GetAwayJerseyPath()) Then
                imgAwayJersey.Image = Image.FromFile(League.GetJerseyPath & TeamList(VisitorTeamID).GetAwayJerseyPath())
            Else
                imgAwayJersey.Image = Nothing
            End If
            labAwayJerseyNum.ForeColor = ColorTranslator.FromOle(TeamList(VisitorTeamID).AwayNoColor)
        Else
            If fileExists(League.GetJerseyPath & TeamList(VisitorTeamID).GetAltJerseyPath()) Then
                imgAwayJersey.Image = Image.FromFile(League.GetJerseyPath & TeamList(VisitorTeamID).GetAltJerseyPath())
            Else
                imgAwayJersey.Image = Nothing
            End If
            labAwayJerseyNum.ForeColor = ColorTranslator.FromOle(TeamList(VisitorTeamID).AltNoColor)
        End If
        ' Disposed only after the control has switched, and only if it was actually replaced, so
        ' the picture box never holds a disposed image.
        If oldImage IsNot Nothing AndAlso oldImage IsNot imgAwayJersey.Image Then oldImage.Dispose()

        ' The chosen index goes straight to the engine; GetTeam also re-sends it on later team
        ' changes.
        VisitorJersey = cmbAwayJersey.SelectedIndex
        PlayGame.VisitorJersey = VisitorJersey

    End Sub

    Private Sub cmbAwayTeam_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAwayTeam.SelectedIndexChanged
        ' GetTeam runs first so VisitorTeamID reflects the new selection before it is used below.
        GetTeam()
        If imgAwayJersey.Image IsNot Nothing Then imgAwayJersey.Image.Dispose() : imgAwayJersey.Image = Nothing

        If VisitorTeamID = -10 Then
            imgAwayJersey.Image = Nothing
            cmbAwayJersey.Items.Clear()
        Else
            If fileExists(League.GetJerseyPath & TeamList(VisitorTeamID).GetAwayJerseyPath()) Then
                imgAwayJersey.Image = Image.FromFile(League.GetJerseyPath & TeamList(VisitorTeamID).GetAwayJerseyPath())
            Else
                imgAwayJersey.Image = Nothing
            End If

            ' A new visitor defaults to its away jersey (1), set directly because the rebuilt
            ' jersey combo is given no selection.
            VisitorJersey = 1
            PlayGame.VisitorJersey = VisitorJersey
            labAwayJerseyNum.ForeColor = ColorTranslator.FromOle(TeamList(VisitorTeamID).AwayNoColor)

            cmbAwayJersey.Items.Clear()
            cmbAwayJersey.Items.Add("Home")
            cmbAwayJersey.Items.Add("Away")
            ' Alternate is offered only when the alternate path is not the "n_a.gif" placeholder,
            ' so index 2 appears only for teams that have one.
            If TeamList(VisitorTeamID).GetAltJerseyPath() <> "n_a.gif" Then cmbAwayJersey.Items.Add("Alternate")
        End If


    End Sub

    Private Sub cmbHomeJersey_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbHomeJersey.SelectedIndexChanged
        Dim oldImage As Image = imgHomeJersey.Image
        If cmbHomeJersey.SelectedIndex = 0 Then
            If fileExists(League.GetJerseyPath & TeamList(HomeTeamID).GetHomeJerseyPath()) Then
                imgHomeJersey.Image = Image.FromFile(League.GetJerseyPath & TeamList(HomeTeamID).GetHomeJerseyPath())
            Else
                imgHomeJersey.Image = Nothing
            End If
            labHomeJerseyNum.ForeColor = ColorTranslator.FromOle(TeamList(HomeTeamID).HomeNoColor)
        ElseIf cmbHomeJersey.SelectedIndex = 1 Then
            If fileExists(League.GetJerseyPath & TeamList(HomeTeamID).GetAwayJerseyPath()) Then
                imgHomeJersey.Image = Image.FromFile(League.GetJerseyPath & TeamList(HomeTeamID).GetAwayJerseyPath())
            Else
                imgHomeJersey.Image = Nothing
            End If
            labHomeJerseyNum.ForeColor = ColorTranslator.FromOle(TeamList(HomeTeamID).AwayNoColor)
        Else
            If fileExists(League.GetJerseyPath & TeamList(HomeTeamID).GetAltJerseyPath()) Then
                imgHomeJersey.Image = Image.FromFile(League.GetJerseyPath & TeamList(HomeTeamID).GetAltJerseyPath())
            Else
                imgHomeJersey.Image = Nothing
            End If
            labHomeJerseyNum.ForeColor = ColorTranslator.FromOle(TeamList(HomeTeamID).AltNoColor)
        End If
        If oldImage IsNot Nothing AndAlso oldImage IsNot imgHomeJersey.Image Then oldImage.Dispose()
        HomeJersey = cmbHomeJersey.SelectedIndex
        PlayGame.HomeJersey = HomeJersey
    End Sub

    Private Sub cmbHomeTeam_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbHomeTeam.SelectedIndexChanged
        ' Mirrors the away handler, but a new home team defaults to its home jersey (0) and also
        ' updates the arena label.
        GetTeam()
        If imgHomeJersey.Image IsNot Nothing Then imgHomeJersey.Image.Dispose() : imgHomeJersey.Image = Nothing

        If HomeTeamID = -10 Then
            imgHomeJersey.Image = Nothing
            cmbHomeJersey.Items.Clear()
        Else
            labArena.Text = TeamList(HomeTeamID).GetArena()

            If fileExists(League.GetJerseyPath & TeamList(HomeTeamID).GetHomeJerseyPath()) Then
                imgHomeJersey.Image = Image.FromFile(League.GetJerseyPath & TeamList(HomeTeamID).GetHomeJerseyPath())
            Else
                imgHomeJersey.Image = Nothing
            End If
            labHomeJerseyNum.ForeColor = ColorTranslator.FromOle(TeamList(HomeTeamID).HomeNoColor)

            HomeJersey = 0
            PlayGame.HomeJersey = HomeJersey
            cmbHomeJersey.Items.Clear()
            cmbHomeJersey.Items.Add("Home")
            cmbHomeJersey.Items.Add("Away")
            If TeamList(HomeTeamID).GetAltJerseyPath() <> "n_a.gif" Then cmbHomeJersey.Items.Add("Alternate")
        End If


    End Sub

    ''' <summary>
    ''' Reads both combos on every call, so a change on either side refreshes both logos and labels.
    ''' The logo comes from HomePhoto(SelectedIndex + 1), relying on the alignment built at load.
    ''' </summary>
    Sub GetTeam()

        ' SelectedIndex is -1 while a combo has no selection (for example during binding), so the
        ' fallback ID of 1 avoids reading an empty SelectedValue.
        If cmbHomeTeam.SelectedIndex = -1 Then
            HomeTeamID = 1
        Else
            HomeTeamID = CInt(cmbHomeTeam.SelectedValue)

            If imgHomeLogo.Image IsNot Nothing Then imgHomeLogo.Image.Dispose() : imgHomeLogo.Image = Nothing
            If fileExists(League.GetLogoPath & HomePhoto(cmbHomeTeam.SelectedIndex + 1)) Then
                imgHomeLogo.Image = Image.FromFile(League.GetLogoPath & HomePhoto(cmbHomeTeam.SelectedIndex + 1))
            Else
                imgHomeLogo.Image = Nothing
            End If
        End If

        If cmbAwayTeam.SelectedIndex = -1 Then
            VisitorTeamID = 1
        Else
            VisitorTeamID = CInt(cmbAwayTeam.SelectedValue)
            If imgAwayLogo.Image IsNot Nothing Then imgAwayLogo.Image.Dispose() : imgAwayLogo.Image = Nothing
            If fileExists(League.GetLogoPath & HomePhoto(cmbAwayTeam.SelectedIndex + 1)) Then
                imgAwayLogo.Image = Image.FromFile(League.GetLogoPath & HomePhoto(cmbAwayTeam.SelectedIndex + 1))
            Else
                imgAwayLogo.Image = Nothing
            End If
        End If

        ' On a divider, only that side's label is cleared and Next is disabled; the engine keeps
        ' the IDs from the previous valid pair.
        If HomeTeamID = -10 Or VisitorTeamID = -10 Then
            If HomeTeamID = -10 Then labHomeTeam.Text = ""
            If VisitorTeamID = -10 Then labAwayTeam.Text = ""
            butNext.Enabled = False
        Else
            PlayGame.HomeID = HomeTeamID
            PlayGame.VisitorID = VisitorTeamID
            ' Jersey values may still belong to the previous team here; the team handler resets
            ' them after GetTeam returns.
            PlayGame.HomeJersey = HomeJersey
            PlayGame.VisitorJersey = VisitorJersey

            labAwayTeam.Text = TeamList(VisitorTeamID).GetCityName & " " & TeamList(VisitorTeamID).GetTeamName
            labHomeTeam.Text = TeamList(HomeTeamID).GetCityName & " " & TeamList(HomeTeamID).GetTeamName
            EnableDisableNext()
        End If
    End Sub

    ''' <summary>
    ''' Next is enabled only when both IDs are at least 1 and differ. Home 5 and away 5 stay
    ''' disabled; home 5 and away 12 give H=4 and A=11, so Next is enabled. A divider's -10 gives a
    ''' negative value and keeps Next disabled.
    ''' </summary>
    Private Sub EnableDisableNext()
        Dim H As Integer, A As Integer

        H = HomeTeamID - 1
        A = VisitorTeamID - 1
        If H >= 0 And A >= 0 And Not HomeTeamID = VisitorTeamID Then
            butNext.Enabled = True
        Else
            butNext.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' A visible imgHome marks the home side as human-controlled; clicking it switches to computer
    ''' (0) and keeps the checkbox in step.
    ''' </summary>
    Private Sub imgHome_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgHome.Click
        chkHumanHome.Checked = False
        imgHome.Visible = False
        PlayGame.HomeControl = 0
    End Sub

    Private Sub imgAway_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgAway.Click
        chkHumanAway.Checked = False
        imgAway.Visible = False
        PlayGame.VisitorControl = 0
    End Sub

    ''' <summary>
    ''' The inverse of imgAway_Click: sets the visitor to human control (1) and shows the marker
    ''' again.
    ''' </summary>
    Private Sub imgAwayD_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgAwayD.Click
        chkHumanAway.Checked = True
        imgAway.Visible = True
        PlayGame.VisitorControl = 1
    End Sub

    ''' <summary>
    ''' Sets the home side back to human control (1), matching imgHome_Click's reverse.
    ''' </summary>
    Private Sub imgHomeD_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgHomeD.Click
        chkHumanHome.Checked = True
        imgHome.Visible = True
        PlayGame.HomeControl = 1
    End Sub

End Class
