' Turns one game's per-player stat entries into two HTML box-score tables and then ends the HTML
' page they belong to. The single routine runs the same sequence twice, away team first: print a
' team heading and the column header, gather the players whose entry for the game carries that
' team's id into a sort buffer, order them with SortPlayers, and print one striped row per player
' while adding to running totals. Each pass ends with a TOTAL row and a shaded row of shooting
' percentages. The two passes share the same accumulators, sort buffer and row-text array, so the
' zeroing step between them is what keeps the home figures separate. Option Strict Off is what
' lets the Object accumulators and the implicit conversions back to Short compile.
Option Strict Off
Option Explicit On
Imports Interop.ESELLERATECONTROL365Lib
Imports VB = Microsoft.VisualBasic
Partial Module modReports
	
	''' <summary>
	''' Writes both box-score tables for game iGame of schedule list iGameDate, away team first and then home
	''' team. Each player's line is read from the game-stats entry keyed by i. Output goes to file
	''' number 5, which must already be open with the page head written. None of the ByRef arguments
	''' are changed.
	''' </summary>
	Private Sub WriteBoxToHTML(ByRef iGameDate As Short, ByRef i As String, ByRef iGame As Short)
		
		' Visitor team id, read once from the schedule entry and used only to choose and print the
		' away heading; the away player match reads the schedule entry again instead of using t.
		Dim t As Short
		' Number of players collected for the current team, copied from v after sorting; it is the
		' bound of the row loop that prints player lines.
		Dim n As Short
		' Row counter of the player loop, running 1 to n over the sorted slots; its parity chooses
		' the grey or plain background for the row.
		Dim x As Short
		' Home team id, used only to choose and print the home heading; the home player match
		' reads the schedule entry again, exactly as the away match does.
		Dim c As Short
		' Fill counter for CurAStats. It is set to 0 right before each team's collection loop, so
		' when that loop ends it equals the number of players found for that team.
		Dim v As Short
		' The field-goal and three-point accumulators are Object, so under Option Strict Off their
		' additions and the later divisions are late bound. The free-throw attempt count i3A is a
		' Short updated through CShort, so it raises OverflowException past 32767.
		Dim i1A As Object
		Dim i1M As Object
		Dim i2A As Object
		Dim i2M As Object
		Dim i3A As Short
		Dim i3M As Object
		Dim tpts As Short
		Dim p As Short
		' Index into sx, run 1 to 8 both when the team totals are copied into aa and when sx is
		' cleared between the two tables.
		Dim k As Integer
		' Team-total slots are indexed 1 to 8 and slot 0 is never used: 1 offensive rebounds, 2
		' total rebounds, 3 assists, 4 steals, 5 blocks, 6 turnovers, 7 fouls, 8 points. The order
		' matters because the totals row copies slot k into aa(5 + k).
		Dim sx(8) As Short
		' Sort buffer of player-index and points pairs. The row loop reads it after SortPlayers
		' returns, so the order of player rows is whatever order SortPlayers leaves in slots 1 to
		' n.
		Dim CurAStats() As Sort_Type
		' Holds one row's cell texts in slots 1 to 14, matching the 14 columns. The same array is
		' reused for the totals and percentage rows, where the slots mean different things.
		Dim aa(15) As String
		
		' Slots 1 to 15 are filled and slot 0 stays unused, so at most 15 players of one team can
		' have a stats entry for this game. A 16th raises IndexOutOfRangeException.
		ReDim CurAStats(15)
		
		' Both team ids come from one schedule entry, chosen by list iGameDate and position iGame;
		' the same entry is re-read later when players are matched to a team.
		c = ScheduleList(iGameDate).Item(iGame).Home
		t = ScheduleList(iGameDate).Item(iGame).Visitor
		
		v = 1
		' The shooting accumulators start as Integer 0 in Object variables, so each late-bound
		' addition takes its result type from the stat field it adds, and CStr later prints that
		' result.
		i1A = 0
		i1M = 0
		i2A = 0
		i2M = 0
		i3A = 0
		i3M = 0
		
		' Ids below 500 are regular teams. Higher ids index SummerTeamList shifted down by 468, so
		' team id 500 reads SummerTeamList item 32.
		If t < 500 Then
			' The heading is the city name, one space, then the team name, in bold Verdana above
			' the table. Example: team id 12 reads TeamList item 12, while id 520 reads
			' SummerTeamList item 52.
			PrintLine(5, "<p align=""left""><b><font face=""Verdana"" size=""2"">" & TeamList.Item(t).GetCityName & " " & TeamList.Item(t).GetTeamName & "</font></b></p>")
		Else
			PrintLine(5, "<p align=""left""><b><font face=""Verdana"" size=""2"">" & SummerTeamList.Item(t - 468).GetCityName & " " & SummerTeamList.Item(t - 468).GetTeamName & "</font></b></p>")
		End If
        ' The header has 14 cells and each row below must keep that order, matching aa slots 1 to
        ' 14: PLAYER, POS, MIN, FGM-A, 3GM-A, FTM-A, OFF, REB, AST, STL, BLK, TO, FL, PTS.
        PrintLine(5, "<table cellSpacing=""0"" cellPadding=""0"" border=""0"" style=""border-collapse: collapse"" bordercolor=""#111111"" height=""242"" width=""629"">")
        PrintLine(5, "  <tr style=""font-weight: bold; background-color: #527cba"">")
        ' Each header cell sets its own black background and white text, which covers the blue
        ' given to the header row, so the row colour never shows.
        PrintLine(5, "    <td class=""boxScoreTeamColumnHeadings"" noWrap align=""center"" width=""149"" height=""15"" style=""background-color: #000000"">")
        PrintLine(5, "    <p align=""left""><font face=""Verdana"" size=""1"" color=""#FFFFFF"">PLAYER</font></td>")
        PrintLine(5, "    <td class=""boxScoreTeamColumnHeadings"" noWrap align=""center"" width=""30"" height=""15"" style=""background-color: #000000"">")
        PrintLine(5, "    <font face=""Verdana"" size=""1"" color=""#FFFFFF"">POS</font></td>")
        PrintLine(5, "    <td class=""boxScoreTeamColumnHeadings"" noWrap align=""center"" width=""30"" height=""15"" style=""background-color: #000000"">")
        PrintLine(5, "    <font face=""Verdana"" size=""1"" color=""#FFFFFF"">MIN</font></td>")
        PrintLine(5, "    <td class=""boxScoreTeamColumnHeadings"" noWrap align=""center"" width=""50"" height=""15"" style=""background-color: #000000"">")
        PrintLine(5, "    <font face=""Verdana"" size=""1"" color=""#FFFFFF"">FGM-A</font></td>")
        PrintLine(5, "    <td class=""boxScoreTeamColumnHeadings"" noWrap align=""center"" width=""50"" height=""15"" style=""background-color: #000000"">")
        PrintLine(5, "    <font face=""Verdana"" size=""1"" color=""#FFFFFF"">3GM-A</font></td>")
        PrintLine(5, "    <td class=""boxScoreTeamColumnHeadings"" noWrap align=""center"" width=""50"" height=""15"" style=""background-color: #000000"">")
        PrintLine(5, "    <font face=""Verdana"" size=""1"" color=""#FFFFFF"">FTM-A</font></td>")
        PrintLine(5, "    <td class=""boxScoreTeamColumnHeadings"" noWrap align=""center"" width=""30"" height=""15"" style=""background-color: #000000"">")
        PrintLine(5, "    <font face=""Verdana"" size=""1"" color=""#FFFFFF"">OFF</font></td>")
        PrintLine(5, "    <td class=""boxScoreTeamColumnHeadings"" noWrap align=""center"" width=""30"" height=""15"" style=""background-color: #000000"">")
        PrintLine(5, "    <font face=""Verdana"" size=""1"" color=""#FFFFFF"">REB</font></td>")
        PrintLine(5, "    <td class=""boxScoreTeamColumnHeadings"" noWrap align=""center"" width=""30"" height=""15"" style=""background-color: #000000"">")
        PrintLine(5, "    <font face=""Verdana"" size=""1"" color=""#FFFFFF"">AST</font></td>")
        PrintLine(5, "    <td class=""boxScoreTeamColumnHeadings"" noWrap align=""center"" width=""30"" height=""15"" style=""background-color: #000000"">")
        PrintLine(5, "    <font face=""Verdana"" size=""1"" color=""#FFFFFF"">STL</font></td>")
        PrintLine(5, "    <td class=""boxScoreTeamColumnHeadings"" noWrap align=""center"" width=""30"" height=""15"" style=""background-color: #000000"">")
        PrintLine(5, "    <font face=""Verdana"" size=""1"" color=""#FFFFFF"">BLK</font></td>")
        PrintLine(5, "    <td class=""boxScoreTeamColumnHeadings"" noWrap align=""center"" width=""30"" height=""15"" style=""background-color: #000000"">")
        PrintLine(5, "    <font face=""Verdana"" size=""1"" color=""#FFFFFF"">TO</font></td>")
        PrintLine(5, "    <td class=""boxScoreTeamColumnHeadings"" noWrap align=""center"" width=""30"" height=""15"" style=""background-color: #000000"">")
        PrintLine(5, "    <font face=""Verdana"" size=""1"" color=""#FFFFFF"">FL</font></td>")
        PrintLine(5, "    <td class=""boxScoreTeamColumnHeadings"" noWrap align=""center"" width=""30"" height=""15"" style=""background-color: #000000"">")
        PrintLine(5, "    <font face=""Verdana"" size=""1"" color=""#FFFFFF"">PTS</font></td>")
        PrintLine(5, "  </tr>")
		
		v = 0
		' Collect the away team's players for this game. Players whose entry under i is Nothing
		' are skipped before any field is read. The stored key is the player's index in PlayerList
		' and the sort value is the points scored.
		For p = 1 To PlayerList.Count
			' The Nothing test must come before the TeamID read, because reading TeamID on a
			' player who has no entry for this game would raise NullReferenceException.
			If Not (PlayerList.Item(p).clsGameStatsList.Item(i) Is Nothing) Then
				' Matches on the schedule's Visitor id, the same id t used for the heading above.
				If PlayerList.Item(p).clsGameStatsList.Item(i).TeamID = ScheduleList(iGameDate).Item(iGame).Visitor Then
					' Incrementing before storing keeps slot 0 empty, so the first match lands in
					' slot 1, which is where the row loop starts reading.
					v = v + 1
					' lID stores the player's position in PlayerList, not an id field of the
					' player, so the row loop can pass it straight back to PlayerList.Item.
					CurAStats(v).lID = p
					' dValue carries the game's points only for sorting; the PTS cell and the
					' points total read Points from the entry again instead of this copy.
					CurAStats(v).dValue = PlayerList.Item(p).clsGameStatsList.Item(i).Points
				End If
			End If
		Next p
		
		' v is passed as the number of filled slots, and the row loop reads only slots 1 to n.
		' With v = 0 no player rows are written, and the totals show 0-0 and .000.
		SortPlayers(CurAStats, v, 0)
		
		' From here on n alone bounds the row loop. v is still advanced inside the loop, but that
		' no longer changes how many rows print.
		n = v
		
		For x = 1 To n
			
			' p is reused here as the PlayerList index taken from the sorted slot, no longer as
			' the counter of the collection loop.
			p = CurAStats(x).lID
			' The name cell joins first and last name with one space, and the text is written into
			' the HTML exactly as the two getters return it.
			aa(1) = PlayerList.Item(p).GetFirstName & " " & PlayerList.Item(p).GetLastName
			' Only starters get a position letter: 1 and 2 print G, 3 and 4 print F, 5 prints C.
			' Bench players, and starters with any other position value, get a single space.
			If (PlayerList.Item(p).clsGameStatsList.Item(i).Position = 1) And (PlayerList.Item(p).clsGameStatsList.Item(i).Starter = True) Then
				aa(2) = "G"
			ElseIf (PlayerList.Item(p).clsGameStatsList.Item(i).Position = 2) And (PlayerList.Item(p).clsGameStatsList.Item(i).Starter = True) Then 
				aa(2) = "G"
			ElseIf (PlayerList.Item(p).clsGameStatsList.Item(i).Position = 3) And (PlayerList.Item(p).clsGameStatsList.Item(i).Starter = True) Then 
				aa(2) = "F"
			ElseIf (PlayerList.Item(p).clsGameStatsList.Item(i).Position = 4) And (PlayerList.Item(p).clsGameStatsList.Item(i).Starter = True) Then 
				aa(2) = "F"
			ElseIf (PlayerList.Item(p).clsGameStatsList.Item(i).Position = 5) And (PlayerList.Item(p).clsGameStatsList.Item(i).Starter = True) Then 
				aa(2) = "C"
			Else
				aa(2) = " "
			End If
			' If Minutes holds a fraction, CShort rounds to the nearest whole number with halves
			' going to the even one, so 24.5 shows as 24 and 25.5 as 26. The same applies to every
			' other stat passed through CShort.
			aa(3) = CStr((CShort((PlayerList.Item(p).clsGameStatsList.Item(i).Minutes))))
			tpts = CShort((tpts + PlayerList.Item(p).clsGameStatsList.Item(i).Minutes))
			' Made and attempted print joined by a hyphen, so 5 made of 12 gives 5-12. The 3GM-A
			' and FTM-A cells below follow the same pattern.
			aa(4) = CStr((CShort((PlayerList.Item(p).clsGameStatsList.Item(i).FGM)))) & "-" & CStr((CShort((PlayerList.Item(p).clsGameStatsList.Item(i).FGA))))
			' The totals add the raw field values, while the cells show values rounded by CShort.
			' With fractional inputs the TOTAL row therefore need not equal the sum of the printed
			' cells.
			i1M = (i1M + (PlayerList.Item(p).clsGameStatsList.Item(i).FGM))
			i1A = (i1A + PlayerList.Item(p).clsGameStatsList.Item(i).FGA)
			' Three-point pair for the 3GM-A column. Example: 3 made of 8 prints 3-8 here and adds
			' 3 and 8 to i2M and i2A.
			aa(5) = CStr((CShort((PlayerList.Item(p).clsGameStatsList.Item(i).FG3PM)))) & "-" & CStr((CShort((PlayerList.Item(p).clsGameStatsList.Item(i).FG3PA))))
			i2M = (i2M + PlayerList.Item(p).clsGameStatsList.Item(i).FG3PM)
			i2A = (i2A + PlayerList.Item(p).clsGameStatsList.Item(i).FG3PA)
			' Free-throw pair for the FTM-A column. Example: 4 made of 5 prints 4-5 and adds 4 and
			' 5 to i3M and i3A.
			aa(6) = CStr((CShort((PlayerList.Item(p).clsGameStatsList.Item(i).FTM)))) & "-" & CStr((CShort((PlayerList.Item(p).clsGameStatsList.Item(i).FTA))))
			i3M = (i3M + PlayerList.Item(p).clsGameStatsList.Item(i).FTM)
			' Unlike the field-goal and three-point attempt totals, the free-throw attempt total
			' is converted back to Short on every add, so it stays a whole count.
			i3A = CShort(i3A + PlayerList.Item(p).clsGameStatsList.Item(i).FTA)
			aa(7) = CStr((CShort((PlayerList.Item(p).clsGameStatsList.Item(i).ORebs))))
			' The sx slots are Short, so each sum is narrowed back to Short on assignment, a
			' conversion that Option Strict Off allows without an explicit CShort.
			sx(1) = sx(1) + PlayerList.Item(p).clsGameStatsList.Item(i).ORebs
			' The REB column shows offensive plus defensive rebounds. For example, 3 offensive and
			' 5 defensive print 8 here while OFF shows 3.
			aa(8) = CStr((PlayerList.Item(p).clsGameStatsList.Item(i).ORebs + PlayerList.Item(p).clsGameStatsList.Item(i).DRebs))
			' The team REB total adds both rebound kinds, matching the REB cells of the player
			' rows, while sx(1) keeps only offensive rebounds for the OFF total.
			sx(2) = sx(2) + PlayerList.Item(p).clsGameStatsList.Item(i).ORebs + PlayerList.Item(p).clsGameStatsList.Item(i).DRebs
			aa(9) = CStr((CShort((PlayerList.Item(p).clsGameStatsList.Item(i).Assists))))
			sx(3) = sx(3) + PlayerList.Item(p).clsGameStatsList.Item(i).Assists
			aa(10) = CStr((CShort((PlayerList.Item(p).clsGameStatsList.Item(i).Steals))))
			sx(4) = sx(4) + PlayerList.Item(p).clsGameStatsList.Item(i).Steals
			aa(11) = CStr((CShort((PlayerList.Item(p).clsGameStatsList.Item(i).Blocks))))
			sx(5) = sx(5) + PlayerList.Item(p).clsGameStatsList.Item(i).Blocks
			aa(12) = CStr((CShort((PlayerList.Item(p).clsGameStatsList.Item(i).Turnovers))))
			sx(6) = sx(6) + PlayerList.Item(p).clsGameStatsList.Item(i).Turnovers
            aa(13) = CStr((CShort((PlayerList.Item(p).clsGameStatsList.Item(i).Fouls))))
            sx(7) = sx(7) + PlayerList.Item(p).clsGameStatsList.Item(i).Fouls
            ' The PTS cell and sx(8) read Points from the entry, so the PTS total is the plain sum
            ' of the players' points, whatever value was used for sorting.
            aa(14) = CStr((CShort((PlayerList.Item(p).clsGameStatsList.Item(i).Points))))
            sx(8) = sx(8) + PlayerList.Item(p).clsGameStatsList.Item(i).Points

			v = v + 1

            ' Odd-numbered rows (first, third, ...) get the grey background, so striping always
            ' starts grey directly under the header.
            If x Mod 2 = 1 Then
                ' The grey branch and the plain branch print the same 14 cells in the same order
                ' and differ only in the opening tr, so a change to the columns must be made in
                ' both branches.
                PrintLine(5, "  <tr bgColor=""#dddddd"">")
                ' Only the name cell lacks noWrap, so a long name can wrap inside its 149-wide
                ' cell while the numeric cells stay on a single line.
                PrintLine(5, "    <td align=""left"" width=""149"" height=""15""><font face=""Verdana"" size=""1"">" & aa(1) & "</font></td>")
                PrintLine(5, "    <td noWrap align=""center"" height=""15"" width=""30""><font face=""Verdana"" size=""1"">" & aa(2) & "</font></td>")
                PrintLine(5, "    <td noWrap align=""center"" height=""15"" width=""30""><font face=""Verdana"" size=""1"">" & aa(3) & "</font></td>")
                PrintLine(5, "    <td noWrap align=""center"" height=""15"" width=""50""><font face=""Verdana"" size=""1"">" & aa(4) & "</font></td>")
                PrintLine(5, "    <td noWrap align=""center"" height=""15"" width=""50""><font face=""Verdana"" size=""1"">" & aa(5) & "</font></td>")
                PrintLine(5, "    <td noWrap align=""center"" height=""15"" width=""50""><font face=""Verdana"" size=""1"">" & aa(6) & "</font></td>")
                PrintLine(5, "    <td noWrap align=""center"" height=""15"" width=""30""><font face=""Verdana"" size=""1"">" & aa(7) & "</font></td>")
                PrintLine(5, "    <td noWrap align=""center"" height=""15"" width=""30""><font face=""Verdana"" size=""1"">" & aa(8) & "</font></td>")
                PrintLine(5, "    <td noWrap align=""center"" height=""15"" width=""30""><font face=""Verdana"" size=""1"">" & aa(9) & "</font></td>")
                PrintLine(5, "    <td noWrap align=""center"" height=""15"" width=""30""><font face=""Verdana"" size=""1"">" & aa(10) & "</font></td>")
                PrintLine(5, "    <td noWrap align=""center"" height=""15"" width=""30""><font face=""Verdana"" size=""1"">" & aa(11) & "</font></td>")
                PrintLine(5, "    <td noWrap align=""center"" height=""15"" width=""30""><font face=""Verdana"" size=""1"">" & aa(12) & "</font></td>")
                PrintLine(5, "    <td noWrap align=""center"" height=""15"" width=""30""><font face=""Verdana"" size=""1"">" & aa(13) & "</font></td>")
                PrintLine(5, "    <td noWrap align=""center"" height=""15"" width=""30""><font face=""Verdana"" size=""1"">" & aa(14) & "</font></td></tr>")
            Else
                ' Even rows open a tr with no background, so they take the page's default colour
                ' between the grey odd rows.
                PrintLine(5, "  <tr>")
                PrintLine(5, "    <td align=""left"" width=""149"" height=""15""><font face=""Verdana"" size=""1"">" & aa(1) & "</font></td>")
                PrintLine(5, "    <td noWrap align=""center"" height=""15"" width=""30""><font face=""Verdana"" size=""1"">" & aa(2) & "</font></td>")
                PrintLine(5, "    <td noWrap align=""center"" height=""15"" width=""30""><font face=""Verdana"" size=""1"">" & aa(3) & "</font></td>")
                PrintLine(5, "    <td noWrap align=""center"" height=""15"" width=""50""><font face=""Verdana"" size=""1"">" & aa(4) & "</font></td>")
                PrintLine(5, "    <td noWrap align=""center"" height=""15"" width=""50""><font face=""Verdana"" size=""1"">" & aa(5) & "</font></td>")
                PrintLine(5, "    <td noWrap align=""center"" height=""15"" width=""50""><font face=""Verdana"" size=""1"">" & aa(6) & "</font></td>")
                PrintLine(5, "    <td noWrap align=""center"" height=""15"" width=""30""><font face=""Verdana"" size=""1"">" & aa(7) & "</font></td>")
                PrintLine(5, "    <td noWrap align=""center"" height=""15"" width=""30""><font face=""Verdana"" size=""1"">" & aa(8) & "</font></td>")
                PrintLine(5, "    <td noWrap align=""center"" height=""15"" width=""30""><font face=""Verdana"" size=""1"">" & aa(9) & "</font></td>")
                PrintLine(5, "    <td noWrap align=""center"" height=""15"" width=""30""><font face=""Verdana"" size=""1"">" & aa(10) & "</font></td>")
                PrintLine(5, "    <td noWrap align=""center"" height=""15"" width=""30""><font face=""Verdana"" size=""1"">" & aa(11) & "</font></td>")
                PrintLine(5, "    <td noWrap align=""center"" height=""15"" width=""30""><font face=""Verdana"" size=""1"">" & aa(12) & "</font></td>")
                PrintLine(5, "    <td noWrap align=""center"" height=""15"" width=""30""><font face=""Verdana"" size=""1"">" & aa(13) & "</font></td>")
                PrintLine(5, "    <td noWrap align=""center"" height=""15"" width=""30""><font face=""Verdana"" size=""1"">" & aa(14) & "</font></td></tr>")
            End If
		Next x

		' This must run after the player loop, since the loop overwrites aa on every row.
		' Made-attempted totals go into slots 3 to 5 and the eight counted totals into slots 6 to
		' 13. That lines them up under FGM-A through PTS, because the TOTAL label and two empty
		' cells fill the first three columns.
		aa(3) = CStr(i1M) & "-" & CStr(i1A)
		' Three-point totals under 3GM-A. Example: players with 2-5, 1-4 and 0-3 give 3-12.
		aa(4) = CStr(i2M) & "-" & CStr(i2A)
		' Free-throw totals under FTM-A. i3A is a Short, so CStr prints a whole number here, while
		' the other two attempt totals print whatever type the late-bound sums ended with.
		aa(5) = CStr(i3M) & "-" & CStr(i3A)
		
		For k = 1 To 8
			' Example of the slot mapping: k = 1 puts offensive rebounds in aa(6) under OFF, and k
			' = 8 puts points in aa(13) under PTS.
			aa(5 + k) = CStr(sx(k))
		Next k
		
		' The percentages go into slots 1, 2 and 14, the ones the totals row leaves free. A team
		' with no attempts shows .000 instead of dividing by zero. Example: 38 made of 85
		' attempted gives 0.447..., which the ".000" pattern prints as .447.
		If i1A > 0 Then
			' The division is late bound on the Object totals and yields a Double. The pattern has
			' no digit before the point, so a rate below 1 prints without a leading zero.
			aa(1) = Format(i1M / i1A, ".000")
		Else
			aa(1) = ".000"
		End If
		If i2A > 0 Then
			' A perfect rate keeps its whole digit: 2 made of 2 gives 1, which prints as 1.000.
			aa(2) = Format(i2M / i2A, ".000")
		Else
			aa(2) = ".000"
		End If
		' Each rate is guarded by its own attempt total, so a team with field-goal attempts but no
		' free throws shows a real field-goal rate and .000 for free throws.
		If i3A > 0 Then
			aa(14) = Format(i3M / i3A, ".000")
		Else
			aa(14) = ".000"
		End If

        ' The totals row leaves POS and MIN empty, so minutes are never totalled in the output.
        PrintLine(5, "  <tr>")
        ' The TOTAL row has 14 cells like the header. The two empty cells after the label sit
        ' under POS and MIN, and slots 3 to 13 fill the rest.
        PrintLine(5, "    <td noWrap align=""left"" height=""15"" width=""149""><font face=""Verdana"" size=""1"">TOTAL</font></td>")
        PrintLine(5, "    <td noWrap align=""left"" height=""15"" width=""30""></td>")
        PrintLine(5, "    <td noWrap align=""center"" height=""15"" width=""30""><font face=""Verdana"" size=""1""></font></td>")
        PrintLine(5, "    <td noWrap align=""center"" height=""15"" width=""50""><font face=""Verdana"" size=""1"">" & aa(3) & "</font></td>")
        PrintLine(5, "    <td noWrap align=""center"" height=""15"" width=""50""><font face=""Verdana"" size=""1"">" & aa(4) & "</font></td>")
        PrintLine(5, "    <td noWrap align=""center"" height=""15"" width=""50""><font face=""Verdana"" size=""1"">" & aa(5) & "</font></td>")
        PrintLine(5, "    <td noWrap align=""center"" height=""15"" width=""30""><font face=""Verdana"" size=""1"">" & aa(6) & "</font></td>")
        PrintLine(5, "    <td noWrap align=""center"" height=""15"" width=""30""><font face=""Verdana"" size=""1"">" & aa(7) & "</font></td>")
        PrintLine(5, "    <td noWrap align=""center"" height=""15"" width=""30""><font face=""Verdana"" size=""1"">" & aa(8) & "</font></td>")
        PrintLine(5, "    <td noWrap align=""center"" height=""15"" width=""30""><font face=""Verdana"" size=""1"">" & aa(9) & "</font></td>")
        PrintLine(5, "    <td noWrap align=""center"" height=""15"" width=""30""><font face=""Verdana"" size=""1"">" & aa(10) & "</font></td>")
        PrintLine(5, "    <td noWrap align=""center"" height=""15"" width=""30""><font face=""Verdana"" size=""1"">" & aa(11) & "</font></td>")
        PrintLine(5, "    <td noWrap align=""center"" height=""15"" width=""30""><font face=""Verdana"" size=""1"">" & aa(12) & "</font></td>")
        ' The last cell, aa(13), is the points total, which closes the row under PTS.
        PrintLine(5, "    <td noWrap align=""center"" height=""15"" width=""30""><font face=""Verdana"" size=""1"">" & aa(13) & "</font></td></tr>")
        ' The shaded row under the totals carries only the three shooting percentages, placed
        ' under FGM-A, 3GM-A and FTM-A.
        PrintLine(5, "  <tr style=""background-color: #cccccc"">")
        ' The shaded row starts with three blank cells under PLAYER, POS and MIN, so the three
        ' percentages fall under the shooting columns.
        PrintLine(5, "    <td noWrap align=""left"" height=""15"" width=""149""><font face=""Verdana"" size=""1"">&nbsp;</font></td>")
        PrintLine(5, "    <td noWrap align=""left"" height=""15"" width=""30""><font face=""Verdana"" size=""1"">&nbsp;</font></td>")
        PrintLine(5, "    <td noWrap align=""center"" height=""15"" width=""30""><font face=""Verdana"" size=""1"">&nbsp;</font></td>")
        ' Here aa(1) is the field-goal rate and no longer a player name, because the percentage
        ' step rewrote that slot after the last player row.
        PrintLine(5, "    <td noWrap align=""center"" height=""15"" width=""50""><font face=""Verdana"" size=""1"">" & aa(1) & "</font></td>")
        PrintLine(5, "    <td noWrap align=""center"" height=""15"" width=""50""><font face=""Verdana"" size=""1"">" & aa(2) & "</font></td>")
        ' The free-throw rate lives in slot 14, the PTS slot of the player rows, because the
        ' totals row leaves that slot unused.
        PrintLine(5, "    <td noWrap align=""center"" height=""15"" width=""50""><font face=""Verdana"" size=""1"">" & aa(14) & "</font></td>")
        ' The remaining blank area after the percentages uses colSpan cells, so no per-column cell
        ' is written for the counted stats.
        PrintLine(5, "    <td align=""center"" colSpan=""3"" height=""15"" width=""90""><font face=""Verdana"" size=""1"">&nbsp;</font></td>")
        PrintLine(5, "    <td noWrap align=""center"" height=""15"" width=""30""><font face=""Verdana"" size=""1"">&nbsp;</font></td>")
        PrintLine(5, "    <td align=""center"" colSpan=""5"" height=""15"" width=""150""><font face=""Verdana"" size=""1"">&nbsp;</font></td></tr>")

        ' Closes the away table; the home team gets its own table element, started after the
        ' heading below.
        PrintLine(5, "  </table>")
        ' Blank paragraph that separates the away table from the home team's heading.
        PrintLine(5, "  <p><br>")
		' Every accumulator must be zeroed here, or the home totals and percentages would include
		' the away team's numbers. The aa slots need no clearing because each is rewritten before
		' it is printed.
		v = 1
		i1A = 0
		i1M = 0
		i2A = 0
		i2M = 0
		i3A = 0
		i3M = 0
		' k runs 1 to 8, the same range that filled aa, so no slot that feeds the totals carries
		' away-team numbers into the home table.
		For k = 1 To 8
			sx(k) = 0
		Next k

		' The home heading uses the same below-500 test and the same shift of 468 as the away
		' heading, applied to the home id c.
		If c < 500 Then
			PrintLine(5, "<p align=""left""><b><font face=""Verdana"" size=""2"">" & TeamList.Item(c).GetCityName & " " & TeamList.Item(c).GetTeamName & "</font></b></p>")
		Else
			PrintLine(5, "<p align=""left""><b><font face=""Verdana"" size=""2"">" & SummerTeamList.Item(c - 468).GetCityName & " " & SummerTeamList.Item(c - 468).GetTeamName & "</font></b></p>")
		End If
        ' The home header repeats the away header markup exactly; both must change together, or
        ' the two tables will show different columns.
        PrintLine(5, "<table cellSpacing=""0"" cellPadding=""0"" border=""0"" style=""border-collapse: collapse"" bordercolor=""#111111"" height=""242"" width=""629"">")
        PrintLine(5, "  <tr style=""font-weight: bold; background-color: #527cba"">")
        PrintLine(5, "    <td class=""boxScoreTeamColumnHeadings"" noWrap align=""center"" width=""149"" height=""15"" style=""background-color: #000000"">")
        PrintLine(5, "    <p align=""left""><font face=""Verdana"" size=""1"" color=""#FFFFFF"">PLAYER</font></td>")
        PrintLine(5, "    <td class=""boxScoreTeamColumnHeadings"" noWrap align=""center"" width=""30"" height=""15"" style=""background-color: #000000"">")
        PrintLine(5, "    <font face=""Verdana"" size=""1"" color=""#FFFFFF"">POS</font></td>")
        PrintLine(5, "    <td class=""boxScoreTeamColumnHeadings"" noWrap align=""center"" width=""30"" height=""15"" style=""background-color: #000000"">")
        PrintLine(5, "    <font face=""Verdana"" size=""1"" color=""#FFFFFF"">MIN</font></td>")
        PrintLine(5, "    <td class=""boxScoreTeamColumnHeadings"" noWrap align=""center"" width=""50"" height=""15"" style=""background-color: #000000"">")
        PrintLine(5, "    <font face=""Verdana"" size=""1"" color=""#FFFFFF"">FGM-A</font></td>")
        PrintLine(5, "    <td class=""boxScoreTeamColumnHeadings"" noWrap align=""center"" width=""50"" height=""15"" style=""background-color: #000000"">")
        PrintLine(5, "    <font face=""Verdana"" size=""1"" color=""#FFFFFF"">3GM-A</font></td>")
        PrintLine(5, "    <td class=""boxScoreTeamColumnHeadings"" noWrap align=""center"" width=""50"" height=""15"" style=""background-color: #000000"">")
        PrintLine(5, "    <font face=""Verdana"" size=""1"" color=""#FFFFFF"">FTM-A</font></td>")
        PrintLine(5, "    <td class=""boxScoreTeamColumnHeadings"" noWrap align=""center"" width=""30"" height=""15"" style=""background-color: #000000"">")
        PrintLine(5, "    <font face=""Verdana"" size=""1"" color=""#FFFFFF"">OFF</font></td>")
        PrintLine(5, "    <td class=""boxScoreTeamColumnHeadings"" noWrap align=""center"" width=""30"" height=""15"" style=""background-color: #000000"">")
        PrintLine(5, "    <font face=""Verdana"" size=""1"" color=""#FFFFFF"">REB</font></td>")
        PrintLine(5, "    <td class=""boxScoreTeamColumnHeadings"" noWrap align=""center"" width=""30"" height=""15"" style=""background-color: #000000"">")
        PrintLine(5, "    <font face=""Verdana"" size=""1"" color=""#FFFFFF"">AST</font></td>")
        PrintLine(5, "    <td class=""boxScoreTeamColumnHeadings"" noWrap align=""center"" width=""30"" height=""15"" style=""background-color: #000000"">")
        PrintLine(5, "    <font face=""Verdana"" size=""1"" color=""#FFFFFF"">STL</font></td>")
        PrintLine(5, "    <td class=""boxScoreTeamColumnHeadings"" noWrap align=""center"" width=""30"" height=""15"" style=""background-color: #000000"">")
        PrintLine(5, "    <font face=""Verdana"" size=""1"" color=""#FFFFFF"">BLK</font></td>")
        PrintLine(5, "    <td class=""boxScoreTeamColumnHeadings"" noWrap align=""center"" width=""30"" height=""15"" style=""background-color: #000000"">")
        PrintLine(5, "    <font face=""Verdana"" size=""1"" color=""#FFFFFF"">TO</font></td>")
        PrintLine(5, "    <td class=""boxScoreTeamColumnHeadings"" noWrap align=""center"" width=""30"" height=""15"" style=""background-color: #000000"">")
        PrintLine(5, "    <font face=""Verdana"" size=""1"" color=""#FFFFFF"">FL</font></td>")
        PrintLine(5, "    <td class=""boxScoreTeamColumnHeadings"" noWrap align=""center"" width=""30"" height=""15"" style=""background-color: #000000"">")
        PrintLine(5, "    <font face=""Verdana"" size=""1"" color=""#FFFFFF"">PTS</font></td>")
        PrintLine(5, "  </tr>")
		
		' Same collection as for the away team, matched on the home id. CurAStats is reused, and
		' slots past the new count keep away-team entries that the row loop never reads.
		v = 0
		For p = 1 To PlayerList.Count
			If Not (PlayerList.Item(p).clsGameStatsList.Item(i) Is Nothing) Then
				' A player whose entry matches neither the Visitor nor the Home id appears in
				' neither table. If the two ids were equal, the same players would fill both
				' tables.
				If PlayerList.Item(p).clsGameStatsList.Item(i).TeamID = ScheduleList(iGameDate).Item(iGame).Home Then
					v = v + 1
					CurAStats(v).lID = p
					CurAStats(v).dValue = PlayerList.Item(p).clsGameStatsList.Item(i).Points
				End If
			End If
		Next p
		
		SortPlayers(CurAStats, v, 0)

		n = v
		
		' Home rows print in the order SortPlayers left in slots 1 to n, exactly as the away rows
		' do.
		For x = 1 To n
			
			' As in the away loop, p becomes the PlayerList index stored in the sorted slot.
			p = CurAStats(x).lID
            aa(1) = PlayerList.Item(p).GetFirstName & " " & PlayerList.Item(p).GetLastName
            ' Home rows follow the same rules as away rows: only starters get a position letter,
            ' REB is offensive plus defensive, and odd rows are grey.
            If (PlayerList.Item(p).clsGameStatsList.Item(i).Position = 1) And (PlayerList.Item(p).clsGameStatsList.Item(i).Starter = True) Then
                aa(2) = "G"
            ElseIf (PlayerList.Item(p).clsGameStatsList.Item(i).Position = 2) And (PlayerList.Item(p).clsGameStatsList.Item(i).Starter = True) Then
                aa(2) = "G"
            ElseIf (PlayerList.Item(p).clsGameStatsList.Item(i).Position = 3) And (PlayerList.Item(p).clsGameStatsList.Item(i).Starter = True) Then
                aa(2) = "F"
            ElseIf (PlayerList.Item(p).clsGameStatsList.Item(i).Position = 4) And (PlayerList.Item(p).clsGameStatsList.Item(i).Starter = True) Then
                aa(2) = "F"
            ElseIf (PlayerList.Item(p).clsGameStatsList.Item(i).Position = 5) And (PlayerList.Item(p).clsGameStatsList.Item(i).Starter = True) Then
                aa(2) = "C"
            Else
                aa(2) = " "
            End If
            ' The cell values fill aa in the header's column order, from aa(3) for MIN through
            ' aa(14) for PTS.
            aa(3) = CStr((CShort((PlayerList.Item(p).clsGameStatsList.Item(i).Minutes))))
            tpts = CShort(tpts + PlayerList.Item(p).clsGameStatsList.Item(i).Minutes)
            aa(4) = CStr((CShort((PlayerList.Item(p).clsGameStatsList.Item(i).FGM)))) & "-" & CStr((CShort((PlayerList.Item(p).clsGameStatsList.Item(i).FGA))))
            ' The home shooting totals start from the zeros set after the away table, so they
            ' count home players only.
            i1M = (i1M + (PlayerList.Item(p).clsGameStatsList.Item(i).FGM))
            i1A = (i1A + PlayerList.Item(p).clsGameStatsList.Item(i).FGA)
            aa(5) = CStr((CShort((PlayerList.Item(p).clsGameStatsList.Item(i).FG3PM)))) & "-" & CStr((CShort((PlayerList.Item(p).clsGameStatsList.Item(i).FG3PA))))
            i2M = i2M + PlayerList.Item(p).clsGameStatsList.Item(i).FG3PM
            i2A = i2A + PlayerList.Item(p).clsGameStatsList.Item(i).FG3PA
            aa(6) = CStr((CShort((PlayerList.Item(p).clsGameStatsList.Item(i).FTM)))) & "-" & CStr((CShort((PlayerList.Item(p).clsGameStatsList.Item(i).FTA))))
            i3M = i3M + PlayerList.Item(p).clsGameStatsList.Item(i).FTM
            i3A = CShort(i3A + PlayerList.Item(p).clsGameStatsList.Item(i).FTA)
            aa(7) = CStr((CShort((PlayerList.Item(p).clsGameStatsList.Item(i).ORebs))))
            sx(1) = sx(1) + PlayerList.Item(p).clsGameStatsList.Item(i).ORebs
            ' REB is the sum of ORebs and DRebs with no CShort, so this cell prints whatever CStr
            ' gives for that sum, while the neighbouring cells show CShort values.
            aa(8) = CStr((PlayerList.Item(p).clsGameStatsList.Item(i).ORebs + PlayerList.Item(p).clsGameStatsList.Item(i).DRebs))
            sx(2) = sx(2) + PlayerList.Item(p).clsGameStatsList.Item(i).ORebs + PlayerList.Item(p).clsGameStatsList.Item(i).DRebs
            aa(9) = CStr((CShort((PlayerList.Item(p).clsGameStatsList.Item(i).Assists))))
            sx(3) = sx(3) + PlayerList.Item(p).clsGameStatsList.Item(i).Assists
            aa(10) = CStr((CShort((PlayerList.Item(p).clsGameStatsList.Item(i).Steals))))
            sx(4) = sx(4) + PlayerList.Item(p).clsGameStatsList.Item(i).Steals
            aa(11) = CStr((CShort((PlayerList.Item(p).clsGameStatsList.Item(i).Blocks))))
            sx(5) = sx(5) + PlayerList.Item(p).clsGameStatsList.Item(i).Blocks
            aa(12) = CStr((CShort((PlayerList.Item(p).clsGameStatsList.Item(i).Turnovers))))
            sx(6) = sx(6) + PlayerList.Item(p).clsGameStatsList.Item(i).Turnovers
            aa(13) = CStr((CShort((PlayerList.Item(p).clsGameStatsList.Item(i).Fouls))))
            sx(7) = sx(7) + PlayerList.Item(p).clsGameStatsList.Item(i).Fouls
            aa(14) = CStr((CShort((PlayerList.Item(p).clsGameStatsList.Item(i).Points))))
            ' After the last home row, sx(8) holds the home points that the TOTAL row shows under
            ' PTS.
            sx(8) = sx(8) + PlayerList.Item(p).clsGameStatsList.Item(i).Points

            v = v + 1

            ' Striping restarts at x = 1, so the first player row of the home table is grey as
            ' well.
            If x Mod 2 = 1 Then
                PrintLine(5, "  <tr bgColor=""#dddddd"">")
                PrintLine(5, "    <td align=""left"" width=""149"" height=""15""><font face=""Verdana"" size=""1"">" & aa(1) & "</font></td>")
                PrintLine(5, "    <td noWrap align=""center"" height=""15"" width=""30""><font face=""Verdana"" size=""1"">" & aa(2) & "</font></td>")
                PrintLine(5, "    <td noWrap align=""center"" height=""15"" width=""30""><font face=""Verdana"" size=""1"">" & aa(3) & "</font></td>")
                PrintLine(5, "    <td noWrap align=""center"" height=""15"" width=""50""><font face=""Verdana"" size=""1"">" & aa(4) & "</font></td>")
                PrintLine(5, "    <td noWrap align=""center"" height=""15"" width=""50""><font face=""Verdana"" size=""1"">" & aa(5) & "</font></td>")
                PrintLine(5, "    <td noWrap align=""center"" height=""15"" width=""50""><font face=""Verdana"" size=""1"">" & aa(6) & "</font></td>")
                PrintLine(5, "    <td noWrap align=""center"" height=""15"" width=""30""><font face=""Verdana"" size=""1"">" & aa(7) & "</font></td>")
                PrintLine(5, "    <td noWrap align=""center"" height=""15"" width=""30""><font face=""Verdana"" size=""1"">" & aa(8) & "</font></td>")
                PrintLine(5, "    <td noWrap align=""center"" height=""15"" width=""30""><font face=""Verdana"" size=""1"">" & aa(9) & "</font></td>")
                PrintLine(5, "    <td noWrap align=""center"" height=""15"" width=""30""><font face=""Verdana"" size=""1"">" & aa(10) & "</font></td>")
                PrintLine(5, "    <td noWrap align=""center"" height=""15"" width=""30""><font face=""Verdana"" size=""1"">" & aa(11) & "</font></td>")
                PrintLine(5, "    <td noWrap align=""center"" height=""15"" width=""30""><font face=""Verdana"" size=""1"">" & aa(12) & "</font></td>")
                PrintLine(5, "    <td noWrap align=""center"" height=""15"" width=""30""><font face=""Verdana"" size=""1"">" & aa(13) & "</font></td>")
                PrintLine(5, "    <td noWrap align=""center"" height=""15"" width=""30""><font face=""Verdana"" size=""1"">" & aa(14) & "</font></td></tr>")
            Else
                ' The plain branch writes its cells the same way as the grey one; only the opening
                ' tr carries no background.
                PrintLine(5, "  <tr>")
                PrintLine(5, "    <td align=""left"" width=""149"" height=""15""><font face=""Verdana"" size=""1"">" & aa(1) & "</font></td>")
                PrintLine(5, "    <td noWrap align=""center"" height=""15"" width=""30""><font face=""Verdana"" size=""1"">" & aa(2) & "</font></td>")
                PrintLine(5, "    <td noWrap align=""center"" height=""15"" width=""30""><font face=""Verdana"" size=""1"">" & aa(3) & "</font></td>")
                PrintLine(5, "    <td noWrap align=""center"" height=""15"" width=""50""><font face=""Verdana"" size=""1"">" & aa(4) & "</font></td>")
                PrintLine(5, "    <td noWrap align=""center"" height=""15"" width=""50""><font face=""Verdana"" size=""1"">" & aa(5) & "</font></td>")
                PrintLine(5, "    <td noWrap align=""center"" height=""15"" width=""50""><font face=""Verdana"" size=""1"">" & aa(6) & "</font></td>")
                PrintLine(5, "    <td noWrap align=""center"" height=""15"" width=""30""><font face=""Verdana"" size=""1"">" & aa(7) & "</font></td>")
                PrintLine(5, "    <td noWrap align=""center"" height=""15"" width=""30""><font face=""Verdana"" size=""1"">" & aa(8) & "</font></td>")
                PrintLine(5, "    <td noWrap align=""center"" height=""15"" width=""30""><font face=""Verdana"" size=""1"">" & aa(9) & "</font></td>")
                PrintLine(5, "    <td noWrap align=""center"" height=""15"" width=""30""><font face=""Verdana"" size=""1"">" & aa(10) & "</font></td>")
                PrintLine(5, "    <td noWrap align=""center"" height=""15"" width=""30""><font face=""Verdana"" size=""1"">" & aa(11) & "</font></td>")
                PrintLine(5, "    <td noWrap align=""center"" height=""15"" width=""30""><font face=""Verdana"" size=""1"">" & aa(12) & "</font></td>")
                PrintLine(5, "    <td noWrap align=""center"" height=""15"" width=""30""><font face=""Verdana"" size=""1"">" & aa(13) & "</font></td>")
                PrintLine(5, "    <td noWrap align=""center"" height=""15"" width=""30""><font face=""Verdana"" size=""1"">" & aa(14) & "</font></td>")
                ' The row closes on a separate line here, which gives the same table structure as
                ' the away table's plain rows, where the closing tag ends the last cell's line.
                PrintLine(5, "  </tr>")
            End If
		Next x
		
		' Totals and percentages reuse aa exactly as for the away table. If either slot layout
		' changes, the TOTAL and shaded rows below must change with it.
		aa(3) = CStr(i1M) & "-" & CStr(i1A)
		aa(4) = CStr(i2M) & "-" & CStr(i2A)
		aa(5) = CStr(i3M) & "-" & CStr(i3A)
		
		' sx now holds home totals only, so the counted cells of the home TOTAL row cover home
		' players alone.
		For k = 1 To 8
			aa(5 + k) = CStr(sx(k))
		Next k
		
		' The home rates are computed only after the home loop, from totals that were zeroed
		' before it, so away attempts never enter these divisions.
		If i1A > 0 Then
			aa(1) = Format(i1M / i1A, ".000")
		Else
			aa(1) = ".000"
		End If
		If i2A > 0 Then
			aa(2) = Format(i2M / i2A, ".000")
		Else
			aa(2) = ".000"
		End If
		If i3A > 0 Then
			aa(14) = Format(i3M / i3A, ".000")
		Else
			aa(14) = ".000"
		End If

        ' The home TOTAL row mirrors the away one cell for cell, with the label, two empty cells,
        ' three made-attempted pairs and eight counted totals.
        PrintLine(5, "  <tr>")
        PrintLine(5, "    <td noWrap align=""left"" height=""15"" width=""149""><font face=""Verdana"" size=""1"">TOTAL</font></td>")
        PrintLine(5, "    <td noWrap align=""left"" height=""15"" width=""30""></td>")
        PrintLine(5, "    <td noWrap align=""center"" height=""15"" width=""30""><font face=""Verdana"" size=""1""></font></td>")
        PrintLine(5, "    <td noWrap align=""center"" height=""15"" width=""50""><font face=""Verdana"" size=""1"">" & aa(3) & "</font></td>")
        PrintLine(5, "    <td noWrap align=""center"" height=""15"" width=""50""><font face=""Verdana"" size=""1"">" & aa(4) & "</font></td>")
        PrintLine(5, "    <td noWrap align=""center"" height=""15"" width=""50""><font face=""Verdana"" size=""1"">" & aa(5) & "</font></td>")
        PrintLine(5, "    <td noWrap align=""center"" height=""15"" width=""30""><font face=""Verdana"" size=""1"">" & aa(6) & "</font></td>")
        PrintLine(5, "    <td noWrap align=""center"" height=""15"" width=""30""><font face=""Verdana"" size=""1"">" & aa(7) & "</font></td>")
        PrintLine(5, "    <td noWrap align=""center"" height=""15"" width=""30""><font face=""Verdana"" size=""1"">" & aa(8) & "</font></td>")
        PrintLine(5, "    <td noWrap align=""center"" height=""15"" width=""30""><font face=""Verdana"" size=""1"">" & aa(9) & "</font></td>")
        PrintLine(5, "    <td noWrap align=""center"" height=""15"" width=""30""><font face=""Verdana"" size=""1"">" & aa(10) & "</font></td>")
        PrintLine(5, "    <td noWrap align=""center"" height=""15"" width=""30""><font face=""Verdana"" size=""1"">" & aa(11) & "</font></td>")
        PrintLine(5, "    <td noWrap align=""center"" height=""15"" width=""30""><font face=""Verdana"" size=""1"">" & aa(12) & "</font></td>")
        PrintLine(5, "    <td noWrap align=""center"" height=""15"" width=""30""><font face=""Verdana"" size=""1"">" & aa(13) & "</font></td></tr>")
        ' The home shaded row places aa(1), aa(2) and aa(14) under FGM-A, 3GM-A and FTM-A, exactly
        ' as the away shaded row does.
        PrintLine(5, "  <tr style=""background-color: #cccccc"">")
        PrintLine(5, "    <td noWrap align=""left"" height=""15"" width=""149""><font face=""Verdana"" size=""1"">&nbsp;</font></td>")
        PrintLine(5, "    <td noWrap align=""left"" height=""15"" width=""30""><font face=""Verdana"" size=""1"">&nbsp;</font></td>")
        PrintLine(5, "    <td noWrap align=""center"" height=""15"" width=""30""><font face=""Verdana"" size=""1"">&nbsp;</font></td>")
        PrintLine(5, "    <td noWrap align=""center"" height=""15"" width=""50""><font face=""Verdana"" size=""1"">" & aa(1) & "</font></td>")
        PrintLine(5, "    <td noWrap align=""center"" height=""15"" width=""50""><font face=""Verdana"" size=""1"">" & aa(2) & "</font></td>")
        PrintLine(5, "    <td noWrap align=""center"" height=""15"" width=""50""><font face=""Verdana"" size=""1"">" & aa(14) & "</font></td>")
        PrintLine(5, "    <td align=""center"" colSpan=""3"" height=""15"" width=""90""><font face=""Verdana"" size=""1"">&nbsp;</font></td>")
        PrintLine(5, "    <td noWrap align=""center"" height=""15"" width=""30""><font face=""Verdana"" size=""1"">&nbsp;</font></td>")
        PrintLine(5, "    <td align=""center"" colSpan=""5"" height=""15"" width=""150""><font face=""Verdana"" size=""1"">&nbsp;</font></td></tr>")


        ' Closing body and html here ends the page, so this box score must be the last section
        ' written to file 5 for the report.
        PrintLine(5, "</table>")
        ' These lines write the closing tags, but file number 5 itself is not closed here and
        ' stays open when the routine returns.
        PrintLine(5, "      </body>")
        PrintLine(5, "</html>")
	End Sub
End Module
