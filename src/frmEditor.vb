''' <summary>
''' Edits one player's first and last name, college, position and jersey number. SetupPage must run
''' first: it stores the player's index, fills the position list and the fields from PlayerList, and
''' shows the photo if its file exists. OK writes the fields back to that same player, has frmRoster
''' refresh through ShowRosterOption, then closes; Close drops any edits.
''' </summary>
Public Class frmEditor

    ''' <summary>
    ''' Index into PlayerList, set by SetupPage and read by butOK_Click.
    ''' </summary>
    Dim player As Short

    Private Sub butClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butClose.Click
        'Plays error sound effect
        Call modAudio.PlayNonLoopSound(True, "\audio\interface\beep.wav")

        'Closes the window
        Me.Close()
    End Sub

    Private Sub butOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butOK.Click

        'Plays error sound effect
        Call modAudio.PlayNonLoopSound(True, "\audio\interface\beep.wav")

        Dim pList As clsPlayer = PlayerList.Item(player)

        pList.SetFirstName(txtFirstName.Text)
        pList.SetLastName(txtLastName.Text)
        pList.SetCollege(txtFrom.Text)
        ' Combo index 0 to 4 maps back to positions 1 to 5, so PG is 1 and C is 5.
        pList.Position = cmbPosition.SelectedIndex + 1
        ' Val reads the leading number of the text, so "23a" gives 23.
        pList.JerseyNum = Val(txtJerseyNum.Text)

        'Release object
        pList = Nothing

        frmRoster.ShowRosterOption()

        'Exits the window
        Me.Close()
    End Sub

    Private Sub txtFirstName_GotFocus() Handles txtFirstName.GotFocus
        'Selects the text in the editbox
        With txtFirstName
            .SelectAll()
        End With
    End Sub

    Private Sub txtFrom_GotFocus() Handles txtFrom.GotFocus
        'Selects the text in the editbox
        With txtFrom
            .SelectAll()
        End With
    End Sub

    Private Sub txtLastName_GotFocus() Handles txtLastName.GotFocus
        'Selects the text in the editbox
        With txtLastName
            .SelectAll()
        End With
    End Sub

    Private Sub txtJerseyNum_LostFocus() Handles txtJerseyNum.LostFocus
        ' Clamps the jersey number to 1 through 99 on leaving the box, so 0 becomes 1 and 150
        ' becomes 99.
        If (txtJerseyNum.Text < 1) Then
            txtJerseyNum.Text = 1
        ElseIf (txtJerseyNum.Text > 99) Then
            txtJerseyNum.Text = 99
        End If
    End Sub

    Private Sub txtJerseyNum_GotFocus() Handles txtJerseyNum.GotFocus
        With txtJerseyNum
            .SelectAll()
        End With
    End Sub

    Public Sub SetupPage(ByVal iPlayer As Short)

        player = iPlayer

        cmbPosition.Items.Clear()
        cmbPosition.Items.Add("PG")
        cmbPosition.Items.Add("SG")
        cmbPosition.Items.Add("SF")
        cmbPosition.Items.Add("PF")
        cmbPosition.Items.Add("C")

        With PlayerList.Item(player)

            txtFirstName.Text = .GetFirstName
            txtLastName.Text = .GetLastName
            txtJerseyNum.Text = .JerseyNum
            txtFrom.Text = .GetCollege
            ' Position 1 to 5 becomes index 0 to 4, which relies on the order of the Items.Add
            ' calls above.
            cmbPosition.SelectedIndex = .Position - 1
            'If they have a photo - show it
            If fileExists(League.GetPhotoPath & .GetPhoto) = True Then
                imgPhoto.Image = Image.FromFile(League.GetPhotoPath & .GetPhoto)
            Else
                imgPhoto.Image = Nothing
            End If

        End With
        Me.Visible = True

    End Sub
End Class
