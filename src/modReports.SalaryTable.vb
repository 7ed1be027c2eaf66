' Writes one team's contracts table as HTML to file number 4, which the caller must already have
' opened. OutputSalary prints a header row, then walks the team's roster slots, looks each filled
' slot up in PlayerList and prints one row with the player's name, free-agent year, this and next
' year's pay, contract value, Bird years and an eligibility label. It then closes the table. The
' data come from the shared TeamList, PlayerList and League objects, and nothing here changes
' them.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Module modReports
	
	''' <summary>
	''' iTeam is the key into TeamList. The rows are appended to file 4, and this routine neither
	''' opens nor closes that file.
	''' </summary>
	Public Sub OutputSalary(ByRef iTeam As Short)
		
		Dim J As Short
        ' Holds the text for the Eligible For cell of the row being written.
        Dim strTemp As String
		' The named anchor gives other pages a target of "#contracts" for jumping straight to this
		' section.
		PrintLine(4, "<p><b><font face=""Verdana"" size=""2""><a name=""contracts""></a>Contracts</font></b></p>")
		PrintLine(4, "      <TABLE border=0 style=""border-collapse: collapse"" bordercolor=""#111111"" cellpadding=""2"" width=""546"">")
		PrintLine(4, "        <TR>")
		PrintLine(4, "          <TD width=107 bgColor=#000080 valign=""middle"" align=""center"">")
		PrintLine(4, "          <p align=""left""><b>")
		PrintLine(4, "          <font face=""Verdana"" style=""font-size: 7pt"" color=""#FFFFFF"">Player")
		PrintLine(4, "          Name</font></b></TD>")
		PrintLine(4, "          <TD align=center width=40 bgColor=#000080 valign=""middle"">")
		PrintLine(4, "          <b><font face=""Verdana"" style=""font-size: 7pt"" color=""#FFFFFF"">FA Yr</font></b></TD>")
		PrintLine(4, "          <TD align=left width=83 bgColor=#000080 valign=""middle"">")
		PrintLine(4, "          <b><font style=""font-size: 7pt"" face=""Verdana"" color=""#FFFFFF"">This")
		PrintLine(4, "          Year</font></b></TD>")
		PrintLine(4, "          <TD align=left width=81 bgColor=#000080 valign=""middle"">")
		PrintLine(4, "          <b><font face=""Verdana"" style=""font-size: 7pt"" color=""#FFFFFF"">Next")
		PrintLine(4, "          Year</font></b></TD>")
		PrintLine(4, "          <TD align=center width=74 bgColor=#000080 valign=""middle"">")
		PrintLine(4, "          <b><font face=""Verdana"" style=""font-size: 7pt"" color=""#FFFFFF"">")
		PrintLine(4, "          Contract Value</font></b></TD>")
		PrintLine(4, "          <TD align=center width=64 bgColor=#000080 valign=""middle"">")
		PrintLine(4, "          <b><font face=""Verdana"" style=""font-size: 7pt"" color=""#FFFFFF"">Bird</font></b></TD>")
		PrintLine(4, "          <TD align=center width=69 bgColor=#000080 valign=""middle"">")
		PrintLine(4, "          <b><font face=""Verdana"" style=""font-size: 7pt"" color=""#FFFFFF"">")
		PrintLine(4, "          Eligible For</font></b></TD>")
		PrintLine(4, "        </TR>")
		
		' J runs over roster slot numbers 1 to NumPlayers. A slot holding 0 or less has no player
		' and is skipped.
		For J = 1 To TeamList.Item(iTeam).NumPlayers
			If TeamList.Item(iTeam).GetCurrentPlayers(J) > 0 Then
				With PlayerList.Item(TeamList.Item(iTeam).GetCurrentPlayers(J))
					' Shading follows the slot number J, not the count of rows printed: odd slots
					' get plain cells and even slots get grey #C0C0C0 cells. Both branches print
					' the same seven columns, so a column change must be made in both.
					If J Mod 2 = 1 Then
						PrintLine(4, "        <TR>")
						PrintLine(4, "          <TD width=107 valign=""middle"">")
						PrintLine(4, "          <FONT face=""Verdana"" style=""font-size: 7pt"">" & .GetFirstName & " " & .GetLastName & "</FONT></TD>")
						PrintLine(4, "          <TD align=middle width=40 valign=""middle"">")
						' The free-agent year is the current season plus the years left on the
						' contract; for example, season 10 with 3 years left shows 13.
						PrintLine(4, "          <font face=""Verdana"" style=""font-size: 7pt"">" & CStr(League.SeasonID + .ContractYearsLeft) & "</font></TD>")
						PrintLine(4, "          <TD align=left width=83 valign=""middle"">")
						' Format "$#,##0" rounds to whole dollars and adds thousands separators,
						' so 1234567.6 prints as "$1,234,568".
						PrintLine(4, "          <font face=""Verdana"" style=""font-size: 7pt"">" & Format(.GetContractYear(1), "$#,##0") & "</font></TD>")
						PrintLine(4, "          <TD align=left width=81 valign=""middle"">")
						PrintLine(4, "          <font face=""Verdana"" style=""font-size: 7pt"">" & Format(.GetContractYear(2), "$#,##0") & "</font></TD>")
						PrintLine(4, "          <TD align=left width=74 valign=""middle"">")
						PrintLine(4, "          <font face=""Verdana"" style=""font-size: 7pt"">" & Format(.ContractValue, "$#,##0") & "</font></TD>")
						PrintLine(4, "          <TD align=center width=64 valign=""middle"">")
						PrintLine(4, "          <font face=""Verdana"" style=""font-size: 7pt"">" & CStr(.BirdYears) & "</font></TD>")
						PrintLine(4, "          <TD align=center width=69 valign=""middle"">")
						' The label comes from two flags: neither set gives a single space so the
						' cell is not blank, extension only gives "Extension", and rookie option
						' only gives "Rookie Opt.".
						If (Not .CanBeExtended And Not .RookieOptionAvailable) Then
							strTemp = " "
						ElseIf (.CanBeExtended And Not .RookieOptionAvailable) Then 
							strTemp = "Extension"
						ElseIf (Not .CanBeExtended And .RookieOptionAvailable) Then 
							strTemp = "Rookie Opt."
						End If
						PrintLine(4, "          <font face=""Verdana"" style=""font-size: 7pt"">" & strTemp & "</font></TD>")
						PrintLine(4, "       </TR>")
					Else
						' Even slots repeat the odd-slot row exactly, except that each cell
						' carries the grey background.
						PrintLine(4, "       <TR bgColor=#808080>")
						PrintLine(4, "          <TD width=107 valign=""middle"" bgcolor=""#C0C0C0"">")
						PrintLine(4, "          <FONT face=""Verdana"" style=""font-size: 7pt"">" & .GetFirstName & " " & .GetLastName & "</FONT></TD>")
						PrintLine(4, "          <TD align=middle width=40 valign=""middle"" bgcolor=""#C0C0C0"">")
						PrintLine(4, "          <font face=""Verdana"" style=""font-size: 7pt"">" & CStr(League.SeasonID + .ContractYearsLeft) & "</font></TD>")
						PrintLine(4, "          <TD align=left width=83 valign=""middle"" bgcolor=""#C0C0C0"">")
						PrintLine(4, "          <font face=""Verdana"" style=""font-size: 7pt"">" & Format(.GetContractYear(1), "$#,##0") & "</font></TD>")
						PrintLine(4, "          <TD align=left width=81 valign=""middle"" bgcolor=""#C0C0C0"">")
						PrintLine(4, "          <font face=""Verdana"" style=""font-size: 7pt"">" & Format(.GetContractYear(2), "$#,##0") & "</font></TD>")
						PrintLine(4, "          <TD align=left width=74 valign=""middle"" bgcolor=""#C0C0C0"">")
						PrintLine(4, "          <font face=""Verdana"" style=""font-size: 7pt"">" & Format(.ContractValue, "$#,##0") & "</font></TD>")
						PrintLine(4, "          <TD align=center width=64 valign=""middle"" bgcolor=""#C0C0C0"">")
						PrintLine(4, "          <font face=""Verdana"" style=""font-size: 7pt"">" & CStr(.BirdYears) & "</font></TD>")
						PrintLine(4, "          <TD align=center width=69 valign=""middle"" bgcolor=""#C0C0C0"">")
						If (Not .CanBeExtended And Not .RookieOptionAvailable) Then
							strTemp = " "
						ElseIf (.CanBeExtended And Not .RookieOptionAvailable) Then 
							strTemp = "Extension"
						ElseIf (Not .CanBeExtended And .RookieOptionAvailable) Then 
							strTemp = "Rookie Opt."
						End If
						PrintLine(4, "          <font face=""Verdana"" style=""font-size: 7pt"">" & strTemp & "</font></TD>")
						PrintLine(4, "       </TR>")
					End If
				End With
			End If
		Next J
		' Only the table is closed here; the caller writes whatever follows it in file 4.
		PrintLine(4, "  </TABLE>")
		
	End Sub
End Module
