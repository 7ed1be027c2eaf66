' Fills the office screen from the team record at NonPlayerList(UserLoaded).TeamID, shows magazine
' guides by game date, and closes panels. FillForm first resets the email and team arrays, then
' either fills the banner, logo, record, salary and cap labels and calls LoadTeamStats, or blanks
' everything when there is no team; LoadNextGame runs in both cases. The close handlers hide the
' panels, run CheckEmail and clear CD0A1. Guide_Click finds the clicked guide image's slot by name
' and opens the guide form for that slot.
Partial Public Class frmOffice
    Inherits System.Windows.Forms.Form

#Region "Fields"

    ''' <summary>
    ''' Each close handler sets it to an empty string once the panels are hidden.
    ''' </summary>
    Private CD0A1 As String 'first layer panel currently in focus

#End Region

#Region "Methods"

    ''' <summary>
    ''' Guide 1 appears from date 6, guides 2 and 5 from 107, and guides 3 and 4 from 134; guide 5
    ''' also needs IgnoreForeign to be False. For example, GameDate 120 with IgnoreForeign True
    ''' shows slots 1 and 2 only.
    ''' </summary>
    Public Sub CheckMag()

        ' Every guide is hidden first so that only the date checks below can show one. A guide
        ' therefore disappears again if GameDate is lower than before. Slots 1 to 5 are used and
        ' slot 0 is never touched, so imgMag, labMagDesc and labMagName each need an upper bound of at least 5.
        For ctr As Int16 = 1 To 5 'HARDCODE

            imgMag(ctr).Visible = False
            labMagDesc(ctr).Visible = False
            labMagName(ctr).Visible = False

        Next

        If League.GameDate >= 6 Then 'HARDCODE

            imgMag(1).Visible = True
            labMagDesc(1).Visible = True
            labMagName(1).Visible = True

        End If

        If League.GameDate >= 107 Then 'HARDCODE

            imgMag(2).Visible = True
            labMagDesc(2).Visible = True
            labMagName(2).Visible = True

            ' Guide 5 can appear only inside the date 107 check; the Else branch keeps it hidden
            ' while foreign content is ignored.
            If League.IgnoreForeign = False Then 'HARDCODE

                imgMag(5).Visible = True
                labMagDesc(5).Visible = True
                labMagName(5).Visible = True

            Else

                imgMag(5).Visible = False
                labMagDesc(5).Visible = False
                labMagName(5).Visible = False

            End If

        End If

        If League.GameDate >= 134 Then 'HARDCODE

            imgMag(3).Visible = True
            labMagDesc(3).Visible = True
            labMagName(3).Visible = True

            imgMag(4).Visible = True
            labMagDesc(4).Visible = True
            labMagName(4).Visible = True

        End If

    End Sub

    ''' <summary>
    ''' Hides eight frames, including fraPhilosophy and fraNewsDisplay, which the close handlers do
    ''' not hide themselves.
    ''' </summary>
    Private Sub CloseAllPanels()
        fraEmail.Visible = False
        fraPhone.Visible = False
        fraCalendar.Visible = False
        fraMagazine.Visible = False
        fraNews.Visible = False
        fraDates.Visible = False
        fraPhilosophy.Visible = False
        fraNewsDisplay.Visible = False
    End Sub

    Private Sub InitializeTeamArrays()
        ' ReDim without Preserve replaces the array, so indices 0 to 7 all start again at their
        ' default values.
        ReDim dcq(7)
    End Sub

    Private Sub ResetEmailArrays()
        ' Both trade arrays are recreated with indices 0 to 5, and every earlier entry is dropped.
        ReDim iYouTrade(5)
        ReDim iWeTrade(5)
    End Sub

#End Region

