' Drives the trade screen: it shows a player card for the selected roster row, ranks candidate
' players into PickValue, compares the contracts on the two trade sides, loads a CPU-built offer
' into the trade tables, and wires the drag-and-drop between roster, trade and trade-block grids.
' Grid rows carry an ID in column 3, and IDs below 10000 are treated as players everywhere here.
' The handlers share form-level state: iSelectedRow must be set before PopulatePlayerCard reads
' it, and each MouseDown sets sDragFrom before DoDragDrop so the drop handlers can tell where a
' drag began. LastMouseX/LastMouseY are shared by both roster grids.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Public Class frmTrades
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Reads the ID from column 3 of the chosen roster grid at iSelectedRow, so callers set
	''' iSelectedRow first. Team 1 fills the card controls ending in 0 and any other value fills
	''' those ending in 1. For non-player IDs only the buttons change and the card keeps its
	''' previous contents.
	''' </summary>
	Private Sub PopulatePlayerCard(ByRef Team As Short)
		
		Dim PID As Short
		
		If Team = 1 Then
			PID = Team1Grid.Item(3, iSelectedRow).Value
		Else
			PID = Team2Grid.Item(3, iSelectedRow).Value
		End If
		
		If PID < 10000 Then 'It's a player
			If Team = 1 Then
				butTeam1AddTrade.Enabled = True
				butTeam1RemoveTrade.Enabled = False
				If Team1TradeBlock.Enabled = True Then
					butTeam1AddBlock.Enabled = True
				Else
					butTeam1AddBlock.Enabled = False
				End If
				butTeam1RemoveBlock.Enabled = False
				With PlayerList.Item(PID)
					' The old image is disposed only after the new one is assigned, so the
					' PictureBox never shows a disposed image. Images from Image.FromFile hold GDI
					' resources and keep their file open until disposed.
					Dim OldPhoto0 As Image = imgPlayer0.Image
					If fileExists(League.GetPhotoPath & .GetPhoto) Then
						imgPlayer0.Image = Image.FromFile(League.GetPhotoPath & .GetPhoto)
					Else
						imgPlayer0.Image = Nothing
					End If
					If OldPhoto0 IsNot Nothing Then OldPhoto0.Dispose()
					labPlayer0.Text = .GetFirstName & " " & .GetLastName
					labHeight0.Text = .GetDisplayHeight()
					labWeight0.Text = .Weight & " lbs"
					labAge0.Text = .Age
					' Positions 1 to 5 map to labels. Any other value leaves whatever text the
					' previous card set.
					If .Position = 1 Then
						labPosition0.Text = "PG"
					ElseIf .Position = 2 Then 
						labPosition0.Text = "SG"
					ElseIf .Position = 3 Then 
						labPosition0.Text = "SF"
					ElseIf .Position = 4 Then 
						labPosition0.Text = "PF"
					ElseIf .Position = 5 Then 
						labPosition0.Text = "C"
					End If
					' Every rating getter is called with the same argument, 3. With NoRatings set,
					' each rating shows a dash instead.
					If Not League.NoRatings Then
						labFGI0.Text = CStr(.GetFGI(3))
						labFGJ0.Text = CStr(.GetFGJ(3))
						labFT0.Text = CStr(.GetFT(3))
						labSCR0.Text = CStr(.GetScoring(3))
						labPAS0.Text = CStr(.GetPassing(3))
						labHDL0.Text = CStr(.GetHandling(3))
						labORB0.Text = CStr(.GetOReb(3))
						labDRB0.Text = CStr(.GetDReb(3))
						labDEF0.Text = CStr(.GetDefender(3))
						labBLK0.Text = CStr(.GetBlock(3))
						labSTL0.Text = CStr(.GetSteal(3))
						labDRFL0.Text = CStr(.GetDrawFoul(3))
					Else
						labFGI0.Text = "-"
						labFGJ0.Text = "-"
						labFT0.Text = "-"
						labSCR0.Text = "-"
						labPAS0.Text = "-"
						labHDL0.Text = "-"
						labORB0.Text = "-"
						labDRB0.Text = "-"
						labDEF0.Text = "-"
						labBLK0.Text = "-"
						labSTL0.Text = "-"
						labDRFL0.Text = "-"
					End If
				End With
				' Stats come from CurrentStatsList under the same ID as PlayerList. The "0.0"
				' format rounds to one decimal, so 12.36 shows as "12.4".
				With CurrentStatsList.Item(PID)
					labMPG0.Text = Format(.MPG, "0.0")
					labPPG0.Text = Format(.PPG, "0.0")
					labAPG0.Text = Format(.APG, "0.0")
					labORPG0.Text = Format(.ORPG, "0.0")
					labDRPG0.Text = Format(.dRPG, "0.0")
					labRPG0.Text = Format(.RPG, "0.0")
					labSPG0.Text = Format(.SPG, "0.0")
					labBPG0.Text = Format(.BPG, "0.0")
					labTOPG0.Text = Format(.TOPG, "0.0")
				End With
			Else
				butTeam2AddTrade.Enabled = True
				butTeam2RemoveTrade.Enabled = False
				If Team2TradeBlock.Enabled = True Then
					butTeam2AddBlock.Enabled = True
				Else
					butTeam2AddBlock.Enabled = False
				End If
				butTeam2RemoveBlock.Enabled = False
				With PlayerList.Item(PID)
					Dim OldPhoto1 As Image = imgPlayer1.Image
					If fileExists(League.GetPhotoPath & .GetPhoto) Then
						imgPlayer1.Image = Image.FromFile(League.GetPhotoPath & .GetPhoto)
					Else
						imgPlayer1.Image = Nothing
					End If
					If OldPhoto1 IsNot Nothing Then OldPhoto1.Dispose()
					labPlayer1.Text = .GetFirstName & " " & .GetLastName
					labHeight1.Text = .GetDisplayHeight()
					labWeight1.Text = .Weight & " lbs"
					labAge1.Text = .Age
					If .Position = 1 Then
						labPosition1.Text = "PG"
					ElseIf .Position = 2 Then 
						labPosition1.Text = "SG"
					ElseIf .Position = 3 Then 
						labPosition1.Text = "SF"
					ElseIf .Position = 4 Then 
						labPosition1.Text = "PF"
					ElseIf .Position = 5 Then 
						labPosition1.Text = "C"
					End If
					If Not League.NoRatings Then
						labFGI1.Text = CStr(.GetFGI(3))
						labFGJ1.Text = CStr(.GetFGJ(3))
						labFT1.Text = CStr(.GetFT(3))
						labSCR1.Text = CStr(.GetScoring(3))
						labPAS1.Text = CStr(.GetPassing(3))
						labHDL1.Text = CStr(.GetHandling(3))
						labORB1.Text = CStr(.GetOReb(3))
						labDRB1.Text = CStr(.GetDReb(3))
						labDEF1.Text = CStr(.GetDefender(3))
						labBLK1.Text = CStr(.GetBlock(3))
						labSTL1.Text = CStr(.GetSteal(3))
						labDRFL1.Text = CStr(.GetDrawFoul(3))
					Else
						labFGI1.Text = "-"
						labFGJ1.Text = "-"
						labFT1.Text = "-"
						labSCR1.Text = "-"
						labPAS1.Text = "-"
						labHDL1.Text = "-"
						labORB1.Text = "-"
						labDRB1.Text = "-"
						labDEF1.Text = "-"
						labBLK1.Text = "-"
						labSTL1.Text = "-"
						labDRFL1.Text = "-"
					End If
				End With
				With CurrentStatsList.Item(PID)
					labMPG1.Text = Format(.MPG, "0.0")
					labPPG1.Text = Format(.PPG, "0.0")
					labAPG1.Text = Format(.APG, "0.0")
					labORPG1.Text = Format(.ORPG, "0.0")
					labDRPG1.Text = Format(.dRPG, "0.0")
					labRPG1.Text = Format(.RPG, "0.0")
					labSPG1.Text = Format(.SPG, "0.0")
					labBPG1.Text = Format(.BPG, "0.0")
					labTOPG1.Text = Format(.TOPG, "0.0")
				End With
			End If
		Else
			' Non-player rows can still be added to the trade but never to the block, whether or
			' not the block grid is enabled.
			If Team = 1 Then
				butTeam1AddTrade.Enabled = True
				butTeam1RemoveTrade.Enabled = False
				butTeam1AddBlock.Enabled = False
				butTeam1RemoveBlock.Enabled = False
			Else
				butTeam2AddTrade.Enabled = True
				butTeam2RemoveTrade.Enabled = False
				butTeam2AddBlock.Enabled = False
				butTeam2RemoveBlock.Enabled = False
			End If
		End If
	End Sub
	
	''' <summary>
	''' Resets PickValue(1..64), ranks candidates, and writes the top 64 back. Candidates are
	''' gathered only while GameDate is below 9, and only players whose TeamID is 500. With fewer
	''' than 64 candidates the remaining PickValue slots stay 0, from the cleared work array.
	''' </summary>
	Private Sub SortCPUWants()
		
		Dim WhoCPUWantsList As clsSortedList
		Dim iWhoCPUWantsList() As Short
		Dim NumToGet As Integer
		Dim WhoCPUWants As Short
		Dim j As Short
		Dim i As Integer
		
		ReDim iWhoCPUWantsList(1000)
		WhoCPUWantsList = New clsSortedList
		
		For j = 1 To 64
			PickValue(j) = 0
		Next 
		Array.Clear(iWhoCPUWantsList, 0, iWhoCPUWantsList.Length)
		WhoCPUWantsList.Clear()
		
		If League.GameDate < 9 Then
			NumToGet = 0
			For WhoCPUWants = 1 To PlayerList.Count
				If PlayerList.Item(WhoCPUWants).TeamID = 500 Then
					NumToGet = NumToGet + 1
					With PlayerList.Item(WhoCPUWants)
						' The score is padded to three digits so that text order matches numeric
						' order for 0 to 999. For example, 87 and 105 become "087" and "105", and
						' "087" sorts first.
						WhoCPUWantsList.Add(.PlayerID, Format(GetScore(.PlayerID), "000"))
					End With
				End If
			Next 
		ElseIf League.GameDate >= 134 Then 
		End If
		
		' Lets pending window messages run before the sort.
		System.Windows.Forms.Application.DoEvents()
		
		WhoCPUWantsList.Sort()
		
		For i = 1 To NumToGet
			iWhoCPUWantsList(i) = 0
		Next 
		
		' Walks the sorted list from its last item back to its first, so index 1 of the work array
		' gets the final item after Sort. Each value passes through CStr and is converted back to
		' Short implicitly under Option Strict Off.
		WhoCPUWants = WhoCPUWantsList.Count
		For i = 1 To WhoCPUWantsList.Count
			iWhoCPUWantsList(i) = CStr(WhoCPUWantsList.Item(WhoCPUWants))
			WhoCPUWants = WhoCPUWants - 1
		Next 
		
		For j = 1 To 64
			PickValue(j) = iWhoCPUWantsList(j)
		Next 
		
	End Sub
	
	''' <summary>
	''' For each trade grid, it takes the longest ContractYearsLeft and the sum of contract years 1
	''' to 7 over rows that have column 2 filled and an ID from 1 to 9999. It returns True only when
	''' side 2 runs at least as long and costs strictly more. Example: side 1 has 2 years and 10,000
	''' in total, side 2 has 3 years and 12,000, so the result is True. If the totals are equal, or
	''' both grids are empty (0 against 0), the result is False.
	''' </summary>
	Private Function HasBetterContract() As Boolean
		
		' Index 0 of both arrays is unused; side 1 and side 2 use indices 1 and 2.
		Dim TeamYears(2) As Short
		Dim TeamSalary(2) As Integer
		Dim NumYears As Short
		Dim i As Short
		
		For i = 1 To 2
			TeamYears(i) = 0
			TeamSalary(i) = 0
		Next 
		
		For i = 0 To Team1TradeGrid.RowCount - 1
			If Team1TradeGrid.Item(2, i).Value <> ("") Then
				' Non-player IDs (10000 and up) and 0 are skipped, so they add neither years nor
				' salary.
				If Team1TradeGrid.Item(3, i).Value > 0 And Team1TradeGrid.Item(3, i).Value < 10000 Then
					If PlayerList.Item(Team1TradeGrid.Item(3, i).Value).ContractYearsLeft > TeamYears(1) Then
						TeamYears(1) = PlayerList.Item(Team1TradeGrid.Item(3, i).Value).ContractYearsLeft
					End If
					For NumYears = 1 To 7
						TeamSalary(1) = TeamSalary(1) + PlayerList.Item(Team1TradeGrid.Item(3, i).Value).GetContractYear(NumYears)
					Next 
				End If
			End If
		Next 
		
		For i = 0 To Team2TradeGrid.RowCount - 1
			If Team2TradeGrid.Item(2, i).Value <> ("") Then
				If Team2TradeGrid.Item(3, i).Value > 0 And Team2TradeGrid.Item(3, i).Value < 10000 Then
					If PlayerList.Item(Team2TradeGrid.Item(3, i).Value).ContractYearsLeft > TeamYears(2) Then
						TeamYears(2) = PlayerList.Item(Team2TradeGrid.Item(3, i).Value).ContractYearsLeft
					End If
					For NumYears = 1 To 7
						TeamSalary(2) = TeamSalary(2) + PlayerList.Item(Team2TradeGrid.Item(3, i).Value).GetContractYear(NumYears)
					Next 
				End If
			End If
		Next 
		
		If TeamYears(2) >= TeamYears(1) And TeamSalary(2) > TeamSalary(1) Then
			HasBetterContract = True
		Else
			HasBetterContract = False
		End If
		
	End Function
	
	''' <summary>
	''' Slot 0 of each array holds the team value to select in the combo. Slots 1 to 5 hold item
	''' IDs, with 0 meaning an empty slot.
	''' </summary>
	Public Sub SetupCPUOffer(ByVal Trade1() As Short, ByVal Trade2() As Short)
		
		Dim Team As Short
		Dim i As Short
		Dim Salary As Integer
		
		For Team = 0 To League.NumTeams - 1
			If Team1Items(Team).value = Trade1(0) Then
				cmbTeam1.SelectedIndex = Team
				' Assigning the loop's upper bound to the counter ends the search after the first
				' match. With no match the combo selection is left unchanged.
				Team = League.NumTeams - 1
			End If
		Next 
		
		dtTeam1Trade.Clear()
		
		Salary = 0
		For Team = 1 To 5
			If Trade1(Team) > 0 Then
				' Finds the roster grid row with the wanted ID and imports the DataTable row at
				' the same index. This relies on grid rows being in the same order as dtTeam1's
				' rows. Setting i to RowCount stops the scan at the first hit.
				For i = 0 To Team1Grid.RowCount - 1
					If Team1Grid.Item(3, i).Value = Trade1(Team) Then
						' The counter is not reset in this method, so it counts up from whatever
						' the box held before the call.
						txtTeam1NumTrade.Text = Val(txtTeam1NumTrade.Text) + 1
						dtTeam1Trade.ImportRow(dtTeam1.Rows.Item(i))
						i = Team1Grid.RowCount
					End If
				Next 
				If Trade1(Team) < 10000 Then
					' Reads the salary from trade-grid row Team - 1. This assumes the k-th filled
					' slot landed in row k-1, which holds when slots are filled from 1 with no
					' gaps. Non-player IDs add nothing.
					Salary = Salary + Team1TradeGrid.Item(2, Team - 1).Value
				Else
					Salary = Salary + 0
				End If
			End If
		Next 
		' For example, a total of 1234567 is displayed as "1,234,567".
		labTeam1Salary.Text = Format(Salary, "0,000")
		
		For Team = 0 To League.NumTeams - 1
			If Team2Items(Team).value = Trade2(0) Then
				cmbTeam2.SelectedIndex = Team
				Team = League.NumTeams - 1
			End If
		Next 
		
		dtTeam2Trade.Clear()
		
		Salary = 0
		For Team = 1 To 5
			If Trade2(Team) > 0 Then
				For i = 0 To Team2Grid.RowCount - 1
					If Team2Grid.Item(3, i).Value = Trade2(Team) Then
						txtTeam2NumTrade.Text = Val(txtTeam2NumTrade.Text) + 1
						dtTeam2Trade.ImportRow(dtTeam2.Rows.Item(i))
						i = Team2Grid.RowCount
					End If
				Next 
				If Trade2(Team) < 10000 Then
					Salary = Salary + Team2TradeGrid.Item(2, Team - 1).Value
				Else
					Salary = Salary + 0
				End If
			End If
		Next 
		labTeam2Salary.Text = Format(Salary, "0,000")
		
	End Sub
	
	''' <summary>
	''' iRow is 1-based and is shifted to the grid's 0-based rows, reading column 4. An iTeam other
	''' than 1 or 2 returns the function's default of 0.
	''' </summary>
	Public Function GetOwner(ByVal iRow As Short, ByVal iTeam As Short) As Short
		If iTeam = 1 Then
			GetOwner = Team1TradeGrid.Item(4, iRow - 1).Value
		ElseIf iTeam = 2 Then 
			GetOwner = Team2TradeGrid.Item(4, iRow - 1).Value
		End If
	End Function
	
	Private Sub Team1Grid_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Team1Grid.MouseDown
		' sDragFrom tags the drag source. Each drop target checks it, so it only accepts drags from
		' the grid it pairs with.
		sDragFrom = "t1"
		' Team1SelRow is updated even when the press misses every row, in which case HitTest gives
		' -1.
		Team1SelRow = Team1Grid.HitTest(e.X, e.Y).RowIndex
		If Team1Grid.HitTest(e.X, e.Y).RowIndex >= 0 Then
			' A press at exactly the same pixel as the last recorded press opens the full card
			' instead of starting a drag. LastMouseX/Y are updated only on the drag path, so
			' repeated presses at that spot keep opening the card. Because both roster grids share
			' these fields, a Team2Grid press at the same coordinates also counts.
			If LastMouseX = e.X And LastMouseY = e.Y Then
				If Team1Grid.Item(3, Team1Grid.HitTest(e.X, e.Y).RowIndex).Value < 10000 Then
					txtSelectedPlayer.Text = Team1Grid.Item(3, Team1Grid.HitTest(e.X, e.Y).RowIndex).Value
					' When GameDate is 9, a player with no experience drafted this season gets the
					' rookie card. Its next and previous buttons are disabled because it was
					' opened for a single player. On other dates the player card's navigation
					' buttons are left as they were.
					If League.GameDate = 9 Then
						If PlayerList.Item(Team1Grid.Item(3, Team1Grid.HitTest(e.X, e.Y).RowIndex).Value).GetExperience(1) = 0 And PlayerList.Item(Team1Grid.Item(3, Team1Grid.HitTest(e.X, e.Y).RowIndex).Value).DraftYear = League.SeasonID Then
							My.Forms.frmRookieCard.txtPID.Text = txtSelectedPlayer.Text
							My.Forms.frmRookieCard.Visible = False
							My.Forms.frmRookieCard.ShowCard(0, False)
							My.Forms.frmRookieCard.butNextPlayer.Enabled = False
							My.Forms.frmRookieCard.butPrevPlayer.Enabled = False
						Else
							My.Forms.frmPlayerCard.Visible = False
							My.Forms.frmPlayerCard.txtPID.Text = txtSelectedPlayer.Text
							My.Forms.frmPlayerCard.FormatCard()
							My.Forms.frmPlayerCard.ShowCard(0, False)
							My.Forms.frmPlayerCard.butNextPlayer.Enabled = False
							My.Forms.frmPlayerCard.butPrevPlayer.Enabled = False
						End If
					Else
						My.Forms.frmPlayerCard.Visible = False
						My.Forms.frmPlayerCard.txtPID.Text = txtSelectedPlayer.Text
						My.Forms.frmPlayerCard.FormatCard()
						My.Forms.frmPlayerCard.ShowCard(0, False)
					End If
				End If
			Else
				LastMouseX = e.X
				LastMouseY = e.Y
				' The card is filled before DoDragDrop, because DoDragDrop blocks until the drag
				' finishes.
				iSelectedRow = Team1Grid.HitTest(e.X, e.Y).RowIndex
				PopulatePlayerCard(1)
				Team1Grid.DoDragDrop(Team1SelRow, DragDropEffects.Move)
			End If
		End If
	End Sub
	
	Private Sub Team1TradeGrid_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Team1TradeGrid.DragOver
		e.Effect = DragDropEffects.Move
	End Sub
	
	''' <summary>
	''' Accepts a drop only when the drag began in Team1Grid.
	''' </summary>
	Private Sub Team1TradeGrid_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Team1TradeGrid.DragDrop
		If sDragFrom = "t1" Then
			AddToTrade()
		End If
	End Sub
	
	Private Sub Team1TradeBlock_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Team1TradeBlock.DragOver
		e.Effect = DragDropEffects.Move
	End Sub
	
	Private Sub Team1TradeBlock_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Team1TradeBlock.DragDrop
		' Trade-block drops need the team selected in cmbTeam1 to be human-owned, and the drag
		' must come from Team1Grid.
		If TeamList.Item(cmbTeam1.SelectedValue).HumanOwned And sDragFrom = "t1" Then
			AddToTradeBlock()
		End If
	End Sub
	
	Private Sub Team1Grid_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Team1Grid.SelectionChanged
		' Mono raises SelectionChanged while a cleared table's rows are still listed but no row is
		' current, so the handlers here test for a current row.
		If Team1Grid.CurrentRow IsNot Nothing Then
			Team1SelRow = Team1Grid.CurrentRow.Index
			If Team1Grid.CurrentRow.Index >= 0 Then
				iSelectedRow = Team1Grid.CurrentRow.Index
				PopulatePlayerCard(1)
			End If
		End If
	End Sub
	
	Private Sub Team1TradeGrid_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Team1TradeGrid.MouseDown
		' sDragFrom is set on every press, even one outside the rows, so a later drop still sees
		' "trade".
		sDragFrom = "trade"
		Team1TradeSelRow = Team1TradeGrid.HitTest(e.X, e.Y).RowIndex
		If Team1TradeGrid.HitTest(e.X, e.Y).RowIndex >= 0 Then
			iSelectedRow = Team1TradeGrid.HitTest(e.X, e.Y).RowIndex
			Team1TradeGrid.DoDragDrop(Team1TradeSelRow, DragDropEffects.Move)
		End If
	End Sub
	
	Private Sub Team1Grid_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Team1Grid.DragOver
		e.Effect = DragDropEffects.Move
	End Sub
	
	Private Sub Team1Grid_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Team1Grid.DragDrop
		' Trade rows go back through RemoveFromTrade. Block rows go back only for a human-owned
		' team.
		If sDragFrom = "trade" Then
			RemoveFromTrade()
		ElseIf sDragFrom = "block" AndAlso TeamList.Item(cmbTeam1.SelectedValue).HumanOwned Then
			RemoveFromTradeBlock()
		End If
		' Only this target clears sDragFrom. The other drop targets leave it set until the next
		' MouseDown.
		sDragFrom = ""
	End Sub
	
	Private Sub Team1TradeGrid_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Team1TradeGrid.SelectionChanged
		If Team1TradeGrid.CurrentRow IsNot Nothing Then
			' This handler only tracks selection and does not refresh the player card.
			Team1TradeSelRow = Team1TradeGrid.CurrentRow.Index
			If Team1TradeGrid.CurrentRow.Index >= 0 Then
				iSelectedRow = Team1TradeGrid.CurrentRow.Index
			End If
		End If
	End Sub
	
	''' <summary>
	''' No selected-row field is stored for the block grid. The drop handlers here read sDragFrom
	''' rather than the row index passed as drag data.
	''' </summary>
	Private Sub Team1TradeBlock_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Team1TradeBlock.MouseDown
		sDragFrom = "block"
		If Team1TradeBlock.HitTest(e.X, e.Y).RowIndex >= 0 Then
			iSelectedRow = Team1TradeBlock.HitTest(e.X, e.Y).RowIndex
			Team1TradeBlock.DoDragDrop(Team1TradeBlock.HitTest(e.X, e.Y).RowIndex, DragDropEffects.Move)
		End If
	End Sub
	
	Private Sub Team1TradeBlock_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Team1TradeBlock.SelectionChanged
		If Team1TradeBlock.CurrentRow IsNot Nothing AndAlso Team1TradeBlock.CurrentRow.Index >= 0 Then
			iSelectedRow = Team1TradeBlock.CurrentRow.Index
		End If
	End Sub
	
	''' <summary>
	''' Mirrors Team1Grid_MouseDown for the second roster, tagging drags "t2" and filling the card
	''' controls ending in 1.
	''' </summary>
	Private Sub Team2Grid_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Team2Grid.MouseDown
		sDragFrom = "t2"
		Team2SelRow = Team2Grid.HitTest(e.X, e.Y).RowIndex
		If Team2Grid.HitTest(e.X, e.Y).RowIndex >= 0 Then
			If LastMouseX = e.X And LastMouseY = e.Y Then
				If Team2Grid.Item(3, Team2Grid.HitTest(e.X, e.Y).RowIndex).Value < 10000 Then
					txtSelectedPlayer.Text = Team2Grid.Item(3, Team2Grid.HitTest(e.X, e.Y).RowIndex).Value
					If League.GameDate = 9 Then
						If PlayerList.Item(Team2Grid.Item(3, Team2Grid.HitTest(e.X, e.Y).RowIndex).Value).GetExperience(1) = 0 And PlayerList.Item(Team2Grid.Item(3, Team2Grid.HitTest(e.X, e.Y).RowIndex).Value).DraftYear = League.SeasonID Then
							My.Forms.frmRookieCard.txtPID.Text = txtSelectedPlayer.Text
							My.Forms.frmRookieCard.Visible = False
							My.Forms.frmRookieCard.ShowCard(0, False)
							My.Forms.frmRookieCard.butNextPlayer.Enabled = False
							My.Forms.frmRookieCard.butPrevPlayer.Enabled = False
						Else
							My.Forms.frmPlayerCard.Visible = False
							My.Forms.frmPlayerCard.txtPID.Text = txtSelectedPlayer.Text
							My.Forms.frmPlayerCard.FormatCard()
							My.Forms.frmPlayerCard.ShowCard(0, False)
							My.Forms.frmPlayerCard.butNextPlayer.Enabled = False
							My.Forms.frmPlayerCard.butPrevPlayer.Enabled = False
						End If
					Else
						My.Forms.frmPlayerCard.Visible = False
						My.Forms.frmPlayerCard.txtPID.Text = txtSelectedPlayer.Text
						My.Forms.frmPlayerCard.FormatCard()
						My.Forms.frmPlayerCard.ShowCard(0, False)
					End If
				End If
			Else
				LastMouseX = e.X
				LastMouseY = e.Y
				iSelectedRow = Team2Grid.HitTest(e.X, e.Y).RowIndex
				PopulatePlayerCard(2)
				Team2Grid.DoDragDrop(Team2SelRow, DragDropEffects.Move)
			End If
		End If
	End Sub
	
	''' <summary>
	''' DragOver accepts every drag as a move whatever its source. Only a drop handler can filter by
	''' sDragFrom.
	''' </summary>
	Private Sub Team2TradeGrid_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Team2TradeGrid.DragOver
		e.Effect = DragDropEffects.Move
	End Sub
End Class
