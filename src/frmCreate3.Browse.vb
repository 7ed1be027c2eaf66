' Handles the photo-picking step of creating a non-player, and puts the Next button's first image
' back when the mouse is released over it.
Partial Public Class frmCreate3
    Inherits System.Windows.Forms.Form

    Dim NonPlayer As clsNonPlayer

    Private Sub butNext_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles butNext.MouseUp
        butNext.Image = NextImages.Images.Item(0)
    End Sub

    Private Sub butBrowse_Click(ByVal sender As Object, ByVal e As EventArgs) Handles butBrowse.Click
        Dim RetVal As Integer
        Dim CheckForFiles As OpenFileDialog


        CheckForFiles = New OpenFileDialog

        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        With CheckForFiles
            .InitialDirectory = My.Application.Info.DirectoryPath + "\graphics\nonplayers\fac\"
            .Title = "Available Files"
            .Filter = "DDS:PB2 Photo Files|*.jpg;*.gif"
        End With

        RetVal = CheckForFiles.ShowDialog

        ' On Cancel the method returns before touching the non-player, so the current photo and
        ' preview stay as they were.
        If RetVal = DialogResult.Cancel Then
            Exit Sub
        End If

        ' The non-player stores only the file name without its folder, while the preview below
        ' loads from the full chosen path.
        Call oNewNonPlayer.SetNonPlayerPhoto(CheckForFiles.SafeFileName)
        imgUser.Image = Image.FromFile(CheckForFiles.FileName)
    End Sub
End Class
