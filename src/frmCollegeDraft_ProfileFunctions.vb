' Builds a one-line scouting note that ranks a team among all league teams in a chosen per-game
' stat category from last season. GetS2 computes every team's per-game figure from TeamStatsList,
' sorts the figures while carrying team numbers alongside, and finds the given team's position. It
' then calls GetTH to turn that position into an ordinal such as "3rd". It reads shared state
' only: TeamStatsList and TeamList indexed by 1-based team number, plus League.NumTeams and
' League.GetSaveName(1). The result is returned as text prefixed with the team's abbreviation.
Partial Public Class frmCollegeDraft
    Inherits System.Windows.Forms.Form

    Private rd As System.Windows.Forms.Label
    Private st As System.Windows.Forms.Label
    Private th As System.Windows.Forms.Label

    ''' <summary>
    ''' Returns text such as "ABC - 85.3 PPG last season (2nd in …)" for team number index.
    ''' ScoutingGrade picks the category: grades 1 to 5 and 12 rank the highest value first, while
    ''' grades 6 to 11 rank the lowest value first. A grade outside 1 to 12 matches no branch, so
    ''' the result is just the abbreviation followed by " - ".
    ''' </summary>
    Private Function GetS2(ByRef index As Short, ByRef ScoutingGrade As Short) As Object
        Dim j As Short
        Dim k As Short
        ' Both arrays run 0 to 32 and are used from element 1, so League.NumTeams must be at most
        ' 32 or the fill loops go out of range. Element 0 is never read.
        Dim ChoiceDisplay(32) As Object
        Dim Secondaries(32) As Short
        Dim Temp As Object
        Dim ti As Short
        Dim tp As Short

        ' Starts empty so that the early exit below, and any index that is never found, leave the
        ' text blank.
        GetS2 = ""

        ' Team 1 having zero games is taken to mean no season stats exist yet. In that case the
        ' function returns "" and skips the abbreviation prefix that the last line adds.
        If TeamStatsList.Item(1).TeamG = 0 Then
            Exit Function
        End If

        ' Each branch repeats the same three steps for one stat: fill per-game values, sort them,
        ' then locate the team's slot. Only the stat field, the sort direction and the wording of
        ' the text differ.
        If ScoutingGrade = 1 Then
            'highest points per game last year
            For j = 1 To League.NumTeams
                ' A team with zero games gets 0 instead of a division by zero. In descending
                ' categories that 0 sorts to the bottom, but in ascending categories (6 to 11) it
                ' sorts to the top.
                If TeamStatsList.Item(j).TeamG > 0 Then
                    ' VB "/" yields a Double, which is stored boxed in the Object array. For
                    ' example, 2460 points over 30 games gives 82.0.
                    ChoiceDisplay(j) = TeamStatsList.Item(j).TeamPoints / TeamStatsList.Item(j).TeamG
                Else
                    ChoiceDisplay(j) = 0
                End If
                ' Records the team number for each slot so that the team can still be identified
                ' after its value moves during the sort.
                Secondaries(j) = j
            Next j

            ' Bubble sort, descending because of "<": NumTeams passes, each swapping out-of-order
            ' neighbours. Equal values are never swapped, so ties keep the lower team number
            ' ahead. Example: values 80, 85, 78 for teams 1, 2, 3 become 85 (team 2), 80 (team 1),
            ' 78 (team 3), so team 1 ranks 2nd.
            For j = 1 To League.NumTeams
                For k = 1 To League.NumTeams - 1
                    If ChoiceDisplay(k) < ChoiceDisplay(k + 1) Then
                        Temp = ChoiceDisplay(k)
                        ChoiceDisplay(k) = ChoiceDisplay(k + 1)
                        ChoiceDisplay(k + 1) = Temp
                        ' Swaps the team numbers in step with the values; without this the ranks
                        ' would point at the wrong teams.
                        ti = Secondaries(k)
                        Secondaries(k) = Secondaries(k + 1)
                        Secondaries(k + 1) = ti
                    End If
                Next k
            Next j

            ' tp rises by one each iteration, matching j, so it holds the 1-based rank of the
            ' current slot.
            tp = 0
            For j = 1 To League.NumTeams
                tp = tp + 1
                ' Each team number occupies exactly one slot, so at most one slot matches. An
                ' index outside 1 to NumTeams matches none and leaves the text empty.
                If Secondaries(j) = index Then
                    ' Format "0.0" rounds to one decimal place, so 85.25 shows as "85.3" (half
                    ' rounds away from zero) and 82 shows as "82.0".
                    GetS2 = Format(ChoiceDisplay(j), "0.0") & " PPG last season (" & GetTH(tp) & " in " & League.GetSaveName(1) & ")"
                End If
            Next j

        ElseIf ScoutingGrade = 2 Then
            'highest assists per game last year
            For j = 1 To League.NumTeams
                If TeamStatsList.Item(j).TeamG > 0 Then
                    ChoiceDisplay(j) = TeamStatsList.Item(j).TeamAssists / TeamStatsList.Item(j).TeamG
                Else
                    ChoiceDisplay(j) = 0
                End If
                Secondaries(j) = j
            Next j

            For j = 1 To League.NumTeams
                For k = 1 To League.NumTeams - 1
                    If ChoiceDisplay(k) < ChoiceDisplay(k + 1) Then
                        Temp = ChoiceDisplay(k)
                        ChoiceDisplay(k) = ChoiceDisplay(k + 1)
                        ChoiceDisplay(k + 1) = Temp
                        ti = Secondaries(k)
                        Secondaries(k) = Secondaries(k + 1)
                        Secondaries(k + 1) = ti
                    End If
                Next k
            Next j

            tp = 0
            For j = 1 To League.NumTeams
                tp = tp + 1
                If Secondaries(j) = index Then
                    ' Same text shape as the points branch, with an APG label.
                    GetS2 = Format(ChoiceDisplay(j), "0.0") & " APG last season (" & GetTH(tp) & " in " & League.GetSaveName(1) & ")"
                End If
            Next j

        ElseIf ScoutingGrade = 3 Then
            'highest rebounds per game last year
            For j = 1 To League.NumTeams
                If TeamStatsList.Item(j).TeamG > 0 Then
                    ChoiceDisplay(j) = TeamStatsList.Item(j).TeamRebounds / TeamStatsList.Item(j).TeamG
                Else
                    ChoiceDisplay(j) = 0
                End If
                Secondaries(j) = j
            Next j

            For j = 1 To League.NumTeams
                For k = 1 To League.NumTeams - 1
                    If ChoiceDisplay(k) < ChoiceDisplay(k + 1) Then
                        Temp = ChoiceDisplay(k)
                        ChoiceDisplay(k) = ChoiceDisplay(k + 1)
                        ChoiceDisplay(k + 1) = Temp
                        ti = Secondaries(k)
                        Secondaries(k) = Secondaries(k + 1)
                        Secondaries(k + 1) = ti
                    End If
                Next k
            Next j

            tp = 0
            For j = 1 To League.NumTeams
                tp = tp + 1
                If Secondaries(j) = index Then
                    ' Same text shape, with an RPG label.
                    GetS2 = Format(ChoiceDisplay(j), "0.0") & " RPG last season (" & GetTH(tp) & " in " & League.GetSaveName(1) & ")"
                End If
            Next j

        ElseIf ScoutingGrade = 4 Then
            'highest blocks per game last year
            For j = 1 To League.NumTeams
                If TeamStatsList.Item(j).TeamG > 0 Then
                    ChoiceDisplay(j) = TeamStatsList.Item(j).TeamBlocks / TeamStatsList.Item(j).TeamG
                Else
                    ChoiceDisplay(j) = 0
                End If
                Secondaries(j) = j
            Next j

            For j = 1 To League.NumTeams
                For k = 1 To League.NumTeams - 1
                    If ChoiceDisplay(k) < ChoiceDisplay(k + 1) Then
                        Temp = ChoiceDisplay(k)
                        ChoiceDisplay(k) = ChoiceDisplay(k + 1)
                        ChoiceDisplay(k + 1) = Temp
                        ti = Secondaries(k)
                        Secondaries(k) = Secondaries(k + 1)
                        Secondaries(k + 1) = ti
                    End If
                Next k
            Next j

            tp = 0
            For j = 1 To League.NumTeams
                tp = tp + 1
                If Secondaries(j) = index Then
                    ' Same text shape, with a BPG label.
                    GetS2 = Format(ChoiceDisplay(j), "0.0") & " BPG last season (" & GetTH(tp) & " in " & League.GetSaveName(1) & ")"
                End If
            Next j
            
        ElseIf ScoutingGrade = 5 Then
            'highest steals per game last year
            For j = 1 To League.NumTeams
                If TeamStatsList.Item(j).TeamG > 0 Then
                    ChoiceDisplay(j) = TeamStatsList.Item(j).TeamSteals / TeamStatsList.Item(j).TeamG
                Else
                    ChoiceDisplay(j) = 0
                End If
                Secondaries(j) = j
            Next j

            For j = 1 To League.NumTeams
                For k = 1 To League.NumTeams - 1
                    If ChoiceDisplay(k) < ChoiceDisplay(k + 1) Then
                        Temp = ChoiceDisplay(k)
                        ChoiceDisplay(k) = ChoiceDisplay(k + 1)
                        ChoiceDisplay(k + 1) = Temp
                        ti = Secondaries(k)
                        Secondaries(k) = Secondaries(k + 1)
                        Secondaries(k + 1) = ti
                    End If
                Next k
            Next j

            tp = 0
            For j = 1 To League.NumTeams
                tp = tp + 1
                If Secondaries(j) = index Then
                    ' Same text shape, with an SPG label.
                    GetS2 = Format(ChoiceDisplay(j), "0.0") & " SPG last season (" & GetTH(tp) & " in " & League.GetSaveName(1) & ")"
                End If
            Next j

        ElseIf ScoutingGrade = 6 Then
            'least turnovers per game last year
            For j = 1 To League.NumTeams
                If TeamStatsList.Item(j).TeamG > 0 Then
                    ' First ascending category: a lower turnover rate earns a better rank.
                    ChoiceDisplay(j) = TeamStatsList.Item(j).TeamTurnovers / TeamStatsList.Item(j).TeamG
                Else
                    ChoiceDisplay(j) = 0
                End If
                Secondaries(j) = j
            Next j

            For j = 1 To League.NumTeams
                For k = 1 To League.NumTeams - 1
                    ' ">" reverses the sort so the smallest value lands in slot 1 and gets rank
                    ' 1st. Example: 12.1, 14.0 and 13.2 order as 12.1, 13.2, 14.0.
                    If ChoiceDisplay(k) > ChoiceDisplay(k + 1) Then
                        Temp = ChoiceDisplay(k)
                        ChoiceDisplay(k) = ChoiceDisplay(k + 1)
                        ChoiceDisplay(k + 1) = Temp
                        ti = Secondaries(k)
                        Secondaries(k) = Secondaries(k + 1)
                        Secondaries(k + 1) = ti
                    End If
                Next k
            Next j

            tp = 0
            For j = 1 To League.NumTeams
                tp = tp + 1
                If Secondaries(j) = index Then
                    GetS2 = Format(ChoiceDisplay(j), "0.0") & " TOPG last season (" & GetTH(tp) & " in " & League.GetSaveName(1) & ")"
                End If
            Next j

        ElseIf ScoutingGrade = 7 Then
            'least points against per game last year
            For j = 1 To League.NumTeams
                If TeamStatsList.Item(j).TeamG > 0 Then
                    ' Opponent fields measure what the team allowed, and are divided by the team's
                    ' own game count.
                    ChoiceDisplay(j) = TeamStatsList.Item(j).OpponentPoints / TeamStatsList.Item(j).TeamG
                Else
                    ChoiceDisplay(j) = 0
                End If
                Secondaries(j) = j
            Next j

            For j = 1 To League.NumTeams
                For k = 1 To League.NumTeams - 1
                    If ChoiceDisplay(k) > ChoiceDisplay(k + 1) Then
                        Temp = ChoiceDisplay(k)
                        ChoiceDisplay(k) = ChoiceDisplay(k + 1)
                        ChoiceDisplay(k + 1) = Temp
                        ti = Secondaries(k)
                        Secondaries(k) = Secondaries(k + 1)
                        Secondaries(k + 1) = ti
                    End If
                Next k
            Next j

            tp = 0
            For j = 1 To League.NumTeams
                tp = tp + 1
                If Secondaries(j) = index Then
                    ' Categories 7 to 11 describe what the team allowed, hence the "Allowed"
                    ' prefix.
                    GetS2 = "Allowed " & Format(ChoiceDisplay(j), "0.0") & " PPG last season (" & GetTH(tp) & " in " & League.GetSaveName(1) & ")"
                End If
            Next j

        ElseIf ScoutingGrade = 8 Then
            'least assists against per game last year
            For j = 1 To League.NumTeams
                If TeamStatsList.Item(j).TeamG > 0 Then
                    ' Ascending like grade 7; fewer assists allowed ranks higher.
                    ChoiceDisplay(j) = TeamStatsList.Item(j).OpponentAssists / TeamStatsList.Item(j).TeamG
                Else
                    ChoiceDisplay(j) = 0
                End If
                Secondaries(j) = j
            Next j

            For j = 1 To League.NumTeams
                For k = 1 To League.NumTeams - 1
                    If ChoiceDisplay(k) > ChoiceDisplay(k + 1) Then
                        Temp = ChoiceDisplay(k)
                        ChoiceDisplay(k) = ChoiceDisplay(k + 1)
                        ChoiceDisplay(k + 1) = Temp
                        ti = Secondaries(k)
                        Secondaries(k) = Secondaries(k + 1)
                        Secondaries(k + 1) = ti
                    End If
                Next k
            Next j

            tp = 0
            For j = 1 To League.NumTeams
                tp = tp + 1
                If Secondaries(j) = index Then
                    GetS2 = "Allowed " & Format(ChoiceDisplay(j), "0.0") & " APG last season (" & GetTH(tp) & " in " & League.GetSaveName(1) & ")"
                End If
            Next j

        ElseIf ScoutingGrade = 9 Then
            'least rebounds against per game last year
            For j = 1 To League.NumTeams
                If TeamStatsList.Item(j).TeamG > 0 Then
                    ' Ascending; fewer rebounds allowed ranks higher.
                    ChoiceDisplay(j) = TeamStatsList.Item(j).OpponentRebounds / TeamStatsList.Item(j).TeamG
                Else
                    ChoiceDisplay(j) = 0
                End If
                Secondaries(j) = j
            Next j

            For j = 1 To League.NumTeams
                For k = 1 To League.NumTeams - 1
                    If ChoiceDisplay(k) > ChoiceDisplay(k + 1) Then
                        Temp = ChoiceDisplay(k)
                        ChoiceDisplay(k) = ChoiceDisplay(k + 1)
                        ChoiceDisplay(k + 1) = Temp
                        ti = Secondaries(k)
                        Secondaries(k) = Secondaries(k + 1)
                        Secondaries(k + 1) = ti
                    End If
                Next k
            Next j

            tp = 0
            For j = 1 To League.NumTeams
                tp = tp + 1
                If Secondaries(j) = index Then
                    GetS2 = "Allowed " & Format(ChoiceDisplay(j), "0.0") & " RPG last season (" & GetTH(tp) & " in " & League.GetSaveName(1) & ")"
                End If
            Next j

        ElseIf ScoutingGrade = 10 Then
            'least blocks per game against last year
            For j = 1 To League.NumTeams
                If TeamStatsList.Item(j).TeamG > 0 Then
                    ' Ascending; fewer blocks allowed ranks higher.
                    ChoiceDisplay(j) = TeamStatsList.Item(j).OpponentBlocks / TeamStatsList.Item(j).TeamG
                Else
                    ChoiceDisplay(j) = 0
                End If
                Secondaries(j) = j
            Next j

            For j = 1 To League.NumTeams
                For k = 1 To League.NumTeams - 1
                    If ChoiceDisplay(k) > ChoiceDisplay(k + 1) Then
                        Temp = ChoiceDisplay(k)
                        ChoiceDisplay(k) = ChoiceDisplay(k + 1)
                        ChoiceDisplay(k + 1) = Temp
                        ti = Secondaries(k)
                        Secondaries(k) = Secondaries(k + 1)
                        Secondaries(k + 1) = ti
                    End If
                Next k
            Next j

            tp = 0
            For j = 1 To League.NumTeams
                tp = tp + 1
                If Secondaries(j) = index Then
                    GetS2 = "Allowed " & Format(ChoiceDisplay(j), "0.0") & " BPG last season (" & GetTH(tp) & " in " & League.GetSaveName(1) & ")"
                End If
            Next j

        ElseIf ScoutingGrade = 11 Then
            'least steals against per game last year
            For j = 1 To League.NumTeams
                If TeamStatsList.Item(j).TeamG > 0 Then
                    ' Ascending; fewer steals allowed ranks higher.
                    ChoiceDisplay(j) = TeamStatsList.Item(j).OpponentSteals / TeamStatsList.Item(j).TeamG
                Else
                    ChoiceDisplay(j) = 0
                End If
                Secondaries(j) = j
            Next j

            For j = 1 To League.NumTeams
                For k = 1 To League.NumTeams - 1
                    If ChoiceDisplay(k) > ChoiceDisplay(k + 1) Then
                        Temp = ChoiceDisplay(k)
                        ChoiceDisplay(k) = ChoiceDisplay(k + 1)
                        ChoiceDisplay(k + 1) = Temp
                        ti = Secondaries(k)
                        Secondaries(k) = Secondaries(k + 1)
                        Secondaries(k + 1) = ti
                    End If
                Next k
            Next j

            tp = 0
            For j = 1 To League.NumTeams
                tp = tp + 1
                If Secondaries(j) = index Then
                    GetS2 = "Allowed " & Format(ChoiceDisplay(j), "0.0") & " SPG last season (" & GetTH(tp) & " in " & League.GetSaveName(1) & ")"
                End If
            Next j

        ElseIf ScoutingGrade = 12 Then
            'most turnovers forced per game last year
            For j = 1 To League.NumTeams
                If TeamStatsList.Item(j).TeamG > 0 Then
                    ' Uses opponent turnovers, but unlike grades 6 to 11 the sort below is
                    ' descending, so forcing more turnovers ranks higher.
                    ChoiceDisplay(j) = TeamStatsList.Item(j).OpponentTurnovers / TeamStatsList.Item(j).TeamG
                Else
                    ChoiceDisplay(j) = 0
                End If
                Secondaries(j) = j
            Next j

            For j = 1 To League.NumTeams
                For k = 1 To League.NumTeams - 1
                    ' Back to "<", giving a descending order for this category.
                    If ChoiceDisplay(k) < ChoiceDisplay(k + 1) Then
                        Temp = ChoiceDisplay(k)
                        ChoiceDisplay(k) = ChoiceDisplay(k + 1)
                        ChoiceDisplay(k + 1) = Temp
                        ti = Secondaries(k)
                        Secondaries(k) = Secondaries(k + 1)
                        Secondaries(k + 1) = ti
                    End If
                Next k
            Next j

            tp = 0
            For j = 1 To League.NumTeams
                tp = tp + 1
                If Secondaries(j) = index Then
                    ' Uses the "Forced" wording because the value counts turnovers made by
                    ' opponents.
                    GetS2 = "Forced " & Format(ChoiceDisplay(j), "0.0") & " TOPG last season (" & GetTH(tp) & " in " & League.GetSaveName(1) & ")"
                End If
            Next j

        End If

        ' Runs for every path that reaches here, including an unmatched grade or index. In those
        ' cases the result is the abbreviation followed by " - " and no stat text.
        GetS2 = TeamList.Item(index).GetTeamAbbrev & " - " & GetS2
    End Function
    ''' <summary>
    ''' Turns a rank into an ordinal string by concatenating the number with a suffix, so 21 becomes
    ''' "21st". Values 11, 12 and 13 fall to the Else branch and correctly get "th". Ranks cannot
    ''' pass 32 because of the array size in GetS2, which is why the list stops at 31 and 32.
    ''' </summary>
    Private Function GetTH(ByRef i As Short) As String
        If i = 1 Or i = 21 Or i = 31 Then
            GetTH = i & "st"
        ElseIf i = 2 Or i = 22 Or i = 32 Then
            GetTH = i & "nd"
        ElseIf i = 3 Or i = 23 Then
            ' 33 is not listed because ranks never reach it; 3 and 23 are the only "rd" cases
            ' within 1 to 32.
            GetTH = i & "rd"
        Else
            GetTH = i & "th"
        End If
    End Function
End Class
