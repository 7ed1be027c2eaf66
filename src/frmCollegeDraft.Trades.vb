' Drives the trade side of the draft screen. It grades a rookie's draft credit from a save
' database, rebuilds the pick order and ticker text, and ranks free agents into pick values. It
' also decides which players on computer-run teams go on the trade block. SaveTradeBlock copies
' every player's block flag into aTradeBlock before overwriting it, TradeBlockAvailable recomputes
' flags from that copy and may start CPU trades, and RestoreTradeBlock writes the copy back.
' Offers pass through ShowOfferedTrade into PickTrade and TradeOfferDT, and butViewOffer_Click
' reads those rows back by column position for frmTrades.
Option Strict Off
Option Explicit On
Partial Public Class frmCollegeDraft
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Reads and writes go straight through to iOverallPick, so both names always hold the same
	''' pick.
	''' </summary>
	Private Property iOnPick As Short
		Get
			Return iOverallPick
		End Get
		Set(ByVal value As Short)
			iOverallPick = value
		End Set
	End Property
	Dim NBADraftType As Short
	Dim ScreenType As String
	Dim ScreenDestination As Short

	Private Structure teValue
		Dim DPressure As Short
	End Structure
	
	Private Structure teNeed
		Dim OtherPosCred() As Short
		Dim NumAtPos() As Short
		
		''' <summary>
		''' Must run before OtherPosCred or NumAtPos is indexed; ReDim to 5 gives slots 0 to 5, so
		''' positions 1 to 5 fit.
		''' </summary>
		Sub Initialize()
			ReDim OtherPosCred(5)
			ReDim NumAtPos(5)
		End Sub
	End Structure
	
	''' <summary>
	''' Indexed by team number in TradeBlockAvailable, where each team's OtherPosCred thresholds
	''' decide whether a player stays off the block.
	''' </summary>
	Private ReadOnly Property CPUNeed As teNeed()
		Get
			Return tTeamNeeds
		End Get
	End Property
	
	Private Structure teRookies
		Dim PID As Short
		Dim FirstName As String
		Dim LastName As String
		Dim Position As String
		Dim PositionNumber As Short
		Dim DepthPG As Boolean
		Dim DepthSG As Boolean
		Dim DepthSF As Boolean
		Dim DepthPF As Boolean
		Dim DepthC As Boolean
		Dim Age As Short
		Dim DisplayHeight As String
		Dim Weight As Short
		Dim Height As Short
		Dim College As String
		Dim WorkEthic As Short
		Dim Defender As Short
		Dim PrefPost As Short
		Dim PrefDrive As Short
		Dim PrefPerim As Short
		Dim Credits As Integer
		Dim CoachCredits As Integer
		Dim Drafted As Boolean
		Dim Team As Short
		Dim PPG As Double
		Dim APG As Double
		Dim RPG As Double
		Dim SPG As Double
		Dim BPG As Double
		Dim WSSNRank As Short
		Dim TeamRank As Short
	End Structure

	''' <summary>
	''' Slots 1 to 100 are used by ShowOfferedTrade; iTeam = 0 marks a free slot, and slots are
	''' filled in order, so the first free one ends the used run.
	''' </summary>
	Private PickTrade(100) As teTradePool
	Private Structure teTradePool
		Dim iTeam As Short
		Dim sTrade As String
	End Structure
	
	''' <summary>
	''' Tick counters: ShowTrade resets TradeAlert to 0, TradeTimer adds one per tick and acts at
	''' 10, and the close buttons push a counter up to 8.
	''' </summary>
	Dim CommentAlert As Short
	
	Dim TradeAlert As Short
	
	Dim bTradeAllowed As Boolean
	''' <summary>
	''' Holds, per PlayerList index, the block flag saved by SaveTradeBlock, which RestoreTradeBlock
	''' later puts back.
	''' </summary>
	Dim aTradeBlock() As Boolean
	Dim bTradeBlockScreen As Boolean
	
	Private ReadOnly Property RoundLabel As System.Windows.Forms.Label()
		Get
			Return labPicks
		End Get
	End Property

	Private TradeOfferDT As DataTable

	''' <summary>
	''' Returns a grade 1 to 5 from banded values: 2000 and up gives 5, 1450 gives 4, 1050 gives 3,
	''' 600 gives 2, 0 gives 1, so 1500 credits gives 4. A negative value leaves Score at 0, as does
	''' any iType other than 1 or 2.
	''' </summary>
	Private Function GetDraftCredit(ByRef RookieID As Short, ByRef iType As Short) As Short
		Dim DBDatabase As DAO.Database
		Dim Rec_Renamed As DAO.Recordset
		Dim Score As Short

		If iType = 1 Then
			'Retrieve Undrafted Player Stats
			DBDatabase = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\commish.coa", True, True, ";pwd=DB_PASSWORD_PLACEHOLDER")
			'set table constraints
			Rec_Renamed = DBDatabase.OpenRecordset("SELECT Credits FROM Rookies WHERE RookieID = " & CStr(RookieID))
			If Rec_Renamed.Fields("Credits").Value >= 2000 Then
				Score = 5
			ElseIf Rec_Renamed.Fields("Credits").Value >= 1450 Then 
				Score = 4
			ElseIf Rec_Renamed.Fields("Credits").Value >= 1050 Then 
				Score = 3
			ElseIf Rec_Renamed.Fields("Credits").Value >= 600 Then 
				Score = 2
			ElseIf Rec_Renamed.Fields("Credits").Value >= 0 Then 
				Score = 1
			End If
			'Clean up
			Rec_Renamed.Close()
			' The DAO recordset and database are COM objects, so each is closed and then released
			' here.
			System.Runtime.InteropServices.Marshal.ReleaseComObject(Rec_Renamed)
			DBDatabase.Close()
			System.Runtime.InteropServices.Marshal.ReleaseComObject(DBDatabase)
		ElseIf iType = 2 Then 
			If UserLoaded > 0 Then
				DBDatabase = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\" & NonPlayerList.Item(UserLoaded).GetFirstName & "_" & NonPlayerList.Item(UserLoaded).GetLastName & ".coa", True, True, ";pwd=DB_PASSWORD_PLACEHOLDER")
				'set table constraints
				Rec_Renamed = DBDatabase.OpenRecordset("SELECT * FROM Scouted WHERE PlayerID = " & CStr(RookieID))
				If Rec_Renamed.Fields("Scouted").Value = True Then
					If Rec_Renamed.Fields("Potential").Value >= 2000 Then
						Score = 5
					ElseIf Rec_Renamed.Fields("Potential").Value >= 1450 Then 
						Score = 4
					ElseIf Rec_Renamed.Fields("Potential").Value >= 1050 Then 
						Score = 3
					ElseIf Rec_Renamed.Fields("Potential").Value >= 600 Then 
						Score = 2
					ElseIf Rec_Renamed.Fields("Potential").Value >= 0 Then 
						Score = 1
					End If
				Else
					' An unscouted player returns the stored OrigPotential as it is, without
					' banding.
					Score = CShort(Rec_Renamed.Fields("OrigPotential").Value)
				End If
				'Clean up
				Rec_Renamed.Close()
				System.Runtime.InteropServices.Marshal.ReleaseComObject(Rec_Renamed)
				DBDatabase.Close()
				System.Runtime.InteropServices.Marshal.ReleaseComObject(DBDatabase)
			Else
				' With no user loaded there is no scouting file to open, so the grade is 0.
				Score = 0
			End If
		End If

		GetDraftCredit = Score
		
	End Function
	
	''' <summary>
	''' Draft type 1 rebuilds both rounds; any other type rebuilds only round 2. Ticker entries sit
	''' one slot above their pick, so with 30 teams pick 31 is written at index 32 as "31. CITY
	''' TEAM".
	''' </summary>
	Public Sub UpdateDraftOrder()
		Dim i As Short
		Dim iTeam As Short
		If NBADraftType = 1 Then
			For iTeam = 1 To League.NumTeams
				If TeamList.Item(iTeam).GetDraftPicks(1) > 0 Then
					' Only a positive pick value overwrites the slot; otherwise intOrder keeps
					' what it already held.
					intOrder(iOrigTeamPicks(iTeam)) = TeamList.Item(iTeam).GetDraftPicks(1)
				End If
			Next iTeam

			For i = 2 To League.NumTeams + 1
				TickerList1(i) = "ROUND 1: "
				TickerList2(i) = CStr(i - 1) & ". " & UCase(TeamList.Item(intOrder(i - 1)).GetCityName & " " & TeamList.Item(intOrder(i - 1)).GetTeamName)
			Next i

			For iTeam = 1 To League.NumTeams
				If TeamList.Item(iTeam).GetDraftPicks(2) > 0 Then
					' Round 2 slots follow DraftRank: with 30 teams, rank 7 goes to overall slot
					' 37.
					intOrder(League.NumTeams + TeamList.Item(iTeam).DraftRank) = TeamList.Item(iTeam).GetDraftPicks(2)
				End If
			Next iTeam

			For i = 2 + League.NumTeams To League.NumTeams * 2 + 1
				TickerList1(i) = "ROUND 2: "
				TickerList2(i) = CStr(i - 1) & ". " & UCase(TeamList.Item(intOrder(i - 1)).GetCityName & " " & TeamList.Item(intOrder(i - 1)).GetTeamName)
			Next i
		Else
			For iTeam = 1 To League.NumTeams
				If TeamList.Item(iTeam).GetDraftPicks(2) > 0 Then
					intOrder(League.NumTeams + TeamList.Item(iTeam).DraftRank) = TeamList.Item(iTeam).GetDraftPicks(2)
				End If
			Next iTeam

			For i = 2 + League.NumTeams To League.NumTeams * 2 + 1
				TickerList1(i) = "ROUND 2: "
				TickerList2(i) = CStr(i - 1) & ". " & UCase(TeamList.Item(intOrder(i - 1)).GetCityName & " " & TeamList.Item(intOrder(i - 1)).GetTeamName)
			Next i
		End If
		
		Call DisplayDraftPicks()
		
	End Sub
	
	''' <summary>
	''' Shows the labels for picks already made in the current round. With 30 teams, pick 5 shows
	''' labels 0 to 3, and pick 35 also shows 0 to 3. On the first pick of a round the loop runs
	''' zero times.
	''' </summary>
	Private Sub DisplayDraftPicks()
		
		Dim i As Short
		
		If iOnPick - 1 <= League.NumTeams Then
			For i = 0 To iOnPick - 2
				RoundLabel(i).Visible = True
			Next i
		Else
			For i = 0 To iOnPick - League.NumTeams - 2
				RoundLabel(i).Visible = True
			Next i
		End If

	End Sub
	
	''' <summary>
	''' Fills PickValue(1 to 64) with the scores of players whose TeamID is 500, read from the
	''' sorted list. Scores are formatted as three digits, so text order matches numeric order.
	''' Fewer than 64 such players leave the rest at 0.
	''' </summary>
	Private Sub FillBestAvailable()
		Dim i As Short
		Dim OnLoop As Short
		Dim TotPlayers As Integer
		Dim PlayerScore(1000) As Short
		Dim PSCursor As Integer
		
		Dim Player As clsSortedList
		Player = New clsSortedList
		
		For OnLoop = 1 To 64
			PickValue(OnLoop) = 0
		Next OnLoop
		
		System.Array.Clear(PlayerScore, 0, PlayerScore.Length)
		Player.Clear()
		
		TotPlayers = 0
		For i = 1 To PlayerList.Count
			If PlayerList.Item(i).TeamID = 500 Then
				TotPlayers = TotPlayers + 1
				Dim cPlayer As clsPlayer
				cPlayer = PlayerList.Item(i)
				Player.Add(cPlayer.PlayerID, Format(modCPUTradeAI.GetScore(cPlayer.PlayerID), "000"))
				cPlayer = Nothing
			End If
		Next i
		
		' Lets the form repaint between the scoring loop and the sort.
		System.Windows.Forms.Application.DoEvents()
		
		Player.Sort()
		
		For PSCursor = 1 To TotPlayers
			PlayerScore(PSCursor) = 0
		Next 
		
		' Reads the list from its last entry back to its first, so PlayerScore(1) takes the entry
		' that sorts last.
		i = Player.Count()
		For PSCursor = 1 To Player.Count()
			PlayerScore(PSCursor) = CShort(CStr(Player.Item(i)))
			i = i - 1
		Next PSCursor

		For OnLoop = 1 To 64
			PickValue(OnLoop) = PlayerScore(OnLoop)
		Next OnLoop

	End Sub
	
	''' <summary>
	''' Returns an overall pick number. Round 1 comes from iOrigTeamPicks; any other round is
	''' NumTeams plus DraftRank, so 30 teams and rank 4 give 34.
	''' </summary>
	Public Function GetTradePicks(ByRef iPickTeam As Short, ByRef iPickRound As Short) As Short
		If iPickRound = 1 Then
			GetTradePicks = iOrigTeamPicks(iPickTeam)
		Else
			GetTradePicks = TeamList.Item(iPickTeam).DraftRank + League.NumTeams
		End If
	End Function

	Private Sub DraftGrid_ColumnHeaderMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DraftGrid.ColumnHeaderMouseClick
		' Sort by whichever header is clicked. Descending on certain fields and ascending on others
		If e.ColumnIndex = 0 Then
			'sort posid ascending
			DraftGrid.Sort(DraftGrid.Columns("posid"), ComponentModel.ListSortDirection.Ascending)
		ElseIf e.ColumnIndex = 1 Then 
			'sort lname ascending
			DraftGrid.Sort(DraftGrid.Columns("lname"), ComponentModel.ListSortDirection.Ascending)
		ElseIf e.ColumnIndex = 2 Then 
			'sort college ascending
			DraftGrid.Sort(DraftGrid.Columns("college"), ComponentModel.ListSortDirection.Ascending)
		ElseIf e.ColumnIndex = 4 Then 
			' These headers sort on a named column rather than the clicked one; columns 3 and 5
			' fall through to the final branch and sort descending by their own index.
			DraftGrid.Sort(DraftGrid.Columns("dht"), ComponentModel.ListSortDirection.Descending)
		ElseIf e.ColumnIndex = 6 Then 
			DraftGrid.Sort(DraftGrid.Columns("dPPG"), ComponentModel.ListSortDirection.Descending)
		ElseIf e.ColumnIndex = 7 Then 
			DraftGrid.Sort(DraftGrid.Columns("dAPG"), ComponentModel.ListSortDirection.Descending)
		ElseIf e.ColumnIndex = 8 Then 
			DraftGrid.Sort(DraftGrid.Columns("dRPG"), ComponentModel.ListSortDirection.Descending)
		ElseIf e.ColumnIndex = 9 Then 
			DraftGrid.Sort(DraftGrid.Columns("dSPG"), ComponentModel.ListSortDirection.Descending)
		ElseIf e.ColumnIndex = 10 Then 
			DraftGrid.Sort(DraftGrid.Columns("dBPG"), ComponentModel.ListSortDirection.Descending)
		Else
			DraftGrid.Sort(DraftGrid.Columns(e.ColumnIndex), ComponentModel.ListSortDirection.Descending)
		End If

	End Sub
	
	''' <summary>
	''' Players on league teams get their flag saved, then the live flag is forced off for
	''' computer-run or auto-managed teams and on for human teams. Every other player is saved and
	''' set as off. Must run before RestoreTradeBlock, which reads the same array.
	''' </summary>
	Private Sub SaveTradeBlock()
		Dim iOnPlayer As Short
		
		For iOnPlayer = 1 To PlayerList.Count
			If (PlayerList.Item(iOnPlayer).TeamID > 0) And (PlayerList.Item(iOnPlayer).TeamID <= League.NumTeams) Then
				aTradeBlock(iOnPlayer) = PlayerList.Item(iOnPlayer).TradeBlock
				If (Not NonPlayerList.Item(TeamList.Item(PlayerList.Item(iOnPlayer).TeamID).GMID).IsHuman) Or (League.AutoManage = True) Then
					PlayerList.Item(iOnPlayer).TradeBlock = False
				ElseIf (NonPlayerList.Item(TeamList.Item(PlayerList.Item(iOnPlayer).TeamID).GMID).IsHuman) Then 
					PlayerList.Item(iOnPlayer).TradeBlock = True
				End If
			Else
				aTradeBlock(iOnPlayer) = False
				PlayerList.Item(iOnPlayer).TradeBlock = False
			End If
		Next iOnPlayer

		Call TradeBlockAvailable()

	End Sub
	
	Private Sub RestoreTradeBlock()
		
		Dim iOnPlayer As Short
		
		For iOnPlayer = 1 To PlayerList.Count
			PlayerList.Item(iOnPlayer).TradeBlock = aTradeBlock(iOnPlayer)
		Next iOnPlayer
		
	End Sub
	
	''' <summary>
	''' Clears pending offers and recomputes block flags for computer-run or auto-managed teams.
	''' Players already on the block, or with no experience, are left alone; a saved flag puts a
	''' player back on.
	''' </summary>
	Private Sub TradeBlockAvailable()
		bTradeAllowed = False
		Call TradeOfferDT.Clear()

		Dim bFreeze As Boolean
		Dim iOnTeam As Short
		Dim iOnPlayer As Short
		Dim iScore As Integer
		Dim iPsn As Short
		For iOnTeam = 1 To League.NumTeams
			If ((Not NonPlayerList.Item(TeamList.Item(iOnTeam).GMID).IsHuman) Or League.AutoManage = True) Then
				For iOnPlayer = CShort(1) To CShort(TeamList.Item(iOnTeam).NumPlayers)
					With PlayerList.Item(TeamList.Item(iOnTeam).GetCurrentPlayers(iOnPlayer))
						If .TradeBlock = False Then
							If aTradeBlock(.PlayerID) = True Then
								.TradeBlock = True
							ElseIf .GetExperience(1) > 0 Then 
								iScore = CreateCHARACTERN(.PlayerID, TeamList.Item(iOnTeam).TeamID)
								' A player stays off the block only if his score reaches at least
								' one position's OtherPosCred; the rules below can still put him
								' on.
								bFreeze = True
								For iPsn = 1 To 5
									If iScore >= CPUNeed(iOnTeam).OtherPosCred(iPsn) Then
										bFreeze = False
									End If

								Next iPsn
								' Example: score 1700, age 30, team WinPct 450 puts him on the
								' block even if he meets a need.
								If iScore >= 1600 And .Age >= 28 And TeamList.Item(iOnTeam).WinPct <= 475 Then
									bFreeze = True
								End If
								If iScore >= 1250 And (.GetContractYear(2) = 0 Or .GetOptionType(2) = 1 Or .GetOptionType(2) = 3) And (.AttitudeO <= 60 Or .AttitudeT <= 60 Or .AttitudeC <= 60) And TeamList.Item(iOnTeam).WinPct <= 550 Then
									bFreeze = True
								End If
								If .AttitudeO <= 30 Or .AttitudeT <= 30 Or .AttitudeC <= 30 Then
									bFreeze = True
								End If
								.TradeBlock = bFreeze
							End If
						End If
					End With
				Next iOnPlayer
			End If
		Next iOnTeam

		If bTradeBlockScreen = True Then
			For iOnTeam = 1 To League.NumTeams
				' Only non-human teams with fewer than 15 players roll 1 to 100. Draft type 1
				' gives 1 for a full trade and 2 to 25 for the other call; any other type gives 1
				' to 2 and 3 to 40.
				If ((Not NonPlayerList.Item(TeamList.Item(iOnTeam).GMID).IsHuman) And TeamList.Item(iOnTeam).NumPlayers < 15) Then
					iPsn = CShort(Int(Rnd() * 100) + 1)
					If NBADraftType = 1 Then
						If iPsn <= 1 Then
							Call DoCPUTrades(TeamList.Item(iOnTeam).TeamID, False)
						ElseIf iPsn <= 25 Then 
							Call DoCPUTrades(TeamList.Item(iOnTeam).TeamID, True)
						End If
					Else
						If iPsn <= 2 Then
							Call DoCPUTrades(TeamList.Item(iOnTeam).TeamID, False)
						ElseIf iPsn <= 40 Then 
							Call DoCPUTrades(TeamList.Item(iOnTeam).TeamID, True)
						End If
					End If
				End If
			Next iOnTeam
		End If

	End Sub
	
	''' <summary>
	''' Shows the trade panel with team logos, hides the comment panels and stops CommentTimer so
	''' they do not overlap, then restarts the count that closes the panel at 10 ticks.
	''' </summary>
	Public Sub ShowTrade(ByVal iTeam1 As Short, ByVal iTeam2 As Short, ByVal sTrade1 As String, ByVal sTrade2 As String)

		'freeze comments, display trade agreement
		labTrade1.Text = sTrade1
		labTrade2.Text = sTrade2
		If fileExists(League.GetLogoPath() & TeamList.Item(iTeam1).GetLogoPath) Then
			imgTrade1.Image = System.Drawing.Image.FromFile(League.GetLogoPath() & TeamList.Item(iTeam1).GetLogoPath)
		Else
			imgTrade1.Image = Nothing
		End If
		If fileExists(League.GetLogoPath() & TeamList.Item(iTeam2).GetLogoPath) Then
			imgTrade2.Image = System.Drawing.Image.FromFile(League.GetLogoPath() & TeamList.Item(iTeam2).GetLogoPath)
		Else
			imgTrade2.Image = Nothing
		End If
		fraTrade.Visible = True
		TradeAlert = 0
		CommentTimer.Enabled = False
		imgExpertComment.Visible = False
		labExpertComment.Visible = False
		imgExPlayerComment.Visible = False
		labExPlayerComment.Visible = False
		imgHostComment.Visible = False
		labHostComment.Visible = False
		TradeTimer.Enabled = True
		
	End Sub
	
	Private Sub butCloseTradeBox_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butCloseTradeBox.Click
		
		PlayNonLoopSound(True, "\audio\interface\beep.wav")
		fraTrade.Visible = False
		' Closing early jumps the count to 8, so TradeTimer reaches 10 two ticks later and still
		' switches screens.
		If TradeAlert < 8 Then
			TradeAlert = 8
		End If
		
	End Sub
	
	Private Sub butClosePlayerBox_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butClosePlayerBox.Click
		
		PlayNonLoopSound(True, "\audio\interface\beep.wav")
		fraCard.Visible = False
		' Moves CommentAlert to 8 in the same way the trade box moves TradeAlert.
		If CommentAlert < 8 Then
			CommentAlert = 8
		End If
		
	End Sub
	
	Private Sub TradeTimer_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TradeTimer.Tick
		
		TradeAlert = TradeAlert + 1
		
		' At 10 the panel hides, the timer stops and the screen target is set; on the trade-block
		' screen the war room handler runs at once.
		If TradeAlert = 10 Then
			fraTrade.Visible = False
			TradeAlert = 0
			TradeTimer.Enabled = False
			ScreenDestination = 1
			ScreenType = "trade"
			If bTradeBlockScreen = True Then
				Call butWarRoom_Click(butWarRoom, New System.EventArgs)
			End If
		End If
		
	End Sub
	
	Private Sub butCloseTradeOffer_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butCloseTradeOffer.Click

		PlayNonLoopSound(True, "\audio\interface\beep.wav")
		fraTradeOffer.Visible = False
		
	End Sub
	
	''' <summary>
	''' Scans filled slots up to the first free one. Setting iOnID to 100 ends the loop after that
	''' slot. bRedundant stays True only when no earlier entry from iteam2 has the same text; a
	''' repeated offer does nothing.
	''' </summary>
	Public Sub ShowOfferedTrade(ByVal iTeam1 As Short, ByVal iteam2 As Short, ByVal sTrade As String, ByVal wt1 As Short, ByVal wt2 As Short, ByVal wt3 As Short, ByVal wt4 As Short, ByVal wt5 As Short, ByVal tt1 As Short, ByVal tt2 As Short, ByVal tt3 As Short, ByVal tt4 As Short, ByVal tt5 As Short)

		Dim iOnID, iOpenSpot As Short
		Dim bRedundant As Boolean

		bRedundant = True

		For iOnID = 1 To 100
			If PickTrade(iOnID).iTeam = 0 Then
				iOpenSpot = iOnID
				iOnID = 100
			ElseIf PickTrade(iOnID).iTeam = iteam2 Then 
				If sTrade = PickTrade(iOnID).sTrade Then
					bRedundant = False
				End If
			End If
		Next iOnID

		If bRedundant = True Then
			PickTrade(iOpenSpot).iTeam = iteam2
			PickTrade(iOpenSpot).sTrade = sTrade
			' Column layout read back by butViewOffer_Click: 0 text, 1 first team, 2 to 6 its five
			' values, 7 second team, 8 to 12 its five values.
			TradeOfferDT.Rows.Add(sTrade, iTeam1, wt1, wt2, wt3, wt4, wt5, iteam2, tt1, tt2, tt3, tt4, tt5)
			fraTradeOffer.Visible = True
		End If

	End Sub
	
	Private Sub butViewOffer_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butViewOffer.Click

		Dim iOnPlayer As Short
		Dim oPick(5), tPick(5) As Short
		Dim iAmount As Short

		' Uses the selected grid row's index as the row index into TradeOfferDT.
		iAmount = TradeOfferGrid.CurrentRow.Index

		frmTrades.Visible = False
		frmTrades.txtWord.Text = "draft"
		' frmTrades is put in draft mode and laid out before SetupCPUOffer receives the picks.
		Call frmTrades.FormatPage()
		Call frmTrades.Initialize()
		frmTrades.Visible = True

		' Element 0 holds the team, 1 to 5 its values, matching the column layout written by
		' ShowOfferedTrade.
		oPick(0) = TradeOfferDT.Rows(iAmount).Item(1)
		For iOnPlayer = 1 To 5
			oPick(iOnPlayer) = TradeOfferDT.Rows(iAmount).Item(iOnPlayer + 1)
		Next iOnPlayer

		tPick(0) = TradeOfferDT.Rows(iAmount).Item(7)
		For iOnPlayer = 1 To 5
			tPick(iOnPlayer) = TradeOfferDT.Rows(iAmount).Item(iOnPlayer + 7)
		Next iOnPlayer

		Call frmTrades.SetupCPUOffer(oPick, tPick)
		Call frmTrades.SalaryCheck()
		frmTrades.txtCPUOffer.Text = "Y"

	End Sub
	
End Class
