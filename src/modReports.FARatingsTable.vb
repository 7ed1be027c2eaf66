' Writes an HTML ratings table to file number 4, which must already be open for output when
' OutputFARatings runs. A header row comes first. PlayerList is then scanned once for each
' position code 1 through 5, so rows come out grouped PG, SG, SF, PF, C and keep list order inside
' each group. Each matching player has fifteen rating values gathered into a local array and gets
' one row, with cell shading alternating by a running row count. After the table comes a key
' explaining the asterisk shown on players with a nonzero TeamID.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.FileIO
Partial Module modReports
    ''' <summary>
    ''' bBoth widens the filter: when True, players with TeamID 33 through 44 are listed alongside
    ''' those with TeamID 0. It is only read here, never assigned, so passing it ByRef has no effect
    ''' on the caller's variable.
    ''' </summary>
    Public Sub OutputFARatings(ByRef bBoth As Boolean)
        Dim i As Short
        Dim intPlayerCount As Short
        ' Slots 1 to 14 hold the Get* results and slot 15 holds the endurance figure, in the same
        ' order as the FGI through EN header cells. Both row branches print them in index order,
        ' so a new column needs a header cell, a slot and a cell in each branch.
        Dim intRatings(15) As Short
        Dim sPosition As String
        Dim CurrentPosition As Short

        ' The header row has 21 cells: Pos, Player, HT, WT, AGE and EXP, then the fifteen rating
        ' columns. Every data row below must produce the same count in the same order or the
        ' columns shift. PrintLine appends a line terminator after each call.
        PrintLine(4, "<table width=795 border=0 style=""border-collapse: collapse"" bordercolor=""#111111"" cellpadding=""0"" cellspacing=""0"" height=""68"">")
        PrintLine(4, "  <tr bgcolor=""#000000"">")
        PrintLine(4, "    <td align=center><font size=""1""><b> <font face=""Verdana"" color=""#FFFFFF"">Pos</font></b></font></td>")
        PrintLine(4, "    <td align=""left""> <font face=""Verdana"" size=""1"" color=""#FFFFFF""><b>Player</b></font></td>")
        PrintLine(4, "    <td align=center height=""18""><font size=""1""><b> <font face=""Verdana"" color=""#FFFFFF"">HT</font></b></font></td>")
        PrintLine(4, "    <td align=center height=""18""><font size=""1""><b> <font face=""Verdana"" color=""#FFFFFF"">WT</font></b></font></td>")
        PrintLine(4, "    <td align=center height=""18""><font size=""1""><b> <font face=""Verdana"" color=""#FFFFFF"">AGE</font></b></font></td>")
        PrintLine(4, "    <td align=center height=""18""><font size=""1""><b> <font face=""Verdana"" color=""#FFFFFF"">EXP</font></b></font></td>")
        PrintLine(4, "    <td height=""18"">")
        PrintLine(4, "      <div align=""center""><font size=""1""><b> <font face=""Verdana"" color=""#FFFFFF"">FGI</font></b></font></div>")
        PrintLine(4, "    </td>")
        PrintLine(4, "    <td align=center height=""18""><font size=""1""><b> <font face=""Verdana"" color=""#FFFFFF"">FGJ</font></b></font></td>")
        PrintLine(4, "    <td align=center height=""18""><font size=""1""><b><font face=""Verdana"" color=""#FFFFFF"">FT</font></b></font></td>")
        PrintLine(4, "    <td align=center height=""18""><font size=""1""><b><font face=""Verdana"" color=""#FFFFFF"">SCR</font></b></font></td>")
        PrintLine(4, "    <td align=center height=""18""><font size=""1""><b><font face=""Verdana"" color=""#FFFFFF"">PAS</font></b></font></td>")
        PrintLine(4, "    <td align=center height=""18""><font size=""1""><b><font face=""Verdana"" color=""#FFFFFF"">HLD</font></b></font></td>")
        PrintLine(4, "    <td align=center height=""18""><font size=""1""><b><font face=""Verdana"" color=""#FFFFFF"">ORB</font></b></font></td>")
        PrintLine(4, "    <td align=center height=""18""><font size=""1""><b><font face=""Verdana"" color=""#FFFFFF"">DRB</font></b></font></td>")
        PrintLine(4, "    <td align=center height=""18""><font size=""1""><b><font face=""Verdana"" color=""#FFFFFF"">DEF</font></b></font></td>")
        PrintLine(4, "    <td align=center height=""18""><font size=""1""><b><font face=""Verdana"" color=""#FFFFFF"">BLK</font></b></font></td>")
        PrintLine(4, "    <td align=center height=""18""><font size=""1""><b><font face=""Verdana"" color=""#FFFFFF"">STL</font></b></font></td>")
        PrintLine(4, "    <td align=center height=""18""><font size=""1""><b><font face=""Verdana"" color=""#FFFFFF"">DRFL</font></b></font></td>")
        PrintLine(4, "    <td align=center height=""18""><font size=""1""><b><font face=""Verdana"" color=""#FFFFFF"">DI</font></b></font></td>")
        PrintLine(4, "    <td align=center height=""18""><font size=""1""><b><font face=""Verdana"" color=""#FFFFFF"">IQ</font></b></font></td>")
        PrintLine(4, "    <td align=center height=""18""><font size=""1""><b><font face=""Verdana"" color=""#FFFFFF"">EN</font></b></font></td>")
        PrintLine(4, "  </tr>")
        ' Counted across all five position passes and never reset, so the striping continues
        ' unbroken from one position group to the next.
        intPlayerCount = 0
        ' The list is rescanned once per position code instead of being sorted. This costs five
        ' passes, but rows come out grouped by position with the original list order kept inside
        ' each group.
        For CurrentPosition = 1 To 5
            For i = 1 To PlayerList.Count
                ' VB's And and Or do not short-circuit, so every term is evaluated. A player
                ' qualifies with TeamID 0, or, only when bBoth is True, with TeamID 33 through 44;
                ' negative TeamIDs never qualify. Example: TeamID 40 fails with bBoth False; with
                ' bBoth True and Position 3, it prints during the third pass.
                If ((PlayerList.Item(i).TeamID = 0) Or ((PlayerList.Item(i).TeamID > 32) And (PlayerList.Item(i).TeamID < 45) And (bBoth))) And (PlayerList.Item(i).Position = CurrentPosition) Then
                    With PlayerList.Item(i)
                        ' Because the filter requires Position to equal CurrentPosition, which is
                        ' 1 to 5, one of these branches always runs, so sPosition never keeps a
                        ' previous player's value.
                        If .Position = 1 Then
                            sPosition = "PG"
                        ElseIf .Position = 2 Then
                            sPosition = "SG"
                        ElseIf .Position = 3 Then
                            sPosition = "SF"
                        ElseIf .Position = 4 Then
                            sPosition = "PF"
                        ElseIf .Position = 5 Then
                            sPosition = "C"
                        End If
                        ' Every getter is called with the argument 3; what that argument selects
                        ' is decided inside the player class.
                        intRatings(1) = .GetFGI(3)
                        intRatings(2) = .GetFGJ(3)
                        intRatings(3) = .GetFT(3)
                        intRatings(4) = .GetScoring(3)
                        intRatings(5) = .GetPassing(3)
                        intRatings(6) = .GetHandling(3)
                        intRatings(7) = .GetOReb(3)
                        intRatings(8) = .GetDReb(3)
                        intRatings(9) = .GetDefender(3)
                        intRatings(10) = .GetBlock(3)
                        intRatings(11) = .GetSteal(3)
                        intRatings(12) = .GetDrawFoul(3)
                        intRatings(13) = .GetDiscipline(3)
                        intRatings(14) = .GetBballIQ(3)
                        ' DisplayMode 0 rescales endurance and clamps it to a minimum of 1; any
                        ' other mode prints the stored value unchanged.
                        If League.DisplayMode = 0 Then
                            ' Int floors the halved excess over 80. Example: Endurance 95 gives
                            ' Int(7.5) = 7. Endurance 81 gives Int(0.5) = 0, which fails the > 0
                            ' test and is shown as 1. Endurance 70 gives a negative result, also
                            ' shown as 1. The expression is computed twice, once to test and once
                            ' to store.
                            If Int((.Endurance - 80) / 2) > 0 Then
                                intRatings(15) = Int((.Endurance - 80) / 2)
                            Else
                                intRatings(15) = 1
                            End If
                        Else
                            intRatings(15) = .Endurance
                        End If 'If League.DisplayMode = 0 Then

                        ' Incremented before the parity test, so the first printed row is number
                        ' 1, which is odd and gets the plain style.
                        intPlayerCount = intPlayerCount + 1
                        ' Odd rows use the default background. Even rows, in the Else branch, set
                        ' a #808080 row colour with #C0C0C0 on every cell. The two branches differ
                        ' only by these colour attributes, so any change to columns or text must
                        ' be made in both.
                        If intPlayerCount Mod 2 = 1 Then
                            PrintLine(4, "        <TR>")
                            PrintLine(4, "          <TD align=middle width=30><FONT size=1 face=""Verdana"">" & sPosition & "</FONT></TD>")
                            ' Given the filter, a nonzero TeamID here can only be 33 to 44, a
                            ' player admitted through bBoth; those names get the trailing asterisk
                            ' that the key explains.
                            If (PlayerList.Item(i).TeamID > 0) Then
                                ' The link target is the player's UniqueID followed by .html,
                                ' written without quotes, so it resolves relative to the page
                                ' being written.
                                PrintLine(4, "          <TD align=left width=185><FONT size=1 face=""Verdana""><a href=" & CStr(.UniqueID) & ".html>" & .GetFirstName & " " & .GetLastName & "*</a></FONT></TD>")
                            Else
                                PrintLine(4, "          <TD align=left width=185><FONT size=1 face=""Verdana""><a href=" & CStr(.UniqueID) & ".html>" & .GetFirstName & " " & .GetLastName & "</a></FONT></TD>")
                            End If
                            ' Height arrives already formatted from GetDisplayHeight, while
                            ' weight, age and experience are converted with CStr.
                            PrintLine(4, "          <TD align=center width=35 height=""18""><font face=""Verdana"" size=""1"">" & .GetDisplayHeight & "</font></TD>")
                            PrintLine(4, "          <TD align=center width=35 height=""18""><font face=""Verdana"" size=""1"">" & CStr(.Weight) & "</font></TD>")
                            PrintLine(4, "          <TD align=center width=30 height=""18""><font face=""Verdana"" size=""1"">" & CStr(.Age) & "</font></TD>")
                            'UPGRADE_WARNING: Couldn't resolve default property of object .GetExperience(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                            PrintLine(4, "          <TD align=center width=30 height=""18""><font face=""Verdana"" size=""1"">" & CStr(.GetExperience(1)) & "</font></TD>")
                            ' The cells for intRatings 1 through 15 follow in index order,
                            ' matching the header from FGI to EN.
                            PrintLine(4, "          <TD align=middle width=30><FONT size=1 face=""Verdana"">" & CStr(intRatings(1)) & "</FONT></TD>")
                            PrintLine(4, "          <TD align=middle width=30><FONT size=1 face=""Verdana"">" & CStr(intRatings(2)) & "</FONT></TD>")
                            PrintLine(4, "          <TD align=middle width=30><FONT size=1 face=""Verdana"">" & CStr(intRatings(3)) & "</FONT></TD>")
                            PrintLine(4, "          <TD align=middle width=30><FONT size=1 face=""Verdana"">" & CStr(intRatings(4)) & "</FONT></TD>")
                            PrintLine(4, "          <TD align=middle width=30><FONT size=1 face=""Verdana"">" & CStr(intRatings(5)) & "</FONT></TD>")
                            PrintLine(4, "          <TD align=middle width=30><FONT size=1 face=""Verdana"">" & CStr(intRatings(6)) & "</FONT></TD>")

                            PrintLine(4, "          <TD align=middle width=30><FONT size=1 face=""Verdana"">" & CStr(intRatings(7)) & "</FONT></TD>")
                            PrintLine(4, "          <TD align=middle width=30><FONT size=1 face=""Verdana"">" & CStr(intRatings(8)) & "</FONT></TD>")
                            PrintLine(4, "          <TD align=middle width=30><FONT size=1 face=""Verdana"">" & CStr(intRatings(9)) & "</FONT></TD>")
                            PrintLine(4, "          <TD align=middle width=30><FONT size=1 face=""Verdana"">" & CStr(intRatings(10)) & "</FONT></TD>")
                            PrintLine(4, "          <TD align=middle width=30><FONT size=1 face=""Verdana"">" & CStr(intRatings(11)) & "</FONT></TD>")
                            PrintLine(4, "          <TD align=middle width=30><FONT size=1 face=""Verdana"">" & CStr(intRatings(12)) & "</FONT></TD>")
                            PrintLine(4, "          <TD align=middle width=30><FONT size=1 face=""Verdana"">" & CStr(intRatings(13)) & "</FONT></TD>")
                            PrintLine(4, "          <TD align=middle width=30><FONT size=1 face=""Verdana"">" & CStr(intRatings(14)) & "</FONT></TD>")
                            PrintLine(4, "          <TD align=middle width=30><FONT size=1 face=""Verdana"">" & CStr(intRatings(15)) & "</FONT></TD></TR>")
                        Else
                            ' The grey branch mirrors the plain branch cell for cell, adding only
                            ' the colour attributes.
                            PrintLine(4, "        <TR bgColor=#808080>")
                            PrintLine(4, "          <TD align=middle width=30 bgcolor=""#C0C0C0""><FONT size=1 face=""Verdana"">" & sPosition & "</FONT></TD>")
                            ' Same asterisk rule as the plain branch: a nonzero TeamID here means
                            ' a player included through bBoth.
                            If (PlayerList.Item(i).TeamID > 0) Then
                                PrintLine(4, "          <TD align=left width=185 bgcolor=""#C0C0C0""><FONT size=1 face=""Verdana""><a href=" & CStr(.UniqueID) & ".html>" & .GetFirstName & " " & .GetLastName & "*</a></FONT></TD>")
                            Else
                                PrintLine(4, "          <TD align=left width=185 bgcolor=""#C0C0C0""><FONT size=1 face=""Verdana""><a href=" & CStr(.UniqueID) & ".html>" & .GetFirstName & " " & .GetLastName & "</a></FONT></TD>")
                            End If
                            PrintLine(4, "          <TD align=center width=35 height=""18"" bgcolor=""#C0C0C0""><font face=""Verdana"" size=""1"">" & .GetDisplayHeight & "</font></TD>")
                            PrintLine(4, "          <TD align=center width=35 height=""18"" bgcolor=""#C0C0C0""><font face=""Verdana"" size=""1"">" & CStr(.Weight) & "</font></TD>")
                            PrintLine(4, "          <TD align=center width=30 height=""18"" bgcolor=""#C0C0C0""><font face=""Verdana"" size=""1"">" & CStr(.Age) & "</font></TD>")
                            'UPGRADE_WARNING: Couldn't resolve default property of object .GetExperience(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                            PrintLine(4, "          <TD align=center width=30 height=""18"" bgcolor=""#C0C0C0""><font face=""Verdana"" size=""1"">" & CStr(.GetExperience(1)) & "</font></TD>")
                            PrintLine(4, "          <TD align=middle width=30 bgcolor=""#C0C0C0""><FONT size=1 face=""Verdana"">" & CStr(intRatings(1)) & "</FONT></TD>")
                            PrintLine(4, "          <TD align=middle width=30 bgcolor=""#C0C0C0""><FONT size=1 face=""Verdana"">" & CStr(intRatings(2)) & "</FONT></TD>")
                            PrintLine(4, "          <TD align=middle width=30 bgcolor=""#C0C0C0""><FONT size=1 face=""Verdana"">" & CStr(intRatings(3)) & "</FONT></TD>")
                            PrintLine(4, "          <TD align=middle width=30 bgcolor=""#C0C0C0""><FONT size=1 face=""Verdana"">" & CStr(intRatings(4)) & "</FONT></TD>")
                            PrintLine(4, "          <TD align=middle width=30 bgcolor=""#C0C0C0""><FONT size=1 face=""Verdana"">" & CStr(intRatings(5)) & "</FONT></TD>")
                            PrintLine(4, "          <TD align=middle width=30 bgcolor=""#C0C0C0""><FONT size=1 face=""Verdana"">" & CStr(intRatings(6)) & "</FONT></TD>")

                            PrintLine(4, "          <TD align=middle width=30 bgcolor=""#C0C0C0""><FONT size=1 face=""Verdana"">" & CStr(intRatings(7)) & "</FONT></TD>")
                            PrintLine(4, "          <TD align=middle width=30 bgcolor=""#C0C0C0""><FONT size=1 face=""Verdana"">" & CStr(intRatings(8)) & "</FONT></TD>")
                            PrintLine(4, "          <TD align=middle width=30 bgcolor=""#C0C0C0""><FONT size=1 face=""Verdana"">" & CStr(intRatings(9)) & "</FONT></TD>")
                            PrintLine(4, "          <TD align=middle width=30 bgcolor=""#C0C0C0""><FONT size=1 face=""Verdana"">" & CStr(intRatings(10)) & "</FONT></TD>")
                            PrintLine(4, "          <TD align=middle width=30 bgcolor=""#C0C0C0""><FONT size=1 face=""Verdana"">" & CStr(intRatings(11)) & "</FONT></TD>")
                            PrintLine(4, "          <TD align=middle width=30 bgcolor=""#C0C0C0""><FONT size=1 face=""Verdana"">" & CStr(intRatings(12)) & "</FONT></TD>")
                            PrintLine(4, "          <TD align=middle width=30 bgcolor=""#C0C0C0""><FONT size=1 face=""Verdana"">" & CStr(intRatings(13)) & "</FONT></TD>")
                            PrintLine(4, "          <TD align=middle width=30 bgcolor=""#C0C0C0""><FONT size=1 face=""Verdana"">" & CStr(intRatings(14)) & "</FONT></TD>")
                            ' The closing TR tag is appended to the fifteenth rating cell, as in
                            ' the plain branch, so each player yields exactly one complete row.
                            PrintLine(4, "          <TD align=middle width=30 bgcolor=""#C0C0C0""><FONT size=1 face=""Verdana"">" & CStr(intRatings(15)) & "</FONT></TD></TR>")
                        End If
                    End With
                End If
            Next
        Next
        ' The table is closed only after all five position passes; if no player matches, it holds
        ' just the header row.
        PrintLine(4, "  </TABLE>")
        PrintLine(4, "      <br>")
        PrintLine(4, "      <br>")
        PrintLine(4, "      <br>")
        PrintLine(4, "      <h3> Key :</h3><br>")
        ' The key is written unconditionally, so it appears even when bBoth is False and no
        ' starred row can have been printed.
        PrintLine(4, "      (*) : Player is on a development league team<br>")
        PrintLine(4, "      <br>")
    End Sub
End Module
