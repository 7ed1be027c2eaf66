''' <summary>
''' Shows the credits screen inside the background window at a fixed position, opens the publisher's
''' web site when its label is clicked, and releases its background image when the form closes.
''' </summary>
Public Class frmCredits

    Private Sub frmCredits_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        MdiParent = frmBackground
        BackgroundImage = Image.FromFile(My.Application.Info.DirectoryPath + "/graphics/resource/credits.res")

        Top = 133
        Left = 3
    End Sub

    Private Sub frmCredits_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ' Image.FromFile keeps the file locked until the image is disposed, so the image is
        ' detached from the form first and then disposed.
        Dim img As Image = BackgroundImage
        BackgroundImage = Nothing
        If img IsNot Nothing Then img.Dispose()
    End Sub

    Private Sub labWS_Click(ByVal sender As Object, ByVal e As EventArgs) Handles labWS.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        ShellExecute(0, vbNullString, "www.gamepublisher.example", vbNullString, vbNullString, 1)
    End Sub

    Private Sub butClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles butClose.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        Close()
    End Sub
End Class
