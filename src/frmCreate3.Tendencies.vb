' Keeps the form's tendency text boxes within fixed ranges and shows each value as the width of a
' paired image, 75 pixels at the maximum. Each TextChanged handler parses the text with Val,
' replaces out-of-range input with the nearest bound, then scales the image width by value over
' maximum and truncates it with Int. The two potential fields accept 0 to 100. The rest accept 1
' to 10 and also replace blank text with 1. Writing Text inside a handler raises TextChanged
' again, so each clamp is followed by a second, in-range pass that sets the width.
Partial Public Class frmCreate3
    Inherits System.Windows.Forms.Form

    Private Sub txtEvalPot_POT_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtEvalPot_POT.TextChanged
        ' Val reads only the leading number, so "150x" counts as 150 and is replaced by 100. Text
        ' with no leading digits reads as 0 and stays as typed, which leaves the bar at zero
        ' width.
        If Val(txtEvalPot_POT.Text) > 100 Then
            txtEvalPot_POT.Text = 100
        ElseIf Val(txtEvalPot_POT.Text) < 0 Then
            txtEvalPot_POT.Text = 0
        End If

        ' Example: 63 gives 75 * 0.63 = 47.25, which Int truncates to 47 pixels; 100 fills the
        ' full 75.
        imgEvalPot_POT.Width = Int(75 * (Val(txtEvalPot_POT.Text) / 100))

    End Sub

    Private Sub txtDevPlayers_POT_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDevPlayers_POT.TextChanged
        If Val(txtDevPlayers_POT.Text) > 100 Then
            txtDevPlayers_POT.Text = 100
        ElseIf Val(txtDevPlayers_POT.Text) < 0 Then
            txtDevPlayers_POT.Text = 0
        End If

        imgDevPlayers_POT.Width = Int(75 * (Val(txtDevPlayers_POT.Text) / 100))

    End Sub
    Private Sub txtRotation_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRotation.TextChanged
        ' A blank or single-space box is reset to 1 at once, so the field is never left empty;
        ' that assignment re-enters this handler with "1".
        If txtRotation.Text = " " Or txtRotation.Text = "" Then txtRotation.Text = 1

        ' Unlike the 0 to 100 fields, non-numeric text reads as 0 here, falls below 1 and is
        ' replaced with 1.
        If Val(txtRotation.Text) > 10 Then
            txtRotation.Text = 10
        ElseIf Val(txtRotation.Text) < 1 Then
            txtRotation.Text = 1
        End If

        ' Dividing by 10 maps 1 to 10 onto 7 to 75 pixels: 7 gives 52.5, truncated to 52, and the
        ' minimum of 1 gives 7.
        imgRotation.Width = Int(75 * (Val(txtRotation.Text) / 10))

    End Sub

    Private Sub txtPlayerPref_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPlayerPref.TextChanged
        If txtPlayerPref.Text = " " Or txtPlayerPref.Text = "" Then txtPlayerPref.Text = 1

        ' Decimals pass the clamp unchanged, so 5.5 stays as typed and yields Int(41.25) = 41
        ' pixels.
        If Val(txtPlayerPref.Text) > 10 Then
            txtPlayerPref.Text = 10
        ElseIf Val(txtPlayerPref.Text) < 1 Then
            txtPlayerPref.Text = 1
        End If

        imgPlayerPref.Width = Int(75 * (Val(txtPlayerPref.Text) / 10))

    End Sub
    Private Sub txtOffCrash_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOffCrash.TextChanged
        If txtOffCrash.Text = " " Or txtOffCrash.Text = "" Then txtOffCrash.Text = 1

        If Val(txtOffCrash.Text) > 10 Then
            txtOffCrash.Text = 10
        ElseIf Val(txtOffCrash.Text) < 1 Then
            txtOffCrash.Text = 1
        End If

        imgDefIntensity.Width = Int(75 * (Val(txtOffCrash.Text) / 10))

    End Sub
    Private Sub txtOffPace_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOffPace.TextChanged
        If txtOffPace.Text = " " Or txtOffPace.Text = "" Then txtOffPace.Text = 1

        If Val(txtOffPace.Text) > 10 Then
            txtOffPace.Text = 10
        ElseIf Val(txtOffPace.Text) < 1 Then
            txtOffPace.Text = 1
        End If

        imgOffPace.Width = Int(75 * (Val(txtOffPace.Text) / 10))

    End Sub
    Private Sub txtDefIntensity_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDefIntensity.TextChanged
        If txtDefIntensity.Text = " " Or txtDefIntensity.Text = "" Then txtDefIntensity.Text = 1

        If Val(txtDefIntensity.Text) > 10 Then
            txtDefIntensity.Text = 10
        ElseIf Val(txtDefIntensity.Text) < 1 Then
            txtDefIntensity.Text = 1
        End If

        imgOffCrash.Width = Int(75 * (Val(txtDefIntensity.Text) / 10))

    End Sub
    Private Sub txtDefCrash_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDefCrash.TextChanged
        If txtDefCrash.Text = " " Or txtDefCrash.Text = "" Then txtDefCrash.Text = 1

        If Val(txtDefCrash.Text) > 10 Then
            txtDefCrash.Text = 10
        ElseIf Val(txtDefCrash.Text) < 1 Then
            txtDefCrash.Text = 1
        End If

        imgDefCrash.Width = Int(75 * (Val(txtDefCrash.Text) / 10))

    End Sub

    Private Sub txtFullCtD_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFullCtD.TextChanged
        If txtFullCtD.Text = " " Or txtFullCtD.Text = "" Then txtFullCtD.Text = 1

        If Val(txtFullCtD.Text) > 10 Then
            txtFullCtD.Text = 10
        ElseIf Val(txtFullCtD.Text) < 1 Then
            txtFullCtD.Text = 1
        End If

        imgZoneD.Width = Int(75 * (Val(txtFullCtD.Text) / 10))

    End Sub
    Private Sub txtZoneD_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtZoneD.TextChanged
        ' Assigning the Integer 1 to Text relies on Visual Basic converting it implicitly to the
        ' string "1".
        If txtZoneD.Text = " " Or txtZoneD.Text = "" Then txtZoneD.Text = 1

        If Val(txtZoneD.Text) > 10 Then
            txtZoneD.Text = 10
        ElseIf Val(txtZoneD.Text) < 1 Then
            txtZoneD.Text = 1
        End If

        imgFullCtD.Width = Int(75 * (Val(txtZoneD.Text) / 10))

    End Sub


End Class
