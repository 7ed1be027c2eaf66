Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Module modReports

	''' <summary>
	''' Writes the injury table for iTeam to file number 4, which must already be open for output;
	''' this routine neither opens nor closes it. iTeam is passed ByRef but never assigned here.
	''' </summary>
	Public Sub OutputInjuries(ByRef iTeam As Short)
        Dim x As Short
        ' Declared once for the whole roster loop, so it is not cleared between players.
        Dim tmpPos As String
		
		'UPGRADE_WARNING: VBRUN.FileSystem.PrintLine has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="C7B2F3D9-8854-476D-BFA2-31EC91BA58C9"'
		PrintLine(4, "<p><font face=""Verdana"" size=""2""><b>Injuries</b></font></p>")
		
		'UPGRADE_WARNING: VBRUN.FileSystem.PrintLine has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="C7B2F3D9-8854-476D-BFA2-31EC91BA58C9"'
		PrintLine(4, "<table width=545 border=0 style=""border-collapse: collapse"" bordercolor=""#111111"" cellpadding=""0"" cellspacing=""0"" height=""68"">")
		
		'UPGRADE_WARNING: VBRUN.FileSystem.PrintLine has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="C7B2F3D9-8854-476D-BFA2-31EC91BA58C9"'
		PrintLine(4, "  <tr>")
		'UPGRADE_WARNING: VBRUN.FileSystem.PrintLine has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="C7B2F3D9-8854-476D-BFA2-31EC91BA58C9"'
		PrintLine(4, "    <td align=center bgcolor=" & ColorToHex(TeamList.Item(iTeam).PrimeColor) & " width=""200"" height=""12"">")
		'UPGRADE_WARNING: VBRUN.FileSystem.PrintLine has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="C7B2F3D9-8854-476D-BFA2-31EC91BA58C9"'
		PrintLine(4, "      <div align=""left""><font size=""1""><b> <font face=""Verdana"" color=""#FFFFFF"">Name</font></b></font></div>")
		'UPGRADE_WARNING: VBRUN.FileSystem.PrintLine has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="C7B2F3D9-8854-476D-BFA2-31EC91BA58C9"'
		PrintLine(4, "    </td>")
		'UPGRADE_WARNING: VBRUN.FileSystem.PrintLine has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="C7B2F3D9-8854-476D-BFA2-31EC91BA58C9"'
		PrintLine(4, "    <td align=center height=""2"" bgcolor=" & ColorToHex(TeamList.Item(iTeam).PrimeColor) & " width=""185"">")
		'UPGRADE_WARNING: VBRUN.FileSystem.PrintLine has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="C7B2F3D9-8854-476D-BFA2-31EC91BA58C9"'
		PrintLine(4, "      <div align=""left""><font size=""1""><b><font face=""Verdana"" color=""#FFFFFF"">Injury</font></b></font></div>")
		'UPGRADE_WARNING: VBRUN.FileSystem.PrintLine has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="C7B2F3D9-8854-476D-BFA2-31EC91BA58C9"'
		PrintLine(4, "    </td>")
		'UPGRADE_WARNING: VBRUN.FileSystem.PrintLine has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="C7B2F3D9-8854-476D-BFA2-31EC91BA58C9"'
		PrintLine(4, "    <td align=center height=""2"" bgcolor=" & ColorToHex(TeamList.Item(iTeam).PrimeColor) & " width=""60"">")
		'UPGRADE_WARNING: VBRUN.FileSystem.PrintLine has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="C7B2F3D9-8854-476D-BFA2-31EC91BA58C9"'
		PrintLine(4, "      <div align=""left""><font size=""1""><b><font face=""Verdana"" color=""#FFFFFF"">Duration</font></b></font></div>")
		'UPGRADE_WARNING: VBRUN.FileSystem.PrintLine has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="C7B2F3D9-8854-476D-BFA2-31EC91BA58C9"'
		PrintLine(4, "    </td>")
		'UPGRADE_WARNING: VBRUN.FileSystem.PrintLine has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="C7B2F3D9-8854-476D-BFA2-31EC91BA58C9"'
		PrintLine(4, "  </tr>")
		
		' Walks roster slots 1 to NumPlayers, and GetCurrentPlayers(x) gives the index into
		' PlayerList. If no player is injured, the table holds only its header row.
		For x = 1 To TeamList.Item(iTeam).NumPlayers
			' Every field read in the row, including name, injury and days, comes from this one
			' player.
			With PlayerList.Item(TeamList.Item(iTeam).GetCurrentPlayers(x))
				' An InjuryID above 0 marks an injured player and also serves as the key into
				' InjuryList, so every nonzero ID must exist there.
				If .InjuryID > 0 Then
					' Positions 1 to 5 map in order to PG, SG, SF, PF and C, and the label goes in
					' front of the player's name in the Name column.
					If .Position = 1 Then
                        tmpPos = "PG"
					ElseIf .Position = 2 Then 
                        tmpPos = "SG"
					ElseIf .Position = 3 Then 
                        tmpPos = "SF"
					ElseIf .Position = 4 Then 
                        tmpPos = "PF"
					ElseIf .Position = 5 Then 
                        tmpPos = "C"
					End If
					'UPGRADE_WARNING: VBRUN.FileSystem.PrintLine has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="C7B2F3D9-8854-476D-BFA2-31EC91BA58C9"'
					PrintLine(4, "<tr>")
					'UPGRADE_WARNING: VBRUN.FileSystem.PrintLine has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="C7B2F3D9-8854-476D-BFA2-31EC91BA58C9"'
                    PrintLine(4, "  <td align=""left"" width=""200""> <font face=""Verdana"" size=""1"">" & tmpPos & " " & .GetFirstName & " " & .GetLastName & "</font></td>")
					'UPGRADE_WARNING: VBRUN.FileSystem.PrintLine has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="C7B2F3D9-8854-476D-BFA2-31EC91BA58C9"'
					PrintLine(4, "  <td align=center width=185 height=""12"">")
					'UPGRADE_WARNING: VBRUN.FileSystem.PrintLine has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="C7B2F3D9-8854-476D-BFA2-31EC91BA58C9"'
					PrintLine(4, "    <div align=""left""><font face=""Verdana"" size=""1"">" & InjuryList.Item(.InjuryID).GetInjuryName & "</font></div>")
					'UPGRADE_WARNING: VBRUN.FileSystem.PrintLine has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="C7B2F3D9-8854-476D-BFA2-31EC91BA58C9"'
					PrintLine(4, "  </td>")
					'UPGRADE_WARNING: VBRUN.FileSystem.PrintLine has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="C7B2F3D9-8854-476D-BFA2-31EC91BA58C9"'
					PrintLine(4, "  <td align=center width=60 height=""12"">")
					'UPGRADE_WARNING: VBRUN.FileSystem.PrintLine has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="C7B2F3D9-8854-476D-BFA2-31EC91BA58C9"'
                    PrintLine(4, "    <div align=""left""><font face=""Verdana"" size=""1"">" & .TimeInjured & " days</font></div>")
					'UPGRADE_WARNING: VBRUN.FileSystem.PrintLine has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="C7B2F3D9-8854-476D-BFA2-31EC91BA58C9"'
                    PrintLine(4, "  </td>")
					'UPGRADE_WARNING: VBRUN.FileSystem.PrintLine has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="C7B2F3D9-8854-476D-BFA2-31EC91BA58C9"'
					PrintLine(4, "</tr>")
				End If
			End With
		Next x
		
		'UPGRADE_WARNING: VBRUN.FileSystem.PrintLine has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="C7B2F3D9-8854-476D-BFA2-31EC91BA58C9"'
		PrintLine(4, "</TABLE>")
		
	End Sub
	
	''' <summary>
	''' Writes the table of picks held by iTeam for three seasons, two rounds each, to file number
	''' 4, which must already be open for output. iTeam is passed ByRef but never assigned here.
	''' </summary>
	Public Sub OutputDraftPicks(ByRef iTeam As Short)
        Dim x As Short, y As Short
		' Round number, 1 or 2, for each entry, kept at the same index as the matching tmpPickTeam
		' array.
		Dim tmpCount1(15) As Short
		Dim tmpCount2(15) As Short
		Dim tmpCount3(15) As Short
        ' references(1) to references(3) count the picks found for each season and point at the
        ' last filled entry; index 0 is never used. Entries fill from index 1 with no gaps, and
        ' the stop checks in the print loops depend on that.
        Dim references(3) As Short
        ' Team indices start at 1, so 0 in these arrays marks an empty entry. Each season holds at
        ' most 15 picks (indices 1 to 15); a 16th would index past the array bounds and raise an
        ' exception.
        Dim tmpPickTeam1(15) As Short
        Dim tmpPickTeam2(15) As Short
        Dim tmpPickTeam3(15) As Short
		Dim tmpSeasonID As Short
        Dim tmpIs2004 As Short

		'UPGRADE_WARNING: VBRUN.FileSystem.PrintLine has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="C7B2F3D9-8854-476D-BFA2-31EC91BA58C9"'
		PrintLine(4, "<p><font face=""Verdana"" size=""2""><b>Draft Picks</b></font></p>")
		
		'UPGRADE_WARNING: VBRUN.FileSystem.PrintLine has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="C7B2F3D9-8854-476D-BFA2-31EC91BA58C9"'
		PrintLine(4, "<table width=350 border=0 style=""border-collapse: collapse"" bordercolor=""#111111"" cellpadding=""0"" cellspacing=""0"" height=""68"">")
		
		'UPGRADE_WARNING: VBRUN.FileSystem.PrintLine has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="C7B2F3D9-8854-476D-BFA2-31EC91BA58C9"'
		PrintLine(4, "  <tr>")
		'UPGRADE_WARNING: VBRUN.FileSystem.PrintLine has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="C7B2F3D9-8854-476D-BFA2-31EC91BA58C9"'
		PrintLine(4, "    <td align=center bgcolor=" & ColorToHex(TeamList.Item(iTeam).PrimeColor) & " width=""100"">")
		'UPGRADE_WARNING: VBRUN.FileSystem.PrintLine has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="C7B2F3D9-8854-476D-BFA2-31EC91BA58C9"'
		PrintLine(4, "      <div align=""center""><font size=""1""><b> <font face=""Verdana"" color=""#FFFFFF"">Year")
		'UPGRADE_WARNING: VBRUN.FileSystem.PrintLine has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="C7B2F3D9-8854-476D-BFA2-31EC91BA58C9"'
		PrintLine(4, "        </font></b></font></div>")
		'UPGRADE_WARNING: VBRUN.FileSystem.PrintLine has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="C7B2F3D9-8854-476D-BFA2-31EC91BA58C9"'
		PrintLine(4, "    </td>")
		'UPGRADE_WARNING: VBRUN.FileSystem.PrintLine has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="C7B2F3D9-8854-476D-BFA2-31EC91BA58C9"'
		PrintLine(4, "    <td align=center bgcolor=" & ColorToHex(TeamList.Item(iTeam).PrimeColor) & " width=""100""><font size=""1""><b><font face=""Verdana"" color=""#FFFFFF"">Round</font></b></font></td>")
		'UPGRADE_WARNING: VBRUN.FileSystem.PrintLine has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="C7B2F3D9-8854-476D-BFA2-31EC91BA58C9"'
		PrintLine(4, "    <td align=center bgcolor=" & ColorToHex(TeamList.Item(iTeam).PrimeColor) & " width=""150"">")
		'UPGRADE_WARNING: VBRUN.FileSystem.PrintLine has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="C7B2F3D9-8854-476D-BFA2-31EC91BA58C9"'
		PrintLine(4, "      <div align=""left""><font size=""1""><b><font face=""Verdana"" color=""#FFFFFF"">Team</font></b></font></div>")
		'UPGRADE_WARNING: VBRUN.FileSystem.PrintLine has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="C7B2F3D9-8854-476D-BFA2-31EC91BA58C9"'
		PrintLine(4, "    </td>")
		'UPGRADE_WARNING: VBRUN.FileSystem.PrintLine has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="C7B2F3D9-8854-476D-BFA2-31EC91BA58C9"'
		PrintLine(4, "  </tr>")
		' Pick slots 1 and 2 are rounds 1 and 2 of the first season shown, 3 and 4 of the second
		' season, and 5 and 6 of the third. A slot is listed when the team now holding it is
		' iTeam, and x, the team it came from, fills the Team column. Slots are the outer loop, so
		' each season lists all its round 1 picks before its round 2 picks, each round in team
		' index order.
		For y = 1 To 6
			' Every team 1 to NumTeams is checked, so picks iTeam kept from its own slots are
			' listed with its own name as the original team.
			For x = 1 To League.NumTeams
				If TeamList.Item(x).GetDraftPicks(y) = iTeam Then
					If y = 1 Then
						references(1) = references(1) + 1
						tmpCount1(references(1)) = 1
						tmpPickTeam1(references(1)) = x
					ElseIf y = 2 Then 
						references(1) = references(1) + 1
						tmpCount1(references(1)) = 2
						tmpPickTeam1(references(1)) = x
					ElseIf y = 3 Then 
						references(2) = references(2) + 1
						tmpCount2(references(2)) = 1
						tmpPickTeam2(references(2)) = x
					ElseIf y = 4 Then 
						references(2) = references(2) + 1
						tmpCount2(references(2)) = 2
						tmpPickTeam2(references(2)) = x
					ElseIf y = 5 Then 
						references(3) = references(3) + 1
						tmpCount3(references(3)) = 1
						tmpPickTeam3(references(3)) = x
					ElseIf y = 6 Then 
						references(3) = references(3) + 1
						tmpCount3(references(3)) = 2
						tmpPickTeam3(references(3)) = x
					End If
				End If
			Next x
		Next y
		' The first season shown is SeasonID + 1, except when SeasonID is 238, where it is
		' SeasonID itself; the next two seasons follow on from it. With SeasonID 10 the year
		' column reads 11, 12 and 13.
		If League.SeasonID <> 238 Then
			tmpIs2004 = 1
		Else
			tmpIs2004 = 0
		End If
		' All three season loops stop at the first index where every season is empty, so each one
		' prints as many rows as the longest of the three lists, up to 10. A shorter season is
		' padded with rows that show its year and dashes. With 2, 0 and 1 picks, each season
		' prints two rows: the second season both as dash rows, the third its pick and then one
		' dash row.
		For y = 1 To 10
			' Entries 11 to 15 are never printed even when filled. With no picks at all, this
			' exits on the first pass, and the table holds only its header row.
			If tmpPickTeam1(y) = 0 And tmpPickTeam2(y) = 0 And tmpPickTeam3(y) = 0 Then
				Exit For
			End If
			'UPGRADE_WARNING: VBRUN.FileSystem.PrintLine has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="C7B2F3D9-8854-476D-BFA2-31EC91BA58C9"'
			PrintLine(4, "  <TR>")
			If tmpPickTeam1(y) > 0 Then
                tmpSeasonID = League.SeasonID + tmpIs2004
				'UPGRADE_WARNING: VBRUN.FileSystem.PrintLine has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="C7B2F3D9-8854-476D-BFA2-31EC91BA58C9"'
				PrintLine(4, "    <TD width=100 align=""center""><FONT size=1 face=""Verdana"">" & tmpSeasonID & "</FONT></TD>")
				'UPGRADE_WARNING: VBRUN.FileSystem.PrintLine has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="C7B2F3D9-8854-476D-BFA2-31EC91BA58C9"'
				PrintLine(4, "    <TD width=100 align=""center""><FONT size=1 face=""Verdana"">" & tmpCount1(y) & "</FONT></TD>")
				'UPGRADE_WARNING: VBRUN.FileSystem.PrintLine has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="C7B2F3D9-8854-476D-BFA2-31EC91BA58C9"'
                PrintLine(4, "    <TD width=150><font face=""Verdana"" size=""1"">" & TeamList.Item(tmpPickTeam1(y)).GetTeamName & "</FONT></TD>")
			Else
                ' Padding rows still carry the season year, so every block of rows is labelled.
                tmpSeasonID = League.SeasonID + tmpIs2004
                'UPGRADE_WARNING: VBRUN.FileSystem.PrintLine has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="C7B2F3D9-8854-476D-BFA2-31EC91BA58C9"'
				PrintLine(4, "    <TD width=100 align=""center""><FONT size=1 face=""Verdana"">" & tmpSeasonID & "</FONT></TD>")
				'UPGRADE_WARNING: VBRUN.FileSystem.PrintLine has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="C7B2F3D9-8854-476D-BFA2-31EC91BA58C9"'
				PrintLine(4, "    <TD width=100 align=""center""><FONT size=1 face=""Verdana"">-</FONT></TD>")
				'UPGRADE_WARNING: VBRUN.FileSystem.PrintLine has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="C7B2F3D9-8854-476D-BFA2-31EC91BA58C9"'
                PrintLine(4, "    <TD width=150><font face=""Verdana"" size=""1"">-</font></TD>")
			End If
			'UPGRADE_WARNING: VBRUN.FileSystem.PrintLine has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="C7B2F3D9-8854-476D-BFA2-31EC91BA58C9"'
			PrintLine(4, "  </TR>")
		Next y
		For y = 1 To 10
			If tmpPickTeam1(y) = 0 And tmpPickTeam2(y) = 0 And tmpPickTeam3(y) = 0 Then
				Exit For
			End If
            'UPGRADE_WARNING: VBRUN.FileSystem.PrintLine has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="C7B2F3D9-8854-476D-BFA2-31EC91BA58C9"'
            PrintLine(4, "  <TR>")

            If tmpPickTeam2(y) > 0 Then
                ' Second season, one after the first season shown.
                tmpSeasonID = League.SeasonID + tmpIs2004 + 1
                PrintLine(4, "    <TD width=100 align=""center""><FONT size=1 face=""Verdana"">" & tmpSeasonID & "</FONT></TD>")
                PrintLine(4, "    <TD width=100 align=""center""><FONT size=1 face=""Verdana"">" & tmpCount2(y) & "</FONT></TD>")
                ' tmpPickTeam2(y) is above 0 in this branch, so it is a usable team index.
                PrintLine(4, "    <TD width=150><font face=""Verdana"" size=""1"">" & TeamList.Item(tmpPickTeam2(y)).GetTeamName & "</FONT></TD>")
            Else
                tmpSeasonID = League.SeasonID + tmpIs2004 + 1
                PrintLine(4, "    <TD width=100 align=""center""><FONT size=1 face=""Verdana"">" & tmpSeasonID & "</FONT></TD>")
                PrintLine(4, "    <TD width=100 align=""center""><FONT size=1 face=""Verdana"">-</FONT></TD>")
                PrintLine(4, "    <TD width=150><font face=""Verdana"" size=""1"">-</font></TD>")
            End If
            'UPGRADE_WARNING: VBRUN.FileSystem.PrintLine has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="C7B2F3D9-8854-476D-BFA2-31EC91BA58C9"'
            PrintLine(4, "  </TR>")
        Next y

        For y = 1 To 10
            If tmpPickTeam1(y) = 0 And tmpPickTeam2(y) = 0 And tmpPickTeam3(y) = 0 Then
                Exit For
            End If
            'UPGRADE_WARNING: VBRUN.FileSystem.PrintLine has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="C7B2F3D9-8854-476D-BFA2-31EC91BA58C9"'
            PrintLine(4, "  <TR>")
            If tmpPickTeam3(y) > 0 Then
                ' Third season, two after the first season shown.
                tmpSeasonID = League.SeasonID + tmpIs2004 + 2
                PrintLine(4, "    <TD width=100 align=""center""><FONT size=1 face=""Verdana"">" & tmpSeasonID & "</FONT></TD>")
                PrintLine(4, "    <TD width=100 align=""center""><FONT size=1 face=""Verdana"">" & tmpCount3(y) & "</FONT></TD>")
                ' tmpPickTeam3(y) is above 0 in this branch, so it is a usable team index.
                PrintLine(4, "    <TD width=150><font face=""Verdana"" size=""1"">" & TeamList.Item(tmpPickTeam3(y)).GetTeamName & "</FONT></TD>")
            Else
                tmpSeasonID = League.SeasonID + tmpIs2004 + 2
                PrintLine(4, "    <TD width=100 align=""center""><FONT size=1 face=""Verdana"">" & tmpSeasonID & "</FONT></TD>")
                PrintLine(4, "    <TD width=100 align=""center""><FONT size=1 face=""Verdana"">-</FONT></TD>")
                PrintLine(4, "    <TD width=150><font face=""Verdana"" size=""1"">-</font></TD>")
            End If
			'UPGRADE_WARNING: VBRUN.FileSystem.PrintLine has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="C7B2F3D9-8854-476D-BFA2-31EC91BA58C9"'
			PrintLine(4, "  </TR>")
		Next y
		'UPGRADE_WARNING: VBRUN.FileSystem.PrintLine has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="C7B2F3D9-8854-476D-BFA2-31EC91BA58C9"'
		PrintLine(4, " </TABLE>")

	End Sub

    ''' <summary>
    ''' Writes one row of money owed to released players, to file number 4, which must already be
    ''' open for output. The header colour is fixed at #000080 instead of the team colour used by
    ''' the other two tables.
    ''' </summary>
    Public Sub OutputCutPlayers(ByRef iTeam As Short)
        'UPGRADE_WARNING: VBRUN.FileSystem.PrintLine has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="C7B2F3D9-8854-476D-BFA2-31EC91BA58C9"'
        PrintLine(4, "  <p><b><font face=""Verdana"" size=""2""><a name=""cut_players""></a>Cut Players</font></b></p>")
        'UPGRADE_WARNING: VBRUN.FileSystem.PrintLine has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="C7B2F3D9-8854-476D-BFA2-31EC91BA58C9"'
        PrintLine(4, "      <TABLE border=0 cellpadding=""2"" cellspacing=""0"" style=""border-collapse: collapse"" bordercolor=""#111111"">")
        'UPGRADE_WARNING: VBRUN.FileSystem.PrintLine has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="C7B2F3D9-8854-476D-BFA2-31EC91BA58C9"'
        PrintLine(4, "        <TR>")
        'UPGRADE_WARNING: VBRUN.FileSystem.PrintLine has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="C7B2F3D9-8854-476D-BFA2-31EC91BA58C9"'
        PrintLine(4, "          <TD align=center width=65 bgColor=#000080>")
        'UPGRADE_WARNING: VBRUN.FileSystem.PrintLine has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="C7B2F3D9-8854-476D-BFA2-31EC91BA58C9"'
        PrintLine(4, "          <FONT color=#FFFFFF")
        'UPGRADE_WARNING: VBRUN.FileSystem.PrintLine has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="C7B2F3D9-8854-476D-BFA2-31EC91BA58C9"'
        PrintLine(4, "            size=1 face=""Verdana""><B>Year 1</B></FONT></TD>")
        'UPGRADE_WARNING: VBRUN.FileSystem.PrintLine has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="C7B2F3D9-8854-476D-BFA2-31EC91BA58C9"'
        PrintLine(4, "          <TD align=center width=65 bgColor=#000080>")
        'UPGRADE_WARNING: VBRUN.FileSystem.PrintLine has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="C7B2F3D9-8854-476D-BFA2-31EC91BA58C9"'
        PrintLine(4, "          <FONT color=#FFFFFF")
        'UPGRADE_WARNING: VBRUN.FileSystem.PrintLine has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="C7B2F3D9-8854-476D-BFA2-31EC91BA58C9"'
        PrintLine(4, "            size=1 face=""Verdana""><B>Year 2</B></FONT></TD>")
        'UPGRADE_WARNING: VBRUN.FileSystem.PrintLine has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="C7B2F3D9-8854-476D-BFA2-31EC91BA58C9"'
        PrintLine(4, "          <TD align=center width=65 bgColor=#000080>")
        'UPGRADE_WARNING: VBRUN.FileSystem.PrintLine has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="C7B2F3D9-8854-476D-BFA2-31EC91BA58C9"'
        PrintLine(4, "          <FONT color=#FFFFFF")
        'UPGRADE_WARNING: VBRUN.FileSystem.PrintLine has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="C7B2F3D9-8854-476D-BFA2-31EC91BA58C9"'
        PrintLine(4, "            size=1 face=""Verdana""><B>Year 3</B></FONT></TD>")
        'UPGRADE_WARNING: VBRUN.FileSystem.PrintLine has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="C7B2F3D9-8854-476D-BFA2-31EC91BA58C9"'
        PrintLine(4, "          <TD align=center width=65 bgColor=#000080>")
        'UPGRADE_WARNING: VBRUN.FileSystem.PrintLine has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="C7B2F3D9-8854-476D-BFA2-31EC91BA58C9"'
        PrintLine(4, "          <FONT color=#FFFFFF")
        'UPGRADE_WARNING: VBRUN.FileSystem.PrintLine has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="C7B2F3D9-8854-476D-BFA2-31EC91BA58C9"'
        PrintLine(4, "            size=1 face=""Verdana""><B>Year 4</B></FONT></TD>")
        'UPGRADE_WARNING: VBRUN.FileSystem.PrintLine has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="C7B2F3D9-8854-476D-BFA2-31EC91BA58C9"'
        PrintLine(4, "          <TD align=center width=65 bgColor=#000080>")
        'UPGRADE_WARNING: VBRUN.FileSystem.PrintLine has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="C7B2F3D9-8854-476D-BFA2-31EC91BA58C9"'
        PrintLine(4, "          <FONT color=#FFFFFF")
        'UPGRADE_WARNING: VBRUN.FileSystem.PrintLine has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="C7B2F3D9-8854-476D-BFA2-31EC91BA58C9"'
        PrintLine(4, "            size=1 face=""Verdana""><B>Year 5</B></FONT></TD>")
        'UPGRADE_WARNING: VBRUN.FileSystem.PrintLine has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="C7B2F3D9-8854-476D-BFA2-31EC91BA58C9"'
        PrintLine(4, "          <TD align=center width=65 bgColor=#000080>")
        'UPGRADE_WARNING: VBRUN.FileSystem.PrintLine has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="C7B2F3D9-8854-476D-BFA2-31EC91BA58C9"'
        PrintLine(4, "          <FONT color=#FFFFFF")
        'UPGRADE_WARNING: VBRUN.FileSystem.PrintLine has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="C7B2F3D9-8854-476D-BFA2-31EC91BA58C9"'
        PrintLine(4, "            size=1 face=""Verdana""><B>Year 6</B></FONT></TD>")
        'UPGRADE_WARNING: VBRUN.FileSystem.PrintLine has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="C7B2F3D9-8854-476D-BFA2-31EC91BA58C9"'
        PrintLine(4, "          <TD align=center width=65 bgColor=#000080>")
        'UPGRADE_WARNING: VBRUN.FileSystem.PrintLine has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="C7B2F3D9-8854-476D-BFA2-31EC91BA58C9"'
        PrintLine(4, "          <FONT color=#FFFFFF")
        'UPGRADE_WARNING: VBRUN.FileSystem.PrintLine has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="C7B2F3D9-8854-476D-BFA2-31EC91BA58C9"'
        PrintLine(4, "            size=1 face=""Verdana""><B>Year 7</B></FONT></TD>")
        'UPGRADE_WARNING: VBRUN.FileSystem.PrintLine has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="C7B2F3D9-8854-476D-BFA2-31EC91BA58C9"'
        PrintLine(4, "          <TD align=center width=75 bgColor=#000080>")
        'UPGRADE_WARNING: VBRUN.FileSystem.PrintLine has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="C7B2F3D9-8854-476D-BFA2-31EC91BA58C9"'
        PrintLine(4, "          <FONT color=#FFFFFF")
        'UPGRADE_WARNING: VBRUN.FileSystem.PrintLine has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="C7B2F3D9-8854-476D-BFA2-31EC91BA58C9"'
        PrintLine(4, "            size=1 face=""Verdana""><B>Total</B></FONT></TD></TR>")
        'UPGRADE_WARNING: VBRUN.FileSystem.PrintLine has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="C7B2F3D9-8854-476D-BFA2-31EC91BA58C9"'
        PrintLine(4, "        <TR>")
        'UPGRADE_WARNING: VBRUN.FileSystem.PrintLine has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="C7B2F3D9-8854-476D-BFA2-31EC91BA58C9"'
        PrintLine(4, "          <TD align=""center""><FONT size=1 face=""Verdana"">" & Format(TeamList.Item(iTeam).GetCutSalary(1), "$0,000") & "</FONT></TD>")
        'UPGRADE_WARNING: VBRUN.FileSystem.PrintLine has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="C7B2F3D9-8854-476D-BFA2-31EC91BA58C9"'
        PrintLine(4, "          <TD align=""center""><FONT size=1 face=""Verdana"">" & Format(TeamList.Item(iTeam).GetCutSalary(2), "$0,000") & "</FONT></TD>")
        'UPGRADE_WARNING: VBRUN.FileSystem.PrintLine has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="C7B2F3D9-8854-476D-BFA2-31EC91BA58C9"'
        PrintLine(4, "          <TD align=""center""><FONT size=1 face=""Verdana"">" & Format(TeamList.Item(iTeam).GetCutSalary(3), "$0,000") & "</FONT></TD>")
        'UPGRADE_WARNING: VBRUN.FileSystem.PrintLine has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="C7B2F3D9-8854-476D-BFA2-31EC91BA58C9"'
        PrintLine(4, "          <TD align=""center""><FONT size=1 face=""Verdana"">" & Format(TeamList.Item(iTeam).GetCutSalary(4), "$0,000") & "</FONT></TD>")
        'UPGRADE_WARNING: VBRUN.FileSystem.PrintLine has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="C7B2F3D9-8854-476D-BFA2-31EC91BA58C9"'
        PrintLine(4, "          <TD align=""center""><FONT size=1 face=""Verdana"">" & Format(TeamList.Item(iTeam).GetCutSalary(5), "$0,000") & "</FONT></TD>")
        'UPGRADE_WARNING: VBRUN.FileSystem.PrintLine has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="C7B2F3D9-8854-476D-BFA2-31EC91BA58C9"'
        PrintLine(4, "          <TD align=""center""><FONT size=1 face=""Verdana"">" & Format(TeamList.Item(iTeam).GetCutSalary(6), "$0,000") & "</FONT></TD>")
        'UPGRADE_WARNING: VBRUN.FileSystem.PrintLine has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="C7B2F3D9-8854-476D-BFA2-31EC91BA58C9"'
        PrintLine(4, "          <TD align=""center""><FONT size=1 face=""Verdana"">" & Format(TeamList.Item(iTeam).GetCutSalary(7), "$0,000") & "</FONT></TD>")
        'UPGRADE_WARNING: VBRUN.FileSystem.PrintLine has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="C7B2F3D9-8854-476D-BFA2-31EC91BA58C9"'
        PrintLine(4, "          <TD align=""center""><FONT size=1 face=""Verdana"">" & Format(TeamList.Item(iTeam).TotalCutSalary, "$0,000") & "</FONT></TD></TR></TABLE>")
    End Sub
End Module
