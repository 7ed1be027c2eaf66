' Writes a team's depth chart as an HTML table to file number 4, which the caller must already
' have opened. OutputDepthChart reads the team's depth-chart slots from TeamList and uses each
' slot's value as the key into both PlayerList and CurrentStatsList. Those lookups supply each
' row's name, position and per-game averages. Slots 1 to 5 form the starting lineup and slots 6 to
' 12 the bench, each section under a heading row in the team's primary colour. Rows alternate grey
' and white by slot number.
Partial Module modReports

    ''' <summary>
    ''' Builds the whole table in one pass. For each filled slot, it writes the name and position
    ''' cells from the player record, then the five stat cells from the stats record, and only then
    ''' closes the row. Nothing is returned; all output goes through PrintLine to file 4.
    ''' </summary>
    Public Sub OutputDepthChart(ByRef iTeam As Short)
        Dim i As Short
        Dim strPosition As String
        Dim Player As clsPlayer

        ' The "Depth Chart" caption is written as its own paragraph before the table opens, so it
        ' sits outside the table's fixed width.
        PrintLine(4, "<p><font face=""Verdana"" size=""2""><b>Depth Chart</b></font><br>")
        PrintLine(4, "</p>")
        'Start of Depth Chart
        PrintLine(4, "<table width=545 border=0 style=""border-collapse: collapse"" bordercolor=""#111111"" cellpadding=""0"" cellspacing=""0"" height=""68"">")
        PrintLine(4, "  <tr>")
        ' colspan 7 spans all seven data columns. ColorToHex turns the team's primary colour into
        ' the value written for the bgcolor attribute, and the heading text is white over it.
        PrintLine(4, "    <td align=center height=""20"" bgcolor=" & ColorToHex(TeamList.Item(iTeam).PrimeColor) & " colspan=""7"">")
        PrintLine(4, "      <div align=""left""><font size=""2""><b> <font face=""Verdana"" color=""#FFFFFF"">Starting Lineup</font></b></font></div>")
        PrintLine(4, "    </td>")
        PrintLine(4, "  </tr>")
        ' This header row has seven cells, matching the colspan of 7 used by the heading rows.
        ' Adding or removing a stat column means changing both.
        PrintLine(4, "  <tr>")
        PrintLine(4, "    <td align=""left"" height=""12""> <font size=""1""><b><font face=""Verdana"">Player</font></b></font></td>")
        PrintLine(4, "    <td align=center height=""12""><font size=""1""><b><font face=""Verdana"">Pos</font></b></font></td>")
        PrintLine(4, "    <td align=center height=""12""><font size=""1""><b><font face=""Verdana"">PPG</font></b></font></td>")
        PrintLine(4, "    <td align=center height=""12""><font size=""1""><b><font face=""Verdana"">APG</font></b></font></td>")
        PrintLine(4, "    <td align=center height=""12""><font size=""1""><b><font face=""Verdana"">RPG</font></b></font></td>")
        PrintLine(4, "    <td align=center height=""12""><font size=""1""><b><font face=""Verdana"">SPG</font></b></font></td>")
        PrintLine(4, "    <td align=center height=""12""><font size=""1""><b><font face=""Verdana"">BPG</font></b></font></td>")
        PrintLine(4, "  </tr>")
        ' Slots 1 to 5 hold the starting lineup, one row per filled slot.
        For i = 1 To 5
            ' A slot value of zero or less means the slot is empty, so no row is written. Shading
            ' still follows the slot number, so if slot 2 is empty, the grey rows for slots 1 and
            ' 3 appear next to each other.
            If TeamList.Item(iTeam).GetDepthChart(i) > 0 Then
                Player = PlayerList.Item(TeamList.Item(iTeam).GetDepthChart(i))
                ' For starters, the position label comes from the slot number, not from the
                ' player's own Position field. Whoever fills slot 1 is shown as PG, whatever his
                ' listed position.
                If i = 1 Then
                    strPosition = "PG"
                ElseIf i = 2 Then
                    strPosition = "SG"
                ElseIf i = 3 Then
                    strPosition = "SF"
                ElseIf i = 4 Then
                    strPosition = "PF"
                ElseIf i = 5 Then
                    strPosition = "C"
                End If
                ' Odd slots (1, 3, 5) get the grey #C0C0C0 cells. This test opens the row, and the
                ' matching test in the With block below writes the stat cells and the closing TR.
                ' Both must use the same condition, or a row ends up with mismatched shading.
                If i Mod 2 = 1 Then
                    PrintLine(4, "        <TR bgColor=#808080>")
                    PrintLine(4, "          <TD width=150 bgcolor=""#C0C0C0"">")
                    PrintLine(4, "          <FONT face=""Verdana"" style=""font-size: 7pt"">" & Player.GetFirstName & " " & Player.GetLastName & "</FONT></TD>")
                    PrintLine(4, "          <TD align=middle width=45 bgcolor=""#C0C0C0"">")
                    PrintLine(4, "          <FONT face=""Verdana"" style=""font-size: 7pt"">" & strPosition & "</font></TD>")
                Else
                    PrintLine(4, "        <TR>")
                    PrintLine(4, "          <TD width=150 valign=""middle"">")
                    PrintLine(4, "          <FONT face=""Verdana"" style=""font-size: 7pt"">" & Player.GetFirstName & " " & Player.GetLastName & "</FONT></TD>")
                    PrintLine(4, "          <TD align=middle width=45 valign=""middle"">")
                    PrintLine(4, "          <FONT face=""Verdana"" style=""font-size: 7pt"">" & strPosition & "</font></TD>")
                End If
                ' The row's stats are read from CurrentStatsList rather than from the player
                ' object, so the player reference is no longer needed at this point. It is cleared
                ' before the next slot assigns a new one.
                Player = Nothing
                ' CurrentStatsList is indexed with the same depth-chart value used for PlayerList,
                ' so a player's record and his stats record must share that key.
                With CurrentStatsList.Item(TeamList.Item(iTeam).GetDepthChart(i))
                    If i Mod 2 = 1 Then
                        PrintLine(4, "          <TD align=center width=70 bgcolor=""#C0C0C0"">")
                        ' Format$ with "0.0" always shows one decimal place. For example, 12.34 is
                        ' written as "12.3" and 7 is written as "7.0".
                        PrintLine(4, "          <font face=""Verdana"" style=""font-size: 7pt"">" & Format$(.PPG, "0.0") & "</font></TD>")
                        PrintLine(4, "          <TD align=center width=70 bgcolor=""#C0C0C0"">")
                        PrintLine(4, "          <font face=""Verdana"" style=""font-size: 7pt"">" & Format$(.APG, "0.0") & "</font></TD>")
                        PrintLine(4, "          <TD align=center width=70 bgcolor=""#C0C0C0"">")
                        PrintLine(4, "          <font face=""Verdana"" style=""font-size: 7pt"">" & Format$(.RPG, "0.0") & "</font></TD>")
                        PrintLine(4, "          <TD align=center width=70 bgcolor=""#C0C0C0"">")
                        PrintLine(4, "          <font face=""Verdana"" style=""font-size: 7pt"">" & Format$(.SPG, "0.0") & "</font></TD>")
                        PrintLine(4, "          <TD align=center width=70 bgcolor=""#C0C0C0"">")
                        PrintLine(4, "          <font face=""Verdana"" style=""font-size: 7pt"">" & Format$(.BPG, "0.0") & "</font></TD>")
                        PrintLine(4, "        </TR>")
                    Else
                        PrintLine(4, "          <TD align=center width=70 bgcolor=""#FFFFFF"">")
                        PrintLine(4, "          <font face=""Verdana"" style=""font-size: 7pt"">" & Format$(.PPG, "0.0") & "</font></TD>")
                        PrintLine(4, "          <TD align=center width=70 bgcolor=""#FFFFFF"">")
                        PrintLine(4, "          <font face=""Verdana"" style=""font-size: 7pt"">" & Format$(.APG, "0.0") & "</font></TD>")
                        PrintLine(4, "          <TD align=center width=70 bgcolor=""#FFFFFF"">")
                        PrintLine(4, "          <font face=""Verdana"" style=""font-size: 7pt"">" & Format$(.RPG, "0.0") & "</font></TD>")
                        PrintLine(4, "          <TD align=center width=70 bgcolor=""#FFFFFF"">")
                        PrintLine(4, "          <font face=""Verdana"" style=""font-size: 7pt"">" & Format$(.SPG, "0.0") & "</font></TD>")
                        PrintLine(4, "          <TD align=center width=70 bgcolor=""#FFFFFF"">")
                        PrintLine(4, "          <font face=""Verdana"" style=""font-size: 7pt"">" & Format$(.BPG, "0.0") & "</font></TD>")
                        PrintLine(4, "        </TR>")
                    End If
                End With
            End If
        Next i
        ' This spacer row holds seven blank 25-pixel cells with the same widths as the data
        ' columns, separating the starters from the bench heading.
        PrintLine(4, "  <tr>")
        PrintLine(4, "    <td align=""left"" width=""150"" height=""25"">&nbsp; </td>")
        PrintLine(4, "    <td align=center width=45 height=""25"">&nbsp;</td>")
        PrintLine(4, "    <td align=center width=70 height=""25"">&nbsp;</td>")
        PrintLine(4, "    <td align=center width=70 height=""25"">&nbsp;</td>")
        PrintLine(4, "    <td align=center width=70 height=""25"">&nbsp;</td>")
        PrintLine(4, "    <td align=center width=70 height=""25"">&nbsp;</td>")
        PrintLine(4, "    <td align=center width=70 height=""25"">&nbsp;</td>")
        PrintLine(4, "  </tr>")
        ' The bench heading uses the same primary colour as the starting-lineup heading, but it
        ' sets the colour on the row rather than on the cell.
        PrintLine(4, "  <tr bgcolor=" & ColorToHex(TeamList.Item(iTeam).PrimeColor) & " >")
        PrintLine(4, "    <td align=""left"" width=""545"" height=""20"" colspan=""7""> <font size=""2""><b><font face=""Verdana"" color=""#FFFFFF"">Bench Depth Chart</font></b></font></td>")
        PrintLine(4, "  </tr>")
        PrintLine(4, "  <tr>")
        PrintLine(4, "    <td align=""left"" height=""12""> <font size=""1""><b><font face=""Verdana"">Player</font></b></font></td>")
        PrintLine(4, "    <td align=center height=""12""><font size=""1""><b><font face=""Verdana"">Pos</font></b></font></td>")
        PrintLine(4, "    <td align=center height=""12""><font size=""1""><b><font face=""Verdana"">PPG</font></b></font></td>")
        PrintLine(4, "    <td align=center height=""12""><font size=""1""><b><font face=""Verdana"">APG</font></b></font></td>")
        PrintLine(4, "    <td align=center height=""12""><font size=""1""><b><font face=""Verdana"">RPG</font></b></font></td>")
        PrintLine(4, "    <td align=center height=""12""><font size=""1""><b><font face=""Verdana"">SPG</font></b></font></td>")
        PrintLine(4, "    <td align=center height=""12""><font size=""1""><b><font face=""Verdana"">BPG</font></b></font></td>")
        PrintLine(4, "  </tr>")
        ' Slots 6 to 12 form the bench, giving at most seven rows. Empty slots are skipped exactly
        ' as in the starters loop.
        For i = 6 To 12
            If TeamList.Item(iTeam).GetDepthChart(i) > 0 Then
                Player = PlayerList.Item(TeamList.Item(iTeam).GetDepthChart(i))
                ' Bench labels come from the player's Position value. Only the values 1 to 5 are
                ' mapped, to PG, SG, SF, PF and C in that order.
                If Player.Position = 1 Then
                    strPosition = "PG"
                ElseIf Player.Position = 2 Then
                    strPosition = "SG"
                ElseIf Player.Position = 3 Then
                    strPosition = "SF"
                ElseIf Player.Position = 4 Then
                    strPosition = "PF"
                ElseIf Player.Position = 5 Then
                    strPosition = "C"
                End If
                ' The bench shades even slots, so its first slot (6) is grey, just as slot 1 is in
                ' the starting lineup. The parity test at the stat cells below must match this
                ' one.
                If i Mod 2 = 0 Then
                    PrintLine(4, "        <TR bgColor=#808080>")
                    PrintLine(4, "          <TD width=150 bgcolor=""#C0C0C0"">")
                    PrintLine(4, "          <FONT face=""Verdana"" style=""font-size: 7pt"">" & Player.GetFirstName & " " & Player.GetLastName & "</FONT></TD>")
                    ' Bench position cells are 40 wide, against 45 for starters. The table's fixed
                    ' width of 545 still governs the overall layout.
                    PrintLine(4, "          <TD align=middle width=40 bgcolor=""#C0C0C0"">")
                    PrintLine(4, "          <FONT face=""Verdana"" style=""font-size: 7pt"">" & strPosition & "</font></TD>")
                Else
                    PrintLine(4, "        <TR>")
                    PrintLine(4, "          <TD width=150 valign=""middle"">")
                    PrintLine(4, "          <FONT face=""Verdana"" style=""font-size: 7pt"">" & Player.GetFirstName & " " & Player.GetLastName & "</FONT></TD>")
                    PrintLine(4, "          <TD align=middle width=40 valign=""middle"">")
                    PrintLine(4, "          <FONT face=""Verdana"" style=""font-size: 7pt"">" & strPosition & "</font></TD>")
                End If
                Player = Nothing
                With CurrentStatsList.Item(TeamList.Item(iTeam).GetDepthChart(i))
                    ' This test must match the shading test used when the bench row was opened,
                    ' because the TR that row opened is closed here.
                    If i Mod 2 = 0 Then
                        PrintLine(4, "          <TD align=center width=70 bgcolor=""#C0C0C0"">")
                        PrintLine(4, "          <font face=""Verdana"" style=""font-size: 7pt"">" & Format$(.PPG, "0.0") & "</font></TD>")
                        PrintLine(4, "          <TD align=center width=70 bgcolor=""#C0C0C0"">")
                        PrintLine(4, "          <font face=""Verdana"" style=""font-size: 7pt"">" & Format$(.APG, "0.0") & "</font></TD>")
                        PrintLine(4, "          <TD align=center width=70 bgcolor=""#C0C0C0"">")
                        PrintLine(4, "          <font face=""Verdana"" style=""font-size: 7pt"">" & Format$(.RPG, "0.0") & "</font></TD>")
                        PrintLine(4, "          <TD align=center width=70 bgcolor=""#C0C0C0"">")
                        PrintLine(4, "          <font face=""Verdana"" style=""font-size: 7pt"">" & Format$(.SPG, "0.0") & "</font></TD>")
                        PrintLine(4, "          <TD align=center width=70 bgcolor=""#C0C0C0"">")
                        PrintLine(4, "          <font face=""Verdana"" style=""font-size: 7pt"">" & Format$(.BPG, "0.0") & "</font></TD>")
                        PrintLine(4, "        </TR>")
                    Else
                        PrintLine(4, "          <TD align=center width=70 bgcolor=""#FFFFFF"">")
                        PrintLine(4, "          <font face=""Verdana"" style=""font-size: 7pt"">" & Format$(.PPG, "0.0") & "</font></TD>")
                        PrintLine(4, "          <TD align=center width=70 bgcolor=""#FFFFFF"">")
                        PrintLine(4, "          <font face=""Verdana"" style=""font-size: 7pt"">" & Format$(.APG, "0.0") & "</font></TD>")
                        PrintLine(4, "          <TD align=center width=70 bgcolor=""#FFFFFF"">")
                        PrintLine(4, "          <font face=""Verdana"" style=""font-size: 7pt"">" & Format$(.RPG, "0.0") & "</font></TD>")
                        PrintLine(4, "          <TD align=center width=70 bgcolor=""#FFFFFF"">")
                        PrintLine(4, "          <font face=""Verdana"" style=""font-size: 7pt"">" & Format$(.SPG, "0.0") & "</font></TD>")
                        PrintLine(4, "          <TD align=center width=70 bgcolor=""#FFFFFF"">")
                        PrintLine(4, "          <font face=""Verdana"" style=""font-size: 7pt"">" & Format$(.BPG, "0.0") & "</font></TD>")
                        PrintLine(4, "        </TR>")
                    End If
                End With
            End If
        Next i
        ' This closes the single table opened at the start, which holds both the starting lineup
        ' and the bench. Nothing else is written after it.
        PrintLine(4, "  </TABLE>")

    End Sub
End Module
