' Handles the office screen's button clicks and hover effects. The opponent button points
' League.TeamLoaded at the next opponent and opens the roster form. The news button calls
' ShowNews, and the close button hides the dates frame; every click beeps first. Nine buttons
' share one hover scheme. On entry a button's picture moves into imgBox and the button goes blank,
' and on leaving the picture is copied back, so imgBox is the single holding slot for whichever
' button is hovered.
Partial Public Class frmOffice
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Groups one injured player's name, injury name, position name and a Short TimeInjured value;
    ''' as a Structure it is copied by value on assignment.
    ''' </summary>
    Private Structure InjuredPlayer
        Public PlayerName As String
        Public TimeInjured As Short
        Public InjuryName As String
        Public PositionName As String
    End Structure

    Private Sub butOpponent_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butOpponent.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        'Load up the opponent's roster
        If iNextOpponent > 0 Then
            ' A value of zero or less means there is no next opponent, so the click then only
            ' beeps. For example, with iNextOpponent = 7, League.TeamLoaded becomes 7 before
            ' frmRoster.Show runs, so the team is already set when the roster form opens.
            League.TeamLoaded = iNextOpponent
            frmRoster.Show()
            ' Called only after the roster form is shown, and given that form's name.
            UnloadActiveForms("frmRoster")
        End If

    End Sub

    Private Sub butNews_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butNews.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        ShowNews()
    End Sub

    Private Sub butCloseDates_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butCloseDates.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        ' Hides the dates frame without clearing anything on it.
        fraDates.Visible = False
    End Sub

    'Button Hovers
    Private Sub butPhone_MouseEnter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butPhone.MouseEnter
        ' imgBox is one slot shared by all nine buttons, so a button's Leave must run before
        ' another button's Enter, or the first picture is overwritten in the slot and cannot be
        ' restored. For example, entering butPhone puts its picture in imgBox and blanks the
        ' button, and leaving copies it back.
        imgBox.Image = butPhone.Image
        butPhone.Image = Nothing
    End Sub
    Private Sub butPhone_MouseLeave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butPhone.MouseLeave
        ' imgBox is not cleared here, so it keeps this picture until another button's Enter
        ' replaces it.
        butPhone.Image = imgBox.Image
    End Sub

    Private Sub butMagazine_MouseEnter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butMagazine.MouseEnter
        imgBox.Image = butMagazine.Image
        butMagazine.Image = Nothing
    End Sub
    Private Sub butMagazine_MouseLeave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butMagazine.MouseLeave
        butMagazine.Image = imgBox.Image
    End Sub

    Private Sub butCalendar_MouseEnter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butCalendar.MouseEnter
        imgBox.Image = butCalendar.Image
        butCalendar.Image = Nothing
    End Sub
    Private Sub butCalendar_MouseLeave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butCalendar.MouseLeave
        butCalendar.Image = imgBox.Image
    End Sub

    Private Sub butEmail_MouseEnter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butEmail.MouseEnter
        imgBox.Image = butEmail.Image
        butEmail.Image = Nothing
    End Sub
    Private Sub butEmail_MouseLeave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butEmail.MouseLeave
        butEmail.Image = imgBox.Image
    End Sub

    Private Sub butFuture_MouseEnter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butFuture.MouseEnter
        imgBox.Image = butFuture.Image
        butFuture.Image = Nothing
    End Sub
    Private Sub butFuture_MouseLeave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butFuture.MouseLeave
        butFuture.Image = imgBox.Image
    End Sub

    Private Sub butEditor_MouseEnter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butEditor.MouseEnter
        imgBox.Image = butEditor.Image
        butEditor.Image = Nothing
    End Sub
    Private Sub butEditor_MouseLeave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butEditor.MouseLeave
        butEditor.Image = imgBox.Image
    End Sub

    Private Sub butReplay_MouseEnter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butReplay.MouseEnter
        imgBox.Image = butReplay.Image
        butReplay.Image = Nothing
    End Sub
    Private Sub butReplay_MouseLeave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butReplay.MouseLeave
        butReplay.Image = imgBox.Image
    End Sub

    Private Sub butUpload_MouseEnter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butUpload.MouseEnter
        imgBox.Image = butUpload.Image
        butUpload.Image = Nothing
    End Sub
    Private Sub butUpload_MouseLeave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butUpload.MouseLeave
        butUpload.Image = imgBox.Image
    End Sub

    Private Sub butDates_MouseEnter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butDates.MouseEnter
        imgBox.Image = butDates.Image
        butDates.Image = Nothing
    End Sub
    Private Sub butDates_MouseLeave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butDates.MouseLeave
        butDates.Image = imgBox.Image
    End Sub

End Class
