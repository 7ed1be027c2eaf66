Option Strict Off
Option Explicit On
Partial Public Class frmTrades
	Inherits System.Windows.Forms.Form
	
	' a trade block player is being added to the players roster.
	
	Private Sub DoTeamSelected(ByVal e As Short)
		Dim i1, i, k, i2 As Short
		Dim TradeBlock As String
		Dim PlayerName As String
		Dim strYear As String
		Dim lPick As Short
		
		Dim UserPlayer As clsPlayer
		
		If e = 1 Then
			
			''''''''''''''''''''''''''''''''
			'*****Team 1 is selected.*****
			''''''''''''''''''''''''''''''''
			
			'Clear the table so we don't have any duplicate rows
			dtTeam1.Clear()
			dtTeam1Trade.Clear()
			dtTeam1Block.Clear()
			'Put the new teams salary into the label.
			labTeam1Salary.Text = "-----"
			
			strYear = "" 'Initialize this variable.
			
			Dim oldLogo0 As System.Drawing.Image = imgTeamLogo0.Image
			If FileExists((League.GetLogoPath & TeamList.Item(cmbTeam1.SelectedValue).GetLogoPath)) Then
				' Bitmap.FromFile keeps the logo file open for as long as the image is alive.
				imgTeamLogo0.Image = System.Drawing.Bitmap.FromFile(League.GetLogoPath & TeamList.Item(cmbTeam1.SelectedValue).GetLogoPath)
			Else
				imgTeamLogo0.Image = Nothing
			End If
			If oldLogo0 IsNot Nothing Then oldLogo0.Dispose()
			
			k = -1 'Set this variable.
			
			i1 = cmbTeam1.SelectedValue
			'When a new team is selected, refill the roster with the new data.
			For i = 1 To TeamList.Item(i1).NumPlayers
				
				'Increment the row index.
				k = k + 1
				
				UserPlayer = PlayerList.Item(TeamList.Item(i1).GetCurrentPlayers(i))
				
				TradeBlock = "N"
				' bNinetyDayRule holds League.NinetyDayRule as copied in FormatPage, so while the two still
				' agree this marks the player only when his own ninety-day flag is True.
				If UserPlayer.NinetyDayNoTrade = bNinetyDayRule And League.NinetyDayRule = True Then
					TradeBlock = "Y"
				End If
				
				If UserPlayer.SixtyDayNoTrade = bSixtyDayRule And League.SixtyDayRule = True Then
					TradeBlock = "Y"
				End If
				
				If UserPlayer.ThirtyDayNoTrade = bThirtyDayRule And League.ThirtyDayRule = True Then
					TradeBlock = "Y"
				End If
				
				'*** If it's a long term player model, setting is overridden.
				If League.FinanceModel = 1 Then
					' Finance model 1 clears the mark after all three day rules, so no player is
					' starred under that model.
					TradeBlock = "N"
				End If
				
				PlayerName = UserPlayer.GetFirstName & " " & UserPlayer.GetLastName
				
				If TradeBlock = "Y" Then
					PlayerName = PlayerName & "*"
				End If
				
				' Player rows have these columns: position, name with "*" when barred, first
				' contract year, PlayerID, the Y/N no-trade flag, and the trade score.
				dtTeam1.Rows.Add(New Object(){ConvertPosition(UserPlayer.Position), PlayerName, Format(UserPlayer.GetContractYear(1), "0,000"), UserPlayer.PlayerID, TradeBlock, modCPUTradeAI.GetScore(UserPlayer.PlayerID)})
				If UserPlayer.TradeBlock = True Then
					' k is the zero-based index of the row just added to dtTeam1, so iSelectedRow points at
					' this player when AddToTradeBlock runs.
					iSelectedRow = k
					AddToTradeBlock()
				End If
				
				UserPlayer = Nothing
			Next i
			
			labTeam1Cap.Text = Format(TeamList.Item(i1).CapStatus, "0,000")

			'Load draft picks.
			For i = 1 To 6
				For i2 = 1 To League.NumTeams
					' This lists every pick now held by team i1, with i2 being the team whose
					' draft slot it is.
					If TeamList.Item(i2).GetDraftPicks(i) = i1 Then
						k = k + 1
						
						'If the Gamedate is less than 9 then show predraft picks. Then the user can trade picks
						'Before the draft happens.
						If League.GameDate > 9 Then
							If i <= 2 Then
								strYear = League.SeasonID + 1
							ElseIf i > 2 And i <= 4 Then 
								strYear = League.SeasonID + 2
							ElseIf i > 4 Then 
								strYear = League.SeasonID + 3
							End If
							
							If i = 1 Or i = 3 Or i = 5 Then
								PlayerName = "1st round pick(" & TeamList.Item(i2).GetTeamAbbrev & ")"
								'The higher the rank is the lower the pick value is so higher ranking teams can draft the best
								'players.
								If TeamList.Item(i2).DraftRank = 1 Then
									lPick = 110
								ElseIf (TeamList.Item(i2).DraftRank / iTeamCount) <= 0.17 Then 
									lPick = 100
								ElseIf (TeamList.Item(i2).DraftRank / iTeamCount) > 0.17 And (TeamList.Item(i2).DraftRank / iTeamCount) <= 0.34 Then 
									lPick = 80
								ElseIf (TeamList.Item(i2).DraftRank / iTeamCount) > 0.34 And (TeamList.Item(i2).DraftRank / iTeamCount) <= 0.51 Then 
									lPick = 65
								ElseIf (TeamList.Item(i2).DraftRank / iTeamCount) > 0.51 And (TeamList.Item(i2).DraftRank / iTeamCount) <= 0.68 Then 
									lPick = 50
								ElseIf (TeamList.Item(i2).DraftRank / iTeamCount) > 0.68 And (TeamList.Item(i2).DraftRank / iTeamCount) <= 0.85 Then 
									lPick = 40
								Else
									lPick = 35
								End If
								
							Else
								PlayerName = "2nd round pick(" & TeamList.Item(i2).GetTeamAbbrev & ")"
								' Second-round picks use the same bands but are worth far less,
								' and the worst band is worth 0.
								If (TeamList.Item(i2).DraftRank / iTeamCount) <= 0.17 Then 
									lPick = 8
								ElseIf (TeamList.Item(i2).DraftRank / iTeamCount) > 0.17 And (TeamList.Item(i2).DraftRank / iTeamCount) <= 0.34 Then 
									lPick = 6
								ElseIf (TeamList.Item(i2).DraftRank / iTeamCount) > 0.34 And (TeamList.Item(i2).DraftRank / iTeamCount) <= 0.51 Then 
									lPick = 4
								ElseIf (TeamList.Item(i2).DraftRank / iTeamCount) > 0.51 And (TeamList.Item(i2).DraftRank / iTeamCount) <= 0.68 Then 
									lPick = 3
								ElseIf (TeamList.Item(i2).DraftRank / iTeamCount) > 0.68 And (TeamList.Item(i2).DraftRank / iTeamCount) <= 0.85 Then 
									lPick = 2
								Else
									lPick = 0
								End If
							End If
						Else 'Else the draft has not happened yet.
							' Before or during the draft, slots 1-2 are the current season, so
							' season S shows S, S+1 and S+2.
							If i <= 2 Then
								strYear = League.SeasonID + 0
							ElseIf i > 2 And i <= 4 Then 
								strYear = League.SeasonID + 1
							ElseIf i > 4 Then 
								strYear = League.SeasonID + 2
							End If
							
							If i = 1 Or i = 3 Or i = 5 Then
								If i = 1 Then
									' On GameDate 9 the pick numbers come from frmCollegeDraft;
									' otherwise they come from the predraft order.
									If League.GameDate = 9 Then
										PlayerName = "1st round pick(#" & frmCollegeDraft.GetTradePicks(i2, 1) & ")"
										lPick = modCPUTradeAI.GetScore(PickValue(frmCollegeDraft.GetTradePicks(i2, 1)))
									Else
										PlayerName = "1st round pick(#" & GetPreDraftTradePicks(i2, 1) & ")"
										lPick = modCPUTradeAI.GetScore(PickValue(GetPreDraftTradePicks(i2, 1)))
									End If
								Else
									If League.GameDate = 9 Then
										PlayerName = "1st round pick(" & TeamList.Item(i2).GetTeamAbbrev & ")"
										'Treat each Pick as 90% of the chance of seeing the top pick so roster players will be picked first in trades
										'before draft picks.
										lPick = Int(modCPUTradeAI.GetScore(PickValue(frmCollegeDraft.GetTradePicks(i2, 1))) * 0.9)
									Else
										PlayerName = "1st round pick(" & TeamList.Item(i2).GetTeamAbbrev & ")"
										'Treat each Pick as 90% of the chance of seeing the top pick so roster players will be picked first in trades
										'before draft picks.
										lPick = Int(modCPUTradeAI.GetScore(PickValue(GetPreDraftTradePicks(i2, 1))) * 0.9)
									End If
								End If
							Else
								If i = 2 Then
									If League.GameDate = 9 Then
										PlayerName = "2nd round pick(#" & frmCollegeDraft.GetTradePicks(i2, 2) & ")"
										' A current second-rounder is worth a quarter of the score
										' of that team's current second-round pick number; a score
										' of 40 gives 10.
										lPick = Int(modCPUTradeAI.GetScore(PickValue(frmCollegeDraft.GetTradePicks(i2, 2))) / 4)
									Else
										PlayerName = "2nd round pick(#" & GetPreDraftTradePicks(i2, 2) & ")"
										lPick = Int(modCPUTradeAI.GetScore(PickValue(GetPreDraftTradePicks(i2, 2))) / 4)
									End If
								Else
									If League.GameDate = 9 Then
										PlayerName = "2nd round pick(" & TeamList.Item(i2).GetTeamAbbrev & ")"
										' 0.225 is 90% of the quarter used for the current
										' second-rounder; a score of 40 gives 9.
										lPick = Int(modCPUTradeAI.GetScore(PickValue(frmCollegeDraft.GetTradePicks(i2, 2))) * 0.225)
									Else
										PlayerName = "2nd round pick(" & TeamList.Item(i2).GetTeamAbbrev & ")"
										lPick = Int(modCPUTradeAI.GetScore(PickValue(GetPreDraftTradePicks(i2, 2))) * 0.225)
									End If
								End If
							End If
						End If
						
						' Pick rows reuse the player columns: the year goes in the position
						' column, salary is 0, slot plus 10000 goes in the ID column, and the
						' original team's number goes in the no-trade column.
						dtTeam1.Rows.Add(New Object(){strYear, PlayerName, 0, i + 10000, i2, lPick})

					End If
				Next i2
			Next i
			
			If cmbTeam1.SelectedValue = cmbTeam2.SelectedValue Then
				'If the teams are the same
				If (cmbTeam2.SelectedIndex <> 0) Then
					cmbTeam2.SelectedIndex = 0
				Else
					cmbTeam2.SelectedIndex = 1
				End If
			End If
		ElseIf e = 2 Then 
			''''''''''''''''''''''''''''''''
			'*****Team 2 is selected.*****
			''''''''''''''''''''''''''''''''
			
			'Clear the table so we don't have any duplicate rows
			dtTeam2.Clear()
			dtTeam2Trade.Clear()
			dtTeam2Block.Clear()
			
			'Put the new teams salary into the label.
			labTeam2Salary.Text = "-----"
			
			strYear = ""
			
			Dim oldLogo1 As System.Drawing.Image = imgTeamLogo1.Image
			If FileExists((League.GetLogoPath & TeamList.Item(cmbTeam2.SelectedValue).GetLogoPath)) Then
				imgTeamLogo1.Image = System.Drawing.Bitmap.FromFile(League.GetLogoPath & TeamList.Item(cmbTeam2.SelectedValue).GetLogoPath)
			Else
				imgTeamLogo1.Image = Nothing
			End If
			If oldLogo1 IsNot Nothing Then oldLogo1.Dispose()
			
			k = -1 'Initialize this variable.
			
			i1 = cmbTeam2.SelectedValue
			For i = 1 To TeamList.Item(i1).NumPlayers
				
				k = k + 1
				
				UserPlayer = PlayerList.Item(TeamList.Item(i1).GetCurrentPlayers(i))
				
				TradeBlock = "N"
				If UserPlayer.NinetyDayNoTrade = bNinetyDayRule And League.NinetyDayRule = True Then
					TradeBlock = "Y"
				End If
				If UserPlayer.SixtyDayNoTrade = bSixtyDayRule And League.SixtyDayRule = True Then
					TradeBlock = "Y"
				End If
				
				If UserPlayer.ThirtyDayNoTrade = bThirtyDayRule And League.ThirtyDayRule = True Then
					TradeBlock = "Y"
				End If
				
				'*** If it's a long term player model, setting is overridden.
				If League.FinanceModel = 1 Then
					TradeBlock = "N"
				End If
				
				PlayerName = UserPlayer.GetFirstName & " " & UserPlayer.GetLastName
				If TradeBlock = "Y" Then
					PlayerName = PlayerName & "*"
				End If
				
				' The columns here match the team 1 table. Only this team's tables and labels
				' change; team 1's side is untouched.
				dtTeam2.Rows.Add(New Object(){ConvertPosition(UserPlayer.Position), PlayerName, Format(UserPlayer.GetContractYear(1), "0,000"), UserPlayer.PlayerID, TradeBlock, modCPUTradeAI.GetScore(UserPlayer.PlayerID)})
				
				If UserPlayer.TradeBlock = True Then
					iSelectedRow = k
					butTeam2AddTradeBlock_Click()
				End If
				
				UserPlayer = Nothing
			Next i
			
			labTeam2Cap.Text = Format(TeamList.Item(i1).CapStatus, "0,000")

			For i = 1 To 6
				For i2 = 1 To League.NumTeams
					If TeamList.Item(i2).GetDraftPicks(i) = i1 Then
						k = k + 1
						
						If League.GameDate > 9 Then
							If i <= 2 Then
								strYear = League.SeasonID + 1
							ElseIf i > 2 And i <= 4 Then 
								strYear = League.SeasonID + 2
							ElseIf i > 4 Then 
								strYear = League.SeasonID + 3
							End If
							
							If i = 1 Or i = 3 Or i = 5 Then
								PlayerName = "1st round pick(" & TeamList.Item(i2).GetTeamAbbrev & ")"
								If TeamList.Item(i2).DraftRank = 1 Then
									lPick = 110
								ElseIf (TeamList.Item(i2).DraftRank / iTeamCount) <= 0.17 Then 
									lPick = 100
								ElseIf (TeamList.Item(i2).DraftRank / iTeamCount) > 0.17 And (TeamList.Item(i2).DraftRank / iTeamCount) <= 0.34 Then 
									lPick = 80
								ElseIf (TeamList.Item(i2).DraftRank / iTeamCount) > 0.34 And (TeamList.Item(i2).DraftRank / iTeamCount) <= 0.51 Then 
									lPick = 65
								ElseIf (TeamList.Item(i2).DraftRank / iTeamCount) > 0.51 And (TeamList.Item(i2).DraftRank / iTeamCount) <= 0.68 Then 
									lPick = 50
								ElseIf (TeamList.Item(i2).DraftRank / iTeamCount) > 0.68 And (TeamList.Item(i2).DraftRank / iTeamCount) <= 0.85 Then 
									lPick = 40
								Else
									lPick = 35
								End If
								
							Else
								PlayerName = "2nd round pick(" & TeamList.Item(i2).GetTeamAbbrev & ")"
								If (TeamList.Item(i2).DraftRank / iTeamCount) <= 0.17 Then 
									lPick = 8
								ElseIf (TeamList.Item(i2).DraftRank / iTeamCount) > 0.17 And (TeamList.Item(i2).DraftRank / iTeamCount) <= 0.34 Then 
									lPick = 6
								ElseIf (TeamList.Item(i2).DraftRank / iTeamCount) > 0.34 And (TeamList.Item(i2).DraftRank / iTeamCount) <= 0.51 Then 
									lPick = 4
								ElseIf (TeamList.Item(i2).DraftRank / iTeamCount) > 0.51 And (TeamList.Item(i2).DraftRank / iTeamCount) <= 0.68 Then 
									lPick = 3
								ElseIf (TeamList.Item(i2).DraftRank / iTeamCount) > 0.68 And (TeamList.Item(i2).DraftRank / iTeamCount) <= 0.85 Then 
									lPick = 2
								Else
									lPick = 0
								End If
							End If
						Else
							If i <= 2 Then
								strYear = League.SeasonID + 0
							ElseIf i > 2 And i <= 4 Then 
								strYear = League.SeasonID + 1
							ElseIf i > 4 Then 
								strYear = League.SeasonID + 2
							End If
							
							If i = 1 Or i = 3 Or i = 5 Then
								If i = 1 Then
									If League.GameDate = 9 Then
										PlayerName = "1st round pick(#" & frmCollegeDraft.GetTradePicks(i2, 1) & ")"
										lPick = modCPUTradeAI.GetScore(PickValue(frmCollegeDraft.GetTradePicks(i2, 1)))
									Else
										PlayerName = "1st round pick(#" & GetPreDraftTradePicks(i2, 1) & ")"
										lPick = modCPUTradeAI.GetScore(PickValue(GetPreDraftTradePicks(i2, 1)))
									End If
								Else
									If League.GameDate = 9 Then
										PlayerName = "1st round pick(" & TeamList.Item(i2).GetTeamAbbrev & ")"
										lPick = Int(modCPUTradeAI.GetScore(PickValue(frmCollegeDraft.GetTradePicks(i2, 1))) * 0.9)
									Else
										PlayerName = "1st round pick(" & TeamList.Item(i2).GetTeamAbbrev & ")"
										lPick = Int(modCPUTradeAI.GetScore(PickValue(GetPreDraftTradePicks(i2, 1))) * 0.9)
									End If
								End If
							Else
								If i = 2 Then
									If League.GameDate = 9 Then
										PlayerName = "2nd round pick(#" & frmCollegeDraft.GetTradePicks(i2, 2) & ")"
										lPick = Int(modCPUTradeAI.GetScore(PickValue(frmCollegeDraft.GetTradePicks(i2, 2))) / 4)
									Else
										PlayerName = "2nd round pick(#" & GetPreDraftTradePicks(i2, 2) & ")"
										lPick = Int(modCPUTradeAI.GetScore(PickValue(GetPreDraftTradePicks(i2, 2))) / 4)
									End If
								Else
									If League.GameDate = 9 Then
										PlayerName = "2nd round pick(" & TeamList.Item(i2).GetTeamAbbrev & ")"
										lPick = Int(modCPUTradeAI.GetScore(PickValue(frmCollegeDraft.GetTradePicks(i2, 2))) * 0.225)
									Else
										PlayerName = "2nd round pick(" & TeamList.Item(i2).GetTeamAbbrev & ")"
										lPick = Int(modCPUTradeAI.GetScore(PickValue(GetPreDraftTradePicks(i2, 2))) * 0.225)
									End If
								End If
							End If
						End If
						
						dtTeam2.Rows.Add(New Object(){strYear, PlayerName, 0, i + 10000, i2, lPick})
					End If
				Next i2
			Next i
			
			'Check to see if the same team is being selected twice.
			If (i1) = cmbTeam1.SelectedValue Then
				
				'If the teams are the same
				If (cmbTeam2.SelectedIndex = League.NumTeams - 1) Then
					
					cmbTeam2.SelectedIndex = cmbTeam2.SelectedIndex - 1
				Else
					cmbTeam2.SelectedIndex = cmbTeam2.SelectedIndex + 1
				End If
			End If
		End If
	End Sub
	
	Private Sub butClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butClose.Click
		
		
		modAudio.PlayNonLoopSound(True, "\audio\interface\beep.wav")
		
		'******* This segmet of code will refresh the roster if the user clears the
		'******* form with the roster button.
		If txtWord.Text = "roster" Then
			frmRoster.FillForm()
		End If
		
		Me.Close()
	End Sub
	
	Private Sub frmTrades_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Me.MdiParent = frmBackground 'This command sets the mdi child.
		' The .res file must be an image format that Bitmap.FromFile can read.
		Me.BackgroundImage = System.Drawing.Bitmap.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/trades.res")
		Me.Left = 3
		Me.Top = 26
	End Sub
	
	Public Sub FormatPage()
		Dim i As Short
		Dim j, d As Short 'Generic Counter.
		Dim ITeams() As Short 'This array stores the teams sorted by name.
		Dim ATemp() As String 'Stores the teams in alphabetical order by city name.
		Dim strTeamName As String
		Dim lTemp As Short
		Dim sTemp As String
		Dim i1 As Short
		
		' Both arrays are 1-based to match TeamList, and index 0 is left unused.
		ReDim ATemp(League.NumTeams)
		ReDim ITeams(League.NumTeams)
		
		'Initialize the variable
		ggu = False
		
		If League.GameDate <> 9 Then
			SortCPUWants()
		End If
		
		
		For d = 1 To League.NumTeams
			
			'Place the team names in the array.
			ATemp(d) = TeamList.Item(d).GetCityName & " " & TeamList.Item(d).GetTeamName
			ITeams(d) = TeamList.Item(d).TeamID
		Next d
		
		' This is a bubble sort with NumTeams passes. It swaps names and IDs together, so
		' ITeams(j) stays the team whose name is ATemp(j).
		For d = 1 To League.NumTeams
			For i1 = 1 To League.NumTeams - 1
				If ATemp(i1) > ATemp(i1 + 1) Then
					sTemp = ATemp(i1)
					ATemp(i1) = ATemp(i1 + 1)
					ATemp(i1 + 1) = sTemp
					
					lTemp = ITeams(i1)
					ITeams(i1) = ITeams(i1 + 1)
					ITeams(i1 + 1) = lTemp
				End If
			Next i1
		Next d
		
		Team1Items.Clear()
		Team2Items.Clear()
		' Items.Clear throws while a DataSource is bound, so the bindings are dropped first.
		cmbTeam1.DataSource = Nothing
		cmbTeam2.DataSource = Nothing
		cmbTeam1.Items.Clear()
		cmbTeam2.Items.Clear()
		
		i = 0 'Initialize this variable.
		
		For j = 1 To League.NumTeams
			strTeamName = ATemp(j)
			
			'code added for multiplayer if teamlist.item(itemsorted(j)).gmid = userloaded then additem
			' because otherwise we are adding the teams/have those added as if the user elst controls every team.
			
			If (TeamList.Item(ITeams(j)).GMID = UserLoaded) Or (UserLoaded = 0) Then
				i = i + 1
				Team1Items.Add(New ValueDescriptionPair(ITeams(j), strTeamName))
			End If
			Team2Items.Add(New ValueDescriptionPair(ITeams(j), strTeamName))
		Next j
		
		' Once these members are set, SelectedValue is the team ID that DoTeamSelected passes to
		' TeamList.Item.
		With cmbTeam1
			.DisplayMember = "Description"
			.ValueMember = "Value"
			.DataSource = Team1Items
		End With
		
		With cmbTeam2
			.DisplayMember = "Description"
			.ValueMember = "Value"
			.DataSource = Team2Items
		End With
		
		' DoTeamSelected compares players' no-trade flags against these copies and uses iTeamCount to
		' scale draft ranks, so they must be set before any team is shown.
		iTeamCount = League.NumTeams
		bNinetyDayRule = League.NinetyDayRule
		bSixtyDayRule = League.SixtyDayRule
		bThirtyDayRule = League.ThirtyDayRule
		bConsecutivePicksRule = League.ConsecutivePicksRule
		
		' In a multiplayer league with a user loaded, the trade button stays disabled.
		If (League.IsMPLeague = True) And (UserLoaded <> 0) Then
			butMakeTrade.Enabled = False
		Else
			butMakeTrade.Enabled = True
		End If
		
		GetGrids()
		
		' ggu is False while the lists are rebuilt and becomes True only after GetGrids
		' finishes.
		ggu = True
	End Sub
End Class
