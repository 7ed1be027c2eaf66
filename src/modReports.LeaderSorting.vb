' Builds a ten-entry leader board for one statistic. SortReportLeaders picks a stats source from
' iLeague and walks every player position. For each player with games played, it adds the player's
' ID and the chosen statistic, formatted as zero-padded text, to a sorted list. Players who miss a
' minimum-volume rule for the percentage and turnover categories are left out. After sorting, ten
' items are copied into slots 1 through 10 of the caller's array, reading backwards from the end
' of the list, and that array is the method's only output.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Module modReports
    
    ''' <summary>
    ''' sType must equal one of the category strings tested below, and any other value adds no
    ''' entries at all. sPlayerList must allow indexes 1 through 10, because the final loop writes
    ''' exactly those slots. iLeague 1 reads current stats, 2 reads the D-League stats, and every
    ''' other value takes the historical path.
    ''' </summary>
    Public Sub SortReportLeaders(ByRef sType As String, ByRef sPlayerList() As String, ByRef iLeague As Short)

        Dim i As Short
        Dim x As Integer
        Dim j As Short
        Dim oSortList As New clsSortedList
        Dim plRow As Integer


        j = 0

        ' Every element, including index 0 and anything past 10, is reset to Nothing, so no entry
        ' from an earlier call survives in slots the final loop does not write.
        Array.Clear(sPlayerList, 0, sPlayerList.Length)
        oSortList.Clear()

        If iLeague = 1 Then
            'use as ESPN/CURRENT LEAGUE STATS
            plRow = 1

            ' The same position i indexes PlayerList, CurrentStatsList and, for percentages,
            ' PlayerList's TeamID. The lists must therefore hold the same players in the same
            ' order, and CurrentStatsList needs at least PlayerList.Count items.
            For i = 1 To PlayerList.Count

                ' A player with zero games never reaches the category tests, so unplayed players
                ' cannot appear on any board.
                If CurrentStatsList.Item(i).G > 0 Then

                    With CurrentStatsList.Item(i)

                        ' Each value is stored as fixed-width zero-padded text so that comparing
                        ' the strings orders them like the numbers. For example, "0099" comes
                        ' before "0100", whereas unpadded "99" would compare after "100".
                        If sType = "Games" Then
                            oSortList.Add(.PlayerID, VB.Format(.G, "00"))
                        ElseIf sType = "Points" Then
                            oSortList.Add(.PlayerID, VB.Format(.Points, "0000"))
                        ElseIf sType = "Assists" Then
                            oSortList.Add(.PlayerID, VB.Format(.Assists, "0000"))
                        ElseIf sType = "Rebounds" Then
                            ' The rebound total is offensive plus defensive, summed as numbers
                            ' before formatting, so 120 + 310 is stored as "0430".
                            oSortList.Add(.PlayerID, VB.Format(.ORebs + .DRebs, "0000"))
                        ElseIf sType = "Blocks" Then
                            oSortList.Add(.PlayerID, VB.Format(.Blocks, "000"))
                        ElseIf sType = "Steals" Then
                            oSortList.Add(.PlayerID, VB.Format(.Steals, "000"))
                        ElseIf sType = "FGM" Then
                            oSortList.Add(.PlayerID, VB.Format(.FGM, "000"))
                        ElseIf sType = "3PM" Then
                            oSortList.Add(.PlayerID, VB.Format(.FG3PM, "000"))
                        ElseIf sType = "FTM" Then
                            oSortList.Add(.PlayerID, VB.Format(.FTM, "000"))
                        ElseIf sType = "Turnovers" Then
                            ' The minutes test is strict: a player averaging exactly 10.0 MPG is
                            ' excluded, while 10.1 qualifies. This keeps low-minute players off
                            ' the turnover board.
                            If .MPG > 10 Then
                                oSortList.Add(.PlayerID, VB.Format(.Turnovers, "000"))
                            End If
                        ElseIf sType = "DD" Then
                            oSortList.Add(.PlayerID, VB.Format(.DoubleDoubles, "00"))
                        ElseIf sType = "TD" Then
                            oSortList.Add(.PlayerID, VB.Format(.TripleDoubles, "00"))
                        ElseIf sType = "MPG" Then
                            ' Per-game values keep one decimal with two leading digits, so 7.5
                            ' becomes "07.5" and correctly compares below "12.5".
                            oSortList.Add(.PlayerID, VB.Format(.MPG, "00.0"))
                        ElseIf sType = "PPG" Then
                            oSortList.Add(.PlayerID, VB.Format(.PPG, "00.0"))
                        ElseIf sType = "APG" Then
                            oSortList.Add(.PlayerID, VB.Format(.APG, "00.0"))
                        ElseIf sType = "RPG" Then
                            oSortList.Add(.PlayerID, VB.Format(.RPG, "00.0"))
                        ElseIf sType = "BPG" Then
                            oSortList.Add(.PlayerID, VB.Format(.BPG, "00.0"))
                        ElseIf sType = "SPG" Then
                            oSortList.Add(.PlayerID, VB.Format(.SPG, "00.0"))
                        ElseIf sType = "FG%" Then
                            ' For a TeamID from 1 to 32, the minimum is scaled by that team's
                            ' games played, looked up in TeamList by the ID as text. Any other ID
                            ' falls back to the player's own G. With 20 team games, a player needs
                            ' 81 or more field goals made to qualify.
                            If PlayerList.Item(i).TeamID > 0 And PlayerList.Item(i).TeamID <= 32 Then
                                If .FGM > 4 * TeamList.Item(CStr(PlayerList.Item(i).TeamID)).GamesPlayed Then
                                    ' Percentages are stored with three decimals, so 0.4567
                                    ' becomes "0.457". Every qualifying percentage has the same
                                    ' width, which keeps text order equal to numeric order.
                                    oSortList.Add(.PlayerID, VB.Format(.FGPct, "0.000"))
                                End If
                            Else
                                If .FGM > 4 * .G Then
                                    oSortList.Add(.PlayerID, VB.Format(.FGPct, "0.000"))
                                End If
                            End If
                        ElseIf sType = "3P%" Then
                            If PlayerList.Item(i).TeamID > 0 And PlayerList.Item(i).TeamID <= 32 Then
                                ' Three-point percentage needs more makes than games. For example,
                                ' a team at 20 games requires at least 21 threes made.
                                If .FG3PM > 1 * TeamList.Item(CStr(PlayerList.Item(i).TeamID)).GamesPlayed Then
                                    oSortList.Add(.PlayerID, VB.Format(.FG3PPct, "0.000"))
                                End If
                            Else
                                If .FG3PM > .G Then
                                    oSortList.Add(.PlayerID, VB.Format(.FG3PPct, "0.000"))
                                End If
                            End If
                        ElseIf sType = "FT%" Then
                            If PlayerList.Item(i).TeamID > 0 And PlayerList.Item(i).TeamID <= 32 Then
                                ' Free-throw percentage needs more than two makes per game. For
                                ' example, 20 team games requires at least 41 free throws made.
                                If .FTM > 2 * TeamList.Item(CStr(PlayerList.Item(i).TeamID)).GamesPlayed Then
                                    oSortList.Add(.PlayerID, VB.Format(.FTPct, "0.000"))
                                End If
                            Else
                                If .FTM > 2 * .G Then
                                    oSortList.Add(.PlayerID, VB.Format(.FTPct, "0.000"))
                                End If
                            End If
                        ElseIf sType = "TOPG" Then
                            ' Turnovers per game uses the same strict over-10 minutes floor as the
                            ' Turnovers total.
                            If .MPG > 10 Then
                                oSortList.Add(.PlayerID, VB.Format(.TOPG, "00.0"))
                            End If
                        End If

                    End With
                    plRow = plRow + 1
                End If
            Next i


        ElseIf iLeague = 2 Then
            'use as DLEAGUE LEAGUE STATS
            plRow = 1

            ' The loop bound still comes from PlayerList.Count, but the stats come from
            ' DLeagueStatsList. That list must line up position by position with PlayerList and
            ' hold at least as many items.
            For i = 1 To PlayerList.Count

                ' As in the other branches, players with no D-League games are skipped before any
                ' category test.
                If DLeagueStatsList.Item(i).G > 0 Then

                    With DLeagueStatsList.Item(i)

                        If sType = "Games" Then
                            oSortList.Add(.PlayerID, VB.Format(.G, "00"))
                        ElseIf sType = "Points" Then
                            oSortList.Add(.PlayerID, VB.Format(.Points, "0000"))
                        ElseIf sType = "Assists" Then
                            oSortList.Add(.PlayerID, VB.Format(.Assists, "0000"))
                        ElseIf sType = "Rebounds" Then
                            oSortList.Add(.PlayerID, VB.Format(.ORebs + .DRebs, "0000"))
                        ElseIf sType = "Blocks" Then
                            oSortList.Add(.PlayerID, VB.Format(.Blocks, "000"))
                        ElseIf sType = "Steals" Then
                            oSortList.Add(.PlayerID, VB.Format(.Steals, "000"))
                        ElseIf sType = "FGM" Then
                            oSortList.Add(.PlayerID, VB.Format(.FGM, "000"))
                        ElseIf sType = "3PM" Then
                            oSortList.Add(.PlayerID, VB.Format(.FG3PM, "000"))
                        ElseIf sType = "FTM" Then
                            oSortList.Add(.PlayerID, VB.Format(.FTM, "000"))
                        ElseIf sType = "Turnovers" Then
                            If .MPG > 10 Then
                                oSortList.Add(.PlayerID, VB.Format(.Turnovers, "000"))
                            End If
                        ElseIf sType = "DD" Then
                            oSortList.Add(.PlayerID, VB.Format(.DoubleDoubles, "00"))
                        ElseIf sType = "TD" Then
                            oSortList.Add(.PlayerID, VB.Format(.TripleDoubles, "00"))
                        ElseIf sType = "MPG" Then
                            oSortList.Add(.PlayerID, VB.Format(.MPG, "00.0"))
                        ElseIf sType = "PPG" Then
                            oSortList.Add(.PlayerID, VB.Format(.PPG, "00.0"))
                        ElseIf sType = "APG" Then
                            oSortList.Add(.PlayerID, VB.Format(.APG, "00.0"))
                        ElseIf sType = "RPG" Then
                            oSortList.Add(.PlayerID, VB.Format(.RPG, "00.0"))
                        ElseIf sType = "BPG" Then
                            oSortList.Add(.PlayerID, VB.Format(.BPG, "00.0"))
                        ElseIf sType = "SPG" Then
                            oSortList.Add(.PlayerID, VB.Format(.SPG, "00.0"))
                        ElseIf sType = "FG%" Then
                            ' In this branch qualification always uses the player's own D-League
                            ' G, with no team lookup. For example, 15 games requires at least 61
                            ' field goals made.
                            If .FGM > 4 * .G Then
                                oSortList.Add(.PlayerID, VB.Format(.FGPct, "0.000"))
                            End If
                        ElseIf sType = "3P%" Then
                            ' The same more-threes-than-games rule applies, measured against the
                            ' player's own games.
                            If .FG3PM > .G Then
                                oSortList.Add(.PlayerID, VB.Format(.FG3PPct, "0.000"))
                            End If
                        ElseIf sType = "FT%" Then
                            ' The same more-than-two-per-game rule applies, so 15 games requires
                            ' 31 free throws made.
                            If .FTM > 2 * .G Then
                                oSortList.Add(.PlayerID, VB.Format(.FTPct, "0.000"))
                            End If
                        ElseIf sType = "TOPG" Then
                            If .MPG > 10 Then
                                oSortList.Add(.PlayerID, VB.Format(.TOPG, "00.0"))
                            End If
                        End If

                    End With
                    plRow = plRow + 1
                End If
            Next i

        Else
            'use as HISTORICAL Stats
            plRow = 1
            For i = 1 To PlayerList.Count

                ' This path reads the current stats list but keeps only players whose TeamID is
                ' from 49 to 120. And evaluates both sides, so the games test and the range test
                ' are always both checked.
                If CurrentStatsList.Item(i).G > 0 And (PlayerList.Item(i).TeamID > 48 And PlayerList.Item(i).TeamID <= 120) Then

                    With CurrentStatsList.Item(i)

                        If sType = "Games" Then
                            oSortList.Add(.PlayerID, VB.Format(.G, "00"))
                        ElseIf sType = "Points" Then
                            oSortList.Add(.PlayerID, VB.Format(.Points, "0000"))
                        ElseIf sType = "Assists" Then
                            oSortList.Add(.PlayerID, VB.Format(.Assists, "0000"))
                        ElseIf sType = "Rebounds" Then
                            oSortList.Add(.PlayerID, VB.Format(.ORebs + .DRebs, "0000"))
                        ElseIf sType = "Blocks" Then
                            oSortList.Add(.PlayerID, VB.Format(.Blocks, "000"))
                        ElseIf sType = "Steals" Then
                            oSortList.Add(.PlayerID, VB.Format(.Steals, "000"))
                        ElseIf sType = "FGM" Then
                            oSortList.Add(.PlayerID, VB.Format(.FGM, "000"))
                        ElseIf sType = "3PM" Then
                            oSortList.Add(.PlayerID, VB.Format(.FG3PM, "000"))
                        ElseIf sType = "FTM" Then
                            oSortList.Add(.PlayerID, VB.Format(.FTM, "000"))
                        ElseIf sType = "Turnovers" Then
                            ' The turnover categories here keep the same strict over-10 minutes
                            ' floor as the other branches.
                            If .MPG > 10 Then
                                oSortList.Add(.PlayerID, VB.Format(.Turnovers, "000"))
                            End If
                        ElseIf sType = "DD" Then
                            oSortList.Add(.PlayerID, VB.Format(.DoubleDoubles, "00"))
                        ElseIf sType = "TD" Then
                            oSortList.Add(.PlayerID, VB.Format(.TripleDoubles, "00"))
                        ElseIf sType = "MPG" Then
                            oSortList.Add(.PlayerID, VB.Format(.MPG, "00.0"))
                        ElseIf sType = "PPG" Then
                            oSortList.Add(.PlayerID, VB.Format(.PPG, "00.0"))
                        ElseIf sType = "APG" Then
                            oSortList.Add(.PlayerID, VB.Format(.APG, "00.0"))
                        ElseIf sType = "RPG" Then
                            oSortList.Add(.PlayerID, VB.Format(.RPG, "00.0"))
                        ElseIf sType = "BPG" Then
                            oSortList.Add(.PlayerID, VB.Format(.BPG, "00.0"))
                        ElseIf sType = "SPG" Then
                            oSortList.Add(.PlayerID, VB.Format(.SPG, "00.0"))
                        ElseIf sType = "FG%" Then
                            If PlayerList.Item(i).TeamID > 0 And PlayerList.Item(i).TeamID <= 32 Then
                                If .FGM > 4 * TeamList.Item(CStr(PlayerList.Item(i).TeamID)).GamesPlayed Then
                                    oSortList.Add(.PlayerID, VB.Format(.FGPct, "0.000"))
                                End If
                            Else
                                ' For IDs outside 1 to 32, field-goal percentage qualification is
                                ' measured against the player's own G, so 30 games requires at
                                ' least 121 made.
                                If .FGM > 4 * .G Then
                                    oSortList.Add(.PlayerID, VB.Format(.FGPct, "0.000"))
                                End If
                            End If
                        ElseIf sType = "3P%" Then
                            If PlayerList.Item(i).TeamID > 0 And PlayerList.Item(i).TeamID <= 32 Then
                                If .FG3PM > 1 * TeamList.Item(CStr(PlayerList.Item(i).TeamID)).GamesPlayed Then
                                    oSortList.Add(.PlayerID, VB.Format(.FG3PPct, "0.000"))
                                End If
                            Else
                                If .FG3PM > .G Then
                                    oSortList.Add(.PlayerID, VB.Format(.FG3PPct, "0.000"))
                                End If
                            End If
                        ElseIf sType = "FT%" Then
                            If PlayerList.Item(i).TeamID > 0 And PlayerList.Item(i).TeamID <= 32 Then
                                If .FTM > 2 * TeamList.Item(CStr(PlayerList.Item(i).TeamID)).GamesPlayed Then
                                    oSortList.Add(.PlayerID, VB.Format(.FTPct, "0.000"))
                                End If
                            Else
                                If .FTM > 2 * .G Then
                                    oSortList.Add(.PlayerID, VB.Format(.FTPct, "0.000"))
                                End If
                            End If
                        ElseIf sType = "TOPG" Then
                            If .MPG > 10 Then
                                oSortList.Add(.PlayerID, VB.Format(.TOPG, "00.0"))
                            End If
                        End If

                    End With
                    plRow = plRow + 1
                End If
            Next i


        End If

        ' Lets pending window messages be processed before the sort runs, so the interface can
        ' respond between building and sorting the list.
        System.Windows.Forms.Application.DoEvents()

        'sort rating list in order desc
        oSortList.Sort()

        ' The index starts at the last item and drops by one for each slot. With 25 entries, items
        ' 25 down to 16 fill slots 1 to 10, so the entry at the end of the sorted list lands in
        ' slot 1.
        i = CShort(oSortList.Count)
        For x = 1 To 10
            ' CStr turns whatever the sorted list returns for that position into the text stored
            ' in the caller's slot. Slot x receives item Count - x + 1.
            sPlayerList(x) = CStr(oSortList.Item(i))
            i = i - 1
        Next x

    End Sub

End Module
