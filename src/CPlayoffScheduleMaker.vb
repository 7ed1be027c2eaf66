' Sets up the playoff rounds for each league by seeding teams from their TeamList records.
' Initialize picks a path from the next game date. On the first knockout date, InitializeFullKO
' does the seeding: it ranks teams by wins (by division wins for leagues 3 to 11), lets
' AFLTieBreaker settle ties near the top, and for leagues 1 and 2 moves teams from other divisions
' up the order. It then copies the seeds into Top6 and Bottom6 and calls PickSeeds. Other set
' dates go to MakeRd345MN and all remaining dates to WhoPlaysWho. The Temp arrays and the field a
' are state shared between these steps.
Imports System.Math

Partial Public Class CPlayoffScheduleMaker

    ''' <summary>
    ''' PodID and Rank arrays are parallel, and the same index is the same seed, except after the
    ''' four-division reorder, which moves only the PodID arrays. The AFC pair also serves as the
    ''' only list for leagues 2 and up.
    ''' </summary>
    Private TempAFCPodID() As Short
    Private TempNFCPodID() As Short
    Private TempAFCRank() As Short
    Private TempNFCRank() As Short

    ''' <summary>
    ''' Scratch list of team IDs loaded from TeamList before each sort and read by the sort in step
    ''' with TempRank.
    ''' </summary>
    Private TempTeamID() As Short

    ''' <summary>
    ''' Sort keys parallel to TempTeamID: wins for leagues 1 and 2, division wins for leagues 3 and
    ''' up. Each entry the sort picks is set to -1 so later scans pass over it.
    ''' </summary>
    Private TempRank() As Short
    ''' <summary>
    ''' Seed lists handed on to PickSeeds. League 1 fills slots 1 to 8 of Top6 from conference 1 and
    ''' of Bottom6 from conference 2, league 2 fills Top6 slots 1 to 6, and leagues 3 and up fill
    ''' Top6 slots 1 to 4. The four-division reorder also uses them as scratch before they are
    ''' overwritten.
    ''' </summary>
    Private Top6() As Short
    Private Bottom6() As Short

    ''' <summary>
    ''' PlayoffType and NumDivs come from League for league 1 and are fixed values for the other
    ''' leagues. NumDivs selects which division reorder InitializeFullKO applies.
    ''' </summary>
    Private PlayoffType As String
    Private NumDivs As Short
    Private Cgd As Short
    Private TempInt As Integer
    ''' <summary>
    ''' Position handed to AFLTieBreaker inside the tie loops and read back from it, so each loop
    ''' resumes from there.
    ''' </summary>
    Private a As Short
    Private iLeague As Short

    Public Sub New()

        ' ReDim(16) gives indices 0 to 16. The code works from index 1, never uses 0, and uses 16
        ' as the swap cell in the division reorders. Top6 and Bottom6 get indices 0 to 8.
        ReDim TempAFCPodID(16)
        ReDim TempNFCPodID(16)
        ReDim TempAFCRank(16)
        ReDim TempNFCRank(16)
        ReDim TempTeamID(16)
        ReDim TempRank(16)
        ReDim Top6(8)
        ReDim Bottom6(8)
    End Sub

    ''' <summary>
    ''' iLg is only read. League 1 takes its playoff type and division count from League, and league
    ''' 2 uses a fixed three-division format. Any other value runs the single-division format once
    ''' for each of leagues 3 to 11, all against the same date.
    ''' </summary>
    Public Sub Initialize(ByRef iLg As Short)
        iLeague = iLg

        If iLeague = 1 Then

            PlayoffType = League.GetPlayoffType
            NumDivs = League.NumDivisions
            ' Cgd is the next game date. Only these exact dates select the knockout initializers,
            ' and every other date falls through to WhoPlaysWho.
            Cgd = League.GameDate + 1

            If Cgd = 306 Then
                InitializeFullKO(iLeague)
            ElseIf Cgd = 318 Or Cgd = 330 Or Cgd = 342 Then
                MakeRd345MN(iLeague)
            Else
                WhoPlaysWho(iLeague)
            End If
        ElseIf iLeague = 2 Then

            PlayoffType = "1-1-3"
            NumDivs = 3
            Cgd = League.GameDate + 1

            If Cgd = 306 Then
                InitializeFullKO(iLeague)
            ElseIf Cgd = 308 Or Cgd = 311 Then
                MakeRd345MN(iLeague)
            Else
                WhoPlaysWho(iLeague)
            End If
        Else

            PlayoffType = "3-5"
            NumDivs = 1
            Cgd = League.GameDate + 1

            ' Cgd does not change inside this loop, so every league from 3 to 11 takes the same
            ' branch.
            For i As Short = 3 To 11
                If Cgd = 335 Then
                    InitializeFullKO(i)
                ElseIf Cgd = 342 Then
                    MakeRd345MN(i)
                Else
                    WhoPlaysWho(i)
                End If
            Next

        End If

    End Sub

    Private Sub InitializeFullKO(ByVal iLg As Short)

        Dim i As Short
        Dim j As Short
        Dim k As Short
        Dim max As Short
        Dim pos As Short
        Dim DID1 As Short
        Dim DID2 As Short
        Dim iMin As Short
        Dim iMax As Short
        Dim curmin As Boolean

        ' re-initialize temp arrays to zero
        For i = 1 To 16
            TempAFCPodID(i) = 0
            TempAFCRank(i) = 0
            TempNFCPodID(i) = 0
            TempNFCRank(i) = 0
        Next i

        For i = 1 To 16
            TempTeamID(i) = 0
            TempRank(i) = 0
        Next i

        ' load teamlist array
        j = 0
        If iLg = 1 Then
            ' Conference 1 teams are gathered in TeamList order. Any of the 16 slots left over
            ' keeps team 0 with rank 0.
            For i = 1 To League.NumTeams
                With TeamList(i)
                    If (.ConferenceID = 1) Then
                        j = j + 1
                        TempTeamID(j) = .TeamID
                        TempRank(j) = .Wins
                    End If
                End With
            Next

            ' now sort all teams by wins
            For i = 1 To 16
                ' scan array to determine the max value
                max = -1
                ' Selection sort: each pass takes the highest remaining rank. The strict > keeps
                ' the first of several equal ranks, so tied teams stay in TeamList order until
                ' AFLTieBreaker sees them. Unfilled slots rank 0, which is above the -1 start, so
                ' they sort to the end as team 0. Example: ranks 9, 11, 9 come out as 11, then the
                ' first 9, then the second 9.
                For j = 1 To 16
                    If (TempRank(j) > max) Then
                        max = TempRank(j)
                        pos = TempTeamID(j)
                        k = j
                    End If
                Next
                ' now load into AFC array in correct order
                TempAFCPodID(i) = pos
                TempAFCRank(i) = max
                ' disable this number so it won't be scanned again
                TempRank(k) = -1
            Next i

            ' TempTeamID and TempRank are reused for conference 2, so they are cleared again
            ' first.
            For i = 1 To 16
                TempTeamID(i) = 0
                TempRank(i) = 0
            Next i

            ' load teamlist array
            j = 0
            For i = 1 To League.NumTeams
                With TeamList(i)
                    If (.ConferenceID = 2) Then
                        j = j + 1
                        TempTeamID(j) = .TeamID
                        TempRank(j) = .Wins
                    End If
                End With
            Next

            ' now sort all teams by wins
            For i = 1 To 16
                ' scan array to determine the max value
                max = -1
                For j = 1 To 16
                    If (TempRank(j) > max) Then
                        max = TempRank(j)
                        pos = TempTeamID(j)
                        k = j
                    End If
                Next j
                ' now load into NFC array in correct order
                TempNFCPodID(i) = pos
                TempNFCRank(i) = max
                ' disable this number so it won't be scanned again
                TempRank(k) = -1
            Next i

            ' check for ties in all byes/top-seeds
            For i = 1 To 8
                ' Only seeds 1 to 8 are checked, each against the next one, so seed 8 can be found
                ' tied with seed 9. A zero pod ID marks an unfilled slot and is skipped.
                If TempAFCPodID(i) <> 0 Then
                    If TempAFCRank(i) = TempAFCRank(i + 1) Then
                        ' AFLTieBreaker moves a past the tied group, so the loop goes on after its
                        ' last team and does not break the same tie again from the next one.
                        a = i
                        Call AFLTieBreaker(1, i, iLg)
                        i = a
                    End If
                End If
            Next

            For i = 1 To 8
                If TempNFCPodID(i) <> 0 Then
                    If TempNFCRank(i) = TempNFCRank(i + 1) Then
                        a = i
                        Call AFLTieBreaker(2, i, iLg)
                        i = a
                    End If
                End If
            Next

            ' Six divisions: the top three slots become the best teams of three different
            ' divisions, then the top four slots are sorted again by wins.
            If NumDivs = 6 Then
                DID1 = 0
                DID2 = 0
                iMin = 0
                iMax = 0

                DID1 = TeamList(TempAFCPodID(1)).DivisionID

                ' iMin is the first seed from a division other than seed 1's. The search spans
                ' seeds 2 to Round(NumTeams/2), which is 16 for 32 teams. Setting i to that bound
                ' ends the loop after this pass. If no such seed is found, iMin stays 0 and
                ' nothing moves.
                For i = 2 To Round(League.NumTeams / 2)
                    If (TeamList(TempAFCPodID(i)).DivisionID <> DID1) Then
                        iMin = i
                        DID2 = TeamList(TempAFCPodID(i)).DivisionID
                        i = Round(League.NumTeams / 2)
                    End If
                Next

                ' iMax is the first seed in neither DID1 nor DID2. Every seed before iMin is in
                ' DID1, so when iMax is found it lies past iMin, and the move into slot 2 below
                ' does not shift it.
                For i = 3 To Round(League.NumTeams / 2)
                    If (TeamList(TempAFCPodID(i)).DivisionID <> DID1 And TeamList(TempAFCPodID(i)).DivisionID <> DID2) Then
                        iMax = i
                        i = Round(League.NumTeams / 2)
                    End If
                Next

                ' Moves the team at iMin up to slot 2 by swapping it back one place at a time,
                ' which pushes the seeds in between down one. Example: iMin = 5 swaps 4-5, then
                ' 3-4, then 2-3, giving the order 1, 5, 2, 3, 4. Slot 16 is the swap cell, so its
                ' own entry is overwritten.
                If iMin > 2 Then
                    For j = (iMin - 1) To 2 Step -1
                        TempAFCPodID(16) = TempAFCPodID(j)
                        TempAFCPodID(j) = TempAFCPodID(j + 1)
                        TempAFCPodID(j + 1) = TempAFCPodID(16)
                        TempAFCRank(16) = TempAFCRank(j)
                        TempAFCRank(j) = TempAFCRank(j + 1)
                        TempAFCRank(j + 1) = TempAFCRank(16)
                    Next
                End If

                ' The same move brings the team at iMax into slot 3. Ranks are swapped along with
                ' pod IDs, so the two arrays stay parallel.
                If iMax > 3 Then
                    For j = (iMax - 1) To 3 Step -1
                        TempAFCPodID(16) = TempAFCPodID(j)
                        TempAFCPodID(j) = TempAFCPodID(j + 1)
                        TempAFCPodID(j + 1) = TempAFCPodID(16)
                        TempAFCRank(16) = TempAFCRank(j)
                        TempAFCRank(j) = TempAFCRank(j + 1)
                        TempAFCRank(j + 1) = TempAFCRank(16)
                    Next
                End If

                ' Four bubble passes over slots 1 to 4 put them in rank order, highest first, and
                ' the strict < leaves equal ranks where they are. Slot 4 gets no division check,
                ' so a same-division team pushed down to slot 4 can climb back above a team moved
                ' up from a lower seed.
                For k = 1 To 4
                    For j = 1 To 3
                        If TempAFCRank(j) < TempAFCRank(j + 1) Then
                            TempAFCPodID(16) = TempAFCPodID(j)
                            TempAFCPodID(j) = TempAFCPodID(j + 1)
                            TempAFCPodID(j + 1) = TempAFCPodID(16)
                            TempAFCRank(16) = TempAFCRank(j)
                            TempAFCRank(j) = TempAFCRank(j + 1)
                            TempAFCRank(j + 1) = TempAFCRank(16)
                        End If
                    Next
                Next

                ' Conference 2 goes through the same steps on the NFC arrays. Its searches end by
                ' setting i to NumTeams instead of the rounded half, which also stops the loop.
                DID1 = TeamList(TempNFCPodID(1)).DivisionID

                For i = 2 To Round(League.NumTeams / 2)
                    If (TeamList(TempNFCPodID(i)).DivisionID <> DID1) Then
                        iMin = i
                        DID2 = TeamList(TempNFCPodID(i)).DivisionID
                        i = League.NumTeams
                    End If
                Next

                For i = 3 To Round(League.NumTeams / 2)
                    If (TeamList(TempNFCPodID(i)).DivisionID <> DID1 And TeamList(TempNFCPodID(i)).DivisionID <> DID2) Then
                        iMax = i
                        i = League.NumTeams
                    End If
                Next

                If iMin > 2 Then
                    For j = (iMin - 1) To 2 Step -1
                        TempNFCPodID(16) = TempNFCPodID(j)
                        TempNFCPodID(j) = TempNFCPodID(j + 1)
                        TempNFCPodID(j + 1) = TempNFCPodID(16)
                        TempNFCRank(16) = TempNFCRank(j)
                        TempNFCRank(j) = TempNFCRank(j + 1)
                        TempNFCRank(j + 1) = TempNFCRank(16)
                    Next
                End If

                If iMax > 3 Then
                    For j = (iMax - 1) To 3 Step -1
                        TempNFCPodID(16) = TempNFCPodID(j)
                        TempNFCPodID(j) = TempNFCPodID(j + 1)
                        TempNFCPodID(j + 1) = TempNFCPodID(16)
                        TempNFCRank(16) = TempNFCRank(j)
                        TempNFCRank(j) = TempNFCRank(j + 1)
                        TempNFCRank(j + 1) = TempNFCRank(16)
                    Next
                End If

                For k = 1 To 4
                    For j = 1 To 3
                        If TempNFCRank(j) < TempNFCRank(j + 1) Then
                            TempNFCPodID(16) = TempNFCPodID(j)
                            TempNFCPodID(j) = TempNFCPodID(j + 1)
                            TempNFCPodID(j + 1) = TempNFCPodID(16)
                            TempNFCRank(16) = TempNFCRank(j)
                            TempNFCRank(j) = TempNFCRank(j + 1)
                            TempNFCRank(j + 1) = TempNFCRank(16)
                        End If
                    Next
                Next

            ElseIf NumDivs = 4 Then
                ' Four divisions: if seed 2 shares seed 1's division, the first seed from another
                ' division moves up to slot 2 and the seeds in between shift down one. Only pod
                ' IDs move; the rank arrays keep the sorted order. Example: seeds 1 to 3 from one
                ' division and seed 4 from another become 1, 4, 2, 3.
                curmin = False
                DID1 = TeamList(TempAFCPodID(1)).DivisionID
                j = 2

                Do Until curmin
                    ' The three branches cover every case for slot j. A different division at slot
                    ' 2 ends the loop with no change, the same division moves on to the next slot,
                    ' and a different division further down triggers the move.
                    If ((TeamList(TempAFCPodID(j)).DivisionID <> DID1) And j = 2) Then
                        ' the division containing the #1 seed is correct
                        curmin = True
                    ElseIf ((TeamList(TempAFCPodID(j)).DivisionID = DID1)) Then
                        ' still searching
                        curmin = False
                    ElseIf ((TeamList(TempAFCPodID(j)).DivisionID <> DID1) And j > 2) Then
                        ' switch places the divisions
                        curmin = True
                        ' store teams from 1 to j
                        Top6(2) = TempAFCPodID(j)
                        ' Top6 is scratch here: slot 2 holds the team found, and slots 3 to j hold
                        ' the old seeds 2 to j-1.
                        For i = 3 To j
                            Top6(i) = TempAFCPodID(i - 1)
                        Next
                        ' The copy after the branches reads TempAFCPodID, so the new order is put back
                        ' there.
                        For i = 2 To j
                            TempAFCPodID(i) = Top6(i)
                        Next
                    End If

                    j = j + 1
                Loop

                curmin = False
                DID1 = TeamList(TempNFCPodID(1)).DivisionID
                j = 2

                ' The same search runs for conference 2, with Bottom6 as scratch.
                Do Until curmin
                    If ((TeamList(TempNFCPodID(j)).DivisionID <> DID1) And j = 2) Then
                        ' the division containing the #1 seed is correct
                        curmin = True
                    ElseIf ((TeamList(TempNFCPodID(j)).DivisionID = DID1)) Then
                        ' still searching
                        curmin = False
                    ElseIf ((TeamList(TempNFCPodID(j)).DivisionID <> DID1) And j > 2) Then
                        ' switch places the divisions
                        curmin = True
                        ' store teams from 1 to j
                        Bottom6(2) = TempNFCPodID(j)
                        For i = 3 To j
                            Bottom6(i) = TempNFCPodID(i - 1)
                        Next
                        For i = 2 To j
                            TempNFCPodID(i) = Bottom6(i)
                        Next
                    End If

                    j = j + 1
                Loop

            End If

            ' This copy runs after either division branch, which both leave their order in the Temp
            ' arrays, and fills both pod arrays with the top eight of each conference in final order.
            For i = 1 To 8
                Top6(i) = TempAFCPodID(i)
                Bottom6(i) = TempNFCPodID(i)
            Next


        ElseIf iLg = 2 Then
            ' load array
            j = 0

            ' League 2 always takes the 16 teams in TeamList slots 33 to 48, ranked by wins, with
            ' no conference filter.
            For i = 33 To 48
                j = j + 1
                TempTeamID(j) = TeamList(i).TeamID
                TempRank(j) = TeamList(i).Wins
            Next

            For i = 1 To 16
                ' scan array to determine the max value
                max = -1
                For j = 1 To 16
                    If (TempRank(j) > max) Then
                        max = TempRank(j)
                        pos = TempTeamID(j)
                        k = j
                    End If
                Next j

                ' now load into AFC array in correct order
                TempAFCPodID(i) = pos
                TempAFCRank(i) = max
                ' disable this number so it won't be scanned again
                TempRank(k) = -1
            Next i

            ' check for ties in all byes/top-seeds
            For i = 1 To 6
                ' Ties are checked only for seeds 1 to 6, comparing each with the next, so seed 6
                ' can be tied with seed 7.
                If (TempAFCPodID(i) <> 0) Then
                    If (TempAFCRank(i) = TempAFCRank(i + 1)) Then
                        a = i
                        Call AFLTieBreaker(1, i, iLg)
                        i = a
                    End If
                End If
            Next

            ' Initialize sets NumDivs to 3 for league 2, so this runs the same three-division
            ' placement as the six-division case, except that the searches cover all 16 seeds.
            If NumDivs = 3 Then
                DID1 = 0
                DID2 = 0
                iMin = 0
                iMax = 0

                DID1 = TeamList(TempAFCPodID(1)).DivisionID

                For i = 2 To 16
                    If (TeamList(TempAFCPodID(i)).DivisionID <> DID1) Then
                        iMin = i
                        DID2 = TeamList(TempAFCPodID(i)).DivisionID
                        i = 16
                    End If
                Next

                For i = 3 To 16
                    If (TeamList(TempAFCPodID(i)).DivisionID <> DID1 And TeamList(TempAFCPodID(i)).DivisionID <> DID2) Then
                        iMax = i
                        i = 16
                    End If
                Next

                If iMin > 2 Then
                    For j = iMin - 1 To 2 Step -1
                        TempAFCPodID(16) = TempAFCPodID(j)
                        TempAFCPodID(j) = TempAFCPodID(j + 1)
                        TempAFCPodID(j + 1) = TempAFCPodID(16)
                        TempAFCRank(16) = TempAFCRank(j)
                        TempAFCRank(j) = TempAFCRank(j + 1)
                        TempAFCRank(j + 1) = TempAFCRank(16)
                    Next
                End If

                If iMax > 3 Then
                    For j = iMax - 1 To 3 Step -1
                        TempAFCPodID(16) = TempAFCPodID(j)
                        TempAFCPodID(j) = TempAFCPodID(j + 1)
                        TempAFCPodID(j + 1) = TempAFCPodID(16)
                        TempAFCRank(16) = TempAFCRank(j)
                        TempAFCRank(j) = TempAFCRank(j + 1)
                        TempAFCRank(j + 1) = TempAFCRank(16)
                    Next
                End If

                For k = 1 To 4
                    For j = 1 To 3
                        If TempAFCRank(j) < TempAFCRank(j + 1) Then
                            TempAFCPodID(16) = TempAFCPodID(j)
                            TempAFCPodID(j) = TempAFCPodID(j + 1)
                            TempAFCPodID(j + 1) = TempAFCPodID(16)
                            TempAFCRank(16) = TempAFCRank(j)
                            TempAFCRank(j) = TempAFCRank(j + 1)
                            TempAFCRank(j + 1) = TempAFCRank(16)
                        End If
                    Next
                Next
            End If

            ' Only six seeds are passed on for league 2, and Top6 slots 7 and 8 are left as they
            ' were.
            For i = 1 To 6
                Top6(i) = TempAFCPodID(i)
            Next

        ElseIf iLg >= 3 Then

            j = 0

            ' Each league from 3 up owns eight consecutive TeamList slots: league 3 takes 49 to
            ' 56, league 4 takes 57 to 64, and league 11 takes 113 to 120.
            Dim start As Short = ((iLg - 3) * 8) + 49
            Dim fin As Short = ((iLg - 2) * 8) + 48

            For i = start To fin
                j = j + 1
                TempTeamID(j) = TeamList(i).TeamID
                ' These leagues are ranked by division wins rather than total wins.
                TempRank(j) = TeamList(i).DivWins
            Next

            ' Only the eight loaded entries are sorted; slots 9 to 16 stay zero from the clear at
            ' the start.
            For i = 1 To 8
                ' scan array to determine the max value
                max = -1
                For j = 1 To 8
                    If (TempRank(j) > max) Then
                        max = TempRank(j)
                        pos = TempTeamID(j)
                        k = j
                    End If
                Next j

                ' now load into AFC array in correct order
                TempAFCPodID(i) = pos
                TempAFCRank(i) = max
                ' disable this number so it won't be scanned again
                TempRank(k) = -1
            Next i

            ' check for ties in all byes/top-seeds
            For i = 1 To 4
                ' Ties are checked for seeds 1 to 4, comparing as far as seed 5, and no division
                ' reorder follows for these leagues.
                If (TempAFCPodID(i) <> 0) Then
                    If (TempAFCRank(i) = TempAFCRank(i + 1)) Then
                        a = i
                        Call AFLTieBreaker(1, i, iLg)
                        i = a
                    End If
                End If
            Next

            ' The top four seeds go into Top6 for PickSeeds.
            For i = 1 To 4
                Top6(i) = TempAFCPodID(i)
            Next

        End If

        ' find intra-conference playoff schedule
        PickSeeds(iLg)

    End Sub


End Class
