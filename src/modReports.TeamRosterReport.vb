' Writes one team's roster page as an HTML file in the league's save folder. The page header holds
' a banner, the team logo, a title with the win-loss record, a strip in the team's primary color,
' and links to the team's sibling pages. OutputRosterInfo is called between the header and the
' closing tags. Optional arguments left empty fall back to league defaults or fixed relative
' paths. After the file is closed, the shared iIncrements counter goes up by one and the popup's
' progress bar is advanced.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Module modReports
    ''' <summary>
    ''' The optional arguments are ByRef, so when a caller passes its own variables, the defaults
    ''' filled in on the next lines are written back into those variables.
    ''' </summary>
    Public Sub CreateTeamRosterReport(ByRef iTeam As Short, Optional ByRef sPath As String = "", Optional ByRef sImage As String = "", Optional ByRef sLogo As String = "", Optional ByRef sBanner As String = "")

        If sLogo = "" Then sLogo = League.GetLogoPath()
        If sBanner = "" Then sBanner = League.GetBannerPath()
        If sPath = "" Then sPath = "\HTML\"
        ' The image prefix is used in src attributes, so it is resolved relative to the location
        ' of the written page, not the application folder.
        If sImage = "" Then sImage = "../../../" & "HTML/images/"
        Dim sTemp As String
        ' Dir with the Directory attribute returns an empty string when the folder is missing, so
        ' MkDir runs only then and never on a folder that already exists.
        sTemp = VB.Dir(My.Application.Info.DirectoryPath & "\saves\" & League.GetSaveName(0) & sPath, FileAttribute.Directory)
        If sTemp = "" Then MkDir(My.Application.Info.DirectoryPath & "\saves\" & League.GetSaveName(0) & sPath)
        Dim inum As Short
        Dim sFile As String
        ' A fixed file number is used instead of FreeFile, so file number 4 must not already be
        ' open when this runs.
        inum = 4
        ' The file name joins the team abbreviation, the team name and a suffix; for example,
        ' abbreviation NY and name Hawks give NYHawks_Roster.html. OpenMode.Output replaces any
        ' earlier copy of the file.
        FileOpen(inum, My.Application.Info.DirectoryPath & "\saves\" & League.GetSaveName(0) & sPath & TeamList.Item((iTeam)).GetTeamAbbrev() & TeamList.Item((iTeam)).GetTeamName() & "_Roster.html", OpenMode.Output)

        PrintLine(inum, "<html>")
        PrintLine(inum, "")

        PrintLine(inum, "<head>")
        PrintLine(inum, "<title>" & League.SeasonID & " " & TeamList.Item((iTeam)).GetCityName & " Roster</title>")
        ' The declared charset tells browsers how to read the bytes PrintLine writes.
        PrintLine(inum, "<meta http-equiv=""Content-Type"" content=""text/html; charset=windows-1252"">")
        PrintLine(inum, "</head>")
        PrintLine(inum, "")

        PrintLine(inum, "<body>")
        PrintLine(inum, "")

        PrintLine(inum, "<table width=""795"" border=""0"">")
        PrintLine(inum, " <tr>")
        PrintLine(inum, "    <td height=""89"" width=""125"">")
        PrintLine(inum, "    </td>")
        PrintLine(inum, "    <td height=""89"" width=""670"">")
        PrintLine(inum, "      <div align=""center""><img src=""" & sImage & "htmlbanner.jpg"" width=""670"" height=""89""></div>")
        PrintLine(inum, "    </td>")
        PrintLine(inum, "  </tr>")
        PrintLine(inum, "  <tr>")
        PrintLine(inum, "    <td height=""63"" width=""125"">")
        ' The logo source is the sLogo prefix followed by the team's own logo path, so sLogo must
        ' end with a separator whenever it is not empty.
        PrintLine(inum, "      <div align=""center""><img src=""" & sLogo & TeamList.Item((iTeam)).GetLogoPath() & """ width=""125"" height=""125""></div>")
        PrintLine(inum, "    </td>")
        PrintLine(inum, "    <td height=""63"" width=""670"">")
        PrintLine(inum, "      <table width=""100%"" border=""0"">")
        PrintLine(inum, "        <tr>")
        ' The record is shown as wins, a dash, then losses; for example, 10 wins and 6 losses
        ' print as (10-6).
        PrintLine(inum, "          <td height=""35""><font size=""5""><b><font face=""Verdana"" color=""#000000"">" & TeamList.Item((iTeam)).GetCityName & " " & TeamList.Item((iTeam)).GetTeamName() & " (" & TeamList.Item((iTeam)).Wins & "-" & TeamList.Item((iTeam)).Losses & ")</font></b></td>")
        PrintLine(inum, "        </tr>")
        ' The color value from ColorToHex is written without quotes around the attribute.
        PrintLine(inum, "        <tr bgcolor=" & ColorToHex(TeamList.Item((iTeam)).PrimeColor) & ">")
        PrintLine(inum, "          <td height=""15"">&nbsp;</td>")
        PrintLine(inum, "        </tr>")
        PrintLine(inum, "        <tr>")
        PrintLine(inum, "          <td height=""2"">")
        PrintLine(inum, "            <table width=""100%"" border=""0"">")
        PrintLine(inum, "              <tr>")
        PrintLine(inum, "                <td height=""10"" width=""19%"">")
        ' Each link uses the same abbreviation-plus-name prefix as the output file, so the links
        ' point to sibling pages in the same folder.
        sFile = TeamList.Item((iTeam)).GetTeamAbbrev() & TeamList.Item((iTeam)).GetTeamName() & "_Info.html"
        PrintLine(inum, "                  <div align=""center""><a style=""text-decoration: none"" href=" & sFile & "><font face=""Verdana"" size=""1"" color=""#808080"">Team Information </font></a></div>")
        PrintLine(inum, "                </td>")
        PrintLine(inum, "                <td height=""10"" width=""13%"">")
        ' This link points to the page being written.
        sFile = TeamList.Item((iTeam)).GetTeamAbbrev() & TeamList.Item((iTeam)).GetTeamName() & "_Roster.html"
        PrintLine(inum, "                  <div align=""center""><a style=""text-decoration: none"" href=" & sFile & "><font face=""Verdana"" size=""1"" color=""#808080"">Team Roster </font></a></div>")
        PrintLine(inum, "                </td>")
        PrintLine(inum, "                <td height=""10"" width=""14%"">")
        sFile = TeamList.Item((iTeam)).GetTeamAbbrev() & TeamList.Item((iTeam)).GetTeamName() & "_Ratings.html"
        PrintLine(inum, "                  <div align=""center""><a style=""text-decoration: none"" href=" & sFile & "><font face=""Verdana"" size=""1"" color=""#808080"">Player Ratings </font></a></div>")
        PrintLine(inum, "                </td>")
        PrintLine(inum, "                <td height=""10"" width=""12%"">")
        sFile = TeamList.Item((iTeam)).GetTeamAbbrev() & TeamList.Item((iTeam)).GetTeamName() & "_Depth.html"
        PrintLine(inum, "                  <div align=""center""><a style=""text-decoration: none"" href=" & sFile & "><font face=""Verdana"" size=""1"" color=""#808080"">Depth Chart </font></a></div>")
        PrintLine(inum, "                </td>")
        PrintLine(inum, "                <td height=""10"" width=""12%"">")
        sFile = TeamList.Item((iTeam)).GetTeamAbbrev() & TeamList.Item((iTeam)).GetTeamName() & "_Stats.html"
        PrintLine(inum, "                  <div align=""center""><a style=""text-decoration: none"" href=" & sFile & "><font face=""Verdana"" size=""1"" color=""#808080"">Player Stats </font></a></div>")
        PrintLine(inum, "                </td>")
        PrintLine(inum, "                <td height=""10"" width=""14%"">")
        sFile = TeamList.Item((iTeam)).GetTeamAbbrev() & TeamList.Item((iTeam)).GetTeamName() & "_Schedule.html"
        PrintLine(inum, "                  <div align=""center""><a style=""text-decoration: none"" href=" & sFile & "><font face=""Verdana"" size=""1"" color=""#808080"">Team Schedule </font></a></div>")
        PrintLine(inum, "                </td>")
        PrintLine(inum, "              </tr>")
        PrintLine(inum, "            </table>")
        PrintLine(inum, "          </td>")
        PrintLine(inum, "        </tr>")
        PrintLine(inum, "        <tr>")
        PrintLine(inum, "          <td height=""35"">&nbsp;</td>")
        PrintLine(inum, "        </tr>")
        PrintLine(inum, "      </table>")
        PrintLine(inum, "    </td>")
        PrintLine(inum, "  </tr>")
        PrintLine(inum, "</table>")

        ' File number 4 is still open during this call, and the body and html tags are closed only
        ' after it returns.
        OutputRosterInfo(iTeam)

        PrintLine(inum, "</body>")
        PrintLine(inum, "</html>")
        ' The file is closed before the progress bar is updated, so the page is complete on disk
        ' when progress is reported.
        FileClose(inum)

        ' Each page written adds one to the shared progress counter.
        iIncrements = iIncrements + 1
        frmPopup.MoveBar()
    End Sub


End Module
