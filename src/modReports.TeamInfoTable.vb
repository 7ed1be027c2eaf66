' Writes one team's information block as HTML to file number 4, which must already be open for
' writing because every PrintLine call targets that number. The team is picked by iTeam in
' TeamList. Its fan percentage is first turned into a text band. Then a header, a title row and
' five rows of four cells (label, value, label, value) are emitted in a fixed order. City name and
' population come from CityList when the team has a positive CityID; otherwise the name comes from
' the team itself and the population is left blank. Numbers are shown with Format$ patterns that
' group thousands.
Option Strict Off
Option Explicit On

Partial Module modReports
    ''' <summary>
    ''' iTeam is only read, to index TeamList on every lookup, so the passed variable is never
    ''' changed despite ByRef.
    ''' </summary>
    Public Sub OutputTeamInfo(ByRef iTeam As Short)

        '---------------------------------------------------
        ' Name:         OutputTeamInfo
        '
        ' Purpose:      This function outputs the team info to the file
        '---------------------------------------------------

        Dim sFanSupport As String = ""

        ' Set fan support
        If TeamList.Item(iTeam).TeamFansPct <= 65 Then
            sFanSupport = "Very Low"
        ElseIf TeamList.Item(iTeam).TeamFansPct <= 75 Then
            sFanSupport = "Low"
        ElseIf TeamList.Item(iTeam).TeamFansPct <= 85 Then
            sFanSupport = "Average"
        ElseIf TeamList.Item(iTeam).TeamFansPct <= 95 Then
            sFanSupport = "High"
        ElseIf TeamList.Item(iTeam).TeamFansPct > 95 Then
            sFanSupport = "Very High"
        End If

        ' Print the header, Team Information
        PrintLine(4, "<p><font face=""Verdana"" size=""2""><b>Team Information</b></font></p>")

        ' Set the table and table data properties
        PrintLine(4, "<table width=575 border=0 style=""border-collapse: collapse"" bordercolor=""#111111"" cellpadding=""0"" cellspacing=""0"" height=""68"">")

        ' Print the team information title in a td with colspan 4
        PrintLine(4, "  <tr>")
        ' colspan 4 stretches the title across both label and value pairs. The background is the
        ' team's primary colour, converted by ColorToHex.
        PrintLine(4, "    <td align=center bgcolor=" & ColorToHex(TeamList.Item(iTeam).PrimeColor) & " colspan=""4"" width=""125"">")
        ' White text is written over the primary-colour background so the title reads on the team
        ' colour.
        PrintLine(4, "      <div align=""left""><font size=""1""><b> <font face=""Verdana"" color=""#FFFFFF"">Team Information </font></b></font></div>")
        PrintLine(4, "    </td>")
        PrintLine(4, "  </tr>")

        ' Set up the City data
        PrintLine(4, "  <tr>")

        ' City data cell
        PrintLine(4, "    <td align=""left"" width=""125""> <font size=""1""><b><font face=""Verdana"">City : </font></b></font></td>")
        PrintLine(4, "    <td align=center width=125 height=""12"">")
        ' A positive CityID means the city is looked up in CityList by that ID, while zero or
        ' below falls back to the team's own GetCityName.
        If TeamList.Item(iTeam).CityID > 0 Then
            PrintLine(4, "      <div align=""left""><font face=""Verdana"" size=""1"">" & CityList.Item(TeamList.Item(iTeam).CityID).GetCityName() & "</font></div>")
        Else
            PrintLine(4, "      <div align=""left""><font face=""Verdana"" size=""1"">" & TeamList.Item(iTeam).GetCityName() & "</font></div>")
        End If
        PrintLine(4, "    </td>")

        ' Fan support data cell
        PrintLine(4, "    <td align=center width=125 height=""12"">")
        PrintLine(4, "      <div align=""left""><font size=""1""><b><font face=""Verdana"">Fan Support :</font></b></font></div>")
        PrintLine(4, "    </td>")
        PrintLine(4, "    <td align=center width=200 height=""12"">")
        PrintLine(4, "      <div align=""left""><font face=""Verdana"" size=""1"">" & sFanSupport & "</font></div>")
        PrintLine(4, "    </td>")

        PrintLine(4, "  </tr>")

        ' Set up the Population data
        PrintLine(4, "  <tr>")

        PrintLine(4, "    <td align=""left"" width=""125"" height=""9""> <font size=""1""><b><font face=""Verdana"">Population : </font></b></font></td>")
        PrintLine(4, "    <td align=center width=125 height=""9"">")
        ' Without a CityList entry there is no population to show, so an empty div is written to
        ' keep the row at four cells and the columns aligned.
        If TeamList.Item(iTeam).CityID > 0 Then
            ' The "0,000" pattern groups thousands and pads to at least four digits, so 1234567
            ' prints as 1,234,567 but 850 prints as 0,850.
            PrintLine(4, "      <div align=""left""><font face=""Verdana"" size=""1"">" & Format$(CityList.Item(TeamList.Item(iTeam).CityID).CityPop, "0,000") & "</font></div>")
        Else
            PrintLine(4, "      <div align=""left""><font face=""Verdana"" size=""1""></font></div>")
        End If
        PrintLine(4, "    </td>")

        ' Arena data cell
        PrintLine(4, "    <td align=center width=125 height=""12"">")
        PrintLine(4, "      <div align=""left""><font size=""1""><b><font face=""Verdana"">Arena :</font></b></font></div>")
        PrintLine(4, "    </td>")
        PrintLine(4, "    <td align=center width=200 height=""9"">")
        PrintLine(4, "      <div align=""left""><font face=""Verdana"" size=""1"">" & TeamList.Item(iTeam).GetArena() & "</font></div>")
        PrintLine(4, "    </td>")

        PrintLine(4, "  </tr>")

        ' Set up the Salary data
        PrintLine(4, "  <tr>")

        PrintLine(4, "    <td align=""left"" width=""125""> <font size=""1""><b><font face=""Verdana"">Team Salary : </font></b></font></td>")
        PrintLine(4, "    <td align=center width=125 height=""12"">")
        ' "$0,000" adds a dollar sign to the same grouping, so 2500000 becomes $2,500,000.
        PrintLine(4, "      <div align=""left""><font face=""Verdana"" size=""1"">" & Format$(TeamList.Item(iTeam).TeamSalary, "$0,000") & "</font></div>")
        PrintLine(4, "    </td>")

        ' Year Built data cell
        PrintLine(4, "    <td align=center width=125 height=""9"">")
        PrintLine(4, "      <div align=""left""><font size=""1""><b><font face=""Verdana"">Year Built :</font></b></font></div>")
        PrintLine(4, "    </td>")
        PrintLine(4, "    <td align=center width=200 height=""12"">")
        PrintLine(4, "      <div align=""left""><font face=""Verdana"" size=""1"">" & CStr(TeamList.Item(iTeam).YearBuilt) & "</font></div>")
        PrintLine(4, "    </td>")

        PrintLine(4, "  </tr>")

        ' Set up the Waived / Capacity data
        PrintLine(4, "  <tr>")

        PrintLine(4, "    <td align=""left"" width=""125"" height=""2""> <font size=""1""><b><font face=""Verdana"">Waived Salary :</font></b></font></td>")
        PrintLine(4, "    <td align=center width=125 height=""2"">")
        ' The waived amount is whatever GetCutSalary returns for argument 1, formatted like the
        ' team salary.
        PrintLine(4, "      <div align=""left""><font face=""Verdana"" size=""1"">" & Format$(TeamList.Item(iTeam).GetCutSalary(1), "$0,000") & "</font></div>")
        PrintLine(4, "    </td>")

        ' Capacity data cell
        PrintLine(4, "    <td align=center width=125 height=""12"">")
        PrintLine(4, "      <div align=""left""><font size=""1""><b><font face=""Verdana"">Capacity :</font></b></font></div>")
        PrintLine(4, "    </td>")
        PrintLine(4, "    <td align=center width=200 height=""2"">")
        PrintLine(4, "      <div align=""left""><font face=""Verdana"" size=""1"">" & Format$(TeamList.Item(iTeam).Capacity, "0,000") & "</font></div>")
        PrintLine(4, "    </td>")

        PrintLine(4, "  </tr>")

        ' Set up the Cap Status / Corporate Suites
        PrintLine(4, "  <tr>")

        PrintLine(4, "    <td align=""left"" width=""125"" height=""2""> <font size=""1""><b><font face=""Verdana"">Cap Status : </font></b></font></td>")
        PrintLine(4, "    <td align=center width=125 height=""2"">")
        ' CapStatus uses the currency pattern too, and a negative value keeps its sign ahead of
        ' the dollar, so -500 prints as -$0,500.
        PrintLine(4, "      <div align=""left""><font face=""Verdana"" size=""1"">" & Format$(TeamList.Item(iTeam).CapStatus, "$0,000") & "</font></div>")
        PrintLine(4, "    </td>")

        PrintLine(4, "    <td align=""left"" width=""125"" height=""2""> <font size=""1""><b><font face=""Verdana"">Corporate Suites : </font></b></font></td>")
        PrintLine(4, "    <td align=center width=200 height=""2"">")
        ' Suites are written with CStr, so no thousands grouping is applied, unlike Capacity
        ' above.
        PrintLine(4, "     <div align=""left""><font face=""Verdana"" size=""1"">" & CStr(TeamList.Item(iTeam).ExecutiveSeats) & "</font></div>")
        PrintLine(4, "    </td>")

        PrintLine(4, "  </tr>")

        ' Only the table is closed here, and the method writes no page-level markup before or
        ' after it.
        PrintLine(4, "</table>")

    End Sub
End Module
