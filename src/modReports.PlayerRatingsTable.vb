' Writes one team's player ratings as an HTML table to file number 4, which the caller must
' already have open for output and which stays open afterwards. A header row colored with the
' team's PrimeColor comes first. Then each filled roster slot gets one body row: the position code
' becomes an abbreviation, fourteen ratings are read through the player's getters, and an
' endurance value is added, either raw or rescaled by the league's display mode. Rows alternate
' between a plain look and a gray look by roster slot index, and the table is closed at the end.
Partial Module modReports
    ''' <summary>
    ''' iTeam is used only as the key into TeamList. It is passed ByRef but never assigned here, so
    ''' the caller's variable is left unchanged.
    ''' </summary>
    Public Sub OutputPlayerRatings(ByRef iTeam As Short)
        Dim i As Short
        ' Declaring ratings(15) gives indices 0 to 15, and index 0 is never used. Indices 1 to 14
        ' hold the getter results in the header's column order, from FGI to IQ, and index 15 holds
        ' the EN value, so each body row writes ratings(1) to ratings(15) in order.
        Dim ratings(15) As Short
        ' ss is declared once and is not cleared between players. If a Position falls outside 1 to
        ' 5, no branch assigns it, so the row shows the previous row's abbreviation. On the first
        ' row it is Nothing, which concatenates as an empty cell.
        Dim ss As String

        ' The section heading sits in its own paragraph above the table and is closed before the
        ' table starts.
        PrintLine(4, "<p><font face=""Verdana"" size=""2""><b>Player Ratings</b></font><br>")
        PrintLine(4, "</p>")
        ' The table opened here is closed only by the final PrintLine, after every body row has
        ' been written.
        PrintLine(4, "<table width=795 border=0 style=""border-collapse: collapse"" bordercolor=""#111111"" cellpadding=""0"" cellspacing=""0"" height=""68"">")
        PrintLine(4, "  <tr>")
        ' Every header cell takes its background from the team's PrimeColor passed through ColorToHex.
        ' There are seventeen header cells, and each body row must write seventeen cells in the
        ' same order.
        PrintLine(4, "    <td align=center height=""1"" bgcolor=" & ColorToHex(TeamList.Item(iTeam).PrimeColor) & " width=45><font size=""1""><b><font face=""Verdana"" color=""#FFFFFF"">Pos</font></b></font></td>")
        ' The Player header is 150 wide, matching the name cell in both kinds of body row.
        PrintLine(4, "    <td align=""left"" width=""150"" height=""1"" bgcolor=" & ColorToHex(TeamList.Item(iTeam).PrimeColor) & "> <font face=""Verdana"" size=""1"" color=""#FFFFFF""><b>Player</b></font></td>")
        PrintLine(4, "    <td align=center width=40 height=""1"" bgcolor=" & ColorToHex(TeamList.Item(iTeam).PrimeColor) & "><font size=""1""><b><font face=""Verdana"" color=""#FFFFFF"">FGI</font></b></font></td>")
        PrintLine(4, "    <td align=center width=40 height=""1"" bgcolor=" & ColorToHex(TeamList.Item(iTeam).PrimeColor) & "><font size=""1""><b><font face=""Verdana"" color=""#FFFFFF"">FGJ</font></b></font></td>")
        PrintLine(4, "    <td align=center width=40 height=""1"" bgcolor=" & ColorToHex(TeamList.Item(iTeam).PrimeColor) & "><font size=""1""><b><font face=""Verdana"" color=""#FFFFFF"">FT</font></b></font></td>")
        PrintLine(4, "    <td align=center width=40 height=""1"" bgcolor=" & ColorToHex(TeamList.Item(iTeam).PrimeColor) & "><font size=""1""><b><font face=""Verdana"" color=""#FFFFFF"">SCR</font></b></font></td>")
        PrintLine(4, "    <td width=40 height=""1"" bgcolor=" & ColorToHex(TeamList.Item(iTeam).PrimeColor) & "><div align=""center""><font size=""1""><b> <font face=""Verdana"" color=""#FFFFFF"">PAS</font></b></font></div></td>")
        PrintLine(4, "    <td align=center width=40 height=""1"" bgcolor=" & ColorToHex(TeamList.Item(iTeam).PrimeColor) & "><font size=""1""><b><font face=""Verdana"" color=""#FFFFFF"">HDL</font></b></font></td>")
        PrintLine(4, "    <td align=center width=40 bgcolor=" & ColorToHex(TeamList.Item(iTeam).PrimeColor) & "><font size=""1""><b><font face=""Verdana"" color=""#FFFFFF"">ORB</font></b></font></td>")
        PrintLine(4, "    <td align=center width=40 bgcolor=" & ColorToHex(TeamList.Item(iTeam).PrimeColor) & "><font size=""1""><b><font face=""Verdana"" color=""#FFFFFF"">DRB</font></b></font></td>")
        PrintLine(4, "    <td align=center width=40 bgcolor=" & ColorToHex(TeamList.Item(iTeam).PrimeColor) & "><font size=""1""><b><font face=""Verdana"" color=""#FFFFFF"">DEF</font></b></font></td>")
        PrintLine(4, "    <td align=center width=40 bgcolor=" & ColorToHex(TeamList.Item(iTeam).PrimeColor) & "><font size=""1""><b><font face=""Verdana"" color=""#FFFFFF"">BLK</font></b></font></td>")
        PrintLine(4, "    <td align=center width=40 bgcolor=" & ColorToHex(TeamList.Item(iTeam).PrimeColor) & "><font size=""1""><b><font face=""Verdana"" color=""#FFFFFF"">STL</font></b></font></td>")
        PrintLine(4, "    <td align=center width=40 bgcolor=" & ColorToHex(TeamList.Item(iTeam).PrimeColor) & "><font size=""1""><b><font face=""Verdana"" color=""#FFFFFF"">DRFL</font></b></font></td>")
        PrintLine(4, "    <td align=center width=40 bgcolor=" & ColorToHex(TeamList.Item(iTeam).PrimeColor) & "><font size=""1""><b><font face=""Verdana"" color=""#FFFFFF"">DI</font></b></font></td>")
        PrintLine(4, "    <td align=center width=40 bgcolor=" & ColorToHex(TeamList.Item(iTeam).PrimeColor) & "><font size=""1""><b><font face=""Verdana"" color=""#FFFFFF"">IQ</font></b></font></td>")
        PrintLine(4, "    <td align=center width=40 bgcolor=" & ColorToHex(TeamList.Item(iTeam).PrimeColor) & "><font size=""1""><b><font face=""Verdana"" color=""#FFFFFF"">EN</font></b></font></td>")
        PrintLine(4, "  </tr>")

        ' Roster slots run from 1 to NumPlayers. A slot whose GetCurrentPlayers value is 0 or less
        ' is skipped, but i still advances, so the stripe pattern follows slot numbers rather than
        ' written rows. For example, if slot 2 is empty, slots 1 and 3 both get plain rows and
        ' appear next to each other with the same look.
        With TeamList.Item(iTeam)
            For i = 1 To .NumPlayers
                If .GetCurrentPlayers(i) > 0 Then
                    ' The expression in this With line is still evaluated against the outer team
                    ' block. Inside the block, every leading dot refers to the player, so any team
                    ' member needed here must be written in full through TeamList.Item(iTeam).
                    With PlayerList.Item(.GetCurrentPlayers(i))
                        If .Position = 1 Then
                            ss = "PG"
                        ElseIf .Position = 2 Then
                            ss = "SG"
                        ElseIf .Position = 3 Then
                            ss = "SF"
                        ElseIf .Position = 4 Then
                            ss = "PF"
                        ElseIf .Position = 5 Then
                            ss = "C"
                        End If

                        ' All fourteen getters receive the same argument, 3, so every column is
                        ' read the same way. Each assignment's index must match its header column,
                        ' because the rows write the array strictly by index.
                        ratings(1) = .GetFGI(3)
                        ratings(2) = .GetFGJ(3)
                        ratings(3) = .GetFT(3)
                        ratings(4) = .GetScoring(3)
                        ratings(5) = .GetPassing(3)
                        ratings(6) = .GetHandling(3)
                        ratings(7) = .GetOReb(3)
                        ratings(8) = .GetDReb(3)
                        ratings(9) = .GetDefender(3)
                        ratings(10) = .GetBlock(3)
                        ratings(11) = .GetSteal(3)
                        ratings(12) = .GetDrawFoul(3)
                        ratings(13) = .GetDiscipline(3)
                        ratings(14) = .GetBballIQ(3)
                        ' In Simpleton mode, endurance is rescaled to Int((Endurance - 80) / 2)
                        ' with a floor of 1. For example, 95 gives Int(7.5) = 7, 82 gives 1, and
                        ' both 80 and 70 give a result of 0 or less, so they are shown as 1. In
                        ' every other display mode, the stored Endurance is shown unchanged.
                        If League.DisplayMode = eDisplayType.Simpleton Then
                            ' The same expression is evaluated twice, once for the test and once
                            ' for the assignment. If the formula is changed, both copies must be
                            ' changed together.
                            If Int((.Endurance - 80) / 2) > 0 Then
                                ratings(15) = Int((.Endurance - 80) / 2)
                            Else
                                ratings(15) = 1
                            End If
                        Else
                            ratings(15) = .Endurance
                        End If

                        ' Odd slots get plain cells, and even slots get cells shaded #C0C0C0.
                        ' Apart from that color, the two branches write identical cells, so a
                        ' column added to or removed from one branch must also be changed in the
                        ' other and in the header.
                        If i Mod 2 = 1 Then
                            PrintLine(4, "        <TR>")
                            PrintLine(4, "          <TD align=middle width=12><FONT size=1 face=""Verdana"">" & ss & "</FONT></TD>")
                            ' The link target is a relative file named after the player's UniqueID
                            ' plus ".html", written as an unquoted attribute value. The link text
                            ' is the first name, a space, then the last name.
                            PrintLine(4, "          <TD align=left width=150><FONT size=1 face=""Verdana""><a href=" & CStr(.UniqueID) & ".html>" & .GetFirstName & " " & .GetLastName & "</a></FONT></TD>")
                            PrintLine(4, "          <TD align=middle width=40><FONT size=1 face=""Verdana"">" & ratings(1) & "</FONT></TD>")
                            PrintLine(4, "          <TD align=middle width=40><FONT size=1 face=""Verdana"">" & ratings(2) & "</FONT></TD>")
                            PrintLine(4, "          <TD align=middle width=40><FONT size=1 face=""Verdana"">" & ratings(3) & "</FONT></TD>")
                            PrintLine(4, "          <TD align=middle width=40><FONT size=1 face=""Verdana"">" & ratings(4) & "</FONT></TD>")
                            PrintLine(4, "          <TD align=middle width=40><FONT size=1 face=""Verdana"">" & ratings(5) & "</FONT></TD>")
                            PrintLine(4, "          <TD align=middle width=40><FONT size=1 face=""Verdana"">" & ratings(6) & "</FONT></TD>")
                            PrintLine(4, "          <TD align=middle width=40><FONT size=1 face=""Verdana"">" & ratings(7) & "</FONT></TD>")
                            PrintLine(4, "          <TD align=middle width=40><FONT size=1 face=""Verdana"">" & ratings(8) & "</FONT></TD>")
                            PrintLine(4, "          <TD align=middle width=40><FONT size=1 face=""Verdana"">" & ratings(9) & "</FONT></TD>")
                            PrintLine(4, "          <TD align=middle width=40><FONT size=1 face=""Verdana"">" & ratings(10) & "</FONT></TD>")
                            PrintLine(4, "          <TD align=middle width=40><FONT size=1 face=""Verdana"">" & ratings(11) & "</FONT></TD>")
                            PrintLine(4, "          <TD align=middle width=40><FONT size=1 face=""Verdana"">" & ratings(12) & "</FONT></TD>")
                            PrintLine(4, "          <TD align=middle width=40><FONT size=1 face=""Verdana"">" & ratings(13) & "</FONT></TD>")
                            PrintLine(4, "          <TD align=middle width=40><FONT size=1 face=""Verdana"">" & ratings(14) & "</FONT></TD>")
                            ' The closing TR is written on the same line as the last cell, so no
                            ' separate line ends the row.
                            PrintLine(4, "          <TD align=middle width=40><FONT size=1 face=""Verdana"">" & ratings(15) & "</FONT></TD></TR>")
                        Else
                            ' The row itself is set to #808080, but every cell in it sets #C0C0C0,
                            ' so the cells show the lighter gray.
                            PrintLine(4, "        <TR bgColor=#808080>")
                            PrintLine(4, "          <TD align=middle width=12 bgcolor=""#C0C0C0""><FONT size=1 face=""Verdana"">" & ss & "</FONT></TD>")
                            PrintLine(4, "          <TD align=left width=150 bgcolor=""#C0C0C0""><FONT size=1 face=""Verdana""><a href=" & CStr(.UniqueID) & ".html>" & .GetFirstName & " " & .GetLastName & "</a></FONT></TD>")
                            PrintLine(4, "          <TD align=middle width=40 bgcolor=""#C0C0C0""><FONT size=1 face=""Verdana"">" & ratings(1) & "</FONT></TD>")
                            PrintLine(4, "          <TD align=middle width=40 bgcolor=""#C0C0C0""><FONT size=1 face=""Verdana"">" & ratings(2) & "</FONT></TD>")
                            PrintLine(4, "          <TD align=middle width=40 bgcolor=""#C0C0C0""><FONT size=1 face=""Verdana"">" & ratings(3) & "</FONT></TD>")
                            PrintLine(4, "          <TD align=middle width=40 bgcolor=""#C0C0C0""><FONT size=1 face=""Verdana"">" & ratings(4) & "</FONT></TD>")
                            PrintLine(4, "          <TD align=middle width=40 bgcolor=""#C0C0C0""><FONT size=1 face=""Verdana"">" & ratings(5) & "</FONT></TD>")
                            PrintLine(4, "          <TD align=middle width=40 bgcolor=""#C0C0C0""><FONT size=1 face=""Verdana"">" & ratings(6) & "</FONT></TD>")
                            PrintLine(4, "          <TD align=middle width=40 bgcolor=""#C0C0C0""><FONT size=1 face=""Verdana"">" & ratings(7) & "</FONT></TD>")
                            PrintLine(4, "          <TD align=middle width=40 bgcolor=""#C0C0C0""><FONT size=1 face=""Verdana"">" & ratings(8) & "</FONT></TD>")
                            PrintLine(4, "          <TD align=middle width=40 bgcolor=""#C0C0C0""><FONT size=1 face=""Verdana"">" & ratings(9) & "</FONT></TD>")
                            PrintLine(4, "          <TD align=middle width=40 bgcolor=""#C0C0C0""><FONT size=1 face=""Verdana"">" & ratings(10) & "</FONT></TD>")
                            PrintLine(4, "          <TD align=middle width=40 bgcolor=""#C0C0C0""><FONT size=1 face=""Verdana"">" & ratings(11) & "</FONT></TD>")
                            PrintLine(4, "          <TD align=middle width=40 bgcolor=""#C0C0C0""><FONT size=1 face=""Verdana"">" & ratings(12) & "</FONT></TD>")
                            PrintLine(4, "          <TD align=middle width=40 bgcolor=""#C0C0C0""><FONT size=1 face=""Verdana"">" & ratings(13) & "</FONT></TD>")
                            PrintLine(4, "          <TD align=middle width=40 bgcolor=""#C0C0C0""><FONT size=1 face=""Verdana"">" & ratings(14) & "</FONT></TD>")
                            PrintLine(4, "          <TD align=middle width=40 bgcolor=""#C0C0C0""><FONT size=1 face=""Verdana"">" & ratings(15) & "</FONT></TD></TR>")
                        End If
                    End With
                End If
            Next i
        End With

        ' Only the table is closed here; file 4 is not closed, and further output to it is left to
        ' the caller.
        PrintLine(4, "  </TABLE>")
    End Sub
End Module
