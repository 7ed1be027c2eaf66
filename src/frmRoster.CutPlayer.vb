' Releases a player from the loaded team in two steps. butCutPlayer_Click opens a warning panel,
' with text that depends on the finance model, and stores the chosen player in iPlayerToCut.
' butCut_Click then does the release: it logs a transaction in memory and in the Transactions
' table, saves a SeasonStats row for the games not yet recorded, and removes the player from the
' depth chart, roster slots and sub matrix. It also books cut salary, resets the player's contract
' and team, and rebuilds the position-sorted roster array.
Option Strict Off
Option Explicit On

Partial Public Class frmRoster
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads and writes iSelectedPID. Zero means no player is selected: butCutPlayer_Click opens
    ''' the warning only when the value is above zero, and butCut_Click sets it back to zero when it
    ''' finishes.
    ''' </summary>
    Private Property SelectedPlayer As Short
        Get
            Return iSelectedPID
        End Get
        Set(ByVal value As Short)
            iSelectedPID = value
        End Set
    End Property
    ''' <summary>
    ''' Holds the player chosen when the warning opened, so butCut_Click releases that player even
    ''' if SelectedPlayer changes meanwhile.
    ''' </summary>
    Private iPlayerToCut As Short
    ''' <summary>
    ''' ReadOnly covers only the property. The returned iRosterPIDs array is a reference, so
    ''' butCut_Click writes its elements directly when it rebuilds the sorted roster.
    ''' </summary>
    Private ReadOnly Property TempID As Short()
        Get
            Return iRosterPIDs
        End Get
    End Property

	Private Sub butCut_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butCut.Click
		PlayNonLoopSound(True, "\audio\interface\beep.wav")
		Dim trans as new clsTransaction
		Dim tTrans As String = ""
        Dim db As DAO.Database
        Dim tRec As DAO.Recordset
        Dim frm, TempPos, I As Short
        Dim tPos(20) As Short
        Dim MPCut As Boolean
        Dim RosterSetup As CRosterSetup
        Dim Games, Starts, Minutes, FGA, FGM, FTA, FTM, FG3PA, FG3PM, Points, Assists, ORebs, DRebs, Stl, Blk, Turn, DQ, DblDbl, TrpDbl As Short

        RosterSetup = New CRosterSetup
		
		' Records whether the team had more than 15 players before the cut. Further down,
		' RosterSetup is reinitialised only when this cut takes the roster from above 15 to 15 or
		' fewer.
		If TeamList.Item(League.TeamLoaded).NumPlayers > 15 Then
			MPCut = True
		Else
			MPCut = False
		End If
		' Restores the player captured when the warning opened, so every step below acts on that
		' player.
		SelectedPlayer = iPlayerToCut
		
		' Positions 1 to 5 give PG, SG, SF, PF and C. Any other value leaves tTrans empty, so the
		' logged text is just the team name followed by " release ".
		If PlayerList.Item(SelectedPlayer).Position = 1 Then
			tTrans = "PG " & PlayerList.Item(SelectedPlayer).GetFirstName & " " & PlayerList.Item(SelectedPlayer).GetLastName
		ElseIf PlayerList.Item(SelectedPlayer).Position = 2 Then 
			tTrans = "SG " & PlayerList.Item(SelectedPlayer).GetFirstName & " " & PlayerList.Item(SelectedPlayer).GetLastName
		ElseIf PlayerList.Item(SelectedPlayer).Position = 3 Then 
			tTrans = "SF " & PlayerList.Item(SelectedPlayer).GetFirstName & " " & PlayerList.Item(SelectedPlayer).GetLastName
		ElseIf PlayerList.Item(SelectedPlayer).Position = 4 Then 
			tTrans = "PF " & PlayerList.Item(SelectedPlayer).GetFirstName & " " & PlayerList.Item(SelectedPlayer).GetLastName
		ElseIf PlayerList.Item(SelectedPlayer).Position = 5 Then 
			tTrans = "C " & PlayerList.Item(SelectedPlayer).GetFirstName & " " & PlayerList.Item(SelectedPlayer).GetLastName
		End If
		tTrans = TeamList.Item(League.TeamLoaded).GetTeamName & " release " & tTrans
		trans.GameDate = League.GameDate
		trans.TeamID = League.TeamLoaded
		trans.Season = League.SeasonID
		trans.SetAction((tTrans))
		TransactionList.Add(trans)
		trans = Nothing
		DAODBEngine_definst.SetOption(62, 15000)
		' The second argument opens working.pbb exclusively and the third opens it read-write. The
		' same connection is used for the Transactions insert and both SeasonStats recordsets, and
		' it is closed only after they are done.
		db = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", True, False)
		tRec = db.OpenRecordset("Transactions")
		tRec.AddNew()
		tRec.Fields("PlayerID").Value = PlayerList.Item(SelectedPlayer).UniqueID
		tRec.Fields("PlayerName").Value = PlayerList.Item(SelectedPlayer).GetFirstName & " " & PlayerList.Item(SelectedPlayer).GetLastName
		tRec.Fields("Day").Value = League.GameDate
		tRec.Fields("Season").Value = League.SeasonID
		tRec.Fields("Transaction").Value = "Released by the " & TeamList.Item(League.TeamLoaded).GetTeamName & " (" & ConvertDate(League.GameDate) & ")"
		tRec.Fields("TeamID").Value = TeamList.Item(League.TeamLoaded).TeamID
		tRec.Update()
		tRec.Close()
		System.Runtime.InteropServices.Marshal.ReleaseComObject(tRec)
		' Selects this season's SeasonStats rows for the player whose LeagueID is 1 or at least 3.
		' The loop below subtracts each row from the in-memory season totals, which leaves only
		' what no row records yet. Example: 40 games in CurrentStatsList and rows of 25 and 10
		' games leave Games = 5.
		tRec = db.OpenRecordset("SELECT * FROM SeasonStats WHERE PlayerID = " & PlayerList.Item(SelectedPlayer).UniqueID & " AND SeasonID = " & CStr(League.SeasonID) & " AND (LeagueID = 1 OR LeagueID >= 3)")
		Games = CurrentStatsList.Item(SelectedPlayer).G
		Starts = CurrentStatsList.Item(SelectedPlayer).GS
		Minutes = CurrentStatsList.Item(SelectedPlayer).Minutes
		FGA = CurrentStatsList.Item(SelectedPlayer).FGA
		FGM = CurrentStatsList.Item(SelectedPlayer).FGM
		FTA = CurrentStatsList.Item(SelectedPlayer).FTA
		FTM = CurrentStatsList.Item(SelectedPlayer).FTM
		FG3PA = CurrentStatsList.Item(SelectedPlayer).FG3PA
		FG3PM = CurrentStatsList.Item(SelectedPlayer).FG3PM
		Points = CurrentStatsList.Item(SelectedPlayer).Points
		Assists = CurrentStatsList.Item(SelectedPlayer).Assists
		ORebs = CurrentStatsList.Item(SelectedPlayer).ORebs
		DRebs = CurrentStatsList.Item(SelectedPlayer).DRebs
		Stl = CurrentStatsList.Item(SelectedPlayer).Steals
		Blk = CurrentStatsList.Item(SelectedPlayer).Blocks
		Turn = CurrentStatsList.Item(SelectedPlayer).Turnovers
		DQ = CurrentStatsList.Item(SelectedPlayer).DQ
		DblDbl = CurrentStatsList.Item(SelectedPlayer).DoubleDoubles
		TrpDbl = CurrentStatsList.Item(SelectedPlayer).TripleDoubles
		Do Until tRec.EOF
            Games = Games - tRec.Fields("G").Value
            Starts = Starts - tRec.Fields("GS").Value
            Minutes = Minutes - tRec.Fields("Minutes").Value
            FGA = FGA - tRec.Fields("FGA").Value
            FGM = FGM - tRec.Fields("FGM").Value
            FTA = FTA - tRec.Fields("FTA").Value
            FTM = FTM - tRec.Fields("FTM").Value
            FG3PA = FG3PA - tRec.Fields("FG3PA").Value
            FG3PM = FG3PM - tRec.Fields("FG3PM").Value
            Points = Points - tRec.Fields("Points").Value
            Assists = Assists - tRec.Fields("Assists").Value
            ORebs = ORebs - tRec.Fields("ORebs").Value
            DRebs = DRebs - tRec.Fields("DRebs").Value
            Stl = Stl - tRec.Fields("Steals").Value
            Blk = Blk - tRec.Fields("Blocks").Value
            Turn = Turn - tRec.Fields("Turnovers").Value
            DQ = DQ - tRec.Fields("DQ").Value
            DblDbl = DblDbl - tRec.Fields("DoubleDoubles").Value
            TrpDbl = TrpDbl - tRec.Fields("TripleDoubles").Value
			tRec.MoveNext()
		Loop 
		tRec.Close()
		System.Runtime.InteropServices.Marshal.ReleaseComObject(tRec)
		' A row is added only when unrecorded games remain. That makes the inner Games > 0 test
		' always true, and no per-game division below can divide by zero.
		If Games > 0 Then
			tRec = db.OpenRecordset("SeasonStats")
			tRec.AddNew()
			tRec.Fields("SeasonID").Value = League.SeasonID
			' Team IDs up to 32 store LeagueID 1. Any other team stores GetEuroDivision for that
			' team minus 9.
			If PlayerList.Item(SelectedPlayer).TeamID <= 32 Then
				tRec.Fields("LeagueID").Value = 1
			Else
                tRec.Fields("LeagueID").Value = GetEuroDivision(PlayerList.Item(SelectedPlayer).TeamID) - 9
			End If
			tRec.Fields("PlayerID").Value = PlayerList.Item(SelectedPlayer).UniqueID
			tRec.Fields("PlayerName").Value = PlayerList.Item(SelectedPlayer).GetFirstName & " " & PlayerList.Item(SelectedPlayer).GetLastName
			tRec.Fields("Team").Value = TeamList.Item(League.TeamLoaded).GetTeamName
			tRec.Fields("TeamID").Value = League.TeamLoaded
			tRec.Fields("G").Value = Games
			tRec.Fields("GS").Value = Starts
			tRec.Fields("Minutes").Value = Minutes
			If Games > 0 Then
				tRec.Fields("MPG").Value = Minutes / Games
			Else
				tRec.Fields("MPG").Value = 0
			End If
			tRec.Fields("FGA").Value = FGA
			tRec.Fields("FGM").Value = FGM
			' The percentage fields fall back to 0 when there were no attempts, so a player with
			' FGA = 0 gets FGPct 0 instead of a division by zero.
			If FGA > 0 Then
				tRec.Fields("FGPct").Value = FGM / FGA
			Else
				tRec.Fields("FGPct").Value = 0
			End If
			tRec.Fields("FTA").Value = FTA
			tRec.Fields("FTM").Value = FTM
			If FTA > 0 Then
				tRec.Fields("FTPct").Value = FTM / FTA
			Else
				tRec.Fields("FTPct").Value = 0
			End If
			tRec.Fields("FG3PA").Value = FG3PA
			tRec.Fields("FG3PM").Value = FG3PM
			If FG3PA > 0 Then
				tRec.Fields("FG3PPct").Value = FG3PM / FG3PA
			Else
				tRec.Fields("FG3PPct").Value = 0
			End If
			tRec.Fields("Points").Value = Points
			tRec.Fields("PPG").Value = Points / Games
			tRec.Fields("Assists").Value = Assists
			tRec.Fields("APG").Value = Assists / Games
			tRec.Fields("ORebs").Value = ORebs
			tRec.Fields("DRebs").Value = DRebs
			tRec.Fields("ORPG").Value = ORebs / Games
			tRec.Fields("dRPG").Value = DRebs / Games
			tRec.Fields("RPG").Value = (ORebs + DRebs) / Games
			tRec.Fields("Steals").Value = Stl
			tRec.Fields("SPG").Value = Stl / Games
			tRec.Fields("Blocks").Value = Blk
			tRec.Fields("BPG").Value = Blk / Games
			tRec.Fields("Turnovers").Value = Turn
			tRec.Fields("TOPG").Value = Turn / Games
			tRec.Fields("DQ").Value = DQ
			tRec.Fields("DoubleDoubles").Value = DblDbl
			tRec.Fields("TripleDoubles").Value = TrpDbl
			tRec.Update()
			tRec.Close()
			System.Runtime.InteropServices.Marshal.ReleaseComObject(tRec)
		End If
		db.Close()
		System.Runtime.InteropServices.Marshal.ReleaseComObject(db)
		' Depth chart slots 1 to 15 that hold the player are set to 0. Slots are emptied in place,
		' not shifted.
		For frm = 1 To 15
			If TeamList.Item(League.TeamLoaded).GetDepthChart(frm) = SelectedPlayer Then
				TeamList.Item(League.TeamLoaded).SetDepthChart(0, frm)
			End If
		Next frm
		' At the first roster slot holding the player, every later slot moves one place left and
		' slot 20 is cleared. Setting frm to 20 then ends the scan. Example: a player in slot 3
		' causes slots 4..20 to move into 3..19, and slot 20 becomes 0.
		For frm = 1 To 20
			If TeamList.Item(League.TeamLoaded).GetCurrentPlayers(frm) = SelectedPlayer Then
				For I = frm To 19
					TeamList.Item(League.TeamLoaded).SetCurrentPlayers(TeamList.Item(League.TeamLoaded).GetCurrentPlayers(I + 1), I)
				Next I
				TeamList.Item(League.TeamLoaded).SetCurrentPlayers(0, 20)
				frm = 20
			End If
		Next frm
		' The inactive count drops only when the player was flagged inactive, which keeps
		' NumInactive consistent with the reduced NumPlayers.
		TeamList.Item(League.TeamLoaded).NumPlayers = TeamList.Item(League.TeamLoaded).NumPlayers - 1
		If PlayerList.Item(SelectedPlayer).Inactive = True Then
			TeamList.Item(League.TeamLoaded).NumInactive = TeamList.Item(League.TeamLoaded).NumInactive - 1
		End If
		' Walks contract years 1 to 7. Under finance model 0, each year's full salary is added to
		' TotalCutSalary and to that year's cut salary. Under model 1, year 1 comes off TeamSalary
		' and CapStatus is recomputed against the cap, while years 2 to 7 add half their salary,
		' rounded down by Int. For example, 1,000,001 adds 500,000. Under both models each year's
		' contract amount and option type is then zeroed. FillForm runs once per year, and only
		' under model 1.
		For frm = 1 To 7
			If League.FinanceModel = 0 Then
				TeamList.Item(League.TeamLoaded).TotalCutSalary = TeamList.Item(League.TeamLoaded).TotalCutSalary + PlayerList.Item(SelectedPlayer).GetContractYear(frm)
				TeamList.Item(League.TeamLoaded).SetCutSalary(TeamList.Item(League.TeamLoaded).GetCutSalary(frm) + PlayerList.Item(SelectedPlayer).GetContractYear(frm), frm)
				PlayerList.Item(SelectedPlayer).SetContractYear(0, frm)
				PlayerList.Item(SelectedPlayer).SetOptionType(0, frm)
			ElseIf League.FinanceModel = 1 Then 
				If frm > 1 Then
					TeamList.Item(League.TeamLoaded).TotalCutSalary = CInt(TeamList.Item(League.TeamLoaded).TotalCutSalary + Int(PlayerList.Item(SelectedPlayer).GetContractYear(frm) / 2))
					TeamList.Item(League.TeamLoaded).SetCutSalary(CInt(TeamList.Item(League.TeamLoaded).GetCutSalary(frm) + Int(PlayerList.Item(SelectedPlayer).GetContractYear(frm) / 2)), frm)
				Else
					TeamList.Item(League.TeamLoaded).TeamSalary = TeamList.Item(League.TeamLoaded).TeamSalary - PlayerList.Item(SelectedPlayer).GetContractYear(1)
					TeamList.Item(League.TeamLoaded).CapStatus = League.SalaryCap - TeamList.Item(League.TeamLoaded).TeamSalary
				End If
				PlayerList.Item(SelectedPlayer).SetContractYear(0, frm)
				PlayerList.Item(SelectedPlayer).SetOptionType(0, frm)
				FillForm()
			End If
		Next frm
		' Clears every one of the 5 by 26 sub matrix cells that holds the player.
		For frm = 1 To 5
			For I = 1 To 26
				If TeamList.Item(League.TeamLoaded).GetSubMatrix(frm, I) = SelectedPlayer Then
					TeamList.Item(League.TeamLoaded).SetSubMatrix(0, frm, I)
				End If
			Next I
		Next frm
		If MPCut = True And TeamList.Item(League.TeamLoaded).NumPlayers <= 15 Then
			RosterSetup.Initialize(League.TeamLoaded, False)
		End If
		' The player becomes unattached: TeamID 0, with no contract or years. The exception is a
		' team with ID 32 or below whose affiliate's roster slots already contain the player. In
		' that case the player is assigned to the affiliate on a one-year contract of 35000. The
		' remaining flags are reset and LastTeamID remembers the team that released him.
		With PlayerList.Item(SelectedPlayer)
			.TeamID = 0
			.ContractValue = 0
			.ContractYears = 0
			.ContractYearsLeft = 0
			If TeamList.Item(League.TeamLoaded).TeamID <= 32 Then
				For frm = 1 To 20
					If TeamList.Item(TeamList.Item(League.TeamLoaded).AffilID).GetCurrentPlayers(frm) = SelectedPlayer Then
						.TeamID = TeamList.Item(League.TeamLoaded).AffilID
						.ContractValue = 35000
						.ContractYears = 1
						.ContractYearsLeft = 1
						.SetContractYear(35000, 1)
					End If
				Next frm
			End If
			.Inactive = False
			.Exception = False
			.BirdYears = 0
			.RookieOptionAvailable = False
			.LastTeamID = League.TeamLoaded
		End With
		fraCutWarning.Visible = False
		' The depth setup is rebuilt automatically when the team is not run by the loaded user or
		' when AutoDepth is on. In local mode the check uses the first coach ID; otherwise it uses
		' the GM ID.
		If (TeamList.Item(League.TeamLoaded).GetCoachID(1) <> UserLoaded And League.LocalMode = True) Or (TeamList.Item(League.TeamLoaded).GMID <> UserLoaded And League.LocalMode = False) Or League.AutoDepth = True Then
			RosterSetup.Initialize(League.TeamLoaded, False)
		End If
		ShowDepthChart()
		ClearSubMatrix()
		' Copies the occupied roster slots into TempID, with each player's position in tPos. Slots
		' past NumPlayers get ID 0 and position 100, so they sort to the end.
		For frm = 1 To TeamList.Item(League.TeamLoaded).NumPlayers
			TempID(frm) = TeamList.Item(League.TeamLoaded).GetCurrentPlayers(frm)
			tPos(frm) = PlayerList.Item(TempID(frm)).Position
		Next frm
		If TeamList.Item(League.TeamLoaded).NumPlayers < 20 Then
			For frm = TeamList.Item(League.TeamLoaded).NumPlayers + 1 To 20
				TempID(frm) = 0
				tPos(frm) = 100
			Next frm
		End If
		' Bubble sort with 20 passes of adjacent swaps, ordering ascending by position. Swaps
		' happen only on a strictly greater position, so players with equal positions keep their
		' roster order. TempPos serves as the swap temporary for both arrays.
		For frm = 1 To 20
			For I = 1 To 19
				If tPos(I) > tPos(I + 1) Then
					TempPos = tPos(I)
					tPos(I) = tPos(I + 1)
					tPos(I + 1) = TempPos
					TempPos = TempID(I)
					TempID(I) = TempID(I + 1)
					TempID(I + 1) = TempPos
				End If
			Next I
		Next frm
		' Clears the selection before ShowRosterOption redraws, so no released player stays
		' selected.
		SelectedPlayer = 0
		ShowRosterOption()
		
	End Sub
	
	Private Sub butCutPlayer_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butCutPlayer.Click
		PlayNonLoopSound(True, "\audio\interface\beep.wav")
		' Acts only when a player is selected. The panel is centred horizontally on
		' frmBackground's width and vertically on this form's height.
		If SelectedPlayer > 0 Then
            fraCutWarning.Left = CInt(frmBackground.Width / 2 - fraCutWarning.Width / 2)
            fraCutWarning.Top = CInt(Me.Height / 2 - fraCutWarning.Height / 2)
			fraCutWarning.Visible = True
			' Captured here because SelectedPlayer may change while the warning is open, and
			' butCut_Click reads this value back.
			iPlayerToCut = SelectedPlayer
			If League.FinanceModel = 0 Then
				' In a multiplayer league with a user loaded, the continue button is disabled and
				' the text tells the user to ask the commissioner. Otherwise the user may confirm
				' the cut directly.
				If League.IsMPLeague = False Or UserLoaded = 0 Then
					labCut.Text = "Your team will still be responsible for the entire length and current value of this player's contract if he is cut. If you wish to release " & PlayerList.Item(SelectedPlayer).GetFirstName & " " & PlayerList.Item(SelectedPlayer).GetLastName & ", press the 'continue' button. If you wish to cancel this transaction, press 'cancel'."
					butCut.Enabled = True
				Else
					labCut.Text = "Your team will still be responsible for the entire length and current value of this player's contract if he is cut. If you wish to release " & PlayerList.Item(SelectedPlayer).GetFirstName & " " & PlayerList.Item(SelectedPlayer).GetLastName & ", email your commissioner and ask him to do so. Click 'cancel' to go back."
					butCut.Enabled = False
				End If
			ElseIf League.FinanceModel = 1 Then 
				If League.IsMPLeague = False Or UserLoaded = 0 Then
					labCut.Text = "Your team will get cap relief now but still be responsible for the remaining length and half value of this player's contract if he is cut. If you wish to release " & PlayerList.Item(SelectedPlayer).GetFirstName & " " & PlayerList.Item(SelectedPlayer).GetLastName & ", press the 'continue' button. If you wish to cancel this transaction, press 'cancel'."
					butCut.Enabled = True
				Else
					labCut.Text = "Your team will get cap relief now but still be responsible for the remaining length and half value of this player's contract if he is cut. If you wish to release " & PlayerList.Item(SelectedPlayer).GetFirstName & " " & PlayerList.Item(SelectedPlayer).GetLastName & ", email your commissioner and ask him to do so. Click 'cancel' to go back."
					butCut.Enabled = False
				End If
			End If
		End If
		
	End Sub
	
	''' <summary>
	''' Hides the injury report panel. It plays the same click sound but does not touch the cut
	''' state.
	''' </summary>
	Private Sub butClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butClose.Click
		PlayNonLoopSound(True, "\audio\interface\beep.wav")
		fraInjuryReport.Visible = False
	End Sub
End Class
