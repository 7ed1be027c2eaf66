' Builds a point-guard rookie by rolling weighted random bands and writing each result through the
' rookie's setters. Preferences go to slot 1 and the other ratings to slot 2. PGGenerator first
' rolls preferences and rescales them to total 100, then rolls shooting percentages, handling,
' foul drawing and discipline. It folds those values, the rookie's existing scoring rating and
' m_iCredits into a skill budget held in class fields. That budget is split by random shares into
' rebounding, block, steal and passing ratings, each capped at the end.
Partial Public Class CRookieGen

    ''' <summary>
    ''' Divided by 82 to form the base of the skill budget; PGGenerator only reads it.
    ''' </summary>
    Private m_iCredits As Integer
    ''' <summary>
    ''' Skill budget computed as m_iCredits/82 minus a scoring term plus the three penalties.
    ''' Example: scoring 60 gives a term of (60-30)/70*30 = 12.86; with penalties 0.49, 0.92 and
    ''' 5.43 the budget is m_iCredits/82 - 6.02. The budget can go negative.
    ''' </summary>
    Private m_dSkillBudget As Double
    ''' <summary>
    ''' (scoring - 20) / 4, so a scoring rating of 60 gives 10. The missed-shot penalty scales this
    ''' value.
    ''' </summary>
    Private m_dFGAverage As Double
    ''' <summary>
    ''' A sum of each FG percentage over 100 times its preference share, which yields percentage
    ''' points because the shares total 100. Drive counts half toward FGI and half toward FGJ.
    ''' Example: dunk 3 at 90, drive 20, post 0, FGI 60, jumper 47 at 45, perim 30 at 38 gives 2.7 +
    ''' 6 + 25.65 + 11.4 = 45.75.
    ''' </summary>
    Private m_dWeightedFGPct As Double
    ''' <summary>
    ''' (100 - FT) / 100 times a blend of scoring and draw-foul. FT 80, scoring 60 and draw-foul 10
    ''' give 0.2 * (2.4 + 2.2) = 0.92.
    ''' </summary>
    Private m_dFTPenalty As Double

    ''' <summary>
    ''' The order matters. Preferences must be final before the percentages that test them. The
    ''' percentages, handling and draw-foul must be set before the budget is computed, and the
    ''' budget must exist before the share-based ratings. GetScoring(2) is read but never set here,
    ''' so the rookie must already carry it.
    ''' </summary>
    Public Sub PGGenerator(ByVal oRookie As clsRookie)
        Dim nIdx As Short, nRoll As Short, nPrefTotal As Short
        Dim nShare(6) As Short

        With oRookie
            '-----Preferences-----

            'Dunk preference
            nPrefTotal = 0
            ' Rookies 74 or shorter get no dunk share. Taller ones get 0 to 4.
            If .Height <= 74 Then
                .SetPrefDunk(0, 1)
            Else
                ' dunking isn't nearly as important as it used to be
                .SetPrefDunk(Int(Rnd() * 5), 1)
            End If

            'Drive Preference
            'prior pref 30-40%
            nRoll = Int(Rnd() * 100) + 1
            ' Each band draws Int(Rnd()*n)+k, which gives k to k+n-1 because Rnd is below 1. The
            ' 1-to-100 roll picks the band with the cumulative percentages in the trailing
            ' comments.
            If nRoll <= 5 Then
                .SetPrefDrive(Int(Rnd() * 5) + 6, 1) '6to10  5%
            ElseIf nRoll <= 20 Then
                .SetPrefDrive(Int(Rnd() * 5) + 8, 1) '8to12  15%
            ElseIf nRoll <= 30 Then
                .SetPrefDrive(Int(Rnd() * 4) + 11, 1) '11to14  10%
            ElseIf nRoll <= 40 Then
                .SetPrefDrive(Int(Rnd() * 3) + 15, 1) '15to17  10%
            ElseIf nRoll <= 55 Then
                .SetPrefDrive(Int(Rnd() * 2) + 18, 1) '18to19  15%
            ElseIf nRoll <= 65 Then
                .SetPrefDrive(Int(Rnd() * 3) + 20, 1) '20to22  10%
            ElseIf nRoll <= 75 Then
                .SetPrefDrive(Int(Rnd() * 3) + 23, 1) '23to25  10%
            ElseIf nRoll <= 80 Then
                .SetPrefDrive(Int(Rnd() * 4) + 26, 1) '26to29  5%
            ElseIf nRoll <= 90 Then
                .SetPrefDrive(Int(Rnd() * 4) + 30, 1) '30to33  10%
            ElseIf nRoll <= 95 Then
                .SetPrefDrive(Int(Rnd() * 3) + 34, 1) '34to36  5%
            Else
                .SetPrefDrive(Int(Rnd() * 4) + 37, 1) '37to40  5%
            End If
            ' The dunk share stays out of nPrefTotal. The other four are later scaled to fill what
            ' remains after dunk.
            nPrefTotal = nPrefTotal + .GetPrefDrive(1)

            'Post preference
            'prior pref 10-20%
            nRoll = Int(Rnd() * 100) + 1
            ' Most rolls leave the post preference at zero.
            If nRoll <= 60 Then
                .SetPrefPost(0, 1) '60%
            ElseIf nRoll <= 85 Then
                .SetPrefPost(Int(Rnd() * 5) + 1, 1) '1to5  25%
            ElseIf nRoll <= 90 Then
                .SetPrefPost(Int(Rnd() * 5) + 6, 1) '6to10  5%
            ElseIf nRoll <= 95 Then
                .SetPrefPost(Int(Rnd() * 10) + 11, 1) '11to20  5%
            ElseIf nRoll <= 98 Then
                .SetPrefPost(Int(Rnd() * 10) + 21, 1) '21to30  3%
            Else
                .SetPrefPost(Int(Rnd() * 5) + 31, 1) '31to35  2%
            End If
            nPrefTotal = nPrefTotal + .GetPrefPost(1)

            'Jumper preference
            'prior pref 35-45%
            nRoll = Int(Rnd() * 100) + 1
            If nRoll <= 2 Then
                .SetPrefJumper(Int(Rnd() * 16) + 15, 1) '15to30  2%
            ElseIf nRoll <= 15 Then
                .SetPrefJumper(Int(Rnd() * 4) + 30, 1) '30to33 13%
            ElseIf nRoll <= 25 Then
                .SetPrefJumper(Int(Rnd() * 6) + 34, 1) '34to39  10%
            ElseIf nRoll <= 35 Then
                .SetPrefJumper(Int(Rnd() * 3) + 40, 1) '40to42 10%
            ElseIf nRoll <= 50 Then
                .SetPrefJumper(Int(Rnd() * 3) + 43, 1) '43to45  15%
            ElseIf nRoll <= 55 Then
                .SetPrefJumper(Int(Rnd() * 5) + 46, 1) '46to50  5%
            ElseIf nRoll <= 60 Then
                .SetPrefJumper(Int(Rnd() * 4) + 51, 1)  '51to54  5%
            ElseIf nRoll <= 65 Then
                .SetPrefJumper(Int(Rnd() * 2) + 55, 1)  '55to56  5%
            ElseIf nRoll <= 70 Then
                .SetPrefJumper(Int(Rnd() * 3) + 57, 1)  '57to59  5%
            ElseIf nRoll <= 80 Then
                .SetPrefJumper(Int(Rnd() * 3) + 60, 1)  '60to62  10%
            ElseIf nRoll <= 90 Then
                .SetPrefJumper(Int(Rnd() * 6) + 63, 1)  '63to68  10%
            ElseIf nRoll <= 95 Then
                .SetPrefJumper(Int(Rnd() * 4) + 69, 1)  '69to72  5%
            Else
                .SetPrefJumper(Int(Rnd() * 9) + 72, 1)  '72to80  5%
            End If
            nPrefTotal = nPrefTotal + .GetPrefJumper(1)

            'Perim preference
            'prior pref 20 - 30%
            nRoll = Int(Rnd() * 100) + 1
            If nRoll <= 10 Then
                .SetPrefPerim(Int(Rnd() * 5) + 1, 1) '1to5  10%
            ElseIf nRoll <= 20 Then
                .SetPrefPerim(Int(Rnd() * 5) + 6, 1) '6to10  10%
            ElseIf nRoll <= 30 Then
                .SetPrefPerim(Int(Rnd() * 5) + 11, 1) '11to15  10%
            ElseIf nRoll <= 40 Then
                .SetPrefPerim(Int(Rnd() * 5) + 16, 1) '16to20  10%
            ElseIf nRoll <= 50 Then
                .SetPrefPerim(Int(Rnd() * 3) + 21, 1) '21to23  10%
            ElseIf nRoll <= 60 Then
                .SetPrefPerim(Int(Rnd() * 6) + 24, 1) '24to29  10%
            ElseIf nRoll <= 70 Then
                .SetPrefPerim(Int(Rnd() * 2) + 30, 1) '30to31  10%
            ElseIf nRoll <= 85 Then
                .SetPrefPerim(Int(Rnd() * 4) + 32, 1) '32to35  15%
            ElseIf nRoll <= 90 Then
                .SetPrefPerim(Int(Rnd() * 6) + 36, 1) '36to41  5%
            ElseIf nRoll <= 95 Then
                .SetPrefPerim(Int(Rnd() * 9) + 42, 1) '42to50  5%
            Else
                .SetPrefPerim(Int(Rnd() * 10) + 51, 1) '51to60  5%
            End If
            ' nPrefTotal is at least 21, because drive is at least 6 and jumper at least 15, so
            ' the division below never divides by zero. Example: dunk 3, drive 20, post 0, perim
            ' 30 and jumper 45 total 95. Drive becomes Int(20/95*97) = 20 and perim Int(30/95*97)
            ' = 30.
            nPrefTotal = nPrefTotal + .GetPrefPerim(1)

            'Adjust the preferences to 100%
            .SetPrefDrive(Int(.GetPrefDrive(1) / nPrefTotal * (100 - .GetPrefDunk(1))), 1)
            .SetPrefPost(Int(.GetPrefPost(1) / nPrefTotal * (100 - .GetPrefDunk(1))), 1)
            .SetPrefPerim(Int(.GetPrefPerim(1) / nPrefTotal * (100 - .GetPrefDunk(1))), 1)
            ' Jumper takes whatever the truncations left, so the five preferences sum exactly to
            ' 100. In the example it becomes 100-3-20-0-30 = 47.
            .SetPrefJumper(100 - .GetPrefDunk(1) - .GetPrefDrive(1) - .GetPrefPost(1) - .GetPrefPerim(1), 1)

            '-----Percentages-----

            'FGD
            If .GetPrefDunk(1) > 0 Then
                nRoll = Int(Rnd() * 100) + 1
                ' The dunk-share test picks this branch, and the roll splits it 35/65 between
                ' 80-89 and 90-98.
                If nRoll <= 35 Then
                    '35% 80-89
                    .SetFGD(Int(Rnd() * 10) + 80, 2)
                Else
                    '65% 90-98
                    .SetFGD(Int(Rnd() * 9) + 90, 2)
                End If
            Else
                ' When the dunk preference is zero, FGD is a flat 70. Its weight in the FG blend
                ' is then zero anyway.
                .SetFGD(70, 2)
            End If

            'FGI
            nRoll = Int(Rnd() * 100) + 1
            If nRoll <= 2 Then
                .SetFGI(Int(Rnd() * 5) + 45, 2) '2% 45%-49%
            ElseIf nRoll <= 22 Then
                .SetFGI(Int(Rnd() * 5) + 50, 2) '20% 50%-54%
            ElseIf nRoll <= 54 Then
                .SetFGI(Int(Rnd() * 5) + 55, 2) '32% 55%-59%
            ElseIf nRoll <= 79 Then
                .SetFGI(Int(Rnd() * 5) + 60, 2) '25% 60%-64%
            ElseIf nRoll <= 95 Then
                .SetFGI(Int(Rnd() * 5) + 65, 2) '16% 65%-69%
            Else
                .SetFGI(Int(Rnd() * 2) + 70, 2) '5% 70%-71%
            End If

            'FGJ  Adjusted to these percentages
            nRoll = Int(Rnd() * 100) + 1
            If nRoll <= 2 Then
                .SetFGJ(Int(Rnd() * 3) + 34, 2) '2% 34%-36%
            ElseIf nRoll <= 25 Then
                .SetFGJ(Int(Rnd() * 5) + 36, 2) '23% 36%-40%
            ElseIf nRoll <= 55 Then
                .SetFGJ(Int(Rnd() * 5) + 41, 2) '30% 41%-45%
            ElseIf nRoll <= 85 Then
                .SetFGJ(Int(Rnd() * 6) + 46, 2) '30% 46%-51%
            Else
                .SetFGJ(Int(Rnd() * 6) + 51, 2) '15% 51%-56%
            End If


            'FG3
            If .GetPrefPerim(1) > 0 Then
                ' This tests the rescaled perim share, not the raw roll. A raw perim of 1 against
                ' a large total can truncate to 0, for example 1/156*96, and that sends the player
                ' to the 1-3% branch below.
                nRoll = Int(Rnd() * 100) + 1
                If nRoll <= 4 Then
                    .SetFG3(Int(Rnd() * 3) + 28, 2) '4% 28%-30%
                ElseIf nRoll <= 24 Then
                    .SetFG3(Int(Rnd() * 5) + 30, 2) '20% 30%-34%
                ElseIf nRoll <= 49 Then
                    .SetFG3(Int(Rnd() * 3) + 35, 2) '25% 35%-37%
                ElseIf nRoll <= 70 Then
                    .SetFG3(Int(Rnd() * 4) + 37, 2) '21% 37%-40%
                Else
                    .SetFG3(Int(Rnd() * 6) + 40, 2) '30% 40%-45%
                End If
            Else
                ' A near-zero three-point percentage for players with no perimeter share.
                .SetFG3(Int(Rnd() * 3) + 1, 2) '1%-3%
            End If

            'FT Adjusted everything but max
            nRoll = Int(Rnd() * 100) + 1
            If nRoll <= 4 Then
                .SetFT(Int(Rnd() * 5) + 60, 2) '4%
            ElseIf nRoll <= 8 Then
                .SetFT(Int(Rnd() * 5) + 65, 2) '4%
            ElseIf nRoll <= 25 Then
                .SetFT(Int(Rnd() * 5) + 70, 2) '17%
            ElseIf nRoll <= 51 Then
                .SetFT(Int(Rnd() * 5) + 75, 2) '26%
            ElseIf nRoll <= 82 Then
                .SetFT(Int(Rnd() * 5) + 80, 2) '31%
            ElseIf nRoll <= 98 Then
                .SetFT(Int(Rnd() * 5) + 85, 2) '16%
            Else
                .SetFT(Int(Rnd() * 5) + 90, 2) '2%
            End If

            '-----Other Attributes-----
            'Handling
            nRoll = Int(Rnd() * 100) + 1
            If nRoll <= 10 Then
                .SetHandling(Int(Rnd() * 6) + 50, 2) '50-55 10%
            ElseIf nRoll <= 15 Then
                .SetHandling(Int(Rnd() * 10) + 56, 2) '56-65  5%
            ElseIf nRoll <= 25 Then
                .SetHandling(Int(Rnd() * 2) + 66, 2) '66-67  10%
            ElseIf nRoll <= 55 Then
                .SetHandling(Int(Rnd() * 2) + 68, 2) '68-69  30%
            ElseIf nRoll <= 70 Then
                .SetHandling(Int(Rnd() * 2) + 70, 2) '70-71  15%
            ElseIf nRoll <= 85 Then
                .SetHandling(Int(Rnd() * 3) + 72, 2) '72-74  15%
            Else : .SetHandling(Int(Rnd() * 3) + 75, 2) '75-77 15%
            End If

            'DrawFoul
            If .GetScoring(2) >= 80 Then
                ' The draw-foul band depends on the scoring rating: 80 or more gives 9-15, 65 to
                ' 79 gives 7-15, and anything lower gives 2-10.
                .SetDrawFoul(Int(Rnd() * 7) + 9, 2)
            ElseIf .GetScoring(2) >= 65 Then
                .SetDrawFoul(Int(Rnd() * 9) + 7, 2)
            Else
                .SetDrawFoul(Int(Rnd() * 9) + 2, 2)
            End If

            'discipline
            nRoll = Int(Rnd() * 100) + 1
            ' A 3% roll gives a wide 30-99 discipline range. All other rolls fall in 70-84.
            If nRoll <= 3 Then
                .SetDiscipline(Int(Rnd() * 70) + 30, 2)
            Else
                .SetDiscipline(Int(Rnd() * 15) + 70, 2)
            End If
            '-----Overall-----

            'ANNUAL OFFENSIVE VALUE
            m_dFGAverage = (.GetScoring(2) - 20) / 4

            'FGD, FGI, FGJ, FG3 and PREFERENCES only
            m_dWeightedFGPct = .GetFGD(2) / 100 * .GetPrefDunk(1) + .GetFGI(2) / 100 * (.GetPrefPost(1) + .GetPrefDrive(1) / 2) + .GetFGJ(2) / 100 * (.GetPrefJumper(1) + .GetPrefDrive(1) / 2) + .GetFG3(2) / 100 * .GetPrefPerim(1)

            'Handling
            If .GetHandling(2) >= 30 Then
                ' The penalty falls by 4.5 over each 70 handling points above 29. Handling 68
                ' gives 3 - 39/70*4.5 = 0.49, and handling above 76 makes it negative.
                m_dHandlingPenalty = 3 - (.GetHandling(2) - 29) / 70 * 4.5
            Else
                ' Handling below 30 gets a flat penalty of 3.
                m_dHandlingPenalty = 3
            End If

            'FT, DrawFoul
            m_dFTPenalty = (100 - .GetFT(2)) / 100 * ((.GetScoring(2) - 20) * 0.06 + .GetDrawFoul(2) * 0.22)

            'Overall
            m_dMissedFGPenalty = (100 - m_dWeightedFGPct) / 100 * m_dFGAverage

            ' m_iCredits is read here but never assigned in this method, so the overall uses whatever
            ' value the field holds at the time of the call. The scoring term takes off 30 at
            ' scoring 100, and 0 at scoring 30.
            m_dSkillBudget = m_iCredits / 82 - (.GetScoring(2) - 30) / 70 * 30 + (m_dHandlingPenalty + m_dFTPenalty + m_dMissedFGPenalty)

            '-----Other Yearly Stats-----

            'Highest values on team
            'Creation of Rebounds, Blocks and Steals
            nIdx = 1
            ' Slot 0 is never used. Slots 1-5 hold the raw weights for OReb, DReb, blocks, steals
            ' and passing, and slot 6 holds their sum.
            Do
                nShare(nIdx) = 0
                nIdx = nIdx + 1
            Loop Until nIdx > 6
            ' The sum is at least 53 and at most 156, so the percentage division has no zero
            ' divisor and the values fit in Short.
            nShare(1) = Int(Rnd() * 15) + 3
            nShare(2) = Int(Rnd() * 32) + 10
            nShare(3) = Int(Rnd() * 12) + 0 'Blks
            nShare(4) = Int(Rnd() * 15) + 10
            nShare(5) = Int(Rnd() * 34) + 30 'Astst
            nIdx = 1
            Do
                nShare(6) = nShare(6) + nShare(nIdx)
                nIdx = nIdx + 1
            Loop Until nIdx > 5
            nIdx = 1
            Do
                ' Each share becomes Int(weight/sum*100), so the five shares can total slightly
                ' under 100. Weights 10, 20, 5, 12 and 40 sum to 87, and the OReb share becomes
                ' Int(11.49) = 11.
                nShare(nIdx) = Int(nShare(nIdx) / nShare(6) * 100)
                nIdx = nIdx + 1
            Loop Until nIdx > 5

            'OReb 70
            .SetOReb(Int(nShare(1) / 100 * m_dSkillBudget / 4.5 * 70 + 30), 2)
            'DReb 70
            .SetDReb(Int(nShare(2) / 100 * m_dSkillBudget / 11 * 70 + 30), 2)
            'Blocks 70
            .SetBlock(Int(nShare(3) / 100 * m_dSkillBudget / 3.5 * 70 + 30), 2)
            'Steals 70
            .SetSteal(Int(nShare(4) / 100 * m_dSkillBudget / 3 * 70 + 30), 2)
            'Passing 70
            .SetPassing(Int(nShare(5) / 100 * m_dSkillBudget / 11 * 70 + 30), 2)

            'Max values
            'check oreb
            If .GetOReb(2) > 60 Then
                ' Each rating is Int(share/100 * budget / divisor * 70 + 30). Share 11 and budget
                ' 20 give an OReb of Int(64.2) = 64, which this check cuts to 60. A negative
                ' budget pushes ratings below 30, and these checks clamp only the top.
                .SetOReb(60, 2)
            End If
            'check dreb
            If .GetDReb(2) > 65 Then
                .SetDReb(65, 2)
            End If
            'check block
            If .GetBlock(2) > 40 Then
                .SetBlock(40, 2)
            End If
            'check steal
            If .GetSteal(2) > 100 Then
                .SetSteal(100, 2)
            End If
            'check passing
            If .GetPassing(2) > 100 Then
                .SetPassing(100, 2)
            End If
        End With
    End Sub

End Class
