' Writes one leaders table of HTML for a single statistic (sType) to file number 4, which the
' caller must already have open. DoLeaders first writes a header row, then calls SortReportLeaders
' to fill a list of player keys. It walks that list in rank order, looking up position, team name
' and the formatted stat for each player. It then writes each player as a row with alternating
' shading, and closes the table. iLeague chooses which stats collection feeds the stat column.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Module modReports
	
	' DESC: Generates the team leader box used on the team page
	Public Sub DoLeaders(ByRef sType As String, ByRef iLeague As Short)
		
		Dim iCount As Short 'Loop counter
        ' Has 11 slots (0 to 10) because VB bounds are inclusive, but only slots 1 to 10 are read
        ' below. A slot equal to zero stops the loop early, so a list with fewer than ten leaders
        ' prints fewer rows.
        Dim ptrLeaders(10) As String 'Array of the leader's PlayerIDs
        Dim sPos As String 'Position of sType leader
        Dim sTeam As String 'sTeam of sType leader
        Dim sLeaderStat As String 'Stat value of sType leader
		
		'Print the table header if we're going to display leaders of this type
        PrintLine(4, "      <TABLE id=AutoNumber4 border=0 style=""border-collapse: collapse"" bordercolor=""#111111"" cellpadding=""2"">")
        ' The header columns are rank, player, position, team and stat. Each column's width here
        ' matches the width of the same column in the data rows below, so the columns line up.
        PrintLine(4, "        <TR bgColor=#ff8000><B>")
        PrintLine(4, "          <TD width=25 bgcolor=""#000000"">")
        PrintLine(4, "            <CENTER>")
        PrintLine(4, "            <p><FONT color=#FFFFFF")
		PrintLine(4, "size=1 face=""Verdana""><B>#</B></FONT></p>")
        PrintLine(4, "            </CENTER></TD>")
        PrintLine(4, "          <TD width=130 bgcolor=""#000000"">")
        PrintLine(4, "          <FONT color=#FFFFFF")
		PrintLine(4, "          size=1 face=""Verdana""><B>Player</B></FONT></TD>")
        PrintLine(4, "          <TD width=36 bgcolor=""#000000"">")
        PrintLine(4, "          <FONT color=#FFFFFF size=1 face=""Verdana""><B>Pos</B></FONT></TD>")
        PrintLine(4, "          <TD width=113 bgcolor=""#000000"">")
        PrintLine(4, "          <FONT color=#FFFFFF")
        PrintLine(4, "size=1 face=""Verdana""><B>Team</B></FONT></TD>")
        PrintLine(4, "          <TD width=43 bgcolor=""#000000"">")
        PrintLine(4, "          <FONT color=#FFFFFF")
        ' The last header cell shows the sType text itself, for example "PPG" or "FG%", so the
        ' caller's string is both the column label and the key that picks the stat below.
        PrintLine(4, "          size=1 face=""Verdana""><B>" & sType & "</B></FONT></TD></B></TR>")
		
		'Get an array of the 10 leaders
		SortReportLeaders(sType, ptrLeaders, iLeague)
		
		'Loop through the array, get the necessary info and call the
		'PrintTeamLeaderRow method to output its code.
		For iCount = 1 To 10
			'Get the data we need
            If ptrLeaders(iCount) = 0 Then Exit For
            ' Position codes 1 to 5 map to PG, SG, SF, PF and C, in that order.
            If PlayerList.Item(ptrLeaders(iCount)).Position = 1 Then
                sPos = "PG"
            ElseIf PlayerList.Item(ptrLeaders(iCount)).Position = 2 Then
                sPos = "SG"
            ElseIf PlayerList.Item(ptrLeaders(iCount)).Position = 3 Then
                sPos = "SF"
            ElseIf PlayerList.Item(ptrLeaders(iCount)).Position = 4 Then
                sPos = "PF"
            ElseIf PlayerList.Item(ptrLeaders(iCount)).Position = 5 Then
                sPos = "C"
            End If
            
            ' Only a TeamID from 1 to 48 is looked up in TeamList. Zero, a negative value or
            ' anything above 48 is shown as "Free Agent", which also keeps TeamList from being
            ' indexed out of that range.
            If PlayerList.Item(ptrLeaders(iCount)).TeamID > 0 And PlayerList.Item(ptrLeaders(iCount)).TeamID <= 48 Then
                sTeam = TeamList.Item(PlayerList.Item(ptrLeaders(iCount)).TeamID).GetTeamName
            Else
                sTeam = "Free Agent"
            End If
            
            'Figure out which leader stat to use
            If iLeague <> 2 Then
                If sType = "MPG" Then
                    ' Any iLeague other than 2 reads from CurrentStatsList. Per-game stats use
                    ' "0.0", which rounds to one decimal place, so an MPG of 12.34 shows as
                    ' "12.3".
                    sLeaderStat = Format(CurrentStatsList.Item(ptrLeaders(iCount)).MPG, "0.0")
                ElseIf sType = "PPG" Then
                    sLeaderStat = Format(CurrentStatsList.Item(ptrLeaders(iCount)).PPG, "0.0")
                ElseIf sType = "RPG" Then
                    sLeaderStat = Format(CurrentStatsList.Item(ptrLeaders(iCount)).RPG, "0.0")
                ElseIf sType = "APG" Then
                    sLeaderStat = Format(CurrentStatsList.Item(ptrLeaders(iCount)).APG, "0.0")
                ElseIf sType = "BPG" Then
                    sLeaderStat = Format(CurrentStatsList.Item(ptrLeaders(iCount)).BPG, "0.0")
                ElseIf sType = "SPG" Then
                    sLeaderStat = Format(CurrentStatsList.Item(ptrLeaders(iCount)).SPG, "0.0")
                ElseIf sType = "FG%" Then
                    ' Shooting percentages use "0.000" instead, so an FGPct of 0.4567 shows as
                    ' "0.457". This means they are stored as fractions, not as values out of 100.
                    sLeaderStat = Format(CurrentStatsList.Item(ptrLeaders(iCount)).FGPct, "0.000")
                ElseIf sType = "3P%" Then
                    sLeaderStat = Format(CurrentStatsList.Item(ptrLeaders(iCount)).FG3PPct, "0.000")
                ElseIf sType = "FT%" Then
                    sLeaderStat = Format(CurrentStatsList.Item(ptrLeaders(iCount)).FTPct, "0.000")
                ElseIf sType = "TOPG" Then
                    sLeaderStat = Format(CurrentStatsList.Item(ptrLeaders(iCount)).TOPG, "0.0")
                ElseIf sType = "DD" Then
                    ' Double-doubles and triple-doubles are whole counts, so they are converted
                    ' with CStr and not formatted with decimals.
                    sLeaderStat = CStr(CurrentStatsList.Item(ptrLeaders(iCount)).DoubleDoubles)
                ElseIf sType = "TD" Then
                    sLeaderStat = CStr(CurrentStatsList.Item(ptrLeaders(iCount)).TripleDoubles)
                End If
            Else
                If sType = "MPG" Then
                    ' When iLeague is 2, the same sType keys read from DLeagueStatsList instead.
                    ' The key is still ptrLeaders(iCount), so the player keys from
                    ' SortReportLeaders must also be valid keys in this collection.
                    sLeaderStat = Format(DLeagueStatsList.Item(ptrLeaders(iCount)).MPG, "0.0")
                ElseIf sType = "PPG" Then
                    sLeaderStat = Format(DLeagueStatsList.Item(ptrLeaders(iCount)).PPG, "0.0")
                ElseIf sType = "RPG" Then
                    sLeaderStat = Format(DLeagueStatsList.Item(ptrLeaders(iCount)).RPG, "0.0")
                ElseIf sType = "APG" Then
                    sLeaderStat = Format(DLeagueStatsList.Item(ptrLeaders(iCount)).APG, "0.0")
                ElseIf sType = "BPG" Then
                    sLeaderStat = Format(DLeagueStatsList.Item(ptrLeaders(iCount)).BPG, "0.0")
                ElseIf sType = "SPG" Then
                    sLeaderStat = Format(DLeagueStatsList.Item(ptrLeaders(iCount)).SPG, "0.0")
                ElseIf sType = "FG%" Then
                    sLeaderStat = Format(DLeagueStatsList.Item(ptrLeaders(iCount)).FGPct, "0.000")
                ElseIf sType = "3P%" Then
                    sLeaderStat = Format(DLeagueStatsList.Item(ptrLeaders(iCount)).FG3PPct, "0.000")
                ElseIf sType = "FT%" Then
                    sLeaderStat = Format(DLeagueStatsList.Item(ptrLeaders(iCount)).FTPct, "0.000")
                ElseIf sType = "TOPG" Then
                    sLeaderStat = Format(DLeagueStatsList.Item(ptrLeaders(iCount)).TOPG, "0.0")
                ElseIf sType = "DD" Then
                    sLeaderStat = CStr(DLeagueStatsList.Item(ptrLeaders(iCount)).DoubleDoubles)
                ElseIf sType = "TD" Then
                    sLeaderStat = CStr(DLeagueStatsList.Item(ptrLeaders(iCount)).TripleDoubles)
                End If
            End If
			
			
			'Now print the row
			If (iCount Mod 2) = 1 Then
                ' Odd ranks (1, 3, 5 and so on, where iCount Mod 2 is 1) get an unshaded row. The
                ' rank printed in the first cell is iCount itself, so the numbering follows the
                ' sort order from SortReportLeaders.
                PrintLine(4, "    <TR>")
                PrintLine(4, "          <TD width=25>")
                PrintLine(4, "            <CENTER>")
                PrintLine(4, "            <p><FONT size=1 face=""Verdana"">" & CStr(iCount) & "</FONT></p>")
                PrintLine(4, "            </CENTER></TD>")
                PrintLine(4, "          <TD width=130><FONT size=1 face=""Verdana"">" & PlayerList.Item(ptrLeaders(iCount)).GetFirstName & " " & PlayerList.Item(ptrLeaders(iCount)).GetLastName & "</FONT></TD>")
                PrintLine(4, "          <TD width=36><FONT size=1 face=""Verdana"">" & sPos & "</FONT></TD>")
                PrintLine(4, "          <TD width=113><font size=""1"" face=""Verdana"">" & sTeam & "</font></TD>")
                PrintLine(4, "          <TD width=43><FONT size=1 face=""Verdana"">" & sLeaderStat & "</FONT></TD></TR>")
            Else
                ' Even ranks get a grey background on every cell, so rank 4 is shaded and rank 3
                ' is not. If this branch changes, the five cells must keep the widths 25, 130, 36,
                ' 113 and 43 so they stay under the header.
                PrintLine(4, "      <TR bgColor=#808080>")
                PrintLine(4, "          <TD width=25 bgcolor=""#C0C0C0"">")
                PrintLine(4, "            <CENTER>")
                PrintLine(4, "            <p><FONT size=1 face=""Verdana"">" & CStr(iCount) & "</FONT></p>")
                PrintLine(4, "            </CENTER></TD>")
                PrintLine(4, "          <TD width=130 bgcolor=""#C0C0C0""><FONT size=1 face=""Verdana"">" & PlayerList.Item(ptrLeaders(iCount)).GetFirstName & " " & PlayerList.Item(ptrLeaders(iCount)).GetLastName & "</FONT></TD>")
                PrintLine(4, "          <TD width=36 bgcolor=""#C0C0C0""><FONT size=1 face=""Verdana"">" & sPos & "</FONT></TD>")
                PrintLine(4, "          <TD width=113 bgcolor=""#C0C0C0""><font size=""1"" face=""Verdana"">" & sTeam & "</font></TD>")
                PrintLine(4, "          <TD width=43 bgcolor=""#C0C0C0""><FONT size=1 face=""Verdana"">" & sLeaderStat & "</FONT></TD></TR>")
			End If
			
		Next iCount
		
		'End the table
		PrintLine(4, "</TABLE>")
		
	End Sub
End Module
