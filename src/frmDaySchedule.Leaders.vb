' Fills the day-schedule form's game leader labels, ranks teams by losses, checks that both teams
' in a scheduled game have usable rosters, and handles the close and view-toggle buttons.
' LoadGameSwishLeaders scans every player's game stat lines for one date and keeps sorted top
' lists in parallel arrays. It then writes those lists into the label arrays awf, awg, awh, awi
' and B00AA. LoadTeamRankedByLosses leaves its result in the form array BA0AA. HasValidRosters
' reports faults on human-owned teams through sRosterError. For a failing team that is not
' human-owned, it calls FillDepthAndSubMatrix and then checks again by calling itself.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Partial Public Class frmDaySchedule
	Inherits System.Windows.Forms.Form
	
	'Holds the currently selected sched set
	
	'Holds the last error
	
	'******Storage for the lavels********
	'************************************
	
	Private Sub LoadGameSwishLeaders()
		
		' Each top list is a set of parallel arrays: the stat value, the PlayerList index of the
		' player, and the TeamID from that stat line. Points use slots 1 to 10 and the other stats
		' use slots 1 to 5, kept in descending order, and element 0 is never read.
		Dim lbAsstLeaders(5) As Short
		Dim lbBlockLeaders(5) As Short
		Dim lbStealLeaders(5) As Short
		
		Dim lbPointsLeaders(10) As Short
		Dim lbReboundsLeaders(5) As Short
		'Holds the rank for points/assists at the game level
		Dim lbPointsRank(10) As Short
		Dim lbReboundsRank(5) As Short
		
		'Holds the player indexes for assists at the game level
		Dim lbSteallIndexes(5) As Short
		Dim lbAsstIndexes(5) As Short
		Dim lbBlockIndexes(5) As Short
		
		'Holds players teams
		Dim lbAsstTeamIDs(5) As Short
		Dim lbBlockTeamIDs(5) As Short
		Dim lbStealTeamIDs(5) As Short
		Dim lbPointsTeams(10) As Short
		Dim lbReboundsTeamIDs(5) As Short
		
		'Loop through all the player's stats to find the sweeeth leaders
		Dim lwCounter As Short
		Dim lwStart As Short
		Dim lwEnd As Short
		
		Dim lwCounter2 As Short
		
		Dim lcPlayerStats As clsPlayerGameStats
		Dim lwCounter4 As Short
		Dim lwCounter5 As Short
		
		' Every slot is reset to 0 and every label is hidden, so a date with few stat lines leaves
		' no stale names from an earlier call. A player index of 0 later marks an empty slot.
		For lwCounter = 1 To 10
			lbPointsLeaders(lwCounter) = 0
			lbPointsRank(lwCounter) = 0
			lbPointsTeams(lwCounter) = 0
			awf(lwCounter).Visible = False
		Next 
		
		For lwCounter = 1 To 5
			lbReboundsLeaders(lwCounter) = 0
			lbReboundsRank(lwCounter) = 0
			lbReboundsTeamIDs(lwCounter) = 0
			
			lbAsstLeaders(lwCounter) = 0
			lbAsstIndexes(lwCounter) = 0
			
			lbBlockLeaders(lwCounter) = 0
			lbBlockIndexes(lwCounter) = 0
			
			lbStealLeaders(lwCounter) = 0
			lbSteallIndexes(lwCounter) = 0
			
			lbAsstTeamIDs(lwCounter) = 0
			lbBlockTeamIDs(lwCounter) = 0
			lbStealTeamIDs(lwCounter) = 0
			
			awg(lwCounter).Visible = False
			awh(lwCounter).Visible = False
			awi(lwCounter).Visible = False
			B00AA(lwCounter).Visible = False
		Next 
		
		' avw picks the range of TeamID values counted: 1 uses 1 through League.NumTeams, 2 uses
		' 33 to 48, and any other value uses 49 to 120.
		If avw = 1 Then 
			lwStart = 1
			lwEnd = League.NumTeams
		ElseIf avw = 2 Then 
			lwStart = 33
			lwEnd = 48
		Else
			lwStart = 49
			lwEnd = 120
		End If
		
		' When avs is outside 1 to 352 the scan is skipped, so every list stays empty and every
		' label stays hidden.
		If avs >= 1 And avs <= 352 Then
			For lwCounter = 1 To PlayerList.Count()
				lcPlayerStats = PlayerList.Item(lwCounter).clsGameStatsList
				
				For lwCounter2 = 1 To lcPlayerStats.Count()
					' Only stat lines dated avs whose team is in the chosen range count. A player
					' with several matching lines can take several slots.
					If lcPlayerStats.Item(lwCounter2).GameDate = avs And lcPlayerStats.Item(lwCounter2).TeamID >= lwStart And lcPlayerStats.Item(lwCounter2).TeamID <= lwEnd Then
						'Is it worthy !!
						If lcPlayerStats.Item(lwCounter2).Points > lbPointsLeaders(10) Then
							'Yes! ok, now where does it fit?
							For lwCounter4 = 1 To 10
								' The first slot holding a smaller value is where the line goes,
								' and everything from there down shifts one place, dropping slot
								' 10. For example, with 30, 25, 20 in slots 1 to 3, a 22 fails
								' against 30 and 25, lands in slot 3, and 20 moves to slot 4.
								' Because the test is strictly greater, a tie goes below the
								' existing entry, and a value equal to slot 10 is not admitted.
								If lcPlayerStats.Item(lwCounter2).Points > lbPointsLeaders(lwCounter4) Then
									For lwCounter5 = 10 To lwCounter4 + 1 Step -1
										lbPointsLeaders(lwCounter5) = lbPointsLeaders(lwCounter5 - 1)
										lbPointsRank(lwCounter5) = lbPointsRank(lwCounter5 - 1)
										lbPointsTeams(lwCounter5) = lbPointsTeams(lwCounter5 - 1)
									Next 
									lbPointsLeaders(lwCounter4) = lcPlayerStats.Item(lwCounter2).Points
									lbPointsRank(lwCounter4) = lwCounter
									lbPointsTeams(lwCounter4) = lcPlayerStats.Item(lwCounter2).TeamID
									' Setting the counter to the loop limit makes Next step past
									' it, so the loop ends after one insert instead of writing the
									' same line into every lower slot.
									lwCounter4 = 10
								End If
							Next 
						End If
						
						' Rebounds are offensive plus defensive rebounds. The same
						' shift-and-insert is used with five slots, so zero-rebound lines never
						' enter because the empty slots already hold 0.
						If lcPlayerStats.Item(lwCounter2).ORebs + lcPlayerStats.Item(lwCounter2).DRebs > lbReboundsLeaders(5) Then
							For lwCounter4 = 1 To 5
								If lcPlayerStats.Item(lwCounter2).ORebs + lcPlayerStats.Item(lwCounter2).DRebs > lbReboundsLeaders(lwCounter4) Then
									For lwCounter5 = 5 To lwCounter4 + 1 Step -1
										lbReboundsLeaders(lwCounter5) = lbReboundsLeaders(lwCounter5 - 1)
										lbReboundsRank(lwCounter5) = lbReboundsRank(lwCounter5 - 1)
										lbReboundsTeamIDs(lwCounter5) = lbReboundsTeamIDs(lwCounter5 - 1)
									Next 
									
									lbReboundsLeaders(lwCounter4) = lcPlayerStats.Item(lwCounter2).ORebs + lcPlayerStats.Item(lwCounter2).DRebs
									lbReboundsRank(lwCounter4) = lwCounter
									lbReboundsTeamIDs(lwCounter4) = lcPlayerStats.Item(lwCounter2).TeamID
									lwCounter4 = 5
								End If
							Next 
						End If
						
						' Assists, blocks and steals each repeat the five-slot insert. The player
						' index and the game's TeamID move together with the value, so the three
						' arrays stay aligned.
						If lcPlayerStats.Item(lwCounter2).Assists > lbAsstLeaders(5) Then 'Is it worthy?
							For lwCounter4 = 1 To 5
								'Is it the worthiest of them all?
								If lcPlayerStats.Item(lwCounter2).Assists > lbAsstLeaders(lwCounter4) Then
									For lwCounter5 = 5 To lwCounter4 + 1 Step -1
										lbAsstLeaders(lwCounter5) = lbAsstLeaders(lwCounter5 - 1)
										lbAsstIndexes(lwCounter5) = lbAsstIndexes(lwCounter5 - 1)
										lbAsstTeamIDs(lwCounter5) = lbAsstTeamIDs(lwCounter5 - 1)
									Next 
									
									lbAsstLeaders(lwCounter4) = lcPlayerStats.Item(lwCounter2).Assists
									lbAsstIndexes(lwCounter4) = lwCounter
									lbAsstTeamIDs(lwCounter4) = lcPlayerStats.Item(lwCounter2).TeamID
									lwCounter4 = 5
								End If
							Next 
						End If
						
						If lcPlayerStats.Item(lwCounter2).Blocks > lbBlockLeaders(5) Then 'Is it worthy?
							For lwCounter4 = 1 To 5
								'Is it the worthiest of them all?
								If lcPlayerStats.Item(lwCounter2).Blocks > lbBlockLeaders(lwCounter4) Then
									For lwCounter5 = 5 To lwCounter4 + 1 Step -1
										lbBlockLeaders(lwCounter5) = lbBlockLeaders(lwCounter5 - 1)
										lbBlockIndexes(lwCounter5) = lbBlockIndexes(lwCounter5 - 1)
										lbBlockTeamIDs(lwCounter5) = lbBlockTeamIDs(lwCounter5 - 1)
									Next 
									
									lbBlockLeaders(lwCounter4) = lcPlayerStats.Item(lwCounter2).Blocks
									lbBlockIndexes(lwCounter4) = lwCounter
									lbBlockTeamIDs(lwCounter4) = lcPlayerStats.Item(lwCounter2).TeamID
									lwCounter4 = 5
								End If
							Next 
						End If
						
						If lcPlayerStats.Item(lwCounter2).Steals > lbStealLeaders(5) Then 'Is it worthy?
							For lwCounter4 = 1 To 5
								'Is it the worthiest of them all?
								If lcPlayerStats.Item(lwCounter2).Steals > lbStealLeaders(lwCounter4) Then
									For lwCounter5 = 5 To lwCounter4 + 1 Step -1
										lbStealLeaders(lwCounter5) = lbStealLeaders(lwCounter5 - 1)
										lbSteallIndexes(lwCounter5) = lbSteallIndexes(lwCounter5 - 1)
										lbStealTeamIDs(lwCounter5) = lbStealTeamIDs(lwCounter5 - 1)
									Next 
									
									lbStealLeaders(lwCounter4) = lcPlayerStats.Item(lwCounter2).Steals
									lbSteallIndexes(lwCounter4) = lwCounter
									lbStealTeamIDs(lwCounter4) = lcPlayerStats.Item(lwCounter2).TeamID
									lwCounter4 = 5
								End If
							Next 
						End If
					End If
				Next 
				
				lcPlayerStats = Nothing
			Next 
		End If
		
		For lwCounter4 = 1 To 10
			If lbPointsRank(lwCounter4) > 0 Then
				' The initial comes from the first name with a space appended, so Mid always has a
				' character. Trim then drops that space when the first name is empty. The team
				' shown is the one from the game's stat line.
				awf(lwCounter4).Text = Trim(Mid(PlayerList.Item(lbPointsRank(lwCounter4)).GetFirstName & " ", 1, 1)) & ". " & PlayerList.Item(lbPointsRank(lwCounter4)).GetLastName & " (" & TeamList.Item(lbPointsTeams(lwCounter4)).GetTeamAbbrev & ") - " & CStr(lbPointsLeaders(lwCounter4))
				' The color test uses the player's current TeamID rather than the stored game
				' TeamID. Players on League.TeamLoaded show in orange, and all others show in
				' white.
				If PlayerList.Item(lbPointsRank(lwCounter4)).TeamID = League.TeamLoaded Then
					awf(lwCounter4).ForeColor = System.Drawing.Color.Orange
				Else
					awf(lwCounter4).ForeColor = System.Drawing.Color.White
				End If
				awf(lwCounter4).Visible = True
			End If
		Next 
		
		' The four five-slot lists share one loop. Each label is shown only when its slot holds a
		' player index.
		For lwCounter4 = 1 To 5
			If lbReboundsRank(lwCounter4) > 0 Then
				awg(lwCounter4).Text = Trim(Mid(PlayerList.Item(lbReboundsRank(lwCounter4)).GetFirstName & " ", 1, 1)) & ". " & PlayerList.Item(lbReboundsRank(lwCounter4)).GetLastName & " (" & TeamList.Item(lbReboundsTeamIDs(lwCounter4)).GetTeamAbbrev & ") - " & CStr(lbReboundsLeaders(lwCounter4))
				If PlayerList.Item(lbReboundsRank(lwCounter4)).TeamID = League.TeamLoaded Then
					awg(lwCounter4).ForeColor = System.Drawing.Color.Orange
				Else
					awg(lwCounter4).ForeColor = System.Drawing.Color.White
				End If
				awg(lwCounter4).Visible = True
			End If
			
			If lbAsstIndexes(lwCounter4) > 0 Then
				awh(lwCounter4).Text = Trim(Mid(PlayerList.Item(lbAsstIndexes(lwCounter4)).GetFirstName & " ", 1, 1)) & ". " & PlayerList.Item(lbAsstIndexes(lwCounter4)).GetLastName & " (" & TeamList.Item(lbAsstTeamIDs(lwCounter4)).GetTeamAbbrev & ") - " & CStr(lbAsstLeaders(lwCounter4))
				If PlayerList.Item(lbAsstIndexes(lwCounter4)).TeamID = League.TeamLoaded Then
					awh(lwCounter4).ForeColor = System.Drawing.Color.Orange
				Else
					awh(lwCounter4).ForeColor = System.Drawing.Color.White
				End If
				awh(lwCounter4).Visible = True
			End If
			
			If lbBlockIndexes(lwCounter4) > 0 Then
				awi(lwCounter4).Text = Trim(Mid(PlayerList.Item(lbBlockIndexes(lwCounter4)).GetFirstName & " ", 1, 1)) & ". " & PlayerList.Item(lbBlockIndexes(lwCounter4)).GetLastName & " (" & TeamList.Item(lbBlockTeamIDs(lwCounter4)).GetTeamAbbrev & ") - " & CStr(lbBlockLeaders(lwCounter4))
				If PlayerList.Item(lbBlockIndexes(lwCounter4)).TeamID = League.TeamLoaded Then
					awi(lwCounter4).ForeColor = System.Drawing.Color.Orange
				Else
					awi(lwCounter4).ForeColor = System.Drawing.Color.White
				End If
				awi(lwCounter4).Visible = True
			End If
			
			If lbSteallIndexes(lwCounter4) > 0 Then
				B00AA(lwCounter4).Text = Trim(Mid(PlayerList.Item(lbSteallIndexes(lwCounter4)).GetFirstName & " ", 1, 1)) & ". " & PlayerList.Item(lbSteallIndexes(lwCounter4)).GetLastName & " (" & TeamList.Item(lbStealTeamIDs(lwCounter4)).GetTeamAbbrev & ") - " & CStr(lbStealLeaders(lwCounter4))
				If PlayerList.Item(lbSteallIndexes(lwCounter4)).TeamID = League.TeamLoaded Then
					B00AA(lwCounter4).ForeColor = System.Drawing.Color.Orange
				Else
					B00AA(lwCounter4).ForeColor = System.Drawing.Color.White
				End If
				B00AA(lwCounter4).Visible = True
			End If
		Next 
	End Sub
	
	''' <summary>
	''' BA0AA ends up holding, from slot 1, the entries of lcSortedItems in reverse of their sorted
	''' order. Slots beyond the team count keep the empty values left by Array.Clear.
	''' </summary>
	Private Sub LoadTeamRankedByLosses()
		'What we will do is loop through every team and use the clssortedlist object to sort by
		' losses instead of team abbreviations.
		
		Dim lwCounter As Short
		Dim lwCounter2 As Short
		Dim lcSortedItems As New clsSortedList
		Dim lwCounter3 As Integer
		
		'Only a fool would look on top of his own page!!!!!!!
		System.Array.Clear(BA0AA, 0, BA0AA.Length)
		
		'First wipe out all the values so we can keep it clean
		lcSortedItems.Clear()
		
		'Populate it with team's wins/loses
		lwCounter3 = 1
		For lwCounter = 1 To League.NumTeams
			' Each team ID is stored with its losses formatted to two digits, so a text sort
			' orders them numerically up to 99. For example, 5 becomes "05" and sorts before "12",
			' whereas an unpadded "5" would sort after it.
			lcSortedItems.Add(TeamList.Item(lwCounter).TeamID, VB.Format(TeamList.Item(lwCounter).Losses, "00"))
			lwCounter3 = lwCounter3 + 1
		Next 
		
		' DoEvents lets the form process pending window messages before the sort runs.
		System.Windows.Forms.Application.DoEvents()
		
		'Sort it all!!
		lcSortedItems.Sort()
		
		'Zero first
		For lwCounter3 = 1 To League.NumTeams
			' These zeros are overwritten by the copy below whenever the sorted list holds one
			' entry per team.
			BA0AA(lwCounter3) = CStr(0)
		Next 
		
		lwCounter = lcSortedItems.Count()
		lwCounter2 = lcSortedItems.Count()
		
		For lwCounter3 = 1 To lcSortedItems.Count()
			' lwCounter starts at the last sorted position and counts down, which reverses the
			' order. With three teams, BA0AA(1) gets item 3 and BA0AA(3) gets item 1.
			BA0AA(lwCounter3) = lcSortedItems.Item(lwCounter)
			lwCounter = lwCounter - 1
		Next 
		
	End Sub
	
	''' <summary>
	''' Returns True when both teams pass, or when the visitor ID is above 500. A failing human team
	''' adds a reason to sRosterError. A failing computer team is filled and the checks run again.
	''' </summary>
	Private Function HasValidRosters(ByVal vwGameIndex As Short) As Boolean
		
		'Purpose: To check if visiting/home team has the minimum
		'Inputs : AvailableFreeAgents
		'Returns: ErrorReason as string
		
		'Local Variables
		Dim llHasBothValid As Boolean
		Dim llFreeAgentsAvailable As Boolean
		Dim lwCounter As Short
		Dim lwCounter2 As Short
		
		Dim lwErrCode As Short 'Holds the error code information.
		
		Dim lwCurrentGame As Short 'Makes the function a hell of alot easier to read.
		
		' ScheduleList is indexed by the current league date, so vwGameIndex must refer to a game
		' on that date's list.
		lwCurrentGame = League.GameDate
		
		' sRosterError is reset on every call, including the repeated call after a fill, so it only holds
		' reasons from the latest run.
		sRosterError = "Invalid Roster Settings - "
		lwErrCode = 0
		llFreeAgentsAvailable = False
		
		
		' A visitor ID above 500 skips every check, and the game counts as valid.
		If Not ScheduleList(lwCurrentGame).Item(vwGameIndex).Visitor > 500 Then
			llHasBothValid = True
			
			' After date 26, each team needs all twelve depth-chart slots filled, no zero in its 5
			' by 26 sub matrix, and no more than 15 players. On earlier dates, only the sub
			' matrices of SummerTeamList entries are checked.
			If League.GameDate > 26 Then
				
				For lwCounter = 1 To 12
					
					' No loop stops at a failure, and each failure overwrites lwErrCode. Only the
					' last failing check is remembered for handling below.
					If TeamList.Item(ScheduleList(lwCurrentGame).Item(vwGameIndex).Visitor).GetDepthChart(lwCounter) = 0 Then
						llHasBothValid = False
						lwErrCode = 1
					End If
				Next 
				
				'Visitor Submatrix
				For lwCounter = 1 To 5
					For lwCounter2 = 1 To 26
						If TeamList.Item(ScheduleList(lwCurrentGame).Item(vwGameIndex).Visitor).GetSubMatrix(lwCounter, lwCounter2) = 0 Then
							llHasBothValid = False
							lwErrCode = 2
						End If
					Next 
				Next 
				
				'home team
				For lwCounter = 1 To 12
					
					If TeamList.Item(ScheduleList(lwCurrentGame).Item(vwGameIndex).Home).GetDepthChart(lwCounter) = 0 Then
						llHasBothValid = False
						lwErrCode = 3
					End If
				Next 
				
				'Home submatrix
				For lwCounter = 1 To 5
					For lwCounter2 = 1 To 26
						If TeamList.Item(ScheduleList(lwCurrentGame).Item(vwGameIndex).Home).GetSubMatrix(lwCounter, lwCounter2) = 0 Then
							llHasBothValid = False
							lwErrCode = 4
						End If
					Next 
				Next 
				
				' Home size is checked before visitor size, so the visitor code 5 is the final
				' word. For example, a visitor over 15 players and a home depth-chart gap leave
				' lwErrCode at 5, and only the visitor is handled in this pass.
				If TeamList.Item(ScheduleList(lwCurrentGame).Item(vwGameIndex).Home).NumPlayers > 15 Then
					llHasBothValid = False
					lwErrCode = 6
				End If
				
				If TeamList.Item(ScheduleList(lwCurrentGame).Item(vwGameIndex).Visitor).NumPlayers > 15 Then
					llHasBothValid = False
					lwErrCode = 5
				End If
			Else 'Summer League
				'Visitor submatrix
				For lwCounter = 1 To 5
					For lwCounter2 = 1 To 26
						If SummerTeamList.Item(ScheduleList(lwCurrentGame).Item(vwGameIndex).Visitor).GetSubMatrix(lwCounter, lwCounter2) = 0 Then
							llHasBothValid = False
							lwErrCode = 2
						End If
					Next 
				Next 
				
				'Home submatrix
				For lwCounter = 1 To 5
					For lwCounter2 = 1 To 26
						If SummerTeamList.Item(ScheduleList(lwCurrentGame).Item(vwGameIndex).Home).GetSubMatrix(lwCounter, lwCounter2) = 0 Then
							llHasBothValid = False
							lwErrCode = 4
						End If
					Next 
				Next 
			End If
			
			' Exactly one team, the one named by lwErrCode, is dealt with per pass. A human-owned
			' team adds a reason and leaves llFreeAgentsAvailable False, so the function returns
			' False without retrying. Any other team is passed to FillDepthAndSubMatrix and
			' flagged so that the checks run again.
			If lwErrCode = 1 Then
				If TeamList.Item(ScheduleList(lwCurrentGame).Item(vwGameIndex).Visitor).HumanOwned Then
					sRosterError = sRosterError & " " & TeamList.Item(ScheduleList(lwCurrentGame).Item(vwGameIndex).Visitor).GetCityName & " is missing a player on their depth chart."
				Else
					FillDepthAndSubMatrix(TeamList.Item(ScheduleList(lwCurrentGame).Item(vwGameIndex).Visitor).TeamID)
					llFreeAgentsAvailable = True
				End If
			ElseIf lwErrCode = 2 Then 
				If TeamList.Item(ScheduleList(lwCurrentGame).Item(vwGameIndex).Visitor).HumanOwned Then
					sRosterError = sRosterError & " " & TeamList.Item(ScheduleList(lwCurrentGame).Item(vwGameIndex).Visitor).GetCityName & " is missing a player in their sub matrix."
				Else
					FillDepthAndSubMatrix(TeamList.Item(ScheduleList(lwCurrentGame).Item(vwGameIndex).Visitor).TeamID)
					llFreeAgentsAvailable = True
				End If
			ElseIf lwErrCode = 3 Then 
				If TeamList.Item(ScheduleList(lwCurrentGame).Item(vwGameIndex).Home).HumanOwned Then
					sRosterError = sRosterError & " " & TeamList.Item(ScheduleList(lwCurrentGame).Item(vwGameIndex).Home).GetCityName & " is missing a player on their depth chart."
				Else
					FillDepthAndSubMatrix(TeamList.Item(ScheduleList(lwCurrentGame).Item(vwGameIndex).Home).TeamID)
					llFreeAgentsAvailable = True
				End If
			ElseIf lwErrCode = 4 Then 
				If TeamList.Item(ScheduleList(lwCurrentGame).Item(vwGameIndex).Home).HumanOwned Then
					sRosterError = sRosterError & " " & TeamList.Item(ScheduleList(lwCurrentGame).Item(vwGameIndex).Home).GetCityName & " is missing a player in their sub matrix."
				Else
					FillDepthAndSubMatrix(TeamList.Item(ScheduleList(lwCurrentGame).Item(vwGameIndex).Home).TeamID)
					llFreeAgentsAvailable = True
				End If
			ElseIf lwErrCode = 5 Then 
				If TeamList.Item(ScheduleList(lwCurrentGame).Item(vwGameIndex).Visitor).HumanOwned Then
					sRosterError = sRosterError & " " & TeamList.Item(ScheduleList(lwCurrentGame).Item(vwGameIndex).Visitor).GetCityName & " has more than 15 players on their roster."
				Else
					FillDepthAndSubMatrix(TeamList.Item(ScheduleList(lwCurrentGame).Item(vwGameIndex).Visitor).TeamID)
					llFreeAgentsAvailable = True
				End If
			ElseIf lwErrCode = 6 Then 
				If TeamList.Item(ScheduleList(lwCurrentGame).Item(vwGameIndex).Home).HumanOwned Then
					sRosterError = sRosterError & " " & TeamList.Item(ScheduleList(lwCurrentGame).Item(vwGameIndex).Home).GetCityName & " has more than 15 players on their roster."
				Else
					FillDepthAndSubMatrix(TeamList.Item(ScheduleList(lwCurrentGame).Item(vwGameIndex).Home).TeamID)
					llFreeAgentsAvailable = True
				End If
			End If
		Else
			llHasBothValid = True
		End If
		
		' After a fill, the recursive call replaces this result. It also catches any fault that
		' the overwritten lwErrCode hid, such as the other team's.
		HasValidRosters = CBool(llHasBothValid)
		
		'If we did a free team add-in we need to call this function again.
		If llHasBothValid = False And llFreeAgentsAvailable = True Then HasValidRosters = HasValidRosters(vwGameIndex)
		
	End Function
	
	''' <summary>
	''' HasValidRosters calls this for a failing team that is not human-owned, passing the team ID
	''' straight through to RunRosterSetup.
	''' </summary>
	Private Sub FillDepthAndSubMatrix(ByVal vwTeamID As Short)
		
		RunRosterSetup(vwTeamID)
		
	End Sub
	
	''' <summary>
	''' Plays the interface beep and hides the dunk frame, with no other state changed.
	''' </summary>
	Private Sub cmdCloseDunk_Click(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles butCloseDunk.Click
		
		PlayNonLoopSound(True, "\audio\interface\beep.wav")
		
		fraDunk.Visible = False
		
	End Sub
	
	''' <summary>
	''' Plays the interface beep and hides the three-point frame, with no other state changed.
	''' </summary>
	Private Sub cmdCloseThree_Click(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles butCloseThree.Click
		
		PlayNonLoopSound(True, "\audio\interface\beep.wav")
		
		fraThree.Visible = False
		
	End Sub
	
	''' <summary>
	''' Hides the playoffs frame and swaps the two toggle buttons, so only butShowPlayoffs remains
	''' visible.
	''' </summary>
	Private Sub cmdShowGames_Click(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles butShowGames.Click
		
		PlayNonLoopSound(True, "\audio\interface\beep.wav")
		
		butShowGames.Visible = False
		butShowPlayoffs.Visible = True
		fraPlayoffs.Visible = False
		
	End Sub
	
	''' <summary>
	''' Mirror of cmdShowGames_Click: it swaps the toggle buttons the other way, so only
	''' butShowGames remains visible while the playoffs frame is shown.
	''' </summary>
	Private Sub cmdShowPlayoffs_Click(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles butShowPlayoffs.Click
		
		PlayNonLoopSound(True, "\audio\interface\beep.wav")
		
		' Set1Arrays runs before the playoffs panel is made visible.
		Set1Arrays()
		butShowGames.Visible = True
		butShowPlayoffs.Visible = False
		
		fraPlayoffs.Visible = True
		
	End Sub
End Class
