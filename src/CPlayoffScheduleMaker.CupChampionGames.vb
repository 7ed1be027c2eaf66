' Deletes games that have no home score from later schedule days, for team pairs picked from the
' day-276 list, and does so only on certain values of League.GameDate. For each day-276 game, it
' checks that the home index is above 48 and that either team has at least three ConfWins in
' TeamList. If both checks pass, it scans later day lists for any game between the same two teams,
' whichever side is home, and deletes the ones whose HomeScore is 0. When GameDate is 282 or 287
' it scans days 288 through 290, when GameDate is 289 it scans only day 290, and on any other date
' nothing changes.
Partial Public Class CPlayoffScheduleMaker

    ''' <summary>
    ''' The three branches share the same selection and deletion steps and differ only in which
    ''' GameDate triggers them and which day lists they scan.
    ''' </summary>
    Private Sub RemoveConfChampGames()
        ' h and t hold the home and visitor of the current day-276 pairing and are overwritten for
        ' each pairing that passes the checks.
        Dim h, t As Short
        Dim i, j, k As Short

        If League.GameDate = 282 Then '1st year
            For i = 1 To ScheduleList(276).Count
                ' Only pairings whose home team index is above 48 go on to the win check, so a
                ' home index of 49 qualifies and 48 does not.
                If (ScheduleList(276).Item(i).Home > 48) Then
                    ' A pairing is picked when either side has three or more conference wins, so
                    ' one day-276 game can mark both teams.
                    If (TeamList.Item(ScheduleList(276).Item(i).Home).ConfWins >= 3 Or TeamList.Item(ScheduleList(276).Item(i).Visitor).ConfWins >= 3) Then
                        'get the conference champions
                        'home team
                        'visiting team
                        h = ScheduleList(276).Item(i).Home
                        t = ScheduleList(276).Item(i).Visitor
                        'delete conf champs first conf game (remove from the first round if scoreless)
                        For k = 288 To 290
                            For j = 1 To ScheduleList(k).Count
                                ' Empty slots in a day list are skipped before any field of the
                                ' game is read.
                                If Not ScheduleList(k).Item(j) Is Nothing Then
                                    ' Both teams must match, so a game of h against any team other
                                    ' than t stays in the schedule.
                                    If (ScheduleList(k).Item(j).Home = h And ScheduleList(k).Item(j).Visitor = t) Then

                                        ' Only a game whose home score is still 0 is removed, so a
                                        ' game with a home score of 14 stays even though the teams
                                        ' match.
                                        If ScheduleList(k).Item(j).HomeScore = 0 Then
                                            ScheduleList(k).Delete(j)
                                        End If
                                    ElseIf (ScheduleList(k).Item(j).Visitor = h And ScheduleList(k).Item(j).Home = t) Then

                                        If ScheduleList(k).Item(j).HomeScore = 0 Then
                                            ScheduleList(k).Delete(j)
                                        End If
                                    End If
                                End If

                            Next
                        Next
                    End If
                End If
            Next
        ElseIf League.GameDate = 287 Then '2nd year
            ' The selection rule matches the first branch exactly, and again days 288 through 290
            ' are scanned.
            For i = 1 To ScheduleList(276).Count
                If (ScheduleList(276).Item(i).Home > 48) Then

                    If (TeamList.Item(ScheduleList(276).Item(i).Home).ConfWins >= 3 Or TeamList.Item(ScheduleList(276).Item(i).Visitor).ConfWins >= 3) Then
                        'get the conference champions
                        'home team
                        'visiting team
                        h = ScheduleList(276).Item(i).Home
                        t = ScheduleList(276).Item(i).Visitor
                        'delete conf champs first conf game (remove from the first round if scoreless)
                        For k = 288 To 290
                            For j = 1 To ScheduleList(k).Count
                                If Not ScheduleList(k).Item(j) Is Nothing Then
                                    If (ScheduleList(k).Item(j).Home = h And ScheduleList(k).Item(j).Visitor = t) Then
                                        ' This applies the same zero-home-score rule as the
                                        ' earlier branches.
                                        If ScheduleList(k).Item(j).HomeScore = 0 Then
                                            ScheduleList(k).Delete(j)
                                        End If
                                    ElseIf (ScheduleList(k).Item(j).Visitor = h And ScheduleList(k).Item(j).Home = t) Then
                                        If ScheduleList(k).Item(j).HomeScore = 0 Then
                                            ScheduleList(k).Delete(j)
                                        End If
                                    End If
                                End If
                            Next
                        Next
                    End If
                End If
            Next
        ElseIf League.GameDate = 289 Then '3rd yr
            For i = 1 To ScheduleList(276).Count
                If (ScheduleList(276).Item(i).Home > 48) Then
                    If (TeamList.Item(ScheduleList(276).Item(i).Home).ConfWins >= 3 Or TeamList.Item(ScheduleList(276).Item(i).Visitor).ConfWins >= 3) Then
                        'get the conference champions
                        'home team
                        'visiting team
                        h = ScheduleList(276).Item(i).Home
                        t = ScheduleList(276).Item(i).Visitor
                        'delete conf champs first conf game (remove from the first round if scoreless)
                        For k = 290 To 290
                            For j = 1 To ScheduleList(k).Count
                                If Not ScheduleList(k).Item(j) Is Nothing Then
                                    If (ScheduleList(k).Item(j).Home = h And ScheduleList(k).Item(j).Visitor = t) Then
                                        If ScheduleList(k).Item(j).HomeScore = 0 Then
                                            ScheduleList(k).Delete(j)
                                        End If
                                    ElseIf (ScheduleList(k).Item(j).Visitor = h And ScheduleList(k).Item(j).Home = t) Then
                                        ' This is the swapped-sides case, deleted on the same
                                        ' zero-home-score condition as above.
                                        If ScheduleList(k).Item(j).HomeScore = 0 Then
                                            ScheduleList(k).Delete(j)
                                        End If
                                    End If
                                End If
                            Next
                        Next
                    End If
                End If
            Next
        End If

    End Sub
End Class
