' Reorders tied teams in the playoff ranking by rewriting the team IDs in TempAFCPodID or
' TempNFCPodID in place. AFLTieBreaker first counts how many ranks equal the rank at position i,
' which gives the group size f, and treats positions i to i+f-1 as that group. A pair goes to a
' head-to-head count over schedule entries. A larger group, or a pair that split its meetings,
' goes through a cascade of selection passes over season totals. Each stage either writes a
' complete descending order or, on any equal value, leaves the group untouched and hands it to the
' next stage. The method shares TempAFCRank, TempNFCRank, ScheduleList, TeamList and the counter a
' with the rest of the class, and advances a by f - 1.
Partial Public Class CPlayoffScheduleMaker

    ''' <summary>
    ''' Orders one group of tied teams that starts at position i. When iConf = 1 it works on
    ''' TempAFCRank and TempAFCPodID; any other iConf uses TempNFCRank and TempNFCPodID. iLeague chooses the
    ''' scope and the tiebreakers that follow. Any iLeague other than 1, 2 or 3 changes nothing, not even a.
    ''' </summary>
    Private Sub AFLTieBreaker(ByVal iConf As Short, ByVal i As Short, ByVal iLeague As Short)

        ' h and g have two roles: first the head-to-head win counts for a pair, then the best
        ' value found so far and its position inside each selection pass.
        Dim h As Short
        Dim f As Short
        Dim g As Short

        ' k sets how many rank entries are scanned when iLeague = 1.
        Dim k As Short

        ' b, c, d and p are Object, so each For loop takes its numeric type from its bounds; with
        ' k / 2 as a limit b runs as a Double.
        Dim b As Object
        Dim c As Object
        Dim d As Object
        Dim p As Object
        ' y is the candidate's position within the group, so s(y) belongs to the team at
        ' TempAFCPodID(i + y - 1) or TempNFCPodID(i + y - 1).
        Dim y As Short

        ' s holds one value per group member in s(1) to s(f) for the stage in progress; only
        ' indexes up to 10 exist, so a group larger than 10 would run past the array.
        Dim s() As Short
        ReDim s(10)
        ' tt collects team IDs in the order picked, best first in tt(1); ReDim fills it with
        ' zeros, so a team ID of 0 would read as already placed.
        Dim tt() As Short
        ReDim tt(10)
        ' switch = True means the current step settled the whole group's order, and False passes
        ' the group on to the next stage. Because it starts False, a group of one (f = 1) still
        ' reaches the later stages.
        Dim switch As Boolean
        switch = False
        ' f starts at 1 for team i itself, and every other equal rank found adds one, so f ends as
        ' the size of the tied group.
        f = 1
        h = 0
        g = 0

        'Check to see whether there are teams still tied
        If iLeague = 1 Then
            ' With 32 teams, k / 2 = 16, so one conference's 16 rank entries are scanned.
            k = League.NumTeams
            If iConf = 1 Then

                ' Every equal rank in the range counts, not only neighbours, yet the steps below
                ' only touch positions i to i+f-1, so the tied teams are expected to sit next to
                ' each other starting at i.
                For b = 1 To (k / 2)
                    If TempAFCRank(b) = TempAFCRank(i) And i <> b Then
                        f = f + 1
                    End If
                Next b
                ' The head-to-head count runs only for an exact pair. A group of three or more
                ' skips it and reaches the stages below with switch still False.
                If f = 2 Then

                    ' h counts wins of TempAFCPodID(i) over TempAFCPodID(i + 1), and g counts wins the other way.
                    ' Games are matched in both home and away directions over schedule entries 134
                    ' to 303.
                    For d = 134 To 303
                        ' One schedule entry can hold several games, so each item in
                        ' ScheduleList(d) is tested for both pairings.
                        For c = 1 To ScheduleList(d).Count
                            If ScheduleList(d).Item(c).Home = TempAFCPodID(i) And ScheduleList(d).Item(c).Visitor = TempAFCPodID(i + 1) Then

                                ' An equal score fails the > test, so a tied game counts as a win
                                ' for the visitor: 17-17 with TempAFCPodID(i) at home adds one to
                                ' g.
                                If ScheduleList(d).Item(c).HomeScore > ScheduleList(d).Item(c).VisitorScore Then
                                    h = h + 1
                                Else
                                    g = g + 1
                                End If

                            ElseIf ScheduleList(d).Item(c).Home = TempAFCPodID(i + 1) And ScheduleList(d).Item(c).Visitor = TempAFCPodID(i) Then
                                If ScheduleList(d).Item(c).HomeScore > ScheduleList(d).Item(c).VisitorScore Then
                                    g = g + 1
                                Else
                                    h = h + 1
                                End If
                            End If
                        Next c
                    Next d

                    ' Example: team i won 24-17 at home and lost 20-13 on the road, giving h = 1
                    ' and g = 1, so switch is False and the pair goes on to the conference-wins
                    ' stage with f = 2. When h > g the pair is already in the right order.
                    If h > g Then
                        switch = True
                    ElseIf h < g Then
                        ' TempAFCPodID(i + 1) won more meetings, so the two trade places.
                        switch = True
                        Dim ts As Short
                        ts = TempAFCPodID(i)
                        TempAFCPodID(i) = TempAFCPodID(i + 1)
                        TempAFCPodID(i + 1) = ts
                    Else
                        switch = False
                    End If
                End If
            Else
                ' Same count as above, using TempNFCRank to find the group.
                For b = 1 To (k / 2)
                    If TempNFCRank(b) = TempNFCRank(i) And i <> b Then
                        f = f + 1
                    End If
                Next b
                If f = 2 Then

                    ' Same schedule range, 134 to 303, as the iConf = 1 branch.
                    For d = 134 To 303
                        For c = 1 To ScheduleList(d).Count
                            If ScheduleList(d).Item(c).Home = TempNFCPodID(i) And ScheduleList(d).Item(c).Visitor = TempNFCPodID(i + 1) Then

                                If ScheduleList(d).Item(c).HomeScore > ScheduleList(d).Item(c).VisitorScore Then
                                    h = h + 1
                                Else
                                    g = g + 1
                                End If

                            ElseIf ScheduleList(d).Item(c).Home = TempNFCPodID(i + 1) And ScheduleList(d).Item(c).Visitor = TempNFCPodID(i) Then
                                If ScheduleList(d).Item(c).HomeScore > ScheduleList(d).Item(c).VisitorScore Then
                                    g = g + 1
                                Else
                                    h = h + 1
                                End If
                            End If
                        Next c
                    Next d
                    ' Same head-to-head result handling as the iConf = 1 branch, applied to TempNFCPodID.
                    If h > g Then
                        switch = True
                    ElseIf h < g Then
                        switch = True
                        Dim ts As Short
                        ts = TempNFCPodID(i)
                        TempNFCPodID(i) = TempNFCPodID(i + 1)
                        TempNFCPodID(i + 1) = ts
                    Else
                        switch = False
                    End If
                End If
            End If

            'This will be used to break ties of division winners

            If iConf = 1 Then
                ' The stages run for f > 2, for a pair whose head-to-head count was equal, and
                ' also when f = 1, because switch was never set then. With one team each pass has
                ' a single candidate.
                If f > 2 Or switch = False Then
                    For b = 0 To f - 1
                        ' s(1) belongs to the team at position i and s(f) to the team at i+f-1,
                        ' matching the position arithmetic used in the passes.
                        s(b + 1) = TeamList.Item(TempAFCPodID(i + b)).ConfWins
                    Next b


                    ' Each pass p picks the highest s among teams not yet in tt and stores that
                    ' team in tt(p), giving a descending order. A value has to beat the running
                    ' best h, which starts at -1, so a zero value can still be picked.
                    ' Each stage starts as a break of the tie, and an equal value below sets switch
                    ' back to False.
                    switch = True
                    ' p is Object; setting p = f inside a pass lets Next p end the loop after that
                    ' pass finishes.
                    For p = 1 To f
                        h = -1
                        g = 0
                        For y = 1 To f
                            ' A declaration with an initializer resets tie to True for every y. It
                            ' stays True only when the team at this position is not yet in tt,
                            ' which means it can still be picked.
                            Dim tie As Boolean = True
                            If s(y) > h Then
                                ' All 10 slots of tt are scanned, including the zero slots not yet
                                ' filled.
                                For b = 1 To 10

                                    If TempAFCPodID(i + (y - 1)) = tt(b) Then

                                        tie = False
                                    End If
                                Next b
                                If tie = True Then
                                    h = s(y)
                                    g = y
                                End If
                            ElseIf s(y) = h Then
                                ' Any value equal to the best unplaced candidate stops the whole
                                ' stage, even when the tie is for a lower place. For s = 9, 5, 5
                                ' the 9 is placed first, the two 5s then stop the stage, and
                                ' nothing from this stage is written back. Setting y and p to f
                                ' ends both loops, but the tt(p) line below still runs once for
                                ' this pass.
                                switch = False
                                y = f
                                p = f
                            End If
                        Next y
                        ' Example: with s = 7, 9, 4, pass 1 picks y = 2, pass 2 picks y = 1 and
                        ' pass 3 picks y = 3, so tt holds the IDs from positions i+1, i and i+2.
                        tt(p) = TempAFCPodID(i + (g - 1))
                    Next p

                    ' A fully ordered tt is copied back only when no equal value was met.
                    ' Otherwise the group keeps the order it had before this stage.
                    If switch = True Then
                        For b = 0 To f - 1
                            TempAFCPodID(i + b) = tt(b + 1)
                        Next b
                    Else
                        'This only happens if teams are still tied after conference wins
                        For b = 0 To f - 1
                            ' Division wins replace the conference wins in s(1) to s(f) for the
                            ' same positions; entries beyond f are not used.
                            s(b + 1) = TeamList.Item(TempAFCPodID(i + b)).DivWins
                        Next b

                        ' tt still holds the teams that the stage before placed until its tie, so it
                        ' is emptied first.
                        ReDim tt(10)
                        ' The new stage starts out as a break of the tie again; only an equal
                        ' value in its own passes resets switch to False.
                        switch = True
                        For p = 1 To f
                            h = -1
                            g = 0
                            For y = 1 To f
                                Dim tie As Boolean = True
                                If s(y) > h Then
                                    For b = 1 To 10
                                        If TempAFCPodID(i + (y - 1)) = tt(b) Then
                                            tie = False
                                        End If
                                    Next b
                                    If tie = True Then
                                        h = s(y)
                                        g = y
                                    End If
                                ElseIf s(y) = h Then
                                    switch = False
                                    y = f
                                    p = f
                                End If
                            Next y
                            tt(p) = TempAFCPodID(i + (g - 1))
                        Next p
                        ' A division-wins order is written only if it is complete; otherwise the
                        ' group moves on to points.
                        If switch = True Then
                            For b = 0 To f - 1
                                TempAFCPodID(i + b) = tt(b + 1)
                            Next b
                        Else
                            'This only happens if teams are still tied after conference and division wins
                            For b = 0 To f - 1
                                ' Each team's points total is reset before summing, so s no longer
                                ' holds division wins for that team.
                                s(b + 1) = 0


                                For d = 134 To 303
                                    For c = 1 To ScheduleList(d).Count
                                        ' Only the team's own points are added: HomeScore when it
                                        ' is at home, VisitorScore when it is away. Points allowed
                                        ' are not counted, so 24 scored at home plus 10 on the
                                        ' road gives 34. s is Short, so a total above 32767 raises
                                        ' an overflow.
                                        If ScheduleList(d).Item(c).Home = TempAFCPodID(i + b) Then
                                            s(b + 1) = s(b + 1) + ScheduleList(d).Item(c).HomeScore
                                        ElseIf ScheduleList(d).Item(c).Visitor = TempAFCPodID(i + b) Then
                                            s(b + 1) = s(b + 1) + ScheduleList(d).Item(c).VisitorScore
                                        End If
                                    Next c
                                Next d


                            Next b


                            ' The selection passes for points are the same as those for the two
                            ' earlier stages.
                            ReDim tt(10)
                            switch = True
                            For p = 1 To f
                                h = -1
                                g = 0
                                For y = 1 To f
                                    Dim tie As Boolean = True
                                    If s(y) > h Then
                                        For b = 1 To 10
                                            If TempAFCPodID(i + (y - 1)) = tt(b) Then
                                                tie = False
                                            End If
                                        Next b
                                        If tie = True Then
                                            h = s(y)
                                            g = y
                                        End If
                                    ElseIf s(y) = h Then
                                        switch = False
                                        y = f
                                        p = f
                                    End If
                                Next y
                                tt(p) = TempAFCPodID(i + (g - 1))
                            Next p

                            ' No stage follows points. If points are still equal, positions i to
                            ' i+f-1 keep the order they had when the method was called.
                            If switch = True Then
                                For b = 0 To f - 1
                                    TempAFCPodID(i + b) = tt(b + 1)
                                Next b
                            End If

                        End If

                    End If
                End If
            Else

                ' Same stages as the iConf = 1 branch (conference wins, then division wins, then
                ' points), applied to TempNFCPodID.
                If f > 2 Or switch = False Then
                    ' Same first stage as the iConf = 1 branch, reading ConfWins for TempNFCPodID.
                    For b = 0 To f - 1
                        s(b + 1) = TeamList.Item(TempNFCPodID(i + b)).ConfWins
                    Next b


                    switch = True
                    For p = 1 To f
                        h = -1
                        g = 0
                        For y = 1 To f
                            Dim tie As Boolean = True
                            If s(y) > h Then
                                For b = 1 To 10

                                    If TempNFCPodID(i + (y - 1)) = tt(b) Then

                                        tie = False
                                    End If
                                Next b
                                If tie = True Then
                                    h = s(y)
                                    g = y
                                End If
                            ElseIf s(y) = h Then
                                switch = False
                                y = f
                                p = f
                            End If
                        Next y
                        tt(p) = TempNFCPodID(i + (g - 1))
                    Next p

                    If switch = True Then
                        For b = 0 To f - 1
                            TempNFCPodID(i + b) = tt(b + 1)
                        Next b
                    Else
                        'This only happens if teams are still tied after conference wins
                        For b = 0 To f - 1
                            ' Division wins for the NFC group, reached only after conference wins
                            ' left an equal value.
                            s(b + 1) = TeamList.Item(TempNFCPodID(i + b)).DivWins
                        Next b

                        ' The conference-wins passes may have filled tt up to its tie, so it is
                        ' emptied before these passes.
                        ReDim tt(10)
                        switch = True
                        For p = 1 To f
                            h = -1
                            g = 0
                            For y = 1 To f
                                Dim tie As Boolean = True
                                If s(y) > h Then
                                    For b = 1 To 10
                                        If TempNFCPodID(i + (y - 1)) = tt(b) Then
                                            tie = False
                                        End If
                                    Next b
                                    If tie = True Then
                                        h = s(y)
                                        g = y
                                    End If
                                ElseIf s(y) = h Then
                                    switch = False
                                    y = f
                                    p = f
                                End If
                            Next y
                            tt(p) = TempNFCPodID(i + (g - 1))
                        Next p
                        If switch = True Then
                            For b = 0 To f - 1
                                TempNFCPodID(i + b) = tt(b + 1)
                            Next b
                        Else
                            'This only happens if teams are still tied after conference and division wins
                            For b = 0 To f - 1
                                ' Same points total as the AFC branch: the team's own score over
                                ' entries 134 to 303.
                                s(b + 1) = 0


                                For d = 134 To 303
                                    For c = 1 To ScheduleList(d).Count
                                        If ScheduleList(d).Item(c).Home = TempNFCPodID(i + b) Then
                                            s(b + 1) = s(b + 1) + ScheduleList(d).Item(c).HomeScore
                                        ElseIf ScheduleList(d).Item(c).Visitor = TempNFCPodID(i + b) Then
                                            s(b + 1) = s(b + 1) + ScheduleList(d).Item(c).VisitorScore
                                        End If
                                    Next c
                                Next d


                            Next b


                            ' tt is emptied again because the division-wins passes may have filled
                            ' it.
                            ReDim tt(10)
                            switch = True
                            For p = 1 To f
                                h = -1
                                g = 0
                                For y = 1 To f
                                    Dim tie As Boolean = True
                                    If s(y) > h Then
                                        For b = 1 To 10
                                            If TempNFCPodID(i + (y - 1)) = tt(b) Then
                                                tie = False
                                            End If
                                        Next b
                                        If tie = True Then
                                            h = s(y)
                                            g = y
                                        End If
                                    ElseIf s(y) = h Then
                                        switch = False
                                        y = f
                                        p = f
                                    End If
                                Next y
                                tt(p) = TempNFCPodID(i + (g - 1))
                            Next p

                            ' As in the AFC branch, a group still equal after points is left in
                            ' place.
                            If switch = True Then
                                For b = 0 To f - 1
                                    TempNFCPodID(i + b) = tt(b + 1)
                                Next b
                            End If

                        End If

                    End If
                End If
            End If
            ' a moves past the extra positions this group covers. A three-team group adds 2, and
            ' an untied team (f = 1) adds 0.
            a = a + f - 1
        ElseIf iLeague = 2 Then


            ' This scope always scans 16 entries. Only iConf = 1 is handled: head-to-head, then
            ' division wins, then points, with conference wins not used. For any other iConf, f stays
            ' 1 and a does not change.
            k = 16
            If iConf = 1 Then
                ' The scan here is fixed at 16 entries instead of depending on League.NumTeams.
                For b = 1 To 16
                    If TempAFCRank(b) = TempAFCRank(i) And i <> b Then
                        f = f + 1
                    End If
                Next b
                If f = 2 Then

                    ' The head-to-head schedule range here is the same as for iLeague = 1.
                    For d = 134 To 303
                        For c = 1 To ScheduleList(d).Count

                            If ScheduleList(d).Item(c).Home = TempAFCPodID(i) And ScheduleList(d).Item(c).Visitor = TempAFCPodID(i + 1) Then

                                If ScheduleList(d).Item(c).HomeScore > ScheduleList(d).Item(c).VisitorScore Then
                                    h = h + 1
                                Else
                                    g = g + 1
                                End If

                            ElseIf ScheduleList(d).Item(c).Home = TempAFCPodID(i + 1) And ScheduleList(d).Item(c).Visitor = TempAFCPodID(i) Then
                                If ScheduleList(d).Item(c).HomeScore > ScheduleList(d).Item(c).VisitorScore Then
                                    g = g + 1
                                Else
                                    h = h + 1
                                End If
                            End If
                        Next c
                    Next d

                    If h > g Then
                        switch = True
                    ElseIf h < g Then
                        switch = True
                        Dim ts As Short
                        ts = TempAFCPodID(i)
                        TempAFCPodID(i) = TempAFCPodID(i + 1)
                        TempAFCPodID(i + 1) = ts
                    Else
                        switch = False
                    End If
                End If
            End If


            If iConf = 1 Then
                ' As in iLeague = 1, a group of one also reaches this block because switch is
                ' still False.
                If f > 2 Or switch = False Then

                    For b = 0 To f - 1
                        ' Division wins are the first stage in this scope. tt has not been written
                        ' yet, so no ReDim is needed before these passes.
                        s(b + 1) = TeamList.Item(TempAFCPodID(i + b)).DivWins
                    Next b
                    switch = True
                    For p = 1 To f
                        h = -1
                        g = 0
                        For y = 1 To f
                            Dim tie As Boolean = True
                            If s(y) > h Then
                                For b = 1 To 10
                                    If TempAFCPodID(i + (y - 1)) = tt(b) Then
                                        tie = False
                                    End If
                                Next b
                                If tie = True Then
                                    h = s(y)
                                    g = y
                                End If
                            ElseIf s(y) = h Then
                                switch = False
                                y = f
                                p = f
                            End If
                        Next y
                        tt(p) = TempAFCPodID(i + (g - 1))
                    Next p

                    If switch = True Then
                        For b = 0 To f - 1
                            TempAFCPodID(i + b) = tt(b + 1)
                        Next b
                    Else
                        For b = 0 To f - 1
                            ' Points are summed with the same home and away rule as the other
                            ' scopes, over entries 134 to 303.
                            s(b + 1) = 0


                            For d = 134 To 303
                                For c = 1 To ScheduleList(d).Count
                                    If ScheduleList(d).Item(c).Home = TempAFCPodID(i + b) Then
                                        s(b + 1) = s(b + 1) + ScheduleList(d).Item(c).HomeScore
                                    ElseIf ScheduleList(d).Item(c).Visitor = TempAFCPodID(i + b) Then
                                        s(b + 1) = s(b + 1) + ScheduleList(d).Item(c).VisitorScore
                                    End If
                                Next c
                            Next d


                        Next b


                        ' The division-wins passes may have filled tt, so it is cleared before the
                        ' points passes.
                        ReDim tt(10)
                        switch = True
                        For p = 1 To f
                            h = -1
                            g = 0
                            For y = 1 To f
                                Dim tie As Boolean = True
                                If s(y) > h Then
                                    For b = 1 To 10
                                        If TempAFCPodID(i + (y - 1)) = tt(b) Then
                                            tie = False
                                        End If
                                    Next b
                                    If tie = True Then
                                        h = s(y)
                                        g = y
                                    End If
                                ElseIf s(y) = h Then
                                    switch = False
                                    y = f
                                    p = f
                                End If
                            Next y
                            tt(p) = TempAFCPodID(i + (g - 1))
                        Next p

                        ' A points order is written only when every value differs; a remaining tie
                        ' leaves the group unchanged.
                        If switch = True Then
                            For b = 0 To f - 1
                                TempAFCPodID(i + b) = tt(b + 1)
                            Next b
                        End If

                    End If
                End If
            End If
            ' a advances by f - 1 here too; for any iConf other than 1, f stays 1 and a is
            ' unchanged.
            a = a + f - 1
        ElseIf iLeague = 3 Then
            ' This scope scans 8 entries. For iConf = 1 it uses only head-to-head and then points
            ' scored.
            k = 8
            If iConf = 1 Then
                ' The scan is fixed at 8 rank entries.
                For b = 1 To 8
                    If TempAFCRank(b) = TempAFCRank(i) And i <> b Then
                        f = f + 1
                    End If
                Next b
                If f = 2 Then

                    ' The head-to-head scan in this scope runs over entries 134 to 328, wider than
                    ' the 134 to 303 used for points below and in the other scopes.
                    For d = 134 To 328
                        For c = 1 To ScheduleList(d).Count

                            If ScheduleList(d).Item(c).Home = TempAFCPodID(i) And ScheduleList(d).Item(c).Visitor = TempAFCPodID(i + 1) Then

                                If ScheduleList(d).Item(c).HomeScore > ScheduleList(d).Item(c).VisitorScore Then
                                    h = h + 1
                                Else
                                    g = g + 1
                                End If

                            ElseIf ScheduleList(d).Item(c).Home = TempAFCPodID(i + 1) And ScheduleList(d).Item(c).Visitor = TempAFCPodID(i) Then
                                If ScheduleList(d).Item(c).HomeScore > ScheduleList(d).Item(c).VisitorScore Then
                                    g = g + 1
                                Else
                                    h = h + 1
                                End If
                            End If
                        Next c
                    Next d

                    If h > g Then
                        switch = True
                    ElseIf h < g Then
                        switch = True
                        Dim ts As Short
                        ts = TempAFCPodID(i)
                        TempAFCPodID(i) = TempAFCPodID(i + 1)
                        TempAFCPodID(i + 1) = ts
                    Else
                        switch = False
                    End If
                End If
            End If

            If iConf = 1 Then
                ' With no win totals in this scope, points are the only stage after head-to-head;
                ' it also runs when f = 1.
                If f > 2 Or switch = False Then

                    For b = 0 To f - 1
                        s(b + 1) = 0


                        ' Each team's own points are summed over entries 134 to 303, HomeScore at
                        ' home and VisitorScore away.
                        For d = 134 To 303
                            For c = 1 To ScheduleList(d).Count
                                If ScheduleList(d).Item(c).Home = TempAFCPodID(i + b) Then
                                    s(b + 1) = s(b + 1) + ScheduleList(d).Item(c).HomeScore
                                ElseIf ScheduleList(d).Item(c).Visitor = TempAFCPodID(i + b) Then
                                    s(b + 1) = s(b + 1) + ScheduleList(d).Item(c).VisitorScore
                                End If
                            Next c
                        Next d


                    Next b


                    ' tt is still all zeros in this scope, so the passes start without a ReDim.
                    switch = True
                    For p = 1 To f
                        h = -1
                        g = 0
                        For y = 1 To f
                            Dim tie As Boolean = True
                            If s(y) > h Then
                                For b = 1 To 10
                                    If TempAFCPodID(i + (y - 1)) = tt(b) Then
                                        tie = False
                                    End If
                                Next b
                                If tie = True Then
                                    h = s(y)
                                    g = y
                                End If
                            ElseIf s(y) = h Then
                                switch = False
                                y = f
                                p = f
                            End If
                        Next y
                        tt(p) = TempAFCPodID(i + (g - 1))
                    Next p

                    ' When points are equal anywhere in the group, nothing is written and the
                    ' group keeps its current order.
                    If switch = True Then
                        For b = 0 To f - 1
                            TempAFCPodID(i + b) = tt(b + 1)
                        Next b
                    End If

                End If
            End If


            ' a advances by f - 1 as in the other scopes, so an untied team leaves it unchanged.
            a = a + f - 1
        End If

    End Sub

End Class
