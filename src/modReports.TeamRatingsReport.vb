' Writes one team's player-ratings HTML page into an HTML folder under the current save's
' directory. It fills in any missing path arguments, creates the output folder if needed, and
' opens file number 4. It then prints the page head and a heading table with banner, logo, record,
' colour stripe and links to the team's sibling pages. OutputPlayerRatings is called while file 4
' is still open, between the heading and the closing body tags. Finally it closes the file and
' advances the shared progress counter and bar.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Module modReports
	'MODULE: modReports
	'MODULE FOR THE CREATION OF REPORTS
	
	
	Public Sub CreateTeamRatingsReport(ByRef iTeam As Short, Optional ByRef sPath As String = "", Optional ByRef sImage As String = "", Optional ByRef sLogo As String = "", Optional ByRef sBanner As String = "")
		
		'PURPOSE: TO OUTPUT THE PLAYER RATINGS FOR A TEAM
		'*************************************************************************************
        'paths constants
        If sLogo = "" Then sLogo = League.GetLogoPath()
        ' The parameters are ByRef, so when a caller passes variables, these defaults are written
        ' back into them.
        If sBanner = "" Then sBanner = League.GetBannerPath()

        ' sPath is joined straight after the save name and straight before the file name, so it
        ' needs both a leading and a trailing backslash: save "X" gives "...\saves\X\HTML\".
        If sPath = "" Then sPath = "\HTML\"
        ' This is relative to the written page. From saves\X\HTML\, going up three levels reaches
        ' the application directory, so images resolve to its HTML\images folder when the default
        ' sPath is used.
        If sImage = "" Then sImage = "../../../HTML/images/"


        'create directory if not there
        Dim exDir As String = Dir(My.Application.Info.DirectoryPath & "\saves\" & League.GetSaveName(0) & sPath, FileAttribute.Directory)
        ' Dir with the Directory attribute returns an empty string when nothing matches, which is
        ' the only case that triggers MkDir.
        If exDir = "" Then
            MkDir(My.Application.Info.DirectoryPath & "\saves\" & League.GetSaveName(0) & sPath)
        End If


        'start file
        FileOpen(4, My.Application.Info.DirectoryPath & "\saves\" & League.GetSaveName(0) & sPath & TeamList.Item(iTeam).GetTeamAbbrev & TeamList.Item(iTeam).GetTeamName & "_Ratings.html", OpenMode.Output)
		
		'header information
		PrintLine(4, "<html>")
		PrintLine(4, "")
		PrintLine(4, "<head>")
        ' The title combines the league's SeasonID with the city name, e.g. season 5 and city
        ' Springfield give "5 Springfield Player Ratings".
        PrintLine(4, "<title>" & CStr(League.SeasonID) & " " & TeamList.Item(iTeam).GetCityName() & " Player Ratings</title>")
		PrintLine(4, "<meta http-equiv=""Content-Type"" content=""text/html; charset=windows-1252"">")
		PrintLine(4, "</head>")
		PrintLine(4, "")
		PrintLine(4, "<body>")
		PrintLine(4, "")
		
		'page heading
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
		' The img src is the sLogo prefix joined directly to the team's own logo path, so any
		' separator between them must come from one of the two values.
		PrintLine(4, "      <div align=""center""><img src=""" & sLogo & TeamList.Item(iTeam).GetLogoPath & """ width=""125"" height=""125""></div>")
		PrintLine(4, "    </td>")
		PrintLine(4, "    <td height=""63"" width=""670"">")
		PrintLine(4, "      <table width=""100%"" border=""0"">")
		PrintLine(4, "        <tr>")
        ' The record is built from the Wins and Losses counts, so 10 wins and 6 losses show as
        ' "(10-6)".
        PrintLine(4, "          <td height=""35""><font size=""5""><b><font face=""Verdana"" color=""#000000"">" & TeamList.Item(iTeam).GetCityName & " " & TeamList.Item(iTeam).GetTeamName & " (" & CStr(TeamList.Item(iTeam).Wins) & "-" & CStr(TeamList.Item(iTeam).Losses) & ")</font></b></td>")
		PrintLine(4, "        </tr>")
		' This row has no text and only shows a stripe in the team's primary colour, converted by
		' ColorToHex.
		PrintLine(4, "        <tr bgcolor=" & ColorToHex(TeamList.Item(iTeam).PrimeColor) & ">")
		PrintLine(4, "          <td height=""15"">&nbsp;</td>")
		PrintLine(4, "        </tr>")
		PrintLine(4, "        <tr>")
		PrintLine(4, "          <td height=""2"">")
		PrintLine(4, "            <table width=""100%"" border=""0"">")
		PrintLine(4, "              <tr>")
		PrintLine(4, "                <td height=""10"" width=""19%"">")
        Dim sSpot As String
		sSpot = TeamList.Item(iTeam).GetTeamAbbrev() & TeamList.Item(iTeam).GetTeamName() & "_Info.html"
        ' Every navigation link is a bare file name built from abbreviation plus team name, so it
        ' resolves only if the sibling pages sit in this same folder.
        PrintLine(4, "                  <div align=""center""><a style=""text-decoration: none"" href=" & sSpot & "><font face=""Verdana"" size=""1"" color=""#808080"">Team Information </font></a></div>")
		PrintLine(4, "                </td>")
		PrintLine(4, "                <td height=""10"" width=""13%"">")
		sSpot = TeamList.Item(iTeam).GetTeamAbbrev() & TeamList.Item(iTeam).GetTeamName() & "_Roster.html"
        PrintLine(4, "                  <div align=""center""><a style=""text-decoration: none"" href=" & sSpot & "><font face=""Verdana"" size=""1"" color=""#808080"">Team Roster </font></a></div>")
		PrintLine(4, "                </td>")
		PrintLine(4, "                <td height=""10"" width=""14%"">")
		' This name matches the file opened above, so the Player Ratings link points back to this
		' page.
		sSpot = TeamList.Item(iTeam).GetTeamAbbrev() & TeamList.Item(iTeam).GetTeamName() & "_Ratings.html"
        PrintLine(4, "                  <div align=""center""><a style=""text-decoration: none"" href=" & sSpot & "><font face=""Verdana"" size=""1"" color=""#808080"">Player Ratings </font></a></div>")
		PrintLine(4, "                </td>")
		PrintLine(4, "                <td height=""10"" width=""12%"">")
		sSpot = TeamList.Item(iTeam).GetTeamAbbrev() & TeamList.Item(iTeam).GetTeamName() & "_Depth.html"
        PrintLine(4, "                  <div align=""center""><a style=""text-decoration: none"" href=" & sSpot & "><font face=""Verdana"" size=""1"" color=""#808080"">Depth Chart </font></a></div>")
		PrintLine(4, "                </td>")
		PrintLine(4, "                <td height=""10"" width=""12%"">")
		sSpot = TeamList.Item(iTeam).GetTeamAbbrev() & TeamList.Item(iTeam).GetTeamName() & "_Stats.html"
        PrintLine(4, "                  <div align=""center""><a style=""text-decoration: none"" href=" & sSpot & "><font face=""Verdana"" size=""1"" color=""#808080"">Player Stats </font></a></div>")
		PrintLine(4, "                </td>")
		PrintLine(4, "                <td height=""10"" width=""14%"">")
		sSpot = TeamList.Item(iTeam).GetTeamAbbrev() & TeamList.Item(iTeam).GetTeamName() & "_Schedule.html"
        PrintLine(4, "                  <div align=""center""><a style=""text-decoration: none"" href=" & sSpot & "><font face=""Verdana"" size=""1"" color=""#808080"">Team Schedule </font></a></div>")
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
		
        ' The ratings content is placed after the heading table and before the closing body tag.
        OutputPlayerRatings(iTeam)
		
		'end document
		PrintLine(4, "</body>")
		PrintLine(4, "</html>")
		' The file is released only here, after OutputPlayerRatings returns.
		FileClose(4)
        ' The shared counter rises by one for each page written, before the popup's bar is moved.
        iIncrements = iIncrements + 1
        frmPopup.MoveBar()

    End Sub

End Module
