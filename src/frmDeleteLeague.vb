''' <summary>
''' Confirmation screen: Cancel closes it with nothing deleted; Continue deletes the current
''' league's save and resets the game to its main menu state.
''' </summary>
Public Class frmDeleteLeague

    Private Sub frmDeleteLeague_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Associates the current window with the background form
        Me.MdiParent = frmBackground

        'Makes the window temporarily invisible until it is properly  positioned
        Me.Visible = False

        Me.Visible = True

    End Sub

    Private Sub butCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butCancel.Click

        'Plays error sound effect
        Call modAudio.PlayNonLoopSound(True, "\audio\interface\beep.wav")

        'Close window
        Me.Close()

    End Sub

    Private Sub butContinue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butContinue.Click

        Dim iPrev As Short
        ' The save name has to be read from League here, before League is set to Nothing further
        ' down.
        Dim strLeagueName As String
        Dim FileName As String

        'Plays error sound effect
        Call modAudio.PlayNonLoopSound(True, "\audio\interface\beep.wav")

        'Kill League File
        strLeagueName = League.GetSaveName(0)

        'Delete the file
        FileName = My.Application.Info.DirectoryPath & "\saves\" & strLeagueName & ".pbb"
        ' Kill raises an error if the file is missing, so this delete is checked with fileExists,
        ' like the working file below.
        If fileExists(FileName) = True Then
            Kill(FileName)
        End If

        'Exit Game

        'Unload all open forms
        Call modNavigation.UnloadActiveForms("frmMainMenu")
        'Unload HUD
        frmPowerBar.Close()
        'Remove text from HUD
        With frmTopBar
            'Reset image in case game window has been resized
            Dim oldImage As Image = .BackgroundImage
            Using img As Image = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/topbar.res")
                .BackgroundImage = New Bitmap(img)
            End Using
            If oldImage IsNot Nothing Then oldImage.Dispose()
            ' Every league-specific button is disabled or hidden so the top bar shows nothing from
            ' the deleted league.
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
            'Erase the small logo
            .imgSmallLogo.Image = Nothing
            .labRecord.Text = " "
            .labPlace.Text = " "
            .imgAdvanceDisabled.Visible = False
            .imgPlaySimDisabled.Visible = False
        End With
        'Set object pointers to Nothing
        config = Nothing
        ' Forms are unloaded above before the shared lists are released, so no open screen is left
        ' reading them.
        playerlist = Nothing
        nonplayerlist = Nothing
        teamlist = Nothing
        summerteamlist = Nothing
        currentstatslist = Nothing
        dleaguestatslist = Nothing
        playoffstatslist = Nothing
        InjuryList = Nothing
        ' Only schedule days 1 through 365 are cleared; the ScheduleList array itself stays
        ' allocated.
        For iPrev = 1 To 365 Step 1
            ScheduleList(iPrev) = Nothing
        Next
        ' League is cleared only after its save name was used for the delete above.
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

        'Delete the working PBB file
        If fileExists(My.Application.Info.DirectoryPath & "\saves\working.pbb") = True Then
            ' Checked first because Kill raises an error when the file does not exist.
            Kill(My.Application.Info.DirectoryPath & "\saves\working.pbb")
        End If

        'Delete any COA files (in case they didn't save their game first and canceled the unlock screen)
        If fileExists(My.Application.Info.DirectoryPath & "\saves\*.coa") = True Then
            ' Kill accepts wildcards, so this removes every .coa file in the saves folder.
            Kill(My.Application.Info.DirectoryPath & "\saves\*.coa")
        End If

    End Sub

End Class
