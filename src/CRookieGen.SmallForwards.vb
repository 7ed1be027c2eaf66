' Generates a rookie's shot preferences and ratings in place on the passed clsRookie, drawing
' every random value with Rnd. The single sub first rolls five shot-type preferences and rescales
' them to a total of 100. It then rolls shooting percentages, handling, draw foul and discipline
' from banded tables. Those values, the rookie's existing scoring rating and the class field
' m_iCredits are combined into a skill budget, held with its parts in class-level fields. The
' budget is spread over rebounding, blocks, steals and passing by random shares, and each stage
' reads values set by the earlier ones, so the order of steps matters.
Partial Public Class CRookieGen



    ''' <summary>
    ''' Writes preferences with second argument 1 and ratings with second argument 2. It overwrites
    ''' the class fields m_dFGAverage, m_dWeightedFGPct, m_dHandlingPenalty, m_dFTPenalty,
    ''' m_dMissedFGPenalty and m_dSkillBudget. Height and scoring are read but never written here,
    ''' so they must already be set on oRookie.
    ''' </summary>
    Public Sub SFGenerator(ByVal oRookie As clsRookie)
        ' Before each table nRoll is redrawn as Int(Rnd() * 100) + 1, a whole number from 1 to
        ' 100, so each band's width is its chance in percent.
        Dim nRoll, nPrefTotal As Int16
        ' Upper bound 6 gives indices 0 to 6, holding five raw weights and their running total.
        Dim nShare(6) As Int16


        With oRookie
            'Generate preferences
            nPrefTotal = 0

            nRoll = Int(Rnd() * 100) + 1

            ' A height of 74 or less forces dunk 0 whatever the roll.
            If .Height <= 74 Then 'special number for guards who can't dunk
                .SetPrefDunk(0, 1)
            Else
                ' Taller rookies still get 0 on a roll of 1 to 10; otherwise the bands give 1-2,
                ' 3-5, 6-8, 9-10 or 11-20. For example, a roll of 50 reaches the third branch,
                ' where Int(Rnd() * 3) + 3 yields 3, 4 or 5.
                If nRoll <= 10 Then
                    .SetPrefDunk(0, 1)
                ElseIf nRoll <= 35 Then
                    .SetPrefDunk(Int(Rnd() * 2) + 1, 1)
                ElseIf nRoll <= 70 Then
                    .SetPrefDunk(Int(Rnd() * 3) + 3, 1)
                ElseIf nRoll <= 90 Then
                    .SetPrefDunk(Int(Rnd() * 3) + 6, 1)
                ElseIf nRoll <= 95 Then
                    .SetPrefDunk(Int(Rnd() * 2) + 9, 1)
                Else
                    .SetPrefDunk(Int(Rnd() * 10) + 11, 1)
                End If
            End If

            ' Drive bands overlap (6-10, 8-12, 11-14, 15-17, 18-19, 20-22, 23-26, 27-30, 31-36),
            ' so the raw drive value is 6 to 36 before rescaling.
            nRoll = Int(Rnd() * 100) + 1
            If nRoll <= 10 Then
                .SetPrefDrive(Int(Rnd() * 5) + 6, 1)
            ElseIf nRoll <= 25 Then
                .SetPrefDrive(Int(Rnd() * 5) + 8, 1)
            ElseIf nRoll <= 40 Then
                .SetPrefDrive(Int(Rnd() * 4) + 11, 1)
            ElseIf nRoll <= 55 Then
                .SetPrefDrive(Int(Rnd() * 3) + 15, 1)
            ElseIf nRoll <= 60 Then
                .SetPrefDrive(Int(Rnd() * 2) + 18, 1)
            ElseIf nRoll <= 75 Then
                .SetPrefDrive(Int(Rnd() * 3) + 20, 1)
            ElseIf nRoll <= 85 Then
                .SetPrefDrive(Int(Rnd() * 4) + 23, 1)
            ElseIf nRoll <= 95 Then
                .SetPrefDrive(Int(Rnd() * 4) + 27, 1)
            Else
                .SetPrefDrive(Int(Rnd() * 6) + 31, 1)
            End If
            ' nPrefTotal leaves out dunk. Drive is at least 6 and jumper at least 22, so nPrefTotal is never
            ' zero at the division below.
            nPrefTotal = nPrefTotal + .GetPrefDrive(1)

            ' Raw post values run 1 to 47; the first two bands overlap, so 1 to 3 can come from
            ' either.
            nRoll = Int(Rnd() * 100) + 1
            If nRoll <= 5 Then
                .SetPrefPost(Int(Rnd() * 3) + 1, 1)
            ElseIf nRoll <= 35 Then
                .SetPrefPost(Int(Rnd() * 5) + 1, 1)
            ElseIf nRoll <= 55 Then
                .SetPrefPost(Int(Rnd() * 7) + 3, 1)
            ElseIf nRoll <= 70 Then
                .SetPrefPost(Int(Rnd() * 4) + 8, 1)
            ElseIf nRoll <= 80 Then
                .SetPrefPost(Int(Rnd() * 6) + 12, 1)
            ElseIf nRoll <= 85 Then
                .SetPrefPost(Int(Rnd() * 5) + 18, 1)
            ElseIf nRoll <= 90 Then
                .SetPrefPost(Int(Rnd() * 5) + 23, 1)
            ElseIf nRoll <= 95 Then
                .SetPrefPost(Int(Rnd() * 10) + 28, 1)
            Else
                .SetPrefPost(Int(Rnd() * 10) + 38, 1)
            End If
            nPrefTotal = nPrefTotal + .GetPrefPost(1)


            ' Raw jumper values run 22 to 72. This value only acts as a weight in nPrefTotal,
            ' because jumper is recomputed as the remainder after rescaling.
            nRoll = Int(Rnd() * 100) + 1
            If nRoll <= 5 Then
                .SetPrefJumper(Int(Rnd() * 8) + 22, 1)
            ElseIf nRoll <= 10 Then
                .SetPrefJumper(Int(Rnd() * 5) + 30, 1)
            ElseIf nRoll <= 20 Then
                .SetPrefJumper(Int(Rnd() * 5) + 35, 1)
            ElseIf nRoll <= 40 Then
                .SetPrefJumper(Int(Rnd() * 6) + 40, 1)
            ElseIf nRoll <= 55 Then
                .SetPrefJumper(Int(Rnd() * 5) + 46, 1)
            ElseIf nRoll <= 70 Then
                .SetPrefJumper(Int(Rnd() * 4) + 51, 1)
            ElseIf nRoll <= 80 Then
                .SetPrefJumper(Int(Rnd() * 5) + 55, 1)
            ElseIf nRoll <= 90 Then
                .SetPrefJumper(Int(Rnd() * 4) + 60, 1)
            ElseIf nRoll <= 95 Then
                .SetPrefJumper(Int(Rnd() * 5) + 64, 1)
            Else
                .SetPrefJumper(Int(Rnd() * 4) + 69, 1)
            End If
            nPrefTotal = nPrefTotal + .GetPrefJumper(1)

            ' Raw perimeter values run 0 to 61, and a roll of 1 to 15 can give exactly 0; the
            ' 36-40 and 36-45 bands overlap.
            nRoll = Int(Rnd() * 100) + 1
            If nRoll <= 15 Then
                .SetPrefPerim(Int(Rnd() * 6) + 0, 1)
            ElseIf nRoll <= 25 Then
                .SetPrefPerim(Int(Rnd() * 4) + 6, 1)
            ElseIf nRoll <= 40 Then
                .SetPrefPerim(Int(Rnd() * 6) + 10, 1)
            ElseIf nRoll <= 50 Then
                .SetPrefPerim(Int(Rnd() * 5) + 16, 1)
            ElseIf nRoll <= 60 Then
                .SetPrefPerim(Int(Rnd() * 4) + 21, 1)
            ElseIf nRoll <= 70 Then
                .SetPrefPerim(Int(Rnd() * 8) + 24, 1)
            ElseIf nRoll <= 85 Then
                .SetPrefPerim(Int(Rnd() * 4) + 32, 1)
            ElseIf nRoll <= 90 Then
                .SetPrefPerim(Int(Rnd() * 5) + 36, 1)
            ElseIf nRoll <= 98 Then
                .SetPrefPerim(Int(Rnd() * 10) + 36, 1)
            Else
                .SetPrefPerim(Int(Rnd() * 16) + 46, 1)
            End If
            nPrefTotal = nPrefTotal + .GetPrefPerim(1)

            ' Drive, post and perimeter are rescaled to fill the share left after dunks, and
            ' jumper takes the remainder, so the five preferences always sum to exactly 100.
            ' Truncation losses land on jumper. Example: dunk 5, drive 10, post 10, jumper 50,
            ' perim 30 gives nPrefTotal 100, then drive 9, post 9, perim 28 and jumper 49.
            .SetPrefDrive(Int(.GetPrefDrive(1) / nPrefTotal * (100 - .GetPrefDunk(1))), 1)
            .SetPrefPost(Int(.GetPrefPost(1) / nPrefTotal * (100 - .GetPrefDunk(1))), 1)
            ' A small perimeter weight can truncate to 0 here: perim 1 with nPrefTotal 100 and
            ' dunk 5 gives Int(0.95), which is 0.
            .SetPrefPerim(Int(.GetPrefPerim(1) / nPrefTotal * (100 - .GetPrefDunk(1))), 1)
            ' Each rescaled value is floored and so is at most its exact share, so jumper is at
            ' least its own exact share and never negative.
            .SetPrefJumper(100 - .GetPrefDunk(1) - .GetPrefDrive(1) - .GetPrefPost(1) - .GetPrefPerim(1), 1)

            ' The close-range percentage uses the final dunk preference: a dunker gets 80-94 on a
            ' roll of 1 to 30 and 90-98 otherwise, while dunk 0 gets a fixed 70.
            If .GetPrefDunk(1) > 0 Then
                nRoll = Int(Rnd() * 100) + 1
                If nRoll <= 30 Then
                    .SetFGD(Int(Rnd() * 15) + 80, 2)
                Else
                    .SetFGD(Int(Rnd() * 9) + 90, 2)
                End If
            Else
                .SetFGD(70, 2) 'guards get neutral FG%
            End If

            ' Inside percentage bands are 45-49, 50-54, 55-59 and 60-64, then 65-66 on a roll
            ' above 85.
            nRoll = Int(Rnd() * 100) + 1
            If nRoll <= 7 Then
                .SetFGI(Int(Rnd() * 5) + 45, 2)
            ElseIf nRoll <= 17 Then
                .SetFGI(Int(Rnd() * 5) + 50, 2)
            ElseIf nRoll <= 47 Then
                .SetFGI(Int(Rnd() * 5) + 55, 2)
            ElseIf nRoll <= 85 Then
                .SetFGI(Int(Rnd() * 5) + 60, 2)
            Else
                .SetFGI(Int(Rnd() * 2) + 65, 2)
            End If

            ' Jumper percentage is 31-35, 36-40 or 41-45, and 43-48 on rolls above 90, which
            ' overlaps the band below.
            nRoll = Int(Rnd() * 100) + 1
            If nRoll <= 10 Then
                .SetFGJ(Int(Rnd() * 5) + 31, 2)
            ElseIf nRoll <= 50 Then
                .SetFGJ(Int(Rnd() * 5) + 36, 2)
            ElseIf nRoll <= 90 Then
                .SetFGJ(Int(Rnd() * 5) + 41, 2)
            Else
                .SetFGJ(Int(Rnd() * 6) + 43, 2)
            End If

            ' Tested after rescaling, so a perimeter weight truncated to 0 also takes the 1-3
            ' branch; otherwise the three-point percentage is 28 to 45.
            If .GetPrefPerim(1) > 0 Then
                nRoll = Int(Rnd() * 100) + 1
                If nRoll <= 4 Then
                    .SetFG3(Int(Rnd() * 3) + 28, 2)
                ElseIf nRoll <= 24 Then
                    .SetFG3(Int(Rnd() * 5) + 30, 2)
                ElseIf nRoll <= 49 Then
                    .SetFG3(Int(Rnd() * 3) + 35, 2)
                ElseIf nRoll <= 70 Then
                    .SetFG3(Int(Rnd() * 4) + 37, 2)
                Else
                    .SetFG3(Int(Rnd() * 6) + 40, 2)
                End If
            Else
                .SetFG3(Int(Rnd() * 3) + 1, 2) 'give bigs a horrible long 2 FG%
            End If


            ' Free-throw percentage runs 55 to 89 in five-point bands and feeds m_dFTPenalty
            ' below.
            nRoll = Int(Rnd() * 100) + 1
            If nRoll <= 2 Then
                .SetFT(Int(Rnd() * 5) + 55, 2)
            ElseIf nRoll <= 7 Then
                .SetFT(Int(Rnd() * 5) + 60, 2)
            ElseIf nRoll <= 17 Then
                .SetFT(Int(Rnd() * 5) + 65, 2)
            ElseIf nRoll <= 36 Then
                .SetFT(Int(Rnd() * 5) + 70, 2)
            ElseIf nRoll <= 69 Then
                .SetFT(Int(Rnd() * 5) + 75, 2)
            ElseIf nRoll <= 94 Then
                .SetFT(Int(Rnd() * 5) + 80, 2)
            Else
                .SetFT(Int(Rnd() * 5) + 85, 2)
            End If

            ' Handling runs 40 to 69 here; higher handling lowers m_dHandlingPenalty and so the
            ' skill budget.
            nRoll = Int(Rnd() * 100) + 1
            If nRoll <= 10 Then
                .SetHandling(Int(Rnd() * 3) + 40, 2)
            ElseIf nRoll <= 20 Then
                .SetHandling(Int(Rnd() * 3) + 43, 2)
            ElseIf nRoll <= 35 Then
                .SetHandling(Int(Rnd() * 3) + 46, 2)
            ElseIf nRoll <= 55 Then
                .SetHandling(Int(Rnd() * 2) + 49, 2)
            ElseIf nRoll <= 70 Then
                .SetHandling(Int(Rnd() * 4) + 51, 2)
            ElseIf nRoll <= 85 Then
                .SetHandling(Int(Rnd() * 4) + 55, 2)
            ElseIf nRoll <= 90 Then
                .SetHandling(Int(Rnd() * 4) + 59, 2)
            ElseIf nRoll <= 95 Then
                .SetHandling(Int(Rnd() * 4) + 63, 2)
            Else
                .SetHandling(Int(Rnd() * 3) + 67, 2)
            End If

            'Assign Draw Foul
            If .GetScoring(2) >= 80 Then
                ' Scoring of 80 or more gives 9-15, 65 to 79 gives 6-16, and anything lower gives
                ' 4-11. Draw foul is later weighted by 0.22 in m_dFTPenalty.
                .SetDrawFoul(Int(Rnd() * 7) + 9, 2)
            ElseIf .GetScoring(2) >= 65 Then
                .SetDrawFoul(Int(Rnd() * 11) + 6, 2)
            Else
                .SetDrawFoul(Int(Rnd() * 8) + 4, 2)
            End If


            ' A roll of 1 to 3 gives discipline 30-99 and every other roll 60-79; discipline does
            ' not enter the budget below.
            nRoll = Int(Rnd() * 100) + 1
            If nRoll <= 3 Then
                'class of bad starters.  Benchers get their own fitting range
                .SetDiscipline(Int(Rnd() * 70) + 30, 2)
            Else
                'typical range for top 1 to 12 players all teams are within this range
                .SetDiscipline(Int(Rnd() * 20) + 60, 2)
            End If


            ' Scoring is only read here, so it must be set before this call. Draw foul and m_dSkillBudget
            ' both depend on it.
            m_dFGAverage = (.GetScoring(2) - 20) / 4
            ' Weighted shooting on a 0-100 scale: drive is split half to inside shots and half to
            ' jumpers, and the weights sum to 100. VB's / keeps the half, so drive 9 counts 4.5
            ' each way. Example: dunk 5 at 90, post 9 and drive 9 at 60, jumper 49 at 40 and perim
            ' 28 at 35 give 4.5 + 8.1 + 21.4 + 9.8 = 43.8.
            m_dWeightedFGPct = .GetFGD(2) / 100 * .GetPrefDunk(1) + .GetFGI(2) / 100 * (.GetPrefPost(1) + .GetPrefDrive(1) / 2) + .GetFGJ(2) / 100 * (.GetPrefJumper(1) + .GetPrefDrive(1) / 2) + .GetFG3(2) / 100 * .GetPrefPerim(1)
            If .GetHandling(2) >= 30 Then
                ' Each handling point above 29 lowers the penalty by 4.5/70: handling 50 gives 3 -
                ' 21/70*4.5 = 1.65, and 99 gives -1.5.
                m_dHandlingPenalty = 3 - ((.GetHandling(2) - 29) / 70 * 4.5)
            Else
                m_dHandlingPenalty = 3
            End If
            ' Missed free throws are weighted by scoring and draw foul: FT 80, scoring 60 and draw
            ' foul 10 give 0.2 * (2.4 + 2.2) = 0.92.
            m_dFTPenalty = ((100 - .GetFT(2)) / 100) * ((.GetScoring(2) - 20) * 0.06 + (.GetDrawFoul(2) * 0.22))

            ' With weighted shooting 43.8 and scoring 60 (m_dFGAverage 10) this gives 5.62. All
            ' three penalties are added to the budget, so weaker handling, free throws or shooting
            ' raise it. With m_iCredits 1230 the budget is Int(15 - 12.86 + 1.65 + 0.92 + 5.62),
            ' which is 10.
            m_dMissedFGPenalty = ((100 - m_dWeightedFGPct) / 100) * m_dFGAverage
            ' m_dSkillBudget is the skill budget shared out below. Higher scoring lowers it. m_iCredits is only read
            ' in this sub. Int floors, so m_dSkillBudget can be negative.
            m_dSkillBudget = Int(m_iCredits / 82 - (.GetScoring(2) - 30) / 70 * 30 + (m_dHandlingPenalty + m_dFTPenalty + m_dMissedFGPenalty))

            ' Index 0 is unused. nShare(6) accumulates the total, so it must start at 0.
            Dim nums As Int16
            For nums = 1 To 6
                nShare(nums) = 0
            Next
            ' Raw weights are OReb 5-30, DReb 29-56, Block 1-15, Steal 3-18 and Passing 6-41, so
            ' their total is 44 to 160.
            nShare(1) = Int(Rnd() * 26) + 5
            nShare(2) = Int(Rnd() * 28) + 29
            nShare(3) = Int(Rnd() * 15) + 1
            nShare(4) = Int(Rnd() * 16) + 3
            nShare(5) = Int(Rnd() * 36) + 6
            For nums = 1 To 5
                nShare(6) = nShare(6) + nShare(nums)
            Next
            For nums = 1 To 5
                ' Each share becomes a floored percent of the raw total, so the five can fall
                ' short of 100, and nShare(6) keeps the raw total. Example: raw 10, 30, 5, 5 and
                ' 10 (total 60) become 16, 50, 8, 8 and 16, summing 98.
                nShare(nums) = Int((nShare(nums) / nShare(6)) * 100)
            Next

            ' Each rating is its share of m_dSkillBudget over a per-stat divisor, scaled by 70 above a base
            ' of 30. Example: share 20 and m_dSkillBudget 10 give 20/100*10/4.5*70+30, which is 61.
            .SetOReb(Int(nShare(1) / 100 * m_dSkillBudget / 4.5 * 70 + 30), 2)
            ' Share 50 and budget 10 give 50/100*10/11*70 + 30 = 61.8, stored as 61.
            .SetDReb(Int(nShare(2) / 100 * m_dSkillBudget / 11 * 70 + 30), 2)
            .SetBlock(Int(nShare(3) / 100 * m_dSkillBudget / 3.5 * 70 + 30), 2)
            .SetSteal(Int(nShare(4) / 100 * m_dSkillBudget / 3 * 70 + 30), 2)
            .SetPassing(Int(nShare(5) / 100 * m_dSkillBudget / 11 * 70 + 30), 2)
            ' Only upper caps are applied. A low or negative m_dSkillBudget gives ratings at or below 30.
            If .GetOReb(2) > 70 Then
                ' Block reaches 60 when share times budget is 150, such as share 15 and budget 10.
                .SetOReb(70, 2)
            End If
            If .GetDReb(2) > 85 Then
                .SetDReb(85, 2)
            End If
            If .GetBlock(2) > 60 Then
                .SetBlock(60, 2)
            End If
            If .GetSteal(2) > 85 Then
                .SetSteal(85, 2)
            End If
            If .GetPassing(2) > 85 Then
                .SetPassing(85, 2)
            End If
        End With

    End Sub


End Class
