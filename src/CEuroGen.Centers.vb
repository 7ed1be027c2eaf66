' Fills a clsPlayer with randomly generated shot preferences and ratings, reading only the
' player's Height and the class field m_dEuroSkillBudget. Almost every value comes from the same
' pattern: roll i from 1 to 100, pick the band whose threshold it falls under, then draw uniformly
' inside that band. Preferences (slot 1) are drawn as raw weights and then rescaled so that dunk
' keeps its value and the five preferences total exactly 100. Ratings (slot 2) follow. Dunk is set
' first because the post cap, the rescale and FGD all read it, and the rescaled perimeter weight
' decides how FG3 is drawn.
Partial Public Class CEuroGen
    ''' <summary>
    ''' Every value is drawn with VB's Rnd, so the results depend on how that generator has been
    ''' seeded before the call.
    ''' </summary>
    Public Sub CGenerator(ByVal oPlayer As clsPlayer)
        Dim i As Short, rese As Short, samm As Short
        ' Only indexes 1 to 5 hold the five skill weights, and o(6) holds their total; o(0) is
        ' never used.
        Dim o(6) As Short
        With oPlayer
            samm = 0
            ' Int(Rnd() * 100) + 1 gives an integer from 1 to 100, so a threshold such as "i <= 5"
            ' is roughly a 5% chance.
            i = Int(Rnd() * 100) + 1
            ' A player 74 or shorter always gets a dunk preference of 0, which later fixes FGD at
            ' 70.
            If .Height <= 74 Then
                .SetPrefDunk(0, 1)
            Else
                If i <= 5 Then
                    .SetPrefDunk(0, 1)
                ElseIf i <= 10 Then
                    .SetPrefDunk(Int(Rnd() * 4) + 1, 1)
                ElseIf i <= 50 Then
                    ' For example, a roll of i = 30 lands in this band and gives a dunk preference
                    ' from 5 to 10.
                    .SetPrefDunk(Int(Rnd() * 6) + 5, 1)
                ElseIf i <= 75 Then
                    .SetPrefDunk(Int(Rnd() * 10) + 11, 1)
                ElseIf i <= 90 Then
                    .SetPrefDunk(Int(Rnd() * 5) + 21, 1)
                ElseIf i <= 95 Then
                    .SetPrefDunk(Int(Rnd() * 4) + 26, 1)
                Else
                    .SetPrefDunk(Int(Rnd() * 3) + 30, 1)
                End If
            End If
            i = Int(Rnd() * 100) + 1
            If i <= 30 Then
                .SetPrefDrive(Int(Rnd() * 2) + 2, 1)
            ElseIf i <= 70 Then
                .SetPrefDrive(Int(Rnd() * 2) + 4, 1)
            ElseIf i <= 85 Then
                .SetPrefDrive(Int(Rnd() * 2) + 6, 1)
            ElseIf i <= 97 Then
                .SetPrefDrive(Int(Rnd() * 3) + 8, 1)
            Else
                .SetPrefDrive(Int(Rnd() * 8) + 11, 1)
            End If
            ' samm collects the raw weights of drive, post, jumper and perimeter, but not dunk,
            ' for the rescale below.
            samm = samm + .GetPrefDrive(1)
            i = Int(Rnd() * 100) + 1
            If i <= 5 Then
                .SetPrefPost(Int(Rnd() * 6) + 14, 1)
            ElseIf i <= 20 Then
                .SetPrefPost(Int(Rnd() * 10) + 20, 1)
            ElseIf i <= 30 Then
                .SetPrefPost(Int(Rnd() * 3) + 30, 1)
            ElseIf i <= 40 Then
                .SetPrefPost(Int(Rnd() * 4) + 33, 1)
            ElseIf i <= 50 Then
                .SetPrefPost(Int(Rnd() * 4) + 37, 1)
            ElseIf i <= 60 Then
                .SetPrefPost(Int(Rnd() * 4) + 41, 1)
            ElseIf i <= 70 Then
                .SetPrefPost(Int(Rnd() * 5) + 45, 1)
            ElseIf i <= 80 Then
                .SetPrefPost(Int(Rnd() * 6) + 50, 1)
            ElseIf i <= 85 Then
                .SetPrefPost(Int(Rnd() * 4) + 56, 1)
            ElseIf i <= 90 Then
                .SetPrefPost(Int(Rnd() * 11) + 60, 1)
            Else
                .SetPrefPost(Int(Rnd() * 16) + 71, 1)
            End If
            ' Post and dunk together are capped at 60 once dunk reaches 20. For example, dunk 25
            ' with post 50 becomes post 35. Because dunk is at most 32, the capped post is never
            ' below 28.
            If .GetPrefDunk(1) >= 20 Then
                If .GetPrefPost(1) + .GetPrefDunk(1) > 60 Then
                    .SetPrefPost(60 - .GetPrefDunk(1), 1)
                End If
            End If
            samm = samm + .GetPrefPost(1)
            i = Int(Rnd() * 100) + 1
            If i <= 5 Then
                .SetPrefJumper(Int(Rnd() * 5) + 5, 1)
            ElseIf i <= 15 Then
                .SetPrefJumper(Int(Rnd() * 10) + 10, 1)
            ElseIf i <= 25 Then
                .SetPrefJumper(Int(Rnd() * 6) + 20, 1)
            ElseIf i <= 40 Then
                .SetPrefJumper(Int(Rnd() * 10) + 26, 1)
            ElseIf i <= 50 Then
                .SetPrefJumper(Int(Rnd() * 5) + 36, 1)
            ElseIf i <= 60 Then
                .SetPrefJumper(Int(Rnd() * 4) + 41, 1)
            ElseIf i <= 75 Then
                .SetPrefJumper(Int(Rnd() * 5) + 45, 1)
            ElseIf i <= 85 Then
                .SetPrefJumper(Int(Rnd() * 6) + 50, 1)
            ElseIf i <= 95 Then
                .SetPrefJumper(Int(Rnd() * 10) + 56, 1)
            Else
                .SetPrefJumper(Int(Rnd() * 5) + 66, 1)
            End If
            samm = samm + .GetPrefJumper(1)
            i = Int(Rnd() * 100) + 1
            ' Perimeter weight is 0 in 80% of draws.
            If i <= 80 Then
                .SetPrefPerim(0, 1)
            ElseIf i <= 90 Then
                .SetPrefPerim(Int(Rnd() * 3) + 1, 1)
            ElseIf i <= 97 Then
                .SetPrefPerim(Int(Rnd() * 7) + 4, 1)
            ElseIf i <= 99 Then
                .SetPrefPerim(Int(Rnd() * 10) + 11, 1)
            Else
                .SetPrefPerim(Int(Rnd() * 15) + 21, 1)
            End If
            samm = samm + .GetPrefPerim(1)
            ' Each weight becomes its share of samm times the room left after dunk, floored. samm
            ' is at least 2 + 14 + 5 = 21, so it is never zero. For example, with dunk 10, drive
            ' 4, post 40, jumper 30 and perimeter 0, samm is 74 and the room is 90, so drive
            ' becomes Int(4.86) = 4 and post becomes Int(48.6) = 48.
            .SetPrefDrive(Int(.GetPrefDrive(1) / samm * (100 - .GetPrefDunk(1))), 1)
            .SetPrefPost(Int(.GetPrefPost(1) / samm * (100 - .GetPrefDunk(1))), 1)
            .SetPrefPerim(Int(.GetPrefPerim(1) / samm * (100 - .GetPrefDunk(1))), 1)
            ' Jumper takes whatever is left, which absorbs the flooring losses and keeps the total
            ' at exactly 100. In the example above that is 100 - 10 - 4 - 48 - 0 = 38.
            .SetPrefJumper(100 - .GetPrefDunk(1) - .GetPrefDrive(1) - .GetPrefPost(1) - .GetPrefPerim(1), 1)
            ' FGD is drawn from 80 to 98 only for players with some dunk preference; everyone else
            ' gets a flat 70.
            If .GetPrefDunk(1) > 0 Then
                i = Int(Rnd() * 100) + 1
                If i <= 35 Then
                    .SetFGD(Int(Rnd() * 10) + 80, 2)
                Else
                    .SetFGD(Int(Rnd() * 9) + 90, 2)
                End If
            Else
                .SetFGD(70, 2)
            End If
            i = Int(Rnd() * 100) + 1
            If i <= 1 Then
                .SetFGI(Int(Rnd() * 5) + 40, 2)
            ElseIf i <= 6 Then
                .SetFGI(Int(Rnd() * 5) + 45, 2)
            ElseIf i <= 34 Then
                .SetFGI(Int(Rnd() * 5) + 50, 2)
            ElseIf i <= 72 Then
                .SetFGI(Int(Rnd() * 5) + 55, 2)
            ElseIf i <= 94 Then
                .SetFGI(Int(Rnd() * 5) + 57, 2)
            Else
                .SetFGI(Int(Rnd() * 5) + 60, 2)
            End If
            i = Int(Rnd() * 100) + 1
            If i <= 12 Then
                .SetFGJ(Int(Rnd() * 5) + 23, 2)
            ElseIf i <= 27 Then
                .SetFGJ(Int(Rnd() * 5) + 28, 2)
            ElseIf i <= 38 Then
                .SetFGJ(Int(Rnd() * 5) + 33, 2)
            ElseIf i <= 70 Then
                .SetFGJ(Int(Rnd() * 5) + 38, 2)
            Else
                .SetFGJ(Int(Rnd() * 5) + 41, 2)
            End If
            ' This tests the rescaled perimeter weight. A small raw weight can floor to 0, for
            ' example Int(1 / 209 * 68) = 0, and that player falls into the narrow 1-to-3 FG3
            ' branch.
            If .GetPrefPerim(1) > 0 Then
                i = Int(Rnd() * 100) + 1
                If i <= 10 Then
                    .SetFG3(Int(Rnd() * 5) + 1, 2)
                ElseIf i <= 20 Then
                    .SetFG3(Int(Rnd() * 5) + 5, 2)
                ElseIf i <= 40 Then
                    .SetFG3(Int(Rnd() * 5) + 10, 2)
                ElseIf i <= 55 Then
                    .SetFG3(Int(Rnd() * 5) + 15, 2)
                ElseIf i <= 60 Then
                    .SetFG3(Int(Rnd() * 5) + 20, 2)
                ElseIf i <= 75 Then
                    .SetFG3(Int(Rnd() * 5) + 25, 2)
                ElseIf i <= 90 Then
                    .SetFG3(Int(Rnd() * 5) + 30, 2)
                Else
                    .SetFG3(Int(Rnd() * 5) + 35, 2)
                End If
            Else
                .SetFG3(Int(Rnd() * 3) + 1, 2)
            End If
            i = Int(Rnd() * 100) + 1
            If i <= 2 Then
                .SetFT(Int(Rnd() * 5) + 40, 2)
            ElseIf i <= 6 Then
                .SetFT(Int(Rnd() * 5) + 45, 2)
            ElseIf i <= 21 Then
                .SetFT(Int(Rnd() * 5) + 50, 2)
            ElseIf i <= 30 Then
                .SetFT(Int(Rnd() * 5) + 55, 2)
            ElseIf i <= 47 Then
                .SetFT(Int(Rnd() * 5) + 60, 2)
            ElseIf i <= 67 Then
                .SetFT(Int(Rnd() * 5) + 65, 2)
            ElseIf i <= 83 Then
                .SetFT(Int(Rnd() * 5) + 70, 2)
            ElseIf i <= 94 Then
                .SetFT(Int(Rnd() * 5) + 75, 2)
            ElseIf i <= 99 Then
                .SetFT(Int(Rnd() * 5) + 80, 2)
            Else
                .SetFT(Int(Rnd() * 5) + 85, 2)
            End If
            ' o(6) has to start at zero, because the loop below adds each weight into it.
            For rese = 1 To 6
                o(rese) = 0
            Next rese
            ' The raw weights range over 14 to 33, 34 to 66, 4 to 28, 1 to 11 and 2 to 37, so
            ' their total is at least 55 and the division below never divides by zero.
            o(1) = Int(Rnd() * 20) + 14
            o(2) = Int(Rnd() * 33) + 34
            o(3) = Int(Rnd() * 25) + 4
            o(4) = Int(Rnd() * 11) + 1
            o(5) = Int(Rnd() * 36) + 2
            For rese = 1 To 5
                o(6) = o(6) + o(rese)
            Next rese
            For rese = 1 To 5
                ' This turns each weight into a whole percentage of the total. Flooring can leave
                ' the five percentages summing to slightly less than 100. For example, weights 20,
                ' 50, 10, 5 and 15 total 100 and stay unchanged.
                o(rese) = Int(o(rese) / o(6) * 100)
            Next rese
            ' Each rating is 30 plus the weight's share of m_dEuroSkillBudget over a per-stat divisor, times 70.
            ' For example, o(2) = 50 with m_dEuroSkillBudget 11 gives 50/100*11/11*70+30 = 65. With m_dEuroSkillBudget at zero,
            ' all five ratings come out as 30.
            .SetOReb(Int(o(1) / 100 * m_dEuroSkillBudget / 4.5 * 70 + 30), 2)
            .SetDReb(Int(o(2) / 100 * m_dEuroSkillBudget / 11 * 70 + 30), 2)
            .SetBlock(Int(o(3) / 100 * m_dEuroSkillBudget / 3.5 * 70 + 30), 2)
            .SetSteal(Int(o(4) / 100 * m_dEuroSkillBudget / 3 * 70 + 30), 2)
            .SetPassing(Int(o(5) / 100 * m_dEuroSkillBudget / 11 * 70 + 30), 2)
            ' Handling ends up between 30 and 64, and most draws land in the low 40s to mid 50s.
            i = Int(Rnd() * 100) + 1
            If i <= 5 Then
                .SetHandling(Int(Rnd() * 6) + 30, 2)
            ElseIf i <= 10 Then
                .SetHandling(Int(Rnd() * 2) + 36, 2)
            ElseIf i <= 25 Then
                .SetHandling(Int(Rnd() * 2) + 38, 2)
            ElseIf i <= 40 Then
                .SetHandling(Int(Rnd() * 3) + 40, 2)
            ElseIf i <= 55 Then
                .SetHandling(Int(Rnd() * 3) + 43, 2)
            ElseIf i <= 65 Then
                .SetHandling(Int(Rnd() * 3) + 46, 2)
            ElseIf i <= 75 Then
                .SetHandling(Int(Rnd() * 4) + 49, 2)
            ElseIf i <= 90 Then
                .SetHandling(Int(Rnd() * 4) + 53, 2)
            ElseIf i <= 95 Then
                .SetHandling(Int(Rnd() * 3) + 57, 2)
            Else
                .SetHandling(Int(Rnd() * 5) + 60, 2)
            End If
            ' DrawFoul ranges from 5 to 26, and 85% of draws fall between 5 and 19.
            i = Int(Rnd() * 100) + 1
            If i <= 15 Then
                .SetDrawFoul(Int(Rnd() * 5) + 5, 2)
            ElseIf i <= 45 Then
                .SetDrawFoul(Int(Rnd() * 5) + 10, 2)
            ElseIf i <= 85 Then
                .SetDrawFoul(Int(Rnd() * 5) + 15, 2)
            Else
                .SetDrawFoul(Int(Rnd() * 7) + 20, 2)
            End If
            ' Discipline is spread widely, from 30 to 99, in only 3% of draws; otherwise it stays
            ' between 45 and 64.
            i = Int(Rnd() * 100) + 1
            If i <= 3 Then
                .SetDiscipline(Int(Rnd() * 70) + 30, 2)
            Else
                .SetDiscipline(Int(Rnd() * 20) + 45, 2)
            End If
        End With
    End Sub
End Class
