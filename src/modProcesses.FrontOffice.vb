' Fills empty general manager posts for computer-run clubs. It works through three team ranges in
' turn: teams 1 to league.NumTeams, then teams 33 to 48, then, unless league.IgnoreForeign is set,
' teams 49 to 120. Within each range teams are ordered by wins, most first, so stronger clubs get
' first pick. A vacancy goes to the best-scoring eligible non-human GM; failing that, to the
' team's first coach, the first free GM, or a random free non-player with little experience. Each
' hire sets both the team's GMID and the person's TeamID and adds a transaction to
' TransactionList.
Partial Module modProcesses

    Public Sub AIFrontOfficeMoves()
        Dim i As Short
        ' x holds each team's wins and t the matching team ID in the same slot. Swaps keep the two
        ' arrays paired, and the size of 120 covers the last range, 49 to 120.
        Dim x(120) As Short, t(120) As Short
        Dim n As Short
        Dim s As String
        Dim y As Short, z As Short, b As Short, q As Short
        Dim bln As Boolean
        Dim oTrans As New clsTransaction

        'reorder teams
        For i = 1 To league.NumTeams
            x(i) = TeamList.Item(i).Wins
            t(i) = TeamList.Item(i).TeamID
        Next i
        ' Bubble sort into descending wins. Each pass swaps neighbours where the later team has
        ' more wins, so wins 5, 9, 7 become 9, 7, 5. Because the test is strict, tied teams keep
        ' their original order.
        For i = 1 To league.NumTeams
            For y = 1 To league.NumTeams - 1
                If x(y) < x(y + 1) Then
                    n = x(y)
                    x(y) = x(y + 1)
                    x(y + 1) = n
                    n = t(y)
                    t(y) = t(y + 1)
                    t(y + 1) = n
                End If
            Next y
        Next i

        For i = 1 To league.NumTeams
            ' Only teams with no GM are handled. Teams that already have one are passed over.
            If TeamList.Item(t(i)).GMID = 0 Then
                ' z holds the best candidate's NonPlayerID and q that candidate's score. Since q
                ' starts at 0 and the test below is strict, a candidate scoring 0 or less is never
                ' picked.
                z = 0 : q = 0
                For y = 1 To NonPlayerList.Count
                    ' Candidates must be computer-run GMs whose GetChancesLeft for this team is
                    ' not negative. They must also be unattached or currently running a team
                    ' numbered 33 to 48.
                    If NonPlayerList.Item(y).IsHuman = False And NonPlayerList.Item(y).IsGM = True And NonPlayerList.Item(y).GetChancesLeft(t(i)) >= 0 And (NonPlayerList.Item(y).TeamID = 0 Or (NonPlayerList.Item(y).TeamID > 32 And NonPlayerList.Item(y).TeamID <= 48)) Then
                        With NonPlayerList.Item(y)
                            ' Score is the three evaluations plus weighted career record. For
                            ' example, Def 50, Off 60 and Pot 40 with 2 playoffs, 1 title and 3
                            ' winning seasons gives 150 + 30 + 30 + 15 = 225.
                            b = .GetEvalDef(1) + .GetEvalOff(1) + .GetEvalPot(1) + (.GMPlayoffs * 15) + (.GMTitles * 30) + (.GMWinSeasons * 5)
                            ' Strict greater-than means the first candidate reached wins a tie.
                            If b > q Then z = .NonPlayerID : q = b
                        End With
                    End If
                Next y
                If z > 0 Then
                    ' Hiring someone from a team numbered 33 to 48 empties that team's post. The
                    ' pass over 33 to 48 below then sees GMID = 0 and fills it again.
                    If NonPlayerList.Item(z).TeamID > 0 Then TeamList.Item(NonPlayerList.Item(z).TeamID).GMID = 0
                    NonPlayerList.Item(z).TeamID = t(i)
                    TeamList.Item(t(i)).GMID = z
                    ' Builds the announcement text, for example "The <city> <team> have named
                    ' <first> <last> as their general manager."
                    s = "The " & TeamList.Item(t(i)).GetCityName & " " & TeamList.Item(t(i)).GetTeamName & " have named " & NonPlayerList.Item(z).GetFirstName & " " & NonPlayerList.Item(z).GetLastName & " as their general manager."
                    oTrans = New clsTransaction
                    oTrans.GameDate = league.GameDate
                    oTrans.TeamID = TeamList.Item(t(i)).TeamID
                    ' The transaction is stamped with the current game date but filed under the
                    ' next season.
                    oTrans.Season = league.SeasonID + 1
                    oTrans.SetAction(s)
                    TransactionList.Add(oTrans)
                Else
                    ' Fallback when no candidate qualified: the team's first coach is promoted.
                    If TeamList.Item(t(i)).GetCoachID(1) > 0 Then
                        z = TeamList.Item(t(i)).GetCoachID(1)
                    Else
                        For y = 1 To NonPlayerList.Count
                            ' Takes the first unattached computer-run GM in list order. Setting y
                            ' to the count ends the loop after the first match.
                            If NonPlayerList.Item(y).IsHuman = False And NonPlayerList.Item(y).IsGM = True And NonPlayerList.Item(y).TeamID = 0 Then z = NonPlayerList.Item(y).NonPlayerID : y = NonPlayerList.Count
                        Next y
                        If z = 0 Then
                            bln = False
                            ' Draws random positions in NonPlayerList until one is an unattached
                            ' computer-run person with GetExperience(1) of 3 or less. The loop
                            ' only stops on such a match, so at least one must exist.
                            Do While bln = False
                                y = Int(Rnd() * NonPlayerList.Count) + 1
                                If NonPlayerList.Item(y).IsHuman = False And NonPlayerList.Item(y).TeamID = 0 And NonPlayerList.Item(y).GetExperience(1) <= 3 Then
                                    bln = True
                                    z = NonPlayerList.Item(y).NonPlayerID
                                End If
                            Loop
                        End If
                    End If
                    ' IsGM is set here because the promoted coach or the random pick may not have
                    ' been a GM before.
                    NonPlayerList.Item(z).IsGM = True
                    NonPlayerList.Item(z).TeamID = t(i)
                    TeamList.Item(t(i)).GMID = z
                    s = "The " & TeamList.Item(t(i)).GetCityName & " " & TeamList.Item(t(i)).GetTeamName & " have named " & NonPlayerList.Item(z).GetFirstName & " " & NonPlayerList.Item(z).GetLastName & " as their general manager."
                    oTrans = New clsTransaction
                    oTrans.GameDate = league.GameDate
                    oTrans.TeamID = TeamList.Item(t(i)).TeamID
                    oTrans.Season = league.SeasonID + 1
                    oTrans.SetAction(s)
                    TransactionList.Add(oTrans)
                End If
            End If
        Next i

        ' Second range, teams 33 to 48, is sorted on its own by wins. It uses the same slots of x
        ' and t, so the first range's order is overwritten for these indexes.
        For i = 33 To 48
            x(i) = TeamList.Item(i).Wins
            t(i) = TeamList.Item(i).TeamID
        Next i
        For i = 33 To 48
            For y = 33 To 47
                If x(y) < x(y + 1) Then
                    n = x(y)
                    x(y) = x(y + 1)
                    x(y + 1) = n
                    n = t(y)
                    t(y) = t(y + 1)
                    t(y + 1) = n
                End If
            Next y
        Next i

        For i = 33 To 48
            ' Runs after the first range, so it also refills posts emptied when a first-range team
            ' hired away this team's GM.
            If TeamList.Item(t(i)).GMID = 0 Then
                z = 0 : q = 0
                For y = 1 To NonPlayerList.Count
                    ' Candidates must be unattached (TeamID = 0) with Country = 0. Unlike the
                    ' first range, nobody can be taken from another club here.
                    If NonPlayerList.Item(y).IsHuman = False And NonPlayerList.Item(y).IsGM = True And NonPlayerList.Item(y).GetChancesLeft(t(i)) >= 0 And NonPlayerList.Item(y).TeamID = 0 And NonPlayerList.Item(y).Country = 0 Then
                        With NonPlayerList.Item(y)
                            b = .GetEvalDef(1) + .GetEvalOff(1) + .GetEvalPot(1) + (.GMPlayoffs * 15) + (.GMTitles * 30) + (.GMWinSeasons * 5)
                            If b > q Then z = .NonPlayerID : q = b
                        End With
                    End If
                Next y
                ' No GMID needs clearing because the chosen candidate had no team.
                If z > 0 Then
                    NonPlayerList.Item(z).TeamID = t(i)
                    TeamList.Item(t(i)).GMID = z
                    s = "The " & TeamList.Item(t(i)).GetCityName & " " & TeamList.Item(t(i)).GetTeamName & " have named " & NonPlayerList.Item(z).GetFirstName & " " & NonPlayerList.Item(z).GetLastName & " as their general manager."
                    oTrans = New clsTransaction
                    oTrans.GameDate = league.GameDate
                    oTrans.TeamID = TeamList.Item(t(i)).TeamID
                    oTrans.Season = league.SeasonID + 1
                    oTrans.SetAction(s)
                    TransactionList.Add(oTrans)
                Else
                    ' Same fallback order as the first range: first coach, then first free GM,
                    ' then a random inexperienced free non-player.
                    If TeamList.Item(t(i)).GetCoachID(1) > 0 Then
                        z = TeamList.Item(t(i)).GetCoachID(1)
                    Else
                        For y = 1 To NonPlayerList.Count
                            If NonPlayerList.Item(y).IsHuman = False And NonPlayerList.Item(y).IsGM = True And NonPlayerList.Item(y).TeamID = 0 Then z = NonPlayerList.Item(y).NonPlayerID : y = NonPlayerList.Count
                        Next y
                        If z = 0 Then
                            bln = False
                            Do While bln = False
                                y = Int(Rnd() * NonPlayerList.Count) + 1
                                If NonPlayerList.Item(y).IsHuman = False And NonPlayerList.Item(y).TeamID = 0 And NonPlayerList.Item(y).GetExperience(1) <= 3 Then
                                    bln = True
                                    z = NonPlayerList.Item(y).NonPlayerID
                                End If
                            Loop
                        End If
                    End If
                    ' Marks the fallback choice as a GM so later hiring passes treat them as one.
                    NonPlayerList.Item(z).IsGM = True
                    NonPlayerList.Item(z).TeamID = t(i)
                    TeamList.Item(t(i)).GMID = z
                    s = "The " & TeamList.Item(t(i)).GetCityName & " " & TeamList.Item(t(i)).GetTeamName & " have named " & NonPlayerList.Item(z).GetFirstName & " " & NonPlayerList.Item(z).GetLastName & " as their general manager."
                    oTrans = New clsTransaction
                    oTrans.GameDate = league.GameDate
                    oTrans.TeamID = TeamList.Item(t(i)).TeamID
                    oTrans.Season = league.SeasonID + 1
                    oTrans.SetAction(s)
                    ' Each hire adds exactly one transaction, so the number of new entries equals
                    ' the number of posts filled.
                    TransactionList.Add(oTrans)
                End If
            End If
        Next i

        ' When foreign teams are ignored, the range 49 to 120 is left untouched and any vacancies
        ' there stay open.
        If league.IgnoreForeign Then Exit Sub
        'ReOrder Non-Canadian Teams
        For i = 49 To 120
            x(i) = TeamList.Item(i).Wins
            t(i) = TeamList.Item(i).TeamID
        Next i
        ' Same descending-wins bubble sort, limited to slots 49 to 120. The inner bound of 119
        ' keeps y + 1 within the array.
        For i = 49 To 120
            For y = 49 To 119
                If x(y) < x(y + 1) Then
                    n = x(y)
                    x(y) = x(y + 1)
                    x(y + 1) = n
                    n = t(y)
                    t(y) = t(y + 1)
                    t(y + 1) = n
                End If
            Next y
        Next i
        'Grab top GM for Non-Canadian Teams that are available
        For i = 49 To 120
            ' As in the other ranges, only teams with GMID = 0 are handled.
            If TeamList.Item(t(i)).GMID = 0 Then
                z = 0 : q = 0
                For y = 1 To NonPlayerList.Count
                    ' Eligible candidates must be unattached and from the same Country value as
                    ' the team. This keeps each country's clubs hiring from their own pool.
                    If NonPlayerList.Item(y).IsHuman = False And NonPlayerList.Item(y).IsGM = True And NonPlayerList.Item(y).GetChancesLeft(t(i)) >= 0 And NonPlayerList.Item(y).TeamID = 0 And NonPlayerList.Item(y).Country = TeamList.Item(t(i)).Country Then
                        With NonPlayerList.Item(y)
                            b = .GetEvalDef(1) + .GetEvalOff(1) + .GetEvalPot(1) + (.GMPlayoffs * 15) + (.GMTitles * 30) + (.GMWinSeasons * 5)
                            If b > q Then z = .NonPlayerID : q = b
                        End With
                    End If
                Next y
                ' A best candidate was found, so they are hired straight away with no poaching
                ' step.
                If z > 0 Then
                    NonPlayerList.Item(z).TeamID = t(i)
                    TeamList.Item(t(i)).GMID = z
                    s = "The " & TeamList.Item(t(i)).GetCityName & " " & TeamList.Item(t(i)).GetTeamName & " have named " & NonPlayerList.Item(z).GetFirstName & " " & NonPlayerList.Item(z).GetLastName & " as their general manager."
                    oTrans = New clsTransaction
                    oTrans.GameDate = league.GameDate
                    oTrans.TeamID = TeamList.Item(t(i)).TeamID
                    oTrans.Season = league.SeasonID + 1
                    oTrans.SetAction(s)
                    TransactionList.Add(oTrans)
                Else
                    ' If no same-country candidate scored above 0, the team falls back to its
                    ' first coach.
                    If TeamList.Item(t(i)).GetCoachID(1) > 0 Then
                        z = TeamList.Item(t(i)).GetCoachID(1)
                    Else
                        For y = 1 To NonPlayerList.Count
                            ' This first-free-GM search has no country test, so it may pick a GM
                            ' from any country.
                            If NonPlayerList.Item(y).IsHuman = False And NonPlayerList.Item(y).IsGM = True And NonPlayerList.Item(y).TeamID = 0 Then z = NonPlayerList.Item(y).NonPlayerID : y = NonPlayerList.Count
                        Next y
                        If z = 0 Then
                            bln = False
                            ' The random search also ignores country and repeats until it finds a
                            ' match.
                            Do While bln = False
                                y = Int(Rnd() * NonPlayerList.Count) + 1
                                If NonPlayerList.Item(y).IsHuman = False And NonPlayerList.Item(y).TeamID = 0 And NonPlayerList.Item(y).GetExperience(1) <= 3 Then
                                    bln = True
                                    z = NonPlayerList.Item(y).NonPlayerID
                                End If
                            Loop
                        End If
                    End If
                    ' The chosen person is linked to the team from both sides, by TeamID and by
                    ' GMID.
                    NonPlayerList.Item(z).IsGM = True
                    NonPlayerList.Item(z).TeamID = t(i)
                    TeamList.Item(t(i)).GMID = z
                    s = "The " & TeamList.Item(t(i)).GetCityName & " " & TeamList.Item(t(i)).GetTeamName & " have named " & NonPlayerList.Item(z).GetFirstName & " " & NonPlayerList.Item(z).GetLastName & " as their general manager."
                    oTrans = New clsTransaction
                    oTrans.GameDate = league.GameDate
                    oTrans.TeamID = TeamList.Item(t(i)).TeamID
                    oTrans.Season = league.SeasonID + 1
                    oTrans.SetAction(s)
                    ' The transaction for the last range is appended like the others, dated now
                    ' and filed under next season.
                    TransactionList.Add(oTrans)
                End If
            End If
        Next i
    End Sub

End Module
