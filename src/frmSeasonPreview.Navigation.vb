' Builds a season-preview screen from a saved league database: two rows of team logo images, one
' per conference, and a team profile panel. ShowGuide must run first, because it gathers the
' numbered controls into arrays, counts teams per conference, sets the starting conference and
' team, calls showConference and then shows the form. showConference reads the SeasonPrev table
' from the saves folder for each conference and places the logos in rank order. The button
' handlers share currConf and currTeam, changing them and then calling ShowTeamDetails. butMain
' only hides the profile panel, and butClose closes the form.
Partial Public Class frmSeasonPreview
    Inherits System.Windows.Forms.Form

    Friend WithEvents labPPG3 As System.Windows.Forms.Label
    Friend WithEvents labPos3 As System.Windows.Forms.Label
    Friend WithEvents labFT2 As System.Windows.Forms.Label
    Friend WithEvents labFG2 As System.Windows.Forms.Label
    Friend WithEvents labSPG2 As System.Windows.Forms.Label
    Friend WithEvents labBPG2 As System.Windows.Forms.Label
    Friend WithEvents labAPG2 As System.Windows.Forms.Label
    Friend WithEvents labRPG2 As System.Windows.Forms.Label
    Friend WithEvents labPPG2 As System.Windows.Forms.Label
    Friend WithEvents labPos2 As System.Windows.Forms.Label
    Friend WithEvents labFT1 As System.Windows.Forms.Label
    Friend WithEvents labFG1 As System.Windows.Forms.Label
    Friend WithEvents labSPG1 As System.Windows.Forms.Label
    Friend WithEvents labBPG1 As System.Windows.Forms.Label
    Friend WithEvents labAPG1 As System.Windows.Forms.Label
    Friend WithEvents labRPG1 As System.Windows.Forms.Label
    Friend WithEvents labPPG1 As System.Windows.Forms.Label
    Friend WithEvents labPos1 As System.Windows.Forms.Label
    Friend WithEvents imgCourt As System.Windows.Forms.PictureBox
    Friend WithEvents labPlayer3 As System.Windows.Forms.Label
    Friend WithEvents labPlayer5 As System.Windows.Forms.Label
    Friend WithEvents labPlayer4 As System.Windows.Forms.Label
    Friend WithEvents labPlayer2 As System.Windows.Forms.Label
    Friend WithEvents labPlayer1 As System.Windows.Forms.Label
    Friend WithEvents butClose As System.Windows.Forms.Button
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox

    Private currConf As Short
    Private currTeam As Short
    Private confTeam(2) As Short
    Private imgConf1Team() As PictureBox
    Private imgConf2Team() As PictureBox
    Private labPlayer() As Label
    Private labPoS() As Label
    Private labPPG() As Label
    Private labRPG() As Label
    Private labAPG() As Label
    Private labBPG() As Label
    Private labSPG() As Label
    Private labFG() As Label
    Private labFT() As Label
    Private labBench() As Label

    Public Sub ShowGuide()

        ' The arrays must be filled before the handler loop and showConference, since both index
        ' into them; labBench comes from the fraTeam panel, while the stat labels come from
        ' picHolder.
        imgConf1Team = ControlArrayUtils.getControlArray(Me, "imgConf1Team", "")
        imgConf2Team = ControlArrayUtils.getControlArray(Me, "imgConf2Team", "")
        labPlayer = ControlArrayUtils.getControlArrayPanel(Me, picHolder, "labPlayer", "")
        labPoS = ControlArrayUtils.getControlArrayPanel(Me, picHolder, "labPos", "")
        labPPG = ControlArrayUtils.getControlArrayPanel(Me, picHolder, "labPPG", "")
        labRPG = ControlArrayUtils.getControlArrayPanel(Me, picHolder, "labRPG", "")
        labAPG = ControlArrayUtils.getControlArrayPanel(Me, picHolder, "labAPG", "")
        labBPG = ControlArrayUtils.getControlArrayPanel(Me, picHolder, "labBPG", "")
        labSPG = ControlArrayUtils.getControlArrayPanel(Me, picHolder, "labSPG", "")
        labFG = ControlArrayUtils.getControlArrayPanel(Me, picHolder, "labFG", "")
        labFT = ControlArrayUtils.getControlArrayPanel(Me, picHolder, "labFT", "")
        labBench = ControlArrayUtils.getControlArrayPanel(Me, fraTeam, "labBench", "")

        ' Each logo array is expected to hold at least 16 images, indexes 0 to 15.
        For i As Short = 0 To 15

            AddHandler imgConf1Team(i).Click, AddressOf imgConf1Team_Click
            AddHandler imgConf2Team(i).Click, AddressOf imgConf2Team_Click

        Next i

        For i As Short = 1 To 2

            ' Only slots 1 and 2 are reset, matching the two conference IDs; slot 0 is left at its
            ' default.
            confTeam(i) = 0

        Next i

        For i As Short = 1 To League.NumTeams

            ' A team's ConferenceID is used directly as the slot, so each slot ends up holding how
            ' many teams belong to that conference.
            confTeam(TeamList.Item(i).ConferenceID) += 1

        Next i

        ' The form always opens on conference 1 with its first team.
        currConf = 1
        currTeam = 1

        showConference()

        ' Making the form visible last means it appears only after the logos are loaded.
        Me.Visible = True

    End Sub

    Private Sub frmSeasonPreview_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' This event will load the image for this form
        Me.BackgroundImage = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/seasonpreview.res")

    End Sub

    Private Sub butClose_Click(sender As Object, e As EventArgs) Handles butClose.Click

        ' This event will close this form
        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        ' Closing ends the whole preview, unlike butMain, which only hides the profile panel.
        Me.Close()

    End Sub

    Private Sub butMain_Click(sender As Object, e As EventArgs) Handles butMain.Click

        ' This event will close the team profile menu
        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        ' Only the team profile panel is hidden; the form and the conference logos stay on screen.
        fraTeam.Visible = False

    End Sub

    Private Sub butSwitch_Click(sender As Object, e As EventArgs) Handles butSwitch.Click

        ' This event will switch conferences
        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        ' Toggles between conference 1 and 2; any other value also falls to 1.
        If currConf = 1 Then

            currConf = 2

        Else

            currConf = 1

        End If


        ' Resetting to the first team stops a position from the old conference carrying over to
        ' the new one.
        currTeam = 1

        ShowTeamDetails()

    End Sub

    Private Sub butNextTeam_Click(sender As Object, e As EventArgs) Handles butNextTeam.Click

        ' This event will cycle through the team profiles
        PlayNonLoopSound(True, "\audio\interface\beep.wav")


        ' No range check is made here before ShowTeamDetails runs.
        Me.currTeam = Me.currTeam + 1

        ShowTeamDetails()

    End Sub

    Private Sub butPrevTeam_Click(sender As Object, e As EventArgs) Handles butPrevTeam.Click


        ' This event will cycle through the team profiles
        PlayNonLoopSound(True, "\audio\interface\beep.wav")


        ' No range check is made here before ShowTeamDetails runs.
        Me.currTeam = Me.currTeam - 1

        ShowTeamDetails()

    End Sub

    Private Sub showConference()

        Dim rsPreview As DAO.Recordset
        Dim dbPreview As DAO.Database
        Dim counter As Short = 0

        ' Load team images

        If fileExists(My.Application.Info.DirectoryPath & "/graphics/logos/conf1logo.gif") Then imgConf1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/logos/conf1logo.gif")
        If fileExists(My.Application.Info.DirectoryPath & "/graphics/logos/conf2logo.gif") Then imgConf2.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/logos/conf2logo.gif")

        ' In DAO's OpenDatabase the two True arguments open the file exclusively and read-only.
        dbPreview = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\commish.coa", True, True, ";pwd=YOUR_DB_PASSWORD")

        Try

        ' ORDER BY ConfRank sets the slot order, so the best-ranked team lands in image 0.
        rsPreview = dbPreview.OpenRecordset("SELECT * FROM SeasonPrev WHERE ConfID = 1 ORDER BY ConfRank")

        Do While rsPreview.EOF = False

            ' counter is raised before use, so counter - 1 is a zero-based slot: the third row
            ' gives counter 3 and slot 2.
            counter += 1
            ' The full logo path is the league logo folder followed by the team's own logo path,
            ' with the team looked up by the row's TeamID.
            imgConf1Team(counter - 1).Image = Image.FromFile(League.GetLogoPath & TeamList.Item(rsPreview.Fields("TeamID").Value).GetLogoPath)
            rsPreview.MoveNext()

        Loop

        rsPreview.Close()
        ' Releasing the COM wrapper frees the DAO object right away instead of waiting for garbage
        ' collection.
        System.Runtime.InteropServices.Marshal.ReleaseComObject(rsPreview)
        ' Setting this to Nothing keeps the Finally block from closing the first recordset a
        ' second time.
        rsPreview = Nothing

        counter = 0

        rsPreview = dbPreview.OpenRecordset("SELECT * FROM SeasonPrev WHERE ConfID = 2 ORDER BY ConfRank")

        Do While rsPreview.EOF = False

            counter += 1
            imgConf2Team(counter - 1).Image = Image.FromFile(League.GetLogoPath & TeamList.Item(rsPreview.Fields("TeamID").Value).GetLogoPath)
            rsPreview.MoveNext()

        Loop

        Finally
            ' The Finally block closes whichever recordset is still open, normally the conference
            ' 2 one, even if a logo load throws.
            If rsPreview IsNot Nothing Then
                rsPreview.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(rsPreview)
            End If
            ' Closing and releasing the database here frees the save file on both normal and error
            ' exits.
            dbPreview.Close()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(dbPreview)
        End Try

    End Sub

End Class
