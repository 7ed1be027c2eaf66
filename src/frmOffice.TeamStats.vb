' Fills the team statistics labels on the office form for the loaded team. It picks a block of
' team indexes from the user's team and computes a power score for every team in that block from
' roster credits, win percentage and scoring margin. It bubble-sorts the block by that score and
' shows the loaded team's score and place. It then shows the loaded team's per-game averages with
' its place in the block for each, reusing the same two scratch arrays for every stat. Last, it
' scans the loaded team's roster for the top player in each per-game stat, reading league or
' D-League player stats by the loaded team's index.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class frmOffice
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Only reads the shared lists (TeamList, PlayerList, ScheduleList, TeamStatsList,
	''' CurrentStatsList, DLeagueStatsList) and writes label text, so those lists must already be
	''' filled and indexed by team or player number before this runs.
	''' </summary>
	Private Sub LoadTeamStats()
		
		Dim cnt As Short
		Dim j As Short
		Dim idx As Short
		
		' Roster strength per team: the sum of every current player's Credits, indexed directly by
		' team index.
		Dim TeamPower() As Integer
		
		
		' Holds the team key that travels with each value while it is sorted. It holds a TeamID in
		' the power ranking and the plain team index in the stat rankings, and both are compared
		' with League.TeamLoaded.
		Dim tOrderInc(120) As Short
		' First holds each team's average scoring margin, then is overwritten as the scratch value
		' array for every stat ranking below. It is an Object array, so comparisons are late-bound
		' under Option Strict Off.
		Dim TeamPPG(120) As Object
		Dim FirstDiv As Short
		Dim LastDiv As Short
		Dim ints As Integer
		Dim tmp As Integer
		
		Dim i As Short
		Dim Idx3 As Short
		Dim w As Integer
		Dim x As Integer
		Dim wrk As Object
		' Despite its name this holds the best stat value seen so far, not an index; x holds the
		' matching player number.
		Dim LeaderIdx As Object
		
		' Power score per team; after the sort its slots hold scores in rank order, not team
		' order.
		Dim TSr() As Object
		
		
		' Slots run 0 to 120 and are addressed by team index directly, so slot 0 is never read and
		' any index above 120 would be out of range.
		ReDim TeamPower(120)
		ReDim TSr(120)
		
		' The user's TeamID chooses the block ranked against: up to 32 gives 1 through
		' League.NumTeams, 33 to 48 gives 33 through 48, and anything higher gives 49 through 120.
		If  ((NonPlayerList.Item(UserLoaded).TeamID <= 32)) Then
			FirstDiv = 1
			LastDiv = League.NumTeams
		Else
			If ((NonPlayerList.Item(UserLoaded).TeamID <= 48)) Then
				FirstDiv = 33
				LastDiv = 48
			Else
				FirstDiv = 49
				LastDiv = 120
			End If
		End If
		
		' Builds each team's power score in one pass over the block; teams outside the block keep
		' zero everywhere.
		For idx = FirstDiv To LastDiv
			TeamPower(idx) = 0
			' Sums Credits over roster slots 1 to NumPlayers; an empty roster leaves TeamPower at
			' 0.
			For j = 1 To TeamList.Item(idx).NumPlayers
				TeamPower(idx) = TeamPower(idx) + PlayerList.Item(TeamList.Item(idx).GetCurrentPlayers(j)).Credits
			Next 
			TeamPPG(idx) = 0
			ints = 0
			tmp = 0
			' Scans schedule entries 134 through 303. ints collects the team's own points and tmp
			' the points scored against it, whichever side (home or visitor) the team played on.
			For cnt = 134 To 303
				For j = 1 To ScheduleList(cnt).Count()
					If ((ScheduleList(cnt).Item(j).Home = idx)) Then
						ints = ints + ScheduleList(cnt).Item(j).HomeScore
						tmp = tmp + ScheduleList(cnt).Item(j).VisitorScore
					Else
						If ((ScheduleList(cnt).Item(j).Visitor = idx)) Then
							ints = ints + ScheduleList(cnt).Item(j).VisitorScore
							tmp = tmp + ScheduleList(cnt).Item(j).HomeScore
						End If
					End If
				Next 
			Next 
			
			' The margin is averaged over GamesPlayed, not over the schedule games counted. A team
			' with no games gets 0 instead of a division by zero. Example: 2100 for and 1995
			' against over 21 games gives 100 - 95 = 5.
			If ((TeamList.Item(idx).GamesPlayed > 0)) Then
				TeamPPG(idx) = (ints / TeamList.Item(idx).GamesPlayed) - (tmp / TeamList.Item(idx).GamesPlayed)
			Else
				TeamPPG(idx) = 0
			End If
			TSr(idx) = 0
			' Three terms added. The per-player credit average is divided by 150, times (82 -
			' GamesPlayed), halved, so it shrinks as games are played. WinPct is divided by 1000
			' and by 0.75, times GamesPlayed times 2, so it grows. The margin is times 1.9.
			' Example: 1500 credits, 15 players, 41 games, WinPct 600, margin 5 gives 13.67 + 65.6
			' + 9.5 = 88.77. The tiny addend keeps an empty roster from dividing by zero.
			TSr(idx) = (TeamPower(idx) / (TeamList.Item(idx).NumPlayers + 0.00000001) / 150 * (82 - TeamList.Item(idx).GamesPlayed) / 2) + (TeamList.Item(idx).WinPct / 1000 / 0.75 * TeamList.Item(idx).GamesPlayed * 2) + (TeamPPG(idx) * 1.9)
			' Keys the power ranking by TeamID, so the lookup below matches League.TeamLoaded
			' against TeamIDs.
			tOrderInc(idx) = TeamList.Item(idx).TeamID
		Next 
		
		
		' Plain bubble sort: one full pass per team in the block, so the block is always fully
		' sorted in descending score order when it ends.
		For idx = FirstDiv To LastDiv
			For w = FirstDiv To LastDiv - 1
				' The strict comparison leaves equal scores unswapped, so tied teams keep their
				' original index order and the lower index takes the better place.
				If ((TSr(w) < TSr(w + 1))) Then
					wrk = TSr(w)
					TSr(w) = TSr(w + 1)
					TSr(w + 1) = wrk
					' The key is swapped with its score so position w keeps pointing at the same
					' team after every exchange.
					i = tOrderInc(w)
					tOrderInc(w) = tOrderInc(w + 1)
					tOrderInc(w + 1) = i
				End If
			Next 
		Next 
		Idx3 = 0
		
		' Idx3 counts positions from 1, so a team sorted into the block's first slot shows as
		' place 1 whatever FirstDiv is.
		For idx = FirstDiv To LastDiv
			Idx3 = Idx3 + 1
			If ((League.TeamLoaded = tOrderInc(idx))) Then
				' Output looks like "88.8(3)". If the loaded team is not in the block, the label
				' keeps its previous text.
				labPowerRank.Text = Format(TSr(idx), "0.0") & "(" & CStr(Idx3) & ")"
				' Setting the loop variable to LastDiv makes the following Next step past the
				' limit, so the loop ends right after the match.
				idx = LastDiv
			End If
		Next idx
		
		' TeamG is the divisor for every average below; zero games shows "0.0" everywhere instead
		' of dividing by zero.
		If ((TeamStatsList.Item(League.TeamLoaded).TeamG <> 0)) Then
			' Each average is a season total divided by TeamG and formatted to one decimal, e.g.
			' 8760 points over 84 games shows "104.3".
			labTeamPPG.Text = Format(CDbl(TeamStatsList.Item(League.TeamLoaded).TeamPoints / TeamStatsList.Item(League.TeamLoaded).TeamG), "0.0")
			labTeamAPG.Text = Format(CDbl(TeamStatsList.Item(League.TeamLoaded).TeamAssists / TeamStatsList.Item(League.TeamLoaded).TeamG), "0.0")
			labTeamRPG.Text = Format(CDbl(TeamStatsList.Item(League.TeamLoaded).TeamRebounds / TeamStatsList.Item(League.TeamLoaded).TeamG), "0.0")
			labTeamBPG.Text = Format(CDbl(TeamStatsList.Item(League.TeamLoaded).TeamBlocks / TeamStatsList.Item(League.TeamLoaded).TeamG), "0.0")
			labTeamSPG.Text = Format(CDbl(TeamStatsList.Item(League.TeamLoaded).TeamSteals / TeamStatsList.Item(League.TeamLoaded).TeamG), "0.0")
			labTeamTOPG.Text = Format(CDbl(TeamStatsList.Item(League.TeamLoaded).TeamTurnovers / TeamStatsList.Item(League.TeamLoaded).TeamG), "0.0")
			
			labOppPPG.Text = Format(CDbl(TeamStatsList.Item(League.TeamLoaded).OpponentPoints / TeamStatsList.Item(League.TeamLoaded).TeamG), "0.0")
			labOppAPG.Text = Format(CDbl(TeamStatsList.Item(League.TeamLoaded).OpponentAssists / TeamStatsList.Item(League.TeamLoaded).TeamG), "0.0")
			labOppRPG.Text = Format(CDbl(TeamStatsList.Item(League.TeamLoaded).OpponentRebounds / TeamStatsList.Item(League.TeamLoaded).TeamG), "0.0")
			labOppBPG.Text = Format(CDbl(TeamStatsList.Item(League.TeamLoaded).OpponentBlocks / TeamStatsList.Item(League.TeamLoaded).TeamG), "0.0")
			labOppSPG.Text = Format(CDbl(TeamStatsList.Item(League.TeamLoaded).OpponentSteals / TeamStatsList.Item(League.TeamLoaded).TeamG), "0.0")
			labOppTOPG.Text = Format(CDbl(TeamStatsList.Item(League.TeamLoaded).OpponentTurnovers / TeamStatsList.Item(League.TeamLoaded).TeamG), "0.0")
		Else
			labTeamPPG.Text = "0.0"
			labTeamAPG.Text = "0.0"
			labTeamRPG.Text = "0.0"
			labTeamBPG.Text = "0.0"
			labTeamSPG.Text = "0.0"
			labTeamTOPG.Text = "0.0"
			
			labOppPPG.Text = "0.0"
			labOppAPG.Text = "0.0"
			labOppRPG.Text = "0.0"
			labOppBPG.Text = "0.0"
			labOppSPG.Text = "0.0"
			labOppTOPG.Text = "0.0"
		End If
		' Each stat ranking follows the same three steps: load the stat average for every team in
		' the block, bubble-sort it with its keys, then find the loaded team's position.
		For idx = FirstDiv To LastDiv
			If ((TeamStatsList.Item(idx).TeamG > 0)) Then
				TeamPPG(idx) = CDbl(TeamStatsList.Item(idx).TeamPoints / TeamStatsList.Item(idx).TeamG)
			Else
				TeamPPG(idx) = 0
			End If
			' Here the key is the team index itself, unlike the TeamID keys of the power ranking.
			tOrderInc(idx) = idx
		Next idx
		For idx = FirstDiv To LastDiv
			For w = FirstDiv To LastDiv - 1
				' Descending sort, so the highest points per game takes place 1; assists,
				' rebounds, blocks and steals below use the same direction.
				If ((TeamPPG(w) < TeamPPG(w + 1))) Then
					wrk = TeamPPG(w)
					TeamPPG(w) = TeamPPG(w + 1)
					TeamPPG(w + 1) = wrk
					i = tOrderInc(w)
					tOrderInc(w) = tOrderInc(w + 1)
					tOrderInc(w + 1) = i
				End If
			Next 
		Next 
		' VB names are case-insensitive, so idx3 is the same variable as Idx3 and must be reset to
		' 0 before each count.
		idx3 = 0
		For idx = FirstDiv To LastDiv
			idx3 = idx3 + 1
			If ((tOrderInc(idx) = League.TeamLoaded)) Then
				' Appends the place after the average, e.g. "104.3 (2)". This relies on the label
				' having been set just above; calling it twice without that reset would stack
				' ranks.
				labTeamPPG.Text = labTeamPPG.Text & " (" & CStr(idx3) & ")"
			End If
		Next 
		
		' Reloads the scratch array with assists per game, overwriting the sorted points values.
		For idx = FirstDiv To LastDiv
			If ((TeamStatsList.Item(idx).TeamG > 0)) Then
				TeamPPG(idx) = CDbl(TeamStatsList.Item(idx).TeamAssists / TeamStatsList.Item(idx).TeamG)
			Else
				TeamPPG(idx) = 0
			End If
			tOrderInc(idx) = idx
		Next idx
		For idx = FirstDiv To LastDiv
			For w = FirstDiv To LastDiv - 1
				If ((TeamPPG(w) < TeamPPG(w + 1))) Then
					wrk = TeamPPG(w)
					TeamPPG(w) = TeamPPG(w + 1)
					TeamPPG(w + 1) = wrk
					i = tOrderInc(w)
					tOrderInc(w) = tOrderInc(w + 1)
					tOrderInc(w + 1) = i
				End If
			Next 
		Next 
		idx3 = 0
		For idx = FirstDiv To LastDiv
			idx3 = idx3 + 1
			If ((tOrderInc(idx) = League.TeamLoaded)) Then
				labTeamAPG.Text = labTeamAPG.Text & " (" & CStr(idx3) & ")"
			End If
		Next 
		' Reloads the scratch array with rebounds per game.
		For idx = FirstDiv To LastDiv
			If ((TeamStatsList.Item(idx).TeamG > 0)) Then
				TeamPPG(idx) = CDbl(TeamStatsList.Item(idx).TeamRebounds / TeamStatsList.Item(idx).TeamG)
			Else
				TeamPPG(idx) = 0
			End If
			tOrderInc(idx) = idx
		Next idx
		For idx = FirstDiv To LastDiv
			For w = FirstDiv To LastDiv - 1
				If ((TeamPPG(w) < TeamPPG(w + 1))) Then
					wrk = TeamPPG(w)
					TeamPPG(w) = TeamPPG(w + 1)
					TeamPPG(w + 1) = wrk
					i = tOrderInc(w)
					tOrderInc(w) = tOrderInc(w + 1)
					tOrderInc(w + 1) = i
				End If
			Next 
		Next 
		idx3 = 0
		For idx = FirstDiv To LastDiv
			idx3 = idx3 + 1
			If ((tOrderInc(idx) = League.TeamLoaded)) Then
				labTeamRPG.Text = labTeamRPG.Text & " (" & CStr(idx3) & ")"
			End If
		Next 
		' Reloads the scratch array with blocks per game.
		For idx = FirstDiv To LastDiv
			If ((TeamStatsList.Item(idx).TeamG > 0)) Then
				TeamPPG(idx) = CDbl(TeamStatsList.Item(idx).TeamBlocks / TeamStatsList.Item(idx).TeamG)
			Else
				TeamPPG(idx) = 0
			End If
			tOrderInc(idx) = idx
		Next idx
		For idx = FirstDiv To LastDiv
			For w = FirstDiv To LastDiv - 1
				If ((TeamPPG(w) < TeamPPG(w + 1))) Then
					wrk = TeamPPG(w)
					TeamPPG(w) = TeamPPG(w + 1)
					TeamPPG(w + 1) = wrk
					i = tOrderInc(w)
					tOrderInc(w) = tOrderInc(w + 1)
					tOrderInc(w + 1) = i
				End If
			Next 
		Next 
		idx3 = 0
		For idx = FirstDiv To LastDiv
			idx3 = idx3 + 1
			If ((tOrderInc(idx) = League.TeamLoaded)) Then
				labTeamBPG.Text = labTeamBPG.Text & " (" & CStr(idx3) & ")"
			End If
		Next 
		' Reloads the scratch array with steals per game.
		For idx = FirstDiv To LastDiv
			If ((TeamStatsList.Item(idx).TeamG > 0)) Then
				TeamPPG(idx) = CDbl(TeamStatsList.Item(idx).TeamSteals / TeamStatsList.Item(idx).TeamG)
			Else
				TeamPPG(idx) = 0
			End If
			tOrderInc(idx) = idx
		Next idx
		For idx = FirstDiv To LastDiv
			For w = FirstDiv To LastDiv - 1
				If ((TeamPPG(w) < TeamPPG(w + 1))) Then
					wrk = TeamPPG(w)
					TeamPPG(w) = TeamPPG(w + 1)
					TeamPPG(w + 1) = wrk
					i = tOrderInc(w)
					tOrderInc(w) = tOrderInc(w + 1)
					tOrderInc(w + 1) = i
				End If
			Next 
		Next 
		idx3 = 0
		For idx = FirstDiv To LastDiv
			idx3 = idx3 + 1
			If ((tOrderInc(idx) = League.TeamLoaded)) Then
				labTeamSPG.Text = labTeamSPG.Text & " (" & CStr(idx3) & ")"
			End If
		Next 
		' Reloads the scratch array with turnovers per game.
		For idx = FirstDiv To LastDiv
			If ((TeamStatsList.Item(idx).TeamG > 0)) Then
				TeamPPG(idx) = CDbl(TeamStatsList.Item(idx).TeamTurnovers / TeamStatsList.Item(idx).TeamG)
			Else
				TeamPPG(idx) = 0
			End If
			tOrderInc(idx) = idx
		Next idx
		For idx = FirstDiv To LastDiv
			For w = FirstDiv To LastDiv - 1
				' Sorted ascending with a strict greater-than, so the fewest turnovers take place
				' 1 and ties keep index order.
				If ((TeamPPG(w) > TeamPPG(w + 1))) Then
					wrk = TeamPPG(w)
					TeamPPG(w) = TeamPPG(w + 1)
					TeamPPG(w + 1) = wrk
					i = tOrderInc(w)
					tOrderInc(w) = tOrderInc(w + 1)
					tOrderInc(w + 1) = i
				End If
			Next 
		Next 
		idx3 = 0
		For idx = FirstDiv To LastDiv
			idx3 = idx3 + 1
			If ((tOrderInc(idx) = League.TeamLoaded)) Then
				labTeamTOPG.Text = labTeamTOPG.Text & " (" & CStr(idx3) & ")"
			End If
		Next 
		
		
		
		'Opp Stats
		For idx = FirstDiv To LastDiv
			' Opponent averages come from the same TeamStatsList entry and the same TeamG divisor
			' as the team's own.
			If ((TeamStatsList.Item(idx).TeamG > 0)) Then
				TeamPPG(idx) = CDbl(TeamStatsList.Item(idx).OpponentPoints / TeamStatsList.Item(idx).TeamG)
			Else
				TeamPPG(idx) = 0
			End If
			tOrderInc(idx) = idx
		Next idx
		For idx = FirstDiv To LastDiv
			For w = FirstDiv To LastDiv - 1
				' Ascending, so allowing the fewest opponent points ranks first; opponent assists,
				' rebounds, blocks and steals below use the same direction.
				If ((TeamPPG(w) > TeamPPG(w + 1))) Then
					wrk = TeamPPG(w)
					TeamPPG(w) = TeamPPG(w + 1)
					TeamPPG(w + 1) = wrk
					i = tOrderInc(w)
					tOrderInc(w) = tOrderInc(w + 1)
					tOrderInc(w + 1) = i
				End If
			Next 
		Next 
		idx3 = 0
		For idx = FirstDiv To LastDiv
			idx3 = idx3 + 1
			If ((tOrderInc(idx) = League.TeamLoaded)) Then
				labOppPPG.Text = labOppPPG.Text & " (" & CStr(idx3) & ")"
			End If
		Next 
		For idx = FirstDiv To LastDiv
			If ((TeamStatsList.Item(idx).TeamG > 0)) Then
				' Reloads the scratch array with opponent assists per game.
				TeamPPG(idx) = CDbl(TeamStatsList.Item(idx).OpponentAssists / TeamStatsList.Item(idx).TeamG)
			Else
				TeamPPG(idx) = 0
			End If
			tOrderInc(idx) = idx
		Next idx
		For idx = FirstDiv To LastDiv
			For w = FirstDiv To LastDiv - 1
				If ((TeamPPG(w) > TeamPPG(w + 1))) Then
					wrk = TeamPPG(w)
					TeamPPG(w) = TeamPPG(w + 1)
					TeamPPG(w + 1) = wrk
					i = tOrderInc(w)
					tOrderInc(w) = tOrderInc(w + 1)
					tOrderInc(w + 1) = i
				End If
			Next 
		Next 
		idx3 = 0
		For idx = FirstDiv To LastDiv
			idx3 = idx3 + 1
			If ((tOrderInc(idx) = League.TeamLoaded)) Then
				labOppAPG.Text = labOppAPG.Text & " (" & CStr(idx3) & ")"
			End If
		Next 
		For idx = FirstDiv To LastDiv
			If ((TeamStatsList.Item(idx).TeamG > 0)) Then
				' Reloads the scratch array with opponent rebounds per game.
				TeamPPG(idx) = CDbl(TeamStatsList.Item(idx).OpponentRebounds / TeamStatsList.Item(idx).TeamG)
			Else
				TeamPPG(idx) = 0
			End If
			tOrderInc(idx) = idx
		Next idx
		For idx = FirstDiv To LastDiv
			For w = FirstDiv To LastDiv - 1
				If ((TeamPPG(w) > TeamPPG(w + 1))) Then
					wrk = TeamPPG(w)
					TeamPPG(w) = TeamPPG(w + 1)
					TeamPPG(w + 1) = wrk
					i = tOrderInc(w)
					tOrderInc(w) = tOrderInc(w + 1)
					tOrderInc(w + 1) = i
				End If
			Next 
		Next 
		idx3 = 0
		For idx = FirstDiv To LastDiv
			idx3 = idx3 + 1
			If ((tOrderInc(idx) = League.TeamLoaded)) Then
				labOppRPG.Text = labOppRPG.Text & " (" & CStr(idx3) & ")"
			End If
		Next 
		For idx = FirstDiv To LastDiv
			If ((TeamStatsList.Item(idx).TeamG > 0)) Then
				' Reloads the scratch array with opponent blocks per game.
				TeamPPG(idx) = CDbl(TeamStatsList.Item(idx).OpponentBlocks / TeamStatsList.Item(idx).TeamG)
			Else
				TeamPPG(idx) = 0
			End If
			tOrderInc(idx) = idx
		Next idx
		For idx = FirstDiv To LastDiv
			For w = FirstDiv To LastDiv - 1
				If ((TeamPPG(w) > TeamPPG(w + 1))) Then
					wrk = TeamPPG(w)
					TeamPPG(w) = TeamPPG(w + 1)
					TeamPPG(w + 1) = wrk
					i = tOrderInc(w)
					tOrderInc(w) = tOrderInc(w + 1)
					tOrderInc(w + 1) = i
				End If
			Next 
		Next 
		idx3 = 0
		For idx = FirstDiv To LastDiv
			idx3 = idx3 + 1
			If ((tOrderInc(idx) = League.TeamLoaded)) Then
				labOppBPG.Text = labOppBPG.Text & " (" & CStr(idx3) & ")"
			End If
		Next 
		For idx = FirstDiv To LastDiv
			If ((TeamStatsList.Item(idx).TeamG > 0)) Then
				' Reloads the scratch array with opponent steals per game.
				TeamPPG(idx) = CDbl(TeamStatsList.Item(idx).OpponentSteals / TeamStatsList.Item(idx).TeamG)
			Else
				TeamPPG(idx) = 0
			End If
			tOrderInc(idx) = idx
		Next idx
		For idx = FirstDiv To LastDiv
			For w = FirstDiv To LastDiv - 1
				If ((TeamPPG(w) > TeamPPG(w + 1))) Then
					wrk = TeamPPG(w)
					TeamPPG(w) = TeamPPG(w + 1)
					TeamPPG(w + 1) = wrk
					i = tOrderInc(w)
					tOrderInc(w) = tOrderInc(w + 1)
					tOrderInc(w + 1) = i
				End If
			Next 
		Next 
		idx3 = 0
		For idx = FirstDiv To LastDiv
			idx3 = idx3 + 1
			If ((tOrderInc(idx) = League.TeamLoaded)) Then
				labOppSPG.Text = labOppSPG.Text & " (" & CStr(idx3) & ")"
			End If
		Next 
		For idx = FirstDiv To LastDiv
			If ((TeamStatsList.Item(idx).TeamG > 0)) Then
				' Reloads the scratch array with opponent turnovers per game.
				TeamPPG(idx) = CDbl(TeamStatsList.Item(idx).OpponentTurnovers / TeamStatsList.Item(idx).TeamG)
			Else
				TeamPPG(idx) = 0
			End If
			tOrderInc(idx) = idx
		Next idx
		For idx = FirstDiv To LastDiv
			For w = FirstDiv To LastDiv - 1
				' Descending, so forcing the most opponent turnovers ranks first, the reverse of
				' the team's own turnover ranking.
				If ((TeamPPG(w) < TeamPPG(w + 1))) Then
					wrk = TeamPPG(w)
					TeamPPG(w) = TeamPPG(w + 1)
					TeamPPG(w + 1) = wrk
					i = tOrderInc(w)
					tOrderInc(w) = tOrderInc(w + 1)
					tOrderInc(w + 1) = i
				End If
			Next 
		Next 
		idx3 = 0
		For idx = FirstDiv To LastDiv
			idx3 = idx3 + 1
			If ((tOrderInc(idx) = League.TeamLoaded)) Then
				labOppTOPG.Text = labOppTOPG.Text & " (" & CStr(idx3) & ")"
			End If
		Next 
		
		
		' This tests the loaded team's index, not the user's TeamID used for the block. Indexes 33
		' to 48 read player lines from DLeagueStatsList and all others from CurrentStatsList.
		If ((League.TeamLoaded <= 32) Or (League.TeamLoaded > 48)) Then
			LeaderIdx = 0
			' Linear maximum scan over the roster slots, keeping the best value in LeaderIdx and
			' its player number in x.
			For cnt = 1 To TeamList.Item(League.TeamLoaded).NumPlayers
				' LeaderIdx starts at 0 and the comparison is strict, so a player with zero or a
				' negative value never becomes leader. On a tie, the earliest roster slot keeps
				' the lead.
				If ((CurrentStatsList.Item(TeamList.Item(League.TeamLoaded).GetCurrentPlayers(cnt)).PPG > LeaderIdx)) Then
					LeaderIdx = CurrentStatsList.Item(TeamList.Item(League.TeamLoaded).GetCurrentPlayers(cnt)).PPG
					x = TeamList.Item(League.TeamLoaded).GetCurrentPlayers(cnt)
				End If
			Next cnt
			' Shows "N/A" when the roster is empty or nobody is above zero. A positive LeaderIdx
			' means x was set in this same scan, so a value of x left from an earlier scan is
			' never shown.
			If ((LeaderIdx > 0)) Then
				' Output looks like "First Last - 24.6", the value formatted to one decimal.
				labTeamPPGLeader.Text = PlayerList.Item(x).GetFirstName & " " & PlayerList.Item(x).GetLastName & " - " & Format(LeaderIdx, "0.0")
			Else
				labTeamPPGLeader.Text = "N/A"
			End If
			
			' Each following block resets LeaderIdx to 0 and repeats the scan for the next stat.
			LeaderIdx = 0
			For cnt = 1 To TeamList.Item(League.TeamLoaded).NumPlayers
				If ((CurrentStatsList.Item(TeamList.Item(League.TeamLoaded).GetCurrentPlayers(cnt)).APG > LeaderIdx)) Then
					LeaderIdx = CurrentStatsList.Item(TeamList.Item(League.TeamLoaded).GetCurrentPlayers(cnt)).APG
					x = TeamList.Item(League.TeamLoaded).GetCurrentPlayers(cnt)
				End If
			Next cnt
			If ((LeaderIdx > 0)) Then
				labTeamAPGLeader.Text = PlayerList.Item(x).GetFirstName & " " & PlayerList.Item(x).GetLastName & " - " & Format(LeaderIdx, "0.0")
			Else
				labTeamAPGLeader.Text = "N/A"
			End If
			
			LeaderIdx = 0
			For cnt = 1 To TeamList.Item(League.TeamLoaded).NumPlayers
				If ((CurrentStatsList.Item(TeamList.Item(League.TeamLoaded).GetCurrentPlayers(cnt)).RPG > LeaderIdx)) Then
					LeaderIdx = CurrentStatsList.Item(TeamList.Item(League.TeamLoaded).GetCurrentPlayers(cnt)).RPG
					x = TeamList.Item(League.TeamLoaded).GetCurrentPlayers(cnt)
				End If
			Next cnt
			
			If ((LeaderIdx > 0)) Then
				labTeamRPGLeader.Text = PlayerList.Item(x).GetFirstName & " " & PlayerList.Item(x).GetLastName & " - " & Format(LeaderIdx, "0.0")
			Else
				labTeamRPGLeader.Text = "N/A"
			End If
			
			LeaderIdx = 0
			For cnt = 1 To TeamList.Item(League.TeamLoaded).NumPlayers
				If ((CurrentStatsList.Item(TeamList.Item(League.TeamLoaded).GetCurrentPlayers(cnt)).BPG > LeaderIdx)) Then
					LeaderIdx = CurrentStatsList.Item(TeamList.Item(League.TeamLoaded).GetCurrentPlayers(cnt)).BPG
					x = TeamList.Item(League.TeamLoaded).GetCurrentPlayers(cnt)
				End If
			Next cnt
			
			If ((LeaderIdx > 0)) Then
				labTeamBPGLeader.Text = PlayerList.Item(x).GetFirstName & " " & PlayerList.Item(x).GetLastName & " - " & Format(LeaderIdx, "0.0")
			Else
				labTeamBPGLeader.Text = "N/A"
			End If
			
			LeaderIdx = 0
			For cnt = 1 To TeamList.Item(League.TeamLoaded).NumPlayers
				If ((CurrentStatsList.Item(TeamList.Item(League.TeamLoaded).GetCurrentPlayers(cnt)).SPG > LeaderIdx)) Then
					LeaderIdx = CurrentStatsList.Item(TeamList.Item(League.TeamLoaded).GetCurrentPlayers(cnt)).SPG
					x = TeamList.Item(League.TeamLoaded).GetCurrentPlayers(cnt)
				End If
			Next cnt
			
			If ((LeaderIdx > 0)) Then
				labTeamSPGLeader.Text = PlayerList.Item(x).GetFirstName & " " & PlayerList.Item(x).GetLastName & " - " & Format(LeaderIdx, "0.0")
			Else
				labTeamSPGLeader.Text = "N/A"
			End If
			
			LeaderIdx = 0
			For cnt = 1 To TeamList.Item(League.TeamLoaded).NumPlayers
				' The turnovers leader is the player with the most turnovers per game, unlike the
				' ascending team turnover ranking.
				If ((CurrentStatsList.Item(TeamList.Item(League.TeamLoaded).GetCurrentPlayers(cnt)).TOPG > LeaderIdx)) Then
					LeaderIdx = CurrentStatsList.Item(TeamList.Item(League.TeamLoaded).GetCurrentPlayers(cnt)).TOPG
					x = TeamList.Item(League.TeamLoaded).GetCurrentPlayers(cnt)
				End If
			Next cnt
			
			If ((LeaderIdx > 0)) Then
				labTeamTOPGLeader.Text = PlayerList.Item(x).GetFirstName & " " & PlayerList.Item(x).GetLastName & " - " & Format(LeaderIdx, "0.0")
			Else
				labTeamTOPGLeader.Text = "N/A"
			End If
		Else
			' D-League Stats
			LeaderIdx = 0
			' Same maximum scan as the league branch, reading the same player numbers from
			' DLeagueStatsList.
			For cnt = 1 To TeamList.Item(League.TeamLoaded).NumPlayers
				If ((DLeagueStatsList.Item(TeamList.Item(League.TeamLoaded).GetCurrentPlayers(cnt)).PPG > LeaderIdx)) Then
					LeaderIdx = DLeagueStatsList.Item(TeamList.Item(League.TeamLoaded).GetCurrentPlayers(cnt)).PPG
					x = TeamList.Item(League.TeamLoaded).GetCurrentPlayers(cnt)
				End If
			Next cnt
			If ((LeaderIdx > 0)) Then
				labTeamPPGLeader.Text = PlayerList.Item(x).GetFirstName & " " & PlayerList.Item(x).GetLastName & " - " & Format(LeaderIdx, "0.0")
			Else
				labTeamPPGLeader.Text = "N/A"
			End If
			
			LeaderIdx = 0
			' Assists leader from D-League lines; the same zero floor and first-slot tie rule
			' apply.
			For cnt = 1 To TeamList.Item(League.TeamLoaded).NumPlayers
				If ((DLeagueStatsList.Item(TeamList.Item(League.TeamLoaded).GetCurrentPlayers(cnt)).APG > LeaderIdx)) Then
					LeaderIdx = DLeagueStatsList.Item(TeamList.Item(League.TeamLoaded).GetCurrentPlayers(cnt)).APG
					x = TeamList.Item(League.TeamLoaded).GetCurrentPlayers(cnt)
				End If
			Next cnt
			If ((LeaderIdx > 0)) Then
				labTeamAPGLeader.Text = PlayerList.Item(x).GetFirstName & " " & PlayerList.Item(x).GetLastName & " - " & Format(LeaderIdx, "0.0")
			Else
				labTeamAPGLeader.Text = "N/A"
			End If
			
			LeaderIdx = 0
			For cnt = 1 To TeamList.Item(League.TeamLoaded).NumPlayers
				' Rebounds leader from D-League lines.
				If ((DLeagueStatsList.Item(TeamList.Item(League.TeamLoaded).GetCurrentPlayers(cnt)).RPG > LeaderIdx)) Then
					LeaderIdx = DLeagueStatsList.Item(TeamList.Item(League.TeamLoaded).GetCurrentPlayers(cnt)).RPG
					x = TeamList.Item(League.TeamLoaded).GetCurrentPlayers(cnt)
				End If
			Next cnt
			
			If ((LeaderIdx > 0)) Then
				labTeamRPGLeader.Text = PlayerList.Item(x).GetFirstName & " " & PlayerList.Item(x).GetLastName & " - " & Format(LeaderIdx, "0.0")
			Else
				labTeamRPGLeader.Text = "N/A"
			End If
			
			LeaderIdx = 0
			For cnt = 1 To TeamList.Item(League.TeamLoaded).NumPlayers
				' Blocks leader from D-League lines.
				If ((DLeagueStatsList.Item(TeamList.Item(League.TeamLoaded).GetCurrentPlayers(cnt)).BPG > LeaderIdx)) Then
					LeaderIdx = DLeagueStatsList.Item(TeamList.Item(League.TeamLoaded).GetCurrentPlayers(cnt)).BPG
					x = TeamList.Item(League.TeamLoaded).GetCurrentPlayers(cnt)
				End If
			Next cnt
			
			If ((LeaderIdx > 0)) Then
				labTeamBPGLeader.Text = PlayerList.Item(x).GetFirstName & " " & PlayerList.Item(x).GetLastName & " - " & Format(LeaderIdx, "0.0")
			Else
				labTeamBPGLeader.Text = "N/A"
			End If
			
			LeaderIdx = 0
			For cnt = 1 To TeamList.Item(League.TeamLoaded).NumPlayers
				' Steals leader from D-League lines.
				If ((DLeagueStatsList.Item(TeamList.Item(League.TeamLoaded).GetCurrentPlayers(cnt)).SPG > LeaderIdx)) Then
					LeaderIdx = DLeagueStatsList.Item(TeamList.Item(League.TeamLoaded).GetCurrentPlayers(cnt)).SPG
					x = TeamList.Item(League.TeamLoaded).GetCurrentPlayers(cnt)
				End If
			Next cnt
			
			If ((LeaderIdx > 0)) Then
				labTeamSPGLeader.Text = PlayerList.Item(x).GetFirstName & " " & PlayerList.Item(x).GetLastName & " - " & Format(LeaderIdx, "0.0")
			Else
				labTeamSPGLeader.Text = "N/A"
			End If
			
			LeaderIdx = 0
			For cnt = 1 To TeamList.Item(League.TeamLoaded).NumPlayers
				' Turnovers leader from D-League lines, again the highest value.
				If ((DLeagueStatsList.Item(TeamList.Item(League.TeamLoaded).GetCurrentPlayers(cnt)).TOPG > LeaderIdx)) Then
					LeaderIdx = DLeagueStatsList.Item(TeamList.Item(League.TeamLoaded).GetCurrentPlayers(cnt)).TOPG
					x = TeamList.Item(League.TeamLoaded).GetCurrentPlayers(cnt)
				End If
			Next cnt
			
			' "N/A" follows the same rule as the league branch, so a team whose players have no
			' positive D-League values shows it for every stat.
			If ((LeaderIdx > 0)) Then
				labTeamTOPGLeader.Text = PlayerList.Item(x).GetFirstName & " " & PlayerList.Item(x).GetLastName & " - " & Format(LeaderIdx, "0.0")
			Else
				labTeamTOPGLeader.Text = "N/A"
			End If
		End If
		
	End Sub
End Class