#Region "Event Handlers"

    ''' <summary>
    ''' The three close handlers run the same steps: beep, hide the panels, refresh email through
    ''' CheckEmail, then clear the focused panel name.
    ''' </summary>
    Private Sub butCloseMag_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butCloseMag.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        CloseAllPanels()
        CheckEmail()
        CD0A1 = ""
        Me.fraEmail.Visible = False
        Me.fraPhone.Visible = False
        Me.fraCalendar.Visible = False
        Me.fraMagazine.Visible = False
        Me.fraNews.Visible = False
        Me.fraDates.Visible = False

    End Sub

    ''' <summary>
    ''' It has no Handles clause, so it runs only for events it is added to with AddHandler. The
    ''' sender's Name is read late-bound.
    ''' </summary>
    Private Sub Guide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim ctr As Int16
        Dim panel As Int16

        For ctr = 1 To 5 'HARDCODE

            ' The loop does not stop early, so if two images share a name the higher slot wins. If
            ' no name matches, panel stays 0 and no guide opens.
            If imgMag(ctr).Name = sender.name Then panel = ctr

        Next

        If panel = 1 Then

            frmRookieGuide.Visible = False
            frmRookieGuide.ShowGuide()

        ElseIf panel = 2 Then

            frmFantasyGuide.Visible = False
            frmFantasyGuide.ShowGuide()

        ElseIf panel = 3 Then

            frmSeasonPreview.Visible = False
            frmSeasonPreview.ShowGuide()

        ElseIf panel = 4 Then

            frmMetrics.Visible = False
            frmMetrics.ShowGuide()

        ElseIf panel = 5 Then

            frmEuroGuide.Visible = False
            frmEuroGuide.ShowGuide()

        End If

    End Sub

    Private Sub butCloseCalendar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butCloseCalendar.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        CloseAllPanels()
        CheckEmail()
        CD0A1 = ""
        Me.fraEmail.Visible = False
        Me.fraPhone.Visible = False
        Me.fraCalendar.Visible = False
        Me.fraMagazine.Visible = False
        Me.fraNews.Visible = False
        Me.fraDates.Visible = False

    End Sub

    ''' <summary>
    ''' It has no Handles clause, so it runs only if it is added to an event with AddHandler.
    ''' </summary>
    Private Sub butCloseHeadline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        CloseAllPanels()
        CheckEmail()
        CD0A1 = ""
        Me.fraEmail.Visible = False
        Me.fraPhone.Visible = False
        Me.fraCalendar.Visible = False
        Me.fraMagazine.Visible = False
        Me.fraNews.Visible = False
        Me.fraDates.Visible = False

    End Sub

    ''' <summary>
    ''' WinPct is held in thousandths, so 625 shows as ".625". Salary and cap figures use "0,000",
    ''' which pads to four digits, so 500 shows as "0,500".
    ''' </summary>
    Public Sub FillForm()
        Dim B1175 As Int16

        'reset all arrays etc
        InitializeTeamArrays()
        ResetEmailArrays()

        'populate team data
        B1175 = NonPlayerList(UserLoaded).TeamID

        ' A TeamID of 0 or below means no team is loaded and takes the clearing branch.
        If B1175 > 0 Then

            'background banner
            If fileExists(League.GetBannerPath & TeamList(NonPlayerList(UserLoaded).TeamID).GetBannerPath) = True Then
                ' The path joins the league banner folder with the team's relative banner path. If
                ' that file is missing, the default banner in the application folder is used.
                Me.BackgroundImage = Image.FromFile(League.GetBannerPath & TeamList(NonPlayerList(UserLoaded).TeamID).GetBannerPath)
            Else
                Me.BackgroundImage = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/banners/default.jpg")
            End If

            'logo
            If fileExists(League.GetLogoPath & TeamList(B1175).GetLogoPath) = True Then
                imgLogo.Image = Image.FromFile(League.GetLogoPath & TeamList(B1175).GetLogoPath)
            Else
                ' With no logo file the logo is left empty rather than given a default.
                imgLogo.Image = Nothing
            End If

            'team name
            labTeamName.Text = TeamList(B1175).GetCityName & " " & TeamList(B1175).GetTeamName

            'won-loss
            labRecord.Text = TeamList(B1175).Wins & "-" & TeamList(B1175).Losses

            'win pct
            labWinPct.Text = Format(TeamList(B1175).WinPct / 1000, ".000")

            'Home Record
            labHomeRecord.Text = TeamList(B1175).HomeWins & " - " & TeamList(B1175).HomeLosses

            'Away Record
            labAwayRecord.Text = TeamList(B1175).AwayWins & " - " & TeamList(B1175).AwayLosses

            'PSG
            labTeamSalary.Text = Format(TeamList(B1175).TeamSalary, "0,000")

            'cap status
            If B1175 <= League.NumTeams Then

                ' A difference of exactly zero counts as over the cap and is shown in red.
                If League.SalaryCap - (TeamList(B1175).TeamSalary) > 0 Then
                    labCapStatus.ForeColor = Color.White
                Else
                    labCapStatus.ForeColor = Color.Red
                End If

                ' For example, a cap of 60,000,000 and a salary of 62,500,000 give a red
                ' "-2,500,000".
                labCapStatus.Text = Format(League.SalaryCap - (TeamList(B1175).TeamSalary), "0,000")

            ElseIf B1175 <= 48 Then 'HARDCODE

                ' Teams numbered above NumTeams up to 48 have no cap figure.
                labCapStatus.ForeColor = Color.White
                labCapStatus.Text = "n/a"

            Else

                ' Teams numbered above 48 compare their cash with their salary instead of the
                ' league cap.
                If (TeamList(B1175).Cash - TeamList(B1175).TeamSalary) > 0 Then
                    labCapStatus.ForeColor = Color.White
                Else
                    labCapStatus.ForeColor = Color.Red
                End If

                labCapStatus.Text = Format(TeamList(B1175).Cash - (TeamList(B1175).TeamSalary), "0,000")

            End If

            ' Stats are loaded only when a team exists; the other branch blanks the same stat
            ' labels by hand.
            LoadTeamStats()

        Else

            ' Disposing the small logo before removing it releases the image and the file that
            ' Image.FromFile holds open.
            If frmTopBar.imgSmallLogo.Image IsNot Nothing Then frmTopBar.imgSmallLogo.Image.Dispose()
            frmTopBar.imgSmallLogo.Image = Nothing
            Me.BackgroundImage = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/banners/default.jpg")
            imgLogo.Image = Nothing
            labTeamName.Text = ""
            labTeamName.Text = ""
            labRecord.Text = ""
            labWinPct.Text = ""
            labHomeRecord.Text = ""
            labAwayRecord.Text = ""
            labTeamSalary.Text = ""
            labCapStatus.Text = ""
            labPowerRank.Text = ""

            labTeamPPGLeader.Text = ""
            labTeamAPGLeader.Text = ""
            labTeamRPGLeader.Text = ""
            labTeamBPGLeader.Text = ""
            labTeamSPGLeader.Text = ""
            labTeamTOPGLeader.Text = ""

            labTeamPPG.Text = ""
            labTeamAPG.Text = ""
            labTeamRPG.Text = ""
            labTeamBPG.Text = ""
            labTeamSPG.Text = ""
            labTeamTOPG.Text = ""

            labOppPPG.Text = ""
            labOppAPG.Text = ""
            labOppRPG.Text = ""
            labOppBPG.Text = ""
            labOppSPG.Text = ""
            labOppTOPG.Text = ""

        End If

        ' Runs for both branches, so the next game panel is refreshed even with no team loaded.
        LoadNextGame()

    End Sub

#End Region

End Class
