''' <summary>
''' Confirms closing the current league while the program keeps running. Cancel only closes the
''' dialog. Continue unloads the open forms except frmMainMenu and closes frmPowerBar. It then
''' resets frmTopBar to its no-league look, releases the global league data and deletes the working
''' save and .coa files.
''' </summary>
Public Class frmExitLeague

    Private Sub frmExitLeague_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        '***************************************************
        'Purpose: Form initialization code

        '***************************************************

        'SKIN FORM AND POSITION IN CENTER OF SCREEN
        Me.MdiParent = frmBackground
        ' The form is hidden during the move, so its jump to the centered position is not seen.
        Me.Visible = False
        Me.Left = frmBackground.Left + Int((frmBackground.Width - Me.Width) / 2)
        ' Int truncates half the spare height, so a background Height of 800 and a form Height of
        ' 500 put Top 150 below the background's Top.
        Me.Top = frmBackground.Top + Int((frmBackground.Height - Me.Height) / 2)
        Me.Visible = True

    End Sub

    Private Sub butCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butCancel.Click

        '***************************************************
        'Purpose: Close form

        'Parameters: None

        '***************************************************

        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        Me.Close()

    End Sub

    Private Sub butContinue_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butContinue.Click

        '***************************************************
        Dim sFormName As String
        Dim lngCounter As Short
        'Purpose: Close league

        'Parameters: None

        '***************************************************

        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        'Close any open windows
        sFormName = "frmMainMenu"  'don't unload this form
        ' The extra parentheses pass the name as an expression, so a ByRef parameter in
        ' UnloadActiveForms gets a copy and cannot change sFormName.
        UnloadActiveForms((sFormName))

        frmPowerBar.Close()

        'Disable power bar buttons
        With frmTopBar
            ' The old image is kept so it is disposed only after the new one is assigned, which
            ' frees its resources without the bar ever pointing at a disposed image.
            Dim oldBackground As System.Drawing.Image = .BackgroundImage
            .BackgroundImage = System.Drawing.Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/topbar.res")
            If oldBackground IsNot Nothing Then oldBackground.Dispose()

            ' The file buttons stay visible but disabled, while the user selector, the date and
            ' the league navigation buttons below are hidden instead.
            .butLoad.Enabled = False
            .butCreate.Enabled = False
            .butSave.Enabled = False
            .butDelete.Enabled = False
            .butOptions.Enabled = False

            .cmbUser.Visible = False
            .butClipboard.Visible = False
            .labCurrentDate.Visible = False

            .butAdvance.Visible = False
            .butAction.Visible = False
            .butPlaySim.Visible = False
            .butOffice.Visible = False
            .butStaff.Visible = False
            .butRoster.Visible = False
            .butSchedule.Visible = False
            .butTeamInfo.Visible = False
            .butTeamHistory.Visible = False
            .butStandings.Visible = False
            .butLeaders.Visible = False
            .butNews.Visible = False
            .butLeagueFinances.Visible = False
            .butAlmanac.Visible = False
            .butSearch.Visible = False

            .imgSmallLogo.Image = Nothing

            ' The record and place labels are blanked with a single space.
            .labRecord.Text = " "
            .labPlace.Text = " "
            .imgAdvanceDisabled.Visible = False
            .imgPlaySimDisabled.Visible = False
        End With

        ' The global league data is released in the same order as on program exit, but no ExitApp
        ' follows, so the program keeps running with the main menu.
        Config = Nothing
        PlayerList = Nothing
        NonPlayerList = Nothing
        TeamList = Nothing
        SummerTeamList = Nothing
        CurrentStatsList = Nothing
        DLeagueStatsList = Nothing
        PlayoffStatsList = Nothing
        InjuryList = Nothing
        For lngCounter = 1 To 365
            ScheduleList(lngCounter) = Nothing
        Next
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

        If fileExists(My.Application.Info.DirectoryPath & "\saves\working.pbb") = True Then
            Kill(My.Application.Info.DirectoryPath & "\saves\working.pbb")
        End If
        ' Kill's wildcard removes every .coa file in the saves folder at once.
        If fileExists(My.Application.Info.DirectoryPath & "\saves\*.coa") = True Then
            Kill(My.Application.Info.DirectoryPath & "\saves\*.coa")
        End If

    End Sub

End Class
