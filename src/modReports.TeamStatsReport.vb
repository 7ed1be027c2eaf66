' Writes one team's player statistics page as an HTML file in the current save's report folder.
' Empty arguments are first filled with default folder, image and logo prefixes, and the folder is
' created if it is missing. The page is then written through file number 4 in order: the head, and
' a header table with the banner, the team logo, the won-lost record, a bar in the team color and
' links to the team's other pages. Next comes OutputPlayerStats, then the closing tags. Last, the
' file is closed and a progress counter and bar are advanced. Because the parameters are ByRef,
' any default filled in here is written back into a variable the caller passed.
Partial Module modReports
    Public Sub CreateTeamStatsReport(ByRef iTeam As Short, Optional ByRef sPath As String = "", Optional ByRef sImage As String = "", Optional ByRef sLogo As String = "", Optional ByRef sBanner As String = "")
        ' The logo prefix is joined directly to the team's own logo path in the header cell, so it
        ' should end with a separator.
        If sLogo = "" Then
            sLogo = League.GetLogoPath
        End If
        If sBanner = "" Then
            sBanner = League.GetBannerPath
        End If
        ' The report folder is relative to the save's folder and needs both leading and trailing
        ' backslashes, because it is joined directly between the save name and the file name.
        If sPath = "" Then
            sPath = "\HTML\"
        End If
        If sImage = "" Then
            ' This is a URL prefix relative to the generated page, not a disk path; the banner
            ' image name is added to it.
            sImage = "../../../HTML/images/"
        End If
        ' Dir$ returns an empty string when the folder is not found. MkDir creates only the last
        ' level, so the save's folder itself must already exist.
        If Dir$(My.Application.Info.DirectoryPath & "\saves\" & League.GetSaveName(0) & sPath, FileAttribute.Directory) = "" Then
            MkDir(My.Application.Info.DirectoryPath & "\saves\" & League.GetSaveName(0) & sPath)
        End If
        'open the team stats file
        FileOpen(4, My.Application.Info.DirectoryPath & "\saves\" & League.GetSaveName(0) & sPath & TeamList.Item(iTeam).GetTeamAbbrev & TeamList.Item(iTeam).GetTeamName & "_Stats.html", OpenMode.Output)

        'write the html code for the file
        PrintLine(4, "<html>")
        ' PrintLine with only a file number writes an empty line.
        PrintLine(4)
        PrintLine(4, "<head>")
        PrintLine(4, "<title>" & League.SeasonID & " " & TeamList.Item(iTeam).GetCityName & " Player Statistics</title>")
        PrintLine(4, "<meta http-equiv=""Content-Type"" content=""text/html; charset=windows-1252"">")
        PrintLine(4, "</head>")
        PrintLine(4)  ' output a blank line
        PrintLine(4, "<body>")
        PrintLine(4)
        'output all of the header information for the file
        PrintLine(4, "<table width=""795"" border=""0"">")
        PrintLine(4, " <tr>")
        PrintLine(4, "    <td height=""89"" width=""125"">")
        PrintLine(4, "    </td>")
        PrintLine(4, "    <td height=""89"" width=""670"">")
        PrintLine(4, "      <div align=""center""><img src=""" & sImage & "htmlbanner.jpg"" width=""670"" height=""89""></div>")
        PrintLine(4, "    </td>")
        PrintLine(4, "  </tr>")
        PrintLine(4, "  <tr>")
        PrintLine(4, "    <td height=""63"" width=""125"">")
        PrintLine(4, "      <div align=""center""><img src=""" & sLogo & TeamList.Item(iTeam).GetLogoPath & """ width=""125"" height=""125""></div>")
        PrintLine(4, "    </td>")
        PrintLine(4, "    <td height=""63"" width=""670"">")
        PrintLine(4, "      <table width=""100%"" border=""0"">")
        PrintLine(4, "        <tr>")
        ' The record is printed as wins, a dash, then losses; for example 10 wins and 6 losses
        ' gives "(10-6)".
        PrintLine(4, "          <td height=""35""><font size=""5""><b><font face=""Verdana"" color=""#000000"">" & TeamList.Item(iTeam).GetCityName & " " & TeamList.Item(iTeam).GetTeamName & " (" & TeamList.Item(iTeam).Wins & "-" & TeamList.Item(iTeam).Losses & ")</font></b></td>")
        PrintLine(4, "        </tr>")
        ' The hex color string goes into the bgcolor attribute without quotes, so ColorToHex's
        ' output must be usable as a bare attribute value.
        PrintLine(4, "        <tr bgcolor=" & ColorToHex(TeamList.Item(iTeam).PrimeColor) & ">")
        PrintLine(4, "          <td height=""15"">&nbsp;</td>")
        PrintLine(4, "        </tr>")
        PrintLine(4, "        <tr>")
        PrintLine(4, "          <td height=""2"">")
        PrintLine(4, "            <table width=""100%"" border=""0"">")
        PrintLine(4, "              <tr>")
        PrintLine(4, "                <td height=""10"" width=""19%"">")
        ' Each link target uses the same abbreviation, team name and suffix scheme as this file,
        ' so the links resolve to sibling pages in the same folder. For example, "BOS" and "Hawks"
        ' give BOSHawks_Info.html.
        Dim sFileName As String = TeamList.Item(iTeam).GetTeamAbbrev & TeamList.Item(iTeam).GetTeamName & "_Info.html"
        PrintLine(4, "                  <div align=""center""><a style=""text-decoration: none"" href=" & sFileName & "><font face=""Verdana"" size=""1"" color=""#808080"">Team Information </font></a></div>")
        PrintLine(4, "                </td>")
        PrintLine(4, "                <td height=""10"" width=""13%"">")
        sFileName = TeamList.Item(iTeam).GetTeamAbbrev & TeamList.Item(iTeam).GetTeamName & "_Roster.html"
        PrintLine(4, "                  <div align=""center""><a style=""text-decoration: none"" href=" & sFileName & "><font face=""Verdana"" size=""1"" color=""#808080"">Team Roster </font></a></div>")
        PrintLine(4, "                </td>")
        PrintLine(4, "                <td height=""10"" width=""14%"">")
        sFileName = TeamList.Item(iTeam).GetTeamAbbrev & TeamList.Item(iTeam).GetTeamName & "_Ratings.html"
        PrintLine(4, "                  <div align=""center""><a style=""text-decoration: none"" href=" & sFileName & "><font face=""Verdana"" size=""1"" color=""#808080"">Player Ratings </font></a></div>")
        PrintLine(4, "                </td>")
        PrintLine(4, "                <td height=""10"" width=""12%"">")
        sFileName = TeamList.Item(iTeam).GetTeamAbbrev & TeamList.Item(iTeam).GetTeamName & "_Depth.html"
        PrintLine(4, "                  <div align=""center""><a style=""text-decoration: none"" href=" & sFileName & "><font face=""Verdana"" size=""1"" color=""#808080"">Depth Chart </font></a></div>")
        PrintLine(4, "                </td>")
        PrintLine(4, "                <td height=""10"" width=""12%"">")
        ' This link points back to the page being written.
        sFileName = TeamList.Item(iTeam).GetTeamAbbrev & TeamList.Item(iTeam).GetTeamName & "_Stats.html"
        PrintLine(4, "                  <div align=""center""><a style=""text-decoration: none"" href=" & sFileName & "><font face=""Verdana"" size=""1"" color=""#808080"">Player Stats </font></a></div>")
        PrintLine(4, "                </td>")
        PrintLine(4, "                <td height=""10"" width=""14%"">")
        sFileName = TeamList.Item(iTeam).GetTeamAbbrev & TeamList.Item(iTeam).GetTeamName & "_Schedule.html"
        PrintLine(4, "                  <div align=""center""><a style=""text-decoration: none"" href=" & sFileName & "><font face=""Verdana"" size=""1"" color=""#808080"">Team Schedule </font></a></div>")
        PrintLine(4, "                </td>")
        PrintLine(4, "              </tr>")
        PrintLine(4, "            </table>")
        PrintLine(4, "          </td>")
        PrintLine(4, "        </tr>")
        PrintLine(4, "        <tr>")
        PrintLine(4, "          <td height=""35"">&nbsp;</td>")
        PrintLine(4, "        </tr>")
        PrintLine(4, "      </table>")
        PrintLine(4, "    </td>")
        PrintLine(4, "  </tr>")
        PrintLine(4, "</table>")
        ' This is called while file 4 is still open, so anything it writes to file 4 lands between
        ' the header table and the closing body tag.
        OutputPlayerStats(iTeam)
        PrintLine(4, "</body>")
        PrintLine(4, "</html>")
        ' Closing releases file number 4. It must follow every write, or later reports that open
        ' number 4 would fail.
        FileClose(4)
        ' One finished report is counted before the popup's progress bar is moved.
        iIncrements = iIncrements + 1
        frmPopup.MoveBar()
    End Sub
End Module
