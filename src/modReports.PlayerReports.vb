' Builds a static HTML player card for every entry in PlayerList, one file per player named by
' UniqueID, all written through file number 4. For each player an affiliation team number x is
' chosen first; it decides the logo, the colour of each section heading row and whether the header
' averages come from CurrentStatsList or DLeagueStatsList. The page then adds the scouting text
' from commish.coa, contract details, awards, and regular-season and playoff career tables that
' put in-memory current rows above archived rows read from working.pbb. PlayerList and the three
' stat lists are read by the same index, and iIncrements with frmPopup track progress. Defaults
' and the output folder are settled before commish.coa is opened, and when a page fails the Try
' block closes file 4 and the databases, then rethrows.
Partial Module modReports
    ''' <summary>
    ''' Writes one HTML page per player into the save's sPath folder, filled from the in-memory
    ''' lists, commish.coa and working.pbb. The parameters are ByRef. A caller that passes its own
    ''' variable holding an empty string gets that variable set to the default chosen below.
    ''' </summary>
    Public Sub CreatePlayerReport(Optional ByRef sPath As String = "", Optional ByRef sImage As String = "", Optional ByRef sLogo As String = "", Optional ByRef sBanner As String = "")
        ' i indexes PlayerList and, with the same value, CurrentStatsList, DLeagueStatsList and
        ' PlayoffStatsList, so one player's data lines up across all four lists.
        Dim i As Short
        ' x is the team number the page is dressed in. Values 1 to 48 pick a TeamList entry for
        ' the logo and heading colours. Any other value falls back to the league logo and black
        ' headings.
        Dim x As Short
        Dim y As Short
        Dim sSQL As String
        Dim dbModRep As DAO.Database
        Dim rs As DAO.Recordset
        Dim dbWorking As DAO.Database
        Dim rsWorking As DAO.Recordset
        Dim sTemp As String
        Dim sDummy As String
        Dim sURL As String
        Dim sFGPct As String
        Dim sSPG As String
        Dim sBPG As String
        Dim sTOPG As String
        Dim sTeamName As String
        ' iG holds the games count of one archived row and is the divisor for that row's made and
        ' attempted splits. It is set again on every row of both archive loops.
        Dim iG As Short
        Dim sCap As String
        Dim sNextCap As String

        ' An empty sLogo is replaced with the league's logo path. It is joined with no separator
        ' in front of each team or league logo path in the img tags, so its form must suit those
        ' paths.
        If sLogo = "" Then
            sLogo = League.GetLogoPath()
        End If
        If sBanner = "" Then
            sBanner = League.GetBannerPath()
        End If
        ' sPath is placed between the save-name folder and the file name, so it must start and end
        ' with a backslash, as this default does.
        If sPath = "" Then
            ' Example: with this default and a save named S, each page lands in the application
            ' folder under saves\S\HTML\ as the UniqueID followed by .html.
            sPath = "\HTML\"
        End If
        ' The banner src is sImage followed directly by htmlbanner.jpg, so sImage must end with
        ' "/". It is a relative URL, resolved from the folder the page is written to.
        If sImage = "" Then
            ' A page in saves\<save>\HTML\ that climbs three folders reaches the application
            ' folder, so this default points at HTML\images\ beside the application. The depth
            ' only matches the default sPath.
            sImage = "../../../HTML/images/"
        End If

        'check for directory
        'If dir is false then create dir
        If Dir(My.Application.Info.DirectoryPath & "\saves\" & League.GetSaveName(0) & sPath, vbDirectory) = "" Then
            ' Dir returns an empty string when the folder is missing, and MkDir is only called
            ' then, because MkDir raises an error on a folder that already exists. This runs
            ' before the Try, so a failure here leaves nothing open.
            MkDir(My.Application.Info.DirectoryPath & "\saves\" & League.GetSaveName(0) & sPath)
        End If

        ' Windows accepts the forward slash as a path separator, so this names the same saves
        ' folder that the other paths build with backslashes.
        sDummy = My.Application.Info.DirectoryPath & "/saves/commish.coa"
        ' commish.coa is opened once, shared and writable, and its connect string supplies the
        ' database password. It is reused by the scouting query for every player and closed only
        ' after the loop.
        dbModRep = DAODBEngine_definst.OpenDatabase(sDummy, False, False, ";pwd=DB_PASSWORD")
        ' The Try begins only after commish.coa has opened, so the Finally below always has an
        ' open dbModRep to close.
        Try

        ' The same index i reads PlayerList, CurrentStatsList, DLeagueStatsList and
        ' PlayoffStatsList. The three stat lists must therefore hold one entry per player, in the
        ' same order, and be at least as long as PlayerList. The counter is a Short, so a
        ' PlayerList.Count above 32767 cannot be looped over. With an empty list no page is
        ' written, but the folder is still created and the database is still opened and closed.
        For i = 1 To PlayerList.Count()

            ' File number 4 is used for every page and must not be open elsewhere when this runs.
            ' Each page is named from UniqueID, and OpenMode.Output replaces any existing page of
            ' that name.
            FileOpen(4, My.Application.Info.DirectoryPath & "\saves\" & League.GetSaveName(0) & sPath & CStr(PlayerList.Item(i).UniqueID) & ".html", OpenMode.Output)

            'sets affiliation
            If PlayerList.Item(i).TeamID <= 32 And PlayerList.Item(i).Inactive = True Then
                ' An inactive player on teams 1 to 32 is shown under that team's affiliate. For
                ' example, TeamID 5 with AffilID 37 gives x = 37, so the logo, heading colours and
                ' header averages come from team 37 and from DLeagueStatsList.
                x = TeamList.Item(PlayerList.Item(i).TeamID).AffilID
            Else
                ' Active players, and any TeamID above 32, use TeamID directly; a value outside 1
                ' to 48 then gets the league logo and black headings.
                x = PlayerList.Item(i).TeamID
            End If

            ' The page is built top to bottom in one pass: head, banner and bio block, scouting
            ' report, contract, awards, season stats and playoff stats.
            PrintLine(4, "<html>")
            ' PrintLine with only the file number writes an empty line, which spaces out the
            ' generated source.
            PrintLine(4)

            PrintLine(4, "<head>")
            ' The title carries the first name, a space and the last name, the same order used in
            ' the heading line further down.
            PrintLine(4, "<title> Player Card - " & PlayerList.Item(i).GetFirstName & " " & PlayerList.Item(i).GetLastName & "</title>")
            PrintLine(4, "<meta http-equiv=""Content-Type"" content=""text/html; charset=windows-1252"">")
            PrintLine(4, "</head>")
            PrintLine(4)

            PrintLine(4, "<body>")
            PrintLine(4)
            ' The outer width of 795 is the sum of the two columns: 125 for the logo and 670 for
            ' the banner.
            PrintLine(4, "<table width=""795"" border=""0"">")
            PrintLine(4, " <tr>")
            ' The left banner cell stays empty so the 670-pixel banner sits above the column that
            ' later holds the name and averages.
            PrintLine(4, "    <td height=""89"" width=""125"">")
            PrintLine(4, "    </td>")
            PrintLine(4, "    <td height=""89"" width=""670"">")
            ' The banner is drawn at a fixed 670 by 89 pixels whatever the image's own size.
            PrintLine(4, "      <div align=""center""><img src=""" & sImage & "htmlbanner.jpg"" width=""670"" height=""89""></div>")
            PrintLine(4, "    </td>")
            PrintLine(4, "  </tr>")
            ' The second row pairs the logo cell with a nested table holding the name, the team
            ' line and the header averages.
            PrintLine(4, "  <tr>")
            PrintLine(4, "    <td height=""63"" width=""125"">")

            ' Any x outside 1 to 48 falls back to the league logo, so TeamList is only indexed
            ' here with values in that range.
            If x > 0 And x <= 48 Then
                ' The team logo is sLogo followed by the logo path of the team at index x.
                PrintLine(4, "      <div align=""center""><img src=""" & sLogo & TeamList.Item(x).GetLogoPath & """ width=""125"" height=""125""></div>")
            Else
                ' League.GetLeagueLogoPath(1) supplies the fallback logo, also prefixed with
                ' sLogo.
                PrintLine(4, "      <div align=""center""><img src=""" & sLogo & League.GetLeagueLogoPath(1) & """ width=""125"" height=""125""></div>")
            End If
            PrintLine(4, "    </td>")
            PrintLine(4, "    <td height=""92"" width=""670"">")
            ' This inner table has a single column; its rows carry the name line, then the
            ' coloured team and bio line.
            PrintLine(4, "      <table width=""100%"" border=""0"">")
            PrintLine(4, "        <tr>")
            ' The name line joins the jersey number, full name and the position text returned by
            ' ConvertPosition.
            PrintLine(4, "          <td height=""35""><font size=""5""><b><font face=""Verdana"" color=""#000000"">#" & PlayerList.Item(i).JerseyNum & " " & PlayerList.Item(i).GetFirstName & " " & PlayerList.Item(i).GetLastName & " - " & ConvertPosition(PlayerList.Item(i).Position) & "</font></b></td>")
            PrintLine(4, "        </tr>")
            ' Heading text on these coloured rows is always white, so a row without a team colour
            ' gets black instead. ColorToHex's result goes into the attribute without quotes, so it
            ' must contain no spaces.
            If x > 0 And x <= 48 Then
                ' ColorToHex turns the affiliation team's PrimeColor into the bgcolor value for
                ' the team and bio row.
                PrintLine(4, "        <tr bgcolor=" & ColorToHex(TeamList.Item(x).PrimeColor) & ">")
            Else 'This is for FAs, so they dont have a background color to it on their profile.
                ' Black is used whenever x is outside 1 to 48, which keeps the white text
                ' readable.
                PrintLine(4, "        <tr bgcolor=""#000000"">")
            End If


            ' The team name is read from TeamID, not from x. An inactive player shown under an
            ' affiliate therefore still carries the parent team's name, while the logo and colours
            ' beside it belong to the affiliate.
            If PlayerList.Item(i).TeamID > 0 And PlayerList.Item(i).TeamID <= 48 Then
                ' This cell opens here and is closed at the end of the bio line below. Both
                ' branches here and both draft branches must keep that pairing.
                PrintLine(4, "          <td height=""15""><font size=""2""><b><font face=""Verdana"" color=""#FFFFFF"">" & UCase(TeamList.Item(PlayerList.Item(i).TeamID).GetCityName) & " " & UCase(TeamList.Item(PlayerList.Item(i).TeamID).GetTeamName) & "<br>")
            Else
                ' Any TeamID outside 1 to 48 prints FREE AGENT in place of the upper-cased city
                ' and team name.
                PrintLine(4, "          <td height=""15""><font size=""2""><b><font face=""Verdana"" color=""#FFFFFF"">" & "FREE AGENT" & "<br>")
            End If

            ' A DraftRound of 0 or less prints "Not Drafted" and leaves out the pick number.
            If PlayerList.Item(i).DraftRound > 0 Then
                ' Bio line for a drafted player, for example: <height> - 220 lbs. - 24 years old -
                ' 3 years exp. - (Drafted Round 2 : Pick 14). GetDisplayHeight supplies the height
                ' text and GetExperience is called with 1.
                PrintLine(4, "" & PlayerList.Item(i).GetDisplayHeight & " - " & CStr(PlayerList.Item(i).Weight) & " lbs. - " & CStr(PlayerList.Item(i).Age) & " years old - " & CStr(PlayerList.Item(i).GetExperience(1)) & " years exp. - (Drafted Round " & CStr(PlayerList.Item(i).DraftRound) & " : Pick " & CStr(PlayerList.Item(i).DraftPick) & ")</b></font></td>")
            Else
                ' Same bio fields, ending in (Not Drafted); DraftPick is not read on this path.
                PrintLine(4, "" & PlayerList.Item(i).GetDisplayHeight & " - " & CStr(PlayerList.Item(i).Weight) & " lbs. - " & CStr(PlayerList.Item(i).Age) & " years old - " & CStr(PlayerList.Item(i).GetExperience(1)) & " years exp. - (Not Drafted)</b></font></td>")
            End If

            PrintLine(4, "        </tr>")
            ' This closes the name table. The next table lays out five labels above five averages.
            PrintLine(4, "      </table>")
            PrintLine(4, "      <table width=""100%"" border=""0"">")
            PrintLine(4, "        <tr>")
            PrintLine(4, "          <td>")
            ' The labels PPG, RPG, APG, BPG and SPG must stay in the same order as the values
            ' written by both branches below.
            PrintLine(4, "            <div align=""center""><font face=""Verdana"" size=""3""><b>PPG</b></font></div>")
            PrintLine(4, "          </td>")
            PrintLine(4, "          <td>")
            PrintLine(4, "            <div align=""center""><font face=""Verdana"" size=""3""><b>RPG</b></font></div>")
            PrintLine(4, "          </td>")
            PrintLine(4, "          <td>")
            PrintLine(4, "            <div align=""center""><font face=""Verdana"" size=""3""><b>APG</b></font></div>")
            PrintLine(4, "          </td>")
            PrintLine(4, "          <td>")
            PrintLine(4, "            <div align=""center""><font face=""Verdana"" size=""3""><b>BPG</b></font></div>")
            PrintLine(4, "          </td>")
            PrintLine(4, "          <td>")
            PrintLine(4, "            <div align=""center""><font face=""Verdana"" size=""3""><b>SPG</b></font></div>")
            PrintLine(4, "          </td>")
            PrintLine(4, "        </tr>")
            PrintLine(4, "        <tr>")
            ' This opens the first value cell. Each branch below writes its content, closes it and
            ' writes the other four cells, so both branches must keep the same shape.
            PrintLine(4, "          <td>")
            ' IDs 33 to 48 take the header averages from DLeagueStatsList. IDs of 32 and below,
            ' including 0, and anything above 48 take them from CurrentStatsList. Unlike the stat
            ' rows further down, these five numbers are printed even when the player has played no
            ' games.
            If x <= 32 Or x > 48 Then
                'Current Stats handler
                PrintLine(4, "            <div align=""center""><font face=""Verdana"" size=""4""><b>" & Format(CurrentStatsList.Item(i).PPG, "0.0") & "</b></font></div>")
                PrintLine(4, "          </td>")
                PrintLine(4, "          <td>")
                ' Format with "0.0" rounds to one decimal, so 7.26 prints as 7.3 and 10 prints as
                ' 10.0.
                PrintLine(4, "            <div align=""center""><font face=""Verdana"" size=""4""><b>" & Format(CurrentStatsList.Item(i).RPG, "0.0") & "</b></font></div>")
                PrintLine(4, "          </td>")
                PrintLine(4, "          <td>")
                PrintLine(4, "            <div align=""center""><font face=""Verdana"" size=""4""><b>" & Format(CurrentStatsList.Item(i).APG, "0.0") & "</b></font></div>")
                PrintLine(4, "          </td>")
                PrintLine(4, "          <td>")
                PrintLine(4, "            <div align=""center""><font face=""Verdana"" size=""4""><b>" & Format(CurrentStatsList.Item(i).BPG, "0.0") & "</b></font></div>")
                PrintLine(4, "          </td>")
                PrintLine(4, "          <td>")
                PrintLine(4, "            <div align=""center""><font face=""Verdana"" size=""4""><b>" & Format(CurrentStatsList.Item(i).SPG, "0.0") & "</b></font></div>")
                PrintLine(4, "          </td>")
            Else
                ' D-League averages, read with the same index i, for an x from 33 to 48.
                PrintLine(4, "            <div align=""center""><font face=""Verdana"" size=""4""><b>" & Format(DLeagueStatsList.Item(i).PPG, "0.0") & "</b></font></div>")
                PrintLine(4, "          </td>")
                PrintLine(4, "          <td>")
                PrintLine(4, "            <div align=""center""><font face=""Verdana"" size=""4""><b>" & Format(DLeagueStatsList.Item(i).RPG, "0.0") & "</b></font></div>")
                PrintLine(4, "          </td>")
                PrintLine(4, "          <td>")
                PrintLine(4, "            <div align=""center""><font face=""Verdana"" size=""4""><b>" & Format(DLeagueStatsList.Item(i).APG, "0.0") & "</b></font></div>")
                PrintLine(4, "          </td>")
                PrintLine(4, "          <td>")
                PrintLine(4, "            <div align=""center""><font face=""Verdana"" size=""4""><b>" & Format(DLeagueStatsList.Item(i).BPG, "0.0") & "</b></font></div>")
                PrintLine(4, "          </td>")
                PrintLine(4, "          <td>")
                PrintLine(4, "            <div align=""center""><font face=""Verdana"" size=""4""><b>" & Format(DLeagueStatsList.Item(i).SPG, "0.0") & "</b></font></div>")
                PrintLine(4, "          </td>")
            End If
            ' Closes the averages row and table, then the right-hand cell, the logo row and the
            ' outer banner table.
            PrintLine(4, "        </tr>")
            PrintLine(4, "      </table>")
            PrintLine(4, "    </td>")
            PrintLine(4, "  </tr>")
            PrintLine(4, "</table>")

            ' Two line breaks separate the top block from the scouting section.
            PrintLine(4, "<br>")
            PrintLine(4, "<br>")

            'Start table with scouting report
            PrintLine(4, "<table border=0 style=""border-collapse: collapse"" bordercolor=""#111111"" cellpadding=""0"" cellspacing=""0"" width=675>")
            ' The heading colour follows the same x rule as the team line: team colour for 1 to
            ' 48, black otherwise.
            If x > 0 And x <= 48 Then
                PrintLine(4, "  <tr bgcolor=" & ColorToHex(TeamList.Item(x).PrimeColor) & ">")
            Else
                PrintLine(4, "  <tr bgcolor=""#000000"">")
            End If

            PrintLine(4, "    <td align=center height=""7"">")
            ' The heading row holds one cell; the report text sits in a nested one-row table in
            ' the next row.
            PrintLine(4, "      <div align=""left""><font size=""1""><b> <font face=""Verdana"" color=""#FFFFFF"" size=""2"">Scouting Report </font></b></font></div>")
            PrintLine(4, "    </td>")
            PrintLine(4, "  </tr>")
            PrintLine(4, "  <tr>")
            PrintLine(4, "    <td align=center height=""4"">")
            PrintLine(4, "      <div align=""left"">")
            PrintLine(4, "        <table width=""100%"" border=""0"">")
            PrintLine(4, "          <tr>")
            ' The scouting report is found in commish.coa by matching PlayerID against RookieID,
            ' while awards and stats are found in working.pbb by UniqueID. A matching row must
            ' exist, because reading Fields on an empty recordset raises an error.
            rs = dbModRep.OpenRecordset("SELECT * FROM Players WHERE RookieID = " & PlayerList.Item(i).PlayerID)


            'Scouting report item
            If Not IsDBNull(rs.Fields("Weaknesses").Value) AndAlso rs.Fields("Weaknesses").Value <> "" Then
                ' With Weaknesses present, the cell reads Strengths, a run of six dots, then
                ' Weaknesses, all on one bold line.
                PrintLine(4, "            <td height=""9""><font face=""Verdana"" size=""1""><b><font size=""2"">" + rs.Fields("Strengths").Value + " ...... " + rs.Fields("Weaknesses").Value + "</font></b></font> </td>")
            Else
                ' When Weaknesses is Null or empty, only Strengths is shown.
                PrintLine(4, "            <td height=""9""><font face=""Verdana"" size=""1""><b><font size=""2"">" + rs.Fields("Strengths").Value + "</font></b></font> </td>")
            End If

            'End table
            rs.Close()
            ' The recordset is already closed at this point, before the tags that end the scouting
            ' table; dbModRep stays open for the next player's query.
            PrintLine(4, "          </tr>")
            PrintLine(4, "        </table>")
            PrintLine(4, "      </div>")
            PrintLine(4, "    </td>")
            PrintLine(4, "  </tr>")
            PrintLine(4, "</table>")

            'Start table with contract

            PrintLine(4, "<br>")

            ' sCap holds the "Extension Eligible" answer, and sNextCap holds the "Option Eligible"
            ' answer printed below.
            If PlayerList.Item(i).CanBeExtended Then
                ' CanBeExtended alone decides the Extension Eligible answer.
                sCap = "Yes"
            Else
                sCap = "No"
            End If


            ' Option eligibility needs the rookie option to be both available and not yet taken;
            ' if either fails, the answer is "No".
            If PlayerList.Item(i).RookieOptionAvailable = True And PlayerList.Item(i).RookieOptionTaken = False Then
                ' Example: an option that is available and not taken gives Yes; one that is
                ' available but already taken gives No, as does one that is not available.
                sNextCap = "Yes"
            Else
                sNextCap = "No"
            End If

            ' Contract table: a heading row, then one row holding a line of flags and a seven-row
            ' salary table.
            PrintLine(4, "<table width=675 border=0 style=""border-collapse: collapse"" bordercolor=""#111111"" cellpadding=""0"" cellspacing=""0"">")
            If x > 0 And x <= 48 Then
                PrintLine(4, "  <tr bgcolor=" & ColorToHex(TeamList.Item(x).PrimeColor) & ">")
            Else
                PrintLine(4, "  <tr bgcolor=""#000000"">")
            End If

            PrintLine(4, "    <td align=center>")
            PrintLine(4, "      <div align=""left""><font size=""1""><b> <font face=""Verdana"" color=""#FFFFFF"" size=""2"">Contract Information </font></b></font></div>")
            PrintLine(4, "    </td>")
            PrintLine(4, "  </tr>")
            PrintLine(4, "  <tr>")
            PrintLine(4, "    <td align=center height=""116"">")
            PrintLine(4, "      <div align=""left"">")
            PrintLine(4, "        <table width=""100%"" border=""0"">")

            PrintLine(4, "          <tr>")

            ' Example line: Bird Years : 2 / Extension Eligible : No / Option Eligible : Yes.
            ' BirdYears is printed as stored.
            PrintLine(4, "            <td><font face=""Verdana"" size=""2""> Bird Years : " & CStr(PlayerList.Item(i).BirdYears) & " / Extension Eligible : " & sCap & " / Option Eligible : " & sNextCap & "</font></td>")
            PrintLine(4, "          </tr>")
            PrintLine(4, "        </table>")

            ' The salary table takes 75 percent of the width, split into 11 percent for labels and
            ' 89 percent for amounts.
            PrintLine(4, "        <table width=""75%"" border=""0"">")

            PrintLine(4, "          <tr>")
            PrintLine(4, "            <td width=""11%""><font face=""Verdana"" size=""2"">Year 1:</font></td>")
            ' "$0,000" groups thousands and pads to at least four digits. For example, 1250000
            ' prints as $1,250,000, 500 as $0,500 and an empty year as $0,000. All seven years are
            ' always printed, whatever the contract length.
            PrintLine(4, "            <td width=""89%""><font face=""Verdana"" size=""2"">" & Format(PlayerList.Item(i).GetContractYear(1), "$0,000") & "</font></td>")
            PrintLine(4, "          </tr>")

            PrintLine(4, "          <tr>")
            PrintLine(4, "            <td width=""11%""><font face=""Verdana"" size=""2"">Year 2:</font></td>")
            ' Each row reads GetContractYear with its own number, 1 through 7, in the same order
            ' as the labels.
            PrintLine(4, "            <td width=""89%""><font face=""Verdana"" size=""2"">" & Format(PlayerList.Item(i).GetContractYear(2), "$0,000") & "</font></td>")
            PrintLine(4, "          </tr>")

            PrintLine(4, "          <tr>")
            PrintLine(4, "            <td width=""11%""><font face=""Verdana"" size=""2"">Year 3:</font></td>")
            PrintLine(4, "            <td width=""89%""><font face=""Verdana"" size=""2"">" & Format(PlayerList.Item(i).GetContractYear(3), "$0,000") & "</font></td>")
            PrintLine(4, "          </tr>")

            PrintLine(4, "          <tr>")
            PrintLine(4, "            <td width=""11%""><font face=""Verdana"" size=""2"">Year 4:</font></td>")
            PrintLine(4, "            <td width=""89%""><font face=""Verdana"" size=""2"">" & Format(PlayerList.Item(i).GetContractYear(4), "$0,000") & "</font></td>")
            PrintLine(4, "          </tr>")

            PrintLine(4, "          <tr>")
            PrintLine(4, "            <td width=""11%""><font face=""Verdana"" size=""2"">Year 5:</font></td>")
            PrintLine(4, "            <td width=""89%""><font face=""Verdana"" size=""2"">" & Format(PlayerList.Item(i).GetContractYear(5), "$0,000") & "</font></td>")
            PrintLine(4, "          </tr>")

            PrintLine(4, "          <tr>")
            PrintLine(4, "            <td width=""11%""><font face=""Verdana"" size=""2"">Year 6:</font></td>")
            PrintLine(4, "            <td width=""89%""><font face=""Verdana"" size=""2"">" & Format(PlayerList.Item(i).GetContractYear(6), "$0,000") & "</font></td>")
            PrintLine(4, "          </tr>")

            PrintLine(4, "          <tr>")
            PrintLine(4, "            <td width=""11%""><font face=""Verdana"" size=""2"">Year 7:</font></td>")
            ' Year 7 is the last row, so a different number of contract years means adding or
            ' removing rows by hand.
            PrintLine(4, "            <td width=""89%""><font face=""Verdana"" size=""2"">" & Format(PlayerList.Item(i).GetContractYear(7), "$0,000") & "</font></td>")
            PrintLine(4, "          </tr>")

            ' These lines close the salary table, its div, the cell, the row and the contract
            ' table.
            PrintLine(4, "        </table>")
            PrintLine(4, "      </div>")
            PrintLine(4, "    </td>")
            PrintLine(4, "  </tr>")
            PrintLine(4, "</table>")

            'End table with contract

            PrintLine(4, "<br>")

            'Start table with awards
            PrintLine(4, "<table border=0 style=""border-collapse: collapse"" bordercolor=""#111111"" cellpadding=""0"" cellspacing=""0"" width=675>")
            ' The awards heading uses the same x colour rule as the other sections.
            If x > 0 And x <= 48 Then
                PrintLine(4, "  <tr bgcolor=" & ColorToHex(TeamList.Item(x).PrimeColor) & ">")
            Else
                PrintLine(4, "  <tr bgcolor=""#000000"">")
            End If

            PrintLine(4, "    <td align=center height=""7"">")
            PrintLine(4, "      <div align=""left""><font size=""1""><b> <font face=""Verdana"" color=""#FFFFFF"" size=""2"">Career Awards</font></b></font></div>")
            PrintLine(4, "    </td>")
            PrintLine(4, "  </tr>")
            PrintLine(4, "  <tr>")
            PrintLine(4, "    <td align=center height=""4"">")
            PrintLine(4, "      <div align=""left"">")
            PrintLine(4, "        <table width=""100%"" border=""0"">")
            PrintLine(4, "          <tr>")
            ' One cell holds every award line; the two font tags opened here stay open through the
            ' awards loop.
            PrintLine(4, "            <td height=""9""><font face=""Verdana"" size=""1""><font size=""2"">")

            ' working.pbb is opened exclusive and read-only, and each section closes it before the
            ' next section reopens it, so it is opened three times per player. While it is held
            ' exclusively, other connections to the file are refused.
            dbWorking = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", True, True)
            ' Awards are listed newest season first, one per line. With no awards the cell is left
            ' empty.
            rsWorking = dbWorking.OpenRecordset("SELECT Season, AwardName FROM Awards Where PlayerID = " & CStr(PlayerList.Item(i).UniqueID) & " ORDER BY Season Desc")

            Do While rsWorking.EOF = False
                ' Each line is a space, the season, a dash and the award name, ending in a line
                ' break so every award sits on its own line.
                PrintLine(4, " " & CStr(rsWorking.Fields("Season").Value) & " - " + rsWorking.Fields("AwardName").Value + "<br>")
                rsWorking.MoveNext()
            Loop
            ' Both the recordset and the database are closed before the seasons section reopens
            ' working.pbb exclusively.
            rsWorking.Close()
            dbWorking.Close()

            ' Closes the two font tags and the cell opened before the awards query.
            PrintLine(4, "             </font></font></td>")
            PrintLine(4, "          </tr>")
            PrintLine(4, "        </table>")
            PrintLine(4, "      </div>")
            PrintLine(4, "    </td>")
            PrintLine(4, "  </tr>")
            PrintLine(4, "</table>")

            'End table with awards

            PrintLine(4, "<br>")

            'Start table with season stats
            PrintLine(4, "<table width=""795"" border=""0"">")

            ' The Career Stats heading is coloured by x like the other sections.
            If x > 0 And x <= 48 Then
                PrintLine(4, "  <tr bgcolor=" & ColorToHex(TeamList.Item(x).PrimeColor) & ">")
            Else 'This is for FAs, so they dont have a background color to it on their profile.
                PrintLine(4, "  <tr bgcolor=""#000000"">")
            End If

            PrintLine(4, "    <td align=center height=""7"">")
            PrintLine(4, "      <div align=""left""><font size=""1""><b><font face=""Verdana"" color=""#FFFFFF"" size=""2"">Career Stats</font></b></font></div>")
            PrintLine(4, "    </td>")
            PrintLine(4, "  </tr>")
            PrintLine(4, "  <tr>")
            PrintLine(4, "    <td height=""4"">")
            ' This nested table holds the 19-column header and every data row.
            PrintLine(4, "      <table width=""100%"" border=""0"">")

            ' This header defines 19 columns. Every data row written below, whether current,
            ' D-League or archived, must emit the same 19 cells in this order or the columns shift
            ' under the wrong headings.
            PrintLine(4, "        <tr>")
            ' The widths add up to 100 percent: eleven 4 percent columns, 15 for Team, 7 for each
            ' of the three made-attempted pairs, and 5 for each percentage and for PTS, so 44 + 15
            ' + 21 + 20 = 100.
            PrintLine(4, "          <td width=""4%"">")
            PrintLine(4, "            <div align=""center""><b><font size=""1"">YR</font></b></div>")
            PrintLine(4, "          </td>")
            PrintLine(4, "          <td width=""15%"">")
            PrintLine(4, "           <div align=""center""><b><font size=""1"">Team</font></b></div>")
            PrintLine(4, "          </td>")
            PrintLine(4, "          <td width=""4%"">")
            PrintLine(4, "            <div align=""center""><b><font size=""1"">G</font></b></div>")
            PrintLine(4, "          </td>")
            PrintLine(4, "          <td width=""4%"">")
            PrintLine(4, "            <div align=""center""><b><font size=""1"">GS</font></b></div>")
            PrintLine(4, "          </td>")
            PrintLine(4, "          <td width=""4%"">")
            PrintLine(4, "           <div align=""center""><b><font size=""1"">MIN</font></b></div>")
            PrintLine(4, "          </td>")
            PrintLine(4, "          <td width=""7%"">")
            PrintLine(4, "            <div align=""center""><b><font size=""1"">FG</font></b></div>")
            PrintLine(4, "          </td>")
            PrintLine(4, "          <td width=""5%"">")
            PrintLine(4, "            <div align=""center""><b><font size=""1"">FG%</font></b></div>")
            PrintLine(4, "          </td>")
            PrintLine(4, "          <td width=""7%"">")
            PrintLine(4, "            <div align=""center""><b><font size=""1"">3P</font></b></div>")
            PrintLine(4, "         </td>")
            PrintLine(4, "          <td width=""5%"">")
            PrintLine(4, "            <div align=""center""><b><font size=""1"">3P%</font></b></div>")
            PrintLine(4, "          </td>")
            PrintLine(4, "          <td width=""7%"">")
            PrintLine(4, "            <div align=""center""><b><font size=""1"">FT</font></b></div>")
            PrintLine(4, "          </td>")
            PrintLine(4, "          <td width=""5%"">")
            PrintLine(4, "            <div align=""center""><b><font size=""1"">FT%</font></b></div>")
            PrintLine(4, "          </td>")
            PrintLine(4, "          <td width=""4%"">")
            PrintLine(4, "            <div align=""center""><b><font size=""1"">STL</font></b></div>")
            PrintLine(4, "          </td>")
            PrintLine(4, "          <td width=""4%"">")
            PrintLine(4, "            <div align=""center""><b><font size=""1"">BLK</font></b></div>")
            PrintLine(4, "          </td>")
            PrintLine(4, "          <td width=""4%"">")
            PrintLine(4, "            <div align=""center""><b><font size=""1"">TO</font></b></div>")
            PrintLine(4, "          </td>")
            PrintLine(4, "          <td width=""4%"">")
            PrintLine(4, "            <div align=""center""><b><font size=""1"">OFF</font></b></div>")
            PrintLine(4, "          </td>")
            PrintLine(4, "          <td width=""4%"">")
            PrintLine(4, "            <div align=""center""><b><font size=""1"">DEF</font></b></div>")
            PrintLine(4, "          </td>")
            PrintLine(4, "          <td width=""4%"">")
            PrintLine(4, "            <div align=""center""><b><font size=""1"">TOT</font></b></div>")
            PrintLine(4, "          </td>")
            PrintLine(4, "          <td width=""4%"">")
            PrintLine(4, "            <div align=""center""><b><font size=""1"">AST</font></b></div>")
            PrintLine(4, "          </td>")
            PrintLine(4, "          <td width=""5%"">")
            PrintLine(4, "            <div align=""center""><b><font size=""1"">PTS</font></b></div>")
            PrintLine(4, "          </td>")
            PrintLine(4, "        </tr>")

            'Current Stat Handler
            Dim mystuff As clsStat

            ' The live season's row is written only when the player has appeared in a game. It
            ' goes above the archived rows, which keeps the table in newest-first order. Its Team
            ' column shows the league name rather than a team.
            If CurrentStatsList.Item(i).G > 0 Then
                ' mystuff gives the row cells below a short name for this player's current-season
                ' entry.
                mystuff = CurrentStatsList.Item(i)


                PrintLine(4, "        <tr>")
                PrintLine(4, "          <td>")
                ' The current rows carry League.SeasonID as their year, while archived rows carry
                ' their own stored SeasonID.
                PrintLine(4, "            <div align=""center""><font size=""2"">" & League.SeasonID & "</font></div>")
                PrintLine(4, "          </td>")
                ' The Team column shows GetLeagueName(1), the same name used for the current
                ' playoff row.
                PrintLine(4, "          <td><font size=""2"">" & League.GetLeagueName(1) & "</font></td>")
                PrintLine(4, "          <td>")
                ' G and GS print as whole numbers with no formatting.
                PrintLine(4, "            <div align=""right""><font size=""2"">" & mystuff.G & "</font></div>")
                PrintLine(4, "          </td>")
                PrintLine(4, "          <td>")
                PrintLine(4, "            <div align=""right""><font size=""2"">" & mystuff.GS & "</font></div>")
                PrintLine(4, "          </td>")
                PrintLine(4, "          <td>")
                ' MPG is printed as stored, to one decimal.
                PrintLine(4, "            <div align=""right""><font size=""2"">" & Format(mystuff.MPG, "0.0") & "</font></div>")
                PrintLine(4, "          </td>")
                PrintLine(4, "          <td>")
                ' Made and attempted counts are treated as season totals and divided by games
                ' here, while every other column is printed as already averaged. The G > 0 test
                ' above keeps this from dividing by zero. Example: 180 FGM and 405 FGA over 30
                ' games print as 6.0-13.5.
                PrintLine(4, "            <div align=""right""><font size=""2"">" & Format((mystuff.FGM / mystuff.G), "0.0") & "-" & Format((mystuff.FGA / mystuff.G), "0.0") & "</font></div>")
                PrintLine(4, "          </td>")
                PrintLine(4, "          <td>")
                ' ".000" shows three decimals with no leading zero. For example, 0.4567 prints as
                ' .457, while 1 prints as 1.000.
                PrintLine(4, "            <div align=""right""><font size=""2"">" & Format(mystuff.FGPct, ".000") & "</font></div>")
                PrintLine(4, "          </td>")
                PrintLine(4, "          <td>")
                ' Three-pointers follow the same rule: 45 made and 120 attempted over 30 games
                ' print as 1.5-4.0.
                PrintLine(4, "            <div align=""right""><font size=""2"">" & Format((mystuff.FG3PM / mystuff.G), "0.0") & "-" & Format((mystuff.FG3PA / mystuff.G), "0.0") & "</font></div>")
                PrintLine(4, "          </td>")
                PrintLine(4, "          <td>")
                PrintLine(4, "            <div align=""right""><font size=""2"">" & Format(mystuff.FG3PPct, ".000") & "</font></div>")
                PrintLine(4, "          </td>")
                PrintLine(4, "          <td>")
                ' Free throws likewise: 90 made and 120 attempted over 30 games print as 3.0-4.0.
                PrintLine(4, "            <div align=""right""><font size=""2"">" & Format((mystuff.FTM / mystuff.G), "0.0") & "-" & Format((mystuff.FTA / mystuff.G), "0.0") & "</font></div>")
                PrintLine(4, "          </td>")
                PrintLine(4, "          <td>")
                PrintLine(4, "            <div align=""right""><font size=""2"">" & Format(mystuff.FTPct, ".000") & "</font></div>")
                PrintLine(4, "          </td>")
                PrintLine(4, "          <td>")
                ' From here the cells run STL, BLK, TO, OFF, DEF, TOT, AST and PTS, matching the
                ' header, by reading SPG, BPG, TOPG, ORPG, dRPG, RPG, APG and PPG in that order.
                PrintLine(4, "            <div align=""right""><font size=""2"">" & Format(mystuff.SPG, "0.0") & "</font></div>")
                PrintLine(4, "          </td>")
                PrintLine(4, "          <td>")
                PrintLine(4, "            <div align=""right""><font size=""2"">" & Format(mystuff.BPG, "0.0") & "</font></div>")
                PrintLine(4, "          </td>")
                PrintLine(4, "          <td>")
                PrintLine(4, "            <div align=""right""><font size=""2"">" & Format(mystuff.TOPG, "0.0") & "</font></div>")
                PrintLine(4, "          </td>")
                PrintLine(4, "          <td>")
                PrintLine(4, "            <div align=""right""><font size=""2"">" & Format(mystuff.ORPG, "0.0") & "</font></div>")
                PrintLine(4, "          </td>")
                PrintLine(4, "          <td>")
                PrintLine(4, "            <div align=""right""><font size=""2"">" & Format(mystuff.dRPG, "0.0") & "</font></div>")
                PrintLine(4, "          </td>")
                PrintLine(4, "          <td>")
                PrintLine(4, "            <div align=""right""><font size=""2"">" & Format(mystuff.RPG, "0.0") & "</font></div>")
                PrintLine(4, "          </td>")

                PrintLine(4, "          <td>")
                PrintLine(4, "            <div align=""right""><font size=""2"">" & Format(mystuff.APG, "0.0") & "</font></div>")
                PrintLine(4, "          </td>")

                PrintLine(4, "          <td>")
                PrintLine(4, "            <div align=""right""><font size=""2"">" & Format(mystuff.PPG, "0.0") & "</font></div>")
                PrintLine(4, "          </td>")
                PrintLine(4, "        </tr>")

                ' The variable is cleared before the D-League block may assign it again.
                mystuff = Nothing

            End If

            'DLeague Stat Handler
            If DLeagueStatsList.Item(i).G > 0 Then
                ' A player with D-League games gets a second row with the same SeasonID, placed
                ' after the main-league row and labelled with GetLeagueName(2).
                mystuff = DLeagueStatsList.Item(i)

                PrintLine(4, "        <tr>")
                PrintLine(4, "          <td>")
                PrintLine(4, "            <div align=""center""><font size=""2"">" & League.SeasonID & "</font></div>")
                PrintLine(4, "          </td>")
                PrintLine(4, "          <td><font size=""2"">" & League.GetLeagueName(2) & "</font></td>")
                PrintLine(4, "          <td>")
                ' Apart from the Team cell, the D-League row repeats the current row cell for
                ' cell, so the two blocks must be edited together.
                PrintLine(4, "            <div align=""right""><font size=""2"">" & mystuff.G & "</font></div>")
                PrintLine(4, "          </td>")
                PrintLine(4, "          <td>")
                PrintLine(4, "            <div align=""right""><font size=""2"">" & mystuff.GS & "</font></div>")
                PrintLine(4, "          </td>")
                PrintLine(4, "          <td>")
                PrintLine(4, "            <div align=""right""><font size=""2"">" & Format(mystuff.MPG, "0.0") & "</font></div>")
                PrintLine(4, "          </td>")
                PrintLine(4, "          <td>")
                ' The G > 0 test guarding this block keeps these divisions defined as well.
                PrintLine(4, "            <div align=""right""><font size=""2"">" & Format((mystuff.FGM / mystuff.G), "0.0") & "-" & Format((mystuff.FGA / mystuff.G), "0.0") & "</font></div>")
                PrintLine(4, "          </td>")
                PrintLine(4, "          <td>")
                PrintLine(4, "            <div align=""right""><font size=""2"">" & Format(mystuff.FGPct, ".000") & "</font></div>")
                PrintLine(4, "          </td>")
                PrintLine(4, "          <td>")
                PrintLine(4, "            <div align=""right""><font size=""2"">" & Format((mystuff.FG3PM / mystuff.G), "0.0") & "-" & Format((mystuff.FG3PA / mystuff.G), "0.0") & "</font></div>")
                PrintLine(4, "          </td>")
                PrintLine(4, "          <td>")
                PrintLine(4, "            <div align=""right""><font size=""2"">" & Format(mystuff.FG3PPct, ".000") & "</font></div>")
                PrintLine(4, "          </td>")
                PrintLine(4, "          <td>")
                PrintLine(4, "            <div align=""right""><font size=""2"">" & Format((mystuff.FTM / mystuff.G), "0.0") & "-" & Format((mystuff.FTA / mystuff.G), "0.0") & "</font></div>")
                PrintLine(4, "          </td>")
                PrintLine(4, "          <td>")
                PrintLine(4, "            <div align=""right""><font size=""2"">" & Format(mystuff.FTPct, ".000") & "</font></div>")
                PrintLine(4, "          </td>")
                PrintLine(4, "          <td>")
                PrintLine(4, "            <div align=""right""><font size=""2"">" & Format(mystuff.SPG, "0.0") & "</font></div>")
                PrintLine(4, "          </td>")
                PrintLine(4, "          <td>")
                PrintLine(4, "            <div align=""right""><font size=""2"">" & Format(mystuff.BPG, "0.0") & "</font></div>")
                PrintLine(4, "          </td>")
                PrintLine(4, "          <td>")
                PrintLine(4, "            <div align=""right""><font size=""2"">" & Format(mystuff.TOPG, "0.0") & "</font></div>")
                PrintLine(4, "          </td>")
                PrintLine(4, "          <td>")
                PrintLine(4, "            <div align=""right""><font size=""2"">" & Format(mystuff.ORPG, "0.0") & "</font></div>")
                PrintLine(4, "          </td>")
                PrintLine(4, "          <td>")
                PrintLine(4, "            <div align=""right""><font size=""2"">" & Format(mystuff.dRPG, "0.0") & "</font></div>")
                PrintLine(4, "          </td>")
                PrintLine(4, "          <td>")
                PrintLine(4, "            <div align=""right""><font size=""2"">" & Format(mystuff.RPG, "0.0") & "</font></div>")
                PrintLine(4, "          </td>")

                PrintLine(4, "          <td>")
                PrintLine(4, "            <div align=""right""><font size=""2"">" & Format(mystuff.APG, "0.0") & "</font></div>")
                PrintLine(4, "          </td>")

                PrintLine(4, "          <td>")
                PrintLine(4, "            <div align=""right""><font size=""2"">" & Format(mystuff.PPG, "0.0") & "</font></div>")
                PrintLine(4, "          </td>")
                PrintLine(4, "        </tr>")

                ' Cleared after the D-League row, as the current row does above.
                mystuff = Nothing

            End If

            'Previous seasons
            dbWorking = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", True, True)
            ' Rows come newest season first. Several rows for the same season are ordered by
            ' descending Key.
            rsWorking = dbWorking.OpenRecordset("SELECT LeagueID, SeasonID, Team, G, GS, MPG, PPG, FGA, FGM, FGPct, FTA, FTM, FTPct, FG3PA, FG3PM, FG3PPCt, APG, RPG, DRPG, ORPG, SPG, BPG,  TOPG FROM SeasonStats Where PlayerID = " & CStr(PlayerList.Item(i).UniqueID) & " ORDER BY SeasonID Desc, Key Desc")

            ' Archived rows are read one at a time until EOF. An empty result adds nothing below
            ' the current rows.
            Do While rsWorking.EOF = False
                ' Rows whose Team is "FA" are left out of the table. MoveNext sits outside this
                ' If, so the loop still advances past them.
                If rsWorking.Fields("Team").Value <> "FA" Then
                    ' A stored row with zero games is divided by 1 instead, so its per-game splits
                    ' print 0.0 rather than dividing by zero. The G column still prints the stored
                    ' 0 because it reads the field, not iG.
                    iG = rsWorking.Fields("G").Value
                    If iG = 0 Then iG = 1

                    ' Archived cells set their own widths to match the header, while the current
                    ' rows above rely on the header's widths.
                    PrintLine(4, "        <tr>")
                    PrintLine(4, "          <td width=""4%"">")
                    ' The row's own SeasonID fills the YR column.
                    PrintLine(4, "            <div align=""center""><font size=""2"">" & CStr(rsWorking.Fields("SeasonID").Value) & "</font></div>")
                    PrintLine(4, "          </td>")
                    ' Team is printed as stored. This is the same value the "FA" test above
                    ' compares against.
                    PrintLine(4, "          <td width=""15%""><font size=""2"">" + rsWorking.Fields("Team").Value + "</font></td>")
                    PrintLine(4, "          <td width=""4%"">")
                    ' G and GS come straight from the fields through CStr.
                    PrintLine(4, "            <div align=""right""><font size=""2"">" & CStr(rsWorking.Fields("G").Value) & "</font></div>")
                    PrintLine(4, "          </td>")
                    PrintLine(4, "          <td width=""4%"">")
                    PrintLine(4, "            <div align=""right""><font size=""2"">" & CStr(rsWorking.Fields("GS").Value) & "</font></div>")
                    PrintLine(4, "          </td>")
                    PrintLine(4, "          <td width=""4%"">")
                    ' MPG is formatted to one decimal, as in the current row.
                    PrintLine(4, "            <div align=""right""><font size=""2"">" & Format(rsWorking.Fields("MPG").Value, "0.0") & "</font></div>")
                    PrintLine(4, "          </td>")
                    PrintLine(4, "          <td width=""7%"">")
                    ' Example: stored FGM 240 and FGA 500 with G 40 print as 6.0-12.5.
                    PrintLine(4, "            <div align=""right""><font size=""2"">" & Format(rsWorking.Fields("FGM").Value / iG, "0.0") & "-" & Format(rsWorking.Fields("FGA").Value / iG, "0.0") & "</font></div>")
                    PrintLine(4, "          </td>")
                    PrintLine(4, "          <td width=""5%"">")
                    ' Percentages are the stored values and are not recomputed from the made and
                    ' attempted counts.
                    PrintLine(4, "            <div align=""right""><font size=""2"">" & Format(rsWorking.Fields("FGPct").Value, ".000") & "</font></div>")
                    PrintLine(4, "          </td>")
                    PrintLine(4, "          <td width=""7%"">")
                    PrintLine(4, "            <div align=""right""><font size=""2"">" & Format(rsWorking.Fields("FG3PM").Value / iG, "0.0") & "-" & Format(rsWorking.Fields("FG3PA").Value / iG, "0.0") & "</font></div>")
                    PrintLine(4, "          </td>")
                    PrintLine(4, "          <td width=""5%"">")
                    ' The query selects FG3PPCt, and this lookup spells it FG3PPct; the same case
                    ' rule as the dRPG lookup below lets it find that column.
                    PrintLine(4, "            <div align=""right""><font size=""2"">" & Format(rsWorking.Fields("FG3PPct").Value, ".000") & "</font></div>")
                    PrintLine(4, "          </td>")
                    PrintLine(4, "          <td width=""7%"">")
                    PrintLine(4, "            <div align=""right""><font size=""2"">" & Format(rsWorking.Fields("FTM").Value / iG, "0.0") & "-" & Format(rsWorking.Fields("FTA").Value / iG, "0.0") & "</font></div>")
                    PrintLine(4, "          </td>")
                    PrintLine(4, "          <td width=""5%"">")
                    PrintLine(4, "            <div align=""right""><font size=""2"">" & Format(rsWorking.Fields("FTPct").Value, ".000") & "</font></div>")
                    PrintLine(4, "          </td>")
                    PrintLine(4, "          <td width=""4%"">")
                    ' SPG, BPG and TOPG are stored per-game values and are not divided by iG.
                    PrintLine(4, "            <div align=""right""><font size=""2"">" & Format(rsWorking.Fields("SPG").Value, "0.0") & "</font></div>")
                    PrintLine(4, "          </td>")
                    PrintLine(4, "          <td width=""4%"">")
                    PrintLine(4, "            <div align=""right""><font size=""2"">" & Format(rsWorking.Fields("BPG").Value, "0.0") & "</font></div>")
                    PrintLine(4, "          </td>")
                    PrintLine(4, "          <td width=""4%"">")
                    PrintLine(4, "            <div align=""right""><font size=""2"">" & Format(rsWorking.Fields("TOPG").Value, "0.0") & "</font></div>")
                    PrintLine(4, "          </td>")


                    PrintLine(4, "          <td width=""4%"">")
                    PrintLine(4, "            <div align=""right""><font size=""2"">" & Format(rsWorking.Fields("ORPG").Value, "0.0") & "</font></div>")
                    PrintLine(4, "          </td>")
                    PrintLine(4, "          <td width=""4%"">")
                    ' DAO field names ignore case, so "dRPG" here reads the DRPG column selected
                    ' above.
                    PrintLine(4, "            <div align=""right""><font size=""2"">" & Format(rsWorking.Fields("dRPG").Value, "0.0") & "</font></div>")
                    PrintLine(4, "          </td>")
                    PrintLine(4, "          <td width=""4%"">")
                    ' TOT shows the stored RPG instead of adding ORPG and DRPG.
                    PrintLine(4, "            <div align=""right""><font size=""2"">" & Format(rsWorking.Fields("RPG").Value, "0.0") & "</font></div>")
                    PrintLine(4, "          </td>")

                    PrintLine(4, "          <td width=""4%"">")
                    PrintLine(4, "            <div align=""right""><font size=""2"">" & Format(rsWorking.Fields("APG").Value, "0.0") & "</font></div>")
                    PrintLine(4, "          </td>")

                    PrintLine(4, "          <td width=""5%"">")
                    ' PTS shows the stored PPG.
                    PrintLine(4, "            <div align=""right""><font size=""2"">" & Format(rsWorking.Fields("PPG").Value, "0.0") & "</font></div>")
                    PrintLine(4, "          </td>")
                    PrintLine(4, "        </tr>")
                End If
                rsWorking.MoveNext()
            Loop
            ' Closed here so the playoff section can reopen working.pbb exclusively.
            rsWorking.Close()
            dbWorking.Close()

            ' Closes the nested stats table, its cell and row, and the outer heading table.
            PrintLine(4, "      </table>")
            PrintLine(4, "    </td>")
            PrintLine(4, "  </tr>")
            PrintLine(4, "</table>")
            PrintLine(4, "<br>")

            'Start table with playoff career stats
            PrintLine(4, "<table width=""795"" border=""0"">")
            If x > 0 And x <= 48 Then
                PrintLine(4, "  <tr bgcolor=" & ColorToHex(TeamList.Item(x).PrimeColor) & ">")
            Else
                PrintLine(4, "  <tr bgcolor=""#000000"">")
            End If

            PrintLine(4, "    <td align=center height=""7"">")
            PrintLine(4, "      <div align=""left""><font size=""1""><b><font face=""Verdana"" color=""#FFFFFF"" size=""2"">Career Stats - Playoffs</font></b></font></div>")
            PrintLine(4, "    </td>")
            PrintLine(4, "  </tr>")
            PrintLine(4, "  <tr>")
            PrintLine(4, "    <td height=""4"">")
            PrintLine(4, "      <table width=""100%"" border=""0"">")

            ' Same 19 columns as the season table. The current playoff row and the archived
            ' playoff rows must keep this order.
            PrintLine(4, "        <tr>")
            PrintLine(4, "          <td width=""4%"">")
            PrintLine(4, "            <div align=""center""><b><font size=""1"">YR</font></b></div>")
            PrintLine(4, "          </td>")
            PrintLine(4, "          <td width=""15%"">")
            PrintLine(4, "           <div align=""center""><b><font size=""1"">Team</font></b></div>")
            PrintLine(4, "          </td>")
            PrintLine(4, "          <td width=""4%"">")
            PrintLine(4, "            <div align=""center""><b><font size=""1"">G</font></b></div>")
            PrintLine(4, "          </td>")
            PrintLine(4, "          <td width=""4%"">")
            PrintLine(4, "            <div align=""center""><b><font size=""1"">GS</font></b></div>")
            PrintLine(4, "          </td>")
            PrintLine(4, "          <td width=""4%"">")
            PrintLine(4, "           <div align=""center""><b><font size=""1"">MIN</font></b></div>")
            PrintLine(4, "          </td>")
            PrintLine(4, "          <td width=""7%"">")
            PrintLine(4, "            <div align=""center""><b><font size=""1"">FG</font></b></div>")
            PrintLine(4, "          </td>")
            PrintLine(4, "          <td width=""5%"">")
            PrintLine(4, "            <div align=""center""><b><font size=""1"">FG%</font></b></div>")
            PrintLine(4, "          </td>")
            PrintLine(4, "          <td width=""7%"">")
            PrintLine(4, "            <div align=""center""><b><font size=""1"">3P</font></b></div>")
            PrintLine(4, "         </td>")
            PrintLine(4, "          <td width=""5%"">")
            PrintLine(4, "            <div align=""center""><b><font size=""1"">3P%</font></b></div>")
            PrintLine(4, "          </td>")
            PrintLine(4, "          <td width=""7%"">")
            PrintLine(4, "            <div align=""center""><b><font size=""1"">FT</font></b></div>")
            PrintLine(4, "          </td>")
            PrintLine(4, "          <td width=""5%"">")
            PrintLine(4, "            <div align=""center""><b><font size=""1"">FT%</font></b></div>")
            PrintLine(4, "          </td>")
            PrintLine(4, "          <td width=""4%"">")
            PrintLine(4, "            <div align=""center""><b><font size=""1"">STL</font></b></div>")
            PrintLine(4, "          </td>")
            PrintLine(4, "          <td width=""4%"">")
            PrintLine(4, "            <div align=""center""><b><font size=""1"">BLK</font></b></div>")
            PrintLine(4, "          </td>")
            PrintLine(4, "          <td width=""4%"">")
            PrintLine(4, "            <div align=""center""><b><font size=""1"">TO</font></b></div>")
            PrintLine(4, "          </td>")
            PrintLine(4, "          <td width=""4%"">")
            PrintLine(4, "            <div align=""center""><b><font size=""1"">OFF</font></b></div>")
            PrintLine(4, "          </td>")
            PrintLine(4, "          <td width=""4%"">")
            PrintLine(4, "            <div align=""center""><b><font size=""1"">DEF</font></b></div>")
            PrintLine(4, "          </td>")
            PrintLine(4, "          <td width=""4%"">")
            PrintLine(4, "            <div align=""center""><b><font size=""1"">TOT</font></b></div>")
            PrintLine(4, "          </td>")
            PrintLine(4, "          <td width=""4%"">")
            PrintLine(4, "            <div align=""center""><b><font size=""1"">AST</font></b></div>")
            PrintLine(4, "          </td>")
            PrintLine(4, "          <td width=""5%"">")
            PrintLine(4, "            <div align=""center""><b><font size=""1"">PTS</font></b></div>")
            PrintLine(4, "          </td>")
            PrintLine(4, "        </tr>")

            'Playoff stats handler
            Dim myStats As clsStat

            ' Only the main-league playoff list is checked, so no D-League playoff row is ever
            ' written.
            If PlayoffStatsList.Item(i).G > 0 Then

                ' myStats plays the same role for the playoff entry that mystuff played for the
                ' season rows.
                myStats = PlayoffStatsList.Item(i)

                PrintLine(4, "        <tr>")
                PrintLine(4, "          <td>")
                ' The current playoff row uses League.SeasonID for YR, as the current season row
                ' does.
                PrintLine(4, "            <div align=""center""><font size=""2"">" & League.SeasonID & "</font></div>")
                PrintLine(4, "          </td>")
                ' The Team column shows GetLeagueName(1), the main league's name.
                PrintLine(4, "          <td><font size=""2"">" & League.GetLeagueName(1) & "</font></td>")
                PrintLine(4, "          <td>")
                PrintLine(4, "            <div align=""right""><font size=""2"">" & myStats.G & "</font></div>")
                PrintLine(4, "          </td>")
                PrintLine(4, "          <td>")
                PrintLine(4, "            <div align=""right""><font size=""2"">" & myStats.GS & "</font></div>")
                PrintLine(4, "          </td>")
                PrintLine(4, "          <td>")
                PrintLine(4, "            <div align=""right""><font size=""2"">" & Format(myStats.MPG, "0.0") & "</font></div>")
                PrintLine(4, "          </td>")
                PrintLine(4, "          <td>")
                ' Example: 28 FGM and 60 FGA over 4 playoff games print as 7.0-15.0. The G > 0
                ' test above keeps the divisor above zero.
                PrintLine(4, "            <div align=""right""><font size=""2"">" & Format((myStats.FGM / myStats.G), "0.0") & "-" & Format((myStats.FGA / myStats.G), "0.0") & "</font></div>")
                PrintLine(4, "          </td>")
                PrintLine(4, "          <td>")
                PrintLine(4, "            <div align=""right""><font size=""2"">" & Format(myStats.FGPct, ".000") & "</font></div>")
                PrintLine(4, "          </td>")
                PrintLine(4, "          <td>")
                PrintLine(4, "            <div align=""right""><font size=""2"">" & Format((myStats.FG3PM / myStats.G), "0.0") & "-" & Format((myStats.FG3PA / myStats.G), "0.0") & "</font></div>")
                PrintLine(4, "          </td>")
                PrintLine(4, "          <td>")
                PrintLine(4, "            <div align=""right""><font size=""2"">" & Format(myStats.FG3PPct, ".000") & "</font></div>")
                PrintLine(4, "          </td>")
                PrintLine(4, "          <td>")
                PrintLine(4, "            <div align=""right""><font size=""2"">" & Format((myStats.FTM / myStats.G), "0.0") & "-" & Format((myStats.FTA / myStats.G), "0.0") & "</font></div>")
                PrintLine(4, "          </td>")
                PrintLine(4, "          <td>")
                PrintLine(4, "            <div align=""right""><font size=""2"">" & Format(myStats.FTPct, ".000") & "</font></div>")
                PrintLine(4, "          </td>")
                PrintLine(4, "          <td>")
                ' The rest of the row follows the season layout, reading SPG through PPG in header
                ' order.
                PrintLine(4, "            <div align=""right""><font size=""2"">" & Format(myStats.SPG, "0.0") & "</font></div>")
                PrintLine(4, "          </td>")
                PrintLine(4, "          <td>")
                PrintLine(4, "            <div align=""right""><font size=""2"">" & Format(myStats.BPG, "0.0") & "</font></div>")
                PrintLine(4, "          </td>")
                PrintLine(4, "          <td>")
                PrintLine(4, "            <div align=""right""><font size=""2"">" & Format(myStats.TOPG, "0.0") & "</font></div>")
                PrintLine(4, "          </td>")
                PrintLine(4, "          <td>")
                PrintLine(4, "            <div align=""right""><font size=""2"">" & Format(myStats.ORPG, "0.0") & "</font></div>")
                PrintLine(4, "          </td>")
                PrintLine(4, "          <td>")
                PrintLine(4, "            <div align=""right""><font size=""2"">" & Format(myStats.dRPG, "0.0") & "</font></div>")
                PrintLine(4, "          </td>")
                PrintLine(4, "          <td>")
                PrintLine(4, "            <div align=""right""><font size=""2"">" & Format(myStats.RPG, "0.0") & "</font></div>")
                PrintLine(4, "          </td>")

                PrintLine(4, "          <td>")
                PrintLine(4, "            <div align=""right""><font size=""2"">" & Format(myStats.APG, "0.0") & "</font></div>")
                PrintLine(4, "          </td>")
                PrintLine(4, "          <td>")
                PrintLine(4, "            <div align=""right""><font size=""2"">" & Format(myStats.PPG, "0.0") & "</font></div>")
                PrintLine(4, "          </td>")
                PrintLine(4, "        </tr>")

                ' Cleared once the row is written.
                myStats = Nothing

            End If

            'Previous playoffs
            dbWorking = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", True, True)
            ' Same layout, ordering and "FA" rule as the regular-season archive, read from
            ' PlayoffStats instead.
            rsWorking = dbWorking.OpenRecordset("SELECT LeagueID, SeasonID, Team, G, GS, MPG, PPG, FGA, FGM, FGPct, FTA, FTM, FTPct, FG3PA, FG3PM, FG3PPCt, APG, RPG, DRPG, ORPG, SPG, BPG,  TOPG FROM PlayoffStats Where PlayerID = " & CStr(PlayerList.Item(i).UniqueID) & " ORDER BY SeasonID Desc, Key Desc")

            ' Archived playoff rows come newest first, and rows whose Team is FA are skipped.
            Do While rsWorking.EOF = False
                If rsWorking.Fields("Team").Value <> "FA" Then
                    ' Zero-game playoff rows divide by 1, as in the season table.
                    iG = rsWorking.Fields("G").Value
                    If iG = 0 Then iG = 1

                    PrintLine(4, "        <tr>")
                    PrintLine(4, "          <td width=""4%"">")
                    PrintLine(4, "            <div align=""center""><font size=""2"">" & CStr(rsWorking.Fields("SeasonID").Value) & "</font></div>")
                    PrintLine(4, "          </td>")
                    ' Team is printed as stored, as in the season archive.
                    PrintLine(4, "          <td width=""15%""><font size=""2"">" + rsWorking.Fields("Team").Value + "</font></td>")
                    PrintLine(4, "          <td width=""4%"">")
                    PrintLine(4, "            <div align=""right""><font size=""2"">" & CStr(rsWorking.Fields("G").Value) & "</font></div>")
                    PrintLine(4, "          </td>")
                    PrintLine(4, "          <td width=""4%"">")
                    PrintLine(4, "            <div align=""right""><font size=""2"">" & CStr(rsWorking.Fields("GS").Value) & "</font></div>")
                    PrintLine(4, "          </td>")
                    PrintLine(4, "          <td width=""4%"">")
                    PrintLine(4, "            <div align=""right""><font size=""2"">" & Format(rsWorking.Fields("MPG").Value, "0.0") & "</font></div>")
                    PrintLine(4, "          </td>")
                    PrintLine(4, "          <td width=""7%"">")
                    ' Example: stored 30 FGM and 75 FGA over 5 games print as 6.0-15.0.
                    PrintLine(4, "            <div align=""right""><font size=""2"">" & Format(rsWorking.Fields("FGM").Value / iG, "0.0") & "-" & Format(rsWorking.Fields("FGA").Value / iG, "0.0") & "</font></div>")
                    PrintLine(4, "          </td>")
                    PrintLine(4, "          <td width=""5%"">")
                    ' The stored percentage is shown without recalculation.
                    PrintLine(4, "            <div align=""right""><font size=""2"">" & Format(rsWorking.Fields("FGPct").Value, ".000") & "</font></div>")
                    PrintLine(4, "          </td>")
                    PrintLine(4, "          <td width=""7%"">")
                    PrintLine(4, "            <div align=""right""><font size=""2"">" & Format(rsWorking.Fields("FG3PM").Value / iG, "0.0") & "-" & Format(rsWorking.Fields("FG3PA").Value / iG, "0.0") & "</font></div>")
                    PrintLine(4, "          </td>")
                    PrintLine(4, "          <td width=""5%"">")
                    PrintLine(4, "            <div align=""right""><font size=""2"">" & Format(rsWorking.Fields("FG3PPct").Value, ".000") & "</font></div>")
                    PrintLine(4, "          </td>")
                    PrintLine(4, "          <td width=""7%"">")
                    PrintLine(4, "            <div align=""right""><font size=""2"">" & Format(rsWorking.Fields("FTM").Value / iG, "0.0") & "-" & Format(rsWorking.Fields("FTA").Value / iG, "0.0") & "</font></div>")
                    PrintLine(4, "          </td>")
                    PrintLine(4, "          <td width=""5%"">")
                    PrintLine(4, "            <div align=""right""><font size=""2"">" & Format(rsWorking.Fields("FTPct").Value, ".000") & "</font></div>")
                    PrintLine(4, "          </td>")
                    PrintLine(4, "          <td width=""4%"">")
                    PrintLine(4, "            <div align=""right""><font size=""2"">" & Format(rsWorking.Fields("SPG").Value, "0.0") & "</font></div>")
                    PrintLine(4, "          </td>")
                    PrintLine(4, "          <td width=""4%"">")
                    PrintLine(4, "            <div align=""right""><font size=""2"">" & Format(rsWorking.Fields("BPG").Value, "0.0") & "</font></div>")
                    PrintLine(4, "          </td>")
                    PrintLine(4, "          <td width=""4%"">")
                    PrintLine(4, "            <div align=""right""><font size=""2"">" & Format(rsWorking.Fields("TOPG").Value, "0.0") & "</font></div>")
                    PrintLine(4, "          </td>")
                    PrintLine(4, "          <td width=""4%"">")
                    PrintLine(4, "            <div align=""right""><font size=""2"">" & Format(rsWorking.Fields("ORPG").Value, "0.0") & "</font></div>")
                    PrintLine(4, "          </td>")
                    PrintLine(4, "          <td width=""4%"">")
                    PrintLine(4, "            <div align=""right""><font size=""2"">" & Format(rsWorking.Fields("dRPG").Value, "0.0") & "</font></div>")
                    PrintLine(4, "          </td>")
                    PrintLine(4, "          <td width=""4%"">")
                    PrintLine(4, "            <div align=""right""><font size=""2"">" & Format(rsWorking.Fields("RPG").Value, "0.0") & "</font></div>")
                    PrintLine(4, "          </td>")
                    PrintLine(4, "          <td width=""4%"">")
                    PrintLine(4, "            <div align=""right""><font size=""2"">" & Format(rsWorking.Fields("APG").Value, "0.0") & "</font></div>")
                    PrintLine(4, "          </td>")
                    PrintLine(4, "          <td width=""5%"">")
                    PrintLine(4, "            <div align=""right""><font size=""2"">" & Format(rsWorking.Fields("PPG").Value, "0.0") & "</font></div>")
                    PrintLine(4, "          </td>")
                    PrintLine(4, "        </tr>")
                End If
                rsWorking.MoveNext()
            Loop
            ' The last open of working.pbb for this player is closed here; the next player's
            ' awards section opens it again.
            rsWorking.Close()
            dbWorking.Close()

            ' Closes the nested playoff table, its cell and row, and the outer heading table.
            PrintLine(4, "      </table>")
            PrintLine(4, "    </td>")
            PrintLine(4, "  </tr>")
            PrintLine(4, "</table>")

            ' The body and html tags end the page; the file stays open until the FileClose below.
            PrintLine(4, "</body>")

            PrintLine(4, "</html>")

            ' Number 4 must be closed here before the next iteration reopens it for the next
            ' player's page.
            FileClose(4)

            ' The progress bar moves one step per player. iIncrements is never reset in this
            ' routine, so it keeps counting from whatever value it held on entry.
            iIncrements += 1
            ' MoveBar runs only after the page file has been closed, so each step of the bar
            ' stands for a finished page.
            frmPopup.MoveBar()

        Next

        Catch
            ' File number 4 is closed on any failure so that the number is free for later use.
            FileClose(4)
            ' dbWorking is closed inside its own Try, and any error from that close is dropped, so
            ' the exception being handled is the one that gets rethrown.
            Try
                dbWorking.Close()
            Catch
            End Try
            ' Throw with no argument rethrows the caught exception with its original stack, and
            ' the Finally still closes dbModRep. The caller receives the error, and pages already
            ' written stay on disk.
            Throw
        Finally
        ' This closes after every page is written, or when the loop stops early, because each
        ' iteration's scouting query uses it.
        dbModRep.Close()
        End Try
    End Sub

End Module
