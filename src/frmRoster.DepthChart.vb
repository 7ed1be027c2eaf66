Partial Public Class frmRoster
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Puts player iSelectedPID into one of the five substitution slots (1 to 5) of one column of the matrix
	''' for the situation chosen in cmbSituation. If iSelectedPID already sits in another slot of that
	''' column, the player now in the target slot moves to iSelectedPID's old slot. This keeps a player from
	''' appearing twice in a column. Slot n shows its name and jersey in one label pair: 1 labPGNames/labPGNums,
	''' 2 labSGNames/labSGNums, 3 labSFNames/labSFNums, 4 labPFNames/labPFNums, 5 labCNames/labCNums.
	''' </summary>
	Private Sub PlaceInSubMatrix(ByVal slot As Short, ByVal column As Short)
		Dim found As Boolean
        Dim foundSlot As Short
        Dim k As Short

		' Nothing is changed while bCoachRights is False.
		If bCoachRights Then
			found = False
            foundSlot = 0
            ' The loop does not exit early, so if iSelectedPID appeared in more than one slot, the last
            ' match would be used. foundSlot stays 0 when iSelectedPID is not in the column.
            For k = 1 To 5
                If iSelectedPID = iSubMatrixPIDs(k, column) Then
                    found = True
                    foundSlot = k
                End If
            Next k
			If slot = 1 Then
				If found Then
					' This must run before iSubMatrixPIDs(1, column) is overwritten below, because it reads
					' the player being displaced.
					iSubMatrixPIDs(foundSlot, column) = iSubMatrixPIDs(1, column)
					If foundSlot = 1 Then
						labPGNames(column).Text = labPGNames(column).Text
						labPGNums(column).Text = labPGNums(column).Text
					ElseIf foundSlot = 2 Then
						labSGNames(column).Text = labPGNames(column).Text
						labSGNums(column).Text = labPGNums(column).Text
					ElseIf foundSlot = 3 Then
						labSFNames(column).Text = labPGNames(column).Text
						labSFNums(column).Text = labPGNums(column).Text
					ElseIf foundSlot = 4 Then
						labPFNames(column).Text = labPGNames(column).Text
						labPFNums(column).Text = labPGNums(column).Text
					ElseIf foundSlot = 5 Then
						labCNames(column).Text = labPGNames(column).Text
						labCNums(column).Text = labPGNums(column).Text
					End If
					' This condition chooses the roster used throughout this form. TeamList is
					' used when the team index is above 32 or GameDate is outside 14 to 26.
					' SummerTeamList is used for teams 1 to 32 while GameDate is between 14 and
					' 26.
					If League.TeamLoaded > 32 Or (League.GameDate < 14 Or League.GameDate > 26) Then
						' The matrix row is situation * 6 + column. For example, situation 2 and
						' column 3 give row 15.
						TeamList.Item(League.TeamLoaded).SetSubMatrix(iSubMatrixPIDs(1, column), foundSlot, CShort(cmbSituation.SelectedValue * 6 + column))
					Else
						SummerTeamList.Item(League.TeamLoaded).SetSubMatrix(iSubMatrixPIDs(1, column), foundSlot, CShort(cmbSituation.SelectedValue * 6 + column))
					End If
				End If
				' iSelectedPID is stored and shown last, after the displaced player has been moved.
				iSubMatrixPIDs(1, column) = iSelectedPID
				labPGNames(column).Text = PlayerList.Item(iSelectedPID).GetLastName()
				labPGNums(column).Text = CStr(PlayerList.Item(iSelectedPID).JerseyNum)
				If League.TeamLoaded > 32 Or (League.GameDate < 14 Or League.GameDate > 26) Then
					TeamList.Item(League.TeamLoaded).SetSubMatrix(iSelectedPID, 1, CShort(cmbSituation.SelectedValue * 6 + column))
				Else
					SummerTeamList.Item(League.TeamLoaded).SetSubMatrix(iSelectedPID, 1, CShort(cmbSituation.SelectedValue * 6 + column))
				End If
			ElseIf slot = 2 Then
				If found Then
					iSubMatrixPIDs(foundSlot, column) = iSubMatrixPIDs(2, column)
					If foundSlot = 1 Then
						labPGNames(column).Text = labSGNames(column).Text
						labPGNums(column).Text = labSGNums(column).Text
					ElseIf foundSlot = 2 Then
						labSGNames(column).Text = labSGNames(column).Text
						labSGNums(column).Text = labSGNums(column).Text
					ElseIf foundSlot = 3 Then
						labSFNames(column).Text = labSGNames(column).Text
						labSFNums(column).Text = labSGNums(column).Text
					ElseIf foundSlot = 4 Then
						labPFNames(column).Text = labSGNames(column).Text
						labPFNums(column).Text = labSGNums(column).Text
					ElseIf foundSlot = 5 Then
						labCNames(column).Text = labSGNames(column).Text
						labCNums(column).Text = labSGNums(column).Text
					End If
					If League.TeamLoaded > 32 Or (League.GameDate < 14 Or League.GameDate > 26) Then
						TeamList.Item(League.TeamLoaded).SetSubMatrix(iSubMatrixPIDs(2, column), foundSlot, CShort(cmbSituation.SelectedValue * 6 + column))
					Else
						SummerTeamList.Item(League.TeamLoaded).SetSubMatrix(iSubMatrixPIDs(2, column), foundSlot, CShort(cmbSituation.SelectedValue * 6 + column))
					End If
				End If
				iSubMatrixPIDs(2, column) = iSelectedPID
				labSGNames(column).Text = PlayerList.Item(iSelectedPID).GetLastName()
				labSGNums(column).Text = CStr(PlayerList.Item(iSelectedPID).JerseyNum)
				If League.TeamLoaded > 32 Or (League.GameDate < 14 Or League.GameDate > 26) Then
					TeamList.Item(League.TeamLoaded).SetSubMatrix(iSelectedPID, 2, CShort(cmbSituation.SelectedValue * 6 + column))
				Else
					SummerTeamList.Item(League.TeamLoaded).SetSubMatrix(iSelectedPID, 2, CShort(cmbSituation.SelectedValue * 6 + column))
				End If
			ElseIf slot = 3 Then
				If found Then
					iSubMatrixPIDs(foundSlot, column) = iSubMatrixPIDs(3, column)
					If foundSlot = 1 Then
						labPGNames(column).Text = labSFNames(column).Text
						labPGNums(column).Text = labSFNums(column).Text
					ElseIf foundSlot = 2 Then
						labSGNames(column).Text = labSFNames(column).Text
						labSGNums(column).Text = labSFNums(column).Text
					ElseIf foundSlot = 3 Then
						labSFNames(column).Text = labSFNames(column).Text
						labSFNums(column).Text = labSFNums(column).Text
					ElseIf foundSlot = 4 Then
						labPFNames(column).Text = labSFNames(column).Text
						labPFNums(column).Text = labSFNums(column).Text
					ElseIf foundSlot = 5 Then
						labCNames(column).Text = labSFNames(column).Text
						labCNums(column).Text = labSFNums(column).Text
					End If
					If League.TeamLoaded > 32 Or (League.GameDate < 14 Or League.GameDate > 26) Then
						TeamList.Item(League.TeamLoaded).SetSubMatrix(iSubMatrixPIDs(3, column), foundSlot, CShort(cmbSituation.SelectedValue * 6 + column))
					Else
						SummerTeamList.Item(League.TeamLoaded).SetSubMatrix(iSubMatrixPIDs(3, column), foundSlot, CShort(cmbSituation.SelectedValue * 6 + column))
					End If
				End If
				iSubMatrixPIDs(3, column) = iSelectedPID
				labSFNames(column).Text = PlayerList.Item(iSelectedPID).GetLastName()
				labSFNums(column).Text = CStr(PlayerList.Item(iSelectedPID).JerseyNum)
				If League.TeamLoaded > 32 Or (League.GameDate < 14 Or League.GameDate > 26) Then
					TeamList.Item(League.TeamLoaded).SetSubMatrix(iSelectedPID, 3, CShort(cmbSituation.SelectedValue * 6 + column))
				Else
					SummerTeamList.Item(League.TeamLoaded).SetSubMatrix(iSelectedPID, 3, CShort(cmbSituation.SelectedValue * 6 + column))
				End If
			ElseIf slot = 4 Then
				If found Then
					iSubMatrixPIDs(foundSlot, column) = iSubMatrixPIDs(4, column)
					If foundSlot = 1 Then
						labPGNames(column).Text = labPFNames(column).Text
						labPGNums(column).Text = labPFNums(column).Text
					ElseIf foundSlot = 2 Then
						labSGNames(column).Text = labPFNames(column).Text
						labSGNums(column).Text = labPFNums(column).Text
					ElseIf foundSlot = 3 Then
						labSFNames(column).Text = labPFNames(column).Text
						labSFNums(column).Text = labPFNums(column).Text
					ElseIf foundSlot = 4 Then
						labPFNames(column).Text = labPFNames(column).Text
						labPFNums(column).Text = labPFNums(column).Text
					ElseIf foundSlot = 5 Then
						labCNames(column).Text = labPFNames(column).Text
						labCNums(column).Text = labPFNums(column).Text
					End If
					If League.TeamLoaded > 32 Or (League.GameDate < 14 Or League.GameDate > 26) Then
						TeamList.Item(League.TeamLoaded).SetSubMatrix(iSubMatrixPIDs(4, column), foundSlot, CShort(cmbSituation.SelectedValue * 6 + column))
					Else
						SummerTeamList.Item(League.TeamLoaded).SetSubMatrix(iSubMatrixPIDs(4, column), foundSlot, CShort(cmbSituation.SelectedValue * 6 + column))
					End If
				End If
				iSubMatrixPIDs(4, column) = iSelectedPID
				labPFNames(column).Text = PlayerList.Item(iSelectedPID).GetLastName()
				labPFNums(column).Text = CStr(PlayerList.Item(iSelectedPID).JerseyNum)
				If League.TeamLoaded > 32 Or (League.GameDate < 14 Or League.GameDate > 26) Then
					TeamList.Item(League.TeamLoaded).SetSubMatrix(iSelectedPID, 4, CShort(cmbSituation.SelectedValue * 6 + column))
				Else
					SummerTeamList.Item(League.TeamLoaded).SetSubMatrix(iSelectedPID, 4, CShort(cmbSituation.SelectedValue * 6 + column))
				End If
			ElseIf slot = 5 Then
				If found Then
					iSubMatrixPIDs(foundSlot, column) = iSubMatrixPIDs(5, column)
					If foundSlot = 1 Then
						labPGNames(column).Text = labCNames(column).Text
						labPGNums(column).Text = labCNums(column).Text
					ElseIf foundSlot = 2 Then
						labSGNames(column).Text = labCNames(column).Text
						labSGNums(column).Text = labCNums(column).Text
					ElseIf foundSlot = 3 Then
						labSFNames(column).Text = labCNames(column).Text
						labSFNums(column).Text = labCNums(column).Text
					ElseIf foundSlot = 4 Then
						labPFNames(column).Text = labCNames(column).Text
						labPFNums(column).Text = labCNums(column).Text
					ElseIf foundSlot = 5 Then
						labCNames(column).Text = labCNames(column).Text
						labCNums(column).Text = labCNums(column).Text
					End If
					If League.TeamLoaded > 32 Or (League.GameDate < 14 Or League.GameDate > 26) Then
						TeamList.Item(League.TeamLoaded).SetSubMatrix(iSubMatrixPIDs(5, column), foundSlot, CShort(cmbSituation.SelectedValue * 6 + column))
					Else
						SummerTeamList.Item(League.TeamLoaded).SetSubMatrix(iSubMatrixPIDs(5, column), foundSlot, CShort(cmbSituation.SelectedValue * 6 + column))
					End If
				End If
				iSubMatrixPIDs(5, column) = iSelectedPID
				labCNames(column).Text = PlayerList.Item(iSelectedPID).GetLastName()
				labCNums(column).Text = CStr(PlayerList.Item(iSelectedPID).JerseyNum)
				If League.TeamLoaded > 32 Or (League.GameDate < 14 Or League.GameDate > 26) Then
					TeamList.Item(League.TeamLoaded).SetSubMatrix(iSelectedPID, 5, CShort(cmbSituation.SelectedValue * 6 + column))
				Else
					SummerTeamList.Item(League.TeamLoaded).SetSubMatrix(iSelectedPID, 5, CShort(cmbSituation.SelectedValue * 6 + column))
				End If
			End If
		End If
	End Sub

	''' <summary>
	''' Opens the player card for the depth chart label that was clicked. The label is matched by
	''' Name against labDepthPlayers(1 to 15). If nothing matches, index stays 0.
	''' </summary>
	Private Sub labPlayer_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)
		Dim index As Short
		Dim k As Short

		For k = 1 To 15
			If labDepthPlayers(k).Name = sender.Name Then
				index = k
			End If
		Next k

		' PlayerOrder gets the current 20 entries of iRosterPIDs, including 0 padding, before the card
		' opens.
		For k = 1 To 20
			PlayerOrder(k) = iRosterPIDs(k)
		Next k

		' A depth chart entry of 0 is an empty slot, and no card is shown for it.
		' The card follows the roster the labels show (bShowSummer, set by chkSummer).
		Dim cardPlayer As Short
		If Not bShowSummer Then
			cardPlayer = TeamList.Item(League.TeamLoaded).GetDepthChart(index)
		Else
			cardPlayer = SummerTeamList.Item(League.TeamLoaded).GetDepthChart(index)
		End If
		If cardPlayer > 0 Then
			Dim cardIndex As Short = index
			frmPlayerCard.txtPID.Text = CStr(cardPlayer)
			frmPlayerCard.Visible = False
			frmPlayerCard.FormatCard()
            frmPlayerCard.ShowCard(cardIndex, True)
		End If
    End Sub

	''' <summary>
	''' Accepts a drag over a depth chart label as a move. The drop itself is handled in labPlayer_DragDrop.
	''' </summary>
	Private Sub labPlayer_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)
		Dim index As Short
		Dim k As Short

        For k = 1 To 15
            If labDepthPlayers(k).Name = sender.Name Then
                index = k
            End If
        Next k

		e.Effect = System.Windows.Forms.DragDropEffects.Move
    End Sub

    ''' <summary>
    ''' Swaps the dragged player iSelectedPID with whoever holds the depth chart slot of the label dropped
    ''' on. The swap updates both the label texts and the depth chart.
    ''' </summary>
    Private Sub labPlayer_DragDrop(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim allowed As Boolean
        Dim target As Short
        Dim k As Short
        Dim temp As Short
        Dim source As Short

        ' The last label with a matching Name wins. If none matches, target stays 0.
        For k = 1 To 15
            If labDepthPlayers(k).Name = sender.Name Then
                target = k
            End If
        Next k

        ' bShowSummer follows chkSummer, so the source slot is looked up on the roster currently
        ' displayed. source stays 0 if iSelectedPID is not on that chart.
        If Not bShowSummer Then
            For k = 1 To 15
                If TeamList.Item(League.TeamLoaded).GetDepthChart(k) = iSelectedPID Then
                    source = k
                End If
            Next k
        Else
            For k = 1 To 15
                If SummerTeamList.Item(League.TeamLoaded).GetDepthChart(k) = iSelectedPID Then
                    source = k
                End If
            Next k
        End If

        allowed = True

        ' For teams 1 to 32, a player flagged Inactive may only go to slots 13 to 15. Slots 1 to
        ' 12 are refused with a message, and nothing is swapped.
        If League.TeamLoaded <= 32 And PlayerList.Item(iSelectedPID).Inactive AndAlso target <= 12 Then
            allowed = False
            MsgBox("A player assigned to the d-league cannot be placed on your active roster!", MsgBoxStyle.OkOnly, Nothing)
        End If

        If allowed Then
            Dim swapText As String
            swapText = labDepthPlayers(target).Text
            labDepthPlayers(target).Text = labDepthPlayers(source).Text
            labDepthPlayers(source).Text = swapText

            If League.TeamLoaded > 32 Or (League.GameDate < 14 Or League.GameDate > 26) Then
                ' temp holds the source entry so the two slots can be exchanged. Any 0 (empty)
                ' entry is swapped like a player id.
                temp = TeamList.Item(League.TeamLoaded).GetDepthChart(source)
                TeamList.Item(League.TeamLoaded).SetDepthChart(TeamList.Item(League.TeamLoaded).GetDepthChart(target), source)
                TeamList.Item(League.TeamLoaded).SetDepthChart(temp, target)
            Else
				temp = SummerTeamList.Item(League.TeamLoaded).GetDepthChart(source)
				SummerTeamList.Item(League.TeamLoaded).SetDepthChart(SummerTeamList.Item(League.TeamLoaded).GetDepthChart(target), source)
				SummerTeamList.Item(League.TeamLoaded).SetDepthChart(temp, target)
			End If

            ' ShowDepthChart runs only after a swap that was allowed.
            ShowDepthChart()
        End If

    End Sub

    ''' <summary>
    ''' Saves the sub-out value typed for depth chart slot 1 to 15 into that player's SubOut.
    ''' Nothing is written while bDepthReady is False.
    ''' </summary>
    Private Sub txtSubOut_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim index As Short
        Dim k As Short

        If bDepthReady Then
            For k = 1 To 15
                If txtSubOuts(k).Name = sender.Name Then
                    index = k
                End If
            Next k
            ' Val reads the leading number and gives 0 for text with none. Values are clamped to 0
            ' to 100, and the box text is rewritten only when clamped.
            If Val(txtSubOuts(index).Text) < 0 Then
                txtSubOuts(index).Text = CStr(0)
            ElseIf Val(txtSubOuts(index).Text) > 100 Then
                txtSubOuts(index).Text = CStr(100)
            End If
            If League.TeamLoaded > 32 Or (League.GameDate < 14 Or League.GameDate > 26) Then
                If TeamList.Item(League.TeamLoaded).GetDepthChart(index) > 0 Then
                    ' CShort rounds a fractional entry half to even. For example, 50.5 is stored
                    ' as 50 and 51.5 as 52.
                    PlayerList.Item(TeamList.Item(League.TeamLoaded).GetDepthChart(index)).SubOut = CShort(Val(txtSubOuts(index).Text))
                End If
            Else
                If SummerTeamList.Item(League.TeamLoaded).GetDepthChart(index) > 0 Then
                    PlayerList.Item(SummerTeamList.Item(League.TeamLoaded).GetDepthChart(index)).SubOut = CShort(Val(txtSubOuts(index).Text))
                End If
            End If
        End If
    End Sub

	''' <summary>
	''' This handler and the four after it store one allowed-position flag (PG, SG, SF, PF, C) for
	''' the player in depth chart slot k. Checkbox k maps to slot k. Nothing is written while bDepthReady is
	''' False.
	''' </summary>
	Private Sub chkPG_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
		Dim index As Short
		Dim k As Short

		If bDepthReady Then
			For k = 1 To 15
				If chkPGs(k).Name = sender.Name Then
					index = k
				End If
			Next k
			If League.TeamLoaded > 32 Or (League.GameDate < 14 Or League.GameDate > 26) Then
				PlayerList.Item(TeamList.Item(League.TeamLoaded).GetDepthChart(index)).DepthPG = chkPGs(index).Checked
			Else
				PlayerList.Item(SummerTeamList.Item(League.TeamLoaded).GetDepthChart(index)).DepthPG = chkPGs(index).Checked
			End If
		End If
	End Sub

	Private Sub chkSG_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
		Dim index As Short
		Dim k As Short

		If bDepthReady Then
			For k = 1 To 15
				If chkSGs(k).Name = sender.Name Then
					index = k
				End If
			Next k
			If League.TeamLoaded > 32 Or (League.GameDate < 14 Or League.GameDate > 26) Then
				PlayerList.Item(TeamList.Item(League.TeamLoaded).GetDepthChart(index)).DepthSG = chkSGs(index).Checked
			Else
				PlayerList.Item(SummerTeamList.Item(League.TeamLoaded).GetDepthChart(index)).DepthSG = chkSGs(index).Checked
			End If
		End If
	End Sub

	Private Sub chkSF_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
		Dim index As Short
		Dim k As Short

		If bDepthReady Then
			For k = 1 To 15
				If chkSFs(k).Name = sender.Name Then
					index = k
				End If
			Next k
			If League.TeamLoaded > 32 Or (League.GameDate < 14 Or League.GameDate > 26) Then
				PlayerList.Item(TeamList.Item(League.TeamLoaded).GetDepthChart(index)).DepthSF = chkSFs(index).Checked
			Else
				PlayerList.Item(SummerTeamList.Item(League.TeamLoaded).GetDepthChart(index)).DepthSF = chkSFs(index).Checked
			End If
		End If
	End Sub

	Private Sub chkPF_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
		Dim index As Short
		Dim k As Short

		If bDepthReady Then
			For k = 1 To 15
				If chkPFs(k).Name = sender.Name Then
					index = k
				End If
			Next k
			If League.TeamLoaded > 32 Or (League.GameDate < 14 Or League.GameDate > 26) Then
				PlayerList.Item(TeamList.Item(League.TeamLoaded).GetDepthChart(index)).DepthPF = chkPFs(index).Checked
			Else
				PlayerList.Item(SummerTeamList.Item(League.TeamLoaded).GetDepthChart(index)).DepthPF = chkPFs(index).Checked
			End If
		End If
	End Sub

	Private Sub chkC_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
		Dim index As Short
		Dim k As Short

		If bDepthReady Then
			For k = 1 To 15
				If chkCs(k).Name = sender.Name Then
					index = k
				End If
            Next k
            If League.TeamLoaded > 32 Or (League.GameDate < 14 Or League.GameDate > 26) Then
                PlayerList.Item(TeamList.Item(League.TeamLoaded).GetDepthChart(index)).DepthC = chkCs(index).Checked
            Else
                PlayerList.Item(SummerTeamList.Item(League.TeamLoaded).GetDepthChart(index)).DepthC = chkCs(index).Checked
            End If
        End If
    End Sub

    ''' <summary>
    ''' Switches the form between the summer and regular rosters. bShowSummer records which roster is shown,
    ''' and iRosterPIDs is rebuilt as that roster's players sorted by Position.
    ''' </summary>
    Private Sub chkSummer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSummer.Click
        Dim i As Short
        Dim positions(20) As Short
        Dim temp As Short
        Dim j As Short

		If chkSummer.Checked Then
            bShowSummer = True
            For i = 1 To SummerTeamList.Item(League.TeamLoaded).NumPlayers
                iRosterPIDs(i) = SummerTeamList.Item(League.TeamLoaded).GetCurrentPlayers(i)
                positions(i) = PlayerList.Item(iRosterPIDs(i)).Position
            Next i
            ' Entries past NumPlayers up to 20 become player 0 with position 100. This makes them
            ' sort after real players, whose positions are assumed to be below 100.
            If SummerTeamList.Item(League.TeamLoaded).NumPlayers < 20 Then
                For i = SummerTeamList.Item(League.TeamLoaded).NumPlayers + 1 To 20
                    iRosterPIDs(i) = 0
                    positions(i) = 100
                Next i
            End If
            ' Bubble sort over entries 1 to 20 that moves iRosterPIDs together with positions. Because it
            ' swaps only on strictly greater, players with equal Position keep their roster order.
            ' Twenty passes are more than the 19 needed.
            For i = 1 To 20
                For j = 1 To 19
                    If positions(j) > positions(j + 1) Then
                        temp = positions(j)
                        positions(j) = positions(j + 1)
                        positions(j + 1) = temp
                        temp = iRosterPIDs(j)
                        iRosterPIDs(j) = iRosterPIDs(j + 1)
                        iRosterPIDs(j + 1) = temp
                    End If
                Next j
            Next i
        Else
            bShowSummer = False
            For i = 1 To TeamList.Item(League.TeamLoaded).NumPlayers
                iRosterPIDs(i) = TeamList.Item(League.TeamLoaded).GetCurrentPlayers(i)
                positions(i) = PlayerList.Item(iRosterPIDs(i)).Position
            Next i
            If TeamList.Item(League.TeamLoaded).NumPlayers < 20 Then
                For i = TeamList.Item(League.TeamLoaded).NumPlayers + 1 To 20
                    iRosterPIDs(i) = 0
                    positions(i) = 100
                Next i
            End If
            For i = 1 To 20
                For j = 1 To 19
                    If positions(j) > positions(j + 1) Then
                        temp = positions(j)
                        positions(j) = positions(j + 1)
                        positions(j + 1) = temp
                        temp = iRosterPIDs(j)
                        iRosterPIDs(j) = iRosterPIDs(j + 1)
                        iRosterPIDs(j + 1) = temp
                    End If
                Next j
            Next i
        End If

		ShowDepthChart()
		' cmbSituation_SelectedIndexChanged is run with cmbSituation as the sender, but only while fraSubMatrix is hidden.
		If Not fraSubMatrix.Visible Then
            cmbSituation_SelectedIndexChanged(cmbSituation, New System.EventArgs())
		End If
		ShowRosterOption()
	End Sub
End Class
