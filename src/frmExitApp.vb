Public Class frmExitApp

    Private Sub frmExitApp_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        '***************************************************
        'Purpose: Form initialization code

        '***************************************************

        'SKIN FORM AND POSITION IN CENTER OF SCREEN
        ' Mono loads the form again inside the MdiParent set below; that inner Load is skipped.
        If Me.MdiParent IsNot Nothing Then Exit Sub
        Me.MdiParent = frmBackground
        ' Hidden while it is moved so the form does not show at its starting position first.
        Me.Visible = False
        ' Centers on frmBackground; Int rounds down, so a 1024-wide background and this 553-wide
        ' form give an offset of 235.
        Me.Left = frmBackground.Left + Int((frmBackground.Width - Me.Width) / 2)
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

    Private Sub butExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butExit.Click

        '***************************************************
        'Purpose: Close app

        'Parameters: None

        '***************************************************
        Dim lngCounter As Short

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
        ' Only entries 1 through 365 are cleared; any other index of ScheduleList keeps its value.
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

        ' Kill raises an error when no file matches, so each delete is guarded by an existence
        ' check; the *.coa pattern removes every such file.
        If fileExists(My.Application.Info.DirectoryPath & "\saves\working.pbb") = True Then
            Kill(My.Application.Info.DirectoryPath & "\saves\working.pbb")
        End If
        If fileExists(My.Application.Info.DirectoryPath & "\saves\*.coa") = True Then
            Kill(My.Application.Info.DirectoryPath & "\saves\*.coa")
        End If

        ExitApp()
    End Sub

End Class
