' Writes one team's season schedule as a standalone HTML page inside the current save's folder.
' Empty arguments are first replaced by defaults, and the output folder is created if needed. The
' page then gets a header with the team banner, logo, win-loss record, a colour band, a row of
' links to the team's other pages, and an index of months. Between that index and the closing
' tags, OutputMonthTeam is called nine times while file handle 4 is still open. After the page is
' closed, the shared progress counter and popup bar are advanced.
Option Strict Off
Option Explicit On

Partial Module modReports

    ''' <summary>
    ''' The optional parameters are ByRef, so when the caller passes a variable holding an empty
    ''' string, the default filled in below is written back into that variable.
    ''' </summary>
    Public Sub CreateTeamScheduleReport(ByRef iTeam As Short, Optional ByRef sPath As String = "", Optional ByRef sImage As String = "", Optional ByRef sLogo As String = "", Optional ByRef sBanner As String = "")

        Dim FileName As String
        ' The handle number is fixed, so FileOpen raises an error if handle 4 is already open when
        ' this runs.
        Const FileNumber As Integer = 4
        Dim i As Short
        Dim sLink As String

        ' An empty string means "use the default". Each of these four checks is independent, so
        ' the caller can override any subset of them.
        If sLogo = "" Then sLogo = League.GetLogoPath()
        If sBanner = "" Then sBanner = League.GetBannerPath()
        ' The folder is joined straight between the save name and the file name, so it must begin
        ' and end with a backslash.
        If sPath = "" Then sPath = "\HTML\"
        ' This is a relative URL that the browser resolves from the page's own location. It must
        ' end with "/" because "htmlbanner.jpg" is appended with no separator.
        If sImage = "" Then sImage = "../../../HTML/images/"

        'Create the output folder if it does not exist yet
        FileName = Dir(My.Application.Info.DirectoryPath & "\saves\" & League.GetSaveName(0) & sPath, FileAttribute.Directory)
        ' Dir with FileAttribute.Directory returns "" when no such folder exists. MkDir creates
        ' only the last level, so the save's own folder must already exist.
        If FileName = "" Then
            MkDir(My.Application.Info.DirectoryPath & "\saves\" & League.GetSaveName(0) & sPath)
        End If

        'Create the standard schedule
        FileOpen(FileNumber, My.Application.Info.DirectoryPath & "\saves\" & League.GetSaveName(0) & sPath & TeamList.Item(iTeam).GetTeamAbbrev() & TeamList.Item(iTeam).GetTeamName() & "_Schedule.html", OpenMode.Output)

        ' The page was just opened in Output mode, which replaces any earlier schedule page with
        ' the same name. That name is the team abbreviation plus the team name plus
        ' "_Schedule.html".
        PrintLine(FileNumber, "<html>")
        ' PrintLine given only the file number writes an empty line, which only spaces out the
        ' HTML source.
        PrintLine(FileNumber)
        PrintLine(FileNumber, "<head>")
        ' The title combines the season ID with the city name, so each season's page carries a
        ' distinct title.
        PrintLine(FileNumber, "<title>" & League.SeasonID & " " & TeamList.Item(iTeam).GetCityName() & " Schedule</title>")
        PrintLine(FileNumber, "<meta http-equiv=""Content-Type"" content=""text/html; charset=windows-1252"">")
        PrintLine(FileNumber, "</head>")
        PrintLine(FileNumber)
        PrintLine(FileNumber, "<body>")
        PrintLine(FileNumber)
        ' The outer width of 795 is the sum of the two column widths used below: 125 for the logo
        ' column plus 670 for the banner and team block.
        PrintLine(FileNumber, "<table width=""795"" border=""0"">")
        PrintLine(FileNumber, " <tr>")
        PrintLine(FileNumber, "    <td height=""89"" width=""125"">")
        PrintLine(FileNumber, "    </td>")
        PrintLine(FileNumber, "    <td height=""89"" width=""670"">")
        PrintLine(FileNumber, "      <div align=""center""><img src=""" & sImage & "htmlbanner.jpg"" width=""670"" height=""89""></div>")
        PrintLine(FileNumber, "    </td>")
        PrintLine(FileNumber, "  </tr>")
        PrintLine(FileNumber, "  <tr>")
        PrintLine(FileNumber, "    <td height=""63"" width=""125"">")
        ' The team's logo path is appended directly to sLogo, so sLogo has to end with a
        ' separator.
        PrintLine(FileNumber, "      <div align=""center""><img src=""" & sLogo & TeamList.Item(iTeam).GetLogoPath() & """ width=""125"" height=""125""></div>")
        PrintLine(FileNumber, "    </td>")
        PrintLine(FileNumber, "    <td height=""63"" width=""670"">")
        PrintLine(FileNumber, "      <table width=""100%"" border=""0"">")
        PrintLine(FileNumber, "        <tr>")
        ' The record is written as wins and losses joined by a hyphen. For example, 10 wins and 4
        ' losses shows as "(10-4)".
        PrintLine(FileNumber, "          <td height=""35""><font size=""5""><b><font face=""Verdana"" color=""#000000"">" & TeamList.Item(iTeam).GetCityName() & " " & TeamList.Item(iTeam).GetTeamName() & " (" & TeamList.Item(iTeam).Wins & "-" & TeamList.Item(iTeam).Losses & ")" & "</font></b></td>")
        PrintLine(FileNumber, "        </tr>")
        ' The coloured band takes its colour from the team's primary colour, converted to hex by
        ' ColorToHex. The value is placed unquoted after bgcolor=.
        PrintLine(FileNumber, "        <tr bgcolor=" & ColorToHex(TeamList.Item(iTeam).PrimeColor) & ">")
        PrintLine(FileNumber, "          <td height=""15"">&nbsp;</td>")
        PrintLine(FileNumber, "        </tr>")
        PrintLine(FileNumber, "        <tr>")
        PrintLine(FileNumber, "          <td height=""2"">")
        PrintLine(FileNumber, "            <table width=""100%"" border=""0"">")
        PrintLine(FileNumber, "              <tr>")
        ' The six link cells have widths of 19, 13, 14, 12, 12 and 14 percent, which add up to
        ' 84%, so the browser decides where the remaining width goes.
        PrintLine(FileNumber, "                <td height=""10"" width=""19%"">")
        ' Every link uses the same abbreviation-plus-name prefix as this page's file name, with no
        ' folder part. The browser therefore looks for the sibling pages in the same output
        ' folder.
        sLink = TeamList.Item(iTeam).GetTeamAbbrev() & TeamList.Item(iTeam).GetTeamName() & "_Info.html"
        PrintLine(FileNumber, "                  <div align=""center""><a style=""text-decoration: none"" href=" & sLink & "><font face=""Verdana"" size=""1"" color=""#808080"">Team Information </font></a></div>")
        PrintLine(FileNumber, "                </td>")
        PrintLine(FileNumber, "                <td height=""10"" width=""13%"">")
        sLink = TeamList.Item(iTeam).GetTeamAbbrev() & TeamList.Item(iTeam).GetTeamName() & "_Roster.html"
        PrintLine(FileNumber, "                  <div align=""center""><a style=""text-decoration: none"" href=" & sLink & "><font face=""Verdana"" size=""1"" color=""#808080"">Team Roster </font></a></div>")
        PrintLine(FileNumber, "                </td>")
        PrintLine(FileNumber, "                <td height=""10"" width=""14%"">")
        sLink = TeamList.Item(iTeam).GetTeamAbbrev() & TeamList.Item(iTeam).GetTeamName() & "_Ratings.html"
        PrintLine(FileNumber, "                  <div align=""center""><a style=""text-decoration: none"" href=" & sLink & "><font face=""Verdana"" size=""1"" color=""#808080"">Player Ratings </font></a></div>")
        PrintLine(FileNumber, "                </td>")
        PrintLine(FileNumber, "                <td height=""10"" width=""12%"">")
        sLink = TeamList.Item(iTeam).GetTeamAbbrev() & TeamList.Item(iTeam).GetTeamName() & "_Depth.html"
        PrintLine(FileNumber, "                  <div align=""center""><a style=""text-decoration: none"" href=" & sLink & "><font face=""Verdana"" size=""1"" color=""#808080"">Depth Chart </font></a></div>")
        PrintLine(FileNumber, "                </td>")
        PrintLine(FileNumber, "                <td height=""10"" width=""12%"">")
        sLink = TeamList.Item(iTeam).GetTeamAbbrev() & TeamList.Item(iTeam).GetTeamName() & "_Stats.html"
        PrintLine(FileNumber, "                  <div align=""center""><a style=""text-decoration: none"" href=" & sLink & "><font face=""Verdana"" size=""1"" color=""#808080"">Player Stats </font></a></div>")
        PrintLine(FileNumber, "                </td>")
        PrintLine(FileNumber, "                <td height=""10"" width=""14%"">")
        ' This link points back to the page being written, so the Team Schedule entry reloads the
        ' current page.
        sLink = TeamList.Item(iTeam).GetTeamAbbrev() & TeamList.Item(iTeam).GetTeamName() & "_Schedule.html"
        PrintLine(FileNumber, "                  <div align=""center""><a style=""text-decoration: none"" href=" & sLink & "><font face=""Verdana"" size=""1"" color=""#808080"">Team Schedule </font></a></div>")
        PrintLine(FileNumber, "                </td>")
        PrintLine(FileNumber, "              </tr>")
        PrintLine(FileNumber, "            </table>")
        PrintLine(FileNumber, "          </td>")
        PrintLine(FileNumber, "        </tr>")
        PrintLine(FileNumber, "        <tr>")
        PrintLine(FileNumber, "          <td height=""35"">&nbsp;</td>")
        PrintLine(FileNumber, "        </tr>")
        PrintLine(FileNumber, "      </table>")
        PrintLine(FileNumber, "    </td>")
        PrintLine(FileNumber, "  </tr>")
        PrintLine(FileNumber, "</table>")
        PrintLine(FileNumber, "<br>")
        PrintLine(FileNumber, "<div align=""left""></div>")
        ' The index lists nine months, October through June, matching the nine passes of the loop
        ' below. Each link jumps only if a matching named anchor exists later in the page.
        PrintLine(FileNumber, "<table border=0 style=""border-collapse: collapse"" bordercolor=""#111111"" cellpadding=""2"">")
        PrintLine(FileNumber, "  <tr>")
        PrintLine(FileNumber, "    <td align=""center""><a style=""text-decoration: none"" href=""#october""> <font face=""Verdana"" size=""1"" color=""#808080"">October</font></a></td>")
        PrintLine(FileNumber, "    <td align=""center""><font face=""Verdana"" size=""1"" color=""#808080"">|</font></td>")
        PrintLine(FileNumber, "    <td align=""center""><a style=""text-decoration: none"" href=""#november""> <font face=""Verdana"" size=""1"" color=""#808080"">November</font></a></td>")
        PrintLine(FileNumber, "    <td align=""center""><font face=""Verdana"" size=""1"" color=""#808080"">|</font></td>")
        PrintLine(FileNumber, "    <td align=""center""><a style=""text-decoration: none"" href=""#december""> <font face=""Verdana"" size=""1"" color=""#808080"">December</font></a></td>")
        PrintLine(FileNumber, "    <td align=""center""><font face=""Verdana"" size=""1"" color=""#808080"">|</font></td>")
        PrintLine(FileNumber, "    <td align=""center""><a style=""text-decoration: none"" href=""#january""> <font face=""Verdana"" size=""1"" color=""#808080"">January</font></a></td>")
        PrintLine(FileNumber, "    <td align=""center""><font face=""Verdana"" size=""1"" color=""#808080"">|</font></td>")
        PrintLine(FileNumber, "    <td align=""center""><a style=""text-decoration: none"" href=""#february""> <font face=""Verdana"" size=""1"" color=""#808080"">February</font></a></td>")
        PrintLine(FileNumber, "    <td align=""center""><font face=""Verdana"" size=""1"" color=""#808080"">|</font></td>")
        PrintLine(FileNumber, "    <td align=""center""><a style=""text-decoration: none"" href=""#march""> <font face=""Verdana"" size=""1"" color=""#808080"">March</font></a></td>")
        PrintLine(FileNumber, "    <td align=""center""><font face=""Verdana"" size=""1"" color=""#808080"">|</font></td>")
        PrintLine(FileNumber, "    <td align=""center""><a style=""text-decoration: none"" href=""#april""> <font face=""Verdana"" size=""1"" color=""#808080"">April</font></a></td>")
        PrintLine(FileNumber, "    <td align=""center""><font face=""Verdana"" size=""1"" color=""#808080"">|</font></td>")
        PrintLine(FileNumber, "    <td align=""center""><a style=""text-decoration: none"" href=""#may""> <font face=""Verdana"" size=""1"" color=""#808080"">May</font></a></td>")
        PrintLine(FileNumber, "    <td align=""center""><font face=""Verdana"" size=""1"" color=""#808080"">|</font></td>")
        PrintLine(FileNumber, "    <td align=""center""><a style=""text-decoration: none"" href=""#june""> <font face=""Verdana"" size=""1"" color=""#808080"">June</font></a></td>")
        PrintLine(FileNumber, "  </tr>")
        PrintLine(FileNumber, "</table>")
        PrintLine(FileNumber, "<p>")

        ' Month numbers 1 to 9 are passed in order, together with the team and paths, while handle
        ' 4 stays open. Each month's output therefore lands after the index and before the closing
        ' tags.
        For i = 1 To 9
            OutputMonthTeam(i, sPath, sImage, iTeam)
        Next i

        PrintLine(FileNumber, "</TR> ")

        ' The closing tags are written only after all nine month sections, so the body wraps the
        ' entire schedule.
        PrintLine(FileNumber, "</body>")
        PrintLine(FileNumber)
        PrintLine(FileNumber, "</html>")
        ' Closing the file frees handle 4, so the next report that uses the same fixed handle can
        ' open its own file.
        FileClose(FileNumber)

        ' The shared counter is increased once per finished page, and only after the file is
        ' closed. If any earlier step raises an error, the counter and the bar are left unchanged.
        iIncrements += 1
        ' The popup's bar is moved only after the counter has been updated for this page.
        frmPopup.MoveBar()

    End Sub

End Module
