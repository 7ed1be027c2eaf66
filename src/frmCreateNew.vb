''' <summary>
''' Asks the user to confirm starting a new league. Cancel just closes the form, while Continue
''' clears the current session before opening the league-creation form. The steps run in order:
''' other forms and the power bar close, the top bar is reset to a blank state, the global league
''' lists are released, the autosave and .coa files in the saves folder are deleted, and only then
''' is a fresh clsLeague created and frmCreate shown.
''' </summary>
Public Class frmCreateNew
    Private Sub frmCreateNew_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        MdiParent = frmBackground
        Visible = False
        Visible = True
    End Sub

    Private Sub butCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles butCancel.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        Close()
    End Sub

    Private Sub butContinue_Click(ByVal sender As Object, ByVal e As EventArgs) Handles butContinue.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        Dim i As Integer


        'close all the active forms open except for the main menu
        UnloadActiveForms("frmMainMenu")


        'close the power bar
        frmPowerBar.Close()


        'change the top bar
        With frmTopBar
            ' The old background is held so it can be disposed after the new one is assigned,
            ' which frees the memory and file lock that Image.FromFile keeps.
            Dim oldBackground As Image = .BackgroundImage
            .BackgroundImage = Image.FromFile(My.Application.Info.DirectoryPath + "/graphics/resource/topbar.res")
            If oldBackground IsNot Nothing Then oldBackground.Dispose()
            ' Buttons that work on a loaded league are disabled and the season navigation is
            ' hidden, because the league data is released below.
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
            .labRecord.Text = " "
            .labPlace.Text = " "
            .imgAdvanceDisabled.Visible = False
            .imgPlaySimDisabled.Visible = False
        End With


        'clear the league stats
        Config = Nothing
        PlayerList = Nothing
        NonPlayerList = Nothing
        TeamList = Nothing
        SummerTeamList = Nothing
        CurrentStatsList = Nothing
        DLeagueStatsList = Nothing
        PlayoffStatsList = Nothing
        InjuryList = Nothing
        ' ScheduleList holds one entry per day from 1 through 365, and each one is cleared
        ' separately; this loop does not touch index 0.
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


        'kill the autosave file if it exists
        If fileExists(My.Application.Info.DirectoryPath + "\saves\working.pbb") = True Then Kill(My.Application.Info.DirectoryPath + "\saves\working.pbb")


        'kill the coa files
        If fileExists(My.Application.Info.DirectoryPath + "\saves\*.coa") = True Then Kill(My.Application.Info.DirectoryPath + "\saves\*.coa")


        'create a new league
        League = New clsLeague


        'show the create a league form
        frmCreate.Show()
    End Sub
End Class
