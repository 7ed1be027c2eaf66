' Rolls a random profile for a player, in two parts. First it picks shot-selection preferences
' (dunk, drive, post, jumper, perimeter) and stores them on the iHome side. It then rescales them
' so the five add up to exactly 100. Next it picks shooting percentages and the rebound, block,
' steal, passing, handling, foul-drawing and discipline ratings, and stores them on the iAway
' side. Most values come from a 1–100 roll that picks a band, then a uniform draw inside that
' band. Option Strict Off lets the Double and Single results of Int and Rnd pass to Short
' variables and setters without explicit casts.
Option Strict Off
Option Explicit On
Partial Public Class CEuroGen

    Public Sub SFGenerator(ByVal oPlayer As clsPlayer)

        Dim i As Short
        Dim j As Short
        Dim k As Short
        ' Slots 1–5 hold the raw weights for offensive rebounding, defensive rebounding, blocks,
        ' steals and passing, and slot 6 holds their total; slot 0 is unused.
        Dim RebCat(6) As Short

        With oPlayer

            ' j collects the raw drive, post, jumper and perimeter values, which are later used as
            ' the denominator when they are rescaled.
            j = 0

            ' k is a percentile roll from 1 to 100, and each branch uses Int(Rnd * n) + b to give
            ' a value from b to b + n - 1. Each ElseIf threshold is cumulative, so the gap between
            ' two thresholds is that band's chance in percent.
            k = Int(Rnd * 100) + 1
            ' A height of 74 or less always gives a dunk preference of 0, and the roll above is
            ' then ignored.
            If .Height <= 74 Then
                .SetPrefDunk(0, Enum_Side.iHome)
            ElseIf k <= 10 Then
                .SetPrefDunk(0, Enum_Side.iHome)
            ElseIf k <= 35 Then
                .SetPrefDunk(Int(Rnd * 2) + 1, Enum_Side.iHome)
            ElseIf k <= 70 Then
                .SetPrefDunk(Int(Rnd * 3) + 3, Enum_Side.iHome)
            ElseIf k <= 90 Then
                .SetPrefDunk(Int(Rnd * 3) + 6, Enum_Side.iHome)
            ElseIf k <= 95 Then
                .SetPrefDunk(Int(Rnd * 2) + 9, Enum_Side.iHome)
            Else
                .SetPrefDunk(Int(Rnd * 10) + 11, Enum_Side.iHome)
            End If
            k = Int(Rnd * 100) + 1
            If k <= 10 Then
                .SetPrefDrive(Int(Rnd * 5) + 6, Enum_Side.iHome)
            ElseIf k <= 25 Then
                .SetPrefDrive(Int(Rnd * 5) + 8, Enum_Side.iHome)
            ElseIf k <= 40 Then
                .SetPrefDrive(Int(Rnd * 4) + 11, Enum_Side.iHome)
            ElseIf k <= 55 Then
                .SetPrefDrive(Int(Rnd * 3) + 15, Enum_Side.iHome)
            ElseIf k <= 60 Then
                .SetPrefDrive(Int(Rnd * 2) + 18, Enum_Side.iHome)
            ElseIf k <= 75 Then
                .SetPrefDrive(Int(Rnd * 3) + 20, Enum_Side.iHome)
            ElseIf k <= 85 Then
                .SetPrefDrive(Int(Rnd * 4) + 23, Enum_Side.iHome)
            ElseIf k <= 95 Then
                .SetPrefDrive(Int(Rnd * 4) + 27, Enum_Side.iHome)
            Else
                .SetPrefDrive(Int(Rnd * 6) + 31, Enum_Side.iHome)
            End If
            ' The dunk value is kept out of j; it is taken off the top before the other
            ' preferences are rescaled.
            j = j + .GetPrefDrive(Enum_Side.iHome)

            k = Int(Rnd * 100) + 1
            If k <= 5 Then
                .SetPrefPost(Int(Rnd * 3) + 1, Enum_Side.iHome)
            ElseIf k <= 35 Then
                .SetPrefPost(Int(Rnd * 5) + 1, Enum_Side.iHome)
            ElseIf k <= 55 Then
                .SetPrefPost(Int(Rnd * 7) + 3, Enum_Side.iHome)
            ElseIf k <= 70 Then
                .SetPrefPost(Int(Rnd * 4) + 8, Enum_Side.iHome)
            ElseIf k <= 80 Then
                .SetPrefPost(Int(Rnd * 6) + 12, Enum_Side.iHome)
            ElseIf k <= 85 Then
                .SetPrefPost(Int(Rnd * 5) + 18, Enum_Side.iHome)
            ElseIf k <= 90 Then
                .SetPrefPost(Int(Rnd * 5) + 23, Enum_Side.iHome)
            ElseIf k <= 95 Then
                .SetPrefPost(Int(Rnd * 10) + 28, Enum_Side.iHome)
            Else
                .SetPrefPost(Int(Rnd * 10) + 38, Enum_Side.iHome)
            End If
            j = j + .GetPrefPost(Enum_Side.iHome)

            ' The lowest jumper band starts at 22, so j is at least 22 and the division when
            ' rescaling can never be by zero.
            k = Int(Rnd * 100) + 1
            If k <= 5 Then
                .SetPrefJumper(Int(Rnd * 8) + 22, Enum_Side.iHome)
            ElseIf k <= 10 Then
                .SetPrefJumper(Int(Rnd * 5) + 30, Enum_Side.iHome)
            ElseIf k <= 20 Then
                .SetPrefJumper(Int(Rnd * 5) + 35, Enum_Side.iHome)
            ElseIf k <= 40 Then
                .SetPrefJumper(Int(Rnd * 6) + 40, Enum_Side.iHome)
            ElseIf k <= 55 Then
                .SetPrefJumper(Int(Rnd * 5) + 46, Enum_Side.iHome)
            ElseIf k <= 70 Then
                .SetPrefJumper(Int(Rnd * 4) + 51, Enum_Side.iHome)
            ElseIf k <= 80 Then
                .SetPrefJumper(Int(Rnd * 5) + 55, Enum_Side.iHome)
            ElseIf k <= 90 Then
                .SetPrefJumper(Int(Rnd * 4) + 60, Enum_Side.iHome)
            ElseIf k <= 95 Then
                .SetPrefJumper(Int(Rnd * 5) + 64, Enum_Side.iHome)
            Else
                .SetPrefJumper(Int(Rnd * 4) + 69, Enum_Side.iHome)
            End If
            j = j + .GetPrefJumper(Enum_Side.iHome)

            k = Int(Rnd * 100) + 1
            If k <= 15 Then
                ' This band can give a raw perimeter value of 0, which leads to the low
                ' three-point branch further down.
                .SetPrefPerim(Int(Rnd * 6) + 0, Enum_Side.iHome)
            ElseIf k <= 25 Then
                .SetPrefPerim(Int(Rnd * 4) + 6, Enum_Side.iHome)
            ElseIf k <= 40 Then
                .SetPrefPerim(Int(Rnd * 6) + 10, Enum_Side.iHome)
            ElseIf k <= 50 Then
                .SetPrefPerim(Int(Rnd * 5) + 16, Enum_Side.iHome)
            ElseIf k <= 60 Then
                .SetPrefPerim(Int(Rnd * 4) + 21, Enum_Side.iHome)
            ElseIf k <= 70 Then
                .SetPrefPerim(Int(Rnd * 8) + 24, Enum_Side.iHome)
            ElseIf k <= 85 Then
                .SetPrefPerim(Int(Rnd * 4) + 32, Enum_Side.iHome)
            ElseIf k <= 90 Then
                .SetPrefPerim(Int(Rnd * 5) + 36, Enum_Side.iHome)
            ElseIf k <= 98 Then
                .SetPrefPerim(Int(Rnd * 10) + 36, Enum_Side.iHome)
            Else
                .SetPrefPerim(Int(Rnd * 16) + 46, Enum_Side.iHome)
            End If
            j = j + .GetPrefPerim(Enum_Side.iHome)

            ' Drive, post and perimeter are each scaled to their share of what is left after the
            ' dunk, and the result is truncated. Example: dunk 5, drive 10, post 5, jumper 45,
            ' perimeter 40 gives j = 100 and 95 points to share, so drive = Int(9.5) = 9, post =
            ' Int(4.75) = 4 and perimeter = 38.
            .SetPrefDrive(Int(CDbl(.GetPrefDrive(Enum_Side.iHome)) / CDbl(j) * (100 - .GetPrefDunk(Enum_Side.iHome))), Enum_Side.iHome)
            .SetPrefPost(Int(CDbl(.GetPrefPost(Enum_Side.iHome)) / CDbl(j) * (100 - .GetPrefDunk(Enum_Side.iHome))), Enum_Side.iHome)
            .SetPrefPerim(Int(CDbl(.GetPrefPerim(Enum_Side.iHome)) / CDbl(j) * (100 - .GetPrefDunk(Enum_Side.iHome))), Enum_Side.iHome)

            ' The jumper value takes the remainder, so it absorbs the truncation losses and the
            ' five preferences add up to exactly 100. In the example that is 100 - 5 - 9 - 4 - 38
            ' = 44.
            .SetPrefJumper(100 - .GetPrefDunk(Enum_Side.iHome) - .GetPrefDrive(Enum_Side.iHome) - .GetPrefPost(Enum_Side.iHome) - .GetPrefPerim(Enum_Side.iHome), Enum_Side.iHome)

            ' Players with any dunk preference get a dunk rate of 80–98; those without one get a
            ' fixed 70.
            If .GetPrefDunk(Enum_Side.iHome) > 0 Then
                k = Int(Rnd * 100) + 1
                If k <= 35 Then
                    .SetFGD(Int(Rnd * 10) + 80, Enum_Side.iAway)
                Else
                    .SetFGD(Int(Rnd * 9) + 90, Enum_Side.iAway)
                End If
            Else
                .SetFGD(70, Enum_Side.iAway)
            End If
            k = Int(Rnd * 100) + 1
            If k <= 3 Then
                .SetFGI(Int(Rnd * 5) + 40, Enum_Side.iAway)
            ElseIf k <= 20 Then
                .SetFGI(Int(Rnd * 5) + 45, Enum_Side.iAway)
            ElseIf k <= 55 Then
                .SetFGI(Int(Rnd * 5) + 50, Enum_Side.iAway)
            ElseIf k <= 81 Then
                .SetFGI(Int(Rnd * 5) + 55, Enum_Side.iAway)
            Else
                .SetFGI(Int(Rnd * 6) + 60, Enum_Side.iAway)
            End If
            ' The top band gives 42–47, which overlaps the band below it.
            k = Int(Rnd * 100) + 1
            If k <= 10 Then
                .SetFGJ(Int(Rnd * 5) + 30, Enum_Side.iAway)
            ElseIf k <= 50 Then
                .SetFGJ(Int(Rnd * 5) + 35, Enum_Side.iAway)
            ElseIf k <= 90 Then
                .SetFGJ(Int(Rnd * 5) + 40, Enum_Side.iAway)
            Else
                .SetFGJ(Int(Rnd * 6) + 42, Enum_Side.iAway)
            End If
            ' This checks the rescaled perimeter preference, which truncation can also bring down
            ' to 0. A player with no perimeter preference gets a three-point rating of only 1–3.
            If .GetPrefPerim(Enum_Side.iHome) > 0 Then
                k = Int(Rnd * 100) + 1
                If k <= 2 Then
                    .SetFG3(Int(Rnd * 5) + 10, Enum_Side.iAway)
                ElseIf k <= 4 Then
                    .SetFG3(Int(Rnd * 5) + 15, Enum_Side.iAway)
                ElseIf k <= 10 Then
                    .SetFG3(Int(Rnd * 5) + 20, Enum_Side.iAway)
                ElseIf k <= 25 Then
                    .SetFG3(Int(Rnd * 5) + 25, Enum_Side.iAway)
                ElseIf k <= 55 Then
                    .SetFG3(Int(Rnd * 5) + 30, Enum_Side.iAway)
                ElseIf k <= 95 Then
                    .SetFG3(Int(Rnd * 5) + 35, Enum_Side.iAway)
                Else
                    .SetFG3(Int(Rnd * 5) + 38, Enum_Side.iAway)
                End If
            Else
                .SetFG3(Int(Rnd * 3) + 1, Enum_Side.iAway)
            End If
            k = Int(Rnd * 100) + 1
            If k <= 2 Then
                .SetFT(Int(Rnd * 5) + 55, Enum_Side.iAway)
            ElseIf k <= 7 Then
                .SetFT(Int(Rnd * 5) + 60, Enum_Side.iAway)
            ElseIf k <= 17 Then
                .SetFT(Int(Rnd * 5) + 65, Enum_Side.iAway)
            ElseIf k <= 36 Then
                .SetFT(Int(Rnd * 5) + 70, Enum_Side.iAway)
            ElseIf k <= 69 Then
                .SetFT(Int(Rnd * 5) + 75, Enum_Side.iAway)
            ElseIf k <= 94 Then
                .SetFT(Int(Rnd * 5) + 80, Enum_Side.iAway)
            Else
                .SetFT(Int(Rnd * 5) + 85, Enum_Side.iAway)
            End If

            ' RebCat(6) is built up by adding to it, so it has to start at zero before the sum.
            For i = 1 To 6
                RebCat(i) = 0
            Next i
            ' The raw ranges are 5–30, 29–56, 1–15, 3–18 and 6–41. The total is therefore at least
            ' 44, so the division below is never by zero.
            RebCat(1) = Int(Rnd * 26) + 5
            RebCat(2) = Int(Rnd * 28) + 29
            RebCat(3) = Int(Rnd * 15) + 1
            RebCat(4) = Int(Rnd * 16) + 3
            RebCat(5) = Int(Rnd * 36) + 6
            For i = 1 To 5
                RebCat(6) = RebCat(6) + RebCat(i)
            Next i
            ' Each weight becomes a truncated whole-number percent of the total, so the five
            ' shares can add up to a little less than 100.
            For i = 1 To 5
                RebCat(i) = Int(CDbl(RebCat(i)) / CDbl(RebCat(6)) * 100)
            Next i

            ' Each rating is 30 plus 70 times the share times m_dEuroSkillBudget over a per-category divisor. For
            ' example, with an offensive share of 20 and m_dEuroSkillBudget of 4.5, the result is 0.2 * 4.5 / 4.5
            ' * 70 + 30 = 44. When m_dEuroSkillBudget is 0, all five ratings are 30.
            .SetOReb(Int(RebCat(1) / 100 * m_dEuroSkillBudget / 4.5 * 70 + 30), Enum_Side.iAway)
            ' The / operator in VB gives floating-point division, so RebCat(i) / 100 keeps its
            ' fraction. Example: a defensive share of 40 with m_dEuroSkillBudget at 4.5 gives 0.4
            ' * 4.5 / 11 * 70 + 30 ≈ 41.45, which becomes 41.
            .SetDReb(Int(RebCat(2) / 100 * m_dEuroSkillBudget / 11 * 70 + 30), Enum_Side.iAway)
            .SetBlock(Int(RebCat(3) / 100 * m_dEuroSkillBudget / 3.5 * 70 + 30), Enum_Side.iAway)
            .SetSteal(Int(RebCat(4) / 100 * m_dEuroSkillBudget / 3 * 70 + 30), Enum_Side.iAway)
            .SetPassing(Int(RebCat(5) / 100 * m_dEuroSkillBudget / 11 * 70 + 30), Enum_Side.iAway)
            ' Handling comes from its own roll, independent of the rebound split, and falls
            ' between 40 and 69.
            k = Int(Rnd * 100) + 1
            If k <= 10 Then
                .SetHandling(Int(Rnd * 3) + 40, Enum_Side.iAway)
            ElseIf k <= 20 Then
                .SetHandling(Int(Rnd * 3) + 43, Enum_Side.iAway)
            ElseIf k <= 35 Then
                .SetHandling(Int(Rnd * 3) + 46, Enum_Side.iAway)
            ElseIf k <= 55 Then
                .SetHandling(Int(Rnd * 2) + 49, Enum_Side.iAway)
            ElseIf k <= 70 Then
                .SetHandling(Int(Rnd * 4) + 51, Enum_Side.iAway)
            ElseIf k <= 85 Then
                .SetHandling(Int(Rnd * 4) + 55, Enum_Side.iAway)
            ElseIf k <= 90 Then
                .SetHandling(Int(Rnd * 4) + 59, Enum_Side.iAway)
            ElseIf k <= 95 Then
                .SetHandling(Int(Rnd * 4) + 63, Enum_Side.iAway)
            Else
                .SetHandling(Int(Rnd * 3) + 67, Enum_Side.iAway)
            End If

            ' The foul-drawing band depends on the iAway scoring value, which this method reads
            ' but never sets. A value of 80 or more gives 9–15, 65 or more gives 6–16, and
            ' anything lower gives 4–11.
            If .GetScoring(Enum_Side.iAway) >= 80 Then
                .SetDrawFoul(Int(Rnd * 7) + 9, Enum_Side.iAway)
            ElseIf .GetScoring(Enum_Side.iAway) >= 65 Then
                .SetDrawFoul(Int(Rnd * 11) + 6, Enum_Side.iAway)
            Else
                .SetDrawFoul(Int(Rnd * 8) + 4, Enum_Side.iAway)
            End If
            ' A roll of 3 or less gives the wide range 30–99. Every other roll gives 60–79.
            k = Int(Rnd * 100) + 1
            If k <= 3 Then
                .SetDiscipline(Int(Rnd * 70) + 30, Enum_Side.iAway)
            Else
                .SetDiscipline(Int(Rnd * 20) + 60, Enum_Side.iAway)
            End If
        End With

    End Sub

End Class
