' Writes a static HTML page of stat leaders for one league into the save folder.
' CreateLeagueLeaders fills in default path values, makes sure the output folder exists, and opens
' file number 4 for output. It then writes the head, a banner, a title row with the league logo on
' each side, and a bar of in-page links. For each of twelve stats it prints an anchored heading
' and then calls DoLeaders with a stat code and the league. Last it writes the footer and closes
' the file, so every DoLeaders call happens while file 4 is open.
Partial Module modReports
    ''' <summary>
    ''' The optional parameters are ByRef, so when the caller passes a variable, any default filled
    ''' in below is written back to it.
    ''' </summary>
    Public Sub CreateLeagueLeaders(ByRef iLeague As Short, Optional ByRef sPath As String = "", Optional ByRef sImage As String = "", Optional ByRef sLogo As String = "")
        'build path
        If sPath = "" Then
            ' Leading and trailing backslashes let the value be concatenated directly, giving
            ' saves\<save name>\HTML\ under the application folder.
            sPath = "\HTML\"
        End If

        If sLogo = "" Then
            ' This is only the logo base; GetLeagueLogoPath(iLeague) is appended to it wherever a
            ' logo is written.
            sLogo = League.GetLogoPath
        End If

        If sImage = "" Then
            ' The relative URL climbs three folders from the page's location; it is used only as
            ' the base for the banner image source.
            sImage = "../../../HTML/images/"
        End If
        ' The folder name comes from GetSaveName(0), while the file name comes from
        ' GetSaveName(iLeague). Dir with vbDirectory returns an empty string when nothing exists
        ' at that path.
        Dim sTemp As String = Dir(My.Application.Info.DirectoryPath & "\saves\" & League.GetSaveName(0) & sPath, vbDirectory)
        If sTemp = "" Then
            ' MkDir creates only the last folder level, so saves\<save name> must already exist
            ' for this call to succeed.
            MkDir(My.Application.Info.DirectoryPath & "\saves\" & League.GetSaveName(0) & sPath)
        End If

        'open the html file
        FileOpen(4, My.Application.Info.DirectoryPath & "\saves\" & League.GetSaveName(0) & sPath & League.GetSaveName(iLeague) & "LeagueLeaders.html", OpenMode.Output)

        'now write it

        'header
        PrintLine(4, "<html>")
        PrintLine(4, "<head>")
        ' The browser title uses GetSaveName(iLeague), while the heading on the page uses
        ' GetLeagueName(iLeague), so the two can show different names.
        PrintLine(4, "<title>" & League.SeasonID & " " & League.GetSaveName(iLeague) & " League Leaders</title>")
        PrintLine(4, "</head>")
        PrintLine(4, "<body>")

        'banner
        PrintLine(4, "<table width=""795"" border=""0"">")
        PrintLine(4, "  <tr>")
        PrintLine(4, "    <td height=""89"" width=""125"">")
        PrintLine(4, "    </td>")
        PrintLine(4, "    <td height=""89"" width=""670"">")
        PrintLine(4, "      <div align=""center""><img src=""" & sImage & "htmlbanner.jpg"" width=""670"" height=""89""></div>")
        PrintLine(4, "    </td>")
        PrintLine(4, "  </tr>")
        PrintLine(4, "</table>")

        'title / schedule
        PrintLine(4, "<table width=""795"" border=""0"">")
        PrintLine(4, "  <tr>")
        PrintLine(4, "    <td width=""75"">")
        ' The same league logo is written again in the right-hand cell, so the title sits between
        ' two matching 125x125 images.
        PrintLine(4, "      <div align=""center""><img src=""" & sLogo & League.GetLeagueLogoPath(iLeague) & """ width=""125"" height=""125""></div>")
        PrintLine(4, "    </td>")
        PrintLine(4, "    <td width=""645"">")
        PrintLine(4, "      <div align=""center""><font face=""Slicker"" size=""5"">" & League.SeasonID & " " & League.GetLeagueName(iLeague) & " League Leaders</font></div>")
        PrintLine(4, "    </td>")
        PrintLine(4, "    <td width=""75"">")
        PrintLine(4, "      <div align=""center""><img src=""" & sLogo & League.GetLeagueLogoPath(iLeague) & """ width=""125"" height=""125""></div>")
        PrintLine(4, "    </td>")
        PrintLine(4, "  </tr>")
        PrintLine(4, "</table>")
        PrintLine(4, "<br>")

        'leader box
        PrintLine(4, "      <TABLE border=0 style=""border-collapse: collapse"" bordercolor=""#111111"" cellpadding=""2"">")
        PrintLine(4, "        <TR>")
        PrintLine(4, "          <TD align=""center""><a style=""text-decoration: none"" href=""#minutes"">")
        PrintLine(4, "          <font face=""Verdana"" size=""1"" color=""#808080"">Minutes</font></a></TD>")
        PrintLine(4, "          <TD align=""center""><font face=""Verdana"" size=""1"" color=""#808080"">|</font></TD>")
        PrintLine(4, "          <TD align=""center""><a style=""text-decoration: none"" href=""#points"">")
        PrintLine(4, "          <font face=""Verdana"" size=""1"" color=""#808080"">Points</font></a></TD>")
        PrintLine(4, "          <TD align=""center""><font face=""Verdana"" size=""1"" color=""#808080"">|</font></TD>")
        PrintLine(4, "          <TD align=""center""><a style=""text-decoration: none"" href=""#rebounds"">")
        PrintLine(4, "          <font face=""Verdana"" size=""1"" color=""#808080"">Rebounds</font></a></TD>")
        PrintLine(4, "          <TD align=""center""><font face=""Verdana"" size=""1"" color=""#808080"">|</font></TD>")
        PrintLine(4, "          <TD align=""center""><a style=""text-decoration: none"" href=""#assists"">")
        PrintLine(4, "          <font face=""Verdana"" size=""1"" color=""#808080"">Assists</font></a></TD>")
        PrintLine(4, "          <TD align=""center""><font face=""Verdana"" size=""1"" color=""#808080"">|</font></TD>")
        PrintLine(4, "          <TD align=""center""><a style=""text-decoration: none"" href=""#blocks"">")
        PrintLine(4, "          <font face=""Verdana"" size=""1"" color=""#808080"">Blocks</font></a></TD>")
        PrintLine(4, "          <TD align=""center""><font face=""Verdana"" size=""1"" color=""#808080"">|</font></TD>")
        PrintLine(4, "          <TD align=""center""><a style=""text-decoration: none"" href=""#steals"">")
        PrintLine(4, "          <font face=""Verdana"" size=""1"" color=""#808080"">Steals</font></TD>")
        PrintLine(4, "          <TD align=""center""><font face=""Verdana"" size=""1"" color=""#808080"">|</font></TD>")
        PrintLine(4, "          <TD align=""center""><a style=""text-decoration: none"" href=""#turnovers"">")
        PrintLine(4, "          <font face=""Verdana"" size=""1"" color=""#808080"">Turnovers</font></a></TD>")
        PrintLine(4, "          <TD align=""center""><font face=""Verdana"" size=""1"" color=""#808080"">|</font></TD>")
        PrintLine(4, "          <TD align=""center"">")
        PrintLine(4, "          <a href=""#fg_percentage"" style=""text-decoration: none"">")
        PrintLine(4, "          <font face=""Verdana"" size=""1"" color=""#808080"">FG %</font></a></TD>")
        PrintLine(4, "          <TD align=""center""><font face=""Verdana"" size=""1"" color=""#808080"">|</font></TD>")
        PrintLine(4, "          <TD align=""center"">")
        PrintLine(4, "          <a href=""#ft_percentage"" style=""text-decoration: none"">")
        PrintLine(4, "          <font face=""Verdana"" size=""1"" color=""#808080"">FT %</font></a></TD>")
        PrintLine(4, "          <TD align=""center""><font face=""Verdana"" size=""1"" color=""#808080"">|</font></TD>")
        PrintLine(4, "          <TD align=""center"">")
        PrintLine(4, "          <a href=""#3p_percentage"" style=""text-decoration: none"">")
        PrintLine(4, "          <font face=""Verdana"" size=""1"" color=""#808080"">3P %</font></a></TD>")
        PrintLine(4, "          <TD align=""center""><font face=""Verdana"" size=""1"" color=""#808080"">|</font></TD>")
        PrintLine(4, "          <TD align=""center""><font face=""Verdana"" size=""1"" color=""#808080"">")
        PrintLine(4, "          <a href=""#doubledoubles"" style=""text-decoration: none""><font color=""#808080"">")
        PrintLine(4, "          Double Doubles</font></a></font></TD>")
        PrintLine(4, "          <TD align=""center""><font face=""Verdana"" size=""1"" color=""#808080"">|</font></TD>")
        PrintLine(4, "          <TD align=""center""><a style=""text-decoration: none"" href=""#tripledoubles"">")
        PrintLine(4, "          <font face=""Verdana"" size=""1"" color=""#808080"">Triple Doubles</font></a></TD>")
        PrintLine(4, "          </TR></TABLE>")

        'minutes leaders
        PrintLine(4, "<p><b><font size=""2"" face=""Verdana""><a name=""minutes""></a>Minutes-per-Game</font></b></p>")
        ' The string argument chooses which stat DoLeaders handles; the sections are written in
        ' the same order as the links in the bar.
        Call DoLeaders("MPG", iLeague)

        'points leaders
        PrintLine(4, "<p><b><font size=""2"" face=""Verdana""><a name=""points""></a>Point-per-Game</font></b></p>")
        ' Codes are short tokens such as "PPG", so a new section needs a code that DoLeaders
        ' recognizes plus a matching link and anchor.
        Call DoLeaders("PPG", iLeague)

        'rebounds leaders
        PrintLine(4, "<p><b><font size=""2"" face=""Verdana""><a name=""rebounds""></a>Rebounds-per-Game</font></b></p>")
        Call DoLeaders("RPG", iLeague)

        'assists leaders
        PrintLine(4, "<p><b><font size=""2"" face=""Verdana""><a name=""assists""></a>Assists-per-Game</font></b></p>")
        Call DoLeaders("APG", iLeague)

        'blocks leaders
        PrintLine(4, "<p><b><font size=""2"" face=""Verdana""><a name=""blocks""></a>Blocks-per-Game</font></b></p>")
        Call DoLeaders("BPG", iLeague)

        'steals leaders
        PrintLine(4, "<p><b><font size=""2"" face=""Verdana""><a name=""steals""></a>Steals-per-Game</font></b></p>")
        Call DoLeaders("SPG", iLeague)

        'turnovers leaders
        PrintLine(4, "<p><b><font size=""2"" face=""Verdana""><a name=""turnovers""></a>Turnovers-per-Game</font></b></p>")
        Call DoLeaders("TOPG", iLeague)

        'field goal percentage leaders
        PrintLine(4, "<p><b><font size=""2"" face=""Verdana""><a name=""fg_percentage""></a>Field Goal %</font></b></p>")
        ' The percentage codes include the % character as part of the token passed to DoLeaders.
        Call DoLeaders("FG%", iLeague)

        'free throw percentage leaders
        PrintLine(4, "<p><b><font size=""2"" face=""Verdana""><a name=""ft_percentage""></a>Free Throw %</font></b></p>")
        Call DoLeaders("FT%", iLeague)

        'three point percentage leaders
        PrintLine(4, "<p><b><font size=""2"" face=""Verdana""><a name=""3p_percentage""></a>Three Point %</font></b></p>")
        Call DoLeaders("3P%", iLeague)

        'double double leaders
        PrintLine(4, "<p><b><font size=""2"" face=""Verdana""><a name=""doubledoubles""></a>Double Doubles</font></b></p>")
        ' The Double Doubles and Triple Doubles headings carry no per-game wording, unlike the
        ' other headings.
        Call DoLeaders("DD", iLeague)

        'triple double leaders
        PrintLine(4, "<p><b><font size=""2"" face=""Verdana""><a name=""tripledoubles""></a>Triple Doubles</font></b></p>")
        ' This is the last section, so its output comes directly before the footer.
        Call DoLeaders("TD", iLeague)

        'footer
        PrintLine(4, "</body>")
        ' File number 4 is hard-coded throughout, so no other open file may use that number while
        ' this routine runs, and the number is freed only when the file is closed.
        PrintLine(4, "</html>")

        'close the html file
        FileClose(4)

    End Sub

End Module
