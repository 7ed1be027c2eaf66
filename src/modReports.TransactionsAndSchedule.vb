' Writes two static HTML pages for the current save: a league transaction log and a season
' schedule. Both go into a folder under the application's saves directory. Each routine fills in
' defaults for the output folder, image prefix and logo prefix, and creates the folder if it is
' missing. It then writes through the fixed file number 4: a banner table, a title row flanked by
' two league logos, and its own body. The transaction page builds one table row per entry of
' TransactionList. The schedule page writes month links, then calls OutputMonth nine times while
' file 4 is still open.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Module modReports
	
	''' <summary>
	''' The optional parameters are ByRef, so a caller that passes a variable holding an empty
	''' string gets the resolved default written back into that variable.
	''' </summary>
	Public Sub CreateTransactionReport(Optional ByRef sPath As String = "", Optional ByRef sImage As String = "", Optional ByRef sLogo As String = "")
        Dim Trans As clsTransaction
        Dim sFile As String
        Dim lCount As Short

        ' sPath sits between the save name and the file name, so it needs a leading and a trailing
        ' backslash; the default gives ...\saves\<save name>\HTML\Transactions.html.
        If sPath = "" Then sPath = "\HTML\"
        ' sImage is a relative URL prefix from the written page to the images folder, and
        ' "htmlbanner.jpg" is appended to it directly, so it must end with a slash.
        If sImage = "" Then sImage = "../../../HTML/images/"
        If sLogo = "" Then sLogo = League.GetLogoPath
        ' Dir with vbDirectory returns an empty string when the folder does not exist, which is
        ' the only case where MkDir runs; MkDir creates just the last level, so the save's own
        ' folder must already exist.
        sFile = Dir(My.Application.Info.DirectoryPath & "\saves\" & League.GetSaveName(0) & sPath, vbDirectory)

        If sFile = "" Then
            MkDir(My.Application.Info.DirectoryPath & "\saves\" & League.GetSaveName(0) & sPath)
        End If

        ' File number 4 is hard-coded and stays open until FileClose below, so no other code may
        ' hold number 4 open meanwhile. OpenMode.Output replaces any earlier Transactions.html.
        FileOpen(4, My.Application.Info.DirectoryPath & "\saves\" & League.GetSaveName(0) & sPath & "Transactions.html", OpenMode.Output)
        PrintLine(4, "<html>")
        PrintLine(4, "<head>")
        PrintLine(4, "<title>" & League.SeasonID & " " & League.GetSaveName(0) & " League Transactions</title>")
        PrintLine(4, "</head>")
        PrintLine(4, "<body>")
        ' The first table is the banner: an empty 125-pixel cell followed by the 670x89 banner
        ' image.
        PrintLine(4, "<table width=""795"" border=""0"">")
        PrintLine(4, "  <tr>")
        PrintLine(4, "    <td height=""89"" width=""125"">")
        PrintLine(4, "    </td>")
        PrintLine(4, "    <td height=""89"" width=""670"">")
        PrintLine(4, "      <div align=""center""><img src=""" & sImage & "htmlbanner.jpg"" width=""670"" height=""89""></div>")
        PrintLine(4, "    </td>")
        PrintLine(4, "  </tr>")
        PrintLine(4, "</table>")
        PrintLine(4, "<table width=""795"" border=""0"">")
        PrintLine(4, "  <tr>")
        PrintLine(4, "    <td width=""75"">")
        ' League logo 1 fills the left cell and logo 2 the right cell, each prefixed by sLogo and
        ' scaled to 125x125.
        PrintLine(4, "      <div align=""center""><img src=""" & sLogo & League.GetLeagueLogoPath(1) & """ width=""125"" height=""125""></div>")
        PrintLine(4, "    </td>")
        PrintLine(4, "    <td width=""645"">")
        PrintLine(4, "      <div align=""center""><font face=""Slicker"" size=""5"">" & League.SeasonID & " " & League.GetLeagueName(0) & " Transactions</font></div>")
        PrintLine(4, "    </td>")
        PrintLine(4, "    <td width=""75"">")
        PrintLine(4, "      <div align=""center""><img src=""" & sLogo & League.GetLeagueLogoPath(2) & """ width=""125"" height=""125""></div>")
        PrintLine(4, "    </td>")
        PrintLine(4, "  </tr>")
        PrintLine(4, "</table>")
        PrintLine(4, "<br>")
        ' The header row labels three columns (Date, Team, Action), and the empty row after it
        ' acts as a spacer before the data rows.
        PrintLine(4, "<TABLE border=0 style=""border-collapse: collapse"" bordercolor=""#111111"" cellpadding=""2"" width=""900"">")
        PrintLine(4, "  <TR>")
        PrintLine(4, "    <TD width=""106"" height=5 bgcolor=""#000000"">")
        PrintLine(4, "      <b><font face=""Verdana"" size=""1"" color=""#FFFFFF"">Date</font></b></TD>")
        PrintLine(4, "    <TD width=""100"" height=5 bgcolor=""#000000"">")
        PrintLine(4, "      <b><font face=""Verdana"" size=""1"" color=""#FFFFFF"">Team</font></b></TD>")
        PrintLine(4, "    <TD width=""682"" height=5 bgcolor=""#000000"">")
        PrintLine(4, "      <b><font face=""Verdana"" size=""1"" color=""#FFFFFF"">Action</font></b></TD>")
        PrintLine(4, "    </TR>")
        PrintLine(4, "  <TR>")
        PrintLine(4, "    <TD width=""106"" height=5>")
        PrintLine(4, "      </TD>")
        PrintLine(4, "    <TD width=""100"" height=5>")
        PrintLine(4, "      </TD>")
        PrintLine(4, "    <TD width=""682"" height=5>")
        PrintLine(4, "      </TD>")
        PrintLine(4, "    </TR>")

        ' TransactionList is read with 1-based indexes here. If it is empty, the loop body never
        ' runs and the page still closes properly with only the header and spacer rows. lCount is
        ' a Short, which limits the loop to 32767 entries.
        For lCount = 1 To TransactionList.Count
            Trans = TransactionList.Item(lCount)
            PrintLine(4, "  <TR>")
            PrintLine(4, "    <TD width=""106"" height=5>")
            PrintLine(4, "      <DIV align=left>")
            PrintLine(4, "        <font size=""1"" face=""Verdana"">" & ConvertShortDate(Trans.GameDate) & "</font></DIV></TD>")
            PrintLine(4, "    <TD width=""100"" height=5>")
            ' The city name is looked up only for team IDs 1 through 47, which keeps TeamList.Item
            ' from being indexed with an out-of-range ID. Any other value, for example 0, prints a
            ' dash in the Team cell.
            If Trans.TeamID > 0 And Trans.TeamID < 48 Then
                PrintLine(4, "      <font face=""Verdana"" size=""1"">" & TeamList.Item(Trans.TeamID).GetCityName & "</font></TD>")
            Else
                PrintLine(4, "      <font face=""Verdana"" size=""1"">-</font></TD>")
            End If
            PrintLine(4, "    <TD width=""682"" height=5>")
            PrintLine(4, "      <P><font size=""1"" face=""Verdana"">" & Trans.GetAction() & "</font></P></TD>")
            PrintLine(4, "    </TR>")
            Trans = Nothing
        Next lCount

        PrintLine(4, "</TABLE>")
        PrintLine(4, "</body>")
        PrintLine(4, "</html>")
        ' Closing releases file number 4 so that the schedule report, or any other writer, can
        ' reuse it.
        FileClose(4)
	End Sub
	Public Sub CreateScheduleReport(Optional ByRef sPath As String = "", Optional ByRef sImage As String = "", Optional ByRef sLogo As String = "")
        Dim lCount As Short
        Dim sFile As String
        If sPath = "" Then sPath = "\HTML\"
        If sLogo = "" Then sLogo = League.GetLogoPath
        If sImage = "" Then sImage = "../../../HTML/images/"
        ' Same folder check as the transaction report; the defaults above are applied in a
        ' different order, which makes no difference because they are independent.
        sFile = Dir(My.Application.Info.DirectoryPath & "\saves\" & League.GetSaveName(0) & sPath, vbDirectory)
        If sFile = "" Then MkDir(My.Application.Info.DirectoryPath & "\saves\" & League.GetSaveName(0) & sPath)
        FileOpen(4, My.Application.Info.DirectoryPath & "\saves\" & League.GetSaveName(0) & sPath & "Schedule.html", OpenMode.Output)
        PrintLine(4, "<html>")
        PrintLine(4, "<head>")
        PrintLine(4, "<title>" & League.SeasonID & " " & League.GetSaveName(0) & " Schedule</title>")
        PrintLine(4, "</head>")
        PrintLine(4, "<body>")
        PrintLine(4, "<table width=""795"" border=""0"">")
        PrintLine(4, "  <tr>")
        PrintLine(4, "    <td height=""89"" width=""125"">")
        PrintLine(4, "    </td>")
        PrintLine(4, "    <td height=""89"" width=""670"">")
        PrintLine(4, "      <div align=""center""><img src=""" & sImage & "htmlbanner.jpg"" width=""670"" height=""89""></div>")
        PrintLine(4, "    </td>")
        PrintLine(4, "  </tr>")
        PrintLine(4, "</table>")
        PrintLine(4, "<table width=""795"" border=""0"">")
        PrintLine(4, "  <tr>")
        PrintLine(4, "    <td width=""75"">")
        PrintLine(4, "      <div align=""center""><img src=""" & sLogo & League.GetLeagueLogoPath(1) & """ width=""125"" height=""125""></div>")
        PrintLine(4, "    </td>")
        PrintLine(4, "    <td width=""645"">")
        PrintLine(4, "      <div align=""center""><font face=""Slicker"" size=""5"">" & League.SeasonID & " " & League.GetLeagueName(0) & " Schedule</font></div>")
        PrintLine(4, "    </td>")
        PrintLine(4, "    <td width=""75"">")
        PrintLine(4, "      <div align=""center""><img src=""" & sLogo & League.GetLeagueLogoPath(2) & """ width=""125"" height=""125""></div>")
        PrintLine(4, "    </td>")
        PrintLine(4, "  </tr>")
        PrintLine(4, "</table>")
        PrintLine(4, "<br>")
        ' These nine links jump to named anchors (#october through #june) within the same page;
        ' they only work if the month sections written later emit anchors with those exact names.
        PrintLine(4, "      <TABLE border=0 style=""border-collapse: collapse"" bordercolor=""#111111"" cellpadding=""2"">")
        PrintLine(4, "        <TR>")
        PrintLine(4, "          <TD align=""center""><a style=""text-decoration: none"" href=""#october"">")
        PrintLine(4, "          <font face=""Verdana"" size=""1"" color=""#808080"">October</font></a></TD>")
        PrintLine(4, "          <TD align=""center""><a style=""text-decoration: none"" href=""#november"">")
        PrintLine(4, "          <font face=""Verdana"" size=""1"" color=""#808080"">November</font></a></TD>")
        PrintLine(4, "          <TD align=""center""><font face=""Verdana"" size=""1"" color=""#808080"">|</font></TD>")
        PrintLine(4, "          <TD align=""center""><a style=""text-decoration: none"" href=""#december"">")
        PrintLine(4, "          <font face=""Verdana"" size=""1"" color=""#808080"">December</font></a></TD>")
        PrintLine(4, "          <TD align=""center""><font face=""Verdana"" size=""1"" color=""#808080"">|</font></TD>")
        PrintLine(4, "          <TD align=""center""><a style=""text-decoration: none"" href=""#january"">")
        PrintLine(4, "          <font face=""Verdana"" size=""1"" color=""#808080"">January</font></a></TD>")
        PrintLine(4, "          <TD align=""center""><font face=""Verdana"" size=""1"" color=""#808080"">|</font></TD>")
        PrintLine(4, "          <TD align=""center""><a style=""text-decoration: none"" href=""#february"">")
        PrintLine(4, "          <font face=""Verdana"" size=""1"" color=""#808080"">February</font></a></TD>")
        PrintLine(4, "          <TD align=""center""><font face=""Verdana"" size=""1"" color=""#808080"">|</font></TD>")
        PrintLine(4, "          <TD align=""center""><a style=""text-decoration: none"" href=""#march"">")
        PrintLine(4, "          <font face=""Verdana"" size=""1"" color=""#808080"">March</font></a></TD>")
        PrintLine(4, "          <TD align=""center""><font face=""Verdana"" size=""1"" color=""#808080"">|</font></TD>")
        PrintLine(4, "          <TD align=""center""><a style=""text-decoration: none"" href=""#april"">")
        PrintLine(4, "          <font face=""Verdana"" size=""1"" color=""#808080"">April</font></a></TD>")
        PrintLine(4, "          <TD align=""center""><font face=""Verdana"" size=""1"" color=""#808080"">|</font></TD>")
        PrintLine(4, "          <TD align=""center""><a style=""text-decoration: none"" href=""#may"">")
        PrintLine(4, "          <font face=""Verdana"" size=""1"" color=""#808080"">May</font></a></TD>")
        PrintLine(4, "          <TD align=""center""><font face=""Verdana"" size=""1"" color=""#808080"">|</font></TD>")
        PrintLine(4, "          <TD align=""center""><a style=""text-decoration: none"" href=""#june"">")
        PrintLine(4, "          <font face=""Verdana"" size=""1"" color=""#808080"">June</font></a></TD>")
        PrintLine(4, "          </TR></TABLE>")
        PrintLine(4, "<p>")


        ' The nine iterations match the nine month links above. OutputMonth runs while file number
        ' 4 is open and receives sPath and sImage after their defaults have been resolved.
        For lCount = 1 To 9
            OutputMonth(lCount, sPath, sImage)
        Next lCount

        PrintLine(4, "</TR> ")
        PrintLine(4, "</body>")
        PrintLine(4)
        PrintLine(4, "</html>")
        FileClose(4)
        ' Only the schedule report increments iIncrements and calls frmPopup.MoveBar, and it does
        ' so after the file is closed; the transaction report does neither, so a caller counting
        ' steps gets one increment per schedule page only.
        iIncrements = iIncrements + 1
        frmPopup.MoveBar()
    End Sub
End Module
