' Builds the division standings part of an HTML report from the teams in TeamList. SetupStandings
' fills a set of parallel arrays, all indexed by the same team slot, and calls SortStandings on
' fixed blocks of slots. It then reloads names and wins through the IDs left in intTeamID, and
' fills the conference and division name arrays. LoadDivision writes one block of those slots as
' an HTML table to file number 4, so that file must already be open for output. SetupStandings
' must fill a block before it is printed, or the rows come out in load order with empty names. The
' slot ranges used are 1 to League.NumTeams, 33 to 48, and eight slots per selector from 49
' upward.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Windows.Forms

Partial Module modReports
	
	''' <summary>
	''' Writes a division heading and table for slots iStart through iStop, one row per slot, using
	''' the arrays already filled by SetupStandings. Home and away records are read straight from
	''' the TeamList entry named by intTeamID, not from the arrays.
	''' </summary>
	Public Sub LoadDivision(ByRef iDiv As Short, ByRef sName As String, ByRef iStart As Short, ByRef iStop As Short, ByRef sCity() As String, ByRef sTeam() As String, ByRef intTeamID() As Short, ByRef intWins() As Short, ByRef intLosses() As Short, ByRef intWinPct() As Short, ByRef sConfName() As String, ByRef sDivisionName() As String, ByRef varGB() As Double)
		
		Dim t As Short
		Dim i As Short
		Dim sNumGB As String
		Dim sWinPct As String
		
		' The heading and the black header row give six stat columns (W, L, Win %, Home, Away, GB)
		' after a blank name column. Each data row below must emit cells in that same order.
		PrintLine(4, "<p align=""" & """left""><b><font face=""Verdana"" size=""2"">" & sName & " Division</font></b></p>")
		PrintLine(4, "      <TABLE border=0 style=""border-collapse: collapse"" bordercolor=""#111111"" cellpadding=""2"">")
		PrintLine(4, "        <TR bgColor=#ff8000>")
		PrintLine(4, "          <TD width=200 bgcolor=""#000000""></TD>")
		PrintLine(4, "          <TD vAlign=bottom align=middle width=35 bgcolor=""#000000""><B>")
		PrintLine(4, "          <FONT")
		PrintLine(4, "            color=#FFFFFF size=""1"" face=""Verdana"">W</FONT></B></TD>")
		PrintLine(4, "          <TD vAlign=bottom align=middle width=35 bgcolor=""#000000""><B>")
		PrintLine(4, "          <FONT")
		PrintLine(4, "            color=#FFFFFF size=""1"" face=""Verdana"">L</FONT></B></TD>")
		PrintLine(4, "          <TD vAlign=bottom align=middle width=70 bgcolor=""#000000""><B>")
		PrintLine(4, "          <FONT color=#FFFFFF size=""1"" face=""Verdana"">Win")
		PrintLine(4, "            %</FONT></B></TD>")
		PrintLine(4, "          <TD vAlign=bottom align=middle width=70 bgcolor=""#000000""><B>")
		PrintLine(4, "          <FONT color=#FFFFFF size=""1"" face=""Verdana"">Home</FONT></B></TD>")
		PrintLine(4, "          <TD vAlign=bottom align=middle width=70 bgcolor=""#000000""><B>")
		PrintLine(4, "          <FONT")
		PrintLine(4, "            color=#FFFFFF size=""1"" face=""Verdana"">Away</FONT></B></TD>")
		PrintLine(4, "          <TD vAlign=bottom align=middle width=50 bgcolor=""#000000""><B>")
		PrintLine(4, "          <FONT")
		PrintLine(4, "            color=#FFFFFF size=""1"" face=""Verdana"">GB</FONT></B></TD></TR>")
		' i counts printed rows from 1, separately from t, so the first row of every division
		' starts with the same colour whatever iStart is.
		i = 1
		For t = iStart To iStop
			' intWinPct holds thousandths, so 750 prints as ".750"; zero is given its text
			' directly.
			If intWinPct(t) <> 0 Then
				sWinPct = Format(intWinPct(t) / 1000, ".000")
			Else
				sWinPct = ".000"
			End If
			' Games behind are measured against the team in slot iStart, the first row of the
			' block, which shows "-". For example, iStart at 10-4 and slot t at 8-6 gives (10-8)/2
			' + (6-4)/2 = 2. An odd gap gives a half, such as "1.5", because the division yields a
			' Double.
			If t = iStart Then
				sNumGB = "-"
			Else
				sNumGB = CStr((intWins(iStart) - intWins(t)) / 2 + (intLosses(t) - intLosses(iStart)) / 2)
			End If
			' Odd rows use the default background and even rows a grey #C0C0C0 fill. The two
			' branches must print the same cells in the same order.
			If i Mod 2 = 1 Then
				PrintLine(4, "      <TR>")
				' The link target is the team abbreviation joined to the team name plus
				' "_Roster.html", so it must match the file name used when the roster pages are
				' written.
				PrintLine(4, "          <TD width=200><font size=""1"" face=""Verdana""><a href = """ & TeamList.Item(intTeamID(t)).GetTeamAbbrev() & TeamList.Item(intTeamID(t)).GetTeamName() & "_Roster.html"">" & sCity(t) & " " & sTeam(t) & "</a></font></TD>")
				PrintLine(4, "          <TD width=35 align=""center""><font size=""1"" face=""Verdana"">" & intWins(t) & "</font></TD>")
				PrintLine(4, "          <TD width=35 align=""center""><font size=""1"" face=""Verdana"">" & intLosses(t) & "</font></TD>")
				PrintLine(4, "          <TD width=70 align=""center""><font size=""1"" face=""Verdana"">" & sWinPct & "</font></TD>")
				' Home and away records are printed as wins-losses, for example "6-2".
				PrintLine(4, "          <TD width=70 align=""center""><font size=""1"" face=""Verdana"">" & TeamList.Item(intTeamID(t)).HomeWins & "-" & TeamList.Item(intTeamID(t)).HomeLosses & "</font></TD>")
				PrintLine(4, "          <TD width=70 align=""center""><font size=""1"" face=""Verdana"">" & TeamList.Item(intTeamID(t)).AwayWins & "-" & TeamList.Item(intTeamID(t)).AwayLosses & "</font></TD>")
				PrintLine(4, "          <TD width=50 align=""center""><font size=""1"" face=""Verdana"">" & sNumGB & "</font></TD></TR>")
			Else
				PrintLine(4, "      <TR bgColor=#808080>")
				PrintLine(4, "          <TD width=200 bgcolor=""#C0C0C0""><font size=""1"" face=""Verdana""><a href = """ & TeamList.Item(intTeamID(t)).GetTeamAbbrev() & TeamList.Item(intTeamID(t)).GetTeamName() & "_Roster.html"">" & sCity(t) & " " & sTeam(t) & "</a></font></TD>")
				PrintLine(4, "          <TD width=35 align=""center"" bgcolor=""#C0C0C0"">")
				PrintLine(4, "          <font size=""1"" face=""Verdana"">" & intWins(t) & "</font></TD>")
				PrintLine(4, "          <TD width=35 align=""center"" bgcolor=""#C0C0C0"">")
				PrintLine(4, "          <font size=""1"" face=""Verdana"">" & intLosses(t) & "</font></TD>")
				PrintLine(4, "          <TD width=70 align=""center"" bgcolor=""#C0C0C0"">")
				PrintLine(4, "          <font size=""1"" face=""Verdana"">" & sWinPct & "</font></TD>")
				PrintLine(4, "          <TD width=70 align=""center"" bgcolor=""#C0C0C0"">")
				PrintLine(4, "          <font size=""1"" face=""Verdana"">" & TeamList.Item(intTeamID(t)).HomeWins & "-" & TeamList.Item(intTeamID(t)).HomeLosses & "</font></TD>")
				PrintLine(4, "          <TD width=70 align=""center"" bgcolor=""#C0C0C0"">")
				PrintLine(4, "          <font size=""1"" face=""Verdana"">" & TeamList.Item(intTeamID(t)).AwayWins & "-" & TeamList.Item(intTeamID(t)).AwayLosses & "</font></TD>")
				PrintLine(4, "          <TD width=50 align=""center"" bgcolor=""#C0C0C0"">")
				PrintLine(4, "          <font size=""1"" face=""Verdana"">" & sNumGB & "</font></TD></TR>")
			End If
			i = i + 1
		Next t
		' Closes the table opened in the header, so each call produces one self-contained table.
		PrintLine(4, "</TABLE>")
	End Sub
	
	''' <summary>
	''' Fills the standings arrays for one selector. A value of 1 covers slots 1 to NumTeams, 2
	''' covers slots 33 to 48, and 3 or more covers eight slots starting at 49 + (iLeague-3)*8. The
	''' local league name, year, date and team count are computed here but nothing in this method
	''' passes them out.
	''' </summary>
	Public Sub SetupStandings(ByRef sCity() As String, ByRef sTeam() As String, ByRef intTeamID() As Short, ByRef intWins() As Short, ByRef intLosses() As Short, ByRef intWinPct() As Short, ByRef sConfName() As String, ByRef sDivisionName() As String, ByRef varGB() As Double, ByRef iLeague As Short)
		
		Dim t As Short
		Dim iGameDate As Short
		Dim iNumTeams As Short
		Dim iLeagueYear As Short
		Dim sLeagueName As String
		
		If iLeague = 1 Then
			For t = 1 To League.NumTeams
				intTeamID(t) = TeamList.Item(t).TeamID
				intWins(t) = TeamList.Item(t).Wins
				intLosses(t) = TeamList.Item(t).Losses
				intWinPct(t) = TeamList.Item(t).WinPct
			Next t
			' Each SortStandings call is given a block size and a starting slot, and the blocks
			' for a team count sit end to end and cover every slot. For 32 teams that is eight
			' blocks of 4 starting at 1, 5 and so on up to 29. A team count not listed here gets
			' no sort call at all.
			If League.NumTeams = 32 Then
				SortStandings(4, 1, sCity, sTeam, intTeamID, intWins, intLosses, intWinPct, sConfName, sDivisionName, varGB)
				SortStandings(4, 5, sCity, sTeam, intTeamID, intWins, intLosses, intWinPct, sConfName, sDivisionName, varGB)
				SortStandings(4, 9, sCity, sTeam, intTeamID, intWins, intLosses, intWinPct, sConfName, sDivisionName, varGB)
				SortStandings(4, 13, sCity, sTeam, intTeamID, intWins, intLosses, intWinPct, sConfName, sDivisionName, varGB)
				SortStandings(4, 17, sCity, sTeam, intTeamID, intWins, intLosses, intWinPct, sConfName, sDivisionName, varGB)
				SortStandings(4, 21, sCity, sTeam, intTeamID, intWins, intLosses, intWinPct, sConfName, sDivisionName, varGB)
				SortStandings(4, 25, sCity, sTeam, intTeamID, intWins, intLosses, intWinPct, sConfName, sDivisionName, varGB)
				SortStandings(4, 29, sCity, sTeam, intTeamID, intWins, intLosses, intWinPct, sConfName, sDivisionName, varGB)
			ElseIf League.NumTeams = 30 Then 
				SortStandings(5, 1, sCity, sTeam, intTeamID, intWins, intLosses, intWinPct, sConfName, sDivisionName, varGB)
				SortStandings(5, 6, sCity, sTeam, intTeamID, intWins, intLosses, intWinPct, sConfName, sDivisionName, varGB)
				SortStandings(5, 11, sCity, sTeam, intTeamID, intWins, intLosses, intWinPct, sConfName, sDivisionName, varGB)
				SortStandings(5, 16, sCity, sTeam, intTeamID, intWins, intLosses, intWinPct, sConfName, sDivisionName, varGB)
				SortStandings(5, 21, sCity, sTeam, intTeamID, intWins, intLosses, intWinPct, sConfName, sDivisionName, varGB)
				SortStandings(5, 26, sCity, sTeam, intTeamID, intWins, intLosses, intWinPct, sConfName, sDivisionName, varGB)
			ElseIf League.NumTeams = 29 Then 
				' Uneven splits use fixed boundaries. With 29 teams the blocks are slots 1-7,
				' 8-15, 16-22 and 23-29, so the second block holds 8.
				SortStandings(7, 1, sCity, sTeam, intTeamID, intWins, intLosses, intWinPct, sConfName, sDivisionName, varGB)
				SortStandings(8, 8, sCity, sTeam, intTeamID, intWins, intLosses, intWinPct, sConfName, sDivisionName, varGB)
				SortStandings(7, 16, sCity, sTeam, intTeamID, intWins, intLosses, intWinPct, sConfName, sDivisionName, varGB)
				SortStandings(7, 23, sCity, sTeam, intTeamID, intWins, intLosses, intWinPct, sConfName, sDivisionName, varGB)
			ElseIf League.NumTeams = 27 Then 
				SortStandings(7, 1, sCity, sTeam, intTeamID, intWins, intLosses, intWinPct, sConfName, sDivisionName, varGB)
				SortStandings(7, 8, sCity, sTeam, intTeamID, intWins, intLosses, intWinPct, sConfName, sDivisionName, varGB)
				SortStandings(6, 15, sCity, sTeam, intTeamID, intWins, intLosses, intWinPct, sConfName, sDivisionName, varGB)
				SortStandings(7, 21, sCity, sTeam, intTeamID, intWins, intLosses, intWinPct, sConfName, sDivisionName, varGB)
			ElseIf League.NumTeams = 25 Then 
				SortStandings(6, 1, sCity, sTeam, intTeamID, intWins, intLosses, intWinPct, sConfName, sDivisionName, varGB)
				SortStandings(6, 7, sCity, sTeam, intTeamID, intWins, intLosses, intWinPct, sConfName, sDivisionName, varGB)
				SortStandings(6, 13, sCity, sTeam, intTeamID, intWins, intLosses, intWinPct, sConfName, sDivisionName, varGB)
				SortStandings(7, 19, sCity, sTeam, intTeamID, intWins, intLosses, intWinPct, sConfName, sDivisionName, varGB)
			ElseIf League.NumTeams = 23 Then 
				SortStandings(5, 1, sCity, sTeam, intTeamID, intWins, intLosses, intWinPct, sConfName, sDivisionName, varGB)
				SortStandings(6, 6, sCity, sTeam, intTeamID, intWins, intLosses, intWinPct, sConfName, sDivisionName, varGB)
				SortStandings(6, 12, sCity, sTeam, intTeamID, intWins, intLosses, intWinPct, sConfName, sDivisionName, varGB)
				SortStandings(6, 18, sCity, sTeam, intTeamID, intWins, intLosses, intWinPct, sConfName, sDivisionName, varGB)
			ElseIf League.NumTeams = 22 Then 
				SortStandings(5, 1, sCity, sTeam, intTeamID, intWins, intLosses, intWinPct, sConfName, sDivisionName, varGB)
				SortStandings(6, 6, sCity, sTeam, intTeamID, intWins, intLosses, intWinPct, sConfName, sDivisionName, varGB)
				SortStandings(5, 12, sCity, sTeam, intTeamID, intWins, intLosses, intWinPct, sConfName, sDivisionName, varGB)
				SortStandings(6, 17, sCity, sTeam, intTeamID, intWins, intLosses, intWinPct, sConfName, sDivisionName, varGB)
			ElseIf League.NumTeams = 16 Then 
				SortStandings(8, 1, sCity, sTeam, intTeamID, intWins, intLosses, intWinPct, sConfName, sDivisionName, varGB)
				SortStandings(8, 9, sCity, sTeam, intTeamID, intWins, intLosses, intWinPct, sConfName, sDivisionName, varGB)
			ElseIf League.NumTeams = 12 Then 
				SortStandings(6, 1, sCity, sTeam, intTeamID, intWins, intLosses, intWinPct, sConfName, sDivisionName, varGB)
				SortStandings(6, 7, sCity, sTeam, intTeamID, intWins, intLosses, intWinPct, sConfName, sDivisionName, varGB)
			End If
			' After sorting, slot t finds its team through intTeamID(t), so names and wins follow
			' the order SortStandings left the IDs in.
			For t = 1 To League.NumTeams
				sCity(t) = TeamList.Item(intTeamID(t)).GetCityName
				sTeam(t) = TeamList.Item(intTeamID(t)).GetTeamName()
				intWins(t) = TeamList.Item(intTeamID(t)).Wins
			Next t
		ElseIf iLeague = 2 Then 
			' This range covers sixteen slots, 33 to 48, loaded with overall wins, losses and
			' WinPct.
			For t = 33 To 48
				intTeamID(t) = TeamList.Item(t).TeamID
				intWins(t) = TeamList.Item(t).Wins
				intLosses(t) = TeamList.Item(t).Losses
				intWinPct(t) = TeamList.Item(t).WinPct
			Next t
			' Only slots 33-38 and 39-44 are passed to SortStandings. Slots 45 to 48 keep the
			' order they were loaded in.
			SortStandings(6, 33, sCity, sTeam, intTeamID, intWins, intLosses, intWinPct, sConfName, sDivisionName, varGB)
			SortStandings(6, 39, sCity, sTeam, intTeamID, intWins, intLosses, intWinPct, sConfName, sDivisionName, varGB)
			For t = 33 To 48
				sCity(t) = TeamList.Item(intTeamID(t)).GetCityName
				sTeam(t) = TeamList.Item(intTeamID(t)).GetTeamName()
				intWins(t) = TeamList.Item(intTeamID(t)).Wins
			Next t
		Else
			' For iLeague 3 the range is 49 to 56, and for iLeague 4 it is 57 to 64. These slots
			' load DivWins and DivLosses instead of overall totals.
			For t = 49 + (iLeague - 3) * 8 To 49 + (iLeague - 3) * 8 + 7
				intTeamID(t) = TeamList.Item(t).TeamID
				intWins(t) = TeamList.Item(t).DivWins
				intLosses(t) = TeamList.Item(t).DivLosses
				' A team with no division games is set to 0, which avoids dividing 0 by 0.
				' Otherwise the result is a percentage rounded into a Short: 3-1 gives 75, and 2-1
				' gives 66.67, stored as 67.
				If intWins(t) + intLosses(t) > 0 Then
					intWinPct(t) = intWins(t) / (intWins(t) + intLosses(t)) * 100
				Else
					intWinPct(t) = 0
				End If
			Next t
			' The whole eight-slot block is sorted as one group, using the division-only wins and
			' losses loaded above.
			SortStandings(8, 49 + (iLeague - 3) * 8, sCity, sTeam, intTeamID, intWins, intLosses, intWinPct, sConfName, sDivisionName, varGB)
			' intWins is reloaded with each team's overall Wins after the sort, while intLosses
			' keeps the division losses loaded above.
			For t = 49 + (iLeague - 3) * 8 To 49 + (iLeague - 3) * 8 + 7
				sCity(t) = TeamList.Item(intTeamID(t)).GetCityName
				sTeam(t) = TeamList.Item(intTeamID(t)).GetTeamName()
				intWins(t) = TeamList.Item(intTeamID(t)).Wins
			Next t
		End If
		
		' Selectors 1 and 2 take a league name and higher values take a conference name, both from
		' the same iLeague number.
		If iLeague <= 2 Then
			sLeagueName = League.GetLeagueName(iLeague)
		Else
			sLeagueName = League.GetConfName(iLeague)
		End If
		
		iLeagueYear = League.SeasonID
		iGameDate = League.GameDate
		
		' Name arrays are filled only at the indexes each selector uses. Selector 1 fills
		' conferences 1 and 2 and divisions 1 to NumDivisions, and selector 2 fills divisions 9
		' and 10.
		If iLeague = 1 Then
			iNumTeams = League.NumTeams
			For t = 1 To 2
				sConfName(t) = League.GetConfName(t)
			Next t
			
			For t = 1 To League.NumDivisions
				sDivisionName(t) = League.GetDivName(t)
			Next t
		ElseIf iLeague = 2 Then 
			iNumTeams = 12
			
			For t = 9 To 10
				sDivisionName(t) = League.GetDivName(t)
			Next t
		Else 
			'divisions 11 to 18
			iNumTeams = 8
			' Index 10 + iLeague - 2 maps selector 3 to division slot 11 and selector 10 to slot
			' 18. The value stored there is the conference name, not a division name.
			sDivisionName(10 + iLeague - 2) = League.GetConfName(iLeague)
		End If
	End Sub
End Module
