Partial Public Class frmRoster
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Puts player eru into one of the five substitution slots (1 to 5) of one column of the matrix
	''' for the situation chosen in cmbSituation. If eru already sits in another slot of that
	''' column, the player now in the target slot moves to eru's old slot. This keeps a player from
	''' appearing twice in a column. Slot n shows its name and jersey in one label pair: 1 etd/etc,
	''' 2 etf/ete, 3 eth/etg, 4 etj/eti, 5 etl/etk.
	''' </summary>
	Private Sub PlaceInSubMatrix(ByVal slot As Short, ByVal column As Short)
		Dim found As Boolean
        Dim foundSlot As Short
        Dim k As Short

		' Nothing is changed while esn is False.
		If esn Then
			found = False
            foundSlot = 0
            ' The loop does not exit early, so if eru appeared in more than one slot, the last
            ' match would be used. foundSlot stays 0 when eru is not in the column.
            For k = 1 To 5
                If eru = esf(k, column) Then
                    found = True
                    foundSlot = k
                End If
            Next k
			If slot = 1 Then
				If found Then
					' This must run before esf(1, column) is overwritten below, because it reads
					' the player being displaced.
					esf(foundSlot, column) = esf(1, column)
					If foundSlot = 1 Then
						etd(column).Text = etd(column).Text
						etc(column).Text = etc(column).Text
					ElseIf foundSlot = 2 Then
						etf(column).Text = etd(column).Text
						ete(column).Text = etc(column).Text
					ElseIf foundSlot = 3 Then
						eth(column).Text = etd(column).Text
						etg(column).Text = etc(column).Text
					ElseIf foundSlot = 4 Then
						etj(column).Text = etd(column).Text
						eti(column).Text = etc(column).Text
					ElseIf foundSlot = 5 Then
						etl(column).Text = etd(column).Text
						etk(column).Text = etc(column).Text
					End If
					' This condition chooses the roster used throughout this form. TeamList is
					' used when the team index is above 32 or GameDate is outside 14 to 26.
					' SummerTeamList is used for teams 1 to 32 while GameDate is between 14 and
					' 26.
					If League.TeamLoaded > 32 Or (League.GameDate < 14 Or League.GameDate > 26) Then
						' The matrix row is situation * 6 + column. For example, situation 2 and
						' column 3 give row 15.
						TeamList.Item(League.TeamLoaded).SetSubMatrix(esf(1, column), foundSlot, CShort(cmbSituation.SelectedValue * 6 + column))
					Else
						SummerTeamList.Item(League.TeamLoaded).SetSubMatrix(esf(1, column), foundSlot, CShort(cmbSituation.SelectedValue * 6 + column))
					End If
				End If
				' eru is stored and shown last, after the displaced player has been moved.
				esf(1, column) = eru
				etd(column).Text = PlayerList.Item(eru).GetLastName()
				etc(column).Text = CStr(PlayerList.Item(eru).JerseyNum)
				If League.TeamLoaded > 32 Or (League.GameDate < 14 Or League.GameDate > 26) Then
					TeamList.Item(League.TeamLoaded).SetSubMatrix(eru, 1, CShort(cmbSituation.SelectedValue * 6 + column))
				Else
					SummerTeamList.Item(League.TeamLoaded).SetSubMatrix(eru, 1, CShort(cmbSituation.SelectedValue * 6 + column))
				End If
			ElseIf slot = 2 Then
				If found Then
					esf(foundSlot, column) = esf(2, column)
					If foundSlot = 1 Then
						etd(column).Text = etf(column).Text
						etc(column).Text = ete(column).Text
					ElseIf foundSlot = 2 Then
						etf(column).Text = etf(column).Text
						ete(column).Text = ete(column).Text
					ElseIf foundSlot = 3 Then
						eth(column).Text = etf(column).Text
						etg(column).Text = ete(column).Text
					ElseIf foundSlot = 4 Then
						etj(column).Text = etf(column).Text
						eti(column).Text = ete(column).Text
					ElseIf foundSlot = 5 Then
						etl(column).Text = etf(column).Text
						etk(column).Text = ete(column).Text
					End If
					If League.TeamLoaded > 32 Or (League.GameDate < 14 Or League.GameDate > 26) Then
						TeamList.Item(League.TeamLoaded).SetSubMatrix(esf(2, column), foundSlot, CShort(cmbSituation.SelectedValue * 6 + column))
					Else
						SummerTeamList.Item(League.TeamLoaded).SetSubMatrix(esf(2, column), foundSlot, CShort(cmbSituation.SelectedValue * 6 + column))
					End If
				End If
				esf(2, column) = eru
				etf(column).Text = PlayerList.Item(eru).GetLastName()
				ete(column).Text = CStr(PlayerList.Item(eru).JerseyNum)
				If League.TeamLoaded > 32 Or (League.GameDate < 14 Or League.GameDate > 26) Then
					TeamList.Item(League.TeamLoaded).SetSubMatrix(eru, 2, CShort(cmbSituation.SelectedValue * 6 + column))
				Else
					SummerTeamList.Item(League.TeamLoaded).SetSubMatrix(eru, 2, CShort(cmbSituation.SelectedValue * 6 + column))
				End If
			ElseIf slot = 3 Then
				If found Then
					esf(foundSlot, column) = esf(3, column)
					If foundSlot = 1 Then
						etd(column).Text = eth(column).Text
						etc(column).Text = etg(column).Text
					ElseIf foundSlot = 2 Then
						etf(column).Text = eth(column).Text
						ete(column).Text = etg(column).Text
					ElseIf foundSlot = 3 Then
						eth(column).Text = eth(column).Text
						etg(column).Text = etg(column).Text
					ElseIf foundSlot = 4 Then
						etj(column).Text = eth(column).Text
						eti(column).Text = etg(column).Text
					ElseIf foundSlot = 5 Then
						etl(column).Text = eth(column).Text
						etk(column).Text = etg(column).Text
					End If
					If League.TeamLoaded > 32 Or (League.GameDate < 14 Or League.GameDate > 26) Then
						TeamList.Item(League.TeamLoaded).SetSubMatrix(esf(3, column), foundSlot, CShort(cmbSituation.SelectedValue * 6 + column))
					Else
						SummerTeamList.Item(League.TeamLoaded).SetSubMatrix(esf(3, column), foundSlot, CShort(cmbSituation.SelectedValue * 6 + column))
					End If
				End If
				esf(3, column) = eru
				eth(column).Text = PlayerList.Item(eru).GetLastName()
				etg(column).Text = CStr(PlayerList.Item(eru).JerseyNum)
				If League.TeamLoaded > 32 Or (League.GameDate < 14 Or League.GameDate > 26) Then
					TeamList.Item(League.TeamLoaded).SetSubMatrix(eru, 3, CShort(cmbSituation.SelectedValue * 6 + column))
				Else
					SummerTeamList.Item(League.TeamLoaded).SetSubMatrix(eru, 3, CShort(cmbSituation.SelectedValue * 6 + column))
				End If
			ElseIf slot = 4 Then
				If found Then
					esf(foundSlot, column) = esf(4, column)
					If foundSlot = 1 Then
						etd(column).Text = etj(column).Text
						etc(column).Text = eti(column).Text
					ElseIf foundSlot = 2 Then
						etf(column).Text = etj(column).Text
						ete(column).Text = eti(column).Text
					ElseIf foundSlot = 3 Then
						eth(column).Text = etj(column).Text
						etg(column).Text = eti(column).Text
					ElseIf foundSlot = 4 Then
						etj(column).Text = etj(column).Text
						eti(column).Text = eti(column).Text
					ElseIf foundSlot = 5 Then
						etl(column).Text = etj(column).Text
						etk(column).Text = eti(column).Text
					End If
					If League.TeamLoaded > 32 Or (League.GameDate < 14 Or League.GameDate > 26) Then
						TeamList.Item(League.TeamLoaded).SetSubMatrix(esf(4, column), foundSlot, CShort(cmbSituation.SelectedValue * 6 + column))
					Else
						SummerTeamList.Item(League.TeamLoaded).SetSubMatrix(esf(4, column), foundSlot, CShort(cmbSituation.SelectedValue * 6 + column))
					End If
				End If
				esf(4, column) = eru
				etj(column).Text = PlayerList.Item(eru).GetLastName()
				eti(column).Text = CStr(PlayerList.Item(eru).JerseyNum)
				If League.TeamLoaded > 32 Or (League.GameDate < 14 Or League.GameDate > 26) Then
					TeamList.Item(League.TeamLoaded).SetSubMatrix(eru, 4, CShort(cmbSituation.SelectedValue * 6 + column))
				Else
					SummerTeamList.Item(League.TeamLoaded).SetSubMatrix(eru, 4, CShort(cmbSituation.SelectedValue * 6 + column))
				End If
			ElseIf slot = 5 Then
				If found Then
					esf(foundSlot, column) = esf(5, column)
					If foundSlot = 1 Then
						etd(column).Text = etl(column).Text
						etc(column).Text = etk(column).Text
					ElseIf foundSlot = 2 Then
						etf(column).Text = etl(column).Text
						ete(column).Text = etk(column).Text
					ElseIf foundSlot = 3 Then
						eth(column).Text = etl(column).Text
						etg(column).Text = etk(column).Text
					ElseIf foundSlot = 4 Then
						etj(column).Text = etl(column).Text
						eti(column).Text = etk(column).Text
					ElseIf foundSlot = 5 Then
						etl(column).Text = etl(column).Text
						etk(column).Text = etk(column).Text
					End If
					If League.TeamLoaded > 32 Or (League.GameDate < 14 Or League.GameDate > 26) Then
						TeamList.Item(League.TeamLoaded).SetSubMatrix(esf(5, column), foundSlot, CShort(cmbSituation.SelectedValue * 6 + column))
					Else
						SummerTeamList.Item(League.TeamLoaded).SetSubMatrix(esf(5, column), foundSlot, CShort(cmbSituation.SelectedValue * 6 + column))
					End If
				End If
				esf(5, column) = eru
				etl(column).Text = PlayerList.Item(eru).GetLastName()
				etk(column).Text = CStr(PlayerList.Item(eru).JerseyNum)
				If League.TeamLoaded > 32 Or (League.GameDate < 14 Or League.GameDate > 26) Then
					TeamList.Item(League.TeamLoaded).SetSubMatrix(eru, 5, CShort(cmbSituation.SelectedValue * 6 + column))
				Else
					SummerTeamList.Item(League.TeamLoaded).SetSubMatrix(eru, 5, CShort(cmbSituation.SelectedValue * 6 + column))
				End If
			End If
		End If
	End Sub

	''' <summary>
	''' Opens the player card for the depth chart label that was clicked. The label is matched by
	''' Name against B21AA(1 to 15). If nothing matches, index stays 0.
	''' </summary>
	Private Sub labPlayer_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)
		Dim index As Short
		Dim k As Short

		For k = 1 To 15
			If B21AA(k).Name = sender.Name Then
				index = k
			End If
		Next k

		' PlayerOrder gets the current 20 entries of esa, including 0 padding, before the card
		' opens.
		For k = 1 To 20
			PlayerOrder(k) = esa(k)
		Next k

		' A depth chart entry of 0 is an empty slot, and no card is shown for it.
		' The card follows the roster the labels show (esp, set by chkSummer).
		Dim cardPlayer As Short
		If Not esp Then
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
            If B21AA(k).Name = sender.Name Then
                index = k
            End If
        Next k

		e.Effect = System.Windows.Forms.DragDropEffects.Move
    End Sub

    ''' <summary>
    ''' Swaps the dragged player eru with whoever holds the depth chart slot of the label dropped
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
            If B21AA(k).Name = sender.Name Then
                target = k
            End If
        Next k

        ' esp follows chkSummer, so the source slot is looked up on the roster currently
        ' displayed. source stays 0 if eru is not on that chart.
        If Not esp Then
            For k = 1 To 15
                If TeamList.Item(League.TeamLoaded).GetDepthChart(k) = eru Then
                    source = k
                End If
            Next k
        Else
            For k = 1 To 15
                If SummerTeamList.Item(League.TeamLoaded).GetDepthChart(k) = eru Then
                    source = k
                End If
            Next k
        End If

        allowed = True

        ' For teams 1 to 32, a player flagged Inactive may only go to slots 13 to 15. Slots 1 to
        ' 12 are refused with a message, and nothing is swapped.
        If League.TeamLoaded <= 32 And PlayerList.Item(eru).Inactive AndAlso target <= 12 Then
            allowed = False
            MsgBox("A player assigned to the d-league cannot be placed on your active roster!", MsgBoxStyle.OkOnly, Nothing)
        End If

        If allowed Then
            Dim swapText As String
            swapText = B21AA(target).Text
            B21AA(target).Text = B21AA(source).Text
            B21AA(source).Text = swapText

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
    ''' Nothing is written while esc is False.
    ''' </summary>
    Private Sub txtSubOut_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim index As Short
        Dim k As Short

        If esc Then
            For k = 1 To 15
                If etq(k).Name = sender.Name Then
                    index = k
                End If
            Next k
            ' Val reads the leading number and gives 0 for text with none. Values are clamped to 0
            ' to 100, and the box text is rewritten only when clamped.
            If Val(etq(index).Text) < 0 Then
                etq(index).Text = CStr(0)
            ElseIf Val(etq(index).Text) > 100 Then
                etq(index).Text = CStr(100)
            End If
            If League.TeamLoaded > 32 Or (League.GameDate < 14 Or League.GameDate > 26) Then
                If TeamList.Item(League.TeamLoaded).GetDepthChart(index) > 0 Then
                    ' CShort rounds a fractional entry half to even. For example, 50.5 is stored
                    ' as 50 and 51.5 as 52.
                    PlayerList.Item(TeamList.Item(League.TeamLoaded).GetDepthChart(index)).SubOut = CShort(Val(etq(index).Text))
                End If
            Else
                If SummerTeamList.Item(League.TeamLoaded).GetDepthChart(index) > 0 Then
                    PlayerList.Item(SummerTeamList.Item(League.TeamLoaded).GetDepthChart(index)).SubOut = CShort(Val(etq(index).Text))
                End If
            End If
        End If
    End Sub

	''' <summary>
	''' This handler and the four after it store one allowed-position flag (PG, SG, SF, PF, C) for
	''' the player in depth chart slot k. Checkbox k maps to slot k. Nothing is written while esc is
	''' False.
	''' </summary>
	Private Sub chkPG_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
		Dim index As Short
		Dim k As Short

		If esc Then
			For k = 1 To 15
				If C21A1(k).Name = sender.Name Then
					index = k
				End If
			Next k
			If League.TeamLoaded > 32 Or (League.GameDate < 14 Or League.GameDate > 26) Then
				PlayerList.Item(TeamList.Item(League.TeamLoaded).GetDepthChart(index)).DepthPG = C21A1(index).Checked
			Else
				PlayerList.Item(SummerTeamList.Item(League.TeamLoaded).GetDepthChart(index)).DepthPG = C21A1(index).Checked
			End If
		End If
	End Sub

	Private Sub chkSG_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
		Dim index As Short
		Dim k As Short

		If esc Then
			For k = 1 To 15
				If etm(k).Name = sender.Name Then
					index = k
				End If
			Next k
			If League.TeamLoaded > 32 Or (League.GameDate < 14 Or League.GameDate > 26) Then
				PlayerList.Item(TeamList.Item(League.TeamLoaded).GetDepthChart(index)).DepthSG = etm(index).Checked
			Else
				PlayerList.Item(SummerTeamList.Item(League.TeamLoaded).GetDepthChart(index)).DepthSG = etm(index).Checked
			End If
		End If
	End Sub

	Private Sub chkSF_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
		Dim index As Short
		Dim k As Short

		If esc Then
			For k = 1 To 15
				If etn(k).Name = sender.Name Then
					index = k
				End If
			Next k
			If League.TeamLoaded > 32 Or (League.GameDate < 14 Or League.GameDate > 26) Then
				PlayerList.Item(TeamList.Item(League.TeamLoaded).GetDepthChart(index)).DepthSF = etn(index).Checked
			Else
				PlayerList.Item(SummerTeamList.Item(League.TeamLoaded).GetDepthChart(index)).DepthSF = etn(index).Checked
			End If
		End If
	End Sub

	Private Sub chkPF_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
		Dim index As Short
		Dim k As Short

		If esc Then
			For k = 1 To 15
				If eto(k).Name = sender.Name Then
					index = k
				End If
			Next k
			If League.TeamLoaded > 32 Or (League.GameDate < 14 Or League.GameDate > 26) Then
				PlayerList.Item(TeamList.Item(League.TeamLoaded).GetDepthChart(index)).DepthPF = eto(index).Checked
			Else
				PlayerList.Item(SummerTeamList.Item(League.TeamLoaded).GetDepthChart(index)).DepthPF = eto(index).Checked
			End If
		End If
	End Sub

	Private Sub chkC_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
		Dim index As Short
		Dim k As Short

		If esc Then
			For k = 1 To 15
				If etp(k).Name = sender.Name Then
					index = k
				End If
            Next k
            If League.TeamLoaded > 32 Or (League.GameDate < 14 Or League.GameDate > 26) Then
                PlayerList.Item(TeamList.Item(League.TeamLoaded).GetDepthChart(index)).DepthC = etp(index).Checked
            Else
                PlayerList.Item(SummerTeamList.Item(League.TeamLoaded).GetDepthChart(index)).DepthC = etp(index).Checked
            End If
        End If
    End Sub

    ''' <summary>
    ''' Switches the form between the summer and regular rosters. esp records which roster is shown,
    ''' and esa is rebuilt as that roster's players sorted by Position.
    ''' </summary>
    Private Sub chkSummer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSummer.Click
        Dim i As Short
        Dim positions(20) As Short
        Dim temp As Short
        Dim j As Short

		If chkSummer.Checked Then
            esp = True
            For i = 1 To SummerTeamList.Item(League.TeamLoaded).NumPlayers
                esa(i) = SummerTeamList.Item(League.TeamLoaded).GetCurrentPlayers(i)
                positions(i) = PlayerList.Item(esa(i)).Position
            Next i
            ' Entries past NumPlayers up to 20 become player 0 with position 100. This makes them
            ' sort after real players, whose positions are assumed to be below 100.
            If SummerTeamList.Item(League.TeamLoaded).NumPlayers < 20 Then
                For i = SummerTeamList.Item(League.TeamLoaded).NumPlayers + 1 To 20
                    esa(i) = 0
                    positions(i) = 100
                Next i
            End If
            ' Bubble sort over entries 1 to 20 that moves esa together with positions. Because it
            ' swaps only on strictly greater, players with equal Position keep their roster order.
            ' Twenty passes are more than the 19 needed.
            For i = 1 To 20
                For j = 1 To 19
                    If positions(j) > positions(j + 1) Then
                        temp = positions(j)
                        positions(j) = positions(j + 1)
                        positions(j + 1) = temp
                        temp = esa(j)
                        esa(j) = esa(j + 1)
                        esa(j + 1) = temp
                    End If
                Next j
            Next i
        Else
            esp = False
            For i = 1 To TeamList.Item(League.TeamLoaded).NumPlayers
                esa(i) = TeamList.Item(League.TeamLoaded).GetCurrentPlayers(i)
                positions(i) = PlayerList.Item(esa(i)).Position
            Next i
            If TeamList.Item(League.TeamLoaded).NumPlayers < 20 Then
                For i = TeamList.Item(League.TeamLoaded).NumPlayers + 1 To 20
                    esa(i) = 0
                    positions(i) = 100
                Next i
            End If
            For i = 1 To 20
                For j = 1 To 19
                    If positions(j) > positions(j + 1) Then
                        temp = positions(j)
                        positions(j) = positions(j + 1)
                        positions(j + 1) = temp
                        temp = esa(j)
                        esa(j) = esa(j + 1)
                        esa(j + 1) = temp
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
