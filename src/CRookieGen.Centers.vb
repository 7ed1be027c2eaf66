' Generates a rookie's shot-selection preferences and its shooting, handling, foul-drawing,
' discipline, rebounding, block, steal and passing ratings from random rolls, and writes them onto
' the clsRookie passed in. CGenerator rolls each attribute from a 1-to-100 draw that picks a band,
' then takes a uniform value inside that band. Preferences go to slot 1 of the rookie's setters
' and ratings go to slot 2. The four non-dunk preference shares are rescaled so that all five
' total 100, and those shares plus the shooting ratings feed the grade fields, which combine into
' miSummerRatings. That number, with miNumMinutes and the rookie's existing slot-2 scoring value,
' drives the rebound, block, steal and passing ratings.
Partial Public Class CRookieGen


    ''' <summary>
    ''' This field is read when the summer rating is formed but is never assigned in this file; an
    ''' unset Integer field is 0, so in that case its term adds nothing.
    ''' </summary>
    Dim miNumMinutes As Integer
    ''' <summary>
    ''' Holds the combined rating from the latest call, truncated with Int. It can be negative, for
    ''' example when the rookie's scoring value is high and miNumMinutes is 0.
    ''' </summary>
    Dim miSummerRatings As Double
    ''' <summary>
    ''' The BB, DD, TT, FF and MM grades are intermediate terms of the summer rating, and every call
    ''' fully recomputes them from the rookie.
    ''' </summary>
    Dim BBGrade As Double
    Dim DDGrade As Double
    Dim TTGrade As Double
    Dim FFGrade As Double
    Dim MMGrade As Double

    ''' <summary>
    ''' Each draw of ShotAtt is an integer from 1 to 100, and Int(Rnd * n) + k gives an integer from
    ''' k to k + n - 1, so every band yields a bounded value. Order matters here: the preferences
    ''' must be normalized before the grades read them, and each rating setter must run before a
    ''' formula reads that rating back.
    ''' </summary>
    Public Sub CGenerator(ByVal oRookie As clsRookie)
        Dim i As Short
        Dim j As Short
        ' Slots 1 to 5 hold the five rebound-style weights and slot 6 holds their total; slot 0 is
        ' unused.
        Dim miPct(6) As Short
        Dim ShotAtt As Short
        With oRookie
            ' j sums the raw drive, post, jumper and perimeter preferences. Dunk is left out
            ' because it keeps its rolled value while the other four share whatever remains of
            ' 100.
            j = 0


            ShotAtt = Int(Rnd() * 100) + 1


            ' Rookies with a height of 74 or less always get a dunk preference of 0. Taller ones
            ' have a 5% chance of 0, and otherwise land in bands that run from 1 to 4 (rolls 6 to
            ' 10) up to 30 to 32 (rolls 96 to 100).
            If .Height <= 74 Then
                .SetPrefDunk(0, 1)
            Else
                If ShotAtt <= 5 Then
                    .SetPrefDunk(0, 1)
                Else
                    If ShotAtt <= 10 Then
                        .SetPrefDunk(Int(Rnd * 4) + 1, 1)
                    Else
                        If ShotAtt <= 50 Then
                            .SetPrefDunk(Int(Rnd * 6) + 5, 1)
                        Else
                            If ShotAtt <= 75 Then
                                .SetPrefDunk(Int(Rnd * 10) + 11, 1)
                            Else
                                If ShotAtt <= 90 Then
                                    .SetPrefDunk(Int(Rnd * 5) + 21, 1)
                                Else
                                    If ShotAtt <= 95 Then
                                        .SetPrefDunk(Int(Rnd * 4) + 26, 1)
                                    Else
                                        .SetPrefDunk(Int(Rnd * 3) + 30, 1)
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
            ' The raw drive value runs from 2 to 18: rolls 1 to 30 give 2 or 3, and only rolls 98
            ' to 100 reach 11 to 18.
            ShotAtt = Int(Rnd() * 100) + 1
            If ShotAtt <= 30 Then
                .SetPrefDrive(Int(Rnd * 2) + 2, 1)
            Else
                If ShotAtt <= 70 Then
                    .SetPrefDrive(Int(Rnd * 2) + 4, 1)
                Else
                    If ShotAtt <= 85 Then
                        .SetPrefDrive(Int(Rnd * 2) + 6, 1)
                    Else
                        If ShotAtt <= 97 Then
                            .SetPrefDrive(Int(Rnd * 3) + 8, 1)
                        Else
                            .SetPrefDrive(Int(Rnd * 8) + 11, 1)
                        End If
                    End If
                End If
            End If


            j += .GetPrefDrive(1)


            ' The raw post value runs from 14 (rolls 1 to 5) up to 86 (rolls 91 to 100 give 71 to
            ' 86). So j is at least 2 + 14 + 5 = 21, and the later division by j never divides by
            ' zero.
            ShotAtt = Int(Rnd() * 100) + 1

            If ShotAtt <= 5 Then
                .SetPrefPost(Int(Rnd * 6) + 14, 1)
            Else
                If ShotAtt <= 20 Then
                    .SetPrefPost(Int(Rnd * 10) + 20, 1)
                Else
                    If ShotAtt <= 30 Then
                        .SetPrefPost(Int(Rnd * 3) + 30, 1)
                    Else
                        If ShotAtt <= 40 Then
                            .SetPrefPost(Int(Rnd * 4) + 33, 1)
                        Else
                            If ShotAtt <= 50 Then
                                .SetPrefPost(Int(Rnd * 4) + 37, 1)
                            Else
                                If ShotAtt <= 60 Then
                                    .SetPrefPost(Int(Rnd * 4) + 41, 1)
                                Else
                                    If ShotAtt <= 70 Then
                                        .SetPrefPost(Int(Rnd * 5) + 45, 1)
                                    Else
                                        If ShotAtt <= 80 Then
                                            .SetPrefPost(Int(Rnd * 6) + 50, 1)
                                        Else
                                            If ShotAtt <= 85 Then
                                                .SetPrefPost(Int(Rnd * 4) + 56, 1)
                                            Else
                                                If ShotAtt <= 90 Then
                                                    .SetPrefPost(Int(Rnd * 11) + 60, 1)
                                                Else
                                                    .SetPrefPost(Int(Rnd * 16) + 71, 1)
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
            ' For rookies with a dunk of 20 or more, this caps raw post plus dunk at 60. With dunk
            ' 25 and post 50, post becomes 35. Because dunk is at most 32, post stays at least 28.
            If .GetPrefDunk(1) >= 20 Then
                If .GetPrefPost(1) + .GetPrefDunk(1) > 60 Then
                    .SetPrefPost(60 - .GetPrefDunk(1), 1)
                End If
            End If
            j += .GetPrefPost(1)


            ShotAtt = Int(Rnd() * 100) + 1

            If ShotAtt <= 5 Then
                .SetPrefJumper(Int(Rnd * 5) + 5, 1)
            Else
                If ShotAtt <= 15 Then
                    .SetPrefJumper(Int(Rnd * 10) + 10, 1)
                Else
                    If ShotAtt <= 25 Then
                        .SetPrefJumper(Int(Rnd * 6) + 20, 1)
                    Else
                        If ShotAtt <= 40 Then
                            .SetPrefJumper(Int(Rnd * 10) + 26, 1)
                        Else
                            If ShotAtt <= 50 Then
                                .SetPrefJumper(Int(Rnd * 5) + 36, 1)
                            Else
                                If ShotAtt <= 60 Then
                                    .SetPrefJumper(Int(Rnd * 4) + 41, 1)
                                Else
                                    If ShotAtt <= 75 Then
                                        .SetPrefJumper(Int(Rnd * 5) + 45, 1)
                                    Else
                                        If ShotAtt <= 85 Then
                                            .SetPrefJumper(Int(Rnd * 6) + 50, 1)
                                        Else
                                            If ShotAtt <= 95 Then
                                                .SetPrefJumper(Int(Rnd * 10) + 56, 1)
                                            Else
                                                .SetPrefJumper(Int(Rnd * 5) + 66, 1)
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
            j += .GetPrefJumper(1)


            ShotAtt = Int(Rnd() * 100) + 1
            ' 80% of rookies start with no perimeter preference; rolls 81 to 100 give 1 to 35.
            If ShotAtt <= 80 Then
                .SetPrefPerim(0, 1)
            Else
                If ShotAtt <= 90 Then
                    .SetPrefPerim(Int(Rnd * 3) + 1, 1)
                Else
                    If ShotAtt <= 97 Then
                        .SetPrefPerim(Int(Rnd * 7) + 4, 1)
                    Else
                        If ShotAtt <= 99 Then
                            .SetPrefPerim(Int(Rnd * 10) + 11, 1)
                        Else
                            .SetPrefPerim(Int(Rnd * 15) + 21, 1)
                        End If
                    End If
                End If
            End If
            j += .GetPrefPerim(1)

            ' Rescales drive, post and perimeter to their share of 100 minus dunk, truncating
            ' each. Example: dunk 10, drive 4, post 40, jumper 30 and perimeter 0 give j = 74 and
            ' 90 to share, so drive becomes Int(4.86) = 4, post becomes Int(48.65) = 48 and
            ' perimeter stays 0.
            .SetPrefDrive(Int(.GetPrefDrive(1) / j * (100 - .GetPrefDunk(1))), 1)
            .SetPrefPost(Int(.GetPrefPost(1) / j * (100 - .GetPrefDunk(1))), 1)
            .SetPrefPerim(Int(.GetPrefPerim(1) / j * (100 - .GetPrefDunk(1))), 1)
            ' Jumper takes the remainder so that the five preferences total exactly 100, absorbing
            ' every truncation. In the example it becomes 100 - 10 - 4 - 48 - 0 = 38 rather than
            ' its scaled 36.5. It must run after the three lines above because it reads their
            ' rescaled values.
            .SetPrefJumper(100 - .GetPrefDunk(1) - .GetPrefDrive(1) - .GetPrefPost(1) - .GetPrefPerim(1), 1)

            ' The dunk rating is 70 for rookies with no dunk preference. Otherwise it is 80 to 89
            ' on 20% of rolls and 90 to 98 on the rest.
            If .GetPrefDunk(1) > 0 Then
                ShotAtt = Int(Rnd() * 100) + 1
                If ShotAtt <= 20 Then
                    .SetFGD(Int(Rnd * 10) + 80, 2)
                Else
                    .SetFGD(Int(Rnd * 9) + 90, 2)
                End If
            Else
                .SetFGD(70, 2)
            End If

            ' The inside rating runs from 40 to 64. Rolls 35 to 72 give 55 to 59 and rolls 73 to
            ' 94 give 57 to 61, so values 57 to 59 can come from either band.
            ShotAtt = Int(Rnd() * 100) + 1
            If ShotAtt <= 1 Then
                .SetFGI(Int(Rnd * 5) + 40, 2)
            Else
                If ShotAtt <= 6 Then
                    .SetFGI(Int(Rnd * 5) + 45, 2)
                Else
                    If ShotAtt <= 34 Then
                        .SetFGI(Int(Rnd * 5) + 50, 2)
                    Else
                        If ShotAtt <= 72 Then
                            .SetFGI(Int(Rnd * 5) + 55, 2)
                        Else
                            If ShotAtt <= 94 Then
                                .SetFGI(Int(Rnd * 5) + 57, 2)
                            Else
                                .SetFGI(Int(Rnd * 5) + 60, 2)
                            End If
                        End If
                    End If
                End If
            End If

            ' The jump-shot rating runs from 23 to 45, and rolls above 38 always give 38 or more.
            ShotAtt = Int(Rnd() * 100) + 1
            If ShotAtt <= 12 Then
                .SetFGJ(Int(Rnd * 5) + 23, 2)
            Else
                If ShotAtt <= 27 Then
                    .SetFGJ(Int(Rnd * 5) + 28, 2)
                Else
                    If ShotAtt <= 38 Then
                        .SetFGJ(Int(Rnd * 5) + 33, 2)
                    Else
                        If ShotAtt <= 70 Then
                            .SetFGJ(Int(Rnd * 5) + 38, 2)
                        Else
                            .SetFGJ(Int(Rnd * 5) + 41, 2)
                        End If
                    End If
                End If
            End If

            ' This test uses the normalized perimeter share, so a small raw share that truncated
            ' to 0 takes the 1-to-3 branch. Otherwise the three-point rating runs from 20 to 42.
            If .GetPrefPerim(1) > 0 Then
                ShotAtt = Int(Rnd() * 100) + 1
                If ShotAtt <= 0 Then
                    .SetFG3(Int(Rnd * 5) + 1, 2)
                ElseIf ShotAtt <= 4 Then
                    .SetFG3(Int(Rnd * 5) + 20, 2)
                ElseIf ShotAtt <= 12 Then
                    .SetFG3(Int(Rnd * 5) + 25, 2)
                ElseIf ShotAtt <= 24 Then
                    .SetFG3(Int(Rnd * 5) + 27, 2)
                ElseIf ShotAtt <= 32 Then
                    .SetFG3(Int(Rnd * 5) + 30, 2)
                ElseIf ShotAtt <= 50 Then
                    .SetFG3(Int(Rnd * 5) + 32, 2)
                ElseIf ShotAtt <= 82 Then
                    .SetFG3(Int(Rnd * 5) + 34, 2)
                ElseIf ShotAtt <= 96 Then
                    .SetFG3(Int(Rnd * 5) + 36, 2)
                Else
                    .SetFG3(Int(Rnd * 3) + 40, 2)
                End If

            Else

                .SetFG3(Int(Rnd * 3) + 1, 2)

            End If

            ' The free-throw rating runs from 40 to 89; rolls 34 to 61, the widest band, give 65
            ' to 69.
            ShotAtt = Int(Rnd() * 100) + 1

            If ShotAtt <= 2 Then
                .SetFT(Int(Rnd * 5) + 40, 2)
            ElseIf ShotAtt <= 4 Then
                .SetFT(Int(Rnd * 5) + 45, 2)
            ElseIf ShotAtt <= 10 Then
                .SetFT(Int(Rnd * 5) + 50, 2)
            ElseIf ShotAtt <= 25 Then
                .SetFT(Int(Rnd * 5) + 55, 2)
            ElseIf ShotAtt <= 33 Then
                .SetFT(Int(Rnd * 5) + 60, 2)
            ElseIf ShotAtt <= 61 Then
                .SetFT(Int(Rnd * 5) + 65, 2)
            ElseIf ShotAtt <= 80 Then
                .SetFT(Int(Rnd * 5) + 70, 2)
            ElseIf ShotAtt <= 97 Then
                .SetFT(Int(Rnd * 5) + 75, 2)
            ElseIf ShotAtt <= 99 Then
                .SetFT(Int(Rnd * 5) + 80, 2)
            Else
                .SetFT(Int(Rnd * 5) + 85, 2)
            End If

            ' Handling is always at least 30 here, so FFGrade below always takes its first branch.
            ShotAtt = Int(Rnd() * 100) + 1

            If ShotAtt <= 5 Then
                .SetHandling(Int(Rnd * 6) + 30, 2)
            ElseIf ShotAtt <= 10 Then
                .SetHandling(Int(Rnd * 2) + 36, 2)
            ElseIf ShotAtt <= 25 Then
                .SetHandling(Int(Rnd * 2) + 38, 2)
            ElseIf ShotAtt <= 40 Then
                .SetHandling(Int(Rnd * 3) + 40, 2)
            ElseIf ShotAtt <= 55 Then
                .SetHandling(Int(Rnd * 3) + 43, 2)
            ElseIf ShotAtt <= 65 Then
                .SetHandling(Int(Rnd * 3) + 46, 2)
            ElseIf ShotAtt <= 75 Then
                .SetHandling(Int(Rnd * 4) + 49, 2)
            ElseIf ShotAtt <= 90 Then
                .SetHandling(Int(Rnd * 4) + 53, 2)
            ElseIf ShotAtt <= 95 Then
                .SetHandling(Int(Rnd * 3) + 57, 2)
            Else
                .SetHandling(Int(Rnd * 5) + 60, 2)
            End If

            ' The foul-drawing rating runs from 5 to 26; most rolls, 16 to 85, give 10 to 19.
            ShotAtt = Int(Rnd() * 100) + 1

            If ShotAtt <= 15 Then
                .SetDrawFoul(Int(Rnd * 5) + 5, 2)
            ElseIf ShotAtt <= 45 Then
                .SetDrawFoul(Int(Rnd * 5) + 10, 2)
            ElseIf ShotAtt <= 85 Then
                .SetDrawFoul(Int(Rnd * 5) + 15, 2)
            Else
                .SetDrawFoul(Int(Rnd * 7) + 20, 2)
            End If

            ' 3% of rookies get a discipline from 30 to 99, and the rest get 45 to 64.
            ShotAtt = Int(Rnd() * 100) + 1
            If ShotAtt <= 3 Then
                .SetDiscipline(Int(Rnd * 70) + 30, 2)
            Else
                .SetDiscipline(Int(Rnd * 20) + 45, 2)
            End If

            ' CALCULATE SEASON SUMMER RATINGS
            BBGrade = (.GetScoring(2) - 20) / 4
            ' DDGrade is a field-goal percentage weighted by shot mix: each rating is taken as a
            ' fraction times its preference share, with drive split half to inside and half to
            ' jumper. Example: dunk rating 90, inside 55 and jumper 40 with the shares above give
            ' 0.9 × 10 + 0.55 × 50 + 0.40 × 40 = 52.5. BBGrade reads the rookie's slot-2 scoring,
            ' which this method never sets.
            DDGrade = (.GetFGD(2) / 100 * .GetPrefDunk(1) + .GetFGI(2) / 100 * (.GetPrefPost(1) + .GetPrefDrive(1) / 2) + .GetFGJ(2) / 100 * (.GetPrefJumper(1) + .GetPrefDrive(1) / 2) + .GetFG3(2) / 100 * .GetPrefPerim(1))
            If .GetHandling(2) >= 30 Then
                ' Example: handling 43 gives 3 - 14/70 × 4.5 = 2.1, while handling 64 gives 0.75,
                ' so better handling lowers FFGrade.
                FFGrade = 3 - (.GetHandling(2) - 29) / 70 * 4.5
            Else
                FFGrade = 3
            End If
            ' This is the free-throw miss fraction times a term built from scoring and foul
            ' drawing. Example: FT 70, scoring 40 and draw foul 15 give 0.3 × (1.2 + 3.3) = 1.35.
            TTGrade = (100 - .GetFT(2)) / 100 * ((.GetScoring(2) - 20) * 0.06 + .GetDrawFoul(2) * 0.22)
            ' MMGrade scales BBGrade by the miss rate implied by DDGrade. Example: DDGrade 52.5
            ' and scoring 40 give 0.475 × 5 = 2.375.
            MMGrade = (100 - DDGrade) / 100 * BBGrade
            ' Continuing the example with miNumMinutes 0: 0 - 10/70 × 30 + (2.1 + 1.35 + 2.375) ≈
            ' 1.54, which Int turns into 1. Int rounds toward negative infinity, so a negative sum
            ' such as -1.4 becomes -2.
            miSummerRatings = Int(miNumMinutes / 82 - (.GetScoring(2) - 30) / 70 * 30 + (FFGrade + TTGrade + MMGrade))


            'Summer Summary For Rebounding Ztrick
            For i = 1 To 6
                ' miPct(6) accumulates the total below, so it must start at 0.
                miPct(i) = 0
            Next

            ' The raw weights fall in 14 to 33, 34 to 66, 4 to 28, 1 to 11 and 2 to 37. Their
            ' minimum total is 14 + 34 + 4 + 1 + 2 = 55, so the division below never divides by
            ' zero.
            miPct(1) = Int(Rnd() * 20) + 14
            miPct(2) = Int(Rnd() * 33) + 34
            miPct(3) = Int(Rnd() * 25) + 4
            miPct(4) = Int(Rnd() * 11) + 1
            miPct(5) = Int(Rnd() * 36) + 2

            For i = 1 To 5
                miPct(6) = miPct(6) + miPct(i)
            Next
            ' Converts each weight to its truncated whole percent of the total, so the five
            ' percents sum to at most 100. For example, weights 20, 50, 10, 5 and 15 stay the same
            ' because they total 100.
            For i = 1 To 5
                miPct(i) = Int(miPct(i) / miPct(6) * 100)
            Next

            ' CALCULATE PLAYER SEASON REBOUND STLS & BLKS
            .SetOReb(Int(miPct(1) / 100 * miSummerRatings / 4.5 * 70 + 30), 2)
            ' Each rating is 30 plus the weight share times miSummerRatings over a per-rating
            ' divisor, scaled by 70. Example: an offensive-rebound weight of 20 and a summer
            ' rating of 10 give 0.2 × 10 / 4.5 × 70 + 30 ≈ 61.1, so 61. A summer rating of 0
            ' leaves every rating at 30, and a negative one pushes the ratings below 30 because
            ' only upper limits are applied.
            .SetDReb(Int(miPct(2) / 100 * miSummerRatings / 11 * 70 + 30), 2)
            .SetBlock(Int(miPct(3) / 100 * miSummerRatings / 3.5 * 70 + 30), 2)
            .SetSteal(Int(miPct(4) / 100 * miSummerRatings / 3 * 70 + 30), 2)
            .SetPassing(Int(miPct(5) / 100 * miSummerRatings / 11 * 70 + 30), 2)

            ' ADJUSTMENT FOR LIMITS

            If .GetOReb(2) > 100 Then
                .SetOReb(100, 2)
            End If
            If .GetDReb(2) > 100 Then
                .SetDReb(100, 2)
            End If
            If .GetBlock(2) > 100 Then
                .SetBlock(100, 2)
            End If
            ' Steal and passing have lower ceilings, 75 and 55, than the three ratings limited at
            ' 100.
            If .GetSteal(2) > 75 Then
                .SetSteal(75, 2)
            End If
            If .GetPassing(2) > 55 Then
                .SetPassing(55, 2)
            End If
        End With

    End Sub

End Class
