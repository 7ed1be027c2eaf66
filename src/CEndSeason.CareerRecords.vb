' Adds up every stored season-stat row for one player by team, then checks the resulting career
' totals against stored team and league career records. The per-team sums sit in fourteen local
' arrays indexed by TeamID, and slot 0 of each array is reused as a running total for whichever
' group of teams is being examined. Three groups are handled in turn: teams 1 to League.NumTeams,
' teams 33 to 48, and teams 49 to 120, the last only when League.IgnoreForeign is False. Each
' group checks each of its teams against TeamCareerRecordList, then checks its total against one
' LeagueCareerRecordList entry, and any value that beats the stored one goes to
' EndPlayerSeasonRecord.
Imports System.Math
Imports System.Runtime.InteropServices

Partial Public Class CEndSeason

    ''' <summary>
    ''' e is the player's index into PlayerList. Its UniqueID selects the database rows, and e
    ''' itself is passed unchanged to every EndPlayerSeasonRecord call. Each call uses the scope
    ''' "career" together with either "team" and a TeamID, or "league" and 1, 2 or 3. Every stat is
    ''' tested on its own, so one call of this method can report many records: one per stat, per
    ''' team and per league group whose stored value it exceeds.
    ''' </summary>
    Private Sub EndPlayerCareerRecords(ByVal e As Short)
        Dim d1 As DAO.Database
        ' A Short is enough here because the highest loop bound is 120.
        Dim i As Short
        ' Holds each candidate value before it is compared. It is a Double because it carries both
        ' whole-number totals and shooting ratios between 0 and 1.
        Dim x As Double
        ' Dim (120) gives slots 0 to 120. Slots 1 to 120 are addressed directly by a SeasonStats
        ' TeamID, and slot 0 is kept free as the group accumulator. A TeamID above 120 would index
        ' past the end and throw.
        Dim TeamGames(120) As Integer
        Dim TeamPoints(120) As Integer
        Dim TeamAsts(120) As Integer
        Dim TeamReb(120) As Integer
        Dim TeamSteals(120) As Integer
        Dim TeamBlocks(120) As Integer
        Dim TeamDblDbls(120) As Integer
        Dim TeamTplDbls(120) As Integer
        Dim TeamFGA(120) As Integer
        Dim TeamFGM(120) As Integer
        Dim TeamFTA(120) As Integer
        Dim TeamFTM(120) As Integer
        Dim TeamFG3PA(120) As Integer
        Dim TeamFG3PM(120) As Integer

        ' The DAO arguments open working.pbb exclusively (Options True) and read-only (ReadOnly
        ' True). That is enough because this method only reads SeasonStats, and every write is
        ' left to EndPlayerSeasonRecord.
        d1 = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", True, True)
        ' The Dim already yields zeros, so this loop only restates the starting state. Every slot,
        ' slot 0 included, must begin at 0 because all the code below adds into the slots.
        For i = 0 To 120
            TeamGames(i) = 0
            TeamPoints(i) = 0
            TeamAsts(i) = 0
            TeamReb(i) = 0
            TeamSteals(i) = 0
            TeamBlocks(i) = 0
            TeamDblDbls(i) = 0
            TeamTplDbls(i) = 0
            TeamFGA(i) = 0
            TeamFGM(i) = 0
            TeamFTA(i) = 0
            TeamFTM(i) = 0
            TeamFG3PA(i) = 0
            TeamFG3PM(i) = 0
        Next
        Dim SS1 As DAO.Recordset
        ' The query has no filter on season, so every SeasonStats row for this player is returned.
        ' Rows that share a TeamID add into the same slot, so a player with 40 and 42 games for
        ' team 5 ends with TeamGames(5) = 82.
        SS1 = d1.OpenRecordset("SELECT * FROM SeasonStats WHERE PlayerID = " & PlayerList.Item(e).UniqueID)
        With SS1
            Do While Not .EOF
                ' Rows whose TeamID is 0 or negative are skipped. This keeps slot 0 free for the
                ' group totals built later.
                If .Fields("TeamID").Value > 0 Then
                    ' Each statement reads TeamID again from the current row to pick the slot,
                    ' then adds that row's column to the slot.
                    TeamGames(.Fields("TeamID").Value) = TeamGames(.Fields("TeamID").Value) + .Fields("G").Value
                    TeamPoints(.Fields("TeamID").Value) = TeamPoints(.Fields("TeamID").Value) + .Fields("Points").Value
                    TeamAsts(.Fields("TeamID").Value) = TeamAsts(.Fields("TeamID").Value) + .Fields("Assists").Value
                    ' Rebounds are not stored as one column. The total is built from offensive
                    ' plus defensive rebounds, so 30 ORebs and 70 DRebs add 100.
                    TeamReb(.Fields("TeamID").Value) = TeamReb(.Fields("TeamID").Value) + .Fields("ORebs").Value + .Fields("DRebs").Value
                    TeamSteals(.Fields("TeamID").Value) = TeamSteals(.Fields("TeamID").Value) + .Fields("Steals").Value
                    TeamBlocks(.Fields("TeamID").Value) = TeamBlocks(.Fields("TeamID").Value) + .Fields("Blocks").Value
                    TeamDblDbls(.Fields("TeamID").Value) = TeamDblDbls(.Fields("TeamID").Value) + .Fields("DoubleDoubles").Value
                    TeamTplDbls(.Fields("TeamID").Value) = TeamTplDbls(.Fields("TeamID").Value) + .Fields("TripleDoubles").Value
                    TeamFGA(.Fields("TeamID").Value) = TeamFGA(.Fields("TeamID").Value) + .Fields("FGA").Value
                    TeamFGM(.Fields("TeamID").Value) = TeamFGM(.Fields("TeamID").Value) + .Fields("FGM").Value
                    TeamFTA(.Fields("TeamID").Value) = TeamFTA(.Fields("TeamID").Value) + .Fields("FTA").Value
                    TeamFTM(.Fields("TeamID").Value) = TeamFTM(.Fields("TeamID").Value) + .Fields("FTM").Value
                    TeamFG3PA(.Fields("TeamID").Value) = TeamFG3PA(.Fields("TeamID").Value) + .Fields("FG3PA").Value
                    TeamFG3PM(.Fields("TeamID").Value) = TeamFG3PM(.Fields("TeamID").Value) + .Fields("FG3PM").Value
                End If
                ' Without MoveNext the EOF test would never become true and the loop would not
                ' end.
                .MoveNext()
            Loop
            ' The recordset is closed and released before the database is closed. After this point
            ' the method works only on the in-memory arrays and the record lists.
            .Close()
        End With
        ' Releasing the COM wrappers right away, rather than waiting for garbage collection, frees
        ' the DAO objects so the exclusive hold on working.pbb ends with this method's reads.
        Marshal.ReleaseComObject(SS1)
        d1.Close()
        Marshal.ReleaseComObject(d1)

        ' First group: team slots 1 to League.NumTeams. A slot with zero games adds nothing to
        ' slot 0 and is not compared, even if it holds other stats. Slots between NumTeams + 1 and
        ' 32 are summed during the read but are not examined by any group.
        For i = 1 To League.NumTeams
            If TeamGames(i) > 0 Then
                ' Slot 0 gathers this group's total one qualifying team at a time. The league
                ' checks after the loop depend on it holding exactly the sum of these teams.
                TeamGames(0) = TeamGames(0) + TeamGames(i)
                TeamPoints(0) = TeamPoints(0) + TeamPoints(i)
                TeamAsts(0) = TeamAsts(0) + TeamAsts(i)
                TeamReb(0) = TeamReb(0) + TeamReb(i)
                TeamSteals(0) = TeamSteals(0) + TeamSteals(i)
                TeamBlocks(0) = TeamBlocks(0) + TeamBlocks(i)
                TeamDblDbls(0) = TeamDblDbls(0) + TeamDblDbls(i)
                TeamTplDbls(0) = TeamTplDbls(0) + TeamTplDbls(i)
                TeamFGA(0) = TeamFGA(0) + TeamFGA(i)
                TeamFGM(0) = TeamFGM(0) + TeamFGM(i)
                TeamFTA(0) = TeamFTA(0) + TeamFTA(i)
                TeamFTM(0) = TeamFTM(0) + TeamFTM(i)
                TeamFG3PA(0) = TeamFG3PA(0) + TeamFG3PA(i)
                TeamFG3PM(0) = TeamFG3PM(0) + TeamFG3PM(i)

                ' Assigning the Integer sum to x widens it to Double, so the same > comparison
                ' works for counts and for the ratios further down.
                x = TeamFGM(i)
                ' Sums are indexed by position i, but the record is looked up by
                ' TeamList.Item(i).TeamID. This assumes TeamList position i holds the team whose
                ' SeasonStats TeamID is i. Every stat for a team reads the same Item(30) entry,
                ' and only a value strictly greater than the stored one calls EndPlayerSeasonRecord.
                If x > TeamCareerRecordList.Item(TeamList.Item(i).TeamID).Item(30).GetRecordValue("FGM") Then
                    ' The arguments are the stat key, the player index, the team's ID, the new
                    ' value, then the scope strings. The key passed is the same string used for
                    ' the lookup.
                    Call EndPlayerSeasonRecord("FGM", e, TeamList.Item(i).TeamID, x, "career", "team")
                End If

                x = TeamFGA(i)
                If x > TeamCareerRecordList.Item(TeamList.Item(i).TeamID).Item(30).GetRecordValue("FGA") Then
                    Call EndPlayerSeasonRecord("FGA", e, TeamList.Item(i).TeamID, x, "career", "team")
                End If

                x = TeamFTM(i)
                If x > TeamCareerRecordList.Item(TeamList.Item(i).TeamID).Item(30).GetRecordValue("FTM") Then
                    Call EndPlayerSeasonRecord("FTM", e, TeamList.Item(i).TeamID, x, "career", "team")
                End If

                x = TeamFTA(i)
                If x > TeamCareerRecordList.Item(TeamList.Item(i).TeamID).Item(30).GetRecordValue("FTA") Then
                    Call EndPlayerSeasonRecord("FTA", e, TeamList.Item(i).TeamID, x, "career", "team")
                End If

                x = TeamFG3PM(i)
                If x > TeamCareerRecordList.Item(TeamList.Item(i).TeamID).Item(30).GetRecordValue("3PM") Then
                    Call EndPlayerSeasonRecord("3PM", e, TeamList.Item(i).TeamID, x, "career", "team")
                End If

                x = TeamFG3PA(i)
                If x > TeamCareerRecordList.Item(TeamList.Item(i).TeamID).Item(30).GetRecordValue("3PA") Then
                    Call EndPlayerSeasonRecord("3PA", e, TeamList.Item(i).TeamID, x, "career", "team")
                End If

                ' Field-goal percentage counts only when attempts exceed 315. For example, 400
                ' made on 800 attempted gives 0.5 (VB's / always divides as floating point). With
                ' 315 attempts or fewer, x is 0, which cannot beat any stored value of 0 or more.
                If TeamFGA(i) > 315 Then
                    x = TeamFGM(i) / TeamFGA(i)
                Else
                    x = 0
                End If
                If x > TeamCareerRecordList.Item(TeamList.Item(i).TeamID).Item(30).GetRecordValue("FG%") Then
                    Call EndPlayerSeasonRecord("FG%", e, TeamList.Item(i).TeamID, x, "career", "team")
                End If

                ' Free-throw percentage uses a lower bar of more than 175 attempts. For example,
                ' 180 made on 200 attempted gives x = 0.9; 150 on 170 gives x = 0.
                If TeamFTA(i) > 175 Then
                    x = TeamFTM(i) / TeamFTA(i)
                Else
                    x = 0
                End If
                If x > TeamCareerRecordList.Item(TeamList.Item(i).TeamID).Item(30).GetRecordValue("FT%") Then
                    Call EndPlayerSeasonRecord("FT%", e, TeamList.Item(i).TeamID, x, "career", "team")
                End If

                ' Three-point percentage shares the 175-attempt bar. For example, 70 made on 200
                ' attempted gives 0.35.
                If TeamFG3PA(i) > 175 Then
                    x = TeamFG3PM(i) / TeamFG3PA(i)
                Else
                    x = 0
                End If
                If x > TeamCareerRecordList.Item(TeamList.Item(i).TeamID).Item(30).GetRecordValue("3P%") Then
                    Call EndPlayerSeasonRecord("3P%", e, TeamList.Item(i).TeamID, x, "career", "team")
                End If

                ' The remaining stats are plain career totals. The key strings here ("Points",
                ' "Rebounds", "DoubleDoubles", and so on) must match those held by the record
                ' entries.
                x = TeamPoints(i)
                If x > TeamCareerRecordList.Item(TeamList.Item(i).TeamID).Item(30).GetRecordValue("Points") Then
                    Call EndPlayerSeasonRecord("Points", e, TeamList.Item(i).TeamID, x, "career", "team")
                End If

                x = TeamAsts(i)
                If x > TeamCareerRecordList.Item(TeamList.Item(i).TeamID).Item(30).GetRecordValue("Assists") Then
                    Call EndPlayerSeasonRecord("Assists", e, TeamList.Item(i).TeamID, x, "career", "team")
                End If

                x = TeamReb(i)
                If x > TeamCareerRecordList.Item(TeamList.Item(i).TeamID).Item(30).GetRecordValue("Rebounds") Then
                    Call EndPlayerSeasonRecord("Rebounds", e, TeamList.Item(i).TeamID, x, "career", "team")
                End If

                x = TeamSteals(i)
                If x > TeamCareerRecordList.Item(TeamList.Item(i).TeamID).Item(30).GetRecordValue("Steals") Then
                    Call EndPlayerSeasonRecord("Steals", e, TeamList.Item(i).TeamID, x, "career", "team")
                End If

                x = TeamBlocks(i)
                If x > TeamCareerRecordList.Item(TeamList.Item(i).TeamID).Item(30).GetRecordValue("Blocks") Then
                    Call EndPlayerSeasonRecord("Blocks", e, TeamList.Item(i).TeamID, x, "career", "team")
                End If

                x = TeamDblDbls(i)
                If x > TeamCareerRecordList.Item(TeamList.Item(i).TeamID).Item(30).GetRecordValue("DoubleDoubles") Then
                    Call EndPlayerSeasonRecord("DoubleDoubles", e, TeamList.Item(i).TeamID, x, "career", "team")
                End If

                x = TeamTplDbls(i)
                If x > TeamCareerRecordList.Item(TeamList.Item(i).TeamID).Item(30).GetRecordValue("TripleDoubles") Then
                    Call EndPlayerSeasonRecord("TripleDoubles", e, TeamList.Item(i).TeamID, x, "career", "team")
                End If

                ' Games is tested last. It is the same TeamGames value that decided at the top of
                ' this block whether the team is examined at all.
                x = TeamGames(i)
                If x > TeamCareerRecordList.Item(TeamList.Item(i).TeamID).Item(30).GetRecordValue("Games") Then
                    Call EndPlayerSeasonRecord("Games", e, TeamList.Item(i).TeamID, x, "career", "team")
                End If
            End If
        Next

        ' Now slot 0 holds the player's total across every group-one team he played for. It is
        ' compared with league record list 1, and the literal 1 is passed where a TeamID would
        ' otherwise go.
        If TeamGames(0) > 0 Then
            x = TeamFGM(0)
            ' The comparison is strictly greater, so equalling the stored league value does not
            ' report a record.
            If x > LeagueCareerRecordList.Item(1).Item(30).GetRecordValue("FGM") Then
                Call EndPlayerSeasonRecord("FGM", e, 1, x, "career", "league")
            End If

            x = TeamFGA(0)
            If x > LeagueCareerRecordList.Item(1).Item(30).GetRecordValue("FGA") Then
                Call EndPlayerSeasonRecord("FGA", e, 1, x, "career", "league")
            End If

            x = TeamFTM(0)
            If x > LeagueCareerRecordList.Item(1).Item(30).GetRecordValue("FTM") Then
                Call EndPlayerSeasonRecord("FTM", e, 1, x, "career", "league")
            End If

            x = TeamFTA(0)
            If x > LeagueCareerRecordList.Item(1).Item(30).GetRecordValue("FTA") Then
                Call EndPlayerSeasonRecord("FTA", e, 1, x, "career", "league")
            End If

            x = TeamFG3PM(0)
            If x > LeagueCareerRecordList.Item(1).Item(30).GetRecordValue("3PM") Then
                Call EndPlayerSeasonRecord("3PM", e, 1, x, "career", "league")
            End If

            x = TeamFG3PA(0)
            If x > LeagueCareerRecordList.Item(1).Item(30).GetRecordValue("3PA") Then
                Call EndPlayerSeasonRecord("3PA", e, 1, x, "career", "league")
            End If

            ' The same attempt bars apply to the combined total. For example, 200 FGA on one team
            ' and 200 on another fail individually but pass together with 400.
            If TeamFGA(0) > 315 Then
                x = TeamFGM(0) / TeamFGA(0)
            Else
                x = 0
            End If
            If x > LeagueCareerRecordList.Item(1).Item(30).GetRecordValue("FG%") Then
                Call EndPlayerSeasonRecord("FG%", e, 1, x, "career", "league")
            End If

            If TeamFTA(0) > 175 Then
                x = TeamFTM(0) / TeamFTA(0)
            Else
                x = 0
            End If
            If x > LeagueCareerRecordList.Item(1).Item(30).GetRecordValue("FT%") Then
                Call EndPlayerSeasonRecord("FT%", e, 1, x, "career", "league")
            End If

            If TeamFG3PA(0) > 175 Then
                x = TeamFG3PM(0) / TeamFG3PA(0)
            Else
                x = 0
            End If
            If x > LeagueCareerRecordList.Item(1).Item(30).GetRecordValue("3P%") Then
                Call EndPlayerSeasonRecord("3P%", e, 1, x, "career", "league")
            End If

            ' Points, assists, rebounds, steals, blocks, double-doubles, triple-doubles and games
            ' follow the same one-compare-one-call pattern against league list 1.
            x = TeamPoints(0)
            If x > LeagueCareerRecordList.Item(1).Item(30).GetRecordValue("Points") Then
                Call EndPlayerSeasonRecord("Points", e, 1, x, "career", "league")
            End If

            x = TeamAsts(0)
            If x > LeagueCareerRecordList.Item(1).Item(30).GetRecordValue("Assists") Then
                Call EndPlayerSeasonRecord("Assists", e, 1, x, "career", "league")
            End If

            x = TeamReb(0)
            If x > LeagueCareerRecordList.Item(1).Item(30).GetRecordValue("Rebounds") Then
                Call EndPlayerSeasonRecord("Rebounds", e, 1, x, "career", "league")
            End If

            x = TeamSteals(0)
            If x > LeagueCareerRecordList.Item(1).Item(30).GetRecordValue("Steals") Then
                Call EndPlayerSeasonRecord("Steals", e, 1, x, "career", "league")
            End If

            x = TeamBlocks(0)
            If x > LeagueCareerRecordList.Item(1).Item(30).GetRecordValue("Blocks") Then
                Call EndPlayerSeasonRecord("Blocks", e, 1, x, "career", "league")
            End If

            x = TeamDblDbls(0)
            If x > LeagueCareerRecordList.Item(1).Item(30).GetRecordValue("DoubleDoubles") Then
                Call EndPlayerSeasonRecord("DoubleDoubles", e, 1, x, "career", "league")
            End If

            x = TeamTplDbls(0)
            If x > LeagueCareerRecordList.Item(1).Item(30).GetRecordValue("TripleDoubles") Then
                Call EndPlayerSeasonRecord("TripleDoubles", e, 1, x, "career", "league")
            End If

            ' Games closes the league-1 checks. The `TeamGames(0) > 0` guard above skips all of
            ' them when none of these teams had a game.
            x = TeamGames(0)
            If x > LeagueCareerRecordList.Item(1).Item(30).GetRecordValue("Games") Then
                Call EndPlayerSeasonRecord("Games", e, 1, x, "career", "league")
            End If
        End If
        ' Slot 0 must be cleared before the next group. Otherwise group two's total would include
        ' group one's. For example, 500 points in group one and 300 in group two would be tested
        ' against league list 2 as 800.
        TeamGames(0) = 0
        TeamPoints(0) = 0
        TeamAsts(0) = 0
        TeamReb(0) = 0
        TeamSteals(0) = 0
        TeamBlocks(0) = 0
        TeamDblDbls(0) = 0
        TeamTplDbls(0) = 0
        TeamFGA(0) = 0
        TeamFGM(0) = 0
        TeamFTA(0) = 0
        TeamFTM(0) = 0
        TeamFG3PA(0) = 0
        TeamFG3PM(0) = 0

        ' Second group: a fixed range of slots 33 to 48 that does not depend on League.NumTeams.
        ' Slot 0 is refilled here from the zeros just set.
        For i = 33 To 48
            If TeamGames(i) > 0 Then
                TeamGames(0) = TeamGames(0) + TeamGames(i)
                TeamPoints(0) = TeamPoints(0) + TeamPoints(i)
                TeamAsts(0) = TeamAsts(0) + TeamAsts(i)
                TeamReb(0) = TeamReb(0) + TeamReb(i)
                TeamSteals(0) = TeamSteals(0) + TeamSteals(i)
                TeamBlocks(0) = TeamBlocks(0) + TeamBlocks(i)
                TeamDblDbls(0) = TeamDblDbls(0) + TeamDblDbls(i)
                TeamTplDbls(0) = TeamTplDbls(0) + TeamTplDbls(i)
                TeamFGA(0) = TeamFGA(0) + TeamFGA(i)
                TeamFGM(0) = TeamFGM(0) + TeamFGM(i)
                TeamFTA(0) = TeamFTA(0) + TeamFTA(i)
                TeamFTM(0) = TeamFTM(0) + TeamFTM(i)
                TeamFG3PA(0) = TeamFG3PA(0) + TeamFG3PA(i)
                TeamFG3PM(0) = TeamFG3PM(0) + TeamFG3PM(i)

                ' Each team in this range gets the same per-team checks as the first group, with
                ' the same TeamList.Item(i).TeamID lookup.
                x = TeamFGM(i)
                If x > TeamCareerRecordList.Item(TeamList.Item(i).TeamID).Item(30).GetRecordValue("FGM") Then
                    Call EndPlayerSeasonRecord("FGM", e, TeamList.Item(i).TeamID, x, "career", "team")
                End If

                x = TeamFGA(i)
                If x > TeamCareerRecordList.Item(TeamList.Item(i).TeamID).Item(30).GetRecordValue("FGA") Then
                    Call EndPlayerSeasonRecord("FGA", e, TeamList.Item(i).TeamID, x, "career", "team")
                End If

                x = TeamFTM(i)
                If x > TeamCareerRecordList.Item(TeamList.Item(i).TeamID).Item(30).GetRecordValue("FTM") Then
                    Call EndPlayerSeasonRecord("FTM", e, TeamList.Item(i).TeamID, x, "career", "team")
                End If

                x = TeamFTA(i)
                If x > TeamCareerRecordList.Item(TeamList.Item(i).TeamID).Item(30).GetRecordValue("FTA") Then
                    Call EndPlayerSeasonRecord("FTA", e, TeamList.Item(i).TeamID, x, "career", "team")
                End If

                x = TeamFG3PM(i)
                If x > TeamCareerRecordList.Item(TeamList.Item(i).TeamID).Item(30).GetRecordValue("3PM") Then
                    Call EndPlayerSeasonRecord("3PM", e, TeamList.Item(i).TeamID, x, "career", "team")
                End If

                x = TeamFG3PA(i)
                If x > TeamCareerRecordList.Item(TeamList.Item(i).TeamID).Item(30).GetRecordValue("3PA") Then
                    Call EndPlayerSeasonRecord("3PA", e, TeamList.Item(i).TeamID, x, "career", "team")
                End If

                ' The attempt bars are the same as in the first group: more than 315 FGA, and more
                ' than 175 FTA or 3PA, before a ratio is computed.
                If TeamFGA(i) > 315 Then
                    x = TeamFGM(i) / TeamFGA(i)
                Else
                    x = 0
                End If
                If x > TeamCareerRecordList.Item(TeamList.Item(i).TeamID).Item(30).GetRecordValue("FG%") Then
                    Call EndPlayerSeasonRecord("FG%", e, TeamList.Item(i).TeamID, x, "career", "team")
                End If

                If TeamFTA(i) > 175 Then
                    x = TeamFTM(i) / TeamFTA(i)
                Else
                    x = 0
                End If
                If x > TeamCareerRecordList.Item(TeamList.Item(i).TeamID).Item(30).GetRecordValue("FT%") Then
                    Call EndPlayerSeasonRecord("FT%", e, TeamList.Item(i).TeamID, x, "career", "team")
                End If

                ' For example, 3PA of exactly 175 gives x = 0, while 176 attempts with 60 made
                ' gives about 0.341.
                If TeamFG3PA(i) > 175 Then
                    x = TeamFG3PM(i) / TeamFG3PA(i)
                Else
                    x = 0
                End If
                If x > TeamCareerRecordList.Item(TeamList.Item(i).TeamID).Item(30).GetRecordValue("3P%") Then
                    Call EndPlayerSeasonRecord("3P%", e, TeamList.Item(i).TeamID, x, "career", "team")
                End If

                x = TeamPoints(i)
                If x > TeamCareerRecordList.Item(TeamList.Item(i).TeamID).Item(30).GetRecordValue("Points") Then
                    Call EndPlayerSeasonRecord("Points", e, TeamList.Item(i).TeamID, x, "career", "team")
                End If

                x = TeamAsts(i)
                If x > TeamCareerRecordList.Item(TeamList.Item(i).TeamID).Item(30).GetRecordValue("Assists") Then
                    Call EndPlayerSeasonRecord("Assists", e, TeamList.Item(i).TeamID, x, "career", "team")
                End If

                x = TeamReb(i)
                If x > TeamCareerRecordList.Item(TeamList.Item(i).TeamID).Item(30).GetRecordValue("Rebounds") Then
                    Call EndPlayerSeasonRecord("Rebounds", e, TeamList.Item(i).TeamID, x, "career", "team")
                End If

                x = TeamSteals(i)
                If x > TeamCareerRecordList.Item(TeamList.Item(i).TeamID).Item(30).GetRecordValue("Steals") Then
                    Call EndPlayerSeasonRecord("Steals", e, TeamList.Item(i).TeamID, x, "career", "team")
                End If

                x = TeamBlocks(i)
                If x > TeamCareerRecordList.Item(TeamList.Item(i).TeamID).Item(30).GetRecordValue("Blocks") Then
                    Call EndPlayerSeasonRecord("Blocks", e, TeamList.Item(i).TeamID, x, "career", "team")
                End If

                x = TeamDblDbls(i)
                If x > TeamCareerRecordList.Item(TeamList.Item(i).TeamID).Item(30).GetRecordValue("DoubleDoubles") Then
                    Call EndPlayerSeasonRecord("DoubleDoubles", e, TeamList.Item(i).TeamID, x, "career", "team")
                End If

                x = TeamTplDbls(i)
                If x > TeamCareerRecordList.Item(TeamList.Item(i).TeamID).Item(30).GetRecordValue("TripleDoubles") Then
                    Call EndPlayerSeasonRecord("TripleDoubles", e, TeamList.Item(i).TeamID, x, "career", "team")
                End If

                ' A team whose games count beats the stored value is reported even if none of its
                ' other stats did.
                x = TeamGames(i)
                If x > TeamCareerRecordList.Item(TeamList.Item(i).TeamID).Item(30).GetRecordValue("Games") Then
                    Call EndPlayerSeasonRecord("Games", e, TeamList.Item(i).TeamID, x, "career", "team")
                End If
            End If
        Next

        ' Slot 0 now holds only the slots-33-to-48 total, which is compared with league record
        ' list 2.
        If TeamGames(0) > 0 Then
            x = TeamFGM(0)
            If x > LeagueCareerRecordList.Item(2).Item(30).GetRecordValue("FGM") Then
                Call EndPlayerSeasonRecord("FGM", e, 2, x, "career", "league")
            End If

            x = TeamFGA(0)
            If x > LeagueCareerRecordList.Item(2).Item(30).GetRecordValue("FGA") Then
                Call EndPlayerSeasonRecord("FGA", e, 2, x, "career", "league")
            End If

            x = TeamFTM(0)
            If x > LeagueCareerRecordList.Item(2).Item(30).GetRecordValue("FTM") Then
                Call EndPlayerSeasonRecord("FTM", e, 2, x, "career", "league")
            End If

            x = TeamFTA(0)
            If x > LeagueCareerRecordList.Item(2).Item(30).GetRecordValue("FTA") Then
                Call EndPlayerSeasonRecord("FTA", e, 2, x, "career", "league")
            End If

            x = TeamFG3PM(0)
            If x > LeagueCareerRecordList.Item(2).Item(30).GetRecordValue("3PM") Then
                Call EndPlayerSeasonRecord("3PM", e, 2, x, "career", "league")
            End If

            x = TeamFG3PA(0)
            If x > LeagueCareerRecordList.Item(2).Item(30).GetRecordValue("3PA") Then
                Call EndPlayerSeasonRecord("3PA", e, 2, x, "career", "league")
            End If

            ' The ratio uses the combined group totals, not an average of per-team ratios. For
            ' example, 100/300 and 200/300 combine to 300/600 = 0.5.
            If TeamFGA(0) > 315 Then
                x = TeamFGM(0) / TeamFGA(0)
            Else
                x = 0
            End If
            If x > LeagueCareerRecordList.Item(2).Item(30).GetRecordValue("FG%") Then
                Call EndPlayerSeasonRecord("FG%", e, 2, x, "career", "league")
            End If

            If TeamFTA(0) > 175 Then
                x = TeamFTM(0) / TeamFTA(0)
            Else
                x = 0
            End If
            If x > LeagueCareerRecordList.Item(2).Item(30).GetRecordValue("FT%") Then
                Call EndPlayerSeasonRecord("FT%", e, 2, x, "career", "league")
            End If

            If TeamFG3PA(0) > 175 Then
                x = TeamFG3PM(0) / TeamFG3PA(0)
            Else
                x = 0
            End If
            If x > LeagueCareerRecordList.Item(2).Item(30).GetRecordValue("3P%") Then
                Call EndPlayerSeasonRecord("3P%", e, 2, x, "career", "league")
            End If

            ' The counting stats for league list 2 follow, each reported only when strictly above
            ' the stored value.
            x = TeamPoints(0)
            If x > LeagueCareerRecordList.Item(2).Item(30).GetRecordValue("Points") Then
                Call EndPlayerSeasonRecord("Points", e, 2, x, "career", "league")
            End If

            x = TeamAsts(0)
            If x > LeagueCareerRecordList.Item(2).Item(30).GetRecordValue("Assists") Then
                Call EndPlayerSeasonRecord("Assists", e, 2, x, "career", "league")
            End If

            x = TeamReb(0)
            If x > LeagueCareerRecordList.Item(2).Item(30).GetRecordValue("Rebounds") Then
                Call EndPlayerSeasonRecord("Rebounds", e, 2, x, "career", "league")
            End If

            x = TeamSteals(0)
            If x > LeagueCareerRecordList.Item(2).Item(30).GetRecordValue("Steals") Then
                Call EndPlayerSeasonRecord("Steals", e, 2, x, "career", "league")
            End If

            x = TeamBlocks(0)
            If x > LeagueCareerRecordList.Item(2).Item(30).GetRecordValue("Blocks") Then
                Call EndPlayerSeasonRecord("Blocks", e, 2, x, "career", "league")
            End If

            x = TeamDblDbls(0)
            If x > LeagueCareerRecordList.Item(2).Item(30).GetRecordValue("DoubleDoubles") Then
                Call EndPlayerSeasonRecord("DoubleDoubles", e, 2, x, "career", "league")
            End If

            x = TeamTplDbls(0)
            If x > LeagueCareerRecordList.Item(2).Item(30).GetRecordValue("TripleDoubles") Then
                Call EndPlayerSeasonRecord("TripleDoubles", e, 2, x, "career", "league")
            End If

            ' Games is the last league-2 check.
            x = TeamGames(0)
            If x > LeagueCareerRecordList.Item(2).Item(30).GetRecordValue("Games") Then
                Call EndPlayerSeasonRecord("Games", e, 2, x, "career", "league")
            End If
        End If
        ' This second reset gives the third group's total a clean start, for the same reason as
        ' the first reset.
        TeamGames(0) = 0
        TeamPoints(0) = 0
        TeamAsts(0) = 0
        TeamReb(0) = 0
        TeamSteals(0) = 0
        TeamBlocks(0) = 0
        TeamDblDbls(0) = 0
        TeamTplDbls(0) = 0
        TeamFGA(0) = 0
        TeamFGM(0) = 0
        TeamFTA(0) = 0
        TeamFTM(0) = 0
        TeamFG3PA(0) = 0
        TeamFG3PM(0) = 0

        ' When IgnoreForeign is True, this whole block is skipped. Slots 49 to 120 are then filled
        ' during the read but not compared with any team or league record.
        If League.IgnoreForeign = False Then
            ' Third group: slots 49 to 120, which is the upper bound of the arrays. These IDs
            ' still go through TeamList.Item(i) and TeamCareerRecordList, like the other groups.
            For i = 49 To 120
                If TeamGames(i) > 0 Then
                    TeamGames(0) = TeamGames(0) + TeamGames(i)
                    TeamPoints(0) = TeamPoints(0) + TeamPoints(i)
                    TeamAsts(0) = TeamAsts(0) + TeamAsts(i)
                    TeamReb(0) = TeamReb(0) + TeamReb(i)
                    TeamSteals(0) = TeamSteals(0) + TeamSteals(i)
                    TeamBlocks(0) = TeamBlocks(0) + TeamBlocks(i)
                    TeamDblDbls(0) = TeamDblDbls(0) + TeamDblDbls(i)
                    TeamTplDbls(0) = TeamTplDbls(0) + TeamTplDbls(i)
                    TeamFGA(0) = TeamFGA(0) + TeamFGA(i)
                    TeamFGM(0) = TeamFGM(0) + TeamFGM(i)
                    TeamFTA(0) = TeamFTA(0) + TeamFTA(i)
                    TeamFTM(0) = TeamFTM(0) + TeamFTM(i)
                    TeamFG3PA(0) = TeamFG3PA(0) + TeamFG3PA(i)
                    TeamFG3PM(0) = TeamFG3PM(0) + TeamFG3PM(i)
                    ' The per-team checks start right after the accumulation, in the same order as
                    ' the other groups: makes and attempts, then percentages, then counting
                    ' totals.
                    x = TeamFGM(i)
                    If x > TeamCareerRecordList.Item(TeamList.Item(i).TeamID).Item(30).GetRecordValue("FGM") Then
                        Call EndPlayerSeasonRecord("FGM", e, TeamList.Item(i).TeamID, x, "career", "team")
                    End If

                    x = TeamFGA(i)
                    If x > TeamCareerRecordList.Item(TeamList.Item(i).TeamID).Item(30).GetRecordValue("FGA") Then
                        Call EndPlayerSeasonRecord("FGA", e, TeamList.Item(i).TeamID, x, "career", "team")
                    End If

                    x = TeamFTM(i)
                    If x > TeamCareerRecordList.Item(TeamList.Item(i).TeamID).Item(30).GetRecordValue("FTM") Then
                        Call EndPlayerSeasonRecord("FTM", e, TeamList.Item(i).TeamID, x, "career", "team")
                    End If

                    x = TeamFTA(i)
                    If x > TeamCareerRecordList.Item(TeamList.Item(i).TeamID).Item(30).GetRecordValue("FTA") Then
                        Call EndPlayerSeasonRecord("FTA", e, TeamList.Item(i).TeamID, x, "career", "team")
                    End If

                    x = TeamFG3PM(i)
                    If x > TeamCareerRecordList.Item(TeamList.Item(i).TeamID).Item(30).GetRecordValue("3PM") Then
                        Call EndPlayerSeasonRecord("3PM", e, TeamList.Item(i).TeamID, x, "career", "team")
                    End If

                    x = TeamFG3PA(i)
                    If x > TeamCareerRecordList.Item(TeamList.Item(i).TeamID).Item(30).GetRecordValue("3PA") Then
                        Call EndPlayerSeasonRecord("3PA", e, TeamList.Item(i).TeamID, x, "career", "team")
                    End If

                    ' Same 315-attempt bar. For example, 320 FGA with 150 made gives about 0.469,
                    ' which is then compared with this team's stored FG%.
                    If TeamFGA(i) > 315 Then
                        x = TeamFGM(i) / TeamFGA(i)
                    Else
                        x = 0
                    End If
                    If x > TeamCareerRecordList.Item(TeamList.Item(i).TeamID).Item(30).GetRecordValue("FG%") Then
                        Call EndPlayerSeasonRecord("FG%", e, TeamList.Item(i).TeamID, x, "career", "team")
                    End If

                    ' Same 175-attempt bar for free throws.
                    If TeamFTA(i) > 175 Then
                        x = TeamFTM(i) / TeamFTA(i)
                    Else
                        x = 0
                    End If
                    If x > TeamCareerRecordList.Item(TeamList.Item(i).TeamID).Item(30).GetRecordValue("FT%") Then
                        Call EndPlayerSeasonRecord("FT%", e, TeamList.Item(i).TeamID, x, "career", "team")
                    End If

                    ' Same 175-attempt bar for three-pointers.
                    If TeamFG3PA(i) > 175 Then
                        x = TeamFG3PM(i) / TeamFG3PA(i)
                    Else
                        x = 0
                    End If
                    If x > TeamCareerRecordList.Item(TeamList.Item(i).TeamID).Item(30).GetRecordValue("3P%") Then
                        Call EndPlayerSeasonRecord("3P%", e, TeamList.Item(i).TeamID, x, "career", "team")
                    End If

                    ' Counting totals follow, compared directly as whole numbers widened to
                    ' Double.
                    x = TeamPoints(i)
                    If x > TeamCareerRecordList.Item(TeamList.Item(i).TeamID).Item(30).GetRecordValue("Points") Then
                        Call EndPlayerSeasonRecord("Points", e, TeamList.Item(i).TeamID, x, "career", "team")
                    End If

                    x = TeamAsts(i)
                    If x > TeamCareerRecordList.Item(TeamList.Item(i).TeamID).Item(30).GetRecordValue("Assists") Then
                        Call EndPlayerSeasonRecord("Assists", e, TeamList.Item(i).TeamID, x, "career", "team")
                    End If

                    x = TeamReb(i)
                    If x > TeamCareerRecordList.Item(TeamList.Item(i).TeamID).Item(30).GetRecordValue("Rebounds") Then
                        Call EndPlayerSeasonRecord("Rebounds", e, TeamList.Item(i).TeamID, x, "career", "team")
                    End If

                    x = TeamSteals(i)
                    If x > TeamCareerRecordList.Item(TeamList.Item(i).TeamID).Item(30).GetRecordValue("Steals") Then
                        Call EndPlayerSeasonRecord("Steals", e, TeamList.Item(i).TeamID, x, "career", "team")
                    End If

                    x = TeamBlocks(i)
                    If x > TeamCareerRecordList.Item(TeamList.Item(i).TeamID).Item(30).GetRecordValue("Blocks") Then
                        Call EndPlayerSeasonRecord("Blocks", e, TeamList.Item(i).TeamID, x, "career", "team")
                    End If

                    x = TeamDblDbls(i)
                    If x > TeamCareerRecordList.Item(TeamList.Item(i).TeamID).Item(30).GetRecordValue("DoubleDoubles") Then
                        Call EndPlayerSeasonRecord("DoubleDoubles", e, TeamList.Item(i).TeamID, x, "career", "team")
                    End If

                    x = TeamTplDbls(i)
                    If x > TeamCareerRecordList.Item(TeamList.Item(i).TeamID).Item(30).GetRecordValue("TripleDoubles") Then
                        Call EndPlayerSeasonRecord("TripleDoubles", e, TeamList.Item(i).TeamID, x, "career", "team")
                    End If

                    ' Games for this team is checked last. Then the loop moves on to the next slot
                    ' in the range.
                    x = TeamGames(i)
                    If x > TeamCareerRecordList.Item(TeamList.Item(i).TeamID).Item(30).GetRecordValue("Games") Then
                        Call EndPlayerSeasonRecord("Games", e, TeamList.Item(i).TeamID, x, "career", "team")
                    End If
                End If
            Next

            ' The slots-49-to-120 total is checked against league record list 3. No reset follows,
            ' because the arrays are local and are discarded when the method returns.
            If TeamGames(0) > 0 Then
                x = TeamFGM(0)
                If x > LeagueCareerRecordList.Item(3).Item(30).GetRecordValue("FGM") Then
                    Call EndPlayerSeasonRecord("FGM", e, 3, x, "career", "league")
                End If

                x = TeamFGA(0)
                If x > LeagueCareerRecordList.Item(3).Item(30).GetRecordValue("FGA") Then
                    Call EndPlayerSeasonRecord("FGA", e, 3, x, "career", "league")
                End If

                x = TeamFTM(0)
                If x > LeagueCareerRecordList.Item(3).Item(30).GetRecordValue("FTM") Then
                    Call EndPlayerSeasonRecord("FTM", e, 3, x, "career", "league")
                End If

                x = TeamFTA(0)
                If x > LeagueCareerRecordList.Item(3).Item(30).GetRecordValue("FTA") Then
                    Call EndPlayerSeasonRecord("FTA", e, 3, x, "career", "league")
                End If

                x = TeamFG3PM(0)
                If x > LeagueCareerRecordList.Item(3).Item(30).GetRecordValue("3PM") Then
                    Call EndPlayerSeasonRecord("3PM", e, 3, x, "career", "league")
                End If

                x = TeamFG3PA(0)
                If x > LeagueCareerRecordList.Item(3).Item(30).GetRecordValue("3PA") Then
                    Call EndPlayerSeasonRecord("3PA", e, 3, x, "career", "league")
                End If

                ' Percentages for league list 3 use the combined group totals and the same attempt
                ' bars as everywhere else in this method.
                If TeamFGA(0) > 315 Then
                    x = TeamFGM(0) / TeamFGA(0)
                Else
                    x = 0
                End If
                If x > LeagueCareerRecordList.Item(3).Item(30).GetRecordValue("FG%") Then
                    Call EndPlayerSeasonRecord("FG%", e, 3, x, "career", "league")
                End If

                If TeamFTA(0) > 175 Then
                    x = TeamFTM(0) / TeamFTA(0)
                Else
                    x = 0
                End If
                If x > LeagueCareerRecordList.Item(3).Item(30).GetRecordValue("FT%") Then
                    Call EndPlayerSeasonRecord("FT%", e, 3, x, "career", "league")
                End If

                If TeamFG3PA(0) > 175 Then
                    x = TeamFG3PM(0) / TeamFG3PA(0)
                Else
                    x = 0
                End If
                If x > LeagueCareerRecordList.Item(3).Item(30).GetRecordValue("3P%") Then
                    Call EndPlayerSeasonRecord("3P%", e, 3, x, "career", "league")
                End If
                ' Points opens the counting-total checks for league list 3.
                x = TeamPoints(0)
                If x > LeagueCareerRecordList.Item(3).Item(30).GetRecordValue("Points") Then
                    Call EndPlayerSeasonRecord("Points", e, 3, x, "career", "league")
                End If

                x = TeamAsts(0)
                If x > LeagueCareerRecordList.Item(3).Item(30).GetRecordValue("Assists") Then
                    Call EndPlayerSeasonRecord("Assists", e, 3, x, "career", "league")
                End If

                x = TeamReb(0)
                If x > LeagueCareerRecordList.Item(3).Item(30).GetRecordValue("Rebounds") Then
                    Call EndPlayerSeasonRecord("Rebounds", e, 3, x, "career", "league")
                End If

                x = TeamSteals(0)
                If x > LeagueCareerRecordList.Item(3).Item(30).GetRecordValue("Steals") Then
                    Call EndPlayerSeasonRecord("Steals", e, 3, x, "career", "league")
                End If

                x = TeamBlocks(0)
                If x > LeagueCareerRecordList.Item(3).Item(30).GetRecordValue("Blocks") Then
                    Call EndPlayerSeasonRecord("Blocks", e, 3, x, "career", "league")
                End If

                x = TeamDblDbls(0)
                If x > LeagueCareerRecordList.Item(3).Item(30).GetRecordValue("DoubleDoubles") Then
                    Call EndPlayerSeasonRecord("DoubleDoubles", e, 3, x, "career", "league")
                End If

                x = TeamTplDbls(0)
                If x > LeagueCareerRecordList.Item(3).Item(30).GetRecordValue("TripleDoubles") Then
                    Call EndPlayerSeasonRecord("TripleDoubles", e, 3, x, "career", "league")
                End If

                ' The final check in the method. A games total above the stored league-3 value
                ' reports one more record before the method ends.
                x = TeamGames(0)
                If x > LeagueCareerRecordList.Item(3).Item(30).GetRecordValue("Games") Then
                    Call EndPlayerSeasonRecord("Games", e, 3, x, "career", "league")
                End If
            End If
        End If
    End Sub

End Class
