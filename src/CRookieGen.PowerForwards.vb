' Generates a rookie's shot preferences, shooting percentages, handling, foul drawing, discipline
' and five rebounding, defense and passing attributes. Each value comes from rolling 1..100 with
' Rnd and picking a value band from a fixed table. Preferences come first and are rescaled so
' dunk, drive, post, jumper and perimeter total exactly 100, and the dunk and three-point
' percentage rolls then test those rescaled values. The ratings feed composites held in class
' fields, which, together with m_iCredits and the rookie's Scoring (read but not set here), give
' m_dSkillBudget. That budget, split by random tendencies, yields the final attributes, so the
' order of the steps must be kept.
Partial Public Class CRookieGen

    ''' <summary>
    ''' Writes every value into oRookie through its Set methods and reads values back through the
    ''' matching Get methods, passing 1 for preference values and 2 for all other ratings.
    ''' </summary>
    Sub PFGenerator(ByVal oRookie As clsRookie)


        '**************************************************************
        '* Program Name     : PFGenerator
        '* Description      : This generates the preference ratings for
        '*                  : the rookie in all of the categories
        '**************************************************************
        '
        Dim Temp, roll1, SubTot As Short
        Dim oPlayer As clsRookie

        oPlayer = oRookie

        '***************************
        ' Generate the prefences
        '***************************

        ' Preference.dunk
        SubTot = 0
        ' Int(Rnd() * 100) + 1 gives 1..100, and each band Int(Rnd() * k) + b gives b..b+k-1. Dunk
        ' is never added to SubTot: it keeps its rolled value, and the other four preferences are
        ' later scaled to fill 100 minus dunk.
        roll1 = Int(Rnd() * 100) + 1
        ' A player 74 or shorter gets 0 whatever the roll; taller players get 0 on a roll of 1..5
        ' and 1..24 otherwise.
        If oPlayer.Height <= 74 Then
            oPlayer.SetPrefDunk(0, 1)
        ElseIf roll1 <= 5 Then
            oPlayer.SetPrefDunk(0, 1)
        ElseIf roll1 <= 20 Then
            oPlayer.SetPrefDunk(Int(Rnd() * 3) + 1, 1)
        ElseIf roll1 <= 35 Then
            oPlayer.SetPrefDunk(Int(Rnd() * 3) + 4, 1)
        ElseIf roll1 <= 65 Then
            oPlayer.SetPrefDunk(Int(Rnd() * 4) + 7, 1)
        ElseIf roll1 <= 80 Then
            oPlayer.SetPrefDunk(Int(Rnd() * 5) + 11, 1)
        ElseIf roll1 <= 93 Then
            oPlayer.SetPrefDunk(Int(Rnd() * 5) + 16, 1)
        Else : oPlayer.SetPrefDunk(Int(Rnd() * 4) + 21, 1)
        End If


        ' Preference.Drive
        roll1 = Int(Rnd() * 100) + 1
        ' Drive ranges over 1..25, with 40% of rolls landing in 5..6.
        If roll1 <= 10 Then
            oPlayer.SetPrefDrive(Int(Rnd() * 4) + 1, 1)
        ElseIf roll1 <= 50 Then
            oPlayer.SetPrefDrive(Int(Rnd() * 2) + 5, 1)
        ElseIf roll1 <= 65 Then
            oPlayer.SetPrefDrive(Int(Rnd() * 3) + 7, 1)
        ElseIf roll1 <= 85 Then
            oPlayer.SetPrefDrive(Int(Rnd() * 4) + 10, 1)
        ElseIf roll1 <= 95 Then
            oPlayer.SetPrefDrive(Int(Rnd() * 7) + 14, 1)
        Else : oPlayer.SetPrefDrive(Int(Rnd() * 5) + 21, 1)
        End If
        ' SubTot collects the raw drive, post, jumper and perimeter values for the rescaling step.
        SubTot = SubTot + oPlayer.GetPrefDrive(1)
        '
        '
        ' Preference.Post
        roll1 = Int(Rnd() * 100) + 1
        ' Post ranges over 1..80, spread across eleven bands.
        If roll1 <= 5 Then
            oPlayer.SetPrefPost(Int(Rnd() * 9) + 1, 1)
        ElseIf roll1 <= 10 Then
            oPlayer.SetPrefPost(Int(Rnd() * 5) + 10, 1)
        ElseIf roll1 <= 25 Then
            oPlayer.SetPrefPost(Int(Rnd() * 6) + 15, 1)
        ElseIf roll1 <= 35 Then
            oPlayer.SetPrefPost(Int(Rnd() * 5) + 21, 1)
        ElseIf roll1 <= 50 Then
            oPlayer.SetPrefPost(Int(Rnd() * 4) + 26, 1)
        ElseIf roll1 <= 65 Then
            oPlayer.SetPrefPost(Int(Rnd() * 6) + 30, 1)
        ElseIf roll1 <= 75 Then
            oPlayer.SetPrefPost(Int(Rnd() * 5) + 36, 1)
        ElseIf roll1 <= 85 Then
            oPlayer.SetPrefPost(Int(Rnd() * 10) + 41, 1)
        ElseIf roll1 <= 90 Then
            oPlayer.SetPrefPost(Int(Rnd() * 10) + 51, 1)
        ElseIf roll1 <= 95 Then
            oPlayer.SetPrefPost(Int(Rnd() * 10) + 61, 1)
        Else : oPlayer.SetPrefPost(Int(Rnd() * 10) + 71, 1)
        End If

        ' Limit the post preference for strong dunkers
        If oPlayer.GetPrefDunk(1) >= 20 Then
            ' Dunk is at most 24, so a capped post is at least 36; for example, dunk 22 and post
            ' 45 give 60 - 22 = 38. The cap runs before post is added to SubTot, so the rescaling
            ' uses the capped value.
            If oPlayer.GetPrefPost(1) + oPlayer.GetPrefDunk(1) > 60 Then
                oPlayer.SetPrefPost(60 - oPlayer.GetPrefDunk(1), 1)
            End If
        End If

        SubTot = SubTot + oPlayer.GetPrefPost(1)
        '
        'Preference.Jumper
        roll1 = Int(Rnd() * 100) + 1
        ' Jumper ranges over 10..80, so it always adds at least 10 to SubTot.
        If roll1 <= 10 Then
            oPlayer.SetPrefJumper(Int(Rnd() * 11) + 10, 1)
        ElseIf roll1 <= 20 Then
            oPlayer.SetPrefJumper(Int(Rnd() * 10) + 21, 1)
        ElseIf roll1 <= 30 Then
            oPlayer.SetPrefJumper(Int(Rnd() * 10) + 31, 1)
        ElseIf roll1 <= 50 Then
            oPlayer.SetPrefJumper(Int(Rnd() * 10) + 41, 1)
        ElseIf roll1 <= 62 Then
            oPlayer.SetPrefJumper(Int(Rnd() * 3) + 51, 1)
        ElseIf roll1 <= 73 Then
            oPlayer.SetPrefJumper(Int(Rnd() * 3) + 54, 1)
        ElseIf roll1 <= 84 Then
            oPlayer.SetPrefJumper(Int(Rnd() * 6) + 57, 1)
        ElseIf roll1 <= 95 Then
            oPlayer.SetPrefJumper(Int(Rnd() * 8) + 63, 1)
        Else : oPlayer.SetPrefJumper(Int(Rnd() * 11) + 70, 1)
        End If
        SubTot = SubTot + oPlayer.GetPrefJumper(1)
        '
        ' Preference.Perimeter
        roll1 = Int(Rnd() * 100) + 1
        ' Half of all rookies get a perimeter preference of 0, which later sends FG3 to its 1..3
        ' branch.
        If roll1 <= 50 Then
            oPlayer.SetPrefPerim(0, 1)
        ElseIf roll1 <= 70 Then
            oPlayer.SetPrefPerim(Int(Rnd() * 2) + 1, 1)
        ElseIf roll1 <= 85 Then
            oPlayer.SetPrefPerim(Int(Rnd() * 8) + 3, 1)
        ElseIf roll1 <= 90 Then
            oPlayer.SetPrefPerim(Int(Rnd() * 10) + 11, 1)
        ElseIf roll1 <= 95 Then
            oPlayer.SetPrefPerim(Int(Rnd() * 10) + 21, 1)
        Else : oPlayer.SetPrefPerim(Int(Rnd() * 10) + 31, 1)
        End If
        SubTot = SubTot + oPlayer.GetPrefPerim(1)

        ' Now balance the preferences to total 100
        oPlayer.SetPrefDrive(Int(oPlayer.GetPrefDrive(1) / SubTot * (100 - oPlayer.GetPrefDunk(1))), 1)
        ' SubTot is at least 12 (drive 1, post 1, jumper 10), so these divisions never divide by
        ' zero. Post and perimeter are scaled by the same factor as drive.
        oPlayer.SetPrefPost(Int(oPlayer.GetPrefPost(1) / SubTot * (100 - oPlayer.GetPrefDunk(1))), 1)
        oPlayer.SetPrefPerim(Int(oPlayer.GetPrefPerim(1) / SubTot * (100 - oPlayer.GetPrefDunk(1))), 1)
        ' Jumper takes the remainder, so the total is exactly 100 and any truncation lost by the
        ' Int calls lands on jumper. Example: dunk 10, drive 6, post 30, jumper 44 and perimeter 0
        ' give SubTot 80. Then drive is Int(6.75) = 6, post is Int(33.75) = 33, perimeter is 0,
        ' and jumper is 100 - 10 - 6 - 33 - 0 = 51.
        oPlayer.SetPrefJumper(100 - oPlayer.GetPrefDunk(1) - oPlayer.GetPrefDrive(1) - oPlayer.GetPrefPost(1) - oPlayer.GetPrefPerim(1), 1)



        ' Field Goal Percentages
        '***********************


        ' FGD (Dunkingonly)
        If oPlayer.GetPrefDunk(1) > 0 Then
            ' A rookie with any dunk preference gets 80..89 on a quarter of rolls and 90..98
            ' otherwise. A rookie with no dunk preference gets a fixed 70.
            roll1 = Int(Rnd() * 100) + 1
            If roll1 <= 25 Then
                oPlayer.SetFGD(Int(Rnd() * 10) + 80, 2)
            Else : oPlayer.SetFGD(Int(Rnd() * 9) + 90, 2)
            End If
        Else
            oPlayer.SetFGD(70, 2)
        End If


        ' FGI (InsideScorer)
        roll1 = Int(Rnd() * 100) + 1
        ' Inside percentage ranges over 35..66, and the bands overlap, with most rolls landing in
        ' 55..64.
        If roll1 <= 1 Then
            oPlayer.SetFGI(Int(Rnd() * 5) + 35, 2)
        ElseIf roll1 <= 6 Then
            oPlayer.SetFGI(Int(Rnd() * 5) + 40, 2)
        ElseIf roll1 <= 20 Then
            oPlayer.SetFGI(Int(Rnd() * 5) + 45, 2)
        ElseIf roll1 <= 62 Then
            oPlayer.SetFGI(Int(Rnd() * 5) + 55, 2)
        ElseIf roll1 <= 86 Then
            oPlayer.SetFGI(Int(Rnd() * 5) + 57, 2)
        ElseIf roll1 <= 97 Then
            oPlayer.SetFGI(Int(Rnd() * 5) + 60, 2)
        Else : oPlayer.SetFGI(Int(Rnd() * 2) + 65, 2)
        End If


        ' FGM (jumper)
        roll1 = Int(Rnd() * 100) + 1
        ' Jumper percentage ranges over 24..46, with overlapping bands.
        If roll1 <= 3 Then
            oPlayer.SetFGJ(Int(Rnd() * 5) + 24, 2)
        ElseIf roll1 <= 15 Then
            oPlayer.SetFGJ(Int(Rnd() * 5) + 29, 2)
        ElseIf roll1 <= 33 Then
            oPlayer.SetFGJ(Int(Rnd() * 5) + 34, 2)
        ElseIf roll1 <= 66 Then
            oPlayer.SetFGJ(Int(Rnd() * 5) + 39, 2)
        ElseIf roll1 <= 94 Then
            oPlayer.SetFGJ(Int(Rnd() * 5) + 42, 2)
        Else : oPlayer.SetFGJ(Int(Rnd() * 3) + 44, 2)
        End If


        ' FG3 (3point)
        If oPlayer.GetPrefPerim(1) > 0 Then
            ' The test uses the rescaled perimeter value, so a small raw value truncated to 0 gets
            ' the 1..3 range. For example, a raw perimeter of 1 with SubTot 100 and dunk 20
            ' becomes Int(0.8) = 0. Rolls 1..4 give 20..24, and the top 4% give 40..42.
            roll1 = Int(Rnd() * 100) + 1
            If roll1 <= 0 Then
                oPlayer.SetFG3(Int(Rnd() * 5) + 1, 2)
            ElseIf roll1 <= 4 Then
                oPlayer.SetFG3(Int(Rnd() * 5) + 20, 2)
            ElseIf roll1 <= 12 Then
                oPlayer.SetFG3(Int(Rnd() * 5) + 25, 2)
            ElseIf roll1 <= 24 Then
                oPlayer.SetFG3(Int(Rnd() * 5) + 27, 2)
            ElseIf roll1 <= 32 Then
                oPlayer.SetFG3(Int(Rnd() * 5) + 30, 2)
            ElseIf roll1 <= 50 Then
                oPlayer.SetFG3(Int(Rnd() * 5) + 32, 2)
            ElseIf roll1 <= 82 Then
                oPlayer.SetFG3(Int(Rnd() * 5) + 34, 2)
            ElseIf roll1 <= 96 Then
                oPlayer.SetFG3(Int(Rnd() * 5) + 36, 2)
            Else : oPlayer.SetFG3(Int(Rnd() * 3) + 40, 2)
            End If
        Else
            oPlayer.SetFG3(Int(Rnd() * 3) + 1, 2)
        End If

        ' FT (Freethrow)
        roll1 = Int(Rnd() * 100) + 1
        ' Free throw percentage ranges over 40..89 in steps of five-point bands.
        If roll1 <= 1 Then
            oPlayer.SetFT(Int(Rnd() * 5) + 40, 2)
        ElseIf roll1 <= 3 Then
            oPlayer.SetFT(Int(Rnd() * 5) + 45, 2)
        ElseIf roll1 <= 6 Then
            oPlayer.SetFT(Int(Rnd() * 5) + 50, 2)
        ElseIf roll1 <= 11 Then
            oPlayer.SetFT(Int(Rnd() * 5) + 55, 2)
        ElseIf roll1 <= 21 Then
            oPlayer.SetFT(Int(Rnd() * 5) + 60, 2)
        ElseIf roll1 <= 40 Then
            oPlayer.SetFT(Int(Rnd() * 5) + 65, 2)
        ElseIf roll1 <= 71 Then
            oPlayer.SetFT(Int(Rnd() * 5) + 70, 2)
        ElseIf roll1 <= 91 Then
            oPlayer.SetFT(Int(Rnd() * 5) + 75, 2)
        ElseIf roll1 <= 96 Then
            oPlayer.SetFT(Int(Rnd() * 5) + 80, 2)
        Else : oPlayer.SetFT(Int(Rnd() * 5) + 85, 2)
        End If

        '*************** Other Ratings **********************
        ' Handling
        roll1 = Int(Rnd() * 100) + 1
        ' Handling ranges over 36..62, which feeds the handling penalty below.
        If roll1 <= 5 Then
            oPlayer.SetHandling(Int(Rnd() * 3) + 36, 2)
        ElseIf roll1 <= 15 Then
            oPlayer.SetHandling(Int(Rnd() * 2) + 39, 2)
        ElseIf roll1 <= 20 Then
            oPlayer.SetHandling(Int(Rnd() * 2) + 41, 2)
        ElseIf roll1 <= 30 Then
            oPlayer.SetHandling(Int(Rnd() * 2) + 43, 2)
        ElseIf roll1 <= 50 Then
            oPlayer.SetHandling(Int(Rnd() * 2) + 45, 2)
        ElseIf roll1 <= 65 Then
            oPlayer.SetHandling(Int(Rnd() * 2) + 47, 2)
        ElseIf roll1 <= 80 Then
            oPlayer.SetHandling(Int(Rnd() * 2) + 49, 2)
        ElseIf roll1 <= 85 Then
            oPlayer.SetHandling(Int(Rnd() * 3) + 51, 2)
        ElseIf roll1 <= 90 Then
            oPlayer.SetHandling(Int(Rnd() * 4) + 54, 2)
        Else : oPlayer.SetHandling(Int(Rnd() * 5) + 58, 2)
        End If

        ' Draw Foul
        roll1 = Int(Rnd() * 100) + 1
        ' Draw foul ranges over 5..25, with the widest band reserved for the top 9% of rolls.
        If roll1 <= 25 Then
            oPlayer.SetDrawFoul(Int(Rnd() * 5) + 5, 2)
        ElseIf roll1 <= 60 Then
            oPlayer.SetDrawFoul(Int(Rnd() * 5) + 10, 2)
        ElseIf roll1 <= 91 Then
            oPlayer.SetDrawFoul(Int(Rnd() * 5) + 15, 2)
        Else : oPlayer.SetDrawFoul(Int(Rnd() * 6) + 20, 2)
        End If


        ' Discipline
        roll1 = Int(Rnd() * 100) + 1
        ' 3% of rookies get a wide 30..99 discipline; the rest get 50..74.
        If roll1 <= 3 Then
            oPlayer.SetDiscipline(Int(Rnd() * 70) + 30, 2)
        Else : oPlayer.SetDiscipline(Int(Rnd() * 25) + 50, 2)
        End If

        ' Now tweak the two main composite ratings
        ' Scoring
        m_dFGAverage = (oPlayer.GetScoring(2) - 20) / 4

        ' Defense
        m_dWeightedFGPct = ((oPlayer.GetFGD(2) / 100) * (oPlayer.GetPrefDunk(1))) + ((oPlayer.GetFGI(2) / 100) * ((oPlayer.GetPrefPost(1)) + (oPlayer.GetPrefDrive(1) / 2))) + ((oPlayer.GetFGJ(2) / 100) * (oPlayer.GetPrefJumper(1) + oPlayer.GetPrefDrive(1) / 2)) + ((oPlayer.GetFG3(2) / 100) * (oPlayer.GetPrefPerim(1)))
        ' With handling between 36 and 62, the penalty runs from 2.55 down to about 0.88. For
        ' example, handling 50 gives 3 - 21 / 70 * 4.5 = 1.65.
        If oPlayer.GetHandling(2) >= 30 Then
            m_dHandlingPenalty = 3 - ((oPlayer.GetHandling(2) - 29) / 70 * 4.5)
        Else : m_dHandlingPenalty = 3
        End If
        ' For example, FT 75, Scoring 60 and DrawFoul 15 give 0.25 * (2.4 + 3.3) = 1.425. The
        ' handling, free throw and missed shot penalties are all added into m_dSkillBudget, so
        ' weaker ratings leave more budget for the attributes.
        m_dFTPenalty = ((100 - oPlayer.GetFT(2)) / 100 * ((oPlayer.GetScoring(2) - 20) * 0.06 + oPlayer.GetDrawFoul(2) * 0.22))
        ' Because the preferences total 100, m_dWeightedFGPct is a preference-weighted average of the four
        ' field goal percentages, with drive split half inside and half jumper.
        m_dMissedFGPenalty = ((100 - m_dWeightedFGPct) / 100) * m_dFGAverage

        ' Each 70 points of Scoring above 30 lowers m_dSkillBudget by 30, and a negative m_dSkillBudget pulls every
        ' attribute below 30.
        m_dSkillBudget = Int((m_iCredits / 82) - ((oPlayer.GetScoring(2) - 30) / 70) * 30 + (m_dHandlingPenalty + m_dFTPenalty + m_dMissedFGPenalty))

        ' Now generate the Tendencies

        Dim Tend(6) As Short
        ' First Zero out array
        For Temp = 1 To 6

            ' Tend(6) is used as a running total, so it must start at 0. Tend(0) is never used.
            Tend(Temp) = 0
        Next Temp

        ' The five tendencies range over 10..31, 34..61, 1..20, 3..13 and 3..37, so their total is
        ' at least 51 and the percentage step never divides by zero.
        Tend(1) = Int(Rnd() * 22) + 10
        Tend(2) = Int(Rnd() * 28) + 34
        Tend(3) = Int(Rnd() * 20) + 1
        Tend(4) = Int(Rnd() * 11) + 3
        Tend(5) = Int(Rnd() * 35) + 3

        ' Total up the Stats
        For Temp = 1 To 5
            Tend(6) = Tend(6) + Tend(Temp)
        Next Temp
        '
        'Calculate percentages
        For Temp = 1 To 5
            ' Each share is truncated, so the five percentages sum to 100 or slightly less;
            ' Tend(6) keeps the raw total. For example, 20, 50, 10, 8 and 12 total 100 and stay
            ' unchanged.
            Tend(Temp) = Int(Tend(Temp) / Tend(6) * 100)
        Next Temp
        '
        '
        '
        '*****************************
        '* Now calculate the Attributes
        '*****************************
        '
        'Oreb
        oPlayer.SetOReb(Int(Tend(1) / 100 * m_dSkillBudget / 4.5 * 70 + 30), 2)
        ' Each attribute is its tendency share of m_dSkillBudget over a fixed divisor, mapped onto a 30-point
        ' base with a 70-point range.
        oPlayer.SetDReb(Int(Tend(2) / 100 * m_dSkillBudget / 11 * 70 + 30), 2)
        ' Example: with m_dSkillBudget 10 and Tend(3) 10, block is Int(0.1 * 10 / 3.5 * 70 + 30) =
        ' 50. With the same budget, Tend(1) 20 gives OReb Int(61.1) = 61.
        oPlayer.SetBlock(Int(Tend(3) / 100 * m_dSkillBudget / 3.5 * 70 + 30), 2)
        oPlayer.SetSteal(Int(Tend(4) / 100 * m_dSkillBudget / 3 * 70 + 30), 2)
        oPlayer.SetPassing(Int(Tend(5) / 100 * m_dSkillBudget / 11 * 70 + 30), 2)

        ' Place a cap on them
        If oPlayer.GetOReb(2) > 100 Then oPlayer.SetOReb(100, 2)
        ' Only upper caps are applied: rebounds at 100, block and steal at 80, passing at 60. Any
        ' value below 30 is left as it is.
        If oPlayer.GetDReb(2) > 100 Then oPlayer.SetDReb(100, 2)
        If oPlayer.GetBlock(2) > 80 Then oPlayer.SetBlock(80, 2)
        If oPlayer.GetSteal(2) > 80 Then oPlayer.SetSteal(80, 2)
        If oPlayer.GetPassing(2) > 60 Then oPlayer.SetPassing(60, 2)

        ' This clears only the local variable oPlayer; the oRookie parameter is not changed by
        ' this line.
        oPlayer = Nothing
    End Sub

End Class
