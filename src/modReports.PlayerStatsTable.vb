' Writes the player statistics section of a team's HTML report as a 16-column table to the file
' open under number 4. The header row is coloured with the team's primary colour. Each filled
' roster slot of the team then yields one row that joins player details from PlayerList with
' season figures from CurrentStatsList, both looked up by the same player number. Rows alternate
' between the page default and a grey #C0C0C0 shade. The caller must already have file 4 open for
' output, and this routine neither opens nor closes it.
Option Strict Off
Option Explicit On

Partial Module modReports
	
	''' <summary>
	''' Looks up the team in TeamList by iTeam on every use. iTeam is passed ByRef but never
	''' assigned here, so the caller's value is unchanged. Output lands between whatever the caller
	''' has already written to file 4 and what it writes next.
	''' </summary>
	Public Sub OutputPlayerStats(ByRef iTeam As Short)
		
		Dim e As Short
		Dim sPos As String
		Dim p As clsPlayer
		Dim s As clsStat
		' Every PrintLine in this routine targets file number 4, so a different report file number
		' would have to change in all of them together.
		PrintLine(4, "<p><font face=""Verdana"" size=""2""><b>Player Stats</b></font><br>")
		PrintLine(4, "</p>")
		' The table opened here stays open across the header and data rows and is closed only by
		' the final PrintLine after the loop.
		PrintLine(4, "<table width=795 border=0 style=""border-collapse: collapse"" bordercolor=""#111111"" cellpadding=""0"" cellspacing=""0"" height=""68"">")
		PrintLine(4, "  <tr>")
		
		' The header cells must stay in the same order as the data cells below, 16 columns in all.
		' Every header cell uses the team's PrimeColor through ColorToHex as its background.
		PrintLine(4, "    <td align=center height=""1"" bgcolor=" & ColorToHex(TeamList.Item(iTeam).PrimeColor) & " width=45><font size=""1""><b>")
		PrintLine(4, "      <font face=""Verdana"" color=""#FFFFFF"">Pos</font></b></font></td>")
		PrintLine(4, "    <td align=""left"" width=""160"" height=""1"" bgcolor=" & ColorToHex(TeamList.Item(iTeam).PrimeColor) & "> <font face=""Verdana"" size=""1"" color=""#FFFFFF""><b>Player</b></font></td>")
		PrintLine(4, "    <td align=center width=40 height=""1"" bgcolor=" & ColorToHex(TeamList.Item(iTeam).PrimeColor) & "><font size=""1""><b>")
		PrintLine(4, "      <font face=""Verdana"" color=""#FFFFFF"">GP</font></b></font></td>")
		PrintLine(4, "    <td align=center width=40 height=""1"" bgcolor=" & ColorToHex(TeamList.Item(iTeam).PrimeColor) & "><font size=""1""><b>")
		PrintLine(4, "      <font face=""Verdana"" color=""#FFFFFF"">GS</font></b></font></td>")
		PrintLine(4, "    <td align=center width=40 height=""1"" bgcolor=" & ColorToHex(TeamList.Item(iTeam).PrimeColor) & "><font size=""1""><b>")
		PrintLine(4, "      <font face=""Verdana"" color=""#FFFFFF"">MPG</font></b></font></td>")
		PrintLine(4, "    <td align=center width=40 height=""1"" bgcolor=" & ColorToHex(TeamList.Item(iTeam).PrimeColor) & "><font size=""1""><b>")
		PrintLine(4, "      <font face=""Verdana"" color=""#FFFFFF"">PPG</font></b></font></td>")
		PrintLine(4, "    <td width=40 height=""1"" bgcolor=" & ColorToHex(TeamList.Item(iTeam).PrimeColor) & ">")
		PrintLine(4, "      <div align=""center""><font size=""1""><b> <font face=""Verdana"" color=""#FFFFFF"">APG</font></b></font></div>")
		PrintLine(4, "    </td>")
		
		PrintLine(4, "    <td align=center width=40 height=""1"" bgcolor=" & ColorToHex(TeamList.Item(iTeam).PrimeColor) & "><font size=""1""><b>")
		PrintLine(4, "      <font face=""Verdana"" color=""#FFFFFF"">OR</font></b></font></td>")
		PrintLine(4, "    <td align=center width=40 bgcolor=" & ColorToHex(TeamList.Item(iTeam).PrimeColor) & "><font size=""1""><b><font face=""Verdana"" color=""#FFFFFF"">RPG</font></b></font></td>")
		
		PrintLine(4, "    <td align=center width=40 bgcolor=" & ColorToHex(TeamList.Item(iTeam).PrimeColor) & "><font size=""1""><b><font face=""Verdana"" color=""#FFFFFF"">SPG</font></b></font></td>")
		
		PrintLine(4, "    <td align=center width=40 bgcolor=" & ColorToHex(TeamList.Item(iTeam).PrimeColor) & "><font size=""1""><b><font face=""Verdana"" color=""#FFFFFF"">BPG</font></b></font></td>")
		PrintLine(4, "    <td align=center width=40 bgcolor=" & ColorToHex(TeamList.Item(iTeam).PrimeColor) & "><font size=""1""><b><font face=""Verdana"" color=""#FFFFFF"">TPG</font></b></font></td>")
		PrintLine(4, "    <td align=center bgcolor=" & ColorToHex(TeamList.Item(iTeam).PrimeColor) & " width=40><font size=""1""><b><font face=""Verdana"" color=""#FFFFFF"">PF</font></b></font></td>")
		PrintLine(4, "    <td align=center width=50 bgcolor=" & ColorToHex(TeamList.Item(iTeam).PrimeColor) & "><font size=""1""><b><font face=""Verdana"" color=""#FFFFFF"">FG%</font></b></font></td>")
		PrintLine(4, "    <td align=center width=50 bgcolor=" & ColorToHex(TeamList.Item(iTeam).PrimeColor) & "><font size=""1""><b><font face=""Verdana"" color=""#FFFFFF"">FT%</font></b></font></td>")
		PrintLine(4, "    <td align=center width=50 bgcolor=" & ColorToHex(TeamList.Item(iTeam).PrimeColor) & "><font size=""1""><b><font face=""Verdana"" color=""#FFFFFF"">3P%</font></b></font></td>")
		
		PrintLine(4, "  </tr>")
		' e walks roster slots 1 to NumPlayers, not player numbers, and GetCurrentPlayers(e) turns
		' a slot into a player number.
		For e = 1 To TeamList.Item(iTeam).NumPlayers
			' A slot value of zero or below means no player is there, so the slot is skipped and
			' produces no row.
			If TeamList.Item(iTeam).GetCurrentPlayers(e) > 0 Then
				p = PlayerList.Item(TeamList.Item(iTeam).GetCurrentPlayers(e))
				' Positions 1 to 5 map to PG, SG, SF, PF and C. Any other value leaves sPos as it
				' was, so the cell repeats the previous player's label, or is blank for the first
				' row printed.
				If p.Position = 1 Then
					sPos = "PG"
				ElseIf p.Position = 2 Then 
					sPos = "SG"
				ElseIf p.Position = 3 Then 
					sPos = "SF"
				ElseIf p.Position = 4 Then 
					sPos = "PF"
				ElseIf p.Position = 5 Then 
					sPos = "C"
				End If
				' Shading follows the slot index e rather than the count of rows printed. With
				' slots 1 and 3 filled and slot 2 empty, both rows are odd and print unshaded, one
				' after the other.
				If e Mod 2 = 1 Then
					PrintLine(4, "        <TR>")
					PrintLine(4, "          <TD align=middle width=45><FONT size=1 face=""Verdana"">" & sPos & "</FONT></TD>")
					' The name is a relative link built from the player's UniqueID plus ".html",
					' so it resolves to a page in the same folder as this report.
					PrintLine(4, "          <TD align=left width=160><FONT size=1 face=""Verdana""><a href=" & p.UniqueID & ".html>" & p.GetFirstName & " " & p.GetLastName & "</a></FONT></TD>")
				Else 
					PrintLine(4, "        <TR bgColor=#808080>")
					PrintLine(4, "          <TD align=middle width=45 bgcolor=""#C0C0C0""><FONT size=1 face=""Verdana"">" & sPos & "</FONT></TD>")
					PrintLine(4, "          <TD align=left width=160 bgcolor=""#C0C0C0""><FONT size=1 face=""Verdana""><a href=" & p.UniqueID & ".html>" & p.GetFirstName & " " & p.GetLastName & "</a></FONT></TD>")
				End If
				' The player reference is dropped before the stats lookup; only sPos and the text
				' already printed carry over.
				p = Nothing
				' The stats entry is fetched with the same player number used for PlayerList, so
				' both collections must be keyed the same way.
				s = CurrentStatsList.Item(TeamList.Item(iTeam).GetCurrentPlayers(e))
				If e Mod 2 = 1 Then
					PrintLine(4, "          <TD align=middle width=40><FONT size=1 face=""Verdana"">" & s.G & "</FONT></TD>")
					PrintLine(4, "          <TD align=middle width=40><FONT size=1 face=""Verdana"">" & s.GS & "</FONT></TD>")
					' The "0.0" pattern rounds averages to one decimal, so 12.36 minutes per game
					' prints as 12.4.
					PrintLine(4, "          <TD align=middle width=40><FONT size=1 face=""Verdana"">" & Format(s.MPG, "0.0") & "</FONT></TD>")
					PrintLine(4, "          <TD align=middle width=40><FONT size=1 face=""Verdana"">" & Format(s.PPG, "0.0") & "</FONT></TD>")
					PrintLine(4, "          <TD align=middle width=40><FONT size=1 face=""Verdana"">" & Format(s.APG, "0.0") & "</FONT></TD>")
					PrintLine(4, "          <TD align=middle width=40><FONT size=1 face=""Verdana"">" & Format(s.ORPG, "0.0") & "</FONT></TD>")
					PrintLine(4, "          <TD align=middle width=40><FONT size=1 face=""Verdana"">" & Format(s.RPG, "0.0") & "</FONT></TD>")
					
					PrintLine(4, "          <TD align=middle width=40><FONT size=1 face=""Verdana"">" & Format(s.SPG, "0.0") & "</FONT></TD>")
					PrintLine(4, "          <TD align=middle width=40><FONT size=1 face=""Verdana"">" & Format(s.BPG, "0.0") & "</FONT></TD>")
					PrintLine(4, "          <TD align=middle width=40><FONT size=1 face=""Verdana"">" & Format(s.TOPG, "0.0") & "</FONT></TD>")
					' Fouls per game is derived here rather than read from the stats object, so 25
					' fouls over 10 games prints 2.5. With no games played the cell is written as
					' 0.0 instead of dividing by zero.
					If s.G > 0 Then
						PrintLine(4, "          <TD align=middle width=40><FONT size=1 face=""Verdana"">" & Format(s.Fouls / s.G, "0.0") & "</FONT></TD>")
					Else
						PrintLine(4, "          <TD align=middle width=40><FONT size=1 face=""Verdana"">0.0</FONT></TD>")
					End If
					' The ".000" pattern has no leading digit, so a ratio of 0.4567 prints as .457
					' while a ratio of 1 prints as 1.000.
					PrintLine(4, "          <TD align=middle width=50><FONT size=1 face=""Verdana"">" & Format(s.FGPct, ".000") & "</FONT></TD>")
					PrintLine(4, "          <TD align=middle width=50><FONT size=1 face=""Verdana"">" & Format(s.FTPct, ".000") & "</FONT></TD>")
					PrintLine(4, "          <TD align=middle width=50><FONT size=1 face=""Verdana"">" & Format(s.FG3PPct, ".000") & "</FONT></TD></TR>")
				Else 
					PrintLine(4, "          <TD align=middle width=40 bgcolor=""#C0C0C0""><FONT size=1 face=""Verdana"">" & s.G & "</FONT></TD>")
					PrintLine(4, "          <TD align=middle width=40 bgcolor=""#C0C0C0""><FONT size=1 face=""Verdana"">" & s.GS & "</FONT></TD>")
					PrintLine(4, "          <TD align=middle width=40 bgcolor=""#C0C0C0""><FONT size=1 face=""Verdana"">" & Format(s.MPG, "0.0") & "</FONT></TD>")
					PrintLine(4, "          <TD align=middle width=40 bgcolor=""#C0C0C0""><FONT size=1 face=""Verdana"">" & Format(s.PPG, "0.0") & "</FONT></TD>")
					PrintLine(4, "          <TD align=middle width=40 bgcolor=""#C0C0C0""><FONT size=1 face=""Verdana"">" & Format(s.APG, "0.0") & "</FONT></TD>")
					PrintLine(4, "          <TD align=middle width=40 bgcolor=""#C0C0C0""><FONT size=1 face=""Verdana"">" & Format(s.ORPG, "0.0") & "</FONT></TD>")
					PrintLine(4, "          <TD align=middle width=40 bgcolor=""#C0C0C0""><FONT size=1 face=""Verdana"">" & Format(s.RPG, "0.0") & "</FONT></TD>")
					
					PrintLine(4, "          <TD align=middle width=40 bgcolor=""#C0C0C0""><FONT size=1 face=""Verdana"">" & Format(s.SPG, "0.0") & "</FONT></TD>")
					PrintLine(4, "          <TD align=middle width=40 bgcolor=""#C0C0C0""><FONT size=1 face=""Verdana"">" & Format(s.BPG, "0.0") & "</FONT></TD>")
					PrintLine(4, "          <TD align=middle width=40 bgcolor=""#C0C0C0""><FONT size=1 face=""Verdana"">" & Format(s.TOPG, "0.0") & "</FONT></TD>")
					If s.G > 0 Then
						PrintLine(4, "          <TD align=middle width=40 bgcolor=""#C0C0C0""><FONT size=1 face=""Verdana"">" & Format(s.Fouls / s.G, "0.0") & "</FONT></TD>")
					Else
						PrintLine(4, "          <TD align=middle width=40 bgcolor=""#C0C0C0""><FONT size=1 face=""Verdana"">0.0</FONT></TD>")
					End If
					PrintLine(4, "          <TD align=middle width=50 bgcolor=""#C0C0C0""><FONT size=1 face=""Verdana"">" & Format(s.FGPct, ".000") & "</FONT></TD>")
					PrintLine(4, "          <TD align=middle width=50 bgcolor=""#C0C0C0""><FONT size=1 face=""Verdana"">" & Format(s.FTPct, ".000") & "</FONT></TD>")
					PrintLine(4, "          <TD align=middle width=50 bgcolor=""#C0C0C0""><FONT size=1 face=""Verdana"">" & Format(s.FG3PPct, ".000") & "</FONT></TD></TR>")
				End If
				' Clearing s matches the clearing of p above, and each row fetches fresh
				' references.
				s = Nothing
			End If
		Next 
		
		' Closes the table opened before the header row. Nothing after it is written by this
		' routine.
		PrintLine(4, "  </TABLE>")
	End Sub
End Module
