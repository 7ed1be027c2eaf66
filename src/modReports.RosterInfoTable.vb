' Writes the roster section of a team's HTML page to file number 4 as three tables: the players,
' the head coach and the assistant coaches. Player rows come from PlayerList through the team's
' current-player slots. Coach rows come from NonPlayerList through the team's coach slots, where
' slot 1 is the head coach and slots 2 to 4 are the assistants. Each header row is shaded with the
' team's primary color, and every data row writes exactly as many cells as its header, using blank
' placeholder rows for empty coach slots. Career figures are read with an index chosen from the
' team number, while ratings and contract year are always read with index 1.
Option Strict Off
Option Explicit On
Partial Module modReports

    ''' <summary>
    ''' iTeam is only read here, never assigned, so passing it ByRef does not change the caller's
    ''' variable. It must be a valid key into TeamList, because all three table headers and both
    ''' coach sections look it up.
    ''' </summary>
    Public Sub OutputRosterInfo(ByRef iTeam As Short)
        '----------------------------------------------------------------------------------------------------
        ' Purpose   : This outputs the roster to the team html page.
        '
        ' Inputs    : iTeam               - The team to create the roster page for.
        '
        ' Returns   : None
        '
        ' Notes     :
        '
        '----------------------------------------------------------------------------------------------------
        Dim iPos As Short
        ' iType chooses which set of career figures the getters return. It is passed to
        ' experience, wins, losses, playoffs and titles, but ratings and contract year are always
        ' read with index 1, whatever the team number.
        Dim iType As Short
        ' All output goes through PrintLine to file number 4. The caller must already have that
        ' number open for writing, because nothing in this routine opens or closes a file.
        Const iFile As Short = 4
        ' Declared outside the roster loop, so its value carries from one player to the next. A
        ' Position outside 1 to 5 matches no branch below, and the row then shows the previous
        ' player's position, or an empty string if it is the first row.
        Dim sCPosition As String
        Dim indexPlayer As Short
        ' The five grade strings are shared by the head-coach and assistant sections. All five are
        ' reassigned for each coach before that coach's row is written, so no grade carries from
        ' one coach into another's row.
        Dim DefStr As String
        Dim OffStr As String
        Dim StrategyStr As String
        Dim ExpStr As String
        ' WinPct is only computed for the head coach; the assistant table has no record column.
        Dim WinPct As String
        Dim DevStr As String
        Dim PotStr As String

        ' Team numbers up to 32 read career figures at index 1, and every higher number reads them
        ' at index 2. For example, team 32 uses 1 and team 33 uses 2.
        If iTeam <= 32 Then
            iType = 1
        Else
            iType = 2
        End If

        ' The roster table has nine columns. Every player row below writes exactly nine cells in
        ' this header order, so adding or moving a column means editing the header and both row
        ' branches together.
        PrintLine(iFile, "<p><font face=""Verdana"" size=""2""><b>Team Roster</b></font><br>")
        PrintLine(iFile, "</p>")
        PrintLine(iFile, "<table width=675 border=0 style=""border-collapse: collapse"" bordercolor=""#111111"" cellpadding=""0"" cellspacing=""0"" height=""68"">")
        ' The header background is the team's PrimeColor run through ColorToHex. The same call is
        ' repeated for both coach tables, so all three headers share one color.
        PrintLine(iFile, "  <tr bgcolor=" & ColorToHex(TeamList.Item(iTeam).PrimeColor) & ">")
        PrintLine(iFile, "   <td align=center width=40 height=""1""><font size=""1""><b> <font face=""Verdana"" color=""#FFFFFF"">Num</font></b></font></td>")
        PrintLine(iFile, "   <td align=""left"" width=""150"" height=""1""> <font face=""Verdana"" size=""1"" color=""#FFFFFF""><b>Player</b></font></td>")
        PrintLine(iFile, "    <td align=center width=25 height=""1""><font size=""1""><b> <font face=""Verdana"" color=""#FFFFFF"">Pos</font></b></font></td>")
        PrintLine(iFile, "    <td align=center width=39 height=""1""><font size=""1""><b> <font face=""Verdana"" color=""#FFFFFF"">Ht</font></b></font></td>")
        PrintLine(iFile, "    <td align=center width=42 height=""1""><font size=""1""><b> <font face=""Verdana"" color=""#FFFFFF"">Wt</font></b></font></td>")
        PrintLine(iFile, "    <td align=center width=48 height=""1""><font size=""1""><b> <font face=""Verdana"" color=""#FFFFFF"">Age</font></b></font></td>")
        PrintLine(iFile, "    <td width=150 height=""1""><font size=""1""><b> <font face=""Verdana"" color=""#FFFFFF"">From</font></b></font></td>")
        PrintLine(iFile, "    <td align=center width=24 height=""1""><font size=""1""><b> <font face=""Verdana"" color=""#FFFFFF"">Exp</font></b></font></td>")
        PrintLine(iFile, "    <td align=center width=100><font size=""1""><b><font face=""Verdana"" color=""#FFFFFF"">Contract</font></b></font></td>")
        PrintLine(iFile, "  </tr>")

        With TeamList.Item(iTeam)
            ' Slots 1 to NumPlayers are scanned in order. A slot whose id is zero or negative
            ' counts as empty and produces no row at all.
            For iPos = 1 To .NumPlayers
                If .GetCurrentPlayers(iPos) > 0 Then
                    ' The slot value is a key into PlayerList, so each player's details come from
                    ' that shared list rather than from the team object.
                    With PlayerList.Item(.GetCurrentPlayers(iPos))
                        ' Position codes 1 to 5 map to PG, SG, SF, PF and C in that order.
                        If .Position = 1 Then
                            sCPosition = "PG"
                        ElseIf .Position = 2 Then
                            sCPosition = "SG"
                        ElseIf .Position = 3 Then
                            sCPosition = "SF"
                        ElseIf .Position = 4 Then
                            sCPosition = "PF"
                        ElseIf .Position = 5 Then
                            sCPosition = "C"
                        End If

                        ' Shading follows the slot number, not the count of rows written: odd
                        ' slots get plain rows and even slots get gray cells. If slot 2 is empty,
                        ' slots 1 and 3 both print plain, so two unshaded rows end up next to each
                        ' other.
                        If iPos Mod 2 = 1 Then
                            PrintLine(iFile, "       <TR>")
                            ' Jersey number, weight and age are printed as stored values, while
                            ' height comes from GetDisplayHeight rather than from a raw field.
                            PrintLine(iFile, "          <TD align=center width=40 height=""12""><font face=""Verdana"" size=""1"">" & CStr(.JerseyNum) & "</font></TD>")
                            PrintLine(iFile, "          <TD align=""left"" width=""150"" height=""12"">")
                            ' The name links to a page named after the player's UniqueID, so id
                            ' 1207 gives href=1207.html relative to this page.
                            PrintLine(iFile, "          <font face=""Verdana"" size=""1""><a href=" & CStr(.UniqueID) & ".html>" & .GetFirstName & " " & .GetLastName() & "</a></font></TD>")
                            PrintLine(iFile, "          <TD align=center width=25 height=""12""><font face=""Verdana"" size=""1"">" & sCPosition & "</font></TD>")
                            PrintLine(iFile, "          <TD align=center width=39 height=""12""><font face=""Verdana"" size=""1"">" & .GetDisplayHeight() & "</font></TD>")
                            PrintLine(iFile, "          <TD align=center width=42 height=""12""><font face=""Verdana"" size=""1"">" & CStr(.Weight) & "</font></TD>")
                            PrintLine(iFile, "          <TD align=center width=48 height=""12""><font face=""Verdana"" size=""1"">" & CStr(.Age) & "</font></TD>")
                            PrintLine(iFile, "          <TD width=150 height=""12""><font face=""Verdana"" size=""1"">" & .GetCollege & "</font></TD>")
                            ' Experience is read with iType, so the same player can show a
                            ' different figure depending on whether the team number is above 32.
                            PrintLine(iFile, "          <TD align=center width=24 height=""12""><font face=""Verdana"" size=""1"">" & CStr(.GetExperience(iType)) & "</font></TD>")
                            ' The 0,000 format adds thousands separators and forces at least four
                            ' digits. So 1500000 prints as $1,500,000 and 850 as $0,850. Only the
                            ' first contract year is shown.
                            PrintLine(iFile, "          <TD align=""right"" width=24 height=""12""><div align=""right""><font face=""Verdana"" size=""1"">$" & Format(.GetContractYear(1), "0,000") & "</font></div></TD>")
                            PrintLine(iFile, "      </TR>")
                        Else
                            ' Even slots repeat the same nine cells with a #C0C0C0 background on
                            ' each cell. Any change to a player column has to be mirrored in the
                            ' odd-slot branch above.
                            PrintLine(iFile, "       <TR bgColor=#808080>")
                            PrintLine(iFile, "          <TD align=center width=40 height=""12"" bgcolor=""#C0C0C0""><font face=""Verdana"" size=""1"">" & CStr(.JerseyNum) & "</font></TD>")
                            PrintLine(iFile, "          <TD align=""left"" width=""150"" height=""12"" bgcolor=""#C0C0C0"">")
                            PrintLine(iFile, "          <font face=""Verdana"" size=""1""><a href=" & CStr(.UniqueID) & ".html>" & .GetFirstName & " " & .GetLastName() & "</a></font></TD>")
                            PrintLine(iFile, "          <TD align=center width=25 height=""12"" bgcolor=""#C0C0C0""><font face=""Verdana"" size=""1"">" & sCPosition & "</font></TD>")
                            PrintLine(iFile, "          <TD align=center width=39 height=""12"" bgcolor=""#C0C0C0""><font face=""Verdana"" size=""1"">" & .GetDisplayHeight() & "</font></TD>")
                            PrintLine(iFile, "          <TD align=center width=42 height=""12"" bgcolor=""#C0C0C0""><font face=""Verdana"" size=""1"">" & CStr(.Weight) & "</font></TD>")
                            PrintLine(iFile, "          <TD align=center width=48 height=""12"" bgcolor=""#C0C0C0""><font face=""Verdana"" size=""1"">" & CStr(.Age) & "</font></TD>")
                            PrintLine(iFile, "          <TD width=150 height=""12"" bgcolor=""#C0C0C0""><font face=""Verdana"" size=""1"">" & .GetCollege & "</font></TD>")
                            PrintLine(iFile, "          <TD align=center width=24 height=""12"" bgcolor=""#C0C0C0""><font face=""Verdana"" size=""1"">" & CStr(.GetExperience(iType)) & "</font></TD>")
                            PrintLine(iFile, "          <TD align=""right"" width=24 height=""12"" bgcolor=""#C0C0C0""><font face=""Verdana"" size=""1"">$" & Format(.GetContractYear(1), "0,000") & "</font></div></TD>")
                            PrintLine(iFile, "      </TR>")
                        End If

                    End With
                End If
            Next iPos

        End With

        ' Ends the roster table before the coaching section starts.
        PrintLine(iFile, "  </TABLE>")
        PrintLine(iFile, "</div>")

        ' The head-coach table has twelve columns, one more than the assistant table, because it
        ' adds Record.
        PrintLine(iFile, "<p><font face=""Verdana"" size=""2""><b>Coaching Staff</b></font><br>")
        PrintLine(iFile, "</p>")
        PrintLine(iFile, "<table width=675 border=0 style=""border-collapse: collapse"" bordercolor=""#111111"" cellpadding=""0"" cellspacing=""0"" height=""24"">")
        PrintLine(iFile, "  <tr bgcolor=" & ColorToHex(TeamList.Item(iTeam).PrimeColor) & ">")
        PrintLine(iFile, "    <td align=center width=150 height=""1"">")
        PrintLine(iFile, "      <div align=""left""><font size=""1""><b> <font face=""Verdana"" color=""#FFFFFF"">Head Coach </font></b></font></div>")
        PrintLine(iFile, "    </td>")
        PrintLine(iFile, "    <td align=""left"" width=""115"" height=""1"">")
        PrintLine(iFile, "      <div align=""center""><font face=""Verdana"" size=""1"" color=""#FFFFFF""><b>Record</b></font></div>")
        PrintLine(iFile, "    </td>")
        PrintLine(iFile, "    <td align=center width=35 height=""1""><font size=""1""><b> <font face=""Verdana"" color=""#FFFFFF"">Age</font></b></font></td>")
        PrintLine(iFile, "    <td align=center width=50 height=""1""><font size=""1""><b> <font face=""Verdana"" color=""#FFFFFF"">Playoffs</font></b></font></td>")
        PrintLine(iFile, "    <td align=center width=40 height=""1""><font size=""1""><b> <font face=""Verdana"" color=""#FFFFFF"">Titles</font></b></font></td>")
        PrintLine(iFile, "    <td align=center width=35 height=""1""><font size=""1""><b> <font face=""Verdana"" color=""#FFFFFF"">Exp</font></b></font></td>")
        PrintLine(iFile, "    <td align=center width=75><font size=""1""><b><font face=""Verdana"" color=""#FFFFFF"">Salary</font></b></font></td>")
        PrintLine(iFile, "    <td align=center width=35><font size=""1""><b><font face=""Verdana"" color=""#FFFFFF"">Strat</font></b></font></td>")
        PrintLine(iFile, "    <td align=center width=35><font size=""1""><b><font face=""Verdana"" color=""#FFFFFF"">Off</font></b></font></td>")
        PrintLine(iFile, "    <td align=center width=35><font size=""1""><b><font face=""Verdana"" color=""#FFFFFF"">Def</font></b></font></td>")
        PrintLine(iFile, "    <td align=center width=35><font size=""1""><b><font face=""Verdana"" color=""#FFFFFF"">Pot</font></b></font></td>")
        PrintLine(iFile, "    <td align=center width=35><font size=""1""><b><font face=""Verdana"" color=""#FFFFFF"">Dev</font></b></font></td>")
        PrintLine(iFile, "  </tr>")

        ' The row and its first cell are opened before checking for a coach. Both branches below
        ' therefore only fill the name cell's content and the remaining eleven cells, and the
        ' closing row tag after the branch serves either case.
        PrintLine(iFile, "  <tr>")
        PrintLine(iFile, "    <td align=center width=150 height=""15"">")

        With TeamList.Item(iTeam)
            'Find the head coach.
            If .GetCoachID(1) > 0 Then
                With NonPlayerList.Item(.GetCoachID(1))
                    ' Win percentage is wins divided by wins plus losses, shown with three
                    ' decimals and no leading zero. A 45-37 coach gives 45/82 = 0.5488, shown as
                    ' .549, and 10-0 shows 1.000. Dividing only when wins are positive means a
                    ' coach with no wins, including one with no games, shows .000 rather than
                    ' dividing zero by zero.
                    If .GetWins(iType) > 0 Then
                        WinPct = Format(.GetWins(iType) / (.GetWins(iType) + .GetLosses(iType)), ".000")
                    Else
                        WinPct = ".000"
                    End If
                    ' Each rating becomes a letter on one scale: at least 90 is A, at least 75 is
                    ' B, at least 55 is C, at least 40 is D, and anything lower is F. For example,
                    ' 74 gives C and 75 gives B. The scale is written out five times here and five
                    ' more times for assistants, so a threshold change has to be made in all ten
                    ' places.
                    If .GetStrategy(1) >= 90 Then
                        StrategyStr = "A"
                    ElseIf .GetStrategy(1) >= 75 Then
                        StrategyStr = "B"
                    ElseIf .GetStrategy(1) >= 55 Then
                        StrategyStr = "C"
                    ElseIf .GetStrategy(1) >= 40 Then
                        StrategyStr = "D"
                    Else
                        StrategyStr = "F"
                    End If

                    ' Offense, defense, potential and development follow the same thresholds as
                    ' strategy. Each is read with index 1 regardless of iType.
                    If .GetEvalOff(1) >= 90 Then
                        OffStr = "A"
                    ElseIf .GetEvalOff(1) >= 75 Then
                        OffStr = "B"
                    ElseIf .GetEvalOff(1) >= 55 Then
                        OffStr = "C"
                    ElseIf .GetEvalOff(1) >= 40 Then
                        OffStr = "D"
                    Else
                        OffStr = "F"
                    End If

                    If .GetEvalDef(1) >= 90 Then
                        DefStr = "A"
                    ElseIf .GetEvalDef(1) >= 75 Then
                        DefStr = "B"
                    ElseIf .GetEvalDef(1) >= 55 Then
                        DefStr = "C"
                    ElseIf .GetEvalDef(1) >= 40 Then
                        DefStr = "D"
                    Else
                        DefStr = "F"
                    End If

                    If .GetEvalPot(1) >= 90 Then
                        PotStr = "A"
                    ElseIf .GetEvalPot(1) >= 75 Then
                        PotStr = "B"
                    ElseIf .GetEvalPot(1) >= 55 Then
                        PotStr = "C"
                    ElseIf .GetEvalPot(1) >= 40 Then
                        PotStr = "D"
                    Else
                        PotStr = "F"
                    End If

                    If .GetDevPlayer(1) >= 90 Then
                        DevStr = "A"
                    ElseIf .GetDevPlayer(1) >= 75 Then
                        DevStr = "B"
                    ElseIf .GetDevPlayer(1) >= 55 Then
                        DevStr = "C"
                    ElseIf .GetDevPlayer(1) >= 40 Then
                        DevStr = "D"
                    Else
                        DevStr = "F"
                    End If

                    ' Cells follow the header order: name, record, age, playoffs, titles,
                    ' experience, salary, then the five letter grades.
                    PrintLine(iFile, "      <div align=""left""><font face=""Verdana"" size=""1"">" & .GetFirstName() & " " & .GetLastName() & "</font></div>")
                    PrintLine(iFile, "    </td>")
                    PrintLine(iFile, "    <td align=""left"" width=""115"" height=""15"">")
                    ' Record prints wins-losses followed by the percentage, for example 45-37
                    ' (.549), with both counts read using iType.
                    PrintLine(iFile, "      <div align=""center""><font face=""Verdana"" size=""1"">" & CStr(.GetWins(iType)) & "-" & CStr(.GetLosses(iType)) & " (" & WinPct & ")</font></div>")
                    PrintLine(iFile, "    </td>")
                    PrintLine(iFile, "    <td align=center width=35 height=""15""><font face=""Verdana"" size=""1"">" & CStr(.Age) & "</font></td>")
                    PrintLine(iFile, "    <td align=center width=50 height=""15""><font face=""Verdana"" size=""1"">" & CStr(.GetPlayoffs(iType)) & "</font></td>")
                    PrintLine(iFile, "    <td align=center width=40 height=""15""><font face=""Verdana"" size=""1"">" & CStr(.GetTitles(iType)) & "</font></td>")
                    PrintLine(iFile, "    <td align=center width=35 height=""15""><font face=""Verdana"" size=""1"">" & CStr(.GetExperience(iType)) & "</font></td>")
                    ' Here the dollar sign sits inside the format string, which gives the same
                    ' text as the literal $ used for players: 2000000 prints as $2,000,000.
                    PrintLine(iFile, "    <td align=center width=70><font face=""Verdana"" size=""1"">" & Format(.GetContractYear(1), "$0,000") & "</font></td>")
                    PrintLine(iFile, "    <td align=center width=35 height=""15""><font face=""Verdana"" size=""1"">" & StrategyStr & "</font></td>")
                    PrintLine(iFile, "    <td align=center width=35 height=""15""><font face=""Verdana"" size=""1"">" & OffStr & "</font></td>")
                    PrintLine(iFile, "    <td align=center width=35 height=""15""><font face=""Verdana"" size=""1"">" & DefStr & "</font></td>")
                    PrintLine(iFile, "    <td align=center width=35 height=""15""><font face=""Verdana"" size=""1"">" & PotStr & "</font></td>")
                    PrintLine(iFile, "    <td align=center width=35 height=""15""><font face=""Verdana"" size=""1"">" & DevStr & "</font></td>")

                End With
            Else 'No coach at this position
                PrintLine(iFile, "      <div align=""left""><font face=""Verdana"" size=""1""><none> </font></div>")
                PrintLine(iFile, "    </td>")
                PrintLine(iFile, "    <td align=""left"" width=""115"" height=""15"">")
                PrintLine(iFile, "      <div align=""center""><font face=""Verdana"" size=""1""> </font></div>")
                PrintLine(iFile, "    </td>")
                PrintLine(iFile, "    <td align=center width=35 height=""15""><font face=""Verdana"" size=""1""> </font></td>")
                PrintLine(iFile, "    <td align=center width=50 height=""15""><font face=""Verdana"" size=""1""> </font></td>")
                PrintLine(iFile, "    <td align=center width=40 height=""15""><font face=""Verdana"" size=""1""> </font></td>")
                PrintLine(iFile, "    <td align=center width=35 height=""15""><font face=""Verdana"" size=""1""> </font></td>")
                PrintLine(iFile, "    <td align=center width=70><font face=""Verdana"" size=""1""> </font></td>")
                PrintLine(iFile, "    <td align=center width=35 height=""15""><font face=""Verdana"" size=""1""> </font></td>")
                PrintLine(iFile, "    <td align=center width=35 height=""15""><font face=""Verdana"" size=""1""> </font></td>")
                PrintLine(iFile, "    <td align=center width=35 height=""15""><font face=""Verdana"" size=""1""> </font></td>")
                PrintLine(iFile, "    <td align=center width=35 height=""15""><font face=""Verdana"" size=""1""> </font></td>")
                PrintLine(iFile, "    <td align=center width=35 height=""15""><font face=""Verdana"" size=""1""> </font></td>")
            End If
        End With

        PrintLine(iFile, "  </tr>")
        PrintLine(iFile, "</table>")
        PrintLine(iFile, "<br>")

        ' The assistant table drops the Record column, leaving eleven columns, and is narrower
        ' than the head-coach table at 560 instead of 675.
        PrintLine(iFile, "<table width=560 border=0 style=""border-collapse: collapse"" bordercolor=""#111111"" cellpadding=""0"" cellspacing=""0"" height=""24"">")
        PrintLine(iFile, "  <tr bgcolor=" & ColorToHex(TeamList.Item(iTeam).PrimeColor) & ">")
        PrintLine(iFile, "    <td align=center width=150 height=""2"">")
        PrintLine(iFile, "      <div align=""left""><font size=""1""><b> <font face=""Verdana"" color=""#FFFFFF"">Assistant Coaches </font></b></font></div>")
        PrintLine(iFile, "    </td>")
        PrintLine(iFile, "    <td align=center width=35 height=""2""><font size=""1""><b> <font face=""Verdana"" color=""#FFFFFF"">Age</font></b></font></td>")
        PrintLine(iFile, "    <td align=center width=50 height=""2""><font size=""1""><b> <font face=""Verdana"" color=""#FFFFFF"">Playoffs</font></b></font></td>")
        PrintLine(iFile, "    <td align=center width=40 height=""2""><font size=""1""><b> <font face=""Verdana"" color=""#FFFFFF"">Titles</font></b></font></td>")
        PrintLine(iFile, "    <td align=center width=35 height=""2""><font size=""1""><b> <font face=""Verdana"" color=""#FFFFFF"">Exp</font></b></font></td>")
        PrintLine(iFile, "    <td align=center width=75 height=""2""><font size=""1""><b><font face=""Verdana"" color=""#FFFFFF"">Salary</font></b></font></td>")
        PrintLine(iFile, "    <td align=center width=35 height=""2""><font size=""1""><b><font face=""Verdana"" color=""#FFFFFF"">Strat</font></b></font></td>")
        PrintLine(iFile, "    <td align=center width=35 height=""2""><font size=""1""><b><font face=""Verdana"" color=""#FFFFFF"">Off</font></b></font></td>")
        PrintLine(iFile, "    <td align=center width=35 height=""2""><font size=""1""><b><font face=""Verdana"" color=""#FFFFFF"">Def</font></b></font></td>")
        PrintLine(iFile, "    <td align=center width=35 height=""2""><font size=""1""><b><font face=""Verdana"" color=""#FFFFFF"">Pot</font></b></font></td>")
        PrintLine(iFile, "    <td align=center width=35 height=""2""><font size=""1""><b><font face=""Verdana"" color=""#FFFFFF"">Dev</font></b></font></td>")
        PrintLine(iFile, "  </tr>")

        With TeamList.Item(iTeam)
            ' Slots 2 to 4 always produce exactly three rows, filled or blank. The table therefore
            ' has the same height however many assistants the team has.
            For indexPlayer = 2 To 4
                ' Same empty-slot rule as the head coach: an id of zero or less gives a blank row
                ' instead of a lookup in NonPlayerList.
                If .GetCoachID(indexPlayer) > 0 Then
                    With NonPlayerList.Item(.GetCoachID(indexPlayer))
                        ' These are the same five grade ladders as the head coach, applied to this
                        ' assistant's own ratings at index 1.
                        If .GetStrategy(1) >= 90 Then
                            StrategyStr = "A"
                        ElseIf .GetStrategy(1) >= 75 Then
                            StrategyStr = "B"
                        ElseIf .GetStrategy(1) >= 55 Then
                            StrategyStr = "C"
                        ElseIf .GetStrategy(1) >= 40 Then
                            StrategyStr = "D"
                        Else
                            StrategyStr = "F"
                        End If

                        If .GetEvalOff(1) >= 90 Then
                            OffStr = "A"
                        ElseIf .GetEvalOff(1) >= 75 Then
                            OffStr = "B"
                        ElseIf .GetEvalOff(1) >= 55 Then
                            OffStr = "C"
                        ElseIf .GetEvalOff(1) >= 40 Then
                            OffStr = "D"
                        Else
                            OffStr = "F"
                        End If

                        If .GetEvalDef(1) >= 90 Then
                            DefStr = "A"
                        ElseIf .GetEvalDef(1) >= 75 Then
                            DefStr = "B"
                        ElseIf .GetEvalDef(1) >= 55 Then
                            DefStr = "C"
                        ElseIf .GetEvalDef(1) >= 40 Then
                            DefStr = "D"
                        Else
                            DefStr = "F"
                        End If

                        If .GetEvalPot(1) >= 90 Then
                            PotStr = "A"
                        ElseIf .GetEvalPot(1) >= 75 Then
                            PotStr = "B"
                        ElseIf .GetEvalPot(1) >= 55 Then
                            PotStr = "C"
                        ElseIf .GetEvalPot(1) >= 40 Then
                            PotStr = "D"
                        Else
                            PotStr = "F"
                        End If

                        If .GetDevPlayer(1) >= 90 Then
                            DevStr = "A"
                        ElseIf .GetDevPlayer(1) >= 75 Then
                            DevStr = "B"
                        ElseIf .GetDevPlayer(1) >= 55 Then
                            DevStr = "C"
                        ElseIf .GetDevPlayer(1) >= 40 Then
                            DevStr = "D"
                        Else
                            DevStr = "F"
                        End If

                        ' Unlike the head-coach row, each assistant row opens and closes its own
                        ' row tags, because the loop writes one complete row per slot.
                        PrintLine(iFile, "  <tr>")
                        PrintLine(iFile, "    <td align=center width=150 height=""15"">")
                        PrintLine(iFile, "      <div align=""left""><font face=""Verdana"" size=""1"">" & .GetFirstName() & " " & .GetLastName() & "</font></div>")
                        PrintLine(iFile, "    </td>")
                        PrintLine(iFile, "    <td align=center width=35 height=""15""><font face=""Verdana"" size=""1"">" & CStr(.Age) & "</font></td>")
                        ' Playoffs, titles and experience use iType just as for the head coach, so
                        ' assistants' figures come from the same set as the rest of the team's
                        ' page.
                        PrintLine(iFile, "    <td align=center width=50 height=""15""><font face=""Verdana"" size=""1"">" & CStr(.GetPlayoffs(iType)) & "</font></td>")
                        PrintLine(iFile, "    <td align=center width=40 height=""15""><font face=""Verdana"" size=""1"">" & CStr(.GetTitles(iType)) & "</font></td>")
                        PrintLine(iFile, "    <td align=center width=35 height=""15""><font face=""Verdana"" size=""1"">" & CStr(.GetExperience(iType)) & "</font></td>")
                        ' Salary uses the same $0,000 format as the head coach, so values under
                        ' 1000 still print four digits, such as $0,750.
                        PrintLine(iFile, "    <td align=center width=70><font face=""Verdana"" size=""1"">" & Format(.GetContractYear(1), "$0,000") & "</font></td>")
                        PrintLine(iFile, "    <td align=center width=35 height=""15""><font face=""Verdana"" size=""1"">" & StrategyStr & "</font></td>")
                        PrintLine(iFile, "    <td align=center width=35 height=""15""><font face=""Verdana"" size=""1"">" & OffStr & "</font></td>")
                        PrintLine(iFile, "    <td align=center width=35 height=""15""><font face=""Verdana"" size=""1"">" & DefStr & "</font></td>")
                        PrintLine(iFile, "    <td align=center width=35 height=""15""><font face=""Verdana"" size=""1"">" & PotStr & "</font></td>")
                        PrintLine(iFile, "    <td align=center width=35 height=""15""><font face=""Verdana"" size=""1"">" & DevStr & "</font></td>")
                        PrintLine(iFile, "  </tr>")

                    End With
                Else
                    PrintLine(iFile, "  <tr>")
                    PrintLine(iFile, "    <td align=center width=150 height=""15"">")
                    PrintLine(iFile, "      <div align=""left""><font face=""Verdana"" size=""1""><none></font></div>")
                    PrintLine(iFile, "    </td>")
                    PrintLine(iFile, "    <td align=center width=35 height=""15""><font face=""Verdana"" size=""1""> </font></td>")
                    PrintLine(iFile, "    <td align=center width=50 height=""15""><font face=""Verdana"" size=""1""> </font></td>")
                    PrintLine(iFile, "    <td align=center width=40 height=""15""><font face=""Verdana"" size=""1""> </font></td>")
                    PrintLine(iFile, "    <td align=center width=35 height=""15""><font face=""Verdana"" size=""1""> </font></td>")
                    PrintLine(iFile, "    <td align=center width=70><font face=""Verdana"" size=""1""> </font></td>")
                    PrintLine(iFile, "    <td align=center width=35 height=""15""><font face=""Verdana"" size=""1""> </font></td>")
                    PrintLine(iFile, "    <td align=center width=35 height=""15""><font face=""Verdana"" size=""1""> </font></td>")
                    PrintLine(iFile, "    <td align=center width=35 height=""15""><font face=""Verdana"" size=""1""> </font></td>")
                    PrintLine(iFile, "    <td align=center width=35 height=""15""><font face=""Verdana"" size=""1""> </font></td>")
                    PrintLine(iFile, "    <td align=center width=35 height=""15""><font face=""Verdana"" size=""1""> </font></td>")
                    PrintLine(iFile, "  </tr>")
                End If
            Next indexPlayer
        End With

        ' Closes the assistant table, which is the last output this routine writes to the file.
        PrintLine(iFile, "</table>")
    End Sub
End Module
