' Builds the season-by-season statistics grid for the player shown on the card, for either the
' regular season or the playoffs. Control runs in a fixed order: the grid is cleared, the current
' season's in-memory figures are added and summed when GameDate allows, the save file's stored
' rows are read newest first, and only then are the career rows computed from the running totals.
' Raw counts flow into two local total arrays, and averages and percentages are rebuilt from those
' totals rather than copied from any row. The form-level dbCardSave and rsCardSave handles are
' shared with the card's other refresh methods, so they are closed and released before the career
' rows are built.
Imports DAO
Imports System.Runtime.InteropServices


Partial Public Class frmPlayerCard
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the grid rsSimStats with one row per season for the player in txtPID. It then adds a PRO
    ''' career row and, when there are games, a DL career row. bStatRefresh 0 reads regular-season data
    ''' (CurrentStatsList, SeasonStats), bStatRefresh 1 reads playoff data (PlayoffStatsList, PlayoffStats),
    ''' and any other value leaves the grid empty.
    ''' </summary>
    Private Sub RefreshStatsGrid()
        ' Counter for the zeroing loop below; its range of 1 to 29 matches the arrays' upper
        ' bound.
        Dim i As Int16

        ' pro and dleague are indexed by grid column, with index 0 unused, but the match is not
        ' one to one. Slot 4 holds total minutes and slot 6 total points so columns 4 and 5 can
        ' show per-game averages. Slots 7/8, 10/11 and 13/14 hold attempts before makes, while the
        ' grid shows makes first.
        Dim pro(29) As Int32
        ' dleague uses exactly the same slot layout as pro, so one averaging pattern serves both
        ' career rows.
        Dim dleague(29) As Int32

        ' car holds formatted averages and percentages at the grid's column numbers. It is reused
        ' for the DL row, so every slot that row needs is rewritten first.
        Dim car(29) As String

        ' Both total arrays start at zero on each call, so nothing summed for a previous player or
        ' for the other stat mode can carry into these totals.
        For i = 1 To 29
            pro(i) = 0
            dleague(i) = 0
        Next i

        ' Cleared first so a repeat call does not append to the previous rows.
        rsSimStats.Clear()


        ' The two branches mirror each other step for step, so a change to one of them, such as a
        ' new grid column, has to be made in both.
        If bStatRefresh = 0 Then


            ' The current season comes only from the in-memory lists, and only once GameDate
            ' reaches 134. Below that no current row or current totals appear, because the
            ' database loop leaves current-season rows out of the sums.
            If League.GameDate >= 134 Then

                ' The in-memory lists are keyed by PlayerID, while the database query below uses
                ' UniqueID.
                With CurrentStatsList.Item(PlayerList.Item(txtPID.Text).PlayerID)


                    ' This only picks the label; these stats are always summed into the PRO
                    ' totals.
                    If PlayerList.Item(txtPID.Text).TeamID <= 48 Then
                        ' GetSaveName(1) labels the row for team IDs up to 48. The Rows.Add
                        ' arguments follow the grid's column order, with makes before attempts and
                        ' formatted per-game values at the columns that car later fills on the
                        ' career rows.
                        rsSimStats.Rows.Add(League.SeasonID, League.GetSaveName(1) & " Season", .G, .GS, Format(.MPG, "0.0"), Format(.PPG, "0.0"), .Points, .FGM, .FGA, Format(.FGPct, ".000"), .FTM, .FTA, Format(.FTPct, ".000"), .FG3PM, .FG3PA, Format(.FG3PPct, ".000"), Format(.APG, "0.0"), .Assists, Format(.RPG, "0.0"), Format(.dRPG, "0.0"), .DRebs, Format(.ORPG, "0.0"), .ORebs, Format(.SPG, "0.0"), .Steals, Format(.BPG, "0.0"), .Blocks, Format(.TOPG, "0.0"), .Turnovers, .DQ)
                    Else
                        ' Team IDs above 48 get the GetSaveName(3) label; every value in the row
                        ' is the same as in the branch above.
                        rsSimStats.Rows.Add(League.SeasonID, League.GetSaveName(3) & " Season", .G, .GS, Format(.MPG, "0.0"), Format(.PPG, "0.0"), .Points, .FGM, .FGA, Format(.FGPct, ".000"), .FTM, .FTA, Format(.FTPct, ".000"), .FG3PM, .FG3PA, Format(.FG3PPct, ".000"), Format(.APG, "0.0"), .Assists, Format(.RPG, "0.0"), Format(.dRPG, "0.0"), .DRebs, Format(.ORPG, "0.0"), .ORebs, Format(.SPG, "0.0"), .Steals, Format(.BPG, "0.0"), .Blocks, Format(.TOPG, "0.0"), .Turnovers, .DQ)
                    End If

                    ' Raw counts are summed here, not the per-game values just shown, so the
                    ' career averages can be recomputed from totals later.
                    pro(2) += .G
                    pro(3) += .GS
                    ' Minutes go to slot 4, which the career row later divides by the games in
                    ' slot 2 to show minutes per game.
                    pro(4) += .Minutes
                    pro(6) += .Points
                    ' FGA goes to slot 7 and FGM to slot 8; the career field-goal percentage
                    ' divides slot 8 by slot 7.
                    pro(7) += .FGA
                    pro(8) += .FGM
                    pro(10) += .FTA
                    pro(11) += .FTM
                    pro(13) += .FG3PA
                    pro(14) += .FG3PM
                    ' Assists, defensive rebounds, offensive rebounds, steals, blocks and
                    ' turnovers each sit one slot after the column that shows their per-game
                    ' figure: 17 after 16, 20 after 19, 22 after 21, 24 after 23, 26 after 25 and
                    ' 28 after 27.
                    pro(17) += .Assists
                    pro(20) += .DRebs
                    pro(22) += .ORebs
                    pro(24) += .Steals
                    pro(26) += .Blocks
                    pro(28) += .Turnovers
                    ' DQ has no per-game column, so slot 29 only ever appears as a total.
                    pro(29) += .DQ
                End With

                ' The current development-league row is shown and counted only when it has games.
                If DLeagueStatsList.Item(PlayerList.Item(txtPID.Text).PlayerID).G > 0 Then
                    ' Reads the same entry whose games were just tested; this list is keyed by
                    ' PlayerID, like CurrentStatsList.
                    With DLeagueStatsList.Item(PlayerList.Item(txtPID.Text).PlayerID)
                        ' The GetSaveName(2) label marks the development-league row, which sits
                        ' directly below the main current-season row in the grid.
                        rsSimStats.Rows.Add(League.SeasonID, League.GetSaveName(2) & " Season", .G, .GS, Format(.MPG, "0.0"), Format(.PPG, "0.0"), .Points, .FGM, .FGA, Format(.FGPct, ".000"), .FTM, .FTA, Format(.FTPct, ".000"), .FG3PM, .FG3PA, Format(.FG3PPct, ".000"), Format(.APG, "0.0"), .Assists, Format(.RPG, "0.0"), Format(.dRPG, "0.0"), .DRebs, Format(.ORPG, "0.0"), .ORebs, Format(.SPG, "0.0"), .Steals, Format(.BPG, "0.0"), .Blocks, Format(.TOPG, "0.0"), .Turnovers, .DQ)

                        ' Summed into dleague with the same slots as pro, so the DL career row is
                        ' built the same way as the PRO row.
                        dleague(2) += .G
                        dleague(3) += .GS
                        dleague(4) += .Minutes
                        dleague(6) += .Points
                        dleague(7) += .FGA
                        dleague(8) += .FGM
                        dleague(10) += .FTA
                        dleague(11) += .FTM
                        dleague(13) += .FG3PA
                        dleague(14) += .FG3PM
                        dleague(17) += .Assists
                        dleague(20) += .DRebs
                        dleague(22) += .ORebs
                        dleague(24) += .Steals
                        dleague(26) += .Blocks
                        dleague(28) += .Turnovers
                        dleague(29) += .DQ
                    End With

                End If

            End If

            ' The second argument asks DAO for exclusive access, the third opens the file
            ' read-only.
            dbCardSave = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", True, True)
            ' Newest season first; within a season, rows follow Key in descending order.
            rsCardSave = dbCardSave.OpenRecordset("SELECT LeagueID, SeasonID, Team, G, GS, Minutes, MPG, PPG, Points, FGA, FGM, FGPct, FTA, FTM, FTPct, FG3PA, FG3PM, FG3PPCt, APG, Assists, RPG, DRPG, DRebs, ORPG, ORebs, SPG, Steals, BPG, Blocks, TOPG, Turnovers, DQ FROM SeasonStats Where PlayerID = " & PlayerList.Item(txtPID.Text).UniqueID & " ORDER BY SeasonID Desc, Key Desc")
            ' Stored rows are appended after any current-season rows, so the newest stored season
            ' sits just below them.
            Do While rsCardSave.EOF = False
                ' Rows with team FA are neither shown nor summed.
                If rsCardSave.Fields!Team.Value <> "FA" Then
                    ' Per-game and percentage fields are taken as stored and only formatted for
                    ' display; only the raw counts are added to the totals below.
                    rsSimStats.Rows.Add(rsCardSave.Fields!SeasonID.Value, rsCardSave.Fields!Team.Value, rsCardSave.Fields!G.Value, rsCardSave.Fields!GS.Value, Format(rsCardSave.Fields!MPG.Value, "0.0"), Format(rsCardSave.Fields!PPG.Value, "0.0"), rsCardSave.Fields!Points.Value, rsCardSave.Fields!FGM.Value, rsCardSave.Fields!FGA.Value, Format(rsCardSave.Fields!FGPct.Value, ".000"), rsCardSave.Fields!FTM.Value, rsCardSave.Fields!FTA.Value, Format(rsCardSave.Fields!FTPct.Value, ".000"), rsCardSave.Fields!FG3PM.Value, rsCardSave.Fields!FG3PA.Value, Format(rsCardSave.Fields!FG3PPct.Value, ".000"), Format(rsCardSave.Fields!APG.Value, "0.0"), rsCardSave.Fields!Assists.Value, Format(rsCardSave.Fields!RPG.Value, "0.0"), Format(rsCardSave.Fields!DRPG.Value, "0.0"), rsCardSave.Fields!DRebs.Value, Format(rsCardSave.Fields!ORPG.Value, "0.0"), rsCardSave.Fields!ORebs.Value, Format(rsCardSave.Fields!SPG.Value, "0.0"), rsCardSave.Fields!Steals.Value, Format(rsCardSave.Fields!BPG.Value, "0.0"), rsCardSave.Fields!Blocks.Value, Format(rsCardSave.Fields!TOPG.Value, "0.0"), rsCardSave.Fields!Turnovers.Value, rsCardSave.Fields!DQ.Value)

                    ' Current-season rows are listed but left out of the totals, because the block
                    ' above already summed the in-memory figures for that season.
                    If rsCardSave.Fields!SeasonID.Value <> League.SeasonID Then
                        ' LeagueID 2 goes to the DL totals; every other league ID counts as PRO.
                        If rsCardSave.Fields!LeagueID.Value <> 2 Then
                            ' Stored seasons add into the same pro slots as the in-memory current
                            ' season, so the career row covers both. For example, 500 stored
                            ' points from an earlier LeagueID 1 season plus 300 in-memory points
                            ' leave pro(6) at 800.
                            pro(2) += rsCardSave.Fields!G.Value
                            pro(3) += rsCardSave.Fields!GS.Value
                            pro(4) += rsCardSave.Fields!Minutes.Value
                            pro(6) += rsCardSave.Fields!Points.Value
                            ' Attempts again come before makes, keeping slot 7 as FGA and slot 8
                            ' as FGM to match the in-memory sums.
                            pro(7) += rsCardSave.Fields!FGA.Value
                            pro(8) += rsCardSave.Fields!FGM.Value
                            pro(10) += rsCardSave.Fields!FTA.Value
                            pro(11) += rsCardSave.Fields!FTM.Value
                            pro(13) += rsCardSave.Fields!FG3PA.Value
                            pro(14) += rsCardSave.Fields!FG3PM.Value
                            pro(17) += rsCardSave.Fields!Assists.Value
                            pro(20) += rsCardSave.Fields!DRebs.Value
                            pro(22) += rsCardSave.Fields!ORebs.Value
                            pro(24) += rsCardSave.Fields!Steals.Value
                            pro(26) += rsCardSave.Fields!Blocks.Value
                            pro(28) += rsCardSave.Fields!Turnovers.Value
                            pro(29) += rsCardSave.Fields!DQ.Value
                        Else
                            ' LeagueID 2 rows feed dleague with the same slot order, so a stored
                            ' 40-game DL season adds 40 to dleague(2).
                            dleague(2) += rsCardSave.Fields!G.Value
                            dleague(3) += rsCardSave.Fields!GS.Value
                            dleague(4) += rsCardSave.Fields!Minutes.Value
                            dleague(6) += rsCardSave.Fields!Points.Value
                            dleague(7) += rsCardSave.Fields!FGA.Value
                            dleague(8) += rsCardSave.Fields!FGM.Value
                            dleague(10) += rsCardSave.Fields!FTA.Value
                            dleague(11) += rsCardSave.Fields!FTM.Value
                            dleague(13) += rsCardSave.Fields!FG3PA.Value
                            dleague(14) += rsCardSave.Fields!FG3PM.Value
                            dleague(17) += rsCardSave.Fields!Assists.Value
                            dleague(20) += rsCardSave.Fields!DRebs.Value
                            dleague(22) += rsCardSave.Fields!ORebs.Value
                            dleague(24) += rsCardSave.Fields!Steals.Value
                            dleague(26) += rsCardSave.Fields!Blocks.Value
                            dleague(28) += rsCardSave.Fields!Turnovers.Value
                            dleague(29) += rsCardSave.Fields!DQ.Value
                        End If
                    End If
                End If


                ' The cursor moves on for skipped FA rows as well, so the loop always reaches EOF.
                rsCardSave.MoveNext()
            Loop
            ' Closed only once the loop has read every row; the handles are form fields that other
            ' refresh methods also open, so they are finished with before anything else runs.
            rsCardSave.Close()
            ' Releases the DAO COM objects now rather than at garbage collection. The recordset is
            ' closed before the database that owns it.
            Marshal.ReleaseComObject(rsCardSave)
            ' The database handle closes after its recordset; with exclusive access the save file
            ' stays held until this point.
            dbCardSave.Close()
            Marshal.ReleaseComObject(dbCardSave)

            ' Averages are recomputed from summed totals, so they are weighted by games. 10 games
            ' at 20.0 PPG and 70 at 10.0 PPG give 900 / 80 = 11.3, not 15.0. With zero games every
            ' average shows as zero instead of dividing by zero.
            If pro(2) > 0 Then
                ' / on two Int32 values yields a Double, so nothing is truncated: 2050 minutes
                ' over 82 games formats as 25.0.
                car(4) = Format(pro(4) / pro(2), "0.0")
                ' Points per game divide slot 6 by games: 1640 points in 82 games gives 20.0.
                car(5) = Format(pro(6) / pro(2), "0.0")
                ' Percentages need their own guard, since a player can have games but no attempts.
                ' 410 makes on 900 attempts give 0.4556, shown as .456 with no leading zero.
                If pro(7) > 0 Then
                    car(9) = Format(pro(8) / pro(7), ".000")
                Else
                    ' With no field-goal attempts the column shows .000 instead of dividing by
                    ' zero.
                    car(9) = ".000"
                End If
                If pro(10) > 0 Then
                    ' Free-throw percentage divides makes in slot 11 by attempts in slot 10: 160
                    ' of 200 gives .800.
                    car(12) = Format(pro(11) / pro(10), ".000")
                Else
                    ' No free-throw attempts also shows .000.
                    car(12) = ".000"
                End If
                If pro(13) > 0 Then
                    ' Three-point percentage divides makes in slot 14 by attempts in slot 13: 35
                    ' of 100 gives .350.
                    car(15) = Format(pro(14) / pro(13), ".000")
                Else
                    ' No three-point attempts shows .000 as well.
                    car(15) = ".000"
                End If

                ' Assists per game come from slot 17: 410 assists in 82 games gives 5.0.
                car(16) = Format(pro(17) / pro(2), "0.0")
                ' Rebounds per game add both kinds: 300 defensive plus 100 offensive over 80 games
                ' is 5.0.
                car(18) = Format((pro(20) + pro(22)) / pro(2), "0.0")
                ' Defensive and offensive rebounds per game are shown separately beside the
                ' combined figure above.
                car(19) = Format(pro(20) / pro(2), "0.0")
                car(21) = Format(pro(22) / pro(2), "0.0")
                ' Steals, blocks and turnovers per game divide slots 24, 26 and 28 by the games in
                ' slot 2.
                car(23) = Format(pro(24) / pro(2), "0.0")
                car(25) = Format(pro(26) / pro(2), "0.0")
                car(27) = Format(pro(28) / pro(2), "0.0")
            Else
                ' With zero games each average takes the text a zero would format to, so the PRO
                ' career row still fills every column.
                car(4) = "0.0"
                car(5) = "0.0"
                car(9) = ".000"
                car(12) = ".000"
                car(15) = ".000"
                car(16) = "0.0"
                car(18) = "0.0"
                car(19) = "0.0"
                car(21) = "0.0"
                car(23) = "0.0"
                car(25) = "0.0"
                car(27) = "0.0"
            End If


            ' Argument order follows the grid columns, which is why pro(8) (makes) comes before
            ' pro(7) (attempts), and car(4)/car(5) fill the slots whose pro values hold totals.
            rsSimStats.Rows.Add("CAREER", "PRO", pro(2), pro(3), car(4), car(5), pro(6), pro(8), pro(7), car(9), pro(11), pro(10), car(12), pro(14), pro(13), car(15), car(16), pro(17), car(18), car(19), pro(20), car(21), pro(22), car(23), pro(24), car(25), pro(26), car(27), pro(28), pro(29))

            ' The DL career row appears only when the DL totals include games.
            If dleague(2) > 0 Then
                If dleague(2) > 0 Then
                    ' DL averages overwrite the car slots left over from the PRO row; every slot
                    ' the DL row reads is rewritten here. 600 minutes in 30 games gives 20.0.
                    car(4) = Format(dleague(4) / dleague(2), "0.0")
                    car(5) = Format(dleague(6) / dleague(2), "0.0")
                    If dleague(7) > 0 Then
                        ' DL field-goal percentage uses makes in slot 8 over attempts in slot 7,
                        ' with .000 when there are no attempts.
                        car(9) = Format(dleague(8) / dleague(7), ".000")
                    Else
                        car(9) = ".000"
                    End If
                    If dleague(10) > 0 Then
                        ' DL free-throw percentage from slots 11 and 10.
                        car(12) = Format(dleague(11) / dleague(10), ".000")
                    Else
                        car(12) = ".000"
                    End If
                    If dleague(13) > 0 Then
                        ' DL three-point percentage from slots 14 and 13.
                        car(15) = Format(dleague(14) / dleague(13), ".000")
                    Else
                        car(15) = ".000"
                    End If

                    ' DL assists per game; the rebounding lines that follow add slots 20 and 22
                    ' for the combined figure, as in the PRO row.
                    car(16) = Format(dleague(17) / dleague(2), "0.0")
                    car(18) = Format((dleague(20) + dleague(22)) / dleague(2), "0.0")
                    car(19) = Format(dleague(20) / dleague(2), "0.0")
                    car(21) = Format(dleague(22) / dleague(2), "0.0")
                    ' DL steals, blocks and turnovers per game from slots 24, 26 and 28.
                    car(23) = Format(dleague(24) / dleague(2), "0.0")
                    car(25) = Format(dleague(26) / dleague(2), "0.0")
                    car(27) = Format(dleague(28) / dleague(2), "0.0")
                Else
                    car(4) = "0.0"
                    car(5) = "0.0"
                    car(9) = ".000"
                    car(12) = ".000"
                    car(15) = ".000"
                    car(16) = "0.0"
                    car(18) = "0.0"
                    car(19) = "0.0"
                    car(21) = "0.0"
                    car(23) = "0.0"
                    car(25) = "0.0"
                    car(27) = "0.0"
                End If

                ' Added after the PRO row, so in this branch the DL career line is the last row of
                ' the grid when it appears.
                rsSimStats.Rows.Add("CAREER", "DL", dleague(2), dleague(3), car(4), car(5), dleague(6), dleague(8), dleague(7), car(9), dleague(11), dleague(10), car(12), dleague(14), dleague(13), car(15), car(16), dleague(17), car(18), car(19), dleague(20), car(21), dleague(22), car(23), dleague(24), car(25), dleague(26), car(27), dleague(28), dleague(29))
            End If

        ElseIf bStatRefresh = 1 Then

            ' Same structure as the regular-season branch, using the playoff list and the
            ' PlayoffStats table.
            If League.GameDate >= 134 Then

                ' Playoff figures for the current season come from PlayoffStatsList, keyed by
                ' PlayerID like the regular-season list.
                With PlayoffStatsList.Item(PlayerList.Item(txtPID.Text).PlayerID)

                    ' Team IDs above 48 take the GetSaveName(3) label; IDs up to 48 are split
                    ' further by the test below.
                    If PlayerList.Item(txtPID.Text).TeamID <= 48 Then

                        ' Active players on team IDs up to 32 get the GetSaveName(1) label; team
                        ' IDs 33 to 48, and inactive players up to 32, get GetSaveName(2).
                        If PlayerList.Item(txtPID.Text).TeamID <= 32 And Not PlayerList.Item(txtPID.Text).Inactive Then
                            rsSimStats.Rows.Add(League.SeasonID, League.GetSaveName(1) & " Season", .G, .GS, Format(.MPG, "0.0"), Format(.PPG, "0.0"), .Points, .FGM, .FGA, Format(.FGPct, ".000"), .FTM, .FTA, Format(.FTPct, ".000"), .FG3PM, .FG3PA, Format(.FG3PPct, ".000"), Format(.APG, "0.0"), .Assists, Format(.RPG, "0.0"), Format(.dRPG, "0.0"), .DRebs, Format(.ORPG, "0.0"), .ORebs, Format(.SPG, "0.0"), .Steals, Format(.BPG, "0.0"), .Blocks, Format(.TOPG, "0.0"), .Turnovers, .DQ)
                        Else
                            rsSimStats.Rows.Add(League.SeasonID, League.GetSaveName(2) & " Season", .G, .GS, Format(.MPG, "0.0"), Format(.PPG, "0.0"), .Points, .FGM, .FGA, Format(.FGPct, ".000"), .FTM, .FTA, Format(.FTPct, ".000"), .FG3PM, .FG3PA, Format(.FG3PPct, ".000"), Format(.APG, "0.0"), .Assists, Format(.RPG, "0.0"), Format(.dRPG, "0.0"), .DRebs, Format(.ORPG, "0.0"), .ORebs, Format(.SPG, "0.0"), .Steals, Format(.BPG, "0.0"), .Blocks, Format(.TOPG, "0.0"), .Turnovers, .DQ)
                        End If
                    Else
                        ' Only the label differs from the two rows above; all values come from the
                        ' same playoff entry.
                        rsSimStats.Rows.Add(League.SeasonID, League.GetSaveName(3) & " Season", .G, .GS, Format(.MPG, "0.0"), Format(.PPG, "0.0"), .Points, .FGM, .FGA, Format(.FGPct, ".000"), .FTM, .FTA, Format(.FTPct, ".000"), .FG3PM, .FG3PA, Format(.FG3PPct, ".000"), Format(.APG, "0.0"), .Assists, Format(.RPG, "0.0"), Format(.dRPG, "0.0"), .DRebs, Format(.ORPG, "0.0"), .ORebs, Format(.SPG, "0.0"), .Steals, Format(.BPG, "0.0"), .Blocks, Format(.TOPG, "0.0"), .Turnovers, .DQ)
                    End If

                    ' And binds tighter than Or, so this reads TeamID >= 49 Or (TeamID <= 32 And
                    ' Not Inactive). TeamID 33 to 48, or an inactive player at 32 or below, counts
                    ' toward the DL totals instead.
                    If PlayerList.Item(txtPID.Text).TeamID >= 49 Or PlayerList.Item(txtPID.Text).TeamID <= 32 And Not PlayerList.Item(txtPID.Text).Inactive Then
                        ' Unlike the regular season, where the main list always feeds pro, the
                        ' current playoff totals go to pro or dleague by the team test above.
                        ' TeamID 60 sends them to pro; TeamID 40 sends them to dleague.
                        pro(2) += .G
                        pro(3) += .GS
                        pro(4) += .Minutes
                        pro(6) += .Points
                        pro(7) += .FGA
                        pro(8) += .FGM
                        pro(10) += .FTA
                        pro(11) += .FTM
                        pro(13) += .FG3PA
                        pro(14) += .FG3PM
                        pro(17) += .Assists
                        pro(20) += .DRebs
                        pro(22) += .ORebs
                        pro(24) += .Steals
                        pro(26) += .Blocks
                        pro(28) += .Turnovers
                        pro(29) += .DQ
                    Else
                        ' The same playoff entry feeds dleague in this case; no separate
                        ' development-league list is read in the playoff branch.
                        dleague(2) += .G
                        dleague(3) += .GS
                        dleague(4) += .Minutes
                        dleague(6) += .Points
                        dleague(7) += .FGA
                        dleague(8) += .FGM
                        dleague(10) += .FTA
                        dleague(11) += .FTM
                        dleague(13) += .FG3PA
                        dleague(14) += .FG3PM
                        dleague(17) += .Assists
                        dleague(20) += .DRebs
                        dleague(22) += .ORebs
                        dleague(24) += .Steals
                        dleague(26) += .Blocks
                        dleague(28) += .Turnovers
                        dleague(29) += .DQ
                    End If

                End With
            End If

            ' Opened after the in-memory step, with the same exclusive, read-only flags as the
            ' regular-season branch.
            dbCardSave = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", True, True)
            ' Same ordering as the regular-season query: newest season first, then Key descending.
            rsCardSave = dbCardSave.OpenRecordset("SELECT LeagueID, SeasonID, Team, G, GS, Minutes, MPG, PPG, Points, FGA, FGM, FGPct, FTA, FTM, FTPct, FG3PA, FG3PM, FG3PPCt, APG, Assists, RPG, DRPG, DRebs, ORPG, ORebs, SPG, Steals, BPG, Blocks, TOPG, Turnovers, DQ FROM PlayoffStats Where PlayerID = " & PlayerList.Item(txtPID.Text).UniqueID & " ORDER BY SeasonID Desc, Key Desc")
            ' Stored playoff rows follow the current-season row in the grid.
            Do While rsCardSave.EOF = False
                ' FA rows are neither shown nor summed here either.
                If rsCardSave.Fields!Team.Value <> "FA" Then
                    ' Column order matches the regular-season rows, makes before attempts.
                    rsSimStats.Rows.Add(rsCardSave.Fields!SeasonID.Value, rsCardSave.Fields!Team.Value, rsCardSave.Fields!G.Value, rsCardSave.Fields!GS.Value, Format(rsCardSave.Fields!MPG.Value, "0.0"), Format(rsCardSave.Fields!PPG.Value, "0.0"), rsCardSave.Fields!Points.Value, rsCardSave.Fields!FGM.Value, rsCardSave.Fields!FGA.Value, Format(rsCardSave.Fields!FGPct.Value, ".000"), rsCardSave.Fields!FTM.Value, rsCardSave.Fields!FTA.Value, Format(rsCardSave.Fields!FTPct.Value, ".000"), rsCardSave.Fields!FG3PM.Value, rsCardSave.Fields!FG3PA.Value, Format(rsCardSave.Fields!FG3PPct.Value, ".000"), Format(rsCardSave.Fields!APG.Value, "0.0"), rsCardSave.Fields!Assists.Value, Format(rsCardSave.Fields!RPG.Value, "0.0"), Format(rsCardSave.Fields!DRPG.Value, "0.0"), rsCardSave.Fields!DRebs.Value, Format(rsCardSave.Fields!ORPG.Value, "0.0"), rsCardSave.Fields!ORebs.Value, Format(rsCardSave.Fields!SPG.Value, "0.0"), rsCardSave.Fields!Steals.Value, Format(rsCardSave.Fields!BPG.Value, "0.0"), rsCardSave.Fields!Blocks.Value, Format(rsCardSave.Fields!TOPG.Value, "0.0"), rsCardSave.Fields!Turnovers.Value, rsCardSave.Fields!DQ.Value)

                    ' Same rule as the regular season: current-season database rows are shown but
                    ' not summed.
                    If rsCardSave.Fields!SeasonID.Value <> League.SeasonID Then
                        ' LeagueID 2 goes to dleague and any other value to pro, as in the
                        ' regular-season loop.
                        If rsCardSave.Fields!LeagueID.Value <> 2 Then
                            ' Stored playoff seasons other than the current one add into pro with
                            ' the same slot layout.
                            pro(2) += rsCardSave.Fields!G.Value
                            pro(3) += rsCardSave.Fields!GS.Value
                            pro(4) += rsCardSave.Fields!Minutes.Value
                            pro(6) += rsCardSave.Fields!Points.Value
                            pro(7) += rsCardSave.Fields!FGA.Value
                            pro(8) += rsCardSave.Fields!FGM.Value
                            pro(10) += rsCardSave.Fields!FTA.Value
                            pro(11) += rsCardSave.Fields!FTM.Value
                            pro(13) += rsCardSave.Fields!FG3PA.Value
                            pro(14) += rsCardSave.Fields!FG3PM.Value
                            pro(17) += rsCardSave.Fields!Assists.Value
                            pro(20) += rsCardSave.Fields!DRebs.Value
                            pro(22) += rsCardSave.Fields!ORebs.Value
                            pro(24) += rsCardSave.Fields!Steals.Value
                            pro(26) += rsCardSave.Fields!Blocks.Value
                            pro(28) += rsCardSave.Fields!Turnovers.Value
                            pro(29) += rsCardSave.Fields!DQ.Value
                        Else
                            ' Stored development-league playoff seasons add into dleague in the
                            ' same slot order.
                            dleague(2) += rsCardSave.Fields!G.Value
                            dleague(3) += rsCardSave.Fields!GS.Value
                            dleague(4) += rsCardSave.Fields!Minutes.Value
                            dleague(6) += rsCardSave.Fields!Points.Value
                            dleague(7) += rsCardSave.Fields!FGA.Value
                            dleague(8) += rsCardSave.Fields!FGM.Value
                            dleague(10) += rsCardSave.Fields!FTA.Value
                            dleague(11) += rsCardSave.Fields!FTM.Value
                            dleague(13) += rsCardSave.Fields!FG3PA.Value
                            dleague(14) += rsCardSave.Fields!FG3PM.Value
                            dleague(17) += rsCardSave.Fields!Assists.Value
                            dleague(20) += rsCardSave.Fields!DRebs.Value
                            dleague(22) += rsCardSave.Fields!ORebs.Value
                            dleague(24) += rsCardSave.Fields!Steals.Value
                            dleague(26) += rsCardSave.Fields!Blocks.Value
                            dleague(28) += rsCardSave.Fields!Turnovers.Value
                            dleague(29) += rsCardSave.Fields!DQ.Value
                        End If
                    End If
                End If


                ' Moves on for skipped rows too, so the loop ends at EOF.
                rsCardSave.MoveNext()
            Loop
            ' Closed and released in the same order as the regular-season branch, recordset before
            ' database, which frees the shared handles for the card's other methods.
            rsCardSave.Close()
            Marshal.ReleaseComObject(rsCardSave)
            dbCardSave.Close()
            Marshal.ReleaseComObject(dbCardSave)

            ' Same weighting and zero guards as the regular-season career row.
            If pro(2) > 0 Then
                ' Playoff minutes per game: 240 minutes over 8 games gives 30.0.
                car(4) = Format(pro(4) / pro(2), "0.0")
                ' Playoff points per game from slot 6: 200 points over 8 games gives 25.0.
                car(5) = Format(pro(6) / pro(2), "0.0")
                If pro(7) > 0 Then
                    ' 45 makes on 100 attempts formats as .450, with no leading zero.
                    car(9) = Format(pro(8) / pro(7), ".000")
                Else
                    car(9) = ".000"
                End If
                If pro(10) > 0 Then
                    car(12) = Format(pro(11) / pro(10), ".000")
                Else
                    car(12) = ".000"
                End If
                If pro(13) > 0 Then
                    car(15) = Format(pro(14) / pro(13), ".000")
                Else
                    car(15) = ".000"
                End If

                ' Assists per game from slot 17, with the rebounding, steal, block and turnover
                ' averages below using the same slots as the regular-season row.
                car(16) = Format(pro(17) / pro(2), "0.0")
                car(18) = Format((pro(20) + pro(22)) / pro(2), "0.0")
                car(19) = Format(pro(20) / pro(2), "0.0")
                car(21) = Format(pro(22) / pro(2), "0.0")
                car(23) = Format(pro(24) / pro(2), "0.0")
                car(25) = Format(pro(26) / pro(2), "0.0")
                car(27) = Format(pro(28) / pro(2), "0.0")
            Else
                ' A player with no playoff games still gets a PRO career row, filled with zero
                ' averages.
                car(4) = "0.0"
                car(5) = "0.0"
                car(9) = ".000"
                car(12) = ".000"
                car(15) = ".000"
                car(16) = "0.0"
                car(18) = "0.0"
                car(19) = "0.0"
                car(21) = "0.0"
                car(23) = "0.0"
                car(25) = "0.0"
                car(27) = "0.0"
            End If


            ' In the playoff branch the PRO career row is added on every call, even when all its
            ' totals are zero.
            rsSimStats.Rows.Add("CAREER", "PRO", pro(2), pro(3), car(4), car(5), pro(6), pro(8), pro(7), car(9), pro(11), pro(10), car(12), pro(14), pro(13), car(15), car(16), pro(17), car(18), car(19), pro(20), car(21), pro(22), car(23), pro(24), car(25), pro(26), car(27), pro(28), pro(29))

            ' The DL playoff career row is added only when dleague holds games.
            If dleague(2) > 0 Then
                If dleague(2) > 0 Then
                    ' Overwrites the car slots used by the PRO row, so the DL row shows only
                    ' development-league averages.
                    car(4) = Format(dleague(4) / dleague(2), "0.0")
                    car(5) = Format(dleague(6) / dleague(2), "0.0")
                    ' DL playoff field-goal percentage, .000 when there are no attempts.
                    If dleague(7) > 0 Then
                        car(9) = Format(dleague(8) / dleague(7), ".000")
                    Else
                        car(9) = ".000"
                    End If
                    If dleague(10) > 0 Then
                        car(12) = Format(dleague(11) / dleague(10), ".000")
                    Else
                        car(12) = ".000"
                    End If
                    If dleague(13) > 0 Then
                        car(15) = Format(dleague(14) / dleague(13), ".000")
                    Else
                        car(15) = ".000"
                    End If

                    ' DL assists and rebounds per game, with the combined rebound figure summing
                    ' slots 20 and 22.
                    car(16) = Format(dleague(17) / dleague(2), "0.0")
                    car(18) = Format((dleague(20) + dleague(22)) / dleague(2), "0.0")
                    car(19) = Format(dleague(20) / dleague(2), "0.0")
                    car(21) = Format(dleague(22) / dleague(2), "0.0")
                    car(23) = Format(dleague(24) / dleague(2), "0.0")
                    car(25) = Format(dleague(26) / dleague(2), "0.0")
                    car(27) = Format(dleague(28) / dleague(2), "0.0")
                Else
                    car(4) = "0.0"
                    car(5) = "0.0"
                    car(9) = ".000"
                    car(12) = ".000"
                    car(15) = ".000"
                    car(16) = "0.0"
                    car(18) = "0.0"
                    car(19) = "0.0"
                    car(21) = "0.0"
                    car(23) = "0.0"
                    car(25) = "0.0"
                    car(27) = "0.0"
                End If

                ' The last row of the grid when present, below the PRO career row.
                rsSimStats.Rows.Add("CAREER", "DL", dleague(2), dleague(3), car(4), car(5), dleague(6), dleague(8), dleague(7), car(9), dleague(11), dleague(10), car(12), dleague(14), dleague(13), car(15), car(16), dleague(17), car(18), car(19), dleague(20), car(21), dleague(22), car(23), dleague(24), car(25), dleague(26), car(27), dleague(28), dleague(29))
            End If
        End If
    End Sub
End Class
