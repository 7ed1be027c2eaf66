' Shows the half-time or end-of-game statistics screen inside the background MDI form, with panels
' for team stats, player stats and the best player of the half or game. DisplayHalf or DisplayEnd
' picks which background images are loaded and which buttons appear. The Load handler stacks all
' four panels at one spot, and each tab button shows one panel and hides the rest. Whether
' butReturn is visible also tells butExit that the game is only at half time. Every background
' swap goes through SetBackground, which disposes the image it replaces.
Imports TORMETIX.modGameSetup, TORMETIX.modFunctions, TORMETIX.modAudio
Imports System.Math, System.Drawing.Drawing2D, System.Drawing.Imaging, System.Drawing, System.IO, System.Threading
Imports System.Media, System.Runtime.InteropServices

Public Class frmPostGame

    'PUBLIC
    '======
    Public Sub DisplayHalf()
        ' The form is hidden while its backgrounds are replaced, and nothing here shows it again,
        ' so the caller has to.
        Me.Visible = False
        SetBackground(Me, "/graphics/resource/halftime.res") 'Read In Background

        SetBackground(fraTeamStats, "/graphics/resource/halftimeteamstats.res")
        SetBackground(fraPlayerStats, "/graphics/resource/halftimeplayerstats.res")
        SetBackground(fraPOTH, "/graphics/resource/halftimeplayers.res")

        ' These five visibility settings are the exact opposite of those in DisplayEnd, so the
        ' last Display call decides which mode is active.
        fraSide.Visible = False
        butReturn.Visible = True
        butExit.Visible = False
        butPOTH.Visible = True
        butPOTG.Visible = False
    End Sub

    Public Sub DisplayEnd()
        Me.Visible = False
        SetBackground(Me, "/graphics/resource/postgame.res") 'Read In Background

        SetBackground(fraTeamStats, "/graphics/resource/postgameteamstats.res")
        SetBackground(fraPlayerStats, "/graphics/resource/postgameplayerstats.res")
        SetBackground(fraPOTG, "/graphics/resource/playerofgame.res")

        fraSide.Visible = True
        butReturn.Visible = False
        butExit.Visible = True
        butPOTH.Visible = False
        butPOTG.Visible = True
    End Sub

    '   EVENTS
    Private Sub frmPostGame_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'MDI:FORMS
        Me.MdiParent = frmBackground

        ' All four stat panels share this origin and overlap, so only the one left visible by the
        ' tab buttons can be seen.
        fraTeamStats.Left = 1
        fraTeamStats.Top = 75

        fraPlayerStats.Left = 1
        fraPlayerStats.Top = 75

        fraPOTG.Left = 1
        fraPOTG.Top = 75

        fraPOTH.Left = 1
        fraPOTH.Top = 75

        fraSide.Left = 625
        fraSide.Top = 253

        Me.Left = 3
        Me.Top = 133
    End Sub

    Private Sub butExit_Click(ByVal e As Object, ByVal i As EventArgs) Handles butExit.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        ' Return is visible only after DisplayHalf, so this branch handles leaving in the middle
        ' of a game and shows a prompt before KillGame runs.
        If butReturn.Visible = True Then
            b_MessageChoice = False
            MsgBox("ATTENTION : Are you sure you want to abort this game?", MsgBoxStyle.YesNo)
            frmGameScreen.KillGame()
        Else
            frmGameScreen.KillGame()
        End If
    End Sub
    Private Sub butReturn_Click(ByVal e As Object, ByVal i As EventArgs) Handles butReturn.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        Me.Close()
    End Sub
    Private Sub butScore_Click(ByVal e As Object, ByVal i As EventArgs) Handles butScore.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        ' Hiding every panel leaves only the form's own background showing.
        fraTeamStats.Visible = False
        fraPlayerStats.Visible = False
        fraPOTH.Visible = False
        fraPOTG.Visible = False
    End Sub
    Private Sub butTEAMSTATS_Click(ByVal e As Object, ByVal i As EventArgs) Handles butTeamStats.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        fraTeamStats.Visible = True
        fraPlayerStats.Visible = False
        fraPOTH.Visible = False
        fraPOTG.Visible = False
    End Sub
    Private Sub butPLAYERSTATS_Click(ByVal e As Object, ByVal i As EventArgs) Handles butPlayerStats.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        fraTeamStats.Visible = False
        fraPlayerStats.Visible = True
        fraPOTH.Visible = False
        fraPOTG.Visible = False
    End Sub
    Private Sub butPOTH_Click(ByVal e As Object, ByVal i As EventArgs) Handles butPOTH.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        fraTeamStats.Visible = False
        fraPlayerStats.Visible = False
        fraPOTH.Visible = True
        fraPOTG.Visible = False
    End Sub
    Private Sub butPOTG_Click(ByVal e As Object, ByVal i As EventArgs) Handles butPOTG.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        fraTeamStats.Visible = False
        fraPlayerStats.Visible = False
        fraPOTH.Visible = False
        fraPOTG.Visible = True
    End Sub

    Private Sub SetBackground(ByVal c As Control, ByVal file As String)
        ' The old image is disposed only after the new one is assigned. If FromFile throws, for
        ' example on a missing file, the control keeps its current image. The path is joined to
        ' the application folder as is, so it needs its leading slash.
        Dim old As Image = c.BackgroundImage
        c.BackgroundImage = Image.FromFile(My.Application.Info.DirectoryPath + file)
        If old IsNot Nothing Then old.Dispose()
    End Sub

End Class
