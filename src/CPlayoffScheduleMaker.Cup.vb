' Advances the two cup competitions, EuroComp 1 and EuroComp 2, through their later rounds,
' choosing one step from League.GameDate. Group standings come from each team's ConfWins and are
' ranked within each group. The top teams are then either drawn at random into new groups, which
' fill placeholder codes already in ScheduleList, or paired directly into new clsSchedule games.
' Later dates pick winners from scores or from ConfWins of games an earlier date created, so the
' steps must run in date order. After each step, cup records are cleared so the next round counts
' from zero.
Partial Public Class CPlayoffScheduleMaker
    ''' <summary>
    ''' Only days 206, 262, 282, 290 and 316 change the schedule, plus the RemoveConfChampGames call on days 287 and
    ''' 289. Any other GameDate returns without change. Cup teams are TeamList items 49 to 120, and
    ''' EuroComp 1 and EuroComp 2 are drawn and scheduled separately.
    ''' </summary>
    Sub UpdateCup()
        'This procedure sets the schedule for the 2nd round of the Cup
        Dim FinishedRound As Boolean
        ' F is the group number, and Z and Zz bound that group's block in TeamID and ConfWins; z2
        ' is either an inner index or a running fill count.
        Dim Z, Zz, F, z2, x As Short
        ' TempTeam holds drawn teams by slot 1 to 16, four slots per new group; TempTeam2 holds
        ' qualifiers, winners or winner and loser pairs in a fixed order, and index 0 is never
        ' used.
        Dim TempTeam(16) As Short
        Dim TempTeam2(16) As Short
        ' TeamID and ConfWins run in parallel with one block per old group: group g with block
        ' size n occupies slots (g - 1) * n + 1 to g * n.
        Dim TeamID(32) As Short
        Dim ConfWins(32) As Short
        ' TempGp(g) counts the teams seen so far in group g and doubles as the next offset inside
        ' that group's block.
        Dim TempGp(8) As Short
        Dim RandomTeam As Short
        Dim TempNo, TempConf As Short
        Dim g As clsSchedule
        g = New clsSchedule

        For x = 1 To 16
            TempTeam(x) = 0
            TempTeam2(x) = 0
        Next x
        ' Day 206 draws the second group round for both competitions; it reads standings before
        ' the reset block at the end of this Sub clears them.
        If League.GameDate = 206 Then 'Round 2
            For x = 1 To 32
                TeamID(x) = 0
                ConfWins(x) = 0
            Next x
            For x = 1 To 8
                TempGp(x) = 0
            Next x

            ' Comp 1 groups A to D fill six-slot blocks: A 1-6, B 7-12, C 13-18, D 19-24. A
            ' seventh team in one group would overwrite the first slot of the next group's block.
            For x = 49 To 120
                If TeamList.Item(x).EuroComp = 1 And TeamList.Item(x).EuroGroup = "A" Then
                    TempGp(1) = TempGp(1) + 1
                    TeamID(TempGp(1) + 0) = TeamList.Item(x).TeamID
                    ConfWins(TempGp(1) + 0) = TeamList.Item(x).ConfWins
                ElseIf TeamList.Item(x).EuroComp = 1 And TeamList.Item(x).EuroGroup = "B" Then
                    TempGp(2) = TempGp(2) + 1
                    TeamID(TempGp(2) + 6) = TeamList.Item(x).TeamID
                    ConfWins(TempGp(2) + 6) = TeamList.Item(x).ConfWins
                ElseIf TeamList.Item(x).EuroComp = 1 And TeamList.Item(x).EuroGroup = "C" Then
                    TempGp(3) = TempGp(3) + 1
                    TeamID(TempGp(3) + 12) = TeamList.Item(x).TeamID
                    ConfWins(TempGp(3) + 12) = TeamList.Item(x).ConfWins
                ElseIf TeamList.Item(x).EuroComp = 1 And TeamList.Item(x).EuroGroup = "D" Then
                    TempGp(4) = TempGp(4) + 1
                    TeamID(TempGp(4) + 18) = TeamList.Item(x).TeamID
                    ConfWins(TempGp(4) + 18) = TeamList.Item(x).ConfWins
                End If
            Next x
            ' Ranks each block by ConfWins, most first, with a bubble sort. A swap needs strictly
            ' more wins, so ties keep the lower TeamList index ahead and zero-filled empty slots
            ' stay behind every real team. Example: wins 2, 5, 5, 1 become 5, 5, 2, 1, with the
            ' first 5 still ahead of the second.
            For F = 1 To 4


                Z = ((F - 1) * 6) + 1
                Zz = F * 6
                For x = Z To Zz
                    For z2 = Z To Zz - 1

                        If ConfWins(z2) < ConfWins(z2 + 1) Then
                            TempNo = TeamID(z2)
                            TeamID(z2) = TeamID(z2 + 1)
                            TeamID(z2 + 1) = TempNo
                            TempConf = ConfWins(z2)
                            ConfWins(z2) = ConfWins(z2 + 1)
                            ConfWins(z2 + 1) = TempConf
                        End If
                    Next z2
                Next x
            Next F
            z2 = 0

            ' Keeps the first four of each six-slot block, since Zz is the block end minus 2. This
            ' gives 16 qualifiers: TempTeam2(1..4) from group A in rank order, (5..8) from B, and
            ' so on.
            For F = 1 To 4
                Z = ((F - 1) * 6) + 1
                Zz = F * 6 - 2
                For x = Z To Zz
                    z2 = z2 + 1
                    TempTeam2(z2) = TeamID(x)
                Next x
            Next F


            ' Puts each qualifier in a random free slot. Int(Rnd() * 16) + 1 lies in 1 to 16
            ' because Rnd is below 1, and occupied slots are retried. The loop always ends because
            ' at most x - 1 of the 16 slots are taken before team x, though the last team may need
            ' many retries.
            For x = 1 To 16
                FinishedRound = False

                While FinishedRound = False


                    RandomTeam = Int(Rnd() * 16) + 1


                    If TempTeam(RandomTeam) = 0 Then
                        FinishedRound = True


                        ' TempTeam2 holds team ids that are used directly as TeamList indices; the
                        ' later branches rely on the same convention.
                        TempTeam(RandomTeam) = TeamList.Item(TempTeam2(x)).TeamID


                        ' Slots 1-4 form group E, 5-8 F, 9-12 G and 13-16 H. The letter is stored
                        ' on the team so that the day-262 branch can find it.
                        If RandomTeam <= 4 Then
                            TeamList.Item(TempTeam2(x)).EuroGroup = "E"

                        ElseIf RandomTeam <= 8 Then
                            TeamList.Item(TempTeam2(x)).EuroGroup = "F"

                        ElseIf RandomTeam <= 12 Then
                            TeamList.Item(TempTeam2(x)).EuroGroup = "G"

                        ElseIf RandomTeam <= 16 Then
                            TeamList.Item(TempTeam2(x)).EuroGroup = "H"

                        End If
                    End If
                End While

            Next x
            ' Days 226 to 262 already hold comp 1 games whose teams are placeholder codes between
            ' 1001 and 1999. Subtracting 1024 turns a code into a draw slot: for example, Home
            ' 1029 becomes TempTeam(5), the first team drawn into group F. Codes above 2000 belong
            ' to comp 2 and are left for the second pass.
            For x = 226 To 262
                For z2 = 1 To ScheduleList(x).Count()


                    If ScheduleList(x).Item(z2).Home > 1000 And ScheduleList(x).Item(z2).Home < 2000 Then
                        ScheduleList(x).Item(z2).Home = TempTeam(ScheduleList(x).Item(z2).Home - 1024)
                    End If
                    If ScheduleList(x).Item(z2).Visitor > 1000 And ScheduleList(x).Item(z2).Visitor < 2000 Then
                        ScheduleList(x).Item(z2).Visitor = TempTeam(ScheduleList(x).Item(z2).Visitor - 1024)
                    End If


                Next z2

            Next x


            ' Resets the work arrays before the comp 2 draw. If all 16 TempTeam slots were still
            ' filled from comp 1, the first comp 2 team would never find an empty slot and the
            ' draw loop would not end.
            For x = 1 To 16
                TempTeam(x) = 0
                TempTeam2(x) = 0
            Next x
            For x = 1 To 32
                TeamID(x) = 0
                ConfWins(x) = 0
            Next x
            For x = 1 To 8
                TempGp(x) = 0
            Next x

            ' Comp 2 has eight groups, A to H, of up to four teams each, filling four-slot blocks
            ' 1-4, 5-8 and so on up to 29-32. A fifth team in group H would index past TeamID(32).
            For x = 49 To 120
                If TeamList.Item(x).EuroComp = 2 And TeamList.Item(x).EuroGroup = "A" Then
                    TempGp(1) = TempGp(1) + 1
                    TeamID(TempGp(1) + 0) = TeamList.Item(x).TeamID
                    ConfWins(TempGp(1) + 0) = TeamList.Item(x).ConfWins
                ElseIf TeamList.Item(x).EuroComp = 2 And TeamList.Item(x).EuroGroup = "B" Then
                    TempGp(2) = TempGp(2) + 1
                    TeamID(TempGp(2) + 4) = TeamList.Item(x).TeamID
                    ConfWins(TempGp(2) + 4) = TeamList.Item(x).ConfWins
                ElseIf TeamList.Item(x).EuroComp = 2 And TeamList.Item(x).EuroGroup = "C" Then
                    TempGp(3) = TempGp(3) + 1
                    TeamID(TempGp(3) + 8) = TeamList.Item(x).TeamID
                    ConfWins(TempGp(3) + 8) = TeamList.Item(x).ConfWins
                ElseIf TeamList.Item(x).EuroComp = 2 And TeamList.Item(x).EuroGroup = "D" Then
                    TempGp(4) = TempGp(4) + 1
                    TeamID(TempGp(4) + 12) = TeamList.Item(x).TeamID
                    ConfWins(TempGp(4) + 12) = TeamList.Item(x).ConfWins
                ElseIf TeamList.Item(x).EuroComp = 2 And TeamList.Item(x).EuroGroup = "E" Then
                    TempGp(5) = TempGp(5) + 1
                    TeamID(TempGp(5) + 16) = TeamList.Item(x).TeamID
                    ConfWins(TempGp(5) + 16) = TeamList.Item(x).ConfWins
                ElseIf TeamList.Item(x).EuroComp = 2 And TeamList.Item(x).EuroGroup = "F" Then
                    TempGp(6) = TempGp(6) + 1
                    TeamID(TempGp(6) + 20) = TeamList.Item(x).TeamID
                    ConfWins(TempGp(6) + 20) = TeamList.Item(x).ConfWins
                ElseIf TeamList.Item(x).EuroComp = 2 And TeamList.Item(x).EuroGroup = "G" Then
                    TempGp(7) = TempGp(7) + 1
                    TeamID(TempGp(7) + 24) = TeamList.Item(x).TeamID
                    ConfWins(TempGp(7) + 24) = TeamList.Item(x).ConfWins
                ElseIf TeamList.Item(x).EuroComp = 2 And TeamList.Item(x).EuroGroup = "H" Then
                    TempGp(8) = TempGp(8) + 1
                    TeamID(TempGp(8) + 28) = TeamList.Item(x).TeamID
                    ConfWins(TempGp(8) + 28) = TeamList.Item(x).ConfWins
                End If
            Next x
            ' Same descending, tie-stable ranking as for comp 1, applied to eight blocks of four.
            For F = 1 To 8


                Z = ((F - 1) * 4) + 1
                Zz = F * 4
                For x = Z To Zz
                    For z2 = Z To Zz - 1

                        If ConfWins(z2) < ConfWins(z2 + 1) Then
                            TempNo = TeamID(z2)
                            TeamID(z2) = TeamID(z2 + 1)
                            TeamID(z2 + 1) = TempNo
                            TempConf = ConfWins(z2)
                            ConfWins(z2) = ConfWins(z2 + 1)
                            ConfWins(z2 + 1) = TempConf
                        End If
                    Next z2
                Next x
            Next F
            z2 = 0

            ' The top two of each of the eight groups make 16 qualifiers: TempTeam2(1) and (2) are
            ' group A's first and second, (3) and (4) group B's, and so on.
            For F = 1 To 8
                Z = ((F - 1) * 4) + 1
                Zz = F * 4 - 2
                For x = Z To Zz
                    z2 = z2 + 1
                    TempTeam2(z2) = TeamID(x)
                Next x
            Next F


            For x = 1 To 16
                FinishedRound = False

                While FinishedRound = False


                    RandomTeam = Int(Rnd() * 16) + 1


                    If TempTeam(RandomTeam) = 0 Then
                        FinishedRound = True


                        TempTeam(RandomTeam) = TeamList.Item(TempTeam2(x)).TeamID


                        If RandomTeam <= 4 Then
                            TeamList.Item(TempTeam2(x)).EuroGroup = "I"

                        ElseIf RandomTeam <= 8 Then
                            TeamList.Item(TempTeam2(x)).EuroGroup = "J"

                        ElseIf RandomTeam <= 12 Then
                            TeamList.Item(TempTeam2(x)).EuroGroup = "K"

                        ElseIf RandomTeam <= 16 Then
                            TeamList.Item(TempTeam2(x)).EuroGroup = "L"

                        End If
                    End If
                End While

            Next x
            ' Comp 2 placeholders are codes above 2000, and subtracting 2032 gives the slot: for
            ' example, Visitor 2040 becomes TempTeam(8), the last team drawn into group J. The
            ' comp 1 pass only touched 1001 to 1999, so the two code ranges never overlap.
            For x = 226 To 262
                For z2 = 1 To ScheduleList(x).Count()

                    If ScheduleList(x).Item(z2).Home > 2000 Then
                        ScheduleList(x).Item(z2).Home = TempTeam(ScheduleList(x).Item(z2).Home - 2032)
                    End If
                    If ScheduleList(x).Item(z2).Visitor > 2000 Then
                        ScheduleList(x).Item(z2).Visitor = TempTeam(ScheduleList(x).Item(z2).Visitor - 2032)
                    End If
                Next z2

            Next x


        ElseIf League.GameDate = 262 Then 'Setup final round
            ' Day 262 sets up the knockout games. Comp 1 groups E to H from the day-206 draw fill
            ' four-slot blocks and are ranked by the ConfWins of that second round.
            For x = 1 To 32
                TeamID(x) = 0
                ConfWins(x) = 0
            Next x
            For x = 1 To 8
                TempGp(x) = 0
            Next x

            For x = 49 To 120
                If TeamList.Item(x).EuroComp = 1 And TeamList.Item(x).EuroGroup = "E" Then
                    TempGp(1) = TempGp(1) + 1
                    TeamID(TempGp(1) + 0) = TeamList.Item(x).TeamID
                    ConfWins(TempGp(1) + 0) = TeamList.Item(x).ConfWins
                ElseIf TeamList.Item(x).EuroComp = 1 And TeamList.Item(x).EuroGroup = "F" Then
                    TempGp(2) = TempGp(2) + 1
                    TeamID(TempGp(2) + 4) = TeamList.Item(x).TeamID
                    ConfWins(TempGp(2) + 4) = TeamList.Item(x).ConfWins
                ElseIf TeamList.Item(x).EuroComp = 1 And TeamList.Item(x).EuroGroup = "G" Then
                    TempGp(3) = TempGp(3) + 1
                    TeamID(TempGp(3) + 8) = TeamList.Item(x).TeamID
                    ConfWins(TempGp(3) + 8) = TeamList.Item(x).ConfWins
                ElseIf TeamList.Item(x).EuroComp = 1 And TeamList.Item(x).EuroGroup = "H" Then
                    TempGp(4) = TempGp(4) + 1
                    TeamID(TempGp(4) + 12) = TeamList.Item(x).TeamID
                    ConfWins(TempGp(4) + 12) = TeamList.Item(x).ConfWins
                End If
            Next x
            For F = 1 To 4


                Z = ((F - 1) * 4) + 1
                Zz = F * 4
                For x = Z To Zz
                    For z2 = Z To Zz - 1

                        If ConfWins(z2) < ConfWins(z2 + 1) Then
                            TempNo = TeamID(z2)
                            TeamID(z2) = TeamID(z2 + 1)
                            TeamID(z2 + 1) = TempNo
                            TempConf = ConfWins(z2)
                            ConfWins(z2) = ConfWins(z2 + 1)
                            ConfWins(z2 + 1) = TempConf
                        End If
                    Next z2
                Next x
            Next F
            z2 = 0

            ' Taking the top two per group gives TempTeam2(1..8) in the order E1, E2, F1, F2, G1,
            ' G2, H1, H2.
            For F = 1 To 4
                Z = ((F - 1) * 4) + 1
                Zz = F * 4 - 2
                For x = Z To Zz
                    z2 = z2 + 1
                    TempTeam2(z2) = TeamID(x)
                Next x
            Next F


            ' Each game increments League.TotalGames before using it as GameNo, so game numbers
            ' stay unique and consecutive. The pairings cross neighbouring groups: 1 v 4 is the E
            ' winner against the F runner-up, and 3 v 2 is the F winner against the E runner-up. 5
            ' v 8 and 7 v 6 do the same for G and H.
            g = New clsSchedule
            g.GameDate = 276
            League.TotalGames = League.TotalGames + 1
            g.GameNo = League.TotalGames
            g.Home = TempTeam2(1)
            g.Visitor = TempTeam2(4)
            ScheduleList(g.GameDate).Add(g)

            g = New clsSchedule
            g.GameDate = 276
            League.TotalGames = League.TotalGames + 1
            g.GameNo = League.TotalGames
            g.Home = TempTeam2(3)
            g.Visitor = TempTeam2(2)
            ScheduleList(g.GameDate).Add(g)

            g = New clsSchedule
            g.GameDate = 276
            League.TotalGames = League.TotalGames + 1
            g.GameNo = League.TotalGames
            g.Home = TempTeam2(5)
            g.Visitor = TempTeam2(8)
            ScheduleList(g.GameDate).Add(g)

            g = New clsSchedule
            g.GameDate = 276
            League.TotalGames = League.TotalGames + 1
            g.GameNo = League.TotalGames
            g.Home = TempTeam2(7)
            g.Visitor = TempTeam2(6)
            ScheduleList(g.GameDate).Add(g)

            ' Each pairing is played five times, on days 276, 281, 283, 288 and 290. The group
            ' winner is at home on 276, 281 and 290 and away on 283 and 288.
            g = New clsSchedule
            g.GameDate = 281
            League.TotalGames = League.TotalGames + 1
            g.GameNo = League.TotalGames
            g.Home = TempTeam2(1)
            g.Visitor = TempTeam2(4)
            ScheduleList(g.GameDate).Add(g)

            g = New clsSchedule
            g.GameDate = 281
            League.TotalGames = League.TotalGames + 1
            g.GameNo = League.TotalGames
            g.Home = TempTeam2(3)
            g.Visitor = TempTeam2(2)
            ScheduleList(g.GameDate).Add(g)

            g = New clsSchedule
            g.GameDate = 281
            League.TotalGames = League.TotalGames + 1
            g.GameNo = League.TotalGames
            g.Home = TempTeam2(5)
            g.Visitor = TempTeam2(8)
            ScheduleList(g.GameDate).Add(g)

            g = New clsSchedule
            g.GameDate = 281
            League.TotalGames = League.TotalGames + 1
            g.GameNo = League.TotalGames
            g.Home = TempTeam2(7)
            g.Visitor = TempTeam2(6)
            ScheduleList(g.GameDate).Add(g)

            g = New clsSchedule
            g.GameDate = 283
            League.TotalGames = League.TotalGames + 1
            g.GameNo = League.TotalGames
            g.Home = TempTeam2(4)
            g.Visitor = TempTeam2(1)
            ScheduleList(g.GameDate).Add(g)

            g = New clsSchedule
            g.GameDate = 283
            League.TotalGames = League.TotalGames + 1
            g.GameNo = League.TotalGames
            g.Home = TempTeam2(2)
            g.Visitor = TempTeam2(3)
            ScheduleList(g.GameDate).Add(g)

            g = New clsSchedule
            g.GameDate = 283
            League.TotalGames = League.TotalGames + 1
            g.GameNo = League.TotalGames
            g.Home = TempTeam2(8)
            g.Visitor = TempTeam2(5)
            ScheduleList(g.GameDate).Add(g)

            g = New clsSchedule
            g.GameDate = 283
            League.TotalGames = League.TotalGames + 1
            g.GameNo = League.TotalGames
            g.Home = TempTeam2(6)
            g.Visitor = TempTeam2(7)
            ScheduleList(g.GameDate).Add(g)

            g = New clsSchedule
            g.GameDate = 288
            League.TotalGames = League.TotalGames + 1
            g.GameNo = League.TotalGames
            g.Home = TempTeam2(4)
            g.Visitor = TempTeam2(1)
            ScheduleList(g.GameDate).Add(g)

            g = New clsSchedule
            g.GameDate = 288
            League.TotalGames = League.TotalGames + 1
            g.GameNo = League.TotalGames
            g.Home = TempTeam2(2)
            g.Visitor = TempTeam2(3)
            ScheduleList(g.GameDate).Add(g)

            g = New clsSchedule
            g.GameDate = 288
            League.TotalGames = League.TotalGames + 1
            g.GameNo = League.TotalGames
            g.Home = TempTeam2(8)
            g.Visitor = TempTeam2(5)
            ScheduleList(g.GameDate).Add(g)

            g = New clsSchedule
            g.GameDate = 288
            League.TotalGames = League.TotalGames + 1
            g.GameNo = League.TotalGames
            g.Home = TempTeam2(6)
            g.Visitor = TempTeam2(7)
            ScheduleList(g.GameDate).Add(g)

            g = New clsSchedule
            g.GameDate = 290
            League.TotalGames = League.TotalGames + 1
            g.GameNo = League.TotalGames
            g.Home = TempTeam2(1)
            g.Visitor = TempTeam2(4)
            ScheduleList(g.GameDate).Add(g)

            g = New clsSchedule
            g.GameDate = 290
            League.TotalGames = League.TotalGames + 1
            g.GameNo = League.TotalGames
            g.Home = TempTeam2(3)
            g.Visitor = TempTeam2(2)
            ScheduleList(g.GameDate).Add(g)

            g = New clsSchedule
            g.GameDate = 290
            League.TotalGames = League.TotalGames + 1
            g.GameNo = League.TotalGames
            g.Home = TempTeam2(5)
            g.Visitor = TempTeam2(8)
            ScheduleList(g.GameDate).Add(g)

            g = New clsSchedule
            g.GameDate = 290
            League.TotalGames = League.TotalGames + 1
            g.GameNo = League.TotalGames
            g.Home = TempTeam2(7)
            g.Visitor = TempTeam2(6)
            ScheduleList(g.GameDate).Add(g)

            ' TempGp must restart at zero; otherwise comp 2 teams would be written after the slots
            ' used by comp 1's counts.
            For x = 1 To 16
                TempTeam(x) = 0
                TempTeam2(x) = 0
            Next x
            For x = 1 To 32
                TeamID(x) = 0
                ConfWins(x) = 0
            Next x
            For x = 1 To 8
                TempGp(x) = 0
            Next x

            For x = 49 To 120
                If TeamList.Item(x).EuroComp = 2 And TeamList.Item(x).EuroGroup = "I" Then
                    TempGp(1) = TempGp(1) + 1
                    TeamID(TempGp(1) + 0) = TeamList.Item(x).TeamID
                    ConfWins(TempGp(1) + 0) = TeamList.Item(x).ConfWins
                ElseIf TeamList.Item(x).EuroComp = 2 And TeamList.Item(x).EuroGroup = "J" Then
                    TempGp(2) = TempGp(2) + 1
                    TeamID(TempGp(2) + 4) = TeamList.Item(x).TeamID
                    ConfWins(TempGp(2) + 4) = TeamList.Item(x).ConfWins
                ElseIf TeamList.Item(x).EuroComp = 2 And TeamList.Item(x).EuroGroup = "K" Then
                    TempGp(3) = TempGp(3) + 1
                    TeamID(TempGp(3) + 8) = TeamList.Item(x).TeamID
                    ConfWins(TempGp(3) + 8) = TeamList.Item(x).ConfWins
                ElseIf TeamList.Item(x).EuroComp = 2 And TeamList.Item(x).EuroGroup = "L" Then
                    TempGp(4) = TempGp(4) + 1
                    TeamID(TempGp(4) + 12) = TeamList.Item(x).TeamID
                    ConfWins(TempGp(4) + 12) = TeamList.Item(x).ConfWins
                End If
            Next x
            For F = 1 To 4


                Z = ((F - 1) * 4) + 1
                Zz = F * 4
                For x = Z To Zz
                    For z2 = Z To Zz - 1

                        If ConfWins(z2) < ConfWins(z2 + 1) Then
                            TempNo = TeamID(z2)
                            TeamID(z2) = TeamID(z2 + 1)
                            TeamID(z2 + 1) = TempNo
                            TempConf = ConfWins(z2)
                            ConfWins(z2) = ConfWins(z2 + 1)
                            ConfWins(z2 + 1) = TempConf
                        End If
                    Next z2
                Next x
            Next F
            z2 = 0

            For F = 1 To 4
                Z = ((F - 1) * 4) + 1
                Zz = F * 4 - 2
                For x = Z To Zz
                    z2 = z2 + 1
                    TempTeam2(z2) = TeamID(x)
                Next x
            Next F

            g = New clsSchedule
            g.GameDate = 282
            League.TotalGames = League.TotalGames + 1
            g.GameNo = League.TotalGames
            g.Home = TempTeam2(1)
            g.Visitor = TempTeam2(4)
            ScheduleList(g.GameDate).Add(g)

            g = New clsSchedule
            g.GameDate = 282
            League.TotalGames = League.TotalGames + 1
            g.GameNo = League.TotalGames
            g.Home = TempTeam2(3)
            g.Visitor = TempTeam2(2)
            ScheduleList(g.GameDate).Add(g)

            g = New clsSchedule
            g.GameDate = 282
            League.TotalGames = League.TotalGames + 1
            g.GameNo = League.TotalGames
            g.Home = TempTeam2(5)
            g.Visitor = TempTeam2(8)
            ScheduleList(g.GameDate).Add(g)

            g = New clsSchedule
            g.GameDate = 282
            League.TotalGames = League.TotalGames + 1
            g.GameNo = League.TotalGames
            g.Home = TempTeam2(7)
            g.Visitor = TempTeam2(6)
            ScheduleList(g.GameDate).Add(g)
        ElseIf League.GameDate = 282 Then
            ' This step reads ScheduleList(282) while GameDate is 282, so it relies on that day's
            ' games already having scores. Only games with Home above 48 count; on this date those
            ' are the four comp 2 quarterfinals, and their winners are stored in list order.
            z2 = 0
            For x = 1 To ScheduleList(282).Count()
                If ScheduleList(282).Item(x).Home > 48 Then

                    z2 = z2 + 1
                    ' A tie sends the visitor through, because only a strictly higher home score
                    ' advances the home team.
                    If ScheduleList(282).Item(x).HomeScore > ScheduleList(282).Item(x).VisitorScore Then

                        TempTeam2(z2) = ScheduleList(282).Item(x).Home
                    Else
                        TempTeam2(z2) = ScheduleList(282).Item(x).Visitor
                    End If
                End If
            Next x
            ' Semifinals on day 289: the winner of the first listed tie hosts the winner of the
            ' fourth, and the third hosts the second. If the list keeps the order of the day-262
            ' adds, the I/J half meets the K/L half.
            g = New clsSchedule
            g.GameDate = 289
            League.TotalGames = League.TotalGames + 1
            g.GameNo = League.TotalGames
            g.Home = TempTeam2(1)
            g.Visitor = TempTeam2(4)
            ScheduleList(g.GameDate).Add(g)

            g = New clsSchedule
            g.GameDate = 289
            League.TotalGames = League.TotalGames + 1
            g.GameNo = League.TotalGames
            g.Home = TempTeam2(3)
            g.Visitor = TempTeam2(2)
            ScheduleList(g.GameDate).Add(g)
        ElseIf League.GameDate = 290 Then
            ' Day 290 closes the comp 1 series. ScheduleList(276) holds one game per series, and
            ' its home side is the group winner who hosted game one.
            z2 = 0
            For x = 1 To ScheduleList(276).Count()
                If ScheduleList(276).Item(x).Home > 48 Then

                    z2 = z2 + 1
                    ' Each best-of-five series is decided from ConfWins. That count holds only
                    ' series games, because all cup records were zeroed at day 262 and comp 1
                    ' records were kept at day 282. The home side advances when its ConfWins
                    ' is 3 or more; any lower value sends the visitor through. TeamList is indexed
                    ' by team id here.
                    If TeamList.Item(ScheduleList(276).Item(x).Home).ConfWins >= 3 Then

                        TempTeam2(z2) = ScheduleList(276).Item(x).Home
                    Else
                        TempTeam2(z2) = ScheduleList(276).Item(x).Visitor
                    End If
                End If
            Next x
            ' Comp 1 semifinals are single games on day 316, paired like the comp 2 semifinals:
            ' the first series winner hosts the fourth, and the third hosts the second.
            g = New clsSchedule
            g.GameDate = 316
            League.TotalGames = League.TotalGames + 1
            g.GameNo = League.TotalGames
            g.Home = TempTeam2(1)
            g.Visitor = TempTeam2(4)
            ScheduleList(g.GameDate).Add(g)

            g = New clsSchedule
            g.GameDate = 316
            League.TotalGames = League.TotalGames + 1
            g.GameNo = League.TotalGames
            g.Home = TempTeam2(3)
            g.Visitor = TempTeam2(2)
            ScheduleList(g.GameDate).Add(g)
            ' The comp 2 semifinal results from day 289 go into freshly zeroed slots, so earlier
            ' winners cannot leak into the final's pairings.
            For x = 1 To 16
                TempTeam(x) = 0
                TempTeam2(x) = 0
            Next x

            z2 = 0
            For x = 1 To ScheduleList(289).Count()
                If ScheduleList(289).Item(x).Home > 48 Then

                    ' z2 steps by two, so each game fills a pair with the winner in the odd slot
                    ' and the loser in the even slot: the first game gives slots 1 and 2, the
                    ' second gives 3 and 4.
                    z2 = z2 + 2
                    If ScheduleList(289).Item(x).HomeScore > ScheduleList(289).Item(x).VisitorScore Then

                        TempTeam2(z2 - 1) = ScheduleList(289).Item(x).Home
                        TempTeam2(z2) = ScheduleList(289).Item(x).Visitor
                    Else
                        TempTeam2(z2 - 1) = ScheduleList(289).Item(x).Visitor
                        TempTeam2(z2) = ScheduleList(289).Item(x).Home
                    End If
                End If
            Next x
            ' Day 296 holds the comp 2 final, with winner 1 hosting winner 3, plus a game between
            ' the two losers in slots 2 and 4.
            g = New clsSchedule
            g.GameDate = 296
            League.TotalGames = League.TotalGames + 1
            g.GameNo = League.TotalGames
            g.Home = TempTeam2(1)
            g.Visitor = TempTeam2(3)
            ScheduleList(g.GameDate).Add(g)

            g = New clsSchedule
            g.GameDate = 296
            League.TotalGames = League.TotalGames + 1
            g.GameNo = League.TotalGames
            g.Home = TempTeam2(2)
            g.Visitor = TempTeam2(4)
            ScheduleList(g.GameDate).Add(g)
        ElseIf League.GameDate = 316 Then 'Final game of Cup
            ' Reads the scores of the same day's comp 1 semifinals, so it too must run after those
            ' games are scored; ties again go to the visitor.
            z2 = 0

            For x = 1 To ScheduleList(316).Count()
                If ScheduleList(316).Item(x).Home > 48 Then

                    z2 = z2 + 2
                    If ScheduleList(316).Item(x).HomeScore > ScheduleList(316).Item(x).VisitorScore Then

                        TempTeam2(z2 - 1) = ScheduleList(316).Item(x).Home
                        TempTeam2(z2) = ScheduleList(316).Item(x).Visitor
                    Else
                        TempTeam2(z2 - 1) = ScheduleList(316).Item(x).Visitor
                        TempTeam2(z2) = ScheduleList(316).Item(x).Home
                    End If
                End If
            Next x
            ' Day 318 gets the comp 1 final between the two semifinal winners and a game between
            ' the two losers, built the same way as on day 296.
            g = New clsSchedule
            g.GameDate = 318
            League.TotalGames = League.TotalGames + 1
            g.GameNo = League.TotalGames
            g.Home = TempTeam2(1)
            g.Visitor = TempTeam2(3)
            ScheduleList(g.GameDate).Add(g)

            g = New clsSchedule
            g.GameDate = 318
            League.TotalGames = League.TotalGames + 1
            g.GameNo = League.TotalGames
            g.Home = TempTeam2(2)
            g.Visitor = TempTeam2(4)
            ScheduleList(g.GameDate).Add(g)
        End If


        ' Runs after the date branch, so the draws at 206 and 262 read standings before they are
        ' cleared. Every date below 282 clears all cup records, not only 206 and 262. Date 290
        ' clears them too, after the series have been decided.
        If League.GameDate < 282 Or League.GameDate = 290 Then
            For x = 49 To 120
                TeamList.Item(x).ConfWins = 0
                TeamList.Item(x).ConfLosses = 0
            Next x
        ElseIf League.GameDate = 282 Then
            ' At 282, comp 1 teams keep their records because their series run from day 276 to day
            ' 290 and are decided at day 290 from ConfWins; every other cup team is reset.
            For x = 49 To 120
                If TeamList.Item(x).EuroComp = 1 Then


                Else
                    TeamList.Item(x).ConfWins = 0
                    TeamList.Item(x).ConfLosses = 0
                End If
            Next x
        ElseIf League.GameDate = 316 Then
            ' At 316, comp 2 teams keep their records and every other cup team is reset.
            For x = 49 To 120
                If TeamList.Item(x).EuroComp = 2 Then


                Else
                    TeamList.Item(x).ConfWins = 0
                    TeamList.Item(x).ConfLosses = 0
                End If
            Next x
        End If

        ' Dates 287 and 289 match none of the branches or resets above, so RemoveConfChampGames is
        ' the only call made on those days.
        If League.GameDate = 287 Or League.GameDate = 289 Then
            RemoveConfChampGames()
            Exit Sub
        End If


    End Sub

End Class
