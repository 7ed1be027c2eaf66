' Writes a four-column HTML table of one team's per-game averages and shooting percentages to the
' output file opened as file number 4. Each row after the title pairs two label/value cells.
' Per-game values divide totals from TeamStatsList by GamesPlayed from TeamList, while percentages
' divide made shots by attempted shots from TeamStatsList alone. Every division is guarded, so a
' team with no games or no attempts gets a fixed zero string instead. The caller must have opened
' file number 4 before this runs and writes whatever surrounds the table.
Partial Module modReports
    ''' <summary>
    ''' iTeam indexes both TeamList and TeamStatsList, so the two lists must hold the same team at
    ''' the same position. The argument is only read here, never reassigned, even though it is
    ''' passed ByRef.
    ''' </summary>
    Sub OutputYearlyStats(ByRef iTeam As Short)
        PrintLine(4, "<p><font face=""Verdana"" size=""2""><b>Team Statistics</b></font></p>")
        PrintLine(4, "<table width=400 border=0 style=""border-collapse: collapse"" bordercolor=""#111111"" cellpadding=""0"" cellspacing=""0"" height=""68"">")
        PrintLine(4, "  <tr>")
        ' The title row spans all four columns and takes its background from the team's primary
        ' color, which is converted to Integer and passed through ColorToHex to form the bgcolor
        ' attribute.
        PrintLine(4, "    <td align=center bgcolor=" & ColorToHex(CInt(TeamList.Item(iTeam).PrimeColor)) & " colspan=""4"" width=""150"">")
        PrintLine(4, "      <div align=""left""><font size=""1""><b> <font face=""Verdana"" color=""#FFFFFF"">Team Statistics </font></b></font></div>")
        PrintLine(4, "    </td>")
        PrintLine(4, "  </tr>")

        PrintLine(4, "  <tr>")
        PrintLine(4, "    <td align=""left"" width=""150""> <font size=""1""><b><font face=""Verdana"">Points Per Game : </font></b></font></td>")
        PrintLine(4, "    <td align=center width=50 height=""12"">")
        ' GamesPlayed is checked before every per-game division because zero games leaves no
        ' average to compute. The fallback prints a literal 0.0, so the cell reads the same as a
        ' computed value.
        If TeamList.Item(iTeam).GamesPlayed > 0 Then
            ' The / operator gives a fractional result even for whole-number totals, and "0.0"
            ' rounds to one decimal with the leading zero kept. For example, 1035 points over 10
            ' games prints 103.5, and 7 over 10 prints 0.7.
            PrintLine(4, "      <div align=""center""><font face=""Verdana"" size=""1"">" & Format(TeamStatsList.Item(iTeam).TeamPoints / TeamList.Item(iTeam).GamesPlayed, "0.0") & "</font></div>")
        Else
            PrintLine(4, "      <div align=""center""><font face=""Verdana"" size=""1"">0.0</font></div>")
        End If
        PrintLine(4, "    </td>")
        PrintLine(4, "    <td align=center width=150 height=""12"">")
        PrintLine(4, "      <div align=""left""><font size=""1""><b><font face=""Verdana"">Points Allowed Per Game : </font></b></font></div>")
        PrintLine(4, "    </td>")
        PrintLine(4, "    <td align=center width=50 height=""12"">")
        If TeamList.Item(iTeam).GamesPlayed > 0 Then
            ' This uses the same guard and format as the team's own scoring, but with the points
            ' scored against the team.
            PrintLine(4, "      <div align=""center""><font face=""Verdana"" size=""1"">" & Format(TeamStatsList.Item(iTeam).OpponentPoints / TeamList.Item(iTeam).GamesPlayed, "0.0") & "</font></div>")
        Else
            PrintLine(4, "      <div align=""center""><font face=""Verdana"" size=""1"">0.0</font></div>")
        End If
        PrintLine(4, "    </td>")
        PrintLine(4, "  </tr>")

        PrintLine(4, "  <tr>")
        PrintLine(4, "    <td align=""left"" width=""150"" height=""3""> <font size=""1""><b><font face=""Verdana"">Assists Per Game :</font></b></font></td>")
        PrintLine(4, "    <td align=center width=50 height=""3"">")
        If TeamList.Item(iTeam).GamesPlayed > 0 Then
            PrintLine(4, "      <div align=""center""><font face=""Verdana"" size=""1"">" & Format(TeamStatsList.Item(iTeam).TeamAssists / TeamList.Item(iTeam).GamesPlayed, "0.0") & "</font></div>")
        Else
            PrintLine(4, "      <div align=""center""><font face=""Verdana"" size=""1"">0.0</font></div>")
        End If
        PrintLine(4, "    </td>")
        PrintLine(4, "    <td align=center width=150 height=""3"">")
        PrintLine(4, "      <div align=""left""><font size=""1""><b><font face=""Verdana"">Steals Per Game :</font></b></font></div>")
        PrintLine(4, "    </td>")
        PrintLine(4, "    <td align=center width=50 height=""3"">")
        If TeamList.Item(iTeam).GamesPlayed > 0 Then
            PrintLine(4, "      <div align=""center""><font face=""Verdana"" size=""1"">" & Format(TeamStatsList.Item(iTeam).TeamSteals / TeamList.Item(iTeam).GamesPlayed, "0.0") & "</font></div>")
        Else
            PrintLine(4, "      <div align=""center""><font face=""Verdana"" size=""1"">0.0</font></div>")
        End If
        PrintLine(4, "    </td>")
        PrintLine(4, "  </tr>")

        PrintLine(4, "  <tr>")
        PrintLine(4, "    <td align=""left"" width=""150""> <font size=""1""><b><font face=""Verdana"">Rebounds Per Game : </font></b></font></td>")
        PrintLine(4, "    <td align=center width=50 height=""12"">")
        If TeamList.Item(iTeam).GamesPlayed > 0 Then
            PrintLine(4, "      <div align=""center""><font face=""Verdana"" size=""1"">" & Format(TeamStatsList.Item(iTeam).TeamRebounds / TeamList.Item(iTeam).GamesPlayed, "0.0") & "</font></div>")
        Else
            PrintLine(4, "      <div align=""center""><font face=""Verdana"" size=""1"">0.0</font></div>")
        End If
        PrintLine(4, "    </td>")
        PrintLine(4, "    <td align=center width=150 height=""12"">")
        PrintLine(4, "      <div align=""left""><font size=""1""><b><font face=""Verdana"">Blocks Per Game :</font></b></font></div>")
        PrintLine(4, "    </td>")
        PrintLine(4, "    <td align=center width=50 height=""12"">")
        If TeamList.Item(iTeam).GamesPlayed > 0 Then
            PrintLine(4, "      <div align=""center""><font face=""Verdana"" size=""1"">" & Format(TeamStatsList.Item(iTeam).TeamBlocks / TeamList.Item(iTeam).GamesPlayed, "0.0") & "</font></div>")
        Else
            PrintLine(4, "      <div align=""center""><font face=""Verdana"" size=""1"">0.0</font></div>")
        End If
        PrintLine(4, "    </td>")
        PrintLine(4, "  </tr>")

        PrintLine(4, "  <tr>")
        PrintLine(4, "    <td align=""left"" width=""150"" height=""3""> <font size=""1""><b><font face=""Verdana"">Turnovers Per Game :</font></b></font></td>")
        PrintLine(4, "    <td align=center width=50 height=""12"">")
        If TeamList.Item(iTeam).GamesPlayed > 0 Then
            PrintLine(4, "      <div align=""center""><font face=""Verdana"" size=""1"">" & Format(TeamStatsList.Item(iTeam).TeamTurnovers / TeamList.Item(iTeam).GamesPlayed, "0.0") & "</font></div>")
        Else
            PrintLine(4, "      <div align=""center""><font face=""Verdana"" size=""1"">0.0</font></div>")
        End If
        PrintLine(4, "    </td>")

        ' The turnovers row keeps the four-cell layout by putting field goal percentage in its
        ' second pair. That row therefore closes only after this percentage cell.
        PrintLine(4, "    <td align=""left"" width=""150"" height=""3""> <font size=""1""><b><font face=""Verdana"">Field Goal %:</font></b></font></td>")
        PrintLine(4, "    <td align=center width=50 height=""12"">")
        ' Percentages are guarded on attempts rather than games. A team can therefore show
        ' per-game averages and still show .000 here if it took no field goals.
        If TeamStatsList.Item(iTeam).TeamFGA > 0 Then
            ' "#.000" drops the leading zero and keeps three decimals. For example, 45 made of 100
            ' attempted prints .450, and a perfect 10 of 10 prints 1.000.
            PrintLine(4, "      <div align=""center""><font face=""Verdana"" size=""1"">" & Format(TeamStatsList.Item(iTeam).TeamFGM / TeamStatsList.Item(iTeam).TeamFGA, "#.000") & "</font></div>")
        Else
            PrintLine(4, "      <div align=""center""><font face=""Verdana"" size=""1"">.000</font></div>")
        End If
        PrintLine(4, "    </td>")
        PrintLine(4, "  </tr>")

        PrintLine(4, "  <tr>")
        PrintLine(4, "    <td align=""left"" width=""150"" height=""2""> <font size=""1""><b><font face=""Verdana"">Three Point % : </font></b></font></td>")
        PrintLine(4, "    <td align=center width=50 height=""2"">")
        ' Three-point shooting has its own attempt count, so it is checked separately from overall
        ' field goals. It can be zero while TeamFGA is not.
        If TeamStatsList.Item(iTeam).TeamFG3PA > 0 Then
            PrintLine(4, "      <div align=""center""><font face=""Verdana"" size=""1"">" & Format(TeamStatsList.Item(iTeam).TeamFG3PM / TeamStatsList.Item(iTeam).TeamFG3PA, "#.000") & "</font></div>")
        Else
            PrintLine(4, "      <div align=""center""><font face=""Verdana"" size=""1"">.000</font></div>")
        End If
        PrintLine(4, "    </td>")
        PrintLine(4, "    <td align=""left"" width=""150"" height=""2""> <font size=""1""><b><font face=""Verdana"">Free Throw % :</font></b></font></td>")
        PrintLine(4, "    <td align=center width=50 height=""2"">")
        ' Free throws follow the same guard and format; 18 made of 24 attempted prints .750.
        If TeamStatsList.Item(iTeam).TeamFTA > 0 Then
            PrintLine(4, "      <div align=""center""><font face=""Verdana"" size=""1"">" & Format(TeamStatsList.Item(iTeam).TeamFTM / TeamStatsList.Item(iTeam).TeamFTA, "#.000") & "</font></div>")
        Else
            PrintLine(4, "      <div align=""center""><font face=""Verdana"" size=""1"">.000</font></div>")
        End If
        PrintLine(4, "    </td>")
        PrintLine(4, "  </tr>")

        ' Only the table element is closed here, with no closing tags for the page around it.
        PrintLine(4, "</table>")
    End Sub
End Module
