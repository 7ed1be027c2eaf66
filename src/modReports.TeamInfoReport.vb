' Writes one team's information page as an HTML file under the current save's folder. It first
' fills in defaults for any empty path arguments and makes sure the output folder exists. It then
' writes a header table with a banner, the team logo, a title line with the win-loss record, a
' strip in the team's primary color and a row of links to the team's other pages. OutputTeamInfo,
' OutputYearlyStats and OutputDraftPicks are called while file number 4 is still open, after the
' header and before the closing body and html tags. After the file is closed, the progress counter
' is bumped and the popup's bar is moved.
Option Strict Off
Option Explicit On
Partial Module modReports
	
	''' <summary>
	''' Every optional argument defaults to an empty string, so an omitted argument is replaced
	''' below. Because the parameters are ByRef, a replaced value is also written back into any
	''' variable the caller passed.
	''' </summary>
	Public Sub CreateTeamInfoReport(ByRef iTeam As Short, Optional ByRef sPath As String = "", Optional ByRef sImage As String = "", Optional ByRef sLogo As String = "", Optional ByRef sBanner As String = "")
		
		If sLogo = "" Then sLogo = League.GetLogoPath()
		If sBanner = "" Then sBanner = League.GetBannerPath()
		' sPath is appended directly after the save name and before the file name, so it needs a
		' backslash at each end. For example, with save name X the default gives <app
		' dir>\saves\X\HTML\.
		If sPath = "" Then sPath = "\HTML\"
		' sImage is a URL prefix written into the page, not a disk path. It must end with a slash
		' because image file names are appended to it.
		If sImage = "" Then sImage = "../../../HTML/images/"
		
		Dim sBackground As String
		
		Dim sDir As String
		' With FileAttribute.Directory, Dir returns an empty string when the folder is missing,
		' which triggers the MkDir below.
		sDir = Dir(My.Application.Info.DirectoryPath & "\saves\" & League.GetSaveName(0) & sPath, FileAttribute.Directory)
		
		If sDir = "" Then
			MkDir(My.Application.Info.DirectoryPath & "\saves\" & League.GetSaveName(0) & sPath)
		End If
		
		' The output name is the abbreviation followed by the team name and "_Info.html". For
		' example, "ABC" and "Foxes" give ABCFoxes_Info.html. OpenMode.Output replaces any earlier
		' file of that name.
		FileOpen(4, My.Application.Info.DirectoryPath & "\saves\" & League.GetSaveName(0) & sPath & TeamList.Item(iTeam).GetTeamAbbrev & TeamList.Item(iTeam).GetTeamName & "_Info.html", OpenMode.Output)
		'UPGRADE_WARNING: String concatenation is non-performant Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="820424AF-7F1E-48C0-90A1-B235993A3C35"'
		PrintLine(4, "<html>")
		PrintLine(4)
		PrintLine(4, "<head>")
		'UPGRADE_WARNING: String concatenation is non-performant Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="820424AF-7F1E-48C0-90A1-B235993A3C35"'
		PrintLine(4, "<title>" & League.SeasonID & " " & TeamList.Item(iTeam).GetCityName & " Information</title>")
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
		'UPGRADE_WARNING: String concatenation is non-performant Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="820424AF-7F1E-48C0-90A1-B235993A3C35"'
		PrintLine(4, "      <div align=""center""><img src=""" & sLogo & TeamList.Item(iTeam).GetLogoPath & """ width=""125"" height=""125""></div>")
		PrintLine(4, "    </td>")
		PrintLine(4, "    <td height=""63"" width=""670"">")
		PrintLine(4, "      <table width=""100%"" border=""0"">")
		PrintLine(4, "        <tr>")
		'UPGRADE_WARNING: String concatenation is non-performant Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="820424AF-7F1E-48C0-90A1-B235993A3C35"'
		PrintLine(4, "          <td height=""35""><font size=""5""><b><font face=""Verdana"" color=""#000000"">" & TeamList.Item(iTeam).GetCityName & " " & TeamList.Item(iTeam).GetTeamName & " (" & TeamList.Item(iTeam).Wins & "-" & TeamList.Item(iTeam).Losses & ")</font></b></td>")
		PrintLine(4, "        </tr>")
		'UPGRADE_WARNING: String concatenation is non-performant Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="820424AF-7F1E-48C0-90A1-B235993A3C35"'
		PrintLine(4, "        <tr bgcolor=" & ColorToHex(CInt(TeamList.Item(iTeam).PrimeColor)) & ">")
		PrintLine(4, "          <td height=""15"">&nbsp;</td>")
		PrintLine(4, "        </tr>")
		PrintLine(4, "        <tr>")
		PrintLine(4, "          <td height=""2"">")
		PrintLine(4, "            <table width=""100%"" border=""0"">")
		PrintLine(4, "              <tr>")
		PrintLine(4, "                <td height=""10"" width=""19%"">")
		'UPGRADE_WARNING: String concatenation is non-performant Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="820424AF-7F1E-48C0-90A1-B235993A3C35"'
		sBackground = TeamList.Item(iTeam).GetTeamAbbrev & TeamList.Item(iTeam).GetTeamName & "_Info.html"
		PrintLine(4, "                  <div align=""center""><a style=""text-decoration: none"" href=" & sBackground & "><font face=""Verdana"" size=""1"" color=""#808080"">Team Information </font></a></div>")
		PrintLine(4, "                </td>")
		PrintLine(4, "                <td height=""10"" width=""13%"">")
		'UPGRADE_WARNING: String concatenation is non-performant Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="820424AF-7F1E-48C0-90A1-B235993A3C35"'
		sBackground = TeamList.Item(iTeam).GetTeamAbbrev & TeamList.Item(iTeam).GetTeamName & "_Roster.html"
		PrintLine(4, "                  <div align=""center""><a style=""text-decoration: none"" href=" & sBackground & "><font face=""Verdana"" size=""1"" color=""#808080"">Team Roster </font></a></div>")
		PrintLine(4, "                </td>")
		PrintLine(4, "                <td height=""10"" width=""14%"">")
		'UPGRADE_WARNING: String concatenation is non-performant Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="820424AF-7F1E-48C0-90A1-B235993A3C35"'
		sBackground = TeamList.Item(iTeam).GetTeamAbbrev & TeamList.Item(iTeam).GetTeamName & "_Ratings.html"
		PrintLine(4, "                  <div align=""center""><a style=""text-decoration: none"" href=" & sBackground & "><font face=""Verdana"" size=""1"" color=""#808080"">Player Ratings </font></a></div>")
		PrintLine(4, "                </td>")
		PrintLine(4, "                <td height=""10"" width=""12%"">")
		'UPGRADE_WARNING: String concatenation is non-performant Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="820424AF-7F1E-48C0-90A1-B235993A3C35"'
		sBackground = TeamList.Item(iTeam).GetTeamAbbrev & TeamList.Item(iTeam).GetTeamName & "_Depth.html"
		PrintLine(4, "                  <div align=""center""><a style=""text-decoration: none"" href=" & sBackground & "><font face=""Verdana"" size=""1"" color=""#808080"">Depth Chart </font></a></div>")
		PrintLine(4, "                </td>")
		PrintLine(4, "                <td height=""10"" width=""12%"">")
		'UPGRADE_WARNING: String concatenation is non-performant Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="820424AF-7F1E-48C0-90A1-B235993A3C35"'
		sBackground = TeamList.Item(iTeam).GetTeamAbbrev & TeamList.Item(iTeam).GetTeamName & "_Stats.html"
		PrintLine(4, "                  <div align=""center""><a style=""text-decoration: none"" href=" & sBackground & "><font face=""Verdana"" size=""1"" color=""#808080"">Player Stats </font></a></div>")
		PrintLine(4, "                </td>")
		PrintLine(4, "                <td height=""10"" width=""14%"">")
		'UPGRADE_WARNING: String concatenation is non-performant Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="820424AF-7F1E-48C0-90A1-B235993A3C35"'
		sBackground = TeamList.Item(iTeam).GetTeamAbbrev & TeamList.Item(iTeam).GetTeamName & "_Schedule.html"
		PrintLine(4, "                  <div align=""center""><a style=""text-decoration: none"" href=" & sBackground & "><font face=""Verdana"" size=""1"" color=""#808080"">Team Schedule </font></a></div>")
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
		
		' The order of these three calls sets the order of the sections that follow the header on
		' the page.
		OutputTeamInfo(iTeam)
		
		OutputYearlyStats(iTeam)
		
		OutputDraftPicks(iTeam)
		
		' The closing tags come after the helper calls so that whatever those calls produce lands
		' inside the body.
		PrintLine(4, "</body>")
		PrintLine(4, "</html>")
		' Closing the file releases file number 4 so it can be opened again for the next report.
		FileClose(4)
		
		' The shared counter is increased once per team page, just before the popup's progress bar
		' is moved.
		iIncrements = iIncrements + (1)
		frmPopup.MoveBar()
		
	End Sub
	
End Module
