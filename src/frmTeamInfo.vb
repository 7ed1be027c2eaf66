' Shows one team's details in three views: general info, a trophy case and retired jerseys. The
' view is chosen by mState (0, 1 or 2) and redrawn by DisplayInfo. Load gathers the numbered
' controls into arrays and fills the league combo. Selecting a league rebuilds the team combo, and
' selecting a team sets League.TeamLoaded and redraws. mLoading stays False until Load finishes,
' so no team redraws happen while the combos are being filled. The file-picker buttons store only
' a file name on the loaded team's TeamList entry, then refresh with DisplayTeamInfo.
' mCurrentTrophy is one paging offset that the award and jersey views share.
Option Strict Off
Option Explicit On

Partial Public Class frmTeamInfo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Designer-declared controls; the numbered jersey, award and header controls are also gathered
    ''' into arrays in Load, using the name prefixes passed there.
    ''' </summary>
    Friend WithEvents imgJersey2 As System.Windows.Forms.PictureBox
    Friend WithEvents labJersey1 As System.Windows.Forms.Label
    Friend WithEvents imgJersey1 As System.Windows.Forms.PictureBox
    Friend WithEvents labJersey0 As System.Windows.Forms.Label
    Friend WithEvents imgJersey0 As System.Windows.Forms.PictureBox
    Friend WithEvents labJerseyNumber0 As System.Windows.Forms.Label
    Friend WithEvents labJerseyNumber4 As System.Windows.Forms.Label
    Friend WithEvents labJerseyNumber3 As System.Windows.Forms.Label
    Friend WithEvents labJerseyNumber2 As System.Windows.Forms.Label
    Friend WithEvents labJerseyNumber1 As System.Windows.Forms.Label
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents txtAwayJ As System.Windows.Forms.TextBox
    Friend WithEvents butTeamInfo As System.Windows.Forms.Button
    Friend WithEvents butTrophyCase As System.Windows.Forms.Button
    Friend WithEvents butJerseys As System.Windows.Forms.Button
    Friend WithEvents butBackground As System.Windows.Forms.Button
    Friend WithEvents txtCity As System.Windows.Forms.TextBox
    Friend WithEvents labNumSuites As System.Windows.Forms.Label
    Friend WithEvents labCapacity As System.Windows.Forms.Label
    Friend WithEvents labArenaName As System.Windows.Forms.Label
    Friend WithEvents labPopulation As System.Windows.Forms.Label
    Friend WithEvents labCity As System.Windows.Forms.Label
    Friend WithEvents txtPopulation As System.Windows.Forms.TextBox
    Friend WithEvents txtArenaName As System.Windows.Forms.TextBox
    Friend WithEvents txtCapacity As System.Windows.Forms.TextBox
    Friend WithEvents txtNumSuites As System.Windows.Forms.TextBox
    Friend WithEvents txtYearBuilt As System.Windows.Forms.TextBox
    Friend WithEvents butEdit As System.Windows.Forms.Button

