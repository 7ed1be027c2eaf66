' Moves the chosen star player into one of ten coach-board slots: 1–5 for the home lineup and 6–10
' for the away lineup. ReplacePlayer first looks for the star in that side's lineup. If the star
' is found, the player in the target slot trades places with it, taking along name, photo, foul
' text and energy bar. The star's fouls, energy and name are then read from that side's grids and
' shown in the target slot. The PlayGame pages are then refreshed, and the defender selections
' saved beforehand are restored.
Partial Public Class frmGameScreen
    Inherits System.Windows.Forms.Form

	'Coach board has 10 positions lined up
	'Star player can be moved to any of these
	Private Structure Star
		Dim PlayerChosen As Short 'position chosen to swap with star.
		Dim PlayerName As String
		''' <summary>
		''' Read from stats grid column 17 and shown as text in labPFs.
		''' </summary>
		Dim Fouls As Short
		''' <summary>
		''' Read from roster grid column 22 and used as the imgEN bar width.
		''' </summary>
		Dim EN As Short
	End Structure
    ''' <summary>
    ''' ChosenStar.PlayerChosen must be set before calling; it is a player number compared against
    ''' lineup entries and against grid column 1.
    ''' </summary>
    Private Sub ReplacePlayer(ByVal Position As Short) 'replaces a player on the coachboard by moving the star into the spot
        ' Indexes 1–5 hold the defender combo selections so they survive the PlayGame refresh;
        ' index 0 is unused.
        Dim strtidxx(5) As Short
        Dim selectedstar As Boolean = False
        Dim oldlocation As Short = 0
        ' Only the lineup on Position's side is searched; if the number appears twice, the last
        ' matching slot wins.
        For x As Short = 1 To 5
            If Position <= 5 Then
                If ChosenStar.PlayerChosen = GetHomeLineup(x) Then selectedstar = True : oldlocation = x
            ElseIf ChosenStar.PlayerChosen = GetAwayLineup(x) Then
                selectedstar = True : oldlocation = x
            End If
        Next
        If selectedstar Then 'if other player is on board
            If Position <= 5 Then 'home lineup
                ' If either label is disabled, nothing changes at all, and the star is not placed
                ' either.
                If labPlayerName(oldlocation).Enabled = False Or labPlayerName(Position).Enabled = False Then 'name on button must be enabled in order to swap players
                    Exit Sub
                Else
                    ' Example: star in home slot 2, target slot 4. Slot 2 takes slot 4's name,
                    ' lineup entry, photo, fouls and bar width.
                    labPlayerName(oldlocation).Text = labPlayerName(Position).Text
                    SetHomeLineup(GetHomeLineup(Position), oldlocation)
                    Dim starimage As Image = imgPlayer(oldlocation).Image
                    imgPlayer(oldlocation).Image = imgPlayer(Position).Image
                    ' The star's old photo is dropped because its slot now shows the displaced
                    ' player's image. If the star is already in the target slot, the image is kept
                    ' here and released further down.
                    If oldlocation <> Position AndAlso starimage IsNot Nothing Then starimage.Dispose()
                    labPFs(oldlocation).Text = labPFs(Position).Text
                    imgEN(oldlocation).Width = imgEN(Position).Width
                End If
            Else 'away lineup
                ' Away controls sit 5 above lineup indexes, so away slot 3 is control 8.
                If labPlayerName(oldlocation + 5).Enabled = False Or labPlayerName(Position).Enabled = False Then Exit Sub
                labPlayerName(oldlocation + 5).Text = labPlayerName(Position).Text
                SetAwayLineup(GetAwayLineup(Position - 5), oldlocation)
                Dim starimage As Image = imgPlayer(oldlocation + 5).Image
                imgPlayer(oldlocation + 5).Image = imgPlayer(Position).Image
                If oldlocation + 5 <> Position AndAlso starimage IsNot Nothing Then starimage.Dispose()
                labPFs(oldlocation + 5).Text = labPFs(Position).Text
                imgEN(oldlocation + 5).Width = imgEN(Position).Width
            End If
        End If
        If Position <= 5 Then
            ' Away targets are converted from control index 6–10 back to lineup index 1–5.
            SetHomeLineup(ChosenStar.PlayerChosen, Position)
        Else
            SetAwayLineup(ChosenStar.PlayerChosen, Position - 5)
        End If
        'replaces first player with star
        If Position <= 5 Then
            For x As Short = 0 To HomeStatsGrid.RowCount - 1
                If ChosenStar.PlayerChosen = HomeStatsGrid.Item(1, x).Value Then 'player number
                    ChosenStar.Fouls = HomeStatsGrid.Item(17, x).Value
                    ' Setting the counter to the last index ends the loop after the first match.
                    ' If no row matches, Fouls keeps whatever value an earlier call left.
                    x = HomeStatsGrid.RowCount - 1
                End If
            Next

            For x As Short = 0 To HomeRosterGrid.RowCount - 1
                If ChosenStar.PlayerChosen = HomeRosterGrid.Item(1, x).Value Then
                    ChosenStar.EN = HomeRosterGrid.Item(22, x).Value
                    ChosenStar.PlayerName = HomeRosterGrid.Item(3, x).Value
                    x = HomeRosterGrid.RowCount - 1
                End If
            Next

            ' As on the starting lineups, a missing photo file leaves the picture box empty.
            Dim oldimage As Image = imgPlayer(Position).Image
            ' The photo path is the league photo folder joined with the player's photo file name,
            ' looked up by player number.
            If fileExists(League.GetPhotoPath & PlayerList.Item(CObj(ChosenStar.PlayerChosen)).GetPhoto) Then
                imgPlayer(Position).Image = Image.FromFile(League.GetPhotoPath & PlayerList.Item(CObj(ChosenStar.PlayerChosen)).GetPhoto)
            Else
                imgPlayer(Position).Image = Nothing
            End If
            ' The replaced image is disposed only when it was not handed to the star's old slot.
            ' That is the case when the star came from off the board or was already in this slot.
            If oldimage IsNot Nothing AndAlso (Not selectedstar OrElse oldlocation = Position) Then oldimage.Dispose()
            labPlayerName(Position).Text = ChosenStar.PlayerName
            labPFs(Position).Text = ChosenStar.Fouls
            If ChosenStar.EN > 0 Then
                ' Int(EN / 100 * 100) returns EN truncated, so EN 73 gives a 73-pixel bar.
                imgEN(Position).Width = Int(ChosenStar.EN / 100 * 100)
            Else
                imgEN(Position).Width = 0
            End If
            ' Selections are captured before the refresh below, which can change them.
            For x As Short = 1 To 5
                strtidxx(x) = cmbHomeDefender(x).SelectedIndex
            Next x

        Else
            For x As Short = 0 To VisitorStatsGrid.RowCount - 1
                If ChosenStar.PlayerChosen = VisitorStatsGrid.Item(1, x).Value Then
                    ChosenStar.Fouls = VisitorStatsGrid.Item(17, x).Value
                    x = VisitorStatsGrid.RowCount - 1
                End If
            Next
            For x As Short = 0 To VisitorRosterGrid.RowCount - 1
                If ChosenStar.PlayerChosen = VisitorRosterGrid.Item(1, x).Value Then
                    ChosenStar.EN = VisitorRosterGrid.Item(22, x).Value
                    ChosenStar.PlayerName = VisitorRosterGrid.Item(3, x).Value
                    x = VisitorRosterGrid.RowCount - 1
                End If
            Next
            Dim oldimage As Image = imgPlayer(Position).Image
            If fileExists(League.GetPhotoPath & PlayerList.Item(CObj(ChosenStar.PlayerChosen)).GetPhoto) Then
                imgPlayer(Position).Image = Image.FromFile(League.GetPhotoPath & PlayerList.Item(CObj(ChosenStar.PlayerChosen)).GetPhoto)
            Else
                imgPlayer(Position).Image = Nothing
            End If
            If oldimage IsNot Nothing AndAlso (Not selectedstar OrElse oldlocation + 5 = Position) Then oldimage.Dispose()
            labPlayerName(Position).Text = ChosenStar.PlayerName
            labPFs(Position).Text = ChosenStar.Fouls
            If ChosenStar.EN > 0 Then
                imgEN(Position).Width = Int(ChosenStar.EN / 100 * 100)
            Else
                imgEN(Position).Width = 0
            End If
            For x As Short = 1 To 5
                strtidxx(x) = cmbAwayDefender(x).SelectedIndex
            Next x

        End If
        ''reset coachboard lineup to match actual lineup
        PlayGame.UpdateFromSubPage()
        ' Order matters: data is pulled from the sub page, then from the strategy page, and is
        ' then pushed back to the strategy page.
        PlayGame.UpdateFromStrategyPage()
        PlayGame.UpdateToStrategyPage()

        'Lightning changes the SUB BOARD training screen values automatically
        'to reflect the position change. Only update the sub screen current training values,
        'never the board position values
        If Position <= 5 Then
            ' Restoring the saved indexes undoes any change the refresh made to the defender
            ' choices.
            For x As Short = 1 To 5
                cmbHomeDefender(x).SelectedIndex = strtidxx(x)
            Next x
        Else
            For x As Short = 1 To 5
                cmbAwayDefender(x).SelectedIndex = strtidxx(x)
            Next x
        End If

    End Sub
End Class
