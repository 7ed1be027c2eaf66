''' <summary>
''' Shows a feedback message for one player inside the frmBackground MDI window. ShowFeedback sets
''' the message and the player's name, then fills three picture boxes: a team or league logo, the
''' player's photo and a country flag. Each image is loaded from disk only if its file exists, and
''' the box is left empty otherwise. It then makes the form visible. The close button plays an
''' interface beep and closes the form.
''' </summary>
Public Class frmFeedback

    Private Sub frmFeedback_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        'form load stuff 
        Me.MdiParent = frmBackground
        Me.Visible = False
        Me.Visible = True

    End Sub
    Public Sub ShowFeedback(ByVal iPlayer As Short, ByVal sFeedback As String)

        '- displays feedback info


        Me.labFeedback.Text = sFeedback

        ' Images from the previous call are disposed first, because Image.FromFile keeps its file
        ' locked and holds resources until the image is disposed.
        If Me.imgLogo0.Image IsNot Nothing Then Me.imgLogo0.Image.Dispose() : Me.imgLogo0.Image = Nothing
        If Me.imgPlayer.Image IsNot Nothing Then Me.imgPlayer.Image.Dispose() : Me.imgPlayer.Image = Nothing
        If Me.imgFlag.Image IsNot Nothing Then Me.imgFlag.Image.Dispose() : Me.imgFlag.Image = Nothing

        With PlayerList.Item(iPlayer)

            Me.labPlayerName.Text = .GetFirstName & " " & .GetLastName


            ' A TeamID of zero or less means the player has no team, so the league's first logo is
            ' shown instead.
            If .TeamID > 0 Then
                '3 - team photo
                If fileExists(League.GetLogoPath & TeamList.Item(.TeamID).GetLogoPath) Then
                    Me.imgLogo0.Image = System.Drawing.Image.FromFile(League.GetLogoPath & TeamList.Item(.TeamID).GetLogoPath)
                Else
                    Me.imgLogo0.Image = Nothing
                End If
            Else
                '0 - league photo
                If fileExists(League.GetLogoPath & League.GetLeagueLogoPath(1)) Then
                    Me.imgLogo0.Image = System.Drawing.Image.FromFile(League.GetLogoPath & League.GetLeagueLogoPath(1))
                Else
                    Me.imgLogo0.Image = Nothing
                End If
            End If

            '- show photo
            If fileExists(League.GetPhotoPath & .GetPhoto) Then
                Me.imgPlayer.Image = System.Drawing.Image.FromFile(League.GetPhotoPath & .GetPhoto)
            Else
                Me.imgPlayer.Image = Nothing
            End If


            '- flag
            If fileExists(My.Application.Info.DirectoryPath & "/graphics/flags/small/" & CountryList.Item(.Country).GetCollegeLogo) Then
                Me.imgFlag.Image = System.Drawing.Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/flags/small/" & CountryList.Item(.Country).GetCollegeLogo)
            Else
                Me.imgFlag.Image = Nothing
            End If

        End With

        Me.Visible = True

    End Sub
    
    Private Sub butClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butClose.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        Me.Close()


    End Sub
End Class
