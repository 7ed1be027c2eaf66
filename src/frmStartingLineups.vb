''' <summary>
''' Shows both teams' starting fives before a game and passes the chosen teams on to the game
''' screen. On load it copies the pending home and away team indexes into fields. It then fills
''' logos and city and team names from SummerTeamList when GameType is 6, or from TeamList
''' otherwise. DisplayLineups then fills five player slots per side from each team's depth chart,
''' using the same GameType test. Tip-off copies the pending control, team and jersey values into
''' PlayGame, initializes it and shows the game screen, while cancel only closes this form.
''' </summary>
Public Class frmStartingLineups

    ''' <summary>
    ''' Index into TeamList or SummerTeamList, set from the pending home and away team values in
    ''' Load before DisplayLineups reads it.
    ''' </summary>
    Dim HomeTeamIndex As Short
    Dim AwayTeamIndex As Short

    ''' <summary>
    ''' Player controls gathered by name in DisplayLineups; only indexes 1 to 5 are ever used.
    ''' </summary>
    Dim imgAwayPlayer() As PictureBox
    Dim labAwayNum() As Label
    Dim labAwayFN() As Label
    Dim labAwayLN() As Label

    Dim imgHomePlayer() As PictureBox
    Dim labHomeNum() As Label
    Dim labHomeFN() As Label
    Dim labHomeLN() As Label

    Private Sub butCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butCancel.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        Me.Close()

    End Sub

    Private Sub butTipOff_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butTipOff.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        ' The selected control, team and jersey values are all stored in PlayGame before
        ' InitializeScreen and Initialize are called.
        PlayGame.HomeControl = HomeControlTemp
        PlayGame.HomeID = HomeTeamTemp
        PlayGame.HomeJersey = HomeJerseyTemp

        PlayGame.VisitorControl = AwayControlTemp
        PlayGame.VisitorID = AwayTeamTemp
        PlayGame.VisitorJersey = AwayJerseyTemp

        PlayGame.InitializeScreen()
        PlayGame.Initialize()

        frmGameScreen.Visible = True


    End Sub


    Private Sub frmStartingLineups_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Makes this form a child window inside the background form.
        Me.MdiParent = frmBackground

        Me.BackgroundImage = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/lineups.res")

        HomeTeamIndex = HomeTeamTemp
        AwayTeamIndex = AwayTeamTemp

        ' GameType 6 reads teams from SummerTeamList and any other value reads from TeamList;
        ' DisplayLineups repeats this test for the depth charts.
        If PlayGame.GameType <> 6 Then
            ' Checking for the file first means a missing logo clears the picture box instead of
            ' raising an error from FromFile.
            If fileExists(League.GetLogoPath & TeamList.Item(AwayTeamIndex).GetLogoPath) = True Then
                imgAwayLogo.Image = Bitmap.FromFile(League.GetLogoPath & TeamList.Item(AwayTeamIndex).GetLogoPath)
            Else
                imgAwayLogo.Image = Nothing
            End If

            If fileExists(League.GetLogoPath & TeamList.Item(HomeTeamIndex).GetLogoPath) = True Then
                imgHomeLogo.Image = Bitmap.FromFile(League.GetLogoPath & TeamList.Item(HomeTeamIndex).GetLogoPath)
            Else
                imgHomeLogo.Image = Nothing
            End If

            ' City names are shown in lower case and team names in upper case; the same pattern is
            ' used for player first and last names.
            labAwayTeam0.Text = LCase(TeamList.Item(AwayTeamIndex).GetCityName)
            labAwayTeam1.Text = UCase(TeamList.Item(AwayTeamIndex).GetTeamName)

            labHomeTeam0.Text = LCase(TeamList.Item(HomeTeamIndex).GetCityName)
            labHomeTeam1.Text = UCase(TeamList.Item(HomeTeamIndex).GetTeamName)

        Else
            If fileExists(League.GetLogoPath & SummerTeamList.Item(AwayTeamIndex).GetLogoPath) = True Then
                imgAwayLogo.Image = Bitmap.FromFile(League.GetLogoPath & SummerTeamList.Item(AwayTeamIndex).GetLogoPath)
            Else
                imgAwayLogo.Image = Nothing
            End If

            If fileExists(League.GetLogoPath & SummerTeamList.Item(HomeTeamIndex).GetLogoPath) = True Then
                imgHomeLogo.Image = Bitmap.FromFile(League.GetLogoPath & SummerTeamList.Item(HomeTeamIndex).GetLogoPath)
            Else
                imgHomeLogo.Image = Nothing
            End If

            labAwayTeam0.Text = LCase(SummerTeamList.Item(AwayTeamIndex).GetCityName)
            labAwayTeam1.Text = UCase(SummerTeamList.Item(AwayTeamIndex).GetTeamName)

            labHomeTeam0.Text = LCase(SummerTeamList.Item(HomeTeamIndex).GetCityName)
            labHomeTeam1.Text = UCase(SummerTeamList.Item(HomeTeamIndex).GetTeamName)
        End If

        ' DisplayLineups runs after the team indexes are set, because every player lookup depends
        ' on them.
        DisplayLineups()
        Me.Left = 3
        Me.Top = 133

    End Sub

    Private Sub DisplayLineups()
        ' The loops below index these arrays 1 to 5, so each control group needs members reachable
        ' at indexes 1 through 5.
        imgAwayPlayer = ControlArrayUtils.getControlArray(Me, "imgAwayPlayer", "")
        labAwayNum = ControlArrayUtils.getControlArray(Me, "labAwayNum", "")
        labAwayFN = ControlArrayUtils.getControlArray(Me, "labAwayFN", "")
        labAwayLN = ControlArrayUtils.getControlArray(Me, "labAwayLN", "")

        imgHomePlayer = ControlArrayUtils.getControlArray(Me, "imgHomePlayer", "")
        labHomeNum = ControlArrayUtils.getControlArray(Me, "labHomeNum", "")
        labHomeFN = ControlArrayUtils.getControlArray(Me, "labHomeFN", "")
        labHomeLN = ControlArrayUtils.getControlArray(Me, "labHomeLN", "")

        Dim i As Short
        ' Summer depth charts are used here by GameType alone, as Load picks logos and names.
        If PlayGame.GameType = 6 Then

            ' GetDepthChart(i) gives the PlayerList key for depth slot i, so slots 1 to 5 make up
            ' the starting lineup shown.
            For i = 1 To 5
                ' As with the logos, a missing photo file leaves the picture box empty.
                imgHomePlayer(i).Image = LoadPhoto(League.GetPhotoPath & PlayerList.Item(SummerTeamList.Item(HomeTeamIndex).GetDepthChart(i)).GetPhoto)
                labHomeFN(i).Text = LCase(PlayerList.Item(SummerTeamList.Item(HomeTeamIndex).GetDepthChart(i)).GetFirstName)
                labHomeLN(i).Text = UCase(PlayerList.Item(SummerTeamList.Item(HomeTeamIndex).GetDepthChart(i)).GetLastName)
                ' The jersey number is placed straight into the label text with no formatting.
                labHomeNum(i).Text = PlayerList.Item(SummerTeamList.Item(HomeTeamIndex).GetDepthChart(i)).JerseyNum
            Next i

            'AWAY LINEUPS
            For i = 1 To 5
                imgAwayPlayer(i).Image = LoadPhoto(League.GetPhotoPath & PlayerList.Item(SummerTeamList.Item(AwayTeamIndex).GetDepthChart(i)).GetPhoto)
                labAwayFN(i).Text = LCase(PlayerList.Item(SummerTeamList.Item(AwayTeamIndex).GetDepthChart(i)).GetFirstName)
                labAwayLN(i).Text = UCase(PlayerList.Item(SummerTeamList.Item(AwayTeamIndex).GetDepthChart(i)).GetLastName)
                labAwayNum(i).Text = PlayerList.Item(SummerTeamList.Item(AwayTeamIndex).GetDepthChart(i)).JerseyNum
            Next i

        Else
            'HOME
            For i = 1 To 5
                imgHomePlayer(i).Image = LoadPhoto(League.GetPhotoPath & PlayerList.Item(TeamList.Item(HomeTeamIndex).GetDepthChart(i)).GetPhoto)
                labHomeFN(i).Text = LCase(PlayerList.Item(TeamList.Item(HomeTeamIndex).GetDepthChart(i)).GetFirstName)
                labHomeLN(i).Text = UCase(PlayerList.Item(TeamList.Item(HomeTeamIndex).GetDepthChart(i)).GetLastName)
                labHomeNum(i).Text = PlayerList.Item(TeamList.Item(HomeTeamIndex).GetDepthChart(i)).JerseyNum
            Next i

            'AWAY LINEUPS
            For i = 1 To 5
                imgAwayPlayer(i).Image = LoadPhoto(League.GetPhotoPath & PlayerList.Item(TeamList.Item(AwayTeamIndex).GetDepthChart(i)).GetPhoto)
                labAwayFN(i).Text = LCase(PlayerList.Item(TeamList.Item(AwayTeamIndex).GetDepthChart(i)).GetFirstName)
                labAwayLN(i).Text = UCase(PlayerList.Item(TeamList.Item(AwayTeamIndex).GetDepthChart(i)).GetLastName)
                labAwayNum(i).Text = PlayerList.Item(TeamList.Item(AwayTeamIndex).GetDepthChart(i)).JerseyNum
            Next i
        End If

        ' Both branches share this styling pass: jersey numbers take the team's SecondColor and
        ' last names its PrimeColor. FromOle converts the stored OLE colour values into Color
        ' values.
        For i = 1 To 5
            labAwayNum(i).ForeColor = ColorTranslator.FromOle(TeamList.Item(AwayTeamIndex).SecondColor)
            labHomeNum(i).ForeColor = ColorTranslator.FromOle(TeamList.Item(HomeTeamIndex).SecondColor)

            labAwayLN(i).ForeColor = ColorTranslator.FromOle(TeamList.Item(AwayTeamIndex).PrimeColor)
            labHomeLN(i).ForeColor = ColorTranslator.FromOle(TeamList.Item(HomeTeamIndex).PrimeColor)

            ' Each last name starts just after its first name, overlapping it by 7 pixels. For
            ' example, a first-name label at Left 100 with Width 60 puts the last name at Left
            ' 153.
            labAwayLN(i).Left = labAwayFN(i).Left + labAwayFN(i).Width - 7
            labHomeLN(i).Left = labHomeFN(i).Left + labHomeFN(i).Width - 7
        Next i
    End Sub

    ''' <summary>
    ''' Returns Nothing when the file is absent, which leaves the player's picture box empty instead
    ''' of throwing.
    ''' </summary>
    Private Function LoadPhoto(ByVal path As String) As Image
        If fileExists(path) = True Then
            Return Bitmap.FromFile(path)
        End If
        Return Nothing
    End Function
End Class
