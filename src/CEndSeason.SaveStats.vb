' Writes each player's end-of-season statistics into the working save database. For every player
' in PlayerList it sums the SeasonStats rows already stored for this season outside LeagueID 2,
' and adds a main-league row holding what CurrentStatsList shows beyond that sum. It then adds a
' LeagueID 2 row from DLeagueStatsList when the player has games there, and a PlayoffStats row
' from PlayoffStatsList when the player's team has a playoff seed. Shooting percentages and
' per-game averages are derived from the counts each row writes. One database handle serves the
' whole run, and each recordset is closed and released before the next one is opened.
Imports DAO

Partial Public Class CEndSeason

    ''' <summary>
    ''' Needs PlayerList, TeamList, League and the three stats lists filled first. Rows are keyed by
    ''' the player's UniqueID, while the in-memory stats lists are indexed by PlayerID.
    ''' </summary>
    Private Sub SaveStats()

        Dim DB As DAO.Database
        Dim RS As DAO.Recordset
        Dim I As Short

        ' Raises the engine's per-file lock limit to 15000 before the file is opened, since up to
        ' three rows per player are appended within one session.
        DAODBEngine_definst.SetOption(DAO.SetOptionEnum.dbMaxLocksPerFile, 15000)
        ' Opens saves\working.pbb under the application folder, exclusively (True) and writable
        ' (False for read-only).
        DB = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", True, False)

        ' PlayerList is read 1-based, from 1 through Count.
        For I = 1 To PlayerList.Count

            Dim G As Short
            Dim GS As Short
            Dim Minutes As Short
            Dim FGA As Short
            Dim FGM As Short
            Dim FTA As Short
            Dim FTM As Short
            Dim FG3PA As Short
            Dim FG3PM As Short
            Dim Points As Short
            Dim Assists As Short
            Dim ORebs As Short
            Dim DRebs As Short
            Dim Blocks As Short
            Dim Steals As Short
            Dim Turnovers As Short
            Dim DQ As Short
            Dim DoubleDoubles As Short
            Dim TripleDoubles As Short

            ' In VB a Dim without an initializer inside a loop keeps its value from the previous
            ' pass, so these resets stop one player's totals leaking into the next.
            G = 0
            GS = 0
            Minutes = 0
            FGA = 0
            FGM = 0
            FTA = 0
            FTM = 0
            FG3PA = 0
            FG3PM = 0
            Points = 0
            Assists = 0
            ORebs = 0
            DRebs = 0
            Blocks = 0
            Steals = 0
            Turnovers = 0
            DQ = 0
            DoubleDoubles = 0
            TripleDoubles = 0

            ' Picks this player's earlier rows for this season in LeagueID 1 or 3 and above.
            ' LeagueID 2 is left out because its row is built separately from DLeagueStatsList.
            ' The IDs are concatenated into the SQL as numbers.
            RS = DB.OpenRecordset("SELECT * FROM " & "SeasonStats" & " WHERE PlayerID = " & PlayerList.Item(I).UniqueID & " AND SeasonID = " & League.SeasonID & " AND (LeagueID = 1 OR LeagueID >= 3)")

            ' When no earlier rows exist, EOF is true at once and every accumulator stays 0. Sums
            ' are Short, so each total must stay within Short range.
            Do Until RS.EOF = True

                G += RS.Fields("G").Value
                GS += RS.Fields("GS").Value
                Minutes += RS.Fields("Minutes").Value
                FGA += RS.Fields("FGA").Value
                FGM += RS.Fields("FGM").Value
                FTA += RS.Fields("FTA").Value
                FTM += RS.Fields("FTM").Value
                FG3PA += RS.Fields("FG3PA").Value
                FG3PM += RS.Fields("FG3PM").Value
                Points += RS.Fields("Points").Value
                Assists += RS.Fields("Assists").Value
                ORebs += RS.Fields("ORebs").Value
                DRebs += RS.Fields("DRebs").Value
                Blocks += RS.Fields("Blocks").Value
                Steals += RS.Fields("Steals").Value
                Turnovers += RS.Fields("Turnovers").Value
                DQ += RS.Fields("DQ").Value
                DoubleDoubles += RS.Fields("DoubleDoubles").Value
                TripleDoubles += RS.Fields("TripleDoubles").Value

                RS.MoveNext()

            Loop

            ' The filtered recordset is closed and its COM reference released before the table is
            ' reopened for appending.
            RS.Close()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(RS)

            ' The table is opened by name so AddNew can append a row.
            RS = DB.OpenRecordset("SeasonStats")

            ' And binds tighter than Or, so this reads as team 1 to 32 or team 49 to 120. Players
            ' on teams 33 to 48, or with TeamID 0, get no main-league row here.
            If (PlayerList.Item(I).TeamID > 0 And PlayerList.Item(I).TeamID <= 32 Or PlayerList.Item(I).TeamID > 48 And PlayerList.Item(I).TeamID <= 120) Then

                ' CurrentStatsList holds the player's full in-memory season totals, indexed by
                ' PlayerID.
                With CurrentStatsList.Item(PlayerList.Item(I).PlayerID)

                    RS.AddNew()

                    RS.Fields("SeasonID").Value = League.SeasonID

                    ' Teams 1 to 32 are LeagueID 1. Teams 49 to 120 take the value GetEuroDivision
                    ' returns, minus 9.
                    If PlayerList.Item(I).TeamID <= 32 Then
                        RS.Fields("LeagueID").Value = 1
                    Else
                        RS.Fields("LeagueID").Value = GetEuroDivision(PlayerList.Item(I).TeamID) - 9
                    End If

                    RS.Fields("PlayerID").Value = PlayerList.Item(I).UniqueID
                    RS.Fields("PlayerName").Value = PlayerList.Item(I).GetFirstName() & " " & PlayerList.Item(I).GetLastName()
                    ' Teams 49 to 120 are listed by city name; teams 1 to 32 by team name.
                    If PlayerList.Item(I).TeamID > 48 And PlayerList.Item(I).TeamID <= 120 Then
                        RS.Fields("Team").Value = TeamList.Item(PlayerList.Item(I).TeamID).GetCityName()
                    Else
                        RS.Fields("Team").Value = TeamList.Item(PlayerList.Item(I).TeamID).GetTeamName()
                    End If
                    RS.Fields("TeamID").Value = PlayerList.Item(I).TeamID

                    ' Each count is the in-memory total minus what earlier rows already hold. For
                    ' example, a total of 70 games with an earlier stored row of 20 writes G = 50.
                    ' With no earlier rows, the full totals are written.
                    RS.Fields("G").Value = .G - G
                    RS.Fields("GS").Value = .GS - GS
                    RS.Fields("Minutes").Value = .Minutes - Minutes
                    RS.Fields("FGA").Value = .FGA - FGA
                    RS.Fields("FGM").Value = .FGM - FGM
                    RS.Fields("FTA").Value = .FTA - FTA
                    RS.Fields("FTM").Value = .FTM - FTM
                    RS.Fields("FG3PA").Value = .FG3PA - FG3PA
                    RS.Fields("FG3PM").Value = .FG3PM - FG3PM
                    RS.Fields("Points").Value = .Points - Points
                    RS.Fields("Assists").Value = .Assists - Assists
                    RS.Fields("ORebs").Value = .ORebs - ORebs
                    RS.Fields("DRebs").Value = .DRebs - DRebs
                    RS.Fields("Steals").Value = .Steals - Steals
                    RS.Fields("Blocks").Value = .Blocks - Blocks
                    RS.Fields("Turnovers").Value = .Turnovers - Turnovers
                    RS.Fields("DQ").Value = .DQ - DQ
                    RS.Fields("DoubleDoubles").Value = .DoubleDoubles - DoubleDoubles
                    RS.Fields("TripleDoubles").Value = .TripleDoubles - TripleDoubles

                    ' Percentages use only the new attempts and makes, with 0 stored when there
                    ' were none. For example, 45 makes from 100 new attempts gives 0.45. The /
                    ' operator returns a Double, so the result is not truncated.
                    If .FGA - FGA > 0 Then
                        RS.Fields("FGPct").Value = (.FGM - FGM) / (.FGA - FGA)
                    Else
                        RS.Fields("FGPct").Value = 0
                    End If

                    If .FTA - FTA > 0 Then
                        RS.Fields("FTPct").Value = (.FTM - FTM) / (.FTA - FTA)
                    Else
                        RS.Fields("FTPct").Value = 0
                    End If

                    If .FG3PA - FG3PA > 0 Then
                        RS.Fields("FG3PPct").Value = (.FG3PM - FG3PM) / (.FG3PA - FG3PA)
                    Else
                        RS.Fields("FG3PPct").Value = 0
                    End If

                    ' Averages divide the new counts by the new games. For example, 1500 minutes
                    ' over 50 games gives MPG 30. RPG adds offensive and defensive rebounds before
                    ' dividing. Zero new games stores 0 in every average rather than dividing by
                    ' zero.
                    If .G - G > 0 Then
                        RS.Fields("MPG").Value = (.Minutes - Minutes) / (.G - G)
                        RS.Fields("PPG").Value = (.Points - Points) / (.G - G)
                        RS.Fields("APG").Value = (.Assists - Assists) / (.G - G)
                        RS.Fields("ORPG").Value = (.ORebs - ORebs) / (.G - G)
                        RS.Fields("dRPG").Value = (.DRebs - DRebs) / (.G - G)
                        RS.Fields("RPG").Value = (.ORebs - ORebs + .DRebs - DRebs) / (.G - G)
                        RS.Fields("SPG").Value = (.Steals - Steals) / (.G - G)
                        RS.Fields("BPG").Value = (.Blocks - Blocks) / (.G - G)
                        RS.Fields("TOPG").Value = (.Turnovers - Turnovers) / (.G - G)
                    Else
                        RS.Fields("MPG").Value = 0
                        RS.Fields("PPG").Value = 0
                        RS.Fields("APG").Value = 0
                        RS.Fields("ORPG").Value = 0
                        RS.Fields("dRPG").Value = 0
                        RS.Fields("RPG").Value = 0
                        RS.Fields("SPG").Value = 0
                        RS.Fields("BPG").Value = 0
                        RS.Fields("TOPG").Value = 0
                    End If

                    RS.Update()

                End With

            End If

            ' Closed and released even when no row was added, so the next block can reopen the
            ' table.
            RS.Close()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(RS)

            RS = DB.OpenRecordset("SeasonStats")

            ' The LeagueID 2 row depends only on the player having league-2 games, not on their
            ' current team.
            If (DLeagueStatsList.Item(PlayerList.Item(I).PlayerID).G > 0) Then

                With DLeagueStatsList.Item(PlayerList.Item(I).PlayerID)

                    RS.AddNew()

                    RS.Fields("SeasonID").Value = League.SeasonID
                    RS.Fields("LeagueID").Value = 2
                    RS.Fields("PlayerID").Value = PlayerList.Item(I).UniqueID
                    RS.Fields("PlayerName").Value = PlayerList.Item(I).GetFirstName() & " " & PlayerList.Item(I).GetLastName()

                    ' Teams 33 to 48 are named directly. For teams 1 to 32 the row is credited to
                    ' the team's AffilID team. Any other TeamID uses League.GetSaveName(2), with
                    ' TeamID 0.
                    If (PlayerList.Item(I).TeamID > 32 And PlayerList.Item(I).TeamID <= 48) Then
                        RS.Fields("Team").Value = TeamList.Item(PlayerList.Item(I).TeamID).GetTeamName()
                        RS.Fields("TeamID").Value = PlayerList.Item(I).TeamID
                    ElseIf (PlayerList.Item(I).TeamID > 0 And PlayerList.Item(I).TeamID <= 32) Then
                        RS.Fields("Team").Value = TeamList.Item(TeamList.Item(PlayerList.Item(I).TeamID).AffilID).GetTeamName()
                        RS.Fields("TeamID").Value = TeamList.Item(PlayerList.Item(I).TeamID).AffilID
                    Else
                        RS.Fields("Team").Value = League.GetSaveName(2)
                        RS.Fields("TeamID").Value = 0
                    End If

                    ' Unlike the main-league row, these are the full DLeagueStatsList totals. No
                    ' earlier rows are subtracted.
                    RS.Fields("G").Value = .G
                    RS.Fields("GS").Value = .GS
                    RS.Fields("Minutes").Value = .Minutes
                    RS.Fields("FGA").Value = .FGA
                    RS.Fields("FGM").Value = .FGM
                    RS.Fields("FTA").Value = .FTA
                    RS.Fields("FTM").Value = .FTM
                    RS.Fields("FG3PA").Value = .FG3PA
                    RS.Fields("FG3PM").Value = .FG3PM
                    RS.Fields("Points").Value = .Points
                    RS.Fields("Assists").Value = .Assists
                    RS.Fields("ORebs").Value = .ORebs
                    RS.Fields("DRebs").Value = .DRebs
                    RS.Fields("Steals").Value = .Steals
                    RS.Fields("Blocks").Value = .Blocks
                    RS.Fields("Turnovers").Value = .Turnovers
                    RS.Fields("DQ").Value = .DQ
                    RS.Fields("DoubleDoubles").Value = .DoubleDoubles
                    RS.Fields("TripleDoubles").Value = .TripleDoubles

                    ' Each percentage is makes over attempts, with 0 when there were no attempts.
                    ' For example, 6 makes from 15 attempts gives 0.4.
                    If .FGA > 0 Then
                        RS.Fields("FGPct").Value = .FGM / .FGA
                    Else
                        RS.Fields("FGPct").Value = 0
                    End If

                    If .FTA > 0 Then
                        RS.Fields("FTPct").Value = .FTM / .FTA
                    Else
                        RS.Fields("FTPct").Value = 0
                    End If

                    If .FG3PA > 0 Then
                        RS.Fields("FG3PPct").Value = .FG3PM / .FG3PA
                    Else
                        RS.Fields("FG3PPct").Value = 0
                    End If

                    If .G > 0 Then
                        ' Each average is a total over games. For example, 120 points in 8 games
                        ' gives PPG 15. RPG sums both rebound types first.
                        RS.Fields("MPG").Value = .Minutes / .G
                        RS.Fields("PPG").Value = .Points / .G
                        RS.Fields("APG").Value = .Assists / .G
                        RS.Fields("ORPG").Value = .ORebs / .G
                        RS.Fields("dRPG").Value = .DRebs / .G
                        RS.Fields("RPG").Value = (.ORebs + .DRebs) / .G
                        RS.Fields("SPG").Value = .Steals / .G
                        RS.Fields("BPG").Value = .Blocks / .G
                        RS.Fields("TOPG").Value = .Turnovers / .G
                    Else
                        RS.Fields("MPG").Value = 0
                        RS.Fields("PPG").Value = 0
                        RS.Fields("APG").Value = 0
                        RS.Fields("ORPG").Value = 0
                        RS.Fields("dRPG").Value = 0
                        RS.Fields("RPG").Value = 0
                        RS.Fields("SPG").Value = 0
                        RS.Fields("BPG").Value = 0
                        RS.Fields("TOPG").Value = 0
                    End If

                    RS.Update()

                End With

            End If

            RS.Close()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(RS)

            ' Playoff rows go to their own table, so the SeasonStats sums above never include
            ' them.
            RS = DB.OpenRecordset("PlayoffStats")

            ' TeamID must be 1 to 999, and the team's PlayoffSeed must be above 0. A seed of 0 or
            ' below adds no playoff row.
            If (PlayerList.Item(I).TeamID > 0 And PlayerList.Item(I).TeamID < 1000) Then

                If (TeamList.Item(PlayerList.Item(I).TeamID).PlayoffSeed > 0) Then

                    ' No games check is made here, so a seeded team's player with zero playoff
                    ' games still gets a row with all averages 0.
                    With PlayoffStatsList.Item(PlayerList.Item(I).PlayerID)

                        RS.AddNew()

                        RS.Fields("SeasonID").Value = League.SeasonID
                        ' All three team ranges get a playoff row. Teams 1 to 32 are LeagueID 1,
                        ' 33 to 48 are LeagueID 2, and any higher TeamID uses GetEuroDivision
                        ' minus 9.
                        If PlayerList.Item(I).TeamID <= 32 Then
                            RS.Fields("LeagueID").Value = 1
                        ElseIf PlayerList.Item(I).TeamID <= 48 Then
                            RS.Fields("LeagueID").Value = 2
                        Else
                            RS.Fields("LeagueID").Value = GetEuroDivision(PlayerList.Item(I).TeamID) - 9
                        End If
                        RS.Fields("PlayerID").Value = PlayerList.Item(I).UniqueID
                        RS.Fields("PlayerName").Value = PlayerList.Item(I).GetFirstName() & " " & PlayerList.Item(I).GetLastName()
                        ' Only teams 49 to 120 use the city name. Teams above 120 fall to the team
                        ' name.
                        If PlayerList.Item(I).TeamID > 48 And PlayerList.Item(I).TeamID <= 120 Then
                            RS.Fields("Team").Value = TeamList.Item(PlayerList.Item(I).TeamID).GetCityName()
                        Else
                            RS.Fields("Team").Value = TeamList.Item(PlayerList.Item(I).TeamID).GetTeamName()
                        End If
                        RS.Fields("TeamID").Value = PlayerList.Item(I).TeamID

                        RS.Fields("G").Value = .G
                        RS.Fields("GS").Value = .GS
                        RS.Fields("Minutes").Value = .Minutes
                        RS.Fields("FGA").Value = .FGA
                        RS.Fields("FGM").Value = .FGM
                        RS.Fields("FTA").Value = .FTA
                        RS.Fields("FTM").Value = .FTM
                        RS.Fields("FG3PA").Value = .FG3PA
                        RS.Fields("FG3PM").Value = .FG3PM
                        RS.Fields("Points").Value = .Points
                        RS.Fields("Assists").Value = .Assists
                        RS.Fields("ORebs").Value = .ORebs
                        RS.Fields("DRebs").Value = .DRebs
                        RS.Fields("Steals").Value = .Steals
                        RS.Fields("Blocks").Value = .Blocks
                        RS.Fields("Turnovers").Value = .Turnovers
                        RS.Fields("DQ").Value = .DQ
                        RS.Fields("DoubleDoubles").Value = .DoubleDoubles
                        RS.Fields("TripleDoubles").Value = .TripleDoubles


                        ' Percentages follow the same makes-over-attempts rule, with 0 for no
                        ' attempts.
                        If .FGA > 0 Then
                            RS.Fields("FGPct").Value = .FGM / .FGA
                        Else
                            RS.Fields("FGPct").Value = 0
                        End If

                        If .FTA > 0 Then
                            RS.Fields("FTPct").Value = .FTM / .FTA
                        Else
                            RS.Fields("FTPct").Value = 0
                        End If

                        If .FG3PA > 0 Then
                            RS.Fields("FG3PPct").Value = .FG3PM / .FG3PA
                        Else
                            RS.Fields("FG3PPct").Value = 0
                        End If

                        ' Averages divide by playoff games. For example, 90 minutes over 3 games
                        ' gives MPG 30. With no games, the else branch writes zeros.
                        If .G > 0 Then
                            RS.Fields("MPG").Value = .Minutes / .G
                            RS.Fields("PPG").Value = .Points / .G
                            RS.Fields("APG").Value = .Assists / .G
                            RS.Fields("ORPG").Value = .ORebs / .G
                            RS.Fields("dRPG").Value = .DRebs / .G
                            RS.Fields("RPG").Value = (.ORebs + .DRebs) / .G
                            RS.Fields("SPG").Value = .Steals / .G
                            RS.Fields("BPG").Value = .Blocks / .G
                            RS.Fields("TOPG").Value = .Turnovers / .G
                        Else
                            RS.Fields("MPG").Value = 0
                            RS.Fields("PPG").Value = 0
                            RS.Fields("APG").Value = 0
                            RS.Fields("ORPG").Value = 0
                            RS.Fields("dRPG").Value = 0
                            RS.Fields("RPG").Value = 0
                            RS.Fields("SPG").Value = 0
                            RS.Fields("BPG").Value = 0
                            RS.Fields("TOPG").Value = 0
                        End If

                        RS.Update()

                    End With

                End If

            End If

            ' Closed and released per player, so at most one recordset is open at a time.
            RS.Close()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(RS)

        Next I


        ' The single database handle is closed and released once, after every player has been
        ' written.
        DB.Close()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(DB)

    End Sub

End Class