#Region "Functions/Subs"

    Private Sub frmTeamInfo_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim Ndx As Integer

        ' frmBackground here is the form's default instance, so this form opens as one of its MDI
        ' children.
        MdiParent = frmBackground

        ' Image.FromFile keeps the file open for as long as the image lives, and the file must be
        ' in an image format GDI+ can decode whatever its extension.
        BackgroundImage = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/teaminfo.res")

        ' Both frames sit at the same spot; DisplayInfo makes at most one of them visible at a
        ' time.
        fraJerseys.Left = 6
        fraJerseys.Top = 104
        fraAwards.Left = 14
        fraAwards.Top = 104

        ' While mLoading is False, cmbTeams_SelectedIndexChanged does nothing, so binding the
        ' combos below cannot trigger DisplayInfo.
        mLoading = False
        mState = 0
        ' Any mAwardTab above zero makes the trophy view enable its paging buttons and award
        ' combo.
        mAwardTab = 1

        labAffiliates = ControlArrayUtils.getControlArray(Me, "labAffiliate", "")
        butHeader = ControlArrayUtils.getControlArrayPanel((Me), fraAwards, "butHeader", "")
        imgAward = ControlArrayUtils.getControlArrayPanel((Me), fraAwards, "imgAward", "")
        labAward = ControlArrayUtils.getControlArrayPanel((Me), fraAwards, "labAward", "")
        imgJersey = ControlArrayUtils.getControlArrayPanel((Me), fraJerseys, "imgJersey", "")
        labJersey = ControlArrayUtils.getControlArrayPanel((Me), fraJerseys, "labJersey", "")
        labJerseyNumber = ControlArrayUtils.getControlArrayPanel((Me), fraJerseys, "labJerseyNumber", "")

        'Arrange awards for header clicking
        For Ndx = 1 To 13
            ' The loop expects header buttons numbered 1 through 13; a missing index would fail at
            ' butHeader(Ndx).
            AddHandler butHeader(Ndx).Click, AddressOf butHeader_Click
        Next Ndx

        'Arrange images and labels onto same positions as jersey
        For Ndx = 0 To 4
            ' The current Location is taken as relative to the form. It is converted to screen
            ' coordinates and then to fraAwards coordinates before Parent changes, so each control
            ' keeps its on-screen position once it moves into the frame.
            imgAward(Ndx).Location = fraAwards.PointToClient(PointToScreen(imgAward(Ndx).Location))
            imgAward(Ndx).Parent = fraAwards
            labAward(Ndx).Location = fraAwards.PointToClient(PointToScreen(labAward(Ndx).Location))
            labAward(Ndx).Parent = fraAwards
        Next Ndx

        'Load lists of leagues
        cmbLeagueItems.Clear()
        ' A bound ComboBox's Items cannot be changed, so the old DataSource is dropped before
        ' Items.Clear.
        cmbLeagues.DataSource = Nothing
        cmbLeagues.Items.Clear()

        ' Each entry's Value is the number that later becomes League.LeagueLoaded: 1 and 2 use
        ' league names, and 3 to 11 use conference names only when foreign leagues are not
        ' ignored.
        For Ndx = 1 To 2
            cmbLeagueItems.Add(New ValueDescriptionPair(Ndx, League.GetLeagueName(Ndx)))
        Next Ndx
        'Look for Euro
        If Not League.IgnoreForeign Then
            For Ndx = 3 To 11
                cmbLeagueItems.Add(New ValueDescriptionPair(Ndx, League.GetConfName(Ndx)))
            Next Ndx
        End If

        With cmbLeagues
            .DisplayMember = "Description"
            .ValueMember = "Value"
            .DataSource = cmbLeagueItems
        End With

        'Hightlight current team
        If League.TeamLoaded <= 32 Then
            cmbLeagues.SelectedIndex = 0
        ElseIf League.TeamLoaded <= 48 Then
            cmbLeagues.SelectedIndex = 1
        Else
            cmbLeagues.SelectedIndex = GetEuroDivision(League.TeamLoaded) - 10
        End If

        ' From here on, team combo changes reach DisplayInfo; the first draw is done directly by
        ' DisplayTeamInfo.
        mLoading = True

        DisplayTeamInfo()

        Me.Left = 3
        Me.Top = 133

    End Sub


    ''' <summary>
    ''' Each picker handler works the same way. It opens a dialog in one graphics subfolder and
    ''' returns with nothing changed if the user cancels. Otherwise it stores only the chosen file's
    ''' name on the loaded team and refreshes the info display.
    ''' </summary>
    Private Sub butAltJ_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butAltJ.Click
        Dim dlg As New OpenFileDialog

        Dim lResult As Integer

        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        With dlg
            .InitialDirectory = My.Application.Info.DirectoryPath & "\graphics\jerseys\"
            .Title = "Available Files"
            lResult = dlg.ShowDialog
            ' vbCancel and DialogResult.Cancel share the value 2, so this integer comparison
            ' detects a cancelled dialog.
            If lResult = vbCancel Then Exit Sub
            ' SafeFileName drops the directory, so a file chosen outside the jerseys folder is
            ' still recorded by its bare name.
            TeamList(League.TeamLoaded).SetAltJerseyPath(dlg.SafeFileName)
        End With

        DisplayTeamInfo()

    End Sub

    Private Sub butAwayJ_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butAwayJ.Click

        Dim dlg As New OpenFileDialog
        Dim lResult As Integer

        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        With dlg
            .InitialDirectory = My.Application.Info.DirectoryPath & "\graphics\jerseys\"
            .Title = "Available Files"
            lResult = dlg.ShowDialog
            If lResult = vbCancel Then Exit Sub
            TeamList(League.TeamLoaded).SetAwayJerseyPath((dlg.SafeFileName))
        End With
        DisplayTeamInfo()

    End Sub

    ''' <summary>
    ''' The court picker starts in the courts folder and records the name through SetCourtPath.
    ''' </summary>
    Private Sub butCourt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butCourt.Click
        Dim dlg As New OpenFileDialog
        Dim lResult As Integer

        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        With dlg
            .InitialDirectory = My.Application.Info.DirectoryPath & "\graphics\courts\"
            .Title = "Available Files"
            lResult = dlg.ShowDialog
            If lResult = vbCancel Then Exit Sub
            TeamList(League.TeamLoaded).SetCourtPath((dlg.SafeFileName))
        End With
        DisplayTeamInfo()

    End Sub

    Private Sub butHomeJ_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butHomeJ.Click
        Dim dlg As New OpenFileDialog
        Dim lResult As Integer

        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        With dlg
            .InitialDirectory = My.Application.Info.DirectoryPath & "\graphics\jerseys\"
            .Title = "Available Files"
            lResult = dlg.ShowDialog
            If lResult = vbCancel Then Exit Sub
            TeamList(League.TeamLoaded).SetHomeJerseyPath((dlg.SafeFileName))
        End With
        DisplayTeamInfo()

    End Sub

    ''' <summary>
    ''' DisplayInfo later joins League.GetLogoPath with this stored name to load the logo.
    ''' </summary>
    Private Sub butLogo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butLogo.Click
        Dim dlg As New OpenFileDialog
        Dim lResult As Integer

        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        With dlg
            .InitialDirectory = My.Application.Info.DirectoryPath & "\graphics\logos\"
            .Title = "Available Files"
            lResult = dlg.ShowDialog
            If lResult = vbCancel Then Exit Sub
            TeamList(League.TeamLoaded).SetLogoPath((dlg.SafeFileName))
        End With
        DisplayTeamInfo()

    End Sub

    ''' <summary>
    ''' The banner picker starts in the banners folder and records the name through SetBannerPath.
    ''' </summary>
    Private Sub butBackground_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butBackground.Click
        Dim dlg As New OpenFileDialog
        Dim lResult As Integer

        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        With dlg
            .InitialDirectory = My.Application.Info.DirectoryPath & "\graphics\banners\"
            .Title = "Available Files"
            lResult = dlg.ShowDialog
            If lResult = vbCancel Then Exit Sub
            TeamList(League.TeamLoaded).SetBannerPath((dlg.SafeFileName))
        End With
        DisplayTeamInfo()

    End Sub

    ''' <summary>
    ''' Pages step by 5, matching the five award slots (indices 0 to 4) arranged in Load.
    ''' </summary>
    Private Sub butNextAward_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butNextAward.Click

        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        mCurrentTrophy = mCurrentTrophy + 5
        DisplayAwards()

    End Sub


    Private Sub butPrevAward_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butPrevAward.Click

        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        mCurrentTrophy = mCurrentTrophy - 5
        DisplayAwards()

    End Sub


    ''' <summary>
    ''' Each view button sets mState (0 info, 1 trophies, 2 jerseys), resets paging to the first
    ''' page, and redraws only when a team is selected.
    ''' </summary>
    Private Sub butTeamInfo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butTeamInfo.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        mState = 0
        mCurrentTrophy = 0
        If cmbTeams.SelectedValue <> Nothing Then DisplayInfo()
    End Sub

    Private Sub butTrophyCase_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butTrophyCase.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        mState = 1
        mCurrentTrophy = 0
        If cmbTeams.SelectedValue <> Nothing Then DisplayInfo()
    End Sub

    Private Sub butJerseys_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butJerseys.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        mState = 2
        mCurrentTrophy = 0
        If cmbTeams.SelectedValue <> Nothing Then DisplayInfo()
    End Sub

    ''' <summary>
    ''' Jersey paging moves the same mCurrentTrophy offset that the award view uses, in steps of 5.
    ''' </summary>
    Private Sub butPrevJersey_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butPrevJersey.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        mCurrentTrophy = mCurrentTrophy - 5
        DisplayJerseys()
    End Sub

    Private Sub butNextJersey_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butNextJersey.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        mCurrentTrophy = mCurrentTrophy + 5
        DisplayJerseys()
    End Sub


    ''' <summary>
    ''' The award combo's value becomes the paging offset directly, so picking an award jumps
    ''' straight to it.
    ''' </summary>
    Private Sub cmbAwards_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbAwards.SelectedIndexChanged
        mCurrentTrophy = CShort(cmbAwards.SelectedValue)
        DisplayAwards()
    End Sub


    ''' <summary>
    ''' Rebuilds the team combo for the selected league. Names are built as city plus team and
    ''' sorted alphabetically, with their IDs swapped alongside. The arrays are indexed from 1 with
    ''' upper bound 32, so at most 32 teams fit.
    ''' </summary>
    Private Sub cmbLeagues_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbLeagues.SelectedIndexChanged

        Dim Ndx, J As Short
        Dim TeamName(32) As String
        Dim TSwap As String
        Dim IDs(32) As Short
        Dim Sw As Short
        Dim SecNdx As Short
        Dim Description As String

        ' LeagueLoaded takes the combo Value (1, 2 or 3–11), not the list index.
        League.LeagueLoaded = CShort(cmbLeagues.SelectedValue)

        'load team combo
        cmbTeamsItems.Clear()
        cmbTeams.DataSource = Nothing
        cmbTeams.Items.Clear()

        If (cmbLeagues.SelectedIndex = 0) Then
            'Ordered by team id
            For Ndx = 1 To League.NumTeams
                TeamName(Ndx) = TeamList(Ndx).GetCityName & " " & TeamList(Ndx).GetTeamName
                IDs(Ndx) = TeamList(Ndx).TeamID
            Next Ndx
            ' This is a bubble sort: NumTeams passes of adjacent swaps. With no Option Compare in
            ' the file, the > comparison on strings is binary, so uppercase letters sort before
            ' lowercase.
            For Ndx = 1 To League.NumTeams
                For SecNdx = 1 To League.NumTeams - 1
                    If TeamName(SecNdx) > TeamName(SecNdx + 1) Then
                        TSwap = TeamName(SecNdx)
                        TeamName(SecNdx) = TeamName(SecNdx + 1)
                        TeamName(SecNdx + 1) = TSwap
                        Sw = IDs(SecNdx)
                        IDs(SecNdx) = IDs(SecNdx + 1)
                        IDs(SecNdx + 1) = Sw
                    End If
                Next SecNdx
            Next Ndx
            For Ndx = 1 To League.NumTeams
                Description = TeamName(Ndx)
                cmbTeamsItems.Add(New ValueDescriptionPair(IDs(Ndx), Description))
            Next Ndx
            With cmbTeams
                .DisplayMember = "Description"
                .ValueMember = "Value"
                .DataSource = cmbTeamsItems
            End With
            ' This re-selects the entry whose ID equals TeamLoaded. If binding has already
            ' selected the first entry while mLoading is True, the handler has by then set
            ' TeamLoaded to that entry's ID.
            For Ndx = 0 To League.NumTeams - 1
                If cmbTeamsItems.Item(Ndx).value = League.TeamLoaded Then
                    cmbTeams.SelectedIndex = Ndx
                End If
            Next Ndx

        ElseIf (cmbLeagues.SelectedIndex = 1) Then
            For Ndx = 33 To 48
                ' Teams 33–48 are stored from slot 1, so team 33 goes to slot 1 and team 48 to
                ' slot 16.
                TeamName(Ndx - 32) = TeamList(Ndx).GetCityName & " " & TeamList(Ndx).GetTeamName
                IDs(Ndx - 32) = TeamList(Ndx).TeamID
            Next Ndx
            For Ndx = 1 To 16
                For SecNdx = 1 To 15
                    If TeamName(SecNdx) > TeamName(SecNdx + 1) Then
                        TSwap = TeamName(SecNdx)
                        TeamName(SecNdx) = TeamName(SecNdx + 1)
                        TeamName(SecNdx + 1) = TSwap
                        Sw = IDs(SecNdx)
                        IDs(SecNdx) = IDs(SecNdx + 1)
                        IDs(SecNdx + 1) = Sw
                    End If
                Next SecNdx
            Next Ndx
            For Ndx = 1 To 16
                Description = TeamName(Ndx)
                cmbTeamsItems.Add(New ValueDescriptionPair(IDs(Ndx), Description))
            Next Ndx
            With cmbTeams
                .DisplayMember = "Description"
                .ValueMember = "Value"
                .DataSource = cmbTeamsItems
            End With

            For Ndx = 0 To 15
                If cmbTeamsItems.Item(Ndx).value = League.TeamLoaded Then cmbTeams.SelectedIndex = Ndx
            Next Ndx

        Else
            J = 0
            ' Each conference holds 8 consecutive team IDs. For example, LeagueLoaded 3 gives
            ' 49–56 and LeagueLoaded 5 gives (5-3)*8+49 = 65, so teams 65–72.
            Dim startTeamID As Short = (League.LeagueLoaded - 3) * 8 + 49

            For Ndx = startTeamID To startTeamID + 7
                J = J + 1
                TeamName(J) = TeamList(Ndx).GetCityName & " " & TeamList(Ndx).GetTeamName
                IDs(J) = TeamList(Ndx).TeamID
            Next Ndx

            For Ndx = 1 To 8
                For SecNdx = 1 To 7
                    If TeamName(SecNdx) > TeamName(SecNdx + 1) Then
                        TSwap = TeamName(SecNdx)
                        TeamName(SecNdx) = TeamName(SecNdx + 1)
                        TeamName(SecNdx + 1) = TSwap
                        Sw = IDs(SecNdx)
                        IDs(SecNdx) = IDs(SecNdx + 1)
                        IDs(SecNdx + 1) = Sw
                    End If
                Next SecNdx
            Next Ndx

            For Ndx = 1 To 8
                Description = TeamName(Ndx)
                cmbTeamsItems.Add(New ValueDescriptionPair(IDs(Ndx), Description))
            Next Ndx

            With cmbTeams
                .DisplayMember = "Description"
                .ValueMember = "Value"
                .DataSource = cmbTeamsItems
            End With

            For Ndx = 0 To 7
                If cmbTeamsItems.Item(Ndx).value = League.TeamLoaded Then cmbTeams.SelectedIndex = Ndx
            Next Ndx

        End If


    End Sub


    Private Sub cmbTeams_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbTeams.SelectedIndexChanged
        ' Nothing happens until Load has set mLoading True and an item is selected.
        If mLoading And cmbTeams.SelectedValue <> Nothing Then
            League.TeamLoaded = CShort(cmbTeams.SelectedValue)
            DisplayInfo()
        End If
    End Sub

    ''' <summary>
    ''' Redraws the logo, then shows the frame for the current mState, then enables or disables the
    ''' trophy and jersey buttons based on the team ID.
    ''' </summary>
    Private Sub DisplayInfo()

        ' The old image is kept so it can be disposed only after the PictureBox holds its
        ' replacement.
        Dim oldLogo As Image = imgTeamLogo.Image
        If fileExists(League.GetLogoPath & TeamList(League.TeamLoaded).GetLogoPath) Then
            ' The image is copied into a new Bitmap and the file-backed image is disposed, so the
            ' logo file is not left locked.
            Using logo As Image = Image.FromFile(League.GetLogoPath & TeamList(League.TeamLoaded).GetLogoPath)
                imgTeamLogo.Image = New Bitmap(logo)
            End Using
        Else
            imgTeamLogo.Image = Nothing
        End If
        If oldLogo IsNot Nothing Then oldLogo.Dispose()

        ' In state 0 both frames are hidden and only the info fields are drawn.
        If mState = 0 Then
            DisplayTeamInfo()
            fraAwards.Visible = False
            fraJerseys.Visible = False
        ElseIf mState = 1 Then
            'display trophies
            If mAwardTab > 0 Then
                butPrevAward.Enabled = True
                butNextAward.Enabled = True
                cmbAwards.Enabled = True
                ' mForceReload stays True for the whole refill of the award controls and is cleared
                ' right after.
                mForceReload = True

                ShowAwardTab(mAwardTab)
                DisplayAwards()
                mForceReload = False
            Else
                butPrevAward.Enabled = False
                butNextAward.Enabled = False
                cmbAwards.Enabled = False
            End If
            fraAwards.Visible = True
            fraJerseys.Visible = False
        Else
            butNextJersey.Enabled = True
            butPrevJersey.Enabled = True
            cmbJerseys.Enabled = True
            ' Same pattern as the trophy branch: mForceReload is True only while the retired
            ' jerseys are loaded and displayed.
            mForceReload = True
            LoadRetiredJerseys()
            DisplayJerseys()
            mForceReload = False
            fraAwards.Visible = False
            fraJerseys.Visible = True
        End If

        ' The trophy and jersey buttons are enabled for IDs 1–32 and above 48, and disabled for
        ' 33–48.
        If League.TeamLoaded <= 32 Or League.TeamLoaded > 48 Then
            butTrophyCase.Enabled = True
            butJerseys.Enabled = True
        Else
            butTrophyCase.Enabled = False
            butJerseys.Enabled = False
        End If
    End Sub

#End Region

End Class
