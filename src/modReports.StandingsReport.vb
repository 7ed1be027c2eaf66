' Writes HTML report pages into a subfolder of the current league's save folder. There are two
' kinds of page: a standings page for a league or conference, and a fantasy draft pool page. Both
' subs run in the same order: fill in default path, image and logo locations, create the output
' folder if it is missing, open file number 4 for output, write a shared banner and logo header,
' call other routines for the body, then close the tags and the file. The standings sub first
' fills local per-team arrays through SetupStandings. It then calls LoadDivision once per division
' with a start and end team number (x, y). File number 4 stays open across all of those calls, so
' nothing else may use it before FileClose.
Partial Module modReports

    ''' <summary>
    ''' iLeague picks the page. Values 1 and 2 name the file and logos through GetSaveName and
    ''' GetLeagueLogoPath with that number, and any higher value uses GetConfName instead. The three
    ''' path parameters are ByRef, so if a caller passes empty variables, the defaults assigned
    ''' below are written back into those variables.
    ''' </summary>
    Public Sub CreateStandingsReport(ByRef iLeague As Short, Optional ByRef sPath As String = "", Optional ByRef sImage As String = "", Optional ByRef sLogo As String = "")

        ' These are parallel per-team arrays with indexes 0 to 121 (VB bounds are inclusive,
        ' giving 122 slots). SetupStandings fills them by reference and every LoadDivision call
        ' receives them, so one index refers to the same team in every array.
        Dim FLName(121) As String
        Dim TLName(121) As String
        Dim TWins(121) As Short
        Dim TLoss(121) As Short
        Dim TTies(121) As Short
        Dim TWLPer(121) As Short
        ' TDivCode has three slots and TDivName twenty. TDivName is read by division number below:
        ' 1–8 for league 1, 9–10 for league 2, and 11 upward for higher iLeague values.
        Dim TDivCode(2) As String
        Dim TDivName(19) As String
        Dim WPA(121) As Double

        Dim x As Short
        Dim y As Short
        Dim sFolder As String

        ' setup path for html files
        If sPath = "" Then
            ' This is a relative subfolder placed straight between the save name and the file
            ' name, which is why it carries both a leading and a trailing backslash.
            sPath = "\HTML\"
        End If

        ' setup path for logos files
        If sLogo = "" Then
            sLogo = League.GetLogoPath
        End If

        ' setup path for image files
        If sImage = "" Then
            ' This relative URL is written into img src attributes, so a browser resolves it
            ' against the written page's location.
            sImage = "../../../HTML/images/"
        End If

        ' setup path to the save folder and create it if not found
        sFolder = Dir(My.Application.Info.DirectoryPath & "\saves\" & League.GetSaveName(0) & sPath, FileAttribute.Directory)
        If sFolder = "" Then
            MkDir(My.Application.Info.DirectoryPath & "\saves\" & League.GetSaveName(0) & sPath)
        End If

        ' open the file for writing
        If iLeague <= 2 Then
            ' OpenMode.Output creates the file or overwrites it. Channel 4 stays open while
            ' SetupStandings and every LoadDivision call run.
            FileOpen(4, My.Application.Info.DirectoryPath & "\saves\" & League.GetSaveName(0) & sPath & League.GetSaveName(iLeague) & "Standings.html", OpenMode.Output)
            PrintLine(4, "<html>")
            PrintLine(4, "<head>")
            PrintLine(4, "<title>" & League.SeasonID & " " & League.GetSaveName(iLeague) & " Standings" & "</title>")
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
            PrintLine(4, "      <div align=""center""><img src=""" & sLogo & League.GetLeagueLogoPath(iLeague) & """ width=""125"" height=""125""></div>")
            PrintLine(4, "    </td>")
            PrintLine(4, "    <td width=""645"">")
            PrintLine(4, "      <div align=""center""><font face=""Slicker"" size=""5"">" & League.SeasonID & " " & League.GetLeagueName(iLeague) & " Standings</font></div>")
            PrintLine(4, "    </td>")
            PrintLine(4, "    <td width=""75"">")
            PrintLine(4, "      <div align=""center""><img src=""" & sLogo & League.GetLeagueLogoPath(iLeague) & """ width=""125"" height=""125""></div>")
            PrintLine(4, "    </td>")
            PrintLine(4, "  </tr>")
            PrintLine(4, "</table>")
            PrintLine(4, "<br>")
        Else
            ' Higher iLeague values take the file name and title from the conference name, and
            ' both header images always use logo 3 whatever the value.
            FileOpen(4, My.Application.Info.DirectoryPath & "\saves\" & League.GetSaveName(0) & sPath & League.GetConfName(iLeague) & "Standings.html", OpenMode.Output)
            PrintLine(4, "<html>")
            PrintLine(4, "<head>")
            PrintLine(4, "<title>" & League.SeasonID & " " & League.GetConfName(iLeague) & " Standings" & "</title>")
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
            PrintLine(4, "      <div align=""center""><img src=""" & sLogo & League.GetLeagueLogoPath(3) & """ width=""125"" height=""125""></div>")
            PrintLine(4, "    </td>")
            PrintLine(4, "    <td width=""645"">")
            PrintLine(4, "      <div align=""center""><font face=""Slicker"" size=""5"">" & League.SeasonID & " " & League.GetConfName(iLeague) & " Standings</font></div>")
            PrintLine(4, "    </td>")
            PrintLine(4, "    <td width=""75"">")
            PrintLine(4, "      <div align=""center""><img src=""" & sLogo & League.GetLeagueLogoPath(3) & """ width=""125"" height=""125""></div>")
            PrintLine(4, "    </td>")
            PrintLine(4, "  </tr>")
            PrintLine(4, "</table>")
            PrintLine(4, "<br>")
        End If

        ' This call must come before any LoadDivision call because it fills the arrays they are
        ' given.
        SetupStandings(FLName, TLName, TWins, TLoss, TTies, TWLPer, TDivCode, TDivName, WPA, iLeague)

        ' display standings per division
        If iLeague = 1 Then
            ' Only the listed team counts assign x and y. Any other count leaves them at their
            ' previous values, which are 0 for the first division.
            If League.NumTeams = 12 Then
                x = 1
                y = 6
            ElseIf League.NumTeams = 16 Then
                x = 1
                y = 8
            ElseIf League.NumTeams = 22 Then
                x = 1
                y = 5
            ElseIf League.NumTeams = 23 Then
                x = 1
                y = 5
            ElseIf League.NumTeams = 25 Then
                x = 1
                y = 6
            ElseIf League.NumTeams = 27 Then
                x = 1
                y = 7
            ElseIf League.NumTeams = 29 Then
                x = 1
                y = 7
            ElseIf League.NumTeams = 30 Then
                x = 1
                y = 5
            ElseIf League.NumTeams = 32 Then
                x = 1
                y = 4
            End If
            LoadDivision(1, TDivName(1), x, y, FLName, TLName, TWins, TLoss, TTies, TWLPer, TDivCode, TDivName, WPA)
            ' The second division starts right after the first one ends. With 16 teams, the ranges
            ' are 1–8, then 9–16.
            If League.NumTeams = 12 Then
                x = 7
                y = 12
            ElseIf League.NumTeams = 16 Then
                x = 9
                y = 16
            ElseIf League.NumTeams = 22 Then
                x = 6
                y = 11
            ElseIf League.NumTeams = 23 Then
                x = 6
                y = 11
            ElseIf League.NumTeams = 25 Then
                x = 7
                y = 12
            ElseIf League.NumTeams = 27 Then
                x = 8
                y = 14
            ElseIf League.NumTeams = 29 Then
                x = 8
                y = 15
            ElseIf League.NumTeams = 30 Then
                x = 6
                y = 10
            ElseIf League.NumTeams = 32 Then
                x = 5
                y = 8
            End If
            LoadDivision(2, TDivName(2), x, y, FLName, TLName, TWins, TLoss, TTies, TWLPer, TDivCode, TDivName, WPA)
            ' Divisions 3 and 4 are written only when there are more than two divisions, which is
            ' why 12 and 16 teams have no entries here.
            If League.NumDivisions > 2 Then
                If League.NumTeams = 22 Then
                    x = 12
                    y = 16
                ElseIf League.NumTeams = 23 Then
                    x = 12
                    y = 17
                ElseIf League.NumTeams = 25 Then
                    x = 13
                    y = 18
                ElseIf League.NumTeams = 27 Then
                    x = 15
                    y = 20
                ElseIf League.NumTeams = 29 Then
                    x = 16
                    y = 22
                ElseIf League.NumTeams = 30 Then
                    x = 11
                    y = 15
                ElseIf League.NumTeams = 32 Then
                    x = 9
                    y = 12
                End If
                LoadDivision(3, TDivName(3), x, y, FLName, TLName, TWins, TLoss, TTies, TWLPer, TDivCode, TDivName, WPA)
                If League.NumTeams = 22 Then
                    x = 17
                    y = 22
                ElseIf League.NumTeams = 23 Then
                    x = 18
                    y = 23
                ElseIf League.NumTeams = 25 Then
                    x = 19
                    y = 25
                ElseIf League.NumTeams = 27 Then
                    x = 21
                    y = 27
                ElseIf League.NumTeams = 29 Then
                    x = 23
                    y = 29
                ElseIf League.NumTeams = 30 Then
                    x = 16
                    y = 20
                ElseIf League.NumTeams = 32 Then
                    x = 13
                    y = 16
                End If
                LoadDivision(4, TDivName(4), x, y, FLName, TLName, TWins, TLoss, TTies, TWLPer, TDivCode, TDivName, WPA)
            End If
            ' Only 30 and 32 teams have ranges here. Thirty teams make six blocks of five (21–25,
            ' 26–30), and 32 teams make blocks of four (17–20, 21–24).
            If League.NumDivisions > 4 Then
                If League.NumTeams = 30 Then
                    x = 21
                    y = 25
                ElseIf League.NumTeams = 32 Then
                    x = 17
                    y = 20
                End If
                LoadDivision(5, TDivName(5), x, y, FLName, TLName, TWins, TLoss, TTies, TWLPer, TDivCode, TDivName, WPA)
                If League.NumTeams = 30 Then
                    x = 26
                    y = 30
                ElseIf League.NumTeams = 32 Then
                    x = 21
                    y = 24
                End If
                LoadDivision(6, TDivName(6), x, y, FLName, TLName, TWins, TLoss, TTies, TWLPer, TDivCode, TDivName, WPA)
            End If
            ' Only 32 teams define divisions 7 and 8 (25–28 and 29–32), which completes eight
            ' blocks of four.
            If League.NumDivisions > 6 Then
                If League.NumTeams = 32 Then
                    x = 25
                    y = 28
                End If
                LoadDivision(7, TDivName(7), x, y, FLName, TLName, TWins, TLoss, TTies, TWLPer, TDivCode, TDivName, WPA)
                If League.NumTeams = 32 Then
                    x = 29
                    y = 32
                End If
                LoadDivision(8, TDivName(8), x, y, FLName, TLName, TWins, TLoss, TTies, TWLPer, TDivCode, TDivName, WPA)
            End If
        ElseIf iLeague = 2 Then
            ' League 2 uses fixed ranges, 33–38 and 39–48, and division names 9 and 10, regardless
            ' of NumTeams.
            x = 33
            y = 38
            LoadDivision(1, TDivName(9), x, y, FLName, TLName, TWins, TLoss, TTies, TWLPer, TDivCode, TDivName, WPA)
            x = 39
            y = 48
            LoadDivision(2, TDivName(10), x, y, FLName, TLName, TWins, TLoss, TTies, TWLPer, TDivCode, TDivName, WPA)
        Else
            ' Each higher value maps to one eight-team block starting at 49. For example, iLeague
            ' 3 gives 49–56 with TDivName(11), and iLeague 4 gives 57–64 with TDivName(12).
            ' TDivName's upper bound of 19 is reached at iLeague 11, whose block is 113–120.
            x = ((iLeague - 3) * 8) + 49
            y = x + 7
            LoadDivision(iLeague, TDivName(10 + iLeague - 2), x, y, FLName, TLName, TWins, TLoss, TTies, TWLPer, TDivCode, TDivName, WPA)
        End If

        PrintLine(4)
        PrintLine(4, "</body>")
        PrintLine(4)
        PrintLine(4, "</html>")
        FileClose(4)
        ' After the file is closed, the shared counter goes up by one for this page and the
        ' popup's bar is moved.
        iIncrements = iIncrements + 1
        frmPopup.MoveBar()

    End Sub

    ''' <summary>
    ''' This uses the same default and folder handling as the standings page. It always writes
    ''' FantasyDraft.html and shows the league 1 logo on both sides of a fixed title.
    ''' </summary>
    Public Sub CreateFantasyDraftReport(Optional ByRef sPath As String = "", Optional ByRef sImage As String = "", Optional ByRef sLogo As String = "")

        Dim sFolder As String

        ' setup path for html files
        If sPath = "" Then
            sPath = "\HTML\"
        End If

        ' setup path for image files
        If sImage = "" Then
            sImage = "../../../HTML/images/"
        End If

        ' setup path for logos files
        If sLogo = "" Then
            sLogo = League.GetLogoPath
        End If

        ' setup path to the save folder and create it if not found
        sFolder = Dir(My.Application.Info.DirectoryPath & "\saves\" & League.GetSaveName(0) & sPath, FileAttribute.Directory)
        If sFolder = "" Then
            MkDir(My.Application.Info.DirectoryPath & "\saves\" & League.GetSaveName(0) & sPath)
        End If

        ' open the file for writing
        FileOpen(4, My.Application.Info.DirectoryPath & "\saves\" & League.GetSaveName(0) & sPath & "FantasyDraft.html", OpenMode.Output)

        PrintLine(4, "<html>")
        PrintLine(4)
        PrintLine(4, "<head>")
        PrintLine(4, "<title>Fantasy Draft Pool</title>")
        PrintLine(4, "</head>")
        PrintLine(4)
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
        PrintLine(4, "      <div align=""center""><font face=""Slicker"" size=""5"">Fantasy Draft Pool</font></div>")
        PrintLine(4, "    </td>")
        PrintLine(4, "    <td width=""75"">")
        PrintLine(4, "      <div align=""center""><img src=""" & sLogo & League.GetLeagueLogoPath(1) & """ width=""125"" height=""125""></div>")
        PrintLine(4, "    </td>")
        PrintLine(4, "  </tr>")
        PrintLine(4, "</table>")
        PrintLine(4, "<br>")

        ' The body comes from OutputFARatings while channel 4 is still open.
        OutputFARatings(False)

        ' The header's own tables are already closed at this point, so this tag can only pair with
        ' table markup written to channel 4 during OutputFARatings.
        PrintLine(4, "</TABLE>")
        PrintLine(4, "</body>")
        PrintLine(4, "</html>")
        FileClose(4)

    End Sub

End Module
