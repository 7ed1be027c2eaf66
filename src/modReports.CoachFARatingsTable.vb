' Writes an HTML table, one row per coach, to text file number 4, which must already be open for
' output before this is called because the routine neither opens nor closes it. It prints a fixed
' header row first. It then walks NonPlayerList and picks out non-human coaches whose TeamID is 0.
' For each, it turns numeric attributes into display text: a winning percentage, letter grades,
' pace and pressure words, a defensive style label and a level code. Rows alternate between a
' plain and a gray layout. The table is closed after the loop, so with no matching coaches only
' the header row appears.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Module modReports
    Public Sub OutputCoachFARatings()

        Dim i As Short
        Dim iTextFileNumber As Short
        Dim Str3 As String
        Dim strEvalDef As String
        Dim strEvalOff As String
        Dim strEvalPot As String
        Dim strEvalPotential As String
        Dim strDevPlayers As String
        Dim strPace, strPress, strDefStyle As String
        Dim strLevel As String
        Dim intCount As Short
        ' The file number is fixed rather than passed in, so whatever caller writes the
        ' surrounding page must have opened this same number.
        iTextFileNumber = 4
        ' The header row's column order (Name, Age, Exp, Record, Playoff, Champ, Strat, Off, Def,
        ' Pot, Dev, Pace, Press, Def Style, Lvl) must match the cell order printed for each coach
        ' further down, or values land under the wrong headings.
        PrintLine(iTextFileNumber, "      <TABLE border=0 width=""800"" style=""border-collapse: collapse"" bordercolor=""#111111"" cellpadding=""2"">")
        PrintLine(iTextFileNumber, "        <TR>")
        PrintLine(iTextFileNumber, "          <TD width=125 bgColor=#000000>")
        PrintLine(iTextFileNumber, "          <FONT color=#FFFFFF")
        PrintLine(iTextFileNumber, "            size=1 face=""Verdana""><B>Name</B></FONT></TD>")
        PrintLine(iTextFileNumber, "          <TD align=center width=35 height=""1"" bgcolor=""#000000""><b>")
        PrintLine(iTextFileNumber, "          <font face=""Verdana"" size=""1"" color=""#FFFFFF"">Age</font></b></TD>")
        PrintLine(iTextFileNumber, "          <TD align=center width=35 height=""1"" bgcolor=""#000000""><b>")
        PrintLine(iTextFileNumber, "          <font face=""Verdana"" size=""1"" color=""#FFFFFF"">Exp</font></b></TD>")
        PrintLine(iTextFileNumber, "          <TD align=center width=115 height=""1"" bgcolor=""#000000""><b>")
        PrintLine(iTextFileNumber, "          <font face=""Verdana"" size=""1"" color=""#FFFFFF"">Record</font></b></TD>")
        PrintLine(iTextFileNumber, "          <TD align=center width=40 height=""1"" bgcolor=""#000000""><b>")
        PrintLine(iTextFileNumber, "          <font face=""Verdana"" size=""1"" color=""#FFFFFF"">Playoff</font></b></TD>")
        PrintLine(iTextFileNumber, "          <TD align=middle width=40 bgColor=#000000>")
        PrintLine(iTextFileNumber, "          <b><font face=""Verdana"" size=""1"" color=""#FFFFFF"">Champ</font></b></TD>")
        PrintLine(iTextFileNumber, "          <TD align=middle width=35 bgColor=#000000>")
        PrintLine(iTextFileNumber, "          <b><font face=""Verdana"" size=""1"" color=""#FFFFFF"">Strat</font></b></TD>")
        PrintLine(iTextFileNumber, "          <TD align=middle width=35 bgColor=#000000>")
        PrintLine(iTextFileNumber, "          <b><font face=""Verdana"" size=""1"" color=""#FFFFFF"">Off</font></b></TD>")
        PrintLine(iTextFileNumber, "          <TD align=middle width=35 bgColor=#000000>")
        PrintLine(iTextFileNumber, "          <b><font face=""Verdana"" size=""1"" color=""#FFFFFF"">Def</font></b></TD>")
        PrintLine(iTextFileNumber, "          <TD align=middle width=35 bgColor=#000000>")
        PrintLine(iTextFileNumber, "          <b><font face=""Verdana"" size=""1"" color=""#FFFFFF"">Pot</font></b></TD>")
        PrintLine(iTextFileNumber, "          <TD align=middle width=35 bgColor=#000000>")
        PrintLine(iTextFileNumber, "          <b><font face=""Verdana"" size=""1"" color=""#FFFFFF"">Dev</font></b></TD>")
        PrintLine(iTextFileNumber, "          <TD align=middle width=55 bgColor=#000000>")
        PrintLine(iTextFileNumber, "          <b><font face=""Verdana"" size=""1"" color=""#FFFFFF"">Pace</font></b></TD>")
        PrintLine(iTextFileNumber, "          <TD align=middle width=55 bgColor=#000000>")
        PrintLine(iTextFileNumber, "          <b><font face=""Verdana"" size=""1"" color=""#FFFFFF"">Press</font></b></TD>")
        PrintLine(iTextFileNumber, "          <TD align=middle width=90 bgColor=#000000>")
        PrintLine(iTextFileNumber, "          <b><font face=""Verdana"" size=""1"" color=""#FFFFFF"">Def Style</font></b></TD>")
        PrintLine(iTextFileNumber, "          <TD align=middle width=35 bgColor=#000000>")
        PrintLine(iTextFileNumber, "          <b><font face=""Verdana"" size=""1"" color=""#FFFFFF"">Lvl</font></b></TD>")
        ' intCount counts only the coaches actually printed, not loop positions, so the striping
        ' alternates correctly even when skipped entries sit between matches.
        intCount = 0
        ' NonPlayerList is read with 1-based indexes from 1 to Count, and every coach getter below
        ' is called with the argument 1.
        For i = 1 To NonPlayerList.Count
            ' The filter keeps an entry only when all three conditions hold: TeamID is 0, IsHuman
            ' is False and IsCoach is True.
            If NonPlayerList.Item(i).TeamID = 0 And NonPlayerList.Item(i).IsHuman = False And NonPlayerList.Item(i).IsCoach = True Then
                With NonPlayerList.Item(i)
                    ' Checking wins first avoids dividing zero by zero for a coach with no games.
                    ' A coach with losses but no wins also takes this branch and shows ".000".
                    ' Example: 30 wins and 10 losses gives 30/40 = 0.75, which formats as ".750".
                    If .GetWins(1) > 0 Then
                        Str3 = Format(.GetWins(1) / (.GetWins(1) + .GetLosses(1)), ".000")
                    Else
                        Str3 = ".000"
                    End If
                    ' Every letter grade uses the same cut points: 90 and up is A, 75 to 89 is B,
                    ' 55 to 74 is C, 40 to 54 is D, and anything lower is F. Example: a strategy
                    ' value of 74 fails the 90 and 75 tests and passes 55, giving C. This first
                    ' grade comes from GetStrategy and fills the Strat column.
                    If .GetStrategy(1) >= 90 Then
                        strEvalDef = "A"
                    ElseIf .GetStrategy(1) >= 75 Then
                        strEvalDef = "B"
                    ElseIf .GetStrategy(1) >= 55 Then
                        strEvalDef = "C"
                    ElseIf .GetStrategy(1) >= 40 Then
                        strEvalDef = "D"
                    Else
                        strEvalDef = "F"
                    End If

                    ' The grade from GetEvalOff fills the Off column.
                    If .GetEvalOff(1) >= 90 Then
                        strEvalOff = "A"
                    ElseIf .GetEvalOff(1) >= 75 Then
                        strEvalOff = "B"
                    ElseIf .GetEvalOff(1) >= 55 Then
                        strEvalOff = "C"
                    ElseIf .GetEvalOff(1) >= 40 Then
                        strEvalOff = "D"
                    Else
                        strEvalOff = "F"
                    End If
                    ' The grade from GetEvalDef is held in strEvalPot and printed in the Def
                    ' column, the third grade cell.
                    If .GetEvalDef(1) >= 90 Then
                        strEvalPot = "A"
                    ElseIf .GetEvalDef(1) >= 75 Then
                        strEvalPot = "B"
                    ElseIf .GetEvalDef(1) >= 55 Then
                        strEvalPot = "C"
                    ElseIf .GetEvalDef(1) >= 40 Then
                        strEvalPot = "D"
                    Else
                        strEvalPot = "F"
                    End If

                    ' The grade from GetEvalPot is held in strEvalPotential and printed in the Pot
                    ' column.
                    If .GetEvalPot(1) >= 90 Then
                        strEvalPotential = "A"
                    ElseIf .GetEvalPot(1) >= 75 Then
                        strEvalPotential = "B"
                    ElseIf .GetEvalPot(1) >= 55 Then
                        strEvalPotential = "C"
                    ElseIf .GetEvalPot(1) >= 40 Then
                        strEvalPotential = "D"
                    Else
                        strEvalPotential = "F"
                    End If

                    ' The grade from GetDevPlayer fills the Dev column.
                    If .GetDevPlayer(1) >= 90 Then
                        strDevPlayers = "A"
                    ElseIf .GetDevPlayer(1) >= 75 Then
                        strDevPlayers = "B"
                    ElseIf .GetDevPlayer(1) >= 55 Then
                        strDevPlayers = "C"
                    ElseIf .GetDevPlayer(1) >= 40 Then
                        strDevPlayers = "D"
                    Else
                        strDevPlayers = "F"
                    End If

                    ' OffPace is read as a scale in bands of two: 9 and up is very fast, 7 to 8 is
                    ' fast, 5 to 6 is average, 3 to 4 is slow, and below 3 is very slow. Example:
                    ' 6 fails the 9 and 7 tests and passes 5, so it is average.
                    If .OffPace >= 9 Then
                        strPace = "very fast"
                    ElseIf .OffPace >= 7 Then
                        strPace = "fast"
                    ElseIf .OffPace >= 5 Then
                        strPace = "average"
                    ElseIf .OffPace >= 3 Then
                        strPace = "slow"
                    Else
                        strPace = "very slow"
                    End If
                    ' DefIntesity uses the same bands as pace but with high and low wording.
                    ' Example: 3 gives low.
                    If .DefIntesity >= 9 Then
                        strPress = "very high"
                    ElseIf .DefIntesity >= 7 Then
                        strPress = "high"
                    ElseIf .DefIntesity >= 5 Then
                        strPress = "average"
                    ElseIf .DefIntesity >= 3 Then
                        strPress = "low"
                    Else
                        strPress = "very low"
                    End If
                    ' The man-to-man share is whatever remains of 100 after ZoneD and FullCtD. At
                    ' 80 or more the style is Man-to-Man. Otherwise a ZoneD of 35 or more gives
                    ' Zone, and anything else starts as Balanced. Both inner branches give the
                    ' same label.
                    If 100 - .ZoneD - .FullCtD >= 80 Then
                        If 100 - .ZoneD - .FullCtD >= 90 Then
                            strDefStyle = "Man-to-Man"
                        Else
                            strDefStyle = "Man-to-Man"
                        End If
                    ElseIf .ZoneD >= 35 Then
                        If .ZoneD >= 45 Then
                            strDefStyle = "Zone"
                        Else
                            strDefStyle = "Zone"
                        End If
                    Else
                        strDefStyle = "Balanced"
                    End If
                    ' This test comes after the man and zone choice, so a FullCtD of 25 or more
                    ' replaces whatever label was set. Example: ZoneD 20 and FullCtD 25 leave a
                    ' man share of 55. That is not enough for Man-to-Man, and 20 is not enough for
                    ' Zone, so the label starts as Balanced and then becomes Press.
                    If .FullCtD >= 25 Then
                        strDefStyle = "Press"
                    End If
                    ' This is the last step of the label logic. It sets Balanced only when FullCtD
                    ' is under 30, the man share is under 40 and ZoneD is under 30, all at once.
                    If .FullCtD < 30 And 100 - .ZoneD - .FullCtD < 40 And .ZoneD < 30 Then
                        strDefStyle = "Balanced"
                    End If
                    ' Levels 1 to 4 map to HC, A1, A2 and A3 in that order.
                    If .CoachLevel = 1 Then
                        strLevel = "HC"
                    ElseIf .CoachLevel = 2 Then
                        strLevel = "A1"
                    ElseIf .CoachLevel = 3 Then
                        strLevel = "A2"
                    ElseIf .CoachLevel = 4 Then
                        strLevel = "A3"
                    End If

                    intCount = intCount + 1
                    ' Odd-numbered printed coaches get a plain row. Even-numbered ones get a row
                    ' with a #808080 background and #C0C0C0 on each cell, giving striped output.
                    ' Both branches print the same fifteen cells in the same order.
                    If intCount Mod 2 = 1 Then
                        PrintLine(iTextFileNumber, "        <TR>")
                        PrintLine(iTextFileNumber, "          <TD align=left width=125><FONT size=1 face=""Verdana"">" & .GetFirstName() & " " & .GetLastName() & "</FONT></TD>")
                        ' CInt rounds Age to a whole number before display. For example, 45.6
                        ' shows as 46.
                        PrintLine(iTextFileNumber, "          <TD align=center width=35 height=""12""><font face=""Verdana"" size=""1"">" & CStr(CInt(.Age)) & "</font></TD>")
                        PrintLine(iTextFileNumber, "          <TD align=center width=35 height=""12""><font face=""Verdana"" size=""1"">" & CStr(.GetExperience(1)) & "</font></TD>")
                        ' The record cell shows raw wins and losses followed by the percentage
                        ' worked out above. Example: "30-10 (.750)".
                        PrintLine(iTextFileNumber, "          <TD align=center width=115 height=""12""><font face=""Verdana"" size=""1"">" & CStr(.GetWins(1)) & "-" & CStr(.GetLosses(1)) & " (" & Str3 & ")</font></TD>")
                        PrintLine(iTextFileNumber, "          <TD align=center width=40 height=""12""><font face=""Verdana"" size=""1"">" & CStr(.GetPlayoffs(1)) & "</font></TD>")
                        PrintLine(iTextFileNumber, "          <TD align=middle width=40 height=""12""><font face=""Verdana"" size=""1"">" & CStr(.GetTitles(1)) & "</font></TD>")
                        PrintLine(iTextFileNumber, "          <TD align=middle width=35><FONT size=1 face=""Verdana"">" & strEvalDef & "</FONT></TD>")
                        PrintLine(iTextFileNumber, "          <TD align=middle width=35><FONT size=1 face=""Verdana"">" & strEvalOff & "</FONT></TD>")
                        PrintLine(iTextFileNumber, "          <TD align=middle width=35><FONT size=1 face=""Verdana"">" & strEvalPot & "</FONT></TD>")
                        PrintLine(iTextFileNumber, "          <TD align=middle width=35><FONT size=1 face=""Verdana"">" & strEvalPotential & "</FONT></TD>")
                        PrintLine(iTextFileNumber, "          <TD align=middle width=35><FONT size=1 face=""Verdana"">" & strDevPlayers & "</FONT></TD>")
                        PrintLine(iTextFileNumber, "          <TD align=middle width=55><FONT size=1 face=""Verdana"">" & strPace & "</FONT></TD>")
                        PrintLine(iTextFileNumber, "          <TD align=middle width=55><FONT size=1 face=""Verdana"">" & strPress & "</FONT></TD>")
                        PrintLine(iTextFileNumber, "          <TD align=middle width=90><FONT size=1 face=""Verdana"">" & strDefStyle & "</FONT></TD>")
                        PrintLine(iTextFileNumber, "          <TD align=middle width=35><FONT size=1 face=""Verdana"">" & strLevel & "</FONT></TD>")

                    Else
                        ' This branch repeats the odd-row cells exactly, adding only the
                        ' background colors. Any change to the cell layout has to be made in both
                        ' branches.
                        PrintLine(iTextFileNumber, "        <TR bgColor=#808080>")
                        PrintLine(iTextFileNumber, "          <TD align=left width=125 bgcolor=""#C0C0C0""><FONT size=1 face=""Verdana"">" & .GetFirstName() & " " & .GetLastName() & "</FONT></TD>")
                        PrintLine(iTextFileNumber, "          <TD align=center width=35 height=""12"" bgcolor=""#C0C0C0""><font face=""Verdana"" size=""1"">" & CStr(CInt(.Age)) & "</font></TD>")
                        PrintLine(iTextFileNumber, "          <TD align=center width=35 height=""12"" bgcolor=""#C0C0C0""><font face=""Verdana"" size=""1"">" & CStr(.GetExperience(1)) & "</font></TD>")
                        PrintLine(iTextFileNumber, "          <TD align=center width=115 height=""12"" bgcolor=""#C0C0C0""><font face=""Verdana"" size=""1"">" & CStr(.GetWins(1)) & "-" & CStr(.GetLosses(1)) & " (" & Str3 & ")</font></TD>")
                        PrintLine(iTextFileNumber, "          <TD align=center width=40 height=""12"" bgcolor=""#C0C0C0""><font face=""Verdana"" size=""1"">" & CStr(.GetPlayoffs(1)) & "</font></TD>")
                        PrintLine(iTextFileNumber, "          <TD align=middle width=40 height=""12"" bgcolor=""#C0C0C0""><font face=""Verdana"" size=""1"">" & CStr(.GetTitles(1)) & "</font></TD>")
                        PrintLine(iTextFileNumber, "          <TD align=middle width=35 bgcolor=""#C0C0C0""><FONT size=1 face=""Verdana"">" & strEvalDef & "</FONT></TD>")
                        PrintLine(iTextFileNumber, "          <TD align=middle width=35 bgcolor=""#C0C0C0""><FONT size=1 face=""Verdana"">" & strEvalOff & "</FONT></TD>")
                        PrintLine(iTextFileNumber, "          <TD align=middle width=35 bgcolor=""#C0C0C0""><FONT size=1 face=""Verdana"">" & strEvalPot & "</FONT></TD>")
                        PrintLine(iTextFileNumber, "          <TD align=middle width=35 bgcolor=""#C0C0C0""><FONT size=1 face=""Verdana"">" & strEvalPotential & "</FONT></TD>")
                        PrintLine(iTextFileNumber, "          <TD align=middle width=35 bgcolor=""#C0C0C0""><FONT size=1 face=""Verdana"">" & strDevPlayers & "</FONT></TD>")
                        PrintLine(iTextFileNumber, "          <TD align=middle width=55 bgcolor=""#C0C0C0""><FONT size=1 face=""Verdana"">" & strPace & "</FONT></TD>")
                        PrintLine(iTextFileNumber, "          <TD align=middle width=55 bgcolor=""#C0C0C0""><FONT size=1 face=""Verdana"">" & strPress & "</FONT></TD>")
                        PrintLine(iTextFileNumber, "          <TD align=middle width=90 bgcolor=""#C0C0C0""><FONT size=1 face=""Verdana"">" & strDefStyle & "</FONT></TD>")
                        PrintLine(iTextFileNumber, "          <TD align=middle width=35 bgcolor=""#C0C0C0""><FONT size=1 face=""Verdana"">" & strLevel & "</FONT></TD>")
                    End If
                End With
            End If
        Next i
        ' The table is closed once after all coaches are written. Whatever follows in file 4 is
        ' left to the caller.
        PrintLine(iTextFileNumber, "  </TABLE>")
    End Sub
End Module
