' Writes one month of a single team's schedule as HTML to file number 4, so the caller must
' already have that file open for output. The month number selects a range of day indexes in
' ScheduleList, and each game in that range involving the team becomes one table row. The header
' row takes the team's PrimeColor through ColorToHex. Played games show a linked matchup with the
' winner in bold, the score, and the better of the two sides' leaders in points, rebounds and
' assists. Unplayed games show dashes, and rows alternate between plain and gray shading.
Partial Module modReports
    ''' <summary>
    ''' iMonth counts season months from 1 for October to 9 for June. Any other value matches no
    ''' branch, so both day bounds stay zero and the loop scans only ScheduleList(0), and the
    ''' heading anchor and label come out empty. iTeam is compared with each game's Home and Visitor
    ''' values and also indexes TeamList for the header color.
    ''' </summary>
    Public Sub OutputMonthTeam(ByRef iMonth As Short, ByRef sPath As String, ByRef sImage As String, ByRef iTeam As Short)
        Dim i As Short

        Dim iLastDay As Short
        Dim iHighAssists As Short
        Dim iFirstDay As Short
        Dim iHighPoints As Short
        Dim iHighRebounds As Short
        Dim k As Short
        Dim iGameIndex As Short
        Dim sMonth As String
        Dim sMonthLabel As String
        Dim sHA As String
        Dim sHR As String
        Dim sHP As String

        ' iFirstDay and iLastDay are the first and last ScheduleList day index for the month, inclusive.
        ' November, for example, is 135 to 164, which is 30 days. October covers only day 134, and
        ' June stops at 352.
        If iMonth = 1 Then
            ' sMonth is the lower-case anchor name written into the heading, so the month can be
            ' targeted as #october. sMonthLabel is the visible heading text.
            sMonth = "october"
            sMonthLabel = "October"
            iFirstDay = 134
            iLastDay = 134
        ElseIf iMonth = 2 Then
            sMonth = "november"
            sMonthLabel = "November"
            iFirstDay = 135
            iLastDay = 164
        ElseIf iMonth = 3 Then
            sMonth = "december"
            sMonthLabel = "December"
            iFirstDay = 165
            iLastDay = 195
        ElseIf iMonth = 4 Then
            sMonth = "january"
            sMonthLabel = "January"
            iFirstDay = 196
            iLastDay = 226
        ElseIf iMonth = 5 Then
            sMonth = "february"
            sMonthLabel = "February"
            iFirstDay = 227
            iLastDay = 254
        ElseIf iMonth = 6 Then
            sMonth = "march"
            sMonthLabel = "March"
            iFirstDay = 255
            iLastDay = 285
        ElseIf iMonth = 7 Then
            sMonth = "april"
            sMonthLabel = "April"
            iFirstDay = 286
            iLastDay = 315
        ElseIf iMonth = 8 Then
            sMonth = "may"
            sMonthLabel = "May"
            iFirstDay = 316
            iLastDay = 346
        ElseIf iMonth = 9 Then
            sMonth = "june"
            sMonthLabel = "June"
            iFirstDay = 347
            iLastDay = 352
        End If

        ' The outer table opens with a blank spacer row, then a row whose single cell holds the
        ' month heading and the nested schedule table.
        PrintLine(4, "  <TABLE border=0 style=""border-collapse: collapse"" bordercolor=""#111111"" cellpadding=""2"">")
        PrintLine(4, "<tr>")
        PrintLine(4, "<td><p align=""left""><font face=""Verdana"" size=""2""></font></td>")
        PrintLine(4, "</tr>")
        PrintLine(4, "<TR>")
        PrintLine(4, "<TD>")
        PrintLine(4, "  <p align=""left""><b><font size=""2"" face=""Verdana""><a name=""" & sMonth & """></a>" & sMonthLabel & "</font></b></p>")
        PrintLine(4, "      <TABLE border=0 cellpadding=""2"" style=""border-collapse: collapse"" bordercolor=""#111111"" align=""left"" width=""750"">")
        PrintLine(4, "        <TR>")
        ' Every header cell repeats the team's color with white text. The last three headers each
        ' span two columns (leader name and value), giving nine columns, which matches the nine
        ' cells each game row prints.
        PrintLine(4, "          <TD align=""left"" width=""74"" bgColor=" & ColorToHex(TeamList.Item(iTeam).PrimeColor) & ">")
        PrintLine(4, "          <b><font face=""Verdana"" size=""1"" color=""#FFFFFF"">Date</font></b></TD>")

        PrintLine(4, "          <TD align=""left"" width=""180"" bgColor=" & ColorToHex(TeamList.Item(iTeam).PrimeColor) & ">")
        PrintLine(4, "          <b><font face=""Verdana"" size=""1"" color=""#FFFFFF"">Game</font></b></TD>")

        PrintLine(4, "          <TD align=center width=""63"" bgColor=" & ColorToHex(TeamList.Item(iTeam).PrimeColor) & ">")
        PrintLine(4, "          <b><font face=""Verdana"" size=""1"" color=""#FFFFFF"">Result</font></b></TD>")

        PrintLine(4, "          <TD align=center width=""153"" bgColor=" & ColorToHex(TeamList.Item(iTeam).PrimeColor) & " colspan=""2"">")
        PrintLine(4, "          <p align=""left""><b><font face=""Verdana"" size=""1"" color=""#FFFFFF"">")
        PrintLine(4, "          High Points</font></b></TD>")
        PrintLine(4, "          <TD align=center width=""176"" bgColor=" & ColorToHex(TeamList.Item(iTeam).PrimeColor) & " colspan=""2"">")
        PrintLine(4, "          <p align=""left""><b><font face=""Verdana"" size=""1"" color=""#FFFFFF"">")
        PrintLine(4, "          High Rebounds</font></b></TD>")
        PrintLine(4, "          <TD align=center width=""149"" bgColor=" & ColorToHex(TeamList.Item(iTeam).PrimeColor) & " colspan=""2"">")
        PrintLine(4, "          <p align=""left""><b><font face=""Verdana"" size=""1"" color=""#FFFFFF"">High")
        PrintLine(4, "          Assists</font></b></TD>")
        PrintLine(4, "          </TR>")

        ' k counts only the rows printed for this team, not every game on the day. The team's
        ' first row is odd and plain, its second is gray, and so on, whichever days they fall on.
        k = 1
        For i = iFirstDay To iLastDay
            ' Each day entry is a collection of that day's games, read from 1 up to its Count. A
            ' day with no games adds nothing.
            For iGameIndex = 1 To ScheduleList(i).Count()
                Dim miSchedule As clsSchedule
                miSchedule = ScheduleList(i).Item(iGameIndex)
                ' Games where the team is neither home nor visitor are skipped without printing
                ' and without advancing k.
                If miSchedule.Home = iTeam Or miSchedule.Visitor = iTeam Then
                    ' A positive HomeScore is taken to mean the game has been played, and the
                    ' leaders are only worked out then. For an unplayed game, sHP, sHR and sHA
                    ' keep the previous game's values, but they are not printed because the
                    ' unplayed branch writes dashes instead.
                    If miSchedule.HomeScore > 0 Then

                        ' The comparison is strict, so a tie goes to the visitor. For example, 9
                        ' home assists against 9 visitor assists shows the visiting player. The
                        ' stored player value indexes PlayerList, and the name is first and last
                        ' joined by a space.
                        If miSchedule.HomeHighAssists > miSchedule.VisitorHighAssists Then
                            iHighAssists = miSchedule.HomeHighAssists
                            sHA = PlayerList.Item(miSchedule.HomeHighAssistsPlayer).GetFirstName & " " & PlayerList.Item(miSchedule.HomeHighAssistsPlayer).GetLastName
                        Else
                            iHighAssists = miSchedule.VisitorHighAssists
                            sHA = PlayerList.Item(miSchedule.VisitorHighAssistsPlayer).GetFirstName & " " & PlayerList.Item(miSchedule.VisitorHighAssistsPlayer).GetLastName
                        End If

                        ' Points follow the same rule as assists: the home leader is shown only
                        ' when strictly higher.
                        If miSchedule.HomeHighPoints > miSchedule.VisitorHighPoints Then
                            iHighPoints = miSchedule.HomeHighPoints
                            sHP = PlayerList.Item(miSchedule.HomeHighPointsPlayer).GetFirstName & " " & PlayerList.Item(miSchedule.HomeHighPointsPlayer).GetLastName
                        Else
                            iHighPoints = miSchedule.VisitorHighPoints
                            sHP = PlayerList.Item(miSchedule.VisitorHighPointsPlayer).GetFirstName & " " & PlayerList.Item(miSchedule.VisitorHighPointsPlayer).GetLastName
                        End If

                        ' Rebounds follow the same strict comparison, with ties again going to the
                        ' visitor.
                        If miSchedule.HomeHighRebounds > miSchedule.VisitorHighRebounds Then
                            iHighRebounds = miSchedule.HomeHighRebounds
                            sHR = PlayerList.Item(miSchedule.HomeHighReboundsPlayer).GetFirstName & " " & PlayerList.Item(miSchedule.HomeHighReboundsPlayer).GetLastName
                        Else
                            iHighRebounds = miSchedule.VisitorHighRebounds
                            sHR = PlayerList.Item(miSchedule.VisitorHighReboundsPlayer).GetFirstName & " " & PlayerList.Item(miSchedule.VisitorHighReboundsPlayer).GetLastName
                        End If

                    End If

                    ' An odd k writes a plain row. An even k writes the gray version in the Else
                    ' branch, which has the same cells with a light gray background.
                    If k Mod 2 = 1 Then
                        PrintLine(4, "        <TR>")
                        ' ConvertShortDate turns the ScheduleList day index i into the date text
                        ' for the first cell.
                        PrintLine(4, "          <TD width=""74""><font face=""Verdana"" size=""1"">" & ConvertShortDate(i) & "</font></TD>")
                        If miSchedule.HomeScore > 0 Then
                            ' The winner's city is bolded. A home score strictly above the
                            ' visitor's bolds the home city, and anything else, including a tie,
                            ' bolds the visitor. The matchup links to a page named from GameNo, so
                            ' game 57 links to Game57.html.
                            If miSchedule.HomeScore > miSchedule.VisitorScore Then
                                PrintLine(4, "          <TD width=""274""><font face=""Verdana"" size=""1""><a href = " & """" & "Game" & miSchedule.GameNo & ".html" & """" & ">" & TeamList.Item(miSchedule.Visitor).GetCityName & " @ <B>" & TeamList.Item(miSchedule.Home).GetCityName & "</B></a></font></TD>")
                            Else
                                PrintLine(4, "          <TD width=""274""><font face=""Verdana"" size=""1""><a href = " & """" & "Game" & miSchedule.GameNo & ".html" & """" & "><B>" & TeamList.Item(miSchedule.Visitor).GetCityName & "</B> @ " & TeamList.Item(miSchedule.Home).GetCityName & "</a></font></TD>")
                            End If
                            ' The score is printed visitor first, then home. A row reading 98-104
                            ' is therefore a home win, matching the bold home city above.
                            PrintLine(4, "          <TD width=""72"" align=""center""><font face=""Verdana"" size=""1"">" & miSchedule.VisitorScore & "-" & miSchedule.HomeScore & "</font></TD>")
                            PrintLine(4, "          <TD width=""181""><font face=""Verdana"" size=""1"">" & sHP & "</font></TD>")
                            PrintLine(4, "          <TD width=""30""><font face=""Verdana"" size=""1"">" & iHighPoints & "</font></TD>")
                            PrintLine(4, "          <TD width=""190""><font face=""Verdana"" size=""1"">" & sHR & "</font></TD>")
                            PrintLine(4, "          <TD width=""30""><font face=""Verdana"" size=""1"">" & iHighRebounds & "</font></TD>")
                            PrintLine(4, "          <TD width=""190""><font face=""Verdana"" size=""1"">" & sHA & "</font></TD>")
                            PrintLine(4, "          <TD width=""30""><font face=""Verdana"" size=""1"">" & iHighAssists & "</font></TD>")
                        Else
                            ' An unplayed game gets no link, a dash for the score and each leader
                            ' name, and empty value cells. This keeps the row at nine cells,
                            ' aligned with the header.
                            PrintLine(4, "          <TD width=""274""><font face=""Verdana"" size=""1"">" & TeamList.Item(miSchedule.Visitor).GetCityName & " @ " & TeamList.Item(miSchedule.Home).GetCityName & "</font></TD>")
                            PrintLine(4, "          <TD width=""72"" align=""center""><font face=""Verdana"" size=""1"">-</font></TD>")
                            PrintLine(4, "          <TD width=""181""><font face=""Verdana"" size=""1"">-</font></TD>")
                            PrintLine(4, "          <TD width=""30""><font face=""Verdana"" size=""1""></font></TD>")
                            PrintLine(4, "          <TD width=""190""><font face=""Verdana"" size=""1"">-</font></TD>")
                            PrintLine(4, "          <TD width=""30""><font face=""Verdana"" size=""1""></font></TD>")
                            PrintLine(4, "          <TD width=""190""><font face=""Verdana"" size=""1"">-</font></TD>")
                            PrintLine(4, "          <TD width=""30""><font face=""Verdana"" size=""1""></font></TD>")
                        End If
                    Else
                        ' The shaded branch repeats the plain branch cell for cell. The row's
                        ' #808080 background is covered by a #C0C0C0 background on every cell, so
                        ' any change to cell content has to be made in both branches.
                        PrintLine(4, "        <TR bgColor=#808080>")
                        PrintLine(4, "          <TD width=""74"" bgcolor=""#C0C0C0""><font face=""Verdana"" size=""1"">" & ConvertShortDate(i) & "</font></TD>")
                        If miSchedule.HomeScore > 0 Then
                            If miSchedule.HomeScore > miSchedule.VisitorScore Then
                                PrintLine(4, "          <TD width=""274"" bgcolor=""#C0C0C0""><font face=""Verdana"" size=""1""><a href = " & """" & "Game" & miSchedule.GameNo & ".html" & """" & ">" & TeamList.Item(miSchedule.Visitor).GetCityName & " @ <B>" & TeamList.Item(miSchedule.Home).GetCityName & "</B></a></font></TD>")
                            Else
                                PrintLine(4, "          <TD width=""274"" bgcolor=""#C0C0C0""><font face=""Verdana"" size=""1""><a href = " & """" & "Game" & miSchedule.GameNo & ".html" & """" & "><B>" & TeamList.Item(miSchedule.Visitor).GetCityName & "</B> @ " & TeamList.Item(miSchedule.Home).GetCityName & "</a></font></TD>")
                            End If
                            PrintLine(4, "          <TD width=""72"" align=""center"" bgcolor=""#C0C0C0""><font face=""Verdana"" size=""1"">" & miSchedule.VisitorScore & "-" & miSchedule.HomeScore & "</font></TD>")
                            PrintLine(4, "          <TD width=""181"" bgcolor=""#C0C0C0""><font face=""Verdana"" size=""1"">" & sHP & "</font></TD>")
                            PrintLine(4, "          <TD width=""30"" bgcolor=""#C0C0C0""><font face=""Verdana"" size=""1"">" & iHighPoints & "</font></TD>")
                            PrintLine(4, "          <TD width=""190"" bgcolor=""#C0C0C0""><font face=""Verdana"" size=""1"">" & sHR & "</font></TD>")
                            PrintLine(4, "          <TD width=""30"" bgcolor=""#C0C0C0""><font face=""Verdana"" size=""1"">" & iHighRebounds & "</font></TD>")
                            PrintLine(4, "          <TD width=""190"" bgcolor=""#C0C0C0""><font face=""Verdana"" size=""1"">" & sHA & "</font></TD>")
                            PrintLine(4, "          <TD width=""30"" bgcolor=""#C0C0C0""><font face=""Verdana"" size=""1"">" & iHighAssists & "</font></TD>")
                        Else
                            PrintLine(4, "          <TD width=""274"" bgcolor=""#C0C0C0""><font face=""Verdana"" size=""1"">" & TeamList.Item(miSchedule.Visitor).GetCityName & " @ " & TeamList.Item(miSchedule.Home).GetCityName & "</font></TD>")
                            PrintLine(4, "          <TD width=""72"" align=""center"" bgcolor=""#C0C0C0""><font face=""Verdana"" size=""1"">-</font></TD>")
                            PrintLine(4, "          <TD width=""181"" bgcolor=""#C0C0C0""><font face=""Verdana"" size=""1"">-</font></TD>")
                            PrintLine(4, "          <TD width=""30"" bgcolor=""#C0C0C0""><font face=""Verdana"" size=""1""></font></TD>")
                            PrintLine(4, "          <TD width=""190"" bgcolor=""#C0C0C0""><font face=""Verdana"" size=""1"">-</font></TD>")
                            PrintLine(4, "          <TD width=""30"" bgcolor=""#C0C0C0""><font face=""Verdana"" size=""1""></font></TD>")
                            PrintLine(4, "          <TD width=""190"" bgcolor=""#C0C0C0""><font face=""Verdana"" size=""1"">-</font></TD>")
                            PrintLine(4, "          <TD width=""30"" bgcolor=""#C0C0C0""><font face=""Verdana"" size=""1""></font></TD>")
                        End If
                    End If
                    ' The row is closed once, here, for both shading branches and both played
                    ' states.
                    PrintLine(4, "          </TR>")
                    ' k advances only after a row is written, which keeps the shading alternation
                    ' tied to rows actually printed.
                    k = k + 1
                End If
                miSchedule = Nothing 'release from memory
            Next iGameIndex
        Next i
        ' This closes the nested schedule table, then prints a blank spacer row and closes the
        ' cell that held the heading and the nested table.
        PrintLine(4, "  </TABLE>")
        PrintLine(4, "<tr>")
        PrintLine(4, "<td><p align=""left""><font face=""Verdana"" size=""2""></font></td>")
        PrintLine(4, "</tr>")
        PrintLine(4, "</TD>")
    End Sub
    Public Sub OutputRookieProspects()
    End Sub

End Module
