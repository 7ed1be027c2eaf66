' Builds the league's static HTML pages and writes single game box-score pages. CreateWebPages
' counts the games scored since League.LastHTML to size a progress total on frmPopup. It then
' calls the per-team report routines for team numbers 1 to NumTeams and 33 to 48, and for 49 to
' 120 when foreign teams are not ignored. After those come the schedule, draft or free-agent,
' coach, leaders, standings, transaction and optional player pages, all under "\Website\" with
' "images/" prefixes. CreateBoxScore opens file number 5, writes the header for one game found in
' ScheduleList, lets WriteBoxToHTML add the body, and then closes the file.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Module modReports
    ''' <summary>
    ''' Set from the bType argument on each CreateWebPages call and kept at module level, so the
    ''' value outlives the call; here it adds players to the progress total and decides whether
    ''' CreatePlayerReport runs.
    ''' </summary>
    Private bPlayerPages As Boolean
    ''' <summary>
    ''' bType is passed ByRef but is only read, so the caller's variable is never changed here.
    ''' </summary>
    Public Sub CreateWebPages(ByRef bType As Boolean)
        Dim sTeam As String
        Dim sPath As String
        Dim sImage As String
        Dim sLogo As String
        Dim currentGame As clsSchedule
        Dim DaGame As Short
        Dim iLastGame As Short
        Dim ii As Short
        Dim e As Short

        bPlayerPages = bType

        ' The count starts at 1, so it ends one above the number of games found; 40 scored games
        ' give iLastGame = 41.
        iLastGame = 1

        'Get the number of games played

        For e = League.LastHTML + 1 To 352
            ' Only days after the last HTML export, up to day 352, are scanned, and a game counts
            ' only when its HomeScore is above zero.
            For ii = 1 To ScheduleList(e).Count
                currentGame = ScheduleList(e).Item(ii)
                If currentGame.HomeScore > 0 Then
                    iLastGame = iLastGame + 1
                End If
                ' Releases the reference before the next item is taken.
                currentGame = Nothing
            Next ii
        Next e

        With frmPopup
            .Show()
            .imgProgressBar.Width = 0
            .imgProgressBar.Visible = True

            If bPlayerPages = False Then
                ' The progress total is iLastGame plus 15, plus one per player when player pages
                ' are made; with 40 scored games and no player pages it is 41 + 15 = 56.
                iProgress = iLastGame + 15
            Else
                iProgress = iLastGame + 15 + PlayerList.Count
            End If

            ' iIncrements counts finished steps against iProgress; CreateBoxScore adds one each
            ' time it writes outside "\HTML\".
            iIncrements = 0
            .labMessage.Text = "Creating HTML"
            ' Lets the popup paint its message before the long report run blocks the UI thread.
            Application.DoEvents()
        End With

        'Team Reports
        For e = 1 To League.NumTeams
            ' The four path strings are reset before every call, so each report starts from the
            ' same values even if a callee changes them through a ByRef parameter.
            sPath = "\Website\"
            sImage = "images/"
            sLogo = "images/"
            sTeam = "images/"
            CreateTeamRosterReport(e, sPath, sImage, sLogo, sTeam)

            sPath = "\Website\"
            sImage = "images/"
            sLogo = "images/"
            sTeam = "images/"
            CreateTeamRatingsReport(e, sPath, sImage, sLogo, sTeam)

            sPath = "\Website\"
            sImage = "images/"
            sLogo = "images/"
            sTeam = "images/"
            CreateTeamDepthReport(e, sPath, sImage, sLogo, sTeam)

            sPath = "\Website\"
            sImage = "images/"
            sLogo = "images/"
            sTeam = "images/"
            CreateTeamStatsReport(e, sPath, sImage, sLogo, sTeam)

            sPath = "\Website\"
            sImage = "images/"
            sLogo = "images/"
            sTeam = "images/"
            CreateTeamInfoReport(e, sPath, sImage, sLogo, sTeam)
        Next e

        ' Team numbers 33 to 48 are always written, whatever League.NumTeams is.
        For e = 33 To 48
            sPath = "\Website\"
            sImage = "images/"
            sLogo = "images/"
            sTeam = "images/"
            CreateTeamRosterReport(e, sPath, sImage, sLogo, sTeam)

            sPath = "\Website\"
            sImage = "images/"
            sLogo = "images/"
            sTeam = "images/"
            CreateTeamRatingsReport(e, sPath, sImage, sLogo, sTeam)

            sPath = "\Website\"
            sImage = "images/"
            sLogo = "images/"
            sTeam = "images/"
            CreateTeamDepthReport(e, sPath, sImage, sLogo, sTeam)

            sPath = "\Website\"
            sImage = "images/"
            sLogo = "images/"
            sTeam = "images/"
            CreateTeamStatsReport(e, sPath, sImage, sLogo, sTeam)

            sPath = "\Website\"
            sImage = "images/"
            sLogo = "images/"
            sTeam = "images/"
            CreateTeamInfoReport(e, sPath, sImage, sLogo, sTeam)
        Next e

        If League.IgnoreForeign = False Then
            ' Team numbers 49 to 120 are written only when League.IgnoreForeign is False.
            For e = 49 To 120
                sPath = "\Website\"
                sImage = "images/"
                sLogo = "images/"
                sTeam = "images/"
                CreateTeamRosterReport(e, sPath, sImage, sLogo, sTeam)

                sPath = "\Website\"
                sImage = "images/"
                sLogo = "images/"
                sTeam = "images/"
                CreateTeamRatingsReport(e, sPath, sImage, sLogo, sTeam)

                sPath = "\Website\"
                sImage = "images/"
                sLogo = "images/"
                sTeam = "images/"
                CreateTeamDepthReport(e, sPath, sImage, sLogo, sTeam)

                sPath = "\Website\"
                sImage = "images/"
                sLogo = "images/"
                sTeam = "images/"
                CreateTeamStatsReport(e, sPath, sImage, sLogo, sTeam)

                sPath = "\Website\"
                sImage = "images/"
                sLogo = "images/"
                sTeam = "images/"
                CreateTeamInfoReport(e, sPath, sImage, sLogo, sTeam)
            Next e
        End If

        'Schedule Report
        If League.GameDate < 364 Then
            ' Schedule pages are made only while League.GameDate is below 364.
            sPath = "\Website\"
            sImage = "images/"
            sLogo = "images/"
            CreateScheduleReport(sPath, sImage, sLogo)

            For e = 1 To League.NumTeams
                ' Team schedule pages are keyed by each team's TeamID read from TeamList, not by
                ' the loop index used for the team reports above.
                DaGame = TeamList.Item(e).TeamID
                sPath = "\Website\"
                sImage = "images/"
                sLogo = "images/"
                sTeam = "images/"
                CreateTeamScheduleReport(DaGame, sPath, sImage, sLogo, sTeam)
            Next e
            For e = 33 To 48
                DaGame = TeamList.Item(e).TeamID
                sPath = "\Website\"
                sImage = "images/"
                sLogo = "images/"
                sTeam = "images/"
                CreateTeamScheduleReport(DaGame, sPath, sImage, sLogo, sTeam)
            Next e
            If League.IgnoreForeign = False Then
                For e = 49 To 120
                    DaGame = TeamList.Item(e).TeamID
                    sPath = "\Website\"
                    sImage = "images/"
                    sLogo = "images/"
                    sTeam = "images/"
                    CreateTeamScheduleReport(DaGame, sPath, sImage, sLogo, sTeam)
                Next e
            End If
        End If

        ' A GameDate of 0 writes the fantasy draft page; any other date writes the free-agent page
        ' instead.
        If League.GameDate = 0 Then
            sPath = "\Website\"
            sImage = "images/"
            sLogo = "images/"
            CreateFantasyDraftReport(sPath, sImage, sLogo)
        Else
            sPath = "\Website\"
            sImage = "images/"
            sLogo = "images/"
            CreateFAReport(sPath, sImage, sLogo)
        End If

        sPath = "\Website\"
        sImage = "images/"
        sLogo = "images/"
        ' The coach free-agent page is written on every run, whatever the game date.
        CreateCoachFAReport(sPath, sImage, sLogo)

        'NBA Standings Report
        For e = 1 To 2
            ' Passes 1 and 2 each produce both a leaders page and a standings page.
            sPath = "\Website\"
            sImage = "images/"
            sLogo = "images/"
            CreateLeagueLeaders(e, sPath, sImage, sLogo)
            sPath = "\Website\"
            sImage = "images/"
            sLogo = "images/"
            CreateStandingsReport(e, sPath, sImage, sLogo)
        Next e

        If League.IgnoreForeign = False Then
            ' Standings 3 to 11 exist only when foreign teams are included, and leaders page 3 is
            ' written once after them, with DaGame reused to hold the 3.
            For e = 3 To 11
                sPath = "\Website\"
                sImage = "images/"
                sLogo = "images/"
                CreateStandingsReport(e, sPath, sImage, sLogo)
            Next e
            DaGame = 3
            sPath = "\Website\"
            sImage = "images/"
            sLogo = "images/"
            CreateLeagueLeaders(DaGame, sPath, sImage, sLogo)
        End If

        'Transaction Report
        sPath = "\Website\"
        sImage = "images/"
        sLogo = "images/"
        CreateTransactionReport(sPath, sImage, sLogo)

        If bPlayerPages = True Then
            sPath = "\Website\"
            sImage = "images/"
            sLogo = "images/"
            ' The player report gets an empty team prefix, unlike the team reports, which get
            ' "images/".
            sTeam = ""
            CreatePlayerReport(sPath, sImage, sLogo, sTeam)
        End If

        ' Closes the progress popup once every page has been written.
        frmPopup.Close()
    End Sub

    ''' <summary>
    ''' Empty optional arguments fall back to "\HTML\", a relative image path and
    ''' League.GetLogoPath; because they are ByRef, a caller that passes empty variables gets these
    ''' defaults written back.
    ''' </summary>
    Public Sub CreateBoxScore(ByRef GameDate As Short, ByRef GameID As String, Optional ByRef sPath As String = "", Optional ByRef sImage As String = "", Optional ByRef sLogo As String = "")
        Dim iHomeTeam As Short
        Dim iHomeScore As Short
        Dim iVisitorTeam As Short
        Dim iVisitorScore As Short
        Dim g As Short
        Dim d As String
        Dim ii As Short

        If sPath = "" Then
            sPath = "\HTML\"
        End If

        If sImage = "" Then
            sImage = "../../../HTML/images/"
        End If

        If sLogo = "" Then
            sLogo = League.GetLogoPath
        End If

        ' Dir with the Directory attribute returns an empty string when the output folder is
        ' missing, and MkDir then creates only that last folder level.
        d = Dir(My.Application.Info.DirectoryPath & "\saves\" & League.GetSaveName(0) & sPath, FileAttribute.Directory)

        If d = "" Then
            MkDir(My.Application.Info.DirectoryPath & "\saves\" & League.GetSaveName(0) & sPath)
        End If

        ' OpenMode.Output replaces any existing page for this game; file number 5 stays open
        ' through the WriteBoxToHTML call and is closed only at the end.
        FileOpen(5, My.Application.Info.DirectoryPath & "\saves\" & League.GetSaveName(0) & sPath & "Game" & GameID & ".html", OpenMode.Output)
        ' Every game of the day is checked, so if GameNo matched twice the last match would win;
        ' with no match, ii, both scores and both team numbers stay 0.
        For g = 1 To ScheduleList(GameDate).Count
            If ScheduleList(GameDate).Item(g).GameNo = GameID Then
                ii = g
                iVisitorScore = ScheduleList(GameDate).Item(g).VisitorScore
                iHomeScore = ScheduleList(GameDate).Item(g).HomeScore
                iHomeTeam = ScheduleList(GameDate).Item(g).Home
                iVisitorTeam = ScheduleList(GameDate).Item(g).Visitor
            End If
        Next g
        ' Keeps the window responsive between the schedule scan and the file writing.
        System.Windows.Forms.Application.DoEvents()

        ' The progress bar moves only during a website export, when sPath is something other than
        ' "\HTML\", and each box score adds one to iIncrements.
        If sPath <> "\HTML\" Then
            iIncrements = iIncrements + 1
            frmPopup.MoveBar()
        End If
        PrintLine(5, "<html>")
        PrintLine(5, "<head>")
        ' Team numbers of 500 and above belong to SummerTeamList, which is indexed at number -
        ' 468. For example, 500 maps to item 32. Only iHomeTeam is tested here, so both teams are read
        ' from the same list.
        If iHomeTeam < 500 Then
            PrintLine(5, "<title>" & TeamList.Item(iVisitorTeam).GetTeamAbbrev & " - " & iVisitorScore & ", " & TeamList.Item(iHomeTeam).GetTeamAbbrev & " - " & iHomeScore & "</title>")
        Else
            PrintLine(5, "<title>" & SummerTeamList.Item(iVisitorTeam - 468).GetTeamAbbrev & " - " & iVisitorScore & ", " & SummerTeamList.Item(iHomeTeam - 468).GetTeamAbbrev & " - " & iHomeScore & "</title>")
        End If
        PrintLine(5, "</head>")
        PrintLine(5, "<body>")

        ' Fixed 795-pixel banner table with the banner image, read from the sImage prefix.
        PrintLine(5, "<table width=""795"" border=""0"">")
        PrintLine(5, "  <tr>")
        PrintLine(5, "    <td height=""100"" width=""795"">")
        PrintLine(5, "      <div align=""center""><img src=""" & sImage & "htmlbanner.jpg "" width=""750"" height=""100""></div>")
        PrintLine(5, "    </td>")
        PrintLine(5, "  </tr>")
        PrintLine(5, "</table>")

        'START BOXSCORE HEADER
        PrintLine(5, "<table width=""795"" border=""0"">") 'BEGIN BOXSCORE HEADER TABLE
        PrintLine(5, "  <tr>")

        ' The visitor logo cell comes first, on the left of the header, so the layout reads
        ' visitor then home, like the title.
        PrintLine(5, "    <td width=""75"">")
        ' The visitor logo checks iVisitorTeam on its own, while the title and the home logo check iHomeTeam.
        If iVisitorTeam < 500 Then
            PrintLine(5, "      <div align=""center""><img src=""" & sLogo & TeamList.Item(iVisitorTeam).GetLogoPath & """ width=""125"" height=""125""></div>")
        Else
            PrintLine(5, "      <div align=""center""><img src=""" & sLogo & SummerTeamList.Item(iVisitorTeam - 468).GetLogoPath & """ width=""125"" height=""125""></div>")
        End If
        PrintLine(5, "    </td>")

        PrintLine(5, "    <td width=""645"">")
        ' The centre cell shows both full city and team names with their scores, visitor first,
        ' from the same list chosen by the home team number.
        If iHomeTeam < 500 Then
            If iVisitorScore > iHomeScore Then
                PrintLine(5, "<div align=""center""><font face=""Slicker"" size=""4"">" & TeamList.Item(iVisitorTeam).GetCityName & " " & TeamList.Item(iVisitorTeam).GetTeamName & " - " & iVisitorScore & ", " & TeamList.Item(iHomeTeam).GetCityName & " " & TeamList.Item(iHomeTeam).GetTeamName & " - " & iHomeScore & "</font></div>")
            Else
                PrintLine(5, "<div align=""center""><font face=""Slicker"" size=""4"">" & TeamList.Item(iVisitorTeam).GetCityName & " " & TeamList.Item(iVisitorTeam).GetTeamName & " - " & iVisitorScore & ", " & TeamList.Item(iHomeTeam).GetCityName & " " & TeamList.Item(iHomeTeam).GetTeamName & " - " & iHomeScore & "</font></div>")
            End If
        Else
            If iVisitorScore > iHomeScore Then
                PrintLine(5, "<div align=""center""><font face=""Slicker"" size=""4"">" & SummerTeamList.Item(iVisitorTeam - 468).GetCityName & " " & SummerTeamList.Item(iVisitorTeam - 468).GetTeamName & " - " & iVisitorScore & ", " & SummerTeamList.Item(iHomeTeam - 468).GetCityName & " " & SummerTeamList.Item(iHomeTeam - 468).GetTeamName & " - " & iHomeScore & "</font></div>")
            Else
                PrintLine(5, "<div align=""center""><font face=""Slicker"" size=""4"">" & SummerTeamList.Item(iVisitorTeam - 468).GetCityName & " " & SummerTeamList.Item(iVisitorTeam - 468).GetTeamName & " - " & iVisitorScore & ", " & SummerTeamList.Item(iHomeTeam - 468).GetCityName & " " & SummerTeamList.Item(iHomeTeam - 468).GetTeamName & " - " & iHomeScore & "</font></div>")
            End If
        End If
        PrintLine(5, "    </td>")

        ' The home logo uses the same list choice as the title, so a summer home team takes its
        ' logo from SummerTeamList at iHomeTeam - 468.
        PrintLine(5, "    <td width=""75"">")
        If iHomeTeam < 500 Then
            PrintLine(5, "      <div align=""center""><img src=""" & sLogo & TeamList.Item(iHomeTeam).GetLogoPath & """ width=""125"" height=""125""></div>")
        Else
            PrintLine(5, "      <div align=""center""><img src=""" & sLogo & SummerTeamList.Item(iHomeTeam - 468).GetLogoPath & """ width=""125"" height=""125""></div>")
        End If
        PrintLine(5, "    </td>")

        PrintLine(5, "  </tr>")
        PrintLine(5, "</table>") 'END BOXSCORE HEADER TABLE
        ' The header ends here; the box-score body is written next by WriteBoxToHTML, using the
        ' date, the game number and the position ii found in the schedule scan.
        PrintLine(5, "<br>")

        'START BOXSCORE
        Call WriteBoxToHTML(GameDate, GameID, ii)
        'END BOXSCORE

        FileClose(5)
    End Sub
End Module
