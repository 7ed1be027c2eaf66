''' <summary>
''' Lets the player abandon the current league and open another saved game. Continue closes the
''' active forms, returns the top bar to its no-league state, sets the global league lists and the
''' League object to Nothing, and deletes working.pbb and the .coa files in the saves folder before
''' asking for a .pbb file. CleanStructure and LoadGameBinary run, and frmLoadLeague opens for
''' choosing a user, only when a file is chosen; cancelling leaves the program with no league
''' loaded.
''' </summary>
Public Class frmLoadOtherLeague

    Private Sub butCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butCancel.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        Me.Close()
    End Sub
    Private Sub frmLoadOtherLeague_Load(sender As Object, e As EventArgs) Handles Me.Load
        'This is necessary because of a bug with Mono 2.4 and 3.0 (probably future versions as well)
        'with regards to transparent form backgrounds. It only renders the background after the form
        'has been resized/moved after its initial appearance.
        Me.MdiParent = frmBackground
        ' Hiding and then showing the form gives it the redraw that the note above relies on.
        Me.Visible = False
        Me.Visible = True
    End Sub
    Private Sub butContinue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butContinue.Click
        Dim mResult As Integer
        Dim fOfd As New OpenFileDialog
        Dim FileName, szParentFormname As String
        Dim iCounter As Int16

        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        szParentFormname = "frmMainMenu"
        UnloadActiveForms(szParentFormname)
        frmPowerBar.Close()
        With frmTopBar
            .BackgroundImage = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/topbar.res")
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
        End With
        ' These globals are cleared before the file dialog appears, so the previous league is gone
        ' even if the user cancels.
        Config = Nothing
        PlayerList = Nothing
        NonPlayerList = Nothing
        TeamList = Nothing
        SummerTeamList = Nothing
        CurrentStatsList = Nothing
        DLeagueStatsList = Nothing
        PlayoffStatsList = Nothing
        InjuryList = Nothing
        ' ScheduleList is cleared slot by slot for days 1 to 365 rather than being replaced as a
        ' whole.
        For iCounter = 1 To 365
            ScheduleList(iCounter) = Nothing
        Next iCounter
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
        If fileExists((My.Application.Info.DirectoryPath & "\saves\working.pbb")) Then
            Kill(My.Application.Info.DirectoryPath & "\saves\working.pbb")
        End If
        ' Kill with the wildcard removes every .coa file in the saves folder in one call.
        If fileExists((My.Application.Info.DirectoryPath & "\saves\*.coa")) Then
            Kill(My.Application.Info.DirectoryPath & "\saves\*.coa")
        End If
        With fOfd
            .InitialDirectory = My.Application.Info.DirectoryPath & "\saves"
            .Title = "Available Saved Games"
            .Filter = ("DDS:PB2 Saves|*.pbb")
            mResult = .ShowDialog()
            ' Any dialog result other than Cancel is treated as a chosen file.
            If mResult <> DialogResult.Cancel Then
                FileName = .FileName
                ' CleanStructure runs before LoadGameBinary, and the pop-up state is reset before
                ' the user picker is shown for the newly loaded league.
                Call CleanStructure()
                LoadGameBinary(FileName)
                g_iPopUpState = 0
                frmLoadLeague.Show()
            End If
        End With
        ' The dialog is disposed on both paths, whether a file was chosen or not.
        fOfd.Dispose()
    End Sub
End Class
