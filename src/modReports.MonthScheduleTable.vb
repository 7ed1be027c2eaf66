' Writes one month of a season schedule as an HTML table into file number 4, with one row per
' scheduled game. OutputMonth maps a month number to an inclusive range of ScheduleList indices
' and walks every game stored under each index. For each played game it picks the higher of the
' home and visitor leaders in points, rebounds and assists, names them from PlayerList and links
' the row to a per-game page. Team names come from TeamList or SummerTeamList depending on the
' range of the team number. The code depends on the shared collections ScheduleList, PlayerList,
' TeamList and SummerTeamList, on League.LastHTML, and on file number 4 already being open for
' output.
Partial Module modReports

    ''' <summary>
    ''' Emits the heading and game table for month iMonth, where 1 gives October and 9 gives June;
    ''' sPath and sImage are used only as arguments to CreateBoxScore. None of the ByRef arguments
    ''' is assigned, so the caller's values come back unchanged. All output goes through PrintLine
    ''' to file number 4, so that file has to be open before the call or PrintLine raises an error.
    ''' </summary>
    Public Sub OutputMonth(ByRef iMonth As Short, ByRef sPath As String, ByRef sImage As String)
        ' Running row count across the whole month; its parity picks the row shading.
        Dim i As Short
        Dim iHA As Short
        ' Position of the current game within the current ScheduleList entry, running from 1 to
        ' that entry's Count.
        Dim x As Short
        Dim iHP As Short
        ' Schedule index being walked, from Start to zMonth inclusive; it is also the value turned
        ' into the row's date text.
        Dim g As Short
        Dim sHP As String
        Dim sHR As String
        Dim sHA As String
        ' Rebound total of the chosen leader, the counterpart of iHP and iHA.
        Dim y As Short
        Dim sFileDate As String
        Dim sFullDate As String
        ' Start and zMonth are the inclusive first and last ScheduleList indices read for the
        ' month.
        Dim zMonth As Short
        Dim Start As Short
        ' Game record currently being written out.
        Dim cr As clsSchedule

        ' Each month's Start is the previous month's zMonth plus one, so the ranges are adjacent
        ' and never overlap: 134, 135-164, 165-195 and so on up to 347-352. An iMonth outside 1 to
        ' 9 matches no branch, leaving Start and zMonth at their default 0 and both month strings
        ' Nothing, so the loop reads only ScheduleList(0) under an empty heading.
        If iMonth = 1 Then
            sFileDate = "october"
            sFullDate = "October"
            Start = 134
            zMonth = 134
        ElseIf iMonth = 2 Then
            sFileDate = "november"
            sFullDate = "November"
            Start = 135
            zMonth = 164
        ElseIf iMonth = 3 Then
            sFileDate = "december"
            sFullDate = "December"
            Start = 165
            zMonth = 195
        ElseIf iMonth = 4 Then
            sFileDate = "january"
            sFullDate = "January"
            Start = 196
            zMonth = 226
        ElseIf iMonth = 5 Then
            sFileDate = "february"
            sFullDate = "February"
            Start = 227
            zMonth = 254
        ElseIf iMonth = 6 Then
            sFileDate = "march"
            sFullDate = "March"
            Start = 255
            zMonth = 285
        ElseIf iMonth = 7 Then
            sFileDate = "april"
            sFullDate = "April"
            Start = 286
            zMonth = 315
        ElseIf iMonth = 8 Then
            sFileDate = "may"
            sFullDate = "May"
            Start = 316
            zMonth = 346
        ElseIf iMonth = 9 Then
            sFileDate = "june"
            sFullDate = "June"
            Start = 347
            zMonth = 352
        End If

        ' Opens an outer wrapper table whose first row holds an empty spacer cell, then starts the
        ' row and cell that contain the month heading and the game table.
        PrintLine(4, "  <TABLE border=0 style=""border-collapse: collapse"" bordercolor=""#111111"" cellpadding=""2"">")
        PrintLine(4, "<tr>")
        PrintLine(4, "<td><p align=""left""><font face=""Verdana"" size=""2""></font></td>")
        PrintLine(4, "</tr>")
        PrintLine(4, "<TR>")
        PrintLine(4, "<TD>")

        ' The anchor name is the lowercase month word, so another page can jump straight to this
        ' month with a fragment such as "#march". The visible heading uses the capitalised form.
        PrintLine(4, "  <p align=""left""><b><font size=""2"" face=""Verdana""><a name=""" & sFileDate & """></a>" & sFullDate & "</font></b></p>")
        ' Inner 750-pixel table and its header row. Each of the three leader columns spans two
        ' cells, a name and then a number, which matches the eight cells written for every game
        ' row.
        PrintLine(4, "      <TABLE border=0 cellpadding=""2"" style=""border-collapse: collapse"" bordercolor=""#111111"" align=""left"" width=""750"">")
        PrintLine(4, "        <TR>")
        PrintLine(4, "          <TD align=""left"" width=""74"" bgColor=#000000>")
        PrintLine(4, "          <b><font face=""Verdana"" size=""1"" color=""#FFFFFF"">Date</font></b></TD>")
        PrintLine(4, "          <TD align=""left"" width=""180"" bgColor=#000000>")
        PrintLine(4, "          <b><font face=""Verdana"" size=""1"" color=""#FFFFFF"">Game</font></b></TD>")
        PrintLine(4, "          <TD align=center width=""63"" bgColor=#000000>")
        PrintLine(4, "          <b><font face=""Verdana"" size=""1"" color=""#FFFFFF"">Result</font></b></TD>")
        PrintLine(4, "          <TD align=center width=""153"" bgColor=#000000 colspan=""2"">")
        PrintLine(4, "          <p align=""left""><b><font face=""Verdana"" size=""1"" color=""#FFFFFF"">")
        PrintLine(4, "          High Points</font></b></TD>")
        PrintLine(4, "          <TD align=center width=""176"" bgColor=#000000 colspan=""2"">")
        PrintLine(4, "          <p align=""left""><b><font face=""Verdana"" size=""1"" color=""#FFFFFF"">")
        PrintLine(4, "          High Rebounds</font></b></TD>")
        PrintLine(4, "          <TD align=center width=""149"" bgColor=#000000 colspan=""2"">")
        PrintLine(4, "          <p align=""left""><b><font face=""Verdana"" size=""1"" color=""#FFFFFF"">High")
        PrintLine(4, "          Assists</font></b></TD>")
        PrintLine(4, "          </TR>")
        ' i starts at 1 and is not reset for each index, so shading alternates across the whole
        ' month rather than within each day.
        i = 1
        ' For an index that holds three games, the inner loop writes three consecutive rows that
        ' all show the same date.
        For g = Start To zMonth
            For x = 1 To ScheduleList(g).Count
                cr = ScheduleList(g).Item(x)
                ' A home score above zero marks a played game; otherwise the leader lookups are
                ' skipped and the row prints dashes. Leader values left over from an earlier game
                ' stay in sHP, iHP and the others, but the unplayed branch never prints them.
                If cr.HomeScore > 0 Then
                    ' CreateBoxScore runs only for played games whose index is at or past
                    ' League.LastHTML. The row's link to Game<GameNo>.html is written for every
                    ' played game either way.
                    If g >= League.LastHTML Then
                        CreateBoxScore(g, CStr(cr.GameNo), sPath, sImage, "images/")
                    End If
                    ' The comparison is strict, so a tie goes to the visitor: home 9 assists
                    ' against visitor 9 shows the visitor's player with 9. The name is the first
                    ' and last name from PlayerList, joined by a space.
                    If cr.HomeHighAssists > cr.VisitorHighAssists Then
                        iHA = cr.HomeHighAssists
                        sHA = PlayerList.Item(cr.HomeHighAssistsPlayer).GetFirstName & " " & PlayerList.Item(cr.HomeHighAssistsPlayer).GetLastName
                    Else
                        iHA = cr.VisitorHighAssists
                        sHA = PlayerList.Item(cr.VisitorHighAssistsPlayer).GetFirstName & " " & PlayerList.Item(cr.VisitorHighAssistsPlayer).GetLastName
                    End If
                    ' Points follow the same rule: home 30 against visitor 28 picks the home
                    ' scorer with 30, while 28 against 28 picks the visitor's.
                    If cr.HomeHighPoints > cr.VisitorHighPoints Then
                        iHP = cr.HomeHighPoints
                        sHP = PlayerList.Item(cr.HomeHighPointsPlayer).GetFirstName & " " & PlayerList.Item(cr.HomeHighPointsPlayer).GetLastName
                    Else
                        iHP = cr.VisitorHighPoints
                        sHP = PlayerList.Item(cr.VisitorHighPointsPlayer).GetFirstName & " " & PlayerList.Item(cr.VisitorHighPointsPlayer).GetLastName
                    End If
                    ' Rebounds use the same tie-to-visitor rule, and the total goes into y.
                    If cr.HomeHighRebounds > cr.VisitorHighRebounds Then
                        y = cr.HomeHighRebounds
                        sHR = PlayerList.Item(cr.HomeHighReboundsPlayer).GetFirstName & " " & PlayerList.Item(cr.HomeHighReboundsPlayer).GetLastName
                    Else
                        y = cr.VisitorHighRebounds
                        sHR = PlayerList.Item(cr.VisitorHighReboundsPlayer).GetFirstName & " " & PlayerList.Item(cr.VisitorHighReboundsPlayer).GetLastName
                    End If
                End If
                ' Odd rows (i = 1, 3, ...) are written plain, and even rows take the Else branch
                ' with a shaded background. The two branches otherwise write identical cells, so
                ' any column change has to be repeated in both of them and in each of their
                ' team-range sub-branches.
                If i Mod 2 = 1 Then
                    PrintLine(4, "        <TR>")
                    ' ConvertShortDate turns the schedule index g into the date text, so every
                    ' game under one index shows the same date.
                    PrintLine(4, "          <TD width=""74""><font face=""Verdana"" size=""1"">" & ConvertShortDate(g) & "</font></TD>")
                    ' Team numbers below 500 index TeamList directly. Numbers from 500 through 999
                    ' use SummerTeamList after 468 is subtracted, so home team 470 reads
                    ' SummerTeamList item 2. Numbers of 1000 or more match neither branch, and the
                    ' row then gets only its date cell before it is closed.
                    If cr.Home < 500 Then
                        If cr.HomeScore > 0 Then
                            ' The winner's city is bolded: the home team when HomeScore exceeds
                            ' VisitorScore, otherwise the visitor, which includes a tied score.
                            ' The visitor is always listed first, followed by "@" and the home
                            ' city.
                            If cr.HomeScore > cr.VisitorScore Then
                                PrintLine(4, "          <TD width=""274""><font face=""Verdana"" size=""1""><a href = ""Game" & CStr(cr.GameNo) & ".html"">" & TeamList.Item(cr.Visitor).GetCityName & " @ <B>" & TeamList.Item(cr.Home).GetCityName & "</B></a></font></TD>")
                            Else
                                PrintLine(4, "          <TD width=""274""><font face=""Verdana"" size=""1""><a href = ""Game" & CStr(cr.GameNo) & ".html""><B>" & TeamList.Item(cr.Visitor).GetCityName & "</B> @ " & TeamList.Item(cr.Home).GetCityName & "</a></font></TD>")
                            End If
                            ' The result is the visitor score followed by the home score, so
                            ' visitor 98 and home 104 prints "98-104", in the same order as the
                            ' Game column.
                            PrintLine(4, "          <TD width=""72"" align=""center""><font face=""Verdana"" size=""1"">" & cr.VisitorScore & "-" & cr.HomeScore & "</font></TD>")
                            PrintLine(4, "          <TD width=""181""><font face=""Verdana"" size=""1"">" & sHP & "</font></TD>")
                            PrintLine(4, "          <TD width=""30""><font face=""Verdana"" size=""1"">" & iHP & "</font></TD>")
                            PrintLine(4, "          <TD width=""190""><font face=""Verdana"" size=""1"">" & sHR & "</font></TD>")
                            PrintLine(4, "          <TD width=""30""><font face=""Verdana"" size=""1"">" & y & "</font></TD>")
                            PrintLine(4, "          <TD width=""190""><font face=""Verdana"" size=""1"">" & sHA & "</font></TD>")
                            PrintLine(4, "          <TD width=""30""><font face=""Verdana"" size=""1"">" & iHA & "</font></TD>")
                        Else
                            ' Unplayed game: team names with no link, a dash in the result cell
                            ' and in each leader name cell, and empty number cells, which keeps
                            ' the eight-cell layout.
                            PrintLine(4, "          <TD width=""274""><font face=""Verdana"" size=""1"">" & TeamList.Item(cr.Visitor).GetCityName & " @ " & TeamList.Item(cr.Home).GetCityName & "</font></TD>")
                            PrintLine(4, "          <TD width=""72"" align=""center""><font face=""Verdana"" size=""1"">-</font></TD>")
                            PrintLine(4, "          <TD width=""181""><font face=""Verdana"" size=""1"">-</font></TD>")
                            PrintLine(4, "          <TD width=""30""><font face=""Verdana"" size=""1""></font></TD>")
                            PrintLine(4, "          <TD width=""190""><font face=""Verdana"" size=""1"">-</font></TD>")
                            PrintLine(4, "          <TD width=""30""><font face=""Verdana"" size=""1""></font></TD>")
                            PrintLine(4, "          <TD width=""190""><font face=""Verdana"" size=""1"">-</font></TD>")
                            PrintLine(4, "          <TD width=""30""><font face=""Verdana"" size=""1""></font></TD>")
                        End If
                    ElseIf cr.Home < 1000 Then
                        If cr.HomeScore > 0 Then
                            If cr.HomeScore > cr.VisitorScore Then
                                ' Link and bolding rules are the same as in the main-team branch.
                                PrintLine(4, "          <TD width=""274""><font face=""Verdana"" size=""1""><a href = ""Game" & CStr(cr.GameNo) & ".html"">" & SummerTeamList.Item(cr.Visitor - 468).GetCityName & " @ <B>" & SummerTeamList.Item(cr.Home - 468).GetCityName & "</B></a></font></TD>")
                            Else
                                PrintLine(4, "          <TD width=""274""><font face=""Verdana"" size=""1""><a href = ""Game" & CStr(cr.GameNo) & ".html""><B>" & SummerTeamList.Item(cr.Visitor - 468).GetCityName & "</B> @ " & SummerTeamList.Item(cr.Home - 468).GetCityName & "</a></font></TD>")
                            End If
                            PrintLine(4, "          <TD width=""72"" align=""center""><font face=""Verdana"" size=""1"">" & cr.VisitorScore & "-" & cr.HomeScore & "</font></TD>")
                            PrintLine(4, "          <TD width=""181""><font face=""Verdana"" size=""1"">" & sHP & "</font></TD>")
                            PrintLine(4, "          <TD width=""30""><font face=""Verdana"" size=""1"">" & iHP & "</font></TD>")
                            PrintLine(4, "          <TD width=""190""><font face=""Verdana"" size=""1"">" & sHR & "</font></TD>")
                            PrintLine(4, "          <TD width=""30""><font face=""Verdana"" size=""1"">" & y & "</font></TD>")
                            PrintLine(4, "          <TD width=""190""><font face=""Verdana"" size=""1"">" & sHA & "</font></TD>")
                            PrintLine(4, "          <TD width=""30""><font face=""Verdana"" size=""1"">" & iHA & "</font></TD>")
                        Else
                            ' Unplayed summer game, with the same dash layout as for main teams.
                            PrintLine(4, "          <TD width=""274""><font face=""Verdana"" size=""1"">" & SummerTeamList.Item(cr.Visitor - 468).GetCityName & " @ " & SummerTeamList.Item(cr.Home - 468).GetCityName & "</font></TD>")
                            PrintLine(4, "          <TD width=""72"" align=""center""><font face=""Verdana"" size=""1"">-</font></TD>")
                            PrintLine(4, "          <TD width=""181""><font face=""Verdana"" size=""1"">-</font></TD>")
                            PrintLine(4, "          <TD width=""30""><font face=""Verdana"" size=""1""></font></TD>")
                            PrintLine(4, "          <TD width=""190""><font face=""Verdana"" size=""1"">-</font></TD>")
                            PrintLine(4, "          <TD width=""30""><font face=""Verdana"" size=""1""></font></TD>")
                            PrintLine(4, "          <TD width=""190""><font face=""Verdana"" size=""1"">-</font></TD>")
                            PrintLine(4, "          <TD width=""30""><font face=""Verdana"" size=""1""></font></TD>")
                        End If
                    End If
                Else
                    ' Shaded row: the cells repeat the plain row's content, with bgcolor #C0C0C0
                    ' added to every cell on top of the row's #808080.
                    PrintLine(4, "        <TR bgColor=#808080>")
                    PrintLine(4, "          <TD width=""74"" bgcolor=""#C0C0C0""><font face=""Verdana"" size=""1"">" & ConvertShortDate(g) & "</font></TD>")
                    ' Same team-range split as the plain row: TeamList below 500, and
                    ' SummerTeamList with the 468 offset below 1000.
                    If cr.Home < 500 Then
                        If cr.HomeScore > 0 Then
                            ' Winner bolding works as in the plain row, and a tie bolds the
                            ' visitor.
                            If cr.HomeScore > cr.VisitorScore Then
                                PrintLine(4, "          <TD width=""274"" bgcolor=""#C0C0C0""><font face=""Verdana"" size=""1""><a href = ""Game" & CStr(cr.GameNo) & ".html"">" & TeamList.Item(cr.Visitor).GetCityName & " @ <B>" & TeamList.Item(cr.Home).GetCityName & "</B></a></font></TD>")
                            Else
                                PrintLine(4, "          <TD width=""274"" bgcolor=""#C0C0C0""><font face=""Verdana"" size=""1""><a href = ""Game" & CStr(cr.GameNo) & ".html""><B>" & TeamList.Item(cr.Visitor).GetCityName & "</B> @ " & TeamList.Item(cr.Home).GetCityName & "</a></font></TD>")
                            End If
                            PrintLine(4, "          <TD width=""72"" align=""center"" bgcolor=""#C0C0C0""><font face=""Verdana"" size=""1"">" & cr.VisitorScore & "-" & cr.HomeScore & "</font></TD>")
                            PrintLine(4, "          <TD width=""181"" bgcolor=""#C0C0C0""><font face=""Verdana"" size=""1"">" & sHP & "</font></TD>")
                            PrintLine(4, "          <TD width=""30"" bgcolor=""#C0C0C0""><font face=""Verdana"" size=""1"">" & iHP & "</font></TD>")
                            PrintLine(4, "          <TD width=""190"" bgcolor=""#C0C0C0""><font face=""Verdana"" size=""1"">" & sHR & "</font></TD>")
                            PrintLine(4, "          <TD width=""30"" bgcolor=""#C0C0C0""><font face=""Verdana"" size=""1"">" & y & "</font></TD>")
                            PrintLine(4, "          <TD width=""190"" bgcolor=""#C0C0C0""><font face=""Verdana"" size=""1"">" & sHA & "</font></TD>")
                            PrintLine(4, "          <TD width=""30"" bgcolor=""#C0C0C0""><font face=""Verdana"" size=""1"">" & iHA & "</font></TD>")
                        Else
                            ' Unplayed main-team game in a shaded row.
                            PrintLine(4, "          <TD width=""274"" bgcolor=""#C0C0C0""><font face=""Verdana"" size=""1"">" & TeamList.Item(cr.Visitor).GetCityName & " @ " & TeamList.Item(cr.Home).GetCityName & "</font></TD>")
                            PrintLine(4, "          <TD width=""72"" align=""center"" bgcolor=""#C0C0C0""><font face=""Verdana"" size=""1"">-</font></TD>")
                            PrintLine(4, "          <TD width=""181"" bgcolor=""#C0C0C0""><font face=""Verdana"" size=""1"">-</font></TD>")
                            PrintLine(4, "          <TD width=""30"" bgcolor=""#C0C0C0""><font face=""Verdana"" size=""1""></font></TD>")
                            PrintLine(4, "          <TD width=""190"" bgcolor=""#C0C0C0""><font face=""Verdana"" size=""1"">-</font></TD>")
                            PrintLine(4, "          <TD width=""30"" bgcolor=""#C0C0C0""><font face=""Verdana"" size=""1""></font></TD>")
                            PrintLine(4, "          <TD width=""190"" bgcolor=""#C0C0C0""><font face=""Verdana"" size=""1"">-</font></TD>")
                            PrintLine(4, "          <TD width=""30"" bgcolor=""#C0C0C0""><font face=""Verdana"" size=""1""></font></TD>")
                        End If
                    ElseIf cr.Home < 1000 Then
                        If cr.HomeScore > 0 Then
                            If cr.HomeScore > cr.VisitorScore Then
                                PrintLine(4, "          <TD width=""274"" bgcolor=""#C0C0C0""><font face=""Verdana"" size=""1""><a href = ""Game" & CStr(cr.GameNo) & ".html"">" & SummerTeamList.Item(cr.Visitor - 468).GetCityName & " @ <B>" & SummerTeamList.Item(cr.Home - 468).GetCityName & "</B></a></font></TD>")
                            Else
                                PrintLine(4, "          <TD width=""274"" bgcolor=""#C0C0C0""><font face=""Verdana"" size=""1""><a href = ""Game" & CStr(cr.GameNo) & ".html""><B>" & SummerTeamList.Item(cr.Visitor - 468).GetCityName & "</B> @ " & SummerTeamList.Item(cr.Home - 468).GetCityName & "</a></font></TD>")
                            End If
                            PrintLine(4, "          <TD width=""72"" align=""center"" bgcolor=""#C0C0C0""><font face=""Verdana"" size=""1"">" & cr.VisitorScore & "-" & cr.HomeScore & "</font></TD>")
                            PrintLine(4, "          <TD width=""181"" bgcolor=""#C0C0C0""><font face=""Verdana"" size=""1"">" & sHP & "</font></TD>")
                            PrintLine(4, "          <TD width=""30"" bgcolor=""#C0C0C0""><font face=""Verdana"" size=""1"">" & iHP & "</font></TD>")
                            PrintLine(4, "          <TD width=""190"" bgcolor=""#C0C0C0""><font face=""Verdana"" size=""1"">" & sHR & "</font></TD>")
                            PrintLine(4, "          <TD width=""30"" bgcolor=""#C0C0C0""><font face=""Verdana"" size=""1"">" & y & "</font></TD>")
                            PrintLine(4, "          <TD width=""190"" bgcolor=""#C0C0C0""><font face=""Verdana"" size=""1"">" & sHA & "</font></TD>")
                            PrintLine(4, "          <TD width=""30"" bgcolor=""#C0C0C0""><font face=""Verdana"" size=""1"">" & iHA & "</font></TD>")
                        Else
                            ' Unplayed summer game in a shaded row.
                            PrintLine(4, "          <TD width=""274"" bgcolor=""#C0C0C0""><font face=""Verdana"" size=""1"">" & SummerTeamList.Item(cr.Visitor - 468).GetCityName & " @ " & SummerTeamList.Item(cr.Home - 468).GetCityName & "</font></TD>")
                            PrintLine(4, "          <TD width=""72"" align=""center"" bgcolor=""#C0C0C0""><font face=""Verdana"" size=""1"">-</font></TD>")
                            PrintLine(4, "          <TD width=""181"" bgcolor=""#C0C0C0""><font face=""Verdana"" size=""1"">-</font></TD>")
                            PrintLine(4, "          <TD width=""30"" bgcolor=""#C0C0C0""><font face=""Verdana"" size=""1""></font></TD>")
                            PrintLine(4, "          <TD width=""190"" bgcolor=""#C0C0C0""><font face=""Verdana"" size=""1"">-</font></TD>")
                            PrintLine(4, "          <TD width=""30"" bgcolor=""#C0C0C0""><font face=""Verdana"" size=""1""></font></TD>")
                            PrintLine(4, "          <TD width=""190"" bgcolor=""#C0C0C0""><font face=""Verdana"" size=""1"">-</font></TD>")
                            PrintLine(4, "          <TD width=""30"" bgcolor=""#C0C0C0""><font face=""Verdana"" size=""1""></font></TD>")
                        End If
                    End If
                End If
                ' Every game's row is closed here whichever branch ran, including team numbers of
                ' 1000 or more that wrote only the date cell.
                PrintLine(4, "          </TR>")
                ' Drops the reference before the next Item call assigns the next game.
                cr = Nothing
                ' Counted per game rather than per index, so shading keeps alternating across day
                ' boundaries.
                i = i + 1
            Next
        Next
        ' Closes the inner game table, then adds a spacer row and closes the cell that was opened
        ' before the heading.
        PrintLine(4, "  </TABLE>")
        PrintLine(4, "<tr>")
        PrintLine(4, "<td><p align=""left""><font face=""Verdana"" size=""2""></font></td>")
        PrintLine(4, "</tr>")
        PrintLine(4, "</TD>")

    End Sub

End Module
