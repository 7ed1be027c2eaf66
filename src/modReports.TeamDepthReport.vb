' Writes one team's depth chart as a standalone HTML page in the current save's folder. Empty
' optional arguments get defaults, the target folder is created if missing, and a header is
' printed to file number 4. The header holds the banner, logo, win-loss record, a team-colour
' strip and links to the team's other pages. OutputDepthChart and OutputInjuries are then called
' while that file is still open, before the closing tags. Afterwards a shared counter is bumped
' and the popup's progress bar is moved.
Option Strict Off
Option Explicit On
Partial Module modReports
	
	''' <summary>
	''' The optional arguments are ByRef, so each default filled in below is written back into the
	''' caller's variable, and a caller reusing those variables keeps the filled-in values for later
	''' calls.
	''' </summary>
	Sub CreateTeamDepthReport(ByRef iTeam As Short, Optional ByRef sPath As String = "", Optional ByRef sImage As String = "", Optional ByRef sLogo As String = "", Optional ByRef sBanner As String = "")
        ' sLogo is only a prefix; the team's own logo path is appended to it when the img tag is
        ' written.
        If sLogo = "" Then
            sLogo = League.GetLogoPath
        End If

        If sBanner = "" Then
            sBanner = League.GetBannerPath
        End If

        ' sPath is concatenated straight after the save name and before the file name, so it needs
        ' a leading and trailing backslash; the default puts the page in <app folder>\saves\<save
        ' name>\HTML\.
        If sPath = "" Then
            sPath = "\HTML\"
        End If

        If sImage = "" Then
            ' The default is relative to the written page: from the HTML folder, three levels up
            ' reaches the application folder, so images resolve to <app folder>\HTML\images\.
            sImage = "../../../HTML/images/"
        End If

        Dim sDir As String
        ' Dir with the Directory attribute returns an empty string when the folder does not exist,
        ' which is what triggers MkDir below.
        sDir = Dir(My.Application.Info.DirectoryPath & "\saves\" & League.GetSaveName(0) & sPath, FileAttribute.Directory)

        If sDir = "" Then
            MkDir(My.Application.Info.DirectoryPath & "\saves\" & League.GetSaveName(0) & sPath)
        End If

        ' OpenMode.Output replaces any existing page. The file name is abbreviation + team name +
        ' "_Depth.html", so abbreviation "ABC" and name "Bears" give "ABCBears_Depth.html".
        FileOpen(4, My.Application.Info.DirectoryPath & "\saves\" & League.GetSaveName(0) & sPath & TeamList.Item(iTeam).GetTeamAbbrev & TeamList.Item(iTeam).GetTeamName & "_Depth.html", OpenMode.Output)

        PrintLine(4, "<html>")
        PrintLine(4)
        PrintLine(4, "<head>")
        PrintLine(4, "<title>" & League.SeasonID & " " & TeamList.Item(iTeam).GetCityName & " Depth Chart</title>")
        PrintLine(4, "<meta http-equiv=""Content-Type"" content=""text/html; charset=windows-1252"">")
        PrintLine(4, "</head>")
        PrintLine(4)

        PrintLine(4, "<body>")
        PrintLine(4)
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
        ' Only wins and losses are shown, joined by a hyphen, e.g. 9 and 7 print as "(9-7)".
        PrintLine(4, "          <td height=""35""><font size=""5""><b><font face=""Verdana"" color=""#000000"">" & TeamList.Item(iTeam).GetCityName & " " & TeamList.Item(iTeam).GetTeamName & " (" & TeamList.Item(iTeam).Wins & "-" & TeamList.Item(iTeam).Losses & ")</font></b></td>")
        PrintLine(4, "        </tr>")
        ' ColorToHex's result is inserted without quotes around the attribute value.
        PrintLine(4, "        <tr bgcolor=" & ColorToHex(TeamList.Item(iTeam).PrimeColor) & ">")
        PrintLine(4, "          <td height=""15"">&nbsp;</td>")
        PrintLine(4, "        </tr>")
        PrintLine(4, "        <tr>")
        PrintLine(4, "          <td height=""2"">")
        PrintLine(4, "            <table width=""100%"" border=""0"">")
        PrintLine(4, "              <tr>")
        PrintLine(4, "                <td height=""10"" width=""19%"">")
        Dim sLink As String
        ' Each link uses the same abbreviation + name + suffix scheme as the output file, so it
        ' resolves only if that sibling page is written into the same folder.
        sLink = TeamList.Item(iTeam).GetTeamAbbrev & TeamList.Item(iTeam).GetTeamName & "_Info.html"
        PrintLine(4, "                  <div align=""center""><a style=""text-decoration: none"" href=" & sLink & "><font face=""Verdana"" size=""1"" color=""#808080"">Team Information </font></a></div>")
        PrintLine(4, "                </td>")
        PrintLine(4, "                <td height=""10"" width=""13%"">")
        sLink = TeamList.Item(iTeam).GetTeamAbbrev & TeamList.Item(iTeam).GetTeamName & "_Roster.html"
        PrintLine(4, "                  <div align=""center""><a style=""text-decoration: none"" href=" & sLink & "><font face=""Verdana"" size=""1"" color=""#808080"">Team Roster </font></a></div>")
        PrintLine(4, "                </td>")
        PrintLine(4, "                <td height=""10"" width=""14%"">")
        sLink = TeamList.Item(iTeam).GetTeamAbbrev & TeamList.Item(iTeam).GetTeamName & "_Ratings.html"
        PrintLine(4, "                  <div align=""center""><a style=""text-decoration: none"" href=" & sLink & "><font face=""Verdana"" size=""1"" color=""#808080"">Player Ratings </font></a></div>")
        PrintLine(4, "                </td>")
        PrintLine(4, "                <td height=""10"" width=""12%"">")
        ' This link points back to the page being written.
        sLink = TeamList.Item(iTeam).GetTeamAbbrev & TeamList.Item(iTeam).GetTeamName & "_Depth.html"
        PrintLine(4, "                  <div align=""center""><a style=""text-decoration: none"" href=" & sLink & "><font face=""Verdana"" size=""1"" color=""#808080"">Depth Chart </font></a></div>")
        PrintLine(4, "                </td>")
        PrintLine(4, "                <td height=""10"" width=""12%"">")
        sLink = TeamList.Item(iTeam).GetTeamAbbrev & TeamList.Item(iTeam).GetTeamName & "_Stats.html"
        PrintLine(4, "                  <div align=""center""><a style=""text-decoration: none"" href=" & sLink & "><font face=""Verdana"" size=""1"" color=""#808080"">Player Stats </font></a></div>")
        PrintLine(4, "                </td>")
        PrintLine(4, "                <td height=""10"" width=""14%"">")
        sLink = TeamList.Item(iTeam).GetTeamAbbrev & TeamList.Item(iTeam).GetTeamName & "_Schedule.html"
        PrintLine(4, "                  <div align=""center""><a style=""text-decoration: none"" href=" & sLink & "><font face=""Verdana"" size=""1"" color=""#808080"">Team Schedule </font></a></div>")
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

        ' Called before the closing body and html tags, so anything these helpers print to file 4
        ' appears inside the page body.
        OutputDepthChart(iTeam)

        OutputInjuries(iTeam)

        PrintLine(4, "</body>")
        PrintLine(4, "</html>")

        ' Closing releases file number 4 for the next report.
        FileClose(4)

        ' iIncrements is a module-level Short counter, hence the CShort; it rises by one per
        ' report written.
        iIncrements = CShort(iIncrements + 1)

        ' Advances the popup's progress bar once per report, alongside the counter above.
        frmPopup.MoveBar()

    End Sub
	
End Module
